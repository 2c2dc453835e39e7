Partial Public Class FRM15ACTL
    Inherits FRM__CHIL

    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15ACTL))
        Me.lbRegistroKerosene.NTSBordeStyle = NTSLabel.NTSBorderStyle.Etched
        Me.lbRegistroKerosene.Size = New System.Drawing.Size(264, 20)
        Me.lbRegistroKerosene.Text = "Registro kerosene: progressivo"
        Me.lbRegistroKerosene.UseMnemonic = False
        Me.lbRegistroGasolioAgricolo.BackColor = System.Drawing.Color.Transparent
        Me.lbRegistroGasolioAgricolo.Location = New System.Drawing.Point(4, 100)
        Me.lbRegistroGasolioAgricolo.Name = "lbRegistroGasolioAgricolo"
        Me.lbRegistroGasolioAgricolo.NTSBordeStyle = NTSLabel.NTSBorderStyle.Etched
        Me.lbRegistroGasolioAgricolo.Size = New System.Drawing.Size(264, 20)
        Me.lbRegistroGasolioAgricolo.Text = "Registro gasolio agricolo: progressivo"
        Me.lbRegistroGasolioAgricolo.UseMnemonic = False
        Me.lbRegistroGasolioAuto.BackColor = System.Drawing.Color.Transparent
        Me.lbRegistroGasolioAuto.Location = New System.Drawing.Point(4, 4)
        Me.lbRegistroGasolioAuto.Name = "lbRegistroGasolioAuto"
        Me.lbRegistroGasolioAuto.NTSBordeStyle = NTSLabel.NTSBorderStyle.Etched
        Me.lbRegistroGasolioAuto.Size = New System.Drawing.Size(264, 20)
        Me.lbRegistroGasolioAuto.Text = "Registro gasolio autotrazione: progressivo"
        Me.lbRegistroGasolioAuto.UseMnemonic = False
        Me.ckAggiornaProgressivi.Location = New System.Drawing.Point(704, 4)
        Me.ckAggiornaProgressivi.Name = "ckAggiornaProgressivi"
        Me.ckAggiornaProgressivi.NTSBordeStyle = NTSCheckBox.NTSBorderStyle.Etched
        Me.ckAggiornaProgressivi.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckAggiornaProgressivi.Properties.Appearance.Options.UseBackColor = True
        Me.ckAggiornaProgressivi.Properties.Appearance.Options.UseTextOptions = True
        Me.ckAggiornaProgressivi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ckAggiornaProgressivi.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ckAggiornaProgressivi.Properties.AutoHeight = False
        Me.ckAggiornaProgressivi.Properties.Caption = "Aggiorna progressivi"
        Me.ckAggiornaProgressivi.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckAggiornaProgressivi.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckAggiornaProgressivi.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckAggiornaProgressivi.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckAggiornaProgressivi.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckAggiornaProgressivi.Size = New System.Drawing.Size(184, 20)
        Me.lboxOperazioni.Appearance.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lboxOperazioni.Appearance.Options.UseFont = True
        Me.lboxOperazioni.Cursor = System.Windows.Forms.Cursors.Default
        Me.lboxOperazioni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lboxOperazioni.ItemHeight = 14
        Me.lboxOperazioni.Location = New System.Drawing.Point(0, 132)
        Me.lboxOperazioni.Name = "lboxOperazioni"
        Me.lboxOperazioni.Size = New System.Drawing.Size(983, 303)
        Me.lboxOperazioni.TabIndex = 593
        Me.lbStatus.BackColor = System.Drawing.Color.Transparent
        Me.lbStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbStatus.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbStatus.Location = New System.Drawing.Point(0, 463)
        Me.lbStatus.Name = "lbStatus"
        Me.lbStatus.Size = New System.Drawing.Size(985, 20)
        Me.lbStatus.Text = "Pronto."
        Me.lbStatus.UseMnemonic = False
        Me.NtsPanel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.NtsPanel1.Controls.Add(Me.tcAccise)
        Me.NtsPanel1.Controls.Add(Me.lbStatus)
        Me.NtsPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NtsPanel1.Location = New System.Drawing.Point(0, 28)
        Me.NtsPanel1.Name = "NtsPanel1"
        Me.NtsPanel1.Size = New System.Drawing.Size(985, 483)
        Me.tcAccise.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcAccise.Location = New System.Drawing.Point(0, 0)
        Me.tcAccise.Name = "tcAccise"
        Me.tcAccise.SelectedTabPage = Me.tpEDAS
        Me.tcAccise.Size = New System.Drawing.Size(985, 463)
        Me.tcAccise.TabIndex = 18
        Me.tcAccise.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tpGeneraFile, Me.tpStampaRegistro, Me.tpEDAS})
        Me.tpEDAS.AllowDrop = True
        Me.tpEDAS.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tpEDAS.Appearance.Header.Options.UseFont = True
        Me.tpEDAS.Controls.Add(Me.flEDAS)
        Me.tpEDAS.Enable = True
        Me.tpEDAS.Name = "tpEDAS"
        Me.tpEDAS.Size = New System.Drawing.Size(983, 435)
        Me.tpEDAS.Text = "Emissione e-DAS"
        Me.flEDAS.AllowDrop = True
        Me.flEDAS.AutoScroll = True
        Me.flEDAS.Controls.Add(Me.fmDocumento)
        Me.flEDAS.Controls.Add(Me.fmTestataDoc)
        Me.flEDAS.Controls.Add(Me.fmRigheDoc)
        Me.flEDAS.Controls.Add(Me.fmDatiEDAS)
        Me.flEDAS.Controls.Add(Me.fmVersamento)
        Me.flEDAS.Controls.Add(Me.fmTrasporto)
        Me.flEDAS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flEDAS.Location = New System.Drawing.Point(0, 0)
        Me.flEDAS.Name = "flEDAS"
        Me.flEDAS.Size = New System.Drawing.Size(983, 435)
        Me.flEDAS.TabIndex = 0
        Me.fmDocumento.AllowDrop = True
        Me.fmDocumento.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmDocumento.Appearance.Options.UseBackColor = True
        Me.fmDocumento.Controls.Add(Me.cbTipoDoc)
        Me.fmDocumento.Controls.Add(Me.edAnnoDoc)
        Me.fmDocumento.Controls.Add(Me.edNumDoc)
        Me.fmDocumento.Controls.Add(Me.edSerieDoc)
        Me.fmDocumento.Location = New System.Drawing.Point(4, 4)
        Me.fmDocumento.Margin = New System.Windows.Forms.Padding(4)
        Me.fmDocumento.Name = "fmDocumento"
        Me.fmDocumento.Size = New System.Drawing.Size(224, 120)
        Me.fmDocumento.Text = "DOCUMENTO / ANNO / SERIE / NUMERO"
        Me.fmDocumento.Tile = True
        Me.fmDocumento.TileIndex = 0
        Me.cbTipoDoc.Location = New System.Drawing.Point(4, 24)
        Me.cbTipoDoc.Name = "cbTipoDoc"
        Me.cbTipoDoc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cbTipoDoc.Properties.Appearance.Options.UseBackColor = True
        Me.cbTipoDoc.Properties.AutoHeight = False
        Me.cbTipoDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTipoDoc.Properties.DropDownRows = 30
        Me.cbTipoDoc.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbTipoDoc.Size = New System.Drawing.Size(216, 20)
        Me.edAnnoDoc.EditValue = "2008"
        Me.edAnnoDoc.Location = New System.Drawing.Point(4, 48)
        Me.edAnnoDoc.Name = "edAnnoDoc"
        Me.edAnnoDoc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAnnoDoc.Properties.Appearance.Options.UseBackColor = True
        Me.edAnnoDoc.Properties.Appearance.Options.UseTextOptions = True
        Me.edAnnoDoc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAnnoDoc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAnnoDoc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAnnoDoc.Properties.AutoHeight = False
        Me.edAnnoDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAnnoDoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAnnoDoc.Size = New System.Drawing.Size(56, 20)
        Me.edNumDoc.EditValue = "0"
        Me.edNumDoc.Location = New System.Drawing.Point(116, 48)
        Me.edNumDoc.Name = "edNumDoc"
        Me.edNumDoc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNumDoc.Properties.Appearance.Options.UseBackColor = True
        Me.edNumDoc.Properties.Appearance.Options.UseTextOptions = True
        Me.edNumDoc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNumDoc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edNumDoc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edNumDoc.Properties.AutoHeight = False
        Me.edNumDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNumDoc.Properties.MaxLength = 65536
        Me.edNumDoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNumDoc.Size = New System.Drawing.Size(104, 20)
        Me.edSerieDoc.EditValue = " "
        Me.edSerieDoc.Location = New System.Drawing.Point(64, 48)
        Me.edSerieDoc.Name = "edSerieDoc"
        Me.edSerieDoc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerieDoc.Properties.Appearance.Options.UseBackColor = True
        Me.edSerieDoc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSerieDoc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSerieDoc.Properties.AutoHeight = False
        Me.edSerieDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerieDoc.Properties.MaxLength = 65536
        Me.edSerieDoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerieDoc.Size = New System.Drawing.Size(48, 20)
        Me.fmTestataDoc.AllowDrop = True
        Me.fmTestataDoc.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmTestataDoc.Appearance.Options.UseBackColor = True
        Me.fmTestataDoc.Controls.Add(Me.edUfficioDestinazione)
        Me.fmTestataDoc.Controls.Add(Me.NtsLabel11)
        Me.fmTestataDoc.Controls.Add(Me.cbTipoDestinazione)
        Me.fmTestataDoc.Controls.Add(Me.NtsLabel10)
        Me.fmTestataDoc.Controls.Add(Me.edEt_vettor)
        Me.fmTestataDoc.Controls.Add(Me.lbEt_vettor)
        Me.fmTestataDoc.Controls.Add(Me.lbXx_vettor)
        Me.fmTestataDoc.Controls.Add(Me.lbXx_coddest)
        Me.fmTestataDoc.Controls.Add(Me.lbEt_coddest)
        Me.fmTestataDoc.Controls.Add(Me.edEt_coddest)
        Me.fmTestataDoc.Controls.Add(Me.edEt_oriniz)
        Me.fmTestataDoc.Controls.Add(Me.edEt_dtiniz)
        Me.fmTestataDoc.Controls.Add(Me.lbEt_dtiniz)
        Me.fmTestataDoc.Controls.Add(Me.lbXx_conto)
        Me.fmTestataDoc.Controls.Add(Me.lbet_datdoc)
        Me.fmTestataDoc.Controls.Add(Me.edEt_conto)
        Me.fmTestataDoc.Controls.Add(Me.edet_datdoc)
        Me.fmTestataDoc.Controls.Add(Me.lbEt_conto)
        Me.fmTestataDoc.Location = New System.Drawing.Point(236, 4)
        Me.fmTestataDoc.Margin = New System.Windows.Forms.Padding(4)
        Me.fmTestataDoc.Name = "fmTestataDoc"
        Me.fmTestataDoc.Size = New System.Drawing.Size(456, 248)
        Me.fmTestataDoc.Text = "DOCUMENTO"
        Me.fmTestataDoc.Tile = True
        Me.fmTestataDoc.TileIndex = 1
        Me.edUfficioDestinazione.EditValue = ""
        Me.edUfficioDestinazione.Location = New System.Drawing.Point(124, 168)
        Me.edUfficioDestinazione.Name = "edUfficioDestinazione"
        Me.edUfficioDestinazione.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edUfficioDestinazione.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edUfficioDestinazione.Properties.AutoHeight = False
        Me.edUfficioDestinazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edUfficioDestinazione.Properties.MaxLength = 65536
        Me.edUfficioDestinazione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edUfficioDestinazione.Size = New System.Drawing.Size(196, 20)
        Me.NtsLabel11.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel11.Location = New System.Drawing.Point(4, 168)
        Me.NtsLabel11.Name = "NtsLabel11"
        Me.NtsLabel11.NTSBordeStyle = NTSLabel.NTSBorderStyle.Etched
        Me.NtsLabel11.Size = New System.Drawing.Size(116, 20)
        Me.NtsLabel11.Text = "Ufficio destinazione"
        Me.NtsLabel11.UseMnemonic = False
        Me.cbTipoDestinazione.EditValue = "NtsComboBox1"
        Me.cbTipoDestinazione.Location = New System.Drawing.Point(124, 144)
        Me.cbTipoDestinazione.Name = "cbTipoDestinazione"
        Me.cbTipoDestinazione.Properties.AutoHeight = False
        Me.cbTipoDestinazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTipoDestinazione.Properties.DropDownRows = 30
        Me.cbTipoDestinazione.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbTipoDestinazione.Size = New System.Drawing.Size(196, 20)
        Me.NtsLabel10.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel10.Location = New System.Drawing.Point(4, 144)
        Me.NtsLabel10.Name = "NtsLabel10"
        Me.NtsLabel10.NTSBordeStyle = NTSLabel.NTSBorderStyle.Etched
        Me.NtsLabel10.Size = New System.Drawing.Size(116, 20)
        Me.NtsLabel10.Text = "Tipo destinazione"
        Me.NtsLabel10.UseMnemonic = False
        Me.edEt_vettor.EditValue = "0"
        Me.edEt_vettor.Location = New System.Drawing.Point(124, 120)
        Me.edEt_vettor.Name = "edEt_vettor"
        Me.edEt_vettor.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edEt_vettor.Properties.Appearance.Options.UseBackColor = True
        Me.edEt_vettor.Properties.Appearance.Options.UseTextOptions = True
        Me.edEt_vettor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEt_vettor.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_vettor.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_vettor.Properties.AutoHeight = False
        Me.edEt_vettor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_vettor.Properties.MaxLength = 65536
        Me.edEt_vettor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_vettor.Size = New System.Drawing.Size(84, 20)
        Me.lbEt_vettor.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_vettor.Location = New System.Drawing.Point(4, 120)
        Me.lbEt_vettor.Name = "lbEt_vettor"
        Me.lbEt_vettor.NTSBordeStyle = NTSLabel.NTSBorderStyle.Etched
        Me.lbEt_vettor.Size = New System.Drawing.Size(116, 20)
        Me.lbEt_vettor.Text = "Vettore"
        Me.lbEt_vettor.UseMnemonic = False
        Me.lbXx_vettor.AutoEllipsis = True
        Me.lbXx_vettor.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_vettor.Location = New System.Drawing.Point(212, 120)
        Me.lbXx_vettor.Name = "lbXx_vettor"
        Me.lbXx_vettor.NTSBordeStyle = NTSLabel.NTSBorderStyle.MonetaryBox
        Me.lbXx_vettor.Size = New System.Drawing.Size(236, 20)
        Me.lbXx_vettor.UseMnemonic = False
        Me.lbXx_coddest.AutoEllipsis = True
        Me.lbXx_coddest.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_coddest.Location = New System.Drawing.Point(212, 72)
        Me.lbXx_coddest.Name = "lbXx_coddest"
        Me.lbXx_coddest.NTSBordeStyle = NTSLabel.NTSBorderStyle.MonetaryBox
        Me.lbXx_coddest.Size = New System.Drawing.Size(240, 20)
        Me.lbXx_coddest.UseMnemonic = False
        Me.lbEt_coddest.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_coddest.Location = New System.Drawing.Point(4, 72)
        Me.lbEt_coddest.Name = "lbEt_coddest"
        Me.lbEt_coddest.NTSBordeStyle = NTSLabel.NTSBorderStyle.Etched
        Me.lbEt_coddest.Size = New System.Drawing.Size(116, 20)
        Me.lbEt_coddest.Text = "Destinaz. diversa"
        Me.lbEt_coddest.UseMnemonic = False
        Me.edEt_coddest.EditValue = "0"
        Me.edEt_coddest.Location = New System.Drawing.Point(124, 72)
        Me.edEt_coddest.Name = "edEt_coddest"
        Me.edEt_coddest.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edEt_coddest.Properties.Appearance.Options.UseBackColor = True
        Me.edEt_coddest.Properties.Appearance.Options.UseTextOptions = True
        Me.edEt_coddest.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEt_coddest.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_coddest.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_coddest.Properties.AutoHeight = False
        Me.edEt_coddest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_coddest.Properties.MaxLength = 65536
        Me.edEt_coddest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_coddest.Size = New System.Drawing.Size(84, 20)
        Me.edEt_oriniz.EditValue = "0"
        Me.edEt_oriniz.Location = New System.Drawing.Point(392, 96)
        Me.edEt_oriniz.Name = "edEt_oriniz"
        Me.edEt_oriniz.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edEt_oriniz.Properties.Appearance.Options.UseBackColor = True
        Me.edEt_oriniz.Properties.Appearance.Options.UseTextOptions = True
        Me.edEt_oriniz.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEt_oriniz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_oriniz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_oriniz.Properties.AutoHeight = False
        Me.edEt_oriniz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_oriniz.Properties.MaxLength = 65536
        Me.edEt_oriniz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_oriniz.Size = New System.Drawing.Size(60, 20)
        Me.edEt_dtiniz.EditValue = "01/01/2008"
        Me.edEt_dtiniz.Location = New System.Drawing.Point(288, 96)
        Me.edEt_dtiniz.Name = "edEt_dtiniz"
        Me.edEt_dtiniz.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edEt_dtiniz.Properties.Appearance.Options.UseBackColor = True
        Me.edEt_dtiniz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_dtiniz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_dtiniz.Properties.AutoHeight = False
        Me.edEt_dtiniz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_dtiniz.Properties.MaxLength = 65536
        Me.edEt_dtiniz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_dtiniz.Size = New System.Drawing.Size(100, 20)
        Me.lbEt_dtiniz.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_dtiniz.Location = New System.Drawing.Point(212, 96)
        Me.lbEt_dtiniz.Name = "lbEt_dtiniz"
        Me.lbEt_dtiniz.NTSBordeStyle = NTSLabel.NTSBorderStyle.Etched
        Me.lbEt_dtiniz.Size = New System.Drawing.Size(88, 20)
        Me.lbEt_dtiniz.Text = "Data/ora sp."
        Me.lbEt_dtiniz.UseMnemonic = False
        Me.lbXx_conto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbXx_conto.AutoEllipsis = True
        Me.lbXx_conto.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_conto.Location = New System.Drawing.Point(212, 24)
        Me.lbXx_conto.Name = "lbXx_conto"
        Me.lbXx_conto.NTSBordeStyle = NTSLabel.NTSBorderStyle.MonetaryBox
        Me.lbXx_conto.Size = New System.Drawing.Size(240, 44)
        Me.lbXx_conto.UseMnemonic = False
        Me.lbet_datdoc.BackColor = System.Drawing.Color.Transparent
        Me.lbet_datdoc.Location = New System.Drawing.Point(4, 96)
        Me.lbet_datdoc.Name = "lbet_datdoc"
        Me.lbet_datdoc.NTSBordeStyle = NTSLabel.NTSBorderStyle.Etched
        Me.lbet_datdoc.Size = New System.Drawing.Size(116, 20)
        Me.lbet_datdoc.Text = "Data doc."
        Me.lbet_datdoc.UseMnemonic = False
        Me.edEt_conto.EditValue = "0"
        Me.edEt_conto.Location = New System.Drawing.Point(124, 24)
        Me.edEt_conto.Name = "edEt_conto"
        Me.edEt_conto.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edEt_conto.Properties.Appearance.Options.UseBackColor = True
        Me.edEt_conto.Properties.Appearance.Options.UseTextOptions = True
        Me.edEt_conto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEt_conto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_conto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_conto.Properties.AutoHeight = False
        Me.edEt_conto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_conto.Properties.MaxLength = 65536
        Me.edEt_conto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_conto.Size = New System.Drawing.Size(84, 20)
        Me.edet_datdoc.EditValue = "01/01/2008"
        Me.edet_datdoc.Location = New System.Drawing.Point(124, 96)
        Me.edet_datdoc.Name = "edet_datdoc"
        Me.edet_datdoc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edet_datdoc.Properties.Appearance.Options.UseBackColor = True
        Me.edet_datdoc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edet_datdoc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edet_datdoc.Properties.AutoHeight = False
        Me.edet_datdoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edet_datdoc.Properties.MaxLength = 65536
        Me.edet_datdoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edet_datdoc.Size = New System.Drawing.Size(84, 20)
        Me.lbEt_conto.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_conto.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbEt_conto.Location = New System.Drawing.Point(4, 24)
        Me.lbEt_conto.Name = "lbEt_conto"
        Me.lbEt_conto.NTSBordeStyle = NTSLabel.NTSBorderStyle.Etched
        Me.lbEt_conto.Size = New System.Drawing.Size(116, 20)
        Me.lbEt_conto.Text = "Cliente"
        Me.lbEt_conto.UseMnemonic = False
        Me.fmRigheDoc.AllowDrop = True
        Me.fmRigheDoc.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmRigheDoc.Appearance.Options.UseBackColor = True
        Me.fmRigheDoc.Controls.Add(Me.grRighe)
        Me.fmRigheDoc.Location = New System.Drawing.Point(4, 260)
        Me.fmRigheDoc.Margin = New System.Windows.Forms.Padding(4)
        Me.fmRigheDoc.Name = "fmRigheDoc"
        Me.fmRigheDoc.Size = New System.Drawing.Size(688, 120)
        Me.fmRigheDoc.Text = "ARTICOLI"
        Me.fmRigheDoc.Tile = True
        Me.fmRigheDoc.TileIndex = 2
        Me.grRighe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grRighe.Location = New System.Drawing.Point(2, 23)
        Me.grRighe.MainView = Me.grvRighe
        Me.grRighe.Name = "grRighe"
        Me.grRighe.NTSNoRidimensionamentoUltimaColonna = False
        Me.grRighe.Size = New System.Drawing.Size(684, 95)
        Me.grRighe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvRighe})
        Me.grvRighe.ActiveFilterEnabled = False
        Me.grvRighe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.xx_sel, Me.ec_riga, Me.ec_matric, Me.ec_codart, Me.ec_descr, Me.ec_desint, Me.ec_unmis, Me.ec_colli, Me.ec_ump, Me.ec_quant, Me.ec_preziva, Me.ec_prezvalc, Me.ec_prezzo, Me.ec_scont1, Me.ec_scont2, Me.ec_scont3, Me.ec_scont4, Me.ec_scont5, Me.ec_scont6, Me.ec_scontp, Me.ec_causale, Me.xxo_causale, Me.ec_magaz, Me.xxo_magaz, Me.ec_codagen, Me.xxo_desagen, Me.ec_flprov1val, Me.ec_provv, Me.ec_vprovv, Me.ec_codagen2, Me.xxo_desagen2, Me.ec_flprov2val, Me.ec_provv2, Me.ec_vprovv2, Me.ec_codagen3, Me.xxo_desagen3, Me.ec_flprov3val, Me.ec_provv3, Me.ec_vprovv3, Me.ec_codagen4, Me.xxo_desagen4, Me.ec_flprov4val, Me.ec_provv4, Me.ec_vprovv4, Me.ec_codagen5, Me.xxo_desagen5, Me.ec_flprov5val, Me.ec_provv5, Me.ec_vprovv5, Me.ec_controp, Me.xxo_controp, Me.ec_codiva, Me.xxo_codiva, Me.ec_stasino, Me.ec_codcfam, Me.xxo_codcfam, Me.ec_commeca, Me.xxo_commeca, Me.ec_subcommeca, Me.ec_ivmid, Me.xxo_lottox, Me.ec_codcena, Me.xxo_codcena, Me.ec_note, Me.ec_causale2, Me.xxo_causale2, Me.ec_magaz2, Me.xxo_magaz2, Me.ec_valore, Me.ec_contocontr, Me.xxo_contocon, Me.ec_codclie, Me.xxo_codclie, Me.ec_misura1, Me.ec_misura2, Me.ec_misura3, Me.xxo_codarfo, Me.ec_perqta, Me.ec_flkit, Me.ec_ktriga, Me.ec_umprz, Me.ec_fase, Me.xxo_fase, Me.ec_pmtaskid, Me.xxo_pmtaskid, Me.xxo_pmqtares, Me.xxo_pmqtarim, Me.xxo_pmvalres, Me.xxo_pmvalrim, Me.ec_pmsalcon, Me.xxo_pmqtadisda, Me.xxo_pmvaldisda, Me.xxo_darave, Me.ec_ubicaz, Me.xxo_codtagl, Me.ec_flprznet, Me.ec_codtpro, Me.xxo_codtpro, Me.ec_datini, Me.ec_datfin, Me.ec_ortipo, Me.ec_oranno, Me.ec_orserie, Me.ec_ornum, Me.ec_orriga, Me.ec_salcon, Me.ec_commen, Me.ec_codnomc, Me.ec_massakg, Me.ec_massaum2, Me.ec_valstat, Me.ec_proorig, Me.ec_percvst, Me.ec_prtipo, Me.ec_pranno, Me.ec_prserie, Me.ec_prnum, Me.ec_prriga, Me.ec_cltipo, Me.ec_clanno, Me.ec_clserie, Me.ec_clnum, Me.ec_clriga, Me.ec_nptipo, Me.ec_npanno, Me.ec_npserie, Me.ec_npnum, Me.ec_npriga, Me.ec_npqtadis, Me.ec_npcoldis, Me.ec_npvaldis, Me.ec_npsalcon, Me.ec_nprcoleva, Me.ec_nprquaeva, Me.ec_nprflevas, Me.ec_nprvalore, Me.xxo_vallordo, Me.ec_actipo, Me.ec_acanno, Me.ec_acserie, Me.ec_acnum, Me.ec_accodiva, Me.ec_cctipo, Me.ec_ccanno, Me.ec_ccserie, Me.ec_ccnum, Me.ec_ccriga, Me.xxo_valrigaic, Me.ec_flcom, Me.ec_flelab, Me.ec_valorev, Me.ec_coddivi, Me.xxo_coddivi, Me.ec_cvtipo, Me.ec_cvanno, Me.ec_cvserie, Me.ec_cvnum, Me.ec_cvriga, Me.xxo_codalt, Me.ec_flprzmod, Me.ec_flsc1mod, Me.ec_flsc2mod, Me.ec_flsc3mod, Me.ec_flsc4mod, Me.ec_flsc5mod, Me.ec_flsc6mod, Me.ec_flprov1mod, Me.ec_flprov2mod, Me.ec_flprov3mod, Me.ec_flprov4mod, Me.ec_flprov5mod, Me.ec_codrepr1, Me.ec_codrepr2, Me.ec_codrepr3, Me.ec_codrepr4, Me.ec_codrepr5, Me.ec_codrepr6, Me.ec_codrepr1out, Me.ec_codrepr2out, Me.ec_codrepr3out, Me.ec_codrepr4out, Me.ec_codrepr5out, Me.ec_codrepr6out, Me.ec_tiporiga, Me.ec_scpercdiff, Me.ec_scvaldiff, Me.ec_prov1percdiff, Me.ec_prov1valdiff, Me.ec_prov2percdiff, Me.ec_prov2valdiff, Me.ec_prov3percdiff, Me.ec_prov3valdiff, Me.ec_prov4percdiff, Me.ec_prov4valdiff, Me.ec_prov5percdiff, Me.ec_prov5valdiff, Me.xxo_valoreiva, Me.xxo_percricarico, Me.xxo_percmargine, Me.xxo_marginevalore, Me.ec_commeca2, Me.xxo_commeca2, Me.ec_subcommeca2, Me.ec_ubicaz2, Me.ec_disbas, Me.ec_disbasvers, Me.ec_ciclo, Me.ec_ciclovers, Me.ec_revdis, Me.xxo_prznet, Me.xxo_valorelav, Me.ec_mgainvia, Me.ec_dtvaldb, Me.xxo_art62, Me.ec_scontv, Me.ec_costorel, Me.ec_costoreldt, Me.xex_pesolordo, Me.xex_pesonetto, Me.xex_densita, Me.xex_densita15, Me.xex_temperatura, Me.xex_dimensioni, Me.xex_volume, Me.xex_contatore, Me.xex_marchio, Me.xex_cpa, Me.xex_taric, Me.xex_cadd, Me.xex_uumlogistica, Me.xex_tipoimballaggio, Me.xex_numeroimballaggi, Me.xex_identificativosigilli, Me.xex_infosigilli})
        Me.grvRighe.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvRighe.Enabled = True
        Me.grvRighe.GridControl = Me.grRighe
        Me.grvRighe.Name = "grvRighe"
        Me.grvRighe.OptionsCustomization.AllowRowSizing = True
        Me.grvRighe.OptionsFilter.AllowFilterEditor = False
        Me.grvRighe.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvRighe.OptionsNavigation.UseTabKey = False
        Me.grvRighe.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvRighe.OptionsView.ColumnAutoWidth = False
        Me.grvRighe.OptionsView.EnableAppearanceEvenRow = True
        Me.grvRighe.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvRighe.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvRighe.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvRighe.OptionsView.ShowGroupPanel = False
        Me.xx_sel.AppearanceCell.Options.UseBackColor = True
        Me.xx_sel.AppearanceCell.Options.UseTextOptions = True
        Me.xx_sel.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_sel.Caption = "Sel."
        Me.xx_sel.Enabled = True
        Me.xx_sel.FieldName = "xx_sel"
        Me.xx_sel.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_sel.Name = "xx_sel"
        Me.xx_sel.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_sel.OptionsFilter.AllowFilter = False
        Me.ec_riga.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ec_riga.AppearanceCell.Options.UseBackColor = True
        Me.ec_riga.AppearanceCell.Options.UseTextOptions = True
        Me.ec_riga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_riga.Caption = "Riga"
        Me.ec_riga.Enabled = False
        Me.ec_riga.FieldName = "ec_riga"
        Me.ec_riga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_riga.Name = "ec_riga"
        Me.ec_riga.OptionsColumn.AllowEdit = False
        Me.ec_riga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ec_riga.OptionsColumn.ReadOnly = True
        Me.ec_riga.OptionsFilter.AllowFilter = False
        Me.ec_riga.Visible = True
        Me.ec_riga.VisibleIndex = 0
        Me.ec_riga.Width = 32
        Me.ec_matric.AppearanceCell.Options.UseBackColor = True
        Me.ec_matric.AppearanceCell.Options.UseTextOptions = True
        Me.ec_matric.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_matric.Caption = "Barcode"
        Me.ec_matric.Enabled = True
        Me.ec_matric.FieldName = "ec_matric"
        Me.ec_matric.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_matric.Name = "ec_matric"
        Me.ec_matric.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ec_matric.OptionsFilter.AllowFilter = False
        Me.ec_matric.Width = 73
        Me.ec_codart.AppearanceCell.Options.UseBackColor = True
        Me.ec_codart.AppearanceCell.Options.UseTextOptions = True
        Me.ec_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_codart.Caption = "Cod. Art."
        Me.ec_codart.Enabled = True
        Me.ec_codart.FieldName = "ec_codart"
        Me.ec_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_codart.Name = "ec_codart"
        Me.ec_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ec_codart.OptionsFilter.AllowFilter = False
        Me.ec_codart.Visible = True
        Me.ec_codart.VisibleIndex = 1
        Me.ec_codart.Width = 64
        Me.ec_descr.AppearanceCell.Options.UseBackColor = True
        Me.ec_descr.AppearanceCell.Options.UseTextOptions = True
        Me.ec_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_descr.Caption = "Descrizione"
        Me.ec_descr.Enabled = True
        Me.ec_descr.FieldName = "ec_descr"
        Me.ec_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_descr.Name = "ec_descr"
        Me.ec_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ec_descr.OptionsFilter.AllowFilter = False
        Me.ec_descr.Visible = True
        Me.ec_descr.VisibleIndex = 2
        Me.ec_descr.Width = 139
        Me.ec_desint.AppearanceCell.Options.UseBackColor = True
        Me.ec_desint.AppearanceCell.Options.UseTextOptions = True
        Me.ec_desint.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_desint.Caption = "Descr.interna"
        Me.ec_desint.Enabled = True
        Me.ec_desint.FieldName = "ec_desint"
        Me.ec_desint.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_desint.Name = "ec_desint"
        Me.ec_desint.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ec_desint.OptionsFilter.AllowFilter = False
        Me.ec_desint.Width = 126
        Me.ec_unmis.AppearanceCell.Options.UseBackColor = True
        Me.ec_unmis.AppearanceCell.Options.UseTextOptions = True
        Me.ec_unmis.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_unmis.Caption = "U.M."
        Me.ec_unmis.Enabled = True
        Me.ec_unmis.FieldName = "ec_unmis"
        Me.ec_unmis.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_unmis.Name = "ec_unmis"
        Me.ec_unmis.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ec_unmis.OptionsFilter.AllowFilter = False
        Me.ec_unmis.Visible = True
        Me.ec_unmis.VisibleIndex = 3
        Me.ec_unmis.Width = 39
        Me.ec_colli.AppearanceCell.Options.UseBackColor = True
        Me.ec_colli.AppearanceCell.Options.UseTextOptions = True
        Me.ec_colli.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_colli.Caption = "Qta logistica"
        Me.ec_colli.Enabled = True
        Me.ec_colli.FieldName = "ec_colli"
        Me.ec_colli.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_colli.Name = "ec_colli"
        Me.ec_colli.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ec_colli.OptionsFilter.AllowFilter = False
        Me.ec_colli.Visible = True
        Me.ec_colli.VisibleIndex = 4
        Me.ec_colli.Width = 54
        Me.ec_ump.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ec_ump.AppearanceCell.Options.UseBackColor = True
        Me.ec_ump.AppearanceCell.Options.UseTextOptions = True
    End Sub
End Class
