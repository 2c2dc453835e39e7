''' <summary>
''' One product line of a generic operation, carrying containers, partite, quantity and designation.
''' </summary>
Public Class cGENERICOProdotto1
    Public Property CodRecipiente As List(Of cCodRecipente)
    Public Property Partita As List(Of cTipoPartita)
    Public Property Quantita As Decimal
    Public Property Prodotto As cGENERICODesignProd1

End Class
