''' <summary>
''' Wraps one mention code, which the only constructor supplies.
''' </summary>
Public Class cMenzioni
    Public Property Codice As String
    Public Sub New(Menzione As String)
        Codice = Menzione
    End Sub
End Class
