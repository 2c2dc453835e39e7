' Lets the user pick an issued document by type, year, series and number, load its header and
' returned-container lines through the CLE15GVUO entity, and edit only the returned quantity in a
' grid. Init must run before the form loads: it builds the controls and creates the entity. The
' Load handler then fills the combos, configures the controls and restores the last year used.
' ApriDocumento fills dsGvuo, binds dcGvuo to its SALHHVUO table, and uses the TESTMAG header and
' MOVHHVUO rows to decide whether returns may be entered. Navigation, print, exit and form closing
' all call Salva first; it settles pending changes and, except when printing, clears the loaded
' document.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLN__CONSTS
Imports SytaVan.EventArgs
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__BASN
Imports SytaVan.CLE__BASE

Partial Public Class FRM15GVUO
    Inherits FRM__CHIL
    ''' <summary>
    ''' Backing values for the read-only Moduli properties below. No code in this form assigns them
    ''' after their initializers, so they keep these starting values.
    ''' </summary>
    Private Moduli_P As Integer = &H3FFFFFFF
    Private ModuliExt_P As Integer = &H3FFFFFFF
    Private ModuliSup_P As Integer = &H0
    Private ModuliSupExt_P As Integer = &H0
    Private ModuliPtn_P As Integer = &H0
    Private ModuliPtnExt_P As Integer = &H0
    ''' <summary>
    ''' Created in Init by NTSIstanziaDll. Every data method below (GetData, Salva, Ripristina,
    ''' RecordIsChanged) assumes Init succeeded and this is set.
    ''' </summary>
    Public oCleGvuo As CLE15GVUO
    ''' <summary>
    ''' Stays Nothing until ApriDocumento loads a document. Salva and Stampa test for Nothing to
    ''' know whether anything is loaded. RipristinaDocumento only empties its tables, so after the
    ''' first load it is never Nothing again.
    ''' </summary>
    Public dsGvuo As DataSet
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Bound to the SALHHVUO table on each load. Its Position and Filter are passed to the entity's
    ''' Ripristina when the user discards changes.
    ''' </summary>
    Public dcGvuo As New BindingSource
    ''' <summary>
    ''' Only SetStato writes this value; nothing in this form reads it.
    ''' </summary>
    Public nEditMode As Integer
    ''' <summary>
    ''' Code/description pairs filled by CaricaCombo. The codes jump from 5 to 21, so they cannot be
    ''' used as row indexes.
    ''' </summary>
    Public dttEsitoSpedizione As New DataTable
    ''' <summary>
    ''' Data source of cbTipork. Its "cod" values ("A", "B") are what SelectedValue passes to
    ''' GetData and to the documents zoom.
    ''' </summary>
    Public dttTipork As New DataTable

    ''' <summary>
    ''' Each Moduli property returns its matching _P field unchanged.
    ''' </summary>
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
    Public ReadOnly Property ModuliPtn() As Integer
        Get
            ModuliPtn = ModuliPtn_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            ModuliPtnExt = ModuliPtnExt_P
        End Get
    End Property
    ''' <summary>
    ''' The company comes from Ditta when it is not empty, otherwise from the application default.
    ''' Returns False if the entity assembly cannot be loaded (an error box then shows sMsg) or if
    ''' the entity's own Init fails. Either way the form has no usable entity.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        Dim sMsg As String
        Dim oEntity As Object
        sMsg = ""
        oEntity = Nothing
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""
        '' Init Form
        InitializeComponent()
        ' Sets the designed size as the minimum, so the user cannot shrink the form below its
        ' layout.
        MinimumSize = Size
        '' Inizializzazione Entity
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15GVUO", "BE15GVUO", oEntity, sMsg, False, "", "") Then
            oApp.MsgBoxErr(oApp.Tr(Me, 127791222149375000, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & sMsg & "|"))
            Init = False
        Else
            oCleGvuo = oEntity
            ' The handler is attached before the entity's Init runs, so events raised during Init
            ' already reach GestisciEventiEntity.
            AddHandler oCleGvuo.RemoteEvent, AddressOf Me.GestisciEventiEntity
            ' The "SALHHVUO" name passed here is also the table that ApriDocumento binds to the
            ' grid.
            If oCleGvuo.Init(oApp, NTSScript, oMenu.oCleComm, "SALHHVUO", False, "", "") = False Then
                Init = False
            Else
                Init = True
            End If
        End If
    End Function
    ''' <summary>
    ''' Builds both lookups in memory rather than from the database. A second call would fail when
    ''' adding the already-existing columns; GestErr would report that error and the combos would
    ''' keep their first contents.
    ''' </summary>
    Public Overridable Sub CaricaCombo()
        Try
            dttTipork.Columns.Add("cod", GetType(String))
            dttTipork.Columns.Add("val", GetType(String))
            dttTipork.Rows.Add("A", "Fattura imm. emessa")
            dttTipork.Rows.Add("B", "DDT emesso")

            ' With ValueMember "cod", SelectedValue returns "A" or "B" rather than the displayed
            ' text.
            cbTipork.DataSource = dttTipork
            cbTipork.ValueMember = "cod"
            cbTipork.DisplayMember = "val"

            ' Codes are Int16, so any value compared against this table must be a small integer
            ' code.
            dttEsitoSpedizione.Columns.Add("cod", GetType(System.Int16))
            dttEsitoSpedizione.Columns.Add("val", GetType(System.String))
            dttEsitoSpedizione.Rows.Add(0, "Selezionare un elemento")
            dttEsitoSpedizione.Rows.Add(1, "Ricezione accettata e soddisfacente")
            dttEsitoSpedizione.Rows.Add(2, "Ricezione accettata anche se insoddisfacente")
            dttEsitoSpedizione.Rows.Add(3, "Ricezione rifiutata")
            dttEsitoSpedizione.Rows.Add(4, "Ricezione parzialmente rifiutata")
            dttEsitoSpedizione.Rows.Add(5, "Ricezione accettata e soddisfacente di una partita cumulativa")
            dttEsitoSpedizione.Rows.Add(21, "Uscita accettata e soddisfacente")
            dttEsitoSpedizione.Rows.Add(22, "Uscita accettata anche se insoddisfacente")
            dttEsitoSpedizione.Rows.Add(23, "Uscita rifiutata")
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Sub
    ''' <summary>
    ''' The BeginEndInit calls wrap the whole setup so the controls are reconfigured in one batch.
    ''' </summary>
    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)
        Try
            '' Immagini tool bar
            Try
                tlbApri.GlyphPath = oApp.ChildImageDir & "\" & "ordini.png"
                tlbSalva.GlyphPath = oApp.ChildImageDir & "\" & "save.png"
                tlbRipristina.GlyphPath = oApp.ChildImageDir & "\" & "restore.png"
                tlbZoom.GlyphPath = oApp.ChildImageDir & "\" & "zoom.png"
                tlbPrimo.GlyphPath = oApp.ChildImageDir & "\" & "movefirst.png"
                tlbPrecedente.GlyphPath = oApp.ChildImageDir & "\" & "moveprevious.png"
                tlbSuccessivo.GlyphPath = oApp.ChildImageDir & "\" & "movenext.png"
                tlbUltimo.GlyphPath = oApp.ChildImageDir & "\" & "movelast.png"
                tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\" & "options.png"
                tlbStampa.GlyphPath = oApp.ChildImageDir & "\" & "print.png"
                tlbStampaVideo.GlyphPath = oApp.ChildImageDir & "\" & "prnscreen.png"
                tlbGuida.GlyphPath = oApp.ChildImageDir & "\" & "help.png"
                tlbEsci.GlyphPath = oApp.ChildImageDir & "\" & "exit.png"
            Catch oEx As Exception

            End Try
            '' Parametri Controlli 
            tlbMain.NTSSetToolTip()
            cbTipork.NTSSetParam(oApp.Tr(Me, 129055174803961005, "Tipo documento"))


            ' Accepts 4 digits between 1900 and 2099. The zoom and GetData read this field through
            ' NTSCInt.
            edAnnoDoc.NTSSetParam(oMenu, oApp.Tr(Me, 129055176609336762, "Anno documento"), "0", 4, 1900, 2099)
            ' Up to 9 digits (0–999999999), matching the 9-digit padding used when opening the
            ' document in tlbApri.
            edNumDoc.NTSSetParam(oMenu, oApp.Tr(Me, 129055176648091474, "Numero documento"), "0", 9, 0, 999999999)
            edNumDoc.NTSForzaVisZoom = True
            edSerieDoc.NTSSetParam(oMenu, oApp.Tr(Me, 128230023304377413, "Serie documento"), SerieMaxLen, True)
            edSerieDoc.NTSForzaVisZoom = True


            grvVuoti.NTSSetParam(oMenu, oApp.Tr(Me, 129055174803961117, "Griglia EAD"))
            sv_codart.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055174803961014, "Codice"), CodartMaxLen, False)
            ar_descr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055174803961015, "Descrizione"), DesartMaxLen, False)
            ar_unmis.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055174803961016, "UM"), 3, False)
            sv_precedente.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055174803961017, "Precedente"), "N0", 9, 0, 999999999)
            sv_reso.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055174803961018, "Reso"), "N0", 9, 0, 999999999)
            sv_saldo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055174803961019, "Saldo"), "N0", 9, 0, 999999999)

            ' Key and computed columns are read-only. Only sv_reso can be edited, and
            ' ApriDocumento may disable it again for documents that cannot accept returns.
            sv_codart.Enabled = False
            ar_descr.Enabled = False
            ar_unmis.Enabled = False
            sv_precedente.Enabled = False
            sv_saldo.Enabled = False
            sv_reso.Enabled = True

            ' The grid can update rows but cannot add or delete them, so the set of article lines
            ' stays exactly as GetData returned it.
            grvVuoti.NTSAllowDelete = False
            grvVuoti.NTSAllowInsert = False
            grvVuoti.NTSAllowUpdate = True

            ' The customization script runs after all standard settings, so it can override any of
            ' them.
            Call NTSScriptExec("InitControls", Me, Nothing)
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub
    Public Overridable Sub Bindcontrols()
        Try
            ' Clears old bindings before adding the new ones, so a repeated call does not bind the
            ' same controls twice.
            NTSFormClearDataBinding(Me)
            NTSFormAddDataBinding(dcGvuo, Me)
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Sub
    Public Overridable Sub FRM15GVUO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ''# Inizio Autodichiarazione Eventi | Automatismo=FORM_LOAD
        Try
            ''# Inizio Sottoprogramma Personalizzato InitForm #InitForm# | Enabled=True | Ver=144 | Class=FRM__CHIL

            CaricaCombo()
            ' CaricaCombo runs first so cbTipork already has its data source when InitControls
            ' sets its parameters.
            InitControls()
            ' Restores the last document year saved for this company under the BNVEBOLL "Recent"
            ' settings. If none is saved, it uses the current year.
            edAnnoDoc.Text = oMenu.GetSettingBusDitt(DittaCorrente, "BNVEBOLL", "Recent", ".", "LastAnnoDoc", Date.Now.Year.ToString, " ", Date.Now.Year.ToString)

            ' Applies the control rules only after the controls have been configured and the year
            ' filled in.
            GctlSetRoules()
            ''# Fine Sottoprogramma Personalizzato
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
        ''# Fine Autodichiarazione Eventi
    End Sub
    ''' <summary>
    ''' Only records the requested mode. No control is enabled or disabled here.
    ''' </summary>
    Public Overridable Sub SetStato(ByVal nSetStato As Integer)
        Try
            ''# Inizio Sottoprogramma Personalizzato NTSScriptExec #SetStato# | Enabled=True | Ver=144 | Class=FRM__CHIL

            nEditMode = nSetStato

            ''# Fine Sottoprogramma Personalizzato
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Sub
    Public Overridable Sub FRM15GVUO_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ''# Inizio Autodichiarazione Eventi | Automatismo=FORM_CLOSING
        ''# Fine Autodichiarazione Eventi
        Try
            ''# Inizio Sottoprogramma Personalizzato NTSScriptExec #Exit# | Enabled=True | Ver=144 | Class=FRM__CHIL

            If Salva(False) = False Then
                ' Closing is blocked when Salva returns False. That happens if the user picks
                ' Cancel, if the entity save fails, or if Salva raised an exception (its catch
                ' leaves the result False).
                e.Cancel = True
            End If

            ''# Fine Sottoprogramma Personalizzato
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Sub
    Public Overridable Sub FRM15GVUO_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ''# Inizio Autodichiarazione Eventi | Automatismo=FORM_CLOSED
        Try
            ''# Inizio Sottoprogramma Personalizzato InitForm #ExitForm# | Enabled=True | Ver=144 | Class=FRM__CHIL

            dcGvuo.Dispose()

            ' dsGvuo may still be Nothing if no document was ever opened. The empty catch below
            ' keeps disposal errors from surfacing while the form closes.
            If dsGvuo IsNot Nothing Then dsGvuo.Dispose()
            ''# Fine Sottoprogramma Personalizzato
        Catch
        End Try
        ''# Fine Autodichiarazione Eventi
    End Sub
    ''' <summary>
    ''' Returns True without asking anything when no document was ever loaded. bStampa True keeps
    ''' the loaded data so Stampa can still read TESTMAG afterwards.
    ''' </summary>
    Public Overridable Function Salva(ByVal bStampa As Boolean) As Boolean
        Try
            ''# Inizio Sottoprogramma Personalizzato NTSScriptExec #Exec# | Enabled=True | Ver=144 | Class=FRM__CHIL

            If Not dsGvuo Is Nothing Then

                ' Commits any edit still in progress in the focused control, so bHasChanges
                ' includes it.
                ValidaLastControl()
                ' Yes saves through the entity, and a failed save aborts with False. No discards
                ' the changes through Ripristina at the binding's current position and filter.
                ' Cancel returns False so the caller stops its action.
                Select Case NTSChiediSalva(Nothing, oCleGvuo.bHasChanges, True, "", True)
                    Case System.Windows.Forms.DialogResult.Yes
                        If Not oCleGvuo.Salva(False) Then
                            Salva = False
                            Exit Function
                        End If
                    Case System.Windows.Forms.DialogResult.No
                        oCleGvuo.Ripristina(dcGvuo.Position, dcGvuo.Filter)
                    Case System.Windows.Forms.DialogResult.Cancel
                        Salva = False
                        Exit Function
                End Select
                If bStampa = False Then
                    ' After a normal save or discard, the form is emptied and ready for the next
                    ' document number.
                    RipristinaDocumento()
                End If
            End If
            Salva = True
            ''# Fine Sottoprogramma Personalizzato
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Function
    ''' <summary>
    ''' Opens the loaded document in the documents management window, but only when the grid has a
    ''' current row and TESTMAG holds exactly one header.
    ''' </summary>
    Public Overridable Sub tlbApri_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApri.ItemClick
        Dim nAnnoDoc As Integer = 0
        Dim nNumDoc As Integer = 0
        Dim nNumProgr As Integer = 0
        Dim sTipoDoc As String = ""
        Dim sSerieDoc As String = ""
        Dim sParam As String = ""
        Try
            If grvVuoti.NTSGetCurrentDataRow() Is Nothing Then
                Exit Sub
            End If

            If Not dsGvuo Is Nothing AndAlso Not dsGvuo.Tables("TESTMAG") Is Nothing AndAlso dsGvuo.Tables("TESTMAG").Rows.Count = 1 Then
                With dsGvuo.Tables("TESTMAG").Rows(0)
                    sTipoDoc = NTSCStr(.Item("tm_tipork"))
                    nAnnoDoc = NTSCInt(.Item("tm_anno"))
                    sSerieDoc = NTSCStr(.Item("tm_serie"))
                    nNumDoc = NTSCInt(.Item("tm_numdoc"))
                    nNumProgr = 0
                End With
                ' Year and number are left-padded with zeros and cut to 4 and 9 characters, and
                ' the progressive (always 0) is formatted with a 9-zero mask. For example, type B,
                ' empty series, number 125 gives "APRI;B;" + the 4-digit year +
                ' ";;000000125;000000000".
                sParam = "APRI;" & sTipoDoc & ";" & Strings.Right("".PadLeft(4, "0"c) & NTSCStr(nAnnoDoc), 4) & ";" & sSerieDoc & ";" & Strings.Right("".PadLeft(9, "0"c) & NTSCStr(nNumDoc), 9) & ";" & nNumProgr.ToString("".PadLeft(9, "0"c))

                Call oMenu.RunChild("BSVEBOLL", "CLSVEBOLL", "Gestione Documenti", DittaCorrente, "", "", Nothing, sParam, False, True)

            End If
            ''# Fine Sottoprogramma Personalizzato
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        ''# Inizio Autodichiarazione Eventi | Automatismo=ToolBarSimulata
        ''# Inizio Sottoprogramma Personalizzato ToolBarSimulata #Salva# | Enabled=True | Ver=144 | Class=FRM__CHIL
        '    Autodichiarazione tlbSalva_ItemClick | Automatismo=ToolBarSimulata |tlbSalva
        '    Sottoprogramma personalizzato 'Salva' | Enabled=True | Ver=101 | Class=ZoomForm
        Try
            ' The result is ignored: a failed or cancelled save simply leaves the form as it was.
            Salva(False)
            ''# Fine Sottoprogramma Personalizzato
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
        ''# Fine Autodichiarazione Eventi
    End Sub
    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        ''# Inizio Autodichiarazione Eventi | Automatismo=ToolBarSimulata
        ''# Inizio Sottoprogramma Personalizzato  ToolBarSimulata #Ripristina# | Enabled=True | Ver=144 | Class=FRM__CHIL
        Try
            '    Autodichiarazione tlbRipristina_ItemClick | Automatismo=ToolBarSimulata | tlbRipristina
            RipristinaDocumento()
            ''# Fine Sottoprogramma Personalizzato
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
        ''# Fine Autodichiarazione Eventi
    End Sub
    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Simulates an F1 key press, so help opens the same way it does from the keyboard.
        SendKeys.SendWait("{F1}")
    End Sub
    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            ' Me.Close raises FormClosing, which runs Salva a second time.
            If Salva(False) = False Then Exit Sub
            Me.Close()
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbPrimo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbPrimo.ItemClick
        Try
            ' Each move button asks to save first. When Salva returns False, the current position
            ' is not changed.
            If Salva(False) = False Then Exit Sub
            dcGvuo.MoveFirst()
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbPrecedente_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbPrecedente.ItemClick
        Try
            If Salva(False) = False Then Exit Sub
            dcGvuo.MovePrevious()
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbSuccessivo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSuccessivo.ItemClick
        Try
            If Salva(False) = False Then Exit Sub
            dcGvuo.MoveNext()
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbUltimo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbUltimo.ItemClick
        Try
            If Salva(False) = False Then Exit Sub
            dcGvuo.MoveLast()
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbStampa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        Try
            ' Passing True keeps the document loaded after saving, because Stampa reads it
            ' straight from dsGvuo.
            If Salva(True) = False Then Exit Sub
            Stampa(1)
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
        Try
            If Salva(True) = False Then Exit Sub
            ' Same as the print button, but calls Stampa with destination 0 instead of 1.
            Stampa(0)
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbImpostaStampante_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImpostaStampante.ItemClick
        oMenu.ReportImposta(Me)
    End Sub
    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Dim oZoomParam As New CLE__CLDP
        Dim dttZoom As New DataTable
        Try
            ' Select Case True runs the first branch whose condition holds, so the choice depends
            ' on which field has focus.
            Select Case True
                ' A documents zoom filtered by the selected type, series, year and the entity's
                ' stab code. If no type is selected, SelectedValue.ToString throws and GestErr
                ' handles it.
                Case edNumDoc.Focused Or cbTipork.Focused
                    With oZoomParam
                        .nTipologia = 1
                        .strTipo = cbTipork.SelectedValue.ToString
                        .strAlfpar = edSerieDoc.Text
                        .nAnno = NTSCInt(edAnnoDoc.Text)
                        .nCodStab = oCleGvuo.dtoGestStab.nCodStab
                    End With
                    NTSZOOM.strIn = ""
                    NTSZOOM.ZoomStrIn("ZOOMDOCUMENTI", DittaCorrente, oZoomParam)
                    ' An empty strIn after the zoom means the user closed it without choosing, so
                    ' nothing is loaded.
                    If NTSZOOM.strIn = "" Then
                        Exit Sub
                    Else

                        If Not oZoomParam.oParam Is Nothing Then
                            ' The zoom's result table is copied, then the shared table is cleared
                            ' and detached, so the parameter object keeps no rows.
                            dttZoom = CType(oZoomParam.oParam, DataTable).Copy()
                            CType(oZoomParam.oParam, DataTable).Clear()
                            oZoomParam.oParam = Nothing
                        End If

                        ' With several selected documents, previous/next are turned off and the
                        ' fields take the first row. With one or none, they take the series and
                        ' number the zoom wrote back into the parameter object. In both cases
                        ' ApriDocumento then loads the document.
                        If dttZoom.Rows.Count > 1 Then
                            GctlSetVisEnab(tlbPrecedente, False)
                            GctlSetVisEnab(tlbSuccessivo, False)
                            cbTipork.SelectedValue = dttZoom.Rows(0).Item("tm_tipork").ToString
                            edAnnoDoc.Text = dttZoom.Rows(0).Item("tm_anno").ToString
                            edSerieDoc.Text = dttZoom.Rows(0).Item("tm_serie").ToString
                            edNumDoc.Text = dttZoom.Rows(0).Item("tm_numdoc").ToString
                        Else
                            dttZoom.Clear()
                            tlbPrecedente.Enabled = False
                            tlbSuccessivo.Enabled = False
                            edSerieDoc.Text = oZoomParam.strAlfpar
                            edNumDoc.Text = oZoomParam.lNumpar.ToString
                        End If


                        ApriDocumento()
                    End If

                Case edSerieDoc.Focused
                    ' The series zoom needs a year, so it stops here when the year field is empty
                    ' or zero.
                    If NTSCInt(edAnnoDoc.Text) = 0 Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 130512728416683717, "Indicare prima l'anno"))
                        Exit Sub
                    End If
                    SetFastZoom(edSerieDoc.Text, oZoomParam)
                    ' The zoom receives the document type in strDescr and the year in lContoCF. A
                    ' chosen series comes back in strOut.
                    oZoomParam.strDescr = NTSCStr(cbTipork.SelectedValue)
                    oZoomParam.lContoCF = NTSCInt(edAnnoDoc.Text)
                    NTSZOOM.strIn = ""
                    NTSZOOM.ZoomStrIn("ZOOMSERIE", DittaCorrente, oZoomParam)
                    If oZoomParam.strOut <> "" Then
                        edSerieDoc.NTSTextDB = oZoomParam.strOut
                    End If
                Case Else

                    NTSCallStandardZoom()
            End Select
            ''# Fine Sottoprogramma Personalizzato
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        Finally
            ' dttZoom is emptied and disposed on every path, including the early exits.
            dttZoom.Clear()
            dttZoom.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when the form was cleared, and False when the user refused (or if an exception
    ''' occurred, because the result is then left unset).
    ''' </summary>
    Public Overridable Function RipristinaDocumento() As Boolean
        Dim nRis As System.Windows.Forms.DialogResult
        Try
            ''# Inizio Sottoprogramma Personalizzato NTSScriptExec #Exec# | Enabled=True | Ver=144 | Class=FRM__CHIL

            ValidaLastControl()
            ' With nothing changed the answer is taken as Yes, so the form is cleared without a
            ' prompt.
            If oCleGvuo.RecordIsChanged = False Then
                nRis = System.Windows.Forms.DialogResult.Yes
            Else
                '# Inizio Messaggio in conferma ##
                nRis = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 127791958958281250, "Ripristinare le modifiche apportate?"))
                '# Fine Messaggio in conferma ##
            End If
            Select Case nRis
                Case Windows.Forms.DialogResult.No
                    RipristinaDocumento = False
                    Exit Function
                Case Windows.Forms.DialogResult.Yes
                    Cursor = Cursors.WaitCursor

                    ' Empties the tables but keeps the DataSet object. The type, year and series
                    ' stay filled so the next number can be typed straight away.
                    If dsGvuo IsNot Nothing Then dsGvuo.Clear()
                    edNumDoc.Text = "0"
                    lbXx_conto.Text = ""
            End Select
            ''# Fine Sottoprogramma Personalizzato
            RipristinaDocumento = True
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        Finally
            ' Restores the cursor on every path, even after an error while clearing.
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' nDestin is passed through to ReportPEInit unchanged. It stops with no output when no
    ''' document is loaded.
    ''' </summary>
    Public Overridable Sub Stampa(ByVal nDestin As Integer)
        Dim nI As Integer = 0
        Dim nRet As Integer = 0
        Dim sSels As String = ""
        Dim sNumdocagg As String = ""
        Dim sMoreSort As String = ""
        Dim sRptName As String = "BSVEBOLL.rpt"
        Dim oParamRep As Object

        Try
            If dsGvuo Is Nothing OrElse dsGvuo.Tables("TESTMAG").Rows.Count = 0 Then
                Exit Sub
            End If
            With dsGvuo.Tables("TESTMAG").Rows(0)

                ' Documents of type "U" cannot be printed and are refused with a message.
                If NTSCStr(.Item("tm_tipork")) = "U" Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 128659597701562500, "Attenzione!" & vbCrLf & "Non si possono stampare documenti di tipo 'Scarichi a produzione'"))
                    Exit Sub
                End If

                ' A non-zero tm_valuta selects the "3" report family. Otherwise tm_scorpo "S"
                ' selects "2", and anything else selects "1". For example, valuta 0 and scorpo "N"
                ' give Reports1.
                If NTSCInt(.Item("tm_valuta")) Then
                    sMoreSort = "Reports3"
                Else
                    If NTSCStr(.Item("tm_scorpo")) = "S" Then
                        sMoreSort = "Reports2"
                    Else
                        sMoreSort = "Reports1"
                    End If
                End If

                ' Each group of document types picks a report with the same currency/scorpo split.
                ' For example, type B with valuta 0 and scorpo "N" gives BSVEBOLL.RPT. Types not
                ' listed keep the default name declared above.
                Select Case NTSCStr(.Item("tm_tipork"))
                    Case "A", "N", "E", "C", "J", "L"
                        If NTSCInt(.Item("tm_valuta")) Then
                            sRptName = "BSVEFATV.RPT"
                        Else
                            If NTSCStr(.Item("tm_scorpo")) = "S" Then
                                sRptName = "BSVEFATC.RPT"
                            Else
                                sRptName = "BSVEFATI.RPT"
                            End If
                        End If
                    Case "B", "M", "Z", "T"
                        If NTSCInt(.Item("tm_valuta")) Then
                            sRptName = "BSVEBOLV.RPT"
                        Else
                            If NTSCStr(.Item("tm_scorpo")) = "S" Then
                                sRptName = "BSVEBOLC.RPT"
                            Else
                                sRptName = "BSVEBOLL.RPT"
                            End If
                        End If
                    Case "W"
                        If NTSCInt(.Item("tm_valuta")) Then
                            sRptName = "BSVEPRBV.RPT"
                        Else
                            If NTSCStr(.Item("tm_scorpo")) = "S" Then
                                sRptName = "BSVEPRBC.RPT"
                            Else
                                sRptName = "BSVEPRBN.RPT"
                            End If
                        End If
                    Case "F", "I"
                        If NTSCInt(.Item("tm_valuta")) Then
                            sRptName = "BSVERIFV.RPT"
                        Else
                            If NTSCStr(.Item("tm_scorpo")) = "S" Then
                                sRptName = "BSVERIFC.RPT"
                            Else
                                sRptName = "BSVERIFI.RPT"
                            End If
                        End If
                    Case "S"
                        If NTSCInt(.Item("tm_valuta")) Then
                            sRptName = "BSVEFRFV.RPT"
                        Else
                            If NTSCStr(.Item("tm_scorpo")) = "S" Then
                                sRptName = "BSVEFRFC.RPT"
                            Else
                                sRptName = "BSVEFRFI.RPT"
                            End If
                        End If
                End Select

                sNumdocagg = ""
                sSels = Stampa_SelectionFormula(dsGvuo.Tables("TESTMAG"), "")
                ' An empty selection means no formula could be built, so nothing is sent to the
                ' report engine.
                If sSels.Length = 0 Then Exit Sub

                oParamRep = oMenu.ReportPEInit(DittaCorrente, Me, "BSVEBOLL", sMoreSort, NTSCStr(.Item("tm_tipork")), 0, nDestin, sRptName, False, "Stampa documento", False)

                ' ReportPEInit returns Nothing when there is nothing to print; otherwise it
                ' returns a 2-D array with one column per report.
                If oParamRep Is Nothing Then Exit Sub

                ' Columns start at 1. In each column, index 0 is the report handle and index 2 is
                ' the selection-formula template.
                For nI = 1 To UBound(oParamRep, 2)

                    If NTSCStr(dsGvuo.Tables("TESTMAG").Rows(0).Item("tm_tipork")) = "B" Then
                        nRet = oMenu.PESetFormula(NTSCInt(oParamRep.GetValue(0, nI)), "PREZZOINBOLLA", "'S'")
                    End If

                    If NTSCStr(dsGvuo.Tables("TESTMAG").Rows(0).Item("tm_tipork")) = "A" Then
                        ' sNumdocagg is always empty here, so NUMCLIPVR is set to two single
                        ' quotes.
                        nRet = oMenu.PESetFormula(NTSCInt(oParamRep.GetValue(0, nI)), "NUMCLIPVR", "'" & sNumdocagg & "'")
                    End If
                    nRet = oMenu.PESetSelectionFormula(NTSCInt(oParamRep.GetValue(0, nI)), CrpeResolveFormula(Me, oParamRep.GetValue(2, nI), sSels))

                    ' The GoTo loop walks z from 3 to 12: each non-blank formula name at index z
                    ' is set to the text held at z+10 (13–22). Then ReportPEVai runs the report.
                    Dim z As Integer = 3
