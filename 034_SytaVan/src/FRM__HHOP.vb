' Backs a grid form for editing rows of the TABHHOP table through an entity object loaded at run
' time. Init must run first: it creates and initialises the entity and builds the form. The Load
' handler then sets up the controls, fills dsHhop through the entity and binds the grid via
' dcHhop. Leaving a row, closing the form and the toolbar commands all go through Salva, which
' asks the user and then saves or reverts through the same entity.
Imports SytaVan.CLN__STD
Imports DevExpress.XtraGrid.Views.Base

Public Class FRM__HHOP

    Inherits SytaVan.FRM__CHIL

#Region " Variabili "

    Private Moduli_P As Integer = 1073741823
    Private ModuliExt_P As Integer = 1073741823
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

    ' Info Database
    Public oCleHhop As CLE__HHOP
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Table name shared by the entity's Init and the Load binding. Apri must produce a table with
    ''' this exact name, or dsHhop.Tables(strNomeTabella) finds nothing to bind.
    ''' </summary>
    Public strNomeTabella As String = "TABHHOP"

    ' Datasets
    Public dsHhop As DataSet
    ''' <summary>
    ''' Sits between the table and the grid. Its Position and Filter tell the entity which row to
    ''' restore in Ripristina.
    ''' </summary>
    Public dcHhop As New BindingSource


#End Region

