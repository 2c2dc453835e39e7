Partial Class FRM15DIBE
    Inherits FRM__CHIL

#Region " Campi Designer "

    Public WithEvents lbtb_datadaa As SytaVan.NTSLabel

    Public WithEvents lbtb_saldo As SytaVan.NTSLabel

    Public WithEvents lbtb_numdaa As SytaVan.NTSLabel

    Public WithEvents lbtb_progregimb As SytaVan.NTSLabel

    Public WithEvents lbtb_progdataimb As SytaVan.NTSLabel

    Public WithEvents lbtb_progregvuo As SytaVan.NTSLabel

    Public WithEvents lbtb_progdatavuo As SytaVan.NTSLabel

    Public WithEvents lbtb_progregvinif As SytaVan.NTSLabel

    Public WithEvents lbtb_progdatavinif As SytaVan.NTSLabel

    Public WithEvents lbtb_progregfrizzanti As SytaVan.NTSLabel

    Public WithEvents lbtb_progdatafrizzanti As SytaVan.NTSLabel

    Public WithEvents lbtb_progregMCR As SytaVan.NTSLabel

    Public WithEvents lbtb_progdataMCR As SytaVan.NTSLabel

    Public WithEvents lbtb_progregspumanti As SytaVan.NTSLabel

    Public WithEvents lbtb_progdataspumanti As SytaVan.NTSLabel

    Public WithEvents lbtb_saldoPrec As SytaVan.NTSLabel

    Public WithEvents FlDibe1 As SytaVan.NTSFlowLayoutPanel

    Public WithEvents FmProgressivi As SytaVan.NTSGroupBox

    Public WithEvents FmVecchiRegistri As SytaVan.NTSGroupBox

    Public WithEvents FmAccise As SytaVan.NTSGroupBox

    Public WithEvents FlDibe2 As SytaVan.NTSFlowLayoutPanel

    Public WithEvents fmSpeditore As SytaVan.NTSGroupBox

    Public WithEvents edTb_SpeditoreContoGaranzia As SytaVan.NTSTextBoxStr

    Public WithEvents lbTb_SpeditoreContoGaranzia As SytaVan.NTSLabel

    Public WithEvents cbTb_TipologiaGaranti As SytaVan.NTSComboBox

    Public WithEvents cbTb_SpeditoreTipologiaGaranzia As SytaVan.NTSComboBox

    Public WithEvents lbTb_TipologiaGaranti As SytaVan.NTSLabel

    Public WithEvents lbTb_SpeditoreTipologiaGaranzia As SytaVan.NTSLabel

    Public WithEvents FmLuogoSpedizione As SytaVan.NTSGroupBox

    Public WithEvents edTb_LuogoSpedLocalita As SytaVan.NTSTextBoxStr

    Public WithEvents edTb_LuogoSpedCAP As SytaVan.NTSTextBoxStr

    Public WithEvents lbTb_LuogoSpedLocalita As SytaVan.NTSLabel

    Public WithEvents edTb_LuogoSpedNumeroCivico As SytaVan.NTSTextBoxStr

    Public WithEvents lbTb_LuogoSpedCAP As SytaVan.NTSLabel

    Public WithEvents edTb_LuogoSpedIndirizzo As SytaVan.NTSTextBoxStr

    Public WithEvents lbTb_LuogoSpedNumeroCivico As SytaVan.NTSLabel

    Public WithEvents lbTb_LuogoSpedIndirizzo As SytaVan.NTSLabel

    Public WithEvents lbTb_LuogoSpedAccisa As SytaVan.NTSLabel

    Public WithEvents edTb_LuogoSpedAccisa As SytaVan.NTSTextBoxStr

    Public WithEvents lbTb_LuogoSpedDenominazione As SytaVan.NTSLabel

    Public WithEvents edTb_LuogoSpedDenominazione As SytaVan.NTSTextBoxStr

    Public WithEvents FmParametriDogane As SytaVan.NTSGroupBox

    Public WithEvents edTb_ProgressivoSede As SytaVan.NTSTextBoxStr

    Public WithEvents edTb_CodiceUA As SytaVan.NTSTextBoxStr

    Public WithEvents lbTb_ProgressivoSede As SytaVan.NTSLabel

    Public WithEvents lbTb_CodiceUA As SytaVan.NTSLabel

    Public WithEvents edTb_UtenteTelematico As SytaVan.NTSTextBoxStr

    Public WithEvents lbTb_UtenteTelematico As SytaVan.NTSLabel

    Public WithEvents edTb_PasswordKeystore As SytaVan.NTSTextBoxStr

    Public WithEvents lbTb_PasswordKeystore As SytaVan.NTSLabel

    Public WithEvents edTb_PasswordTelematico As SytaVan.NTSTextBoxStr

    Public WithEvents lbTb_PasswordTelematico As SytaVan.NTSLabel

    Public WithEvents FmRepository As SytaVan.NTSGroupBox

    Public WithEvents cbTb_TipoImballaggio As SytaVan.NTSComboBox

    Public WithEvents lbTb_TipoImballaggio As SytaVan.NTSLabel

    Public WithEvents edTb_FileCertificato As SytaVan.NTSTextBoxStr

    Public WithEvents lbTb_FileCertificato As SytaVan.NTSLabel

    Public WithEvents edTb_CartellaDestinazione As SytaVan.NTSTextBoxStr

    Public WithEvents lbTb_CartellaDestinazione As SytaVan.NTSLabel

    Public WithEvents edTb_SezioneDoganale As SytaVan.NTSTextBoxStr

    Public WithEvents lbTb_SezioneDoganale As SytaVan.NTSLabel

    Public WithEvents lbTb_codfiscpariva As SytaVan.NTSLabel

    Public WithEvents edTb_codfiscpariva As SytaVan.NTSTextBoxStr

    Public WithEvents fmGaranzia As SytaVan.NTSGroupBox

    Public WithEvents cbTb_tipodeposito As SytaVan.NTSComboBox

    Public WithEvents lbTb_tipodeposito As SytaVan.NTSLabel

    Public WithEvents TabPage4 As SytaVan.NTSTabPage

    Public WithEvents pnDibe3 As SytaVan.NTSPanel

    Public WithEvents flDibe3 As SytaVan.NTSFlowLayoutPanel

    Public WithEvents fmAttivazione As SytaVan.NTSGroupBox

    Public WithEvents lbMatricolaBusiness As SytaVan.NTSLabel

    Public WithEvents edMatricolaBusiness As SytaVan.NTSTextBoxStr

    Public WithEvents lbPartitaIvaBusiness As SytaVan.NTSLabel

    Public WithEvents edPartitaIvaBusiness As SytaVan.NTSTextBoxStr

    Public WithEvents lbMatricola15gradi As SytaVan.NTSLabel

    Public WithEvents edMatricola15gradi As SytaVan.NTSTextBoxStr

#End Region

End Class
