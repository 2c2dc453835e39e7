' Stand-in for the host's document form (program BSVEBOLL, opened with RunChild("BSVEBOLL", "CLSVEBOLL", ...)):
' a plain window that shows one document, read through the document entity CLEVEBOLL: its header
' (field, value) above and its rows below. Its parameter "APRI;tipork;anno;serie;numdoc;..." names it.
Public Class FRMVEBOLL
    Inherits FRM__CHIL

    Public oCleBoll As CLEVEBOLL
    Public dsBoll As DataSet
    Public grTesta As New DataGridView With {.Dock = DockStyle.Top, .Height = 300, .ReadOnly = True, .AllowUserToAddRows = False}
    Public grRighe As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        Dim o As Object = Nothing
        Dim strErr As String = ""
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BSVEBOLL", "BEVEBOLL", o, strErr) Then
            oApp.MsgBoxErr(strErr)
            Return False
        End If
        oCleBoll = CType(o, CLEVEBOLL)
        If Not oCleBoll.Init(oApp, oScript, oMenu.oCleComm, "", False, "", "") Then Return False
        Dim p() As String = (If(Param Is Nothing, "", Param.strParam) & ";;;;;").Split(";"c)
        If Not oCleBoll.ApriDoc(DittaCorrente, p(0) <> "APRI", p(1), NTSCInt(p(2)), p(3), NTSCInt(p(4)), dsBoll) Then Return False
        Dim dtTesta As New DataTable
        dtTesta.Columns.Add("Campo") : dtTesta.Columns.Add("Valore")
        For Each r As DataRow In dsBoll.Tables("TESTA").Rows
            For Each c As DataColumn In dsBoll.Tables("TESTA").Columns
                dtTesta.Rows.Add(c.ColumnName, NTSCStr(r(c)))
            Next
        Next
        Text = "Gestione Documenti " & p(1) & " " & NTSCInt(p(2)) & "/" & p(3).Trim & " " & NTSCInt(p(4))
        Size = New Drawing.Size(900, 650)
        grTesta.DataSource = dtTesta
        grRighe.DataSource = dsBoll.Tables("CORPO")
        Controls.Add(grRighe)
        Controls.Add(grTesta)
        Return True
    End Function
End Class
