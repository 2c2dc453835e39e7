' Stand-in for the host's document entry (program BSREGSRE: form FRMREGSRE, its totals window FRMRETOTA,
' entity CLEREGSRE on CLERECORE) and the host's user control NTSUserControl: a plain one, the host's entry
' rules are not rebuilt. The user types a document's type, year, series and number; Apri reads it through
' the document entity CLEVEBOLL (header dttEt, rows dttEc in a grid) with its header extension TESTMAGC
' (dttEtc, the container slots); Totali opens the totals window (the document's total and the "Bolli"
' amount on page 1); Salva (F9) writes the document and its extension. A part's FRORETOTA, CLFREGSRE and
' CLFVEBOLL are created in place of the host's through the override lookup.

Public Class FRMREGSRE
    Inherits FRM__CHIL

    Public oCleGsre As CLEREGSRE
    Public dcCorpo As New BindingSource
    Public grRighe As New NTSGrid With {.Dock = DockStyle.Fill, .Name = "grRighe"}
    Public grvRighe As New NTSGridView With {.Name = "grvRighe"}
    Public edTipork As New NTSTextBox With {.Name = "edTipork", .Text = "B", .Location = New Drawing.Point(60, 10), .Size = New Drawing.Size(30, 20)}
    Public edAnno As New NTSTextBoxNum With {.Name = "edAnno", .Location = New Drawing.Point(140, 10), .Size = New Drawing.Size(50, 20)}
    Public edSerie As New NTSTextBox With {.Name = "edSerie", .Text = " ", .Location = New Drawing.Point(240, 10), .Size = New Drawing.Size(30, 20)}
    Public edNumdoc As New NTSTextBoxNum With {.Name = "edNumdoc", .Location = New Drawing.Point(330, 10), .Size = New Drawing.Size(70, 20)}
    Public WithEvents cmdApri As New NTSButton With {.Text = "Apri", .Location = New Drawing.Point(420, 8)}
    Public WithEvents cmdTotali As New NTSButton With {.Text = "Totali", .Location = New Drawing.Point(500, 8)}
    Public WithEvents cmdSalva As New NTSButton With {.Text = "Salva (F9)", .Location = New Drawing.Point(580, 8)}
    ''' <summary>The totals window while it is open.</summary>
    Public frmTotali As FRMRETOTA

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        Dim o As Object = Nothing, strErr As String = ""
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNREGSRE", "BEREGSRE", o, strErr) Then
            oApp.MsgBoxErr(strErr)
            Return False
        End If
        oCleGsre = CType(o, CLEREGSRE)
        AddHandler oCleGsre.RemoteEvent, AddressOf GestisciEventiEntity
        If Not oCleGsre.Init(oApp, oScript, oMenu.oCleComm, "", False, "", "") Then Return False
        edAnno.Text = Date.Today.Year.ToString
        grRighe.MainView = grvRighe
        For Each c In {({"ec_codart", "Articolo"}), ({"ec_descr", "Descrizione"}), ({"ec_quant", "Quantità"})}
            grvRighe.Columns.Add(New NTSGridColumn With {.Caption = c(1), .FieldName = c(0), .Name = c(0), .Visible = True, .VisibleIndex = grvRighe.Columns.Count, .Width = 200})
        Next
        Text = "Gestione documenti"
        Size = New Drawing.Size(900, 500)
        Dim pnl As New Panel With {.Dock = DockStyle.Top, .Height = 40}
        pnl.Controls.AddRange({New Label With {.Text = "Tipo", .Location = New Drawing.Point(8, 12), .Width = 50}, edTipork,
                               New Label With {.Text = "Anno", .Location = New Drawing.Point(100, 12), .Width = 40}, edAnno,
                               New Label With {.Text = "Serie", .Location = New Drawing.Point(200, 12), .Width = 40}, edSerie,
                               New Label With {.Text = "Numero", .Location = New Drawing.Point(280, 12), .Width = 50}, edNumdoc, cmdApri, cmdTotali, cmdSalva})
        Controls.AddRange({grRighe, pnl})
        Return True
    End Function

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If e.KeyCode = Keys.F9 Then cmdSalva.PerformClick()
    End Sub

    Private Sub cmdApri_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdApri.Click
        If Not oCleGsre.ApriDocumento(DittaCorrente, edTipork.Text.Trim.ToUpper, NTSCInt(edAnno.Text), If(edSerie.Text.Trim = "", " ", edSerie.Text.Trim), NTSCInt(edNumdoc.Text)) Then Return
        dcCorpo.DataSource = oCleGsre.dttEc
        grRighe.DataSource = dcCorpo
    End Sub

    Private Sub cmdTotali_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTotali.Click
        If oCleGsre.dttEt IsNot Nothing AndAlso oCleGsre.dttEt.Rows.Count > 0 Then ApriTotali(0)
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSalva.Click
        If oCleGsre.dttEt IsNot Nothing AndAlso oCleGsre.dttEt.Rows.Count > 0 AndAlso oCleGsre.Salva(False) Then oApp.MsgBoxInfo("Documento salvato.")
    End Sub

    ''' <summary>Opens the totals window on the page asked (modal; in a test's automatic mode it stays open, not modal).</summary>
    Public Overridable Function ApriTotali(ByVal lSelTabIndex As Integer) As Boolean
        frmTotali = CType(Activator.CreateInstance(If(NTSTrovaTipo("FRORETOTA"), GetType(FRMRETOTA))), FRMRETOTA)
        frmTotali.Init(oMenu, oCleGsre, Me)
        frmTotali.tcPaga.SelectedIndex = lSelTabIndex
        If NTSMessaggi.Automatico Then
            frmTotali.Show()
        Else
            frmTotali.ShowDialog(Me)
            frmTotali = Nothing
        End If
        Return True
    End Function
End Class

''' <summary>The document's totals window: page 1 shows the total and the "Bolli" amount of the header.</summary>
Public Class FRMRETOTA
    Inherits FRM__CHIL

    Public oCleGsre As CLEREGSRE
    Public frmParent As FRM__CHIL
    Public WithEvents tcPaga As NTSTabControl
    Public edEt_totdoc As NTSTextBoxNum
    Public edEt_bolli As NTSTextBoxNum
    Public lbEt_bolli As NTSLabel

    Public Sub Init(ByRef Menu As CLE__MENU, ByVal oCle As CLEREGSRE, ByVal frm As FRM__CHIL)
        oMenu = Menu
        oApp = oMenu.App
        oCleGsre = oCle
        frmParent = frm
        DittaCorrente = frm.DittaCorrente
        AddHandler oCleGsre.RemoteEvent, AddressOf GestisciEventiEntity
        InitializeComponent()
        InitControls()
        Bindcontrols()
    End Sub

    Public Overridable Sub InitializeComponent()
        tcPaga = New NTSTabControl With {.Dock = DockStyle.Fill, .Name = "tcPaga"}
        Dim pg As New NTSTabPage With {.Name = "TabPageTotali", .Text = "&1 - Totali"}
        lbEt_bolli = New NTSLabel With {.Name = "lbEt_bolli", .Text = "Bolli", .Location = New Drawing.Point(10, 44), .Width = 100}
        edEt_totdoc = New NTSTextBoxNum With {.Name = "edEt_totdoc", .Location = New Drawing.Point(120, 12), .Size = New Drawing.Size(120, 20), .Enabled = False}
        edEt_bolli = New NTSTextBoxNum With {.Name = "edEt_bolli", .Location = New Drawing.Point(120, 42), .Size = New Drawing.Size(120, 20)}
        pg.Controls.AddRange({New NTSLabel With {.Text = "Totale documento", .Location = New Drawing.Point(10, 14), .Width = 100}, edEt_totdoc, lbEt_bolli, edEt_bolli})
        tcPaga.TabPages.Add(pg)
        Controls.Add(tcPaga)
        Text = "Totali documento"
        Size = New Drawing.Size(860, 460)
    End Sub

    Public Overridable Sub InitControls()
        edEt_totdoc.NTSSetParam(oMenu, "Totale documento", oApp.FormatImporti, 13, -99999999999D, 99999999999D)
        edEt_bolli.NTSSetParam(oMenu, "Bolli", oApp.FormatImporti, 13, -99999999999D, 99999999999D)
    End Sub

    ''' <summary>The header's total and "Bolli" amount in the boxes; a box's caption (NTSSetParam) names its label.</summary>
    Public Overridable Sub Bindcontrols()
        Dim dc As New BindingSource With {.DataSource = oCleGsre.dttEt}
        edEt_totdoc.DataBindings.Add("Text", dc, "et_totdoc", True, DataSourceUpdateMode.OnValidation, "", oApp.FormatImporti)
        edEt_bolli.DataBindings.Add("Text", dc, "et_bolli", True, DataSourceUpdateMode.OnValidation, "", oApp.FormatImporti)
        lbEt_bolli.Text = edEt_bolli.NTSCaption
    End Sub

    Public Overridable Sub FRMRETOTA_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    End Sub

    Public Overridable Sub tcPaga_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tcPaga.SelectedPageChanged
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        RemoveHandler oCleGsre.RemoteEvent, AddressOf GestisciEventiEntity
        MyBase.OnFormClosed(e)
    End Sub
End Class

''' <summary>The host's document entity behind the entry form: the document through CLEVEBOLL and its TESTMAGC extension.</summary>
Public Class CLERECORE
    Inherits CLE__BASE

    Public oCleBoll As CLEVEBOLL
    Public dsDoc As DataSet
    Public dttEt As DataTable
    Public dttEc As DataTable
    Public dttEtc As DataTable
    Public bInUnload As Boolean

    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bRemoting As Boolean, ByVal strRemoteServer As String, ByVal strRemotePort As String) As Boolean
        If Not MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, bRemoting, strRemoteServer, strRemotePort) Then Return False
        Dim o As Object = Nothing, strErr As String = ""
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNVEBOLL", "BEVEBOLL", o, strErr) Then Throw New NTSException(strErr)
        oCleBoll = CType(o, CLEVEBOLL)
        AddHandler oCleBoll.RemoteEvent, Sub(s As Object, ByRef ev As NTSEventArgs) ThrowRemoteEvent(ev)
        Return oCleBoll.Init(oApp, oScriptEngine, oCleLbmenu, "", False, "", "")
    End Function

    ''' <summary>Opens a document and its extension row (an empty one with the document's key when it has none).</summary>
    Public Function ApriDocumento(ByVal strDitta As String, ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal lNumdoc As Integer) As Boolean
        strDittaCorrente = strDitta
        If Not oCleBoll.ApriDoc(strDitta, False, strTipork, nAnno, strSerie, lNumdoc, dsDoc) Then Return False
        If oCleBoll.dttET.Rows.Count = 0 Then
            ThrowRemoteEvent(New NTSEventArgs("", "Documento non trovato."))
            Return False
        End If
        dttEt = oCleBoll.dttET
        dttEc = oCleBoll.dttEC
        dttEtc = CLD__BASE.EseguiConParametri("SELECT * FROM testmagc WHERE codditt = @d AND tm_tipork = @t AND tm_anno = @a AND tm_serie = @s AND tm_numdoc = @n", "@d", strDitta, "@t", strTipork, "@a", nAnno, "@s", strSerie, "@n", lNumdoc)
        dttEtc.TableName = "TESTMAGC"
        If dttEtc.Rows.Count = 0 Then
            Dim ds As New DataSet
            ds.Tables.Add(dttEtc)
            ocldBase.SetTableDefaultValueFromDB("TESTMAGC", ds)
            ds.Tables.Remove(dttEtc)
            dttEtc.Rows.Add(strDitta, strTipork, nAnno, strSerie, lNumdoc)
        End If
        Return True
    End Function

    Public Overridable Function RecordSalva(ByVal nRow As Integer, ByVal bDelete As Boolean, ByRef dtrDeleted As DataRow) As Boolean
        Return oCleBoll.RecordSalva(nRow, bDelete, dtrDeleted)
    End Function

    Public Overridable Function CalcolaTotali() As Boolean
        Return oCleBoll.CalcolaTotali()
    End Function

    ''' <summary>Writes the document and its extension.</summary>
    Public Overrides Function Salva(ByVal bDelete As Boolean) As Boolean
        If Not oCleBoll.SalvaDocumento("N") Then Return False
        CLD__BASE.EseguiConParametri("DELETE FROM testmagc WHERE codditt = @d AND tm_tipork = @t AND tm_anno = @a AND tm_serie = @s AND tm_numdoc = @n", "@d", strDittaCorrente, "@t", dttEtc.Rows(0)("tm_tipork"), "@a", dttEtc.Rows(0)("tm_anno"), "@s", dttEtc.Rows(0)("tm_serie"), "@n", dttEtc.Rows(0)("tm_numdoc"))
        dttEtc.AcceptChanges()
        dttEtc.Rows(0).SetAdded()
        Return ocldBase.ScriviTabellaSemplice(strDittaCorrente, "TESTMAGC", dttEtc)
    End Function
End Class

Public Class CLEREGSRE
    Inherits CLERECORE
End Class

''' <summary>The host's user control: its menu and application objects and the name of the field it stands for.</summary>
Public Class NTSUserControl
    Inherits UserControl

    Public oMenu As CLE__MENU
    Public oApp As CLE__APP
    Public Property strNomeCampo As String = ""
    Public Property FreeLayout As Boolean

    ''' <summary>The user's layout of the control (the host's UI configuration): none here.</summary>
    Public Sub ApplicaConfUI()
    End Sub
End Class
