Partial Class FRM15ANCO
    Inherits FRM__CHIL

#Region "Windows Form Designer generated code "
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pn15Gradi = New NTSPanel
        Me.pnBottom = New NTSPanel
        Me.tsSoci = New NTSTabControl
        Me.NtsTabPage2 = New NTSTabPage
        Me.flSoci2 = New NTSFlowLayoutPanel
        Me.fmRiepVigneti = New NTSGroupBox
        Me.lbAn_suptot = New NTSLabel
        Me.edAn_scadreimpianto = New NTSTextBoxData
        Me.lbAn_suppar = New NTSLabel
        Me.edAn_prsez = New NTSTextBoxStr
        Me.lbAn_prsez = New NTSLabel
        Me.edAn_supreimpianto = New NTSTextBoxNum
        Me.lbAn_supreimpianto = New NTSLabel
        Me.edAn_suppar = New NTSTextBoxNum
        Me.lnAn_scadreimpianto = New NTSLabel
        Me.edAn_suptot = New NTSTextBoxNum
        Me.fmConferimenti = New NTSGroupBox
        Me.lbAn_assegno = New NTSLabel
        Me.cbAn_assegno = New NTSComboBox
        Me.cbAn_penali = New NTSComboBox
        Me.cbAn_premi = New NTSComboBox
        Me.cbAn_conftot = New NTSComboBox
        Me.lbAn_penali = New NTSLabel
        Me.lbAn_premi = New NTSLabel
        Me.lbAn_conftot = New NTSLabel
        Me.cbAn_fattauto = New NTSComboBox
        Me.lbXx_codiva = New NTSLabel
        Me.edAn_codiva = New NTSTextBoxNum
        Me.edAn_capsoc = New NTSTextBoxNum
        Me.edAn_quotaanno = New NTSTextBoxNum
        Me.lbAn_capsoc = New NTSLabel
        Me.lbAn_quotaanno = New NTSLabel
        Me.lbAn_codiva = New NTSLabel
        Me.lbAn_fattauto = New NTSLabel
        Me.fmSottoscrizione = New NTSGroupBox
        Me.cbAn_tipcon = New NTSComboBox
        Me.cbAn_tipsup = New NTSComboBox
        Me.edAn_perc1 = New NTSTextBoxNum
        Me.edAn_datammissione = New NTSTextBoxData
        Me.edAn_Perc2 = New NTSTextBoxNum
        Me.edAn_maxsottoscr = New NTSTextBoxNum
        Me.edAn_sottoscr = New NTSTextBoxNum
        Me.lbAn_perc2 = New NTSLabel
        Me.lbAn_perc1 = New NTSLabel
        Me.lbAn_tipsup = New NTSLabel
        Me.lbAn_tipcon = New NTSLabel
        Me.lbAn_datammissione = New NTSLabel
        Me.lbAn_maxsottoscr = New NTSLabel
        Me.lbAn_sottoscr = New NTSLabel
        Me.fmNote = New NTSGroupBox
        Me.edAn_note1 = New NTSTextBoxStr
        Me.edAn_note2 = New NTSTextBoxStr
        Me.edAn_note5 = New NTSTextBoxStr
        Me.edAn_note3 = New NTSTextBoxStr
        Me.edAn_note4 = New NTSTextBoxStr
        Me.NtsTabPage1 = New NTSTabPage
        Me.flSoci1 = New NTSFlowLayoutPanel
        Me.fmGenerale = New NTSGroupBox
        Me.lbAn_datvar = New NTSLabel
        Me.edAn_datvar = New NTSTextBoxData
        Me.lbXx_telef = New NTSLabel
        Me.edXx_cell = New NTSLabel
        Me.lbXx_faxtlx = New NTSLabel
        Me.edXx_telef = New NTSLabel
        Me.edXx_faxtlx = New NTSLabel
        Me.lbAn_codselez = New NTSLabel
        Me.lbXx_email = New NTSLabel
        Me.lbXx_cell = New NTSLabel
        Me.edXx_email = New NTSLabel
        Me.cbAn_codselez = New NTSComboBox
        Me.lbAn_cciaa = New NTSLabel
        Me.edAn_cciaa = New NTSTextBoxStr
        Me.fmPrecedenti = New NTSGroupBox
        Me.edAn_parivatitolare2 = New NTSTextBoxStr
        Me.edAn_parivatitolare1 = New NTSTextBoxStr
        Me.edAn_codfistitolare2 = New NTSTextBoxStr
        Me.ckAn_pivaver = New NTSCheckBox
        Me.edAn_codfistitolare1 = New NTSTextBoxStr
        Me.lbAn_codfistitolare1 = New NTSLabel
        Me.lbAn_parivatitolare1 = New NTSLabel
        Me.fmPersonale = New NTSGroupBox
        Me.lbAn_datnasc = New NTSLabel
        Me.edAn_datnasc = New NTSTextBoxData
        Me.lbAn_provnasc = New NTSLabel
        Me.lbAn_cittanasc = New NTSLabel
        Me.edAn_provnasc = New NTSTextBoxStr
        Me.edAn_cittanasc = New NTSTextBoxStr
        Me.lbAn_sesso = New NTSLabel
        Me.cbAn_sesso = New NTSComboBox
        Me.fmRappresentante = New NTSGroupBox
        Me.edXx_rappresentante = New NTSLabel
        Me.lbAn_rappresentante = New NTSLabel
        Me.edAn_rappresentante = New NTSTextBoxNum
        Me.NtsTabPage3 = New NTSTabPage
        Me.NtsPanel4 = New NTSPanel
        Me.grVigneti = New NTSGrid
        Me.grvVigneti = New NTSGridView
        Me.vs_conto = New NTSGridColumn
        Me.vs_progr = New NTSGridColumn
        Me.vs_comune = New NTSGridColumn
        Me.vs_istat = New NTSGridColumn
        Me.vs_foglio = New NTSGridColumn
        Me.vs_mappale = New NTSGridColumn
        Me.vs_suptotale = New NTSGridColumn
        Me.vs_supvitata = New NTSGridColumn
        Me.vs_proprio = New NTSGridColumn
        Me.vs_produttivo = New NTSGridColumn
        Me.vs_vigneto = New NTSGridColumn
        Me.vs_annoimpianto = New NTSGridColumn
        Me.vs_codiceuva = New NTSGridColumn
        Me.xx_desuva = New NTSGridColumn
        Me.vs_matricoladoc = New NTSGridColumn
        Me.vs_supdoc = New NTSGridColumn
        Me.vs_qlidoc = New NTSGridColumn
        Me.vs_codiceuva1 = New NTSGridColumn
        Me.xx_desuva1 = New NTSGridColumn
        Me.vs_qlidoc1 = New NTSGridColumn
        Me.vs_codiceuva2 = New NTSGridColumn
        Me.xx_desuva2 = New NTSGridColumn
        Me.vs_qlidoc2 = New NTSGridColumn
        Me.vs_codiceuva3 = New NTSGridColumn
        Me.xx_desuva3 = New NTSGridColumn
        Me.vs_qlidoc3 = New NTSGridColumn
        Me.vs_codiceuva4 = New NTSGridColumn
        Me.xx_desuva4 = New NTSGridColumn
        Me.vs_qlidoc4 = New NTSGridColumn
        Me.vs_codiceuva5 = New NTSGridColumn
        Me.xx_desuva5 = New NTSGridColumn
        Me.vs_qlidoc5 = New NTSGridColumn
        Me.vs_clone = New NTSGridColumn
        Me.vs_pclone = New NTSGridColumn
        Me.vs_clone2 = New NTSGridColumn
        Me.vs_pclone2 = New NTSGridColumn
        Me.vs_clone3 = New NTSGridColumn
        Me.vs_pclone3 = New NTSGridColumn
        Me.vs_clone4 = New NTSGridColumn
        Me.vs_pclone4 = New NTSGridColumn
        Me.vs_clone5 = New NTSGridColumn
        Me.vs_pclone5 = New NTSGridColumn
        Me.vs_innesto = New NTSGridColumn
        Me.vs_tessitura = New NTSGridColumn
        Me.vs_ph = New NTSGridColumn
        Me.vs_carbonati = New NTSGridColumn
        Me.vs_sesto = New NTSGridColumn
        Me.vs_ceppi = New NTSGridColumn
        Me.vs_allevamento = New NTSGridColumn
        Me.vs_esposizione = New NTSGridColumn
        Me.vs_qualita = New NTSGridColumn
        Me.pnTop = New NTSPanel
        Me.lbAn_conto = New NTSLabel
        Me.grTerreni = New NTSGrid
        Me.grvTerreni = New NTSGridView
        Me.tb_coduva = New NTSGridColumn
        Me.xx_descrizione = New NTSGridColumn
        Me.tb_suptotale = New NTSGridColumn
        Me.tb_supvitata = New NTSGridColumn
        Me.tb_supdoc = New NTSGridColumn
        Me.lbXx_cap = New NTSLabel
        Me.edXx_prov = New NTSLabel
        Me.lbXx_citta = New NTSLabel
        Me.NtsLabel2 = New NTSLabel
        Me.edXx_descr2 = New NTSLabel
        Me.edXx_citta = New NTSLabel
        Me.lbXx_indir = New NTSLabel
        Me.edXx_cap = New NTSLabel
        Me.edXx_descr1 = New NTSLabel
        Me.edXx_indir = New NTSLabel
        Me.lbXx_descr2 = New NTSLabel
        Me.lbXx_descr1 = New NTSLabel
        Me.edAn_conto = New NTSTextBoxNum
        Me.NtsBarManager1 = New NTSBarManager
        Me.tlbMain = New NTSBar
        Me.tlbSalva = New NTSBarButtonItem
        Me.tlbRipristina = New NTSBarButtonItem
        Me.tlbStrumenti = New NTSBarSubItem
        Me.tlbRicalcoloRese = New NTSBarButtonItem
        Me.tlbRecordCancella = New NTSBarButtonItem
        Me.tlbRecordRipristina = New NTSBarButtonItem
        Me.tlbStampa = New NTSBarButtonItem
        Me.tlbStampaVideo = New NTSBarButtonItem
        Me.tlbGuida = New NTSBarButtonItem
        Me.tlbEsci = New NTSBarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pn15Gradi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn15Gradi.SuspendLayout()
        CType(Me.pnBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnBottom.SuspendLayout()
        CType(Me.tsSoci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsSoci.SuspendLayout()
        Me.NtsTabPage2.SuspendLayout()
        Me.flSoci2.SuspendLayout()
        CType(Me.fmRiepVigneti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmRiepVigneti.SuspendLayout()
        CType(Me.edAn_scadreimpianto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_prsez.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_supreimpianto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_suppar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_suptot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmConferimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmConferimenti.SuspendLayout()
        CType(Me.cbAn_assegno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAn_penali.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAn_premi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAn_conftot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAn_fattauto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_codiva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_capsoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_quotaanno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSottoscrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmSottoscrizione.SuspendLayout()
        CType(Me.cbAn_tipcon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAn_tipsup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_perc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_datammissione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_Perc2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_maxsottoscr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_sottoscr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmNote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmNote.SuspendLayout()
        CType(Me.edAn_note1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_note2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_note5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_note3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_note4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsTabPage1.SuspendLayout()
        Me.flSoci1.SuspendLayout()
        CType(Me.fmGenerale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmGenerale.SuspendLayout()
        CType(Me.edAn_datvar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAn_codselez.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_cciaa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPrecedenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPrecedenti.SuspendLayout()
        CType(Me.edAn_parivatitolare2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_parivatitolare1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_codfistitolare2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAn_pivaver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_codfistitolare1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPersonale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPersonale.SuspendLayout()
        CType(Me.edAn_datnasc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_provnasc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_cittanasc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAn_sesso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmRappresentante, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmRappresentante.SuspendLayout()
        CType(Me.edAn_rappresentante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsTabPage3.SuspendLayout()
        CType(Me.NtsPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsPanel4.SuspendLayout()
        CType(Me.grVigneti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvVigneti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.grTerreni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvTerreni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_conto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pn15Gradi
        '
        Me.pn15Gradi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pn15Gradi.Appearance.Options.UseBackColor = True
        Me.pn15Gradi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pn15Gradi.Controls.Add(Me.pnBottom)
        Me.pn15Gradi.Controls.Add(Me.pnTop)
        Me.pn15Gradi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pn15Gradi.Location = New System.Drawing.Point(0, 24)
        Me.pn15Gradi.Name = "pn15Gradi"
        Me.pn15Gradi.Size = New System.Drawing.Size(1039, 525)
        '
        'pnBottom
        '
        Me.pnBottom.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnBottom.Appearance.Options.UseBackColor = True
        Me.pnBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnBottom.Controls.Add(Me.tsSoci)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnBottom.Location = New System.Drawing.Point(0, 189)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(1039, 336)
        '
        'tsSoci
        '
        Me.tsSoci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsSoci.Location = New System.Drawing.Point(0, 0)
        Me.tsSoci.Name = "tsSoci"
        Me.tsSoci.SelectedTabPage = Me.NtsTabPage2
        Me.tsSoci.Size = New System.Drawing.Size(1039, 336)
        Me.tsSoci.TabIndex = 0
        Me.tsSoci.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.NtsTabPage1, Me.NtsTabPage2, Me.NtsTabPage3})
        '
        'NtsTabPage2
        '
        Me.NtsTabPage2.AllowDrop = True
        Me.NtsTabPage2.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.NtsTabPage2.Appearance.Header.Options.UseFont = True
        Me.NtsTabPage2.Controls.Add(Me.flSoci2)
        Me.NtsTabPage2.Enable = True
        Me.NtsTabPage2.Name = "NtsTabPage2"
        Me.NtsTabPage2.Size = New System.Drawing.Size(1037, 308)
        Me.NtsTabPage2.Text = "&2 - Personale"
        '
        'flSoci2
        '
        Me.flSoci2.AllowDrop = True
        Me.flSoci2.AutoScroll = True
        Me.flSoci2.Controls.Add(Me.fmRiepVigneti)
        Me.flSoci2.Controls.Add(Me.fmConferimenti)
        Me.flSoci2.Controls.Add(Me.fmSottoscrizione)
        Me.flSoci2.Controls.Add(Me.fmNote)
        Me.flSoci2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flSoci2.Location = New System.Drawing.Point(0, 0)
        Me.flSoci2.Name = "flSoci2"
        Me.flSoci2.Size = New System.Drawing.Size(1037, 308)
        Me.flSoci2.TabIndex = 651
        '
        'fmRiepVigneti
        '
        Me.fmRiepVigneti.AllowDrop = True
        Me.fmRiepVigneti.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmRiepVigneti.Appearance.Options.UseBackColor = True
        Me.fmRiepVigneti.Controls.Add(Me.lbAn_suptot)
        Me.fmRiepVigneti.Controls.Add(Me.edAn_scadreimpianto)
        Me.fmRiepVigneti.Controls.Add(Me.lbAn_suppar)
        Me.fmRiepVigneti.Controls.Add(Me.edAn_prsez)
        Me.fmRiepVigneti.Controls.Add(Me.lbAn_prsez)
        Me.fmRiepVigneti.Controls.Add(Me.edAn_supreimpianto)
        Me.fmRiepVigneti.Controls.Add(Me.lbAn_supreimpianto)
        Me.fmRiepVigneti.Controls.Add(Me.edAn_suppar)
        Me.fmRiepVigneti.Controls.Add(Me.lnAn_scadreimpianto)
        Me.fmRiepVigneti.Controls.Add(Me.edAn_suptot)
        Me.fmRiepVigneti.Location = New System.Drawing.Point(4, 4)
        Me.fmRiepVigneti.Margin = New System.Windows.Forms.Padding(4)
        Me.fmRiepVigneti.Name = "fmRiepVigneti"
        Me.fmRiepVigneti.Size = New System.Drawing.Size(456, 248)
        Me.fmRiepVigneti.Text = "RIEPILOGO VIGNETI"
        Me.fmRiepVigneti.Tile = True
        Me.fmRiepVigneti.TileIndex = 0
        '
        'lbAn_suptot
        '
        Me.lbAn_suptot.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_suptot.Location = New System.Drawing.Point(4, 24)
        Me.lbAn_suptot.Name = "lbAn_suptot"
        Me.lbAn_suptot.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NoDraw
        Me.lbAn_suptot.Size = New System.Drawing.Size(184, 20)
        Me.lbAn_suptot.Text = "Superficie totale"
        Me.lbAn_suptot.UseMnemonic = False
        '
        'edAn_scadreimpianto
        '
        Me.edAn_scadreimpianto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_scadreimpianto.EditValue = "01/01/1900"
        Me.edAn_scadreimpianto.Location = New System.Drawing.Point(200, 120)
        Me.edAn_scadreimpianto.Name = "edAn_scadreimpianto"
        Me.edAn_scadreimpianto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_scadreimpianto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_scadreimpianto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_scadreimpianto.Properties.MaxLength = 65536
        Me.edAn_scadreimpianto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_scadreimpianto.Size = New System.Drawing.Size(212, 20)
        '
        'lbAn_suppar
        '
        Me.lbAn_suppar.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_suppar.Location = New System.Drawing.Point(4, 48)
        Me.lbAn_suppar.Name = "lbAn_suppar"
        Me.lbAn_suppar.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NoDraw
        Me.lbAn_suppar.Size = New System.Drawing.Size(184, 20)
        Me.lbAn_suppar.Text = "Superficie destinata a coltura"
        Me.lbAn_suppar.UseMnemonic = False
        '
        'edAn_prsez
        '
        Me.edAn_prsez.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_prsez.EditValue = ""
        Me.edAn_prsez.Location = New System.Drawing.Point(200, 72)
        Me.edAn_prsez.Name = "edAn_prsez"
        Me.edAn_prsez.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_prsez.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_prsez.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_prsez.Properties.MaxLength = 65536
        Me.edAn_prsez.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_prsez.Size = New System.Drawing.Size(212, 20)
        '
        'lbAn_prsez
        '
        Me.lbAn_prsez.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_prsez.Location = New System.Drawing.Point(4, 72)
        Me.lbAn_prsez.Name = "lbAn_prsez"
        Me.lbAn_prsez.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NoDraw
        Me.lbAn_prsez.Size = New System.Drawing.Size(184, 20)
        Me.lbAn_prsez.Text = "Progressivo sezione"
        Me.lbAn_prsez.UseMnemonic = False
        '
        'edAn_supreimpianto
        '
        Me.edAn_supreimpianto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_supreimpianto.EditValue = "0"
        Me.edAn_supreimpianto.Location = New System.Drawing.Point(200, 96)
        Me.edAn_supreimpianto.Name = "edAn_supreimpianto"
        Me.edAn_supreimpianto.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAn_supreimpianto.Properties.Appearance.Options.UseBackColor = True
        Me.edAn_supreimpianto.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_supreimpianto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAn_supreimpianto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_supreimpianto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_supreimpianto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_supreimpianto.Properties.MaxLength = 65536
        Me.edAn_supreimpianto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_supreimpianto.Size = New System.Drawing.Size(212, 20)
        '
        'lbAn_supreimpianto
        '
        Me.lbAn_supreimpianto.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_supreimpianto.Location = New System.Drawing.Point(4, 96)
        Me.lbAn_supreimpianto.Name = "lbAn_supreimpianto"
        Me.lbAn_supreimpianto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NoDraw
        Me.lbAn_supreimpianto.Size = New System.Drawing.Size(184, 20)
        Me.lbAn_supreimpianto.Text = "Diritti di reimpianto a disposizione"
        Me.lbAn_supreimpianto.UseMnemonic = False
        '
        'edAn_suppar
        '
        Me.edAn_suppar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edAn_suppar.EditValue = "0"
        Me.edAn_suppar.Location = New System.Drawing.Point(200, 48)
        Me.edAn_suppar.Name = "edAn_suppar"
        Me.edAn_suppar.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAn_suppar.Properties.Appearance.Options.UseBackColor = True
        Me.edAn_suppar.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_suppar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAn_suppar.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_suppar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_suppar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_suppar.Properties.MaxLength = 65536
        Me.edAn_suppar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_suppar.Size = New System.Drawing.Size(212, 20)
        '
        'lnAn_scadreimpianto
        '
        Me.lnAn_scadreimpianto.BackColor = System.Drawing.Color.Transparent
        Me.lnAn_scadreimpianto.Location = New System.Drawing.Point(4, 120)
        Me.lnAn_scadreimpianto.Name = "lnAn_scadreimpianto"
        Me.lnAn_scadreimpianto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NoDraw
        Me.lnAn_scadreimpianto.Size = New System.Drawing.Size(184, 20)
        Me.lnAn_scadreimpianto.Text = "Scadenza diritti"
        Me.lnAn_scadreimpianto.UseMnemonic = False
        '
        'edAn_suptot
        '
        Me.edAn_suptot.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_suptot.EditValue = "0"
        Me.edAn_suptot.Location = New System.Drawing.Point(200, 24)
        Me.edAn_suptot.Name = "edAn_suptot"
        Me.edAn_suptot.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAn_suptot.Properties.Appearance.Options.UseBackColor = True
        Me.edAn_suptot.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_suptot.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAn_suptot.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_suptot.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_suptot.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_suptot.Properties.MaxLength = 65536
        Me.edAn_suptot.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_suptot.Size = New System.Drawing.Size(212, 20)
        '
        'fmConferimenti
        '
        Me.fmConferimenti.AllowDrop = True
        Me.fmConferimenti.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmConferimenti.Appearance.Options.UseBackColor = True
        Me.fmConferimenti.Controls.Add(Me.lbAn_assegno)
        Me.fmConferimenti.Controls.Add(Me.cbAn_assegno)
        Me.fmConferimenti.Controls.Add(Me.cbAn_penali)
        Me.fmConferimenti.Controls.Add(Me.cbAn_premi)
        Me.fmConferimenti.Controls.Add(Me.cbAn_conftot)
        Me.fmConferimenti.Controls.Add(Me.lbAn_penali)
        Me.fmConferimenti.Controls.Add(Me.lbAn_premi)
        Me.fmConferimenti.Controls.Add(Me.lbAn_conftot)
        Me.fmConferimenti.Controls.Add(Me.cbAn_fattauto)
        Me.fmConferimenti.Controls.Add(Me.lbXx_codiva)
        Me.fmConferimenti.Controls.Add(Me.edAn_codiva)
        Me.fmConferimenti.Controls.Add(Me.edAn_capsoc)
        Me.fmConferimenti.Controls.Add(Me.edAn_quotaanno)
        Me.fmConferimenti.Controls.Add(Me.lbAn_capsoc)
        Me.fmConferimenti.Controls.Add(Me.lbAn_quotaanno)
        Me.fmConferimenti.Controls.Add(Me.lbAn_codiva)
        Me.fmConferimenti.Controls.Add(Me.lbAn_fattauto)
        Me.fmConferimenti.Location = New System.Drawing.Point(468, 4)
        Me.fmConferimenti.Margin = New System.Windows.Forms.Padding(4)
        Me.fmConferimenti.Name = "fmConferimenti"
        Me.fmConferimenti.Size = New System.Drawing.Size(456, 248)
        Me.fmConferimenti.Text = "CONFERIMENTI"
        Me.fmConferimenti.Tile = True
        Me.fmConferimenti.TileIndex = 1
        '
        'lbAn_assegno
        '
        Me.lbAn_assegno.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_assegno.Location = New System.Drawing.Point(4, 120)
        Me.lbAn_assegno.Name = "lbAn_assegno"
        Me.lbAn_assegno.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NoDraw
        Me.lbAn_assegno.Size = New System.Drawing.Size(132, 20)
        Me.lbAn_assegno.Text = "Stampa assegno"
        Me.lbAn_assegno.UseMnemonic = False
        '
        'cbAn_assegno
        '
        Me.cbAn_assegno.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbAn_assegno.Location = New System.Drawing.Point(140, 120)
        Me.cbAn_assegno.Name = "cbAn_assegno"
        Me.cbAn_assegno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAn_assegno.Properties.DropDownRows = 30
        Me.cbAn_assegno.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAn_assegno.Size = New System.Drawing.Size(244, 20)
        '
        'cbAn_penali
        '
        Me.cbAn_penali.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbAn_penali.Location = New System.Drawing.Point(140, 192)
        Me.cbAn_penali.Name = "cbAn_penali"
        Me.cbAn_penali.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAn_penali.Properties.DropDownRows = 30
        Me.cbAn_penali.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAn_penali.Size = New System.Drawing.Size(244, 20)
        '
        'cbAn_premi
        '
        Me.cbAn_premi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbAn_premi.Location = New System.Drawing.Point(140, 168)
        Me.cbAn_premi.Name = "cbAn_premi"
        Me.cbAn_premi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAn_premi.Properties.DropDownRows = 30
        Me.cbAn_premi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAn_premi.Size = New System.Drawing.Size(244, 20)
        '
        'cbAn_conftot
        '
        Me.cbAn_conftot.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbAn_conftot.Location = New System.Drawing.Point(140, 144)
        Me.cbAn_conftot.Name = "cbAn_conftot"
        Me.cbAn_conftot.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAn_conftot.Properties.DropDownRows = 30
        Me.cbAn_conftot.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAn_conftot.Size = New System.Drawing.Size(244, 20)
        '
        'lbAn_penali
        '
        Me.lbAn_penali.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_penali.Location = New System.Drawing.Point(4, 192)
        Me.lbAn_penali.Name = "lbAn_penali"
        Me.lbAn_penali.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NoDraw
        Me.lbAn_penali.Size = New System.Drawing.Size(132, 20)
        Me.lbAn_penali.Text = "Calcola penali"
        Me.lbAn_penali.UseMnemonic = False
        '
        'lbAn_premi
        '
        Me.lbAn_premi.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_premi.Location = New System.Drawing.Point(4, 168)
        Me.lbAn_premi.Name = "lbAn_premi"
        Me.lbAn_premi.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NoDraw
        Me.lbAn_premi.Size = New System.Drawing.Size(132, 20)
        Me.lbAn_premi.Text = "Calcola premi"
        Me.lbAn_premi.UseMnemonic = False
        '
        'lbAn_conftot
        '
        Me.lbAn_conftot.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_conftot.Location = New System.Drawing.Point(4, 144)
        Me.lbAn_conftot.Name = "lbAn_conftot"
        Me.lbAn_conftot.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NoDraw
        Me.lbAn_conftot.Size = New System.Drawing.Size(132, 20)
        Me.lbAn_conftot.Text = "Conferimento totale"
        Me.lbAn_conftot.UseMnemonic = False
        '
        'cbAn_fattauto
        '
        Me.cbAn_fattauto.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbAn_fattauto.Location = New System.Drawing.Point(140, 96)
        Me.cbAn_fattauto.Name = "cbAn_fattauto"
        Me.cbAn_fattauto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAn_fattauto.Properties.DropDownRows = 30
        Me.cbAn_fattauto.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAn_fattauto.Size = New System.Drawing.Size(244, 20)
        '
        'lbXx_codiva
        '
        Me.lbXx_codiva.AutoEllipsis = True
        Me.lbXx_codiva.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_codiva.Location = New System.Drawing.Point(212, 72)
        Me.lbXx_codiva.Name = "lbXx_codiva"
        Me.lbXx_codiva.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NTSDefault
        Me.lbXx_codiva.Size = New System.Drawing.Size(172, 20)
        Me.lbXx_codiva.Text = "lbXx_codiva"
        Me.lbXx_codiva.UseMnemonic = False
        '
        'edAn_codiva
        '
        Me.edAn_codiva.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_codiva.EditValue = "0"
        Me.edAn_codiva.Location = New System.Drawing.Point(140, 72)
        Me.edAn_codiva.Name = "edAn_codiva"
        Me.edAn_codiva.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_codiva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAn_codiva.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_codiva.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_codiva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_codiva.Properties.MaxLength = 65536
        Me.edAn_codiva.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_codiva.Size = New System.Drawing.Size(68, 20)
        '
        'edAn_capsoc
        '
        Me.edAn_capsoc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_capsoc.EditValue = "0"
        Me.edAn_capsoc.Location = New System.Drawing.Point(140, 24)
        Me.edAn_capsoc.Name = "edAn_capsoc"
        Me.edAn_capsoc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAn_capsoc.Properties.Appearance.Options.UseBackColor = True
        Me.edAn_capsoc.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_capsoc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAn_capsoc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_capsoc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_capsoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_capsoc.Properties.MaxLength = 65536
        Me.edAn_capsoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_capsoc.Size = New System.Drawing.Size(244, 20)
        '
        'edAn_quotaanno
        '
        Me.edAn_quotaanno.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_quotaanno.EditValue = "0"
        Me.edAn_quotaanno.Location = New System.Drawing.Point(140, 48)
        Me.edAn_quotaanno.Name = "edAn_quotaanno"
        Me.edAn_quotaanno.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAn_quotaanno.Properties.Appearance.Options.UseBackColor = True
        Me.edAn_quotaanno.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_quotaanno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAn_quotaanno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_quotaanno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_quotaanno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_quotaanno.Properties.MaxLength = 65536
        Me.edAn_quotaanno.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_quotaanno.Size = New System.Drawing.Size(244, 20)
        '
        'lbAn_capsoc
        '
        Me.lbAn_capsoc.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_capsoc.Location = New System.Drawing.Point(4, 24)
        Me.lbAn_capsoc.Name = "lbAn_capsoc"
        Me.lbAn_capsoc.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NoDraw
        Me.lbAn_capsoc.Size = New System.Drawing.Size(132, 20)
        Me.lbAn_capsoc.Text = "Capitale soc. (storico)"
        Me.lbAn_capsoc.UseMnemonic = False
        '
        'lbAn_quotaanno
        '
        Me.lbAn_quotaanno.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_quotaanno.Location = New System.Drawing.Point(4, 48)
        Me.lbAn_quotaanno.Name = "lbAn_quotaanno"
        Me.lbAn_quotaanno.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NoDraw
        Me.lbAn_quotaanno.Size = New System.Drawing.Size(132, 20)
        Me.lbAn_quotaanno.Text = "Quota anno"
        Me.lbAn_quotaanno.UseMnemonic = False
        '
        'lbAn_codiva
        '
        Me.lbAn_codiva.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_codiva.Location = New System.Drawing.Point(4, 72)
        Me.lbAn_codiva.Name = "lbAn_codiva"
        Me.lbAn_codiva.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NoDraw
        Me.lbAn_codiva.Size = New System.Drawing.Size(132, 20)
        Me.lbAn_codiva.Text = "Codice IVA"
        Me.lbAn_codiva.UseMnemonic = False
        '
        'lbAn_fattauto
        '
        Me.lbAn_fattauto.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_fattauto.Location = New System.Drawing.Point(4, 96)
        Me.lbAn_fattauto.Name = "lbAn_fattauto"
        Me.lbAn_fattauto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NoDraw
        Me.lbAn_fattauto.Size = New System.Drawing.Size(132, 20)
        Me.lbAn_fattauto.Text = "Tipo documento"
        Me.lbAn_fattauto.UseMnemonic = False
        '
        'fmSottoscrizione
        '
        Me.fmSottoscrizione.AllowDrop = True
        Me.fmSottoscrizione.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmSottoscrizione.Appearance.Options.UseBackColor = True
        Me.fmSottoscrizione.Controls.Add(Me.cbAn_tipcon)
        Me.fmSottoscrizione.Controls.Add(Me.cbAn_tipsup)
        Me.fmSottoscrizione.Controls.Add(Me.edAn_perc1)
        Me.fmSottoscrizione.Controls.Add(Me.edAn_datammissione)
        Me.fmSottoscrizione.Controls.Add(Me.edAn_Perc2)
        Me.fmSottoscrizione.Controls.Add(Me.edAn_maxsottoscr)
        Me.fmSottoscrizione.Controls.Add(Me.edAn_sottoscr)
        Me.fmSottoscrizione.Controls.Add(Me.lbAn_perc2)
        Me.fmSottoscrizione.Controls.Add(Me.lbAn_perc1)
        Me.fmSottoscrizione.Controls.Add(Me.lbAn_tipsup)
        Me.fmSottoscrizione.Controls.Add(Me.lbAn_tipcon)
        Me.fmSottoscrizione.Controls.Add(Me.lbAn_datammissione)
        Me.fmSottoscrizione.Controls.Add(Me.lbAn_maxsottoscr)
        Me.fmSottoscrizione.Controls.Add(Me.lbAn_sottoscr)
        Me.fmSottoscrizione.Location = New System.Drawing.Point(4, 260)
        Me.fmSottoscrizione.Margin = New System.Windows.Forms.Padding(4)
        Me.fmSottoscrizione.Name = "fmSottoscrizione"
        Me.fmSottoscrizione.Size = New System.Drawing.Size(456, 248)
        Me.fmSottoscrizione.Text = "SOTTOSCRIZIONE"
        Me.fmSottoscrizione.Tile = True
        Me.fmSottoscrizione.TileIndex = 2
        '
        'cbAn_tipcon
        '
        Me.cbAn_tipcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbAn_tipcon.Location = New System.Drawing.Point(180, 96)
        Me.cbAn_tipcon.Name = "cbAn_tipcon"
        Me.cbAn_tipcon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAn_tipcon.Properties.DropDownRows = 30
        Me.cbAn_tipcon.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAn_tipcon.Size = New System.Drawing.Size(232, 20)
        '
        'cbAn_tipsup
        '
        Me.cbAn_tipsup.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbAn_tipsup.Location = New System.Drawing.Point(180, 120)
        Me.cbAn_tipsup.Name = "cbAn_tipsup"
        Me.cbAn_tipsup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAn_tipsup.Properties.DropDownRows = 30
        Me.cbAn_tipsup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAn_tipsup.Size = New System.Drawing.Size(232, 20)
        '
        'edAn_perc1
        '
        Me.edAn_perc1.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_perc1.EditValue = "0"
        Me.edAn_perc1.Location = New System.Drawing.Point(180, 144)
        Me.edAn_perc1.Name = "edAn_perc1"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
#End Region
End Class
