''' <summary>
''' A registered operation with its document data, customer and product lines. IEquatable treats two
''' operations as equal when document code, number and date all match.
''' </summary>
Public Class cOperazione
    Implements IEquatable(Of cOperazione)
    Public Property DataRegistrazione As Date
    Public Property CodiceDocumento As String
    Public Property NumeroDoc As String
    Public Property NumeroDoc2 As String
    Public Property DataDocumento As Date
    Public Property NumeroDraft As String
    Public Property ProgDaaArcRif As Integer
    Public Property Cliente As cSoggetto
    Public Property CodiceAccisa As String
    Public Property CodiceTA11 As String
    Public Property CodiceTA06_Uscita As String
    Public Property EstremiPEC As String
    Public Property DataFiscale As Date
    Public Property Note As String
    ''' <summary>
    ''' Prodotto starts as an empty list. The four document fields below default to "" or 0 rather
    ''' than Nothing.
    ''' </summary>
    Public Property Prodotto As New List(Of cProdotto)
    Public Property TipoDocumento As String = ""
    Public Property AnnoDocumento As Integer = 0
    Public Property SerieDocumento As String = ""
    Public Property NumeroDocumento As Integer = 0
    Public Sub New()
        ' These three strings start empty, so they are never Nothing before a caller assigns them.
        NumeroDraft = ""
        EstremiPEC = ""
        NumeroDoc2 = ""
    End Sub
    Public Overloads Function Equals(other As cOperazione) As Boolean Implements IEquatable(Of cOperazione).Equals
        ' The Date comparison includes the time part. Any mismatch falls through to the default
        ' False.
        If Me.CodiceDocumento = other.CodiceDocumento AndAlso Me.NumeroDoc = other.NumeroDoc AndAlso Me.DataDocumento = other.DataDocumento Then Return True
    End Function
End Class
