''' <summary>
''' Wraps one mention code string, which is set through the constructor.
''' </summary>
Public Class cMenzioni
    Public Property Codice As String
    Public Sub New(ByVal Menzione As String)
        Codice = Menzione
    End Sub
End Class
