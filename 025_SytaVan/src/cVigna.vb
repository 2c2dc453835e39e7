''' <summary>
''' Describes a vineyard by code and description. Its IEquatable implementation compares only
''' CodiceVigna, so lookups that use the default equality comparer, such as List.Contains, match two
''' instances with the same code whatever their descriptions.
''' </summary>
Public Class cVigna
    Implements IEquatable(Of cVigna)

    Private mCodiceVigna As String
    Property CodiceVigna() As String
        Get
            Return mCodiceVigna
        End Get
        Set(ByVal Value As String)
            mCodiceVigna = Value
        End Set
    End Property

    Private mDescrizioneVigna As String
    Property DescrizioneVigna() As String
        Get
            Return mDescrizioneVigna
        End Get
        Set(ByVal Value As String)
            mDescrizioneVigna = Value
        End Set
    End Property

    Public Function Equals(other As cVigna) As Boolean Implements IEquatable(Of cVigna).Equals
        Return Me.CodiceVigna = other.CodiceVigna
    End Function
End Class
