''' <summary>
''' The part's order data class, created in place of the host's CLDORGSOR: one field of a table, and the
''' articles a customer bought in its recent documents (the frequent ones).
''' </summary>
Public Class CLHORGSOR
    Inherits SytaVan.CLDORGSOR

    ''' <summary>The field of the company's row of the table that strWhere selects; "" when none or empty.</summary>
    Public Overridable Function GetCampoTabella(ByVal strDitta As String, ByVal strTabella As String, ByVal strCampo As String, ByVal strWhere As String) As Object
        Dim ds As DataSet = Nothing
        LeggiTabellaSemplice(strDitta, strTabella, ds, False, strWhere)
        If ds.Tables(0).Rows.Count = 0 OrElse ds.Tables(0).Rows(0)(strCampo) Is DBNull.Value Then Return ""
        Return ds.Tables(0).Rows(0)(strCampo)
    End Function

    ''' <summary>
    ''' The articles of the account's last nDocumenti documents (types Like strTipork, to the destination
    ''' nCoddest, -1 any) of the nGiorni days up to dtDatdoc, one row each (fr_codart, fr_descr), with the
    ''' quantities to order (fr_qtaric, fr_qtariccolli) at 0 and the row type fr_stasino "S".
    ''' </summary>
    Public Overridable Function FrequentiApri(ByVal strDitta As String, ByVal lConto As Integer, ByVal nCoddest As Integer, ByVal dtDatdoc As Date, ByVal nGiorni As Short, ByVal nDocumenti As Short, ByVal strTipork As String, ByRef ds As DataSet) As Boolean
        Dim dt As DataTable = EseguiConParametri("SELECT mm_codart AS fr_codart, MAX(ar_descr) AS fr_descr, CAST(0 AS DECIMAL(18,3)) AS fr_qtaric, CAST(0 AS DECIMAL(18,3)) AS fr_qtariccolli, 'S' AS fr_stasino" &
            " FROM (SELECT codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc FROM testmag WHERE codditt = @d AND tm_conto = @c AND (@dest < 0 OR tm_coddest = @dest)" &
            " AND tm_tipork REGEXP @t AND tm_datdoc BETWEEN @dal AND @al ORDER BY tm_datdoc DESC, tm_numdoc DESC LIMIT @n) d" &
            " JOIN movmag ON movmag.codditt = d.codditt AND mm_tipork = d.tm_tipork AND mm_anno = d.tm_anno AND mm_serie = d.tm_serie AND mm_numdoc = d.tm_numdoc" &
            " LEFT JOIN artico ON artico.codditt = d.codditt AND ar_codart = mm_codart WHERE mm_codart <> '' GROUP BY mm_codart ORDER BY mm_codart",
            "@d", strDitta, "@c", lConto, "@dest", nCoddest, "@t", "^" & strTipork & "$", "@dal", dtDatdoc.Date.AddDays(-nGiorni), "@al", dtDatdoc.Date.AddDays(1).AddSeconds(-1), "@n", CInt(nDocumenti))
        dt.TableName = "FREQUENTI"
        ds = New DataSet
        ds.Tables.Add(dt)
        Return True
    End Function
End Class
