''' <summary>
''' A party with its identity and address data and Boolean flags for customer, supplier and carrier
''' roles, which may all be set together; IEquatable compares parties by CodiceSoggetto.
''' </summary>
Public Class cSoggetto
    Implements IEquatable(Of cSoggetto)
    Public Property CodiceSoggetto As String
    Public Property Ragionesociale As String
    Public Property Indirizzo As String
    Public Property Cap As String
    Public Property Comune As String
    Public Property NumeroCivico As String
    Public Property Stato As String
    Public Property CodiceFiscale As String
    Public Property PartitaIVA As String
    Public Property CodiceT001 As String
    Public Property CodiceT015 As String
    Public Property Cliente As Boolean
    Public Property Fornitore As Boolean
    Public Property Trasportatore As Boolean
    ''' <summary>
    ''' Each instance creates its own Deposito, so the property is never Nothing unless it is
    ''' reassigned.
    ''' </summary>
    Public Property Deposito As New cDeposito
    Public Sub New()
        CodiceT001 = "it"
        CodiceT015 = "1"
    End Sub

    Public Overloads Function Equals(other As cSoggetto) As Boolean Implements IEquatable(Of cSoggetto).Equals
        ' Only CodiceSoggetto counts, and VB string = treats Nothing and "" alike. A mismatch
        ' returns False by falling off the end.
        If Me.CodiceSoggetto = other.CodiceSoggetto Then Return True
    End Function
End Class
