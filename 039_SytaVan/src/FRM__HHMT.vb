' Edits the rows of the TABHHMT table as code and description pairs in a grid, through an entity
' object loaded at run time. Init must run before the form loads: it stores the menu, app and call
' parameters, picks the company, creates and initialises the entity, and only then builds the
' controls. Load then sets up the controls, has the entity open the DataSet and binds its table to
' the grid through dcHhmt. Every exit path for pending edits goes through Salva: closing the form,
' committing a grid row and the Restore button all use the entity's save or restore. The Moduli
' properties shadow base members with fixed values.
Partial Public Class FRM__HHMT

#Region " Dichiarazioni "

    ''' <summary>
    ''' Returns its backing field. Shadows hides any base member with this name, so code that holds
    ''' the form as its base type reads the base value instead.
    ''' </summary>
    Public Shadows ReadOnly Property Moduli() As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Private Moduli_P As Integer = 1073741823

    Public Shadows ReadOnly Property ModuliExt() As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    Private ModuliExt_P As Integer = 1073741823

    Public Shadows ReadOnly Property ModuliSup() As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Private ModuliSup_P As Integer = 0

    Public Shadows ReadOnly Property ModuliSupExt() As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Private ModuliSupExt_P As Integer = 0

    Public Shadows ReadOnly Property ModuliPtn() As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Private ModuliPtn_P As Integer = 0

    Public Shadows ReadOnly Property ModuliPtnExt() As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property
    Private ModuliPtnExt_P As Integer = 0

    ''' <summary>
    ''' Set in Init and used by Load, the toolbar and Salva, so none of them work if Init failed or
    ''' was skipped.
    ''' </summary>
    Public oCleHhmt As CLE__HHMT
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Passed to the entity's Init and then used in Load to pick the DataTable, so both uses must
    ''' name the same table.
    ''' </summary>
    Public strNomeTabella As String = "TABHHMT"
    Public dsHhmt As DataSet
    ''' <summary>
    ''' Sits between the DataTable and the grid; its Position and Filter tell the entity which row
    ''' to restore.
    ''' </summary>
    Public dcHhmt As New BindingSource


#End Region

