Imports Xunit

''' <summary>
''' Classes in the same xUnit collection never run in parallel, so the tests sharing this database
''' take turns.
''' </summary>
<Collection("db")>
Public Class FRM15SCONTests
    ''' <summary>
    ''' Company code that scopes every row this class deletes and writes, keeping its data apart
    ''' from the other test classes.
    ''' </summary>
    Private Const Ditta As String = "T012"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this setup runs before every test and each one
    ''' starts from the same deliveries.
    ''' </summary>
    Public Sub New()
        UsaDitta(Ditta)
        ' Clearing first matters because the deliveries below are added with INSERT, and the row
        ' counts asserted later rely on exactly the four rows seeded here.
        Sql("DELETE FROM movhhconf WHERE codditt = @d", "@d", Ditta)
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1) VALUES (@d, 1001, 'Rossi Mario'), (@d, 1002, 'Bianchi Luca')", "@d", Ditta)
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr) VALUES (@d, 'MERLOT', 'Uva Merlot')", "@d", Ditta)
        Sql("REPLACE INTO tabhhra (codditt, tb_codhhra, tb_deshhra) VALUES (@d, 1, 'Centro Nord'), (@d, 2, 'Centro Sud')", "@d", Ditta)
        ' Three deliveries fall in 2024 (two of quality O, two at centre 2) and one falls in 2023,
        ' which a start date of 1 January 2024 leaves out.
        Sql("INSERT INTO movhhconf (codditt, cu_anno, cu_numreg, cu_conto, cu_codart, cu_gradouva, cu_qualitauva, cu_netto, cu_datareg, cu_centro) VALUES " &
            "(@d, 2024, 1, 1001, 'MERLOT', 18.5, 'O', 1200, '2024-09-10', 1), (@d, 2024, 2, 1002, 'SANGIO', 17, 'B', 800, '2024-09-12', 2), " &
            "(@d, 2024, 3, 1001, 'SANGIO', 19, 'O', 500, '2024-09-15', 2), (@d, 2023, 4, 1001, 'MERLOT', 18, 'O', 999, '2023-09-15', 1)", "@d", Ditta)
        Risposte()
    End Sub

    ''' <summary>The report file the stand-in engine wrote last: its lines.</summary>
    Private Function Report(ByVal strNome As String) As String()
        ' Takes the last report written, so it must be called right after the action that prints;
        ' the name check fails if a different report came last.
        Dim file As String = oMenu.ReportScritti.Last
        Assert.Equal(strNome & ".txt", IO.Path.GetFileName(file))
        Return IO.File.ReadAllLines(file)
    End Function

    Private Function Apri2024() As FRM15SCON
        Dim f = Apri(Of FRM15SCON)()
        ' The start date is moved back so the 2024 deliveries fall in range; by default it is
        ' today's date, as the opening test shows.
        f.edDataInizio.Text = "01/01/2024"
        Return f
    End Function

    <Fact>
    Public Sub Stampa_Conferente_ScriveLeRigheDellaQualitaScelta()
        Using f = Apri2024()
            f.cbTipoStampa.SelectedIndex = 1
            ' Quality O in 2024 matches deliveries 1 and 3, which are the two rows counted below.
            f.cbQualitaUva.SelectedIndex = 1
            f.edPrezzoUva.Text = "0,85"
            f.ckValoreMontegradi.Checked = True
            f.tlbStampa.PerformClick()
        End Using
        Dim r = Report("bsviscon")
        Assert.Contains("Righe: 2", r)
        ' The price is typed with a decimal comma, 0,85, but reaches the report formula written
        ' with a dot.
        Assert.Contains("Formula PREZZOUVA = 0.85", r)
        Assert.Contains("Formula VALOREMONTEGRADI = 'S'", r)
        ' Counts the report lines that begin with the company and 2024 and hold O as a
        ' tab-delimited field: deliveries 1 and 3.
        Assert.Equal(2, r.Where(Function(l) l.StartsWith(Ditta & vbTab & "2024") AndAlso l.Contains(vbTab & "O" & vbTab)).Count)
    End Sub

    <Fact>
    Public Sub Stampa_Registro_SoloAnnoDateCentroEProgrigaMenoUno()
        Using f = Apri2024()
            f.cbTipoStampa.SelectedIndex = 4
            ' The partner range 1002–1002 is not applied to this report: centre 2 in 2024 gives
            ' deliveries 2 and 3, two rows, though only delivery 2 belongs to partner 1002.
            f.edDaSocio.Text = "1002"
            f.edASocio.Text = "1002"
            f.edCentro.Text = "2"
            f.edProgriga.Text = "25"
            f.tlbStampa.PerformClick()
        End Using
        Dim r = Report("bsvireco")
        Assert.Contains("Righe: 2", r)
        ' The row number typed, 25, reaches the formula as 24.
        Assert.Contains("Formula PROGRIGA = '24'", r)
        Assert.DoesNotContain(r, Function(l) l.Contains("cu_conto} >="))
    End Sub

    <Fact>
    Public Sub StampaVideo_F12_MostraLeRighe()
        Using f = Apri2024()
            f.tlbStampaVideo.PerformClick()
        End Using
        Dim r = Report("bsviscsa")
        ' With no filters, all three 2024 deliveries are listed.
        Assert.Contains("Righe: 3", r)
        ' Opened for T012 while the application's company is another: the report is still T012's.
        oMenu.App.Ditta = "ALTRA"
        Using f = CType(oMenu.ApriForm("FRM15SCON", Ditta), FRM15SCON)
            f.Show()
            f.edDataInizio.Text = "01/01/2024"
            f.tlbStampaVideo.PerformClick()
        End Using
        Assert.Contains("Righe: 3", Report("bsviscsa"))
    End Sub

    <Fact>
    Public Sub ImpostaStampante_ApreLaStampante()
        Using f = Apri(Of FRM15SCON)()
            f.tlbImpostaStampante.PerformClick()
        End Using
        Assert.Contains("ReportImposta", NTSMessaggi.Mostrati)
    End Sub

    <Fact>
    Public Sub Controlli_CodiciIgnotiAzzerati_ValidiConNome()
        Using f = Apri(Of FRM15SCON)()
            f.edDaSocio.Text = "555"
            f.edDaSocio.NTSValida()
            ' An unknown partner code shows the error and resets the field to 0, leaving the upper
            ' bound at its open default.
            Assert.Contains("Codice conferente non corretto", NTSMessaggi.Mostrati)
            Assert.Equal("0", f.edDaSocio.Text)
            Assert.Equal("999999999", f.edASocio.Text)

            f.edDaSocio.Text = "1001"
            f.edDaSocio.NTSValida()
            Assert.Equal("Rossi Mario", f.xxDaSocio.Text)
            ' A valid lower code fills the name label and is copied into the upper bound, so the
            ' range covers one partner.
            Assert.Equal("1001", f.edASocio.Text)

            f.edDaUva.Text = "merlot"
            f.edDaUva.NTSValida()
            ' A lowercase article code is accepted and rewritten in upper case.
            Assert.Equal("MERLOT", f.edDaUva.Text)
            Assert.Equal("Uva Merlot", f.xxDaUva.Text)

            f.edCentro.Text = "9"
            f.edCentro.NTSValida()
            Assert.Equal("0", f.edCentro.Text)
            ' There are two messages in all: one for partner 555 and one for centre 9, which
            ' tabhhra does not hold; the valid codes add none.
            Assert.Equal(2, NTSMessaggi.Mostrati.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TipoStampa_SoloRegistroAbilitaProgriga()
        Using f = Apri(Of FRM15SCON)()
            Assert.False(f.edProgriga.Enabled)
            f.cbTipoStampa.SelectedIndex = 4
            ' The row-number field is enabled only for the report at index 4, and is disabled
            ' again when another report is chosen.
            Assert.True(f.edProgriga.Enabled)
            f.cbTipoStampa.SelectedIndex = 2
            Assert.False(f.edProgriga.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Apri_AnnoDellaDittaEIntervalliAperti()
        ' Passing 2023 to UsaDitta sets the company year the form shows; the other fields open
        ' with their widest ranges.
        UsaDitta(Ditta, 2023)
        Using f = Apri(Of FRM15SCON)()
            Assert.Equal("2023", f.edAnno.Text)
            Assert.Equal("31/12/2099", f.edDataFine.Text)
            Assert.Equal("999999999", f.edASocio.Text)
            Assert.Equal(Today.ToShortDateString, f.edDataInizio.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ZoomCentro_ScegleDaTabhhra()
        Using f = Apri(Of FRM15SCON)()
            ' The zoom fills the active control, so the centre field is made active first; the
            ' zoom then returns centre 1, seeded above.
            f.ActiveControl = f.edCentro
            f.tlbZoom.PerformClick()
            Assert.Equal("1", f.edCentro.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Esci_ChiudeLaMaschera()
        ' No Using here, because the exit click itself must dispose the form.
        Dim f = Apri(Of FRM15SCON)()
        f.tlbEsci.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
