Imports SytaVan.CLN__STD
Partial Class FRM15DICN
    Inherits FRM__CHIL

    Public WithEvents edSerie10 As NTSTextBoxStr
    Public WithEvents edSerie11 As NTSTextBoxStr
    Public WithEvents edSerie12 As NTSTextBoxStr
    Public WithEvents edSerie13 As NTSTextBoxStr
    Public WithEvents edSerie14 As NTSTextBoxStr
    Public WithEvents edSerie15 As NTSTextBoxStr
    Public WithEvents edSerie16 As NTSTextBoxStr
    Public WithEvents edSerie17 As NTSTextBoxStr
    Public WithEvents edSerie18 As NTSTextBoxStr
    Public WithEvents edSerie19 As NTSTextBoxStr
    Public WithEvents edSerie20 As NTSTextBoxStr
    Public WithEvents edSerie21 As NTSTextBoxStr
    Public WithEvents edSerie22 As NTSTextBoxStr
    Public WithEvents edSerie23 As NTSTextBoxStr
    Public WithEvents edSerie24 As NTSTextBoxStr
    Public WithEvents edSerie25 As NTSTextBoxStr
    Public WithEvents edSerie26 As NTSTextBoxStr
    Public WithEvents edSerie27 As NTSTextBoxStr
    Public WithEvents edSerie28 As NTSTextBoxStr
    Public WithEvents edSerie29 As NTSTextBoxStr
    Public WithEvents edSerie30 As NTSTextBoxStr
    Public WithEvents edSerie31 As NTSTextBoxStr
    Public WithEvents edSerie32 As NTSTextBoxStr
    Public WithEvents edSerie33 As NTSTextBoxStr
    Public WithEvents edSerie34 As NTSTextBoxStr
    Public WithEvents edSerie35 As NTSTextBoxStr
    Public WithEvents edSerie36 As NTSTextBoxStr
    Public WithEvents edSerie37 As NTSTextBoxStr
    Public WithEvents edSerie38 As NTSTextBoxStr
    Public WithEvents edSerie39 As NTSTextBoxStr
    Public WithEvents edSerie40 As NTSTextBoxStr

    Public WithEvents edNum01 As NTSTextBoxNum
    Public WithEvents edNum02 As NTSTextBoxNum
    Public WithEvents edNum03 As NTSTextBoxNum
    Public WithEvents edNum04 As NTSTextBoxNum
    Public WithEvents edNum05 As NTSTextBoxNum
    Public WithEvents edNum06 As NTSTextBoxNum
    Public WithEvents edNum07 As NTSTextBoxNum
    Public WithEvents edNum08 As NTSTextBoxNum
    Public WithEvents edNum09 As NTSTextBoxNum
    Public WithEvents edNum10 As NTSTextBoxNum
    Public WithEvents edNum11 As NTSTextBoxNum
    Public WithEvents edNum12 As NTSTextBoxNum
    Public WithEvents edNum13 As NTSTextBoxNum
    Public WithEvents edNum14 As NTSTextBoxNum
    Public WithEvents edNum15 As NTSTextBoxNum
    Public WithEvents edNum16 As NTSTextBoxNum
    Public WithEvents edNum17 As NTSTextBoxNum
    Public WithEvents edNum18 As NTSTextBoxNum
    Public WithEvents edNum19 As NTSTextBoxNum
    Public WithEvents edNum20 As NTSTextBoxNum
    Public WithEvents edNum21 As NTSTextBoxNum

End Class
