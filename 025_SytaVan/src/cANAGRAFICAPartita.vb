''' <summary>
''' Record of one partita's registry fields; through IEquatable, two records count as equal when
''' their NumPartita values match.
''' </summary>
Public Class cAnagraficaPartita
    Implements IEquatable(Of cAnagraficaPartita)
    Public Property NumPartita As String
    Public Property NumSerie As String
    Public Property Cod_lotto As String
    Public Property NumIniContr As String
    Public Property NumFinContr As String
    Public Property NumConf As Integer
    Public Property VolNominale As Decimal
    Public Property Category As String
    Public Sub New()

    End Sub
    Public Overloads Function Equals(other As cAnagraficaPartita) As Boolean Implements IEquatable(Of cAnagraficaPartita).Equals
        ' Only NumPartita is compared. VB string = treats Nothing and "" as equal. When the
        ' numbers differ, the function reaches End Function without a Return and so yields False.
        If Me.NumPartita = other.NumPartita Then Return True
    End Function
End Class
