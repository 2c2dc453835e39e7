''' <summary>
''' Designation of the product on a generic operation line, grouping classification, origin,
''' composition and alcohol data; cGENERICOProdotto1 holds one through its Prodotto property.
''' </summary>
Public Class cGENERICODesignProd1
    Public Property CodCategoria As String
    Public Property AttoCert As String
    Public Property CodClassificazione As String
    Public Property CodDopIgp As String
    Public Property PercIgp As Decimal
    Public Property CodEbacchus As String
    Public Property OrigineUve As String
    Public Property Provenienza As String
    ''' <summary>
    ''' All four list properties start as Nothing, so a caller must assign a list before adding
    ''' codes to it.
    ''' </summary>
    Public Property PaesiProvenienza As List(Of cPaesiProvenienza)
    Public Property ZonaViticola As String
    Public Property Varieta As List(Of cVarieta)
    Public Property AltreVarieta As String
    Public Property CodSottozona As String
    Public Property CodVigna As String
    Public Property Colore As String
    Public Property Menzioni As List(Of cMenzioni)
    Public Property Biologico As String
    Public Property CodTenoreZucch As String
    Public Property PraticheEnologiche As List(Of cPraticheEnologiche)
    Public Property Annata As cTipoAnnata
    ''' <summary>
    ''' Decimal and Date properties that are never set read as 0 and Date.MinValue rather than
    ''' Nothing.
    ''' </summary>
    Public Property TitoloAlcolPot As Decimal
    Public Property TitoloAlcolEff As Decimal
    Public Property TitoloAlcoTot As Decimal
    Public Property MassaVolumica As Decimal
    Public Property StatoFisico As String
    Public Property DataCertDOP As Date
    Public Property NumCertDOP As String
End Class
