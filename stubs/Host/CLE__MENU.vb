' Stand-in for the host's menu object CLE__MENU: the application, settings, lookups, instance ids of
' the work tables (TT...), opening a form by class name (RunChild) and the report engine (ReportPE*).
Imports System.IO

Public Class CLE__MENU
    Public App As CLE__APP
    Public oCleComm As Object = New CLELBMENU
    Private ReadOnly oCld As New CLD__BASE

    Public Sub New(ByVal oApp As CLE__APP)
        App = oApp
        oCld.Init(App)
        CType(oCleComm, CLELBMENU).oApp = App
    End Sub

    Public Function GetSettingBus(ByVal strProg As String, ByVal strSezione As String, ByVal strSottosez As String, ByVal strChiave As String, ByVal strDefault As String, ByVal strPar1 As String, ByVal strPar2 As String) As String
        Return oCld.GetSettingBus(strProg, strSezione, strSottosez, strChiave, strDefault, strPar1, strPar2)
    End Function

    Public Function GetSettingBusDitt(ByVal strDitta As String, ByVal strProg As String, ByVal strSezione As String, ByVal strSottosez As String, ByVal strChiave As String, ByVal strDefault As String, ByVal strPar1 As String, ByVal strPar2 As String) As String
        Return oCld.GetSettingBusDitt(strDitta, strProg, strSezione, strSottosez, strChiave, strDefault, strPar1, strPar2)
    End Function

    Public Function SaveSettingBus(ByVal strProg As String, ByVal strSezione As String, ByVal strSottosez As String, ByVal strChiave As String, ByVal strValore As String, ByVal strPar1 As String, ByVal strPar2 As String, ByVal strPar3 As String) As Boolean
        Return oCld.SaveSettingBus(strProg, strSezione, strSottosez, strChiave, strValore, strPar1, strPar2, strPar3)
    End Function

    Public Function SaveSettingBus(ByVal strProg As String, ByVal strSezione As String, ByVal strSottosez As String, ByVal strChiave As String, ByVal strValore As String, ByVal strPar1 As String, ByVal bPar1 As Boolean, ByVal bPar2 As Boolean, ByVal bPar3 As Boolean) As Boolean
        Return SaveSettingBus(strProg, strSezione, strSottosez, strChiave, strValore, strPar1, "", "")
    End Function

    Public Function ValCodiceDb(ByVal strCodice As String, ByVal strDitta As String, ByVal strTabella As String, ByVal strTipo As String, Optional ByRef strDescr As String = "", Optional ByRef dtOut As DataTable = Nothing, Optional ByVal strPar1 As String = "", Optional ByVal strPar2 As String = "", Optional ByVal strPar3 As String = "") As Boolean
        Return oCld.ValCodiceDb(strCodice, strDitta, strTabella, strTipo, strDescr, dtOut, strPar1, strPar2, strPar3)
    End Function

    Public Function LeggiTabellaSemplice(ByVal strDitta As String, ByVal strTabella As String, ByRef ds As DataSet) As Boolean
        Return oCld.LeggiTabellaSemplice(strDitta, strTabella, ds)
    End Function

    ''' <summary>A new instance id for a work table's rows (kept in hostinstid).</summary>
    Public Function GetTblInstId(ByVal strTabella As String, Optional ByVal bDbAzienda As Boolean = True) As Integer
        Using c = CLD__BASE.NuovaConnessione()
            Using cmd As New MySqlConnector.MySqlCommand("INSERT INTO hostinstid (tabella) VALUES (@t); SELECT LAST_INSERT_ID();", c)
                cmd.Parameters.AddWithValue("@t", strTabella)
                Return CInt(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    ''' <summary>Empties a work table of the rows of an instance id.</summary>
    Public Function ResetTblInstId(ByVal strTabella As String, ByVal bDbAzienda As Boolean, ByVal lInstId As Integer) As Boolean
        CLD__BASE.EseguiConParametri("DELETE FROM " & strTabella.ToLower & " WHERE instid = @i", "@i", lInstId)
        Return True
    End Function

    ''' <summary>
    ''' Opens the form of the class named (or its override FRO..., where a part has one), as the host
    ''' does: Init(menu, parameters, company), then Show. Returns the form, or Nothing.
    ''' </summary>
    Public Function ApriForm(ByVal strClasse As String, ByVal strDitta As String, Optional ByVal oParam As CLE__CLDP = Nothing) As Form
        Dim t As Type = Nothing
        If strClasse.StartsWith("FRM", StringComparison.OrdinalIgnoreCase) Then t = NTSTrovaTipo("FRO" & strClasse.Substring(3))
        If t Is Nothing Then t = NTSTrovaTipo(strClasse)
        If t Is Nothing Then
            App.MsgBoxErr("Programma " & strClasse & " non trovato")
            Return Nothing
        End If
        Dim f As Form = CType(Activator.CreateInstance(t), Form)
        Dim ok As Object = CallByName(f, "Init", CallType.Method, Me, If(oParam, New CLE__CLDP), If(strDitta = "", App.Ditta, strDitta))
        If ok IsNot Nothing AndAlso TypeOf ok Is Boolean AndAlso Not CBool(ok) Then
            f.Dispose()
            Return Nothing
        End If
        Return f
    End Function

    Public Function RunChild(ByVal strProg As String, ByVal strClasse As String, ByVal strTitolo As String, ByVal strDitta As String, ByVal strPar1 As String, ByVal strPar2 As String, ByVal oPar As Object, ByVal strParam As String, ByVal bModale As Boolean, ByVal bPar As Boolean) As Object
        ' The caller's parameters (oPar) go to the program, with strParam in them.
        Dim p As CLE__CLDP = If(TryCast(oPar, CLE__CLDP), New CLE__CLDP)
        If strParam <> "" OrElse oPar Is Nothing Then p.strParam = strParam
        Dim f As Form = ApriForm(strClasse.Replace("CLS", "FRM"), strDitta, p)
        If f Is Nothing Then Return Nothing
        If bModale Then f.ShowDialog() Else f.Show()
        Return f
    End Function

    ''' <summary>In a test's automatic mode, what the user does in the next zoom forms of RunZoomNet, once each is shown (none: it is closed).</summary>
    Public Shared ReadOnly AzioniZoomNet As New Queue(Of Action(Of Form))

    ''' <summary>
    ''' Opens a part's zoom form (strForm) as the host's zoom does: Init(menu, zoom, parameters, company),
    ''' then modal; the choice is left in the parameters (a CLE__CLDP). False when the form is not there.
    ''' </summary>
    Public Function RunZoomNet(ByVal strDll As String, ByVal strForm As String, ByVal strPar As String, ByVal strEntity As String, ByVal strZoom As String, ByVal strDitta As String, ByRef oParam As Object) As Boolean
        Dim t As Type = NTSTrovaTipo(strForm)
        If t Is Nothing Then Throw New NTSException("Programma " & strForm & " non trovato")
        Using f As Form = CType(Activator.CreateInstance(t), Form)
            If Not CBool(CallByName(f, "Init", CallType.Method, Me, strZoom, oParam, strDitta)) Then Return False
            If NTSMessaggi.Automatico Then AddHandler f.Shown, Sub() If AzioniZoomNet.Count > 0 Then AzioniZoomNet.Dequeue()(f) Else f.Close()
            f.ShowDialog()
        End Using
        Return True
    End Function

    ' ---- Report engine stand-in ----------------------------------------------------------------

    Private Class Rapporto
        Public Nome As String
        Public Destinazione As Integer
        Public Formula As String = ""
        Public Tabella As String = ""
        Public Ditta As String = ""
        Public ReadOnly Formule As New List(Of KeyValuePair(Of String, String))
    End Class
    Private ReadOnly Rapporti As New Dictionary(Of Integer, Rapporto)
    Private ultimoRapporto As Integer = 0

    ''' <summary>The files the report stand-in wrote, the last one last.</summary>
    Public ReadOnly ReportScritti As New List(Of String)

    ''' <summary>
    ''' Opens the report(s) of a program: an array (23, n) whose entries 1..n hold the report handle,
    ''' the report file, its own selection formula, then ten formula names and their ten values (none);
    ''' entry 0 is a placeholder the PE calls ignore.
    ''' </summary>
    Public Function ReportPEInit(ByVal strDitta As String, ByVal oForm As Object, ByVal strProg As String, ByVal strReports As String, ByVal strPar As String, ByVal nPar As Integer, ByVal nDestin As Integer, ByVal strRpt As String, ByVal bPar1 As Boolean, ByVal strTitolo As String, Optional ByVal bPar2 As Boolean = False) As Object
        Dim a(22, 1) As Object
        For i As Integer = 1 To 22
            a(i, 0) = "" : a(i, 1) = ""
        Next
        a(0, 0) = 0
        ultimoRapporto += 1
        ' A report with no selection prints its program's table (BS15HHAL: TABHHAL, BS15PAMC: TABHHPAMC) for the company.
        Rapporti(ultimoRapporto) = New Rapporto With {.Nome = strRpt, .Destinazione = nDestin, .Tabella = "tab" & Mid(strProg, 5).ToLower, .Ditta = strDitta}
        a(0, 1) = ultimoRapporto : a(1, 1) = strRpt
        Return a
    End Function

    Public Function PESetSelectionFormula(ByVal nHandle As Integer, ByVal strFormula As String) As Integer
        If Rapporti.ContainsKey(nHandle) Then Rapporti(nHandle).Formula = strFormula
        Return 0
    End Function

    Public Function PESetFormula(ByVal nHandle As Integer, ByVal strNome As String, ByVal strValore As String) As Boolean
        If Rapporti.ContainsKey(nHandle) Then Rapporti(nHandle).Formule.Add(New KeyValuePair(Of String, String)(strNome, strValore))
        Return True
    End Function

    ''' <summary>
    ''' Runs a report: writes a text file (report folder, report name .txt) with the selection formula,
    ''' the formulas and the rows the selection picks on its first table (with no selection, the rows of
    ''' the program's table for the company); preview (0) also shows it.
    ''' </summary>
    Public Function ReportPEVai(ByVal nHandle As Integer) As Integer
        If Not Rapporti.ContainsKey(nHandle) Then Return 0
        Dim r As Rapporto = Rapporti(nHandle)
        Rapporti.Remove(nHandle)
        Dim sb As New Text.StringBuilder
        sb.AppendLine("Report: " & r.Nome)
        sb.AppendLine("Selezione: " & r.Formula)
        For Each f In r.Formule
            sb.AppendLine("Formula " & f.Key & " = " & f.Value)
        Next
        Dim sql As String = ""
        Dim dt As DataTable = Nothing
        If ReportSql(r.Formula, sql) Then
            dt = oCld.OpenRecordset(sql)
        ElseIf r.Formula.Trim = "" Then
            For Each t As String In {r.Tabella, "tabhh" & r.Tabella.Substring(3)}
                If CLD__BASE.ColonneDb(t).Select("nome = 'codditt'").Length = 0 Then Continue For
                dt = CLD__BASE.EseguiConParametri("SELECT * FROM " & t & " WHERE codditt = @d", "@d", r.Ditta)
                Exit For
            Next
        End If
        If dt IsNot Nothing Then
            sb.AppendLine("Righe: " & dt.Rows.Count)
            sb.AppendLine(String.Join(vbTab, dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
            For Each row As DataRow In dt.Rows
                sb.AppendLine(String.Join(vbTab, row.ItemArray.Select(Function(v) NTSCStr(v))))
            Next
        End If
        Dim file As String = Path.Combine(App.RptDir, Path.GetFileNameWithoutExtension(r.Nome) & ".txt")
        IO.File.WriteAllText(file, sb.ToString)
        ReportScritti.Add(file)
        If r.Destinazione = 0 AndAlso Not NTSMessaggi.Automatico Then
            Dim f As New Form With {.Text = "Anteprima " & r.Nome, .Size = New System.Drawing.Size(800, 500)}
            f.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill, .Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 9), .Text = sb.ToString})
            f.Show()
        End If
        Return 1
    End Function

    ''' <summary>
    ''' The SQL of a selection formula: {TABLE.col} becomes TABLE.col, Date(y,m,d) a date literal, IN a TO b a range; the
    ''' rows come from the first table named. False when the formula names no table.
    ''' </summary>
    Public Shared Function ReportSql(ByVal strFormula As String, ByRef strSQL As String) As Boolean
        Dim m = Text.RegularExpressions.Regex.Match(strFormula, "\{(\w+)\.\w+\}")
        If Not m.Success Then Return False
        Dim w As String = Text.RegularExpressions.Regex.Replace(strFormula, "\{(\w+)\.(\w+)\}", "$1.$2")
        w = Text.RegularExpressions.Regex.Replace(w, "Date\s*\(\s*(\d+)\s*,\s*(\d+)\s*,\s*(\d+)\s*\)", Function(d) "'" & New Date(CInt(d.Groups(1).Value), CInt(d.Groups(2).Value), CInt(d.Groups(3).Value)).ToString("yyyy-MM-dd") & "'")
        w = w.Replace("<>", "!=")
        w = Text.RegularExpressions.Regex.Replace(w, "\bIN\s+(\S+)\s+TO\s+(\S+)", "BETWEEN $1 AND $2", Text.RegularExpressions.RegexOptions.IgnoreCase)
        w = Text.RegularExpressions.Regex.Replace(w, "\bIN\s*\[([^\]]*)\]", "IN ($1)", Text.RegularExpressions.RegexOptions.IgnoreCase)
        ' The other tables named are joined to the first on its key: the column of the same name, or of the
        ' same name after the prefix (ANAGRA.an_conto: TABHHVISO.vs_conto).
        Dim da As String = m.Groups(1).Value.ToLower
        Dim chiave = CLD__BASE.ColonneDb(da).Select("chiave = 'PRI'").Select(Function(r) CStr(r("nome"))).ToList
        For Each t As String In Text.RegularExpressions.Regex.Matches(strFormula, "\{(\w+)\.\w+\}").Cast(Of Text.RegularExpressions.Match).Select(Function(x) x.Groups(1).Value.ToLower).Distinct.Where(Function(x) x <> m.Groups(1).Value.ToLower)
            Dim cols = CLD__BASE.ColonneDb(t).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("nome"))).ToList
            Dim cond As New List(Of String)
            For Each k As String In chiave
                Dim c As String = If(cols.Contains(k), k, cols.FirstOrDefault(Function(x) k.Contains("_") AndAlso x.Contains("_") AndAlso x.Substring(x.IndexOf("_"c)) = k.Substring(k.IndexOf("_"c))))
                If c IsNot Nothing Then cond.Add(m.Groups(1).Value.ToLower & "." & k & " = " & t & "." & c)
            Next
            da &= " JOIN " & t & If(cond.Count = 0, "", " ON " & String.Join(" AND ", cond))
        Next
        strSQL = "SELECT * FROM " & da & " WHERE " & w
        Return True
    End Function

    ''' <summary>The printer set-up: the printer dialog.</summary>
    Public Sub ReportImposta(ByVal oForm As Object)
        If NTSMessaggi.Automatico Then
            NTSMessaggi.Mostrati.Add("ReportImposta")
            Return
        End If
        Using d As New PrintDialog With {.UseEXDialog = True}
            d.ShowDialog()
        End Using
    End Sub
End Class
