Imports SytaVan.CLN__STD
Imports SytaVan.CLN_SQL
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM15RIGU
    Inherits FRM__CHIL

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Public WithEvents grSeconf As NTSGrid
    Public WithEvents grvSeconf As NTSGridView
    Public WithEvents cu_anno As NTSGridColumn
    Public WithEvents cu_datareg As NTSGridColumn
    Public WithEvents cu_centro As NTSGridColumn
    Public WithEvents xx_centro As NTSGridColumn
    Public WithEvents cu_numreg As NTSGridColumn
    Public WithEvents cu_tipodoc As NTSGridColumn
    Public WithEvents cu_datadoc As NTSGridColumn
    Public WithEvents cu_numdoc As NTSGridColumn
    Public WithEvents cu_conto As NTSGridColumn
    Public WithEvents xx_conto As NTSGridColumn
    Public WithEvents cu_codart As NTSGridColumn
    Public WithEvents xx_codart As NTSGridColumn
    Public WithEvents cu_lordo As NTSGridColumn
    Public WithEvents cu_tara As NTSGridColumn
    Public WithEvents cu_netto As NTSGridColumn
    Friend WithEvents cu_gradouva As NTSGridColumn
    Public WithEvents cu_flagcontolavoro As NTSGridColumn
    Public WithEvents cu_riftipork As NTSGridColumn
    Public WithEvents cu_rifanno As NTSGridColumn
    Public WithEvents cu_rifserie As NTSGridColumn
    Public WithEvents cu_rifnumdoc As NTSGridColumn
    Public WithEvents pnTestata As NTSPanel
    Public WithEvents pnEstremiConferimento As NTSPanel
    Public WithEvents fmRegistrazione As NTSGroupBox
    Public WithEvents lbcu_centro As NTSLabel
    Public WithEvents cbcu_centro As NTSComboBox
    Public WithEvents pnGrado As NTSPanel
    Public WithEvents fmGrado As NTSGroupBox
    Friend WithEvents edGrado As NTSTextBoxNum
    Public WithEvents NtsLabel1 As NTSLabel

    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbMain As NTSBar
    Public WithEvents tlbNuovo As NTSBarButtonItem
    Public WithEvents tlbApri As NTSBarButtonItem
    Public WithEvents tlbSalva As NTSBarButtonItem
    Public WithEvents tlbRipristina As NTSBarButtonItem
    Public WithEvents tlbCancella As NTSBarButtonItem
    Public WithEvents tlbZoom As NTSBarButtonItem
    Public WithEvents tlbStampa As NTSBarButtonItem
    Public WithEvents tlbStampaVideo As NTSBarButtonItem
    Public WithEvents tlbGuida As NTSBarButtonItem
    Public WithEvents tlbEsci As NTSBarButtonItem
    Public WithEvents tlbLetturaGrado As NTSBarButtonItem
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents NtsBarManager1 As NTSBarManager
    Public WithEvents pnMovimento As NTSPanel
    Public WithEvents pnCentral As NTSPanel

    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.NtsBarManager1 = New SytaVan.NTSBarManager
        Me.tlbMain = New SytaVan.NTSBar
        Me.tlbLetturaGrado = New SytaVan.NTSBarButtonItem
        Me.tlbGuida = New SytaVan.NTSBarButtonItem
        Me.tlbEsci = New SytaVan.NTSBarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.tlbNuovo = New SytaVan.NTSBarButtonItem
        Me.tlbApri = New SytaVan.NTSBarButtonItem
        Me.tlbSalva = New SytaVan.NTSBarButtonItem
        Me.tlbRipristina = New SytaVan.NTSBarButtonItem
        Me.tlbCancella = New SytaVan.NTSBarButtonItem
        Me.tlbZoom = New SytaVan.NTSBarButtonItem
        Me.tlbStampa = New SytaVan.NTSBarButtonItem
        Me.tlbStampaVideo = New SytaVan.NTSBarButtonItem
        Me.pnMovimento = New SytaVan.NTSPanel
        Me.grSeconf = New SytaVan.NTSGrid
        Me.grvSeconf = New SytaVan.NTSGridView
        Me.cu_anno = New SytaVan.NTSGridColumn
        Me.cu_datareg = New SytaVan.NTSGridColumn
        Me.cu_centro = New SytaVan.NTSGridColumn
        Me.xx_centro = New SytaVan.NTSGridColumn
        Me.cu_conto = New SytaVan.NTSGridColumn
        Me.xx_conto = New SytaVan.NTSGridColumn
        Me.cu_codart = New SytaVan.NTSGridColumn
        Me.xx_codart = New SytaVan.NTSGridColumn
        Me.cu_lordo = New SytaVan.NTSGridColumn
        Me.cu_tara = New SytaVan.NTSGridColumn
        Me.cu_netto = New SytaVan.NTSGridColumn
        Me.cu_gradouva = New SytaVan.NTSGridColumn
        Me.cu_flagcontolavoro = New SytaVan.NTSGridColumn
        Me.cu_riftipork = New SytaVan.NTSGridColumn
        Me.cu_rifanno = New SytaVan.NTSGridColumn
        Me.cu_rifserie = New SytaVan.NTSGridColumn
        Me.cu_rifnumdoc = New SytaVan.NTSGridColumn
        Me.cu_numreg = New SytaVan.NTSGridColumn
        Me.cu_tipodoc = New SytaVan.NTSGridColumn
        Me.cu_datadoc = New SytaVan.NTSGridColumn
        Me.cu_numdoc = New SytaVan.NTSGridColumn
        Me.pnCentral = New SytaVan.NTSPanel
        Me.pnTestata = New SytaVan.NTSPanel
        Me.pnEstremiConferimento = New SytaVan.NTSPanel
        Me.fmRegistrazione = New SytaVan.NTSGroupBox
        Me.lbcu_centro = New SytaVan.NTSLabel
        Me.cbcu_centro = New SytaVan.NTSComboBox
        Me.pnGrado = New SytaVan.NTSPanel
        Me.fmGrado = New SytaVan.NTSGroupBox
        Me.NtsLabel1 = New SytaVan.NTSLabel
        Me.edGrado = New SytaVan.NTSTextBoxNum
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnMovimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMovimento.SuspendLayout()
        CType(Me.grSeconf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvSeconf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnCentral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCentral.SuspendLayout()
        CType(Me.pnTestata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTestata.SuspendLayout()
        CType(Me.pnEstremiConferimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnEstremiConferimento.SuspendLayout()
        CType(Me.fmRegistrazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmRegistrazione.SuspendLayout()
        CType(Me.cbcu_centro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnGrado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGrado.SuspendLayout()
        CType(Me.fmGrado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmGrado.SuspendLayout()
        CType(Me.edGrado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbLetturaGrado, Me.tlbGuida, Me.tlbEsci})
        Me.NtsBarManager1.MaxItemId = 5
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLetturaGrado, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbLetturaGrado
        '
        Me.tlbLetturaGrado.Caption = "Grado uva"
        Me.tlbLetturaGrado.Id = 9
        Me.tlbLetturaGrado.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.tlbLetturaGrado.Name = "tlbLetturaGrado"
        Me.tlbLetturaGrado.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Id = 10
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Id = 11
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(985, 29)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 511)
        Me.barDockControlBottom.Size = New System.Drawing.Size(985, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 29)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 482)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(985, 29)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 482)
        '
        'tlbNuovo
        '
        Me.tlbNuovo.Caption = "Nuovo"
        Me.tlbNuovo.Id = 0
        Me.tlbNuovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.tlbNuovo.Name = "tlbNuovo"
        Me.tlbNuovo.Visible = True
        '
        'tlbApri
        '
        Me.tlbApri.Caption = "Apri"
        Me.tlbApri.Id = 1
        Me.tlbApri.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.tlbApri.Name = "tlbApri"
        Me.tlbApri.Visible = True
        '
        'tlbSalva
        '
        Me.tlbSalva.Caption = "Salva"
        Me.tlbSalva.Id = 2
        Me.tlbSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.tlbSalva.Name = "tlbSalva"
        Me.tlbSalva.Visible = True
        '
        'tlbRipristina
        '
        Me.tlbRipristina.Caption = "Ripristina"
        Me.tlbRipristina.Id = 4
        Me.tlbRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.tlbRipristina.Name = "tlbRipristina"
        Me.tlbRipristina.Visible = True
        '
        'tlbCancella
        '
        Me.tlbCancella.Caption = "Cancella"
        Me.tlbCancella.Id = 5
        Me.tlbCancella.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.tlbCancella.Name = "tlbCancella"
        Me.tlbCancella.Visible = True
        '
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Id = 6
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbStampa
        '
        Me.tlbStampa.Caption = "Stampa"
        Me.tlbStampa.Id = 7
        Me.tlbStampa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.tlbStampa.Name = "tlbStampa"
        Me.tlbStampa.Visible = True
        '
        'tlbStampaVideo
        '
        Me.tlbStampaVideo.Caption = "StampaVideo"
        Me.tlbStampaVideo.Id = 8
        Me.tlbStampaVideo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.tlbStampaVideo.Name = "tlbStampaVideo"
        Me.tlbStampaVideo.Visible = True
        '
        'pnMovimento
        '
        Me.pnMovimento.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnMovimento.Appearance.Options.UseBackColor = True
        Me.pnMovimento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnMovimento.Controls.Add(Me.grSeconf)
        Me.pnMovimento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMovimento.Location = New System.Drawing.Point(0, 76)
        Me.pnMovimento.Name = "pnMovimento"
        Me.pnMovimento.Size = New System.Drawing.Size(985, 406)
        '
        'grSeconf
        '
        Me.grSeconf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grSeconf.Location = New System.Drawing.Point(0, 0)
        Me.grSeconf.MainView = Me.grvSeconf
        Me.grSeconf.Name = "grSeconf"
        Me.grSeconf.Size = New System.Drawing.Size(985, 406)
        Me.grSeconf.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvSeconf})
        '
        'grvSeconf
        '
        Me.grvSeconf.ActiveFilterEnabled = False
        Me.grvSeconf.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.cu_anno, Me.cu_datareg, Me.cu_centro, Me.xx_centro, Me.cu_conto, Me.xx_conto, Me.cu_codart, Me.xx_codart, Me.cu_lordo, Me.cu_tara, Me.cu_netto, Me.cu_gradouva, Me.cu_flagcontolavoro, Me.cu_riftipork, Me.cu_rifanno, Me.cu_rifserie, Me.cu_rifnumdoc, Me.cu_numreg, Me.cu_tipodoc, Me.cu_datadoc, Me.cu_numdoc})
        Me.grvSeconf.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvSeconf.Enabled = False
        Me.grvSeconf.GridControl = Me.grSeconf
        Me.grvSeconf.GroupPanelText = "Per raggruppare: Tasto DX sulla colonna -> Group by this column *** Per totali pa" & _
            "rziali/generali: sul piede di gruppo della colonna tasto DX -> SUM "
        Me.grvSeconf.Name = "grvSeconf"
        Me.grvSeconf.OptionsBehavior.Editable = False
        Me.grvSeconf.OptionsCustomization.AllowRowSizing = True
        Me.grvSeconf.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvSeconf.OptionsNavigation.UseTabKey = False
        Me.grvSeconf.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvSeconf.OptionsView.ColumnAutoWidth = False
        Me.grvSeconf.OptionsView.EnableAppearanceEvenRow = True
        Me.grvSeconf.OptionsView.ShowGroupPanel = False
        '
        'cu_anno
        '
        Me.cu_anno.AppearanceCell.Options.UseBackColor = True
        Me.cu_anno.AppearanceCell.Options.UseTextOptions = True
        Me.cu_anno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_anno.Caption = "Anno"
        Me.cu_anno.Enabled = True
        Me.cu_anno.FieldName = "cu_anno"
        Me.cu_anno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_anno.Name = "cu_anno"
        Me.cu_anno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_anno.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_anno.Visible = True
        Me.cu_anno.VisibleIndex = 0
        Me.cu_anno.Width = 58
        '
        'cu_datareg
        '
        Me.cu_datareg.AppearanceCell.Options.UseBackColor = True
        Me.cu_datareg.AppearanceCell.Options.UseTextOptions = True
        Me.cu_datareg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_datareg.Caption = "Data Reg."
        Me.cu_datareg.Enabled = True
        Me.cu_datareg.FieldName = "cu_datareg"
        Me.cu_datareg.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_datareg.Name = "cu_datareg"
        Me.cu_datareg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_datareg.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_datareg.Visible = True
        Me.cu_datareg.VisibleIndex = 1
        '
        'cu_centro
        '
        Me.cu_centro.AppearanceCell.Options.UseBackColor = True
        Me.cu_centro.AppearanceCell.Options.UseTextOptions = True
        Me.cu_centro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_centro.Caption = "Centro raccolta"
        Me.cu_centro.Enabled = True
        Me.cu_centro.FieldName = "cu_centro"
        Me.cu_centro.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_centro.Name = "cu_centro"
        Me.cu_centro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_centro.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_centro.Visible = True
        Me.cu_centro.VisibleIndex = 2
        '
        'xx_centro
        '
        Me.xx_centro.AppearanceCell.Options.UseBackColor = True
        Me.xx_centro.AppearanceCell.Options.UseTextOptions = True
        Me.xx_centro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_centro.Caption = "Descr. centro"
        Me.xx_centro.Enabled = True
        Me.xx_centro.FieldName = "xx_centro"
        Me.xx_centro.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_centro.Name = "xx_centro"
        Me.xx_centro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.xx_centro.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.xx_centro.Visible = True
        Me.xx_centro.VisibleIndex = 3
        '
        'cu_conto
        '
        Me.cu_conto.AppearanceCell.Options.UseBackColor = True
        Me.cu_conto.AppearanceCell.Options.UseTextOptions = True
        Me.cu_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_conto.Caption = "Codice conto"
        Me.cu_conto.Enabled = True
        Me.cu_conto.FieldName = "cu_conto"
        Me.cu_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_conto.Name = "cu_conto"
        Me.cu_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_conto.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_conto.Visible = True
        Me.cu_conto.VisibleIndex = 8
        Me.cu_conto.Width = 90
        '
        'xx_conto
        '
        Me.xx_conto.AppearanceCell.Options.UseBackColor = True
        Me.xx_conto.AppearanceCell.Options.UseTextOptions = True
        Me.xx_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_conto.Caption = "Descr. conto"
        Me.xx_conto.Enabled = True
        Me.xx_conto.FieldName = "xx_conto"
        Me.xx_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_conto.Name = "xx_conto"
        Me.xx_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.xx_conto.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.xx_conto.Visible = True
        Me.xx_conto.VisibleIndex = 9
        Me.xx_conto.Width = 112
        '
        'cu_codart
        '
        Me.cu_codart.AppearanceCell.Options.UseBackColor = True
        Me.cu_codart.AppearanceCell.Options.UseTextOptions = True
        Me.cu_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_codart.Caption = "Articolo"
        Me.cu_codart.Enabled = True
        Me.cu_codart.FieldName = "cu_codart"
        Me.cu_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_codart.Name = "cu_codart"
        Me.cu_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_codart.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_codart.Visible = True
        Me.cu_codart.VisibleIndex = 10
        '
        'xx_codart
        '
        Me.xx_codart.AppearanceCell.Options.UseBackColor = True
        Me.xx_codart.AppearanceCell.Options.UseTextOptions = True
        Me.xx_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_codart.Caption = "Descr. articolo"
        Me.xx_codart.Enabled = True
        Me.xx_codart.FieldName = "xx_codart"
        Me.xx_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_codart.Name = "xx_codart"
        Me.xx_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.xx_codart.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.xx_codart.Visible = True
        Me.xx_codart.VisibleIndex = 11
        '
        'cu_lordo
        '
        Me.cu_lordo.AppearanceCell.Options.UseBackColor = True
        Me.cu_lordo.AppearanceCell.Options.UseTextOptions = True
        Me.cu_lordo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_lordo.Caption = "Lordo"
        Me.cu_lordo.Enabled = True
        Me.cu_lordo.FieldName = "cu_lordo"
        Me.cu_lordo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_lordo.Name = "cu_lordo"
        Me.cu_lordo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_lordo.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_lordo.Visible = True
        Me.cu_lordo.VisibleIndex = 12
        '
        'cu_tara
        '
        Me.cu_tara.AppearanceCell.Options.UseBackColor = True
        Me.cu_tara.AppearanceCell.Options.UseTextOptions = True
        Me.cu_tara.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_tara.Caption = "Tara"
        Me.cu_tara.Enabled = True
        Me.cu_tara.FieldName = "cu_tara"
        Me.cu_tara.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_tara.Name = "cu_tara"
        Me.cu_tara.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_tara.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_tara.Visible = True
        Me.cu_tara.VisibleIndex = 13
        '
        'cu_netto
        '
        Me.cu_netto.AppearanceCell.Options.UseBackColor = True
        Me.cu_netto.AppearanceCell.Options.UseTextOptions = True
        Me.cu_netto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_netto.Caption = "Netto"
        Me.cu_netto.Enabled = True
        Me.cu_netto.FieldName = "cu_netto"
        Me.cu_netto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_netto.Name = "cu_netto"
        Me.cu_netto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_netto.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_netto.Visible = True
        Me.cu_netto.VisibleIndex = 14
        '
        'cu_gradouva
        '
        Me.cu_gradouva.AppearanceCell.Options.UseBackColor = True
        Me.cu_gradouva.AppearanceCell.Options.UseTextOptions = True
        Me.cu_gradouva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_gradouva.Caption = "Grado uva"
        Me.cu_gradouva.Enabled = True
        Me.cu_gradouva.FieldName = "cu_gradouva"
        Me.cu_gradouva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_gradouva.Name = "cu_gradouva"
        Me.cu_gradouva.Visible = True
        Me.cu_gradouva.VisibleIndex = 15
        '
        'cu_flagcontolavoro
        '
        Me.cu_flagcontolavoro.AppearanceCell.Options.UseBackColor = True
        Me.cu_flagcontolavoro.AppearanceCell.Options.UseTextOptions = True
        Me.cu_flagcontolavoro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_flagcontolavoro.Caption = "Conto lavoro"
        Me.cu_flagcontolavoro.Enabled = True
        Me.cu_flagcontolavoro.FieldName = "cu_flagcontolavoro"
        Me.cu_flagcontolavoro.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_flagcontolavoro.Name = "cu_flagcontolavoro"
        Me.cu_flagcontolavoro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_flagcontolavoro.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_flagcontolavoro.Visible = True
        Me.cu_flagcontolavoro.VisibleIndex = 16
        '
        'cu_riftipork
        '
        Me.cu_riftipork.AppearanceCell.Options.UseBackColor = True
        Me.cu_riftipork.AppearanceCell.Options.UseTextOptions = True
        Me.cu_riftipork.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_riftipork.Caption = "Tipo doc."
        Me.cu_riftipork.Enabled = True
        Me.cu_riftipork.FieldName = "cu_riftipork"
        Me.cu_riftipork.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_riftipork.Name = "cu_riftipork"
        Me.cu_riftipork.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_riftipork.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_riftipork.Visible = True
        Me.cu_riftipork.VisibleIndex = 17
        '
        'cu_rifanno
        '
        Me.cu_rifanno.AppearanceCell.Options.UseBackColor = True
        Me.cu_rifanno.AppearanceCell.Options.UseTextOptions = True
        Me.cu_rifanno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_rifanno.Caption = "Anno doc."
        Me.cu_rifanno.Enabled = True
        Me.cu_rifanno.FieldName = "cu_rifanno"
        Me.cu_rifanno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_rifanno.Name = "cu_rifanno"
        Me.cu_rifanno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_rifanno.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_rifanno.Visible = True
        Me.cu_rifanno.VisibleIndex = 18
        '
        'cu_rifserie
        '
        Me.cu_rifserie.AppearanceCell.Options.UseBackColor = True
        Me.cu_rifserie.AppearanceCell.Options.UseTextOptions = True
        Me.cu_rifserie.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_rifserie.Caption = "Serie doc."
        Me.cu_rifserie.Enabled = True
        Me.cu_rifserie.FieldName = "cu_rifserie"
        Me.cu_rifserie.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_rifserie.Name = "cu_rifserie"
        Me.cu_rifserie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_rifserie.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_rifserie.Visible = True
        Me.cu_rifserie.VisibleIndex = 19
        '
        'cu_rifnumdoc
        '
        Me.cu_rifnumdoc.AppearanceCell.Options.UseBackColor = True
        Me.cu_rifnumdoc.AppearanceCell.Options.UseTextOptions = True
        Me.cu_rifnumdoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_rifnumdoc.Caption = "Tipo doc."
        Me.cu_rifnumdoc.Enabled = True
        Me.cu_rifnumdoc.FieldName = "cu_rifnumdoc"
        Me.cu_rifnumdoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_rifnumdoc.Name = "cu_rifnumdoc"
        Me.cu_rifnumdoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_rifnumdoc.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_rifnumdoc.Visible = True
        Me.cu_rifnumdoc.VisibleIndex = 20
        '
        'cu_numreg
        '
        Me.cu_numreg.AppearanceCell.Options.UseBackColor = True
        Me.cu_numreg.AppearanceCell.Options.UseTextOptions = True
        Me.cu_numreg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_numreg.Caption = "Numero"
        Me.cu_numreg.Enabled = True
        Me.cu_numreg.FieldName = "cu_numreg"
        Me.cu_numreg.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_numreg.Name = "cu_numreg"
        Me.cu_numreg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_numreg.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_numreg.Visible = True
        Me.cu_numreg.VisibleIndex = 4
        Me.cu_numreg.Width = 46
        '
        'cu_tipodoc
        '
        Me.cu_tipodoc.AppearanceCell.Options.UseBackColor = True
        Me.cu_tipodoc.AppearanceCell.Options.UseTextOptions = True
        Me.cu_tipodoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_tipodoc.Caption = "Tipo documento"
        Me.cu_tipodoc.Enabled = True
        Me.cu_tipodoc.FieldName = "cu_tipodoc"
        Me.cu_tipodoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_tipodoc.Name = "cu_tipodoc"
        Me.cu_tipodoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_tipodoc.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_tipodoc.Visible = True
        Me.cu_tipodoc.VisibleIndex = 5
        Me.cu_tipodoc.Width = 46
        '
        'cu_datadoc
        '
        Me.cu_datadoc.AppearanceCell.Options.UseBackColor = True
        Me.cu_datadoc.AppearanceCell.Options.UseTextOptions = True
        Me.cu_datadoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_datadoc.Caption = "Data doc."
        Me.cu_datadoc.Enabled = True
        Me.cu_datadoc.FieldName = "cu_datadoc"
        Me.cu_datadoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_datadoc.Name = "cu_datadoc"
        Me.cu_datadoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_datadoc.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_datadoc.Visible = True
        Me.cu_datadoc.VisibleIndex = 6
        Me.cu_datadoc.Width = 82
        '
        'cu_numdoc
        '
        Me.cu_numdoc.AppearanceCell.Options.UseBackColor = True
        Me.cu_numdoc.AppearanceCell.Options.UseTextOptions = True
        Me.cu_numdoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_numdoc.Caption = "Num. doc."
        Me.cu_numdoc.Enabled = True
        Me.cu_numdoc.FieldName = "cu_numdoc"
        Me.cu_numdoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_numdoc.Name = "cu_numdoc"
        Me.cu_numdoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_numdoc.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_numdoc.Visible = True
        Me.cu_numdoc.VisibleIndex = 7
        Me.cu_numdoc.Width = 91
        '
        'pnCentral
        '
        Me.pnCentral.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnCentral.Controls.Add(Me.pnMovimento)
        Me.pnCentral.Controls.Add(Me.pnTestata)
        Me.pnCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnCentral.Location = New System.Drawing.Point(0, 29)
        Me.pnCentral.Name = "pnCentral"
        Me.pnCentral.Size = New System.Drawing.Size(985, 482)
        '
        'pnTestata
        '
        Me.pnTestata.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTestata.Appearance.Options.UseBackColor = True
        Me.pnTestata.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTestata.Controls.Add(Me.pnGrado)
        Me.pnTestata.Controls.Add(Me.pnEstremiConferimento)
        Me.pnTestata.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTestata.Location = New System.Drawing.Point(0, 0)
        Me.pnTestata.Name = "pnTestata"
        Me.pnTestata.Size = New System.Drawing.Size(985, 76)
        '
        'pnEstremiConferimento
        '
        Me.pnEstremiConferimento.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnEstremiConferimento.Appearance.Options.UseBackColor = True
        Me.pnEstremiConferimento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnEstremiConferimento.Controls.Add(Me.fmRegistrazione)
        Me.pnEstremiConferimento.Location = New System.Drawing.Point(4, 4)
        Me.pnEstremiConferimento.Name = "pnEstremiConferimento"
        Me.pnEstremiConferimento.Size = New System.Drawing.Size(376, 64)
        '
        'fmRegistrazione
        '
        Me.fmRegistrazione.AllowDrop = True
        Me.fmRegistrazione.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmRegistrazione.Appearance.Options.UseBackColor = True
        Me.fmRegistrazione.Controls.Add(Me.lbcu_centro)
        Me.fmRegistrazione.Controls.Add(Me.cbcu_centro)
        Me.fmRegistrazione.Location = New System.Drawing.Point(4, 4)
        Me.fmRegistrazione.Name = "fmRegistrazione"
        Me.fmRegistrazione.Size = New System.Drawing.Size(368, 52)
        Me.fmRegistrazione.Text = "REGISTRAZIONE"
        '
        'lbcu_centro
        '
        Me.lbcu_centro.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_centro.Location = New System.Drawing.Point(4, 24)
        Me.lbcu_centro.Name = "lbcu_centro"
        Me.lbcu_centro.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Solid
        Me.lbcu_centro.Size = New System.Drawing.Size(128, 20)
        Me.lbcu_centro.Text = "Centro di raccolta"
        Me.lbcu_centro.UseMnemonic = False
        '
        'cbcu_centro
        '
        Me.cbcu_centro.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbcu_centro.Location = New System.Drawing.Point(136, 24)
        Me.cbcu_centro.Name = "cbcu_centro"
        Me.cbcu_centro.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cbcu_centro.Properties.Appearance.Options.UseBackColor = True
        Me.cbcu_centro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbcu_centro.Properties.DropDownRows = 30
        Me.cbcu_centro.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbcu_centro.Size = New System.Drawing.Size(228, 20)
        '
        'pnGrado
        '
        Me.pnGrado.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnGrado.Appearance.Options.UseBackColor = True
        Me.pnGrado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnGrado.Controls.Add(Me.fmGrado)
        Me.pnGrado.Location = New System.Drawing.Point(404, 4)
        Me.pnGrado.Name = "pnGrado"
        Me.pnGrado.Size = New System.Drawing.Size(376, 64)
        '
        'fmGrado
        '
        Me.fmGrado.AllowDrop = True
        Me.fmGrado.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmGrado.Appearance.Options.UseBackColor = True
        Me.fmGrado.Controls.Add(Me.edGrado)
        Me.fmGrado.Controls.Add(Me.NtsLabel1)
        Me.fmGrado.Location = New System.Drawing.Point(4, 4)
        Me.fmGrado.Name = "fmGrado"
        Me.fmGrado.Size = New System.Drawing.Size(368, 52)
        Me.fmGrado.Text = "RIFRATTOMETRO"
        '
        'NtsLabel1
        '
        Me.NtsLabel1.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel1.Location = New System.Drawing.Point(4, 24)
        Me.NtsLabel1.Name = "NtsLabel1"
        Me.NtsLabel1.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Solid
        Me.NtsLabel1.Size = New System.Drawing.Size(128, 20)
        Me.NtsLabel1.Text = "Grado"
        Me.NtsLabel1.UseMnemonic = False
        '
        'edGrado
        '
        Me.edGrado.EditValue = "0"
        Me.edGrado.Location = New System.Drawing.Point(152, 24)
        Me.edGrado.Name = "edGrado"
        Me.edGrado.Properties.Appearance.Options.UseTextOptions = True
        Me.edGrado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edGrado.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edGrado.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edGrado.Properties.AutoHeight = False
        Me.edGrado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edGrado.Properties.MaxLength = 65536
        Me.edGrado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edGrado.Size = New System.Drawing.Size(100, 20)
        '
        'FRM15RIGU
        '
        Me.ClientSize = New System.Drawing.Size(985, 511)
        Me.Controls.Add(Me.pnCentral)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRM15RIGU"
        Me.Text = "RILEVAZIONE GRADO UVA CONEFERIMENTI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnMovimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMovimento.ResumeLayout(False)
        CType(Me.grSeconf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvSeconf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnCentral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnCentral.ResumeLayout(False)
        CType(Me.pnTestata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTestata.ResumeLayout(False)
        CType(Me.pnEstremiConferimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnEstremiConferimento.ResumeLayout(False)
        CType(Me.fmRegistrazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmRegistrazione.ResumeLayout(False)
        CType(Me.cbcu_centro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnGrado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnGrado.ResumeLayout(False)
        CType(Me.fmGrado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmGrado.ResumeLayout(False)
        CType(Me.edGrado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
