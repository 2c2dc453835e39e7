''' <summary>
''' Data layer of the cellar-movement parameters TABHHPAMC: the company's rows with, in the xx_
''' columns, the names of their articles (ARTICO), warehouse reasons (TABCAUM) and document types
''' (TABTPBF); the xx_ columns are shown and not saved.
''' </summary>
Public Class CLD15PAMC
    Inherits CLD__BASE

    Public Overridable Function GetData(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
        If Not LeggiTabellaSemplice(strDitta, "TABHHPAMC", ds) Then Return False
        Dim dt As DataTable = ds.Tables("TABHHPAMC")
        For Each col As DataColumn In dt.Columns.Cast(Of DataColumn).ToList
            Dim strTabella As String = ""
            If col.ColumnName.StartsWith("pmc_tipobf") Then
                strTabella = "TABTPBF"
            ElseIf col.ColumnName.Contains("causale") OrElse col.ColumnName = "pmc_acquisto" OrElse col.ColumnName = "pmc_pigiatura" Then
                strTabella = "TABCAUM"
            ElseIf col.ColumnName.EndsWith("cod") OrElse col.ColumnName = "pmc_codart" Then
                strTabella = "ARTICO"
            End If
            If strTabella = "" Then Continue For
            Dim strXx As String = col.ColumnName.Replace("pmc_", "xx_")
            dt.Columns.Add(strXx, GetType(String)).DefaultValue = ""
            For Each dr As DataRow In dt.Rows
                Dim strDescr As String = ""
                If NTSCStr(dr(col)).Trim <> "" AndAlso NTSCStr(dr(col)) <> "0" Then ValCodiceDb(NTSCStr(dr(col)), strDitta, strTabella, If(strTabella = "ARTICO", "S", "N"), strDescr)
                dr(strXx) = strDescr
            Next
        Next
        dt.AcceptChanges()
        Return True
    End Function
End Class
