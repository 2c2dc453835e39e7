' Lets the user edit a grid of rows from table TABHHAS, each row holding a year, an article, an
' agent, a customer, two quantity columns (labelled assigned and booked) and an N/S/B control
' flag. Init must run before the form loads: it stores the menu, app and call parameters, builds
' the controls and creates the entity that reads and writes the rows. Load then opens the data
' into dsHhas and binds it through dcTabe to the grid. The year, article, agent and customer
' header fields push their values into the entity and rebuild the binding filter, and a set field
' locks the matching grid column and seeds new rows. Pending edits pass through Salva before
' closing, leaving a row, printing, exiting and recalculating, and the two bulk toolbar commands
' reload the dataset when they succeed.
#Region "Imports"

Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports SytaVan.CLN__STD

#End Region

Partial Public Class FRM15HHAS
    Inherits FRM__CHIL

#Region "Dichiarazioni"



    'Entity
    Public oCleHhas As CLE15HHAS

    ''' <summary>
    ''' Call parameters passed to Init and read by Load, which uses strParam to position the grid or
    ''' to open on a new row.
    ''' </summary>
    Public oCallParams As CLE__CLDP

    ''' <summary>
    ''' Filled by oCleHhas.Apri. It is replaced with a new DataSet whenever a bulk command reloads,
    ''' and disposed when the form closes.
    ''' </summary>
    Public dsHhas As DataSet

    ''' <summary>
    ''' Binding between TABHHAS and the grid. Its Filter is built by FiltraGriglia, and its Position
    ''' and Filter are passed to the entity when a row is restored.
    ''' </summary>
    Public dcTabe As New BindingSource()

#End Region

#Region "Variabili e Proprieta'"

    ''' <summary>
    ''' None of these module values is assigned anywhere else in this class, so the read-only
    ''' properties below always return these initial values.
    ''' </summary>
    Private Moduli_P As Integer = 512

    Private ModuliExt_P As Integer = 0

    Private ModuliSup_P As Integer = 0

    Private ModuliSupExt_P As Integer = 0

    Private ModuliPtn_P As Integer = 0

    Private ModuliPtnExt_P As Integer = 0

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
#End Region

#Region "Add Code"

#Region "Init"

    ''' <summary>
    ''' Returns False and shows an error when the entity cannot be created or fails its own Init, so
    ''' the caller must not show the form then. oMenu and oApp are set before InitializeComponent
    ''' because the code after it depends on them.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, _
                         ByRef Param As CLE__CLDP, _
                         Optional ByVal Ditta As String = "", _
                         Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = (oMenu.App)
        oCallParams = Param

        ' An empty Ditta means the form works on the application's current company.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""
        '--------------
        'INITIALIZECOMPONENT
        InitializeComponent()
        'DIMENSIONE MINIMA FINESTRA
        MinimumSize = Size

        ' The instantiation call fills these two by reference: the created object on success, or
        ' the error text on failure.
        Dim strErrore As String = ""
        Dim oEnte As Object = Nothing

        'ISTANZIAMENTO Dll 
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15HHAS", "BE15HHAS", oEnte, strErrore, False, "", "") Then
            oApp.MsgBoxErr(oApp.Tr(Me, 127791222114375000, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & strErrore & "|"))
            Return False
        Else
            oCleHhas = CType(oEnte, CLE15HHAS)
            ' Entity events are routed to GestisciEventiEntity for the life of the form.
            AddHandler oCleHhas.RemoteEvent, AddressOf GestisciEventiEntity
            ' FINE ISTANZIAMENTO DLL

            If Not oCleHhas.Init(oApp, oScript, oMenu.oCleComm, "TABHHAS", False, "", "") Then Return False

            Return True
        End If

    End Function

#End Region

