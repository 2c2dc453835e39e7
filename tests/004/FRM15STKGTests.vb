Imports Xunit

<Collection("db")>
Public Class FRM15STKGTests
    Private Const Ditta As String = "T004"

    ''' <summary>
    ''' The period runs from 01/01/2023, so only four deliveries count. Member 1001 delivered CHARD
    ''' 1000 + 500 at grade 18 and MERLOT 3000 at grade 20, and member 1002 delivered CHARD 800 at
    ''' grade 16. The 1002 MERLOT 700 of 30/12/2022 falls outside. Vineyard rows give planted and
    ''' declared area per member and grape.
    ''' </summary>
    Public Sub New()
        UsaDitta(Ditta, 2023)
        Sql("UPDATE tabanaz SET tb_azrags1 = 'Cantina ', tb_azrags2 = 'Sociale', tb_azcap = '38100', tb_azcitta = 'Trento', tb_azindir = 'Via Roma 1' WHERE codditt = @d", "@d", Ditta)
        For Each t In {"anagra", "artico", "movhhconf", "tabhhviso", "tthhkggr"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        Sql("INSERT INTO anagra (codditt, an_conto, an_descr1, an_descr2) VALUES (@d, 1001, 'Rossi Mario', 'Lavis'), (@d, 1002, 'Bianchi Anna', 'Mezzocorona')", "@d", Ditta)
        Sql("INSERT INTO artico (codditt, ar_codart, ar_descr, ar_hhgruppouva) VALUES (@d, 'CHARD', 'Chardonnay', 'C'), (@d, 'MERLOT', 'Merlot', 'N')", "@d", Ditta)
        Sql("INSERT INTO movhhconf (codditt, cu_anno, cu_numreg, cu_conto, cu_codart, cu_gradouva, cu_qualitauva, cu_netto, cu_datareg) VALUES " &
            "(@d, 2023, 1, 1001, 'CHARD', 18, 'O', 1000, '2023-09-10'), (@d, 2023, 2, 1001, 'CHARD', 18, 'O', 500, '2023-09-12'), " &
            "(@d, 2023, 3, 1001, 'MERLOT', 20, 'B', 3000, '2023-09-15'), (@d, 2023, 4, 1002, 'CHARD', 16, 'O', 800, '2023-09-11'), " &
            "(@d, 2023, 5, 1002, 'MERLOT', 21, 'B', 700, '2022-12-30')", "@d", Ditta)
        Sql("INSERT INTO tabhhviso (codditt, vs_conto, vs_progr, vs_codiceuva, vs_supvitata, vs_supdoc, vs_produttivo) VALUES " &
            "(@d, 1001, 1, 'CHARD', 3.5, 2.5, 'S'), (@d, 1001, 2, 'MERLOT', 4, 3, 'S'), (@d, 1002, 1, 'MERLOT', 0.8, 0.7, 'S')", "@d", Ditta)
        Risposte()
    End Sub

    ''' <summary>
    ''' Searches the whole control tree by name and returns the first match. A name with no match
    ''' throws.
    ''' </summary>
    Private Shared Function Campo(Of T As Control)(ByVal f As Form, ByVal nome As String) As T
        Return CType(f.Controls.Find(nome, True)(0), T)
    End Function

    ''' <summary>
    ''' Runs NTSValida after setting the text, so the field's check and lookups happen as when the
    ''' user leaves it.
    ''' </summary>
    Private Shared Sub Scrivi(ByVal f As Form, ByVal nome As String, ByVal testo As String)
        Dim c = Campo(Of NTSTextBox)(f, nome)
        c.Text = testo
        c.NTSValida()
    End Sub

    ''' <summary>Chooses the report type and grade mean, dates from 01/01/2023, preview: the report's lines.</summary>
    Private Function Anteprima(ByVal f As FRM15STKG, ByVal strTipo As String, ByVal strGradoMedio As String) As String()
        Campo(Of NTSComboBox)(f, "cbTipoStampa").SelectedValue = strTipo
        Campo(Of NTSComboBox)(f, "cbGradoMedio").SelectedValue = strGradoMedio
        Scrivi(f, "edDataInizio", "01/01/2023")
        ' If no report is written, the print was refused and the helper returns Nothing. The
        ' refusal test relies on this.
        Dim n = oMenu.ReportScritti.Count
        f.tlbStampaVideo.PerformClick()
        If oMenu.ReportScritti.Count = n Then Return Nothing
        Return IO.File.ReadAllLines(oMenu.ReportScritti.Last)
    End Function

    <Fact>
    Public Sub StampaVideo_SocioUva_UnaRigaPerSocioUvaGradoQualitaConNettoSommato()
        Using f = Apri(Of FRM15STKG)()
            Dim righe = Anteprima(f, "2", "N")
            ' A report's lines are its name, the selection formula, the CANTINA formula, the row
            ' count, then tab-separated data rows.
            Assert.Equal("Report: BSVISTK2.RPT", righe(0))
            Assert.Contains("{TTHHKGGR.tt_conto} IN 0 TO 999999999", righe(1))
            ' tb_azrags1 already ends with a space, so the two name parts join into "Cantina
            ' Sociale". CAP, city and address follow, separated by spaces.
            Assert.Equal("Formula CANTINA = 'Cantina Sociale 38100 Trento Via Roma 1'", righe(2))
            ' The three rows are 1001 CHARD grade 18, whose 1000 + 500 are summed to 1500, 1001
            ' MERLOT, and 1002 CHARD grade 16.
            Assert.Equal("Righe: 3", righe(3))
            Assert.Contains(righe, Function(r) r.Contains(vbTab & "1001" & vbTab & "CHARD" & vbTab & "18,0000" & vbTab & "O" & vbTab & "Rossi Mario" & vbTab & "Lavis" & vbTab & "Chardonnay" & vbTab & "1500,000"))
            Assert.Contains(righe, Function(r) r.Contains(vbTab & "1002" & vbTab & "CHARD" & vbTab & "16,0000"))
            Assert.Empty(NTSMessaggi.Mostrati)
        End Using
        ' The work table tthhkggr is left empty after the print.
        Assert.Equal(0, Sql("SELECT * FROM tthhkggr WHERE codditt = @d", "@d", Ditta).Rows.Count)
    End Sub

    <Fact>
    Public Sub Stampa_UvaConGradoMedioPerConferente_Rifiutata()
        Using f = Apri(Of FRM15STKG)()
            Assert.Null(Anteprima(f, "1", "C"))
            Assert.Contains("Non è possibile selezionare il tipo stampa per uva e il grado medio per conferente.", NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub StampaVideo_UvaConGradoMedioPerArticolo_ScartaLUvaFuoriIntervallo()
        Using f = Apri(Of FRM15STKG)()
            ' CHARD: (1500 * 18 + 800 * 16) / 2300 = 17,3; MERLOT: 20.
            Scrivi(f, "edDaGrado", "19")
            Dim righe = Anteprima(f, "1", "S")
            Assert.Equal("Report: BSVISTKG.RPT", righe(0))
            Assert.Equal("Righe: 1", righe(3))
            ' Per-grape rows carry account 0. MERLOT totals 3000 because 1002's MERLOT predates
            ' the period.
            Assert.Contains(vbTab & "0" & vbTab & "MERLOT" & vbTab & "20,0000" & vbTab & "B", righe(5))
            Assert.EndsWith("3000,000", righe(5))
        End Using
    End Sub

    <Fact>
    Public Sub StampaVideo_SocioUvaConGradoMedioPerConferente_ScartaIlSocioFuoriIntervallo()
        Using f = Apri(Of FRM15STKG)()
            ' 1001: (1500 * 18 + 3000 * 20) / 4500 = 19,3; 1002: 16.
            Scrivi(f, "edDaGrado", "17")
            Dim righe = Anteprima(f, "2", "C")
            ' Only member 1001's two rows remain, since 1002's mean of 16 is below 17.
            Assert.Equal("Righe: 2", righe(3))
            Assert.DoesNotContain(righe, Function(r) r.Contains("Bianchi"))
        End Using
    End Sub

    <Fact>
    Public Sub StampaVideo_Resa_SuperficieDichiarataOVitataEVignetiSenzaConferimenti()
        Using f = Apri(Of FRM15STKG)()
            Scrivi(f, "edASocio", "1001")
            Dim righe = Anteprima(f, "3", "N")
            Assert.Equal("Report: BSVISTK3.RPT", righe(0))
            ' The upper member bound, 1001, goes into the selection formula.
            Assert.Contains("{TTHHKGGR.tt_conto} IN 0 TO 1001", righe(1))
            Assert.Equal("Righe: 2", righe(3))
            ' CHARD is in group C: declared area 2,5; MERLOT: planted area 4.
            Assert.Contains(righe, Function(r) r.Contains(vbTab & "1001" & vbTab & "CHARD" & vbTab & "2,5000" & vbTab & "O"))
            Assert.Contains(righe, Function(r) r.Contains(vbTab & "1001" & vbTab & "MERLOT" & vbTab & "4,0000" & vbTab & "O"))
        End Using
        Using f = Apri(Of FRM15STKG)()
            ' 1002 delivered no MERLOT in 2023: the vineyard still gives a row with no weight.
            Dim righe = Anteprima(f, "3", "N")
            Assert.Contains(righe, Function(r) r.Contains(vbTab & "1002" & vbTab & "MERLOT" & vbTab & "0,8000") AndAlso r.EndsWith(vbTab & "0,000"))
        End Using
        Using f = Apri(Of FRM15STKG)()
            ' Vineyards of grapes outside the grape range give no row.
            Scrivi(f, "edAUva", "CHARD")
            ' With CHARD as the upper grape bound, MERLOT sorts above it and is left out.
            Assert.DoesNotContain(Anteprima(f, "3", "N"), Function(r) r.Contains("MERLOT"))
        End Using
    End Sub

    <Fact>
    Public Sub Validazione_ConferenteInesistenteAzzerato_UvaMaiuscolaConDescrizione()
        Using f = Apri(Of FRM15STKG)()
            Scrivi(f, "edDaSocio", "99")
            ' Member 99 does not exist, so a message is shown and the field goes back to "0".
            Assert.Contains("Codice conferente non corretto", NTSMessaggi.Mostrati)
            Assert.Equal("0", Campo(Of NTSTextBox)(f, "edDaSocio").Text)
            Scrivi(f, "edASocio", "1002")
            Assert.Equal("Bianchi Anna", Campo(Of NTSLabel)(f, "xxASocio").Text)
            ' A grape code typed in lower case is upper-cased, and its description is shown.
            Scrivi(f, "edDaUva", "chard")
            Assert.Equal("CHARD", Campo(Of NTSTextBox)(f, "edDaUva").Text)
            Assert.Equal("Chardonnay", Campo(Of NTSLabel)(f, "xxDaUva").Text)
            Risposte()
            Scrivi(f, "edAUva", "NOUVA")
            Assert.Contains("Codice articolo non corretto", NTSMessaggi.Mostrati)
            ' An unknown grape code shows a message and empties the field.
            Assert.Equal("", Campo(Of NTSTextBox)(f, "edAUva").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Apertura_AnnoDellaDittaDateDaOggiEIntervalliAperti()
        Using f = Apri(Of FRM15STKG)()
            ' The year comes from the company's year set in the constructor. The start date is
            ' today, and the upper bounds 31/12/2099, 999999999 and the z string leave the ranges
            ' open.
            Assert.Equal("2023", Campo(Of NTSTextBox)(f, "edAnno").Text)
            Assert.Equal(Today, CDate(Campo(Of NTSTextBox)(f, "edDataInizio").Text))
            Assert.Equal("31/12/2099", Campo(Of NTSTextBox)(f, "edDataFine").Text)
            Assert.Equal("999999999", Campo(Of NTSTextBox)(f, "edASocio").Text)
            Assert.Equal("zzzzzzzzzzzzzzzzzz", Campo(Of NTSTextBox)(f, "edAUva").Text)
            Assert.Equal("Socio/Uva", Campo(Of NTSComboBox)(f, "cbTipoStampa").Text)
            Assert.True(f.oCle.lIITT > 0)
        End Using
    End Sub

    <Fact>
    Public Sub ImpostaStampante_ApreLImpostazione_EsciChiude()
        Using f = Apri(Of FRM15STKG)()
            f.tlbImpostaStampante.PerformClick()
            ' Printer setup shows up as a "ReportImposta" message, and Esci disposes the form.
            Assert.Contains("ReportImposta", NTSMessaggi.Mostrati)
            f.tlbEsci.PerformClick()
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub Zoom_SulConferente_MetteIlCodiceScelto()
        Using f = Apri(Of FRM15STKG)()
            Dim ed = Campo(Of NTSTextBox)(f, "edASocio")
            ed.Text = "0"
            f.ActiveControl = ed
            f.tlbZoom.PerformClick()
            ' The zoom fills the active field with the chosen member code, 1001.
            Assert.Equal("1001", ed.Text)
        End Using
    End Sub
End Class
