' Child form that collects a date range, an account range and an item-code range, then prints or
' previews one of four report types through the menu's report engine. Init must run before the
' form is shown: it sets oMenu and oApp, builds the designer controls and creates the CLE15RVUO
' entity. Load then fills in open-ended defaults and reserves an instance id in oCleRvuo.lIITT.
' The summary and register reports use that id to tag the rows the entity writes into the
' TTHHSTVUO and TTHHSTVUOR work tables, and FormClosed releases it. The Validating handlers ask
' the entity to check account and item codes and show the returned description next to each field,
' and Stampa builds report selection formulas from those same fields.
Partial Public Class FRM15RVUO
    Inherits FRM__CHIL

    ''' <summary>
    ''' The values are set only by these initializers, and the read-only properties below return
    ''' them unchanged; nothing else in this class writes them.
    ''' </summary>
    Private Moduli_P As Integer = 512
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    Public oCleRvuo As CLE15RVUO
    Public oCallParams As CLE__CLDP
    Public dsNufo As DataSet
    Public dcNufo As New BindingSource
    Public lInstID As Integer = -1
    ''' <summary>
    ''' Passed with every GetTblInstId and ResetTblInstId call for both work tables, so the id is
    ''' always reserved and released with the same flag.
    ''' </summary>
    Public Const bsDbAzienda As Boolean = False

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
    ''' InitControls runs first so the combo and the edit controls are configured before defaults
    ''' are written into them. The defaults make every range open-ended: accounts 0 to 999999999,
    ''' and item codes from empty to eighteen "z" characters.
    ''' </summary>
    Public Overridable Sub FRM15RVUO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            InitControls()
            edDatini.Text = Today.ToString
            edDatfin.Text = "31/12/2099"
            edDaConto.Text = "0"
            xxDaConto.Text = ""
            edAConto.Text = "999999999"
            xxAConto.Text = ""
            edDaCodart.Text = ""
            xxDaCodart.Text = ""
            ' "z".PadRight(18, "z") yields eighteen z's, the upper item-code bound;
            ' edACodart_Validated recognises this exact string and skips the lookup for it.
            edACodart.Text = "z".PadRight(18, "z")
            xxACodart.Text = ""
            opStampa0.Checked = True
            GctlSetRoules()
            ' Reserves the instance id that Stampa uses to filter the work tables; it is taken
            ' after the controls are set up and stays held until FormClosed.
            oCleRvuo.lIITT = oMenu.GetTblInstId("TTHHSTVUO", bsDbAzienda)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Releases the instance id on both work tables. Any error is swallowed so closing the form can
    ''' never fail because of the release.
    ''' </summary>
    Public Overridable Sub FRM15RVUO_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            oMenu.ResetTblInstId("TTHHSTVUO", bsDbAzienda, oCleRvuo.lIITT)
            oMenu.ResetTblInstId("TTHHSTVUOR", bsDbAzienda, oCleRvuo.lIITT)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Index 3 is the "Registro" row built in InitControls, the only report type where trial versus
    ''' definitive printing matters (Stampa reads these options only in that case).
    ''' </summary>
    Private Sub cbTipoStampa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoStampa.SelectedIndexChanged
        If cbTipoStampa.SelectedIndex = 3 Then
            opStampa0.Enabled = True
            opStampa1.Enabled = True
        Else
            opStampa0.Enabled = False
            opStampa1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Does not set e.Cancel, so focus still moves on after a bad code; instead the field falls
    ''' back to "0", the default lower bound, and the description is cleared. It exits quietly if
    ''' the entity has not been created yet.
    ''' </summary>
    Private Sub edDaConto_Validated(sender As Object, e As System.EventArgs) Handles edDaConto.Validating
        Dim sDescr As String = ""
        Dim sErrore As String = ""
        Try
            If oCleRvuo Is Nothing Then Exit Sub
            If Not oCleRvuo.edConto_Validated(CLN__STD.NTSCInt(edDaConto.Text), sDescr, sErrore) Then
                oApp.MsgBoxErr(sErrore)
                edDaConto.Text = "0"
                xxDaConto.Text = ""
            Else
                xxDaConto.Text = sDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' The default upper bound "999999999" (from "9".PadRight(9, "9")) is accepted without asking
    ''' the entity, since no real account needs to exist with that code.
    ''' </summary>
    Private Sub edAConto_Validated(sender As Object, e As System.EventArgs) Handles edAConto.Validating
        Dim sDescr As String = ""
        Dim sErrore As String = ""
        Try
            If oCleRvuo Is Nothing Then Exit Sub
            If edAConto.Text = "9".PadRight(9, "9") Then
                xxAConto.Text = ""
                Exit Sub
            End If

            ' If validation fails, the field is set to "0", not back to the open default.
            If Not oCleRvuo.edConto_Validated(CLN__STD.NTSCInt(edAConto.Text), sDescr, sErrore) Then
                oApp.MsgBoxErr(sErrore)
                edAConto.Text = "0"
                xxAConto.Text = ""
            Else
                xxAConto.Text = sDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The text is upper-cased before validation, so the entity always receives, and the field
    ''' keeps, an upper-case code. A failure clears both the code and its description.
    ''' </summary>
    Private Sub edDaCodart_Validated(sender As Object, e As System.EventArgs) Handles edDaCodart.Validating
        Dim sDescr As String = ""
        Dim sErrore As String = ""
        Try
            If oCleRvuo Is Nothing Then Exit Sub
            edDaCodart.Text = edDaCodart.Text.ToUpper
            If Not oCleRvuo.edCodart_Validated(edDaCodart.Text, sDescr, sErrore) Then
                oApp.MsgBoxErr(sErrore)
                edDaCodart.Text = ""
                xxDaCodart.Text = ""
            Else
                xxDaCodart.Text = sDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' The sentinel check comes before upper-casing, so the default lowercase string is recognised
    ''' and left as is rather than being turned into "ZZZ…" and looked up.
    ''' </summary>
    Private Sub edACodart_Validated(sender As Object, e As System.EventArgs) Handles edACodart.Validating
        Dim sDescr As String = ""
        Dim sErrore As String = ""
        Try
            If oCleRvuo Is Nothing Then Exit Sub
            If edACodart.Text = "z".PadRight(18, "z") Then
                xxACodart.Text = ""
                Exit Sub
            End If
            edACodart.Text = edACodart.Text.ToUpper
            If Not oCleRvuo.edCodart_Validated(edACodart.Text, sDescr, sErrore) Then
                oApp.MsgBoxErr(sErrore)
                edACodart.Text = ""
                xxACodart.Text = ""
            Else
                xxACodart.Text = sDescr
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Sets oMenu and oApp before InitializeComponent because control setup depends on them. An
    ''' empty Ditta falls back to the application's current company. Returns False if the entity DLL
    ''' cannot be created or its Init fails; oCleRvuo is usable only after a True result.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""
        InitializeComponent()
        ' Fixes the designer size as the minimum, so the form cannot be shrunk below its laid-out
        ' size.
        MinimumSize = Size

        Dim sErrore As String = ""
        Dim oEntityObject As Object = Nothing
        If Not CLN__STD.NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15RVUO", "BE15RVUO", oEntityObject, sErrore) Then
            oApp.MsgBoxErr(oApp.Tr(Me, 128589409211093750, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & sErrore & "|"))
            Return False
        End If
        oCleRvuo = CType(oEntityObject, CLE15RVUO)
        ' The handler is attached before the entity's Init, so events the entity raises during
        ' initialisation already reach GestisciEventiEntity.
        AddHandler oCleRvuo.RemoteEvent, AddressOf GestisciEventiEntity
        If Not oCleRvuo.Init(oApp, NTSScript, oMenu.oCleComm, "TABANAZ") Then Return False

        Return True

    End Function

    ''' <summary>
    ''' The whole setup is bracketed by InitControlsBeginEndInit(Me, False) and (Me, True). The
    ''' closing call sits outside the Try, so it runs even when setup raises an error.
    ''' </summary>
    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)
        Try
            ' Missing toolbar images are ignored, so a bad image directory does not stop the rest
            ' of the control setup.
            Try
                tlbStrumenti.GlyphPath = oApp.ChildImageDir + "\options.png"
                tlbStampa.GlyphPath = oApp.ChildImageDir + "\print.png"
                tlbStampaVideo.GlyphPath = oApp.ChildImageDir + "\prnscreen.png"
                tlbElabora.GlyphPath = oApp.ChildImageDir + "\elabora.png"
                tlbElabora.Visible = False
                tlbGuida.GlyphPath = oApp.ChildImageDir + "\help.png"
                tlbEsci.GlyphPath = oApp.ChildImageDir + "\exit.png"
            Catch ex As Exception
            End Try
            ' The row order fixes the meaning of SelectedIndex used in Stampa and
            ' cbTipoStampa_SelectedIndexChanged: 0 Vuoti, 1 Riepilogo, 2 Totale, 3 Registro.
            Dim tblTipo As New DataTable
            tblTipo.Columns.Add("cod", GetType(String))
            tblTipo.Columns.Add("val", GetType(String))
            tblTipo.Rows.Add(New Object() {"1", "Vuoti"})
            tblTipo.Rows.Add(New Object() {"2", "Riepilogo"})
            tblTipo.Rows.Add(New Object() {"3", "Totale"})
            tblTipo.Rows.Add(New Object() {"4", "Registro"})
            opStampa0.NTSSetParam(oMenu, oApp.Tr(Me, 128593816580312500, "Stampa prova"), "S")
            opStampa1.NTSSetParam(oMenu, oApp.Tr(Me, 128593816580312500, "Stampa definitiva"), "S")
            edDatini.NTSSetParam(oMenu, oApp.Tr(Me, 128644905942858714, "Dalla data"), False)
            edDatfin.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943171696, "alla data"), False)
            edDaConto.NTSSetParamTabe(oMenu, "Codice conto", 4)
            edAConto.NTSSetParamTabe(oMenu, "Codice conto", 4)
            edDaCodart.NTSSetParamTabe(oMenu, "Codice articolo", 1, True)
            edACodart.NTSSetParamTabe(oMenu, "Codice articolo", 1, True)

            cbTipoStampa.DataSource = tblTipo
            cbTipoStampa.ValueMember = "cod"
            cbTipoStampa.DisplayMember = "val"
            cbTipoStampa.SelectedIndex = 0

            ' Runs the form script only after every control is configured, so a script can
            ' override these settings.
            NTSScriptExec("InitControls", Me)

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' Clears any existing bindings before binding the form to dcNufo, so controls are never bound
    ''' twice.
    ''' </summary>
    Public Overridable Sub Bindcontrols()
        Try
            NTSFormClearDataBinding(Me)
            NTSFormAddDataBinding(dcNufo, Me)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Opens help by sending F1 to the form rather than calling a help method directly.
    ''' </summary>
    Public Overridable Sub tlbGuida_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        SendKeys.SendWait("{F1}")
    End Sub
    Public Overridable Sub tlbEsci_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The argument becomes nDestin for ReportPEInit: the print button passes 1 and the preview
    ''' button passes 0.
    ''' </summary>
    Public Overridable Sub tlbStampa_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        Try
            Stampa(1)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub
    Public Overridable Sub tlbStampaVideo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
        Try
            Stampa(0)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbImpostaStampante_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImpostaStampante.ItemClick
        Try
            oMenu.ReportImposta(Me)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbSbloccaMovimenti_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSbloccaMovimenti.ItemClick
        Try
            SbloccaMovimenti()
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Requires input that IsDate accepts, then asks for confirmation with No as the default. Only
    ''' after Yes does the entity unlock movements already printed as definitive from that date for
    ''' the current company. A False result from the entity shows no message here. The success
    ''' message states that progressive totals are not adjusted.
    ''' </summary>
    Public Overridable Sub SbloccaMovimenti()
        Dim oBox As InputBoxNew
        Dim sRis As String
        Dim dDat As Date
        Dim oRis As DialogResult
        oBox = New InputBoxNew()
        sRis = oBox.InputBoxNew("Inserire la data iniziale per lo sblocco dei movimenti", "Ripristino movimenti", "", "D")
        If IsDate(sRis) Then
            dDat = CDate(sRis)
            oRis = oApp.MsgBoxInfoYesNo_DefNo("Sbloccare i movimenti già stampati in definitiva dal " & dDat.ToShortDateString)
            If oRis = DialogResult.Yes Then
                If oCleRvuo.SbloccaMovimenti(oApp.Ditta, dDat) Then
                    oApp.MsgBoxInfo("Movimenti ripristinati. Ricordarsi di correggere manualmente i progressivi.")
                End If
            End If
        Else
            oApp.MsgBoxErr("La stringa inserita non è una data valida.")
        End If

    End Sub

    ''' <summary>
    ''' Calls ValidaLastControl first so the Validating handler of the focused field runs before any
    ''' field is read. Each case then picks a subreport key, an .rpt file, a trial/definitive label
    ''' and a selection formula. Cases 0 and 2 filter MOVHHVUO directly, and cases 1 and 3 first
    ''' fill the work tables for this instance.
    ''' </summary>
    Public Overridable Sub Stampa(ByVal nDestin As Integer)
        Dim oParamRO As Object
        Dim nCount As Integer = 0
        Dim nRis As Integer = 0
        Dim sFormula As String = ""
        Dim sSubRep As String = ""
        Dim sRPT As String = ""
        Dim sProvadef As String = ""
        Dim sDescrizione As String = ""
        Try
            ValidaLastControl()
            lbStatus.Text = ""
            sFormula = ""
            Select Case cbTipoStampa.SelectedIndex
                Case 0
                    sSubRep = "Reports3"
                    sRPT = "bs15vuoc.rpt"
                    sProvadef = "PROVA"
                    sDescrizione = "Stampa/Visualizzazione vuoti per conto"
                    ' Account bounds are concatenated as raw text while item codes go through
                    ' ConvStrRpt. With the defaults the filter reads mvv_conto >=0 AND mvv_conto
                    ' <=999999999.
                    sFormula = "{MOVHHVUO.codditt} = " & CLN__STD.CStrSQL(oApp.Ditta) & " AND {MOVHHVUO.mvv_datdoc} >= " & CLN__STD.ConvDataRpt(edDatini.Text) & " AND {MOVHHVUO.mvv_datdoc} <= " & CLN__STD.ConvDataRpt(edDatfin.Text) & " AND {MOVHHVUO.mvv_conto} >=" & edDaConto.Text & " AND {MOVHHVUO.mvv_conto} <=" & edAConto.Text & " AND {MOVHHVUO.mvv_codart} >=" & CLN__STD.ConvStrRpt(edDaCodart.Text) & " AND {MOVHHVUO.mvv_codart} <= " & CLN__STD.ConvStrRpt(edACodart.Text)
                Case 1
                    ' Clears this instance's earlier rows before the entity refills TTHHSTVUO with
                    ' "R" rows for the current ranges, so repeated prints do not accumulate data.
                    oMenu.ResetTblInstId("TTHHSTVUO", bsDbAzienda, oCleRvuo.lIITT)
                    oCleRvuo.InserDatiTTHH1("R", CLN__STD.NTSCDate(edDatini.Text), CLN__STD.NTSCDate(edDatfin.Text), CLN__STD.NTSCInt(edDaConto.Text), CLN__STD.NTSCInt(edAConto.Text), edDaCodart.Text, edACodart.Text)
                    sSubRep = "Reports4"
                    sRPT = "bs15vuor.rpt"
                    sProvadef = "PROVA"
                    sDescrizione = "Stampa/Visualizzazione riepilogo vuoti"
                    sFormula = "{TTHHSTVUO.codditt} = " & CLN__STD.CStrSQL(oApp.Ditta) & " AND {TTHHSTVUO.instid}=" & oCleRvuo.lIITT
                Case 2
                    sSubRep = "Reports5"
                    sRPT = "bs15vuot.rpt"
                    sProvadef = "PROVA"
                    sDescrizione = "Stampa/Visualizzazione Registro Cauzioni"
                    ' This filter is the same as in case 0; only the report file and the
                    ' description differ.
                    sFormula = "{MOVHHVUO.codditt} = " & CLN__STD.CStrSQL(oApp.Ditta) & " AND {MOVHHVUO.mvv_datdoc} >= " & CLN__STD.ConvDataRpt(edDatini.Text) & " AND {MOVHHVUO.mvv_datdoc} <= " & CLN__STD.ConvDataRpt(edDatfin.Text) & " AND {MOVHHVUO.mvv_conto} >=" & edDaConto.Text & " AND {MOVHHVUO.mvv_conto} <=" & edAConto.Text & " AND {MOVHHVUO.mvv_codart} >=" & CLN__STD.ConvStrRpt(edDaCodart.Text) & " AND {MOVHHVUO.mvv_codart} <= " & CLN__STD.ConvStrRpt(edACodart.Text)
                Case 3
                    sSubRep = "Reports1"
                    sRPT = "bsvirevu.rpt"

                    ' If neither option is checked, sProvadef stays empty and that empty value is
                    ' passed to both the entity and the PROVADEF formula.
                    If opStampa0.Checked = True Then
                        sProvadef = "PROVA"
                    End If
                    If opStampa1.Checked = True Then
                        sProvadef = "DEF"
                    End If
                    sDescrizione = "Stampa/Visualizzazione Registro Cauzioni"
                    lbStatus.Text = "Elaborazione in corso ...."
                    ' DoEvents lets the status label repaint before the possibly long work-table
                    ' fill.
                    Application.DoEvents()
                    oMenu.ResetTblInstId("TTHHSTVUO", bsDbAzienda, oCleRvuo.lIITT)
                    oMenu.ResetTblInstId("TTHHSTVUOR", bsDbAzienda, oCleRvuo.lIITT)
                    ' Both work tables are cleared for this instance first; the entity then
                    ' receives the date fields as raw text together with PROVA or DEF.
                    oCleRvuo.InserDatiTTHH0(sProvadef, edDatini.Text, edDatfin.Text)
                    sFormula = "{TTHHSTVUO.codditt} = " & CLN__STD.CStrSQL(oApp.Ditta) & " AND {TTHHSTVUO.instid}=" & oCleRvuo.lIITT

            End Select
            lbStatus.Text = "Stampa in corso ...."
            Application.DoEvents()
            ' A Nothing result ends the print at this point with the status label still showing
            ' the in-progress text.
            oParamRO = oMenu.ReportPEInit(oApp.Ditta, Me, "BS15RVUO", sSubRep, " ", 0, nDestin, sRPT, False, sDescrizione, False)
            If oParamRO Is Nothing Then
                Exit Sub
            End If
            ' Each entry in the second dimension of the returned array is one report job. Index 0
            ' holds the job handle and index 2 holds the formula text that CrpeResolveFormula
            ' combines with sFormula. Every job receives the same date, company and PROVADEF
            ' formulas before ReportPEVai runs it.
            For nCount = 1 To UBound(oParamRO, 2)
                nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oParamRO.GetValue(0, nCount)), CrpeResolveFormula(Me, oParamRO.GetValue(2, nCount), sFormula))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oParamRO.GetValue(0, nCount)), "DADATA", CLN__STD.CStrSQL(edDatini.Text))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oParamRO.GetValue(0, nCount)), "ADATA", CLN__STD.CStrSQL(edDatfin.Text))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oParamRO.GetValue(0, nCount)), "DESAZ", CLN__STD.CStrSQL(UCase(CLN__STD.CStrSQL(oApp.Ditta))))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oParamRO.GetValue(0, nCount)), "PROVADEF", CLN__STD.ConvStrRpt(sProvadef))
                nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oParamRO.GetValue(0, nCount)))
            Next nCount

            ' The register type also prints a second report on TTHHSTVUOR, filtered by the same
            ' instance id and sent to the same destination.
            If cbTipoStampa.SelectedIndex = 3 Then
                sSubRep = "Reports2"
                sRPT = "bsvirevr.rpt"
                sFormula = ""
                oParamRO = oMenu.ReportPEInit(oApp.Ditta, Me, "BS15RVUO", sSubRep, " ", 0, nDestin, sRPT, False, "Stampa/Visualizzazione Registro Cauzioni", False)
                If oParamRO Is Nothing Then
                    Exit Sub
                End If
                sFormula = "{TTHHSTVUOR.codditt} = " & CLN__STD.CStrSQL(oApp.Ditta) & " AND {TTHHSTVUOR.instid}=" & oCleRvuo.lIITT
                For nCount = 1 To UBound(oParamRO, 2)
                    nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oParamRO.GetValue(0, nCount)), CrpeResolveFormula(Me, oParamRO.GetValue(2, nCount), sFormula))
                    nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oParamRO.GetValue(0, nCount)), "DADATA", CLN__STD.CStrSQL(edDatini.Text))
                    nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oParamRO.GetValue(0, nCount)), "ADATA", CLN__STD.CStrSQL(edDatfin.Text))
                    nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oParamRO.GetValue(0, nCount)), "DESAZ", CLN__STD.CStrSQL(UCase(CLN__STD.CStrSQL(oApp.Ditta))))
                    nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oParamRO.GetValue(0, nCount)), "PROVADEF", CLN__STD.ConvStrRpt(sProvadef))
                    nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oParamRO.GetValue(0, nCount)))
                Next nCount
            End If
            lbStatus.Text = "Pronto"
            Application.DoEvents()
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Only calls the base constructor; the controls and the entity are built in Init, so Init must
    ''' be called before the form is used.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

End Class
