' Stand-in for the host's customer credit-situation program: its standard form FRMVEFIDO, which a part's
' override (FROVEFIDO) derives from. The customer's code (typed in the box, or the program's parameter)
' shows the customer's name and the grid of its documents (testmag, all their columns).
Public Class FRMVEFIDO
    Inherits FRM__CHIL

    Public oCallParams As CLE__CLDP
    Public WithEvents edConto As NTSTextBoxNum
    Public lbConto As NTSLabel
    Public grSedoc As NTSGrid
    Public grvSedoc As NTSGridView
    Public dcSedoc As New BindingSource

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        InitializeComponent()
        Return True
    End Function

    Public Overridable Sub InitializeComponent()
        edConto = New NTSTextBoxNum With {.Name = "edConto", .Location = New System.Drawing.Point(90, 8), .Width = 100}
        lbConto = New NTSLabel With {.Name = "lbConto", .Location = New System.Drawing.Point(200, 10), .AutoSize = True}
        Dim pnTesta As New Panel With {.Dock = DockStyle.Top, .Height = 36}
        pnTesta.Controls.AddRange({New Label With {.Text = "Cliente", .Location = New System.Drawing.Point(8, 10), .AutoSize = True}, edConto, lbConto})
        grSedoc = New NTSGrid With {.Dock = DockStyle.Fill, .Name = "grSedoc"}
        grvSedoc = New NTSGridView With {.Name = "grvSedoc", .NTSAllowInsert = False, .NTSAllowUpdate = False, .NTSAllowDelete = False}
        grSedoc.MainView = grvSedoc
        Dim i As Integer = 0
        For Each c As String() In {({"tm_tipork", "Tipo"}), ({"tm_anno", "Anno"}), ({"tm_serie", "Serie"}), ({"tm_numdoc", "Numero"}), ({"tm_datdoc", "Data"})}
            grvSedoc.Columns.Add(New NTSGridColumn With {.FieldName = c(0), .Name = c(0), .Caption = c(1), .Visible = True, .VisibleIndex = i})
            i += 1
        Next
        Controls.Add(grSedoc)
        Controls.Add(pnTesta)
        Text = "Situazione fido cliente"
        Size = New System.Drawing.Size(900, 450)
    End Sub

    Public Overridable Sub InitControls()
        edConto.NTSSetParam(oMenu, "Cliente", "0", 9, 0, 999999999)
        grvSedoc.NTSSetParam(oMenu, "Documenti del cliente")
    End Sub

    Private Sub FRMVEFIDO_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        InitControls()
        If oCallParams IsNot Nothing AndAlso NTSCInt(oCallParams.strParam) <> 0 Then
            edConto.Text = oCallParams.strParam
            Apri(NTSCInt(oCallParams.strParam))
        End If
    End Sub

    Private Sub edConto_ValidatedAndChanged(ByVal sender As Object, ByVal e As EventArgs) Handles edConto.ValidatedAndChanged
        Apri(NTSCInt(edConto.Text))
    End Sub

    ''' <summary>Shows the customer's name and documents.</summary>
    Public Sub Apri(ByVal nConto As Integer)
        Dim strDescr As String = ""
        oMenu.ValCodiceDb(nConto.ToString, DittaCorrente, "ANAGRA", "N", strDescr)
        lbConto.Text = strDescr
        dcSedoc.DataSource = CLD__BASE.EseguiConParametri("SELECT testmag.* FROM testmag WHERE codditt = @d AND tm_conto = @c ORDER BY tm_datdoc, tm_numdoc", "@d", DittaCorrente, "@c", nConto)
        grSedoc.DataSource = dcSedoc
    End Sub
End Class
