''' <summary>
''' Wraps one country-of-origin code string, which is set through the constructor.
''' </summary>
Public Class cPaesiProvenienza
    Public Property Codice As String
    Public Sub New(ByVal Paese As String)
        Codice = Paese
    End Sub
End Class
