''' <summary>
''' This program's override of the host's article entity (CLEMGARTI), on which the article
''' duplication (CLE15DUAR) stands: the data of a duplication in progress.
''' </summary>
Public Class CLFMGARTI
    Inherits CLEMGARTI

    ''' <summary>True while DuplicaArticolo runs for the duplication.</summary>
    Public bDuplicazioneInCorso As Boolean = False
    ''' <summary>The code the article is duplicated to.</summary>
    Public strCodartDuar As String = ""
    ''' <summary>The article row being duplicated.</summary>
    Public dtrArtiRow As DataRow

    ''' <summary>The unit of measure of the article being duplicated, given to the new one.</summary>
    Public Overridable Function GetUnitaMisDuar() As String
        Return NTSCStr(dtrArtiRow("ar_unmis"))
    End Function
End Class
