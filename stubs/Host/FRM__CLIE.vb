' Stand-in for the host's customer/supplier registry (a plain one: the host's registry is not rebuilt):
' its entity CLE__CLIE and its standard form FRM__CLIE, which a part's override (FRO__CLIE) derives from.
' The account typed in the box (or the program's parameter) opens its ANAGRA row, bound through dcClie,
' and its destinations (DESTDIV); the panels flExport and flCondizioniFornitura take the override's
' groups; Salva (F9) writes them, Zoom (F5) runs the zoom of the focused box, Esci closes.

''' <summary>The customer entity: an account's ANAGRA row and its destinations, read and written.</summary>
Public Class CLE__CLIE
    Inherits CLE__BASE

    ''' <summary>The codes of the four special destinations (tax domicile, Italian residence, fiscal representative, place abroad).</summary>
    Public lDestdomf As Integer = 9991
    Public lDestsedel As Integer = 9992
    Public lDestresan As Integer = 9993
    Public lDestcorr As Integer = 9994
    ''' <summary>The row of ANAGRA the form shows.</summary>
    Public nCurRow As Integer
    ''' <summary>True when DESTDIV is to be written whole, as it stands, in place of the account's destinations.</summary>
    Public bRiscriviDestdiv As Boolean
    ''' <summary>The account open.</summary>
    Public lConto As Integer

    ''' <summary>Reads the account's ANAGRA row and its DESTDIV rows into ds; False when the account does not exist.</summary>
    Public Overloads Function Apri(ByVal strDitta As String, ByVal nConto As Integer, ByRef ds As DataSet) As Boolean
        strDittaCorrente = strDitta
        If ds Is Nothing Then ds = New DataSet
        For Each t As String() In {({"ANAGRA", "an_conto"}), ({"DESTDIV", "dd_conto"})}
            Dim dt As DataTable = CLD__BASE.EseguiConParametri("SELECT * FROM " & t(0).ToLower & " WHERE codditt = @d AND " & t(1) & " = @c", "@d", strDitta, "@c", nConto)
            dt.TableName = t(0)
            If ds.Tables.Contains(t(0)) Then ds.Tables.Remove(t(0))
            ds.Tables.Add(dt)
        Next
        If ds.Tables("ANAGRA").Rows.Count = 0 Then Return False
        ocldBase.SetTableDefaultValueFromDB("DESTDIV", ds)
        ds.Tables("DESTDIV").Columns("codditt").DefaultValue = strDitta
        ds.Tables("DESTDIV").Columns("dd_conto").DefaultValue = nConto
        lConto = nConto
        nCurRow = 0
        strNomeTabella = "ANAGRA"
        dsShared = ds
        bHasChanges = False
        bRiscriviDestdiv = False
        Return True
    End Function

    ''' <summary>The code a new destination of the account takes: one more than the highest, the special ones aside.</summary>
    Public Function NuovoCodiceDest() As Integer
        Dim speciali As Integer() = {lDestdomf, lDestsedel, lDestresan, lDestcorr}
        Dim dt As DataTable = CLD__BASE.EseguiConParametri("SELECT dd_coddest FROM destdiv WHERE codditt = @d AND dd_conto = @c", "@d", strDittaCorrente, "@c", lConto)
        Dim codici = dt.Rows.Cast(Of DataRow).Select(Function(r) NTSCInt(r(0))).Concat(dsShared.Tables("DESTDIV").Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) NTSCInt(r("dd_coddest"))))
        Return codici.Where(Function(c) Not speciali.Contains(c)).DefaultIfEmpty(0).Max + 1
    End Function

    ''' <summary>Writes ANAGRA; DESTDIV by its changes, or whole in place of the account's when bRiscriviDestdiv.</summary>
    Public Overrides Function Salva(ByVal bDelete As Boolean) As Boolean
        If Not MyBase.Salva(bDelete) Then Return False
        Dim dt As DataTable = dsShared.Tables("DESTDIV")
        If bRiscriviDestdiv Then
            CLD__BASE.EseguiConParametri("DELETE FROM destdiv WHERE codditt = @d AND dd_conto = @c", "@d", strDittaCorrente, "@c", lConto)
            dt.AcceptChanges()
            For Each r As DataRow In dt.Rows
                r.SetAdded()
            Next
        End If
        If Not ocldBase.ScriviTabellaSemplice(strDittaCorrente, "DESTDIV", dt) Then Return False
        bRiscriviDestdiv = False
        Return True
    End Function
End Class

