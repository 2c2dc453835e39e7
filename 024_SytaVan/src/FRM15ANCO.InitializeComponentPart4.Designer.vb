Partial Class FRM15ANCO
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15ANCO))
        Me.vs_innesto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_innesto.Caption = "Portainnesto"
        Me.vs_innesto.Enabled = True
        Me.vs_innesto.FieldName = "vs_innesto"
        Me.vs_innesto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_innesto.Name = "vs_innesto"
        Me.vs_innesto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_innesto.OptionsFilter.AllowFilter = False
        Me.vs_innesto.Visible = True
        Me.vs_innesto.VisibleIndex = 42
        Me.vs_tessitura.AppearanceCell.Options.UseBackColor = True
        Me.vs_tessitura.AppearanceCell.Options.UseTextOptions = True
        Me.vs_tessitura.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_tessitura.Caption = "Tessitura"
        Me.vs_tessitura.Enabled = True
        Me.vs_tessitura.FieldName = "vs_tessitura"
        Me.vs_tessitura.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_tessitura.Name = "vs_tessitura"
        Me.vs_tessitura.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_tessitura.OptionsFilter.AllowFilter = False
        Me.vs_tessitura.Visible = True
        Me.vs_tessitura.VisibleIndex = 43
        Me.vs_ph.AppearanceCell.Options.UseBackColor = True
        Me.vs_ph.AppearanceCell.Options.UseTextOptions = True
        Me.vs_ph.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_ph.Caption = "pH"
        Me.vs_ph.Enabled = True
        Me.vs_ph.FieldName = "vs_ph"
        Me.vs_ph.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_ph.Name = "vs_ph"
        Me.vs_ph.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_ph.OptionsFilter.AllowFilter = False
        Me.vs_ph.Visible = True
        Me.vs_ph.VisibleIndex = 44
        Me.vs_carbonati.AppearanceCell.Options.UseBackColor = True
        Me.vs_carbonati.AppearanceCell.Options.UseTextOptions = True
        Me.vs_carbonati.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_carbonati.Caption = "Carbonati"
        Me.vs_carbonati.Enabled = True
        Me.vs_carbonati.FieldName = "vs_carbonati"
        Me.vs_carbonati.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_carbonati.Name = "vs_carbonati"
        Me.vs_carbonati.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_carbonati.OptionsFilter.AllowFilter = False
        Me.vs_carbonati.Visible = True
        Me.vs_carbonati.VisibleIndex = 45
        Me.vs_sesto.AppearanceCell.Options.UseBackColor = True
        Me.vs_sesto.AppearanceCell.Options.UseTextOptions = True
        Me.vs_sesto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_sesto.Caption = "Sesto di impianto"
        Me.vs_sesto.Enabled = True
        Me.vs_sesto.FieldName = "vs_sesto"
        Me.vs_sesto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_sesto.Name = "vs_sesto"
        Me.vs_sesto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_sesto.OptionsFilter.AllowFilter = False
        Me.vs_sesto.Visible = True
        Me.vs_sesto.VisibleIndex = 46
        Me.vs_ceppi.AppearanceCell.Options.UseBackColor = True
        Me.vs_ceppi.AppearanceCell.Options.UseTextOptions = True
        Me.vs_ceppi.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_ceppi.Caption = "N. ceppi"
        Me.vs_ceppi.Enabled = True
        Me.vs_ceppi.FieldName = "vs_ceppi"
        Me.vs_ceppi.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_ceppi.Name = "vs_ceppi"
        Me.vs_ceppi.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_ceppi.OptionsFilter.AllowFilter = False
        Me.vs_ceppi.Visible = True
        Me.vs_ceppi.VisibleIndex = 47
        Me.vs_allevamento.AppearanceCell.Options.UseBackColor = True
        Me.vs_allevamento.AppearanceCell.Options.UseTextOptions = True
        Me.vs_allevamento.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_allevamento.Caption = "Sistema di allevamento"
        Me.vs_allevamento.Enabled = True
        Me.vs_allevamento.FieldName = "vs_allevamento"
        Me.vs_allevamento.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_allevamento.Name = "vs_allevamento"
        Me.vs_allevamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_allevamento.OptionsFilter.AllowFilter = False
        Me.vs_allevamento.Visible = True
        Me.vs_allevamento.VisibleIndex = 48
        Me.vs_esposizione.AppearanceCell.Options.UseBackColor = True
        Me.vs_esposizione.AppearanceCell.Options.UseTextOptions = True
        Me.vs_esposizione.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_esposizione.Caption = "Esposizione"
        Me.vs_esposizione.Enabled = True
        Me.vs_esposizione.FieldName = "vs_esposizione"
        Me.vs_esposizione.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_esposizione.Name = "vs_esposizione"
        Me.vs_esposizione.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_esposizione.OptionsFilter.AllowFilter = False
        Me.vs_esposizione.Visible = True
        Me.vs_esposizione.VisibleIndex = 49
        Me.vs_qualita.AppearanceCell.Options.UseBackColor = True
        Me.vs_qualita.AppearanceCell.Options.UseTextOptions = True
        Me.vs_qualita.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_qualita.Caption = "Qualità"
        Me.vs_qualita.Enabled = True
        Me.vs_qualita.FieldName = "vs_qualita"
        Me.vs_qualita.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_qualita.Name = "vs_qualita"
        Me.vs_qualita.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_qualita.OptionsFilter.AllowFilter = False
        Me.vs_qualita.Visible = True
        Me.vs_qualita.VisibleIndex = 50
        Me.pnTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTop.Appearance.Options.UseBackColor = True
        Me.pnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTop.Controls.Add(Me.lbAn_conto)
        Me.pnTop.Controls.Add(Me.grTerreni)
        Me.pnTop.Controls.Add(Me.lbXx_cap)
        Me.pnTop.Controls.Add(Me.edXx_prov)
        Me.pnTop.Controls.Add(Me.lbXx_citta)
        Me.pnTop.Controls.Add(Me.NtsLabel2)
        Me.pnTop.Controls.Add(Me.edXx_descr2)
        Me.pnTop.Controls.Add(Me.edXx_citta)
        Me.pnTop.Controls.Add(Me.lbXx_indir)
        Me.pnTop.Controls.Add(Me.edXx_cap)
        Me.pnTop.Controls.Add(Me.edXx_descr1)
        Me.pnTop.Controls.Add(Me.edXx_indir)
        Me.pnTop.Controls.Add(Me.lbXx_descr2)
        Me.pnTop.Controls.Add(Me.lbXx_descr1)
        Me.pnTop.Controls.Add(Me.edAn_conto)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(1039, 189)
        Me.lbAn_conto.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_conto.Location = New System.Drawing.Point(4, 4)
        Me.lbAn_conto.Name = "lbAn_conto"
        Me.lbAn_conto.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSLineRight
        Me.lbAn_conto.Size = New System.Drawing.Size(84, 20)
        Me.lbAn_conto.Text = "Codice"
        Me.lbAn_conto.UseMnemonic = False
        Me.grTerreni.Location = New System.Drawing.Point(550, 8)
        Me.grTerreni.MainView = Me.grvTerreni
        Me.grTerreni.Name = "grTerreni"
        Me.grTerreni.NTSNoRidimensionamentoUltimaColonna = False
        Me.grTerreni.Size = New System.Drawing.Size(480, 150)
        Me.grTerreni.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvTerreni})
        Me.grvTerreni.ActiveFilterEnabled = False
        Me.grvTerreni.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tb_coduva, Me.xx_descrizione, Me.tb_suptotale, Me.tb_supvitata, Me.tb_supdoc})
        Me.grvTerreni.Enabled = True
        Me.grvTerreni.GridControl = Me.grTerreni
        Me.grvTerreni.Name = "grvTerreni"
        Me.grvTerreni.OptionsCustomization.AllowRowSizing = True
        Me.grvTerreni.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvTerreni.OptionsNavigation.UseTabKey = False
        Me.grvTerreni.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvTerreni.OptionsView.ColumnAutoWidth = False
        Me.grvTerreni.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvTerreni.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvTerreni.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvTerreni.OptionsView.ShowGroupPanel = False
        Me.tb_coduva.AppearanceCell.Options.UseBackColor = True
        Me.tb_coduva.AppearanceCell.Options.UseTextOptions = True
        Me.tb_coduva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tb_coduva.Caption = "Uva"
        Me.tb_coduva.Enabled = True
        Me.tb_coduva.FieldName = "tb_coduva"
        Me.tb_coduva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_coduva.Name = "tb_coduva"
        Me.tb_coduva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_coduva.OptionsFilter.AllowFilter = False
        Me.tb_coduva.Visible = True
        Me.tb_coduva.VisibleIndex = 0
        Me.xx_descrizione.AppearanceCell.Options.UseBackColor = True
        Me.xx_descrizione.AppearanceCell.Options.UseTextOptions = True
        Me.xx_descrizione.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_descrizione.Caption = "Descrizione"
        Me.xx_descrizione.Enabled = True
        Me.xx_descrizione.FieldName = "xx_descrizione"
        Me.xx_descrizione.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_descrizione.Name = "xx_descrizione"
        Me.xx_descrizione.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_descrizione.OptionsFilter.AllowFilter = False
        Me.xx_descrizione.Visible = True
        Me.xx_descrizione.VisibleIndex = 1
        Me.xx_descrizione.Width = 135
        Me.tb_suptotale.AppearanceCell.Options.UseBackColor = True
        Me.tb_suptotale.AppearanceCell.Options.UseTextOptions = True
        Me.tb_suptotale.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tb_suptotale.Caption = "Sup. totale"
        Me.tb_suptotale.Enabled = True
        Me.tb_suptotale.FieldName = "tb_suptotale"
        Me.tb_suptotale.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_suptotale.Name = "tb_suptotale"
        Me.tb_suptotale.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_suptotale.OptionsFilter.AllowFilter = False
        Me.tb_suptotale.Visible = True
        Me.tb_suptotale.VisibleIndex = 2
        Me.tb_supvitata.AppearanceCell.Options.UseBackColor = True
        Me.tb_supvitata.AppearanceCell.Options.UseTextOptions = True
        Me.tb_supvitata.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tb_supvitata.Caption = "Sup. vitata"
        Me.tb_supvitata.Enabled = True
        Me.tb_supvitata.FieldName = "tb_supvitata"
        Me.tb_supvitata.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_supvitata.Name = "tb_supvitata"
        Me.tb_supvitata.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_supvitata.OptionsFilter.AllowFilter = False
        Me.tb_supvitata.Visible = True
        Me.tb_supvitata.VisibleIndex = 3
        Me.tb_supdoc.AppearanceCell.Options.UseBackColor = True
        Me.tb_supdoc.AppearanceCell.Options.UseTextOptions = True
        Me.tb_supdoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tb_supdoc.Caption = "Sup. DOC"
        Me.tb_supdoc.Enabled = True
        Me.tb_supdoc.FieldName = "tb_supdoc"
        Me.tb_supdoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_supdoc.Name = "tb_supdoc"
        Me.tb_supdoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_supdoc.OptionsFilter.AllowFilter = False
        Me.tb_supdoc.Visible = True
        Me.tb_supdoc.VisibleIndex = 4
        Me.lbXx_cap.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_cap.Location = New System.Drawing.Point(4, 100)
        Me.lbXx_cap.Name = "lbXx_cap"
        Me.lbXx_cap.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSLineRight
        Me.lbXx_cap.Size = New System.Drawing.Size(84, 20)
        Me.lbXx_cap.Text = "Cap"
        Me.lbXx_cap.UseMnemonic = False
        Me.edXx_prov.AutoEllipsis = True
        Me.edXx_prov.BackColor = System.Drawing.Color.Transparent
        Me.edXx_prov.Cursor = System.Windows.Forms.Cursors.Default
        Me.edXx_prov.Location = New System.Drawing.Point(492, 100)
        Me.edXx_prov.Name = "edXx_prov"
        Me.edXx_prov.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSMemo
        Me.edXx_prov.Size = New System.Drawing.Size(48, 20)
        Me.edXx_prov.UseMnemonic = False
        Me.lbXx_citta.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_citta.Location = New System.Drawing.Point(180, 100)
        Me.lbXx_citta.Name = "lbXx_citta"
        Me.lbXx_citta.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSLineRight
        Me.lbXx_citta.Size = New System.Drawing.Size(40, 20)
        Me.lbXx_citta.Text = "Città"
        Me.lbXx_citta.UseMnemonic = False
        Me.NtsLabel2.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel2.Location = New System.Drawing.Point(448, 100)
        Me.NtsLabel2.Name = "NtsLabel2"
        Me.NtsLabel2.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSLineRight
        Me.NtsLabel2.Size = New System.Drawing.Size(36, 20)
        Me.NtsLabel2.Text = "Prov."
        Me.NtsLabel2.UseMnemonic = False
        Me.edXx_descr2.AutoEllipsis = True
        Me.edXx_descr2.BackColor = System.Drawing.Color.Transparent
        Me.edXx_descr2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edXx_descr2.Location = New System.Drawing.Point(92, 52)
        Me.edXx_descr2.Name = "edXx_descr2"
        Me.edXx_descr2.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSMemo
        Me.edXx_descr2.Size = New System.Drawing.Size(448, 20)
        Me.edXx_descr2.UseMnemonic = False
        Me.edXx_citta.AutoEllipsis = True
        Me.edXx_citta.BackColor = System.Drawing.Color.Transparent
        Me.edXx_citta.Cursor = System.Windows.Forms.Cursors.Default
        Me.edXx_citta.Location = New System.Drawing.Point(224, 100)
        Me.edXx_citta.Name = "edXx_citta"
        Me.edXx_citta.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSMemo
        Me.edXx_citta.Size = New System.Drawing.Size(216, 20)
        Me.edXx_citta.UseMnemonic = False
        Me.lbXx_indir.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_indir.Location = New System.Drawing.Point(4, 76)
        Me.lbXx_indir.Name = "lbXx_indir"
        Me.lbXx_indir.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSLineRight
        Me.lbXx_indir.Size = New System.Drawing.Size(84, 20)
        Me.lbXx_indir.Text = "Indirizzo"
        Me.lbXx_indir.UseMnemonic = False
        Me.edXx_cap.AutoEllipsis = True
        Me.edXx_cap.BackColor = System.Drawing.Color.Transparent
        Me.edXx_cap.Cursor = System.Windows.Forms.Cursors.Default
        Me.edXx_cap.Location = New System.Drawing.Point(92, 100)
        Me.edXx_cap.Name = "edXx_cap"
        Me.edXx_cap.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSMemo
        Me.edXx_cap.Size = New System.Drawing.Size(84, 20)
        Me.edXx_cap.UseMnemonic = False
        Me.edXx_descr1.AutoEllipsis = True
        Me.edXx_descr1.BackColor = System.Drawing.Color.Transparent
        Me.edXx_descr1.Cursor = System.Windows.Forms.Cursors.Default
        Me.edXx_descr1.Location = New System.Drawing.Point(92, 28)
        Me.edXx_descr1.Name = "edXx_descr1"
        Me.edXx_descr1.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSMemo
        Me.edXx_descr1.Size = New System.Drawing.Size(448, 20)
        Me.edXx_descr1.UseMnemonic = False
        Me.edXx_indir.AutoEllipsis = True
        Me.edXx_indir.BackColor = System.Drawing.Color.Transparent
        Me.edXx_indir.Cursor = System.Windows.Forms.Cursors.Default
        Me.edXx_indir.Location = New System.Drawing.Point(92, 76)
        Me.edXx_indir.Name = "edXx_indir"
        Me.edXx_indir.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSMemo
        Me.edXx_indir.Size = New System.Drawing.Size(448, 20)
        Me.edXx_indir.UseMnemonic = False
        Me.lbXx_descr2.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_descr2.Location = New System.Drawing.Point(4, 52)
        Me.lbXx_descr2.Name = "lbXx_descr2"
        Me.lbXx_descr2.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSLineRight
        Me.lbXx_descr2.Size = New System.Drawing.Size(84, 20)
        Me.lbXx_descr2.Text = "Nome"
        Me.lbXx_descr2.UseMnemonic = False
        Me.lbXx_descr1.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_descr1.Location = New System.Drawing.Point(4, 28)
        Me.lbXx_descr1.Name = "lbXx_descr1"
        Me.lbXx_descr1.NTSBordeStyle = NTSLabel.NTSBorderStyle.NTSLineRight
        Me.lbXx_descr1.Size = New System.Drawing.Size(84, 20)
        Me.lbXx_descr1.Text = "Cognome"
        Me.lbXx_descr1.UseMnemonic = False
        Me.edAn_conto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_conto.EditValue = "0"
        Me.edAn_conto.Location = New System.Drawing.Point(92, 4)
        Me.edAn_conto.Name = "edAn_conto"
        Me.edAn_conto.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAn_conto.Properties.Appearance.Options.UseBackColor = True
        Me.edAn_conto.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_conto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAn_conto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_conto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_conto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edAn_conto.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edAn_conto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_conto.Size = New System.Drawing.Size(128, 20)
        Me.NtsBarManager1.AllowCustomization = False
        Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.NtsBarManager1.Form = Me
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbSalva, Me.tlbRipristina, Me.tlbStrumenti, Me.tlbRecordRipristina, Me.tlbRecordCancella, Me.tlbStampa, Me.tlbStampaVideo, Me.tlbRicalcoloRese, Me.tlbGuida, Me.tlbEsci})
        Me.NtsBarManager1.MaxItemId = 7
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordCancella, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampa, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaVideo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        Me.tlbSalva.Caption = "Aggiorna"
        Me.tlbSalva.Id = 0
        Me.tlbSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.tlbSalva.Name = "tlbSalva"
        Me.tlbSalva.Visible = True
        Me.tlbRipristina.Caption = "Ripristina"
        Me.tlbRipristina.Id = 1
        Me.tlbRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.tlbRipristina.Name = "tlbRipristina"
        Me.tlbRipristina.Visible = True
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Id = 2
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRicalcoloRese)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.tlbStrumenti.Visible = True
        Me.tlbRicalcoloRese.Caption = "Ricalcolo rese"
        Me.tlbRicalcoloRese.Id = 9
        Me.tlbRicalcoloRese.Name = "tlbRicalcoloRese"
        Me.tlbRicalcoloRese.Visible = True
        Me.tlbRecordCancella.Caption = "Cancella riga"
        Me.tlbRecordCancella.Id = 3
        Me.tlbRecordCancella.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys))
        Me.tlbRecordCancella.Name = "tlbRecordCancella"
        Me.tlbRecordCancella.Visible = True
        Me.tlbRecordRipristina.Caption = "Ripristina riga"
        Me.tlbRecordRipristina.Id = 4
        Me.tlbRecordRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys))
        Me.tlbRecordRipristina.Name = "tlbRecordRipristina"
        Me.tlbRecordRipristina.Visible = True
        Me.tlbStampa.Caption = "Stampa"
        Me.tlbStampa.Id = 5
        Me.tlbStampa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.tlbStampa.Name = "tlbStampa"
        Me.tlbStampa.Visible = True
        Me.tlbStampaVideo.Caption = "StampaVideo"
        Me.tlbStampaVideo.Id = 6
        Me.tlbStampaVideo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.tlbStampaVideo.Name = "tlbStampaVideo"
        Me.tlbStampaVideo.Visible = True
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Glyph = CType(resources.GetObject("tlbGuida.Glyph"), System.Drawing.Image)
        Me.tlbGuida.Id = 7
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Glyph = CType(resources.GetObject("tlbEsci.Glyph"), System.Drawing.Image)
        Me.tlbEsci.Id = 8
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.NtsBarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1039, 24)
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 549)
        Me.barDockControlBottom.Manager = Me.NtsBarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1039, 0)
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.NtsBarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 525)
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1039, 24)
        Me.barDockControlRight.Manager = Me.NtsBarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 525)
        Me.ClientSize = New System.Drawing.Size(1039, 549)
        Me.Controls.Add(Me.pn15Gradi)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRM15ANCO"
        Me.Text = "ANAGRAFICA CONFERENTI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pn15Gradi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn15Gradi.ResumeLayout(False)
        CType(Me.pnBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnBottom.ResumeLayout(False)
        CType(Me.tsSoci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsSoci.ResumeLayout(False)
        Me.NtsTabPage2.ResumeLayout(False)
        Me.flSoci2.ResumeLayout(False)
        CType(Me.fmRiepVigneti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmRiepVigneti.ResumeLayout(False)
        CType(Me.edAn_scadreimpianto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_prsez.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_supreimpianto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_suppar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_suptot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmConferimenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmConferimenti.ResumeLayout(False)
        CType(Me.cbAn_assegno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAn_penali.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAn_premi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAn_conftot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAn_fattauto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_codiva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_capsoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_quotaanno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmSottoscrizione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmSottoscrizione.ResumeLayout(False)
        CType(Me.cbAn_tipcon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAn_tipsup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_perc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_datammissione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_Perc2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_maxsottoscr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_sottoscr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmNote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmNote.ResumeLayout(False)
        CType(Me.edAn_note1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_note2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_note5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_note3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_note4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsTabPage1.ResumeLayout(False)
        Me.flSoci1.ResumeLayout(False)
        CType(Me.fmGenerale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmGenerale.ResumeLayout(False)
        CType(Me.edAn_datvar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAn_codselez.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_cciaa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmPrecedenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmPrecedenti.ResumeLayout(False)
        CType(Me.edAn_parivatitolare2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_parivatitolare1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_codfistitolare2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAn_pivaver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_codfistitolare1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmPersonale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmPersonale.ResumeLayout(False)
        CType(Me.edAn_datnasc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_provnasc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_cittanasc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAn_sesso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmRappresentante, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmRappresentante.ResumeLayout(False)
        CType(Me.edAn_rappresentante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsTabPage3.ResumeLayout(False)
        CType(Me.NtsPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsPanel4.ResumeLayout(False)
        CType(Me.grVigneti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvVigneti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        CType(Me.grTerreni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvTerreni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_conto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
