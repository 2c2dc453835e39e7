Partial Class NTSHHCVUO
    Inherits SytaVan.NTSUserControl

    Public WithEvents lbXx_precedentiV34 As SytaVan.NTSLabel
    Public WithEvents lbXx_precedentiV35 As SytaVan.NTSLabel
    Public WithEvents lbXx_precedentiV36 As SytaVan.NTSLabel
    Public WithEvents lbXx_precedentiV37 As SytaVan.NTSLabel
    Public WithEvents lbXx_precedentiV38 As SytaVan.NTSLabel
    Public WithEvents lbXx_precedentiV39 As SytaVan.NTSLabel
    Public WithEvents lbXx_precedentiV40 As SytaVan.NTSLabel
    Public WithEvents edTm_hhresovuoto31 As SytaVan.NTSTextBoxNum
    Public WithEvents edTm_hhresovuoto32 As SytaVan.NTSTextBoxNum
    Public WithEvents edTm_hhresovuoto33 As SytaVan.NTSTextBoxNum
    Public WithEvents edTm_hhresovuoto34 As SytaVan.NTSTextBoxNum
    Public WithEvents edTm_hhresovuoto35 As SytaVan.NTSTextBoxNum
    Public WithEvents edTm_hhresovuoto36 As SytaVan.NTSTextBoxNum
    Public WithEvents edTm_hhresovuoto37 As SytaVan.NTSTextBoxNum
    Public WithEvents edTm_hhresovuoto38 As SytaVan.NTSTextBoxNum
    Public WithEvents edTm_hhresovuoto39 As SytaVan.NTSTextBoxNum
    Public WithEvents edTm_hhresovuoto40 As SytaVan.NTSTextBoxNum
    Public WithEvents lbXx_resiV31 As SytaVan.NTSLabel
    Public WithEvents lbXx_resiV32 As SytaVan.NTSLabel
    Public WithEvents lbXx_resiV33 As SytaVan.NTSLabel
    Public WithEvents lbXx_resiV34 As SytaVan.NTSLabel
    Public WithEvents lbXx_resiV35 As SytaVan.NTSLabel
    Public WithEvents lbXx_resiV36 As SytaVan.NTSLabel
    Public WithEvents lbXx_resiV37 As SytaVan.NTSLabel
    Public WithEvents lbXx_resiV38 As SytaVan.NTSLabel
    Public WithEvents lbXx_resiV39 As SytaVan.NTSLabel
    Public WithEvents lbXx_resiV40 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoQ31 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoQ32 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoQ33 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoQ34 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoQ35 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoQ36 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoQ37 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoQ38 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoQ39 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoQ40 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoV31 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoV32 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoV33 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoV34 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoV35 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoV36 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoV37 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoV38 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoV39 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoV40 As SytaVan.NTSLabel
    Public WithEvents fmVuoti9 As SytaVan.NTSGroupBox
    Public WithEvents lbXx_articoli9 As SytaVan.NTSLabel
    Public WithEvents lbXx_precedente9 As SytaVan.NTSLabel
    Public WithEvents lbXx_consegnati9 As SytaVan.NTSLabel
    Public WithEvents lbXx_resi9 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldo9 As SytaVan.NTSLabel

    Public WithEvents lbTm_hhvuoto41 As SytaVan.NTSLabel
    Public WithEvents lbTm_hhvuoto42 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoV45 As SytaVan.NTSLabel
    Public WithEvents lbTm_hhconsvuoto41 As SytaVan.NTSLabel
    Public WithEvents lbXx_saldoV44 As SytaVan.NTSLabel
    Public WithEvents lbTm_hhconsvuoto42 As SytaVan.NTSLabel

    Public WithEvents lbXx_saldoV43 As SytaVan.NTSLabel
    Public WithEvents lbTm_hhprecvuoto45 As SytaVan.NTSLabel
End Class
