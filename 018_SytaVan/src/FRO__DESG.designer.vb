Partial Class FRO__DESG
  Inherits FRM__DESG

  Public WithEvents fmbrisaTra As NTSGroupBox
  Public WithEvents fmbrisaTraSped As NTSGroupBox
  Public WithEvents lbDd_hhaccisa As NTSLabel
  Public WithEvents lbDd_hhaccisadata As NTSLabel
  Public WithEvents edDd_hhaccisa As NTSTextBoxStr
  Public WithEvents ckDd_hhaccisaver As NTSCheckBox
  Public WithEvents edDd_hhaccisadata As NTSTextBoxData
  Public WithEvents cmdSeed1 As NTSButton
  Public WithEvents lbDd_hhchiusolun As NTSLabel
  Public WithEvents cbDd_hhchiusolun As NTSComboBox
  Public WithEvents lbDd_hhchiusomar As NTSLabel
  Public WithEvents cbDd_hhchiusomar As NTSComboBox
  Public WithEvents lbDd_hhchiusomer As NTSLabel
  Public WithEvents cbDd_hhchiusomer As NTSComboBox
  Public WithEvents lbDd_hhchiusogio As NTSLabel
  Public WithEvents cbDd_hhchiusogio As NTSComboBox
  Public WithEvents lbDd_hhchiusoven As NTSLabel
  Public WithEvents cbDd_hhchiusoven As NTSComboBox
  Public WithEvents lbDd_hhtipoconstass As NTSLabel
  Public WithEvents cbDd_hhtipoconstass As NTSComboBox
  Public WithEvents lbDd_hhpreavviso As NTSLabel
  Public WithEvents edDd_hhpreavviso As NTSTextBoxStr
  Public WithEvents lbDd_hhoramattino As NTSLabel
  Public WithEvents edDd_hhoramattino1 As NTSTextBoxStr
  Public WithEvents edDd_hhoramattino2 As NTSTextBoxStr
  Public WithEvents lbDd_hhorapomeriggio As NTSLabel
  Public WithEvents edDd_hhorapomeriggio1 As NTSTextBoxStr
  Public WithEvents edDd_hhorapomeriggio2 As NTSTextBoxStr
  Public WithEvents ckDd_hhconsegnacantina As NTSCheckBox
  Public WithEvents lbDd_hhdisposizioni As NTSLabel
  Public WithEvents cbDd_hhdisposizioni As NTSComboBox
  Public WithEvents lbDd_hhserviziaccessori As NTSLabel
  Public WithEvents cbDd_hhserviziaccessori As NTSComboBox
  Public WithEvents lbDd_hhinviomailtracking As NTSLabel
  Public WithEvents cbDd_hhinviomailtracking As NTSComboBox

#Region " Codice generato da Progettazione Windows Form "

