Imports Xunit

<Collection("db")>
Public Class FRM15HHALTests
    ''' <summary>
    ''' The company code that keeps this class's rows apart.
    ''' </summary>
    Private Const Ditta As String = "T022"

    Public Sub New()
        UsaDitta(Ditta)
        Sql("DELETE FROM tabhhal WHERE codditt = @d", "@d", Ditta)
        ' DE starts 2022-01-01 with tb_alvt 0 and tb_alvt1 0.5; FR starts 2023-01-01 with 3.9 and
        ' 1.2. Both end 2099-12-31.
        Sql("INSERT INTO tabhhal (codditt, tb_codstat, tb_iniz, tb_fine, tb_alvt, tb_alvt1) VALUES (@d, 'FR', '2023-01-01', '2099-12-31', 3.9, 1.2), (@d, 'DE', '2022-01-01', '2099-12-31', 0, 0.5)", "@d", Ditta)
        Risposte()
    End Sub

    Private Function Righe() As DataTable
        ' DE sorts before FR, matching the state the form opens on.
        Return Sql("SELECT * FROM tabhhal WHERE codditt = @d ORDER BY tb_codstat, tb_iniz", "@d", Ditta)
    End Function

    ''' <summary>Types the text in the box, on its tab, and leaves it.</summary>
    Private Shared Sub Scrivi(ByVal f As FRM15HHAL, ByVal c As NTSTextBox, ByVal testo As String)
        Dim p As Control = c
        ' Walks up the parents to the nearest TabPage and selects it. A box outside any tab leaves
        ' the selected tab as it is.
        While p IsNot Nothing AndAlso TypeOf p IsNot TabPage
            p = p.Parent
        End While
        If p IsNot Nothing Then f.tsAliquote.SelectedTab = CType(p, TabPage)
        f.ActiveControl = c
        c.Text = testo
        ' Runs the box's own validation, as when the box is left, so checks and lookups such as
        ' the state name take effect.
        c.NTSValida()
    End Sub

    Private Shared Function Box(ByVal f As FRM15HHAL, ByVal strNome As String) As NTSTextBox
        ' Boxes that the tests do not reach as typed form members are found by name.
        Return Controllo(Of NTSTextBox)(f, strNome)
    End Function

    <Fact>
    Public Sub Apri_PrimoStatoConNomeECodiceEDateBloccati()
        Using f = Apri(Of FRM15HHAL)()
            Assert.Equal("DE", f.edtb_codstat.Text)
            Assert.Equal("Germania", f.edTb_desstat.Text)
            ' Dates are shown as dd/MM/yyyy and rates with a comma and four decimals, so 0.5
            ' appears as "0,5000".
            Assert.Equal("01/01/2022", f.edTb_iniz.Text)
            Assert.Equal("0,5000", Box(f, "edTb_alvt1").Text)
            Assert.False(f.edtb_codstat.Enabled)
            ' State code and start date are locked on a saved record, while the name stays
            ' editable.
            Assert.False(f.edTb_iniz.Enabled)
            Assert.True(f.edTb_desstat.Enabled)
            Assert.False(f.oCleHhal.RecordIsChanged)
        End Using
    End Sub

    <Fact>
    Public Sub Apri_ParametroStatoONuovo()
        ' "CODI;FR" opens on FR, and "NUOV;" opens an empty new record with the code unlocked.
        Using f = Apri(Of FRM15HHAL)("CODI;FR")
            Assert.Equal("Francia", f.edTb_desstat.Text)
        End Using
        Using f = Apri(Of FRM15HHAL)("NUOV;")
            Assert.True(f.edtb_codstat.Enabled)
            Assert.Equal("", f.edtb_codstat.Text)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub Apri_TabellaVuota_NuovoStatoConFineValidita2099()
        ' With no rows, the form opens straight onto a new record whose end date defaults to
        ' 31/12/2099.
        Sql("DELETE FROM tabhhal WHERE codditt = @d", "@d", Ditta)
        Using f = Apri(Of FRM15HHAL)()
            Assert.True(f.edtb_codstat.Enabled)
            Assert.Equal("31/12/2099", f.edTb_fine.Text)
            Scrivi(f, f.edtb_codstat, "AT")
            Scrivi(f, f.edTb_iniz, "01/07/2024")
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
        End Using
        Dim r = Righe()
        Assert.Equal(1, r.Rows.Count)
        ' Only the code and the start date were typed, so the stored end date is the default.
        Assert.Equal(New Date(2099, 12, 31), CDate(r.Rows(0)("tb_fine")))
    End Sub

    <Fact>
    Public Sub Nuovo_Salva_StatoEAliquoteInTabhhal()
        Using f = Apri(Of FRM15HHAL)()
            f.tlbNuovo.PerformClick()
            Assert.True(f.edtb_codstat.Enabled)
            Assert.True(f.edTb_iniz.Enabled)
            Scrivi(f, f.edtb_codstat, "FR")
            ' Validating the code fills in the state name.
            Assert.Equal("Francia", f.edTb_desstat.Text)
            Scrivi(f, f.edTb_iniz, "01/01/2024")
            Scrivi(f, Box(f, "edTb_alvs"), "2,5")
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
            ' The save asks a single question, and afterwards the code is locked.
            Assert.Equal("Salvo le aliquote accisa per lo stato indicato?", NTSMessaggi.Mostrati.Single)
            Assert.False(f.edtb_codstat.Enabled)
        End Using
        ' The new FR row sits beside the 2023 one, told apart by its start date.
        Dim r = Righe().Select("tb_codstat = 'FR' AND tb_iniz = '2024-01-01'")
        Assert.Single(r)
        Assert.Equal(2.5D, CDec(r(0)("tb_alvs")))
        Assert.Equal(New Date(2099, 12, 31), CDate(r(0)("tb_fine")))
    End Sub

    <Fact>
    Public Sub Nuovo_StatoInesistenteODataMancante_Rifiutati()
        Using f = Apri(Of FRM15HHAL)()
            f.tlbNuovo.PerformClick()
            Scrivi(f, f.edtb_codstat, "XX")
            Assert.Contains("Codice stato estero |XX| non corretto", NTSMessaggi.Mostrati)
            ' An unknown code is refused and the box is cleared.
            Assert.Equal("", f.edtb_codstat.Text)
            Scrivi(f, f.edtb_codstat, "AT")
            Risposte(DialogResult.Yes)
            ' A valid code with no start date makes Salva return False.
            Assert.False(f.Salva())
            Assert.Contains("Il campo |Data inizio validità| è obbligatorio", NTSMessaggi.Mostrati)
            Risposte(DialogResult.No)
        End Using
        Assert.Equal(2, Righe().Rows.Count)
    End Sub

    <Fact>
    Public Sub Salva_SiMemorizzaLAliquota_NoLaRipristina()
        Using f = Apri(Of FRM15HHAL)()
            Scrivi(f, Box(f, "edTb_alvt1"), "1,5")
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
            Scrivi(f, Box(f, "edTb_alvt1"), "7")
            Risposte(DialogResult.No)
            ' No makes Salva return True but restores the stored 1.5 instead of saving the 7.
            Assert.True(f.Salva())
            Assert.Equal(1.5D, NTSCDec(Box(f, "edTb_alvt1").Text))
            Assert.False(f.oCleHhal.RecordIsChanged)
        End Using
        Assert.Equal(1.5D, CDec(Righe().Select("tb_codstat = 'DE'")(0)("tb_alvt1")))
    End Sub

    <Fact>
    Public Sub Cancella_ToglieLoStato_LUltimoLasciaUnNuovoStato()
        Using f = Apri(Of FRM15HHAL)()
            Risposte(DialogResult.Yes)
            f.tlbCancella.PerformClick()
            ' Deleting DE moves to FR. Deleting the last row leaves an empty new record.
            Assert.Equal("FR", f.edtb_codstat.Text)
            Assert.Equal("FR", Righe().Rows.Cast(Of DataRow).Single()("tb_codstat"))
            Risposte(DialogResult.Yes)
            f.tlbCancella.PerformClick()
            Assert.Equal(0, Righe().Rows.Count)
            Assert.True(f.edtb_codstat.Enabled)
            Assert.Equal("", f.edtb_codstat.Text)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub Ripristina_RiportaLeAliquoteSalvate()
        Using f = Apri(Of FRM15HHAL)()
            Scrivi(f, Box(f, "edTb_alvt1"), "9")
            Risposte(DialogResult.Yes)
            f.tlbRipristina.PerformClick()
            ' With Yes, the stored 0.5 comes back and the table is unchanged.
            Assert.Equal("0,5000", Box(f, "edTb_alvt1").Text)
            Assert.False(f.oCleHhal.RecordIsChanged)
        End Using
        Assert.Equal(0.5D, CDec(Righe().Select("tb_codstat = 'DE'")(0)("tb_alvt1")))
    End Sub

    <Fact>
    Public Sub Naviga_SalvaPrimaDiPassareAllAltroStato()
        Using f = Apri(Of FRM15HHAL)()
            Scrivi(f, f.edTb_alvt, "4")
            Risposte(DialogResult.Yes)
            ' Moving on with a pending change asks first; Yes stores 4 on DE before FR is shown.
            f.tlbSuccessivo.PerformClick()
            Assert.Equal("FR", f.edtb_codstat.Text)
            Assert.Equal(3.9D, NTSCDec(f.edTb_alvt.Text))
            f.tlbPrimo.PerformClick()
            Assert.Equal(4D, NTSCDec(f.edTb_alvt.Text))
            f.tlbUltimo.PerformClick()
            ' Last then previous, starting from FR, reaches DE.
            f.tlbPrecedente.PerformClick()
            Assert.Equal("DE", f.edtb_codstat.Text)
        End Using
        Assert.Equal(4D, CDec(Righe().Select("tb_codstat = 'DE'")(0)("tb_alvt")))
    End Sub

    <Fact>
    Public Sub Zoom_SulNome_VaAlloStatoScelto_NonConModifiche()
        Using f = Apri(Of FRM15HHAL)()
            f.ActiveControl = f.edTb_desstat
            ' The zoom on the name field returns the queued choice, FR.
            NTSZOOM.Scelte.Enqueue("FR")
            f.tlbZoom.PerformClick()
            Assert.Equal("FR", f.edtb_codstat.Text)
            Scrivi(f, f.edTb_alvt, "5")
            f.ActiveControl = f.edTb_desstat
            f.tlbZoom.PerformClick()
            ' With a pending change the zoom is refused and the form stays on FR. The No below
            ' discards the change on close.
            Assert.Contains("Salvare o ripristinare le modifiche prima di selezionare un nuovo abbinamento aliquote accisa", NTSMessaggi.Mostrati)
            Assert.Equal("FR", f.edtb_codstat.Text)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub StampaVideo_ReportConGliStatiDellaDitta_ImpostaStampante()
        Using f = Apri(Of FRM15HHAL)()
            f.tlbStampaVideo.PerformClick()
            ' The last report written names the report and counts only the company's 2 rows.
            Dim testo As String = IO.File.ReadAllText(oMenu.ReportScritti.Last)
            Assert.Contains("Report: BS15HHAL.RPT", testo)
            Assert.Contains("Righe: 2", testo)
            f.tlbImpostaStampante.PerformClick()
            Assert.Contains("ReportImposta", NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub Esci_ConModifiche_ChiedeDiSalvareEChiude()
        ' Not in a Using block, because Esci disposes the form.
        Dim f = Apri(Of FRM15HHAL)()
        Scrivi(f, Box(f, "edTb_alet16"), "12,25")
        Risposte(DialogResult.Yes)
        f.tlbEsci.PerformClick()
        Assert.True(f.IsDisposed)
        ' Yes on close stores 12.25 on the DE row.
        Assert.Equal(12.25D, CDec(Righe().Select("tb_codstat = 'DE'")(0)("tb_alet16")))
    End Sub
End Class
