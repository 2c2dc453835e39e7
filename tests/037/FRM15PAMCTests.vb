Imports Xunit

<Collection("db")>
Public Class FRM15PAMCTests
    ''' <summary>
    ''' Company code; the hostsettings prog used below spells out T037 literally, so it must stay in
    ''' step with this constant.
    ''' </summary>
    Private Const Ditta As String = "T037"

    Public Sub New()
        UsaDitta(Ditta)
        Sql("DELETE FROM tabhhpamc WHERE codditt = @d", "@d", Ditta)
        ' With no PDB_CalcolaPercSuUva row the simulation works percentages on the grapes.
        Sql("DELETE FROM hostsettings WHERE prog = 'BS15MOCA|T037'")
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr) VALUES (@d, 'UVA1', 'Uva Merlot'), (@d, 'UVA2', 'Uva Cabernet'), (@d, 'PIG1', 'Pigiato'), (@d, 'RASPI', 'Raspi'), (@d, 'MOSTO1', 'Mosto'), (@d, 'VINAC', 'Vinacce'), (@d, 'MPF1', 'MPF'), (@d, 'FEC1', 'Feccia 1'), (@d, 'VNUOVO', 'Vino nuovo'), (@d, 'FEC2', 'Feccia 2'), (@d, 'VINO1', 'Vino')", "@d", Ditta)
        Sql("REPLACE INTO tabcaum (codditt, tb_codcaum, tb_descaum) VALUES (@d, 10, 'Carico'), (@d, 20, 'Scarico')", "@d", Ditta)
        ' One parameter row for UVA1: 5% stalks and 20% pomace, with a code for every product.
        Sql("INSERT INTO tabhhpamc (codditt, pmc_codart, pmc_acquisto, pmc_pigiatocod, pmc_graspicod, pmc_mostokgcod, pmc_vinacciacod, pmc_mostocod, pmc_feccia1cod, pmc_vinofercod, pmc_feccia2cod, pmc_vinocod, pmc_graspiperc, pmc_vinacciaperc)" &
            " VALUES (@d, 'UVA1', 10, 'PIG1', 'RASPI', 'MOSTO1', 'VINAC', 'MPF1', 'FEC1', 'VNUOVO', 'FEC2', 'VINO1', 5, 20)", "@d", Ditta)
        Risposte()
    End Sub

    Private Function Righe() As DataTable
        ' Ordered by code so that Rows(0) is UVA1 and, when a second grape is added, Rows(1) is
        ' UVA2.
        Return Sql("SELECT * FROM tabhhpamc WHERE codditt = @d ORDER BY pmc_codart", "@d", Ditta)
    End Function

    ''' <summary>Types the text in the box and leaves it.</summary>
    Private Shared Sub Scrivi(ByVal f As FRM15PAMC, ByVal c As NTSTextBox, ByVal testo As String)
        ' The box is made active first so validation runs as it would on the focused box.
        f.ActiveControl = c
        c.Text = testo
        ' NTSValida stands for leaving the box and runs its check on the new text.
        c.NTSValida()
    End Sub

    ''' <summary>Clicks in the box after its text (where a click leaves the caret), types the text key by key and leaves it.</summary>
    Private Shared Sub Digita(ByVal f As FRM15PAMC, ByVal c As NTSTextBox, ByVal testo As String)
        f.ActiveControl = c
        ' Caret placed after the existing text, where a click would leave it.
        c.Select(c.TextLength, 0)
        For Each ch As Char In testo
            ' Each character goes through the control's WndProc as a WM_CHAR message (&H102), so
            ' the box's own key handling runs on every keystroke.
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {Message.Create(c.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)})
        Next
        c.NTSValida()
    End Sub

    Private Shared Function Simula(ByVal f As FRM15PAMC) As String
        ' "1000" is queued as the answer to the quantity the simulation asks for.
        NTSMessaggi.Testi.Enqueue("1000")
        f.tlbSimulazione.PerformClick()
        ' The simulation's result is the last message shown.
        Return NTSMessaggi.Mostrati.Last
    End Function

    <Fact>
    Public Sub Apri_Simulazione_SenzaImpostazionePercentualiSullUva()
        Using f = Apri(Of FRM15PAMC)()
            Assert.Equal("UVA1", f.edPmc_codart.Text)
            Assert.Equal("Uva Merlot", f.lbXx_codart.Text)
            ' On an existing record the grape code cannot be edited.
            Assert.False(f.edPmc_codart.Enabled)
            Dim s As String = Simula(f)
            Assert.Contains("riferite all'uva", s)
            ' Stalks: 5% of 1000 = 50.
            Assert.Matches("RASPI\.\.:.*KG\s+50,00", s)
            ' Must: 1000 − 50 = 950.
            Assert.Matches("MOSTO\.\.:.*KG\s+950,00", s)
            ' Pomace on the grapes: 20% of 1000 = 200.
            Assert.Matches("VINAC\.\.:.*KG\s+200,00", s)
        End Using
    End Sub

    <Fact>
    Public Sub Simulazione_ImpostazioneA0_PercentualiAScalare()
        ' Value '0' switches to cascading percentages.
        Sql("INSERT INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES ('BS15MOCA|T037', 'Opzioni', '.', 'PDB_CalcolaPercSuUva', '0')")
        Using f = Apri(Of FRM15PAMC)()
            Dim s As String = Simula(f)
            Assert.Contains("a scalare", s)
            ' Pomace cascading: 20% of the 950 left after stalks = 190.
            Assert.Matches("VINAC\.\.:.*KG\s+190,00", s)
        End Using
    End Sub

    <Fact>
    Public Sub Codici_ArticoloInesistenteRifiutato_EsistenteConNome_UvaGiaUsataRifiutata()
        Using f = Apri(Of FRM15PAMC)()
            Scrivi(f, f.edPmc_graspicod, "ZZZ")
            Assert.Contains("Codice articolo inesistente.", NTSMessaggi.Mostrati)
            ' A rejected code does not stay; the previous RASPI comes back.
            Assert.Equal("RASPI", f.edPmc_graspicod.Text)
            Scrivi(f, f.edPmc_graspicod, "vinac")
            ' Lower-case input is stored upper-cased, and the label takes the article's
            ' description.
            Assert.Equal("VINAC", f.edPmc_graspicod.Text)
            Assert.Equal("Vinacce", f.lbXx_graspicod.Text)
            Scrivi(f, f.edPmc_acquisto, "99")
            ' Only causali 10 and 20 exist, so 99 is refused.
            Assert.Contains("Codice causale magazzino inesistente.", NTSMessaggi.Mostrati)
            ' Risposte sets the reply to later questions; the same pattern before a save, with
            ' Yes, is what lets the save happen.
            Risposte(DialogResult.No)
            f.tlbNuovo.PerformClick()
            Scrivi(f, f.edPmc_codart, "UVA1")
            ' UVA1 already has a parameter row, so a new record rejects it and empties the box.
            Assert.Equal("", f.edPmc_codart.Text.Trim)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub Zoom_SuiCodici_ArticoloCausaleTipoDocumento_ScriveIlCodiceScelto()
        ' Type 12 exists only for this test, for the zoom on the document-type code.
        Sql("REPLACE INTO tabtpbf (codditt, tb_codtpbf, tb_destpbf) VALUES (@d, 12, 'Carico uve')", "@d", Ditta)
        Using f = Apri(Of FRM15PAMC)()
            ' Focuses the box, queues the code the zoom will pick, opens the zoom, then validates
            ' as leaving would.
            Dim zoom = Sub(ed As NTSTextBox, strCodice As String)
                           f.ActiveControl = ed
                           NTSZOOM.Scelte.Enqueue(strCodice)
                           f.tlbZoom.PerformClick()
                           ed.NTSValida()
                       End Sub
            zoom(f.edPmc_graspicod, "VINAC")
            Assert.Equal("VINAC", f.edPmc_graspicod.Text)
            Assert.Equal("Vinacce", f.lbXx_graspicod.Text)
            zoom(f.edPmc_acquisto, "20")
            ' The description shown is that of causale 20.
            Assert.Equal("Scarico", f.lbXx_acquisto.Text)
            zoom(f.edPmc_tipobf, "12")
            Assert.Equal("Carico uve", f.lbXx_tipobf.Text)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub Salva_PercentualeModificata_CodiceVuotoRifiutato()
        Using f = Apri(Of FRM15PAMC)()
            Scrivi(f, f.edPmc_vinacciaperc, "18")
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
            ' Single proves the save question was the only message.
            Assert.Equal("Salvo il parametro movimenti di cantina?", NTSMessaggi.Mostrati.Single)
            Assert.Equal(18D, CDec(Righe().Rows(0)("pmc_vinacciaperc")))
            f.tlbNuovo.PerformClick()
            ' New record with a percentage but no grape code.
            Scrivi(f, f.edPmc_graspiperc, "3")
            Risposte(DialogResult.Yes)
            ' Saving must fail while the code is empty.
            Assert.False(f.Salva())
            Assert.Contains("Inserire un codice articolo valido", NTSMessaggi.Mostrati)
            Risposte(DialogResult.No)
        End Using
        ' The unsaved new record left the table with just UVA1's row.
        Assert.Equal(1, Righe().Rows.Count)
    End Sub

    <Fact>
    Public Sub Nuovo_Salva_RigaPerLaNuovaUva()
        Using f = Apri(Of FRM15PAMC)()
            f.tlbNuovo.PerformClick()
            ' A new record unlocks the code box that is locked on existing rows.
            Assert.True(f.edPmc_codart.Enabled)
            ' Typed key by key in lower case, yet the label finds UVA2's description.
            Digita(f, f.edPmc_codart, "uva2")
            Assert.Equal("Uva Cabernet", f.lbXx_codart.Text)
            Scrivi(f, f.edPmc_graspiperc, "4")
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
            ' Once saved, the record behaves as existing and the code box locks again.
            Assert.False(f.edPmc_codart.Enabled)
        End Using
        Dim r = Righe()
        Assert.Equal(2, r.Rows.Count)
        ' UVA2 sorts after UVA1, so it is the second row.
        Assert.Equal("UVA2", r.Rows(1)("pmc_codart"))
        Assert.Equal(4D, CDec(r.Rows(1)("pmc_graspiperc")))
    End Sub

    <Fact>
    Public Sub Cancella_ToglieLaRiga()
        Using f = Apri(Of FRM15PAMC)()
            f.tlbCancella.PerformClick()
        End Using
        ' The fixture's only row is gone from the table.
        Assert.Equal(0, Righe().Rows.Count)
    End Sub

    <Fact>
    Public Sub Ripristina_RiportaIlValoreSalvato()
        Using f = Apri(Of FRM15PAMC)()
            Scrivi(f, f.edPmc_graspiperc, "9")
            f.tlbRipristina.PerformClick()
            ' Restore reloads the saved 5, dropping the typed 9.
            Assert.Equal(5D, NTSCDec(f.edPmc_graspiperc.Text))
            ' After restoring, the record no longer counts as changed.
            Assert.False(f.oClePAMC.RecordIsChanged)
        End Using
        Assert.Equal(5D, CDec(Righe().Rows(0)("pmc_graspiperc")))
    End Sub

    <Fact>
    Public Sub Naviga_SalvaPrimaDiPassareAllaRigaSeguente()
        ' A second grape row, with only its code, gives the toolbar somewhere to move.
        Sql("INSERT INTO tabhhpamc (codditt, pmc_codart) VALUES (@d, 'UVA2')", "@d", Ditta)
        Using f = Apri(Of FRM15PAMC)()
            Scrivi(f, f.edPmc_graspiperc, "6")
            ' Answering Yes makes moving to the next row save the change first.
            Risposte(DialogResult.Yes)
            f.tlbSuccessivo.PerformClick()
            Assert.Equal("UVA2", f.edPmc_codart.Text)
            f.tlbPrimo.PerformClick()
            ' Back on the first row, the 6 shows it was saved.
            Assert.Equal(6D, NTSCDec(f.edPmc_graspiperc.Text))
            f.tlbUltimo.PerformClick()
            f.tlbPrecedente.PerformClick()
            ' With only two rows, previous from the last lands on UVA1.
            Assert.Equal("UVA1", f.edPmc_codart.Text)
        End Using
        Assert.Equal(6D, CDec(Righe().Rows(0)("pmc_graspiperc")))
    End Sub

    <Fact>
    Public Sub StampaVideo_ReportDeiParametri_ImpostaStampante()
        Using f = Apri(Of FRM15PAMC)()
            f.tlbStampavideo.PerformClick()
            ' The report file last written is read back as text.
            Dim testo As String = IO.File.ReadAllText(oMenu.ReportScritti.Last)
            Assert.Contains("Report: BSVIPAMC.RPT", testo)
            Assert.Contains("Righe: 1", testo)
            f.tlbImpostaStampante.PerformClick()
            Assert.Contains("ReportImposta", NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub Esci_ConModifiche_ChiedeDiSalvareEChiude()
        ' Not in a Using block because Exit disposes the form itself.
        Dim f = Apri(Of FRM15PAMC)()
        ' Italian decimal comma: "2,5" is 2.5.
        Scrivi(f, f.edPmc_feccia1perc, "2,5")
        Risposte(DialogResult.Yes)
        f.tlbEsci.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Equal(2.5D, CDec(Righe().Rows(0)("pmc_feccia1perc")))
    End Sub

    <Fact>
    Public Sub BoxLasciatoInvariato_NavigaStampaEsciSenzaDomanda_NuovoSenzaCodiceGiaUsato()
        Sql("INSERT INTO tabhhpamc (codditt, pmc_codart) VALUES (@d, 'UVA2')", "@d", Ditta)
        Dim f = Apri(Of FRM15PAMC)()
        ' The box is entered but nothing is typed, so the record stays unchanged.
        f.ActiveControl = f.edPmc_graspiperc
        f.tlbSuccessivo.PerformClick()
        f.tlbUltimo.PerformClick()
        f.tlbStampavideo.PerformClick()
        ' No question is expected, and the form still closes.
        f.tlbEsci.PerformClick()
        Assert.True(f.IsDisposed)
        Using g = Apri(Of FRM15PAMC)()
            g.tlbNuovo.PerformClick()
            ' Leaving the empty code box of a new record shows no message.
            g.edPmc_codart.NTSValida()
            Assert.Empty(NTSMessaggi.Mostrati)
            Risposte(DialogResult.No)
        End Using
    End Sub
End Class
