' Stand-in for the host's shared business object CLELBMENU (the menu's oCleComm, handed to the
' entities): the document-model and plant checks the parts call, and the explosion of an article's bill
' of materials through its data class CLDLBMENU (a part's CLHLBMENU in its place, by the override lookup).
Public Class CLELBMENU
    Public oApp As CLE__APP
    Private oCldLbmenu As CLDLBMENU

    ''' <summary>The bill-of-materials data class, made the first time.</summary>
    Public ReadOnly Property oCldDiba As CLDLBMENU
        Get
            If oCldLbmenu Is Nothing Then
                Dim o As Object = Nothing, strErr As String = ""
                If Not NTSIstanziaDll("", "", "BNLBMENU", "BDLBMENU", o, strErr) Then Throw New NTSException(strErr)
                oCldLbmenu = CType(o, CLDLBMENU)
                oCldLbmenu.Init(If(oApp, New CLE__APP))
            End If
            Return oCldLbmenu
        End Get
    End Property

    ''' <summary>
    ''' The children of the article's bill for a quantity of it in a document (dQuant): the bill's rows
    ''' (TrattaDb_TrovaFigli for the article's variant kind ar_gesvar, valid at dtDatVal) with md_quant times dQuant. False, with strErrore, when
    ''' the lookup fails.
    ''' </summary>
    Public Overridable Function TrattaDbDoc_TrovaFiglieLav(ByRef dttFigli As DataTable, ByRef dttPadri As DataTable, ByVal strTipoArtConf As String, ByVal bUsaFiltroCommessa As Boolean,
                                                           ByVal bRiportaFasiFantasmi As Boolean, ByVal bUsaFiltroPadre As Boolean, ByVal strDitta As String, ByRef strErrore As String,
                                                           ByVal strCodart As String, ByVal nFase As Integer, ByVal nLivello As Integer, ByVal dtDatVal As Date, ByVal lCodclie As Integer,
                                                           ByVal strPar1 As String, ByVal lCommeca As Integer, ByVal dtDatCons As Date, ByVal dQuant As Decimal, ByVal dQuantUmp As Decimal,
                                                           ByVal lLotto As Integer, ByVal strPar2 As String, ByVal nPar3 As Integer, ByRef nLavorazioni As Integer, ByRef dQtaLotto As Decimal,
                                                           ByVal strPar4 As String, ByVal strPar5 As String, ByVal strPar6 As String, ByVal nPar7 As Integer, ByVal nPar8 As Integer,
                                                           ByVal nPar9 As Integer, ByVal nPar10 As Integer, ByVal nPar11 As Integer, ByVal bPar12 As Boolean, ByVal strPar13 As String,
                                                           ByVal strPar14 As String, ByVal nPar15 As Integer, ByVal nPar16 As Integer, ByVal strPar17 As String, ByVal strPar18 As String,
                                                           ByVal strPar19 As String, ByVal strPar20 As String, ByVal strPar21 As String, ByVal strPar22 As String, ByVal strPar23 As String,
                                                           ByVal nCodStab As Integer) As Boolean
        strErrore = ""
        Dim dtt As New DataTable
        Dim art As DataTable = CLD__BASE.EseguiConParametri("SELECT ar_gesvar FROM artico WHERE codditt = @d AND ar_codart = @a", "@d", strDitta, "@a", strCodart)
        If Not oCldDiba.TrattaDb_TrovaFigli(strDitta, dtt, strTipoArtConf, strCodart, strCodart, If(art.Rows.Count = 0, "", NTSCStr(art.Rows(0)(0))), False, bUsaFiltroPadre, "", dtDatVal, 0, False, lCodclie, lLotto,
                                            bUsaFiltroCommessa, lCommeca, "", 0, False, nFase, True, "", "", "", "", False, nCodStab) Then
            strErrore = "Distinta base dell'articolo " & strCodart & " non esplosa"
            Return False
        End If
        For Each r As DataRow In dtt.Rows
            r("md_quant") = NTSCDec(r("md_quant")) * dQuant
        Next
        dttFigli = dtt
        Return True
    End Function

    ''' <summary>The document models whose documents another model evades: the host's models are not in this database (none).</summary>
    Public Overridable Function ListaModelliCheSonoEvasiDaModello(ByVal strDitta As String, ByVal strModello As String) As DataTable
        Return New DataTable("MODELLI")
    End Function

    ''' <summary>Whether a series may be used at the user's plant: every series, unless plants are managed and the plant is none.</summary>
    Public Overridable Function CheckSerieStabAbilitata(ByVal strDitta As String, ByVal dtoGestStab As DTOGESTSTAB, ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String) As Boolean
        Return Not dtoGestStab.bGestStab OrElse dtoGestStab.nCodStab <> 0
    End Function

    ''' <summary>
    ''' Creates the lot of a document row's article (ec_codart) in the lot master ANALOTTI: the article's next
    ''' number, dated and accounted as the header (et_datdoc, et_conto); strLottox gets its code. False: no article.
    ''' </summary>
    Public Overridable Function CreaAnalottiDaDoc(ByVal strDitta As String, ByVal dtrTesta As DataRow, ByVal dtrRiga As DataRow, ByRef strLottox As String, ByRef strMsg As String) As Boolean
        Dim strCodart As String = NTSCStr(dtrRiga("ec_codart"))
        If strCodart = "" Then Return False
        Dim nLotto As Integer = NTSCInt(CLD__BASE.EseguiConParametri("SELECT COALESCE(MAX(alo_lotto), 0) + 1 FROM analotti WHERE codditt = @d AND alo_codart = @a", "@d", strDitta, "@a", strCodart).Rows(0)(0))
        strLottox = nLotto.ToString
        CLD__BASE.EseguiConParametri("INSERT INTO analotti (codditt, alo_codart, alo_lotto, alo_lottox, alo_datcrea, alo_conto) VALUES (@d, @a, @n, @x, @t, @c)",
                                     "@d", strDitta, "@a", strCodart, "@n", nLotto, "@x", strLottox, "@t", dtrTesta("et_datdoc"), "@c", NTSCInt(dtrTesta("et_conto")))
        Return True
    End Function

    ''' <summary>
    ''' The price and discounts of an article for a customer (the host's commercial conditions, from the
    ''' stand-in's plain table hostprezzi): the customer's own price wins over its price list's. False: none.
    ''' </summary>
    Public Overridable Function CercaCondCommerciali(ByRef oCond As NTSCondCommerciali) As Boolean
        Dim dt As DataTable = CLD__BASE.EseguiConParametri("SELECT prezzo, sconto1, sconto2, sconto3 FROM hostprezzi WHERE codditt = @d AND codart = @a AND ((conto = @c AND listino = 0) OR (conto = 0 AND listino = @l)) ORDER BY conto DESC", "@d", oCond.Input.strDitta, "@a", oCond.Input.strCodart, "@c", oCond.Input.lConto, "@l", oCond.Input.nListino)
        If dt.Rows.Count = 0 Then Return False
        oCond.OutputPrezzo.dPrezzo = NTSCDec(dt.Rows(0)("prezzo"))
        oCond.OutputSconti.dSconto1 = NTSCDec(dt.Rows(0)("sconto1"))
        oCond.OutputSconti.dSconto2 = NTSCDec(dt.Rows(0)("sconto2"))
        oCond.OutputSconti.dSconto3 = NTSCDec(dt.Rows(0)("sconto3"))
        Return True
    End Function
End Class

''' <summary>Stand-in for the host's commercial-conditions request: what is asked (Input) and what is found.</summary>
Public Class NTSCondCommerciali
    Public bCalcolaPrezzo As Boolean
    Public Input As New Richiesta
    Public OutputPrezzo As New Prezzo
    Public OutputSconti As New Sconti

    ''' <summary>Empties the request and its results, for the next article.</summary>
    Public Sub SvuotaDati()
        Input = New Richiesta
        OutputPrezzo = New Prezzo
        OutputSconti = New Sconti
    End Sub

    Public Class Richiesta
        Public strDitta As String = "", strCodart As String = "", strUnmis As String = "", strTipoval As String = ""
        Public nCodlavo As Integer, lConto As Integer, nListino As Integer, nFase As Integer, nCodpromo As Integer, lLotto As Integer, nCodvalu As Integer
        Public bPrezziPerUnmis As Boolean, bConsideraPrezziUnmis As Boolean, bConspromo As Boolean
        Public dtDatdoc As Date, dQuant As Decimal, dDivisorePrezzo As Decimal = 1
    End Class

    Public Class Prezzo
        Public dPrezzo As Decimal
    End Class

    Public Class Sconti
        Public dSconto1 As Decimal, dSconto2 As Decimal, dSconto3 As Decimal
    End Class
End Class

''' <summary>The host's bill-of-materials data class: the children of a parent article's bill (MOVDIS).</summary>
Public Class CLDLBMENU
    Inherits CLD__BASE

    ''' <summary>The host's customising code of the class: none.</summary>
    Public CustomClass As Object

    ''' <summary>
    ''' The rows of the parent's bill (its ar_coddb, else its own code) in dttMovdis, with the child's
    ''' description and VAT code; unless bNoFiltroValidita, those valid at dtDatValConv; sorted by row,
    ''' child type then row (nSortTipoFiglio 1) or child (2).
    ''' </summary>
    Public Overridable Function TrattaDb_TrovaFigli(ByVal strDitta As String, ByRef dttMovdis As DataTable, ByVal strTipoArtConf As String, ByVal strCodart As String, ByVal strCodRoot As String,
                                                    ByVal strGesvarPadr As String, ByVal bNoFiltroValidita As Boolean, ByVal bUsaFiltroPadre As Boolean, ByVal strTipoRoot As String,
                                                    ByVal dtDatValConv As Date, ByVal nSortTipoFiglio As Integer, ByVal bEscludiFornitoDaTerz As Boolean, ByVal lCodclie As Integer,
                                                    ByVal lLotto As Integer, ByVal bUsaFiltroCommessa As Boolean, ByVal lCommeca As Integer, ByVal strDescrTagliaPadr As String,
                                                    ByVal nIndiceTagliaPadr As Integer, ByVal bGestFase As Boolean, ByVal nFase As Integer, ByVal bDbDoc As Boolean, ByVal strCoddb As String,
                                                    ByVal strVersDb As String, ByVal strCiclo As String, ByVal strVersCiclo As String, ByVal bEscludiNoMRPDIBA As Boolean,
                                                    ByVal nCodStabilimento As Integer) As Boolean
        dttMovdis = EseguiConParametri("SELECT movdis.*, articoFiglio.ar_descr, articoFiglio.ar_codiva FROM artico AS articoPadre" &
                                       " INNER JOIN movdis ON movdis.codditt = articoPadre.codditt AND movdis.md_coddb = (CASE WHEN articoPadre.ar_coddb <> '' THEN articoPadre.ar_coddb ELSE articoPadre.ar_codart END)" &
                                       " LEFT JOIN artico AS articoFiglio ON articoFiglio.codditt = movdis.codditt AND articoFiglio.ar_codart = movdis.md_codfigli" &
                                       " WHERE articoPadre.codditt = @d AND articoPadre.ar_codart = @a" &
                                       " AND (@tutte OR ((md_dtinval IS NULL OR md_dtinval <= @v) AND (md_dtfival IS NULL OR md_dtfival >= @v)))" &
                                       " ORDER BY " & If(nSortTipoFiglio = 1, "md_tipofigl, md_riga", If(nSortTipoFiglio = 2, "md_codfigli", "md_riga")),
                                       "@d", strDitta, "@a", strCodart, "@tutte", bNoFiltroValidita, "@v", dtDatValConv.Date)
        Return True
    End Function

    ''' <summary>The rows valid at the date (movdis's, or the cycle's cicli when bCiclo), as a condition to add.</summary>
    Public Overridable Function TrattaDb_GeneraFiltroValidita(ByVal strVers As String, ByVal dtDatVal As Date, ByVal bCiclo As Boolean, ByVal strDitta As String) As String
        Dim p As String = If(bCiclo, "cicli.dd_", "movdis.md_")
        Return " AND (" & p & "dtinval IS NULL OR " & p & "dtinval <= " & CDataSQL(dtDatVal) & ") AND (" & p & "dtfival IS NULL OR " & p & "dtfival >= " & CDataSQL(dtDatVal) & ")"
    End Function

    ''' <summary>The rows meant for the parent (or its root), or for any (an empty filter), as a condition to add.</summary>
    Public Overridable Function TrattaDb_GeneraFiltroPadre(ByVal strCodart As String, ByVal strCodRoot As String, ByVal strTipoRoot As String, ByVal bCiclo As Boolean) As String
        Dim c As String = If(bCiclo, "cicli.dd_filtart", "movdis.md_filtart")
        Return " AND (" & c & " = '' OR " & c & " IN (" & CStrSQL(strCodart) & ", " & CStrSQL(strCodRoot) & "))"
    End Function

    ''' <summary>The phase before nFase in the cycle strCiclo (-1: none).</summary>
    Public Overridable Function TrattaDb_TrovaFasePrec(ByVal strDitta As String, ByVal strCiclo As String, ByVal strVersCiclo As String, ByVal dtDatVal As Date, ByVal strCodart As String,
                                                       ByVal strCodRoot As String, ByVal strTipoRoot As String, ByVal nFase As Integer, ByVal lCommeca As Integer, ByVal lCodclie As Integer,
                                                       ByVal bNoFiltroValidita As Boolean, ByVal bUsaFiltroPadre As Boolean, ByVal bUsaFiltroCommessa As Boolean) As Integer
        Dim v As Object = EseguiConParametri("SELECT MAX(dd_fase) FROM cicli WHERE codditt = @d AND dd_coddb = @c AND dd_fase < @f", "@d", strDitta, "@c", strCiclo, "@f", nFase).Rows(0)(0)
        Return If(v Is DBNull.Value, -1, NTSCInt(v))
    End Function

    ''' <summary>The host's correction of the warehouses of the phase children: none is needed here.</summary>
    Public Overridable Function TrattaDb_TrovaFigli_CorreggiMagUltmag(ByVal strDitta As String, ByRef dttMovdis As DataTable, ByVal strTipoArtConf As String, ByVal strCodart As String, ByVal strCodRoot As String,
                                                                     ByVal strGesvarPadr As String, ByVal bNoFiltroValidita As Boolean, ByVal bUsaFiltroPadre As Boolean, ByVal strTipoRoot As String,
                                                                     ByVal dtDatValConv As Date, ByVal nSortTipoFiglio As Integer, ByVal bEscludiFornitoDaTerz As Boolean, ByVal lCodclie As Integer,
                                                                     ByVal lLotto As Integer, ByVal bUsaFiltroCommessa As Boolean, ByVal lCommeca As Integer, ByVal strDescrTagliaPadr As String,
                                                                     ByVal nIndiceTagliaPadr As Integer, ByVal bGestFase As Boolean, ByVal nFase As Integer, ByVal bDbDoc As Boolean, ByVal strCoddb As String,
                                                                     ByVal strVersDb As String, ByVal strCiclo As String, ByVal strVersCiclo As String) As Boolean
        Return True
    End Function
End Class
