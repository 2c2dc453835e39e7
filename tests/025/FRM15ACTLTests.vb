Imports Xunit

<Collection("db")>
Public Class FRM15ACTLTests
    Private Const Ditta As String = "T025"

    Public Sub New()
        UsaDitta(Ditta)
        Sql("UPDATE tabanaz SET tb_azpiva = '01234567890', tb_azcodf = '01234567890' WHERE codditt = @d", "@d", Ditta)
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr, ar_unmis, ar_codnomc, ar_hhtipodeposito, ar_hhcpa) VALUES (@d, 'VINO1', 'Vino rosso', 'LT', '22042138', 'ALCOAV', 'CPA1')", "@d", Ditta)
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1, an_tipo, an_indir, an_citta, an_cap, an_pariva, an_hhaccisa) VALUES (@d, 1001, 'Enoteca Rossi', 'C', 'Via Roma 1', 'Verona', '37100', '09876543210', 'IT00VRA00001X')", "@d", Ditta)
        Sql("REPLACE INTO tabcaum (codditt, tb_codcaum, tb_descaum, tb_esist) VALUES (@d, 1, 'Vendita', -1)", "@d", Ditta)
        Sql("REPLACE INTO tabtpbf (codditt, tb_codtpbf, tb_destpbf) VALUES (@d, 1, 'DDT vendita')", "@d", Ditta)
        Sql("REPLACE INTO tabmaga (codditt, tb_codmaga, tb_desmaga) VALUES (@d, 1, 'Cantina')", "@d", Ditta)
        For Each t As String In {"testmag", "movmag", "keymag", "tthhregaccise"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        Sql("DELETE FROM hostsettings WHERE prog = 'BS15ACTL'")
        Sql("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_tipobf, tm_datdoc, tm_magaz) VALUES (@d, 'B', 2024, '', 1, 1001, 1, '2024-03-05', 1), (@d, 'B', 2024, '', 2, 1001, 1, '2024-03-20', 1)", "@d", Ditta)
        Sql("INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_magaz, mm_causale, mm_codart, mm_descr, mm_ump, mm_quant, mm_colli) VALUES (@d, 'B', 2024, '', 1, 1, 1, 1, 'VINO1', 'Vino rosso', 'LT', 100, 10), (@d, 'B', 2024, '', 1, 2, 1, 1, 'VINO1', 'Vino rosso', 'LT', 50, 5), (@d, 'B', 2024, '', 2, 1, 1, 1, 'VINO1', 'Vino rosso', 'LT', 30, 3)", "@d", Ditta)
        Sql("INSERT INTO keymag (codditt, km_tipork, km_anno, km_serie, km_numdoc, km_riga, km_causale, km_magaz) SELECT codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_causale, mm_magaz FROM movmag WHERE codditt = @d", "@d", Ditta)
        Risposte()
    End Sub

    Private Function FileTel() As String
        Return IO.Path.Combine(oMenu.App.AscDir, "Telematico", "TEL_" & Ditta & "_31032024.xml")
    End Function

    Private Sub Periodo(ByVal f As FRM15ACTL, ByVal strDeposito As String)
        If IO.File.Exists(FileTel) Then IO.File.Delete(FileTel)
        f.cbTipoDeposito.SelectedValue = strDeposito
        f.edDatini.Text = "01/03/2024"
        f.edDatfin.Text = "31/03/2024"
    End Sub

    <Fact>
    Public Sub Elabora_ScriveIlFileTelematicoConUnMovimentoPerDocumento()
        Using f = Apri(Of FRM15ACTL)()
            Periodo(f, "ALCOAV")
            f.tlbElabora.PerformClick()
            Assert.Equal({"DDT vendita - 1 del 05/03/2024", "DDT vendita - 2 del 20/03/2024"}, f.lboxOperazioni.Items.Cast(Of String).ToArray)
        End Using
        Dim x = XDocument.Load(FileTel)
        Assert.Equal(2, x.Descendants("MOVIMENTO").Count)
        Assert.Equal(3, x.Descendants("RIGA").Count)
    End Sub

    <Fact>
    Public Sub Elabora_SenzaTipoDeposito_ChiedeDiSceglierlo()
        Using f = Apri(Of FRM15ACTL)()
            Periodo(f, "")
            f.tlbElabora.PerformClick()
            Assert.Contains("Selezionare il tipo di deposito", NTSMessaggi.Mostrati)
            Assert.Equal(0, f.lboxOperazioni.Items.Count)
        End Using
        Assert.False(IO.File.Exists(FileTel))
    End Sub

    <Fact>
    Public Sub Stampa_FaLaStessaElaborazione()
        Using f = Apri(Of FRM15ACTL)()
            Periodo(f, "ALCOAV")
            f.tlbStampa.PerformClick()
            Assert.Equal(2, f.lboxOperazioni.Items.Count)
        End Using
        Assert.Equal(2, XDocument.Load(FileTel).Descendants("MOVIMENTO").Count)
    End Sub
End Class
