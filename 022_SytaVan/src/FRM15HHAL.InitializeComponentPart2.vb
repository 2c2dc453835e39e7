Imports Bn__std
Imports DevExpress.XtraEditors.Controls

Partial Public Class FRM15HHAL
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponentPart2()
        Me.edTb_alpi12.EditValue = "0"
        Me.edTb_alpi12.Location = New System.Drawing.Point(460, 96)
        Me.edTb_alpi12.Name = "edTb_alpi12"
        Me.edTb_alpi12.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi12.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi12.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi12.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi12.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi12.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi12.Properties.MaxLength = 65536
        Me.edTb_alpi12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi12.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alpi11.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alpi11.EditValue = "0"
        Me.edTb_alpi11.Location = New System.Drawing.Point(460, 72)
        Me.edTb_alpi11.Name = "edTb_alpi11"
        Me.edTb_alpi11.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi11.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi11.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi11.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi11.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi11.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi11.Properties.MaxLength = 65536
        Me.edTb_alpi11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi11.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alpi10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edTb_alpi10.EditValue = "0"
        Me.edTb_alpi10.Location = New System.Drawing.Point(460, 48)
        Me.edTb_alpi10.Name = "edTb_alpi10"
        Me.edTb_alpi10.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi10.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi10.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi10.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi10.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi10.Properties.MaxLength = 65536
        Me.edTb_alpi10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi10.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alpi9.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alpi9.EditValue = "0"
        Me.edTb_alpi9.Location = New System.Drawing.Point(460, 24)
        Me.edTb_alpi9.Name = "edTb_alpi9"
        Me.edTb_alpi9.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi9.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi9.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi9.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi9.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi9.Properties.MaxLength = 65536
        Me.edTb_alpi9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi9.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alpi8.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alpi8.EditValue = "0"
        Me.edTb_alpi8.Location = New System.Drawing.Point(148, 192)
        Me.edTb_alpi8.Name = "edTb_alpi8"
        Me.edTb_alpi8.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi8.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi8.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi8.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi8.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi8.Properties.MaxLength = 65536
        Me.edTb_alpi8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi8.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alpi7.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alpi7.EditValue = "0"
        Me.edTb_alpi7.Location = New System.Drawing.Point(148, 168)
        Me.edTb_alpi7.Name = "edTb_alpi7"
        Me.edTb_alpi7.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi7.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi7.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi7.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi7.Properties.MaxLength = 65536
        Me.edTb_alpi7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi7.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alpi6.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alpi6.EditValue = "0"
        Me.edTb_alpi6.Location = New System.Drawing.Point(148, 144)
        Me.edTb_alpi6.Name = "edTb_alpi6"
        Me.edTb_alpi6.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi6.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi6.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi6.Properties.MaxLength = 65536
        Me.edTb_alpi6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi6.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alpi5.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alpi5.EditValue = "0"
        Me.edTb_alpi5.Location = New System.Drawing.Point(148, 120)
        Me.edTb_alpi5.Name = "edTb_alpi5"
        Me.edTb_alpi5.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi5.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi5.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi5.Properties.MaxLength = 65536
        Me.edTb_alpi5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi5.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alpi4.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alpi4.EditValue = "0"
        Me.edTb_alpi4.Location = New System.Drawing.Point(148, 96)
        Me.edTb_alpi4.Name = "edTb_alpi4"
        Me.edTb_alpi4.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi4.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi4.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi4.Properties.MaxLength = 65536
        Me.edTb_alpi4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi4.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alpi3.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alpi3.EditValue = "0"
        Me.edTb_alpi3.Location = New System.Drawing.Point(148, 72)
        Me.edTb_alpi3.Name = "edTb_alpi3"
        Me.edTb_alpi3.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi3.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi3.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi3.Properties.MaxLength = 65536
        Me.edTb_alpi3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi3.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alpi2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edTb_alpi2.EditValue = "0"
        Me.edTb_alpi2.Location = New System.Drawing.Point(148, 48)
        Me.edTb_alpi2.Name = "edTb_alpi2"
        Me.edTb_alpi2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi2.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi2.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi2.Properties.MaxLength = 65536
        Me.edTb_alpi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi2.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alpi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alpi1.EditValue = "0"
        Me.edTb_alpi1.Location = New System.Drawing.Point(148, 24)
        Me.edTb_alpi1.Name = "edTb_alpi1"
        Me.edTb_alpi1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi1.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi1.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi1.Properties.MaxLength = 65536
        Me.edTb_alpi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi1.Size = New System.Drawing.Size(72, 20)
        Me.lbTb_alpi16.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi16.Location = New System.Drawing.Point(320, 192)
        Me.lbTb_alpi16.Name = "lbTb_alpi16"
        Me.lbTb_alpi16.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi16.Size = New System.Drawing.Size(136, 20)
        Me.lbTb_alpi16.Text = "(R) Da 15 a 22% vol."
        Me.lbTb_alpi16.UseMnemonic = False
        Me.lbTb_alpi15.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi15.Location = New System.Drawing.Point(320, 168)
        Me.lbTb_alpi15.Name = "lbTb_alpi15"
        Me.lbTb_alpi15.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi15.Size = New System.Drawing.Size(136, 20)
        Me.lbTb_alpi15.Text = "(Q) Da 6 a 15% vol."
        Me.lbTb_alpi15.UseMnemonic = False
        Me.lbTb_alpi14.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi14.Location = New System.Drawing.Point(320, 144)
        Me.lbTb_alpi14.Name = "lbTb_alpi14"
        Me.lbTb_alpi14.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi14.Size = New System.Drawing.Size(136, 20)
        Me.lbTb_alpi14.Text = "(P) Da 7 a 8,5% vol."
        Me.lbTb_alpi14.UseMnemonic = False
        Me.lbTb_alpi13.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi13.Location = New System.Drawing.Point(320, 120)
        Me.lbTb_alpi13.Name = "lbTb_alpi13"
        Me.lbTb_alpi13.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi13.Size = New System.Drawing.Size(136, 20)
        Me.lbTb_alpi13.Text = "(O) Da 4,5 a 7% vol."
        Me.lbTb_alpi13.UseMnemonic = False
        Me.lbTb_alpi12.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi12.Location = New System.Drawing.Point(320, 96)
        Me.lbTb_alpi12.Name = "lbTb_alpi12"
        Me.lbTb_alpi12.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi12.Size = New System.Drawing.Size(136, 20)
        Me.lbTb_alpi12.Text = "(N) Da 2,25 a 4,5% vol."
        Me.lbTb_alpi12.UseMnemonic = False
        Me.lbTb_alpi11.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi11.Location = New System.Drawing.Point(320, 72)
        Me.lbTb_alpi11.Name = "lbTb_alpi11"
        Me.lbTb_alpi11.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi11.Size = New System.Drawing.Size(136, 20)
        Me.lbTb_alpi11.Text = "(M) Da 0 a 2,25% vol."
        Me.lbTb_alpi11.UseMnemonic = False
        Me.lbTb_alpi10.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi10.Location = New System.Drawing.Point(320, 48)
        Me.lbTb_alpi10.Name = "lbTb_alpi10"
        Me.lbTb_alpi10.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi10.Size = New System.Drawing.Size(136, 20)
        Me.lbTb_alpi10.Text = "(L) Da 5,5 a 8,5% vol."
        Me.lbTb_alpi10.UseMnemonic = False
        Me.lbTb_alpi5.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi5.Location = New System.Drawing.Point(4, 120)
        Me.lbTb_alpi5.Name = "lbTb_alpi5"
        Me.lbTb_alpi5.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi5.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alpi5.Text = "(E) Da 5,5 a 8% vol."
        Me.lbTb_alpi5.UseMnemonic = False
        Me.lbTb_alpi9.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi9.Location = New System.Drawing.Point(320, 24)
        Me.lbTb_alpi9.Name = "lbTb_alpi9"
        Me.lbTb_alpi9.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi9.Size = New System.Drawing.Size(136, 20)
        Me.lbTb_alpi9.Text = "(I) Da 4 a 5,5% vol."
        Me.lbTb_alpi9.UseMnemonic = False
        Me.lbTb_alpi8.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi8.Location = New System.Drawing.Point(4, 192)
        Me.lbTb_alpi8.Name = "lbTb_alpi8"
        Me.lbTb_alpi8.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi8.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alpi8.Text = "(H) Da 1,2 a 4% vol."
        Me.lbTb_alpi8.UseMnemonic = False
        Me.lbTb_alpi7.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi7.Location = New System.Drawing.Point(4, 168)
        Me.lbTb_alpi7.Name = "lbTb_alpi7"
        Me.lbTb_alpi7.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi7.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alpi7.Text = "(G) Inferiore a 5,5% vol."
        Me.lbTb_alpi7.UseMnemonic = False
        Me.lbTb_alpi6.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi6.Location = New System.Drawing.Point(4, 144)
        Me.lbTb_alpi6.Name = "lbTb_alpi6"
        Me.lbTb_alpi6.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi6.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alpi6.Text = "(F) Inferiore a 6% vol."
        Me.lbTb_alpi6.UseMnemonic = False
        Me.lbTb_alpi4.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi4.Location = New System.Drawing.Point(4, 96)
        Me.lbTb_alpi4.Name = "lbTb_alpi4"
        Me.lbTb_alpi4.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi4.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alpi4.Text = "(D) Da 2,8 a 5,5% vol."
        Me.lbTb_alpi4.UseMnemonic = False
        Me.lbTb_alpi3.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi3.Location = New System.Drawing.Point(4, 72)
        Me.lbTb_alpi3.Name = "lbTb_alpi3"
        Me.lbTb_alpi3.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi3.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alpi3.Text = "(C) Da 1,2 a 2,8% vol."
        Me.lbTb_alpi3.UseMnemonic = False
        Me.lbTb_alpi2.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi2.Location = New System.Drawing.Point(4, 48)
        Me.lbTb_alpi2.Name = "lbTb_alpi2"
        Me.lbTb_alpi2.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi2.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alpi2.Text = "(B) Da 1,2 a 6% vol."
        Me.lbTb_alpi2.UseMnemonic = False
        Me.lbTb_alpi1.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi1.Location = New System.Drawing.Point(4, 24)
        Me.lbTb_alpi1.Name = "lbTb_alpi1"
        Me.lbTb_alpi1.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi1.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alpi1.Text = "(A) Fino a 8,5% vol."
        Me.lbTb_alpi1.UseMnemonic = False
        Me.NtsPanel3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.NtsPanel3.Appearance.Options.UseBackColor = True
        Me.NtsPanel3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.NtsPanel3.Controls.Add(Me.edTb_alpi)
        Me.NtsPanel3.Controls.Add(Me.lbTb_alpi)
        Me.NtsPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.NtsPanel3.Location = New System.Drawing.Point(0, 0)
        Me.NtsPanel3.Name = "NtsPanel3"
        Me.NtsPanel3.Size = New System.Drawing.Size(642, 39)
        Me.edTb_alpi.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alpi.EditValue = "0"
        Me.edTb_alpi.Location = New System.Drawing.Point(148, 4)
        Me.edTb_alpi.Name = "edTb_alpi"
        Me.edTb_alpi.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi.Properties.MaxLength = 65536
        Me.edTb_alpi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi.Size = New System.Drawing.Size(72, 20)
        Me.lbTb_alpi.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alpi.Location = New System.Drawing.Point(4, 4)
        Me.lbTb_alpi.Name = "lbTb_alpi"
        Me.lbTb_alpi.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTb_alpi.Size = New System.Drawing.Size(132, 20)
        Me.lbTb_alpi.Text = "Aliquota normale"
        Me.lbTb_alpi.UseMnemonic = False
        Me.NtsTabPage1.AllowDrop = True
        Me.NtsTabPage1.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.NtsTabPage1.Appearance.Header.Options.UseFont = True
        Me.NtsTabPage1.Controls.Add(Me.pnTabPage1)
        Me.NtsTabPage1.Controls.Add(Me.pnTabPage1Top)
        Me.NtsTabPage1.Enable = True
        Me.NtsTabPage1.Name = "NtsTabPage1"
        Me.NtsTabPage1.Size = New System.Drawing.Size(642, 311)
        Me.NtsTabPage1.Text = "&1 - Vini tranquilli"
        Me.pnTabPage1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTabPage1.Appearance.Options.UseBackColor = True
        Me.pnTabPage1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTabPage1.Controls.Add(Me.fmTabPage1)
        Me.pnTabPage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTabPage1.Location = New System.Drawing.Point(0, 39)
        Me.pnTabPage1.Name = "pnTabPage1"
        Me.pnTabPage1.Size = New System.Drawing.Size(642, 272)
        Me.fmTabPage1.AllowDrop = True
        Me.fmTabPage1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmTabPage1.Appearance.Options.UseBackColor = True
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt16)
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt15)
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt14)
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt13)
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt12)
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt11)
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt10)
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt9)
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt8)
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt7)
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt6)
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt5)
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt4)
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt3)
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt2)
        Me.fmTabPage1.Controls.Add(Me.edTb_alvt1)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt16)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt15)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt14)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt13)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt12)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt11)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt10)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt5)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt9)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt8)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt7)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt6)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt4)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt3)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt2)
        Me.fmTabPage1.Controls.Add(Me.lbTb_alvt1)
        Me.fmTabPage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fmTabPage1.Location = New System.Drawing.Point(0, 0)
        Me.fmTabPage1.Name = "fmTabPage1"
        Me.fmTabPage1.Size = New System.Drawing.Size(642, 272)
        Me.fmTabPage1.Text = "ALIQUOTE RIDOTTE"
        Me.edTb_alvt16.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alvt16.EditValue = "0"
        Me.edTb_alvt16.Location = New System.Drawing.Point(460, 192)
        Me.edTb_alvt16.Name = "edTb_alvt16"
        Me.edTb_alvt16.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alvt16.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alvt16.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alvt16.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alvt16.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alvt16.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alvt16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alvt16.Properties.MaxLength = 65536
        Me.edTb_alvt16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alvt16.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alvt15.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alvt15.EditValue = "0"
        Me.edTb_alvt15.Location = New System.Drawing.Point(460, 168)
        Me.edTb_alvt15.Name = "edTb_alvt15"
        Me.edTb_alvt15.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alvt15.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alvt15.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alvt15.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alvt15.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alvt15.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alvt15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alvt15.Properties.MaxLength = 65536
        Me.edTb_alvt15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alvt15.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alvt14.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alvt14.EditValue = "0"
        Me.edTb_alvt14.Location = New System.Drawing.Point(460, 144)
        Me.edTb_alvt14.Name = "edTb_alvt14"
        Me.edTb_alvt14.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alvt14.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alvt14.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alvt14.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alvt14.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alvt14.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alvt14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alvt14.Properties.MaxLength = 65536
        Me.edTb_alvt14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alvt14.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alvt13.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alvt13.EditValue = "0"
        Me.edTb_alvt13.Location = New System.Drawing.Point(460, 120)
        Me.edTb_alvt13.Name = "edTb_alvt13"
        Me.edTb_alvt13.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alvt13.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alvt13.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alvt13.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alvt13.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alvt13.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alvt13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alvt13.Properties.MaxLength = 65536
        Me.edTb_alvt13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alvt13.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alvt12.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alvt12.EditValue = "0"
        Me.edTb_alvt12.Location = New System.Drawing.Point(460, 96)
        Me.edTb_alvt12.Name = "edTb_alvt12"
        Me.edTb_alvt12.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alvt12.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alvt12.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alvt12.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alvt12.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alvt12.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alvt12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alvt12.Properties.MaxLength = 65536
        Me.edTb_alvt12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alvt12.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alvt11.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alvt11.EditValue = "0"
        Me.edTb_alvt11.Location = New System.Drawing.Point(460, 72)
        Me.edTb_alvt11.Name = "edTb_alvt11"
        Me.edTb_alvt11.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alvt11.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alvt11.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alvt11.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alvt11.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alvt11.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alvt11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alvt11.Properties.MaxLength = 65536
        Me.edTb_alvt11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alvt11.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alvt10.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alvt10.EditValue = "0"
        Me.edTb_alvt10.Location = New System.Drawing.Point(460, 48)
        Me.edTb_alvt10.Name = "edTb_alvt10"
        Me.edTb_alvt10.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alvt10.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alvt10.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alvt10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alvt10.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alvt10.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alvt10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alvt10.Properties.MaxLength = 65536
        Me.edTb_alvt10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alvt10.Size = New System.Drawing.Size(72, 20)
        Me.edTb_alvt9.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alvt9.EditValue = "0"
        Me.edTb_alvt9.Location = New System.Drawing.Point(460, 24)
        Me.edTb_alvt9.Name = "edTb_alvt9"
        Me.edTb_alvt9.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alvt9.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alvt9.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alvt9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alvt9.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alvt9.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alvt9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alvt9.Properties.MaxLength = 65536
        Me.edTb_alvt9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alvt9.Size = New System.Drawing.Size(72, 20)
    End Sub

End Class
