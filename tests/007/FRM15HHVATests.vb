Imports Xunit

<Collection("db")>
Public Class FRM15HHVATests
    ''' <summary>
    ''' Company code scoping every query in this class, so rows of other companies, such as 'ALTRA'
    ''' below, stay out of the assertions.
    ''' </summary>
    Private Const Ditta As String = "T007"

    ''' <summary>
    ''' Runs before each test: two vessel types (A, C) and two vessels, vessel 1 of type A and
    ''' vessel 2 of type C.
    ''' </summary>
    Public Sub New()
        UsaDitta(Ditta)
        Sql("DELETE FROM tabhhva WHERE codditt = @d", "@d", Ditta)
        Sql("DELETE FROM tabhhtv WHERE codditt = @d", "@d", Ditta)
        Sql("INSERT INTO tabhhtv (codditt, tb_codhhtv, tb_deshhtv) VALUES (@d, 'A', 'Acciaio'), (@d, 'C', 'Cemento')", "@d", Ditta)
        Sql("INSERT INTO tabhhva (codditt, tb_codhhva, tb_deshhva, tb_capacita, tb_pezzi, tb_tipovaso) VALUES (@d, 1, 'Vasca 1', 100.5, 1, 'A'), (@d, 2, 'Autoclave 2', 50, 2, 'C')", "@d", Ditta)
        Risposte()
    End Sub

    ''' <summary>
    ''' Ordered by code, so a new vessel with code 5 lands at Rows(2) and vessel 1 at Rows(0).
    ''' </summary>
    Private Function Righe() As DataTable
        Return Sql("SELECT * FROM tabhhva WHERE codditt = @d ORDER BY tb_codhhva", "@d", Ditta)
    End Function

    <Fact>
    Public Sub Apri_ElencaLeVascheDellaDittaESiPosizionaSulCodiceDelParametro()
        ' The "CODV;2" parameter opens the form focused on vessel 2 while still listing both rows.
        Using f = Apri(Of FRM15HHVA)("CODV;2")
            Assert.Equal(2, f.grvTabe.RowCount)
            Assert.Equal("Autoclave 2", f.grvTabe.GetFocusedRowCellValue(f.tb_deshhva))
        End Using
    End Sub

    <Fact>
    Public Sub Nuovo_AggiungeUnaRigaVuota()
        Using f = Apri(Of FRM15HHVA)()
            f.tlbNuovo.PerformClick()
            Assert.Equal(3, f.grvTabe.RowCount)
            ' The added row is focused and its code starts at 0.
            Assert.Equal(0, NTSCInt(f.grvTabe.GetFocusedRowCellValue(f.tb_codhhva)))
        End Using
    End Sub

    <Fact>
    Public Sub Salva_RigaNuovaScrittaInTabhhva()
        Using f = Apri(Of FRM15HHVA)()
            f.tlbNuovo.PerformClick()
            f.grvTabe.SetFocusedRowCellValue(f.tb_codhhva, 5)
            f.grvTabe.SetFocusedRowCellValue(f.tb_deshhva, "Vasca 5")
            f.grvTabe.SetFocusedRowCellValue(f.tb_capacita, 120.5D)
            ' The Yes answer is set before the click, since the save path asks a question that
            ' would otherwise go unanswered.
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
        End Using
        Dim r = Righe()
        Assert.Equal(3, r.Rows.Count)
        Assert.Equal("Vasca 5", r.Rows(2)("tb_deshhva"))
        ' CDec makes the comparison independent of the numeric type the provider returns for the
        ' column.
        Assert.Equal(120.5D, CDec(r.Rows(2)("tb_capacita")))
    End Sub

    <Fact>
    Public Sub Salva_DescrizioneVuota_Rifiutata()
        Using f = Apri(Of FRM15HHVA)()
            f.tlbNuovo.PerformClick()
            f.grvTabe.SetFocusedRowCellValue(f.tb_codhhva, 6)
            Risposte(DialogResult.Yes)
            ' Salva returns False with the mandatory-field message; the later No answer covers the
            ' question asked when the form closes with the pending row, and the table still holds
            ' two rows.
            Assert.False(f.Salva())
            Assert.Contains("Il campo |Descrizione| è obbligatorio", NTSMessaggi.Mostrati)
            Risposte(DialogResult.No)
        End Using
        Assert.Equal(2, Righe().Rows.Count)
    End Sub

    <Fact>
    Public Sub Cancella_ConfermataToglieLaRigaDaTabhhva()
        Using f = Apri(Of FRM15HHVA)("CODV;2")
            Risposte(DialogResult.Yes)
            ' Deletes the focused vessel 2 after the Yes confirmation, leaving only vessel 1.
            f.tlbCancella.PerformClick()
        End Using
        Assert.Equal(1, Righe().Rows.Count)
    End Sub

    <Fact>
    Public Sub Ripristina_RiportaLaDescrizioneSalvata()
        Using f = Apri(Of FRM15HHVA)()
            f.grvTabe.SetFocusedRowCellValue(f.tb_deshhva, "Cambiata")
            Risposte(DialogResult.Yes)
            ' Ripristina reloads the saved description, clears the changed flag, and the database
            ' keeps the original value.
            f.tlbRipristina.PerformClick()
            Assert.Equal("Vasca 1", f.grvTabe.GetFocusedRowCellValue(f.tb_deshhva))
            Assert.False(f.oCleHhva.RecordIsChanged)
        End Using
        Assert.Equal("Vasca 1", Righe().Rows(0)("tb_deshhva"))
    End Sub

    <Fact>
    Public Sub Zoom_SulCodiceDellaRigaNuova_MetteIlCodiceScelto()
        Using f = Apri(Of FRM15HHVA)()
            f.tlbNuovo.PerformClick()
            ' The zoom acts on the active control and focused column, so both must point at the
            ' new row's code cell; the test expects code 1 to be chosen.
            f.ActiveControl = f.grTabe
            f.grvTabe.FocusedColumn = f.tb_codhhva
            f.tlbZoom.PerformClick()
            Assert.Equal(1, NTSCInt(f.grvTabe.GetFocusedRowCellValue(f.tb_codhhva)))
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub StampaVideo_ScriveIlReportConLeVascheDellaDitta()
        ' REPLACE lets reruns reuse the same other-company row, which the report's company filter
        ' must leave out.
        Sql("REPLACE INTO tabhhva (codditt, tb_codhhva, tb_deshhva) VALUES ('ALTRA', 9, 'Altra ditta')")
        Using f = Apri(Of FRM15HHVA)()
            f.tlbStampaVideo.PerformClick()
            ' Last is the most recently written report file.
            Dim testo As String = IO.File.ReadAllText(oMenu.ReportScritti.Last)
            Assert.Contains("BS15HHVA.RPT", testo)
            Assert.Contains("{tabhhva.codditt} = 'T007'", testo)
            Assert.Contains("Autoclave 2", testo)
            Assert.DoesNotContain("Altra ditta", testo)
        End Using
        ' Opened for T007 while the application's company is another: the report is still T007's.
        oMenu.App.Ditta = "ALTRA"
        Using f = CType(oMenu.ApriForm("FRM15HHVA", Ditta), FRM15HHVA)
            f.Show()
            f.tlbStampaVideo.PerformClick()
            Assert.Contains("Autoclave 2", IO.File.ReadAllText(oMenu.ReportScritti.Last))
        End Using
    End Sub

    <Fact>
    Public Sub ImpostaStampante_ApreLaSceltaDellaStampante()
        Using f = Apri(Of FRM15HHVA)()
            f.tlbImpostaStampante.PerformClick()
            Assert.Contains("ReportImposta", NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub Esci_ConRigaModificata_ChiedeSalvaEChiude()
        ' No Using block: Esci is expected to dispose the form itself, which IsDisposed checks.
        Dim f = Apri(Of FRM15HHVA)()
        f.grvTabe.SetFocusedRowCellValue(f.tb_capacita, 99D)
        Risposte(DialogResult.Yes)
        f.tlbEsci.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Contains("Salvare le modifiche apportate?", NTSMessaggi.Mostrati)
        ' The question is answered Yes, so the changed capacity of vessel 1 reaches the database
        ' before the form closes.
        Assert.Equal(99D, CDec(Righe().Rows(0)("tb_capacita")))
    End Sub

    <Fact>
    Public Sub CodiceBloccatoSulleRigheSalvate()
        Using f = Apri(Of FRM15HHVA)()
            ' The code column is locked on saved rows and unlocked on a new one.
            Assert.False(f.tb_codhhva.Enabled)
            f.tlbNuovo.PerformClick()
            Assert.True(f.tb_codhhva.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TipoVaso_MostraLaDescrizioneDiTabhhtvESalvaIlCodice()
        Using f = Apri(Of FRM15HHVA)()
            Dim t As DataGridView = f.grTabe.Table
            ' The grid column is located through its Tag, which holds the form's tb_tipovaso
            ' column object.
            Dim c As Integer = t.Columns.Cast(Of DataGridViewColumn).First(Function(x) x.Tag Is f.tb_tipovaso).Index
            Assert.Equal("Acciaio", t.Rows(0).Cells(c).FormattedValue)
            t.CurrentCell = t.Rows(0).Cells(c)
            t.BeginEdit(True)
            ' Index 1 picks the second entry; the displayed text becomes "Cemento" while code "C"
            ' is what gets saved.
            CType(t.EditingControl, ComboBox).SelectedIndex = 1
            t.EndEdit()
            Assert.Equal("Cemento", t.Rows(0).Cells(c).FormattedValue)
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
        End Using
        Assert.Equal("C", Righe().Rows(0)("tb_tipovaso"))
    End Sub
End Class
