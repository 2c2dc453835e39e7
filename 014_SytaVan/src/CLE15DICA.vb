' Drives a dispatch list ("distinta") of type 'R' orders held in the TESTORD table of dsShared.
' Orders are loaded or added, then picked with xx_flsel and ordered with xx_sequenza, while
' column-change events are routed by reflection to per-column methods. ElaboraOrdini and
' ElaboraMista each fill TTHHST* report tables scoped by lIIGedisc inside one transaction, and
' ElaboraOrdini can finish by building fixed-width carrier files that are uploaded by FTP.
' SalvaDistinta and EliminaDistinta stamp or clear list numbers on the orders and keep the tabhhdc
' header. LeggiRegistro must run first, since its options steer these steps; the Senu methods
' separately edit a TTOLTOMO grid.
Imports System.Data.Common
Imports System.Reflection
Imports System.Text
Imports System.Net
Imports System.IO
''' <summary>
''' Shared state such as dsShared, strDittaCorrente and strPrevCelValue links the methods below, and
''' the public fields carry settings and header values between the caller and the processing
''' methods.
''' </summary>
Public Class CLE15DICA
	Inherits CLE__BASE

	Public bNew As Boolean
	''' <summary>
	''' Typed reference to the data object, taken from ocldBase in Init. Every query, transaction,
	''' counter and lookup call below goes through it, so Init must run before any other method.
	''' </summary>
	Public oCldDica As CLD15DICA
    ''' <summary>
    ''' Number of the list being worked on, 0 after RipristinaDistinta. SalvaDistinta writes it to
    ''' tabhhdc and TESTORD, and ElaboraOrdini writes it to td_hhprogdis and TABHHDIBE. AggNuma can
    ''' replace it with the number the data layer returns.
    ''' </summary>
    Public NumDistinta As Integer = 0
    ''' <summary>
    ''' Year part of the list key. It is used with NumDistinta in tabhhdc, in td_hhannodis and in
    ''' the counter call made when bAnnoDistinta is True, and ApriDistinta reloads it from the
    ''' header.
    ''' </summary>
    Public AnnoDistinta As Integer = 0
    ''' <summary>
    ''' Header values written to tabhhdc by SalvaDistinta and read back by ApriDistinta.
    ''' RipristinaDistinta sets both dates to today, the carrier to 0 and the comment to empty.
    ''' </summary>
    Public DataDistinta As Date
    Public DataSpedizione As Date
    Public CodVettore As Short
    Public Commento As String
    ''' <summary>
    ''' When True, ElaboraOrdini and SalvaDistinta write list numbers into TESTORD and raise the
    ''' TABHHDIBE counter. When False, SalvaDistinta clears the stamps of every loaded order.
    ''' ApriDistinta sets it to True after a successful load.
    ''' </summary>
    Public StampaDefinitiva As Boolean = False
    ''' <summary>
    ''' Instance key placed in the instid column of every TTHHST* row written by ElaboraOrdini and
    ''' ElaboraMista, and passed to the label queries used for carrier files. Runs with different
    ''' values therefore keep their rows apart, and the caller sets it before those methods run.
    ''' </summary>
    Public lIIGedisc As Integer = 0
    ''' <summary>
    ''' Set by ElaboraOrdini when at least one selected order has td_acuradi 'M', 'D' or 'V'
    ''' respectively. The three flags are independent, so a mixed selection can set several of them.
    ''' </summary>
    Public bMittente As Boolean = False
    Public bDestinatario As Boolean = False
    Public bVettore As Boolean = False
    ''' <summary>
    ''' Order numbers of the selected orders, each added as " - n". ElaboraOrdini moves further
    ''' numbers into strOrdini2 once this string grows past 240 characters.
    ''' </summary>
    Public strOrdini As String = ""
    Public strOrdini2 As String = ""
    ''' <summary>
    ''' Settings of the first carrier, filled by LeggiRegistro. The type chooses the record layout
    ''' in PreparaFileSpedizioniere, the client code and authorisation open each record, and the FTP
    ''' values build the upload address and credentials.
    ''' </summary>
    Public FileSpedizioniere As String = ""
    Public FileSpedizioniereTipo As String = ""
    Public FileSpedizioniereCodiceCliente As String = ""
    Public FileSpedizioniereAutorizzazione As String = ""
    Public FileSpedizioniereFTP As String = ""
    Public FileSpedizioniereFTPUser As String = ""
    Public FileSpedizioniereFTPPassword As String = ""
    Public FileSpedizioniereFTPCartella As String = ""
    ''' <summary>
    ''' The same settings for the second carrier, used when PreparaFileSpedizioniere receives 2 as
    ''' carrier number.
    ''' </summary>
    Public FileSpedizioniere2 As String = ""
    Public FileSpedizioniere2Tipo As String = ""
    Public FileSpedizioniere2CodiceCliente As String = ""
    Public FileSpedizioniere2Autorizzazione As String = ""
    Public FileSpedizioniere2FTP As String = ""
    Public FileSpedizioniere2FTPUser As String = ""
    Public FileSpedizioniere2FTPPassword As String = ""
    Public FileSpedizioniere2FTPCartella As String = ""
    ''' <summary>
    ''' Options filled by LeggiRegistro. bAnnoDistinta makes SalvaDistinta number the list through
    ''' AggNuma instead of TABHHDIBE, and bScriviLogDistinta turns on the statement log written by
    ''' ScriviLogDistinta.
    ''' </summary>
    Public bAnnoDistinta As Boolean = False
    Public bScriviLogDistinta As Boolean = False
    Public bAggiornaVettoreSalvataggio As Boolean = False

    'Senu
    Public strSenuTipork As String
    ''' <summary>
    ''' Year copied onto each new TTOLTOMO row by SenuOnAddNew. When it is 0, SenuTestPreSalva
    ''' requires a year on every changed row instead.
    ''' </summary>
    Public nSenuAnno As Integer
    ''' <summary>
    ''' Series and instance used as column defaults by SenuSetDefaultValue. lSenuInstid also selects
    ''' the rows that SenuApri loads.
    ''' </summary>
    Public strSenuSerie As String
    Public lSenuInstid As Integer
    ''' <summary>
    ''' TTOLTOMO dataset kept by SenuApri; every other Senu method works on it.
    ''' </summary>
    Public dsSenuShared As DataSet
    ''' <summary>
    ''' Pending-change flag. It is set by both after-update handlers and by SenuNuovo, cleared by
    ''' SenuApri, by a successful SenuSalva and by SenuRipristina, and read through
    ''' SenuRecordIsChanged.
    ''' </summary>
    Public bSenuHasChanges As Boolean = False
    ''' <summary>
    ''' Last progressive handed out by SenuOnAddNew. Nothing here resets it, so numbering continues
    ''' across SenuApri calls.
    ''' </summary>
    Public lProg As Integer
    Public lIITTOltomo As Integer
    ''' <summary>
    ''' When True, SenuTestPreSalva raises a VISDATICON event carrying the customer number of each
    ''' order row that passes the checks.
    ''' </summary>
    Public VisDatiContabili As Boolean = False

    ''' <summary>
    ''' Module values fixed at construction: 512 for Moduli and 0 for the others. No code in this
    ''' class assigns them, and the read-only properties below only expose them.
    ''' </summary>
    Private Moduli_P As Integer = 512
    Public ReadOnly Property Moduli As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Private ModuliExt_P As Integer = 0
    Public ReadOnly Property ModuliExt As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    Private ModuliSup_P As Integer = 0
    Public ReadOnly Property ModuliSup As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Private ModuliSupExt_P As Integer = 0
    Public ReadOnly Property ModuliSupExt As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Private ModuliPtn_P As Integer = 0
    Public ReadOnly Property ModuliPtn As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Private ModuliPtnExt_P As Integer = 0
    Public ReadOnly Property ModuliPtnExt As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

#Region " Init. della classe "

    ''' <summary>
    ''' Extends the base initialisation so that the data object behind this class is the CLD15DICA
    ''' type, then initialises that object with the application. There is no Try here, so an
    ''' exception from the base or from the cast reaches the caller; otherwise the result is True.
    ''' </summary>
    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bFiller1 As Boolean, ByVal strFiller1 As String, ByVal strFiller2 As String) As Boolean

		' The specific name replaces the base default before MyBase.Init runs. The CType below
		' throws if ocldBase is not a CLD15DICA.
		If strNomeDal = "BD__BASE" Then
			strNomeDal = "BD15DICA"
		End If

		' The incoming flag and filler strings are not forwarded; the base receives False and two
		' empty strings.
		MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, False, "", "")

		oCldDica = CType(ocldBase, CLD15DICA)
        oCldDica.Init(oApp)

        Return True
	End Function

#End Region

    ''' <summary>
    ''' Reads the options and both carriers' settings from the BS15DICA / Opzioni section through
    ''' the data layer. Returns False after reporting the error when any read fails.
    ''' </summary>
    Public Overridable Function LeggiRegistro() As Boolean
        Dim bRet As Boolean = False
        Try
            ' Boolean options default to "0", so a missing key reads as False. CBool throws on
            ' text that is neither a boolean nor a number, which ends the method with False.
            bAnnoDistinta = CBool(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "AnnoDistinta", " ", " ", "0"))
            bScriviLogDistinta = CBool(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "ScriviLogDistinta", " ", " ", "0"))
            bAggiornaVettoreSalvataggio = CBool(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "AggiornaVettoreSalvataggio", " ", " ", "0"))
            ' String settings default to "" and pass through NTSCStr. PreparaFileSpedizioniere
            ' refuses to build a file unless all of a carrier's settings are filled, so this
            ' method must run before any carrier file is requested.
            FileSpedizioniere = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniere", " ", " ", ""))
            FileSpedizioniereTipo = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniereTipo", " ", " ", ""))
            FileSpedizioniereCodiceCliente = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniereCodiceCliente", " ", " ", ""))
            FileSpedizioniereAutorizzazione = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniereAutorizzazione", " ", " ", ""))
            FileSpedizioniereFTP = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniereFTP", " ", " ", ""))
            FileSpedizioniereFTPUser = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniereFTPUser", " ", " ", ""))
            FileSpedizioniereFTPPassword = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniereFTPPassword", " ", " ", ""))
            FileSpedizioniereFTPCartella = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniereFTPCartella", " ", " ", ""))
            FileSpedizioniere2 = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniere2", " ", " ", ""))
            FileSpedizioniere2Tipo = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniere2Tipo", " ", " ", ""))
            FileSpedizioniere2CodiceCliente = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniere2CodiceCliente", " ", " ", ""))
            FileSpedizioniere2Autorizzazione = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniere2Autorizzazione", " ", " ", ""))
            FileSpedizioniere2FTP = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniere2FTP", " ", " ", ""))
            FileSpedizioniere2FTPUser = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniere2FTPUser", " ", " ", ""))
            FileSpedizioniere2FTPPassword = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniere2FTPPassword", " ", " ", ""))
            FileSpedizioniere2FTPCartella = CLN__STD.NTSCStr(oCldDica.GetSettingBus("BS15DICA", "Opzioni", ".", "FileSpedizioniere2FTPCartella", " ", " ", ""))

            ' Reached only when every read succeeded. After a failure, the fields read before it
            ' keep their new values and the rest keep their old ones.
            bRet = True
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
        Return bRet
    End Function
