Imports Xunit

''' <summary>The document entity (BEVEBOLL) as part 001 drives it to write a warehouse document.</summary>
<Collection("db")>
Public Class CLEVEBOLLTests
    ''' <summary>
    ''' Every row the test deletes, inserts or asserts is scoped to this company code, so the test
    ''' does not touch other companies' data.
    ''' </summary>
    Private Const Ditta As String = "T001"

    <Fact>
    Public Sub NuovoDocumento_DueRighe_ScrittoInTestmagEMovmagConNumeroSuccessivoETotali()
        UsaDitta(Ditta)
        Sql("DELETE FROM movmag WHERE codditt = @d", "@d", Ditta)
        Sql("DELETE FROM testmag WHERE codditt = @d", "@d", Ditta)
        ' Seeds an existing document L/2024/F number 7, so the next number NuovoDocumento hands
        ' out is expected to be 8.
        Sql("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc) VALUES (@d, 'L', 2024, 'F', 7)", "@d", Ditta)
        ' REPLACE lets the test run again without a duplicate-key error. The description
        ' 'Solforosa' is what the SOLF row ends up with in movmag, because that row is entered
        ' with an empty description.
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr) VALUES (@d, 'M', 'Uva'), (@d, 'SOLF', 'Solforosa')", "@d", Ditta)
        Dim o As Object = Nothing
        Dim strErr As String = ""
        ' The entity is loaded by library and class name rather than with New; on failure the
        ' assert message carries strErr.
        Assert.True(NTSIstanziaDll(oMenu.App.ServerDir, oMenu.App.NetDir, "BN15COFA", "BEVEBOLL", o, strErr), strErr)
        Dim oCleBoll As CLEVEBOLL = CType(o, CLEVEBOLL)
        Assert.True(oCleBoll.Init(oMenu.App, Nothing, Nothing, "", False, "", ""))
        Assert.True(oCleBoll.InitExt())
        oCleBoll.ApriDoc(Ditta, True, "B", 0, " ", 0, New DataSet)
        oCleBoll.ResetVar()

        Dim lNumdoc As Integer = 0
        ' lNumdoc goes in as 0 and is filled ByRef with the number given to the new document.
        Assert.True(oCleBoll.NuovoDocumento(Ditta, "L", 2024, "F", lNumdoc, ""))
        Assert.Equal(8, lNumdoc)
        ' Row 0 of dttET is the header that NuovoDocumento prepared. The date is written day-first
        ' and is expected back as 15 December 2024.
        With oCleBoll.dttET.Rows(0)
            .Item("et_conto") = 20001
            .Item("et_tipobf") = 12
            .Item("et_magaz") = 1
            .Item("et_datdoc") = "15/12/2024"
        End With
        ' Each array holds, in order: row number, article, description, quantity and price.
        For Each riga In {New Object() {1, "M", "ACQUISTO UVA - Anno: 2024 - Acconto: S", 1D, 1300D}, New Object() {2, "SOLF", "", 2.5D, 10.25D}}
            oCleBoll.dttEC.Rows.Add(oCleBoll.dttEC.NewRow)
            With oCleBoll.dttEC.Rows(oCleBoll.dttEC.Rows.Count - 1)
                .Item("codditt") = Ditta
                .Item("ec_riga") = riga(0)
                .Item("ec_codart") = riga(1)
                .Item("ec_descr") = riga(2)
                .Item("ec_quant") = riga(3)
                .Item("ec_prezzo") = riga(4)
            End With
            ' The row just added is always the last one, so Count - 1 is its index.
            Assert.True(oCleBoll.RecordSalva(oCleBoll.dttEC.Rows.Count - 1))
        Next
        ' The totals are computed before saving. The expected document total is 1 × 1300 + 2.5 ×
        ' 10.25 = 1300 + 25.625, rounded to 1325.63.
        oCleBoll.CalcolaTotali()
        Assert.True(oCleBoll.SalvaDocumento("N"))

        Dim t = Sql("SELECT * FROM testmag WHERE codditt = @d AND tm_numdoc = 8", "@d", Ditta)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal("L", t.Rows(0)("tm_tipork"))
        Assert.Equal(20001, CInt(t.Rows(0)("tm_conto")))
        Assert.Equal(New Date(2024, 12, 15), CDate(t.Rows(0)("tm_datdoc")))
        Assert.Equal(1325.63D, CDec(t.Rows(0)("tm_totdoc")))
        Dim r = Sql("SELECT * FROM movmag WHERE codditt = @d AND mm_tipork = 'L' AND mm_anno = 2024 AND mm_serie = 'F' AND mm_numdoc = 8 ORDER BY mm_riga", "@d", Ditta)
        Assert.Equal(2, r.Rows.Count)
        Assert.Equal("ACQUISTO UVA - Anno: 2024 - Acconto: S", r.Rows(0)("mm_descr"))
        ' The second row was entered with an empty description and comes back with the article's
        ' description.
        Assert.Equal("Solforosa", r.Rows(1)("mm_descr"))
        ' The row value is the quantity times the price, 2.5 × 10.25 = 25.625, rounded to 25.63.
        Assert.Equal(25.63D, CDec(r.Rows(1)("mm_valore")))
    End Sub
End Class
