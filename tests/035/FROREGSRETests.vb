Imports Xunit

' The Vuoti page of the totals of DDT B/2024/A/7 (customer 1001, containers charged), opened in the host's
' document entry as FROREGSRE: slot 1 holds CASSA at 2,50 with 5 previous and 3 delivered.
<Collection("db")>
Public Class FROREGSRETests
    ''' <summary>
    ''' Company code that keeps this class's rows apart from the other test classes sharing the db
    ''' collection.
    ''' </summary>
    Private Const Ditta As String = "T035"

    Public Sub New()
        UsaDitta(Ditta)
        For Each t As String In {"testmag", "movmag", "testmagc"}
            ' The document rows below are plain INSERTs, so rows left by an earlier test are
            ' removed first and every test starts from the same single document.
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        ' REPLACE lets the constructor run before every test without first deleting the customer
        ' and articles.
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1, an_vuoti) VALUES (@d, 1001, 'Enoteca Verdi', 'S')", "@d", Ditta)
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr) VALUES (@d, 'ROSSO75', 'Rosso 0,75'), (@d, 'CASSA', 'Cassa')", "@d", Ditta)
        Sql("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_datdoc) VALUES (@d, 'B', 2024, 'A', 7, 1001, '2024-05-02')", "@d", Ditta)
        Sql("INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_codart, mm_quant, mm_prezzo) VALUES (@d, 'B', 2024, 'A', 7, 1, 'ROSSO75', 12, 5), (@d, 'B', 2024, 'A', 7, 2, 'CASSA', 3, 2)", "@d", Ditta)
        ' Slot 1 gives the worked numbers used below: balance 5 + 3 = 8 crates, deposits 3 × 2,50
        ' = 7,50.
        Sql("INSERT INTO testmagc (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_hhvuoto1, tm_hhdesvuoto1, tm_hhprzvuoto1, tm_hhprecvuoto1, tm_hhconsvuoto1) VALUES (@d, 'B', 2024, 'A', 7, 'CASSA', 'Cassa', 2.5, 5, 3)", "@d", Ditta)
        For Each o In {"PDB_AttivaVuoti:-1", "PDB_TIPIDOCUMENTO:[B]", "PDB_ControlloVuotiResi:-1", "PDB_CauzioneSuSpese:-1"}
            ' Each "key:value" entry is split at the colon into key and value, stored under prog
            ' BSVEBOLL plus the company.
            Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES (@p, 'Opzioni', '.', @k, @v)", "@p", "BSVEBOLL|" & Ditta, "@k", o.Split(":"c)(0), "@v", o.Split(":"c)(1))
        Next
        Risposte()
    End Sub

    ''' <summary>The document typed and opened, then its totals.</summary>
    Private Function ApriDocumento(Optional ByVal bTotali As Boolean = True) As FROREGSRE
        ' The cast holds only if the host opens the FROREGSRE override when asked for FRMREGSRE.
        Dim f = CType(Apri(Of FRMREGSRE)(), FROREGSRE)
        f.edAnno.Text = "2024"
        f.edSerie.Text = "A"
        f.edNumdoc.Text = "7"
        ' The document type is not typed here; year, series and number pick out B/2024/A/7.
        f.cmdApri.PerformClick()
        ' Pass False to keep the entry form, and its line grid, in front without opening the
        ' totals.
        If bTotali Then f.cmdTotali.PerformClick()
        Return f
    End Function

    Private Function Pagina(ByVal f As FROREGSRE) As FRORETOTA
        Dim t = CType(f.frmTotali, FRORETOTA)
        ' Selecting the tab makes the Vuoti page the current one, as a user clicking it would.
        t.tcPaga.SelectedTab = t.TabPageVuoti
        Return t
    End Function

    Private Function Testo(ByVal t As FRORETOTA, ByVal strNome As String) As String
        ' Find searches nested controls too; indexing the empty result throws if no control has
        ' that name.
        Return t.cePageVuoti.Controls.Find(strNome, True)(0).Text
    End Function

    <Fact>
    Public Sub Totali_PaginaVuotiSoloPerITipiImpostati_CauzioniNeiBolli()
        Using f = ApriDocumento()
            Assert.IsType(Of FRORETOTA)(f.frmTotali)
            Assert.True(CType(f.frmTotali, FRORETOTA).TabPageVuoti.PageVisible)
            ' The 3 delivered crates at 2,50 give 7,50 of deposits in et_bolli.
            Assert.Equal(7.5D, NTSCDec(f.oClfGsre.dttEt.Rows(0)("et_bolli")))
            f.frmTotali.Close()
        End Using
        ' The document is type B, so listing only [A] must hide the Vuoti page.
        Sql("UPDATE hostsettings SET valore = '[A]' WHERE prog = @p AND chiave = 'PDB_TIPIDOCUMENTO'", "@p", "BSVEBOLL|" & Ditta)
        Using f = ApriDocumento()
            Assert.False(CType(f.frmTotali, FRORETOTA).TabPageVuoti.PageVisible)
            f.frmTotali.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PaginaVuoti_ModalitaClienteESaldoDelloSlot()
        Using f = ApriDocumento()
            Dim t = Pagina(f)
            Assert.Empty(NTSMessaggi.Mostrati)
            Assert.Equal("Vuoti addebitati", Testo(t, "lbXx_vuotideposito"))
            Assert.Equal("CASSA", Testo(t, "lbTm_hhvuoto1"))
            ' 5 previous + 3 delivered = 8 crates owed.
            Assert.Equal("8", Testo(t, "lbXx_saldoQ1"))
            ' 8 × 2,50 = 20,00, shown with the Italian decimal comma.
            Assert.Equal("20,00", Testo(t, "lbXx_saldoV1"))
            t.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Reso_NelloSlotSaldoECauzioniRicalcolati_Salvato()
        Using f = ApriDocumento()
            Dim t = Pagina(f)
            t.cePageVuoti.edTm_hhresovuoto1.Text = "2"
            ' NTSValida runs the check made when the box is left; the value only counts once it
            ' passes.
            t.cePageVuoti.edTm_hhresovuoto1.NTSValida()
            Assert.Equal(2, f.oClfGsre.VuotiResiMod("CASSA"))
            ' 5 + 3 − 2 returned = 6.
            Assert.Equal("6", Testo(t, "lbXx_saldoQ1"))
            ' Deposits are charged only on the net crates: (3 − 2) × 2,50 = 2,50.
            Assert.Equal(2.5D, NTSCDec(f.oClfGsre.dttEt.Rows(0)("et_bolli")))
            t.Close()
            ' The totals form is closed before saving from the entry form.
            f.cmdSalva.PerformClick()
        End Using
        Assert.Equal(2D, NTSCDec(Sql("SELECT tm_hhresovuoto1 FROM testmagc WHERE codditt = @d", "@d", Ditta).Rows(0)(0)))
        ' 12 × 5 for ROSSO75 + 3 × 2 for CASSA + 2,50 of deposits = 68,50.
        Assert.Equal(68.5D, NTSCDec(Sql("SELECT tm_totdoc FROM testmag WHERE codditt = @d", "@d", Ditta).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Reso_OltrePrecedentePiuConsegnati_Rifiutato()
        Using f = ApriDocumento()
            Dim t = Pagina(f)
            t.cePageVuoti.edTm_hhresovuoto1.Text = "9"
            ' 9 returned exceeds the 5 + 3 = 8 balance, so validation fails.
            Assert.False(t.cePageVuoti.edTm_hhresovuoto1.NTSValida())
            Assert.Contains("Quantità resi superiore al saldo. Impossibile confermare.", NTSMessaggi.Mostrati)
            ' The rejected quantity is not kept; the box goes back to 0.
            Assert.Equal("0", t.cePageVuoti.edTm_hhresovuoto1.Text)
            t.Close()
        End Using
    End Sub

    <Fact>
    Public Sub UscitaDallaPagina_TotaliRicalcolati()
        Using f = ApriDocumento()
            Dim t = Pagina(f)
            ' The line is changed straight in the data table, so only leaving the page can bring
            ' the totals up to date.
            f.oClfGsre.dttEc.Rows(0)("ec_quant") = 10
            t.tcPaga.SelectedIndex = 0
            ' 10 × 5 + 3 × 2 + 7,50 = 63,50, which fits row 0 being the ROSSO75 line at price 5.
            Assert.Equal("63,50", t.edEt_totdoc.Text)
            t.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EventiDellEntita_EliminaCauERigaTolta_CauziospesCauzioni()
        ' Totals stay closed so the line grid can be checked before the event.
        Using f = ApriDocumento(False)
            ' Grid row 1 is the CASSA line, so the checks below show the event dropped it and kept
            ' ROSSO75.
            Assert.Equal("CASSA", f.grRighe.Table.Rows(1).Cells("ec_codart").Value)
            f.oClfGsre.ThrowRemoteEvent(New NTSEventArgs("ELIMINACAU", "2|x"))
            Assert.Equal(1, f.oClfGsre.dttEc.Select("").Length)
            Assert.Equal("ROSSO75", f.oClfGsre.dttEc.Select("")(0)("ec_codart"))
            f.cmdTotali.PerformClick()
            ' CAUZIOSPES needs the totals form open, since it relabels that form's et_bolli box.
            f.oClfGsre.ThrowRemoteEvent(New NTSEventArgs("CAUZIOSPES"))
            Assert.Equal("Cauzioni", f.frmTotali.edEt_bolli.NTSCaption)
            f.frmTotali.Close()
        End Using
    End Sub
End Class
