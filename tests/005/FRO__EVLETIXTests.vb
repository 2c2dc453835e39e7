Imports Xunit

<Collection("db")>
Public Class FRO__EVLETIXTests
    Private Const Ditta As String = "T005"

    ''' <summary>
    ''' Distinta 2024/12 has carrier 3 and a shipping date. Distinta 2025/4 has neither. DOP code 1
    ''' has a red backcolor_row and code 2 has 0. Clearing Scelte leaves no zoom choice queued from
    ''' another test.
    ''' </summary>
    Public Sub New()
        UsaDitta(Ditta)
        For Each t In {"tabhhdc", "tabvett", "tabhhdi"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        Sql("INSERT INTO tabvett (codditt, tb_codvett, tb_desvett) VALUES (@d, 3, 'Trasporti Rossi')", "@d", Ditta)
        Sql("INSERT INTO tabhhdc (codditt, tb_annodist, tb_coddist, tb_datadist, tb_datasped, tb_codvett, tb_commento) VALUES (@d, 2024, 12, '2024-10-01', '2024-10-02', 3, 'Giro Langhe'), (@d, 2025, 4, '2025-03-01', NULL, 0, 'Giro Roero')", "@d", Ditta)
        Sql("INSERT INTO tabhhdi (codditt, tb_codhhdi, tb_deshhdi, backcolor_row) VALUES (@d, '1', 'Barolo', @r), (@d, '2', 'Langhe', 0)", "@d", Ditta, "@r", System.Drawing.Color.Red.ToArgb)
        NTSZOOM.Scelte.Clear()
        Risposte()
    End Sub

    <Fact>
    Public Sub ZoomDistinte_MostraAnnoDateCommentoEVettore()
        Using f = Apri(Of FRO__EVLETIX)("ZOOMTABHHDC")
            Assert.Equal(2, f.grvZoom.RowCount)
            ' The grid lists exactly these columns in this order. xx_codvett holds the carrier
            ' description looked up from tabvett.
            Assert.Equal({"tb_coddist", "tb_annodist", "tb_datadist", "tb_datasped", "tb_commento", "tb_codvett", "xx_codvett"}, f.grZoom.Table.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.DataPropertyName).ToArray)
            Assert.Equal("Trasporti Rossi", f.grvZoom.GetRowCellValue(0, f.xx_codvett))
            Assert.Equal("Giro Roero", f.grvZoom.GetRowCellValue(1, f.tb_commento))
        End Using
    End Sub

    <Fact>
    Public Sub Seleziona_RendeAlChiamanteNumeroEAnnoDellaDistinta()
        Dim p As New CLE__CLDP
        ' Choosing "4" returns True, with the number in strOut and the year of that distinta,
        ' 2025, in nAnno.
        NTSZOOM.Scelte.Enqueue("4")
        Assert.True(NTSZOOM.ZoomStrIn("ZOOMTABHHDC", Ditta, p))
        Assert.Equal("4", p.strOut)
        Assert.Equal(2025, p.nAnno)
    End Sub

    <Fact>
    Public Sub ZoomDopIgp_RigheColorateDaBackcolorRow()
        Using f = Apri(Of FRO__EVLETIX)("ZOOMDOPIGP")
            ' A non-zero backcolor_row colours its row. A value of 0 leaves BackColor empty.
            Assert.Equal(System.Drawing.Color.Red.ToArgb, f.grZoom.Table.Rows(0).DefaultCellStyle.BackColor.ToArgb)
            Assert.True(f.grZoom.Table.Rows(1).DefaultCellStyle.BackColor.IsEmpty)
        End Using
    End Sub

    <Fact>
    Public Sub ZoomDopIgp_TitoloCodiciDopIgp()
        Using f = Apri(Of FRO__EVLETIX)("ZOOMDOPIGP")
            ' The title ends with " - Codici DOP-IGP".
            Assert.EndsWith(" - Codici DOP-IGP", f.Text)
        End Using
    End Sub
End Class
