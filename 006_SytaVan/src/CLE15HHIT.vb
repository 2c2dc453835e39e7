' Manages a company's product line/family table (TABHHIT) and fills in its SIAN product codes.
' Init binds the data layer, then Apri records the current company, loads the table into the
' shared DataSet, sets column defaults and attaches the column-change handlers. Those handlers
' compare values, validate, and then dispatch by reflection to per-column methods named after the
' column. TestPreSalva checks the added or modified rows before Salva writes the table.
' AggiornaDaSian and AggiornaDaFile each end in oCldHhit.AggiornaDatiSian for every product code
' they find, taken either from the SIAN web service or from a CSV file.
Imports System.IO

Public Class CLE15HHIT
    Inherits CLE__BASE
    ''' <summary>
    ''' Assigned in Init from ocldBase, so calls through oCldHhit and ocldBase act on the same
    ''' data-layer object.
    ''' </summary>
    Public oCldHhit As CLD15HHIT
    Public bNuovaAnalitica As Boolean = False
    ''' <summary>
    ''' The three code and description defaults are a single space rather than an empty string; the
    ''' per-column handlers also store a blank entry as " ".
    ''' </summary>
    Private Const DEFAULT_TB_CODHHIT As String = " "
    Private Const DEFAULT_TB_DESHHIT As String = " "
    Private Const DEFAULT_TB_IDINTERNO As String = " "
    ''' <summary>
    ''' Nothing in this class assigns these fields after construction, so the read-only Moduli
    ''' properties return these starting values.
    ''' </summary>
    Private Moduli_P As Integer = 512
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    Public Property IsNuovaAnalitica() As Boolean
        Get
            Return Me.bNuovaAnalitica
        End Get
        Set(ByVal Value As Boolean)
            Me.bNuovaAnalitica = Value
        End Set
    End Property

    Public ReadOnly Property Moduli() As Integer
        Get
            Return Me.Moduli_P
        End Get
    End Property
    Public ReadOnly Property ModuliExt() As Integer
        Get
            Return Me.ModuliExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliSup() As Integer
        Get
            Return Me.ModuliSup_P
        End Get
    End Property
    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            Return Me.ModuliSupExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtn() As Integer
        Get
            Return Me.ModuliPtn_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            Return Me.ModuliPtnExt_P
        End Get
    End Property


    '****************************************
    ' Init
    '****************************************
    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bFiller1 As Boolean, ByVal strFiller1 As String, ByVal strFiller2 As String) As Boolean
        ' The data-layer name is replaced only while it still holds the generic base value, so a
        ' name set earlier is kept.
        If Me.strNomeDal = "BD__BASE" Then
            Me.strNomeDal = "BD15HHIT"
        End If
        ' The base Init is always called with False and empty fillers, whatever the caller passed.
        MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, False, "", "")

        ' Taken after the base Init call, so this step must stay after it; the result of the base
        ' call is ignored and Init always returns True.
        oCldHhit = ocldBase
        oCldHhit.Init(Me.oApp)
        Return True
    End Function

    '****************************************
    ' Apri
    '****************************************
    Public Overrides Function Apri(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
        ' Stays False if the table read fails or any step throws, since the Catch only reports the
        ' error.
        Apri = False
        Try
            ' Stored first because SetDefaultValue, Salva and the SIAN updates all read
            ' strDittaCorrente.
            strDittaCorrente = strDitta

            ' identificativi telematici
            oCldHhit.ControllaIdTelematici(strDitta)

            Apri = ocldBase.LeggiTabellaSemplice(strDitta, "TABHHIT", ds)
            If Apri Then
                ' Database defaults are applied before SetDefaultValue, so the four columns set
                ' there override them.
                ocldBase.SetTableDefaultValueFromDB("TABHHIT", ds)
                SetDefaultValue(ds)
                dsShared = ds
                AddHandler dsShared.Tables("TABHHIT").ColumnChanging, AddressOf Me.BeforeColUpdate_P
                AddHandler dsShared.Tables("TABHHIT").ColumnChanged, AddressOf Me.AfterColUpdate_P
                ' The load is accepted so the loaded rows count as unchanged; TestPreSalva checks
                ' only added or modified rows.
                dsShared.Tables("TABHHIT").AcceptChanges()
                Me.bHasChanges = False
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Function

    '****************************************
    ' SetDefaultValue
    '****************************************
    Overrides Sub SetDefaultValue(ByRef ds As DataSet)
        Try
            ' Reads the ScriviActlog option with "0" as its fallback; a single-space result means
            ' not configured, and then the application flag decides.
            strActLog = ocldBase.GetSettingBus("BS15HHIT", "OPZIONI", ".", "ScriviActlog", "0", " ", " ")
            If strActLog = " " Then
                If Me.oApp.ScriviActlogD Then
                    strActLog = "-1" ' default: devono essere scritti tutti
                End If
            End If
            ' These three values are passed to ScriviTabellaSemplice in Salva only when strActLog
            ' is "-1".
            strActLogProg = "BS15HHIT"
            strActLogNomOggLog = "TABHHIT"
            strActLogDesLog = oApp.Tr(Me, 128490898874224000, "Linee/famiglie prodotti")

            ' New rows inherit the company code, so Apri must set strDittaCorrente before calling
            ' this.
            ds.Tables("TABHHIT").Columns("codditt").DefaultValue = strDittaCorrente
            ds.Tables("TABHHIT").Columns("tb_codhhit").DefaultValue = DEFAULT_TB_CODHHIT
            ds.Tables("TABHHIT").Columns("tb_deshhit").DefaultValue = DEFAULT_TB_DESHHIT
            ds.Tables("TABHHIT").Columns("tb_idinterno").DefaultValue = DEFAULT_TB_IDINTERNO
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    '****************************************
    ' BeforeColUpdate
    ' - esegue azione di default se DataColumnName e` vuoto
    '****************************************
    Public Overridable Sub BeforeColUpdate_P _
            (ByVal sender As Object, _
            ByVal e As System.Data.DataColumnChangeEventArgs)
        Try
            ' The comparison uses string forms; when the value is unchanged, the uppercase column
            ' name plus ";" is appended as a marker. For example, retyping the same description
            ' adds "TB_DESHHIT;", and AfterColUpdate_P then consumes the marker and skips the
            ' change.
            If CLN__STD.ValoriUguali(e.ProposedValue.ToString(), e.Row(e.Column.ColumnName).ToString()) Then
                '' Il valore della cella è lo stesso di quello che è già memorizzato
                '' nel DB. Perchè la cella risulti modificata è necessario scrivere
                '' il codice della cella nella stringa memorizzata nella variabile
                '' strPrevCelValue della classe dalla quale deriva l'oggetto della
                '' form
                strPrevCelValue &= e.Column.ColumnName.ToUpper & ";"
                Exit Sub
            End If
            BeforeColUpdate(sender, e)

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    Overrides Sub BeforeColUpdate(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strMsgErr As String = ""
        Try
            ' A failed mandatory-cell check throws here; the Catch below catches it and hands it
            ' to GestErr, so the per-column handler is not reached.
            If Not CLN__STD.CheckCellaShort(e, strMsgErr) Then
                ' Errore: cella vuota e obbligatoria
                Throw New NTSException(strMsgErr)
            Else
                ' The handler name is built from the lowercase column name, so column tb_codhhit
                ' leads to BeforeColUpdate_tb_codhhit. GetMethod without binding flags finds only
                ' public methods, and GetType is the runtime type, so a derived class can add its
                ' own public handlers.
                Dim strNomeSub As String = "BeforeColUpdate_" & e.Column.ColumnName.ToLower
                Dim oMethodInfo As System.Reflection.MethodInfo = Me.GetType().GetMethod(strNomeSub)
                If Not oMethodInfo Is Nothing Then
                    oMethodInfo.Invoke(Me, New Object() {sender, e})
                End If
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    'Sub valorizzata in automatico dal generatore
    'Se si desidera la personalizzazione su un campo è sufficiente riscriverla nella presente classe
    Public Overridable Sub BeforeColUpdate_tb_codhhit _
            (ByVal sender As Object, _
            ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strUpdate As String = ""
        Try
            ' The code is normalised before the duplicate check, so " ab " is looked up and stored
            ' as "AB".
            strUpdate = e.ProposedValue.ToString().Trim.ToUpper
            ' A non-zero length is treated as True, so only a blank entry falls through to the
            ' Else branch.
            If strUpdate.Length Then
                ' Se il nuovo codice è già utilizzato > errore
                Dim Righe() As DataRow = dsShared.Tables("TABHHIT").Select("tb_codhhit = " & CLN__STD.CStrSQL(strUpdate), Nothing, DataViewRowState.CurrentRows)
                If Righe.Length > 0 Then
                    ' On a duplicate, the proposed value is reset to the cell's existing value and
                    ' a message is raised instead of throwing, so the edit goes through without
                    ' changing anything.
                    e.ProposedValue = e.Row.Item(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128490898874380000, "Il codice inserito è già stato utilizzato. Inserire un codice non utilizzato")))
                Else
                    e.ProposedValue = strUpdate
                End If
            Else
                ' A blank entry becomes a single space, matching the column default;
                ' TestPreSalvaCodice trims it and rejects it at save time.
                e.ProposedValue = " "
            End If

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub BeforeColUpdate_tb_idinterno _
            (ByVal sender As Object, _
            ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strUpdate As String = ""
        Try
            ' Same normalise, duplicate-check and blank rules as tb_codhhit, applied to
            ' tb_idinterno; it reuses the same message key.
            strUpdate = e.ProposedValue.ToString().Trim.ToUpper
            If strUpdate.Length Then
                ' Se il nuovo codice è già utilizzato > errore
                Dim Righe() As DataRow = dsShared.Tables("TABHHIT").Select("tb_idinterno = " & CLN__STD.CStrSQL(strUpdate), Nothing, DataViewRowState.CurrentRows)
                If Righe.Length > 0 Then
                    e.ProposedValue = e.Row.Item(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128490898874380000, "Il codice inserito è già stato utilizzato. Inserire un codice non utilizzato")))
                Else
                    e.ProposedValue = strUpdate
                End If
            Else
                e.ProposedValue = " "
            End If

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    '****************************************
    ' AfterColUpdate
    ' - Manda l'evento GRIAGG.
    '****************************************
    Public Overridable Sub AfterColUpdate_P _
            (ByVal sender As System.Object, _
            ByVal e As System.Data.DataColumnChangeEventArgs)
        Try
            ' A marker left by BeforeColUpdate_P means the value did not change. One occurrence is
            ' removed, with length equal to the name plus one for the ";". For example,
            ' "TB_CODHHIT;" removes 11 characters. The change is then not flagged or broadcast.
            If strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";") > -1 Then
                '' Il valore della cella è lo stesso di quello che è già memorizzato
                '' nel DB. Perchè la cella risulti modificata è necessario scrivere
                '' il codice della cella nella stringa memorizzata nella variabile
                '' strPrevCelValue della classe dalla quale deriva l'oggetto della
                '' form
                strPrevCelValue = strPrevCelValue.Remove(strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";"), e.Column.ColumnName.ToUpper.Length + 1)
                Exit Sub
            End If
            ' Real changes set the dirty flag and raise GRIAGG. The argument joins the table and
            ' column names with "§", for example "TABHHIT§tb_deshhit".
            MyBase.bHasChanges = True
            Dim evTmp As New NTSEventArgs("GRIAGG", e.Column.Table.TableName & "§" & e.Column.ColumnName)
            ThrowRemoteEvent(evTmp)
            e.Row.EndEdit()
            e.Row.EndEdit()

            ' Sets the dirty flag again and looks up a public AfterColUpdate_<column> method the
            ' same way as the Before handler; this class defines none, so only derived classes
            ' take effect here.
            AfterColUpdate(sender, e)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    '****************************************
    ' AfterColUpdate
    '****************************************
    Public Overrides Sub AfterColUpdate(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Try
            MyBase.bHasChanges = True

            Dim strNomeSub As String = "AfterColUpdate_" & e.Column.ColumnName.ToLower
            Dim oMethodInfo As System.Reflection.MethodInfo = Me.GetType().GetMethod(strNomeSub)
            If Not oMethodInfo Is Nothing Then
                oMethodInfo.Invoke(Me, New Object() {sender, e})
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    '****************************************
    ' TestPreSalva
    '****************************************
    Public Overrides Function TestPreSalva() As Boolean
        Dim iLoop As Integer = 0
        Dim Righe() As DataRow
        TestPreSalva = True

        ' Labels used in the error text: tb_codhhit is reported with the first label and
        ' tb_idinterno with the second.
        Dim strNomeCodice As String = oApp.Tr(Me, 129140663094216172, "id telematico")
        Dim strNomeCodicePrivati As String = oApp.Tr(Me, 129151886687444804, "codice")

        Try
            ' devo controllare tutte le righe aggiunte o modificate
            Righe = dsShared.Tables("TABHHIT").Select(Nothing, Nothing, DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
            For iLoop = 0 To Righe.Length - 1

                ' The first blank code throws an NTSException, which ends the loop. The message is
                ' raised to the caller and the function returns False.
                TestPreSalvaCodice(Righe(iLoop)("tb_codhhit").ToString(), strNomeCodice)
                TestPreSalvaCodice(Righe(iLoop)("tb_idinterno").ToString(), strNomeCodicePrivati)

            Next

        Catch ex As NTSException
            ThrowRemoteEvent(New NTSEventArgs("", ex.Message))
            TestPreSalva = False
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Function

    Public Overridable Sub TestPreSalvaCodice(ByVal codice As String, ByVal strNomeCodice As String)
        ' Trim makes the single-space default count as blank, so a row left at its defaults fails
        ' here.
        If codice.Trim = "" Then
            Throw New NTSException(oApp.Tr(Me, 129151935550320747, "Inserire un |" & strNomeCodice & "| valido."))
        End If

        ' controlli personalizzati nelle classi derivate
    End Sub

    Public Overridable Sub TestPreSalvaCodice(ByVal codice As Integer, ByVal strNomeCodice As String)
        ' Integer overload: zero is the rejected value; no code in this class calls it.
        If codice = 0 Then
            Throw New NTSException(oApp.Tr(Me, 129152721455765751, "Inserire un |" & strNomeCodice & "| diverso da 0."))
        End If

    End Sub
    '****************************************
    ' Salva
    '****************************************
    Public Overrides Function Salva(ByVal bDelete As Boolean) As Boolean
        Dim bRes As Boolean = False
        Try

            ' Deletions skip validation; any other save stops before writing if a row fails
            ' TestPreSalva.
            If Not bDelete Then
                If Not TestPreSalva() Then
                    Salva = False
                    Exit Function
                End If
            End If
            ' Only the value "-1" selects the overload that also passes the activity-log program,
            ' object and description.
            If strActLog <> "-1" Then
                ' Sennò scrive tutti i log
                bRes = ocldBase.ScriviTabellaSemplice(strDittaCorrente, strNomeTabella, dsShared.Tables(strNomeTabella))
            Else
                bRes = ocldBase.ScriviTabellaSemplice(strDittaCorrente, strNomeTabella, dsShared.Tables(strNomeTabella), strActLogProg, strActLogNomOggLog, strActLogDesLog)
            End If
            ' The dirty flag is cleared only after a successful write; an exception leaves Salva
            ' at its default False.
            If bRes Then
                MyBase.bHasChanges = False
            End If
            Salva = bRes
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Function
    Public Overridable Sub AggiornaDaSian()
        Dim dttCred As DataTable = New DataTable
        Dim dctSian As Dictionary(Of SytaVan.VinoWS.CodiceProdotto, SytaVan.VinoWS.ProdottoCatalogo) = New Dictionary(Of SytaVan.VinoWS.CodiceProdotto, SytaVan.VinoWS.ProdottoCatalogo)

        Dim codIcqrf As String = ""
        Dim CUAA As String = ""

        Dim errStr As String = ""
        Try

            ' Passing 0 makes LeggeICQRF read the ICQRF code from the general data record instead
            ' of a warehouse.
            If LeggeICQRF(0, codIcqrf, errStr) Then
                If oCldHhit.LeggiCredenziali(strDittaCorrente, dttCred) Then
                    ' The legal-entity CUAA is used when it is not blank, otherwise the personal
                    ' one; the first credentials row is read, so a True result from
                    ' LeggiCredenziali is expected to bring at least one row.
                    If String.IsNullOrWhiteSpace(dttCred.Rows(0)("tb_cuaapersonagiuridica").ToString()) Then
                        CUAA = CLN__STD.NTSCStr(dttCred.Rows(0)("tb_cuaapersonafisica"))
                    Else
                        CUAA = CLN__STD.NTSCStr(dttCred.Rows(0)("tb_cuaapersonagiuridica"))
                    End If
                    If LeggiCodiciDaSian(CLN__STD.NTSCStr(dttCred.Rows(0)("tb_utentews")), CLN__STD.NTSCStr(dttCred.Rows(0)("tb_passwordws")), CUAA, codIcqrf, dctSian) Then
                        For Each coppia As KeyValuePair(Of SytaVan.VinoWS.CodiceProdotto, SytaVan.VinoWS.ProdottoCatalogo) In dctSian
                            ' The telematic ID is looked up with True first and with False only if
                            ' that gives a blank; products with no ID either way are skipped
                            ' without a message.
                            Dim idTelematico As String = oCldHhit.LeggeIdTelematico(strDittaCorrente, coppia.Value, True)
                            If String.IsNullOrWhiteSpace(idTelematico) Then
                                idTelematico = oCldHhit.LeggeIdTelematico(strDittaCorrente, coppia.Value, False)
                            End If
                            If Not String.IsNullOrWhiteSpace(idTelematico) Then
                                oCldHhit.AggiornaDatiSian(strDittaCorrente, idTelematico, coppia.Key.CodPrimario, coppia.Key.CodSecondario)
                            End If

                        Next
                    Else
                        ' Each failed stage raises its own message and stops the update; codes
                        ' already written before an exception are not undone.
                        ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 132688227516741888, "Errore durante la lettura dei dati dal SIAN. Aggiornamento interrotto.")))
                    End If
                Else
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 132688227516741887, "Mancano le credenziali SIAN nella tabella dati generali. Aggiornamento interrotto.")))
                End If
            Else
                ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 132688227516741886, "Manca il codice ICQRF nella tabella dati generali. Aggiornamento interrotto.")))
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub AggiornaDaFile(NomeFile As String)
        Dim lisCodici As List(Of cDatiCSV) = Nothing

        Try
            ' Nothing is updated when the file cannot be read; rows with an empty IdTelematico are
            ' still passed to AggiornaDatiSian.
            If LeggeFileCSV(NomeFile, lisCodici) Then
                For Each datoCSV As cDatiCSV In lisCodici
                    oCldHhit.AggiornaDatiSian(strDittaCorrente, datoCSV.IdTelematico, datoCSV.Primario, datoCSV.Secondario)
                Next
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Function LeggeFileCSV(nomeFile As String, ByRef Elenco As List(Of cDatiCSV)) As Boolean
        Dim ritorno As Boolean = False

        Try
            ' The file is read as UTF-8 and closed by the Using block even on error.
            Using reader As StreamReader = New StreamReader(nomeFile, System.Text.Encoding.UTF8)
                Dim line As String
                Dim lineaColonne() As String = Nothing
                Dim primaRiga As Boolean = True
                ' Fields are split on plain commas, so each value is taken by its comma position.
                Dim separatore As Char = ","c

                Elenco = New List(Of cDatiCSV)

                While Not reader.EndOfStream
                    line = reader.ReadLine()

                    ' Blank lines are skipped everywhere, so the header is the first non-blank
                    ' line.
                    If String.IsNullOrWhiteSpace(line) Then Continue While

                    If primaRiga Then
                        lineaColonne = line.Split(separatore)
                        primaRiga = False
                    Else
                        Dim riga() As String = line.Split(separatore)
                        Dim elementoCSV As New cDatiCSV
                        ' Fields used: column 0 for the customer, with quotes removed; columns 3
                        ' and 4 for the primary and secondary codes; column 37 for the telematic
                        ' ID. A short row gets "" for any missing field, so a 5-field row has an
                        ' empty IdTelematico.
                        elementoCSV.Committente = If(riga.Length > 0, riga(0).Trim().Replace("""", ""), "")
                        elementoCSV.IdTelematico = If(riga.Length > 37, riga(37).Trim(), "")
                        elementoCSV.Primario = If(riga.Length > 3, riga(3).Trim(), "")
                        elementoCSV.Secondario = If(riga.Length > 4, riga(4).Trim(), "")
                        Elenco.Add(elementoCSV)
                    End If
                End While
                ' True is set only after the whole file has been read; an exception returns False
                ' even if Elenco already holds some rows.
                ritorno = True
            End Using
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
        Return ritorno
    End Function

    Public Overridable Function LeggiCodiciDaSian(UtenteWs As String, PasswordWs As String, CUAA As String, ICQRF As String, ByRef dctSian As Dictionary(Of SytaVan.VinoWS.CodiceProdotto, SytaVan.VinoWS.ProdottoCatalogo)) As Boolean
        Dim ritorno As Boolean = False
        Dim errStr As String = ""
        Try
            ' The final True argument is passed to the CLE15SIAN constructor unchanged.
            Dim clsSIAN As CLE15SIAN = New CLE15SIAN(UtenteWs, PasswordWs, CUAA, ICQRF, True)

            Dim risultatoProdotti As New SytaVan.VinoWS.VisProdSiRPVOutput

            ' Empty strings are passed for the three filter arguments.
            If clsSIAN.LeggiProdotti("", "", "", risultatoProdotti, errStr) Then
                ' A Nothing Esito means success; otherwise the SIAN message and code are logged
                ' and the function returns False.
                If risultatoProdotti.Esito Is Nothing Then

                    For Each prodotto As SytaVan.VinoWS.VisProdSiRPVOutputProdCatalogo In risultatoProdotti.ProdCatalogo
                        Dim prod = New SytaVan.VinoWS.CodiceProdotto
                        prod.CodPrimario = prodotto.CodiceProdotto.CodPrimario
                        prod.CodSecondario = prodotto.CodiceProdotto.CodSecondario


                        ' A fresh key is built from the primary and secondary codes and mapped to
                        ' the catalogue designation. The caller must pass a non-null dictionary.
                        dctSian.Add(prod, prodotto.Designazione)
                    Next

                    ritorno = True
                Else
                    ' Messaggio di errore ritornato da SIAN
                    LogWrite(String.Format("Errore durante la lettura dei dati dal SIAN: {0} ({1})", risultatoProdotti.Esito.messaggio, risultatoProdotti.Esito.codice), True)
                End If
            Else
                ' Errore nella chiamata web
                LogWrite(String.Format("Errore durante la lettura dei dati dal SIAN: {0}", errStr), True)
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
        Return ritorno
    End Function

    Public Overridable Function LeggeICQRF(ByVal nCod As Integer, ByRef strIcqrf As String, ByRef strErr As String) As Boolean
        Dim strCodDitt As String = ""
        Dim dtMagaTrovato As New DataTable
        Dim bRet As Boolean = False

        Try
            ' A non-zero nCod reads that warehouse's ICQRF field; zero reads record "1" of the
            ' general data table.
            If nCod <> 0 Then
                ' Cerco il codice ICQRF nei magazzini
                If Not oCldHhit.ValCodiceDb(CLN__STD.NTSCStr(nCod), strDittaCorrente, "TABMAGA", "N", strCodDitt, dtMagaTrovato) Then
                    ' strErr is set only when the warehouse is missing; a missing general record
                    ' or a blank field returns False with strErr unchanged.
                    strErr = oApp.Tr(Me, 128641511137031250, "Codice magazzino inesistente.")
                Else
                    ' Comparing with "" is a non-blank test after trimming, so only a non-empty
                    ' ICQRF code makes the function return True.
                    If CLN__STD.NTSCStr(dtMagaTrovato.Rows(0)("tb_hhcodiceicqrf")).Trim > "" Then
                        strIcqrf = CLN__STD.NTSCStr(dtMagaTrovato.Rows(0)("tb_hhcodiceicqrf")).Trim
                        bRet = True
                    End If
                End If
            Else
                ' Cerco il codice ICQRF nei dati generali
                If oCldHhit.ValCodiceDb("1", strDittaCorrente, "TABHHDIBE", "N", strCodDitt, dtMagaTrovato) Then
                    If CLN__STD.NTSCStr(dtMagaTrovato.Rows(0)("tb_codiceicqrf")).Trim > "" Then
                        strIcqrf = CLN__STD.NTSCStr(dtMagaTrovato.Rows(0)("tb_codiceicqrf")).Trim
                        bRet = True
                    End If
                End If
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try

        Return bRet
    End Function
End Class
