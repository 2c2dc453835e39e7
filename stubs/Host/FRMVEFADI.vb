' Stand-in for the host's deferred invoicing (program BSVEFADI, form FRMVEFADI, entity CLEVEFADI): a
' plain one, the host's invoicing engine is not rebuilt. The filter frame holds the year of the
' delivery notes; OK marks the notes of that year not yet invoiced (TESTMAG type "B", tm_flfatt "N") as
' invoiced, lists them, and keeps the filters in the setting Bsvefadi/RECENT/./LastTest ("name:value"
' items joined by "§"), which "Carica recenti" reads back. F2 resets the filters, F5 runs the zoom.

Public Class FRMVEFADI
    Inherits FRM__CHIL

    Public oCleFadi As CLEVEFADI
    Public fmFiltri As NTSGroupBox
    Public edAnnodoc As NTSTextBoxNum
    Public lbAnnodoc As NTSLabel
    Public NtsBarManager1 As NTSBarManager
    Public WithEvents tlbNuovo As NTSBarButtonItem
    Public WithEvents tlbZoom As NTSBarButtonItem
    Public WithEvents cmdOk As NTSButton
    Public WithEvents cmdLoadRecent As NTSButton

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        Dim o As Object = Nothing, strErr As String = ""
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNVEFADI", "BEVEFADI", o, strErr) Then
            oApp.MsgBoxErr(strErr)
            Return False
        End If
        oCleFadi = CType(o, CLEVEFADI)
        If Not oCleFadi.Init(oApp, oScript, oMenu.oCleComm, "", False, "", "") Then Return False
        InitializeComponent()
        InitControls()
        tlbNuovo_ItemClick(Nothing, Nothing)
        Return True
    End Function

    Public Overridable Sub InitializeComponent()
        NtsBarManager1 = New NTSBarManager
        tlbNuovo = New NTSBarButtonItem With {.Caption = "Nuovo", .Name = "tlbNuovo", .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F2)}
        tlbZoom = New NTSBarButtonItem With {.Caption = "Zoom", .Name = "tlbZoom", .ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F5)}
        Dim tlbMain As New NTSBar
        tlbMain.LinksPersistInfo.AddRange({New DevExpress.XtraBars.LinkPersistInfo(tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(tlbZoom)})
        NtsBarManager1.Bars.Add(tlbMain)
        NtsBarManager1.Items.AddRange({tlbNuovo, tlbZoom})
        NtsBarManager1.Form = Me
        fmFiltri = New NTSGroupBox With {.Name = "fmFiltri", .Text = "Filtri", .Location = New System.Drawing.Point(8, 40), .Size = New System.Drawing.Size(470, 370)}
        lbAnnodoc = New NTSLabel With {.Name = "lbAnnodoc", .Text = "Anno documenti", .Location = New System.Drawing.Point(4, 28), .Size = New System.Drawing.Size(120, 20)}
        edAnnodoc = New NTSTextBoxNum With {.Name = "edAnnodoc", .Location = New System.Drawing.Point(130, 28), .Size = New System.Drawing.Size(60, 20)}
        fmFiltri.Controls.Add(lbAnnodoc)
        fmFiltri.Controls.Add(edAnnodoc)
        cmdOk = New NTSButton With {.Name = "cmdOk", .Text = "Elabora", .Location = New System.Drawing.Point(490, 48), .Size = New System.Drawing.Size(110, 26)}
        cmdLoadRecent = New NTSButton With {.Name = "cmdLoadRecent", .Text = "Carica recenti", .Location = New System.Drawing.Point(490, 80), .Size = New System.Drawing.Size(110, 26)}
        Controls.Add(fmFiltri)
        Controls.Add(cmdOk)
        Controls.Add(cmdLoadRecent)
        Text = "Fatturazione differita"
        Size = New System.Drawing.Size(630, 460)
    End Sub

    Public Overridable Sub InitControls()
        edAnnodoc.NTSSetParam(oMenu, "Anno documenti", "0", 4, 1900, 2099)
    End Sub

    ''' <summary>The filters back to their defaults: the current year.</summary>
    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        edAnnodoc.Text = Date.Today.Year.ToString
    End Sub

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        NTSCallStandardZoom()
    End Sub

    ''' <summary>Invoices the notes the filters select, lists them and keeps the filters as the recent ones.</summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOk.Click
        ValidaLastControl()
        Dim dt As DataTable = oCleFadi.Elabora(DittaCorrente, NTSCInt(edAnnodoc.Text))
        oApp.MsgBoxInfo("Documenti fatturati: " & dt.Rows.Count & String.Concat(dt.Rows.Cast(Of DataRow).Select(Function(r) vbCrLf & "DDT n. " & NTSCStr(r("tm_numdoc")) & " del " & NTSCDate(r("tm_datdoc")).ToString("dd/MM/yyyy"))))
        oMenu.SaveSettingBus("Bsvefadi", "RECENT", ".", "LastTest", "edAnnodoc:" & edAnnodoc.Text, " ", "", "")
    End Sub

    ''' <summary>Puts back the filters of the last run.</summary>
    Public Overridable Sub cmdLoadRecent_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLoadRecent.Click
        For Each s As String In oMenu.GetSettingBus("Bsvefadi", "RECENT", ".", "LastTest", "", " ", "").Split("§"c)
            If s.StartsWith("edAnnodoc:") Then edAnnodoc.Text = s.Substring(10)
        Next
    End Sub
End Class

Public Class CLEVEFADI
    Inherits CLE__BASE

    ''' <summary>The delivery notes the run invoices: the company's notes of the year not yet invoiced.</summary>
    Public Overridable Function SelezionaDocumenti(ByVal strDitta As String, ByVal nAnno As Integer) As DataTable
        Return CLD__BASE.EseguiConParametri("SELECT tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_datdoc FROM testmag WHERE codditt = @d AND tm_tipork = 'B' AND tm_flfatt = 'N' AND tm_anno = @a ORDER BY tm_serie, tm_numdoc", "@d", strDitta, "@a", nAnno)
    End Function

    ''' <summary>Marks the selected notes as invoiced and returns them.</summary>
    Public Overridable Function Elabora(ByVal strDitta As String, ByVal nAnno As Integer) As DataTable
        Dim dt As DataTable = SelezionaDocumenti(strDitta, nAnno)
        For Each r As DataRow In dt.Rows
            CLD__BASE.EseguiConParametri("UPDATE testmag SET tm_flfatt = 'S' WHERE codditt = @d AND tm_tipork = @t AND tm_anno = @a AND tm_serie = @s AND tm_numdoc = @n", "@d", strDitta, "@t", r("tm_tipork"), "@a", r("tm_anno"), "@s", r("tm_serie"), "@n", r("tm_numdoc"))
        Next
        Return dt
    End Function
End Class
