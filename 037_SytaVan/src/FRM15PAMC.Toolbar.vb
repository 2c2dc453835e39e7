''' <summary>
''' The start of the form as the menu opens it (Init), its load and the tool bar's items: each item
''' runs the form's Salva, SetStato, Stampa or the entity's Nuovo, Ripristina and Salva.
''' </summary>
Partial Public Class FRM15PAMC
    Inherits SytaVan.FRM__CHIL

    ''' <summary>
    ''' Filled by oClePAMC.Apri in the Load handler and bound through dcPAMC; it stays Nothing until
    ''' then.
    ''' </summary>
    Public dsPAMC As DataSet
    Public oCallParams As CLE__CLDP

    ''' <summary>Returns False when the entity cannot be created or its Init fails; an empty Ditta means the current company.</summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        Dim oEntity As Object = Nothing
        Dim sMsg As String = ""
        ' Menu and application are stored before InitializeComponent, so they are already set
        ' while the controls are built.
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        ' An empty Ditta falls back to the application's current company.
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        InitializeComponent()
        ' Taken after InitializeComponent, so the designed size becomes the smallest size the form
        ' can be shrunk to.
        MinimumSize = Size
        ' The entity is created at run time from the BN15PAMC and BE15PAMC names; if that fails,
        ' the message is shown and Init returns False without touching oClePAMC.
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15PAMC", "BE15PAMC", oEntity, sMsg, False, "", "") Then
            oApp.MsgBoxErr(oApp.Tr(Me, 127791222149375000, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & sMsg & "|"))
            Return False
        End If
        oClePAMC = CType(oEntity, CLE15PAMC)
        ' The handler is attached before the entity's Init, so events raised during that Init
        ' already reach the form.
        AddHandler oClePAMC.RemoteEvent, AddressOf GestisciEventiEntity
        ' Init's result is the entity's own Init result on the TABHHPAMC table.
        Return oClePAMC.Init(oApp, NTSScript, oMenu.oCleComm, "TABHHPAMC", False, "", "")
    End Function

    Public Overridable Sub FRM15PAMC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' If opening fails, the load stops here, and the grid is never bound nor the state
            ' set.
            If Not oClePAMC.Apri(DittaCorrente, dsPAMC) Then Return
            oClePAMC.LeggiRegistro()
            ' The data source is assigned before Bindcontrols so the controls bind to the loaded
            ' table.
            dcPAMC.DataSource = dsPAMC.Tables("TABHHPAMC")
            Bindcontrols()
            SetStato(1)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        Try
            ' Pending edits are saved first; if saving fails, no new row is created.
            If Not Salva() Then Exit Sub
            oClePAMC.Nuovo()
            ' Moves to the last row before the form switches to state 0.
            dcPAMC.MoveLast()
            SetStato(0)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Salva()
    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            ' Position and filter are passed so the entity can restore the record the form is
            ' showing.
            oClePAMC.Ripristina(dcPAMC.Position, dcPAMC.Filter)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        Try
            ' A negative position means there is no current row, so there is nothing to delete.
            If dcPAMC.Position < 0 Then Exit Sub
            dcPAMC.RemoveAt(dcPAMC.Position)
            ' The removal is written at once with bDelete True, not left for the next save.
            oClePAMC.Salva(True)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        NTSCallStandardZoom()
    End Sub

    Public Overridable Sub tlbPrimo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbPrimo.ItemClick
        ' Navigation happens only after a successful save; otherwise the cursor stays on the
        ' unsaved row.
        If Salva() Then dcPAMC.MoveFirst()
    End Sub

    Public Overridable Sub tlbPrecedente_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbPrecedente.ItemClick
        If Salva() Then dcPAMC.MovePrevious()
    End Sub

    Public Overridable Sub tlbSuccessivo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSuccessivo.ItemClick
        If Salva() Then dcPAMC.MoveNext()
    End Sub

    Public Overridable Sub tlbUltimo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbUltimo.ItemClick
        If Salva() Then dcPAMC.MoveLast()
    End Sub

    Public Overridable Sub tlbStampa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        ' The print button passes 1, while the screen-print button below passes 0.
        Stampa(1)
    End Sub

    Public Overridable Sub tlbStampavideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampavideo.ItemClick
        Stampa(0)
    End Sub

    Public Overridable Sub tlbImpostaStampante_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImpostaStampante.ItemClick
        oMenu.ReportImposta(Me)
    End Sub

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Sends F1 so the form's standard help key handling runs.
        SendKeys.SendWait("{F1}")
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        ' The form closes only after a successful save, so unsaved changes keep it open.
        If Salva() Then Me.Close()
    End Sub
End Class
