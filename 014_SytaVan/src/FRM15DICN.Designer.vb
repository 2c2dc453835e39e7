Partial Public Class FRM15DICN
    Inherits SytaVan.FRM__CHIL

    'DIPENDENZE RICHIESTE DAL DESIGNER VB 

    Private components As System.ComponentModel.IContainer

    Public oCallParams As SytaVan.CLE__CLDP
    Public oCleDica As SytaVan.CLE15DICA
    Public bOK As Boolean

    Friend WithEvents fmEstremiDistinta As SytaVan.NTSGroupBox
    Friend WithEvents edAnnoDis As SytaVan.NTSTextBoxNum
    Friend WithEvents rbDefinitiva As SytaVan.NTSRadioButton
    Friend WithEvents rbProva As SytaVan.NTSRadioButton
    Friend WithEvents edNumDis As SytaVan.NTSTextBoxNum
    Friend WithEvents pnSelezione As SytaVan.NTSPanel
    Friend WithEvents fmSelezioneImpegni As SytaVan.NTSGroupBox
    Friend WithEvents rbAlcuniNumeri As SytaVan.NTSRadioButton
    Friend WithEvents rbTuttiNumeri As SytaVan.NTSRadioButton
    Friend WithEvents fmDataImpegni As SytaVan.NTSGroupBox
    Friend WithEvents rbAlcuneDate As SytaVan.NTSRadioButton
    Friend WithEvents rbTutteDate As SytaVan.NTSRadioButton
    Friend WithEvents fmClienti As SytaVan.NTSGroupBox
    Friend WithEvents rbAlcuniClienti As SytaVan.NTSRadioButton
    Friend WithEvents rbTuttiClienti As SytaVan.NTSRadioButton
    Friend WithEvents fmSelezione As SytaVan.NTSGroupBox
    Friend WithEvents ckDatiContabili As SytaVan.NTSCheckBox
    Friend WithEvents ckTutto As SytaVan.NTSCheckBox
    Friend WithEvents fmElencoImpegni As SytaVan.NTSGroupBox
    Friend WithEvents pnImpegni4 As SytaVan.NTSPanel
    Friend WithEvents pnImpegni2 As SytaVan.NTSPanel
    Friend WithEvents pnImpegni3 As SytaVan.NTSPanel
    Friend WithEvents pnImpegni1 As SytaVan.NTSPanel
End Class
