Partial Class FRO__EVLETIX
    Inherits SytaVan.FRM__EVLETIX

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.

    Public WithEvents tb_annodist As NTSGridColumn
    Public WithEvents tb_datadist As NTSGridColumn
    Public WithEvents tb_datasped As NTSGridColumn
    Public WithEvents tb_codvett As NTSGridColumn
    Public WithEvents xx_codvett As NTSGridColumn
    Public WithEvents tb_commento As NTSGridColumn

    Public Overrides Sub InitializeComponent()
        MyBase.InitializeComponent()
        Me.tb_annodist = New NTSGridColumn
        Me.tb_datadist = New NTSGridColumn
        Me.tb_datasped = New NTSGridColumn
        Me.tb_codvett = New NTSGridColumn
        Me.xx_codvett = New NTSGridColumn
        Me.tb_commento = New NTSGridColumn
        '
        'tb_annodist
        '
        Me.tb_annodist.AppearanceCell.Options.UseBackColor = True
        Me.tb_annodist.AppearanceCell.Options.UseTextOptions = True
        Me.tb_annodist.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_annodist.Caption = "Anno"
        Me.tb_annodist.Enabled = True
        Me.tb_annodist.FieldName = "tb_annodist"
        Me.tb_annodist.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_annodist.Name = "tb_annodist"
        Me.tb_annodist.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_annodist.OptionsFilter.AllowFilter = False
        Me.tb_annodist.Visible = True
        Me.tb_annodist.Width = 94
        '
        'tb_datadist
        '
        Me.tb_datadist.AppearanceCell.Options.UseBackColor = True
        Me.tb_datadist.AppearanceCell.Options.UseTextOptions = True
        Me.tb_datadist.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_datadist.Caption = "Data distinta"
        Me.tb_datadist.Enabled = True
        Me.tb_datadist.FieldName = "tb_datadist"
        Me.tb_datadist.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_datadist.Name = "tb_datadist"
        Me.tb_datadist.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_datadist.OptionsFilter.AllowFilter = False
        Me.tb_datadist.Visible = True
        Me.tb_datadist.Width = 94
        '
        'tb_datasped
        '
        Me.tb_datasped.AppearanceCell.Options.UseBackColor = True
        Me.tb_datasped.AppearanceCell.Options.UseTextOptions = True
        Me.tb_datasped.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_datasped.Caption = "Data spedizione"
        Me.tb_datasped.Enabled = True
        Me.tb_datasped.FieldName = "tb_datasped"
        Me.tb_datasped.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_datasped.Name = "tb_datasped"
        Me.tb_datasped.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_datasped.OptionsFilter.AllowFilter = False
        Me.tb_datasped.Visible = True
        Me.tb_datasped.Width = 94
        '
        'tb_commento
        '
        Me.tb_commento.AppearanceCell.Options.UseBackColor = True
        Me.tb_commento.AppearanceCell.Options.UseTextOptions = True
        Me.tb_commento.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_commento.Caption = "Commento"
        Me.tb_commento.Enabled = True
        Me.tb_commento.FieldName = "tb_commento"
        Me.tb_commento.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_commento.Name = "tb_commento"
        Me.tb_commento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_commento.OptionsFilter.AllowFilter = False
        Me.tb_commento.Visible = True
        Me.tb_commento.Width = 94
        '
        'tb_codvett
        '
        Me.tb_codvett.AppearanceCell.Options.UseBackColor = True
        Me.tb_codvett.AppearanceCell.Options.UseTextOptions = True
        Me.tb_codvett.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_codvett.Caption = "Vettore"
        Me.tb_codvett.Enabled = True
        Me.tb_codvett.FieldName = "tb_codvett"
        Me.tb_codvett.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_codvett.Name = "tb_codvett"
        Me.tb_codvett.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_codvett.OptionsFilter.AllowFilter = False
        Me.tb_codvett.Visible = True
        Me.tb_codvett.Width = 94
        '
        'xx_codvett
        '
        Me.xx_codvett.AppearanceCell.Options.UseBackColor = True
        Me.xx_codvett.AppearanceCell.Options.UseTextOptions = True
        Me.xx_codvett.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_codvett.Caption = "Nome vettore"
        Me.xx_codvett.Enabled = True
        Me.xx_codvett.FieldName = "xx_codvett"
        Me.xx_codvett.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_codvett.Name = "xx_codvett"
        Me.xx_codvett.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_codvett.OptionsFilter.AllowFilter = False
        Me.xx_codvett.Visible = True
        Me.xx_codvett.Width = 94
    End Sub

End Class
