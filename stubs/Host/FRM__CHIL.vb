' Stand-in for the host's child form FRM__CHIL, the base of every part's form: the menu and
' application objects, the current company, the entity events, required-field checks (Gctl*), the
' standard zoom (F5), data binding of the NTSDbField controls and the save/delete questions.
Public Class FRM__CHIL
    Inherits Form

    Public oMenu As CLE__MENU
    Public oApp As CLE__APP
    Public oScript As INT__SCRIPT
    ''' <summary>The form's script engine under the name the entities' Init is handed it.</summary>
    Public ReadOnly Property NTSScript As INT__SCRIPT
        Get
            Return oScript
        End Get
    End Property
    Public DittaCorrente As String = ""
    ''' <summary>The host's find bar of the form (not shown by the stand-in).</summary>
    Public Property ShowFind As Boolean
    Public Property EnableFindRight As Boolean
    Public GctlTipoDoc As String = ""
    Public NTSLastControlFocussed As Control
    ''' <summary>The host's article list for the smart article boxes (the designers initialise it).</summary>
    Public dttSmartArt As New DataTable
    ''' <summary>The length of an article code in the host's database.</summary>
    Public ReadOnly Property CodartMaxLen As Integer = 18
    ''' <summary>The length of an article's description in the host's database.</summary>
    Public ReadOnly Property DesartMaxLen As Integer = 50

    Public Sub New()
        KeyPreview = True
    End Sub

    ''' <summary>Raised the first time the form is activated or shown (an X server with no window manager activates none).</summary>
    Public Event ActivatedFirst(ByVal sender As Object, ByVal e As EventArgs)
    Private bAttivato As Boolean
    Protected Overrides Sub OnActivated(ByVal e As EventArgs)
        MyBase.OnActivated(e)
        PrimaAttivazione(e)
    End Sub
    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        MyBase.OnShown(e)
        PrimaAttivazione(e)
    End Sub
    Private Sub PrimaAttivazione(ByVal e As EventArgs)
        If bAttivato Then Return
        bAttivato = True
        RaiseEvent ActivatedFirst(Me, e)
    End Sub

    ''' <summary>
    ''' Closing a form validates its active control and ends the grids' current rows, as on .NET;
    ''' Mono's close would validate every box again (rerunning their Validated handlers) before FormClosing.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Dim ok As Boolean = Validate()
        For Each g As NTSGrid In Controlli(Me).OfType(Of NTSGrid)()
            Dim v As NTSGridView = TryCast(g.MainView, NTSGridView)
            If ok AndAlso v IsNot Nothing Then ok = v.UpdateCurrentRow()
        Next
        Return ok
    End Function

    ''' <summary>A close that the validation above refused (Cancel to a row's save question) stops there: the form's closing would ask again.</summary>
    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        If Not e.Cancel Then MyBase.OnFormClosing(e)
    End Sub

    ''' <summary>Tab passes the tool bar's dock areas by (zero-size, they take no typing), as in the host.</summary>
    Protected Overrides Function ProcessTabKey(ByVal forward As Boolean) As Boolean
        Dim ok As Boolean = MyBase.ProcessTabKey(forward)
        For i As Integer = 1 To 4
            If Not ok OrElse TypeOf ActiveControl IsNot DevExpress.XtraBars.BarDockControl Then Exit For
            ok = MyBase.ProcessTabKey(forward)
        Next
        Return ok
    End Function

    ''' <summary>The tool bar's shortcut keys work while a grid cell or a box is being typed in.</summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If DevExpress.XtraBars.BarManager.EseguiScorciatoia(Me, keyData) Then Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>F5 runs the standard zoom where no tool bar item has F5.</summary>
    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
    End Sub

    ''' <summary>An entity's event: a message for the user, a question (MSG_YESNO: RetValue YES/NO; INPUTBOX: the text typed), or GRIAGG (a grid's data changed).</summary>
    Public Overridable Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
        Select Case e.TipoEvento
            Case "GRIAGG"
            Case "MSG_YESNO"
                e.RetValue = If(oApp.MsgBoxInfoYesNo_DefYes(e.Message) = DialogResult.No, "NO", "YES")
            Case "INPUTBOX"
                e.RetValue = New InputBoxNew().InputBoxNew(e.Message, "", "", "S")
            Case Else
                If e.Message <> "" Then oApp.MsgBoxInfo(e.Message)
        End Select
    End Sub

    ''' <summary>Brackets the set-up of the controls: layout is held from the first call (False) to the last (True).</summary>
    Public Overridable Sub InitControlsBeginEndInit(ByRef oCtrl As Control, Optional ByVal bEnd As Boolean = False)
        If bEnd Then oCtrl.ResumeLayout(True) Else oCtrl.SuspendLayout()
    End Sub

    ''' <summary>The host applies the user's roles to the controls: all are allowed here.</summary>
    Public Overridable Sub GctlSetRoules()
    End Sub

    ''' <summary>Gives a control back the state the roles allow: enabled, as none is forbidden here.</summary>
    Public Overridable Sub GctlSetVisEnab(ByVal oCtrl As Object, ByVal bSoloVis As Boolean)
        If TypeOf oCtrl Is NTSGridColumn Then
            CType(oCtrl, NTSGridColumn).Enabled = True
        ElseIf TypeOf oCtrl Is DevExpress.XtraBars.BarItem Then
            CType(oCtrl, DevExpress.XtraBars.BarItem).Enabled = True
        ElseIf TypeOf oCtrl Is Control Then
            CType(oCtrl, Control).Enabled = True
        End If
    End Sub

    Public Overridable Sub GctlApplicaDefaultValue(Optional ByVal bPar As Boolean = False)
    End Sub

    Private Iterator Function Controlli(ByVal c As Control) As IEnumerable(Of Control)
        For Each x As Control In c.Controls
            Yield x
            For Each y As Control In Controlli(x)
                Yield y
            Next
        Next
    End Function

    Private Shared Function Vuoto(ByVal v As Object) As Boolean
        Return v Is Nothing OrElse v Is DBNull.Value OrElse v.ToString.Trim = "" OrElse (IsNumeric(v) AndAlso NTSCDec(v) = 0 AndAlso TypeOf v IsNot String)
    End Function

    ''' <summary>
    ''' Checks the required fields (NTSSetRichiesto): the focused row of each grid and each required
    ''' box must have a value. False, with a message naming the field, when one is empty.
    ''' </summary>
    Public Overridable Function GctlControllaOutNotEqual() As Boolean
        For Each c As Control In Controlli(Me)
            If TypeOf c Is NTSGrid Then
                Dim v As NTSGridView = TryCast(CType(c, NTSGrid).MainView, NTSGridView)
                If v Is Nothing OrElse v.GetFocusedRow Is Nothing Then Continue For
                For Each col As DevExpress.XtraGrid.Columns.GridColumn In v.Columns
                    Dim n As NTSGridColumn = TryCast(col, NTSGridColumn)
                    If n IsNot Nothing AndAlso n.NTSRichiesto AndAlso Vuoto(v.GetFocusedRowCellValue(n)) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 0, "Il campo |" & n.Caption & "| è obbligatorio"))
                        Return False
                    End If
                Next
            ElseIf TypeOf c Is NTSTextBox AndAlso CType(c, NTSTextBox).NTSRichiesto AndAlso Vuoto(c.Text) Then
                oApp.MsgBoxErr(oApp.Tr(Me, 0, "Il campo |" & CType(c, NTSTextBox).NTSCaption & "| è obbligatorio"))
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>Commits what is being typed: the active box is validated, the grids' edits posted.</summary>
    Public Overridable Function ValidaLastControl() As Boolean
        For Each c As Control In Controlli(Me)
            If TypeOf c Is NTSGrid AndAlso TypeOf CType(c, NTSGrid).MainView Is NTSGridView Then CType(CType(c, NTSGrid).MainView, NTSGridView).PostEditor()
        Next
        If ActiveControl IsNot Nothing AndAlso TypeOf ActiveControl Is NTSTextBox Then Return CType(ActiveControl, NTSTextBox).NTSValida()
        Return True
    End Function

    ''' <summary>The host would move on to the next control after an Enter handled in KeyDown: the stand-in never moves on Enter.</summary>
    Public Sub NTSKeyDownEnterNotEmulateTabNow()
    End Sub

    ''' <summary>The host runs the form's customising scripts here: the stand-in has none.</summary>
    Public Overridable Function NTSScriptExec(ByVal strEvento As String, ByVal oForm As Object, Optional ByVal oPar As Object = Nothing) As Object
        Return Nothing
    End Function

    ''' <summary>An archive form's state: looking at what is stored, or typing a new one in.</summary>
    Public Enum StatoArchivio
        Visualizzazione = 0
        Inserimento = 1
    End Enum

    ''' <summary>The host keeps the user's grid layouts: the stand-in keeps none.</summary>
    Public Overridable Sub GctlSaveConfigGrid()
    End Sub

    ''' <summary>The zoom, as the forms reach it (its members are shared).</summary>
    Public ReadOnly Property NTSZOOM As NTSZOOM
        Get
            Return New NTSZOOM
        End Get
    End Property

    ''' <summary>A zoom that opens on the text typed so far.</summary>
    Public Overridable Sub SetFastZoom(ByVal strTesto As String, ByRef oParam As CLE__CLDP)
        SytaVan.NTSZOOM.strIn = strTesto
    End Sub

    ''' <summary>The control inside oCtrl that has the focus, or Nothing.</summary>
    Public Overridable Function NTSFindControlFocused(ByVal oCtrl As Control) As Control
        Dim c As Control = TryCast(oCtrl, ContainerControl)?.ActiveControl
        While TypeOf c Is ContainerControl AndAlso CType(c, ContainerControl).ActiveControl IsNot Nothing
            c = CType(c, ContainerControl).ActiveControl
        End While
        Return c
    End Function

    ''' <summary>The focused box or grid that has a zoom, or Nothing.</summary>
    Public Overridable Function NTSFindControlForZoom() As Control
        Dim c As Control = ActiveControl
        While TypeOf c Is ContainerControl AndAlso CType(c, ContainerControl).ActiveControl IsNot Nothing AndAlso TypeOf c IsNot NTSGrid
            c = CType(c, ContainerControl).ActiveControl
        End While
        While c IsNot Nothing AndAlso Not (TypeOf c Is NTSGrid OrElse (TypeOf c Is NTSTextBox AndAlso CType(c, NTSTextBox).NTSZoom <> ""))
            c = c.Parent
        End While
        Return c
    End Function

    ''' <summary>A control of oParent (at any depth) by name, or Nothing.</summary>
    Public Function NTSFindControlByName(ByVal oParent As Control, ByVal strNome As String) As Control
        Return oParent.Controls.Find(strNome, True).FirstOrDefault
    End Function

    ''' <summary>A new form of the class named (or its override), not yet initialised, to show modally.</summary>
    Public Function NTSNewFormModal(ByVal strClasse As String) As Object
        Dim t As Type = NTSTrovaTipo("FRO" & strClasse.Substring(3))
        If t Is Nothing Then t = NTSTrovaTipo(strClasse)
        Return Activator.CreateInstance(t)
    End Function

    ''' <summary>True unless another form is shown modally over this one (the entity's event is that form's).</summary>
    Public Function IsMyThrowRemoteEvent() As Boolean
        Return Not Application.OpenForms.OfType(Of Form).Any(Function(f) f IsNot Me AndAlso f.Modal AndAlso f.Visible)
    End Function

    ''' <summary>True when the host runs in a browser (its files are shown on the client): never here.</summary>
    Public Function IsBis() As Boolean
        Return False
    End Function

    ''' <summary>Shows a file on the browser's client (only in IsBis mode): opens it here.</summary>
    Public Sub IS_ShowFileOnSbc(ByVal strFile As String, ByVal bApri As Boolean)
        If bApri Then Process.Start(strFile)
    End Sub

    ''' <summary>
    ''' The host's autocompletion list for a box: code and description of the company's rows of the table
    ''' whose description starts with the text typed (ANAGRA_FOR: the suppliers' accounts, ANAGRA_CLI the customers').
    ''' </summary>
    Public Overridable Function NTSGetDataAutocompletamento(ByVal strTabName As String, ByVal strDescr As String, ByVal IsCrmUser As Boolean, ByRef dsOut As DataSet) As Boolean
        Dim p() As String = (strTabName.ToUpper & "_").Split("_"c)
        Dim campoCod As String = "", campoDes As String = ""
        If Not CLD__BASE.CampiCodice(p(0), campoCod, campoDes) Then Return False
        Dim strTipo As String = If(p(1) = "FOR", "F", If(p(1) = "CLI", "C", ""))
        dsOut = New DataSet
        dsOut.Tables.Add(CLD__BASE.EseguiConParametri("SELECT " & campoCod & " AS codice, " & campoDes & " AS descrizione FROM " & p(0).ToLower & " WHERE codditt = @d AND " & campoDes & " LIKE @t" & If(strTipo = "", "", " AND an_tipo = @tipo") & " ORDER BY " & campoDes, "@d", DittaCorrente, "@t", strDescr & "%", "@tipo", strTipo))
        Return True
    End Function

    ''' <summary>The report's own selection formula joined with the form's.</summary>
    Public Overridable Function CrpeResolveFormula(ByVal oForm As Object, ByVal strFormulaReport As String, ByVal strFormula As String) As String
        If strFormulaReport.Trim = "" Then Return strFormula
        If strFormula.Trim = "" Then Return strFormulaReport
        Return "(" & strFormulaReport & ") AND (" & strFormula & ")"
    End Function

    ''' <summary>
    ''' The zoom of the focused field: a grid cell whose column has a zoom, or a box with one. The
    ''' chosen code goes into the cell or the box.
    ''' </summary>
    Public Overridable Sub NTSCallStandardZoom()
        Dim c As Control = ActiveControl
        While TypeOf c Is ContainerControl AndAlso CType(c, ContainerControl).ActiveControl IsNot Nothing AndAlso TypeOf c IsNot NTSGrid
            c = CType(c, ContainerControl).ActiveControl
        End While
        If c IsNot Nothing AndAlso TypeOf c.Parent Is NTSGrid Then c = c.Parent
        If c IsNot Nothing AndAlso TypeOf c.Parent Is DataGridView AndAlso TypeOf c.Parent.Parent Is NTSGrid Then c = c.Parent.Parent
        If TypeOf c Is NTSGrid Then
            Dim v As NTSGridView = TryCast(CType(c, NTSGrid).MainView, NTSGridView)
            Dim col As NTSGridColumn = If(v Is Nothing, Nothing, TryCast(v.FocusedColumn, NTSGridColumn))
            If col Is Nothing OrElse col.NTSZoom = "" OrElse v.GetFocusedRow Is Nothing Then Return
            v.PostEditor()
            NTSZOOM.strIn = NTSCStr(v.GetFocusedRowCellValue(col))
            If NTSZOOM.ZoomStrIn(col.NTSZoom, DittaCorrente, Nothing, oMenu) AndAlso col.Enabled Then v.SetFocusedRowCellValue(col, NTSZOOM.strIn)
        ElseIf TypeOf c Is NTSTextBox AndAlso CType(c, NTSTextBox).NTSZoom <> "" Then
            Dim t As NTSTextBox = CType(c, NTSTextBox)
            NTSZOOM.strIn = t.Text
            If NTSZOOM.ZoomStrIn(t.NTSZoom, DittaCorrente, Nothing, oMenu) AndAlso t.Enabled AndAlso Not t.ReadOnly Then t.Text = NTSZOOM.strIn
        End If
    End Sub

    ''' <summary>Asks whether to save a grid's changes: Abort when nothing changed.</summary>
    Public Overridable Function NTSChiediSalva(ByVal grv As NTSGridView, ByVal bRecordIsChanged As Boolean) As DialogResult
        Return grv.NTSSalvaRigaCorrente(grv.DataSource, bRecordIsChanged, False)
    End Function

    ''' <summary>The same question for a form's data that no grid holds (grv Nothing): asked only when changed (else Abort).</summary>
    Public Function NTSChiediSalva(ByVal grv As NTSGridView, ByVal bRecordIsChanged As Boolean, ByVal bPar1 As Boolean, ByVal strPar As String, ByVal bPar2 As Boolean) As DialogResult
        If grv IsNot Nothing Then Return NTSChiediSalva(grv, bRecordIsChanged)
        If Not bRecordIsChanged Then Return DialogResult.Abort
        Return NTSMessaggi.Mostra("Salvare le modifiche apportate?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
    End Function

    ''' <summary>Asks whether to delete the grid's focused row and on Yes takes it out of the data (the entity's Salva(True) writes it).</summary>
    Public Overridable Function NTSChiediCancella(ByVal grv As NTSGridView) As DialogResult
        Return If(grv.NTSDeleteRigaCorrente(grv.DataSource, True), DialogResult.Yes, DialogResult.No)
    End Function

    ''' <summary>Binds each control whose NTSDbField names a column of dc's table to that column.</summary>
    Public Overridable Sub NTSFormAddDataBinding(ByVal dc As BindingSource, ByVal oForm As Control)
        For Each c As Control In Controlli(oForm)
            Dim campo As String = ""
            Dim p = c.GetType.GetProperty("NTSDbField")
            If p IsNot Nothing Then campo = NTSCStr(p.GetValue(c))
            If campo = "" Then Continue For
            campo = campo.Substring(campo.IndexOf("."c) + 1)
            ' A column the table does not have (a description no code fills) binds nothing.
            If TypeOf dc.List Is DataView AndAlso Not CType(dc.List, DataView).Table.Columns.Contains(campo) Then Continue For
            c.DataBindings.Clear()
            If TypeOf c Is DevExpress.XtraEditors.CheckEdit OrElse TypeOf c Is DevExpress.XtraEditors.ComboBoxEdit Then
                c.DataBindings.Add("EditValue", dc, campo, True, DataSourceUpdateMode.OnValidation)
            Else
                ' A date box shows the date alone, as it validates it.
                c.DataBindings.Add("Text", dc, campo, True, DataSourceUpdateMode.OnValidation, "", If(TypeOf c Is NTSTextBoxData, "dd/MM/yyyy", ""))
                ' An empty box gives a date column NULL, as the host's binding does (Mono's would store Date.MinValue).
                AddHandler c.DataBindings(0).Parse, Sub(s, e) If e.DesiredType Is GetType(Date) AndAlso NTSCStr(e.Value).Trim = "" Then e.Value = DBNull.Value
            End If
            ' The control shows at once what the entity puts in its column (an xx_ description, a refused
            ' value put back) and a restored row, as the host's bindings do, also while the row is in edit.
            Dim dv As DataView = TryCast(dc.List, DataView)
            If dv IsNot Nothing AndAlso legati.Add(Tuple.Create(c, dv.Table)) Then
                Dim l As Control = c
                Dim rileggi As Action(Of String) = Sub(strCol)
                                                       For Each b As Binding In l.DataBindings
                                                           If strCol = "" OrElse b.BindingMemberInfo.BindingField.Equals(strCol, StringComparison.OrdinalIgnoreCase) Then b.ReadValue()
                                                       Next
                                                   End Sub
                AddHandler dv.Table.ColumnChanged, Sub(s, e) rileggi(e.Column.ColumnName)
                AddHandler dv.Table.RowChanged, Sub(s, e)
                                                    If e.Action = DataRowAction.Rollback Then rileggi("")
                                                End Sub
            End If
        Next
    End Sub
    Private ReadOnly legati As New HashSet(Of Tuple(Of Control, DataTable))

    Public Overridable Sub NTSFormClearDataBinding(ByVal oForm As Control)
        For Each c As Control In Controlli(oForm)
            c.DataBindings.Clear()
        Next
    End Sub
End Class
