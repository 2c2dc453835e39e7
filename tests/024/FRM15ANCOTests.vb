Imports Xunit

<Collection("db")>
Public Class FRM15ANCOTests
    Private Const Ditta As String = "T024"

    ''' <summary>
    ''' Runs before each test. Only tabhhsoci and tabhhviso are emptied; anagra, artico and the
    ''' lookup tables use REPLACE, which resets their rows to these values. The accounts are 24001
    ''' (type F), 24002 (type S) and 24003 (type C). Articles X and Y have ar_hhresa 120 and 100.
    ''' Member 24001 gets a record with a note and two vineyards: progressive 1 on Y and progressive
    ''' 2 on X.
    ''' </summary>
    Public Sub New()
        UsaDitta(Ditta)
        Sql("DELETE FROM tabhhsoci WHERE codditt = @d", "@d", Ditta)
        Sql("DELETE FROM tabhhviso WHERE codditt = @d", "@d", Ditta)
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1, an_tipo, an_indir, an_cap, an_citta, an_prov) VALUES (@d, 24001, 'Rossi Mario', 'F', 'Via Roma 1', '37100', 'Verona', 'VR'), (@d, 24002, 'Verdi Agente', 'S', '', '', '', ''), (@d, 24003, 'Neri Carlo', 'C', 'Via Po 2', '10100', 'Torino', 'TO')", "@d", Ditta)
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr, ar_hhresa) VALUES (@d, 'X', 'Uva Corvina', 120), (@d, 'Y', 'Uva Rondinella', 100)", "@d", Ditta)
        Sql("REPLACE INTO tabciva (tb_codciva, tb_desciva) VALUES (22, 'Iva 22%')")
        Sql("REPLACE INTO comuni (co_codistat, co_denom) VALUES ('023091', 'Verona')")
        Sql("INSERT INTO tabhhsoci (codditt, an_conto, an_note1) VALUES (@d, 24001, 'Nota')", "@d", Ditta)
        ' The seeded quantities fit ar_hhresa × DOC surface / 10000. Y gives 100 × 2000 / 10000 =
        ' 20, and X gives 120 × 5000 / 10000 = 60. The expected values in the later tests fit the
        ' same rule.
        Sql("INSERT INTO tabhhviso (codditt, vs_conto, vs_progr, vs_codiceuva, vs_suptotale, vs_supvitata, vs_supdoc, vs_qlidoc, vs_produttivo) VALUES (@d, 24001, 1, 'Y', 4000, 3000, 2000, 20, 'S'), (@d, 24001, 2, 'X', 6000, 5000, 5000, 60, 'S')", "@d", Ditta)
        Risposte()
    End Sub

    ''' <summary>The form with the account typed in the code box and left, as the user opens a member.</summary>
    Private Function Apri24001(Optional ByVal strConto As String = "24001") As FRM15ANCO
        ' Typing the code and validating it is what loads the member, so callers get the form with
        ' that record already open.
        Dim f = Apri(Of FRM15ANCO)()
        Scrivi(f.edAn_conto, strConto)
        Return f
    End Function

    ''' <summary>
    ''' The validation result is not checked here; refusals are asserted through the recorded
    ''' messages instead.
    ''' </summary>
    Private Sub Scrivi(ByVal t As NTSTextBox, ByVal strTesto As String)
        t.Text = strTesto
        t.NTSValida()
    End Sub

    ''' <summary>
    ''' Returns the per-grape summary row for a grape code. Single throws if the code is missing or
    ''' repeated, so each call also checks that the grape has exactly one summary row. The code is
    ''' concatenated into the filter expression, so it must not contain a quote.
    ''' </summary>
    Private Function Uva(ByVal f As FRM15ANCO, ByVal strUva As String) As DataRow
        Return f.dsAnco.Tables("TABUVA").Select("tb_coduva = '" & strUva & "'").Single
    End Function

    ''' <summary>
    ''' Reads a vineyard of member 24001 from the database rather than the form, so it shows only
    ''' saved values.
    ''' </summary>
    Private Function Vigneto(ByVal nProgr As Integer) As DataRow
        Return Sql("SELECT * FROM tabhhviso WHERE codditt = @d AND vs_conto = 24001 AND vs_progr = @p", "@d", Ditta, "@p", nProgr).Rows(0)
    End Function

    ''' <summary>Runs azione on the form of type T once it is shown (modally), while the caller waits in ShowDialog.</summary>
    Private Sub AllApertura(Of T As Form)(ByVal azione As Action(Of T))
        ' This is a Windows Forms timer. Its Tick runs on the UI thread and keeps firing inside
        ' the modal loop that ShowDialog runs, so polling every 50 ms finds the dialog once it is
        ' visible.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim f As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing Then Return
                                ' The timer is stopped and disposed before the action runs, so the
                                ' action, which may close the dialog, runs just once even if it
                                ' outlasts a tick.
                                tm.Stop()
                                tm.Dispose()
                                azione(f)
                            End Sub
        ' Must be started before the call that opens the dialog, because that call blocks until
        ' the dialog closes.
        tm.Start()
    End Sub

    <Fact>
    Public Sub Apri_ContoDelSocio_MostraAnagraficaVignetiERiepilogoUve()
        Using f = Apri24001()
            Assert.Equal("Rossi Mario", f.edXx_descr1.Text)
            Assert.Equal("Nota", f.edAn_note1.Text)
            ' While a member is open, the code box stays disabled until the record is saved or
            ' discarded.
            Assert.False(f.edAn_conto.Enabled)
            Assert.Equal(2, f.grvVigneti.RowCount)
            Assert.Equal("Uva Corvina", Uva(f, "X")("xx_descrizione"))
            ' The summary totals vineyard surfaces per grape, and X has one vineyard of 6000.
            Assert.Equal(6000D, CDec(Uva(f, "X")("tb_suptotale")))
        End Using
    End Sub

    <Fact>
    Public Sub Apri_ContoSenzaScheda_LaCreaInTabhhsoci()
        ' Account 24003 has no member record, so opening it creates one with an_codselez CONF that
        ' is found in the database afterwards. Its vineyard grid starts empty.
        Using f = Apri24001("24003")
            Assert.Equal("Neri Carlo", f.edXx_descr1.Text)
            Assert.Equal(0, f.grvVigneti.RowCount)
        End Using
        Assert.Equal("CONF", Sql("SELECT an_codselez FROM tabhhsoci WHERE codditt = @d AND an_conto = 24003", "@d", Ditta).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub CodiceIva_InesistenteRifiutato_EsistenteDescritto()
        Using f = Apri24001()
            f.tsSoci.SelectedTabPageIndex = 1
            ' An unknown VAT code is reported and the bound column keeps 0. A valid code fills the
            ' description label.
            Scrivi(f.edAn_codiva, "999")
            Assert.Contains("Codice IVA inesistente", NTSMessaggi.Mostrati)
            Assert.Equal(0, CInt(f.dsAnco.Tables("TABHHSOCI").Rows(0)("an_codiva")))
            Scrivi(f.edAn_codiva, "22")
            Assert.Equal("Iva 22%", f.lbXx_codiva.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CodiceFiscaleEPartitaIva_MaiuscoliEControllati()
        Using f = Apri24001()
            ' The fiscal code is uppercased into the record even though it is refused. Validating
            ' again without a change raises no second message, so exactly one message is recorded.
            Scrivi(f.edAn_codfistitolare1, "rssmra80a01l781x")
            f.edAn_codfistitolare1.NTSValida()
            Assert.Equal("RSSMRA80A01L781X", f.dsAnco.Tables("TABHHSOCI").Rows(0)("an_codfistitolare1"))
            Assert.Equal("Codice fiscale non corretto", NTSMessaggi.Mostrati.Single)
            ' Clears the recorded messages, so the next checks see only what the following entries
            ' cause.
            Risposte()
            ' This second fiscal code and the first VAT number are accepted silently, and the last
            ' VAT number is refused.
            Scrivi(f.edAn_codfistitolare2, "rssmra80a01l781k")
            Scrivi(f.edAn_parivatitolare1, "01234567897")
            Assert.Empty(NTSMessaggi.Mostrati)
            Scrivi(f.edAn_parivatitolare2, "01234567890")
            Assert.Contains("Partiva IVA non corretta", NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub Rappresentante_ClienteDescritto_ContoSRifiutato()
        Using f = Apri24001()
            ' The customer account is accepted and its name shown. The type S account is refused,
            ' and the stored representative stays 24003.
            Scrivi(f.edAn_rappresentante, "24003")
            Assert.StartsWith("Neri Carlo", f.edXx_rappresentante.Text)
            Scrivi(f.edAn_rappresentante, "24002")
            Assert.Contains("Il rappresentante deve far parte dei Clienti o dei Fornitori.", NTSMessaggi.Mostrati)
            Assert.Equal(24003, CInt(f.dsAnco.Tables("TABHHSOCI").Rows(0)("an_rappresentante")))
        End Using
    End Sub

    <Fact>
    Public Sub Vigneto_CodiceUva_DescrizioneKgDocERiepilogo()
        Using f = Apri24001()
            ' The focused vineyard (progressive 1, DOC surface 2000) gets grape x, which becomes X
            ' with its description. Its quantity becomes 120 × 2000 / 10000 = 24. The summary
            ' moves that vineyard's 4000 of total surface to X, giving 10000, and Y drops to 0.
            f.tsSoci.SelectedTabPageIndex = 2
            f.grvVigneti.SetFocusedRowCellValue(f.vs_codiceuva, "x")
            Assert.Equal("X", f.grvVigneti.GetFocusedRowCellValue(f.vs_codiceuva))
            Assert.Equal("Uva Corvina", f.grvVigneti.GetFocusedRowCellValue("xx_desuva"))
            Assert.Equal(24D, CDec(f.grvVigneti.GetFocusedRowCellValue(f.vs_qlidoc)))
            Assert.Equal(10000D, CDec(Uva(f, "X")("tb_suptotale")))
            Assert.Equal(0D, CDec(Uva(f, "Y")("tb_suptotale")))
        End Using
    End Sub

    <Fact>
    Public Sub VignetoNuovo_ProgressivoComuneELimitiDiSuperficie()
        Using f = Apri24001()
            f.tsSoci.SelectedTabPageIndex = 2
            ' A new vineyard gets the member's account and progressive 3, the next after the two
            ' existing ones. Setting vs_istat fills the municipality name from comuni.
            f.grvVigneti.AddNewRow()
            f.grvVigneti.SetFocusedRowCellValue("vs_istat", "023091")
            Assert.Equal("Verona", f.grvVigneti.GetFocusedRowCellValue("vs_comune"))
            Assert.Equal(3, CInt(f.grvVigneti.GetFocusedRowCellValue("vs_progr")))
            Assert.Equal(24001, CInt(f.grvVigneti.GetFocusedRowCellValue("vs_conto")))
            ' Surfaces must nest: vitata no larger than totale, and DOC no larger than vitata. A
            ' vitata of 2000 over a totale of 1000 is reported, and 800 is then accepted. A DOC of
            ' 900 over 800 is reported and reset to 0, while vitata keeps 800.
            f.grvVigneti.SetFocusedRowCellValue("vs_suptotale", 1000)
            f.grvVigneti.SetFocusedRowCellValue("vs_supvitata", 2000)
            Assert.Contains("La superficie vitata non può essere maggiore della superficie totale.", NTSMessaggi.Mostrati)
            f.grvVigneti.SetFocusedRowCellValue("vs_supvitata", 800)
            f.grvVigneti.SetFocusedRowCellValue(f.vs_supdoc, 900)
            Assert.Contains("La superficie DOC non può essere maggiore della superficie vitata.", NTSMessaggi.Mostrati)
            Assert.Equal(800D, CDec(f.grvVigneti.GetFocusedRowCellValue("vs_supvitata")))
            Assert.Equal(0D, CDec(f.grvVigneti.GetFocusedRowCellValue(f.vs_supdoc)))
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub ClickSullUva_FiltraIVignetiDiQuellUva()
        Using f = Apri24001()
            ' The grid row handle is taken as the index of X in the summary table, which matches
            ' while the grid is unsorted. OnClick is protected on Control, so it is invoked
            ' through reflection to fire the grid's click handling, which filters the vineyards to
            ' that grape.
            f.grvTerreni.FocusedRowHandle = f.dsAnco.Tables("TABUVA").Rows.IndexOf(Uva(f, "X"))
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.grTerreni.Table, {EventArgs.Empty})
            Assert.Equal(1, f.grvVigneti.RowCount)
            Assert.Equal("X", f.grvVigneti.GetFocusedRowCellValue(f.vs_codiceuva))
        End Using
    End Sub

    <Fact>
    Public Sub Aggiorna_ScriveSchedaEVigneti_ETornaAlCodice()
        Using f = Apri24001()
            ' One confirmation saves both the member record and the changed vineyard. The form
            ' then returns to code entry, with the box enabled and reset to 0.
            f.tsSoci.SelectedTabPageIndex = 1
            Scrivi(f.edAn_note1, "Vigna nuova")
            f.grvVigneti.FocusedRowHandle = 1
            ' Row 1 is progressive 2 (grape X). Its DOC surface of 4000 gives 120 × 4000 / 10000 =
            ' 48, while progressive 1 keeps 2000.
            f.grvVigneti.SetFocusedRowCellValue(f.vs_supdoc, 4000)
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
            Assert.Equal("Salvo il conferente?", NTSMessaggi.Mostrati.Single)
            Assert.True(f.edAn_conto.Enabled)
            Assert.Equal("0", f.edAn_conto.Text)
        End Using
        Assert.Equal("Vigna nuova", Sql("SELECT an_note1 FROM tabhhsoci WHERE codditt = @d AND an_conto = 24001", "@d", Ditta).Rows(0)(0))
        Assert.Equal(4000D, CDec(Vigneto(2)("vs_supdoc")))
        Assert.Equal(48D, CDec(Vigneto(2)("vs_qlidoc")))
        Assert.Equal(2000D, CDec(Vigneto(1)("vs_supdoc")))
    End Sub

    <Fact>
    Public Sub Ripristina_ScartaLeModifiche()
        Using f = Apri24001()
            f.tsSoci.SelectedTabPageIndex = 1
            ' Ripristina discards the pending note and goes back to code entry. Reopening 24001
            ' shows the stored note, and the database keeps it.
            Scrivi(f.edAn_note1, "Da scartare")
            Assert.True(f.oCleAnco.RecordIsChanged)
            Risposte(DialogResult.Yes)
            f.tlbRipristina.PerformClick()
            Assert.True(f.edAn_conto.Enabled)
            Scrivi(f.edAn_conto, "24001")
            Assert.Equal("Nota", f.edAn_note1.Text)
        End Using
        Assert.Equal("Nota", Sql("SELECT an_note1 FROM tabhhsoci WHERE codditt = @d AND an_conto = 24001", "@d", Ditta).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Cancella_SalvataggioFallito_IlConferenteResta()
        ' The trigger is dropped first in case an earlier run left it behind. It is database-wide
        ' and refuses deletes of this company's member rows with a SIGNAL error, so the form's
        ' delete fails when it is written.
        Sql("DROP TRIGGER IF EXISTS t024_cancella")
        Sql("CREATE TRIGGER t024_cancella BEFORE DELETE ON tabhhsoci FOR EACH ROW IF OLD.codditt = 'T024' THEN SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Conferente in uso'; END IF")
        Try
            Using f = Apri24001()
                Risposte(DialogResult.Yes)
                ' The toolbar handler is called directly, with no sender or event arguments.
                f.tlbCancella_ItemClick(Nothing, Nothing)
                ' The database error text reaches the user. The dataset row is returned to
                ' Unchanged rather than left marked deleted, and the form still shows the record.
                Assert.Contains(NTSMessaggi.Mostrati, Function(m) m.Contains("Conferente in uso"))
                Assert.Equal(DataRowState.Unchanged, f.dsAnco.Tables("TABHHSOCI").Rows.Cast(Of DataRow).Single.RowState)
                Assert.Equal("Nota", f.edAn_note1.Text)
            End Using
        Finally
            ' Removed in Finally because, while it exists, the constructor's DELETE on tabhhsoci
            ' for this company would fail in every later test.
            Sql("DROP TRIGGER IF EXISTS t024_cancella")
        End Try
        Assert.Equal(1, Sql("SELECT * FROM tabhhsoci WHERE codditt = @d", "@d", Ditta).Rows.Count)
    End Sub

    <Fact>
    Public Sub RigaVigneto_CancellaERipristina_SoloDallaGriglia()
        Using f = Apri24001()
            f.tsSoci.SelectedTabPageIndex = 2
            ' Record delete does nothing but warn unless the grid has focus.
            f.tlbRecordCancella.PerformClick()
            Assert.Contains("Posizionarsi prima nella griglia e selezionare la riga da cancellare", NTSMessaggi.Mostrati)
            ' DoEvents lets the focus change be processed before the edits.
            f.grvVigneti.Focus()
            Application.DoEvents()
            ' The focused row is progressive 1 (grape Y). Changing its DOC surface updates the
            ' summary at once, and Ripristina puts back 2000 in both places. Deleting the row
            ' drops Y's DOC total to 0. The two Yes answers cover the save's confirmations, which
            ' leaves one vineyard in the database.
            f.grvVigneti.SetFocusedRowCellValue(f.vs_supdoc, 1000)
            Assert.Equal(1000D, CDec(Uva(f, "Y")("tb_supdoc")))
            Risposte(DialogResult.Yes)
            f.tlbRecordRipristina.PerformClick()
            Assert.Equal(2000D, CDec(f.grvVigneti.GetFocusedRowCellValue(f.vs_supdoc)))
            Assert.Equal(2000D, CDec(Uva(f, "Y")("tb_supdoc")))
            Risposte(DialogResult.Yes)
            f.tlbRecordCancella.PerformClick()
            Assert.Equal(1, f.grvVigneti.RowCount)
            Assert.Equal(0D, CDec(Uva(f, "Y")("tb_supdoc")))
            Risposte(DialogResult.Yes, DialogResult.Yes)
            f.tlbSalva.PerformClick()
        End Using
        Assert.Equal(1, Sql("SELECT * FROM tabhhviso WHERE codditt = @d", "@d", Ditta).Rows.Count)
    End Sub

    <Fact>
    Public Sub RicalcoloRese_AggiornaIKgDaArtico()
        ' Raising Y's yield to 150 turns progressive 1 into 150 × 2000 / 10000 = 30, while X stays
        ' at 120 × 5000 / 10000 = 60. A vineyard of another company sits in the table during the
        ' recalculation and is deleted before the checks.
        Sql("UPDATE artico SET ar_hhresa = 150 WHERE codditt = @d AND ar_codart = 'Y'", "@d", Ditta)
        Sql("REPLACE INTO tabhhviso (codditt, vs_conto, vs_progr, vs_codiceuva, vs_supdoc) VALUES ('T024B', 24001, 1, 'Y', 9000)")
        Using f = Apri(Of FRM15ANCO)()
            Risposte(DialogResult.Yes)
            f.tlbRicalcoloRese.PerformClick()
            Assert.Contains("Ricalcolo terminato.", NTSMessaggi.Mostrati)
        End Using
        Sql("DELETE FROM tabhhviso WHERE codditt = 'T024B'")
        Assert.Equal(30D, CDec(Vigneto(1)("vs_qlidoc")))
        Assert.Equal(60D, CDec(Vigneto(2)("vs_qlidoc")))
    End Sub

    <Fact>
    Public Sub StampaVideo_RiepilogoConferentiDellUvaScelta()
        ' Member 24003, made a supplier and given a Y vineyard, is a second candidate that the
        ' grape filter must leave out.
        Sql("INSERT INTO tabhhsoci (codditt, an_conto) VALUES (@d, 24003)", "@d", Ditta)
        Sql("INSERT INTO tabhhviso (codditt, vs_conto, vs_progr, vs_codiceuva) VALUES (@d, 24003, 1, 'Y')", "@d", Ditta)
        Sql("UPDATE anagra SET an_tipo = 'F' WHERE codditt = @d AND an_conto = 24003", "@d", Ditta)
        Using f = Apri(Of FRM15ANCO)()
            ' Registered before the click because the print-choice dialog is modal. The action
            ' picks print type 6, types grape x and confirms.
            AllApertura(Of FRM15ANST)(Sub(d)
                                          Controllo(Of NTSComboBox)(d, "cbTipoStampa").SelectedValue = "6"
                                          Scrivi(d.edCodUva, "x")
                                          d.cmdOk.PerformClick()
                                      End Sub)
            f.tlbStampaVideo.PerformClick()
        End Using
        Sql("UPDATE anagra SET an_tipo = 'C' WHERE codditt = @d AND an_conto = 24003", "@d", Ditta)
        Dim testo As String = IO.File.ReadAllText(oMenu.ReportScritti.Last)
        ' The grape is uppercased into the selection formula, and only 24001's X vineyard matches
        ' it.
        Assert.Contains("Report: BSVIUVSC.RPT", testo)
        Assert.Contains("{TABHHVISO.vs_codiceuva} = 'X'", testo)
        Assert.Contains("Righe: 1", testo)
        Assert.Contains("Rossi Mario", testo)
    End Sub

    <Fact>
    Public Sub SceltaStampa_ConferenteInesistente_AnnullaNonStampa()
        ' The count is taken before opening, so the last check proves that cancelling wrote no
        ' report.
        Dim n As Integer = oMenu.ReportScritti.Count
        Using f = Apri(Of FRM15ANCO)()
            AllApertura(Of FRM15ANST)(Sub(d)
                                          ' An unknown member code is reported as soon as it is
                                          ' validated, and cancel then closes the dialog without
                                          ' printing.
                                          Scrivi(d.edDaConferente, "99999")
                                          d.cmdAnnulla.PerformClick()
                                      End Sub)
            f.tlbStampa.PerformClick()
        End Using
        Assert.Contains("Codice conferente inesistente", NTSMessaggi.Mostrati)
        Assert.Equal(n, oMenu.ReportScritti.Count)
    End Sub

    <Fact>
    Public Sub Esci_ConModifiche_ChiedeESalva()
        ' No Using here, because Esci itself must dispose the form. Yes answers the save prompt,
        ' so the note reaches the database.
        Dim f = Apri24001()
        f.tsSoci.SelectedTabPageIndex = 1
        Scrivi(f.edAn_note1, "Uscita")
        Risposte(DialogResult.Yes)
        f.tlbEsci.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Equal("Uscita", Sql("SELECT an_note1 FROM tabhhsoci WHERE codditt = @d AND an_conto = 24001", "@d", Ditta).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Autocompletamento_SulContoSoloIFornitori()
        Using f = Apri(Of FRM15ANCO)()
            ' Autocompletion refers to the focused box, so the account code box gets focus first.
            ' For that box only supplier accounts (type F) are offered, not the customer or the
            ' type S account.
            f.edAn_conto.Focus()
            Dim ds As DataSet = Nothing
            Assert.True(f.NTSGetDataAutocompletamento("ANAGRA", "", False, ds))
            Dim nomi = ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) NTSCStr(r("descrizione"))).ToList
            Assert.Contains("Rossi Mario", nomi)
            Assert.DoesNotContain("Neri Carlo", nomi)
            Assert.DoesNotContain("Verdi Agente", nomi)
        End Using
    End Sub
End Class
