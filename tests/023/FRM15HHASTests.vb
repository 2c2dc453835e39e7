Imports Xunit

''' <summary>
''' Tests in the same xUnit collection never run in parallel. That matters here because they all
''' rewrite the same database tables, and each test owns only the rows of its own company code.
''' </summary>
<Collection("db")>
Public Class FRM15HHASTests
    ''' <summary>
    ''' Company code stamped on every seeded row and used as the codditt filter in every query of
    ''' this class, so setup and assertions touch only this class's data.
    ''' </summary>
    Private Const Ditta As String = "T023"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test and rebuilds the
    ''' fixture from scratch. The six tables are emptied for this company, then seeded with articles
    ''' X and X1, agents 5 and 6, customer account 100 and two allocation rows.
    ''' </summary>
    Public Sub New()
        UsaDitta(Ditta)
        For Each t As String In {"tabhhas", "artico", "tabcage", "anagra", "testord", "movord"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        Sql("INSERT INTO artico (codditt, ar_codart, ar_descr) VALUES (@d, 'X', 'Vino rosso X'), (@d, 'X1', 'Vino bianco X1')", "@d", Ditta)
        Sql("INSERT INTO tabcage (codditt, tb_codcage, tb_descage) VALUES (@d, 5, 'Rossi Mario'), (@d, 6, 'Bianchi Luca')", "@d", Ditta)
        Sql("INSERT INTO anagra (codditt, an_conto, an_descr1) VALUES (@d, 100, 'Enoteca Centrale')", "@d", Ditta)
        ' The earlier-year row belongs to agent 6 with quantity 50, and the later-year row to
        ' agent 5 with 100. Grid and Righe both sort by year first, so the earlier one is row 0
        ' and the later one is row 1.
        Sql("INSERT INTO tabhhas (codditt, tb_anno, tb_codhhar, tb_deshhar, tb_codhhcage, tb_deshhcage, tb_qtaasse) VALUES " &
            "(@d, 2023, 'X', 'Vino rosso X', 6, 'Bianchi Luca', 50), (@d, 2024, 'X', 'Vino rosso X', 5, 'Rossi Mario', 100)", "@d", Ditta)
        ' Called with no answers, it also empties the recorded messages, so checks on
        ' NTSMessaggi.Mostrati see only what the test itself causes.
        Risposte()
    End Sub

    ''' <summary>
    ''' Reads the table straight from the database, bypassing the form, so assertions see only what
    ''' was saved. strWhere is spliced in as raw SQL, and the default 1 = 1 leaves just the company
    ''' filter. The fixed ORDER BY keeps Rows(0) and Rows(1) stable: within one year, agent 5 sorts
    ''' before agent 6.
    ''' </summary>
    Private Function Righe(Optional ByVal strWhere As String = "1 = 1") As DataTable
        Return Sql("SELECT * FROM tabhhas WHERE codditt = @d AND " & strWhere & " ORDER BY tb_anno, tb_codhhar, tb_codhhcage, tb_codconto", "@d", Ditta)
    End Function

    ''' <summary>
    ''' Types a filter value and runs the box's validation as leaving it would. NTSValida still
    ''' returns True when the value is refused and reset (the agent 99 case), so the assert proves
    ''' the validation ran, not that the value was kept.
    ''' </summary>
    Private Shared Sub Filtra(ByVal ed As NTSTextBox, ByVal strValore As String)
        ed.Text = strValore
        Assert.True(ed.NTSValida())
    End Sub

    ''' <summary>A new row of 2024 for the article X (filters year and article set), as F2 makes it.</summary>
    Private Shared Sub NuovaRigaX(ByVal f As FRM15HHAS)
        ' The filters go first because the new row copies its year and article from them, as
        ' Nuovo_CopiaAnnoEArticoloDaiFiltri checks.
        Filtra(f.edAnno, "2024")
        Filtra(f.edCodart, "X")
        f.tlbNuovo.PerformClick()
    End Sub

    <Fact>
    Public Sub Apri_MostraLeRigheDellaDitta()
        Using f = Apri(Of FRM15HHAS)()
            ' Both seeded rows show, and row 0 is the earlier year's agent 6 row because of the
            ' year-first sort.
            Assert.Equal(2, f.grvTabe.RowCount)
            Assert.Equal("Bianchi Luca", f.grvTabe.GetRowCellValue(0, "tb_deshhcage"))
        End Using
    End Sub

    <Fact>
    Public Sub ParametroNuov_ApreSullaRigaNuova_AltrimentiSullArticolo()
        ' Moving the later row to X1 leaves exactly one row per article, so opening on ARTI;X1 has
        ' a single row to focus.
        Sql("UPDATE tabhhas SET tb_codhhar = 'X1' WHERE codditt = @d AND tb_anno = 2024", "@d", Ditta)
        ' NUOV; opens with a new row appended at the end. DoEvents lets queued window messages run
        ' before the focused handle is read.
        Using f = Apri(Of FRM15HHAS)("NUOV;")
            Application.DoEvents()
            Assert.Equal(f.grvTabe.RowCount - 1, f.grvTabe.FocusedRowHandle)
        End Using
        Using f = Apri(Of FRM15HHAS)("ARTI;X1")
            Assert.Equal("X1", f.grvTabe.GetFocusedRowCellValue("tb_codhhar"))
            ' Opening on an existing article must raise no message at all.
            Assert.Empty(NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub Filtri_AnnoEAgente_SoloLeSueRighe_ClienteBloccato()
        Using f = Apri(Of FRM15HHAS)()
            ' Year plus agent 5 narrows the grid to the later row. While an agent filter is set,
            ' both the customer filter and the grid's agent column are disabled.
            Filtra(f.edAnno, "2024")
            Filtra(f.edAgente, "5")
            Assert.Equal(1, f.grvTabe.RowCount)
            Assert.Equal("Rossi Mario", f.xxAgente.Text)
            Assert.False(f.edCliente.Enabled)
            Assert.False(f.tb_codhhcage.Enabled)
            ' An unknown agent is reported, and the filter box falls back to 0.
            Filtra(f.edAgente, "99")
            Assert.Contains("Codice agente |99| non corretto", NTSMessaggi.Mostrati)
            Assert.Equal("0", f.edAgente.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Nuovo_CopiaAnnoEArticoloDaiFiltri()
        Using f = Apri(Of FRM15HHAS)()
            ' The new row takes the filtered year and article, and the article description is
            ' looked up from artico.
            NuovaRigaX(f)
            Assert.Equal(2024, NTSCInt(f.grvTabe.GetFocusedRowCellValue("tb_anno")))
            Assert.Equal("X", f.grvTabe.GetFocusedRowCellValue("tb_codhhar"))
            Assert.Equal("Vino rosso X", f.grvTabe.GetFocusedRowCellValue("tb_deshhar"))
        End Using
    End Sub

    <Fact>
    Public Sub Salva_AgenteEClienteInsieme_Rifiutato_SoloAgente_Scritto()
        Using f = Apri(Of FRM15HHAS)()
            NuovaRigaX(f)
            ' Agent 6 and customer 100 together break the either-or rule, so the first save is
            ' refused and the database still holds only the two seeded rows. Clearing the customer
            ' to 0 lets the second save through.
            f.grvTabe.SetFocusedRowCellValue(f.tb_codhhcage, 6)
            f.grvTabe.SetFocusedRowCellValue(f.tb_codconto, 100)
            f.grvTabe.SetFocusedRowCellValue(f.tb_qtaasse, 70)
            ' Each save attempt consumes its own Yes for the confirmation.
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
            Assert.Contains("Inserire l'agente o il cliente. Non è possibile indicarli entrambi.", NTSMessaggi.Mostrati)
            Assert.Equal(2, Righe().Rows.Count)
            f.grvTabe.SetFocusedRowCellValue(f.tb_codconto, 0)
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
        End Using
        ' The saved row's agent description was filled from tabcage, not typed in the grid.
        Dim r = Righe("tb_anno = 2024 AND tb_codhhcage = 6")
        Assert.Equal(1, r.Rows.Count)
        Assert.Equal(70, NTSCInt(r.Rows(0)("tb_qtaasse")))
        Assert.Equal("Bianchi Luca", r.Rows(0)("tb_deshhcage"))
    End Sub

    <Fact>
    Public Sub Salva_SenzaAgenteNeCliente_ODoppione_Rifiutato()
        Using f = Apri(Of FRM15HHAS)()
            ' On the first save the new row has neither agent nor customer. On the second it gets
            ' agent 5 with the same year and article as the seeded later row, duplicating it. Both
            ' are refused, so the row count stays at two.
            NuovaRigaX(f)
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
            Assert.Contains("Inserire un codice agente/cliente valido.", NTSMessaggi.Mostrati)
            f.grvTabe.SetFocusedRowCellValue(f.tb_codhhcage, 5)
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
            Assert.Contains("Record già presente con queste caratteristiche", NTSMessaggi.Mostrati)
        End Using
        Assert.Equal(2, Righe().Rows.Count)
    End Sub

    <Fact>
    Public Sub Celle_ArticoloMaiuscoloConDescrizione_AgenteErratoRespinto()
        Using f = Apri(Of FRM15HHAS)()
            ' Row 1 is the later-year row, which belongs to agent 5.
            f.grvTabe.FocusedRowHandle = 1
            ' Typed in lowercase, the article code is stored uppercase, and its description is
            ' fetched from artico.
            f.grvTabe.SetFocusedRowCellValue(f.tb_codhhar, "x1")
            Assert.Equal("X1", f.grvTabe.GetFocusedRowCellValue("tb_codhhar"))
            Assert.Equal("Vino bianco X1", f.grvTabe.GetFocusedRowCellValue("tb_deshhar"))
            ' An unknown agent is refused in the cell itself, and both value and description
            ' revert to agent 5's.
            f.grvTabe.SetFocusedRowCellValue(f.tb_codhhcage, 99)
            Assert.Contains("Codice agente |99| non corretto", NTSMessaggi.Mostrati)
            Assert.Equal(5, NTSCInt(f.grvTabe.GetFocusedRowCellValue("tb_codhhcage")))
            Assert.Equal("Rossi Mario", f.grvTabe.GetFocusedRowCellValue("tb_deshhcage"))
        End Using
    End Sub

    <Fact>
    Public Sub Cancella_RigaTolta()
        Using f = Apri(Of FRM15HHAS)()
            ' Row 0 is the earlier-year row; after deleting it, only the later one remains in the
            ' database.
            f.grvTabe.FocusedRowHandle = 0
            Risposte(DialogResult.Yes)
            f.tlbCancella.PerformClick()
        End Using
        Dim r = Righe()
        Assert.Equal(1, r.Rows.Count)
        Assert.Equal(2024, NTSCInt(r.Rows(0)("tb_anno")))
    End Sub

    <Fact>
    Public Sub Ripristina_RimetteIlValorePrecedente()
        Using f = Apri(Of FRM15HHAS)()
            f.grvTabe.FocusedRowHandle = 1
            ' Ripristina drops the pending edit, reloads the stored 100 and clears the form's
            ' changed flag.
            f.grvTabe.SetFocusedRowCellValue(f.tb_qtaasse, 999)
            Risposte(DialogResult.Yes)
            f.tlbRipristina.PerformClick()
            Assert.Equal(100, NTSCInt(f.grvTabe.GetFocusedRowCellValue("tb_qtaasse")))
            Assert.False(f.oCleHhas.RecordIsChanged)
        End Using
    End Sub

    <Fact>
    Public Sub Zoom_SullArticolo_RiempieLaCella()
        Using f = Apri(Of FRM15HHAS)()
            ' Only the year is filtered, so the new row has no article to copy, and the zoom must
            ' supply it.
            Filtra(f.edAnno, "2024")
            f.tlbNuovo.PerformClick()
            ' Zoom acts on the focused control and column. The grid must be active with the
            ' article column focused for the choice to land in tb_codhhar.
            f.ActiveControl = f.grTabe.Table
            f.grvTabe.FocusedColumn = f.tb_codhhar
            f.tlbZoom.PerformClick()
            Assert.Equal("X", f.grvTabe.GetFocusedRowCellValue("tb_codhhar"))
            Assert.Equal("Vino rosso X", f.grvTabe.GetFocusedRowCellValue("tb_deshhar"))
        End Using
    End Sub

    <Fact>
    Public Sub StampaVideo_ScriveIlReportDellAnno()
        Using f = Apri(Of FRM15HHAS)()
            Filtra(f.edAnno, "2024")
            ' Print-to-screen writes the report as a text file whose path is added to
            ' oMenu.ReportScritti. Its content holds the selection formula, the row count and the
            ' data.
            f.tlbStampaVideo.PerformClick()
        End Using
        Dim testo = IO.File.ReadAllText(oMenu.ReportScritti.Last)
        Assert.EndsWith("BS15HHAS.txt", oMenu.ReportScritti.Last)
        ' The selection formula is built from the form's company and filtered year, and only the
        ' later-year row matches it.
        Assert.Contains("{tabhhas.codditt} = 'T023' AND {tabhhas.tb_anno} = 2024", testo)
        Assert.Contains("Righe: 1", testo)
        Assert.Contains("Rossi Mario", testo)
        ' Opened for T023 while the application's company is another: the report is still T023's.
        oMenu.App.Ditta = "ALTRA"
        Using f = CType(oMenu.ApriForm("FRM15HHAS", Ditta), FRM15HHAS)
            f.Show()
            Filtra(f.edAnno, "2024")
            f.tlbStampaVideo.PerformClick()
        End Using
        Assert.Contains("Rossi Mario", IO.File.ReadAllText(oMenu.ReportScritti.Last))
    End Sub

    <Fact>
    Public Sub ImpostaStampante_ApreLaStampante()
        Using f = Apri(Of FRM15HHAS)()
            f.tlbImpostaStampante.PerformClick()
            Assert.Contains("ReportImposta", NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub CaricaAgentiMancanti_UnaRigaPerAgenteSenza_ControlloS()
        Using f = Apri(Of FRM15HHAS)()
            ' With year and article X filtered, agents 5 and 6 exist but only agent 5 has a row,
            ' so a single row is added for agent 6. The dataset then holds the earlier row, the
            ' existing later row and the new one.
            Filtra(f.edAnno, "2024")
            Filtra(f.edCodart, "X")
            ' The two answers are consumed in order by the two dialogs this command raises.
            Risposte(DialogResult.Yes, DialogResult.No)
            f.tlbCaricaAgentiMancanti.PerformClick()
            Assert.Equal(3, f.dsHhas.Tables("TABHHAS").Rows.Count)
        End Using
        ' The added row is saved with its agent and article descriptions, quantity 0 and
        ' tb_controllo set to S; it sorts after agent 5's row.
        Dim r = Righe("tb_anno = 2024")
        Assert.Equal(2, r.Rows.Count)
        Assert.Equal(6, NTSCInt(r.Rows(1)("tb_codhhcage")))
        Assert.Equal("Bianchi Luca", r.Rows(1)("tb_deshhcage"))
        Assert.Equal("Vino rosso X", r.Rows(1)("tb_deshhar"))
        Assert.Equal("S", r.Rows(1)("tb_controllo"))
        Assert.Equal(0, NTSCInt(r.Rows(1)("tb_qtaasse")))
    End Sub

    <Fact>
    Public Sub RicalcoloPrenotato_SommaGliOrdiniRDellAnno()
        ' Orders for agent 5: order 1 (type R, account 200) has a line of 30 delivered within the
        ' year and a line of 4 delivered the next year. Order 2 (type R, account 100) has a line
        ' of 8. Order 3 is of type O, with 9.
        Sql("INSERT INTO testord (codditt, td_tipork, td_anno, td_serie, td_numord, td_conto, td_codagen) VALUES " &
            "(@d, 'R', 2024, ' ', 1, 200, 5), (@d, 'R', 2024, ' ', 2, 100, 5), (@d, 'O', 2024, ' ', 3, 200, 5)", "@d", Ditta)
        Sql("INSERT INTO movord (codditt, mo_tipork, mo_anno, mo_serie, mo_numord, mo_riga, mo_codart, mo_quant, mo_datcons) VALUES " &
            "(@d, 'R', 2024, ' ', 1, 1, 'X', 30, '2024-05-10'), (@d, 'R', 2024, ' ', 1, 2, 'X', 4, '2025-01-10'), " &
            "(@d, 'R', 2024, ' ', 2, 1, 'X', 8, '2024-05-10'), (@d, 'O', 2024, ' ', 3, 1, 'X', 9, '2024-05-10')", "@d", Ditta)
        ' A year-0 row for article X and customer 100, with no agent.
        Sql("INSERT INTO tabhhas (codditt, tb_anno, tb_codhhar, tb_codhhcage, tb_codconto) VALUES (@d, 0, 'X', 0, 100)", "@d", Ditta)
        Using f = Apri(Of FRM15HHAS)()
            Filtra(f.edAnno, "2024")
            Risposte(DialogResult.Yes)
            f.tlbRicalcoloPrenotato.PerformClick()
            Assert.Contains("Ricalcolo completato", NTSMessaggi.Mostrati)
        End Using
        ' After the year-filtered run agent 5 gets 30, which is order 1's in-year line alone. The
        ' 4 with a next-year delivery, the type O order's 9 and order 2's 8 are left out. The
        ' year-0 row lies outside the filter and stays 0.
        Assert.Equal(30, NTSCInt(Righe("tb_anno = 2024 AND tb_codhhcage = 5").Rows(0)("tb_qtaord")))
        Assert.Equal(0, NTSCInt(Righe("tb_anno = 0").Rows(0)("tb_qtaord")))
        Using f = Apri(Of FRM15HHAS)()
            Risposte(DialogResult.Yes)
            f.tlbRicalcoloPrenotato.PerformClick()
        End Using
        ' A second run without a year filter reaches the year-0 row, which gets 8, the line of
        ' order 2 for account 100.
        Assert.Equal(8, NTSCInt(Righe("tb_anno = 0").Rows(0)("tb_qtaord")))
    End Sub

    <Fact>
    Public Sub Esci_ConModifiche_ChiedeDiSalvare_AnnullaTieneAperto()
        Using f = Apri(Of FRM15HHAS)()
            f.grvTabe.FocusedRowHandle = 1
            f.grvTabe.SetFocusedRowCellValue(f.tb_qtaasse, 120)
            ' Cancel at the save prompt aborts the exit, so the form stays open and visible. Yes
            ' then saves and closes, so the edit reaches the database.
            Risposte(DialogResult.Cancel)
            f.tlbEsci.PerformClick()
            Assert.Contains("Salvare le modifiche apportate?", NTSMessaggi.Mostrati)
            Assert.False(f.IsDisposed)
            Assert.True(f.Visible)
            Risposte(DialogResult.Yes)
            f.tlbEsci.PerformClick()
            Assert.True(f.IsDisposed)
        End Using
        Assert.Equal(120, NTSCInt(Righe("tb_anno = 2024").Rows(0)("tb_qtaasse")))
    End Sub
End Class
