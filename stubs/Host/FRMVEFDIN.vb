' Stand-in for the host's program that builds a document from DDTs (BSVEFDIN: form FRMVEFDIN, entity
' CLEVEFDIN, data class CLDVEFDIN): a plain one, the host's document engine is not rebuilt. The user types
' the customer and the document's type; Cerca lists the customer's DDTs not yet invoiced (TESTMAG "B"),
' Collega links the ticked ones (the first gives the header: CaricaTestataBolla; then DDTAggiungi),
' Scollega unlinks the focused one (DDTScollega), Salva (F9) writes the new document's header to TESTMAG
' and its extension (the container slots) to TESTMAGC under the next number of its type and year.

Public Class FRMVEFDIN
    Inherits FRM__CHIL

    Public oCleFdin As CLEVEFDIN
    Public edConto As New NTSTextBoxNum With {.Name = "edConto", .Location = New Drawing.Point(110, 10), .Size = New Drawing.Size(80, 20)}
    Public edTipork As New NTSTextBox With {.Name = "edTipork", .Text = "D", .Location = New Drawing.Point(290, 10), .Size = New Drawing.Size(30, 20)}
    Public WithEvents cmdCerca As New NTSButton With {.Text = "Cerca", .Location = New Drawing.Point(340, 8)}
    Public WithEvents cmdCollega As New NTSButton With {.Text = "Collega", .Location = New Drawing.Point(420, 8)}
    Public WithEvents cmdScollega As New NTSButton With {.Text = "Scollega", .Location = New Drawing.Point(500, 8)}
    Public WithEvents cmdSalva As New NTSButton With {.Text = "Salva (F9)", .Location = New Drawing.Point(580, 8)}
    ''' <summary>The customer's DDTs, with the Sel column ticked to link them.</summary>
    Public grDDT As New DataGridView With {.Dock = DockStyle.Top, .Height = 220, .AllowUserToAddRows = False}
    ''' <summary>The document's container slots in use: code, description, price, previous, delivered, returned.</summary>
    Public grVuoti As New DataGridView With {.Dock = DockStyle.Bottom, .Height = 220, .ReadOnly = True, .AllowUserToAddRows = False}
    Public dttDDT As DataTable

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        Dim o As Object = Nothing, strErr As String = ""
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNVEFDIN", "BEVEFDIN", o, strErr) Then
            oApp.MsgBoxErr(strErr)
            Return False
        End If
        oCleFdin = CType(o, CLEVEFDIN)
        AddHandler oCleFdin.RemoteEvent, AddressOf GestisciEventiEntity
        If Not oCleFdin.Init(oApp, oScript, oMenu.oCleComm, "", False, "", "") Then Return False
        Text = "Documenti da DDT"
        Size = New Drawing.Size(900, 560)
        Dim pnl As New Panel With {.Dock = DockStyle.Top, .Height = 40}
        pnl.Controls.AddRange({New Label With {.Text = "Cliente", .Location = New Drawing.Point(8, 12)}, edConto,
                               New Label With {.Text = "Tipo documento", .Location = New Drawing.Point(200, 12), .Width = 90}, edTipork,
                               cmdCerca, cmdCollega, cmdScollega, cmdSalva})
        Controls.AddRange({grVuoti, grDDT, pnl})
        Return True
    End Function

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If e.KeyCode = Keys.F9 Then cmdSalva.PerformClick()
    End Sub

    Private Sub cmdCerca_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCerca.Click
        dttDDT = oCleFdin.DDTAperti(NTSCInt(edConto.Text))
        dttDDT.Columns.Add("Sel", GetType(Boolean)).SetOrdinal(0)
        For Each r As DataRow In dttDDT.Rows
            r("Sel") = False
        Next
        grDDT.DataSource = dttDDT
    End Sub

    Private Sub cmdCollega_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCollega.Click
        grDDT.EndEdit()
        Dim dttSel As DataTable = dttDDT.Clone
        For Each r As DataRow In dttDDT.Select("Sel = True")
            dttSel.ImportRow(r)
        Next
        If dttSel.Rows.Count = 0 Then Return
        If oCleFdin.dttET Is Nothing Then
            oCleFdin.NuovoDocumento(edTipork.Text.Trim.ToUpper)
            If Not oCleFdin.CaricaTestataBolla(dttSel.Rows(0)) Then Return
        End If
        If oCleFdin.DDTAggiungi(dttSel) Then MostraVuoti()
    End Sub

    Private Sub cmdScollega_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdScollega.Click
        If grDDT.CurrentRow Is Nothing OrElse oCleFdin.dttET Is Nothing Then Return
        If oCleFdin.DDTScollega(CType(grDDT.CurrentRow.DataBoundItem, DataRowView).Row, True) Then MostraVuoti()
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSalva.Click
        If oCleFdin.dttET Is Nothing Then Return
        If oCleFdin.SalvaDocumento() Then
            oApp.MsgBoxInfo("Documento " & NTSCStr(oCleFdin.dttET.Rows(0)("tm_tipork")) & " " & NTSCStr(oCleFdin.dttET.Rows(0)("tm_numdoc")) & " salvato.")
            oCleFdin.dttET = Nothing
            grVuoti.DataSource = Nothing
        End If
    End Sub

    ''' <summary>The slots of the document in use, one line each.</summary>
    Private Sub MostraVuoti()
        Dim dt As New DataTable
        For Each c As String In {"vuoto", "desvuoto", "przvuoto", "precvuoto", "consvuoto", "resovuoto"}
            dt.Columns.Add(c)
        Next
        Dim r0 As DataRow = oCleFdin.dttETC.Rows(0)
        For i As Integer = 1 To 60
            If NTSCStr(r0("tm_hhvuoto" & i)).Trim <> "" Then dt.Rows.Add(dt.Columns.Cast(Of DataColumn).Select(Function(c) NTSCStr(r0("tm_hh" & c.ColumnName & i))).ToArray)
        Next
        grVuoti.DataSource = dt
    End Sub
End Class

Public Class CLEVEFDIN
    Inherits CLE__BASE

    Public oCldFdin As CLDVEFDIN
    ''' <summary>The document being built: its header (a TESTMAG row) and its extension (a TESTMAGC row).</summary>
    Public dttET As DataTable
    Public dttETC As DataTable
    ''' <summary>The DDTs linked to it.</summary>
    Public dttDDTCollegati As DataTable
    Public bDaModificaDocumento As Boolean = False

    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bRemoting As Boolean, ByVal strRemoteServer As String, ByVal strRemotePort As String) As Boolean
        strNomeDal = "BDVEFDIN"
        If Not MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, bRemoting, strRemoteServer, strRemotePort) Then Return False
        oCldFdin = CType(ocldBase, CLDVEFDIN)
        Return LeggiRegistro()
    End Function

    ''' <summary>The program's options: the stand-in has none of its own.</summary>
    Public Overridable Function LeggiRegistro() As Boolean
        Return True
    End Function

    ''' <summary>The customer's DDTs not yet invoiced.</summary>
    Public Function DDTAperti(ByVal lConto As Integer) As DataTable
        Return CLD__BASE.EseguiConParametri("SELECT * FROM testmag WHERE codditt = @d AND tm_tipork = 'B' AND tm_flfatt = 'N' AND tm_conto = @c ORDER BY tm_anno, tm_serie, tm_numdoc", "@d", strDittaCorrente, "@c", lConto)
    End Function

    ''' <summary>A new document of the type, this year: an empty header and extension with the tables' defaults.</summary>
    Public Sub NuovoDocumento(ByVal strTipork As String)
        Dim ds As New DataSet
        For Each t As String In {"TESTMAG", "TESTMAGC"}
            ds.Tables.Add(CLD__BASE.EseguiConParametri("SELECT * FROM " & t.ToLower & " WHERE 1 = 0"))
            ds.Tables(ds.Tables.Count - 1).TableName = t
            ocldBase.SetTableDefaultValueFromDB(t, ds)
            ds.Tables(t).Rows.Add(ds.Tables(t).NewRow)
            ds.Tables(t).Rows(0)("codditt") = strDittaCorrente
            ds.Tables(t).Rows(0)("tm_tipork") = strTipork
            ds.Tables(t).Rows(0)("tm_anno") = Date.Today.Year
        Next
        dttET = ds.Tables("TESTMAG")
        dttETC = ds.Tables("TESTMAGC")
        dttDDTCollegati = Nothing
    End Sub

    ''' <summary>The header takes the DDT's customer, destination account, price list and currency; dated today.</summary>
    Public Overridable Function CaricaTestataBolla(ByRef dtrDDT As DataRow) As Boolean
        For Each c As String In {"tm_conto", "tm_contodest", "tm_listino", "tm_valuta"}
            dttET.Rows(0)(c) = dtrDDT(c)
        Next
        dttET.Rows(0)("tm_datdoc") = Date.Today
        Return True
    End Function

    ''' <summary>Links the DDTs to the document.</summary>
    Public Overridable Function DDTAggiungi(ByRef dttIn As DataTable) As Boolean
        If dttDDTCollegati Is Nothing Then dttDDTCollegati = dttIn.Clone
        dttDDTCollegati.Merge(dttIn)
        Return True
    End Function

    ''' <summary>Unlinks a DDT from the document.</summary>
    Public Overridable Function DDTScollega(ByRef dtrDDT As DataRow, ByVal bRicalcolaTotali As Boolean) As Boolean
        If dttDDTCollegati Is Nothing Then Return False
        For Each r As DataRow In dttDDTCollegati.Rows
            If NTSCStr(r("tm_serie")) = NTSCStr(dtrDDT("tm_serie")) AndAlso NTSCInt(r("tm_anno")) = NTSCInt(dtrDDT("tm_anno")) AndAlso NTSCInt(r("tm_numdoc")) = NTSCInt(dtrDDT("tm_numdoc")) Then
                dttDDTCollegati.Rows.Remove(r)
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>Writes the header and the extension under the next number of the document's type, year and series.</summary>
    Public Overridable Function SalvaDocumento() As Boolean
        Dim r As DataRow = dttET.Rows(0)
        r("tm_numdoc") = NTSCInt(CLD__BASE.EseguiConParametri("SELECT COALESCE(MAX(tm_numdoc), 0) + 1 FROM testmag WHERE codditt = @d AND tm_tipork = @t AND tm_anno = @a AND tm_serie = @s", "@d", strDittaCorrente, "@t", r("tm_tipork"), "@a", r("tm_anno"), "@s", r("tm_serie")).Rows(0)(0))
        For Each c As String In {"tm_serie", "tm_numdoc"}
            dttETC.Rows(0)(c) = r(c)
        Next
        Return ocldBase.ScriviTabellaSemplice(strDittaCorrente, "TESTMAG", dttET) AndAlso ocldBase.ScriviTabellaSemplice(strDittaCorrente, "TESTMAGC", dttETC)
    End Function
End Class

Public Class CLDVEFDIN
    Inherits CLD__BASE
End Class
