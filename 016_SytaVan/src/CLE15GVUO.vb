' Loads one document's header (TESTMAG) with its vuoti balance rows (SALHHVUO) and movements
' (MOVHHVUO). It prices each balance row, records returned quantities, then lets edits to the
' shared dataset be checked and saved. Init must run first: it binds oCldGvuo to the data object
' built by the base class, which GetData, Salva and edConto_Validated use. GetData keeps the
' dataset in dsShared and hooks the column events of the table named by strNomeTabella to
' BeforeColUpdate and AfterColUpdate. Those two dispatch by reflection to per-column handlers,
' while Nuovo, Ripristina and Salva work on dsShared and keep bHasChanges in step.
Imports System.Reflection

Public Class CLE15GVUO
    Inherits CLE__BASE


    '******* ANAGRAFICA ENTITY
    Public oCldGvuo As CLD15GVUO
    Public oCondCommerciali As NTSCondCommerciali
    'Permessi(a parte aggiungi cancella come gia gestiti da NT_SecurityManager)
    Private Moduli_P As Integer = &H224
    Private ModuliExt_P As Integer = &H1000
    Private ModuliSup_P As Integer = &H0
    Private ModuliSupExt_P As Integer = &H0
    Private ModuliPtn_P As Integer = &H0
    Private ModuliPtnExt_P As Integer = &H0

    Public Sub New()
        MyBase.New()

    End Sub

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
    ''' Inizializza la classe con la connessione al database e tutte le proprietà specifiche
    ''' </summary>
    ''' <param name="App"></param>
    ''' <param name="oScriptEngine"></param>
    ''' <param name="oCleLbMenu"></param>
    ''' <param name="strTabella"></param>
    ''' <param name="bFiller1"></param>
    ''' <param name="strFiller1"></param>
    ''' <param name="strFiller2"></param>
    ''' <returns>Si o No se inizializzazione è andata a buon fine</returns>
    ''' <remarks></remarks>
    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbMenu As Object, ByVal strTabella As String, ByVal bFiller1 As Boolean, ByVal strFiller1 As String, ByVal strFiller2 As String) As Boolean
        ' Replaces the generic data-layer name before the base Init runs, so the ocldBase it
        ' creates can be cast to CLD15GVUO next; a name that is already set is kept.
        If strNomeDal = "BD__BASE" Then strNomeDal = "BD15GVUO"
        ' The filler arguments received are not forwarded; the base call always gets False and
        ' empty strings.
        MyBase.Init(App, oScriptEngine, oCleLbMenu, strTabella, False, "", "")

        oCldGvuo = CType(ocldBase, CLD15GVUO)
        oCldGvuo.Init(oApp)

        Return True
    End Function
    ''' <summary>
    ''' Returns False when the data layer fails, when TESTMAG has no rows (after raising a "not
    ''' found" message) or when an exception is caught. On success ds is stored in dsShared and its
    ''' changes are accepted.
    ''' </summary>
    Public Function GetData(ByVal Tipork As String, ByVal AnnoDoc As Integer, ByVal SerieDoc As String, ByVal NumDoc As Integer, ByRef ds As DataSet) As Boolean
        Dim bOK As Boolean = False
        Dim nPrezzo As Decimal = 0
        Dim oMsgEv As NTSEventArgs
        Dim dtrSalvuo As DataRow
        Try


            bOK = oCldGvuo.GetData(strDittaCorrente, Tipork, AnnoDoc, SerieDoc, NumDoc, ds)
            If Not bOK Then Return False

            If ds.Tables("TESTMAG").Rows.Count = 0 Then
                oMsgEv = New NTSEventArgs("", oApp.Tr(Me, 127791222081687597, "Documento non trovato."))
                ThrowRemoteEvent(oMsgEv)
                Return False
            End If

            'Leggo gestTable e setto Default Value
            oCldGvuo.SetTableDefaultValueFromDB(strNomeTabella, ds)
            ' SetDefaultValue sets the activity log fields first; the block further down reads the
            ' setting again and, when logging is on, replaces the logged object with
            ' strNomeTabella.
            SetDefaultValue(ds)

            dsShared = ds
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanging, New System.Data.DataColumnChangeEventHandler(AddressOf BeforeColUpdate)
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanged, New System.Data.DataColumnChangeEventHandler(AddressOf AfterColUpdate)



            ' A result of a single space means the setting is unset, so oApp.ScriviActlogD
            ' decides; only "-1" fills the program, object and description used for activity
            ' logging.
            strActLog = oCldGvuo.GetSettingBus("BS15GVUO", "OPZIONI", ".", "ScriviActlog", "0", " ", " ")
            If strActLog = " " Then
                If oApp.ScriviActlogD Then
                    strActLog = "-1"
                End If
            End If
            If strActLog = "-1" Then
                strActLogProg = "BS15GVUO"
                strActLogNomOggLog = strNomeTabella
                strActLogDesLog = oApp.Tr(Me, 128085961314171721, "Gestione vuoti")
            End If

            ' For each balance row the price is looked up only when the header's an_vuoti is "S",
            ' otherwise 0 is written. Then the first "R" movement for the same article adds its
            ' quantity to sv_precedente and becomes sv_reso. Example: sv_precedente 10 with an R
            ' movement of 3 gives sv_precedente 13 and sv_reso 3.
            For Each dtrSalvuo In dsShared.Tables("SALHHVUO").Rows
                nPrezzo = 0

                If NTSCStr(ds.Tables("TESTMAG").Rows(0)("an_vuoti")) = "S" Then  ' campo anagrafica per i vuoti
                    ' One NTSCondCommerciali instance is cleared and reused for every row; if it
                    ' cannot be created, the row's price stays 0.
                    If SettaCondCommerciali_IstanziaNTSCondCommerciali() Then
                        oCondCommerciali.bCalcolaPrezzo = True
                        oCondCommerciali.Input.strCodart = NTSCStr(dtrSalvuo("sv_codart"))
                        oCondCommerciali.Input.nCodlavo = 0
                        oCondCommerciali.Input.lConto = NTSCInt(dsShared.Tables("TESTMAG").Rows(0)("tm_conto"))
                        oCondCommerciali.Input.nListino = NTSCInt(dsShared.Tables("TESTMAG").Rows(0)("tm_listino"))
                        oCondCommerciali.Input.strUnmis = ""
                        oCondCommerciali.Input.bPrezziPerUnmis = False
                        oCondCommerciali.Input.bConsideraPrezziUnmis = False
                        oCondCommerciali.Input.nFase = 0
                        oCondCommerciali.Input.strTipoval = "P"
                        oCondCommerciali.Input.bConspromo = True
                        oCondCommerciali.Input.nCodpromo = 0
                        oCondCommerciali.Input.lLotto = 0
                        oCondCommerciali.Input.dtDatdoc = NTSCDate(dsShared.Tables("TESTMAG").Rows(0)("tm_datdoc"))
                        oCondCommerciali.Input.nCodvalu = NTSCInt(dsShared.Tables("TESTMAG").Rows(0)("tm_valuta"))
                        ' The quantity used for the price lookup is the row's sv_saldo as loaded.
                        oCondCommerciali.Input.dQuant = NTSCDec(dtrSalvuo("sv_saldo"))
                        oCondCommerciali.Input.strDitta = strDittaCorrente

                        'Messaggi(2253, 2287)
                        If Not CType(oCleComm, CLELBMENU).CercaCondCommerciali(oCondCommerciali) Then
                            nPrezzo = 0
                        Else
                            nPrezzo = oCondCommerciali.OutputPrezzo.dPrezzo
                        End If
                    End If
                End If
                dtrSalvuo("sv_prezzo") = nPrezzo

                For Each oCsrMvvuo As DataRow In dsShared.Tables("MOVHHVUO").Rows
                    ' Exit For stops at the first matching movement, so any later R movement for
                    ' the same article is not added.
                    If (NTSCStr(oCsrMvvuo("mvv_codart")) = NTSCStr(dtrSalvuo("sv_codart"))) AndAlso NTSCStr(oCsrMvvuo("mvv_tipo")) = "R" Then
                        dtrSalvuo("sv_precedente") = NTSCInt(dtrSalvuo("sv_precedente")) + NTSCInt(oCsrMvvuo("mvv_quant"))
                        dtrSalvuo("sv_reso") = NTSCInt(oCsrMvvuo("mvv_quant"))
                        Exit For
                    End If
                Next
            Next

            ' Accepting here and clearing bHasChanges makes the loaded values, including computed
            ' prices and returns, the state that Ripristina's RejectChanges goes back to.
            dsShared.AcceptChanges()
            bHasChanges = False
            bOK = True
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
        Return bOK
    End Function

    ''' <summary>
    ''' Reuses the existing instance after SvuotaDati when there is one. Otherwise it loads
    ''' NTSCondCommerciali through NTSIstanziaDll. After a creation error, GestErr gets the
    ''' exception and the function ends with its default value, False.
    ''' </summary>
    Public Overridable Function SettaCondCommerciali_IstanziaNTSCondCommerciali() As Boolean
        Dim oDllObj As Object
        Dim strErr As String
        Try
            If oCondCommerciali IsNot Nothing Then
                oCondCommerciali.SvuotaDati()
                Return True
            End If

            strErr = ""
            oDllObj = Nothing
            If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BE15GVUO", "BN__STD.NTSCondCommerciali", oDllObj, strErr, False, "", "") Then
                Throw New NTSException(oApp.Tr(Me, 131317289010753670, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & strErr & "|"))
            End If
            oCondCommerciali = CType(oDllObj, NTSCondCommerciali)

            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Function

    Public Overrides Sub Nuovo()
        Try
            ' Appends a blank row to the managed table; column default values such as those set in
            ' SetDefaultValue apply to it.
            dsShared.Tables(strNomeTabella).Rows.Add(dsShared.Tables(strNomeTabella).NewRow)
            bHasChanges = True
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overrides Function Ripristina(ByVal nRow As Integer, ByVal strFilter As String) As Boolean
        'Ripristina i dati dal datset

        Dim bOK As Boolean = False
        Try
            If dsShared IsNot Nothing Then
                ' nRow indexes only the rows that match strFilter, not the whole table. Any
                ' exception, for example an index past the matches, leaves the result False
                ' without a message.
                dsShared.Tables(strNomeTabella).Select(strFilter)(nRow).RejectChanges()
            End If
            bHasChanges = False
            bOK = True
        Catch ex As Exception

        End Try
        Return bOK
    End Function

    Public Overrides Function Salva(ByVal bDelete As Boolean) As Boolean
        Dim bOK As Boolean = False
        Try

            ' TestPreSalva runs only for saves; deletes go straight to the data layer.
            If Not bDelete Then
                If TestPreSalva() = False Then Return False
            End If

            ' The whole dsShared is handed to the data layer for the current company; bHasChanges
            ' is cleared only when that call succeeds.
            bOK = oCldGvuo.Salva(strDittaCorrente, dsShared)

            If bOK Then
                bHasChanges = False
            End If

            Return bOK
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Function
    Public Overrides Sub SetDefaultValue(ByRef ds As DataSet)
        Try
            ' Same activity-log rule as in GetData, here with SALHHDAA as the logged object and
            ' set whatever the setting's value.
            strActLog = ocldBase.GetSettingBus("BS15GVUO", "OPZIONI", ".", "ScriviActlog", "0", " ", " ")
            If strActLog = " " Then
                If oApp.ScriviActlogD Then
                    strActLog = "-1"
                End If
            End If
            strActLogProg = "BS15GVUO"
            strActLogNomOggLog = "SALHHDAA"
            strActLogDesLog = oApp.Tr(Me, 128058259633449287, "Gestione vuoti")
            '------------------------------------
            ds.Tables("salhhvuo").Columns("codditt").DefaultValue = strDittaCorrente

        Catch ex As Exception
            GestErr(ex, Me, "")

        End Try
    End Sub


    ''' <summary>
    ''' Holds no checks, so it returns True unless an exception is raised inside the Try.
    ''' </summary>
    Public Overrides Function TestPreSalva() As Boolean
        TestPreSalva = True
        Try


        Catch ex As Exception
            GestErr(ex, Me, "")
            TestPreSalva = False
        End Try
    End Function

    ''' <summary>
    ''' Runs on ColumnChanging. CheckCellaShort validates first; a failure throws into GestErr, and
    ''' the per-column handler is skipped. Otherwise a public method named BeforeColUpdate_ plus the
    ''' lowercase column name is invoked if it exists, e.g. sv_reso calls BeforeColUpdate_sv_reso.
    ''' </summary>
    Public Overrides Sub BeforeColUpdate(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strErr As String = ""
        Try
            If Not CheckCellaShort(e, strErr) Then
                Throw New NTSException(strErr)
            End If

            Dim strFunzioneBeforeColUpdate As String = "BeforeColUpdate_" & e.Column.ColumnName.ToLower
            Dim oMethodInfo_Dc As System.Reflection.MethodInfo = Me.GetType.GetMethod(strFunzioneBeforeColUpdate)
            If Not oMethodInfo_Dc Is Nothing Then
                oMethodInfo_Dc.Invoke(Me, New Object() {sender, e})
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overrides Sub AfterColUpdate(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Try
            ' strPrevCelValue holds uppercase column names, each followed by ";". A listed column
            ' is removed once, e.g. "SV_SALDO;", and that change skips the flag, the event and the
            ' handler.
            If strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";") > -1 Then
                strPrevCelValue = strPrevCelValue.Remove(strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";"), e.Column.ColumnName.ToUpper.Length + 1)
                Exit Sub
            End If
            bHasChanges = True

            Dim oMsgEv As SytaVan.NTSEventArgs
            ' The GRIAGG event carries the table name and column name joined by "§".
            oMsgEv = New SytaVan.NTSEventArgs("GRIAGG", e.Column.Table.TableName & "§" & e.Column.ColumnName)
            ThrowRemoteEvent(oMsgEv)

            e.Row.EndEdit()


            e.Row.EndEdit()

            ' Same reflection dispatch as BeforeColUpdate, with the AfterColUpdate_ prefix.
            Dim strFunzioneAfterColUpdate As String = "AfterColUpdate_" & e.Column.ColumnName.ToLower
            Dim oMethodInfo_Dc As System.Reflection.MethodInfo = Me.GetType.GetMethod(strFunzioneAfterColUpdate)
            If Not oMethodInfo_Dc Is Nothing Then
                oMethodInfo_Dc.Invoke(Me, New Object() {sender, e})
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub


    ''' <summary>
    ''' Keeps sv_saldo equal to sv_precedente minus the proposed return. Example: sv_precedente 10
    ''' and proposed sv_reso 4 give sv_saldo 6. Proposing 12 would give -2, so the old value is put
    ''' back and a message is raised.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_sv_reso(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim oMsgEv As NTSEventArgs
        Try
            If (NTSCInt(e.Row("sv_precedente")) - NTSCInt(e.ProposedValue)) < 0 Then
                e.ProposedValue = e.Row(e.Column.ColumnName)
                oMsgEv = New SytaVan.NTSEventArgs("", oApp.Tr(Me, 127791272086747150, "Il saldo non può essere negativo."))
                ThrowRemoteEvent(oMsgEv)
            Else
                ' Writing sv_saldo here raises the column events again, this time for the sv_saldo
                ' column.
                e.Row("sv_saldo") = NTSCInt(e.Row("sv_precedente")) - NTSCInt(e.ProposedValue)

            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    ''' <summary>
    ''' A code of 0 clears the description and returns True. A non-zero code is looked up in ANAGRA;
    ''' if it is not found, strErr is set and False returned. A caught exception also returns False.
    ''' </summary>
    Public Overridable Function edConto_Validated(ByVal nCod As Integer, ByRef strDescr As String, ByRef strErr As String) As Boolean
        Dim strDescrConto As String = ""
        Dim dttConto As New DataTable
        Try
            If nCod <> 0 Then
                If Not oCldGvuo.ValCodiceDb(NTSCStr(nCod), strDittaCorrente, "ANAGRA", "N", strDescrConto, dttConto, "", "", "") Then
                    strErr = oApp.Tr(Me, 128641511137141250, "Codice conto inesistente.")
                    Return False
                Else
                    strDescr = strDescrConto
                End If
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
