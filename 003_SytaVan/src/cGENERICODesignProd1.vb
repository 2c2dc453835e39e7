''' <summary>
''' Product designation block for a generic operation. It mirrors most classification fields of
''' cAnagraficaProdotto, but holds countries, varieties, mentions and oenological practices as lists
''' of wrapper objects and adds three alcohol-strength values.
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
    ''' Unlike in cAnagraficaProdotto, none of the lists here are created by the class, so each
    ''' stays Nothing until a caller assigns it.
    ''' </summary>
    Public Property PaesiProvenienza As System.Collections.Generic.List(Of cPaesiProvenienza)
    Public Property ZonaViticola As String
    Public Property Varieta As System.Collections.Generic.List(Of cVarieta)
    Public Property AltreVarieta As String
    Public Property CodSottozona As String
    Public Property CodVigna As String
    Public Property Colore As String
    Public Property Menzioni As System.Collections.Generic.List(Of cMenzioni)
    Public Property Biologico As String
    Public Property CodTenoreZucch As String
    Public Property PraticheEnologiche As System.Collections.Generic.List(Of cPraticheEnologiche)
    Public Property Annata As cTipoAnnata
    Public Property TitoloAlcolPot As Decimal
    Public Property TitoloAlcolEff As Decimal
    Public Property TitoloAlcoTot As Decimal
    Public Property MassaVolumica As Decimal
    Public Property StatoFisico As String
    ''' <summary>
    ''' As a Date value, an unset DataCertDOP holds Date's default (midnight, 1 January of year 1),
    ''' not Nothing.
    ''' </summary>
    Public Property DataCertDOP As Date
    Public Property NumCertDOP As String
End Class
