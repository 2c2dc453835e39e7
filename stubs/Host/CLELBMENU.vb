' Stand-in for the host's shared business object CLELBMENU (the menu's oCleComm, handed to the
' entities): the document-model and plant checks the parts call.
Public Class CLELBMENU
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
