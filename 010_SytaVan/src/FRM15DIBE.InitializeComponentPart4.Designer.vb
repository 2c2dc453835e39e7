Partial Class FRM15DIBE
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponentPart4()
        Me.edTb_SezioneDoganale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edTb_SezioneDoganale.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edTb_SezioneDoganale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_SezioneDoganale.Size = New System.Drawing.Size(104, 20)
        Me.lbTb_SezioneDoganale.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_SezioneDoganale.Location = New System.Drawing.Point(4, 24)
        Me.lbTb_SezioneDoganale.Name = "lbTb_SezioneDoganale"
        Me.lbTb_SezioneDoganale.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Senza_bordo8
        Me.lbTb_SezioneDoganale.Size = New System.Drawing.Size(120, 20)
        Me.lbTb_SezioneDoganale.Text = "Sezione doganale"
        Me.lbTb_SezioneDoganale.UseMnemonic = False
        Me.cbTb_TipoImballaggio.EditValue = ""
        Me.cbTb_TipoImballaggio.Location = New System.Drawing.Point(128, 96)
        Me.cbTb_TipoImballaggio.Name = "cbTb_TipoImballaggio"
        Me.cbTb_TipoImballaggio.Properties.AutoHeight = False
        Me.cbTb_TipoImballaggio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTb_TipoImballaggio.Properties.DropDownRows = 30
        CType(Me.cbTb_TipoImballaggio.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbTb_TipoImballaggio.Size = New System.Drawing.Size(324, 20)
        Me.lbTb_TipoImballaggio.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_TipoImballaggio.Location = New System.Drawing.Point(4, 96)
        Me.lbTb_TipoImballaggio.Name = "lbTb_TipoImballaggio"
        Me.lbTb_TipoImballaggio.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Senza_bordo8
        Me.lbTb_TipoImballaggio.Size = New System.Drawing.Size(120, 20)
        Me.lbTb_TipoImballaggio.Text = "Tipo imballaggio"
        Me.lbTb_TipoImballaggio.UseMnemonic = False
        Me.edTb_FileCertificato.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_FileCertificato.EditValue = " "
        Me.edTb_FileCertificato.Location = New System.Drawing.Point(128, 72)
        Me.edTb_FileCertificato.Name = "edTb_FileCertificato"
        Me.edTb_FileCertificato.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_FileCertificato.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_FileCertificato.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_FileCertificato.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_FileCertificato.Properties.AutoHeight = False
        Me.edTb_FileCertificato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edTb_FileCertificato.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edTb_FileCertificato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_FileCertificato.Size = New System.Drawing.Size(324, 20)
        Me.lbTb_FileCertificato.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_FileCertificato.Location = New System.Drawing.Point(4, 72)
        Me.lbTb_FileCertificato.Name = "lbTb_FileCertificato"
        Me.lbTb_FileCertificato.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Senza_bordo8
        Me.lbTb_FileCertificato.Size = New System.Drawing.Size(120, 20)
        Me.lbTb_FileCertificato.Text = "File certificato"
        Me.lbTb_FileCertificato.UseMnemonic = False
        Me.edTb_CartellaDestinazione.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_CartellaDestinazione.EditValue = " "
        Me.edTb_CartellaDestinazione.Location = New System.Drawing.Point(128, 48)
        Me.edTb_CartellaDestinazione.Name = "edTb_CartellaDestinazione"
        Me.edTb_CartellaDestinazione.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_CartellaDestinazione.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_CartellaDestinazione.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_CartellaDestinazione.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_CartellaDestinazione.Properties.AutoHeight = False
        Me.edTb_CartellaDestinazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edTb_CartellaDestinazione.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edTb_CartellaDestinazione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_CartellaDestinazione.Size = New System.Drawing.Size(324, 20)
        Me.lbTb_CartellaDestinazione.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_CartellaDestinazione.Location = New System.Drawing.Point(4, 48)
        Me.lbTb_CartellaDestinazione.Name = "lbTb_CartellaDestinazione"
        Me.lbTb_CartellaDestinazione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Senza_bordo8
        Me.lbTb_CartellaDestinazione.Size = New System.Drawing.Size(120, 20)
        Me.lbTb_CartellaDestinazione.Text = "Cartella accise"
        Me.lbTb_CartellaDestinazione.UseMnemonic = False
        Me.edtb_cauzione.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_cauzione.Location = New System.Drawing.Point(360, 24)
        Me.edtb_cauzione.Name = "edtb_cauzione"
        Me.edtb_cauzione.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_cauzione.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_cauzione.Properties.Appearance.Options.UseTextOptions = True
        Me.edtb_cauzione.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edtb_cauzione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edtb_cauzione.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edtb_cauzione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_cauzione.Size = New System.Drawing.Size(92, 20)
        Me.lbtb_cauzione.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_cauzione.Location = New System.Drawing.Point(256, 24)
        Me.lbtb_cauzione.Name = "lbtb_cauzione"
        Me.lbtb_cauzione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Senza_bordo8
        Me.lbtb_cauzione.Size = New System.Drawing.Size(100, 20)
        Me.lbtb_cauzione.Text = "Importo cauzione"
        Me.lbtb_cauzione.UseMnemonic = False
        Me.TabPage4.AllowDrop = True
        Me.TabPage4.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.TabPage4.Appearance.Header.Options.UseFont = True
        Me.TabPage4.Controls.Add(Me.pnDibe3)
        Me.TabPage4.Enable = True
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(798, 452)
        Me.TabPage4.Text = "&4 - Attivazione"
        Me.pnDibe3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDibe3.Controls.Add(Me.flDibe3)
        Me.pnDibe3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDibe3.Location = New System.Drawing.Point(0, 0)
        Me.pnDibe3.Name = "pnDibe3"
        Me.pnDibe3.Size = New System.Drawing.Size(798, 452)
        Me.flDibe3.AllowDrop = True
        Me.flDibe3.AutoScroll = True
        Me.flDibe3.Controls.Add(Me.fmAttivazione)
        Me.flDibe3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flDibe3.Location = New System.Drawing.Point(0, 0)
        Me.flDibe3.Name = "flDibe3"
        Me.flDibe3.Size = New System.Drawing.Size(798, 452)
        Me.flDibe3.TabIndex = 0
        Me.fmAttivazione.AllowDrop = True
        Me.fmAttivazione.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmAttivazione.Appearance.Options.UseBackColor = True
        Me.fmAttivazione.Controls.Add(Me.edVersioneBusiness)
        Me.fmAttivazione.Controls.Add(Me.lbVersioneBusiness)
        Me.fmAttivazione.Controls.Add(Me.edUtentiBusiness)
        Me.fmAttivazione.Controls.Add(Me.lbUtentiBusiness)
        Me.fmAttivazione.Controls.Add(Me.edChiaveAttivazione)
        Me.fmAttivazione.Controls.Add(Me.lbMatricolaBusiness)
        Me.fmAttivazione.Controls.Add(Me.edMatricolaBusiness)
        Me.fmAttivazione.Controls.Add(Me.lbPartitaIvaBusiness)
        Me.fmAttivazione.Controls.Add(Me.edPartitaIvaBusiness)
        Me.fmAttivazione.Controls.Add(Me.lbMatricola15gradi)
        Me.fmAttivazione.Controls.Add(Me.edMatricola15gradi)
        Me.fmAttivazione.Controls.Add(Me.lbChiaveAttivazione)
        Me.fmAttivazione.Location = New System.Drawing.Point(4, 4)
        Me.fmAttivazione.Margin = New System.Windows.Forms.Padding(4)
        Me.fmAttivazione.Name = "fmAttivazione"
        Me.fmAttivazione.Size = New System.Drawing.Size(456, 248)
        Me.fmAttivazione.Text = "DATI ATTIVAZIONE"
        Me.fmAttivazione.Tile = True
        Me.fmAttivazione.TileIndex = 0
        Me.edVersioneBusiness.Cursor = System.Windows.Forms.Cursors.Default
        Me.edVersioneBusiness.EditValue = " "
        Me.edVersioneBusiness.Location = New System.Drawing.Point(128, 96)
        Me.edVersioneBusiness.Name = "edVersioneBusiness"
        Me.edVersioneBusiness.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edVersioneBusiness.Properties.Appearance.Options.UseBackColor = True
        Me.edVersioneBusiness.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edVersioneBusiness.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edVersioneBusiness.Properties.AutoHeight = False
        Me.edVersioneBusiness.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edVersioneBusiness.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edVersioneBusiness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edVersioneBusiness.Size = New System.Drawing.Size(324, 20)
        Me.lbVersioneBusiness.BackColor = System.Drawing.Color.Transparent
        Me.lbVersioneBusiness.Location = New System.Drawing.Point(4, 96)
        Me.lbVersioneBusiness.Name = "lbVersioneBusiness"
        Me.lbVersioneBusiness.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Senza_bordo8
        Me.lbVersioneBusiness.Size = New System.Drawing.Size(120, 20)
        Me.lbVersioneBusiness.Text = "Versione Business"
        Me.lbVersioneBusiness.UseMnemonic = False
        Me.edUtentiBusiness.Cursor = System.Windows.Forms.Cursors.Default
        Me.edUtentiBusiness.EditValue = " "
        Me.edUtentiBusiness.Location = New System.Drawing.Point(128, 72)
        Me.edUtentiBusiness.Name = "edUtentiBusiness"
        Me.edUtentiBusiness.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edUtentiBusiness.Properties.Appearance.Options.UseBackColor = True
        Me.edUtentiBusiness.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edUtentiBusiness.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edUtentiBusiness.Properties.AutoHeight = False
        Me.edUtentiBusiness.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edUtentiBusiness.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edUtentiBusiness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edUtentiBusiness.Size = New System.Drawing.Size(324, 20)
        Me.lbUtentiBusiness.BackColor = System.Drawing.Color.Transparent
        Me.lbUtentiBusiness.Location = New System.Drawing.Point(4, 72)
        Me.lbUtentiBusiness.Name = "lbUtentiBusiness"
        Me.lbUtentiBusiness.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Senza_bordo8
        Me.lbUtentiBusiness.Size = New System.Drawing.Size(120, 20)
        Me.lbUtentiBusiness.Text = "Utenti Business"
        Me.lbUtentiBusiness.UseMnemonic = False
        Me.edChiaveAttivazione.EditValue = "NtsMemoBox1"
        Me.edChiaveAttivazione.Location = New System.Drawing.Point(128, 144)
        Me.edChiaveAttivazione.Name = "edChiaveAttivazione"
        Me.edChiaveAttivazione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edChiaveAttivazione.Size = New System.Drawing.Size(324, 92)
        Me.edChiaveAttivazione.TabIndex = 8
        Me.lbMatricolaBusiness.BackColor = System.Drawing.Color.Transparent
        Me.lbMatricolaBusiness.Location = New System.Drawing.Point(4, 24)
        Me.lbMatricolaBusiness.Name = "lbMatricolaBusiness"
        Me.lbMatricolaBusiness.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Senza_bordo8
        Me.lbMatricolaBusiness.Size = New System.Drawing.Size(120, 20)
        Me.lbMatricolaBusiness.Text = "Matricola Business"
        Me.lbMatricolaBusiness.UseMnemonic = False
        Me.edMatricolaBusiness.Cursor = System.Windows.Forms.Cursors.Default
        Me.edMatricolaBusiness.EditValue = " "
        Me.edMatricolaBusiness.Location = New System.Drawing.Point(128, 24)
        Me.edMatricolaBusiness.Name = "edMatricolaBusiness"
        Me.edMatricolaBusiness.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edMatricolaBusiness.Properties.Appearance.Options.UseBackColor = True
        Me.edMatricolaBusiness.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edMatricolaBusiness.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edMatricolaBusiness.Properties.AutoHeight = False
        Me.edMatricolaBusiness.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edMatricolaBusiness.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edMatricolaBusiness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edMatricolaBusiness.Size = New System.Drawing.Size(324, 20)
        Me.lbPartitaIvaBusiness.BackColor = System.Drawing.Color.Transparent
        Me.lbPartitaIvaBusiness.Location = New System.Drawing.Point(4, 48)
        Me.lbPartitaIvaBusiness.Name = "lbPartitaIvaBusiness"
        Me.lbPartitaIvaBusiness.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Senza_bordo8
        Me.lbPartitaIvaBusiness.Size = New System.Drawing.Size(120, 20)
        Me.lbPartitaIvaBusiness.Text = "Partita IVA Business"
        Me.lbPartitaIvaBusiness.UseMnemonic = False
        Me.edPartitaIvaBusiness.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPartitaIvaBusiness.EditValue = " "
        Me.edPartitaIvaBusiness.Location = New System.Drawing.Point(128, 48)
        Me.edPartitaIvaBusiness.Name = "edPartitaIvaBusiness"
        Me.edPartitaIvaBusiness.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPartitaIvaBusiness.Properties.Appearance.Options.UseBackColor = True
        Me.edPartitaIvaBusiness.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPartitaIvaBusiness.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPartitaIvaBusiness.Properties.AutoHeight = False
        Me.edPartitaIvaBusiness.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edPartitaIvaBusiness.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edPartitaIvaBusiness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPartitaIvaBusiness.Size = New System.Drawing.Size(324, 20)
        Me.lbMatricola15gradi.BackColor = System.Drawing.Color.Transparent
        Me.lbMatricola15gradi.Location = New System.Drawing.Point(4, 120)
        Me.lbMatricola15gradi.Name = "lbMatricola15gradi"
        Me.lbMatricola15gradi.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Senza_bordo8
        Me.lbMatricola15gradi.Size = New System.Drawing.Size(120, 20)
        Me.lbMatricola15gradi.Text = "Matricola 15gradi"
        Me.lbMatricola15gradi.UseMnemonic = False
        Me.edMatricola15gradi.Cursor = System.Windows.Forms.Cursors.Default
        Me.edMatricola15gradi.EditValue = " "
        Me.edMatricola15gradi.Location = New System.Drawing.Point(128, 120)
        Me.edMatricola15gradi.Name = "edMatricola15gradi"
        Me.edMatricola15gradi.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edMatricola15gradi.Properties.Appearance.Options.UseBackColor = True
        Me.edMatricola15gradi.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edMatricola15gradi.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edMatricola15gradi.Properties.AutoHeight = False
        Me.edMatricola15gradi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edMatricola15gradi.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edMatricola15gradi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edMatricola15gradi.Size = New System.Drawing.Size(324, 20)
        Me.lbChiaveAttivazione.BackColor = System.Drawing.Color.Transparent
        Me.lbChiaveAttivazione.Location = New System.Drawing.Point(4, 144)
        Me.lbChiaveAttivazione.Name = "lbChiaveAttivazione"
        Me.lbChiaveAttivazione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Senza_bordo8
        Me.lbChiaveAttivazione.Size = New System.Drawing.Size(120, 20)
        Me.lbChiaveAttivazione.Text = "Chiave attivazione"
        Me.lbChiaveAttivazione.UseMnemonic = False
        Me.edtb_progdaa.Location = New System.Drawing.Point(0, 0)
        Me.edtb_progdaa.Name = "edtb_progdaa"
        Me.edtb_progdaa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_progdaa.Size = New System.Drawing.Size(100, 20)
        Me.lbtb_progdaa.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_progdaa.Location = New System.Drawing.Point(0, 0)
        Me.lbtb_progdaa.Name = "lbtb_progdaa"
        Me.lbtb_progdaa.Size = New System.Drawing.Size(100, 23)
        Me.lbtb_progdaa.UseMnemonic = False
        Me.fmSIANReale.AllowDrop = True
        Me.fmSIANReale.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmSIANReale.Appearance.Options.UseBackColor = True
        Me.fmSIANReale.Controls.Add(Me.cmdVerificaSIANReale)
        Me.fmSIANReale.Controls.Add(Me.lbTb_utentews)
        Me.fmSIANReale.Controls.Add(Me.edTb_utentews)
        Me.fmSIANReale.Controls.Add(Me.lbTb_passwordws)
        Me.fmSIANReale.Controls.Add(Me.edTb_passwordws)
        Me.fmSIANReale.Location = New System.Drawing.Point(4, 132)
        Me.fmSIANReale.Margin = New System.Windows.Forms.Padding(4)
        Me.fmSIANReale.Name = "fmSIANReale"
        Me.fmSIANReale.Size = New System.Drawing.Size(456, 120)
        Me.fmSIANReale.Text = "CREDENZIALI SIAN AMBIENTE PRODUZIONE"
        Me.fmSIANReale.Tile = True
        Me.fmSIANReale.TileIndex = 1
        Me.fmSIANTest.AllowDrop = True
        Me.fmSIANTest.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmSIANTest.Appearance.Options.UseBackColor = True
        Me.fmSIANTest.Controls.Add(Me.cmdVerificaSIANTest)
        Me.fmSIANTest.Controls.Add(Me.lbTb_utentewstest)
        Me.fmSIANTest.Controls.Add(Me.edTb_utentewstest)
        Me.fmSIANTest.Controls.Add(Me.lbTb_passwordwstest)
        Me.fmSIANTest.Controls.Add(Me.edTb_passwordwstest)
        Me.fmSIANTest.Location = New System.Drawing.Point(4, 260)
        Me.fmSIANTest.Margin = New System.Windows.Forms.Padding(4)
        Me.fmSIANTest.Name = "fmSIANTest"
        Me.fmSIANTest.Size = New System.Drawing.Size(456, 120)
        Me.fmSIANTest.Text = "CREDENZIALI SIAN AMBIENTE TEST"
        Me.fmSIANTest.Tile = True
        Me.fmSIANTest.TileIndex = 2
        Me.cmdVerificaSIANTest.Location = New System.Drawing.Point(360, 32)
        Me.cmdVerificaSIANTest.Name = "cmdVerificaSIANTest"
        Me.cmdVerificaSIANTest.Size = New System.Drawing.Size(76, 26)
        Me.cmdVerificaSIANTest.Text = "Verifica"
        Me.lbTb_utentewstest.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_utentewstest.Location = New System.Drawing.Point(4, 24)
        Me.lbTb_utentewstest.Name = "lbTb_utentewstest"
        Me.lbTb_utentewstest.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Senza_bordo8
        Me.lbTb_utentewstest.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_utentewstest.Text = "Utente webservice"
        Me.lbTb_utentewstest.UseMnemonic = False
        Me.edTb_utentewstest.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_utentewstest.EditValue = " "
        Me.edTb_utentewstest.Location = New System.Drawing.Point(152, 24)
        Me.edTb_utentewstest.Name = "edTb_utentewstest"
        Me.edTb_utentewstest.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_utentewstest.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_utentewstest.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_utentewstest.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_utentewstest.Properties.AutoHeight = False
        Me.edTb_utentewstest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edTb_utentewstest.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edTb_utentewstest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_utentewstest.Size = New System.Drawing.Size(132, 20)
        Me.lbTb_passwordwstest.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_passwordwstest.Location = New System.Drawing.Point(4, 48)
        Me.lbTb_passwordwstest.Name = "lbTb_passwordwstest"
        Me.lbTb_passwordwstest.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Senza_bordo8
        Me.lbTb_passwordwstest.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_passwordwstest.Text = "Password webservice"
        Me.lbTb_passwordwstest.UseMnemonic = False
        Me.edTb_passwordwstest.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_passwordwstest.EditValue = " "
        Me.edTb_passwordwstest.Location = New System.Drawing.Point(152, 48)
        Me.edTb_passwordwstest.Name = "edTb_passwordwstest"
        Me.edTb_passwordwstest.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_passwordwstest.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_passwordwstest.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_passwordwstest.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_passwordwstest.Properties.AutoHeight = False
        Me.edTb_passwordwstest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edTb_passwordwstest.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edTb_passwordwstest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_passwordwstest.Size = New System.Drawing.Size(132, 20)
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.tsTab)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRM15DIBE"
        Me.Text = "DATI GENERALI 15GRADI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsTab.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.pnSIAN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnSIAN.ResumeLayout(False)
        Me.flSIAN.ResumeLayout(False)
        CType(Me.fmSIAN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmSIAN.ResumeLayout(False)
        CType(Me.edTb_codiceicqrf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_passwordws.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_utentews.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_cuaapersonagiuridica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_cuaapersonafisica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.pnDibe1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDibe1.ResumeLayout(False)
        Me.FlDibe1.ResumeLayout(False)
        CType(Me.FmProgressivi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FmProgressivi.ResumeLayout(False)
        CType(Me.edTb_ultaggdopigp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_progcar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_dataacc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_progacc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_progregvuo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_numdaa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_datadaa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_progdatavuo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FmAccise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FmAccise.ResumeLayout(False)
        CType(Me.edtb_saldoprecS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_saldoprecC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_saldo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_saldoPrec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FmVecchiRegistri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FmVecchiRegistri.ResumeLayout(False)
        CType(Me.edtb_progregMCR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_progregspumanti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_progregfrizzanti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_progregvinif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_progdataimb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_progdataMCR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_progdataspumanti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_progregimb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_progdatavinif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_progdatafrizzanti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.pnDibe2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDibe2.ResumeLayout(False)
        Me.FlDibe2.ResumeLayout(False)
        CType(Me.fmSpeditore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmSpeditore.ResumeLayout(False)
        CType(Me.cbTb_tipodeposito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_codfiscpariva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_codacc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_UfficioDoganale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_SpeditoreLocalita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_SpeditoreCAP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_SpeditoreNumeroCivico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_SpeditoreIndirizzo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_SpeditoreDenominazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FmLuogoSpedizione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FmLuogoSpedizione.ResumeLayout(False)
        CType(Me.edTb_LuogoSpedLocalita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_LuogoSpedCAP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_LuogoSpedNumeroCivico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_LuogoSpedIndirizzo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_LuogoSpedAccisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_LuogoSpedDenominazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmGaranzia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmGaranzia.ResumeLayout(False)
        CType(Me.cbTb_TipologiaGaranti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTb_SpeditoreTipologiaGaranzia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_SpeditoreContoGaranzia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FmParametriDogane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FmParametriDogane.ResumeLayout(False)
        CType(Me.edTb_PasswordKeystore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_PasswordTelematico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_UtenteTelematico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_ProgressivoSede.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_CodiceUA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FmRepository, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FmRepository.ResumeLayout(False)
        CType(Me.edTb_SezioneDoganale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTb_TipoImballaggio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_FileCertificato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_CartellaDestinazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_cauzione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.pnDibe3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDibe3.ResumeLayout(False)
        Me.flDibe3.ResumeLayout(False)
        CType(Me.fmAttivazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmAttivazione.ResumeLayout(False)
        CType(Me.edVersioneBusiness.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edUtentiBusiness.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edChiaveAttivazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMatricolaBusiness.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPartitaIvaBusiness.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMatricola15gradi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtb_progdaa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmSIANReale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmSIANReale.ResumeLayout(False)
        CType(Me.fmSIANTest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmSIANTest.ResumeLayout(False)
        CType(Me.edTb_utentewstest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_passwordwstest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
