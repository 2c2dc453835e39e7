Partial Class NTSHHCVUO
    Inherits SytaVan.NTSUserControl

    Public WithEvents lbXx_consegnatiV9 As SytaVan.NTSLabel

    Public WithEvents lbXx_consegnatiV10 As SytaVan.NTSLabel

    Public WithEvents edTm_hhresovuoto1 As SytaVan.NTSTextBoxNum

    Public WithEvents edTm_hhresovuoto2 As SytaVan.NTSTextBoxNum

    Public WithEvents edTm_hhresovuoto3 As SytaVan.NTSTextBoxNum

    Public WithEvents edTm_hhresovuoto4 As SytaVan.NTSTextBoxNum

    Public WithEvents edTm_hhresovuoto5 As SytaVan.NTSTextBoxNum

    Public WithEvents edTm_hhresovuoto6 As SytaVan.NTSTextBoxNum

    Public WithEvents edTm_hhresovuoto7 As SytaVan.NTSTextBoxNum

    Public WithEvents edTm_hhresovuoto8 As SytaVan.NTSTextBoxNum

    Public WithEvents edTm_hhresovuoto9 As SytaVan.NTSTextBoxNum

    Public WithEvents edTm_hhresovuoto10 As SytaVan.NTSTextBoxNum

    Public WithEvents lbXx_resiV1 As SytaVan.NTSLabel

    Public WithEvents lbXx_resiV2 As SytaVan.NTSLabel

    Public WithEvents lbXx_resiV3 As SytaVan.NTSLabel

    Public WithEvents lbXx_resiV4 As SytaVan.NTSLabel

    Public WithEvents lbXx_resiV5 As SytaVan.NTSLabel

    Public WithEvents lbXx_resiV6 As SytaVan.NTSLabel

    Public WithEvents lbXx_resiV7 As SytaVan.NTSLabel

    Public WithEvents lbXx_resiV8 As SytaVan.NTSLabel

    Public WithEvents lbXx_resiV9 As SytaVan.NTSLabel

    Public WithEvents lbXx_resiV10 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoQ1 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoQ2 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoQ3 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoQ4 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoQ5 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoQ6 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoQ7 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoQ8 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoQ9 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoQ10 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoV1 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoV2 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoV3 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoV4 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoV5 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoV6 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoV7 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoV8 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoV9 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoV10 As SytaVan.NTSLabel

    Public WithEvents lbTm_hhprecvuoto1 As SytaVan.NTSLabel

    Public WithEvents lbTm_hhprecvuoto2 As SytaVan.NTSLabel

    Public WithEvents lbTm_hhprecvuoto3 As SytaVan.NTSLabel

    Public WithEvents lbTm_hhprecvuoto4 As SytaVan.NTSLabel

    Public WithEvents lbTm_hhprecvuoto5 As SytaVan.NTSLabel

    Public WithEvents lbTm_hhprecvuoto6 As SytaVan.NTSLabel

    Public WithEvents lbTm_hhprecvuoto7 As SytaVan.NTSLabel

    Public WithEvents lbTm_hhprecvuoto8 As SytaVan.NTSLabel

    Public WithEvents lbTm_hhprecvuoto9 As SytaVan.NTSLabel

    Public WithEvents lbTm_hhprecvuoto10 As SytaVan.NTSLabel

    Public WithEvents lbXx_precedentiV1 As SytaVan.NTSLabel

    Public WithEvents lbXx_precedentiV2 As SytaVan.NTSLabel

    Public WithEvents lbXx_precedentiV3 As SytaVan.NTSLabel

    Public WithEvents lbXx_precedentiV4 As SytaVan.NTSLabel

    Public WithEvents lbXx_precedentiV5 As SytaVan.NTSLabel

    Public WithEvents lbXx_precedentiV6 As SytaVan.NTSLabel

    Public WithEvents lbXx_precedentiV7 As SytaVan.NTSLabel

    Public WithEvents lbXx_precedentiV8 As SytaVan.NTSLabel

    Public WithEvents lbXx_precedentiV9 As SytaVan.NTSLabel
End Class
