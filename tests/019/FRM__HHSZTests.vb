Imports Xunit

''' <summary>
''' The jobs of the code-grid template (019 FRM__HHSZ, 032 FRM__HHEB, 034 FRM__HHOP, 039 FRM__HHMT),
''' one test a job, run for each form by its own class: a table tabHH.. with code, description and
''' the form's other columns, given as (column, value) pairs of the row typed in.
''' </summary>
Public MustInherit Class GrigliaCodiciTests(Of T As Form)
    ''' <summary>
    ''' Ditta is the company code that every query in this class filters on. Sigla is the suffix
    ''' shared by the table (tab &amp; Sigla), the code and description columns (tb_cod/tb_des &amp;
    ''' Sigla), and the grid and entity members, where it appears with its first letter upper-cased.
    ''' </summary>
    Protected ReadOnly Ditta, Sigla As String
    Protected ReadOnly Altre As New List(Of KeyValuePair(Of String, Object))

    ''' <summary>
    ''' altre() is read two items at a time, as column name then value; for FRM__HHSZ that is
    ''' tb_desvino/"Rosso dei colli" and tb_tipozona/"Collina".
    ''' </summary>
    Protected Sub New(ByVal strDitta As String, ByVal strSigla As String, ParamArray altre() As Object)
        Ditta = strDitta
        Sigla = strSigla
        For i As Integer = 0 To altre.Length - 1 Step 2
            Me.Altre.Add(New KeyValuePair(Of String, Object)(CStr(altre(i)), altre(i + 1)))
        Next
        UsaDitta(Ditta)
        ' The company's rows are deleted before seeding, so every test starts from the same two
        ' rows whatever an earlier test left behind.
        Sql("DELETE FROM tab" & Sigla & " WHERE codditt = @d", "@d", Ditta)
        ' With the two extra columns of FRM__HHSZ, campi becomes ", tb_desvino, tb_tipozona" and
        ' valori becomes ", @v0, @v1". Both are appended after the fixed code and description.
        Dim campi As String = String.Join("", Me.Altre.Select(Function(a) ", " & a.Key))
        Dim valori As String = String.Join("", Me.Altre.Select(Function(a, n) ", @v" & n))
        ' A flat name/value list: "@d", Ditta, "@v0", value 0, "@v1", value 1, in the same order
        ' as valori.
        Dim par As New List(Of Object) From {"@d", Ditta}
        For n As Integer = 0 To Me.Altre.Count - 1
            par.AddRange({"@v" & n, Me.Altre(n).Value})
        Next
        ' Both seeded rows get the same extra values, so the checks on the focused row hold for
        ' whichever row is shown first.
        Sql("INSERT INTO tab" & Sigla & " (codditt, tb_cod" & Sigla & ", tb_des" & Sigla & campi & ") VALUES (@d, '12', 'Dodici'" & valori & "), (@d, 'X9', 'Ics nove'" & valori & ")", par.ToArray)
        Risposte()
    End Sub

    Protected Function Righe() As DataTable
        ' Sorted by code, so row 0 is '12' and row 2 is 'X9'. A new code 'A1' sorts between them,
        ' at index 1.
        Return Sql("SELECT * FROM tab" & Sigla & " WHERE codditt = @d ORDER BY tb_cod" & Sigla, "@d", Ditta)
    End Function

    ''' <summary>The form's grid view (grvHh..), by name.</summary>
    Protected Function Griglia(ByVal f As Object) As NTSGridView
        ' For example, "hhsz" gives grvHhsz. The member is read by name because T is only known to
        ' be a Form.
        Return CType(CallByName(f, "grv" & StrConv(Sigla, VbStrConv.ProperCase), CallType.Get), NTSGridView)
    End Function

    <Fact>
    Public Sub Apri_MostraLeRigheDellaDittaConTutteLeColonne()
        Using frm = Apri(Of T)()
            Dim g = Griglia(frm)
            Assert.Equal(2, g.RowCount)
            ' The grid opens focused on the first row by code, '12', with every extra column
            ' loaded.
            Assert.Equal("12", g.GetFocusedRowCellValue("tb_cod" & Sigla))
            Assert.Equal("Dodici", g.GetFocusedRowCellValue("tb_des" & Sigla))
            For Each a In Altre
                Assert.Equal(NTSCStr(a.Value), NTSCStr(g.GetFocusedRowCellValue(a.Key)))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Nuovo_AggiungeUnaRigaVuotaInFondo()
        Using frm = Apri(Of T)()
            Dim f As Object = frm, g = Griglia(frm)
            ' f is typed Object so the toolbar buttons of each form are reached late-bound by
            ' name.
            f.tlbNuovo.PerformClick()
            Assert.Equal(3, g.RowCount)
            ' The new row is added after the two saved rows, so its handle is 2 and it takes the
            ' focus.
            Assert.Equal(2, g.FocusedRowHandle)
            Assert.Equal("", NTSCStr(g.GetFocusedRowCellValue("tb_cod" & Sigla)))
        End Using
    End Sub

    <Fact>
    Public Sub CambioRiga_ConSi_SalvaLaRigaNuovaInTabella()
        Using frm = Apri(Of T)()
            Dim f As Object = frm, g = Griglia(frm)
            f.tlbNuovo.PerformClick()
            g.SetFocusedRowCellValue("tb_cod" & Sigla, "A1")
            g.SetFocusedRowCellValue("tb_des" & Sigla, "Nuova")
            For Each a In Altre
                g.SetFocusedRowCellValue(a.Key, a.Value)
            Next
            ' Yes is queued before the focus change because leaving a modified row asks whether to
            ' save.
            Risposte(DialogResult.Yes)
            g.FocusedRowHandle = 0
            Assert.Equal(0, g.FocusedRowHandle)
            ' The row moves only after the save, and the question is asked exactly once.
            Assert.Equal("Salvare le modifiche apportate?", NTSMessaggi.Mostrati.Single)
        End Using
        Dim r = Righe()
        Assert.Equal(3, r.Rows.Count)
        ' Index 1 is the saved 'A1' row, which sorts between '12' and 'X9'.
        Assert.Equal("Nuova", r.Rows(1)("tb_des" & Sigla))
        For Each a In Altre
            Assert.Equal(NTSCStr(a.Value), NTSCStr(r.Rows(1)(a.Key)))
        Next
    End Sub

    <Fact>
    Public Sub Cancella_Confermata_TolieLaRigaDallaTabella()
        Using frm = Apri(Of T)()
            Dim f As Object = frm, g = Griglia(frm)
            ' Handle 1 is 'X9'. After the confirmed delete, only '12' is left in the grid and in
            ' the table.
            g.FocusedRowHandle = 1
            Risposte(DialogResult.Yes)
            f.tlbCancella.PerformClick()
            Assert.Equal(1, g.RowCount)
        End Using
        Assert.Equal("12", Righe().Rows.Cast(Of DataRow).Single()("tb_cod" & Sigla))
    End Sub

    <Fact>
    Public Sub Ripristina_RiportaIlValoreSalvato()
        Using frm = Apri(Of T)()
            Dim f As Object = frm, g = Griglia(frm)
            g.SetFocusedRowCellValue("tb_des" & Sigla, "Cambiata")
            Risposte(DialogResult.Yes)
            ' Yes confirms the restore: the edited description returns to 'Dodici' and the entity
            ' no longer reports a change.
            f.tlbRipristina.PerformClick()
            Assert.Equal("Dodici", g.GetFocusedRowCellValue("tb_des" & Sigla))
            Assert.False(CallByName(f, "oCle" & StrConv(Sigla, VbStrConv.ProperCase), CallType.Get).RecordIsChanged)
        End Using
        Assert.Equal("Dodici", Righe().Rows(0)("tb_des" & Sigla))
    End Sub

    <Fact>
    Public Sub Codice_BloccatoSulleRigheSalvate_LiberoSullaRigaNuova()
        Using frm = Apri(Of T)()
            Dim f As Object = frm, g = Griglia(frm)
            ' The code column is a form member with the same name as the column.
            Dim colCodice As NTSGridColumn = CallByName(frm, "tb_cod" & Sigla, CallType.Get)
            Assert.False(colCodice.Enabled)
            g.FocusedRowHandle = 1
            ' Locked on both saved rows, it is unlocked only once the new row is focused.
            Assert.False(colCodice.Enabled)
            f.tlbNuovo.PerformClick()
            Assert.True(colCodice.Enabled)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub ZoomGuidaEsci_EsciConModifiche_ChiedeDiSalvareEChiude()
        ' Not in a Using block, because Esci has to dispose the form itself.
        Dim frm = Apri(Of T)()
        Dim f As Object = frm, g = Griglia(frm)
        g.SetFocusedRowCellValue("tb_des" & Sigla, "Modificata")
        f.tlbZoom.PerformClick()
        f.tlbGuida.PerformClick()
        ' DoEvents lets anything queued by Zoom and Guida run before the check that the edit
        ' survived.
        Application.DoEvents()
        Assert.Equal("Modificata", g.GetFocusedRowCellValue("tb_des" & Sigla))
        Risposte(DialogResult.Yes)
        ' Closing with a pending edit asks once; Yes stores 'Modificata' on row '12'.
        f.tlbEsci.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.Equal("Salvare le modifiche apportate?", NTSMessaggi.Mostrati.Single)
        Assert.Equal("Modificata", Righe().Rows(0)("tb_des" & Sigla))
    End Sub
End Class

<Collection("db")>
Public Class FRM__HHSZTests
    Inherits GrigliaCodiciTests(Of FRM__HHSZ)

    Public Sub New()
        ' Every inherited test runs on FRM__HHSZ with table suffix "hhsz" and these two extra
        ' columns.
        MyBase.New("T019", "hhsz", "tb_desvino", "Rosso dei colli", "tb_tipozona", "Collina")
    End Sub

    ' The rules the template's save rests on, tested once here for the four forms.

    <Fact>
    Public Sub Salva_CodiceODescrizioneMancanti_OCodiceGiaInserito_Rifiutati()
        Using f = Apri(Of FRM__HHSZ)()
            f.tlbNuovo.PerformClick()
            f.grvHhsz.SetFocusedRowCellValue(f.tb_deshhsz, "Senza codice")
            ' One Yes for each of the three Salva calls. Their save questions are filtered out at
            ' the check below.
            Risposte(DialogResult.Yes, DialogResult.Yes, DialogResult.Yes)
            Assert.False(f.Salva())
            ' Lower-case "x9" is refused as a copy of 'X9', so the duplicate check disregards
            ' case.
            f.grvHhsz.SetFocusedRowCellValue(f.tb_codhhsz, "x9")
            Assert.False(f.Salva())
            f.grvHhsz.SetFocusedRowCellValue(f.tb_codhhsz, "Z1")
            ' A description made of a single space counts as missing.
            f.grvHhsz.SetFocusedRowCellValue(f.tb_deshhsz, " ")
            Assert.False(f.Salva())
            ' The three refusals are shown one each, in the order tried. The trailing space in the
            ' duplicate message is part of the text.
            Assert.Equal({"Il campo 'Codice' è obbligatorio.", "'Codice' già inserito ", "Il campo 'Descrizione' è obbligatorio."}, NTSMessaggi.Mostrati.Where(Function(m) Not m.StartsWith("Salvare")))
        End Using
        Assert.Equal(2, Righe().Rows.Count)
    End Sub

    <Fact>
    Public Sub CambioRiga_ConNo_RipristinaLaRiga_ConAnnulla_RestaSullaRiga()
        Using f = Apri(Of FRM__HHSZ)()
            f.grvHhsz.SetFocusedRowCellValue(f.tb_deshhsz, "Cambiata")
            ' No discards the change on row 0 and lets the focus move.
            Risposte(DialogResult.No)
            f.grvHhsz.FocusedRowHandle = 1
            Assert.Equal("Dodici", f.grvHhsz.GetRowCellValue(0, f.tb_deshhsz))
            f.grvHhsz.SetFocusedRowCellValue(f.tb_deshhsz, "Cambiata")
            Risposte(DialogResult.Cancel)
            f.grvHhsz.FocusedRowHandle = 0
            ' Cancel keeps the focus on row 1 with its change still pending. The No below discards
            ' that change on close.
            Assert.Equal(1, f.grvHhsz.FocusedRowHandle)
            Risposte(DialogResult.No)
        End Using
        Assert.Equal({"Dodici", "Ics nove"}, Righe().Rows.Cast(Of DataRow).Select(Function(r) r("tb_deshhsz")))
    End Sub
End Class
