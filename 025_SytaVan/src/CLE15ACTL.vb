' Business layer for the telematic register. Init binds oCldTele to the data-layer object and must
' run first, because every other method uses it. LeggiRegistro("TELEMATICO") reads options into
' oCldTele.DatiElab. ElaboraRegistroTelematico then adds the run parameters and file names to that
' same DatiElab object and passes it to GeneraMovimentiTelematico. The two Validated methods check
' a tipo bolla/fattura or warehouse code against its table and return its description for the
' form.
Imports System.IO

Public Class CLE15ACTL
    Inherits CLE__BASE
    ''' <summary>
    ''' Set only in Init, from ocldBase, and shared by every method below, so it is Nothing until
    ''' Init has run.
    ''' </summary>
    Public oCldTele As CLD15ACTL
    ''' <summary>
    ''' Starts as "N" and changes only when LeggiRegistro is called with "SBCON".
    ''' </summary>
    Public sbcOn As String = "N"
    Public instidTTHHREGISTRI2 As Integer = 0
    Public bElaborazioneDefinitva As Boolean = False
    Public bStampaRiepilogoGiacenze As Boolean = False
    Public bOmettiNominativi As Boolean = False

    ''' <summary>
    ''' Fixed module values, exposed only through the read-only properties below.
    ''' </summary>
    Private ReadOnly Moduli_P As Integer = &H224&
    Private ReadOnly ModuliExt_P As Integer = &H1000&
    Private ReadOnly ModuliSup_P As Integer = 0
    Private ReadOnly ModuliSupExt_P As Integer = 0
    Private ReadOnly ModuliPtn_P As Integer = 0
    Private ReadOnly ModuliPtnExt_P As Integer = 0

    Public ReadOnly Property Moduli() As Integer
        Get
            Moduli = Moduli_P
        End Get
    End Property

    Public ReadOnly Property ModuliExt() As Integer
        Get
            ModuliExt = ModuliExt_P
        End Get
    End Property

    Public ReadOnly Property ModuliSup() As Integer
        Get
            ModuliSup = ModuliSup_P
        End Get
    End Property

    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            ModuliSupExt = ModuliSupExt_P
        End Get
    End Property

    ''' <summary>
    ''' Reads through ModuliPtn_P1, which returns ModuliPtn_P, so ModuliPtn and ModuliPtn_P1 always
    ''' give the same value.
    ''' </summary>
    Public ReadOnly Property ModuliPtn() As Integer
        Get
            ModuliPtn = ModuliPtn_P1
        End Get
    End Property
    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            ModuliPtnExt = ModuliPtnExt_P
        End Get
    End Property

    Public ReadOnly Property ModuliPtn_P1() As Integer
        Get
            ModuliPtn_P1 = ModuliPtn_P
        End Get
    End Property


    ''' <summary>
    ''' Replaces the data-layer name only while it is still the base default, so a name set earlier
    ''' is kept. The swap happens before MyBase.Init runs. The base call always gets False and empty
    ''' strings, whatever filler arguments were passed in. This always returns True.
    ''' </summary>
    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As [INT__SCRIPT], ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bFiller1 As Boolean, ByVal strFiller1 As String, ByVal strFiller2 As String) As Boolean
        If strNomeDal = "BD__BASE" Then strNomeDal = "BD15ACTL"
        MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, False, "", "")
        oCldTele = ocldBase
        oCldTele.Init(oApp)
        Return True
    End Function

    ''' <summary>
    ''' Fills settings for one record layout: "TELEMATICO" or "SBCON". Any other value reads nothing
    ''' but still returns True. A failing read is reported through GestErr and returns False.
    ''' </summary>
    Public Overridable Function LeggiRegistro(ByVal Tracciato As String) As Boolean
        Dim risultato As Boolean = False
        Try
            Dim strCampo As String = ""
            Select Case Tracciato
                Case "TELEMATICO"
                    oCldTele.DatiElab.UMCartoneScatola = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "UMCartoneScatola", " ", " ", ""))
                    strCampo = "PercorsoTelematico"
                    oCldTele.DatiElab.Percorso = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", strCampo, " ", " ", ""))
                    ' When no path is configured, the default is AscDir\Telematico, and that
                    ' folder is created if it is missing. A configured path is used as it is and
                    ' is not checked.
                    If oCldTele.DatiElab.Percorso = "" Then
                        oCldTele.DatiElab.Percorso = Path.Combine(oApp.AscDir, "Telematico")
                        If Not Directory.Exists(oCldTele.DatiElab.Percorso) Then
                            Directory.CreateDirectory(oCldTele.DatiElab.Percorso)
                        End If
                    End If
                    ' Each of these settings names a database column. When the setting is absent,
                    ' the default column name given as the last argument is used.
                    oCldTele.DatiElab.CampoArticoloTipoDeposito = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoArticoTipoDeposito", " ", " ", "ar_hhtipodeposito"))
                    oCldTele.DatiElab.CampoArticoloCPA = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoArticoCPA", " ", " ", "ar_hhcpa"))
                    oCldTele.DatiElab.CampoArticoloTaric = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoArticoTaric", " ", " ", "ar_hhtaric"))
                    oCldTele.DatiElab.CampoArticoloCadd = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoArticoCADD", " ", " ", "ar_hhcadd"))
                    oCldTele.DatiElab.CampoArticoloGradoAlc = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoArticoGradoAlc", " ", " ", "ar_hhgradalc"))
                    oCldTele.DatiElab.CampoArticoloTipoBirra = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoArticoloTipoBirra", " ", " ", "ar_xdescr6"))
                    oCldTele.DatiElab.CampoArticoloPeso = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoArticoPeso", " ", " ", "ar_pesolor"))
                    oCldTele.DatiElab.CampoArticoloPezziConf = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoArticoPezziConf", " ", " ", "ar_qtacon2"))
                    oCldTele.DatiElab.CampoMovimentoDensita = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoMovmagDensita", " ", " ", "mm_hhdensita"))
                    ' With no setting, the 15-degree density uses the same default column as the
                    ' plain density.
                    oCldTele.DatiElab.CampoMovimentoDensita15 = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoMovmagDensita15", " ", " ", "mm_hhdensita"))
                    oCldTele.DatiElab.CampoNumeroARC = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoNumeroARC", " ", " ", "tm_hhnumeroarc"))
                    oCldTele.DatiElab.CampoNumeroDAA = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoNumeroDAA", " ", " ", "tm_hhnumdaa"))
                    oCldTele.DatiElab.CampoSoggettoAccisa = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoAnagraAccisa", " ", " ", "an_hhaccisa"))
                    oCldTele.DatiElab.CampoDestinazioneAccisa = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoDestdivAccisa", " ", " ", "dd_hhaccisa"))
                    oCldTele.DatiElab.CampoTipoDocumento = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoTabtpbfTipoDocumento", " ", " ", "tb_hhdocaccisa"))
                    oCldTele.DatiElab.CampoTipoImballaggio = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoArticoTipoImballaggio", " ", " ", "ar_xdescr5"))
                    oCldTele.DatiElab.CampoTargaCamion = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoTargaCamion", " ", " ", ""))
                    oCldTele.DatiElab.CampoNumeroEDAS = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "CampoNumeroEDAS", " ", " ", ""))
                    oCldTele.DatiElab.NomeAzienda = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "NomeAzienda", " ", " ", ""))
                    ' CBool turns the default "0" into False. Setting text that is neither numeric
                    ' nor True/False raises an error, which makes the method return False.
                    oCldTele.DatiElab.AbilitaEDAS = CBool(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "AbilitaEDAS", " ", " ", "0"))
                    ' The FTP portal, user and password settings are stored in DatiElab along with
                    ' the other options.
                    oCldTele.DatiElab.PortaleFTP = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "PortaleFTP", " ", " ", ""))
                    oCldTele.DatiElab.UtenteFTP = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "UtenteFTP", " ", " ", ""))
                    oCldTele.DatiElab.PasswordFTP = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", "PasswordFTP", " ", " ", ""))
                Case "SBCON"
                    strCampo = "SBCON"
                    ' Reads the SBCON flag, with "N" as the default.
                    sbcOn = NTSCStr(oCldTele.GetSettingBus("BS15ACTL", "Opzioni", ".", strCampo, " ", " ", "N"))
            End Select
            risultato = True
        Catch ex As Exception
            risultato = False
            GestErr(ex, Me, "")
        End Try
        Return risultato
    End Function

    ''' <summary>
    ''' Builds the output and log file names, returns them through NomeTel and NomeLog, and records
    ''' the run parameters in DatiElab. The generation itself is delegated to
    ''' GeneraMovimentiTelematico, and its result becomes this method's result. Exceptions give
    ''' False.
    ''' </summary>
    Public Overridable Function ElaboraRegistroTelematico(ByVal Percorso As String, ByVal Magazzino As Integer, ByVal tipobf As Integer, ByVal datini As String, ByVal datfin As String, ByRef ListaOperazioni As List(Of String), ByRef NomeLog As String, ByRef NomeTel As String, ByVal TipoDeposito As String) As Boolean
        Dim risultato As Boolean = False
        Try


            ' For example, with Ditta "D1" and Magazzino 3, the XML becomes
            ' Percorso\TEL_D1_MAG_3_ddMMyyyy.xml. With Magazzino 0 there is no _MAG_ part.
            NomeTel = Percorso & "\TEL_" & oApp.Ditta
            NomeLog = "LOG\" & oApp.Ditta

            If Magazzino <> 0 Then
                NomeTel &= "_MAG_" & Magazzino.ToString
                NomeLog &= "_MAG_" & Magazzino.ToString
            End If

            ' The XML name takes its date from datfin, converted by NTSCDate. The log name takes
            ' today's date, so runs on the same day for the same company and warehouse share one
            ' log name.
            NomeTel &= "_" & NTSCDate(datfin).ToString("ddMMyyyy") & ".xml"
            NomeLog &= "_" & Today.ToString("ddMMyyyy") & ".txt"

            ' The log file goes under the LOG subfolder of Percorso. The generator gets this path
            ' through FileEsiti.
            NomeLog = Path.Combine(Percorso, NomeLog)
            oCldTele.FileEsiti = NomeLog

            oCldTele.DatiElab.strDitta = strDittaCorrente
            oCldTele.DatiElab.Magazzino = Magazzino
            oCldTele.DatiElab.tipobf = tipobf
            oCldTele.DatiElab.datini = datini
            oCldTele.DatiElab.datfin = datfin
            oCldTele.DatiElab.TipoDeposito = TipoDeposito
            oCldTele.DatiElab.NomeTel = NomeTel

            ' ListaOperazioni is handed straight to the generator together with the DatiElab
            ' options filled earlier.
            risultato = oCldTele.GeneraMovimentiTelematico(oCldTele.DatiElab, ListaOperazioni)

        Catch ex As Exception
            risultato = False
            GestErr(ex, Me, "")
        End Try
        Return risultato
    End Function

    ''' <summary>
    ''' Code 0 counts as empty: it is valid and gives an empty description. Any other code must
    ''' exist in TABTPBF, and the text found becomes strDescr. A missing code sets strErr and
    ''' returns False, as does an exception.
    ''' </summary>
    Public Overridable Function edTipobf_Validated(ByVal nCod As Integer, ByRef strDescr As String, ByRef strErr As String) As Boolean

        Dim strcodice As String = ""
        Dim dtrCodice As New DataTable
        Try
            If NTSCInt(nCod) <> 0 Then
                If Not oCldTele.ValCodiceDb(NTSCStr(nCod), strDittaCorrente, "TABTPBF", "N", strcodice, dtrCodice, "", "", "") Then
                    strErr = oApp.Tr(Me, 128641511137031250, "Tipo bolla/fattura inesistente.")
                    Return False
                End If
                strDescr = strcodice
            Else
                strDescr = ""
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Same rule as edTipobf_Validated, but checked against TABMAGA for warehouse codes.
    ''' </summary>
    Public Overridable Function edCodmaga_Validated(ByVal nCod As Integer, ByRef strDescr As String, ByRef strErr As String) As Boolean
        Dim strcodice As String = ""
        Dim dtrCodice As New DataTable
        Try
            If NTSCInt(nCod) <> 0 Then
                If Not oCldTele.ValCodiceDb(NTSCStr(nCod), strDittaCorrente, "TABMAGA", "N", strcodice, dtrCodice, "", "", "") Then
                    strErr = oApp.Tr(Me, 128641511137031250, "Codice magazzino inesistente.")
                    Return False
                End If
                strDescr = strcodice
            Else
                strDescr = ""
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
        Return True
    End Function


End Class
