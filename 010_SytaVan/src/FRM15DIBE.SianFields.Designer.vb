Partial Class FRM15DIBE
    Inherits SytaVan.FRM__CHIL

    Public WithEvents lbChiaveAttivazione As SytaVan.NTSLabel
    Public WithEvents edChiaveAttivazione As SytaVan.NTSMemoBox
    Public WithEvents lbUtentiBusiness As SytaVan.NTSLabel
    Public WithEvents lbVersioneBusiness As SytaVan.NTSLabel
    Public WithEvents edUtentiBusiness As SytaVan.NTSTextBoxStr
    Public WithEvents edVersioneBusiness As SytaVan.NTSTextBoxStr
    Public WithEvents TabPage3 As SytaVan.NTSTabPage
    Public WithEvents pnSIAN As SytaVan.NTSPanel
    Public WithEvents flSIAN As SytaVan.NTSFlowLayoutPanel
    Public WithEvents fmSIAN As SytaVan.NTSGroupBox
    Public WithEvents edTb_passwordws As SytaVan.NTSTextBoxStr
    Public WithEvents lbTb_passwordws As SytaVan.NTSLabel
    Public WithEvents edTb_utentews As SytaVan.NTSTextBoxStr
    Public WithEvents lbTb_utentews As SytaVan.NTSLabel
    Public WithEvents edTb_cuaapersonagiuridica As SytaVan.NTSTextBoxStr
    Public WithEvents edTb_cuaapersonafisica As SytaVan.NTSTextBoxStr
    Public WithEvents lbTb_cuaapersonagiuridica As SytaVan.NTSLabel
    Public WithEvents lbTb_cuaapersonafisica As SytaVan.NTSLabel
    Public WithEvents lbTb_ultaggdopigp As SytaVan.NTSLabel
    Public WithEvents edTb_ultaggdopigp As SytaVan.NTSTextBoxData
    Public WithEvents lbAltriIcqrf As SytaVan.NTSLabel
    Public WithEvents edTb_codiceicqrf As SytaVan.NTSTextBoxStr
    Public WithEvents lbTb_codiceicqrf As SytaVan.NTSLabel

End Class