#Region " InitializeComponent() "
  'NOTA: la procedura che segue è richiesta dalla Progettazione Windows Form
  'Può essere modificato mediante Progettazione Windows Form.  
  'Non modificarlo mediante l'editor del codice.
  Public Overrides Sub InitializeComponent()
    MyBase.InitializeComponent()
    Me.fmbrisaTra = New SytaVan.NTSGroupBox
    Me.fmbrisaTraSped = New SytaVan.NTSGroupBox
    Me.lbDd_hhaccisa = New SytaVan.NTSLabel
    Me.lbDd_hhaccisadata = New SytaVan.NTSLabel
    Me.edDd_hhaccisa = New SytaVan.NTSTextBoxStr
    Me.ckDd_hhaccisaver = New SytaVan.NTSCheckBox
    Me.edDd_hhaccisadata = New SytaVan.NTSTextBoxData
    Me.cmdSeed1 = New SytaVan.NTSButton
    Me.lbDd_hhchiusolun = New SytaVan.NTSLabel
    Me.cbDd_hhchiusolun = New SytaVan.NTSComboBox
    Me.lbDd_hhchiusomar = New SytaVan.NTSLabel
    Me.cbDd_hhchiusomar = New SytaVan.NTSComboBox
    Me.lbDd_hhchiusomer = New SytaVan.NTSLabel
    Me.cbDd_hhchiusomer = New SytaVan.NTSComboBox
    Me.lbDd_hhchiusogio = New SytaVan.NTSLabel
    Me.cbDd_hhchiusogio = New SytaVan.NTSComboBox
    Me.lbDd_hhchiusoven = New SytaVan.NTSLabel
    Me.cbDd_hhchiusoven = New SytaVan.NTSComboBox
    Me.lbDd_hhtipoconstass = New SytaVan.NTSLabel
    Me.cbDd_hhtipoconstass = New SytaVan.NTSComboBox
    Me.lbDd_hhpreavviso = New SytaVan.NTSLabel
    Me.edDd_hhpreavviso = New SytaVan.NTSTextBoxStr
    Me.lbDd_hhoramattino = New SytaVan.NTSLabel
    Me.edDd_hhoramattino1 = New SytaVan.NTSTextBoxStr
    Me.edDd_hhoramattino2 = New SytaVan.NTSTextBoxStr
    Me.lbDd_hhorapomeriggio = New SytaVan.NTSLabel
    Me.edDd_hhorapomeriggio1 = New SytaVan.NTSTextBoxStr
    Me.edDd_hhorapomeriggio2 = New SytaVan.NTSTextBoxStr
    Me.ckDd_hhconsegnacantina = New SytaVan.NTSCheckBox
    Me.lbDd_hhdisposizioni = New SytaVan.NTSLabel
    Me.cbDd_hhdisposizioni = New SytaVan.NTSComboBox
    Me.lbDd_hhserviziaccessori = New SytaVan.NTSLabel
    Me.cbDd_hhserviziaccessori = New SytaVan.NTSComboBox
    Me.lbDd_hhinviomailtracking = New SytaVan.NTSLabel
    Me.cbDd_hhinviomailtracking = New SytaVan.NTSComboBox
    CType(Me.fmbrisaTra, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fmbrisaTra.SuspendLayout()
    CType(Me.fmbrisaTraSped, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fmbrisaTraSped.SuspendLayout()
    CType(Me.edDd_hhaccisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ckDd_hhaccisaver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edDd_hhaccisadata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbDd_hhchiusolun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbDd_hhchiusomar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbDd_hhchiusomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbDd_hhchiusogio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbDd_hhchiusoven.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbDd_hhtipoconstass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edDd_hhpreavviso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edDd_hhoramattino1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edDd_hhoramattino2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edDd_hhorapomeriggio1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edDd_hhorapomeriggio2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ckDd_hhconsegnacantina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbDd_hhdisposizioni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbDd_hhserviziaccessori.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbDd_hhinviomailtracking.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'fmbrisaTra
    '
    Me.fmbrisaTra.AllowDrop = True
    Me.fmbrisaTra.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.fmbrisaTra.Appearance.Options.UseBackColor = True
    Me.fmbrisaTra.Controls.Add(Me.lbDd_hhaccisa)
    Me.fmbrisaTra.Controls.Add(Me.lbDd_hhaccisadata)
    Me.fmbrisaTra.Controls.Add(Me.edDd_hhaccisa)
    Me.fmbrisaTra.Controls.Add(Me.ckDd_hhaccisaver)
    Me.fmbrisaTra.Controls.Add(Me.edDd_hhaccisadata)
    Me.fmbrisaTra.Controls.Add(Me.cmdSeed1)
    Me.fmbrisaTra.Cursor = System.Windows.Forms.Cursors.Default
    Me.fmbrisaTra.Location = New System.Drawing.Point(4, 4)
    Me.fmbrisaTra.Margin = New System.Windows.Forms.Padding(4)
    Me.fmbrisaTra.Name = "fmbrisaTra"
    Me.fmbrisaTra.ShowCaption = True
    Me.fmbrisaTra.Text = "brisaTra"
    Me.fmbrisaTra.Size = New System.Drawing.Size(456, 160)
    Me.fmbrisaTra.TabIndex = 0
    Me.fmbrisaTra.Tile = True
    Me.fmbrisaTra.TileIndex = 2
    '
    'fmbrisaTraSped
    '
    Me.fmbrisaTraSped.AllowDrop = True
    Me.fmbrisaTraSped.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.fmbrisaTraSped.Appearance.Options.UseBackColor = True
    Me.fmbrisaTraSped.Controls.Add(Me.lbDd_hhchiusolun)
    Me.fmbrisaTraSped.Controls.Add(Me.cbDd_hhchiusolun)
    Me.fmbrisaTraSped.Controls.Add(Me.lbDd_hhchiusomar)
    Me.fmbrisaTraSped.Controls.Add(Me.cbDd_hhchiusomar)
    Me.fmbrisaTraSped.Controls.Add(Me.lbDd_hhchiusomer)
    Me.fmbrisaTraSped.Controls.Add(Me.cbDd_hhchiusomer)
    Me.fmbrisaTraSped.Controls.Add(Me.lbDd_hhchiusogio)
    Me.fmbrisaTraSped.Controls.Add(Me.cbDd_hhchiusogio)
    Me.fmbrisaTraSped.Controls.Add(Me.lbDd_hhchiusoven)
    Me.fmbrisaTraSped.Controls.Add(Me.cbDd_hhchiusoven)
    Me.fmbrisaTraSped.Controls.Add(Me.lbDd_hhtipoconstass)
    Me.fmbrisaTraSped.Controls.Add(Me.cbDd_hhtipoconstass)
    Me.fmbrisaTraSped.Controls.Add(Me.lbDd_hhpreavviso)
    Me.fmbrisaTraSped.Controls.Add(Me.edDd_hhpreavviso)
    Me.fmbrisaTraSped.Controls.Add(Me.lbDd_hhoramattino)
    Me.fmbrisaTraSped.Controls.Add(Me.edDd_hhoramattino1)
    Me.fmbrisaTraSped.Controls.Add(Me.edDd_hhoramattino2)
    Me.fmbrisaTraSped.Controls.Add(Me.lbDd_hhorapomeriggio)
    Me.fmbrisaTraSped.Controls.Add(Me.edDd_hhorapomeriggio1)
    Me.fmbrisaTraSped.Controls.Add(Me.edDd_hhorapomeriggio2)
    Me.fmbrisaTraSped.Controls.Add(Me.ckDd_hhconsegnacantina)
    Me.fmbrisaTraSped.Controls.Add(Me.lbDd_hhdisposizioni)
    Me.fmbrisaTraSped.Controls.Add(Me.cbDd_hhdisposizioni)
    Me.fmbrisaTraSped.Controls.Add(Me.lbDd_hhserviziaccessori)
    Me.fmbrisaTraSped.Controls.Add(Me.cbDd_hhserviziaccessori)
    Me.fmbrisaTraSped.Controls.Add(Me.lbDd_hhinviomailtracking)
    Me.fmbrisaTraSped.Controls.Add(Me.cbDd_hhinviomailtracking)
    Me.fmbrisaTraSped.Cursor = System.Windows.Forms.Cursors.Default
    Me.fmbrisaTraSped.Location = New System.Drawing.Point(4, 392)
    Me.fmbrisaTraSped.Margin = New System.Windows.Forms.Padding(4)
    Me.fmbrisaTraSped.Name = "fmbrisaTraSped"
    Me.fmbrisaTraSped.ShowCaption = True
    Me.fmbrisaTraSped.Text = "brisaTra dati per spedizioniere"
    Me.fmbrisaTraSped.Size = New System.Drawing.Size(456, 360)
    Me.fmbrisaTraSped.TabIndex = 0
    Me.fmbrisaTraSped.Tile = True
    Me.fmbrisaTraSped.TileIndex = 2
    '
    'lbDd_hhaccisa
    '
    Me.lbDd_hhaccisa.AutoSize = True
    Me.lbDd_hhaccisa.BackColor = System.Drawing.Color.Transparent
    Me.lbDd_hhaccisa.Location = New System.Drawing.Point(4, 24)
    Me.lbDd_hhaccisa.Name = "lbDd_hhaccisa"
    Me.lbDd_hhaccisa.NTSDbField = ""
    Me.lbDd_hhaccisa.Size = New System.Drawing.Size(120, 20)
    Me.lbDd_hhaccisa.TabIndex = 12
    Me.lbDd_hhaccisa.Text = "Codice accisa"
    Me.lbDd_hhaccisa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.None
    Me.lbDd_hhaccisa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbDd_hhaccisa.Tooltip = ""
    Me.lbDd_hhaccisa.UseMnemonic = False
    '
    'lbDd_hhaccisadata
    '
    Me.lbDd_hhaccisadata.AutoSize = True
    Me.lbDd_hhaccisadata.BackColor = System.Drawing.Color.Transparent
    Me.lbDd_hhaccisadata.Location = New System.Drawing.Point(4, 48)
    Me.lbDd_hhaccisadata.Name = "lbDd_hhaccisadata"
    Me.lbDd_hhaccisadata.NTSDbField = ""
    Me.lbDd_hhaccisadata.Size = New System.Drawing.Size(120, 20)
    Me.lbDd_hhaccisadata.TabIndex = 12
    Me.lbDd_hhaccisadata.Text = "Data verifica accisa"
    Me.lbDd_hhaccisadata.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.None
    Me.lbDd_hhaccisadata.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbDd_hhaccisadata.Tooltip = ""
    Me.lbDd_hhaccisadata.UseMnemonic = False
    '
    'edDd_hhaccisa
    '
    Me.edDd_hhaccisa.Cursor = System.Windows.Forms.Cursors.Default
    Me.edDd_hhaccisa.EditValue = ""
    Me.edDd_hhaccisa.Location = New System.Drawing.Point(128, 24)
    Me.edDd_hhaccisa.Name = "edDd_hhaccisa"
    Me.edDd_hhaccisa.NTSDbField = ""
    Me.edDd_hhaccisa.NTSForzaVisZoom = False
    Me.edDd_hhaccisa.NTSOldValue = ""
    Me.edDd_hhaccisa.Properties.Appearance.Options.UseTextOptions = True
    Me.edDd_hhaccisa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edDd_hhaccisa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edDd_hhaccisa.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edDd_hhaccisa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edDd_hhaccisa.Properties.MaxLength = 65536
    Me.edDd_hhaccisa.Properties.AutoHeight = False
    Me.edDd_hhaccisa.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edDd_hhaccisa.Size = New System.Drawing.Size(150, 20)
    Me.edDd_hhaccisa.TabIndex = 16
    '
    'ckDd_hhaccisaver
    '
    Me.ckDd_hhaccisaver.Cursor = System.Windows.Forms.Cursors.Default
    Me.ckDd_hhaccisaver.Location = New System.Drawing.Point(300, 24)
    Me.ckDd_hhaccisaver.Name = "ckDd_hhaccisaver"
    Me.ckDd_hhaccisaver.NTSCheckValue = "S"
    Me.ckDd_hhaccisaver.NTSUnCheckValue = "N"
    Me.ckDd_hhaccisaver.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.ckDd_hhaccisaver.Properties.Appearance.Options.UseBackColor = True
    Me.ckDd_hhaccisaver.Properties.Caption = "Verificata"
    Me.ckDd_hhaccisaver.Size = New System.Drawing.Size(80, 20)
    Me.ckDd_hhaccisaver.TabIndex = 2
    '
    'edDd_hhaccisadata
    '
    Me.edDd_hhaccisadata.Cursor = System.Windows.Forms.Cursors.Default
    Me.edDd_hhaccisadata.EditValue = "01/01/1900"
    Me.edDd_hhaccisadata.Location = New System.Drawing.Point(128, 48)
    Me.edDd_hhaccisadata.Name = "edDd_hhaccisadata"
    Me.edDd_hhaccisadata.NTSDbField = ""
    Me.edDd_hhaccisadata.NTSForzaVisZoom = False
    Me.edDd_hhaccisadata.NTSOldValue = "01/01/1900"
    Me.edDd_hhaccisadata.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edDd_hhaccisadata.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edDd_hhaccisadata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edDd_hhaccisadata.Properties.MaxLength = 65536
    Me.edDd_hhaccisadata.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edDd_hhaccisadata.Properties.AutoHeight = False
    Me.edDd_hhaccisadata.Size = New System.Drawing.Size(120, 20)
    Me.edDd_hhaccisadata.TabIndex = 637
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
    'lbDd_hhchiusolun
    '
    Me.lbDd_hhchiusolun.BackColor = System.Drawing.Color.Transparent
    Me.lbDd_hhchiusolun.Location = New System.Drawing.Point(4, 24)
    Me.lbDd_hhchiusolun.Name = "lbDd_hhchiusolun"
    Me.lbDd_hhchiusolun.NTSDbField = ""
    Me.lbDd_hhchiusolun.Size = New System.Drawing.Size(120, 20)
    Me.lbDd_hhchiusolun.TabIndex = 12
    Me.lbDd_hhchiusolun.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.None
    Me.lbDd_hhchiusolun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbDd_hhchiusolun.Tooltip = ""
    Me.lbDd_hhchiusolun.Text = "Chiusura lunedì"
    Me.lbDd_hhchiusolun.UseMnemonic = False
    '
    'cbDd_hhchiusolun
    '
    Me.cbDd_hhchiusolun.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbDd_hhchiusolun.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbDd_hhchiusolun.DataSource = Nothing
    Me.cbDd_hhchiusolun.DisplayMember = ""
    Me.cbDd_hhchiusolun.Location = New System.Drawing.Point(128, 24)
    Me.cbDd_hhchiusolun.Name = "cbDd_hhchiusolun"
    Me.cbDd_hhchiusolun.NTSDbField = ""
    Me.cbDd_hhchiusolun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbDd_hhchiusolun.Properties.DropDownRows = 30
    Me.cbDd_hhchiusolun.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbDd_hhchiusolun.SelectedValue = ""
    Me.cbDd_hhchiusolun.Size = New System.Drawing.Size(172, 20)
    Me.cbDd_hhchiusolun.Properties.AutoHeight = False
    Me.cbDd_hhchiusolun.TabIndex = 675
    Me.cbDd_hhchiusolun.ValueMember = ""
    '
    'lbDd_hhchiusomar
    '
    Me.lbDd_hhchiusomar.BackColor = System.Drawing.Color.Transparent
    Me.lbDd_hhchiusomar.Location = New System.Drawing.Point(4, 48)
    Me.lbDd_hhchiusomar.Name = "lbDd_hhchiusomar"
    Me.lbDd_hhchiusomar.NTSDbField = ""
    Me.lbDd_hhchiusomar.Size = New System.Drawing.Size(120, 20)
    Me.lbDd_hhchiusomar.TabIndex = 12
    Me.lbDd_hhchiusomar.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.None
    Me.lbDd_hhchiusomar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbDd_hhchiusomar.Tooltip = ""
    Me.lbDd_hhchiusomar.Text = "Chiusura martedì"
    Me.lbDd_hhchiusomar.UseMnemonic = False
    '
    'cbDd_hhchiusomar
    '
    Me.cbDd_hhchiusomar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbDd_hhchiusomar.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbDd_hhchiusomar.DataSource = Nothing
    Me.cbDd_hhchiusomar.DisplayMember = ""
    Me.cbDd_hhchiusomar.Location = New System.Drawing.Point(128, 48)
    Me.cbDd_hhchiusomar.Name = "cbDd_hhchiusomar"
    Me.cbDd_hhchiusomar.NTSDbField = ""
    Me.cbDd_hhchiusomar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbDd_hhchiusomar.Properties.DropDownRows = 30
    Me.cbDd_hhchiusomar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbDd_hhchiusomar.SelectedValue = ""
    Me.cbDd_hhchiusomar.Size = New System.Drawing.Size(172, 20)
    Me.cbDd_hhchiusomar.Properties.AutoHeight = False
    Me.cbDd_hhchiusomar.TabIndex = 675
    Me.cbDd_hhchiusomar.ValueMember = ""
    '
    'lbDd_hhchiusomer
    '
    Me.lbDd_hhchiusomer.BackColor = System.Drawing.Color.Transparent
    Me.lbDd_hhchiusomer.Location = New System.Drawing.Point(4, 72)
    Me.lbDd_hhchiusomer.Name = "lbDd_hhchiusomer"
    Me.lbDd_hhchiusomer.NTSDbField = ""
    Me.lbDd_hhchiusomer.Size = New System.Drawing.Size(120, 20)
    Me.lbDd_hhchiusomer.TabIndex = 12
    Me.lbDd_hhchiusomer.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.None
    Me.lbDd_hhchiusomer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbDd_hhchiusomer.Tooltip = ""
    Me.lbDd_hhchiusomer.Text = "Chiusura mercoledì"
    Me.lbDd_hhchiusomer.UseMnemonic = False
    '
    'cbDd_hhchiusomer
    '
    Me.cbDd_hhchiusomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbDd_hhchiusomer.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbDd_hhchiusomer.DataSource = Nothing
    Me.cbDd_hhchiusomer.DisplayMember = ""
    Me.cbDd_hhchiusomer.Location = New System.Drawing.Point(128, 72)
    Me.cbDd_hhchiusomer.Name = "cbDd_hhchiusomer"
    Me.cbDd_hhchiusomer.NTSDbField = ""
    Me.cbDd_hhchiusomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbDd_hhchiusomer.Properties.DropDownRows = 30
    Me.cbDd_hhchiusomer.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbDd_hhchiusomer.SelectedValue = ""
    Me.cbDd_hhchiusomer.Size = New System.Drawing.Size(172, 20)
    Me.cbDd_hhchiusomer.Properties.AutoHeight = False
    Me.cbDd_hhchiusomer.TabIndex = 675
    Me.cbDd_hhchiusomer.ValueMember = ""
    '
    'lbDd_hhchiusogio
    '
    Me.lbDd_hhchiusogio.BackColor = System.Drawing.Color.Transparent
    Me.lbDd_hhchiusogio.Location = New System.Drawing.Point(4, 96)
    Me.lbDd_hhchiusogio.Name = "lbDd_hhchiusogio"
    Me.lbDd_hhchiusogio.NTSDbField = ""
    Me.lbDd_hhchiusogio.Size = New System.Drawing.Size(120, 20)
    Me.lbDd_hhchiusogio.TabIndex = 12
    Me.lbDd_hhchiusogio.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.None
    Me.lbDd_hhchiusogio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbDd_hhchiusogio.Tooltip = ""
    Me.lbDd_hhchiusogio.Text = "Chiusura giovedì"
    Me.lbDd_hhchiusogio.UseMnemonic = False
    '
    'cbDd_hhchiusogio
    '
    Me.cbDd_hhchiusogio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbDd_hhchiusogio.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbDd_hhchiusogio.DataSource = Nothing
    Me.cbDd_hhchiusogio.DisplayMember = ""
    Me.cbDd_hhchiusogio.Location = New System.Drawing.Point(128, 96)
    Me.cbDd_hhchiusogio.Name = "cbDd_hhchiusogio"
    Me.cbDd_hhchiusogio.NTSDbField = ""
    Me.cbDd_hhchiusogio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbDd_hhchiusogio.Properties.DropDownRows = 30
    Me.cbDd_hhchiusogio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbDd_hhchiusogio.SelectedValue = ""
    Me.cbDd_hhchiusogio.Size = New System.Drawing.Size(172, 20)
    Me.cbDd_hhchiusogio.Properties.AutoHeight = False
    Me.cbDd_hhchiusogio.TabIndex = 675
    Me.cbDd_hhchiusogio.ValueMember = ""
    '
    'lbDd_hhchiusoven
    '
    Me.lbDd_hhchiusoven.BackColor = System.Drawing.Color.Transparent
    Me.lbDd_hhchiusoven.Location = New System.Drawing.Point(4, 120)
    Me.lbDd_hhchiusoven.Name = "lbDd_hhchiusoven"
    Me.lbDd_hhchiusoven.NTSDbField = ""
    Me.lbDd_hhchiusoven.Size = New System.Drawing.Size(120, 20)
    Me.lbDd_hhchiusoven.TabIndex = 12
    Me.lbDd_hhchiusoven.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.None
    Me.lbDd_hhchiusoven.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbDd_hhchiusoven.Tooltip = ""
    Me.lbDd_hhchiusoven.Text = "Chiusura venerdì"
    Me.lbDd_hhchiusoven.UseMnemonic = False
    '
    'cbDd_hhchiusoven
    '
    Me.cbDd_hhchiusoven.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbDd_hhchiusoven.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbDd_hhchiusoven.DataSource = Nothing
    Me.cbDd_hhchiusoven.DisplayMember = ""
    Me.cbDd_hhchiusoven.Location = New System.Drawing.Point(128, 120)
    Me.cbDd_hhchiusoven.Name = "cbDd_hhchiusoven"
    Me.cbDd_hhchiusoven.NTSDbField = ""
    Me.cbDd_hhchiusoven.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbDd_hhchiusoven.Properties.DropDownRows = 30
    Me.cbDd_hhchiusoven.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbDd_hhchiusoven.SelectedValue = ""
    Me.cbDd_hhchiusoven.Size = New System.Drawing.Size(172, 20)
    Me.cbDd_hhchiusoven.Properties.AutoHeight = False
    Me.cbDd_hhchiusoven.TabIndex = 675
    Me.cbDd_hhchiusoven.ValueMember = ""
    '
    'lbDd_hhtipoconstass
    '
    Me.lbDd_hhtipoconstass.BackColor = System.Drawing.Color.Transparent
    Me.lbDd_hhtipoconstass.Location = New System.Drawing.Point(4, 144)
    Me.lbDd_hhtipoconstass.Name = "lbDd_hhtipoconstass"
    Me.lbDd_hhtipoconstass.NTSDbField = ""
    Me.lbDd_hhtipoconstass.Size = New System.Drawing.Size(120, 20)
    Me.lbDd_hhtipoconstass.TabIndex = 12
    Me.lbDd_hhtipoconstass.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.None
    Me.lbDd_hhtipoconstass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbDd_hhtipoconstass.Tooltip = ""
    Me.lbDd_hhtipoconstass.Text = "Consegna tassativa"
    Me.lbDd_hhtipoconstass.UseMnemonic = False
    '
    'cbDd_hhtipoconstass
    '
    Me.cbDd_hhtipoconstass.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbDd_hhtipoconstass.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbDd_hhtipoconstass.DataSource = Nothing
    Me.cbDd_hhtipoconstass.DisplayMember = ""
    Me.cbDd_hhtipoconstass.Location = New System.Drawing.Point(128, 144)
    Me.cbDd_hhtipoconstass.Name = "cbDd_hhtipoconstass"
    Me.cbDd_hhtipoconstass.NTSDbField = ""
    Me.cbDd_hhtipoconstass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbDd_hhtipoconstass.Properties.DropDownRows = 30
    Me.cbDd_hhtipoconstass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbDd_hhtipoconstass.SelectedValue = ""
    Me.cbDd_hhtipoconstass.Size = New System.Drawing.Size(172, 20)
    Me.cbDd_hhtipoconstass.Properties.AutoHeight = False
    Me.cbDd_hhtipoconstass.TabIndex = 675
    Me.cbDd_hhtipoconstass.ValueMember = ""
    '
    'lbDd_hhpreavviso
    '
    Me.lbDd_hhpreavviso.BackColor = System.Drawing.Color.Transparent
    Me.lbDd_hhpreavviso.Location = New System.Drawing.Point(4, 168)
    Me.lbDd_hhpreavviso.Name = "lbDd_hhpreavviso"
    Me.lbDd_hhpreavviso.NTSDbField = ""
    Me.lbDd_hhpreavviso.Size = New System.Drawing.Size(120, 20)
    Me.lbDd_hhpreavviso.TabIndex = 12
    Me.lbDd_hhpreavviso.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.None
    Me.lbDd_hhpreavviso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbDd_hhpreavviso.Tooltip = ""
    Me.lbDd_hhpreavviso.Text = "Telefono per preavviso"
    Me.lbDd_hhpreavviso.UseMnemonic = False
    '
    'edDd_hhpreavviso
    '
    Me.edDd_hhpreavviso.EditValue = "0"
    Me.edDd_hhpreavviso.Location = New System.Drawing.Point(128, 168)
    Me.edDd_hhpreavviso.Name = "edDd_hhpreavviso"
    Me.edDd_hhpreavviso.Properties.Appearance.Options.UseTextOptions = True
    Me.edDd_hhpreavviso.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edDd_hhpreavviso.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edDd_hhpreavviso.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edDd_hhpreavviso.Properties.AutoHeight = False
    Me.edDd_hhpreavviso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edDd_hhpreavviso.Properties.MaxLength = 65536
    Me.edDd_hhpreavviso.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edDd_hhpreavviso.Size = New System.Drawing.Size(120, 20)
    Me.edDd_hhpreavviso.TabIndex = 560
    '
    'lbDd_hhoramattino
    '
    Me.lbDd_hhoramattino.BackColor = System.Drawing.Color.Transparent
    Me.lbDd_hhoramattino.Location = New System.Drawing.Point(4, 192)
    Me.lbDd_hhoramattino.Name = "lbDd_hhoramattino"
    Me.lbDd_hhoramattino.NTSDbField = ""
    Me.lbDd_hhoramattino.Size = New System.Drawing.Size(240, 20)
    Me.lbDd_hhoramattino.TabIndex = 12
    Me.lbDd_hhoramattino.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.None
    Me.lbDd_hhoramattino.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbDd_hhoramattino.Tooltip = ""
    Me.lbDd_hhoramattino.Text = "Apertura mattino dalle/alle (HHMM)"
    Me.lbDd_hhoramattino.UseMnemonic = False
    '
    'edDd_hhoramattino1
    '
    Me.edDd_hhoramattino1.EditValue = "0"
    Me.edDd_hhoramattino1.Location = New System.Drawing.Point(248, 192)
    Me.edDd_hhoramattino1.Name = "edDd_hhoramattino1"
    Me.edDd_hhoramattino1.Properties.Appearance.Options.UseTextOptions = True
    Me.edDd_hhoramattino1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edDd_hhoramattino1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edDd_hhoramattino1.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edDd_hhoramattino1.Properties.AutoHeight = False
    Me.edDd_hhoramattino1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edDd_hhoramattino1.Properties.MaxLength = 65536
    Me.edDd_hhoramattino1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edDd_hhoramattino1.Size = New System.Drawing.Size(60, 20)
    Me.edDd_hhoramattino1.TabIndex = 560
    '
    'edDd_hhoramattino2
    '
    Me.edDd_hhoramattino2.EditValue = "0"
    Me.edDd_hhoramattino2.Location = New System.Drawing.Point(312, 192)
    Me.edDd_hhoramattino2.Name = "edDd_hhoramattino2"
    Me.edDd_hhoramattino2.Properties.Appearance.Options.UseTextOptions = True
    Me.edDd_hhoramattino2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edDd_hhoramattino2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edDd_hhoramattino2.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edDd_hhoramattino2.Properties.AutoHeight = False
    Me.edDd_hhoramattino2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edDd_hhoramattino2.Properties.MaxLength = 65536
    Me.edDd_hhoramattino2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edDd_hhoramattino2.Size = New System.Drawing.Size(60, 20)
    Me.edDd_hhoramattino2.TabIndex = 560
    '
    'lbDd_hhorapomeriggio
    '
    Me.lbDd_hhorapomeriggio.BackColor = System.Drawing.Color.Transparent
    Me.lbDd_hhorapomeriggio.Location = New System.Drawing.Point(4, 216)
    Me.lbDd_hhorapomeriggio.Name = "lbDd_hhorapomeriggio"
    Me.lbDd_hhorapomeriggio.NTSDbField = ""
    Me.lbDd_hhorapomeriggio.Size = New System.Drawing.Size(240, 20)
    Me.lbDd_hhorapomeriggio.TabIndex = 12
    Me.lbDd_hhorapomeriggio.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.None
    Me.lbDd_hhorapomeriggio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbDd_hhorapomeriggio.Tooltip = ""
    Me.lbDd_hhorapomeriggio.Text = "Apertura pomeriggio dalle/alle (HHMM)"
    Me.lbDd_hhorapomeriggio.UseMnemonic = False
    '
    'edDd_hhorapomeriggio1
    '
    Me.edDd_hhorapomeriggio1.EditValue = "0"
    Me.edDd_hhorapomeriggio1.Location = New System.Drawing.Point(248, 216)
    Me.edDd_hhorapomeriggio1.Name = "edDd_hhorapomeriggio1"
    Me.edDd_hhorapomeriggio1.Properties.Appearance.Options.UseTextOptions = True
    Me.edDd_hhorapomeriggio1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edDd_hhorapomeriggio1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edDd_hhorapomeriggio1.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edDd_hhorapomeriggio1.Properties.AutoHeight = False
    Me.edDd_hhorapomeriggio1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edDd_hhorapomeriggio1.Properties.MaxLength = 65536
    Me.edDd_hhorapomeriggio1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edDd_hhorapomeriggio1.Size = New System.Drawing.Size(60, 20)
    Me.edDd_hhorapomeriggio1.TabIndex = 560
    '
    'edDd_hhorapomeriggio2
    '
    Me.edDd_hhorapomeriggio2.EditValue = "0"
    Me.edDd_hhorapomeriggio2.Location = New System.Drawing.Point(312, 216)
    Me.edDd_hhorapomeriggio2.Name = "edDd_hhorapomeriggio2"
    Me.edDd_hhorapomeriggio2.Properties.Appearance.Options.UseTextOptions = True
    Me.edDd_hhorapomeriggio2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.edDd_hhorapomeriggio2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edDd_hhorapomeriggio2.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edDd_hhorapomeriggio2.Properties.AutoHeight = False
    Me.edDd_hhorapomeriggio2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edDd_hhorapomeriggio2.Properties.MaxLength = 65536
    Me.edDd_hhorapomeriggio2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edDd_hhorapomeriggio2.Size = New System.Drawing.Size(60, 20)
    Me.edDd_hhorapomeriggio2.TabIndex = 560
    '
    'ckDd_hhconsegnacantina
    '
    Me.ckDd_hhconsegnacantina.Cursor = System.Windows.Forms.Cursors.Default
    Me.ckDd_hhconsegnacantina.Location = New System.Drawing.Point(4, 240)
    Me.ckDd_hhconsegnacantina.Name = "ckDd_hhconsegnacantina"
    Me.ckDd_hhconsegnacantina.NTSCheckValue = "S"
    Me.ckDd_hhconsegnacantina.NTSUnCheckValue = "N"
    Me.ckDd_hhconsegnacantina.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.ckDd_hhconsegnacantina.Properties.Appearance.Options.UseBackColor = True
    Me.ckDd_hhconsegnacantina.Properties.Caption = "Consegna in cantina"
    Me.ckDd_hhconsegnacantina.Size = New System.Drawing.Size(200, 20)
    Me.ckDd_hhconsegnacantina.TabIndex = 2
    '
    'lbDd_hhdisposizioni
    '
    Me.lbDd_hhdisposizioni.BackColor = System.Drawing.Color.Transparent
    Me.lbDd_hhdisposizioni.Location = New System.Drawing.Point(4, 264)
    Me.lbDd_hhdisposizioni.Name = "lbDd_hhdisposizioni"
    Me.lbDd_hhdisposizioni.NTSDbField = ""
    Me.lbDd_hhdisposizioni.Size = New System.Drawing.Size(120, 20)
    Me.lbDd_hhdisposizioni.TabIndex = 12
    Me.lbDd_hhdisposizioni.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.None
    Me.lbDd_hhdisposizioni.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbDd_hhdisposizioni.Tooltip = ""
    Me.lbDd_hhdisposizioni.Text = "Disposizioni"
    Me.lbDd_hhdisposizioni.UseMnemonic = False
    '
    'cbDd_hhdisposizioni
    '
    Me.cbDd_hhdisposizioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbDd_hhdisposizioni.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbDd_hhdisposizioni.DataSource = Nothing
    Me.cbDd_hhdisposizioni.DisplayMember = ""
    Me.cbDd_hhdisposizioni.Location = New System.Drawing.Point(128, 264)
    Me.cbDd_hhdisposizioni.Name = "cbDd_hhdisposizioni"
    Me.cbDd_hhdisposizioni.NTSDbField = ""
    Me.cbDd_hhdisposizioni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbDd_hhdisposizioni.Properties.DropDownRows = 30
    Me.cbDd_hhdisposizioni.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbDd_hhdisposizioni.SelectedValue = ""
    Me.cbDd_hhdisposizioni.Size = New System.Drawing.Size(172, 20)
    Me.cbDd_hhdisposizioni.Properties.AutoHeight = False
    Me.cbDd_hhdisposizioni.TabIndex = 675
    Me.cbDd_hhdisposizioni.ValueMember = ""
    '
    'lbDd_hhserviziaccessori
    '
    Me.lbDd_hhserviziaccessori.BackColor = System.Drawing.Color.Transparent
    Me.lbDd_hhserviziaccessori.Location = New System.Drawing.Point(4, 288)
    Me.lbDd_hhserviziaccessori.Name = "lbDd_hhserviziaccessori"
    Me.lbDd_hhserviziaccessori.NTSDbField = ""
    Me.lbDd_hhserviziaccessori.Size = New System.Drawing.Size(120, 20)
    Me.lbDd_hhserviziaccessori.TabIndex = 12
    Me.lbDd_hhserviziaccessori.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.None
    Me.lbDd_hhserviziaccessori.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbDd_hhserviziaccessori.Tooltip = ""
    Me.lbDd_hhserviziaccessori.Text = "Servizi accessori"
    Me.lbDd_hhserviziaccessori.UseMnemonic = False
    '
    'cbDd_hhserviziaccessori
    '
    Me.cbDd_hhserviziaccessori.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbDd_hhserviziaccessori.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbDd_hhserviziaccessori.DataSource = Nothing
    Me.cbDd_hhserviziaccessori.DisplayMember = ""
    Me.cbDd_hhserviziaccessori.Location = New System.Drawing.Point(128, 288)
    Me.cbDd_hhserviziaccessori.Name = "cbDd_hhserviziaccessori"
    Me.cbDd_hhserviziaccessori.NTSDbField = ""
    Me.cbDd_hhserviziaccessori.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbDd_hhserviziaccessori.Properties.DropDownRows = 30
    Me.cbDd_hhserviziaccessori.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbDd_hhserviziaccessori.SelectedValue = ""
    Me.cbDd_hhserviziaccessori.Size = New System.Drawing.Size(172, 20)
    Me.cbDd_hhserviziaccessori.Properties.AutoHeight = False
    Me.cbDd_hhserviziaccessori.TabIndex = 675
    Me.cbDd_hhserviziaccessori.ValueMember = ""
    '
    'lbDd_hhinviomailtracking
    '
    Me.lbDd_hhinviomailtracking.BackColor = System.Drawing.Color.Transparent
    Me.lbDd_hhinviomailtracking.Location = New System.Drawing.Point(4, 312)
    Me.lbDd_hhinviomailtracking.Name = "lbDd_hhinviomailtracking"
    Me.lbDd_hhinviomailtracking.NTSDbField = ""
    Me.lbDd_hhinviomailtracking.Size = New System.Drawing.Size(120, 20)
    Me.lbDd_hhinviomailtracking.TabIndex = 12
    Me.lbDd_hhinviomailtracking.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.None
    Me.lbDd_hhinviomailtracking.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbDd_hhinviomailtracking.Tooltip = ""
    Me.lbDd_hhinviomailtracking.Text = "Invio mail tracking"
    Me.lbDd_hhinviomailtracking.UseMnemonic = False
    '
    'cbDd_hhinviomailtracking
    '
    Me.cbDd_hhinviomailtracking.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbDd_hhinviomailtracking.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbDd_hhinviomailtracking.DataSource = Nothing
    Me.cbDd_hhinviomailtracking.DisplayMember = ""
    Me.cbDd_hhinviomailtracking.Location = New System.Drawing.Point(128, 312)
    Me.cbDd_hhinviomailtracking.Name = "cbDd_hhinviomailtracking"
    Me.cbDd_hhinviomailtracking.NTSDbField = ""
    Me.cbDd_hhinviomailtracking.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbDd_hhinviomailtracking.Properties.DropDownRows = 30
    Me.cbDd_hhinviomailtracking.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    Me.cbDd_hhinviomailtracking.SelectedValue = ""
    Me.cbDd_hhinviomailtracking.Size = New System.Drawing.Size(172, 20)
    Me.cbDd_hhinviomailtracking.Properties.AutoHeight = False
    Me.cbDd_hhinviomailtracking.TabIndex = 675
    Me.cbDd_hhinviomailtracking.ValueMember = ""
    '
    'FRO__DESG
    '
    Me.flAltriDati.Controls.Add(Me.fmbrisaTra)
    Me.flPrincipale.Controls.Add(Me.fmbrisaTraSped)
    CType(Me.edDd_hhaccisadata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edDd_hhaccisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ckDd_hhaccisaver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbDd_hhchiusolun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbDd_hhchiusomar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbDd_hhchiusomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbDd_hhchiusogio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbDd_hhchiusoven.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbDd_hhtipoconstass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edDd_hhpreavviso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edDd_hhoramattino1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edDd_hhoramattino2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edDd_hhorapomeriggio1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edDd_hhorapomeriggio2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ckDd_hhconsegnacantina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbDd_hhdisposizioni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbDd_hhserviziaccessori.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbDd_hhinviomailtracking.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.fmbrisaTra, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fmbrisaTra.ResumeLayout(False)
    Me.fmbrisaTra.PerformLayout()
    CType(Me.fmbrisaTraSped, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fmbrisaTraSped.ResumeLayout(False)
    Me.fmbrisaTraSped.PerformLayout()

  End Sub
#End Region

#End Region

End Class
