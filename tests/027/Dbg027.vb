Imports Xunit
<Collection("db")>
Public Class Dbg027
    <Fact>
    Public Sub Dbg()
        UsaDitta("T027")
        Using f = Apri(Of FRM15HHVI)()
            f.edTb_deshhvi.Focus()
            f.edTb_deshhvi.Text = "Cambiata"
            f.edTb_deshhvi.NTSValida()
            Dim dt = f.dsHhvi.Tables("TABHHVI")
            Dim r = dt.Rows(0)
            Console.WriteLine("state=" & r.RowState.ToString & " hasProp=" & r.HasVersion(DataRowVersion.Proposed) & " val=" & r("tb_deshhvi").ToString & " dvEdit=" & dt.DefaultView(0).IsEdit & " sameList=" & (f.dcHhvi.List Is dt.DefaultView) & " cur=" & (f.dcHhvi.Current Is dt.DefaultView(0)) & " curEdit=" & CType(f.dcHhvi.Current, DataRowView).IsEdit)
            Risposte(DialogResult.Yes)
            f.tlbRipristina.PerformClick()
            Console.WriteLine("state=" & r.RowState.ToString & " hasProp=" & r.HasVersion(DataRowVersion.Proposed) & " val=" & r("tb_deshhvi").ToString & " box=" & f.edTb_deshhvi.Text & " msgs=" & String.Join("|", NTSMessaggi.Mostrati))
        End Using
    End Sub
End Class
