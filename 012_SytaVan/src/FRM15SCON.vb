' Collects filters for grape deliveries and prints one of five reports from them, either to the
' screen or to the printer. The filters are centre, year, member range, grape code range, grade
' range, date range, quality, price and a montegradi flag. Init must run first, because it creates
' and initialises the oCleScon entity; Load then calls InitControls and fills wide default ranges.
' The Validating handlers ask the entity to check each typed code and show its description. Stampa
' builds a selection formula in {table.field} syntax from the fields and sends it, with price,
' flag and row values, to each report handle returned by ReportPEInit.
Imports SytaVan.CLN__STD

Partial Public Class FRM15SCON
    Inherits SytaVan.FRM__CHIL

#Region " Variabili Locali "
    ''' <summary>
    ''' Moduli_P starts at 512 and the other module fields at 0; this form never changes them and
    ''' only exposes them through the read-only properties below.
    ''' </summary>
    Private Moduli_P As Integer = 512
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0
    ''' <summary>
    ''' Created in Init; the Validating handlers exit early while it is still Nothing, which is the
    ''' case if Init failed.
    ''' </summary>
    Public oCleScon As CLE15SCON
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Disposed in FormClosed only when it is not Nothing.
    ''' </summary>
    Public dsScon As DataSet
    ''' <summary>
    ''' Created with the form and disposed in FormClosed.
    ''' </summary>
    Public dcTabe As New BindingSource

#End Region

#Region "Proprieta"
    ''' <summary>
    ''' Each of the six properties returns its backing field unchanged.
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
#End Region

