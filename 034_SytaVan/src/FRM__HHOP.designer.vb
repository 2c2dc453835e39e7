Partial Class FRM__HHOP
    Inherits SytaVan.FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM__HHOP))
        Me.NtsBarManager1 = New NTSBarManager()
        Me.tlbMain = New NTSBar()
        Me.tlbNuovo = New NTSBarButtonItem()
        Me.tlbRipristina = New NTSBarButtonItem()
        Me.tlbCancella = New NTSBarButtonItem()
        Me.tlbZoom = New NTSBarButtonItem()
        Me.tlbGuida = New NTSBarButtonItem()
        Me.tlbEsci = New NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.pnHhop = New NTSPanel()
        Me.grHhop = New NTSGrid()
        Me.grvHhop = New NTSGridView()
        Me.tb_codhhop = New NTSGridColumn()
        Me.tb_deshhop = New NTSGridColumn()
        Me.tb_catscarico = New NTSGridColumn()
        Me.tb_catcarico = New NTSGridColumn()
        Me.tb_ordine = New NTSGridColumn()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnHhop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnHhop.SuspendLayout()
        CType(Me.grHhop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvHhop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NtsBarManager1
        '
        Me.NtsBarManager1.AllowCustomization = False
        Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.NtsBarManager1.Form = Me
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbNuovo, Me.tlbCancella, Me.tlbRipristina, Me.tlbZoom, Me.tlbGuida, Me.tlbEsci})
        Me.NtsBarManager1.MaxItemId = 16
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbNuovo
        '
        Me.tlbNuovo.Caption = "Nuovo"
        Me.tlbNuovo.Glyph = CType(resources.GetObject("tlbNuovo.Glyph"), System.Drawing.Image)
        Me.tlbNuovo.Id = 0
        Me.tlbNuovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.tlbNuovo.Name = "tlbNuovo"
        Me.tlbNuovo.Visible = True
        '
        'tlbRipristina
        '
        Me.tlbRipristina.Caption = "Ripristina"
        Me.tlbRipristina.Glyph = CType(resources.GetObject("tlbRipristina.Glyph"), System.Drawing.Image)
        Me.tlbRipristina.Id = 3
        Me.tlbRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.tlbRipristina.Name = "tlbRipristina"
        Me.tlbRipristina.Visible = True
        '
        'tlbCancella
        '
        Me.tlbCancella.Caption = "Cancella"
        Me.tlbCancella.Glyph = CType(resources.GetObject("tlbCancella.Glyph"), System.Drawing.Image)
        Me.tlbCancella.Id = 2
        Me.tlbCancella.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.tlbCancella.Name = "tlbCancella"
        Me.tlbCancella.Visible = True
        '
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Glyph = CType(resources.GetObject("tlbZoom.Glyph"), System.Drawing.Image)
        Me.tlbZoom.Id = 4
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Glyph = CType(resources.GetObject("tlbGuida.Glyph"), System.Drawing.Image)
        Me.tlbGuida.Id = 13
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Glyph = CType(resources.GetObject("tlbEsci.Glyph"), System.Drawing.Image)
        Me.tlbEsci.Id = 14
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.NtsBarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(682, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 404)
        Me.barDockControlBottom.Manager = Me.NtsBarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(682, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.NtsBarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 380)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(682, 24)
        Me.barDockControlRight.Manager = Me.NtsBarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 380)
        '
        'pnHhop
        '
        Me.pnHhop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnHhop.Appearance.Options.UseBackColor = True
        Me.pnHhop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnHhop.Controls.Add(Me.grHhop)
        Me.pnHhop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnHhop.Location = New System.Drawing.Point(0, 24)
        Me.pnHhop.Name = "pnHhop"
        Me.pnHhop.Size = New System.Drawing.Size(682, 380)
        '
        'grHhop
        '
        Me.grHhop.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grHhop.Location = New System.Drawing.Point(4, 4)
        Me.grHhop.MainView = Me.grvHhop
        Me.grHhop.Name = "grHhop"
        Me.grHhop.NTSNoRidimensionamentoUltimaColonna = False
        Me.grHhop.Size = New System.Drawing.Size(676, 371)
        Me.grHhop.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvHhop})
        '
        'grvHhop
        '
        Me.grvHhop.ActiveFilterEnabled = False
        Me.grvHhop.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tb_codhhop, Me.tb_deshhop, Me.tb_catscarico, Me.tb_catcarico, Me.tb_ordine})
        Me.grvHhop.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvHhop.Enabled = True
        Me.grvHhop.GridControl = Me.grHhop
        Me.grvHhop.Name = "grvHhop"
        Me.grvHhop.OptionsCustomization.AllowRowSizing = True
        Me.grvHhop.OptionsFilter.AllowFilterEditor = False
        Me.grvHhop.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvHhop.OptionsNavigation.UseTabKey = False
        Me.grvHhop.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvHhop.OptionsView.ColumnAutoWidth = False
        Me.grvHhop.OptionsView.EnableAppearanceEvenRow = True
        Me.grvHhop.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvHhop.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvHhop.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvHhop.OptionsView.ShowGroupPanel = False
        '
        'tb_codhhop
        '
        Me.tb_codhhop.AppearanceCell.Options.UseBackColor = True
        Me.tb_codhhop.AppearanceCell.Options.UseTextOptions = True
        Me.tb_codhhop.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_codhhop.AppearanceHeader.Options.UseTextOptions = True
        Me.tb_codhhop.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.tb_codhhop.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.tb_codhhop.Caption = "Codice"
        Me.tb_codhhop.Enabled = True
        Me.tb_codhhop.FieldName = "tb_codhhop"
        Me.tb_codhhop.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_codhhop.Name = "tb_codhhop"
        Me.tb_codhhop.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_codhhop.OptionsFilter.AllowFilter = False
        Me.tb_codhhop.Visible = True
        Me.tb_codhhop.VisibleIndex = 0
        '
        'tb_deshhop
        '
        Me.tb_deshhop.AppearanceCell.Options.UseBackColor = True
        Me.tb_deshhop.AppearanceCell.Options.UseTextOptions = True
        Me.tb_deshhop.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_deshhop.Caption = "Descrizione"
        Me.tb_deshhop.Enabled = True
        Me.tb_deshhop.FieldName = "tb_deshhop"
        Me.tb_deshhop.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_deshhop.Name = "tb_deshhop"
        Me.tb_deshhop.Visible = True
        Me.tb_deshhop.VisibleIndex = 1
        '
        'tb_catscarico
        '
        Me.tb_catscarico.AppearanceCell.Options.UseBackColor = True
        Me.tb_catscarico.AppearanceCell.Options.UseTextOptions = True
        Me.tb_catscarico.Caption = "Categorie scarico"
        Me.tb_catscarico.Enabled = True
        Me.tb_catscarico.FieldName = "tb_catscarico"
        Me.tb_catscarico.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_catscarico.Name = "tb_catscarico"
        Me.tb_catscarico.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_catscarico.OptionsFilter.AllowFilter = False
        Me.tb_catscarico.Visible = True
        Me.tb_catscarico.VisibleIndex = 2
        '
        'tb_catcarico
        '
        Me.tb_catcarico.AppearanceCell.Options.UseBackColor = True
        Me.tb_catcarico.AppearanceCell.Options.UseTextOptions = True
        Me.tb_catcarico.Caption = "Categorie carico"
        Me.tb_catcarico.Enabled = True
        Me.tb_catcarico.FieldName = "tb_catcarico"
        Me.tb_catcarico.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_catcarico.Name = "tb_catcarico"
        Me.tb_catcarico.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_catcarico.OptionsFilter.AllowFilter = False
        Me.tb_catcarico.Visible = True
        Me.tb_catcarico.VisibleIndex = 3
        '
        'tb_ordine
        '
        Me.tb_ordine.AppearanceCell.Options.UseBackColor = True
        Me.tb_ordine.AppearanceCell.Options.UseTextOptions = True
        Me.tb_ordine.Caption = "Ordinamento"
        Me.tb_ordine.Enabled = True
        Me.tb_ordine.FieldName = "tb_ordine"
        Me.tb_ordine.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_ordine.Name = "tb_ordine"
        Me.tb_ordine.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_ordine.OptionsFilter.AllowFilter = False
        Me.tb_ordine.Visible = True
        Me.tb_ordine.VisibleIndex = 4
        '
        'FRM__HHOP
        '
        Me.ClientSize = New System.Drawing.Size(682, 404)
        Me.Controls.Add(Me.pnHhop)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.HelpButton = True
        Me.Name = "FRM__HHOP"
        Me.Text = "CODICI OPERAZIONE 6.1"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnHhop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnHhop.ResumeLayout(False)
        CType(Me.grHhop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvHhop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents NtsBarManager1 As NTSBarManager
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbMain As NTSBar
    Public WithEvents tlbNuovo As NTSBarButtonItem
    Public WithEvents tlbCancella As NTSBarButtonItem
    Public WithEvents tlbRipristina As NTSBarButtonItem
    Public WithEvents tlbZoom As NTSBarButtonItem
    Public WithEvents tlbGuida As NTSBarButtonItem
    Public WithEvents tlbEsci As NTSBarButtonItem
    Public WithEvents pnHhop As NTSPanel
    Public WithEvents grHhop As NTSGrid
    Public WithEvents grvHhop As NTSGridView
    Public WithEvents tb_codhhop As NTSGridColumn
    Friend WithEvents tb_catscarico As NTSGridColumn
    Friend WithEvents tb_catcarico As NTSGridColumn
    Friend WithEvents tb_ordine As NTSGridColumn
    Public WithEvents tb_deshhop As NTSGridColumn
End Class
