Partial Class FRM15TELE
    Inherits FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15TELE))
        Me.NtsBarManager1 = New SytaVan.NTSBarManager()
        Me.tlbMain = New SytaVan.NTSBar()
        Me.tlbElabora = New SytaVan.NTSBarButtonItem()
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem()
        Me.tlbControllaArticoli = New SytaVan.NTSBarButtonItem()
        Me.tlbMarcaArticoli = New SytaVan.NTSBarButtonItem()
        Me.tlbSbloccaMovimenti = New SytaVan.NTSBarButtonItem()
        Me.tlbToglieChiaveTelematica = New SytaVan.NTSBarButtonItem()
        Me.tlbEvidenziaDoc10Righe = New SytaVan.NTSBarMenuItem()
        Me.tlbStampa = New SytaVan.NTSBarButtonItem()
        Me.tlbStampaVideo = New SytaVan.NTSBarButtonItem()
        Me.tlbGuida = New SytaVan.NTSBarButtonItem()
        Me.tlbEsci = New SytaVan.NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.fmFiltri = New SytaVan.NTSGroupBox()
        Me.ckConfezionatoSenzaCertificato = New SytaVan.NTSCheckBox()
        Me.lbTipoStampa = New SytaVan.NTSLabel()
        Me.pnTipoStampa = New SytaVan.NTSPanel()
        Me.opTipoStampa2 = New SytaVan.NTSRadioButton()
        Me.opTipoStampa1 = New SytaVan.NTSRadioButton()
        Me.opTipoStampa0 = New SytaVan.NTSRadioButton()
        Me.ckOperazioniAnonime = New SytaVan.NTSCheckBox()
        Me.ckOmettiNominativi = New SytaVan.NTSCheckBox()
        Me.ckRiepilogoGiacenze = New SytaVan.NTSCheckBox()
        Me.ckDefinitiva = New SytaVan.NTSCheckBox()
        Me.lbXx_codmaga = New SytaVan.NTSLabel()
        Me.lbXx_tipobf = New SytaVan.NTSLabel()
        Me.edEt_tipobf = New SytaVan.NTSTextBoxNum()
        Me.lbet_tipobf = New SytaVan.NTSLabel()
        Me.lbTb_codmaga = New SytaVan.NTSLabel()
        Me.edTb_codmaga = New SytaVan.NTSTextBoxNum()
        Me.edDatini = New SytaVan.NTSTextBoxData()
        Me.lbDatini = New SytaVan.NTSLabel()
        Me.edDatfin = New SytaVan.NTSTextBoxData()
        Me.lbDatfin = New SytaVan.NTSLabel()
        Me.lboxOperazioni = New SytaVan.NTSListBox()
        Me.lbStatus = New SytaVan.NTSLabel()
        Me.NtsPanel1 = New SytaVan.NTSPanel()
        CType(Me.dttSmartArt,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.NtsBarManager1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.fmFiltri,System.ComponentModel.ISupportInitialize).BeginInit
        Me.fmFiltri.SuspendLayout
        CType(Me.ckConfezionatoSenzaCertificato.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.pnTipoStampa,System.ComponentModel.ISupportInitialize).BeginInit
        Me.pnTipoStampa.SuspendLayout
        CType(Me.opTipoStampa2.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.opTipoStampa1.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.opTipoStampa0.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ckOperazioniAnonime.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ckOmettiNominativi.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ckRiepilogoGiacenze.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ckDefinitiva.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.edEt_tipobf.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.edTb_codmaga.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.edDatini.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.edDatfin.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lboxOperazioni,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.NtsPanel1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.NtsPanel1.SuspendLayout
        Me.SuspendLayout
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbElabora, Me.tlbStrumenti, Me.tlbStampa, Me.tlbStampaVideo, Me.tlbGuida, Me.tlbEsci, Me.tlbSbloccaMovimenti, Me.tlbMarcaArticoli, Me.tlbControllaArticoli, Me.tlbEvidenziaDoc10Righe, Me.tlbToglieChiaveTelematica})
        Me.NtsBarManager1.MaxItemId = 10
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbElabora), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti, true), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, false, Me.tlbStampa, false), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, false, Me.tlbStampaVideo, false), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, true), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = false
        Me.tlbMain.OptionsBar.DisableClose = true
        Me.tlbMain.OptionsBar.DrawDragBorder = false
        Me.tlbMain.OptionsBar.UseWholeRow = true
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbElabora
        '
        Me.tlbElabora.Caption = "Elabora"
        Me.tlbElabora.Glyph = CType(resources.GetObject("tlbElabora.Glyph"),System.Drawing.Image)
        Me.tlbElabora.Id = 5
        Me.tlbElabora.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.tlbElabora.Name = "tlbElabora"
        Me.tlbElabora.Visible = true
        '
        'tlbStrumenti
        '
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Id = 6
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbControllaArticoli), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbMarcaArticoli), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSbloccaMovimenti, true), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbToglieChiaveTelematica), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEvidenziaDoc10Righe, true)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.tlbStrumenti.Visible = true
        '
        'tlbControllaArticoli
        '
        Me.tlbControllaArticoli.Caption = "Controlla articoli senza categoria"
        Me.tlbControllaArticoli.Id = 9
        Me.tlbControllaArticoli.Name = "tlbControllaArticoli"
        Me.tlbControllaArticoli.Visible = true
        '
        'tlbMarcaArticoli
        '
        Me.tlbMarcaArticoli.Caption = "Marca articoli senza categoria"
        Me.tlbMarcaArticoli.Id = 8
        Me.tlbMarcaArticoli.Name = "tlbMarcaArticoli"
        Me.tlbMarcaArticoli.Visible = true
        '
        'tlbSbloccaMovimenti
        '
        Me.tlbSbloccaMovimenti.Caption = "Sblocca movimenti inviati al portale"
        Me.tlbSbloccaMovimenti.Id = 7
        Me.tlbSbloccaMovimenti.Name = "tlbSbloccaMovimenti"
        Me.tlbSbloccaMovimenti.Visible = true
        '
        'tlbToglieChiaveTelematica
        '
        Me.tlbToglieChiaveTelematica.Caption = "Pulisce chiave telematica"
        Me.tlbToglieChiaveTelematica.Id = 11
        Me.tlbToglieChiaveTelematica.Name = "tlbToglieChiaveTelematica"
        Me.tlbToglieChiaveTelematica.Visible = true
        '
        'tlbEvidenziaDoc10Righe
        '
        Me.tlbEvidenziaDoc10Righe.Caption = "Evidenzia doc. con oltre 10 prodotti"
        Me.tlbEvidenziaDoc10Righe.Id = 10
        Me.tlbEvidenziaDoc10Righe.Name = "tlbEvidenziaDoc10Righe"
        Me.tlbEvidenziaDoc10Righe.NTSIsCheckBox = true
        Me.tlbEvidenziaDoc10Righe.Visible = true
        '
        'tlbStampa
        '
        Me.tlbStampa.Caption = "Stampa"
        Me.tlbStampa.Glyph = CType(resources.GetObject("tlbStampa.Glyph"),System.Drawing.Image)
        Me.tlbStampa.Id = 1
        Me.tlbStampa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.tlbStampa.Name = "tlbStampa"
        Me.tlbStampa.Visible = true
        '
        'tlbStampaVideo
        '
        Me.tlbStampaVideo.Caption = "StampaVideo"
        Me.tlbStampaVideo.Glyph = CType(resources.GetObject("tlbStampaVideo.Glyph"),System.Drawing.Image)
        Me.tlbStampaVideo.Id = 2
        Me.tlbStampaVideo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.tlbStampaVideo.Name = "tlbStampaVideo"
        Me.tlbStampaVideo.Visible = true
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Glyph = CType(resources.GetObject("tlbGuida.Glyph"),System.Drawing.Image)
        Me.tlbGuida.Id = 3
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = true
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Glyph = CType(resources.GetObject("tlbEsci.Glyph"),System.Drawing.Image)
        Me.tlbEsci.Id = 4
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = true
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = false
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.NtsBarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(898, 28)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = false
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 466)
        Me.barDockControlBottom.Manager = Me.NtsBarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(898, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = false
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 28)
        Me.barDockControlLeft.Manager = Me.NtsBarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 438)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = false
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(898, 28)
        Me.barDockControlRight.Manager = Me.NtsBarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 438)
        '
        'fmFiltri
        '
        Me.fmFiltri.AllowDrop = true
        Me.fmFiltri.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFiltri.Appearance.Options.UseBackColor = true
        Me.fmFiltri.Controls.Add(Me.ckConfezionatoSenzaCertificato)
        Me.fmFiltri.Controls.Add(Me.lbTipoStampa)
        Me.fmFiltri.Controls.Add(Me.pnTipoStampa)
        Me.fmFiltri.Controls.Add(Me.ckOperazioniAnonime)
        Me.fmFiltri.Controls.Add(Me.ckOmettiNominativi)
        Me.fmFiltri.Controls.Add(Me.ckRiepilogoGiacenze)
        Me.fmFiltri.Controls.Add(Me.ckDefinitiva)
        Me.fmFiltri.Controls.Add(Me.lbXx_codmaga)
        Me.fmFiltri.Controls.Add(Me.lbXx_tipobf)
        Me.fmFiltri.Controls.Add(Me.edEt_tipobf)
        Me.fmFiltri.Controls.Add(Me.lbet_tipobf)
        Me.fmFiltri.Controls.Add(Me.lbTb_codmaga)
        Me.fmFiltri.Controls.Add(Me.edTb_codmaga)
        Me.fmFiltri.Controls.Add(Me.edDatini)
        Me.fmFiltri.Controls.Add(Me.lbDatini)
        Me.fmFiltri.Controls.Add(Me.edDatfin)
        Me.fmFiltri.Controls.Add(Me.lbDatfin)
        Me.fmFiltri.Dock = System.Windows.Forms.DockStyle.Top
        Me.fmFiltri.Location = New System.Drawing.Point(0, 0)
        Me.fmFiltri.Margin = New System.Windows.Forms.Padding(4)
        Me.fmFiltri.Name = "fmFiltri"
        Me.fmFiltri.Size = New System.Drawing.Size(898, 212)
        Me.fmFiltri.Text = "OPZIONI:"
        '
        'ckConfezionatoSenzaCertificato
        '
        Me.ckConfezionatoSenzaCertificato.Location = New System.Drawing.Point(4, 120)
        Me.ckConfezionatoSenzaCertificato.Name = "ckConfezionatoSenzaCertificato"
        Me.ckConfezionatoSenzaCertificato.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Flat
        Me.ckConfezionatoSenzaCertificato.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckConfezionatoSenzaCertificato.Properties.Appearance.Options.UseBackColor = true
        Me.ckConfezionatoSenzaCertificato.Properties.Appearance.Options.UseTextOptions = true
        Me.ckConfezionatoSenzaCertificato.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ckConfezionatoSenzaCertificato.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ckConfezionatoSenzaCertificato.Properties.AutoHeight = false
        Me.ckConfezionatoSenzaCertificato.Properties.Caption = "Non trasmette il certificato per i vini confezionati"
        Me.ckConfezionatoSenzaCertificato.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckConfezionatoSenzaCertificato.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckConfezionatoSenzaCertificato.Properties.ImageOptions.ImageChecked"),System.Drawing.Image)
        Me.ckConfezionatoSenzaCertificato.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckConfezionatoSenzaCertificato.Properties.ImageOptions.ImageUnchecked"),System.Drawing.Image)
        Me.ckConfezionatoSenzaCertificato.Size = New System.Drawing.Size(352, 20)
        '
        'lbTipoStampa
        '
        Me.lbTipoStampa.BackColor = System.Drawing.Color.Transparent
        Me.lbTipoStampa.Location = New System.Drawing.Point(192, 48)
        Me.lbTipoStampa.Name = "lbTipoStampa"
        Me.lbTipoStampa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbTipoStampa.Size = New System.Drawing.Size(84, 20)
        Me.lbTipoStampa.Text = "Tipo stampa"
        Me.lbTipoStampa.UseMnemonic = false
        '
        'pnTipoStampa
        '
        Me.pnTipoStampa.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTipoStampa.Appearance.Options.UseBackColor = true
        Me.pnTipoStampa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTipoStampa.Controls.Add(Me.opTipoStampa2)
        Me.pnTipoStampa.Controls.Add(Me.opTipoStampa1)
        Me.pnTipoStampa.Controls.Add(Me.opTipoStampa0)
        Me.pnTipoStampa.Location = New System.Drawing.Point(296, 48)
        Me.pnTipoStampa.Name = "pnTipoStampa"
        Me.pnTipoStampa.Size = New System.Drawing.Size(272, 28)
        '
        'opTipoStampa2
        '
        Me.opTipoStampa2.Location = New System.Drawing.Point(176, 3)
        Me.opTipoStampa2.Name = "opTipoStampa2"
        Me.opTipoStampa2.NTSPictureChecked = ""
        Me.opTipoStampa2.NTSPictureUnchecked = ""
        Me.opTipoStampa2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opTipoStampa2.Properties.Appearance.Options.UseBackColor = true
        Me.opTipoStampa2.Properties.AutoHeight = false
        Me.opTipoStampa2.Properties.Caption = "Campagna"
        Me.opTipoStampa2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.opTipoStampa2.Size = New System.Drawing.Size(92, 20)
        '
        'opTipoStampa1
        '
        Me.opTipoStampa1.Location = New System.Drawing.Point(88, 3)
        Me.opTipoStampa1.Name = "opTipoStampa1"
        Me.opTipoStampa1.NTSPictureChecked = ""
        Me.opTipoStampa1.NTSPictureUnchecked = ""
        Me.opTipoStampa1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opTipoStampa1.Properties.Appearance.Options.UseBackColor = true
        Me.opTipoStampa1.Properties.AutoHeight = false
        Me.opTipoStampa1.Properties.Caption = "Completa"
        Me.opTipoStampa1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.opTipoStampa1.Size = New System.Drawing.Size(92, 20)
        '
        'opTipoStampa0
        '
        Me.opTipoStampa0.EditValue = true
        Me.opTipoStampa0.Location = New System.Drawing.Point(4, 3)
        Me.opTipoStampa0.Name = "opTipoStampa0"
        Me.opTipoStampa0.NTSPictureChecked = ""
        Me.opTipoStampa0.NTSPictureUnchecked = ""
        Me.opTipoStampa0.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opTipoStampa0.Properties.Appearance.Options.UseBackColor = true
        Me.opTipoStampa0.Properties.AutoHeight = false
        Me.opTipoStampa0.Properties.Caption = "Ridotta"
        Me.opTipoStampa0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.opTipoStampa0.Size = New System.Drawing.Size(80, 20)
        '
        'ckOperazioniAnonime
        '
        Me.ckOperazioniAnonime.Location = New System.Drawing.Point(4, 96)
        Me.ckOperazioniAnonime.Name = "ckOperazioniAnonime"
        Me.ckOperazioniAnonime.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Flat
        Me.ckOperazioniAnonime.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckOperazioniAnonime.Properties.Appearance.Options.UseBackColor = true
        Me.ckOperazioniAnonime.Properties.Appearance.Options.UseTextOptions = true
        Me.ckOperazioniAnonime.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ckOperazioniAnonime.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ckOperazioniAnonime.Properties.AutoHeight = false
        Me.ckOperazioniAnonime.Properties.Caption = "Operazioni carico/scarico anonime per prodotti confezionati"
        Me.ckOperazioniAnonime.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckOperazioniAnonime.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckOperazioniAnonime.Properties.ImageOptions.ImageChecked"),System.Drawing.Image)
        Me.ckOperazioniAnonime.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckOperazioniAnonime.Properties.ImageOptions.ImageUnchecked"),System.Drawing.Image)
        Me.ckOperazioniAnonime.Size = New System.Drawing.Size(324, 20)
        '
        'ckOmettiNominativi
        '
        Me.ckOmettiNominativi.Location = New System.Drawing.Point(4, 72)
        Me.ckOmettiNominativi.Name = "ckOmettiNominativi"
        Me.ckOmettiNominativi.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Flat
        Me.ckOmettiNominativi.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckOmettiNominativi.Properties.Appearance.Options.UseBackColor = true
        Me.ckOmettiNominativi.Properties.Appearance.Options.UseTextOptions = true
        Me.ckOmettiNominativi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ckOmettiNominativi.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ckOmettiNominativi.Properties.AutoHeight = false
        Me.ckOmettiNominativi.Properties.Caption = "Non stampa nominativi"
        Me.ckOmettiNominativi.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckOmettiNominativi.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckOmettiNominativi.Properties.ImageOptions.ImageChecked"),System.Drawing.Image)
        Me.ckOmettiNominativi.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckOmettiNominativi.Properties.ImageOptions.ImageUnchecked"),System.Drawing.Image)
        Me.ckOmettiNominativi.Size = New System.Drawing.Size(184, 20)
        '
        'ckRiepilogoGiacenze
        '
        Me.ckRiepilogoGiacenze.Location = New System.Drawing.Point(4, 48)
        Me.ckRiepilogoGiacenze.Name = "ckRiepilogoGiacenze"
        Me.ckRiepilogoGiacenze.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Flat
        Me.ckRiepilogoGiacenze.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckRiepilogoGiacenze.Properties.Appearance.Options.UseBackColor = true
        Me.ckRiepilogoGiacenze.Properties.Appearance.Options.UseTextOptions = true
        Me.ckRiepilogoGiacenze.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ckRiepilogoGiacenze.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ckRiepilogoGiacenze.Properties.AutoHeight = false
        Me.ckRiepilogoGiacenze.Properties.Caption = "Stampa riepilogo giacenze"
        Me.ckRiepilogoGiacenze.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckRiepilogoGiacenze.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckRiepilogoGiacenze.Properties.ImageOptions.ImageChecked"),System.Drawing.Image)
        Me.ckRiepilogoGiacenze.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckRiepilogoGiacenze.Properties.ImageOptions.ImageUnchecked"),System.Drawing.Image)
        Me.ckRiepilogoGiacenze.Size = New System.Drawing.Size(184, 20)
        '
        'ckDefinitiva
        '
        Me.ckDefinitiva.Location = New System.Drawing.Point(4, 24)
        Me.ckDefinitiva.Name = "ckDefinitiva"
        Me.ckDefinitiva.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.Flat
        Me.ckDefinitiva.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDefinitiva.Properties.Appearance.Options.UseBackColor = true
        Me.ckDefinitiva.Properties.Appearance.Options.UseTextOptions = true
        Me.ckDefinitiva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ckDefinitiva.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ckDefinitiva.Properties.AutoHeight = false
        Me.ckDefinitiva.Properties.Caption = "Trasmissione definitiva"
        Me.ckDefinitiva.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckDefinitiva.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckDefinitiva.Properties.ImageOptions.ImageChecked"),System.Drawing.Image)
        Me.ckDefinitiva.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckDefinitiva.Properties.ImageOptions.ImageUnchecked"),System.Drawing.Image)
        Me.ckDefinitiva.Size = New System.Drawing.Size(184, 20)
        '
        'lbXx_codmaga
        '
        Me.lbXx_codmaga.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_codmaga.Location = New System.Drawing.Point(280, 192)
        Me.lbXx_codmaga.Name = "lbXx_codmaga"
        Me.lbXx_codmaga.Size = New System.Drawing.Size(376, 20)
        Me.lbXx_codmaga.UseMnemonic = false
        '
        'lbXx_tipobf
        '
        Me.lbXx_tipobf.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_tipobf.Location = New System.Drawing.Point(280, 168)
        Me.lbXx_tipobf.Name = "lbXx_tipobf"
        Me.lbXx_tipobf.Size = New System.Drawing.Size(376, 20)
        Me.lbXx_tipobf.UseMnemonic = false
        '
        'edEt_tipobf
        '
        Me.edEt_tipobf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edEt_tipobf.EditValue = "0"
        Me.edEt_tipobf.Location = New System.Drawing.Point(192, 168)
        Me.edEt_tipobf.Name = "edEt_tipobf"
        Me.edEt_tipobf.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edEt_tipobf.Properties.Appearance.Options.UseBackColor = true
        Me.edEt_tipobf.Properties.Appearance.Options.UseTextOptions = true
        Me.edEt_tipobf.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEt_tipobf.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_tipobf.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edEt_tipobf.Properties.AutoHeight = false
        Me.edEt_tipobf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_tipobf.Properties.MaxLength = 65536
        Me.edEt_tipobf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_tipobf.Size = New System.Drawing.Size(80, 20)
        '
        'lbet_tipobf
        '
        Me.lbet_tipobf.BackColor = System.Drawing.Color.Transparent
        Me.lbet_tipobf.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbet_tipobf.Location = New System.Drawing.Point(4, 168)
        Me.lbet_tipobf.Name = "lbet_tipobf"
        Me.lbet_tipobf.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbet_tipobf.Size = New System.Drawing.Size(184, 20)
        Me.lbet_tipobf.Text = "Tipo bolla/fatt. (0=tutti)"
        Me.lbet_tipobf.UseMnemonic = false
        '
        'lbTb_codmaga
        '
        Me.lbTb_codmaga.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_codmaga.Location = New System.Drawing.Point(4, 192)
        Me.lbTb_codmaga.Name = "lbTb_codmaga"
        Me.lbTb_codmaga.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbTb_codmaga.Size = New System.Drawing.Size(184, 20)
        Me.lbTb_codmaga.Text = "Magazzino (0=stabilimento unico)"
        Me.lbTb_codmaga.UseMnemonic = false
        '
        'edTb_codmaga
        '
        Me.edTb_codmaga.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_codmaga.Location = New System.Drawing.Point(192, 192)
        Me.edTb_codmaga.Name = "edTb_codmaga"
        Me.edTb_codmaga.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_codmaga.Properties.Appearance.Options.UseBackColor = true
        Me.edTb_codmaga.Properties.Appearance.Options.UseTextOptions = true
        Me.edTb_codmaga.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_codmaga.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_codmaga.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edTb_codmaga.Properties.AutoHeight = false
        Me.edTb_codmaga.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_codmaga.Properties.MaxLength = 65536
        Me.edTb_codmaga.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_codmaga.Size = New System.Drawing.Size(80, 20)
        '
        'edDatini
        '
        Me.edDatini.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatini.EditValue = ""
        Me.edDatini.Location = New System.Drawing.Point(192, 144)
        Me.edDatini.Name = "edDatini"
        Me.edDatini.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatini.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edDatini.Properties.AutoHeight = false
        Me.edDatini.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDatini.Properties.MaxLength = 65536
        Me.edDatini.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatini.Size = New System.Drawing.Size(80, 20)
        '
        'lbDatini
        '
        Me.lbDatini.BackColor = System.Drawing.Color.Transparent
        Me.lbDatini.Location = New System.Drawing.Point(4, 144)
        Me.lbDatini.Name = "lbDatini"
        Me.lbDatini.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
        Me.lbDatini.Size = New System.Drawing.Size(184, 20)
        Me.lbDatini.Text = "Da/a data movimenti"
        Me.lbDatini.UseMnemonic = false
        '
        'edDatfin
        '
        Me.edDatfin.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatfin.Location = New System.Drawing.Point(292, 144)
        Me.edDatfin.Name = "edDatfin"
        Me.edDatfin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatfin.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.edDatfin.Properties.AutoHeight = false
        Me.edDatfin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDatfin.Properties.MaxLength = 65536
        Me.edDatfin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatfin.Size = New System.Drawing.Size(84, 20)
        '
        'lbDatfin
        '
        Me.lbDatfin.BackColor = System.Drawing.Color.Transparent
        Me.lbDatfin.Location = New System.Drawing.Point(276, 144)
        Me.lbDatfin.Name = "lbDatfin"
        Me.lbDatfin.Size = New System.Drawing.Size(12, 20)
        Me.lbDatfin.Text = "/"
        Me.lbDatfin.UseMnemonic = false
        '
        'lboxOperazioni
        '
        Me.lboxOperazioni.Appearance.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lboxOperazioni.Appearance.Options.UseFont = true
        Me.lboxOperazioni.Cursor = System.Windows.Forms.Cursors.Default
        Me.lboxOperazioni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lboxOperazioni.ItemHeight = 14
        Me.lboxOperazioni.Location = New System.Drawing.Point(0, 212)
        Me.lboxOperazioni.Name = "lboxOperazioni"
        Me.lboxOperazioni.Size = New System.Drawing.Size(898, 206)
        Me.lboxOperazioni.TabIndex = 593
        '
        'lbStatus
        '
        Me.lbStatus.BackColor = System.Drawing.Color.Transparent
        Me.lbStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbStatus.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbStatus.Location = New System.Drawing.Point(0, 418)
        Me.lbStatus.Name = "lbStatus"
        Me.lbStatus.Size = New System.Drawing.Size(898, 20)
        Me.lbStatus.Text = "Pronto."
        Me.lbStatus.UseMnemonic = false
        '
        'NtsPanel1
        '
        Me.NtsPanel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.NtsPanel1.Controls.Add(Me.lboxOperazioni)
        Me.NtsPanel1.Controls.Add(Me.lbStatus)
        Me.NtsPanel1.Controls.Add(Me.fmFiltri)
        Me.NtsPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NtsPanel1.Location = New System.Drawing.Point(0, 28)
        Me.NtsPanel1.Name = "NtsPanel1"
        Me.NtsPanel1.Size = New System.Drawing.Size(898, 438)
        '
        'FRM15TELE
        '
        Me.ClientSize = New System.Drawing.Size(898, 466)
        Me.Controls.Add(Me.NtsPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRM15TELE"
        Me.Text = "REGISTRI 15GRADI TELEMATICO"
        CType(Me.dttSmartArt,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.NtsBarManager1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.fmFiltri,System.ComponentModel.ISupportInitialize).EndInit
        Me.fmFiltri.ResumeLayout(false)
        CType(Me.ckConfezionatoSenzaCertificato.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.pnTipoStampa,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnTipoStampa.ResumeLayout(false)
        CType(Me.opTipoStampa2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.opTipoStampa1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.opTipoStampa0.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ckOperazioniAnonime.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ckOmettiNominativi.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ckRiepilogoGiacenze.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ckDefinitiva.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.edEt_tipobf.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.edTb_codmaga.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.edDatini.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.edDatfin.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lboxOperazioni,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.NtsPanel1,System.ComponentModel.ISupportInitialize).EndInit
        Me.NtsPanel1.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

    End Sub

    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbElabora As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStrumenti As SytaVan.NTSBarSubItem
    Public WithEvents tlbSbloccaMovimenti As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEvidenziaDoc10Righe As SytaVan.NTSBarMenuItem
    Public WithEvents tlbControllaArticoli As SytaVan.NTSBarButtonItem
    Public WithEvents tlbMarcaArticoli As SytaVan.NTSBarButtonItem
    Public WithEvents tlbToglieChiaveTelematica As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampa As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampaVideo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents fmFiltri As SytaVan.NTSGroupBox
    Public WithEvents lbStatus As SytaVan.NTSLabel
    Public WithEvents edDatini As SytaVan.NTSTextBoxData
    Public WithEvents lbDatini As SytaVan.NTSLabel
    Public WithEvents edDatfin As SytaVan.NTSTextBoxData
    Public WithEvents lbDatfin As SytaVan.NTSLabel
    Public WithEvents lboxOperazioni As SytaVan.NTSListBox
    Public WithEvents lbTb_codmaga As SytaVan.NTSLabel
    Public WithEvents edTb_codmaga As SytaVan.NTSTextBoxNum
    Public WithEvents edEt_tipobf As SytaVan.NTSTextBoxNum
    Public WithEvents lbet_tipobf As SytaVan.NTSLabel
    Public WithEvents lbXx_tipobf As SytaVan.NTSLabel
    Public WithEvents lbXx_codmaga As SytaVan.NTSLabel
    Public WithEvents ckOmettiNominativi As SytaVan.NTSCheckBox
    Public WithEvents ckRiepilogoGiacenze As SytaVan.NTSCheckBox
    Public WithEvents ckDefinitiva As SytaVan.NTSCheckBox
    Public WithEvents NtsPanel1 As SytaVan.NTSPanel
    Public WithEvents ckOperazioniAnonime As SytaVan.NTSCheckBox
    Public WithEvents pnTipoStampa As SytaVan.NTSPanel
    Public WithEvents opTipoStampa1 As SytaVan.NTSRadioButton
    Public WithEvents opTipoStampa0 As SytaVan.NTSRadioButton
    Public WithEvents lbTipoStampa As SytaVan.NTSLabel
    Public WithEvents opTipoStampa2 As SytaVan.NTSRadioButton
    Public WithEvents ckConfezionatoSenzaCertificato As SytaVan.NTSCheckBox
    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
End Class
