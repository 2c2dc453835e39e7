Imports Xunit

<Collection("db")>
Public Class FRM15DICATests
    Implements IDisposable
    Private Const Ditta As String = "T014"

    Public Sub New()
        UsaDitta(Ditta)
        ' Every company-scoped table is emptied, including ttoltomo, which the selection by number
        ' fills.
        For Each t In {"testord", "movord", "tabhhdc", "anagra", "tabvett", "tabhhdibe", "tabnuma", "ttoltomo"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        ' These settings are not scoped by company, so the keys the tests add (the carrier file
        ' keys and AnnoDistinta) are removed by prog and key.
        Sql("DELETE FROM hostsettings WHERE prog = 'BS15DICA' AND (chiave LIKE 'FileSpedizioniere%' OR chiave = 'AnnoDistinta')")
        Sql("INSERT INTO anagra (codditt, an_conto, an_descr1) VALUES (@d, 1001, 'Enoteca Rossi'), (@d, 1002, 'Bar Bianchi')", "@d", Ditta)
        Sql("INSERT INTO tabvett (codditt, tb_codvett, tb_desvett) VALUES (@d, 3, 'Trasporti Veloci')", "@d", Ditta)
        ' The last manifest number is 7, so a new manifest takes 8, and a definitive save moves
        ' this counter to 8.
        Sql("INSERT INTO tabhhdibe (codditt, tb_coddibe, tb_progcar) VALUES (@d, 1, 7)", "@d", Ditta)
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr, ar_pesolor) VALUES (@d, 'SOAVE75', 'Soave 0,75', 1.3)", "@d", Ditta)
        ' Orders 1-3 are open; 4 is evaded; 5 is on manifest 12/2024 already.
        Sql("INSERT INTO testord (codditt, td_tipork, td_anno, td_serie, td_numord, td_conto, td_datord, td_acuradi, td_totcoll, td_peso, td_pesonetto, td_flevas, td_hhprogdis, td_hhannodis, td_hhseqdis) VALUES " &
            "(@d, 'R', 2024, ' ', 1, 1001, '2024-03-01', 'M', 10, 130, 120, 'N', 0, 0, 0), (@d, 'R', 2024, ' ', 2, 1002, '2024-03-02', 'D', 5, 65, 60, 'N', 0, 0, 0), " &
            "(@d, 'R', 2024, ' ', 3, 1001, '2024-03-03', 'V', 2, 26, 24, 'N', 0, 0, 0), (@d, 'R', 2024, ' ', 4, 1001, '2024-03-04', 'M', 1, 13, 12, 'S', 0, 0, 0), " &
            "(@d, 'R', 2024, ' ', 5, 1002, '2024-03-05', 'M', 3, 39, 36, 'N', 12, 2024, 1)", "@d", Ditta)
        ' Each order has one SOAVE75 row; mo_quaeva is not set here, and the evaded-order tests
        ' set it to 2 on order 5.
        Sql("INSERT INTO movord (codditt, mo_tipork, mo_anno, mo_serie, mo_numord, mo_riga, mo_codart, mo_quant, mo_colli, mo_descr) VALUES " &
            "(@d, 'R', 2024, ' ', 1, 1, 'SOAVE75', 60, 10, 'Soave'), (@d, 'R', 2024, ' ', 2, 1, 'SOAVE75', 30, 5, 'Soave'), (@d, 'R', 2024, ' ', 3, 1, 'SOAVE75', 12, 2, 'Soave'), " &
            "(@d, 'R', 2024, ' ', 4, 1, 'SOAVE75', 6, 1, 'Soave'), (@d, 'R', 2024, ' ', 5, 1, 'SOAVE75', 18, 3, 'Soave')", "@d", Ditta)
        ' Header of manifest 12/2024, with shipping date 11 March, carrier 3 and a comment; Apri12
        ' reads it back.
        Sql("INSERT INTO tabhhdc (codditt, tb_annodist, tb_coddist, tb_datadist, tb_datasped, tb_codvett, tb_commento) VALUES (@d, 2024, 12, '2024-03-10', '2024-03-11', 3, 'Giro nord')", "@d", Ditta)
        Risposte()
    End Sub

    ''' <summary>Runs azione on the form of type T once it is shown (modally), while the caller waits in ShowDialog.</summary>
    Private Sub AllApertura(Of T As Form)(ByVal azione As Action(Of T))
        ' A Windows Forms timer ticks from the message loop, which ShowDialog keeps running, so
        ' the action can reach the modal form while the caller is blocked. The timer must
        ' therefore be armed before the click that opens the form.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                ' Only a visible form of type T counts, so the timer keeps polling
                                ' every 50 ms until the dialog is shown.
                                Dim f As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing Then Return
                                ' The timer is stopped and disposed before the action runs, so the
                                ' action runs only once, even when it opens a further modal form
                                ' or takes longer than a tick.
                                tm.Stop()
                                tm.Dispose()
                                Try
                                    azione(f)
                                Catch ex As Exception
                                    ' Only the first failure is kept; closing the form lets
                                    ' ShowDialog return so the test does not hang.
                                    errore = If(errore, ex)
                                    f.Close()
                                End Try
                            End Sub
        tm.Start()
    End Sub
    ''' <summary>A failure inside a modal form, thrown when the test ends.</summary>
    Private errore As Exception

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Rethrowing here makes the test fail once it has ended.
        If errore IsNot Nothing Then Throw errore
    End Sub

    ''' <summary>F2 and Procedi in the new-manifest dialog, definitive when asked.</summary>
    Private Sub Nuova(ByVal f As FRM15DICA, Optional ByVal bDefinitiva As Boolean = False)
        ' The handler is armed before the click, since the click blocks until the dialog closes.
        AllApertura(Of FRM15DICN)(Sub(d)
                                      Controllo(Of NTSRadioButton)(d, "rbDefinitiva").Checked = bDefinitiva
                                      d.cmdOK.PerformClick()
                                  End Sub)
        f.tlbNuovo.PerformClick()
    End Sub

    Private Function Righe(ByVal f As FRM15DICA) As DataRow()
        ' The rows of the TESTORD table, in the order the form holds them.
        Return f.dsDica.Tables("TESTORD").Rows.Cast(Of DataRow).ToArray
    End Function

    Private Function Ordine(ByVal nNum As Integer) As DataRow
        ' Rows(0) throws when no order has that number.
        Return Sql("SELECT * FROM testord WHERE codditt = @d AND td_numord = @n", "@d", Ditta, "@n", nNum).Rows(0)
    End Function

    Private Function Apri12(ByVal f As FRM15DICA) As FRM15DICA
        ' Opens manifest 12/2024, seeded above.
        f.edNumDist.Text = "12"
        f.edAnnoDis.Text = "2024"
        f.tlbApri.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub Nuovo_ProcediCaricaGliOrdiniApertiNumeratiInSequenza()
        Using f = Apri(Of FRM15DICA)()
            Nuova(f)
            Dim r = Righe(f)
            ' Orders 4 (evaded) and 5 (already on manifest 12) are left out. Orders 1, 2 and 3
            ' arrive as 2, 1, 3, not in number order, and are numbered 1 to 3 in that order.
            Assert.Equal({2, 1, 3}, r.Select(Function(x) NTSCInt(x("td_numord"))).ToArray)
            Assert.Equal({1, 2, 3}, r.Select(Function(x) NTSCInt(x("xx_sequenza"))).ToArray)
            Assert.All(r, Sub(x) Assert.Equal("N", x("xx_flsel")))
            Assert.Equal("Bar Bianchi", r(0)("xx_conto"))
            ' Number 8 follows the counter's 7; PROVA appears because the dialog was left
            ' non-definitive; 17 packages = 10 + 5 + 2.
            Assert.Equal("8", f.edNumDist.Text)
            Assert.Equal("PROVA", f.xxTipoStampa.Text)
            Assert.Equal("17", f.edTotColli.Text)
            ' The default cursor is back once loading has finished.
            Assert.Equal(Cursors.Default, f.Cursor)
        End Using
    End Sub

    <Fact>
    Public Sub SelezionePerNumero_SoloGliOrdiniIndicatiNellOrdineDiImmissione()
        Using f = Apri(Of FRM15DICA)()
            ' Both handlers are armed before the click: the new-manifest dialog opens first, and
            ' its Seleziona opens the selection by number, where orders 3 and then 1 are entered
            ' for 2024 and saved.
            AllApertura(Of FRMORSENU)(Sub(s)
                                          For Each n In {3, 1}
                                              s.tlbNuovo.PerformClick()
                                              ' After each tlbNuovo, the new row is the last row
                                              ' of TTOLTOMO.
                                              Dim r As DataRow = s.dsSenu.Tables("TTOLTOMO").Rows(s.dsSenu.Tables("TTOLTOMO").Rows.Count - 1)
                                              r("tt_moanno") = 2024
                                              r("tt_monumord") = n
                                          Next
                                          s.tlbSalva.PerformClick()
                                      End Sub)
            AllApertura(Of FRM15DICN)(Sub(d) d.cmdSeleziona.PerformClick())
            f.tlbNuovo.PerformClick()
            ' The orders arrive in the order they were entered, 3 before 1.
            Assert.Equal({3, 1}, Righe(f).Select(Function(x) NTSCInt(x("td_numord"))).ToArray)
            Assert.Equal("Enoteca Rossi", Righe(f)(0)("xx_conto"))
        End Using
    End Sub

    <Fact>
    Public Sub RigaDellElenco_NomeClienteNonTrovatoGiaInDistintaEDatiContabili()
        Using f = Apri(Of FRM15DICA)()
            ' Order 2 is found and named; 99 is not found and its field is reset to 0; 5 is
            ' rejected as already on manifest 12. Order 3, with accounting data switched on, opens
            ' the customer form, which the nested handler closes.
            AllApertura(Of FRM15DICN)(Sub(d)
                                          d.edNum01.Text = "2"
                                          d.edSerie01.NTSValida()
                                          d.edNum02.Text = "99"
                                          d.edSerie02.NTSValida()
                                          d.edNum03.Text = "5"
                                          d.edSerie03.NTSValida()
                                          Assert.Equal("Bar Bianchi", d.lbRagsoc01.Text)
                                          ' Armed before the checkbox and order 3's validation,
                                          ' which open the customer form modally.
                                          AllApertura(Of FRMCGDCST)(Sub(c)
                                                                        Assert.StartsWith("1001 Enoteca Rossi", c.lbCliente.Text)
                                                                        c.Close()
                                                                    End Sub)
                                          Controllo(Of NTSCheckBox)(d, "ckDatiContabili").Checked = True
                                          d.edNum04.Text = "3"
                                          d.edSerie04.NTSValida()
                                          Assert.Equal("0", d.edNum02.Text)
                                          Assert.Equal("Bar Bianchi", d.lbRagsoc03.Text)
                                          ' Cancelling the dialog leaves no manifest open.
                                          d.cmdAnnulla.PerformClick()
                                      End Sub)
            f.tlbNuovo.PerformClick()
            Assert.Contains("Impegno cliente non trovato.", NTSMessaggi.Mostrati)
            Assert.Contains("Impegno cliente già presente sulla distinta numero 12.", NTSMessaggi.Mostrati)
            Assert.False(f.pnDistinta.Visible)
            Assert.Empty(Application.OpenForms.OfType(Of FRMCGDCST))
        End Using
    End Sub

    <Fact>
    Public Sub Apri_TestataEOrdiniDellaDistinta()
        ' Only order 5 belongs to manifest 12, and it is shown selected; the header fields come
        ' from tabhhdc.
        Using f = Apri12(Apri(Of FRM15DICA)())
            Dim r = Righe(f)
            Assert.Single(r)
            Assert.Equal(5, NTSCInt(r(0)("td_numord")))
            Assert.Equal("S", r(0)("xx_flsel"))
            Assert.Equal("Giro nord", f.edCommento.Text)
            Assert.Equal("3", f.edCodVett.Text)
            ' The stored 2024-03-11 is shown as day/month/year.
            Assert.Equal("11/03/2024", f.edDataSped.Text)
            Assert.True(f.pnDistinta.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Salva_DefinitivaNumeraTestataEOrdiniSelezionati()
        Using f = Apri(Of FRM15DICA)()
            ' A definitive save numbers the selected orders.
            Nuova(f, True)
            Assert.Equal("DEFINITIVA", f.xxTipoStampa.Text)
            Righe(f).First(Function(x) NTSCInt(x("td_numord")) = 1)("xx_flsel") = "S"
            Righe(f).First(Function(x) NTSCInt(x("td_numord")) = 3)("xx_flsel") = "S"
            ' Yes answers the save confirmation.
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
            Assert.False(f.pnDistinta.Visible)
        End Using
        ' Order 1 gets manifest 8/2024 and keeps its list sequence, 2; order 3 keeps 3; order 2,
        ' not selected, stays at 0.
        Assert.Equal({8, 2024, 2}, {"td_hhprogdis", "td_hhannodis", "td_hhseqdis"}.Select(Function(c) NTSCInt(Ordine(1)(c))).ToArray)
        Assert.Equal(3, NTSCInt(Ordine(3)("td_hhseqdis")))
        Assert.Equal(0, NTSCInt(Ordine(2)("td_hhprogdis")))
        ' One header, 8/2024, is written, and the counter moves to 8.
        Assert.Equal(1, Sql("SELECT * FROM tabhhdc WHERE codditt = @d AND tb_coddist = 8 AND tb_annodist = 2024", "@d", Ditta).Rows.Count)
        Assert.Equal(8, NTSCInt(Sql("SELECT tb_progcar FROM tabhhdibe WHERE codditt = @d", "@d", Ditta).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Salva_DistintaRiapertaConLAnnoTieneIlSuoNumero()
        ' With the AnnoDistinta option set to 1 and a tabnuma row for 2024 at 12, saving the
        ' reopened manifest 12 keeps its number.
        Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES ('BS15DICA', 'Opzioni', '.', 'AnnoDistinta', '1')")
        Sql("INSERT INTO tabnuma (codditt, tb_numtipo, tb_numserie, tb_numcodl, tb_numval) VALUES (@d, 'H?', 'H?', 2024, 12)", "@d", Ditta)
        Using f = Apri12(Apri(Of FRM15DICA)())
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
        End Using
        ' The option is removed before the assertions, so it is gone even when one of them fails.
        Sql("DELETE FROM hostsettings WHERE prog = 'BS15DICA' AND chiave = 'AnnoDistinta'")
        ' Only header 12 exists, so no new number was taken.
        Assert.Equal({12}, Sql("SELECT tb_coddist FROM tabhhdc WHERE codditt = @d", "@d", Ditta).Rows.Cast(Of DataRow).Select(Function(x) NTSCInt(x(0))))
        Assert.Equal(12, NTSCInt(Ordine(5)("td_hhprogdis")))
    End Sub

    <Fact>
    Public Sub Salva_DiProvaNonNumeraNeTestataNeOrdini()
        Using f = Apri(Of FRM15DICA)()
            Nuova(f)
            ' All three orders are selected, but this is a trial save.
            f.cmdSelezionaTutto.PerformClick()
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
        End Using
        ' A trial save writes no number on the orders and no header 8, and leaves the counter at
        ' 7.
        Assert.Equal(0, NTSCInt(Ordine(1)("td_hhprogdis")))
        Assert.Equal(0, Sql("SELECT * FROM tabhhdc WHERE codditt = @d AND tb_coddist = 8", "@d", Ditta).Rows.Count)
        Assert.Equal(7, NTSCInt(Sql("SELECT tb_progcar FROM tabhhdibe WHERE codditt = @d", "@d", Ditta).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Ripristina_TornaAllaMascheraVuota()
        Using f = Apri12(Apri(Of FRM15DICA)())
            ' Yes answers the confirmation of the reset.
            Risposte(DialogResult.Yes)
            f.tlbRipristina.PerformClick()
            Assert.False(f.pnDistinta.Visible)
            Assert.Equal("0", f.edNumDist.Text)
            Assert.Equal(0, f.dsDica.Tables("TESTORD").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Cancella_LiberaGliOrdiniEToglieLaTestataDellAnno()
        ' A 2023 manifest with the same number, 12, must survive the deletion of 12/2024.
        Sql("INSERT INTO tabhhdc (codditt, tb_annodist, tb_coddist) VALUES (@d, 2023, 12)", "@d", Ditta)
        Using f = Apri12(Apri(Of FRM15DICA)())
            Risposte(DialogResult.Yes)
            f.tlbCancella.PerformClick()
            Assert.False(f.pnDistinta.Visible)
        End Using
        ' Order 5 is freed, and only the 2023 header remains.
        Assert.Equal(0, NTSCInt(Ordine(5)("td_hhprogdis")))
        Assert.Equal({2023}, Sql("SELECT tb_annodist FROM tabhhdc WHERE codditt = @d", "@d", Ditta).Rows.Cast(Of DataRow).Select(Function(x) NTSCInt(x(0))).ToArray)
    End Sub

    <Fact>
    Public Sub Cancella_DistintaConOrdiniEvasi_Rifiutata()
        ' Setting mo_quaeva to 2 on order 5's row makes the order evaded, so deletion is refused.
        Sql("UPDATE movord SET mo_quaeva = 2 WHERE codditt = @d AND mo_numord = 5", "@d", Ditta)
        Using f = Apri12(Apri(Of FRM15DICA)())
            f.tlbCancella.PerformClick()
            Assert.Contains("La distinta contiene ordini evasi, non è possibile cancellarla.", NTSMessaggi.Mostrati)
        End Using
        Assert.Equal(12, NTSCInt(Ordine(5)("td_hhprogdis")))
    End Sub

    <Fact>
    Public Sub AggiungiOrdine_DalloZoomConLaSequenzaSeguente()
        Using f = Apri12(Apri(Of FRM15DICA)())
            ' The zoom returns order 2, which is appended after order 5 with the next sequence, 2.
            NTSZOOM.Scelte.Enqueue("2")
            f.tlbAggiungiOrdine.PerformClick()
            Dim r = Righe(f)
            Assert.Equal(2, r.Length)
            Assert.Equal(2, NTSCInt(r(1)("td_numord")))
            Assert.Equal(2, NTSCInt(r(1)("xx_sequenza")))
            Assert.Equal("Bar Bianchi", r(1)("xx_conto"))
        End Using
    End Sub

    <Fact>
    Public Sub RimuoviOrdine_LiberaLOrdineERinumera()
        ' Order 1 is placed on manifest 12 at sequence 2, after order 5 at sequence 1.
        Sql("UPDATE testord SET td_hhprogdis = 12, td_hhannodis = 2024, td_hhseqdis = 2 WHERE codditt = @d AND td_numord = 1", "@d", Ditta)
        Using f = Apri12(Apri(Of FRM15DICA)())
            ' The grid is focused and pending messages run before the first row, order 5, is made
            ' current for removal.
            f.grOrdini.Focus()
            Application.DoEvents()
            f.dcDica.Position = 0
            ' Two Yes answers, one for each question the removal asks.
            Risposte(DialogResult.Yes, DialogResult.Yes)
            f.tlbRimuoviOrdine.PerformClick()
            Dim r = f.dsDica.Tables("TESTORD").Select().Single
            Assert.Equal(1, NTSCInt(r("td_numord")))
            ' Order 1 is renumbered from sequence 2 to 1.
            Assert.Equal(1, NTSCInt(r("xx_sequenza")))
        End Using
        ' Order 5 is freed in the table as well.
        Assert.Equal(0, NTSCInt(Ordine(5)("td_hhprogdis")))
    End Sub

    <Fact>
    Public Sub RimuoviOrdine_Evaso_Rifiutato()
        Sql("UPDATE movord SET mo_quaeva = 2 WHERE codditt = @d AND mo_numord = 5", "@d", Ditta)
        Using f = Apri12(Apri(Of FRM15DICA)())
            f.grOrdini.Focus()
            Application.DoEvents()
            ' Removing the evaded order 5 is refused, and its row stays.
            f.tlbRimuoviOrdine.PerformClick()
            Assert.Contains("L'ordine è evaso, non è possibile eliminarlo dalla distinta.", NTSMessaggi.Mostrati)
            Assert.Single(f.dsDica.Tables("TESTORD").Select())
        End Using
        Assert.Equal(12, NTSCInt(Ordine(5)("td_hhprogdis")))
    End Sub

    <Fact>
    Public Sub ApriOrdine_ApreLaGestioneOrdiniSullOrdineDellaRiga()
        Using f = Apri12(Apri(Of FRM15DICA)())
            f.tlbApriOrdine.PerformClick()
            ' Exactly one order management form must be open, showing order R 2024/5.
            Using o = Application.OpenForms.OfType(Of FRMORGSOR).Single
                Assert.Equal("Gestione ordini R 2024/ 5", o.Text)
                Assert.Equal("SOAVE75", o.dttRighe.Rows(0)("mo_codart"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub StampaVideo_ScriveIlReportDeiViniPerMittenteESvuotaLeTabelle()
        Sql("UPDATE testord SET td_acuradi = 'M' WHERE codditt = @d", "@d", Ditta)
        Using f = Apri12(Apri(Of FRM15DICA)())
            f.ckMittente.Checked = True
            f.ckViniConfezioni.Checked = True
            Risposte(DialogResult.Yes)
            f.tlbStampaVideo.PerformClick()
        End Using
        Dim s As String = IO.File.ReadAllText(oMenu.ReportScritti.Last)
        ' The report file names bsvimitr, and the work table tthhstdisc is emptied for the company
        ' after printing.
        Assert.Contains("bsvimitr", s)
        Assert.Equal(0, Sql("SELECT COUNT(*) FROM tthhstdisc WHERE codditt = @d", "@d", Ditta).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub FileSpedizioniere_ScrittoInAscEInviatoAllFtp()
        ' Only the first carrier is configured, so its checkbox is visible; order 5 gets 1000
        ' packages and a weight of 1234.5.
        ImpostaSpedizioniere("FileSpedizioniere", "ARCO SPEDIZIONI", "C0001")
        Sql("UPDATE testord SET td_totcoll = 1000, td_peso = 1234.5 WHERE codditt = @d AND td_numord = 5", "@d", Ditta)
        ' Files are listed beforehand so the new one is found by difference; exactly one new
        ' F*.DAT file must appear.
        Dim prima = IO.Directory.GetFiles(oMenu.App.AscDir, "F*.DAT")
        Using f = Apri12(Apri(Of FRM15DICA)())
            Assert.True(f.ckFileSpedizioniere.Visible)
            f.ckFileSpedizioniere.Checked = True
            Risposte(DialogResult.Yes)
            f.tlbStampaVideo.PerformClick()
        End Using
        Dim file = IO.Directory.GetFiles(oMenu.App.AscDir, "F*.DAT").Except(prima).Single
        ' The file starts with the customer code, then the padded authorization, then the customer
        ' name.
        Assert.StartsWith("C0001 AUT1      Bar Bianchi", IO.File.ReadAllText(file))
        ' After 172 characters of customer, addressee, document and notice: 5 of colli, 7 of weight in tenths.
        Assert.Equal("010000012345", IO.File.ReadAllText(file).Substring(172, 12))
        ' The file is read back from the FTP folder set in the carrier settings and must match the
        ' local file byte for byte.
        Using w As New Net.WebClient With {.Credentials = New Net.NetworkCredential("sytavan", "sytavan")}
            Assert.Equal(IO.File.ReadAllBytes(file), w.DownloadData("ftp://127.0.0.1:2121/spedizioni/" & IO.Path.GetFileName(file)))
        End Using
    End Sub

    ''' <summary>The settings of a carrier (prefix FileSpedizioniere or FileSpedizioniere2) on the FTP stand-in.</summary>
    Private Sub ImpostaSpedizioniere(ByVal strChiave As String, ByVal strTipo As String, ByVal strCliente As String)
        ' Each pair adds a key suffix to the prefix; the empty suffix stores the bare prefix as a
        ' key, with the value Vettore.
        For Each o In {({"", "Vettore"}), ({"Tipo", strTipo}), ({"CodiceCliente", strCliente}), ({"Autorizzazione", "AUT1"}),
                       ({"FTP", "ftp://127.0.0.1:2121/"}), ({"FTPCartella", "spedizioni"}), ({"FTPUser", "sytavan"}), ({"FTPPassword", "sytavan"})}
            Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES ('BS15DICA', 'Opzioni', '.', @k, @v)", "@k", strChiave & o(0), "@v", o(1))
        Next
    End Sub

    <Fact>
    Public Sub FileSpedizioniere2_SoloConIParametriDelSecondo_ScrittoEInviato()
        ' Only the second carrier is configured: the first checkbox stays hidden, and the new file
        ' starts with Z and carries C0002.
        ImpostaSpedizioniere("FileSpedizioniere2", "ZUST AMBROSETTI", "C0002")
        Sql("UPDATE testord SET td_totcoll = 1000, td_peso = 1234.5 WHERE codditt = @d AND td_numord = 5", "@d", Ditta)
        Dim prima = IO.Directory.GetFiles(oMenu.App.AscDir, "Z*.DAT")
        Using f = Apri12(Apri(Of FRM15DICA)())
            Assert.False(f.ckFileSpedizioniere.Visible)
            f.ckFileSpedizioniere2.Checked = True
            Risposte(DialogResult.Yes)
            f.tlbStampaVideo.PerformClick()
        End Using
        Dim file = IO.Directory.GetFiles(oMenu.App.AscDir, "Z*.DAT").Except(prima).Single
        Dim s As String = IO.File.ReadAllText(file)
        Assert.StartsWith("C0002 AUT1      Bar Bianchi", s)
        Assert.Equal("010000012345", s.Substring(172, 12))
        Using w As New Net.WebClient With {.Credentials = New Net.NetworkCredential("sytavan", "sytavan")}
            Assert.Equal(IO.File.ReadAllBytes(file), w.DownloadData("ftp://127.0.0.1:2121/spedizioni/" & IO.Path.GetFileName(file)))
        End Using
    End Sub

    <Fact>
    Public Sub Zoom_SulNumeroDistintaPortaIlNumeroScelto()
        Using f = Apri(Of FRM15DICA)()
            ' Focus and DoEvents make the number field the active control that the zoom fills with
            ' the queued choice, 12.
            f.edNumDist.Focus()
            Application.DoEvents()
            NTSZOOM.Scelte.Enqueue("12")
            f.tlbZoom.PerformClick()
            Assert.Equal("12", f.edNumDist.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SelezionaTutto_SpuntaTutteLeRighe()
        Using f = Apri(Of FRM15DICA)()
            Nuova(f)
            f.cmdSelezionaTutto.PerformClick()
            Assert.All(Righe(f), Sub(x) Assert.Equal("S", x("xx_flsel")))
        End Using
    End Sub

    <Fact>
    Public Sub AggiornaOrdini_VettoreSugliOrdiniSelezionati()
        Using f = Apri(Of FRM15DICA)()
            Nuova(f)
            ' Validating carrier 3 shows its name; only order 2 is then selected.
            f.edCodVett.Text = "3"
            f.edCodVett.NTSValida()
            Assert.Equal("Trasporti Veloci", f.xxCodVett.Text)
            Righe(f).First(Function(x) NTSCInt(x("td_numord")) = 2)("xx_flsel") = "S"
            Risposte(DialogResult.Yes)
            f.cmdAggiornaVettoreOrdini.PerformClick()
        End Using
        ' Order 2 takes carrier 3 and td_acuradi V in place of D; order 1, not selected, keeps 0.
        Assert.Equal(3, NTSCInt(Ordine(2)("td_vettor")))
        Assert.Equal("V", Ordine(2)("td_acuradi"))
        Assert.Equal(0, NTSCInt(Ordine(1)("td_vettor")))
    End Sub

    <Fact>
    Public Sub OrdineEvaso_SelezioneESequenzaBloccate()
        ' Order 5 is evaded, so edits to its selection and sequence are rolled back, with a
        ' message.
        Sql("UPDATE movord SET mo_quaeva = 2 WHERE codditt = @d AND mo_numord = 5", "@d", Ditta)
        Using f = Apri12(Apri(Of FRM15DICA)())
            Dim r = Righe(f)(0)
            r("xx_flsel") = "N"
            r("xx_sequenza") = 7
            Assert.Equal("S", r("xx_flsel"))
            Assert.Equal(1, NTSCInt(r("xx_sequenza")))
            Assert.Contains("Ordine evaso, impossibile modificare.", NTSMessaggi.Mostrati)
        End Using
    End Sub
End Class
