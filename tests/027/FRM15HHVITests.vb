Imports Xunit

<Collection("db")>
Public Class FRM15HHVITests
    Private Const Ditta As String = "T027"

    ''' <summary>
    ''' Each test sees vine codes 1, 3 and 5, two warehouses and two registers, so the code 3 used
    ''' as a duplicate and the warehouse 9 used as unknown behave as the tests expect. Zoom choices
    ''' left over from another test are cleared.
    ''' </summary>
    Public Sub New()
        UsaDitta(Ditta)
        Sql("DELETE FROM tabhhvi WHERE codditt = @d", "@d", Ditta)
        Sql("REPLACE INTO tabmaga (codditt, tb_codmaga, tb_desmaga) VALUES (@d, 1, 'Cantina'), (@d, 2, 'Deposito')", "@d", Ditta)
        Sql("REPLACE INTO tabhhrm (codditt, tb_codhhrm, tb_deshhrm) VALUES (@d, 1, 'Registro vini'), (@d, 2, 'Registro mosti')", "@d", Ditta)
        Sql("INSERT INTO tabhhvi (codditt, tb_codhhvi, tb_deshhvi, tb_codmaga, tb_codrmaf) VALUES (@d, 1, 'Barbera', 1, 1), (@d, 3, 'Nebbiolo', 2, 2), (@d, 5, 'Dolcetto', 1, 2)", "@d", Ditta)
        NTSZOOM.Scelte.Clear()
        Risposte()
    End Sub

    ''' <summary>
    ''' Rows are ordered by code, so after saving code 7 it sits at index 3, after 1, 3 and 5.
    ''' </summary>
    Private Function Righe() As DataTable
        Return Sql("SELECT * FROM tabhhvi WHERE codditt = @d ORDER BY tb_codhhvi", "@d", Ditta)
    End Function

    ''' <summary>
    ''' Focus comes before the text, then NTSValida runs the field's check, which fills the
    ''' description labels. NTSValida returns True even when it resets a wrong value, as warehouse 9
    ''' becomes 0.
    ''' </summary>
    Private Sub Scrivi(ByVal t As NTSTextBox, ByVal strTesto As String)
        t.Focus()
        t.Text = strTesto
        Assert.True(t.NTSValida())
    End Sub

    <Fact>
    Public Sub Apri_MostraIlPrimoVitignoConMagazzinoERegistro()
        ' An existing record opens with both labels resolved, and its code and warehouse fields
        ' locked.
        Using f = Apri(Of FRM15HHVI)()
            Assert.Equal("1", f.edTb_codhhvi.Text)
            Assert.Equal("Barbera", f.edTb_deshhvi.Text)
            Assert.Equal("Cantina", f.lbXx_codmaga.Text)
            Assert.Equal("Registro vini", f.lbXx_codrmaf.Text)
            Assert.False(f.edTb_codhhvi.Enabled)
            Assert.False(f.edTb_codmaga.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Apri_ParametroCodiceONuovo_TabellaVuota()
        ' "CODI;5" opens on code 5. "NUOV;" appends a blank fourth record at position 3, and the
        ' No answer discards it on close.
        Using f = Apri(Of FRM15HHVI)("CODI;5")
            Assert.Equal("Dolcetto", f.edTb_deshhvi.Text)
        End Using
        Using f = Apri(Of FRM15HHVI)("NUOV;")
            Assert.Equal(4, f.dcHhvi.Count)
            Assert.Equal(3, f.dcHhvi.Position)
            Assert.True(f.edTb_codhhvi.Enabled)
            Risposte(DialogResult.No)
        End Using
        Sql("DELETE FROM tabhhvi WHERE codditt = @d", "@d", Ditta)
        ' With the table empty, the form opens on one blank record in edit mode 2.
        Using f = Apri(Of FRM15HHVI)()
            Assert.Equal(1, f.dcHhvi.Count)
            Assert.Equal(2, f.nEditMode)
            Assert.Equal("", f.edTb_codhhvi.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Scorri_SuccessivoUltimoPrimo()
        Using f = Apri(Of FRM15HHVI)()
            ' Moving between records refreshes the warehouse label too, and no step shows a
            ' message.
            f.tlbSuccessivo.PerformClick()
            Assert.Equal("Nebbiolo", f.edTb_deshhvi.Text)
            Assert.Equal("Deposito", f.lbXx_codmaga.Text)
            f.tlbUltimo.PerformClick()
            Assert.Equal("Dolcetto", f.edTb_deshhvi.Text)
            f.tlbPrecedente.PerformClick()
            f.tlbPrimo.PerformClick()
            Assert.Equal("Barbera", f.edTb_deshhvi.Text)
            Assert.Empty(NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub Nuovo_RecordVuotoConCodiceEMagazzinoModificabili()
        Using f = Apri(Of FRM15HHVI)()
            ' A new record is appended at position 3, the fourth of four, and its code and
            ' warehouse become editable.
            f.tlbNuovo.PerformClick()
            Assert.Equal(3, f.dcHhvi.Position)
            Assert.Equal("", f.edTb_codhhvi.Text)
            Assert.Equal("", f.edTb_deshhvi.Text)
            Assert.True(f.edTb_codhhvi.Enabled)
            Assert.True(f.edTb_codmaga.Enabled)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub Salva_NuovoVitignoScrittoInTabhhvi()
        Using f = Apri(Of FRM15HHVI)()
            f.tlbNuovo.PerformClick()
            Scrivi(f.edTb_codhhvi, "7")
            Scrivi(f.edTb_deshhvi, "Sangiovese")
            Scrivi(f.edTb_codmaga, "1")
            Scrivi(f.edTb_codrmaf, "1")
            Assert.Equal("Cantina", f.lbXx_codmaga.Text)
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
            ' The save question is the only message. After saving, the code field is locked again,
            ' and the stored row has tb_obsoleto "N" although it was never typed.
            Assert.Equal("Salvo il vitigno?", NTSMessaggi.Mostrati.Single)
            Assert.False(f.oCleHhvi.RecordIsChanged)
            Assert.False(f.edTb_codhhvi.Enabled)
        End Using
        Dim r = Righe()
        Assert.Equal(4, r.Rows.Count)
        Assert.Equal("Sangiovese", r.Rows(3)("tb_deshhvi"))
        Assert.Equal(1, CInt(r.Rows(3)("tb_codrmaf")))
        Assert.Equal("N", r.Rows(3)("tb_obsoleto"))
    End Sub

    <Fact>
    Public Sub Salva_DatiMancantiCodiceDoppioOMagazzinoInesistente_Rifiutati()
        Using f = Apri(Of FRM15HHVI)()
            f.tlbNuovo.PerformClick()
            Scrivi(f.edTb_codhhvi, "3")
            Scrivi(f.edTb_deshhvi, "Doppio")
            ' Warehouse 9 does not exist, so a message appears and the field is reset to 0. Saving
            ' then fails for the missing warehouse, and once the warehouse and register are valid
            ' it fails again because code 3 already exists. The table keeps its 3 rows.
            Scrivi(f.edTb_codmaga, "9")
            Assert.Contains("Codice magazzino |9| non corretto", NTSMessaggi.Mostrati)
            Assert.Equal("0", f.edTb_codmaga.Text)
            Assert.False(f.Salva())
            Assert.Contains("Inserire il codice magazzino.", NTSMessaggi.Mostrati)
            Scrivi(f.edTb_codmaga, "2")
            Scrivi(f.edTb_codrmaf, "2")
            Assert.False(f.Salva())
            Assert.Contains("Codice vitigno |3| già inserito.", NTSMessaggi.Mostrati)
            Risposte(DialogResult.No)
        End Using
        Assert.Equal(3, Righe().Rows.Count)
    End Sub

    <Fact>
    Public Sub Cancella_ConfermataTogliIlVitigno()
        Using f = Apri(Of FRM15HHVI)("CODI;3")
            Risposte(DialogResult.Yes)
            ' After the confirmed delete, 2 records remain, edit mode is 1, and codes 1 and 5 are
            ' left in the table.
            f.tlbCancella.PerformClick()
            Assert.Equal("Cancellare il vitigno?", NTSMessaggi.Mostrati.Single)
            Assert.Equal(2, f.dcHhvi.Count)
            Assert.Equal(1, f.nEditMode)
        End Using
        Assert.Equal({1, 5}, Righe().Rows.Cast(Of DataRow).Select(Function(r) CInt(r("tb_codhhvi"))))
    End Sub

    <Fact>
    Public Sub Ripristina_RiportaLaDescrizioneSalvata()
        Using f = Apri(Of FRM15HHVI)()
            Scrivi(f.edTb_deshhvi, "Cambiata")
            Risposte(DialogResult.Yes)
            ' With Yes, the restore brings back the stored description and clears the changed
            ' flag; the table itself was never written.
            f.tlbRipristina.PerformClick()
            Assert.Equal("Barbera", f.edTb_deshhvi.Text)
            Assert.False(f.oCleHhvi.RecordIsChanged)
        End Using
        Assert.Equal("Barbera", Righe().Rows(0)("tb_deshhvi"))
    End Sub

    <Fact>
    Public Sub Zoom_SullaDescrizioneVaAlVitignoScelto_SulRegistroMetteIlCodice()
        Using f = Apri(Of FRM15HHVI)()
            f.edTb_deshhvi.Focus()
            NTSZOOM.Scelte.Enqueue("5")
            ' A zoom on the description moves the form to the chosen code 5. A zoom on the
            ' register only fills in the code, and its label appears after NTSValida.
            f.tlbZoom.PerformClick()
            Assert.Equal("Dolcetto", f.edTb_deshhvi.Text)
            f.edTb_codrmaf.Focus()
            NTSZOOM.Scelte.Enqueue("1")
            f.tlbZoom.PerformClick()
            Assert.Equal("1", f.edTb_codrmaf.Text)
            f.edTb_codrmaf.NTSValida()
            Assert.Equal("Registro vini", f.lbXx_codrmaf.Text)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub StampaVideo_ScriveIlReportDeiVitigni()
        Using f = Apri(Of FRM15HHVI)()
            f.tlbStampavideo.PerformClick()
            ' oMenu.ReportScritti lists the files written by printing; the last one belongs to
            ' this print and names the report.
            Assert.Contains("Report: BSVIHHVI.RPT", IO.File.ReadAllText(oMenu.ReportScritti.Last))
        End Using
    End Sub

    <Fact>
    Public Sub StampaVideo2_ScriveIlReportVitigniArticoli()
        Using f = Apri(Of FRM15HHVI)()
            f.tlbStampavideo2.PerformClick()
            Assert.Contains("Report: BSVIVIAR.RPT", IO.File.ReadAllText(oMenu.ReportScritti.Last))
        End Using
    End Sub

    <Fact>
    Public Sub Esci_ConModifiche_NoChiudeSenzaSalvare()
        ' The form is created outside Using, because the exit button disposes it. Answering No to
        ' the save question closes the form and leaves the stored description unchanged.
        Dim f = Apri(Of FRM15HHVI)()
        Scrivi(f.edTb_deshhvi, "Non salvata")
        Risposte(DialogResult.No)
        f.tlbEsci.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Equal("Salvo il vitigno?", NTSMessaggi.Mostrati.Single)
        Assert.Equal("Barbera", Righe().Rows(0)("tb_deshhvi"))
    End Sub
End Class
