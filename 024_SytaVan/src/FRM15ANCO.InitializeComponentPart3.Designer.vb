Partial Class FRM15ANCO
    Inherits FRM__CHIL
    Private Sub InitializeComponentPart3()
        Me.edAn_rappresentante.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_rappresentante.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_rappresentante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_rappresentante.Properties.MaxLength = 65536
        Me.edAn_rappresentante.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_rappresentante.Size = New System.Drawing.Size(128, 20)
        '
        'NtsTabPage3
        '
        Me.NtsTabPage3.AllowDrop = True
        Me.NtsTabPage3.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.NtsTabPage3.Appearance.Header.Options.UseFont = True
        Me.NtsTabPage3.Controls.Add(Me.NtsPanel4)
        Me.NtsTabPage3.Enable = True
        Me.NtsTabPage3.Name = "NtsTabPage3"
        Me.NtsTabPage3.Size = New System.Drawing.Size(1037, 332)
        Me.NtsTabPage3.Text = "&8 - Vigneti"
        '
        'NtsPanel4
        '
        Me.NtsPanel4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.NtsPanel4.Appearance.Options.UseBackColor = True
        Me.NtsPanel4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.NtsPanel4.Controls.Add(Me.grVigneti)
        Me.NtsPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NtsPanel4.Location = New System.Drawing.Point(0, 0)
        Me.NtsPanel4.Name = "NtsPanel4"
        Me.NtsPanel4.Size = New System.Drawing.Size(1037, 332)
        '
        'grVigneti
        '
        Me.grVigneti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grVigneti.Location = New System.Drawing.Point(0, 0)
        Me.grVigneti.MainView = Me.grvVigneti
        Me.grVigneti.Name = "grVigneti"
        Me.grVigneti.NTSNoRidimensionamentoUltimaColonna = False
        Me.grVigneti.Size = New System.Drawing.Size(1037, 332)
        Me.grVigneti.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvVigneti})
        '
        'grvVigneti
        '
        Me.grvVigneti.ActiveFilterEnabled = False
        Me.grvVigneti.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.vs_conto, Me.vs_progr, Me.vs_comune, Me.vs_istat, Me.vs_foglio, Me.vs_mappale, Me.vs_suptotale, Me.vs_supvitata, Me.vs_proprio, Me.vs_produttivo, Me.vs_vigneto, Me.vs_annoimpianto, Me.vs_codiceuva, Me.xx_desuva, Me.vs_matricoladoc, Me.vs_supdoc, Me.vs_qlidoc, Me.vs_codiceuva1, Me.xx_desuva1, Me.vs_qlidoc1, Me.vs_codiceuva2, Me.xx_desuva2, Me.vs_qlidoc2, Me.vs_codiceuva3, Me.xx_desuva3, Me.vs_qlidoc3, Me.vs_codiceuva4, Me.xx_desuva4, Me.vs_qlidoc4, Me.vs_codiceuva5, Me.xx_desuva5, Me.vs_qlidoc5, Me.vs_clone, Me.vs_pclone, Me.vs_clone2, Me.vs_pclone2, Me.vs_clone3, Me.vs_pclone3, Me.vs_clone4, Me.vs_pclone4, Me.vs_clone5, Me.vs_pclone5, Me.vs_innesto, Me.vs_tessitura, Me.vs_ph, Me.vs_carbonati, Me.vs_sesto, Me.vs_ceppi, Me.vs_allevamento, Me.vs_esposizione, Me.vs_qualita})
        Me.grvVigneti.Enabled = True
        Me.grvVigneti.GridControl = Me.grVigneti
        Me.grvVigneti.Name = "grvVigneti"
        Me.grvVigneti.OptionsCustomization.AllowRowSizing = True
        Me.grvVigneti.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvVigneti.OptionsNavigation.UseTabKey = False
        Me.grvVigneti.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvVigneti.OptionsView.ColumnAutoWidth = False
        Me.grvVigneti.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvVigneti.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvVigneti.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvVigneti.OptionsView.ShowGroupPanel = False
        '
        'vs_conto
        '
        Me.vs_conto.AppearanceCell.Options.UseBackColor = True
        Me.vs_conto.AppearanceCell.Options.UseTextOptions = True
        Me.vs_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_conto.Caption = "Socio"
        Me.vs_conto.Enabled = True
        Me.vs_conto.FieldName = "vs_conto"
        Me.vs_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_conto.Name = "vs_conto"
        Me.vs_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_conto.OptionsFilter.AllowFilter = False
        Me.vs_conto.Visible = True
        Me.vs_conto.VisibleIndex = 0
        Me.vs_conto.Width = 78
        '
        'vs_progr
        '
        Me.vs_progr.AppearanceCell.Options.UseBackColor = True
        Me.vs_progr.AppearanceCell.Options.UseTextOptions = True
        Me.vs_progr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_progr.Caption = "Progr."
        Me.vs_progr.Enabled = True
        Me.vs_progr.FieldName = "vs_progr"
        Me.vs_progr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_progr.Name = "vs_progr"
        Me.vs_progr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_progr.OptionsFilter.AllowFilter = False
        Me.vs_progr.Visible = True
        Me.vs_progr.VisibleIndex = 1
        '
        'vs_comune
        '
        Me.vs_comune.AppearanceCell.Options.UseBackColor = True
        Me.vs_comune.AppearanceCell.Options.UseTextOptions = True
        Me.vs_comune.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_comune.Caption = "Comune"
        Me.vs_comune.Enabled = True
        Me.vs_comune.FieldName = "vs_comune"
        Me.vs_comune.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_comune.Name = "vs_comune"
        Me.vs_comune.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_comune.OptionsFilter.AllowFilter = False
        Me.vs_comune.Visible = True
        Me.vs_comune.VisibleIndex = 2
        '
        'vs_istat
        '
        Me.vs_istat.AppearanceCell.Options.UseBackColor = True
        Me.vs_istat.AppearanceCell.Options.UseTextOptions = True
        Me.vs_istat.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_istat.Caption = "Cod.Istat"
        Me.vs_istat.Enabled = True
        Me.vs_istat.FieldName = "vs_istat"
        Me.vs_istat.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_istat.Name = "vs_istat"
        Me.vs_istat.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_istat.OptionsFilter.AllowFilter = False
        Me.vs_istat.Visible = True
        Me.vs_istat.VisibleIndex = 3
        '
        'vs_foglio
        '
        Me.vs_foglio.AppearanceCell.Options.UseBackColor = True
        Me.vs_foglio.AppearanceCell.Options.UseTextOptions = True
        Me.vs_foglio.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_foglio.Caption = "Foglio"
        Me.vs_foglio.Enabled = True
        Me.vs_foglio.FieldName = "vs_foglio"
        Me.vs_foglio.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_foglio.Name = "vs_foglio"
        Me.vs_foglio.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_foglio.OptionsFilter.AllowFilter = False
        Me.vs_foglio.Visible = True
        Me.vs_foglio.VisibleIndex = 4
        '
        'vs_mappale
        '
        Me.vs_mappale.AppearanceCell.Options.UseBackColor = True
        Me.vs_mappale.AppearanceCell.Options.UseTextOptions = True
        Me.vs_mappale.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_mappale.Caption = "Mappale"
        Me.vs_mappale.Enabled = True
        Me.vs_mappale.FieldName = "vs_mappale"
        Me.vs_mappale.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_mappale.Name = "vs_mappale"
        Me.vs_mappale.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_mappale.OptionsFilter.AllowFilter = False
        Me.vs_mappale.Visible = True
        Me.vs_mappale.VisibleIndex = 5
        '
        'vs_suptotale
        '
        Me.vs_suptotale.AppearanceCell.Options.UseBackColor = True
        Me.vs_suptotale.AppearanceCell.Options.UseTextOptions = True
        Me.vs_suptotale.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_suptotale.Caption = "Sup. Totale"
        Me.vs_suptotale.Enabled = True
        Me.vs_suptotale.FieldName = "vs_suptotale"
        Me.vs_suptotale.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_suptotale.Name = "vs_suptotale"
        Me.vs_suptotale.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_suptotale.OptionsFilter.AllowFilter = False
        Me.vs_suptotale.Visible = True
        Me.vs_suptotale.VisibleIndex = 6
        '
        'vs_supvitata
        '
        Me.vs_supvitata.AppearanceCell.Options.UseBackColor = True
        Me.vs_supvitata.AppearanceCell.Options.UseTextOptions = True
        Me.vs_supvitata.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_supvitata.Caption = "Sup. Vitata"
        Me.vs_supvitata.Enabled = True
        Me.vs_supvitata.FieldName = "vs_supvitata"
        Me.vs_supvitata.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_supvitata.Name = "vs_supvitata"
        Me.vs_supvitata.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_supvitata.OptionsFilter.AllowFilter = False
        Me.vs_supvitata.Visible = True
        Me.vs_supvitata.VisibleIndex = 7
        '
        'vs_proprio
        '
        Me.vs_proprio.AppearanceCell.Options.UseBackColor = True
        Me.vs_proprio.AppearanceCell.Options.UseTextOptions = True
        Me.vs_proprio.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_proprio.Caption = "Proprietà"
        Me.vs_proprio.Enabled = True
        Me.vs_proprio.FieldName = "vs_proprio"
        Me.vs_proprio.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_proprio.Name = "vs_proprio"
        Me.vs_proprio.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_proprio.OptionsFilter.AllowFilter = False
        Me.vs_proprio.Visible = True
        Me.vs_proprio.VisibleIndex = 8
        '
        'vs_produttivo
        '
        Me.vs_produttivo.AppearanceCell.Options.UseBackColor = True
        Me.vs_produttivo.AppearanceCell.Options.UseTextOptions = True
        Me.vs_produttivo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_produttivo.Caption = "Produttivo"
        Me.vs_produttivo.Enabled = True
        Me.vs_produttivo.FieldName = "vs_produttivo"
        Me.vs_produttivo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_produttivo.Name = "vs_produttivo"
        Me.vs_produttivo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_produttivo.OptionsFilter.AllowFilter = False
        Me.vs_produttivo.Visible = True
        Me.vs_produttivo.VisibleIndex = 9
        '
        'vs_vigneto
        '
        Me.vs_vigneto.AppearanceCell.Options.UseBackColor = True
        Me.vs_vigneto.AppearanceCell.Options.UseTextOptions = True
        Me.vs_vigneto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_vigneto.Caption = "Vigneto"
        Me.vs_vigneto.Enabled = True
        Me.vs_vigneto.FieldName = "vs_vigneto"
        Me.vs_vigneto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_vigneto.Name = "vs_vigneto"
        Me.vs_vigneto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_vigneto.OptionsFilter.AllowFilter = False
        Me.vs_vigneto.Visible = True
        Me.vs_vigneto.VisibleIndex = 10
        '
        'vs_annoimpianto
        '
        Me.vs_annoimpianto.AppearanceCell.Options.UseBackColor = True
        Me.vs_annoimpianto.AppearanceCell.Options.UseTextOptions = True
        Me.vs_annoimpianto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_annoimpianto.Caption = "Anno imp."
        Me.vs_annoimpianto.Enabled = True
        Me.vs_annoimpianto.FieldName = "vs_annoimpianto"
        Me.vs_annoimpianto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_annoimpianto.Name = "vs_annoimpianto"
        Me.vs_annoimpianto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_annoimpianto.OptionsFilter.AllowFilter = False
        Me.vs_annoimpianto.Visible = True
        Me.vs_annoimpianto.VisibleIndex = 11
        '
        'vs_codiceuva
        '
        Me.vs_codiceuva.AppearanceCell.Options.UseBackColor = True
        Me.vs_codiceuva.AppearanceCell.Options.UseTextOptions = True
        Me.vs_codiceuva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_codiceuva.Caption = "Codice uva"
        Me.vs_codiceuva.Enabled = True
        Me.vs_codiceuva.FieldName = "vs_codiceuva"
        Me.vs_codiceuva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_codiceuva.Name = "vs_codiceuva"
        Me.vs_codiceuva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_codiceuva.OptionsFilter.AllowFilter = False
        Me.vs_codiceuva.Visible = True
        Me.vs_codiceuva.VisibleIndex = 12
        '
        'xx_desuva
        '
        Me.xx_desuva.AppearanceCell.Options.UseBackColor = True
        Me.xx_desuva.AppearanceCell.Options.UseTextOptions = True
        Me.xx_desuva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_desuva.Caption = "Descr. uva"
        Me.xx_desuva.Enabled = True
        Me.xx_desuva.FieldName = "xx_desuva"
        Me.xx_desuva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_desuva.Name = "xx_desuva"
        Me.xx_desuva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_desuva.OptionsFilter.AllowFilter = False
        Me.xx_desuva.Visible = True
        Me.xx_desuva.VisibleIndex = 13
        '
        'vs_matricoladoc
        '
        Me.vs_matricoladoc.AppearanceCell.Options.UseBackColor = True
        Me.vs_matricoladoc.AppearanceCell.Options.UseTextOptions = True
        Me.vs_matricoladoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_matricoladoc.Caption = "Matr. DOC"
        Me.vs_matricoladoc.Enabled = True
        Me.vs_matricoladoc.FieldName = "vs_matricoladoc"
        Me.vs_matricoladoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_matricoladoc.Name = "vs_matricoladoc"
        Me.vs_matricoladoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_matricoladoc.OptionsFilter.AllowFilter = False
        Me.vs_matricoladoc.Visible = True
        Me.vs_matricoladoc.VisibleIndex = 14
        '
        'vs_supdoc
        '
        Me.vs_supdoc.AppearanceCell.Options.UseBackColor = True
        Me.vs_supdoc.AppearanceCell.Options.UseTextOptions = True
        Me.vs_supdoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_supdoc.Caption = "Sup. DOC"
        Me.vs_supdoc.Enabled = True
        Me.vs_supdoc.FieldName = "vs_supdoc"
        Me.vs_supdoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_supdoc.Name = "vs_supdoc"
        Me.vs_supdoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_supdoc.OptionsFilter.AllowFilter = False
        Me.vs_supdoc.Visible = True
        Me.vs_supdoc.VisibleIndex = 15
        '
        'vs_qlidoc
        '
        Me.vs_qlidoc.AppearanceCell.Options.UseBackColor = True
        Me.vs_qlidoc.AppearanceCell.Options.UseTextOptions = True
        Me.vs_qlidoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_qlidoc.Caption = "Kg. Disp."
        Me.vs_qlidoc.Enabled = True
        Me.vs_qlidoc.FieldName = "vs_qlidoc"
        Me.vs_qlidoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_qlidoc.Name = "vs_qlidoc"
        Me.vs_qlidoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_qlidoc.OptionsFilter.AllowFilter = False
        Me.vs_qlidoc.Visible = True
        Me.vs_qlidoc.VisibleIndex = 16
        '
        'vs_codiceuva1
        '
        Me.vs_codiceuva1.AppearanceCell.Options.UseBackColor = True
        Me.vs_codiceuva1.AppearanceCell.Options.UseTextOptions = True
        Me.vs_codiceuva1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_codiceuva1.Caption = "Uva derivabile 1"
        Me.vs_codiceuva1.Enabled = True
        Me.vs_codiceuva1.FieldName = "vs_codiceuva1"
        Me.vs_codiceuva1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_codiceuva1.Name = "vs_codiceuva1"
        Me.vs_codiceuva1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_codiceuva1.OptionsFilter.AllowFilter = False
        Me.vs_codiceuva1.Visible = True
        Me.vs_codiceuva1.VisibleIndex = 17
        '
        'xx_desuva1
        '
        Me.xx_desuva1.AppearanceCell.Options.UseBackColor = True
        Me.xx_desuva1.AppearanceCell.Options.UseTextOptions = True
        Me.xx_desuva1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_desuva1.Caption = "Descrizione 1"
        Me.xx_desuva1.Enabled = True
        Me.xx_desuva1.FieldName = "xx_desuva1"
        Me.xx_desuva1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_desuva1.Name = "xx_desuva1"
        Me.xx_desuva1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_desuva1.OptionsFilter.AllowFilter = False
        Me.xx_desuva1.Visible = True
        Me.xx_desuva1.VisibleIndex = 18
        '
        'vs_qlidoc1
        '
        Me.vs_qlidoc1.AppearanceCell.Options.UseBackColor = True
        Me.vs_qlidoc1.AppearanceCell.Options.UseTextOptions = True
        Me.vs_qlidoc1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_qlidoc1.Caption = "Kg. Disp. 1"
        Me.vs_qlidoc1.Enabled = True
        Me.vs_qlidoc1.FieldName = "vs_qlidoc1"
        Me.vs_qlidoc1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_qlidoc1.Name = "vs_qlidoc1"
        Me.vs_qlidoc1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_qlidoc1.OptionsFilter.AllowFilter = False
        Me.vs_qlidoc1.Visible = True
        Me.vs_qlidoc1.VisibleIndex = 19
        '
        'vs_codiceuva2
        '
        Me.vs_codiceuva2.AppearanceCell.Options.UseBackColor = True
        Me.vs_codiceuva2.AppearanceCell.Options.UseTextOptions = True
        Me.vs_codiceuva2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_codiceuva2.Caption = "Uva derivabile 2"
        Me.vs_codiceuva2.Enabled = True
        Me.vs_codiceuva2.FieldName = "vs_codiceuva2"
        Me.vs_codiceuva2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_codiceuva2.Name = "vs_codiceuva2"
        Me.vs_codiceuva2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_codiceuva2.OptionsFilter.AllowFilter = False
        Me.vs_codiceuva2.Visible = True
        Me.vs_codiceuva2.VisibleIndex = 20
        '
        'xx_desuva2
        '
        Me.xx_desuva2.AppearanceCell.Options.UseBackColor = True
        Me.xx_desuva2.AppearanceCell.Options.UseTextOptions = True
        Me.xx_desuva2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_desuva2.Caption = "Descrizione 2"
        Me.xx_desuva2.Enabled = True
        Me.xx_desuva2.FieldName = "xx_desuva2"
        Me.xx_desuva2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_desuva2.Name = "xx_desuva2"
        Me.xx_desuva2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_desuva2.OptionsFilter.AllowFilter = False
        Me.xx_desuva2.Visible = True
        Me.xx_desuva2.VisibleIndex = 21
        '
        'vs_qlidoc2
        '
        Me.vs_qlidoc2.AppearanceCell.Options.UseBackColor = True
        Me.vs_qlidoc2.AppearanceCell.Options.UseTextOptions = True
        Me.vs_qlidoc2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_qlidoc2.Caption = "Kg. Disp. 2"
        Me.vs_qlidoc2.Enabled = True
        Me.vs_qlidoc2.FieldName = "vs_qlidoc2"
        Me.vs_qlidoc2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_qlidoc2.Name = "vs_qlidoc2"
        Me.vs_qlidoc2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_qlidoc2.OptionsFilter.AllowFilter = False
        Me.vs_qlidoc2.Visible = True
        Me.vs_qlidoc2.VisibleIndex = 22
        '
        'vs_codiceuva3
        '
        Me.vs_codiceuva3.AppearanceCell.Options.UseBackColor = True
        Me.vs_codiceuva3.AppearanceCell.Options.UseTextOptions = True
        Me.vs_codiceuva3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_codiceuva3.Caption = "Uva derivabile 3"
        Me.vs_codiceuva3.Enabled = True
        Me.vs_codiceuva3.FieldName = "vs_codiceuva3"
        Me.vs_codiceuva3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_codiceuva3.Name = "vs_codiceuva3"
        Me.vs_codiceuva3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_codiceuva3.OptionsFilter.AllowFilter = False
        Me.vs_codiceuva3.Visible = True
        Me.vs_codiceuva3.VisibleIndex = 23
        '
        'xx_desuva3
        '
        Me.xx_desuva3.AppearanceCell.Options.UseBackColor = True
        Me.xx_desuva3.AppearanceCell.Options.UseTextOptions = True
        Me.xx_desuva3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_desuva3.Caption = "Descrizione 3"
        Me.xx_desuva3.Enabled = True
        Me.xx_desuva3.FieldName = "xx_desuva3"
        Me.xx_desuva3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_desuva3.Name = "xx_desuva3"
        Me.xx_desuva3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_desuva3.OptionsFilter.AllowFilter = False
        Me.xx_desuva3.Visible = True
        Me.xx_desuva3.VisibleIndex = 24
        '
        'vs_qlidoc3
        '
        Me.vs_qlidoc3.AppearanceCell.Options.UseBackColor = True
        Me.vs_qlidoc3.AppearanceCell.Options.UseTextOptions = True
        Me.vs_qlidoc3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_qlidoc3.Caption = "Kg. Disp. 3"
        Me.vs_qlidoc3.Enabled = True
        Me.vs_qlidoc3.FieldName = "vs_qlidoc3"
        Me.vs_qlidoc3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_qlidoc3.Name = "vs_qlidoc3"
        Me.vs_qlidoc3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_qlidoc3.OptionsFilter.AllowFilter = False
        Me.vs_qlidoc3.Visible = True
        Me.vs_qlidoc3.VisibleIndex = 25
        '
        'vs_codiceuva4
        '
        Me.vs_codiceuva4.AppearanceCell.Options.UseBackColor = True
        Me.vs_codiceuva4.AppearanceCell.Options.UseTextOptions = True
        Me.vs_codiceuva4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_codiceuva4.Caption = "Uva derivabile 4"
        Me.vs_codiceuva4.Enabled = True
        Me.vs_codiceuva4.FieldName = "vs_codiceuva4"
        Me.vs_codiceuva4.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_codiceuva4.Name = "vs_codiceuva4"
        Me.vs_codiceuva4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_codiceuva4.OptionsFilter.AllowFilter = False
        Me.vs_codiceuva4.Visible = True
        Me.vs_codiceuva4.VisibleIndex = 26
        '
        'xx_desuva4
        '
        Me.xx_desuva4.AppearanceCell.Options.UseBackColor = True
        Me.xx_desuva4.AppearanceCell.Options.UseTextOptions = True
        Me.xx_desuva4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_desuva4.Caption = "Descrizione 4"
        Me.xx_desuva4.Enabled = True
        Me.xx_desuva4.FieldName = "xx_desuva4"
        Me.xx_desuva4.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_desuva4.Name = "xx_desuva4"
        Me.xx_desuva4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_desuva4.OptionsFilter.AllowFilter = False
        Me.xx_desuva4.Visible = True
        Me.xx_desuva4.VisibleIndex = 27
        '
        'vs_qlidoc4
        '
        Me.vs_qlidoc4.AppearanceCell.Options.UseBackColor = True
        Me.vs_qlidoc4.AppearanceCell.Options.UseTextOptions = True
        Me.vs_qlidoc4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_qlidoc4.Caption = "Kg. Disp. 4"
        Me.vs_qlidoc4.Enabled = True
        Me.vs_qlidoc4.FieldName = "vs_qlidoc4"
        Me.vs_qlidoc4.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_qlidoc4.Name = "vs_qlidoc4"
        Me.vs_qlidoc4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_qlidoc4.OptionsFilter.AllowFilter = False
        Me.vs_qlidoc4.Visible = True
        Me.vs_qlidoc4.VisibleIndex = 28
        '
        'vs_codiceuva5
        '
        Me.vs_codiceuva5.AppearanceCell.Options.UseBackColor = True
        Me.vs_codiceuva5.AppearanceCell.Options.UseTextOptions = True
        Me.vs_codiceuva5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_codiceuva5.Caption = "Uva derivabile 5"
        Me.vs_codiceuva5.Enabled = True
        Me.vs_codiceuva5.FieldName = "vs_codiceuva5"
        Me.vs_codiceuva5.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_codiceuva5.Name = "vs_codiceuva5"
        Me.vs_codiceuva5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_codiceuva5.OptionsFilter.AllowFilter = False
        Me.vs_codiceuva5.Visible = True
        Me.vs_codiceuva5.VisibleIndex = 29
        '
        'xx_desuva5
        '
        Me.xx_desuva5.AppearanceCell.Options.UseBackColor = True
        Me.xx_desuva5.AppearanceCell.Options.UseTextOptions = True
        Me.xx_desuva5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_desuva5.Caption = "Descrizione 5"
        Me.xx_desuva5.Enabled = True
        Me.xx_desuva5.FieldName = "xx_desuva5"
        Me.xx_desuva5.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_desuva5.Name = "xx_desuva5"
        Me.xx_desuva5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_desuva5.OptionsFilter.AllowFilter = False
        Me.xx_desuva5.Visible = True
        Me.xx_desuva5.VisibleIndex = 30
        '
        'vs_qlidoc5
        '
        Me.vs_qlidoc5.AppearanceCell.Options.UseBackColor = True
        Me.vs_qlidoc5.AppearanceCell.Options.UseTextOptions = True
        Me.vs_qlidoc5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_qlidoc5.Caption = "Kg. Disp. 5"
        Me.vs_qlidoc5.Enabled = True
        Me.vs_qlidoc5.FieldName = "vs_qlidoc5"
        Me.vs_qlidoc5.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_qlidoc5.Name = "vs_qlidoc5"
        Me.vs_qlidoc5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_qlidoc5.OptionsFilter.AllowFilter = False
        Me.vs_qlidoc5.Visible = True
        Me.vs_qlidoc5.VisibleIndex = 31
        '
        'vs_clone
        '
        Me.vs_clone.AppearanceCell.Options.UseBackColor = True
        Me.vs_clone.AppearanceCell.Options.UseTextOptions = True
        Me.vs_clone.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_clone.Caption = "Clone principale"
        Me.vs_clone.Enabled = True
        Me.vs_clone.FieldName = "vs_clone"
        Me.vs_clone.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_clone.Name = "vs_clone"
        Me.vs_clone.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_clone.OptionsFilter.AllowFilter = False
        Me.vs_clone.Visible = True
        Me.vs_clone.VisibleIndex = 32
        '
        'vs_pclone
        '
        Me.vs_pclone.AppearanceCell.Options.UseBackColor = True
        Me.vs_pclone.AppearanceCell.Options.UseTextOptions = True
        Me.vs_pclone.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_pclone.Caption = "% Clone"
        Me.vs_pclone.Enabled = True
        Me.vs_pclone.FieldName = "vs_pclone"
        Me.vs_pclone.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_pclone.Name = "vs_pclone"
        Me.vs_pclone.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_pclone.OptionsFilter.AllowFilter = False
        Me.vs_pclone.Visible = True
        Me.vs_pclone.VisibleIndex = 33
        '
        'vs_clone2
        '
        Me.vs_clone2.AppearanceCell.Options.UseBackColor = True
        Me.vs_clone2.AppearanceCell.Options.UseTextOptions = True
        Me.vs_clone2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_clone2.Caption = "Clone 2"
        Me.vs_clone2.Enabled = True
        Me.vs_clone2.FieldName = "vs_clone2"
        Me.vs_clone2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_clone2.Name = "vs_clone2"
        Me.vs_clone2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_clone2.OptionsFilter.AllowFilter = False
        Me.vs_clone2.Visible = True
        Me.vs_clone2.VisibleIndex = 34
        '
        'vs_pclone2
        '
        Me.vs_pclone2.AppearanceCell.Options.UseBackColor = True
        Me.vs_pclone2.AppearanceCell.Options.UseTextOptions = True
        Me.vs_pclone2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_pclone2.Caption = "% Clone 2"
        Me.vs_pclone2.Enabled = True
        Me.vs_pclone2.FieldName = "vs_pclone2"
        Me.vs_pclone2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_pclone2.Name = "vs_pclone2"
        Me.vs_pclone2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_pclone2.OptionsFilter.AllowFilter = False
        Me.vs_pclone2.Visible = True
        Me.vs_pclone2.VisibleIndex = 35
        '
        'vs_clone3
        '
        Me.vs_clone3.AppearanceCell.Options.UseBackColor = True
        Me.vs_clone3.AppearanceCell.Options.UseTextOptions = True
        Me.vs_clone3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_clone3.Caption = "Clone 3"
        Me.vs_clone3.Enabled = True
        Me.vs_clone3.FieldName = "vs_clone3"
        Me.vs_clone3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_clone3.Name = "vs_clone3"
        Me.vs_clone3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_clone3.OptionsFilter.AllowFilter = False
        Me.vs_clone3.Visible = True
        Me.vs_clone3.VisibleIndex = 36
        '
        'vs_pclone3
        '
        Me.vs_pclone3.AppearanceCell.Options.UseBackColor = True
        Me.vs_pclone3.AppearanceCell.Options.UseTextOptions = True
        Me.vs_pclone3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_pclone3.Caption = "% Clone 3"
        Me.vs_pclone3.Enabled = True
        Me.vs_pclone3.FieldName = "vs_pclone3"
        Me.vs_pclone3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_pclone3.Name = "vs_pclone3"
        Me.vs_pclone3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_pclone3.OptionsFilter.AllowFilter = False
        Me.vs_pclone3.Visible = True
        Me.vs_pclone3.VisibleIndex = 37
        '
        'vs_clone4
        '
        Me.vs_clone4.AppearanceCell.Options.UseBackColor = True
        Me.vs_clone4.AppearanceCell.Options.UseTextOptions = True
        Me.vs_clone4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_clone4.Caption = "Clone 4"
        Me.vs_clone4.Enabled = True
        Me.vs_clone4.FieldName = "vs_clone4"
        Me.vs_clone4.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_clone4.Name = "vs_clone4"
        Me.vs_clone4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_clone4.OptionsFilter.AllowFilter = False
        Me.vs_clone4.Visible = True
        Me.vs_clone4.VisibleIndex = 38
        '
        'vs_pclone4
        '
        Me.vs_pclone4.AppearanceCell.Options.UseBackColor = True
        Me.vs_pclone4.AppearanceCell.Options.UseTextOptions = True
        Me.vs_pclone4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_pclone4.Caption = "% Clone 4"
        Me.vs_pclone4.Enabled = True
        Me.vs_pclone4.FieldName = "vs_pclone4"
        Me.vs_pclone4.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_pclone4.Name = "vs_pclone4"
        Me.vs_pclone4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_pclone4.OptionsFilter.AllowFilter = False
        Me.vs_pclone4.Visible = True
        Me.vs_pclone4.VisibleIndex = 39
        '
        'vs_clone5
        '
        Me.vs_clone5.AppearanceCell.Options.UseBackColor = True
        Me.vs_clone5.AppearanceCell.Options.UseTextOptions = True
        Me.vs_clone5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_clone5.Caption = "Clone 5"
        Me.vs_clone5.Enabled = True
        Me.vs_clone5.FieldName = "vs_clone5"
        Me.vs_clone5.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_clone5.Name = "vs_clone5"
        Me.vs_clone5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_clone5.OptionsFilter.AllowFilter = False
        Me.vs_clone5.Visible = True
        Me.vs_clone5.VisibleIndex = 40
        '
        'vs_pclone5
        '
        Me.vs_pclone5.AppearanceCell.Options.UseBackColor = True
        Me.vs_pclone5.AppearanceCell.Options.UseTextOptions = True
        Me.vs_pclone5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.vs_pclone5.Caption = "% Clone 5"
        Me.vs_pclone5.Enabled = True
        Me.vs_pclone5.FieldName = "vs_pclone5"
        Me.vs_pclone5.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.vs_pclone5.Name = "vs_pclone5"
        Me.vs_pclone5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.vs_pclone5.OptionsFilter.AllowFilter = False
        Me.vs_pclone5.Visible = True
        Me.vs_pclone5.VisibleIndex = 41
        '
        'vs_innesto
        '
        Me.vs_innesto.AppearanceCell.Options.UseBackColor = True
        Me.vs_innesto.AppearanceCell.Options.UseTextOptions = True
    End Sub

End Class
