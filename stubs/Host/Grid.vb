' Stand-in for the host's grid controls NTSGrid, NTSGridView and NTSGridColumn: the DevExpress grid
' stand-in with the host's column set-up (NTSSetParam*), required columns, zooms, and the row commands
' the forms call (new, save, delete, restore), which ask the user as the host does.
Public Class NTSGrid
    Inherits DevExpress.XtraGrid.GridControl
    ''' <summary>The host stretches the last column to the grid's width unless this is set.</summary>
    Public Property NTSNoRidimensionamentoUltimaColonna As Boolean
    Public Property MenuManager As Object

    ''' <summary>
    ''' In a cell, even while it is typed in, before the form's shortcuts: F5 opens the zoom of a column that
    ''' has one; Ctrl+Del deletes the focused row (after asking) of an editable view that allows it.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim v As NTSGridView = TryCast(MainView, NTSGridView)
        Dim col As NTSGridColumn = If(v Is Nothing, Nothing, TryCast(v.FocusedColumn, NTSGridColumn))
        If keyData = Keys.F5 AndAlso col IsNot Nothing AndAlso col.NTSZoom <> "" AndAlso TypeOf FindForm() Is FRM__CHIL Then
            CType(FindForm(), FRM__CHIL).NTSCallStandardZoom()
            Return True
        End If
        If keyData = (Keys.Control Or Keys.Delete) AndAlso v IsNot Nothing AndAlso v.NTSAllowDelete AndAlso v.OptionsBehavior.Editable Then
            v.NTSDeleteRigaCorrente(v.DataSource, True)
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class

