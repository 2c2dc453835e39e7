' Provides a grid-based editor for the rows of table TABHHVA, with company-filtered printing. Init
' must run first: it stores the menu, application, caller parameters and working company, builds
' the designer layout, and loads the data entity that reads and writes the rows. The Load handler
' then configures the grid columns and asks the entity to fill dsHhva. It binds the TABHHVA table
' to the grid through dcTabe. Salva is the common gate before closing, leaving an edited row,
' printing and exiting; each of these stops when it returns False.
Imports System.Data.SqlDbType
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraBars

Public Class FRM15HHVA

#Region " Dichiarazioni Variabili "

    ''' <summary>
    ''' These six counters start at 512 and zero and are exposed only through the read-only
    ''' properties below; no code in this class changes them.
    ''' </summary>
    Private Moduli_P As Integer = 512
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    Public ReadOnly Property Moduli() As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Public ReadOnly Property ModuliExt() As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliSup() As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtn() As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

    'Entity
    Public oCleHhva As CLE15HHVA

    ''' <summary>
    ''' Load reads strParam from these caller parameters: a "NUOV;" prefix opens a new row,
    ''' otherwise the text from the sixth character on names a row code to select.
    ''' </summary>
    Public oCallParams As CLE__CLDP

    ''' <summary>
    ''' Filled by the entity's Apri in Load, bound to the grid through dcTabe, and disposed together
    ''' with dcTabe when the form closes.
    ''' </summary>
    Public dsHhva As DataSet
    Public dcTabe As New BindingSource
#End Region


#Region "Inizializzazione e Parametri Maschera"
    ''' <summary>
    ''' Returns False if the entity library cannot be instantiated or its own Init fails, and True
    ''' once the entity is ready; only the instantiation failure shows a message here.
    ''' </summary>
    Public Shadows Function Init(ByRef Menu As CLE__MENU _
                                , ByRef Param As CLE__CLDP _
                                , Optional ByVal Ditta As String = "" _
                                , Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        'ATTENZIONE: La variabile pubblica oApp è usata per passare il parametro APP 
        'all'interno del programma
        'Pertanto, occorre SEMPRE specificare come primo comando (prima dell'InitializeComponent)
        ' l'assegnazione da menu.app a oApp
        'come da esempio qui sotto

        oMenu = Menu
        oApp = oMenu.App

        oCallParams = Param
        ' An empty Ditta falls back to the application's current company, which Load then passes
        ' to the entity.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""

        Call InitializeComponent()

        ' Fixing the minimum to the designer size stops the user from shrinking the window below
        ' its layout.
        Me.MinimumSize = Me.Size

        'Creazione della Entity
        Dim strError As String = ""
        Dim oEntityObject As Object = Nothing

        ' Loads the entity by name into oEntityObject; on failure strError receives the reason
        ' shown in the message below.
        If CLN__STD.NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15HHVA", "BE15HHVA", oEntityObject, strError, False, "", "") Then
            oCleHhva = oEntityObject
            ' The handler is attached before the entity's Init so that any remote events raised
            ' during initialisation already reach the form.
            AddHandler oCleHhva.RemoteEvent, AddressOf GestisciEventiEntity
            'INIZIALIZZO LA CLASSE
            If Not oCleHhva.Init(oApp, oScript, oMenu.oCleComm, "TABHHVA", False, "", "") Then
                Return False
            End If
        Else
            ' The error text is wrapped in pipe characters so an empty or whitespace message is
            ' still visible.
            oApp.MsgBoxErr(oApp.Tr(Me, 127791222114375121, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & strError & "|"))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Loads the toolbar icons, builds the lookup list for the type column and sets the format,
    ''' length and range of each grid column before the data is loaded.
    ''' </summary>
    Public Overridable Sub InitControls()
        Try
            ' Inizializzazione delle Icone in Uso nella toolbar
            Try
                tlbNuovo.GlyphPath = oApp.ChildImageDir & "\new.png"
                tlbSalva.GlyphPath = oApp.ChildImageDir & "\save.png"
                tlbCancella.GlyphPath = oApp.ChildImageDir & "\delete.png"
                tlbRipristina.GlyphPath = oApp.ChildImageDir & "\restore.png"
                tlbZoom.GlyphPath = oApp.ChildImageDir & "\zoom.png"
                tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\options.png"
                tlbStampa.GlyphPath = oApp.ChildImageDir & "\print.png"
                tlbStampaVideo.GlyphPath = oApp.ChildImageDir & "\prnscreen.png"
                tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.png"
                tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.png"
            Catch ex As Exception
            End Try

            ' Assegnazione ToolTip Standard ai controlli di gestione della ToolBar
            tlbMain.NTSSetToolTip()

            'TIPO VASO
            Dim tbTipoVaso As New DataTable
            ' tbTipoVaso becomes the type combo's source: "cod" holds the stored code, "val" the
            ' text shown. If TABHHTV cannot be read, the combo stays empty.
            Dim ds As New DataSet
            With tbTipoVaso
                .Columns.Add("cod", GetType(String))
                .Columns.Add("val", GetType(String))
                'LEGGO LA TABELLA "TABHHTV"
                If oMenu.LeggiTabellaSemplice(oCleHhva.strDittaCorrente, "TABHHTV", ds) Then
                    For Each r As DataRow In ds.Tables(0).Rows
                        .Rows.Add(New Object() {NTSCStr(r.Item("tb_codhhtv")), NTSCStr(r.Item("tb_deshhtv"))})
                    Next
                End If
                ' Marks the lookup rows as unchanged so they carry no pending edits.
                .AcceptChanges()
            End With


            grvTabe.NTSSetParam(oMenu, oApp.Tr(Me, 128230023168975422, "Griglia Colori"))
            ' The code column shows whole numbers up to 4 digits, between 0 and 9999; pieces allow
            ' up to 99999, and capacity keeps three decimals.
            tb_codhhva.NTSSetParamNUM(oMenu, "Codice vasca", "0", 4, 0, 9999)
            tb_deshhva.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023167465768, "Descrizione"), 30, False)
            tb_pezzi.NTSSetParamNUM(oMenu, "Unità", "0", 5, 0, 99999)
            tb_capacita.NTSSetParamNUM(oMenu, "Capacità hl", "0.000", 12, 0, 99999)
            tb_tipovaso.NTSSetParamCMB(oMenu, "Tipo", tbTipoVaso, "val", "cod")
            tb_codicesian.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023167465769, "Codice SIAN"), 30, True)
            tb_codhhva.NTSSetParamZoom("")

            ' Code and description are marked required, so the grid asks for them before a row
            ' counts as complete.
            tb_codhhva.NTSSetRichiesto()
            tb_deshhva.NTSSetRichiesto()

            ' The script hook runs after the standard setup, so a script can override any of these
            ' settings.
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

