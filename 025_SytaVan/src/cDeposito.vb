''' <summary>
''' The excise deposit of a party (customer, destination): the attributes written for it in the
''' register and e-DAS XML.
''' </summary>
Public Class cDeposito
    Public Property CodiceDeposito As String
    Public Property Ragionesociale As String
    Public Property Indirizzo As String
    Public Property NumeroCivico As String
    Public Property Cap As String
    Public Property Comune As String
    Public Property Stato As String
    Public Property CodiceFiscale As String
    Public Property PartitaIVA As String
    Public Property CodiceAccisa As String
    Public Property CodiceT001 As String
    Public Property CodiceTA06 As String
    Public Property CodiceTA22 As String
    Public Property Standard As Boolean
End Class
