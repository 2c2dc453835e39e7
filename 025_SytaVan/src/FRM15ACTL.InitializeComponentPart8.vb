Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports System.Drawing
Imports DevExpress.XtraEditors

Partial Public Class FRM15ACTL
    Inherits FRM__CHIL

    Private Sub InitializeComponentPart8()
        '
        'ec_prov1percdiff
        '
        Me.ec_prov1percdiff.OptionsColumn.AllowEdit = False
        Me.ec_prov1percdiff.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.ec_prov1percdiff.OptionsColumn.ReadOnly = True
        Me.ec_prov1percdiff.OptionsFilter.AllowFilter = False
        '
        'ec_prov1valdiff
        '
        Me.ec_prov1valdiff.AppearanceCell.Options.UseBackColor = True
        Me.ec_prov1valdiff.AppearanceCell.Options.UseTextOptions = True
        Me.ec_prov1valdiff.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_prov1valdiff.Caption = "Rip. provv. a valore differita (agente 1)"
        Me.ec_prov1valdiff.Enabled = False
        Me.ec_prov1valdiff.FieldName = "ec_prov1valdiff"
        Me.ec_prov1valdiff.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_prov1valdiff.Name = "ec_prov1valdiff"
        Me.ec_prov1valdiff.OptionsColumn.AllowEdit = False
        Me.ec_prov1valdiff.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.ec_prov1valdiff.OptionsColumn.ReadOnly = True
        Me.ec_prov1valdiff.OptionsFilter.AllowFilter = False
        '
        'ec_prov2percdiff
        '
        Me.ec_prov2percdiff.AppearanceCell.Options.UseBackColor = True
        Me.ec_prov2percdiff.AppearanceCell.Options.UseTextOptions = True
        Me.ec_prov2percdiff.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_prov2percdiff.Caption = "Valore provv. % differita (agente 2)"
        Me.ec_prov2percdiff.Enabled = False
        Me.ec_prov2percdiff.FieldName = "ec_prov2percdiff"
        Me.ec_prov2percdiff.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_prov2percdiff.Name = "ec_prov2percdiff"
        Me.ec_prov2percdiff.OptionsColumn.AllowEdit = False
        Me.ec_prov2percdiff.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.ec_prov2percdiff.OptionsColumn.ReadOnly = True
        Me.ec_prov2percdiff.OptionsFilter.AllowFilter = False
        '
        'ec_prov2valdiff
        '
        Me.ec_prov2valdiff.AppearanceCell.Options.UseBackColor = True
        Me.ec_prov2valdiff.AppearanceCell.Options.UseTextOptions = True
        Me.ec_prov2valdiff.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_prov2valdiff.Caption = "Rip. provv. a valore differita (agente 2)"
        Me.ec_prov2valdiff.Enabled = False
        Me.ec_prov2valdiff.FieldName = "ec_prov2valdiff"
        Me.ec_prov2valdiff.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_prov2valdiff.Name = "ec_prov2valdiff"
        Me.ec_prov2valdiff.OptionsColumn.AllowEdit = False
        Me.ec_prov2valdiff.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.ec_prov2valdiff.OptionsColumn.ReadOnly = True
        Me.ec_prov2valdiff.OptionsFilter.AllowFilter = False
        '
        'ec_prov3percdiff
        '
        Me.ec_prov3percdiff.AppearanceCell.Options.UseBackColor = True
        Me.ec_prov3percdiff.AppearanceCell.Options.UseTextOptions = True
        Me.ec_prov3percdiff.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_prov3percdiff.Caption = "Valore provv. % differita (agente 3)"
        Me.ec_prov3percdiff.Enabled = False
        Me.ec_prov3percdiff.FieldName = "ec_prov3percdiff"
        Me.ec_prov3percdiff.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_prov3percdiff.Name = "ec_prov3percdiff"
        Me.ec_prov3percdiff.OptionsColumn.AllowEdit = False
        Me.ec_prov3percdiff.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.ec_prov3percdiff.OptionsColumn.ReadOnly = True
        Me.ec_prov3percdiff.OptionsFilter.AllowFilter = False
        '
        'ec_prov3valdiff
        '
        Me.ec_prov3valdiff.AppearanceCell.Options.UseBackColor = True
        Me.ec_prov3valdiff.AppearanceCell.Options.UseTextOptions = True
        Me.ec_prov3valdiff.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_prov3valdiff.Caption = "Rip. provv. a valore differita (agente 3)"
        Me.ec_prov3valdiff.Enabled = False
        Me.ec_prov3valdiff.FieldName = "ec_prov3valdiff"
        Me.ec_prov3valdiff.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_prov3valdiff.Name = "ec_prov3valdiff"
        Me.ec_prov3valdiff.OptionsColumn.AllowEdit = False
        Me.ec_prov3valdiff.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.ec_prov3valdiff.OptionsColumn.ReadOnly = True
        Me.ec_prov3valdiff.OptionsFilter.AllowFilter = False
        '
        'ec_prov4percdiff
        '
        Me.ec_prov4percdiff.AppearanceCell.Options.UseBackColor = True
        Me.ec_prov4percdiff.AppearanceCell.Options.UseTextOptions = True
        Me.ec_prov4percdiff.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_prov4percdiff.Caption = "Valore provv. % differita (agente 4)"
        Me.ec_prov4percdiff.Enabled = False
        Me.ec_prov4percdiff.FieldName = "ec_prov4percdiff"
        Me.ec_prov4percdiff.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_prov4percdiff.Name = "ec_prov4percdiff"
        Me.ec_prov4percdiff.OptionsColumn.AllowEdit = False
        Me.ec_prov4percdiff.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.ec_prov4percdiff.OptionsColumn.ReadOnly = True
        Me.ec_prov4percdiff.OptionsFilter.AllowFilter = False
        '
        'ec_prov4valdiff
        '
        Me.ec_prov4valdiff.AppearanceCell.Options.UseBackColor = True
        Me.ec_prov4valdiff.AppearanceCell.Options.UseTextOptions = True
        Me.ec_prov4valdiff.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_prov4valdiff.Caption = "Rip. provv. a valore differita (agente 4)"
        Me.ec_prov4valdiff.Enabled = False
        Me.ec_prov4valdiff.FieldName = "ec_prov4valdiff"
        Me.ec_prov4valdiff.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_prov4valdiff.Name = "ec_prov4valdiff"
        Me.ec_prov4valdiff.OptionsColumn.AllowEdit = False
        Me.ec_prov4valdiff.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.ec_prov4valdiff.OptionsColumn.ReadOnly = True
        Me.ec_prov4valdiff.OptionsFilter.AllowFilter = False
        '
        'ec_prov5percdiff
        '
        Me.ec_prov5percdiff.AppearanceCell.Options.UseBackColor = True
        Me.ec_prov5percdiff.AppearanceCell.Options.UseTextOptions = True
        Me.ec_prov5percdiff.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_prov5percdiff.Caption = "Valore provv. % differita (agente 5)"
        Me.ec_prov5percdiff.Enabled = False
        Me.ec_prov5percdiff.FieldName = "ec_prov5percdiff"
        Me.ec_prov5percdiff.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_prov5percdiff.Name = "ec_prov5percdiff"
        Me.ec_prov5percdiff.OptionsColumn.AllowEdit = False
        Me.ec_prov5percdiff.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.ec_prov5percdiff.OptionsColumn.ReadOnly = True
        Me.ec_prov5percdiff.OptionsFilter.AllowFilter = False
        '
        'ec_prov5valdiff
        '
        Me.ec_prov5valdiff.AppearanceCell.Options.UseBackColor = True
        Me.ec_prov5valdiff.AppearanceCell.Options.UseTextOptions = True
        Me.ec_prov5valdiff.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_prov5valdiff.Caption = "Rip. provv. a valore differita (agente 5)"
        Me.ec_prov5valdiff.Enabled = False
        Me.ec_prov5valdiff.FieldName = "ec_prov5valdiff"
        Me.ec_prov5valdiff.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_prov5valdiff.Name = "ec_prov5valdiff"
        Me.ec_prov5valdiff.OptionsColumn.AllowEdit = False
        Me.ec_prov5valdiff.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.ec_prov5valdiff.OptionsColumn.ReadOnly = True
        Me.ec_prov5valdiff.OptionsFilter.AllowFilter = False
        '
        'xxo_valoreiva
        '
        Me.xxo_valoreiva.AppearanceCell.Options.UseBackColor = True
        Me.xxo_valoreiva.AppearanceCell.Options.UseTextOptions = True
        Me.xxo_valoreiva.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.xxo_valoreiva.Caption = "Valore Ivato"
        Me.xxo_valoreiva.Enabled = True
        Me.xxo_valoreiva.FieldName = "xxo_valoreiva"
        Me.xxo_valoreiva.FilterMode = ColumnFilterMode.DisplayText
        Me.xxo_valoreiva.Name = "xxo_valoreiva"
        Me.xxo_valoreiva.Visible = True
        Me.xxo_valoreiva.VisibleIndex = 41
        '
        'xxo_percricarico
        '
        Me.xxo_percricarico.AppearanceCell.Options.UseBackColor = True
        Me.xxo_percricarico.AppearanceCell.Options.UseTextOptions = True
        Me.xxo_percricarico.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.xxo_percricarico.Caption = "% Ricarico"
        Me.xxo_percricarico.Enabled = False
        Me.xxo_percricarico.FieldName = "xxo_percricarico"
        Me.xxo_percricarico.FilterMode = ColumnFilterMode.DisplayText
        Me.xxo_percricarico.Name = "xxo_percricarico"
        Me.xxo_percricarico.OptionsColumn.AllowEdit = False
        Me.xxo_percricarico.OptionsColumn.ReadOnly = True
        '
        'xxo_percmargine
        '
        Me.xxo_percmargine.AppearanceCell.Options.UseBackColor = True
        Me.xxo_percmargine.AppearanceCell.Options.UseTextOptions = True
        Me.xxo_percmargine.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.xxo_percmargine.Caption = "% Margine"
        Me.xxo_percmargine.Enabled = False
        Me.xxo_percmargine.FieldName = "xxo_percmargine"
        Me.xxo_percmargine.FilterMode = ColumnFilterMode.DisplayText
        Me.xxo_percmargine.Name = "xxo_percmargine"
        Me.xxo_percmargine.OptionsColumn.AllowEdit = False
        Me.xxo_percmargine.OptionsColumn.ReadOnly = True
        '
        'xxo_marginevalore
        '
        Me.xxo_marginevalore.AppearanceCell.Options.UseBackColor = True
        Me.xxo_marginevalore.AppearanceCell.Options.UseTextOptions = True
        Me.xxo_marginevalore.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.xxo_marginevalore.Caption = "Margine valore"
        Me.xxo_marginevalore.Enabled = False
        Me.xxo_marginevalore.FieldName = "xxo_marginevalore"
        Me.xxo_marginevalore.FilterMode = ColumnFilterMode.DisplayText
        Me.xxo_marginevalore.Name = "xxo_marginevalore"
        Me.xxo_marginevalore.OptionsColumn.AllowEdit = False
        Me.xxo_marginevalore.OptionsColumn.ReadOnly = True
        '
        'ec_commeca2
        '
        Me.ec_commeca2.AppearanceCell.Options.UseBackColor = True
        Me.ec_commeca2.AppearanceCell.Options.UseTextOptions = True
        Me.ec_commeca2.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_commeca2.Caption = "Comm. C.A. 2"
        Me.ec_commeca2.Enabled = True
        Me.ec_commeca2.FieldName = "ec_commeca2"
        Me.ec_commeca2.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_commeca2.Name = "ec_commeca2"
        Me.ec_commeca2.Visible = True
        Me.ec_commeca2.VisibleIndex = 42
        '
        'xxo_commeca2
        '
        Me.xxo_commeca2.AppearanceCell.Options.UseBackColor = True
        Me.xxo_commeca2.AppearanceCell.Options.UseTextOptions = True
        Me.xxo_commeca2.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.xxo_commeca2.Caption = "Descr. commessa 2"
        Me.xxo_commeca2.Enabled = False
        Me.xxo_commeca2.FieldName = "xxo_commeca2"
        Me.xxo_commeca2.FilterMode = ColumnFilterMode.DisplayText
        Me.xxo_commeca2.Name = "xxo_commeca2"
        Me.xxo_commeca2.OptionsColumn.AllowEdit = False
        Me.xxo_commeca2.OptionsColumn.ReadOnly = True
        '
        'ec_subcommeca2
        '
        Me.ec_subcommeca2.AppearanceCell.Options.UseBackColor = True
        Me.ec_subcommeca2.AppearanceCell.Options.UseTextOptions = True
        Me.ec_subcommeca2.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_subcommeca2.Caption = "Sub C. 2"
        Me.ec_subcommeca2.Enabled = True
        Me.ec_subcommeca2.FieldName = "ec_subcommeca2"
        Me.ec_subcommeca2.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_subcommeca2.Name = "ec_subcommeca2"
        Me.ec_subcommeca2.Visible = True
        Me.ec_subcommeca2.VisibleIndex = 43
        '
        'ec_ubicaz2
        '
        Me.ec_ubicaz2.AppearanceCell.Options.UseBackColor = True
        Me.ec_ubicaz2.AppearanceCell.Options.UseTextOptions = True
        Me.ec_ubicaz2.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_ubicaz2.Caption = "Ubicazione 2"
        Me.ec_ubicaz2.Enabled = True
        Me.ec_ubicaz2.FieldName = "ec_ubicaz2"
        Me.ec_ubicaz2.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_ubicaz2.Name = "ec_ubicaz2"
        Me.ec_ubicaz2.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.ec_ubicaz2.OptionsFilter.AllowFilter = False
        '
        'ec_disbas
        '
        Me.ec_disbas.AppearanceCell.Options.UseBackColor = True
        Me.ec_disbas.AppearanceCell.Options.UseTextOptions = True
        Me.ec_disbas.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_disbas.Caption = "Distinta Base"
        Me.ec_disbas.Enabled = False
        Me.ec_disbas.FieldName = "ec_disbas"
        Me.ec_disbas.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_disbas.Name = "ec_disbas"
        Me.ec_disbas.OptionsColumn.AllowEdit = False
        Me.ec_disbas.OptionsColumn.ReadOnly = True
        Me.ec_disbas.Visible = True
        Me.ec_disbas.VisibleIndex = 45
        '
        'ec_disbasvers
        '
        Me.ec_disbasvers.AppearanceCell.Options.UseBackColor = True
        Me.ec_disbasvers.AppearanceCell.Options.UseTextOptions = True
        Me.ec_disbasvers.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_disbasvers.Caption = "Versione Distinta Base"
        Me.ec_disbasvers.Enabled = True
        Me.ec_disbasvers.FieldName = "ec_disbasvers"
        Me.ec_disbasvers.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_disbasvers.Name = "ec_disbasvers"
        Me.ec_disbasvers.Visible = True
        Me.ec_disbasvers.VisibleIndex = 46
        '
        'ec_ciclo
        '
        Me.ec_ciclo.AppearanceCell.Options.UseBackColor = True
        Me.ec_ciclo.AppearanceCell.Options.UseTextOptions = True
        Me.ec_ciclo.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_ciclo.Caption = "Ciclo"
        Me.ec_ciclo.Enabled = True
        Me.ec_ciclo.FieldName = "ec_ciclo"
        Me.ec_ciclo.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_ciclo.Name = "ec_ciclo"
        Me.ec_ciclo.Visible = True
        Me.ec_ciclo.VisibleIndex = 47
        '
        'ec_ciclovers
        '
        Me.ec_ciclovers.AppearanceCell.Options.UseBackColor = True
        Me.ec_ciclovers.AppearanceCell.Options.UseTextOptions = True
        Me.ec_ciclovers.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_ciclovers.Caption = "Versione Ciclo"
        Me.ec_ciclovers.Enabled = True
        Me.ec_ciclovers.FieldName = "ec_ciclovers"
        Me.ec_ciclovers.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_ciclovers.Name = "ec_ciclovers"
        Me.ec_ciclovers.Visible = True
        Me.ec_ciclovers.VisibleIndex = 48
        '
        'ec_revdis
        '
        Me.ec_revdis.AppearanceCell.Options.UseBackColor = True
        Me.ec_revdis.AppearanceCell.Options.UseTextOptions = True
        Me.ec_revdis.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_revdis.Caption = "Revisione disegno"
        Me.ec_revdis.Enabled = True
        Me.ec_revdis.FieldName = "ec_revdis"
        Me.ec_revdis.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_revdis.Name = "ec_revdis"
        '
        'xxo_prznet
        '
        Me.xxo_prznet.AppearanceCell.Options.UseBackColor = True
        Me.xxo_prznet.AppearanceCell.Options.UseTextOptions = True
        Me.xxo_prznet.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.xxo_prznet.Caption = "Prezzo netto"
        Me.xxo_prznet.Enabled = False
        Me.xxo_prznet.FieldName = "xxo_prznet"
        Me.xxo_prznet.FilterMode = ColumnFilterMode.DisplayText
        Me.xxo_prznet.Name = "xxo_prznet"
        Me.xxo_prznet.OptionsColumn.AllowEdit = False
        Me.xxo_prznet.OptionsColumn.ReadOnly = True
        Me.xxo_prznet.Visible = True
        Me.xxo_prznet.VisibleIndex = 44
        '
        'xxo_valorelav
        '
        Me.xxo_valorelav.AppearanceCell.Options.UseBackColor = True
        Me.xxo_valorelav.AppearanceCell.Options.UseTextOptions = True
        Me.xxo_valorelav.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.xxo_valorelav.Caption = "Valore lavorazione"
        Me.xxo_valorelav.Enabled = False
        Me.xxo_valorelav.FieldName = "xxo_valorelav"
        Me.xxo_valorelav.FilterMode = ColumnFilterMode.DisplayText
        Me.xxo_valorelav.Name = "xxo_valorelav"
        Me.xxo_valorelav.OptionsColumn.AllowEdit = False
        Me.xxo_valorelav.OptionsColumn.ReadOnly = True
        '
        'ec_mgainvia
        '
        Me.ec_mgainvia.AppearanceCell.Options.UseBackColor = True
        Me.ec_mgainvia.AppearanceCell.Options.UseTextOptions = True
        Me.ec_mgainvia.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_mgainvia.Caption = "Invia al mag. auto."
        Me.ec_mgainvia.Enabled = True
        Me.ec_mgainvia.FieldName = "ec_mgainvia"
        Me.ec_mgainvia.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_mgainvia.Name = "ec_mgainvia"
        '
        'ec_dtvaldb
        '
        Me.ec_dtvaldb.AppearanceCell.Options.UseBackColor = True
        Me.ec_dtvaldb.AppearanceCell.Options.UseTextOptions = True
        Me.ec_dtvaldb.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_dtvaldb.Caption = "Data esplosione DB"
        Me.ec_dtvaldb.Enabled = False
        Me.ec_dtvaldb.FieldName = "ec_dtvaldb"
        Me.ec_dtvaldb.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_dtvaldb.Name = "ec_dtvaldb"
        Me.ec_dtvaldb.OptionsColumn.AllowEdit = False
        Me.ec_dtvaldb.OptionsColumn.ReadOnly = True
        '
        'xxo_art62
        '
        Me.xxo_art62.AppearanceCell.Options.UseBackColor = True
        Me.xxo_art62.AppearanceCell.Options.UseTextOptions = True
        Me.xxo_art62.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.xxo_art62.Caption = "Tipologia Art. 62"
        Me.xxo_art62.Enabled = False
        Me.xxo_art62.FieldName = "xxo_art62"
        Me.xxo_art62.FilterMode = ColumnFilterMode.DisplayText
        Me.xxo_art62.Name = "xxo_art62"
        Me.xxo_art62.OptionsColumn.AllowEdit = False
        Me.xxo_art62.OptionsColumn.ReadOnly = True
        '
        'ec_scontv
        '
        Me.ec_scontv.AppearanceCell.Options.UseBackColor = True
        Me.ec_scontv.AppearanceCell.Options.UseTextOptions = True
        Me.ec_scontv.Caption = "Sconto a valore"
        Me.ec_scontv.Enabled = False
        Me.ec_scontv.FieldName = "ec_scontv"
        Me.ec_scontv.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_scontv.Name = "ec_scontv"
        Me.ec_scontv.OptionsColumn.AllowEdit = False
        Me.ec_scontv.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.ec_scontv.OptionsColumn.ReadOnly = True
        Me.ec_scontv.OptionsFilter.AllowFilter = False
        '
        'ec_costorel
        '
        Me.ec_costorel.AppearanceCell.Options.UseBackColor = True
        Me.ec_costorel.AppearanceCell.Options.UseTextOptions = True
        Me.ec_costorel.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_costorel.Caption = "Costo calcolato"
        Me.ec_costorel.Enabled = False
        Me.ec_costorel.FieldName = "ec_costorel"
        Me.ec_costorel.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_costorel.Name = "ec_costorel"
        Me.ec_costorel.OptionsColumn.AllowEdit = False
        Me.ec_costorel.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.ec_costorel.OptionsColumn.ReadOnly = True
        Me.ec_costorel.OptionsFilter.AllowFilter = False
        '
        'ec_costoreldt
        '
        Me.ec_costoreldt.AppearanceCell.Options.UseBackColor = True
        Me.ec_costoreldt.AppearanceCell.Options.UseTextOptions = True
        Me.ec_costoreldt.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.ec_costoreldt.Caption = "Data calcolo costo"
        Me.ec_costoreldt.Enabled = False
        Me.ec_costoreldt.FieldName = "ec_costoreldt"
        Me.ec_costoreldt.FilterMode = ColumnFilterMode.DisplayText
        Me.ec_costoreldt.Name = "ec_costoreldt"
        Me.ec_costoreldt.OptionsColumn.AllowEdit = False
        Me.ec_costoreldt.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.ec_costoreldt.OptionsColumn.ReadOnly = True
        Me.ec_costoreldt.OptionsFilter.AllowFilter = False
        '
        'xex_pesolordo
        '
        Me.xex_pesolordo.AppearanceCell.Options.UseBackColor = True
        Me.xex_pesolordo.AppearanceCell.Options.UseTextOptions = True
        Me.xex_pesolordo.Caption = "Peso a vuoto"
        Me.xex_pesolordo.Enabled = True
        Me.xex_pesolordo.FieldName = "xex_pesolordo"
        Me.xex_pesolordo.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_pesolordo.Name = "xex_pesolordo"
        Me.xex_pesolordo.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_pesolordo.OptionsFilter.AllowFilter = False
        Me.xex_pesolordo.Visible = True
        Me.xex_pesolordo.VisibleIndex = 49
        '
        'xex_pesonetto
        '
        Me.xex_pesonetto.AppearanceCell.Options.UseBackColor = True
        Me.xex_pesonetto.AppearanceCell.Options.UseTextOptions = True
        Me.xex_pesonetto.Caption = "Peso netto"
        Me.xex_pesonetto.Enabled = True
        Me.xex_pesonetto.FieldName = "xex_pesonetto"
        Me.xex_pesonetto.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_pesonetto.Name = "xex_pesonetto"
        Me.xex_pesonetto.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_pesonetto.OptionsFilter.AllowFilter = False
        Me.xex_pesonetto.Visible = True
        Me.xex_pesonetto.VisibleIndex = 50
        '
        'xex_densita
        '
        Me.xex_densita.AppearanceCell.Options.UseBackColor = True
        Me.xex_densita.AppearanceCell.Options.UseTextOptions = True
        Me.xex_densita.Caption = "Densità"
        Me.xex_densita.Enabled = True
        Me.xex_densita.FieldName = "xex_densita"
        Me.xex_densita.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_densita.Name = "xex_densita"
        Me.xex_densita.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_densita.OptionsFilter.AllowFilter = False
        Me.xex_densita.Visible = True
        Me.xex_densita.VisibleIndex = 51
        '
        'xex_densita15
        '
        Me.xex_densita15.AppearanceCell.Options.UseBackColor = True
        Me.xex_densita15.AppearanceCell.Options.UseTextOptions = True
        Me.xex_densita15.Caption = "Densità 15°"
        Me.xex_densita15.Enabled = True
        Me.xex_densita15.FieldName = "xex_densita15"
        Me.xex_densita15.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_densita15.Name = "xex_densita15"
        Me.xex_densita15.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_densita15.OptionsFilter.AllowFilter = False
        Me.xex_densita15.Visible = True
        Me.xex_densita15.VisibleIndex = 52
        '
        'xex_temperatura
        '
        Me.xex_temperatura.AppearanceCell.Options.UseBackColor = True
        Me.xex_temperatura.AppearanceCell.Options.UseTextOptions = True
        Me.xex_temperatura.Caption = "Temperatura"
        Me.xex_temperatura.Enabled = True
        Me.xex_temperatura.FieldName = "xex_temperatura"
        Me.xex_temperatura.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_temperatura.Name = "xex_temperatura"
        Me.xex_temperatura.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_temperatura.OptionsFilter.AllowFilter = False
        Me.xex_temperatura.Visible = True
        Me.xex_temperatura.VisibleIndex = 53
        '
        'xex_dimensioni
        '
        Me.xex_dimensioni.AppearanceCell.Options.UseBackColor = True
        Me.xex_dimensioni.AppearanceCell.Options.UseTextOptions = True
        Me.xex_dimensioni.Caption = "Dimensioni produttore"
        Me.xex_dimensioni.Enabled = True
        Me.xex_dimensioni.FieldName = "xex_dimensioni"
        Me.xex_dimensioni.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_dimensioni.Name = "xex_dimensioni"
        Me.xex_dimensioni.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_dimensioni.OptionsFilter.AllowFilter = False
        Me.xex_dimensioni.Visible = True
        Me.xex_dimensioni.VisibleIndex = 54
        '
        'xex_volume
        '
        Me.xex_volume.AppearanceCell.Options.UseBackColor = True
        Me.xex_volume.AppearanceCell.Options.UseTextOptions = True
        Me.xex_volume.Caption = "Volume 15°"
        Me.xex_volume.Enabled = True
        Me.xex_volume.FieldName = "xex_volume"
        Me.xex_volume.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_volume.Name = "xex_volume"
        Me.xex_volume.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_volume.OptionsFilter.AllowFilter = False
        Me.xex_volume.Visible = True
        Me.xex_volume.VisibleIndex = 55
        '
        'xex_contatore
        '
        Me.xex_contatore.AppearanceCell.Options.UseBackColor = True
        Me.xex_contatore.AppearanceCell.Options.UseTextOptions = True
        Me.xex_contatore.Caption = "Lettura contatore"
        Me.xex_contatore.Enabled = True
        Me.xex_contatore.FieldName = "xex_contatore"
        Me.xex_contatore.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_contatore.Name = "xex_contatore"
        Me.xex_contatore.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_contatore.OptionsFilter.AllowFilter = False
        Me.xex_contatore.Visible = True
        Me.xex_contatore.VisibleIndex = 56
        '
        'xex_marchio
        '
        Me.xex_marchio.AppearanceCell.Options.UseBackColor = True
        Me.xex_marchio.AppearanceCell.Options.UseTextOptions = True
        Me.xex_marchio.Caption = "Marchio prodotti"
        Me.xex_marchio.Enabled = True
        Me.xex_marchio.FieldName = "xex_marchio"
        Me.xex_marchio.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_marchio.Name = "xex_marchio"
        Me.xex_marchio.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_marchio.OptionsFilter.AllowFilter = False
        Me.xex_marchio.Visible = True
        Me.xex_marchio.VisibleIndex = 57
        '
        'xex_cpa
        '
        Me.xex_cpa.AppearanceCell.Options.UseBackColor = True
        Me.xex_cpa.AppearanceCell.Options.UseTextOptions = True
        Me.xex_cpa.Caption = "CPA"
        Me.xex_cpa.Enabled = True
        Me.xex_cpa.FieldName = "xex_cpa"
        Me.xex_cpa.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_cpa.Name = "xex_cpa"
        Me.xex_cpa.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_cpa.OptionsFilter.AllowFilter = False
        Me.xex_cpa.Visible = True
        Me.xex_cpa.VisibleIndex = 58
        '
        'xex_taric
        '
        Me.xex_taric.AppearanceCell.Options.UseBackColor = True
        Me.xex_taric.AppearanceCell.Options.UseTextOptions = True
        Me.xex_taric.Caption = "TARIC"
        Me.xex_taric.Enabled = True
        Me.xex_taric.FieldName = "xex_taric"
        Me.xex_taric.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_taric.Name = "xex_taric"
        Me.xex_taric.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_taric.OptionsFilter.AllowFilter = False
        Me.xex_taric.Visible = True
        Me.xex_taric.VisibleIndex = 59
        '
        'xex_cadd
        '
        Me.xex_cadd.AppearanceCell.Options.UseBackColor = True
        Me.xex_cadd.AppearanceCell.Options.UseTextOptions = True
        Me.xex_cadd.Caption = "CADD"
        Me.xex_cadd.Enabled = True
        Me.xex_cadd.FieldName = "xex_cadd"
        Me.xex_cadd.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_cadd.Name = "xex_cadd"
        Me.xex_cadd.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_cadd.OptionsFilter.AllowFilter = False
        Me.xex_cadd.Visible = True
        Me.xex_cadd.VisibleIndex = 60
        '
        'xex_uumlogistica
        '
        Me.xex_uumlogistica.AppearanceCell.Options.UseBackColor = True
        Me.xex_uumlogistica.AppearanceCell.Options.UseTextOptions = True
        Me.xex_uumlogistica.Caption = "UM logistica"
        Me.xex_uumlogistica.Enabled = True
        Me.xex_uumlogistica.FieldName = "xex_uumlogistica"
        Me.xex_uumlogistica.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_uumlogistica.Name = "xex_uumlogistica"
        Me.xex_uumlogistica.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_uumlogistica.OptionsFilter.AllowFilter = False
        Me.xex_uumlogistica.Visible = True
        Me.xex_uumlogistica.VisibleIndex = 61
        '
        'xex_tipoimballaggio
        '
        Me.xex_tipoimballaggio.AppearanceCell.Options.UseBackColor = True
        Me.xex_tipoimballaggio.AppearanceCell.Options.UseTextOptions = True
        Me.xex_tipoimballaggio.Caption = "Tipo imballaggio"
        Me.xex_tipoimballaggio.Enabled = True
        Me.xex_tipoimballaggio.FieldName = "xex_tipoimballaggio"
        Me.xex_tipoimballaggio.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_tipoimballaggio.Name = "xex_tipoimballaggio"
        Me.xex_tipoimballaggio.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_tipoimballaggio.OptionsFilter.AllowFilter = False
        Me.xex_tipoimballaggio.Visible = True
        Me.xex_tipoimballaggio.VisibleIndex = 62
        '
        'xex_numeroimballaggi
        '
        Me.xex_numeroimballaggi.AppearanceCell.Options.UseBackColor = True
        Me.xex_numeroimballaggi.AppearanceCell.Options.UseTextOptions = True
        Me.xex_numeroimballaggi.Caption = "Numero imballaggi"
        Me.xex_numeroimballaggi.Enabled = True
        Me.xex_numeroimballaggi.FieldName = "xex_numeroimballaggi"
        Me.xex_numeroimballaggi.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_numeroimballaggi.Name = "xex_numeroimballaggi"
        Me.xex_numeroimballaggi.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_numeroimballaggi.OptionsFilter.AllowFilter = False
        Me.xex_numeroimballaggi.Visible = True
        Me.xex_numeroimballaggi.VisibleIndex = 63
        '
        'xex_identificativosigilli
        '
        Me.xex_identificativosigilli.AppearanceCell.Options.UseBackColor = True
        Me.xex_identificativosigilli.AppearanceCell.Options.UseTextOptions = True
        Me.xex_identificativosigilli.Caption = "Identificativo sigilli"
        Me.xex_identificativosigilli.Enabled = True
        Me.xex_identificativosigilli.FieldName = "xex_identificativosigilli"
        Me.xex_identificativosigilli.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_identificativosigilli.Name = "xex_identificativosigilli"
        Me.xex_identificativosigilli.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_identificativosigilli.OptionsFilter.AllowFilter = False
        Me.xex_identificativosigilli.Visible = True
        Me.xex_identificativosigilli.VisibleIndex = 64
        '
        'xex_infosigilli
        '
        Me.xex_infosigilli.AppearanceCell.Options.UseBackColor = True
        Me.xex_infosigilli.AppearanceCell.Options.UseTextOptions = True
        Me.xex_infosigilli.Caption = "Informazioni sigilli"
        Me.xex_infosigilli.Enabled = True
        Me.xex_infosigilli.FieldName = "xex_infosigilli"
        Me.xex_infosigilli.FilterMode = ColumnFilterMode.DisplayText
        Me.xex_infosigilli.Name = "xex_infosigilli"
        Me.xex_infosigilli.OptionsColumn.AllowSort = DefaultBoolean.False
        Me.xex_infosigilli.OptionsFilter.AllowFilter = False
        Me.xex_infosigilli.Visible = True
        Me.xex_infosigilli.VisibleIndex = 65
        '
        'fmDatiEDAS
        '
        Me.fmDatiEDAS.AllowDrop = True
        Me.fmDatiEDAS.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmDatiEDAS.Appearance.Options.UseBackColor = True

    End Sub

End Class
