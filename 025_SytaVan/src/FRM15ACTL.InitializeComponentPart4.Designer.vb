Partial Class FRM15ACTL
  Inherits FRM__CHIL

  Private Sub InitializeComponentPart4()
    Me.ec_ump.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_ump.Caption = "UMP"
    Me.ec_ump.Enabled = False
    Me.ec_ump.FieldName = "ec_ump"
    Me.ec_ump.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_ump.Name = "ec_ump"
    Me.ec_ump.OptionsColumn.AllowEdit = False
    Me.ec_ump.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_ump.OptionsColumn.ReadOnly = True
    Me.ec_ump.OptionsFilter.AllowFilter = False
    Me.ec_ump.Visible = True
    Me.ec_ump.VisibleIndex = 5
    '
    'ec_quant
    '
    Me.ec_quant.AppearanceCell.Options.UseBackColor = True
    Me.ec_quant.AppearanceCell.Options.UseTextOptions = True
    Me.ec_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_quant.Caption = "Q.tà"
    Me.ec_quant.Enabled = True
    Me.ec_quant.FieldName = "ec_quant"
    Me.ec_quant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_quant.Name = "ec_quant"
    Me.ec_quant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_quant.OptionsFilter.AllowFilter = False
    Me.ec_quant.Visible = True
    Me.ec_quant.VisibleIndex = 6
    '
    'ec_preziva
    '
    Me.ec_preziva.AppearanceCell.Options.UseBackColor = True
    Me.ec_preziva.AppearanceCell.Options.UseTextOptions = True
    Me.ec_preziva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_preziva.Caption = "Prezzo IVA inc."
    Me.ec_preziva.Enabled = True
    Me.ec_preziva.FieldName = "ec_preziva"
    Me.ec_preziva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_preziva.Name = "ec_preziva"
    Me.ec_preziva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_preziva.OptionsFilter.AllowFilter = False
    '
    'ec_prezvalc
    '
    Me.ec_prezvalc.AppearanceCell.Options.UseBackColor = True
    Me.ec_prezvalc.AppearanceCell.Options.UseTextOptions = True
    Me.ec_prezvalc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_prezvalc.Caption = "Prezzo valuta"
    Me.ec_prezvalc.Enabled = True
    Me.ec_prezvalc.FieldName = "ec_prezvalc"
    Me.ec_prezvalc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_prezvalc.Name = "ec_prezvalc"
    Me.ec_prezvalc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_prezvalc.OptionsFilter.AllowFilter = False
    '
    'ec_prezzo
    '
    Me.ec_prezzo.AppearanceCell.Options.UseBackColor = True
    Me.ec_prezzo.AppearanceCell.Options.UseTextOptions = True
    Me.ec_prezzo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_prezzo.Caption = "Prezzo"
    Me.ec_prezzo.Enabled = True
    Me.ec_prezzo.FieldName = "ec_prezzo"
    Me.ec_prezzo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_prezzo.Name = "ec_prezzo"
    Me.ec_prezzo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_prezzo.OptionsFilter.AllowFilter = False
    Me.ec_prezzo.Visible = True
    Me.ec_prezzo.VisibleIndex = 7
    '
    'ec_scont1
    '
    Me.ec_scont1.AppearanceCell.Options.UseBackColor = True
    Me.ec_scont1.AppearanceCell.Options.UseTextOptions = True
    Me.ec_scont1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_scont1.Caption = "Sconto 1"
    Me.ec_scont1.Enabled = True
    Me.ec_scont1.FieldName = "ec_scont1"
    Me.ec_scont1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_scont1.Name = "ec_scont1"
    Me.ec_scont1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_scont1.OptionsFilter.AllowFilter = False
    Me.ec_scont1.Visible = True
    Me.ec_scont1.VisibleIndex = 8
    '
    'ec_scont2
    '
    Me.ec_scont2.AppearanceCell.Options.UseBackColor = True
    Me.ec_scont2.AppearanceCell.Options.UseTextOptions = True
    Me.ec_scont2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_scont2.Caption = "Sconto 2"
    Me.ec_scont2.Enabled = True
    Me.ec_scont2.FieldName = "ec_scont2"
    Me.ec_scont2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_scont2.Name = "ec_scont2"
    Me.ec_scont2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_scont2.OptionsFilter.AllowFilter = False
    Me.ec_scont2.Visible = True
    Me.ec_scont2.VisibleIndex = 9
    '
    'ec_scont3
    '
    Me.ec_scont3.AppearanceCell.Options.UseBackColor = True
    Me.ec_scont3.AppearanceCell.Options.UseTextOptions = True
    Me.ec_scont3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_scont3.Caption = "Sconto 3"
    Me.ec_scont3.Enabled = True
    Me.ec_scont3.FieldName = "ec_scont3"
    Me.ec_scont3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_scont3.Name = "ec_scont3"
    Me.ec_scont3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_scont3.OptionsFilter.AllowFilter = False
    '
    'ec_scont4
    '
    Me.ec_scont4.AppearanceCell.Options.UseBackColor = True
    Me.ec_scont4.AppearanceCell.Options.UseTextOptions = True
    Me.ec_scont4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_scont4.Caption = "Sconto 4"
    Me.ec_scont4.Enabled = True
    Me.ec_scont4.FieldName = "ec_scont4"
    Me.ec_scont4.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_scont4.Name = "ec_scont4"
    Me.ec_scont4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_scont4.OptionsFilter.AllowFilter = False
    '
    'ec_scont5
    '
    Me.ec_scont5.AppearanceCell.Options.UseBackColor = True
    Me.ec_scont5.AppearanceCell.Options.UseTextOptions = True
    Me.ec_scont5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_scont5.Caption = "Sconto 5"
    Me.ec_scont5.Enabled = True
    Me.ec_scont5.FieldName = "ec_scont5"
    Me.ec_scont5.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_scont5.Name = "ec_scont5"
    Me.ec_scont5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_scont5.OptionsFilter.AllowFilter = False
    '
    'ec_scont6
    '
    Me.ec_scont6.AppearanceCell.Options.UseBackColor = True
    Me.ec_scont6.AppearanceCell.Options.UseTextOptions = True
    Me.ec_scont6.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_scont6.Caption = "Sconto 6"
    Me.ec_scont6.Enabled = True
    Me.ec_scont6.FieldName = "ec_scont6"
    Me.ec_scont6.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_scont6.Name = "ec_scont6"
    Me.ec_scont6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_scont6.OptionsFilter.AllowFilter = False
    '
    'ec_scontp
    '
    Me.ec_scontp.AppearanceCell.Options.UseBackColor = True
    Me.ec_scontp.AppearanceCell.Options.UseTextOptions = True
    Me.ec_scontp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_scontp.Caption = "Sconto Promozione"
    Me.ec_scontp.Enabled = False
    Me.ec_scontp.FieldName = "ec_scontp"
    Me.ec_scontp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_scontp.Name = "ec_scontp"
    Me.ec_scontp.OptionsColumn.AllowEdit = False
    Me.ec_scontp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_scontp.OptionsColumn.ReadOnly = True
    Me.ec_scontp.OptionsFilter.AllowFilter = False
    '
    'ec_causale
    '
    Me.ec_causale.AppearanceCell.Options.UseBackColor = True
    Me.ec_causale.AppearanceCell.Options.UseTextOptions = True
    Me.ec_causale.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_causale.Caption = "Causale"
    Me.ec_causale.Enabled = True
    Me.ec_causale.FieldName = "ec_causale"
    Me.ec_causale.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_causale.Name = "ec_causale"
    Me.ec_causale.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_causale.OptionsFilter.AllowFilter = False
    Me.ec_causale.Visible = True
    Me.ec_causale.VisibleIndex = 10
    '
    'xxo_causale
    '
    Me.xxo_causale.AppearanceCell.Options.UseBackColor = True
    Me.xxo_causale.AppearanceCell.Options.UseTextOptions = True
    Me.xxo_causale.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.xxo_causale.Caption = "Descr. causale"
    Me.xxo_causale.Enabled = False
    Me.xxo_causale.FieldName = "xxo_causale"
    Me.xxo_causale.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.xxo_causale.Name = "xxo_causale"
    Me.xxo_causale.OptionsColumn.AllowEdit = False
    Me.xxo_causale.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.xxo_causale.OptionsColumn.ReadOnly = True
    Me.xxo_causale.OptionsFilter.AllowFilter = False
    Me.xxo_causale.Visible = True
    Me.xxo_causale.VisibleIndex = 11
    '
    'ec_magaz
    '
    Me.ec_magaz.AppearanceCell.Options.UseBackColor = True
    Me.ec_magaz.AppearanceCell.Options.UseTextOptions = True
    Me.ec_magaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_magaz.Caption = "Magazzino"
    Me.ec_magaz.Enabled = True
    Me.ec_magaz.FieldName = "ec_magaz"
    Me.ec_magaz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_magaz.Name = "ec_magaz"
    Me.ec_magaz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_magaz.OptionsFilter.AllowFilter = False
    Me.ec_magaz.Visible = True
    Me.ec_magaz.VisibleIndex = 12
    '
    'xxo_magaz
    '
    Me.xxo_magaz.AppearanceCell.Options.UseBackColor = True
    Me.xxo_magaz.AppearanceCell.Options.UseTextOptions = True
    Me.xxo_magaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.xxo_magaz.Caption = "Descr. magazzino"
    Me.xxo_magaz.Enabled = False
    Me.xxo_magaz.FieldName = "xxo_magaz"
    Me.xxo_magaz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.xxo_magaz.Name = "xxo_magaz"
    Me.xxo_magaz.OptionsColumn.AllowEdit = False
    Me.xxo_magaz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.xxo_magaz.OptionsColumn.ReadOnly = True
    Me.xxo_magaz.OptionsFilter.AllowFilter = False
    Me.xxo_magaz.Visible = True
    Me.xxo_magaz.VisibleIndex = 13
    '
    'ec_codagen
    '
    Me.ec_codagen.AppearanceCell.Options.UseBackColor = True
    Me.ec_codagen.AppearanceCell.Options.UseTextOptions = True
    Me.ec_codagen.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_codagen.Caption = "Cod. Agente 1"
    Me.ec_codagen.Enabled = True
    Me.ec_codagen.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_codagen.Name = "ec_codagen"
    '
    'xxo_desagen
    '
    Me.xxo_desagen.AppearanceCell.Options.UseBackColor = True
    Me.xxo_desagen.AppearanceCell.Options.UseTextOptions = True
    Me.xxo_desagen.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.xxo_desagen.Caption = "Des. Agente 1"
    Me.xxo_desagen.Enabled = False
    Me.xxo_desagen.FieldName = "xxo_desagen"
    Me.xxo_desagen.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.xxo_desagen.Name = "xxo_desagen"
    Me.xxo_desagen.OptionsColumn.AllowEdit = False
    Me.xxo_desagen.OptionsColumn.ReadOnly = True
    '
    'ec_flprov1val
    '
    Me.ec_flprov1val.AppearanceCell.Options.UseBackColor = True
    Me.ec_flprov1val.AppearanceCell.Options.UseTextOptions = True
    Me.ec_flprov1val.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_flprov1val.Caption = "Provv. 1 Valore/Perc."
    Me.ec_flprov1val.Enabled = True
    Me.ec_flprov1val.FieldName = "ec_flprov1val"
    Me.ec_flprov1val.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_flprov1val.Name = "ec_flprov1val"
    '
    'ec_provv
    '
    Me.ec_provv.AppearanceCell.Options.UseBackColor = True
    Me.ec_provv.AppearanceCell.Options.UseTextOptions = True
    Me.ec_provv.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_provv.Caption = "Provv. 1"
    Me.ec_provv.Enabled = True
    Me.ec_provv.FieldName = "ec_provv"
    Me.ec_provv.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_provv.Name = "ec_provv"
    Me.ec_provv.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_provv.OptionsFilter.AllowFilter = False
    '
    'ec_vprovv
    '
    Me.ec_vprovv.AppearanceCell.Options.UseBackColor = True
    Me.ec_vprovv.AppearanceCell.Options.UseTextOptions = True
    Me.ec_vprovv.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_vprovv.Caption = "Importo provv. 1"
    Me.ec_vprovv.Enabled = False
    Me.ec_vprovv.FieldName = "ec_vprovv"
    Me.ec_vprovv.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_vprovv.Name = "ec_vprovv"
    Me.ec_vprovv.OptionsColumn.AllowEdit = False
    Me.ec_vprovv.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_vprovv.OptionsColumn.ReadOnly = True
    Me.ec_vprovv.OptionsFilter.AllowFilter = False
    '
    'ec_codagen2
    '
    Me.ec_codagen2.AppearanceCell.Options.UseBackColor = True
    Me.ec_codagen2.AppearanceCell.Options.UseTextOptions = True
    Me.ec_codagen2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_codagen2.Caption = "Cod. Agente 2"
    Me.ec_codagen2.Enabled = True
    Me.ec_codagen2.FieldName = "ec_codagen2"
    Me.ec_codagen2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_codagen2.Name = "ec_codagen2"
    '
    'xxo_desagen2
    '
    Me.xxo_desagen2.AppearanceCell.Options.UseBackColor = True
    Me.xxo_desagen2.AppearanceCell.Options.UseTextOptions = True
    Me.xxo_desagen2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.xxo_desagen2.Caption = "Des. Agente 2"
    Me.xxo_desagen2.Enabled = False
    Me.xxo_desagen2.FieldName = "xxo_desagen2"
    Me.xxo_desagen2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.xxo_desagen2.Name = "xxo_desagen2"
    Me.xxo_desagen2.OptionsColumn.AllowEdit = False
    Me.xxo_desagen2.OptionsColumn.ReadOnly = True
    '
    'ec_flprov2val
    '
    Me.ec_flprov2val.AppearanceCell.Options.UseBackColor = True
    Me.ec_flprov2val.AppearanceCell.Options.UseTextOptions = True
    Me.ec_flprov2val.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_flprov2val.Caption = "Provv. 2 Valore/Perc."
    Me.ec_flprov2val.Enabled = True
    Me.ec_flprov2val.FieldName = "ec_flprov2val"
    Me.ec_flprov2val.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_flprov2val.Name = "ec_flprov2val"
    '
    'ec_provv2
    '
    Me.ec_provv2.AppearanceCell.Options.UseBackColor = True
    Me.ec_provv2.AppearanceCell.Options.UseTextOptions = True
    Me.ec_provv2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_provv2.Caption = "Provv. 2"
    Me.ec_provv2.Enabled = True
    Me.ec_provv2.FieldName = "ec_provv2"
    Me.ec_provv2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_provv2.Name = "ec_provv2"
    Me.ec_provv2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_provv2.OptionsFilter.AllowFilter = False
    '
    'ec_vprovv2
    '
    Me.ec_vprovv2.AppearanceCell.Options.UseBackColor = True
    Me.ec_vprovv2.AppearanceCell.Options.UseTextOptions = True
    Me.ec_vprovv2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_vprovv2.Caption = "Importo provv. 2"
    Me.ec_vprovv2.Enabled = False
    Me.ec_vprovv2.FieldName = "ec_vprovv2"
    Me.ec_vprovv2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_vprovv2.Name = "ec_vprovv2"
    Me.ec_vprovv2.OptionsColumn.AllowEdit = False
    Me.ec_vprovv2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_vprovv2.OptionsColumn.ReadOnly = True
    Me.ec_vprovv2.OptionsFilter.AllowFilter = False
    '
    'ec_codagen3
    '
    Me.ec_codagen3.AppearanceCell.Options.UseBackColor = True
    Me.ec_codagen3.AppearanceCell.Options.UseTextOptions = True
    Me.ec_codagen3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_codagen3.Caption = "Cod. Agente 3"
    Me.ec_codagen3.Enabled = True
    Me.ec_codagen3.FieldName = "ec_codagen3"
    Me.ec_codagen3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_codagen3.Name = "ec_codagen3"
    '
    'xxo_desagen3
    '
    Me.xxo_desagen3.AppearanceCell.Options.UseBackColor = True
    Me.xxo_desagen3.AppearanceCell.Options.UseTextOptions = True
    Me.xxo_desagen3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.xxo_desagen3.Caption = "Des. Agente 3"
    Me.xxo_desagen3.Enabled = False
    Me.xxo_desagen3.FieldName = "xxo_desagen3"
    Me.xxo_desagen3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.xxo_desagen3.Name = "xxo_desagen3"
    Me.xxo_desagen3.OptionsColumn.AllowEdit = False
    Me.xxo_desagen3.OptionsColumn.ReadOnly = True
    '
    'ec_flprov3val
    '
    Me.ec_flprov3val.AppearanceCell.Options.UseBackColor = True
    Me.ec_flprov3val.AppearanceCell.Options.UseTextOptions = True
    Me.ec_flprov3val.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_flprov3val.Caption = "Provv. 3 Valore/Perc."
    Me.ec_flprov3val.Enabled = True
    Me.ec_flprov3val.FieldName = "ec_flprov3val"
    Me.ec_flprov3val.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_flprov3val.Name = "ec_flprov3val"
    '
    'ec_provv3
    '
    Me.ec_provv3.AppearanceCell.Options.UseBackColor = True
    Me.ec_provv3.AppearanceCell.Options.UseTextOptions = True
    Me.ec_provv3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_provv3.Caption = "Provv. 3"
    Me.ec_provv3.Enabled = True
    Me.ec_provv3.FieldName = "ec_provv3"
    Me.ec_provv3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_provv3.Name = "ec_provv3"
    Me.ec_provv3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_provv3.OptionsFilter.AllowFilter = False
    '
    'ec_vprovv3
    '
    Me.ec_vprovv3.AppearanceCell.Options.UseBackColor = True
    Me.ec_vprovv3.AppearanceCell.Options.UseTextOptions = True
    Me.ec_vprovv3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_vprovv3.Caption = "Importo provv. 3"
    Me.ec_vprovv3.Enabled = False
    Me.ec_vprovv3.FieldName = "ec_vprovv3"
    Me.ec_vprovv3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_vprovv3.Name = "ec_vprovv3"
    Me.ec_vprovv3.OptionsColumn.AllowEdit = False
    Me.ec_vprovv3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_vprovv3.OptionsColumn.ReadOnly = True
    Me.ec_vprovv3.OptionsFilter.AllowFilter = False
    '
    'ec_codagen4
    '
    Me.ec_codagen4.AppearanceCell.Options.UseBackColor = True
    Me.ec_codagen4.AppearanceCell.Options.UseTextOptions = True
    Me.ec_codagen4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_codagen4.Caption = "Cod. Agente 4"
    Me.ec_codagen4.Enabled = True
    Me.ec_codagen4.FieldName = "ec_codagen4"
    Me.ec_codagen4.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_codagen4.Name = "ec_codagen4"
    '
    'xxo_desagen4
    '
    Me.xxo_desagen4.AppearanceCell.Options.UseBackColor = True
    Me.xxo_desagen4.AppearanceCell.Options.UseTextOptions = True
    Me.xxo_desagen4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.xxo_desagen4.Caption = "Des. Agente 4"
    Me.xxo_desagen4.Enabled = False
    Me.xxo_desagen4.FieldName = "xxo_desagen4"
    Me.xxo_desagen4.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.xxo_desagen4.Name = "xxo_desagen4"
    Me.xxo_desagen4.OptionsColumn.AllowEdit = False
    Me.xxo_desagen4.OptionsColumn.ReadOnly = True
    '
    'ec_flprov4val
    '
    Me.ec_flprov4val.AppearanceCell.Options.UseBackColor = True
    Me.ec_flprov4val.AppearanceCell.Options.UseTextOptions = True
    Me.ec_flprov4val.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_flprov4val.Caption = "Provv. 4 Valore/Perc."
    Me.ec_flprov4val.Enabled = True
    Me.ec_flprov4val.FieldName = "ec_flprov4val"
    Me.ec_flprov4val.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_flprov4val.Name = "ec_flprov4val"
    '
    'ec_provv4
    '
    Me.ec_provv4.AppearanceCell.Options.UseBackColor = True
    Me.ec_provv4.AppearanceCell.Options.UseTextOptions = True
    Me.ec_provv4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_provv4.Caption = "Provv. 4"
    Me.ec_provv4.Enabled = True
    Me.ec_provv4.FieldName = "ec_provv4"
    Me.ec_provv4.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_provv4.Name = "ec_provv4"
    Me.ec_provv4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_provv4.OptionsFilter.AllowFilter = False
    '
    'ec_vprovv4
    '
    Me.ec_vprovv4.AppearanceCell.Options.UseBackColor = True
    Me.ec_vprovv4.AppearanceCell.Options.UseTextOptions = True
    Me.ec_vprovv4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_vprovv4.Caption = "Importo provv. 4"
    Me.ec_vprovv4.Enabled = False
    Me.ec_vprovv4.FieldName = "ec_vprovv4"
    Me.ec_vprovv4.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_vprovv4.Name = "ec_vprovv4"
    Me.ec_vprovv4.OptionsColumn.AllowEdit = False
    Me.ec_vprovv4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_vprovv4.OptionsColumn.ReadOnly = True
    Me.ec_vprovv4.OptionsFilter.AllowFilter = False
    '
    'ec_codagen5
    '
    Me.ec_codagen5.AppearanceCell.Options.UseBackColor = True
    Me.ec_codagen5.AppearanceCell.Options.UseTextOptions = True
    Me.ec_codagen5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_codagen5.Caption = "Cod. Agente 5"
    Me.ec_codagen5.Enabled = True
    Me.ec_codagen5.FieldName = "ec_codagen5"
    Me.ec_codagen5.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_codagen5.Name = "ec_codagen5"
    '
    'xxo_desagen5
    '
    Me.xxo_desagen5.AppearanceCell.Options.UseBackColor = True
    Me.xxo_desagen5.AppearanceCell.Options.UseTextOptions = True
    Me.xxo_desagen5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.xxo_desagen5.Caption = "Des. Agente 5"
    Me.xxo_desagen5.Enabled = False
    Me.xxo_desagen5.FieldName = "xxo_desagen5"
    Me.xxo_desagen5.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.xxo_desagen5.Name = "xxo_desagen5"
    Me.xxo_desagen5.OptionsColumn.AllowEdit = False
    Me.xxo_desagen5.OptionsColumn.ReadOnly = True
    '
    'ec_flprov5val
    '
    Me.ec_flprov5val.AppearanceCell.Options.UseBackColor = True
    Me.ec_flprov5val.AppearanceCell.Options.UseTextOptions = True
    Me.ec_flprov5val.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_flprov5val.Caption = "Provv. 5 Valore/Perc."
    Me.ec_flprov5val.Enabled = True
    Me.ec_flprov5val.FieldName = "ec_flprov5val"
    Me.ec_flprov5val.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_flprov5val.Name = "ec_flprov5val"
    '
    'ec_provv5
    '
    Me.ec_provv5.AppearanceCell.Options.UseBackColor = True
    Me.ec_provv5.AppearanceCell.Options.UseTextOptions = True
    Me.ec_provv5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_provv5.Caption = "Provv. 5"
    Me.ec_provv5.Enabled = True
    Me.ec_provv5.FieldName = "ec_provv5"
    Me.ec_provv5.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_provv5.Name = "ec_provv5"
    Me.ec_provv5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_provv5.OptionsFilter.AllowFilter = False
    '
    'ec_vprovv5
    '
    Me.ec_vprovv5.AppearanceCell.Options.UseBackColor = True
    Me.ec_vprovv5.AppearanceCell.Options.UseTextOptions = True
    Me.ec_vprovv5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_vprovv5.Caption = "Importo provv. 5"
    Me.ec_vprovv5.Enabled = False
    Me.ec_vprovv5.FieldName = "ec_vprovv5"
    Me.ec_vprovv5.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_vprovv5.Name = "ec_vprovv5"
    Me.ec_vprovv5.OptionsColumn.AllowEdit = False
    Me.ec_vprovv5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_vprovv5.OptionsColumn.ReadOnly = True
    Me.ec_vprovv5.OptionsFilter.AllowFilter = False
    '
    'ec_controp
    '
    Me.ec_controp.AppearanceCell.Options.UseBackColor = True
    Me.ec_controp.AppearanceCell.Options.UseTextOptions = True
    Me.ec_controp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_controp.Caption = "Controp."
    Me.ec_controp.Enabled = True
    Me.ec_controp.FieldName = "ec_controp"
    Me.ec_controp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_controp.Name = "ec_controp"
    Me.ec_controp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_controp.OptionsFilter.AllowFilter = False
    Me.ec_controp.Visible = True
    Me.ec_controp.VisibleIndex = 14
    '
    'xxo_controp
    '
    Me.xxo_controp.AppearanceCell.Options.UseBackColor = True
    Me.xxo_controp.AppearanceCell.Options.UseTextOptions = True
    Me.xxo_controp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.xxo_controp.Caption = "Descr. controp."
    Me.xxo_controp.Enabled = False
    Me.xxo_controp.FieldName = "xxo_controp"
    Me.xxo_controp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.xxo_controp.Name = "xxo_controp"
    Me.xxo_controp.OptionsColumn.AllowEdit = False
    Me.xxo_controp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.xxo_controp.OptionsColumn.ReadOnly = True
    Me.xxo_controp.OptionsFilter.AllowFilter = False
    Me.xxo_controp.Visible = True
    Me.xxo_controp.VisibleIndex = 15
    '
    'ec_codiva
    '
    Me.ec_codiva.AppearanceCell.Options.UseBackColor = True
    Me.ec_codiva.AppearanceCell.Options.UseTextOptions = True
    Me.ec_codiva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_codiva.Caption = "Cod. IVA"
    Me.ec_codiva.Enabled = True
    Me.ec_codiva.FieldName = "ec_codiva"
    Me.ec_codiva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_codiva.Name = "ec_codiva"
    Me.ec_codiva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_codiva.OptionsFilter.AllowFilter = False
    Me.ec_codiva.Visible = True
    Me.ec_codiva.VisibleIndex = 16
    '
    'xxo_codiva
    '
    Me.xxo_codiva.AppearanceCell.Options.UseBackColor = True
    Me.xxo_codiva.AppearanceCell.Options.UseTextOptions = True
    Me.xxo_codiva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.xxo_codiva.Caption = "Descr. IVA"
    Me.xxo_codiva.Enabled = False
    Me.xxo_codiva.FieldName = "xxo_codiva"
    Me.xxo_codiva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.xxo_codiva.Name = "xxo_codiva"
    Me.xxo_codiva.OptionsColumn.AllowEdit = False
    Me.xxo_codiva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.xxo_codiva.OptionsColumn.ReadOnly = True
    Me.xxo_codiva.OptionsFilter.AllowFilter = False
    Me.xxo_codiva.Visible = True
    Me.xxo_codiva.VisibleIndex = 17
    '
    'ec_stasino
    '
    Me.ec_stasino.AppearanceCell.Options.UseBackColor = True
    Me.ec_stasino.AppearanceCell.Options.UseTextOptions = True
    Me.ec_stasino.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_stasino.Caption = "Stampa riga"
    Me.ec_stasino.Enabled = True
    Me.ec_stasino.FieldName = "ec_stasino"
    Me.ec_stasino.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_stasino.Name = "ec_stasino"
    Me.ec_stasino.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_stasino.OptionsFilter.AllowFilter = False
    Me.ec_stasino.Visible = True
    Me.ec_stasino.VisibleIndex = 18
    '
    'ec_codcfam
    '
    Me.ec_codcfam.AppearanceCell.Options.UseBackColor = True
    Me.ec_codcfam.AppearanceCell.Options.UseTextOptions = True
    Me.ec_codcfam.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.ec_codcfam.Caption = "Linea/Fam."
    Me.ec_codcfam.Enabled = True
    Me.ec_codcfam.FieldName = "ec_codcfam"
    Me.ec_codcfam.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.ec_codcfam.Name = "ec_codcfam"
    Me.ec_codcfam.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.ec_codcfam.OptionsFilter.AllowFilter = False
    Me.ec_codcfam.Visible = True
    Me.ec_codcfam.VisibleIndex = 19
    '
    'xxo_codcfam
    '
    Me.xxo_codcfam.AppearanceCell.Options.UseBackColor = True
    Me.xxo_codcfam.AppearanceCell.Options.UseTextOptions = True
    Me.xxo_codcfam.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.xxo_codcfam.Caption = "Descr. linea/fam"
    Me.xxo_codcfam.Enabled = False
    Me.xxo_codcfam.FieldName = "xxo_codcfam"
    Me.xxo_codcfam.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
    Me.xxo_codcfam.Name = "xxo_codcfam"
    Me.xxo_codcfam.OptionsColumn.AllowEdit = False
    Me.xxo_codcfam.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.xxo_codcfam.OptionsColumn.ReadOnly = True
    Me.xxo_codcfam.OptionsFilter.AllowFilter = False
    Me.xxo_codcfam.Visible = True
    Me.xxo_codcfam.VisibleIndex = 20
    '
    'ec_commeca
    '
    Me.ec_commeca.AppearanceCell.Options.UseBackColor = True
  End Sub

End Class
