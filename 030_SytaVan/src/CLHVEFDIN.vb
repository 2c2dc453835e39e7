''' <summary>
''' The data side of the container tracking on documents built from DDTs: a DDT's container slots and an
''' account's container balances.
''' </summary>
Public Class CLHVEFDIN
    Inherits CLDVEFDIN

    ''' <summary>The header extension (TESTMAGC row) of a DDT.</summary>
    Public Function GetTestmagcDDT(ByVal strDitta As String, ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal lNumdoc As Integer, ByRef dt As DataTable) As Boolean
        dt = EseguiConParametri("SELECT * FROM testmagc WHERE codditt = @d AND tm_tipork = @t AND tm_anno = @a AND tm_serie = @s AND tm_numdoc = @n", "@d", strDitta, "@t", strTipork, "@a", nAnno, "@s", strSerie, "@n", lNumdoc)
        Return True
    End Function

    ''' <summary>The account's container balance per article: delivered less returned (movements of type R).</summary>
    Public Function PDB_LetturaSaldiVuoti(ByVal strDitta As String, ByVal lConto As Integer, ByRef dt As DataTable) As Boolean
        dt = EseguiConParametri("SELECT mvv_codart AS sv_codart, SUM(CASE WHEN mvv_tipo = 'R' THEN -mvv_quant ELSE mvv_quant END) AS Saldo FROM movhhvuo WHERE codditt = @d AND mvv_conto = @c GROUP BY mvv_codart ORDER BY mvv_codart", "@d", strDitta, "@c", lConto)
        Return True
    End Function
End Class
