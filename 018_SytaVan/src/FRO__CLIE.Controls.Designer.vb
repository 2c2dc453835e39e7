Partial Class FRO__CLIE
    Inherits SytaVan.FRM__CLIE

    Public WithEvents edAn_hhufficiodestinazione As NTSTextBoxStr
    Public WithEvents edAn_hhstatoaccisa As NTSTextBoxStr
    Public WithEvents cmdSeed1 As NTSButton
    Public WithEvents cmdSeed2 As NTSButton
    Public WithEvents lbAn_hhdestinead As NTSLabel
    Public WithEvents edAn_hhdestinead As NTSTextBoxNum
    Public WithEvents lbXx_hhdestinead As NTSLabel
    Public WithEvents lbAn_hhluogodestead As NTSLabel
    Public WithEvents edAn_hhluogodestead As NTSTextBoxNum
    Public WithEvents lbXx_hhluogodestead As NTSLabel
    Public WithEvents lbXx_hhstatoaccisa As NTSLabel
    Public WithEvents lbAn_hhchiusolun As NTSLabel
    Public WithEvents cbAn_hhchiusolun As NTSComboBox
    Public WithEvents lbAn_hhchiusomar As NTSLabel
    Public WithEvents cbAn_hhchiusomar As NTSComboBox
    Public WithEvents lbAn_hhchiusomer As NTSLabel
    Public WithEvents cbAn_hhchiusomer As NTSComboBox
    Public WithEvents lbAn_hhchiusogio As NTSLabel
    Public WithEvents cbAn_hhchiusogio As NTSComboBox
    Public WithEvents lbAn_hhchiusoven As NTSLabel
    Public WithEvents cbAn_hhchiusoven As NTSComboBox
    Public WithEvents lbAn_hhtipoconstass As NTSLabel
    Public WithEvents cbAn_hhtipoconstass As NTSComboBox
    Public WithEvents lbAn_hhpreavviso As NTSLabel
    Public WithEvents edAn_hhpreavviso As NTSTextBoxStr
    Public WithEvents lbAn_hhoramattino As NTSLabel
    Public WithEvents edAn_hhoramattino1 As NTSTextBoxStr
    Public WithEvents edAn_hhoramattino2 As NTSTextBoxStr
    Public WithEvents lbAn_hhorapomeriggio As NTSLabel
    Public WithEvents edAn_hhorapomeriggio1 As NTSTextBoxStr
    Public WithEvents edAn_hhorapomeriggio2 As NTSTextBoxStr
    Public WithEvents ckAn_hhconsegnacantina As NTSCheckBox
    Public WithEvents lbAn_hhdisposizioni As NTSLabel
    Public WithEvents cbAn_hhdisposizioni As NTSComboBox
    Public WithEvents lbAn_hhserviziaccessori As NTSLabel
    Public WithEvents cbAn_hhserviziaccessori As NTSComboBox
    Public WithEvents lbAn_hhinviomailtracking As NTSLabel
    Public WithEvents cbAn_hhinviomailtracking As NTSComboBox
End Class
