' Stand-in for the host's warehouse table program (tabmaga): its standard form FRMMGMAGA, entity
' CLEMGMAGA and data class CLDMGMAGA, which a part's override (FROMGMAGA, CLFMGMAGA, CLHMGMAGA) derives
' from. A grid of the company's warehouses, read with all their columns and written back whole; F9 saves,
' F8 restores the row.
Public Class FRMMGMAGA
    Inherits FRM__CHIL

    Public oCleMaga As CLEMGMAGA
    Public dsMaga As DataSet
    Public dcMaga As New BindingSource
    Public grMaga As NTSGrid
    Public grvMaga As NTSGridView
    Public tb_codmaga As NTSGridColumn
    Public tb_desmaga As NTSGridColumn
    Public NtsBarManager1 As NTSBarManager
    Public WithEvents tlbSalva As NTSBarButtonItem
    Public WithEvents tlbRipristina As NTSBarButtonItem

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        InitializeComponent()
        Dim o As Object = Nothing, s As String = ""
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BEMGMAGA", "BEMGMAGA", o, s) Then
            oApp.MsgBoxErr("ERRORE in fase di creazione Entity:" & vbCrLf & "|" & s & "|")
            Return False
        End If
        oCleMaga = CType(o, CLEMGMAGA)
        AddHandler oCleMaga.RemoteEvent, AddressOf GestisciEventiEntity
        Return oCleMaga.Init(oApp, oScript, oMenu.oCleComm, "TABMAGA")
    End Function

    Public Overridable Sub InitializeComponent()
        NtsBarManager1 = New NTSBarManager
        tlbSalva = New NTSBarButtonItem With {.Caption = "Salva", .Name = "tlbSalva", .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F9)}
        tlbRipristina = New NTSBarButtonItem With {.Caption = "Ripristina", .Name = "tlbRipristina", .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F8)}
        Dim tlbMain As New NTSBar
        tlbMain.LinksPersistInfo.AddRange({New DevExpress.XtraBars.LinkPersistInfo(tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(tlbRipristina)})
        NtsBarManager1.Bars.Add(tlbMain)
        NtsBarManager1.Items.AddRange({tlbSalva, tlbRipristina})
        NtsBarManager1.Form = Me
        grMaga = New NTSGrid With {.Dock = DockStyle.Fill, .Name = "grMaga"}
        grvMaga = New NTSGridView With {.Name = "grvMaga"}
        grMaga.MainView = grvMaga
        tb_codmaga = New NTSGridColumn With {.Caption = "Codice", .FieldName = "tb_codmaga", .Name = "tb_codmaga", .Enabled = False, .Visible = True, .VisibleIndex = 0}
        tb_desmaga = New NTSGridColumn With {.Caption = "Descrizione", .FieldName = "tb_desmaga", .Name = "tb_desmaga", .Width = 250, .Visible = True, .VisibleIndex = 1}
        grvMaga.Columns.AddRange({tb_codmaga, tb_desmaga})
        Controls.Add(grMaga)
        Text = "Tabella magazzini"
        Size = New System.Drawing.Size(700, 400)
    End Sub

    Public Overridable Sub InitControls()
        grvMaga.NTSSetParam(oMenu, "Magazzini")
        tb_codmaga.NTSSetParamNUM(oMenu, "Codice magazzino", "0", 4, 1, 9999)
        tb_desmaga.NTSSetParamSTR(oMenu, "Descrizione", 30, False)
    End Sub

    Private Sub FRMMGMAGA_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        InitControls()
        If Not oCleMaga.Apri(DittaCorrente, dsMaga) Then Close()
        dcMaga.DataSource = dsMaga.Tables("TABMAGA")
        grMaga.DataSource = dcMaga
    End Sub

    ''' <summary>Writes the changed warehouses.</summary>
    Public Function Salva() As Boolean
        If grvMaga.NTSSalvaRigaCorrente(dcMaga, oCleMaga.RecordIsChanged, True) <> DialogResult.Yes Then Return True
        Return oCleMaga.Salva(False)
    End Function

    Private Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Salva()
    End Sub

    Private Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        If Not grvMaga.NTSRipristinaRigaCorrenteBefore(dcMaga, True) Then Exit Sub
        oCleMaga.Ripristina(dcMaga.Position, dcMaga.Filter)
        grvMaga.NTSRipristinaRigaCorrenteAfter()
    End Sub
End Class

Public Class CLEMGMAGA
    Inherits CLE__BASE

    Public oCldMaga As CLDMGMAGA

    Public Sub New()
        strNomeDal = "BDMGMAGA"
    End Sub

    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bRemoting As Boolean, ByVal strRemoteServer As String, ByVal strRemotePort As String) As Boolean
        If Not MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, bRemoting, strRemoteServer, strRemotePort) Then Return False
        oCldMaga = CType(ocldBase, CLDMGMAGA)
        Return True
    End Function
End Class

Public Class CLDMGMAGA
    Inherits CLD__BASE
End Class
