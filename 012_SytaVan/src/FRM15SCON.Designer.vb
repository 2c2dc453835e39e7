Partial Class FRM15SCON
    Inherits SytaVan.FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15SCON))
        Me.NtsBarManager1 = New SytaVan.NTSBarManager()
        Me.tlbMain = New SytaVan.NTSBar()
        Me.tlbStampa = New SytaVan.NTSBarButtonItem()
        Me.tlbStampaVideo = New SytaVan.NTSBarButtonItem()
        Me.tlbZoom = New SytaVan.NTSBarButtonItem()
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem()
        Me.tlbImpostaStampante = New SytaVan.NTSBarButtonItem()
        Me.tlbGuida = New SytaVan.NTSBarButtonItem()
        Me.tlbEsci = New SytaVan.NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.NtsPanel1 = New SytaVan.NTSPanel()
        Me.fm15Gradi = New SytaVan.NTSGroupBox()
        Me.NtsLabel2 = New SytaVan.NTSLabel()
        Me.ckValoreMontegradi = New SytaVan.NTSCheckBox()
        Me.edPrezzoUva = New SytaVan.NTSTextBoxNum()
        Me.lbPrezzoUva = New SytaVan.NTSLabel()
        Me.edAGrado = New SytaVan.NTSTextBoxNum()
        Me.NtsLabel1 = New SytaVan.NTSLabel()
        Me.edDaGrado = New SytaVan.NTSTextBoxNum()
        Me.lbDaGrado = New SytaVan.NTSLabel()
        Me.edProgriga = New SytaVan.NTSTextBoxNum()
        Me.lbProgriga = New SytaVan.NTSLabel()
        Me.cbTipoStampa = New SytaVan.NTSComboBox()
        Me.lbTipoStampa = New SytaVan.NTSLabel()
        Me.cbQualitaUva = New SytaVan.NTSComboBox()
        Me.lbQualitaUva = New SytaVan.NTSLabel()
        Me.edAUva = New SytaVan.NTSTextBoxStr()
        Me.edDaUva = New SytaVan.NTSTextBoxStr()
        Me.xxAUva = New SytaVan.NTSLabel()
        Me.xxDaUva = New SytaVan.NTSLabel()
        Me.lbAUva = New SytaVan.NTSLabel()
        Me.lbDaUva = New SytaVan.NTSLabel()
        Me.xxASocio = New SytaVan.NTSLabel()
        Me.xxDaSocio = New SytaVan.NTSLabel()
        Me.edASocio = New SytaVan.NTSTextBoxNum()
        Me.edDaSocio = New SytaVan.NTSTextBoxNum()
        Me.lbASocio = New SytaVan.NTSLabel()
        Me.lbDaSocio = New SytaVan.NTSLabel()
        Me.edDataFine = New SytaVan.NTSTextBoxData()
        Me.edDataInizio = New SytaVan.NTSTextBoxData()
        Me.lbDataFine = New SytaVan.NTSLabel()
        Me.edCentro = New SytaVan.NTSTextBoxNum()
        Me.edAnno = New SytaVan.NTSTextBoxNum()
        Me.xxCentro = New SytaVan.NTSLabel()
        Me.lbDataInizio = New SytaVan.NTSLabel()
        Me.lbCentro = New SytaVan.NTSLabel()
        Me.lbAnno = New SytaVan.NTSLabel()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsPanel1.SuspendLayout()
        CType(Me.fm15Gradi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fm15Gradi.SuspendLayout()
        CType(Me.ckValoreMontegradi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPrezzoUva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAGrado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDaGrado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edProgriga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTipoStampa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbQualitaUva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAUva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDaUva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edASocio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDaSocio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataFine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataInizio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCentro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAnno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NtsBarManager1
        '
        Me.NtsBarManager1.AllowCustomization = false
        Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.NtsBarManager1.Form = Me
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbStampa, Me.tlbStampaVideo, Me.tlbGuida, Me.tlbEsci, Me.tlbStrumenti, Me.tlbImpostaStampante, Me.tlbZoom})
        Me.NtsBarManager1.MaxItemId = 18
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampa, true), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaVideo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti, true), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, true), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = false
        Me.tlbMain.OptionsBar.DisableClose = true
        Me.tlbMain.OptionsBar.DrawDragBorder = false
        Me.tlbMain.OptionsBar.UseWholeRow = true
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbStampa
        '
        Me.tlbStampa.Caption = "Stampa"
        Me.tlbStampa.Id = 4
        Me.tlbStampa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.tlbStampa.Name = "tlbStampa"
        Me.tlbStampa.Visible = true
        '
        'tlbStampaVideo
        '
        Me.tlbStampaVideo.Caption = "Stampa video"
        Me.tlbStampaVideo.Id = 5
        Me.tlbStampaVideo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.tlbStampaVideo.Name = "tlbStampaVideo"
        Me.tlbStampaVideo.Visible = true
        '
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Id = 17
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbStrumenti
        '
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Id = 15
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImpostaStampante)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.tlbStrumenti.Visible = true
        '
        'tlbImpostaStampante
        '
        Me.tlbImpostaStampante.Caption = "Imposta Stampante"
        Me.tlbImpostaStampante.Id = 16
        Me.tlbImpostaStampante.Name = "tlbImpostaStampante"
        Me.tlbImpostaStampante.Visible = true
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Id = 11
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = true
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Id = 12
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = true
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = false
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.NtsBarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(684, 20)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = false
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 439)
        Me.barDockControlBottom.Manager = Me.NtsBarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(684, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = false
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
        Me.barDockControlLeft.Manager = Me.NtsBarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 419)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = false
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(684, 20)
        Me.barDockControlRight.Manager = Me.NtsBarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 419)
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = false
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = false
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'NtsPanel1
        '
        Me.NtsPanel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.NtsPanel1.Appearance.Options.UseBackColor = true
        Me.NtsPanel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.NtsPanel1.Controls.Add(Me.fm15Gradi)
        Me.NtsPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NtsPanel1.Location = New System.Drawing.Point(0, 20)
        Me.NtsPanel1.Name = "NtsPanel1"
        Me.NtsPanel1.Size = New System.Drawing.Size(684, 419)
        '
        'fm15Gradi
        '
        Me.fm15Gradi.AllowDrop = true
        Me.fm15Gradi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.fm15Gradi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fm15Gradi.Appearance.Options.UseBackColor = true
        Me.fm15Gradi.Controls.Add(Me.NtsLabel2)
        Me.fm15Gradi.Controls.Add(Me.ckValoreMontegradi)
        Me.fm15Gradi.Controls.Add(Me.edPrezzoUva)
        Me.fm15Gradi.Controls.Add(Me.lbPrezzoUva)
        Me.fm15Gradi.Controls.Add(Me.edAGrado)
        Me.fm15Gradi.Controls.Add(Me.NtsLabel1)
        Me.fm15Gradi.Controls.Add(Me.edDaGrado)
        Me.fm15Gradi.Controls.Add(Me.lbDaGrado)
        Me.fm15Gradi.Controls.Add(Me.edProgriga)
        Me.fm15Gradi.Controls.Add(Me.lbProgriga)
        Me.fm15Gradi.Controls.Add(Me.cbTipoStampa)
        Me.fm15Gradi.Controls.Add(Me.lbTipoStampa)
        Me.fm15Gradi.Controls.Add(Me.cbQualitaUva)
        Me.fm15Gradi.Controls.Add(Me.lbQualitaUva)
        Me.fm15Gradi.Controls.Add(Me.edAUva)
        Me.fm15Gradi.Controls.Add(Me.edDaUva)
        Me.fm15Gradi.Controls.Add(Me.xxAUva)
        Me.fm15Gradi.Controls.Add(Me.xxDaUva)
        Me.fm15Gradi.Controls.Add(Me.lbAUva)
        Me.fm15Gradi.Controls.Add(Me.lbDaUva)
        Me.fm15Gradi.Controls.Add(Me.xxASocio)
        Me.fm15Gradi.Controls.Add(Me.xxDaSocio)
        Me.fm15Gradi.Controls.Add(Me.edASocio)
        Me.fm15Gradi.Controls.Add(Me.edDaSocio)
        Me.fm15Gradi.Controls.Add(Me.lbASocio)
        Me.fm15Gradi.Controls.Add(Me.lbDaSocio)
        Me.fm15Gradi.Controls.Add(Me.edDataFine)
        Me.fm15Gradi.Controls.Add(Me.edDataInizio)
        Me.fm15Gradi.Controls.Add(Me.lbDataFine)
        Me.fm15Gradi.Controls.Add(Me.edCentro)
        Me.fm15Gradi.Controls.Add(Me.edAnno)
        Me.fm15Gradi.Controls.Add(Me.xxCentro)
        Me.fm15Gradi.Controls.Add(Me.lbDataInizio)
        Me.fm15Gradi.Controls.Add(Me.lbCentro)
        Me.fm15Gradi.Controls.Add(Me.lbAnno)
        Me.fm15Gradi.Location = New System.Drawing.Point(4, 8)
        Me.fm15Gradi.Margin = New System.Windows.Forms.Padding(4)
        Me.fm15Gradi.Name = "fm15Gradi"
        Me.fm15Gradi.Size = New System.Drawing.Size(676, 396)
        Me.fm15Gradi.Text = "SELEZIONE DATI"
        '
        'NtsLabel2
        '
        Me.NtsLabel2.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel2.Location = New System.Drawing.Point(4, 312)
        Me.NtsLabel2.Name = "NtsLabel2"
        Me.NtsLabel2.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.NtsLabel2.Size = New System.Drawing.Size(488, 20)
        Me.NtsLabel2.Text = "(Valori disponibili nei report nelle formule PREZZOUVA e VALOREMONTEGRADI)"
        Me.NtsLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.NtsLabel2.UseMnemonic = false
        '
        'ckValoreMontegradi
        '
        Me.ckValoreMontegradi.Location = New System.Drawing.Point(232, 288)
        Me.ckValoreMontegradi.Name = "ckValoreMontegradi"
        Me.ckValoreMontegradi.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckValoreMontegradi.Properties.Appearance.Options.UseBackColor = true
        Me.ckValoreMontegradi.Properties.Appearance.Options.UseTextOptions = true
        Me.ckValoreMontegradi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ckValoreMontegradi.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ckValoreMontegradi.Properties.AutoHeight = false
        Me.ckValoreMontegradi.Properties.Caption = "Considera montegradi per calcolo importi"
        Me.ckValoreMontegradi.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ckValoreMontegradi.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckValoreMontegradi.Properties.ImageOptions.ImageChecked"),System.Drawing.Image)
        Me.ckValoreMontegradi.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckValoreMontegradi.Properties.ImageOptions.ImageUnchecked"),System.Drawing.Image)
        Me.ckValoreMontegradi.Size = New System.Drawing.Size(256, 20)
        '
        'edPrezzoUva
        '
        Me.edPrezzoUva.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPrezzoUva.Location = New System.Drawing.Point(100, 288)
        Me.edPrezzoUva.Name = "edPrezzoUva"
        Me.edPrezzoUva.Properties.Appearance.Options.UseTextOptions = true
        Me.edPrezzoUva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPrezzoUva.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPrezzoUva.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edPrezzoUva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPrezzoUva.Properties.MaxLength = 65536
        Me.edPrezzoUva.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPrezzoUva.Size = New System.Drawing.Size(104, 20)
        '
        'lbPrezzoUva
        '
        Me.lbPrezzoUva.BackColor = System.Drawing.Color.Transparent
        Me.lbPrezzoUva.Location = New System.Drawing.Point(4, 288)
        Me.lbPrezzoUva.Name = "lbPrezzoUva"
        Me.lbPrezzoUva.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.lbPrezzoUva.Size = New System.Drawing.Size(96, 20)
        Me.lbPrezzoUva.Text = "Prezzo uva"
        Me.lbPrezzoUva.UseMnemonic = false
        '
        'edAGrado
        '
        Me.edAGrado.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAGrado.Location = New System.Drawing.Point(300, 240)
        Me.edAGrado.Name = "edAGrado"
        Me.edAGrado.Properties.Appearance.Options.UseTextOptions = true
        Me.edAGrado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAGrado.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAGrado.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edAGrado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAGrado.Properties.MaxLength = 65536
        Me.edAGrado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAGrado.Size = New System.Drawing.Size(100, 20)
        '
        'NtsLabel1
        '
        Me.NtsLabel1.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel1.Location = New System.Drawing.Point(216, 240)
        Me.NtsLabel1.Name = "NtsLabel1"
        Me.NtsLabel1.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.NtsLabel1.Size = New System.Drawing.Size(76, 20)
        Me.NtsLabel1.Text = "A grado"
        Me.NtsLabel1.UseMnemonic = false
        '
        'edDaGrado
        '
        Me.edDaGrado.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDaGrado.Location = New System.Drawing.Point(100, 240)
        Me.edDaGrado.Name = "edDaGrado"
        Me.edDaGrado.Properties.Appearance.Options.UseTextOptions = true
        Me.edDaGrado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDaGrado.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDaGrado.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edDaGrado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDaGrado.Properties.MaxLength = 65536
        Me.edDaGrado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDaGrado.Size = New System.Drawing.Size(104, 20)
        '
        'lbDaGrado
        '
        Me.lbDaGrado.BackColor = System.Drawing.Color.Transparent
        Me.lbDaGrado.Location = New System.Drawing.Point(4, 240)
        Me.lbDaGrado.Name = "lbDaGrado"
        Me.lbDaGrado.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.lbDaGrado.Size = New System.Drawing.Size(96, 20)
        Me.lbDaGrado.Text = "Da grado"
        Me.lbDaGrado.UseMnemonic = false
        '
        'edProgriga
        '
        Me.edProgriga.Cursor = System.Windows.Forms.Cursors.Default
        Me.edProgriga.Location = New System.Drawing.Point(568, 360)
        Me.edProgriga.Name = "edProgriga"
        Me.edProgriga.Properties.Appearance.Options.UseTextOptions = true
        Me.edProgriga.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edProgriga.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edProgriga.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edProgriga.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edProgriga.Properties.MaxLength = 65536
        Me.edProgriga.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edProgriga.Size = New System.Drawing.Size(88, 20)
        '
        'lbProgriga
        '
        Me.lbProgriga.BackColor = System.Drawing.Color.Transparent
        Me.lbProgriga.Location = New System.Drawing.Point(500, 360)
        Me.lbProgriga.Name = "lbProgriga"
        Me.lbProgriga.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.lbProgriga.Size = New System.Drawing.Size(64, 20)
        Me.lbProgriga.Text = "Progr. riga"
        Me.lbProgriga.UseMnemonic = false
        '
        'cbTipoStampa
        '
        Me.cbTipoStampa.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbTipoStampa.Location = New System.Drawing.Point(316, 360)
        Me.cbTipoStampa.Name = "cbTipoStampa"
        Me.cbTipoStampa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTipoStampa.Properties.DropDownRows = 30
        Me.cbTipoStampa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbTipoStampa.Size = New System.Drawing.Size(176, 20)
        '
        'lbTipoStampa
        '
        Me.lbTipoStampa.BackColor = System.Drawing.Color.Transparent
        Me.lbTipoStampa.Location = New System.Drawing.Point(240, 360)
        Me.lbTipoStampa.Name = "lbTipoStampa"
        Me.lbTipoStampa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.lbTipoStampa.Size = New System.Drawing.Size(72, 20)
        Me.lbTipoStampa.Text = "Tipo stampa"
        Me.lbTipoStampa.UseMnemonic = false
        '
        'cbQualitaUva
        '
        Me.cbQualitaUva.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbQualitaUva.Location = New System.Drawing.Point(100, 360)
        Me.cbQualitaUva.Name = "cbQualitaUva"
        Me.cbQualitaUva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbQualitaUva.Properties.DropDownRows = 30
        Me.cbQualitaUva.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbQualitaUva.Size = New System.Drawing.Size(124, 20)
        '
        'lbQualitaUva
        '
        Me.lbQualitaUva.BackColor = System.Drawing.Color.Transparent
        Me.lbQualitaUva.Location = New System.Drawing.Point(4, 360)
        Me.lbQualitaUva.Name = "lbQualitaUva"
        Me.lbQualitaUva.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.lbQualitaUva.Size = New System.Drawing.Size(96, 20)
        Me.lbQualitaUva.Text = "Qualità uva"
        Me.lbQualitaUva.UseMnemonic = false
        '
        'edAUva
        '
        Me.edAUva.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAUva.Location = New System.Drawing.Point(100, 192)
        Me.edAUva.Name = "edAUva"
        Me.edAUva.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAUva.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edAUva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAUva.Properties.MaxLength = 65536
        Me.edAUva.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAUva.Size = New System.Drawing.Size(108, 20)
        '
        'edDaUva
        '
        Me.edDaUva.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDaUva.Location = New System.Drawing.Point(100, 168)
        Me.edDaUva.Name = "edDaUva"
        Me.edDaUva.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDaUva.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edDaUva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDaUva.Properties.MaxLength = 65536
        Me.edDaUva.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDaUva.Size = New System.Drawing.Size(108, 20)
        '
        'xxAUva
        '
        Me.xxAUva.BackColor = System.Drawing.Color.Transparent
        Me.xxAUva.Location = New System.Drawing.Point(216, 192)
        Me.xxAUva.Name = "xxAUva"
        Me.xxAUva.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.xxAUva.Size = New System.Drawing.Size(448, 20)
        Me.xxAUva.Text = "A uva"
        Me.xxAUva.UseMnemonic = false
        '
        'xxDaUva
        '
        Me.xxDaUva.BackColor = System.Drawing.Color.Transparent
        Me.xxDaUva.Location = New System.Drawing.Point(216, 168)
        Me.xxDaUva.Name = "xxDaUva"
        Me.xxDaUva.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.xxDaUva.Size = New System.Drawing.Size(448, 20)
        Me.xxDaUva.Text = "Da uva"
        Me.xxDaUva.UseMnemonic = false
        '
        'lbAUva
        '
        Me.lbAUva.BackColor = System.Drawing.Color.Transparent
        Me.lbAUva.Location = New System.Drawing.Point(4, 192)
        Me.lbAUva.Name = "lbAUva"
        Me.lbAUva.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.lbAUva.Size = New System.Drawing.Size(96, 20)
        Me.lbAUva.Text = "A uva"
        Me.lbAUva.UseMnemonic = false
        '
        'lbDaUva
        '
        Me.lbDaUva.BackColor = System.Drawing.Color.Transparent
        Me.lbDaUva.Location = New System.Drawing.Point(4, 168)
        Me.lbDaUva.Name = "lbDaUva"
        Me.lbDaUva.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.lbDaUva.Size = New System.Drawing.Size(96, 20)
        Me.lbDaUva.Text = "Da uva"
        Me.lbDaUva.UseMnemonic = false
        '
        'xxASocio
        '
        Me.xxASocio.BackColor = System.Drawing.Color.Transparent
        Me.xxASocio.Location = New System.Drawing.Point(216, 120)
        Me.xxASocio.Name = "xxASocio"
        Me.xxASocio.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.xxASocio.Size = New System.Drawing.Size(448, 20)
        Me.xxASocio.Text = "A socio"
        Me.xxASocio.UseMnemonic = false
        '
        'xxDaSocio
        '
        Me.xxDaSocio.AutoEllipsis = true
        Me.xxDaSocio.BackColor = System.Drawing.Color.Transparent
        Me.xxDaSocio.Location = New System.Drawing.Point(216, 96)
        Me.xxDaSocio.Name = "xxDaSocio"
        Me.xxDaSocio.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Full
        Me.xxDaSocio.Size = New System.Drawing.Size(448, 20)
        Me.xxDaSocio.Text = "Da socio"
        Me.xxDaSocio.UseMnemonic = false
        '
        'edASocio
        '
        Me.edASocio.Cursor = System.Windows.Forms.Cursors.Default
        Me.edASocio.Location = New System.Drawing.Point(100, 120)
        Me.edASocio.Name = "edASocio"
        Me.edASocio.Properties.Appearance.Options.UseTextOptions = true
        Me.edASocio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edASocio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edASocio.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edASocio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edASocio.Properties.MaxLength = 65536
        Me.edASocio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edASocio.Size = New System.Drawing.Size(100, 20)
        '
        'edDaSocio
        '
        Me.edDaSocio.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDaSocio.Location = New System.Drawing.Point(100, 96)
        Me.edDaSocio.Name = "edDaSocio"
        Me.edDaSocio.Properties.Appearance.Options.UseTextOptions = true
        Me.edDaSocio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDaSocio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDaSocio.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edDaSocio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDaSocio.Properties.MaxLength = 65536
        Me.edDaSocio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDaSocio.Size = New System.Drawing.Size(100, 20)
        '
        'lbASocio
        '
        Me.lbASocio.BackColor = System.Drawing.Color.Transparent
        Me.lbASocio.Location = New System.Drawing.Point(4, 120)
        Me.lbASocio.Name = "lbASocio"
        Me.lbASocio.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.lbASocio.Size = New System.Drawing.Size(96, 20)
        Me.lbASocio.Text = "A conferente"
        Me.lbASocio.UseMnemonic = false
        '
        'lbDaSocio
        '
        Me.lbDaSocio.BackColor = System.Drawing.Color.Transparent
        Me.lbDaSocio.Location = New System.Drawing.Point(4, 96)
        Me.lbDaSocio.Name = "lbDaSocio"
        Me.lbDaSocio.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.lbDaSocio.Size = New System.Drawing.Size(96, 20)
        Me.lbDaSocio.Text = "Da conferente"
        Me.lbDaSocio.UseMnemonic = false
        '
        'edDataFine
        '
        Me.edDataFine.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataFine.Location = New System.Drawing.Point(300, 48)
        Me.edDataFine.Name = "edDataFine"
        Me.edDataFine.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDataFine.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edDataFine.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDataFine.Properties.MaxLength = 65536
        Me.edDataFine.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataFine.Size = New System.Drawing.Size(100, 20)
        '
        'edDataInizio
        '
        Me.edDataInizio.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataInizio.Location = New System.Drawing.Point(100, 48)
        Me.edDataInizio.Name = "edDataInizio"
        Me.edDataInizio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDataInizio.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edDataInizio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDataInizio.Properties.MaxLength = 65536
        Me.edDataInizio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataInizio.Size = New System.Drawing.Size(100, 20)
        '
        'lbDataFine
        '
        Me.lbDataFine.BackColor = System.Drawing.Color.Transparent
        Me.lbDataFine.Location = New System.Drawing.Point(216, 48)
        Me.lbDataFine.Name = "lbDataFine"
        Me.lbDataFine.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.lbDataFine.Size = New System.Drawing.Size(76, 20)
        Me.lbDataFine.Text = "Data fine"
        Me.lbDataFine.UseMnemonic = false
        '
        'edCentro
        '
        Me.edCentro.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCentro.Location = New System.Drawing.Point(300, 24)
        Me.edCentro.Name = "edCentro"
        Me.edCentro.Properties.Appearance.Options.UseTextOptions = true
        Me.edCentro.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCentro.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCentro.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edCentro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCentro.Properties.MaxLength = 65536
        Me.edCentro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCentro.Size = New System.Drawing.Size(68, 20)
        '
        'edAnno
        '
        Me.edAnno.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAnno.Location = New System.Drawing.Point(100, 24)
        Me.edAnno.Name = "edAnno"
        Me.edAnno.Properties.Appearance.Options.UseTextOptions = true
        Me.edAnno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAnno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAnno.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edAnno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAnno.Properties.MaxLength = 65536
        Me.edAnno.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAnno.Size = New System.Drawing.Size(68, 20)
        '
        'xxCentro
        '
        Me.xxCentro.AutoEllipsis = true
        Me.xxCentro.BackColor = System.Drawing.Color.Transparent
        Me.xxCentro.Location = New System.Drawing.Point(376, 24)
        Me.xxCentro.Name = "xxCentro"
        Me.xxCentro.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Full
        Me.xxCentro.Size = New System.Drawing.Size(288, 20)
        Me.xxCentro.Text = "Centro"
        Me.xxCentro.UseMnemonic = false
        '
        'lbDataInizio
        '
        Me.lbDataInizio.BackColor = System.Drawing.Color.Transparent
        Me.lbDataInizio.Location = New System.Drawing.Point(4, 48)
        Me.lbDataInizio.Name = "lbDataInizio"
        Me.lbDataInizio.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.lbDataInizio.Size = New System.Drawing.Size(96, 20)
        Me.lbDataInizio.Text = "Data inizio"
        Me.lbDataInizio.UseMnemonic = false
        '
        'lbCentro
        '
        Me.lbCentro.BackColor = System.Drawing.Color.Transparent
        Me.lbCentro.Location = New System.Drawing.Point(216, 24)
        Me.lbCentro.Name = "lbCentro"
        Me.lbCentro.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.lbCentro.Size = New System.Drawing.Size(76, 20)
        Me.lbCentro.Text = "Centro"
        Me.lbCentro.UseMnemonic = false
        '
        'lbAnno
        '
        Me.lbAnno.BackColor = System.Drawing.Color.Transparent
        Me.lbAnno.Location = New System.Drawing.Point(4, 24)
        Me.lbAnno.Name = "lbAnno"
        Me.lbAnno.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineTop
        Me.lbAnno.Size = New System.Drawing.Size(96, 20)
        Me.lbAnno.Text = "Anno cont."
        Me.lbAnno.UseMnemonic = false
        '
        'FRM15SCON
        '
        Me.ClientSize = New System.Drawing.Size(684, 439)
        Me.Controls.Add(Me.NtsPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRM15SCON"
        Me.Text = "STAMPA CONFERIMENTI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsPanel1.ResumeLayout(false)
        CType(Me.fm15Gradi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fm15Gradi.ResumeLayout(false)
        CType(Me.ckValoreMontegradi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPrezzoUva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAGrado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDaGrado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edProgriga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTipoStampa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbQualitaUva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAUva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDaUva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edASocio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDaSocio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataFine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataInizio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCentro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAnno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(false)
        Me.PerformLayout()

End Sub
    Public WithEvents NtsLabel2 As NTSLabel
    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbStrumenti As SytaVan.NTSBarSubItem
    Public WithEvents tlbImpostaStampante As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampa As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampaVideo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Public WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Public WithEvents tlbZoom As SytaVan.NTSBarButtonItem
    Public WithEvents NtsPanel1 As SytaVan.NTSPanel
    Public WithEvents fm15Gradi As SytaVan.NTSGroupBox
    Public WithEvents edDataFine As SytaVan.NTSTextBoxData
    Public WithEvents edDataInizio As SytaVan.NTSTextBoxData
    Public WithEvents lbDataFine As SytaVan.NTSLabel
    Public WithEvents edCentro As SytaVan.NTSTextBoxNum
    Public WithEvents edAnno As SytaVan.NTSTextBoxNum
    Public WithEvents xxCentro As SytaVan.NTSLabel
    Public WithEvents lbDataInizio As SytaVan.NTSLabel
    Public WithEvents lbCentro As SytaVan.NTSLabel
    Public WithEvents lbAnno As SytaVan.NTSLabel
    Public WithEvents cbTipoStampa As SytaVan.NTSComboBox
    Public WithEvents lbTipoStampa As SytaVan.NTSLabel
    Public WithEvents cbQualitaUva As SytaVan.NTSComboBox
    Public WithEvents lbQualitaUva As SytaVan.NTSLabel
    Public WithEvents edAUva As SytaVan.NTSTextBoxStr
    Public WithEvents edDaUva As SytaVan.NTSTextBoxStr
    Public WithEvents xxAUva As SytaVan.NTSLabel
    Public WithEvents xxDaUva As SytaVan.NTSLabel
    Public WithEvents lbAUva As SytaVan.NTSLabel
    Public WithEvents lbDaUva As SytaVan.NTSLabel
    Public WithEvents xxASocio As SytaVan.NTSLabel
    Public WithEvents xxDaSocio As SytaVan.NTSLabel
    Public WithEvents edASocio As SytaVan.NTSTextBoxNum
    Public WithEvents edDaSocio As SytaVan.NTSTextBoxNum
    Public WithEvents lbASocio As SytaVan.NTSLabel
    Public WithEvents lbDaSocio As SytaVan.NTSLabel
    Public WithEvents edProgriga As SytaVan.NTSTextBoxNum
    Public WithEvents lbProgriga As SytaVan.NTSLabel
    Public WithEvents edAGrado As SytaVan.NTSTextBoxNum
    Public WithEvents NtsLabel1 As SytaVan.NTSLabel
    Public WithEvents edDaGrado As SytaVan.NTSTextBoxNum
    Public WithEvents lbDaGrado As SytaVan.NTSLabel
    Public WithEvents edPrezzoUva As SytaVan.NTSTextBoxNum
    Public WithEvents lbPrezzoUva As SytaVan.NTSLabel
    Public WithEvents ckValoreMontegradi As SytaVan.NTSCheckBox
End Class
