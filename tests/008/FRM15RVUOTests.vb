Imports Xunit

<Collection("db")>
Public Class FRM15RVUOTests
    ''' <summary>
    ''' Company code scoping every query in this class.
    ''' </summary>
    Private Const Ditta As String = "T008"

    ''' <summary>
    ''' Five movements: the 2023 one already marked final (mvv_flstdef 'S'), three in 2024 and one
    ''' in 2025, over two accounts and two items.
    ''' </summary>
    Public Sub New()
        UsaDitta(Ditta)
        Sql("DELETE FROM movhhvuo WHERE codditt = @d", "@d", Ditta)
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1) VALUES (@d, 1001, 'Rossi Mario'), (@d, 1002, 'Bianchi Luca')", "@d", Ditta)
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr) VALUES (@d, 'CASSA20', 'Cassa 20 kg'), (@d, 'BINS', 'Bins 300 kg')", "@d", Ditta)
        Sql("INSERT INTO movhhvuo (codditt, mvv_datdoc, mvv_conto, mvv_codart, mvv_tipo, mvv_quant, mvv_flstdef) VALUES " &
            "(@d, '2023-12-20', 1001, 'CASSA20', 'C', 5, 'S'), (@d, '2024-02-10', 1001, 'CASSA20', 'C', 10, 'N'), " &
            "(@d, '2024-03-05', 1002, 'BINS', 'C', 4, 'N'), (@d, '2024-04-01', 1001, 'CASSA20', 'R', 6, 'N'), " &
            "(@d, '2025-01-15', 1002, 'BINS', 'R', 1, 'N')", "@d", Ditta)
        ' Testi is the queue of typed answers that input prompts consume, as the unlock test
        ' shows; it is cleared so leftovers from other tests cannot be read.
        NTSMessaggi.Testi.Clear()
        Risposte()
    End Sub

    ''' <summary>
    ''' Flags of all five movements in date order, e.g. "S,N,N,N,N" right after setup.
    ''' </summary>
    Private Function Definitivi() As String
        Return String.Join(",", Sql("SELECT mvv_flstdef FROM movhhvuo WHERE codditt = @d ORDER BY mvv_datdoc", "@d", Ditta).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
    End Function

    ''' <summary>
    ''' Counts a work table's rows for one instance id; the table name is concatenated into the SQL
    ''' because it cannot be a parameter.
    ''' </summary>
    Private Function Righe(ByVal strTabella As String, ByVal lInst As Integer) As Integer
        Return CInt(Sql("SELECT COUNT(*) FROM " & strTabella & " WHERE codditt = @d AND instid = @i", "@d", Ditta, "@i", lInst).Rows(0)(0))
    End Function

    <Fact>
    Public Sub StampaRegistroDefinitiva_DueReportDel2024_MovimentiMarcati()
        Using f = Apri(Of FRM15RVUO)()
            ' Index 3 is the choice that enables the proof/final options, as
            ' TipoStampa_ProvaDefinitivaSoloPerRegistro asserts; opStampa1 selects the final run.
            f.cbTipoStampa.SelectedIndex = 3
            f.opStampa1.Checked = True
            f.edDatini.Text = "01/01/2024"
            f.edDatfin.Text = "31/12/2024"
            f.tlbStampa.PerformClick()
            Dim n = oMenu.ReportScritti.Count
            ' A register run writes two reports, the register and then the summary, so they are
            ' the last two written.
            Dim registro = IO.File.ReadAllText(oMenu.ReportScritti(n - 2))
            Dim riepilogo = IO.File.ReadAllText(oMenu.ReportScritti(n - 1))
            Assert.Contains("Report: bsvirevu.rpt", registro)
            Assert.Contains("Formula PROVADEF = 'DEF'", registro)
            ' Three rows, one for each 2024 movement not yet final.
            Assert.Contains("Righe: 3", registro)
            Assert.Contains("1001" & vbTab & "Rossi Mario" & vbTab & "CASSA20" & vbTab & "Cassa 20 kg" & vbTab & "R" & vbTab & "0" & vbTab & "0" & vbTab & "6" & vbTab & "9", registro)
            Assert.Contains("Report: bsvirevr.rpt", riepilogo)
            ' Summary for CASSA20: 5 from the final 2023 movement, 10 of type C, 6 of type R, and
            ' 9 = 5 + 10 − 6.
            Assert.Contains("CASSA20" & vbTab & "Cassa 20 kg" & vbTab & "5" & vbTab & "10" & vbTab & "6" & vbTab & "9", riepilogo)
            Assert.Equal("Pronto", f.lbStatus.Text)
        End Using
        ' The final run marks the three 2024 movements; the 2023 one was already marked and the
        ' 2025 one is outside the range.
        Assert.Equal("S,S,S,S,N", Definitivi())
    End Sub

    <Fact>
    Public Sub StampaRegistroProva_MovimentiGiaDefinitiviNeiSaldi()
        ' Marks the 2023 movement and the 2024-02-10 one as final before a proof run.
        Sql("UPDATE movhhvuo SET mvv_flstdef = 'S' WHERE codditt = @d AND mvv_datdoc < '2024-03-01'", "@d", Ditta)
        Using f = Apri(Of FRM15RVUO)()
            f.cbTipoStampa.SelectedIndex = 3
            f.opStampa0.Checked = True
            f.edDatini.Text = "01/01/2024"
            f.edDatfin.Text = "31/12/2024"
            f.tlbStampaVideo.PerformClick()
            Dim n = oMenu.ReportScritti.Count
            Dim registro = IO.File.ReadAllText(oMenu.ReportScritti(n - 2))
            ' Only the two unmarked movements in range are listed.
            Assert.Contains("Righe: 2", registro)
            Assert.Contains("CASSA20" & vbTab & "Cassa 20 kg" & vbTab & "R" & vbTab & "0" & vbTab & "0" & vbTab & "6" & vbTab & "9", registro)
            ' Both already-final CASSA20 movements move into the opening figure: 15 = 5 + 10, then
            ' 0 of type C, 6 of type R, and 9.
            Assert.Contains("CASSA20" & vbTab & "Cassa 20 kg" & vbTab & "15" & vbTab & "0" & vbTab & "6" & vbTab & "9", IO.File.ReadAllText(oMenu.ReportScritti(n - 1)))
        End Using
        ' A proof run leaves the flags as they were.
        Assert.Equal("S,S,N,N,N", Definitivi())
    End Sub

    <Fact>
    Public Sub SbloccaMovimenti_DataChiesta_TolgonoIMarchiDaQuellaData()
        Sql("UPDATE movhhvuo SET mvv_flstdef = 'S' WHERE codditt = @d", "@d", Ditta)
        Using f = Apri(Of FRM15RVUO)()
            ' An invalid date answer brings up the error message and clears no flag.
            NTSMessaggi.Testi.Enqueue("abc")
            f.tlbSbloccaMovimenti.PerformClick()
            Assert.Contains("La stringa inserita non è una data valida.", NTSMessaggi.Mostrati)
            Assert.Equal("S,S,S,S,S", Definitivi())

            NTSMessaggi.Testi.Enqueue("01/03/2024")
            Risposte(DialogResult.Yes)
            ' With date 01/03/2024 and confirmation Yes, the movements from that date on lose
            ' their mark while the two earlier ones keep it.
            f.tlbSbloccaMovimenti.PerformClick()
            Assert.Contains("Movimenti ripristinati. Ricordarsi di correggere manualmente i progressivi.", NTSMessaggi.Mostrati)
        End Using
        Assert.Equal("S,S,N,N,N", Definitivi())
    End Sub

    <Fact>
    Public Sub ImpostaStampante_ApreLImpostazioneDelMenu()
        Using f = Apri(Of FRM15RVUO)()
            f.tlbImpostaStampante.PerformClick()
            Assert.Contains("ReportImposta", NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub Filtri_ContoSconosciutoAZero_ArticoloInMaiuscoloConDescrizione()
        Using f = Apri(Of FRM15RVUO)()
            f.edDaConto.Text = "5555"
            ' An unknown account brings up the message and is reset to "0".
            f.edDaConto.NTSValida()
            Assert.Contains("Codice conto non corretto", NTSMessaggi.Mostrati)
            Assert.Equal("0", f.edDaConto.Text)
            f.edAConto.Text = "1002"
            f.edAConto.NTSValida()
            Assert.Equal("Bianchi Luca", f.xxAConto.Text)
            f.edDaCodart.Text = "cassa20"
            f.edDaCodart.NTSValida()
            ' The lower-case code is put in upper case and its description filled; Mostrati holds
            ' only the account message.
            Assert.Equal("CASSA20", f.edDaCodart.Text)
            Assert.Equal("Cassa 20 kg", f.xxDaCodart.Text)
            Assert.Equal(1, NTSMessaggi.Mostrati.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TipoStampa_ProvaDefinitivaSoloPerRegistro()
        Using f = Apri(Of FRM15RVUO)()
            ' Proof and final are off by default, both on for index 3 and both off again for index
            ' 1.
            Assert.False(f.opStampa1.Enabled)
            f.cbTipoStampa.SelectedIndex = 3
            Assert.True(f.opStampa0.Enabled AndAlso f.opStampa1.Enabled)
            f.cbTipoStampa.SelectedIndex = 1
            Assert.False(f.opStampa0.Enabled OrElse f.opStampa1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub RiepilogoDueVolte_NessunDoppione()
        Using f = Apri(Of FRM15RVUO)()
            f.cbTipoStampa.SelectedIndex = 1
            f.edDatini.Text = "01/01/2024"
            f.edDatfin.Text = "31/12/2024"
            f.tlbStampaVideo.PerformClick()
            ' Printing twice must still leave one work row per account/item pair in range
            ' (1001/CASSA20 and 1002/BINS), so the second run replaces the first instead of
            ' appending.
            f.tlbStampaVideo.PerformClick()
            Assert.Equal(2, Righe("tthhstvuo", f.oCleRvuo.lIITT))
            ' In the summary layout the type field is empty, hence the two consecutive tabs.
            Assert.Contains("1001" & vbTab & "Rossi Mario" & vbTab & "CASSA20" & vbTab & "Cassa 20 kg" & vbTab & vbTab & "5" & vbTab & "10" & vbTab & "6" & vbTab & "9", IO.File.ReadAllText(oMenu.ReportScritti.Last))
        End Using
    End Sub

    <Fact>
    Public Sub Esci_ChiudeERilasciaLeTabelleDiLavoro()
        Using f = Apri(Of FRM15RVUO)()
            ' The instance id is read before Esci, since the form may be gone afterwards.
            Dim lInst = f.oCleRvuo.lIITT
            f.cbTipoStampa.SelectedIndex = 3
            f.edDatini.Text = "01/01/2024"
            f.tlbStampaVideo.PerformClick()
            ' Only the start date is set; the run fills two rows in tthhstvuor and changes no
            ' flag.
            Assert.Equal(2, Righe("tthhstvuor", lInst))
            Assert.Equal("S,N,N,N,N", Definitivi())
            f.tlbEsci.PerformClick()
            Assert.True(f.IsDisposed OrElse Not f.Visible)
            ' After Esci both work tables are empty for that instance id.
            Assert.Equal(0, Righe("tthhstvuo", lInst) + Righe("tthhstvuor", lInst))
        End Using
    End Sub

    <Fact>
    Public Sub ApriEntita_LeggeLaTabellaDellaDitta()
        Using f = Apri(Of FRM15RVUO)()
            Dim ds As New DataSet
            ' Apri keeps the DataSet it is given as dsShared and fills TABANAZ with a single
            ' company row without showing any message.
            Assert.True(f.oCleRvuo.Apri(Ditta, ds))
            Assert.Same(ds, f.oCleRvuo.dsShared)
            Assert.Equal("Cantina T008", CStr(ds.Tables("TABANAZ").Rows.Cast(Of DataRow).Single()("tb_azrags")))
            Assert.Empty(NTSMessaggi.Mostrati)
        End Using
    End Sub
End Class
