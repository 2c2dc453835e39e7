' Keeps a company's DOP/IGP code table in step with the SIAN web service and checks manual edits
' to it. Apri loads the table into dsShared and hooks the column-change handlers, which screen
' each edit and then call any public method named after the column. TestPreSalva and Salva
' validate and store those edits. AggiornaDaSian reads the credentials, fetches the SIAN list
' through LeggiCodiciDaSian, adds, changes or removes local codes, and logs the outcome. It then
' rewrites the TipoDopIgp enumeration in schema.xsd and stores the update date. Apri must run
' first, since the others rely on strDittaCorrente and dsShared.
Imports System.Xml.Schema
Imports System.IO
Imports System.Xml
Imports System.Text
Imports SytaVan.CLN__STD

Public Class CLE__HHDI
    Inherits CLE__BASE

    Private Moduli_P As Integer = &H3FFFFFFF
    Private ModuliExt_P As Integer = &H3FFFFFFF
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    Public oCldHhdi As CLD__HHDI

    ''' <summary>
    ''' Each of the six properties only returns its backing field, and no shown code assigns those
    ''' fields after their initializers.
    ''' </summary>
    Public ReadOnly Property Moduli As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Public ReadOnly Property ModuliExt As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property

    Public ReadOnly Property ModuliSup As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Public ReadOnly Property ModuliSupExt As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtn As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtnExt As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

    ''' <summary>
    ''' Returns True whatever MyBase.Init does. Failures show up only as exceptions.
    ''' </summary>
    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bRemoting As Boolean, ByVal strRemoteServer As String, ByVal strRemotePort As String) As Boolean
        ' The name is replaced before MyBase.Init runs, so it is already in place during the base
        ' initialization.
        If strNomeDal = "BD__BASE" Then strNomeDal = "BD__HHDI"
        MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, bRemoting, strRemoteServer, strRemotePort)


        ' Under late binding this assignment throws InvalidCastException at run time if ocldBase
        ' is not a CLD__HHDI.
        oCldHhdi = ocldBase
        oCldHhdi.Init(oApp)
        Return True
    End Function

    ''' <summary>
    ''' Runs on ColumnChanging for the table hooked in Apri. Any exception, including one from the
    ''' column-specific method, goes to GestErr instead of the caller.
    ''' </summary>
    Public Overrides Sub BeforeColUpdate(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strErrore As String = ""

        Try
            ' An unchanged value leaves a marker such as "TB_DESHHDI;" for AfterColUpdate. That
            ' handler removes the marker and then skips its own work.
            If ValoriUguali(e.ProposedValue.ToString, e.Row(e.Column.ColumnName).ToString, e) Then
                'Se il campo non è cambiato non gestito
                strPrevCelValue &= e.Column.ColumnName.ToUpper & ";"
                Exit Sub
            End If

            'Se il campo ha la classe non effettura il check
            If Not CheckCellaShort(e, strErrore) Then Throw New NTSException(strErrore)

            ' GetMethod is case-sensitive and finds only public methods. Column "TB_CODHHDI"
            ' therefore needs a method named exactly "BeforeColUpdate_tb_codhhdi", and none being
            ' found is not an error.
            Dim routineName = "BeforeColUpdate_" & e.Column.ColumnName.ToLower
            Dim method = Me.GetType().GetMethod(routineName)
            If Not method Is Nothing Then method.Invoke(Me, New Object() {sender, e})
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Runs on ColumnChanged. It only acts on values that passed BeforeColUpdate's equality test as
    ''' real changes.
    ''' </summary>
    Public Overrides Sub AfterColUpdate(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Try

            ' Removes the first occurrence of the marker, the name plus one character for ";". For
            ' "TB_DESHHDI;" it removes 10 + 1 = 11 characters and leaves the string empty.
            If strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";") > -1 Then
                'Se il campo non è cambiato non gestito
                strPrevCelValue = strPrevCelValue.Remove(strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";"), e.Column.ColumnName.ToUpper.Length + 1)
                Exit Sub
            End If
            ' Set only for real changes, and cleared again by Apri and by a successful Salva.
            bHasChanges = True

            ' The argument joins table and column with "§", giving for example
            ' "TABHHDI§tb_deshhdi".
            Dim Arg As New SytaVan.NTSEventArgs("GRIAGG", e.Column.Table.TableName & "§" & e.Column.ColumnName)
            ThrowRemoteEvent(Arg)

            e.Row.EndEdit()

            e.Row.EndEdit()

            ' Uses the same lookup as BeforeColUpdate, this time with the "AfterColUpdate_"
            ' prefix.
            Dim routineName = "AfterColUpdate_" & e.Column.ColumnName.ToLower
            Dim method = Me.GetType().GetMethod(routineName)
            If Not method Is Nothing Then method.Invoke(Me, New Object() {sender, e})
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Apri calls this after SetTableDefaultValueFromDB, so this empty-string default replaces
    ''' whatever default the database gave tb_deshhdi. New rows then start with "" instead of
    ''' DBNull.
    ''' </summary>
    Public Overrides Sub SetDefaultValue(ByRef ds As System.Data.DataSet)
        Try


            ds.Tables(strNomeTabella).Columns("tb_deshhdi").DefaultValue = ""

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when LeggiTABHHDI fails. After an exception it also returns False, the
    ''' function's default value, once GestErr has run.
    ''' </summary>
    Public Overrides Function Apri(ByVal strDitta As String, ByRef dsOut As System.Data.DataSet) As Boolean

        Try

            strDittaCorrente = strDitta
            If Not oCldHhdi.LeggiTABHHDI(strDitta, dsOut) Then Return False
            oCldHhdi.SetTableDefaultValueFromDB(strNomeTabella, dsOut)
            SetDefaultValue(dsOut)

            ' The handlers are attached only after loading and default setup are done, so those
            ' steps do not go through the per-column checks.
            dsShared = dsOut
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanging, AddressOf Me.BeforeColUpdate
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanged, AddressOf Me.AfterColUpdate

            bHasChanges = False

            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Function

    ''' <summary>
    ''' Checks only added and modified rows and stops at the first failure with a single message. An
    ''' exception also yields False.
    ''' </summary>
    Public Overrides Function TestPreSalva() As Boolean
        Try
            Dim dRows() As DataRow = dsShared.Tables(strNomeTabella).Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent Or DataViewRowState.Added)
            For Each drCurr As DataRow In dRows
                ' A code is rejected when it is blank or converts to zero, so "0" fails just as ""
                ' does.
                If NTSCStr(drCurr.Item("tb_codhhdi")).Trim = "" Or NTSCDec(drCurr.Item("tb_codhhdi")) = 0 Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 132688301097271503, "Il campo 'Codice' è obbligatorio.")))
                    Return False
                End If
                If NTSCStr(drCurr.Item("tb_deshhdi")).Trim = "" Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 132688510644092675, "Il campo 'Descrizione' è obbligatorio.")))
                    Return False
                End If
                ' The duplicate check searches the whole table, not only changed rows. For code 5
                ' the filter is " tb_codhhdi=5", and two or more matches mean another row already
                ' uses 5.
                Dim kStmt As String = " tb_codhhdi=" & NTSCInt(drCurr.Item("tb_codhhdi"))
                If dsShared.Tables(strNomeTabella).Select(kStmt).Length > 1 Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 132688227516782887, "'Codice' già inserito ")))
                    Return False
                End If
            Next


            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Function

    Public Overrides Function Salva(ByVal bDelete As Boolean) As Boolean
        Dim bRet As Boolean

        Try
            ' Validation is skipped for deletes, so rows can be removed even if they would fail
            ' the checks.
            If Not bDelete Then If Not TestPreSalva() Then Return False

            bRet = MyBase.Salva(bDelete)

            If Not bRet Then Return False
            bHasChanges = False

            Return True

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Function

    ''' <summary>
    ''' Every outcome is written to a log. Failures are also sent to the client through
    ''' ThrowRemoteEvent, and the Finally block closes the log even after an exception.
    ''' </summary>
    Public Overridable Sub AggiornaDaSian()

        Dim dttCredenziali As New DataTable
        Dim dttSian As New Dictionary(Of String, DatiDopIgp)
        Dim lstAggiunti As New List(Of String)
        Dim lstModificati As New List(Of String)
        Dim lstEliminati As New List(Of String)
        Dim dicNonEliminati As New Dictionary(Of String, List(Of String))

        Try

            ' The log name is "BN__HHDI_" followed by day, month and four-digit year, an
            ' underscore, and two-digit hour, minute and second.
            LogStart("BN__HHDI_" & Today.Day.ToString("00") & Today.Month.ToString("00") & Today.Year & "_" & Now.Hour.ToString("00") & Now.Minute.ToString("00") & Now.Second.ToString("00"), "Aggiornamento codici DOP/IGP da SIAN" & vbCrLf)

            LogWrite("Inizio aggiornamento", False)

            If oCldHhdi.LeggiCredenziali(strDittaCorrente, dttCredenziali) Then
                ' Only the first credentials row is read.
                If LeggiCodiciDaSian(NTSCStr(dttCredenziali.Rows(0)("tb_utentews")), NTSCStr(dttCredenziali.Rows(0)("tb_passwordws")), dttSian) Then

                    For Each DopIgpSian In dttSian

                        ' The lookup runs against the in-memory dsShared loaded by Apri, not a
                        ' fresh read.
                        Dim drHhdi() As DataRow = dsShared.Tables("TABHHDI").Select($"tb_codhhdi = {CStrSQL(DopIgpSian.Value.CodiceDopIgp)}")

                        If drHhdi.Length = 0 Then
                            'Non trovato, da inserire
                            oCldHhdi.AggiornaCodiceDopIgp("N", DopIgpSian.Value.CodiceDopIgp, DopIgpSian.Value.Descrizione, DopIgpSian.Value.Tipo, DopIgpSian.Value.CodicePregresso, lstAggiunti, lstModificati, lstEliminati)
                        Else
                            'Aggiorno solo se cambiato
                            If DopIgpSian.Value.Descrizione <> NTSCStr(drHhdi(0)("tb_deshhdi")).Trim OrElse DopIgpSian.Value.CodicePregresso <> NTSCStr(drHhdi(0)("tb_codalt")).Trim Then
                                ' A change in Tipo alone does not cause an update. Only the
                                ' trimmed description or the tb_codalt value is compared.
                                oCldHhdi.AggiornaCodiceDopIgp("M", DopIgpSian.Value.CodiceDopIgp, DopIgpSian.Value.Descrizione, DopIgpSian.Value.Tipo, DopIgpSian.Value.CodicePregresso, lstAggiunti, lstModificati, lstEliminati)

                            End If
                        End If

                    Next

                    ' Runs after the insert/update pass. A local code counts as missing when its
                    ' NTSCStr text is not a key of dttSian, whose keys are trimmed SIAN codes.
                    For Each rowHhdi As DataRow In dsShared.Tables("TABHHDI").Rows

                        ' A local code missing from SIAN is removed only when VerificaCodiceDopIgp
                        ' allows it. Codes still in use on an article go into dicNonEliminati and
                        ' are logged as not removed.
                        If Not dttSian.ContainsKey(NTSCStr(rowHhdi("tb_codhhdi"))) Then
                            If oCldHhdi.VerificaCodiceDopIgp(NTSCStr(rowHhdi("tb_codhhdi")), dicNonEliminati) Then
                                oCldHhdi.AggiornaCodiceDopIgp("E", NTSCStr(rowHhdi("tb_codhhdi")), "", "", "", lstAggiunti, lstModificati, lstEliminati)
                            End If
                        End If

                    Next

                    ' The three lists and dicNonEliminati are filled by AggiornaCodiceDopIgp and
                    ' VerificaCodiceDopIgp, since they are passed in as arguments.
                    LogWrite("Codici aggiunti:", False)
                    For Each Cod As String In lstAggiunti
                        LogWrite($"{Cod}", False)
                    Next

                    LogWrite("Codici modificati:", False)
                    For Each Cod As String In lstModificati
                        LogWrite($"{Cod}", False)
                    Next

                    LogWrite("Codici eliminati:", False)
                    For Each Cod As String In lstEliminati
                        LogWrite($"{Cod}", False)
                    Next

                    LogWrite("Codici da eliminare ma in uso su almeno un articolo:", False)
                    For Each Cod As KeyValuePair(Of String, List(Of String)) In dicNonEliminati
                        LogWrite($"{Cod.Key}", False)
                        For Each Articolo As String In Cod.Value
                            LogWrite($"-- Articolo: {Articolo}", False)
                        Next
                    Next

                    ' This extra LogWrite call with True is made only when at least one code was
                    ' added, changed, removed or kept because it is in use.
                    If lstAggiunti.Count > 0 OrElse lstModificati.Count > 0 OrElse lstEliminati.Count > 0 OrElse dicNonEliminati.Count > 0 Then
                        LogWrite("", True)
                    End If

                    'Aggiorno Schema xsd
                    AggiornaSchemaXsd(dttSian)

                    'Aggiorno data aggiornamento in tabella dati generali
                    oCldHhdi.AggiornaDataDopIgp(strDittaCorrente, Today)
                    LogWrite("Aggiornata data su tabella dati generali", False)

                Else
                    LogWrite(oApp.Tr(Me, 132688227516741888, "Errore durante la lettura dei dati dal SIAN. Aggiornamento interrotto."), True)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 132688227516741888, "Errore durante la lettura dei dati dal SIAN. Aggiornamento interrotto.")))
                End If
            Else
                LogWrite(oApp.Tr(Me, 132688227516741887, "Mancano le credenziali SIAN nella tabella dati generali. Aggiornamento interrotto."), True)
                ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 132688227516741887, "Mancano le credenziali SIAN nella tabella dati generali. Aggiornamento interrotto.")))
            End If

            LogWrite("Fine aggiornamento", False)

        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            LogStop()
        End Try

    End Sub

    ''' <summary>
    ''' If no simple type named TipoDopIgp exists, the file is left as it is. Any error, such as
    ''' Content not being a restriction, is passed to GestErr.
    ''' </summary>
    Public Overridable Sub AggiornaSchemaXsd(ByVal dttCodiciSIAN As Dictionary(Of String, DatiDopIgp))

        Try
            Dim schema As XmlSchema
            Using reader As New XmlTextReader(Path.Combine(oApp.RptDir, "schema.xsd"))
                ' With no resolver, external references in the schema file are not fetched while
                ' it is read.
                reader.XmlResolver = Nothing
                schema = XmlSchema.Read(reader, Nothing)
                ' The reader is closed before the same file is reopened with FileMode.Create
                ' below, which truncates it.
                reader.Close()

                'Modifica XSD
                Dim IndiceTipoDopIgp As Integer = -1
                ' If several items are named TipoDopIgp, the last one wins. The value -1 is treated
                ' as not found below.
                For iItem As Integer = 0 To schema.Items.Count - 1
                    Dim aSimpleType As XmlSchemaSimpleType = TryCast(schema.Items(iItem), XmlSchemaSimpleType)
                    If aSimpleType IsNot Nothing AndAlso aSimpleType.Name = "TipoDopIgp" Then
                        IndiceTipoDopIgp = iItem
                    End If
                Next

                If IndiceTipoDopIgp >= 0 Then
                    Dim aSimple As XmlSchemaSimpleType = schema.Items(IndiceTipoDopIgp)
                    Dim restriction As XmlSchemaSimpleTypeRestriction = aSimple.Content

                    ' Clear removes every facet of the restriction, not only the enumerations. Any
                    ' length or pattern facet on TipoDopIgp is lost as well.
                    restriction.Facets.Clear()

                    ' Each dictionary key becomes one enumeration value. Keys "A" and "B" give
                    ' exactly two allowed values, in dictionary order.
                    For Each Value In dttCodiciSIAN
                        Dim enumeration As New XmlSchemaEnumerationFacet With {
                            .Value = Value.Key
                        }
                        restriction.Facets.Add(enumeration)
                    Next

                    Using xsdStream As New FileStream(Path.Combine(oApp.RptDir, "schema.xsd"), FileMode.Create, FileAccess.ReadWrite)
                        ' A UTF8Encoding built with no arguments writes no byte-order mark, and
                        ' the output is indented.
                        Using xsdWriter As New XmlTextWriter(xsdStream, New System.Text.UTF8Encoding) With {.Formatting = Formatting.Indented}
                            schema.Write(xsdWriter)
                            LogWrite("Aggiornato elenco codici DOP/IGP nel file schema.xsd", False)
                        End Using
                    End Using
                End If
            End Using


        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the call succeeds and Esito is Nothing. dttSian is filled in place,
    ''' keyed by the trimmed code.
    ''' </summary>
    Public Overridable Function LeggiCodiciDaSian(ByVal UtenteWs As String, ByVal PasswordWs As String, ByRef dttSian As Dictionary(Of String, DatiDopIgp)) As Boolean

        Dim bAns As Boolean = False
        Dim sErrore As String = ""

        Try
            ' The credentials come from AggiornaDaSian. The two empty strings and True are passed
            ' as they stand.
            Dim SianRemoting As New CLE15SIAN(UtenteWs, PasswordWs, "", "", True)
            Dim output As New SytaVan.VinoWS.VisDopIgpSiRPVOutput

            If SianRemoting.LeggiCodiciDopIgp(output, sErrore) Then

                'Controllo esito
                If output.Esito Is Nothing Then

                    For Each DopIgpSian As SytaVan.VinoWS.ListaDopIgp In output.ListaDopIgp

                        ' A repeated code in the SIAN list reuses the same entry, so the last
                        ' occurrence's values win.
                        If Not dttSian.ContainsKey(DopIgpSian.CodDopIgp.Trim) Then
                            dttSian.Add(DopIgpSian.CodDopIgp.Trim, New DatiDopIgp)
                        End If
                        With dttSian(DopIgpSian.CodDopIgp.Trim)
                            .CodiceDopIgp = DopIgpSian.CodDopIgp.Trim
                            .Descrizione = EliminaNonAscii(DopIgpSian.Descrizione.Trim)
                            .Tipo = DopIgpSian.TipologiaVino.Trim
                            ' NTSCStr turns the previous code into text before Trim is called.
                            .CodicePregresso = EliminaNonAscii(NTSCStr(DopIgpSian.CodPregresso).Trim)
                        End With

                    Next

                    bAns = True
                Else
                    LogWrite($"Errore durante la lettura dei dati dal SIAN: {output.Esito.messaggio} ({output.Esito.codice})", True)
                End If

            Else
                LogWrite($"Errore durante la lettura dei dati dal SIAN: {sErrore}", True)
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

        Return bAns

    End Function

    ''' <summary>
    ''' Returns "" when an exception occurs, for example when stringa is Nothing, because GetBytes
    ''' then throws ArgumentNullException.
    ''' </summary>
    Public Overridable Function EliminaNonAscii(ByVal stringa As String) As String

        Dim sAns As String = ""

        Try

            ' Encoding dei caratteri non ASCII in chr ASCII, i caratteri sostituiti vengono persi
            Dim Ascii As Encoding = Encoding.GetEncoding(Encoding.ASCII.EncodingName, New EncoderReplacementFallback(String.Empty), New DecoderExceptionFallback)
            Dim Unici As Encoding = Encoding.UTF8
            ' The UTF-8 round trip turns unpaired surrogates into U+FFFD, which the ASCII step
            ' then drops.
            sAns = Ascii.GetString(Ascii.GetBytes(Unici.GetChars(Unici.GetBytes(stringa))))

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

        Return sAns

    End Function

End Class
