''' <summary>
''' Postal address held as plain strings, including CAP, province, municipality and state.
''' </summary>
Public Class cIndirizzo
    Public Sub New()

    End Sub
    Public Property CAP As String
    Public Property Indirizzo As String
    Public Property Provincia As String
    Public Property Comune As String
    Public Property Stato As String

End Class