10:                 If Trim(oParamRep.GetValue(z, nI)) <> "" Then
                        nRet = oMenu.PESetFormula(NTSCInt(oParamRep.GetValue(0, nI)), oParamRep.GetValue(z, nI), CrpeResolveFormula(Me, oParamRep.GetValue(z + 10, nI), ""))
                    End If
                    z = z + 1
                    If z <= 12 Then GoTo 10
                    nRet = oMenu.ReportPEVai(NTSCInt(oParamRep.GetValue(0, nI)))
                Next
            End With
        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Sub
    ''' <summary>
    ''' Builds a report selection that matches the current company's movement lines, excluding those
    ''' with mm_stasino 'N', for every header row in dttTestate.
    ''' </summary>
    Public Overridable Function Stampa_SelectionFormula(ByVal dttTestate As DataTable, ByVal strNumDocAggiuntivo As String) As String

        Dim sSel As String = ""

        Try

            sSel = "{MOVMAG.codditt} = " & ConvStrRpt(DittaCorrente) & " AND {MOVMAG.mm_stasino} <> 'N' AND ("
            For Each dr As DataRow In dttTestate.Rows
                ' Each header adds a bracketed clause followed by " OR". Type B also excludes
                ' lines with mm_stasino 'D'. strNumDocAggiuntivo is appended after the number
                ' inside the IN list; Stampa passes an empty string, so the list holds just one
                ' number.
                sSel &= "({MOVMAG.mm_tipork} = " & ConvStrRpt(NTSCStr(dr.Item("tm_tipork"))) & _
                    " AND {MOVMAG.mm_anno} = " & NTSCInt(dr.Item("tm_anno")) & _
                    " AND {MOVMAG.mm_serie} = " & ConvStrRpt(NTSCStr(dr.Item("tm_serie"))) & _
                    " AND {MOVMAG.mm_numdoc} IN [" & NTSCInt(dr.Item("tm_numdoc")) & strNumDocAggiuntivo & "]" & IIf(NTSCStr(dr.Item("tm_tipork")) = "B", " AND {MOVMAG.mm_stasino} <> 'D'", "").ToString & ") OR"
            Next
            ' Removes the last three characters (" OR") and closes the group. One header with
            ' number 125 gives "... AND ((... {MOVMAG.mm_numdoc} IN [125]))".
            sSel = sSel.Remove(sSel.Length - 3) & ")"

        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
        Return sSel
    End Function
    Public Overridable Sub grvEAD_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvVuoti.NTSBeforeRowUpdate
        Try

        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Sub
    Public Overridable Sub cmdFiltra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFiltra.Click
        ' Reloads using whatever type, year, series and number are currently in the fields.
        ApriDocumento()
    End Sub
    Public Overridable Sub ApriDocumento()


        Try
            ' When GetData returns False, the form is left unchanged. On success, TESTMAG is
            ' expected to hold the header in row 0; if it is empty, the Rows(0) reads below throw
            ' and GestErr reports it.
            If oCleGvuo.GetData(cbTipork.SelectedValue, NTSCInt(edAnnoDoc.Text), edSerieDoc.Text, NTSCInt(edNumDoc.Text), dsGvuo) = False Then
                Exit Sub
            End If

            lbXx_conto.Text = NTSCStr(dsGvuo.Tables("TESTMAG").Rows(0).Item("an_descr1"))
            dcGvuo.DataSource = dsGvuo.Tables("SALHHVUO")
            ' Marks the loaded rows as unchanged, so only the user's later edits count as changes.
            dsGvuo.AcceptChanges()

            ' Returns are enabled again on every load, and the checks below may turn them off for
            ' this document.
            sv_reso.Enabled = True
            ' Verifiche varie
            If NTSCStr(dsGvuo.Tables("TESTMAG").Rows(0).Item("tm_tipork")) = "B" Then ' DDT emesso
                ' An issued DDT that has already been invoiced accepts no returns.
                If NTSCStr(dsGvuo.Tables("TESTMAG").Rows(0).Item("tm_flfatt")) = "S" Then ' Fatturato
                    oApp.MsgBoxInfo("Il documento è già fatturato. Non è possibile inserire resi.")
                    sv_reso.Enabled = False
                End If
            End If
            If NTSCStr(dsGvuo.Tables("TESTMAG").Rows(0).Item("tm_tipork")) = "A" Then ' N.A.C.
                ' For type A, returns are allowed only when tb_hhgestvuoti is "D", the document is
                ' not proforma, and the first MOVHHVUO row has no invoice number.
                If NTSCStr(dsGvuo.Tables("TESTMAG").Rows(0).Item("tb_hhgestvuoti")) <> "D" Then
                    ' Non differito (immediato o altro)
                    oApp.MsgBoxInfo("E' possibile inserire resi solo su documenti con accredito/addebito vuoti differito.")
                    sv_reso.Enabled = False
                Else
                    If NTSCStr(dsGvuo.Tables("TESTMAG").Rows(0).Item("tm_proforma")) = "S" Then
                        oApp.MsgBoxInfo("Non è possibile inserire resi su documenti proforma.")
                        sv_reso.Enabled = False
                    Else
                        ' A non-zero mvv_numfat means the deposits were already summarized in
                        ' another document. The message shows its type, year, series and number;
                        ' for example, number 12 ends with "N:12".
                        If dsGvuo.Tables("MOVHHVUO").Rows.Count > 0 AndAlso NTSCInt(dsGvuo.Tables("MOVHHVUO").Rows(0).Item("mvv_numfat")) > 0 Then
                            oApp.MsgBoxInfo(String.Format("Le cauzioni sono già riepilogate nel documento T:{0} A:{1} S:{2} N:{3}. Non è possibile inserire resi.", _
                                                          NTSCStr(dsGvuo.Tables("MOVHHVUO").Rows(0).Item("mvv_tiporkfat")), _
                                                          NTSCInt(dsGvuo.Tables("MOVHHVUO").Rows(0).Item("mvv_annfat")), _
                                                          NTSCStr(dsGvuo.Tables("MOVHHVUO").Rows(0).Item("mvv_alffat")), _
                                                          NTSCInt(dsGvuo.Tables("MOVHHVUO").Rows(0).Item("mvv_numfat"))))
                            sv_reso.Enabled = False
                        End If
                    End If
                End If
            End If

            ' The grid is bound only after the checks, so it first appears with sv_reso already
            ' enabled or disabled.
            grVuoti.DataSource = dcGvuo

        Catch oEx As Exception
            GestErr(oEx, Me, "")
        End Try
    End Sub

End Class
