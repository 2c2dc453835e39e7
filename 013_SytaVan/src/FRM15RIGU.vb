' Maintains the list of grape deliveries for the selected collection centre and lets the user
' record an averaged grape sugar grade on the focused delivery. Init must run first: it builds the
' controls, loads the entity dynamically, and wires its remote events to GestisciEventiEntity. The
' Load handler then fills the centre combo, reads the current year into nAnno through SetStato(0),
' and loads the grid through ElencoConferimenti. Grade readings reach edGrado through "AGGGRADO:"
' entity events. tlbLetturaGrado collects them in ListaGradi, and SalvaGradoConferimento writes
' their average for the focused row. Saving, restoring and printing go through the entity's shared
' dataset and report calls.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN_SQL


Public Class FRM15RIGU

    ''' <summary>
    ''' Read-only settings whose backing fields are only initialised: 512 for Moduli_P and 0 for
    ''' every other one. Nothing in this class reassigns them.
    ''' </summary>
    Private Moduli_P As Integer = 512
    Public ReadOnly Property Moduli() As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Private ModuliExt_P As Integer = 0
    Public ReadOnly Property ModuliExt() As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    Private ModuliSup_P As Integer = 0
    Public ReadOnly Property ModuliSup() As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Private ModuliSupExt_P As Integer = 0
    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Private ModuliPtn_P As Integer = 0
    Public ReadOnly Property ModuliPtn() As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Private ModuliPtnExt_P As Integer = 0
    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

    ''' <summary>
    ''' The entity created by Init through NTSIstanziaDll. Every data read, save, restore and timer
    ''' call goes through it, so it must not be used before Init returns True.
    ''' </summary>
    Public oCleConf As CLE15RIGU
    ''' <summary>
    ''' Call parameters stored by Init. Nothing else in this class reads them.
    ''' </summary>
    Public oCallParams As CLE__CLDP

    ''' <summary>The controls are built by Init (InitializeComponent), not by the constructor.</summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Dataset returned by ZoomSeconf. It is replaced on every ElencoConferimenti call and disposed
    ''' in FormClosed.
    ''' </summary>
    Public dsSeco As DataSet
    ''' <summary>
    ''' Binding source shared by the grid and by Bindcontrols. It is pointed at the "SECONF" table
    ''' of each new dsSeco.
    ''' </summary>
    Public dcSeco As New BindingSource
    ''' <summary>
    ''' Year filter for ElencoConferimenti. It stays 0 until SetStato(0) reads tb_escomp, which is
    ''' why Load calls SetStato before ElencoConferimenti.
    ''' </summary>
    Public nAnno As Integer = 0

    Public Overridable Sub InitControls()

        ' The False/True pair around the body brackets control setup; the closing call runs even
        ' if the Try body failed.
        InitControlsBeginEndInit(Me, False)
        Try
            LoadImage()
            ' inizializzo la tool bar
            tlbMain.NTSSetToolTip()

            Dim dtCb As New DataTable

            '++++++++++++++++++++++++
            'Campo centro di raccolta
            '++++++++++++++++++++++++
            Call oCleConf.LeggiCentriRaccolta(dtCb)
            ' The combo is bound to the centres table: tb_codhhra is the stored value and
            ' tb_deshhra is the shown text.
            cbcu_centro.DataSource = dtCb
            cbcu_centro.ValueMember = "tb_codhhra"
            cbcu_centro.DisplayMember = "tb_deshhra"

            ' assegno al centro di raccolta la property di editing e imposto anche il valore iniziale dell'editing
            ' ****************************************************************************
            oCleConf.CentroRaccolta = NTSCShort(cbcu_centro.SelectedValue)
            cbcu_centro.NTSSetParam(oApp.Tr(Me, 129055175458314003, "Centro di raccolta"))
            edGrado.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314007, "Grado"), "N2")
            ' Read-only because edGrado is filled from the "AGGGRADO:" entity events, not by
            ' typing.
            edGrado.ReadOnly = True


            ' Griglia SECONF
            ' ****************************************************************************
            grvSeconf.NTSSetParam(oMenu, oApp.Tr(Me, 128534192493115007, ""))
            cu_tipodoc.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128534192493115008, "Tipo documento"), 0, True)
            ' Numeric columns get explicit bounds, for example 0 to 9999 for a four-digit year and
            ' 0 to 999999999 for nine-digit numbers.
            cu_anno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128534192493115009, "Anno"), "0", 4, 0, 9999)
            cu_numreg.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128534192493115010, "numreg"), "0", 9, 0, 999999999)
            cu_numdoc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128534192493115011, "Numero"), "0", 9, 0, 999999999)
            cu_datadoc.NTSSetParamDATA(oMenu, oApp.Tr(Me, 128534192493115012, "Data documento"), True)
            cu_conto.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128534192493115013, "Codice conto"), "0", 9, 0, 999999999)
            xx_conto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128534192493115014, "Descr. conto"), 0, True)
            cu_flagcontolavoro.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128534192493115015, "Conto lavoro"), 1, True)
            ' Weights and grade use the application's amount format rather than a fixed integer
            ' format.
            cu_lordo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128534192493115016, "Lordo"), oApp.FormatImporti, 13)
            cu_tara.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128534192493115017, "Tara"), oApp.FormatImporti, 13)
            cu_netto.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128534192493115018, "Netto"), oApp.FormatImporti, 13)
            cu_gradouva.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128534192493115019, "GradoUva"), oApp.FormatImporti, 13)
            cu_codart.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128534192493115021, "Articolo"), 0, True)
            xx_codart.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128534192493115022, "Descr. codart"), 0, True)
            cu_centro.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128534192493115023, "Cod. pagam."), "0", 4, 0, 9999)
            xx_centro.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128534192493115024, "Descr. pagam."), 0, True)
            cu_datareg.NTSSetParamDATA(oMenu, oApp.Tr(Me, 128534192493115025, "Data Registrazione"), True)
            cu_riftipork.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128534192493115031, "Tipo documento"), 1, True)
            cu_rifserie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128534192493115032, "Serie documento"), 1, True)
            cu_rifanno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128534192493115033, "Anno documento"), "0", 4, 0, 9999)
            cu_rifnumdoc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128534192493115034, "Numero documento"), "0", 9, 0, 999999999)

            ' The centre columns are hidden because the grid is already filtered to the centre
            ' chosen in cbcu_centro.
            cu_centro.Visible = False
            xx_centro.Visible = False
            'questo istruzione resta penso qui va a inizializzare ciò che è definito su smartscript
            NTSScriptExec("InitControls", Me)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub


    ''' <summary>
    ''' Sets oMenu, oApp and the company before InitializeComponent, then builds the entity. It
    ''' returns False, with no entity events wired, if the DLL cannot be instantiated or the
    ''' entity's Init fails.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, _
                            ByRef Param As CLE__CLDP, _
                            Optional ByVal Ditta As String = "", _
                            Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' An empty Ditta falls back to the application's current company.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        'GctlTipoDoc è una variabile di CLE...FRM__BASE
        GctlTipoDoc = ""

        ' Chiama inizializzazione dei controlli
        InitializeComponent()
        ' Locks the designer size as the minimum, so the form cannot shrink below its layout.
        Me.MinimumSize = Me.Size
        'inizializza entity
        Dim sErr As String = ""
        Dim oDynEnt As Object = Nothing
        If Not NTSIstanziaDll(oApp.ServerDir, _
                                  oApp.NetDir, _
                                  "BN15RIGU", "BE15RIGU", oDynEnt, sErr) Then
            ' Shows the creation error between pipe characters and stops before oCleConf is
            ' assigned.
            oApp.MsgBoxErr(oApp.Tr(Me, 128050437330625000, "ERRORE in fase di creazione Entity:" _
                        & ControlChars.CrLf & "|" & sErr & "|"))
            Return False
        End If

        oCleConf = oDynEnt
        ' The handler is attached before the entity's Init, so events raised during that
        ' initialisation already reach GestisciEventiEntity.
        AddHandler oCleConf.RemoteEvent, AddressOf GestisciEventiEntity
        ' Initialises the entity on the MOVHHCONF table with the form's script and the menu's
        ' communication object.
        If Not oCleConf.Init(oApp, NTSScript, _
                                    oMenu.oCleComm, _
                                    "MOVHHCONF", False, "", "") Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Builds every glyph path from oApp.ChildImageDir, so oApp must already be set by Init.
    ''' </summary>
    Public Overridable Sub LoadImage()
        'LoadImage: Assegna l'icona ad ogni toolbutton presente sulla toolbar
        'Entry: --
        'Exit : --
        'Effetti Collaterali: --
        tlbNuovo.GlyphPath = oApp.ChildImageDir & "\new.png"
        tlbApri.GlyphPath = oApp.ChildImageDir & "\open.png"
        tlbCancella.GlyphPath = oApp.ChildImageDir & "\delete.png"
        tlbSalva.GlyphPath = oApp.ChildImageDir & "\save.png"
        tlbRipristina.GlyphPath = oApp.ChildImageDir & "\restore.png"
        tlbZoom.GlyphPath = oApp.ChildImageDir & "\zoom.png"
        tlbStampa.GlyphPath = oApp.ChildImageDir & "\print.png"
        tlbStampaVideo.GlyphPath = oApp.ChildImageDir & "\prnscreen.png"
        tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.png"
        tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.png"
        tlbLetturaGrado.GlyphPath = oApp.ChildImageDir & "\elabora.png"
    End Sub

    Public Overridable Sub Bindcontrols()

        Try
            ' Clears old bindings before adding new ones, so calling this again does not bind
            ' controls twice to dcSeco.
            NTSFormClearDataBinding(Me)
            NTSFormAddDataBinding(dcSeco, Me)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Returns False when the caller must stop, and True when it may go on. With bAllowCancel a No
    ''' answer continues without writing, and Cancel stops. Without it there is no Cancel and a No
    ''' answer stops. When nothing changed, it only saves the grid layout and returns to browse
    ''' state.
    ''' </summary>
    Public Overridable Function Salva(ByVal nStampa As Integer, ByVal bAllowCancel As Boolean) As Boolean
        Dim ret As DialogResult
        Dim sAction As String = "U"
        Try
            ValidaLastControl() 'PER ACQUISIRE CONTROLLO FOCUSATO 
            ' New records are tracked as action "N" and others as "U", although sAction is not
            ' read later here.
            If oCleConf.bNew Then sAction = "N"
            If oCleConf.RecordIsChanged Then
                ' Validation by the base-class rules comes first; a failed check stops before any
                ' prompt.
                If Not GctlControllaOutNotEqual() Then Return False
                ' RICHIESTA CONFERMA DATI
                If bAllowCancel Then
                    ret = oApp.MsgBoxInfoYesNoCancel_DefYes(oApp.Tr(Me, 128776118412861000, "Salvo il conferimento?"))
                    Select Case ret
                        Case DialogResult.Cancel
                            Return False
                        Case DialogResult.No
                            Return True
                    End Select
                Else
                    ret = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 128776118412861001, "Salvo il conferimento?"))
                    If ret = DialogResult.No Then Return False
                End If
                ' *****************************************************************************************
                ' Gli OK vengono gestiti dagli eventi sulle form
                ' *****************************************************************************************
                If ret = DialogResult.Yes Then
                    Cursor = Cursors.WaitCursor
                    ' *****************************************************************************************
                    ' Scrittura effettiva dei dati
                    ' *****************************************************************************************
                    oCleConf.dsShared.Tables("MOVHHCONF").AcceptChanges()
                End If
            Else
                GctlSaveConfigGrid()
                SetStato(0, False)
            End If
            Return True
        Catch ex As Exception
            GestErr(ex, Me)
        Finally
            ' The cursor is restored in Finally, so the wait cursor set on Yes never stays after a
            ' return or an error.
            Cursor = Cursors.Default
        End Try
        Return True
    End Function

    ''' <summary>
    ''' State 0 is browse and state 1 is edit. Browse also reloads the year and resets the grade
    ''' readings. Any other value only resets the dock cursors. bRicaricaGctlInStato1 is not used in
    ''' the body.
    ''' </summary>
    Public Overridable Sub SetStato(ByVal nStato As Integer, ByVal bRicaricaGctlInStato1 As Boolean)
        Const STATO_BROWSE As Integer = 0
        Const STATO_EDIT As Integer = 1
        Try
            ' Setta lo Stato del Form e abilita/disabilita i tool
            Select Case nStato
                Case STATO_BROWSE
                    Dim dt As New DataTable
                    ' Reads the company's TABANAZ record into dt. Row 0 must exist, because
                    ' tb_escomp is read from it directly; a missing row ends in the Catch.
                    oMenu.ValCodiceDb(DittaCorrente, DittaCorrente, "TABANAZ", "S", , dt)
                    nAnno = NTSCInt(dt.Rows(0).Item("tb_escomp"))
                    tlbSalva.Enabled = False
                    tlbCancella.Enabled = False
                    tlbRipristina.Enabled = False
                    tlbStampa.Enabled = False
                    tlbStampaVideo.Enabled = False
                    ' Grade reading stays enabled in browse state. That is the state the form
                    ' returns to after each save or cancel.
                    tlbLetturaGrado.Enabled = True
                    GctlSetVisEnab(tlbNuovo, False)
                    GctlSetVisEnab(tlbApri, False)
                    'disabilitazione della visible and enabled che avevia messo su classbase
                    oCleConf.bNew = False
                    ' Creates ListaGradi on first use and clears it on every return to browse, so
                    ' each averaging starts from an empty list. tlbLetturaGrado depends on this
                    ' having run at least once.
                    If ListaGradi Is Nothing Then
                        ListaGradi = New List(Of Decimal)
                    End If
                    ListaGradi.Clear()
                Case STATO_EDIT
                    GctlSetVisEnab(tlbSalva, False)
                    GctlSetVisEnab(tlbCancella, False)
                    GctlSetVisEnab(tlbRipristina, False)
                    GctlSetVisEnab(tlbStampa, False)
                    GctlSetVisEnab(tlbStampaVideo, False)
                    tlbNuovo.Enabled = False
                    tlbApri.Enabled = False
            End Select
        Catch ex As Exception
            GestErr(ex, Me)
        Finally
            barDockControlTop.Cursor = Cursors.Default
            barDockControlBottom.Cursor = Cursors.Default
            barDockControlLeft.Cursor = Cursors.Default
            barDockControlRight.Cursor = Cursors.Default
        End Try
    End Sub


    ' ------------------------------------------------------------------------------------------------
    ' Gestione degli eventi di Entita'
    ' ------------------------------------------------------------------------------------------------
    Public Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)

        ' Parts of e.TipoEvento separated by "|", for example "AGGGRADO:12.5" as a single part, or
        ' several commands in one event.
        Dim strvettevento() As String

        Dim nCont As Integer = 0
        ' Each "|"-separated part is matched on its first 9 characters, and the grade is parsed
        ' from character 10 onward. This first pass runs before the IsMyThrowRemoteEvent check, so
        ' it is not filtered by it.
        If e.TipoEvento.Trim.Length >= 10 Then
            strvettevento = e.TipoEvento.Split("|")
            For nCont = 0 To strvettevento.Length - 1
                Select Case Strings.Left(strvettevento(nCont), 9)
                    Case "AGGGRADO:"
                        edGrado.Text = NTSCDec(strvettevento(nCont).Substring(9)).ToString
                End Select
            Next
        End If


        ' Everything past this point runs only when IsMyThrowRemoteEvent returns True, with the
        ' base handler called before the local parsing.
        If Not IsMyThrowRemoteEvent() Then Exit Sub

        Call MyBase.GestisciEventiEntity(sender, e)
        Try
            If e.TipoEvento.Trim.Length >= 10 Then
                strvettevento = e.TipoEvento.Split("|")
                For nCont = 0 To strvettevento.Length - 1

                    ' The second pass matches on the first 10 characters of each part.
                    ' "AGGRIGLIA:" is accepted and takes no action.
                    Select Case Strings.Left(strvettevento(nCont), 10)

                        Case "AGGRIGLIA:"
                        Case "AGGGRADO:"
                            edGrado.Text = NTSCDec(strvettevento(nCont).Substring(11)).ToString
                    End Select
                Next nCont
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation first. No returns False with nothing changed, and Yes delegates to
    ''' Ripristina with a wait cursor that Finally always resets.
    ''' </summary>
    Public Overridable Function RipristinaConferimento() As Boolean
        Dim bRet As Boolean = True
        Try
            Select Case oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 127791958928851250, "Ripristinare le modifiche apportate al conferimento?"))
                Case DialogResult.No
                    bRet = False
                Case DialogResult.Yes
                    Cursor = Cursors.WaitCursor
                    bRet = Ripristina()
            End Select
        Catch ex As Exception
            GestErr(ex, Me)
            bRet = False
        Finally
            Cursor = Cursors.Default
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Restores through the entity and returns to browse state only when that restore succeeded. An
    ''' exception is reported and turned into False.
    ''' </summary>
    Public Overridable Function Ripristina() As Boolean
        Dim bRet As Boolean = True
        Try
            bRet = oCleConf.RipristinaConferimento()
            If bRet Then SetStato(0, False)
        Catch ex As Exception
            GestErr(ex, Me)
            bRet = False
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Prints only when the entity's print type is "C" or "E"; any other value does nothing.
    ''' nDestin is passed straight to ReportPEInit as the destination.
    ''' </summary>
    Public Overridable Sub Stampa(ByVal nDestin As Integer)
        Try
            If oCleConf.PDB_TipoStampaDocumento = "C" OrElse oCleConf.PDB_TipoStampaDocumento = "E" Then
                Dim sReport1 As String = "BSVICONF.rpt"
                Dim sFormula As String, aReportEsterni
                Dim nPrintActiveReport As Integer
                Dim i As Integer, j As Integer, sPar1 As String
                sPar1 = "Reports1"
                ' The selection formula limits MOVHHCONF to the current company, with the code
                ' quoted by CStrSQL.
                sFormula = "{MOVHHCONF.codditt} = " + CStrSQL(DittaCorrente)
                aReportEsterni = oMenu.ReportPEInit(DittaCorrente, Me, "BS15RIGU", sPar1, "", 0, nDestin, sReport1, False, "Stampa conferimento")
                ' Nothing is printed when ReportPEInit returns no report array.
                If IsNothing(aReportEsterni) Then Exit Sub
                ' aReportEsterni is two-dimensional, with one column per report from index 1. Row
                ' 0 holds the report handle, row 2 its selection formula, rows 3 to 12 the formula
                ' names, and rows 13 to 22 their values (j + 10).
                For i = 1 To UBound(aReportEsterni, 2)
                    nPrintActiveReport = oMenu.PESetSelectionFormula(NTSCInt(aReportEsterni.GetValue(0, i)), CrpeResolveFormula(Me, CStr(aReportEsterni.GetValue(2, i)), sFormula))
                    For j = 3 To 12
                        If Trim(CStr(aReportEsterni.GetValue(j, i))) <> "" Then
                            nPrintActiveReport = oMenu.PESetFormula(NTSCInt(aReportEsterni.GetValue(0, i)), CStr(aReportEsterni.GetValue(j, i)), CrpeResolveFormula(Me, CStr(aReportEsterni.GetValue(j + 10, i)), ""))
                        End If
                    Next
                    ' Calcolo del riepilogo conferimenti per la stampa

                    Dim conferito As Decimal = 0
                    Dim disponibile As Decimal = 0


                    ' The entity fills both totals by reference. They are then sent to each report
                    ' as quoted strings with two decimals in the current culture's format, for
                    ' example 1234.5 as '1,234.50' in an English culture.
                    Call oCleConf.RiepilogoSocioStampa(conferito, disponibile)
                    nPrintActiveReport = oMenu.PESetFormula(NTSCInt(aReportEsterni.GetValue(0, i)), "TOTCONFERITO", "'" & conferito.ToString("N2") & "'")
                    nPrintActiveReport = oMenu.PESetFormula(NTSCInt(aReportEsterni.GetValue(0, i)), "TOTDISPONIBILE", "'" & disponibile.ToString("N2") & "'")


                    ' Runs the report only after its selection formula, named formulas and totals
                    ' are all set.
                    nPrintActiveReport = oMenu.ReportPEVai(NTSCInt(aReportEsterni.GetValue(0, i)))
                Next
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' The filter covers the year nAnno, numbers 0 to 999999999, dates from 01/01/1900 to
    ''' 31/12/2099, and the selected centre as both lower and upper bound, so only that one centre's
    ''' rows are loaded.
    ''' </summary>
    Sub ElencoConferimenti()
        'Entry: Creazione dataset contenente tutti i conferimenti ancora disponibili
        'Exit : --
        'Effetti Collaterali : --
        ' *****************************************************************************************
        Try
            Cursor = Cursors.WaitCursor
            dsSeco = oCleConf.ZoomSeconf(nAnno, 0, 999999999, "01/01/1900", "31/12/2099", NTSCInt(cbcu_centro.SelectedValue), NTSCInt(cbcu_centro.SelectedValue), "", DittaCorrente)
            ' Rebinds dcSeco and then the grid to the new table, replacing whatever dsSeco held
            ' before.
            dcSeco.DataSource = dsSeco.Tables("SECONF")
            ' AcceptChanges makes the loaded rows the unchanged baseline.
            dsSeco.AcceptChanges()
            grSeconf.DataSource = dcSeco
            If grvSeconf.RowCount > 0 Then
                grvSeconf.Focus()
            End If
            ' The cursor is reset only on success; on an exception the Catch reports the error and
            ' leaves the cursor as set above.
            Cursor = Cursors.Default
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ' ------------------------------------------------------------------------------------------------
    ' Gestione degli Eventi dei Controlli
    ' ------------------------------------------------------------------------------------------------
    Public Overridable Sub FRM15RIGU_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The order matters: InitControls sets the centre, SetStato(0) sets nAnno and
            ' ListaGradi, and only then does ElencoConferimenti query the data.
            InitControls()

            ' CARICA PARAMETRI PER VEDERE SE FATTURARE O RILASCIARE DDT
            oCleConf.LeggiRegistro()
            ' The timer started here is stopped in FormClosed.
            oCleConf.AttivaTimer()
            SetStato(0, False)
            ElencoConferimenti()
            GctlSetRoules()
            GctlApplicaDefaultValue()

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub FRM15RIGU_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Closing uses the cancellable prompt, so choosing Cancel keeps the form open, while
            ' No closes it without writing.
            If Not Salva(0, True) Then e.Cancel = True
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub FRM15RIGU_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            dcSeco.Dispose()
            If Not dsSeco Is Nothing Then
                dsSeco.Dispose()
            End If
            ' Stops the entity timer started in Load. The empty Catch means errors here do not
            ' interrupt closing.
            oCleConf.DisattivaTimer()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Delegates autocompletion to the base form and reports any exception as a False result.
    ''' </summary>
    Public Overrides Function NTSGetDataAutocompletamento(ByVal strTabName As String, ByVal strDescr As String, ByVal IsCrmUser As Boolean _
                                    , ByRef dsOut As DataSet) As Boolean
        Dim bRet As Boolean = True
        Try

            bRet = MyBase.NTSGetDataAutocompletamento(strTabName, strDescr, IsCrmUser, dsOut)

        Catch ex As Exception
            GestErr(ex, Me)
            bRet = False
        End Try

        Return bRet
    End Function


    'inserite queste istruzioni nella creazione del codice da frames
    Public Overridable Sub tlbApri_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApri.ItemClick
        ' Runs a non-cancellable save first; a No answer or a failed validation leaves the form in
        ' its current state.
        Try
            'PER ACQUISIRE CONTROLLO FOCUSATO
            If Not Salva(-1, False) Then Exit Sub
            ValidaLastControl()
            SetStato(1, False)
            ' Clears the entity's change flag after entering edit state, so switching states alone
            ' does not count as a change.
            oCleConf.bHasChanges = False
        Catch ex As Exception
            GestErr(ex, Me)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation; on Yes only the wait cursor is set, which Finally then resets.
    ''' </summary>
    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick

        Try
            Select Case oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 127791222115361456, "Cancellare il conferimento?"))
                Case DialogResult.No
                    Exit Sub
                Case DialogResult.Yes


                    Cursor = Cursors.WaitCursor
            End Select

        Catch ex As Exception
            GestErr(ex, Me)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Saves, restores the entity, rebinds the controls to dcSeco and applies the default values,
    ''' then enters edit state. Delete is disabled after SetStato(1) so a new record cannot be
    ''' deleted.
    ''' </summary>
    Public Overridable Sub tlb_Nuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        Try
            If Not Salva(-1, False) Then Exit Sub
            Call Ripristina()
            'PER ACQUISIRE CONTROLLO FOCUSATO
            ValidaLastControl()
            Bindcontrols()
            GctlApplicaDefaultValue(False)
            SetStato(1, False)
            tlbCancella.Enabled = False
        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    Public Overridable Sub tlb_Aggiorna_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Try
            Salva(-1, False)

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            Call RipristinaConferimento()
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Try
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Sends an F1 keystroke, so help is handled by whatever F1 handling the focused form has.
        SendKeys.SendWait("{F1}")
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Me.Close()
    End Sub

    Public Overridable Sub tlbStampa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        Dim bNew As Boolean = False
        Try
            bNew = oCleConf.bNew
            ' Saves first only while Save is enabled; if that save returns False, nothing is
            ' printed.
            If tlbSalva.Enabled Then If Not Salva(-1, False) Then Exit Sub
            ' Destination 1 here and 0 in tlbStampaVideo are the only difference between the two
            ' print buttons.
            Call Stampa(1)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
        Dim bNew As Boolean = False
        Try
            bNew = oCleConf.bNew
            If tlbSalva.Enabled Then If Not Salva(-1, False) Then Exit Sub
            Call Stampa(0)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub
#Region "LETTURA GRADO UVA 30/05/2023"

    ''' <summary>
    ''' Grade readings collected since the last return to browse state. SetStato(0) creates and
    ''' clears it.
    ''' </summary>
    Public ListaGradi As List(Of Decimal)
    ''' <summary>
    ''' LETTURA GRADO UVA E AGGIORNAMENTO GRIGLIA
    ''' </summary>
    Private Sub tlbLetturaGrado_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLetturaGrado.ItemClick
        'RICHIAMO FUNZIONALITA' su Modulo per acquisire GradoUva e poi su sql devo salvare
        Try
            ' Takes the value shown in edGrado, set by the last "AGGGRADO:" event, as a new
            ' reading and averages the whole list. For example, readings of 12.0 and then 13.0
            ' give an average of 12.5.
            Dim ultimoGrado As Decimal = NTSCDec(edGrado.Text)
            ListaGradi.Add(ultimoGrado)
            Dim mediagrado As Decimal = ListaGradi.Average
            Dim continua As Boolean = True
            ' Every answer sets continua to False, so the prompt appears once per click. Further
            ' readings come from pressing the button again.
            While continua = True
                Dim testoMessaggio As String = String.Format("Lettura grado uva per conferimento {0} del {1}", NTSCInt(grvSeconf.GetFocusedRowCellValue(cu_numreg)), NTSCDate(grvSeconf.GetFocusedRowCellValue(cu_datareg)).ToShortDateString)
                testoMessaggio &= String.Format("{0}Ultimo grado letto: {1}", vbCrLf, ultimoGrado)
                testoMessaggio &= String.Format("{0}Media grado letto: {1}", vbCrLf, mediagrado)
                testoMessaggio &= String.Format("{0}Salvare la media sul conferimento (SI), continuare a leggere un altro grado (NO) o interrompere la lettura (ANNULLA).", vbCrLf)
                Dim riposta As MsgBoxResult = oApp.MsgBoxInfoYesNoCancel_DefNo(testoMessaggio)

                Select Case riposta
                    Case MsgBoxResult.Yes
                        continua = False
                        ' Yes writes the average to the focused row's registration number and
                        ' date. SalvaGradoConferimento then returns to browse state, which empties
                        ' ListaGradi.
                        SalvaGradoConferimento(NTSCInt(grvSeconf.GetFocusedRowCellValue(cu_numreg)), NTSCDate(grvSeconf.GetFocusedRowCellValue(cu_datareg)), mediagrado)
                    Case MsgBoxResult.No
                        ' No keeps ListaGradi, so the next click adds one more reading to the same
                        ' average.
                        continua = False
                    Case MsgBoxResult.Cancel
                        continua = False
                        ' Cancel reloads the grid and returns to browse state, which discards the
                        ' collected readings without saving.
                        ElencoConferimenti()
                        SetStato(0, False)
                End Select
            End While
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Saves for the centre selected in cbcu_centro, then reloads the grid and resets the state and
    ''' the reading list, so the saved grade shows in the refreshed rows.
    ''' </summary>
    Public Overridable Sub SalvaGradoConferimento(ByVal Numreg As Integer, Datreg As DateTime, ByVal mediaGrado As Decimal)
        Try
            oCleConf.SalvaConferimento(NTSCInt(cbcu_centro.SelectedValue), Numreg, Datreg, mediaGrado)
            ElencoConferimenti()
            SetStato(0, False)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub
#End Region

    Private Sub edcu_conto_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Flips the sign of the entered account code. Values from 1 to 9999 become negative, for
    ''' example 250 becomes -250, and values below -10000 become positive, for example -12000
    ''' becomes 12000. Other values pass unchanged.
    ''' </summary>
    Private Sub edcu_conto_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs)
        If NTSCInt(e.NewValue) > 0 AndAlso NTSCInt(e.NewValue) < 10000 Then
            e.NewValue = -(NTSCInt(e.NewValue))
        End If
        If NTSCInt(e.NewValue) < 0 AndAlso NTSCInt(e.NewValue) < -10000 Then
            e.NewValue = -(NTSCInt(e.NewValue))
        End If
    End Sub

    Private Sub edcu_netto_Enter(sender As Object, e As EventArgs)

    End Sub

    Private Sub cbcu_centro_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbcu_centro.SelectedIndexChanged
        'MODIFICA AL CENTRO RACCOLTA 10/02/2020
        oCleConf.CentroRaccolta = NTSCShort(cbcu_centro.SelectedValue)
        ElencoConferimenti()
    End Sub

    Private Sub edcu_numreg_KeyDown(sender As Object, e As KeyEventArgs)
        Try

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub
End Class