#Region "InitControls"
    ''' <summary>
    ''' Sets the toolbar images, the editor types and ranges of the header fields and grid columns,
    ''' and which columns can be sorted, filtered or edited. A failure is reported through GestErr
    ''' without stopping the form.
    ''' </summary>
    Public Overridable Sub InitControls()
        Try

            ' A missing image file only leaves a button without its glyph, so any error here is
            ' swallowed.
            Try
                tlbNuovo.GlyphPath = oApp.ChildImageDir & "\" & "new.png"
                tlbSalva.GlyphPath = oApp.ChildImageDir & "\" & "save.png"
                tlbCancella.GlyphPath = oApp.ChildImageDir & "\" & "delete.png"
                tlbRipristina.GlyphPath = oApp.ChildImageDir & "\" & "restore.png"
                tlbZoom.GlyphPath = oApp.ChildImageDir & "\" & "zoom.png"
                tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\" & "options.png"
                tlbStampa.GlyphPath = oApp.ChildImageDir & "\" & "print.png"
                tlbStampaVideo.GlyphPath = oApp.ChildImageDir & "\" & "prnscreen.png"
                tlbGuida.GlyphPath = oApp.ChildImageDir & "\" & "help.png"
                tlbEsci.GlyphPath = oApp.ChildImageDir & "\" & "exit.png"
            Catch ex As Exception
                'Non blocca il programma
            End Try

            tlbMain.NTSSetToolTip()

            ' Lookup rows for the control-flag column: the grid stores the cod value and shows
            ' val, so a cell holding "B" displays "Bloccante".
            Dim dtTmp As New System.Data.DataTable
            dtTmp.Columns.Add("cod", GetType(String))
            dtTmp.Columns.Add("val", GetType(String))
            dtTmp.Rows.Add(New Object() {"N", "No"})
            dtTmp.Rows.Add(New Object() {"S", "Sì"})
            dtTmp.Rows.Add(New Object() {"B", "Bloccante"})
            dtTmp.AcceptChanges()


            ' The year accepts 0 to 2099 with at most four digits. 0 is the value Load puts here,
            ' and it is passed on to the filter, the print formula and the recalculation.
            edAnno.NTSSetParam(oMenu, oApp.Tr(Me, 128649229126250012, "Anno"), "0", 4, 0, 2099)
            edCodart.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128649229126250013, "Articolo"), NTSTextBoxStr.MD_TYPE_TABE.TIPO_ARTICO, True)
            edAgente.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128649229126250014, "Agente"), NTSTextBoxNum.MD_TYPE_TABE.TIPO_TABCAGE)
            edCliente.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128649229126250015, "Cliente"), NTSTextBoxNum.MD_TYPE_TABE.TIPO_ANAGRA)

            grvTabe.NTSSetParam(oMenu, oApp.Tr(Me, 128649229126250001, "Griglia assegnato agenti"))
            tb_anno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128649229126250002, "Anno"), "0", 4, 0, 2099)
            tb_codhhar.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 128649229126250003, "Codice articolo"), NTSTextBoxStr.MD_TYPE_TABE.TIPO_ARTICO, False)
            tb_deshhar.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128649229126250004, "Descrizione articolo"), 0, True)
            tb_codhhcage.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 128649229126250005, "Codice agente"), NTSTextBoxNum.MD_TYPE_TABE.TIPO_TABCAGE)
            tb_deshhcage.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128649229126250006, "Nominativo agente"), 0, True)
            ' Both quantity columns allow up to eight digits, 0 to 99999999.
            tb_qtaasse.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128649229126250007, "Assegnato"), "0", 8, 0, 99999999)
            tb_qtaord.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128649229126250008, "Prenotato"), "0", 8, 0, 99999999)
            tb_controllo.NTSSetParamCMB(oMenu, oApp.Tr(Me, 128649229126250009, "Controllo assegnato"), dtTmp, "val", "cod")
            tb_codconto.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 128649229126250010, "Codice cliente"), NTSTextBoxNum.MD_TYPE_TABE.TIPO_ANAGRA)
            tb_desconto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128649229126250011, "Ragione sociale"), 0, True)

            edAnno.NTSSetParamZoom("")

            ' Year and article code are marked as required in each row.
            tb_anno.NTSSetRichiesto()
            tb_codhhar.NTSSetRichiesto()

            tb_anno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            'Setup del OptionsFilter.AllowFilter per le colonne da poter filtrare 
            tb_anno.OptionsFilter.AllowFilter = True
            ' The year column is never editable, so a row's year comes only from edAnno through
            ' grvTabe_InitNewRow.
            tb_anno.Enabled = False
            tb_anno.OptionsColumn.ReadOnly = True

            tb_codhhar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            tb_codhhar.OptionsFilter.AllowFilter = True
            tb_deshhar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            tb_deshhar.OptionsFilter.AllowFilter = False
            ' The description columns are read-only and cannot be filtered because they are
            ' lookups beside the code columns.
            tb_deshhar.Enabled = False
            tb_deshhar.OptionsColumn.ReadOnly = True
            tb_codhhcage.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            tb_codhhcage.OptionsFilter.AllowFilter = True
            tb_deshhcage.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            tb_deshhcage.OptionsFilter.AllowFilter = False
            tb_deshhcage.Enabled = False
            tb_deshhcage.OptionsColumn.ReadOnly = True
            tb_qtaasse.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            tb_qtaasse.OptionsFilter.AllowFilter = False
            tb_qtaord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            tb_qtaord.OptionsFilter.AllowFilter = False
            tb_controllo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            tb_controllo.OptionsFilter.AllowFilter = True
            tb_codconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            tb_codconto.OptionsFilter.AllowFilter = True
            tb_desconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            tb_desconto.OptionsFilter.AllowFilter = False
            tb_desconto.Enabled = False
            tb_desconto.OptionsColumn.ReadOnly = True

            ' The script hook runs last, so a script sees the fully configured controls.
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub
#End Region 'InitControls

#Region "Load"
    ''' <summary>
    ''' Form Load: if Apri fails the form closes at once. Otherwise it binds the data, resets the
    ''' header fields, applies the GctlSetRoules rules and positions the grid from the call
    ''' parameters.
    ''' </summary>
    Public Overridable Sub FRM15HHAS_Load(ByVal sender As Object, _
                              ByVal e As System.EventArgs) Handles Me.Load
        Try
            InitControls()
 
            If Not oCleHhas.Apri(DittaCorrente, dsHhas) Then
                Me.Close()
                Return
            End If

            dcTabe.DataSource = dsHhas.Tables("TABHHAS")
            ' AcceptChanges marks the loaded rows as unchanged, so the first save check does not
            ' see them as edits.
            dsHhas.AcceptChanges()

            grTabe.DataSource = dcTabe

            ' The header fields start empty (year 0, agent 0, customer 0, no article).
            ' FiltraGriglia is not called here, so the grid starts unfiltered.
            edAgente.Text = "0"
            edCliente.Text = "0"
            edAnno.Text = "0"
            edCodart.Text = ""

            GctlSetRoules()


            If Not oCallParams Is Nothing Then
                ' A parameter starting with "NUOV;" opens on the new-item row. The grid keeps that
                ' row at the bottom, so the code moves to the last row and sends DOWN. Any other
                ' parameter has its first five characters skipped, and the rest is matched against
                ' tb_codhhar.
                If Strings.Left(oCallParams.strParam, 5) = "NUOV;" Then
                    ' The jump to the new row is only attempted when the grid allows inserts.
                    If grvTabe.NTSAllowInsert Then
                        dcTabe.MoveLast()
                        SendKeys.Send("{DOWN}")
                    End If
                Else
                    ' Example: strParam "ARTI;X100" gives Mid(..., 6) = "X100". The first row
                    ' whose tb_codhhar is exactly "X100" becomes current, and if none matches, the
                    ' position is left unchanged.
                    If Mid(oCallParams.strParam, 6) <> "" Then
                        Dim intRow As Integer
                        For intRow = 0 To dcTabe.List.Count - 1
                            If CType(dcTabe.Item(intRow), DataRowView)("tb_codhhar").ToString = Mid(oCallParams.strParam, 6) Then
                                dcTabe.Position = intRow
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

