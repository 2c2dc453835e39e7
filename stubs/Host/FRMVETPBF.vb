' Stand-in for the host's document-type table program (tabtpbf): its standard form FRMVETPBF and entity
' CLEVETPBF, which a part's override (FROVETPBF, CLFVETPBF) derives from. The list of the company's types
' on the left, the current type's boxes on the right in the flow panel flTipobf (where an override adds
' its groups); F2 new, F9 saves, F8 restores, F4 deletes, F5 zooms the type code (in an added grid, the column's
' own zoom), Duplica copies the type.
Public Class FRMVETPBF
    Inherits FRM__CHIL

    Public oCleTpbf As CLEVETPBF
    Public dsTpbf As DataSet
    Public dcTpbf As New BindingSource
    Public grLista As NTSGrid
    Public WithEvents grvLista As NTSGridView
    Public flTipobf As NTSFlowLayoutPanel
    Public fmTipobf As NTSGroupBox
    Public edTb_codtpbf As NTSTextBoxNum
    Public edTb_destpbf As NTSTextBoxStr
    Public NtsBarManager1 As NTSBarManager
    Public WithEvents tlbNuovo As NTSBarButtonItem
    Public WithEvents tlbSalva As NTSBarButtonItem
    Public WithEvents tlbRipristina As NTSBarButtonItem
    Public WithEvents tlbCancella As NTSBarButtonItem
    Public WithEvents tlbDuplica As NTSBarButtonItem
    Public WithEvents tlbZoom As NTSBarButtonItem

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        InitializeComponent()
        Dim o As Object = Nothing, s As String = ""
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BEVETPBF", "BEVETPBF", o, s) Then
            oApp.MsgBoxErr("ERRORE in fase di creazione Entity:" & vbCrLf & "|" & s & "|")
            Return False
        End If
        oCleTpbf = CType(o, CLEVETPBF)
        AddHandler oCleTpbf.RemoteEvent, AddressOf GestisciEventiEntity
        Return oCleTpbf.Init(oApp, oScript, oMenu.oCleComm, "TABTPBF")
    End Function

    Private Function Pulsante(ByVal strNome As String, ByVal strCaption As String, ByVal k As Keys) As NTSBarButtonItem
        Return New NTSBarButtonItem With {.Name = strNome, .Caption = strCaption, .ItemShortcut = If(k = Keys.None, Nothing, New DevExpress.XtraBars.BarShortcut(k))}
    End Function

    Public Overridable Sub InitializeComponent()
        NtsBarManager1 = New NTSBarManager
        tlbNuovo = Pulsante("tlbNuovo", "Nuovo", Keys.F2)
        tlbSalva = Pulsante("tlbSalva", "Salva", Keys.F9)
        tlbRipristina = Pulsante("tlbRipristina", "Ripristina", Keys.F8)
        tlbCancella = Pulsante("tlbCancella", "Cancella", Keys.F4)
        tlbDuplica = Pulsante("tlbDuplica", "Duplica", Keys.None)
        tlbZoom = Pulsante("tlbZoom", "Zoom", Keys.F5)
        Dim tlbMain As New NTSBar
        For Each b As NTSBarButtonItem In {tlbNuovo, tlbSalva, tlbRipristina, tlbCancella, tlbDuplica, tlbZoom}
            tlbMain.LinksPersistInfo.Add(New DevExpress.XtraBars.LinkPersistInfo(b))
            NtsBarManager1.Items.Add(b)
        Next
        NtsBarManager1.Bars.Add(tlbMain)
        NtsBarManager1.Form = Me
        grLista = New NTSGrid With {.Dock = DockStyle.Left, .Width = 260, .Name = "grLista"}
        grvLista = New NTSGridView With {.Name = "grvLista", .NTSAllowInsert = False, .NTSAllowUpdate = False, .NTSAllowDelete = False}
        grLista.MainView = grvLista
        grvLista.Columns.Add(New NTSGridColumn With {.FieldName = "tb_codtpbf", .Name = "xx_codtpbf", .Caption = "Codice", .Width = 60, .Visible = True, .VisibleIndex = 0})
        grvLista.Columns.Add(New NTSGridColumn With {.FieldName = "tb_destpbf", .Name = "xx_destpbf", .Caption = "Descrizione", .Width = 150, .Visible = True, .VisibleIndex = 1})
        edTb_codtpbf = New NTSTextBoxNum With {.Name = "edTb_codtpbf", .NTSDbField = "tabtpbf.tb_codtpbf", .Location = New System.Drawing.Point(100, 24), .Width = 60}
        edTb_destpbf = New NTSTextBoxStr With {.Name = "edTb_destpbf", .NTSDbField = "tabtpbf.tb_destpbf", .Location = New System.Drawing.Point(100, 50), .Width = 400}
        fmTipobf = New NTSGroupBox With {.Name = "fmTipobf", .Text = "Tipo bolla/fattura", .Size = New System.Drawing.Size(688, 84)}
        fmTipobf.Controls.AddRange({New Label With {.Text = "Codice", .Location = New System.Drawing.Point(8, 26), .AutoSize = True}, edTb_codtpbf,
                                    New Label With {.Text = "Descrizione", .Location = New System.Drawing.Point(8, 52), .AutoSize = True}, edTb_destpbf})
        flTipobf = New NTSFlowLayoutPanel With {.Name = "flTipobf", .Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
        flTipobf.Controls.Add(fmTipobf)
        Controls.Add(flTipobf)
        Controls.Add(grLista)
        Text = "Tipi bolla/fattura"
        Size = New System.Drawing.Size(1000, 600)
    End Sub

    Public Overridable Sub InitControls()
        grvLista.NTSSetParam(oMenu, "Tipi bolla/fattura")
        edTb_codtpbf.NTSSetParam(oMenu, "Codice tipo bolla/fattura", "0", 4, 1, 9999)
        edTb_destpbf.NTSSetParam(oMenu, "Descrizione", 40)
    End Sub

    Public Overridable Sub CaricaCombo()
    End Sub

    Public Overridable Sub Bindcontrols()
        NTSFormClearDataBinding(Me)
        NTSFormAddDataBinding(dcTpbf, Me)
    End Sub

    Public Overridable Sub FRMVETPBF_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        InitControls()
        CaricaCombo()
        If Not oCleTpbf.Apri(DittaCorrente, dsTpbf) Then Close()
        dcTpbf.DataSource = dsTpbf.Tables("TABTPBF")
        Bindcontrols()
        ' As in the host, the boxes show the type the list moves to before its row change is raised.
        AddHandler dcTpbf.PositionChanged, Sub() Valori(Me, False)
        grLista.DataSource = dcTpbf
    End Sub

    ''' <summary>The boxes bound to the type read its values, or write theirs to it (bScrivi).</summary>
    Private Sub Valori(ByVal c As Control, ByVal bScrivi As Boolean)
        For Each x As Control In c.Controls
            For Each b As Binding In x.DataBindings
                If b.DataSource IsNot dcTpbf Then Continue For
                If bScrivi Then b.WriteValue() Else b.ReadValue()
            Next
            Valori(x, bScrivi)
        Next
    End Sub

    ''' <summary>Ends the typing of the boxes and grids and writes the type (and what an override adds).</summary>
    Public Overridable Function Salva() As Boolean
        ValidaLastControl()
        Valori(Me, True)
        dcTpbf.EndEdit()
        FineModifiche(Me)
        Return oCleTpbf.Salva(False)
    End Function

    Private Sub FineModifiche(ByVal c As Control)
        For Each x As Control In c.Controls
            Dim g As NTSGrid = TryCast(x, NTSGrid)
            If g IsNot Nothing AndAlso TypeOf g.MainView Is NTSGridView AndAlso CType(g.MainView, NTSGridView).DataSource IsNot Nothing Then CType(g.MainView, NTSGridView).DataSource.EndEdit()
            FineModifiche(x)
        Next
    End Sub

    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        dcTpbf.AddNew()
        edTb_codtpbf.Focus()
    End Sub

    Public Overridable Sub tlbDuplica_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbDuplica.ItemClick
        If dcTpbf.Current Is Nothing Then Return
        Dim valori() As Object = CType(dcTpbf.Current, DataRowView).Row.ItemArray
        Dim r As DataRowView = CType(dcTpbf.AddNew(), DataRowView)
        r.Row.ItemArray = valori
        r("tb_codtpbf") = 0
        edTb_codtpbf.Focus()
    End Sub

    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        ' The list deletes no type of its own (Ctrl+Del): F4 alone lets it delete the focused one.
        grvLista.NTSAllowDelete = True
        Dim bCancellato As Boolean = grvLista.NTSDeleteRigaCorrente(dcTpbf, True)
        grvLista.NTSAllowDelete = False
        If Not bCancellato Then Return
        oCleTpbf.Salva(True)
    End Sub

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        ' In a grid an override adds, the zoom of the focused column.
        Dim c As Control = NTSFindControlForZoom()
        If TypeOf c Is NTSGrid AndAlso c IsNot grLista Then
            NTSCallStandardZoom()
            Return
        End If
        NTSZOOM.strIn = edTb_codtpbf.Text
        If Not NTSZOOM.ZoomStrIn("ZOOMTABTPBF", DittaCorrente, Nothing) Then Return
        Dim i As Integer = dcTpbf.Find("tb_codtpbf", NTSCInt(NTSZOOM.strIn))
        If i >= 0 Then dcTpbf.Position = i
    End Sub

    Private Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Salva()
    End Sub

    Private Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        dcTpbf.CancelEdit()
        oCleTpbf.Ripristina(dcTpbf.Position, dcTpbf.Filter)
    End Sub
End Class

Public Class CLEVETPBF
    Inherits CLE__BASE
End Class
