''' <summary>
''' Wraps one country code, which the only constructor supplies.
''' </summary>
Public Class cPaesiProvenienza
    Public Property Codice As String
    Public Sub New(Paese As String)
        Codice = Paese
    End Sub
End Class
