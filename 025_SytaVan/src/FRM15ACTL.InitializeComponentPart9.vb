Imports DevExpress.XtraGrid.Columns
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.Utils


Partial Public Class FRM15ACTL
    Inherits FRM__CHIL

#Region " WinForm Designer "

    Private Sub InitializeComponentPart9()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15ACTL))
        fmDatiEDAS.Controls.Add(Me.edNomeConducente)
        fmDatiEDAS.Controls.Add(Me.edCognomeConducente)
        fmDatiEDAS.Controls.Add(Me.NtsLabel9)
        fmDatiEDAS.Controls.Add(Me.NtsLabel8)
        fmDatiEDAS.Controls.Add(Me.edCodiceSpeditore)
        fmDatiEDAS.Controls.Add(Me.NtsLabel7)
        fmDatiEDAS.Controls.Add(Me.cbModTrasporto)
        fmDatiEDAS.Controls.Add(Me.cbTipoSpeditore)
        fmDatiEDAS.Controls.Add(Me.cbResponsabileTrasporto)
        fmDatiEDAS.Controls.Add(Me.edDurataTrasporto)
        fmDatiEDAS.Controls.Add(Me.cbUMTrasporto)
        fmDatiEDAS.Controls.Add(Me.cbTipoMessaggio)
        fmDatiEDAS.Controls.Add(Me.NtsLabel6)
        fmDatiEDAS.Controls.Add(Me.ckNessunVersamento)
        fmDatiEDAS.Controls.Add(Me.NtsLabel5)
        fmDatiEDAS.Controls.Add(Me.NtsLabel4)
        fmDatiEDAS.Controls.Add(Me.NtsLabel3)
        fmDatiEDAS.Controls.Add(Me.NtsLabel2)
        fmDatiEDAS.Controls.Add(Me.ckTrasportoRinfusa)
        fmDatiEDAS.Controls.Add(Me.ckInvioDifferito)
        fmDatiEDAS.Controls.Add(Me.NtsLabel1)
        Me.fmDatiEDAS.Location = New System.Drawing.Point(4, 388)
        Me.fmDatiEDAS.Margin = New System.Windows.Forms.Padding(4)
        Me.fmDatiEDAS.Name = "fmDatiEDAS"
        Me.fmDatiEDAS.Size = New System.Drawing.Size(688, 248)
        Me.fmDatiEDAS.Text = "DATI EDAS"
        Me.fmDatiEDAS.Tile = True
        Me.fmDatiEDAS.TileIndex = 3
        '
        'edNomeConducente
        '
        Me.edNomeConducente.EditValue = ""
        Me.edNomeConducente.Location = New System.Drawing.Point(140, 216)
        Me.edNomeConducente.Name = "edNomeConducente"
        Me.edNomeConducente.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edNomeConducente.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edNomeConducente.Properties.AutoHeight = False
        Me.edNomeConducente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNomeConducente.Properties.MaxLength = 65536
        Me.edNomeConducente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNomeConducente.Size = New System.Drawing.Size(196, 20)
        '
        'edCognomeConducente
        '
        Me.edCognomeConducente.EditValue = ""
        Me.edCognomeConducente.Location = New System.Drawing.Point(140, 192)
        Me.edCognomeConducente.Name = "edCognomeConducente"
        Me.edCognomeConducente.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCognomeConducente.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCognomeConducente.Properties.AutoHeight = False
        Me.edCognomeConducente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCognomeConducente.Properties.MaxLength = 65536
        Me.edCognomeConducente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCognomeConducente.Size = New System.Drawing.Size(196, 20)
        '
        'NtsLabel9
        '
        Me.NtsLabel9.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel9.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel9.Location = New System.Drawing.Point(4, 216)
        Me.NtsLabel9.Name = "NtsLabel9"
        Me.NtsLabel9.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel9.Size = New System.Drawing.Size(132, 20)
        Me.NtsLabel9.Text = "Nome conducente"
        Me.NtsLabel9.UseMnemonic = False
        '
        'NtsLabel8
        '
        Me.NtsLabel8.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel8.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel8.Location = New System.Drawing.Point(4, 192)
        Me.NtsLabel8.Name = "NtsLabel8"
        Me.NtsLabel8.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel8.Size = New System.Drawing.Size(132, 20)
        Me.NtsLabel8.Text = "Cognome conducente"
        Me.NtsLabel8.UseMnemonic = False
        '
        'edCodiceSpeditore
        '
        Me.edCodiceSpeditore.EditValue = ""
        Me.edCodiceSpeditore.Location = New System.Drawing.Point(140, 24)
        Me.edCodiceSpeditore.Name = "edCodiceSpeditore"
        Me.edCodiceSpeditore.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodiceSpeditore.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodiceSpeditore.Properties.AutoHeight = False
        Me.edCodiceSpeditore.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodiceSpeditore.Properties.MaxLength = 65536
        Me.edCodiceSpeditore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodiceSpeditore.Size = New System.Drawing.Size(196, 20)
        '
        'NtsLabel7
        '
        Me.NtsLabel7.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel7.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel7.Location = New System.Drawing.Point(4, 24)
        Me.NtsLabel7.Name = "NtsLabel7"
        Me.NtsLabel7.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel7.Size = New System.Drawing.Size(132, 20)
        Me.NtsLabel7.Text = "Codice speditore"
        Me.NtsLabel7.UseMnemonic = False
        '
        'cbModTrasporto
        '
        Me.cbModTrasporto.EditValue = "NtsComboBox1"
        Me.cbModTrasporto.Location = New System.Drawing.Point(140, 168)
        Me.cbModTrasporto.Name = "cbModTrasporto"
        Me.cbModTrasporto.Properties.AutoHeight = False
        Me.cbModTrasporto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbModTrasporto.Properties.DropDownRows = 30
        Me.cbModTrasporto.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbModTrasporto.Size = New System.Drawing.Size(196, 20)
        '
        'cbTipoSpeditore
        '
        Me.cbTipoSpeditore.EditValue = "NtsComboBox1"
        Me.cbTipoSpeditore.Location = New System.Drawing.Point(140, 144)
        Me.cbTipoSpeditore.Name = "cbTipoSpeditore"
        Me.cbTipoSpeditore.Properties.AutoHeight = False
        Me.cbTipoSpeditore.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTipoSpeditore.Properties.DropDownRows = 30
        Me.cbTipoSpeditore.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbTipoSpeditore.Size = New System.Drawing.Size(196, 20)
        '
        'cbResponsabileTrasporto
        '
        Me.cbResponsabileTrasporto.EditValue = "NtsComboBox1"
        Me.cbResponsabileTrasporto.Location = New System.Drawing.Point(140, 120)
        Me.cbResponsabileTrasporto.Name = "cbResponsabileTrasporto"
        Me.cbResponsabileTrasporto.Properties.AutoHeight = False
        Me.cbResponsabileTrasporto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbResponsabileTrasporto.Properties.DropDownRows = 30
        Me.cbResponsabileTrasporto.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbResponsabileTrasporto.Size = New System.Drawing.Size(196, 20)
        '
        'edDurataTrasporto
        '
        Me.edDurataTrasporto.EditValue = "0"
        Me.edDurataTrasporto.Location = New System.Drawing.Point(140, 96)
        Me.edDurataTrasporto.Name = "edDurataTrasporto"
        Me.edDurataTrasporto.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDurataTrasporto.Properties.Appearance.Options.UseBackColor = True
        Me.edDurataTrasporto.Properties.Appearance.Options.UseTextOptions = True
        Me.edDurataTrasporto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDurataTrasporto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDurataTrasporto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDurataTrasporto.Properties.AutoHeight = False
        Me.edDurataTrasporto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDurataTrasporto.Properties.MaxLength = 65536
        Me.edDurataTrasporto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDurataTrasporto.Size = New System.Drawing.Size(84, 20)
        '
        'cbUMTrasporto
        '
        Me.cbUMTrasporto.EditValue = "NtsComboBox1"
        Me.cbUMTrasporto.Location = New System.Drawing.Point(140, 72)
        Me.cbUMTrasporto.Name = "cbUMTrasporto"
        Me.cbUMTrasporto.Properties.AutoHeight = False
        Me.cbUMTrasporto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbUMTrasporto.Properties.DropDownRows = 30
        Me.cbUMTrasporto.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbUMTrasporto.Size = New System.Drawing.Size(196, 20)
        '
        'cbTipoMessaggio
        '
        Me.cbTipoMessaggio.EditValue = "NtsComboBox1"
        Me.cbTipoMessaggio.Location = New System.Drawing.Point(140, 48)
        Me.cbTipoMessaggio.Name = "cbTipoMessaggio"
        Me.cbTipoMessaggio.Properties.AutoHeight = False
        Me.cbTipoMessaggio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTipoMessaggio.Properties.DropDownRows = 30
        Me.cbTipoMessaggio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbTipoMessaggio.Size = New System.Drawing.Size(196, 20)
        '
        'NtsLabel6
        '
        Me.NtsLabel6.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel6.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel6.Location = New System.Drawing.Point(4, 168)
        Me.NtsLabel6.Name = "NtsLabel6"
        Me.NtsLabel6.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel6.Size = New System.Drawing.Size(132, 20)
        Me.NtsLabel6.Text = "Modalità trasporto"
        Me.NtsLabel6.UseMnemonic = False
        '
        'ckNessunVersamento
        '
        Me.ckNessunVersamento.Location = New System.Drawing.Point(444, 72)
        Me.ckNessunVersamento.Name = "ckNessunVersamento"
        Me.ckNessunVersamento.NTSBordeStyle = NTSCheckBox.NTSBorderStyle.Top
        Me.ckNessunVersamento.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckNessunVersamento.Properties.Appearance.Options.UseBackColor = True
        Me.ckNessunVersamento.Properties.Appearance.Options.UseTextOptions = True
        Me.ckNessunVersamento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ckNessunVersamento.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ckNessunVersamento.Properties.AutoHeight = False
        Me.ckNessunVersamento.Properties.Caption = "Nessun versamento"
        Me.ckNessunVersamento.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ckNessunVersamento.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckNessunVersamento.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckNessunVersamento.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckNessunVersamento.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckNessunVersamento.Size = New System.Drawing.Size(184, 20)
        '
        'NtsLabel5
        '
        Me.NtsLabel5.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel5.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel5.Location = New System.Drawing.Point(4, 144)
        Me.NtsLabel5.Name = "NtsLabel5"
        Me.NtsLabel5.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel5.Size = New System.Drawing.Size(132, 20)
        Me.NtsLabel5.Text = "Tipo speditore"
        Me.NtsLabel5.UseMnemonic = False
        '
        'NtsLabel4
        '
        Me.NtsLabel4.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel4.Location = New System.Drawing.Point(4, 120)
        Me.NtsLabel4.Name = "NtsLabel4"
        Me.NtsLabel4.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel4.Size = New System.Drawing.Size(132, 20)
        Me.NtsLabel4.Text = "Responsabile trasporto"
        Me.NtsLabel4.UseMnemonic = False
        '
        'NtsLabel3
        '
        Me.NtsLabel3.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel3.Location = New System.Drawing.Point(4, 96)
        Me.NtsLabel3.Name = "NtsLabel3"
        Me.NtsLabel3.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel3.Size = New System.Drawing.Size(132, 20)
        Me.NtsLabel3.Text = "Durata trasporto"
        Me.NtsLabel3.UseMnemonic = False
        '
        'NtsLabel2
        '
        Me.NtsLabel2.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel2.Location = New System.Drawing.Point(4, 72)
        Me.NtsLabel2.Name = "NtsLabel2"
        Me.NtsLabel2.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel2.Size = New System.Drawing.Size(132, 20)
        Me.NtsLabel2.Text = "U.M. trasporto"
        Me.NtsLabel2.UseMnemonic = False
        '
        'ckTrasportoRinfusa
        '
        Me.ckTrasportoRinfusa.Location = New System.Drawing.Point(444, 48)
        Me.ckTrasportoRinfusa.Name = "ckTrasportoRinfusa"
        Me.ckTrasportoRinfusa.NTSBordeStyle = NTSCheckBox.NTSBorderStyle.Top
        Me.ckTrasportoRinfusa.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckTrasportoRinfusa.Properties.Appearance.Options.UseBackColor = True
        Me.ckTrasportoRinfusa.Properties.Appearance.Options.UseTextOptions = True
        Me.ckTrasportoRinfusa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ckTrasportoRinfusa.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ckTrasportoRinfusa.Properties.AutoHeight = False
        Me.ckTrasportoRinfusa.Properties.Caption = "Trasporto rinfusa"
        Me.ckTrasportoRinfusa.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ckTrasportoRinfusa.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckTrasportoRinfusa.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckTrasportoRinfusa.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckTrasportoRinfusa.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckTrasportoRinfusa.Size = New System.Drawing.Size(184, 20)
        '
        'ckInvioDifferito
        '
        Me.ckInvioDifferito.Location = New System.Drawing.Point(444, 24)
        Me.ckInvioDifferito.Name = "ckInvioDifferito"
        Me.ckInvioDifferito.NTSBordeStyle = NTSCheckBox.NTSBorderStyle.Top
        Me.ckInvioDifferito.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckInvioDifferito.Properties.Appearance.Options.UseBackColor = True
        Me.ckInvioDifferito.Properties.Appearance.Options.UseTextOptions = True
        Me.ckInvioDifferito.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ckInvioDifferito.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ckInvioDifferito.Properties.AutoHeight = False
        Me.ckInvioDifferito.Properties.Caption = "Invio differito"
        Me.ckInvioDifferito.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ckInvioDifferito.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckInvioDifferito.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckInvioDifferito.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckInvioDifferito.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckInvioDifferito.Size = New System.Drawing.Size(184, 20)
        '
        'NtsLabel1
        '
        Me.NtsLabel1.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel1.Location = New System.Drawing.Point(4, 48)
        Me.NtsLabel1.Name = "NtsLabel1"
        Me.NtsLabel1.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel1.Size = New System.Drawing.Size(132, 20)
        Me.NtsLabel1.Text = "Tipo messaggio"
        Me.NtsLabel1.UseMnemonic = False
        '
        'fmVersamento
        '
        Me.fmVersamento.AllowDrop = True
        Me.fmVersamento.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmVersamento.Appearance.Options.UseBackColor = True
        Me.fmVersamento.Controls.Add(Me.edImportoVersamento)
        Me.fmVersamento.Controls.Add(Me.NtsLabel17)
        Me.fmVersamento.Controls.Add(Me.edCodicePagamento)
        Me.fmVersamento.Controls.Add(Me.edDataVersamento)
        Me.fmVersamento.Controls.Add(Me.edIDTelematicoVersamento)
        Me.fmVersamento.Controls.Add(Me.edCodiceFiscaleSoggettoObbligato)
        Me.fmVersamento.Controls.Add(Me.NtsLabel16)
        Me.fmVersamento.Controls.Add(Me.NtsLabel15)
        Me.fmVersamento.Controls.Add(Me.NtsLabel14)
        Me.fmVersamento.Controls.Add(Me.NtsLabel13)
        Me.fmVersamento.Controls.Add(Me.edCodiceFiscaleProprietario)
        Me.fmVersamento.Controls.Add(Me.NtsLabel12)
        Me.fmVersamento.Location = New System.Drawing.Point(4, 644)
        Me.fmVersamento.Margin = New System.Windows.Forms.Padding(4)
        Me.fmVersamento.Name = "fmVersamento"
        Me.fmVersamento.Size = New System.Drawing.Size(456, 248)
        Me.fmVersamento.Text = "DATI VERSAMENTO"
        Me.fmVersamento.Tile = True
        Me.fmVersamento.TileIndex = 4
        '
        'edImportoVersamento
        '
        Me.edImportoVersamento.EditValue = "0"
        Me.edImportoVersamento.Location = New System.Drawing.Point(192, 120)
        Me.edImportoVersamento.Name = "edImportoVersamento"
        Me.edImportoVersamento.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edImportoVersamento.Properties.Appearance.Options.UseBackColor = True
        Me.edImportoVersamento.Properties.Appearance.Options.UseTextOptions = True
        Me.edImportoVersamento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edImportoVersamento.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edImportoVersamento.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edImportoVersamento.Properties.AutoHeight = False
        Me.edImportoVersamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edImportoVersamento.Properties.MaxLength = 65536
        Me.edImportoVersamento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edImportoVersamento.Size = New System.Drawing.Size(100, 20)
        '
        'NtsLabel17
        '
        Me.NtsLabel17.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel17.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel17.Location = New System.Drawing.Point(4, 120)
        Me.NtsLabel17.Name = "NtsLabel17"
        Me.NtsLabel17.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel17.Size = New System.Drawing.Size(184, 20)
        Me.NtsLabel17.Text = "Importo versamento"
        Me.NtsLabel17.UseMnemonic = False
        '
        'edCodicePagamento
        '
        Me.edCodicePagamento.EditValue = "0"
        Me.edCodicePagamento.Location = New System.Drawing.Point(192, 72)
        Me.edCodicePagamento.Name = "edCodicePagamento"
        Me.edCodicePagamento.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edCodicePagamento.Properties.Appearance.Options.UseBackColor = True
        Me.edCodicePagamento.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodicePagamento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodicePagamento.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodicePagamento.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodicePagamento.Properties.AutoHeight = False
        Me.edCodicePagamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodicePagamento.Properties.MaxLength = 65536
        Me.edCodicePagamento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodicePagamento.Size = New System.Drawing.Size(68, 20)
        '
        'edDataVersamento
        '
        Me.edDataVersamento.EditValue = "01/01/2008"
        Me.edDataVersamento.Location = New System.Drawing.Point(192, 96)
        Me.edDataVersamento.Name = "edDataVersamento"
        Me.edDataVersamento.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataVersamento.Properties.Appearance.Options.UseBackColor = True
        Me.edDataVersamento.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDataVersamento.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDataVersamento.Properties.AutoHeight = False
        Me.edDataVersamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDataVersamento.Properties.MaxLength = 65536
        Me.edDataVersamento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataVersamento.Size = New System.Drawing.Size(100, 20)
        '
        'edIDTelematicoVersamento
        '
        Me.edIDTelematicoVersamento.EditValue = ""
        Me.edIDTelematicoVersamento.Location = New System.Drawing.Point(192, 144)
        Me.edIDTelematicoVersamento.Name = "edIDTelematicoVersamento"
        Me.edIDTelematicoVersamento.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edIDTelematicoVersamento.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edIDTelematicoVersamento.Properties.AutoHeight = False
        Me.edIDTelematicoVersamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edIDTelematicoVersamento.Properties.MaxLength = 65536
        Me.edIDTelematicoVersamento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edIDTelematicoVersamento.Size = New System.Drawing.Size(196, 20)
        '
        'edCodiceFiscaleSoggettoObbligato
        '
        Me.edCodiceFiscaleSoggettoObbligato.EditValue = ""
        Me.edCodiceFiscaleSoggettoObbligato.Location = New System.Drawing.Point(192, 48)
        Me.edCodiceFiscaleSoggettoObbligato.Name = "edCodiceFiscaleSoggettoObbligato"
        Me.edCodiceFiscaleSoggettoObbligato.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodiceFiscaleSoggettoObbligato.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodiceFiscaleSoggettoObbligato.Properties.AutoHeight = False
        Me.edCodiceFiscaleSoggettoObbligato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodiceFiscaleSoggettoObbligato.Properties.MaxLength = 65536
        Me.edCodiceFiscaleSoggettoObbligato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodiceFiscaleSoggettoObbligato.Size = New System.Drawing.Size(196, 20)
        '
        'NtsLabel16
        '
        Me.NtsLabel16.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel16.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel16.Location = New System.Drawing.Point(4, 144)
        Me.NtsLabel16.Name = "NtsLabel16"
        Me.NtsLabel16.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel16.Size = New System.Drawing.Size(184, 20)
        Me.NtsLabel16.Text = "ID telematico pagamento"
        Me.NtsLabel16.UseMnemonic = False
        '
        'NtsLabel15
        '
        Me.NtsLabel15.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel15.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel15.Location = New System.Drawing.Point(4, 96)
        Me.NtsLabel15.Name = "NtsLabel15"
        Me.NtsLabel15.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel15.Size = New System.Drawing.Size(184, 20)
        Me.NtsLabel15.Text = "Data versamento"
        Me.NtsLabel15.UseMnemonic = False
        '
        'NtsLabel14
        '
        Me.NtsLabel14.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel14.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel14.Location = New System.Drawing.Point(4, 72)
        Me.NtsLabel14.Name = "NtsLabel14"
        Me.NtsLabel14.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel14.Size = New System.Drawing.Size(184, 20)
        Me.NtsLabel14.Text = "Codice pagamento (54 o 60)"
        Me.NtsLabel14.UseMnemonic = False
        '
        'NtsLabel13
        '
        Me.NtsLabel13.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel13.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel13.Location = New System.Drawing.Point(4, 48)
        Me.NtsLabel13.Name = "NtsLabel13"
        Me.NtsLabel13.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel13.Size = New System.Drawing.Size(184, 20)
        Me.NtsLabel13.Text = "Codice fiscale soggetto obbligato"
        Me.NtsLabel13.UseMnemonic = False
        '
        'edCodiceFiscaleProprietario
        '
        Me.edCodiceFiscaleProprietario.EditValue = ""
        Me.edCodiceFiscaleProprietario.Location = New System.Drawing.Point(192, 24)
        Me.edCodiceFiscaleProprietario.Name = "edCodiceFiscaleProprietario"
        Me.edCodiceFiscaleProprietario.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodiceFiscaleProprietario.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodiceFiscaleProprietario.Properties.AutoHeight = False
        Me.edCodiceFiscaleProprietario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodiceFiscaleProprietario.Properties.MaxLength = 65536
        Me.edCodiceFiscaleProprietario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodiceFiscaleProprietario.Size = New System.Drawing.Size(196, 20)
        '
        'NtsLabel12
        '
        Me.NtsLabel12.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel12.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel12.Location = New System.Drawing.Point(4, 24)
        Me.NtsLabel12.Name = "NtsLabel12"
        Me.NtsLabel12.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel12.Size = New System.Drawing.Size(184, 20)
        Me.NtsLabel12.Text = "Codice fiscale proprietario merci"
        Me.NtsLabel12.UseMnemonic = False
        '
        'fmTrasporto
        '
        Me.fmTrasporto.AllowDrop = True
        Me.fmTrasporto.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmTrasporto.Appearance.Options.UseBackColor = True
        Me.fmTrasporto.Controls.Add(Me.edPesoAVuoto)
        Me.fmTrasporto.Controls.Add(Me.NtsLabel23)
        Me.fmTrasporto.Controls.Add(Me.edInformazioniAggiuntive)
        Me.fmTrasporto.Controls.Add(Me.edInformazioniSigilli)
        Me.fmTrasporto.Controls.Add(Me.edIdentificazioneSigilli)
        Me.fmTrasporto.Controls.Add(Me.edIdentificativoTrasporto)
        Me.fmTrasporto.Controls.Add(Me.cbUnitaTrasporto)
        Me.fmTrasporto.Controls.Add(Me.NtsLabel18)
        Me.fmTrasporto.Controls.Add(Me.NtsLabel19)
        Me.fmTrasporto.Controls.Add(Me.NtsLabel20)
        Me.fmTrasporto.Controls.Add(Me.NtsLabel21)
        Me.fmTrasporto.Controls.Add(Me.NtsLabel22)
        Me.fmTrasporto.Location = New System.Drawing.Point(468, 644)
        Me.fmTrasporto.Margin = New System.Windows.Forms.Padding(4)
        Me.fmTrasporto.Name = "fmTrasporto"
        Me.fmTrasporto.Size = New System.Drawing.Size(456, 248)
        Me.fmTrasporto.Text = "DATI TRASPORTO"
        Me.fmTrasporto.Tile = True
        Me.fmTrasporto.TileIndex = 5
        '
        'edPesoAVuoto
        '
        Me.edPesoAVuoto.EditValue = "0"
        Me.edPesoAVuoto.Location = New System.Drawing.Point(192, 144)
        Me.edPesoAVuoto.Name = "edPesoAVuoto"
        Me.edPesoAVuoto.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPesoAVuoto.Properties.Appearance.Options.UseBackColor = True
        Me.edPesoAVuoto.Properties.Appearance.Options.UseTextOptions = True
        Me.edPesoAVuoto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPesoAVuoto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPesoAVuoto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPesoAVuoto.Properties.AutoHeight = False
        Me.edPesoAVuoto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPesoAVuoto.Properties.MaxLength = 65536
        Me.edPesoAVuoto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPesoAVuoto.Size = New System.Drawing.Size(100, 20)
        '
        'NtsLabel23
        '
        Me.NtsLabel23.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel23.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel23.Location = New System.Drawing.Point(4, 144)
        Me.NtsLabel23.Name = "NtsLabel23"
        Me.NtsLabel23.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel23.Size = New System.Drawing.Size(184, 20)
        Me.NtsLabel23.Text = "Peso a vuoto del mezzo"
        Me.NtsLabel23.UseMnemonic = False
        '
        'edInformazioniAggiuntive
        '
        Me.edInformazioniAggiuntive.EditValue = ""
        Me.edInformazioniAggiuntive.Location = New System.Drawing.Point(192, 120)
        Me.edInformazioniAggiuntive.Name = "edInformazioniAggiuntive"
        Me.edInformazioniAggiuntive.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edInformazioniAggiuntive.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edInformazioniAggiuntive.Properties.AutoHeight = False
        Me.edInformazioniAggiuntive.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edInformazioniAggiuntive.Properties.MaxLength = 65536
        Me.edInformazioniAggiuntive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edInformazioniAggiuntive.Size = New System.Drawing.Size(260, 20)
        '
        'edInformazioniSigilli
        '
        Me.edInformazioniSigilli.EditValue = ""
        Me.edInformazioniSigilli.Location = New System.Drawing.Point(192, 96)
        Me.edInformazioniSigilli.Name = "edInformazioniSigilli"
        Me.edInformazioniSigilli.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edInformazioniSigilli.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edInformazioniSigilli.Properties.AutoHeight = False
        Me.edInformazioniSigilli.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edInformazioniSigilli.Properties.MaxLength = 65536
        Me.edInformazioniSigilli.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edInformazioniSigilli.Size = New System.Drawing.Size(260, 20)
        '
        'edIdentificazioneSigilli
        '
        Me.edIdentificazioneSigilli.EditValue = ""
        Me.edIdentificazioneSigilli.Location = New System.Drawing.Point(192, 72)
        Me.edIdentificazioneSigilli.Name = "edIdentificazioneSigilli"
        Me.edIdentificazioneSigilli.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edIdentificazioneSigilli.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edIdentificazioneSigilli.Properties.AutoHeight = False
        Me.edIdentificazioneSigilli.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edIdentificazioneSigilli.Properties.MaxLength = 65536
        Me.edIdentificazioneSigilli.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edIdentificazioneSigilli.Size = New System.Drawing.Size(260, 20)
        '
        'edIdentificativoTrasporto
        '
        Me.edIdentificativoTrasporto.EditValue = ""
        Me.edIdentificativoTrasporto.Location = New System.Drawing.Point(192, 48)
        Me.edIdentificativoTrasporto.Name = "edIdentificativoTrasporto"
        Me.edIdentificativoTrasporto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edIdentificativoTrasporto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edIdentificativoTrasporto.Properties.AutoHeight = False
        Me.edIdentificativoTrasporto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edIdentificativoTrasporto.Properties.MaxLength = 65536
        Me.edIdentificativoTrasporto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edIdentificativoTrasporto.Size = New System.Drawing.Size(260, 20)
        '
        'cbUnitaTrasporto
        '
        Me.cbUnitaTrasporto.EditValue = "NtsComboBox1"
        Me.cbUnitaTrasporto.Location = New System.Drawing.Point(192, 24)
        Me.cbUnitaTrasporto.Name = "cbUnitaTrasporto"
        Me.cbUnitaTrasporto.Properties.AutoHeight = False
        Me.cbUnitaTrasporto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbUnitaTrasporto.Properties.DropDownRows = 30
        Me.cbUnitaTrasporto.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbUnitaTrasporto.Size = New System.Drawing.Size(196, 20)
        '
        'NtsLabel18
        '
        Me.NtsLabel18.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel18.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel18.Location = New System.Drawing.Point(4, 120)
        Me.NtsLabel18.Name = "NtsLabel18"
        Me.NtsLabel18.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
        Me.NtsLabel18.Size = New System.Drawing.Size(184, 20)
        Me.NtsLabel18.Text = "Informazioni aggiuntive"
        Me.NtsLabel18.UseMnemonic = False
        '
        'NtsLabel19
        '
        Me.NtsLabel19.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel19.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.NtsLabel19.Location = New System.Drawing.Point(4, 96)
        Me.NtsLabel19.Name = "NtsLabel19"
        Me.NtsLabel19.NTSBordeStyle = NTSLabel.NTSBorderStyle.LineLeftWithBorderInRight
    End Sub
#End Region


End Class
