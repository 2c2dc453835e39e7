Partial Class FRM15HHAS

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.NtsBarManager1 = New SytaVan.NTSBarManager()
        Me.tlbMain = New SytaVan.NTSBar()
        Me.tlbNuovo = New SytaVan.NTSBarButtonItem()
        Me.tlbSalva = New SytaVan.NTSBarButtonItem()
        Me.tlbRipristina = New SytaVan.NTSBarButtonItem()
        Me.tlbCancella = New SytaVan.NTSBarButtonItem()
        Me.tlbZoom = New SytaVan.NTSBarButtonItem()
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem()
        Me.tlbImpostaStampante = New SytaVan.NTSBarButtonItem()
        Me.tlbCaricaAgentiMancanti = New SytaVan.NTSBarButtonItem()
        Me.tlbRicalcoloPrenotato = New SytaVan.NTSBarButtonItem()
        Me.tlbStampa = New SytaVan.NTSBarButtonItem()
        Me.tlbStampaVideo = New SytaVan.NTSBarButtonItem()
        Me.tlbGuida = New SytaVan.NTSBarButtonItem()
        Me.tlbEsci = New SytaVan.NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.pnFiltri = New SytaVan.NTSPanel()
        Me.xxCliente = New SytaVan.NTSLabel()
        Me.edCliente = New SytaVan.NTSTextBoxNum()
        Me.lbCliente = New SytaVan.NTSLabel()
        Me.lbAnno = New SytaVan.NTSLabel()
        Me.lbCodart = New SytaVan.NTSLabel()
        Me.lbAgente = New SytaVan.NTSLabel()
        Me.edAnno = New SytaVan.NTSTextBoxNum()
        Me.edCodart = New SytaVan.NTSTextBoxStr()
        Me.edAgente = New SytaVan.NTSTextBoxNum()
        Me.xxCodart = New SytaVan.NTSLabel()
        Me.xxAgente = New SytaVan.NTSLabel()
        Me.pnGriglia = New SytaVan.NTSPanel()
        Me.grTabe = New SytaVan.NTSGrid()
        Me.grvTabe = New SytaVan.NTSGridView()
        Me.tb_anno = New SytaVan.NTSGridColumn()
        Me.tb_codhhar = New SytaVan.NTSGridColumn()
        Me.tb_deshhar = New SytaVan.NTSGridColumn()
        Me.tb_codhhcage = New SytaVan.NTSGridColumn()
        Me.tb_deshhcage = New SytaVan.NTSGridColumn()
        Me.tb_codconto = New SytaVan.NTSGridColumn()
        Me.tb_desconto = New SytaVan.NTSGridColumn()
        Me.tb_qtaasse = New SytaVan.NTSGridColumn()
        Me.tb_qtaord = New SytaVan.NTSGridColumn()
        Me.tb_controllo = New SytaVan.NTSGridColumn()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.xxAnno = New SytaVan.NTSLabel()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnFiltri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnFiltri.SuspendLayout()
        CType(Me.edCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAnno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAgente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnGriglia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGriglia.SuspendLayout()
        CType(Me.grTabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvTabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbNuovo, Me.tlbSalva, Me.tlbCancella, Me.tlbRipristina, Me.tlbStampa, Me.tlbStampaVideo, Me.tlbGuida, Me.tlbEsci, Me.tlbZoom, Me.tlbStrumenti, Me.tlbImpostaStampante, Me.tlbCaricaAgentiMancanti, Me.tlbRicalcoloPrenotato})
        Me.NtsBarManager1.MaxItemId = 17
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampa, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaVideo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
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
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Id = 13
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbStrumenti
        '
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Id = 15
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImpostaStampante), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCaricaAgentiMancanti, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRicalcoloPrenotato)})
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
        Me.tlbCaricaAgentiMancanti.Caption = "Carica Agenti Mancanti"
        Me.tlbCaricaAgentiMancanti.Id = 16
        Me.tlbCaricaAgentiMancanti.Name = "tlbCaricaAgentiMancanti"
        Me.tlbCaricaAgentiMancanti.Visible = True
        '
        'tlbRicalcoloPrenotato
        '
        Me.tlbRicalcoloPrenotato.Caption = "Ricalcolo Prenotato"
        Me.tlbRicalcoloPrenotato.Id = 16
        Me.tlbRicalcoloPrenotato.Name = "tlbRicalcoloPrenotato"
        Me.tlbRicalcoloPrenotato.Visible = True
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
        Me.barDockControlTop.Size = New System.Drawing.Size(790, 20)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 460)
        Me.barDockControlBottom.Manager = Me.NtsBarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(790, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
        Me.barDockControlLeft.Manager = Me.NtsBarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 440)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(790, 20)
        Me.barDockControlRight.Manager = Me.NtsBarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 440)
        '
        'pnFiltri
        '
        Me.pnFiltri.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnFiltri.Appearance.Options.UseBackColor = True
        Me.pnFiltri.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnFiltri.Controls.Add(Me.xxAnno)
        Me.pnFiltri.Controls.Add(Me.xxCliente)
        Me.pnFiltri.Controls.Add(Me.edCliente)
        Me.pnFiltri.Controls.Add(Me.lbCliente)
        Me.pnFiltri.Controls.Add(Me.lbAnno)
        Me.pnFiltri.Controls.Add(Me.lbCodart)
        Me.pnFiltri.Controls.Add(Me.lbAgente)
        Me.pnFiltri.Controls.Add(Me.edAnno)
        Me.pnFiltri.Controls.Add(Me.edCodart)
        Me.pnFiltri.Controls.Add(Me.edAgente)
        Me.pnFiltri.Controls.Add(Me.xxCodart)
        Me.pnFiltri.Controls.Add(Me.xxAgente)
        Me.pnFiltri.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnFiltri.Location = New System.Drawing.Point(0, 20)
        Me.pnFiltri.Name = "pnFiltri"
        Me.pnFiltri.Size = New System.Drawing.Size(790, 104)
        '
        'xxCliente
        '
        Me.xxCliente.AutoEllipsis = True
        Me.xxCliente.BackColor = System.Drawing.Color.Transparent
        Me.xxCliente.Location = New System.Drawing.Point(152, 76)
        Me.xxCliente.Name = "xxCliente"
        Me.xxCliente.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Graffa_Aperta
        Me.xxCliente.Size = New System.Drawing.Size(284, 20)
        Me.xxCliente.UseMnemonic = False
        '
        'edCliente
        '
        Me.edCliente.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCliente.Location = New System.Drawing.Point(60, 76)
        Me.edCliente.Name = "edCliente"
        Me.edCliente.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edCliente.Properties.Appearance.Options.UseBackColor = True
        Me.edCliente.Properties.Appearance.Options.UseTextOptions = True
        Me.edCliente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCliente.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCliente.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCliente.Properties.MaxLength = 65536
        Me.edCliente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCliente.Size = New System.Drawing.Size(88, 20)
        '
        'lbCliente
        '
        Me.lbCliente.BackColor = System.Drawing.Color.Transparent
        Me.lbCliente.Location = New System.Drawing.Point(4, 76)
        Me.lbCliente.Name = "lbCliente"
        Me.lbCliente.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Rectangle
        Me.lbCliente.Size = New System.Drawing.Size(52, 20)
        Me.lbCliente.Text = "Cliente"
        Me.lbCliente.UseMnemonic = False
        '
        'lbAnno
        '
        Me.lbAnno.BackColor = System.Drawing.Color.Transparent
        Me.lbAnno.Location = New System.Drawing.Point(4, 4)
        Me.lbAnno.Name = "lbAnno"
        Me.lbAnno.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Rectangle
        Me.lbAnno.Size = New System.Drawing.Size(52, 20)
        Me.lbAnno.Text = "Anno"
        Me.lbAnno.UseMnemonic = False
        '
        'lbCodart
        '
        Me.lbCodart.BackColor = System.Drawing.Color.Transparent
        Me.lbCodart.Location = New System.Drawing.Point(4, 28)
        Me.lbCodart.Name = "lbCodart"
        Me.lbCodart.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Rectangle
        Me.lbCodart.Size = New System.Drawing.Size(52, 20)
        Me.lbCodart.Text = "Articolo"
        Me.lbCodart.UseMnemonic = False
        '
        'lbAgente
        '
        Me.lbAgente.BackColor = System.Drawing.Color.Transparent
        Me.lbAgente.Location = New System.Drawing.Point(4, 52)
        Me.lbAgente.Name = "lbAgente"
        Me.lbAgente.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Rectangle
        Me.lbAgente.Size = New System.Drawing.Size(52, 20)
        Me.lbAgente.Text = "Agente"
        Me.lbAgente.UseMnemonic = False
        '
        'edAnno
        '
        Me.edAnno.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAnno.EditValue = "0"
        Me.edAnno.Location = New System.Drawing.Point(60, 4)
        Me.edAnno.Name = "edAnno"
        Me.edAnno.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAnno.Properties.Appearance.Options.UseBackColor = True
        Me.edAnno.Properties.Appearance.Options.UseTextOptions = True
        Me.edAnno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAnno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAnno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAnno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAnno.Properties.MaxLength = 65536
        Me.edAnno.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAnno.Size = New System.Drawing.Size(88, 20)
        '
        'edCodart
        '
        Me.edCodart.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodart.EditValue = " "
        Me.edCodart.Location = New System.Drawing.Point(60, 28)
        Me.edCodart.Name = "edCodart"
        Me.edCodart.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edCodart.Properties.Appearance.Options.UseBackColor = True
        Me.edCodart.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodart.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodart.Properties.MaxLength = 65536
        Me.edCodart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodart.Size = New System.Drawing.Size(116, 20)
        '
        'edAgente
        '
        Me.edAgente.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAgente.Location = New System.Drawing.Point(60, 52)
        Me.edAgente.Name = "edAgente"
        Me.edAgente.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAgente.Properties.Appearance.Options.UseBackColor = True
        Me.edAgente.Properties.Appearance.Options.UseTextOptions = True
        Me.edAgente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAgente.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAgente.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAgente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAgente.Properties.MaxLength = 65536
        Me.edAgente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAgente.Size = New System.Drawing.Size(88, 20)
        '
        'xxCodart
        '
        Me.xxCodart.AutoEllipsis = True
        Me.xxCodart.BackColor = System.Drawing.Color.Transparent
        Me.xxCodart.Location = New System.Drawing.Point(184, 28)
        Me.xxCodart.Name = "xxCodart"
        Me.xxCodart.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Graffa_Aperta
        Me.xxCodart.Size = New System.Drawing.Size(252, 20)
        Me.xxCodart.UseMnemonic = False
        '
        'xxAgente
        '
        Me.xxAgente.AutoEllipsis = True
        Me.xxAgente.BackColor = System.Drawing.Color.Transparent
        Me.xxAgente.Location = New System.Drawing.Point(152, 52)
        Me.xxAgente.Name = "xxAgente"
        Me.xxAgente.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Graffa_Aperta
        Me.xxAgente.Size = New System.Drawing.Size(284, 20)
        Me.xxAgente.UseMnemonic = False
        '
        'pnGriglia
        '
        Me.pnGriglia.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnGriglia.Appearance.Options.UseBackColor = True
        Me.pnGriglia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnGriglia.Controls.Add(Me.grTabe)
        Me.pnGriglia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGriglia.Location = New System.Drawing.Point(0, 124)
        Me.pnGriglia.Name = "pnGriglia"
        Me.pnGriglia.Size = New System.Drawing.Size(790, 336)
        '
        'grTabe
        '
        Me.grTabe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grTabe.Location = New System.Drawing.Point(0, 0)
        Me.grTabe.MainView = Me.grvTabe
        Me.grTabe.Name = "grTabe"
        Me.grTabe.NTSNoRidimensionamentoUltimaColonna = False
        Me.grTabe.Size = New System.Drawing.Size(790, 336)
        Me.grTabe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvTabe})
        '
        'grvTabe
        '
        Me.grvTabe.ActiveFilterEnabled = False
        Me.grvTabe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tb_anno, Me.tb_codhhar, Me.tb_deshhar, Me.tb_codconto, Me.tb_desconto, Me.tb_codhhcage, Me.tb_deshhcage, Me.tb_qtaasse, Me.tb_qtaord, Me.tb_controllo})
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
        'tb_anno
        '
        Me.tb_anno.AppearanceCell.Options.UseBackColor = True
        Me.tb_anno.AppearanceCell.Options.UseTextOptions = True
        Me.tb_anno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tb_anno.Caption = "Anno"
        Me.tb_anno.Enabled = True
        Me.tb_anno.FieldName = "tb_anno"
        Me.tb_anno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_anno.Name = "tb_anno"
        Me.tb_anno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_anno.OptionsFilter.AllowFilter = False
        Me.tb_anno.Visible = True
        Me.tb_anno.VisibleIndex = 0
        Me.tb_anno.Width = 49
        '
        'tb_codhhar
        '
        Me.tb_codhhar.AppearanceCell.Options.UseBackColor = True
        Me.tb_codhhar.AppearanceCell.Options.UseTextOptions = True
        Me.tb_codhhar.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tb_codhhar.Caption = "Articolo"
        Me.tb_codhhar.Enabled = True
        Me.tb_codhhar.FieldName = "tb_codhhar"
        Me.tb_codhhar.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_codhhar.Name = "tb_codhhar"
        Me.tb_codhhar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_codhhar.OptionsFilter.AllowFilter = False
        Me.tb_codhhar.Visible = True
        Me.tb_codhhar.VisibleIndex = 1
        Me.tb_codhhar.Width = 70
        '
        'tb_deshhar
        '
        Me.tb_deshhar.AppearanceCell.Options.UseBackColor = True
        Me.tb_deshhar.AppearanceCell.Options.UseTextOptions = True
        Me.tb_deshhar.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tb_deshhar.Caption = "Descr. articolo"
        Me.tb_deshhar.Enabled = True
        Me.tb_deshhar.FieldName = "tb_deshhar"
        Me.tb_deshhar.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_deshhar.Name = "tb_deshhar"
        Me.tb_deshhar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_deshhar.OptionsFilter.AllowFilter = False
        Me.tb_deshhar.Visible = True
        Me.tb_deshhar.VisibleIndex = 2
        Me.tb_deshhar.Width = 200
        '
        'tb_codhhcage
        '
        Me.tb_codhhcage.AppearanceCell.Options.UseBackColor = True
        Me.tb_codhhcage.AppearanceCell.Options.UseTextOptions = True
        Me.tb_codhhcage.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tb_codhhcage.Caption = "Agente"
        Me.tb_codhhcage.Enabled = True
        Me.tb_codhhcage.FieldName = "tb_codhhcage"
        Me.tb_codhhcage.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_codhhcage.Name = "tb_codhhcage"
        Me.tb_codhhcage.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_codhhcage.OptionsFilter.AllowFilter = False
        Me.tb_codhhcage.Visible = True
        Me.tb_codhhcage.VisibleIndex = 5
        Me.tb_codhhcage.Width = 49
        '
        'tb_deshhcage
        '
        Me.tb_deshhcage.AppearanceCell.Options.UseBackColor = True
        Me.tb_deshhcage.AppearanceCell.Options.UseTextOptions = True
        Me.tb_deshhcage.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tb_deshhcage.Caption = "Nominativo"
        Me.tb_deshhcage.Enabled = True
        Me.tb_deshhcage.FieldName = "tb_deshhcage"
        Me.tb_deshhcage.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_deshhcage.Name = "tb_deshhcage"
        Me.tb_deshhcage.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_deshhcage.OptionsFilter.AllowFilter = False
        Me.tb_deshhcage.Visible = True
        Me.tb_deshhcage.VisibleIndex = 6
        Me.tb_deshhcage.Width = 200
        '
        'tb_codconto
        '
        Me.tb_codconto.AppearanceCell.Options.UseBackColor = True
        Me.tb_codconto.AppearanceCell.Options.UseTextOptions = True
        Me.tb_codconto.Caption = "Cliente"
        Me.tb_codconto.Enabled = True
        Me.tb_codconto.FieldName = "tb_codconto"
        Me.tb_codconto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_codconto.Name = "tb_codconto"
        Me.tb_codconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_codconto.OptionsFilter.AllowFilter = False
        Me.tb_codconto.Visible = True
        Me.tb_codconto.VisibleIndex = 3
        '
        'tb_desconto
        '
        Me.tb_desconto.AppearanceCell.Options.UseBackColor = True
        Me.tb_desconto.AppearanceCell.Options.UseTextOptions = True
        Me.tb_desconto.Caption = "Rag.sociale"
        Me.tb_desconto.Enabled = True
        Me.tb_desconto.FieldName = "tb_desconto"
        Me.tb_desconto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_desconto.Name = "tb_desconto"
        Me.tb_desconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_desconto.OptionsFilter.AllowFilter = False
        Me.tb_desconto.Visible = True
        Me.tb_desconto.VisibleIndex = 4
        '
        'tb_qtaasse
        '
        Me.tb_qtaasse.AppearanceCell.Options.UseBackColor = True
        Me.tb_qtaasse.AppearanceCell.Options.UseTextOptions = True
        Me.tb_qtaasse.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tb_qtaasse.Caption = "Assegnato"
        Me.tb_qtaasse.Enabled = True
        Me.tb_qtaasse.FieldName = "tb_qtaasse"
        Me.tb_qtaasse.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_qtaasse.Name = "tb_qtaasse"
        Me.tb_qtaasse.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_qtaasse.OptionsFilter.AllowFilter = False
        Me.tb_qtaasse.Visible = True
        Me.tb_qtaasse.VisibleIndex = 7
        Me.tb_qtaasse.Width = 70
        '
        'tb_qtaord
        '
        Me.tb_qtaord.AppearanceCell.Options.UseBackColor = True
        Me.tb_qtaord.AppearanceCell.Options.UseTextOptions = True
        Me.tb_qtaord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tb_qtaord.Caption = "Prenotato"
        Me.tb_qtaord.Enabled = True
        Me.tb_qtaord.FieldName = "tb_qtaord"
        Me.tb_qtaord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_qtaord.Name = "tb_qtaord"
        Me.tb_qtaord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_qtaord.OptionsFilter.AllowFilter = False
        Me.tb_qtaord.Visible = True
        Me.tb_qtaord.VisibleIndex = 8
        Me.tb_qtaord.Width = 70
        '
        'tb_controllo
        '
        Me.tb_controllo.AppearanceCell.Options.UseBackColor = True
        Me.tb_controllo.AppearanceCell.Options.UseTextOptions = True
        Me.tb_controllo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tb_controllo.Caption = "Controllo"
        Me.tb_controllo.Enabled = True
        Me.tb_controllo.FieldName = "tb_controllo"
        Me.tb_controllo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_controllo.Name = "tb_controllo"
        Me.tb_controllo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_controllo.OptionsFilter.AllowFilter = False
        Me.tb_controllo.Visible = True
        Me.tb_controllo.VisibleIndex = 9
        Me.tb_controllo.Width = 70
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
        'xxAnno
        '
        Me.xxAnno.AutoEllipsis = True
        Me.xxAnno.BackColor = System.Drawing.Color.Transparent
        Me.xxAnno.Location = New System.Drawing.Point(152, 4)
        Me.xxAnno.Name = "xxAnno"
        Me.xxAnno.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Graffa_Aperta
        Me.xxAnno.Size = New System.Drawing.Size(284, 20)
        Me.xxAnno.Text = "(0 per non considerare l'anno degli ordini)"
        Me.xxAnno.UseMnemonic = False
        '
        'FRM15HHAS
        '
        Me.ClientSize = New System.Drawing.Size(790, 460)
        Me.Controls.Add(Me.pnGriglia)
        Me.Controls.Add(Me.pnFiltri)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRM15HHAS"
        Me.Text = "ASSEGNATO AGENTI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnFiltri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnFiltri.ResumeLayout(False)
        CType(Me.edCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAnno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAgente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnGriglia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnGriglia.ResumeLayout(False)
        CType(Me.grTabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvTabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Public WithEvents xxAnno As SytaVan.NTSLabel
    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbNuovo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbSalva As SytaVan.NTSBarButtonItem
    Public WithEvents tlbCancella As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRipristina As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampa As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampaVideo As SytaVan.NTSBarButtonItem
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStrumenti As SytaVan.NTSBarSubItem
    Public WithEvents tlbImpostaStampante As SytaVan.NTSBarButtonItem
    Public WithEvents tlbCaricaAgentiMancanti As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRicalcoloPrenotato As SytaVan.NTSBarButtonItem
    Public WithEvents pnFiltri As SytaVan.NTSPanel
    Public WithEvents pnGriglia As SytaVan.NTSPanel
    Public WithEvents grTabe As SytaVan.NTSGrid
    Public WithEvents grvTabe As SytaVan.NTSGridView
    Public WithEvents lbAnno As SytaVan.NTSLabel
    Public WithEvents edAnno As SytaVan.NTSTextBoxNum
    Public WithEvents lbCodart As SytaVan.NTSLabel
    Public WithEvents edCodart As SytaVan.NTSTextBoxStr
    Public WithEvents xxCodart As SytaVan.NTSLabel
    Public WithEvents lbAgente As SytaVan.NTSLabel
    Public WithEvents edAgente As SytaVan.NTSTextBoxNum
    Public WithEvents xxAgente As SytaVan.NTSLabel
    Public WithEvents tb_anno As SytaVan.NTSGridColumn
    Public WithEvents tb_codhhar As SytaVan.NTSGridColumn
    Public WithEvents tb_deshhar As SytaVan.NTSGridColumn
    Public WithEvents tb_codhhcage As SytaVan.NTSGridColumn
    Public WithEvents tb_deshhcage As SytaVan.NTSGridColumn
    Public WithEvents tb_qtaasse As SytaVan.NTSGridColumn
    Public WithEvents tb_qtaord As SytaVan.NTSGridColumn
    Public WithEvents tb_controllo As SytaVan.NTSGridColumn
    Public WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Public WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Public WithEvents tlbZoom As SytaVan.NTSBarButtonItem
    Public WithEvents xxCliente As SytaVan.NTSLabel
    Public WithEvents edCliente As SytaVan.NTSTextBoxNum
    Public WithEvents lbCliente As SytaVan.NTSLabel
    Public WithEvents tb_codconto As SytaVan.NTSGridColumn
    Public WithEvents tb_desconto As SytaVan.NTSGridColumn
End Class
