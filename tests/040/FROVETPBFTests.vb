Imports Xunit

<Collection("db")>
Public Class FROVETPBFTests
    ''' <summary>
    ''' Company code for this class's document types and line settings.
    ''' </summary>
    Private Const Ditta As String = "T040"

    Public Sub New()
        UsaDitta(Ditta)
        Sql("DELETE FROM tabtpbf WHERE codditt = @d", "@d", Ditta)
        Sql("DELETE FROM tabhhtpbf WHERE codditt = @d", "@d", Ditta)
        Sql("INSERT INTO tabtpbf (codditt, tb_codtpbf, tb_destpbf) VALUES (@d, 1, 'DDT vendita'), (@d, 2, 'Fattura accompagnatoria')", "@d", Ditta)
        ' Only type 2 starts with a line, progr 1 with causale 20 and code VS.
        Sql("INSERT INTO tabhhtpbf (codditt, tbf_codtpbf, tbf_progr, tbf_descr, tbf_codcaum, tbf_codhhct) VALUES (@d, 2, 1, 'Scarico vino', 20, 'VS')", "@d", Ditta)
        Sql("REPLACE INTO tabhhop (codditt, tb_codhhop, tb_deshhop) VALUES (@d, 'V1', 'Vendita'), (@d, 'T2', 'Trasferimento')", "@d", Ditta)
        Sql("REPLACE INTO tabcaum (codditt, tb_codcaum, tb_descaum) VALUES (@d, 10, 'Vendita'), (@d, 20, 'Scarico')", "@d", Ditta)
        Sql("REPLACE INTO tabhhct (codditt, tb_codhhct, tb_deshhct) VALUES (@d, 'VS', 'Vino sfuso')", "@d", Ditta)
        Risposte()
    End Sub

    Private Function Tipo(ByVal nCodice As Integer) As DataRow
        ' Rows(0) throws if the type has no row.
        Return Sql("SELECT * FROM tabtpbf WHERE codditt = @d AND tb_codtpbf = @c", "@d", Ditta, "@c", nCodice).Rows(0)
    End Function

    <Fact>
    Public Sub Apri_Gruppo15GradiConLaGrigliaImpostazioneRighe()
        Using f = Apri(Of FROVETPBF)()
            ' The 15 Gradi group is placed inside flTipobf.
            Assert.Same(f.flTipobf, f.fm15Gradi.Parent)
            Dim t As DataGridView = f.grImpostazioneRighe.Table
            Assert.Equal(12, t.ColumnCount)
            ' The type code column is not in the line grid, so each line takes its type from the
            ' selected list row.
            Assert.DoesNotContain(t.Columns.Cast(Of DataGridViewColumn), Function(c) c.DataPropertyName = "tbf_codtpbf")
            ' xx_descaum is a looked-up description and cannot be typed into.
            Assert.True(t.Columns("xx_descaum").ReadOnly)
            Assert.False(t.Columns("tbf_descr").ReadOnly)
        End Using
    End Sub

    <Fact>
    Public Sub OperazioneTelematica_NonMovimentaOppureTabhhop_SalvataNelTipo()
        Using f = Apri(Of FROVETPBF)()
            Dim dt As DataTable = CType(f.cbTb_hhcodope.DataSource, DataTable)
            ' A blank entry comes first, then the tabhhop codes in code order, though V1 was
            ' inserted before T2.
            Assert.Equal({" ", "T2", "V1"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r!cod)).ToArray)
            f.cbTb_hhcodope.SelectedValue = "V1"
            f.tlbSalva.PerformClick()
        End Using
        ' The list opens on type 1, so that is the type saved.
        Assert.Equal("V1", Tipo(1)!tb_hhcodope)
    End Sub

    <Fact>
    Public Sub GestioneVuoti_DifferitoSalvatoNelTipo()
        Using f = Apri(Of FROVETPBF)()
            f.cbTb_hhgestvuoti.SelectedValue = "D"
            f.tlbSalva.PerformClick()
        End Using
        Assert.Equal("D", Tipo(1)!tb_hhgestvuoti)
    End Sub

    <Fact>
    Public Sub ImpostazioneRighe_RigaNuovaDelTipoScrittaColTipo()
        Using f = Apri(Of FROVETPBF)()
            ' A new line is added for type 1, the focused type.
            f.grvImpostazioneRighe.NTSNuovo()
            f.grvImpostazioneRighe.SetFocusedRowCellValue(f.tbf_progr, 1)
            f.grvImpostazioneRighe.SetFocusedRowCellValue(f.tbf_codcaum, 10)
            f.tlbSalva.PerformClick()
        End Using
        Dim r = Sql("SELECT tbf_codtpbf, tbf_progr, tbf_codcaum FROM tabhhtpbf WHERE codditt = @d ORDER BY tbf_codtpbf", "@d", Ditta)
        Assert.Equal(2, r.Rows.Count)
        ' Ordered by type, the new line is first and reads type 1, progr 1, causale 10; type 2's
        ' line remains.
        Assert.Equal({1, 1, 10}, r.Rows(0).ItemArray.Select(Function(v) CInt(v)).ToArray)
    End Sub

    <Fact>
    Public Sub CambioTipo_GrigliaConLeRigheDelTipoEDescrizioni()
        Using f = Apri(Of FROVETPBF)()
            ' Type 1 has no lines.
            Assert.Equal(0, f.grvImpostazioneRighe.RowCount)
            ' Row handle 1 is type 2.
            f.grvLista.FocusedRowHandle = 1
            Assert.Equal(1, f.grvImpostazioneRighe.RowCount)
            Assert.Equal("Scarico", f.grvImpostazioneRighe.GetFocusedRowCellValue(f.xx_descaum))
            ' Descriptions come from tabcaum 20 and tabhhct VS.
            Assert.Equal("Vino sfuso", f.grvImpostazioneRighe.GetFocusedRowCellValue(f.xx_deshhct))
            f.tlbCancella.PerformClick()
            Assert.Equal(0, f.grvImpostazioneRighe.RowCount)
        End Using
        ' After Cancella on type 2 the company has no line left in tabhhtpbf.
        Assert.Equal(0, Sql("SELECT * FROM tabhhtpbf WHERE codditt = @d", "@d", Ditta).Rows.Count)
    End Sub

    <Fact>
    Public Sub EventoCodTpbf_RispostaIlCodiceMostrato_PartiBreviIgnorate()
        Using f = Apri(Of FROVETPBF)()
            f.edTb_codtpbf.Text = "7"
            ' The event name with no prefix asks for the code typed in edTb_codtpbf.
            Dim e As New NTSEventArgs("CODTPBF__:", "")
            f.oCleTpbf.ThrowRemoteEvent(e)
            Assert.Equal("7", e.RetValue)
            ' With X| in front the answer is still the code shown.
            e = New NTSEventArgs("X|CODTPBF__:", "")
            f.oCleTpbf.ThrowRemoteEvent(e)
            Assert.Equal("7", e.RetValue)
            Assert.Empty(NTSMessaggi.Mostrati)
        End Using
    End Sub

    ''' <summary>A key pressed in the focused cell of the line grid (or of the grid g), as the keyboard gives it (Ctrl held for Keys.Control).</summary>
    Private Shared Sub Tasto(ByVal f As FROVETPBF, ByVal k As Keys, Optional ByVal g As NTSGrid = Nothing)
        ' With no grid given the line grid is used.
        Dim t As DataGridView = If(g, f.grImpostazioneRighe).Table
        ' ProcessCmdKey gets a WM_KEYDOWN (&H100) carrying only the key code, plus the full key
        ' data so Ctrl is seen as held.
        GetType(Control).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {Message.Create(t.Handle, &H100, New IntPtr(k And Keys.KeyCode), IntPtr.Zero), k})
        ' DoEvents lets the handlers queued by the key run before the caller checks.
        Application.DoEvents()
    End Sub

    ''' <summary>The line grid's cell of the column on row nRiga, focused.</summary>
    Private Shared Function Cella(ByVal f As FROVETPBF, ByVal nRiga As Integer, ByVal col As NTSGridColumn) As DataGridViewCell
        Dim t As DataGridView = f.grImpostazioneRighe.Table
        t.Focus()
        ' The grid gets focus, and its focus handling runs, before the current cell is set.
        Application.DoEvents()
        t.CurrentCell = t.Rows(nRiga).Cells(col.Name)
        Return t.CurrentCell
    End Function

    <Fact>
    Public Sub F5SullaCausale_ZoomDelleCausali_LeRigheScritteRestano()
        Using f = Apri(Of FROVETPBF)()
            For Each n As Integer In {1, 2}
                f.grvImpostazioneRighe.NTSNuovo()
                ' Two lines, progr 1 and 2, so the test can see that none is lost.
                f.grvImpostazioneRighe.SetFocusedRowCellValue(f.tbf_progr, n)
            Next
            Cella(f, 1, f.tbf_codcaum)
            NTSZOOM.Scelte.Enqueue("20")
            Tasto(f, Keys.F5)
            ' The zoom neither adds nor drops lines.
            Assert.Equal(2, f.grvImpostazioneRighe.RowCount)
            ' The zoom's choice 20 lands on row 1.
            Assert.Equal(20, NTSCInt(f.grvImpostazioneRighe.GetRowCellValue(1, f.tbf_codcaum)))
        End Using
    End Sub

    ''' <summary>A mouse click on the row header of line nRiga of the line grid, as the DataGridView gets it.</summary>
    Private Shared Sub ClicIntestazioneRiga(ByVal f As FROVETPBF, ByVal nRiga As Integer)
        Dim t As DataGridView = f.grImpostazioneRighe.Table
        Dim r As Rectangle = t.GetRowDisplayRectangle(nRiga, False)
        ' The point is half the header width across and mid-row down, so it falls on the row
        ' header.
        Dim m As New MouseEventArgs(MouseButtons.Left, 1, t.RowHeadersWidth \ 2, r.Y + r.Height \ 2, 0)
        ' Raised in the order a real click gives them.
        For Each s As String In {"OnMouseDown", "OnMouseUp", "OnClick", "OnMouseClick"}
            GetType(Control).GetMethod(s, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {m})
        Next
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub CtrlCanc_CancellaLaRigaFocalizzata_IlSalvaLaToglie_NonIlTipoDellaLista()
        ' Type 2 gets a second line so one can be deleted and one kept.
        Sql("INSERT INTO tabhhtpbf (codditt, tbf_codtpbf, tbf_progr, tbf_descr) VALUES (@d, 2, 2, 'Seconda')", "@d", Ditta)
        Using f = Apri(Of FROVETPBF)()
            f.grvLista.FocusedRowHandle = 1
            Risposte(DialogResult.Yes)
            ' Ctrl+Del on the type list, even answered Yes, must not remove the type.
            Tasto(f, Keys.Control Or Keys.Delete, f.grLista)
            Assert.Equal(2, f.grvLista.RowCount)
            Assert.Equal(2, f.grvImpostazioneRighe.RowCount)
            Cella(f, 0, f.tbf_descr)
            ClicIntestazioneRiga(f, 1)
            Tasto(f, Keys.Control Or Keys.Delete)
            Assert.Equal(1, f.grvImpostazioneRighe.RowCount)
            f.tlbSalva.PerformClick()
        End Using
        ' After saving only progr 1 is left for type 2.
        Assert.Equal({1}, Sql("SELECT tbf_progr FROM tabhhtpbf WHERE codditt = @d", "@d", Ditta).Rows.Cast(Of DataRow).Select(Function(r) CInt(r!tbf_progr)).ToArray)
    End Sub

    <Fact>
    Public Sub CausaleScritta_CodiceNonInTabcaumRifiutato_BuonoConLaDescrizione()
        Using f = Apri(Of FROVETPBF)()
            f.grvImpostazioneRighe.NTSNuovo()
            Dim t As DataGridView = f.grImpostazioneRighe.Table
            ' The same cell first gets the unknown 99, then the valid 10.
            For Each c As String In {"99", "10"}
                Cella(f, 0, f.tbf_codcaum)
                t.BeginEdit(True)
                t.EditingControl.Text = c
                t.EndEdit()
                If c = "99" Then
                    ' The message quotes the code between bars.
                    Assert.Equal({"Codice causale |99| inesistente"}, NTSMessaggi.Mostrati)
                    ' The refused code is not kept; the cell holds 0.
                    Assert.Equal(0, NTSCInt(f.grvImpostazioneRighe.GetFocusedRowCellValue(f.tbf_codcaum)))
                End If
            Next
            Assert.Equal(10, NTSCInt(f.grvImpostazioneRighe.GetFocusedRowCellValue(f.tbf_codcaum)))
            ' Causale 10's description from tabcaum fills xx_descaum.
            Assert.Equal("Vendita", f.grvImpostazioneRighe.GetFocusedRowCellValue(f.xx_descaum))
        End Using
    End Sub
End Class
