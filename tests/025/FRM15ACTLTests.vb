Imports Xunit

<Collection("db")>
Public Class FRM15ACTLTests
    ''' <summary>
    ''' Company code for this class's rows; it is also part of the telematic file name.
    ''' </summary>
    Private Const Ditta As String = "T025"

    ''' <summary>
    ''' Runs before each test. The company gets a VAT and fiscal code. One wine article VINO1 in LT
    ''' gets its nomenclature code, deposit type ALCOAV and CPA, and customer 1001 gets an excise
    ''' code, plus causale 1, document type 1 and warehouse 1. Document tables and the excise
    ''' register are emptied for this company, and every BS15ACTL host setting is deleted whatever
    ''' its company, so options written by one test never reach the next.
    ''' </summary>
    Public Sub New()
        UsaDitta(Ditta)
        Sql("UPDATE tabanaz SET tb_azpiva = '01234567890', tb_azcodf = '01234567890' WHERE codditt = @d", "@d", Ditta)
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr, ar_unmis, ar_codnomc, ar_hhtipodeposito, ar_hhcpa) VALUES (@d, 'VINO1', 'Vino rosso', 'LT', '22042138', 'ALCOAV', 'CPA1')", "@d", Ditta)
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1, an_tipo, an_indir, an_citta, an_cap, an_pariva, an_hhaccisa) VALUES (@d, 1001, 'Enoteca Rossi', 'C', 'Via Roma 1', 'Verona', '37100', '09876543210', 'IT00VRA00001X')", "@d", Ditta)
        Sql("REPLACE INTO tabcaum (codditt, tb_codcaum, tb_descaum, tb_esist) VALUES (@d, 1, 'Vendita', -1)", "@d", Ditta)
        Sql("REPLACE INTO tabtpbf (codditt, tb_codtpbf, tb_destpbf) VALUES (@d, 1, 'DDT vendita')", "@d", Ditta)
        Sql("REPLACE INTO tabmaga (codditt, tb_codmaga, tb_desmaga) VALUES (@d, 1, 'Cantina')", "@d", Ditta)
        For Each t As String In {"testmag", "movmag", "keymag", "tthhregaccise"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        Sql("DELETE FROM hostsettings WHERE prog = 'BS15ACTL'")
        ' Two type B documents for customer 1001 inside the period Periodo selects. Document 1 has
        ' lines of 100 and 50 with 10 and 5 packages; document 2 has one line of 30 with 3
        ' packages.
        Sql("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_tipobf, tm_datdoc, tm_magaz) VALUES (@d, 'B', 2024, '', 1, 1001, 1, '2024-03-05', 1), (@d, 'B', 2024, '', 2, 1001, 1, '2024-03-20', 1)", "@d", Ditta)
        Sql("INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_magaz, mm_causale, mm_codart, mm_descr, mm_ump, mm_quant, mm_colli) VALUES (@d, 'B', 2024, '', 1, 1, 1, 1, 'VINO1', 'Vino rosso', 'LT', 100, 10), (@d, 'B', 2024, '', 1, 2, 1, 1, 'VINO1', 'Vino rosso', 'LT', 50, 5), (@d, 'B', 2024, '', 2, 1, 1, 1, 'VINO1', 'Vino rosso', 'LT', 30, 3)", "@d", Ditta)
        ' keymag gets one key per movmag line, copied from the lines themselves, so the key and
        ' line tables agree.
        Sql("INSERT INTO keymag (codditt, km_tipork, km_anno, km_serie, km_numdoc, km_riga, km_causale, km_magaz) SELECT codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_causale, mm_magaz FROM movmag WHERE codditt = @d", "@d", Ditta)
        Sql("UPDATE artico SET ar_xdescr5 = 'CT' WHERE codditt = @d", "@d", Ditta)
        Sql("UPDATE movmag SET mm_hhdensita = 0.99 WHERE codditt = @d", "@d", Ditta)
        Sql("REPLACE INTO tabvett (codditt, tb_codvett, tb_desvett) VALUES (@d, 7, 'Trasporti Bianchi')", "@d", Ditta)
        ' Setting the transport start to tomorrow keeps it in the future for the EDAS tests;
        ' Edas_DataInizioPassata_NessunFile overrides it with a past value.
        Sql("UPDATE testmag SET tm_vettor = 7, tm_dtiniz = @g WHERE codditt = @d", "@d", Ditta, "@g", Today.AddDays(1))
        Risposte()
    End Sub

    ''' <summary>
    ''' Path of the telematic file the elaboration writes for this company, named after the last day
    ''' of the period Periodo types.
    ''' </summary>
    Private Function FileTel() As String
        Return IO.Path.Combine(oMenu.App.AscDir, "Telematico", "TEL_" & Ditta & "_31032024.xml")
    End Function

    Private Sub Periodo(ByVal f As FRM15ACTL, ByVal strDeposito As String)
        ' The old file is deleted first, so assertions read only what this run writes and the
        ' no-deposit test can prove that no file appears.
        If IO.File.Exists(FileTel) Then IO.File.Delete(FileTel)
        f.cbTipoDeposito.SelectedValue = strDeposito
        f.edDatini.Text = "01/03/2024"
        f.edDatfin.Text = "31/03/2024"
    End Sub

    <Fact>
    Public Sub Elabora_ScriveIlFileTelematicoConUnMovimentoPerDocumento()
        ' The list gets one entry per document, made of the document type description, number and
        ' date. The XML has one MOVIMENTO per document and one RIGA per line, giving 2 and 3.
        ' Validate with no handler throws on the first schema error, so reaching the end means the
        ' file matches schema.xsd.
        Using f = Apri(Of FRM15ACTL)()
            Periodo(f, "ALCOAV")
            f.tlbElabora.PerformClick()
            Assert.Equal({"DDT vendita - 1 del 05/03/2024", "DDT vendita - 2 del 20/03/2024"}, f.lboxOperazioni.Items.Cast(Of String).ToArray)
        End Using
        Dim x = XDocument.Load(FileTel)
        Assert.Equal(2, x.Descendants("MOVIMENTO").Count)
        Assert.Equal(3, x.Descendants("RIGA").Count)
        Dim schema As New Xml.Schema.XmlSchemaSet
        schema.Add(Nothing, IO.Path.Combine(oMenu.App.RptDir, "schema.xsd"))
        Xml.Schema.Extensions.Validate(x, schema, Nothing)
    End Sub

    <Fact>
    Public Sub Elabora_ArticoloConSecondaUnita_QuantitaConvertitaUnaVolta()
        ' VINO2 is stocked in LT, with a second unit BT and factor 0.75, and document 2's line
        ' becomes 120 BT. QUANTITACHILI must be 120 × 0.75 = 90; a second conversion would give
        ' 67.5. The value is parsed with the invariant culture, independent of the machine's
        ' settings.
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr, ar_unmis, ar_unmis2, ar_conver, ar_codnomc, ar_hhtipodeposito, ar_hhcpa) VALUES (@d, 'VINO2', 'Vino in bottiglia', 'LT', 'BT', 0.75, '22042138', 'ALCOAV', 'CPA1')", "@d", Ditta)
        Sql("UPDATE movmag SET mm_codart = 'VINO2', mm_ump = 'BT', mm_quant = 120 WHERE codditt = @d AND mm_numdoc = 2", "@d", Ditta)
        Using f = Apri(Of FRM15ACTL)()
            Periodo(f, "ALCOAV")
            f.tlbElabora.PerformClick()
        End Using
        Dim riga = XDocument.Load(FileTel).Descendants("RIGA").Last
        Assert.Equal("VINO2", riga.Attribute("CODICEART").Value)
        Assert.Equal(90D, Decimal.Parse(riga.Attribute("QUANTITACHILI").Value, Globalization.CultureInfo.InvariantCulture))
    End Sub

    <Fact>
    Public Sub Elabora_UltimoDocumentoConAvvisi_HaLAsterisco()
        ' Document 2 moves to type Z in testmag, movmag and keymag alike, and its notes get text
        ' that the notes check refuses.
        Sql("UPDATE testmag SET tm_tipork = 'Z', tm_note = 'Reso n. 5!' WHERE codditt = @d AND tm_numdoc = 2", "@d", Ditta)
        Sql("UPDATE movmag SET mm_tipork = 'Z' WHERE codditt = @d AND mm_numdoc = 2", "@d", Ditta)
        Sql("UPDATE keymag SET km_tipork = 'Z' WHERE codditt = @d AND km_numdoc = 2", "@d", Ditta)
        ' The log is named after the company and today's date, and it is deleted so its content
        ' comes only from these runs.
        Dim strLog As String = IO.Path.Combine(oMenu.App.AscDir, "Telematico", "LOG", Ditta & "_" & Today.ToString("ddMMyyyy") & ".txt")
        If IO.File.Exists(strLog) Then IO.File.Delete(strLog)
        ' Cleared so that the single recorded launch is the one this elaboration causes.
        ProcessiAvviati.Clear()
        Using f = Apri(Of FRM15ACTL)()
            Periodo(f, "ALCOAV")
            f.tlbElabora.PerformClick()
            ' The document with warnings gets an asterisk in the list, the log names the problem,
            ' and notepad is launched on the log.
            Assert.Equal({"DDT vendita - 1 del 05/03/2024", "DDT vendita - 2 del 20/03/2024 *"}, f.lboxOperazioni.Items.Cast(Of String).ToArray)
            Assert.Contains("Nel documento Bolla Mov. Int. 2024  2 le note contengono caratteri non validi", IO.File.ReadAllText(strLog))
            Assert.Equal("notepad """ & strLog & """", ProcessiAvviati.Single)
            ' With the notes cleaned, the same run rewrites the log with just its heading and a
            ' blank line, and nothing is launched.
            Sql("UPDATE testmag SET tm_note = '' WHERE codditt = @d", "@d", Ditta)
            ProcessiAvviati.Clear()
            f.tlbElabora.PerformClick()
            Assert.Equal({"ESITO TRASMISSIONI", " "}, IO.File.ReadAllLines(strLog))
            Assert.Empty(ProcessiAvviati)
        End Using
    End Sub

    <Fact>
    Public Sub Elabora_CausaleAncheDiUnAltraDitta_OgniRigaUnaVolta()
        ' A causale with the same code now exists for a second company too. The three lines must
        ' still give exactly three RIGA, not one per matching causale.
        Sql("REPLACE INTO tabcaum (codditt, tb_codcaum, tb_descaum, tb_esist) VALUES ('T025B', 1, 'Vendita', -1)")
        Using f = Apri(Of FRM15ACTL)()
            Periodo(f, "ALCOAV")
            f.tlbElabora.PerformClick()
        End Using
        Assert.Equal(3, XDocument.Load(FileTel).Descendants("RIGA").Count)
    End Sub

    <Fact>
    Public Sub Elabora_SenzaTipoDeposito_ChiedeDiSceglierlo()
        Using f = Apri(Of FRM15ACTL)()
            ' An empty deposit type stops the elaboration before anything is produced: a message,
            ' an empty list and no file.
            Periodo(f, "")
            f.tlbElabora.PerformClick()
            Assert.Contains("Selezionare il tipo di deposito", NTSMessaggi.Mostrati)
            Assert.Equal(0, f.lboxOperazioni.Items.Count)
        End Using
        Assert.False(IO.File.Exists(FileTel))
    End Sub

    <Fact>
    Public Sub Stampa_FaLaStessaElaborazione()
        Using f = Apri(Of FRM15ACTL)()
            Periodo(f, "ALCOAV")
            ' Stampa runs the same elaboration as Elabora, filling the list and writing the file.
            f.tlbStampa.PerformClick()
            Assert.Equal(2, f.lboxOperazioni.Items.Count)
        End Using
        Assert.Equal(2, XDocument.Load(FileTel).Descendants("MOVIMENTO").Count)
    End Sub

    <Fact>
    Public Sub Elabora_OlioSenzaPesoNetto_IDocumentiSeguentiRestanoSottoRoot()
        ' The company-name option in hostsettings is read by the elaboration, here with a diesel
        ' article of family OLI and deposit type OLIMDC. Root.Elements counts only direct
        ' children, so both MOVIMENTO must sit right under the root rather than nested in the
        ' previous one.
        Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES ('BS15ACTL', 'Opzioni', '.', 'NomeAzienda', 'GALLEFEN')")
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr, ar_unmis, ar_codnomc, ar_hhtipodeposito, ar_famprod) VALUES (@d, '2', 'Gasolio autotrazione', 'LT', '27102011', 'OLIMDC', 'OLI')", "@d", Ditta)
        Sql("UPDATE movmag SET mm_codart = '2' WHERE codditt = @d", "@d", Ditta)
        Using f = Apri(Of FRM15ACTL)()
            Periodo(f, "OLIMDC")
            f.tlbElabora.PerformClick()
        End Using
        Assert.Equal(2, XDocument.Load(FileTel).Root.Elements("MOVIMENTO").Count)
    End Sub

    <Fact>
    Public Sub Elabora_GasolioConArticoloOliSenzaRegistro_ScriveIlFileEIRegistri()
        Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES ('BS15ACTL', 'Opzioni', '.', 'NomeAzienda', 'GALLEFEN')")
        ' Document 1 carries the diesel article and document 2 an additive of the same OLI family.
        ' Both give movements under the root, and the elaboration also writes six rows to the
        ' excise register for these three lines.
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr, ar_unmis, ar_codnomc, ar_hhtipodeposito, ar_famprod) VALUES (@d, '2', 'Gasolio autotrazione', 'LT', '27102011', 'OLIMDC', 'OLI'), (@d, 'ADDITIVO', 'Additivo gasolio', 'LT', '38111900', 'OLIMDC', 'OLI')", "@d", Ditta)
        Sql("UPDATE movmag SET mm_codart = '2' WHERE codditt = @d AND mm_numdoc = 1", "@d", Ditta)
        Sql("UPDATE movmag SET mm_codart = 'ADDITIVO' WHERE codditt = @d AND mm_numdoc = 2", "@d", Ditta)
        Using f = Apri(Of FRM15ACTL)()
            Periodo(f, "OLIMDC")
            f.tlbElabora.PerformClick()
            Assert.Equal(2, f.lboxOperazioni.Items.Count)
        End Using
        Assert.Equal(2, XDocument.Load(FileTel).Root.Elements("MOVIMENTO").Count)
        Assert.Equal(6, Sql("SELECT * FROM tthhregaccise WHERE codditt = @d", "@d", Ditta).Rows.Count)
    End Sub

    <Fact>
    Public Sub Elabora_Zenveto_ElencaIDocumentiConIlTipoBolla()
        ' Another company-name option, with both the DAA and ARC number fields mapped to
        ' tm_riferim. Two deposit types are elaborated on the same open form. The list still has
        ' two entries after the second run, so it is rebuilt, not appended.
        Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES ('BS15ACTL', 'Opzioni', '.', 'NomeAzienda', 'ZENVETO'), ('BS15ACTL', 'Opzioni', '.', 'CampoNumeroDAA', 'tm_riferim'), ('BS15ACTL', 'Opzioni', '.', 'CampoNumeroARC', 'tm_riferim')")
        Using f = Apri(Of FRM15ACTL)()
            Periodo(f, "ALCODC")
            f.tlbElabora.PerformClick()
            Assert.Equal({"DDT vendita - 1 del 05/03/2024", "DDT vendita - 2 del 20/03/2024"}, f.lboxOperazioni.Items.Cast(Of String).ToArray)
            Assert.Equal(2, XDocument.Load(FileTel).Descendants("MOVIMENTO").Count)
            Periodo(f, "ALCOPP")
            f.tlbElabora.PerformClick()
            Assert.Equal({"DDT vendita - 1 del 05/03/2024", "DDT vendita - 2 del 20/03/2024"}, f.lboxOperazioni.Items.Cast(Of String).ToArray)
        End Using
        ' The final file is the one from the ALCOPP run, and DATADOCUMENTO holds year, month and
        ' day digits with no separators.
        Assert.Equal({"20240305", "20240320"}, XDocument.Load(FileTel).Descendants("MOVIMENTO").Select(Function(m) m.Attribute("DATADOCUMENTO").Value).ToArray)
    End Sub

    ''' <summary>
    ''' Selects document type B, year and an empty series, then sends Enter to the number box.
    ''' OnKeyDown is protected on Control, so it is invoked through reflection, and that Enter is
    ''' what loads the document.
    ''' </summary>
    Private Sub ApriDocumento(ByVal f As FRM15ACTL, ByVal nNumero As Integer)
        f.cbTipoDoc.SelectedValue = "B"
        f.edAnnoDoc.Text = "2024"
        f.edSerieDoc.Text = ""
        f.edNumDoc.Text = nNumero.ToString
        f.edNumDoc.Focus()
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.edNumDoc, {New KeyEventArgs(Keys.Enter)})
    End Sub

    <Fact>
    Public Sub Apri_InvioSulNumero_MostraTestataERigheConIDatiDellArticolo()
        Using f = Apri(Of FRM15ACTL)()
            ApriDocumento(f, 1)
            Assert.Equal("1001", f.edEt_conto.Text)
            Assert.Equal("Enoteca Rossi", f.lbXx_conto.Text)
            Assert.Equal(2, f.grvRighe.RowCount)
            ' The first body row carries the packaging type from ar_xdescr5 and the CPA from the
            ' article. With density 0.99 its volume is 10 / 0.99 = 10.101…, rounded to 10.10.
            Dim r As DataRow = f.dsBoll.Tables("CORPO").Rows(0)
            Assert.Equal("CT", r("xex_tipoimballaggio"))
            Assert.Equal("CPA1", r("xex_cpa"))
            Assert.Equal(Math.Round(10D / 0.99D, 2), r("xex_volume"))
            ' With density 0 the volume comes out as 0 instead of a division error.
            Sql("UPDATE movmag SET mm_hhdensita = 0 WHERE codditt = @d", "@d", Ditta)
            ApriDocumento(f, 2)
            Assert.Equal(0D, f.dsBoll.Tables("CORPO").Rows(0)("xex_volume"))
        End Using
    End Sub

    <Fact>
    Public Sub Apri_DocumentoInesistente_LoDice()
        Using f = Apri(Of FRM15ACTL)()
            ' Number 9 does not exist for type B in that year.
            ApriDocumento(f, 9)
            Assert.Contains("Non è stato trovato nessun documento con le caratteristiche richieste", NTSMessaggi.Mostrati)
        End Using
    End Sub

    Private Function Edas(ByVal strFtp As String) As String
        ' Enables EDAS and stores the FTP portal settings; an empty portal means the file is
        ' generated but not sent. It then opens document 1 on the EDAS tab and fills message type,
        ' transport mode, vehicle identifier and destination type, leaving the destination office
        ' empty. It elaborates with Yes to the confirmation. The expected file is deleted first,
        ' so callers can tell whether one was written.
        Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES ('BS15ACTL', 'Opzioni', '.', 'AbilitaEDAS', '1'), ('BS15ACTL', 'Opzioni', '.', 'PortaleFTP', @f), ('BS15ACTL', 'Opzioni', '.', 'UtenteFTP', 'sytavan'), ('BS15ACTL', 'Opzioni', '.', 'PasswordFTP', 'sytavan')", "@f", strFtp)
        Dim strFile As String = IO.Path.Combine(oMenu.App.AscDir, "Telematico", "EDAS_B2024_1.xml")
        If IO.File.Exists(strFile) Then IO.File.Delete(strFile)
        Using f = Apri(Of FRM15ACTL)()
            f.tcAccise.SelectedTabPageIndex = 2
            ApriDocumento(f, 1)
            f.cbTipoMessaggio.SelectedValue = "1"
            f.cbModTrasporto.SelectedValue = "3"
            ' These two text boxes are reached by name through Controllo, not as form members.
            Controllo(Of NTSTextBoxStr)(f, "edIdentificativoTrasporto").Text = "IT AB123CD"
            f.cbTipoDestinazione.SelectedValue = "10"
            Controllo(Of NTSTextBoxStr)(f, "edUfficioDestinazione").Text = ""
            Risposte(DialogResult.Yes)
            f.tlbElabora.PerformClick()
        End Using
        Return strFile
    End Function

    <Fact>
    Public Sub Edas_ScriveIlFileDelDocumento()
        Sql("UPDATE movmag SET mm_colli = 1200 WHERE codditt = @d AND mm_riga = 1", "@d", Ditta)
        Dim strFile As String = Edas("")
        ' Slashes are normalised on both sides because the path in the message may use either
        ' separator.
        Assert.Contains("File telematico EDAS generato: " & strFile.Replace("/", "\"), NTSMessaggi.Mostrati.Select(Function(m) m.Replace("/", "\")))
        Dim x = XDocument.Load(strFile)
        Assert.Equal("Trasporti Bianchi", x.Descendants("AZIENDATRASPORTO").Single.Attribute("RAGSOC").Value)
        Assert.Equal("1200", x.Descendants("IMBALLAGGIO").First.Attribute("NUMEROIMBALLAGGI").Value)
    End Sub

    <Fact>
    Public Sub Edas_ConPortaleFTP_LoTrasmette()
        ' Needs an FTP server listening locally on that port. The file downloaded back must match
        ' the local file byte for byte.
        Dim strFile As String = Edas("ftp://127.0.0.1:2121")
        Assert.Contains("File telematico EDAS generato e trasmesso al portale: " & strFile.Replace("/", "\"), NTSMessaggi.Mostrati.Select(Function(m) m.Replace("/", "\")))
        Using w As New Net.WebClient With {.Credentials = New Net.NetworkCredential("sytavan", "sytavan")}
            Assert.Equal(IO.File.ReadAllBytes(strFile), w.DownloadData("ftp://127.0.0.1:2121/EDAS_B2024_1.xml"))
        End Using
    End Sub

    <Fact>
    Public Sub Edas_PortaleFTPNonRaggiungibile_ErroreDInvio()
        ' Nothing listens on port 1, so the send error is reported, but the file is still written
        ' locally.
        Dim strFile As String = Edas("ftp://127.0.0.1:1")
        Assert.Contains(NTSMessaggi.Mostrati, Function(m) m.Contains("Errore invio file FTP"))
        Assert.True(IO.File.Exists(strFile))
    End Sub

    <Fact>
    Public Sub Edas_DataInizioPassata_NessunFile()
        ' A transport start in the past blocks generation with a request to correct it, and no
        ' file is written.
        Sql("UPDATE testmag SET tm_dtiniz = '2024-01-01' WHERE codditt = @d", "@d", Ditta)
        Dim strFile As String = Edas("")
        Assert.Contains("Correggere la data di inizio trasporto", NTSMessaggi.Mostrati)
        Assert.False(IO.File.Exists(strFile))
    End Sub
    <Fact>
    Public Sub Zoom_SulNumero_ApreIlDocumentoScelto()
        Using f = Apri(Of FRM15ACTL)()
            ' Type, year and series define the zoom's search, and the number box must have focus
            ' so the zoom fills it. NTSZOOM.Scelte holds the choice the zoom returns: document 2,
            ' which loads with its single line of 30.
            f.cbTipoDoc.SelectedValue = "B"
            f.edAnnoDoc.Text = "2024"
            f.edSerieDoc.Text = ""
            f.tcAccise.SelectedTabPageIndex = 2
            f.edNumDoc.Focus()
            NTSZOOM.Scelte.Enqueue("2")
            f.tlbZoom.PerformClick()
            Assert.Equal("2", f.edNumDoc.Text)
            Assert.Equal(1, f.grvRighe.RowCount)
            Assert.Equal(30D, CDec(f.dsBoll.Tables("CORPO").Rows(0)("ec_quant")))
        End Using
    End Sub

    <Fact>
    Public Sub Controlli_MagazzinoInesistenteAZero_TipoBollaConDescrizione_SerieMaiuscola()
        Using f = Apri(Of FRM15ACTL)()
            ' An unknown warehouse is reported and reset to 0, and a valid document type fills its
            ' description.
            f.edTb_codmaga.Text = "999"
            f.edTb_codmaga.NTSValida()
            Assert.Contains("Codice magazzino inesistente.", NTSMessaggi.Mostrati)
            Assert.Equal("0", f.edTb_codmaga.Text)
            f.edEt_tipobf.Text = "1"
            f.edEt_tipobf.NTSValida()
            Assert.Equal("DDT vendita", f.lbXx_tipobf.Text)
            ' Changing the series uppercases it, cuts it to three characters (abcd becomes ABC)
            ' and resets the document number to 0.
            f.edNumDoc.Text = "5"
            f.edSerieDoc.Text = "abcd"
            f.edSerieDoc.NTSValida()
            Assert.Equal("ABC", f.edSerieDoc.Text)
            Assert.Equal("0", f.edNumDoc.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StampaRegistro_DopoLElaborazioneGasolio_StampaLeRigheDelRegistroEAggiornaIProgressivi()
        ' Elaborating the diesel movements fills the register. Printing register 1 with the
        ' progressive update on then numbers its rows: the diesel progressive shows 3, three
        ' register rows get tt_progr above 0, and the printed report counts 4 rows.
        Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES ('BS15ACTL', 'Opzioni', '.', 'NomeAzienda', 'GALLEFEN')")
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr, ar_unmis, ar_codnomc, ar_hhtipodeposito) VALUES (@d, '2', 'Gasolio autotrazione', 'LT', '27102011', 'OLIMDC')", "@d", Ditta)
        Sql("UPDATE movmag SET mm_codart = '2' WHERE codditt = @d", "@d", Ditta)
        Using f = Apri(Of FRM15ACTL)()
            Periodo(f, "OLIMDC")
            f.tlbElabora.PerformClick()
            f.tcAccise.SelectedTabPageIndex = 1
            f.ckAggiornaProgressivi.Checked = True
            Risposte(DialogResult.Yes)
            f.cmdStampaRegistro1.PerformClick()
            Assert.Equal("3", f.edProgrGasolioAutotrazione.Text)
        End Using
        Dim righe = IO.File.ReadAllLines(IO.Path.Combine(oMenu.App.RptDir, "BS15ACTL.txt"))
        Assert.Contains("Righe: 4", righe)
        Assert.Equal(3, Sql("SELECT * FROM tthhregaccise WHERE codditt = @d AND tt_registro = '1' AND tt_progr > 0", "@d", Ditta).Rows.Count)
    End Sub

    <Fact>
    Public Sub Strumenti_MostranoIMessaggi_EvidenziaDocImpostaLElaborazione()
        Using f = Apri(Of FRM15ACTL)()
            ' One Yes for each tool, since the article check, article marking and movement
            ' unlocking each ask first and then report completion. The highlight toggle then sets
            ' its flag in the elaboration data.
            Risposte(DialogResult.Yes, DialogResult.Yes, DialogResult.Yes)
            f.tlbControllaArticoli.PerformClick()
            f.tlbMarcaArticoli.PerformClick()
            f.tlbSbloccaMovimenti.PerformClick()
            Assert.Contains("Controllo terminato", NTSMessaggi.Mostrati)
            Assert.Contains("Procedura terminata", NTSMessaggi.Mostrati)
            Assert.Contains("Elaborazione terminata", NTSMessaggi.Mostrati)
            f.tlbEvidenziaDoc10Righe.PerformClick()
            Assert.True(f.oCleTele.oCldTele.DatiElab.EvidenziaDoc10Righe)
        End Using
    End Sub

    <Fact>
    Public Sub Chiusura_SalvaIValoriRecenti_RiapertiRestano()
        ' Exit stores the kerosene progressive, the document type and the highlight toggle, and a
        ' new form restores all three. The document year box opens on the current year.
        Using f = Apri(Of FRM15ACTL)()
            f.edProgrKerosene.Text = "42"
            f.cbTipoDoc.SelectedValue = "B"
            f.tlbEvidenziaDoc10Righe.PerformClick()
            f.tlbEsci.PerformClick()
            Assert.True(f.IsDisposed)
        End Using
        Using f = Apri(Of FRM15ACTL)()
            Assert.Equal("42", f.edProgrKerosene.Text)
            Assert.Equal("B", f.cbTipoDoc.SelectedValue)
            Assert.True(f.tlbEvidenziaDoc10Righe.Checked)
            Assert.Equal(Today.Year.ToString, f.edAnnoDoc.Text)
        End Using
    End Sub
End Class
