Partial Class FRM15PAMC
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15PAMC))
        '
        'edPmc_massavolmpf
        '
        Me.edPmc_massavolmpf.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_massavolmpf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_massavolmpf.Properties.MaxLength = 65536
        Me.edPmc_massavolmpf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_massavolmpf.Size = New System.Drawing.Size(124, 20)
        '
        'ckPmc_aggmassavolmpf
        '
        Me.ckPmc_aggmassavolmpf.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckPmc_aggmassavolmpf.Location = New System.Drawing.Point(4, 144)
        Me.ckPmc_aggmassavolmpf.Name = "ckPmc_aggmassavolmpf"
        Me.ckPmc_aggmassavolmpf.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckPmc_aggmassavolmpf.Properties.Appearance.Options.UseBackColor = True
        Me.ckPmc_aggmassavolmpf.Properties.AutoHeight = False
        Me.ckPmc_aggmassavolmpf.Properties.Caption = "Aggiorna massa volumica"
        Me.ckPmc_aggmassavolmpf.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ckPmc_aggmassavolmpf.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckPmc_aggmassavolmpf.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckPmc_aggmassavolmpf.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckPmc_aggmassavolmpf.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckPmc_aggmassavolmpf.Size = New System.Drawing.Size(268, 20)
        '
        'ckPmc_aggvascampf
        '
        Me.ckPmc_aggvascampf.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckPmc_aggvascampf.Location = New System.Drawing.Point(4, 168)
        Me.ckPmc_aggvascampf.Name = "ckPmc_aggvascampf"
        Me.ckPmc_aggvascampf.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckPmc_aggvascampf.Properties.Appearance.Options.UseBackColor = True
        Me.ckPmc_aggvascampf.Properties.AutoHeight = False
        Me.ckPmc_aggvascampf.Properties.Caption = "Aggiorna vasca"
        Me.ckPmc_aggvascampf.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ckPmc_aggvascampf.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckPmc_aggvascampf.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckPmc_aggvascampf.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckPmc_aggvascampf.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckPmc_aggvascampf.Size = New System.Drawing.Size(268, 20)
        '
        'fmFeccia1
        '
        Me.fmFeccia1.AllowDrop = True
        Me.fmFeccia1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFeccia1.Appearance.Options.UseBackColor = True
        Me.fmFeccia1.Controls.Add(Me.lbPmc_feccia1causale)
        Me.fmFeccia1.Controls.Add(Me.edPmc_feccia1causale)
        Me.fmFeccia1.Controls.Add(Me.lbXx_feccia1causale)
        Me.fmFeccia1.Controls.Add(Me.lbXx_feccia1cod)
        Me.fmFeccia1.Controls.Add(Me.lbPmc_fecccia1cod)
        Me.fmFeccia1.Controls.Add(Me.edPmc_feccia1cod)
        Me.fmFeccia1.Controls.Add(Me.lbPmc_feccia1giorni)
        Me.fmFeccia1.Controls.Add(Me.edPmc_feccia1giorni)
        Me.fmFeccia1.Controls.Add(Me.lbPmc_feccia1perc)
        Me.fmFeccia1.Controls.Add(Me.edPmc_feccia1perc)
        Me.fmFeccia1.Location = New System.Drawing.Point(4, 1028)
        Me.fmFeccia1.Margin = New System.Windows.Forms.Padding(4)
        Me.fmFeccia1.Name = "fmFeccia1"
        Me.fmFeccia1.Size = New System.Drawing.Size(688, 248)
        Me.fmFeccia1.Text = "FECCIA 1"
        Me.fmFeccia1.Tile = True
        Me.fmFeccia1.TileIndex = 6
        '
        'lbPmc_feccia1causale
        '
        Me.lbPmc_feccia1causale.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_feccia1causale.Location = New System.Drawing.Point(4, 48)
        Me.lbPmc_feccia1causale.Name = "lbPmc_feccia1causale"
        Me.lbPmc_feccia1causale.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_feccia1causale.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_feccia1causale.Text = "Causale (C)"
        Me.lbPmc_feccia1causale.UseMnemonic = False
        '
        'edPmc_feccia1causale
        '
        Me.edPmc_feccia1causale.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_feccia1causale.EditValue = "0"
        Me.edPmc_feccia1causale.Location = New System.Drawing.Point(148, 48)
        Me.edPmc_feccia1causale.Name = "edPmc_feccia1causale"
        Me.edPmc_feccia1causale.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_feccia1causale.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_feccia1causale.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_feccia1causale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_feccia1causale.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_feccia1causale.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_feccia1causale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_feccia1causale.Properties.MaxLength = 65536
        Me.edPmc_feccia1causale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_feccia1causale.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_feccia1causale
        '
        Me.lbXx_feccia1causale.AutoEllipsis = True
        Me.lbXx_feccia1causale.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_feccia1causale.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_feccia1causale.Location = New System.Drawing.Point(276, 48)
        Me.lbXx_feccia1causale.Name = "lbXx_feccia1causale"
        Me.lbXx_feccia1causale.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SunkenBorder3D
        Me.lbXx_feccia1causale.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_feccia1causale.UseMnemonic = False
        '
        'lbXx_feccia1cod
        '
        Me.lbXx_feccia1cod.AutoEllipsis = True
        Me.lbXx_feccia1cod.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_feccia1cod.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_feccia1cod.Location = New System.Drawing.Point(276, 24)
        Me.lbXx_feccia1cod.Name = "lbXx_feccia1cod"
        Me.lbXx_feccia1cod.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SunkenBorder3D
        Me.lbXx_feccia1cod.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_feccia1cod.UseMnemonic = False
        '
        'lbPmc_fecccia1cod
        '
        Me.lbPmc_fecccia1cod.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_fecccia1cod.Location = New System.Drawing.Point(4, 24)
        Me.lbPmc_fecccia1cod.Name = "lbPmc_fecccia1cod"
        Me.lbPmc_fecccia1cod.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_fecccia1cod.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_fecccia1cod.Text = "Articolo"
        Me.lbPmc_fecccia1cod.UseMnemonic = False
        '
        'edPmc_feccia1cod
        '
        Me.edPmc_feccia1cod.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_feccia1cod.EditValue = ""
        Me.edPmc_feccia1cod.Location = New System.Drawing.Point(148, 24)
        Me.edPmc_feccia1cod.Name = "edPmc_feccia1cod"
        Me.edPmc_feccia1cod.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_feccia1cod.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_feccia1cod.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_feccia1cod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edPmc_feccia1cod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_feccia1cod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_feccia1cod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_feccia1cod.Properties.MaxLength = 65536
        Me.edPmc_feccia1cod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_feccia1cod.Size = New System.Drawing.Size(124, 20)
        '
        'lbPmc_feccia1giorni
        '
        Me.lbPmc_feccia1giorni.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_feccia1giorni.Location = New System.Drawing.Point(4, 72)
        Me.lbPmc_feccia1giorni.Name = "lbPmc_feccia1giorni"
        Me.lbPmc_feccia1giorni.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_feccia1giorni.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_feccia1giorni.Text = "Giorni"
        Me.lbPmc_feccia1giorni.UseMnemonic = False
        '
        'edPmc_feccia1giorni
        '
        Me.edPmc_feccia1giorni.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_feccia1giorni.EditValue = "0"
        Me.edPmc_feccia1giorni.Location = New System.Drawing.Point(148, 72)
        Me.edPmc_feccia1giorni.Name = "edPmc_feccia1giorni"
        Me.edPmc_feccia1giorni.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_feccia1giorni.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_feccia1giorni.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_feccia1giorni.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_feccia1giorni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_feccia1giorni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_feccia1giorni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_feccia1giorni.Properties.MaxLength = 65536
        Me.edPmc_feccia1giorni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_feccia1giorni.Size = New System.Drawing.Size(124, 20)
        '
        'lbPmc_feccia1perc
        '
        Me.lbPmc_feccia1perc.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_feccia1perc.Location = New System.Drawing.Point(4, 96)
        Me.lbPmc_feccia1perc.Name = "lbPmc_feccia1perc"
        Me.lbPmc_feccia1perc.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_feccia1perc.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_feccia1perc.Text = "Percentuale"
        Me.lbPmc_feccia1perc.UseMnemonic = False
        '
        'edPmc_feccia1perc
        '
        Me.edPmc_feccia1perc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_feccia1perc.EditValue = "0"
        Me.edPmc_feccia1perc.Location = New System.Drawing.Point(148, 96)
        Me.edPmc_feccia1perc.Name = "edPmc_feccia1perc"
        Me.edPmc_feccia1perc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_feccia1perc.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_feccia1perc.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_feccia1perc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_feccia1perc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_feccia1perc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_feccia1perc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_feccia1perc.Properties.MaxLength = 65536
        Me.edPmc_feccia1perc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_feccia1perc.Size = New System.Drawing.Size(124, 20)
        '
        'fmVinonuovo
        '
        Me.fmVinonuovo.AllowDrop = True
        Me.fmVinonuovo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmVinonuovo.Appearance.Options.UseBackColor = True
        Me.fmVinonuovo.Controls.Add(Me.lbPmc_vinofercausalecar)
        Me.fmVinonuovo.Controls.Add(Me.edPmc_vinofercausalecar)
        Me.fmVinonuovo.Controls.Add(Me.lbXx_vinofercausalecar)
        Me.fmVinonuovo.Controls.Add(Me.lbPmc_vinofercausale)
        Me.fmVinonuovo.Controls.Add(Me.edPmc_vinofercausale)
        Me.fmVinonuovo.Controls.Add(Me.lbXx_vinofercausale)
        Me.fmVinonuovo.Controls.Add(Me.lbXx_vinofercod)
        Me.fmVinonuovo.Controls.Add(Me.lbPmc_vinofercod)
        Me.fmVinonuovo.Controls.Add(Me.edPmc_vinofercod)
        Me.fmVinonuovo.Controls.Add(Me.lbPmc_vinofergiorni)
        Me.fmVinonuovo.Controls.Add(Me.edPmc_vinofergiorni)
        Me.fmVinonuovo.Controls.Add(Me.lbPmc_massavol)
        Me.fmVinonuovo.Controls.Add(Me.edPmc_massavol)
        Me.fmVinonuovo.Controls.Add(Me.ckPmc_aggmassavol)
        Me.fmVinonuovo.Controls.Add(Me.ckPmc_aggvasca)
        Me.fmVinonuovo.Location = New System.Drawing.Point(4, 1284)
        Me.fmVinonuovo.Margin = New System.Windows.Forms.Padding(4)
        Me.fmVinonuovo.Name = "fmVinonuovo"
        Me.fmVinonuovo.Size = New System.Drawing.Size(688, 248)
        Me.fmVinonuovo.Text = "VINO NUOVO IN FERMENTAZIONE"
        Me.fmVinonuovo.Tile = True
        Me.fmVinonuovo.TileIndex = 7
        '
        'lbPmc_vinofercausalecar
        '
        Me.lbPmc_vinofercausalecar.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_vinofercausalecar.Location = New System.Drawing.Point(4, 48)
        Me.lbPmc_vinofercausalecar.Name = "lbPmc_vinofercausalecar"
        Me.lbPmc_vinofercausalecar.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_vinofercausalecar.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_vinofercausalecar.Text = "Causale (C)"
        Me.lbPmc_vinofercausalecar.UseMnemonic = False
        '
        'edPmc_vinofercausalecar
        '
        Me.edPmc_vinofercausalecar.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_vinofercausalecar.EditValue = "0"
        Me.edPmc_vinofercausalecar.Location = New System.Drawing.Point(148, 48)
        Me.edPmc_vinofercausalecar.Name = "edPmc_vinofercausalecar"
        Me.edPmc_vinofercausalecar.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_vinofercausalecar.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_vinofercausalecar.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_vinofercausalecar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_vinofercausalecar.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_vinofercausalecar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_vinofercausalecar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_vinofercausalecar.Properties.MaxLength = 65536
        Me.edPmc_vinofercausalecar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_vinofercausalecar.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_vinofercausalecar
        '
        Me.lbXx_vinofercausalecar.AutoEllipsis = True
        Me.lbXx_vinofercausalecar.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_vinofercausalecar.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_vinofercausalecar.Location = New System.Drawing.Point(276, 48)
        Me.lbXx_vinofercausalecar.Name = "lbXx_vinofercausalecar"
        Me.lbXx_vinofercausalecar.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SunkenBorder3D
        Me.lbXx_vinofercausalecar.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_vinofercausalecar.UseMnemonic = False
        '
        'lbPmc_vinofercausale
        '
        Me.lbPmc_vinofercausale.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_vinofercausale.Location = New System.Drawing.Point(4, 72)
        Me.lbPmc_vinofercausale.Name = "lbPmc_vinofercausale"
        Me.lbPmc_vinofercausale.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_vinofercausale.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_vinofercausale.Text = "Causale (S)"
        Me.lbPmc_vinofercausale.UseMnemonic = False
        '
        'edPmc_vinofercausale
        '
        Me.edPmc_vinofercausale.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_vinofercausale.EditValue = "0"
        Me.edPmc_vinofercausale.Location = New System.Drawing.Point(148, 72)
        Me.edPmc_vinofercausale.Name = "edPmc_vinofercausale"
        Me.edPmc_vinofercausale.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_vinofercausale.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_vinofercausale.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_vinofercausale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_vinofercausale.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_vinofercausale.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_vinofercausale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_vinofercausale.Properties.MaxLength = 65536
        Me.edPmc_vinofercausale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_vinofercausale.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_vinofercausale
        '
        Me.lbXx_vinofercausale.AutoEllipsis = True
        Me.lbXx_vinofercausale.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_vinofercausale.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_vinofercausale.Location = New System.Drawing.Point(276, 72)
        Me.lbXx_vinofercausale.Name = "lbXx_vinofercausale"
        Me.lbXx_vinofercausale.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SunkenBorder3D
        Me.lbXx_vinofercausale.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_vinofercausale.UseMnemonic = False
        '
        'lbXx_vinofercod
        '
        Me.lbXx_vinofercod.AutoEllipsis = True
        Me.lbXx_vinofercod.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_vinofercod.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_vinofercod.Location = New System.Drawing.Point(276, 24)
        Me.lbXx_vinofercod.Name = "lbXx_vinofercod"
        Me.lbXx_vinofercod.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SunkenBorder3D
        Me.lbXx_vinofercod.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_vinofercod.UseMnemonic = False
        '
        'lbPmc_vinofercod
        '
        Me.lbPmc_vinofercod.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_vinofercod.Location = New System.Drawing.Point(4, 24)
        Me.lbPmc_vinofercod.Name = "lbPmc_vinofercod"
        Me.lbPmc_vinofercod.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_vinofercod.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_vinofercod.Text = "Articolo"
        Me.lbPmc_vinofercod.UseMnemonic = False
        '
        'edPmc_vinofercod
        '
        Me.edPmc_vinofercod.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_vinofercod.EditValue = ""
        Me.edPmc_vinofercod.Location = New System.Drawing.Point(148, 24)
        Me.edPmc_vinofercod.Name = "edPmc_vinofercod"
        Me.edPmc_vinofercod.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_vinofercod.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_vinofercod.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_vinofercod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edPmc_vinofercod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_vinofercod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_vinofercod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_vinofercod.Properties.MaxLength = 65536
        Me.edPmc_vinofercod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_vinofercod.Size = New System.Drawing.Size(124, 20)
        '
        'lbPmc_vinofergiorni
        '
        Me.lbPmc_vinofergiorni.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_vinofergiorni.Location = New System.Drawing.Point(4, 96)
        Me.lbPmc_vinofergiorni.Name = "lbPmc_vinofergiorni"
        Me.lbPmc_vinofergiorni.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_vinofergiorni.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_vinofergiorni.Text = "Giorni"
        Me.lbPmc_vinofergiorni.UseMnemonic = False
        '
        'edPmc_vinofergiorni
        '
        Me.edPmc_vinofergiorni.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_vinofergiorni.EditValue = "0"
        Me.edPmc_vinofergiorni.Location = New System.Drawing.Point(148, 96)
        Me.edPmc_vinofergiorni.Name = "edPmc_vinofergiorni"
        Me.edPmc_vinofergiorni.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_vinofergiorni.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_vinofergiorni.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_vinofergiorni.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_vinofergiorni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_vinofergiorni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_vinofergiorni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_vinofergiorni.Properties.MaxLength = 65536
        Me.edPmc_vinofergiorni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_vinofergiorni.Size = New System.Drawing.Size(124, 20)
        '
        'lbPmc_massavol
        '
        Me.lbPmc_massavol.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_massavol.Location = New System.Drawing.Point(4, 120)
        Me.lbPmc_massavol.Name = "lbPmc_massavol"
        Me.lbPmc_massavol.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_massavol.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_massavol.Text = "Massa volumica"
        Me.lbPmc_massavol.UseMnemonic = False
        '
        'edPmc_massavol
        '
        Me.edPmc_massavol.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_massavol.EditValue = "0"
        Me.edPmc_massavol.Location = New System.Drawing.Point(148, 120)
        Me.edPmc_massavol.Name = "edPmc_massavol"
        Me.edPmc_massavol.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_massavol.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_massavol.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_massavol.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_massavol.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_massavol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_massavol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_massavol.Properties.MaxLength = 65536
        Me.edPmc_massavol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_massavol.Size = New System.Drawing.Size(124, 20)
        '
        'ckPmc_aggmassavol
        '
        Me.ckPmc_aggmassavol.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckPmc_aggmassavol.Location = New System.Drawing.Point(4, 144)
        Me.ckPmc_aggmassavol.Name = "ckPmc_aggmassavol"
        Me.ckPmc_aggmassavol.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckPmc_aggmassavol.Properties.Appearance.Options.UseBackColor = True
        Me.ckPmc_aggmassavol.Properties.AutoHeight = False
        Me.ckPmc_aggmassavol.Properties.Caption = "Aggiorna massa volumica"
        Me.ckPmc_aggmassavol.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ckPmc_aggmassavol.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckPmc_aggmassavol.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckPmc_aggmassavol.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckPmc_aggmassavol.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckPmc_aggmassavol.Size = New System.Drawing.Size(268, 20)
        '
        'ckPmc_aggvasca
        '
        Me.ckPmc_aggvasca.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckPmc_aggvasca.Location = New System.Drawing.Point(4, 168)
        Me.ckPmc_aggvasca.Name = "ckPmc_aggvasca"
        Me.ckPmc_aggvasca.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckPmc_aggvasca.Properties.Appearance.Options.UseBackColor = True
        Me.ckPmc_aggvasca.Properties.AutoHeight = False
        Me.ckPmc_aggvasca.Properties.Caption = "Aggiorna vasca"
        Me.ckPmc_aggvasca.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ckPmc_aggvasca.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckPmc_aggvasca.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckPmc_aggvasca.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckPmc_aggvasca.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckPmc_aggvasca.Size = New System.Drawing.Size(268, 20)
        '
        'fmFeccia2
        '
        Me.fmFeccia2.AllowDrop = True
        Me.fmFeccia2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFeccia2.Appearance.Options.UseBackColor = True
        Me.fmFeccia2.Controls.Add(Me.lbPmc_feccia2causale)
        Me.fmFeccia2.Controls.Add(Me.edPmc_feccia2causale)
        Me.fmFeccia2.Controls.Add(Me.lbXx_feccia2causale)
        Me.fmFeccia2.Controls.Add(Me.lbXx_feccia2cod)
        Me.fmFeccia2.Controls.Add(Me.lbPmc_feccia1cod)
        Me.fmFeccia2.Controls.Add(Me.edPmc_feccia2cod)
        Me.fmFeccia2.Controls.Add(Me.lbPmc_feccia2giorni)
        Me.fmFeccia2.Controls.Add(Me.edPmc_feccia2giorni)
        Me.fmFeccia2.Controls.Add(Me.lbPmc_feccia2perc)
        Me.fmFeccia2.Controls.Add(Me.edPmc_feccia2perc)
        Me.fmFeccia2.Location = New System.Drawing.Point(4, 1540)
        Me.fmFeccia2.Margin = New System.Windows.Forms.Padding(4)
        Me.fmFeccia2.Name = "fmFeccia2"
        Me.fmFeccia2.Size = New System.Drawing.Size(688, 120)
        Me.fmFeccia2.Text = "FECCIA 2"
        Me.fmFeccia2.Tile = True
        Me.fmFeccia2.TileIndex = 8
        '
        'lbPmc_feccia2causale
        '
        Me.lbPmc_feccia2causale.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_feccia2causale.Location = New System.Drawing.Point(4, 48)
        Me.lbPmc_feccia2causale.Name = "lbPmc_feccia2causale"
        Me.lbPmc_feccia2causale.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_feccia2causale.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_feccia2causale.Text = "Causale (C)"
        Me.lbPmc_feccia2causale.UseMnemonic = False
        '
        'edPmc_feccia2causale
        '
        Me.edPmc_feccia2causale.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_feccia2causale.EditValue = "0"
        Me.edPmc_feccia2causale.Location = New System.Drawing.Point(148, 48)
        Me.edPmc_feccia2causale.Name = "edPmc_feccia2causale"
        Me.edPmc_feccia2causale.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_feccia2causale.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_feccia2causale.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_feccia2causale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_feccia2causale.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_feccia2causale.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_feccia2causale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_feccia2causale.Properties.MaxLength = 65536
        Me.edPmc_feccia2causale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_feccia2causale.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_feccia2causale
        '
        Me.lbXx_feccia2causale.AutoEllipsis = True
        Me.lbXx_feccia2causale.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_feccia2causale.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_feccia2causale.Location = New System.Drawing.Point(276, 48)
        Me.lbXx_feccia2causale.Name = "lbXx_feccia2causale"
        Me.lbXx_feccia2causale.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SunkenBorder3D
        Me.lbXx_feccia2causale.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_feccia2causale.UseMnemonic = False
        '
        'lbXx_feccia2cod
        '
        Me.lbXx_feccia2cod.AutoEllipsis = True
        Me.lbXx_feccia2cod.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_feccia2cod.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_feccia2cod.Location = New System.Drawing.Point(276, 24)
        Me.lbXx_feccia2cod.Name = "lbXx_feccia2cod"
        Me.lbXx_feccia2cod.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SunkenBorder3D
        Me.lbXx_feccia2cod.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_feccia2cod.UseMnemonic = False
        '
        'lbPmc_feccia1cod
        '
        Me.lbPmc_feccia1cod.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_feccia1cod.Location = New System.Drawing.Point(4, 24)
        Me.lbPmc_feccia1cod.Name = "lbPmc_feccia1cod"
        Me.lbPmc_feccia1cod.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_feccia1cod.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_feccia1cod.Text = "Articolo"
        Me.lbPmc_feccia1cod.UseMnemonic = False
        '
        'edPmc_feccia2cod
        '
        Me.edPmc_feccia2cod.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_feccia2cod.EditValue = ""
        Me.edPmc_feccia2cod.Location = New System.Drawing.Point(148, 24)
        Me.edPmc_feccia2cod.Name = "edPmc_feccia2cod"
        Me.edPmc_feccia2cod.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_feccia2cod.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_feccia2cod.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_feccia2cod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edPmc_feccia2cod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_feccia2cod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_feccia2cod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_feccia2cod.Properties.MaxLength = 65536
        Me.edPmc_feccia2cod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_feccia2cod.Size = New System.Drawing.Size(124, 20)
        '
        'lbPmc_feccia2giorni
        '
        Me.lbPmc_feccia2giorni.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_feccia2giorni.Location = New System.Drawing.Point(4, 72)
        Me.lbPmc_feccia2giorni.Name = "lbPmc_feccia2giorni"
        Me.lbPmc_feccia2giorni.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_feccia2giorni.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_feccia2giorni.Text = "Giorni"
        Me.lbPmc_feccia2giorni.UseMnemonic = False
        '
        'edPmc_feccia2giorni
        '
        Me.edPmc_feccia2giorni.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_feccia2giorni.EditValue = "0"
        Me.edPmc_feccia2giorni.Location = New System.Drawing.Point(148, 72)
        Me.edPmc_feccia2giorni.Name = "edPmc_feccia2giorni"
        Me.edPmc_feccia2giorni.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_feccia2giorni.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_feccia2giorni.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_feccia2giorni.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_feccia2giorni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_feccia2giorni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_feccia2giorni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_feccia2giorni.Properties.MaxLength = 65536
        Me.edPmc_feccia2giorni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_feccia2giorni.Size = New System.Drawing.Size(124, 20)
        '
        'lbPmc_feccia2perc
        '
        Me.lbPmc_feccia2perc.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_feccia2perc.Location = New System.Drawing.Point(4, 96)
        Me.lbPmc_feccia2perc.Name = "lbPmc_feccia2perc"
        Me.lbPmc_feccia2perc.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_feccia2perc.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_feccia2perc.Text = "Percentuale"
        Me.lbPmc_feccia2perc.UseMnemonic = False
        '
        'edPmc_feccia2perc
        '
        Me.edPmc_feccia2perc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_feccia2perc.EditValue = "0"
        Me.edPmc_feccia2perc.Location = New System.Drawing.Point(148, 96)
        Me.edPmc_feccia2perc.Name = "edPmc_feccia2perc"
        Me.edPmc_feccia2perc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_feccia2perc.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_feccia2perc.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_feccia2perc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_feccia2perc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_feccia2perc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_feccia2perc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_feccia2perc.Properties.MaxLength = 65536
        Me.edPmc_feccia2perc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_feccia2perc.Size = New System.Drawing.Size(124, 20)
        '
        'fmVino
        '
        Me.fmVino.AllowDrop = True
        Me.fmVino.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmVino.Appearance.Options.UseBackColor = True
        Me.fmVino.Controls.Add(Me.lbPmc_vinocausale)
        Me.fmVino.Controls.Add(Me.edPmc_vinocausale)
        Me.fmVino.Controls.Add(Me.lbXx_vinocausale)
        Me.fmVino.Controls.Add(Me.lbXx_vinocod)
        Me.fmVino.Controls.Add(Me.lbPmc_vinocod)
        Me.fmVino.Controls.Add(Me.edPmc_vinocod)
        Me.fmVino.Controls.Add(Me.lbPmc_vinogiorni)
        Me.fmVino.Controls.Add(Me.edPmc_vinogiorni)
        Me.fmVino.Location = New System.Drawing.Point(4, 1668)
        Me.fmVino.Margin = New System.Windows.Forms.Padding(4)
        Me.fmVino.Name = "fmVino"
        Me.fmVino.Size = New System.Drawing.Size(688, 120)
        Me.fmVino.Text = "VINO"
        Me.fmVino.Tile = True
        Me.fmVino.TileIndex = 9
        '
        'lbPmc_vinocausale
        '
        Me.lbPmc_vinocausale.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_vinocausale.Location = New System.Drawing.Point(4, 48)
        Me.lbPmc_vinocausale.Name = "lbPmc_vinocausale"
        Me.lbPmc_vinocausale.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_vinocausale.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_vinocausale.Text = "Causale (C)"
        Me.lbPmc_vinocausale.UseMnemonic = False
        '
        'edPmc_vinocausale
        '
        Me.edPmc_vinocausale.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_vinocausale.EditValue = "0"
        Me.edPmc_vinocausale.Location = New System.Drawing.Point(148, 48)
        Me.edPmc_vinocausale.Name = "edPmc_vinocausale"
        Me.edPmc_vinocausale.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_vinocausale.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_vinocausale.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_vinocausale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_vinocausale.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_vinocausale.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_vinocausale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_vinocausale.Properties.MaxLength = 65536
        Me.edPmc_vinocausale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_vinocausale.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_vinocausale
        '
        Me.lbXx_vinocausale.AutoEllipsis = True
        Me.lbXx_vinocausale.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_vinocausale.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_vinocausale.Location = New System.Drawing.Point(276, 48)
        Me.lbXx_vinocausale.Name = "lbXx_vinocausale"
        Me.lbXx_vinocausale.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SunkenBorder3D
        Me.lbXx_vinocausale.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_vinocausale.UseMnemonic = False
        '
        'lbXx_vinocod
        '
        Me.lbXx_vinocod.AutoEllipsis = True
        Me.lbXx_vinocod.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_vinocod.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_vinocod.Location = New System.Drawing.Point(276, 24)
        Me.lbXx_vinocod.Name = "lbXx_vinocod"
        Me.lbXx_vinocod.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.SunkenBorder3D
        Me.lbXx_vinocod.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_vinocod.UseMnemonic = False
        '
        'lbPmc_vinocod
        '
        Me.lbPmc_vinocod.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_vinocod.Location = New System.Drawing.Point(4, 24)
        Me.lbPmc_vinocod.Name = "lbPmc_vinocod"
        Me.lbPmc_vinocod.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_vinocod.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_vinocod.Text = "Articolo"
        Me.lbPmc_vinocod.UseMnemonic = False
        '
        'edPmc_vinocod
        '
        Me.edPmc_vinocod.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_vinocod.EditValue = ""
        Me.edPmc_vinocod.Location = New System.Drawing.Point(148, 24)
        Me.edPmc_vinocod.Name = "edPmc_vinocod"
        Me.edPmc_vinocod.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_vinocod.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_vinocod.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_vinocod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edPmc_vinocod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_vinocod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_vinocod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_vinocod.Properties.MaxLength = 65536
        Me.edPmc_vinocod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_vinocod.Size = New System.Drawing.Size(124, 20)
        '
        'lbPmc_vinogiorni
        '
        Me.lbPmc_vinogiorni.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_vinogiorni.Location = New System.Drawing.Point(4, 72)
        Me.lbPmc_vinogiorni.Name = "lbPmc_vinogiorni"
        Me.lbPmc_vinogiorni.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetBorder3D
        Me.lbPmc_vinogiorni.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_vinogiorni.Text = "Giorni"
        Me.lbPmc_vinogiorni.UseMnemonic = False
        '
        'edPmc_vinogiorni
        '
        Me.edPmc_vinogiorni.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_vinogiorni.EditValue = "0"
        Me.edPmc_vinogiorni.Location = New System.Drawing.Point(148, 72)
        Me.edPmc_vinogiorni.Name = "edPmc_vinogiorni"
        Me.edPmc_vinogiorni.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_vinogiorni.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_vinogiorni.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_vinogiorni.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_vinogiorni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_vinogiorni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_vinogiorni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_vinogiorni.Properties.MaxLength = 65536
        Me.edPmc_vinogiorni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_vinogiorni.Size = New System.Drawing.Size(124, 20)
        '
        'FRM15PAMC
        '
        Me.ClientSize = New System.Drawing.Size(711, 921)
        Me.EnableFindRight = True
        Me.Name = "FRM15PAMC"
        Me.ShowFind = True
        CType(Me.edPmc_massavolmpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPmc_aggmassavolmpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPmc_aggvascampf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmFeccia1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmFeccia1.ResumeLayout(False)
        CType(Me.lbPmc_feccia1causale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_feccia1causale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbXx_feccia1causale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbXx_feccia1cod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbPmc_fecccia1cod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_feccia1cod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbPmc_feccia1giorni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_feccia1giorni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbPmc_feccia1perc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_feccia1perc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmVinonuovo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmVinonuovo.ResumeLayout(False)
        CType(Me.lbPmc_vinofercausalecar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_vinofercausalecar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbXx_vinofercausalecar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbPmc_vinofercausale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_vinofercausale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbXx_vinofercausale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbXx_vinofercod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbPmc_vinofercod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_vinofercod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbPmc_vinofergiorni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_vinofergiorni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbPmc_massavol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_massavol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPmc_aggmassavol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPmc_aggvasca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmFeccia2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmFeccia2.ResumeLayout(False)
        CType(Me.lbPmc_feccia2causale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_feccia2causale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbXx_feccia2causale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbXx_feccia2cod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbPmc_feccia1cod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_feccia2cod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbPmc_feccia2giorni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_feccia2giorni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbPmc_feccia2perc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_feccia2perc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmVino, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmVino.ResumeLayout(False)
        CType(Me.lbPmc_vinocausale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_vinocausale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbXx_vinocausale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbXx_vinocod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbPmc_vinocod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_vinocod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbPmc_vinogiorni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPmc_vinogiorni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
