' Duplicates articles in bulk from a shared DUPARTICO table, where each row pairs an existing
' article code, description and bill-of-materials code with requested new values. Init must run
' first, because it sets oCldTabe, which every other method uses. ApriTabella loads the rows and
' hooks column-change events; BeforeColUpdate and AfterColUpdate then use reflection to dispatch
' to per-column handlers that uppercase codes and fill in looked-up descriptions. Elabora works on
' a copy of the rows. For each changed row it seeds the inherited duplication state, calls
' DuplicaArticolo and updates ar_coddb, then makes a second pass that calls RecordDuplicaDiba.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Reflection
Imports System.Object
Imports System.Data.Common
Imports Microsoft.VisualBasic
Imports SytaVan.CLN__STD
Imports SytaVan.CLN_STR
Imports SytaVan.CLDO_SQLC_ODBC
Imports nts.OracleClient
Imports SytaVan.CLN__TBLMENU
Imports SytaVan.CLE__APP
Imports SytaVan.CLU_STRING
Imports SytaVan.CLDO_MEMTABLE

Public Class CLE15DUAR
    Inherits CLFMGARTI

    ''' <summary>
    ''' Typed view of the inherited ocldBase, assigned in Init; it stays Nothing until Init has run.
    ''' </summary>
    Public oCldTabe As CLD15DUAR

    Private Moduli_P As Integer
    Private ModuliExt_P As Integer
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    Sub New()
        MyBase.New()
        Moduli_P = 548
        ModuliExt_P = 4096
    End Sub

    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bFiller1 As Boolean, ByVal strFiller1 As String, ByVal strFiller2 As String) As Boolean
        ' Done before MyBase.Init, so the base initialisation sees the specific data-access name
        ' instead of the generic one.
        If strNomeDal = "BD__BASE" Then
            strNomeDal = "BD15DUAR"
        End If

        ' The filler arguments received are ignored; the base always gets False and empty strings.
        MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, False, "", "")

        ' Throws InvalidCastException if ocldBase is not a CLD15DUAR; nothing here catches it.
        oCldTabe = CType(ocldBase, CLD15DUAR)
        oCldTabe.Init(oApp)

        Return True
    End Function

    Public Overridable Function ApriTabella(ByVal Codart As String, ByRef ds As DataSet) As Boolean
        Dim bRet As Boolean = True
        Try
            bRet = oCldTabe.ApriTabella(strDittaCorrente, Codart, ds)
            If bRet Then
                ' The handlers are detached from the previous shared table first, so an old table
                ' stops calling into this object and reopening never fires a handler twice.
                If Not dsShared Is Nothing Then
                    If Not dsShared.Tables("DUPARTICO") Is Nothing Then
                        RemoveHandler dsShared.Tables("DUPARTICO").ColumnChanging, AddressOf BeforeColUpdate
                        RemoveHandler dsShared.Tables("DUPARTICO").ColumnChanged, AddressOf AfterColUpdate
                    End If
                End If
                dsShared = ds
                AddHandler dsShared.Tables("DUPARTICO").ColumnChanging, AddressOf BeforeColUpdate
                AddHandler dsShared.Tables("DUPARTICO").ColumnChanged, AddressOf AfterColUpdate
                ' Marks the loaded rows Unchanged, so only later edits count as changes.
                ds.AcceptChanges()
                bRet = True
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
            bRet = False
        Finally
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' The check flags only choose what DuplicaArticolo copies; the result is False only when an
    ''' exception is logged.
    ''' </summary>
    Public Overridable Function Elabora(ByVal ckListini As Boolean, ByVal ckSconti As Boolean, ByVal ckProvvigioni As Boolean, ByVal ckArtval As Boolean, ByVal ckKit As Boolean, ByVal ckConai As Boolean, ByVal ckArtfasi As Boolean) As Boolean

        Dim bRet As Boolean = True
        Try

            Dim dsappoggio As DataSet
            ' Clone copies the schema only, and the loop copies just the eleven listed columns;
            ' any other column stays at its default in the copy. Adding rows to the copy does not
            ' fire the handlers attached to dsShared.
            dsappoggio = dsShared.Clone()
            For Each r As DataRow In dsShared.Tables("DUPARTICO").Rows
                Dim rNew As DataRow
                rNew = dsappoggio.Tables("DUPARTICO").NewRow
                rNew("xx_livello") = r("xx_livello")
                rNew("ar_codart") = r("ar_codart")
                rNew("ar_descr") = r("ar_descr")
                rNew("ar_desint") = r("ar_desint")
                rNew("ar_coddb") = r("ar_coddb")
                rNew("ar_hhannata") = r("ar_hhannata")
                rNew("NEW_CODART") = r("NEW_CODART")
                rNew("NEW_DESCR") = r("NEW_DESCR")
                rNew("NEW_DESINT") = r("NEW_DESINT")
                rNew("NEW_CODDB") = r("NEW_CODDB")
                rNew("new_hhannata") = r("new_hhannata")
                dsappoggio.Tables("DUPARTICO").Rows.Add(rNew)
            Next

            For Each r As DataRow In dsappoggio.Tables("DUPARTICO").Rows
                ' A row is skipped entirely when NEW_CODART is blank or equal to ar_codart; for
                ' example ar_codart "A1" with NEW_CODART "A1" triggers neither duplication nor the
                ' coddb update.
                If NTSCStr(r("NEW_CODART")) <> "" And NTSCStr(r("ar_codart")) <> NTSCStr(r("NEW_CODART")) Then
                    Dim dsVarie, ds0, ds1, ds2, ds3, DSAppArt As DataSet
                    dsVarie = New DataSet
                    ds0 = New DataSet
                    ds1 = New DataSet
                    ds2 = New DataSet
                    ds3 = New DataSet
                    DSAppArt = New DataSet
                    Dim strDescrArt As String = ""
                    Dim dtArt As DataTable = Nothing
                    ' Duplication happens only when ValCodiceDb rejects the new code for ARTICO;
                    ' an accepted code goes straight to the coddb update.
                    If oCldTabe.ValCodiceDb(NTSCStr(r("NEW_CODART")), strDittaCorrente, "ARTICO", "S", strDescrArt, dtArt, "", "", "") = False Then

                        ' The source article is read so its ar_unmis can be copied later; if no
                        ' row is found, Rows(0) throws and the catch ends the whole run with
                        ' False, after earlier rows were already processed.
                        oCldTabe.LeggiTabellaSemplice(strDittaCorrente, "ARTICO", DSAppArt, False, "ar_codart = " & CStrSQL(r("ar_codart")))

                        'carico le variabili della duplicazione
                        strCodart = NTSCStr(r("ar_codart"))
                        ' The inherited duplication state is shared across iterations, so it is
                        ' reset to one level with no variants before each row.
                        strCodartStd = strCodart
                        strArtvCodroot = strCodartStd
                        nNumliv = 1
                        nLungvar1 = 0
                        nLungvar2 = 0
                        nLungvar3 = 0
                        strPrevar = "N"
                        bTco = False

                        ' These loaders run after strCodart is set, because they open data for the
                        ' current source article.
                        VarApri(strDittaCorrente, ds1, ds2, ds3)
                        ArticoApri(strDittaCorrente, ds0)
                        If Apri(strDittaCorrente, dsVarie) Then
                            strNarvCodvari1 = ""
                            strNarvCodvari2 = ""
                            strNarvCodvari3 = ""
                            ' Forces the row to Modified before TestPreSalva; AcceptChanges
                            ' further down returns it to Unchanged before DuplicaArticolo runs.
                            If dsVarie.Tables("ARTICO").Rows(0).RowState = DataRowState.Unchanged Then
                                dsVarie.Tables("ARTICO").Rows(0).SetModified()
                            End If
                            TestPreSalva()

                            ' The flag covers GetUnitaMisDuar through DuplicaArticolo and is
                            ' cleared only after DuplicaArticolo returns normally.
                            bDuplicazioneInCorso = True

                            strCodartDuar = NTSCStr(r("NEW_CODART"))
                            ' strCodartDuar and dtrArtiRow are both assigned before
                            ' GetUnitaMisDuar is called.
                            dtrArtiRow = dsVarie.Tables("ARTICO").Rows(0)
                            GetUnitaMisDuar()
                            dsVarie.Tables("ARTICO").Rows(0)("ar_descr") = NTSCStr(r("NEW_descr"))
                            dsVarie.Tables("ARTICO").Rows(0)("ar_desint") = NTSCStr(r("NEW_desint"))

                            ' The unit of measure comes from the source article read above,
                            ' overriding the value in the loaded row.
                            dsVarie.Tables("ARTICO").Rows(0)("ar_unmis") = NTSCStr(DSAppArt.Tables("ARTICO").Rows(0)("ar_unmis"))
                            dsVarie.Tables("ARTICO").Rows(0)("ar_hhannata") = NTSCStr(r("NEW_hhannata"))

                            dsVarie.AcceptChanges()
                            strNomeTabella = "ARTICO"
                            ' Activity logging is switched off here and is not switched back on in
                            ' this method.
                            oApp.ScriviActlog2 = False
                            ' Seven check flags are passed through; the remaining seven are fixed
                            ' at False and the last is fixed at True.
                            DuplicaArticolo(strCodartDuar, ckListini, ckSconti, ckProvvigioni, ckArtval, ckKit, ckConai, ckArtfasi, False, False, False, False, False, False, False, True)
                            bDuplicazioneInCorso = False
                            strNomeTabella = ""
                        End If
                    End If
                    ' Runs whether or not duplication happened, and it updates the new article.
                    ' For example, ar_coddb "D1" with NEW_CODDB "D2" sets ar_coddb to 'D2' on the
                    ' NEW_CODART row, with every value quoted by CStrSQL.
                    If NTSCStr(r("NEW_CODDB")) <> "" And NTSCStr(r("ar_coddb")) <> NTSCStr(r("NEW_CODDB")) Then
                        oCldTabe.Execute(String.Format("UPDATE ARTICO SET ar_coddb = {0} WHERE codditt = {1} AND ar_codart = {2}", CStrSQL(NTSCStr(r("NEW_CODDB"))), CStrSQL(strDittaCorrente), CStrSQL(NTSCStr(r("NEW_CODART")))), DBTIPO.DBAZI, Nothing)
                    End If
                End If
            Next
            'Faccio una nuova passata, perchè se devo sostituire un vitigno con un vitigno vado fuori sync con l'albero (la duplicazione la fa in un secondo momento)
            For Each r As DataRow In dsappoggio.Tables("DUPARTICO").Rows
                If NTSCStr(r("NEW_CODDB")) <> "" And NTSCStr(r("ar_coddb")) <> NTSCStr(r("NEW_CODDB")) Then
                    ' RecordDuplicaDiba receives the whole copied table, and it runs only after
                    ' the first pass has written every ar_coddb update.
                    oCldTabe.RecordDuplicaDiba(strDittaCorrente, NTSCStr(r("ar_coddb")), NTSCStr(r("NEW_CODDB")), dsappoggio.Tables("DUPARTICO"))
                End If
            Next
            ' Only the copy is emptied; dsShared keeps its rows.
            dsappoggio.Tables("DUPARTICO").Clear()
            dsappoggio.AcceptChanges()
        Catch ex As Exception
            GestErr(ex, Me, "")
            bRet = False
        Finally
        End Try
        Return bRet

    End Function

    ''' <summary>
    ''' A failed CheckCellaShort throws, but the catch below logs the exception without rethrowing
    ''' it, so the DataTable still applies the change. The handler name is built from the
    ''' lower-cased column name; for example, column NEW_CODART dispatches to
    ''' BeforeColUpdate_new_codart.
    ''' </summary>
    Public Overrides Sub BeforeColUpdate(sender As Object, e As DataColumnChangeEventArgs)
        Dim strErr As String = ""
        Try
            If CheckCellaShort(e, strErr) = False Then
                Throw New NTSException(strErr)
            End If
            Dim methodinfo As MethodInfo
            methodinfo = [GetType]().GetMethod("BeforeColUpdate_" & e.Column.ColumnName.ToLower())
            If Not methodinfo Is Nothing Then
                ' Handler return values are discarded; an exception inside a handler arrives
                ' wrapped by Invoke and is logged by GestErr.
                methodinfo.Invoke(Me, New Object() {sender, e})
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Uppercases the proposed code (for example "ab12" becomes "AB12") and checks it, then looks
    ''' it up in ARTICO. On a failed read it raises a message and reverts to the current cell value.
    ''' </summary>
    Public Overridable Function BeforeColUpdate_new_codart(sender As Object, e As DataColumnChangeEventArgs) As Boolean
        Dim blnret As Boolean = True
        Try
            Dim dsArtico As New DataSet
            Dim newdescr As String = ""
            Dim newdesint As String = ""
            If e.ProposedValue.ToString.Trim <> "" Then
                If e.ProposedValue.ToString <> e.ProposedValue.ToString.ToUpper Then
                    e.ProposedValue = e.ProposedValue.ToString.ToUpper
                End If
                CheckCodartStd(e.ProposedValue.ToString)
                blnret = oCldTabe.LeggiTabellaSemplice(strDittaCorrente, "ARTICO", dsArtico, False, "ar_codart = " & CStrSQL(e.ProposedValue))
                If Not blnret Then
                    Call ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 127792254860934700, "Codice articolo |" & e.ProposedValue.ToString & "| non corretto")))
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    blnret = False
                Else
                    ' Descriptions are copied only when exactly one article matches; otherwise
                    ' they stay blank.
                    If dsArtico.Tables("ARTICO").Rows.Count = 1 Then
                        newdescr = NTSCStr(dsArtico.Tables("ARTICO").Rows(0).Item("ar_descr"))
                        newdesint = NTSCStr(dsArtico.Tables("ARTICO").Rows(0).Item("ar_desint"))
                    End If
                End If
            End If
            ' Always overwritten, so a blank code clears both descriptions. These writes raise
            ' column events for new_descr and new_desint, which have no handlers in this class.
            e.Row("new_descr") = newdescr
            e.Row("new_desint") = newdesint

        Catch ex As Exception
            GestErr(ex, Me, "")
            blnret = False
        Finally
        End Try
        Return blnret
    End Function

    ''' <summary>
    ''' Only uppercases the value; a blank value passes through unchanged.
    ''' </summary>
    Public Overridable Function BeforeColUpdate_new_coddb(sender As Object, e As DataColumnChangeEventArgs) As Boolean
        Dim blnret As Boolean = True
        Try
            If e.ProposedValue.ToString.Trim <> "" Then
                If e.ProposedValue.ToString <> e.ProposedValue.ToString.ToUpper Then
                    e.ProposedValue = e.ProposedValue.ToString.ToUpper
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
            blnret = False
        Finally
        End Try
        Return blnret
    End Function

    Public Overridable Function BeforeColUpdate_new_hhcodviti(sender As Object, e As DataColumnChangeEventArgs) As Boolean
        Dim blnret As Boolean = True
        Try
            Dim videscr As String = ""
            Dim viprovz As String = ""
            ' "0" means no vitigno and skips the lookup. Any other text is converted with
            ' NTSCShort and looked up at level 1.
            If e.ProposedValue.ToString.Trim <> "0" Then
                Dim ris As Boolean = oCldTabe.LeggiVitigno(strDittaCorrente, NTSCShort(e.ProposedValue), 1, videscr, viprovz)
                ' On a failed lookup the proposed value reverts silently and the method still
                ' returns True.
                If ris = False Then
                    'qui riscrivo l'input col contenuto precedente senza aprire il messaggio
                    'in quanto causa problemi
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    If blnret = False Then
                        Call ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 127792254860934760, "Codice vitigno |" & e.ProposedValue.ToString & "| non corretto")))
                        e.ProposedValue = e.Row(e.Column.ColumnName)
                        blnret = False
                    End If
                End If
            End If
            ' Overwritten every time, so they are blank for "0" or after a failed lookup.
            e.Row("new_deshhvi") = videscr
            e.Row("new_descr2") = viprovz
        Catch ex As Exception
            GestErr(ex, Me, "")
            blnret = False
        Finally
        End Try
        Return blnret
    End Function

    ''' <summary>
    ''' Dispatches by the same reflection rule with the AfterColUpdate_ prefix; this class defines
    ''' no such handlers.
    ''' </summary>
    Public Overrides Sub AfterColUpdate(sender As Object, e As DataColumnChangeEventArgs)
        Try
            Dim methodinfo As MethodInfo
            methodinfo = [GetType]().GetMethod("AfterColUpdate_" & e.Column.ColumnName.ToLower())
            If Not methodinfo Is Nothing Then
                methodinfo.Invoke(Me, New Object() {sender, e})
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Performs no checks and always returns True.
    ''' </summary>
    Public Overrides Function TestPreSalva() As Boolean
        Dim bRet As Boolean = True
        Try
        Catch ex As Exception
            GestErr(ex, Me, "")
            bRet = False
        Finally
        End Try
        Return bRet
    End Function

    Public Overridable Function LeggeFatture(ByVal Anno As Integer, ByVal Acconto As String, ByVal DaSocio As Integer, ByVal ASocio As Integer) As Boolean

        Dim bRet As Boolean = True
        Try
            ' Fills dsShared directly, without detaching or attaching the column handlers that
            ' ApriTabella manages.
            bRet = oCldTabe.LeggeFatture(strDittaCorrente, Anno, Acconto, DaSocio, ASocio, dsShared)

        Catch ex As Exception
            GestErr(ex, Me, "")
            bRet = False
        Finally
        End Try
        Return bRet

    End Function


    ''' <summary>
    ''' A blank code is valid with an empty description. Otherwise ValCodiceDb fills strDescr, and a
    ''' rejected code sets a translated strErr and returns False.
    ''' </summary>
    Public Overridable Function edCodart_Validated(ByVal sCod As String, ByRef strDescr As String, ByRef strErr As String) As Boolean
        Dim bRet As Boolean = False
        Dim dtArt As DataTable = Nothing
        Try

            If sCod.Trim = "" Then
                strDescr = ""
                bRet = True
            Else
                If oCldTabe.ValCodiceDb(sCod, strDittaCorrente, "ARTICO", "S", strDescr, dtArt, "", "", "") = False Then
                    strErr = oApp.Tr(Me, 128846877415886000, "Codice articolo non corretto")
                    bRet = False
                Else
                    bRet = True
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
            bRet = False
        Finally
        End Try
        Return bRet

    End Function

End Class
