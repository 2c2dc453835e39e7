''' <summary>
''' Wraps one container code string, which the only constructor requires.
''' </summary>
Public Class cCodRecipente
    Public Property Codice As String
    Public Sub New(VasoVinario As String)
        Codice = VasoVinario
    End Sub
End Class
