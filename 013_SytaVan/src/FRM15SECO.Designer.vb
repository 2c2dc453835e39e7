Partial Class FRM15SECO

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Public Overridable Sub InitializeComponent()
        Me.cmdSeleziona = New SytaVan.NTSButton()
        Me.cmdAnnulla = New SytaVan.NTSButton()
        Me.pnfiltri = New SytaVan.NTSPanel()
        Me.lbAnno = New System.Windows.Forms.Label()
        Me.edDaCentro = New SytaVan.NTSTextBoxNum()
        Me.edACentro = New SytaVan.NTSTextBoxNum()
        Me.edCodart = New SytaVan.NTSTextBoxStr()
        Me.lbCodart = New SytaVan.NTSLabel()
        Me.edContoA = New SytaVan.NTSTextBoxNum()
        Me.edContoDa = New SytaVan.NTSTextBoxNum()
        Me.edDataA = New SytaVan.NTSTextBoxData()
        Me.edDataDa = New SytaVan.NTSTextBoxData()
        Me.lbAdata = New SytaVan.NTSLabel()
        Me.lbACentro = New SytaVan.NTSLabel()
        Me.lbDaCentro = New SytaVan.NTSLabel()
        Me.lbDadata = New SytaVan.NTSLabel()
        Me.lbAconto = New SytaVan.NTSLabel()
        Me.lbDaconto = New SytaVan.NTSLabel()
        Me.pnCommandbutton = New SytaVan.NTSPanel()
        Me.cmdRicerca = New SytaVan.NTSButton()
        Me.pnTop = New SytaVan.NTSPanel()
        Me.pnGrid = New SytaVan.NTSPanel()
        Me.grSeconf = New SytaVan.NTSGrid()
        Me.grvSeconf = New SytaVan.NTSGridView()
        Me.cu_anno = New SytaVan.NTSGridColumn()
        Me.cu_datareg = New SytaVan.NTSGridColumn()
        Me.cu_centro = New SytaVan.NTSGridColumn()
        Me.xx_centro = New SytaVan.NTSGridColumn()
        Me.cu_numreg = New SytaVan.NTSGridColumn()
        Me.cu_tipodoc = New SytaVan.NTSGridColumn()
        Me.cu_datadoc = New SytaVan.NTSGridColumn()
        Me.cu_numdoc = New SytaVan.NTSGridColumn()
        Me.cu_conto = New SytaVan.NTSGridColumn()
        Me.xx_conto = New SytaVan.NTSGridColumn()
        Me.cu_codart = New SytaVan.NTSGridColumn()
        Me.xx_codart = New SytaVan.NTSGridColumn()
        Me.cu_lordo = New SytaVan.NTSGridColumn()
        Me.cu_tara = New SytaVan.NTSGridColumn()
        Me.cu_netto = New SytaVan.NTSGridColumn()
        Me.cu_gradouva = New SytaVan.NTSGridColumn()
        Me.cu_flagcontolavoro = New SytaVan.NTSGridColumn()
        Me.cu_riftipork = New SytaVan.NTSGridColumn()
        Me.cu_rifanno = New SytaVan.NTSGridColumn()
        Me.cu_rifserie = New SytaVan.NTSGridColumn()
        Me.cu_rifnumdoc = New SytaVan.NTSGridColumn()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnfiltri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnfiltri.SuspendLayout()
        CType(Me.edDaCentro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edACentro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContoA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContoDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnCommandbutton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCommandbutton.SuspendLayout()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.pnGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGrid.SuspendLayout()
        CType(Me.grSeconf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvSeconf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdSeleziona
        '
        Me.cmdSeleziona.Location = New System.Drawing.Point(13, 27)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.Size = New System.Drawing.Size(78, 21)
        Me.cmdSeleziona.Text = "&Seleziona"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAnnulla.Location = New System.Drawing.Point(13, 58)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(78, 21)
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'pnfiltri
        '
        Me.pnfiltri.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnfiltri.Appearance.Options.UseBackColor = True
        Me.pnfiltri.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnfiltri.Controls.Add(Me.lbAnno)
        Me.pnfiltri.Controls.Add(Me.edDaCentro)
        Me.pnfiltri.Controls.Add(Me.edACentro)
        Me.pnfiltri.Controls.Add(Me.edCodart)
        Me.pnfiltri.Controls.Add(Me.lbCodart)
        Me.pnfiltri.Controls.Add(Me.edContoA)
        Me.pnfiltri.Controls.Add(Me.edContoDa)
        Me.pnfiltri.Controls.Add(Me.edDataA)
        Me.pnfiltri.Controls.Add(Me.edDataDa)
        Me.pnfiltri.Controls.Add(Me.lbAdata)
        Me.pnfiltri.Controls.Add(Me.lbACentro)
        Me.pnfiltri.Controls.Add(Me.lbDaCentro)
        Me.pnfiltri.Controls.Add(Me.lbDadata)
        Me.pnfiltri.Controls.Add(Me.lbAconto)
        Me.pnfiltri.Controls.Add(Me.lbDaconto)
        Me.pnfiltri.Location = New System.Drawing.Point(3, 0)
        Me.pnfiltri.Name = "pnfiltri"
        Me.pnfiltri.Size = New System.Drawing.Size(505, 107)
        '
        'lbAnno
        '
        Me.lbAnno.AutoSize = True
        Me.lbAnno.Location = New System.Drawing.Point(391, 15)
        Me.lbAnno.Name = "lbAnno"
        Me.lbAnno.Size = New System.Drawing.Size(36, 13)
        Me.lbAnno.TabIndex = 53
        Me.lbAnno.Text = "Anno:"
        '
        'edDaCentro
        '
        Me.edDaCentro.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDaCentro.EditValue = "0"
        Me.edDaCentro.Location = New System.Drawing.Point(92, 52)
        Me.edDaCentro.Name = "edDaCentro"
        Me.edDaCentro.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDaCentro.Properties.Appearance.Options.UseBackColor = True
        Me.edDaCentro.Properties.Appearance.Options.UseTextOptions = True
        Me.edDaCentro.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDaCentro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDaCentro.Properties.MaxLength = 65536
        Me.edDaCentro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDaCentro.Size = New System.Drawing.Size(84, 20)
        '
        'edACentro
        '
        Me.edACentro.Cursor = System.Windows.Forms.Cursors.Default
        Me.edACentro.EditValue = "9999"
        Me.edACentro.Location = New System.Drawing.Point(264, 52)
        Me.edACentro.Name = "edACentro"
        Me.edACentro.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edACentro.Properties.Appearance.Options.UseBackColor = True
        Me.edACentro.Properties.Appearance.Options.UseTextOptions = True
        Me.edACentro.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edACentro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edACentro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edACentro.Size = New System.Drawing.Size(84, 20)
        '
        'edCodart
        '
        Me.edCodart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edCodart.Location = New System.Drawing.Point(92, 76)
        Me.edCodart.Name = "edCodart"
        Me.edCodart.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edCodart.Properties.Appearance.Options.UseBackColor = True
        Me.edCodart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodart.Properties.MaxLength = 65536
        Me.edCodart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodart.Size = New System.Drawing.Size(148, 20)
        '
        'lbCodart
        '
        Me.lbCodart.BackColor = System.Drawing.Color.Transparent
        Me.lbCodart.Location = New System.Drawing.Point(4, 76)
        Me.lbCodart.Name = "lbCodart"
        Me.lbCodart.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Inset
        Me.lbCodart.Size = New System.Drawing.Size(84, 20)
        Me.lbCodart.Text = "Articolo"
        Me.lbCodart.UseMnemonic = False
        '
        'edContoA
        '
        Me.edContoA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContoA.EditValue = "999999999"
        Me.edContoA.Location = New System.Drawing.Point(264, 4)
        Me.edContoA.Name = "edContoA"
        Me.edContoA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edContoA.Properties.Appearance.Options.UseBackColor = True
        Me.edContoA.Properties.Appearance.Options.UseTextOptions = True
        Me.edContoA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edContoA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edContoA.Properties.MaxLength = 65536
        Me.edContoA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContoA.Size = New System.Drawing.Size(84, 20)
        '
        'edContoDa
        '
        Me.edContoDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContoDa.EditValue = "0"
        Me.edContoDa.Location = New System.Drawing.Point(92, 4)
        Me.edContoDa.Name = "edContoDa"
        Me.edContoDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edContoDa.Properties.Appearance.Options.UseBackColor = True
        Me.edContoDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edContoDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edContoDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edContoDa.Properties.MaxLength = 65536
        Me.edContoDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContoDa.Size = New System.Drawing.Size(84, 20)
        '
        'edDataA
        '
        Me.edDataA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataA.Location = New System.Drawing.Point(264, 28)
        Me.edDataA.Name = "edDataA"
        Me.edDataA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataA.Properties.Appearance.Options.UseBackColor = True
        Me.edDataA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDataA.Properties.MaxLength = 65536
        Me.edDataA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataA.Size = New System.Drawing.Size(84, 20)
        '
        'edDataDa
        '
        Me.edDataDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataDa.Location = New System.Drawing.Point(92, 28)
        Me.edDataDa.Name = "edDataDa"
        Me.edDataDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataDa.Properties.Appearance.Options.UseBackColor = True
        Me.edDataDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDataDa.Properties.MaxLength = 65536
        Me.edDataDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataDa.Size = New System.Drawing.Size(84, 20)
        '
        'lbAdata
        '
        Me.lbAdata.BackColor = System.Drawing.Color.Transparent
        Me.lbAdata.Location = New System.Drawing.Point(188, 28)
        Me.lbAdata.Name = "lbAdata"
        Me.lbAdata.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Inset
        Me.lbAdata.Size = New System.Drawing.Size(72, 20)
        Me.lbAdata.Text = "A data"
        Me.lbAdata.UseMnemonic = False
        '
        'lbACentro
        '
        Me.lbACentro.BackColor = System.Drawing.Color.Transparent
        Me.lbACentro.Location = New System.Drawing.Point(192, 52)
        Me.lbACentro.Name = "lbACentro"
        Me.lbACentro.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Inset
        Me.lbACentro.Size = New System.Drawing.Size(68, 20)
        Me.lbACentro.Text = "A centro"
        Me.lbACentro.UseMnemonic = False
        '
        'lbDaCentro
        '
        Me.lbDaCentro.BackColor = System.Drawing.Color.Transparent
        Me.lbDaCentro.Location = New System.Drawing.Point(4, 52)
        Me.lbDaCentro.Name = "lbDaCentro"
        Me.lbDaCentro.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Inset
        Me.lbDaCentro.Size = New System.Drawing.Size(84, 20)
        Me.lbDaCentro.Text = "Da centro"
        Me.lbDaCentro.UseMnemonic = False
        '
        'lbDadata
        '
        Me.lbDadata.BackColor = System.Drawing.Color.Transparent
        Me.lbDadata.Location = New System.Drawing.Point(4, 28)
        Me.lbDadata.Name = "lbDadata"
        Me.lbDadata.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Inset
        Me.lbDadata.Size = New System.Drawing.Size(84, 20)
        Me.lbDadata.Text = "Da data"
        Me.lbDadata.UseMnemonic = False
        '
        'lbAconto
        '
        Me.lbAconto.BackColor = System.Drawing.Color.Transparent
        Me.lbAconto.Location = New System.Drawing.Point(188, 4)
        Me.lbAconto.Name = "lbAconto"
        Me.lbAconto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Inset
        Me.lbAconto.Size = New System.Drawing.Size(72, 20)
        Me.lbAconto.Text = "A conto"
        Me.lbAconto.UseMnemonic = False
        '
        'lbDaconto
        '
        Me.lbDaconto.BackColor = System.Drawing.Color.Transparent
        Me.lbDaconto.Location = New System.Drawing.Point(4, 4)
        Me.lbDaconto.Name = "lbDaconto"
        Me.lbDaconto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Inset
        Me.lbDaconto.Size = New System.Drawing.Size(84, 20)
        Me.lbDaconto.Text = "Da conto"
        Me.lbDaconto.UseMnemonic = False
        '
        'pnCommandbutton
        '
        Me.pnCommandbutton.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnCommandbutton.Appearance.Options.UseBackColor = True
        Me.pnCommandbutton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnCommandbutton.Controls.Add(Me.cmdRicerca)
        Me.pnCommandbutton.Controls.Add(Me.cmdSeleziona)
        Me.pnCommandbutton.Controls.Add(Me.cmdAnnulla)
        Me.pnCommandbutton.Location = New System.Drawing.Point(510, 4)
        Me.pnCommandbutton.Name = "pnCommandbutton"
        Me.pnCommandbutton.Size = New System.Drawing.Size(101, 103)
        '
        'cmdRicerca
        '
        Me.cmdRicerca.Location = New System.Drawing.Point(13, 3)
        Me.cmdRicerca.Name = "cmdRicerca"
        Me.cmdRicerca.Size = New System.Drawing.Size(78, 21)
        Me.cmdRicerca.Text = "&Ricerca"
        '
        'pnTop
        '
        Me.pnTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTop.Appearance.Options.UseBackColor = True
        Me.pnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTop.Controls.Add(Me.pnfiltri)
        Me.pnTop.Controls.Add(Me.pnCommandbutton)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Margin = New System.Windows.Forms.Padding(4)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(625, 113)
        '
        'pnGrid
        '
        Me.pnGrid.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnGrid.Appearance.Options.UseBackColor = True
        Me.pnGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnGrid.Controls.Add(Me.grSeconf)
        Me.pnGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGrid.Location = New System.Drawing.Point(0, 113)
        Me.pnGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.pnGrid.Name = "pnGrid"
        Me.pnGrid.Size = New System.Drawing.Size(625, 206)
        '
        'grSeconf
        '
        Me.grSeconf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grSeconf.Location = New System.Drawing.Point(0, 0)
        Me.grSeconf.MainView = Me.grvSeconf
        Me.grSeconf.Name = "grSeconf"
        Me.grSeconf.NTSNoRidimensionamentoUltimaColonna = False
        Me.grSeconf.Size = New System.Drawing.Size(625, 206)
        Me.grSeconf.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvSeconf})
        '
        'grvSeconf
        '
        Me.grvSeconf.ActiveFilterEnabled = False
        Me.grvSeconf.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.cu_anno, Me.cu_datareg, Me.cu_centro, Me.xx_centro, Me.cu_numreg, Me.cu_tipodoc, Me.cu_datadoc, Me.cu_numdoc, Me.cu_conto, Me.xx_conto, Me.cu_codart, Me.xx_codart, Me.cu_lordo, Me.cu_tara, Me.cu_netto, Me.cu_gradouva, Me.cu_flagcontolavoro, Me.cu_riftipork, Me.cu_rifanno, Me.cu_rifserie, Me.cu_rifnumdoc})
        Me.grvSeconf.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvSeconf.Enabled = False
        Me.grvSeconf.GridControl = Me.grSeconf
        Me.grvSeconf.GroupPanelText = "Per raggruppare: Tasto DX sulla colonna -> Group by this column *** Per totali p" & _
    "arziali/generali: sul piede di gruppo della colonna tasto DX -> SUM "
        Me.grvSeconf.Name = "grvSeconf"
        Me.grvSeconf.OptionsBehavior.Editable = False
        Me.grvSeconf.OptionsCustomization.AllowRowSizing = True
        Me.grvSeconf.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvSeconf.OptionsNavigation.UseTabKey = False
        Me.grvSeconf.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvSeconf.OptionsView.ColumnAutoWidth = False
        Me.grvSeconf.OptionsView.EnableAppearanceEvenRow = True
        Me.grvSeconf.OptionsView.ShowGroupPanel = False
        '
        'cu_anno
        '
        Me.cu_anno.AppearanceCell.Options.UseBackColor = True
        Me.cu_anno.AppearanceCell.Options.UseTextOptions = True
        Me.cu_anno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_anno.Caption = "Anno"
        Me.cu_anno.Enabled = True
        Me.cu_anno.FieldName = "cu_anno"
        Me.cu_anno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_anno.Name = "cu_anno"
        Me.cu_anno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_anno.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_anno.Visible = True
        Me.cu_anno.VisibleIndex = 0
        Me.cu_anno.Width = 58
        '
        'cu_datareg
        '
        Me.cu_datareg.AppearanceCell.Options.UseBackColor = True
        Me.cu_datareg.AppearanceCell.Options.UseTextOptions = True
        Me.cu_datareg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_datareg.Caption = "Data Reg."
        Me.cu_datareg.Enabled = True
        Me.cu_datareg.FieldName = "cu_datareg"
        Me.cu_datareg.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_datareg.Name = "cu_datareg"
        Me.cu_datareg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_datareg.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_datareg.Visible = True
        Me.cu_datareg.VisibleIndex = 1
        '
        'cu_centro
        '
        Me.cu_centro.AppearanceCell.Options.UseBackColor = True
        Me.cu_centro.AppearanceCell.Options.UseTextOptions = True
        Me.cu_centro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_centro.Caption = "Centro raccolta"
        Me.cu_centro.Enabled = True
        Me.cu_centro.FieldName = "cu_centro"
        Me.cu_centro.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_centro.Name = "cu_centro"
        Me.cu_centro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_centro.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_centro.Visible = True
        Me.cu_centro.VisibleIndex = 2
        '
        'xx_centro
        '
        Me.xx_centro.AppearanceCell.Options.UseBackColor = True
        Me.xx_centro.AppearanceCell.Options.UseTextOptions = True
        Me.xx_centro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_centro.Caption = "Descr. centro"
        Me.xx_centro.Enabled = True
        Me.xx_centro.FieldName = "xx_centro"
        Me.xx_centro.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_centro.Name = "xx_centro"
        Me.xx_centro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.xx_centro.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.xx_centro.Visible = True
        Me.xx_centro.VisibleIndex = 3
        '
        'cu_numreg
        '
        Me.cu_numreg.AppearanceCell.Options.UseBackColor = True
        Me.cu_numreg.AppearanceCell.Options.UseTextOptions = True
        Me.cu_numreg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_numreg.Caption = "Numero"
        Me.cu_numreg.Enabled = True
        Me.cu_numreg.FieldName = "cu_numreg"
        Me.cu_numreg.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_numreg.Name = "cu_numreg"
        Me.cu_numreg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_numreg.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_numreg.Visible = True
        Me.cu_numreg.VisibleIndex = 4
        Me.cu_numreg.Width = 46
        '
        'cu_tipodoc
        '
        Me.cu_tipodoc.AppearanceCell.Options.UseBackColor = True
        Me.cu_tipodoc.AppearanceCell.Options.UseTextOptions = True
        Me.cu_tipodoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_tipodoc.Caption = "Tipo documento"
        Me.cu_tipodoc.Enabled = True
        Me.cu_tipodoc.FieldName = "cu_tipodoc"
        Me.cu_tipodoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_tipodoc.Name = "cu_tipodoc"
        Me.cu_tipodoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_tipodoc.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_tipodoc.Visible = True
        Me.cu_tipodoc.VisibleIndex = 5
        Me.cu_tipodoc.Width = 46
        '
        'cu_datadoc
        '
        Me.cu_datadoc.AppearanceCell.Options.UseBackColor = True
        Me.cu_datadoc.AppearanceCell.Options.UseTextOptions = True
        Me.cu_datadoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_datadoc.Caption = "Data doc."
        Me.cu_datadoc.Enabled = True
        Me.cu_datadoc.FieldName = "cu_datadoc"
        Me.cu_datadoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_datadoc.Name = "cu_datadoc"
        Me.cu_datadoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_datadoc.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_datadoc.Visible = True
        Me.cu_datadoc.VisibleIndex = 6
        Me.cu_datadoc.Width = 82
        '
        'cu_numdoc
        '
        Me.cu_numdoc.AppearanceCell.Options.UseBackColor = True
        Me.cu_numdoc.AppearanceCell.Options.UseTextOptions = True
        Me.cu_numdoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_numdoc.Caption = "Num. doc."
        Me.cu_numdoc.Enabled = True
        Me.cu_numdoc.FieldName = "cu_numdoc"
        Me.cu_numdoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_numdoc.Name = "cu_numdoc"
        Me.cu_numdoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_numdoc.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_numdoc.Visible = True
        Me.cu_numdoc.VisibleIndex = 7
        Me.cu_numdoc.Width = 91
        '
        'cu_conto
        '
        Me.cu_conto.AppearanceCell.Options.UseBackColor = True
        Me.cu_conto.AppearanceCell.Options.UseTextOptions = True
        Me.cu_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_conto.Caption = "Codice conto"
        Me.cu_conto.Enabled = True
        Me.cu_conto.FieldName = "cu_conto"
        Me.cu_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_conto.Name = "cu_conto"
        Me.cu_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_conto.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_conto.Visible = True
        Me.cu_conto.VisibleIndex = 8
        Me.cu_conto.Width = 90
        '
        'xx_conto
        '
        Me.xx_conto.AppearanceCell.Options.UseBackColor = True
        Me.xx_conto.AppearanceCell.Options.UseTextOptions = True
        Me.xx_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_conto.Caption = "Descr. conto"
        Me.xx_conto.Enabled = True
        Me.xx_conto.FieldName = "xx_conto"
        Me.xx_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_conto.Name = "xx_conto"
        Me.xx_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.xx_conto.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.xx_conto.Visible = True
        Me.xx_conto.VisibleIndex = 9
        Me.xx_conto.Width = 112
        '
        'cu_codart
        '
        Me.cu_codart.AppearanceCell.Options.UseBackColor = True
        Me.cu_codart.AppearanceCell.Options.UseTextOptions = True
        Me.cu_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_codart.Caption = "Articolo"
        Me.cu_codart.Enabled = True
        Me.cu_codart.FieldName = "cu_codart"
        Me.cu_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_codart.Name = "cu_codart"
        Me.cu_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_codart.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_codart.Visible = True
        Me.cu_codart.VisibleIndex = 10
        '
        'xx_codart
        '
        Me.xx_codart.AppearanceCell.Options.UseBackColor = True
        Me.xx_codart.AppearanceCell.Options.UseTextOptions = True
        Me.xx_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_codart.Caption = "Descr. articolo"
        Me.xx_codart.Enabled = True
        Me.xx_codart.FieldName = "xx_codart"
        Me.xx_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_codart.Name = "xx_codart"
        Me.xx_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.xx_codart.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.xx_codart.Visible = True
        Me.xx_codart.VisibleIndex = 11
        '
        'cu_lordo
        '
        Me.cu_lordo.AppearanceCell.Options.UseBackColor = True
        Me.cu_lordo.AppearanceCell.Options.UseTextOptions = True
        Me.cu_lordo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_lordo.Caption = "Lordo"
        Me.cu_lordo.Enabled = True
        Me.cu_lordo.FieldName = "cu_lordo"
        Me.cu_lordo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_lordo.Name = "cu_lordo"
        Me.cu_lordo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_lordo.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_lordo.Visible = True
        Me.cu_lordo.VisibleIndex = 12
        '
        'cu_tara
        '
        Me.cu_tara.AppearanceCell.Options.UseBackColor = True
        Me.cu_tara.AppearanceCell.Options.UseTextOptions = True
        Me.cu_tara.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_tara.Caption = "Tara"
        Me.cu_tara.Enabled = True
        Me.cu_tara.FieldName = "cu_tara"
        Me.cu_tara.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_tara.Name = "cu_tara"
        Me.cu_tara.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_tara.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_tara.Visible = True
        Me.cu_tara.VisibleIndex = 13
        '
        'cu_netto
        '
        Me.cu_netto.AppearanceCell.Options.UseBackColor = True
        Me.cu_netto.AppearanceCell.Options.UseTextOptions = True
        Me.cu_netto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_netto.Caption = "Netto"
        Me.cu_netto.Enabled = True
        Me.cu_netto.FieldName = "cu_netto"
        Me.cu_netto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_netto.Name = "cu_netto"
        Me.cu_netto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_netto.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_netto.Visible = True
        Me.cu_netto.VisibleIndex = 14
        '
        'cu_gradouva
        '
        Me.cu_gradouva.AppearanceCell.Options.UseBackColor = True
        Me.cu_gradouva.AppearanceCell.Options.UseTextOptions = True
        Me.cu_gradouva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_gradouva.Caption = "Grado uva"
        Me.cu_gradouva.Enabled = True
        Me.cu_gradouva.FieldName = "cu_gradouva"
        Me.cu_gradouva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_gradouva.Name = "cu_gradouva"
        Me.cu_gradouva.Visible = True
        Me.cu_gradouva.VisibleIndex = 15
        '
        'cu_flagcontolavoro
        '
        Me.cu_flagcontolavoro.AppearanceCell.Options.UseBackColor = True
        Me.cu_flagcontolavoro.AppearanceCell.Options.UseTextOptions = True
        Me.cu_flagcontolavoro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_flagcontolavoro.Caption = "Conto lavoro"
        Me.cu_flagcontolavoro.Enabled = True
        Me.cu_flagcontolavoro.FieldName = "cu_flagcontolavoro"
        Me.cu_flagcontolavoro.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_flagcontolavoro.Name = "cu_flagcontolavoro"
        Me.cu_flagcontolavoro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_flagcontolavoro.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_flagcontolavoro.Visible = True
        Me.cu_flagcontolavoro.VisibleIndex = 16
        '
        'cu_riftipork
        '
        Me.cu_riftipork.AppearanceCell.Options.UseBackColor = True
        Me.cu_riftipork.AppearanceCell.Options.UseTextOptions = True
        Me.cu_riftipork.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_riftipork.Caption = "Tipo doc."
        Me.cu_riftipork.Enabled = True
        Me.cu_riftipork.FieldName = "cu_riftipork"
        Me.cu_riftipork.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_riftipork.Name = "cu_riftipork"
        Me.cu_riftipork.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_riftipork.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_riftipork.Visible = True
        Me.cu_riftipork.VisibleIndex = 17
        '
        'cu_rifanno
        '
        Me.cu_rifanno.AppearanceCell.Options.UseBackColor = True
        Me.cu_rifanno.AppearanceCell.Options.UseTextOptions = True
        Me.cu_rifanno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_rifanno.Caption = "Anno doc."
        Me.cu_rifanno.Enabled = True
        Me.cu_rifanno.FieldName = "cu_rifanno"
        Me.cu_rifanno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_rifanno.Name = "cu_rifanno"
        Me.cu_rifanno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_rifanno.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_rifanno.Visible = True
        Me.cu_rifanno.VisibleIndex = 18
        '
        'cu_rifserie
        '
        Me.cu_rifserie.AppearanceCell.Options.UseBackColor = True
        Me.cu_rifserie.AppearanceCell.Options.UseTextOptions = True
        Me.cu_rifserie.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_rifserie.Caption = "Serie doc."
        Me.cu_rifserie.Enabled = True
        Me.cu_rifserie.FieldName = "cu_rifserie"
        Me.cu_rifserie.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_rifserie.Name = "cu_rifserie"
        Me.cu_rifserie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_rifserie.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_rifserie.Visible = True
        Me.cu_rifserie.VisibleIndex = 19
        '
        'cu_rifnumdoc
        '
        Me.cu_rifnumdoc.AppearanceCell.Options.UseBackColor = True
        Me.cu_rifnumdoc.AppearanceCell.Options.UseTextOptions = True
        Me.cu_rifnumdoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cu_rifnumdoc.Caption = "Tipo doc."
        Me.cu_rifnumdoc.Enabled = True
        Me.cu_rifnumdoc.FieldName = "cu_rifnumdoc"
        Me.cu_rifnumdoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cu_rifnumdoc.Name = "cu_rifnumdoc"
        Me.cu_rifnumdoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.cu_rifnumdoc.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.cu_rifnumdoc.Visible = True
        Me.cu_rifnumdoc.VisibleIndex = 20
        '
        'FRM15SECO
        '
        Me.CancelButton = Me.cmdAnnulla
        Me.ClientSize = New System.Drawing.Size(625, 319)
        Me.Controls.Add(Me.pnGrid)
        Me.Controls.Add(Me.pnTop)
        Me.MinimizeBox = False
        Me.Name = "FRM15SECO"
        Me.Text = "SELEZIONE CONFERIMENTI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnfiltri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnfiltri.ResumeLayout(False)
        Me.pnfiltri.PerformLayout()
        CType(Me.edDaCentro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edACentro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edContoA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edContoDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnCommandbutton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnCommandbutton.ResumeLayout(False)
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        CType(Me.pnGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnGrid.ResumeLayout(False)
        CType(Me.grSeconf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvSeconf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cu_gradouva As SytaVan.NTSGridColumn
    Public WithEvents cmdSeleziona As SytaVan.NTSButton
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents pnfiltri As SytaVan.NTSPanel
    Public WithEvents lbAdata As SytaVan.NTSLabel
    Public WithEvents lbACentro As SytaVan.NTSLabel
    Public WithEvents lbDaCentro As SytaVan.NTSLabel
    Public WithEvents lbDadata As SytaVan.NTSLabel
    Public WithEvents lbAconto As SytaVan.NTSLabel
    Public WithEvents lbDaconto As SytaVan.NTSLabel
    Public WithEvents edDataA As SytaVan.NTSTextBoxData
    Public WithEvents edDataDa As SytaVan.NTSTextBoxData
    Public WithEvents edContoA As SytaVan.NTSTextBoxNum
    Public WithEvents edContoDa As SytaVan.NTSTextBoxNum
    Public WithEvents pnCommandbutton As SytaVan.NTSPanel
    Public WithEvents pnTop As SytaVan.NTSPanel
    Public WithEvents cmdRicerca As SytaVan.NTSButton
    Public WithEvents pnGrid As SytaVan.NTSPanel
    Public WithEvents grSeconf As SytaVan.NTSGrid
    Public WithEvents grvSeconf As SytaVan.NTSGridView
    Public WithEvents cu_tipodoc As SytaVan.NTSGridColumn
    Public WithEvents cu_anno As SytaVan.NTSGridColumn
    Public WithEvents cu_numreg As SytaVan.NTSGridColumn
    Public WithEvents cu_numdoc As SytaVan.NTSGridColumn
    Public WithEvents cu_datadoc As SytaVan.NTSGridColumn
    Public WithEvents cu_conto As SytaVan.NTSGridColumn
    Public WithEvents xx_conto As SytaVan.NTSGridColumn
    Public WithEvents cu_flagcontolavoro As SytaVan.NTSGridColumn
    Public WithEvents cu_lordo As SytaVan.NTSGridColumn
    Public WithEvents cu_tara As SytaVan.NTSGridColumn
    Public WithEvents cu_netto As SytaVan.NTSGridColumn
    Public WithEvents cu_codart As SytaVan.NTSGridColumn
    Public WithEvents xx_codart As SytaVan.NTSGridColumn
    Public WithEvents edCodart As SytaVan.NTSTextBoxStr
    Public WithEvents lbCodart As SytaVan.NTSLabel
    Public WithEvents edDaCentro As SytaVan.NTSTextBoxNum
    Public WithEvents edACentro As SytaVan.NTSTextBoxNum
    Public WithEvents cu_centro As SytaVan.NTSGridColumn
    Public WithEvents xx_centro As SytaVan.NTSGridColumn
    Public WithEvents cu_datareg As SytaVan.NTSGridColumn
    Public WithEvents cu_riftipork As SytaVan.NTSGridColumn
    Public WithEvents cu_rifanno As SytaVan.NTSGridColumn
    Public WithEvents cu_rifserie As SytaVan.NTSGridColumn
    Public WithEvents cu_rifnumdoc As SytaVan.NTSGridColumn
    Public WithEvents lbAnno As System.Windows.Forms.Label

End Class
