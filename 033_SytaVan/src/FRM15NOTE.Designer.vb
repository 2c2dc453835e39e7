Partial Public Class FRM15NOTE
    Inherits FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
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
    Public WithEvents tlbSalva As NTSBarButtonItem
    Public WithEvents tlbCancella As NTSBarButtonItem
    Public WithEvents tlbRipristina As NTSBarButtonItem
    Public WithEvents tlbZoom As NTSBarButtonItem
    Public WithEvents tlbImpostaStampante As NTSBarButtonItem
    Public WithEvents tlbStampa As NTSBarButtonItem
    Public WithEvents tlbStampaVideo As NTSBarButtonItem
    Public WithEvents tlbEsci As NTSBarButtonItem
    Public WithEvents pnTabe As NTSPanel
    Public WithEvents grTabe As NTSGrid
    Public WithEvents grvTabe As NTSGridView
    Public WithEvents tb_conto As NTSGridColumn
    Public WithEvents tb_desconto As NTSGridColumn
    Public WithEvents tb_datanota As NTSGridColumn
    Public WithEvents fmFiltristampa As NTSGroupBox
    Public WithEvents edConto As NTSTextBoxNum
    Public WithEvents lbConto As NTSLabel
    Friend WithEvents edAData As NTSTextBoxData
    Public WithEvents lbAData As NTSLabel
    Friend WithEvents edDaData As NTSTextBoxData
    Public WithEvents lbDaData As NTSLabel
    Public WithEvents xxConto As NTSLabel
    Public WithEvents tb_testo As NTSGridColumn

    '--------- QUESTA REGIONE E` PROTETTA, NON MODIFICARE ------------START
    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15NOTE))
        Me.NtsBarManager1 = New NTSBarManager
        Me.tlbMain = New NTSBar
        Me.tlbNuovo = New NTSBarButtonItem
        Me.tlbSalva = New NTSBarButtonItem
        Me.tlbRipristina = New NTSBarButtonItem
        Me.tlbCancella = New NTSBarButtonItem
        Me.tlbZoom = New NTSBarButtonItem
        Me.tlbStampa = New NTSBarButtonItem
        Me.tlbStampaVideo = New NTSBarButtonItem
        Me.tlbEsci = New NTSBarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.tlbImpostaStampante = New NTSBarButtonItem
        Me.pnTabe = New NTSPanel
        Me.grTabe = New NTSGrid
        Me.grvTabe = New NTSGridView
        Me.tb_conto = New NTSGridColumn
        Me.tb_desconto = New NTSGridColumn
        Me.tb_datanota = New NTSGridColumn
        Me.tb_testo = New NTSGridColumn
        Me.fmFiltristampa = New NTSGroupBox
        Me.edAData = New NTSTextBoxData
        Me.lbAData = New NTSLabel
        Me.edDaData = New NTSTextBoxData
        Me.lbDaData = New NTSLabel
        Me.xxConto = New NTSLabel
        Me.edConto = New NTSTextBoxNum
        Me.lbConto = New NTSLabel
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTabe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTabe.SuspendLayout()
        CType(Me.grTabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvTabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFiltristampa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmFiltristampa.SuspendLayout()
        CType(Me.edAData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDaData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edConto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbNuovo, Me.tlbSalva, Me.tlbCancella, Me.tlbRipristina, Me.tlbZoom, Me.tlbStampa, Me.tlbStampaVideo, Me.tlbImpostaStampante, Me.tlbEsci})
        Me.NtsBarManager1.MaxItemId = 13
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampa, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaVideo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImpostaStampante), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci, True)})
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
        'tlbSalva
        '
        Me.tlbSalva.Caption = "Salva"
        Me.tlbSalva.Glyph = CType(resources.GetObject("tlbSalva.Glyph"), System.Drawing.Image)
        Me.tlbSalva.Id = 1
        Me.tlbSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.tlbSalva.Name = "tlbSalva"
        Me.tlbSalva.Visible = True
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
        'tlbStampa
        '
        Me.tlbStampa.Caption = "Stampa"
        Me.tlbStampa.Glyph = CType(resources.GetObject("tlbStampa.Glyph"), System.Drawing.Image)
        Me.tlbStampa.Id = 10
        Me.tlbStampa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.tlbStampa.Name = "tlbStampa"
        Me.tlbStampa.Visible = True
        '
        'tlbStampaVideo
        '
        Me.tlbStampaVideo.Caption = "Stampa a video"
        Me.tlbStampaVideo.Glyph = CType(resources.GetObject("tlbStampaVideo.Glyph"), System.Drawing.Image)
        Me.tlbStampaVideo.Id = 11
        Me.tlbStampaVideo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.tlbStampaVideo.Name = "tlbStampaVideo"
        Me.tlbStampaVideo.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Glyph = CType(resources.GetObject("tlbEsci.Glyph"), System.Drawing.Image)
        Me.tlbEsci.Id = 12
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.NtsBarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(917, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 497)
        Me.barDockControlBottom.Manager = Me.NtsBarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(917, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.NtsBarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 473)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(917, 24)
        Me.barDockControlRight.Manager = Me.NtsBarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 473)
        '
        'tlbImpostaStampante
        '
        Me.tlbImpostaStampante.Caption = "Imposta stampante"
        Me.tlbImpostaStampante.Id = 9
        Me.tlbImpostaStampante.Name = "tlbImpostaStampante"
        Me.tlbImpostaStampante.Visible = True
        '
        'pnTabe
        '
        Me.pnTabe.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTabe.Appearance.Options.UseBackColor = True
        Me.pnTabe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTabe.Controls.Add(Me.grTabe)
        Me.pnTabe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTabe.Location = New System.Drawing.Point(0, 135)
        Me.pnTabe.Margin = New System.Windows.Forms.Padding(4)
        Me.pnTabe.Name = "pnTabe"
        Me.pnTabe.Size = New System.Drawing.Size(917, 362)
        '
        'grTabe
        '
        Me.grTabe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grTabe.Location = New System.Drawing.Point(0, 0)
        Me.grTabe.MainView = Me.grvTabe
        Me.grTabe.Name = "grTabe"
        Me.grTabe.NTSNoRidimensionamentoUltimaColonna = False
        Me.grTabe.Size = New System.Drawing.Size(917, 362)
        Me.grTabe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvTabe})
        '
        'grvTabe
        '
        Me.grvTabe.ActiveFilterEnabled = False
        Me.grvTabe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tb_conto, Me.tb_desconto, Me.tb_datanota, Me.tb_testo})
        Me.grvTabe.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvTabe.Enabled = True
        Me.grvTabe.GridControl = Me.grTabe
        Me.grvTabe.Name = "grvTabe"
        Me.grvTabe.OptionsCustomization.AllowRowSizing = True
        Me.grvTabe.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvTabe.OptionsNavigation.UseTabKey = False
        Me.grvTabe.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvTabe.OptionsView.ColumnAutoWidth = False
        Me.grvTabe.OptionsView.EnableAppearanceEvenRow = True
        Me.grvTabe.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvTabe.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvTabe.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvTabe.OptionsView.ShowGroupPanel = False
        '
        'tb_conto
        '
        Me.tb_conto.AppearanceCell.Options.UseBackColor = True
        Me.tb_conto.AppearanceCell.Options.UseTextOptions = True
        Me.tb_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_conto.AppearanceHeader.Options.UseTextOptions = True
        Me.tb_conto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.tb_conto.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.tb_conto.Caption = "Conto"
        Me.tb_conto.Enabled = True
        Me.tb_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_conto.FieldName = "tb_conto"
        Me.tb_conto.Name = "tb_conto"
        Me.tb_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.tb_conto.OptionsFilter.AllowFilter = False
        Me.tb_conto.Visible = True
        Me.tb_conto.VisibleIndex = 0
        Me.tb_conto.Width = 87
        '
        'tb_desconto
        '
        Me.tb_desconto.AppearanceCell.Options.UseBackColor = True
        Me.tb_desconto.AppearanceCell.Options.UseTextOptions = True
        Me.tb_desconto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_desconto.AppearanceHeader.Options.UseTextOptions = True
        Me.tb_desconto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.tb_desconto.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.tb_desconto.Caption = "Descr. Conto"
        Me.tb_desconto.Enabled = False
        Me.tb_desconto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_desconto.FieldName = "tb_desconto"
        Me.tb_desconto.Name = "tb_desconto"
        Me.tb_desconto.OptionsColumn.AllowEdit = False
        Me.tb_desconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.tb_desconto.OptionsColumn.ReadOnly = True
        Me.tb_desconto.OptionsFilter.AllowFilter = False
        Me.tb_desconto.Visible = True
        Me.tb_desconto.VisibleIndex = 1
        Me.tb_desconto.Width = 268
        '
        'tb_datanota
        '
        Me.tb_datanota.AppearanceCell.Options.UseBackColor = True
        Me.tb_datanota.AppearanceCell.Options.UseTextOptions = True
        Me.tb_datanota.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_datanota.AppearanceHeader.Options.UseTextOptions = True
        Me.tb_datanota.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.tb_datanota.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.tb_datanota.Caption = "Data"
        Me.tb_datanota.Enabled = True
        Me.tb_datanota.FieldName = "tb_datanota"
        Me.tb_datanota.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_datanota.Name = "tb_datanota"
        Me.tb_datanota.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.tb_datanota.OptionsFilter.AllowFilter = False
        Me.tb_datanota.Visible = True
        Me.tb_datanota.VisibleIndex = 2
        Me.tb_datanota.Width = 120
        '
        'tb_testo
        '
        Me.tb_testo.AppearanceCell.Options.UseBackColor = True
        Me.tb_testo.AppearanceCell.Options.UseTextOptions = True
        Me.tb_testo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_testo.AppearanceHeader.Options.UseTextOptions = True
        Me.tb_testo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.tb_testo.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.tb_testo.Caption = "Nota"
        Me.tb_testo.Enabled = True
        Me.tb_testo.FieldName = "tb_testo"
        Me.tb_testo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_testo.Name = "tb_testo"
        Me.tb_testo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.tb_testo.OptionsFilter.AllowFilter = False
        Me.tb_testo.Visible = True
        Me.tb_testo.VisibleIndex = 3
        Me.tb_testo.Width = 400
        '
        'fmFiltristampa
        '
        Me.fmFiltristampa.AllowDrop = True
        Me.fmFiltristampa.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFiltristampa.Appearance.Options.UseBackColor = True
        Me.fmFiltristampa.Controls.Add(Me.edAData)
        Me.fmFiltristampa.Controls.Add(Me.lbAData)
        Me.fmFiltristampa.Controls.Add(Me.edDaData)
        Me.fmFiltristampa.Controls.Add(Me.lbDaData)
        Me.fmFiltristampa.Controls.Add(Me.xxConto)
        Me.fmFiltristampa.Controls.Add(Me.edConto)
        Me.fmFiltristampa.Controls.Add(Me.lbConto)
        Me.fmFiltristampa.Dock = System.Windows.Forms.DockStyle.Top
        Me.fmFiltristampa.Location = New System.Drawing.Point(0, 24)
        Me.fmFiltristampa.Margin = New System.Windows.Forms.Padding(4)
        Me.fmFiltristampa.Name = "fmFiltristampa"
        Me.fmFiltristampa.Size = New System.Drawing.Size(917, 111)
        Me.fmFiltristampa.Text = "FILTRI"
        '
        'edAData
        '
        Me.edAData.Location = New System.Drawing.Point(68, 72)
        Me.edAData.Name = "edAData"
        Me.edAData.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAData.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAData.Properties.AutoHeight = False
        Me.edAData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAData.Properties.MaxLength = 65536
        Me.edAData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAData.Size = New System.Drawing.Size(100, 20)
        '
        'lbAData
        '
        Me.lbAData.BackColor = System.Drawing.Color.Transparent
        Me.lbAData.Location = New System.Drawing.Point(4, 72)
        Me.lbAData.Name = "lbAData"
        Me.lbAData.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSNone
        Me.lbAData.Size = New System.Drawing.Size(60, 20)
        Me.lbAData.Text = "A data"
        Me.lbAData.UseMnemonic = False
        '
        'edDaData
        '
        Me.edDaData.Location = New System.Drawing.Point(68, 48)
        Me.edDaData.Name = "edDaData"
        Me.edDaData.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDaData.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDaData.Properties.AutoHeight = False
        Me.edDaData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDaData.Properties.MaxLength = 65536
        Me.edDaData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDaData.Size = New System.Drawing.Size(100, 20)
        '
        'lbDaData
        '
        Me.lbDaData.BackColor = System.Drawing.Color.Transparent
        Me.lbDaData.Location = New System.Drawing.Point(4, 48)
        Me.lbDaData.Name = "lbDaData"
        Me.lbDaData.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSNone
        Me.lbDaData.Size = New System.Drawing.Size(60, 20)
        Me.lbDaData.Text = "Da data"
        Me.lbDaData.UseMnemonic = False
        '
        'xxConto
        '
        Me.xxConto.AutoEllipsis = True
        Me.xxConto.BackColor = System.Drawing.Color.Transparent
        Me.xxConto.Location = New System.Drawing.Point(176, 24)
        Me.xxConto.Name = "xxConto"
        Me.xxConto.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSNotUsed
        Me.xxConto.Size = New System.Drawing.Size(372, 20)
        Me.xxConto.UseMnemonic = False
        '
        'edConto
        '
        Me.edConto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edConto.EditValue = "0"
        Me.edConto.Location = New System.Drawing.Point(68, 24)
        Me.edConto.Name = "edConto"
        Me.edConto.Properties.Appearance.Options.UseTextOptions = True
        Me.edConto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edConto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edConto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edConto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edConto.Properties.MaxLength = 65536
        Me.edConto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edConto.Size = New System.Drawing.Size(100, 20)
        '
        'lbConto
        '
        Me.lbConto.BackColor = System.Drawing.Color.Transparent
        Me.lbConto.Location = New System.Drawing.Point(4, 24)
        Me.lbConto.Name = "lbConto"
        Me.lbConto.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSNone
        Me.lbConto.Size = New System.Drawing.Size(60, 20)
        Me.lbConto.Text = "Cliente"
        Me.lbConto.UseMnemonic = False
        '
        'FRM15NOTE
        '
        Me.ClientSize = New System.Drawing.Size(917, 497)
        Me.Controls.Add(Me.pnTabe)
        Me.Controls.Add(Me.fmFiltristampa)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.HelpButton = True
        Me.Name = "FRM15NOTE"
        Me.Text = "GESTIONE NOTE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTabe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTabe.ResumeLayout(False)
        CType(Me.grTabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvTabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmFiltristampa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmFiltristampa.ResumeLayout(False)
        CType(Me.edAData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDaData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edConto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