#End Region

#Region "Form-Closing"


    ''' <summary>
    ''' Closing is cancelled whenever Salva returns False, for example when the user chooses Cancel
    ''' or the entity save fails.
    ''' </summary>
    Public Overridable Sub FRM15HHAS_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not Salva() Then e.Cancel = True
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
#End Region

#Region "Form-Closed"
    ''' <summary>
    ''' The binding source and dataset are released after the form closes. Any error is ignored so
    ''' that closing always completes.
    ''' </summary>
    Public Overridable Sub FRM15HHAS_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            dcTabe.Dispose()
            dsHhas.Dispose()
        Catch
            'Non faccio nulla
        End Try
    End Sub
#End Region

#Region "Controlli"
    ''' <summary>
    ''' Every new row takes the year from edAnno. A code column is disabled only while its header
    ''' filter is set, so a new row inherits the article, agent or customer the grid is filtered on.
    ''' </summary>
    Private Sub grvTabe_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grvTabe.InitNewRow
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        View.SetRowCellValue(e.RowHandle, View.Columns("tb_anno"), edAnno.Text)
        If Not tb_codhhar.Enabled Then View.SetRowCellValue(e.RowHandle, View.Columns("tb_codhhar"), edCodart.Text)
        If Not tb_codhhcage.Enabled Then View.SetRowCellValue(e.RowHandle, View.Columns("tb_codhhcage"), edAgente.Text)
        If Not tb_codconto.Enabled Then View.SetRowCellValue(e.RowHandle, View.Columns("tb_codconto"), edCliente.Text)
    End Sub

    ''' <summary>
    ''' Raised before the grid commits a row. Refusing the update when Salva fails keeps the user on
    ''' the row.
    ''' </summary>
    Public Overridable Sub grvTabe_NTSBeforeRowUpdate(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvTabe.NTSBeforeRowUpdate
        Try
            If Not Salva() Then e.Allow = False
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
#End Region

#Region "Toolbar"
    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        Try
            ' Starts a new row in the grid, and grvTabe_InitNewRow then fills the filtered values.
            grvTabe.NTSNuovo("")

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub


    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Try
            Salva()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub


    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        Try
            ' NTSDeleteRigaCorrente can end without deleting, in which case nothing is saved.
            If Not grvTabe.NTSDeleteRigaCorrente(dcTabe, True, Nothing) Then Exit Sub

            ' The row removal is written through the entity with the flag True.
            oCleHhas.Salva(True)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub


    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            ' The restore is bracketed by the grid's Before and After calls, and it stops if the
            ' Before step declines.
            If Not grvTabe.NTSRipristinaRigaCorrenteBefore(dcTabe, True) Then Exit Sub

            ' The entity is given the current position and the active filter, so the restored row
            ' is the one shown under the current filter.
            oCleHhas.Ripristina(dcTabe.Position, dcTabe.Filter)

            grvTabe.NTSRipristinaRigaCorrenteAfter()

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub


    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Try
            NTSCallStandardZoom()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub


    Public Overridable Sub tlbStampa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        Try

            ' Print (destination 1) and preview (destination 0, see tlbStampaVideo) both save
            ' first and do nothing if the save fails.
            If Not Salva() Then Exit Sub
            Stampa(1)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub


    Public Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
        Try
            If Not Salva() Then Exit Sub
            Stampa(0)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub


    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Help is reached by simulating the F1 key rather than calling a help routine.
        SendKeys.Send("{F1}")
    End Sub


    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            If Not Salva() Then Exit Sub
            ' Close raises FormClosing, which calls Salva again before the form actually closes.
            Me.Close()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbImpostaStampante_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImpostaStampante.ItemClick
        Try
            oMenu.ReportImposta(Me)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbCaricaAgentiMancanti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCaricaAgentiMancanti.ItemClick
        Try

            ' Runs only with an article set and no agent filter. The user's answers choose the
            ' control flag: No gives "N", Yes then No gives "S", and Yes then Yes gives "B".
            If edCodart.Text.Trim <> "" AndAlso edAgente.Text = "0" Then
                Dim strControllo As String = "N"
                If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 127791958958285493, "Impostare il controllo sull'assegnato?")) = DialogResult.Yes Then
                    strControllo = "S"
                    If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 127791958958285494, "Il controllo sull'assegnato deve essere bloccante?")) = DialogResult.Yes Then strControllo = "B"

                End If
                ' On success the dataset is rebuilt and rebound, so the grid shows the rows the
                ' entity added. The current dcTabe.Filter is kept.
                If oCleHhas.CaricaAgentiMancanti(NTSCInt(edAnno.Text), edCodart.Text, strControllo) Then
                    dsHhas = New DataSet
                    oCleHhas.Apri(DittaCorrente, dsHhas)

                    dcTabe.DataSource = dsHhas.Tables("TABHHAS")
                    dsHhas.AcceptChanges()

                    grTabe.DataSource = dcTabe

                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub


    ''' <summary>
    ''' Pending edits are saved first, and nothing runs if that fails. Year 0 runs the recalculation
    ''' with 0, which the form label describes as ignoring the order year. bOk stays False when the
    ''' user declines, so no reload or message follows.
    ''' </summary>
    Public Overridable Sub tlbRicalcoloPrenotato_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRicalcoloPrenotato.ItemClick
        Dim bOk As Boolean
        Dim intAnno As Integer
        Try
            bOk = False
            If Salva() Then
                intAnno = NTSCInt(edAnno.Text)
                If intAnno = 0 Then

                    If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 127791958958285311, "Ricalcolo delle quantità prenotate?")) = DialogResult.Yes Then bOk = oCleHhas.RicalcoloPrenotato(intAnno)
                Else
                    If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 127791958958285312, "Ricalcolo delle quantità prenotate per l'anno " & intAnno.ToString & "?")) = DialogResult.Yes Then bOk = oCleHhas.RicalcoloPrenotato(intAnno)
                End If
                ' Same reload as in tlbCaricaAgentiMancanti_ItemClick, followed by a completion
                ' message.
                If bOk Then
                    dsHhas = New DataSet
                    oCleHhas.Apri(DittaCorrente, dsHhas)

                    dcTabe.DataSource = dsHhas.Tables("TABHHAS")
                    dsHhas.AcceptChanges()

                    grTabe.DataSource = dcTabe
                    oApp.MsgBoxInfo(oApp.Tr(Me, 128776115002254888, "Ricalcolo completato"))
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

#End Region

#Region "Salva Prima della exit"

    ''' <summary>
    ''' Central save check used by closing, row update, print, exit and recalculation, and it
    ''' returns False when the caller must stop. NTSSalvaRigaCorrente receives the entity's changed
    ''' flag and returns the user's choice.
    ''' </summary>
    Public Overridable Function Salva() As Boolean
        Salva = True
        Try

            ' The last edited control is validated first, so a value still in an editor is
            ' included in the check.
            ValidaLastControl()

            Select Case grvTabe.NTSSalvaRigaCorrente(dcTabe, oCleHhas.RecordIsChanged, False)
                Case System.Windows.Forms.DialogResult.Yes
                    ' Yes saves only after GctlControllaOutNotEqual accepts the row. If that check
                    ' fails, False is returned without calling the entity.
                    If Not GctlControllaOutNotEqual() Then Return False
                    If Not oCleHhas.Salva(False) Then
                        Salva = False
                    End If
                Case System.Windows.Forms.DialogResult.No
                    ' No throws away the current row's edits through the entity and still returns
                    ' True, so the caller goes on.
                    oCleHhas.Ripristina(dcTabe.Position, dcTabe.Filter)
                Case System.Windows.Forms.DialogResult.Cancel
                    Salva = False
                ' Abort does nothing and leaves the result True.
                Case System.Windows.Forms.DialogResult.Abort

            End Select

        Catch ex As Exception
            GestErr(ex, Me, "")
            Salva = False
        End Try
    End Function

