Partial Public Class FRM15DICN
    Inherits SytaVan.FRM__CHIL

    'DIPENDENZE RICHIESTE DAL DESIGNER VB 

    Private components As System.ComponentModel.IContainer

    Public oCallParams As Nts.Bnlbmenu.CLE__CLDP
    Public oCleDica As Nts.Bnlbmenu.CLE15DICA
    Public bOK As Boolean

    Friend WithEvents fmEstremiDistinta As Nts.Winforms2023.NTSGroupBox
    Friend WithEvents edAnnoDis As Nts.Winforms2023.NTSTextBoxNum
    Friend WithEvents rbDefinitiva As Nts.Winforms2023.NTSRadioButton
    Friend WithEvents rbProva As Nts.Winforms2023.NTSRadioButton
    Friend WithEvents edNumDis As Nts.Winforms2023.NTSTextBoxNum
    Friend WithEvents pnSelezione As Nts.Winforms2023.NTSPanel
    Friend WithEvents fmSelezioneImpegni As Nts.Winforms2023.NTSGroupBox
    Friend WithEvents rbAlcuniNumeri As Nts.Winforms2023.NTSRadioButton
    Friend WithEvents rbTuttiNumeri As Nts.Winforms2023.NTSRadioButton
    Friend WithEvents fmDataImpegni As Nts.Winforms2023.NTSGroupBox
    Friend WithEvents rbAlcuneDate As Nts.Winforms2023.NTSRadioButton
    Friend WithEvents rbTutteDate As Nts.Winforms2023.NTSRadioButton
    Friend WithEvents fmClienti As Nts.Winforms2023.NTSGroupBox
    Friend WithEvents rbAlcuniClienti As Nts.Winforms2023.NTSRadioButton
    Friend WithEvents rbTuttiClienti As Nts.Winforms2023.NTSRadioButton
    Friend WithEvents fmSelezione As Nts.Winforms2023.NTSGroupBox
    Friend WithEvents ckDatiContabili As Nts.Winforms2023.NTSCheckBox
    Friend WithEvents ckTutto As Nts.Winforms2023.NTSCheckBox
    Friend WithEvents fmElencoImpegni As Nts.Winforms2023.NTSGroupBox
    Friend WithEvents pnImpegni4 As Nts.Winforms2023.NTSPanel
    Friend WithEvents pnImpegni2 As Nts.Winforms2023.NTSPanel
    Friend WithEvents pnImpegni3 As Nts.Winforms2023.NTSPanel
    Friend WithEvents pnImpegni1 As Nts.Winforms2023.NTSPanel
End Class
