Imports Xunit

''' <summary>
''' Classes in one xUnit collection never run in parallel, so these database tests run one at a
''' time.
''' </summary>
<Collection("db")>
Public Class FROVEFADITests
    ''' <summary>
    ''' Every row seeded or deleted below is keyed on this company code, which leaves other classes'
    ''' rows alone.
    ''' </summary>
    Private Const Ditta As String = "T015"

    Public Sub New()
        UsaDitta(Ditta)
        For Each t In {"tabhhdc", "testord", "testmag", "movmag"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        ' Removes settings stored under this program name, so what an earlier test saved with Ok
        ' cannot be reloaded in a later one.
        Sql("DELETE FROM hostsettings WHERE prog = 'Bsvefadi'")
        ' The zoom test picks list 4 and expects year 2025, and only this second row supplies that
        ' pairing.
        Sql("INSERT INTO tabhhdc (codditt, tb_annodist, tb_coddist, tb_datadist, tb_commento) VALUES (@d, 2024, 12, '2024-10-01', 'Giro Langhe'), (@d, 2025, 4, '2025-03-01', 'Giro Roero')", "@d", Ditta)
        ' Orders 5 and 7 are on loading list 12/2024, 9 on none; delivery notes 101-103 come from them.
        Sql("INSERT INTO testord (codditt, td_tipork, td_anno, td_serie, td_numord, td_hhprogdis, td_hhannodis) VALUES (@d, 'R', 2024, ' ', 5, 12, 2024), (@d, 'R', 2024, ' ', 7, 12, 2024), (@d, 'R', 2024, ' ', 9, 0, 0)", "@d", Ditta)
        Sql("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_datdoc, tm_flfatt) VALUES (@d, 'B', 2024, ' ', 101, '2024-10-02', 'N'), (@d, 'B', 2024, ' ', 102, '2024-10-02', 'N'), (@d, 'B', 2024, ' ', 103, '2024-10-03', 'N')", "@d", Ditta)
        ' Notes link to orders 101→5, 102→7 and 103→9. Order 9 has list 0, so a filter on list 12
        ' must leave note 103 out.
        Sql("INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_ortipo, mm_oranno, mm_orserie, mm_ornum) VALUES (@d, 'B', 2024, ' ', 101, 1, 'R', 2024, ' ', 5), (@d, 'B', 2024, ' ', 102, 1, 'R', 2024, ' ', 7), (@d, 'B', 2024, ' ', 103, 1, 'R', 2024, ' ', 9)", "@d", Ditta)
        ' Clears choices left queued by an earlier test, so they cannot answer this test's zoom.
        NTSZOOM.Scelte.Clear()
        Risposte()
    End Sub

    Private Function Fatturati() As String()
        ' Returns the numbers as strings in ascending order, so they can be compared with fixed
        ' arrays.
        Return Sql("SELECT tm_numdoc FROM testmag WHERE codditt = @d AND tm_flfatt = 'S' ORDER BY tm_numdoc", "@d", Ditta).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray
    End Function

    ''' <summary>Year 2024, the box ticked and list 12 typed in.</summary>
    Private Sub Distinta12(ByVal f As FROVEFADI)
        f.edAnnodoc.Text = "2024"
        f.ckDistintaCarico.Checked = True
        f.edDistintaCarico.Text = "12"
        ' Validation runs as it would on leaving the field, which looks the list up and fills
        ' lbDistintaCarico.
        f.edDistintaCarico.NTSValida()
    End Sub

    <Fact>
    Public Sub Apri_FiltroDistintaNeiFiltriConLoZoomDelleDistinte()
        Using f = Apri(Of FROVEFADI)()
            Assert.Same(f.fmFiltri, f.ckDistintaCarico.Parent)
            Assert.Same(f.fmFiltri, f.edAnnoDistintaCarico.Parent)
            Assert.False(f.ckDistintaCarico.Checked)
            Assert.Equal("ZOOMTABHHDC", f.edDistintaCarico.NTSZoom)
        End Using
    End Sub

    <Fact>
    Public Sub Spunta_AbilitaNumeroEAnnoDalDocumento_Tolta_LiDisabilita()
        Using f = Apri(Of FROVEFADI)()
            ' The number stays disabled until the box is ticked, and ticking also copies the
            ' document year into the list year.
            Assert.False(f.edDistintaCarico.Enabled)
            f.edAnnodoc.Text = "2024"
            f.ckDistintaCarico.Checked = True
            Assert.True(f.edDistintaCarico.Enabled)
            Assert.True(f.edAnnoDistintaCarico.Enabled)
            Assert.Equal("2024", f.edAnnoDistintaCarico.Text)
            f.ckDistintaCarico.Checked = False
            Assert.False(f.edAnnoDistintaCarico.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ZoomSulNumero_ScriveAnnoENumeroDellaDistintaScelta()
        Using f = Apri(Of FROVEFADI)()
            f.edAnnodoc.Text = "2024"
            f.ckDistintaCarico.Checked = True
            ' The year is reset to 0, so the 2025 read later can only come from the zoomed row.
            f.edAnnoDistintaCarico.Text = "0"
            f.edDistintaCarico.Focus()
            ' The choice is queued before the click, and picking list 4 must write both its number
            ' and its year.
            NTSZOOM.Scelte.Enqueue("4")
            f.tlbZoom.PerformClick()
            Assert.Equal("2025", f.edAnnoDistintaCarico.Text)
            Assert.Equal("4", f.edDistintaCarico.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NumeroDigitato_InesistenteTornaAlPrecedente_EsistenteMostraLaDistinta()
        Using f = Apri(Of FROVEFADI)()
            Distinta12(f)
            Assert.Equal("01/10/2024 Giro Langhe", f.lbDistintaCarico.Text)
            f.edDistintaCarico.Text = "999"
            f.edDistintaCarico.NTSValida()
            Assert.Contains("Attenzione! Distinta di carico inesistente.", NTSMessaggi.Mostrati)
            ' An unknown number shows a warning and restores the last valid value, 12, rather than
            ' blanking the field.
            Assert.Equal("12", f.edDistintaCarico.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Ok_ConLaDistintaFatturaSoloIDdtDeisuoiOrdini()
        Using f = Apri(Of FROVEFADI)()
            Distinta12(f)
            f.cmdOk.PerformClick()
        End Using
        ' Only notes 101 and 102, which come from orders 5 and 7 on list 12, end up invoiced.
        Assert.Equal({"101", "102"}, Fatturati())
    End Sub

    <Fact>
    Public Sub Ok_SenzaSpunta_NessunFiltroDiDistinta()
        Using f = Apri(Of FROVEFADI)()
            Distinta12(f)
            ' With the box unticked, the typed 12 is ignored, so note 103 is invoiced too.
            f.ckDistintaCarico.Checked = False
            f.cmdOk.PerformClick()
        End Using
        Assert.Equal({"101", "102", "103"}, Fatturati())
    End Sub

    <Fact>
    Public Sub CaricaRecenti_RimetteSpuntaAnnoENumeroDellUltimoOk()
        Using f = Apri(Of FROVEFADI)()
            Distinta12(f)
            f.cmdOk.PerformClick()
            ' Both fields change after Ok, so whatever Load recent restores can only come from
            ' what Ok stored.
            f.ckDistintaCarico.Checked = False
            f.edDistintaCarico.Text = "0"
            f.cmdLoadRecent.PerformClick()
            Assert.True(f.ckDistintaCarico.Checked)
            Assert.Equal("2024", f.edAnnoDistintaCarico.Text)
            Assert.Equal("12", f.edDistintaCarico.Text)
        End Using
    End Sub
End Class