#Region " Init "

    ''' <summary>
    ''' Inizializzazione della Maschera
    ''' </summary>
    ''' <param name="Menu"></param>
    ''' <param name="Param"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        ' The menu and its App must be stored first, because oApp supplies the fallback company
        ' and the directories used to load the entity.
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' An empty Ditta means the application's current company is used; any other value
        ' overrides it for this form.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        InitializeComponent()

        ' Set after InitializeComponent, so the designer size becomes the smallest size the user
        ' can resize to.
        Me.MinimumSize = Me.Size

        Dim sErrore As String = "", oTmp As Object = Nothing

        ' Loads the BN15SCON/BE15SCON pair from the server and net directories. On failure the
        ' error text is shown between pipes and Init returns False, which leaves oCleScon as
        ' Nothing.
        If Not CLN__STD.NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15SCON", "BE15SCON", oTmp, sErrore) Then
            oApp.MsgBoxErr(oApp.Tr(Me, 127791222114375121, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & sErrore & "|"))
            Return False
        End If

        oCleScon = oTmp
        ' The handler is attached before the entity's own Init, so any RemoteEvent raised during
        ' that initialisation already reaches GestisciEventiEntity.
        AddHandler oCleScon.RemoteEvent, AddressOf GestisciEventiEntity
        ' The entity is initialised on the TABSCON table; a False result here also makes Init
        ' return False.
        If Not oCleScon.Init(oApp, oScript, oMenu.oCleComm, "TABSCON") Then Return False

        Return True

    End Function

    ''' <summary>
    ''' inizializza controlli
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub InitControls()

        Try
            ' Glyph failures are swallowed here, so a missing image does not stop the tooltip and
            ' editor setup that follows.
            Try
                tlbStrumenti.GlyphPath = oApp.ChildImageDir + "\options.png"
                tlbStampa.GlyphPath = oApp.ChildImageDir + "\print.png"
                tlbStampaVideo.GlyphPath = oApp.ChildImageDir + "\prnscreen.png"
                tlbGuida.GlyphPath = oApp.ChildImageDir + "\help.png"
                tlbEsci.GlyphPath = oApp.ChildImageDir + "\exit.png"
            Catch ex As Exception

            End Try
            tlbMain.NTSSetToolTip()

            ' The "T" row must stay first: Stampa treats index 0 as no quality filter and
            ' otherwise sends the selected code, for example "B".
            Dim tblQualitaUva As New DataTable
            tblQualitaUva.Columns.Add("cod", GetType(String))
            tblQualitaUva.Columns.Add("val", GetType(String))
            tblQualitaUva.Rows.Add(New Object() {"T", "Tutte"})
            tblQualitaUva.Rows.Add(New Object() {"O", "Ottima"})
            tblQualitaUva.Rows.Add(New Object() {"B", "Buona"})
            tblQualitaUva.Rows.Add(New Object() {"M", "Mediocre"})
            tblQualitaUva.Rows.Add(New Object() {"S", "Scarsa"})
            tblQualitaUva.Rows.Add(New Object() {"P", "Pessima"})
            tblQualitaUva.Rows.Add(New Object() {"E", "Selezione"})

            ' Row order must match Stampa's Select Case. Index 4, code "5", is the register, which
            ' is the only report that uses edProgriga.
            Dim tblTipoStampa As New DataTable
            tblTipoStampa.Columns.Add("cod", GetType(String))
            tblTipoStampa.Columns.Add("val", GetType(String))
            tblTipoStampa.Rows.Add(New Object() {"1", "Conferente/Articolo"})
            tblTipoStampa.Rows.Add(New Object() {"2", "Conferente"})
            tblTipoStampa.Rows.Add(New Object() {"3", "Articolo"})
            tblTipoStampa.Rows.Add(New Object() {"4", "Comune"})
            tblTipoStampa.Rows.Add(New Object() {"5", "Registro"})

            ' Each numeric editor gets a format, a maximum length and a min/max range, for example
            ' centre 0 to 9999. A centre of 0 adds no centre clause in Stampa.
            edCentro.NTSSetParam(oMenu, "Codice centro di raccolta", "0", 4, 0, 9999)
            edAnno.NTSSetParam(oMenu, "Anno contabile", "0", 4, 0, 9999)
            edProgriga.NTSSetParam(oMenu, "Progressivo riga", "0", 6, 0, 999999)
            edDaSocio.NTSSetParamTabe(oMenu, "Codice conferente", 5)
            edASocio.NTSSetParamTabe(oMenu, "Codice conferente", 5)
            edDaUva.NTSSetParamTabe(oMenu, "Codice Uva", 1, True)
            edAUva.NTSSetParamTabe(oMenu, "Codice Uva", 1, True)
            ' Grade uses the application's discount format and is limited to 0 to 999, which
            ' matches the default upper bound set in Load.
            edDaGrado.NTSSetParam(oMenu, "Da grado uva", oApp.FormatSconti, 6, 0, 999)
            edAGrado.NTSSetParam(oMenu, "A grado uva", oApp.FormatSconti, 6, 0, 999)
            edPrezzoUva.NTSSetParam(oMenu, "Prezzo uva", "0.0000", 12, 0, 999999999)
            edDataInizio.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314009, "Data inizio"), True)
            edDataFine.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314010, "Data fine"), True)
            ckValoreMontegradi.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458314011, "Considera montegradi per calcolo importi"), "S", "N")

            cbQualitaUva.DataSource = tblQualitaUva
            cbQualitaUva.ValueMember = "cod"
            cbQualitaUva.DisplayMember = "val"

            cbTipoStampa.DataSource = tblTipoStampa
            cbTipoStampa.ValueMember = "cod"
            cbTipoStampa.DisplayMember = "val"

            edCentro.NTSSetParamZoom("ZOOMTABHHRA")

            ' Starts on the first report and on "Tutte", so the first print applies no quality
            ' filter.
            cbTipoStampa.SelectedIndex = 0
            cbQualitaUva.SelectedIndex = 0

            ' The script hook runs after the standard setup, so a script sees and can adjust the
            ' fully configured controls.
            NTSScriptExec("InitControls", Me)

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub
#End Region

#Region " Load "

    ''' <summary>Gestione Evento Load </summary>
    ''' <remarks></remarks>
    Public Overridable Sub FRM15SCON_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Must precede the defaults, because the editors' parameters and the combo data
            ' sources are set in InitControls.
            InitControls()
            GctlSetRoules()

            ' Defaults select everything: members 0 to 999999999, grape codes from empty to 18
            ' 'z's, grades 0 to 999, and dates from today to a far end date.
            edProgriga.Text = "1"
            edCentro.Text = "0"
            xxCentro.Text = ""
            edDaSocio.Text = "0"
            xxDaSocio.Text = ""
            edASocio.Text = "999999999"
            xxASocio.Text = ""
            edDaUva.Text = ""
            xxDaUva.Text = ""
            ' This exact 18-character lowercase value is the sentinel that edAUva_Validated
            ' recognises so that it skips the lookup.
            edAUva.Text = "z".PadRight(18, "z"c)
            xxAUva.Text = ""
            edDaGrado.Text = "0"
            edAGrado.Text = "999"
            edDataInizio.Text = Today.ToShortDateString
            edDataFine.Text = "31/12/2099"
            edPrezzoUva.Text = "0"
            ckValoreMontegradi.Checked = False

            ' Reads the company record and takes the year from tb_escomp of its first row. If no
            ' row comes back, GestErr handles the error, but the other defaults have already been
            ' set.
            Dim tblAnaz As New DataTable
            oMenu.ValCodiceDb(DittaCorrente, DittaCorrente, "TABANAZ", "S", , tblAnaz)
            edAnno.Text = CLN__STD.NTSCInt(tblAnaz.Rows(0).Item("tb_escomp")).ToString

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub FRM15SCON_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        Try

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    Public Overridable Sub FRM15SCON_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        Try
            ' Errors while disposing are ignored, because the form is already closed.
            dcTabe.Dispose()
            If dsScon IsNot Nothing Then
                dsScon.Dispose()
            End If
        Catch
        End Try

    End Sub

#End Region

#Region " tlbZoom "

    Private Sub cbTipoStampa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTipoStampa.SelectedIndexChanged

        ' Only the register report, index 4, uses a starting row progressive, so the field is
        ' editable just for it.
        If cbTipoStampa.SelectedIndex = 4 Then
            edProgriga.Enabled = True
        Else
            edProgriga.Enabled = False
        End If

    End Sub

    ''' <summary> Gestione evento Click sul bottone della toolbar </summary>
    ''' <remarks></remarks>
    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick

        Try

            ' Opens the standard zoom provided by the base form.
            NTSCallStandardZoom()

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

#End Region

#Region " Menu Principale "

    ''' <summary>Menu Toolbar - Stampa </summary>
    ''' <remarks></remarks>
    Public Overridable Sub tlbStampa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick

        Try
            ' Destination 1 sends the report to the printer.
            Stampa(1)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    ''' <summary>Menu Toolbar - Stampa su video </summary>
    ''' <remarks></remarks>
    Public Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick

        Try
            ' Destination 0 shows the report on screen.
            Stampa(0)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

#End Region

#Region " Menu Info "

    ''' <summary>Menu Toolbar - Guida (F1) </summary>
    ''' <remarks></remarks>
    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick

        ' Help is requested by simulating the F1 key, so the normal F1 handling of the focused
        ' control runs.
        SendKeys.Send("{F1}")

    End Sub

#End Region

#Region " Menu Uscita "

    ''' <summary>Menu Toolbar - Esci </summary>
    ''' <remarks></remarks>
    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick

        Try
            Me.Close()
        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

#End Region

    Public Overridable Sub tlbImpostaStampante_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImpostaStampante.ItemClick
        Try
            oMenu.ReportImposta(Me)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

#Region " Funzioni Stampa e Controlli "

    ''' <summary>Stampa della maschera </summary>
    ''' <param name="nDestin">0=Stampa su video, 1=Stampa su stampante</param>
    ''' <remarks></remarks>
    Public Overridable Sub Stampa(ByVal nDestin As Integer)

        Dim oRpt As Object
        Dim nStatusReport As Integer = 0
        Dim cFormula As String = ""

        Dim cRPT As String = ""
        Dim cTitolo As String = ""
        Dim cCartella As String = "Reports1"

        Try

            ' The index picks the report file, title and folder. An index outside 0 to 4 leaves
            ' cRPT empty and the folder as Reports1.
            Select Case cbTipoStampa.SelectedIndex

                Case 0
                    cRPT = "bsviscsa.RPT"
                    cTitolo = "Conferimenti per fornitore/articolo"
                    cCartella = "Reports1"

                Case 1
                    cRPT = "bsviscon.RPT"
                    cTitolo = "Conferimenti per fornitore"
                    cCartella = "Reports2"

                Case 2
                    cRPT = "bsviscoa.RPT"
                    cTitolo = "Conferimenti per articolo"
                    cCartella = "Reports3"

                Case 3
                    cRPT = "bsviscoc.RPT"
                    cTitolo = "Conferimenti per comune"
                    cCartella = "Reports4"

                Case 4
                    cRPT = "bsvireco.RPT"
                    cTitolo = "Registro Conferimenti"
                    cCartella = "Reports5"

            End Select

            ' Company and member range. For example, the defaults 0 and 999999999 give cu_conto >=
            ' 0 AND cu_conto <= 999999999.
            cFormula = "{MOVHHCONF.codditt} = " & CLN__STD.ConvStrRpt(DittaCorrente) _
            & " AND {MOVHHCONF.cu_conto} >= " & CLN__STD.NTSCInt(edDaSocio.Text) & " AND {MOVHHCONF.cu_conto} <= " & CLN__STD.NTSCInt(edASocio.Text)

            ' The grape range compares codes as strings; the upper default of 18 'z's keeps every
            ' code in range.
            cFormula += " AND {MOVHHCONF.cu_codart} >= " & CLN__STD.ConvStrRpt(edDaUva.Text) & " AND {MOVHHCONF.cu_codart} <= " & CLN__STD.ConvStrRpt(edAUva.Text)

            ' Year and registration dates are added through the date converter used for report
            ' formulas.
            cFormula = cFormula & " AND {MOVHHCONF.cu_anno} = " & CLN__STD.NTSCInt(edAnno.Text) _
            & " AND {MOVHHCONF.cu_datareg} >= " & CLN__STD.ConvDataRpt(edDataInizio.Text) & " AND {MOVHHCONF.cu_datareg} <= " & CLN__STD.ConvDataRpt(edDataFine.Text)

            ' Grades are converted with CDblSQL, so a value such as 12,5 entered in the editor is
            ' written in the form the formula expects.
            cFormula += " AND {MOVHHCONF.cu_gradouva} >= " & CLN__STD.CDblSQL(edDaGrado.Text) & " AND {MOVHHCONF.cu_gradouva} <= " & CLN__STD.CDblSQL(edAGrado.Text)

            ' A centre of 0 means all centres, so no clause is added.
            If CLN__STD.NTSCInt(edCentro.Text) <> 0 Then
                cFormula += " AND {MOVHHCONF.cu_centro} = " & CLN__STD.NTSCInt(edCentro.Text)
            End If

            ' SelectedValue supplies the stored code, not the displayed text, for example "O" for
            ' Ottima.
            If cbQualitaUva.SelectedIndex <> 0 Then
                cFormula += " AND {MOVHHCONF.cu_qualitauva} = " & CLN__STD.ConvStrRpt(cbQualitaUva.SelectedValue)
            End If

            ' The register replaces the whole formula, dropping the member, grape, grade and
            ' quality filters and keeping only company, year, dates and optional centre.
            If cbTipoStampa.SelectedIndex = 4 Then

                cFormula = "{MOVHHCONF.codditt} = " & CLN__STD.ConvStrRpt(DittaCorrente) _
                & " AND {MOVHHCONF.cu_anno} = " & CLN__STD.NTSCInt(edAnno.Text) _
                & " AND {MOVHHCONF.cu_datareg} >= " & CLN__STD.ConvDataRpt(edDataInizio.Text) & " AND {MOVHHCONF.cu_datareg} <= " & CLN__STD.ConvDataRpt(edDataFine.Text)

                If CLN__STD.NTSCInt(edCentro.Text) <> 0 Then
                    cFormula += " AND {MOVHHCONF.cu_centro} = " & CLN__STD.NTSCInt(edCentro.Text)
                End If

            End If

            ' Returns an array of report handles, or Nothing when there is nothing to print, in
            ' which case the routine just exits.
            oRpt = oMenu.ReportPEInit(DittaCorrente, Me, "BS15SCON", cCartella, " ", 0, nDestin, cRPT, False, cTitolo, False)

            If oRpt Is Nothing Then Exit Sub

            ' oRpt is two-dimensional: for each column from 1 up to the second bound, row 0 holds
            ' the handle and row 2 is passed with cFormula to CrpeResolveFormula.
            For nIndRpt As Integer = 1 To UBound(CType(oRpt, Array), 2)
                nStatusReport = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(CType(oRpt, Array).GetValue(0, nIndRpt)), CrpeResolveFormula(Me, CType(oRpt, Array).GetValue(2, nIndRpt), cFormula))

                ' Price and the montegradi flag are set on every report; the flag is sent already
                ' quoted as 'S' or 'N'.
                nStatusReport = oMenu.PESetFormula(CLN__STD.NTSCInt(CType(oRpt, Array).GetValue(0, nIndRpt)), "PREZZOUVA", CLN__STD.CDblSQL(edPrezzoUva.Text))
                nStatusReport = oMenu.PESetFormula(CLN__STD.NTSCInt(CType(oRpt, Array).GetValue(0, nIndRpt)), "VALOREMONTEGRADI", IIf(ckValoreMontegradi.Checked, "'S'", "'N'").ToString)
                If cbTipoStampa.SelectedIndex = 4 Then

                    ' PROGRIGA is sent as quoted text: 0 is sent as '0', and any n above 0 is sent
                    ' as n-1, so the default 1 also gives '0' and 5 gives '4'.
                    If CLN__STD.NTSCInt(edProgriga.Text) = 0 Then
                        nStatusReport = oMenu.PESetFormula(CLN__STD.NTSCInt(CType(oRpt, Array).GetValue(0, nIndRpt)), "PROGRIGA", "'" & CLN__STD.NTSCInt(edProgriga.Text) & "'")
                    Else
                        nStatusReport = oMenu.PESetFormula(CLN__STD.NTSCInt(CType(oRpt, Array).GetValue(0, nIndRpt)), "PROGRIGA", "'" & CLN__STD.NTSCInt(edProgriga.Text) - 1 & "'")
                    End If

                End If

                ' Each report is run only after its selection formula and formulas have been set.
                nStatusReport = oMenu.ReportPEVai(CLN__STD.NTSCInt(CType(oRpt, Array).GetValue(0, nIndRpt)))

            Next

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

