' Maintains a table of coded entries (code, description, country) in an editable grid on a child
' form. Init creates the business entity through NTSIstanziaDll, wires its remote events and
' initialises it on table TABHHEB. The Load handler then has the entity fill dsHheb, binds that
' table to the grid through dcHheb and applies the grid rules. Toolbar buttons add, delete,
' restore, zoom, open help or close, while Salva asks whether to save, discard or cancel pending
' changes. Salva runs both before a grid row update is accepted and when the form closes, so
' either one can be blocked.
Imports SytaVan.CLN__STD
Imports DevExpress.XtraGrid.Views.Base
Imports SytaVan.FRM__CHIL
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid

Public Class FRM__HHEB
    Inherits FRM__CHIL

#Region "Ms - Modulo"
    ''' <summary>
    ''' These read-only module values are backed by private fields that nothing in this class
    ''' assigns after their initialisers, so each property returns its starting value.
    ''' </summary>
    Private Moduli_P As Integer = 1073741823
    Public ReadOnly Property Moduli As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Private ModuliExt_P As Integer = 1073741823
    Public ReadOnly Property ModuliExt As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    Private ModuliSup_P As Integer = 0
    Public ReadOnly Property ModuliSup As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Private ModuliSupExt_P As Integer = 0
    Public ReadOnly Property ModuliSupExt As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Private ModuliPtn_P As Integer = 0
    Public ReadOnly Property ModuliPtn As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Private ModuliPtnExt_P As Integer = 0
    Public ReadOnly Property ModuliPtnExt As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property
#End Region
#Region "Ms - Pubbliche"
    ''' <summary>
    ''' The business entity is created in Init and opens, saves and restores the rows shown in the
    ''' grid.
    ''' </summary>
    Public oCleHheb As CLE__HHEB
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' The entity's Init receives this table name, and Load uses it to pick the table out of
    ''' dsHheb, so both must agree.
    ''' </summary>
    Public strNomeTabella As String = "TABHHEB"
    Public dsHheb As DataSet
    ''' <summary>
    ''' Sits between the dataset table and the grid, and its Position and Filter tell Ripristina
    ''' which row to restore.
    ''' </summary>
    Public dcHheb As New BindingSource

#End Region

    ''' <summary>
    ''' Returns False after showing an error if the entity cannot be created, and False if the
    ''' entity's Init fails. Only when both succeed are the designer controls built and True
    ''' returned. Init must run before the form loads, because Load uses oCleHheb and DittaCorrente.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, _
              Optional ByVal Ditta As String = "", _
              Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        Dim sErrore As String = ""
        Dim oEnt As Object = Nothing
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' An empty Ditta falls back to the application's current Ditta, so DittaCorrente is set
        ' before Load opens the data.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        ' Istanzia la Classe di Bisinesso
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, _
            "BN__HHEB", "BE__HHEB", _
            oEnt, sErrore, False, "", "") Then
            oApp.MsgBoxErr(oApp.Tr(Me, 128182574024687500, "ERRORE in fase di creazione Entity:" & vbCrLf & _
                "|" & sErrore & "|"))
            Return False
        End If
        oCleHheb = oEnt
        ' The handler is attached before the entity's Init runs, so events the entity raises
        ' during Init already reach GestisciEventiEntity.
        AddHandler CType(oCleHheb, CLE__BASN).RemoteEvent, AddressOf GestisciEventiEntity

        ' Initialize dell'entity
        If Not oCleHheb.Init(oApp, NTSScript, oMenu.oCleComm, _
                             strNomeTabella, False, "", "") Then Return False

        InitializeComponent()
        ' Because it is taken right after InitializeComponent, the designer size becomes the
        ' smallest size the form can be resized to.
        MinimumSize = Size

        Return True
    End Function

    Public Overridable Sub InitControls()

        ' This call pairs with the one at the end. The Try in between catches every exception, so
        ' the closing call is reached even when setup fails.
        Me.InitControlsBeginEndInit(Me, False)

        Try

            'Serve per verificare la presenza dei files
            ' per il toolbar
            Try
                ' The inner Catch swallows any failure while setting the toolbar images, so the
                ' tooltip, grid and column setup below still runs.
                tlbNuovo.GlyphPath = oApp.ChildImageDir & "\new.png"
                tlbCancella.GlyphPath = oApp.ChildImageDir & "\delete.png"
                tlbRipristina.GlyphPath = oApp.ChildImageDir & "\restore.png"
                tlbZoom.GlyphPath = oApp.ChildImageDir & "\zoom.png"
                tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.png"
                tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.png"
            Catch ex As Exception
            End Try

            'set tip del toolbar
            tlbMain.NTSSetToolTip()

            'Set apparenza del grid e delle colonne
            grvHheb.NTSSetParam(oMenu, oApp.Tr(Me, 128230023372468841, "Griglia E-Bacchus (Fonte UE) 6.17"))
            ' The code column allows 30 characters and description and country allow 250. Only the
            ' country column gets True as the last argument.
            tb_codhheb.NTSSetParamSTR(oMenu, oApp.Tr(Me, 132688302250231212, "Codice"), 30, False)
            tb_deshheb.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023372781187, "Descrizione"), 250, False)
            tb_paese.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023372721187, "Paese"), 250, True)

            'setta richiesti
            tb_codhheb.NTSSetRichiesto()
            tb_deshheb.NTSSetRichiesto()

            ' aggiungo eventuali codici da script
            NTSScriptExec("InitControls", Me, Nothing)

        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try

        Me.InitControlsBeginEndInit(Me, True)

    End Sub

    Public Overridable Sub FRM__HHEB_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            InitControls()
            ' If the entity cannot open the data for DittaCorrente, the form closes instead of
            ' showing an unbound grid, and closing goes through FormClosing and Salva.
            If Not oCleHheb.Apri(DittaCorrente, dsHheb) Then
                Me.Close()
                Exit Sub
            End If
            dcHheb.DataSource = dsHheb.Tables(strNomeTabella)
            ' Marks every loaded row as unchanged, so only edits made after loading count as
            ' pending changes.
            dsHheb.AcceptChanges()

            grHheb.DataSource = dcHheb
            ' The grid rules are applied only after the grid has its data source.
            GctlSetRoules()

            If Not oCallParams Is Nothing Then

            End If

        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub FRM__HHEB_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' When Salva returns False (the user chose Cancel, the save failed or an exception was
            ' caught), the form stays open.
            If Not Salva() Then
                e.Cancel = True
            End If
        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Sub

