' Lets the user filter records by account range, document date range, collection centre range and
' article, search them through an entity loaded at run time, and pick one row from the grid. Init
' must run before the form is shown, because it stores the shared parameter object, builds the
' controls and loads the entity. The Load handler then sets captions, ranges and default filters.
' Searching fills dsSeco and binds it to the grid. Selecting writes the outcome into oParam for
' the caller: by button, Enter or double-click, or by cancelling.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms

Imports DevExpress
Imports DevExpress.Data
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__STD

Imports DevExpress.XtraBars
Partial Public Class FRM15SECO
    Inherits FRM__CHIL

    ''' <summary>
    ''' Shared with the caller. nAnno is read here, and on close strOut, lNumreg and nMagaz carry
    ''' the result back.
    ''' </summary>
    Public oParam As CLE__CLDP
    ''' <summary>
    ''' Created in Init from a runtime-loaded library. It supplies ZoomSeconf, and its RemoteEvent
    ''' is routed to GestisciEventiEntity.
    ''' </summary>
    Public oCleConf As CLE15RIGU

    ''' <summary>
    ''' Result of the last search. It stays Nothing until the first search, and cmdOk_Click relies
    ''' on that to do nothing before any search.
    ''' </summary>
    Public dsSeco As DataSet
    ''' <summary>
    ''' Sits between the SECONF table and the grid, and is re-pointed at the new table on every
    ''' search.
    ''' </summary>
    Public dcSeco As New BindingSource

    ''' <summary>
    ''' Returns False, after showing an error, when the entity cannot be created. In that case the
    ''' form has its controls but no oCleConf, so searching would fail.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByVal NomeZoom As String, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean    ' Init
        oMenu = Menu
        oApp = oMenu.App

        ' An empty Ditta falls back to oApp.Ditta. The chosen value is later passed to every
        ' search.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else : DittaCorrente = oApp.Ditta
        End If

        If Ditta <> "" Then
            DittaCorrente = Ditta
        End If

        oParam = Param

        InitializeComponent()
        ' Set after InitializeComponent so the designer size becomes the smallest size the user
        ' can shrink the form to.
        MinimumSize = Size

        MinimizeBox = False
        Dim sError As String = ""
        Dim oDynEnt As Object = Nothing

        ' Istanziazione dell'entity
        If Not CLN__STD.NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15SECO", "BE15RIGU", oDynEnt, sError, False, "", "") Then
            ' The loader's error text is shown between pipes, and Init stops before casting or
            ' wiring events.
            oApp.MsgBoxErr(oApp.Tr(Me, _
                    128581693721641409, "ERRORE in fase di creazione Entity:" & vbCrLf & _
                "|" & sError & "|"))
            Return (False)
        End If
        ' The cast throws if the loaded object is not a CLE15RIGU. The handler is attached only
        ' after the entity's own Init.
        oCleConf = CType(oDynEnt, CLE15RIGU)
        oCleConf.Init(oApp, oScript, oMenu.oCleComm, "", False, "", "")
        AddHandler oCleConf.RemoteEvent, AddressOf GestisciEventiEntity

        Return (True)
    End Function

    ''' <summary>
    ''' Runs between the two InitControlsBeginEndInit calls. Exceptions are caught inside, so the
    ''' closing call with True is reached even if one setup step fails.
    ''' </summary>
    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)
        Try
            ' The 0 to 9999 range here matches the default centre bounds that the Load handler
            ' writes into these two editors.
            edDaCentro.NTSSetParam(oMenu, oApp.Tr(Me, _
                    128534192493115000, "Da centro raccolta"), "0", 4, 0, 9999)
            edACentro.NTSSetParam(oMenu, oApp.Tr(Me, _
                    128534192493115001, "A centro raccolta"), "0", 4, 0, 9999)
            edContoA.NTSSetParamTabe(oMenu, oApp.Tr(Me, _
                    128534192493115002, "A codice cliente/fornitore"), TBCodice.CLI_FOR)
            edContoDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, _
                    128534192493115003, "Da codice cliente/fornitore"), TBCodice.CLI_FOR)
            edDataA.NTSSetParam(oMenu, oApp.Tr(Me, _
                    128534192493115004, "A data documento"), False)
            edDataDa.NTSSetParam(oMenu, oApp.Tr(Me, _
                    128534192493115005, "Da data documento"), False)
            edCodart.NTSSetParamTabe(oMenu, oApp.Tr(Me, _
                    128534192493115006, "Articolo"), TBCodice.ARTICOLO, True)
            grvSeconf.NTSSetParam(oMenu, oApp.Tr(Me, _
            128534192493115007, ""))
            cu_tipodoc.NTSSetParamSTR(oMenu, oApp.Tr(Me, _
                        128534192493115008, "Tipo documento"), 0, True)
            cu_anno.NTSSetParamNUM(oMenu, oApp.Tr(Me, _
                        128534192493115009, "Anno"), "0", 4, 0, 9999)
            cu_numreg.NTSSetParamNUM(oMenu, oApp.Tr(Me, _
                        128534192493115010, "numreg"), "0", 9, 0, 999999999)
            cu_numdoc.NTSSetParamNUM(oMenu, oApp.Tr(Me, _
                        128534192493115011, "Numero"), "0", 9, 0, 999999999)
            cu_datadoc.NTSSetParamDATA(oMenu, oApp.Tr(Me, _
                        128534192493115012, "Data documento"), True)
            cu_conto.NTSSetParamNUM(oMenu, oApp.Tr(Me, _
                        128534192493115013, "Codice conto"), "0", 9, 0, 999999999)
            xx_conto.NTSSetParamSTR(oMenu, oApp.Tr(Me, _
                        128534192493115014, "Descr. conto"), 0, True)
            cu_flagcontolavoro.NTSSetParamSTR(oMenu, oApp.Tr(Me, _
                        128534192493115015, "Conto lavoro"), 1, True)
            cu_lordo.NTSSetParamNUM(oMenu, oApp.Tr(Me, _
                        128534192493115016, "Lordo"), oApp.FormatImporti, 13)
            cu_tara.NTSSetParamNUM(oMenu, oApp.Tr(Me, _
                        128534192493115017, "Tara"), oApp.FormatImporti, 13)
            cu_netto.NTSSetParamNUM(oMenu, oApp.Tr(Me, _
                        128534192493115018, "Netto"), oApp.FormatImporti, 13)
            cu_gradouva.NTSSetParamNUM(oMenu, oApp.Tr(Me, _
                        128534192493115019, "GradoUva"), oApp.FormatImporti, 13)

            cu_codart.NTSSetParamSTR(oMenu, oApp.Tr(Me, _
                        128534192493115021, "Articolo"), 0, True)
            xx_codart.NTSSetParamSTR(oMenu, oApp.Tr(Me, _
                        128534192493115022, "Descr. codart"), 0, True)
            cu_centro.NTSSetParamNUM(oMenu, oApp.Tr(Me, _
                        128534192493115023, "Cod. pagam."), "0", 4, 0, 9999)
            xx_centro.NTSSetParamSTR(oMenu, oApp.Tr(Me, _
                        128534192493115024, "Descr. pagam."), 0, True)
            cu_datareg.NTSSetParamDATA(oMenu, oApp.Tr(Me, _
                        128534192493115025, "Data Registrazione"), True)
            cu_riftipork.NTSSetParamSTR(oMenu, oApp.Tr(Me, _
                        128534192493115031, "Tipo documento"), 1, True)
            cu_rifserie.NTSSetParamSTR(oMenu, oApp.Tr(Me, _
                        128534192493115032, "Serie documento"), 1, True)
            cu_rifanno.NTSSetParamNUM(oMenu, oApp.Tr(Me, _
                        128534192493115033, "Anno documento"), "0", 4, 0, 9999)
            cu_rifnumdoc.NTSSetParamNUM(oMenu, oApp.Tr(Me, _
                        128534192493115034, "Numero documento"), "0", 9, 0, 999999999)

            ' Both centre editors open the same lookup, so the From and To values come from one
            ' table.
            edDaCentro.NTSSetParamZoom("ZOOMTABHHRA")
            edACentro.NTSSetParamZoom("ZOOMTABHHRA")

            ' Runs after the standard setup, so a script sees, and can change, the
            ' already-configured controls.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As System.Exception
            GestErr(ex, Me, "")
        End Try

        InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' InitControls must come first so the editors have their formats before their default texts
    ''' are assigned.
    ''' </summary>
    Public Overridable Sub FRM15SECO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            InitControls()

            lbAnno.Text = oApp.Tr(Me, 128674147271246250, "Anno: ") + oParam.nAnno.ToString()

            ' The defaults cover the widest ranges the editors allow: accounts 0 to 999999999 and
            ' centres 0 to 9999. Dates run from the first day of oParam.nAnno to a far-future end,
            ' so an untouched search returns everything from that year on.
            edContoDa.Text = "0"
            edContoA.Text = "999999999"
            edDataDa.Text = CLN__STD.IntSetDate("01/01/" + oParam.nAnno.ToString())
            edDataA.Text = CLN__STD.IntSetDate("31/12/2099")
            edDaCentro.Text = "0"
            edACentro.Text = "9999"
            edCodart.Text = ""

            ' Assigned before GctlSetRoules and GctlApplicaDefaultValue run, so both calls see
            ' this value.
            GctlTipoDoc = " "
            GctlSetRoules()
            GctlApplicaDefaultValue(False)

        Catch Excp As System.Exception
            GestErr(Excp, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Also reached from Enter and double-click on the grid. With results, it returns "S" plus the
    ''' focused row's registration number and centre. With an empty result, it returns an empty
    ''' strOut. The form closes in both cases.
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeleziona.Click
        If dsSeco Is Nothing Then Exit Sub

        If dsSeco.Tables("SECONF").Rows.Count > 0 Then
            oParam.strOut = "S"
            oParam.lNumreg = NTSCInt(grvSeconf.GetFocusedRowCellValue(cu_numreg))
            oParam.nMagaz = NTSCInt(grvSeconf.GetFocusedRowCellValue(cu_centro))
        Else : oParam.strOut = ""
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' An empty strOut tells the caller that nothing was chosen.
    ''' </summary>
    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        oParam.strOut = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' The article code is trimmed before filtering. The cursor is restored on both the success
    ''' path and the error path.
    ''' </summary>
    Public Overridable Sub cmdRicerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRicerca.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            dsSeco = oCleConf.ZoomSeconf(oParam.nAnno, CLN__STD.NTSCInt(Me.edContoDa.Text), CLN__STD.NTSCInt(Me.edContoA.Text), Me.edDataDa.Text, Me.edDataA.Text, _
                                         CLN__STD.NTSCInt(Me.edDaCentro.Text), CLN__STD.NTSCInt(Me.edACentro.Text), Me.edCodart.Text.Trim, Me.DittaCorrente)

            dcSeco.DataSource = dsSeco.Tables("SECONF")
            ' Marks every loaded row as unchanged, so the grid starts with no pending edits.
            dsSeco.AcceptChanges()
            Me.grSeconf.DataSource = dcSeco

            ' The grid gets focus only when there is something to pick, which lets Enter select
            ' straight away.
            If Me.grvSeconf.RowCount > 0 Then
                Me.grvSeconf.Focus()
            End If
            Me.Cursor = Cursors.Default

        Catch Excp As System.Exception
            GestErr(Excp, Me, "")
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' A single-account search needs one entry. Typing 1200 in From also sets To to 1200, while
    ''' leaving 0 keeps the full range. To can still be edited afterwards.
    ''' </summary>
    Public Overridable Sub edContoDa_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edContoDa.Validated
        Try
            If Me.edContoDa.Text <> "0" Then
                Me.edContoA.Text = Me.edContoDa.Text
            End If

        Catch Excp As System.Exception
            GestErr(Excp, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Same rule for centres. A non-zero From value is copied into To, narrowing the range to one
    ''' centre.
    ''' </summary>
    Public Overridable Sub edDaCentroa_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edDaCentro.Validated
        Try
            If edDaCentro.Text <> "0" Then
                edACentro.Text = edDaCentro.Text
            End If

        Catch Excp As System.Exception
            GestErr(Excp, Me, "")
        End Try
    End Sub

    Public Overridable Sub grvSeconf_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grvSeconf.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                ' Requires focus and at least one row. Otherwise Enter keeps its normal grid
                ' behaviour.
                If Me.grvSeconf.Focused And Me.grvSeconf.RowCount > 0 Then
                    cmdOk_Click(Me, Nothing)
                    Exit Sub
                End If
            End If
        Catch Excp As System.Exception
            GestErr(Excp, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' A double-click anywhere on the grid selects. Before any search this does nothing, and after
    ''' an empty search it closes the form with no selection.
    ''' </summary>
    Public Overridable Sub grSeconf_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grSeconf.MouseDoubleClick
        Try
            cmdOk_Click(Me, Nothing)
            Exit Sub
        Catch Excp As System.Exception
            GestErr(Excp, Me, "")
        End Try
    End Sub

End Class
