Partial Class FRM15DICA
    Inherits FRM__CHIL

    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15DICA))
        Me.NtsBarManager1 = New SytaVan.NTSBarManager()
        Me.tlbMain = New SytaVan.NTSBar()
        Me.tlbNuovo = New SytaVan.NTSBarButtonItem()
        Me.tlbApri = New SytaVan.NTSBarButtonItem()
        Me.tlbSalva = New SytaVan.NTSBarButtonItem()
        Me.tlbRipristina = New SytaVan.NTSBarButtonItem()
        Me.tlbCancella = New SytaVan.NTSBarButtonItem()
        Me.tlbApriOrdine = New SytaVan.NTSBarButtonItem()
        Me.tlbAggiungiOrdine = New SytaVan.NTSBarButtonItem()
        Me.tlbRimuoviOrdine = New SytaVan.NTSBarButtonItem()
        Me.tlbStampa = New SytaVan.NTSBarButtonItem()
        Me.tlbStampaVideo = New SytaVan.NTSBarButtonItem()
        Me.tlbGuida = New SytaVan.NTSBarButtonItem()
        Me.tlbEsci = New SytaVan.NTSBarButtonItem()
        Me.tlbZoom = New SytaVan.NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.pnEstremiDistinta = New SytaVan.NTSPanel()
        Me.pnDistinta2 = New SytaVan.NTSPanel()
        Me.edTotPesoLordo = New SytaVan.NTSTextBoxNum()
        Me.NtsLabel3 = New SytaVan.NTSLabel()
        Me.edTotPesonetto = New SytaVan.NTSTextBoxNum()
        Me.NtsLabel2 = New SytaVan.NTSLabel()
        Me.edTotColli = New SytaVan.NTSTextBoxNum()
        Me.NtsLabel1 = New SytaVan.NTSLabel()
        Me.cmdAggiornaVettoreOrdini = New SytaVan.NTSButton()
        Me.edDataSped = New SytaVan.NTSTextBoxData()
        Me.lbCommento = New SytaVan.NTSLabel()
        Me.xxCodVett = New SytaVan.NTSLabel()
        Me.edCommento = New SytaVan.NTSTextBoxStr()
        Me.edCodVett = New SytaVan.NTSTextBoxNum()
        Me.lbDataDist = New SytaVan.NTSLabel()
        Me.lbCodVett = New SytaVan.NTSLabel()
        Me.lbDataSped = New SytaVan.NTSLabel()
        Me.edDataDist = New SytaVan.NTSTextBoxData()
        Me.edAnnoDis = New SytaVan.NTSTextBoxNum()
        Me.cmdSelezionaTutto = New SytaVan.NTSButton()
        Me.edNumDist = New SytaVan.NTSTextBoxNum()
        Me.xxTipoStampa = New SytaVan.NTSLabel()
        Me.lbTipoStampa = New SytaVan.NTSLabel()
        Me.lbNumReg = New SytaVan.NTSLabel()
        Me.pnDistinta = New SytaVan.NTSPanel()
        Me.fmTrasporto = New SytaVan.NTSGroupBox()
        Me.ckVettore = New SytaVan.NTSCheckBox()
        Me.ckDestinatario = New SytaVan.NTSCheckBox()
        Me.ckMittente = New SytaVan.NTSCheckBox()
        Me.fmStampe = New SytaVan.NTSGroupBox()
        Me.ckFileSpedizioniere2 = New SytaVan.NTSCheckBox()
        Me.ckFileSpedizioniere = New SytaVan.NTSCheckBox()
        Me.ckVini = New SytaVan.NTSCheckBox()
        Me.ckGiroConsegne = New SytaVan.NTSCheckBox()
        Me.ckMiste = New SytaVan.NTSCheckBox()
        Me.ckEtichette = New SytaVan.NTSCheckBox()
        Me.ckViniConfezioni = New SytaVan.NTSCheckBox()
        Me.ckTotali = New SytaVan.NTSCheckBox()
        Me.ckImballi = New SytaVan.NTSCheckBox()
        Me.ckClientiOrdini = New SytaVan.NTSCheckBox()
        Me.fmOrdini = New SytaVan.NTSGroupBox()
        Me.grOrdini = New SytaVan.NTSGrid()
        Me.grvOrdini = New SytaVan.NTSGridView()
        Me.xx_flsel = New SytaVan.NTSGridColumn()
        Me.xx_flevaso = New SytaVan.NTSGridColumn()
        Me.xx_sequenza = New SytaVan.NTSGridColumn()
        Me.td_anno = New SytaVan.NTSGridColumn()
        Me.td_serie = New SytaVan.NTSGridColumn()
        Me.td_numord = New SytaVan.NTSGridColumn()
        Me.td_datord = New SytaVan.NTSGridColumn()
        Me.td_conto = New SytaVan.NTSGridColumn()
        Me.xx_conto = New SytaVan.NTSGridColumn()
        Me.td_totlordo = New SytaVan.NTSGridColumn()
        Me.td_acuradi = New SytaVan.NTSGridColumn()
        Me.td_vettor = New SytaVan.NTSGridColumn()
        Me.xx_vettor = New SytaVan.NTSGridColumn()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnEstremiDistinta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnEstremiDistinta.SuspendLayout()
        CType(Me.pnDistinta2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDistinta2.SuspendLayout()
        CType(Me.edTotPesoLordo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTotPesonetto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTotColli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataSped.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCommento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodVett.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataDist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAnnoDis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNumDist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnDistinta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDistinta.SuspendLayout()
        CType(Me.fmTrasporto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmTrasporto.SuspendLayout()
        CType(Me.ckVettore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDestinatario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckMittente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmStampe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmStampe.SuspendLayout()
        CType(Me.ckFileSpedizioniere2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFileSpedizioniere.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckVini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckGiroConsegne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckMiste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckEtichette.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckViniConfezioni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckTotali.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckImballi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckClientiOrdini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmOrdini.SuspendLayout()
        CType(Me.grOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbNuovo, Me.tlbApri, Me.tlbSalva, Me.tlbCancella, Me.tlbRipristina, Me.tlbZoom, Me.tlbApriOrdine, Me.tlbAggiungiOrdine, Me.tlbRimuoviOrdine, Me.tlbStampa, Me.tlbStampaVideo, Me.tlbGuida, Me.tlbEsci})
        Me.NtsBarManager1.MaxItemId = 5
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbApri), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbApriOrdine, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAggiungiOrdine), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRimuoviOrdine), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampa, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaVideo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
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
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Glyph = CType(resources.GetObject("tlbZoom.Glyph"), System.Drawing.Image)
        Me.tlbZoom.Id = 5
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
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
        'tlbApriOrdine
        '
        Me.tlbApriOrdine.Caption = "Apri Ordine"
        Me.tlbApriOrdine.Id = 30
        Me.tlbApriOrdine.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys))
        Me.tlbApriOrdine.Name = "tlbApriOrdine"
        Me.tlbApriOrdine.Visible = True
        '
        'tlbAggiungiOrdine
        '
        Me.tlbAggiungiOrdine.Caption = "Aggiungi Ordine"
        Me.tlbAggiungiOrdine.Id = 31
        Me.tlbAggiungiOrdine.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.tlbAggiungiOrdine.Name = "tlbAggiungiOrdine"
        Me.tlbAggiungiOrdine.Visible = True
        '
        'tlbRimuoviOrdine
        '
        Me.tlbRimuoviOrdine.Caption = "Rimuovi Ordine"
        Me.tlbRimuoviOrdine.Id = 32
        Me.tlbRimuoviOrdine.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys))
        Me.tlbRimuoviOrdine.Name = "tlbRimuoviOrdine"
        Me.tlbRimuoviOrdine.Visible = True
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
        Me.barDockControlTop.Size = New System.Drawing.Size(747, 29)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 513)
        Me.barDockControlBottom.Size = New System.Drawing.Size(747, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 29)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 484)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(747, 29)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 484)
        '
        'pnEstremiDistinta
        '
        Me.pnEstremiDistinta.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnEstremiDistinta.Appearance.Options.UseBackColor = True
        Me.pnEstremiDistinta.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnEstremiDistinta.Controls.Add(Me.pnDistinta2)
        Me.pnEstremiDistinta.Controls.Add(Me.edAnnoDis)
        Me.pnEstremiDistinta.Controls.Add(Me.cmdSelezionaTutto)
        Me.pnEstremiDistinta.Controls.Add(Me.edNumDist)
        Me.pnEstremiDistinta.Controls.Add(Me.xxTipoStampa)
        Me.pnEstremiDistinta.Controls.Add(Me.lbTipoStampa)
        Me.pnEstremiDistinta.Controls.Add(Me.lbNumReg)
        Me.pnEstremiDistinta.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnEstremiDistinta.Location = New System.Drawing.Point(0, 29)
        Me.pnEstremiDistinta.Name = "pnEstremiDistinta"
        Me.pnEstremiDistinta.Size = New System.Drawing.Size(747, 140)
        '
        'pnDistinta2
        '
        Me.pnDistinta2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDistinta2.Controls.Add(Me.edTotPesoLordo)
        Me.pnDistinta2.Controls.Add(Me.NtsLabel3)
        Me.pnDistinta2.Controls.Add(Me.edTotPesonetto)
        Me.pnDistinta2.Controls.Add(Me.NtsLabel2)
        Me.pnDistinta2.Controls.Add(Me.edTotColli)
        Me.pnDistinta2.Controls.Add(Me.NtsLabel1)
        Me.pnDistinta2.Controls.Add(Me.cmdAggiornaVettoreOrdini)
        Me.pnDistinta2.Controls.Add(Me.edDataSped)
        Me.pnDistinta2.Controls.Add(Me.lbCommento)
        Me.pnDistinta2.Controls.Add(Me.xxCodVett)
        Me.pnDistinta2.Controls.Add(Me.edCommento)
        Me.pnDistinta2.Controls.Add(Me.edCodVett)
        Me.pnDistinta2.Controls.Add(Me.lbDataDist)
        Me.pnDistinta2.Controls.Add(Me.lbCodVett)
        Me.pnDistinta2.Controls.Add(Me.lbDataSped)
        Me.pnDistinta2.Controls.Add(Me.edDataDist)
        Me.pnDistinta2.Location = New System.Drawing.Point(4, 32)
        Me.pnDistinta2.Name = "pnDistinta2"
        Me.pnDistinta2.Size = New System.Drawing.Size(740, 108)
        '
        'edTotPesoLordo
        '
        Me.edTotPesoLordo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTotPesoLordo.Location = New System.Drawing.Point(568, 76)
        Me.edTotPesoLordo.Name = "edTotPesoLordo"
        Me.edTotPesoLordo.Properties.Appearance.Options.UseTextOptions = True
        Me.edTotPesoLordo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTotPesoLordo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTotPesoLordo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTotPesoLordo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edTotPesoLordo.Properties.MaxLength = 65536
        Me.edTotPesoLordo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTotPesoLordo.Size = New System.Drawing.Size(100, 20)
        '
        'NtsLabel3
        '
        Me.NtsLabel3.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel3.Location = New System.Drawing.Point(452, 76)
        Me.NtsLabel3.Name = "NtsLabel3"
        Me.NtsLabel3.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised3D
        Me.NtsLabel3.Size = New System.Drawing.Size(104, 20)
        Me.NtsLabel3.Text = "Totale peso lordo"
        Me.NtsLabel3.UseMnemonic = False
        '
        'edTotPesonetto
        '
        Me.edTotPesonetto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTotPesonetto.Location = New System.Drawing.Point(332, 76)
        Me.edTotPesonetto.Name = "edTotPesonetto"
        Me.edTotPesonetto.Properties.Appearance.Options.UseTextOptions = True
        Me.edTotPesonetto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTotPesonetto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTotPesonetto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTotPesonetto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edTotPesonetto.Properties.MaxLength = 65536
        Me.edTotPesonetto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTotPesonetto.Size = New System.Drawing.Size(100, 20)
        '
        'NtsLabel2
        '
        Me.NtsLabel2.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel2.Location = New System.Drawing.Point(216, 76)
        Me.NtsLabel2.Name = "NtsLabel2"
        Me.NtsLabel2.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised3D
        Me.NtsLabel2.Size = New System.Drawing.Size(104, 20)
        Me.NtsLabel2.Text = "Totale peso netto"
        Me.NtsLabel2.UseMnemonic = False
        '
        'edTotColli
        '
        Me.edTotColli.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTotColli.Location = New System.Drawing.Point(100, 76)
        Me.edTotColli.Name = "edTotColli"
        Me.edTotColli.Properties.Appearance.Options.UseTextOptions = True
        Me.edTotColli.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTotColli.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTotColli.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTotColli.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edTotColli.Properties.MaxLength = 65536
        Me.edTotColli.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTotColli.Size = New System.Drawing.Size(100, 20)
        '
        'NtsLabel1
        '
        Me.NtsLabel1.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel1.Location = New System.Drawing.Point(4, 76)
        Me.NtsLabel1.Name = "NtsLabel1"
        Me.NtsLabel1.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised3D
        Me.NtsLabel1.Size = New System.Drawing.Size(96, 20)
        Me.NtsLabel1.Text = "Totale colli"
        Me.NtsLabel1.UseMnemonic = False
        '
        'cmdAggiornaVettoreOrdini
        '
        Me.cmdAggiornaVettoreOrdini.Location = New System.Drawing.Point(640, 28)
        Me.cmdAggiornaVettoreOrdini.Name = "cmdAggiornaVettoreOrdini"
        Me.cmdAggiornaVettoreOrdini.Size = New System.Drawing.Size(96, 26)
        Me.cmdAggiornaVettoreOrdini.Text = "Aggiorna ordini"
        '
        'edDataSped
        '
        Me.edDataSped.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataSped.Location = New System.Drawing.Point(392, 4)
        Me.edDataSped.Name = "edDataSped"
        Me.edDataSped.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataSped.Properties.Appearance.Options.UseBackColor = True
        Me.edDataSped.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDataSped.Properties.MaxLength = 65536
        Me.edDataSped.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataSped.Size = New System.Drawing.Size(100, 20)
        '
        'lbCommento
        '
        Me.lbCommento.BackColor = System.Drawing.Color.Transparent
        Me.lbCommento.Location = New System.Drawing.Point(4, 52)
        Me.lbCommento.Name = "lbCommento"
        Me.lbCommento.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised3D
        Me.lbCommento.Size = New System.Drawing.Size(96, 20)
        Me.lbCommento.Text = "Commento"
        Me.lbCommento.UseMnemonic = False
        '
        'xxCodVett
        '
        Me.xxCodVett.BackColor = System.Drawing.Color.Transparent
        Me.xxCodVett.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.xxCodVett.Location = New System.Drawing.Point(204, 28)
        Me.xxCodVett.Name = "xxCodVett"
        Me.xxCodVett.Size = New System.Drawing.Size(332, 20)
        Me.xxCodVett.UseMnemonic = False
        '
        'edCommento
        '
        Me.edCommento.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCommento.Location = New System.Drawing.Point(100, 52)
        Me.edCommento.Name = "edCommento"
        Me.edCommento.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCommento.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCommento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCommento.Properties.MaxLength = 65536
        Me.edCommento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCommento.Size = New System.Drawing.Size(532, 20)
        '
        'edCodVett
        '
        Me.edCodVett.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodVett.Location = New System.Drawing.Point(100, 28)
        Me.edCodVett.Name = "edCodVett"
        Me.edCodVett.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodVett.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodVett.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodVett.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodVett.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodVett.Properties.MaxLength = 65536
        Me.edCodVett.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodVett.Size = New System.Drawing.Size(100, 20)
        '
        'lbDataDist
        '
        Me.lbDataDist.BackColor = System.Drawing.Color.Transparent
        Me.lbDataDist.Location = New System.Drawing.Point(4, 4)
        Me.lbDataDist.Name = "lbDataDist"
        Me.lbDataDist.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised3D
        Me.lbDataDist.Size = New System.Drawing.Size(96, 20)
        Me.lbDataDist.Text = "Data distinta"
        Me.lbDataDist.UseMnemonic = False
        '
        'lbCodVett
        '
        Me.lbCodVett.BackColor = System.Drawing.Color.Transparent
        Me.lbCodVett.Location = New System.Drawing.Point(4, 28)
        Me.lbCodVett.Name = "lbCodVett"
        Me.lbCodVett.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised3D
        Me.lbCodVett.Size = New System.Drawing.Size(96, 20)
        Me.lbCodVett.Text = "Vettore"
        Me.lbCodVett.UseMnemonic = False
        '
        'lbDataSped
        '
        Me.lbDataSped.BackColor = System.Drawing.Color.Transparent
        Me.lbDataSped.Location = New System.Drawing.Point(292, 4)
        Me.lbDataSped.Name = "lbDataSped"
        Me.lbDataSped.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised3D
        Me.lbDataSped.Size = New System.Drawing.Size(96, 20)
        Me.lbDataSped.Text = "Data spedizione"
        Me.lbDataSped.UseMnemonic = False
        '
        'edDataDist
        '
        Me.edDataDist.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataDist.Location = New System.Drawing.Point(100, 4)
        Me.edDataDist.Name = "edDataDist"
        Me.edDataDist.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataDist.Properties.Appearance.Options.UseBackColor = True
        Me.edDataDist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDataDist.Properties.MaxLength = 65536
        Me.edDataDist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataDist.Size = New System.Drawing.Size(100, 20)
        '
        'edAnnoDis
        '
        Me.edAnnoDis.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAnnoDis.Location = New System.Drawing.Point(208, 4)
        Me.edAnnoDis.Name = "edAnnoDis"
        Me.edAnnoDis.Properties.Appearance.Options.UseTextOptions = True
        Me.edAnnoDis.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAnnoDis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAnnoDis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAnnoDis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edAnnoDis.Properties.MaxLength = 65536
        Me.edAnnoDis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAnnoDis.Size = New System.Drawing.Size(48, 20)
        '
        'cmdSelezionaTutto
        '
        Me.cmdSelezionaTutto.Location = New System.Drawing.Point(644, 4)
        Me.cmdSelezionaTutto.Name = "cmdSelezionaTutto"
        Me.cmdSelezionaTutto.Size = New System.Drawing.Size(96, 26)
        Me.cmdSelezionaTutto.Text = "&Seleziona tutto"
        '
        'edNumDist
        '
        Me.edNumDist.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNumDist.Location = New System.Drawing.Point(104, 4)
        Me.edNumDist.Name = "edNumDist"
        Me.edNumDist.Properties.Appearance.Options.UseTextOptions = True
        Me.edNumDist.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNumDist.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edNumDist.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edNumDist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edNumDist.Properties.MaxLength = 65536
        Me.edNumDist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNumDist.Size = New System.Drawing.Size(100, 20)
        '
        'xxTipoStampa
        '
        Me.xxTipoStampa.BackColor = System.Drawing.Color.Transparent
        Me.xxTipoStampa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.xxTipoStampa.Location = New System.Drawing.Point(396, 4)
        Me.xxTipoStampa.Name = "xxTipoStampa"
        Me.xxTipoStampa.Size = New System.Drawing.Size(204, 20)
        Me.xxTipoStampa.Text = "Tipo stampa"
        Me.xxTipoStampa.UseMnemonic = False
        '
        'lbTipoStampa
        '
        Me.lbTipoStampa.BackColor = System.Drawing.Color.Transparent
        Me.lbTipoStampa.Location = New System.Drawing.Point(296, 4)
        Me.lbTipoStampa.Name = "lbTipoStampa"
        Me.lbTipoStampa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised3D
        Me.lbTipoStampa.Size = New System.Drawing.Size(96, 20)
        Me.lbTipoStampa.Text = "Tipo stampa"
        Me.lbTipoStampa.UseMnemonic = False
        '
        'lbNumReg
        '
        Me.lbNumReg.BackColor = System.Drawing.Color.Transparent
        Me.lbNumReg.Location = New System.Drawing.Point(4, 4)
        Me.lbNumReg.Name = "lbNumReg"
        Me.lbNumReg.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised3D
        Me.lbNumReg.Size = New System.Drawing.Size(96, 20)
        Me.lbNumReg.Text = "Numero distinta"
        Me.lbNumReg.UseMnemonic = False
        '
        'pnDistinta
        '
        Me.pnDistinta.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDistinta.Appearance.Options.UseBackColor = True
        Me.pnDistinta.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDistinta.Controls.Add(Me.fmTrasporto)
        Me.pnDistinta.Controls.Add(Me.fmStampe)
        Me.pnDistinta.Controls.Add(Me.fmOrdini)
        Me.pnDistinta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDistinta.Location = New System.Drawing.Point(0, 169)
        Me.pnDistinta.Name = "pnDistinta"
        Me.pnDistinta.Size = New System.Drawing.Size(747, 344)
        '
        'fmTrasporto
        '
        Me.fmTrasporto.AllowDrop = True
        Me.fmTrasporto.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmTrasporto.Appearance.Options.UseBackColor = True
        Me.fmTrasporto.Controls.Add(Me.ckVettore)
        Me.fmTrasporto.Controls.Add(Me.ckDestinatario)
        Me.fmTrasporto.Controls.Add(Me.ckMittente)
        Me.fmTrasporto.Location = New System.Drawing.Point(4, 8)
        Me.fmTrasporto.Name = "fmTrasporto"
        Me.fmTrasporto.Size = New System.Drawing.Size(188, 100)
        Me.fmTrasporto.Text = "TRASPORTO"
        '
        'ckVettore
        '
        Me.ckVettore.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckVettore.Location = New System.Drawing.Point(4, 72)
        Me.ckVettore.Name = "ckVettore"
        Me.ckVettore.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Raised3D
        Me.ckVettore.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckVettore.Properties.Appearance.Options.UseBackColor = True
        Me.ckVettore.Properties.AutoHeight = False
        Me.ckVettore.Properties.Caption = "Vettore"
        Me.ckVettore.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckVettore.Properties.PictureChecked = CType(resources.GetObject("ckVettore.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckVettore.Properties.PictureUnchecked = CType(resources.GetObject("ckVettore.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckVettore.Size = New System.Drawing.Size(136, 20)
        '
        'ckDestinatario
        '
        Me.ckDestinatario.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckDestinatario.Location = New System.Drawing.Point(4, 48)
        Me.ckDestinatario.Name = "ckDestinatario"
        Me.ckDestinatario.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Raised3D
        Me.ckDestinatario.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDestinatario.Properties.Appearance.Options.UseBackColor = True
        Me.ckDestinatario.Properties.AutoHeight = False
        Me.ckDestinatario.Properties.Caption = "Destinatario"
        Me.ckDestinatario.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckDestinatario.Properties.PictureChecked = CType(resources.GetObject("ckDestinatario.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckDestinatario.Properties.PictureUnchecked = CType(resources.GetObject("ckDestinatario.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckDestinatario.Size = New System.Drawing.Size(136, 20)
        '
        'ckMittente
        '
        Me.ckMittente.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckMittente.Location = New System.Drawing.Point(4, 24)
        Me.ckMittente.Name = "ckMittente"
        Me.ckMittente.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Raised3D
        Me.ckMittente.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckMittente.Properties.Appearance.Options.UseBackColor = True
        Me.ckMittente.Properties.AutoHeight = False
        Me.ckMittente.Properties.Caption = "Mittente"
        Me.ckMittente.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckMittente.Properties.PictureChecked = CType(resources.GetObject("ckMittente.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckMittente.Properties.PictureUnchecked = CType(resources.GetObject("ckMittente.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckMittente.Size = New System.Drawing.Size(136, 20)
        '
        'fmStampe
        '
        Me.fmStampe.AllowDrop = True
        Me.fmStampe.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmStampe.Appearance.Options.UseBackColor = True
        Me.fmStampe.Controls.Add(Me.ckFileSpedizioniere2)
        Me.fmStampe.Controls.Add(Me.ckFileSpedizioniere)
        Me.fmStampe.Controls.Add(Me.ckVini)
        Me.fmStampe.Controls.Add(Me.ckGiroConsegne)
        Me.fmStampe.Controls.Add(Me.ckMiste)
        Me.fmStampe.Controls.Add(Me.ckEtichette)
        Me.fmStampe.Controls.Add(Me.ckViniConfezioni)
        Me.fmStampe.Controls.Add(Me.ckTotali)
        Me.fmStampe.Controls.Add(Me.ckImballi)
        Me.fmStampe.Controls.Add(Me.ckClientiOrdini)
        Me.fmStampe.Location = New System.Drawing.Point(204, 8)
        Me.fmStampe.Name = "fmStampe"
        Me.fmStampe.Size = New System.Drawing.Size(524, 100)
        Me.fmStampe.Text = "STAMPE"
        '
        'ckFileSpedizioniere2
        '
        Me.ckFileSpedizioniere2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckFileSpedizioniere2.Location = New System.Drawing.Point(404, 24)
        Me.ckFileSpedizioniere2.Name = "ckFileSpedizioniere2"
        Me.ckFileSpedizioniere2.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Raised3D
        Me.ckFileSpedizioniere2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckFileSpedizioniere2.Properties.Appearance.Options.UseBackColor = True
        Me.ckFileSpedizioniere2.Properties.AutoHeight = False
        Me.ckFileSpedizioniere2.Properties.Caption = "File spediz."
        Me.ckFileSpedizioniere2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckFileSpedizioniere2.Properties.PictureChecked = CType(resources.GetObject("ckFileSpedizioniere2.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckFileSpedizioniere2.Properties.PictureUnchecked = CType(resources.GetObject("ckFileSpedizioniere2.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckFileSpedizioniere2.Size = New System.Drawing.Size(120, 20)
        '
        'ckFileSpedizioniere
        '
        Me.ckFileSpedizioniere.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckFileSpedizioniere.Location = New System.Drawing.Point(260, 72)
        Me.ckFileSpedizioniere.Name = "ckFileSpedizioniere"
        Me.ckFileSpedizioniere.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Raised3D
        Me.ckFileSpedizioniere.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckFileSpedizioniere.Properties.Appearance.Options.UseBackColor = True
        Me.ckFileSpedizioniere.Properties.AutoHeight = False
        Me.ckFileSpedizioniere.Properties.Caption = "File spediz."
        Me.ckFileSpedizioniere.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckFileSpedizioniere.Properties.PictureChecked = CType(resources.GetObject("ckFileSpedizioniere.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckFileSpedizioniere.Properties.PictureUnchecked = CType(resources.GetObject("ckFileSpedizioniere.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckFileSpedizioniere.Size = New System.Drawing.Size(120, 20)
        '
        'ckVini
        '
        Me.ckVini.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckVini.Location = New System.Drawing.Point(260, 24)
        Me.ckVini.Name = "ckVini"
        Me.ckVini.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Raised3D
        Me.ckVini.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckVini.Properties.Appearance.Options.UseBackColor = True
        Me.ckVini.Properties.AutoHeight = False
        Me.ckVini.Properties.Caption = "Vini"
        Me.ckVini.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckVini.Properties.PictureChecked = CType(resources.GetObject("ckVini.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckVini.Properties.PictureUnchecked = CType(resources.GetObject("ckVini.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckVini.Size = New System.Drawing.Size(120, 20)
        '
        'ckGiroConsegne
        '
        Me.ckGiroConsegne.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckGiroConsegne.Location = New System.Drawing.Point(260, 48)
        Me.ckGiroConsegne.Name = "ckGiroConsegne"
        Me.ckGiroConsegne.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Raised3D
        Me.ckGiroConsegne.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckGiroConsegne.Properties.Appearance.Options.UseBackColor = True
        Me.ckGiroConsegne.Properties.AutoHeight = False
        Me.ckGiroConsegne.Properties.Caption = "Giro consegne"
        Me.ckGiroConsegne.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckGiroConsegne.Properties.PictureChecked = CType(resources.GetObject("ckGiroConsegne.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckGiroConsegne.Properties.PictureUnchecked = CType(resources.GetObject("ckGiroConsegne.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckGiroConsegne.Size = New System.Drawing.Size(120, 20)
        '
        'ckMiste
        '
        Me.ckMiste.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckMiste.Location = New System.Drawing.Point(132, 48)
        Me.ckMiste.Name = "ckMiste"
        Me.ckMiste.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Raised3D
        Me.ckMiste.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckMiste.Properties.Appearance.Options.UseBackColor = True
        Me.ckMiste.Properties.AutoHeight = False
        Me.ckMiste.Properties.Caption = "Miste"
        Me.ckMiste.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckMiste.Properties.PictureChecked = CType(resources.GetObject("ckMiste.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckMiste.Properties.PictureUnchecked = CType(resources.GetObject("ckMiste.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckMiste.Size = New System.Drawing.Size(120, 20)
        '
        'ckEtichette
        '
        Me.ckEtichette.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckEtichette.Location = New System.Drawing.Point(132, 72)
        Me.ckEtichette.Name = "ckEtichette"
        Me.ckEtichette.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Raised3D
        Me.ckEtichette.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckEtichette.Properties.Appearance.Options.UseBackColor = True
        Me.ckEtichette.Properties.AutoHeight = False
        Me.ckEtichette.Properties.Caption = "Etichette"
        Me.ckEtichette.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckEtichette.Properties.PictureChecked = CType(resources.GetObject("ckEtichette.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckEtichette.Properties.PictureUnchecked = CType(resources.GetObject("ckEtichette.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckEtichette.Size = New System.Drawing.Size(120, 20)
        '
        'ckViniConfezioni
        '
        Me.ckViniConfezioni.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckViniConfezioni.Location = New System.Drawing.Point(132, 24)
        Me.ckViniConfezioni.Name = "ckViniConfezioni"
        Me.ckViniConfezioni.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Raised3D
        Me.ckViniConfezioni.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckViniConfezioni.Properties.Appearance.Options.UseBackColor = True
        Me.ckViniConfezioni.Properties.AutoHeight = False
        Me.ckViniConfezioni.Properties.Caption = "Vini/Confezioni"
        Me.ckViniConfezioni.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckViniConfezioni.Properties.PictureChecked = CType(resources.GetObject("ckViniConfezioni.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckViniConfezioni.Properties.PictureUnchecked = CType(resources.GetObject("ckViniConfezioni.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckViniConfezioni.Size = New System.Drawing.Size(120, 20)
        '
        'ckTotali
        '
        Me.ckTotali.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckTotali.Location = New System.Drawing.Point(4, 72)
        Me.ckTotali.Name = "ckTotali"
        Me.ckTotali.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Raised3D
        Me.ckTotali.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckTotali.Properties.Appearance.Options.UseBackColor = True
        Me.ckTotali.Properties.AutoHeight = False
        Me.ckTotali.Properties.Caption = "Totali"
        Me.ckTotali.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckTotali.Properties.PictureChecked = CType(resources.GetObject("ckTotali.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckTotali.Properties.PictureUnchecked = CType(resources.GetObject("ckTotali.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckTotali.Size = New System.Drawing.Size(108, 20)
        '
        'ckImballi
        '
        Me.ckImballi.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckImballi.Location = New System.Drawing.Point(4, 48)
        Me.ckImballi.Name = "ckImballi"
        Me.ckImballi.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Raised3D
        Me.ckImballi.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckImballi.Properties.Appearance.Options.UseBackColor = True
        Me.ckImballi.Properties.AutoHeight = False
        Me.ckImballi.Properties.Caption = "Imballi"
        Me.ckImballi.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckImballi.Properties.PictureChecked = CType(resources.GetObject("ckImballi.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckImballi.Properties.PictureUnchecked = CType(resources.GetObject("ckImballi.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckImballi.Size = New System.Drawing.Size(108, 20)
        '
        'ckClientiOrdini
        '
        Me.ckClientiOrdini.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckClientiOrdini.Location = New System.Drawing.Point(4, 24)
        Me.ckClientiOrdini.Name = "ckClientiOrdini"
        Me.ckClientiOrdini.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Raised3D
        Me.ckClientiOrdini.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckClientiOrdini.Properties.Appearance.Options.UseBackColor = True
        Me.ckClientiOrdini.Properties.AutoHeight = False
        Me.ckClientiOrdini.Properties.Caption = "Clienti/Ordini"
        Me.ckClientiOrdini.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckClientiOrdini.Properties.PictureChecked = CType(resources.GetObject("ckClientiOrdini.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckClientiOrdini.Properties.PictureUnchecked = CType(resources.GetObject("ckClientiOrdini.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckClientiOrdini.Size = New System.Drawing.Size(108, 20)
        '
        'fmOrdini
        '
        Me.fmOrdini.AllowDrop = True
        Me.fmOrdini.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fmOrdini.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmOrdini.Appearance.Options.UseBackColor = True
        Me.fmOrdini.Controls.Add(Me.grOrdini)
        Me.fmOrdini.Location = New System.Drawing.Point(4, 116)
        Me.fmOrdini.Name = "fmOrdini"
        Me.fmOrdini.Size = New System.Drawing.Size(724, 224)
        Me.fmOrdini.Text = "ORDINI"
        '
        'grOrdini
        '
        Me.grOrdini.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grOrdini.Location = New System.Drawing.Point(2, 21)
        Me.grOrdini.MainView = Me.grvOrdini
        Me.grOrdini.Name = "grOrdini"
        Me.grOrdini.Size = New System.Drawing.Size(720, 201)
        Me.grOrdini.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvOrdini})
        '
        'grvOrdini
        '
        Me.grvOrdini.ActiveFilterEnabled = False
        Me.grvOrdini.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.xx_flsel, Me.xx_sequenza, Me.td_anno, Me.td_serie, Me.td_numord, Me.td_datord, Me.td_conto, Me.xx_conto, Me.td_totlordo, Me.td_acuradi, Me.td_vettor, Me.xx_vettor, Me.xx_flevaso})
        Me.grvOrdini.Enabled = True
        Me.grvOrdini.GridControl = Me.grOrdini
        Me.grvOrdini.Name = "grvOrdini"
        Me.grvOrdini.OptionsCustomization.AllowRowSizing = True
        Me.grvOrdini.OptionsFilter.AllowFilterEditor = False
        Me.grvOrdini.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvOrdini.OptionsNavigation.UseTabKey = False
        Me.grvOrdini.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvOrdini.OptionsView.ColumnAutoWidth = False
        Me.grvOrdini.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvOrdini.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvOrdini.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvOrdini.OptionsView.ShowGroupPanel = False
        '
        'xx_flsel
        '
        Me.xx_flsel.AppearanceCell.Options.UseBackColor = True
        Me.xx_flsel.AppearanceCell.Options.UseTextOptions = True
        Me.xx_flsel.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_flsel.Caption = "Sel"
        Me.xx_flsel.Enabled = True
        Me.xx_flsel.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_flsel.Name = "xx_flsel"
        Me.xx_flsel.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_flsel.OptionsFilter.AllowFilter = False
        Me.xx_flsel.Visible = True
        Me.xx_flsel.VisibleIndex = 0
        '
        'xx_sequenza
        '
        Me.xx_sequenza.AppearanceCell.Options.UseBackColor = True
        Me.xx_sequenza.AppearanceCell.Options.UseTextOptions = True
        Me.xx_sequenza.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_sequenza.Caption = "Sequenza"
        Me.xx_sequenza.Enabled = True
        Me.xx_sequenza.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_sequenza.Name = "xx_sequenza"
        Me.xx_sequenza.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_sequenza.OptionsFilter.AllowFilter = False
        Me.xx_sequenza.Visible = True
        Me.xx_sequenza.VisibleIndex = 1
        '
        'td_anno
        '
        Me.td_anno.AppearanceCell.Options.UseBackColor = True
        Me.td_anno.AppearanceCell.Options.UseTextOptions = True
        Me.td_anno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_anno.Caption = "Anno"
        Me.td_anno.Enabled = True
        Me.td_anno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_anno.Name = "td_anno"
        Me.td_anno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_anno.OptionsFilter.AllowFilter = False
        Me.td_anno.Visible = True
        Me.td_anno.VisibleIndex = 2
        '
        'td_serie
        '
        Me.td_serie.AppearanceCell.Options.UseBackColor = True
        Me.td_serie.AppearanceCell.Options.UseTextOptions = True
        Me.td_serie.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_serie.Caption = "Serie"
        Me.td_serie.Enabled = True
        Me.td_serie.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_serie.Name = "td_serie"
        Me.td_serie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_serie.OptionsFilter.AllowFilter = False
        Me.td_serie.Visible = True
        Me.td_serie.VisibleIndex = 3
        '
        'td_numord
        '
        Me.td_numord.AppearanceCell.Options.UseBackColor = True
        Me.td_numord.AppearanceCell.Options.UseTextOptions = True
        Me.td_numord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_numord.Caption = "Numero"
        Me.td_numord.Enabled = True
        Me.td_numord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_numord.Name = "td_numord"
        Me.td_numord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_numord.OptionsFilter.AllowFilter = False
        Me.td_numord.Visible = True
        Me.td_numord.VisibleIndex = 4
        '
        'td_datord
        '
        Me.td_datord.AppearanceCell.Options.UseBackColor = True
        Me.td_datord.AppearanceCell.Options.UseTextOptions = True
        Me.td_datord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_datord.Caption = "Data"
        Me.td_datord.Enabled = True
        Me.td_datord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_datord.Name = "td_datord"
        Me.td_datord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_datord.OptionsFilter.AllowFilter = False
        Me.td_datord.Visible = True
        Me.td_datord.VisibleIndex = 5
        '
        'td_conto
        '
        Me.td_conto.AppearanceCell.Options.UseBackColor = True
        Me.td_conto.AppearanceCell.Options.UseTextOptions = True
        Me.td_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_conto.Caption = "Conto"
        Me.td_conto.Enabled = True
        Me.td_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_conto.Name = "td_conto"
        Me.td_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_conto.OptionsFilter.AllowFilter = False
        Me.td_conto.Visible = True
        Me.td_conto.VisibleIndex = 6
        '
        'xx_conto
        '
        Me.xx_conto.AppearanceCell.Options.UseBackColor = True
        Me.xx_conto.AppearanceCell.Options.UseTextOptions = True
        Me.xx_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_conto.Caption = "Descrizione"
        Me.xx_conto.Enabled = True
        Me.xx_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_conto.Name = "xx_conto"
        Me.xx_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_conto.OptionsFilter.AllowFilter = False
        Me.xx_conto.Visible = True
        Me.xx_conto.VisibleIndex = 7
        '
        'td_totlordo
        '
        Me.td_totlordo.AppearanceCell.Options.UseBackColor = True
        Me.td_totlordo.AppearanceCell.Options.UseTextOptions = True
        Me.td_totlordo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_totlordo.Caption = "Totale"
        Me.td_totlordo.Enabled = True
        Me.td_totlordo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_totlordo.Name = "td_totlordo"
        Me.td_totlordo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_totlordo.OptionsFilter.AllowFilter = False
        Me.td_totlordo.Visible = True
        Me.td_totlordo.VisibleIndex = 8
        '
        'td_acuradi
        '
        Me.td_acuradi.AppearanceCell.Options.UseBackColor = True
        Me.td_acuradi.AppearanceCell.Options.UseTextOptions = True
        Me.td_acuradi.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_acuradi.Caption = "Trasporto"
        Me.td_acuradi.Enabled = True
        Me.td_acuradi.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_acuradi.Name = "td_acuradi"
        Me.td_acuradi.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_acuradi.OptionsFilter.AllowFilter = False
        Me.td_acuradi.Visible = True
        Me.td_acuradi.VisibleIndex = 9
        '
        'td_vettor
        '
        Me.td_vettor.AppearanceCell.Options.UseBackColor = True
        Me.td_vettor.AppearanceCell.Options.UseTextOptions = True
        Me.td_vettor.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_vettor.Caption = "Vettore"
        Me.td_vettor.Enabled = True
        Me.td_vettor.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_vettor.Name = "td_vettor"
        Me.td_vettor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_vettor.OptionsFilter.AllowFilter = False
        Me.td_vettor.Visible = True
        Me.td_vettor.VisibleIndex = 10
        '
        'xx_vettor
        '
        Me.xx_vettor.AppearanceCell.Options.UseBackColor = True
        Me.xx_vettor.AppearanceCell.Options.UseTextOptions = True
        Me.xx_vettor.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_vettor.Caption = "Des.vettore"
        Me.xx_vettor.Enabled = True
        Me.xx_vettor.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_vettor.Name = "xx_vettor"
        Me.xx_vettor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_vettor.OptionsFilter.AllowFilter = False
        Me.xx_vettor.Visible = True
        Me.xx_vettor.VisibleIndex = 11
        '
        'xx_flevaso
        '
        Me.xx_flevaso.AppearanceCell.Options.UseBackColor = True
        Me.xx_flevaso.AppearanceCell.Options.UseTextOptions = True
        Me.xx_flevaso.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_flevaso.Caption = "Evaso"
        Me.xx_flevaso.Enabled = False
        Me.xx_flevaso.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_flevaso.Name = "xx_flevaso"
        Me.xx_flevaso.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_flevaso.OptionsFilter.AllowFilter = False
        Me.xx_flevaso.Visible = True
        Me.xx_flevaso.VisibleIndex = 12
        '
        'FRM15DICA
        '
        Me.ClientSize = New System.Drawing.Size(747, 513)
        Me.Controls.Add(Me.pnDistinta)
        Me.Controls.Add(Me.pnEstremiDistinta)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRM15DICA"
        Me.Text = "DISTINTA DI CARICO"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnEstremiDistinta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnEstremiDistinta.ResumeLayout(False)
        CType(Me.pnDistinta2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDistinta2.ResumeLayout(False)
        CType(Me.edTotPesoLordo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTotPesonetto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTotColli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataSped.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCommento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodVett.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataDist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAnnoDis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edNumDist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnDistinta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDistinta.ResumeLayout(False)
        CType(Me.fmTrasporto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmTrasporto.ResumeLayout(False)
        CType(Me.ckVettore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDestinatario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckMittente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmStampe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmStampe.ResumeLayout(False)
        CType(Me.ckFileSpedizioniere2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFileSpedizioniere.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckVini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckGiroConsegne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckMiste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckEtichette.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckViniConfezioni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckTotali.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckImballi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckClientiOrdini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmOrdini.ResumeLayout(False)
        CType(Me.grOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
