Imports Xunit

<Collection("db")>
Public Class FRM15RIGUTests
    ''' <summary>
    ''' Company code that scopes every row this class writes and deletes.
    ''' </summary>
    Private Const Ditta As String = "T013"

    Public Sub New()
        UsaDitta(Ditta)
        Sql("DELETE FROM movhhconf WHERE codditt = @d", "@d", Ditta)
        ' Refractometer addresses are stored under a prog ending in the company code; clearing
        ' them means each test starts with no address for any centre.
        Sql("DELETE FROM hostsettings WHERE prog LIKE @p", "@p", "%|" & Ditta)
        Sql("REPLACE INTO tabhhra (codditt, tb_codhhra, tb_deshhra) VALUES (@d, 1, 'Centro Nord'), (@d, 2, 'Centro Sud')", "@d", Ditta)
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1) VALUES (@d, 20001, 'Rossi Mario'), (@d, 20002, 'Bianchi Anna')", "@d", Ditta)
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr) VALUES (@d, 'UVADOC', 'Uva Barbera DOC')", "@d", Ditta)
        ' 1 and 5 wait for their grade at centre 1, 2 has it, 3 is at centre 2, 4 is of the year before.
        Conferimento(2024, 1, 1, 20001, 1200, 0)
        Conferimento(2024, 1, 2, 20001, 900, 17)
        Conferimento(2024, 2, 3, 20002, 800, 0)
        Conferimento(2023, 1, 4, 20001, 700, 0)
        Conferimento(2024, 1, 5, 20002, 600, 0)
        Risposte()
    End Sub

    ''' <summary>
    ''' Every delivery is of article UVADOC, dated 20 September of its year and noted SOSPESO. A
    ''' grade of 0 is what keeps a delivery in the form's list of those still awaiting a grade.
    ''' </summary>
    Private Sub Conferimento(ByVal nAnno As Integer, ByVal nCentro As Integer, ByVal nNumreg As Integer, ByVal nConto As Integer, ByVal dLordo As Decimal, ByVal dGrado As Decimal)
        Sql("INSERT INTO movhhconf (codditt, cu_anno, cu_centro, cu_numreg, cu_datareg, cu_conto, cu_codart, cu_lordo, cu_gradouva, cu_note) VALUES (@d, @a, @c, @n, @dt, @co, 'UVADOC', @l, @g, 'SOSPESO')",
            "@d", Ditta, "@a", nAnno, "@c", nCentro, "@n", nNumreg, "@dt", New Date(nAnno, 9, 20), "@co", nConto, "@l", dLordo, "@g", dGrado)
    End Sub

    Private Shared Function Numeri(ByVal v As NTSGridView, ByVal c As NTSGridColumn) As Integer()
        ' Reads column c of every row in view order, as integers, so the tests check both which
        ' deliveries are shown and their order.
        Return Enumerable.Range(0, v.RowCount).Select(Function(i) NTSCInt(v.GetRowCellValue(i, c))).ToArray
    End Function

    Private Function Grado(ByVal nNumreg As Integer) As Decimal
        ' Reads the stored grade straight from the table; Rows(0) throws when no delivery has that
        ' number.
        Return CDec(Sql("SELECT cu_gradouva FROM movhhconf WHERE codditt = @d AND cu_numreg = @n", "@d", Ditta, "@n", nNumreg).Rows(0)(0))
    End Function

    ''' <summary>A reading of the refractometer, as the entity hands it to the form.</summary>
    Private Shared Sub Lettura(ByVal f As FRM15RIGU, ByVal strGrado As String)
        ' The grade text keeps the decimal comma the user would see, such as 18,40.
        f.oCleConf.ThrowRemoteEvent(New NTSEventArgs("AGGGRADO:" & strGrado, ""))
    End Sub

    Private Shared Function Letto(ByVal f As FRM15RIGU) As NTSTextBoxNum
        ' The grade box is found by its name, edGrado.
        Return Controllo(Of NTSTextBoxNum)(f, "edGrado")
    End Function

    <Fact>
    Public Sub Apri_ElencaIConferimentiDelCentroSenzaGrado()
        Using f = Apri(Of FRM15RIGU)()
            ' Centre 1 in 2024 without a grade gives deliveries 1 and 5; delivery 2 already has
            ' 17, delivery 3 is at centre 2 and delivery 4 is from 2023.
            Assert.Equal({1, 5}, Numeri(f.grvSeconf, f.cu_numreg))
            Assert.Equal("Rossi Mario", f.grvSeconf.GetRowCellValue(0, f.xx_conto))
            ' The zero grade is shown with two decimals and a comma.
            Assert.Equal("0,00", f.grSeconf.Table.Rows(0).Cells("cu_gradouva").FormattedValue)
        End Using
    End Sub

    <Fact>
    Public Sub CambioCentro_ElencoEIndirizzoDelRifrattometro()
        ' Only centre 2 gets an address (the key ending in 2), so the address is empty while
        ' centre 1 is selected and appears once index 1, centre 2, is chosen.
        Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES (@p, 'OPZIONI', '.', 'PDB_IndirizzoIPRifrattometro2', 'http://127.0.0.1:8098')", "@p", "BS15RIGU|" & Ditta)
        Using f = Apri(Of FRM15RIGU)()
            Assert.Equal("", f.oCleConf.PDB_IndirizzoIPRifrattometro)
            f.cbcu_centro.SelectedIndex = 1
            ' Centre 2 lists only delivery 3.
            Assert.Equal({3}, Numeri(f.grvSeconf, f.cu_numreg))
            Assert.Equal("http://127.0.0.1:8098", f.oCleConf.PDB_IndirizzoIPRifrattometro)
        End Using
    End Sub

    <Fact>
    Public Sub Rifrattometro_LetturaOgniCinqueSecondi()
        ' The instrument is set to read 18.5 and started before its address is stored for centre
        ' 1, the centre the form opens on.
        Strumenti.Grado = 18.5D
        Strumenti.Avvia()
        Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES (@p, 'OPZIONI', '.', 'PDB_IndirizzoIPRifrattometro1', @u)", "@p", "BS15RIGU|" & Ditta, "@u", Strumenti.IndirizzoRifrattometro)
        Using f = Apri(Of FRM15RIGU)()
            ' Polls for up to 12 seconds, pumping the message loop with DoEvents so the form can
            ' process the reading; this covers two five-second intervals with room to spare.
            Dim fine As Date = Now.AddSeconds(12)
            While Letto(f).TextDec = 0 AndAlso Now < fine
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            End While
            Assert.Equal(18.5D, Letto(f).TextDec)
        End Using
    End Sub

    <Fact>
    Public Sub LetturaGrado_NoContinuaSiSalvaLaMediaAnnullaRicomincia()
        Using f = Apri(Of FRM15RIGU)()
            Lettura(f, "18,40")
            ' Each answer is queued before F7, so it replies to the question that F7 raises.
            Risposte(DialogResult.No)
            DevExpress.XtraBars.BarManager.EseguiScorciatoia(f, Keys.F7)
            ' Answering No keeps the reading without saving it and reports the last grade, 18,4.
            Assert.Contains("Ultimo grado letto: 18,4", NTSMessaggi.Mostrati.Last)
            Lettura(f, "18,80")
            Risposte(DialogResult.Yes)
            DevExpress.XtraBars.BarManager.EseguiScorciatoia(f, Keys.F7)
            ' After Yes the two readings are averaged, (18,4 + 18,8) / 2 = 18,6, and saved on
            ' delivery 1, which then leaves the list so only delivery 5 remains.
            Assert.Contains("Media grado letto: 18,6", NTSMessaggi.Mostrati.Last)
            Assert.Equal(18.6D, Grado(1))
            Assert.Equal({5}, Numeri(f.grvSeconf, f.cu_numreg))
            Lettura(f, "20")
            ' Cancel discards the reading of 20, so the next Yes saves 19 alone on delivery 5
            ' rather than averaging it with 20.
            Risposte(DialogResult.Cancel)
            DevExpress.XtraBars.BarManager.EseguiScorciatoia(f, Keys.F7)
            Lettura(f, "19")
            Risposte(DialogResult.Yes)
            DevExpress.XtraBars.BarManager.EseguiScorciatoia(f, Keys.F7)
        End Using
        Assert.Equal(19D, Grado(5))
    End Sub

    ''' <summary>The list is read-only: a double click on a cell of the only delivery starts no edit, that the reload would end on no row.</summary>
    <Fact>
    Public Sub LetturaGrado_DopoDoppioClicSuUnaCella_SalvaSenzaErrori()
        ' With delivery 5 removed, delivery 1 is the only row, and saving its grade empties the
        ' list.
        Sql("DELETE FROM movhhconf WHERE codditt = @d AND cu_numreg = 5", "@d", Ditta)
        Using f = Apri(Of FRM15RIGU)()
            Dim t As DataGridView = f.grSeconf.Table
            t.CurrentCell = t.Rows(0).Cells(7)
            ' Cell 7 becomes current, but BeginEdit returns False because the grid allows no edit.
            Assert.False(t.BeginEdit(True))
            Lettura(f, "18,50")
            Risposte(DialogResult.Yes)
            DevExpress.XtraBars.BarManager.EseguiScorciatoia(f, Keys.F7)
            ' DoEvents lets the messages pending after the reload run before the check that only
            ' the grade message appeared.
            Application.DoEvents()
            Assert.Equal(1, NTSMessaggi.Mostrati.Count)
            Assert.Equal(18.5D, Grado(1))
            Assert.Equal(0, f.grvSeconf.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub Esci_ChiudeSenzaDomande()
        ' Not in a Using block, since the exit click has to dispose the form; no messages shown
        ' means it asked nothing.
        Dim f = Apri(Of FRM15RIGU)()
        f.tlbEsci.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Empty(NTSMessaggi.Mostrati)
    End Sub

    ''' <summary>The delivery lookup as the host's zoom opens it (RunZoomNet), with what the user does in it.</summary>
    Private Function Selezione(ByVal azione As Action(Of FRM15SECO)) As CLE__CLDP
        Dim p As Object = New CLE__CLDP With {.nAnno = 2024}
        ' The action is queued before RunZoomNet so it is ready when the lookup opens; it receives
        ' the form cast to FRM15SECO.
        CLE__MENU.AzioniZoomNet.Enqueue(Sub(f) azione(CType(f, FRM15SECO)))
        Assert.True(oMenu.RunZoomNet("SytaVan", "FRM15SECO", "", "BN15CONF", "ZOOMCONFERIMENTI", Ditta, p))
        ' The same parameters object is read back after RunZoomNet returns, carrying the user's
        ' choice.
        Return CType(p, CLE__CLDP)
    End Function

    <Fact>
    Public Sub Selezione_RicercaPerSocioEInvio_RendeNumeroECentro()
        Dim righe As Integer = 0
        Dim p = Selezione(Sub(f)
                              f.edContoDa.Text = "20002"
                              f.edContoDa.NTSValida()
                              ' Partner 20002 entered as the lower bound is copied to the upper
                              ' bound.
                              Assert.Equal("20002", f.edContoA.Text)
                              f.cmdRicerca.PerformClick()
                              ' The count is stored here and asserted outside the lambda once the
                              ' lookup has closed; partner 20002 has deliveries 3 and 5 in 2024.
                              righe = f.grvSeconf.RowCount
                              f.edDaCentro.Text = "1"
                              f.edDaCentro.NTSValida()
                              ' Adding centre 1 leaves only delivery 5.
                              f.cmdRicerca.PerformClick()
                              Assert.Equal(1, f.grvSeconf.RowCount)
                              f.grSeconf.Table.Focus()
                              ' OnKeyDown is protected, so it is called through reflection to
                              ' press Enter on the grid, which confirms the current row.
                              GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.grSeconf.Table, {New KeyEventArgs(Keys.Enter)})
                          End Sub)
        Assert.Equal(2, righe)
        ' The choice comes back as strOut S, delivery number 5 and its centre, 1, in nMagaz.
        Assert.Equal({"S", "5", "1"}, {p.strOut, p.lNumreg.ToString, p.nMagaz.ToString})
    End Sub

    <Fact>
    Public Sub Selezione_Annulla_NessunaScelta()
        Dim p = Selezione(Sub(f)
                              f.cmdRicerca.PerformClick()
                              f.cmdAnnulla.PerformClick()
                          End Sub)
        ' Cancelling leaves strOut empty.
        Assert.Equal("", p.strOut)
    End Sub
End Class
