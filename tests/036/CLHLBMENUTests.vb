Imports Xunit

' The bill explosion of the menu's CLELBMENU (as the order entry's package split calls it), whose data class
' the override lookup makes CLHLBMENU: package P with its own bill (OLIO) and, named in ar_hhcoddbvuotiforn,
' the supplier-containers bill B (rows 2 CASSA, 1 TAPPO; CASSA kept in warehouse 5, a subcontractor's).
<Collection("db")>
Public Class CLHLBMENUTests
    ''' <summary>
    ''' Company code for this class's rows; option rows are keyed on BSLBMENU plus this code.
    ''' </summary>
    Private Const Ditta As String = "T036"

    Public Sub New()
        UsaDitta(Ditta)
        For Each t As String In {"artico", "distbas", "movdis", "tabmaga", "movdichi", "compchi"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        ' Starting without the option row gives the default behaviour; Opzione adds the row with a
        ' plain INSERT, which needs this delete first.
        Sql("DELETE FROM hostsettings WHERE prog = @p", "@p", "BSLBMENU|" & Ditta)
        ' Only P names a supplier-containers bill, B, in ar_hhcoddbvuotiforn.
        Sql("INSERT INTO artico (codditt, ar_codart, ar_descr, ar_hhcoddbvuotiforn) VALUES (@d, 'P', 'Confezione', 'B'), (@d, 'OLIO', 'Olio', ''), (@d, 'CASSA', 'Cassa', ''), (@d, 'TAPPO', 'Tappo', '')", "@d", Ditta)
        Sql("INSERT INTO distbas (codditt, db_coddb) VALUES (@d, 'P'), (@d, 'B')", "@d", Ditta)
        ' Bill B is inserted with row 2 before row 1, so the ordered results below come from
        ' md_riga, not from insert order.
        Sql("INSERT INTO movdis (codditt, md_coddb, md_riga, md_codfigli, md_quant, md_proven, md_codmaga) VALUES (@d, 'P', 1, 'OLIO', 1, 'I', 0), (@d, 'B', 2, 'CASSA', 2, 'I', 5), (@d, 'B', 1, 'TAPPO', 3, 'E', 1)", "@d", Ditta)
        ' Warehouse 5 carries tb_flclavo 'C'; warehouse 1 has a blank flag.
        Sql("INSERT INTO tabmaga (codditt, tb_codmaga, tb_desmaga, tb_flclavo) VALUES (@d, 5, 'Terzista', 'C'), (@d, 1, 'Sede', ' ')", "@d", Ditta)
    End Sub

    Private Sub Opzione()
        Sql("INSERT INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES (@p, 'OPZIONI', '.', 'PDB_DibaVuotiForn', 'S')", "@p", "BSLBMENU|" & Ditta)
    End Sub

    ''' <summary>The children of 2 of the article in a document dated today.</summary>
    Private Function Figli(Optional ByVal strCodart As String = "P") As DataTable
        ' The explosion is reached through the menu's oCleComm, the same object the order entry
        ' uses.
        Dim bm As CLELBMENU = CType(oMenu.oCleComm, CLELBMENU)
        ' Checked first so that every result below comes from the CLHLBMENU override and not from
        ' the base data class.
        Assert.Equal("CLHLBMENU", bm.oCldDiba.GetType.Name)
        Dim dtt As New DataTable, strErr As String = ""
        ' The call must return True; dtt is the table it fills with the children of strCodart.
        Assert.True(bm.TrattaDbDoc_TrovaFiglieLav(dtt, New DataTable, "", False, False, False, Ditta, strErr, strCodart, 0, 1, Date.Today, 0, " ", 0, Date.Today, 2, 2, 0, "", 0, 0, 0, "N",
                                                  "", "", 0, 0, 0, 0, 0, False, "", "", 0, 0, "", "", "", "", "", "", "", 0))
        Return dtt
    End Function

    <Fact>
    Public Sub SenzaOpzione_FigliDellaDistintaPropria()
        ' Single also proves that bill B contributes nothing without the option.
        Dim r = Figli().Rows.Cast(Of DataRow).Single
        Assert.Equal("OLIO", r("md_codfigli"))
        ' 1 OLIO per package × 2 packages = 2.
        Assert.Equal(2D, NTSCDec(r("md_quant")))
    End Sub

    <Fact>
    Public Sub ConOpzione_FigliDellaDistintaVuotiFornitorePerRiga()
        Opzione()
        Dim dtt = Figli()
        ' Bill B's rows come back ordered by md_riga: TAPPO (row 1) before CASSA (row 2).
        Assert.Equal({"TAPPO", "CASSA"}, dtt.Rows.Cast(Of DataRow).Select(Function(r) NTSCStr(r("md_codfigli"))))
        ' TAPPO 3 × 2 = 6 and CASSA 2 × 2 = 4.
        Assert.Equal({6D, 4D}, dtt.Rows.Cast(Of DataRow).Select(Function(r) NTSCDec(r("md_quant"))))
    End Sub

    <Fact>
    Public Sub ConOpzione_MagazzinoDelTerzistaDaProvenienzaC()
        Opzione()
        Dim dtt = Figli()
        ' TAPPO keeps its 'E'; CASSA's 'I' turns into 'C' because its warehouse 5 is flagged 'C'.
        Assert.Equal({"E", "C"}, dtt.Rows.Cast(Of DataRow).Select(Function(r) NTSCStr(r("md_proven"))))
    End Sub

    <Fact>
    Public Sub ConOpzione_VarianteK_FiglioOpzionaleConCodiceDallaRadice()
        Opzione()
        ' The K variant article points to its own containers bill BK instead of B.
        Sql("INSERT INTO artico (codditt, ar_codart, ar_descr, ar_gesvar, ar_hhcoddbvuotiforn) VALUES (@d, 'CONFEZ01X1234567', 'Confezione K', 'K', 'BK')", "@d", Ditta)
        Sql("INSERT INTO artico (codditt, ar_codart, ar_descr, ar_tipoopz, ar_tipo) VALUES (@d, 'VUOTO', 'Vuoto', 'C', 'Z')", "@d", Ditta)
        Sql("INSERT INTO distbas (codditt, db_coddb) VALUES (@d, 'BK')", "@d", Ditta)
        Sql("INSERT INTO movdis (codditt, md_coddb, md_riga, md_codfigli, md_quant) VALUES (@d, 'BK', 1, 'VUOTO', 1), (@d, 'BK', 2, 'TAPPO', 1)", "@d", Ditta)
        Sql("INSERT INTO movdichi (codditt, mdc_coddb, mdc_riga, mdc_codchia, mdc_valchia) VALUES (@d, 'BK', 1, 'C1', 'V1'), (@d, 'BK', 2, 'C1', 'V2')", "@d", Ditta)
        ' Key C1 gives a different article for each of BK's two rows: V1 for row 1, V2 for row 2.
        Sql("INSERT INTO compchi (codditt, cch_codchia, cch_valchia, cch_codart) VALUES (@d, 'C1', 'V1', 'CONFEZ011234567'), (@d, 'C1', 'V2', 'ALTRO')", "@d", Ditta)
        ' The expected code is the parent's own code with X swapped for Z; Single also shows BK's
        ' TAPPO row yields no child.
        Assert.Equal("CONFEZ01Z1234567", Figli("CONFEZ01X1234567").Rows.Cast(Of DataRow).Single()("md_codfigli"))
    End Sub
End Class
