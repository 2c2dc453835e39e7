Imports System.Xml.Linq
Imports Xunit

' The DOP/IGP names (TABHHDI) and their update from the registry stand-in (stubs/Sian), with this
' test's rows in its store and a copy of the shipped schema.xsd in a report folder of its own.
<Collection("db")>
Public Class FRM__HHDITests
    Implements IDisposable
    ''' <summary>
    ''' The company code that keeps this class's rows apart from other tests.
    ''' </summary>
    Private Const Ditta As String = "T021"
    ''' <summary>
    ''' Read when the instance is built, so Dispose can put back the report folder that PreparaSian
    ''' replaces.
    ''' </summary>
    Private ReadOnly strRptDir As String = oMenu.App.RptDir
    ''' <summary>
    ''' A temporary folder of this test's own, so rewriting schema.xsd leaves the copy in the usual
    ''' report folder untouched.
    ''' </summary>
    Private ReadOnly strMiaRpt As String = IO.Path.Combine(IO.Path.GetTempPath, "sytavan-021-rpt")

    Public Sub New()
        UsaDitta(Ditta)
        Sql("DELETE FROM tabhhdi WHERE codditt = @d", "@d", Ditta)
        ' Seeds codes 2 ('Old', opened first) and 3. Neither appears in the registry data built by
        ' PreparaSian.
        Sql("INSERT INTO tabhhdi (codditt, tb_codhhdi, tb_deshhdi, tb_codalt) VALUES (@d, 2, 'Old', ''), (@d, 3, 'Tre', 'P3')", "@d", Ditta)
        ' REPLACE resets the credentials and clears the last update date, so the date checked
        ' after an update comes from this run alone.
        Sql("REPLACE INTO tabhhdibe (codditt, tb_utentews, tb_passwordws, tb_ultaggdopigp) VALUES (@d, 'T021U', 'pw21', NULL)", "@d", Ditta)
        ' Removes the company's articles, so only the article added by PreparaSian refers to a
        ' code.
        Sql("DELETE FROM artico WHERE codditt = @d", "@d", Ditta)
        Risposte()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Restores the report folder after each test, since xUnit builds a new instance per test
        ' and disposes it afterwards.
        oMenu.App.RptDir = strRptDir
    End Sub

    Private Function Righe() As DataTable
        Return Sql("SELECT * FROM tabhhdi WHERE codditt = @d ORDER BY tb_codhhdi", "@d", Ditta)
    End Function

    Private Function Descrizione(ByVal strCodice As String) As String
        ' Filters with the code in quotes and returns Nothing for a missing code, which the
        ' deletion checks rely on.
        Dim r() As DataRow = Righe.Select("tb_codhhdi = '" & strCodice & "'")
        Return If(r.Length = 0, Nothing, CStr(r(0)("tb_deshhdi")))
    End Function

    ''' <summary>The registry's only names 211 and 212 and its user; the table's 2 (description "Old"), 3, 212 (old text), 213 (unused) and 214 (on an article).</summary>
    Private Sub PreparaSian()
        RegistroSian.Avvia()
        Dim reg As XDocument = XDocument.Load(RegistroSian.FileDati)
        ' Removes every dopigp element and any earlier T021U user, so repeated runs leave exactly
        ' the two names and one user added below.
        reg.Root.Elements.Where(Function(e) e.Name = "dopigp" OrElse e.@username = "T021U").Remove()
        ' The user's credentials are those seeded in tabhhdibe by the constructor, so the update
        ' can log in.
        reg.Root.Add(<utente ambiente="reale" username="T021U" password="pw21"/>,
                     <dopigp codice="211" descrizione="Città A" tipologia="DOP" pregresso="P1"/>,
                     <dopigp codice="212" descrizione="B" tipologia="IGP" pregresso=""/>)
        reg.Save(RegistroSian.FileDati)
        ' 212 has old text to replace, 213 is missing from the registry and unused so it can be
        ' deleted, and 214 is also missing but is used by VINO1 below.
        Sql("INSERT INTO tabhhdi (codditt, tb_codhhdi, tb_deshhdi, tb_codalt) VALUES (@d, 212, 'Vecchia', ''), (@d, 213, 'Tolta', ''), (@d, 214, 'In uso', '')", "@d", Ditta)
        Sql("INSERT INTO artico (codditt, ar_codart, ar_descr, ar_hhcoddopigp) VALUES (@d, 'VINO1', 'Vino', '214')", "@d", Ditta)
        IO.Directory.CreateDirectory(strMiaRpt)
        ' Overwrite is on so repeated runs replace the previous copy.
        IO.File.Copy(IO.Path.Combine(strRptDir, "schema.xsd"), IO.Path.Combine(strMiaRpt, "schema.xsd"), True)
        oMenu.App.RptDir = strMiaRpt
    End Sub

    <Fact>
    Public Sub Apri_ElencaINomiDellaDitta()
        Using f = Apri(Of FRM__HHDI)()
            Assert.Equal(2, f.grvHhdi.RowCount)
            Assert.Equal("Old", f.grvHhdi.GetFocusedRowCellValue(f.tb_deshhdi))
        End Using
    End Sub

    <Fact>
    Public Sub Nuovo_SalvatoLasciandoLaRiga_CodiceDoppioRifiutato()
        Using f = Apri(Of FRM__HHDI)()
            f.tlbNuovo.PerformClick()
            ' Code 12 is new. Leaving the row with Yes stores it, and the focus then moves.
            f.grvHhdi.SetFocusedRowCellValue(f.tb_codhhdi, "12")
            f.grvHhdi.SetFocusedRowCellValue(f.tb_deshhdi, "Prova")
            Risposte(DialogResult.Yes)
            f.grvHhdi.FocusedRowHandle = 0
            Assert.Equal(0, f.grvHhdi.FocusedRowHandle)
            Assert.Equal("Prova", Descrizione("12"))
            f.tlbNuovo.PerformClick()
            f.grvHhdi.SetFocusedRowCellValue(f.tb_codhhdi, "12")
            f.grvHhdi.SetFocusedRowCellValue(f.tb_deshhdi, "Doppio")
            Risposte(DialogResult.Yes)
            ' A second '12' is refused on save. The No below drops that row on close, leaving 2, 3
            ' and 12.
            Assert.False(f.Salva())
            Assert.Contains("'Codice' già inserito ", NTSMessaggi.Mostrati)
            Risposte(DialogResult.No)
        End Using
        Assert.Equal(3, Righe.Rows.Count)
    End Sub

    ''' <summary>A code typed and deleted leaves the cell empty, so that leaving the row the part's own check answers.</summary>
    <Fact>
    Public Sub Nuovo_CodiceScrittoECancellato_CampoObbligatorio()
        Using f = Apri(Of FRM__HHDI)()
            ' The grid's DataGridView is edited through its editing control, as typing would do.
            Dim t As DataGridView = f.grHhdi.Table
            f.tlbNuovo.PerformClick()
            Assert.True(t.BeginEdit(True))
            t.EditingControl.Text = "12"
            ' The code is typed and then erased before the row is left.
            t.EditingControl.Text = ""
            Risposte(DialogResult.Yes)
            f.grvHhdi.FocusedRowHandle = 0
            ' The focus stays on the new row, at handle 2, because its save was refused.
            Assert.Equal(2, f.grvHhdi.FocusedRowHandle)
            Assert.Contains("Il campo 'Codice' è obbligatorio.", NTSMessaggi.Mostrati)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub Salva_CodiceODescrizioneVuoti_Rifiutati()
        Using f = Apri(Of FRM__HHDI)()
            f.tlbNuovo.PerformClick()
            f.grvHhdi.SetFocusedRowCellValue(f.tb_deshhdi, "Senza codice")
            Risposte(DialogResult.Yes)
            Assert.False(f.Salva())
            Assert.Contains("Il campo 'Codice' è obbligatorio.", NTSMessaggi.Mostrati)
            f.grvHhdi.SetFocusedRowCellValue(f.tb_codhhdi, "7")
            ' A valid code with an empty description.
            f.grvHhdi.SetFocusedRowCellValue(f.tb_deshhdi, "")
            Risposte(DialogResult.Yes)
            Assert.False(f.Salva())
            Assert.Contains("Il campo 'Descrizione' è obbligatorio.", NTSMessaggi.Mostrati)
            Risposte(DialogResult.No)
        End Using
        ' Neither attempt reached the table.
        Assert.Equal(2, Righe.Rows.Count)
    End Sub

    <Fact>
    Public Sub Cancella_ConfermataToglieIlNome()
        Using f = Apri(Of FRM__HHDI)()
            ' Handle 1 is code 3, so only code 2 is left after the delete.
            f.grvHhdi.FocusedRowHandle = 1
            Risposte(DialogResult.Yes)
            f.tlbCancella.PerformClick()
        End Using
        ' CStr keeps the comparison independent of the column's type.
        Assert.Equal({"2"}, Righe.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("tb_codhhdi"))))
    End Sub

    <Fact>
    Public Sub Ripristina_RiportaLaDescrizioneSalvata()
        Using f = Apri(Of FRM__HHDI)()
            f.grvHhdi.SetFocusedRowCellValue(f.tb_deshhdi, "Cambiata")
            Risposte(DialogResult.Yes)
            ' With Yes, the saved description comes back and the change flag clears. The table
            ' still holds 'Old'.
            f.tlbRipristina.PerformClick()
            Assert.Equal("Old", f.grvHhdi.GetFocusedRowCellValue(f.tb_deshhdi))
            Assert.False(f.oCleHhdi.RecordIsChanged)
        End Using
        Assert.Equal("Old", Descrizione("2"))
    End Sub

    <Fact>
    Public Sub CodiceBloccatoSulleRigheConCodice_LiberoSullaRigaNuova()
        Using f = Apri(Of FRM__HHDI)()
            Assert.False(f.tb_codhhdi.Enabled)
            f.tlbNuovo.PerformClick()
            Assert.True(f.tb_codhhdi.Enabled)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub ValoreUguale_NonSegnato_ValoreNuovo_SegnatoConGRIAGG()
        Using f = Apri(Of FRM__HHDI)()
            Dim eventi As New List(Of String)
            ' The handler records each remote event as its type, a colon, and its message.
            AddHandler f.oCleHhdi.RemoteEvent, Sub(s As Object, ByRef e As NTSEventArgs) eventi.Add(e.TipoEvento & ":" & e.Message)
            ' Writing back the stored value leaves the flag off and raises no event.
            f.grvHhdi.SetFocusedRowCellValue(f.tb_deshhdi, "Old")
            Assert.False(f.oCleHhdi.bHasChanges)
            Assert.Empty(eventi)
            f.grvHhdi.SetFocusedRowCellValue(f.tb_deshhdi, "Nuova")
            Assert.True(f.oCleHhdi.bHasChanges)
            ' A new value raises exactly one GRIAGG event, whose message names the table and the
            ' column separated by '§'.
            Assert.Equal({"GRIAGG:TABHHDI§tb_deshhdi"}, eventi)
            Risposte(DialogResult.No)
        End Using
        Assert.Equal("Old", Descrizione("2"))
    End Sub

    <Fact>
    Public Sub Esci_ConModifichePendenti_ChiedeDiSalvareEChiude()
        ' Not in a Using block, because Esci disposes the form.
        Dim f = Apri(Of FRM__HHDI)()
        f.grvHhdi.SetFocusedRowCellValue(f.tb_deshhdi, "Uscita")
        Risposte(DialogResult.Yes)
        f.tlbEsci.PerformClick()
        Assert.True(f.IsDisposed)
        ' First rather than Single, so any later messages do not matter.
        Assert.Equal("Salvare le modifiche apportate?", NTSMessaggi.Mostrati.First)
        Assert.Equal("Uscita", Descrizione("2"))
    End Sub

    <Fact>
    Public Sub AggiornaDaSian_AggiungeModificaEliminaIlNonUsato_RiscriveLoSchema()
        PreparaSian()
        Using f = Apri(Of FRM__HHDI)()
            ' The answers to the update's two questions, in the order they are asked.
            Risposte(DialogResult.Yes, DialogResult.No)
            f.tlbAggiornaDaSIAN.PerformClick()
            Assert.Contains("Elaborazione terminata", NTSMessaggi.Mostrati)
            ' The grid is reloaded to match the updated table.
            Assert.Equal(Righe.Rows.Count, f.grvHhdi.RowCount)
            Assert.Contains("Aggiornato elenco codici DOP/IGP nel file schema.xsd", IO.File.ReadAllText(f.oCleHhdi.LogFileName))
        End Using
        ' 211 is added with tb_codalt taken from pregresso. The expected description lacks the
        ' accented letter that the registry gives.
        Assert.Equal("Citt A", Descrizione("211"))
        Assert.Equal("P1", CStr(Righe.Select("tb_codhhdi = 211")(0)("tb_codalt")))
        Assert.Equal("B", Descrizione("212"))
        ' 213 and 2 are missing from the registry and not used, so they are deleted. 214 keeps its
        ' text because VINO1 uses it.
        Assert.Null(Descrizione("213"))
        Assert.Null(Descrizione("2"))
        Assert.Equal("In uso", Descrizione("214"))
        Dim xsd As XDocument = XDocument.Load(IO.Path.Combine(strMiaRpt, "schema.xsd"))
        ' Collects the enumeration values under the element named TipoDopIgp, in document order.
        Dim valori = xsd.Descendants.Where(Function(e) CStr(e.@name) = "TipoDopIgp").Descendants.Where(Function(e) e.Name.LocalName = "enumeration").Select(Function(e) CStr(e.@value)).ToList
        ' The schema lists exactly the registry's codes, so 214 stays in the table but not in the
        ' schema.
        Assert.Equal({"211", "212"}, valori)
        Assert.Equal(Today, CDate(Sql("SELECT tb_ultaggdopigp FROM tabhhdibe WHERE codditt = @d", "@d", Ditta).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub AggiornaDaSian_PasswordErrataOCredenzialiMancanti_NessunaModifica()
        PreparaSian()
        ' The wrong password makes the registry read fail. Deleting the credentials row below
        ' triggers the second refusal.
        Sql("UPDATE tabhhdibe SET tb_passwordws = 'sbagliata' WHERE codditt = @d", "@d", Ditta)
        Using f = Apri(Of FRM__HHDI)()
            Risposte(DialogResult.Yes, DialogResult.No)
            f.tlbAggiornaDaSIAN.PerformClick()
            Assert.Contains("Errore durante la lettura dei dati dal SIAN. Aggiornamento interrotto.", NTSMessaggi.Mostrati)
            Sql("DELETE FROM tabhhdibe WHERE codditt = @d", "@d", Ditta)
            Risposte(DialogResult.Yes, DialogResult.No)
            f.tlbAggiornaDaSIAN.PerformClick()
            Assert.Contains("Mancano le credenziali SIAN nella tabella dati generali. Aggiornamento interrotto.", NTSMessaggi.Mostrati)
        End Using
        ' Both refusals leave all five rows (2, 3, 212, 213, 214) and the old 212 text as they
        ' were.
        Assert.Equal(5, Righe.Rows.Count)
        Assert.Equal("Vecchia", Descrizione("212"))
        ' The schema was not rewritten.
        Assert.DoesNotContain("211", IO.File.ReadAllText(IO.Path.Combine(strMiaRpt, "schema.xsd")))
    End Sub

    <Fact>
    Public Sub VisualizzaLog_DopoLAggiornamento_AprendoIlFile()
        PreparaSian()
        Using f = Apri(Of FRM__HHDI)()
            f.tlbVislog.PerformClick()
            ' Before any update there is no log file to open.
            Assert.Contains("File di log '||' non trovato.", NTSMessaggi.Mostrati)
            Risposte(DialogResult.Yes, DialogResult.No)
            f.tlbAggiornaDaSIAN.PerformClick()
            ' Cleared so Single sees only the process started by the next click.
            ProcessiAvviati.Clear()
            f.tlbVislog.PerformClick()
            ' The log opens in notepad with its own file name.
            Assert.Equal("notepad " & f.oCleHhdi.LogFileName, ProcessiAvviati.Single)
            Dim testo As String = IO.File.ReadAllText(f.oCleHhdi.LogFileName)
            Assert.Contains("Codici aggiunti:", testo)
            ' The log lists the added codes and the article VINO1.
            Assert.Contains("-- Articolo: VINO1", testo)
        End Using
    End Sub
End Class
