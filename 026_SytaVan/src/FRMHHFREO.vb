''' <summary>
''' The frequent articles of the order's customer (the entity's FrequentiApri): the user types the
''' quantities (or packages) to order; OK hands the rows back in the parameters' ctlPar1, Annulla none.
''' </summary>
Public Class FRMHHFREO
    Inherits FRM__CHIL

    Public oCleGsor As CLFORGSOR
    Public oCallParams As CLE__CLDP
    Public dsFrequenti As DataSet
    Public grFrequenti As New DataGridView With {.Dock = DockStyle.Fill, .Name = "grFrequenti", .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
    Public WithEvents cmdOk As New NTSButton With {.Text = "OK", .Name = "cmdOk", .Dock = DockStyle.Right}
    Public WithEvents cmdAnnulla As New NTSButton With {.Text = "Annulla", .Name = "cmdAnnulla", .Dock = DockStyle.Right}

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        Text = "Articoli frequenti"
        Size = New Drawing.Size(700, 420)
        Dim pnl As New Panel With {.Dock = DockStyle.Bottom, .Height = 30}
        pnl.Controls.AddRange({cmdAnnulla, cmdOk})
        Controls.AddRange({grFrequenti, pnl})
        Return True
    End Function

    ''' <summary>Reads the customer's frequent articles through the order entity; only the quantities can be typed.</summary>
    Public Function InitEntity(ByRef Entity As CLEORGSOR) As Boolean
        oCleGsor = CType(Entity, CLFORGSOR)
        If Not oCleGsor.FrequentiApri(False, dsFrequenti) Then Return False
        grFrequenti.DataSource = dsFrequenti.Tables(0)
        For Each c As DataGridViewColumn In grFrequenti.Columns
            c.ReadOnly = c.DataPropertyName <> "fr_qtaric" AndAlso c.DataPropertyName <> "fr_qtariccolli"
        Next
        Return True
    End Function

    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOk.Click
        grFrequenti.EndEdit()
        oCallParams.ctlPar1 = dsFrequenti.Tables(0).Rows
        Close()
    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAnnulla.Click
        oCallParams.ctlPar1 = dsFrequenti.Tables(0).Clone.Rows
        Close()
    End Sub
End Class
