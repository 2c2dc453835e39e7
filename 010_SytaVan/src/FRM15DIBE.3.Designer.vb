Partial Class FRM15DIBE
    Inherits FRM__CHIL

#Region " Campi Designer "

    Public WithEvents lbtb_datadaa As SytaVan.SOLNONEXLabel

    Public WithEvents lbtb_saldo As SytaVan.SOLNONEXLabel

    Public WithEvents lbtb_numdaa As SytaVan.SOLNONEXLabel

    Public WithEvents lbtb_progregimb As SytaVan.SOLNONEXLabel

    Public WithEvents lbtb_progdataimb As SytaVan.SOLNONEXLabel

    Public WithEvents lbtb_progregvuo As SytaVan.SOLNONEXLabel

    Public WithEvents lbtb_progdatavuo As SytaVan.SOLNONEXLabel

    Public WithEvents lbtb_progregvinif As SytaVan.SOLNONEXLabel

    Public WithEvents lbtb_progdatavinif As SytaVan.SOLNONEXLabel

    Public WithEvents lbtb_progregfrizzanti As SytaVan.SOLNONEXLabel

    Public WithEvents lbtb_progdatafrizzanti As SytaVan.SOLNONEXLabel

    Public WithEvents lbtb_progregMCR As SytaVan.SOLNONEXLabel

    Public WithEvents lbtb_progdataMCR As SytaVan.SOLNONEXLabel

    Public WithEvents lbtb_progregspumanti As SytaVan.SOLNONEXLabel

    Public WithEvents lbtb_progdataspumanti As SytaVan.SOLNONEXLabel

    Public WithEvents lbtb_saldoPrec As SytaVan.SOLNONEXLabel

    Public WithEvents FlDibe1 As SytaVan.SOLNONEXFlowLayoutPanel

    Public WithEvents FmProgressivi As SytaVan.SOLNONEXGroupBox

    Public WithEvents FmVecchiRegistri As SytaVan.SOLNONEXGroupBox

    Public WithEvents FmAccise As SytaVan.SOLNONEXGroupBox

    Public WithEvents FlDibe2 As SytaVan.SOLNONEXFlowLayoutPanel

    Public WithEvents fmSpeditore As SytaVan.SOLNONEXGroupBox

    Public WithEvents edTb_SpeditoreContoGaranzia As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents lbTb_SpeditoreContoGaranzia As SytaVan.SOLNONEXLabel

    Public WithEvents cbTb_TipologiaGaranti As SytaVan.SOLNONEXComboBox

    Public WithEvents cbTb_SpeditoreTipologiaGaranzia As SytaVan.SOLNONEXComboBox

    Public WithEvents lbTb_TipologiaGaranti As SytaVan.SOLNONEXLabel

    Public WithEvents lbTb_SpeditoreTipologiaGaranzia As SytaVan.SOLNONEXLabel

    Public WithEvents FmLuogoSpedizione As SytaVan.SOLNONEXGroupBox

    Public WithEvents edTb_LuogoSpedLocalita As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents edTb_LuogoSpedCAP As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents lbTb_LuogoSpedLocalita As SytaVan.SOLNONEXLabel

    Public WithEvents edTb_LuogoSpedNumeroCivico As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents lbTb_LuogoSpedCAP As SytaVan.SOLNONEXLabel

    Public WithEvents edTb_LuogoSpedIndirizzo As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents lbTb_LuogoSpedNumeroCivico As SytaVan.SOLNONEXLabel

    Public WithEvents lbTb_LuogoSpedIndirizzo As SytaVan.SOLNONEXLabel

    Public WithEvents lbTb_LuogoSpedAccisa As SytaVan.SOLNONEXLabel

    Public WithEvents edTb_LuogoSpedAccisa As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents lbTb_LuogoSpedDenominazione As SytaVan.SOLNONEXLabel

    Public WithEvents edTb_LuogoSpedDenominazione As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents FmParametriDogane As SytaVan.SOLNONEXGroupBox

    Public WithEvents edTb_ProgressivoSede As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents edTb_CodiceUA As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents lbTb_ProgressivoSede As SytaVan.SOLNONEXLabel

    Public WithEvents lbTb_CodiceUA As SytaVan.SOLNONEXLabel

    Public WithEvents edTb_UtenteTelematico As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents lbTb_UtenteTelematico As SytaVan.SOLNONEXLabel

    Public WithEvents edTb_PasswordKeystore As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents lbTb_PasswordKeystore As SytaVan.SOLNONEXLabel

    Public WithEvents edTb_PasswordTelematico As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents lbTb_PasswordTelematico As SytaVan.SOLNONEXLabel

    Public WithEvents FmRepository As SytaVan.SOLNONEXGroupBox

    Public WithEvents cbTb_TipoImballaggio As SytaVan.SOLNONEXComboBox

    Public WithEvents lbTb_TipoImballaggio As SytaVan.SOLNONEXLabel

    Public WithEvents edTb_FileCertificato As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents lbTb_FileCertificato As SytaVan.SOLNONEXLabel

    Public WithEvents edTb_CartellaDestinazione As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents lbTb_CartellaDestinazione As SytaVan.SOLNONEXLabel

    Public WithEvents edTb_SezioneDoganale As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents lbTb_SezioneDoganale As SytaVan.SOLNONEXLabel

    Public WithEvents lbTb_codfiscpariva As SytaVan.SOLNONEXLabel

    Public WithEvents edTb_codfiscpariva As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents fmGaranzia As SytaVan.SOLNONEXGroupBox

    Public WithEvents cbTb_tipodeposito As SytaVan.SOLNONEXComboBox

    Public WithEvents lbTb_tipodeposito As SytaVan.SOLNONEXLabel

    Public WithEvents TabPage4 As SytaVan.SOLNONEXTabPage

    Public WithEvents pnDibe3 As SytaVan.SOLNONEXPanel

    Public WithEvents flDibe3 As SytaVan.SOLNONEXFlowLayoutPanel

    Public WithEvents fmAttivazione As SytaVan.SOLNONEXGroupBox

    Public WithEvents lbMatricolaBusiness As SytaVan.SOLNONEXLabel

    Public WithEvents edMatricolaBusiness As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents lbPartitaIvaBusiness As SytaVan.SOLNONEXLabel

    Public WithEvents edPartitaIvaBusiness As SytaVan.SOLNONEXTextBoxStr

    Public WithEvents lbMatricola15gradi As SytaVan.SOLNONEXLabel

    Public WithEvents edMatricola15gradi As SytaVan.SOLNONEXTextBoxStr

#End Region

End Class