#End Region

#Region "Stampa"

    ''' <summary>
    ''' Destination 1 prints and 0 previews. Selection is limited to the current company and the
    ''' year in edAnno.
    ''' </summary>
    Public Overridable Sub Stampa(ByVal nDestin As Integer)

        Dim arFields As Object = Nothing
        Dim nInd As Integer = 0, nRet As Integer = 0
        Dim strFormulaFinale As String = ""

        Try
            ' Example: company "X" and year 0 give {tabhhas.codditt} = 'X' AND {tabhhas.tb_anno} =
            ' 0.
            strFormulaFinale = "{tabhhas.codditt} = '" & DittaCorrente & "' AND {tabhhas.tb_anno} = " & edAnno.Text
            arFields = oMenu.ReportPEInit(oApp.Ditta, Me, "BS15HHAS", "Reports1", " ", 0, nDestin, "BS15HHAS.RPT", False, "Assegnato", False)


            ' Nothing from ReportPEInit means no report is run.
            If arFields Is Nothing Then
                Exit Sub
            End If

            ' arFields is two-dimensional. Along the second dimension, from index 1, entry 0 gives
            ' the report handle and entry 2 the formula that CrpeResolveFormula combines with
            ' strFormulaFinale.
            For nInd = 1 To UBound(arFields, 2)
                ' passa tutte le formule degli argomenti formattando le formule generali e di testata inserendo anche i campi delle righe 
                ' in testata

                nRet = oMenu.PESetSelectionFormula(NTSCInt(CType(arFields, Array).GetValue(0, nInd)), CrpeResolveFormula(Me, CStr(CType(arFields, Array).GetValue(2, nInd)), strFormulaFinale))

                ' CHIEDE ALLA REPORT ENGINE L'INVIO DEI DATI VERSO LA DESTINAZIONE DI STAMPA

                nRet = oMenu.ReportPEVai(NTSCInt(CType(arFields, Array).GetValue(0, nInd)))

            Next nInd


        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

