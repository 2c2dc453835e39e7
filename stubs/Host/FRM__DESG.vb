' Stand-in for the host's destinations form FRM__DESG (a plain one), which a part's override (FRO__DESG)
' derives from: the destinations of an account that the customer form hands it (InitEntity), listed on
' the left and bound through dcDesg (code, name); the panels flPrincipale and flAltriDati take the
' override's groups. The parameter APRI;n opens on destination n, NUOV;0 adds a new one; Nuovo (F2)
' adds one, Cancella (F4) deletes the shown one, Esci (or closing) hands the rows back.
Public Class FRM__DESG
    Inherits FRM__CHIL

    Public oCallParams As CLE__CLDP
    Public oCleClie As CLE__CLIE
    Public dsDesg As DataSet
    Public dcDesg As New BindingSource
    Public nContoInt As Integer
    Public NtsBarManager1 As NTSBarManager
    Public tlbMain As NTSBar
    Public WithEvents tlbNuovo As NTSBarButtonItem
    Public WithEvents tlbCancella As NTSBarButtonItem
    Public WithEvents tlbEsci As NTSBarButtonItem
    Public lsDest As ListBox
    Public edDd_coddest As NTSTextBoxNum
    Public edDd_nomdest As NTSTextBoxStr
    Public flPrincipale As NTSFlowLayoutPanel
    Public flAltriDati As NTSFlowLayoutPanel

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = If(Param, New CLE__CLDP)
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        InitializeComponent()
        If oCallParams.strPar1 <> "" Then Text = oCallParams.strPar1
        Return True
    End Function

    Public Overridable Sub InitializeComponent()
        NtsBarManager1 = New NTSBarManager
        tlbMain = New NTSBar
        tlbNuovo = New NTSBarButtonItem With {.Caption = "Nuovo", .Name = "tlbNuovo", .Visible = True, .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F2)}
        tlbCancella = New NTSBarButtonItem With {.Caption = "Cancella", .Name = "tlbCancella", .Visible = True, .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F4)}
        tlbEsci = New NTSBarButtonItem With {.Caption = "Esci", .Name = "tlbEsci", .Visible = True}
        NtsBarManager1.Bars.Add(tlbMain)
        NtsBarManager1.Items.AddRange({tlbNuovo, tlbCancella, tlbEsci})
        tlbMain.LinksPersistInfo.AddRange({New DevExpress.XtraBars.LinkPersistInfo(tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(tlbEsci, True)})
        lsDest = New ListaDestinazioni With {.Name = "lsDest", .Dock = DockStyle.Left, .Width = 200, .IntegralHeight = False}
        edDd_coddest = New NTSTextBoxNum With {.Name = "edDd_coddest", .Location = New System.Drawing.Point(90, 8), .Width = 80, .ReadOnly = True, .NTSDbField = "DESTDIV.dd_coddest"}
        edDd_nomdest = New NTSTextBoxStr With {.Name = "edDd_nomdest", .Location = New System.Drawing.Point(90, 34), .Width = 360, .NTSDbField = "DESTDIV.dd_nomdest"}
        Dim pnTesta As New Panel With {.Dock = DockStyle.Top, .Height = 62}
        pnTesta.Controls.AddRange({New Label With {.Text = "Codice", .Location = New System.Drawing.Point(8, 10), .AutoSize = True}, edDd_coddest, New Label With {.Text = "Nome", .Location = New System.Drawing.Point(8, 36), .AutoSize = True}, edDd_nomdest})
        flPrincipale = New NTSFlowLayoutPanel With {.Name = "flPrincipale", .Dock = DockStyle.Left, .Width = 480, .AutoScroll = True}
        flAltriDati = New NTSFlowLayoutPanel With {.Name = "flAltriDati", .Dock = DockStyle.Fill, .AutoScroll = True}
        Controls.Add(flAltriDati)
        Controls.Add(flPrincipale)
        Controls.Add(pnTesta)
        Controls.Add(lsDest)
        NtsBarManager1.Form = Me
        Text = "Destinazioni diverse"
        Size = New System.Drawing.Size(1180, 560)
        StartPosition = FormStartPosition.CenterParent
    End Sub

    Public Overridable Sub InitControls()
        edDd_nomdest.NTSSetParam(oMenu, "Nome destinazione", 50)
    End Sub

    ''' <summary>Binds the controls whose NTSDbField names a column of DESTDIV to the shown destination.</summary>
    Public Overridable Sub Bindcontrols()
        NTSFormAddDataBinding(dcDesg, Me)
    End Sub

    ''' <summary>The destinations to show (table DESTDIV of ds) of the customer entity; nConto: the special destination's code, 0 for the others.</summary>
    Public Overridable Function InitEntity(ByRef oCle As CLE__CLIE, ByRef ds As DataSet, ByVal nConto As Integer) As Boolean
        oCleClie = oCle
        dsDesg = ds
        nContoInt = nConto
        dsDesg.Tables("DESTDIV").Columns("codditt").DefaultValue = DittaCorrente
        dsDesg.Tables("DESTDIV").Columns("dd_conto").DefaultValue = oCleClie.lConto
        dcDesg.DataSource = dsDesg.Tables("DESTDIV")
        Return True
    End Function

    Private oPrima As Control

    ''' <summary>The box of the form that opened the dialog has the focus again when it closes, as on the host's desktop.</summary>
    Private Sub FRM__DESG_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If oPrima IsNot Nothing AndAlso Not oPrima.IsDisposed Then oPrima.BeginInvoke(Sub() oPrima.Focus())
    End Sub

    Private Sub FRM__DESG_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        oPrima = Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot Me AndAlso x.ContainsFocus).Select(Function(x) x.ActiveControl).FirstOrDefault
        InitControls()
        Bindcontrols()
        lsDest.DisplayMember = "dd_nomdest"
        lsDest.DataSource = dcDesg
        If oCallParams.strParam.StartsWith("NUOV;") Then
            Nuovo()
        Else
            Dim n As Integer = NTSCInt(Mid(oCallParams.strParam, 6))
            For i As Integer = 0 To dcDesg.Count - 1
                If NTSCInt(CType(dcDesg(i), DataRowView)("dd_coddest")) = n Then dcDesg.Position = i
            Next
        End If
    End Sub

    ''' <summary>A new destination: the special one's code, else the account's next free code.</summary>
    Public Overridable Sub Nuovo()
        ValidaLastControl()
        FRM__CLIE.ScriviCaselle(Me)
        dcDesg.EndEdit()
        ' The window's own rows count too: the caller may have moved them out of the entity's data while it is open.
        Dim nMaxFinestra As Integer = dcDesg.List.Cast(Of DataRowView).Select(Function(v) NTSCInt(v("dd_coddest"))).DefaultIfEmpty(0).Max
        Dim r As DataRowView = CType(dcDesg.AddNew, DataRowView)
        r("dd_coddest") = If(nContoInt <> 0, nContoInt, Math.Max(oCleClie.NuovoCodiceDest, nMaxFinestra + 1))
        dcDesg.EndEdit()
        dcDesg.Position = dcDesg.Count - 1
    End Sub

    Private Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        Nuovo()
    End Sub

    Private Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        If dcDesg.Current Is Nothing Then Return
        If NTSMessaggi.Mostra("Confermi la cancellazione della destinazione?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
        dcDesg.RemoveCurrent()
    End Sub

    Private Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Close()
    End Sub

    ''' <summary>The list of destinations: before it shows another, the boxes the code set (they bind on validation) are written to the one left.</summary>
    Private Class ListaDestinazioni
        Inherits ListBox

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            If DataManager IsNot Nothing AndAlso DataManager.Position <> SelectedIndex Then FRM__CLIE.ScriviCaselle(FindForm())
            MyBase.OnSelectedIndexChanged(e)
        End Sub
    End Class

    Private Sub FRM__DESG_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ValidaLastControl()
        FRM__CLIE.ScriviCaselle(Me)
        dcDesg.EndEdit()
    End Sub
End Class
