Partial Class FRM15DUAR
    Inherits FRM__CHIL

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Public WithEvents NtsBarManager1 As NTSBarManager
    Public WithEvents tlbMain As NTSBar
    Public WithEvents tlbNuovo As NTSBarButtonItem
    Public WithEvents tlbElabora As NTSBarButtonItem
    Public WithEvents tlbSalva As NTSBarButtonItem
    Public WithEvents tlbCancella As NTSBarButtonItem
    Public WithEvents tlbRipristina As NTSBarButtonItem
    Public WithEvents tlbStampa As NTSBarButtonItem
    Public WithEvents tlbStampaVideo As NTSBarButtonItem
    Public WithEvents tlbStampa2 As NTSBarButtonItem
    Public WithEvents tlbStampaVideo2 As NTSBarButtonItem
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbGuida As NTSBarButtonItem
    Public WithEvents tlbEsci As NTSBarButtonItem
    Public WithEvents tlbStrumenti As NTSBarSubItem
    Public WithEvents tlbImpostaStampante As NTSBarButtonItem
    Public WithEvents tlbCaricaAgentiMancanti As NTSBarButtonItem
    Public WithEvents tlbRicalcoloPrenotato As NTSBarButtonItem
    Public WithEvents pnFiltri As NTSPanel
    Public WithEvents pnGriglia As NTSPanel
    Public WithEvents grTabe As NTSGrid
    Public WithEvents grvTabe As NTSGridView
    Public WithEvents lbCodart As NTSLabel
    Public WithEvents ar_codart As NTSGridColumn
    Public WithEvents ar_desint As NTSGridColumn
    Public WithEvents new_codart As NTSGridColumn
    Public WithEvents ar_descr As NTSGridColumn
    Public WithEvents new_descr As NTSGridColumn
    Public WithEvents new_desint As NTSGridColumn
    Public WithEvents ar_coddb As NTSGridColumn
    Public WithEvents new_coddb As NTSGridColumn
    Public WithEvents ar_hhannata As NTSGridColumn
    Public WithEvents new_hhannata As NTSGridColumn
    Public WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Public WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Public WithEvents tlbZoom As NTSBarButtonItem
    Public WithEvents pnParametri As NTSPanel
    Public WithEvents gbParametri As NTSGroupBox
    Public WithEvents xxCodart As NTSLabel
    Public WithEvents edCodart As NTSTextBoxStr
    Public WithEvents ckFasi As NTSCheckBox
    Public WithEvents ckConai As NTSCheckBox
    Public WithEvents ckKit As NTSCheckBox
    Public WithEvents ckArtval As NTSCheckBox
    Public WithEvents ckProvvigioni As NTSCheckBox
    Public WithEvents ckSconti As NTSCheckBox
    Public WithEvents ckListini As NTSCheckBox


    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15DUAR))
        Me.NtsBarManager1 = New SytaVan.NTSBarManager()
        Me.tlbMain = New SytaVan.NTSBar()
        Me.tlbElabora = New SytaVan.NTSBarButtonItem()
        Me.tlbZoom = New SytaVan.NTSBarButtonItem()
        Me.tlbGuida = New SytaVan.NTSBarButtonItem()
        Me.tlbEsci = New SytaVan.NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.tlbNuovo = New SytaVan.NTSBarButtonItem()
        Me.tlbSalva = New SytaVan.NTSBarButtonItem()
        Me.tlbRipristina = New SytaVan.NTSBarButtonItem()
        Me.tlbCancella = New SytaVan.NTSBarButtonItem()
        Me.tlbStampa = New SytaVan.NTSBarButtonItem()
        Me.tlbStampaVideo = New SytaVan.NTSBarButtonItem()
        Me.tlbStampa2 = New SytaVan.NTSBarButtonItem()
        Me.tlbStampaVideo2 = New SytaVan.NTSBarButtonItem()
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem()
        Me.tlbImpostaStampante = New SytaVan.NTSBarButtonItem()
        Me.tlbCaricaAgentiMancanti = New SytaVan.NTSBarButtonItem()
        Me.tlbRicalcoloPrenotato = New SytaVan.NTSBarButtonItem()
        Me.pnFiltri = New SytaVan.NTSPanel()
        Me.xxCodart = New SytaVan.NTSLabel()
        Me.edCodart = New SytaVan.NTSTextBoxStr()
        Me.lbCodart = New SytaVan.NTSLabel()
        Me.pnGriglia = New SytaVan.NTSPanel()
        Me.grTabe = New SytaVan.NTSGrid()
        Me.grvTabe = New SytaVan.NTSGridView()
        Me.ar_codart = New SytaVan.NTSGridColumn()
        Me.ar_descr = New SytaVan.NTSGridColumn()
        Me.ar_desint = New SytaVan.NTSGridColumn()
        Me.new_codart = New SytaVan.NTSGridColumn()
        Me.new_descr = New SytaVan.NTSGridColumn()
        Me.new_desint = New SytaVan.NTSGridColumn()
        Me.ar_coddb = New SytaVan.NTSGridColumn()
        Me.new_coddb = New SytaVan.NTSGridColumn()
        Me.ar_hhannata = New SytaVan.NTSGridColumn()
        Me.new_hhannata = New SytaVan.NTSGridColumn()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.pnParametri = New SytaVan.NTSPanel()
        Me.gbParametri = New SytaVan.NTSGroupBox()
        Me.ckFasi = New SytaVan.NTSCheckBox()
        Me.ckConai = New SytaVan.NTSCheckBox()
        Me.ckKit = New SytaVan.NTSCheckBox()
        Me.ckArtval = New SytaVan.NTSCheckBox()
        Me.ckProvvigioni = New SytaVan.NTSCheckBox()
        Me.ckSconti = New SytaVan.NTSCheckBox()
        Me.ckListini = New SytaVan.NTSCheckBox()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnFiltri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnFiltri.SuspendLayout()
        CType(Me.edCodart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnGriglia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGriglia.SuspendLayout()
        CType(Me.grTabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvTabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnParametri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnParametri.SuspendLayout()
        CType(Me.gbParametri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbParametri.SuspendLayout()
        CType(Me.ckFasi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckConai.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckKit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckArtval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckProvvigioni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSconti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckListini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbElabora, Me.tlbGuida, Me.tlbEsci, Me.tlbZoom})
        Me.NtsBarManager1.MaxItemId = 19
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbElabora), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbElabora
        '
        Me.tlbElabora.Caption = "Elabora"
        Me.tlbElabora.Id = 14
        Me.tlbElabora.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.tlbElabora.Name = "tlbElabora"
        Me.tlbElabora.Visible = True
        '
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Id = 13
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Id = 11
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1000, 20)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 682)
        Me.barDockControlBottom.Manager = Me.NtsBarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1000, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
        Me.barDockControlLeft.Manager = Me.NtsBarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 662)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1000, 20)
        Me.barDockControlRight.Manager = Me.NtsBarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 662)
        '
        'tlbNuovo
        '
        Me.tlbNuovo.Caption = "Nuovo"
        Me.tlbNuovo.Id = 0
        Me.tlbNuovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.tlbNuovo.Name = "tlbNuovo"
        Me.tlbNuovo.Visible = True
        '
        'tlbSalva
        '
        Me.tlbSalva.Caption = "Salva"
        Me.tlbSalva.Id = 1
        Me.tlbSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.tlbSalva.Name = "tlbSalva"
        Me.tlbSalva.Visible = True
        '
        'tlbRipristina
        '
        Me.tlbRipristina.Caption = "Ripristina"
        Me.tlbRipristina.Id = 3
        Me.tlbRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.tlbRipristina.Name = "tlbRipristina"
        Me.tlbRipristina.Visible = True
        '
        'tlbCancella
        '
        Me.tlbCancella.Caption = "Cancella"
        Me.tlbCancella.Id = 2
        Me.tlbCancella.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.tlbCancella.Name = "tlbCancella"
        Me.tlbCancella.Visible = True
        '
        'tlbStampa
        '
        Me.tlbStampa.Caption = "Stampa"
        Me.tlbStampa.Id = 4
        Me.tlbStampa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.tlbStampa.Name = "tlbStampa"
        Me.tlbStampa.Visible = True
        '
        'tlbStampaVideo
        '
        Me.tlbStampaVideo.Caption = "Stampa video"
        Me.tlbStampaVideo.Id = 5
        Me.tlbStampaVideo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.tlbStampaVideo.Name = "tlbStampaVideo"
        Me.tlbStampaVideo.Visible = True
        '
        'tlbStampa2
        '
        Me.tlbStampa2.Caption = "Stampa riepilogo fatture"
        Me.tlbStampa2.Id = 4
        Me.tlbStampa2.Name = "tlbStampa2"
        Me.tlbStampa2.Visible = True
        '
        'tlbStampaVideo2
        '
        Me.tlbStampaVideo2.Caption = "Stampa video riepilogo fatture"
        Me.tlbStampaVideo2.Id = 5
        Me.tlbStampaVideo2.Name = "tlbStampaVideo2"
        Me.tlbStampaVideo2.Visible = True
        '
        'tlbStrumenti
        '
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Id = 15
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImpostaStampante)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.tlbStrumenti.Visible = True
        '
        'tlbImpostaStampante
        '
        Me.tlbImpostaStampante.Caption = "Imposta Stampante"
        Me.tlbImpostaStampante.Id = 16
        Me.tlbImpostaStampante.Name = "tlbImpostaStampante"
        Me.tlbImpostaStampante.Visible = True
        '
        'tlbCaricaAgentiMancanti
        '
        Me.tlbCaricaAgentiMancanti.Id = 17
        Me.tlbCaricaAgentiMancanti.Name = "tlbCaricaAgentiMancanti"
        Me.tlbCaricaAgentiMancanti.Visible = True
        '
        'tlbRicalcoloPrenotato
        '
        Me.tlbRicalcoloPrenotato.Id = 18
        Me.tlbRicalcoloPrenotato.Name = "tlbRicalcoloPrenotato"
        Me.tlbRicalcoloPrenotato.Visible = True
        '
        'pnFiltri
        '
        Me.pnFiltri.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnFiltri.Appearance.Options.UseBackColor = True
        Me.pnFiltri.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnFiltri.Controls.Add(Me.xxCodart)
        Me.pnFiltri.Controls.Add(Me.edCodart)
        Me.pnFiltri.Controls.Add(Me.lbCodart)
        Me.pnFiltri.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnFiltri.Location = New System.Drawing.Point(0, 20)
        Me.pnFiltri.Margin = New System.Windows.Forms.Padding(4)
        Me.pnFiltri.Name = "pnFiltri"
        Me.pnFiltri.Size = New System.Drawing.Size(1000, 64)
        '
        'xxCodart
        '
        Me.xxCodart.AutoEllipsis = True
        Me.xxCodart.BackColor = System.Drawing.Color.Transparent
        Me.xxCodart.Location = New System.Drawing.Point(280, 4)
        Me.xxCodart.Name = "xxCodart"
        Me.xxCodart.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incassato
        Me.xxCodart.Size = New System.Drawing.Size(368, 20)
        Me.xxCodart.Text = "Descrizione"
        Me.xxCodart.UseMnemonic = False
        '
        'edCodart
        '
        Me.edCodart.Location = New System.Drawing.Point(108, 4)
        Me.edCodart.Name = "edCodart"
        Me.edCodart.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodart.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodart.Properties.AutoHeight = False
        Me.edCodart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodart.Properties.MaxLength = 65536
        Me.edCodart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodart.Size = New System.Drawing.Size(164, 20)
        '
        'lbCodart
        '
        Me.lbCodart.BackColor = System.Drawing.Color.Transparent
        Me.lbCodart.Location = New System.Drawing.Point(4, 4)
        Me.lbCodart.Name = "lbCodart"
        Me.lbCodart.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.RiKialzatoSk
        Me.lbCodart.Size = New System.Drawing.Size(96, 20)
        Me.lbCodart.Text = "Codice articolo"
        Me.lbCodart.UseMnemonic = False
        '
        'pnGriglia
        '
        Me.pnGriglia.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnGriglia.Appearance.Options.UseBackColor = True
        Me.pnGriglia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnGriglia.Controls.Add(Me.grTabe)
        Me.pnGriglia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGriglia.Location = New System.Drawing.Point(0, 84)
        Me.pnGriglia.Name = "pnGriglia"
        Me.pnGriglia.Size = New System.Drawing.Size(1000, 514)
        '
        'grTabe
        '
        Me.grTabe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grTabe.Location = New System.Drawing.Point(0, 0)
        Me.grTabe.MainView = Me.grvTabe
        Me.grTabe.Name = "grTabe"
        Me.grTabe.NTSNoRidimensionamentoUltimaColonna = False
        Me.grTabe.Size = New System.Drawing.Size(1000, 514)
        Me.grTabe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvTabe})
        '
        'grvTabe
        '
        Me.grvTabe.ActiveFilterEnabled = False
        Me.grvTabe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ar_codart, Me.ar_descr, Me.ar_desint, Me.new_codart, Me.new_descr, Me.new_desint, Me.ar_coddb, Me.new_coddb, Me.ar_hhannata, Me.new_hhannata})
        Me.grvTabe.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvTabe.Enabled = True
        Me.grvTabe.GridControl = Me.grTabe
        Me.grvTabe.GroupPanelText = "Per raggruppare: Tasto DX sulla colonna -> Group by this column *** Per totali p" &
    "arziali/generali: sul piede di gruppo della colonna tasto DX -> SUM "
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
        'ar_codart
        '
        Me.ar_codart.AppearanceCell.Options.UseBackColor = True
        Me.ar_codart.AppearanceCell.Options.UseTextOptions = True
        Me.ar_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_codart.Caption = "Cod. articolo"
        Me.ar_codart.Enabled = True
        Me.ar_codart.FieldName = "ar_codart"
        Me.ar_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_codart.Name = "ar_codart"
        Me.ar_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ar_codart.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.ar_codart.Visible = True
        Me.ar_codart.VisibleIndex = 0
        Me.ar_codart.Width = 121
        '
        'ar_descr
        '
        Me.ar_descr.AppearanceCell.Options.UseBackColor = True
        Me.ar_descr.AppearanceCell.Options.UseTextOptions = True
        Me.ar_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_descr.Caption = "Descrizione"
        Me.ar_descr.Enabled = True
        Me.ar_descr.FieldName = "ar_descr"
        Me.ar_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_descr.Name = "ar_descr"
        Me.ar_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ar_descr.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.ar_descr.Visible = True
        Me.ar_descr.VisibleIndex = 1
        Me.ar_descr.Width = 136
        '
        'ar_desint
        '
        Me.ar_desint.AppearanceCell.Options.UseBackColor = True
        Me.ar_desint.AppearanceCell.Options.UseTextOptions = True
        Me.ar_desint.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_desint.Caption = "Descr.2"
        Me.ar_desint.Enabled = True
        Me.ar_desint.FieldName = "ar_desint"
        Me.ar_desint.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_desint.Name = "ar_desint"
        Me.ar_desint.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ar_desint.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.ar_desint.Visible = True
        Me.ar_desint.VisibleIndex = 2
        Me.ar_desint.Width = 108
        '
        'new_codart
        '
        Me.new_codart.AppearanceCell.Options.UseBackColor = True
        Me.new_codart.AppearanceCell.Options.UseTextOptions = True
        Me.new_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.new_codart.Caption = "Nuovo articolo"
        Me.new_codart.Enabled = True
        Me.new_codart.FieldName = "new_codart"
        Me.new_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.new_codart.Name = "new_codart"
        Me.new_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.new_codart.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.new_codart.Visible = True
        Me.new_codart.VisibleIndex = 3
        Me.new_codart.Width = 121
        '
        'new_descr
        '
        Me.new_descr.AppearanceCell.Options.UseBackColor = True
        Me.new_descr.AppearanceCell.Options.UseTextOptions = True
        Me.new_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.new_descr.Caption = "Nuova descrizione"
        Me.new_descr.Enabled = True
        Me.new_descr.FieldName = "new_descr"
        Me.new_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.new_descr.Name = "new_descr"
        Me.new_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.new_descr.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.new_descr.Visible = True
        Me.new_descr.VisibleIndex = 4
        Me.new_descr.Width = 141
        '
        'new_desint
        '
        Me.new_desint.AppearanceCell.Options.UseBackColor = True
        Me.new_desint.AppearanceCell.Options.UseTextOptions = True
        Me.new_desint.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.new_desint.Caption = "Nuova descr.2"
        Me.new_desint.Enabled = True
        Me.new_desint.FieldName = "new_desint"
        Me.new_desint.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.new_desint.Name = "new_desint"
        Me.new_desint.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.new_desint.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.new_desint.Visible = True
        Me.new_desint.VisibleIndex = 5
        Me.new_desint.Width = 137
        '
        'ar_coddb
        '
        Me.ar_coddb.AppearanceCell.Options.UseBackColor = True
        Me.ar_coddb.AppearanceCell.Options.UseTextOptions = True
        Me.ar_coddb.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_coddb.Caption = "Distinta base"
        Me.ar_coddb.Enabled = True
        Me.ar_coddb.FieldName = "ar_coddb"
        Me.ar_coddb.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_coddb.Name = "ar_coddb"
        Me.ar_coddb.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ar_coddb.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.ar_coddb.Visible = True
        Me.ar_coddb.VisibleIndex = 6
        Me.ar_coddb.Width = 94
        '
        'new_coddb
        '
        Me.new_coddb.AppearanceCell.Options.UseBackColor = True
        Me.new_coddb.AppearanceCell.Options.UseTextOptions = True
        Me.new_coddb.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.new_coddb.Caption = "Nuova distinta base"
        Me.new_coddb.Enabled = True
        Me.new_coddb.FieldName = "new_coddb"
        Me.new_coddb.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.new_coddb.Name = "new_coddb"
        Me.new_coddb.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.new_coddb.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.new_coddb.Visible = True
        Me.new_coddb.VisibleIndex = 7
        Me.new_coddb.Width = 127
        '
        'ar_hhannata
        '
        Me.ar_hhannata.AppearanceCell.Options.UseBackColor = True
        Me.ar_hhannata.AppearanceCell.Options.UseTextOptions = True
        Me.ar_hhannata.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_hhannata.Caption = "Annata"
        Me.ar_hhannata.Enabled = True
        Me.ar_hhannata.FieldName = "ar_hhannata"
        Me.ar_hhannata.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_hhannata.Name = "ar_hhannata"
        Me.ar_hhannata.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ar_hhannata.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.ar_hhannata.Visible = True
        Me.ar_hhannata.VisibleIndex = 8
        Me.ar_hhannata.Width = 94
        '
        'new_hhannata
        '
        Me.new_hhannata.AppearanceCell.Options.UseBackColor = True
        Me.new_hhannata.AppearanceCell.Options.UseTextOptions = True
        Me.new_hhannata.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.new_hhannata.Caption = "Nuova annata"
        Me.new_hhannata.Enabled = True
        Me.new_hhannata.FieldName = "new_hhannata"
        Me.new_hhannata.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.new_hhannata.Name = "new_hhannata"
        Me.new_hhannata.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.new_hhannata.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.new_hhannata.Visible = True
        Me.new_hhannata.VisibleIndex = 11
        Me.new_hhannata.Width = 99
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'pnParametri
        '
        Me.pnParametri.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnParametri.Appearance.Options.UseBackColor = True
        Me.pnParametri.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnParametri.Controls.Add(Me.gbParametri)
        Me.pnParametri.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnParametri.Location = New System.Drawing.Point(0, 598)
        Me.pnParametri.Name = "pnParametri"
        Me.pnParametri.Size = New System.Drawing.Size(1000, 84)
        '
        'gbParametri
        '
        Me.gbParametri.AllowDrop = True
        Me.gbParametri.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbParametri.Appearance.Options.UseBackColor = True
        Me.gbParametri.Controls.Add(Me.ckFasi)
        Me.gbParametri.Controls.Add(Me.ckConai)
        Me.gbParametri.Controls.Add(Me.ckKit)
        Me.gbParametri.Controls.Add(Me.ckArtval)
        Me.gbParametri.Controls.Add(Me.ckProvvigioni)
        Me.gbParametri.Controls.Add(Me.ckSconti)
        Me.gbParametri.Controls.Add(Me.ckListini)
        Me.gbParametri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbParametri.Location = New System.Drawing.Point(0, 0)
        Me.gbParametri.Name = "gbParametri"
        Me.gbParametri.Size = New System.Drawing.Size(1000, 84)
        Me.gbParametri.Text = "PARAMETRI DUPLICAZIONE"
        '
        'ckFasi
        '
        Me.ckFasi.Location = New System.Drawing.Point(480, 24)
        Me.ckFasi.Name = "ckFasi"
        Me.ckFasi.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckFasi.Properties.Appearance.Options.UseBackColor = True
        Me.ckFasi.Properties.AutoHeight = False
        Me.ckFasi.Properties.Caption = "Duplica &fasi articolo"
        Me.ckFasi.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckFasi.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckFasi.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckFasi.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckFasi.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckFasi.Size = New System.Drawing.Size(144, 20)
        '
        'ckConai
        '
        Me.ckConai.Location = New System.Drawing.Point(148, 48)
        Me.ckConai.Name = "ckConai"
        Me.ckConai.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckConai.Properties.Appearance.Options.UseBackColor = True
        Me.ckConai.Properties.AutoHeight = False
        Me.ckConai.Properties.Caption = "Duplica figli del &Conai"
        Me.ckConai.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckConai.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckConai.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckConai.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckConai.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckConai.Size = New System.Drawing.Size(152, 20)
        '
        'ckKit
        '
        Me.ckKit.Location = New System.Drawing.Point(316, 24)
        Me.ckKit.Name = "ckKit"
        Me.ckKit.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckKit.Properties.Appearance.Options.UseBackColor = True
        Me.ckKit.Properties.AutoHeight = False
        Me.ckKit.Properties.Caption = "Duplica figli del &kit"
        Me.ckKit.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckKit.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckKit.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckKit.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckKit.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckKit.Size = New System.Drawing.Size(144, 20)
        '
        'ckArtval
        '
        Me.ckArtval.Location = New System.Drawing.Point(316, 48)
        Me.ckArtval.Name = "ckArtval"
        Me.ckArtval.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckArtval.Properties.Appearance.Options.UseBackColor = True
        Me.ckArtval.Properties.AutoHeight = False
        Me.ckArtval.Properties.Caption = "Duplica descrizioni in &lingua"
        Me.ckArtval.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckArtval.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckArtval.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckArtval.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckArtval.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckArtval.Size = New System.Drawing.Size(288, 20)
        '
        'ckProvvigioni
        '
        Me.ckProvvigioni.Location = New System.Drawing.Point(148, 24)
        Me.ckProvvigioni.Name = "ckProvvigioni"
        Me.ckProvvigioni.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckProvvigioni.Properties.Appearance.Options.UseBackColor = True
        Me.ckProvvigioni.Properties.AutoHeight = False
        Me.ckProvvigioni.Properties.Caption = "Duplica &provvigioni"
        Me.ckProvvigioni.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckProvvigioni.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckProvvigioni.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckProvvigioni.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckProvvigioni.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckProvvigioni.Size = New System.Drawing.Size(144, 20)
        '
        'ckSconti
        '
        Me.ckSconti.Location = New System.Drawing.Point(4, 48)
        Me.ckSconti.Name = "ckSconti"
        Me.ckSconti.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckSconti.Properties.Appearance.Options.UseBackColor = True
        Me.ckSconti.Properties.AutoHeight = False
        Me.ckSconti.Properties.Caption = "Duplica &sconti"
        Me.ckSconti.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckSconti.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckSconti.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckSconti.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckSconti.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckSconti.Size = New System.Drawing.Size(128, 20)
        '
        'ckListini
        '
        Me.ckListini.Location = New System.Drawing.Point(4, 24)
        Me.ckListini.Name = "ckListini"
        Me.ckListini.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckListini.Properties.Appearance.Options.UseBackColor = True
        Me.ckListini.Properties.AutoHeight = False
        Me.ckListini.Properties.Caption = "Duplica &listini"
        Me.ckListini.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckListini.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckListini.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckListini.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckListini.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckListini.Size = New System.Drawing.Size(128, 20)
        '
        'FRM15DUAR
        '
        Me.ClientSize = New System.Drawing.Size(1000, 682)
        Me.Controls.Add(Me.pnGriglia)
        Me.Controls.Add(Me.pnParametri)
        Me.Controls.Add(Me.pnFiltri)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRM15DUAR"
        Me.Text = "DUPLICAZIONE ARTICOLI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnFiltri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnFiltri.ResumeLayout(False)
        CType(Me.edCodart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnGriglia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnGriglia.ResumeLayout(False)
        CType(Me.grTabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvTabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnParametri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnParametri.ResumeLayout(False)
        CType(Me.gbParametri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbParametri.ResumeLayout(False)
        CType(Me.ckFasi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckConai.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckKit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckArtval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckProvvigioni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSconti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckListini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
