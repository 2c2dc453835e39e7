''' <summary>
''' Quantities of one article on an operation line, with its positions. Equals returns True for any
''' argument, so IEquatable lookups such as List.Contains match any cProdotto.
''' </summary>
Public Class cProdotto
    Implements IEquatable(Of cProdotto)
    Public Property Articolo As cAnagraficaProdotto
    Public Property Quantita As Decimal
    Public Property LitriAnidri As Decimal
    Public Property LitriIdrati As Decimal
    Public Property Colli As Decimal
    Public Property QuantitaLogistica As Decimal
    Public Property Posizione As Integer
    Public Property PosizioneReale As Integer

    Public Overloads Function Equals(other As cProdotto) As Boolean Implements IEquatable(Of cProdotto).Equals
        Return True
    End Function
End Class
