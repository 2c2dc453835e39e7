''' <summary>
''' Holds two identifier strings, one for a natural person and one for a legal entity.
''' </summary>
Public Class cCUAA
    Public Sub New()
    End Sub

    Public Property PersonaFisica As String

    Public Property PersonaGiuridica As String

End Class
