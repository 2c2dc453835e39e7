''' <summary>
''' Lot code and description, which IEquatable treats as equal when CODICE matches.
''' </summary>
Public Class cAnagraficaLotto
    Implements IEquatable(Of cAnagraficaLotto)
    Public Property CODICE As String
    Public Property DESCRIZIONE As String
    Public Sub New()

    End Sub
    Public Overloads Function Equals(other As cAnagraficaLotto) As Boolean Implements IEquatable(Of cAnagraficaLotto).Equals
        ' A mismatch reaches End Function, which returns False by default.
        If Me.CODICE = other.CODICE Then Return True
    End Function
End Class
