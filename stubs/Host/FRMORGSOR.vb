' Stand-in for the host's order form (program BSORGSOR, opened with RunChild("BSORGSOR", "CLSORGSOR", ...)):
' a plain window that shows one customer order of TESTORD, its header (field, value) above and its rows
' of MOVORD below. Its parameter "APRI;tipork;anno;serie;numord;..." names it.
Public Class FRMORGSOR
    Inherits FRM__CHIL

    Public dttTesta As New DataTable
    Public dttRighe As DataTable
    Public grTesta As New DataGridView With {.Dock = DockStyle.Top, .Height = 300, .ReadOnly = True, .AllowUserToAddRows = False}
    Public grRighe As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        Dim p() As String = (If(Param Is Nothing, "", Param.strParam) & ";;;;;").Split(";"c)
        Dim par() As Object = {"@d", DittaCorrente, "@t", p(1), "@a", NTSCInt(p(2)), "@s", p(3), "@n", NTSCInt(p(4))}
        Dim dt As DataTable = CLD__BASE.EseguiConParametri("SELECT * FROM testord WHERE codditt = @d AND td_tipork = @t AND td_anno = @a AND td_serie = @s AND td_numord = @n", par)
        dttRighe = CLD__BASE.EseguiConParametri("SELECT * FROM movord WHERE codditt = @d AND mo_tipork = @t AND mo_anno = @a AND mo_serie = @s AND mo_numord = @n ORDER BY mo_riga", par)
        dttTesta.Columns.Add("Campo") : dttTesta.Columns.Add("Valore")
        For Each r As DataRow In dt.Rows
            For Each c As DataColumn In dt.Columns
                dttTesta.Rows.Add(c.ColumnName, NTSCStr(r(c)))
            Next
        Next
        Text = "Gestione ordini " & p(1) & " " & NTSCInt(p(2)) & "/" & p(3).Trim & " " & NTSCInt(p(4))
        Size = New Drawing.Size(900, 650)
        grTesta.DataSource = dttTesta
        grRighe.DataSource = dttRighe
        Controls.Add(grRighe)
        Controls.Add(grTesta)
        Return True
    End Function
End Class