#End Region

#Region " Gestione del Form "


    ''' <summary>
    ''' InitControls runs before Apri so the columns and lookup are ready when data arrives; if Apri
    ''' fails the form closes at once.
    ''' </summary>
    Public Overridable Sub FRM15HHVA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            InitControls()

            If Not oCleHhva.Apri(DittaCorrente, dsHhva) Then
                Me.Close()
                Exit Sub
            End If

            dcTabe.DataSource = dsHhva.Tables("TABHHVA")
            ' Accepting changes right after binding makes the freshly loaded rows count as
            ' unchanged, so Salva does not prompt for them.
            dsHhva.AcceptChanges()
            grTabe.DataSource = dcTabe


            GctlSetRoules()

            If Not oCallParams Is Nothing Then
                ' With "NUOV;" the cursor moves to the last row and a Down key is sent so the grid
                ' starts a new row, but only if inserting is allowed.
                If Strings.Left(oCallParams.strParam, 5) = "NUOV;" Then
                    If grvTabe.NTSAllowInsert Then
                        dcTabe.MoveLast()
                        SendKeys.Send("{DOWN}")
                    End If
                Else
                    ' Mid skips the first five characters, so for a parameter such as "ABCD;12"
                    ' the code searched is "12".
                    If Mid(oCallParams.strParam, 6) <> "" Then
                        For i As Integer = 0 To dcTabe.List.Count - 1
                            ' The match is on string text, so "012" would not find a row whose
                            ' code is 12.
                            If CType(dcTabe.Item(i), DataRowView)("tb_codhhva").ToString = Mid(oCallParams.strParam, 6) Then
                                dcTabe.Position = i ' ATTENZIONE: il movecurrent non scatta...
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

    ''' <summary>
    ''' Closing is cancelled whenever Salva returns False, either because the user cancelled or
    ''' because validation or saving failed.
    ''' </summary>
    Public Overridable Sub FRM15HHVA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not Salva() Then
                e.Cancel = True
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Any exception while disposing is swallowed so closing always completes.
    ''' </summary>
    Public Overridable Sub FRM15HHVA_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            dcTabe.Dispose()
            dsHhva.Dispose()
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Refusing the update keeps the grid on the edited row when saving is declined or fails.
    ''' </summary>
    Public Overridable Sub grvTabe_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvTabe.NTSBeforeRowUpdate
        Try
            If Not Salva() Then e.Allow = False
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub


    ''' <summary>
    ''' A row whose code is nonzero has the code column locked so an existing key cannot change; a
    ''' zero code goes through GctlSetVisEnab instead.
    ''' </summary>
    Public Overridable Sub grvTabe_NTSFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvTabe.NTSFocusedRowChanged
        Try
            If NTSCInt(grvTabe.GetFocusedRowCellValue(tb_codhhva).ToString.Trim) <> 0 Then
                tb_codhhva.Enabled = False
            Else
                GctlSetVisEnab(tb_codhhva, False)
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

