''' <summary>
''' Business entity of the deliveries print (BS15SCON): it writes nothing, it only checks the codes of
''' the filter boxes (collection centre TABHHRA, member ANAGRA, grape ARTICO) and gives their names.
''' </summary>
Public Class CLE15SCON
    Inherits CLE__BASE

    Private Moduli_P As Integer = 512
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    Public ReadOnly Property Moduli() As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Public ReadOnly Property ModuliExt() As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliSup() As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtn() As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

    ''' <summary>Centre code: 0 is valid with no name, another code must be in TABHHRA.</summary>
    Public Overridable Function edCentro_Validated(ByVal nCod As Integer, ByRef strDescr As String, ByRef strErr As String) As Boolean
        Return Valida(nCod.ToString, nCod = 0, "TABHHRA", "N", strDescr, strErr, oApp.Tr(Me, 128846877415886000, "Codice centro raccolta non corretto"))
    End Function

    ''' <summary>Member code: 0 is valid with no name, another code must be in ANAGRA.</summary>
    Public Overridable Function edConto_Validated(ByVal nCod As Integer, ByRef strDescr As String, ByRef strErr As String) As Boolean
        Return Valida(nCod.ToString, nCod = 0, "ANAGRA", "N", strDescr, strErr, oApp.Tr(Me, 128846877415886048, "Codice conferente non corretto"))
    End Function

    ''' <summary>Grape code: blank is valid with no name, another code must be in ARTICO.</summary>
    Public Overridable Function edCodart_Validated(ByVal sCod As String, ByRef strDescr As String, ByRef strErr As String) As Boolean
        Return Valida(sCod, sCod.Trim = "", "ARTICO", "S", strDescr, strErr, oApp.Tr(Me, 128846877415886049, "Codice articolo non corretto"))
    End Function

    Private Function Valida(ByVal strCod As String, ByVal bVuoto As Boolean, ByVal strTabella As String, ByVal strTipo As String, ByRef strDescr As String, ByRef strErr As String, ByVal strMsg As String) As Boolean
        Try
            strDescr = ""
            If bVuoto Then Return True
            If ocldBase.ValCodiceDb(strCod, oApp.Ditta, strTabella, strTipo, strDescr, Nothing, "", "", "") Then Return True
            strErr = strMsg
            Return False
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function
End Class
