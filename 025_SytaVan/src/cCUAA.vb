''' <summary>
''' Holds two string identifiers, PersonaFisica and PersonaGiuridica, with no logic.
''' </summary>
Public Class cCUAA
    Public Sub New()

    End Sub

    Public Property PersonaFisica As String
    Public Property PersonaGiuridica As String
End Class
