Imports Xunit

<Collection("db")>
Public Class FROORSEICTests
    ''' <summary>
    ''' Company code keeping this class's loading lists and orders separate.
    ''' </summary>
    Private Const Ditta As String = "T038"

    Public Sub New()
        UsaDitta(Ditta)
        ' Clearing these tables lets every test start from the same three orders and no ttoltomo
        ' rows.
        For Each t In {"tabhhdc", "testord", "ttoltomo"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        ' List 4 exists only for 2025, which is what lets the zoom test derive the year.
        Sql("INSERT INTO tabhhdc (codditt, tb_annodist, tb_coddist, tb_datadist, tb_commento) VALUES (@d, 2024, 12, '2024-10-01', 'Giro Langhe'), (@d, 2025, 4, '2025-03-01', 'Giro Roero')", "@d", Ditta)
        ' Orders 5 and 7 are on loading list 12/2024, 9 on none.
        Sql("INSERT INTO testord (codditt, td_tipork, td_anno, td_serie, td_numord, td_conto, td_flevas, td_hhprogdis, td_hhannodis) VALUES (@d, 'R', 2024, ' ', 5, 101, 'N', 12, 2024), (@d, 'R', 2024, ' ', 7, 102, 'N', 12, 2024), (@d, 'R', 2024, ' ', 9, 103, 'N', 0, 0)", "@d", Ditta)
        ' Zoom choices queued by another test are dropped, so F5 picks only what this class
        ' queues.
        NTSZOOM.Scelte.Clear()
        Risposte()
    End Sub

    Private Function Elaborati() As String()
        ' Numbers of the orders whose td_flevas became 'S', in numeric order.
        Return Sql("SELECT td_numord FROM testord WHERE codditt = @d AND td_flevas = 'S' ORDER BY td_numord", "@d", Ditta).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray
    End Function

    <Fact>
    Public Sub Apri_GruppoDistintaDiCaricoSuTutteConLoZoomDelleDistinte()
        Using f = Apri(Of FROORSEIC)()
            ' The loading-list group sits inside flFill.
            Assert.Same(f.flFill, f.fr15Gradi.Parent)
            Assert.True(f.opTutteDistinteCarico.Checked)
            Assert.False(f.edDistintaCarico.Enabled)
            ' The number box opens the loading-list zoom on F5.
            Assert.Equal("ZOOMTABHHDC", f.edDistintaCarico.NTSZoom)
        End Using
    End Sub

    <Fact>
    Public Sub Seleziona_AbilitaNumeroEAnno_Tutte_LiAzzeraEDisabilita()
        Using f = Apri(Of FROORSEIC)()
            f.opUnaDistintaCarico.Checked = True
            Assert.True(f.edDistintaCarico.Enabled)
            Assert.True(f.edAnnoDistintaCarico.Enabled)
            f.edDistintaCarico.Text = "12"
            f.opTutteDistinteCarico.Checked = True
            ' Going back to "all" resets the number to 0 as well as locking it.
            Assert.Equal("0", f.edDistintaCarico.Text)
            Assert.False(f.edDistintaCarico.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TuttoSpuntato_GruppoDisabilitatoETutteForzato()
        Using f = Apri(Of FROORSEIC)()
            f.opUnaDistintaCarico.Checked = True
            f.ckTutto.Checked = True
            ' Ticking everything locks the group.
            Assert.False(f.fr15Gradi.Enabled)
            ' The earlier choice of one list is overridden.
            Assert.True(f.opTutteDistinteCarico.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Ok_UnaDistinta_MetteInTtoltomoEdElaboraSoloISuoiOrdini()
        Using f = Apri(Of FROORSEIC)()
            f.opUnaDistintaCarico.Checked = True
            f.edDistintaCarico.Text = "12"
            f.edAnnoDistintaCarico.Text = "2024"
            f.cmdOk.PerformClick()
            ' The ttoltomo rows for this run's instid, ordered by tt_olprogr, hold only orders 5
            ' and 7; order 9 is on no list.
            Assert.Equal({"5", "7"}, Sql("SELECT tt_monumord FROM ttoltomo WHERE codditt = @d AND instid = @i ORDER BY tt_olprogr", "@d", Ditta, "@i", f.oCleGnnp.lIITTOltomo).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray)
        End Using
        Assert.Equal({"5", "7"}, Elaborati())
    End Sub

    <Fact>
    Public Sub Ok_TutteLeDistinte_ElaboraTuttiGliOrdiniAperti()
        Using f = Apri(Of FROORSEIC)()
            f.cmdOk.PerformClick()
        End Using
        ' Without a list filter every open order, 9 included, is processed.
        Assert.Equal({"5", "7", "9"}, Elaborati())
    End Sub

    <Fact>
    Public Sub F5SulNumero_ScriveAnnoENumeroDellaDistintaScelta()
        Using f = Apri(Of FROORSEIC)()
            f.opUnaDistintaCarico.Checked = True
            ' The number box must have focus for F5 to open its zoom.
            f.edDistintaCarico.Focus()
            NTSZOOM.Scelte.Enqueue("4")
            ' The form's KeyDown handler is called directly with F5.
            f.FROORSEIC_KeyDown(f, New KeyEventArgs(Keys.F5))
            ' Choosing list 4 also fills its year, 2025, the only year that list exists in.
            Assert.Equal("2025", f.edAnnoDistintaCarico.Text)
            Assert.Equal("4", f.edDistintaCarico.Text)
        End Using
    End Sub
End Class
