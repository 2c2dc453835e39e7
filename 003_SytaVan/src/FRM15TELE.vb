' Runs a child form that builds the telematic register for a date range, warehouse and
' bill/invoice type, then prints the results through Crystal-style report jobs. Init creates the
' CLE15TELE entity and routes its remote events to GestisciEventiEntity. Load sets up controls,
' checks the activation key, reads the register settings and reserves three TTHHREGISTRI instance
' ids. Stampa copies the option checkboxes onto the entity, runs ElaboraRegistroTelematico, then
' prints the operations report and, optionally, a stock summary, each filtered on one of those
' instance ids. The toolbar maintenance commands call the entity only after a Yes confirmation
' that defaults to No.
Imports BenerDataAccessLayer.CLD__INTF
Imports System.Reflection
Imports System.IO
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls

Imports System.Runtime.InteropServices

Partial Public Class FRM15TELE
    Inherits FRM__CHIL

    ''' <summary>
    ''' Read-only through Moduli; nothing in this form writes to it after declaration.
    ''' </summary>
    Private Moduli_P As Integer = 1073741823
    Private ModuliExt_P As Integer = 1024
    Private ModuliSup_P As Integer = 0		'Moduli Busines Supplementari (Default zero)
    Private ModuliSupExt_P As Integer = 0	'Moduli Busines Supplementari Esterni (Default zero)
    Private ModuliPtn_P As Integer = 0		'Moduli Partner Supplementari (Default zero)
    Private ModuliPtnExt_P As Integer = 0	'Moduli Partner Supplementari Esterni (Default zero)
    ''' <summary>
    ''' Each of the six Moduli properties returns its backing field unchanged, so the values are
    ''' fixed for the life of the form.
    ''' </summary>
    Public Overloads ReadOnly Property Moduli() As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Public Overloads ReadOnly Property ModuliExt() As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    Public Overloads ReadOnly Property ModuliSup() As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Public Overloads ReadOnly Property ModuliSupExt() As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Public Overloads ReadOnly Property ModuliPtn() As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Public Overloads ReadOnly Property ModuliPtnExt() As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property
    ''' <summary>
    ''' Returns False when the entity DLL cannot be created or its Init fails, so the caller must
    ''' not show the form in that case.
    ''' </summary>
    Public Overloads Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        ' -------------------------------------------------------------
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        ' An empty Ditta argument falls back to the application's current company, so
        ' DittaCorrente is always set before the report filters use it.
        If Ditta <> "" Then
            Me.DittaCorrente = Ditta
        Else
            Me.DittaCorrente = oApp.Ditta
        End If
        Me.GctlTipoDoc = ""
        InitializeComponent()
        ' Set after InitializeComponent so the form cannot be shrunk below its designed size.
        MinimumSize = Size
        ' PER INDIRIZZARE EVENTI DA ENTITIES  -- Inizio
        Dim sErr As String = "", oObj As Object = Nothing
        ' Creates the entity dynamically from the BN15TELE/BE15TELE pair; sErr receives the reason
        ' shown in the error box on failure.
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15TELE", "BE15TELE", oObj, sErr, False, "", "") Then
            oApp.MsgBoxErr(oApp.Tr(Me, 128589409211093750, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & sErr & "|"))
            Return False
        End If
        oCleTele = CType(oObj, CLE15TELE)
        ' The handler is attached before oCleTele.Init so that status events raised during entity
        ' initialisation already reach the form.
        AddHandler oCleTele.RemoteEvent, AddressOf GestisciEventiEntity
        If Not oCleTele.Init(oApp, NTSScript, oMenu.oCleComm, "TABANAZ", False, "", "") Then
            Return False
        End If
        ' PER INDIRIZZARE EVENTI DA ENTITIES  -- Fine
        Return True
        ' -------------------------------------------------------------
    End Function

    ''' <summary>
    ''' Must run after Init, since it uses oMenu and oApp; the BeginEndInit calls bracket all
    ''' control configuration.
    ''' </summary>
    Public Overridable Sub InitControls()

        InitControlsBeginEndInit(Me, False)

        Try
            ' Glyph failures are swallowed so that a missing image file does not stop the
            ' remaining controls from being configured.
            Try
                tlbStampa.GlyphPath = oApp.ChildImageDir & "\print.png"
                tlbStampaVideo.GlyphPath = oApp.ChildImageDir & "\prnscreen.png"
                tlbElabora.GlyphPath = oApp.ChildImageDir & "\elabora.png"
                tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\options.png"
                tlbElabora.Visible = True
                tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.png"
                tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.png"
            Catch ex As Exception
            End Try

            ' Each checkbox gets "S" and "N" as its two stored values.
            ckDefinitiva.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943641169L, "Definitiva"), "S", "N")
            ckOmettiNominativi.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943641170L, "Ometti nominativi"), "S", "N")
            ckRiepilogoGiacenze.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943641171L, "Riepilogo giacenze"), "S", "N")
            ckOperazioniAnonime.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943641172L, "Operazioni anonime"), "S", "N")
            ckConfezionatoSenzaCertificato.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943642272L, "Non trasmette il certificato per i vini confezionati"), "S", "N")

            edDatini.NTSSetParam(oMenu, oApp.Tr(Me, 128644905942858714L, "Dalla data"), False)
            edDatfin.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943171696L, "alla data"), False)

            opTipoStampa0.NTSSetParam(oMenu, oApp.Tr(Me, 128595426229375000L, "Ridotto"), "S")
            opTipoStampa1.NTSSetParam(oMenu, oApp.Tr(Me, 128595426229218750L, "Completo"), "S")
            opTipoStampa2.NTSSetParam(oMenu, oApp.Tr(Me, 128595426229375070L, "Campagna"), "S")

            ' Warehouse code defaults to "0" with 0 and 9999 as its limits; it is marked required
            ' and gets the ZOOMTABMAGA lookup.
            edTb_codmaga.NTSSetParam(oMenu, "Codice magazzino", "0", 4, 0, 9999)
            edEt_tipobf.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129055175078056831, "Tipo bolla/fattura"), 283)
            edTb_codmaga.NTSSetParamZoom("ZOOMTABMAGA")
            edTb_codmaga.NTSSetRichiesto()

            ' Runs last so a customising script sees controls already configured.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

        InitControlsBeginEndInit(Me, True)

    End Sub

    ''' <summary>
    ''' Clears any previous bindings first, so calling it again does not stack duplicate bindings on
    ''' dcNufo.
    ''' </summary>
    Public Overridable Sub Bindcontrols()
        Try
            NTSFormClearDataBinding(Me)
            NTSFormAddDataBinding(dcNufo, Me)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Data set and binding source used by Bindcontrols.
    ''' </summary>
    Public dsNufo As System.Data.DataSet
    Public dcNufo As New BindingSource
    ''' <summary>
    ''' Entity created in Init; all processing, validation and register reads go through it.
    ''' </summary>
    Public oCleTele As CLE15TELE
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Filled by ElaboraRegistroTelematico in Stampa and then copied into lboxOperazioni; cleared
    ''' before each run.
    ''' </summary>
    Public Operazioni As New List(Of String)

    Private Sub FRM15TELE_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' Inizializza i controlli della form
            InitControls()

            ' Both dates default to today, so a run without edits covers one day.
            edDatini.Text = Today().ToShortDateString()
            edDatfin.Text = Today().ToShortDateString()
            edEt_tipobf.Text = "0"
            edTb_codmaga.Text = "0"
            ' Called directly so the warehouse description label is filled for the default code
            ' "0"; sender and e are unused there.
            edEt_codmaga_Validated(Nothing, Nothing)

            ckDefinitiva.Checked = False
            ckOmettiNominativi.Checked = False
            ckRiepilogoGiacenze.Checked = False
            opTipoStampa0.Checked = True
            ' The print-type options stay disabled until the stock summary box is checked; Ridotto
            ' is preselected.
            pnTipoStampa.Enabled = False
            opTipoStampa0.Enabled = False
            opTipoStampa1.Enabled = False
            opTipoStampa2.Enabled = False
            ckOperazioniAnonime.Checked = False
            ckConfezionatoSenzaCertificato.Checked = False

            ' Controllo chiave
            If Not ControlloChiaveAttivazione() Then Close()

            ' Leggere telematico
            oCleTele.LeggiRegistro("TELEMATICO")

            ' Applies the rule-based visibility/enablement of controls after the defaults above
            ' have been set.
            GctlSetRoules()

            ' EvidenziaDoc10Righe
            tlbEvidenziaDoc10Righe.Checked = CBool(oMenu.GetSettingBus("BS15TELE", "RECENT", ".", "EvidenziaDoc10Righe", "0", " ", "0"))
            tlbEvidenziaDoc10Righe_ItemClick(Me, Nothing)

            ' Versione
            Dim iProductPrivatePart As Integer = FileVersionInfo.GetVersionInfo(Me.[GetType]().Module.FullyQualifiedName).ProductPrivatePart
            Dim sProductPrivatePart As String = iProductPrivatePart.ToString()
            Me.Text += String.Format(" (Versione: {0})", sProductPrivatePart)

            ' Three separate instance ids of the same table: the first filters the operations
            ' report, the second the standard and reduced stock summaries, the third the campaign
            ' summary.
            oCleTele.instidTTHHREGISTRI = oMenu.GetTblInstId("TTHHREGISTRI", False)
            oCleTele.instidTTHHREGISTRI2 = oMenu.GetTblInstId("TTHHREGISTRI", False)
            oCleTele.instidTTHHREGISTRI3 = oMenu.GetTblInstId("TTHHREGISTRI", False)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Persists the toggle as "-1" or "0" so Load can restore it with CBool next time.
    ''' </summary>
    Public Overridable Sub FRM15TELE_FormClosing(sender As [Object], e As FormClosingEventArgs) Handles Me.FormClosing
        oMenu.SaveSettingBus("BS15TELE", "RECENT", ".", "EvidenziaDoc10Righe", IIf(tlbEvidenziaDoc10Righe.Checked, "-1", "0").ToString(), " ", True, True, False)
    End Sub

    ''' <summary>
    ''' Releases the three instance ids taken in Load; errors are ignored so closing never fails
    ''' here.
    ''' </summary>
    Public Overridable Sub FRMHHTELE_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            oMenu.ResetTblInstId("TTHHREGISTRI", False, oCleTele.instidTTHHREGISTRI)
            oMenu.ResetTblInstId("TTHHREGISTRI", False, oCleTele.instidTTHHREGISTRI2)
            oMenu.ResetTblInstId("TTHHREGISTRI", False, oCleTele.instidTTHHREGISTRI3)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sends an F1 keystroke so the standard help handling for the focused form is triggered.
    ''' </summary>
    Public Overridable Sub tlbGuida_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tlbGuida.ItemClick
        SendKeys.SendWait("{F1}")
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            Me.Close()

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Destination 1 is passed for printing; the video and Elabora buttons both pass 0.
    ''' </summary>
    Public Overridable Sub tlbStampa_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tlbStampa.ItemClick
        Try
            Stampa(1)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbStampaVideo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
        Try
            Stampa(0)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbElabora_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tlbElabora.ItemClick
        Try
            Stampa(0)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Makes operations already sent to the portal available again for the selected warehouse, type
    ''' and date range, only after a Yes answer.
    ''' </summary>
    Public Overridable Sub tlbSbloccaMovimenti_ItemClick(sender As Object, e As EventArgs) Handles tlbSbloccaMovimenti.ItemClick
        Try
            Dim result = oApp.MsgBoxInfoYesNo_DefNo("Attenzione: la procedura rende nuovamente disponibili le operazioni trasmesse al portale telematico per il periodo e gli altri filtri selezionati. Sei sicuro di voler proseguire?")
            If result = DialogResult.Yes Then
                oCleTele.SbloccaMovimenti(NTSCInt(edTb_codmaga.Text), NTSCInt(edEt_tipobf.Text), edDatini.Text, edDatfin.Text)
                oApp.MsgBoxInfo("Elaborazione terminata")
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Check-only run: the final False asks ControllaArticoli not to change articles; if the entity
    ''' reports errors its log opens in Notepad instead of the success message.
    ''' </summary>
    Public Overridable Sub tlbControllaArticoli_ItemClick(sender As Object, e As EventArgs) Handles tlbControllaArticoli.ItemClick
        Try
            Dim result = oApp.MsgBoxInfoYesNo_DefNo("Controlla che gli articoli movimentati nel periodo abbiano la categoria telematica.")
            If result = DialogResult.Yes Then
                oCleTele.ControllaArticoli(NTSCInt(edTb_codmaga.Text), NTSCInt(edEt_tipobf.Text), edDatini.Text, edDatfin.Text, False)
                If oCleTele.LogError Then
                    NTSProcessStart("notepad", oCleTele.LogFileName)
                Else
                    oApp.MsgBoxInfo("Controllo terminato tutti gli articoli sono corretti.")
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the toolbar check state into the entity; also called from Load to apply the restored
    ''' setting.
    ''' </summary>
    Public Overridable Sub tlbEvidenziaDoc10Righe_ItemClick(sender As Object, e As EventArgs) Handles tlbEvidenziaDoc10Righe.ItemClick
        Try
            oCleTele.EvidenziaDoc10Righe = tlbEvidenziaDoc10Righe.Checked
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Same call as the check command but with True as the last argument, which the confirmation
    ''' text describes as excluding articles without a telematic category.
    ''' </summary>
    Public Overridable Sub tlbMarcaArticoli_ItemClick(sender As Object, e As EventArgs) Handles tlbMarcaArticoli.ItemClick
        Try
            Dim result = oApp.MsgBoxInfoYesNo_DefNo("Attenzione: la procedura esclude tutti gli articoli che non hanno categoria telematica del periodo indicato. Sei sicuro di voler proseguire?")
            If result = DialogResult.Yes Then
                oCleTele.ControllaArticoli(NTSCInt(edTb_codmaga.Text), NTSCInt(edEt_tipobf.Text), edDatini.Text, edDatfin.Text, True)
                If oCleTele.LogError Then
                    NTSProcessStart("notepad", oCleTele.LogFileName)
                Else
                    oApp.MsgBoxInfo("Procedura terminata.")
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Not filtered by the form fields: it takes no warehouse, type or dates.
    ''' </summary>
    Public Overridable Sub tlbToglieChiaveTelematica_ItemClick(sender As Object, e As EventArgs) Handles tlbToglieChiaveTelematica.ItemClick
        Try
            Dim result = oApp.MsgBoxInfoYesNo_DefNo($"Attenzione: la procedura aggiorna tutti gli articoli eliminando la chiave telematica.{vbCrLf}Da utilizzare solo se strettamente necessario.{vbCrLf}Sei sicuro di voler proseguire?")
            If result = DialogResult.Yes Then
                oCleTele.ToglieChiaveTelematica()
                oApp.MsgBoxInfo("Procedura terminata.")
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True in demo mode or when the decoded key matches this installation; in every other
    ''' case, including exceptions, the Finally block shows the activation error before returning
    ''' False.
    ''' </summary>
    Private Function ControlloChiaveAttivazione() As Boolean
        Dim bCtrl As Boolean = False
        Dim ds As New DataSet
        Dim numUtilizzatori As String = ""

        Dim versione As String = ""
        Dim release As String = ""
        Dim matricola As String = ""
        Dim partitaiva As String = ""
        Dim matricola15gradi As String = ""
        Dim chiaveattivazione As String = ""
        Dim datiDecodificati As String = ""
        Dim retValues As String()
        Try

            If oApp.ActKey.Demo = "S" Then
                bCtrl = True

            Else

                ' Reads the key properties for the current profile and machine into ds; if this
                ' returns False the check fails.
                If oCleTele.oCldTele.GetActkey(oApp.Profilo, My.Computer.Name, ds) Then
                    numUtilizzatori = oApp.ActKey.Utenti.ToString
                    versione = oApp.BUSNET_VERSION.ToString
                    ' Only the first space-separated word of the service release is compared,
                    ' upper-cased, e.g. "a2 build" becomes "A2".
                    release = oApp.BUSNET_SERVICERELEASE.Split(" "c)(0).ToUpper
                    ' Property names are matched case-insensitively; if a name appears in several
                    ' rows, the last row wins.
                    For Each riga As DataRow In ds.Tables("ACTKEY").Rows
                        If NTSCStr(riga("re_nomprop")).ToLower = "matricola" Then
                            matricola = NTSCStr(riga("re_valprop"))
                        End If
                        If NTSCStr(riga("re_nomprop")).ToLower = "partitaiva" Then
                            partitaiva = NTSCStr(riga("re_valprop"))
                        End If
                    Next
                    For Each riga As DataRow In ds.Tables("ACTKEY15").Rows
                        If NTSCStr(riga("re_nomprop")).ToLower = "matricola15gradi" Then
                            matricola15gradi = NTSCStr(riga("re_valprop"))
                        End If
                        If NTSCStr(riga("re_nomprop")).ToLower = "chiaveattivazione" Then
                            chiaveattivazione = NTSCStr(riga("re_valprop"))
                        End If
                    Next

                    If Not String.IsNullOrEmpty(chiaveattivazione) Then

                        datiDecodificati = Chiave15gradi.Decodifica(chiaveattivazione)
                        retValues = datiDecodificati.Split("|"c)
                        ' The decoded key must split into exactly six "|"-separated fields; five
                        ' or seven fields fail the check.
                        If retValues.Length = 6 Then
                            ' Fields 0 to 3 and 5 must equal serial number, VAT number, user
                            ' count, version and the module serial exactly.
                            If retValues(0) = matricola AndAlso retValues(1) = partitaiva AndAlso retValues(2) = numUtilizzatori AndAlso retValues(3) = versione AndAlso retValues(5) = matricola15gradi Then
                                ' Field 4 holds the licensed release; it passes when it is equal
                                ' to, or compares greater than, the running release.
                                If retValues(4) = release OrElse retValues(4) > release Then
                                    bCtrl = True
                                End If
                            End If
                        End If

                    End If

                End If
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            If Not bCtrl Then
                oApp.MsgBoxErr("Modulo 15gradi non attivato. Richiedere la chiave di attivazione ed inserirla con il programma 'Dati generali' (menu T-1-1)")
            End If
        End Try
        Return bCtrl
    End Function
    ''' <summary>
    ''' nDestin is passed straight to ReportPEInit as the output destination for every report this
    ''' run prints.
    ''' </summary>
    Public Overridable Sub Stampa(ByVal nDestin As Integer)
        Dim r As Integer, sFilter As String
        Dim st As Integer, bStampa As Boolean = True
        Dim nomeLog As String = ""
        Dim nomeTel As String = ""
        Dim sReport As String
        Dim sRptName As String
        Dim sTest As String
        Try

            ' Commits the control that still has focus, so its typed value is used below.
            ValidaLastControl()
            lbStatus.Text = ""
            sReport = "Reports1" : sRptName = "bs15tele.RPT"
            ' Header text for the report: with warehouse "0" the warehouse number is left out and
            ' only the description label is appended.
            If edTb_codmaga.Text = "0" Then
                sTest = "Movimenti dal " + edDatini.Text + " al " + edDatfin.Text + " - " + lbXx_codmaga.Text
            Else
                sTest = "Movimenti dal " + edDatini.Text + " al " + edDatfin.Text + " - Magazzino " + edTb_codmaga.Text + " - " + lbXx_codmaga.Text
            End If

            lbStatus.Text = "Elaborazione in corso ...."
            ' Lets the status label repaint before the long elaboration starts.
            Application.DoEvents()

            ' The instance ids are reset before elaboration so each run's rows replace the
            ' previous run's under the same ids.
            oMenu.ResetTblInstId("TTHHREGISTRI", False, oCleTele.instidTTHHREGISTRI)
            oMenu.ResetTblInstId("TTHHREGISTRI", False, oCleTele.instidTTHHREGISTRI2)
            oMenu.ResetTblInstId("TTHHREGISTRI", False, oCleTele.instidTTHHREGISTRI3)

            ' The entity reads these flags during ElaboraRegistroTelematico, so they must be
            ' copied before that call.
            oCleTele.bElaborazioneDefinitva = ckDefinitiva.Checked
            oCleTele.bOmettiNominativi = ckOmettiNominativi.Checked
            oCleTele.bStampaRiepilogoGiacenze = ckRiepilogoGiacenze.Checked
            oCleTele.bOperazioniAnonime = ckOperazioniAnonime.Checked
            oCleTele.bConfezionatoSenzaCertificato = ckConfezionatoSenzaCertificato.Checked

            Operazioni.Clear()
            ' nomeLog and nomeTel start empty; after the call they are used only if they name
            ' files that exist.
            oCleTele.ElaboraRegistroTelematico(oCleTele.Percorso, NTSCInt(edTb_codmaga.Text), NTSCInt(edEt_tipobf.Text), edDatini.Text, edDatfin.Text, Operazioni, nomeLog, nomeTel)

            If oCleTele.LogError Then
                NTSProcessStart("notepad", oCleTele.LogFileName)
            End If

            lbStatus.Text = "Stampa in corso ...."


            lboxOperazioni.Items.Clear()
            For Each riga As String In Operazioni
                lboxOperazioni.Items.Add(riga)
            Next
            ' FILE SU SBC
            If IsBis() Then
                ' On this kind of client the log and telematic files are shown through
                ' IS_ShowFileOnSbc, each only when the file exists.
                If File.Exists(nomeLog) Then
                    IS_ShowFileOnSbc(nomeLog, True)
                End If
                If File.Exists(nomeTel) Then
                    IS_ShowFileOnSbc(nomeTel, True)
                End If
            End If

            If bStampa Then
                ' Prende ditta e inizializza la stampa
                sFilter = ""
                ' A Nothing result ends Stampa at once, skipping the summary report and leaving
                ' the status text unchanged.
                Dim oPar = oMenu.ReportPEInit(oApp.Ditta, Me, "BN15TELE", sReport, " ", 0, nDestin, sRptName, False, "Stampa Operazioni", False)
                If oPar Is Nothing Then Exit Sub
                ' Columns 1 to UBound of the second dimension are report jobs; row 0 holds the job
                ' handle and row 2 the formula text to resolve.
                For st = 1 To UBound(oPar, 2)
                    ' Legge il codice ditta corretto ed i nomi delle tabelle
                    sFilter = String.Format("{{tthhregistri.codditt}} = {0} AND {{tthhregistri.instid}} = {1}", ConvStrRpt(DittaCorrente), oCleTele.instidTTHHREGISTRI)
                    ' Inserisce condizione singola ditta nella relativa tabella
                    r = oMenu.PESetSelectionFormula(NTSCInt(oPar(0, st)), CrpeResolveFormula(Me, CStr(oPar(2, st)), sFilter))
                    ' Setta l'indirizzo della ditta nell'intestazione
                    r = oMenu.PESetFormula(NTSCInt(oPar(0, st)), "TESTO1", CStrSQL(sTest))
                    ' Esegue la stampa
                    r = oMenu.ReportPEVai(NTSCInt(oPar(0, st)))
                Next
            End If

            ' Report choice: Ridotto selects Reports3/BS15TELT, Campagna selects
            ' Reports4/BS15TCAM, otherwise Completo keeps Reports2/BS15TELR.
            If oCleTele.bStampaRiepilogoGiacenze Then
                sReport = "Reports2" : sRptName = "BS15TELR.RPT"
                Dim sRptTitolo As String = "Stampa Riepilogo Giacenze"
                If opTipoStampa0.Checked Then
                    sReport = "Reports3" : sRptName = "BS15TELT.RPT"
                    sRptTitolo = "Stampa Riepilogo Giacenze ridotta"
                End If
                If opTipoStampa2.Checked Then
                    sReport = "Reports4" : sRptName = "BS15TCAM.RPT"
                    sRptTitolo = "Stampa Riepilogo Campagna"
                End If
                ' Prende ditta e inizializza la stampa
                sFilter = ""
                Dim oPar = oMenu.ReportPEInit(oApp.Ditta, Me, "BN15TELE", sReport, " ", 0, nDestin, sRptName, False, sRptTitolo, False)
                If oPar Is Nothing Then Exit Sub
                For st = 1 To UBound(oPar, 2)
                    ' Legge il codice ditta corretto ed i nomi delle tabelle
                    If opTipoStampa2.Checked Then
                        sFilter = String.Format("{{tthhregistri.codditt}} = {0} AND {{tthhregistri.instid}} = {1}", ConvStrRpt(DittaCorrente), oCleTele.instidTTHHREGISTRI3)
                    Else
                        sFilter = String.Format("{{tthhregistri.codditt}} = {0} AND {{tthhregistri.instid}} = {1}", ConvStrRpt(DittaCorrente), oCleTele.instidTTHHREGISTRI2)
                    End If
                    ' Inserisce condizione singola ditta nella relativa tabella
                    r = oMenu.PESetSelectionFormula(NTSCInt(oPar(0, st)), CrpeResolveFormula(Me, CStr(oPar(2, st)), sFilter))
                    ' Setta l'indirizzo della ditta nell'intestazione
                    r = oMenu.PESetFormula(NTSCInt(oPar(0, st)), "TESTO1", CStrSQL(sTest))
                    ' Esegue la stampa
                    r = oMenu.ReportPEVai(NTSCInt(oPar(0, st)))
                Next
            End If


            ' Reached only when both report steps finish without an early Exit Sub or exception.
            lbStatus.Text = "Pronto"
            Application.DoEvents()

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    ''' <summary>
    ''' Ignores events not raised for this form; the base class handles them first.
    ''' </summary>
    Public Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
        ' -----------------------------------------------------------------
        ' PER PROVOCARE EVENTI DA ENTITIES  -- Inizio
        ' NB: chiamare la sub preposta anche quando un'entities lancia 
        '     un evento costruito su una classe diversa da NTSEventArgs
        '     (eventi attualmente non gestiti).
        ' -----------------------------------------------------------------
        If Not IsMyThrowRemoteEvent() Then Return
        MyBase.GestisciEventiEntity(sender, e)

        Try
            ' Event types shorter than ten characters cannot contain a code and are skipped.
            If e.TipoEvento.Trim.Length < 10 Then Exit Sub
            ' TipoEvento may carry several "|"-separated codes; each is matched on its first ten
            ' characters, e.g. "ELABORAMES|X" matches on its first element and shows e.Message in
            ' the status label.
            Dim aEventi() As String = e.TipoEvento.Split(CChar("|"))
            For nElem As Integer = 0 To aEventi.Length - 1
                Dim sElemCorr As String = Strings.Left(aEventi(nElem), 10)
                Select Case sElemCorr
                    Case "ELABORAMES"
                        lbStatus.Text = e.Message
                End Select
            Next
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
        ' -----------------------------------------------------------------
        ' PER PROVOCARE EVENTI DA ENTITIES  -- Fine
        ' -----------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' On a rejected type the error is shown and the field resets to "0" with an empty description.
    ''' </summary>
    Public Overridable Sub edEt_tipobf_Validated(sender As Object, e As EventArgs) Handles edEt_tipobf.Validated
        Dim sDescriz As String = ""
        Dim sMessErr As String = ""

        Try
            ' Guards against validation firing before Init has created the entity.
            If oCleTele Is Nothing Then Exit Sub

            If Not oCleTele.edTipobf_Validated(NTSCInt(edEt_tipobf.Text), sDescriz, sMessErr) Then
                oApp.MsgBoxErr(sMessErr)
                edEt_tipobf.Text = "0"
                lbXx_tipobf.Text = ""
            Else
                lbXx_tipobf.Text = sDescriz
                ' Type "0" re-enables the end date; other valid types leave its state unchanged.
                If edEt_tipobf.Text = "0" Then
                    edDatfin.Enabled = True
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as the type field: an invalid code resets to "0" and clears the description
    ''' label.
    ''' </summary>
    Public Overridable Sub edEt_codmaga_Validated(sender As Object, e As EventArgs) Handles edTb_codmaga.Validated
        Dim sDescriz As String = ""
        Dim sMessErr As String = ""

        Try
            If oCleTele Is Nothing Then Exit Sub

            If Not oCleTele.edCodmaga_Validated(NTSCInt(edTb_codmaga.Text), sDescriz, sMessErr) Then
                oApp.MsgBoxErr(sMessErr)
                edTb_codmaga.Text = "0"
                lbXx_codmaga.Text = ""
            Else
                lbXx_codmaga.Text = sDescriz
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    ''' <summary>
    ''' Checked hands the panel and options to GctlSetVisEnab; unchecked forces Ridotto and disables
    ''' them, matching the state set in Load.
    ''' </summary>
    Public Overridable Sub ckRiepilogoGiacenze_CheckedChanged(sender As Object, e As EventArgs) Handles ckRiepilogoGiacenze.CheckedChanged
        If ckRiepilogoGiacenze.Checked Then
            GctlSetVisEnab(pnTipoStampa, False)
            GctlSetVisEnab(opTipoStampa0, False)
            GctlSetVisEnab(opTipoStampa1, False)
            GctlSetVisEnab(opTipoStampa2, False)
        Else
            opTipoStampa0.Checked = True
            pnTipoStampa.Enabled = False
            opTipoStampa0.Enabled = False
            opTipoStampa1.Enabled = False
            opTipoStampa2.Enabled = False
        End If
    End Sub
End Class
