Partial Public Class FRM15DIBE
    Inherits FRM__CHIL

    Private Sub InitializeComponentPart2()
        '
        'edtb_progregvuo
        '
        Me.edtb_progregvuo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edtb_progregvuo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_progregvuo.Properties.MaxLength = 65536
        Me.edtb_progregvuo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_progregvuo.Size = New System.Drawing.Size(92, 20)
        '
        'lbtb_dataacc
        '
        Me.lbtb_dataacc.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_dataacc.Location = New System.Drawing.Point(4, 48)
        Me.lbtb_dataacc.Name = "lbtb_dataacc"
        Me.lbtb_dataacc.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_dataacc.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_dataacc.Text = "Ult.st. Reg. accisa"
        Me.lbtb_dataacc.UseMnemonic = False
        '
        'lbtb_progregvuo
        '
        Me.lbtb_progregvuo.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_progregvuo.Location = New System.Drawing.Point(4, 96)
        Me.lbtb_progregvuo.Name = "lbtb_progregvuo"
        Me.lbtb_progregvuo.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_progregvuo.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_progregvuo.Text = "Progr. Reg. Cauzioni"
        Me.lbtb_progregvuo.UseMnemonic = False
        '
        'lbtb_numdaa
        '
        Me.lbtb_numdaa.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_numdaa.Location = New System.Drawing.Point(4, 144)
        Me.lbtb_numdaa.Name = "lbtb_numdaa"
        Me.lbtb_numdaa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_numdaa.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_numdaa.Text = "Numero DAA"
        Me.lbtb_numdaa.UseMnemonic = False
        '
        'lbtb_datadaa
        '
        Me.lbtb_datadaa.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_datadaa.Location = New System.Drawing.Point(4, 168)
        Me.lbtb_datadaa.Name = "lbtb_datadaa"
        Me.lbtb_datadaa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_datadaa.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_datadaa.Text = "Ult.st. Reg. DAA"
        Me.lbtb_datadaa.UseMnemonic = False
        '
        'edtb_numdaa
        '
        Me.edtb_numdaa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_numdaa.Location = New System.Drawing.Point(128, 144)
        Me.edtb_numdaa.Name = "edtb_numdaa"
        Me.edtb_numdaa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_numdaa.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_numdaa.Properties.Appearance.Options.UseTextOptions = True
        Me.edtb_numdaa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edtb_numdaa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_numdaa.Properties.MaxLength = 65536
        Me.edtb_numdaa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_numdaa.Size = New System.Drawing.Size(92, 20)
        '
        'edtb_datadaa
        '
        Me.edtb_datadaa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_datadaa.Location = New System.Drawing.Point(128, 168)
        Me.edtb_datadaa.Name = "edtb_datadaa"
        Me.edtb_datadaa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_datadaa.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_datadaa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edtb_datadaa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edtb_datadaa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_datadaa.Properties.MaxLength = 65536
        Me.edtb_datadaa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_datadaa.Size = New System.Drawing.Size(92, 20)
        '
        'lbtb_progdatavuo
        '
        Me.lbtb_progdatavuo.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_progdatavuo.Location = New System.Drawing.Point(4, 120)
        Me.lbtb_progdatavuo.Name = "lbtb_progdatavuo"
        Me.lbtb_progdatavuo.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_progdatavuo.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_progdatavuo.Text = "Ult.st. Reg. Cauzioni"
        Me.lbtb_progdatavuo.UseMnemonic = False
        '
        'edtb_progdatavuo
        '
        Me.edtb_progdatavuo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_progdatavuo.Location = New System.Drawing.Point(128, 120)
        Me.edtb_progdatavuo.Name = "edtb_progdatavuo"
        Me.edtb_progdatavuo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_progdatavuo.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_progdatavuo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edtb_progdatavuo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edtb_progdatavuo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_progdatavuo.Properties.MaxLength = 65536
        Me.edtb_progdatavuo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_progdatavuo.Size = New System.Drawing.Size(92, 20)
        '
        'FmAccise
        '
        Me.FmAccise.AllowDrop = True
        Me.FmAccise.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.FmAccise.Appearance.Options.UseBackColor = True
        Me.FmAccise.Controls.Add(Me.lbtb_saldoprecC)
        Me.FmAccise.Controls.Add(Me.edtb_saldoprecS)
        Me.FmAccise.Controls.Add(Me.edtb_saldoprecC)
        Me.FmAccise.Controls.Add(Me.lbtb_saldo)
        Me.FmAccise.Controls.Add(Me.lbtb_saldoprecS)
        Me.FmAccise.Controls.Add(Me.edtb_saldo)
        Me.FmAccise.Controls.Add(Me.edtb_saldoPrec)
        Me.FmAccise.Controls.Add(Me.lbtb_saldoPrec)
        Me.FmAccise.Location = New System.Drawing.Point(236, 4)
        Me.FmAccise.Margin = New System.Windows.Forms.Padding(4)
        Me.FmAccise.Name = "FmAccise"
        Me.FmAccise.Size = New System.Drawing.Size(224, 120)
        Me.FmAccise.Text = "SALDI ACCISE"
        Me.FmAccise.Tile = True
        Me.FmAccise.TileIndex = 1
        '
        'lbtb_saldoprecC
        '
        Me.lbtb_saldoprecC.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_saldoprecC.Location = New System.Drawing.Point(4, 24)
        Me.lbtb_saldoprecC.Name = "lbtb_saldoprecC"
        Me.lbtb_saldoprecC.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_saldoprecC.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_saldoprecC.Text = "Saldo accisa prec. +"
        Me.lbtb_saldoprecC.UseMnemonic = False
        '
        'edtb_saldoprecS
        '
        Me.edtb_saldoprecS.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_saldoprecS.Location = New System.Drawing.Point(128, 48)
        Me.edtb_saldoprecS.Name = "edtb_saldoprecS"
        Me.edtb_saldoprecS.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_saldoprecS.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_saldoprecS.Properties.Appearance.Options.UseTextOptions = True
        Me.edtb_saldoprecS.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edtb_saldoprecS.Properties.AutoHeight = False
        Me.edtb_saldoprecS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_saldoprecS.Properties.MaxLength = 65536
        Me.edtb_saldoprecS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_saldoprecS.Size = New System.Drawing.Size(92, 20)
        '
        'edtb_saldoprecC
        '
        Me.edtb_saldoprecC.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_saldoprecC.Location = New System.Drawing.Point(128, 24)
        Me.edtb_saldoprecC.Name = "edtb_saldoprecC"
        Me.edtb_saldoprecC.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_saldoprecC.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_saldoprecC.Properties.Appearance.Options.UseTextOptions = True
        Me.edtb_saldoprecC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edtb_saldoprecC.Properties.AutoHeight = False
        Me.edtb_saldoprecC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_saldoprecC.Properties.MaxLength = 65536
        Me.edtb_saldoprecC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_saldoprecC.Size = New System.Drawing.Size(92, 20)
        '
        'lbtb_saldo
        '
        Me.lbtb_saldo.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_saldo.Location = New System.Drawing.Point(4, 72)
        Me.lbtb_saldo.Name = "lbtb_saldo"
        Me.lbtb_saldo.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_saldo.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_saldo.Text = "Saldo accisa attuale"
        Me.lbtb_saldo.UseMnemonic = False
        '
        'lbtb_saldoprecS
        '
        Me.lbtb_saldoprecS.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_saldoprecS.Location = New System.Drawing.Point(4, 48)
        Me.lbtb_saldoprecS.Name = "lbtb_saldoprecS"
        Me.lbtb_saldoprecS.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_saldoprecS.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_saldoprecS.Text = "Saldo accisa prec. -"
        Me.lbtb_saldoprecS.UseMnemonic = False
        '
        'edtb_saldo
        '
        Me.edtb_saldo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_saldo.Location = New System.Drawing.Point(128, 72)
        Me.edtb_saldo.Name = "edtb_saldo"
        Me.edtb_saldo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_saldo.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_saldo.Properties.Appearance.Options.UseTextOptions = True
        Me.edtb_saldo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edtb_saldo.Properties.AutoHeight = False
        Me.edtb_saldo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_saldo.Properties.MaxLength = 65536
        Me.edtb_saldo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_saldo.Size = New System.Drawing.Size(92, 20)
        '
        'edtb_saldoPrec
        '
        Me.edtb_saldoPrec.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_saldoPrec.Location = New System.Drawing.Point(128, 96)
        Me.edtb_saldoPrec.Name = "edtb_saldoPrec"
        Me.edtb_saldoPrec.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_saldoPrec.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_saldoPrec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edtb_saldoPrec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edtb_saldoPrec.Properties.AutoHeight = False
        Me.edtb_saldoPrec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_saldoPrec.Properties.MaxLength = 65536
        Me.edtb_saldoPrec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_saldoPrec.Size = New System.Drawing.Size(92, 20)
        '
        'lbtb_saldoPrec
        '
        Me.lbtb_saldoPrec.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_saldoPrec.Location = New System.Drawing.Point(4, 96)
        Me.lbtb_saldoPrec.Name = "lbtb_saldoPrec"
        Me.lbtb_saldoPrec.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_saldoPrec.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_saldoPrec.Text = "Saldo Accise Registro"
        Me.lbtb_saldoPrec.UseMnemonic = False
        '
        'FmVecchiRegistri
        '
        Me.FmVecchiRegistri.AllowDrop = True
        Me.FmVecchiRegistri.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.FmVecchiRegistri.Appearance.Options.UseBackColor = True
        Me.FmVecchiRegistri.Controls.Add(Me.lbtb_progregimb)
        Me.FmVecchiRegistri.Controls.Add(Me.lbtb_progregMCR)
        Me.FmVecchiRegistri.Controls.Add(Me.edtb_progregMCR)
        Me.FmVecchiRegistri.Controls.Add(Me.edtb_progregspumanti)
        Me.FmVecchiRegistri.Controls.Add(Me.edtb_progregfrizzanti)
        Me.FmVecchiRegistri.Controls.Add(Me.lbtb_progregspumanti)
        Me.FmVecchiRegistri.Controls.Add(Me.edtb_progregvinif)
        Me.FmVecchiRegistri.Controls.Add(Me.lbtb_progregfrizzanti)
        Me.FmVecchiRegistri.Controls.Add(Me.edtb_progdataimb)
        Me.FmVecchiRegistri.Controls.Add(Me.edtb_progdataMCR)
        Me.FmVecchiRegistri.Controls.Add(Me.edtb_progdataspumanti)
        Me.FmVecchiRegistri.Controls.Add(Me.lbtb_progregvinif)
        Me.FmVecchiRegistri.Controls.Add(Me.edtb_progregimb)
        Me.FmVecchiRegistri.Controls.Add(Me.lbtb_progdataimb)
        Me.FmVecchiRegistri.Controls.Add(Me.edtb_progdatavinif)
        Me.FmVecchiRegistri.Controls.Add(Me.lbtb_progdataMCR)
        Me.FmVecchiRegistri.Controls.Add(Me.lbtb_progdatavinif)
        Me.FmVecchiRegistri.Controls.Add(Me.lbtb_progdataspumanti)
        Me.FmVecchiRegistri.Controls.Add(Me.lbtb_progdatafrizzanti)
        Me.FmVecchiRegistri.Controls.Add(Me.edtb_progdatafrizzanti)
        Me.FmVecchiRegistri.Location = New System.Drawing.Point(468, 4)
        Me.FmVecchiRegistri.Margin = New System.Windows.Forms.Padding(4)
        Me.FmVecchiRegistri.Name = "FmVecchiRegistri"
        Me.FmVecchiRegistri.Size = New System.Drawing.Size(224, 376)
        Me.FmVecchiRegistri.Text = "REGISTRI CARTACEI"
        Me.FmVecchiRegistri.Tile = True
        Me.FmVecchiRegistri.TileIndex = 2
        '
        'lbtb_progregimb
        '
        Me.lbtb_progregimb.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_progregimb.Location = New System.Drawing.Point(4, 24)
        Me.lbtb_progregimb.Name = "lbtb_progregimb"
        Me.lbtb_progregimb.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_progregimb.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_progregimb.Text = "Progr. reg. imbottigl."
        Me.lbtb_progregimb.UseMnemonic = False
        '
        'lbtb_progregMCR
        '
        Me.lbtb_progregMCR.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_progregMCR.Location = New System.Drawing.Point(4, 216)
        Me.lbtb_progregMCR.Name = "lbtb_progregMCR"
        Me.lbtb_progregMCR.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_progregMCR.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_progregMCR.Text = "Progr. Reg. M.C.R."
        Me.lbtb_progregMCR.UseMnemonic = False
        '
        'edtb_progregMCR
        '
        Me.edtb_progregMCR.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_progregMCR.Location = New System.Drawing.Point(128, 216)
        Me.edtb_progregMCR.Name = "edtb_progregMCR"
        Me.edtb_progregMCR.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_progregMCR.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_progregMCR.Properties.Appearance.Options.UseTextOptions = True
        Me.edtb_progregMCR.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edtb_progregMCR.Properties.AutoHeight = False
        Me.edtb_progregMCR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_progregMCR.Properties.MaxLength = 65536
        Me.edtb_progregMCR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_progregMCR.Size = New System.Drawing.Size(92, 20)
        '
        'edtb_progregspumanti
        '
        Me.edtb_progregspumanti.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_progregspumanti.Location = New System.Drawing.Point(128, 168)
        Me.edtb_progregspumanti.Name = "edtb_progregspumanti"
        Me.edtb_progregspumanti.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_progregspumanti.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_progregspumanti.Properties.Appearance.Options.UseTextOptions = True
        Me.edtb_progregspumanti.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edtb_progregspumanti.Properties.AutoHeight = False
        Me.edtb_progregspumanti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_progregspumanti.Properties.MaxLength = 65536
        Me.edtb_progregspumanti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_progregspumanti.Size = New System.Drawing.Size(92, 20)
        '
        'edtb_progregfrizzanti
        '
        Me.edtb_progregfrizzanti.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_progregfrizzanti.Location = New System.Drawing.Point(128, 120)
        Me.edtb_progregfrizzanti.Name = "edtb_progregfrizzanti"
        Me.edtb_progregfrizzanti.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_progregfrizzanti.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_progregfrizzanti.Properties.Appearance.Options.UseTextOptions = True
        Me.edtb_progregfrizzanti.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edtb_progregfrizzanti.Properties.AutoHeight = False
        Me.edtb_progregfrizzanti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_progregfrizzanti.Properties.MaxLength = 65536
        Me.edtb_progregfrizzanti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_progregfrizzanti.Size = New System.Drawing.Size(92, 20)
        '
        'lbtb_progregspumanti
        '
        Me.lbtb_progregspumanti.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_progregspumanti.Location = New System.Drawing.Point(4, 168)
        Me.lbtb_progregspumanti.Name = "lbtb_progregspumanti"
        Me.lbtb_progregspumanti.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_progregspumanti.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_progregspumanti.Text = "Progr. Reg. Spum."
        Me.lbtb_progregspumanti.UseMnemonic = False
        '
        'edtb_progregvinif
        '
        Me.edtb_progregvinif.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_progregvinif.Location = New System.Drawing.Point(128, 72)
        Me.edtb_progregvinif.Name = "edtb_progregvinif"
        Me.edtb_progregvinif.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_progregvinif.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_progregvinif.Properties.Appearance.Options.UseTextOptions = True
        Me.edtb_progregvinif.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edtb_progregvinif.Properties.AutoHeight = False
        Me.edtb_progregvinif.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_progregvinif.Properties.MaxLength = 65536
        Me.edtb_progregvinif.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_progregvinif.Size = New System.Drawing.Size(92, 20)
        '
        'lbtb_progregfrizzanti
        '
        Me.lbtb_progregfrizzanti.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_progregfrizzanti.Location = New System.Drawing.Point(4, 120)
        Me.lbtb_progregfrizzanti.Name = "lbtb_progregfrizzanti"
        Me.lbtb_progregfrizzanti.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_progregfrizzanti.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_progregfrizzanti.Text = "Progr. Reg. Frizzanti"
        Me.lbtb_progregfrizzanti.UseMnemonic = False
        '
        'edtb_progdataimb
        '
        Me.edtb_progdataimb.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_progdataimb.Location = New System.Drawing.Point(128, 48)
        Me.edtb_progdataimb.Name = "edtb_progdataimb"
        Me.edtb_progdataimb.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_progdataimb.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_progdataimb.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edtb_progdataimb.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edtb_progdataimb.Properties.AutoHeight = False
        Me.edtb_progdataimb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_progdataimb.Properties.MaxLength = 65536
        Me.edtb_progdataimb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_progdataimb.Size = New System.Drawing.Size(92, 20)
        '
        'edtb_progdataMCR
        '
        Me.edtb_progdataMCR.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_progdataMCR.Location = New System.Drawing.Point(128, 240)
        Me.edtb_progdataMCR.Name = "edtb_progdataMCR"
        Me.edtb_progdataMCR.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_progdataMCR.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_progdataMCR.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edtb_progdataMCR.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edtb_progdataMCR.Properties.AutoHeight = False
        Me.edtb_progdataMCR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_progdataMCR.Properties.MaxLength = 65536
        Me.edtb_progdataMCR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_progdataMCR.Size = New System.Drawing.Size(92, 20)
        '
        'edtb_progdataspumanti
        '
        Me.edtb_progdataspumanti.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_progdataspumanti.Location = New System.Drawing.Point(128, 192)
        Me.edtb_progdataspumanti.Name = "edtb_progdataspumanti"
        Me.edtb_progdataspumanti.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_progdataspumanti.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_progdataspumanti.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edtb_progdataspumanti.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edtb_progdataspumanti.Properties.AutoHeight = False
        Me.edtb_progdataspumanti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_progdataspumanti.Properties.MaxLength = 65536
        Me.edtb_progdataspumanti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_progdataspumanti.Size = New System.Drawing.Size(92, 20)
        '
        'lbtb_progregvinif
        '
        Me.lbtb_progregvinif.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_progregvinif.Location = New System.Drawing.Point(4, 72)
        Me.lbtb_progregvinif.Name = "lbtb_progregvinif"
        Me.lbtb_progregvinif.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_progregvinif.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_progregvinif.Text = "Progr. Reg. Vinif."
        Me.lbtb_progregvinif.UseMnemonic = False
        '
        'edtb_progregimb
        '
        Me.edtb_progregimb.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_progregimb.Location = New System.Drawing.Point(128, 24)
        Me.edtb_progregimb.Name = "edtb_progregimb"
        Me.edtb_progregimb.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_progregimb.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_progregimb.Properties.Appearance.Options.UseTextOptions = True
        Me.edtb_progregimb.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edtb_progregimb.Properties.AutoHeight = False
        Me.edtb_progregimb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_progregimb.Properties.MaxLength = 65536
        Me.edtb_progregimb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_progregimb.Size = New System.Drawing.Size(92, 20)
        '
        'lbtb_progdataimb
        '
        Me.lbtb_progdataimb.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_progdataimb.Location = New System.Drawing.Point(4, 48)
        Me.lbtb_progdataimb.Name = "lbtb_progdataimb"
        Me.lbtb_progdataimb.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_progdataimb.Size = New System.Drawing.Size(124, 20)
        Me.lbtb_progdataimb.Text = "Ult.st. Reg. Imbottig."
        Me.lbtb_progdataimb.UseMnemonic = False
        '
        'edtb_progdatavinif
        '
        Me.edtb_progdatavinif.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_progdatavinif.Location = New System.Drawing.Point(128, 96)
        Me.edtb_progdatavinif.Name = "edtb_progdatavinif"
        Me.edtb_progdatavinif.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_progdatavinif.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_progdatavinif.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edtb_progdatavinif.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edtb_progdatavinif.Properties.AutoHeight = False
        Me.edtb_progdatavinif.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_progdatavinif.Properties.MaxLength = 65536
        Me.edtb_progdatavinif.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_progdatavinif.Size = New System.Drawing.Size(92, 20)
        '
        'lbtb_progdataMCR
        '
        Me.lbtb_progdataMCR.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_progdataMCR.Location = New System.Drawing.Point(4, 240)
        Me.lbtb_progdataMCR.Name = "lbtb_progdataMCR"
        Me.lbtb_progdataMCR.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_progdataMCR.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_progdataMCR.Text = "Ult.st. Reg. M.C.R."
        Me.lbtb_progdataMCR.UseMnemonic = False
        '
        'lbtb_progdatavinif
        '
        Me.lbtb_progdatavinif.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_progdatavinif.Location = New System.Drawing.Point(4, 96)
        Me.lbtb_progdatavinif.Name = "lbtb_progdatavinif"
        Me.lbtb_progdatavinif.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_progdatavinif.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_progdatavinif.Text = "Ult.st. Reg. Vinif."
        Me.lbtb_progdatavinif.UseMnemonic = False
        '
        'lbtb_progdataspumanti
        '
        Me.lbtb_progdataspumanti.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_progdataspumanti.Location = New System.Drawing.Point(4, 192)
        Me.lbtb_progdataspumanti.Name = "lbtb_progdataspumanti"
        Me.lbtb_progdataspumanti.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_progdataspumanti.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_progdataspumanti.Text = "Ult.st. Reg. Spum."
        Me.lbtb_progdataspumanti.UseMnemonic = False
        '
        'lbtb_progdatafrizzanti
        '
        Me.lbtb_progdatafrizzanti.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_progdatafrizzanti.Location = New System.Drawing.Point(4, 144)
        Me.lbtb_progdatafrizzanti.Name = "lbtb_progdatafrizzanti"
        Me.lbtb_progdatafrizzanti.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_progdatafrizzanti.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_progdatafrizzanti.Text = "Ult.st. Reg. Frizzanti"
        Me.lbtb_progdatafrizzanti.UseMnemonic = False
        '
        'edtb_progdatafrizzanti
        '
        Me.edtb_progdatafrizzanti.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_progdatafrizzanti.Location = New System.Drawing.Point(128, 144)
        Me.edtb_progdatafrizzanti.Name = "edtb_progdatafrizzanti"
        Me.edtb_progdatafrizzanti.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_progdatafrizzanti.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_progdatafrizzanti.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edtb_progdatafrizzanti.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edtb_progdatafrizzanti.Properties.AutoHeight = False
        Me.edtb_progdatafrizzanti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_progdatafrizzanti.Properties.MaxLength = 65536
        Me.edtb_progdatafrizzanti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_progdatafrizzanti.Size = New System.Drawing.Size(92, 20)
        '
        'TabPage2
        '
        Me.TabPage2.AllowDrop = True
        Me.TabPage2.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.TabPage2.Appearance.Header.Options.UseFont = True
        Me.TabPage2.Controls.Add(Me.pnDibe2)
        Me.TabPage2.Enable = True
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(798, 452)
        Me.TabPage2.Text = "&2 - Dati Accisa/EAD"
        '
        'pnDibe2
        '
        Me.pnDibe2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDibe2.Appearance.Options.UseBackColor = True
        Me.pnDibe2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDibe2.Controls.Add(Me.FlDibe2)
        Me.pnDibe2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDibe2.Location = New System.Drawing.Point(0, 0)
        Me.pnDibe2.Name = "pnDibe2"
        Me.pnDibe2.Size = New System.Drawing.Size(798, 452)
        '
        'FlDibe2
        '
        Me.FlDibe2.AllowDrop = True
        Me.FlDibe2.AutoScroll = True
        Me.FlDibe2.Controls.Add(Me.fmSpeditore)
        Me.FlDibe2.Controls.Add(Me.FmLuogoSpedizione)
        Me.FlDibe2.Controls.Add(Me.fmGaranzia)
        Me.FlDibe2.Controls.Add(Me.FmParametriDogane)
        Me.FlDibe2.Controls.Add(Me.FmRepository)
        Me.FlDibe2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlDibe2.Location = New System.Drawing.Point(0, 0)
        Me.FlDibe2.Name = "FlDibe2"
        Me.FlDibe2.Size = New System.Drawing.Size(798, 452)
        Me.FlDibe2.TabIndex = 109
        '
        'fmSpeditore
        '
        Me.fmSpeditore.AllowDrop = True
        Me.fmSpeditore.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmSpeditore.Appearance.Options.UseBackColor = True
        Me.fmSpeditore.Controls.Add(Me.cbTb_tipodeposito)
        Me.fmSpeditore.Controls.Add(Me.lbTb_tipodeposito)
        Me.fmSpeditore.Controls.Add(Me.lbTb_codfiscpariva)
        Me.fmSpeditore.Controls.Add(Me.edTb_codfiscpariva)
        Me.fmSpeditore.Controls.Add(Me.lbtb_codacc)
        Me.fmSpeditore.Controls.Add(Me.edtb_codacc)
        Me.fmSpeditore.Controls.Add(Me.lbtb_SpeditoreDenominazione)
        Me.fmSpeditore.Controls.Add(Me.edtb_UfficioDoganale)
        Me.fmSpeditore.Controls.Add(Me.edtb_SpeditoreLocalita)
        Me.fmSpeditore.Controls.Add(Me.lbtb_UfficioDoganale)
        Me.fmSpeditore.Controls.Add(Me.edtb_SpeditoreCAP)
        Me.fmSpeditore.Controls.Add(Me.lbtb_SpeditoreLocalita)
        Me.fmSpeditore.Controls.Add(Me.edtb_SpeditoreNumeroCivico)
        Me.fmSpeditore.Controls.Add(Me.lbtb_SpeditoreCAP)
        Me.fmSpeditore.Controls.Add(Me.edtb_SpeditoreIndirizzo)
        Me.fmSpeditore.Controls.Add(Me.lbTb_SpeditoreNumeroCivico)
        Me.fmSpeditore.Controls.Add(Me.edtb_SpeditoreDenominazione)
        Me.fmSpeditore.Controls.Add(Me.lbtb_SpeditoreIndirizzo)
        Me.fmSpeditore.Location = New System.Drawing.Point(4, 4)
        Me.fmSpeditore.Margin = New System.Windows.Forms.Padding(4)
        Me.fmSpeditore.Name = "fmSpeditore"
        Me.fmSpeditore.Size = New System.Drawing.Size(456, 248)
        Me.fmSpeditore.Text = "SPEDITORE"
        Me.fmSpeditore.Tile = True
        Me.fmSpeditore.TileIndex = 0
        '
        'cbTb_tipodeposito
        '
        Me.cbTb_tipodeposito.EditValue = ""
        Me.cbTb_tipodeposito.Location = New System.Drawing.Point(128, 192)
        Me.cbTb_tipodeposito.Name = "cbTb_tipodeposito"
        Me.cbTb_tipodeposito.Properties.AutoHeight = False
        Me.cbTb_tipodeposito.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.cbTb_tipodeposito.Properties.DropDownRows = 30
        Me.cbTb_tipodeposito.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbTb_tipodeposito.Size = New System.Drawing.Size(324, 20)
        '
        'lbTb_tipodeposito
        '
        Me.lbTb_tipodeposito.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_tipodeposito.Location = New System.Drawing.Point(4, 192)
        Me.lbTb_tipodeposito.Name = "lbTb_tipodeposito"
        Me.lbTb_tipodeposito.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbTb_tipodeposito.Size = New System.Drawing.Size(120, 20)
        Me.lbTb_tipodeposito.Text = "Tipo deposito"
        Me.lbTb_tipodeposito.UseMnemonic = False
        '
        'lbTb_codfiscpariva
        '
        Me.lbTb_codfiscpariva.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_codfiscpariva.Location = New System.Drawing.Point(4, 24)
        Me.lbTb_codfiscpariva.Name = "lbTb_codfiscpariva"
        Me.lbTb_codfiscpariva.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbTb_codfiscpariva.Size = New System.Drawing.Size(120, 20)
        Me.lbTb_codfiscpariva.Text = "Cod. fiscale/P. IVA"
        Me.lbTb_codfiscpariva.UseMnemonic = False
        '
        'edTb_codfiscpariva
        '
        Me.edTb_codfiscpariva.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_codfiscpariva.EditValue = " "
        Me.edTb_codfiscpariva.Location = New System.Drawing.Point(128, 24)
        Me.edTb_codfiscpariva.Name = "edTb_codfiscpariva"
        Me.edTb_codfiscpariva.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_codfiscpariva.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_codfiscpariva.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_codfiscpariva.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_codfiscpariva.Properties.AutoHeight = False
        Me.edTb_codfiscpariva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_codfiscpariva.Properties.MaxLength = 65536
        Me.edTb_codfiscpariva.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_codfiscpariva.Size = New System.Drawing.Size(324, 20)
        '
        'lbtb_codacc
        '
        Me.lbtb_codacc.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_codacc.Location = New System.Drawing.Point(4, 48)
        Me.lbtb_codacc.Name = "lbtb_codacc"
        Me.lbtb_codacc.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_codacc.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_codacc.Text = "Codice accisa"
        Me.lbtb_codacc.UseMnemonic = False
        '
        'edtb_codacc
        '
        Me.edtb_codacc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edtb_codacc.EditValue = " "
        Me.edtb_codacc.Location = New System.Drawing.Point(128, 48)
        Me.edtb_codacc.Name = "edtb_codacc"
        Me.edtb_codacc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edtb_codacc.Properties.Appearance.Options.UseBackColor = True
        Me.edtb_codacc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edtb_codacc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edtb_codacc.Properties.AutoHeight = False
        Me.edtb_codacc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtb_codacc.Properties.MaxLength = 65536
        Me.edtb_codacc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edtb_codacc.Size = New System.Drawing.Size(324, 20)
        '
        'lbtb_SpeditoreDenominazione
        '
        Me.lbtb_SpeditoreDenominazione.BackColor = System.Drawing.Color.Transparent
        Me.lbtb_SpeditoreDenominazione.Location = New System.Drawing.Point(4, 72)
        Me.lbtb_SpeditoreDenominazione.Name = "lbtb_SpeditoreDenominazione"
        Me.lbtb_SpeditoreDenominazione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SoloSinistro
        Me.lbtb_SpeditoreDenominazione.Size = New System.Drawing.Size(120, 20)
        Me.lbtb_SpeditoreDenominazione.Text = "Denominazione"
    End Sub

End Class
