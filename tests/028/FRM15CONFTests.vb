Imports Xunit

<Collection("db")>
Public Class FRM15CONFTests
    Private Const Ditta As String = "T028"

    Public Sub New()
        UsaDitta(Ditta)
        For Each t As String In {"movhhconf", "testmag", "movmag", "analotti", "tabhhviso", "tabnuma"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        Sql("DELETE FROM hostsettings WHERE prog LIKE @p", "@p", "%|" & Ditta)
        Sql("REPLACE INTO tabhhra (codditt, tb_codhhra, tb_deshhra) VALUES (@d, 1, 'Centro Nord'), (@d, 2, 'Centro Sud')", "@d", Ditta)
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1, an_codpag) VALUES (@d, 20001, 'Rossi Mario', 1), (@d, 20002, 'Bianchi Anna', 1), (@d, 30001, 'Magazzino uve', 1)", "@d", Ditta)
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr, ar_hhgruppouva, ar_hhgradomin, ar_hhartsupero, ar_hhpercsupdoc, ar_geslotti, ar_codtlox) VALUES " &
            "(@d, 'UVADOC', 'Uva Barbera DOC', 'C', 15, 'UVATAV', 20, 'S', 1), (@d, 'UVATAV', 'Uva da tavola', 'E', 0, '', 0, 'S', 1), (@d, 'UVANO', 'Uva senza vigneto', 'C', 0, '', 0, 'N', 0)", "@d", Ditta)
        Sql("INSERT INTO tabhhviso (codditt, vs_conto, vs_progr, vs_codiceuva, vs_qlidoc, vs_produttivo) VALUES (@d, 20001, 1, 'UVADOC', 1000, 'S')", "@d", Ditta)
        Sql("REPLACE INTO tabhhpamc (codditt, pmc_codart, pmc_tipobf, pmc_acquisto) VALUES (@d, 'UVADOC', 1, 1), (@d, 'UVATAV', 1, 1)", "@d", Ditta)
        Sql("REPLACE INTO tabtpbf (codditt, tb_codtpbf, tb_destpbf, tb_tmagazz) VALUES (@d, 1, 'Carico uve', 1)", "@d", Ditta)
        Sql("REPLACE INTO tabmaga (codditt, tb_codmaga, tb_desmaga, tb_magconto) VALUES (@d, 1, 'Magazzino uve', 30001)", "@d", Ditta)
        Risposte()
    End Sub

    ''' <summary>A key of the tool bar, as the user presses it.</summary>
    Private Shared Sub Tasto(ByVal f As Form, ByVal k As Keys)
        DevExpress.XtraBars.BarManager.EseguiScorciatoia(f, k)
        Application.DoEvents()
    End Sub

    ''' <summary>Types a value in a box and leaves it.</summary>
    Private Shared Sub Scrivi(ByVal t As NTSTextBox, ByVal strTesto As String)
        t.Focus()
        t.Text = strTesto
        t.NTSValida()
        Application.DoEvents()
    End Sub

    Private Function Conferimenti() As DataTable
        Return Sql("SELECT * FROM movhhconf WHERE codditt = @d ORDER BY cu_numreg", "@d", Ditta)
    End Function

    <Fact>
    Public Sub Nuovo_SocioUvaLordo_SalvaSospeso()
        Using f = Apri(Of FRM15CONF)()
            Tasto(f, Keys.F2)
            Assert.Equal("1", f.edcu_numreg.Text)
            Scrivi(f.edcu_conto, "20001")
            Scrivi(f.edcu_codart, "uvadoc")
            Scrivi(f.edcu_lordo, "1200")
            Risposte(DialogResult.Yes)
            Tasto(f, Keys.F9)
            Console.WriteLine(String.Join(vbLf, NTSMessaggi.Mostrati))
        End Using
        Dim r = Conferimenti()
        Assert.Equal(1, r.Rows.Count)
        Assert.Equal("SOSPESO", r.Rows(0)("cu_note"))
    End Sub
End Class
