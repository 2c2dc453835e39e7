Partial Class NTSHHCVUO
    Inherits SytaVan.NTSUserControl

    Public WithEvents edTm_hhresovuoto58 As SytaVan.NTSTextBoxNum
    Public WithEvents lbTm_hhdesvuoto58 As SytaVan.NTSLabel
    Public WithEvents edTm_hhresovuoto57 As SytaVan.NTSTextBoxNum
    Public WithEvents lbXx_precedentiV60 As SytaVan.NTSLabel
    Public WithEvents lbTm_hhdesvuoto56 As SytaVan.NTSLabel
    Public WithEvents lbTm_hhdesvuoto57 As SytaVan.NTSLabel
    Public WithEvents edTm_hhresovuoto56 As SytaVan.NTSTextBoxNum
End Class
