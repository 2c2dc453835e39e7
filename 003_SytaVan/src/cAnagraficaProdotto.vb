''' <summary>
''' Product master record for a wine product: its classification, origin, grape varieties, label
''' mentions, vintage, ageing and certification data. Typed equality identifies a product by id
''' alone, so List(Of T).Contains and IndexOf find an entry by identifier even when every other
''' field differs.
''' </summary>
Public Class cAnagraficaProdotto
    Implements IEquatable(Of cAnagraficaProdotto)

    Public Property id As String
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so callers can read or concatenate it without
    ''' a null check.
    ''' </summary>
    Public Property Descrizione As String = ""
    Public Property AttoCert As String 'Atto di certificazione ( “DESIGNATION”, “CERTIFICATION”, “CERTIF_DES”,”NONE”, NON OBBLIGATORIO)
    Public Property CodClassificazione As String
    Public Property CodDopIgp As String
    Public Property PercIgp As Decimal
    Public Property CodEbacchus As String
    Public Property OrigineUve As String
    Public Property Provenienza As String
    ''' <summary>
    ''' This list and the Varieta, Menzioni, PraticheEnologiche and sAlias lists are created with
    ''' each instance, so items can be added at once, while the string properties other than
    ''' Descrizione start as Nothing.
    ''' </summary>
    Public Property PaesiProvenienza As New List(Of String)
    Public Property CodZonaViticola As String
    Public Property Varieta As New List(Of cVarieta)
    Public Property AltreVarieta As String
    Public Property CodSottozona As String
    Public Property CodVigna As String
    Public Property CodColore As String
    Public Property Menzioni As New List(Of String)
    Public Property Biologico As String 'B o I
    Public Property CodTenoreZucch As String
    Public Property PraticheEnologiche As New List(Of String)
    Public Property AnnataCodice As Integer
    Public Property AnnataPercentuale As Decimal
    Public Property GradoAcidita As Decimal
    Public Property GgInvecchiamento As Integer
    Public Property MassaVolumica As Decimal
    Public Property CodStatoFisico As String
    Public Property DataCertDOP As Date
    Public Property NumCertDOP As String
    Public Property MetodoPE As String
    Public Property Trattamenti As String
    Public Property CodPartita As String
    Public Property Category As String
    Public Property sAlias As New List(Of String)

    Public Overloads Function Equals(other As cAnagraficaProdotto) As Boolean Implements IEquatable(Of cAnagraficaProdotto).Equals
        ' Only id is compared, and a Nothing id equals an empty one under VB string equality.
        If Me.id = other.id Then
            Return True

        Else
            Return False
        End If
    End Function


End Class
