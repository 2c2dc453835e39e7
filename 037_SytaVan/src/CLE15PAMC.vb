' Maintains the company's rows of the "tabhhpamc" parameter table in a shared DataSet, loaded and
' saved through oCldPamc. Init picks the data-layer name and binds oCldPamc. Apri then loads the
' DataSet, applies database and coded column defaults, hooks the table's ColumnChanging and
' ColumnChanged events and sets up activity logging; after that, Nuovo, Ripristina, Salva and
' TestPreSalva work on dsShared. Every column edit passes through BeforeColUpdate and
' AfterColUpdate, which use reflection to find a public method named after the column and invoke
' it. The BeforeColUpdate_pmc_* methods check a proposed article, causal or tipobf code with
' ValCodiceDb; when the code is unknown they put the old value back and raise a message, and
' otherwise they copy its description into the matching xx_ column. Init must run before Apri, and
' Apri before any method that reads dsShared or strDittaCorrente.
Imports System.Reflection

''' <summary>
''' Builds on CLE__BASE and uses its shared state: dsShared, strNomeTabella, strDittaCorrente,
''' bHasChanges, strPrevCelValue and the strActLog* fields, so a method overridden in a subclass
''' sees the values the other methods left there.
''' </summary>
Public Class CLE15PAMC
    Inherits CLE__BASE

    ''' <summary>
    ''' The same object as the inherited ocldBase, narrowed to CLD15PAMC in Init so its
    ''' table-specific calls can be made; it is Nothing until Init has run.
    ''' </summary>
    Public oCldPamc As CLD15PAMC

    ''' <summary>
    ''' Filled only by LeggiRegistro from the company setting "PDB_CalcolaPercSuUva" under
    ''' "BS15MOCA"; until that method runs it keeps the Boolean default False.
    ''' </summary>
    Public PDB_CalcolaPercSuUva As Boolean

    ''' <summary>
    ''' Backing fields for the six read-only Moduli* properties. Nothing in this class writes them,
    ''' so Moduli always returns 512 and the other five always return 0.
    ''' </summary>
    Private Moduli_P As Integer = 512
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    ReadOnly Property Moduli As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    ReadOnly Property ModuliExt As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    ReadOnly Property ModuliSup As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    ReadOnly Property ModuliSupExt As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    ReadOnly Property ModuliPtn As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    ReadOnly Property ModuliPtnExt As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

    ''' <summary>
    ''' Runs once before Apri. When strNomeDal is still the default "BD__BASE", it becomes
    ''' "BD15PAMC" before MyBase.Init runs, so the base call sees the changed name. The caller's
    ''' bFiller1, strFiller1 and strFiller2 are not forwarded (False, "" and "" are passed), and the
    ''' function returns True whatever the base call did.
    ''' </summary>
    Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bFiller1 As Boolean, ByVal strFiller1 As String, ByVal strFiller2 As String) As Boolean
        'in realtà il DAL ereditato dalla BASE (che il nome del dal viene impostato dal componente
        'in modo automatico, ma non funziona per le aziende olandesi) è itsBase che ha un CLD__BASE, bisogna quindi 
        'andare in ocldbase per impostare il nome del dal e poi qui utilizzare il metodo standard di init in questo caso non necessario :-)
        If strNomeDal = "BD__BASE" Then strNomeDal = "BD15PAMC"
        'call standard init function
        MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, False, "", "")
        ' Implicit narrowing of the base data object; afterwards calls through ocldBase and
        ' through oCldPamc reach the same instance.
        oCldPamc = ocldBase
        ' Initialised only after the base Init and the cast, using the oApp field rather than the
        ' App argument.
        oCldPamc.Init(oApp)
        Return True
    End Function
    ''' <summary>
    ''' Reads the option for whatever company strDittaCorrente holds, which Apri sets, so calling it
    ''' before Apri reads a different or empty company. The result is assigned straight to the
    ''' Boolean field, so its conversion follows Visual Basic rules for the value GetSettingBusDitt
    ''' returns. On an exception the error is reported and the field keeps its previous value.
    ''' </summary>
    Public Overridable Sub LeggiRegistro()
        Try
            PDB_CalcolaPercSuUva = oCldPamc.GetSettingBusDitt(strDittaCorrente, "BS15MOCA", "Opzioni", ".", "PDB_CalcolaPercSuUva", "-1", " ", "-1")
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Loads strDitta's data into ds and makes it the shared DataSet. Order matters:
    ''' strDittaCorrente is set first because SetDefaultValue uses it as the codditt default,
    ''' defaults are applied before the change handlers are attached, and logging is decided last.
    ''' Returns False without touching dsShared if GetData fails. After any exception it also
    ''' returns False once GestErr has run, possibly with the handlers already attached.
    ''' </summary>
    Public Overrides Function Apri(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
        Dim bIsOk As Boolean = False
        Try
            strDittaCorrente = strDitta
            'carico il(i) dataset
            bIsOk = oCldPamc.GetData(strDitta, ds)
            ' An early return here leaves dsShared, and any handlers from an earlier Apri, exactly
            ' as they were.
            If bIsOk = False Then Return False
            'imposto i default di database
            oCldPamc.SetTableDefaultValueFromDB(strNomeTabella, ds)
            SetDefaultValue(ds)
            'memorizzo il dataset
            dsShared = ds
            'imposto gli eventi di before e after col update
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanging, AddressOf BeforeColUpdate
            ' ColumnChanging fires before a value is stored, which lets BeforeColUpdate and its
            ' column methods rewrite e.ProposedValue; ColumnChanged fires once the value is in the
            ' row. Because dsShared is the caller's DataSet object, every edit the caller makes on
            ' that table passes through both handlers.
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanged, AddressOf AfterColUpdate
            'abilito lo storico
            strActLog = oCldPamc.GetSettingBus("BS15PAMC", "OPZIONI", ".", "ScriviActlog", "0", " ", " ")
            ' A setting of " " falls back to the application-wide oApp.ScriviActlogD flag, and
            ' only "-1" turns logging on. Example: a setting of " " with ScriviActlogD True gives
            ' "-1"; a setting of "0" keeps logging off whatever the flag says.
            If strActLog = " " Then
                If oApp.ScriviActlogD Then
                    strActLog = "-1"
                End If
            End If
            ' With logging on, the object name becomes strNomeTabella and the description is
            ' replaced, overwriting what SetDefaultValue just wrote. With logging off,
            ' SetDefaultValue's values stay, and Salva still passes them to ScriviTabellaSemplice.
            If strActLog = "-1" Then
                strActLogProg = "BS15PAMC"
                strActLogNomOggLog = strNomeTabella
                strActLogDesLog = oApp.Tr(Me, 128085961314492721, "Parametri movimenti di cantina")
            End If
            'adesso resetto il flag dei cambiamenti
            bHasChanges = False
            'setto il valore di ritorno a true
            bIsOk = True
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
        Return bIsOk
    End Function

    ''' <summary>
    ''' Appends a row built by NewRow, so it takes every DefaultValue set in SetDefaultValue:
    ''' codditt is the current company, most code columns hold a single space, numeric columns hold
    ''' 0, and pmc_massavol and pmc_massavolMPF hold 1. Rows.Add raises no ColumnChanging, so the
    ''' per-column checks never run on these defaults; the blank pmc_codart is caught later by
    ''' TestPreSalva. Needs Apri first, because dsShared is used.
    ''' </summary>
    Overrides Sub Nuovo()
        Try
            dsShared.Tables(strNomeTabella).Rows.Add(dsShared.Tables(strNomeTabella).NewRow)
            ' Marked dirty at once, because adding a row raises none of the column events through
            ' which AfterColUpdate would set bHasChanges.
            bHasChanges = True
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' nRow indexes the rows returned by Select(strFilter), not the table, so the caller must pass
    ''' the same filter it used to pick the row. RejectChanges removes a row that was Added and
    ''' returns a Modified row to its original values. bHasChanges is cleared even if other rows
    ''' still hold edits. Any exception, such as nRow out of range, is swallowed and the function
    ''' returns False with no message.
    ''' </summary>
    Overrides Function Ripristina(ByVal nRow As Integer, ByVal strFilter As String) As Boolean
        Dim bIsOk As Boolean = False
        Try
            dsShared.Tables(strNomeTabella).Select(strFilter)(nRow).RejectChanges()
            bHasChanges = False
            bIsOk = True
        Catch ex As Exception
        End Try
        Return bIsOk
    End Function
    ''' <summary>
    ''' Saves the whole shared table through ScriviTabellaSemplice, together with the strActLog*
    ''' values left by SetDefaultValue and Apri. For a delete (bDelete True) the article check is
    ''' skipped, because the rows being removed need no valid code. A failed check returns False
    ''' before anything is written, and bHasChanges is cleared only when the write reports success.
    ''' </summary>
    Overrides Function Salva(ByVal bDelete As Boolean) As Boolean
        Dim bIsOk As Boolean = False
        Try
            'if is new record test data to save
            If Not bDelete Then
                If Not TestPreSalva() Then Return False
            End If
            'save the dataset
            'salvataggio
            bIsOk = oCldPamc.ScriviTabellaSemplice(strDittaCorrente, strNomeTabella, dsShared.Tables(strNomeTabella), strActLogProg, strActLogNomOggLog, strActLogDesLog)
            'ok, dataset salvato
            If bIsOk = True Then
                'azzero il flag di modifica
                bHasChanges = False
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
        Return bIsOk
    End Function
    ''' <summary>
    ''' Sets the column defaults used by NewRow and, as Apri does, works out strActLog and fills the
    ''' three logging fields. It addresses "tabhhpamc" by name rather than through strNomeTabella,
    ''' so it assumes the shared table has that name. If a column is missing from ds, Columns(...)
    ''' returns Nothing and the assignment throws; GestErr is then called and the remaining defaults
    ''' stay unset.
    ''' </summary>
    Public Overrides Sub SetDefaultValue(ByRef ds As DataSet)
        Try
            'da mettere nel dataset
            strActLog = ocldBase.GetSettingBus("BS15PAMC", "OPZIONI", ".", "ScriviActlog", "0", " ", " ")
            If strActLog = " " Then
                If oApp.ScriviActlogD Then
                    strActLog = "-1"
                End If
            End If
            ' Set whether or not logging is on; Apri overwrites the name and description only when
            ' strActLog is "-1".
            strActLogProg = "BS15PAMC"
            strActLogNomOggLog = "tabhhpamc"
            strActLogDesLog = oApp.Tr(Me, 128058221185449287, "dati relativi ai parametri movimenti di cantina")
            ' strDittaCorrente must already hold the company, which Apri ensures before calling
            ' here, so each new row belongs to the open company.
            ds.Tables("tabhhpamc").Columns("codditt").DefaultValue = strDittaCorrente
            ' Code columns mostly default to a single space and their causal, percent and day
            ' columns to 0; the numeric-code handlers treat the text "0" as "no code".
            ds.Tables("tabhhpamc").Columns("pmc_codart").DefaultValue = " "
            ds.Tables("tabhhpamc").Columns("pmc_acquisto").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_pigiatura").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_mostokgcod").DefaultValue = " "
            ds.Tables("tabhhpamc").Columns("pmc_mostokgcausale").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_graspicod").DefaultValue = " "
            ds.Tables("tabhhpamc").Columns("pmc_graspiperc").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_graspigiorni").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_graspicausale").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_vinacciacod").DefaultValue = " "
            ds.Tables("tabhhpamc").Columns("pmc_vinacciaperc").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_vinacciagiorni").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_vinacciacausale").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_feccia1cod").DefaultValue = " "
            ds.Tables("tabhhpamc").Columns("pmc_feccia1perc").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_feccia1giorni").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_feccia1causale").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_feccia2cod").DefaultValue = " "
            ds.Tables("tabhhpamc").Columns("pmc_feccia2perc").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_feccia2giorni").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_feccia2causale").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_mostocod").DefaultValue = " "
            ' pmc_massavol and pmc_massavolMPF are the only columns here whose default is 1.
            ds.Tables("tabhhpamc").Columns("pmc_massavol").DefaultValue = 1
            ds.Tables("tabhhpamc").Columns("pmc_mostogiorni").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_mostocausale").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_vinocod").DefaultValue = " "
            ds.Tables("tabhhpamc").Columns("pmc_vinogiorni").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_vinocausale").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_vinofercod").DefaultValue = " "
            ds.Tables("tabhhpamc").Columns("pmc_vinofergiorni").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_vinofercausale").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_massavolMPF").DefaultValue = 1
            ds.Tables("tabhhpamc").Columns("pmc_tipobf").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_mostokgcausalecar").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_mostocausalecar").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_vinofercausalecar").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_pigiatocod").DefaultValue = ""
            ds.Tables("tabhhpamc").Columns("pmc_pigiatocausale").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_pigiatocausalecar").DefaultValue = 0
            ds.Tables("tabhhpamc").Columns("pmc_tipobfproduzione").DefaultValue = 0

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Checks only rows that are Added or ModifiedCurrent, so an unchanged row passes even with a
    ''' blank article code. The loop does not stop at the first failure, so each blank row raises
    ''' its own message. Example: one new row with pmc_codart " " trims to "", raises the message
    ''' and makes the function return False. An exception also returns False, after GestErr.
    ''' </summary>
    Overrides Function TestPreSalva() As Boolean
        Dim aNewRow As DataRow()
        Dim nCont As Integer = 0
        Dim bOk As Boolean = True
        Try
            'controllo i dati da non inserire 
            aNewRow = dsShared.Tables("tabhhpamc").Select(Nothing, Nothing, DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
            For nCont = 0 To aNewRow.Length - 1
                If aNewRow(nCont).Item("pmc_codart").ToString.Trim = "" Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 127791376087187597, "Inserire un codice articolo valido")))
                    bOk = False
                End If
            Next
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
            bOk = False
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Runs for every ColumnChanging on the table. The length check comes first; its throw lands in
    ''' this method's own Catch and is reported through GestErr rather than reaching the DataTable.
    ''' The column name is then lower-cased and prefixed, so "pmc_massavolMPF" gives
    ''' "BeforeColUpdate_pmc_massavolmpf". GetMethod with just a name finds only public methods, and
    ''' because GetType returns the runtime type it also finds a subclass override. Two overloads
    ''' with the same name would make it throw. A column with no such method is accepted without
    ''' further checks.
    ''' </summary>
    Overrides Sub BeforeColUpdate(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strErr As String = ""
        Dim strMethodName As String = ""
        Dim mi As MethodInfo
        Try
            'controllo la lunghezza
            If Not CLN__STD.CheckCellaShort(e, strErr) Then Throw New NTSException(strErr)
            'valido la modifica
            'controlla la colonna
            strMethodName = "BeforeColUpdate_" & e.Column.ColumnName.ToLower
            'istanzio il metodo
            mi = Me.GetType().GetMethod(strMethodName)
            'se c'è un before specifico scateno (la routine è solo nel caso devi validare la colonna)
            If Not mi Is Nothing Then mi.Invoke(Me, New Object() {sender, e})
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Runs for every ColumnChanged. strPrevCelValue holds upper-case column names, each followed
    ''' by ";". A listed column is removed once and the change is otherwise ignored, so one entry
    ''' suppresses exactly one event. Example: with "PMC_CODART;PMC_VINOCOD;" and a change to
    ''' pmc_codart, IndexOf gives 0 and Remove(0, 10 + 1) leaves "PMC_VINOCOD;". Any other column
    ''' sets bHasChanges, sends "GRIAGG" with "table§column", ends the row edit and looks up
    ''' AfterColUpdate_&lt;column&gt; the way BeforeColUpdate does. This class defines no such
    ''' methods, so only subclasses add them.
    ''' </summary>
    Overrides Sub AfterColUpdate(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strMethodName As String
        Dim mi As MethodInfo

        Try
            'check per determinare se noi abbiamo già inserito il proposed value nel transact manager
            If strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";") > -1 Then
                strPrevCelValue = strPrevCelValue.Remove(strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";"), e.Column.ColumnName.ToUpper.Length + 1)
            Else
                'change flag
                bHasChanges = True
                'aggiorno gli altri campi in funzione di questa modifica
                'aggiorna eventuali campi in griglia quando è stato modificato uno dei campi chiave
                ThrowRemoteEvent(New NTSEventArgs("GRIAGG", e.Column.Table.TableName & "§" & e.Column.ColumnName))
                'end edit row
                e.Row.EndEdit()
                'end edit row
                e.Row.EndEdit()
                'controlla la colonna
                strMethodName = "AfterColUpdate_" & e.Column.ColumnName.ToLower
                'istanzio il metodo
                mi = Me.GetType().GetMethod(strMethodName)
                'se c'è un after specifico scateno
                If Not mi Is Nothing Then mi.Invoke(Me, New Object() {sender, e})
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Rejects an article code that any current row already uses, then upper-cases and validates it
    ''' as the other article columns do. The filter doubles single quotes, so a code such as O'X
    ''' becomes 'O''X' inside the expression. The duplicate test runs on the value as typed, before
    ''' ToUpper. Writing xx_codart from here raises that column's own change events; they find no
    ''' BeforeColUpdate_xx_codart method and then pass through AfterColUpdate.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_codart(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim aDuplicati As DataRow()
        Dim strDescr As String = ""
        Try
            'controllo articolo inserito sulla griglia
            aDuplicati = dsShared.Tables("tabhhpamc").Select(String.Format("pmc_codart = '{0}'", e.ProposedValue.ToString.Replace("'", "''")), Nothing, DataViewRowState.CurrentRows)
            ' Putting the row's current value into e.ProposedValue cancels the edit without an
            ' exception, because the DataTable stores whatever ProposedValue holds when the
            ' handler returns.
            If aDuplicati.Length > 0 Then
                'restore the current data
                e.ProposedValue = e.Row(e.Column.ColumnName)
                ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 127791222156747150, "Il codice prodotto inserito è già stato utilizzato. Inserire un codice non utilizzato")))
                Exit Sub
            End If
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString.Trim > "" Then
                ' Upper-cased before the lookup, so the code that is checked is the one that is
                ' stored; for example, "abc" is both checked and stored as "ABC".
                e.ProposedValue = e.ProposedValue.ToString.ToUpper
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "ARTICO", "S", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice articolo inesistente.")))
                    Exit Sub
                Else
                    ' strDescr is whatever ValCodiceDb left in it for the found article.
                    e.Row("xx_codart") = strDescr
                End If
            Else
                ' With no code, strDescr is still empty here, so the xx_ column is cleared. The
                ' xx_ name comes from swapping the pmc_ prefix; for example, pmc_codart gives
                ' xx_codart.
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The same checks as pmc_codart but without the duplicate test, so this code may repeat across
    ''' rows. A blank or all-space value skips the lookup, because Trim gives "" and "" &gt; "" is
    ''' False, and only clears xx_pigiatocod.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_pigiatocod(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString.Trim > "" Then
                e.ProposedValue = e.ProposedValue.ToString.ToUpper
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "ARTICO", "S", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice articolo inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Validates against "ARTICO" with the "S" argument, as every article-code column here does. On
    ''' failure the row keeps its old code and xx_mostokgcod is left as it was.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_mostokgcod(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString.Trim > "" Then
                e.ProposedValue = e.ProposedValue.ToString.ToUpper
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "ARTICO", "S", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice articolo inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The description column comes from the name, so pmc_graspicod maps to xx_graspicod. The
    ''' DataSet must contain that xx_ column, or the write throws and ends in GestErr.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_graspicod(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString.Trim > "" Then
                e.ProposedValue = e.ProposedValue.ToString.ToUpper
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "ARTICO", "S", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice articolo inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Setting e.ProposedValue only changes the event argument and raises no new ColumnChanging, so
    ''' the upper-cased code is not sent through BeforeColUpdate again.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_vinacciacod(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString.Trim > "" Then
                e.ProposedValue = e.ProposedValue.ToString.ToUpper
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "ARTICO", "S", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice articolo inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' An exception from ValCodiceDb is caught here and reported through GestErr, and the proposed
    ''' code, already upper-cased, is then stored without a description update.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_feccia1cod(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString.Trim > "" Then
                e.ProposedValue = e.ProposedValue.ToString.ToUpper
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "ARTICO", "S", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice articolo inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Works like BeforeColUpdate_pmc_feccia1cod but writes xx_feccia2cod. It is reached only
    ''' through reflection in BeforeColUpdate, so renaming it or making it non-public silently stops
    ''' the check from running.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_feccia2cod(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString.Trim > "" Then
                e.ProposedValue = e.ProposedValue.ToString.ToUpper
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "ARTICO", "S", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice articolo inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Example: typing "m1" stores "M1" when ARTICO knows the code and sets xx_mostocod to its
    ''' description; an unknown code puts the previous pmc_mostocod back and raises the "Codice
    ''' articolo inesistente." message.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_mostocod(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString.Trim > "" Then
                e.ProposedValue = e.ProposedValue.ToString.ToUpper
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "ARTICO", "S", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice articolo inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Because the method is Overridable, a subclass can replace this check, and BeforeColUpdate
    ''' will call the override since it looks the method up on the runtime type.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_vinocod(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString.Trim > "" Then
                e.ProposedValue = e.ProposedValue.ToString.ToUpper
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "ARTICO", "S", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice articolo inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Clearing the code, whether empty or spaces, is always accepted and also blanks
    ''' xx_vinofercod; only non-blank codes are looked up.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_vinofercod(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString.Trim > "" Then
                e.ProposedValue = e.ProposedValue.ToString.ToUpper
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "ARTICO", "S", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice articolo inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Causal columns hold numbers, so the test works on their text form: x = "0" = False groups as
    ''' (x = "0") = False and is True for any text other than "0". Example: 0 gives "0", skips the
    ''' lookup and clears xx_acquisto; 12 gives "12", which is checked in "TABCAUM" with the "N"
    ''' argument. No ToUpper is applied here.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_acquisto(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice causale magazzino inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' A DBNull proposed value has the text "", which is not "0", so it goes to the lookup rather
    ''' than to the clearing branch.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_pigiatura(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice causale magazzino inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' For an unknown causal the previous number is put back into e.ProposedValue, so the rejected
    ''' number does not reach the row.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_mostokgcausale(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice causale magazzino inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' The ...car columns use the same TABCAUM check as their plain causal columns and write their
    ''' own xx_ column, here xx_mostokgcausalecar.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_mostokgcausalecar(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice causale magazzino inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Validation is per column: the handler reads only its own proposed value and writes only its
    ''' own xx_ column.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_pigiatocausale(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice causale magazzino inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Its default from SetDefaultValue is 0, which is exactly the value this handler treats as
    ''' empty.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_pigiatocausalecar(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice causale magazzino inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' The causal number is passed to ValCodiceDb as text, so "7" is looked up rather than the
    ''' number 7.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_graspicausale(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice causale magazzino inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Writing xx_vinacciacausale from inside ColumnChanging raises that column's own events, so
    ''' AfterColUpdate also sets bHasChanges and sends GRIAGG for the description column.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_vinacciacausale(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice causale magazzino inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' An exception from the lookup or from the xx_ write ends in GestErr and leaves
    ''' e.ProposedValue as proposed, so the new causal is stored.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_feccia1causale(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice causale magazzino inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same rule as the other causal handlers: a value whose text is "0" is never
    ''' looked up and only clears xx_feccia2causale.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_feccia2causale(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice causale magazzino inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Example: changing 5 to 0 clears xx_mostocausale; changing 0 to 5 fills it from TABCAUM, or
    ''' puts 0 back with a message if 5 is unknown.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_mostocausale(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice causale magazzino inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Found through "BeforeColUpdate_" plus the lower-cased column name, and GetMethod matches
    ''' names case-sensitively, so the part after the prefix must stay all lower-case.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_mostocausalecar(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice causale magazzino inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' strDescr starts empty on each call, so nothing from an earlier lookup can reach the clearing
    ''' branch.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_vinocausale(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice causale magazzino inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Checked in "TABCAUM" like the other causals, and the resulting description goes to
    ''' xx_vinofercausale.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_vinofercausale(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice causale magazzino inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Raising the message does not stop the edit by itself; only the reset of e.ProposedValue
    ''' keeps the old number in the row.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_vinofercausalecar(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice causale magazzino inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The tipobf columns are checked against "TABTPBF" instead of "TABCAUM", with the same "0"
    ''' rule and the same restore-and-message path.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_tipobf(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABTPBF", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice tipo bolla/fattura inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Its default of 0 from SetDefaultValue never passes through here, because Rows.Add raises no
    ''' ColumnChanging; the lookup happens only once the value is edited.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_tipobfproduzione(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABTPBF", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice tipo bolla/fattura inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Invoked only when a column named pmc_tipobfpigiatura changes. For the check and its write to
    ''' work, the table needs both that column and xx_tipobfpigiatura.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_tipobfpigiatura(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABTPBF", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice tipo bolla/fattura inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Example: a proposed 3 becomes "3" for the TABTPBF lookup. A match sets xx_tipobfsfecciatura
    ''' to the description; no match puts the old number back and raises the message.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_tipobfsfecciatura(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABTPBF", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice tipo bolla/fattura inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Like every column method here it catches its own exceptions, so the reflection Invoke in
    ''' BeforeColUpdate never receives a TargetInvocationException from it.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_pmc_tipobfsvinatura(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        Try
            'se ho una stringa valida effettuo degli ulteriori controlli
            If e.ProposedValue.ToString = "0" = False Then
                'controllo sul db
                If oCldPamc.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABTPBF", "N", strDescr, Nothing, "", "", "") = False Then
                    'restore the current data
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568260, "Codice tipo bolla/fattura inesistente.")))
                Else
                    e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
                End If
            Else
                e.Row(e.Column.ColumnName.Replace("pmc_", "xx_")) = strDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

End Class
