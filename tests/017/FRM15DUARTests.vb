Imports Xunit

<Collection("db")>
Public Class FRM15DUARTests
    Private Const Ditta As String = "T017"

    Public Sub New()
        UsaDitta(Ditta)
        ' artico is cleared too, because the duplication writes new articles into it.
        For Each t As String In {"artico", "distbas", "movdis"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        ' A carries bill DB1 and year 2022, and C1 and C2 are its components. ESIST is an existing
        ' code for the tests that reuse one.
        Sql("INSERT INTO artico (codditt, ar_codart, ar_descr, ar_desint, ar_unmis, ar_coddb, ar_hhannata) VALUES (@d, 'A', 'Vino A', 'Rosso', 'LT', 'DB1', 2022), (@d, 'C1', 'Bottiglia', '0,75', 'PZ', '', 0), (@d, 'C2', 'Tappo', '', 'PZ', '', 0), (@d, 'ESIST', 'Articolo esistente', 'seconda', 'PZ', '', 0)", "@d", Ditta)
        Sql("INSERT INTO distbas (codditt, db_coddb) VALUES (@d, 'DB1')", "@d", Ditta)
        ' DB1 has two rows: C1 with quantity 1 and C2 with quantity 2.
        Sql("INSERT INTO movdis (codditt, md_coddb, md_riga, md_codfigli, md_quant) VALUES (@d, 'DB1', 1, 'C1', 1), (@d, 'DB1', 2, 'C2', 2)", "@d", Ditta)
        Risposte()
    End Sub

    ''' <summary>The form with article code typed and validated, as Tab out of the box.</summary>
    Private Shared Function ApriCon(ByVal strCodart As String) As FRM15DUAR
        Dim f = Apri(Of FRM15DUAR)()
        f.edCodart.Text = strCodart
        ' Validation runs as it would on leaving the box, which loads the article and its bill
        ' into the grid.
        f.edCodart.NTSValida()
        Return f
    End Function

    Private Shared Function Colonna(ByVal f As FRM15DUAR, ByVal c As NTSGridColumn) As String()
        ' Reads column c for row indexes 0 to RowCount - 1, so an empty grid gives an empty array.
        Return Enumerable.Range(0, f.grvTabe.RowCount).Select(Function(i) NTSCStr(f.grvTabe.GetRowCellValue(i, c))).ToArray
    End Function

    <Fact>
    Public Sub Codart_MostraLArticoloEIComponentiDellaDistinta()
        ' Lowercase "a" is accepted and shown upper-cased as A.
        Using f = ApriCon("a")
            Assert.Equal("A", f.edCodart.Text)
            Assert.Equal("Vino A", f.xxCodart.Text)
            Assert.Equal({"A", "C1", "C2"}, Colonna(f, f.ar_codart))
            ' Level 0 is the article itself, and level 1 is each component of its bill.
            Assert.Equal({"0", "1", "1"}, f.dsTabe.Tables("DUPARTICO").Rows.Cast(Of DataRow).Select(Function(r) NTSCStr(r("xx_livello"))).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub Codart_Inesistente_MessaggioECampiVuoti()
        Using f = ApriCon("zz")
            ' An unknown code clears both the box and the grid.
            Assert.Contains("Codice articolo non corretto", NTSMessaggi.Mostrati)
            Assert.Equal("", f.edCodart.Text)
            Assert.Equal(0, f.grvTabe.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub NuovoCodice_MaiuscoloConITestiDellArticoloSeEsiste()
        Using f = ApriCon("A")
            ' A new code is upper-cased. If it matches an existing article, that article's
            ' description and internal description are copied in.
            f.grvTabe.SetFocusedRowCellValue(f.new_codart, "esist")
            Assert.Equal("ESIST", f.grvTabe.GetFocusedRowCellValue(f.new_codart))
            Assert.Equal("Articolo esistente", f.grvTabe.GetFocusedRowCellValue(f.new_descr))
            Assert.Equal("seconda", f.grvTabe.GetFocusedRowCellValue(f.new_desint))
            f.grvTabe.SetFocusedRowCellValue(f.new_codart, "b01")
            Assert.Equal("B01", f.grvTabe.GetFocusedRowCellValue(f.new_codart))
            ' A code with no matching article leaves the description empty, replacing the texts
            ' copied for ESIST.
            Assert.Equal("", f.grvTabe.GetFocusedRowCellValue(f.new_descr))
            f.grvTabe.SetFocusedRowCellValue(f.new_coddb, "db2")
            ' The bill code is upper-cased too.
            Assert.Equal("DB2", f.grvTabe.GetFocusedRowCellValue(f.new_coddb))
        End Using
    End Sub

    <Fact>
    Public Sub Elabora_DuplicaArticoloEDistintaConIComponentiRinominati()
        Using f = ApriCon("A")
            f.grvTabe.SetFocusedRowCellValue(f.new_codart, "B")
            f.grvTabe.SetFocusedRowCellValue(f.new_descr, "Vino B")
            f.grvTabe.SetFocusedRowCellValue(f.new_hhannata, 2023)
            f.grvTabe.SetFocusedRowCellValue(f.new_coddb, "DB2")
            ' Row 1 is C1, and writing to the DataTable directly bypasses the grid. Row 2, C2,
            ' keeps its own code, so the new bill lists C1B then C2.
            f.dsTabe.Tables("DUPARTICO").Rows(1)("new_codart") = "C1B"
            f.ckListini.Checked = True
            f.tlbElabora.PerformClick()
            ' Processing clears the grid and the code box.
            Assert.Equal(0, f.grvTabe.RowCount)
            Assert.Equal("", f.edCodart.Text)
        End Using
        Dim b = Sql("SELECT * FROM artico WHERE codditt = @d AND ar_codart = 'B'", "@d", Ditta).Rows(0)
        ' The typed description, year and bill are used, while the unit LT is copied from A.
        Assert.Equal({"Vino B", "LT", "DB2", "2023"}, {b("ar_descr"), b("ar_unmis"), b("ar_coddb"), b("ar_hhannata")}.Select(Function(v) NTSCStr(v)).ToArray)
        ' C1B copies the unit PZ from C1.
        Assert.Equal("PZ", Sql("SELECT ar_unmis FROM artico WHERE codditt = @d AND ar_codart = 'C1B'", "@d", Ditta).Rows(0)(0))
        Assert.Equal(1, Sql("SELECT * FROM distbas WHERE codditt = @d AND db_coddb = 'DB2'", "@d", Ditta).Rows.Count)
        Assert.Equal({"C1B", "C2"}, Sql("SELECT md_codfigli FROM movdis WHERE codditt = @d AND md_coddb = 'DB2' ORDER BY md_riga", "@d", Ditta).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray)
        ' The source article is left unchanged.
        Assert.Equal("Vino A", Sql("SELECT ar_descr FROM artico WHERE codditt = @d AND ar_codart = 'A'", "@d", Ditta).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Elabora_CodiceGiaEsistente_NonRiscrittoMaPrendeLaDistinta()
        Using f = ApriCon("A")
            f.grvTabe.SetFocusedRowCellValue(f.new_codart, "ESIST")
            f.grvTabe.SetFocusedRowCellValue(f.new_descr, "Altro testo")
            f.grvTabe.SetFocusedRowCellValue(f.new_coddb, "DB9")
            f.tlbElabora.PerformClick()
        End Using
        Dim r = Sql("SELECT ar_descr, ar_coddb FROM artico WHERE codditt = @d AND ar_codart = 'ESIST'", "@d", Ditta).Rows(0)
        ' ESIST keeps its own description despite the typed text, yet it takes bill DB9.
        Assert.Equal("Articolo esistente", r("ar_descr"))
        Assert.Equal("DB9", r("ar_coddb"))
        ' DB9 receives both component rows of DB1.
        Assert.Equal(2, Sql("SELECT * FROM movdis WHERE codditt = @d AND md_coddb = 'DB9'", "@d", Ditta).Rows.Count)
    End Sub

    <Fact>
    Public Sub DomandeDellEntity_RisposteAutomatiche()
        Using f = Apri(Of FRM15DUAR)()
            ' Builds an event with a type and a text, raises it through oCleTabe, and returns the
            ' RetValue that the form's handler set.
            Dim risposta = Function(strTipo As String, strTesto As String)
                               Dim e As New NTSEventArgs(strTipo, strTesto)
                               f.oCleTabe.ThrowRemoteEvent(e)
                               Return e.RetValue
                           End Function
            ' The three known texts are answered without a dialog. Any other text goes to a dialog
            ' and takes the queued answer.
            Assert.Equal("OK", risposta("MSG_YES", "Non esiste distinta base per questo articolo"))
            Assert.Equal("OK", risposta("MSG_YESNO", "L'articolo possiede un Codice Distinta Base."))
            Assert.Equal("YES", risposta("MSG_YESNO", "Salvare l'articolo appena creato?"))
            ' No is queued, so the unknown question returns "NO" and is recorded as shown.
            Risposte(DialogResult.No)
            Assert.Equal("NO", risposta("MSG_YESNO", "Altra domanda?"))
            Assert.Contains("Altra domanda?", NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub CambioRiga_ChiedeDiSalvare_SiLasciaLaRiga_NoLaRipristina()
        Using f = ApriCon("A")
            ' Saves the component's original new code, to check later that No restores it.
            Dim strC1 As String = NTSCStr(f.grvTabe.GetRowCellValue(1, f.new_codart))
            f.grvTabe.SetFocusedRowCellValue(f.new_codart, "B")
            Risposte(DialogResult.Yes)
            ' With Yes queued, moving the focus keeps the edit to row 0 and lets the move to row 1
            ' happen.
            f.grvTabe.FocusedRowHandle = 1
            Assert.Contains("Salvare le modifiche apportate?", NTSMessaggi.Mostrati)
            Assert.Equal(1, f.grvTabe.FocusedRowHandle)
            Assert.Equal("B", NTSCStr(f.grvTabe.GetRowCellValue(0, f.new_codart)))
            f.grvTabe.SetFocusedRowCellValue(f.new_codart, "C1X")
            Risposte(DialogResult.No)
            ' With No queued, leaving row 1 restores its original code instead of C1X.
            f.grvTabe.FocusedRowHandle = 2
            Assert.Equal({"B", strC1}, {NTSCStr(f.grvTabe.GetRowCellValue(0, f.new_codart)), NTSCStr(f.grvTabe.GetRowCellValue(1, f.new_codart))})
            f.tlbElabora.PerformClick()
        End Using
        ' Because the edit was undone, processing creates no C1X article.
        Assert.Equal(0, Sql("SELECT * FROM artico WHERE codditt = @d AND ar_codart = 'C1X'", "@d", Ditta).Rows.Count)
    End Sub

    <Fact>
    Public Sub ZoomSulCodiceEdEsci()
        ' There is no Using block here because Esci itself must dispose the form, as the last
        ' assert checks.
        Dim f = Apri(Of FRM15DUAR)()
        f.ActiveControl = f.edCodart
        NTSZOOM.Scelte.Enqueue("A")
        f.tlbZoom.PerformClick()
        Assert.Equal("A", f.edCodart.Text)
        f.tlbEsci.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
