Imports SytaVan.CLE__STD
Imports SytaVan.CLN__STD

Partial Class FROORGSOR
   Inherits SytaVan.FRMORGSOR

#Region " Windows Form Designer generated code "

   Public WithEvents fm15Gradi As NTSGroupBox
   Public WithEvents fm15GAssegnato As NTSGroupBox
   Public WithEvents lbEt_codhhtd As NTSLabel
   Public WithEvents lbEt_hhprogdis As NTSLabel
   Public WithEvents lbEt_hhtipoconstass As NTSLabel
   Public WithEvents lbEt_hhbancalirendere As NTSLabel
   Public WithEvents lbAssegnato As NTSLabel
   Public WithEvents lbPrenotato As NTSLabel
   Public WithEvents lbRimanenzaPDB As NTSLabel
   Public WithEvents edEt_codhhtd As NTSTextBoxNum
   Public WithEvents lbXx_codhhtd As NTSLabel
   Public WithEvents edEt_hhprogdis As NTSTextBoxNum
   Public WithEvents cbEt_hhtipoconstass As NTSComboBox
   Public WithEvents edEt_hhdataconstass As NTSTextBoxData
   Public WithEvents edEt_hhbancalirendere As NTSTextBoxNum
   Public WithEvents edAssegnato As NTSLabel
   Public WithEvents edPrenotato As NTSLabel
   Public WithEvents edRimanenza As NTSLabel
   Public WithEvents lbEt_hhaggcontrop As NTSLabel
   Public WithEvents edEt_hhaggcontrop As NTSTextBoxNum
   Public WithEvents ec_codhhcn As NTSGridColumn
   Public WithEvents ec_deshhcn As NTSGridColumn
   Public WithEvents ec_hhfldisbase As NTSGridColumn
   Public WithEvents ec_hhflrigaconf As NTSGridColumn
   Public WithEvents tlbFrequenti As NTSBarButtonItem



   'Init
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Overrides Sub InitializeComponent()
      MyBase.InitializeComponent()

      Me.fm15Gradi = New NTSGroupBox
      Me.fm15GAssegnato = New NTSGroupBox
      Me.lbEt_codhhtd = New NTSLabel
      Me.lbXx_codhhtd = New NTSLabel
      Me.lbEt_hhprogdis = New NTSLabel
      Me.lbEt_hhtipoconstass = New NTSLabel
      Me.lbEt_hhbancalirendere = New NTSLabel
      Me.lbAssegnato = New NTSLabel
      Me.lbRimanenzaPDB = New NTSLabel
      Me.lbPrenotato = New NTSLabel
      Me.edEt_codhhtd = New NTSTextBoxNum
      Me.edEt_hhprogdis = New NTSTextBoxNum
      Me.cbEt_hhtipoconstass = New NTSComboBox
      Me.edEt_hhdataconstass = New NTSTextBoxData
      Me.edEt_hhbancalirendere = New NTSTextBoxNum
      Me.edAssegnato = New NTSLabel
      Me.edPrenotato = New NTSLabel
      Me.edRimanenza = New NTSLabel
      Me.lbEt_hhaggcontrop = New NTSLabel
      Me.edEt_hhaggcontrop = New NTSTextBoxNum
      Me.ec_codhhcn = New NTSGridColumn
      Me.ec_deshhcn = New NTSGridColumn
      Me.ec_hhfldisbase = New NTSGridColumn
      Me.ec_hhflrigaconf = New NTSGridColumn
      CType(Me.fm15Gradi, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.fm15Gradi.SuspendLayout()
      CType(Me.fm15GAssegnato, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.fm15GAssegnato.SuspendLayout()
      CType(Me.edEt_codhhtd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.edEt_hhprogdis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.cbEt_hhtipoconstass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.edEt_hhdataconstass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.edEt_hhbancalirendere.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.edEt_hhaggcontrop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.ec_codhhcn.AppearanceCell.Options.UseBackColor = True
      Me.ec_codhhcn.AppearanceCell.Options.UseTextOptions = True
      Me.ec_codhhcn.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
      Me.ec_codhhcn.Caption = "Cod. conf."
      Me.ec_codhhcn.Enabled = True
      Me.ec_codhhcn.FieldName = "ec_codhhcn"
      Me.ec_codhhcn.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
      Me.ec_codhhcn.Name = "ec_codhhcn"
      Me.ec_codhhcn.NTSRepositoryComboBox = Nothing
      Me.ec_codhhcn.NTSRepositoryItemCheck = Nothing
      Me.ec_codhhcn.NTSRepositoryItemMemo = Nothing
      Me.ec_codhhcn.NTSRepositoryItemText = Nothing
      Me.ec_codhhcn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
      Me.ec_codhhcn.OptionsFilter.AllowFilter = False
      Me.ec_codhhcn.Visible = True
      Me.ec_codhhcn.VisibleIndex = 50
      Me.ec_deshhcn.AppearanceCell.Options.UseBackColor = True
      Me.ec_deshhcn.AppearanceCell.Options.UseTextOptions = True
      Me.ec_deshhcn.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
      Me.ec_deshhcn.Caption = "Descr. conf."
      Me.ec_deshhcn.Enabled = False
      Me.ec_deshhcn.FieldName = "ec_deshhcn"
      Me.ec_deshhcn.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
      Me.ec_deshhcn.Name = "ec_deshhcn"
      Me.ec_deshhcn.NTSRepositoryComboBox = Nothing
      Me.ec_deshhcn.NTSRepositoryItemCheck = Nothing
      Me.ec_deshhcn.NTSRepositoryItemMemo = Nothing
      Me.ec_deshhcn.NTSRepositoryItemText = Nothing
      Me.ec_deshhcn.OptionsColumn.AllowEdit = False
      Me.ec_deshhcn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
      Me.ec_deshhcn.OptionsColumn.ReadOnly = True
      Me.ec_deshhcn.OptionsFilter.AllowFilter = False
      Me.ec_deshhcn.Visible = True
      Me.ec_deshhcn.VisibleIndex = 51
      Me.ec_hhfldisbase.AppearanceCell.Options.UseBackColor = True
      Me.ec_hhfldisbase.AppearanceCell.Options.UseTextOptions = True
      Me.ec_hhfldisbase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
      Me.ec_hhfldisbase.Caption = "Stampa di.ba."
      Me.ec_hhfldisbase.Enabled = True
      Me.ec_hhfldisbase.FieldName = "ec_hhfldisbase"
      Me.ec_hhfldisbase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
      Me.ec_hhfldisbase.Name = "ec_hhfldisbase"
      Me.ec_hhfldisbase.NTSRepositoryComboBox = Nothing
      Me.ec_hhfldisbase.NTSRepositoryItemCheck = Nothing
      Me.ec_hhfldisbase.NTSRepositoryItemMemo = Nothing
      Me.ec_hhfldisbase.NTSRepositoryItemText = Nothing
      Me.ec_hhfldisbase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
      Me.ec_hhfldisbase.OptionsFilter.AllowFilter = False
      Me.ec_hhfldisbase.Visible = True
      Me.ec_hhfldisbase.VisibleIndex = 52
      Me.ec_hhflrigaconf.AppearanceCell.Options.UseBackColor = True
      Me.ec_hhflrigaconf.AppearanceCell.Options.UseTextOptions = True
      Me.ec_hhflrigaconf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
      Me.ec_hhflrigaconf.Caption = "Dettaglio confezione"
      Me.ec_hhflrigaconf.Enabled = True
      Me.ec_hhflrigaconf.FieldName = "ec_hhflrigaconf"
      Me.ec_hhflrigaconf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
      Me.ec_hhflrigaconf.Name = "ec_hhflrigaconf"
      Me.ec_hhflrigaconf.NTSRepositoryComboBox = Nothing
      Me.ec_hhflrigaconf.NTSRepositoryItemCheck = Nothing
      Me.ec_hhflrigaconf.NTSRepositoryItemMemo = Nothing
      Me.ec_hhflrigaconf.NTSRepositoryItemText = Nothing
      Me.ec_hhflrigaconf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
      Me.ec_hhflrigaconf.OptionsFilter.AllowFilter = False
      Me.ec_hhflrigaconf.Visible = True
      Me.ec_hhflrigaconf.VisibleIndex = 53
      '
      'fm15Gradi
      '
      Me.fm15Gradi.AllowDrop = True
      Me.fm15Gradi.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.fm15Gradi.Appearance.Options.UseBackColor = True
      Me.fm15Gradi.Controls.Add(Me.lbEt_hhprogdis)
      Me.fm15Gradi.Controls.Add(Me.edEt_hhprogdis)
      Me.fm15Gradi.Controls.Add(Me.lbEt_hhtipoconstass)
      Me.fm15Gradi.Controls.Add(Me.cbEt_hhtipoconstass)
      Me.fm15Gradi.Controls.Add(Me.edEt_hhdataconstass)
      Me.fm15Gradi.Controls.Add(Me.lbEt_hhbancalirendere)
      Me.fm15Gradi.Controls.Add(Me.edEt_hhbancalirendere)
      Me.fm15Gradi.Controls.Add(Me.lbEt_hhaggcontrop)
      Me.fm15Gradi.Controls.Add(Me.edEt_hhaggcontrop)
      Me.fm15Gradi.Cursor = System.Windows.Forms.Cursors.Default
      Me.fm15Gradi.Location = New System.Drawing.Point(4, 4)
      Me.fm15Gradi.Margin = New System.Windows.Forms.Padding(4)
      Me.fm15Gradi.Name = "fm15Gradi"
      Me.fm15Gradi.ShowCaption = True
      Me.fm15Gradi.Text = "15Gradi"
      Me.fm15Gradi.Size = New System.Drawing.Size(456, 120)
      Me.fm15Gradi.TabIndex = 14
      Me.fm15Gradi.Tile = True
      Me.fm15Gradi.TileIndex = 8
      '
      'fm15GAssegnato
      '
      Me.fm15GAssegnato.AllowDrop = True
      Me.fm15GAssegnato.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.fm15GAssegnato.Appearance.Options.UseBackColor = True
      Me.fm15GAssegnato.Controls.Add(Me.lbAssegnato)
      Me.fm15GAssegnato.Controls.Add(Me.lbPrenotato)
      Me.fm15GAssegnato.Controls.Add(Me.lbRimanenzaPDB)
      Me.fm15GAssegnato.Controls.Add(Me.edAssegnato)
      Me.fm15GAssegnato.Controls.Add(Me.edPrenotato)
      Me.fm15GAssegnato.Controls.Add(Me.edRimanenza)
      Me.fm15GAssegnato.Cursor = System.Windows.Forms.Cursors.Default
      Me.fm15GAssegnato.Dock = System.Windows.Forms.DockStyle.Top
      Me.fm15GAssegnato.Location = New System.Drawing.Point(0, 0)
      Me.fm15GAssegnato.Margin = New System.Windows.Forms.Padding(4)
      Me.fm15GAssegnato.Name = "fm15GAssegnato"
      Me.fm15GAssegnato.ShowCaption = True
      Me.fm15GAssegnato.Text = "ASSEGNATO"
      Me.fm15GAssegnato.Size = New System.Drawing.Size(248, 96)
      Me.fm15GAssegnato.TabIndex = 14
      Me.fm15GAssegnato.Tile = False
      Me.fm15GAssegnato.TileIndex = -1
      '
      'lbEt_codhhtd
      '
      Me.lbEt_codhhtd.AutoSize = True
      Me.lbEt_codhhtd.BackColor = System.Drawing.Color.Transparent
      Me.lbEt_codhhtd.Location = New System.Drawing.Point(8, 26)
      Me.lbEt_codhhtd.Name = "lbEt_codhhtd"
      Me.lbEt_codhhtd.NTSDbField = ""
      Me.lbEt_codhhtd.Size = New System.Drawing.Size(66, 20)
      Me.lbEt_codhhtd.TabIndex = 12
      Me.lbEt_codhhtd.Text = "Doc. 15Gradi"
      Me.lbEt_codhhtd.UseMnemonic = False
      '
      'edEt_codhhtd
      '
      Me.edEt_codhhtd.Cursor = System.Windows.Forms.Cursors.Default
      Me.edEt_codhhtd.EditValue = "0"
      Me.edEt_codhhtd.Location = New System.Drawing.Point(125, 23)
      Me.edEt_codhhtd.Name = "edEt_codhhtd"
      Me.edEt_codhhtd.NTSDbField = ""
      Me.edEt_codhhtd.NTSForzaVisZoom = False
      Me.edEt_codhhtd.NTSFormat = "0"
      Me.edEt_codhhtd.NTSOldValue = ""
      Me.edEt_codhhtd.Properties.Appearance.Options.UseTextOptions = True
      Me.edEt_codhhtd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
      Me.edEt_codhhtd.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
      Me.edEt_codhhtd.Properties.AppearanceDisabled.Options.UseForeColor = True
      Me.edEt_codhhtd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
      Me.edEt_codhhtd.Properties.MaxLength = 65536
      Me.edEt_codhhtd.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.edEt_codhhtd.Size = New System.Drawing.Size(150, 20)
      Me.edEt_codhhtd.TabIndex = 16
      '
      'lbXx_codhhtd
      '
      Me.lbXx_codhhtd.BackColor = System.Drawing.Color.Transparent
      Me.lbXx_codhhtd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.lbXx_codhhtd.Location = New System.Drawing.Point(180, 51)
      Me.lbXx_codhhtd.Name = "lbXx_codhhtd"
      Me.lbXx_codhhtd.NTSDbField = ""
      Me.lbXx_codhhtd.Size = New System.Drawing.Size(222, 20)
      Me.lbXx_codhhtd.TabIndex = 628
      Me.lbXx_codhhtd.UseMnemonic = False
      '
      'lbEt_hhprogdis
      '
      Me.lbEt_hhprogdis.AutoSize = False
      Me.lbEt_hhprogdis.BackColor = System.Drawing.Color.Transparent
      Me.lbEt_hhprogdis.Location = New System.Drawing.Point(4, 24)
      Me.lbEt_hhprogdis.Name = "lbEt_hhprogdis"
      Me.lbEt_hhprogdis.NTSDbField = ""
      Me.lbEt_hhprogdis.Size = New System.Drawing.Size(120, 20)
      Me.lbEt_hhprogdis.TabIndex = 12
      Me.lbEt_hhprogdis.Text = "Distinta di carico"
      Me.lbEt_hhprogdis.NTSBordeStyle = NTSLabel.NTSBorderStyle.ALL
      Me.lbEt_hhprogdis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.lbEt_hhprogdis.Tooltip = ""
      Me.lbEt_hhprogdis.UseMnemonic = False
      '
      'edEt_hhprogdis
      '
      Me.edEt_hhprogdis.Cursor = System.Windows.Forms.Cursors.Default
      Me.edEt_hhprogdis.EditValue = ""
      Me.edEt_hhprogdis.Location = New System.Drawing.Point(128, 24)
      Me.edEt_hhprogdis.Name = "edEt_hhprogdis"
      Me.edEt_hhprogdis.NTSDbField = ""
      Me.edEt_hhprogdis.NTSFormat = "0"
      Me.edEt_hhprogdis.NTSForzaVisZoom = False
      Me.edEt_hhprogdis.NTSOldValue = ""
      Me.edEt_hhprogdis.Properties.Appearance.Options.UseTextOptions = True
      Me.edEt_hhprogdis.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
      Me.edEt_hhprogdis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
      Me.edEt_hhprogdis.Properties.AppearanceDisabled.Options.UseForeColor = True
      Me.edEt_hhprogdis.Properties.AutoHeight = False
      Me.edEt_hhprogdis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
      Me.edEt_hhprogdis.Properties.MaxLength = 65536
      Me.edEt_hhprogdis.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.edEt_hhprogdis.Size = New System.Drawing.Size(100, 20)
      Me.edEt_hhprogdis.TabIndex = 16
      '
      'lbEt_hhtipoconstass
      '
      Me.lbEt_hhtipoconstass.AutoSize = False
      Me.lbEt_hhtipoconstass.BackColor = System.Drawing.Color.Transparent
      Me.lbEt_hhtipoconstass.Location = New System.Drawing.Point(4, 48)
      Me.lbEt_hhtipoconstass.Name = "lbEt_hhtipoconstass"
      Me.lbEt_hhtipoconstass.NTSDbField = ""
      Me.lbEt_hhtipoconstass.Size = New System.Drawing.Size(120, 20)
      Me.lbEt_hhtipoconstass.TabIndex = 12
      Me.lbEt_hhtipoconstass.Text = "Consegna tassativa"
      Me.lbEt_hhtipoconstass.NTSBordeStyle = NTSLabel.NTSBorderStyle.ALL
      Me.lbEt_hhtipoconstass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.lbEt_hhtipoconstass.Tooltip = ""
      Me.lbEt_hhtipoconstass.UseMnemonic = False
      '
      'cbEt_hhtipoconstass
      '
      Me.cbEt_hhtipoconstass.Cursor = System.Windows.Forms.Cursors.Default
      Me.cbEt_hhtipoconstass.DataSource = Nothing
      Me.cbEt_hhtipoconstass.DisplayMember = ""
      Me.cbEt_hhtipoconstass.Location = New System.Drawing.Point(128, 48)
      Me.cbEt_hhtipoconstass.Name = "cbEt_hhtipoconstass"
      Me.cbEt_hhtipoconstass.NTSDbField = ""
      Me.cbEt_hhtipoconstass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
      Me.cbEt_hhtipoconstass.Properties.DropDownRows = 30
      Me.cbEt_hhtipoconstass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
      Me.cbEt_hhtipoconstass.SelectedValue = ""
      Me.cbEt_hhtipoconstass.Size = New System.Drawing.Size(172, 20)
      Me.cbEt_hhtipoconstass.Properties.AutoHeight = False
      Me.cbEt_hhtipoconstass.TabIndex = 675
      Me.cbEt_hhtipoconstass.ValueMember = ""
      '
      'edEt_hhdataconstass
      '
      Me.edEt_hhdataconstass.Cursor = System.Windows.Forms.Cursors.Default
      Me.edEt_hhdataconstass.EditValue = "01/01/1900"
      Me.edEt_hhdataconstass.Location = New System.Drawing.Point(304, 48)
      Me.edEt_hhdataconstass.Name = "edEt_hhdataconstass"
      Me.edEt_hhdataconstass.NTSDbField = ""
      Me.edEt_hhdataconstass.NTSForzaVisZoom = False
      Me.edEt_hhdataconstass.NTSOldValue = "01/01/1900"
      Me.edEt_hhdataconstass.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
      Me.edEt_hhdataconstass.Properties.AppearanceDisabled.Options.UseForeColor = True
      Me.edEt_hhdataconstass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
      Me.edEt_hhdataconstass.Properties.MaxLength = 65536
      Me.edEt_hhdataconstass.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.edEt_hhdataconstass.Properties.AutoHeight = False
      Me.edEt_hhdataconstass.Size = New System.Drawing.Size(112, 20)
      Me.edEt_hhdataconstass.TabIndex = 637
      '
      'lbEt_hhbancalirendere
      '
      Me.lbEt_hhbancalirendere.AutoSize = False
      Me.lbEt_hhbancalirendere.BackColor = System.Drawing.Color.Transparent
      Me.lbEt_hhbancalirendere.Location = New System.Drawing.Point(4, 72)
      Me.lbEt_hhbancalirendere.Name = "lbEt_hhbancalirendere"
      Me.lbEt_hhbancalirendere.NTSDbField = ""
      Me.lbEt_hhbancalirendere.Size = New System.Drawing.Size(120, 20)
      Me.lbEt_hhbancalirendere.TabIndex = 12
      Me.lbEt_hhbancalirendere.Text = "Bancali da rendere"
      Me.lbEt_hhbancalirendere.NTSBordeStyle = NTSLabel.NTSBorderStyle.ALL
      Me.lbEt_hhbancalirendere.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.lbEt_hhbancalirendere.Tooltip = ""
      Me.lbEt_hhbancalirendere.UseMnemonic = False
      '
      'edEt_hhbancalirendere
      '
      Me.edEt_hhbancalirendere.Cursor = System.Windows.Forms.Cursors.Default
      Me.edEt_hhbancalirendere.EditValue = ""
      Me.edEt_hhbancalirendere.Location = New System.Drawing.Point(128, 72)
      Me.edEt_hhbancalirendere.Name = "edEt_hhbancalirendere"
      Me.edEt_hhbancalirendere.NTSDbField = ""
      Me.edEt_hhbancalirendere.NTSFormat = "0"
      Me.edEt_hhbancalirendere.NTSForzaVisZoom = False
      Me.edEt_hhbancalirendere.NTSOldValue = ""
      Me.edEt_hhbancalirendere.Properties.Appearance.Options.UseTextOptions = True
      Me.edEt_hhbancalirendere.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
      Me.edEt_hhbancalirendere.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
      Me.edEt_hhbancalirendere.Properties.AppearanceDisabled.Options.UseForeColor = True
      Me.edEt_hhbancalirendere.Properties.AutoHeight = False
      Me.edEt_hhbancalirendere.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
      Me.edEt_hhbancalirendere.Properties.MaxLength = 65536
      Me.edEt_hhbancalirendere.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.edEt_hhbancalirendere.Size = New System.Drawing.Size(100, 20)
      Me.edEt_hhbancalirendere.TabIndex = 16
      '
      'lbEt_hhaggcontrop
      '
      Me.lbEt_hhaggcontrop.AutoSize = False
      Me.lbEt_hhaggcontrop.BackColor = System.Drawing.Color.Transparent
      Me.lbEt_hhaggcontrop.Location = New System.Drawing.Point(4, 96)
      Me.lbEt_hhaggcontrop.Name = "lbEt_hhaggcontrop"
      Me.lbEt_hhaggcontrop.NTSDbField = ""
      Me.lbEt_hhaggcontrop.Size = New System.Drawing.Size(120, 20)
      Me.lbEt_hhaggcontrop.TabIndex = 12
      Me.lbEt_hhaggcontrop.Text = "Aggiunta contropartita"
      Me.lbEt_hhaggcontrop.NTSBordeStyle = NTSLabel.NTSBorderStyle.ALL
      Me.lbEt_hhaggcontrop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.lbEt_hhaggcontrop.Tooltip = ""
      Me.lbEt_hhaggcontrop.UseMnemonic = False
      '
      'edEt_hhaggcontrop
      '
      Me.edEt_hhaggcontrop.Cursor = System.Windows.Forms.Cursors.Default
      Me.edEt_hhaggcontrop.EditValue = ""
      Me.edEt_hhaggcontrop.Location = New System.Drawing.Point(128, 96)
      Me.edEt_hhaggcontrop.Name = "edEt_hhaggcontrop"
      Me.edEt_hhaggcontrop.NTSDbField = ""
      Me.edEt_hhaggcontrop.NTSFormat = "0"
      Me.edEt_hhaggcontrop.NTSForzaVisZoom = False
      Me.edEt_hhaggcontrop.NTSOldValue = ""
      Me.edEt_hhaggcontrop.Properties.Appearance.Options.UseTextOptions = True
      Me.edEt_hhaggcontrop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
      Me.edEt_hhaggcontrop.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
      Me.edEt_hhaggcontrop.Properties.AppearanceDisabled.Options.UseForeColor = True
      Me.edEt_hhaggcontrop.Properties.AutoHeight = False
      Me.edEt_hhaggcontrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
      Me.edEt_hhaggcontrop.Properties.MaxLength = 65536
      Me.edEt_hhaggcontrop.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.edEt_hhaggcontrop.Size = New System.Drawing.Size(100, 20)
      Me.edEt_hhaggcontrop.TabIndex = 16
      '
      'lbAssegnato
      '
      Me.lbAssegnato.AutoSize = False
      Me.lbAssegnato.BackColor = System.Drawing.Color.Transparent
      Me.lbAssegnato.Location = New System.Drawing.Point(4, 24)
      Me.lbAssegnato.Name = "lbAssegnato"
      Me.lbAssegnato.NTSDbField = ""
      Me.lbAssegnato.Size = New System.Drawing.Size(112, 20)
      Me.lbAssegnato.TabIndex = 12
      Me.lbAssegnato.Text = "Assegnato"
      Me.lbAssegnato.NTSBordeStyle = NTSLabel.NTSBorderStyle.ALL
      Me.lbAssegnato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.lbAssegnato.Tooltip = ""
      Me.lbAssegnato.UseMnemonic = False
      '
      'edAssegnato
      '
      Me.edAssegnato.AutoSize = False
      Me.edAssegnato.BackColor = System.Drawing.Color.Transparent
      Me.edAssegnato.Location = New System.Drawing.Point(120, 24)
      Me.edAssegnato.Name = "edAssegnato"
      Me.edAssegnato.NTSDbField = ""
      Me.edAssegnato.Size = New System.Drawing.Size(100, 20)
      Me.edAssegnato.TabIndex = 16
      Me.edAssegnato.Text = ""
      Me.edAssegnato.NTSBordeStyle = NTSLabel.NTSBorderStyle.ALL
      Me.edAssegnato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      Me.edAssegnato.Tooltip = ""
      Me.edAssegnato.UseMnemonic = False
      '
      'lbPrenotato
      '
      Me.lbPrenotato.AutoSize = False
      Me.lbPrenotato.BackColor = System.Drawing.Color.Transparent
      Me.lbPrenotato.Location = New System.Drawing.Point(4, 48)
      Me.lbPrenotato.Name = "lbPrenotato"
      Me.lbPrenotato.NTSDbField = ""
      Me.lbPrenotato.Size = New System.Drawing.Size(112, 20)
      Me.lbPrenotato.TabIndex = 12
      Me.lbPrenotato.Text = "Prenotato"
      Me.lbPrenotato.NTSBordeStyle = NTSLabel.NTSBorderStyle.ALL
      Me.lbPrenotato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.lbPrenotato.Tooltip = ""
      Me.lbPrenotato.UseMnemonic = False
      '
      'edPrenotato
      '
      Me.edPrenotato.AutoSize = False
      Me.edPrenotato.BackColor = System.Drawing.Color.Transparent
      Me.edPrenotato.Location = New System.Drawing.Point(120, 48)
      Me.edPrenotato.Name = "edPrenotato"
      Me.edPrenotato.NTSDbField = ""
      Me.edPrenotato.Size = New System.Drawing.Size(100, 20)
      Me.edPrenotato.TabIndex = 16
      Me.edPrenotato.Text = ""
      Me.edPrenotato.NTSBordeStyle = NTSLabel.NTSBorderStyle.ALL
      Me.edPrenotato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      Me.edPrenotato.Tooltip = ""
      Me.edPrenotato.UseMnemonic = False
      '
      'lbRimanenzaPDB
      '
      Me.lbRimanenzaPDB.AutoSize = False
      Me.lbRimanenzaPDB.BackColor = System.Drawing.Color.Transparent
      Me.lbRimanenzaPDB.Location = New System.Drawing.Point(4, 72)
      Me.lbRimanenzaPDB.Name = "lbRimanenzaPDB"
      Me.lbRimanenzaPDB.NTSDbField = ""
      Me.lbRimanenzaPDB.Size = New System.Drawing.Size(112, 20)
      Me.lbRimanenzaPDB.TabIndex = 12
      Me.lbRimanenzaPDB.Text = "Rimanenza"
      Me.lbRimanenzaPDB.NTSBordeStyle = NTSLabel.NTSBorderStyle.ALL
      Me.lbRimanenzaPDB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.lbRimanenzaPDB.Tooltip = ""
      Me.lbRimanenzaPDB.UseMnemonic = False
      '
      'edRimanenza
      '
      Me.edRimanenza.AutoSize = False
      Me.edRimanenza.BackColor = System.Drawing.Color.Transparent
      Me.edRimanenza.Location = New System.Drawing.Point(120, 72)
      Me.edRimanenza.Name = "edRimanenza"
      Me.edRimanenza.NTSDbField = ""
      Me.edRimanenza.Size = New System.Drawing.Size(100, 20)
      Me.edRimanenza.TabIndex = 16
      Me.edRimanenza.Text = ""
      Me.edRimanenza.NTSBordeStyle = NTSLabel.NTSBorderStyle.ALL
      Me.edRimanenza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      Me.edRimanenza.Tooltip = ""
      Me.edRimanenza.UseMnemonic = False
      '
      'FROORGSOR
      '
      Me.flMain.Controls.Add(Me.fm15Gradi)
      Me.pnWingBottom.Controls.Add(Me.fm15GAssegnato)
      Me.grvRighe.Columns.Add(Me.ec_codhhcn)
      Me.grvRighe.Columns.Add(Me.ec_deshhcn)
      Me.grvRighe.Columns.Add(Me.ec_hhfldisbase)
      Me.grvRighe.Columns.Add(Me.ec_hhflrigaconf)
      CType(Me.edEt_hhdataconstass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.cbEt_hhtipoconstass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.edEt_codhhtd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.edEt_hhprogdis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.edEt_hhbancalirendere.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.edEt_hhaggcontrop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.fm15Gradi, System.ComponentModel.ISupportInitialize).EndInit()
      Me.fm15Gradi.ResumeLayout(False)
      Me.fm15Gradi.PerformLayout()
      CType(Me.fm15GAssegnato, System.ComponentModel.ISupportInitialize).EndInit()
      Me.fm15GAssegnato.ResumeLayout(False)
      Me.fm15GAssegnato.PerformLayout()
      Me.tlbFrequenti = New NTSBarButtonItem
      '
      'tlbFrequenti
      '
      Me.tlbFrequenti.Caption = "Frequenti"
      Me.tlbFrequenti.Id = NtsBarManager1.GetNewItemId
      Me.tlbFrequenti.Name = "tlbFrequenti"
      Me.tlbFrequenti.Visible = True
      Me.NtsBarManager1.Items.Add(Me.tlbFrequenti)
      Me.tlbMnuRecord.ItemLinks.Add(Me.tlbFrequenti)
    End Sub

#End Region

End Class
