Partial Class NTSHHCVUO
    Inherits SytaVan.SOLNONEXUserControl

    Public WithEvents edTm_hhresovuoto58 As SytaVan.SOLNONEXTextBoxNum
    Public WithEvents lbTm_hhdesvuoto58 As SytaVan.SOLNONEXLabel
    Public WithEvents edTm_hhresovuoto57 As SytaVan.SOLNONEXTextBoxNum
    Public WithEvents lbXx_precedentiV60 As SytaVan.SOLNONEXLabel
    Public WithEvents lbTm_hhdesvuoto56 As SytaVan.SOLNONEXLabel
    Public WithEvents lbTm_hhdesvuoto57 As SytaVan.SOLNONEXLabel
    Public WithEvents edTm_hhresovuoto56 As SytaVan.SOLNONEXTextBoxNum
End Class
