''' <summary>
''' The deferred invoicing's entity as this part overrides it (the host creates it in place of its
''' CLEVEFADI): with a loading list chosen, only the delivery notes of that list's orders are invoiced.
''' </summary>
Public Class CLFVEFADI
    Inherits CLEVEFADI

    ''' <summary>The loading list (number and year) the run is limited to; 0: none.</summary>
    Public DistintaCarico As Integer
    Public AnnoDistintaCarico As Integer

    ''' <summary>True when the loading list nDist of the year nAnno exists (0: no list), with its date and comment in strDescr.</summary>
    Public Function DistintaCarico_ValidatedAndChanged(ByVal nDist As Integer, ByVal nAnno As Integer, ByRef strDescr As String) As Boolean
        strDescr = ""
        If nDist = 0 Then Return True
        Dim dt As DataTable = CLD__BASE.EseguiConParametri("SELECT tb_datadist, tb_commento FROM tabhhdc WHERE codditt = @d AND tb_coddist = @n AND tb_annodist = @a", "@d", strDittaCorrente, "@n", nDist, "@a", nAnno)
        If dt.Rows.Count = 0 Then Return False
        strDescr = (NTSCDate(dt.Rows(0)("tb_datadist")).ToString("dd/MM/yyyy") & " " & NTSCStr(dt.Rows(0)("tb_commento"))).Trim
        Return True
    End Function

    ''' <summary>The notes of the base selection whose rows come from orders of the loading list.</summary>
    Public Overrides Function SelezionaDocumenti(ByVal strDitta As String, ByVal nAnno As Integer) As DataTable
        Dim dt As DataTable = MyBase.SelezionaDocumenti(strDitta, nAnno)
        If DistintaCarico <= 0 Then Return dt
        Dim dtDist As DataTable = CLD__BASE.EseguiConParametri("SELECT DISTINCT m.mm_tipork, m.mm_anno, m.mm_serie, m.mm_numdoc FROM movmag m INNER JOIN testord o ON o.codditt = m.codditt AND o.td_tipork = m.mm_ortipo AND o.td_anno = m.mm_oranno AND o.td_serie = m.mm_orserie AND o.td_numord = m.mm_ornum WHERE m.codditt = @d AND o.td_hhprogdis = @n AND o.td_hhannodis = @a", "@d", strDitta, "@n", DistintaCarico, "@a", AnnoDistintaCarico)
        For Each r As DataRow In dt.Select()
            If dtDist.Select(String.Format("mm_tipork = '{0}' AND mm_anno = {1} AND mm_serie = '{2}' AND mm_numdoc = {3}", r("tm_tipork"), r("tm_anno"), r("tm_serie"), r("tm_numdoc"))).Length = 0 Then r.Delete()
        Next
        dt.AcceptChanges()
        Return dt
    End Function
End Class
