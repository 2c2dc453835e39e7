Imports Xunit

<Collection("db")>
Public Class FRM15HHCNTests
    ''' <summary>
    ''' Company code scoping every query in this class.
    ''' </summary>
    Private Const Ditta As String = "T009"

    ''' <summary>
    ''' Before each test: articles BOTT75 and CASSA20, container 1 linked to CASSA20 and container 2
    ''' with no article.
    ''' </summary>
    Public Sub New()
        UsaDitta(Ditta)
        Sql("DELETE FROM tabhhcn WHERE codditt = @d", "@d", Ditta)
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr) VALUES (@d, 'BOTT75', 'Bottiglia 0,75'), (@d, 'CASSA20', 'Cassa plastica 20 kg')", "@d", Ditta)
        Sql("INSERT INTO tabhhcn (codditt, tb_codhhcn, tb_deshhcn, tb_pezzi, tb_codart) VALUES (@d, 1, 'Bins', 1, 'CASSA20'), (@d, 2, 'Cassetta', 6, '')", "@d", Ditta)
        Risposte()
    End Sub

    ''' <summary>
    ''' Ordered by code, so Rows(0) is container 1 and a new container 5 is Rows(2).
    ''' </summary>
    Private Function Righe() As DataTable
        Return Sql("SELECT * FROM tabhhcn WHERE codditt = @d ORDER BY tb_codhhcn", "@d", Ditta)
    End Function

    <Fact>
    Public Sub Apri_MostraIContenitoriDellaDittaConLaDescrizioneArticolo()
        Using f = Apri(Of FRM15HHCN)()
            Assert.Equal(2, f.grvTabe.RowCount)
            ' The focused first row shows its article's description in the unbound xx_codart
            ' column.
            Assert.Equal("Cassa plastica 20 kg", f.grvTabe.GetFocusedRowCellValue("xx_codart"))
        End Using
    End Sub

    <Fact>
    Public Sub Apri_ConIlCodiceNelParametro_SiPosizionaSulContenitore()
        Using f = Apri(Of FRM15HHCN)("CODI;2")
            Assert.Equal("Cassetta", f.grvTabe.GetFocusedRowCellValue(f.tb_deshhcn))
        End Using
    End Sub

    <Fact>
    Public Sub Nuovo_RigaVuotaConCodiceModificabile_CodiceBloccatoSulleRigheSalvate()
        Using f = Apri(Of FRM15HHCN)()
            Assert.False(f.tb_codhhcn.Enabled)
            f.tlbNuovo.PerformClick()
            Assert.Equal(3, f.grvTabe.RowCount)
            ' The new row goes at handle 2, after the two saved rows, and takes the focus.
            Assert.Equal(2, f.grvTabe.FocusedRowHandle)
            Assert.True(f.tb_codhhcn.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Salva_RigaNuovaScrittaInTabhhcnConArticoloMaiuscolo()
        Using f = Apri(Of FRM15HHCN)()
            f.tlbNuovo.PerformClick()
            f.grvTabe.SetFocusedRowCellValue(f.tb_codhhcn, 5)
            f.grvTabe.SetFocusedRowCellValue(f.tb_deshhcn, "Cassa 20 kg")
            f.grvTabe.SetFocusedRowCellValue(f.tb_pezzi, 12)
            ' As soon as the cell is set, "bott75" is stored as "BOTT75" and its description fills
            ' xx_codart, before any save.
            f.grvTabe.SetFocusedRowCellValue(f.tb_codart, "bott75")
            Assert.Equal("Bottiglia 0,75", f.grvTabe.GetFocusedRowCellValue(f.xx_codart))
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
        End Using
        Dim r = Righe()
        Assert.Equal(3, r.Rows.Count)
        Assert.Equal("Cassa 20 kg", r.Rows(2)("tb_deshhcn"))
        Assert.Equal("BOTT75", r.Rows(2)("tb_codart"))
    End Sub

    ''' <summary>Space on the focused row's "Scarico magazzino" cell, as the user ticks it.</summary>
    Private Shared Sub Spunta(ByVal f As FRM15HHCN)
        ' The cell is looked up by column name on the grid row whose index equals the focused row
        ' handle.
        Dim t As DataGridView = f.grTabe.Table
        t.CurrentCell = t.Rows(f.grvTabe.FocusedRowHandle).Cells(f.tb_scamag.Name)
        For Each m As String In {"OnKeyDown", "OnKeyUp"}
            ' OnKeyDown and OnKeyUp are protected, hence the reflection; the check box cell
            ' toggles from this key pair, as a real space press would.
            GetType(DataGridView).GetMethod(m, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {New KeyEventArgs(Keys.Space)})
        Next
    End Sub

    <Fact>
    Public Sub ScaricoMagazzino_SpuntaSalvaSTogliSalvaN()
        ' Container 1 starts ticked, container 2 unticked.
        Sql("UPDATE tabhhcn SET tb_scamag = 'S' WHERE codditt = @d AND tb_codhhcn = 1", "@d", Ditta)
        Using f = Apri(Of FRM15HHCN)()
            Dim t As DataGridView = f.grTabe.Table
            ' 'S' displays as ticked and any other value as unticked.
            Assert.Equal({True, False}, t.Rows.Cast(Of DataGridViewRow).Select(Function(r) CBool(r.Cells(f.tb_scamag.Name).FormattedValue)))
            f.grvTabe.FocusedRowHandle = 1
            Spunta(f)
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
            ' The first tick on container 2 saves 'S'.
            Assert.Equal("S", Righe().Rows(1)("tb_scamag"))
            Spunta(f)
            Risposte(DialogResult.Yes)
            ' The second tick on the same row clears it, saving 'N'.
            f.tlbSalva.PerformClick()
        End Using
        Assert.Equal("N", Righe().Rows(1)("tb_scamag"))
    End Sub

    <Fact>
    Public Sub Salva_CodiceDoppioOArticoloInesistente_Rifiutati()
        Using f = Apri(Of FRM15HHCN)()
            f.tlbNuovo.PerformClick()
            f.grvTabe.SetFocusedRowCellValue(f.tb_codart, "NONCE")
            ' An unknown article brings up the message and the cell is cleared to "".
            Assert.Contains("Codice articolo |NONCE| non corretto", NTSMessaggi.Mostrati)
            Assert.Equal("", f.grvTabe.GetFocusedRowCellValue(f.tb_codart).ToString)
            f.grvTabe.SetFocusedRowCellValue(f.tb_codhhcn, 1)
            f.grvTabe.SetFocusedRowCellValue(f.tb_deshhcn, "Doppio")
            f.grvTabe.SetFocusedRowCellValue(f.tb_pezzi, 1)
            Risposte(DialogResult.Yes)
            ' Code 1 already exists, so Salva returns False with the duplicate message; the No
            ' answer then discards the row when the form closes.
            Assert.False(f.Salva())
            Assert.Contains("Codice contenitore |1| già inserito.", NTSMessaggi.Mostrati)
            Risposte(DialogResult.No)
        End Using
        Assert.Equal(2, Righe().Rows.Count)
    End Sub

    <Fact>
    Public Sub Salva_CampoObbligatorioVuoto_Rifiutato()
        Using f = Apri(Of FRM15HHCN)()
            f.tlbNuovo.PerformClick()
            f.grvTabe.SetFocusedRowCellValue(f.tb_codhhcn, 7)
            f.grvTabe.SetFocusedRowCellValue(f.tb_deshhcn, "Senza pezzi")
            Risposte(DialogResult.Yes)
            Assert.False(f.Salva())
            ' The number of pieces was never set, so the mandatory-field message blocks the save.
            Assert.Contains("Il campo |Numero pezzi| è obbligatorio", NTSMessaggi.Mostrati)
            Risposte(DialogResult.No)
        End Using
        Assert.Equal(2, Righe().Rows.Count)
    End Sub

    <Fact>
    Public Sub CambioRiga_ChiedeDiSalvareLaRigaModificata()
        Using f = Apri(Of FRM15HHCN)()
            f.grvTabe.SetFocusedRowCellValue(f.tb_deshhcn, "Bins grandi")
            Risposte(DialogResult.Yes)
            ' Leaving a changed row asks whether to save; the Yes answer saves it and the focus
            ' still moves to row 1.
            f.grvTabe.FocusedRowHandle = 1
            Assert.Equal(1, f.grvTabe.FocusedRowHandle)
        End Using
        Assert.Equal("Bins grandi", Righe().Rows(0)("tb_deshhcn"))
    End Sub

    <Fact>
    Public Sub Cancella_ConfermataToglieLaRigaDaTabhhcn()
        Using f = Apri(Of FRM15HHCN)()
            f.grvTabe.FocusedRowHandle = 1
            Risposte(DialogResult.Yes)
            ' Deletes the focused container 2 after Yes.
            f.tlbCancella.PerformClick()
        End Using
        Assert.Equal(1, Righe().Rows.Count)
    End Sub

    <Fact>
    Public Sub Ripristina_RiportaIlValoreSalvato()
        Using f = Apri(Of FRM15HHCN)()
            f.grvTabe.SetFocusedRowCellValue(f.tb_deshhcn, "Cambiata")
            Risposte(DialogResult.Yes)
            ' Ripristina brings back "Bins" and clears the changed flag without writing.
            f.tlbRipristina.PerformClick()
            Assert.Equal("Bins", f.grvTabe.GetFocusedRowCellValue(f.tb_deshhcn))
            Assert.False(f.oCleHhcn.RecordIsChanged)
        End Using
        Assert.Equal("Bins", Righe().Rows(0)("tb_deshhcn"))
    End Sub

    <Fact>
    Public Sub SalvaNo_RiportaLaRiga_PoiCambioRigaSenzaDomanda()
        Using f = Apri(Of FRM15HHCN)()
            f.grvTabe.SetFocusedRowCellValue(f.tb_deshhcn, "Cambiata")
            Risposte(DialogResult.No)
            ' Answering No to the save question restores the row's saved value.
            f.tlbSalva.PerformClick()
            Assert.Equal("Bins", f.grvTabe.GetFocusedRowCellValue(f.tb_deshhcn))
            Risposte(DialogResult.Cancel)
            ' No question follows: Mostrati stays empty and the focus moves despite the Cancel
            ' answer set just before.
            f.grvTabe.FocusedRowHandle = 1
            Assert.Equal(1, f.grvTabe.FocusedRowHandle)
            Assert.Empty(NTSMessaggi.Mostrati)
        End Using
        Assert.Equal("Bins", Righe().Rows(0)("tb_deshhcn"))
    End Sub

    <Fact>
    Public Sub Zoom_SullArticolo_MetteCodiceEDescrizione()
        Using f = Apri(Of FRM15HHCN)()
            f.grvTabe.FocusedRowHandle = 1
            f.ActiveControl = f.grTabe
            ' The zoom acts on the active control and focused column; on container 2, which has no
            ' article, it is expected to put BOTT75 and its description.
            f.grvTabe.FocusedColumn = f.tb_codart
            f.tlbZoom.PerformClick()
            Assert.Equal("BOTT75", f.grvTabe.GetFocusedRowCellValue(f.tb_codart))
            Assert.Equal("Bottiglia 0,75", f.grvTabe.GetFocusedRowCellValue(f.xx_codart))
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub StampaVideo_ScriveIlReportConIContenitoriDellaDitta()
        ' REPLACE lets reruns reuse this other-company row, which the report filter must leave
        ' out.
        Sql("REPLACE INTO tabhhcn (codditt, tb_codhhcn, tb_deshhcn, tb_pezzi) VALUES ('ALTRA', 9, 'Altra ditta', 1)")
        Using f = Apri(Of FRM15HHCN)()
            f.tlbStampaVideo.PerformClick()
            Dim testo As String = IO.File.ReadAllText(oMenu.ReportScritti.Last)
            Assert.Contains("Report: BS15HHCN.RPT", testo)
            ' The selection formula filters on the company, so the report has the two T009 rows
            ' only.
            Assert.Contains("{TABHHCN.codditt} = 'T009'", testo)
            Assert.Contains("Righe: 2", testo)
            Assert.Contains("Cassetta", testo)
            f.tlbImpostaStampante.PerformClick()
            Assert.Contains("ReportImposta", NTSMessaggi.Mostrati)
        End Using
        ' Opened for T009 while the application's company is another: the report is still T009's.
        oMenu.App.Ditta = "ALTRA"
        Using f = CType(oMenu.ApriForm("FRM15HHCN", Ditta), FRM15HHCN)
            f.Show()
            f.tlbStampaVideo.PerformClick()
            Assert.Contains("Cassetta", IO.File.ReadAllText(oMenu.ReportScritti.Last))
        End Using
    End Sub

    <Fact>
    Public Sub Esci_ConModifichePendenti_ChiedeDiSalvareEChiude()
        ' No Using block: Esci is expected to dispose the form, which IsDisposed checks.
        Dim f = Apri(Of FRM15HHCN)()
        f.grvTabe.SetFocusedRowCellValue(f.tb_pezzi, 3)
        Risposte(DialogResult.Yes)
        f.tlbEsci.PerformClick()
        Assert.True(f.IsDisposed)
        ' The save question is the first message shown, and the Yes answer writes 3 pieces to
        ' container 1.
        Assert.Equal("Salvare le modifiche apportate?", NTSMessaggi.Mostrati.First)
        Assert.Equal(3, CInt(Righe().Rows(0)("tb_pezzi")))
    End Sub
End Class
