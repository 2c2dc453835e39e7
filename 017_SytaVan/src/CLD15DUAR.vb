''' <summary>
''' Data layer of the article duplication: the article with its bill-of-materials tree
''' (table DUPARTICO) and the copy of a bill of materials under a new code.
''' </summary>
Public Class CLD15DUAR
    Inherits CLD__BASE

    ''' <summary>
    ''' Fills table DUPARTICO of ds with the article and, level by level (xx_livello), the components
    ''' of its bill of materials, with the new_ columns blank. Empty for a blank code.
    ''' </summary>
    Public Overridable Function ApriTabella(ByVal strDitta As String, ByVal strCodart As String, ByRef ds As DataSet) As Boolean
        If ds Is Nothing Then ds = New DataSet
        Dim dt As New DataTable("DUPARTICO")
        For Each c As String In {"ar_codart", "ar_descr", "ar_desint", "ar_coddb", "new_codart", "new_descr", "new_desint", "new_coddb"}
            dt.Columns.Add(c, GetType(String)).DefaultValue = ""
        Next
        dt.Columns.Add("xx_livello", GetType(Integer)).DefaultValue = 0
        dt.Columns.Add("ar_hhannata", GetType(Integer)).DefaultValue = 0
        dt.Columns.Add("new_hhannata", GetType(Integer)).DefaultValue = 0
        If strCodart.Trim <> "" Then AggiungiArticolo(strDitta, strCodart, 0, dt, New List(Of String))
        If ds.Tables.Contains("DUPARTICO") Then ds.Tables.Remove("DUPARTICO")
        ds.Tables.Add(dt)
        ds.AcceptChanges()
        Return True
    End Function

    Private Sub AggiungiArticolo(ByVal strDitta As String, ByVal strCodart As String, ByVal nLivello As Integer, ByVal dt As DataTable, ByVal lPercorso As List(Of String))
        Dim art As DataTable = EseguiConParametri("SELECT * FROM artico WHERE codditt = @d AND ar_codart = @c", "@d", strDitta, "@c", strCodart)
        If art.Rows.Count = 0 OrElse lPercorso.Contains(strCodart) Then Return
        Dim a As DataRow = art.Rows(0)
        Dim r As DataRow = dt.NewRow
        r("xx_livello") = nLivello
        For Each c As String In {"codart", "descr", "desint", "coddb", "hhannata"}
            r("ar_" & c) = a("ar_" & c)
        Next
        dt.Rows.Add(r)
        If NTSCStr(a("ar_coddb")) = "" Then Return
        lPercorso.Add(strCodart)
        For Each m As DataRow In EseguiConParametri("SELECT md_codfigli FROM movdis WHERE codditt = @d AND md_coddb = @db ORDER BY md_riga", "@d", strDitta, "@db", a("ar_coddb")).Rows
            AggiungiArticolo(strDitta, NTSCStr(m("md_codfigli")), nLivello + 1, dt, lPercorso)
        Next
        lPercorso.Remove(strCodart)
    End Sub

    ''' <summary>
    ''' Copies the bill of materials strOldDb (DISTBAS and its MOVDIS lines) to strNewDb, unless that
    ''' already exists; a component that dt gives a new code takes it in the copy.
    ''' </summary>
    Public Overridable Function RecordDuplicaDiba(ByVal strDitta As String, ByVal strOldDb As String, ByVal strNewDb As String, ByVal dt As DataTable) As Boolean
        If strOldDb = "" Then Return False
        If EseguiConParametri("SELECT db_coddb FROM distbas WHERE codditt = @d AND db_coddb = @n", "@d", strDitta, "@n", strNewDb).Rows.Count > 0 Then Return True
        EseguiConParametri("INSERT INTO distbas (codditt, db_coddb) SELECT codditt, @n FROM distbas WHERE codditt = @d AND db_coddb = @o", "@d", strDitta, "@n", strNewDb, "@o", strOldDb)
        For Each m As DataRow In EseguiConParametri("SELECT md_riga, md_codfigli, md_quant FROM movdis WHERE codditt = @d AND md_coddb = @o", "@d", strDitta, "@o", strOldDb).Rows
            Dim strFiglio As String = NTSCStr(m("md_codfigli"))
            For Each r As DataRow In dt.Rows
                If NTSCStr(r("ar_codart")) = strFiglio AndAlso NTSCStr(r("new_codart")) <> "" Then
                    strFiglio = NTSCStr(r("new_codart"))
                    Exit For
                End If
            Next
            EseguiConParametri("INSERT INTO movdis (codditt, md_coddb, md_riga, md_codfigli, md_quant) VALUES (@d, @n, @r, @f, @q)", "@d", strDitta, "@n", strNewDb, "@r", m("md_riga"), "@f", strFiglio, "@q", m("md_quant"))
        Next
        Return True
    End Function

    ''' <summary>The description and the second description of a grape variety (TABHHVI); False when it does not exist.</summary>
    Public Overridable Function LeggiVitigno(ByVal strDitta As String, ByVal nCodviti As Short, ByVal nPar As Integer, ByRef strDescr As String, ByRef strDescr2 As String) As Boolean
        Dim dt As DataTable = EseguiConParametri("SELECT tb_deshhvi, tb_descr2 FROM tabhhvi WHERE codditt = @d AND tb_codhhvi = @c", "@d", strDitta, "@c", nCodviti)
        If dt.Rows.Count = 0 Then Return False
        strDescr = NTSCStr(dt.Rows(0)("tb_deshhvi"))
        strDescr2 = NTSCStr(dt.Rows(0)("tb_descr2"))
        Return True
    End Function

    ''' <summary>The members' invoices: this program keeps none, so none are read.</summary>
    Public Overridable Function LeggeFatture(ByVal strDitta As String, ByVal nAnno As Integer, ByVal strAcconto As String, ByVal nDaSocio As Integer, ByVal nASocio As Integer, ByRef ds As DataSet) As Boolean
        Return False
    End Function
End Class
