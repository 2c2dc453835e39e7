''' <summary>
''' Record for a person or company, holding names, identifier codes, address fields and a subject
''' type. Typed equality identifies a subject by CodiceSoggetto alone.
''' </summary>
Public Class cSoggetto
    Implements IEquatable(Of cSoggetto)

    Public Property CodiceSoggetto As String

    Public Property Nome As String

    Public Property Cognome As String

    Public Property Ragionesociale As String

    Public Property PersonaFisica As String

    Public Property PersonaGiuridica As String

    Public Property Indirizzo As String

    Public Property Cap As String

    Public Property Comune As String

    Public Property Stato As String

    Public Property TipoSoggetto As String

    Public Overloads Function Equals(other As cSoggetto) As Boolean Implements IEquatable(Of cSoggetto).Equals
        ' A Nothing code equals an empty one under VB string equality.
        Return (Me.CodiceSoggetto) = other.CodiceSoggetto
    End Function


End Class
