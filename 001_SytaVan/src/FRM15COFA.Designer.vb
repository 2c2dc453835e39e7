Partial Class FRM15COFA
    Inherits FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15COFA))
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
        Me.tlbStampa = New SytaVan.NTSBarButtonItem()
        Me.tlbStampaVideo = New SytaVan.NTSBarButtonItem()
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem()
        Me.tlbImpostaStampante = New SytaVan.NTSBarButtonItem()
        Me.tlbElabora2 = New SytaVan.NTSBarButtonItem()
        Me.tlbStampa2 = New SytaVan.NTSBarButtonItem()
        Me.tlbStampaVideo2 = New SytaVan.NTSBarButtonItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.NtsPanel1 = New SytaVan.NTSPanel()
        Me.NtsPanel2 = New SytaVan.NTSPanel()
        Me.cmbErrori = New SytaVan.NTSListBox()
        Me.fm15Gradi = New SytaVan.NTSGroupBox()
        Me.ckGeneraDoc = New SytaVan.NTSCheckBox()
        Me.ckTicket = New SytaVan.NTSCheckBox()
        Me.ckGeneraXML = New SytaVan.NTSCheckBox()
        Me.cbAcconto = New SytaVan.NTSComboBox()
        Me.lbAcconto = New SytaVan.NTSLabel()
        Me.ckFatture = New SytaVan.NTSCheckBox()
        Me.ckAutofatture = New SytaVan.NTSCheckBox()
        Me.edDatareg = New SytaVan.NTSTextBoxData()
        Me.lbDatini = New SytaVan.NTSLabel()
        Me.edSottoconto = New SytaVan.NTSTextBoxNum()
        Me.xxSottoconto = New SytaVan.NTSLabel()
        Me.lbSottoconto = New SytaVan.NTSLabel()
        Me.xxCauFat = New SytaVan.NTSLabel()
        Me.xxCauAuto = New SytaVan.NTSLabel()
        Me.edCauFat = New SytaVan.NTSTextBoxNum()
        Me.edCauAuto = New SytaVan.NTSTextBoxNum()
        Me.lbCauFat = New SytaVan.NTSLabel()
        Me.lbCauAuto = New SytaVan.NTSLabel()
        Me.edAnno = New SytaVan.NTSTextBoxNum()
        Me.lbAnno = New SytaVan.NTSLabel()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsPanel1.SuspendLayout()
        CType(Me.NtsPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsPanel2.SuspendLayout()
        CType(Me.cmbErrori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fm15Gradi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fm15Gradi.SuspendLayout()
        CType(Me.ckGeneraDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckTicket.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckGeneraXML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAcconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFatture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAutofatture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatareg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSottoconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCauFat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCauAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAnno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbElabora, Me.tlbZoom, Me.tlbGuida, Me.tlbEsci})
        Me.NtsBarManager1.MaxItemId = 17
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbElabora, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbElabora
        '
        Me.tlbElabora.Caption = "Elabora quote"
        Me.tlbElabora.Id = 1
        Me.tlbElabora.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.tlbElabora.Name = "tlbElabora"
        Me.tlbElabora.Visible = True
        '
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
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
        'tlbStampa
        '
        Me.tlbStampa.Caption = "Stampa quote anno"
        Me.tlbStampa.Id = 4
        Me.tlbStampa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.tlbStampa.Name = "tlbStampa"
        Me.tlbStampa.Visible = True
        '
        'tlbStampaVideo
        '
        Me.tlbStampaVideo.Caption = "Stampa video quote anno"
        Me.tlbStampaVideo.Id = 5
        Me.tlbStampaVideo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.tlbStampaVideo.Name = "tlbStampaVideo"
        Me.tlbStampaVideo.Visible = True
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
        'tlbElabora2
        '
        Me.tlbElabora2.Caption = "Aggiorna storico"
        Me.tlbElabora2.Id = 2
        Me.tlbElabora2.Name = "tlbElabora2"
        Me.tlbElabora2.Visible = True
        '
        'tlbStampa2
        '
        Me.tlbStampa2.Caption = "Stampa capitale sociale"
        Me.tlbStampa2.Id = 17
        Me.tlbStampa2.Name = "tlbStampa2"
        Me.tlbStampa2.Visible = True
        '
        'tlbStampaVideo2
        '
        Me.tlbStampaVideo2.Caption = "Stampa video capitale sociale"
        Me.tlbStampaVideo2.Id = 18
        Me.tlbStampaVideo2.Name = "tlbStampaVideo2"
        Me.tlbStampaVideo2.Visible = True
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
        'NtsPanel1
        '
        Me.NtsPanel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.NtsPanel1.Appearance.Options.UseBackColor = True
        Me.NtsPanel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.NtsPanel1.Controls.Add(Me.NtsPanel2)
        Me.NtsPanel1.Controls.Add(Me.fm15Gradi)
        Me.NtsPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NtsPanel1.Location = New System.Drawing.Point(0, 29)
        Me.NtsPanel1.Name = "NtsPanel1"
        Me.NtsPanel1.Size = New System.Drawing.Size(673, 489)
        '
        'NtsPanel2
        '
        Me.NtsPanel2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.NtsPanel2.Appearance.Options.UseBackColor = True
        Me.NtsPanel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.NtsPanel2.Controls.Add(Me.cmbErrori)
        Me.NtsPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NtsPanel2.Location = New System.Drawing.Point(0, 396)
        Me.NtsPanel2.Name = "NtsPanel2"
        Me.NtsPanel2.Size = New System.Drawing.Size(673, 93)
        '
        'cmbErrori
        '
        Me.cmbErrori.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbErrori.ItemHeight = 16
        Me.cmbErrori.Location = New System.Drawing.Point(0, 0)
        Me.cmbErrori.Name = "cmbErrori"
        Me.cmbErrori.Size = New System.Drawing.Size(673, 93)
        Me.cmbErrori.TabIndex = 0
        Me.cmbErrori.Visible = False
        '
        'fm15Gradi
        '
        Me.fm15Gradi.AllowDrop = True
        Me.fm15Gradi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fm15Gradi.Appearance.Options.UseBackColor = True
        Me.fm15Gradi.Controls.Add(Me.ckGeneraDoc)
        Me.fm15Gradi.Controls.Add(Me.ckTicket)
        Me.fm15Gradi.Controls.Add(Me.ckGeneraXML)
        Me.fm15Gradi.Controls.Add(Me.cbAcconto)
        Me.fm15Gradi.Controls.Add(Me.lbAcconto)
        Me.fm15Gradi.Controls.Add(Me.ckFatture)
        Me.fm15Gradi.Controls.Add(Me.ckAutofatture)
        Me.fm15Gradi.Controls.Add(Me.edDatareg)
        Me.fm15Gradi.Controls.Add(Me.lbDatini)
        Me.fm15Gradi.Controls.Add(Me.edSottoconto)
        Me.fm15Gradi.Controls.Add(Me.xxSottoconto)
        Me.fm15Gradi.Controls.Add(Me.lbSottoconto)
        Me.fm15Gradi.Controls.Add(Me.xxCauFat)
        Me.fm15Gradi.Controls.Add(Me.xxCauAuto)
        Me.fm15Gradi.Controls.Add(Me.edCauFat)
        Me.fm15Gradi.Controls.Add(Me.edCauAuto)
        Me.fm15Gradi.Controls.Add(Me.lbCauFat)
        Me.fm15Gradi.Controls.Add(Me.lbCauAuto)
        Me.fm15Gradi.Controls.Add(Me.edAnno)
        Me.fm15Gradi.Controls.Add(Me.lbAnno)
        Me.fm15Gradi.Dock = System.Windows.Forms.DockStyle.Top
        Me.fm15Gradi.Location = New System.Drawing.Point(0, 0)
        Me.fm15Gradi.Margin = New System.Windows.Forms.Padding(4)
        Me.fm15Gradi.Name = "fm15Gradi"
        Me.fm15Gradi.Size = New System.Drawing.Size(673, 396)
        Me.fm15Gradi.Text = "SELEZIONE DATI"
        '
        'ckGeneraDoc
        '
        Me.ckGeneraDoc.Location = New System.Drawing.Point(4, 288)
        Me.ckGeneraDoc.Name = "ckGeneraDoc"
        Me.ckGeneraDoc.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckGeneraDoc.Properties.Appearance.Options.UseBackColor = True
        Me.ckGeneraDoc.Properties.Appearance.Options.UseTextOptions = True
        Me.ckGeneraDoc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ckGeneraDoc.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ckGeneraDoc.Properties.AutoHeight = False
        Me.ckGeneraDoc.Properties.Caption = "Genera documento magazzino"
        Me.ckGeneraDoc.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckGeneraDoc.Properties.PictureChecked = CType(resources.GetObject("ckGeneraDoc.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckGeneraDoc.Properties.PictureUnchecked = CType(resources.GetObject("ckGeneraDoc.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckGeneraDoc.Size = New System.Drawing.Size(200, 20)
        '
        'ckTicket
        '
        Me.ckTicket.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckTicket.Location = New System.Drawing.Point(260, 144)
        Me.ckTicket.Name = "ckTicket"
        Me.ckTicket.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckTicket.Properties.Appearance.Options.UseBackColor = True
        Me.ckTicket.Properties.AutoHeight = False
        Me.ckTicket.Properties.Caption = "Ticket"
        Me.ckTicket.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckTicket.Properties.PictureChecked = CType(resources.GetObject("ckTicket.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckTicket.Properties.PictureUnchecked = CType(resources.GetObject("ckTicket.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckTicket.Size = New System.Drawing.Size(80, 20)
        '
        'ckGeneraXML
        '
        Me.ckGeneraXML.Location = New System.Drawing.Point(4, 264)
        Me.ckGeneraXML.Name = "ckGeneraXML"
        Me.ckGeneraXML.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckGeneraXML.Properties.Appearance.Options.UseBackColor = True
        Me.ckGeneraXML.Properties.Appearance.Options.UseTextOptions = True
        Me.ckGeneraXML.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ckGeneraXML.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ckGeneraXML.Properties.AutoHeight = False
        Me.ckGeneraXML.Properties.Caption = "Genera fattura elettronica"
        Me.ckGeneraXML.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckGeneraXML.Properties.PictureChecked = CType(resources.GetObject("ckGeneraXML.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckGeneraXML.Properties.PictureUnchecked = CType(resources.GetObject("ckGeneraXML.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckGeneraXML.Size = New System.Drawing.Size(180, 20)
        '
        'cbAcconto
        '
        Me.cbAcconto.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbAcconto.Location = New System.Drawing.Point(544, 144)
        Me.cbAcconto.Name = "cbAcconto"
        Me.cbAcconto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAcconto.Properties.DropDownRows = 30
        Me.cbAcconto.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAcconto.Size = New System.Drawing.Size(116, 20)
        '
        'lbAcconto
        '
        Me.lbAcconto.BackColor = System.Drawing.Color.Transparent
        Me.lbAcconto.Location = New System.Drawing.Point(432, 144)
        Me.lbAcconto.Name = "lbAcconto"
        Me.lbAcconto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Norm
        Me.lbAcconto.Size = New System.Drawing.Size(104, 20)
        Me.lbAcconto.Text = "Acconto"
        Me.lbAcconto.UseMnemonic = False
        '
        'ckFatture
        '
        Me.ckFatture.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckFatture.Location = New System.Drawing.Point(144, 144)
        Me.ckFatture.Name = "ckFatture"
        Me.ckFatture.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckFatture.Properties.Appearance.Options.UseBackColor = True
        Me.ckFatture.Properties.AutoHeight = False
        Me.ckFatture.Properties.Caption = "Fatture"
        Me.ckFatture.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckFatture.Properties.PictureChecked = CType(resources.GetObject("ckFatture.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckFatture.Properties.PictureUnchecked = CType(resources.GetObject("ckFatture.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckFatture.Size = New System.Drawing.Size(80, 20)
        '
        'ckAutofatture
        '
        Me.ckAutofatture.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckAutofatture.Location = New System.Drawing.Point(4, 144)
        Me.ckAutofatture.Name = "ckAutofatture"
        Me.ckAutofatture.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckAutofatture.Properties.Appearance.Options.UseBackColor = True
        Me.ckAutofatture.Properties.AutoHeight = False
        Me.ckAutofatture.Properties.Caption = "Autofatture"
        Me.ckAutofatture.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckAutofatture.Properties.PictureChecked = CType(resources.GetObject("ckAutofatture.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckAutofatture.Properties.PictureUnchecked = CType(resources.GetObject("ckAutofatture.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckAutofatture.Size = New System.Drawing.Size(112, 20)
        '
        'edDatareg
        '
        Me.edDatareg.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatareg.EditValue = ""
        Me.edDatareg.Location = New System.Drawing.Point(144, 48)
        Me.edDatareg.Name = "edDatareg"
        Me.edDatareg.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatareg.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatareg.Properties.AutoHeight = False
        Me.edDatareg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDatareg.Properties.MaxLength = 65536
        Me.edDatareg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatareg.Size = New System.Drawing.Size(116, 20)
        '
        'lbDatini
        '
        Me.lbDatini.BackColor = System.Drawing.Color.Transparent
        Me.lbDatini.Location = New System.Drawing.Point(4, 48)
        Me.lbDatini.Name = "lbDatini"
        Me.lbDatini.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Norm
        Me.lbDatini.Size = New System.Drawing.Size(168, 20)
        Me.lbDatini.Text = "Data registrazione"
        Me.lbDatini.UseMnemonic = False
        '
        'edSottoconto
        '
        Me.edSottoconto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSottoconto.Location = New System.Drawing.Point(144, 96)
        Me.edSottoconto.Name = "edSottoconto"
        Me.edSottoconto.Properties.Appearance.Options.UseTextOptions = True
        Me.edSottoconto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edSottoconto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSottoconto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSottoconto.Properties.AutoHeight = False
        Me.edSottoconto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSottoconto.Properties.MaxLength = 65536
        Me.edSottoconto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSottoconto.Size = New System.Drawing.Size(132, 20)
        '
        'xxSottoconto
        '
        Me.xxSottoconto.BackColor = System.Drawing.Color.Transparent
        Me.xxSottoconto.Location = New System.Drawing.Point(280, 96)
        Me.xxSottoconto.Name = "xxSottoconto"
        Me.xxSottoconto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Campo
        Me.xxSottoconto.Size = New System.Drawing.Size(384, 20)
        Me.xxSottoconto.Text = "Sottoconto"
        Me.xxSottoconto.UseMnemonic = False
        '
        'lbSottoconto
        '
        Me.lbSottoconto.BackColor = System.Drawing.Color.Transparent
        Me.lbSottoconto.Location = New System.Drawing.Point(4, 96)
        Me.lbSottoconto.Name = "lbSottoconto"
        Me.lbSottoconto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Norm
        Me.lbSottoconto.Size = New System.Drawing.Size(132, 20)
        Me.lbSottoconto.Text = "Sottoconto"
        Me.lbSottoconto.UseMnemonic = False
        '
        'xxCauFat
        '
        Me.xxCauFat.BackColor = System.Drawing.Color.Transparent
        Me.xxCauFat.Location = New System.Drawing.Point(280, 216)
        Me.xxCauFat.Name = "xxCauFat"
        Me.xxCauFat.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Campo
        Me.xxCauFat.Size = New System.Drawing.Size(384, 20)
        Me.xxCauFat.Text = "Causale fatture"
        Me.xxCauFat.UseMnemonic = False
        '
        'xxCauAuto
        '
        Me.xxCauAuto.BackColor = System.Drawing.Color.Transparent
        Me.xxCauAuto.Location = New System.Drawing.Point(280, 192)
        Me.xxCauAuto.Name = "xxCauAuto"
        Me.xxCauAuto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Campo
        Me.xxCauAuto.Size = New System.Drawing.Size(384, 20)
        Me.xxCauAuto.Text = "Causale autofatture"
        Me.xxCauAuto.UseMnemonic = False
        '
        'edCauFat
        '
        Me.edCauFat.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCauFat.Location = New System.Drawing.Point(144, 216)
        Me.edCauFat.Name = "edCauFat"
        Me.edCauFat.Properties.Appearance.Options.UseTextOptions = True
        Me.edCauFat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCauFat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCauFat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCauFat.Properties.AutoHeight = False
        Me.edCauFat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCauFat.Properties.MaxLength = 65536
        Me.edCauFat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCauFat.Size = New System.Drawing.Size(132, 20)
        '
        'edCauAuto
        '
        Me.edCauAuto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCauAuto.Location = New System.Drawing.Point(144, 192)
        Me.edCauAuto.Name = "edCauAuto"
        Me.edCauAuto.Properties.Appearance.Options.UseTextOptions = True
        Me.edCauAuto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCauAuto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCauAuto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCauAuto.Properties.AutoHeight = False
        Me.edCauAuto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCauAuto.Properties.MaxLength = 65536
        Me.edCauAuto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCauAuto.Size = New System.Drawing.Size(132, 20)
        '
        'lbCauFat
        '
        Me.lbCauFat.BackColor = System.Drawing.Color.Transparent
        Me.lbCauFat.Location = New System.Drawing.Point(4, 216)
        Me.lbCauFat.Name = "lbCauFat"
        Me.lbCauFat.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Norm
        Me.lbCauFat.Size = New System.Drawing.Size(132, 20)
        Me.lbCauFat.Text = "Causale fatture"
        Me.lbCauFat.UseMnemonic = False
        '
        'lbCauAuto
        '
        Me.lbCauAuto.BackColor = System.Drawing.Color.Transparent
        Me.lbCauAuto.Location = New System.Drawing.Point(4, 192)
        Me.lbCauAuto.Name = "lbCauAuto"
        Me.lbCauAuto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Norm
        Me.lbCauAuto.Size = New System.Drawing.Size(132, 20)
        Me.lbCauAuto.Text = "Causale autofatture"
        Me.lbCauAuto.UseMnemonic = False
        '
        'edAnno
        '
        Me.edAnno.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAnno.Location = New System.Drawing.Point(144, 24)
        Me.edAnno.Name = "edAnno"
        Me.edAnno.Properties.Appearance.Options.UseTextOptions = True
        Me.edAnno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAnno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAnno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAnno.Properties.AutoHeight = False
        Me.edAnno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAnno.Properties.MaxLength = 65536
        Me.edAnno.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAnno.Size = New System.Drawing.Size(116, 20)
        '
        'lbAnno
        '
        Me.lbAnno.BackColor = System.Drawing.Color.Transparent
        Me.lbAnno.Location = New System.Drawing.Point(4, 24)
        Me.lbAnno.Name = "lbAnno"
        Me.lbAnno.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Norm
        Me.lbAnno.Size = New System.Drawing.Size(132, 20)
        Me.lbAnno.Text = "Anno cont."
        Me.lbAnno.UseMnemonic = False
        '
        'FRM15COFA
        '
        Me.ClientSize = New System.Drawing.Size(673, 518)
        Me.Controls.Add(Me.NtsPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRM15COFA"
        Me.Text = "CONTABILIZZAZIONE FATTURE CONFERENTI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsPanel1.ResumeLayout(False)
        CType(Me.NtsPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsPanel2.ResumeLayout(False)
        CType(Me.cmbErrori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fm15Gradi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fm15Gradi.ResumeLayout(False)
        CType(Me.ckGeneraDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckTicket.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckGeneraXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAcconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFatture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAutofatture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatareg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSottoconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCauFat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCauAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAnno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbStrumenti As SytaVan.NTSBarSubItem
    Public WithEvents tlbImpostaStampante As SytaVan.NTSBarButtonItem
    Public WithEvents tlbElabora As SytaVan.NTSBarButtonItem
    Public WithEvents tlbElabora2 As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampa As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampaVideo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampa2 As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampaVideo2 As SytaVan.NTSBarButtonItem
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
    Public WithEvents edAnno As SytaVan.NTSTextBoxNum
    Public WithEvents lbAnno As SytaVan.NTSLabel
    Public WithEvents xxSottoconto As SytaVan.NTSLabel
    Public WithEvents lbSottoconto As SytaVan.NTSLabel
    Public WithEvents xxCauFat As SytaVan.NTSLabel
    Public WithEvents xxCauAuto As SytaVan.NTSLabel
    Public WithEvents edCauFat As SytaVan.NTSTextBoxNum
    Public WithEvents edCauAuto As NTSTextBoxNum
    Public WithEvents lbCauFat As SytaVan.NTSLabel
    Public WithEvents lbCauAuto As SytaVan.NTSLabel
    Public WithEvents edSottoconto As SytaVan.NTSTextBoxNum
    Public WithEvents NtsPanel2 As SytaVan.NTSPanel
    Public WithEvents cmbErrori As SytaVan.NTSListBox
    Public WithEvents edDatareg As SytaVan.NTSTextBoxData
    Public WithEvents lbDatini As SytaVan.NTSLabel
    Public WithEvents ckFatture As SytaVan.NTSCheckBox
    Public WithEvents ckAutofatture As SytaVan.NTSCheckBox
    Public WithEvents lbAcconto As SytaVan.NTSLabel
    Public WithEvents cbAcconto As SytaVan.NTSComboBox
    Public WithEvents ckGeneraXML As SytaVan.NTSCheckBox
    Public WithEvents ckTicket As SytaVan.NTSCheckBox
    Public WithEvents ckGeneraDoc As SytaVan.NTSCheckBox
End Class
