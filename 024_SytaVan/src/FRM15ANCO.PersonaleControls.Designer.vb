Partial Class FRM15ANCO
    Inherits SytaVan.FRM__CHIL

    Public WithEvents edAn_sottoscr As SytaVan.NTSTextBoxNum
    Public WithEvents lbAn_perc2 As SytaVan.NTSLabel
    Public WithEvents lbAn_perc1 As SytaVan.NTSLabel
    Public WithEvents lbAn_tipsup As SytaVan.NTSLabel
    Public WithEvents lbAn_tipcon As SytaVan.NTSLabel
    Public WithEvents lbAn_datammissione As SytaVan.NTSLabel
    Public WithEvents lbAn_maxsottoscr As SytaVan.NTSLabel
    Public WithEvents lbAn_sottoscr As SytaVan.NTSLabel
    Public WithEvents fmNote As SytaVan.NTSGroupBox
    Public WithEvents edAn_note1 As SytaVan.NTSTextBoxStr
    Public WithEvents edAn_note2 As SytaVan.NTSTextBoxStr
    Public WithEvents edAn_note5 As SytaVan.NTSTextBoxStr
    Public WithEvents edAn_note3 As SytaVan.NTSTextBoxStr
    Public WithEvents edAn_note4 As SytaVan.NTSTextBoxStr
    Public WithEvents lbAn_assegno As SytaVan.NTSLabel
    Public WithEvents cbAn_assegno As SytaVan.NTSComboBox
    Public WithEvents edXx_indir As SytaVan.NTSLabel
    Public WithEvents edXx_cap As SytaVan.NTSLabel
    Public WithEvents edXx_prov As SytaVan.NTSLabel
    Public WithEvents NtsLabel2 As SytaVan.NTSLabel
    Public WithEvents edXx_citta As SytaVan.NTSLabel
    Public WithEvents edAn_scadreimpianto As SytaVan.NTSTextBoxData
    Public WithEvents edAn_prsez As SytaVan.NTSTextBoxStr
    Public WithEvents edAn_supreimpianto As SytaVan.NTSTextBoxNum
    Public WithEvents edAn_suppar As SytaVan.NTSTextBoxNum
    Public WithEvents edAn_suptot As SytaVan.NTSTextBoxNum
    Public WithEvents lnAn_scadreimpianto As SytaVan.NTSLabel
    Public WithEvents lbAn_supreimpianto As SytaVan.NTSLabel
    Public WithEvents lbAn_prsez As SytaVan.NTSLabel
    Public WithEvents lbAn_suppar As SytaVan.NTSLabel
    Public WithEvents lbAn_suptot As SytaVan.NTSLabel
    Public WithEvents tb_subvitata As SytaVan.NTSGridColumn
End Class