#End Region

#Region " Gestione della Toolbar "

    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        Try
            grvTabe.NTSNuovo("")
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Try
            Call Salva()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub


    ''' <summary>
    ''' If the grid's delete is declined nothing happens; otherwise the entity saves at once with
    ''' the deletion flag set.
    ''' </summary>
    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        Try
            If Not Me.grvTabe.NTSDeleteRigaCorrente(Me.dcTabe, True, Nothing) Then 'delete record entity
                Exit Sub
            End If
            oCleHhva.Salva(True)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' After the grid confirms, the entity restores the row at the binding position under the
    ''' current filter, and the grid then refreshes.
    ''' </summary>
    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            If Not grvTabe.NTSRipristinaRigaCorrenteBefore(dcTabe, True) Then 'restore record entity
                Exit Sub
            End If
            oCleHhva.Ripristina(dcTabe.Position, dcTabe.Filter)
            grvTabe.NTSRipristinaRigaCorrenteAfter()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Try
            Call NTSCallStandardZoom()

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub


    ''' <summary>
    ''' Pending edits are saved first so the report reflects them; this handler passes destination
    ''' 1, the screen preview below passes 0.
    ''' </summary>
    Public Overridable Sub tlbStampa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        Try
            If Not Salva() Then
                Exit Sub
            End If
            Call Stampa(1)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
        Try
            If Not Salva() Then
                Exit Sub
            End If
            Call Stampa(0)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Sends F1 to the form so the standard help key behaviour runs.
    ''' </summary>
    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        SendKeys.Send("{F1}")
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            If Not Salva() Then
                Exit Sub
            End If
            Me.Close()

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbImpostaStampante_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImpostaStampante.ItemClick
        Try
            Call oMenu.ReportImposta(Me)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
#End Region

#Region "Salvataggio"

    ''' <summary>
    ''' ValidaLastControl runs first so the value still in the active editor reaches the row before
    ''' the grid checks whether it changed.
    ''' </summary>
    Public Overridable Function Salva() As Boolean
        Try
            Call ValidaLastControl()
            Select Case grvTabe.NTSSalvaRigaCorrente(dcTabe, oCleHhva.RecordIsChanged, False)
                ' Yes saves only after the extra field check passes; No discards the edits by
                ' restoring the current row from the entity.
                Case DialogResult.Yes
                    If Not GctlControllaOutNotEqual() Then
                        Return False
                    End If
                    If Not oCleHhva.Salva(False) Then 'save data entity
                        Return False
                    End If
                Case DialogResult.No
                    oCleHhva.Ripristina(dcTabe.Position, dcTabe.Filter)
                Case DialogResult.Cancel
                    Return False
                ' Abort does nothing and falls through to return True, so callers carry on.
                Case DialogResult.Abort
            End Select
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            ' An exception counts as a failed save, so closing, exiting and printing all stop.
            Return False
        End Try
    End Function

#End Region

#Region " Stampa "
    ''' <summary>
    ''' nDestin goes straight to the report engine as the output destination.
    ''' </summary>
    Public Overridable Sub Stampa(ByVal nDestin As Integer)
        Dim oRpt As Object
        Dim nRet As Integer = 0
        Dim strFormula As String = ""

        Try
            ' The selection formula limits the report to rows of the company the form works on.
            strFormula = "{tabhhva.codditt} = '" & DittaCorrente & "'"

            ' A Nothing result means the report could not be prepared, so printing stops without a
            ' message.
            oRpt = oMenu.ReportPEInit(oApp.Ditta, Me, "BS15HHVA", "Reports1", " ", 0, nDestin, "BS15HHVA.RPT", False, "Vasche/Autoclavi", False)
            If oRpt Is Nothing Then
                Exit Sub
            End If
            ' oRpt is two-dimensional: for each job from index 1, element 0 holds the job handle
            ' and element 2 the selection template, resolved with the company formula before the
            ' job runs; return codes are not checked.
            For i As Integer = 1 To UBound(oRpt, 2)
                nRet = oMenu.PESetSelectionFormula(NTSCInt(oRpt(0, i)), CrpeResolveFormula(Me, CStr(oRpt(2, i)), strFormula))
                nRet = oMenu.ReportPEVai(NTSCInt(oRpt(0, i)))
            Next
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
#End Region


End Class