#Region "Ms - Griglie"

    Public Overridable Sub grvHheb_NTSFocusedRowChanged(ByVal sender As Object, _
                                            ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) _
                                            Handles grvHheb.NTSFocusedRowChanged
        Try
            ' A nonempty code marks a row that already exists, so its key column is locked. An
            ' empty code takes the new-row branch.
            If Convert.ToString(grvHheb.GetFocusedRowCellValue(tb_codhheb)).Trim() <> "" Then
                'modifica
                tb_codhheb.Enabled = False
            Else
                ' In the new-row branch the key column is passed to GctlSetVisEnab instead of
                ' being disabled directly.
                GctlSetVisEnab(tb_codhheb, False)
                'nuovo 
            End If
        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub grvHheb_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As RowAllowEventArgs) Handles grvHheb.NTSBeforeRowUpdate
        Try
            'Controllo dei dati immessi
            If Not Salva() Then
                ' Setting Allow to False stops the grid from completing the row update when Salva
                ' returns False.
                e.Allow = False
            End If

        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Sub


#End Region

#Region "Ms - Toolbar"
    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick

        Try
            ValidaLastControl()
            grvHheb.NTSNuovo("")
        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        Try
            'Verifico se e' il caso di cancellare
            ValidaLastControl()
            ' When there is no current row, nothing is asked and nothing is deleted.
            If grvHheb.NTSGetCurrentDataRow() Is Nothing Then Exit Sub
            If NTSChiediCancella(grvHheb) = Windows.Forms.DialogResult.No Then Exit Sub

            ' Deletion goes through the entity's Salva with True, while the save path in Salva
            ' passes False.
            oCleHheb.Salva(True)
        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            ' The second argument is True when the handler receives a sender, such as a toolbar
            ' click, and False when it is called in code with Nothing. The restore and the After
            ' step run only when the Before step returns True.
            If grvHheb.NTSRipristinaRigaCorrenteBefore(dcHheb, IIf(sender Is Nothing, False, True)) Then
                oCleHheb.Ripristina(dcHheb.Position, dcHheb.Filter)
                grvHheb.NTSRipristinaRigaCorrenteAfter()
            End If
        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Try
            NTSCallStandardZoom()
        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick

        Try
            ' Sends an F1 keystroke, so help opens just as if the user had pressed the key.
            NTSSendKeys.SendWait(0, "{F1}")
        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            ' Closing raises FormClosing, which runs Salva and may cancel the close.
            Me.Close()
        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Returns True for any answer other than Cancel or a failed Yes-save. It returns False on
    ''' Cancel, on a failed save, or when an exception is caught, because the function value
    ''' defaults to False and Exit Function leaves it unset.
    ''' </summary>
    Public Overridable Function Salva() As Boolean

        Try
            'Controllo dei dati immessi
            'Controllo dei dati immessi
            ValidaLastControl()
            Select Case NTSChiediSalva(grvHheb, oCleHheb.RecordIsChanged)
                Case Windows.Forms.DialogResult.Cancel
                    Salva = False
                    Exit Function
                Case Windows.Forms.DialogResult.Yes
                    If Not oCleHheb.Salva(False) Then
                        Salva = False
                        Exit Function
                    End If
                Case Windows.Forms.DialogResult.No
                    ' For example, the user edits a description, closes the form and answers No.
                    ' The row at dcHheb.Position under the current filter is restored to its
                    ' stored values, and Salva returns True, so the form closes.
                    oCleHheb.Ripristina(dcHheb.Position, dcHheb.Filter)

            End Select
            Salva = True
        Catch Ex As Exception
            GestErr(Ex, Me, "")
            Exit Function

        End Try

    End Function


End Class
