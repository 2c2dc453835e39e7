' Fills the work table TTHHKGGR with totals of cu_netto from movhhconf. Each row is tagged with
' the caller's Instid and company, and the layout is chosen by TipoStampa. EseguiElaborazione
' first runs one grouped SELECT, then inserts one TTHHKGGR row per result row, numbering tt_riga
' with a single running counter. Layout 3 takes its own path: the grade column receives a surface
' figure read from tabhhviso, and rows are added for tabhhviso pairs that had no movements.
' Afterwards, when GradoMedio is "S" or "C", whole groups whose weighted average grade falls
' outside DaGrado..AGrado are deleted.
Option Strict Off
Option Explicit On

Imports System.Data.Common


Public Class CLD15STKG
    Inherits CLD__BASE

    ''' <summary>
    ''' GradoMedio "N" filters single movements by grade in SQL, while "S" and "C" filter afterwards
    ''' on weighted averages of the inserted rows. Qualita "T" disables the quality filter.
    ''' DaUva..AUva and ContoDa..ContoA are inclusive BETWEEN ranges.
    ''' </summary>
    Public Overridable Sub EseguiElaborazione(ByVal Instid As Integer,
        ByVal strDitta As String, ByVal TipoStampa As String,
        ByVal Anno As Integer, ByVal ContoDa As Integer,
        ByVal ContoA As Integer, ByVal Qualita As String,
        ByVal DaGrado As Decimal, ByVal AGrado As Decimal,
        ByVal GradoMedio As String, ByVal DaUva As String, ByVal AUva As String,
        ByVal DataInizio As Date, ByVal DataFine As Date)

        ' Declared outside the Try so the Catch can hand GestErr the last statement built or run.
        Dim cSQL As String = ""
        ' Shared by every insert loop below, so tt_riga keeps growing across both layout 3 passes
        ' within one call.
        Dim nRiga As Integer = 0

        Try

            ' Layout 1 writes a constant 0 for cu_conto and blanks for an_descr1/an_descr2, so
            ' totals are summed across all accounts per article, grade and quality.
            If TipoStampa = "1" Then
                cSQL = "SELECT " & Instid & ", 0 AS cu_conto, cu_codart, cu_gradouva, cu_qualitauva, " &
                "' ' AS an_descr1, ' ' AS an_descr2, ar_descr, " &
                "SUM(cu_netto)  AS Netto "
                cSQL &= "FROM movhhconf "
                cSQL &= "INNER JOIN artico ON movhhconf.codditt = artico.codditt " &
                "AND cu_codart = ar_codart "
                ' Company, year, account range, registration dates and article range are applied
                ' identically in all three layouts.
                cSQL &= "WHERE artico.codditt = " & CLN__STD.CStrSQL(strDitta) &
                        " AND cu_anno = " & Anno &
                        " AND cu_conto BETWEEN " & ContoDa & " AND " & ContoA
                cSQL &= String.Format(" AND cu_datareg BETWEEN {0} AND {1}",
                    CLN__STD.CDataSQL(DataInizio),
                    CLN__STD.CDataSQL(DataFine))
                cSQL &= String.Format(" AND cu_codart BETWEEN {0} AND {1}",
                    CLN__STD.CStrSQL(DaUva),
                    CLN__STD.CStrSQL(AUva))
                ' Only "N" restricts single movement grades here. With "S" or "C", out-of-range
                ' movements still enter the totals and are judged later by their weighted average.
                If GradoMedio = "N" Then
                    cSQL &= String.Format(" AND cu_gradouva BETWEEN {0} AND {1}",
                        CLN__STD.CDblSQL(DaGrado),
                        CLN__STD.CDblSQL(AGrado))
                End If
                ' "T" keeps every quality; any other value must match cu_qualitauva exactly.
                If Qualita <> "T" Then
                    cSQL &= " AND cu_qualitauva = " & CLN__STD.CStrSQL(Qualita)
                End If
                cSQL &= " GROUP BY cu_codart, cu_gradouva, cu_qualitauva, ar_descr;"
            End If

            ' Layout 2 keeps one total per account. The inner join with anagra drops movements
            ' whose cu_conto has no anagra row in the same company.
            If TipoStampa = "2" Then
                cSQL = "SELECT " & Instid & ", cu_conto, cu_codart, cu_gradouva, cu_qualitauva, " &
                "an_descr1, an_descr2, ar_descr, " &
                "SUM(cu_netto) AS Netto "
                cSQL &= "FROM movhhconf "
                cSQL &= "INNER JOIN artico ON movhhconf.codditt = artico.codditt " &
                "AND cu_codart = ar_codart "
                ' Needed only for the account descriptions that appear in both the SELECT and the
                ' GROUP BY.
                cSQL &= "INNER JOIN anagra ON movhhconf.codditt = anagra.codditt " &
                "AND cu_conto = an_conto "
                cSQL &= "WHERE artico.codditt = " & CLN__STD.CStrSQL(strDitta) &
                        " AND cu_anno = " & Anno &
                        " AND cu_conto BETWEEN " & ContoDa & " AND " & ContoA
                cSQL &= String.Format(" AND cu_datareg BETWEEN {0} AND {1}",
                    CLN__STD.CDataSQL(DataInizio),
                    CLN__STD.CDataSQL(DataFine))
                cSQL &= String.Format(" AND cu_codart BETWEEN {0} AND {1}",
                    CLN__STD.CStrSQL(DaUva),
                    CLN__STD.CStrSQL(AUva))
                If GradoMedio = "N" Then
                    cSQL &= String.Format(" AND cu_gradouva BETWEEN {0} AND {1}",
                        CLN__STD.CDblSQL(DaGrado),
                        CLN__STD.CDblSQL(AGrado))
                End If
                If Qualita <> "T" Then
                    cSQL &= " AND cu_qualitauva = " & CLN__STD.CStrSQL(Qualita)
                End If
                cSQL &= " GROUP BY cu_conto, cu_codart, cu_gradouva, cu_qualitauva, " &
                "an_descr1, an_descr2, ar_descr;"
            End If

            ' Layout 3 drops grade and quality from both SELECT and GROUP BY, so each
            ' account/article pair yields one row. Qualita is not applied here, but GradoMedio "N"
            ' still filters movements by grade.
            If TipoStampa = "3" Then
                cSQL = "SELECT " & Instid & ", cu_conto, cu_codart, an_descr1, an_descr2, " &
                "ar_descr, SUM(cu_netto) AS Netto "
                cSQL &= "FROM movhhconf "
                cSQL &= "INNER JOIN artico ON movhhconf.codditt = artico.codditt " &
                "AND cu_codart = ar_codart "
                cSQL &= "INNER JOIN anagra ON movhhconf.codditt = anagra.codditt " &
                "AND cu_conto = an_conto "
                cSQL &= "WHERE artico.codditt = " & CLN__STD.CStrSQL(strDitta) &
                        " AND cu_anno = " & Anno &
                        " AND cu_conto BETWEEN " & ContoDa & " AND " & ContoA
                cSQL &= String.Format(" AND cu_datareg BETWEEN {0} AND {1}",
                    CLN__STD.CDataSQL(DataInizio),
                    CLN__STD.CDataSQL(DataFine))
                cSQL &= String.Format(" AND cu_codart BETWEEN {0} AND {1}",
                    CLN__STD.CStrSQL(DaUva),
                    CLN__STD.CStrSQL(AUva))
                If GradoMedio = "N" Then
                    cSQL &= String.Format(" AND cu_gradouva BETWEEN {0} AND {1}",
                        CLN__STD.CDblSQL(DaGrado),
                        CLN__STD.CDblSQL(AGrado))
                End If
                cSQL &= " GROUP BY cu_conto, cu_codart, an_descr1, an_descr2, ar_descr;"
            End If

            ' Single result set feeding both insert paths below; its columns differ by layout,
            ' which is why layout 3 reads no cu_gradouva or cu_qualitauva.
            Dim dtInizio As DataTable = OpenRecordset(cSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
            Dim i As Integer

            If TipoStampa = "3" Then
                Dim Superficie As Decimal
                Dim TipoCalcolo As String
                For Each cRiga As DataRow In dtInizio.Rows
                    ' Two extra queries run per result row: the article's ar_hhgruppouva, then its
                    ' surfaces for that account.
                    cSQL = "SELECT ar_hhgruppouva FROM ARTICO " &
                        "WHERE codditt = " & CLN__STD.CStrSQL(strDitta) &
                        " And ar_codart=" & CLN__STD.CStrSQL(cRiga("cu_codart"))
                    Dim dtDatiUva As DataTable = OpenRecordset(cSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
                    ' When the article lookup does not return exactly one row, the pair is skipped
                    ' entirely: no insert and no tt_riga increment.
                    If dtDatiUva.Rows.Count = 1 Then
                        TipoCalcolo = CLN__STD.NTSCStr(dtDatiUva.Rows(0)("ar_hhgruppouva"))
                        ' "C" or "S" selects the SupDoc total; any other value, including empty,
                        ' selects SupTotale.
                        If TipoCalcolo = "C" Or TipoCalcolo = "S" Then
                            TipoCalcolo = "D"
                        Else
                            TipoCalcolo = "N"
                        End If
                        cSQL = "SELECT SUM(vs_supvitata) AS SupTotale, SUM(vs_supdoc) AS SupDoc "
                        cSQL &= "FROM tabhhviso "
                        ' Only tabhhviso rows with vs_produttivo = 'S' for this exact account and
                        ' article are summed, with no year or date limit.
                        cSQL &= "WHERE codditt = " & CLN__STD.CStrSQL(strDitta) &
                                " AND vs_codiceuva = " & CLN__STD.CStrSQL(cRiga("cu_codart")) &
                                " And vs_produttivo = 'S' AND vs_conto = " & cRiga("cu_conto") & ";"
                        dtDatiUva = OpenRecordset(cSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
                        ' Reset on every row so a surface from the previous pair can never carry
                        ' over when the query returns no row.
                        Superficie = 0
                        If dtDatiUva.Rows.Count > 0 Then
                            If TipoCalcolo = "D" Then
                                Superficie = CLN__STD.NTSCDec(dtDatiUva.Rows(0)("SupDoc"))
                            Else
                                Superficie = CLN__STD.NTSCDec(dtDatiUva.Rows(0)("SupTotale"))
                            End If
                        End If
                        nRiga += 1
                        cSQL = "INSERT INTO TTHHKGGR (codditt, instid, tt_riga, " &
                        "tt_conto, tt_codart, tt_grado, tt_qualita, tt_descr1, " &
                        "tt_descr2, tt_desart, tt_netto) "
                        cSQL &= "VALUES (" & CLN__STD.CStrSQL(strDitta) & ", " &
                            Instid & ", " & nRiga & ", " & cRiga("cu_conto") & ", " &
                            CLN__STD.CStrSQL(cRiga("cu_codart")) & ", "
                        ' In layout 3 the surface is stored in tt_grado and tt_qualita is always
                        ' 'O', so the grade-average filters further down are not run for this
                        ' layout.
                        cSQL &= CLN__STD.CDblSQL(Superficie) & ", "
                        cSQL &= "'O', " & CLN__STD.CStrSQL(cRiga("an_descr1")) & ", "
                        cSQL &= CLN__STD.CStrSQL(cRiga("an_descr2")) & ", " &
                        CLN__STD.CStrSQL(cRiga("ar_descr")) & ", " &
                        CLN__STD.CDblSQL(cRiga("Netto")) & ");"
                        i = Execute(cSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
                    End If
                Next
                ' Reloads what is stored for this company and instid, so the in-memory lookup
                ' below sees the rows just inserted.
                cSQL = "SELECT * FROM TTHHKGGR WHERE codditt = " &
                    CLN__STD.CStrSQL(strDitta) &
                    " AND instid = " & Instid & ";"
                dtInizio = OpenRecordset(cSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
                ' Second pass over tabhhviso: vs_supvitata is summed per account/article within
                ' the same ranges. Unlike the per-row query, this one has no vs_produttivo, year
                ' or date condition.
                cSQL = "SELECT DISTINCT TABHHVISO.vs_conto, " &
                        "TABHHVISO.vs_codiceuva, anagra.an_descr1, " &
                        "anagra.an_descr2, artico.ar_descr, " &
                        "Sum(TABHHVISO.vs_supvitata) AS Area "
                cSQL &= "FROM (TABHHVISO INNER JOIN anagra ON " &
                        "TABHHVISO.codditt = anagra.codditt " &
                        "AND TABHHVISO.vs_conto = anagra.an_conto) INNER JOIN artico ON " &
                        "TABHHVISO.codditt = artico.codditt " &
                        "AND TABHHVISO.vs_codiceuva = artico.ar_codart "
                cSQL &= String.Format("WHERE TABHHVISO.codditt = {0} ",
                    CLN__STD.CStrSQL(strDitta))
                cSQL &= "AND TABHHVISO.vs_conto BETWEEN " & ContoDa & " AND " & ContoA & " "
                cSQL &= String.Format("AND TABHHVISO.vs_codiceuva BETWEEN {0} AND {1} ",
                    CLN__STD.CStrSQL(DaUva),
                    CLN__STD.CStrSQL(AUva))
                cSQL &= "GROUP BY TABHHVISO.vs_conto, TABHHVISO.vs_codiceuva, " &
                        "anagra.an_descr1, anagra.an_descr2, artico.ar_descr;"
                Dim dTABHHVISO As DataTable = OpenRecordset(cSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
                For Each cRigaVis As DataRow In dTABHHVISO.Rows
                    ' DataTable.Select runs in memory on the reloaded rows to test whether the
                    ' account/article pair already has a row.
                    Dim dtRighePresenti() As DataRow = dtInizio.Select(
                        "tt_conto = " & cRigaVis("vs_conto") &
                        " AND tt_codart = " & CLN__STD.CStrSQL(cRigaVis("vs_codiceuva")))
                    ' Only pairs absent from TTHHKGGR are added, with Area as tt_grado and
                    ' tt_netto 0. For example, account 12 with article A in tabhhviso but no
                    ' movements gives one row with Netto 0.
                    If dtRighePresenti.Length = 0 Then
                        nRiga += 1
                        cSQL = "INSERT INTO TTHHKGGR (codditt, instid, tt_riga, " &
                        "tt_conto, tt_codart, tt_grado, tt_qualita, tt_descr1, " &
                        "tt_descr2, tt_desart, tt_netto) "
                        cSQL &= "VALUES (" & CLN__STD.CStrSQL(strDitta) & ", " &
                            Instid & ", " & nRiga & ", " & cRigaVis("vs_conto") & ", " &
                            CLN__STD.CStrSQL(cRigaVis("vs_codiceuva")) & ", "
                        cSQL &= CLN__STD.CDblSQL(cRigaVis("Area")) & ", "
                        cSQL &= "'O', " & CLN__STD.CStrSQL(cRigaVis("an_descr1")) & ", "
                        cSQL &= CLN__STD.CStrSQL(cRigaVis("an_descr2")) & ", " &
                        CLN__STD.CStrSQL(cRigaVis("ar_descr")) & ", " &
                        CLN__STD.CDblSQL(0) & ");"
                        i = Execute(cSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
                    End If
                Next
            Else
                ' Layouts 1 and 2 copy each grouped row as is, including the real grade and
                ' quality.
                For Each cRiga As DataRow In dtInizio.Rows
                    nRiga += 1
                    cSQL = "INSERT INTO TTHHKGGR (codditt, instid, tt_riga, " &
                        "tt_conto, tt_codart, tt_grado, tt_qualita, tt_descr1, " &
                        "tt_descr2, tt_desart, tt_netto) "
                    cSQL &= "VALUES (" & CLN__STD.CStrSQL(strDitta) & ", " &
                        Instid & ", " & nRiga & ", " & cRiga("cu_conto") & ", " &
                        CLN__STD.CStrSQL(cRiga("cu_codart")) & ", "
                    cSQL &= CLN__STD.CDblSQL(cRiga("cu_gradouva")) & ", " &
                        CLN__STD.CStrSQL(cRiga("cu_qualitauva")) & ", " &
                        CLN__STD.CStrSQL(cRiga("an_descr1")) & ", "
                    cSQL &= CLN__STD.CStrSQL(cRiga("an_descr2")) & ", " &
                        CLN__STD.CStrSQL(cRiga("ar_descr")) & ", " &
                        CLN__STD.CDblSQL(cRiga("Netto")) & ");"
                    i = Execute(cSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
                Next
            End If
            ' Scarto i records che non rientrano nel grado medio
            If GradoMedio = "S" Then
                ' Layout 1 averages per article over all its grade/quality rows.
                If TipoStampa = "1" Then
                    ' Weighted by net quantity. Rows 100 at grade 10 and 300 at grade 14 give
                    ' (1000 + 4200) / 400 = 13.
                    cSQL = "SELECT tt_codart, SUM(tt_netto * tt_grado) / SUM(tt_netto) AS GradoMedio "
                    cSQL &= "FROM TTHHKGGR "
                    cSQL &= String.Format("WHERE instid = {0} ", Instid)
                    cSQL &= "GROUP BY tt_codart;"
                    Dim dTTHHKGGR As DataTable = OpenRecordset(cSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
                    For Each cRiga As DataRow In dTTHHKGGR.Rows
                        ' Bounds are inclusive. With DaGrado 12 and AGrado 12.5, the average 13
                        ' above removes every row of that article.
                        If CLN__STD.NTSCDec(cRiga("GradoMedio")) < DaGrado OrElse
                            CLN__STD.NTSCDec(cRiga("GradoMedio")) > AGrado Then
                            cSQL = "DELETE TTHHKGGR "
                            cSQL &= String.Format("WHERE instid = {0} AND tt_codart = {1}",
                                Instid, CLN__STD.CStrSQL(cRiga("tt_codart")))
                            i = Execute(cSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
                        End If
                    Next
                End If

                If TipoStampa = "2" Then
                    ' Layout 2 averages per account and article, so only that pair's rows are
                    ' deleted.
                    cSQL = "SELECT tt_conto, tt_codart, SUM(tt_netto * tt_grado) / SUM(tt_netto) AS GradoMedio "
                    cSQL &= "FROM TTHHKGGR "
                    cSQL &= String.Format("WHERE instid = {0} ", Instid)
                    cSQL &= "GROUP BY tt_conto, tt_codart;"
                    Dim dTTHHKGGR As DataTable = OpenRecordset(cSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
                    For Each cRiga As DataRow In dTTHHKGGR.Rows
                        If CLN__STD.NTSCDec(cRiga("GradoMedio")) < DaGrado OrElse
                            CLN__STD.NTSCDec(cRiga("GradoMedio")) > AGrado Then
                            cSQL = "DELETE TTHHKGGR "
                            cSQL &= String.Format(
                                    "WHERE instid = {0} AND tt_conto = {1} AND tt_codart = {2}",
                                    Instid, CLN__STD.NTSCInt(cRiga("tt_conto")),
                                    CLN__STD.CStrSQL(cRiga("tt_codart")))
                            i = Execute(cSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
                        End If
                    Next
                End If
            End If
            ' "C" acts only on layout 2 and averages all articles of one account together.
            If GradoMedio = "C" Then
                If TipoStampa = "2" Then
                    ' Rows of account 5 with 200 at grade 11 and 200 at grade 15 average 13. If
                    ' that is outside the range, every row of account 5 goes.
                    cSQL = "SELECT tt_conto, SUM(tt_netto * tt_grado) / SUM(tt_netto) AS GradoMedio "
                    cSQL &= "FROM TTHHKGGR "
                    cSQL &= String.Format("WHERE instid = {0} ", Instid)
                    cSQL &= "GROUP BY tt_conto;"
                    Dim dTTHHKGGR As DataTable = OpenRecordset(cSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
                    For Each cRiga As DataRow In dTTHHKGGR.Rows
                        If CLN__STD.NTSCDec(cRiga("GradoMedio")) < DaGrado OrElse
                            CLN__STD.NTSCDec(cRiga("GradoMedio")) > AGrado Then
                            cSQL = "DELETE TTHHKGGR "
                            cSQL &= String.Format("WHERE instid = {0} AND tt_conto = {1}",
                                Instid, CLN__STD.NTSCInt(cRiga("tt_conto")))
                            i = Execute(cSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
                        End If
                    Next
                End If
            End If

        Catch EX As Exception
            ' Receives cSQL, so the reported text is the statement that was being built or run
            ' when the error occurred.
            GestErr(EX, Me, cSQL)
        End Try
    End Sub

End Class
