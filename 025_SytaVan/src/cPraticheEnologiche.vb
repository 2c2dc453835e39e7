''' <summary>
''' Wraps one practice code, which is passed to the only constructor.
''' </summary>
Public Class cPraticheEnologiche
    Public Property Codice As String
    Public Sub New(Pratica As String)
        Codice = Pratica
    End Sub
End Class
