''' <summary>
''' One product line of a generic operation, holding containers, batches, a quantity and a
''' designation. Its lists and designation start as Nothing.
''' </summary>
Public Class cGENERICOProdotto1
    Public Property CodRecipiente As System.Collections.Generic.List(Of cCodRecipente)
    Public Property Partita As System.Collections.Generic.List(Of cTipoPartita)
    Public Property Quantita As Decimal
    Public Property Prodotto As cGENERICODesignProd1
End Class
