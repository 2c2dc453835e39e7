Partial Class FRM15ACTL
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponentPart2()
        '
        'edEt_tipobf
        '
        Me.edEt_tipobf.Properties.AutoHeight = False
        Me.edEt_tipobf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_tipobf.Properties.MaxLength = 65536
        Me.edEt_tipobf.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edEt_tipobf.Size = New System.Drawing.Size(80, 20)
        '
        'lbet_tipobf
        '
        Me.lbet_tipobf.BackColor = System.Drawing.Color.Transparent
        Me.lbet_tipobf.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbet_tipobf.Location = New System.Drawing.Point(4, 72)
        Me.lbet_tipobf.Name = "lbet_tipobf"
        Me.lbet_tipobf.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid3D
        Me.lbet_tipobf.Size = New System.Drawing.Size(184, 20)
        Me.lbet_tipobf.Text = "Tipo bolla/fatt. (0=tutti)"
        Me.lbet_tipobf.UseMnemonic = False
        '
        'lbTb_codmaga
        '
        Me.lbTb_codmaga.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_codmaga.Location = New System.Drawing.Point(4, 96)
        Me.lbTb_codmaga.Name = "lbTb_codmaga"
        Me.lbTb_codmaga.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid3D
        Me.lbTb_codmaga.Size = New System.Drawing.Size(184, 20)
        Me.lbTb_codmaga.Text = "Magazzino (0=stabilimento unico)"
        Me.lbTb_codmaga.UseMnemonic = False
        '
        'edTb_codmaga
        '
        Me.edTb_codmaga.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_codmaga.Location = New System.Drawing.Point(192, 96)
        Me.edTb_codmaga.Name = "edTb_codmaga"
        Me.edTb_codmaga.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_codmaga.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_codmaga.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_codmaga.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_codmaga.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_codmaga.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_codmaga.Properties.AutoHeight = False
        Me.edTb_codmaga.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_codmaga.Properties.MaxLength = 65536
        Me.edTb_codmaga.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edTb_codmaga.Size = New System.Drawing.Size(80, 20)
        '
        'edDatini
        '
        Me.edDatini.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatini.EditValue = ""
        Me.edDatini.Location = New System.Drawing.Point(192, 48)
        Me.edDatini.Name = "edDatini"
        Me.edDatini.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatini.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatini.Properties.AutoHeight = False
        Me.edDatini.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDatini.Properties.MaxLength = 65536
        Me.edDatini.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edDatini.Size = New System.Drawing.Size(80, 20)
        '
        'lbDatini
        '
        Me.lbDatini.BackColor = System.Drawing.Color.Transparent
        Me.lbDatini.Location = New System.Drawing.Point(4, 48)
        Me.lbDatini.Name = "lbDatini"
        Me.lbDatini.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid3D
        Me.lbDatini.Size = New System.Drawing.Size(184, 20)
        Me.lbDatini.Text = "Da/a data movimenti"
        Me.lbDatini.UseMnemonic = False
        '
        'edDatfin
        '
        Me.edDatfin.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatfin.Location = New System.Drawing.Point(292, 48)
        Me.edDatfin.Name = "edDatfin"
        Me.edDatfin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatfin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatfin.Properties.AutoHeight = False
        Me.edDatfin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDatfin.Properties.MaxLength = 65536
        Me.edDatfin.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edDatfin.Size = New System.Drawing.Size(84, 20)
        '
        'lbDatfin
        '
        Me.lbDatfin.BackColor = System.Drawing.Color.Transparent
        Me.lbDatfin.Location = New System.Drawing.Point(276, 48)
        Me.lbDatfin.Name = "lbDatfin"
        Me.lbDatfin.Size = New System.Drawing.Size(12, 20)
        Me.lbDatfin.Text = "/"
        Me.lbDatfin.UseMnemonic = False
        '
        'pnStampaRegistro
        '
        Me.pnStampaRegistro.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnStampaRegistro.Appearance.Options.UseBackColor = True
        Me.pnStampaRegistro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnStampaRegistro.Controls.Add(Me.cmdStampaRegistro3)
        Me.pnStampaRegistro.Controls.Add(Me.cmdStampaRegistro2)
        Me.pnStampaRegistro.Controls.Add(Me.cmdStampaRegistro1)
        Me.pnStampaRegistro.Controls.Add(Me.edGasolioRiscaldamentoScaricoLT)
        Me.pnStampaRegistro.Controls.Add(Me.edGasolioRiscaldamentoScaricoKG)
        Me.pnStampaRegistro.Controls.Add(Me.lbArticoloGasolioRiscaldamento)
        Me.pnStampaRegistro.Controls.Add(Me.edGasolioAutotrazioneScaricoLT)
        Me.pnStampaRegistro.Controls.Add(Me.edGasolioAutotrazioneScaricoKG)
        Me.pnStampaRegistro.Controls.Add(Me.edGasolioAutotrazioneCaricoLT)
        Me.pnStampaRegistro.Controls.Add(Me.edGasolioAutotrazioneCaricoKG)
        Me.pnStampaRegistro.Controls.Add(Me.lbArticoloGasolioAutotrazione)
        Me.pnStampaRegistro.Controls.Add(Me.edGasolioAgricoloScaricoLT)
        Me.pnStampaRegistro.Controls.Add(Me.edGasolioAgricoloScaricoKG)
        Me.pnStampaRegistro.Controls.Add(Me.edGasolioAgricoloCaricoLT)
        Me.pnStampaRegistro.Controls.Add(Me.edGasolioAgricoloCaricoKG)
        Me.pnStampaRegistro.Controls.Add(Me.lbArticoloGasolioAgricolo)
        Me.pnStampaRegistro.Controls.Add(Me.edKeroseneScaricoLT)
        Me.pnStampaRegistro.Controls.Add(Me.edKeroseneScaricoKG)
        Me.pnStampaRegistro.Controls.Add(Me.edKeroseneCaricoLT)
        Me.pnStampaRegistro.Controls.Add(Me.edKeroseneCaricoKG)
        Me.pnStampaRegistro.Controls.Add(Me.lbArticoloKerosne)
        Me.pnStampaRegistro.Controls.Add(Me.edProgrKerosene)
        Me.pnStampaRegistro.Controls.Add(Me.edProgrGasolioAgricolo)
        Me.pnStampaRegistro.Controls.Add(Me.edProgrGasolioAutotrazione)
        Me.pnStampaRegistro.Controls.Add(Me.lbRegistroKerosene)
        Me.pnStampaRegistro.Controls.Add(Me.lbRegistroGasolioAgricolo)
        Me.pnStampaRegistro.Controls.Add(Me.lbRegistroGasolioAuto)
        Me.pnStampaRegistro.Controls.Add(Me.ckAggiornaProgressivi)
        Me.pnStampaRegistro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnStampaRegistro.Location = New System.Drawing.Point(0, 0)
        Me.pnStampaRegistro.Name = "pnStampaRegistro"
        Me.pnStampaRegistro.Size = New System.Drawing.Size(983, 435)
        '
        'cmdStampaRegistro3
        '
        Me.cmdStampaRegistro3.Location = New System.Drawing.Point(704, 196)
        Me.cmdStampaRegistro3.Name = "cmdStampaRegistro3"
        Me.cmdStampaRegistro3.Size = New System.Drawing.Size(76, 26)
        Me.cmdStampaRegistro3.Text = "Stampa"
        '
        'cmdStampaRegistro2
        '
        Me.cmdStampaRegistro2.Location = New System.Drawing.Point(704, 124)
        Me.cmdStampaRegistro2.Name = "cmdStampaRegistro2"
        Me.cmdStampaRegistro2.Size = New System.Drawing.Size(76, 26)
        Me.cmdStampaRegistro2.Text = "Stampa"
        '
        'cmdStampaRegistro1
        '
        Me.cmdStampaRegistro1.Location = New System.Drawing.Point(704, 52)
        Me.cmdStampaRegistro1.Name = "cmdStampaRegistro1"
        Me.cmdStampaRegistro1.Size = New System.Drawing.Size(76, 26)
        Me.cmdStampaRegistro1.Text = "Stampa"
        '
        'edGasolioRiscaldamentoScaricoLT
        '
        Me.edGasolioRiscaldamentoScaricoLT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edGasolioRiscaldamentoScaricoLT.EditValue = "0"
        Me.edGasolioRiscaldamentoScaricoLT.Location = New System.Drawing.Point(464, 52)
        Me.edGasolioRiscaldamentoScaricoLT.Name = "edGasolioRiscaldamentoScaricoLT"
        Me.edGasolioRiscaldamentoScaricoLT.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edGasolioRiscaldamentoScaricoLT.Properties.Appearance.Options.UseBackColor = True
        Me.edGasolioRiscaldamentoScaricoLT.Properties.Appearance.Options.UseTextOptions = True
        Me.edGasolioRiscaldamentoScaricoLT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edGasolioRiscaldamentoScaricoLT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edGasolioRiscaldamentoScaricoLT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edGasolioRiscaldamentoScaricoLT.Properties.AutoHeight = False
        Me.edGasolioRiscaldamentoScaricoLT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edGasolioRiscaldamentoScaricoLT.Properties.MaxLength = 65536
        Me.edGasolioRiscaldamentoScaricoLT.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edGasolioRiscaldamentoScaricoLT.Size = New System.Drawing.Size(80, 20)
        '
        'edGasolioRiscaldamentoScaricoKG
        '
        Me.edGasolioRiscaldamentoScaricoKG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edGasolioRiscaldamentoScaricoKG.EditValue = "0"
        Me.edGasolioRiscaldamentoScaricoKG.Location = New System.Drawing.Point(548, 52)
        Me.edGasolioRiscaldamentoScaricoKG.Name = "edGasolioRiscaldamentoScaricoKG"
        Me.edGasolioRiscaldamentoScaricoKG.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edGasolioRiscaldamentoScaricoKG.Properties.Appearance.Options.UseBackColor = True
        Me.edGasolioRiscaldamentoScaricoKG.Properties.Appearance.Options.UseTextOptions = True
        Me.edGasolioRiscaldamentoScaricoKG.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edGasolioRiscaldamentoScaricoKG.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edGasolioRiscaldamentoScaricoKG.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edGasolioRiscaldamentoScaricoKG.Properties.AutoHeight = False
        Me.edGasolioRiscaldamentoScaricoKG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edGasolioRiscaldamentoScaricoKG.Properties.MaxLength = 65536
        Me.edGasolioRiscaldamentoScaricoKG.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edGasolioRiscaldamentoScaricoKG.Size = New System.Drawing.Size(80, 20)
        '
        'lbArticoloGasolioRiscaldamento
        '
        Me.lbArticoloGasolioRiscaldamento.BackColor = System.Drawing.Color.Transparent
        Me.lbArticoloGasolioRiscaldamento.Location = New System.Drawing.Point(4, 52)
        Me.lbArticoloGasolioRiscaldamento.Name = "lbArticoloGasolioRiscaldamento"
        Me.lbArticoloGasolioRiscaldamento.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid3D
        Me.lbArticoloGasolioRiscaldamento.Size = New System.Drawing.Size(264, 20)
        Me.lbArticoloGasolioRiscaldamento.Text = "Riporti gasolio riscaldamento Scarico LT/KG"
        Me.lbArticoloGasolioRiscaldamento.UseMnemonic = False
        '
        'edGasolioAutotrazioneScaricoLT
        '
        Me.edGasolioAutotrazioneScaricoLT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edGasolioAutotrazioneScaricoLT.EditValue = "0"
        Me.edGasolioAutotrazioneScaricoLT.Location = New System.Drawing.Point(464, 28)
        Me.edGasolioAutotrazioneScaricoLT.Name = "edGasolioAutotrazioneScaricoLT"
        Me.edGasolioAutotrazioneScaricoLT.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edGasolioAutotrazioneScaricoLT.Properties.Appearance.Options.UseBackColor = True
        Me.edGasolioAutotrazioneScaricoLT.Properties.Appearance.Options.UseTextOptions = True
        Me.edGasolioAutotrazioneScaricoLT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edGasolioAutotrazioneScaricoLT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edGasolioAutotrazioneScaricoLT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edGasolioAutotrazioneScaricoLT.Properties.AutoHeight = False
        Me.edGasolioAutotrazioneScaricoLT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edGasolioAutotrazioneScaricoLT.Properties.MaxLength = 65536
        Me.edGasolioAutotrazioneScaricoLT.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edGasolioAutotrazioneScaricoLT.Size = New System.Drawing.Size(80, 20)
        '
        'edGasolioAutotrazioneScaricoKG
        '
        Me.edGasolioAutotrazioneScaricoKG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edGasolioAutotrazioneScaricoKG.EditValue = "0"
        Me.edGasolioAutotrazioneScaricoKG.Location = New System.Drawing.Point(548, 28)
        Me.edGasolioAutotrazioneScaricoKG.Name = "edGasolioAutotrazioneScaricoKG"
        Me.edGasolioAutotrazioneScaricoKG.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edGasolioAutotrazioneScaricoKG.Properties.Appearance.Options.UseBackColor = True
        Me.edGasolioAutotrazioneScaricoKG.Properties.Appearance.Options.UseTextOptions = True
        Me.edGasolioAutotrazioneScaricoKG.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edGasolioAutotrazioneScaricoKG.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edGasolioAutotrazioneScaricoKG.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edGasolioAutotrazioneScaricoKG.Properties.AutoHeight = False
        Me.edGasolioAutotrazioneScaricoKG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edGasolioAutotrazioneScaricoKG.Properties.MaxLength = 65536
        Me.edGasolioAutotrazioneScaricoKG.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edGasolioAutotrazioneScaricoKG.Size = New System.Drawing.Size(80, 20)
        '
        'edGasolioAutotrazioneCaricoLT
        '
        Me.edGasolioAutotrazioneCaricoLT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edGasolioAutotrazioneCaricoLT.EditValue = "0"
        Me.edGasolioAutotrazioneCaricoLT.Location = New System.Drawing.Point(272, 28)
        Me.edGasolioAutotrazioneCaricoLT.Name = "edGasolioAutotrazioneCaricoLT"
        Me.edGasolioAutotrazioneCaricoLT.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edGasolioAutotrazioneCaricoLT.Properties.Appearance.Options.UseBackColor = True
        Me.edGasolioAutotrazioneCaricoLT.Properties.Appearance.Options.UseTextOptions = True
        Me.edGasolioAutotrazioneCaricoLT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edGasolioAutotrazioneCaricoLT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edGasolioAutotrazioneCaricoLT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edGasolioAutotrazioneCaricoLT.Properties.AutoHeight = False
        Me.edGasolioAutotrazioneCaricoLT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edGasolioAutotrazioneCaricoLT.Properties.MaxLength = 65536
        Me.edGasolioAutotrazioneCaricoLT.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edGasolioAutotrazioneCaricoLT.Size = New System.Drawing.Size(80, 20)
        '
        'edGasolioAutotrazioneCaricoKG
        '
        Me.edGasolioAutotrazioneCaricoKG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edGasolioAutotrazioneCaricoKG.EditValue = "0"
        Me.edGasolioAutotrazioneCaricoKG.Location = New System.Drawing.Point(356, 28)
        Me.edGasolioAutotrazioneCaricoKG.Name = "edGasolioAutotrazioneCaricoKG"
        Me.edGasolioAutotrazioneCaricoKG.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edGasolioAutotrazioneCaricoKG.Properties.Appearance.Options.UseBackColor = True
        Me.edGasolioAutotrazioneCaricoKG.Properties.Appearance.Options.UseTextOptions = True
        Me.edGasolioAutotrazioneCaricoKG.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edGasolioAutotrazioneCaricoKG.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edGasolioAutotrazioneCaricoKG.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edGasolioAutotrazioneCaricoKG.Properties.AutoHeight = False
        Me.edGasolioAutotrazioneCaricoKG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edGasolioAutotrazioneCaricoKG.Properties.MaxLength = 65536
        Me.edGasolioAutotrazioneCaricoKG.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edGasolioAutotrazioneCaricoKG.Size = New System.Drawing.Size(80, 20)
        '
        'lbArticoloGasolioAutotrazione
        '
        Me.lbArticoloGasolioAutotrazione.BackColor = System.Drawing.Color.Transparent
        Me.lbArticoloGasolioAutotrazione.Location = New System.Drawing.Point(4, 28)
        Me.lbArticoloGasolioAutotrazione.Name = "lbArticoloGasolioAutotrazione"
        Me.lbArticoloGasolioAutotrazione.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid3D
        Me.lbArticoloGasolioAutotrazione.Size = New System.Drawing.Size(264, 20)
        Me.lbArticoloGasolioAutotrazione.Text = "Riporti gasolio autotrazione Carico/Scarico LT/KG"
        Me.lbArticoloGasolioAutotrazione.UseMnemonic = False
        '
        'edGasolioAgricoloScaricoLT
        '
        Me.edGasolioAgricoloScaricoLT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edGasolioAgricoloScaricoLT.EditValue = "0"
        Me.edGasolioAgricoloScaricoLT.Location = New System.Drawing.Point(464, 124)
        Me.edGasolioAgricoloScaricoLT.Name = "edGasolioAgricoloScaricoLT"
        Me.edGasolioAgricoloScaricoLT.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edGasolioAgricoloScaricoLT.Properties.Appearance.Options.UseBackColor = True
        Me.edGasolioAgricoloScaricoLT.Properties.Appearance.Options.UseTextOptions = True
        Me.edGasolioAgricoloScaricoLT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edGasolioAgricoloScaricoLT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edGasolioAgricoloScaricoLT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edGasolioAgricoloScaricoLT.Properties.AutoHeight = False
        Me.edGasolioAgricoloScaricoLT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edGasolioAgricoloScaricoLT.Properties.MaxLength = 65536
        Me.edGasolioAgricoloScaricoLT.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edGasolioAgricoloScaricoLT.Size = New System.Drawing.Size(80, 20)
        '
        'edGasolioAgricoloScaricoKG
        '
        Me.edGasolioAgricoloScaricoKG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edGasolioAgricoloScaricoKG.EditValue = "0"
        Me.edGasolioAgricoloScaricoKG.Location = New System.Drawing.Point(548, 124)
        Me.edGasolioAgricoloScaricoKG.Name = "edGasolioAgricoloScaricoKG"
        Me.edGasolioAgricoloScaricoKG.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edGasolioAgricoloScaricoKG.Properties.Appearance.Options.UseBackColor = True
        Me.edGasolioAgricoloScaricoKG.Properties.Appearance.Options.UseTextOptions = True
        Me.edGasolioAgricoloScaricoKG.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edGasolioAgricoloScaricoKG.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edGasolioAgricoloScaricoKG.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edGasolioAgricoloScaricoKG.Properties.AutoHeight = False
        Me.edGasolioAgricoloScaricoKG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edGasolioAgricoloScaricoKG.Properties.MaxLength = 65536
        Me.edGasolioAgricoloScaricoKG.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edGasolioAgricoloScaricoKG.Size = New System.Drawing.Size(80, 20)
        '
        'edGasolioAgricoloCaricoLT
        '
        Me.edGasolioAgricoloCaricoLT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edGasolioAgricoloCaricoLT.EditValue = "0"
        Me.edGasolioAgricoloCaricoLT.Location = New System.Drawing.Point(272, 124)
        Me.edGasolioAgricoloCaricoLT.Name = "edGasolioAgricoloCaricoLT"
        Me.edGasolioAgricoloCaricoLT.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edGasolioAgricoloCaricoLT.Properties.Appearance.Options.UseBackColor = True
        Me.edGasolioAgricoloCaricoLT.Properties.Appearance.Options.UseTextOptions = True
        Me.edGasolioAgricoloCaricoLT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edGasolioAgricoloCaricoLT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edGasolioAgricoloCaricoLT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edGasolioAgricoloCaricoLT.Properties.AutoHeight = False
        Me.edGasolioAgricoloCaricoLT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edGasolioAgricoloCaricoLT.Properties.MaxLength = 65536
        Me.edGasolioAgricoloCaricoLT.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edGasolioAgricoloCaricoLT.Size = New System.Drawing.Size(80, 20)
        '
        'edGasolioAgricoloCaricoKG
        '
        Me.edGasolioAgricoloCaricoKG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edGasolioAgricoloCaricoKG.EditValue = "0"
        Me.edGasolioAgricoloCaricoKG.Location = New System.Drawing.Point(356, 124)
        Me.edGasolioAgricoloCaricoKG.Name = "edGasolioAgricoloCaricoKG"
        Me.edGasolioAgricoloCaricoKG.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edGasolioAgricoloCaricoKG.Properties.Appearance.Options.UseBackColor = True
        Me.edGasolioAgricoloCaricoKG.Properties.Appearance.Options.UseTextOptions = True
        Me.edGasolioAgricoloCaricoKG.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edGasolioAgricoloCaricoKG.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edGasolioAgricoloCaricoKG.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edGasolioAgricoloCaricoKG.Properties.AutoHeight = False
        Me.edGasolioAgricoloCaricoKG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edGasolioAgricoloCaricoKG.Properties.MaxLength = 65536
        Me.edGasolioAgricoloCaricoKG.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edGasolioAgricoloCaricoKG.Size = New System.Drawing.Size(80, 20)
        '
        'lbArticoloGasolioAgricolo
        '
        Me.lbArticoloGasolioAgricolo.BackColor = System.Drawing.Color.Transparent
        Me.lbArticoloGasolioAgricolo.Location = New System.Drawing.Point(4, 124)
        Me.lbArticoloGasolioAgricolo.Name = "lbArticoloGasolioAgricolo"
        Me.lbArticoloGasolioAgricolo.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid3D
        Me.lbArticoloGasolioAgricolo.Size = New System.Drawing.Size(264, 20)
        Me.lbArticoloGasolioAgricolo.Text = "Riporti gasolio agricolo Carico/Scarico LT/KG"
        Me.lbArticoloGasolioAgricolo.UseMnemonic = False
        '
        'edKeroseneScaricoLT
        '
        Me.edKeroseneScaricoLT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edKeroseneScaricoLT.EditValue = "0"
        Me.edKeroseneScaricoLT.Location = New System.Drawing.Point(464, 196)
        Me.edKeroseneScaricoLT.Name = "edKeroseneScaricoLT"
        Me.edKeroseneScaricoLT.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edKeroseneScaricoLT.Properties.Appearance.Options.UseBackColor = True
        Me.edKeroseneScaricoLT.Properties.Appearance.Options.UseTextOptions = True
        Me.edKeroseneScaricoLT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edKeroseneScaricoLT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edKeroseneScaricoLT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edKeroseneScaricoLT.Properties.AutoHeight = False
        Me.edKeroseneScaricoLT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edKeroseneScaricoLT.Properties.MaxLength = 65536
        Me.edKeroseneScaricoLT.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edKeroseneScaricoLT.Size = New System.Drawing.Size(80, 20)
        '
        'edKeroseneScaricoKG
        '
        Me.edKeroseneScaricoKG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edKeroseneScaricoKG.EditValue = "0"
        Me.edKeroseneScaricoKG.Location = New System.Drawing.Point(548, 196)
        Me.edKeroseneScaricoKG.Name = "edKeroseneScaricoKG"
        Me.edKeroseneScaricoKG.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edKeroseneScaricoKG.Properties.Appearance.Options.UseBackColor = True
        Me.edKeroseneScaricoKG.Properties.Appearance.Options.UseTextOptions = True
        Me.edKeroseneScaricoKG.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edKeroseneScaricoKG.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edKeroseneScaricoKG.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edKeroseneScaricoKG.Properties.AutoHeight = False
        Me.edKeroseneScaricoKG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edKeroseneScaricoKG.Properties.MaxLength = 65536
        Me.edKeroseneScaricoKG.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edKeroseneScaricoKG.Size = New System.Drawing.Size(80, 20)
        '
        'edKeroseneCaricoLT
        '
        Me.edKeroseneCaricoLT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edKeroseneCaricoLT.EditValue = "0"
        Me.edKeroseneCaricoLT.Location = New System.Drawing.Point(272, 196)
        Me.edKeroseneCaricoLT.Name = "edKeroseneCaricoLT"
        Me.edKeroseneCaricoLT.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edKeroseneCaricoLT.Properties.Appearance.Options.UseBackColor = True
        Me.edKeroseneCaricoLT.Properties.Appearance.Options.UseTextOptions = True
        Me.edKeroseneCaricoLT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edKeroseneCaricoLT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edKeroseneCaricoLT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edKeroseneCaricoLT.Properties.AutoHeight = False
        Me.edKeroseneCaricoLT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edKeroseneCaricoLT.Properties.MaxLength = 65536
        Me.edKeroseneCaricoLT.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edKeroseneCaricoLT.Size = New System.Drawing.Size(80, 20)
        '
        'edKeroseneCaricoKG
        '
        Me.edKeroseneCaricoKG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edKeroseneCaricoKG.EditValue = "0"
        Me.edKeroseneCaricoKG.Location = New System.Drawing.Point(356, 196)
        Me.edKeroseneCaricoKG.Name = "edKeroseneCaricoKG"
        Me.edKeroseneCaricoKG.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edKeroseneCaricoKG.Properties.Appearance.Options.UseBackColor = True
        Me.edKeroseneCaricoKG.Properties.Appearance.Options.UseTextOptions = True
        Me.edKeroseneCaricoKG.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edKeroseneCaricoKG.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edKeroseneCaricoKG.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edKeroseneCaricoKG.Properties.AutoHeight = False
        Me.edKeroseneCaricoKG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edKeroseneCaricoKG.Properties.MaxLength = 65536
        Me.edKeroseneCaricoKG.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edKeroseneCaricoKG.Size = New System.Drawing.Size(80, 20)
        '
        'lbArticoloKerosne
        '
        Me.lbArticoloKerosne.BackColor = System.Drawing.Color.Transparent
        Me.lbArticoloKerosne.Location = New System.Drawing.Point(4, 196)
        Me.lbArticoloKerosne.Name = "lbArticoloKerosne"
        Me.lbArticoloKerosne.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid3D
        Me.lbArticoloKerosne.Size = New System.Drawing.Size(264, 20)
        Me.lbArticoloKerosne.Text = "Riporti kerosene Carico/Scarico LT/KG"
        Me.lbArticoloKerosne.UseMnemonic = False
        '
        'edProgrKerosene
        '
        Me.edProgrKerosene.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edProgrKerosene.EditValue = "0"
        Me.edProgrKerosene.Location = New System.Drawing.Point(272, 172)
        Me.edProgrKerosene.Name = "edProgrKerosene"
        Me.edProgrKerosene.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edProgrKerosene.Properties.Appearance.Options.UseBackColor = True
        Me.edProgrKerosene.Properties.Appearance.Options.UseTextOptions = True
        Me.edProgrKerosene.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edProgrKerosene.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edProgrKerosene.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edProgrKerosene.Properties.AutoHeight = False
        Me.edProgrKerosene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edProgrKerosene.Properties.MaxLength = 65536
        Me.edProgrKerosene.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edProgrKerosene.Size = New System.Drawing.Size(80, 20)
        '
        'edProgrGasolioAgricolo
        '
        Me.edProgrGasolioAgricolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edProgrGasolioAgricolo.EditValue = "0"
        Me.edProgrGasolioAgricolo.Location = New System.Drawing.Point(272, 100)
        Me.edProgrGasolioAgricolo.Name = "edProgrGasolioAgricolo"
        Me.edProgrGasolioAgricolo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edProgrGasolioAgricolo.Properties.Appearance.Options.UseBackColor = True
        Me.edProgrGasolioAgricolo.Properties.Appearance.Options.UseTextOptions = True
        Me.edProgrGasolioAgricolo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edProgrGasolioAgricolo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edProgrGasolioAgricolo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edProgrGasolioAgricolo.Properties.AutoHeight = False
        Me.edProgrGasolioAgricolo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edProgrGasolioAgricolo.Properties.MaxLength = 65536
        Me.edProgrGasolioAgricolo.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edProgrGasolioAgricolo.Size = New System.Drawing.Size(80, 20)
        '
        'edProgrGasolioAutotrazione
        '
        Me.edProgrGasolioAutotrazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edProgrGasolioAutotrazione.EditValue = "0"
        Me.edProgrGasolioAutotrazione.Location = New System.Drawing.Point(272, 4)
        Me.edProgrGasolioAutotrazione.Name = "edProgrGasolioAutotrazione"
        Me.edProgrGasolioAutotrazione.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edProgrGasolioAutotrazione.Properties.Appearance.Options.UseBackColor = True
        Me.edProgrGasolioAutotrazione.Properties.Appearance.Options.UseTextOptions = True
        Me.edProgrGasolioAutotrazione.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edProgrGasolioAutotrazione.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edProgrGasolioAutotrazione.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edProgrGasolioAutotrazione.Properties.AutoHeight = False
        Me.edProgrGasolioAutotrazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edProgrGasolioAutotrazione.Properties.MaxLength = 65536
        Me.edProgrGasolioAutotrazione.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.edProgrGasolioAutotrazione.Size = New System.Drawing.Size(80, 20)
        '
        'lbRegistroKerosene
        '
        Me.lbRegistroKerosene.BackColor = System.Drawing.Color.Transparent
        Me.lbRegistroKerosene.Location = New System.Drawing.Point(4, 172)
        Me.lbRegistroKerosene.Name = "lbRegistroKerosene"
    End Sub

End Class