Public Class NTSGridView
    Inherits DevExpress.XtraGrid.Views.Grid.GridView

    Public Property NTSAllowInsert As Boolean = True
    Public Property NTSAllowUpdate As Boolean = True
    Public Property NTSAllowDelete As Boolean = True
    Public Property GroupPanelText As String = ""
    Public Property NTSMenuContext As Object
    Public Property NTSCaption As String = ""
    Public Property MinRowHeight As Integer
    Public oMenu As CLE__MENU

    Public Event NTSBeforeRowUpdate As DevExpress.XtraGrid.Views.Base.RowAllowEventHandler
    Public Event NTSFocusedRowChanged As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventHandler
    ''' <summary>Raised when a new row is added and focused.</summary>
    Public Event NTSNewRow As EventHandler

    Public Sub New()
        AddHandler BeforeRowUpdate, Sub(s, e) RaiseEvent NTSBeforeRowUpdate(Me, e)
        AddHandler FocusedRowChanged, Sub(s, e) RaiseEvent NTSFocusedRowChanged(Me, e)
        AddHandler InitNewRow, Sub(s, e) RaiseEvent NTSNewRow(Me, EventArgs.Empty)
        AddHandler CellValueChanged, AddressOf DescrizioneCodice
    End Sub

    Public Sub NTSSetParam(ByRef Menu As CLE__MENU, ByVal strCaption As String)
        oMenu = Menu
        NTSCaption = strCaption
    End Sub

    ''' <summary>True while the grid has the focus.</summary>
    Public ReadOnly Property Focused As Boolean
        Get
            Return GridControl IsNot Nothing AndAlso GridControl.ContainsFocus
        End Get
    End Property

    ''' <summary>The horizontal scroll position: 0 shows the first column.</summary>
    Public Property LeftCoord As Integer
        Get
            Return If(GridControl Is Nothing, 0, GridControl.Table.HorizontalScrollingOffset)
        End Get
        Set(ByVal value As Integer)
            If GridControl IsNot Nothing Then GridControl.Table.HorizontalScrollingOffset = value
        End Set
    End Property

    Protected Overrides Function AllowAddRows() As Boolean
        Return NTSAllowInsert AndAlso MyBase.AllowAddRows()
    End Function

    Protected Overrides Function IsColumnReadOnly(ByVal c As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        Dim n As NTSGridColumn = TryCast(c, NTSGridColumn)
        ' A grid that allows no updates still lets the user type in the columns the form enabled itself.
        Return MyBase.IsColumnReadOnly(c) OrElse (Not NTSAllowUpdate AndAlso Not (n IsNot Nothing AndAlso n.AbilitataDalForm)) OrElse (n IsNot Nothing AndAlso Not n.Enabled)
    End Function

    ''' <summary>A text column given a maximum length (NTSSetParamSTR; 0: none) takes no more characters than that.</summary>
    Protected Overrides Function MakeColumn(ByVal c As DevExpress.XtraGrid.Columns.GridColumn) As DataGridViewColumn
        Dim col As DataGridViewColumn = MyBase.MakeColumn(c)
        Dim n As NTSGridColumn = TryCast(c, NTSGridColumn)
        If n IsNot Nothing AndAlso n.NTSMaxLen > 0 AndAlso TypeOf col Is DataGridViewTextBoxColumn Then CType(col, DataGridViewTextBoxColumn).MaxInputLength = n.NTSMaxLen
        If n IsNot Nothing AndAlso n.strTabella <> "" AndAlso TypeOf col Is DataGridViewTextBoxColumn Then col.CellTemplate = New CellaCodiceTabella
        Return col
    End Function

    ''' <summary>A code put in a column on a table shows the description of a good one in the row's xx_ column of it (TABCAUM: xx_descaum).</summary>
    Private Sub DescrizioneCodice(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Dim c As NTSGridColumn = TryCast(e.Column, NTSGridColumn)
        Dim r As DataRow = GetDataRow(e.RowHandle)
        Dim strCod As String = "", strDes As String = "", strDescr As String = ""
        If c Is Nothing OrElse r Is Nothing OrElse c.strTabella = "" OrElse Not CLD__BASE.CampiCodice(c.strTabella, strCod, strDes) Then Return
        strDes = "xx_" & strDes.Substring(strDes.IndexOf("_"c) + 1)
        If r.Table.Columns.Contains(strDes) AndAlso c.CodiceInTabella(e.Value, strDescr) Then r(strDes) = strDescr
    End Sub

    ''' <summary>
    ''' Each row takes its back colour from the column strCol of its data (an ARGB number; 0: none), once bound and
    ''' each time it is painted: a colour the entity sets afterwards (ColoraCelle on a row it adds) shows at once.
    ''' </summary>
    Public Sub AddColumnBackColor(ByVal strCol As String)
        Dim t As DataGridView = GridControl.Table
        Dim Colora = Sub(i As Integer)
                         Dim r As DataRow = GetDataRow(i)
                         If r IsNot Nothing AndAlso i < t.Rows.Count AndAlso r.Table.Columns.Contains(strCol) AndAlso NTSCInt(r(strCol)) <> 0 Then t.Rows(i).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(NTSCInt(r(strCol)))
                     End Sub
        AddHandler t.DataBindingComplete, Sub(s, e)
                                              For i As Integer = 0 To t.Rows.Count - 1
                                                  Colora(i)
                                              Next
                                          End Sub
        AddHandler t.RowPrePaint, Sub(s, e) Colora(e.RowIndex)
    End Sub

    Public Function NTSGetCurrentDataRow() As DataRow
        Return GetFocusedDataRow()
    End Function

    ''' <summary>The focused cell's value, as being typed.</summary>
    Public ReadOnly Property EditingValue As Object
        Get
            Dim c As DataGridViewCell = If(GridControl Is Nothing, Nothing, GridControl.Table.CurrentCell)
            Return If(c Is Nothing, Nothing, If(c.IsInEditMode, c.EditedFormattedValue, c.Value))
        End Get
    End Property

    ''' <summary>Puts the value in the focused cell (what was being typed in it ends first).</summary>
    Public Sub SetFocusedValue(ByVal value As Object)
        If GridControl IsNot Nothing Then GridControl.Table.EndEdit()
        If FocusedColumn IsNot Nothing Then SetFocusedRowCellValue(FocusedColumn, value)
    End Sub

    ''' <summary>A new row at the end of the grid, focused on its first editable column.</summary>
    Public Overridable Sub NTSNuovo(Optional ByVal strPar As String = "")
        If Not NTSAllowInsert Then Return
        If Not UpdateCurrentRow() Then Return
        AddNewRow()
        If GridControl IsNot Nothing AndAlso GridControl.Table.Columns.Count > 0 AndAlso GridControl.Table.Rows.Count > 0 Then
            Dim t As DataGridView = GridControl.Table
            Dim r As Integer = Math.Min(FocusedRowHandle, t.Rows.Count - 1)
            For Each col As DataGridViewColumn In t.Columns
                If Not col.ReadOnly AndAlso col.Visible AndAlso r >= 0 Then
                    Try
                        t.CurrentCell = t.Rows(r).Cells(col.Index)
                    Catch
                    End Try
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Asks whether to save the current row when it changed: Yes, No or Cancel as answered; Abort
    ''' when there is nothing to save. The row's pending edit is ended first.
    ''' </summary>
    Public Overridable Function NTSSalvaRigaCorrente(ByVal dc As BindingSource, ByVal bRecordIsChanged As Boolean, ByVal bNoChiedi As Boolean) As DialogResult
        PostEditor()
        Dim inModifica As Boolean = IsFocusedRowModified()
        If dc IsNot Nothing Then dc.EndEdit()
        If Not bRecordIsChanged AndAlso Not inModifica Then Return DialogResult.Abort
        If bNoChiedi Then Return DialogResult.Yes
        Return NTSMessaggi.Mostra("Salvare le modifiche apportate?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
    End Function

    ''' <summary>Asks to delete the current row (when bChiedi) and removes it from the data.</summary>
    Public Overridable Function NTSDeleteRigaCorrente(ByVal dc As BindingSource, ByVal bChiedi As Boolean, Optional ByRef oPar As Object = Nothing) As Boolean
        If Not NTSAllowDelete OrElse dc Is Nothing OrElse dc.Current Is Nothing Then Return False
        If bChiedi AndAlso NTSMessaggi.Mostra("Confermi la cancellazione della riga?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return False
        ' oPar gets a copy of the row removed (its values stay readable once the row is deleted).
        If TypeOf dc.Current Is DataRowView Then
            Dim copia As DataTable = CType(dc.Current, DataRowView).Row.Table.Clone
            copia.ImportRow(CType(dc.Current, DataRowView).Row)
            oPar = copia.Rows(0)
        End If
        ' Mono's DataGridView would keep a current cell on the removed row: the cell is let go first and set again after.
        Dim t As DataGridView = If(GridControl Is Nothing, Nothing, GridControl.Table)
        Dim nCol As Integer = If(t Is Nothing OrElse t.CurrentCell Is Nothing, 0, t.CurrentCell.ColumnIndex)
        If t IsNot Nothing Then t.CurrentCell = Nothing
        dc.RemoveCurrent()
        If t IsNot Nothing AndAlso dc.Position >= 0 AndAlso dc.Position < t.Rows.Count AndAlso nCol < t.ColumnCount Then t.CurrentCell = t.Rows(dc.Position).Cells(nCol)
        ' When the last row goes, the grid's empty new-row line may take the focus: no row is added by that.
        If TypeOf dc.Current Is DataRowView AndAlso CType(dc.Current, DataRowView).IsNew Then dc.CancelEdit()
        Return True
    End Function

    ''' <summary>Asks to restore the current row (when bChiedi) and ends its pending edit.</summary>
    Public Overridable Function NTSRipristinaRigaCorrenteBefore(ByVal dc As BindingSource, ByVal bChiedi As Boolean) As Boolean
        If dc Is Nothing OrElse dc.Current Is Nothing Then Return False
        If bChiedi AndAlso NTSMessaggi.Mostra("Ripristinare i valori della riga?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return False
        If GridControl IsNot Nothing Then GridControl.Table.CancelEdit()
        Return True
    End Function

    Public Overridable Sub NTSRipristinaRigaCorrenteAfter()
        RefreshData()
    End Sub
End Class

Public Class NTSGridColumn
    Inherits DevExpress.XtraGrid.Columns.GridColumn

    Private enabled_P As Boolean = True
    ''' <summary>True once the form enabled the column itself (Enabled = True).</summary>
    Friend AbilitataDalForm As Boolean
    Public Property NTSRepositoryComboBox As Object
    Public Property NTSRepositoryItemCheck As Object
    Public Property NTSRepositoryItemMemo As Object
    Public Property NTSRepositoryItemText As Object
    Public Property NTSRichiesto As Boolean
    Public Property NTSZoom As String = ""
    Public Property NTSFormato As String = ""
    Public Property NTSMin As Decimal
    Public Property NTSMax As Decimal
    Public Property NTSMaxLen As Integer
    Public Property NTSForzaVisZoom As Boolean
    Public Property nMaxLen As Integer
    ''' <summary>The job column whose sub-jobs a sub-job column lists; the article column whose phases a phase column lists.</summary>
    Public Property CommPerSotc As NTSGridColumn
    Public Property ArtiPerFase As NTSGridColumn
    Public oMenu As CLE__MENU

    Public Property Enabled As Boolean
        Get
            Return enabled_P
        End Get
        Set(ByVal value As Boolean)
            enabled_P = value
            AbilitataDalForm = value
            ' Enabling a column lifts the edit locks its designer set before.
            If value Then
                OptionsColumn.AllowEdit = True
                OptionsColumn.ReadOnly = False
            End If
            If View IsNot Nothing Then View.RefreshColumnState(Me)
        End Set
    End Property

    Private Sub Imposta(ByRef Menu As CLE__MENU, ByVal strCaption As String)
        oMenu = Menu
        If strCaption <> "" Then ToolTip = strCaption
    End Sub

    Public Sub NTSSetParamNUM(ByRef Menu As CLE__MENU, ByVal strCaption As String, ByVal strFormato As String, ByVal nLen As Integer, Optional ByVal dMin As Decimal = 0, Optional ByVal dMax As Decimal = 0)
        Imposta(Menu, strCaption)
        NTSFormato = strFormato
        NTSMin = dMin
        NTSMax = dMax
        If strFormato <> "" AndAlso strFormato <> "0" Then DisplayFormat.FormatString = strFormato
    End Sub

    Public Sub NTSSetParamSTR(ByRef Menu As CLE__MENU, ByVal strCaption As String, ByVal nMaxLen As Integer, Optional ByVal bVuoto As Boolean = True, Optional ByVal bPar As Boolean = False)
        Imposta(Menu, strCaption)
        NTSMaxLen = nMaxLen
    End Sub

    Public Sub NTSSetParamSTRTabe(ByRef Menu As CLE__MENU, ByVal strCaption As String, ByVal nTipo As Integer, Optional ByVal bStr As Boolean = True)
        Imposta(Menu, strCaption)
        NTSZoom = SytaVan.NTSZOOM.ZoomDiTipo(nTipo)
    End Sub

    Public Sub NTSSetParamNUMTabe(ByRef Menu As CLE__MENU, ByVal strCaption As String, ByVal nTipo As Integer, Optional ByVal bPar As Boolean = False)
        Imposta(Menu, strCaption)
        NTSZoom = SytaVan.NTSZOOM.ZoomDiTipo(nTipo)
        strTabella = If(NTSZoom = "", "", NTSZoom.Substring(4))
    End Sub

    ''' <summary>The table of a code column (NTSSetParamNUMTabe): TABCAUM ...; "" for none.</summary>
    Friend strTabella As String = ""

    ''' <summary>True when the code is in the column's table for the form's company, or is none (0); strDescr its description.</summary>
    Friend Function CodiceInTabella(ByVal v As Object, ByRef strDescr As String) As Boolean
        Dim f As FRM__CHIL = If(View Is Nothing OrElse View.GridControl Is Nothing, Nothing, TryCast(View.GridControl.FindForm(), FRM__CHIL))
        strDescr = ""
        Return NTSCDec(v) = 0 OrElse oMenu.ValCodiceDb(NTSCStr(v), If(f Is Nothing, oMenu.App.Ditta, f.DittaCorrente), strTabella, "N", strDescr)
    End Function

    ''' <summary>A check column storing strChecked when ticked and strUnchecked when not.</summary>
    Public Sub NTSSetParamCHK(ByRef Menu As CLE__MENU, ByVal strCaption As String, ByVal strChecked As Object, ByVal strUnchecked As Object)
        Imposta(Menu, strCaption)
        ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {.ValueChecked = strChecked, .ValueUnchecked = strUnchecked}
        If View IsNot Nothing Then View.RefreshColumns()
    End Sub

    Public Sub NTSSetParamDATA(ByRef Menu As CLE__MENU, ByVal strCaption As String, Optional ByVal bVuoto As Boolean = True)
        Imposta(Menu, strCaption)
    End Sub

    ''' <summary>A combo column over the given values: shows strDisplay, stores strValue.</summary>
    Public Sub NTSSetParamCMB(ByRef Menu As CLE__MENU, ByVal strCaption As String, ByVal dttValori As Object, Optional ByVal strDisplay As String = "", Optional ByVal strValue As String = "")
        Imposta(Menu, strCaption)
        ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit With {.DataSource = dttValori, .DisplayMember = strDisplay, .ValueMember = strValue}
        If View IsNot Nothing Then View.RefreshColumns()
    End Sub

    ''' <summary>The zoom of the column: ZOOMTABLE, or "" for the column's own table.</summary>
    Public Sub NTSSetParamZoom(ByVal strZoom As String)
        If strZoom <> "" Then
            NTSZoom = strZoom
        ElseIf FieldName.StartsWith("tb_cod", StringComparison.OrdinalIgnoreCase) Then
            NTSZoom = "ZOOMTAB" & FieldName.Substring(6).ToUpper
        End If
    End Sub

    Public Sub NTSSetRichiesto()
        NTSRichiesto = True
    End Sub
End Class

''' <summary>
''' The cell of a code column on a table (NTSSetParamNUMTabe): as in the host's column, a code typed that is not
''' in the table is refused with a message, and the cell keeps the value it had.
''' </summary>
Friend Class CellaCodiceTabella
    Inherits DevExpress.XtraGrid.Views.Grid.TestoCell

    Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, ByVal valueTypeConverter As System.ComponentModel.TypeConverter) As Object
        Dim v As Object = MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        Dim c As NTSGridColumn = TryCast(OwningColumn.Tag, NTSGridColumn)
        If c Is Nothing OrElse Equals(v, Value) OrElse c.CodiceInTabella(v, "") Then Return v
        NTSMessaggi.Mostra(c.ToolTip & " |" & NTSCStr(v) & "| inesistente", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Return Value
    End Function
End Class