#End Region

#Region " Eventi Validated "
    ''' <summary>
    ''' A failed lookup shows the entity's error, resets the centre to 0 and clears its description;
    ''' success shows the description returned by the entity.
    ''' </summary>
    Private Sub edCentro_Validated(sender As Object, e As EventArgs) Handles edCentro.Validating
        Dim sDescr = String.Empty
        Dim sErrore = String.Empty

        Try
            If oCleScon Is Nothing Then Exit Sub

            If Not oCleScon.edCentro_Validated(CLN__STD.NTSCInt(edCentro.Text), sDescr, sErrore) Then
                oApp.MsgBoxErr(sErrore)
                edCentro.Text = "0"
                xxCentro.Text = ""
            Else
                xxCentro.Text = sDescr
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Private Sub edDaSocio_Validated(sender As Object, e As EventArgs) Handles edDaSocio.Validating
        Dim sDescr = String.Empty
        Dim sErrore = String.Empty

        Try

            If oCleScon Is Nothing Then Exit Sub

            ' After a valid start member, the upper bound follows it: 0 restores nine 9s, covering
            ' all members, while any other code copies itself so that a single member is selected.
            If Not oCleScon.edConto_Validated(CLN__STD.NTSCInt(edDaSocio.Text), sDescr, sErrore) Then
                oApp.MsgBoxErr(sErrore)
                edDaSocio.Text = "0"
                xxDaSocio.Text = ""
            Else
                xxDaSocio.Text = sDescr
                If edDaSocio.Text = "0" Then
                    edASocio.Text = "9".PadRight(9, "9"c)
                Else
                    edASocio.Text = edDaSocio.Text
                End If
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    Private Sub edASocio_Validated(sender As Object, e As EventArgs) Handles edASocio.Validating

        Dim sDescr = String.Empty
        Dim sErrore = String.Empty

        Try
            If oCleScon Is Nothing Then Exit Sub
            ' Nine 9s, the same as the Load default, means no upper limit: the lookup is skipped
            ' and the description stays blank.
            If edASocio.Text = "9".PadRight(9, "9"c) Then
                xxASocio.Text = ""
                Exit Sub
            End If
            If Not oCleScon.edConto_Validated(CLN__STD.NTSCInt(edASocio.Text), sDescr, sErrore) Then
                oApp.MsgBoxErr(sErrore)
                edASocio.Text = "0"
                xxASocio.Text = ""
            Else
                xxASocio.Text = sDescr
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Private Sub edDaUva_Validated(sender As Object, e As EventArgs) Handles edDaUva.Validating

        Dim sDescr = String.Empty
        Dim sErrore = String.Empty

        Try

            If oCleScon Is Nothing Then Exit Sub
            ' The code is uppercased before the lookup, so the value checked and later used in the
            ' formula is in uppercase.
            edDaUva.Text = edDaUva.Text.ToUpper
            If Not oCleScon.edCodart_Validated(edDaUva.Text, sDescr, sErrore) Then
                oApp.MsgBoxErr(sErrore)
                edDaUva.Text = ""
                xxDaUva.Text = ""
            Else
                xxDaUva.Text = sDescr
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Private Sub edAUva_Validated(sender As Object, e As EventArgs) Handles edAUva.Validating

        Dim sDescr = String.Empty
        Dim sErrore = String.Empty

        Try

            If oCleScon Is Nothing Then Exit Sub
            ' The lowercase sentinel must be tested before ToUpper, which would turn it into 'Z's
            ' and force a lookup.
            If edAUva.Text = "z".PadRight(18, "z"c) Then
                xxAUva.Text = ""
                Exit Sub
            End If
            edAUva.Text = edAUva.Text.ToUpper
            If Not oCleScon.edCodart_Validated(edAUva.Text, sDescr, sErrore) Then
                oApp.MsgBoxErr(sErrore)
                edAUva.Text = ""
                xxAUva.Text = ""
            Else
                xxAUva.Text = sDescr
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

#End Region

End Class
