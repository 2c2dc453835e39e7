' Windows form for viewing and editing notes per account, held in the HHNOTEC table and filtered
' by account and date range. Init must run first: it sets the company, builds the form and creates
' the entity object (ocleTabe) that loads and saves the data. Load then sets up the controls,
' fills dsTabe through ocleTabe.Apri and binds it to the grid through dcTabe. Every path that can
' lose edits (closing, leaving a row, printing) goes through Salva first. Changing the account or
' either date reloads the grid through FiltraGriglia.
Imports System.ComponentModel
Imports DevExpress.XtraGrid

Partial Public Class FRM15NOTE

    ''' <summary>
    ''' Fixed values returned by the read-only Moduli properties below; nothing in this class
    ''' changes them after construction.
    ''' </summary>
    Private Moduli_P As Integer = 1073742335
    Private ModuliExt_P As Integer = 1073741823
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    '--------- QUESTA REGIONE E` PROTETTA, NON MODIFICARE ------------START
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
    ''' Entity object created in Init; every load, save, delete, restore and account check goes
    ''' through it, so it must exist before Load runs.
    ''' </summary>
    Public ocleTabe As CLE15NOTE
    ''' <summary>
    ''' Filled by ocleTabe.Apri; Load and FiltraGriglia read the HHNOTEC table from it, and
    ''' FormClosed disposes it.
    ''' </summary>
    Public dsTabe As DataSet
    ''' <summary>
    ''' Binding source between the HHNOTEC table and grTabe; Salva, delete and restore use its
    ''' current position as the row being worked on.
    ''' </summary>
    Public dcTabe As New BindingSource
    ''' <summary>
    ''' Call parameters passed to Init; Load reads strParam from them to open on a new row or on a
    ''' given account.
    ''' </summary>
    Public oCallParams As CLE__CLDP

    '--------- QUESTA REGIONE E` PROTETTA, NON MODIFICARE ------------STOP

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) _
                As Boolean
        Dim sErrore As String
        Dim oTabe As Object = Nothing


        ' A non-empty Ditta argument overrides the application's current company, for example when
        ' another form opens this one for a specific company.
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        '--------- QUESTA REGIONE E` PROTETTA, NON MODIFICARE ------------START
        InitializeComponent()
        ' Makes the designer size the smallest size the user can shrink the form to, so this must
        ' come after InitializeComponent.
        MinimumSize = Size
        '--------- QUESTA REGIONE E` PROTETTA, NON MODIFICARE --------------STOP

        sErrore = ""
        ' Crea le istanze di tutti gli oggetti Entity
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15NOTE", "BE15NOTE", oTabe, sErrore, False, "", "") Then
            ' The entity's error text is wrapped in pipes, so an empty error still shows up as
            ' "||" in the message.
            oApp.MsgBoxErr(oApp.Tr(Me, 128182574024687500, "ERRORE in fase di creazione Entity:" + vbCrLf + "|" + sErrore + "|"))
            Return False
        End If
        ' The handler is attached only after creation succeeds, so entity events reach
        ' GestisciEventiEntity from here on.
        ocleTabe = oTabe
        AddHandler ocleTabe.RemoteEvent, AddressOf GestisciEventiEntity

        ' Qui imposta le variabili generali dell'Oggetto Entity
        ' per la gestione dei controlli (lookup o manuale).
        ' Qui è possibile aggiungere:
        ' controlli di colonne di Stored Procedure
        ' particolari operazioni di configurazioni di oggetti Entity

        ' Attenzione parametri fissi da chiamare
        If Not ocleTabe.Init(oApp, NTSScript, oMenu.oCleComm, "HHNOTEC", False, "", "") Then Return False

        ' Returning False at any earlier step tells the caller the form is not usable, because
        ' ocleTabe would be missing or not set up.
        Return True

    End Function

    Public Overridable Sub InitControls()
        ' Suspends control initialisation until the matching call with True at the end, which sits
        ' outside the Try so it runs even if a step fails.
        InitControlsBeginEndInit(Me, False)
        Try

            '--------- QUESTA REGIONE E` PROTETTA, NON MODIFICARE ------------STOP

            Try

                ' Qui personalizzazione del comportamento dei campi non
                ' legati ad alcuna proprieta' dell'oggetto Bn__Stim
                tlbNuovo.GlyphPath = oApp.ChildImageDir + "\new.png"
                ' The toolbar images are set inside their own Try with an empty Catch, so a
                ' missing image file does not stop the grid columns below from being set up.
                tlbSalva.GlyphPath = oApp.ChildImageDir + "\save.png"
                tlbCancella.GlyphPath = oApp.ChildImageDir + "\delete.png"
                tlbRipristina.GlyphPath = oApp.ChildImageDir + "\restore.png"
                tlbZoom.GlyphPath = oApp.ChildImageDir + "\zoom.png"
                tlbStampa.GlyphPath = oApp.ChildImageDir + "\print.png"
                tlbStampaVideo.GlyphPath = oApp.ChildImageDir + "\prnscreen.png"
                tlbEsci.GlyphPath = oApp.ChildImageDir + "\exit.png"


            Catch ex As Exception

            End Try

            tlbMain.NTSSetToolTip()
            ' The filter field and the grid's account column get the same parameters, so both
            ' accept the same kind of account code.
            edConto.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128595426235156250, "Conto"), 4)

            grvTabe.NTSSetParam(oMenu, oApp.Tr(Me, 128230023372468841, "Griglia note clienti"))
            tb_conto.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 128230023372625014, "Conto"), 4)
            tb_desconto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023372781187, "Descr. Conto"), 50, False)
            tb_datanota.NTSSetParamDATA(oMenu, oApp.Tr(Me, 128230023372937360, "Data"), False)
            tb_testo.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023373093533, "Testo"), 50, False)

            tb_desconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            tb_desconto.OptionsFilter.AllowFilter = True

            ' The account description is shown only; it is disabled and read-only but can still be
            ' sorted and filtered like the date and text columns.
            tb_desconto.Enabled = False
            tb_desconto.OptionsColumn.ReadOnly = True
            tb_datanota.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            tb_datanota.OptionsFilter.AllowFilter = True

            tb_testo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            tb_testo.OptionsFilter.AllowFilter = True

            ' Account and date are the two required columns; a row missing either should not get
            ' past the save checks.
            tb_conto.NTSSetRichiesto()
            tb_datanota.NTSSetRichiesto()

            ' The script hook runs last, so any custom script can override the defaults set above.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' Frees the binding source and the dataset when the form closes; errors here are ignored
    ''' because the form is already gone.
    ''' </summary>
    Public Overridable Sub FRM15NOTE_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try

            '--------- QUESTA REGIONE E` PROTETTA, NON MODIFICARE ------------START
            dcTabe.Dispose()
            If dsTabe IsNot Nothing Then
                dsTabe.Dispose()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closing is cancelled when Salva returns False, for example when the user cancels the save
    ''' prompt or a check fails, so unsaved edits keep the form open.
    ''' </summary>
    Public Overridable Sub FRM15NOTE_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try

            If Not Salva() Then
                e.Cancel = True
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")

        End Try


    End Sub


    ''' <summary>
    ''' Opens with the account filter at 0 and the dates covering the current calendar year (01/01
    ''' to 31/12 in day/month order). The first load then uses those values.
    ''' </summary>
    Public Overridable Sub FRM15NOTE_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            InitControls()

            edConto.Text = "0"
            edDaData.Text = "01/01/" & Date.Today.Year.ToString
            edAData.Text = "31/12/" & Date.Today.Year.ToString
            If ocleTabe.Apri(DittaCorrente, dsTabe) Then
                dcTabe.DataSource = dsTabe.Tables("HHNOTEC")
                ' Marks the freshly loaded rows as unchanged, so they are not treated as pending
                ' edits when Salva checks the current row.
                dsTabe.AcceptChanges()
                grTabe.DataSource = dcTabe

                ' Rules are applied only after the grid is bound, so they act on the loaded
                ' columns.
                GctlSetRoules()
                If oCallParams IsNot Nothing Then
                    ' A parameter starting with "NUOV;" asks for a new row. Any other value is
                    ' read from its sixth character onward as an account code. For example
                    ' "XXXX;123" yields "123".
                    If Strings.Left(oCallParams.strParam, 5) = "NUOV;" Then
                        If grvTabe.NTSAllowInsert Then
                            ' Moves to the last row and sends a Down keystroke, so the grid steps
                            ' past the last row; this happens only when the grid allows inserts.
                            dcTabe.MoveLast()
                            System.Windows.Forms.SendKeys.Send("{DOWN}")
                        End If
                    Else
                        If Mid(oCallParams.strParam, 6) <> "" Then
                            ' Selects the first row whose tb_conto text equals the requested code;
                            ' if no row matches, the position is left where it was.
                            For i As Integer = 0 To dcTabe.List.Count - 1
                                If CType(dcTabe(i), DataRowView).Item("tb_conto").ToString = Mid(oCallParams.strParam, 6) Then
                                    dcTabe.Position = i
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                End If

            Else
                ' If the data cannot be opened, the form closes right away instead of showing an
                ' empty grid.
                Me.Close()
            End If

            '--------- QUESTA REGIONE E` PROTETTA, NON MODIFICARE ------------STOP

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub grvTabe_NTSFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvTabe.NTSFocusedRowChanged
        Try
            ' On rows that already have a non-zero account the account column is disabled, so an
            ' existing note cannot be moved to another account. Rows with account 0, such as new
            ' ones, go back to the column's normal state.
            If NTSCInt(grvTabe.GetFocusedRowCellValue(tb_conto).ToString.Trim) <> 0 Then
                tb_conto.Enabled = False

            Else
                GctlSetVisEnab(tb_conto, False)
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Sub grvTabe_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvTabe.NTSBeforeRowUpdate
        Try
            ' Leaving an edited row goes through Salva; if it fails, the row change is blocked and
            ' the user stays on the row.
            If Not Salva() Then
                e.Allow = False
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Private Sub grvTabe_NTSNewRow(ByVal sender As Object, ByVal e As System.EventArgs) Handles grvTabe.NTSNewRow
        Try
            ' Fills in a new row's account from the filter field when the row has none yet. For
            ' example, a filter of "12" puts 12 in tb_conto; a filter of 0 leaves it empty.
            If NTSCInt(grvTabe.GetFocusedRowCellValue(tb_conto).ToString.Trim) = 0 Then
                If NTSCInt(edConto.Text) > 0 Then
                    grvTabe.NTSGetCurrentDataRow().Item("tb_conto") = NTSCInt(edConto.Text)
                End If
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub edDaconto_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edConto.Validated
        Dim sDescri As String = ""
        Dim sMess As String = ""


        Try

            ' The Validated event can fire before Init has created the entity, for example during
            ' form setup; in that case there is nothing to check against.
            If ocleTabe Is Nothing Then
                Exit Sub    ' Esce se non è inizializzato il suo Entity e quindi il suo Init (associato da fuori).
            End If
            ' The entity checks the account and returns its description or an error message
            ' through the two ByRef strings. An invalid account resets the filter to 0 and clears
            ' the description.
            If Not ocleTabe.edConto_Validated(NTSCInt(edConto.Text), sDescri, sMess) Then
                oApp.MsgBoxErr(sMess)
                edConto.Text = "0"
                xxConto.Text = ""
            Else
                xxConto.Text = sDescri
            End If

            ' The grid is reloaded even after a reset to 0, so it always matches what the filter
            ' fields show.
            FiltraGriglia()

        Catch ex As Exception
            GestErr(ex, Me, "")

        End Try
    End Sub

    Public Overridable Sub edDaData_ValidatedAndChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edDaData.ValidatedAndChanged
        FiltraGriglia()
    End Sub

    Public Overridable Sub edAData_ValidatedAndChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edAData.ValidatedAndChanged
        FiltraGriglia()
    End Sub

    ''' <summary>
    ''' Returns True when the current row needs no saving or was saved. It returns False when the
    ''' user cancels, a check fails or the entity save fails, and callers use this to block closing,
    ''' row changes or printing.
    ''' </summary>
    Public Overridable Function Salva() As Boolean
        Try
            ' Commits the value of the control being edited, so the row-state check below sees the
            ' latest input.
            ValidaLastControl()

            Select Case grvTabe.NTSSalvaRigaCorrente(dcTabe, ocleTabe.RecordIsChanged, False)
                Case DialogResult.Yes
                    ' Yes means save: the field checks run first, then the entity writes with
                    ' False, unlike the delete path, which passes True.
                    If Not GctlControllaOutNotEqual() Then
                        Return False
                    End If
                    If Not ocleTabe.Salva(False) Then
                        Return False
                    End If

                Case DialogResult.No
                    ' No means discard: the row is restored, passing a null sender so the restore
                    ' handler can tell this call from a toolbar click.
                    tlbRipristina_ItemClick(Nothing, Nothing)

                Case DialogResult.Cancel
                    Return False

                Case DialogResult.Abort
                Case Else
                    ' Nessuna modifica
            End Select
            Return True

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Function

    ''' <summary>
    ''' nDestin comes from the toolbar: 1 for the print button and 0 for the print-preview button.
    ''' The current row is saved before the report starts, so the printout includes it.
    ''' </summary>
    Public Overridable Sub Stampa(ByVal nDestin As Integer)
        Dim oRpt As Object
        Dim sFilePars As String = ""
        Dim sReportName As String = ""
        Dim nRetVal As Integer = 0

        Try

            If Not Salva() Then
                Exit Sub
            End If

            sFilePars = "BSVICLNT.RPT"
            sReportName = "Note clienti"
            ' Returns a two-dimensional array with one column per report, or Nothing when there is
            ' nothing to print.
            oRpt = oMenu.ReportPEInit(oApp.Ditta, Me, "BS15NOTE", "Reports1", " ", 0, nDestin, _
                                             sFilePars, False, sReportName, False)

            If oRpt Is Nothing Then
                Exit Sub
            End If

            ' Columns start at 1; in each one, item 0 is the report handle and item 2 is the
            ' selection formula, which is resolved against this form before the report runs.
            For i As Integer = 1 To UBound(oRpt, 2)
                nRetVal = oMenu.PESetSelectionFormula(NTSCInt(CType(oRpt, Array).GetValue(0, i)), CrpeResolveFormula(Me, CStr(CType(oRpt, Array).GetValue(2, i)), ""))
                nRetVal = oMenu.ReportPEVai(NTSCInt(CType(oRpt, Array).GetValue(0, i)))
            Next

        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Copies the three filter fields into the entity and reloads. If Apri fails, the grid keeps
    ''' its previous rows and bindings.
    ''' </summary>
    Public Overridable Sub FiltraGriglia()
        Try
            ocleTabe.Conto = NTSCInt(edConto.Text)
            ocleTabe.DaData = NTSCDate(edDaData.Text)
            ocleTabe.AData = NTSCDate(edAData.Text)

            If ocleTabe.Apri(DittaCorrente, dsTabe) Then
                ' Old bindings are cleared before the new table is bound, so controls do not stay
                ' attached to the old dataset's rows.
                NTSFormClearDataBinding(Me)
                dcTabe.DataSource = dsTabe.Tables("HHNOTEC")
                dsTabe.AcceptChanges()
                grTabe.DataSource = dcTabe
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    ' TLBMAIN
    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        Try
            ' New rows get their account from the filter through the NTSNewRow handler.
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
            If grvTabe.NTSGetCurrentDataRow Is Nothing Then
                Exit Sub
            End If
            ' The entity's pre-delete check comes first. The row is saved with True only after the
            ' grid has actually removed it, so a refused deletion writes nothing.
            If ocleTabe.TestPreCancella(grvTabe.NTSGetCurrentDataRow) Then
                If grvTabe.NTSDeleteRigaCorrente(dcTabe, True, Nothing) Then
                    ocleTabe.Salva(True)
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")

        End Try
    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            ' The flag is True for a toolbar click and False when Salva calls this with a null
            ' sender. The entity then reloads the current position under the active filter of the
            ' binding source.
            If grvTabe.NTSRipristinaRigaCorrenteBefore(dcTabe, IIf(sender Is Nothing, False, True)) Then
                ocleTabe.Ripristina(dcTabe.Position, dcTabe.Filter)
                grvTabe.NTSRipristinaRigaCorrenteAfter()
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Try
            ' Runs the standard lookup for the focused field.
            NTSCallStandardZoom()

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub


    Public Overridable Sub tlbStampa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        Try
            Stampa(1)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
        Try
            Stampa(0)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            ' Closing still goes through FormClosing, so unsaved changes trigger the save prompt.
            Me.Close()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbImpostaStampante_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImpostaStampante.ItemClick
        Try
            ' Opens the printer settings used by Stampa.
            oMenu.ReportImposta(Me)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub


End Class
