Partial Class FRM15DICN
    Inherits FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        bOK = False
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public WithEvents cmdSeleziona As NTSButton
    Public WithEvents cmdAnnulla As NTSButton
    Public WithEvents pnfiltri As NTSPanel
    Public WithEvents lbAdata As NTSLabel
    Public WithEvents lbDadata As NTSLabel
    Public WithEvents lbAconto As NTSLabel
    Public WithEvents lbDaconto As NTSLabel
    Public WithEvents edDataA As NTSTextBoxData
    Public WithEvents edDataDa As NTSTextBoxData
    Public WithEvents edContoA As NTSTextBoxNum
    Public WithEvents edContoDa As NTSTextBoxNum
    Public WithEvents pnCommandbutton As NTSPanel
    Public WithEvents pnTop As NTSPanel
    Public WithEvents cmdOK As NTSButton
    Public WithEvents pnGrid As NTSPanel
    Public WithEvents edSerieDa As NTSTextBoxStr
    Public WithEvents edNumDa As NTSTextBoxNum
    Public WithEvents edNumA As NTSTextBoxNum
    Public WithEvents lbAnnoDis As NTSLabel
    Public WithEvents lbNumDis As NTSLabel
    Public WithEvents lbTipoStampa As NTSLabel
    Public WithEvents edDataDis As NTSTextBoxData
    Public WithEvents lbDataDis As NTSLabel
    Public WithEvents NtsLabel1 As NTSLabel
    Public WithEvents NtsLabel2 As NTSLabel
    Public WithEvents edSerieA As NTSTextBoxStr
    Public WithEvents edSerie01 As NTSTextBoxStr
    Public WithEvents edSerie02 As NTSTextBoxStr
    Public WithEvents edSerie03 As NTSTextBoxStr
    Public WithEvents edSerie04 As NTSTextBoxStr
    Public WithEvents edSerie05 As NTSTextBoxStr
    Public WithEvents edSerie06 As NTSTextBoxStr
    Public WithEvents edSerie07 As NTSTextBoxStr
    Public WithEvents edSerie08 As NTSTextBoxStr
    Public WithEvents edSerie09 As NTSTextBoxStr
End Class
