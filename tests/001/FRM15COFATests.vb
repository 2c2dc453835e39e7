Imports Xunit

' Posting the grape invoices of 2024, first instalment, of company T001: invoice A/1 (F) of member 10011,
' 100 + 22% VAT, through the ledger cause 10 of the purchase register.
<Collection("db")>
Public Class FRM15COFATests
    Private Const Ditta As String = "T001"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this setup runs before every test. It leaves
    ''' the company with exactly one unposted invoice (number 1), a known VAT number and the causes
    ''' and accounts the tests select.
    ''' </summary>
    Public Sub New()
        UsaDitta(Ditta)
        For Each t As String In {"hhtestatafatture", "prinot", "moviva", "scaden", "tabnuma", "testmag", "movmag"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        ' The VAT number set here is the one that appears in the name of the generated XML file,
        ' IT01234567890_F0001.xml.
        Sql("UPDATE tabanaz SET tb_azpiva = '01234567890', tb_azcodf = '01234567890', tb_azrags1 = 'Cantina', tb_azrags2 = 'T001' WHERE codditt = @d", "@d", Ditta)
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1, an_tipo, an_scaden, an_pariva) VALUES (@d, 10011, 'Rossi Mario', 'F', 'S', '09876543210'), (@d, 60011, 'Acquisti uve', 'S', 'N', '')", "@d", Ditta)
        ' tabcauc and tabciva are written without a company code, so these causes and VAT codes
        ' are not limited to T001. Cause 10 carries register type 'A' and is the one the tests
        ' select.
        Sql("REPLACE INTO tabcauc (tb_codcauc, tb_descauc, tb_contiva, tb_tipreg, tb_numregi2) VALUES (10, 'Fattura uve', 25011, 'A', 1), (11, 'Vendita', 25011, 'V', 1)")
        Sql("REPLACE INTO tabciva (tb_codciva, tb_desciva, tb_aliq) VALUES (22, 'Iva 22%', 22)")
        ' Invoice 1 exists in every test; the tests add invoices 2 and 3 or self-invoices on top
        ' of it.
        Fattura(1)
        Risposte()
    End Sub

    ''' <summary>An invoice (F) or self-invoice (A) of member 10011 of 15/10/2024, 100 + 22% VAT, not yet posted.</summary>
    Private Sub Fattura(ByVal nNumdoc As Integer, Optional ByVal strTipo As String = "F")
        ' ft_totale 122 is ft_imponibile 100 plus ft_iva 22 at rate 22. The 2099 registration date
        ' is far from any date the tests enter, so the asserts can see that processing rewrote it.
        Sql("INSERT INTO hhtestatafatture (codditt, ft_anno, ft_acconto, ft_tipo, ft_numdoc, ft_serie, ft_datdoc, ft_datreg, ft_codana, ft_totale, ft_imponibile, ft_imponibile_totale, ft_iva, ft_codiva, ft_aliquota)" &
            " VALUES (@d, 2024, '1', @t, @n, 'A', '2024-10-15', '2099-12-31', 10011, 122, 100, 100, 22, 22, 22)", "@d", Ditta, "@t", strTipo, "@n", nNumdoc)
    End Sub

    ''' <summary>Year 2024, first instalment, registration date 31/10/2024, invoices ticked.</summary>
    Private Function Prepara() As FRM15COFA
        ' Each call opens a new form, and callers wrap it in Using so it is disposed after the
        ' run.
        Dim f = Apri(Of FRM15COFA)()
        f.edAnno.Text = "2024"
        f.edDatareg.Text = "31/10/2024"
        f.ckFatture.Checked = True
        Return f
    End Function

    <Fact>
    Public Sub Elabora_FattureRegistrateInPrimaNotaIvaEScadenzeConProtocolliSuccessivi()
        Fattura(2)
        Fattura(3)
        ' The same account in another company, without due dates, is not read for this one.
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1, an_tipo, an_scaden) VALUES ('T000X', 10011, 'Rossi Mario', 'F', 'N')")
        Using f = Prepara()
            f.edCauFat.NTSTextDB = "10"
            f.edSottoconto.NTSTextDB = "60011"
            f.tlbElabora.PerformClick()
            ' Comparing with a one-element array requires that this was the only message shown
            ' during the run.
            Assert.Equal({"Elaborazione completata"}, NTSMessaggi.Mostrati)
        End Using
        ' Three invoices give nine prinot rows, that is three rows for each invoice.
        Assert.Equal(9, Sql("SELECT COUNT(*) FROM prinot WHERE codditt = @d", "@d", Ditta).Rows(0)(0))
        Dim iva = Sql("SELECT mi_imponib, mi_importo, mi_numpro FROM moviva WHERE codditt = @d ORDER BY mi_numpro", "@d", Ditta).Rows.Cast(Of DataRow)
        Assert.All(iva, Sub(r) Assert.Equal({100D, 22D}, {NTSCDec(r(0)), NTSCDec(r(1))}))
        ' The VAT protocol numbers are given in sequence, 1, 2 and 3, one for each invoice in
        ' moviva order.
        Assert.Equal({1, 2, 3}, iva.Select(Function(r) NTSCInt(r(2))))
        Assert.Equal(3, Sql("SELECT COUNT(*) FROM scaden WHERE codditt = @d", "@d", Ditta).Rows(0)(0))
        ' Only the first returned invoice is checked. Its registration date has moved from 2099 to
        ' the date typed in the form.
        Assert.Equal(New Date(2024, 10, 31), Sql("SELECT ft_datreg FROM hhtestatafatture WHERE codditt = @d", "@d", Ditta).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Elabora_PartitaGiaInScadenza_ErroreMostratoENienteRegistrato()
        Fattura(2)
        ' A due-date record for account 10011 already holds year 2024, series A, number 2, the
        ' same as invoice A/2.
        Sql("INSERT INTO scaden (codditt, sc_conto, sc_annpar, sc_alfpar, sc_numpar, sc_numrata, sc_integr) VALUES (@d, 10011, 2024, 'A', 2, 1, 'N')", "@d", Ditta)
        Using f = Prepara()
            f.edCauFat.NTSTextDB = "10"
            f.edSottoconto.NTSTextDB = "60011"
            f.tlbElabora.PerformClick()
            Assert.DoesNotContain("Elaborazione completata", NTSMessaggi.Mostrati)
            Assert.Contains(NTSMessaggi.Mostrati, Function(m) m.StartsWith("Documento A2 non elaborabile/rielaborabile"))
        End Using
        ' The count is zero, so invoice 1 is not posted either: one unprocessable document leaves
        ' prinot empty for the whole run.
        Assert.Equal(0, NTSCInt(Sql("SELECT COUNT(*) FROM prinot WHERE codditt = @d", "@d", Ditta).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub ElaboraXML_AliquotaZeroConNatura_NaturaDopoAliquotaInRigaERiepilogo()
        ' Global qualifies the invoice type so that it is not confused with this class's private
        ' Fattura method.
        Dim ft As New Global.SytaVan.Fattura
        ft.DatiBeniServiziFT.DettaglioLineeFT.Add(New DettaglioFattura With {.NumeroLinea = 1, .Descrizione = "Acconto: 1", .PrezzoUnitario = 100, .AliquotaIVA = 0, .Natura = NaturaEnum.N4})
        ft.DatiBeniServiziFT.DatiRiepilogoFT.Add(New DatiRiepilogo With {.AliquotaIVA = 0, .Natura = NaturaEnum.N4, .ImponibileImporto = 100})
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "T001natura.xml")
        Assert.True(ft.ScriviXML(file))
        Dim x = XDocument.Load(file)
        For Each el As String In {"DettaglioLinee", "DatiRiepilogo"}
            ' The element immediately after AliquotaIVA must be Natura, both in the detail line
            ' and in the summary.
            Dim natura = x.Descendants(el).Single.Element("AliquotaIVA").ElementsAfterSelf.First
            Assert.Equal({"Natura", "N4"}, {natura.Name.LocalName, natura.Value})
        Next
    End Sub

    ''' <summary>The data class of part 001, keeping the connection it opens.</summary>
    Private Class CLD15COFAConnessione
        Inherits CLD15COFA
        Public Connessione As Common.DbConnection
        Public Overrides Function ApriDB(Optional ByVal tipo As CLE__APP.DBTIPO = CLE__APP.DBTIPO.DBAZI) As Common.DbConnection
            Connessione = MyBase.ApriDB(tipo)
            Return Connessione
        End Function
    End Class

    <Fact>
    Public Sub ElaboraDocumento_ElencoDocumenti_ChiudeLaConnessione()
        Dim o As New CLD15COFAConnessione
        o.Init(oMenu.App)
        Dim ds As New DataSet
        ' The date matches the invoice date 15/10/2024. The expected single row is the invoice the
        ' constructor inserted.
        Assert.True(o.ElencoDocumenti(Ditta, 2024, "1", False, True, New Date(2024, 10, 15), ds))
        Assert.Equal(1, ds.Tables("HHTESTATAFATTURE").Rows.Count)
        ' The connection ElencoDocumenti opened must be closed by the time it returns.
        Assert.Equal(ConnectionState.Closed, o.Connessione.State)
    End Sub

    <Fact>
    Public Sub Riepilogo_Tipo3_SoloVignetiProduttiviDellaDittaConSuperficieIntera()
        For Each t As String In {"tthhkggr", "movhhconf", "tabhhviso"}
            ' Both companies are cleared because the test relies on the second company's rows
            ' being ignored.
            Sql("DELETE FROM " & t & " WHERE codditt IN (@d, 'T001X')", "@d", Ditta)
        Next
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1, an_tipo) VALUES ('T001X', 10011, 'Rossi Mario', 'F')")
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr) VALUES (@d, 'UVT1', 'Uva 1'), (@d, 'UVT2', 'Uva 2'), ('T001X', 'UVT1', 'Uva 1'), ('T001X', 'UVT3', 'Uva 3')", "@d", Ditta)
        ' Account 10011 has delivered 100 of UVT1 in T001 and 50 in T001X, so an expected net
        ' weight of 100 rather than 150 shows only this company's deliveries were summed.
        Sql("INSERT INTO movhhconf (codditt, cu_anno, cu_numreg, cu_conto, cu_codart, cu_netto) VALUES (@d, 2024, 1, 10011, 'UVT1', 100), ('T001X', 2024, 1, 10011, 'UVT1', 50)", "@d", Ditta)
        ' Only UVT1 is productive in T001. UVT2 is marked 'N', and UVT3 belongs to the other
        ' company, so both should be left out of the summary.
        Sql("INSERT INTO tabhhviso (codditt, vs_conto, vs_progr, vs_codiceuva, vs_supvitata, vs_supdoc, vs_produttivo) VALUES (@d, 10011, 1, 'UVT1', 1.5, 1.5, 'S'), (@d, 10011, 2, 'UVT2', 2, 2, 'N'), ('T001X', 10011, 1, 'UVT3', 3, 3, 'S')", "@d", Ditta)
        Using f = Prepara()
            f.oCleTabe.CreazioneTabellaRiepilogo("3", 2024, 0, 999999, "T")
        End Using
        Dim r = Sql("SELECT tt_conto, tt_codart, tt_grado, tt_netto FROM tthhkggr WHERE codditt = @d", "@d", Ditta)
        Assert.Equal(1, r.Rows.Count)
        ' The expected values are account 10011, the UVT1 surface 1.5 read from tt_grado, and net
        ' weight 100.
        Assert.Equal({10011D, 1.5D, 100D}, {NTSCDec(r.Rows(0)("tt_conto")), NTSCDec(r.Rows(0)("tt_grado")), NTSCDec(r.Rows(0)("tt_netto"))})
        Assert.Equal("UVT1", r.Rows(0)("tt_codart"))
    End Sub

    <Fact>
    Public Sub ElaboraXML_UnFilePerFatturaDatatoAllaRegistrazione()
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "T001xml")
        If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
        IO.Directory.CreateDirectory(dir)
        ' The XML folder is read from a host setting keyed by the program name and company, so
        ' this points the output to a fresh temporary folder.
        Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES (@p, 'OPZIONI', '.', 'PDB_CartellaXML', @v)", "@p", "BS15COFA|" & Ditta, "@v", dir)
        Using f = Prepara()
            ' A registration date equal to the invoice date is what makes 2024-10-15 appear in the
            ' file and in ft_datreg.
            f.edDatareg.Text = "15/10/2024"
            f.ckGeneraXML.Checked = True
            f.tlbElabora.PerformClick()
            Assert.Contains("Elaborazione XML completata", NTSMessaggi.Mostrati)
        End Using
        Dim x = XDocument.Load(IO.Path.Combine(dir, "IT01234567890_F0001.xml"))
        Assert.Contains("Rossi Mario", x.ToString)
        Assert.Contains("2024-10-15", x.ToString)
        Assert.Equal(New Date(2024, 10, 15), Sql("SELECT ft_datreg FROM hhtestatafatture WHERE codditt = @d", "@d", Ditta).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub ElaboraDocumento_UnDocumentoDiMagazzinoPerFatturaEAutofattura_NessunoSenzaArticoloOMagazzino()
        ' Article M is removed first, so the first run is expected to fail on it.
        Sql("DELETE FROM artico WHERE codditt = @d AND ar_codart = 'M'", "@d", Ditta)
        ' Document type 12 carries warehouse 1. The last part of the test sets it to 0 to trigger
        ' the missing-warehouse message.
        Sql("REPLACE INTO tabtpbf (codditt, tb_codtpbf, tb_destpbf, tb_tmagazz, tb_tcaumag) VALUES (@d, 12, 'Carico uve', 1, 5)", "@d", Ditta)
        Sql("REPLACE INTO tabmaga (codditt, tb_codmaga, tb_desmaga) VALUES (@d, 1, 'Cantina')", "@d", Ditta)
        ' A self-invoice numbered 1 is added alongside the constructor's invoice 1, so the run
        ' should produce two warehouse documents.
        Fattura(1, "A")
        ' Each run opens and disposes its own form, so the lambda can be called again after the
        ' data has changed.
        Dim Elabora = Sub()
                          Using f = Prepara()
                              f.edDatareg.Text = "15/10/2024"
                              f.ckAutofatture.Checked = True
                              f.ckGeneraDoc.Checked = True
                              f.tlbElabora.PerformClick()
                          End Using
                      End Sub
        Elabora()
        Assert.Contains("Articolo |M| inesistente", NTSMessaggi.Mostrati)
        Assert.Equal(0, NTSCInt(Sql("SELECT COUNT(*) FROM testmag WHERE codditt = @d", "@d", Ditta).Rows(0)(0)))
        ' The failed run must neither write a document nor flag the invoice as posted.
        Assert.Equal(0, NTSCInt(Sql("SELECT COUNT(*) FROM hhtestatafatture WHERE codditt = @d AND ft_flcontab = 'S'", "@d", Ditta).Rows(0)(0)))
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr) VALUES (@d, 'M', 'Uva')", "@d", Ditta)
        Risposte()
        Elabora()
        Assert.Contains("Elaborazione documento completata", NTSMessaggi.Mostrati)
        Assert.Equal({"A", "F"}, Sql("SELECT tm_serie FROM testmag WHERE codditt = @d ORDER BY tm_serie", "@d", Ditta).Rows.Cast(Of DataRow).Select(Function(x) NTSCStr(x(0))))
        Dim t = Sql("SELECT tm_tipork, tm_conto, tm_tipobf FROM testmag WHERE codditt = @d", "@d", Ditta)
        Assert.Equal("L", t.Rows(0)("tm_tipork"))
        Assert.Equal(10011, NTSCInt(t.Rows(0)("tm_conto")))
        Dim r = Sql("SELECT mm_codart, mm_quant, mm_prezzo FROM movmag WHERE codditt = @d", "@d", Ditta)
        Assert.Equal("M", r.Rows(0)("mm_codart"))
        Assert.Equal(1D, NTSCDec(r.Rows(0)("mm_quant")))
        ' With the warehouse removed from type 12, the new invoice 2 is expected to produce no
        ' document.
        Sql("UPDATE tabtpbf SET tb_tmagazz = 0 WHERE codditt = @d AND tb_codtpbf = 12", "@d", Ditta)
        Fattura(2)
        Risposte()
        Elabora()
        Assert.Contains("Sul tipo bolla/fattura non è specificato il magazzino. Non è possibile generare i movimenti per l'articolo |M|.", NTSMessaggi.Mostrati)
        ' The count stays at the two documents written by the earlier successful run.
        Assert.Equal(2, NTSCInt(Sql("SELECT COUNT(*) FROM testmag WHERE codditt = @d", "@d", Ditta).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Causale_ESottoconto_Inesistenti_RifiutatiConZero()
        Using f = Prepara()
            f.edCauFat.NTSTextDB = "99"
            ' A code that does not exist is replaced with 0 in the field instead of being kept.
            Assert.Equal("0", f.edCauFat.Text)
            f.edCauFat.NTSTextDB = "10"
            ' The label is found by its control name and shows the description of cause 10.
            Assert.Equal("Fattura uve", Controllo(Of NTSLabel)(f, "xxCauFat").Text)
            f.edSottoconto.NTSTextDB = "99999"
            Assert.Equal("0", f.edSottoconto.Text)
            f.tlbElabora.PerformClick()
            ' Processing stops on the invalid sub-account, and the count that follows shows
            ' nothing was posted.
            Assert.Contains("Inserire un sottoconto valido", NTSMessaggi.Mostrati)
        End Using
        Assert.Equal(0, NTSCInt(Sql("SELECT COUNT(*) FROM prinot WHERE codditt = @d", "@d", Ditta).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Zoom_SullaCausale_ScriveLaCausaleScelta()
        Using f = Prepara()
            f.edCauFat.Focus()
            ' The queued code must be in place before the click, because the zoom takes its choice
            ' from this queue.
            NTSZOOM.Scelte.Enqueue("10")
            f.tlbZoom.PerformClick()
            Assert.Equal("10", f.edCauFat.Text)
            ' Validating the field is what fills the cause's description label.
            f.edCauFat.NTSValida()
            Assert.Equal("Fattura uve", Controllo(Of NTSLabel)(f, "xxCauFat").Text)
        End Using
    End Sub
End Class
