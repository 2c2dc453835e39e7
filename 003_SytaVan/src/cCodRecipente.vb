''' <summary>
''' Wraps one container code string, which is set through the constructor.
''' </summary>
Public Class cCodRecipente
    Public Property Codice As String
    Public Sub New(ByVal VasoVinario As String)
        Codice = VasoVinario
    End Sub
End Class
