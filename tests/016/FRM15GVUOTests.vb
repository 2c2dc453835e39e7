Imports Xunit

' The container returns on DDT B/2024/A/123 of customer 1001 (containers charged): 10 CASSA delivered.
<Collection("db")>
Public Class FRM15GVUOTests
    ''' <summary>
    ''' Company code that keys every row seeded and deleted in this class.
    ''' </summary>
    Private Const Ditta As String = "T016"

    Public Sub New()
        UsaDitta(Ditta)
        ' These tables are emptied before each test. The anagra and artico rows below are written
        ' with REPLACE instead, so they are overwritten rather than deleted.
        For Each t As String In {"testmag", "salhhvuo", "movhhvuo", "hostprezzi"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1, an_vuoti) VALUES (@d, 1001, 'Enoteca Bianchi', 'S')", "@d", Ditta)
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr, ar_unmis) VALUES (@d, 'CASSA', 'Cassa plastica', 'NR')", "@d", Ditta)
        Sql("INSERT INTO hostprezzi (codditt, codart, conto, prezzo) VALUES (@d, 'CASSA', 1001, 2.5)", "@d", Ditta)
        Sql("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_datdoc) VALUES (@d, 'B', 2024, 'A', 123, 1001, '2024-03-10')", "@d", Ditta)
        ' The previous quantity and the balance are both 10. The balance is previous minus
        ' returned, so a return of 4 gives 6 and a return of 12 would give -2.
        Sql("INSERT INTO salhhvuo (codditt, sv_tipork, sv_anno, sv_serie, sv_numdoc, sv_codart, sv_precedente, sv_saldo) VALUES (@d, 'B', 2024, 'A', 123, 'CASSA', 10, 10)", "@d", Ditta)
        ' The seeded movement is type 'C'. A saved return adds a type 'R' row, which the later
        ' tests count.
        Sql("INSERT INTO movhhvuo (codditt, mvv_tipork, mvv_anno, mvv_serie, mvv_numdoc, mvv_datdoc, mvv_conto, mvv_codart, mvv_tipo, mvv_quant) VALUES (@d, 'B', 2024, 'A', 123, '2024-03-10', 1001, 'CASSA', 'C', 10)", "@d", Ditta)
        Risposte()
    End Sub

    ''' <summary>Type B, 2024, series A and the number typed, then Cerca.</summary>
    Private Function Apri(ByVal nNumero As Integer) As FRM15GVUO
        ' Qualified because this class's own Apri(Integer) would otherwise be found first by that
        ' name.
        Dim f = Ambiente.Apri(Of FRM15GVUO)()
        f.cbTipork.SelectedValue = "B"
        f.edAnnoDoc.Text = "2024"
        f.edSerieDoc.Text = "A"
        f.edNumDoc.Text = nNumero.ToString
        ' Cerca loads the document. The form is returned even when nothing is found, as the
        ' Apri(999) case shows.
        f.cmdFiltra.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub Cerca_MostraClienteEContenitoriConIlPrezzoDelCliente()
        Using f = Apri(123)
            Assert.Equal("Enoteca Bianchi", Controllo(Of NTSLabel)(f, "lbXx_conto").Text)
            ' The document has one container row, so the focused row is the CASSA one.
            Assert.Equal("CASSA", f.grvVuoti.GetFocusedRowCellValue("sv_codart"))
            Assert.Equal("Cassa plastica", f.grvVuoti.GetFocusedRowCellValue("ar_descr"))
            Assert.Equal(10, NTSCInt(f.grvVuoti.GetFocusedRowCellValue("sv_precedente")))
            ' The price comes from the hostprezzi row for this customer and article.
            Assert.Equal(2.5D, NTSCDec(f.grvVuoti.GetFocusedRowCellValue("sv_prezzo")))
        End Using
        Using f = Apri(999)
            Assert.Contains("Documento non trovato.", NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub Reso_OltreIlSaldoRifiutato_AltrimentiSaldoRicalcolato()
        Using f = Apri(123)
            ' 12 exceeds the previous 10, so it is refused and the return goes back to 0. A return
            ' of 4 then gives 10 - 4 = 6.
            f.grvVuoti.SetFocusedRowCellValue("sv_reso", 12)
            Assert.Contains("Il saldo non può essere negativo.", NTSMessaggi.Mostrati)
            Assert.Equal(0, NTSCInt(f.grvVuoti.GetFocusedRowCellValue("sv_reso")))
            f.grvVuoti.SetFocusedRowCellValue("sv_reso", 4)
            Assert.Equal(6, NTSCInt(f.grvVuoti.GetFocusedRowCellValue("sv_saldo")))
            ' Queued before disposal, while the return of 4 is still unsaved.
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub Salva_ScriveIlResoEIlSaldo_RiapertoMostraGliStessiValori()
        Using f = Apri(123)
            f.grvVuoti.SetFocusedRowCellValue("sv_reso", 4)
            ' Yes is queued before Save. Afterwards the number resets to 0 and the restore
            ' question must not appear.
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
            Assert.Equal("0", f.edNumDoc.Text)
            Assert.DoesNotContain("Ripristinare le modifiche apportate?", NTSMessaggi.Mostrati)
        End Using
        Dim m = Sql("SELECT mvv_quant FROM movhhvuo WHERE codditt = @d AND mvv_numdoc = 123 AND mvv_tipo = 'R'", "@d", Ditta)
        ' Single fails unless exactly one 'R' movement was written, and that movement must carry
        ' quantity 4.
        Assert.Equal(4, NTSCInt(m.Rows.Cast(Of DataRow).Single()(0)))
        Assert.Equal(6, NTSCInt(Sql("SELECT sv_saldo FROM salhhvuo WHERE codditt = @d", "@d", Ditta).Rows(0)(0)))
        ' Reopening reads the stored values back: previous 10, returned 4, balance 6.
        Using f = Apri(123)
            Assert.Equal(10, NTSCInt(f.grvVuoti.GetFocusedRowCellValue("sv_precedente")))
            Assert.Equal(4, NTSCInt(f.grvVuoti.GetFocusedRowCellValue("sv_reso")))
            Assert.Equal(6, NTSCInt(f.grvVuoti.GetFocusedRowCellValue("sv_saldo")))
        End Using
    End Sub

    <Fact>
    Public Sub Ripristina_SvuotaIlDocumento()
        Using f = Apri(123)
            f.grvVuoti.SetFocusedRowCellValue("sv_reso", 4)
            Risposte(DialogResult.Yes)
            ' With Yes queued, Ripristina discards the unsaved return and clears the document, so
            ' no 'R' row reaches the database.
            f.tlbRipristina.PerformClick()
            Assert.Equal("0", f.edNumDoc.Text)
            Assert.Equal("", Controllo(Of NTSLabel)(f, "lbXx_conto").Text)
        End Using
        Assert.Equal(0, Sql("SELECT COUNT(*) FROM movhhvuo WHERE codditt = @d AND mvv_tipo = 'R'", "@d", Ditta).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Esci_DopoIlRipristino_SalvaNullaEChiude()
        Using f = Apri(123)
            f.grvVuoti.SetFocusedRowCellValue("sv_reso", 4)
            Risposte(DialogResult.Yes)
            f.tlbRipristina.PerformClick()
            ' The second Yes answers the save question on exit. After Ripristina nothing remains
            ' to save, so the balance stays 10.
            Risposte(DialogResult.Yes)
            f.tlbEsci.PerformClick()
            Assert.Contains("Salvare le modifiche apportate?", NTSMessaggi.Mostrati)
            Assert.True(f.IsDisposed)
        End Using
        Assert.Equal(0, Sql("SELECT COUNT(*) FROM movhhvuo WHERE codditt = @d AND mvv_tipo = 'R'", "@d", Ditta).Rows(0)(0))
        Assert.Equal(10, NTSCInt(Sql("SELECT sv_saldo FROM salhhvuo WHERE codditt = @d", "@d", Ditta).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub DDTFatturato_ResiNonAmmessi()
        ' The document is flagged as invoiced before opening, so Cerca sees the flag and disables
        ' the return column.
        Sql("UPDATE testmag SET tm_flfatt = 'S' WHERE codditt = @d", "@d", Ditta)
        Using f = Apri(123)
            Assert.Contains("Il documento è già fatturato. Non è possibile inserire resi.", NTSMessaggi.Mostrati)
            Assert.False(f.sv_reso.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Documenti_AprelDocumentoNellaGestioneDocumenti()
        Using f = Apri(123)
            f.tlbApri.PerformClick()
            ' Single fails if the documents form is not open or is open twice. The form is closed
            ' so it does not outlive the test.
            Dim boll = Application.OpenForms.OfType(Of FRMVEBOLL).Single
            Assert.Equal("A", NTSCStr(boll.dsBoll.Tables("TESTA").Rows(0)("et_serie")))
            Assert.Equal(123, NTSCInt(boll.dsBoll.Tables("TESTA").Rows(0)("et_numdoc")))
            boll.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Zoom_SulNumero_ApreIlDocumentoScelto()
        ' Number 0 loads nothing, which leaves the zoom to pick the document.
        Using f = Apri(0)
            f.edNumDoc.Focus()
            NTSZOOM.Scelte.Enqueue("123")
            f.tlbZoom.PerformClick()
            Assert.Equal("123", f.edNumDoc.Text)
            Assert.Equal("Enoteca Bianchi", Controllo(Of NTSLabel)(f, "lbXx_conto").Text)
        End Using
    End Sub

    <Fact>
    Public Sub StampaVideo_ReportDelDDT()
        Using f = Apri(123)
            f.tlbStampaVideo.PerformClick()
            ' The last report file written must name the delivery note report, compared
            ' case-insensitively.
            Assert.Contains("Report: BSVEBOLL.RPT", IO.File.ReadAllText(oMenu.ReportScritti.Last), StringComparison.OrdinalIgnoreCase)
        End Using
    End Sub
End Class
