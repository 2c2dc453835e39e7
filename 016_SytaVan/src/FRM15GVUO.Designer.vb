Partial Public Class FRM15GVUO

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Public WithEvents lbConto As NTSLabel
    ''# Inizio Autodichiarazione Var. Control | Automatismo=ToolBarSimulata
    Public WithEvents NtsBarManager1 As NTSBarManager
    Public WithEvents tlbMain As NTSBar
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbApri As NTSBarButtonItem
    Public WithEvents tlbSalva As NTSBarButtonItem
    Public WithEvents tlbRipristina As NTSBarButtonItem
    Public WithEvents tlbZoom As NTSBarButtonItem
    Public WithEvents tlbPrimo As NTSBarButtonItem
    Public WithEvents tlbPrecedente As NTSBarButtonItem
    Public WithEvents tlbSuccessivo As NTSBarButtonItem
    Public WithEvents tlbStampa As NTSBarButtonItem
    Public WithEvents tlbStampaVideo As NTSBarButtonItem
    Public WithEvents tlbGuida As NTSBarButtonItem
    Public WithEvents tlbEsci As NTSBarButtonItem
    Public WithEvents tlbUltimo As NTSBarButtonItem
    Public WithEvents tlbStrumenti As NTSBarSubItem
    Public WithEvents tlbDesLingua As NTSBarButtonItem
    Public WithEvents tlbCalcolaScadenze As NTSBarButtonItem
    Public WithEvents tlbImpostaStampante As NTSBarButtonItem
    Public WithEvents tlbIE810 As NTSBarButtonItem
    Public WithEvents tlbIE813 As NTSBarButtonItem
    Public WithEvents tlbIE818 As NTSBarButtonItem
    Public WithEvents tlbFirmaInvia As NTSBarButtonItem
    Public WithEvents tlbPortaleDogane As NTSBarButtonItem
    ''# Fine Autodichiarazione Var. Control | Automatismo=ToolBarSimulata
    Public WithEvents pnCauzioni As NTSPanel
    Public WithEvents pnTop As NTSPanel
    Public WithEvents cbTipork As NTSComboBox
    Public WithEvents lbTipork As NTSLabel
    Public WithEvents fmTop As NTSGroupBox
    Public WithEvents cmdFiltra As NTSButton
    Public WithEvents pnVuoti As NTSPanel
    Public WithEvents grVuoti As NTSGrid
    Public WithEvents grvVuoti As NTSGridView
    Public WithEvents sv_codart As NTSGridColumn
    Public WithEvents ar_descr As NTSGridColumn
    Public WithEvents ar_unmis As NTSGridColumn
    Public WithEvents sv_precedente As NTSGridColumn
    Public WithEvents sv_reso As NTSGridColumn
    Public WithEvents sv_saldo As NTSGridColumn
    Friend WithEvents lbXx_conto As NTSLabel
    Public WithEvents lbAnno As NTSLabel
    Public WithEvents edAnnoDoc As NTSTextBoxNum
    Public WithEvents edNumDoc As NTSTextBoxNum
    Public WithEvents edSerieDoc As NTSTextBoxStr
    Public WithEvents lbNumdoc As NTSLabel
    Public WithEvents lbSerie As NTSLabel

    Public Overridable Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(FRM15GVUO))
        Me.lbConto = New SytaVan.NTSLabel
        Me.NtsBarManager1 = New SytaVan.NTSBarManager
        Me.tlbMain = New SytaVan.NTSBar
        Me.tlbApri = New SytaVan.NTSBarButtonItem
        Me.tlbSalva = New SytaVan.NTSBarButtonItem
        Me.tlbRipristina = New SytaVan.NTSBarButtonItem
        Me.tlbPrimo = New SytaVan.NTSBarButtonItem
        Me.tlbPrecedente = New SytaVan.NTSBarButtonItem
        Me.tlbSuccessivo = New SytaVan.NTSBarButtonItem
        Me.tlbUltimo = New SytaVan.NTSBarButtonItem
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem
        Me.tlbGuida = New SytaVan.NTSBarButtonItem
        Me.tlbEsci = New SytaVan.NTSBarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.tlbIE810 = New SytaVan.NTSBarButtonItem
        Me.tlbIE813 = New SytaVan.NTSBarButtonItem
        Me.tlbIE818 = New SytaVan.NTSBarButtonItem
        Me.tlbFirmaInvia = New SytaVan.NTSBarButtonItem
        Me.tlbPortaleDogane = New SytaVan.NTSBarButtonItem
        Me.tlbZoom = New SytaVan.NTSBarButtonItem
        Me.tlbDesLingua = New SytaVan.NTSBarButtonItem
        Me.tlbCalcolaScadenze = New SytaVan.NTSBarButtonItem
        Me.tlbImpostaStampante = New SytaVan.NTSBarButtonItem
        Me.tlbStampa = New SytaVan.NTSBarButtonItem
        Me.tlbStampaVideo = New SytaVan.NTSBarButtonItem
        Me.pnTop = New SytaVan.NTSPanel
        Me.fmTop = New SytaVan.NTSGroupBox
        Me.lbXx_conto = New SytaVan.NTSLabel
        Me.cmdFiltra = New SytaVan.NTSButton
        Me.lbTipork = New SytaVan.NTSLabel
        Me.cbTipork = New SytaVan.NTSComboBox
        Me.pnCauzioni = New SytaVan.NTSPanel
        Me.pnVuoti = New SytaVan.NTSPanel
        Me.grVuoti = New SytaVan.NTSGrid
        Me.grvVuoti = New SytaVan.NTSGridView
        Me.sv_codart = New SytaVan.NTSGridColumn
        Me.ar_descr = New SytaVan.NTSGridColumn
        Me.ar_unmis = New SytaVan.NTSGridColumn
        Me.sv_precedente = New SytaVan.NTSGridColumn
        Me.sv_reso = New SytaVan.NTSGridColumn
        Me.sv_saldo = New SytaVan.NTSGridColumn
        Me.lbAnno = New SytaVan.NTSLabel
        Me.lbSerie = New SytaVan.NTSLabel
        Me.lbNumdoc = New SytaVan.NTSLabel
        Me.edAnnoDoc = New SytaVan.NTSTextBoxNum
        Me.edNumDoc = New SytaVan.NTSTextBoxNum
        Me.edSerieDoc = New SytaVan.NTSTextBoxStr
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.fmTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmTop.SuspendLayout()
        CType(Me.cbTipork.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnCauzioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCauzioni.SuspendLayout()
        CType(Me.pnVuoti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnVuoti.SuspendLayout()
        CType(Me.grVuoti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvVuoti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAnnoDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNumDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerieDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbConto
        '
        Me.lbConto.BackColor = System.Drawing.Color.Transparent
        Me.lbConto.Location = New System.Drawing.Point(4, 120)
        Me.lbConto.Name = "lbConto"
        Me.lbConto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised
        Me.lbConto.Size = New System.Drawing.Size(92, 20)
        Me.lbConto.Text = "Cliente "
        Me.lbConto.UseMnemonic = False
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbApri, Me.tlbSalva, Me.tlbRipristina, Me.tlbZoom, Me.tlbStrumenti, Me.tlbImpostaStampante, Me.tlbStampa, Me.tlbStampaVideo, Me.tlbGuida, Me.tlbEsci})
        Me.NtsBarManager1.MaxItemId = 26
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbApri), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaVideo, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampa), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbApri
        '
        Me.tlbApri.Caption = "Documenti"
        Me.tlbApri.Id = 0
        Me.tlbApri.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys))
        Me.tlbApri.Name = "tlbApri"
        Me.tlbApri.Visible = True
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
        'tlbPrimo
        '
        Me.tlbPrimo.Caption = "Primo"
        Me.tlbPrimo.Glyph = CType(resources.GetObject("tlbPrimo.Glyph"), System.Drawing.Image)
        Me.tlbPrimo.Id = 5
        Me.tlbPrimo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
        Me.tlbPrimo.Name = "tlbPrimo"
        Me.tlbPrimo.Visible = True
        '
        'tlbPrecedente
        '
        Me.tlbPrecedente.Caption = "Precedente"
        Me.tlbPrecedente.Glyph = CType(resources.GetObject("tlbPrecedente.Glyph"), System.Drawing.Image)
        Me.tlbPrecedente.Id = 6
        Me.tlbPrecedente.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys))
        Me.tlbPrecedente.Name = "tlbPrecedente"
        Me.tlbPrecedente.Visible = True
        '
        'tlbSuccessivo
        '
        Me.tlbSuccessivo.Caption = "Successivo"
        Me.tlbSuccessivo.Glyph = CType(resources.GetObject("tlbSuccessivo.Glyph"), System.Drawing.Image)
        Me.tlbSuccessivo.Id = 7
        Me.tlbSuccessivo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.tlbSuccessivo.Name = "tlbSuccessivo"
        Me.tlbSuccessivo.Visible = True
        '
        'tlbUltimo
        '
        Me.tlbUltimo.Caption = "Ultimo"
        Me.tlbUltimo.Glyph = CType(resources.GetObject("tlbUltimo.Glyph"), System.Drawing.Image)
        Me.tlbUltimo.Id = 20
        Me.tlbUltimo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys))
        Me.tlbUltimo.Name = "tlbUltimo"
        Me.tlbUltimo.Visible = True
        '
        'tlbStrumenti
        '
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Glyph = CType(resources.GetObject("tlbStrumenti.Glyph"), System.Drawing.Image)
        Me.tlbStrumenti.Id = 22
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImpostaStampante)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.tlbStrumenti.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Glyph = CType(resources.GetObject("tlbGuida.Glyph"), System.Drawing.Image)
        Me.tlbGuida.Id = 18
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Glyph = CType(resources.GetObject("tlbEsci.Glyph"), System.Drawing.Image)
        Me.tlbEsci.Id = 19
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(684, 31)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 476)
        Me.barDockControlBottom.Size = New System.Drawing.Size(684, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 445)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(684, 31)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 445)
        '
        'tlbIE810
        '
        Me.tlbIE810.Caption = "Cancellazione EAD (IE810)"
        Me.tlbIE810.Id = 26
        Me.tlbIE810.Name = "tlbIE810"
        Me.tlbIE810.Visible = True
        '
        'tlbIE813
        '
        Me.tlbIE813.Caption = "Cambio destinazione EAD (IE813)"
        Me.tlbIE813.Id = 27
        Me.tlbIE813.Name = "tlbIE813"
        Me.tlbIE813.Visible = True
        '
        'tlbIE818
        '
        Me.tlbIE818.Caption = "Rapporto di ricezione EAD (IE818)"
        Me.tlbIE818.Id = 28
        Me.tlbIE818.Name = "tlbIE818"
        Me.tlbIE818.Visible = True
        '
        'tlbFirmaInvia
        '
        Me.tlbFirmaInvia.Caption = "Firma e invia file"
        Me.tlbFirmaInvia.Id = 29
        Me.tlbFirmaInvia.Name = "tlbFirmaInvia"
        Me.tlbFirmaInvia.Visible = True
        '
        'tlbPortaleDogane
        '
        Me.tlbPortaleDogane.Caption = "Servizio telematico doganale"
        Me.tlbPortaleDogane.Id = 30
        Me.tlbPortaleDogane.Name = "tlbPortaleDogane"
        Me.tlbPortaleDogane.Visible = True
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
        'tlbDesLingua
        '
        Me.tlbDesLingua.Caption = "Descrizioni in lingua"
        Me.tlbDesLingua.Id = 23
        Me.tlbDesLingua.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys))
        Me.tlbDesLingua.Name = "tlbDesLingua"
        Me.tlbDesLingua.Visible = True
        '
        'tlbCalcolaScadenze
        '
        Me.tlbCalcolaScadenze.Caption = "Calcola scadenze"
        Me.tlbCalcolaScadenze.Id = 24
        Me.tlbCalcolaScadenze.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.tlbCalcolaScadenze.Name = "tlbCalcolaScadenze"
        Me.tlbCalcolaScadenze.Visible = True
        '
        'tlbImpostaStampante
        '
        Me.tlbImpostaStampante.Caption = "Imposta stampante"
        Me.tlbImpostaStampante.Id = 25
        Me.tlbImpostaStampante.Name = "tlbImpostaStampante"
        Me.tlbImpostaStampante.Visible = True
        '
        'tlbStampa
        '
        Me.tlbStampa.Caption = "Stampa"
        Me.tlbStampa.Glyph = CType(resources.GetObject("tlbStampa.Glyph"), System.Drawing.Image)
        Me.tlbStampa.Id = 16
        Me.tlbStampa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.tlbStampa.Name = "tlbStampa"
        Me.tlbStampa.Visible = True
        '
        'tlbStampaVideo
        '
        Me.tlbStampaVideo.Caption = "Stampa video"
        Me.tlbStampaVideo.Glyph = CType(resources.GetObject("tlbStampaVideo.Glyph"), System.Drawing.Image)
        Me.tlbStampaVideo.Id = 17
        Me.tlbStampaVideo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.tlbStampaVideo.Name = "tlbStampaVideo"
        Me.tlbStampaVideo.Visible = True
        '
        'pnTop
        '
        Me.pnTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTop.Appearance.Options.UseBackColor = True
        Me.pnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTop.Controls.Add(Me.fmTop)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(684, 152)
        '
        'fmTop
        '
        Me.fmTop.AllowDrop = True
        Me.fmTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmTop.Appearance.Options.UseBackColor = True
        Me.fmTop.Controls.Add(Me.edAnnoDoc)
        Me.fmTop.Controls.Add(Me.edNumDoc)
        Me.fmTop.Controls.Add(Me.edSerieDoc)
        Me.fmTop.Controls.Add(Me.lbNumdoc)
        Me.fmTop.Controls.Add(Me.lbSerie)
        Me.fmTop.Controls.Add(Me.lbAnno)
        Me.fmTop.Controls.Add(Me.lbXx_conto)
        Me.fmTop.Controls.Add(Me.cmdFiltra)
        Me.fmTop.Controls.Add(Me.lbTipork)
        Me.fmTop.Controls.Add(Me.cbTipork)
        Me.fmTop.Controls.Add(Me.lbConto)
        Me.fmTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fmTop.Location = New System.Drawing.Point(0, 0)
        Me.fmTop.Name = "fmTop"
        Me.fmTop.Size = New System.Drawing.Size(684, 152)
        Me.fmTop.Text = "SELEZIONE DATI"
        '
        'lbXx_conto
        '
        Me.lbXx_conto.AutoEllipsis = True
        Me.lbXx_conto.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_conto.Location = New System.Drawing.Point(100, 120)
        Me.lbXx_conto.Name = "lbXx_conto"
        Me.lbXx_conto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Sunken
        Me.lbXx_conto.Size = New System.Drawing.Size(372, 20)
        Me.lbXx_conto.UseMnemonic = False
        '
        'cmdFiltra
        '
        Me.cmdFiltra.Location = New System.Drawing.Point(596, 96)
        Me.cmdFiltra.Name = "cmdFiltra"
        Me.cmdFiltra.Size = New System.Drawing.Size(76, 26)
        Me.cmdFiltra.Text = "Cerca"
        '
        'lbTipork
        '
        Me.lbTipork.BackColor = System.Drawing.Color.Transparent
        Me.lbTipork.Location = New System.Drawing.Point(4, 24)
        Me.lbTipork.Name = "lbTipork"
        Me.lbTipork.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised
        Me.lbTipork.Size = New System.Drawing.Size(92, 20)
        Me.lbTipork.Text = "Tipo documento"
        Me.lbTipork.UseMnemonic = False
        '
        'cbTipork
        '
        Me.cbTipork.EditValue = "NtsComboBox2"
        Me.cbTipork.Location = New System.Drawing.Point(100, 24)
        Me.cbTipork.Name = "cbTipork"
        Me.cbTipork.Properties.AutoHeight = False
        Me.cbTipork.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTipork.Properties.DropDownRows = 30
        Me.cbTipork.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbTipork.Size = New System.Drawing.Size(164, 20)
        '
        'pnCauzioni
        '
        Me.pnCauzioni.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnCauzioni.Appearance.Options.UseBackColor = True
        Me.pnCauzioni.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnCauzioni.Controls.Add(Me.pnVuoti)
        Me.pnCauzioni.Controls.Add(Me.pnTop)
        Me.pnCauzioni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnCauzioni.Location = New System.Drawing.Point(0, 31)
        Me.pnCauzioni.Name = "pnCauzioni"
        Me.pnCauzioni.Size = New System.Drawing.Size(684, 445)
        '
        'pnVuoti
        '
        Me.pnVuoti.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnVuoti.Controls.Add(Me.grVuoti)
        Me.pnVuoti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnVuoti.Location = New System.Drawing.Point(0, 152)
        Me.pnVuoti.Name = "pnVuoti"
        Me.pnVuoti.Size = New System.Drawing.Size(684, 293)
        '
        'grVuoti
        '
        Me.grVuoti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grVuoti.Location = New System.Drawing.Point(0, 0)
        Me.grVuoti.MainView = Me.grvVuoti
        Me.grVuoti.MenuManager = Me.NtsBarManager1
        Me.grVuoti.Name = "grVuoti"
        Me.grVuoti.Size = New System.Drawing.Size(684, 293)
        Me.grVuoti.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvVuoti})
        '
        'grvVuoti
        '
        Me.grvVuoti.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.sv_codart, Me.ar_descr, Me.ar_unmis, Me.sv_precedente, Me.sv_reso, Me.sv_saldo})
        Me.grvVuoti.Enabled = True
        Me.grvVuoti.GridControl = Me.grVuoti
        Me.grvVuoti.Name = "grvVuoti"
        Me.grvVuoti.OptionsCustomization.AllowRowSizing = True
        Me.grvVuoti.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvVuoti.OptionsNavigation.UseTabKey = False
        Me.grvVuoti.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvVuoti.OptionsView.ColumnAutoWidth = False
        Me.grvVuoti.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvVuoti.OptionsView.ShowGroupPanel = False
        '
        'sv_codart
        '
        Me.sv_codart.AppearanceCell.Options.UseBackColor = True
        Me.sv_codart.AppearanceCell.Options.UseTextOptions = True
        Me.sv_codart.Caption = "Codice"
        Me.sv_codart.Enabled = False
        Me.sv_codart.FieldName = "sv_codart"
        Me.sv_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sv_codart.Name = "sv_codart"
        Me.sv_codart.OptionsColumn.AllowEdit = False
        Me.sv_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sv_codart.OptionsColumn.ReadOnly = True
        Me.sv_codart.OptionsFilter.AllowFilter = False
        Me.sv_codart.Visible = True
        Me.sv_codart.VisibleIndex = 0
        '
        'ar_descr
        '
        Me.ar_descr.AppearanceCell.Options.UseBackColor = True
        Me.ar_descr.AppearanceCell.Options.UseTextOptions = True
        Me.ar_descr.Caption = "Descrizione"
        Me.ar_descr.Enabled = False
        Me.ar_descr.FieldName = "ar_descr"
        Me.ar_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_descr.Name = "ar_descr"
        Me.ar_descr.OptionsColumn.AllowEdit = False
        Me.ar_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_descr.OptionsColumn.ReadOnly = True
        Me.ar_descr.OptionsFilter.AllowFilter = False
        Me.ar_descr.Visible = True
        Me.ar_descr.VisibleIndex = 1
        '
        'ar_unmis
        '
        Me.ar_unmis.AppearanceCell.Options.UseBackColor = True
        Me.ar_unmis.AppearanceCell.Options.UseTextOptions = True
        Me.ar_unmis.Caption = "UM"
        Me.ar_unmis.FieldName = "ar_unmis"
        Me.ar_unmis.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_unmis.Name = "ar_unmis"
        Me.ar_unmis.OptionsColumn.AllowEdit = False
        Me.ar_unmis.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_unmis.OptionsColumn.ReadOnly = True
        Me.ar_unmis.OptionsFilter.AllowFilter = False
        Me.ar_unmis.Visible = True
        Me.ar_unmis.VisibleIndex = 2
        '
        'sv_precedente
        '
        Me.sv_precedente.AppearanceCell.Options.UseBackColor = True
        Me.sv_precedente.AppearanceCell.Options.UseTextOptions = True
        Me.sv_precedente.Caption = "Precedente"
        Me.sv_precedente.Enabled = False
        Me.sv_precedente.FieldName = "sv_precedente"
        Me.sv_precedente.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sv_precedente.Name = "sv_precedente"
        Me.sv_precedente.OptionsColumn.AllowEdit = False
        Me.sv_precedente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sv_precedente.OptionsColumn.ReadOnly = True
        Me.sv_precedente.OptionsFilter.AllowFilter = False
        Me.sv_precedente.Visible = True
        Me.sv_precedente.VisibleIndex = 3
        '
        'sv_reso
        '
        Me.sv_reso.AppearanceCell.Options.UseBackColor = True
        Me.sv_reso.AppearanceCell.Options.UseTextOptions = True
        Me.sv_reso.Caption = "Reso"
        Me.sv_reso.Enabled = True
        Me.sv_reso.FieldName = "sv_reso"
        Me.sv_reso.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sv_reso.Name = "sv_reso"
        Me.sv_reso.OptionsColumn.AllowEdit = False
        Me.sv_reso.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sv_reso.OptionsColumn.ReadOnly = True
        Me.sv_reso.OptionsFilter.AllowFilter = False
        Me.sv_reso.Visible = True
        Me.sv_reso.VisibleIndex = 4
        '
        'sv_saldo
        '
        Me.sv_saldo.AppearanceCell.Options.UseBackColor = True
        Me.sv_saldo.AppearanceCell.Options.UseTextOptions = True
        Me.sv_saldo.Caption = "Saldo"
        Me.sv_saldo.Enabled = False
        Me.sv_saldo.FieldName = "sv_saldo"
        Me.sv_saldo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sv_saldo.Name = "sv_saldo"
        Me.sv_saldo.OptionsColumn.AllowEdit = False
        Me.sv_saldo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sv_saldo.OptionsColumn.ReadOnly = True
        Me.sv_saldo.OptionsFilter.AllowFilter = False
        Me.sv_saldo.Visible = True
        Me.sv_saldo.VisibleIndex = 5
        '
        'lbAnno
        '
        Me.lbAnno.BackColor = System.Drawing.Color.Transparent
        Me.lbAnno.Location = New System.Drawing.Point(4, 48)
        Me.lbAnno.Name = "lbAnno"
        Me.lbAnno.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised
        Me.lbAnno.Size = New System.Drawing.Size(92, 20)
        Me.lbAnno.Text = "Anno"
        Me.lbAnno.UseMnemonic = False
        '
        'lbSerie
        '
        Me.lbSerie.BackColor = System.Drawing.Color.Transparent
        Me.lbSerie.Location = New System.Drawing.Point(4, 72)
        Me.lbSerie.Name = "lbSerie"
        Me.lbSerie.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised
        Me.lbSerie.Size = New System.Drawing.Size(92, 20)
        Me.lbSerie.Text = "Serie"
        Me.lbSerie.UseMnemonic = False
        '
        'lbNumdoc
        '
        Me.lbNumdoc.BackColor = System.Drawing.Color.Transparent
        Me.lbNumdoc.Location = New System.Drawing.Point(4, 96)
        Me.lbNumdoc.Name = "lbNumdoc"
        Me.lbNumdoc.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised
        Me.lbNumdoc.Size = New System.Drawing.Size(92, 20)
        Me.lbNumdoc.Text = "Numero"
        Me.lbNumdoc.UseMnemonic = False
        '
        'edAnnoDoc
        '
        Me.edAnnoDoc.EditValue = "2008"
        Me.edAnnoDoc.Location = New System.Drawing.Point(100, 48)
        Me.edAnnoDoc.Name = "edAnnoDoc"
        Me.edAnnoDoc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAnnoDoc.Properties.Appearance.Options.UseBackColor = True
        Me.edAnnoDoc.Properties.Appearance.Options.UseTextOptions = True
        Me.edAnnoDoc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAnnoDoc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAnnoDoc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAnnoDoc.Properties.AutoHeight = False
        Me.edAnnoDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edAnnoDoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAnnoDoc.Size = New System.Drawing.Size(56, 20)
        '
        'edNumDoc
        '
        Me.edNumDoc.EditValue = "0"
        Me.edNumDoc.Location = New System.Drawing.Point(100, 96)
        Me.edNumDoc.Name = "edNumDoc"
        Me.edNumDoc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNumDoc.Properties.Appearance.Options.UseBackColor = True
        Me.edNumDoc.Properties.Appearance.Options.UseTextOptions = True
        Me.edNumDoc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNumDoc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edNumDoc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edNumDoc.Properties.AutoHeight = False
        Me.edNumDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edNumDoc.Properties.MaxLength = 65536
        Me.edNumDoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNumDoc.Size = New System.Drawing.Size(112, 20)
        '
        'edSerieDoc
        '
        Me.edSerieDoc.EditValue = " "
        Me.edSerieDoc.Location = New System.Drawing.Point(100, 72)
        Me.edSerieDoc.Name = "edSerieDoc"
        Me.edSerieDoc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerieDoc.Properties.Appearance.Options.UseBackColor = True
        Me.edSerieDoc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSerieDoc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSerieDoc.Properties.AutoHeight = False
        Me.edSerieDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edSerieDoc.Properties.MaxLength = 65536
        Me.edSerieDoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerieDoc.Size = New System.Drawing.Size(56, 20)
        '
        'FRM15GVUO
        '
        Me.ClientSize = New System.Drawing.Size(684, 476)
        Me.Controls.Add(Me.pnCauzioni)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.MaximizeBox = False
        Me.Name = "FRM15GVUO"
        Me.Text = "GESTIONE VUOTI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        CType(Me.fmTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmTop.ResumeLayout(False)
        CType(Me.cbTipork.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnCauzioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnCauzioni.ResumeLayout(False)
        CType(Me.pnVuoti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnVuoti.ResumeLayout(False)
        CType(Me.grVuoti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvVuoti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAnnoDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edNumDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSerieDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
