' Stand-in for the host's order picker FRMORSENU: a grid of order numbers (series, year, number) typed in
' one a row, kept in the work table TTOLTOMO by the calling program's entity through its Senu* members
' (SenuApri, SenuNuovo, SenuSalva, SenuRipristina). F2 adds a row, F9 confirms (OK), F8 restores the row.
Public Class FRMORSENU
    Inherits FRM__CHIL

    Public oCleSenu As Object
    Public dsSenu As DataSet
    Public dcSenu As New BindingSource
    Public grSenu As NTSGrid
    Public grvSenu As NTSGridView
    Public NtsBarManager1 As NTSBarManager
    Public WithEvents tlbNuovo As NTSBarButtonItem
    Public WithEvents tlbSalva As NTSBarButtonItem
    Public WithEvents tlbRipristina As NTSBarButtonItem

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        InitializeComponent()
        Return True
    End Function

    Public Overridable Sub InitializeComponent()
        NtsBarManager1 = New NTSBarManager
        tlbNuovo = New NTSBarButtonItem With {.Caption = "Nuovo", .Name = "tlbNuovo", .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F2)}
        tlbSalva = New NTSBarButtonItem With {.Caption = "Conferma", .Name = "tlbSalva", .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F9)}
        tlbRipristina = New NTSBarButtonItem With {.Caption = "Ripristina", .Name = "tlbRipristina", .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F8)}
        Dim tlbMain As New NTSBar
        tlbMain.LinksPersistInfo.AddRange({New DevExpress.XtraBars.LinkPersistInfo(tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(tlbRipristina)})
        NtsBarManager1.Bars.Add(tlbMain)
        NtsBarManager1.Items.AddRange({tlbNuovo, tlbSalva, tlbRipristina})
        NtsBarManager1.Form = Me
        grSenu = New NTSGrid With {.Dock = DockStyle.Fill, .Name = "grSenu"}
        grvSenu = New NTSGridView With {.Name = "grvSenu"}
        grSenu.MainView = grvSenu
        Dim n As Integer = 0
        For Each c In {({"tt_moserie", "Serie"}), ({"tt_moanno", "Anno"}), ({"tt_monumord", "Numero"}), ({"xx_descr1", "Cliente"}), ({"xx_datcons", "Consegna"})}
            grvSenu.Columns.Add(New NTSGridColumn With {.Caption = c(1), .FieldName = c(0), .Name = c(0), .Enabled = Not c(0).StartsWith("xx_"), .Visible = True, .VisibleIndex = n, .Width = If(n = 3, 250, 75)})
            n += 1
        Next
        Controls.Add(grSenu)
        Text = "Selezione ordini"
        Size = New System.Drawing.Size(640, 400)
    End Sub

    ''' <summary>Reads the picker's rows through the entity's Senu* members and binds them to the grid.</summary>
    Public Sub InitEntity(ByVal oCle As Object)
        oCleSenu = oCle
        CallByName(oCleSenu, "SenuApri", CallType.Method, DittaCorrente, dsSenu)
        dsSenu = CType(CallByName(oCleSenu, "dsSenuShared", CallType.Get), DataSet)
        dcSenu.DataSource = dsSenu.Tables("TTOLTOMO")
        grSenu.DataSource = dcSenu
    End Sub

    Private Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        If Not grvSenu.UpdateCurrentRow() Then Return
        CallByName(oCleSenu, "SenuNuovo", CallType.Method)
        dcSenu.MoveLast()
    End Sub

    ''' <summary>Writes the rows (the entity checks them first) and closes with OK.</summary>
    Public Function Salva() As Boolean
        ValidaLastControl()
        dcSenu.EndEdit()
        If Not CBool(CallByName(oCleSenu, "SenuSalva", CallType.Method, False)) Then Return False
        DialogResult = DialogResult.OK
        Return True
    End Function

    Private Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Salva()
    End Sub

    Private Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        If Not grvSenu.NTSRipristinaRigaCorrenteBefore(dcSenu, True) Then Exit Sub
        CallByName(oCleSenu, "SenuRipristina", CallType.Method, dcSenu.Position, dcSenu.Filter)
        grvSenu.NTSRipristinaRigaCorrenteAfter()
    End Sub
End Class

''' <summary>The host's parameters of its credit and overdue check (FRMCGDCST): the customer and what to check.</summary>
Public Class CLE__DCST
    Public lConto As Integer
    Public nEscomp As Integer
    Public strData As String = ""
    Public bVisForm As Boolean
    Public bControllaFido As Boolean
    Public bControllaInsoluti As Boolean
    Public bStatPagamenti As Boolean
End Class
