''' <summary>
''' The data of the container returns on a document: its header (with the customer's name and container
''' mode, and its type's container handling), its container balances (SALHHVUO) and movements (MOVHHVUO).
''' </summary>
Public Class CLD15GVUO
    Inherits CLD__BASE

    ''' <summary>
    ''' Always returns True. Salva reads the three tables by the names set here, and a document that
    ''' does not exist gives an empty TESTMAG.
    ''' </summary>
    Public Function GetData(ByVal strDitta As String, ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal lNumdoc As Integer, ByRef ds As DataSet) As Boolean
        ' The one parameter array serves all three queries, as name and value pairs.
        Dim p() As Object = {"@d", strDitta, "@t", strTipork, "@a", nAnno, "@s", strSerie, "@n", lNumdoc}
        ds = New DataSet
        ' The LEFT JOINs keep the header even without a customer or document type, and COALESCE
        ' then gives '' and 'N'.
        ds.Tables.Add(EseguiConParametri("SELECT testmag.*, COALESCE(an_descr1, '') AS an_descr1, COALESCE(an_vuoti, 'N') AS an_vuoti, COALESCE(tb_hhgestvuoti, 'N') AS tb_hhgestvuoti FROM testmag" &
            " LEFT JOIN anagra ON anagra.codditt = testmag.codditt AND an_conto = tm_conto LEFT JOIN tabtpbf ON tabtpbf.codditt = testmag.codditt AND tb_codtpbf = tm_tipobf" &
            " WHERE testmag.codditt = @d AND tm_tipork = @t AND tm_anno = @a AND tm_serie = @s AND tm_numdoc = @n", p))
        ' Naming by index relies on the tables being added in this order.
        ds.Tables(0).TableName = "TESTMAG"
        ds.Tables.Add(EseguiConParametri("SELECT salhhvuo.*, COALESCE(ar_descr, '') AS ar_descr, COALESCE(ar_unmis, '') AS ar_unmis FROM salhhvuo" &
            " LEFT JOIN artico ON artico.codditt = salhhvuo.codditt AND ar_codart = sv_codart" &
            " WHERE salhhvuo.codditt = @d AND sv_tipork = @t AND sv_anno = @a AND sv_serie = @s AND sv_numdoc = @n ORDER BY sv_codart", p))
        ds.Tables(1).TableName = "SALHHVUO"
        ds.Tables.Add(EseguiConParametri("SELECT * FROM movhhvuo WHERE codditt = @d AND mvv_tipork = @t AND mvv_anno = @a AND mvv_serie = @s AND mvv_numdoc = @n ORDER BY mvv_progr", p))
        ds.Tables(2).TableName = "MOVHHVUO"
        Return True
    End Function

    ''' <summary>
    ''' Writes the changed balances (the balance net of the returns: what GetData reads back) and, per
    ''' article, the document's return as its only movement of type R.
    ''' </summary>
    Public Function Salva(ByVal strDitta As String, ByVal ds As DataSet) As Boolean
        ' With no header there is nothing to save, and the result is still True.
        If ds.Tables("TESTMAG").Rows.Count = 0 Then Return True
        Dim t As DataRow = ds.Tables("TESTMAG").Rows(0)
        ' Only rows with changed values are written; added or deleted rows are skipped.
        For Each r As DataRow In ds.Tables("SALHHVUO").Select("", "", DataViewRowState.ModifiedCurrent)
            ' @prec stores the previous balance net of the return: precedente 10 and reso 3 save
            ' 7.
            Dim p() As Object = {"@d", strDitta, "@t", t("tm_tipork"), "@a", t("tm_anno"), "@s", t("tm_serie"), "@n", t("tm_numdoc"), "@art", r("sv_codart"),
                                 "@prec", NTSCInt(r("sv_precedente")) - NTSCInt(r("sv_reso")), "@reso", NTSCInt(r("sv_reso")), "@saldo", NTSCInt(r("sv_saldo")), "@prz", NTSCDec(r("sv_prezzo")),
                                 "@conto", t("tm_conto"), "@data", Date.Today}
            EseguiConParametri("UPDATE salhhvuo SET sv_precedente = @prec, sv_reso = @reso, sv_saldo = @saldo, sv_prezzo = @prz WHERE codditt = @d AND sv_tipork = @t AND sv_anno = @a AND sv_serie = @s AND sv_numdoc = @n AND sv_codart = @art", p)
            ' Deleting the R movement first keeps at most one per article, so saving again
            ' replaces it instead of adding another.
            EseguiConParametri("DELETE FROM movhhvuo WHERE codditt = @d AND mvv_tipork = @t AND mvv_anno = @a AND mvv_serie = @s AND mvv_numdoc = @n AND mvv_codart = @art AND mvv_tipo = 'R'", p)
            ' A zero return leaves no R movement. The movement date is today, not the document
            ' date.
            If NTSCInt(r("sv_reso")) <> 0 Then EseguiConParametri("INSERT INTO movhhvuo (codditt, mvv_tipork, mvv_anno, mvv_serie, mvv_numdoc, mvv_datdoc, mvv_conto, mvv_codart, mvv_tipo, mvv_quant) VALUES (@d, @t, @a, @s, @n, @data, @conto, @art, 'R', @reso)", p)
        Next
        ' Clearing the modified state stops a second Salva from writing the same rows again.
        ds.Tables("SALHHVUO").AcceptChanges()
        Return True
    End Function
End Class