#Region " Init "

    ''' <summary>
    ''' Returns False if the entity cannot be created or initialised, and in both cases
    ''' InitializeComponent is never called, so the controls do not exist.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU,
                         ByRef Param As CLE__CLDP,
                         Optional ByVal Ditta As String = "",
                         Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        Dim strErr As String = ""
        Dim oEnt As Object = Nothing

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' An empty Ditta falls back to the application's current company.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        'Crea oCleHhmt
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir,
                             "BN__HHMT", "BE__HHMT", oEnt, strErr, False, "", "") Then
            oApp.MsgBoxErr(oApp.Tr(Me, 128182574024687500, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & strErr & "|"))
            Return False
        End If

        oCleHhmt = CType(oEnt, CLE__HHMT)
        ' Attached before the entity's Init, so any event it raises during Init already reaches
        ' GestisciEventiEntity.
        AddHandler oCleHhmt.RemoteEvent, AddressOf GestisciEventiEntity

        If Not oCleHhmt.Init(oApp, NTSScript, oMenu.oCleComm, strNomeTabella, False, "", "") Then
            Return False
        End If


        ' ''- Se in una DLL esterna, inizializza i componenti grafici
        InitializeComponent()

        ' Runs after InitializeComponent, so the designer size becomes the smallest size the
        ' window can be resized to.
        Me.MinimumSize = Me.Size

        Return True

    End Function

#End Region


#Region "InitControls"

    Public Overridable Sub InitControls()

        ' Paired with the call at the end; that call sits outside the Try, so it still runs after
        ' an error that GestErr handles.
        InitControlsBeginEndInit(Me, False)

        Try

            'Icona Bottoni
            Try
                tlbNuovo.GlyphPath = oApp.ChildImageDir + "\new.png"
                tlbCancella.GlyphPath = oApp.ChildImageDir + "\delete.png"
                tlbRipristina.GlyphPath = oApp.ChildImageDir + "\restore.png"
                tlbZoom.GlyphPath = oApp.ChildImageDir + "\zoom.png"
                tlbGuida.GlyphPath = oApp.ChildImageDir + "\help.png"
                tlbEsci.GlyphPath = oApp.ChildImageDir + "\exit.png"
            Catch ex As Exception
            End Try

            ' '*INPUT
            tlbMain.NTSSetToolTip()
            grvHhmt.NTSSetParam(oMenu, oApp.Tr(Me, 128230023372468841, "Griglia Menzione Tradizionale 6.7"))
            tb_codhhmt.NTSSetParamSTR(oMenu, oApp.Tr(Me, 132688302250231212, "Codice"), 30, False)
            tb_deshhmt.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023372781187, "Descrizione"), 250, False)

            ' Both the code and the description are marked required.
            tb_codhhmt.NTSSetRichiesto()
            tb_deshhmt.NTSSetRichiesto()

            ' '*SCRIPT
            NTSScriptExec("InitControls", Me, Nothing)

        Catch objErr As Exception
            GestErr(objErr, Me, "")
        End Try

        InitControlsBeginEndInit(Me, True)

    End Sub

#End Region


#Region " Load, FormClosing, Ecc. "

    Public Overridable Sub FRM__HHMT_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try

            InitControls()

            ' If opening fails, Close raises FormClosing, which runs Salva on a grid that has no
            ' bound data.
            If Not oCleHhmt.Apri(DittaCorrente, dsHhmt) Then
                Close()
                Exit Sub
            End If

            dcHhmt.DataSource = dsHhmt.Tables(strNomeTabella)
            ' Marks every loaded row unchanged, so the grid starts with no pending edits.
            dsHhmt.AcceptChanges()

            grHhmt.DataSource = dcHhmt

            GctlSetRoules()

            If oCallParams IsNot Nothing Then
            End If

        Catch objErr As Exception
            GestErr(objErr, Me, "")
        End Try

    End Sub

    ''' <summary>
    ''' Closing is cancelled when Salva returns False: on Cancel, on a failed save, or after an
    ''' exception.
    ''' </summary>
    Public Overridable Sub FRM__HHMT_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            If Not Salva() Then
                e.Cancel = True
            End If

        Catch objErr As Exception
            GestErr(objErr, Me, "")
        End Try

    End Sub

    ''' <summary>
    ''' Runs on each change of focused row so that only rows without a code can have their code
    ''' edited.
    ''' </summary>
    Public Overridable Sub grvHhmt_NTSFocusedRowChanged(ByVal sender As Object,
                                         ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvHhmt.NTSFocusedRowChanged

        Try
            ' If the code is not empty, the row is treated as existing and its
            ' code is locked. Otherwise GctlSetVisEnab decides whether the column can be edited.
            If Convert.ToString(grvHhmt.GetFocusedRowCellValue(tb_codhhmt)).Trim() <> "" Then
                tb_codhhmt.Enabled = False
            Else
                GctlSetVisEnab(tb_codhhmt, False)
            End If

        Catch objErr As Exception
            GestErr(objErr, Me, "")
        End Try

    End Sub

    ''' <summary>
    ''' The grid commits a row only when Salva accepts it, so a refused or failed save keeps the row
    ''' in edit mode.
    ''' </summary>
    Public Overridable Sub grvHhmt_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvHhmt.NTSBeforeRowUpdate

        Try
            If Not Salva() Then
                e.Allow = False
            End If

        Catch objErr As Exception
            GestErr(objErr, Me, "")
        End Try

    End Sub

#End Region

#Region " Comandi toolbar "

    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick

        Try
            ValidaLastControl()     'solo per forzare l'update dell'grid!
            grvHhmt.NTSNuovo("")

        Catch objErr As Exception
            GestErr(objErr, Me, "")
        End Try

    End Sub

    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick

        Try
            ValidaLastControl()
            ' Does nothing when no row is focused or the user declines; only a confirmed delete
            ' reaches the entity's Salva(True).
            If grvHhmt.NTSGetCurrentDataRow Is Nothing Then Exit Sub
            If NTSChiediCancella(grvHhmt) = System.Windows.Forms.DialogResult.No Then Exit Sub

            '- Cancellazione immediata
            oCleHhmt.Salva(True)

        Catch objErr As Exception
            GestErr(objErr, Me, "")
        End Try

    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick

        Try
            ' Passes True when triggered by a real event and False when called with a Nothing
            ' sender.
            If Not grvHhmt.NTSRipristinaRigaCorrenteBefore(dcHhmt, IIf(sender Is Nothing, False, True)) Then Exit Sub
            ' Gives the position and filter of the binding source, so the entity restores the row
            ' as seen through the current view.
            oCleHhmt.Ripristina(dcHhmt.Position, dcHhmt.Filter)
            grvHhmt.NTSRipristinaRigaCorrenteAfter()

        Catch objErr As Exception
            GestErr(objErr, Me, "")
        End Try

    End Sub

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick

        Try
            NTSCallStandardZoom()

        Catch objErr As Exception
            GestErr(objErr, Me, "")
        End Try

    End Sub

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick

        Try
            ' Sends an F1 keystroke, so help goes through the same path as pressing F1.
            NTSSendKeys.SendWait(0, "{F1}")

        Catch objErr As Exception
            GestErr(objErr, Me, "")
        End Try

    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick

        Try
            ' Does not save directly: FormClosing runs Salva, which may cancel the close.
            Close()

        Catch objErr As Exception
            GestErr(objErr, Me, "")
        End Try

    End Sub

#End Region

#Region " Salva "

    ''' <summary>
    ''' Returns True after a successful save, after discarding changes on No, or for any other
    ''' dialog result. It returns False on Cancel or on a failed save. An exception is passed to
    ''' GestErr and the function falls out with Boolean's default, False.
    ''' </summary>
    Public Overridable Function Salva() As Boolean

        Try
            ' Runs first so the edit still open in the focused control reaches the grid before
            ' RecordIsChanged is checked.
            ValidaLastControl()

            Select Case NTSChiediSalva(grvHhmt, oCleHhmt.RecordIsChanged)
                Case Windows.Forms.DialogResult.Yes
                    If Not oCleHhmt.Salva(False) Then Return False

                Case Windows.Forms.DialogResult.No
                    oCleHhmt.Ripristina(dcHhmt.Position, dcHhmt.Filter)

                Case Windows.Forms.DialogResult.Cancel
                    Return False
            End Select

            Return True

        Catch objErr As Exception
            GestErr(objErr, Me, "")
        End Try

    End Function

#End Region


End Class