#End Region

#Region "Ricerca in griglia"
    ''' <summary>
    ''' Builds a DataView-style filter from the header fields: the year is always included, and the
    ''' other fields only when set. Example: year 0, article "A1", agent 3, customer 0 gives tb_anno
    ''' = 0 AND tb_codhhar = (A1 as quoted by CStrSQL) AND tb_codhhcage = 3.
    ''' </summary>
    Public Overridable Sub FiltraGriglia()
        Try
            Dim strFiltro As String
            strFiltro = "tb_anno = " & edAnno.Text
            If edCodart.Text.Trim > "" Then strFiltro = strFiltro & " AND tb_codhhar = " & CStrSQL(edCodart.Text)
            If NTSCInt(edAgente.Text) > 0 Then strFiltro = strFiltro & " AND tb_codhhcage = " & edAgente.Text
            If NTSCInt(edCliente.Text) > 0 Then strFiltro = strFiltro & " AND tb_codconto = " & edCliente.Text

            dcTabe.Filter = strFiltro
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub edAnno_ValidatedAndChanged(sender As Object, e As System.EventArgs) Handles edAnno.ValidatedAndChanged
        ' Each header field is copied to the entity before filtering, so entity operations use the
        ' same selection the grid shows.
        oCleHhas.Anno = edAnno.TextInt
        FiltraGriglia()
    End Sub

    Public Overridable Sub edCodart_ValidatedAndChanged(sender As Object, e As System.EventArgs) Handles edCodart.ValidatedAndChanged
        oCleHhas.Codart = edCodart.Text.Trim()
        FiltraGriglia()
    End Sub

    ''' <summary>
    ''' Checks the article against ARTICO. An unknown code shows an error and is cleared, and the
    ''' description comes back through strDescr.
    ''' </summary>
    Public Overridable Sub edCodart_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edCodart.Validating
        Try
            Dim strDescr As String = ""
            Dim okCodice As Boolean = True
            If edCodart.Text.Trim() <> "" Then
                okCodice = oCleHhas.ocldBase.ValCodiceDb(edCodart.Text, oCleHhas.strDittaCorrente, "ARTICO", "S", strDescr, Nothing, "", "", "")
                If Not okCodice Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128659597701562549, "Codice articolo |" & edCodart.Text & "| non corretto"))
                    edCodart.Text = ""
                    okCodice = False
                End If
            End If
            xxCodart.Text = strDescr
            ' A set article locks the article column, which grvTabe_InitNewRow then fills from
            ' edCodart.
            tb_codhhar.Enabled = edCodart.Text.Trim() = ""
            tb_codhhar.OptionsColumn.ReadOnly = edCodart.Text.Trim() <> ""
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub edAgente_ValidatedAndChanged(sender As Object, e As System.EventArgs) Handles edAgente.ValidatedAndChanged
        oCleHhas.Agente = NTSCShort(edAgente.Text)
        FiltraGriglia()
    End Sub

    Public Overridable Sub edAgente_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edAgente.Validating
        Try
            Dim strDescr As String = ""
            Dim okCodice As Boolean = True
            ' Agent 0 means no agent filter and skips the lookup. An unknown code is reset to 0.
            If NTSCShort(edAgente.Text) <> 0 Then
                okCodice = oCleHhas.ocldBase.ValCodiceDb(edAgente.Text, oCleHhas.strDittaCorrente, "TABCAGE", "N", strDescr, Nothing, "", "", "")
                If Not okCodice Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128659597701192549, "Codice agente |" & edAgente.Text & "| non corretto"))
                    edAgente.Text = "0"
                    okCodice = False
                End If
            End If
            xxAgente.Text = strDescr
            tb_codhhcage.Enabled = edAgente.TextInt = 0
            tb_codhhcage.OptionsColumn.ReadOnly = edAgente.TextInt <> 0
            ' Agent and customer exclude each other: a nonzero agent disables the customer header
            ' field, and edCliente_Validating does the reverse.
            edCliente.Enabled = edAgente.TextInt = 0
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub


    Public Overridable Sub edCliente_ValidatedAndChanged(sender As Object, e As System.EventArgs) Handles edCliente.ValidatedAndChanged
        oCleHhas.Conto = edCliente.TextInt
        FiltraGriglia()
    End Sub

    Public Overridable Sub edCliente_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edCliente.Validating
        Try
            Dim strDescr As String = ""
            Dim okCodice As Boolean = True
            ' Customer 0 means no customer filter. Otherwise the code is checked against ANAGRA
            ' and reset to 0 if unknown.
            If NTSCInt(edCliente.Text) <> 0 Then
                okCodice = oCleHhas.ocldBase.ValCodiceDb(edCliente.Text, oCleHhas.strDittaCorrente, "ANAGRA", "N", strDescr, Nothing, "", "", "")
                If Not okCodice Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128659597701192549, "Codice cliente |" & edCliente.Text & "| non corretto"))
                    edCliente.Text = "0"
                    okCodice = False
                End If
            End If
            xxCliente.Text = strDescr
            tb_codconto.Enabled = edCliente.TextInt = 0
            tb_codconto.OptionsColumn.ReadOnly = edCliente.TextInt <> 0
            ' A nonzero customer disables the agent field, so only one of the two filters can be
            ' set at a time.
            edAgente.Enabled = edCliente.TextInt = 0
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
#End Region

#End Region

End Class
