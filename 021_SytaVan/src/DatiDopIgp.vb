''' <summary>
''' Holds four string values as a plain data carrier: each property reads and writes its own private
''' field directly, with no validation or trimming, so any value, Nothing included, is stored as
''' given.
''' </summary>
Public Class DatiDopIgp
    ''' <summary>
    ''' Like the other three fields, this stays Nothing until its property is set, because no
    ''' constructor assigns a default.
    ''' </summary>
    Private mCodiceDopIgp As String
    Private mDescrizione As String
    Private mTipo As String
    Private mCodicePregresso As String

    Public Property CodiceDopIgp() As String
        Get
            Return mCodiceDopIgp
        End Get
        Set(ByVal value As String)
            mCodiceDopIgp = value
        End Set
    End Property
    Public Property Descrizione() As String
        Get
            Return mDescrizione
        End Get
        Set(ByVal value As String)
            mDescrizione = value
        End Set
    End Property
    Public Property Tipo() As String
        Get
            Return mTipo
        End Get
        Set(ByVal value As String)
            mTipo = value
        End Set
    End Property
    Public Property CodicePregresso() As String
        Get
            Return mCodicePregresso
        End Get
        Set(ByVal value As String)
            mCodicePregresso = value
        End Set
    End Property
End Class
