''' <summary>
''' Wraps one oenological-practice code string, which is set through the constructor.
''' </summary>
Public Class cPraticheEnologiche
    Public Property Codice As String
    Public Sub New(ByVal Pratica As String)
        Codice = Pratica
    End Sub
End Class
