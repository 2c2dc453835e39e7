''' <summary>
''' One generic operation, with its document references and the product lines it moves.
''' </summary>
Public Class cGENERICOOperazione
    Public Property CodiceOperazione As String
    Public Property NumOperazione As Integer
    Public Property DataOperazione As Date
    Public Property EsoneroDeroga As String
    Public Property NumGiustificativo As String
    Public Property DataGiustificativo As Date
    Public Property CodFornitore As String
    Public Property CodCommittente As String
    Public Property Note As String
    ''' <summary>
    ''' This starts as an empty list, so lines can be added without assigning a list first.
    ''' </summary>
    Public Property GENERICOProdotto1 As New List(Of cGENERICOProdotto1)

End Class
