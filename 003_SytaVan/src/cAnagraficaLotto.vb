''' <summary>
''' Lot master record holding a code and a description. Typed equality compares only CODICE, so lots
''' with the same code but different descriptions count as equal.
''' </summary>
Public Class cAnagraficaLotto
    Implements IEquatable(Of cAnagraficaLotto)

    Public Property CODICE As String
    Public Property DESCRIZIONE As String

    Public Overloads Function Equals(other As cAnagraficaLotto) As Boolean Implements IEquatable(Of cAnagraficaLotto).Equals
        If Me.CODICE = other.CODICE Then
            Return True

        Else
            Return False
        End If
    End Function


End Class