#Region " Init "

    ''' <summary>
    ''' Returns False without building the form when the entity cannot be created or initialised, so
    ''' callers must check the result before showing it. An empty Ditta falls back to the
    ''' application's current company.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        Dim strErr As String = ""
        Dim oEnt As Object = Nothing

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        ' Loads the entity from the server or net directory. On failure strErr holds the reason,
        ' which is shown to the user.
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN__HHOP", "BE__HHOP", oEnt, strErr, False, "", "") Then
            oApp.MsgBoxErr(oApp.Tr(Me, 128182574024687500, "ERRORE in fase di creazione Entity:" & vbCrLf &
                                                    "|" & strErr & "|"))
            Return False
        End If

        oCleHhop = oEnt

        ' IMPOSTA GESTIONE EVENTI ENTITY
        AddHandler oCleHhop.RemoteEvent, AddressOf GestisciEventiEntity

        ' The RemoteEvent handler is attached above, before this Init, so events the entity raises
        ' while initialising already reach GestisciEventiEntity.
        If Not oCleHhop.Init(oApp, NTSScript, oMenu.oCleComm, strNomeTabella, False, "", "") Then Return False

        ' Inizializza componenti form
        InitializeComponent()
        ' Set after InitializeComponent so the designer size is known. The user can then enlarge
        ' the form but not shrink it below its designed size.
        Me.MinimumSize = Me.Size

        Return True

    End Function

    ''' <summary>
    ''' Wrapped in InitControlsBeginEndInit(False/True) so all the control setup happens as one
    ''' batch. Any error is reported through GestErr, and the closing call still runs afterwards.
    ''' </summary>
    Public Overridable Sub InitControls()

        InitControlsBeginEndInit(Me, False)

        Try

            ' Missing image files only leave the toolbar without icons; the exception is swallowed
            ' so the rest of the setup continues.
            Try
                'TOOLBAR IMMAGINI -------------------------------------
                tlbNuovo.GlyphPath = oApp.ChildImageDir & "\new.png"
                tlbCancella.GlyphPath = oApp.ChildImageDir & "\delete.png"
                tlbRipristina.GlyphPath = oApp.ChildImageDir & "\restore.png"
                tlbZoom.GlyphPath = oApp.ChildImageDir & "\zoom.png"
                tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.png"
                tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.png"

            Catch ex As Exception
                'niente icone
            End Try


            'TOOLBAR E TOOLTIP------------------------------------------

            tlbMain.NTSSetToolTip()

            '-----------------------------------------------------------------------
            'GRIGLIA CODICI OPERAZIONE
            '-----------------------------------------------------------------------

            grvHhop.NTSSetParam(oMenu, oApp.Tr(Me, 128230023372468841, "Griglia Codici Operazione 6.1"))

            tb_codhhop.NTSSetParamSTR(oMenu, oApp.Tr(Me, 132688302250231212, "Codice"), 30, False)
            tb_deshhop.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023372781187, "Descrizione"), 200, False)
            tb_catscarico.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023374281187, "Categorie scarico"), 200, False)
            tb_catcarico.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023374281188, "Categorie carico"), 200, False)
            tb_ordine.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128230023374281189, "Ordinamento"), "0", 4, 0, 9999)

            ' Code and description are marked required. The other three columns stay optional.
            tb_codhhop.NTSSetRichiesto()
            tb_deshhop.NTSSetRichiesto()

            ' Runs last, so a script hook sees the controls already configured and can override
            ' them.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

        InitControlsBeginEndInit(Me, True)

    End Sub

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region " FRM__HHOP "

    Public Overridable Sub FRM__HHOP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Controls must be configured before the data is bound to the grid.
            Me.InitControls()

            ' Apertura Tabella
            If Not oCleHhop.Apri(DittaCorrente, dsHhop) Then
                ' If the table cannot be opened the form closes at once. FormClosing still runs
                ' Salva at that point.
                Me.Close()
                Exit Sub
            End If

            dcHhop.DataSource = dsHhop.Tables(strNomeTabella)
            ' Marks the freshly loaded rows as unchanged, so that loading alone does not count as
            ' a pending edit.
            dsHhop.AcceptChanges()
            grHhop.DataSource = dcHhop

            GctlSetRoules()

            If Not oCallParams Is Nothing Then

            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Sub FRM__HHOP_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            ' Ultimo salvataggio
            If Not Me.Salva() Then
                e.Cancel = True
            End If


        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Sub grvHhop_NTSFocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles grvHhop.NTSFocusedRowChanged

        Try

            ' Rows that already have a code lock the code cell, so a saved key cannot be edited.
            ' Rows with an empty code, such as a new row, are passed to GctlSetVisEnab instead.
            If Convert.ToString(grvHhop.GetFocusedRowCellValue(tb_codhhop)) <> "" Then
                tb_codhhop.Enabled = False
            Else
                GctlSetVisEnab(tb_codhhop, False)
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Sub grvHhop_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As RowAllowEventArgs) Handles grvHhop.NTSBeforeRowUpdate

        Try

            ' Moving off an edited row goes through the save prompt. Refusing or failing blocks
            ' the row change.
            If Not Me.Salva Then
                e.Allow = False
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick

        Try

            ' Commits the value still being typed before the new row is added.
            ValidaLastControl()
            grvHhop.NTSNuovo("")

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick

        Try

            ValidaLastControl()

            ' Returns silently when no row is focused. A No answer to the confirmation also
            ' cancels.
            If grvHhop.NTSGetCurrentDataRow Is Nothing Then Exit Sub
            If Me.NTSChiediCancella(grvHhop) = Windows.Forms.DialogResult.No Then Exit Sub

            ' Calls the entity's Salva with True, whereas the normal save path in Salva passes
            ' False.
            oCleHhop.Salva(True)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick

        Try

            ' The second argument is True when called from a toolbar click and False when code
            ' calls this with a Nothing sender. The entity reloads the row at the binding position
            ' only if the Before step agrees.
            If grvHhop.NTSRipristinaRigaCorrenteBefore(dcHhop, CBool(IIf(sender Is Nothing, False, True))) Then
                oCleHhop.Ripristina(dcHhop.Position, dcHhop.Filter)
                grvHhop.NTSRipristinaRigaCorrenteAfter()
            End If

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

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick

        Try

            ' Simulates the F1 key, so help opens the same way as from the keyboard.
            NTSSendKeys.SendWait(0, "{F1}")

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick

        Try

            Me.Close()

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

#End Region

#Region " Salva "

    ''' <summary>
    ''' Returns True when the row was saved, discarded or had nothing to ask about. It returns False
    ''' on Cancel or a failed save. After an exception it also returns False, since the function
    ''' then ends with the Boolean default value. Callers use False to veto a close or a row change.
    ''' </summary>
    Public Overridable Function Salva() As Boolean

        Try

            ValidaLastControl()

            ' RecordIsChanged tells the prompt whether there are edits. The dialog result picks
            ' the branch: Yes saves, No reverts the current row, Cancel aborts.
            Select Case Me.NTSChiediSalva(grvHhop, oCleHhop.RecordIsChanged)
                Case Windows.Forms.DialogResult.Yes
                    If Not oCleHhop.Salva(False) Then Return False
                Case Windows.Forms.DialogResult.No
                    oCleHhop.Ripristina(dcHhop.Position, dcHhop.Filter)
                Case Windows.Forms.DialogResult.Cancel
                    Return False
            End Select

            Return True

        Catch ex As Exception
            GestErr(ex, Me, "")

        End Try

    End Function

#End Region

End Class
