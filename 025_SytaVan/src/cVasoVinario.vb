''' <summary>
''' Describes a vessel through a code, a description, a material, a registry code and a decimal
''' volume. Its IEquatable implementation compares only CodVaso. Collection lookups that use the
''' default equality comparer, such as List.Contains or IndexOf, therefore treat two instances with
''' the same CodVaso as equal, even when their other values differ.
''' </summary>
Public Class cVasoVinario

    Implements IEquatable(Of cVasoVinario)

    Private mCodVaso As String
    Property CodVaso() As String
        Get
            Return mCodVaso
        End Get
        Set(ByVal Value As String)
            mCodVaso = Value
        End Set
    End Property

    Private mDescrizione As String
    Property Descrizione() As String
        Get
            Return mDescrizione
        End Get
        Set(ByVal Value As String)
            mDescrizione = Value
        End Set
    End Property
    Private mMateriale As String
    Property Materiale() As String
        Get
            Return mMateriale
        End Get
        Set(ByVal Value As String)
            mMateriale = Value
        End Set
    End Property

    ''' <summary>The vessel's code in the national wine registry (part 003 writes it in place of CodVaso when set).</summary>
    Public Property CodiceSIAN As String

    Private mVolume As Decimal
    Property Volume() As Decimal
        Get
            Return mVolume
        End Get
        Set(ByVal Value As Decimal)
            mVolume = Value
        End Set
    End Property

    Public Function Equals(other As cVasoVinario) As Boolean Implements IEquatable(Of cVasoVinario).Equals
        Return Me.CodVaso = other.CodVaso
    End Function

End Class
