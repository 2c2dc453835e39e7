''' <summary>
''' Registry record of one article, with its weights, measures and classification codes. IEquatable
''' matches two records by Articolo alone, and NC is normalized each time it is read.
''' </summary>
Public Class cAnagraficaProdotto
    Implements IEquatable(Of cAnagraficaProdotto)
    Public Property Articolo As String
    Public Property Descrizione As String = ""
    Public Property Grado As Decimal
    Public Property Capacita As Decimal
    Public Property Densita As Decimal
    Public Property PesoLordo As Decimal
    Public Property PesoNetto As Decimal
    Public Property UM_Logistica As String
    Public Property CodiceTA16 As String
    ''' <summary>
    ''' Unless a caller sets them, new records start with TipoArticolo "V" and an empty Descrizione.
    ''' </summary>
    Public Property TipoArticolo As String = "V"
    Public Property GruppoArticolo As String
    Public Property CodiceT010 As String
    Public Property TipoQualita As String
    Public Property CodEbacchus As String
    Public Property CPA As String
    Private mNC As String
    ''' <summary>
    ''' The raw value stays in mNC and every dot is stripped on read, so "22.04.21" reads back as
    ''' "220421"; Nothing reads back as Nothing.
    ''' </summary>
    Public Property NC As String
        Get
            Return If(mNC Is Nothing, Nothing, mNC.Replace(".", ""))
        End Get
        Set(ByVal value As String)
            mNC = value
        End Set
    End Property

    Public Property Taric As String
    Public Property Cadd As String
    Public Property TipoBirra As String

    Public Sub New()

    End Sub

    Public Overloads Function Equals(other As cAnagraficaProdotto) As Boolean Implements IEquatable(Of cAnagraficaProdotto).Equals
        ' Only Articolo counts. When the codes differ, the function falls off the end, where VB
        ' returns False.
        If Me.Articolo = other.Articolo Then Return True
    End Function
End Class
