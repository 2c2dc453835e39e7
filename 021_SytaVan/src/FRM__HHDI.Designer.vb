Partial Class FRM__HHDI

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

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
    Public WithEvents pnHhdi As NTSPanel
    Public WithEvents grHhdi As NTSGrid
    Public WithEvents grvHhdi As NTSGridView
    Public WithEvents tb_codhhdi As NTSGridColumn
    Public WithEvents tb_codalt As NTSGridColumn
    Public WithEvents tb_deshhdi As NTSGridColumn
    Public WithEvents tlbStrumenti As NTSBarSubItem
    Public WithEvents tlbAggiornaDaSIAN As NTSBarButtonItem
    Public WithEvents tlbVislog As NTSBarButtonItem

    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM__HHDI))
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
        Me.pnHhdi = New SytaVan.NTSPanel()
        Me.grHhdi = New SytaVan.NTSGrid()
        Me.grvHhdi = New SytaVan.NTSGridView()
        Me.tb_codhhdi = New SytaVan.NTSGridColumn()
        Me.tb_deshhdi = New SytaVan.NTSGridColumn()
        Me.tb_codalt = New SytaVan.NTSGridColumn()
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem()
        Me.tlbAggiornaDaSIAN = New SytaVan.NTSBarButtonItem()
        Me.tlbVislog = New SytaVan.NTSBarButtonItem()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnHhdi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnHhdi.SuspendLayout()
        CType(Me.grHhdi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvHhdi, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbNuovo, Me.tlbCancella, Me.tlbRipristina, Me.tlbStrumenti, Me.tlbZoom, Me.tlbGuida, Me.tlbEsci, Me.tlbAggiornaDaSIAN, Me.tlbVislog})
        Me.NtsBarManager1.MaxItemId = 16
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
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
        'tlbStrumenti
        '
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Id = 6
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAggiornaDaSIAN), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbVislog)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.tlbStrumenti.Visible = True
        '
        'tlbAggiornaDaSIAN
        '
        Me.tlbAggiornaDaSIAN.Caption = "Aggiorna da SIAN"
        Me.tlbAggiornaDaSIAN.Id = 7
        Me.tlbAggiornaDaSIAN.Name = "tlbAggiornaDaSIAN"
        Me.tlbAggiornaDaSIAN.Visible = True
        '
        'tlbVislog
        '
        Me.tlbVislog.Caption = "Visualizza log ultima elaborazione"
        Me.tlbVislog.Id = 16
        Me.tlbVislog.Name = "tlbVislog"
        Me.tlbVislog.Visible = True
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
        'pnHhdi
        '
        Me.pnHhdi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnHhdi.Appearance.Options.UseBackColor = True
        Me.pnHhdi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnHhdi.Controls.Add(Me.grHhdi)
        Me.pnHhdi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnHhdi.Location = New System.Drawing.Point(0, 24)
        Me.pnHhdi.Name = "pnHhdi"
        Me.pnHhdi.Size = New System.Drawing.Size(682, 380)
        '
        'grHhdi
        '
        Me.grHhdi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grHhdi.Location = New System.Drawing.Point(4, 4)
        Me.grHhdi.MainView = Me.grvHhdi
        Me.grHhdi.Name = "grHhdi"
        Me.grHhdi.NTSNoRidimensionamentoUltimaColonna = False
        Me.grHhdi.Size = New System.Drawing.Size(676, 368)
        Me.grHhdi.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvHhdi})
        '
        'grvHhdi
        '
        Me.grvHhdi.ActiveFilterEnabled = False
        Me.grvHhdi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tb_codhhdi, Me.tb_deshhdi, Me.tb_codalt})
        Me.grvHhdi.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvHhdi.Enabled = True
        Me.grvHhdi.GridControl = Me.grHhdi
        Me.grvHhdi.Name = "grvHhdi"
        Me.grvHhdi.OptionsCustomization.AllowRowSizing = True
        Me.grvHhdi.OptionsFilter.AllowFilterEditor = False
        Me.grvHhdi.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvHhdi.OptionsNavigation.UseTabKey = False
        Me.grvHhdi.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvHhdi.OptionsView.ColumnAutoWidth = False
        Me.grvHhdi.OptionsView.EnableAppearanceEvenRow = True
        Me.grvHhdi.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvHhdi.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvHhdi.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvHhdi.OptionsView.ShowGroupPanel = False
        '
        'tb_codhhdi
        '
        Me.tb_codhhdi.AppearanceCell.Options.UseBackColor = True
        Me.tb_codhhdi.AppearanceCell.Options.UseTextOptions = True
        Me.tb_codhhdi.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_codhhdi.AppearanceHeader.Options.UseTextOptions = True
        Me.tb_codhhdi.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.tb_codhhdi.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.tb_codhhdi.Caption = "Codice"
        Me.tb_codhhdi.Enabled = True
        Me.tb_codhhdi.FieldName = "tb_codhhdi"
        Me.tb_codhhdi.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_codhhdi.Name = "tb_codhhdi"
        Me.tb_codhhdi.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_codhhdi.OptionsFilter.AllowFilter = False
        Me.tb_codhhdi.Visible = True
        Me.tb_codhhdi.VisibleIndex = 0
        '
        'tb_deshhdi
        '
        Me.tb_deshhdi.AppearanceCell.Options.UseBackColor = True
        Me.tb_deshhdi.AppearanceCell.Options.UseTextOptions = True
        Me.tb_deshhdi.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_deshhdi.Caption = "Descrizione"
        Me.tb_deshhdi.Enabled = True
        Me.tb_deshhdi.FieldName = "tb_deshhdi"
        Me.tb_deshhdi.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_deshhdi.Name = "tb_deshhdi"
        Me.tb_deshhdi.Visible = True
        Me.tb_deshhdi.VisibleIndex = 1
        '
        'tb_codalt
        '
        Me.tb_codalt.AppearanceCell.Options.UseBackColor = True
        Me.tb_codalt.AppearanceCell.Options.UseTextOptions = True
        Me.tb_codalt.Caption = "Obsoleto"
        Me.tb_codalt.Enabled = True
        Me.tb_codalt.FieldName = "tb_codalt"
        Me.tb_codalt.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_codalt.Name = "tb_codalt"
        Me.tb_codalt.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_codalt.OptionsFilter.AllowFilter = False
        Me.tb_codalt.Visible = True
        Me.tb_codalt.VisibleIndex = 2
        '
        'FRM__HHDI
        '
        Me.ClientSize = New System.Drawing.Size(682, 404)
        Me.Controls.Add(Me.pnHhdi)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.HelpButton = True
        Me.Name = "FRM__HHDI"
        Me.Text = "NOME DOP-IGP 6.8"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnHhdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnHhdi.ResumeLayout(False)
        CType(Me.grHhdi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvHhdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
