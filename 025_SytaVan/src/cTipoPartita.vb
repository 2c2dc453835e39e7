''' <summary>
''' Holds the data of one batch as plain read/write properties with no checks. The values are a
''' nominal volume, a count of packages, and string fields for a series number, a start and end
''' control number and a lot. Strings stay Nothing until they are assigned.
''' </summary>
Public Class cTipoPartita
    Private mVolNominale As Decimal
    Property VolNominale() As Decimal
        Get
            Return mVolNominale
        End Get
        Set(ByVal Value As Decimal)
            mVolNominale = Value
        End Set
    End Property

    Private mNumConf As Integer
    Property NumConf() As Integer
        Get
            Return mNumConf
        End Get
        Set(ByVal Value As Integer)
            mNumConf = Value
        End Set
    End Property

    Private mNumSerie As String
    Property NumSerie() As String
        Get
            Return mNumSerie
        End Get
        Set(ByVal Value As String)
            mNumSerie = Value
        End Set
    End Property
    Private mNumIniContr As String
    Property NumIniContr() As String
        Get
            Return mNumIniContr
        End Get
        Set(ByVal Value As String)
            mNumIniContr = Value
        End Set
    End Property
    Private mNumFinContr As String
    Property NumFinContr() As String
        Get
            Return mNumFinContr
        End Get
        Set(ByVal Value As String)
            mNumFinContr = Value
        End Set
    End Property
    Private mLotto As String
    Property Lotto() As String
        Get
            Return mLotto
        End Get
        Set(ByVal Value As String)
            mLotto = Value
        End Set
    End Property
End Class
