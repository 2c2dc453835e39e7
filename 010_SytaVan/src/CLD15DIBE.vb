''' <summary>
''' Data layer of the general data TABHHDIBE, created by CLE15DIBE as "BD15DIBE": the company's rows with
''' the columns the form shows beside them (the licence fields xx_, filled by the entity, and the
''' descriptions xx_cod* of the document codes in TABHHTD), and the activation data of the host (ACTKEY)
''' and of this program (ACTKEY15), kept as property name/value rows by profile.
''' </summary>
Public Class CLD15DIBE
    Inherits CLD__BASE

    ''' <summary>The document-code columns checked against TABHHTD; each has its description in xx_cod*.</summary>
    Public Shared ReadOnly CodiciDocumento() As String = {"fiem", "firi", "ddtem", "ddtri", "corem", "nadem", "nacem", "nacri",
        "cp", "sp", "np", "bmi", "op", "of", "p", "ic", "it", "ip"}

    Public Overridable Function GetData(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
        If ds Is Nothing Then ds = New DataSet
        Dim strSQL As String = "SELECT tabhhdibe.*, '' AS xx_matricolabusiness, '' AS xx_partitaivabusiness, '' AS xx_utentibusiness," &
            " '' AS xx_versionebusiness, '' AS xx_matricola15gradi, '' AS xx_chiaveattivazione"
        For Each c As String In CodiciDocumento
            strSQL &= ", COALESCE((SELECT tb_deshhtd FROM tabhhtd WHERE tabhhtd.codditt = tabhhdibe.codditt AND tabhhtd.tb_codhhtd = tabhhdibe.tb_cod" & c & "), '') AS xx_cod" & c
        Next
        Dim dt As DataTable = EseguiConParametri(strSQL & " FROM tabhhdibe WHERE codditt = @ditta ORDER BY tb_coddibe", "@ditta", strDitta)
        dt.TableName = "TABHHDIBE"
        If ds.Tables.Contains(dt.TableName) Then ds.Tables.Remove(dt.TableName)
        ds.Tables.Add(dt)
        Return True
    End Function

    ''' <summary>The host's activation data (ACTKEY) and this program's (ACTKEY15) of the profile, as re_nomprop/re_valprop rows.</summary>
    Public Overridable Function GetActkey(ByVal strProfilo As String, ByVal strComputer As String, ByRef ds As DataSet) As Boolean
        If ds Is Nothing Then ds = New DataSet
        For Each strTab As String In {"ACTKEY", "ACTKEY15"}
            Dim dt As DataTable = EseguiConParametri("SELECT re_nomprop, re_valprop FROM " & strTab.ToLower & " WHERE re_profilo = @profilo", "@profilo", strProfilo)
            dt.TableName = strTab
            If ds.Tables.Contains(strTab) Then ds.Tables.Remove(strTab)
            ds.Tables.Add(dt)
        Next
        Return True
    End Function

    ''' <summary>Writes the serial number and the activation key typed on the form (row 0 of TABHHDIBE) to ACTKEY15.</summary>
    Public Overridable Function SalvaActkey(ByVal strProfilo As String, ByVal ds As DataSet) As Boolean
        If ds.Tables("TABHHDIBE").Rows.Count = 0 Then Return False
        Dim row As DataRow = ds.Tables("TABHHDIBE").Rows(0)
        For Each strProp As String In {"matricola15gradi", "chiaveattivazione"}
            EseguiConParametri("REPLACE INTO actkey15 (re_profilo, re_nomprop, re_valprop) VALUES (@profilo, @nome, @valore)",
                               "@profilo", strProfilo, "@nome", strProp, "@valore", NTSCStr(row("xx_" & strProp)))
        Next
        Return True
    End Function
End Class
