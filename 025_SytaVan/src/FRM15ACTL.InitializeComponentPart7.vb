Partial Public Class FRM15ACTL

    Inherits FRM__CHIL

    Private Sub InitializeComponentPart7()
        CType(ec_ccnum, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_ccnum, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_ccnum, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_ccnum, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_ccnum, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Car.prod. num"
        ec_ccnum.Enabled = True
        CType(ec_ccnum, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_ccnum"
        CType(ec_ccnum, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_ccnum, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_ccnum"
        CType(ec_ccnum, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_ccnum, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_ccriga
        '
        CType(ec_ccriga, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_ccriga, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_ccriga, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_ccriga, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_ccriga, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Car.prod. riga"
        ec_ccriga.Enabled = True
        CType(ec_ccriga, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_ccriga"
        CType(ec_ccriga, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_ccriga, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_ccriga"
        CType(ec_ccriga, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_ccriga, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'xxo_valrigaic
        '
        CType(xxo_valrigaic, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(xxo_valrigaic, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(xxo_valrigaic, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(xxo_valrigaic, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(xxo_valrigaic, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Val. riga Iva comp."
        xxo_valrigaic.Enabled = False
        CType(xxo_valrigaic, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "xxo_valrigaic"
        CType(xxo_valrigaic, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(xxo_valrigaic, DevExpress.XtraGrid.Columns.GridColumn).Name = "xxo_valrigaic"
        CType(xxo_valrigaic, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(xxo_valrigaic, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(xxo_valrigaic, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(xxo_valrigaic, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_flcom
        '
        CType(ec_flcom, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_flcom, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_flcom, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_flcom, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_flcom, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Da controllare"
        ec_flcom.Enabled = True
        CType(ec_flcom, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_flcom"
        CType(ec_flcom, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_flcom, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_flcom"
        CType(ec_flcom, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_flcom, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_flelab
        '
        CType(ec_flelab, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_flelab, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_flelab, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_flelab, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_flelab, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Controllato"
        ec_flelab.Enabled = True
        CType(ec_flelab, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_flelab"
        CType(ec_flelab, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_flelab, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_flelab"
        CType(ec_flelab, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_flelab, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_valorev
        '
        CType(ec_valorev, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_valorev, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_valorev, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_valorev, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_valorev, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Valore in val."
        ec_valorev.Enabled = False
        CType(ec_valorev, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_valorev"
        CType(ec_valorev, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_valorev, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_valorev"
        CType(ec_valorev, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_valorev, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_valorev, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_valorev, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_coddivi
        '
        CType(ec_coddivi, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_coddivi, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_coddivi, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_coddivi, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_coddivi, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Divisione CA"
        ec_coddivi.Enabled = True
        CType(ec_coddivi, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_coddivi"
        CType(ec_coddivi, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_coddivi, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_coddivi"
        CType(ec_coddivi, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_coddivi, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'xxo_coddivi
        '
        CType(xxo_coddivi, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(xxo_coddivi, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(xxo_coddivi, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(xxo_coddivi, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(xxo_coddivi, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Descr. divis. CA"
        xxo_coddivi.Enabled = False
        CType(xxo_coddivi, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "xxo_coddivi"
        CType(xxo_coddivi, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(xxo_coddivi, DevExpress.XtraGrid.Columns.GridColumn).Name = "xxo_coddivi"
        CType(xxo_coddivi, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(xxo_coddivi, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(xxo_coddivi, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(xxo_coddivi, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_cvtipo
        '
        CType(ec_cvtipo, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_cvtipo, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_cvtipo, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_cvtipo, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_cvtipo, DevExpress.XtraGrid.Columns.GridColumn).Caption = "C/vis. tipo"
        ec_cvtipo.Enabled = False
        CType(ec_cvtipo, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_cvtipo"
        CType(ec_cvtipo, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_cvtipo, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_cvtipo"
        CType(ec_cvtipo, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_cvtipo, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_cvtipo, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_cvtipo, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_cvanno
        '
        CType(ec_cvanno, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_cvanno, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_cvanno, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_cvanno, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_cvanno, DevExpress.XtraGrid.Columns.GridColumn).Caption = "C/vis. anno"
        ec_cvanno.Enabled = False
        CType(ec_cvanno, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_cvanno"
        CType(ec_cvanno, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_cvanno, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_cvanno"
        CType(ec_cvanno, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_cvanno, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_cvanno, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_cvanno, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_cvserie
        '
        CType(ec_cvserie, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_cvserie, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_cvserie, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_cvserie, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_cvserie, DevExpress.XtraGrid.Columns.GridColumn).Caption = "C/Vis. serie"
        ec_cvserie.Enabled = False
        CType(ec_cvserie, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_cvserie"
        CType(ec_cvserie, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_cvserie, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_cvserie"
        CType(ec_cvserie, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_cvserie, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_cvserie, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_cvserie, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_cvnum
        '
        CType(ec_cvnum, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_cvnum, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_cvnum, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_cvnum, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_cvnum, DevExpress.XtraGrid.Columns.GridColumn).Caption = "C/Vis. num."
        ec_cvnum.Enabled = False
        CType(ec_cvnum, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_cvnum"
        CType(ec_cvnum, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_cvnum, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_cvnum"
        CType(ec_cvnum, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_cvnum, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_cvnum, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_cvnum, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_cvriga
        '
        CType(ec_cvriga, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_cvriga, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_cvriga, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_cvriga, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_cvriga, DevExpress.XtraGrid.Columns.GridColumn).Caption = "C/Vis. riga"
        ec_cvriga.Enabled = False
        CType(ec_cvriga, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_cvriga"
        CType(ec_cvriga, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_cvriga, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_cvriga"
        CType(ec_cvriga, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_cvriga, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_cvriga, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_cvriga, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'xxo_codalt
        '
        CType(xxo_codalt, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(xxo_codalt, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(xxo_codalt, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(xxo_codalt, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(xxo_codalt, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Cod. art. alternativo"
        xxo_codalt.Enabled = False
        CType(xxo_codalt, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "xxo_codalt"
        CType(xxo_codalt, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(xxo_codalt, DevExpress.XtraGrid.Columns.GridColumn).Name = "xxo_codalt"
        CType(xxo_codalt, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(xxo_codalt, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(xxo_codalt, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(xxo_codalt, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_flprzmod
        '
        CType(ec_flprzmod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_flprzmod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_flprzmod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_flprzmod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_flprzmod, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Prezzo modificato"
        ec_flprzmod.Enabled = False
        CType(ec_flprzmod, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_flprzmod"
        CType(ec_flprzmod, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_flprzmod, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_flprzmod"
        CType(ec_flprzmod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_flprzmod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_flprzmod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_flprzmod, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_flsc1mod
        '
        CType(ec_flsc1mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_flsc1mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_flsc1mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_flsc1mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_flsc1mod, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Sconto 1 modificato"
        ec_flsc1mod.Enabled = False
        CType(ec_flsc1mod, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_flsc1mod"
        CType(ec_flsc1mod, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_flsc1mod, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_flsc1mod"
        CType(ec_flsc1mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_flsc1mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_flsc1mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_flsc1mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_flsc2mod
        '
        CType(ec_flsc2mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_flsc2mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_flsc2mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_flsc2mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_flsc2mod, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Sconto 2 modificato"
        ec_flsc2mod.Enabled = False
        CType(ec_flsc2mod, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_flsc2mod"
        CType(ec_flsc2mod, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_flsc2mod, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_flsc2mod"
        CType(ec_flsc2mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_flsc2mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_flsc2mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_flsc2mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_flsc3mod
        '
        CType(ec_flsc3mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_flsc3mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_flsc3mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_flsc3mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_flsc3mod, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Sconto 3 modificato"
        ec_flsc3mod.Enabled = False
        CType(ec_flsc3mod, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_flsc3mod"
        CType(ec_flsc3mod, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_flsc3mod, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_flsc3mod"
        CType(ec_flsc3mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_flsc3mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_flsc3mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_flsc3mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_flsc4mod
        '
        CType(ec_flsc4mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_flsc4mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_flsc4mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_flsc4mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_flsc4mod, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Sconto 4 modificato"
        ec_flsc4mod.Enabled = False
        CType(ec_flsc4mod, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_flsc4mod"
        CType(ec_flsc4mod, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_flsc4mod, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_flsc4mod"
        CType(ec_flsc4mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_flsc4mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_flsc4mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_flsc4mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_flsc5mod
        '
        CType(ec_flsc5mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_flsc5mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_flsc5mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_flsc5mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_flsc5mod, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Sconto 5 modificato"
        ec_flsc5mod.Enabled = False
        CType(ec_flsc5mod, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_flsc5mod"
        CType(ec_flsc5mod, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_flsc5mod, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_flsc5mod"
        CType(ec_flsc5mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_flsc5mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_flsc5mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_flsc5mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_flsc6mod
        '
        CType(ec_flsc6mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_flsc6mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_flsc6mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_flsc6mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_flsc6mod, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Sconto 6 modificato"
        ec_flsc6mod.Enabled = False
        CType(ec_flsc6mod, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_flsc6mod"
        CType(ec_flsc6mod, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_flsc6mod, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_flsc6mod"
        CType(ec_flsc6mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_flsc6mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_flsc6mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_flsc6mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_flprov1mod
        '
        CType(ec_flprov1mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_flprov1mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_flprov1mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_flprov1mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_flprov1mod, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Provv. Agente 1 Mod."
        ec_flprov1mod.Enabled = False
        CType(ec_flprov1mod, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_flprov1mod"
        CType(ec_flprov1mod, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_flprov1mod, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_flprov1mod"
        CType(ec_flprov1mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_flprov1mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_flprov1mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_flprov1mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_flprov2mod
        '
        CType(ec_flprov2mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_flprov2mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_flprov2mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_flprov2mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_flprov2mod, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Provv. Agente 2 Mod."
        ec_flprov2mod.Enabled = False
        CType(ec_flprov2mod, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_flprov2mod"
        CType(ec_flprov2mod, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_flprov2mod, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_flprov2mod"
        CType(ec_flprov2mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_flprov2mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_flprov2mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_flprov2mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_flprov3mod
        '
        CType(ec_flprov3mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_flprov3mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_flprov3mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_flprov3mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_flprov3mod, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Provv. Agente 3 Mod."
        ec_flprov3mod.Enabled = False
        CType(ec_flprov3mod, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_flprov3mod"
        CType(ec_flprov3mod, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_flprov3mod, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_flprov3mod"
        CType(ec_flprov3mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_flprov3mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_flprov3mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_flprov3mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_flprov4mod
        '
        CType(ec_flprov4mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_flprov4mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_flprov4mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_flprov4mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_flprov4mod, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Provv. Agente 4 Mod."
        ec_flprov4mod.Enabled = False
        CType(ec_flprov4mod, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_flprov4mod"
        CType(ec_flprov4mod, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_flprov4mod, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_flprov4mod"
        CType(ec_flprov4mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_flprov4mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_flprov4mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_flprov4mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_flprov5mod
        '
        CType(ec_flprov5mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_flprov5mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_flprov5mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_flprov5mod, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_flprov5mod, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Provv. Agente 5 Mod."
        ec_flprov5mod.Enabled = False
        CType(ec_flprov5mod, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_flprov5mod"
        CType(ec_flprov5mod, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_flprov5mod, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_flprov5mod"
        CType(ec_flprov5mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_flprov5mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_flprov5mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_flprov5mod, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_codrepr1
        '
        CType(ec_codrepr1, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_codrepr1, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_codrepr1, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_codrepr1, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_codrepr1, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Codice promozione 1"
        ec_codrepr1.Enabled = False
        CType(ec_codrepr1, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_codrepr1"
        CType(ec_codrepr1, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_codrepr1, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_codrepr1"
        CType(ec_codrepr1, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_codrepr1, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_codrepr1, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_codrepr1, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_codrepr2
        '
        CType(ec_codrepr2, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_codrepr2, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_codrepr2, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_codrepr2, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_codrepr2, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Codice promozione 2"
        ec_codrepr2.Enabled = False
        CType(ec_codrepr2, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_codrepr2"
        CType(ec_codrepr2, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_codrepr2, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_codrepr2"
        CType(ec_codrepr2, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_codrepr2, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_codrepr2, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_codrepr2, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_codrepr3
        '
        CType(ec_codrepr3, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_codrepr3, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_codrepr3, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_codrepr3, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_codrepr3, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Codice promozione 3"
        ec_codrepr3.Enabled = False
        CType(ec_codrepr3, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_codrepr3"
        CType(ec_codrepr3, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_codrepr3, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_codrepr3"
        CType(ec_codrepr3, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_codrepr3, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_codrepr3, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_codrepr3, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_codrepr4
        '
        CType(ec_codrepr4, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_codrepr4, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_codrepr4, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_codrepr4, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_codrepr4, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Codice promozione 4"
        ec_codrepr4.Enabled = False
        CType(ec_codrepr4, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_codrepr4"
        CType(ec_codrepr4, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_codrepr4, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_codrepr4"
        CType(ec_codrepr4, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_codrepr4, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_codrepr4, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_codrepr4, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_codrepr5
        '
        CType(ec_codrepr5, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_codrepr5, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_codrepr5, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_codrepr5, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_codrepr5, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Codice promozione 5"
        ec_codrepr5.Enabled = False
        CType(ec_codrepr5, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_codrepr5"
        CType(ec_codrepr5, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_codrepr5, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_codrepr5"
        CType(ec_codrepr5, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_codrepr5, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_codrepr5, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_codrepr5, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_codrepr6
        '
        CType(ec_codrepr6, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_codrepr6, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_codrepr6, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_codrepr6, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_codrepr6, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Codice promozione 6"
        ec_codrepr6.Enabled = False
        CType(ec_codrepr6, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_codrepr6"
        CType(ec_codrepr6, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_codrepr6, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_codrepr6"
        CType(ec_codrepr6, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_codrepr6, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_codrepr6, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_codrepr6, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_codrepr1out
        '
        CType(ec_codrepr1out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_codrepr1out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_codrepr1out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_codrepr1out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_codrepr1out, DevExpress.XtraGrid.Columns.GridColumn).Caption = "1° promozione applicata"
        ec_codrepr1out.Enabled = False
        CType(ec_codrepr1out, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_codrepr1out"
        CType(ec_codrepr1out, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_codrepr1out, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_codrepr1out"
        CType(ec_codrepr1out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_codrepr1out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_codrepr1out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_codrepr1out, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_codrepr2out
        '
        CType(ec_codrepr2out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_codrepr2out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_codrepr2out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_codrepr2out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_codrepr2out, DevExpress.XtraGrid.Columns.GridColumn).Caption = "2° promozione applicata"
        ec_codrepr2out.Enabled = False
        CType(ec_codrepr2out, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_codrepr2out"
        CType(ec_codrepr2out, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_codrepr2out, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_codrepr2out"
        CType(ec_codrepr2out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_codrepr2out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_codrepr2out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_codrepr2out, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_codrepr3out
        '
        CType(ec_codrepr3out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_codrepr3out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_codrepr3out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_codrepr3out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_codrepr3out, DevExpress.XtraGrid.Columns.GridColumn).Caption = "3° promozione applicata"
        ec_codrepr3out.Enabled = False
        CType(ec_codrepr3out, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_codrepr3out"
        CType(ec_codrepr3out, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_codrepr3out, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_codrepr3out"
        CType(ec_codrepr3out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_codrepr3out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_codrepr3out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_codrepr3out, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_codrepr4out
        '
        CType(ec_codrepr4out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_codrepr4out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_codrepr4out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_codrepr4out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_codrepr4out, DevExpress.XtraGrid.Columns.GridColumn).Caption = "4° promozione applicata"
        ec_codrepr4out.Enabled = False
        CType(ec_codrepr4out, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_codrepr4out"
        CType(ec_codrepr4out, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_codrepr4out, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_codrepr4out"
        CType(ec_codrepr4out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_codrepr4out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_codrepr4out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_codrepr4out, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_codrepr5out
        '
        CType(ec_codrepr5out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_codrepr5out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_codrepr5out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_codrepr5out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_codrepr5out, DevExpress.XtraGrid.Columns.GridColumn).Caption = "5° promozione applicata"
        ec_codrepr5out.Enabled = False
        CType(ec_codrepr5out, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_codrepr5out"
        CType(ec_codrepr5out, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_codrepr5out, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_codrepr5out"
        CType(ec_codrepr5out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_codrepr5out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_codrepr5out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_codrepr5out, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_codrepr6out
        '
        CType(ec_codrepr6out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_codrepr6out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_codrepr6out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_codrepr6out, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_codrepr6out, DevExpress.XtraGrid.Columns.GridColumn).Caption = "6° promozione applicata"
        ec_codrepr6out.Enabled = False
        CType(ec_codrepr6out, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_codrepr6out"
        CType(ec_codrepr6out, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_codrepr6out, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_codrepr6out"
        CType(ec_codrepr6out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_codrepr6out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_codrepr6out, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_codrepr6out, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_tiporiga
        '
        CType(ec_tiporiga, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_tiporiga, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_tiporiga, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_tiporiga, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_tiporiga, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Tipo riga"
        ec_tiporiga.Enabled = False
        CType(ec_tiporiga, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_tiporiga"
        CType(ec_tiporiga, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_tiporiga, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_tiporiga"
        CType(ec_tiporiga, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_tiporiga, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_tiporiga, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_tiporiga, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_scpercdiff
        '
        CType(ec_scpercdiff, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_scpercdiff, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_scpercdiff, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_scpercdiff, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_scpercdiff, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Valore sconto % differito"
        ec_scpercdiff.Enabled = False
        CType(ec_scpercdiff, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_scpercdiff"
        CType(ec_scpercdiff, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_scpercdiff, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_scpercdiff"
        CType(ec_scpercdiff, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_scpercdiff, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_scpercdiff, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_scpercdiff, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_scvaldiff
        '
        CType(ec_scvaldiff, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_scvaldiff, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_scvaldiff, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_scvaldiff, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_scvaldiff, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Ripartizione sconto a valore differito"
        ec_scvaldiff.Enabled = False
        CType(ec_scvaldiff, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_scvaldiff"
        CType(ec_scvaldiff, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_scvaldiff, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_scvaldiff"
        CType(ec_scvaldiff, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_scvaldiff, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_scvaldiff, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_scvaldiff, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        '
        'ec_prov1percdiff
        '
        CType(ec_prov1percdiff, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseBackColor = True
        CType(ec_prov1percdiff, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseForeColor = True
        CType(ec_prov1percdiff, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.Options.UseTextOptions = True
        CType(ec_prov1percdiff, DevExpress.XtraGrid.Columns.GridColumn).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        CType(ec_prov1percdiff, DevExpress.XtraGrid.Columns.GridColumn).Caption = "Valore provv. % differita (agente 1)"
        ec_prov1percdiff.Enabled = False
        CType(ec_prov1percdiff, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "ec_prov1percdiff"
        CType(ec_prov1percdiff, DevExpress.XtraGrid.Columns.GridColumn).FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        CType(ec_prov1percdiff, DevExpress.XtraGrid.Columns.GridColumn).Name = "ec_prov1percdiff"
        CType(ec_prov1percdiff, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowEdit = False
        CType(ec_prov1percdiff, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(ec_prov1percdiff, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.ReadOnly = True
        CType(ec_prov1percdiff, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
    End Sub

End Class
