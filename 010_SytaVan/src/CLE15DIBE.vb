' Edits the single-row general-settings table TABHHDIBE for the current company and saves it back
' through the CLD15DIBE data object. File_Apri loads the table, copies licence properties from the
' ACTKEY and ACTKEY15 tables into the first row's xx_ columns, applies defaults, keeps the DataSet
' in dsShared and hooks its ColumnChanging and ColumnChanged events. BeforeColUpdate then uses
' reflection to dispatch each edit to a BeforeColUpdate_<column> validator. A validator that
' rejects a value puts the current value back and raises a message event, and the document-code
' validators also fill a companion xx_ description column. File_Aggiorna checks pending rows with
' TestPreSalva, writes the table and then saves the licence data. Init must run before File_Apri,
' and File_Apri before any method that uses dsShared or strNomeTabella.
Imports SytaVan.CLN__STD
Imports System.Reflection
Imports System.Reflection.MethodBase
''' <summary>
''' Classe CLE15DIBE
'''     
''' </summary>
Public Class CLE15DIBE
    Inherits CLE__BASE

    ''' <summary>
    ''' Set in Init by casting the base data object, so it is Nothing until Init has run; every
    ''' database call in this class goes through it.
    ''' </summary>
    Public oCldDibe As CLD15DIBE
    ''' <summary>
    ''' These six counters are set only by their initializers and never reassigned in this class;
    ''' each read-only property below returns its field unchanged.
    ''' </summary>
    Private Moduli_P As Integer = 548
    Private ModuliExt_P As Integer = 4096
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

    ''' <summary>
    ''' Any existing value of strNomeDal other than the generic BD__BASE is kept. The swap happens
    ''' before MyBase.Init, so whatever the base initialization does with strNomeDal sees BD15DIBE.
    ''' The caller's bFiller1, strFiller1 and strFiller2 are ignored and fixed values are passed
    ''' instead. The method always returns True once no exception escapes.
    ''' </summary>
    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bFiller1 As Boolean, ByVal strFiller1 As String, ByVal strFiller2 As String) As Boolean
        If strNomeDal = "BD__BASE" Then strNomeDal = "BD15DIBE"
        MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, False, "", "")
        ' The cast throws InvalidCastException unless the base initialization created ocldBase as
        ' a CLD15DIBE.
        oCldDibe = CType(ocldBase, CLD15DIBE)
        oCldDibe.Init(oApp)
        Return True
    End Function

    ''' <summary>
    ''' Returns True after a full load. It returns False when GetData reports failure. When an
    ''' exception is caught it returns bOk, which then holds the result of the last GetData call.
    ''' strDitta is passed ByRef but this method never assigns it.
    ''' </summary>
    Public Overridable Function File_Apri(ByRef strDitta As String, ByRef ds As DataSet) As Boolean
        Dim bOk As Boolean = False
        Dim dsActKey As New DataSet
        Try
            ' Must be set before the calls below: the default-value setup, the event hooks and
            ' later File_Aggiorna all look the table up by this name.
            strNomeTabella = "TABHHDIBE"
            bOk = oCldDibe.GetData(strDitta, ds)
            bOk = oCldDibe.GetData(strDitta, ds)
            If Not bOk Then
                Return False
            End If
            ' Licence fields are filled only when the table has at least one row, and only row 0
            ' receives them. If GetActkey fails, the xx_ columns keep whatever the load put there.
            If ds.Tables("TABHHDIBE").Rows.Count > 0 Then
                If oCldDibe.GetActkey(oApp.Profilo, My.Computer.Name, dsActKey) Then
                    With ds.Tables("TABHHDIBE").Rows(0)
                        .Item("xx_utentibusiness") = oApp.ActKey.Utenti.ToString
                        .Item("xx_versionebusiness") = oApp.BUSNET_VERSION & " " & oApp.BUSNET_SERVICERELEASE
                        ' Property names are compared lower-cased, so "Matricola" and "MATRICOLA"
                        ' both match. If a name occurs in several rows, the last one wins. Unknown
                        ' names are ignored.
                        For Each rowX As DataRow In dsActKey.Tables("ACTKEY").Rows
                            If NTSCStr(rowX("re_nomprop")).ToLower = "matricola" Then
                                .Item("xx_matricolabusiness") = NTSCStr(rowX("re_valprop"))
                            End If
                            If NTSCStr(rowX("re_nomprop")).ToLower = "partitaiva" Then
                                .Item("xx_partitaivabusiness") = NTSCStr(rowX("re_valprop"))
                            End If
                        Next
                        ' Same scan over the ACTKEY15 table, feeding the two 15Gradi-specific
                        ' columns.
                        For Each rowX As DataRow In dsActKey.Tables("ACTKEY15").Rows
                            If NTSCStr(rowX("re_nomprop")).ToLower = "matricola15gradi" Then
                                .Item("xx_matricola15gradi") = NTSCStr(rowX("re_valprop"))
                            End If
                            If NTSCStr(rowX("re_nomprop")).ToLower = "chiaveattivazione" Then
                                .Item("xx_chiaveattivazione") = NTSCStr(rowX("re_valprop"))
                            End If
                        Next
                    End With

                End If
            End If

            ' Database defaults are applied first. SetDefaultValue runs afterwards, so its codditt
            ' and tb_coddibe defaults override any database default for those two columns.
            oCldDibe.SetTableDefaultValueFromDB(strNomeTabella, ds)
            SetDefaultValue(ds)
            ' The handlers are attached only after the load, the licence copy and the defaults. As
            ' a result, none of those writes runs a validator or marks the row as changed.
            dsShared = ds
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanging, AddressOf BeforeColUpdate
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanged, AddressOf AfterColUpdate
            bHasChanges = False
            Return True
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
        Return bOk
    End Function

    ''' <summary>
    ''' A delete skips TestPreSalva, so a row with code 0 can still be removed. The whole table is
    ''' written for strDittaCorrente. The licence data is saved only after a successful write, and
    ''' SalvaActkey's result is not checked. If an exception is raised after a successful write, the
    ''' catch path returns bOk, which is True.
    ''' </summary>
    Public Overridable Function File_Aggiorna(ByVal bDelete As Boolean) As Boolean
        Dim bOk As Boolean = False
        Try
            If Not bDelete Then
                If Not TestPreSalva() Then
                    Return False
                End If
            End If
            bOk = oCldDibe.ScriviTabellaSemplice(strDittaCorrente, strNomeTabella, dsShared.Tables(strNomeTabella))
            If bOk Then
                bHasChanges = False
                oCldDibe.SalvaActkey(oApp.Profilo, dsShared)
            End If
            Return bOk
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
        Return bOk
    End Function


    ''' <summary>
    ''' nRow indexes the rows returned by Select(strFilter), not the table's rows. For example, if
    ''' the filter matches table rows 3 and 5, nRow = 1 reverts row 5. An invalid filter or an
    ''' out-of-range index is swallowed without GestErr and yields False. On success bHasChanges is
    ''' cleared for the whole table.
    ''' </summary>
    Public Overridable Function RecordRipristina(ByVal nRow As Integer, ByVal strFilter As String) As Boolean
        Dim bOk As Boolean = False
        Try
            dsShared.Tables(strNomeTabella).Select(strFilter)(nRow).RejectChanges()
            bHasChanges = False
            Return True
        Catch ex As Exception
        End Try
        Return bOk
    End Function

    Public Overridable Sub RecordNuovo()
        Try
            ' NewRow takes the column defaults from SetDefaultValue, so the new row starts with
            ' codditt = current company and tb_coddibe = 1. Adding a row fires no column events,
            ' so the flag is set here.
            dsShared.Tables(strNomeTabella).Rows.Add(dsShared.Tables(strNomeTabella).NewRow())
            bHasChanges = True
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub


    ''' <summary>
    ''' Also configures the activity-log fields used by the base class. The table defaults set here
    ''' only take effect for rows created after this call.
    ''' </summary>
    Public Overrides Sub SetDefaultValue(ByRef ds As System.Data.DataSet)
        Try
            strActLog = oCldDibe.GetSettingBus("BS15DIBE", "OPZIONI", ".", "ScriviActlog", "0", " ", " ")
            ' Only a result equal to a single space lets the application-wide ScriviActlogD
            ' setting decide. When that setting is True the value becomes "-1". Any other returned
            ' value is kept as read.
            If strActLog = " " Then
                If oApp.ScriviActlogD = True Then
                    strActLog = "-1"
                End If
            End If
            strActLogProg = "BS15DIBE"
            strActLogNomOggLog = "tabhhdibe"
            strActLogDesLog = oApp.Tr(Me, 128058229647167287, "dati generali 15Gradi")
            ds.Tables(strNomeTabella).Columns("codditt").DefaultValue = strDittaCorrente
            ' Defaulting to 1 means a new row already passes TestPreSalva, which rejects a code of
            ' "0".
            ds.Tables(strNomeTabella).Columns("tb_coddibe").DefaultValue = 1
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' First handler for every column edit. If the proposed value equals the current one (by
    ''' ValoriUguali), the upper-cased column name plus ";" is appended to strPrevCelValue so that
    ''' AfterColUpdate ignores the change, and no validator runs. Otherwise it looks up a public
    ''' method named BeforeColUpdate_ plus the lower-cased column name. For example, TB_CODFIEM
    ''' resolves to BeforeColUpdate_tb_codfiem. GetMethod is case-sensitive, so a new validator must
    ''' use a lower-case column suffix. Columns with no matching method are accepted as proposed.
    ''' </summary>
    Public Overrides Sub BeforeColUpdate(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Try
            Dim ValNew As String = e.ProposedValue.ToString
            If ValoriUguali(ValNew, e.Row(e.Column.ColumnName).ToString) Then
                strPrevCelValue &= e.Column.ColumnName.ToUpper & ";"
                Exit Sub
            End If
            Dim strBC As String = "BeforeColUpdate_" & e.Column.ColumnName.ToLower
            Dim MyMethod As MethodInfo = Me.GetType.GetMethod(strBC)
            If Not MyMethod Is Nothing Then
                MyMethod.Invoke(Me, New Object() {sender, e})
            End If
            Exit Sub
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Rejects a code that another current row already uses; deleted rows are excluded by
    ''' CurrentRows. The edited row still holds its old value during ColumnChanging, so it can only
    ''' match itself when the value is unchanged, and that case was already filtered out by
    ''' BeforeColUpdate. On a duplicate, the proposed value is replaced by the row's current value
    ''' and the user is told to choose another code.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_coddibe(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Try
            Dim dRows() As DataRow
            dRows = dsShared.Tables("tabhhdibe").Select("tb_coddibe = " & e.ProposedValue.ToString, Nothing, DataViewRowState.CurrentRows)
            If dRows.Length > 0 Then
                e.ProposedValue = e.Row(e.Column.ColumnName)
                ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 127791222074538750, "Il codice dati generali inserito è già stato utilizzato. Inserire un codice non utilizzato")))
                Exit Sub
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Zero, negative and non-numeric codes skip the lookup; NTSCInt of a non-number is taken as
    ''' not positive here. Positive codes must exist in TABHHTD for the current company, and
    ''' ValCodiceDb returns the description through strApp. For a skipped code, xx_codfiem is set to
    ''' "". Writing xx_codfiem raises its own column events, so AfterColUpdate marks the row changed
    ''' for that column too.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codfiem(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codfiem") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same validation against TABHHTD as tb_codfiem; the description, or "" for a code of 0 or
    ''' less, goes to xx_codfiri.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codfiri(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codfiri") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check; a rejected code is replaced by the row's current value before the
    ''' description is written to xx_codddtem.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codddtem(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codddtem") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check, writing the looked-up description to xx_codddtri.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codddtri(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codddtri") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check, writing the looked-up description to xx_codcorem.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codcorem(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codcorem") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check, writing the looked-up description to xx_codnadem.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codnadem(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codnadem") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check, writing the looked-up description to xx_codnacem.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codnacem(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codnacem") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check, writing the looked-up description to xx_codnacri.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codnacri(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codnacri") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check, writing the looked-up description to xx_codcp.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codcp(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codcp") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check, writing the looked-up description to xx_codsp.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codsp(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codsp") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check, writing the looked-up description to xx_codnp.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codnp(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codnp") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check, writing the looked-up description to xx_codbmi.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codbmi(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codbmi") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check, writing the looked-up description to xx_codop.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codop(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codop") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check, writing the looked-up description to xx_codof.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codof(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codof") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check, writing the looked-up description to xx_codp.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codp(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codp") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check, writing the looked-up description to xx_codic.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codic(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codic") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check, writing the looked-up description to xx_codit.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codit(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codit") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same TABHHTD check, writing the looked-up description to xx_codip.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_tb_codip(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strApp As String = ""
        Try
            If NTSCInt(e.ProposedValue) > 0 Then
                If Not (oCldDibe.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strApp)) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                End If
            End If
            e.Row("xx_codip") = strApp
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Consumes the marker left by BeforeColUpdate for an unchanged value, removing only its first
    ''' occurrence. For example, with strPrevCelValue = "TB_CODFIEM;XX_CODFIEM;" and column
    ''' XX_CODFIEM, the text found at index 11 is removed with length 10 + 1 = 11, leaving
    ''' "TB_CODFIEM;". For a real change, the method sets bHasChanges, raises a GRIAGG event
    ''' carrying table and column joined by "§", and ends the row edit.
    ''' </summary>
    Public Overrides Sub AfterColUpdate(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Try
            If strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";") > -1 Then
                strPrevCelValue = strPrevCelValue.Remove(strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";"), e.Column.ColumnName.ToUpper.Length + 1)
                Exit Sub
            End If
            bHasChanges = True
            ThrowRemoteEvent(New NTSEventArgs("GRIAGG", e.Column.Table.TableName & "§" & e.Column.ColumnName))
            e.Row.EndEdit()
            e.Row.EndEdit()
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Checks only rows that were added or modified. A row fails only when tb_coddibe converts to
    ''' exactly the string "0". Values such as a negative number or a null cell, which converts to
    ''' "", pass this check. The first failing row stops the loop with a message. An exception is
    ''' reported and also returns False.
    ''' </summary>
    Public Overrides Function TestPreSalva() As Boolean
        Dim nRow As Integer = 0
        Try
            Dim dRows() As DataRow
            dRows = dsShared.Tables("tabhhdibe").Select(Nothing, Nothing, DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
            For nRow = 0 To dRows.Length - 1
                If dRows(nRow).Item("tb_coddibe").ToString = "0" Then
                    ThrowRemoteEvent(New NTSEventArgs("", "Inserire un codice regione compreso tra 1 e 9999"))
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            GestErr(ex, Me)
            Return False
        End Try
    End Function   ' TestPreSalva

    ''' <summary>
    ''' Messaggio is cleared first, so the caller never sees text left over from an earlier call. A
    ''' blank CuaaPG falls back to CuaaPF before the service object is built. The result is True
    ''' only when LeggiVasiVinari succeeds and its output carries no Esito. A non-null Esito becomes
    ''' "message (code)" in Messaggio. When the read itself fails, Messaggio keeps whatever
    ''' LeggiVasiVinari put there.
    ''' </summary>
    Public Overridable Function VerificaSian(UtenteWs As String, PasswordWs As String, CuaaPF As String, CuaaPG As String, Icqrf As String, ByRef Messaggio As String, AmbienteReale As Boolean) As Boolean
        Dim bOk As Boolean = False
        Try
            Messaggio = ""
            If String.IsNullOrWhiteSpace(CuaaPG) Then CuaaPG = CuaaPF
            Dim oCleSian As New CLE15SIAN(UtenteWs, PasswordWs, CuaaPG, Icqrf, AmbienteReale)
            Dim oOutput As New VinoWS.VisVasiSiRPVOutput
            If oCleSian.LeggiVasiVinari(oOutput, Messaggio) Then
                If oOutput.Esito Is Nothing Then
                    bOk = True
                Else
                    Messaggio = $"{oOutput.Esito.messaggio} ({oOutput.Esito.codice})"
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
        Return bOk
    End Function

End Class   ' CLE15DIBE
