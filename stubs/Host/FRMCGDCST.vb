' Stand-in for the host's credit and overdue check of a customer (program BNCGDCST, form FRMCGDCST, opened
' with RunChild and the parameters CLE__DCST in ctlPar1): the host's accounting is not in this database,
' so a plain window names the customer (ANAGRA) and the checks asked for.
Public Class FRMCGDCST
    Inherits FRM__CHIL

    Public oDcst As CLE__DCST
    Public lbCliente As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(12)}

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        oDcst = If(TryCast(Param.ctlPar1, CLE__DCST), New CLE__DCST)
        Dim strDescr As String = ""
        oMenu.ValCodiceDb(oDcst.lConto.ToString, DittaCorrente, "ANAGRA", "N", strDescr)
        Text = "Situazione contabile cliente " & oDcst.lConto
        lbCliente.Text = oDcst.lConto & " " & strDescr & vbCrLf & "Esercizio " & oDcst.nEscomp & ", al " & oDcst.strData & vbCrLf &
            If(oDcst.bControllaFido, "Controllo fido" & vbCrLf, "") & If(oDcst.bControllaInsoluti, "Controllo insoluti" & vbCrLf, "")
        Size = New Drawing.Size(420, 200)
        Controls.Add(lbCliente)
        Return True
    End Function
End Class
