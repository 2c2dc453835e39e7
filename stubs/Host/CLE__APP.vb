' Stand-in for the host's application object CLE__APP: the current company, folders, number formats,
' translation (Tr returns the given text) and message boxes. Its values come from settings
' (environment variables SYTAVAN_*), with defaults for this machine.
Imports System.IO

Public Class CLE__APP
    Public Enum DBTIPO
        DBAZI = 0
        DBPRC = 1
        DBDITT = 2
        DBPRINC = 3
    End Enum

    ''' <summary>The host's activation key. Demo "N": the parts' key checks run as on a licensed install.</summary>
    Public Class CLE__ACTKEY
        Public Demo As String = "N"
        Public Utenti As Integer = 1
    End Class

    Public Ditta As String = Impostazione("SYTAVAN_DITTA", "PROVA")
    ''' <summary>The host's details of the last error (none kept here).</summary>
    Public InfoError As String = ""
    Public Profilo As String = Impostazione("SYTAVAN_PROFILO", "SYTAVAN")
    Public User As New CLE__USER
    Public ServerDir As String
    Public NetDir As String
    Public ChildImageDir As String
    Public RptDir As String
    Public AscDir As String
    Public FormatQta As String = "#,##0.000"
    Public FormatImporti As String = "#,##0.00"
    Public FormatSconti As String = "#,##0.00"
    Public FormatPrzUn As String = "#,##0.00000"
    Public FormatPrzUnVal As String = "#,##0.00000"
    Public ValutaCorrente As String = "EUR"
    Public ScriviActlogD As Boolean = False
    Public ScriviActlog As Boolean = False
    Public ScriviActlog2 As Boolean = False
    Public ActKey As New CLE__ACTKEY
    Public BUSNET_VERSION As String = "1"
    Public BUSNET_SERVICERELEASE As String = "0"

    Public Class CLE__USER
        Public Nome As String = Environment.UserName
        Public Gruppo As String = ""
    End Class

    ''' <summary>The host's general options of a company.</summary>
    Public oGvar As New CLE__GVAR
    Public Class CLE__GVAR
        ''' <summary>Whether the company's work cycles are kept apart from its bills (external cycles): not here.</summary>
        Public Function CicliEsterni(ByVal strDitta As String) As Boolean
            Return False
        End Function
    End Class

    Public Sub New()
        Dim radice As String = Impostazione("SYTAVAN_DIR", Path.Combine(Path.GetTempPath, "sytavan"))
        ServerDir = AppDomain.CurrentDomain.BaseDirectory
        NetDir = ServerDir
        ChildImageDir = Path.Combine(radice, "Images")
        RptDir = Path.Combine(radice, "Rpt")
        AscDir = Path.Combine(radice, "Asc")
        For Each d As String In {ChildImageDir, RptDir, AscDir}
            Directory.CreateDirectory(d)
        Next
        ' The registry's schema of the telematic files (Rpt/schema.xsd, built into this library) when the report folder has none.
        If Not File.Exists(Path.Combine(RptDir, "schema.xsd")) Then
            Using r As Stream = GetType(CLE__APP).Assembly.GetManifestResourceStream("schema.xsd"), w As Stream = File.Create(Path.Combine(RptDir, "schema.xsd"))
                r.CopyTo(w)
            End Using
        End If
    End Sub

    Public Shared Function Impostazione(ByVal nome As String, ByVal predefinito As String) As String
        Dim v As String = Environment.GetEnvironmentVariable(nome)
        Return If(String.IsNullOrEmpty(v), predefinito, v)
    End Function

    ''' <summary>
    ''' Checks an Italian tax code: nTipo 2 a VAT number (11 digits, last one the check digit), 3 a
    ''' fiscal code (16 characters with the check letter last, or 11 digits as a VAT number).
    ''' </summary>
    Public Function CheckCfpi(ByVal nTipo As Integer, ByVal strCodice As String) As Boolean
        Dim s As String = strCodice.Trim.ToUpper
        If s.Length = 11 AndAlso s.All(AddressOf Char.IsDigit) Then
            Dim somma As Integer = 0
            For i As Integer = 0 To 9
                Dim n As Integer = AscW(s(i)) - 48
                If i Mod 2 = 1 Then n = If(n * 2 > 9, n * 2 - 9, n * 2)
                somma += n
            Next
            Return (10 - somma Mod 10) Mod 10 = AscW(s(10)) - 48
        End If
        If nTipo <> 3 OrElse Not System.Text.RegularExpressions.Regex.IsMatch(s, "^[A-Z0-9]{15}[A-Z]$") Then Return False
        Dim dispari() As Integer = {1, 0, 5, 7, 9, 13, 15, 17, 19, 21, 2, 4, 18, 20, 11, 3, 6, 8, 12, 14, 16, 10, 22, 25, 24, 23}
        Dim tot As Integer = 0
        For i As Integer = 0 To 14
            Dim v As Integer = If(Char.IsDigit(s(i)), AscW(s(i)) - 48, AscW(s(i)) - 65)
            tot += If(i Mod 2 = 0, dispari(v), v)
        Next
        Return ChrW(65 + tot Mod 26) = s(15)
    End Function

    ''' <summary>Translation: the stand-in keeps the given Italian text.</summary>
    Public Function Tr(ByRef oForm As Object, ByVal lId As Long, ByVal strTesto As String, ParamArray args() As Object) As String
        Return strTesto
    End Function

    Public Function MsgBoxErr(ByVal strTesto As String, Optional ByVal strTitolo As String = "") As DialogResult
        Return NTSMessaggi.Mostra(strTesto, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Function

    ''' <summary>The host's input dialog (InputBoxNew): a prompt and its default; strTipo the kind of value ("N" a number).</summary>
    Public Function InputBoxNew(ByVal strPrompt As String, ByVal strDefault As String, ByVal strTipo As String, ByVal bPar As Boolean) As String
        Return New SytaVan.InputBoxNew().InputBoxNew(strPrompt, "", strDefault, strTipo)
    End Function

    Public Function MsgBoxInfo(ByVal strTesto As String, Optional ByVal strTitolo As String = "") As DialogResult
        Return NTSMessaggi.Mostra(strTesto, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Function

    Public Function MsgBoxInfoYesNo_DefYes(ByVal strTesto As String, Optional ByVal strTitolo As String = "") As DialogResult
        Return NTSMessaggi.Mostra(strTesto, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
    End Function

    Public Function MsgBoxInfoYesNo_DefNo(ByVal strTesto As String, Optional ByVal strTitolo As String = "") As DialogResult
        Return NTSMessaggi.Mostra(strTesto, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
    End Function

    Public Function MsgBoxInfoYesNoCancel_DefYes(ByVal strTesto As String, Optional ByVal strTitolo As String = "") As DialogResult
        Return NTSMessaggi.Mostra(strTesto, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
    End Function

    Public Function MsgBoxInfoYesNoCancel_DefNo(ByVal strTesto As String, Optional ByVal strTitolo As String = "") As DialogResult
        Return NTSMessaggi.Mostra(strTesto, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
    End Function
End Class
