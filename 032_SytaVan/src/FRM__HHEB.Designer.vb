Partial Class FRM__HHEB

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM__HHEB))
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
        Me.pnHheb = New SytaVan.NTSPanel()
        Me.grHheb = New SytaVan.NTSGrid()
        Me.grvHheb = New SytaVan.NTSGridView()
        Me.tb_codhheb = New SytaVan.NTSGridColumn()
        Me.tb_deshheb = New SytaVan.NTSGridColumn()
        Me.tb_paese = New SytaVan.NTSGridColumn()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnHheb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnHheb.SuspendLayout()
        CType(Me.grHheb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvHheb, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnHheb
        '
        Me.pnHheb.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnHheb.Appearance.Options.UseBackColor = True
        Me.pnHheb.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnHheb.Controls.Add(Me.grHheb)
        Me.pnHheb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnHheb.Location = New System.Drawing.Point(0, 24)
        Me.pnHheb.Name = "pnHheb"
        Me.pnHheb.Size = New System.Drawing.Size(682, 380)
        '
        'grHheb
        '
        Me.grHheb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grHheb.Location = New System.Drawing.Point(4, 4)
        Me.grHheb.MainView = Me.grvHheb
        Me.grHheb.Name = "grHheb"
        Me.grHheb.NTSNoRidimensionamentoUltimaColonna = False
        Me.grHheb.Size = New System.Drawing.Size(676, 371)
        Me.grHheb.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvHheb})
        '
        'grvHheb
        '
        Me.grvHheb.ActiveFilterEnabled = False
        Me.grvHheb.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tb_codhheb, Me.tb_deshheb, Me.tb_paese})
        Me.grvHheb.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvHheb.Enabled = True
        Me.grvHheb.GridControl = Me.grHheb
        Me.grvHheb.Name = "grvHheb"
        Me.grvHheb.OptionsCustomization.AllowRowSizing = True
        Me.grvHheb.OptionsFilter.AllowFilterEditor = False
        Me.grvHheb.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvHheb.OptionsNavigation.UseTabKey = False
        Me.grvHheb.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvHheb.OptionsView.ColumnAutoWidth = False
        Me.grvHheb.OptionsView.EnableAppearanceEvenRow = True
        Me.grvHheb.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvHheb.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvHheb.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvHheb.OptionsView.ShowGroupPanel = False
        '
        'tb_codhheb
        '
        Me.tb_codhheb.AppearanceCell.Options.UseBackColor = True
        Me.tb_codhheb.AppearanceCell.Options.UseTextOptions = True
        Me.tb_codhheb.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_codhheb.AppearanceHeader.Options.UseTextOptions = True
        Me.tb_codhheb.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.tb_codhheb.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.tb_codhheb.Caption = "Codice"
        Me.tb_codhheb.Enabled = True
        Me.tb_codhheb.FieldName = "tb_codhheb"
        Me.tb_codhheb.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_codhheb.Name = "tb_codhheb"
        Me.tb_codhheb.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_codhheb.OptionsFilter.AllowFilter = False
        Me.tb_codhheb.Visible = True
        Me.tb_codhheb.VisibleIndex = 0
        '
        'tb_deshheb
        '
        Me.tb_deshheb.AppearanceCell.Options.UseBackColor = True
        Me.tb_deshheb.AppearanceCell.Options.UseTextOptions = True
        Me.tb_deshheb.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_deshheb.Caption = "Descrizione"
        Me.tb_deshheb.Enabled = True
        Me.tb_deshheb.FieldName = "tb_deshheb"
        Me.tb_deshheb.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_deshheb.Name = "tb_deshheb"
        Me.tb_deshheb.Visible = True
        Me.tb_deshheb.VisibleIndex = 1
        '
        'tb_paese
        '
        Me.tb_paese.AppearanceCell.Options.UseBackColor = True
        Me.tb_paese.AppearanceCell.Options.UseTextOptions = True
        Me.tb_paese.Caption = "Paese"
        Me.tb_paese.Enabled = True
        Me.tb_paese.FieldName = "tb_paese"
        Me.tb_paese.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_paese.Name = "tb_paese"
        Me.tb_paese.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_paese.OptionsFilter.AllowFilter = False
        Me.tb_paese.Visible = True
        Me.tb_paese.VisibleIndex = 2
        '
        'FRM__HHEB
        '
        Me.ClientSize = New System.Drawing.Size(682, 404)
        Me.Controls.Add(Me.pnHheb)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.HelpButton = True
        Me.Name = "FRM__HHEB"
        Me.Text = "E-BACCHUS (FONTE UE) 6.17"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnHheb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnHheb.ResumeLayout(False)
        CType(Me.grHheb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvHheb, System.ComponentModel.ISupportInitialize).EndInit()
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
    Public WithEvents pnHheb As NTSPanel
    Public WithEvents grHheb As NTSGrid
    Public WithEvents grvHheb As NTSGridView
    Public WithEvents tb_codhheb As NTSGridColumn
    Friend WithEvents tb_paese As NTSGridColumn
    Public WithEvents tb_deshheb As NTSGridColumn

End Class
