Imports Xunit

<Collection("db")>
Public Class FRM15NOTETests
    Private Const Ditta As String = "T033"
    ''' <summary>
    ''' Notes are dated in the current year so that they fall within the date filter, which starts
    ''' on 1 January of this year.
    ''' </summary>
    Private ReadOnly Anno As Integer = Date.Today.Year

    Public Sub New()
        UsaDitta(Ditta)
        Sql("DELETE FROM hhnotec WHERE codditt = @d", "@d", Ditta)
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1) VALUES (@d, 1001, 'Rossi Mario'), (@d, 1002, 'Bianchi Anna')", "@d", Ditta)
        ' Two notes this year, one each for 1001 and 1002, and one for 1001 of the year before,
        ' which the filtered views leave out.
        Sql("INSERT INTO hhnotec (codditt, tb_conto, tb_desconto, tb_datanota, tb_testo) VALUES (@d, 1001, 'Rossi Mario', @a, 'Telefonare'), (@d, 1002, 'Bianchi Anna', @a, 'Sollecito'), (@d, 1001, 'Rossi Mario', @v, 'Anno scorso')",
            "@d", Ditta, "@a", New Date(Anno, 3, 1), "@v", New Date(Anno - 1, 3, 1))
        Risposte()
    End Sub

    Private Function Note() As DataTable
        Return Sql("SELECT * FROM hhnotec WHERE codditt = @d ORDER BY tb_conto, tb_datanota", "@d", Ditta)
    End Function

    <Fact>
    Public Sub Apri_MostraLeNoteConIlCodiceDelContoNelParametro()
        ' With the parameter CONT;1002 the grid opens on all three notes with the focus on the
        ' note of 1002, while the date box shows 1 January of this year.
        Using f = Apri(Of FRM15NOTE)("CONT;1002")
            Assert.Equal("01/01/" & Anno, Controllo(Of NTSTextBoxData)(f, "edDaData").Text)
            Assert.Equal(3, f.grvTabe.RowCount)
            Assert.Equal("Sollecito", f.grvTabe.GetFocusedRowCellValue(f.tb_testo))
            Assert.Equal("Bianchi Anna", f.grvTabe.GetFocusedRowCellValue(f.tb_desconto))
        End Using
    End Sub

    <Fact>
    Public Sub Filtro_ContoEDate_TengonoLeSueNoteDellAnno()
        Using f = Apri(Of FRM15NOTE)()
            f.edConto.Text = "1001"
            f.edConto.NTSValida()
            ' A valid account fills its name and keeps only its note of this year; last year's
            ' note is outside the date range.
            Assert.Equal("Rossi Mario", f.xxConto.Text)
            Assert.Equal(1, f.grvTabe.RowCount)
            Assert.Equal("Telefonare", f.grvTabe.GetFocusedRowCellValue(f.tb_testo))
            f.edConto.Text = "9999"
            f.edConto.NTSValida()
            Assert.Contains("Codice conto |9999| non corretto", NTSMessaggi.Mostrati)
            ' An unknown account is reported and reset to 0, and the grid falls back to the two
            ' notes of this year.
            Assert.Equal("0", f.edConto.Text)
            Assert.Equal(2, f.grvTabe.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub Filtro_DopoLUltimaRigaFocalizzata_NuovoSalvaEsci()
        ' No Using here: Esci disposes the form, which is checked below.
        Dim f = Apri(Of FRM15NOTE)()
        f.ActiveControl = f.grTabe
        ' Row 1 is focused before filtering; the one row the filter leaves then has the focus.
        f.grvTabe.FocusedRowHandle = 1
        f.edConto.Text = "1001"
        f.edConto.NTSValida()
        Assert.Equal(1, f.grvTabe.RowCount)
        Assert.Equal("Telefonare", f.grvTabe.GetFocusedRowCellValue(f.tb_testo))
        f.tlbNuovo.PerformClick()
        f.grvTabe.SetFocusedRowCellValue(f.tb_datanota, New Date(Anno, 6, 3))
        f.grvTabe.SetFocusedRowCellValue(f.tb_testo, "Dopo il filtro")
        ' Yes answers the confirmation of the save.
        Risposte(DialogResult.Yes)
        f.tlbSalva.PerformClick()
        f.tlbEsci.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Single(Note().Select("tb_testo = 'Dopo il filtro' AND tb_conto = 1001"))
    End Sub

    <Fact>
    Public Sub Nuovo_Salva_NotaDelContoFiltratoScritta()
        Using f = Apri(Of FRM15NOTE)()
            f.edConto.Text = "1001"
            f.edConto.NTSValida()
            f.ActiveControl = f.grTabe
            f.tlbNuovo.PerformClick()
            ' A new row takes the filtered account 1001, editable on the new row but locked once
            ' the row is saved and another row is focused.
            Assert.Equal(1001, NTSCInt(f.grvTabe.GetFocusedRowCellValue(f.tb_conto)))
            Assert.True(f.tb_conto.Enabled)
            f.grvTabe.SetFocusedRowCellValue(f.tb_datanota, New Date(Anno, 5, 2))
            f.grvTabe.SetFocusedRowCellValue(f.tb_testo, "Richiamare")
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
            f.grvTabe.FocusedRowHandle = 0
            Assert.False(f.tb_conto.Enabled)
        End Using
        Dim r = Note().Select("tb_testo = 'Richiamare'")
        Assert.Single(r)
        Assert.Equal(1001, CInt(r(0)("tb_conto")))
        ' The saved note carries the account's name from anagra.
        Assert.Equal("Rossi Mario", r(0)("tb_desconto"))
    End Sub

    <Fact>
    Public Sub Salva_SenzaData_Rifiutata()
        Using f = Apri(Of FRM15NOTE)()
            f.ActiveControl = f.grTabe
            f.tlbNuovo.PerformClick()
            f.grvTabe.SetFocusedRowCellValue(f.tb_conto, 1002)
            f.grvTabe.SetFocusedRowCellValue(f.tb_testo, "Senza data")
            Risposte(DialogResult.Yes)
            ' Salva refuses a note with no date, and the table keeps its three notes.
            Assert.False(f.Salva())
            Assert.Contains("Il campo |Data| è obbligatorio", NTSMessaggi.Mostrati)
            Risposte(DialogResult.No)
        End Using
        Assert.Equal(3, Note().Rows.Count)
    End Sub

    <Fact>
    Public Sub Cancella_Ripristina()
        Using f = Apri(Of FRM15NOTE)()
            f.ActiveControl = f.grTabe
            f.grvTabe.SetFocusedRowCellValue(f.tb_testo, "Cambiata")
            Risposte(DialogResult.Yes)
            ' Restoring undoes the unsaved text; the restored note is then deleted, leaving two of
            ' the three.
            f.tlbRipristina.PerformClick()
            Dim testo As String = f.grvTabe.GetFocusedRowCellValue(f.tb_testo)
            Assert.NotEqual("Cambiata", testo)
            Risposte(DialogResult.Yes)
            f.tlbCancella.PerformClick()
            Assert.Empty(Note().Select("tb_testo = '" & testo & "'"))
        End Using
        Assert.Equal(2, Note().Rows.Count)
    End Sub

    <Fact>
    Public Sub Nuovo_Ripristina_TogliLaRigaNuova_PoiNessunaDomanda()
        Using f = Apri(Of FRM15NOTE)()
            f.ActiveControl = f.grTabe
            f.tlbNuovo.PerformClick()
            Risposte(DialogResult.Yes)
            ' Restoring a new row removes it: the grid is back to three rows with nothing pending.
            f.tlbRipristina.PerformClick()
            Assert.Equal(3, f.grvTabe.RowCount)
            Assert.False(f.ocleTabe.RecordIsChanged)
            f.grvTabe.SetFocusedRowCellValue(f.tb_testo, "Cambiata")
            Risposte(DialogResult.Yes)
            f.tlbRipristina.PerformClick()
            Risposte()
            f.grvTabe.FocusedRowHandle = 1
            ' After the edit was restored, starting a new row asks nothing, since no change is
            ' pending.
            f.tlbNuovo.PerformClick()
            Assert.Empty(NTSMessaggi.Mostrati)
            Risposte(DialogResult.No)
        End Using
        Assert.Equal(3, Note().Rows.Count)
    End Sub

    <Fact>
    Public Sub Zoom_SulConto_MetteIlContoScelto()
        Using f = Apri(Of FRM15NOTE)()
            f.tlbNuovo.PerformClick()
            f.ActiveControl = f.grTabe
            f.grvTabe.FocusedColumn = f.tb_conto
            ' With the account column focused, the zoom fills 1001 and its name on the new row.
            f.tlbZoom.PerformClick()
            Assert.Equal(1001, NTSCInt(f.grvTabe.GetFocusedRowCellValue(f.tb_conto)))
            Assert.Equal("Rossi Mario", f.grvTabe.GetFocusedRowCellValue(f.tb_desconto))
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub StampaVideo_ScriveIlReportDelleNote_ImpostaStampante()
        Using f = Apri(Of FRM15NOTE)()
            f.tlbStampaVideo.PerformClick()
            ' The print-to-screen report file written last is the notes report.
            Assert.Contains("Report: BSVICLNT.RPT", IO.File.ReadAllText(oMenu.ReportScritti.Last))
            f.tlbImpostaStampante.PerformClick()
            ' The printer setup shows up among the messages as ReportImposta.
            Assert.Contains("ReportImposta", NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub Esci_ConModifica_ChiedeDiSalvare()
        Dim f = Apri(Of FRM15NOTE)()
        f.ActiveControl = f.grTabe
        f.grvTabe.SetFocusedRowCellValue(f.tb_testo, "Telefonare subito")
        Risposte(DialogResult.Yes)
        f.tlbEsci.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Single(Note().Select("tb_testo = 'Telefonare subito'"))
        ' The first message on leaving with a change is the save question; Yes saves the edit
        ' before closing.
        Assert.Equal("Salvare le modifiche apportate?", NTSMessaggi.Mostrati.First)
    End Sub

    <Fact>
    Public Sub Esci_ConModificaAnnullato_ChiedeUnaVoltaEResta()
        Using f = Apri(Of FRM15NOTE)()
            f.ActiveControl = f.grTabe
            f.grvTabe.SetFocusedRowCellValue(f.tb_testo, "Non ancora")
            ' Cancel on the question keeps the form open; the question is asked once and nothing
            ' is saved.
            Risposte(DialogResult.Cancel)
            f.tlbEsci.PerformClick()
            Assert.False(f.IsDisposed)
            Assert.Single(NTSMessaggi.Mostrati)
            ' No answers the question the form may ask when it closes at End Using.
            Risposte(DialogResult.No)
        End Using
        Assert.Empty(Note().Select("tb_testo = 'Non ancora'"))
    End Sub
End Class
