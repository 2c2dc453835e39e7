Partial Class FRO__CLIE
  Inherits SytaVan.FRM__CLIE

  'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
  'Può essere modificata in Progettazione Windows Form.  
  'Non modificarla nell'editor del codice.
  Public Overrides Sub InitializeComponent()

    MyBase.InitializeComponent()

    Me.fm15Gradi = New SytaVan.NTSGroupBox()
    Me.fm15GradiSped = New SytaVan.NTSGroupBox()
    Me.lbAn_hhaccisa = New SytaVan.NTSLabel()
    Me.lbAn_hhaccisa2 = New SytaVan.NTSLabel()
    Me.lbAn_hhpromoini = New SytaVan.NTSLabel()
    Me.lbAn_hhpromofin = New SytaVan.NTSLabel()
    Me.lbAn_hhaccisadata = New SytaVan.NTSLabel()
    Me.lbAn_hhaccisadata2 = New SytaVan.NTSLabel()
    Me.lbAn_hhtipodestinazione = New SytaVan.NTSLabel()
    Me.lbAn_hhtipomessaggio = New SytaVan.NTSLabel()
    Me.lbAn_hhcertificatoesenzione = New SytaVan.NTSLabel()
    Me.lbAn_hhufficiodestinazione = New SytaVan.NTSLabel()
    Me.lbAn_hhstatoaccisa = New SytaVan.NTSLabel()
    Me.edAn_hhaccisa = New SytaVan.NTSTextBoxStr()
    Me.edAn_hhaccisa2 = New SytaVan.NTSTextBoxStr()
    Me.ckAn_hhaccisaver = New SytaVan.NTSCheckBox()
    Me.ckAn_hhaccisaver2 = New SytaVan.NTSCheckBox()
    Me.ckAn_hhflpromo = New SytaVan.NTSCheckBox()
    Me.edAn_hhaccisadata = New SytaVan.NTSTextBoxData()
    Me.edAn_hhaccisadata2 = New SytaVan.NTSTextBoxData()
    Me.edAn_hhpromoini = New SytaVan.NTSTextBoxData()
    Me.edAn_hhpromofin = New SytaVan.NTSTextBoxData()
    Me.cbAn_hhtipodestinazione = New SytaVan.NTSComboBox()
    Me.cbAn_hhtipomessaggio = New SytaVan.NTSComboBox()
    Me.edAn_hhcertificatoesenzione = New SytaVan.NTSTextBoxStr()
    Me.edAn_hhufficiodestinazione = New SytaVan.NTSTextBoxStr()
    Me.edAn_hhstatoaccisa = New SytaVan.NTSTextBoxStr()
    Me.cmdSeed1 = New SytaVan.NTSButton()
    Me.cmdSeed2 = New SytaVan.NTSButton()
    Me.lbAn_hhdestinead = New SytaVan.NTSLabel()
    Me.edAn_hhdestinead = New SytaVan.NTSTextBoxNum()
    Me.lbXx_hhdestinead = New SytaVan.NTSLabel()
    Me.lbAn_hhluogodestead = New SytaVan.NTSLabel()
    Me.edAn_hhluogodestead = New SytaVan.NTSTextBoxNum()
    Me.lbXx_hhluogodestead = New SytaVan.NTSLabel()
    Me.lbXx_hhstatoaccisa = New SytaVan.NTSLabel()
    Me.lbAn_hhchiusolun = New SytaVan.NTSLabel()
    Me.cbAn_hhchiusolun = New SytaVan.NTSComboBox()
    Me.lbAn_hhchiusomar = New SytaVan.NTSLabel()
    Me.cbAn_hhchiusomar = New SytaVan.NTSComboBox()
    Me.lbAn_hhchiusomer = New SytaVan.NTSLabel()
    Me.cbAn_hhchiusomer = New SytaVan.NTSComboBox()
    Me.lbAn_hhchiusogio = New SytaVan.NTSLabel()
    Me.cbAn_hhchiusogio = New SytaVan.NTSComboBox()
    Me.lbAn_hhchiusoven = New SytaVan.NTSLabel()
    Me.cbAn_hhchiusoven = New SytaVan.NTSComboBox()
    Me.lbAn_hhtipoconstass = New SytaVan.NTSLabel()
    Me.cbAn_hhtipoconstass = New SytaVan.NTSComboBox()
    Me.lbAn_hhpreavviso = New SytaVan.NTSLabel()
    Me.edAn_hhpreavviso = New SytaVan.NTSTextBoxStr()
    Me.lbAn_hhoramattino = New SytaVan.NTSLabel()
    Me.edAn_hhoramattino1 = New SytaVan.NTSTextBoxStr()
    Me.edAn_hhoramattino2 = New SytaVan.NTSTextBoxStr()
    Me.lbAn_hhorapomeriggio = New SytaVan.NTSLabel()
    Me.edAn_hhorapomeriggio1 = New SytaVan.NTSTextBoxStr()
    Me.edAn_hhorapomeriggio2 = New SytaVan.NTSTextBoxStr()
    Me.ckAn_hhconsegnacantina = New SytaVan.NTSCheckBox()
    Me.lbAn_hhdisposizioni = New SytaVan.NTSLabel()
    Me.cbAn_hhdisposizioni = New SytaVan.NTSComboBox()
    Me.lbAn_hhserviziaccessori = New SytaVan.NTSLabel()
    Me.cbAn_hhserviziaccessori = New SytaVan.NTSComboBox()
    Me.lbAn_hhinviomailtracking = New SytaVan.NTSLabel()
    Me.cbAn_hhinviomailtracking = New SytaVan.NTSComboBox()
    CType(Me.fm15Gradi, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fm15Gradi.SuspendLayout()
    CType(Me.fm15GradiSped, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fm15GradiSped.SuspendLayout()
    CType(Me.edAn_hhaccisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAn_hhaccisa2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ckAn_hhaccisaver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ckAn_hhaccisaver2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ckAn_hhflpromo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAn_hhaccisadata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAn_hhaccisadata2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAn_hhpromoini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAn_hhpromofin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbAn_hhtipodestinazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbAn_hhtipomessaggio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAn_hhcertificatoesenzione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAn_hhufficiodestinazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAn_hhdestinead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAn_hhluogodestead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAn_hhstatoaccisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbAn_hhchiusolun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbAn_hhchiusomar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbAn_hhchiusomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbAn_hhchiusogio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbAn_hhchiusoven.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbAn_hhtipoconstass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAn_hhpreavviso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAn_hhoramattino1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAn_hhoramattino2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAn_hhorapomeriggio1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edAn_hhorapomeriggio2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ckAn_hhconsegnacantina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbAn_hhdisposizioni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbAn_hhserviziaccessori.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbAn_hhinviomailtracking.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'fm15Gradi
    '
    Me.fm15Gradi.AllowDrop = True
    Me.fm15Gradi.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.fm15Gradi.Appearance.Options.UseBackColor = True
    Me.fm15Gradi.Controls.Add(Me.lbAn_hhluogodestead)
    Me.fm15Gradi.Controls.Add(Me.lbXx_hhluogodestead)
    Me.fm15Gradi.Controls.Add(Me.edAn_hhluogodestead)
    Me.fm15Gradi.Controls.Add(Me.lbXx_hhstatoaccisa)
    Me.fm15Gradi.Controls.Add(Me.lbXx_hhdestinead)
    Me.fm15Gradi.Controls.Add(Me.lbAn_hhdestinead)
    Me.fm15Gradi.Controls.Add(Me.edAn_hhdestinead)
    Me.fm15Gradi.Controls.Add(Me.lbAn_hhaccisa)
    Me.fm15Gradi.Controls.Add(Me.lbAn_hhaccisa2)
    Me.fm15Gradi.Controls.Add(Me.lbAn_hhpromoini)
    Me.fm15Gradi.Controls.Add(Me.lbAn_hhpromofin)
    Me.fm15Gradi.Controls.Add(Me.lbAn_hhaccisadata)
    Me.fm15Gradi.Controls.Add(Me.lbAn_hhaccisadata2)
    Me.fm15Gradi.Controls.Add(Me.lbAn_hhtipodestinazione)
    Me.fm15Gradi.Controls.Add(Me.lbAn_hhtipomessaggio)
    Me.fm15Gradi.Controls.Add(Me.lbAn_hhcertificatoesenzione)
    Me.fm15Gradi.Controls.Add(Me.lbAn_hhufficiodestinazione)
    Me.fm15Gradi.Controls.Add(Me.lbAn_hhstatoaccisa)
    Me.fm15Gradi.Controls.Add(Me.edAn_hhaccisa)
    Me.fm15Gradi.Controls.Add(Me.edAn_hhaccisa2)
    Me.fm15Gradi.Controls.Add(Me.ckAn_hhaccisaver)
    Me.fm15Gradi.Controls.Add(Me.ckAn_hhaccisaver2)
    Me.fm15Gradi.Controls.Add(Me.ckAn_hhflpromo)
    Me.fm15Gradi.Controls.Add(Me.edAn_hhaccisadata)
    Me.fm15Gradi.Controls.Add(Me.edAn_hhaccisadata2)
    Me.fm15Gradi.Controls.Add(Me.edAn_hhpromofin)
    Me.fm15Gradi.Controls.Add(Me.edAn_hhpromoini)
    Me.fm15Gradi.Controls.Add(Me.cbAn_hhtipodestinazione)
    Me.fm15Gradi.Controls.Add(Me.cbAn_hhtipomessaggio)
    Me.fm15Gradi.Controls.Add(Me.edAn_hhcertificatoesenzione)
    Me.fm15Gradi.Controls.Add(Me.edAn_hhufficiodestinazione)
    Me.fm15Gradi.Controls.Add(Me.edAn_hhstatoaccisa)
    Me.fm15Gradi.Controls.Add(Me.cmdSeed1)
    Me.fm15Gradi.Controls.Add(Me.cmdSeed2)
    Me.fm15Gradi.Cursor = System.Windows.Forms.Cursors.Default
    Me.fm15Gradi.Location = New System.Drawing.Point(4, 392)
    Me.fm15Gradi.Margin = New System.Windows.Forms.Padding(4)
    Me.fm15Gradi.Name = "fm15Gradi"
    Me.fm15Gradi.ShowCaption = True
    Me.fm15Gradi.Text = "15Gradi"
    Me.fm15Gradi.Size = New System.Drawing.Size(456, 360)
    Me.fm15Gradi.TabIndex = 0
    Me.fm15Gradi.Tile = True
    Me.fm15Gradi.TileIndex = 2
    '
    'fm15GradiSped
    '
    Me.fm15GradiSped.AllowDrop = True
    Me.fm15GradiSped.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.fm15GradiSped.Appearance.Options.UseBackColor = True
    Me.fm15GradiSped.Controls.Add(Me.lbAn_hhchiusolun)
    Me.fm15GradiSped.Controls.Add(Me.cbAn_hhchiusolun)
    Me.fm15GradiSped.Controls.Add(Me.lbAn_hhchiusomar)
    Me.fm15GradiSped.Controls.Add(Me.cbAn_hhchiusomar)
    Me.fm15GradiSped.Controls.Add(Me.lbAn_hhchiusomer)
    Me.fm15GradiSped.Controls.Add(Me.cbAn_hhchiusomer)
    Me.fm15GradiSped.Controls.Add(Me.lbAn_hhchiusogio)
    Me.fm15GradiSped.Controls.Add(Me.cbAn_hhchiusogio)
    Me.fm15GradiSped.Controls.Add(Me.lbAn_hhchiusoven)
    Me.fm15GradiSped.Controls.Add(Me.cbAn_hhchiusoven)
    Me.fm15GradiSped.Controls.Add(Me.lbAn_hhtipoconstass)
    Me.fm15GradiSped.Controls.Add(Me.cbAn_hhtipoconstass)
    Me.fm15GradiSped.Controls.Add(Me.lbAn_hhpreavviso)
    Me.fm15GradiSped.Controls.Add(Me.edAn_hhpreavviso)
    Me.fm15GradiSped.Controls.Add(Me.lbAn_hhoramattino)
    Me.fm15GradiSped.Controls.Add(Me.edAn_hhoramattino1)
    Me.fm15GradiSped.Controls.Add(Me.edAn_hhoramattino2)
    Me.fm15GradiSped.Controls.Add(Me.lbAn_hhorapomeriggio)
    Me.fm15GradiSped.Controls.Add(Me.edAn_hhorapomeriggio1)
    Me.fm15GradiSped.Controls.Add(Me.edAn_hhorapomeriggio2)
    Me.fm15GradiSped.Controls.Add(Me.ckAn_hhconsegnacantina)
    Me.fm15GradiSped.Controls.Add(Me.lbAn_hhdisposizioni)
    Me.fm15GradiSped.Controls.Add(Me.cbAn_hhdisposizioni)
    Me.fm15GradiSped.Controls.Add(Me.lbAn_hhserviziaccessori)
    Me.fm15GradiSped.Controls.Add(Me.cbAn_hhserviziaccessori)
    Me.fm15GradiSped.Controls.Add(Me.lbAn_hhinviomailtracking)
    Me.fm15GradiSped.Controls.Add(Me.cbAn_hhinviomailtracking)
    Me.fm15GradiSped.Cursor = System.Windows.Forms.Cursors.Default
    Me.fm15GradiSped.Location = New System.Drawing.Point(4, 392)
    Me.fm15GradiSped.Margin = New System.Windows.Forms.Padding(4)
    Me.fm15GradiSped.Name = "fm15GradiSped"
    Me.fm15GradiSped.ShowCaption = True
    Me.fm15GradiSped.Text = "15Gradi dati per spedizioniere"
    Me.fm15GradiSped.Size = New System.Drawing.Size(456, 360)
    Me.fm15GradiSped.TabIndex = 0
    Me.fm15GradiSped.Tile = True
    Me.fm15GradiSped.TileIndex = 6
    '
    'lbAn_hhaccisa
    '
    Me.lbAn_hhaccisa.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhaccisa.Location = New System.Drawing.Point(4, 24)
    Me.lbAn_hhaccisa.Name = "lbAn_hhaccisa"
    Me.lbAn_hhaccisa.NTSDbField = ""
    Me.lbAn_hhaccisa.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhaccisa.TabIndex = 12
    Me.lbAn_hhaccisa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhaccisa.Text = "Codice accisa"
    Me.lbAn_hhaccisa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhaccisa.Tooltip = ""
    Me.lbAn_hhaccisa.UseMnemonic = False
    '
    'edAn_hhaccisa
    '
    Me.edAn_hhaccisa.Cursor = System.Windows.Forms.Cursors.Default
    Me.edAn_hhaccisa.EditValue = ""
    Me.edAn_hhaccisa.Location = New System.Drawing.Point(128, 24)
    Me.edAn_hhaccisa.Name = "edAn_hhaccisa"
    Me.edAn_hhaccisa.NTSDbField = ""
    Me.edAn_hhaccisa.NTSForzaVisZoom = False
    Me.edAn_hhaccisa.NTSOldValue = ""
    Me.edAn_hhaccisa.Properties.Appearance.Options.UseTextOptions = True
    Me.edAn_hhaccisa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edAn_hhaccisa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhaccisa.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhaccisa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhaccisa.Properties.AutoHeight = False
    Me.edAn_hhaccisa.Properties.MaxLength = 65536
    Me.edAn_hhaccisa.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhaccisa.Size = New System.Drawing.Size(150, 20)
    Me.edAn_hhaccisa.TabIndex = 16
    '
    'lbAn_hhaccisa2
    '
    Me.lbAn_hhaccisa2.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhaccisa2.Location = New System.Drawing.Point(4, 72)
    Me.lbAn_hhaccisa2.Name = "lbAn_hhaccisa2"
    Me.lbAn_hhaccisa2.NTSDbField = ""
    Me.lbAn_hhaccisa2.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhaccisa2.TabIndex = 12
    Me.lbAn_hhaccisa2.Text = "Codice accisa 2"
    Me.lbAn_hhaccisa2.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhaccisa2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhaccisa2.Tooltip = ""
    Me.lbAn_hhaccisa2.UseMnemonic = False
    '
    'edAn_hhaccisa2
    '
    Me.edAn_hhaccisa2.Cursor = System.Windows.Forms.Cursors.Default
    Me.edAn_hhaccisa2.EditValue = ""
    Me.edAn_hhaccisa2.Location = New System.Drawing.Point(128, 72)
    Me.edAn_hhaccisa2.Name = "edAn_hhaccisa2"
    Me.edAn_hhaccisa2.NTSDbField = ""
    Me.edAn_hhaccisa2.NTSForzaVisZoom = False
    Me.edAn_hhaccisa2.NTSOldValue = ""
    Me.edAn_hhaccisa2.Properties.Appearance.Options.UseTextOptions = True
    Me.edAn_hhaccisa2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edAn_hhaccisa2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhaccisa2.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhaccisa2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhaccisa2.Properties.MaxLength = 65536
    Me.edAn_hhaccisa2.Properties.AutoHeight = False
    Me.edAn_hhaccisa2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhaccisa2.Size = New System.Drawing.Size(150, 20)
    Me.edAn_hhaccisa2.TabIndex = 16
    '
    'lbAn_hhaccisadata
    '
    Me.lbAn_hhaccisadata.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhaccisadata.Location = New System.Drawing.Point(4, 48)
    Me.lbAn_hhaccisadata.Name = "lbAn_hhaccisadata"
    Me.lbAn_hhaccisadata.NTSDbField = ""
    Me.lbAn_hhaccisadata.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhaccisadata.TabIndex = 12
    Me.lbAn_hhaccisadata.Text = "Data verif. accisa"
    Me.lbAn_hhaccisadata.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhaccisadata.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhaccisadata.Tooltip = ""
    Me.lbAn_hhaccisadata.UseMnemonic = False
    '
    'edAn_hhaccisadata
    '
    Me.edAn_hhaccisadata.Cursor = System.Windows.Forms.Cursors.Default
    Me.edAn_hhaccisadata.EditValue = "01/01/1900"
    Me.edAn_hhaccisadata.Location = New System.Drawing.Point(128, 48)
    Me.edAn_hhaccisadata.Name = "edAn_hhaccisadata"
    Me.edAn_hhaccisadata.NTSDbField = ""
    Me.edAn_hhaccisadata.NTSForzaVisZoom = False
    Me.edAn_hhaccisadata.NTSOldValue = "01/01/1900"
    Me.edAn_hhaccisadata.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhaccisadata.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhaccisadata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhaccisadata.Properties.MaxLength = 65536
    Me.edAn_hhaccisadata.Properties.AutoHeight = False
    Me.edAn_hhaccisadata.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhaccisadata.Size = New System.Drawing.Size(113, 20)
    Me.edAn_hhaccisadata.TabIndex = 637
    '
    'lbAn_hhaccisadata2
    '
    Me.lbAn_hhaccisadata2.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhaccisadata2.Location = New System.Drawing.Point(4, 96)
    Me.lbAn_hhaccisadata2.Name = "lbAn_hhaccisadata2"
    Me.lbAn_hhaccisadata2.NTSDbField = ""
    Me.lbAn_hhaccisadata2.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhaccisadata2.TabIndex = 12
    Me.lbAn_hhaccisadata2.Text = "Data verif. accisa 2"
    Me.lbAn_hhaccisadata2.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhaccisadata2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhaccisadata2.Tooltip = ""
    Me.lbAn_hhaccisadata2.UseMnemonic = False
    '
    'edAn_hhaccisadata2
    '
    Me.edAn_hhaccisadata2.Cursor = System.Windows.Forms.Cursors.Default
    Me.edAn_hhaccisadata2.EditValue = "01/01/1900"
    Me.edAn_hhaccisadata2.Location = New System.Drawing.Point(128, 96)
    Me.edAn_hhaccisadata2.Name = "edAn_hhaccisadata2"
    Me.edAn_hhaccisadata2.NTSDbField = ""
    Me.edAn_hhaccisadata2.NTSForzaVisZoom = False
    Me.edAn_hhaccisadata2.NTSOldValue = "01/01/1900"
    Me.edAn_hhaccisadata2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhaccisadata2.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhaccisadata2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhaccisadata2.Properties.MaxLength = 65536
    Me.edAn_hhaccisadata2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhaccisadata2.Properties.AutoHeight = False
    Me.edAn_hhaccisadata2.Size = New System.Drawing.Size(113, 20)
    Me.edAn_hhaccisadata2.TabIndex = 637
    '
    'lbAn_hhtipodestinazione
    '
    Me.lbAn_hhtipodestinazione.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhtipodestinazione.Location = New System.Drawing.Point(4, 120)
    Me.lbAn_hhtipodestinazione.Name = "lbAn_hhtipodestinazione"
    Me.lbAn_hhtipodestinazione.NTSDbField = ""
    Me.lbAn_hhtipodestinazione.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhtipodestinazione.TabIndex = 12
    Me.lbAn_hhtipodestinazione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhtipodestinazione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhtipodestinazione.Tooltip = ""
    Me.lbAn_hhtipodestinazione.Text = "Tipo destin. EAD"
    Me.lbAn_hhtipodestinazione.UseMnemonic = False
    '
    'cbAn_hhtipodestinazione
    '
    Me.cbAn_hhtipodestinazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbAn_hhtipodestinazione.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbAn_hhtipodestinazione.DataSource = Nothing
    Me.cbAn_hhtipodestinazione.DisplayMember = ""
    Me.cbAn_hhtipodestinazione.Location = New System.Drawing.Point(128, 120)
    Me.cbAn_hhtipodestinazione.Name = "cbAn_hhtipodestinazione"
    Me.cbAn_hhtipodestinazione.NTSDbField = ""
    Me.cbAn_hhtipodestinazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbAn_hhtipodestinazione.Properties.DropDownRows = 30
    Me.cbAn_hhtipodestinazione.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbAn_hhtipodestinazione.SelectedValue = ""
    Me.cbAn_hhtipodestinazione.Size = New System.Drawing.Size(174, 20)
    Me.cbAn_hhtipodestinazione.Properties.AutoHeight = False
    Me.cbAn_hhtipodestinazione.TabIndex = 675
    Me.cbAn_hhtipodestinazione.ValueMember = ""
    '
    'lbAn_hhtipomessaggio
    '
    Me.lbAn_hhtipomessaggio.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhtipomessaggio.Location = New System.Drawing.Point(4, 144)
    Me.lbAn_hhtipomessaggio.Name = "lbAn_hhtipomessaggio"
    Me.lbAn_hhtipomessaggio.NTSDbField = ""
    Me.lbAn_hhtipomessaggio.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhtipomessaggio.TabIndex = 12
    Me.lbAn_hhtipomessaggio.Text = "Tipo messaggio EAD"
    Me.lbAn_hhtipomessaggio.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhtipomessaggio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhtipomessaggio.Tooltip = ""
    Me.lbAn_hhtipomessaggio.UseMnemonic = False
    '
    'lbAn_hhcertificatoesenzione
    '
    Me.lbAn_hhcertificatoesenzione.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhcertificatoesenzione.Location = New System.Drawing.Point(4, 168)
    Me.lbAn_hhcertificatoesenzione.Name = "lbAn_hhcertificatoesenzione"
    Me.lbAn_hhcertificatoesenzione.NTSDbField = ""
    Me.lbAn_hhcertificatoesenzione.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhcertificatoesenzione.TabIndex = 122
    Me.lbAn_hhcertificatoesenzione.Text = "Certif. esenz. EAD"
    Me.lbAn_hhcertificatoesenzione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhcertificatoesenzione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhcertificatoesenzione.Tooltip = ""
    Me.lbAn_hhcertificatoesenzione.UseMnemonic = False
    '
    'lbAn_hhufficiodestinazione
    '
    Me.lbAn_hhufficiodestinazione.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhufficiodestinazione.Location = New System.Drawing.Point(4, 192)
    Me.lbAn_hhufficiodestinazione.Name = "lbAn_hhufficiodestinazione"
    Me.lbAn_hhufficiodestinazione.NTSDbField = ""
    Me.lbAn_hhufficiodestinazione.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhufficiodestinazione.TabIndex = 12
    Me.lbAn_hhufficiodestinazione.Text = "Ufficio destin. EAD"
    Me.lbAn_hhufficiodestinazione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhufficiodestinazione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhufficiodestinazione.Tooltip = ""
    Me.lbAn_hhufficiodestinazione.UseMnemonic = False
    '
    'cbAn_hhtipomessaggio
    '
    Me.cbAn_hhtipomessaggio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbAn_hhtipomessaggio.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbAn_hhtipomessaggio.DataSource = Nothing
    Me.cbAn_hhtipomessaggio.DisplayMember = ""
    Me.cbAn_hhtipomessaggio.Location = New System.Drawing.Point(128, 144)
    Me.cbAn_hhtipomessaggio.Name = "cbAn_hhtipomessaggio"
    Me.cbAn_hhtipomessaggio.NTSDbField = ""
    Me.cbAn_hhtipomessaggio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbAn_hhtipomessaggio.Properties.DropDownRows = 30
    Me.cbAn_hhtipomessaggio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbAn_hhtipomessaggio.SelectedValue = ""
    Me.cbAn_hhtipomessaggio.Size = New System.Drawing.Size(174, 20)
    Me.cbAn_hhtipomessaggio.Properties.AutoHeight = False
    Me.cbAn_hhtipomessaggio.TabIndex = 675
    Me.cbAn_hhtipomessaggio.ValueMember = ""
    '
    'edAn_hhcertificatoesenzione
    '
    Me.edAn_hhcertificatoesenzione.Cursor = System.Windows.Forms.Cursors.Default
    Me.edAn_hhcertificatoesenzione.EditValue = ""
    Me.edAn_hhcertificatoesenzione.Location = New System.Drawing.Point(128, 168)
    Me.edAn_hhcertificatoesenzione.Name = "edAn_hhcertificatoesenzione"
    Me.edAn_hhcertificatoesenzione.NTSDbField = ""
    Me.edAn_hhcertificatoesenzione.NTSForzaVisZoom = False
    Me.edAn_hhcertificatoesenzione.NTSOldValue = ""
    Me.edAn_hhcertificatoesenzione.Properties.Appearance.Options.UseTextOptions = True
    Me.edAn_hhcertificatoesenzione.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edAn_hhcertificatoesenzione.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhcertificatoesenzione.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhcertificatoesenzione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhcertificatoesenzione.Properties.MaxLength = 65536
    Me.edAn_hhcertificatoesenzione.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhcertificatoesenzione.Properties.AutoHeight = False
    Me.edAn_hhcertificatoesenzione.Size = New System.Drawing.Size(150, 20)
    Me.edAn_hhcertificatoesenzione.TabIndex = 16
    '
    'edAn_hhufficiodestinazione
    '
    Me.edAn_hhufficiodestinazione.Cursor = System.Windows.Forms.Cursors.Default
    Me.edAn_hhufficiodestinazione.EditValue = ""
    Me.edAn_hhufficiodestinazione.Location = New System.Drawing.Point(128, 192)
    Me.edAn_hhufficiodestinazione.Name = "edAn_hhufficiodestinazione"
    Me.edAn_hhufficiodestinazione.NTSDbField = ""
    Me.edAn_hhufficiodestinazione.NTSForzaVisZoom = False
    Me.edAn_hhufficiodestinazione.NTSOldValue = ""
    Me.edAn_hhufficiodestinazione.Properties.Appearance.Options.UseTextOptions = True
    Me.edAn_hhufficiodestinazione.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edAn_hhufficiodestinazione.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhufficiodestinazione.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhufficiodestinazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhufficiodestinazione.Properties.MaxLength = 65536
    Me.edAn_hhufficiodestinazione.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhufficiodestinazione.Properties.AutoHeight = False
    Me.edAn_hhufficiodestinazione.Size = New System.Drawing.Size(150, 20)
    Me.edAn_hhufficiodestinazione.TabIndex = 16
    '
    'lbAn_hhstatoaccisa
    '
    Me.lbAn_hhstatoaccisa.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhstatoaccisa.Location = New System.Drawing.Point(4, 216)
    Me.lbAn_hhstatoaccisa.Name = "lbAn_hhstatoaccisa"
    Me.lbAn_hhstatoaccisa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhstatoaccisa.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhstatoaccisa.TabIndex = 537
    Me.lbAn_hhstatoaccisa.Text = "Stato calcolo accisa"
    Me.lbAn_hhstatoaccisa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhstatoaccisa.Tooltip = ""
    Me.lbAn_hhstatoaccisa.UseMnemonic = False
    '
    'edAn_hhstatoaccisa
    '
    Me.edAn_hhstatoaccisa.EditValue = "0"
    Me.edAn_hhstatoaccisa.Location = New System.Drawing.Point(128, 216)
    Me.edAn_hhstatoaccisa.Name = "edAn_hhstatoaccisa"
    Me.edAn_hhstatoaccisa.Properties.Appearance.Options.UseTextOptions = True
    Me.edAn_hhstatoaccisa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edAn_hhstatoaccisa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhstatoaccisa.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhstatoaccisa.Properties.AutoHeight = False
    Me.edAn_hhstatoaccisa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhstatoaccisa.Properties.MaxLength = 65536
    Me.edAn_hhstatoaccisa.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhstatoaccisa.Size = New System.Drawing.Size(88, 20)
    Me.edAn_hhstatoaccisa.TabIndex = 560
    '
    'lbXx_hhstatoaccisa
    '
    Me.lbXx_hhstatoaccisa.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_hhstatoaccisa.Location = New System.Drawing.Point(220, 216)
    Me.lbXx_hhstatoaccisa.Name = "lbXx_hhstatoaccisa"
    Me.lbXx_hhstatoaccisa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FlatNoLeft
    Me.lbXx_hhstatoaccisa.Size = New System.Drawing.Size(228, 20)
    Me.lbXx_hhstatoaccisa.TabIndex = 577
    Me.lbXx_hhstatoaccisa.Text = "xx_hhstatoaccisa"
    Me.lbXx_hhstatoaccisa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbXx_hhstatoaccisa.Tooltip = ""
    Me.lbXx_hhstatoaccisa.UseMnemonic = False
    '
    'lbAn_hhdestinead
    '
    Me.lbAn_hhdestinead.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhdestinead.Location = New System.Drawing.Point(4, 240)
    Me.lbAn_hhdestinead.Name = "lbAn_hhdestinead"
    Me.lbAn_hhdestinead.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhdestinead.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhdestinead.TabIndex = 537
    Me.lbAn_hhdestinead.Text = "Destinatario EAD"
    Me.lbAn_hhdestinead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhdestinead.Tooltip = ""
    Me.lbAn_hhdestinead.UseMnemonic = False
    '
    'edAn_hhdestinead
    '
    Me.edAn_hhdestinead.EditValue = "0"
    Me.edAn_hhdestinead.Location = New System.Drawing.Point(128, 240)
    Me.edAn_hhdestinead.Name = "edAn_hhdestinead"
    Me.edAn_hhdestinead.Properties.Appearance.Options.UseTextOptions = True
    Me.edAn_hhdestinead.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edAn_hhdestinead.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhdestinead.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhdestinead.Properties.AutoHeight = False
    Me.edAn_hhdestinead.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhdestinead.Properties.MaxLength = 65536
    Me.edAn_hhdestinead.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhdestinead.Size = New System.Drawing.Size(88, 20)
    Me.edAn_hhdestinead.TabIndex = 560
    '
    'lbXx_hhdestinead
    '
    Me.lbXx_hhdestinead.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_hhdestinead.Location = New System.Drawing.Point(220, 240)
    Me.lbXx_hhdestinead.Name = "lbXx_hhdestinead"
    Me.lbXx_hhdestinead.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FlatNoLeft
    Me.lbXx_hhdestinead.Size = New System.Drawing.Size(228, 20)
    Me.lbXx_hhdestinead.TabIndex = 577
    Me.lbXx_hhdestinead.Text = "xx_hhdestinead"
    Me.lbXx_hhdestinead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbXx_hhdestinead.Tooltip = ""
    Me.lbXx_hhdestinead.UseMnemonic = False
    '
    'lbAn_hhluogodestead
    '
    Me.lbAn_hhluogodestead.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhluogodestead.Location = New System.Drawing.Point(4, 264)
    Me.lbAn_hhluogodestead.Name = "lbAn_hhluogodestead"
    Me.lbAn_hhluogodestead.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhluogodestead.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhluogodestead.TabIndex = 538
    Me.lbAn_hhluogodestead.Text = "Luogo dest. EAD"
    Me.lbAn_hhluogodestead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhluogodestead.Tooltip = ""
    Me.lbAn_hhluogodestead.UseMnemonic = False
    '
    'lbXx_hhluogodestead
    '
    Me.lbXx_hhluogodestead.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_hhluogodestead.Location = New System.Drawing.Point(220, 264)
    Me.lbXx_hhluogodestead.Name = "lbXx_hhluogodestead"
    Me.lbXx_hhluogodestead.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.FlatNoLeft
    Me.lbXx_hhluogodestead.Size = New System.Drawing.Size(228, 20)
    Me.lbXx_hhluogodestead.TabIndex = 578
    Me.lbXx_hhluogodestead.Text = "xx_hhluogodestead"
    Me.lbXx_hhluogodestead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbXx_hhluogodestead.Tooltip = ""
    Me.lbXx_hhluogodestead.UseMnemonic = False
    '
    'edAn_hhluogodestead
    '
    Me.edAn_hhluogodestead.EditValue = "0"
    Me.edAn_hhluogodestead.Location = New System.Drawing.Point(128, 264)
    Me.edAn_hhluogodestead.Name = "edAn_hhluogodestead"
    Me.edAn_hhluogodestead.Properties.Appearance.Options.UseTextOptions = True
    Me.edAn_hhluogodestead.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edAn_hhluogodestead.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhluogodestead.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhluogodestead.Properties.AutoHeight = False
    Me.edAn_hhluogodestead.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhluogodestead.Properties.MaxLength = 65536
    Me.edAn_hhluogodestead.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhluogodestead.Size = New System.Drawing.Size(88, 20)
    Me.edAn_hhluogodestead.TabIndex = 561
    '
    'lbAn_hhpromoini
    '
    Me.lbAn_hhpromoini.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhpromoini.Location = New System.Drawing.Point(4, 288)
    Me.lbAn_hhpromoini.Name = "lbAn_hhpromoini"
    Me.lbAn_hhpromoini.NTSDbField = ""
    Me.lbAn_hhpromoini.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhpromoini.TabIndex = 12
    Me.lbAn_hhpromoini.Text = "Data inizio promoz."
    Me.lbAn_hhpromoini.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhpromoini.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhpromoini.Tooltip = ""
    Me.lbAn_hhpromoini.UseMnemonic = False
    '
    'edAn_hhpromoini
    '
    Me.edAn_hhpromoini.Cursor = System.Windows.Forms.Cursors.Default
    Me.edAn_hhpromoini.EditValue = "01/01/1900"
    Me.edAn_hhpromoini.Location = New System.Drawing.Point(128, 288)
    Me.edAn_hhpromoini.Name = "edAn_hhpromoini"
    Me.edAn_hhpromoini.NTSDbField = ""
    Me.edAn_hhpromoini.NTSForzaVisZoom = False
    Me.edAn_hhpromoini.NTSOldValue = "01/01/1900"
    Me.edAn_hhpromoini.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhpromoini.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhpromoini.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhpromoini.Properties.MaxLength = 65536
    Me.edAn_hhpromoini.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhpromoini.Properties.AutoHeight = False
    Me.edAn_hhpromoini.Size = New System.Drawing.Size(113, 20)
    Me.edAn_hhpromoini.TabIndex = 637
    '
    'lbAn_hhpromofin
    '
    Me.lbAn_hhpromofin.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhpromofin.Location = New System.Drawing.Point(4, 312)
    Me.lbAn_hhpromofin.Name = "lbAn_hhpromofin"
    Me.lbAn_hhpromofin.NTSDbField = ""
    Me.lbAn_hhpromofin.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhpromofin.TabIndex = 12
    Me.lbAn_hhpromofin.Text = "Data fine promoz."
    Me.lbAn_hhpromofin.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhpromofin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhpromofin.Tooltip = ""
    Me.lbAn_hhpromofin.UseMnemonic = False
    '
    'edAn_hhpromofin
    '
    Me.edAn_hhpromofin.Cursor = System.Windows.Forms.Cursors.Default
    Me.edAn_hhpromofin.EditValue = "01/01/1900"
    Me.edAn_hhpromofin.Location = New System.Drawing.Point(128, 312)
    Me.edAn_hhpromofin.Name = "edAn_hhpromofin"
    Me.edAn_hhpromofin.NTSDbField = ""
    Me.edAn_hhpromofin.NTSForzaVisZoom = False
    Me.edAn_hhpromofin.NTSOldValue = "01/01/1900"
    Me.edAn_hhpromofin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhpromofin.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhpromofin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhpromofin.Properties.MaxLength = 65536
    Me.edAn_hhpromofin.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhpromofin.Properties.AutoHeight = False
    Me.edAn_hhpromofin.Size = New System.Drawing.Size(113, 20)
    Me.edAn_hhpromofin.TabIndex = 637
    '
    'ckAn_hhaccisaver
    '
    Me.ckAn_hhaccisaver.Cursor = System.Windows.Forms.Cursors.Default
    Me.ckAn_hhaccisaver.Location = New System.Drawing.Point(300, 24)
    Me.ckAn_hhaccisaver.Name = "ckAn_hhaccisaver"
    Me.ckAn_hhaccisaver.NTSCheckValue = "S"
    Me.ckAn_hhaccisaver.NTSUnCheckValue = "N"
    Me.ckAn_hhaccisaver.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.ckAn_hhaccisaver.Properties.Appearance.Options.UseBackColor = True
    Me.ckAn_hhaccisaver.Properties.Caption = "Verificata"
    Me.ckAn_hhaccisaver.Size = New System.Drawing.Size(80, 20)
    Me.ckAn_hhaccisaver.TabIndex = 2
    '
    'cmdSeed1
    '
    Me.cmdSeed1.ImageText = ""
    Me.cmdSeed1.Location = New System.Drawing.Point(388, 24)
    Me.cmdSeed1.Name = "cmdSeed1"
    Me.cmdSeed1.NTSContextMenu = Nothing
    Me.cmdSeed1.Size = New System.Drawing.Size(60, 20)
    Me.cmdSeed1.TabIndex = 591
    Me.cmdSeed1.Text = "SEED"
    '
    'ckAn_hhaccisaver2
    '
    Me.ckAn_hhaccisaver2.Cursor = System.Windows.Forms.Cursors.Default
    Me.ckAn_hhaccisaver2.Location = New System.Drawing.Point(300, 72)
    Me.ckAn_hhaccisaver2.Name = "ckAn_hhaccisaver2"
    Me.ckAn_hhaccisaver2.NTSCheckValue = "S"
    Me.ckAn_hhaccisaver2.NTSUnCheckValue = "N"
    Me.ckAn_hhaccisaver2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.ckAn_hhaccisaver2.Properties.Appearance.Options.UseBackColor = True
    Me.ckAn_hhaccisaver2.Properties.Caption = "Verificata"
    Me.ckAn_hhaccisaver2.Size = New System.Drawing.Size(80, 20)
    Me.ckAn_hhaccisaver2.TabIndex = 2
    '
    'cmdSeed2
    '
    Me.cmdSeed2.ImageText = ""
    Me.cmdSeed2.Location = New System.Drawing.Point(388, 72)
    Me.cmdSeed2.Name = "cmdSeed2"
    Me.cmdSeed2.NTSContextMenu = Nothing
    Me.cmdSeed2.Size = New System.Drawing.Size(60, 20)
    Me.cmdSeed2.TabIndex = 591
    Me.cmdSeed2.Text = "SEED"
    '
    'ckAn_hhflpromo
    '
    Me.ckAn_hhflpromo.Cursor = System.Windows.Forms.Cursors.Default
    Me.ckAn_hhflpromo.Location = New System.Drawing.Point(4, 336)
    Me.ckAn_hhflpromo.Name = "ckAn_hhflpromo"
    Me.ckAn_hhflpromo.NTSCheckValue = "S"
    Me.ckAn_hhflpromo.NTSUnCheckValue = "N"
    Me.ckAn_hhflpromo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.ckAn_hhflpromo.Properties.Appearance.Options.UseBackColor = True
    Me.ckAn_hhflpromo.Properties.Caption = "Promoz. attiva"
    Me.ckAn_hhflpromo.Size = New System.Drawing.Size(160, 20)
    Me.ckAn_hhflpromo.TabIndex = 2
    '
    'lbAn_hhchiusolun
    '
    Me.lbAn_hhchiusolun.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhchiusolun.Location = New System.Drawing.Point(4, 24)
    Me.lbAn_hhchiusolun.Name = "lbAn_hhchiusolun"
    Me.lbAn_hhchiusolun.NTSDbField = ""
    Me.lbAn_hhchiusolun.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhchiusolun.TabIndex = 12
    Me.lbAn_hhchiusolun.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhchiusolun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhchiusolun.Tooltip = ""
    Me.lbAn_hhchiusolun.Text = "Chiusura lunedì"
    Me.lbAn_hhchiusolun.UseMnemonic = False
    '
    'cbAn_hhchiusolun
    '
    Me.cbAn_hhchiusolun.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbAn_hhchiusolun.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbAn_hhchiusolun.DataSource = Nothing
    Me.cbAn_hhchiusolun.DisplayMember = ""
    Me.cbAn_hhchiusolun.Location = New System.Drawing.Point(128, 24)
    Me.cbAn_hhchiusolun.Name = "cbAn_hhchiusolun"
    Me.cbAn_hhchiusolun.NTSDbField = ""
    Me.cbAn_hhchiusolun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbAn_hhchiusolun.Properties.DropDownRows = 30
    Me.cbAn_hhchiusolun.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbAn_hhchiusolun.SelectedValue = ""
    Me.cbAn_hhchiusolun.Size = New System.Drawing.Size(172, 20)
    Me.cbAn_hhchiusolun.Properties.AutoHeight = False
    Me.cbAn_hhchiusolun.TabIndex = 675
    Me.cbAn_hhchiusolun.ValueMember = ""
    '
    'lbAn_hhchiusomar
    '
    Me.lbAn_hhchiusomar.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhchiusomar.Location = New System.Drawing.Point(4, 48)
    Me.lbAn_hhchiusomar.Name = "lbAn_hhchiusomar"
    Me.lbAn_hhchiusomar.NTSDbField = ""
    Me.lbAn_hhchiusomar.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhchiusomar.TabIndex = 12
    Me.lbAn_hhchiusomar.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhchiusomar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhchiusomar.Tooltip = ""
    Me.lbAn_hhchiusomar.Text = "Chiusura martedì"
    Me.lbAn_hhchiusomar.UseMnemonic = False
    '
    'cbAn_hhchiusomar
    '
    Me.cbAn_hhchiusomar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbAn_hhchiusomar.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbAn_hhchiusomar.DataSource = Nothing
    Me.cbAn_hhchiusomar.DisplayMember = ""
    Me.cbAn_hhchiusomar.Location = New System.Drawing.Point(128, 48)
    Me.cbAn_hhchiusomar.Name = "cbAn_hhchiusomar"
    Me.cbAn_hhchiusomar.NTSDbField = ""
    Me.cbAn_hhchiusomar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbAn_hhchiusomar.Properties.DropDownRows = 30
    Me.cbAn_hhchiusomar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbAn_hhchiusomar.SelectedValue = ""
    Me.cbAn_hhchiusomar.Size = New System.Drawing.Size(172, 20)
    Me.cbAn_hhchiusomar.Properties.AutoHeight = False
    Me.cbAn_hhchiusomar.TabIndex = 675
    Me.cbAn_hhchiusomar.ValueMember = ""
    '
    'lbAn_hhchiusomer
    '
    Me.lbAn_hhchiusomer.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhchiusomer.Location = New System.Drawing.Point(4, 72)
    Me.lbAn_hhchiusomer.Name = "lbAn_hhchiusomer"
    Me.lbAn_hhchiusomer.NTSDbField = ""
    Me.lbAn_hhchiusomer.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhchiusomer.TabIndex = 12
    Me.lbAn_hhchiusomer.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhchiusomer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhchiusomer.Tooltip = ""
    Me.lbAn_hhchiusomer.Text = "Chiusura mercoledì"
    Me.lbAn_hhchiusomer.UseMnemonic = False
    '
    'cbAn_hhchiusomer
    '
    Me.cbAn_hhchiusomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbAn_hhchiusomer.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbAn_hhchiusomer.DataSource = Nothing
    Me.cbAn_hhchiusomer.DisplayMember = ""
    Me.cbAn_hhchiusomer.Location = New System.Drawing.Point(128, 72)
    Me.cbAn_hhchiusomer.Name = "cbAn_hhchiusomer"
    Me.cbAn_hhchiusomer.NTSDbField = ""
    Me.cbAn_hhchiusomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbAn_hhchiusomer.Properties.DropDownRows = 30
    Me.cbAn_hhchiusomer.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbAn_hhchiusomer.SelectedValue = ""
    Me.cbAn_hhchiusomer.Size = New System.Drawing.Size(172, 20)
    Me.cbAn_hhchiusomer.Properties.AutoHeight = False
    Me.cbAn_hhchiusomer.TabIndex = 675
    Me.cbAn_hhchiusomer.ValueMember = ""
    '
    'lbAn_hhchiusogio
    '
    Me.lbAn_hhchiusogio.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhchiusogio.Location = New System.Drawing.Point(4, 96)
    Me.lbAn_hhchiusogio.Name = "lbAn_hhchiusogio"
    Me.lbAn_hhchiusogio.NTSDbField = ""
    Me.lbAn_hhchiusogio.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhchiusogio.TabIndex = 12
    Me.lbAn_hhchiusogio.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhchiusogio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhchiusogio.Tooltip = ""
    Me.lbAn_hhchiusogio.Text = "Chiusura giovedì"
    Me.lbAn_hhchiusogio.UseMnemonic = False
    '
    'cbAn_hhchiusogio
    '
    Me.cbAn_hhchiusogio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbAn_hhchiusogio.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbAn_hhchiusogio.DataSource = Nothing
    Me.cbAn_hhchiusogio.DisplayMember = ""
    Me.cbAn_hhchiusogio.Location = New System.Drawing.Point(128, 96)
    Me.cbAn_hhchiusogio.Name = "cbAn_hhchiusogio"
    Me.cbAn_hhchiusogio.NTSDbField = ""
    Me.cbAn_hhchiusogio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbAn_hhchiusogio.Properties.DropDownRows = 30
    Me.cbAn_hhchiusogio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbAn_hhchiusogio.SelectedValue = ""
    Me.cbAn_hhchiusogio.Size = New System.Drawing.Size(172, 20)
    Me.cbAn_hhchiusogio.Properties.AutoHeight = False
    Me.cbAn_hhchiusogio.TabIndex = 675
    Me.cbAn_hhchiusogio.ValueMember = ""
    '
    'lbAn_hhchiusoven
    '
    Me.lbAn_hhchiusoven.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhchiusoven.Location = New System.Drawing.Point(4, 120)
    Me.lbAn_hhchiusoven.Name = "lbAn_hhchiusoven"
    Me.lbAn_hhchiusoven.NTSDbField = ""
    Me.lbAn_hhchiusoven.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhchiusoven.TabIndex = 12
    Me.lbAn_hhchiusoven.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhchiusoven.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhchiusoven.Tooltip = ""
    Me.lbAn_hhchiusoven.Text = "Chiusura venerdì"
    Me.lbAn_hhchiusoven.UseMnemonic = False
    '
    'cbAn_hhchiusoven
    '
    Me.cbAn_hhchiusoven.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbAn_hhchiusoven.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbAn_hhchiusoven.DataSource = Nothing
    Me.cbAn_hhchiusoven.DisplayMember = ""
    Me.cbAn_hhchiusoven.Location = New System.Drawing.Point(128, 120)
    Me.cbAn_hhchiusoven.Name = "cbAn_hhchiusoven"
    Me.cbAn_hhchiusoven.NTSDbField = ""
    Me.cbAn_hhchiusoven.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbAn_hhchiusoven.Properties.DropDownRows = 30
    Me.cbAn_hhchiusoven.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbAn_hhchiusoven.SelectedValue = ""
    Me.cbAn_hhchiusoven.Size = New System.Drawing.Size(172, 20)
    Me.cbAn_hhchiusoven.Properties.AutoHeight = False
    Me.cbAn_hhchiusoven.TabIndex = 675
    Me.cbAn_hhchiusoven.ValueMember = ""
    '
    'lbAn_hhtipoconstass
    '
    Me.lbAn_hhtipoconstass.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhtipoconstass.Location = New System.Drawing.Point(4, 144)
    Me.lbAn_hhtipoconstass.Name = "lbAn_hhtipoconstass"
    Me.lbAn_hhtipoconstass.NTSDbField = ""
    Me.lbAn_hhtipoconstass.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhtipoconstass.TabIndex = 12
    Me.lbAn_hhtipoconstass.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhtipoconstass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhtipoconstass.Tooltip = ""
    Me.lbAn_hhtipoconstass.Text = "Consegna tassativa"
    Me.lbAn_hhtipoconstass.UseMnemonic = False
    '
    'cbAn_hhtipoconstass
    '
    Me.cbAn_hhtipoconstass.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbAn_hhtipoconstass.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbAn_hhtipoconstass.DataSource = Nothing
    Me.cbAn_hhtipoconstass.DisplayMember = ""
    Me.cbAn_hhtipoconstass.Location = New System.Drawing.Point(128, 144)
    Me.cbAn_hhtipoconstass.Name = "cbAn_hhtipoconstass"
    Me.cbAn_hhtipoconstass.NTSDbField = ""
    Me.cbAn_hhtipoconstass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbAn_hhtipoconstass.Properties.DropDownRows = 30
    Me.cbAn_hhtipoconstass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbAn_hhtipoconstass.SelectedValue = ""
    Me.cbAn_hhtipoconstass.Size = New System.Drawing.Size(172, 20)
    Me.cbAn_hhtipoconstass.Properties.AutoHeight = False
    Me.cbAn_hhtipoconstass.TabIndex = 675
    Me.cbAn_hhtipoconstass.ValueMember = ""
    '
    'lbAn_hhpreavviso
    '
    Me.lbAn_hhpreavviso.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhpreavviso.Location = New System.Drawing.Point(4, 168)
    Me.lbAn_hhpreavviso.Name = "lbAn_hhpreavviso"
    Me.lbAn_hhpreavviso.NTSDbField = ""
    Me.lbAn_hhpreavviso.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhpreavviso.TabIndex = 12
    Me.lbAn_hhpreavviso.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhpreavviso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhpreavviso.Tooltip = ""
    Me.lbAn_hhpreavviso.Text = "Telefono per preavviso"
    Me.lbAn_hhpreavviso.UseMnemonic = False
    '
    'edAn_hhpreavviso
    '
    Me.edAn_hhpreavviso.EditValue = "0"
    Me.edAn_hhpreavviso.Location = New System.Drawing.Point(128, 168)
    Me.edAn_hhpreavviso.Name = "edAn_hhpreavviso"
    Me.edAn_hhpreavviso.Properties.Appearance.Options.UseTextOptions = True
    Me.edAn_hhpreavviso.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edAn_hhpreavviso.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhpreavviso.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhpreavviso.Properties.AutoHeight = False
    Me.edAn_hhpreavviso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhpreavviso.Properties.MaxLength = 65536
    Me.edAn_hhpreavviso.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhpreavviso.Size = New System.Drawing.Size(120, 20)
    Me.edAn_hhpreavviso.TabIndex = 560
    '
    'lbAn_hhoramattino
    '
    Me.lbAn_hhoramattino.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhoramattino.Location = New System.Drawing.Point(4, 192)
    Me.lbAn_hhoramattino.Name = "lbAn_hhoramattino"
    Me.lbAn_hhoramattino.NTSDbField = ""
    Me.lbAn_hhoramattino.Size = New System.Drawing.Size(240, 20)
    Me.lbAn_hhoramattino.TabIndex = 12
    Me.lbAn_hhoramattino.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhoramattino.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhoramattino.Tooltip = ""
    Me.lbAn_hhoramattino.Text = "Apertura mattino dalle/alle (HHMM)"
    Me.lbAn_hhoramattino.UseMnemonic = False
    '
    'edAn_hhoramattino1
    '
    Me.edAn_hhoramattino1.EditValue = "0"
    Me.edAn_hhoramattino1.Location = New System.Drawing.Point(248, 192)
    Me.edAn_hhoramattino1.Name = "edAn_hhoramattino1"
    Me.edAn_hhoramattino1.Properties.Appearance.Options.UseTextOptions = True
    Me.edAn_hhoramattino1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edAn_hhoramattino1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhoramattino1.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhoramattino1.Properties.AutoHeight = False
    Me.edAn_hhoramattino1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhoramattino1.Properties.MaxLength = 65536
    Me.edAn_hhoramattino1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhoramattino1.Size = New System.Drawing.Size(60, 20)
    Me.edAn_hhoramattino1.TabIndex = 560
    '
    'edAn_hhoramattino2
    '
    Me.edAn_hhoramattino2.EditValue = "0"
    Me.edAn_hhoramattino2.Location = New System.Drawing.Point(312, 192)
    Me.edAn_hhoramattino2.Name = "edAn_hhoramattino2"
    Me.edAn_hhoramattino2.Properties.Appearance.Options.UseTextOptions = True
    Me.edAn_hhoramattino2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edAn_hhoramattino2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhoramattino2.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhoramattino2.Properties.AutoHeight = False
    Me.edAn_hhoramattino2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhoramattino2.Properties.MaxLength = 65536
    Me.edAn_hhoramattino2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhoramattino2.Size = New System.Drawing.Size(60, 20)
    Me.edAn_hhoramattino2.TabIndex = 560
    '
    'lbAn_hhorapomeriggio
    '
    Me.lbAn_hhorapomeriggio.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhorapomeriggio.Location = New System.Drawing.Point(4, 216)
    Me.lbAn_hhorapomeriggio.Name = "lbAn_hhorapomeriggio"
    Me.lbAn_hhorapomeriggio.NTSDbField = ""
    Me.lbAn_hhorapomeriggio.Size = New System.Drawing.Size(240, 20)
    Me.lbAn_hhorapomeriggio.TabIndex = 12
    Me.lbAn_hhorapomeriggio.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhorapomeriggio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhorapomeriggio.Tooltip = ""
    Me.lbAn_hhorapomeriggio.Text = "Apertura pomeriggio dalle/alle (HHMM)"
    Me.lbAn_hhorapomeriggio.UseMnemonic = False
    '
    'edAn_hhorapomeriggio1
    '
    Me.edAn_hhorapomeriggio1.EditValue = "0"
    Me.edAn_hhorapomeriggio1.Location = New System.Drawing.Point(248, 216)
    Me.edAn_hhorapomeriggio1.Name = "edAn_hhorapomeriggio1"
    Me.edAn_hhorapomeriggio1.Properties.Appearance.Options.UseTextOptions = True
    Me.edAn_hhorapomeriggio1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edAn_hhorapomeriggio1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhorapomeriggio1.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhorapomeriggio1.Properties.AutoHeight = False
    Me.edAn_hhorapomeriggio1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhorapomeriggio1.Properties.MaxLength = 65536
    Me.edAn_hhorapomeriggio1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhorapomeriggio1.Size = New System.Drawing.Size(60, 20)
    Me.edAn_hhorapomeriggio1.TabIndex = 560
    '
    'edAn_hhorapomeriggio2
    '
    Me.edAn_hhorapomeriggio2.EditValue = "0"
    Me.edAn_hhorapomeriggio2.Location = New System.Drawing.Point(312, 216)
    Me.edAn_hhorapomeriggio2.Name = "edAn_hhorapomeriggio2"
    Me.edAn_hhorapomeriggio2.Properties.Appearance.Options.UseTextOptions = True
    Me.edAn_hhorapomeriggio2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edAn_hhorapomeriggio2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edAn_hhorapomeriggio2.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edAn_hhorapomeriggio2.Properties.AutoHeight = False
    Me.edAn_hhorapomeriggio2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edAn_hhorapomeriggio2.Properties.MaxLength = 65536
    Me.edAn_hhorapomeriggio2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edAn_hhorapomeriggio2.Size = New System.Drawing.Size(60, 20)
    Me.edAn_hhorapomeriggio2.TabIndex = 560
    '
    'ckAn_hhconsegnacantina
    '
    Me.ckAn_hhconsegnacantina.Cursor = System.Windows.Forms.Cursors.Default
    Me.ckAn_hhconsegnacantina.Location = New System.Drawing.Point(4, 240)
    Me.ckAn_hhconsegnacantina.Name = "ckAn_hhconsegnacantina"
    Me.ckAn_hhconsegnacantina.NTSCheckValue = "S"
    Me.ckAn_hhconsegnacantina.NTSUnCheckValue = "N"
    Me.ckAn_hhconsegnacantina.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.ckAn_hhconsegnacantina.Properties.Appearance.Options.UseBackColor = True
    Me.ckAn_hhconsegnacantina.Properties.Caption = "Consegna in cantina"
    Me.ckAn_hhconsegnacantina.Size = New System.Drawing.Size(200, 20)
    Me.ckAn_hhconsegnacantina.TabIndex = 2
    '
    'lbAn_hhdisposizioni
    '
    Me.lbAn_hhdisposizioni.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhdisposizioni.Location = New System.Drawing.Point(4, 264)
    Me.lbAn_hhdisposizioni.Name = "lbAn_hhdisposizioni"
    Me.lbAn_hhdisposizioni.NTSDbField = ""
    Me.lbAn_hhdisposizioni.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhdisposizioni.TabIndex = 12
    Me.lbAn_hhdisposizioni.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhdisposizioni.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhdisposizioni.Tooltip = ""
    Me.lbAn_hhdisposizioni.Text = "Disposizioni"
    Me.lbAn_hhdisposizioni.UseMnemonic = False
    '
    'cbAn_hhdisposizioni
    '
    Me.cbAn_hhdisposizioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbAn_hhdisposizioni.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbAn_hhdisposizioni.DataSource = Nothing
    Me.cbAn_hhdisposizioni.DisplayMember = ""
    Me.cbAn_hhdisposizioni.Location = New System.Drawing.Point(128, 264)
    Me.cbAn_hhdisposizioni.Name = "cbAn_hhdisposizioni"
    Me.cbAn_hhdisposizioni.NTSDbField = ""
    Me.cbAn_hhdisposizioni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbAn_hhdisposizioni.Properties.DropDownRows = 30
    Me.cbAn_hhdisposizioni.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbAn_hhdisposizioni.SelectedValue = ""
    Me.cbAn_hhdisposizioni.Size = New System.Drawing.Size(172, 20)
    Me.cbAn_hhdisposizioni.Properties.AutoHeight = False
    Me.cbAn_hhdisposizioni.TabIndex = 675
    Me.cbAn_hhdisposizioni.ValueMember = ""
    '
    'lbAn_hhserviziaccessori
    '
    Me.lbAn_hhserviziaccessori.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhserviziaccessori.Location = New System.Drawing.Point(4, 288)
    Me.lbAn_hhserviziaccessori.Name = "lbAn_hhserviziaccessori"
    Me.lbAn_hhserviziaccessori.NTSDbField = ""
    Me.lbAn_hhserviziaccessori.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhserviziaccessori.TabIndex = 12
    Me.lbAn_hhserviziaccessori.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhserviziaccessori.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhserviziaccessori.Tooltip = ""
    Me.lbAn_hhserviziaccessori.Text = "Servizi accessori"
    Me.lbAn_hhserviziaccessori.UseMnemonic = False
    '
    'cbAn_hhserviziaccessori
    '
    Me.cbAn_hhserviziaccessori.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbAn_hhserviziaccessori.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbAn_hhserviziaccessori.DataSource = Nothing
    Me.cbAn_hhserviziaccessori.DisplayMember = ""
    Me.cbAn_hhserviziaccessori.Location = New System.Drawing.Point(128, 288)
    Me.cbAn_hhserviziaccessori.Name = "cbAn_hhserviziaccessori"
    Me.cbAn_hhserviziaccessori.NTSDbField = ""
    Me.cbAn_hhserviziaccessori.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbAn_hhserviziaccessori.Properties.DropDownRows = 30
    Me.cbAn_hhserviziaccessori.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbAn_hhserviziaccessori.SelectedValue = ""
    Me.cbAn_hhserviziaccessori.Size = New System.Drawing.Size(172, 20)
    Me.cbAn_hhserviziaccessori.Properties.AutoHeight = False
    Me.cbAn_hhserviziaccessori.TabIndex = 675
    Me.cbAn_hhserviziaccessori.ValueMember = ""
    '
    'lbAn_hhinviomailtracking
    '
    Me.lbAn_hhinviomailtracking.BackColor = System.Drawing.Color.Transparent
    Me.lbAn_hhinviomailtracking.Location = New System.Drawing.Point(4, 312)
    Me.lbAn_hhinviomailtracking.Name = "lbAn_hhinviomailtracking"
    Me.lbAn_hhinviomailtracking.NTSDbField = ""
    Me.lbAn_hhinviomailtracking.Size = New System.Drawing.Size(120, 20)
    Me.lbAn_hhinviomailtracking.TabIndex = 12
    Me.lbAn_hhinviomailtracking.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbAn_hhinviomailtracking.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbAn_hhinviomailtracking.Tooltip = ""
    Me.lbAn_hhinviomailtracking.Text = "Invio mail tracking"
    Me.lbAn_hhinviomailtracking.UseMnemonic = False
    '
    'cbAn_hhinviomailtracking
    '
    Me.cbAn_hhinviomailtracking.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbAn_hhinviomailtracking.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbAn_hhinviomailtracking.DataSource = Nothing
    Me.cbAn_hhinviomailtracking.DisplayMember = ""
    Me.cbAn_hhinviomailtracking.Location = New System.Drawing.Point(128, 312)
    Me.cbAn_hhinviomailtracking.Name = "cbAn_hhinviomailtracking"
    Me.cbAn_hhinviomailtracking.NTSDbField = ""
    Me.cbAn_hhinviomailtracking.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbAn_hhinviomailtracking.Properties.DropDownRows = 30
    Me.cbAn_hhinviomailtracking.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbAn_hhinviomailtracking.SelectedValue = ""
    Me.cbAn_hhinviomailtracking.Size = New System.Drawing.Size(172, 20)
    Me.cbAn_hhinviomailtracking.Properties.AutoHeight = False
    Me.cbAn_hhinviomailtracking.TabIndex = 675
    Me.cbAn_hhinviomailtracking.ValueMember = ""
    '
    'FRO__CLIE
    '
    Me.flExport.Controls.Add(Me.fm15Gradi)
    Me.flCondizioniFornitura.Controls.Add(Me.fm15GradiSped)
    CType(Me.edAn_hhaccisa2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ckAn_hhaccisaver2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ckAn_hhflpromo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAn_hhaccisadata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAn_hhaccisadata2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAn_hhpromoini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAn_hhpromofin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAn_hhaccisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ckAn_hhaccisaver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbAn_hhtipodestinazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbAn_hhtipomessaggio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAn_hhcertificatoesenzione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAn_hhufficiodestinazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAn_hhdestinead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAn_hhluogodestead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAn_hhstatoaccisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbAn_hhchiusolun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbAn_hhchiusomar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbAn_hhchiusomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbAn_hhchiusogio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbAn_hhchiusoven.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbAn_hhtipoconstass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAn_hhpreavviso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAn_hhoramattino1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAn_hhoramattino2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAn_hhorapomeriggio1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edAn_hhorapomeriggio2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ckAn_hhconsegnacantina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbAn_hhdisposizioni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbAn_hhserviziaccessori.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbAn_hhinviomailtracking.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.fm15Gradi, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fm15Gradi.ResumeLayout(False)
    Me.fm15Gradi.PerformLayout()
    CType(Me.fm15GradiSped, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fm15GradiSped.ResumeLayout(False)
    Me.fm15GradiSped.PerformLayout()

  End Sub

End Class