Public Class FRM__CLIE
    Inherits FRM__CHIL

    Public oCallParams As CLE__CLDP
    Public oCleClie As CLE__CLIE
    Public dsClie As DataSet
    Public dcClie As New BindingSource
    Public NtsBarManager1 As NTSBarManager
    Public tlbMain As NTSBar
    Public WithEvents tlbSalva As NTSBarButtonItem
    Public WithEvents tlbZoom As NTSBarButtonItem
    Public WithEvents tlbEsci As NTSBarButtonItem
    Public WithEvents edConto As NTSTextBoxNum
    Public lbDescr1 As NTSLabel
    Public flExport As NTSFlowLayoutPanel
    Public flCondizioniFornitura As NTSFlowLayoutPanel

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        InitializeComponent()
        oCleClie = New CLE__CLIE
        AddHandler oCleClie.RemoteEvent, AddressOf GestisciEventiEntity
        Return oCleClie.Init(oApp, oScript, oMenu.oCleComm, "ANAGRA")
    End Function

    Public Overridable Sub InitializeComponent()
        NtsBarManager1 = New NTSBarManager
        tlbMain = New NTSBar
        tlbSalva = New NTSBarButtonItem With {.Caption = "Salva", .Name = "tlbSalva", .Visible = True, .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F9)}
        tlbZoom = New NTSBarButtonItem With {.Caption = "Zoom", .Name = "tlbZoom", .Visible = True, .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F5)}
        tlbEsci = New NTSBarButtonItem With {.Caption = "Esci", .Name = "tlbEsci", .Visible = True}
        NtsBarManager1.Bars.Add(tlbMain)
        NtsBarManager1.Items.AddRange({tlbSalva, tlbZoom, tlbEsci})
        tlbMain.LinksPersistInfo.AddRange({New DevExpress.XtraBars.LinkPersistInfo(tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(tlbEsci, True)})
        edConto = New NTSTextBoxNum With {.Name = "edConto", .Location = New System.Drawing.Point(90, 8), .Width = 100}
        lbDescr1 = New NTSLabel With {.Name = "lbDescr1", .Location = New System.Drawing.Point(200, 10), .AutoSize = True}
        Dim pnTesta As New Panel With {.Dock = DockStyle.Top, .Height = 36}
        pnTesta.Controls.AddRange({New Label With {.Text = "Conto", .Location = New System.Drawing.Point(8, 10), .AutoSize = True}, edConto, lbDescr1})
        flExport = New NTSFlowLayoutPanel With {.Name = "flExport", .Dock = DockStyle.Left, .Width = 480, .AutoScroll = True}
        flCondizioniFornitura = New NTSFlowLayoutPanel With {.Name = "flCondizioniFornitura", .Dock = DockStyle.Fill, .AutoScroll = True}
        Controls.Add(flCondizioniFornitura)
        Controls.Add(flExport)
        Controls.Add(pnTesta)
        NtsBarManager1.Form = Me
        Text = "Anagrafica clienti/fornitori"
        Size = New System.Drawing.Size(1000, 720)
    End Sub

    Public Overridable Sub InitControls()
        edConto.NTSSetParam(oMenu, "Conto", "0", 9, 0, 999999999)
    End Sub

    Public Overridable Sub CaricaCombo()
    End Sub

    ''' <summary>Binds the controls whose NTSDbField names a column of ANAGRA to the open account.</summary>
    Public Overridable Sub Bindcontrols()
        lbDescr1.NTSDbField = "ANAGRA.an_descr1"
        NTSFormAddDataBinding(dcClie, Me)
    End Sub

    Private Sub FRM__CLIE_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        InitControls()
        CaricaCombo()
        If oCallParams IsNot Nothing AndAlso NTSCInt(oCallParams.strParam) <> 0 Then
            edConto.Text = oCallParams.strParam
            Apri(NTSCInt(oCallParams.strParam))
        End If
    End Sub

    Private Sub edConto_ValidatedAndChanged(ByVal sender As Object, ByVal e As EventArgs) Handles edConto.ValidatedAndChanged
        If Not Salva() Then Return
        Apri(NTSCInt(edConto.Text))
    End Sub

    ''' <summary>Opens the account: its row bound to the controls; a message when it does not exist.</summary>
    Public Overridable Function Apri(ByVal nConto As Integer) As Boolean
        NTSFormClearDataBinding(Me)
        dsClie = New DataSet
        If Not oCleClie.Apri(DittaCorrente, nConto, dsClie) Then
            oApp.MsgBoxErr("Conto |" & nConto & "| inesistente")
            dsClie = Nothing
            Return False
        End If
        dcClie.DataSource = dsClie.Tables("ANAGRA")
        dcClie.Position = 0
        oCleClie.nCurRow = dcClie.Position
        Bindcontrols()
        Return True
    End Function

    ''' <summary>Validates the box being typed in and ends the edit of the account's row, so that the row holds what is shown.</summary>
    Public Overrides Function ValidaLastControl() As Boolean
        Dim b As Boolean = MyBase.ValidaLastControl()
        dcClie.EndEdit()
        Return b
    End Function

    ''' <summary>Writes the open account when it changed, after asking; False when the user cancels or the save fails.</summary>
    Public Overridable Function Salva(Optional ByVal bChiedi As Boolean = True) As Boolean
        If dsClie Is Nothing Then Return True
        ValidaLastControl()
        ScriviCaselle(Me)
        dcClie.EndEdit()
        If Not oCleClie.RecordIsChanged Then Return True
        If bChiedi Then
            Select Case NTSMessaggi.Mostra("Salvare le modifiche apportate?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                Case DialogResult.Cancel : Return False
                Case DialogResult.No
                    dsClie.RejectChanges()
                    oCleClie.bHasChanges = False
                    oCleClie.bRiscriviDestdiv = False
                    Return True
            End Select
        End If
        Return oCleClie.Salva(False)
    End Function

    ''' <summary>The check boxes', date boxes' and chosen combos' values go to their fields (set by the code, or with the focus still on them).</summary>
    Friend Shared Sub ScriviCaselle(ByVal c As Control)
        For Each x As Control In c.Controls
            If TypeOf x Is NTSCheckBox OrElse TypeOf x Is NTSTextBoxData OrElse (TypeOf x Is NTSComboBox AndAlso CType(x, NTSComboBox).SelectedIndex >= 0) Then
                For Each b As Binding In x.DataBindings
                    b.WriteValue()
                Next
            End If
            ScriviCaselle(x)
        Next
    End Sub

    Private Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Salva(False)
    End Sub

    Private Sub tlbZoom_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        tlbZoom_ItemClick(sender, e)
    End Sub

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        NTSCallStandardZoom()
    End Sub

    Private Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Close()
    End Sub

    Private Sub FRM__CLIE_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If Not Salva() Then e.Cancel = True
    End Sub
End Class
