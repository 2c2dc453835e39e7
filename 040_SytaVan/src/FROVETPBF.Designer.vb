Partial Class FROVETPBF
    Inherits FRMVETPBF

    Public WithEvents fm15Gradi As SytaVan.NTSGroupBox

    Public WithEvents pn15GradiTop As SytaVan.NTSPanel

    Public WithEvents pn15GradiGriglia As SytaVan.NTSPanel

    Public WithEvents lbTb_hhcodope As SytaVan.NTSLabel

    Public WithEvents cbTb_hhcodope As SytaVan.NTSComboBox

    Public WithEvents lbTb_hhgestvuoti As SytaVan.NTSLabel

    Public WithEvents cbTb_hhgestvuoti As SytaVan.NTSComboBox

    Public WithEvents grImpostazioneRighe As SytaVan.NTSGrid

    Public WithEvents grvImpostazioneRighe As SytaVan.NTSGridView

    Public WithEvents tbf_codtpbf As SytaVan.NTSGridColumn

    Public WithEvents tbf_progr As SytaVan.NTSGridColumn

    Public WithEvents tbf_descr As SytaVan.NTSGridColumn

    Public WithEvents tbf_codcaum As SytaVan.NTSGridColumn

    Public WithEvents xx_descaum As SytaVan.NTSGridColumn

    Public WithEvents tbf_elehhct As SytaVan.NTSGridColumn

    Public WithEvents tbf_codhhct As SytaVan.NTSGridColumn

    Public WithEvents xx_deshhct As SytaVan.NTSGridColumn

    Public WithEvents tbf_codhhsf As SytaVan.NTSGridColumn

    Public WithEvents tbf_tipoop As SytaVan.NTSGridColumn

    Public WithEvents tbf_opzionale As SytaVan.NTSGridColumn

    Public WithEvents tbf_vasca As SytaVan.NTSGridColumn

    Public WithEvents tbf_calcolo As SytaVan.NTSGridColumn
    Public Overrides Sub InitializeComponent()
        MyBase.InitializeComponent()
        Me.fm15Gradi = New SytaVan.NTSGroupBox()
        Me.pn15GradiTop = New SytaVan.NTSPanel()
        Me.pn15GradiGriglia = New SytaVan.NTSPanel()
        Me.lbTb_hhcodope = New SytaVan.NTSLabel()
        Me.cbTb_hhcodope = New SytaVan.NTSComboBox()
        Me.lbTb_hhgestvuoti = New SytaVan.NTSLabel()
        Me.cbTb_hhgestvuoti = New SytaVan.NTSComboBox()
        Me.grImpostazioneRighe = New SytaVan.NTSGrid()
        Me.grvImpostazioneRighe = New SytaVan.NTSGridView()
        Me.tbf_codtpbf = New SytaVan.NTSGridColumn()
        Me.tbf_progr = New SytaVan.NTSGridColumn()
        Me.tbf_descr = New SytaVan.NTSGridColumn()
        Me.tbf_codcaum = New SytaVan.NTSGridColumn()
        Me.xx_descaum = New SytaVan.NTSGridColumn()
        Me.tbf_elehhct = New SytaVan.NTSGridColumn()
        Me.tbf_codhhct = New SytaVan.NTSGridColumn()
        Me.xx_deshhct = New SytaVan.NTSGridColumn()
        Me.tbf_codhhsf = New SytaVan.NTSGridColumn()
        Me.tbf_tipoop = New SytaVan.NTSGridColumn()
        Me.tbf_opzionale = New SytaVan.NTSGridColumn()
        Me.tbf_vasca = New SytaVan.NTSGridColumn()
        Me.tbf_calcolo = New SytaVan.NTSGridColumn()
        CType(Me.fm15Gradi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fm15Gradi.SuspendLayout()
        CType(Me.pn15GradiGriglia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pn15GradiTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTb_hhcodope.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTb_hhgestvuoti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grImpostazioneRighe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvImpostazioneRighe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fm15Gradi
        '
        Me.fm15Gradi.AllowDrop = True
        Me.fm15Gradi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fm15Gradi.Appearance.Options.UseBackColor = True
        Me.fm15Gradi.Controls.Add(Me.pn15GradiGriglia)
        Me.fm15Gradi.Controls.Add(Me.pn15GradiTop)
        Me.fm15Gradi.Cursor = System.Windows.Forms.Cursors.Default
        Me.fm15Gradi.Location = New System.Drawing.Point(4, 1284)
        Me.fm15Gradi.Margin = New System.Windows.Forms.Padding(4)
        Me.fm15Gradi.Name = "fm15Gradi"
        Me.fm15Gradi.Size = New System.Drawing.Size(688, 376)
        Me.fm15Gradi.Text = "15 GRADI"
        Me.fm15Gradi.Tile = True
        Me.fm15Gradi.TileIndex = 5
        '
        'pn15GradiTop
        '
        Me.pn15GradiTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pn15GradiTop.Controls.Add(Me.cbTb_hhcodope)
        Me.pn15GradiTop.Controls.Add(Me.lbTb_hhcodope)
        Me.pn15GradiTop.Controls.Add(Me.cbTb_hhgestvuoti)
        Me.pn15GradiTop.Controls.Add(Me.lbTb_hhgestvuoti)
        Me.pn15GradiTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn15GradiTop.Location = New System.Drawing.Point(2, 21)
        Me.pn15GradiTop.Name = "pn15GradiTop"
        Me.pn15GradiTop.Size = New System.Drawing.Size(920, 56)
        '
        'pn15GradiGriglia
        '
        Me.pn15GradiGriglia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pn15GradiGriglia.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pn15GradiGriglia.Appearance.Options.UseBackColor = True
        Me.pn15GradiGriglia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pn15GradiGriglia.Controls.Add(Me.grImpostazioneRighe)
        Me.pn15GradiGriglia.Location = New System.Drawing.Point(2, 73)
        Me.pn15GradiGriglia.Name = "pn15GradiGriglia"
        Me.pn15GradiGriglia.Size = New System.Drawing.Size(920, 196)
        '
        'lbTb_hhcodope
        '
        Me.lbTb_hhcodope.AutoSize = True
        Me.lbTb_hhcodope.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_hhcodope.Location = New System.Drawing.Point(4, 28)
        Me.lbTb_hhcodope.Name = "lbTb_hhcodope"
        Me.lbTb_hhcodope.NTSDbField = ""
        Me.lbTb_hhcodope.Size = New System.Drawing.Size(120, 20)
        Me.lbTb_hhcodope.TabIndex = 12
        Me.lbTb_hhcodope.Text = "Operazione Telematico"
        Me.lbTb_hhcodope.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Embossed
        Me.lbTb_hhcodope.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbTb_hhcodope.Tooltip = ""
        Me.lbTb_hhcodope.UseMnemonic = False
        '
        'cbTb_hhcodope
        '
        Me.cbTb_hhcodope.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbTb_hhcodope.DataSource = Nothing
        Me.cbTb_hhcodope.DisplayMember = ""
        Me.cbTb_hhcodope.Location = New System.Drawing.Point(128, 28)
        Me.cbTb_hhcodope.Name = "cbTb_hhcodope"
        Me.cbTb_hhcodope.NTSDbField = ""
        Me.cbTb_hhcodope.Properties.AutoHeight = False
        Me.cbTb_hhcodope.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTb_hhcodope.Properties.DropDownRows = 30
        Me.cbTb_hhcodope.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbTb_hhcodope.SelectedValue = ""
        Me.cbTb_hhcodope.Size = New System.Drawing.Size(480, 20)
        Me.cbTb_hhcodope.TabIndex = 16
        Me.cbTb_hhcodope.ValueMember = ""
        '
        'lbTb_hhgestvuoti
        '
        Me.lbTb_hhgestvuoti.AutoSize = True
        Me.lbTb_hhgestvuoti.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_hhgestvuoti.Location = New System.Drawing.Point(4, 4)
        Me.lbTb_hhgestvuoti.Name = "lbTb_hhgestvuoti"
        Me.lbTb_hhgestvuoti.NTSDbField = ""
        Me.lbTb_hhgestvuoti.Size = New System.Drawing.Size(120, 20)
        Me.lbTb_hhgestvuoti.TabIndex = 12
        Me.lbTb_hhgestvuoti.Text = "Gestione vuoti"
        Me.lbTb_hhgestvuoti.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Embossed
        Me.lbTb_hhgestvuoti.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbTb_hhgestvuoti.Tooltip = ""
        Me.lbTb_hhgestvuoti.UseMnemonic = False
        '
        'cbTb_hhgestvuoti
        '
        Me.cbTb_hhgestvuoti.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbTb_hhgestvuoti.DataSource = Nothing
        Me.cbTb_hhgestvuoti.DisplayMember = ""
        Me.cbTb_hhgestvuoti.Location = New System.Drawing.Point(128, 4)
        Me.cbTb_hhgestvuoti.Name = "cbTb_hhgestvuoti"
        Me.cbTb_hhgestvuoti.NTSDbField = ""
        Me.cbTb_hhgestvuoti.Properties.AutoHeight = False
        Me.cbTb_hhgestvuoti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTb_hhgestvuoti.Properties.DropDownRows = 30
        Me.cbTb_hhgestvuoti.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbTb_hhgestvuoti.SelectedValue = ""
        Me.cbTb_hhgestvuoti.Size = New System.Drawing.Size(480, 20)
        Me.cbTb_hhgestvuoti.TabIndex = 16
        Me.cbTb_hhgestvuoti.ValueMember = ""
        '
        'grImpostazioneRighe
        '
        Me.grImpostazioneRighe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grImpostazioneRighe.Location = New System.Drawing.Point(4, 4)
        Me.grImpostazioneRighe.MainView = Me.grvImpostazioneRighe
        Me.grImpostazioneRighe.Name = "grImpostazioneRighe"
        Me.grImpostazioneRighe.Size = New System.Drawing.Size(890, 200)
        Me.grImpostazioneRighe.TabIndex = 642
        Me.grImpostazioneRighe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvImpostazioneRighe})
        '
        'grvImpostazioneRighe
        '
        Me.grvImpostazioneRighe.ActiveFilterEnabled = False
        Me.grvImpostazioneRighe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tbf_codtpbf, Me.tbf_progr, Me.tbf_descr, Me.tbf_codcaum, Me.xx_descaum, Me.tbf_elehhct, Me.tbf_codhhct, Me.xx_deshhct, Me.tbf_codhhsf, Me.tbf_tipoop, Me.tbf_opzionale, Me.tbf_vasca, Me.tbf_calcolo})
        Me.grvImpostazioneRighe.Enabled = True
        Me.grvImpostazioneRighe.GridControl = Me.grImpostazioneRighe
        Me.grvImpostazioneRighe.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.grvImpostazioneRighe.MinRowHeight = 14
        Me.grvImpostazioneRighe.Name = "grvImpostazioneRighe"
        Me.grvImpostazioneRighe.NTSAllowDelete = True
        Me.grvImpostazioneRighe.NTSAllowInsert = True
        Me.grvImpostazioneRighe.NTSAllowUpdate = True
        Me.grvImpostazioneRighe.NTSMenuContext = Nothing
        Me.grvImpostazioneRighe.OptionsCustomization.AllowRowSizing = True
        Me.grvImpostazioneRighe.OptionsFilter.AllowFilterEditor = False
        Me.grvImpostazioneRighe.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvImpostazioneRighe.OptionsNavigation.UseTabKey = False
        Me.grvImpostazioneRighe.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvImpostazioneRighe.OptionsView.EnableAppearanceEvenRow = True
        Me.grvImpostazioneRighe.OptionsView.ColumnAutoWidth = False
        Me.grvImpostazioneRighe.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvImpostazioneRighe.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvImpostazioneRighe.OptionsView.ShowGroupPanel = False
        Me.grvImpostazioneRighe.RowHeight = 14
        '
        'tbf_codtpbf
        '
        Me.tbf_codtpbf.AppearanceCell.Options.UseBackColor = True
        Me.tbf_codtpbf.AppearanceCell.Options.UseTextOptions = True
        Me.tbf_codtpbf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbf_codtpbf.Caption = "Codice "
        Me.tbf_codtpbf.Enabled = True
        Me.tbf_codtpbf.FieldName = "tbf_codtpbf"
        Me.tbf_codtpbf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tbf_codtpbf.Name = "tbf_codtpbf"
        Me.tbf_codtpbf.NTSRepositoryComboBox = Nothing
        Me.tbf_codtpbf.NTSRepositoryItemCheck = Nothing
        Me.tbf_codtpbf.NTSRepositoryItemMemo = Nothing
        Me.tbf_codtpbf.NTSRepositoryItemText = Nothing
        Me.tbf_codtpbf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tbf_codtpbf.OptionsFilter.AllowFilter = False
        Me.tbf_codtpbf.Visible = True
        Me.tbf_codtpbf.VisibleIndex = 0
        Me.tbf_codtpbf.Width = 92
        '
        'tbf_progr
        '
        Me.tbf_progr.AppearanceCell.Options.UseBackColor = True
        Me.tbf_progr.AppearanceCell.Options.UseTextOptions = True
        Me.tbf_progr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbf_progr.Caption = "Progr."
        Me.tbf_progr.Enabled = True
        Me.tbf_progr.FieldName = "tbf_progr"
        Me.tbf_progr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tbf_progr.Name = "tbf_progr"
        Me.tbf_progr.NTSRepositoryComboBox = Nothing
        Me.tbf_progr.NTSRepositoryItemCheck = Nothing
        Me.tbf_progr.NTSRepositoryItemMemo = Nothing
        Me.tbf_progr.NTSRepositoryItemText = Nothing
        Me.tbf_progr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tbf_progr.OptionsFilter.AllowFilter = False
        Me.tbf_progr.Visible = True
        Me.tbf_progr.VisibleIndex = 1
        Me.tbf_progr.Width = 125
        '
        'tbf_descr
        '
        Me.tbf_descr.AppearanceCell.Options.UseBackColor = True
        Me.tbf_descr.AppearanceCell.Options.UseTextOptions = True
        Me.tbf_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbf_descr.Caption = "Descrizione"
        Me.tbf_descr.Enabled = True
        Me.tbf_descr.FieldName = "tbf_descr"
        Me.tbf_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tbf_descr.Name = "tbf_descr"
        Me.tbf_descr.NTSRepositoryComboBox = Nothing
        Me.tbf_descr.NTSRepositoryItemCheck = Nothing
        Me.tbf_descr.NTSRepositoryItemMemo = Nothing
        Me.tbf_descr.NTSRepositoryItemText = Nothing
        Me.tbf_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tbf_descr.OptionsFilter.AllowFilter = False
        Me.tbf_descr.Visible = True
        Me.tbf_descr.VisibleIndex = 2
        Me.tbf_descr.Width = 430
        '
        'tbf_codcaum
        '
        Me.tbf_codcaum.AppearanceCell.Options.UseBackColor = True
        Me.tbf_codcaum.AppearanceCell.Options.UseTextOptions = True
        Me.tbf_codcaum.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbf_codcaum.Caption = "Causale"
        Me.tbf_codcaum.Enabled = True
        Me.tbf_codcaum.FieldName = "tbf_codcaum"
        Me.tbf_codcaum.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tbf_codcaum.Name = "tbf_codcaum"
        Me.tbf_codcaum.NTSRepositoryComboBox = Nothing
        Me.tbf_codcaum.NTSRepositoryItemCheck = Nothing
        Me.tbf_codcaum.NTSRepositoryItemMemo = Nothing
        Me.tbf_codcaum.NTSRepositoryItemText = Nothing
        Me.tbf_codcaum.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tbf_codcaum.OptionsFilter.AllowFilter = False
        Me.tbf_codcaum.Visible = True
        Me.tbf_codcaum.VisibleIndex = 3
        Me.tbf_codcaum.Width = 430
        '
        'xx_descaum
        '
        Me.xx_descaum.AppearanceCell.Options.UseBackColor = True
        Me.xx_descaum.AppearanceCell.Options.UseTextOptions = True
        Me.xx_descaum.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_descaum.Caption = "Des.Causale"
        Me.xx_descaum.Enabled = True
        Me.xx_descaum.FieldName = "xx_descaum"
        Me.xx_descaum.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_descaum.Name = "xx_descaum"
        Me.xx_descaum.NTSRepositoryComboBox = Nothing
        Me.xx_descaum.NTSRepositoryItemCheck = Nothing
        Me.xx_descaum.NTSRepositoryItemMemo = Nothing
        Me.xx_descaum.NTSRepositoryItemText = Nothing
        Me.xx_descaum.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_descaum.OptionsFilter.AllowFilter = False
        Me.xx_descaum.Visible = True
        Me.xx_descaum.VisibleIndex = 4
        Me.xx_descaum.Width = 430
        '
        'tbf_elehhct
        '
        Me.tbf_elehhct.AppearanceCell.Options.UseBackColor = True
        Me.tbf_elehhct.AppearanceCell.Options.UseTextOptions = True
        Me.tbf_elehhct.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbf_elehhct.Caption = "Elenco categorie"
        Me.tbf_elehhct.Enabled = True
        Me.tbf_elehhct.FieldName = "tbf_elehhct"
        Me.tbf_elehhct.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tbf_elehhct.Name = "tbf_elehhct"
        Me.tbf_elehhct.NTSRepositoryComboBox = Nothing
        Me.tbf_elehhct.NTSRepositoryItemCheck = Nothing
        Me.tbf_elehhct.NTSRepositoryItemMemo = Nothing
        Me.tbf_elehhct.NTSRepositoryItemText = Nothing
        Me.tbf_elehhct.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tbf_elehhct.OptionsFilter.AllowFilter = False
        Me.tbf_elehhct.Visible = True
        Me.tbf_elehhct.VisibleIndex = 5
        Me.tbf_elehhct.Width = 430
        '
        'tbf_codhhct
        '
        Me.tbf_codhhct.AppearanceCell.Options.UseBackColor = True
        Me.tbf_codhhct.AppearanceCell.Options.UseTextOptions = True
        Me.tbf_codhhct.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbf_codhhct.Caption = "Categoria"
        Me.tbf_codhhct.Enabled = True
        Me.tbf_codhhct.FieldName = "tbf_codhhct"
        Me.tbf_codhhct.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tbf_codhhct.Name = "tbf_codhhct"
        Me.tbf_codhhct.NTSRepositoryComboBox = Nothing
        Me.tbf_codhhct.NTSRepositoryItemCheck = Nothing
        Me.tbf_codhhct.NTSRepositoryItemMemo = Nothing
        Me.tbf_codhhct.NTSRepositoryItemText = Nothing
        Me.tbf_codhhct.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tbf_codhhct.OptionsFilter.AllowFilter = False
        Me.tbf_codhhct.Visible = True
        Me.tbf_codhhct.VisibleIndex = 6
        Me.tbf_codhhct.Width = 430
        '
        'xx_deshhct
        '
        Me.xx_deshhct.AppearanceCell.Options.UseBackColor = True
        Me.xx_deshhct.AppearanceCell.Options.UseTextOptions = True
        Me.xx_deshhct.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_deshhct.Caption = "Des.Categoria"
        Me.xx_deshhct.Enabled = True
        Me.xx_deshhct.FieldName = "xx_deshhct"
        Me.xx_deshhct.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_deshhct.Name = "xx_deshhct"
        Me.xx_deshhct.NTSRepositoryComboBox = Nothing
        Me.xx_deshhct.NTSRepositoryItemCheck = Nothing
        Me.xx_deshhct.NTSRepositoryItemMemo = Nothing
        Me.xx_deshhct.NTSRepositoryItemText = Nothing
        Me.xx_deshhct.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_deshhct.OptionsFilter.AllowFilter = False
        Me.xx_deshhct.Visible = True
        Me.xx_deshhct.VisibleIndex = 7
        Me.xx_deshhct.Width = 430
        '
        'tbf_codhhsf
        '
        Me.tbf_codhhsf.AppearanceCell.Options.UseBackColor = True
        Me.tbf_codhhsf.AppearanceCell.Options.UseTextOptions = True
        Me.tbf_codhhsf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbf_codhhsf.Caption = "Stato fisico"
        Me.tbf_codhhsf.Enabled = True
        Me.tbf_codhhsf.FieldName = "tbf_codhhsf"
        Me.tbf_codhhsf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tbf_codhhsf.Name = "tbf_codhhsf"
        Me.tbf_codhhsf.NTSRepositoryComboBox = Nothing
        Me.tbf_codhhsf.NTSRepositoryItemCheck = Nothing
        Me.tbf_codhhsf.NTSRepositoryItemMemo = Nothing
        Me.tbf_codhhsf.NTSRepositoryItemText = Nothing
        Me.tbf_codhhsf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tbf_codhhsf.OptionsFilter.AllowFilter = False
        Me.tbf_codhhsf.Visible = True
        Me.tbf_codhhsf.VisibleIndex = 8
        Me.tbf_codhhsf.Width = 430
        '
        'tbf_tipoop
        '
        Me.tbf_tipoop.AppearanceCell.Options.UseBackColor = True
        Me.tbf_tipoop.AppearanceCell.Options.UseTextOptions = True
        Me.tbf_tipoop.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbf_tipoop.Caption = "Tipo operatività"
        Me.tbf_tipoop.Enabled = True
        Me.tbf_tipoop.FieldName = "tbf_tipoop"
        Me.tbf_tipoop.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tbf_tipoop.Name = "tbf_tipoop"
        Me.tbf_tipoop.NTSRepositoryComboBox = Nothing
        Me.tbf_tipoop.NTSRepositoryItemCheck = Nothing
        Me.tbf_tipoop.NTSRepositoryItemMemo = Nothing
        Me.tbf_tipoop.NTSRepositoryItemText = Nothing
        Me.tbf_tipoop.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tbf_tipoop.OptionsFilter.AllowFilter = False
        Me.tbf_tipoop.Visible = True
        Me.tbf_tipoop.VisibleIndex = 10
        Me.tbf_tipoop.Width = 430
        '
        'tbf_opzionale
        '
        Me.tbf_opzionale.AppearanceCell.Options.UseBackColor = True
        Me.tbf_opzionale.AppearanceCell.Options.UseTextOptions = True
        Me.tbf_opzionale.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbf_opzionale.Caption = "Opzionale"
        Me.tbf_opzionale.Enabled = True
        Me.tbf_opzionale.FieldName = "tbf_opzionale"
        Me.tbf_opzionale.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tbf_opzionale.Name = "tbf_opzionale"
        Me.tbf_opzionale.NTSRepositoryComboBox = Nothing
        Me.tbf_opzionale.NTSRepositoryItemCheck = Nothing
        Me.tbf_opzionale.NTSRepositoryItemMemo = Nothing
        Me.tbf_opzionale.NTSRepositoryItemText = Nothing
        Me.tbf_opzionale.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tbf_opzionale.OptionsFilter.AllowFilter = False
        Me.tbf_opzionale.Visible = True
        Me.tbf_opzionale.VisibleIndex = 11
        Me.tbf_opzionale.Width = 430
        '
        'tbf_vasca
        '
        Me.tbf_vasca.AppearanceCell.Options.UseBackColor = True
        Me.tbf_vasca.AppearanceCell.Options.UseTextOptions = True
        Me.tbf_vasca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbf_vasca.Caption = "Vasca obbligatoria"
        Me.tbf_vasca.Enabled = True
        Me.tbf_vasca.FieldName = "tbf_vasca"
        Me.tbf_vasca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tbf_vasca.Name = "tbf_vasca"
        Me.tbf_vasca.NTSRepositoryComboBox = Nothing
        Me.tbf_vasca.NTSRepositoryItemCheck = Nothing
        Me.tbf_vasca.NTSRepositoryItemMemo = Nothing
        Me.tbf_vasca.NTSRepositoryItemText = Nothing
        Me.tbf_vasca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tbf_vasca.OptionsFilter.AllowFilter = False
        Me.tbf_vasca.Visible = True
        Me.tbf_vasca.VisibleIndex = 12
        Me.tbf_vasca.Width = 430
        '
        'tbf_calcolo
        '
        Me.tbf_calcolo.AppearanceCell.Options.UseBackColor = True
        Me.tbf_calcolo.AppearanceCell.Options.UseTextOptions = True
        Me.tbf_calcolo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbf_calcolo.Caption = "Calcolo"
        Me.tbf_calcolo.Enabled = True
        Me.tbf_calcolo.FieldName = "tbf_calcolo"
        Me.tbf_calcolo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tbf_calcolo.Name = "tbf_calcolo"
        Me.tbf_calcolo.NTSRepositoryComboBox = Nothing
        Me.tbf_calcolo.NTSRepositoryItemCheck = Nothing
        Me.tbf_calcolo.NTSRepositoryItemMemo = Nothing
        Me.tbf_calcolo.NTSRepositoryItemText = Nothing
        Me.tbf_calcolo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tbf_calcolo.OptionsFilter.AllowFilter = False
        Me.tbf_calcolo.Visible = True
        Me.tbf_calcolo.VisibleIndex = 13
        Me.tbf_calcolo.Width = 430
        '
        'FROVETPBF
        '
        Me.flTipobf.Controls.Add(Me.fm15Gradi)
        CType(Me.grImpostazioneRighe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvImpostazioneRighe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTb_hhcodope.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTb_hhgestvuoti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fm15Gradi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fm15Gradi.ResumeLayout(False)
        CType(Me.pn15GradiGriglia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pn15GradiTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
