Imports Xunit

<Collection("db")>
Public Class FRM15HHCNTests
    Private Const Ditta As String = "T009"

    Public Sub New()
        UsaDitta(Ditta)
        Sql("DELETE FROM tabhhcn WHERE codditt = @d", "@d", Ditta)
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr) VALUES (@d, 'CASSA20', 'Cassa plastica 20 kg')", "@d", Ditta)
        Sql("INSERT INTO tabhhcn (codditt, tb_codhhcn, tb_deshhcn, tb_pezzi, tb_codart) VALUES (@d, 1, 'Bins', 1, 'CASSA20')", "@d", Ditta)
        Risposte()
    End Sub

    Private Function Righe() As DataTable
        Return Sql("SELECT * FROM tabhhcn WHERE codditt = @d ORDER BY tb_codhhcn", "@d", Ditta)
    End Function

    <Fact>
    Public Sub Apri_MostraIContenitoriConLaDescrizioneArticolo()
        Using f = Apri(Of FRM15HHCN)()
            Assert.Equal(1, f.grvTabe.RowCount)
            Assert.Equal("Cassa plastica 20 kg", f.grvTabe.GetFocusedRowCellValue("xx_codart"))
        End Using
    End Sub

    <Fact>
    Public Sub Nuovo_Salva_RigaScrittaInTabhhcn()
        Using f = Apri(Of FRM15HHCN)()
            f.tlbNuovo.PerformClick()
            f.grvTabe.SetFocusedRowCellValue(f.tb_codhhcn, 5)
            f.grvTabe.SetFocusedRowCellValue(f.tb_deshhcn, "Cassa 20 kg")
            f.grvTabe.SetFocusedRowCellValue(f.tb_pezzi, 12)
            f.grvTabe.SetFocusedRowCellValue(f.tb_codart, "cassa20")
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
        End Using
        Dim r = Righe()
        Assert.Equal(2, r.Rows.Count)
        Assert.Equal("Cassa 20 kg", r.Rows(1)("tb_deshhcn"))
        Assert.Equal("CASSA20", r.Rows(1)("tb_codart"))
    End Sub
End Class
