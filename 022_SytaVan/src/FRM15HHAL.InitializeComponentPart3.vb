Imports SytaVan.Global
Imports System.Data.SqlClient
Imports System.Math
Imports SytaVan.CostantiGlobali


Partial Public Class FRM15HHAL

  Inherits SytaVan.FRM__CHIL

#Region " Codice generato da Progettazione Windows Form "

  Private Sub InitializeComponentPart3()

    '
    'edTb_alvt8
    '
    Me.edTb_alvt8.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvt8.EditValue = "0"
    Me.edTb_alvt8.Location = New System.Drawing.Point(148, 192)
    Me.edTb_alvt8.Name = "edTb_alvt8"
    Me.edTb_alvt8.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvt8.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvt8.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvt8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvt8.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvt8.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvt8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvt8.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvt8.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvt8.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvt7
    '
    Me.edTb_alvt7.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvt7.EditValue = "0"
    Me.edTb_alvt7.Location = New System.Drawing.Point(148, 168)
    Me.edTb_alvt7.Name = "edTb_alvt7"
    Me.edTb_alvt7.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvt7.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvt7.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvt7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvt7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvt7.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvt7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvt7.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvt7.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvt7.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvt6
    '
    Me.edTb_alvt6.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvt6.EditValue = "0"
    Me.edTb_alvt6.Location = New System.Drawing.Point(148, 144)
    Me.edTb_alvt6.Name = "edTb_alvt6"
    Me.edTb_alvt6.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvt6.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvt6.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvt6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvt6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvt6.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvt6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvt6.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvt6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvt6.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvt5
    '
    Me.edTb_alvt5.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvt5.EditValue = "0"
    Me.edTb_alvt5.Location = New System.Drawing.Point(148, 120)
    Me.edTb_alvt5.Name = "edTb_alvt5"
    Me.edTb_alvt5.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvt5.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvt5.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvt5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvt5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvt5.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvt5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvt5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvt5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvt5.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvt4
    '
    Me.edTb_alvt4.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvt4.EditValue = "0"
    Me.edTb_alvt4.Location = New System.Drawing.Point(148, 96)
    Me.edTb_alvt4.Name = "edTb_alvt4"
    Me.edTb_alvt4.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvt4.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvt4.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvt4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvt4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvt4.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvt4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvt4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvt4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvt4.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvt3
    '
    Me.edTb_alvt3.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvt3.EditValue = "0"
    Me.edTb_alvt3.Location = New System.Drawing.Point(148, 72)
    Me.edTb_alvt3.Name = "edTb_alvt3"
    Me.edTb_alvt3.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvt3.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvt3.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvt3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvt3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvt3.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvt3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvt3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvt3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvt3.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvt2
    '
    Me.edTb_alvt2.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvt2.EditValue = "0"
    Me.edTb_alvt2.Location = New System.Drawing.Point(148, 48)
    Me.edTb_alvt2.Name = "edTb_alvt2"
    Me.edTb_alvt2.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvt2.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvt2.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvt2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvt2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvt2.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvt2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvt2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvt2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvt2.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvt1
    '
    Me.edTb_alvt1.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvt1.EditValue = "0"
    Me.edTb_alvt1.Location = New System.Drawing.Point(148, 24)
    Me.edTb_alvt1.Name = "edTb_alvt1"
    Me.edTb_alvt1.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvt1.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvt1.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvt1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvt1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvt1.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvt1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvt1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvt1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvt1.Size = New System.Drawing.Size(72, 20)
    '
    'lbTb_alvt16
    '
    Me.lbTb_alvt16.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt16.Location = New System.Drawing.Point(320, 192)
    Me.lbTb_alvt16.Name = "lbTb_alvt16"
    Me.lbTb_alvt16.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt16.Size = New System.Drawing.Size(136, 20)
    Me.lbTb_alvt16.Text = "(R) Da 15 a 22% vol."
    Me.lbTb_alvt16.UseMnemonic = False
    '
    'lbTb_alvt15
    '
    Me.lbTb_alvt15.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt15.Location = New System.Drawing.Point(320, 168)
    Me.lbTb_alvt15.Name = "lbTb_alvt15"
    Me.lbTb_alvt15.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt15.Size = New System.Drawing.Size(136, 20)
    Me.lbTb_alvt15.Text = "(Q) Da 6 a 15% vol."
    Me.lbTb_alvt15.UseMnemonic = False
    '
    'lbTb_alvt14
    '
    Me.lbTb_alvt14.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt14.Location = New System.Drawing.Point(320, 144)
    Me.lbTb_alvt14.Name = "lbTb_alvt14"
    Me.lbTb_alvt14.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt14.Size = New System.Drawing.Size(136, 20)
    Me.lbTb_alvt14.Text = "(P) Da 7 a 8,5% vol."
    Me.lbTb_alvt14.UseMnemonic = False
    '
    'lbTb_alvt13
    '
    Me.lbTb_alvt13.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt13.Location = New System.Drawing.Point(320, 120)
    Me.lbTb_alvt13.Name = "lbTb_alvt13"
    Me.lbTb_alvt13.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt13.Size = New System.Drawing.Size(136, 20)
    Me.lbTb_alvt13.Text = "(O) Da 4,5 a 7% vol."
    Me.lbTb_alvt13.UseMnemonic = False
    '
    'lbTb_alvt12
    '
    Me.lbTb_alvt12.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt12.Location = New System.Drawing.Point(320, 96)
    Me.lbTb_alvt12.Name = "lbTb_alvt12"
    Me.lbTb_alvt12.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt12.Size = New System.Drawing.Size(136, 20)
    Me.lbTb_alvt12.Text = "(N) Da 2,25 a 4,5% vol."
    Me.lbTb_alvt12.UseMnemonic = False
    '
    'lbTb_alvt11
    '
    Me.lbTb_alvt11.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt11.Location = New System.Drawing.Point(320, 72)
    Me.lbTb_alvt11.Name = "lbTb_alvt11"
    Me.lbTb_alvt11.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt11.Size = New System.Drawing.Size(136, 20)
    Me.lbTb_alvt11.Text = "(M) Da 0 a 2,25% vol."
    Me.lbTb_alvt11.UseMnemonic = False
    '
    'lbTb_alvt10
    '
    Me.lbTb_alvt10.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt10.Location = New System.Drawing.Point(320, 48)
    Me.lbTb_alvt10.Name = "lbTb_alvt10"
    Me.lbTb_alvt10.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt10.Size = New System.Drawing.Size(136, 20)
    Me.lbTb_alvt10.Text = "(L) Da 5,5 a 8,5% vol."
    Me.lbTb_alvt10.UseMnemonic = False
    '
    'lbTb_alvt5
    '
    Me.lbTb_alvt5.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt5.Location = New System.Drawing.Point(4, 120)
    Me.lbTb_alvt5.Name = "lbTb_alvt5"
    Me.lbTb_alvt5.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt5.Size = New System.Drawing.Size(140, 20)
    Me.lbTb_alvt5.Text = "(E) Da 5,5 a 8% vol."
    Me.lbTb_alvt5.UseMnemonic = False
    '
    'lbTb_alvt9
    '
    Me.lbTb_alvt9.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt9.Location = New System.Drawing.Point(320, 24)
    Me.lbTb_alvt9.Name = "lbTb_alvt9"
    Me.lbTb_alvt9.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt9.Size = New System.Drawing.Size(136, 20)
    Me.lbTb_alvt9.Text = "(I) Da 4 a 5,5% vol."
    Me.lbTb_alvt9.UseMnemonic = False
    '
    'lbTb_alvt8
    '
    Me.lbTb_alvt8.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt8.Location = New System.Drawing.Point(4, 192)
    Me.lbTb_alvt8.Name = "lbTb_alvt8"
    Me.lbTb_alvt8.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt8.Size = New System.Drawing.Size(140, 20)
    Me.lbTb_alvt8.Text = "(H) Da 1,2 a 4% vol."
    Me.lbTb_alvt8.UseMnemonic = False
    '
    'lbTb_alvt7
    '
    Me.lbTb_alvt7.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt7.Location = New System.Drawing.Point(4, 168)
    Me.lbTb_alvt7.Name = "lbTb_alvt7"
    Me.lbTb_alvt7.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt7.Size = New System.Drawing.Size(140, 20)
    Me.lbTb_alvt7.Text = "(G) Inferiore a 5,5% vol."
    Me.lbTb_alvt7.UseMnemonic = False
    '
    'lbTb_alvt6
    '
    Me.lbTb_alvt6.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt6.Location = New System.Drawing.Point(4, 144)
    Me.lbTb_alvt6.Name = "lbTb_alvt6"
    Me.lbTb_alvt6.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt6.Size = New System.Drawing.Size(140, 20)
    Me.lbTb_alvt6.Text = "(F) Inferiore a 6% vol."
    Me.lbTb_alvt6.UseMnemonic = False
    '
    'lbTb_alvt4
    '
    Me.lbTb_alvt4.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt4.Location = New System.Drawing.Point(4, 96)
    Me.lbTb_alvt4.Name = "lbTb_alvt4"
    Me.lbTb_alvt4.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt4.Size = New System.Drawing.Size(140, 20)
    Me.lbTb_alvt4.Text = "(D) Da 2,8 a 5,5% vol."
    Me.lbTb_alvt4.UseMnemonic = False
    '
    'lbTb_alvt3
    '
    Me.lbTb_alvt3.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt3.Location = New System.Drawing.Point(4, 72)
    Me.lbTb_alvt3.Name = "lbTb_alvt3"
    Me.lbTb_alvt3.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt3.Size = New System.Drawing.Size(140, 20)
    Me.lbTb_alvt3.Text = "(C) Da 1,2 a 2,8% vol."
    Me.lbTb_alvt3.UseMnemonic = False
    '
    'lbTb_alvt2
    '
    Me.lbTb_alvt2.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt2.Location = New System.Drawing.Point(4, 48)
    Me.lbTb_alvt2.Name = "lbTb_alvt2"
    Me.lbTb_alvt2.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt2.Size = New System.Drawing.Size(140, 20)
    Me.lbTb_alvt2.Text = "(B) Da 1,2 a 6% vol."
    Me.lbTb_alvt2.UseMnemonic = False
    '
    'lbTb_alvt1
    '
    Me.lbTb_alvt1.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_alvt1.Location = New System.Drawing.Point(4, 24)
    Me.lbTb_alvt1.Name = "lbTb_alvt1"
    Me.lbTb_alvt1.NTSBordeStyle = NTSLabel.NTSBorderStyle.BottomLine
    Me.lbTb_alvt1.Size = New System.Drawing.Size(140, 20)
    Me.lbTb_alvt1.Text = "(A) Fino a 8,5% vol."
    Me.lbTb_alvt1.UseMnemonic = False
    '
    'pnTabPage1Top
    '
    Me.pnTabPage1Top.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.pnTabPage1Top.Appearance.Options.UseBackColor = True
    Me.pnTabPage1Top.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.pnTabPage1Top.Controls.Add(Me.edTb_alvt)
    Me.pnTabPage1Top.Controls.Add(Me.lbTb_alvt)
    Me.pnTabPage1Top.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnTabPage1Top.Location = New System.Drawing.Point(0, 0)
    Me.pnTabPage1Top.Name = "pnTabPage1Top"
    Me.pnTabPage1Top.Size = New System.Drawing.Size(642, 39)
    '
    'NtsTabPage2
    '
    Me.NtsTabPage2.AllowDrop = True
    Me.NtsTabPage2.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 10.0!)
    Me.NtsTabPage2.Appearance.Header.Options.UseFont = True
    Me.NtsTabPage2.Controls.Add(Me.NtsGroupBox1)
    Me.NtsTabPage2.Controls.Add(Me.NtsPanel1)
    Me.NtsTabPage2.Enable = True
    Me.NtsTabPage2.Name = "NtsTabPage2"
    Me.NtsTabPage2.Size = New System.Drawing.Size(642, 311)
    Me.NtsTabPage2.Text = "&2 - Spumanti"
    '
    'NtsGroupBox1
    '
    Me.NtsGroupBox1.AllowDrop = True
    Me.NtsGroupBox1.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.NtsGroupBox1.Appearance.Options.UseBackColor = True
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs16)
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs15)
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs14)
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs13)
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs12)
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs11)
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs10)
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs9)
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs8)
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs7)
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs6)
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs5)
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs4)
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs3)
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs2)
    Me.NtsGroupBox1.Controls.Add(Me.edTb_alvs1)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs16)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs15)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs14)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs13)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs12)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs11)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs10)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs5)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs9)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs8)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs7)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs6)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs4)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs3)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs2)
    Me.NtsGroupBox1.Controls.Add(Me.lbTb_alvs1)
    Me.NtsGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.NtsGroupBox1.Location = New System.Drawing.Point(0, 39)
    Me.NtsGroupBox1.Name = "NtsGroupBox1"
    Me.NtsGroupBox1.Size = New System.Drawing.Size(642, 272)
    Me.NtsGroupBox1.Text = "ALIQUOTE RIDOTTE"
    '
    'edTb_alvs16
    '
    Me.edTb_alvs16.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvs16.EditValue = "0"
    Me.edTb_alvs16.Location = New System.Drawing.Point(460, 192)
    Me.edTb_alvs16.Name = "edTb_alvs16"
    Me.edTb_alvs16.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvs16.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvs16.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvs16.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvs16.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvs16.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvs16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvs16.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvs16.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvs16.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvs15
    '
    Me.edTb_alvs15.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvs15.EditValue = "0"
    Me.edTb_alvs15.Location = New System.Drawing.Point(460, 168)
    Me.edTb_alvs15.Name = "edTb_alvs15"
    Me.edTb_alvs15.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvs15.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvs15.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvs15.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvs15.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvs15.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvs15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvs15.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvs15.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvs15.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvs14
    '
    Me.edTb_alvs14.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvs14.EditValue = "0"
    Me.edTb_alvs14.Location = New System.Drawing.Point(460, 144)
    Me.edTb_alvs14.Name = "edTb_alvs14"
    Me.edTb_alvs14.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvs14.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvs14.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvs14.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvs14.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvs14.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvs14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvs14.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvs14.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvs14.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvs13
    '
    Me.edTb_alvs13.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvs13.EditValue = "0"
    Me.edTb_alvs13.Location = New System.Drawing.Point(460, 120)
    Me.edTb_alvs13.Name = "edTb_alvs13"
    Me.edTb_alvs13.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvs13.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvs13.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvs13.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvs13.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvs13.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvs13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvs13.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvs13.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvs13.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvs12
    '
    Me.edTb_alvs12.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvs12.EditValue = "0"
    Me.edTb_alvs12.Location = New System.Drawing.Point(460, 96)
    Me.edTb_alvs12.Name = "edTb_alvs12"
    Me.edTb_alvs12.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvs12.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvs12.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvs12.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvs12.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvs12.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvs12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvs12.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvs12.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvs12.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvs11
    '
    Me.edTb_alvs11.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvs11.EditValue = "0"
    Me.edTb_alvs11.Location = New System.Drawing.Point(460, 72)
    Me.edTb_alvs11.Name = "edTb_alvs11"
    Me.edTb_alvs11.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvs11.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvs11.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvs11.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvs11.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvs11.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvs11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvs11.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvs11.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvs11.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvs10
    '
    Me.edTb_alvs10.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvs10.EditValue = "0"
    Me.edTb_alvs10.Location = New System.Drawing.Point(460, 48)
    Me.edTb_alvs10.Name = "edTb_alvs10"
    Me.edTb_alvs10.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvs10.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvs10.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvs10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvs10.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvs10.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvs10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvs10.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvs10.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvs10.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvs9
    '
    Me.edTb_alvs9.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvs9.EditValue = "0"
    Me.edTb_alvs9.Location = New System.Drawing.Point(460, 24)
    Me.edTb_alvs9.Name = "edTb_alvs9"
    Me.edTb_alvs9.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvs9.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvs9.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvs9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvs9.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvs9.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvs9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvs9.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvs9.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvs9.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvs8
    '
    Me.edTb_alvs8.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvs8.EditValue = "0"
    Me.edTb_alvs8.Location = New System.Drawing.Point(148, 192)
    Me.edTb_alvs8.Name = "edTb_alvs8"
    Me.edTb_alvs8.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvs8.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvs8.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvs8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvs8.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvs8.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvs8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvs8.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvs8.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvs8.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvs7
    '
    Me.edTb_alvs7.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvs7.EditValue = "0"
    Me.edTb_alvs7.Location = New System.Drawing.Point(148, 168)
    Me.edTb_alvs7.Name = "edTb_alvs7"
    Me.edTb_alvs7.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvs7.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvs7.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvs7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvs7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvs7.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvs7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvs7.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvs7.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvs7.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvs6
    '
    Me.edTb_alvs6.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvs6.EditValue = "0"
    Me.edTb_alvs6.Location = New System.Drawing.Point(148, 144)
    Me.edTb_alvs6.Name = "edTb_alvs6"
    Me.edTb_alvs6.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvs6.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvs6.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvs6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvs6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvs6.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvs6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvs6.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvs6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvs6.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvs5
    '
    Me.edTb_alvs5.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvs5.EditValue = "0"
    Me.edTb_alvs5.Location = New System.Drawing.Point(148, 120)
    Me.edTb_alvs5.Name = "edTb_alvs5"
    Me.edTb_alvs5.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvs5.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvs5.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvs5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvs5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvs5.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvs5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvs5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvs5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvs5.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvs4
    '
    Me.edTb_alvs4.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvs4.EditValue = "0"
    Me.edTb_alvs4.Location = New System.Drawing.Point(148, 96)
    Me.edTb_alvs4.Name = "edTb_alvs4"
    Me.edTb_alvs4.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvs4.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvs4.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvs4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvs4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvs4.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvs4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvs4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvs4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvs4.Size = New System.Drawing.Size(72, 20)
    '
    'edTb_alvs3
    '
    Me.edTb_alvs3.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_alvs3.EditValue = "0"
    Me.edTb_alvs3.Location = New System.Drawing.Point(148, 72)
    Me.edTb_alvs3.Name = "edTb_alvs3"
    Me.edTb_alvs3.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_alvs3.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_alvs3.Properties.Appearance.Options.UseTextOptions = True
    Me.edTb_alvs3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTb_alvs3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_alvs3.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_alvs3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    CType(Me.edTb_alvs3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
    Me.edTb_alvs3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_alvs3.Size = New System.Drawing.Size(72, 20)
  End Sub

#End Region

End Class
