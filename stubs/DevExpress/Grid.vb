' Stand-in for DevExpress.XtraGrid: a grid control that shows and edits the rows of its DataSource in a
' DataGridView, through a view that keeps the focused row on the data's CurrencyManager (so it works
' the same with or without a window) and raises the view events the parts handle.
Imports System.ComponentModel

Namespace DevExpress.XtraGrid
    Public Enum ColumnFilterMode
        Value
        DisplayText
    End Enum

    Public Class GridEmbeddedNavigator
        Public Property Name As String = ""
    End Class

    Public Class ViewCollection
        Inherits List(Of Views.Base.BaseView)
        Public Shadows Sub AddRange(ByVal views As Views.Base.BaseView())
            MyBase.AddRange(views)
        End Sub
    End Class

    ''' <summary>The grid's DataGridView: leaving a row first asks the view, which may keep it (Mono raises no RowValidating).</summary>
    Friend Class TabellaGriglia
        Inherits DataGridView
        Private ReadOnly griglia As GridControl
        Private inUscita As Boolean

        Public Sub New(ByVal g As GridControl)
            griglia = g
        End Sub

        ''' <summary>The cell's editor takes the text column's MaxInputLength, as on .NET (Mono leaves it unlimited).</summary>
        Protected Overrides Sub OnEditingControlShowing(ByVal e As DataGridViewEditingControlShowingEventArgs)
            Dim col As DataGridViewTextBoxColumn = TryCast(CurrentCell.OwningColumn, DataGridViewTextBoxColumn)
            If col IsNot Nothing AndAlso TypeOf e.Control Is TextBox Then CType(e.Control, TextBox).MaxLength = col.MaxInputLength
            MyBase.OnEditingControlShowing(e)
        End Sub

        Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
            Dim v As Views.Grid.GridView = TryCast(griglia.MainView, Views.Grid.GridView)
            If Not inUscita AndAlso v IsNot Nothing AndAlso CurrentCellAddress.Y >= 0 AndAlso rowIndex >= 0 AndAlso rowIndex <> CurrentCellAddress.Y AndAlso CurrentCellAddress.Y = v.FocusedRowHandle Then
                inUscita = True
                Try
                    If Not v.LasciaRiga() Then Return False
                Finally
                    inUscita = False
                End Try
            End If
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        End Function

        ''' <summary>A click on a row's header makes that row the current one, as on .NET (Mono only selects it).</summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Dim h As HitTestInfo = HitTest(e.X, e.Y)
            If h.Type = DataGridViewHitTestType.RowHeader AndAlso h.RowIndex >= 0 AndAlso ColumnCount > 0 Then CurrentCell = Rows(h.RowIndex).Cells(Math.Max(CurrentCellAddress.X, 0))
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
            Dim v As Views.Grid.GridView = TryCast(griglia.MainView, Views.Grid.GridView)
            If e.KeyData = Keys.Down AndAlso v IsNot Nothing AndAlso CurrentCellAddress.Y = RowCount - 1 AndAlso v.NuovaRigaDaTastiera() Then
                If RowCount > 0 AndAlso ColumnCount > 0 Then CurrentCell = Rows(RowCount - 1).Cells(Math.Max(CurrentCellAddress.X, 0))
                Return True
            End If
            Return MyBase.ProcessDataGridViewKey(e)
        End Function

        ''' <summary>
        ''' A new list (a data source given again) keeps the focus within its rows, as on .NET: Mono's list
        ''' would lay the rows out, and end its edits, on a position past them.
        ''' </summary>
        Protected Overrides Sub OnRowsRemoved(ByVal e As DataGridViewRowsRemovedEventArgs)
            MyBase.OnRowsRemoved(e)
            Dim cm As CurrencyManager = If(TypeOf DataSource Is ICurrencyManagerProvider, CType(DataSource, ICurrencyManagerProvider).CurrencyManager, Nothing)
            If cm IsNot Nothing AndAlso cm.Position >= cm.Count Then GetType(CurrencyManager).GetField("listposition", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(cm, cm.Count - 1)
        End Sub

        ''' <summary>A function key goes first to the form (its tool bar's shortcuts: F2 new row ...), then to the grid; Enter first to the view's KeyDown.</summary>
        Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
            If keyData >= Keys.F1 AndAlso keyData <= Keys.F12 Then Return False
            If keyData = Keys.Enter AndAlso TastoVista(New KeyEventArgs(keyData)) Then Return True
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        ''' <summary>A key pressed in the grid goes first to the view's KeyDown.</summary>
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If Not TastoVista(e) Then MyBase.OnKeyDown(e)
        End Sub

        Private Function TastoVista(ByVal e As KeyEventArgs) As Boolean
            Dim v As Views.Grid.GridView = TryCast(griglia.MainView, Views.Grid.GridView)
            If v IsNot Nothing Then v.AlzaKeyDown(e)
            Return e.Handled
        End Function
    End Class

    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Private dataSource_P As Object
        Private mainView_P As Views.Base.BaseView
        Public ReadOnly Table As DataGridView = New TabellaGriglia(Me)

        Public ReadOnly Property EmbeddedNavigator As New GridEmbeddedNavigator
        Public ReadOnly Property ViewCollection As New ViewCollection
        ''' <summary>
        ''' This stub never draws a navigator, whatever this property holds. DevExpress shows the
        ''' embedded navigator bar under the rows when it is True.
        ''' </summary>
        Public Property UseEmbeddedNavigator As Boolean
        Public ReadOnly Property RepositoryItems As New List(Of DevExpress.XtraEditors.Repository.RepositoryItem)

        Public Sub New()
            Table.Dock = DockStyle.Fill
            Table.AutoGenerateColumns = False
            Table.RowHeadersWidth = 24
            Table.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            Controls.Add(Table)
        End Sub

        Public Property MainView As Views.Base.BaseView
            Get
                Return mainView_P
            End Get
            Set(ByVal value As Views.Base.BaseView)
                ' In this stub, assigning a view does not bind it to a DataSource that is already
                ' set. Only the DataSource setter calls Bind, so the view stays empty until
                ' DataSource is assigned again. In DevExpress a new main view shows the grid's
                ' data at once.
                mainView_P = value
                If value IsNot Nothing Then value.GridControl = Me
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return dataSource_P
            End Get
            Set(ByVal value As Object)
                dataSource_P = value
                If mainView_P IsNot Nothing Then mainView_P.Bind(value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        ''' <summary>
        ''' This stub never reads AllowFocus, so the column's cells can still be entered. DevExpress
        ''' skips a column that cannot be focused.
        ''' </summary>
        Public Property AllowFocus As Boolean = True
        Friend Colonna As GridColumn
        Private readOnly_P As Boolean
        ''' <summary>A change shows at once on the grid's column, as Enabled does.</summary>
        Public Property [ReadOnly] As Boolean
            Get
                Return readOnly_P
            End Get
            Set(ByVal value As Boolean)
                readOnly_P = value
                If Colonna IsNot Nothing AndAlso Colonna.View IsNot Nothing Then Colonna.View.RefreshColumnState(Colonna)
            End Set
        End Property
        Public Property AllowSort As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property AllowMove As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property AllowGroup As DevExpress.Utils.DefaultBoolean
        Public Property FixedWidth As Boolean
    End Class
    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
        Public Property AllowAutoFilter As Boolean = True
        Public Property FilterPopupMode As FilterPopupMode
    End Class
    Public Enum FilterPopupMode
        [Default]
        CheckedList
    End Enum

    Public Class GridColumn
        Inherits Component

        Private visible_P As Boolean

        Public Sub New()
            OptionsColumn.Colonna = Me
        End Sub
        Public Property View As Views.Grid.GridView
        Public Property Caption As String = ""
        Public Property CustomizationCaption As String = ""
        Public Property FieldName As String = ""
        Public Property Name As String = ""
        ''' <summary>
        ''' In this stub VisibleIndex and Visible are independent: an index of 0 or more does not
        ''' show the column, and hiding it does not reset the index to -1. A change of VisibleIndex,
        ''' Width or Caption is not laid out until RefreshColumns runs. In DevExpress the two
        ''' properties move together and the grid shows each change at once.
        ''' </summary>
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public Property FilterMode As ColumnFilterMode
        Public Property ToolTip As String = ""
        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        ''' <summary>
        ''' This stub never applies DisplayFormat, so a cell shows its value's default text.
        ''' DevExpress formats the cell text with FormatString.
        ''' </summary>
        Public Property DisplayFormat As New FormatInfo
        Public ReadOnly Property AppearanceCell As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceHeader As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter

        Public Property Visible As Boolean
            Get
                Return visible_P
            End Get
            Set(ByVal value As Boolean)
                visible_P = value
                If View IsNot Nothing Then View.RefreshColumns()
            End Set
        End Property

        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                If View Is Nothing Then Return -1
                Return View.Columns.IndexOf(Me)
            End Get
        End Property
    End Class

    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As Integer
    End Class

    Public Class GridColumnCollection
        Inherits List(Of GridColumn)
        Private ReadOnly owner As Views.Grid.GridView
        Public Sub New(ByVal owner As Views.Grid.GridView)
            Me.owner = owner
        End Sub
        Public Shadows Sub AddRange(ByVal columns As GridColumn())
            For Each c As GridColumn In columns
                Add(c)
            Next
        End Sub
        Public Shadows Sub Add(ByVal column As GridColumn)
            column.View = owner
            MyBase.Add(column)
        End Sub
        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                Return Find(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public Function ColumnByFieldName(ByVal fieldName As String) As GridColumn
            Return Item(fieldName)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ShowFilterPanelMode
        [Default]
        ShowAlways
        Never
    End Enum

    Public Class RowAllowEventArgs
        Inherits EventArgs
        Public Property Allow As Boolean = True
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
        Public Sub New(ByVal rowHandle As Integer, ByVal row As Object)
            Me.RowHandle = rowHandle
            Me.Row = row
        End Sub
    End Class
    Public Delegate Sub RowAllowEventHandler(ByVal sender As Object, ByVal e As RowAllowEventArgs)

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
        Public Sub New(ByVal prevFocusedRowHandle As Integer, ByVal focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
    End Class
    Public Delegate Sub FocusedRowChangedEventHandler(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As Columns.GridColumn
        Public ReadOnly Property Value As Object
        Public Sub New(ByVal rowHandle As Integer, ByVal column As Columns.GridColumn, ByVal value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
    End Class
    Public Delegate Sub CellValueChangedEventHandler(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property GridControl As GridControl
        Friend MustOverride Sub Bind(ByVal dataSource As Object)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>The cell of a check column: ticked when it holds TrueValue, and stores TrueValue or FalseValue (Mono's takes only True/False).</summary>
    Friend Class CheckCell
        Inherits DataGridViewCheckBoxCell

        Protected Overrides Function GetValue(ByVal rowIndex As Integer) As Object
            Return Equals(MyBase.GetValue(rowIndex), TrueValue)
        End Function

        Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
            Return If(CBool(formattedValue), TrueValue, FalseValue)
        End Function
    End Class

    ''' <summary>
    ''' The cell of a lookup column: shows the text of its value and stores the value of the text
    ''' chosen (Mono's combo cell would keep the text itself).
    ''' </summary>
    Friend Class LookupCell
        Inherits DataGridViewComboBoxCell

        ''' <summary>
        ''' In this stub only a DataTable source is searched. With any other list, or with an empty
        ''' DisplayMember or ValueMember, the cell shows "" and parses text as the base combo cell
        ''' does. DevExpress lookups work over other lists too.
        ''' </summary>
        Private Function Riga(ByVal strCampo As String, ByVal v As Object) As DataRow
            Dim dt As DataTable = TryCast(DataSource, DataTable)
            If dt Is Nothing OrElse ValueMember = "" OrElse DisplayMember = "" Then Return Nothing
            Return dt.Rows.Cast(Of DataRow).FirstOrDefault(Function(x) x(strCampo).ToString = If(v, "").ToString)
        End Function

        Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, ByVal valueTypeConverter As TypeConverter, ByVal formattedValueTypeConverter As TypeConverter, ByVal context As DataGridViewDataErrorContexts) As Object
            Dim r As DataRow = Riga(ValueMember, value)
            Return If(r Is Nothing, "", r(DisplayMember))
        End Function

        Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
            Dim r As DataRow = Riga(DisplayMember, formattedValue)
            If r IsNot Nothing Then Return r(ValueMember)
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        End Function
    End Class

    ''' <summary>The cell of a text column: emptied, it posts no value (DBNull), as on .NET (Mono parses "" as the column's type and fails).</summary>
    Public Class TestoCell
        Inherits DataGridViewTextBoxCell

        Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
            If Equals(formattedValue, "") AndAlso ValueType IsNot GetType(String) Then Return cellStyle.DataSourceNullValue
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        End Function
    End Class

    Public Enum GroupFooterShowMode
        Hidden
        VisibleIfExpanded
        VisibleAlways
    End Enum
    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

    Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public Sub New(ByVal rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class
    Public Delegate Sub InitNewRowEventHandler(ByVal sender As Object, ByVal e As InitNewRowEventArgs)

    ''' <summary>
    ''' Of these options, this stub reads only NewItemRowPosition. Column headers and the row
    ''' indicator always show, and no group panel, footer or auto-filter row is ever drawn.
    ''' DevExpress shows or hides each of these by its option.
    ''' </summary>
    Public Class GridOptionsView
        Public Property GroupFooterShowMode As GroupFooterShowMode
        Public Property ColumnAutoWidth As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property NewItemRowPosition As NewItemRowPosition
        Public Property ShowFilterPanelMode As Views.Base.ShowFilterPanelMode
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowFooter As Boolean
        Public Property ShowColumnHeaders As Boolean = True
        Public Property RowAutoHeight As Boolean
    End Class
    ''' <summary>
    ''' This stub reads none of these. DevExpress uses them to allow or block row sizing, column
    ''' moving, filtering, grouping and sorting by the user.
    ''' </summary>
    Public Class GridOptionsCustomization
        Public Property AllowRowSizing As Boolean
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class
    Public Class GridOptionsNavigation
        ''' <summary>
        ''' This stub never reads EnterMoveNextColumn, so Enter keeps the DataGridView's own move to
        ''' the next row once the view's KeyDown leaves it unhandled. DevExpress moves to the next
        ''' column when it is True.
        ''' </summary>
        Public Property EnterMoveNextColumn As Boolean
        Public Property UseTabKey As Boolean = True
        Public Property AutoFocusNewRow As Boolean
    End Class
    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property EnableAppearanceFocusedCell As Boolean = True
        ''' <summary>
        ''' This stub never reads MultiSelect, and the DataGridView's own MultiSelect, which is on
        ''' by default, still lets several rows be selected. DevExpress selects one row only while
        ''' this is False.
        ''' </summary>
        Public Property MultiSelect As Boolean
    End Class
    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        ''' <summary>
        ''' This stub never reads AllowIncrementalSearch. When it is True, DevExpress moves to the
        ''' row whose focused column text starts with the keys typed.
        ''' </summary>
        Public Property AllowIncrementalSearch As Boolean
    End Class
    Public Class GridOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
    End Class

    ''' <summary>
    ''' The grid's view: its columns, the focused row (the CurrencyManager's position) and the row
    ''' events. A row handle is the row's index in the bound list.
    ''' </summary>
    Public Class GridView
        Inherits Views.Base.BaseView

        Public Const InvalidRowHandle As Integer = Integer.MinValue + 1
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 2

        Protected bs As BindingSource
        Private lastPosition As Integer = -1
        Private rowDirty As Boolean

        Public ReadOnly Property Columns As Columns.GridColumnCollection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public Property ActiveFilterEnabled As Boolean = True
        Public Property CustomizationFormBounds As System.Drawing.Rectangle
        Public Property Enabled As Boolean = True
        ''' <summary>
        ''' This stub never applies RowHeight, so rows keep the DataGridView's height. DevExpress
        ''' sizes each row by a positive RowHeight.
        ''' </summary>
        Public Property RowHeight As Integer
        Public Property FocusedColumn As Columns.GridColumn
        Public Property Editable As Boolean = True

        Public Event FocusedRowChanged As Views.Base.FocusedRowChangedEventHandler
        Public Event BeforeRowUpdate As Views.Base.RowAllowEventHandler
        Public Event InitNewRow As InitNewRowEventHandler
        Public Event CellValueChanged As Views.Base.CellValueChangedEventHandler
        ''' <summary>Raised before a cell's editing starts: Cancel keeps the cell as it is.</summary>
        Public Event ShowingEditor As CancelEventHandler
        ''' <summary>A click on the grid, once the row clicked is focused.</summary>
        Public Event Click As EventHandler
        ''' <summary>A key pressed in the grid.</summary>
        Public Event KeyDown As KeyEventHandler

        Friend Sub AlzaKeyDown(ByVal e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        ''' <summary>Whether the grid has the focus.</summary>
        Public ReadOnly Property Focused As Boolean
            Get
                Return GridControl IsNot Nothing AndAlso GridControl.ContainsFocus
            End Get
        End Property

        Public Sub New()
            Columns = New Columns.GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property DataSource As BindingSource
            Get
                Return bs
            End Get
        End Property

        Friend Overrides Sub Bind(ByVal dataSource As Object)
            If bs IsNot Nothing Then
                RemoveHandler bs.PositionChanged, AddressOf OnPositionChanged
                RemoveHandler bs.ListChanged, AddressOf OnListChanged
            End If
            If TypeOf dataSource Is BindingSource Then
                bs = CType(dataSource, BindingSource)
            ElseIf dataSource Is Nothing Then
                bs = Nothing
            Else
                bs = New BindingSource(dataSource, "")
            End If
            lastPosition = -1
            rowDirty = False
            If bs IsNot Nothing Then
                AddHandler bs.PositionChanged, AddressOf OnPositionChanged
                AddHandler bs.ListChanged, AddressOf OnListChanged
            End If
            Dim t As DataGridView = GridControl.Table
            RemoveHandler t.RowValidating, AddressOf OnRowValidating
            RemoveHandler t.CellValueChanged, AddressOf OnCellValueChanged
            RemoveHandler t.CurrentCellChanged, AddressOf OnCurrentCellChanged
            RemoveHandler t.DataError, AddressOf OnDataError
            RemoveHandler t.Click, AddressOf OnClick
            RemoveHandler t.CellBeginEdit, AddressOf OnCellBeginEdit
            RefreshColumns()
            t.DataSource = bs
            AddHandler t.RowValidating, AddressOf OnRowValidating
            AddHandler t.CellValueChanged, AddressOf OnCellValueChanged
            AddHandler t.CurrentCellChanged, AddressOf OnCurrentCellChanged
            AddHandler t.DataError, AddressOf OnDataError
            AddHandler t.Click, AddressOf OnClick
            AddHandler t.CellBeginEdit, AddressOf OnCellBeginEdit
            OnPositionChanged(bs, EventArgs.Empty)
        End Sub

        ''' <summary>Lays the visible columns out in the DataGridView, in their visible order.</summary>
        Public Overridable Sub RefreshColumns()
            If GridControl Is Nothing Then Return
            Dim t As DataGridView = GridControl.Table
            t.Columns.Clear()
            ' The new-item row is reached with Down on the last row (NuovaRigaDaTastiera): Mono's own
            ' new-row line adds rows of its own (two at a click, one left blank in the table).
            t.AllowUserToAddRows = False
            t.AllowUserToDeleteRows = False
            For Each c As Columns.GridColumn In Columns.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex)
                t.Columns.Add(MakeColumn(c))
            Next
        End Sub

        Protected Overridable Function AllowAddRows() As Boolean
            Return OptionsView.NewItemRowPosition <> NewItemRowPosition.None
        End Function

        Protected Overridable Function MakeColumn(ByVal c As Columns.GridColumn) As DataGridViewColumn
            Dim col As DataGridViewColumn
            Dim chk As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = TryCast(c.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
            Dim cmb As DevExpress.XtraEditors.Repository.RepositoryItemComboBox = TryCast(c.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox)
            If chk IsNot Nothing Then
                col = New DataGridViewCheckBoxColumn With {.CellTemplate = New CheckCell, .TrueValue = chk.ValueChecked, .FalseValue = chk.ValueUnchecked}
            ElseIf TypeOf c.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit Then
                Dim lk = CType(c.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
                col = New DataGridViewComboBoxColumn With {.CellTemplate = New LookupCell, .DataSource = lk.DataSource, .DisplayMember = lk.DisplayMember, .ValueMember = lk.ValueMember}
            ElseIf cmb IsNot Nothing AndAlso cmb.Items.Count > 0 Then
                Dim cc As New DataGridViewComboBoxColumn
                cc.Items.AddRange(cmb.Items.ToArray)
                col = cc
            Else
                ' In this stub a RepositoryItemButtonEdit or RepositoryItemMemoEdit, or a combo
                ' with no items, becomes a plain text column. The cell then shows no buttons, and
                ' the grid never raises the item's ButtonClick. DevExpress draws the editor's
                ' buttons in the cell.
                col = New DataGridViewTextBoxColumn With {.CellTemplate = New TestoCell}
            End If
            col.Name = c.Name
            col.DataPropertyName = c.FieldName
            col.HeaderText = c.Caption
            col.Width = Math.Max(c.Width, 20)
            col.ReadOnly = IsColumnReadOnly(c)
            col.Tag = c
            Return col
        End Function

        ''' <summary>A column is read-only when the view is not editable (OptionsBehavior.Editable) or the column is locked.</summary>
        Protected Overridable Function IsColumnReadOnly(ByVal c As Columns.GridColumn) As Boolean
            Return Not OptionsBehavior.Editable OrElse c.OptionsColumn.ReadOnly OrElse Not c.OptionsColumn.AllowEdit
        End Function

        ''' <summary>Puts a column's read-only state on the DataGridView after a change of it.</summary>
        Public Sub RefreshColumnState(ByVal c As Columns.GridColumn)
            If GridControl Is Nothing Then Return
            For Each col As DataGridViewColumn In GridControl.Table.Columns
                If col.Tag Is c Then col.ReadOnly = IsColumnReadOnly(c)
            Next
        End Sub

        Private Sub OnDataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
            MessageBox.Show(e.Exception.Message)
            e.Cancel = True
        End Sub

        Private Sub OnClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Private Sub OnCellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs)
            Dim a As New CancelEventArgs
            RaiseEvent ShowingEditor(Me, a)
            e.Cancel = a.Cancel
        End Sub

        Private Sub OnPositionChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim p As Integer = If(bs Is Nothing, -1, bs.Position)
            If p = lastPosition Then Return
            Dim prev As Integer = lastPosition
            lastPosition = p
            rowDirty = False
            RaiseEvent FocusedRowChanged(Me, New Views.Base.FocusedRowChangedEventArgs(prev, p))
        End Sub

        Private Sub OnListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            ' A row added counts by its values (an empty new-row line the grid adds by itself is no change);
            ' the focused row put back as it was read (restored, or a cell left as it was) is no change either, nor
            ' is a row left that the grid writes back as it was.
            If e.ListChangedType = ListChangedType.ItemChanged Then rowDirty = Not RigaComeLetta(GetRow(e.NewIndex)) OrElse (e.NewIndex <> bs.Position AndAlso rowDirty)
            ' Mono's DataGridView may keep a line for a row added then taken away (a new row saved or put back): it is laid out again.
            If (e.ListChangedType = ListChangedType.ItemAdded OrElse e.ListChangedType = ListChangedType.ItemDeleted) AndAlso GridControl IsNot Nothing AndAlso GridControl.IsHandleCreated Then
                GridControl.BeginInvoke(New MethodInvoker(AddressOf AllineaRighe))
            End If
            If e.ListChangedType = ListChangedType.Reset Then
                ' The data was read again (a restore, a refresh): the row's own state tells whether it changed.
                rowDirty = False
                OnPositionChanged(sender, e)
            End If
        End Sub

        Private Shared Function RigaComeLetta(ByVal r As Object) As Boolean
            Return TypeOf r Is DataRowView AndAlso (CType(r, DataRowView).Row.RowState = DataRowState.Unchanged OrElse CType(r, DataRowView).Row.RowState = DataRowState.Modified) AndAlso Not ValoriCambiati(CType(r, DataRowView).Row)
        End Function

        Private Sub AllineaRighe()
            Dim t As DataGridView = GridControl.Table
            If bs Is Nothing OrElse t.IsCurrentCellInEditMode OrElse t.Rows.Count = bs.Count Then Return
            bs.ResetBindings(False)
        End Sub

        Private Sub OnCurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim t As DataGridView = GridControl.Table
            If t.CurrentCell IsNot Nothing Then FocusedColumn = TryCast(t.Columns(t.CurrentCell.ColumnIndex).Tag, Columns.GridColumn)
        End Sub

        Private Sub OnCellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim t As DataGridView = GridControl.Table
            RaiseEvent CellValueChanged(Me, New Views.Base.CellValueChangedEventArgs(e.RowIndex, TryCast(t.Columns(e.ColumnIndex).Tag, Columns.GridColumn), t.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
        End Sub

        Private Sub OnRowValidating(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs)
            If Not LasciaRiga() Then e.Cancel = True
        End Sub

        ''' <summary>Down on the last row moves to a new row, as onto the new-item row, when rows may be added.</summary>
        Friend Function NuovaRigaDaTastiera() As Boolean
            If bs Is Nothing OrElse Not AllowAddRows() OrElse Not UpdateCurrentRow() Then Return False
            AddNewRow()
            Return True
        End Function

        ''' <summary>Leaving the focused row: a changed row asks BeforeRowUpdate; False keeps it.</summary>
        Friend Function LasciaRiga() As Boolean
            Dim t As DataGridView = GridControl.Table
            If t.IsCurrentRowDirty Then t.EndEdit()
            If Not IsFocusedRowModified() Then Return True
            Return UpdateCurrentRowCore()
        End Function

        ''' <summary>True when the focused row has changes not yet accepted.</summary>
        Public Function IsFocusedRowModified() As Boolean
            Dim r As DataRowView = TryCast(GetFocusedRow(), DataRowView)
            If r Is Nothing Then Return False
            Return ValoriCambiati(r.Row) OrElse rowDirty OrElse r.Row.RowState = DataRowState.Added
        End Function

        ''' <summary>
        ''' A row whose values (proposed, when in edit) differ from those read: the DataGridView begins an edit on
        ''' each row it enters, and a cell left without typing writes its value back as it was.
        ''' </summary>
        Private Shared Function ValoriCambiati(ByVal row As DataRow) As Boolean
            ' A new row (the grid's empty new-row line) counts once a value differs from its column's default.
            If Not row.HasVersion(DataRowVersion.Current) Then Return row.HasVersion(DataRowVersion.Proposed) AndAlso row.Table.Columns.Cast(Of DataColumn).Any(Function(c) Not Equals(row(c, DataRowVersion.Proposed), If(c.DefaultValue, DBNull.Value)))
            Dim letta As DataRowVersion = If(row.HasVersion(DataRowVersion.Original), DataRowVersion.Original, DataRowVersion.Current)
            Return row.Table.Columns.Cast(Of DataColumn).Any(Function(c) Not Equals(row(c), row(c, letta)))
        End Function

        ''' <summary>Raises BeforeRowUpdate for the focused row; False when a handler refuses it.</summary>
        Protected Function UpdateCurrentRowCore() As Boolean
            Dim a As New Views.Base.RowAllowEventArgs(FocusedRowHandle, GetFocusedRow())
            RaiseEvent BeforeRowUpdate(Me, a)
            If a.Allow Then rowDirty = False
            Return a.Allow
        End Function

        ''' <summary>Ends the editing of the focused row, asking BeforeRowUpdate first when it changed.</summary>
        Public Function UpdateCurrentRow() As Boolean
            PostEditor()
            If Not IsFocusedRowModified() Then Return True
            Return UpdateCurrentRowCore()
        End Function

        Public Sub PostEditor()
            ' Mono leaves a cell being typed in "not dirty", so a cell in edit mode is ended as well.
            If GridControl IsNot Nothing AndAlso GridControl.Table.IsCurrentCellDirty Then GridControl.Table.CommitEdit(DataGridViewDataErrorContexts.Commit)
            If GridControl IsNot Nothing AndAlso (GridControl.Table.IsCurrentRowDirty OrElse GridControl.Table.IsCurrentCellInEditMode) Then GridControl.Table.EndEdit()
        End Sub

        Public Sub CloseEditor()
            PostEditor()
        End Sub

        Public Property FocusedRowHandle As Integer
            Get
                If bs Is Nothing Then Return InvalidRowHandle
                Return bs.Position
            End Get
            Set(ByVal value As Integer)
                ' Leaving a changed row first asks BeforeRowUpdate, which may keep the focus on it.
                If bs Is Nothing OrElse value = bs.Position Then Return
                If IsFocusedRowModified() AndAlso Not UpdateCurrentRowCore() Then Return
                If value >= 0 AndAlso value < bs.Count Then bs.Position = value
            End Set
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return If(bs Is Nothing, 0, bs.Count)
            End Get
        End Property

        Public Function GetRow(ByVal rowHandle As Integer) As Object
            If bs Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= bs.Count Then Return Nothing
            Return bs(rowHandle)
        End Function

        Public Function GetFocusedRow() As Object
            If bs Is Nothing OrElse bs.Position < 0 OrElse bs.Position >= bs.Count Then Return Nothing
            Return bs.Current
        End Function

        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            Dim r As DataRowView = TryCast(GetRow(rowHandle), DataRowView)
            Return If(r Is Nothing, Nothing, r.Row)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As Object) As Object
            Dim r As DataRowView = TryCast(GetRow(rowHandle), DataRowView)
            If r Is Nothing Then Return Nothing
            Return r(FieldOf(column))
        End Function

        Public Function GetFocusedRowCellValue(ByVal column As Object) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal column As Object, ByVal value As Object)
            Dim r As DataRowView = TryCast(GetRow(rowHandle), DataRowView)
            If r Is Nothing Then Return
            r(FieldOf(column)) = If(value, DBNull.Value)
            rowDirty = True
            RaiseEvent CellValueChanged(Me, New Views.Base.CellValueChangedEventArgs(rowHandle, Columns(FieldOf(column)), value))
        End Sub

        Public Sub SetFocusedRowCellValue(ByVal column As Object, ByVal value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub

        ''' <summary>
        ''' In this stub the text is the value's ToString, with no use of the column's DisplayFormat
        ''' or a lookup's display member. DevExpress returns the text the cell shows.
        ''' </summary>
        Public Function GetFocusedRowCellDisplayText(ByVal column As Object) As String
            Dim v As Object = GetFocusedRowCellValue(column)
            Return If(v Is Nothing OrElse v Is DBNull.Value, "", v.ToString)
        End Function

        Protected Shared Function FieldOf(ByVal column As Object) As String
            If TypeOf column Is Columns.GridColumn Then Return CType(column, Columns.GridColumn).FieldName
            Return CStr(column)
        End Function

        ''' <summary>Adds a row at the end of the data and focuses it, raising InitNewRow.</summary>
        Public Sub AddNewRow()
            If bs Is Nothing Then Return
            Dim nuova As Object = bs.AddNew()
            If bs.IndexOf(nuova) >= 0 Then bs.Position = bs.IndexOf(nuova)
            rowDirty = True
            RaiseEvent InitNewRow(Me, New InitNewRowEventArgs(bs.Position))
        End Sub

        Public Sub MoveNext()
            If bs IsNot Nothing Then bs.MoveNext()
        End Sub
        Public Sub MovePrev()
            If bs IsNot Nothing Then bs.MovePrevious()
        End Sub
        Public Sub MoveFirst()
            If bs IsNot Nothing Then bs.MoveFirst()
        End Sub
        Public Sub MoveLast()
            If bs IsNot Nothing Then bs.MoveLast()
        End Sub
        Public Sub RefreshData()
            If bs IsNot Nothing Then bs.ResetBindings(False)
        End Sub
        Public Sub Focus()
            If GridControl IsNot Nothing Then GridControl.Table.Focus()
        End Sub
    End Class
End Namespace
