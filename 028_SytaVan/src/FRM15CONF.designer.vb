Partial Class FRM15CONF
    Inherits SytaVan.FRM__CHIL

    Public Overridable Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15CONF))
        Me.NtsBarManager1 = New SytaVan.NTSBarManager()
        Me.tlbMain = New SytaVan.NTSBar()
        Me.tlbNuovo = New SytaVan.NTSBarButtonItem()
        Me.tlbApri = New SytaVan.NTSBarButtonItem()
        Me.tlbSalva = New SytaVan.NTSBarButtonItem()
        Me.tlbRipristina = New SytaVan.NTSBarButtonItem()
        Me.tlbCancella = New SytaVan.NTSBarButtonItem()
        Me.tlbZoom = New SytaVan.NTSBarButtonItem()
        Me.tlbStampa = New SytaVan.NTSBarButtonItem()
        Me.tlbStampaVideo = New SytaVan.NTSBarButtonItem()
        Me.tlbPesoBilancia = New SytaVan.NTSBarButtonItem()
        Me.tlbGuida = New SytaVan.NTSBarButtonItem()
        Me.tlbEsci = New SytaVan.NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.fmDocumentoGenerato = New SytaVan.NTSGroupBox()
        Me.edcu_rifanno = New SytaVan.NTSTextBoxNum()
        Me.edcu_rifserie = New SytaVan.NTSTextBoxStr()
        Me.NtsLabel4 = New SytaVan.NTSLabel()
        Me.NtsLabel1 = New SytaVan.NTSLabel()
        Me.edcu_riftipork = New SytaVan.NTSTextBoxStr()
        Me.NtsLabel2 = New SytaVan.NTSLabel()
        Me.edcu_rifnumdoc = New SytaVan.NTSTextBoxNum()
        Me.NtsLabel3 = New SytaVan.NTSLabel()
        Me.pnTestata = New SytaVan.NTSPanel()
        Me.pnEstremiConferimento = New SytaVan.NTSPanel()
        Me.fmRegistrazione = New SytaVan.NTSGroupBox()
        Me.lbcu_centro = New SytaVan.NTSLabel()
        Me.cbcu_centro = New SytaVan.NTSComboBox()
        Me.lbcu_datareg = New SytaVan.NTSLabel()
        Me.lbcu_numreg = New SytaVan.NTSLabel()
        Me.lbcu_anno = New SytaVan.NTSLabel()
        Me.edcu_anno = New SytaVan.NTSTextBoxNum()
        Me.edcu_numreg = New SytaVan.NTSTextBoxNum()
        Me.edcu_datareg = New SytaVan.NTSTextBoxData()
        Me.fmDocumento = New SytaVan.NTSGroupBox()
        Me.lbcu_tipodoc = New SytaVan.NTSLabel()
        Me.edcu_tipodoc = New SytaVan.NTSTextBoxStr()
        Me.lbcu_numdoc = New SytaVan.NTSLabel()
        Me.edcu_numdoc = New SytaVan.NTSTextBoxNum()
        Me.lbcu_datadoc = New SytaVan.NTSLabel()
        Me.edcu_datadoc = New SytaVan.NTSTextBoxData()
        Me.fmTestata = New SytaVan.NTSGroupBox()
        Me.lbcu_conto = New SytaVan.NTSLabel()
        Me.edcu_conto = New SytaVan.NTSTextBoxNum()
        Me.lbxx_conto = New SytaVan.NTSLabel()
        Me.lbcu_codart = New SytaVan.NTSLabel()
        Me.edcu_codart = New SytaVan.NTSTextBoxStr()
        Me.lbxx_codart = New SytaVan.NTSLabel()
        Me.pnMovimento = New SytaVan.NTSPanel()
        Me.fmPeso = New SytaVan.NTSGroupBox()
        Me.lbcu_lordo = New SytaVan.NTSLabel()
        Me.edcu_lordo = New SytaVan.NTSTextBoxNum()
        Me.lbcu_tara = New SytaVan.NTSLabel()
        Me.edcu_tara = New SytaVan.NTSTextBoxNum()
        Me.lbcu_netto = New SytaVan.NTSLabel()
        Me.edcu_netto = New SytaVan.NTSTextBoxNum()
        Me.lbcu_gradouva = New SytaVan.NTSLabel()
        Me.edcu_gradouva = New SytaVan.NTSTextBoxNum()
        Me.lbcu_qualitauva = New SytaVan.NTSLabel()
        Me.cbcu_qualitauva = New SytaVan.NTSComboBox()
        Me.fmBilancia = New SytaVan.NTSGroupBox()
        Me.edPesoBilancia = New SytaVan.NTSTextBoxNum()
        Me.fmSituazioneSocio = New SytaVan.NTSGroupBox()
        Me.lbcu_note = New SytaVan.NTSLabel()
        Me.edcu_note = New SytaVan.NTSTextBoxStr()
        Me.edXx_articoloprincipale = New SytaVan.NTSTextBoxStr()
        Me.edXx_articolosupero = New SytaVan.NTSTextBoxStr()
        Me.edXx_superoammesso = New SytaVan.NTSTextBoxNum()
        Me.edXx_residuo = New SytaVan.NTSTextBoxNum()
        Me.edXx_consegnato = New SytaVan.NTSTextBoxNum()
        Me.edXx_disponibile = New SytaVan.NTSTextBoxNum()
        Me.lbArticoloprincipale = New SytaVan.NTSLabel()
        Me.lbArticolosupero = New SytaVan.NTSLabel()
        Me.lbSuperoammesso = New SytaVan.NTSLabel()
        Me.lbResiduo = New SytaVan.NTSLabel()
        Me.lbConsegnato = New SytaVan.NTSLabel()
        Me.lbDisponibile = New SytaVan.NTSLabel()
        Me.ckcu_flagcontolavoro = New SytaVan.NTSCheckBox()
        Me.fmRiepilogoSocio = New SytaVan.NTSGroupBox()
        Me.grSocio = New SytaVan.NTSGrid()
        Me.grvSocio = New SytaVan.NTSGridView()
        Me.gcodart = New SytaVan.NTSGridColumn()
        Me.gconferito = New SytaVan.NTSGridColumn()
        Me.gdisponibile = New SytaVan.NTSGridColumn()
        Me.pnCentral = New SytaVan.NTSPanel()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDocumentoGenerato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmDocumentoGenerato.SuspendLayout()
        CType(Me.edcu_rifanno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edcu_rifserie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edcu_riftipork.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edcu_rifnumdoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTestata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTestata.SuspendLayout()
        CType(Me.pnEstremiConferimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnEstremiConferimento.SuspendLayout()
        CType(Me.fmRegistrazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmRegistrazione.SuspendLayout()
        CType(Me.cbcu_centro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edcu_anno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edcu_numreg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edcu_datareg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDocumento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmDocumento.SuspendLayout()
        CType(Me.edcu_tipodoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edcu_numdoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edcu_datadoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmTestata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmTestata.SuspendLayout()
        CType(Me.edcu_conto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edcu_codart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnMovimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMovimento.SuspendLayout()
        CType(Me.fmPeso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPeso.SuspendLayout()
        CType(Me.edcu_lordo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edcu_tara.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edcu_netto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edcu_gradouva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbcu_qualitauva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmBilancia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmBilancia.SuspendLayout()
        CType(Me.edPesoBilancia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSituazioneSocio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmSituazioneSocio.SuspendLayout()
        CType(Me.edcu_note.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edXx_articoloprincipale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edXx_articolosupero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edXx_superoammesso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edXx_residuo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edXx_consegnato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edXx_disponibile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckcu_flagcontolavoro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmRiepilogoSocio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmRiepilogoSocio.SuspendLayout()
        CType(Me.grSocio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvSocio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnCentral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCentral.SuspendLayout()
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbNuovo, Me.tlbApri, Me.tlbSalva, Me.tlbCancella, Me.tlbRipristina, Me.tlbZoom, Me.tlbStampa, Me.tlbStampaVideo, Me.tlbPesoBilancia, Me.tlbGuida, Me.tlbEsci})
        Me.NtsBarManager1.MaxItemId = 5
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbApri), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampa, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaVideo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbPesoBilancia, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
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
        'tlbPesoBilancia
        '
        Me.tlbPesoBilancia.Caption = "Peso"
        Me.tlbPesoBilancia.Id = 9
        Me.tlbPesoBilancia.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.tlbPesoBilancia.Name = "tlbPesoBilancia"
        Me.tlbPesoBilancia.Visible = True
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
        'fmDocumentoGenerato
        '
        Me.fmDocumentoGenerato.AllowDrop = True
        Me.fmDocumentoGenerato.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmDocumentoGenerato.Appearance.Options.UseBackColor = True
        Me.fmDocumentoGenerato.Controls.Add(Me.edcu_rifanno)
        Me.fmDocumentoGenerato.Controls.Add(Me.edcu_rifserie)
        Me.fmDocumentoGenerato.Controls.Add(Me.NtsLabel4)
        Me.fmDocumentoGenerato.Controls.Add(Me.NtsLabel1)
        Me.fmDocumentoGenerato.Controls.Add(Me.edcu_riftipork)
        Me.fmDocumentoGenerato.Controls.Add(Me.NtsLabel2)
        Me.fmDocumentoGenerato.Controls.Add(Me.edcu_rifnumdoc)
        Me.fmDocumentoGenerato.Controls.Add(Me.NtsLabel3)
        Me.fmDocumentoGenerato.Location = New System.Drawing.Point(384, 84)
        Me.fmDocumentoGenerato.Name = "fmDocumentoGenerato"
        Me.fmDocumentoGenerato.Size = New System.Drawing.Size(404, 52)
        Me.fmDocumentoGenerato.Text = "DOCUMENTO DI MAGAZZINO GENERATO"
        '
        'edcu_rifanno
        '
        Me.edcu_rifanno.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_rifanno.EditValue = ""
        Me.edcu_rifanno.Location = New System.Drawing.Point(144, 24)
        Me.edcu_rifanno.Margin = New System.Windows.Forms.Padding(4)
        Me.edcu_rifanno.Name = "edcu_rifanno"
        Me.edcu_rifanno.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_rifanno.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_rifanno.Properties.Appearance.Options.UseTextOptions = True
        Me.edcu_rifanno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edcu_rifanno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_rifanno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_rifanno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_rifanno.Properties.MaxLength = 65536
        Me.edcu_rifanno.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_rifanno.Size = New System.Drawing.Size(44, 20)
        '
        'edcu_rifserie
        '
        Me.edcu_rifserie.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_rifserie.EditValue = " "
        Me.edcu_rifserie.Location = New System.Drawing.Point(244, 24)
        Me.edcu_rifserie.Margin = New System.Windows.Forms.Padding(4)
        Me.edcu_rifserie.Name = "edcu_rifserie"
        Me.edcu_rifserie.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_rifserie.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_rifserie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_rifserie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_rifserie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_rifserie.Properties.MaxLength = 65536
        Me.edcu_rifserie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_rifserie.Size = New System.Drawing.Size(36, 20)
        '
        'NtsLabel4
        '
        Me.NtsLabel4.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel4.Location = New System.Drawing.Point(200, 24)
        Me.NtsLabel4.Name = "NtsLabel4"
        Me.NtsLabel4.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.NtsLabel4.Size = New System.Drawing.Size(36, 20)
        Me.NtsLabel4.Text = "Serie"
        Me.NtsLabel4.UseMnemonic = False
        '
        'NtsLabel1
        '
        Me.NtsLabel1.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel1.Location = New System.Drawing.Point(10, 27)
        Me.NtsLabel1.Name = "NtsLabel1"
        Me.NtsLabel1.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.NtsLabel1.Size = New System.Drawing.Size(35, 17)
        Me.NtsLabel1.Text = "Tipo"
        Me.NtsLabel1.UseMnemonic = False
        '
        'edcu_riftipork
        '
        Me.edcu_riftipork.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_riftipork.EditValue = " "
        Me.edcu_riftipork.Location = New System.Drawing.Point(52, 24)
        Me.edcu_riftipork.Margin = New System.Windows.Forms.Padding(4)
        Me.edcu_riftipork.Name = "edcu_riftipork"
        Me.edcu_riftipork.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_riftipork.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_riftipork.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_riftipork.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_riftipork.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_riftipork.Properties.MaxLength = 65536
        Me.edcu_riftipork.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_riftipork.Size = New System.Drawing.Size(36, 20)
        '
        'NtsLabel2
        '
        Me.NtsLabel2.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel2.Location = New System.Drawing.Point(296, 24)
        Me.NtsLabel2.Name = "NtsLabel2"
        Me.NtsLabel2.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.NtsLabel2.Size = New System.Drawing.Size(56, 20)
        Me.NtsLabel2.Text = "Numero"
        Me.NtsLabel2.UseMnemonic = False
        '
        'edcu_rifnumdoc
        '
        Me.edcu_rifnumdoc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_rifnumdoc.EditValue = ""
        Me.edcu_rifnumdoc.Location = New System.Drawing.Point(356, 24)
        Me.edcu_rifnumdoc.Margin = New System.Windows.Forms.Padding(4)
        Me.edcu_rifnumdoc.Name = "edcu_rifnumdoc"
        Me.edcu_rifnumdoc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_rifnumdoc.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_rifnumdoc.Properties.Appearance.Options.UseTextOptions = True
        Me.edcu_rifnumdoc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edcu_rifnumdoc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_rifnumdoc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_rifnumdoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_rifnumdoc.Properties.MaxLength = 65536
        Me.edcu_rifnumdoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_rifnumdoc.Size = New System.Drawing.Size(44, 20)
        '
        'NtsLabel3
        '
        Me.NtsLabel3.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel3.Location = New System.Drawing.Point(108, 24)
        Me.NtsLabel3.Name = "NtsLabel3"
        Me.NtsLabel3.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.NtsLabel3.Size = New System.Drawing.Size(40, 20)
        Me.NtsLabel3.Text = "Anno"
        Me.NtsLabel3.UseMnemonic = False
        '
        'pnTestata
        '
        Me.pnTestata.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTestata.Appearance.Options.UseBackColor = True
        Me.pnTestata.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTestata.Controls.Add(Me.pnEstremiConferimento)
        Me.pnTestata.Controls.Add(Me.fmDocumentoGenerato)
        Me.pnTestata.Controls.Add(Me.fmTestata)
        Me.pnTestata.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTestata.Location = New System.Drawing.Point(0, 0)
        Me.pnTestata.Name = "pnTestata"
        Me.pnTestata.Size = New System.Drawing.Size(985, 192)
        '
        'pnEstremiConferimento
        '
        Me.pnEstremiConferimento.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnEstremiConferimento.Appearance.Options.UseBackColor = True
        Me.pnEstremiConferimento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnEstremiConferimento.Controls.Add(Me.fmRegistrazione)
        Me.pnEstremiConferimento.Controls.Add(Me.fmDocumento)
        Me.pnEstremiConferimento.Location = New System.Drawing.Point(4, 4)
        Me.pnEstremiConferimento.Name = "pnEstremiConferimento"
        Me.pnEstremiConferimento.Size = New System.Drawing.Size(376, 132)
        '
        'fmRegistrazione
        '
        Me.fmRegistrazione.AllowDrop = True
        Me.fmRegistrazione.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmRegistrazione.Appearance.Options.UseBackColor = True
        Me.fmRegistrazione.Controls.Add(Me.lbcu_centro)
        Me.fmRegistrazione.Controls.Add(Me.cbcu_centro)
        Me.fmRegistrazione.Controls.Add(Me.lbcu_datareg)
        Me.fmRegistrazione.Controls.Add(Me.lbcu_numreg)
        Me.fmRegistrazione.Controls.Add(Me.lbcu_anno)
        Me.fmRegistrazione.Controls.Add(Me.edcu_anno)
        Me.fmRegistrazione.Controls.Add(Me.edcu_numreg)
        Me.fmRegistrazione.Controls.Add(Me.edcu_datareg)
        Me.fmRegistrazione.Location = New System.Drawing.Point(4, 4)
        Me.fmRegistrazione.Name = "fmRegistrazione"
        Me.fmRegistrazione.Size = New System.Drawing.Size(368, 76)
        Me.fmRegistrazione.Text = "REGISTRAZIONE"
        '
        'lbcu_centro
        '
        Me.lbcu_centro.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_centro.Location = New System.Drawing.Point(4, 24)
        Me.lbcu_centro.Name = "lbcu_centro"
        Me.lbcu_centro.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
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
        Me.cbcu_centro.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbcu_centro.Size = New System.Drawing.Size(228, 20)
        '
        'lbcu_datareg
        '
        Me.lbcu_datareg.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_datareg.Location = New System.Drawing.Point(220, 48)
        Me.lbcu_datareg.Name = "lbcu_datareg"
        Me.lbcu_datareg.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbcu_datareg.Size = New System.Drawing.Size(36, 20)
        Me.lbcu_datareg.Text = "Data"
        Me.lbcu_datareg.UseMnemonic = False
        '
        'lbcu_numreg
        '
        Me.lbcu_numreg.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_numreg.Location = New System.Drawing.Point(84, 48)
        Me.lbcu_numreg.Name = "lbcu_numreg"
        Me.lbcu_numreg.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbcu_numreg.Size = New System.Drawing.Size(48, 20)
        Me.lbcu_numreg.Text = "Numero"
        Me.lbcu_numreg.UseMnemonic = False
        '
        'lbcu_anno
        '
        Me.lbcu_anno.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_anno.Location = New System.Drawing.Point(4, 48)
        Me.lbcu_anno.Name = "lbcu_anno"
        Me.lbcu_anno.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbcu_anno.Size = New System.Drawing.Size(36, 20)
        Me.lbcu_anno.Text = "Anno"
        Me.lbcu_anno.UseMnemonic = False
        '
        'edcu_anno
        '
        Me.edcu_anno.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_anno.EditValue = ""
        Me.edcu_anno.Location = New System.Drawing.Point(44, 48)
        Me.edcu_anno.Name = "edcu_anno"
        Me.edcu_anno.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_anno.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_anno.Properties.Appearance.Options.UseTextOptions = True
        Me.edcu_anno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edcu_anno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_anno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_anno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_anno.Properties.MaxLength = 65536
        Me.edcu_anno.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_anno.Size = New System.Drawing.Size(36, 20)
        '
        'edcu_numreg
        '
        Me.edcu_numreg.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_numreg.EditValue = ""
        Me.edcu_numreg.Location = New System.Drawing.Point(136, 48)
        Me.edcu_numreg.Name = "edcu_numreg"
        Me.edcu_numreg.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_numreg.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_numreg.Properties.Appearance.Options.UseTextOptions = True
        Me.edcu_numreg.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edcu_numreg.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_numreg.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_numreg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_numreg.Properties.MaxLength = 65536
        Me.edcu_numreg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_numreg.Size = New System.Drawing.Size(76, 20)
        '
        'edcu_datareg
        '
        Me.edcu_datareg.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_datareg.Location = New System.Drawing.Point(264, 48)
        Me.edcu_datareg.Name = "edcu_datareg"
        Me.edcu_datareg.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_datareg.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_datareg.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_datareg.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_datareg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_datareg.Properties.MaxLength = 65536
        Me.edcu_datareg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_datareg.Size = New System.Drawing.Size(100, 20)
        '
        'fmDocumento
        '
        Me.fmDocumento.AllowDrop = True
        Me.fmDocumento.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmDocumento.Appearance.Options.UseBackColor = True
        Me.fmDocumento.Controls.Add(Me.lbcu_tipodoc)
        Me.fmDocumento.Controls.Add(Me.edcu_tipodoc)
        Me.fmDocumento.Controls.Add(Me.lbcu_numdoc)
        Me.fmDocumento.Controls.Add(Me.edcu_numdoc)
        Me.fmDocumento.Controls.Add(Me.lbcu_datadoc)
        Me.fmDocumento.Controls.Add(Me.edcu_datadoc)
        Me.fmDocumento.Location = New System.Drawing.Point(4, 80)
        Me.fmDocumento.Name = "fmDocumento"
        Me.fmDocumento.Size = New System.Drawing.Size(368, 52)
        Me.fmDocumento.Text = "DOCUMENTO"
        '
        'lbcu_tipodoc
        '
        Me.lbcu_tipodoc.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_tipodoc.Location = New System.Drawing.Point(4, 24)
        Me.lbcu_tipodoc.Name = "lbcu_tipodoc"
        Me.lbcu_tipodoc.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbcu_tipodoc.Size = New System.Drawing.Size(32, 20)
        Me.lbcu_tipodoc.Text = "Tipo"
        Me.lbcu_tipodoc.UseMnemonic = False
        '
        'edcu_tipodoc
        '
        Me.edcu_tipodoc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_tipodoc.EditValue = " "
        Me.edcu_tipodoc.Location = New System.Drawing.Point(40, 24)
        Me.edcu_tipodoc.Name = "edcu_tipodoc"
        Me.edcu_tipodoc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_tipodoc.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_tipodoc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_tipodoc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_tipodoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_tipodoc.Properties.MaxLength = 65536
        Me.edcu_tipodoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_tipodoc.Size = New System.Drawing.Size(36, 20)
        '
        'lbcu_numdoc
        '
        Me.lbcu_numdoc.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_numdoc.Location = New System.Drawing.Point(84, 24)
        Me.lbcu_numdoc.Name = "lbcu_numdoc"
        Me.lbcu_numdoc.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbcu_numdoc.Size = New System.Drawing.Size(48, 20)
        Me.lbcu_numdoc.Text = "Numero"
        Me.lbcu_numdoc.UseMnemonic = False
        '
        'edcu_numdoc
        '
        Me.edcu_numdoc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_numdoc.EditValue = ""
        Me.edcu_numdoc.Location = New System.Drawing.Point(136, 24)
        Me.edcu_numdoc.Name = "edcu_numdoc"
        Me.edcu_numdoc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_numdoc.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_numdoc.Properties.Appearance.Options.UseTextOptions = True
        Me.edcu_numdoc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edcu_numdoc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_numdoc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_numdoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_numdoc.Properties.MaxLength = 65536
        Me.edcu_numdoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_numdoc.Size = New System.Drawing.Size(76, 20)
        '
        'lbcu_datadoc
        '
        Me.lbcu_datadoc.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_datadoc.Location = New System.Drawing.Point(220, 24)
        Me.lbcu_datadoc.Name = "lbcu_datadoc"
        Me.lbcu_datadoc.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbcu_datadoc.Size = New System.Drawing.Size(36, 20)
        Me.lbcu_datadoc.Text = "Data"
        Me.lbcu_datadoc.UseMnemonic = False
        '
        'edcu_datadoc
        '
        Me.edcu_datadoc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_datadoc.Location = New System.Drawing.Point(264, 24)
        Me.edcu_datadoc.Name = "edcu_datadoc"
        Me.edcu_datadoc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_datadoc.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_datadoc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_datadoc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_datadoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_datadoc.Properties.MaxLength = 65536
        Me.edcu_datadoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_datadoc.Size = New System.Drawing.Size(100, 20)
        '
        'fmTestata
        '
        Me.fmTestata.AllowDrop = True
        Me.fmTestata.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmTestata.Appearance.Options.UseBackColor = True
        Me.fmTestata.Controls.Add(Me.lbcu_conto)
        Me.fmTestata.Controls.Add(Me.edcu_conto)
        Me.fmTestata.Controls.Add(Me.lbxx_conto)
        Me.fmTestata.Controls.Add(Me.lbcu_codart)
        Me.fmTestata.Controls.Add(Me.edcu_codart)
        Me.fmTestata.Controls.Add(Me.lbxx_codart)
        Me.fmTestata.Location = New System.Drawing.Point(4, 136)
        Me.fmTestata.Name = "fmTestata"
        Me.fmTestata.Size = New System.Drawing.Size(784, 52)
        Me.fmTestata.TabStop = True
        Me.fmTestata.Text = "TESTATA"
        '
        'lbcu_conto
        '
        Me.lbcu_conto.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_conto.Location = New System.Drawing.Point(4, 24)
        Me.lbcu_conto.Name = "lbcu_conto"
        Me.lbcu_conto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbcu_conto.Size = New System.Drawing.Size(72, 20)
        Me.lbcu_conto.Text = "Cod. socio"
        Me.lbcu_conto.UseMnemonic = False
        '
        'edcu_conto
        '
        Me.edcu_conto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_conto.Location = New System.Drawing.Point(72, 24)
        Me.edcu_conto.Name = "edcu_conto"
        Me.edcu_conto.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_conto.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_conto.Properties.Appearance.Options.UseTextOptions = True
        Me.edcu_conto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edcu_conto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_conto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_conto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_conto.Properties.MaxLength = 65536
        Me.edcu_conto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_conto.Size = New System.Drawing.Size(72, 20)
        '
        'lbxx_conto
        '
        Me.lbxx_conto.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_conto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbxx_conto.Location = New System.Drawing.Point(152, 24)
        Me.lbxx_conto.Name = "lbxx_conto"
        Me.lbxx_conto.Size = New System.Drawing.Size(216, 20)
        Me.lbxx_conto.Text = "Cod. socio"
        Me.lbxx_conto.UseMnemonic = False
        '
        'lbcu_codart
        '
        Me.lbcu_codart.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_codart.Location = New System.Drawing.Point(368, 24)
        Me.lbcu_codart.Name = "lbcu_codart"
        Me.lbcu_codart.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbcu_codart.Size = New System.Drawing.Size(64, 20)
        Me.lbcu_codart.Text = "Cod. uva"
        Me.lbcu_codart.UseMnemonic = False
        '
        'edcu_codart
        '
        Me.edcu_codart.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_codart.EditValue = " "
        Me.edcu_codart.Location = New System.Drawing.Point(440, 24)
        Me.edcu_codart.Name = "edcu_codart"
        Me.edcu_codart.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_codart.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_codart.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_codart.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_codart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_codart.Properties.MaxLength = 65536
        Me.edcu_codart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_codart.Size = New System.Drawing.Size(100, 20)
        '
        'lbxx_codart
        '
        Me.lbxx_codart.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_codart.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbxx_codart.Location = New System.Drawing.Point(548, 24)
        Me.lbxx_codart.Name = "lbxx_codart"
        Me.lbxx_codart.Size = New System.Drawing.Size(228, 20)
        Me.lbxx_codart.Text = "Cod. uva"
        Me.lbxx_codart.UseMnemonic = False
        '
        'pnMovimento
        '
        Me.pnMovimento.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnMovimento.Appearance.Options.UseBackColor = True
        Me.pnMovimento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnMovimento.Controls.Add(Me.fmRiepilogoSocio)
        Me.pnMovimento.Controls.Add(Me.fmPeso)
        Me.pnMovimento.Controls.Add(Me.fmSituazioneSocio)
        Me.pnMovimento.Controls.Add(Me.fmBilancia)
        Me.pnMovimento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMovimento.Location = New System.Drawing.Point(0, 192)
        Me.pnMovimento.Name = "pnMovimento"
        Me.pnMovimento.Size = New System.Drawing.Size(985, 290)
        '
        'fmPeso
        '
        Me.fmPeso.AllowDrop = True
        Me.fmPeso.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPeso.Appearance.Options.UseBackColor = True
        Me.fmPeso.Controls.Add(Me.lbcu_lordo)
        Me.fmPeso.Controls.Add(Me.edcu_lordo)
        Me.fmPeso.Controls.Add(Me.lbcu_tara)
        Me.fmPeso.Controls.Add(Me.edcu_tara)
        Me.fmPeso.Controls.Add(Me.lbcu_netto)
        Me.fmPeso.Controls.Add(Me.edcu_netto)
        Me.fmPeso.Controls.Add(Me.lbcu_gradouva)
        Me.fmPeso.Controls.Add(Me.edcu_gradouva)
        Me.fmPeso.Controls.Add(Me.lbcu_qualitauva)
        Me.fmPeso.Controls.Add(Me.cbcu_qualitauva)
        Me.fmPeso.Location = New System.Drawing.Point(584, 4)
        Me.fmPeso.Name = "fmPeso"
        Me.fmPeso.Size = New System.Drawing.Size(204, 176)
        Me.fmPeso.Text = "PESO E GRADO"
        '
        'lbcu_lordo
        '
        Me.lbcu_lordo.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_lordo.Location = New System.Drawing.Point(4, 24)
        Me.lbcu_lordo.Name = "lbcu_lordo"
        Me.lbcu_lordo.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbcu_lordo.Size = New System.Drawing.Size(80, 20)
        Me.lbcu_lordo.Text = "Peso lordo kg"
        Me.lbcu_lordo.UseMnemonic = False
        '
        'edcu_lordo
        '
        Me.edcu_lordo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_lordo.EditValue = ""
        Me.edcu_lordo.Location = New System.Drawing.Point(88, 24)
        Me.edcu_lordo.Name = "edcu_lordo"
        Me.edcu_lordo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_lordo.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_lordo.Properties.Appearance.Options.UseTextOptions = True
        Me.edcu_lordo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edcu_lordo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_lordo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_lordo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_lordo.Properties.MaxLength = 65536
        Me.edcu_lordo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_lordo.Size = New System.Drawing.Size(104, 20)
        '
        'lbcu_tara
        '
        Me.lbcu_tara.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_tara.Location = New System.Drawing.Point(4, 48)
        Me.lbcu_tara.Name = "lbcu_tara"
        Me.lbcu_tara.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbcu_tara.Size = New System.Drawing.Size(80, 20)
        Me.lbcu_tara.Text = "Peso tara kg"
        Me.lbcu_tara.UseMnemonic = False
        '
        'edcu_tara
        '
        Me.edcu_tara.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_tara.EditValue = ""
        Me.edcu_tara.Location = New System.Drawing.Point(88, 48)
        Me.edcu_tara.Name = "edcu_tara"
        Me.edcu_tara.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_tara.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_tara.Properties.Appearance.Options.UseTextOptions = True
        Me.edcu_tara.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edcu_tara.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_tara.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_tara.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_tara.Properties.MaxLength = 65536
        Me.edcu_tara.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_tara.Size = New System.Drawing.Size(104, 20)
        '
        'lbcu_netto
        '
        Me.lbcu_netto.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_netto.Location = New System.Drawing.Point(4, 72)
        Me.lbcu_netto.Name = "lbcu_netto"
        Me.lbcu_netto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbcu_netto.Size = New System.Drawing.Size(80, 20)
        Me.lbcu_netto.Text = "Peso netto kg"
        Me.lbcu_netto.UseMnemonic = False
        '
        'edcu_netto
        '
        Me.edcu_netto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_netto.EditValue = ""
        Me.edcu_netto.Location = New System.Drawing.Point(88, 72)
        Me.edcu_netto.Name = "edcu_netto"
        Me.edcu_netto.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_netto.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_netto.Properties.Appearance.Options.UseTextOptions = True
        Me.edcu_netto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edcu_netto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_netto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_netto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_netto.Properties.MaxLength = 65536
        Me.edcu_netto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_netto.Size = New System.Drawing.Size(104, 20)
        '
        'lbcu_gradouva
        '
        Me.lbcu_gradouva.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_gradouva.Location = New System.Drawing.Point(4, 96)
        Me.lbcu_gradouva.Name = "lbcu_gradouva"
        Me.lbcu_gradouva.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbcu_gradouva.Size = New System.Drawing.Size(80, 20)
        Me.lbcu_gradouva.Text = "Grado uva"
        Me.lbcu_gradouva.UseMnemonic = False
        '
        'edcu_gradouva
        '
        Me.edcu_gradouva.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_gradouva.EditValue = ""
        Me.edcu_gradouva.Location = New System.Drawing.Point(88, 96)
        Me.edcu_gradouva.Name = "edcu_gradouva"
        Me.edcu_gradouva.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_gradouva.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_gradouva.Properties.Appearance.Options.UseTextOptions = True
        Me.edcu_gradouva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edcu_gradouva.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_gradouva.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_gradouva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_gradouva.Properties.MaxLength = 65536
        Me.edcu_gradouva.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_gradouva.Size = New System.Drawing.Size(104, 20)
        '
        'lbcu_qualitauva
        '
        Me.lbcu_qualitauva.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_qualitauva.Location = New System.Drawing.Point(4, 120)
        Me.lbcu_qualitauva.Name = "lbcu_qualitauva"
        Me.lbcu_qualitauva.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbcu_qualitauva.Size = New System.Drawing.Size(80, 20)
        Me.lbcu_qualitauva.Text = "Qualità uva"
        Me.lbcu_qualitauva.UseMnemonic = False
        '
        'cbcu_qualitauva
        '
        Me.cbcu_qualitauva.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbcu_qualitauva.Location = New System.Drawing.Point(88, 120)
        Me.cbcu_qualitauva.Name = "cbcu_qualitauva"
        Me.cbcu_qualitauva.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cbcu_qualitauva.Properties.Appearance.Options.UseBackColor = True
        Me.cbcu_qualitauva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbcu_qualitauva.Properties.DropDownRows = 30
        Me.cbcu_qualitauva.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbcu_qualitauva.Size = New System.Drawing.Size(104, 20)
        '
        'fmBilancia
        '
        Me.fmBilancia.AllowDrop = True
        Me.fmBilancia.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmBilancia.Appearance.Options.UseBackColor = True
        Me.fmBilancia.Controls.Add(Me.edPesoBilancia)
        Me.fmBilancia.Location = New System.Drawing.Point(584, 188)
        Me.fmBilancia.Name = "fmBilancia"
        Me.fmBilancia.Size = New System.Drawing.Size(204, 48)
        Me.fmBilancia.Text = "BILANCIA"
        '
        'edPesoBilancia
        '
        Me.edPesoBilancia.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPesoBilancia.EditValue = ""
        Me.edPesoBilancia.Location = New System.Drawing.Point(8, 25)
        Me.edPesoBilancia.Name = "edPesoBilancia"
        Me.edPesoBilancia.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPesoBilancia.Properties.Appearance.Options.UseBackColor = True
        Me.edPesoBilancia.Properties.Appearance.Options.UseTextOptions = True
        Me.edPesoBilancia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPesoBilancia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPesoBilancia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPesoBilancia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPesoBilancia.Properties.MaxLength = 65536
        Me.edPesoBilancia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPesoBilancia.Size = New System.Drawing.Size(105, 20)
        '
        'fmSituazioneSocio
        '
        Me.fmSituazioneSocio.AllowDrop = True
        Me.fmSituazioneSocio.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmSituazioneSocio.Appearance.Options.UseBackColor = True
        Me.fmSituazioneSocio.Controls.Add(Me.lbcu_note)
        Me.fmSituazioneSocio.Controls.Add(Me.edcu_note)
        Me.fmSituazioneSocio.Controls.Add(Me.edXx_articoloprincipale)
        Me.fmSituazioneSocio.Controls.Add(Me.edXx_articolosupero)
        Me.fmSituazioneSocio.Controls.Add(Me.edXx_superoammesso)
        Me.fmSituazioneSocio.Controls.Add(Me.edXx_residuo)
        Me.fmSituazioneSocio.Controls.Add(Me.edXx_consegnato)
        Me.fmSituazioneSocio.Controls.Add(Me.edXx_disponibile)
        Me.fmSituazioneSocio.Controls.Add(Me.lbArticoloprincipale)
        Me.fmSituazioneSocio.Controls.Add(Me.lbArticolosupero)
        Me.fmSituazioneSocio.Controls.Add(Me.lbSuperoammesso)
        Me.fmSituazioneSocio.Controls.Add(Me.lbResiduo)
        Me.fmSituazioneSocio.Controls.Add(Me.lbConsegnato)
        Me.fmSituazioneSocio.Controls.Add(Me.lbDisponibile)
        Me.fmSituazioneSocio.Controls.Add(Me.ckcu_flagcontolavoro)
        Me.fmSituazioneSocio.Location = New System.Drawing.Point(4, 4)
        Me.fmSituazioneSocio.Name = "fmSituazioneSocio"
        Me.fmSituazioneSocio.Size = New System.Drawing.Size(576, 124)
        Me.fmSituazioneSocio.Text = "SITUAZIONE SOCIO"
        '
        'lbcu_note
        '
        Me.lbcu_note.BackColor = System.Drawing.Color.Transparent
        Me.lbcu_note.Location = New System.Drawing.Point(4, 96)
        Me.lbcu_note.Name = "lbcu_note"
        Me.lbcu_note.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbcu_note.Size = New System.Drawing.Size(108, 20)
        Me.lbcu_note.Text = "Note"
        Me.lbcu_note.UseMnemonic = False
        '
        'edcu_note
        '
        Me.edcu_note.Cursor = System.Windows.Forms.Cursors.Default
        Me.edcu_note.EditValue = " "
        Me.edcu_note.Location = New System.Drawing.Point(116, 96)
        Me.edcu_note.Name = "edcu_note"
        Me.edcu_note.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edcu_note.Properties.Appearance.Options.UseBackColor = True
        Me.edcu_note.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edcu_note.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edcu_note.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edcu_note.Properties.MaxLength = 65536
        Me.edcu_note.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edcu_note.Size = New System.Drawing.Size(292, 20)
        '
        'edXx_articoloprincipale
        '
        Me.edXx_articoloprincipale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edXx_articoloprincipale.Enabled = False
        Me.edXx_articoloprincipale.Location = New System.Drawing.Point(448, 72)
        Me.edXx_articoloprincipale.Name = "edXx_articoloprincipale"
        Me.edXx_articoloprincipale.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edXx_articoloprincipale.Properties.Appearance.Options.UseBackColor = True
        Me.edXx_articoloprincipale.Properties.Appearance.Options.UseTextOptions = True
        Me.edXx_articoloprincipale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edXx_articoloprincipale.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edXx_articoloprincipale.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edXx_articoloprincipale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edXx_articoloprincipale.Properties.MaxLength = 65536
        Me.edXx_articoloprincipale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edXx_articoloprincipale.Size = New System.Drawing.Size(120, 20)
        '
        'edXx_articolosupero
        '
        Me.edXx_articolosupero.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edXx_articolosupero.Enabled = False
        Me.edXx_articolosupero.Location = New System.Drawing.Point(448, 48)
        Me.edXx_articolosupero.Name = "edXx_articolosupero"
        Me.edXx_articolosupero.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edXx_articolosupero.Properties.Appearance.Options.UseBackColor = True
        Me.edXx_articolosupero.Properties.Appearance.Options.UseTextOptions = True
        Me.edXx_articolosupero.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edXx_articolosupero.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edXx_articolosupero.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edXx_articolosupero.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edXx_articolosupero.Properties.MaxLength = 65536
        Me.edXx_articolosupero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edXx_articolosupero.Size = New System.Drawing.Size(120, 20)
        '
        'edXx_superoammesso
        '
        Me.edXx_superoammesso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edXx_superoammesso.Enabled = False
        Me.edXx_superoammesso.Location = New System.Drawing.Point(448, 24)
        Me.edXx_superoammesso.Name = "edXx_superoammesso"
        Me.edXx_superoammesso.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edXx_superoammesso.Properties.Appearance.Options.UseBackColor = True
        Me.edXx_superoammesso.Properties.Appearance.Options.UseTextOptions = True
        Me.edXx_superoammesso.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edXx_superoammesso.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edXx_superoammesso.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edXx_superoammesso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edXx_superoammesso.Properties.MaxLength = 65536
        Me.edXx_superoammesso.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edXx_superoammesso.Size = New System.Drawing.Size(120, 20)
        '
        'edXx_residuo
        '
        Me.edXx_residuo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edXx_residuo.Enabled = False
        Me.edXx_residuo.Location = New System.Drawing.Point(116, 72)
        Me.edXx_residuo.Name = "edXx_residuo"
        Me.edXx_residuo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edXx_residuo.Properties.Appearance.Options.UseBackColor = True
        Me.edXx_residuo.Properties.Appearance.Options.UseTextOptions = True
        Me.edXx_residuo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edXx_residuo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edXx_residuo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edXx_residuo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edXx_residuo.Properties.MaxLength = 65536
        Me.edXx_residuo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edXx_residuo.Size = New System.Drawing.Size(120, 20)
        '
        'edXx_consegnato
        '
        Me.edXx_consegnato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edXx_consegnato.Enabled = False
        Me.edXx_consegnato.Location = New System.Drawing.Point(116, 48)
        Me.edXx_consegnato.Name = "edXx_consegnato"
        Me.edXx_consegnato.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edXx_consegnato.Properties.Appearance.Options.UseBackColor = True
        Me.edXx_consegnato.Properties.Appearance.Options.UseTextOptions = True
        Me.edXx_consegnato.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edXx_consegnato.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edXx_consegnato.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edXx_consegnato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edXx_consegnato.Properties.MaxLength = 65536
        Me.edXx_consegnato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edXx_consegnato.Size = New System.Drawing.Size(120, 20)
        '
        'edXx_disponibile
        '
        Me.edXx_disponibile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edXx_disponibile.Enabled = False
        Me.edXx_disponibile.Location = New System.Drawing.Point(116, 24)
        Me.edXx_disponibile.Name = "edXx_disponibile"
        Me.edXx_disponibile.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edXx_disponibile.Properties.Appearance.Options.UseBackColor = True
        Me.edXx_disponibile.Properties.Appearance.Options.UseTextOptions = True
        Me.edXx_disponibile.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edXx_disponibile.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edXx_disponibile.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edXx_disponibile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edXx_disponibile.Properties.MaxLength = 65536
        Me.edXx_disponibile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edXx_disponibile.Size = New System.Drawing.Size(120, 20)
        '
        'lbArticoloprincipale
        '
        Me.lbArticoloprincipale.BackColor = System.Drawing.Color.Transparent
        Me.lbArticoloprincipale.Location = New System.Drawing.Point(336, 72)
        Me.lbArticoloprincipale.Name = "lbArticoloprincipale"
        Me.lbArticoloprincipale.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbArticoloprincipale.Size = New System.Drawing.Size(112, 20)
        Me.lbArticoloprincipale.Text = "Articolo principale"
        Me.lbArticoloprincipale.UseMnemonic = False
        '
        'lbArticolosupero
        '
        Me.lbArticolosupero.BackColor = System.Drawing.Color.Transparent
        Me.lbArticolosupero.Location = New System.Drawing.Point(336, 48)
        Me.lbArticolosupero.Name = "lbArticolosupero"
        Me.lbArticolosupero.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbArticolosupero.Size = New System.Drawing.Size(112, 20)
        Me.lbArticolosupero.Text = "Articolo per supero"
        Me.lbArticolosupero.UseMnemonic = False
        '
        'lbSuperoammesso
        '
        Me.lbSuperoammesso.BackColor = System.Drawing.Color.Transparent
        Me.lbSuperoammesso.Location = New System.Drawing.Point(336, 24)
        Me.lbSuperoammesso.Name = "lbSuperoammesso"
        Me.lbSuperoammesso.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbSuperoammesso.Size = New System.Drawing.Size(112, 20)
        Me.lbSuperoammesso.Text = "Supero ammesso kg"
        Me.lbSuperoammesso.UseMnemonic = False
        '
        'lbResiduo
        '
        Me.lbResiduo.BackColor = System.Drawing.Color.Transparent
        Me.lbResiduo.Location = New System.Drawing.Point(4, 72)
        Me.lbResiduo.Name = "lbResiduo"
        Me.lbResiduo.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbResiduo.Size = New System.Drawing.Size(112, 20)
        Me.lbResiduo.Text = "Residuo kg"
        Me.lbResiduo.UseMnemonic = False
        '
        'lbConsegnato
        '
        Me.lbConsegnato.BackColor = System.Drawing.Color.Transparent
        Me.lbConsegnato.Location = New System.Drawing.Point(4, 48)
        Me.lbConsegnato.Name = "lbConsegnato"
        Me.lbConsegnato.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbConsegnato.Size = New System.Drawing.Size(108, 20)
        Me.lbConsegnato.Text = "Consegnato kg"
        Me.lbConsegnato.UseMnemonic = False
        '
        'lbDisponibile
        '
        Me.lbDisponibile.BackColor = System.Drawing.Color.Transparent
        Me.lbDisponibile.Location = New System.Drawing.Point(4, 24)
        Me.lbDisponibile.Name = "lbDisponibile"
        Me.lbDisponibile.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbDisponibile.Size = New System.Drawing.Size(108, 20)
        Me.lbDisponibile.Text = "Disponibile kg"
        Me.lbDisponibile.UseMnemonic = False
        '
        'ckcu_flagcontolavoro
        '
        Me.ckcu_flagcontolavoro.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckcu_flagcontolavoro.Location = New System.Drawing.Point(448, 96)
        Me.ckcu_flagcontolavoro.Name = "ckcu_flagcontolavoro"
        Me.ckcu_flagcontolavoro.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckcu_flagcontolavoro.Properties.Appearance.Options.UseBackColor = True
        Me.ckcu_flagcontolavoro.Properties.AutoHeight = False
        Me.ckcu_flagcontolavoro.Properties.Caption = "Conto lavorazione"
        Me.ckcu_flagcontolavoro.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ckcu_flagcontolavoro.Properties.PictureChecked = CType(resources.GetObject("ckcu_flagcontolavoro.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckcu_flagcontolavoro.Properties.PictureUnchecked = CType(resources.GetObject("ckcu_flagcontolavoro.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckcu_flagcontolavoro.Size = New System.Drawing.Size(136, 20)
        Me.ckcu_flagcontolavoro.TabStop = False
        '
        'fmRiepilogoSocio
        '
        Me.fmRiepilogoSocio.AllowDrop = True
        Me.fmRiepilogoSocio.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmRiepilogoSocio.Appearance.Options.UseBackColor = True
        Me.fmRiepilogoSocio.Controls.Add(Me.grSocio)
        Me.fmRiepilogoSocio.Location = New System.Drawing.Point(4, 128)
        Me.fmRiepilogoSocio.Name = "fmRiepilogoSocio"
        Me.fmRiepilogoSocio.Size = New System.Drawing.Size(576, 156)
        Me.fmRiepilogoSocio.Text = "RIEPILOGO CONFERIMENTI PRECEDENTI"
        '
        'grSocio
        '
        Me.grSocio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grSocio.Location = New System.Drawing.Point(2, 21)
        Me.grSocio.MainView = Me.grvSocio
        Me.grSocio.Name = "grSocio"
        Me.grSocio.Size = New System.Drawing.Size(572, 133)
        Me.grSocio.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvSocio})
        '
        'grvSocio
        '
        Me.grvSocio.ActiveFilterEnabled = False
        Me.grvSocio.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcodart, Me.gconferito, Me.gdisponibile})
        Me.grvSocio.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvSocio.Enabled = True
        Me.grvSocio.GridControl = Me.grSocio
        Me.grvSocio.Name = "grvSocio"
        Me.grvSocio.OptionsCustomization.AllowRowSizing = True
        Me.grvSocio.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvSocio.OptionsNavigation.UseTabKey = False
        Me.grvSocio.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvSocio.OptionsView.ColumnAutoWidth = False
        Me.grvSocio.OptionsView.EnableAppearanceEvenRow = True
        Me.grvSocio.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.grvSocio.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvSocio.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvSocio.OptionsView.ShowGroupPanel = False
        '
        'gcodart
        '
        Me.gcodart.AppearanceCell.Options.UseBackColor = True
        Me.gcodart.AppearanceCell.Options.UseTextOptions = True
        Me.gcodart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gcodart.Caption = "Codice"
        Me.gcodart.Enabled = False
        Me.gcodart.FieldName = "cu_codart"
        Me.gcodart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gcodart.Name = "gcodart"
        Me.gcodart.OptionsColumn.AllowEdit = False
        Me.gcodart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcodart.OptionsColumn.ReadOnly = True
        Me.gcodart.OptionsFilter.AllowFilter = False
        Me.gcodart.Visible = True
        Me.gcodart.VisibleIndex = 0
        Me.gcodart.Width = 100
        '
        'gconferito
        '
        Me.gconferito.AppearanceCell.Options.UseBackColor = True
        Me.gconferito.AppearanceCell.Options.UseTextOptions = True
        Me.gconferito.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gconferito.Caption = "Conferito"
        Me.gconferito.Enabled = False
        Me.gconferito.FieldName = "gconferito"
        Me.gconferito.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gconferito.Name = "gconferito"
        Me.gconferito.OptionsColumn.AllowEdit = False
        Me.gconferito.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gconferito.OptionsColumn.ReadOnly = True
        Me.gconferito.OptionsFilter.AllowFilter = False
        Me.gconferito.Visible = True
        Me.gconferito.VisibleIndex = 1
        Me.gconferito.Width = 132
        '
        'gdisponibile
        '
        Me.gdisponibile.AppearanceCell.Options.UseBackColor = True
        Me.gdisponibile.AppearanceCell.Options.UseTextOptions = True
        Me.gdisponibile.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gdisponibile.Caption = "Disponibile"
        Me.gdisponibile.Enabled = False
        Me.gdisponibile.FieldName = "gdisponibile"
        Me.gdisponibile.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gdisponibile.Name = "gdisponibile"
        Me.gdisponibile.OptionsColumn.AllowEdit = False
        Me.gdisponibile.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gdisponibile.OptionsColumn.ReadOnly = True
        Me.gdisponibile.OptionsFilter.AllowFilter = False
        Me.gdisponibile.Visible = True
        Me.gdisponibile.VisibleIndex = 2
        Me.gdisponibile.Width = 132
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
        'FRM15CONF
        '
        Me.ClientSize = New System.Drawing.Size(985, 511)
        Me.Controls.Add(Me.pnCentral)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRM15CONF"
        Me.Text = "GESTIONE CONFERIMENTI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmDocumentoGenerato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmDocumentoGenerato.ResumeLayout(False)
        CType(Me.edcu_rifanno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edcu_rifserie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edcu_riftipork.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edcu_rifnumdoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTestata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTestata.ResumeLayout(False)
        CType(Me.pnEstremiConferimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnEstremiConferimento.ResumeLayout(False)
        CType(Me.fmRegistrazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmRegistrazione.ResumeLayout(False)
        CType(Me.cbcu_centro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edcu_anno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edcu_numreg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edcu_datareg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmDocumento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmDocumento.ResumeLayout(False)
        CType(Me.edcu_tipodoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edcu_numdoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edcu_datadoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmTestata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmTestata.ResumeLayout(False)
        CType(Me.edcu_conto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edcu_codart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnMovimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMovimento.ResumeLayout(False)
        CType(Me.fmPeso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmPeso.ResumeLayout(False)
        CType(Me.edcu_lordo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edcu_tara.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edcu_netto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edcu_gradouva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbcu_qualitauva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmBilancia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmBilancia.ResumeLayout(False)
        CType(Me.edPesoBilancia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmSituazioneSocio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmSituazioneSocio.ResumeLayout(False)
        CType(Me.edcu_note.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edXx_articoloprincipale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edXx_articolosupero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edXx_superoammesso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edXx_residuo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edXx_consegnato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edXx_disponibile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckcu_flagcontolavoro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmRiepilogoSocio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmRiepilogoSocio.ResumeLayout(False)
        CType(Me.grSocio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvSocio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnCentral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnCentral.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