#Region "Gestione Importa Documenti"
    ''' <summary>
    ''' Looks up one order through the data layer. The ByRef arguments return its customer name and
    ''' number, list number, delivery date and evaded flag. An exception gives False, which callers
    ''' treat the same as "order not found".
    ''' </summary>
    Public Overridable Function EsisteImpegno(ByVal strDitta As String, ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal nNumero As Integer, ByRef strCliente As String, ByRef nCliente As Integer, ByRef nDistinta As Integer, ByRef DataConsegna As Date, ByRef Evaso As Boolean) As Boolean
        Dim bRet As Boolean = False

        Try
            bRet = oCldDica.EsisteImpegno(strDitta, strTipork, nAnno, strSerie, nNumero, strCliente, nCliente, nDistinta, DataConsegna, Evaso)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
            bRet = False
        End Try

        Return bRet
    End Function

    ''' <summary>
    ''' Fills dsShared with the current company's orders matching strWHERE, a filter text passed
    ''' unchanged to the data layer. Returns False on any error.
    ''' </summary>
    Public Overridable Function CaricaImpegni(ByVal strWHERE As String) As Boolean
        Dim bRet As Boolean = False

        Try
            bRet = oCldDica.CaricaImpegni(strDittaCorrente, strWHERE, dsShared)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
            bRet = False
        End Try

        Return bRet
    End Function

    ''' <summary>
    ''' Same as CaricaImpegni, with the extra Sequenza argument passed on to the data layer's load.
    ''' </summary>
    Public Overridable Function CaricaImpegniSingoli(ByVal Sequenza As Integer, ByVal strWHERE As String) As Boolean
        Dim bRet As Boolean = False

        Try
            bRet = oCldDica.CaricaImpegniSingoli(strDittaCorrente, Sequenza, strWHERE, dsShared)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
            bRet = False
        End Try

        Return bRet
    End Function

    'Gestione distinta
    Public Overridable Function InitDsDistinta() As Boolean

        ' Hands dsShared to the data layer's InitDsDistinta for the current company. Its result,
        ' or False after an error, is returned.
        Dim bRet As Boolean = False

        Try

            bRet = oCldDica.InitDsDistinta(strDittaCorrente, dsShared)

        Catch ex As Exception

            CLN__STD.GestErr(ex, Me)
            bRet = False

        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Clears the loaded orders and resets the header fields for a new list. Returns True unless an
    ''' exception occurs.
    ''' </summary>
    Public Overridable Function RipristinaDistinta() As Boolean

        Dim bRet As Boolean = False

        Try

            ' Clear empties every table of dsShared but keeps the tables themselves, so handlers
            ' attached to TESTORD stay in place.
            If Not dsShared Is Nothing Then dsShared.Clear()

            ' Header reset: both dates go to today, the carrier to 0, the comment to empty, and
            ' year and number to 0. StampaDefinitiva and the settings read by LeggiRegistro keep
            ' their values.
            DataDistinta = Today
            DataSpedizione = Today
            CodVettore = 0
            Commento = ""

            AnnoDistinta = 0
            NumDistinta = 0
            bRet = True

        Catch ex As Exception

            CLN__STD.GestErr(ex, Me)
            bRet = False

        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' ColumnChanging handler for TESTORD, attached by ApriDistinta. It screens out edits that
    ''' leave the value unchanged, then lets a per-column method inspect or alter the proposed
    ''' value.
    ''' </summary>
    Public Overrides Sub BeforeColUpdate(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Try

            ' Values are compared as text. On equality, the upper-case column name plus ";" is
            ' stored as a marker, replacing whatever the marker held. AfterColUpdate then skips
            ' this change, and no per-column method runs.
            If CLN__STD.ValoriUguali(e.ProposedValue.ToString(), e.Row.Item(e.Column.ColumnName).ToString()) Then
                strPrevCelValue = e.Column.ColumnName.ToUpper & ";"

                Exit Sub
            End If

            ' Dispatch by name: a change to xx_flsel looks for a public method
            ' BeforeColUpdate_xx_flsel on the runtime type, so derived classes can add or override
            ' handlers. GetMethod is case-sensitive here, so handler names must use the lower-case
            ' column name. The handler's return value is ignored, so it can only veto a change by
            ' resetting e.ProposedValue.
            Dim strBeforeSub As String = "BeforeColUpdate_" & e.Column.ColumnName.ToLower()
            Dim miBeforeSub As MethodInfo = Me.GetType().GetMethod(strBeforeSub)
            If miBeforeSub IsNot Nothing Then miBeforeSub.Invoke(Me, New Object() {sender, e})

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' ColumnChanged handler for TESTORD. It ignores changes marked as no-ops, otherwise records
    ''' the change, notifies the caller and runs the per-column after-method.
    ''' </summary>
    Public Overrides Sub AfterColUpdate(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strAfterSub As String
        Dim miAfterSub As MethodInfo

        Try

            ' Consumes the marker left by BeforeColUpdate. Example: with strPrevCelValue
            ' "XX_FLSEL;" and column xx_flsel, the marker is found at index 0 and 8 + 1 = 9
            ' characters are removed, leaving "". The change is then ignored.
            If strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";") > -1 Then
                strPrevCelValue = strPrevCelValue.Remove(strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";"), _
                                                         e.Column.ColumnName.ToUpper.Length + 1)
                Exit Sub
            End If

            ' A real change to a TESTORD column also sets the Senu change flag, the same flag the
            ' TTOLTOMO grid uses.
            bSenuHasChanges = True

            ' Notifies the caller with event code GRIAGG and a text of table and column joined by
            ' §, for example "TESTORD§xx_sequenza".
            Dim evnt As New NTSEventArgs("GRIAGG", e.Column.Table.TableName & "§" & e.Column.ColumnName)
            ThrowRemoteEvent(evnt)

            ' The row edit is ended before the per-column method runs, so that method works on the
            ' committed value.
            e.Row.EndEdit()
            e.Row.EndEdit()

            ' Same naming rule as in BeforeColUpdate, with the prefix AfterColUpdate_ followed by
            ' the lower-case column name.
            strAfterSub = "AfterColUpdate_" & e.Column.ColumnName.ToLower()
            miAfterSub = Me.GetType().GetMethod(strAfterSub)
            If miAfterSub IsNot Nothing Then miAfterSub.Invoke(Me, New Object() {sender, e})

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Reached through BeforeColUpdate for xx_sequenza. On an evaded order (xx_flevaso "S") it
    ''' shows a message and sets the proposed value back to the current one, so the row keeps its
    ''' sequence. The Boolean result is not read by the reflective caller.
    ''' </summary>
    Public Overridable Function BeforeColUpdate_xx_sequenza(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        Dim bRet As Boolean = True

        Try
            If CLN__STD.NTSCStr(e.Row("xx_flevaso")) = "S" Then
                ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, _
                132351326186339538, "Ordine evaso, impossibile modificare la sequenza.")))
                e.ProposedValue = e.Row("xx_sequenza")
                bRet = False
                Exit Try
            End If

        Catch ex As Exception
            bRet = False
            CLN__STD.GestErr(ex, Me)
        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Same guard for the selection flag: an evaded order can be neither selected nor deselected.
    ''' </summary>
    Public Overridable Function BeforeColUpdate_xx_flsel(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        Dim bRet As Boolean = True

        Try

            If CLN__STD.NTSCStr(e.Row("xx_flevaso")) = "S" Then
                ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, _
                132351326186339538, "Ordine evaso, impossibile modificare.")))
                e.ProposedValue = e.Row("xx_flsel")
                bRet = False
                Exit Try
            End If

        Catch ex As Exception
            bRet = False
            CLN__STD.GestErr(ex, Me)
        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Fills the report tables for the selected orders inside one transaction: one TTHHSTDISC row
    ''' per order, package totals in TTHHSTIMB, article quantities in TTHHSTVINI, one TTHHSTETIC row
    ''' per parcel when labels or carrier files are requested, and TTHHSTMISTE rows that
    ''' ElaboraMista reads later. In definitive mode it also stamps the orders and raises the
    ''' TABHHDIBE counter. After the commit it builds the requested carrier files. A failed
    ''' statement rolls back and returns False; a failure in the file step returns False with the
    ''' database work already committed.
    ''' </summary>
    Public Overridable Function ElaboraOrdini(ByVal bEtichette As Boolean, ByVal bSpedizioniere As Boolean, ByVal bSpedizioniere2 As Boolean) As Boolean
        Dim bRet As Boolean = True

        'CLD
        Dim dbConn As DbConnection = Nothing

        'Locali
        Dim strSerie As String = ""
        Dim lConto As Integer = 0
        Dim lCodCn As Integer = 0
        Dim lNumord As Integer = 0
        Dim lNumConf As Integer = 0
        Dim lAnno As Integer = 0
        Dim lMista As Integer = 0
        Dim dtmDatord As Date = Nothing
        Dim strSQL As String = ""
        Dim strDescrCompleta As String = ""
        Dim strNcnf As String = ""
        Dim strLogMistaArt As String = ""
        Dim lRisultato As Integer = 0
        Dim dtbOrdini As New DataTable
        Dim dtbArtico As New DataTable

        Try

            ' Reset on each run so the flags and order lists describe only this selection.
            bMittente = False
            bDestinatario = False
            bVettore = False
            strOrdini = ""
            strOrdini2 = ""

            ' One connection and one transaction cover all statements; every Execute and
            ' OpenRecordset below passes dbConn so it runs inside that transaction.
            dbConn = oCldDica.ApriDB()
            oCldDica.ApriTrans(dbConn)

            Dim rows() As DataRow
            Dim row As DataRow

            ' Only rows selected in the grid are processed. With none selected, the loop is
            ' skipped, the empty transaction is committed and the file step still runs.
            rows = dsShared.Tables("TESTORD").Select("xx_flsel = 'S'")

            For Each row In rows

                With row

                    lConto = CLN__STD.NTSCInt(.Item("td_conto"))
                    lNumord = CLN__STD.NTSCInt(.Item("td_numord"))
                    ' The length is checked before appending, so once strOrdini passes 240
                    ' characters every further number goes to strOrdini2. Numbers are added as " -
                    ' 1234", so strOrdini can end a few characters beyond 240.
                    If Len(strOrdini) > 240 Then
                        strOrdini2 = strOrdini2 + " - " + CType(lNumord, String)
                    Else
                        strOrdini = strOrdini + " - " + CType(lNumord, String)
                    End If
                    strSerie = CLN__STD.NTSCStr(.Item("td_serie"))
                    lAnno = CLN__STD.NTSCInt(.Item("td_anno"))
                    dtmDatord = CLN__STD.NTSCDate(.Item("td_datord"))
                    ' Three independent tests: one order sets at most one flag, but the selection
                    ' as a whole can set several.
                    If CLN__STD.NTSCStr(.Item("td_acuradi")) = "M" Then
                        bMittente = True
                    End If
                    If CLN__STD.NTSCStr(.Item("td_acuradi")) = "D" Then
                        bDestinatario = True
                    End If
                    If CLN__STD.NTSCStr(.Item("td_acuradi")) = "V" Then
                        bVettore = True
                    End If

                    ' Summary row keyed by lIIGedisc, with the literal type 'R'. td_vettor and
                    ' xx_sequenza are inserted through their text form.
                    strSQL = "INSERT INTO TTHHSTDISC (codditt, instid, tt_conto, tt_tipork, tt_anno, tt_serie, tt_datdoc, tt_numdoc, tt_acuradi, tt_vettor, tt_sequenza) "
                    strSQL = strSQL & String.Format("VALUES ({0}, {1}, {2},'R', {3}, {4}, {5}, {6}, {7}, {8}, {9})", _
                                                    CLN__STD.CStrSQL(strDittaCorrente), _
                                                    lIIGedisc, _
                                                    lConto, _
                                                    lAnno, _
                                                    CLN__STD.CStrSQL(strSerie), _
                                                    CLN__STD.CDataSQL(dtmDatord), _
                                                    lNumord, _
                                                    CLN__STD.CStrSQL(.Item("td_acuradi")), _
                                                    .Item("td_vettor"), _
                                                    .Item("xx_sequenza"))


                    ' Execute returns -1 on failure, the value tested below. The statement and its
                    ' result go to the log when the option is on; a logging failure raises an
                    ' exception that also takes the rollback path.
                    lRisultato = oCldDica.Execute(strSQL, , dbConn)
                    Call ScriviLogDistinta(strSQL, lRisultato)

                    ' Failure pattern used throughout: roll back, mark failure, throw. The Catch
                    ' tests IsInTrans before rolling back, so the rollback is not repeated.
                    If lRisultato = -1 Then
                        If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                        bRet = False
                        Throw New NTSException(oApp.Tr(Me, _
                        128735426945666019, "Si è verificato un errore in fase di creazione tabella riepilogo: Stampa interrotta."))
                    End If

                    If bRet = True Then
                        ' Only a definitive print writes the list number onto the order here; year
                        ' and sequence are written later by SalvaDistinta.
                        If StampaDefinitiva Then

                            strSQL = "UPDATE TESTORD SET td_hhprogdis=" + NumDistinta.ToString

                            strSQL = strSQL + String.Format(" WHERE codditt = {0} AND td_tipork = 'R' AND td_anno = {1} AND td_serie = {2} AND td_numord = {3}", _
                                                        CLN__STD.CStrSQL(strDittaCorrente), _
                                                        lAnno, _
                                                        CLN__STD.CStrSQL(strSerie), _
                                                        lNumord)

                            lRisultato = oCldDica.Execute(strSQL, , dbConn)
                            Call ScriviLogDistinta(strSQL, lRisultato)

                            If lRisultato = -1 Then
                                If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                                bRet = False
                                Throw New NTSException(oApp.Tr(Me, _
                                128735426945666019, "Si è verificato un errore in fase di creazione tabella riepilogo: Stampa interrotta."))
                            End If
                        End If


                    End If

                End With

                'InseriscoNoteMISTACLI
                If bRet = True Then

                    ' Selects this order's lines that are not yet fully evaded (mo_colli differs
                    ' from mo_coleva), excluding article codes 'D' and 'M', and having either
                    ' mo_codhhcn below 2000 or a note, in line order.
                    strSQL = "SELECT * FROM MOVORD"
                    strSQL = strSQL + String.Format(" WHERE codditt = {0} AND mo_codart NOT IN ('D', 'M') AND mo_colli <> mo_coleva AND mo_tipork = 'R' AND mo_anno = {1} AND mo_serie = {2} AND mo_numord = {3} AND (mo_codhhcn < 2000 OR mo_note IS NOT NULL) ", _
                                                    CLN__STD.CStrSQL(strDittaCorrente), _
                                                    lAnno, _
                                                    CLN__STD.CStrSQL(strSerie), _
                                                    lNumord)
                    strSQL = strSQL + " ORDER BY mo_riga"

                    dtbOrdini = oCldDica.OpenRecordset(strSQL, , dbConn)

                    ' Package totals. A line without a note uses its own mo_codhhcn when it is
                    ' above 0; a line with a note uses the tb_codhhcn of its article from TABHHCN
                    ' (first row). The IF EXISTS / UPDATE / ELSE INSERT text adds mo_colli to the
                    ' row for that code in this instance. For example, lines with code 6 and 3 and
                    ' 2 parcels give one row with tt_colli 5.
                    For Each rowart As DataRow In dtbOrdini.Rows
                        ' Cleared for each line so that a line that builds no statement does not
                        ' re-run the previous one; the strSQL <> "" test below depends on this.
                        strSQL = ""
                        With rowart
                            If IsDBNull(.Item("mo_note")) Then
                                ' A line with code 0 and no note passes the query but adds nothing
                                ' here.
                                If CLN__STD.NTSCInt(.Item("mo_codhhcn")) > 0 Then
                                    'imposto il valore della variabile strSQL
                                    strSQL = String.Format("IF EXISTS (SELECT tt_codhhcn FROM TTHHSTIMB WHERE instid = {0} AND codditt = {1} AND tt_codhhcn = {2}) ", _
                                                           lIIGedisc, _
                                                           CLN__STD.CStrSQL(strDittaCorrente), _
                                                           CLN__STD.NTSCInt(.Item("mo_codhhcn")))
                                    strSQL = strSQL + String.Format("UPDATE TTHHSTIMB SET tt_colli = tt_colli + {3} WHERE instid = {0} AND codditt = {1} AND tt_codhhcn = {2} ", _
                                                           lIIGedisc, _
                                                           CLN__STD.CStrSQL(strDittaCorrente), _
                                                           CLN__STD.NTSCInt(.Item("mo_codhhcn")), _
                                                           CLN__STD.NTSCInt(.Item("mo_colli")))
                                    strSQL = strSQL + String.Format("ELSE INSERT INTO TTHHSTIMB (codditt, instid, tt_codhhcn, tt_colli) VALUES ({0}, {1}, {2}, {3})", _
                                                           CLN__STD.CStrSQL(strDittaCorrente), _
                                                           lIIGedisc, _
                                                           CLN__STD.NTSCInt(.Item("mo_codhhcn")), _
                                                           CLN__STD.NTSCInt(.Item("mo_colli")))
                                End If
                            Else
                                'imposto il valore della variabile strSQL
                                strSQL = String.Format("SELECT tb_codhhcn FROM TABHHCN WHERE codditt = {0} AND tb_codart = {1}", _
                                                           CLN__STD.CStrSQL(strDittaCorrente), _
                                                           CLN__STD.CStrSQL(.Item("mo_codart")))
                                dtbArtico = oCldDica.OpenRecordset(strSQL, , dbConn)

                                ' Reset after the lookup, so an article missing from TABHHCN adds
                                ' nothing.
                                strSQL = ""
                                If dtbArtico.Rows.Count > 0 Then
                                    'imposto il valore della variabile strSQL
                                    strSQL = String.Format("IF EXISTS (SELECT tt_codhhcn FROM TTHHSTIMB WHERE instid = {0} AND codditt = {1} AND tt_codhhcn = {2}) ", _
                                                           lIIGedisc, _
                                                           CLN__STD.CStrSQL(strDittaCorrente), _
                                                           CLN__STD.NTSCInt(dtbArtico.Rows(0).Item("tb_codhhcn")))
                                    strSQL = strSQL + String.Format("UPDATE TTHHSTIMB SET tt_colli = tt_colli + {3} WHERE instid = {0} AND codditt = {1} AND tt_codhhcn = {2} ", _
                                                           lIIGedisc, _
                                                           CLN__STD.CStrSQL(strDittaCorrente), _
                                                           CLN__STD.NTSCInt(dtbArtico.Rows(0).Item("tb_codhhcn")), _
                                                           CLN__STD.NTSCInt(.Item("mo_colli")))
                                    strSQL = strSQL + String.Format("ELSE INSERT INTO TTHHSTIMB (codditt, instid, tt_codhhcn, tt_colli) VALUES ({0}, {1}, {2}, {3})", _
                                                           CLN__STD.CStrSQL(strDittaCorrente), _
                                                           lIIGedisc, _
                                                           CLN__STD.NTSCInt(dtbArtico.Rows(0).Item("tb_codhhcn")), _
                                                           CLN__STD.NTSCInt(.Item("mo_colli")))
                                End If
                            End If

                            If strSQL <> "" Then
                                lRisultato = oCldDica.Execute(strSQL, , dbConn)

                                If lRisultato = -1 Then
                                    If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                                    bRet = False
                                    Throw New NTSException(oApp.Tr(Me, _
                                                128735426945666019, "Si è verificato un errore in fase di creazione tabella riepilogo: Stampa interrotta."))
                                End If
                            End If
                        End With
                    Next

                End If


                'InseriscoMISTA
                If bRet = True Then

                    ' When a carrier file is requested, the mo_colli <> mo_coleva filter is
                    ' dropped, so fully evaded lines still count for quantities and labels.
                    ' Otherwise the filter is the same as in the package query above.
                    strSQL = "SELECT * FROM MOVORD"
                    If bSpedizioniere OrElse bSpedizioniere2 Then
                        strSQL = strSQL + String.Format(" WHERE codditt = {0} AND mo_codart NOT IN ('D', 'M') AND mo_tipork = 'R' AND mo_anno = {1} AND mo_serie = {2} AND mo_numord = {3} AND (mo_codhhcn < 2000 OR mo_note IS NOT NULL) ", _
                                                    CLN__STD.CStrSQL(strDittaCorrente), _
                                                    lAnno, _
                                                    CLN__STD.CStrSQL(strSerie), _
                                                    lNumord)
                    Else
                        strSQL = strSQL + String.Format(" WHERE codditt = {0} AND mo_codart NOT IN ('D', 'M') AND mo_colli <> mo_coleva AND mo_tipork = 'R' AND mo_anno = {1} AND mo_serie = {2} AND mo_numord = {3} AND (mo_codhhcn < 2000 OR mo_note IS NOT NULL) ", _
                                                    CLN__STD.CStrSQL(strDittaCorrente), _
                                                    lAnno, _
                                                    CLN__STD.CStrSQL(strSerie), _
                                                    lNumord)
                    End If

                    strSQL = strSQL + " ORDER BY mo_riga"

                    dtbOrdini = oCldDica.OpenRecordset(strSQL, , dbConn)

                    For Each rowart As DataRow In dtbOrdini.Rows

                        With rowart

                            ' Lines with 0 or fewer parcels add neither quantities nor labels.
                            If CLN__STD.NTSCInt(.Item("mo_colli")) > 0 Then
                                'imposto il valore della variabile strSQL
                                strSQL = String.Format("IF EXISTS (SELECT tt_codhhar FROM TTHHSTVINI WHERE instid = {0} AND codditt = {1} AND tt_codhhar = {2}) ", _
                                                   lIIGedisc, _
                                                   CLN__STD.CStrSQL(strDittaCorrente), _
                                                   CLN__STD.CStrSQL(.Item("mo_codart")))
                                strSQL = strSQL + String.Format("UPDATE TTHHSTVINI SET tt_qta = tt_qta + {3} WHERE instid = {0} AND codditt = {1} AND tt_codhhar = {2} ", _
                                                   lIIGedisc, _
                                                   CLN__STD.CStrSQL(strDittaCorrente), _
                                                   CLN__STD.CStrSQL(.Item("mo_codart")), _
                                                   CLN__STD.NTSCInt(.Item("mo_quant")))
                                strSQL = strSQL + String.Format("ELSE INSERT INTO TTHHSTVINI (codditt, instid, tt_codhhar, tt_qta) VALUES ({0}, {1}, {2}, {3})", _
                                                   CLN__STD.CStrSQL(strDittaCorrente), _
                                                   lIIGedisc, _
                                                   CLN__STD.CStrSQL(.Item("mo_codart")), _
                                                   CLN__STD.NTSCInt(.Item("mo_quant")))
                                'eseguo la query
                                lRisultato = oCldDica.Execute(strSQL, , dbConn)

                                If lRisultato = -1 Then
                                    If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                                    bRet = False
                                    Throw New NTSException(oApp.Tr(Me, _
                                                128735426945666019, "Si è verificato un errore in fase di creazione tabella riepilogo: Stampa interrotta."))
                                End If

                                ' The condition reduces to bEtichette Or bSpedizioniere Or
                                ' bSpedizioniere2: label rows are written when labels are printed
                                ' or when either carrier file is wanted.
                                If bRet = True AndAlso (Not (Not bEtichette AndAlso Not bSpedizioniere) OrElse bSpedizioniere2) Then
                                    ' The destination code comes from the order header and stays 0
                                    ' when no header row is found. PreparaFileSpedizioniere picks
                                    ' the customer's an_ fields when tt_coddest is 0.
                                    strSQL = "SELECT td_coddest, td_conto FROM TESTORD"
                                    strSQL = strSQL + String.Format(" WHERE codditt = {0} AND td_tipork='R' AND td_anno = {1} AND td_serie = {2} AND td_numord = {3}", _
                                                    CLN__STD.CStrSQL(strDittaCorrente), _
                                                    lAnno, _
                                                    CLN__STD.CStrSQL(strSerie), _
                                                    lNumord)
                                    dtbArtico = oCldDica.OpenRecordset(strSQL, , dbConn)

                                    Dim lCoddest As Integer = 0
                                    If dtbArtico.Rows.Count > 0 Then
                                        lCoddest = CLN__STD.NTSCInt(dtbArtico.Rows(0).Item("td_coddest"))
                                    End If

                                    ' One row per parcel, so a line with mo_colli 3 gives three
                                    ' rows.
                                    For i As Integer = 1 To CLN__STD.NTSCInt(.Item("mo_colli"))

                                        ' The description and mo_desint are joined by a space when
                                        ' mo_desint is not null, then cut to 50 characters.
                                        strDescrCompleta = CLN__STD.NTSCStr(.Item("mo_descr")) & If(IsDBNull(.Item("mo_desint")), "", " " & CLN__STD.NTSCStr(.Item("mo_desint")))

                                        If strDescrCompleta.Length > 50 Then
                                            strDescrCompleta = strDescrCompleta.Substring(0, 50)
                                        End If

                                        strSQL = "INSERT INTO TTHHSTETIC (codditt, instid, tt_tipork, tt_anno, tt_serie, tt_numdoc, tt_codart, tt_desart, tt_codhhcn, tt_coddest, tt_conto, tt_etichetta)"
                                        strSQL = strSQL + String.Format(" VALUES ({0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9}, {10}, {11})", _
                                                            CLN__STD.CStrSQL(strDittaCorrente), _
                                                            lIIGedisc, _
                                                            CLN__STD.CStrSQL("R"), _
                                                            CLN__STD.NTSCInt(.Item("mo_anno")), _
                                                            CLN__STD.CStrSQL(.Item("mo_serie")), _
                                                            CLN__STD.NTSCInt(.Item("mo_numord")), _
                                                            CLN__STD.CStrSQL(.Item("mo_codart")), _
                                                            CLN__STD.CStrSQL(strDescrCompleta), _
                                                            CLN__STD.NTSCInt(.Item("mo_codhhcn")), _
                                                            lCoddest, _
                                                            lConto, _
                                                            CLN__STD.NTSCInt(.Item("mo_riga")) * 10000 + i)

                                        lRisultato = oCldDica.Execute(strSQL, , dbConn)

                                        If lRisultato = -1 Then
                                            If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                                            bRet = False
                                            Throw New NTSException(oApp.Tr(Me, _
                                            128735426945666019, "Si è verificato un errore in fase di creazione tabella riepilogo: Stampa interrotta."))
                                        End If

                                    Next i

                                End If

                            End If
                        End With

                    Next


                End If


                'InseriscoMISTACLI
                If bRet = True Then

                    ' Mixed-package lines: code above 2000 or a numeric note, not fully evaded,
                    ' and not 'D' or 'M'. A line whose code is exactly 2000 matches neither this
                    ' range nor the one in the package query, so only its note can bring it in.
                    strSQL = "SELECT * FROM MOVORD"
                    strSQL = strSQL + String.Format(" WHERE codditt = {0} AND mo_tipork = 'R' AND mo_anno = {1} AND mo_serie = {2} AND mo_numord = {3} AND (mo_codhhcn > 2000 OR ISNUMERIC(ISNULL(mo_note, '')) = 1) AND mo_colli <> mo_coleva AND mo_codart NOT IN ('D', 'M')", _
                                                    CLN__STD.CStrSQL(strDittaCorrente), _
                                                    lAnno, _
                                                    CLN__STD.CStrSQL(strSerie), _
                                                    lNumord)

                    strSQL = strSQL + " ORDER BY mo_riga"
                    dtbOrdini = oCldDica.OpenRecordset(strSQL, , dbConn)

                    For Each rowart As DataRow In dtbOrdini.Rows

                        With rowart

                            ' tt_numconf groups order rows that share the same mo_note. The
                            ' counter goes up each time a non-null note differs from the previous
                            ' one, and rows with a null note keep the current number. lNumConf and
                            ' strLogMistaArt are declared outside the order loop, so numbering
                            ' runs across all selected orders. A first row of an order whose note
                            ' equals the last note of the previous order joins that group.
                            If Not IsDBNull(.Item("mo_note")) AndAlso strLogMistaArt <> CLN__STD.NTSCStr(.Item("mo_note")) Then
                                lNumConf = lNumConf + 1
                                strLogMistaArt = CLN__STD.NTSCStr(.Item("mo_note"))
                            End If

                            ' tt_mista is 1 when the line has no package code and 2 when it has
                            ' one.
                            lMista = If(CLN__STD.NTSCInt(.Item("mo_codhhcn")) = 0, 1, 2)

                            ' A numeric note is kept as text; anything else, including a null
                            ' note, becomes "0".
                            strNcnf = If(IsDBNull(.Item("mo_note")), "0", If(IsNumeric(.Item("mo_note")), CLN__STD.NTSCStr(.Item("mo_note")), "0"))

                            ' tt_codcn takes the package code, or the numeric note when the code
                            ' is 0. Example: code 0 with note "12" gives mista 1 and codcn 12;
                            ' code 2400 gives mista 2 and codcn 2400.
                            lCodCn = If(CLN__STD.NTSCInt(.Item("mo_codhhcn")) = 0, CLN__STD.NTSCInt(strNcnf), CLN__STD.NTSCInt(.Item("mo_codhhcn")))

                            'Leggo il peso teorico
                            strSQL = String.Format("SELECT ar_pesolor FROM ARTICO WHERE codditt = {0} AND ar_codart = {1}", _
                                                   CLN__STD.CStrSQL(strDittaCorrente), _
                                                   CLN__STD.CStrSQL(.Item("mo_codart")))
                            dtbArtico = oCldDica.OpenRecordset(strSQL, , dbConn)
                            Dim decPesoTeorico As Decimal = 0
                            If dtbArtico.Rows.Count > 0 Then decPesoTeorico = CLN__STD.NTSCDec(dtbArtico.Rows(0).Item("ar_pesolor"))

                            'imposto il valore della variabile strSQL
                            strSQL = "INSERT INTO TTHHSTMISTE (codditt, instid, tt_codart, tt_colli, tt_qta, tt_peso, tt_mista, tt_codcn, tt_acuradi, tt_vettor, tt_numconf)"
                            strSQL = strSQL + String.Format(" VALUES ({0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9}, {10})", _
                                                       CLN__STD.CStrSQL(strDittaCorrente), _
                                                       lIIGedisc, _
                                                       CLN__STD.CStrSQL(.Item("mo_codart")), _
                                                       CLN__STD.CDblSQL(CLN__STD.NTSCDec(.Item("mo_colli"))), _
                                                       CLN__STD.CDblSQL(CLN__STD.NTSCDec(.Item("mo_quant"))), _
                                                       CLN__STD.CDblSQL(decPesoTeorico * CLN__STD.NTSCDec(.Item("mo_quant"))), _
                                                       lMista, _
                                                       lCodCn, _
                                                       CLN__STD.CStrSQL(CLN__STD.NTSCStr(row.Item("td_acuradi"))), _
                                                       CLN__STD.NTSCInt(row.Item("td_vettor")), _
                                                       lNumConf)
                            'eseguo la query
                            lRisultato = oCldDica.Execute(strSQL, , dbConn)

                            If lRisultato = -1 Then
                                If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                                bRet = False
                                Throw New NTSException(oApp.Tr(Me, _
                                            128735426945666019, "Si è verificato un errore in fase di creazione tabella riepilogo: Stampa interrotta."))
                            End If
                        End With

                    Next

                End If
            Next

            ' After all orders are processed, a definitive print raises TABHHDIBE.tb_progcar to
            ' NumDistinta only when it is lower, so the counter never goes down here.
            If bRet = True Then
                If StampaDefinitiva Then


                    strSQL = String.Format("UPDATE TABHHDIBE SET tb_progcar = {0} WHERE tb_coddibe = 1 AND codditt = {1} AND tb_progcar < {2}", _
                                                    NumDistinta, _
                                                    CLN__STD.CStrSQL(strDittaCorrente), _
                                                    NumDistinta)
                    lRisultato = oCldDica.Execute(strSQL, , dbConn)
                    Call ScriviLogDistinta(strSQL, lRisultato)

                    If lRisultato = -1 Then
                        If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                        bRet = False
                        Throw New NTSException(oApp.Tr(Me, _
                        128735426945666019, "Si è verificato un errore in fase di creazione tabella riepilogo: Stampa interrotta."))
                    End If

                    ' Orders loaded but not selected lose any list number, so deselecting an order
                    ' takes it off the list.
                    For Each rowTestord As DataRow In dsShared.Tables("TESTORD").Select("xx_flsel = 'N'")

                        With rowTestord

                            strSQL = "UPDATE TESTORD SET td_hhprogdis = 0"
                            strSQL = strSQL + String.Format(" WHERE codditt = {0} AND td_tipork= 'R' AND td_anno = {1} AND td_serie = {2} AND td_numord = {3}", _
                                                            CLN__STD.CStrSQL(strDittaCorrente), _
                                                            CLN__STD.NTSCInt(.Item("td_anno")), _
                                                            CLN__STD.CStrSQL(.Item("td_serie")), _
                                                            CLN__STD.NTSCInt(.Item("td_numord")))

                            lRisultato = oCldDica.Execute(strSQL, , dbConn)
                            Call ScriviLogDistinta(strSQL, lRisultato)

                            If lRisultato = -1 Then
                                If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                                bRet = False
                                Throw New NTSException(oApp.Tr(Me, _
                                128735426945666019, "Si è verificato un errore in fase di creazione tabella riepilogo: Stampa interrotta."))
                            End If

                        End With

                    Next
                End If
            End If

            ' Failures throw before this point, so commit and close happen only on the success
            ' path.
            If bRet Then
                oCldDica.ChiudiTrans()
                dbConn.Close()

            End If

            ' Files are built after the commit from the label rows just written for lIIGedisc. The
            ' second carrier is processed only if the first one succeeded or was not requested.
            If bRet AndAlso bSpedizioniere Then
                bRet = PreparaFileSpedizioniere(1, FileSpedizioniereTipo, lIIGedisc)
            End If

            If bRet AndAlso bSpedizioniere2 Then
                bRet = PreparaFileSpedizioniere(2, FileSpedizioniere2Tipo, lIIGedisc)
            End If

        Catch ex As Exception
            If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
            CLN__STD.GestErr(ex, Me)
            bRet = False
        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Returns the next number from the data layer for the given type, series and year. After an
    ''' error the function ends without Return, so it yields 0.
    ''' </summary>
    Public Overridable Function LegNuma(ByVal strTipo As String, ByVal strSerie As String, ByVal nAnno As Integer) As Integer

        Try

            Return oCldDica.LegNuma(strDittaCorrente, strTipo, strSerie, nAnno, True)

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)

        End Try

    End Function

    ''' <summary>
    ''' Writes nNumdoc through the data layer on the caller's connection. When the data layer
    ''' returns a message and a number different from nNumdoc, NumDistinta takes that number, so
    ''' SalvaDistinta's later statements use it. The message is shown in any case, and an error
    ''' gives 0.
    ''' </summary>
    Public Overridable Function AggNuma(ByVal strTipo As String, ByVal strSerie As String, ByVal nAnno As Integer, ByVal nNumdoc As Integer, ByVal dbConn As System.Data.Common.DbConnection) As Integer
        Dim strMsg As String = ""
        Try

            Dim lNewNumdoc As Integer = oCldDica.AggNuma(strDittaCorrente, strTipo, strSerie, nAnno, nNumdoc, True, True, strMsg, dbConn)

            If strMsg <> "" Then
                If lNewNumdoc <> CLN__STD.NTSCInt(nNumdoc) Then
                    NumDistinta = lNewNumdoc
                End If
                ThrowRemoteEvent(New NTSEventArgs("", strMsg))
            End If

            Return lNewNumdoc

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)

        End Try

    End Function

    ''' <summary>
    ''' Builds one fixed-width text record per label row and uploads the resulting file by FTP. The
    ''' upper-cased TipoSpedizioniere picks one of two layouts, and the settings check runs only for
    ''' a matching type. NumeroSpedizioniere 2 switches to the second set of settings. An unknown
    ''' type, missing settings or no label rows still return True without a file; only an exception
    ''' returns False. The lIIGedisc parameter hides the field of the same name.
    ''' </summary>
    Public Overridable Function PreparaFileSpedizioniere(NumeroSpedizioniere As Integer, TipoSpedizioniere As String, lIIGedisc As Integer) As Boolean
        Dim bRet As Boolean = False
        Dim dstEtichDisc As DataSet = New DataSet

        Try
            ' First layout, with the label rows read through LeggiEtichette.
            If TipoSpedizioniere.ToUpper() = "ARCO SPEDIZIONI" AndAlso ControllaParametriSpedizioniere(NumeroSpedizioniere) Then
                Dim strFile As StringBuilder = New System.Text.StringBuilder(5000)
                If oCldDica.LeggiEtichette(strDittaCorrente, lIIGedisc, dstEtichDisc) Then

                    For Each itm As DataRow In dstEtichDisc.Tables(0).Rows
                        Dim strLine As String
                        ' Record head: client code padded to 6 and authorisation padded to 10,
                        ' without cutting, so longer values shift every later field. For the
                        ' second carrier, the head is rebuilt from that carrier's own values.
                        strLine = FileSpedizioniereCodiceCliente.PadRight(6)
                        strLine = strLine & FileSpedizioniereAutorizzazione.PadRight(10)
                        If NumeroSpedizioniere = 2 Then
                            strLine = FileSpedizioniere2CodiceCliente.PadRight(6)
                            strLine = strLine & FileSpedizioniere2Autorizzazione.PadRight(10)
                        End If
                        ' The address block comes from the destination (dd_) when tt_coddest is
                        ' above 0, and from the customer (an_) otherwise. PadRight followed by
                        ' Substring gives exactly the width: "ROMA" becomes ROMA plus 36 spaces,
                        ' and a 45-character name loses its last 5.
                        If CLN__STD.NTSCInt(itm.Item("tt_coddest")) > 0 Then
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_nomdest")).PadRight(40).Substring(0, 40)
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_inddest")).PadRight(40).Substring(0, 40)
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_locdest")).PadRight(40).Substring(0, 40)
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_capdest")).PadRight(5).Substring(0, 5)

                        Else
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_descr1")).PadRight(40).Substring(0, 40)
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_indir")).PadRight(40).Substring(0, 40)
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_citta")).PadRight(40).Substring(0, 40)
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_cap")).PadRight(5).Substring(0, 5)
                        End If

                        ' Document reference, 15 characters. With mm_tipork present, the prefix is
                        ' "F " for type 'A' and "B " otherwise, followed by year-number or
                        ' year-series-number. Without it, the tt_ values are used with no prefix.
                        ' Longer text is cut to 15.
                        If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("mm_tipork"))) Then
                            Dim strTipoDoc As String = "B "
                            If CLN__STD.NTSCStr(itm.Item("mm_tipork")) = "A" Then
                                strTipoDoc = "F "
                            End If
                            If String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("mm_serie"))) Then
                                strLine = strLine & String.Format("{0}{1}-{2}", strTipoDoc, CLN__STD.NTSCStr(itm.Item("mm_anno")), CLN__STD.NTSCStr(itm.Item("mm_numdoc"))).PadRight(15).Substring(0, 15)
                            Else
                                strLine = strLine & String.Format("{0}{1}-{2}-{3}", strTipoDoc, CLN__STD.NTSCStr(itm.Item("mm_anno")), CLN__STD.NTSCStr(itm.Item("mm_serie")), CLN__STD.NTSCStr(itm.Item("mm_numdoc"))).PadRight(15).Substring(0, 15)
                            End If
                        Else
                            If String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("tt_serie"))) Then
                                strLine = strLine & String.Format("{0}-{1}", CLN__STD.NTSCStr(itm.Item("tt_anno")), CLN__STD.NTSCStr(itm.Item("tt_numdoc"))).PadRight(15).Substring(0, 15)
                            Else
                                strLine = strLine & String.Format("{0}-{1}-{2}", CLN__STD.NTSCStr(itm.Item("tt_anno")), CLN__STD.NTSCStr(itm.Item("tt_serie")), CLN__STD.NTSCStr(itm.Item("tt_numdoc"))).PadRight(15).Substring(0, 15)
                            End If
                        End If

                        ' Advance-notice block, 16 characters: "S" plus the notice value padded to
                        ' 15 (not cut), or 16 spaces when there is no notice.
                        If CLN__STD.NTSCInt(itm.Item("tt_coddest")) > 0 Then
                            If CLN__STD.NTSCStr(itm.Item("dd_hhpreavviso")).Trim > "" Then
                                strLine = strLine & "S"
                                strLine = strLine & String.Format("{0}", CLN__STD.NTSCStr(itm.Item("dd_hhpreavviso"))).PadRight(15)
                            Else
                                strLine = strLine & "".PadRight(16)
                            End If
                        Else
                            If CLN__STD.NTSCStr(itm.Item("an_hhpreavviso")).Trim > "" Then
                                strLine = strLine & "S"
                                strLine = strLine & String.Format("{0}", CLN__STD.NTSCStr(itm.Item("an_hhpreavviso"))).PadRight(15)
                            Else
                                strLine = strLine & "".PadRight(16)
                            End If
                        End If

                        ' Colli are digits without group separator, zero-padded to 5; the field is
                        ' not truncated when longer.
                        strLine = strLine & CLN__STD.NTSCInt(itm.Item("td_totcoll")).ToString("0").PadLeft(5, "0")
                        ' Both separators are removed, so the weight is in tenths whatever the
                        ' culture. For example, 12.5 gives "0000125" and 1234.5 gives "0012345".
                        strLine = strLine & CLN__STD.NTSCDec(itm.Item("td_peso")).ToString("N1").Replace(".", "").Replace(",", "").PadLeft(7, "0")
                        ' Empty fields keep the later fields at their fixed offsets.
                        strLine = strLine & "".PadRight(5) 'VOLUME
                        strLine = strLine & "".PadRight(3) 'SACCHI
                        strLine = strLine & "".PadRight(11) 'CONTRASSEGNO
                        strLine = strLine & "".PadRight(1) 'ACCERTAMENTO
                        strLine = strLine & "".PadRight(11) 'ASSICURAZIONE

                        ' Two one-character flags: "Q" when hhconsegnacantina is "S", then the
                        ' disposition value padded to at least one character. A longer disposition
                        ' value is not cut.
                        If CLN__STD.NTSCInt(itm.Item("tt_coddest")) > 0 Then
                            If CLN__STD.NTSCStr(itm.Item("dd_hhconsegnacantina")) = "S" Then
                                strLine = strLine & "Q".PadRight(1)
                            Else
                                strLine = strLine & "".PadRight(1)
                            End If

                            If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("dd_hhdisposizioni"))) Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_hhdisposizioni")).PadRight(1)
                            Else
                                strLine = strLine & "".PadRight(1)
                            End If
                        Else
                            If CLN__STD.NTSCStr(itm.Item("an_hhconsegnacantina")) = "S" Then
                                strLine = strLine & "Q".PadRight(1)
                            Else
                                strLine = strLine & "".PadRight(1)
                            End If

                            If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("an_hhdisposizioni"))) Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_hhdisposizioni")).PadRight(1)
                            Else
                                strLine = strLine & "".PadRight(1)
                            End If
                        End If

                        'NUMERO CONFEZIONI
                        Dim tmp As String = CLN__STD.NTSCStr(itm.Item("ar_descr"))
                        If strDittaCorrente = "DITTA01" Then
                            Select Case CLN__STD.NTSCInt(itm.Item("tt_codhhcn"))
                                Case 1
                                    tmp = tmp & " CONF 1"
                                Case 2
                                    tmp = tmp & " CONF 2"
                                Case 3
                                    tmp = tmp & " CONF 3"
                                Case 4
                                    tmp = tmp & " CONF 4"
                                Case 6
                                    tmp = tmp & " CONF 6"
                                Case 12
                                    tmp = tmp & " CON 12"
                                Case 5
                            End Select
                        End If
                        If strDittaCorrente.StartsWith("DITTA02") Then
                            Select Case CLN__STD.NTSCInt(itm.Item("tt_codhhcn"))
                                Case 1
                                    tmp = tmp & " CONF 1"
                                Case 2
                                    tmp = tmp & " CONF 2"
                                Case 3, 4, 5
                                    tmp = tmp & " CONF 3"
                                Case 6, 7
                                    tmp = tmp & " CONF 6"
                            End Select
                        End If

                        ' The description is padded or cut to 49, then a space, then the label
                        ' number padded or cut to 9. A description close to 49 characters loses
                        ' part of its suffix.
                        strLine = strLine & tmp.PadRight(49).Substring(0, 49) & " " & CLN__STD.NTSCStr(itm.Item("tt_etichetta")).PadRight(9).Substring(0, 9)

                        ' The type value as stored plus its date as yyyyMMdd, or 9 spaces when
                        ' there is no type.
                        If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("td_hhtipoconstass"))) Then
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("td_hhtipoconstass"))
                            strLine = strLine & CLN__STD.NTSCDate(itm.Item("td_hhdataconstass")).ToString("yyyyMMdd")
                        Else
                            strLine = strLine & "".PadRight(1)
                            strLine = strLine & "".PadRight(8)
                        End If


                        ' Five closing-day characters, Monday to Friday, taken from dd_ or an_. A
                        ' present value is appended as it is, an empty one as a space.
                        If CLN__STD.NTSCInt(itm.Item("tt_coddest")) > 0 Then
                            If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("dd_hhchiusolun"))) Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_hhchiusolun"))
                            Else
                                strLine = strLine & "".PadRight(1)
                            End If

                            If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("dd_hhchiusomar"))) Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_hhchiusomar"))
                            Else
                                strLine = strLine & "".PadRight(1)
                            End If

                            If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("dd_hhchiusomer"))) Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_hhchiusomer"))
                            Else
                                strLine = strLine & "".PadRight(1)
                            End If

                            If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("dd_hhchiusogio"))) Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_hhchiusogio"))
                            Else
                                strLine = strLine & "".PadRight(1)
                            End If

                            If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("dd_hhchiusoven"))) Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_hhchiusoven"))
                            Else
                                strLine = strLine & "".PadRight(1)
                            End If
                        Else
                            If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("an_hhchiusolun"))) Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_hhchiusolun"))
                            Else
                                strLine = strLine & "".PadRight(1)
                            End If

                            If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("an_hhchiusomar"))) Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_hhchiusomar"))
                            Else
                                strLine = strLine & "".PadRight(1)
                            End If

                            If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("an_hhchiusomer"))) Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_hhchiusomer"))
                            Else
                                strLine = strLine & "".PadRight(1)
                            End If

                            If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("an_hhchiusogio"))) Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_hhchiusogio"))
                            Else
                                strLine = strLine & "".PadRight(1)
                            End If

                            If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("an_hhchiusoven"))) Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_hhchiusoven"))
                            Else
                                strLine = strLine & "".PadRight(1)
                            End If
                        End If

                        ' Pallets to return: formatted with "N0" and zero-padded to 2, so 3 gives
                        ' "03". A value of 0 or less gives two spaces.
                        If CLN__STD.NTSCInt(itm.Item("td_hhbancalirendere")) > 0 Then
                            strLine = strLine & CLN__STD.NTSCInt(itm.Item("td_hhbancalirendere")).ToString("N0").PadLeft(2, "0")
                        Else
                            strLine = strLine & "".PadRight(2)
                        End If

                        ' Tracking address, 200 characters: "E" uses the recipient's own e-mail,
                        ' "O" uses og_email, and anything else leaves the field blank.
                        If CLN__STD.NTSCInt(itm.Item("tt_coddest")) > 0 Then
                            If CLN__STD.NTSCStr(itm.Item("dd_hhinviomailtracking")) = "E" Then
                                strLine = strLine & String.Format("{0}", CLN__STD.NTSCStr(itm.Item("dd_email"))).PadRight(200)
                            ElseIf CLN__STD.NTSCStr(itm.Item("dd_hhinviomailtracking")) = "O" Then
                                strLine = strLine & String.Format("{0}", CLN__STD.NTSCStr(itm.Item("og_email"))).PadRight(200)
                            Else
                                strLine = strLine & "".PadRight(200)
                            End If
                        Else
                            If CLN__STD.NTSCStr(itm.Item("an_hhinviomailtracking")) = "E" Then
                                strLine = strLine & String.Format("{0}", CLN__STD.NTSCStr(itm.Item("an_email"))).PadRight(200)
                            ElseIf CLN__STD.NTSCStr(itm.Item("an_hhinviomailtracking")) = "O" Then
                                strLine = strLine & String.Format("{0}", CLN__STD.NTSCStr(itm.Item("og_email"))).PadRight(200)
                            Else
                                strLine = strLine & "".PadRight(200)
                            End If
                        End If

                        strLine = strLine & "".PadRight(40) 'MESSAGGIO VETTORE
                        strLine = strLine & "".PadRight(40) 'MESSAGGIO ETICHETTA
                        strLine = strLine & "".PadRight(30) 'TELEFONO
                        strLine = strLine & "".PadRight(5) 'PALLET
                        strLine = strLine & "".PadRight(4) 'LUNMAT
                        strLine = strLine & "".PadRight(4) 'LOTRAT
                        strLine = strLine & "".PadRight(4) 'LUNANC
                        strLine = strLine & "".PadRight(4) 'AZIONE ANC
                        strLine = strLine & "".PadRight(4) 'LARMAT
                        strLine = strLine & "".PadRight(4) 'ALTMAT
                        strLine = strLine & "".PadRight(4) 'LARANC
                        strLine = strLine & "".PadRight(4) 'PESMAT
                        strLine = strLine & "".PadRight(4) 'AZIONE PESO
                        strLine = strLine & "".PadRight(4) 'PESANC
                        strLine = strLine & "".PadRight(4) 'AZIONE PESSA
                        strLine = strLine & "".PadRight(4) 'VOLMT3

                        ' Four 4-character time windows, two for the morning and two for the
                        ' afternoon, each taken from dd_ or an_ when not blank.
                        If CLN__STD.NTSCInt(itm.Item("tt_coddest")) > 0 Then

                            If CLN__STD.NTSCStr(itm.Item("dd_hhoramattino1")).Trim > "" Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_hhoramattino1")).PadRight(4) 'AMORA4
                            Else
                                strLine = strLine & "".PadRight(4) 'AMORA4
                            End If
                            If CLN__STD.NTSCStr(itm.Item("dd_hhoramattino2")).Trim > "" Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_hhoramattino2")).PadRight(4) 'AMORC4
                            Else
                                strLine = strLine & "".PadRight(4) 'AMORC4
                            End If
                            If CLN__STD.NTSCStr(itm.Item("dd_hhorapomeriggio1")).Trim > "" Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_hhorapomeriggio1")).PadRight(4) 'POMRA4
                            Else
                                strLine = strLine & "".PadRight(4) 'POMRA4
                            End If
                            If CLN__STD.NTSCStr(itm.Item("dd_hhorapomeriggio2")).Trim > "" Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_hhorapomeriggio2")).PadRight(4) 'POMRC4
                            Else
                                strLine = strLine & "".PadRight(4) 'POMRC4
                            End If
                        Else
                            If CLN__STD.NTSCStr(itm.Item("an_hhoramattino1")).Trim > "" Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_hhoramattino1")).PadRight(4) 'AMORA4
                            Else
                                strLine = strLine & "".PadRight(4) 'AMORA4
                            End If
                            If CLN__STD.NTSCStr(itm.Item("an_hhoramattino2")).Trim > "" Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_hhoramattino2")).PadRight(4) 'AMORC4
                            Else
                                strLine = strLine & "".PadRight(4) 'AMORC4
                            End If
                            If CLN__STD.NTSCStr(itm.Item("an_hhorapomeriggio1")).Trim > "" Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_hhorapomeriggio1")).PadRight(4) 'POMRA4
                            Else
                                strLine = strLine & "".PadRight(4) 'POMRA4
                            End If
                            If CLN__STD.NTSCStr(itm.Item("an_hhorapomeriggio2")).Trim > "" Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_hhorapomeriggio2")).PadRight(4) 'POMRC4
                            Else
                                strLine = strLine & "".PadRight(4) 'POMRC4
                            End If
                        End If


                        ' A blank OBBLDIG, then two characters of accessory services, then a blank
                        ' ANC that closes the record.
                        strLine = strLine & "".PadRight(1) 'OBBLDIG
                        If CLN__STD.NTSCInt(itm.Item("tt_coddest")) > 0 Then
                            If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("dd_hhserviziaccessori"))) Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_hhserviziaccessori")).PadRight(2)
                            Else
                                strLine = strLine & "".PadRight(2)
                            End If
                        Else
                            If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("an_hhserviziaccessori"))) Then
                                strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_hhserviziaccessori")).PadRight(2)
                            Else
                                strLine = strLine & "".PadRight(2)
                            End If
                        End If
                        strLine = strLine & "".PadRight(1) 'ANC
                        ' AppendLine ends each record with Environment.NewLine.
                        strFile.AppendLine(strLine)

                    Next

                    'crea un file con il buffer di testo nella cartella dell'applicazione
                    Dim filename As String = String.Format("F{0}.DAT", Date.Now.Ticks)
                    ' The name is "F" plus the current tick count, so each run writes a new file
                    ' in oApp.AscDir.
                    Dim outputfullpath As String = oApp.AscDir
                    outputfullpath = Path.Combine(outputfullpath, filename)
                    ' ASCII encoding writes any non-ASCII character as '?', keeping one byte per
                    ' character so the fixed offsets hold in the file.
                    Dim enc = System.Text.Encoding.ASCII
                    My.Computer.FileSystem.WriteAllText(outputfullpath, strFile.ToString, False, enc)

                    'Copia del file su FTP
                    Dim strTargetFile As String = String.Format("{0}{1}/{2}", FileSpedizioniereFTP, FileSpedizioniereFTPCartella, filename)
                    If NumeroSpedizioniere = 2 Then
                        strTargetFile = String.Format("{0}{1}/{2}", FileSpedizioniere2FTP, FileSpedizioniere2FTPCartella, filename)
                    End If
                    ' The cast succeeds only for an ftp address. Any other scheme throws, and the
                    ' method returns False after the local file has already been written.
                    Dim request As FtpWebRequest = CType(WebRequest.Create(strTargetFile), FtpWebRequest)
                    ' Carrier 1's credentials are set first and replaced for carrier 2.
                    request.Credentials = New NetworkCredential(FileSpedizioniereFTPUser, FileSpedizioniereFTPPassword)
                    If NumeroSpedizioniere = 2 Then
                        request.Credentials = New NetworkCredential(FileSpedizioniere2FTPUser, FileSpedizioniere2FTPPassword)
                    End If
                    request.Method = WebRequestMethods.Ftp.UploadFile

                    ' The file just written is read back and sent; the local copy stays in AscDir.
                    Dim fileContents As Byte() = System.IO.File.ReadAllBytes(outputfullpath)
                    ' Closing the request stream at the end of Using completes the upload; an FTP
                    ' error surfaces here as an exception.
                    Using writeStream As Stream = request.GetRequestStream()
                        writeStream.Write(fileContents, 0, fileContents.Length)
                    End Using

                    ' Tells the caller that the upload finished.
                    Dim evnt As New NTSEventArgs("", "File caricato sul sito dello spedizioniere.")
                    ThrowRemoteEvent(evnt)

                End If
            End If

            'Dati per le etichette Zust Ambrosetti
            If TipoSpedizioniere.ToUpper() = "ZUST AMBROSETTI" AndAlso ControllaParametriSpedizioniere(NumeroSpedizioniere) Then
                ' Second layout, with label rows from the data layer's second label query. Head,
                ' address and reference blocks are built as in the first layout.
                Dim strFile As StringBuilder = New System.Text.StringBuilder(5000)
                If oCldDica.LeggiEtichetteZust(strDittaCorrente, lIIGedisc, dstEtichDisc) Then

                    For Each itm As DataRow In dstEtichDisc.Tables(0).Rows
                        Dim strLine As String
                        strLine = FileSpedizioniereCodiceCliente.PadRight(6)
                        strLine = strLine & FileSpedizioniereAutorizzazione.PadRight(10)
                        If NumeroSpedizioniere = 2 Then
                            strLine = FileSpedizioniere2CodiceCliente.PadRight(6)
                            strLine = strLine & FileSpedizioniere2Autorizzazione.PadRight(10)
                        End If
                        If CLN__STD.NTSCInt(itm.Item("tt_coddest")) > 0 Then
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_nomdest")).PadRight(40).Substring(0, 40)
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_inddest")).PadRight(40).Substring(0, 40)
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_locdest")).PadRight(40).Substring(0, 40)
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("dd_capdest")).PadRight(5).Substring(0, 5)

                        Else
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_descr1")).PadRight(40).Substring(0, 40)
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_indir")).PadRight(40).Substring(0, 40)
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_citta")).PadRight(40).Substring(0, 40)
                            strLine = strLine & CLN__STD.NTSCStr(itm.Item("an_cap")).PadRight(5).Substring(0, 5)
                        End If

                        If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("mm_tipork"))) Then
                            Dim strTipoDoc As String = "B "
                            If CLN__STD.NTSCStr(itm.Item("mm_tipork")) = "A" Then
                                strTipoDoc = "F "
                            End If
                            If String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("mm_serie"))) Then
                                strLine = strLine & String.Format("{0}{1}-{2}", strTipoDoc, CLN__STD.NTSCStr(itm.Item("mm_anno")), CLN__STD.NTSCStr(itm.Item("mm_numdoc"))).PadRight(15).Substring(0, 15)
                            Else
                                strLine = strLine & String.Format("{0}{1}-{2}-{3}", strTipoDoc, CLN__STD.NTSCStr(itm.Item("mm_anno")), CLN__STD.NTSCStr(itm.Item("mm_serie")), CLN__STD.NTSCStr(itm.Item("mm_numdoc"))).PadRight(15).Substring(0, 15)
                            End If
                        Else
                            If String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(itm.Item("tt_serie"))) Then
                                strLine = strLine & String.Format("{0}-{1}", CLN__STD.NTSCStr(itm.Item("tt_anno")), CLN__STD.NTSCStr(itm.Item("tt_numdoc"))).PadRight(15).Substring(0, 15)
                            Else
                                strLine = strLine & String.Format("{0}-{1}-{2}", CLN__STD.NTSCStr(itm.Item("tt_anno")), CLN__STD.NTSCStr(itm.Item("tt_serie")), CLN__STD.NTSCStr(itm.Item("tt_numdoc"))).PadRight(15).Substring(0, 15)
                            End If
                        End If

                        ' Where the first layout has the advance-notice block, this layout has 16
                        ' spaces.
                        strLine = strLine & "".PadRight(16)
                        strLine = strLine & CLN__STD.NTSCInt(itm.Item("td_totcoll")).ToString("0").PadLeft(5, "0")
                        ' Parcels and weight are coded as in the first layout.
                        strLine = strLine & CLN__STD.NTSCDec(itm.Item("td_peso")).ToString("N1").Replace(".", "").Replace(",", "").PadLeft(7, "0")
                        strLine = strLine & "".PadRight(5) 'VOLUME
                        strLine = strLine & "".PadRight(3) 'SACCHI

                        ' Cash on delivery applies only to three payment codes. The amount is
                        ' td_totdoc minus td_totomag, formatted "N2" with both separators removed
                        ' and padded to 11, so 1234.5 gives "00000123450", followed by payment
                        ' type "1". Other codes leave 12 spaces.
                        If CLN__STD.NTSCInt(itm.Item("td_codpaga")) = 25 OrElse CLN__STD.NTSCInt(itm.Item("td_codpaga")) = 26 OrElse CLN__STD.NTSCInt(itm.Item("td_codpaga")) = 35 Then  'ZUST
                            strLine = strLine & (CLN__STD.NTSCDec(itm.Item("td_totdoc")) - CLN__STD.NTSCDec(itm.Item("td_totomag"))).ToString("N2").Replace(".", "").Replace(",", "").PadLeft(11, "0") 'CONTRASSEGNO
                            strLine = strLine & "1".PadRight(1) 'TIPO PAGAMENTO
                        Else
                            strLine = strLine & "".PadRight(11) 'CONTRASSEGNO
                            strLine = strLine & "".PadRight(1) 'TIPO PAGAMENTO
                        End If

                        ' Accertamento takes 11 blanks and assicurazione 1 here, the reverse of
                        ' the widths in the first layout.
                        strLine = strLine & "".PadRight(11) 'ACCERTAMENTO
                        strLine = strLine & "".PadRight(1) 'ASSICURAZIONE

                        ' The description is padded or cut to 50 with no package suffix, then a
                        ' space and the label number in 9.
                        strLine = strLine & CLN__STD.NTSCStr(itm.Item("ar_descr")).PadRight(50).Substring(0, 50) & " " & CLN__STD.NTSCStr(itm.Item("tt_etichetta")).PadRight(9).Substring(0, 9)
                        strLine = strLine & "".PadRight(1) 'TIPO DI CONTRASSEGNO FATTURE
                        strLine = strLine & "".PadRight(8)  'DATA DI CONTRASSEGNO FATTURE

                        'GG CONSEGNA
                        If CLN__STD.NTSCStr(itm.Item("an_gcons")) = "1" Then
                            ' Five day positions from an_gcons: only the position matching its
                            ' value gets "T", so "3" gives two spaces, T and two spaces, and any
                            ' other value gives five spaces. The customer field is used even when
                            ' a destination is set.
                            strLine = strLine & "T"
                        Else
                            strLine = strLine & "".PadRight(1)
                        End If
                        If CLN__STD.NTSCStr(itm.Item("an_gcons")) = "2" Then
                            strLine = strLine & "T"
                        Else
                            strLine = strLine & "".PadRight(1)
                        End If
                        If CLN__STD.NTSCStr(itm.Item("an_gcons")) = "3" Then
                            strLine = strLine & "T"
                        Else
                            strLine = strLine & "".PadRight(1)
                        End If
                        If CLN__STD.NTSCStr(itm.Item("an_gcons")) = "4" Then
                            strLine = strLine & "T"
                        Else
                            strLine = strLine & "".PadRight(1)
                        End If
                        If CLN__STD.NTSCStr(itm.Item("an_gcons")) = "5" Then
                            strLine = strLine & "T"
                        Else
                            strLine = strLine & "".PadRight(1)
                        End If

                        ' A fixed blank block up to the notes, keeping the record length stable.
                        strLine = strLine & "".PadRight(2) 'TIPO PORTO

                        strLine = strLine & "".PadRight(200) 'Messaggio
                        strLine = strLine & "".PadRight(40) 'MESSAGGIO VETTORE
                        strLine = strLine & "".PadRight(40) 'MESSAGGIO ETICHETTA
                        strLine = strLine & "".PadRight(30) 'TELEFONO
                        strLine = strLine & "".PadRight(5) 'PALLET
                        strLine = strLine & "".PadRight(4) 'LUNMAT
                        strLine = strLine & "".PadRight(4) 'LOTRAT
                        strLine = strLine & "".PadRight(4) 'LUNANC
                        strLine = strLine & "".PadRight(4) 'AZIONE ANC
                        strLine = strLine & "".PadRight(4) 'LARMAT
                        strLine = strLine & "".PadRight(4) 'ALTMAT
                        strLine = strLine & "".PadRight(4) 'LARANC
                        strLine = strLine & "".PadRight(4) 'PESMAT
                        strLine = strLine & "".PadRight(4) 'AZIONE PESO
                        strLine = strLine & "".PadRight(4) 'PESANC
                        strLine = strLine & "".PadRight(4) 'AZIONE PESSA
                        strLine = strLine & "".PadRight(4) 'VOLMT3
                        strLine = strLine & "".PadRight(4) 'AMORA4
                        strLine = strLine & "".PadRight(4) 'AMORC4
                        strLine = strLine & "".PadRight(4) 'POMRA4
                        strLine = strLine & "".PadRight(4) 'POMRC4
                        strLine = strLine & "".PadRight(1) 'OBBLDIG
                        strLine = strLine & "".PadRight(2) 'ACCIND
                        strLine = strLine & "".PadRight(1) 'ANC

                        ' Customer notes and ConsegnaTassativa joined by a space, padded or cut to
                        ' 300.
                        strLine = strLine & String.Concat(CLN__STD.NTSCStr(itm.Item("an_note")), " ", CLN__STD.NTSCStr(itm.Item("ConsegnaTassativa"))).PadRight(300).Substring(0, 300)

                        strFile.AppendLine(strLine)

                    Next

                    'crea un file con il buffer di testo nella cartella dell'applicazione
                    Dim filename As String = String.Format("Z{0}.DAT", Date.Now.Ticks)
                    ' Same file step as in the first layout, with "Z" as the name prefix.
                    Dim outputfullpath As String = oApp.AscDir
                    outputfullpath = Path.Combine(outputfullpath, filename)
                    Dim enc = System.Text.Encoding.ASCII
                    My.Computer.FileSystem.WriteAllText(outputfullpath, strFile.ToString, False, enc)

                    'Copia del file su FTP
                    Dim strTargetFile As String = String.Format("{0}{1}/{2}", FileSpedizioniereFTP, FileSpedizioniereFTPCartella, filename)
                    If NumeroSpedizioniere = 2 Then
                        strTargetFile = String.Format("{0}{1}/{2}", FileSpedizioniere2FTP, FileSpedizioniere2FTPCartella, filename)
                    End If
                    Dim request As FtpWebRequest = CType(WebRequest.Create(strTargetFile), FtpWebRequest)
                    ' Credentials are set only when the carrier number is 1 or 2, each chosen
                    ' explicitly.
                    If NumeroSpedizioniere = 1 Then
                        request.Credentials = New NetworkCredential(FileSpedizioniereFTPUser, FileSpedizioniereFTPPassword)
                    End If
                    If NumeroSpedizioniere = 2 Then
                        request.Credentials = New NetworkCredential(FileSpedizioniere2FTPUser, FileSpedizioniere2FTPPassword)
                    End If
                    request.Method = WebRequestMethods.Ftp.UploadFile

                    Dim fileContents As Byte() = System.IO.File.ReadAllBytes(outputfullpath)
                    Using writeStream As Stream = request.GetRequestStream()
                        writeStream.Write(fileContents, 0, fileContents.Length)
                    End Using

                    Dim evnt As New NTSEventArgs("", "File caricato sul sito dello spedizioniere.")
                    ThrowRemoteEvent(evnt)

                End If
            End If

            bRet = True
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
            bRet = False
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' ControllaParametriSpedizioniere checks that the chosen carrier's client code, authorisation,
    ''' FTP host, folder, user and password are all present. A missing value raises a message and
    ''' returns False.
    ''' </summary>
    Private Function ControllaParametriSpedizioniere(NumeroSpedizioniere As Integer) As Boolean
        Dim bRet As Boolean = True
        Try
            ' The fields of the carrier NumeroSpedizioniere are checked. Empty or whitespace-only
            ' values stop file generation with a message.
            Dim bMancaParametro As Boolean = String.IsNullOrWhiteSpace(FileSpedizioniereCodiceCliente) OrElse String.IsNullOrWhiteSpace(FileSpedizioniereAutorizzazione) OrElse String.IsNullOrWhiteSpace(FileSpedizioniereFTP) OrElse String.IsNullOrWhiteSpace(FileSpedizioniereFTPCartella) OrElse String.IsNullOrWhiteSpace(FileSpedizioniereFTPUser) OrElse String.IsNullOrWhiteSpace(FileSpedizioniereFTPPassword)
            If NumeroSpedizioniere = 2 Then
                bMancaParametro = String.IsNullOrWhiteSpace(FileSpedizioniere2CodiceCliente) OrElse String.IsNullOrWhiteSpace(FileSpedizioniere2Autorizzazione) OrElse String.IsNullOrWhiteSpace(FileSpedizioniere2FTP) OrElse String.IsNullOrWhiteSpace(FileSpedizioniere2FTPCartella) OrElse String.IsNullOrWhiteSpace(FileSpedizioniere2FTPUser) OrElse String.IsNullOrWhiteSpace(FileSpedizioniere2FTPPassword)
            End If
            ' One message covers any number of missing values.
            If bMancaParametro Then
                bRet = False
                ThrowRemoteEvent(New NTSEventArgs("", "Mancano i parametri per la generazione e la trasmissione del file allo spedizioniere."))
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
            bRet = False
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Builds a comparison key for each tt_numconf group of this instance's TTHHSTMISTE rows and
    ''' stores it both on the group's rows and as a TTHHSTCONF row, inside one transaction. strTrasp
    ''' filters on tt_acuradi, and lVettore 0 means any carrier. It reads what ElaboraOrdini wrote,
    ''' so it runs after that method with the same lIIGedisc.
    ''' </summary>
    Public Overridable Function ElaboraMista(ByVal strTrasp As String, ByVal lVettore As Integer) As Boolean

        Dim strSQL As String = ""
        Dim lConta As Integer = 0
        Dim strConfronto As String = ""
        Dim bRet As Boolean = True
        Dim lRisultato As Integer = 0
        Dim dbConn As DbConnection = Nothing
        Dim dtbArtico As New DataTable

        Try

            dbConn = oCldDica.ApriDB()
            oCldDica.ApriTrans(dbConn)

            ' Clears keys left by an earlier run on every row of the instance, including rows
            ' outside the filter used below.
            strSQL = String.Format("UPDATE TTHHSTMISTE SET tt_confronto = '' WHERE codditt = {0} AND instid = {1}", CLN__STD.CStrSQL(strDittaCorrente), lIIGedisc)
            lRisultato = oCldDica.Execute(strSQL, , dbConn)

            If lRisultato = -1 Then
                If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                bRet = False
                Throw New NTSException(oApp.Tr(Me, _
                128735426945666019, "Si è verificato un errore in fase di creazione tabella riepilogo: Stampa interrotta."))
            End If

            If bRet Then
                lConta = 1
                If lVettore = 0 Then
                    ' Rows are sorted by group and then by article code descending, so each
                    ' group's rows are consecutive and its key is built in a repeatable order.
                    strSQL = "SELECT * FROM TTHHSTMISTE WHERE codditt = " + CLN__STD.CStrSQL(strDittaCorrente) + " AND instid = " + CStr(lIIGedisc) + " and tt_acuradi=" + CLN__STD.CStrSQL(strTrasp) + " ORDER BY tt_numconf, tt_codart DESC"
                Else
                    strSQL = "SELECT * FROM TTHHSTMISTE WHERE codditt = " + CLN__STD.CStrSQL(strDittaCorrente) + " AND instid = " + CStr(lIIGedisc) + " and tt_acuradi=" + CLN__STD.CStrSQL(strTrasp) + " AND tt_vettor=" + CStr(lVettore) + " ORDER BY tt_numconf, tt_codart DESC"
                End If
                dtbArtico = oCldDica.OpenRecordset(strSQL, , dbConn)

                'compongo il nuovo valore dell'articolo da inserire nel campo tt_confronto
                strConfronto = ""
                For Each row As DataRow In dtbArtico.Rows

                    With row
                        ' Each row adds its trimmed article code, then "0" for mista 1 or the
                        ' trimmed parcel count otherwise, then tt_codcn. Example: group rows B
                        ' (mista 2, colli 3, codcn 2400) then A (mista 1, codcn 12) give
                        ' "B32400A012".
                        If lConta = CLN__STD.NTSCInt(.Item("tt_numconf")) Then
                            strConfronto = strConfronto + CLN__STD.NTSCStr(.Item("tt_codart")).Trim + If(CLN__STD.NTSCInt(.Item("tt_mista")) = 1, "0", CLN__STD.NTSCStr(.Item("tt_colli")).Trim) + CLN__STD.NTSCStr(.Item("tt_codcn"))
                        Else
                            ' A new group closes the previous one: its key goes to every instance
                            ' row with that tt_numconf, not only the filtered ones, and one
                            ' TTHHSTCONF row is inserted. lConta starts at 1, so if the first
                            ' group read is not group 1, an empty key is written for group 1
                            ' first.
                            strSQL = "UPDATE TTHHSTMISTE SET tt_confronto=" + CLN__STD.CStrSQL(strConfronto) + " WHERE codditt = " + CLN__STD.CStrSQL(strDittaCorrente) + " AND instid = " + CStr(lIIGedisc) + " AND tt_numconf=" + CStr(lConta)

                            lRisultato = oCldDica.Execute(strSQL, , dbConn)
                            If lRisultato = -1 Then
                                If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                                bRet = False
                                Throw New NTSException(oApp.Tr(Me, _
                                128735426945666019, "Si è verificato un errore in fase di creazione tabella riepilogo: Stampa interrotta."))
                            End If
                            strSQL = "INSERT INTO TTHHSTCONF (codditt, instid, tt_confronto) VALUES (" + CLN__STD.CStrSQL(strDittaCorrente) + "," + CStr(lIIGedisc) + "," + CLN__STD.CStrSQL(strConfronto) + ")"
                            lRisultato = oCldDica.Execute(strSQL, , dbConn)
                            If lRisultato = -1 Then
                                If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                                bRet = False
                                Throw New NTSException(oApp.Tr(Me, _
                                128735426945666019, "Si è verificato un errore in fase di creazione tabella riepilogo: Stampa interrotta."))
                            End If

                            lConta = CLN__STD.NTSCInt(.Item("tt_numconf"))
                            strConfronto = ""

                            strConfronto = strConfronto + CLN__STD.NTSCStr(.Item("tt_codart")).Trim + If(CLN__STD.NTSCInt(.Item("tt_mista")) = 1, "0", CLN__STD.NTSCStr(.Item("tt_colli")).Trim) + CLN__STD.NTSCStr(.Item("tt_codcn"))

                        End If
                    End With
                Next row

                ' The last group is written after the loop. With no rows at all, an empty key is
                ' stored for group 1 and inserted into TTHHSTCONF.
                strSQL = "UPDATE TTHHSTMISTE SET tt_confronto=" + CLN__STD.CStrSQL(strConfronto) + " WHERE codditt = " + CLN__STD.CStrSQL(strDittaCorrente) + " AND instid = " + CStr(lIIGedisc) + " AND tt_numconf = " + CStr(lConta)
                lRisultato = oCldDica.Execute(strSQL, , dbConn)
                If lRisultato = -1 Then
                    If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                    bRet = False
                    Throw New NTSException(oApp.Tr(Me, _
                    128735426945666019, "Si è verificato un errore in fase di creazione tabella riepilogo: Stampa interrotta."))
                End If
                strSQL = "INSERT INTO TTHHSTCONF (codditt, instid, tt_confronto) VALUES (" + CLN__STD.CStrSQL(strDittaCorrente) + "," + CStr(lIIGedisc) + "," + CLN__STD.CStrSQL(strConfronto) + ")"
                lRisultato = oCldDica.Execute(strSQL, , dbConn)
                If lRisultato = -1 Then
                    If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                    bRet = False
                    Throw New NTSException(oApp.Tr(Me, _
                    128735426945666019, "Si è verificato un errore in fase di creazione tabella riepilogo: Stampa interrotta."))
                End If
            End If

            'chiusura della connessione al database
            If bRet Then
                oCldDica.ChiudiTrans()
                dbConn.Close()
            End If

        Catch ex As Exception
            If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
            CLN__STD.GestErr(ex, Me)
            bRet = False
        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Saves the list in one transaction. In definitive mode it gets the number through AggNuma or
    ''' raises TABHHDIBE, then inserts or updates the tabhhdc header. Afterwards every loaded order
    ''' is either stamped with number, year and sequence or cleared. Returns False after a rollback
    ''' on any failure.
    ''' </summary>
    Public Overridable Function SalvaDistinta(ByVal strStato As String) As Boolean

        Dim strSQL As String = ""
        Dim bRet As Boolean = True
        Dim lRisultato As Integer = 0
        Dim dbConn As DbConnection = Nothing
        Dim dtbDistinta As New DataTable

        Try

            dbConn = oCldDica.ApriDB()
            oCldDica.ApriTrans(dbConn)

            If StampaDefinitiva Then

                If bAnnoDistinta Then
                    ' AggNuma runs before the header is written because it may replace
                    ' NumDistinta; its return value is not used. The type and series arguments are
                    ' literals passed as they are.
                    Call AggNuma("H?", "H?", AnnoDistinta, NumDistinta, dbConn)
                Else
                    strSQL = "SELECT tb_progcar FROM TABHHDIBE WHERE tb_coddibe = 1 AND codditt = " & CLN__STD.CStrSQL(strDittaCorrente)
                    dtbDistinta = oCldDica.OpenRecordset(strSQL, , dbConn)

                    ' The counter is raised only when exactly one row exists and holds a lower
                    ' number; with no row, nothing is created.
                    If dtbDistinta.Rows.Count = 1 AndAlso CLN__STD.NTSCInt(dtbDistinta.Rows(0).Item("tb_progcar")) < NumDistinta Then
                        strSQL = "UPDATE TABHHDIBE SET tb_progcar=" & CType(NumDistinta, String) & " WHERE tb_coddibe = 1 AND codditt = " & CLN__STD.CStrSQL(strDittaCorrente)
                        lRisultato = oCldDica.Execute(strSQL, , dbConn)
                        Call ScriviLogDistinta(strSQL, lRisultato)

                        If lRisultato = -1 Then
                            If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                            bRet = False
                            Throw New NTSException(oApp.Tr(Me, _
                            128735426945666019, "Si è verificato un errore in fase di salvataggio distinta: Elaborazione interrotta."))
                        End If
                    End If
                End If

                If bRet Then
                    ' Upsert of the header keyed by company, year and number: an existing header
                    ' gets the dates, carrier and comment, otherwise a new one is inserted.
                    strSQL = String.Format("IF EXISTS (SELECT tb_datadist FROM tabhhdc WHERE codditt = {0} AND tb_annodist = {1} AND tb_coddist = {2}) ", _
                                            CLN__STD.CStrSQL(strDittaCorrente), _
                                            AnnoDistinta, _
                                            NumDistinta)
                    strSQL = strSQL + String.Format("UPDATE tabhhdc SET [tb_datadist] = {0}, tb_datasped = {1}, tb_codvett = {2}, tb_commento = {3} ", _
                                            CLN__STD.CDataSQL(DataDistinta), _
                                            CLN__STD.CDataSQL(DataSpedizione), _
                                            CodVettore, _
                                            CLN__STD.CStrSQL(Commento))
                    strSQL = strSQL + String.Format("WHERE codditt = {0} AND tb_annodist = {1} AND tb_coddist = {2} ", _
                                            CLN__STD.CStrSQL(strDittaCorrente), _
                                            AnnoDistinta, _
                                            NumDistinta)
                    strSQL = strSQL + "ELSE "
                    strSQL = strSQL + "INSERT INTO tabhhdc ([codditt], [tb_annodist], [tb_coddist], [tb_datadist], [tb_datasped], [tb_codvett], [tb_commento]) "
                    strSQL = strSQL + String.Format("VALUES ({0}, {1}, {2}, {3}, {4}, {5}, {6}) ", _
                                            CLN__STD.CStrSQL(strDittaCorrente), _
                                            AnnoDistinta, _
                                            NumDistinta, _
                                            CLN__STD.CDataSQL(DataDistinta), _
                                            CLN__STD.CDataSQL(DataSpedizione), _
                                            CodVettore, _
                                            CLN__STD.CStrSQL(Commento))
                    lRisultato = oCldDica.Execute(strSQL, , dbConn)
                    Call ScriviLogDistinta(strSQL, lRisultato)

                    If lRisultato = -1 Then
                        If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                        bRet = False
                        Throw New NTSException(oApp.Tr(Me, _
                        128735426945666019, "Si è verificato un errore in fase di salvataggio distinta: Elaborazione interrotta."))
                    End If
                End If

            End If

            If bRet Then
                ' Every loaded row is written back. Selected rows in definitive mode get
                ' NumDistinta, AnnoDistinta and their xx_sequenza; all other rows get zeros. With
                ' StampaDefinitiva False, the whole list is therefore cleared from the orders.
                For Each row As DataRow In dsShared.Tables("TESTORD").Rows
                    With row

                        If CLN__STD.NTSCStr(.Item("xx_flsel")) = "S" AndAlso StampaDefinitiva Then
                            strSQL = String.Format("UPDATE TESTORD SET td_hhprogdis = {0}, td_hhannodis = {1}, td_hhseqdis = {2}", _
                                            NumDistinta, _
                                            AnnoDistinta, _
                                            CLN__STD.NTSCInt(.Item("xx_sequenza")))
                        Else
                            strSQL = "UPDATE TESTORD SET td_hhprogdis = 0, td_hhannodis = 0, td_hhseqdis = 0"
                        End If

                        strSQL = strSQL + String.Format(" WHERE codditt = {0} AND td_tipork = 'R' AND td_anno = {1} AND td_serie = {2} AND td_numord = {3}", _
                                        CLN__STD.CStrSQL(strDittaCorrente), _
                                        CLN__STD.NTSCInt(.Item("td_anno")), _
                                        CLN__STD.CStrSQL(.Item("td_serie")), _
                                        CLN__STD.NTSCInt(.Item("td_numord")))

                        lRisultato = oCldDica.Execute(strSQL, , dbConn)
                        Call ScriviLogDistinta(strSQL, lRisultato)

                        If lRisultato = -1 Then
                            If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                            bRet = False
                            Throw New NTSException(oApp.Tr(Me, _
                            128735426945666019, "Si è verificato un errore in fase di salvataggio distinta: Elaborazione interrotta."))
                        End If

                    End With

                Next
            End If

            If bRet Then
                oCldDica.ChiudiTrans()
                dbConn.Close()
            End If


        Catch ex As Exception
            If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()

            CLN__STD.GestErr(ex, Me)
            bRet = False

        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Reloads a saved list into dsShared through the CaricaImpegni overload that takes number and
    ''' year. When TABHHDC returns exactly one row, its header values are copied into the fields,
    ''' and dsShared is returned through ds.
    ''' </summary>
    Public Overridable Function ApriDistinta(ByVal nDistinta As Integer, ByVal AnnoDis As Integer, ByRef ds As DataSet) As Boolean

        Dim bRet As Boolean = False

        Try

            If Not dsShared Is Nothing Then
                dsShared.Clear()
            End If

            bRet = oCldDica.CaricaImpegni(strDittaCorrente, nDistinta, AnnoDis, dsShared)

            If bRet Then
                ds = dsShared
                If ds.Tables.Contains("TABHHDC") AndAlso ds.Tables("TABHHDC").Rows.Count = 1 Then
                    NumDistinta = CLN__STD.NTSCInt(ds.Tables("TABHHDC").Rows(0).Item("tb_coddist"))
                    AnnoDistinta = CLN__STD.NTSCInt(ds.Tables("TABHHDC").Rows(0).Item("tb_annodist"))
                    DataDistinta = CLN__STD.NTSCDate(ds.Tables("TABHHDC").Rows(0).Item("tb_datadist"))
                    DataSpedizione = CLN__STD.NTSCDate(ds.Tables("TABHHDC").Rows(0).Item("tb_datasped"))
                    CodVettore = CLN__STD.NTSCShort(ds.Tables("TABHHDC").Rows(0).Item("tb_codvett"))
                    Commento = CLN__STD.NTSCStr(ds.Tables("TABHHDC").Rows(0).Item("tb_commento"))
                End If
                ' A reopened list counts as definitive, so a later SalvaDistinta keeps the stamps.
                ' This happens even when no header row came back.
                StampaDefinitiva = True
            End If

            ' The TESTORD change handlers are attached on every call, including when loading
            ' fails. Without a TESTORD table this throws, and the method returns False.
            AddHandler dsShared.Tables("TESTORD").ColumnChanging, AddressOf BeforeColUpdate
            AddHandler dsShared.Tables("TESTORD").ColumnChanged, AddressOf AfterColUpdate

        Catch ex As Exception

            CLN__STD.GestErr(ex, Me)
            bRet = False

        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Clears number, sequence and year on every order currently in TESTORD, then deletes the
    ''' header, all in one transaction. The grid must hold the list's orders, because nothing is
    ''' read from the database to find them.
    ''' </summary>
    Public Overridable Function EliminaDistinta(ByVal nDistinta As Integer) As Boolean

        Dim strSQL As String = ""
        Dim bRet As Boolean = True
        Dim lRisultato As Integer = 0
        Dim dbConn As DbConnection = Nothing

        Try

            dbConn = oCldDica.ApriDB()
            oCldDica.ApriTrans(dbConn)

            For Each row As DataRow In dsShared.Tables("TESTORD").Rows

                With row

                    strSQL = "UPDATE TESTORD SET td_hhprogdis = 0, td_hhseqdis = 0, td_hhannodis = 0"

                    strSQL = strSQL + String.Format(" WHERE codditt = {0} AND td_tipork = 'R' AND td_anno = {1} AND td_serie = {2} AND td_numord = {3}", _
                                    CLN__STD.CStrSQL(strDittaCorrente), _
                                    CLN__STD.NTSCInt(.Item("td_anno")), _
                                    CLN__STD.CStrSQL(.Item("td_serie")), _
                                    CLN__STD.NTSCInt(.Item("td_numord")))

                    lRisultato = oCldDica.Execute(strSQL, , dbConn)
                    Call ScriviLogDistinta(strSQL, lRisultato)

                    If lRisultato = -1 Then
                        If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                        bRet = False
                        Throw New NTSException(oApp.Tr(Me, _
                        128735426945666019, "Si è verificato un errore in fase di eliminazione distinta."))
                    End If

                End With

            Next

            If bRet Then
                ' The header of the manifest's year (the one opened) is deleted.
                strSQL = String.Format("DELETE tabhhdc WHERE codditt = {0} AND tb_coddist = {1} AND tb_annodist = {2}", _
                                CLN__STD.CStrSQL(strDittaCorrente), _
                                nDistinta, AnnoDistinta)
                lRisultato = oCldDica.Execute(strSQL, , dbConn)
                Call ScriviLogDistinta(strSQL, lRisultato)
                If lRisultato = -1 Then
                    If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()
                    bRet = False
                    Throw New NTSException(oApp.Tr(Me, _
                    128735426945666019, "Si è verificato un errore in fase di eliminazione distinta."))
                End If
            End If

            If bRet Then
                oCldDica.ChiudiTrans()
                dbConn.Close()
            End If


        Catch ex As Exception
            If oCldDica.IsInTrans Then oCldDica.AnnullaTrans()

            CLN__STD.GestErr(ex, Me)
            bRet = False

        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Sets the carrier of one type 'R' order through the data layer; returns False on error.
    ''' </summary>
    Public Overridable Function AggiornaVettoreOrdine(AnnoOrdine As Integer, SerieOrdine As String, NumeroOrdine As Integer, CodiceVettore As Short) As Boolean

        Dim bRet As Boolean = False

        Try

            bRet = oCldDica.AggiornaVettoreOrdine(strDittaCorrente, "R", AnnoOrdine, SerieOrdine, NumeroOrdine, CodiceVettore)

        Catch ex As Exception

            CLN__STD.GestErr(ex, Me)

        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Builds a filter text through the data layer for account lConto, passing the list of models
    ''' supplied by the menu object. The DirectCast throws if oCleComm is of another type. An error
    ''' yields an empty string.
    ''' </summary>
    Public Overridable Function GetWhereHltd(ByVal lConto As Integer) As String
        Dim strWhere As String
        Dim bRet As Boolean = False

        Try

            strWhere = oCldDica.GetWhereHltd(strDittaCorrente, "A", False, True, True, False, 0, lConto, "N", bRet, DirectCast(oCleComm, CLELBMENU).ListaModelliCheSonoEvasiDaModello(strDittaCorrente, ""))

        Catch ex As Exception

            CLN__STD.GestErr(ex, Me)
            strWhere = ""

        End Try

        Return strWhere

    End Function

    ''' <summary>
    ''' Appends the orders of dttOrdini to TESTORD as new, unselected rows with descriptions looked
    ''' up for customer and carrier.
    ''' </summary>
    Public Overridable Sub AggiungiOrdini(ByVal dttOrdini As DataTable)

        Dim lSequenza As Integer = 0
        Dim strTrasp As String = ""

        Try

            ' New rows continue from the sequence of the last row in the table, so a last value of
            ' 7 and two new orders give 8 and 9.
            If dsShared.Tables("TESTORD").Rows.Count > 0 Then
                lSequenza = CLN__STD.NTSCInt(dsShared.Tables("TESTORD").Rows(dsShared.Tables("TESTORD").Rows.Count - 1).Item("xx_sequenza"))
            End If

            For Each rowOrdini As DataRow In dttOrdini.Rows

                lSequenza = lSequenza + 1
                Dim row As DataRow = dsShared.Tables("TESTORD").NewRow

                With row

                    ' Added orders start unselected and without a list number.
                    .Item("xx_flsel") = "N"
                    .Item("xx_sequenza") = lSequenza
                    .Item("td_anno") = CLN__STD.NTSCInt(rowOrdini.Item("td_anno"))
                    .Item("td_serie") = CLN__STD.NTSCStr(rowOrdini.Item("td_serie"))
                    .Item("td_numord") = CLN__STD.NTSCInt(rowOrdini.Item("td_numord"))
                    .Item("td_datord") = CLN__STD.NTSCDate(rowOrdini.Item("td_datord"))
                    .Item("td_conto") = CLN__STD.NTSCInt(rowOrdini.Item("td_conto"))

                    strTrasp = ""
                    ' Customer and carrier descriptions come from ValCodiceDb lookups, and
                    ' strTrasp is reset before each one. A carrier code of 0 skips the lookup,
                    ' leaving an empty description.
                    If oCldDica.ValCodiceDb(CLN__STD.NTSCStr(rowOrdini.Item("td_conto")), strDittaCorrente, "ANAGRA", "N", strTrasp, Nothing, "", "", "") Then
                        .Item("xx_conto") = strTrasp
                    Else
                        .Item("xx_conto") = ""
                    End If

                    .Item("td_totlordo") = CLN__STD.NTSCDec(rowOrdini.Item("td_totlordo"))
                    .Item("td_acuradi") = CLN__STD.NTSCStr(rowOrdini.Item("td_acuradi"))
                    .Item("td_hhprogdis") = 0
                    .Item("codditt") = CLN__STD.NTSCStr(rowOrdini.Item("codditt"))
                    .Item("td_vettor") = CLN__STD.NTSCInt(rowOrdini.Item("td_vettor"))

                    strTrasp = ""
                    If CLN__STD.NTSCInt(rowOrdini.Item("td_vettor")) > 0 AndAlso oCldDica.ValCodiceDb(CLN__STD.NTSCStr(rowOrdini.Item("td_vettor")), strDittaCorrente, "tabvett", "N", strTrasp, Nothing, "", "", "") Then
                        .Item("xx_vettor") = strTrasp
                    Else
                        .Item("xx_vettor") = strTrasp
                    End If

                    .Item("td_totcoll") = CLN__STD.NTSCDec(rowOrdini.Item("td_totcoll"))
                    .Item("td_peso") = CLN__STD.NTSCDec(rowOrdini.Item("td_peso"))
                    .Item("td_pesonetto") = CLN__STD.NTSCDec(rowOrdini.Item("td_pesonetto"))

                End With

                dsShared.Tables("TESTORD").Rows.Add(row)

            Next

            ' AcceptChanges marks the new rows as unchanged, so they do not count as pending edits
            ' of the table.
            dsShared.AcceptChanges()

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Handles a grid row being saved or deleted. On delete, it clears list number and sequence of
    ''' the order in dtrDeleted through the default connection with no transaction, logs the
    ''' statement with result 0, and can renumber the remaining rows. Without delete, it only
    ''' accepts the table's changes.
    ''' </summary>
    Public Overridable Function RecordSalva(ByVal nRow As Integer, ByVal bDelete As Boolean, ByRef dtrDeleted As DataRow, ByVal bRinumera As Boolean) As Boolean

        Dim strSQL As String = ""

        Try

            ' A negative index or an empty table counts as success; an index beyond the row count
            ' fails.
            If nRow < 0 OrElse dsShared.Tables("TESTORD").Rows.Count = 0 Then Return True
            If nRow > dsShared.Tables("TESTORD").Rows.Count Then Return False
            If nRow > dsShared.Tables("TESTORD").Rows.Count Then Return True

            If bDelete Then

                strSQL = "UPDATE TESTORD SET td_hhprogdis = 0, td_hhseqdis = 0"
                strSQL = strSQL + String.Format(" WHERE codditt = {0} AND td_tipork = 'R' AND td_anno = {1} AND td_serie = {2} AND td_numord = {3}", _
                                    CLN__STD.CStrSQL(strDittaCorrente), _
                                    CLN__STD.NTSCInt(dtrDeleted.Item("td_anno")), _
                                    CLN__STD.CStrSQL(dtrDeleted.Item("td_serie")), _
                                    CLN__STD.NTSCInt(dtrDeleted.Item("td_numord")))

                oCldDica.Execute(strSQL)
                Call ScriviLogDistinta(strSQL, 0)
                dsShared.AcceptChanges()

                ' Renumbers the rows 1, 2, 3 in table order. Each assignment raises the column
                ' events when handlers are attached, so an evaded order keeps its old sequence and
                ' shows its message.
                If bRinumera Then
                    Dim lSeq As Integer = 0
                    For Each row As DataRow In dsShared.Tables("TESTORD").Rows
                        lSeq = lSeq + 1
                        row.Item("xx_sequenza") = lSeq
                    Next
                End If

            End If

            dsShared.AcceptChanges()

            Return True

        Catch ex As Exception
            ' On error the function ends without Return and yields False.
            CLN__STD.GestErr(ex, Me, strSQL)
        End Try

    End Function

    ''' <summary>
    ''' Returns True when no line of the list's orders (number nDistinta, year from the parameter)
    ''' has an evaded quantity above 0. One such line, or an error, gives False. The parameter hides
    ''' the field of the same name.
    ''' </summary>
    Public Overridable Function VerificaEliminaDistinta(ByVal nDistinta As Integer, ByVal AnnoDistinta As Integer) As Boolean

        Dim bRet As Boolean = True
        Dim strSQL As String = ""
        Dim dtbTestord As DataTable

        Try

            strSQL = "SELECT mo_numord FROM movord "
            strSQL += "INNER JOIN testord ON testord.codditt = movord.codditt AND td_tipork = mo_tipork AND td_anno = mo_anno AND td_serie = mo_serie AND td_numord = mo_numord "
            strSQL += String.Format("WHERE testord.codditt = {0} And td_tipork = 'R' AND td_hhprogdis = {1} AND td_hhannodis = {2} AND mo_quaeva > 0", _
                                                                CLN__STD.CStrSQL(strDittaCorrente), _
                                                                nDistinta, _
                                                                AnnoDistinta)
            dtbTestord = oCldDica.OpenRecordset(strSQL)
            If dtbTestord.Rows.Count > 0 Then
                bRet = False
            End If
        Catch ex As Exception
            bRet = False
            CLN__STD.GestErr(ex, Me, strSQL)
        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Returns False only when the order at row nRow exists and is evaded. An order not found
    ''' passes, and an invalid index fails through the Catch.
    ''' </summary>
    Public Overridable Function CorpoTestPreCancella(ByVal nRow As Integer) As Boolean

        Dim bRet As Boolean = True
        Dim strCliente As String = ""
        Dim nCliente As Integer = 0
        Dim nDistinta As Integer = 0
        Dim DataConsegna As Date = Nothing
        Dim Evaso As Boolean = False

        Try

            If EsisteImpegno(strDittaCorrente, "R", CLN__STD.NTSCInt(dsShared.Tables("TESTORD").Rows(nRow).Item("td_anno")), CLN__STD.NTSCStr(dsShared.Tables("TESTORD").Rows(nRow).Item("td_serie")), CLN__STD.NTSCInt(dsShared.Tables("TESTORD").Rows(nRow).Item("td_numord")), strCliente, nCliente, nDistinta, DataConsegna, Evaso) Then
                If Evaso Then
                    bRet = False
                End If
            End If

        Catch ex As Exception
            bRet = False
            CLN__STD.GestErr(ex, Me)
        End Try

        Return bRet

    End Function

#End Region

    ''' <summary>
    ''' When the option is on, appends a block with separators, date and time, computer and user
    ''' name, the statement and its result to LogDistinta.txt in oApp.RptDir. Errors are rethrown as
    ''' NTSException, so a logging failure inside a transaction ends in the rollback.
    ''' </summary>
    Private Sub ScriviLogDistinta(strSQL As String, lResult As Integer)
        Try
            If bScriviLogDistinta Then

                Dim sbLog As StringBuilder = New StringBuilder(500)
                sbLog.AppendLine("---------------------------------")
                sbLog.AppendLine(String.Concat(Date.Now.ToShortDateString(), " - ", Date.Now.ToLongTimeString()))
                sbLog.AppendLine(String.Format("PC: {0} Utente: {1}", My.Computer.Name, oApp.User.Nome))
                sbLog.AppendLine(String.Format("SQL: {0}", strSQL))
                sbLog.AppendLine(String.Format("Risultato: {0}", lResult))
                sbLog.AppendLine("---------------------------------")

                My.Computer.FileSystem.WriteAllText(String.Concat(oApp.RptDir, "/LogDistinta.txt"), sbLog.ToString(), True)

            End If
        Catch Exc As Exception
            Throw New NTSException(CLN__STD.GestErr(Exc, Me))
        End Try
    End Sub

    '==============
    'Funzioni Senu
    '==============


    Public Overridable Sub SenuOnAddNew(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)

        ' Setta il valore progressivo sulla nuova riga aggiunta
        Try

            ' Called from SenuBeforeColUpdate for a row whose tt_olprogr reads "0". With lProg at
            ' 4, the row gets 5, and tt_moanno gets nSenuAnno, which may be 0.
            lProg += 1
            e.Row("tt_olprogr") = lProg

            ' Anno ordine sulla nuova riga
            e.Row("tt_moanno") = nSenuAnno


        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the TTOLTOMO rows of lSenuInstid for strDitta, which also becomes the current company
    ''' for later calls. On error the function yields False.
    ''' </summary>
    Public Overridable Function SenuApri(ByVal strDitta As String, ByRef dsSenu As DataSet) As Boolean
        Dim bRet As Boolean = False

        Try
            strDittaCorrente = strDitta
            bRet = oCldDica.GetDataSenu(strDitta, lSenuInstid, dsSenu)
            If Not bRet Then Return False

            ' Database defaults are applied first and then SenuSetDefaultValue, so this class's
            ' defaults win where both set a column.
            oCldDica.SetTableDefaultValueFromDB("TTOLTOMO", dsSenu)
            Call SenuSetDefaultValue(dsSenu)

            dsSenuShared = dsSenu


            ' Handlers are attached to the stored dataset. AcceptChanges below marks the loaded
            ' rows unchanged, so SenuTestPreSalva sees only later edits.
            AddHandler dsSenuShared.Tables("TTOLTOMO").ColumnChanging, AddressOf SenuBeforeColUpdate
            AddHandler dsSenuShared.Tables("TTOLTOMO").ColumnChanged, AddressOf SenuAfterColUpdate

            dsSenuShared.Tables("TTOLTOMO").Columns("codditt").DefaultValue = strDittaCorrente

            dsSenuShared.Tables("TTOLTOMO").AcceptChanges()
            bSenuHasChanges = False

            Return True

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try

    End Function

    ''' <summary>
    ''' Unless deleting, validation runs first; the whole table is then written by
    ''' ScriviTabellaSemplice. The change flag is cleared only on success, and an error yields
    ''' False.
    ''' </summary>
    Public Overridable Function SenuSalva(ByVal bDelete As Boolean) As Boolean

        Dim bRet As Boolean = False

        Try

            If bDelete = False Then
                If SenuTestPreSalva() = False Then
                    Return False
                End If
            End If

            bRet = oCldDica.ScriviTabellaSemplice(strDittaCorrente, "TTOLTOMO", dsSenuShared.Tables("TTOLTOMO"), "", "", "")

            If bRet Then
                bSenuHasChanges = False
            End If

            Return bRet

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try

    End Function

    Public ReadOnly Property SenuRecordIsChanged() As Boolean
        Get
            Return bSenuHasChanges
        End Get
    End Property

    ''' <summary>
    ''' Checks only added or modified rows. Each check raises its own message, and the row checks
    ''' continue after a failure so every problem is reported.
    ''' </summary>
    Public Overridable Function SenuTestPreSalva() As Boolean
        Dim bRet As Boolean = True

        Dim dtrAggSenu() As DataRow
        Dim dtrSenu() As DataRow
        Dim lConta As Integer = 0


        Try

            ' Recupero le righe selezionate o aggiunte
            dtrAggSenu = dsSenuShared.Tables("TTOLTOMO").Select(Nothing, Nothing, DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
            ' Nothing changed, so there is nothing to check.
            If dtrAggSenu.Length = 0 Then Return True

            For lConta = 0 To dtrAggSenu.Length - 1

                ' Since tt_monumord defaults to 1, this catches an order number explicitly set to
                ' 0.
                If CLN__STD.NTSCInt(dtrAggSenu(lConta).Item("tt_monumord")) = 0 Then
                    ThrowRemoteEvent(New NTSEventArgs(String.Empty, oApp.Tr(Me, 128563510511861225, "Numero ordine obbligatorio.")))
                    bRet = False
                End If

                'L'anno in testa già la forza uguale a quella del tipodoc rispetto ai documenti
                'riga per riga devono essere obbligatoriamente indicati
                If nSenuAnno = 0 Then
                    If CLN__STD.NTSCInt(dtrAggSenu(lConta).Item("tt_moanno")) = 0 Then
                        ThrowRemoteEvent(New NTSEventArgs(String.Empty, oApp.Tr(Me, 132586451606253044, "Indicare anno sulla riga dell'ordine.")))
                        bRet = False
                    End If
                End If

                'Gestione degli stabilimenti
                If dtoGestStab.bGestStab Then
                    Dim strTipoRk As String = CLN__STD.NTSCStr(dtrAggSenu(lConta).Item("tt_motipork"))
                    Dim strSerie As String = CLN__STD.NTSCStr(dtrAggSenu(lConta).Item("tt_moserie"))
                    Dim nAnno As Integer = CLN__STD.NTSCInt(dtrAggSenu(lConta).Item("tt_moanno"))
                    ' With plant management on, each row's series must be enabled for the working
                    ' plant; the menu object performs the check.
                    If Not DirectCast(oCleComm, CLELBMENU).CheckSerieStabAbilitata(strDittaCorrente, dtoGestStab, strTipoRk, nAnno, strSerie) Then
                        ThrowRemoteEvent(New NTSEventArgs(String.Empty, oApp.Tr(Me, 132604731597615602, _
                        "La serie '|" & strSerie & "|' non è abilitata con lo stabilimento " & CStr(dtoGestStab.nCodStab) & " di lavoro.")))
                        bRet = False
                    End If
                End If

            Next

            ' The duplicate test uses only the first changed row. Its key of company, instance,
            ' series, order number and year is searched over the current rows of the whole table,
            ' and more than one match, the row itself included, counts as a duplicate.
            If bRet Then
                ' Cerco nel dataset principale per verificare che non ci siano righe uguali
                dtrSenu = dsSenuShared.Tables("TTOLTOMO").Select("codditt = " & CLN__STD.CStrSQL(dtrAggSenu(0).Item("codditt").ToString) & " AND " & _
                                                               "instid = " & dtrAggSenu(0).Item("instid").ToString & " AND " & _
                                                               "tt_moserie = " & CLN__STD.CStrSQL(dtrAggSenu(0).Item("tt_moserie").ToString) & " AND " & _
                                                               "tt_monumord = " & dtrAggSenu(0).Item("tt_monumord").ToString & " AND " & _
                                                               "tt_moanno = " & dtrAggSenu(0).Item("tt_moanno").ToString)

                ' Verifico se ci sono piu record uguali
                If dtrSenu.Length > 1 Then
                    ThrowRemoteEvent(New NTSEventArgs(String.Empty, oApp.Tr(Me, _
                    128563555295890783, "Documento già presente nella selezione")))
                    bRet = False
                End If

            End If

            If bRet Then

                Dim nCliente As Integer = 0
                Dim strCliente As String = ""
                Dim DataConsegna As Date = Nothing
                Dim nDistinta As Integer = 0
                Dim Evaso As Boolean = False

                For lConta = 0 To dtrAggSenu.Length - 1

                    ' Orders are looked up with oApp.Ditta. Found orders get customer name and
                    ' delivery date written into the row, which raises the Senu column events and
                    ' sets the change flag. bRet carries over between rows, so after one failure
                    ' the later rows show neither the list warning nor VISDATICON.
                    If Not EsisteImpegno(oApp.Ditta, CLN__STD.NTSCStr(dtrAggSenu(lConta).Item("tt_motipork")), CLN__STD.NTSCInt(dtrAggSenu(lConta).Item("tt_moanno")), CLN__STD.NTSCStr(dtrAggSenu(lConta).Item("tt_moserie")), CLN__STD.NTSCInt(dtrAggSenu(lConta).Item("tt_monumord")), strCliente, nCliente, nDistinta, DataConsegna, Evaso) Then
                        ThrowRemoteEvent(New NTSEventArgs(String.Empty, oApp.Tr(Me, _
                        128581693721678809, "Impegno cliente non trovato.")))
                        bRet = False
                    Else

                        dtrAggSenu(lConta).Item("xx_descr1") = strCliente
                        dtrAggSenu(lConta).Item("xx_datcons") = DataConsegna

                        ' Evaso
                        If Evaso Then
                            bRet = False
                            ThrowRemoteEvent(New NTSEventArgs(String.Empty, oApp.Tr(Me,
                            128581693721678839, "Impegno cliente già evaso.")))
                        End If


                        ' An order already on another list only produces a warning; it does not
                        ' fail the check.
                        If bRet = True AndAlso nDistinta > 0 Then
                            ThrowRemoteEvent(New NTSEventArgs(String.Empty, oApp.Tr(Me,
                            128581693721678819, String.Format("Impegno cliente già presente sulla distinta numero {0}.", nDistinta))))
                        End If

                        If bRet AndAlso VisDatiContabili Then
                            ThrowRemoteEvent(New NTSEventArgs("VISDATICON", String.Format("{0}", nCliente)))
                        End If

                    End If

                Next

            End If

        Catch Exc As Exception
            bRet = False
            CLN__STD.GestErr(Exc, Me)
        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' A new row takes the column defaults. Its progressive is assigned on its first column edit,
    ''' through SenuOnAddNew.
    ''' </summary>
    Public Overridable Sub SenuNuovo()

        Try
            dsSenuShared.Tables("TTOLTOMO").Rows.Add(dsSenuShared.Tables("TTOLTOMO").NewRow)
            bSenuHasChanges = True

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Undoes the edits of the nRow-th row matching strFilter; an added row is removed by
    ''' RejectChanges. The flag is cleared whatever the other rows hold. Any error, such as an index
    ''' past the matches, gives False with no message.
    ''' </summary>
    Public Overridable Function SenuRipristina(ByVal nRow As Integer, ByVal strFilter As String) As Boolean

        Try
            dsSenuShared.Tables("TTOLTOMO").Select(strFilter)(nRow).RejectChanges()
            bSenuHasChanges = False
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Defaults for new TTOLTOMO rows, taken from the current company and the Senu fields; the
    ''' order number defaults to 1.
    ''' </summary>
    Public Overridable Sub SenuSetDefaultValue(ByRef ds As DataSet)

        Try
            ds.Tables("TTOLTOMO").Columns("codditt").DefaultValue = strDittaCorrente
            ds.Tables("TTOLTOMO").Columns("instid").DefaultValue = lSenuInstid
            ds.Tables("TTOLTOMO").Columns("tt_motipork").DefaultValue = strSenuTipork
            ds.Tables("TTOLTOMO").Columns("tt_moserie").DefaultValue = strSenuSerie
            ds.Tables("TTOLTOMO").Columns("tt_monumord").DefaultValue = "1"

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try

    End Sub

    Public Overridable Sub SenuBeforeColUpdate(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Try
            ' Guard against re-entry: SenuOnAddNew writes tt_olprogr and tt_moanno inside this
            ' handler, which raises ColumnChanging again. The tt_olprogr change is skipped by this
            ' test, and once tt_olprogr is set the row no longer reads "0" when tt_moanno changes.
            If e.Column.ColumnName <> "tt_olprogr" Then
                If e.Row.Item("tt_olprogr").ToString = "0" Then SenuOnAddNew(sender, e)
            End If

            ' Same equal-value marker as in BeforeColUpdate, sharing strPrevCelValue with the
            ' TESTORD handlers.
            If CLN__STD.ValoriUguali(e.ProposedValue.ToString(), e.Row.Item(e.Column.ColumnName).ToString()) Then
                strPrevCelValue = e.Column.ColumnName.ToUpper() & ";"

                Exit Sub
            End If

            ' Dispatches to public methods named SenuBeforeColUpdate_ plus the lower-case column
            ' name.
            Dim strBeforeSub As String = "SenuBeforeColUpdate_" & e.Column.ColumnName.ToLower()
            Dim miBeforeSub As MethodInfo = Me.GetType().GetMethod(strBeforeSub)
            If miBeforeSub IsNot Nothing Then miBeforeSub.Invoke(Me, New Object() {sender, e})
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub SenuAfterColUpdate(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strAfterSub As String
        Dim miAfterSub As MethodInfo

        Try
            ' Consumes the marker as AfterColUpdate does. A real change sets the flag, raises
            ' GRIAGG with "TTOLTOMO§column", ends the edit and dispatches to a SenuAfterColUpdate_
            ' method.
            If strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";") > -1 Then
                strPrevCelValue = strPrevCelValue.Remove(strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";"), _
                                                         e.Column.ColumnName.ToUpper.Length + 1)
                Exit Sub
            End If

            bSenuHasChanges = True

            Dim evnt As New NTSEventArgs("GRIAGG", e.Column.Table.TableName & "§" & e.Column.ColumnName)
            ThrowRemoteEvent(evnt)

            e.Row.EndEdit()
            e.Row.EndEdit()

            strAfterSub = "SenuAfterColUpdate_" & e.Column.ColumnName.ToLower()
            miAfterSub = Me.GetType().GetMethod(strAfterSub)
            If miAfterSub IsNot Nothing Then miAfterSub.Invoke(Me, New Object() {sender, e})
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs through SenuBeforeColUpdate for tt_moserie. The value passes through TestSerieMaxLen
    ''' and is upper-cased, so "ab" is stored as "AB"; setting ProposedValue here changes what gets
    ''' stored.
    ''' </summary>
    Public Overridable Sub SenuBeforeColUpdate_tt_moserie(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)

        Dim strNewSerie As String = ""
        Try
            strNewSerie = CLN__STD.TestSerieMaxLen(CLN__STD.NTSCStr(e.ProposedValue), False)
            If strNewSerie <> CLN__STD.NTSCStr(e.ProposedValue) Then
                e.ProposedValue = strNewSerie
            End If
            e.ProposedValue = UCase(e.ProposedValue.ToString())
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try

    End Sub

End Class
