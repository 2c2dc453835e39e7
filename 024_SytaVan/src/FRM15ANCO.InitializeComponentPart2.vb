Imports DevExpress.XtraEditors

Partial Public Class FRM15ANCO
    Inherits FRM__CHIL

#Region " Codice generato dalla Finestra Maschere "

    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15ANCO))
        Me.edAn_perc1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAn_perc1.Properties.Appearance.Options.UseBackColor = True
        Me.edAn_perc1.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_perc1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAn_perc1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_perc1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_perc1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_perc1.Properties.MaxLength = 65536
        Me.edAn_perc1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_perc1.Size = New System.Drawing.Size(232, 20)
        'edAn_datammissione
        Me.edAn_datammissione.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_datammissione.EditValue = "01/01/1900"
        Me.edAn_datammissione.Location = New System.Drawing.Point(180, 72)
        Me.edAn_datammissione.Name = "edAn_datammissione"
        Me.edAn_datammissione.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_datammissione.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_datammissione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_datammissione.Properties.MaxLength = 65536
        Me.edAn_datammissione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_datammissione.Size = New System.Drawing.Size(232, 20)
        'edAn_Perc2
        Me.edAn_Perc2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_Perc2.EditValue = "0"
        Me.edAn_Perc2.Location = New System.Drawing.Point(180, 168)
        Me.edAn_Perc2.Name = "edAn_Perc2"
        Me.edAn_Perc2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAn_Perc2.Properties.Appearance.Options.UseBackColor = True
        Me.edAn_Perc2.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_Perc2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAn_Perc2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_Perc2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_Perc2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_Perc2.Properties.MaxLength = 65536
        Me.edAn_Perc2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_Perc2.Size = New System.Drawing.Size(232, 20)
        'edAn_maxsottoscr
        Me.edAn_maxsottoscr.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_maxsottoscr.EditValue = "0"
        Me.edAn_maxsottoscr.Location = New System.Drawing.Point(180, 48)
        Me.edAn_maxsottoscr.Name = "edAn_maxsottoscr"
        Me.edAn_maxsottoscr.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAn_maxsottoscr.Properties.Appearance.Options.UseBackColor = True
        Me.edAn_maxsottoscr.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_maxsottoscr.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAn_maxsottoscr.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_maxsottoscr.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_maxsottoscr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_maxsottoscr.Properties.MaxLength = 65536
        Me.edAn_maxsottoscr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_maxsottoscr.Size = New System.Drawing.Size(232, 20)
        'edAn_sottoscr
        Me.edAn_sottoscr.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_sottoscr.EditValue = "0"
        Me.edAn_sottoscr.Location = New System.Drawing.Point(180, 24)
        Me.edAn_sottoscr.Name = "edAn_sottoscr"
        Me.edAn_sottoscr.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAn_sottoscr.Properties.Appearance.Options.UseBackColor = True
        Me.edAn_sottoscr.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_sottoscr.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAn_sottoscr.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_sottoscr.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_sottoscr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_sottoscr.Properties.MaxLength = 65536
        Me.edAn_sottoscr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_sottoscr.Size = New System.Drawing.Size(232, 20)
        'lbAn_perc2
        Me.lbAn_perc2.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_perc2.Location = New System.Drawing.Point(4, 168)
        Me.lbAn_perc2.Name = "lbAn_perc2"
        Me.lbAn_perc2.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_perc2.Size = New System.Drawing.Size(172, 20)
        Me.lbAn_perc2.Text = "Perc. secondo supero"
        Me.lbAn_perc2.UseMnemonic = False
        'lbAn_perc1
        Me.lbAn_perc1.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_perc1.Location = New System.Drawing.Point(4, 144)
        Me.lbAn_perc1.Name = "lbAn_perc1"
        Me.lbAn_perc1.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_perc1.Size = New System.Drawing.Size(172, 20)
        Me.lbAn_perc1.Text = "Perc. primo supero"
        Me.lbAn_perc1.UseMnemonic = False
        'lbAn_tipsup
        Me.lbAn_tipsup.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_tipsup.Location = New System.Drawing.Point(4, 120)
        Me.lbAn_tipsup.Name = "lbAn_tipsup"
        Me.lbAn_tipsup.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_tipsup.Size = New System.Drawing.Size(172, 20)
        Me.lbAn_tipsup.Text = "Tipo supero quant./perc."
        Me.lbAn_tipsup.UseMnemonic = False
        'lbAn_tipcon
        Me.lbAn_tipcon.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_tipcon.Location = New System.Drawing.Point(4, 96)
        Me.lbAn_tipcon.Name = "lbAn_tipcon"
        Me.lbAn_tipcon.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_tipcon.Size = New System.Drawing.Size(172, 20)
        Me.lbAn_tipcon.Text = "Tipo contr. supero"
        Me.lbAn_tipcon.UseMnemonic = False
        'lbAn_datammissione
        Me.lbAn_datammissione.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_datammissione.Location = New System.Drawing.Point(4, 72)
        Me.lbAn_datammissione.Name = "lbAn_datammissione"
        Me.lbAn_datammissione.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_datammissione.Size = New System.Drawing.Size(172, 20)
        Me.lbAn_datammissione.Text = "Data ammissione"
        Me.lbAn_datammissione.UseMnemonic = False
        'lbAn_maxsottoscr
        Me.lbAn_maxsottoscr.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_maxsottoscr.Location = New System.Drawing.Point(4, 48)
        Me.lbAn_maxsottoscr.Name = "lbAn_maxsottoscr"
        Me.lbAn_maxsottoscr.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_maxsottoscr.Size = New System.Drawing.Size(172, 20)
        Me.lbAn_maxsottoscr.Text = "Quantita massima sottoscritta"
        Me.lbAn_maxsottoscr.UseMnemonic = False
        'lbAn_sottoscr
        Me.lbAn_sottoscr.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_sottoscr.Location = New System.Drawing.Point(4, 24)
        Me.lbAn_sottoscr.Name = "lbAn_sottoscr"
        Me.lbAn_sottoscr.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_sottoscr.Size = New System.Drawing.Size(172, 20)
        Me.lbAn_sottoscr.Text = "Quantità sottoscritta"
        Me.lbAn_sottoscr.UseMnemonic = False
        'fmNote
        Me.fmNote.AllowDrop = True
        Me.fmNote.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmNote.Appearance.Options.UseBackColor = True
        Me.fmNote.Controls.Add(Me.edAn_note1)
        Me.fmNote.Controls.Add(Me.edAn_note2)
        Me.fmNote.Controls.Add(Me.edAn_note5)
        Me.fmNote.Controls.Add(Me.edAn_note3)
        Me.fmNote.Controls.Add(Me.edAn_note4)
        Me.fmNote.Location = New System.Drawing.Point(468, 260)
        Me.fmNote.Margin = New System.Windows.Forms.Padding(4)
        Me.fmNote.Name = "fmNote"
        Me.fmNote.Size = New System.Drawing.Size(456, 248)
        Me.fmNote.Text = "NOTE"
        Me.fmNote.Tile = True
        Me.fmNote.TileIndex = 3
        'edAn_note1
        Me.edAn_note1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edAn_note1.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_note1.EditValue = ""
        Me.edAn_note1.Location = New System.Drawing.Point(4, 24)
        Me.edAn_note1.Name = "edAn_note1"
        Me.edAn_note1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_note1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_note1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_note1.Properties.MaxLength = 65536
        Me.edAn_note1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_note1.Size = New System.Drawing.Size(440, 20)
        'edAn_note2
        Me.edAn_note2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edAn_note2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_note2.EditValue = ""
        Me.edAn_note2.Location = New System.Drawing.Point(4, 48)
        Me.edAn_note2.Name = "edAn_note2"
        Me.edAn_note2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_note2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_note2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_note2.Properties.MaxLength = 65536
        Me.edAn_note2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_note2.Size = New System.Drawing.Size(440, 20)
        'edAn_note5
        Me.edAn_note5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edAn_note5.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_note5.EditValue = ""
        Me.edAn_note5.Location = New System.Drawing.Point(4, 120)
        Me.edAn_note5.Name = "edAn_note5"
        Me.edAn_note5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_note5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_note5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_note5.Properties.MaxLength = 65536
        Me.edAn_note5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_note5.Size = New System.Drawing.Size(440, 20)
        'edAn_note3
        Me.edAn_note3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edAn_note3.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_note3.EditValue = ""
        Me.edAn_note3.Location = New System.Drawing.Point(4, 72)
        Me.edAn_note3.Name = "edAn_note3"
        Me.edAn_note3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_note3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_note3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_note3.Properties.MaxLength = 65536
        Me.edAn_note3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_note3.Size = New System.Drawing.Size(440, 20)
        'edAn_note4
        Me.edAn_note4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edAn_note4.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_note4.EditValue = ""
        Me.edAn_note4.Location = New System.Drawing.Point(4, 96)
        Me.edAn_note4.Name = "edAn_note4"
        Me.edAn_note4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_note4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_note4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_note4.Properties.MaxLength = 65536
        Me.edAn_note4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_note4.Size = New System.Drawing.Size(440, 20)
        'NtsTabPage1
        Me.NtsTabPage1.AllowDrop = True
        Me.NtsTabPage1.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.NtsTabPage1.Appearance.Header.Options.UseFont = True
        Me.NtsTabPage1.Controls.Add(Me.flSoci1)
        Me.NtsTabPage1.Enable = True
        Me.NtsTabPage1.Name = "NtsTabPage1"
        Me.NtsTabPage1.Size = New System.Drawing.Size(1037, 332)
        Me.NtsTabPage1.Text = "&1 - Generale"
        'flSoci1
        Me.flSoci1.AllowDrop = True
        Me.flSoci1.AutoScroll = True
        Me.flSoci1.Controls.Add(Me.fmGenerale)
        Me.flSoci1.Controls.Add(Me.fmPrecedenti)
        Me.flSoci1.Controls.Add(Me.fmPersonale)
        Me.flSoci1.Controls.Add(Me.fmRappresentante)
        Me.flSoci1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flSoci1.Location = New System.Drawing.Point(0, 0)
        Me.flSoci1.Name = "flSoci1"
        Me.flSoci1.Size = New System.Drawing.Size(1037, 332)
        Me.flSoci1.TabIndex = 650
        'fmGenerale
        Me.fmGenerale.AllowDrop = True
        Me.fmGenerale.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmGenerale.Appearance.Options.UseBackColor = True
        Me.fmGenerale.Controls.Add(Me.lbAn_datvar)
        Me.fmGenerale.Controls.Add(Me.edAn_datvar)
        Me.fmGenerale.Controls.Add(Me.lbXx_telef)
        Me.fmGenerale.Controls.Add(Me.edXx_cell)
        Me.fmGenerale.Controls.Add(Me.lbXx_faxtlx)
        Me.fmGenerale.Controls.Add(Me.edXx_telef)
        Me.fmGenerale.Controls.Add(Me.edXx_faxtlx)
        Me.fmGenerale.Controls.Add(Me.lbAn_codselez)
        Me.fmGenerale.Controls.Add(Me.lbXx_email)
        Me.fmGenerale.Controls.Add(Me.lbXx_cell)
        Me.fmGenerale.Controls.Add(Me.edXx_email)
        Me.fmGenerale.Controls.Add(Me.cbAn_codselez)
        Me.fmGenerale.Controls.Add(Me.lbAn_cciaa)
        Me.fmGenerale.Controls.Add(Me.edAn_cciaa)
        Me.fmGenerale.Location = New System.Drawing.Point(4, 4)
        Me.fmGenerale.Margin = New System.Windows.Forms.Padding(4)
        Me.fmGenerale.Name = "fmGenerale"
        Me.fmGenerale.Size = New System.Drawing.Size(456, 248)
        Me.fmGenerale.Text = "DATI GENERALI"
        Me.fmGenerale.Tile = True
        Me.fmGenerale.TileIndex = 0
        'lbAn_datvar
        Me.lbAn_datvar.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_datvar.Location = New System.Drawing.Point(4, 168)
        Me.lbAn_datvar.Name = "lbAn_datvar"
        Me.lbAn_datvar.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_datvar.Size = New System.Drawing.Size(112, 20)
        Me.lbAn_datvar.Text = "Data variazione"
        Me.lbAn_datvar.UseMnemonic = False
        'edAn_datvar
        Me.edAn_datvar.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_datvar.EditValue = "01/01/1900"
        Me.edAn_datvar.Location = New System.Drawing.Point(120, 168)
        Me.edAn_datvar.Name = "edAn_datvar"
        Me.edAn_datvar.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_datvar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_datvar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_datvar.Properties.MaxLength = 65536
        Me.edAn_datvar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_datvar.Size = New System.Drawing.Size(144, 20)
        'lbXx_telef
        Me.lbXx_telef.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_telef.Location = New System.Drawing.Point(4, 24)
        Me.lbXx_telef.Name = "lbXx_telef"
        Me.lbXx_telef.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbXx_telef.Size = New System.Drawing.Size(112, 20)
        Me.lbXx_telef.Text = "Telefono"
        Me.lbXx_telef.UseMnemonic = False
        'edXx_cell
        Me.edXx_cell.AutoEllipsis = True
        Me.edXx_cell.BackColor = System.Drawing.Color.Transparent
        Me.edXx_cell.Cursor = System.Windows.Forms.Cursors.Default
        Me.edXx_cell.Location = New System.Drawing.Point(120, 48)
        Me.edXx_cell.Name = "edXx_cell"
        Me.edXx_cell.NTSBordeStyle = NTSLabel.NTSBorderStyle.Blend
        Me.edXx_cell.Size = New System.Drawing.Size(164, 20)
        Me.edXx_cell.Text = ""
        Me.edXx_cell.UseMnemonic = False
        'lbXx_faxtlx
        Me.lbXx_faxtlx.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_faxtlx.Location = New System.Drawing.Point(4, 72)
        Me.lbXx_faxtlx.Name = "lbXx_faxtlx"
        Me.lbXx_faxtlx.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbXx_faxtlx.Size = New System.Drawing.Size(112, 20)
        Me.lbXx_faxtlx.Text = "Fax"
        Me.lbXx_faxtlx.UseMnemonic = False
        'edXx_telef
        Me.edXx_telef.AutoEllipsis = True
        Me.edXx_telef.BackColor = System.Drawing.Color.Transparent
        Me.edXx_telef.Cursor = System.Windows.Forms.Cursors.Default
        Me.edXx_telef.Location = New System.Drawing.Point(120, 24)
        Me.edXx_telef.Name = "edXx_telef"
        Me.edXx_telef.NTSBordeStyle = NTSLabel.NTSBorderStyle.Blend
        Me.edXx_telef.Size = New System.Drawing.Size(164, 20)
        Me.edXx_telef.Text = ""
        Me.edXx_telef.UseMnemonic = False
        'edXx_faxtlx
        Me.edXx_faxtlx.AutoEllipsis = True
        Me.edXx_faxtlx.BackColor = System.Drawing.Color.Transparent
        Me.edXx_faxtlx.Cursor = System.Windows.Forms.Cursors.Default
        Me.edXx_faxtlx.Location = New System.Drawing.Point(120, 72)
        Me.edXx_faxtlx.Name = "edXx_faxtlx"
        Me.edXx_faxtlx.NTSBordeStyle = NTSLabel.NTSBorderStyle.Blend
        Me.edXx_faxtlx.Size = New System.Drawing.Size(164, 20)
        Me.edXx_faxtlx.Text = ""
        Me.edXx_faxtlx.UseMnemonic = False
        'lbAn_codselez
        Me.lbAn_codselez.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_codselez.Location = New System.Drawing.Point(4, 120)
        Me.lbAn_codselez.Name = "lbAn_codselez"
        Me.lbAn_codselez.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_codselez.Size = New System.Drawing.Size(112, 20)
        Me.lbAn_codselez.Text = "Codice selezione"
        Me.lbAn_codselez.UseMnemonic = False
        'lbXx_email
        Me.lbXx_email.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_email.Location = New System.Drawing.Point(4, 96)
        Me.lbXx_email.Name = "lbXx_email"
        Me.lbXx_email.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbXx_email.Size = New System.Drawing.Size(112, 20)
        Me.lbXx_email.Text = "Email"
        Me.lbXx_email.UseMnemonic = False
        'lbXx_cell
        Me.lbXx_cell.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_cell.Location = New System.Drawing.Point(4, 48)
        Me.lbXx_cell.Name = "lbXx_cell"
        Me.lbXx_cell.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbXx_cell.Size = New System.Drawing.Size(112, 20)
        Me.lbXx_cell.Text = "Cellulare"
        Me.lbXx_cell.UseMnemonic = False
        'edXx_email
        Me.edXx_email.AutoEllipsis = True
        Me.edXx_email.BackColor = System.Drawing.Color.Transparent
        Me.edXx_email.Cursor = System.Windows.Forms.Cursors.Default
        Me.edXx_email.Location = New System.Drawing.Point(120, 96)
        Me.edXx_email.Name = "edXx_email"
        Me.edXx_email.NTSBordeStyle = NTSLabel.NTSBorderStyle.Blend
        Me.edXx_email.Size = New System.Drawing.Size(292, 20)
        Me.edXx_email.Text = ""
        Me.edXx_email.UseMnemonic = False
        'cbAn_codselez
        Me.cbAn_codselez.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbAn_codselez.Location = New System.Drawing.Point(120, 120)
        Me.cbAn_codselez.Name = "cbAn_codselez"
        Me.cbAn_codselez.Properties.AutoHeight = False
        Me.cbAn_codselez.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAn_codselez.Properties.DropDownRows = 30
        Me.cbAn_codselez.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAn_codselez.Size = New System.Drawing.Size(164, 20)
        'lbAn_cciaa
        Me.lbAn_cciaa.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_cciaa.Location = New System.Drawing.Point(4, 144)
        Me.lbAn_cciaa.Name = "lbAn_cciaa"
        Me.lbAn_cciaa.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_cciaa.Size = New System.Drawing.Size(112, 20)
        Me.lbAn_cciaa.Text = "Iscrizione CCIAA"
        Me.lbAn_cciaa.UseMnemonic = False
        'edAn_cciaa
        Me.edAn_cciaa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_cciaa.EditValue = ""
        Me.edAn_cciaa.Location = New System.Drawing.Point(120, 144)
        Me.edAn_cciaa.Name = "edAn_cciaa"
        Me.edAn_cciaa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_cciaa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_cciaa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_cciaa.Properties.MaxLength = 65536
        Me.edAn_cciaa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_cciaa.Size = New System.Drawing.Size(164, 20)
        'fmPrecedenti
        Me.fmPrecedenti.AllowDrop = True
        Me.fmPrecedenti.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPrecedenti.Appearance.Options.UseBackColor = True
        Me.fmPrecedenti.Controls.Add(Me.edAn_parivatitolare2)
        Me.fmPrecedenti.Controls.Add(Me.edAn_parivatitolare1)
        Me.fmPrecedenti.Controls.Add(Me.edAn_codfistitolare2)
        Me.fmPrecedenti.Controls.Add(Me.ckAn_pivaver)
        Me.fmPrecedenti.Controls.Add(Me.edAn_codfistitolare1)
        Me.fmPrecedenti.Controls.Add(Me.lbAn_codfistitolare1)
        Me.fmPrecedenti.Controls.Add(Me.lbAn_parivatitolare1)
        Me.fmPrecedenti.Location = New System.Drawing.Point(468, 4)
        Me.fmPrecedenti.Margin = New System.Windows.Forms.Padding(4)
        Me.fmPrecedenti.Name = "fmPrecedenti"
        Me.fmPrecedenti.Size = New System.Drawing.Size(456, 248)
        Me.fmPrecedenti.Text = "PRECEDENTI INTESTATARI ANAGRAFE VITIVINICOLA PER MODELLO F2"
        Me.fmPrecedenti.Tile = True
        Me.fmPrecedenti.TileIndex = 1
        'edAn_parivatitolare2
        Me.edAn_parivatitolare2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_parivatitolare2.EditValue = ""
        Me.edAn_parivatitolare2.Location = New System.Drawing.Point(276, 48)
        Me.edAn_parivatitolare2.Name = "edAn_parivatitolare2"
        Me.edAn_parivatitolare2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_parivatitolare2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_parivatitolare2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_parivatitolare2.Properties.MaxLength = 65536
        Me.edAn_parivatitolare2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_parivatitolare2.Size = New System.Drawing.Size(160, 20)
        'edAn_parivatitolare1
        Me.edAn_parivatitolare1.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_parivatitolare1.EditValue = ""
        Me.edAn_parivatitolare1.Location = New System.Drawing.Point(112, 48)
        Me.edAn_parivatitolare1.Name = "edAn_parivatitolare1"
        Me.edAn_parivatitolare1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_parivatitolare1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_parivatitolare1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_parivatitolare1.Properties.MaxLength = 65536
        Me.edAn_parivatitolare1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_parivatitolare1.Size = New System.Drawing.Size(160, 20)
        'edAn_codfistitolare2
        Me.edAn_codfistitolare2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_codfistitolare2.EditValue = ""
        Me.edAn_codfistitolare2.Location = New System.Drawing.Point(276, 24)
        Me.edAn_codfistitolare2.Name = "edAn_codfistitolare2"
        Me.edAn_codfistitolare2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_codfistitolare2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_codfistitolare2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_codfistitolare2.Properties.MaxLength = 65536
        Me.edAn_codfistitolare2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_codfistitolare2.Size = New System.Drawing.Size(160, 20)
        'ckAn_pivaver
        Me.ckAn_pivaver.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckAn_pivaver.Location = New System.Drawing.Point(4, 72)
        Me.ckAn_pivaver.Name = "ckAn_pivaver"
        Me.ckAn_pivaver.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckAn_pivaver.Properties.Appearance.Options.UseBackColor = True
        Me.ckAn_pivaver.Properties.AutoHeight = False
        Me.ckAn_pivaver.Properties.Caption = "Partita IVA verificata"
        Me.ckAn_pivaver.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style9
        Me.ckAn_pivaver.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckAn_pivaver.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckAn_pivaver.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckAn_pivaver.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckAn_pivaver.Size = New System.Drawing.Size(152, 20)
        'edAn_codfistitolare1
        Me.edAn_codfistitolare1.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_codfistitolare1.EditValue = ""
        Me.edAn_codfistitolare1.Location = New System.Drawing.Point(112, 24)
        Me.edAn_codfistitolare1.Name = "edAn_codfistitolare1"
        Me.edAn_codfistitolare1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_codfistitolare1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_codfistitolare1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_codfistitolare1.Properties.MaxLength = 65536
        Me.edAn_codfistitolare1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_codfistitolare1.Size = New System.Drawing.Size(160, 20)
        'lbAn_codfistitolare1
        Me.lbAn_codfistitolare1.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_codfistitolare1.Location = New System.Drawing.Point(4, 24)
        Me.lbAn_codfistitolare1.Name = "lbAn_codfistitolare1"
        Me.lbAn_codfistitolare1.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_codfistitolare1.Size = New System.Drawing.Size(104, 20)
        Me.lbAn_codfistitolare1.Text = "Codice fiscale 1-2"
        Me.lbAn_codfistitolare1.UseMnemonic = False
        'lbAn_parivatitolare1
        Me.lbAn_parivatitolare1.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_parivatitolare1.Location = New System.Drawing.Point(4, 48)
        Me.lbAn_parivatitolare1.Name = "lbAn_parivatitolare1"
        Me.lbAn_parivatitolare1.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_parivatitolare1.Size = New System.Drawing.Size(104, 20)
        Me.lbAn_parivatitolare1.Text = "Partita IVA 1-2"
        Me.lbAn_parivatitolare1.UseMnemonic = False
        'fmPersonale
        Me.fmPersonale.AllowDrop = True
        Me.fmPersonale.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPersonale.Appearance.Options.UseBackColor = True
        Me.fmPersonale.Controls.Add(Me.lbAn_datnasc)
        Me.fmPersonale.Controls.Add(Me.edAn_datnasc)
        Me.fmPersonale.Controls.Add(Me.lbAn_provnasc)
        Me.fmPersonale.Controls.Add(Me.lbAn_cittanasc)
        Me.fmPersonale.Controls.Add(Me.edAn_provnasc)
        Me.fmPersonale.Controls.Add(Me.edAn_cittanasc)
        Me.fmPersonale.Controls.Add(Me.lbAn_sesso)
        Me.fmPersonale.Controls.Add(Me.cbAn_sesso)
        Me.fmPersonale.Location = New System.Drawing.Point(4, 260)
        Me.fmPersonale.Margin = New System.Windows.Forms.Padding(4)
        Me.fmPersonale.Name = "fmPersonale"
        Me.fmPersonale.Size = New System.Drawing.Size(456, 248)
        Me.fmPersonale.Text = "DATI PERSONALI"
        Me.fmPersonale.Tile = True
        Me.fmPersonale.TileIndex = 2
        'lbAn_datnasc
        Me.lbAn_datnasc.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_datnasc.Location = New System.Drawing.Point(4, 48)
        Me.lbAn_datnasc.Name = "lbAn_datnasc"
        Me.lbAn_datnasc.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_datnasc.Size = New System.Drawing.Size(96, 20)
        Me.lbAn_datnasc.Text = "Data di nascita"
        Me.lbAn_datnasc.UseMnemonic = False
        'edAn_datnasc
        Me.edAn_datnasc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_datnasc.EditValue = "01/01/1900"
        Me.edAn_datnasc.Location = New System.Drawing.Point(112, 48)
        Me.edAn_datnasc.Name = "edAn_datnasc"
        Me.edAn_datnasc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_datnasc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_datnasc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_datnasc.Properties.MaxLength = 65536
        Me.edAn_datnasc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_datnasc.Size = New System.Drawing.Size(228, 20)
        'lbAn_provnasc
        Me.lbAn_provnasc.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_provnasc.Location = New System.Drawing.Point(4, 96)
        Me.lbAn_provnasc.Name = "lbAn_provnasc"
        Me.lbAn_provnasc.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_provnasc.Size = New System.Drawing.Size(96, 20)
        Me.lbAn_provnasc.Text = "Provincia nascita"
        Me.lbAn_provnasc.UseMnemonic = False
        'lbAn_cittanasc
        Me.lbAn_cittanasc.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_cittanasc.Location = New System.Drawing.Point(4, 72)
        Me.lbAn_cittanasc.Name = "lbAn_cittanasc"
        Me.lbAn_cittanasc.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_cittanasc.Size = New System.Drawing.Size(96, 20)
        Me.lbAn_cittanasc.Text = "Città di nascita"
        Me.lbAn_cittanasc.UseMnemonic = False
        'edAn_provnasc
        Me.edAn_provnasc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_provnasc.EditValue = ""
        Me.edAn_provnasc.Location = New System.Drawing.Point(112, 96)
        Me.edAn_provnasc.Name = "edAn_provnasc"
        Me.edAn_provnasc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_provnasc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_provnasc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_provnasc.Properties.MaxLength = 65536
        Me.edAn_provnasc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_provnasc.Size = New System.Drawing.Size(228, 20)
        'edAn_cittanasc
        Me.edAn_cittanasc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_cittanasc.EditValue = ""
        Me.edAn_cittanasc.Location = New System.Drawing.Point(112, 72)
        Me.edAn_cittanasc.Name = "edAn_cittanasc"
        Me.edAn_cittanasc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_cittanasc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_cittanasc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_cittanasc.Properties.MaxLength = 65536
        Me.edAn_cittanasc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_cittanasc.Size = New System.Drawing.Size(228, 20)
        'lbAn_sesso
        Me.lbAn_sesso.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_sesso.Location = New System.Drawing.Point(4, 24)
        Me.lbAn_sesso.Name = "lbAn_sesso"
        Me.lbAn_sesso.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_sesso.Size = New System.Drawing.Size(96, 20)
        Me.lbAn_sesso.Text = "Sesso"
        Me.lbAn_sesso.UseMnemonic = False
        'cbAn_sesso
        Me.cbAn_sesso.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbAn_sesso.Location = New System.Drawing.Point(112, 24)
        Me.cbAn_sesso.Name = "cbAn_sesso"
        Me.cbAn_sesso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAn_sesso.Properties.DropDownRows = 30
        Me.cbAn_sesso.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAn_sesso.Size = New System.Drawing.Size(228, 20)
        'fmRappresentante
        Me.fmRappresentante.AllowDrop = True
        Me.fmRappresentante.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmRappresentante.Appearance.Options.UseBackColor = True
        Me.fmRappresentante.Controls.Add(Me.edXx_rappresentante)
        Me.fmRappresentante.Controls.Add(Me.lbAn_rappresentante)
        Me.fmRappresentante.Controls.Add(Me.edAn_rappresentante)
        Me.fmRappresentante.Location = New System.Drawing.Point(468, 260)
        Me.fmRappresentante.Margin = New System.Windows.Forms.Padding(4)
        Me.fmRappresentante.Name = "fmRappresentante"
        Me.fmRappresentante.Size = New System.Drawing.Size(456, 248)
        Me.fmRappresentante.Text = "RAPPRESENTANTE"
        Me.fmRappresentante.Tile = True
        Me.fmRappresentante.TileIndex = 3
        'edXx_rappresentante
        Me.edXx_rappresentante.BackColor = System.Drawing.Color.Transparent
        Me.edXx_rappresentante.Cursor = System.Windows.Forms.Cursors.Default
        Me.edXx_rappresentante.Location = New System.Drawing.Point(4, 48)
        Me.edXx_rappresentante.Name = "edXx_rappresentante"
        Me.edXx_rappresentante.Size = New System.Drawing.Size(448, 140)
        Me.edXx_rappresentante.Text = ""
        Me.edXx_rappresentante.UseMnemonic = False
        'lbAn_rappresentante
        Me.lbAn_rappresentante.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_rappresentante.Location = New System.Drawing.Point(4, 24)
        Me.lbAn_rappresentante.Name = "lbAn_rappresentante"
        Me.lbAn_rappresentante.NTSBordeStyle = NTSLabel.NTSBorderStyle.Text3D
        Me.lbAn_rappresentante.Size = New System.Drawing.Size(116, 20)
        Me.lbAn_rappresentante.Text = "Rappresentante"
        Me.lbAn_rappresentante.UseMnemonic = False
        'edAn_rappresentante
        Me.edAn_rappresentante.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_rappresentante.EditValue = "0"
        Me.edAn_rappresentante.Location = New System.Drawing.Point(124, 24)
        Me.edAn_rappresentante.Name = "edAn_rappresentante"
        Me.edAn_rappresentante.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAn_rappresentante.Properties.Appearance.Options.UseBackColor = True
        Me.edAn_rappresentante.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_rappresentante.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAn_rappresentante.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_rappresentante.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_rappresentante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_rappresentante.Properties.MaxLength = 65536
        Me.edAn_rappresentante.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_rappresentante.Size = New System.Drawing.Size(232, 20)
    End Sub

#End Region

End Class
