Imports Xunit

<Collection("db")>
Public Class FRM15TELETests
    Private Const Ditta As String = "T003"
    ''' <summary>
    ''' No activation key is set for the company, so this exact text is expected among the shown
    ''' messages every time the form opens.
    ''' </summary>
    Private Const Chiave As String = "Modulo 15gradi non attivato. Richiedere la chiave di attivazione ed inserirla con il programma 'Dati generali' (menu T-1-1)"

    ''' <summary>
    ''' Each test starts from one document, B 2024 number 1, dated 5 March 2024 for account 1001.
    ''' Its ROSSO row (category VS, id ID1, 100, already sent) and its TAPPI row (no category, id
    ''' ID2, 50, not sent) sit in warehouse 1, whose ICQRF code is IC77.
    ''' </summary>
    Public Sub New()
        UsaDitta(Ditta)
        For Each t As String In {"testmag", "movmag", "keymag", "tthhregistri", "tabmaga"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        ' The form's saved options live under BS15TELE; removing them keeps an option saved by an
        ' earlier test, such as EvidenziaDoc10Righe, out of this one.
        Sql("DELETE FROM hostsettings WHERE prog = 'BS15TELE'")
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr, ar_unmis, ar_hhcodcategoria, ar_hhidtelematico, ar_hhesclusotele) VALUES (@d, 'ROSSO', 'Rosso sfuso', 'L', 'VS', 'ID1', 'N'), (@d, 'TAPPI', 'Tappi', 'N', '', 'ID2', 'N')", "@d", Ditta)
        Sql("REPLACE INTO tabmaga (codditt, tb_codmaga, tb_desmaga, tb_hhcodiceicqrf) VALUES (@d, 1, 'Cantina', 'IC77')", "@d", Ditta)
        Sql("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_tipobf, tm_datdoc) VALUES (@d, 'B', 2024, '', 1, 1001, 1, '2024-03-05')", "@d", Ditta)
        Sql("INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_magaz, mm_codart, mm_quant, mm_hhinviato) VALUES (@d, 'B', 2024, '', 1, 1, 1, 'ROSSO', 100, 'S'), (@d, 'B', 2024, '', 1, 2, 1, 'TAPPI', 50, 'N')", "@d", Ditta)
        Risposte()
    End Sub

    ''' <summary>The form as the menu opens it, behind the licence check: its message is given and the form closes, the rest of its set-up has run.</summary>
    Private Function Dietro() As FRM15TELE
        ' The dates cover March 2024, so the 5 March document falls inside the period. Yes is
        ' queued for the confirmation the next button asks for.
        Dim f = Apri(Of FRM15TELE)()
        Assert.Contains(Chiave, NTSMessaggi.Mostrati)
        f.edDatini.Text = "01/03/2024"
        f.edDatfin.Text = "31/03/2024"
        Risposte(DialogResult.Yes)
        Return f
    End Function

    <Fact>
    Public Sub Apri_SenzaChiaveDiAttivazione_AvvisaEChiude()
        Dim f = Apri(Of FRM15TELE)()
        Assert.Contains(Chiave, NTSMessaggi.Mostrati)
        ' After the licence message the form is no longer visible.
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub Magazzino_MostraIlCodiceICQRF_InesistenteAZero()
        Using f = Dietro()
            f.edTb_codmaga.Text = "1"
            ' Validating warehouse 1 shows its description with the ICQRF code. An unknown
            ' warehouse, 99, resets the field to "0".
            f.edTb_codmaga.NTSValida()
            Assert.Equal("Cantina (ICQRF: IC77)", f.lbXx_codmaga.Text)
            f.edTb_codmaga.Text = "99"
            f.edTb_codmaga.NTSValida()
            Assert.Equal("0", f.edTb_codmaga.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PulisceChiave_TuttiGliArticoliSenzaIdTelematico()
        Using f = Dietro()
            ' After the click no article of the company keeps a telematic id, neither ID1 nor ID2.
            f.tlbToglieChiaveTelematica.PerformClick()
        End Using
        Assert.Equal(0, Sql("SELECT * FROM artico WHERE codditt = @d AND ar_hhidtelematico <> ''", "@d", Ditta).Rows.Count)
    End Sub

    <Fact>
    Public Sub ControllaArticoli_ElencaQuelliSenzaCategoria_MarcatiNonPiu()
        Using f = Dietro()
            ' TAPPI has no category, so the check writes "CODICE TAPPI Tappi" to the log.
            f.tlbControllaArticoli.PerformClick()
            Assert.Contains("CODICE TAPPI Tappi", IO.File.ReadAllText(f.oCleTele.LogFileName))
            Risposte(DialogResult.Yes)
            ' Marking sets ar_hhesclusotele to "S" for TAPPI. The second check then reports every
            ' article as correct, because the excluded article is no longer counted.
            f.tlbMarcaArticoli.PerformClick()
            Assert.Equal("S", Sql("SELECT ar_hhesclusotele FROM artico WHERE codditt = @d AND ar_codart = 'TAPPI'", "@d", Ditta).Rows(0)(0))
            Risposte(DialogResult.Yes)
            f.tlbControllaArticoli.PerformClick()
            Assert.Contains("Controllo terminato tutti gli articoli sono corretti.", NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub SbloccaMovimenti_RendeDisponibiliQuelliInviati()
        Using f = Dietro()
            f.tlbSbloccaMovimenti.PerformClick()
            Assert.Contains("Elaborazione terminata", NTSMessaggi.Mostrati)
        End Using
        ' The ROSSO row was the only one marked sent; after unblocking none is left with "S".
        Assert.Equal(0, Sql("SELECT * FROM movmag WHERE codditt = @d AND mm_hhinviato = 'S'", "@d", Ditta).Rows.Count)
    End Sub

    <Fact>
    Public Sub EvidenziaDoc10Righe_UnDocumentoConOltre10ProdottiHaLAvviso()
        ' Rows 11 to 21 add eleven VS articles, V1 to V11, to document 1. Together with ROSSO that
        ' gives more than ten product rows.
        For i As Integer = 1 To 11
            Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr, ar_unmis, ar_hhcodcategoria, ar_hhidtelematico) VALUES (@d, @a, @a, 'L', 'VS', @a)", "@d", Ditta, "@a", "V" & i)
            Sql("INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_magaz, mm_codart, mm_quant) VALUES (@d, 'B', 2024, '', 1, @r, 1, @a, 10)", "@d", Ditta, "@r", 10 + i, "@a", "V" & i)
        Next
        Using f = Dietro()
            f.tlbEvidenziaDoc10Righe.PerformClick()
            Assert.True(f.oCleTele.EvidenziaDoc10Righe)
            ' SVIN is passed as the operation code of document type 1 for this run.
            Elabora(f, "SVIN")
            Assert.Contains("Il documento DDT Emesso 2024  1 contiene più di 10 righe, verrà trasmesso in operazioni distinte.", IO.File.ReadAllText(f.oCleTele.LogFileName))
            ' Calling the closing handler directly saves the options. The flag then reads "-1"
            ' from the BS15TELE settings, where "0" is the default.
            f.FRM15TELE_FormClosing(f, New FormClosingEventArgs(CloseReason.UserClosing, False))
        End Using
        Assert.Equal("-1", oMenu.GetSettingBus("BS15TELE", "RECENT", ".", "EvidenziaDoc10Righe", "0", " ", "0"))
    End Sub

    ''' <summary>
    ''' Every movement of the company is set back to unsent, so each call processes the same rows
    ''' again. Customer 1001, document type 1 with the given operation code (SCAR by default),
    ''' Verona's ISTAT code and category VS are written with REPLACE, so repeated calls within one
    ''' test do not fail on duplicate keys. Returns the lines of the operations list.
    ''' </summary>
    Private Function Elabora(ByVal f As FRM15TELE, Optional ByVal strOperazione As String = "SCAR") As String()
        Sql("UPDATE movmag SET mm_hhinviato = 'N' WHERE codditt = @d", "@d", Ditta)
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1, an_tipo, an_indir, an_citta, an_cap, an_pariva) VALUES (@d, 1001, 'Enoteca Rossi', 'C', 'Via Roma 1', 'Verona', '37100', '09876543210')", "@d", Ditta)
        Sql("REPLACE INTO tabtpbf (codditt, tb_codtpbf, tb_destpbf, tb_hhcodope) VALUES (@d, 1, 'DDT vendita', @o)", "@d", Ditta, "@o", strOperazione)
        Sql("REPLACE INTO comuni (co_codistat, co_denom) VALUES ('023091', 'Verona')")
        Sql("REPLACE INTO tabhhct (codditt, tb_codhhct, tb_deshhct) VALUES (@d, 'VS', 'Vino sfuso')", "@d", Ditta)
        f.tlbElabora.PerformClick()
        Return f.lboxOperazioni.Items.Cast(Of String).ToArray
    End Function

    Private Function Report(ByVal strNome As String) As String
        ' Reads the text a print leaves in RptDir as the report name plus ".txt".
        Return IO.File.ReadAllText(IO.Path.Combine(oMenu.App.RptDir, strNome & ".txt"))
    End Function

    <Fact>
    Public Sub Elabora_ScriveIlFileTelematicoEStampaLeOperazioni()
        ' The file name is the company plus the period's end date, 31/03/2024. Deleting it first
        ' makes the later load read this run's output.
        Dim strFile As String = IO.Path.Combine(oMenu.App.AscDir, "Telematico", Ditta & "_31032024.xml")
        If IO.File.Exists(strFile) Then IO.File.Delete(strFile)
        Using f = Dietro()
            Assert.Equal({"SCAR: DDT vendita - 1 del 05/03/2024"}, Elabora(f))
        End Using
        Dim x = XDocument.Load(strFile)
        ' The file holds one operation carrying only ROSSO's id, ID1.
        Assert.Equal("ID1", x.Descendants("operazione").Single.Descendants("articolo").Single.Value)
        Assert.Contains("Righe: 1", Report("bs15tele"))
        ' The register row keeps the customer account 1001 of the document.
        Assert.Equal(1001, CInt(Sql("SELECT tb_conto FROM tthhregistri WHERE codditt = @d AND tb_codart = 'ROSSO'", "@d", Ditta).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Elabora_FileControllatoSulloSchemaSpedito_CodiceDopIgpFuoriElencoEPartitaNonValidaSegnalati()
        ' DOP/IGP code 160 passes the schema check and 999 does not. Each Elabora on the same form
        ' replaces esiti with the outcome of its own run.
        Sql("REPLACE INTO tabhhdi (codditt, tb_codhhdi, tb_deshhdi, tb_codalt) VALUES (@d, 160, 'Prosecco', ''), (@d, 999, 'Fuori elenco', '')", "@d", Ditta)
        Sql("UPDATE artico SET ar_hhcoddopigp = '160' WHERE codditt = @d AND ar_codart = 'ROSSO'", "@d", Ditta)
        Using f = Dietro()
            Elabora(f)
            Assert.Empty(f.oCleTele.esiti)
            Sql("UPDATE artico SET ar_hhcoddopigp = '999' WHERE codditt = @d AND ar_codart = 'ROSSO'", "@d", Ditta)
            Elabora(f)
            Assert.Contains(f.oCleTele.esiti, Function(s) s.Contains("CodDopIgp"))
            ' A schema failure gives both a message naming CodDopIgp and this general one.
            Assert.Contains("Il file telematico non è valido", f.oCleTele.esiti)
            Sql("UPDATE artico SET ar_hhcodpartita = 'P(1)' WHERE codditt = @d AND ar_codart = 'ROSSO'", "@d", Ditta)
            Elabora(f)
            Assert.Contains(f.oCleTele.esiti, Function(s) s.Contains("codice partita P(1) non valido"))
        End Using
    End Sub

    <Fact>
    Public Sub Stampa_StampaLeOperazioni()
        ' Deleting the report first makes the final assertion read the text of this print.
        IO.File.Delete(IO.Path.Combine(oMenu.App.RptDir, "bs15tele.txt"))
        Using f = Dietro()
            Elabora(f)
            f.tlbStampa.PerformClick()
            ' Printing leaves the operations list as Elabora filled it.
            Assert.Equal(1, f.lboxOperazioni.Items.Count)
        End Using
        Assert.Contains("Righe: 1", Report("bs15tele"))
    End Sub

    <Fact>
    Public Sub Definitiva_IMovimentiInviatiNonSonoPiuElaborati()
        Using f = Dietro()
            f.ckDefinitiva.Checked = True
            ' With Definitiva checked, processing marks ROSSO's row as sent. The second click,
            ' without going through Elabora, which would reset the flag, finds nothing left to
            ' process.
            Assert.Single(Elabora(f))
            Assert.Equal("S", Sql("SELECT mm_hhinviato FROM movmag WHERE codditt = @d AND mm_codart = 'ROSSO'", "@d", Ditta).Rows(0)(0))
            f.tlbElabora.PerformClick()
            Assert.Empty(f.lboxOperazioni.Items)
        End Using
    End Sub

    <Fact>
    Public Sub RiepilogoGiacenzeCampagna_StampaLaGiacenzaDeiProdotti()
        Using f = Dietro()
            f.ckRiepilogoGiacenze.Checked = True
            ' Checking the stock summary is what leaves the campaign print choice enabled.
            Assert.True(f.opTipoStampa2.Enabled)
            f.opTipoStampa2.Checked = True
            Elabora(f)
        End Using
        ' Two summary rows for ROSSO carry operation number 0, and the first holds a balance of
        ' 100. The campaign print goes to report BS15TCAM.
        Dim r = Sql("SELECT tb_saldo FROM tthhregistri WHERE codditt = @d AND tb_codart = 'ROSSO' AND tb_numoperazione = 0", "@d", Ditta)
        Assert.Equal(2, r.Rows.Count)
        Assert.Equal(100D, CDec(r.Rows(0)(0)))
        Assert.Contains("Righe: 1", Report("BS15TCAM"))
    End Sub

    <Fact>
    Public Sub RiepilogoGiacenze_PrecedenteDallUltimaChiusuraPiuIMovimentiSuccessivi()
        ' Stock at the last closing, 31/12/2023, is 500, and a load of 50 on 10 February falls
        ' before the period. Precedente is therefore 500 + 50 = 550, and the March document's 100
        ' gives a saldo of 550 + 100 = 650. Without the campaign choice the print is BS15TELT.
        Sql("UPDATE tabanaz SET tb_dtulap = '2023-12-31' WHERE codditt = @d", "@d", Ditta)
        Sql("UPDATE artico SET ar_geslotti = 'N' WHERE codditt = @d", "@d", Ditta)
        Sql("REPLACE INTO artdefx (codditt, adx_codart, adx_esist) VALUES (@d, 'ROSSO', 500)", "@d", Ditta)
        Sql("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_tipobf, tm_datdoc) VALUES (@d, 'B', 2024, '', 2, 1001, 1, '2024-02-10')", "@d", Ditta)
        Sql("INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_magaz, mm_codart, mm_quant) VALUES (@d, 'B', 2024, '', 2, 1, 1, 'ROSSO', 50)", "@d", Ditta)
        Sql("INSERT INTO keymag (codditt, km_tipork, km_anno, km_serie, km_numdoc, km_riga, km_magaz, km_codart, km_aammgg, km_carscar) VALUES (@d, 'B', 2024, '', 2, 1, 1, 'ROSSO', '2024-02-10', 1)", "@d", Ditta)
        Using f = Dietro()
            f.ckRiepilogoGiacenze.Checked = True
            Elabora(f)
        End Using
        Dim r = Sql("SELECT tb_precedente, tb_saldo FROM tthhregistri WHERE codditt = @d AND tb_codart = 'ROSSO' AND tb_numoperazione = 0", "@d", Ditta)
        Assert.Equal({550D, 650D}, {CDec(r.Rows(0)(0)), CDec(r.Rows(0)(1))})
        Assert.Contains("Righe: 1", Report("BS15TELT"))
    End Sub

    <Fact>
    Public Sub RiepilogoGiacenzeCampagna_DallInizioDellaCampagna_IMovimentiPrimaDelPeriodoSonoDellaCampagna()
        ' The closing stock is 500, with an unload of 30 in September 2023 and a load of 50 on 10
        ' February 2024.
        Sql("UPDATE tabanaz SET tb_dtulap = '2023-12-31' WHERE codditt = @d", "@d", Ditta)
        Sql("UPDATE artico SET ar_geslotti = 'N' WHERE codditt = @d", "@d", Ditta)
        Sql("REPLACE INTO artdefx (codditt, adx_codart, adx_esist) VALUES (@d, 'ROSSO', 500)", "@d", Ditta)
        Sql("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_tipobf, tm_datdoc) VALUES (@d, 'B', 2023, '', 2, 1001, 1, '2023-09-10'), (@d, 'B', 2024, '', 3, 1001, 1, '2024-02-10')", "@d", Ditta)
        Sql("INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_magaz, mm_codart, mm_quant) VALUES (@d, 'B', 2023, '', 2, 1, 1, 'ROSSO', 30), (@d, 'B', 2024, '', 3, 1, 1, 'ROSSO', 50)", "@d", Ditta)
        Sql("INSERT INTO keymag (codditt, km_tipork, km_anno, km_serie, km_numdoc, km_riga, km_magaz, km_codart, km_aammgg, km_carscar) VALUES (@d, 'B', 2023, '', 2, 1, 1, 'ROSSO', '2023-09-10', -1), (@d, 'B', 2024, '', 3, 1, 1, 'ROSSO', '2024-02-10', 1)", "@d", Ditta)
        Dim instid As Integer
        Using f = Dietro()
            f.ckRiepilogoGiacenze.Checked = True
            f.opTipoStampa2.Checked = True
            Elabora(f)
            ' The instid of this run's rows picks them out of tthhregistri.
            instid = f.oCleTele.instidTTHHREGISTRI3
        End Using
        Dim r = Sql("SELECT tb_precedente, tb_carico, tb_scarico, tb_saldo FROM tthhregistri WHERE codditt = @d AND instid = @i AND tb_codart = 'ROSSO'", "@d", Ditta, "@i", instid).Rows(0)
        ' Carico 150 is the 50 of February plus the 100 of the March document, and scarico is the
        ' September 30. The four values satisfy 530 + 150 - 30 = 650.
        Assert.Equal({530D, 150D, 30D, 650D}, r.ItemArray.Select(Function(v) CDec(v)).ToArray)
    End Sub

    <Fact>
    Public Sub Elabora_UltimoDocumentoConAvvisi_HaLAsterisco()
        ' A quantity of -100 makes ROSSO's row raise a warning. The document's line in the list
        ' then ends with " *".
        Sql("UPDATE movmag SET mm_quant = -100 WHERE codditt = @d AND mm_codart = 'ROSSO'", "@d", Ditta)
        Using f = Dietro()
            Assert.Equal({"SCAR: DDT vendita - 1 del 05/03/2024 *"}, Elabora(f))
        End Using
    End Sub

    <Fact>
    Public Sub OmettiNominativi_NessunNomeNellaStampa()
        Using f = Dietro()
            f.ckOmettiNominativi.Checked = True
            Elabora(f)
        End Using
        ' With names omitted, the register row holds account 0 instead of 1001.
        Assert.Equal(0, CInt(Sql("SELECT tb_conto FROM tthhregistri WHERE codditt = @d AND tb_codart = 'ROSSO'", "@d", Ditta).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub OperazioniAnonime_ScaricoDiConfezionatoSenzaFornitore()
        Dim strFile As String = IO.Path.Combine(oMenu.App.AscDir, "Telematico", Ditta & "_31032024.xml")
        ' Physical state "2" with operation CASD and anonymous operations gives an operation with
        ' no supplier value and no soggetto element. Concatenating "" turns a missing codFornitore
        ' into an empty string.
        Sql("UPDATE artico SET ar_hhcodstatofisico = '2' WHERE codditt = @d AND ar_codart = 'ROSSO'", "@d", Ditta)
        Using f = Dietro()
            f.ckOperazioniAnonime.Checked = True
            Elabora(f, "CASD")
        End Using
        Dim x = XDocument.Load(strFile)
        Assert.Equal("", x.Descendants("operazione").Single.Elements("codFornitore").Select(Function(e) e.Value).SingleOrDefault & "")
        Assert.Empty(x.Descendants("soggetto"))
    End Sub

    <Fact>
    Public Sub ConfezionatoSenzaCertificato_IdSenzaIlCertificato()
        Sql("UPDATE artico SET ar_hhcodstatofisico = '2', ar_hhnumcertdop = 'cert9' WHERE codditt = @d AND ar_codart = 'ROSSO'", "@d", Ditta)
        Using f = Dietro()
            Elabora(f)
            ' Certificate "cert9" is appended upper-cased to the id: ID1 + CERT9.
            Assert.Equal("ID1CERT9", Sql("SELECT tb_idtelematicocert FROM tthhregistri WHERE codditt = @d", "@d", Ditta).Rows(0)(0))
            f.ckConfezionatoSenzaCertificato.Checked = True
            Elabora(f)
        End Using
        Dim r = Sql("SELECT tb_idtelematicocert, tb_numcertificato FROM tthhregistri WHERE codditt = @d", "@d", Ditta).Rows(0)
        ' With the option checked, the id is ID1 alone and the certificate number is empty; both
        ' are compared as strings.
        Assert.Equal({"ID1", ""}, {r(0), r(1)}.Select(Function(v) NTSCStr(v)).ToArray)
    End Sub
End Class
