''' <summary>
''' Batch master record holding a series, a lot code, a start and end control number, a package
''' count, a nominal volume and a category. Typed equality identifies a batch by NumPartita alone.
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

    Public Overloads Function Equals(other As cAnagraficaPartita) As Boolean Implements IEquatable(Of cAnagraficaPartita).Equals
        ' Only NumPartita is compared. VB string equality treats Nothing and an empty string as
        ' equal, so two batches that both lack a number match.
        If Me.NumPartita = other.NumPartita Then
            Return True

        Else
            Return False
        End If
    End Function


End Class
