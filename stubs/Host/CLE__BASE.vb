' Stand-in for the host's entity base class CLE__BASE: it creates the data class named in strNomeDal,
' reads its table into the form's DataSet, dispatches the column checks (BeforeColUpdate_<column>,
' AfterColUpdate_<column>), writes the changes back, restores rows and keeps a log.
Imports System.IO
Imports System.Reflection

''' <summary>The host's root of the entities: the event an entity raises to its form.</summary>
Public Class CLE__BASN
    Public Event RemoteEvent As NTSEventHandler
    ''' <summary>The plant the user works for (the host's multi-plant option, off here).</summary>
    Public dtoGestStab As New DTOGESTSTAB
    Public strDittaCorrente As String = ""

    Public Sub ThrowRemoteEvent(ByVal e As NTSEventArgs)
        RaiseEvent RemoteEvent(Me, e)
    End Sub
End Class

''' <summary>The host's plant settings: whether plants are managed and the user's plant.</summary>
Public Class DTOGESTSTAB
    Public bGestStab As Boolean
    Public nCodStab As Integer
End Class

Public Class CLE__BASE
    Inherits CLE__BASN

    Public oApp As CLE__APP
    Public oScript As INT__SCRIPT
    Public oCleComm As Object
    Public ocldBase As CLD__BASE
    Public strNomeDal As String = "BD__BASE"
    Public strNomeTabella As String = ""
    Public dsShared As DataSet
    Public bHasChanges As Boolean = False
    Public strPrevCelValue As String = ""
    Public strActLog As String = "0"
    Public strActLogProg As String = ""
    Public strActLogNomOggLog As String = ""
    Public strActLogDesLog As String = ""
    Protected strLogFile As String = ""
    Protected swLog As StreamWriter
    Protected bLogErrori As Boolean

    Public Overridable Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bRemoting As Boolean, ByVal strRemoteServer As String, ByVal strRemotePort As String) As Boolean
        oApp = App
        oScript = oScriptEngine
        oCleComm = oCleLbmenu
        strNomeTabella = strTabella
        Dim o As Object = Nothing
        Dim strErr As String = ""
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, strNomeDal, strNomeDal, o, strErr) Then
            Throw New NTSException("ERRORE in fase di creazione Entity:" & vbCrLf & strErr)
        End If
        ocldBase = CType(o, CLD__BASE)
        ocldBase.Init(oApp)
        If strDittaCorrente = "" Then strDittaCorrente = oApp.Ditta
        Return True
    End Function

    ''' <summary>The short form of Init the forms call: the full one (an entity's override) with no remoting.</summary>
    Public Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String) As Boolean
        Return Init(App, oScriptEngine, oCleLbmenu, strTabella, False, "", "")
    End Function

    ''' <summary>Reads the table of the company into ds, with its defaults and the column checks attached.</summary>
    Public Overridable Function Apri(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
        Try
            strDittaCorrente = strDitta
            If Not ocldBase.LeggiTabellaSemplice(strDitta, strNomeTabella, ds) Then Return False
            ocldBase.SetTableDefaultValueFromDB(strNomeTabella, ds)
            SetDefaultValue(ds)
            dsShared = ds
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanging, AddressOf BeforeColUpdate
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanged, AddressOf AfterColUpdate
            dsShared.AcceptChanges()
            bHasChanges = False
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    Public Overridable Sub SetDefaultValue(ByRef ds As DataSet)
        If ds.Tables.Contains(strNomeTabella) AndAlso ds.Tables(strNomeTabella).Columns.Contains("codditt") Then
            ds.Tables(strNomeTabella).Columns("codditt").DefaultValue = strDittaCorrente
        End If
    End Sub

    ''' <summary>Checks the value against the column: a text no longer than the column allows.</summary>
    Public Overridable Function CheckCellaShort(ByVal e As DataColumnChangeEventArgs, ByRef strErr As String) As Boolean
        Return CLN__STD.CheckCellaShort(e, strErr)
    End Function

    Public Overridable Sub BeforeColUpdate(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strErr As String = ""
        Try
            If ValoriUguali(NTSCStr(e.ProposedValue), NTSCStr(e.Row(e.Column.ColumnName)), e) Then
                strPrevCelValue &= e.Column.ColumnName.ToUpper & ";"
                Exit Sub
            End If
            If Not CheckCellaShort(e, strErr) Then Throw New NTSException(strErr)
            Dim m As MethodInfo = Me.GetType.GetMethod("BeforeColUpdate_" & e.Column.ColumnName.ToLower)
            If m IsNot Nothing Then m.Invoke(Me, New Object() {sender, e})
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub AfterColUpdate(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Try
            Dim t As String = e.Column.ColumnName.ToUpper & ";"
            If strPrevCelValue.IndexOf(t) > -1 Then
                strPrevCelValue = strPrevCelValue.Remove(strPrevCelValue.IndexOf(t), t.Length)
                Exit Sub
            End If
            bHasChanges = True
            ThrowRemoteEvent(New NTSEventArgs("GRIAGG", e.Column.Table.TableName & "§" & e.Column.ColumnName))
            Dim m As MethodInfo = Me.GetType.GetMethod("AfterColUpdate_" & e.Column.ColumnName.ToLower)
            If m IsNot Nothing Then m.Invoke(Me, New Object() {sender, e})
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Function TestPreSalva() As Boolean
        Return True
    End Function

    ''' <summary>The host's error handling, as the entity's own member.</summary>
    Public Function GestErr(ByVal ex As Object, ByRef oForm As Object, Optional ByVal strInfo As String = "", Optional ByVal bMostra As Boolean = True) As String
        Return CLN__STD.GestErr(ex, oForm, strInfo, bMostra)
    End Function

    ''' <summary>The optional modules the company is licensed for (a bit each): none here.</summary>
    Public Function ModuliDittaDitt(ByVal strDitta As String) As Integer
        Return 0
    End Function

    ''' <summary>Writes the table's changes to the database (after TestPreSalva, unless deleting).</summary>
    Public Overridable Function Salva(ByVal bDelete As Boolean) As Boolean
        Try
            If Not bDelete AndAlso Not TestPreSalva() Then Return False
            If Not ocldBase.ScriviTabellaSemplice(strDittaCorrente, strNomeTabella, dsShared.Tables(strNomeTabella), strActLogProg, strActLogNomOggLog, strActLogDesLog) Then Return False
            bHasChanges = False
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    ''' <summary>Puts back the row at nRow of the table's view filtered by strFilter; a new row goes away.</summary>
    Public Overridable Function Ripristina(ByVal nRow As Integer, ByVal strFilter As String) As Boolean
        Try
            ' A row only added, still pending in the view the form is bound to (the table's own view), goes away.
            Dim dvForm As DataView = dsShared.Tables(strNomeTabella).DefaultView
            If nRow >= 0 AndAlso nRow < dvForm.Count AndAlso dvForm(nRow).IsNew Then dvForm(nRow).CancelEdit()
            Dim dv As New DataView(dsShared.Tables(strNomeTabella), strFilter, "", DataViewRowState.CurrentRows)
            If nRow >= 0 AndAlso nRow < dv.Count Then
                ' The row view a form's controls are bound to (the table's own view) leaves its edit too.
                For Each v As DataRowView In dsShared.Tables(strNomeTabella).DefaultView
                    If v.IsEdit AndAlso v.Row Is dv(nRow).Row Then v.CancelEdit()
                Next
                dv(nRow).CancelEdit()
                ' An unchanged row is marked modified so that rolling it back tells its views and bound controls.
                If nRow < dv.Count AndAlso dv(nRow).Row.RowState = DataRowState.Unchanged Then dv(nRow).Row.SetModified()
                If nRow < dv.Count Then dv(nRow).Row.RejectChanges()
            End If
            bHasChanges = False
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    ''' <summary>Adds a new row, with the columns' defaults, to the table.</summary>
    Public Overridable Sub Nuovo()
        dsShared.Tables(strNomeTabella).Rows.Add(dsShared.Tables(strNomeTabella).NewRow)
        bHasChanges = True
    End Sub

    Public Overridable Function RecordIsChanged() As Boolean
        If bHasChanges Then Return True
        If dsShared Is Nothing OrElse Not dsShared.Tables.Contains(strNomeTabella) Then Return False
        Dim dt As DataTable = dsShared.Tables(strNomeTabella).GetChanges
        If dt Is Nothing Then Return False
        ' A row whose values were only written back as they were (a bound box left unchanged) is no change.
        Return dt.Rows.Cast(Of DataRow).Any(Function(r) r.RowState <> DataRowState.Modified OrElse dt.Columns.Cast(Of DataColumn).Any(Function(c) Not Equals(r(c, DataRowVersion.Original), r(c))))
    End Function

    ''' <summary>Opens a log file (under the application's Asc folder) with a title line.</summary>
    Public Overridable Function LogStart(ByVal strNome As String, ByVal strTitolo As String) As Boolean
        LogStop()
        strLogFile = Path.Combine(oApp.AscDir, strNome & ".log")
        swLog = New StreamWriter(strLogFile, False)
        bLogErrori = False
        swLog.WriteLine(strTitolo)
        Return True
    End Function

    Public Overridable Sub LogWrite(ByVal strTesto As String, Optional ByVal bErrore As Boolean = False)
        If swLog Is Nothing Then Return
        If bErrore Then bLogErrori = True
        swLog.WriteLine(Now.ToString("dd/MM/yyyy HH:mm:ss") & " " & strTesto)
    End Sub

    Public Overridable Sub LogStop()
        If swLog Is Nothing Then Return
        swLog.Close()
        swLog = Nothing
    End Sub

    ''' <summary>True when an error line was written since LogStart.</summary>
    Public ReadOnly Property LogError As Boolean
        Get
            Return bLogErrori
        End Get
    End Property

    Public ReadOnly Property LogFileName As String
        Get
            Return strLogFile
        End Get
    End Property
End Class
