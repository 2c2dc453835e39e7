Partial Public Class FRM__HHSZ

	Private components As System.ComponentModel.IContainer

	Public Overridable Sub InitializeComponent()

		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM__HHSZ))
		Me.NtsBarManager1 = New SytaVan.NTSBarManager()
		Me.tlbMain = New SytaVan.NTSBar()
		Me.tlbNuovo = New SytaVan.NTSBarButtonItem()
		Me.tlbRipristina = New SytaVan.NTSBarButtonItem()
		Me.tlbCancella = New SytaVan.NTSBarButtonItem()
		Me.tlbZoom = New SytaVan.NTSBarButtonItem()
		Me.tlbGuida = New SytaVan.NTSBarButtonItem()
		Me.tlbEsci = New SytaVan.NTSBarButtonItem()
		Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
		Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
		Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
		Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
		Me.pnHhsz = New SytaVan.NTSPanel()
		Me.grHhsz = New SytaVan.NTSGrid()
		Me.grvHhsz = New SytaVan.NTSGridView()
		Me.tb_codhhsz = New SytaVan.NTSGridColumn()
		Me.tb_deshhsz = New SytaVan.NTSGridColumn()
		Me.tb_desvino = New SytaVan.NTSGridColumn()
		Me.tb_tipozona = New SytaVan.NTSGridColumn()
		CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pnHhsz, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnHhsz.SuspendLayout()
		CType(Me.grHhsz, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grvHhsz, System.ComponentModel.ISupportInitialize).BeginInit()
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
		'pnHhsz
		'
		Me.pnHhsz.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnHhsz.Appearance.Options.UseBackColor = True
		Me.pnHhsz.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.pnHhsz.Controls.Add(Me.grHhsz)
		Me.pnHhsz.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnHhsz.Location = New System.Drawing.Point(0, 24)
		Me.pnHhsz.Name = "pnHhsz"
		Me.pnHhsz.Size = New System.Drawing.Size(682, 380)
		'
		'grHhsz
		'
		Me.grHhsz.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.grHhsz.Location = New System.Drawing.Point(4, 4)
		Me.grHhsz.MainView = Me.grvHhsz
		Me.grHhsz.Name = "grHhsz"
		Me.grHhsz.NTSNoRidimensionamentoUltimaColonna = False
		Me.grHhsz.Size = New System.Drawing.Size(676, 371)
		Me.grHhsz.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvHhsz})
		'
		'grvHhsz
		'
		Me.grvHhsz.ActiveFilterEnabled = False
		Me.grvHhsz.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tb_codhhsz, Me.tb_deshhsz, Me.tb_desvino, Me.tb_tipozona})
		Me.grvHhsz.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
		Me.grvHhsz.Enabled = True
		Me.grvHhsz.GridControl = Me.grHhsz
		Me.grvHhsz.Name = "grvHhsz"
		Me.grvHhsz.OptionsCustomization.AllowRowSizing = True
		Me.grvHhsz.OptionsFilter.AllowFilterEditor = False
		Me.grvHhsz.OptionsNavigation.EnterMoveNextColumn = True
		Me.grvHhsz.OptionsNavigation.UseTabKey = False
		Me.grvHhsz.OptionsSelection.EnableAppearanceFocusedRow = False
		Me.grvHhsz.OptionsView.ColumnAutoWidth = False
		Me.grvHhsz.OptionsView.EnableAppearanceEvenRow = True
		Me.grvHhsz.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
		Me.grvHhsz.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
		Me.grvHhsz.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
		Me.grvHhsz.OptionsView.ShowGroupPanel = False
		'
		'tb_codhhsz
		'
		Me.tb_codhhsz.AppearanceCell.Options.UseBackColor = True
		Me.tb_codhhsz.AppearanceCell.Options.UseTextOptions = True
		Me.tb_codhhsz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.tb_codhhsz.AppearanceHeader.Options.UseTextOptions = True
		Me.tb_codhhsz.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.tb_codhhsz.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
		Me.tb_codhhsz.Caption = "Codice"
		Me.tb_codhhsz.Enabled = True
		Me.tb_codhhsz.FieldName = "tb_codhhsz"
		Me.tb_codhhsz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.tb_codhhsz.Name = "tb_codhhsz"
		Me.tb_codhhsz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.tb_codhhsz.OptionsFilter.AllowFilter = False
		Me.tb_codhhsz.Visible = True
		Me.tb_codhhsz.VisibleIndex = 0
		'
		'tb_deshhsz
		'
		Me.tb_deshhsz.AppearanceCell.Options.UseBackColor = True
		Me.tb_deshhsz.AppearanceCell.Options.UseTextOptions = True
		Me.tb_deshhsz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.tb_deshhsz.Caption = "Descrizione"
		Me.tb_deshhsz.Enabled = True
		Me.tb_deshhsz.FieldName = "tb_deshhsz"
		Me.tb_deshhsz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.tb_deshhsz.Name = "tb_deshhsz"
		Me.tb_deshhsz.Visible = True
		Me.tb_deshhsz.VisibleIndex = 1
		'
		'tb_desvino
		'
		Me.tb_desvino.AppearanceCell.Options.UseBackColor = True
		Me.tb_desvino.AppearanceCell.Options.UseTextOptions = True
		Me.tb_desvino.Caption = "Descr. vino"
		Me.tb_desvino.Enabled = True
		Me.tb_desvino.FieldName = "tb_desvino"
		Me.tb_desvino.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.tb_desvino.Name = "tb_desvino"
		Me.tb_desvino.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.tb_desvino.OptionsFilter.AllowFilter = False
		Me.tb_desvino.Visible = True
		Me.tb_desvino.VisibleIndex = 2
		'
		'tb_tipozona
		'
		Me.tb_tipozona.AppearanceCell.Options.UseBackColor = True
		Me.tb_tipozona.AppearanceCell.Options.UseTextOptions = True
		Me.tb_tipozona.Caption = "Tipo zona"
		Me.tb_tipozona.Enabled = True
		Me.tb_tipozona.FieldName = "tb_tipozona"
		Me.tb_tipozona.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.tb_tipozona.Name = "tb_tipozona"
		Me.tb_tipozona.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.tb_tipozona.OptionsFilter.AllowFilter = False
		Me.tb_tipozona.Visible = True
		Me.tb_tipozona.VisibleIndex = 3
		'
		'FRM__HHSZ
		'
		Me.ClientSize = New System.Drawing.Size(682, 404)
		Me.Controls.Add(Me.pnHhsz)
		Me.Controls.Add(Me.barDockControlLeft)
		Me.Controls.Add(Me.barDockControlRight)
		Me.Controls.Add(Me.barDockControlBottom)
		Me.Controls.Add(Me.barDockControlTop)
		Me.HelpButton = True
		Me.Name = "FRM__HHSZ"
		Me.Text = "SOTTOZONA/ZONA AMM. 6.18"
		CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pnHhsz, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnHhsz.ResumeLayout(False)
		CType(Me.grHhsz, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grvHhsz, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

	' Libero risorse
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub


	Public WithEvents NtsBarManager1 As NTSBarManager
	Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
	Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
	Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
	Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl

	' Toolbar
	Public WithEvents tlbMain As NTSBar
	Public WithEvents tlbNuovo As NTSBarButtonItem
	Public WithEvents tlbCancella As NTSBarButtonItem
	Public WithEvents tlbRipristina As NTSBarButtonItem
	Public WithEvents tlbZoom As NTSBarButtonItem
	Public WithEvents tlbGuida As NTSBarButtonItem
	Public WithEvents tlbEsci As NTSBarButtonItem

	' Pannelli
	Public WithEvents pnHhsz As NTSPanel

	' Griglia
	Public WithEvents grHhsz As NTSGrid
	Public WithEvents grvHhsz As NTSGridView

	Public WithEvents tb_codhhsz As NTSGridColumn
	Friend WithEvents tb_desvino As NTSGridColumn
	Friend WithEvents tb_tipozona As NTSGridColumn
	Public WithEvents tb_deshhsz As NTSGridColumn

End Class
