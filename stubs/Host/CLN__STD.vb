' Stand-in for the host's standard helper module CLN__STD: conversions, SQL and report literals, error
' handling, and NTSIstanziaDll, which creates a class by name from the part assemblies.
Imports System.Globalization
Imports System.IO
Imports System.Reflection

Public Module CLN__STD

    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Public Function NTSCStr(ByVal o As Object) As String
        If o Is Nothing OrElse o Is DBNull.Value Then Return ""
        Return o.ToString
    End Function

    Public Function NTSCDec(ByVal o As Object) As Decimal
        If o Is Nothing OrElse o Is DBNull.Value Then Return 0
        If TypeOf o Is Boolean Then Return If(CBool(o), -1, 0)
        Dim s As String = o.ToString.Trim
        If s = "" Then Return 0
        Dim d As Decimal
        If TypeOf o Is String Then
            If Decimal.TryParse(s, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
            Return 0
        End If
        Try
            Return Convert.ToDecimal(o)
        Catch
            Return 0
        End Try
    End Function

    Public Function NTSCDbl(ByVal o As Object) As Double
        Return CDbl(NTSCDec(o))
    End Function

    Public Function NTSCInt(ByVal o As Object) As Integer
        Return CInt(Math.Truncate(Math.Max(Math.Min(NTSCDec(o), Integer.MaxValue), Integer.MinValue)))
    End Function

    Public Function NTSCShort(ByVal o As Object) As Short
        Return CShort(Math.Truncate(Math.Max(Math.Min(NTSCDec(o), Short.MaxValue), Short.MinValue)))
    End Function

    Public Function NTSCLng(ByVal o As Object) As Long
        Return CLng(Math.Truncate(NTSCDec(o)))
    End Function

    Public Function NTSCDate(ByVal o As Object) As Date
        If o Is Nothing OrElse o Is DBNull.Value Then Return Date.MinValue
        If TypeOf o Is Date Then Return CDate(o)
        Dim d As Date
        If Date.TryParse(o.ToString, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
        Return Date.MinValue
    End Function

    ''' <summary>A string literal for the SQL text.</summary>
    Public Function CStrSQL(ByVal o As Object) As String
        Return "'" & NTSCStr(o).Replace("'", "''") & "'"
    End Function

    ''' <summary>A value rounded to nDec decimals (halves away from zero).</summary>
    Public Function ArrDbl(ByVal d As Decimal, ByVal nDec As Integer) As Decimal
        Return Math.Round(d, nDec, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>A number literal for the SQL text, with a decimal point.</summary>
    Public Function CDblSQL(ByVal o As Object) As String
        Return NTSCDec(o).ToString(Inv)
    End Function

    ''' <summary>A date literal for the SQL text.</summary>
    Public Function CDataSQL(ByVal o As Object) As String
        Return "'" & NTSCDate(o).ToString("yyyy-MM-dd", Inv) & "'"
    End Function

    Public Function CDataOraSQL(ByVal o As Object) As String
        Return "'" & NTSCDate(o).ToString("yyyy-MM-dd HH:mm:ss", Inv) & "'"
    End Function

    ''' <summary>A string literal for a report's selection formula.</summary>
    Public Function ConvStrRpt(ByVal o As Object) As String
        Return "'" & NTSCStr(o).Replace("'", "''") & "'"
    End Function

    ''' <summary>A date literal for a report's selection formula: Date(yyyy, m, d).</summary>
    Public Function ConvDataRpt(ByVal o As Object) As String
        Dim d As Date = NTSCDate(o)
        Return "Date(" & d.Year & "," & d.Month & "," & d.Day & ")"
    End Function

    Public Function ValoriUguali(ByVal strNew As String, ByVal strOld As String, Optional ByVal e As DataColumnChangeEventArgs = Nothing) As Boolean
        Return strNew = strOld
    End Function

    ''' <summary>Checks the value against the column: a text no longer than the column allows, a number where one is due.</summary>
    Public Function CheckCellaShort(ByVal e As DataColumnChangeEventArgs, ByRef strErr As String) As Boolean
        If e.ProposedValue Is Nothing OrElse e.ProposedValue Is DBNull.Value Then Return True
        If e.Column.DataType Is GetType(String) AndAlso e.Column.MaxLength > 0 AndAlso e.ProposedValue.ToString.Length > e.Column.MaxLength Then
            strErr = "Valore troppo lungo per il campo |" & e.Column.ColumnName & "|: massimo " & e.Column.MaxLength & " caratteri"
            Return False
        End If
        If e.Column.DataType IsNot GetType(String) AndAlso e.Column.DataType IsNot GetType(Date) AndAlso e.Column.DataType IsNot GetType(Boolean) Then
            If e.ProposedValue.ToString.Trim <> "" AndAlso Not IsNumeric(e.ProposedValue) Then
                strErr = "Valore non numerico per il campo |" & e.Column.ColumnName & "|"
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>Shows the error (or keeps it, in a test's automatic mode) and writes it to the log; returns its text.</summary>
    Public Function GestErr(ByVal ex As Object, ByRef oForm As Object, Optional ByVal strInfo As String = "", Optional ByVal bMostra As Boolean = True) As String
        Dim e As Exception = TryCast(ex, Exception)
        If TypeOf ex Is ErrObject Then e = CType(ex, ErrObject).GetException
        While TypeOf e Is TargetInvocationException AndAlso e.InnerException IsNot Nothing
            e = e.InnerException
        End While
        Dim testo As String = If(e Is Nothing, NTSCStr(ex), e.Message)
        If strInfo <> "" Then testo &= vbCrLf & strInfo
        Trace.WriteLine("GestErr " & If(oForm Is Nothing, "", oForm.GetType.Name) & ": " & If(e Is Nothing, testo, e.ToString))
        If TypeOf e Is NTSException Then
            NTSMessaggi.Mostra(testo, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Else
            NTSMessaggi.Mostra(oForm.GetType.Name & ": " & testo, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If
        Return testo
    End Function

    ''' <summary>An entity's error as text (with the caller's info), written to the log, for the NTSException it throws to its form, which shows it.</summary>
    Public Function GestError(ByVal ex As Exception, ByRef oCaller As Object, ByVal strInfo As String, ByVal strPar1 As String, ByVal strPar2 As String, ByVal bPar As Boolean) As String
        Trace.WriteLine("GestError " & If(oCaller Is Nothing, "", oCaller.GetType.Name) & ": " & ex.ToString)
        Return ex.Message & If(strInfo = "", "", vbCrLf & strInfo)
    End Function

    ''' <summary>The length of a document series in the host's database.</summary>
    Public ReadOnly Property SerieMaxLen As Integer = 3
    ''' <summary>The length of an article's description in the host's database.</summary>
    Public ReadOnly Property DesartMaxLen As Integer = 50

    ''' <summary>A series cut to SerieMaxLen.</summary>
    Public Function TestSerieMaxLen(ByVal strSerie As String, ByVal bPar As Boolean) As String
        Return If(strSerie.Length > SerieMaxLen, strSerie.Substring(0, SerieMaxLen), strSerie)
    End Function

    ''' <summary>A date given as dd/MM/yyyy in the form the boxes show (the current culture's short date).</summary>
    Public Function IntSetDate(ByVal strData As String) As String
        Return Date.ParseExact(strData, "dd/MM/yyyy", Inv).ToShortDateString
    End Function

    ''' <summary>The host runs a customer's own version of a method here: the stand-in has none (False).</summary>
    Public Function CheckInvokeCustomFunction(ByVal oCustomClass As Object, ByVal oThis As Object, ByVal oMetodo As MethodBase, ByVal listParams As ArrayList, ByRef oRet As Object) As Boolean
        Return False
    End Function

    Private partiCaricate As Boolean = False

    ''' <summary>Finds a class of the program by its name (SytaVan.NAME), loading the part assemblies once.</summary>
    Public Function NTSTrovaTipo(ByVal strNome As String) As Type
        If Not partiCaricate Then
            partiCaricate = True
            For Each f As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*_SytaVan.dll")
                Try
                    Assembly.LoadFrom(f)
                Catch
                End Try
            Next
        End If
        Dim full As String = If(strNome.Contains("."), strNome, "SytaVan." & strNome)
        For Each a As Assembly In AppDomain.CurrentDomain.GetAssemblies
            If a.IsDynamic Then Continue For
            Dim t As Type = a.GetType(full, False, True)
            If t IsNot Nothing Then Return t
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Creates the class named by the dll/class pair as the host does: "BE15HHCN" names CLE15HHCN,
    ''' "BD15HHAS" CLD15HHAS, "BN__STD.NAME" the class NAME.
    ''' </summary>
    Public Function NTSIstanziaDll(ByVal strServerDir As String, ByVal strNetDir As String, ByVal strDll As String, ByVal strClasse As String, ByRef oOut As Object, ByRef strErr As String, Optional ByVal bRemoting As Boolean = False, Optional ByVal strRemoteServer As String = "", Optional ByVal strRemotePort As String = "") As Boolean
        Try
            Dim nome As String = strClasse
            If nome.Contains(".") Then
                nome = nome.Substring(nome.LastIndexOf("."c) + 1)
            ElseIf nome.Length > 2 AndAlso nome.StartsWith("B", StringComparison.OrdinalIgnoreCase) Then
                nome = "CL" & nome.Substring(1)
            End If
            ' A part's override of a host entity (CLF...) or data class (CLH...) is created in its place.
            Dim t As Type = Nothing
            If nome.StartsWith("CLE", StringComparison.OrdinalIgnoreCase) Then t = NTSTrovaTipo("CLF" & nome.Substring(3))
            If nome.StartsWith("CLD", StringComparison.OrdinalIgnoreCase) Then t = NTSTrovaTipo("CLH" & nome.Substring(3))
            If t Is Nothing Then t = NTSTrovaTipo(nome)
            If t Is Nothing Then
                strErr = "Classe " & nome & " non trovata (" & strDll & ")"
                Return False
            End If
            oOut = Activator.CreateInstance(t)
            Return True
        Catch ex As Exception
            strErr = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>In a test's automatic mode (NTSMessaggi.Automatico), the programs asked for, kept instead of started.</summary>
    Public ReadOnly ProcessiAvviati As New List(Of String)

    Public Sub NTSProcessStart(ByVal strFile As String, Optional ByVal strArgs As String = "")
        If NTSMessaggi.Automatico Then
            ProcessiAvviati.Add(strFile & " " & strArgs)
            Return
        End If
        Process.Start(strFile, strArgs)
    End Sub

    ''' <summary>Stands in for the VB run-time's Shell (Windows program paths): the program, by its name alone
    ''' (C:\Windows\system32\notepad.exe gives notepad, found on PATH), and its arguments, with \ as /, go to NTSProcessStart.</summary>
    Public Function Shell(ByVal PathName As String, ByVal Style As AppWinStyle) As Integer
        Dim s As String = PathName.Replace("\"c, "/"c) & " "
        Dim i As Integer = s.IndexOf(" "c)
        NTSProcessStart(Path.GetFileNameWithoutExtension(s.Substring(0, i)), s.Substring(i).Trim)
        Return 0
    End Function
End Module

''' <summary>Stand-in for the host's string helper module (imported by the parts).</summary>
Public Module CLU__STR
End Module

''' <summary>Stand-in for the host's dialog helper module (imported by the parts).</summary>
Public Module CLU__DLG
End Module

''' <summary>Stand-in for the host's entity helper module (imported by the parts): a zoom's code written in its box.</summary>
Public Module CLE__STD
    ''' <summary>The box's text goes in as if typed: a host box validates it (NTSTextDB).</summary>
    Public Sub WriteTextDB(ByVal edCtrl As DevExpress.XtraEditors.ButtonEdit)
        If TypeOf edCtrl Is NTSTextBox Then CType(edCtrl, NTSTextBox).NTSTextDB = edCtrl.Text
    End Sub
End Module

''' <summary>Stand-ins for the host's zoom, global and log helper modules (imported by the parts).</summary>
Public Module CLE__ZOOX
End Module

Public Module CLE__GLOB
End Module

Public Module CLE__LOG
End Module

''' <summary>An error the host shows as a plain message to the user.</summary>
Public Class NTSException
    Inherits Exception
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class

''' <summary>The handler of an entity's RemoteEvent.</summary>
Public Delegate Sub NTSEventHandler(ByVal sender As Object, ByRef e As NTSEventArgs)

''' <summary>The event an entity raises to its form: a message, or a command such as GRIAGG.</summary>
Public Class NTSEventArgs
    Inherits EventArgs
    Public TipoEvento As String
    Public Message As String
    ''' <summary>The answer to a question the entity asks (MSG_YESNO ...): "YES", "NO", "OK".</summary>
    Public RetValue As String = ""
    ''' <summary>Set by a NTSZoomGest handler that did the management itself.</summary>
    Public ZoomHandled As Boolean
    Public Sub New(ByVal strTipo As String, Optional ByVal strMessage As String = "")
        TipoEvento = strTipo
        Message = strMessage
    End Sub
End Class

''' <summary>The host's call parameters, handed by a calling form to the one it opens.</summary>
Public Class CLE__CLDP
    Public Ditta As String = ""
    Public strNomProg As String = ""
    Public strDescr As String = ""
    Public strTipo As String = ""
    Public nTipologia As Integer
    Public nCodStab As Integer
    Public nMastro As Integer
    Public bVisGriglia As Boolean
    ''' <summary>What a zoom hands back besides the code (the rows chosen).</summary>
    Public oParam As Object
    Public strParam As String = ""
    Public strPar1 As String = ""
    Public strPar2 As String = ""
    Public strPar3 As String = ""
    Public nPar1 As Integer
    Public nPar2 As Integer
    Public lContoCF As Integer
    ''' <summary>A document zoom's series and number (of the document chosen).</summary>
    Public strAlfpar As String = ""
    Public lNumpar As Integer
    ''' <summary>A delivery lookup's year/centre filter and the registration number and centre of the row chosen.</summary>
    Public lNumreg As Integer
    Public nMagaz As Integer
    Public bTipoProposto As Boolean
    Public ctlPar1 As Object
    Public ctlPar2 As Object
    Public bPar1 As Boolean
    Public dPar1 As Date
    ''' <summary>A zoom's year filter, and the year of the row chosen (FRM__EVLETIX overrides).</summary>
    Public nAnno As Integer
    ''' <summary>The code a zoom's chosen row hands back.</summary>
    Public strOut As String = ""
End Class

''' <summary>The host's shared control events, handed to the forms (not used by the stand-in).</summary>
Public Class CLE__EVNT
End Class

''' <summary>The host's script engine: the stand-in runs no scripts.</summary>
Public Interface INT__SCRIPT
End Interface
