' Maintains the TABHHCN table of the current company in an editable grid, working through an
' entity object that is created by name at run time. Init must run before the form loads: it picks
' the company, builds the controls and creates and initialises the entity, and Load then asks that
' entity to fill the DataSet bound through dcTabe. Leaving a row, printing, exiting and closing
' all go first through Salva, which lets the grid decide whether to save, discard or stop. Delete
' and restore go straight to the entity.
Imports System.Data.SqlClient
Imports System.Math
Imports SytaVan.CLN__STD
Imports SytaVan.CLU__STR
Imports SytaVan.CLU__DLG
''' <summary>
''' Child form whose data access is done entirely by oCleHhcn, and whose grid editing is done by
''' grvTabe over dcTabe.
''' </summary>
Public Class FRM15HHCN
    Inherits SytaVan.FRM__CHIL

    '**************CAMPI*******************************************************
    Private Moduli_P As Integer = 512
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    ''' <summary>
    ''' Entity created in Init. Load, Salva, delete and restore all rely on it, so the form cannot
    ''' be shown without a successful Init.
    ''' </summary>
    Public oCleHhcn As CLE15HHCN

    ''' <summary>
    ''' Caller parameters saved by Init and read once in Load to choose which row to focus.
    ''' </summary>
    Public oCallParams As CLE__CLDP

    Public dsHhcn As DataSet
    ''' <summary>
    ''' Sits between the TABHHCN table and the grid. Its Position and Filter are what the entity
    ''' uses to restore a row.
    ''' </summary>
    Public dcTabe As New BindingSource

    '**************PROPRIETA***************************************************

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

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        '---------------------------------------------------------------------------------------------------------------
        'Scopo: istanzia e inizializza la Business Entity della form di anagrafe. Aggiunge la Business Entity all'array 
        '       dei controlli su cui va eseguito lo zoom standard.
        'Old:   Le funzioni di Init delle singole form dovranno essere omologate nei parametri passati e ricevuti:
        '       Par1: oggetto menu (obbligatorio)
        '       Par2: parametri passati dalla form chiamante (Obbligatorio) (Tipo Collection)
        '       Par3: indice della tabella
        '       Par4: array dei controlli toolbar (Obbligatorio) (Tipo Hashtable)
        '       Par5: array dei dropdown (Obbligatorio) (Tipo Hashtable)
        '       Par6: array dei controlli (Obbligatorio) (Tipo Hashtable) 
        '---------------------------------------------------------------------------------------------------------------
        oMenu = Menu
        oApp = oMenu.App

        oCallParams = Param
        ' An empty Ditta means the application's own company is used, so an explicit company code
        ' is needed only to work on another one.
        If (Ditta <> "") Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        InitializeComponent()
        ' Runs after InitializeComponent, so the minimum size is the designer size rather than the
        ' default form size.
        MinimumSize = Size

        Dim strErrore As String = ""
        Dim oEntityObject As Object = Nothing
        ' The entity is loaded from the named libraries. If that fails, the error text is shown
        ' and Init returns False before any handler or table is set up.
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15HHCN", "BE15HHCN", oEntityObject, strErrore) Then
            oApp.MsgBoxErr(oApp.Tr(Me, 127791222114375000, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & strErrore & "|"))
            Return False
        End If
        oCleHhcn = CType(oEntityObject, CLE15HHCN)
        ' The handler is attached before the entity's own Init, so events the entity raises while
        ' initialising already reach the form.
        AddHandler oCleHhcn.RemoteEvent, AddressOf GestisciEventiEntity

        If Not oCleHhcn.Init(oApp, oScript, oMenu.oCleComm, "TABHHCN") Then Return False

        Return True

    End Function

    Public Overridable Sub InitControls()
        Try

            ' The glyph assignments have their own empty Catch, so a failure with the image files
            ' only loses the icons and does not skip the field setup below.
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

            tlbMain.NTSSetToolTip()
            grvTabe.NTSSetParam(oMenu, "Griglia contenitori")
            ' The three numeric setups differ in their last two values: 0 and 9999 for the code, 1
            ' and 9999 for pieces, 0 and 99 for weight, which also uses the application's quantity
            ' format.
            tb_codhhcn.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128230021759641768, "Codice contenitore"), "0", 4, 0, 9999)
            tb_deshhcn.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128230023169641768, "Descrizione contenitore"), 30, False)
            tb_pezzi.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128230023169174768, "Numero pezzi"), "0", 4, 1, 9999)
            tb_peso.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128230023169174334, "Peso (kg)"), oApp.FormatQta, 6, 0, 99)
            tb_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 128230023169174611, "Codice articolo"), 1, True)
            tb_scamag.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129048474966631844, "Scarico magazzino"), "S", "N")
            xx_codart.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128776134295354111, "Descr. art."), 0, True)

            tb_codhhcn.NTSSetParamZoom("")

            tb_codhhcn.NTSSetRichiesto()
            tb_deshhcn.NTSSetRichiesto()
            tb_pezzi.NTSSetRichiesto()

            ' The script hook runs last, so it sees every control already configured and can
            ' override that setup.
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub FRM15HHCN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            InitControls()

            ' If the entity cannot open the table, the form closes itself during Load.
            If Not oCleHhcn.Apri(DittaCorrente, dsHhcn) Then
                Close()
                Return
            End If

            dcTabe.DataSource = dsHhcn.Tables("TABHHCN")
            ' Called after the table is bound, so the freshly loaded rows are not counted as
            ' pending changes when Salva asks whether the record changed.
            dsHhcn.AcceptChanges()

            grTabe.DataSource = dcTabe

            GctlSetRoules()

            If Not oCallParams Is Nothing Then
                'Nuovo contenitore
                If Microsoft.VisualBasic.Left(oCallParams.strParam, 5) = "NUOV;" Then
                    If grvTabe.NTSAllowInsert Then
                        dcTabe.MoveLast()
                        System.Windows.Forms.SendKeys.Send("{DOWN}")
                    End If
                Else
                    'Ricerca del contenitore
                    If Mid(oCallParams.strParam, 6) <> "" Then
                        Dim i As Integer
                        For i = 0 To dcTabe.List.Count - 1
                            If CType(dcTabe.Item(i), System.Data.DataRowView)("tb_codhhcn").ToString = Mid(oCallParams.strParam, 6) Then
                                dcTabe.Position = i
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub FRM15HHCN_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' A failed or cancelled save stops the close, so unsaved rows are never dropped
            ' silently.
            If Not Salva() Then e.Cancel = True
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub FRM15HHCN_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' Errors while disposing are ignored, since the form is already closed.
            dcTabe.Dispose()
            dsHhcn.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    Public Overridable Sub grvTabe_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvTabe.NTSBeforeRowUpdate
        Try
            ' Refusing the row update keeps the user on the current row until its save succeeds or
            ' is discarded.
            If Not Salva() Then
                e.Allow = False
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub grvTabe_NTSFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvTabe.NTSFocusedRowChanged
        Try
            ' Rows with a non-zero code keep their key locked. A zero code, as on a new row, lets
            ' the general rules decide whether the field is enabled.
            If NTSCInt(grvTabe.GetFocusedRowCellValue(tb_codhhcn).ToString.Trim) <> 0 Then
                tb_codhhcn.Enabled = False
            Else
                GctlSetVisEnab(tb_codhhcn, False)
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        Try
            grvTabe.NTSNuovo("")
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Try
            Salva()
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        Try
            ' Returning False here means the user did not confirm, so nothing is sent. Otherwise
            ' Salva(True) on the entity writes the deletion at once, without going through the
            ' form's Salva.
            If Not grvTabe.NTSDeleteRigaCorrente(dcTabe, True) Then Exit Sub

            oCleHhcn.Salva(True)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            ' The grid's Before and After calls bracket the entity restore, which works on the
            ' current position within the active filter.
            If Not grvTabe.NTSRipristinaRigaCorrenteBefore(dcTabe, True) Then Exit Sub
            oCleHhcn.Ripristina(dcTabe.Position, dcTabe.Filter)
            grvTabe.NTSRipristinaRigaCorrenteAfter()

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Try
            NTSCallStandardZoom()
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbStampa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        Try
            ' Printing saves first so the report reads what is shown. Destination 1 is used here
            ' and 0 for the screen version below.
            If Not Salva() Then Exit Sub
            Stampa(1)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
        Try
            If Not Salva() Then Exit Sub
            Stampa(0)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Help opens through a simulated F1 key. This handler has no Try block.
        SendKeys.Send("{F1}")
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            If Not Salva() Then Exit Sub
            Close()
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbImpostaStampante_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImpostaStampante.ItemClick
        Try
            oMenu.ReportImposta(Me)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Shared save gate used by toolbar, row change and closing. It returns True when the caller
    ''' may go on.
    ''' </summary>
    Public Overridable Function Salva() As Boolean
        Salva = False
        Try
            ' Commits the value still in the active editor, so the change check below sees it.
            ValidaLastControl()

            ' Yes checks the field rules and then saves. No restores the current row from the
            ' entity. Cancel blocks the caller. Abort and any other result fall through as success
            ' without saving.
            Select Case grvTabe.NTSSalvaRigaCorrente(dcTabe, oCleHhcn.RecordIsChanged, False)
                Case System.Windows.Forms.DialogResult.Yes
                    If (Not GctlControllaOutNotEqual()) Then Return False
                    If Not oCleHhcn.Salva(False) Then Return False
                Case System.Windows.Forms.DialogResult.No
                    oCleHhcn.Ripristina(dcTabe.Position, dcTabe.Filter)
                Case System.Windows.Forms.DialogResult.Cancel
                    Return False
                Case System.Windows.Forms.DialogResult.Abort
            End Select
            Salva = True
        Catch ex As Exception
            GestErr(ex, Me)
            ' An exception counts as a failed save, so callers such as FormClosing keep the form
            ' open.
            Salva = False
        End Try
    End Function

    Public Overridable Sub Stampa(ByVal nDestin As Integer)
        Dim oRpt As Object
        Dim nRet As Integer = 0
        Dim strfilter As String = ""

        Try
            ' The report is limited to records of DittaCorrente.
            strfilter = "{TABHHCN.codditt} = '" & DittaCorrente & "'"

            ' The returned array holds one report per column from index 1. Row 0 gives the job
            ' number and row 2 the selection formula.
            oRpt = oMenu.ReportPEInit(oApp.Ditta, Me, _
                                           "BS15HHCN", "Reports1", _
                                           " ", 0, nDestin, _
                                           "BS15HHCN.RPT", _
                                           False, "Denominazioni", False)


            ' No report array means there is nothing to print, and the method ends without a
            ' message.
            If oRpt Is Nothing Then
                Exit Sub
            End If

            Dim i As Integer
            For i = 1 To UBound(oRpt, 2)
                ' Each formula is merged with strfilter before printing. For company X the filter
                ' text is {TABHHCN.codditt} = 'X'.
                nRet = oMenu.PESetSelectionFormula(NTSCInt(oRpt.GetValue(0, i)), _
                                                   CrpeResolveFormula(Me, CStr(oRpt.GetValue(2, i)), strfilter))

                nRet = oMenu.ReportPEVai(NTSCInt(oRpt.GetValue(0, i)))
            Next
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

End Class
