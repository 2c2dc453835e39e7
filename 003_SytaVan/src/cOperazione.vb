''' <summary>
''' Operation record that ties one operation's type, external number, date, supporting document,
''' counterparties and note to its cProdotto lines, along with a document type, year, series and
''' number. Typed equality matches on type, external number and date together.
''' </summary>
Public Class cOperazione
    Implements IEquatable(Of cOperazione)

    Public Property OperationType As String

    Public Property NumeroOperazioneEsterno As String = ""

    Public Property DataOperazione As Date


    Public Property EsoneroDeroga As String

    Public Property NumGiustificativo As String

    Public Property DataGiustificativo As Date

    Public Property CodFornitore As String = ""

    Public Property CodCommittente As String

    Public Property soggettoNonAnagrafico As String

    Public Property Note As String

    Public Property Prodotto As New List(Of cProdotto)

    Public Property TipoDocumento As String = ""
    Public Property AnnoDocumento As Integer = 0
    Public Property SerieDocumento As String = ""
    Public Property NumeroDocumento As Integer = 0

    Public Overloads Function Equals(other As cOperazione) As Boolean Implements IEquatable(Of cOperazione).Equals
        ' All three must match. Since NumeroOperazioneEsterno defaults to an empty string, two
        ' operations of the same type and date that both lack an external number compare equal.
        If Me.OperationType = other.OperationType AndAlso Me.NumeroOperazioneEsterno = other.NumeroOperazioneEsterno AndAlso Me.DataOperazione = other.DataOperazione Then
            Return True
        Else
            Return False
        End If
    End Function




End Class
