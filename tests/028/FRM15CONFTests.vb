Imports Xunit

''' <summary>
''' xUnit runs the classes of the db collection one at a time, which these tests need since each one
''' rewrites the same tables.
''' </summary>
<Collection("db")>
Public Class FRM15CONFTests
    ''' <summary>
    ''' Every row written and every cleanup is filtered on this company code, which keeps the data
    ''' of other test classes apart.
    ''' </summary>
    Private Const Ditta As String = "T028"

    ''' <summary>
    ''' xUnit makes a new instance per test, so this runs before each one: the written tables are
    ''' emptied, then the reference data is put back, mostly with REPLACE, which overwrites instead
    ''' of duplicating.
    ''' </summary>
    Public Sub New()
        UsaDitta(Ditta)
        ' tabhhviso is emptied too because its row is added below with a plain INSERT.
        For Each t As String In {"movhhconf", "testmag", "movmag", "analotti", "tabhhviso"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        ' Settings are keyed by prog as program|company, e.g. BS15CONF|T028, so this drops the
        ' print type and scale address one test sets before the next test runs.
        Sql("DELETE FROM hostsettings WHERE prog LIKE @p", "@p", "%|" & Ditta)
        Sql("REPLACE INTO tabhhra (codditt, tb_codhhra, tb_deshhra) VALUES (@d, 1, 'Centro Nord'), (@d, 2, 'Centro Sud')", "@d", Ditta)
        ' 20001 is the grower and 30001 a supplier tied to warehouse 1; 1001 is a customer whose
        ' name also starts with Rossi, so autocompletion can show that only suppliers come back.
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1, an_codpag, an_tipo) VALUES (@d, 20001, 'Rossi Mario', 1, 'F'), (@d, 30001, 'Magazzino uve', 1, 'F'), (@d, 1001, 'Rossi Vini', 0, 'C')", "@d", Ditta)
        ' UVADOC needs grade 15 and sends its excess to UVATAV with 20% allowed; UVANO is never
        ' paired with the grower.
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr, ar_hhgruppouva, ar_hhgradomin, ar_hhartsupero, ar_hhpercsupdoc, ar_geslotti, ar_codtlox) VALUES " &
            "(@d, 'UVADOC', 'Uva Barbera DOC', 'C', 15, 'UVATAV', 20, 'S', 1), (@d, 'UVATAV', 'Uva da tavola', 'E', 0, '', 0, 'S', 1), (@d, 'UVANO', 'Uva senza vigneto', 'C', 0, '', 0, 'N', 0)", "@d", Ditta)
        ' 1000 kg of UVADOC for the grower: allowed excess 1000 × 20% = 200, so a net up to 1000 +
        ' 200 = 1200 passes and 1300 is refused.
        Sql("INSERT INTO tabhhviso (codditt, vs_conto, vs_progr, vs_codiceuva, vs_qlidoc, vs_produttivo) VALUES (@d, 20001, 1, 'UVADOC', 1000, 'S')", "@d", Ditta)
        Sql("REPLACE INTO tabhhpamc (codditt, pmc_codart, pmc_tipobf, pmc_acquisto) VALUES (@d, 'UVADOC', 1, 1), (@d, 'UVATAV', 1, 1)", "@d", Ditta)
        Sql("REPLACE INTO tabtpbf (codditt, tb_codtpbf, tb_destpbf, tb_tmagazz) VALUES (@d, 1, 'Carico uve', 1)", "@d", Ditta)
        ' Warehouse 1 has account 30001, the tm_conto expected on the loading document.
        Sql("REPLACE INTO tabmaga (codditt, tb_codmaga, tb_desmaga, tb_magconto) VALUES (@d, 1, 'Magazzino uve', 30001)", "@d", Ditta)
        Risposte()
    End Sub

    ''' <summary>A key of the tool bar, as the user presses it.</summary>
    Private Shared Sub Tasto(ByVal f As Form, ByVal k As Keys)
        DevExpress.XtraBars.BarManager.EseguiScorciatoia(f, k)
        ' DoEvents lets the form finish reacting to the key before the test asserts.
        Application.DoEvents()
    End Sub

    ''' <summary>Types a value in a box and leaves it.</summary>
    Private Shared Sub Scrivi(ByVal t As NTSTextBox, ByVal strTesto As String)
        t.Focus()
        t.Text = strTesto
        ' Validation runs at once instead of on leaving the box; this is where the form rejects a
        ' value and empties the box.
        t.NTSValida()
        Application.DoEvents()
    End Sub

    ''' <summary>Enter in a box, as the user presses it.</summary>
    Private Shared Sub Invio(ByVal t As Control)
        t.Focus()
        ' OnKeyDown is protected, so reflection calls it to raise the box's KeyDown handlers with
        ' Enter.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {New KeyEventArgs(Keys.Enter)})
        Application.DoEvents()
    End Sub

    ''' <summary>A delivery of the member 20001 (UVADOC, centre 1, 2024) as saved.</summary>
    Private Sub Conferimento(ByVal nNumreg As Integer, ByVal dLordo As Decimal, ByVal dTara As Decimal, ByVal dNetto As Decimal, ByVal dGrado As Decimal, Optional ByVal strNote As String = "", Optional ByVal strVinificato As String = "N")
        ' Written straight to the table, with cu_numdoc equal to the register number; the note and
        ' vinificato default to empty and N.
        Sql("INSERT INTO movhhconf (codditt, cu_anno, cu_centro, cu_numreg, cu_datareg, cu_conto, cu_codart, cu_lordo, cu_tara, cu_netto, cu_gradouva, cu_note, cu_vinificato, cu_numdoc) " &
            "VALUES (@d, 2024, 1, @n, '2024-09-20', 20001, 'UVADOC', @l, @t, @nt, @g, @no, @v, @n)", "@d", Ditta, "@n", nNumreg, "@l", dLordo, "@t", dTara, "@nt", dNetto, "@g", dGrado, "@no", strNote, "@v", strVinificato)
    End Sub

    ''' <summary>The form, with the delivery of the number typed and Enter.</summary>
    Private Function ApriConferimento(ByVal nNumreg As Integer) As FRM15CONF
        Dim f = Apri(Of FRM15CONF)()
        f.edcu_numreg.Text = nNumreg.ToString
        ' Enter on the number loads the delivery; an unknown number warns and keeps the panel
        ' hidden.
        Invio(f.edcu_numreg)
        Return f
    End Function

    Private Function Conferimenti() As DataTable
        ' Ordered by register number, so after a save that splits off an excess, Rows(1) is the
        ' excess delivery.
        Return Sql("SELECT * FROM movhhconf WHERE codditt = @d ORDER BY cu_numreg", "@d", Ditta)
    End Function

    Private Shared Function Codart(ByVal f As FRM15CONF) As NTSTextBox
        Return Controllo(Of NTSTextBox)(f, "edcu_codart")
    End Function

    Private Shared Function Grado(ByVal f As FRM15CONF) As NTSTextBoxNum
        Return Controllo(Of NTSTextBoxNum)(f, "edcu_gradouva")
    End Function

    <Fact>
    Public Sub Nuovo_NumeroSuccessivoDelCentroEAnno()
        ' Numbers 9 in centre 2 and 12 in 2023 are ignored: the next number follows 4 of centre 1
        ' in 2024, giving 5.
        Conferimento(4, 500, 100, 400, 16)
        Sql("INSERT INTO movhhconf (codditt, cu_anno, cu_centro, cu_numreg, cu_conto, cu_codart) VALUES (@d, 2024, 2, 9, 20001, 'UVADOC'), (@d, 2023, 1, 12, 20001, 'UVADOC')", "@d", Ditta)
        Using f = Apri(Of FRM15CONF)()
            Assert.False(f.pnMovimento.Visible)
            Tasto(f, Keys.F2)
            Assert.Equal("5", f.edcu_numreg.Text)
            Assert.True(f.pnMovimento.Visible)
            Assert.True(f.edcu_conto.Focused)
            ' No answers the save question the form may ask on closing at End Using, so nothing is
            ' written.
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub Apri_NumeroEInvio_MostraConferimentoSituazioneERiepilogo()
        Conferimento(3, 400, 100, 300, 17)
        Using f = ApriConferimento(3)
            Assert.True(f.pnMovimento.Visible)
            Assert.Equal("Rossi Mario", Controllo(Of NTSLabel)(f, "lbxx_conto").Text)
            Assert.Equal(400D, f.edcu_lordo.TextDec)
            ' Worked: available 1000, delivered 300, remaining 1000 - 300 = 700, allowed excess
            ' 1000 × 20% = 200.
            Assert.Equal({1000D, 300D, 700D, 200D}, {f.edXx_disponibile.TextDec, f.edXx_consegnato.TextDec, f.edXx_residuo.TextDec, f.edXx_superoammesso.TextDec})
            Assert.Equal(1, f.grvSocio.RowCount)
            Assert.Equal(300D, NTSCDec(f.grvSocio.GetRowCellValue(0, f.gconferito)))
            Assert.Equal(1000D, NTSCDec(f.grvSocio.GetRowCellValue(0, f.gdisponibile)))
            Assert.Empty(NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub Apri_NumeroInesistente_Avvisa()
        Using f = ApriConferimento(77)
            Assert.Contains("Non è stato trovato nessun conferimento con le caratteristiche richieste", NTSMessaggi.Mostrati)
            Assert.False(f.pnMovimento.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Controlli_UvaNonAbbinataGradoMinimoNettoOltreIlSupero()
        Using f = Apri(Of FRM15CONF)()
            Tasto(f, Keys.F2)
            Scrivi(f.edcu_conto, "20001")
            ' UVANO has no vineyard row for 20001, so it is refused and the box is emptied.
            Scrivi(Codart(f), "UVANO")
            Assert.Contains("L'articolo scelto |UVANO| non è abbinato a questo socio.", NTSMessaggi.Mostrati)
            Assert.Equal("", Codart(f).Text)
            Scrivi(Codart(f), "uvadoc")
            Assert.Equal("UVADOC", Codart(f).Text)
            ' 12 is under the minimum of 15, so the grade resets to 0; checking the joined text
            ' lets a match on part of a longer message pass.
            Scrivi(Grado(f), "12")
            Assert.Contains("Valore non ammesso. Il grado minimo per l'uva è 15", String.Join(vbLf, NTSMessaggi.Mostrati))
            Assert.Equal(0D, Grado(f).TextDec)
            Risposte()
            ' 1300 exceeds the remaining 1000 plus the excess 200, so the net resets to 0.
            Scrivi(f.edcu_netto, "1300")
            Assert.Contains("Valore non ammesso. La quantità inserita è superiore al residuo.", NTSMessaggi.Mostrati)
            Assert.Equal(0D, f.edcu_netto.TextDec)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub Controlli_NettoPropostoDaLordoMenoTaraECodiciBreviNegativi()
        Using f = Apri(Of FRM15CONF)()
            Tasto(f, Keys.F2)
            f.edcu_conto.Focus()
            ' Setting Text on the focused box converts it: 123 becomes -123, and -12345 loses its
            ' minus.
            f.edcu_conto.Text = "123"
            Assert.Equal("-123", f.edcu_conto.Text)
            f.edcu_conto.Text = "-12345"
            Assert.Equal("12345", f.edcu_conto.Text)
            Scrivi(f.edcu_conto, "20001")
            Scrivi(Codart(f), "UVADOC")
            Scrivi(f.edcu_lordo, "900")
            Scrivi(f.edcu_tara, "150")
            ' Focusing the net proposes gross minus tare: 900 - 150 = 750.
            f.edcu_netto.Focus()
            Application.DoEvents()
            Assert.Equal(750D, f.edcu_netto.TextDec)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub Salva_SoloLordo_Sospeso()
        Using f = Apri(Of FRM15CONF)()
            Tasto(f, Keys.F2)
            Scrivi(f.edcu_conto, "20001")
            Scrivi(Codart(f), "uvadoc")
            Scrivi(f.edcu_lordo, "1200")
            ' Yes answers the save confirmation that F9 asks.
            Risposte(DialogResult.Yes)
            Tasto(f, Keys.F9)
            Assert.False(f.pnMovimento.Visible)
        End Using
        Dim r = Conferimenti()
        Assert.Equal(1, r.Rows.Count)
        ' With only the gross given, the delivery is stored as pending, noted SOSPESO, and creates
        ' no warehouse document.
        Assert.Equal({"SOSPESO", "UVADOC"}, {r.Rows(0)("cu_note"), r.Rows(0)("cu_codart")})
        Assert.Equal(1200D, CDec(r.Rows(0)("cu_lordo")))
        Assert.Equal(0, Sql("SELECT * FROM testmag WHERE codditt = @d", "@d", Ditta).Rows.Count)
    End Sub

    <Fact>
    Public Sub Salva_NettoSenzaTaraNeGrado_RifiutatoSenzaLotti()
        Using f = Apri(Of FRM15CONF)()
            Tasto(f, Keys.F2)
            Scrivi(f.edcu_conto, "20001")
            Scrivi(Codart(f), "UVADOC")
            Scrivi(f.edcu_lordo, "500")
            Scrivi(f.edcu_netto, "500")
            Risposte(DialogResult.Yes)
            Tasto(f, Keys.F9)
            ' Both missing values are reported on one save and the delivery stays open, with no
            ' lot rows written.
            Assert.Contains("Indicare la tara prima di salvare.", NTSMessaggi.Mostrati)
            Assert.Contains("Indicare la gradazione dell'uva prima di salvare.", NTSMessaggi.Mostrati)
            Assert.True(f.pnMovimento.Visible)
            Risposte(DialogResult.No)
        End Using
        Assert.Equal(0, Conferimenti().Rows.Count)
        Assert.Equal(0, Sql("SELECT * FROM analotti WHERE codditt = @d", "@d", Ditta).Rows.Count)
    End Sub

    ''' <summary>A data layer whose save fails with an error of the database.</summary>
    Private Class CLD15CONFGuasto
        Inherits CLD15CONF
        ''' <summary>
        ''' Every save through this layer throws, so the form's handling of a database error can be
        ''' seen.
        ''' </summary>
        Public Overrides Function SalvaConferimento(ByRef ds As DataSet, ByVal strState As String, ByRef strError As String, ByRef NumMovimento As Integer, ByRef NumMovimentoSupero As Integer, ByRef QtaConf As Decimal, ByRef QtaSupero As Decimal, ByRef ArtConf As String, ByRef ArtSupero As String) As Boolean
            Throw New InvalidOperationException("Connessione al database interrotta")
        End Function
    End Class

    <Fact>
    Public Sub Salva_ErroreDelDatabase_IControlliDelNettoRestano()
        Using f = Apri(Of FRM15CONF)()
            Tasto(f, Keys.F2)
            Scrivi(f.edcu_conto, "20001")
            Scrivi(Codart(f), "UVADOC")
            Scrivi(f.edcu_lordo, "1200")
            ' The entity gets the failing layer, initialised with the same application object, so
            ' only the save differs.
            f.oCleConf.oCldConf = New CLD15CONFGuasto
            f.oCleConf.oCldConf.Init(f.oCleConf.oApp)
            Risposte(DialogResult.Yes)
            Tasto(f, Keys.F9)
            Assert.Contains("Connessione al database interrotta", String.Join(vbLf, NTSMessaggi.Mostrati))
            Assert.True(f.pnMovimento.Visible)
            Risposte()
            ' After the failed save, the net check still refuses 1300 against 1000 plus 200.
            Scrivi(f.edcu_netto, "1300")
            Assert.Contains("Valore non ammesso. La quantità inserita è superiore al residuo.", NTSMessaggi.Mostrati)
            Assert.Equal(0D, f.edcu_netto.TextDec)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub Salva_SospesoCompletato_SuperoEDocumentiDiCarico()
        ' Pending delivery: gross 1300, tare 100, net and grade still 0.
        Conferimento(1, 1300, 100, 0, 0, "SOSPESO")
        ' The date moves into 2025 so that the documents' year can be seen to follow the date, not
        ' cu_anno 2024.
        Sql("UPDATE movhhconf SET cu_datareg = '2025-01-10' WHERE codditt = @d", "@d", Ditta)
        ' With locations on for UVADOC, the save asks for one; the queued text A1 answers it and
        ' ends up in mm_ubicaz.
        Sql("UPDATE artico SET ar_gesubic = 'S' WHERE codditt = @d AND ar_codart = 'UVADOC'", "@d", Ditta)
        Using f = ApriConferimento(1)
            Scrivi(f.edcu_tara, "100")
            Scrivi(Grado(f), "18")
            ' Yes answers the question raised when the net of 1300 - 100 = 1200 exceeds the
            ' remaining 1000; the 200 over goes to table grape.
            Risposte(DialogResult.Yes)
            f.edcu_netto.Focus()
            Application.DoEvents()
            Assert.Equal(1200D, f.edcu_netto.TextDec)
            Assert.Contains("La quantità eccedente verrà registrata come uva da tavola.", String.Join(vbLf, NTSMessaggi.Mostrati))
            Risposte(DialogResult.Yes)
            NTSMessaggi.Testi.Enqueue("A1")
            Tasto(f, Keys.F9)
            Assert.Contains("gestito ad ubicazioni", String.Join(vbLf, NTSMessaggi.Mostrati))
        End Using
        Dim r = Conferimenti()
        Assert.Equal(2, r.Rows.Count)
        ' Worked: the DOC delivery keeps net 1000, its gross drops by the excess, 1300 - 200 =
        ' 1100, and the pending note clears; the excess becomes delivery 2, UVATAV, net 200.
        Assert.Equal({"UVADOC", "", "1000", "1100"}, {r.Rows(0)("cu_codart"), r.Rows(0)("cu_note"), CDec(r.Rows(0)("cu_netto")).ToString("0"), CDec(r.Rows(0)("cu_lordo")).ToString("0")})
        Assert.Equal({"UVATAV", "SUPERO", "200", "2"}, {r.Rows(1)("cu_codart"), r.Rows(1)("cu_note"), CDec(r.Rows(1)("cu_netto")).ToString("0"), r.Rows(1)("cu_numreg").ToString})
        ' Type Z lines are joined to their headers on company, type, year, series and number, and
        ' sorted so that the DOC line comes first.
        Dim righe = Sql("SELECT mm_anno, mm_numdoc, mm_codart, mm_quant, mm_ubicaz, mm_lotto, tm_conto FROM movmag JOIN testmag ON testmag.codditt = movmag.codditt AND tm_tipork = mm_tipork AND tm_anno = mm_anno AND tm_serie = mm_serie AND tm_numdoc = mm_numdoc WHERE movmag.codditt = @d AND mm_tipork = 'Z' ORDER BY mm_numdoc", "@d", Ditta)
        Assert.Equal(2, righe.Rows.Count)
        Assert.Equal({"UVADOC", "1000", "30001", "A1"}, {righe.Rows(0)("mm_codart"), CDec(righe.Rows(0)("mm_quant")).ToString("0"), righe.Rows(0)("tm_conto").ToString, righe.Rows(0)("mm_ubicaz")})
        Assert.Equal({"UVATAV", "200"}, {righe.Rows(1)("mm_codart"), CDec(righe.Rows(1)("mm_quant")).ToString("0")})
        Assert.Equal({2025, 2025}, righe.Rows.Cast(Of DataRow).Select(Function(x) CInt(x("mm_anno"))))
        ' The delivery points back to its document through cu_riftipork and cu_rifnumdoc.
        Assert.Equal(righe.Rows(0)("mm_numdoc"), r.Rows(0)("cu_rifnumdoc"))
        Assert.Equal("Z", r.Rows(0)("cu_riftipork"))
    End Sub

    <Fact>
    Public Sub Cancella_ConfermatoToglieConferimento_VinificatoRifiutato()
        Conferimento(1, 400, 100, 300, 17)
        Conferimento(2, 400, 100, 300, 17, "", "S")
        ' Delivery 1 is made confirmed: it points to document Z 2024/5, whose header and line
        ' follow.
        Sql("UPDATE movhhconf SET cu_riftipork = 'Z', cu_rifanno = 2024, cu_rifserie = ' ', cu_rifnumdoc = 5 WHERE codditt = @d AND cu_numreg = 1", "@d", Ditta)
        Sql("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto) VALUES (@d, 'Z', 2024, ' ', 5, 30001)", "@d", Ditta)
        Sql("INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_codart, mm_quant) VALUES (@d, 'Z', 2024, ' ', 5, 1, 'UVADOC', 300)", "@d", Ditta)
        Using f = ApriConferimento(1)
            Risposte(DialogResult.Yes)
            Tasto(f, Keys.F4)
            Assert.False(f.pnMovimento.Visible)
        End Using
        Assert.Equal(1, Conferimenti().Rows.Count)
        ' Deleting it also removes that document's header and line.
        Assert.Equal(0, Sql("SELECT * FROM testmag WHERE codditt = @d", "@d", Ditta).Rows.Count + Sql("SELECT * FROM movmag WHERE codditt = @d", "@d", Ditta).Rows.Count)
        Assert.Equal(0, Sql("SELECT * FROM analotti WHERE codditt = @d", "@d", Ditta).Rows.Count)
        ' Delivery 2 is vinified: it warns on opening, and its deletion is refused with the
        ' delivery kept.
        Using f = ApriConferimento(2)
            Assert.Contains("Il conferimento aperto è collegato a movimenti di vinificazione automatici.", NTSMessaggi.Mostrati)
            Risposte(DialogResult.Yes)
            Tasto(f, Keys.F4)
            Assert.Contains("Impossibile eliminare il conferimento in quanto collegato ad una vinificazione automatica.", NTSMessaggi.Mostrati)
            Assert.True(f.pnMovimento.Visible)
        End Using
        Assert.Equal(1, Conferimenti().Rows.Count)
    End Sub

    <Fact>
    Public Sub Ripristina_TornaAlNumeroSenzaSalvare()
        Conferimento(3, 400, 100, 300, 17)
        Using f = ApriConferimento(3)
            Scrivi(f.edcu_lordo, "999")
            Risposte(DialogResult.Yes)
            ' F8 drops the change and resets the number to 0, while the table keeps gross 400.
            Tasto(f, Keys.F8)
            Assert.False(f.pnMovimento.Visible)
            Assert.Equal("0", f.edcu_numreg.Text)
        End Using
        Assert.Equal(400D, CDec(Conferimenti().Rows(0)("cu_lordo")))
    End Sub

    <Fact>
    Public Sub Zoom_SulSocio_ScegliTraIFornitori()
        Using f = Apri(Of FRM15CONF)()
            Tasto(f, Keys.F2)
            f.edcu_conto.Focus()
            ' NTSZOOM.Scelte gives the code the next zoom returns; the customer 1001 raises no
            ' message, then the supplier 20001 fills the box.
            NTSZOOM.Scelte.Enqueue("1001")
            Tasto(f, Keys.F5)
            Assert.Empty(NTSMessaggi.Mostrati)
            NTSZOOM.Scelte.Enqueue("20001")
            Tasto(f, Keys.F5)
            Assert.Equal("20001", f.edcu_conto.Text)
            Assert.Equal("Rossi Mario", Controllo(Of NTSLabel)(f, "lbxx_conto").Text)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub Autocompletamento_SulSocio_SoloIFornitori()
        Using f = Apri(Of FRM15CONF)()
            Tasto(f, Keys.F2)
            f.edcu_conto.Focus()
            Dim ds As DataSet = Nothing
            ' Rossi Mario (20001, supplier) and Rossi Vini (1001, customer) both match, yet only
            ' 20001 comes back.
            Assert.True(f.NTSGetDataAutocompletamento("ANAGRA", "Rossi", False, ds))
            Assert.Equal({20001}, ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) NTSCInt(r(0))))
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub StampaVideo_ScriveConferimentoEDocumento()
        ' With this print type, F12 writes the delivery report and its document, so the last two
        ' files written are read.
        Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES (@p, 'Opzioni', '.', 'PDB_TipoStampaDocumento', 'E')", "@p", "BS15CONF|" & Ditta)
        Conferimento(3, 400, 100, 300, 17)
        Using f = ApriConferimento(3)
            f.edcu_lordo.Focus()
            Tasto(f, Keys.F12)
            Dim testo As String = String.Join(vbLf, oMenu.ReportScritti.Skip(oMenu.ReportScritti.Count - 2).Select(Function(x) IO.File.ReadAllText(x)))
            Assert.Contains("Report: BSVICONF.rpt", testo)
            Assert.Contains("{MOVHHCONF.cu_numreg} = 3", testo)
            ' The net 300 of delivery 3, written with a decimal comma.
            Assert.Contains("Formula TOTCONFERITO = '300,00'", testo)
            Assert.Contains("Report: BSVEBOLL.rpt", testo)
        End Using
    End Sub

    <Fact>
    Public Sub Bilancia_LetturaOgniCinqueSecondi_F7NelLordo()
        Strumenti.Peso = 1250
        Strumenti.Avvia()
        Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES (@p, 'OPZIONI', '.', 'PDB_IndirizzoIPBilancia1', '127.0.0.1')", "@p", "BS15CONF|" & Ditta)
        Using f = Apri(Of FRM15CONF)()
            Tasto(f, Keys.F2)
            Scrivi(f.edcu_conto, "20001")
            Scrivi(Codart(f), "UVADOC")
            Dim fine As Date = Now.AddSeconds(12)
            ' Polls until a weight shows or 12 seconds pass, with DoEvents letting the form
            ' process its messages meanwhile.
            While f.edPesoBilancia.TextDec = 0 AndAlso Now < fine
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            End While
            Assert.Equal(1250D, f.edPesoBilancia.TextDec)
            f.edcu_lordo.Focus()
            ' F7 in the gross box copies the scale's weight.
            Tasto(f, Keys.F7)
            Assert.Equal(1250D, f.edcu_lordo.TextDec)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub CambioCentro_LeggeLIndirizzoDellaSuaBilancia()
        Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES (@p, 'OPZIONI', '.', 'PDB_IndirizzoIPBilancia2', '127.0.0.1')", "@p", "BS15CONF|" & Ditta)
        Using f = Apri(Of FRM15CONF)()
            ' Only centre 2's scale has an address; choosing the second centre loads it, and F2
            ' then shows the scale box.
            Assert.Equal("", f.oCleConf.PDB_IndirizzoIPBilancia)
            f.cbcu_centro.SelectedIndex = 1
            Assert.Equal("127.0.0.1", f.oCleConf.PDB_IndirizzoIPBilancia)
            Tasto(f, Keys.F2)
            Assert.True(Controllo(Of NTSGroupBox)(f, "fmBilancia").Visible)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub Esci_ConModifiche_ChiedeESalva()
        Conferimento(3, 400, 100, 300, 17)
        ' No Using here: Esci disposes the form, as checked below.
        Dim f = ApriConferimento(3)
        Scrivi(Grado(f), "19")
        ' Yes answers Salvo il conferimento?, which is asked on leaving with the changed grade, so
        ' 19 is saved.
        Risposte(DialogResult.Yes)
        f.tlbEsci_ItemClick(Nothing, Nothing)
        Assert.True(f.IsDisposed)
        Assert.Contains("Salvo il conferimento?", NTSMessaggi.Mostrati)
        Assert.Equal(19D, CDec(Conferimenti().Rows(0)("cu_gradouva")))
    End Sub
End Class
