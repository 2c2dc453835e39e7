' Partial child form whose public fields hold objects and datasets that other code can set and
' read directly.
Partial Public Class FRM15ACTL
    Inherits SytaVan.FRM__CHIL

#Region "Campi modulo"
#End Region

#Region "Variabili"
    ' Oggetto Tele del programma
    Public oCleTele As CLE15ACTL
    Public oCallParams As CLE__CLDP
    Public dsNufo As DataSet
    Public oCleBoll As CLEVEBOLL
    Public dsBoll As DataSet
#End Region

#Region "Dichiarazioni"
#End Region

    ''' <summary>
    ''' WithEvents lets methods handle this panel's events through Handles clauses.
    ''' </summary>
    Friend WithEvents NtsPanel1 As SytaVan.NTSPanel
End Class
