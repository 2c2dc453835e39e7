Partial Class FRO__CLIE
  Inherits FRM__CLIE

#Region " Campi Gestione Record "

  Public WithEvents fm15Gradi As NTSGroupBox
  Public WithEvents fm15GradiSped As NTSGroupBox
  Public WithEvents lbAn_hhaccisa As SytaVan.NTSLabel
  Public WithEvents lbAn_hhaccisa2 As SytaVan.NTSLabel
  Public WithEvents lbAn_hhpromoini As SytaVan.NTSLabel
  Public WithEvents lbAn_hhpromofin As SytaVan.NTSLabel
  Public WithEvents lbAn_hhaccisadata As SytaVan.NTSLabel
  Public WithEvents lbAn_hhaccisadata2 As SytaVan.NTSLabel
  Public WithEvents lbAn_hhtipodestinazione As SytaVan.NTSLabel
  Public WithEvents lbAn_hhtipomessaggio As SytaVan.NTSLabel
  Public WithEvents lbAn_hhcertificatoesenzione As SytaVan.NTSLabel
  Public WithEvents lbAn_hhufficiodestinazione As SytaVan.NTSLabel
  Public WithEvents lbAn_hhstatoaccisa As SytaVan.NTSLabel
  Public WithEvents edAn_hhaccisa As NTSTextBoxStr
  Public WithEvents edAn_hhaccisa2 As NTSTextBoxStr
  Public WithEvents ckAn_hhaccisaver As NTSCheckBox
  Public WithEvents ckAn_hhaccisaver2 As NTSCheckBox
  Public WithEvents ckAn_hhflpromo As NTSCheckBox
  Public WithEvents edAn_hhaccisadata As NTSTextBoxData
  Public WithEvents edAn_hhaccisadata2 As NTSTextBoxData
  Public WithEvents edAn_hhpromoini As NTSTextBoxData
  Public WithEvents edAn_hhpromofin As NTSTextBoxData
  Public WithEvents cbAn_hhtipodestinazione As NTSComboBox
  Public WithEvents cbAn_hhtipomessaggio As NTSComboBox
  Public WithEvents edAn_hhcertificatoesenzione As NTSTextBoxStr


#End Region

  Public Sub New()
  End Sub

End Class
