''' <summary>
''' Header of one generic operation with its code, number, dates, supporting-document reference,
''' supplier and customer codes, and the product lines it covers.
''' </summary>
Public Class cGENERICOOperazione
    Public Sub New()
        ' Only the product list is created up front, so callers can add products without checking
        ' for Nothing.
        GENERICOProdotto1 = New System.Collections.Generic.List(Of cGENERICOProdotto1)()
    End Sub

    Public Property CodiceOperazione As String
    Public Property NumOperazione As Integer
    Public Property DataOperazione As Date
    Public Property EsoneroDeroga As String
    Public Property NumGiustificativo As String
    Public Property DataGiustificativo As Date
    Public Property CodFornitore As String
    Public Property CodCommittente As String
    Public Property Note As String
    Public Property GENERICOProdotto1 As System.Collections.Generic.List(Of cGENERICOProdotto1)
End Class
