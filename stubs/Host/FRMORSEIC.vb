' Stand-in for the host's order processing (program BSORSEIC, form FRMORSEIC, entity CLEORGNNP): a
' plain one, the host's document generation is not rebuilt. It takes the open orders (TESTORD,
' td_flevas "N") of the type chosen (opImp0-3), of one customer unless "Tutti i clienti" is ticked,
' and only those in the order picker's work table TTOLTOMO when the entity's lSenuInstid names a
' selection there; OK marks them processed (td_flevas "S") and lists them.

Public Class FRMORSEIC
    Inherits FRM__CHIL

    Public oCleGnnp As CLEORGNNP
    Public flFill As NTSPanel
    Public fmTipo As NTSGroupBox
    Public opImp0 As NTSRadioButton
    Public opImp1 As NTSRadioButton
    Public opImp2 As NTSRadioButton
    Public opImp3 As NTSRadioButton
    Public WithEvents ckTutto As NTSCheckBox
    Public frClientiSpecifici As NTSGroupBox
    Public edConto As NTSTextBoxNum
    Public WithEvents cmdOk As NTSButton

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        Dim o As Object = Nothing, strErr As String = ""
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNORGNNP", "BEORGNNP", o, strErr) Then
            oApp.MsgBoxErr(strErr)
            Return False
        End If
        oCleGnnp = CType(o, CLEORGNNP)
        If Not oCleGnnp.Init(oApp, oScript, oMenu.oCleComm, "", False, "", "") Then Return False
        oCleGnnp.strDittaCorrente = DittaCorrente
        oCleGnnp.lIITTOltomo = oMenu.GetTblInstId("TTOLTOMO", False)
        InitializeComponent()
        InitControls()
        Return True
    End Function

    Public Overridable Sub InitializeComponent()
        flFill = New NTSPanel With {.Name = "flFill", .Dock = DockStyle.Fill}
        fmTipo = New NTSGroupBox With {.Name = "fmTipo", .Text = "Tipo ordini", .Location = New System.Drawing.Point(8, 8), .Size = New System.Drawing.Size(224, 128)}
        opImp0 = New NTSRadioButton With {.Name = "opImp0", .Location = New System.Drawing.Point(8, 24), .Size = New System.Drawing.Size(200, 20), .Checked = True}
        opImp1 = New NTSRadioButton With {.Name = "opImp1", .Location = New System.Drawing.Point(8, 48), .Size = New System.Drawing.Size(200, 20)}
        opImp2 = New NTSRadioButton With {.Name = "opImp2", .Location = New System.Drawing.Point(8, 72), .Size = New System.Drawing.Size(200, 20)}
        opImp3 = New NTSRadioButton With {.Name = "opImp3", .Location = New System.Drawing.Point(8, 96), .Size = New System.Drawing.Size(200, 20)}
        fmTipo.Controls.AddRange({opImp0, opImp1, opImp2, opImp3})
        ckTutto = New NTSCheckBox With {.Name = "ckTutto", .Location = New System.Drawing.Point(236, 16), .Size = New System.Drawing.Size(224, 20)}
        frClientiSpecifici = New NTSGroupBox With {.Name = "frClientiSpecifici", .Text = "Cliente", .Location = New System.Drawing.Point(236, 44), .Size = New System.Drawing.Size(224, 56)}
        edConto = New NTSTextBoxNum With {.Name = "edConto", .Location = New System.Drawing.Point(8, 24), .Size = New System.Drawing.Size(120, 20)}
        frClientiSpecifici.Controls.Add(edConto)
        cmdOk = New NTSButton With {.Name = "cmdOk", .Text = "Elabora", .Location = New System.Drawing.Point(480, 16), .Size = New System.Drawing.Size(110, 26)}
        flFill.Controls.AddRange({fmTipo, ckTutto, frClientiSpecifici, cmdOk})
        Controls.Add(flFill)
        Text = "Evasione ordini"
        Size = New System.Drawing.Size(620, 700)
    End Sub

    Public Overridable Sub InitControls()
        opImp0.NTSSetParam(oMenu, "Ordini clienti")
        opImp1.NTSSetParam(oMenu, "Preventivi")
        opImp2.NTSSetParam(oMenu, "Ordini fornitori")
        opImp3.NTSSetParam(oMenu, "Ordini di produzione")
        ckTutto.NTSSetParam(oMenu, "Tutti i clienti", "S", "N")
        edConto.NTSSetParam(oMenu, "Cliente", "0", 9, 0, 999999999)
    End Sub

    ''' <summary>All customers: the customer box is not used.</summary>
    Public Overridable Sub ckTutto_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckTutto.CheckedChanged
        frClientiSpecifici.Enabled = ckTutto.NTSCheckedValue <> "S"
    End Sub

    ''' <summary>Processes the orders the choices select and lists them.</summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOk.Click
        ValidaLastControl()
        Dim dt As DataTable = oCleGnnp.Elabora(oCleGnnp.DecodificaTipo(opImp0.Checked, opImp1.Checked, opImp2.Checked, opImp3.Checked), If(ckTutto.NTSCheckedValue = "S", 0, NTSCInt(edConto.Text)))
        oApp.MsgBoxInfo("Ordini elaborati: " & dt.Rows.Count & String.Concat(dt.Rows.Cast(Of DataRow).Select(Function(r) vbCrLf & "Ordine " & r("td_tipork").ToString & " " & NTSCStr(r("td_anno")) & " n. " & NTSCStr(r("td_numord")) & " cliente " & NTSCStr(r("td_conto")))))
    End Sub
End Class

Public Class CLEORGNNP
    Inherits CLE__BASE

    ''' <summary>The instance id of the form's rows in TTOLTOMO.</summary>
    Public lIITTOltomo As Integer
    ''' <summary>The order picker's selection: type, year and series (0 and " ": any), instance id in TTOLTOMO (0: none).</summary>
    Public strSenuTipork As String = ""
    Public nSenuAnno As Integer
    Public strSenuSerie As String = " "
    Public lSenuInstid As Integer

    ''' <summary>The order type of the option chosen: customer orders, quotes, supplier orders, production orders.</summary>
    Public Function DecodificaTipo(ByVal bImp0 As Boolean, ByVal bImp1 As Boolean, ByVal bImp2 As Boolean, ByVal bImp3 As Boolean) As String
        If bImp1 Then Return "Q"
        If bImp2 Then Return "O"
        If bImp3 Then Return "H"
        Return "R"
    End Function

    ''' <summary>Marks processed the open orders of the type (of the customer, 0: all; of the picker's selection when there is one) and returns them; the selection is used once.</summary>
    Public Overridable Function Elabora(ByVal strTipork As String, ByVal nConto As Integer) As DataTable
        Dim strSel As String = If(lSenuInstid <> 0, " AND EXISTS (SELECT 1 FROM ttoltomo t WHERE t.codditt = o.codditt AND t.instid = @i AND t.tt_motipork = o.td_tipork AND t.tt_moanno = o.td_anno AND t.tt_moserie = o.td_serie AND t.tt_monumord = o.td_numord)", "")
        Dim dt As DataTable = CLD__BASE.EseguiConParametri("SELECT o.td_tipork, o.td_anno, o.td_serie, o.td_numord, o.td_conto FROM testord o WHERE o.codditt = @d AND o.td_tipork = @t AND o.td_flevas = 'N' AND (@c = 0 OR o.td_conto = @c)" & strSel & " ORDER BY o.td_anno, o.td_serie, o.td_numord", "@d", strDittaCorrente, "@t", strTipork, "@c", nConto, "@i", lSenuInstid)
        For Each r As DataRow In dt.Rows
            CLD__BASE.EseguiConParametri("UPDATE testord SET td_flevas = 'S' WHERE codditt = @d AND td_tipork = @t AND td_anno = @a AND td_serie = @s AND td_numord = @n", "@d", strDittaCorrente, "@t", r("td_tipork"), "@a", r("td_anno"), "@s", r("td_serie"), "@n", r("td_numord"))
        Next
        lSenuInstid = 0
        Return dt
    End Function
End Class
