Imports System.Text

''' <summary>
''' Data layer of the telematic wine register (FRM15TELE), created by CLE15TELE as "BD15TELE": the
''' register's movements of the period (MOVMAG), the articles without a telematic category, the sent
''' flag of the movements (mm_hhinviato), the print rows of TTHHREGISTRI (instid 1 operations, 2 period
''' stock, 3 campaign stock) and the lookups of the product's lists. The stock chain, the names' removal
''' and GetCampoTabella are part 025's (CLD15ACTL).
''' </summary>
Public Class CLD15TELE
    Inherits CLD15ACTL

    ''' <summary>The movements of the company's documents of the period, filters as the form's: a warehouse or document type of 0 takes them all.</summary>
    Private Function FiltriMovimenti(ByVal strDitta As String, ByVal Magazzino As Integer, ByVal Tipobf As Integer, ByVal datini As String, ByVal datfin As String) As String
        Dim s As String = $" WHERE movmag.codditt = {CStrSQL(strDitta)} AND tm_datdoc BETWEEN {CDataSQL(datini)} AND {CDataSQL(datfin)}"
        If Magazzino <> 0 Then s &= $" AND mm_magaz = {Magazzino}"
        If Tipobf <> 0 Then s &= $" AND tm_tipobf = {Tipobf}"
        Return s
    End Function

    Private Const JoinMovimenti As String = " FROM movmag INNER JOIN testmag ON testmag.codditt = movmag.codditt AND tm_tipork = mm_tipork AND tm_anno = mm_anno AND tm_serie = mm_serie AND tm_numdoc = mm_numdoc" &
        " INNER JOIN artico ON artico.codditt = movmag.codditt AND ar_codart = mm_codart"

    ''' <summary>
    ''' The register's movements not yet sent (ds table MOVMAG): the rows of the articles with a telematic
    ''' category, with their document, its type's operation, the causale's stock sign and the article;
    ''' NumeroGiustificativo is the supplier's document number, NumeroArc the excise ARC number.
    ''' </summary>
    Public Overridable Function LeggiMovimenti(ByVal strDitta As String, ByVal Magazzino As Integer, ByVal Tipobf As Integer, ByVal datini As String, ByVal datfin As String, ByVal FamigliaConfezioni As String, ByRef ds As DataSet) As Boolean
        Dim strSQL As String = ""
        Try
            strSQL = "SELECT testmag.*, movmag.*, tb_hhcodope, tb_destpbf, IFNULL(tb_esist, 0) AS tb_esist, artico.*," &
                " CASE WHEN tm_numpar > 0 THEN CONCAT(tm_numpar, CASE WHEN TRIM(tm_alfpar) > '' THEN CONCAT('/', TRIM(tm_alfpar)) ELSE '' END) ELSE '' END AS NumeroGiustificativo," &
                " IFNULL(testhhdaa.tm_hhnumeroarc, '') AS NumeroArc" & JoinMovimenti &
                " LEFT JOIN testhhdaa ON testhhdaa.codditt = testmag.codditt AND tm_hhtipork = tm_tipork AND tm_hhanno = tm_anno AND tm_hhserie = tm_serie AND tm_hhnumdoc = tm_numdoc" &
                " INNER JOIN tabtpbf ON tabtpbf.codditt = testmag.codditt AND tb_codtpbf = tm_tipobf" &
                " LEFT JOIN tabcaum ON tabcaum.codditt = movmag.codditt AND tb_codcaum = mm_causale" &
                FiltriMovimenti(strDitta, Magazzino, Tipobf, datini, datfin) &
                " AND TRIM(ar_hhcodcategoria) > '' AND mm_hhinviato <> 'S'" &
                " ORDER BY tm_datdoc, tm_tipork, tm_anno, tm_serie, tm_numdoc, mm_riga"
            If ds Is Nothing Then ds = New DataSet
            Dim dt As DataTable = OpenRecordset(strSQL)
            dt.TableName = "MOVMAG"
            If ds.Tables.Contains("MOVMAG") Then ds.Tables.Remove("MOVMAG")
            ds.Tables.Add(dt)
            Return True
        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The articles moved in the period that have no telematic category and are not excluded from the
    ''' check (ar_hhesclusotele): one row per movement, with mm_codart and ar_descr.
    ''' </summary>
    Public Overridable Function ControllaArticoli(ByVal strDitta As String, ByVal Magazzino As Integer, ByVal Tipobf As Integer, ByVal datini As String, ByVal datfin As String, ByVal FamigliaConfezioni As String) As DataTable
        Return OpenRecordset("SELECT mm_codart, ar_descr" & JoinMovimenti & FiltriMovimenti(strDitta, Magazzino, Tipobf, datini, datfin) &
                             " AND TRIM(ar_hhcodcategoria) = '' AND ar_hhesclusotele <> 'S' ORDER BY mm_codart")
    End Function

    ''' <summary>Excludes an article from the category check.</summary>
    Public Overridable Sub MarcaArticolo(ByVal strDitta As String, ByVal strCodart As String)
        Execute($"UPDATE artico SET ar_hhesclusotele = 'S' WHERE codditt = {CStrSQL(strDitta)} AND ar_codart = {CStrSQL(strCodart)}")
    End Sub

    ''' <summary>Clears the telematic key of every article of the company.</summary>
    Public Overridable Sub ToglieChiaveTelematica(ByVal strDitta As String)
        Execute($"UPDATE artico SET ar_hhidtelematico = '' WHERE codditt = {CStrSQL(strDitta)}")
    End Sub

    ''' <summary>Marks a movement row (of MOVMAG) as sent to the register: the next runs leave it out.</summary>
    Public Overridable Sub AggiornaMovDefinitivo(ByVal strDitta As String, ByVal drMovimento As DataRow)
        Execute($"UPDATE movmag SET mm_hhinviato = 'S' WHERE codditt = {CStrSQL(strDitta)} AND mm_tipork = {CStrSQL(drMovimento("mm_tipork"))}" &
                $" AND mm_anno = {NTSCInt(drMovimento("mm_anno"))} AND mm_serie = {CStrSQL(drMovimento("mm_serie"))} AND mm_numdoc = {NTSCInt(drMovimento("mm_numdoc"))} AND mm_riga = {NTSCInt(drMovimento("mm_riga"))}")
    End Sub

    ''' <summary>Makes the sent movements of the filters available again.</summary>
    Public Overridable Sub SbloccaMovimenti(ByVal Magazzino As Integer, ByVal Tipobf As Integer, ByVal datini As String, ByVal datfin As String, ByVal strDitta As String, ByVal FamigliaConfezioni As String)
        Execute("UPDATE movmag INNER JOIN testmag ON testmag.codditt = movmag.codditt AND tm_tipork = mm_tipork AND tm_anno = mm_anno AND tm_serie = mm_serie AND tm_numdoc = mm_numdoc" &
                " SET mm_hhinviato = 'N'" & FiltriMovimenti(strDitta, Magazzino, Tipobf, datini, datfin))
    End Sub

    ''' <summary>Rows of articles that differ only in quantity are left as they are: each movement row is an operation's row.</summary>
    Public Overridable Sub RaggruppaArticoli(ByVal strDitta As String, ByVal NomeLog As String, ByVal esiti As List(Of String))
    End Sub

    ''' <summary>Empties the company's print rows (TTHHREGISTRI) before a run.</summary>
    Public Overridable Sub CancellaTabellaStampa(ByVal strDitta As String)
        Execute($"DELETE FROM tthhregistri WHERE codditt = {CStrSQL(strDitta)}")
    End Sub

    ''' <summary>The company's VAT number and tax code (TABANAZ).</summary>
    Public Overridable Sub LeggeAnagraficaDitta(ByVal strDitta As String, ByRef strPiva As String, ByRef strCodFisc As String)
        Dim dt As DataTable = OpenRecordset($"SELECT tb_azpiva, tb_azcodf FROM tabanaz WHERE codditt = {CStrSQL(strDitta)}")
        If dt.Rows.Count = 0 Then Return
        strPiva = NTSCStr(dt.Rows(0)("tb_azpiva")).Trim
        strCodFisc = NTSCStr(dt.Rows(0)("tb_azcodf")).Trim
    End Sub

    ''' <summary>The print rows of a run (instid 1): one per movement row, each Stampe field in its tb_ column.</summary>
    Public Overridable Sub RigheStampa(ByVal strDitta As String, ByVal instid As Integer, ByVal stampa As List(Of CLE15TELE.Stampe))
        For Each r As CLE15TELE.Stampe In stampa
            EseguiConParametri("INSERT INTO tthhregistri (codditt, instid, tb_conto, tb_codart, tb_idtelematico, tb_idtelematicocert, tb_numcertificato, tb_numlotto, tb_lotto," &
                               " tb_tipodocumento, tb_carico, tb_scarico, tb_documento, tb_categoriaarticolo, tb_posizione, tb_numoperazione, tb_rigaoperazione, tb_elencovasi)" &
                               " VALUES (@d, @i, @c, @a, @it, @ic, @nc, @nl, @l, @td, @ca, @sc, @doc, @cat, @p, @no, @ro, @ev)",
                               "@d", strDitta, "@i", instid, "@c", r.Conto, "@a", If(r.Articolo, ""), "@it", If(r.IdTelematico, ""), "@ic", If(r.IdTelematicoCert, ""),
                               "@nc", If(r.NumCertificato, ""), "@nl", If(r.NumLotto, ""), "@l", r.Lotto, "@td", If(r.TipoDocumento, ""), "@ca", r.Carico, "@sc", r.Scarico,
                               "@doc", If(r.Documento, ""), "@cat", If(r.CategoriaArticolo, ""), "@p", r.Posizione, "@no", r.NumOperazione, "@ro", r.RigaOperazione, "@ev", If(r.ElencoVasi, ""))
        Next
    End Sub

    ''' <summary>The campaign's stock rows (instid2): those of the period grouped by article and lot, as CalcolaSaldiPeriodo does; CalcolaSaldiPrecedentiCampagna adds the campaign's movements before the period.</summary>
    Public Overridable Function CalcolaSaldiPeriodoCampagna(ByVal strDitta As String, ByVal instid As Integer, ByVal instid2 As Integer) As Boolean
        Return CalcolaSaldiPeriodo(strDitta, instid, instid2)
    End Function

    ''' <summary>Adds a row for each article with a telematic category and no movement in the period, so that its stock is printed too.</summary>
    Public Overridable Function AggiungeProdotti(ByVal strDitta As String, ByVal instid As Integer) As Boolean
        Dim strSQL As String = ""
        Try
            strSQL = "INSERT INTO tthhregistri (codditt, instid, tb_codart, tb_categoriaarticolo, tb_idtelematico, tb_carico, tb_scarico)" &
                     $" SELECT codditt, {instid}, ar_codart, ar_hhcodcategoria, ar_hhidtelematico, 0, 0 FROM artico" &
                     $" WHERE codditt = {CStrSQL(strDitta)} AND TRIM(ar_hhcodcategoria) > ''" &
                     $" AND NOT EXISTS (SELECT 1 FROM tthhregistri TT WHERE TT.codditt = artico.codditt AND TT.instid = {instid} AND TT.tb_codart = ar_codart)"
            Execute(strSQL)
            Return True
        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            Return False
        End Try
    End Function

    Public Overridable Function AggiungeProdottiCampagna(ByVal strDitta As String, ByVal instid As Integer) As Boolean
        Return AggiungeProdotti(strDitta, instid)
    End Function

    ''' <summary>
    ''' The campaign runs from its own start, 1 August: its opening balance is the period's less the movements from the
    ''' campaign's start to the day before the period, which count in the campaign's loads and unloads instead (converted
    ''' by ar_conver as CalcolaSaldiLitri does the opening). With no last closing (tb_dtulap) the opening stays 0, as the period's.
    ''' </summary>
    Public Overridable Function CalcolaSaldiPrecedentiCampagna(ByVal strDitta As String, ByVal instid As Integer, ByVal Magazzino As Integer, ByVal DataInizio As String) As Boolean
        If Not CalcolaSaldiPrecedenti(strDitta, instid, Magazzino, DataInizio) Then Return False
        Dim dInizio As Date = NTSCDate(DataInizio)
        Dim strSQL As String = "UPDATE tthhregistri TT INNER JOIN tabanaz ON tabanaz.codditt = TT.codditt INNER JOIN artico ON artico.codditt = TT.codditt AND ar_codart = tb_codart" &
            " INNER JOIN (SELECT km_codart, km_lotto, SUM(km_carscar * mm_quant) AS netto, SUM(IF(km_carscar * mm_quant > 0, km_carscar * mm_quant, 0)) AS carichi FROM keymag" &
            " INNER JOIN movmag ON movmag.codditt = keymag.codditt AND mm_tipork = km_tipork AND mm_anno = km_anno AND mm_serie = km_serie AND mm_numdoc = km_numdoc AND mm_riga = km_riga" &
            " WHERE keymag.codditt = @d AND km_aammgg >= @c AND km_aammgg < @p AND (@m = 0 OR km_magaz = @m) GROUP BY km_codart, km_lotto) saldi ON km_codart = tb_codart AND km_lotto = tb_lotto" &
            " SET tb_precedente = tb_precedente - IF(YEAR(tb_dtulap) > 1900, netto, 0), tb_carico = tb_carico + ROUND(carichi * IF(ar_conver > 0, ar_conver, 1), 3)," &
            " tb_scarico = tb_scarico + ROUND((carichi - netto) * IF(ar_conver > 0, ar_conver, 1), 3) WHERE TT.codditt = @d AND TT.instid = @i"
        Try
            EseguiConParametri(strSQL, "@d", strDitta, "@i", instid, "@m", Magazzino, "@c", New Date(If(dInizio.Month >= 8, dInizio.Year, dInizio.Year - 1), 8, 1), "@p", dInizio)
            Return True
        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            Return False
        End Try
    End Function

    Public Overridable Function ToglieRigheZeroCampagna(ByVal strDitta As String, ByVal instid As Integer) As Boolean
        Return ToglieRigheZero(strDitta, instid)
    End Function

    ''' <summary>The register's telematic ids (TABHHIT) of a lot's code and wine type.</summary>
    Public Overridable Function LeggiTabhhit(ByVal strDitta As String, ByVal strLottoX As String, ByVal strTipoVino As String) As DataTable
        Return EseguiConParametri("SELECT tb_idinterno, tb_deshhit FROM tabhhit WHERE codditt = @d AND tb_idinterno = @l", "@d", strDitta, "@l", strLottoX)
    End Function

    ''' <summary>The host's activation data (ACTKEY) and this program's (ACTKEY15), as part 010 reads them.</summary>
    Public Overridable Function GetActkey(ByVal strProfilo As String, ByVal strComputer As String, ByRef ds As DataSet) As Boolean
        Return New CLD15DIBE().GetActkey(strProfilo, strComputer, ds)
    End Function

    ''' <summary>The countries of origin of the article's grapes (its ar_hhprovenienza, comma separated).</summary>
    Public Overridable Sub ProdottoPaesiProvenienza(ByVal strCodart As String, ByVal prod As cAnagraficaProdotto)
        prod.PaesiProvenienza = Elenco(strCodart, "ar_hhprovenienza")
    End Sub

    ''' <summary>The varieties of the article (ar_hhvarieta, comma separated).</summary>
    Public Overridable Sub ProdottoVarieta(ByVal strCodart As String, ByVal prod As cAnagraficaProdotto)
        prod.Varieta = Elenco(strCodart, "ar_hhvarieta").Select(Function(v) New cVarieta With {.Codice = v}).ToList
    End Sub

    ''' <summary>The traditional mentions of the article (ar_hhmenzioni, comma separated).</summary>
    Public Overridable Sub ProdottoMenzioniTradizionali(ByVal strCodart As String, ByVal prod As cAnagraficaProdotto)
        prod.Menzioni = Elenco(strCodart, "ar_hhmenzioni")
    End Sub

    ''' <summary>The oenological practices of the article (ar_hhpratiche, comma separated).</summary>
    Public Overridable Sub ProdottoPraticheEnologiche(ByVal strCodart As String, ByVal prod As cAnagraficaProdotto)
        prod.PraticheEnologiche = Elenco(strCodart, "ar_hhpratiche")
    End Sub

    Private Function Elenco(ByVal strCodart As String, ByVal strCampo As String) As List(Of String)
        Dim dt As DataTable = EseguiConParametri("SELECT " & strCampo & " FROM artico WHERE codditt = @d AND ar_codart = @a", "@d", oApp.Ditta, "@a", strCodart)
        If dt.Rows.Count = 0 Then Return New List(Of String)
        Return NTSCStr(dt.Rows(0)(0)).Split(","c).Select(Function(v) v.Trim).Where(Function(v) v <> "").ToList
    End Function
End Class
