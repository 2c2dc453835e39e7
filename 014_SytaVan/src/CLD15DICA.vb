' Reads order headers from TESTORD for one company code, sometimes joined with their movord lines,
' and fills DataSet tables with extra xx_ columns. Those columns hold selection flags, sequence
' numbers and descriptions resolved through ValCodiceDb; one method also updates the carrier code
' on a single order. InitDsDistinta and CaricaImpegni produce a TESTORD table with the column
' layout that CaricaImpegniSingoli appends single rows into, and GetWhereHltd builds a filter
' fragment over TESTORD columns. Several methods pass their SQL text to ScriviLogVuoti, which
' appends it to LogDistinta.txt under oApp.RptDir. Every public method catches its own exceptions
' and reports them through GestErr; it then returns False, or GetWhereHltd returns the fragment
' built so far.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN_STD
Imports SytaVan.CLE__STD
Imports SytaVan.CLE_STD
Imports SytaVan.CLDBO__STD
Imports SytaVan.CLDBP__STD
Imports SytaVan.CLE__APP
Imports System.Data.Common
Imports System.Text


Public Class CLD15DICA
    Inherits CLD__BASE

    ''' <summary>
    ''' Looks up one order by company, type, year, series and number. When found, it fills the ByRef
    ''' outputs from the first joined row: account, td_hhprogdis, delivery date and an evaded flag,
    ''' and strCliente receives the account description from ValCodiceDb against ANAGRA. Because of
    ''' the INNER JOIN with movord, a header with no movord lines counts as not found. On the
    ''' not-found path the ByRef arguments keep the caller's values; an exception partway through
    ''' can leave some of them already set.
    ''' </summary>
    Public Overridable Function EsisteImpegno(ByVal strDitta As String, ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal nNumero As Integer, _
                                                ByRef strCliente As String, ByRef nCliente As Integer, ByRef nDistinta As Integer, ByRef DataConsegna As Date, ByRef Evaso As Boolean) As Boolean
        Dim bRet As Boolean = False
        Dim strSQL As String = "", drExist As DataRow
        Dim dttExist As New DataTable
        Try
            ' One row comes back per movord line of the order, so the header columns repeat on
            ' every row and only mo_quaeva varies.
            strSQL = "SELECT td_conto, td_hhprogdis, td_datcons, td_flevas, mo_quaeva "
            strSQL += "FROM TESTORD "
            strSQL += "INNER JOIN movord ON testord.codditt = movord.codditt AND td_tipork = mo_tipork AND td_anno = mo_anno AND td_serie = mo_serie AND td_numord = mo_numord "
            strSQL += "WHERE testord.codditt = " + CStrSQL(strDitta) + " And td_tipork = " + CStrSQL(strTipork) + " And td_anno=" + nAnno.ToString + _
                      " And td_serie=" + CStrSQL(strSerie) + " And td_numord = " + nNumero.ToString
            dttExist = OpenRecordset(strSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
            ScriviLogVuoti(strSQL, 0)
            If dttExist.Rows.Count > 0 Then
                nCliente = NTSCInt(dttExist.Rows(0).Item("td_conto"))
                nDistinta = NTSCInt(dttExist.Rows(0).Item("td_hhprogdis"))
                DataConsegna = NTSCDate(dttExist.Rows(0).Item("td_datcons"))
                ' Evaso starts from the header flag td_flevas = 'S'; if that is not set, any line
                ' with mo_quaeva above zero also marks it. Example: header 'N' with line
                ' quantities 0 and 2 gives True, while 'N' with 0 and 0 gives False.
                Evaso = NTSCStr(dttExist.Rows(0).Item("td_flevas")) = "S"
                If Evaso = False Then
                    For Each drExist In dttExist.Rows
                        If NTSCDec(drExist("mo_quaeva")) > 0 Then
                            Evaso = True
                        End If
                    Next
                End If
                '
                ValCodiceDb(NTSCStr(dttExist.Rows(0).Item("td_conto")), strDitta, "ANAGRA", "N", strCliente, Nothing, "", "", "")
                '
                bRet = True
            Else
                bRet = False
            End If
            dttExist.Clear()
        Catch ex As Exception
            GestErr(ex, Me, "")
            bRet = False
        End Try
        EsisteImpegno = bRet
    End Function
    '
    Public Overridable Function CaricaImpegniSingoli(ByVal strDitta As String, ByVal Sequenza As Integer, ByVal strWHERE As String, ByRef ds As DataSet) As Boolean
        ' Appends a row to the existing ds table TESTORD only when the query returns exactly one
        ' row; zero or several matches add nothing and still return True. ds must already hold a
        ' TESTORD table with the xx_ columns, such as the one InitDsDistinta or CaricaImpegni
        ' builds. strWHERE is placed straight after FROM TESTORD, so it must carry its own WHERE
        ' keyword.
        Dim bRet As Boolean, strSQL As String, strDescr As String = ""
        Dim dtt As New DataTable
        Try
            strSQL = "SELECT DISTINCT td_anno, td_serie, td_numord, td_datord, td_conto, td_totlordo, td_acuradi, td_hhprogdis, codditt, td_vettor, '' AS xx_vettor, td_totcoll, td_peso, td_pesonetto FROM TESTORD "
            strSQL += strWHERE
            strSQL += " ORDER BY td_acuradi, td_vettor, td_serie, td_numord"
            dtt = OpenRecordset(strSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
            ScriviLogVuoti(strSQL, 0)
            Dim dataRow As DataRow
            Dim bExist As Boolean
            If dtt.Rows.Count = 1 Then
                dataRow = ds.Tables("TESTORD").NewRow
                dataRow.Item("xx_flsel") = "N"
                ' The caller supplies the sequence number, and the new row always starts
                ' unselected.
                dataRow.Item("xx_sequenza") = Sequenza
                dataRow.Item("td_anno") = dtt.Rows(0).Item("td_anno")
                dataRow.Item("td_serie") = dtt.Rows(0).Item("td_serie")
                dataRow.Item("td_numord") = dtt.Rows(0).Item("td_numord")
                dataRow.Item("td_datord") = dtt.Rows(0).Item("td_datord")
                dataRow.Item("td_conto") = dtt.Rows(0).Item("td_conto")
                dataRow.Item("td_totlordo") = dtt.Rows(0).Item("td_totlordo")
                dataRow.Item("td_acuradi") = dtt.Rows(0).Item("td_acuradi")
                ' td_hhprogdis is written as 0 whatever the stored value, unlike CaricaImpegni,
                ' which keeps it and marks such rows selected.
                dataRow.Item("td_hhprogdis") = 0
                dataRow.Item("codditt") = dtt.Rows(0).Item("codditt")
                dataRow.Item("td_vettor") = dtt.Rows(0).Item("td_vettor")
                bExist = ValCodiceDb(NTSCStr(dtt.Rows(0).Item("td_conto")), strDitta, "ANAGRA", "N", strDescr, Nothing, "", "", "")
                If bExist Then
                    dataRow.Item("xx_conto") = strDescr
                Else
                    dataRow.Item("xx_conto") = ""
                End If
                ' A carrier code of zero or less skips the tabvett lookup and forces bExist False,
                ' so the strDescr left over from the account lookup cannot reach xx_vettor.
                If NTSCInt(dtt.Rows(0).Item("td_vettor")) > 0 Then
                    bExist = ValCodiceDb(NTSCStr(dtt.Rows(0).Item("td_vettor")), strDitta, "tabvett", "N", strDescr, Nothing, "", "", "")
                Else
                    bExist = False
                End If
                If bExist Then
                    dataRow.Item("xx_vettor") = strDescr
                Else
                    dataRow.Item("xx_vettor") = ""
                End If
                dataRow.Item("td_totcoll") = dtt.Rows(0).Item("td_totcoll")
                dataRow.Item("td_peso") = dtt.Rows(0).Item("td_peso")
                dataRow.Item("td_pesonetto") = dtt.Rows(0).Item("td_pesonetto")
                ds.Tables("TESTORD").Rows.Add(dataRow)
                ' AcceptChanges covers the whole DataSet, so pending edits in every table, not
                ' only this new row, become Unchanged.
                ds.AcceptChanges()
            End If
            bRet = True
        Catch ex As Exception
            GestErr(ex, Me, "")
            bRet = False
        End Try
        CaricaImpegniSingoli = bRet
    End Function
    '
    Public Overridable Function InitDsDistinta(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
        Dim bRet As Boolean = False, strSQL As String = ""

        Try
            ' Uses the same column list as CaricaImpegni, with the xx_ columns as literals,
            ' filtered on a zero year and zero number. Its purpose is to obtain a TESTORD table
            ' whose layout CaricaImpegniSingoli can fill.
            strSQL = "SELECT DISTINCT 'N' AS xx_flsel, 0 AS xx_sequenza, td_anno, td_serie, td_numord, td_datord, td_conto, '' AS xx_conto, td_totlordo, td_acuradi, td_hhprogdis, codditt, td_vettor, '' AS xx_vettor, td_totcoll, td_peso, td_pesonetto "
            strSQL += "FROM TESTORD "
            strSQL += String.Format("WHERE codditt = {0} AND td_anno = 0 AND  td_tipork = '' AND td_numord = 0", CStrSQL(strDitta))
            ' ds is replaced by the new DataSet, dropping whatever the caller passed in.
            ds = OpenRecordset(strSQL, CLE__APP.DBTIPO.DBAZI, "TESTORD", Nothing, Nothing)
            bRet = True
        Catch ex As Exception
            bRet = False
            GestErr(ex, Me, "")
        End Try
        Return bRet
    End Function
    '
    Public Overridable Function LeggiEtichette(strDitta As String, instid As Integer, ByRef ds As DataSet) As Boolean
        Dim bRet As Boolean = False
        Try
            ' Returns the TTHHSTETIC rows of one instid and company, joined to the account,
            ' optional destination, optional organig row, item and order header, and then to the
            ' movmag documents that reference the order. The leading semicolon terminates any
            ' preceding statement, as T-SQL requires before a common table expression.
            Dim strSql As String = ";WITH ddt AS"
            strSql += " ("
            ' ddt lists distinct movmag documents with mm_ortipo 'R' and the order each refers to.
            ' An order referenced by two documents therefore produces two rows per label through
            ' the LEFT JOIN.
            strSql += "SELECT DISTINCT codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_ortipo, mm_oranno, mm_orserie, mm_ornum"
            strSql += " FROM movmag"
            strSql += " WHERE mm_ortipo = 'R'"
            strSql += "),"
            ' Consegna takes movmag lines whose mm_codart is 'T' and exposes mm_descr as
            ' ConsegnaTassativa. It is joined through ddt, so it stays empty for labels whose
            ' order has no ddt match.
            strSql += " Consegna AS (SELECT codditt, mm_tipork AS TipoConsegna, mm_anno AS AnnoConsegna, mm_serie AS SerieConsegna, mm_numdoc AS NumdocConsegna, mm_descr AS ConsegnaTassativa FROM movmag WHERE mm_codart = 'T')"
            strSql += " SELECT * FROM TTHHSTETIC"
            strSql += " INNER JOIN anagra ON anagra.codditt = TTHHSTETIC.codditt AND an_conto = tt_conto"
            strSql += " LEFT JOIN destdiv ON destdiv.codditt = TTHHSTETIC.codditt AND dd_conto = tt_conto AND dd_coddest = tt_coddest"
            strSql += " LEFT JOIN organig ON organig.codditt = TTHHSTETIC.codditt AND og_conto = tt_conto AND og_coddest = 0 AND og_tipork = 'I' AND og_codruaz = 'TRCK'"
            strSql += " INNER JOIN artico ON artico.codditt = TTHHSTETIC.codditt AND ar_codart = tt_codart"
            strSql += " INNER JOIN testord ON testord.codditt = TTHHSTETIC.codditt AND td_tipork = tt_tipork AND td_anno = tt_anno AND td_serie = tt_serie AND td_numord = tt_numdoc"
            strSql += " LEFT JOIN ddt ON testord.codditt = DDT.codditt AND td_tipork = mm_ortipo AND td_anno = mm_oranno AND td_serie = mm_orserie AND td_numord = mm_ornum"
            strSql += " LEFT JOIN Consegna ON Consegna.codditt = DDT.codditt AND TipoConsegna = mm_tipork AND AnnoConsegna = mm_anno AND SerieConsegna = mm_serie AND NumdocConsegna = mm_numdoc"
            strSql += String.Format(" WHERE instid = {0} AND TTHHSTETIC.codditt = {1}", instid, CStrSQL(strDitta))
            ' Sorting on the document columns first groups labels by movmag document; labels of
            ' orders with no document have null mm_ columns and sort together.
            strSql += " ORDER BY mm_tipork, mm_anno, mm_serie, mm_numdoc, tt_anno, tt_serie, tt_numdoc, tt_etichetta"

            ' On failure bRet stays False and ds keeps its previous value.
            ds = OpenRecordset(strSql, CLE__APP.DBTIPO.DBAZI, "TTHHSTETIC", Nothing, Nothing)
            bRet = True
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
        Return bRet
    End Function


    ''' <summary>
    ''' Runs the same query as LeggiEtichette except that the organig join is absent. Within a
    ''' document, rows are ordered by tt_etichetta alone rather than first by order year, series and
    ''' number.
    ''' </summary>
    Public Overridable Function LeggiEtichetteZust(strDitta As String, instid As Integer, ByRef ds As DataSet) As Boolean
        Dim bRet As Boolean = False
        Try
            Dim strSql As String = ";WITH ddt AS"
            strSql += " ("
            strSql += "SELECT DISTINCT codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_ortipo, mm_oranno, mm_orserie, mm_ornum"
            strSql += " FROM movmag"
            strSql += " WHERE mm_ortipo = 'R'"
            strSql += "),"
            strSql += " Consegna AS (SELECT codditt, mm_tipork AS TipoConsegna, mm_anno AS AnnoConsegna, mm_serie AS SerieConsegna, mm_numdoc AS NumdocConsegna, mm_descr AS ConsegnaTassativa FROM movmag WHERE mm_codart = 'T')"
            strSql += " SELECT * FROM TTHHSTETIC"
            strSql += " INNER JOIN anagra ON anagra.codditt = TTHHSTETIC.codditt AND an_conto = tt_conto"
            strSql += " LEFT JOIN destdiv ON destdiv.codditt = TTHHSTETIC.codditt AND dd_conto = tt_conto AND dd_coddest = tt_coddest"
            strSql += " INNER JOIN artico ON artico.codditt = TTHHSTETIC.codditt AND ar_codart = tt_codart"
            strSql += " INNER JOIN testord ON testord.codditt = TTHHSTETIC.codditt AND td_tipork = tt_tipork AND td_anno = tt_anno AND td_serie = tt_serie AND td_numord = tt_numdoc"
            strSql += " LEFT JOIN ddt ON testord.codditt = DDT.codditt AND td_tipork = mm_ortipo AND td_anno = mm_oranno AND td_serie = mm_orserie AND td_numord = mm_ornum"
            strSql += " LEFT JOIN Consegna ON Consegna.codditt = DDT.codditt AND TipoConsegna = mm_tipork AND AnnoConsegna = mm_anno AND SerieConsegna = mm_serie AND NumdocConsegna = mm_numdoc"
            strSql += String.Format(" WHERE instid = {0} AND TTHHSTETIC.codditt = {1}", instid, CStrSQL(strDitta))
            strSql += " ORDER BY mm_tipork, mm_anno, mm_serie, mm_numdoc, tt_etichetta"

            ds = OpenRecordset(strSql, CLE__APP.DBTIPO.DBAZI, "TTHHSTETIC", Nothing, Nothing)
            bRet = True
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
        Return bRet
    End Function


    ''' <summary>
    ''' Replaces ds with the TESTORD rows matching strWHERE, which must carry its own WHERE keyword,
    ''' then fills the computed columns row by row. xx_sequenza numbers rows 1, 2, 3 in ORDER BY
    ''' order; xx_conto gets the ANAGRA description or an empty string. xx_flsel turns 'S' for rows
    ''' that already carry a td_hhprogdis above zero.
    ''' </summary>
    Public Overridable Function CaricaImpegni(ByVal strDitta As String, ByVal strWHERE As String, ByRef ds As DataSet) As Boolean
        Dim bRet As Boolean = False, strSQL As String = "", strDescr As String = ""
        Try
            strSQL = "SELECT DISTINCT 'N' AS xx_flsel, 0 AS xx_sequenza, td_anno, td_serie, td_numord, td_datord, td_conto, '' AS xx_conto, td_totlordo, td_acuradi, td_hhprogdis, codditt, td_vettor, '' AS xx_vettor, td_totcoll, td_peso, td_pesonetto FROM TESTORD "
            strSQL += strWHERE
            strSQL += " ORDER BY td_acuradi, td_vettor, td_serie, td_numord"
            ds = OpenRecordset(strSQL, CLE__APP.DBTIPO.DBAZI, "TESTORD", Nothing, Nothing)
            ScriviLogVuoti(strSQL, 0)
            Dim dataRow As DataRow
            Dim i As Integer = 0, bExist As Boolean
            For Each dataRow In ds.Tables("TESTORD").Rows
                i = i + 1
                dataRow.Item("xx_sequenza") = i
                bExist = ValCodiceDb(NTSCStr(dataRow.Item("td_conto")), strDitta, "ANAGRA", "N", strDescr, Nothing, "", "", "")
                If bExist Then
                    dataRow.Item("xx_conto") = strDescr
                Else
                    dataRow.Item("xx_conto") = ""
                End If
                If NTSCInt(dataRow.Item("td_hhprogdis")) > 0 Then
                    dataRow.Item("xx_flsel") = "S"
                End If
                If NTSCInt(dataRow.Item("td_vettor")) > 0 Then
                    bExist = ValCodiceDb(NTSCStr(dataRow.Item("td_vettor")), strDitta, "tabvett", "N", strDescr, Nothing, "", "", "")
                    ' Unlike xx_conto, a failed or skipped carrier lookup leaves xx_vettor at the
                    ' value the query selected.
                    If bExist Then dataRow.Item("xx_vettor") = strDescr
                End If
            Next
            bRet = True
        Catch ex As Exception
            GestErr(ex, Me, "")
            bRet = False
        End Try
        CaricaImpegni = bRet
    End Function
    '
    Public Overridable Function CaricaImpegni(ByVal strDitta As String, ByVal nDistinta As Integer, ByVal AnnoDis As Integer, ByRef ds As DataSet) As Boolean
        ' Loads the tabhhdc record for the given number and year into table TABHHDC. It then loads
        ' the TESTORD headers whose td_hhprogdis and td_hhannodis match, one row per order, with
        ' mo_quaeva summed over its movord lines.
        Dim bRet As Boolean = False, strSQL As String = "", strDescr As String = ""
        Try
            ' A year of 0 is replaced by the current calendar year before either query is built.
            If AnnoDis = 0 Then AnnoDis = Date.Today.Year
            If AnnoDis = 0 Then
                strSQL = String.Format("SELECT * FROM tabhhdc WHERE codditt = {0} AND tb_coddist = {1}", CStrSQL(strDitta), nDistinta)
            Else
                strSQL = String.Format("SELECT * FROM tabhhdc WHERE codditt = {0} AND tb_coddist = {1} AND tb_annodist = {2}", CStrSQL(strDitta), nDistinta, AnnoDis)
            End If
            ds = OpenRecordset(strSQL, CLE__APP.DBTIPO.DBAZI, "TABHHDC", Nothing, Nothing)
            ScriviLogVuoti(strSQL, 0)
            strSQL = "SELECT 'N' AS xx_flsel, td_hhseqdis AS xx_sequenza, td_anno, td_serie, td_numord, td_datord, td_conto, '' AS xx_conto, td_totlordo, td_acuradi, td_hhprogdis, testord.codditt, td_vettor, '' AS xx_vettor, td_totcoll, td_peso, td_pesonetto, SUM(mo_quaeva) AS mo_quaeva, td_flevas AS xx_flevaso"
            strSQL += " FROM TESTORD "
            strSQL += "INNER JOIN movord ON testord.codditt = movord.codditt AND td_tipork = mo_tipork AND td_anno = mo_anno AND td_serie = mo_serie AND td_numord = mo_numord "
            If AnnoDis = 0 Then
                strSQL += String.Format(" WHERE testord.codditt = {0} AND td_hhprogdis = {1}", CStrSQL(strDitta), nDistinta)
            Else
                strSQL += String.Format(" WHERE testord.codditt = {0} AND td_hhprogdis = {1} AND td_hhannodis = {2}", CStrSQL(strDitta), nDistinta, AnnoDis)
            End If
            strSQL += " GROUP BY td_hhseqdis, td_anno, td_serie, td_numord, td_datord, td_conto, td_totlordo, td_acuradi, td_hhprogdis, testord.codditt, td_vettor, td_totcoll, td_peso, td_pesonetto, td_flevas"
            strSQL += " ORDER BY td_hhseqdis, td_acuradi, td_vettor, td_serie, td_numord"
            ' The DataSet from the tabhhdc query is passed in as the target for the TESTORD table.
            ds = OpenRecordset(strSQL, CLE__APP.DBTIPO.DBAZI, "TESTORD", ds, Nothing)
            ScriviLogVuoti(strSQL, 0)
            Dim dataRow As DataRow
            Dim i As Integer = 0, bExist As Boolean
            For Each dataRow In ds.Tables("TESTORD").Rows
                ' xx_flevaso starts as td_flevas and becomes 'S' whenever the summed evaded
                ' quantity of the order is above zero.
                If NTSCDec(dataRow.Item("mo_quaeva")) > 0 Then
                    dataRow.Item("xx_flevaso") = "S"
                End If
                ' i counts every row, not only those being filled, so a zero sequence takes the
                ' row's position. Rows are ordered by td_hhseqdis, so zeros come first: stored
                ' values 0, 0, 4 become 1, 2, 4.
                i = i + 1
                '------ se la distinta è stata salvata con le versioni precedenti il valore della d seuqenza non vienre salvato
                If NTSCInt(dataRow.Item("xx_sequenza")) = 0 Then
                    dataRow.Item("xx_sequenza") = i
                End If
                bExist = ValCodiceDb(NTSCStr(dataRow.Item("td_conto")), strDitta, "ANAGRA", "N", strDescr, Nothing, "", "", "")
                If bExist Then
                    dataRow.Item("xx_conto") = strDescr
                Else
                    dataRow.Item("xx_conto") = ""
                End If
                ' For a positive list number every loaded row matches td_hhprogdis and shows as
                ' selected; for 0 none do.
                If NTSCInt(dataRow.Item("td_hhprogdis")) > 0 Then
                    dataRow.Item("xx_flsel") = "S"
                End If
                If NTSCInt(dataRow.Item("td_vettor")) > 0 Then
                    bExist = ValCodiceDb(NTSCStr(dataRow.Item("td_vettor")), strDitta, "tabvett", "N", strDescr, Nothing, "", "", "")
                    If bExist Then dataRow.Item("xx_vettor") = strDescr
                End If
            Next
            bRet = True
        Catch ex As Exception
            GestErr(ex, Me, "")
            bRet = False
        End Try
        CaricaImpegni = bRet
    End Function
    '
    Public Overridable Function AggiornaVettoreOrdine(strDitta As String, tipoRkOrdine As String, annoOrdine As Integer, serieOrdine As String, numeroOrdine As Integer, codiceVettore As Short) As Boolean
        ' Sets the carrier code and td_acuradi = 'V' on the order identified by company, type,
        ' year, series and number. The affected row count is not checked, so an identifier
        ' matching nothing still returns True.
        Dim bRet As Boolean = False
        Dim strSQL As String = ""
        Try
            strSQL = "UPDATE testord"
            strSQL += String.Format(" SET td_vettor = {0}, td_acuradi = 'V'", codiceVettore)
            strSQL += String.Format(" WHERE codditt = {0}", CStrSQL(strDitta))
            strSQL += String.Format(" AND td_tipork = {0}", CStrSQL(tipoRkOrdine))
            strSQL += String.Format(" AND td_anno = {0}", annoOrdine)
            strSQL += String.Format(" AND td_serie = {0}", CStrSQL(serieOrdine))
            strSQL += String.Format(" AND td_numord = {0}", numeroOrdine)
            Execute(strSQL, CLE__APP.DBTIPO.DBAZI, Nothing)
            ' Logging runs after Execute, so if writing the log throws, the update is already
            ' applied while the method returns False.
            ScriviLogVuoti(strSQL, 0)
            bRet = True
        Catch ex As Exception
            GestErr(ex, Me, strSQL)
        End Try
        AggiornaVettoreOrdine = bRet
    End Function
    '
    Public Overridable Function GetWhereHltd(strDitta As String, strTipork As String, bNonProporreEvasioneIPSuNotePrel As Boolean, bNonMostrareImpegniPrenotASaldo As Boolean,
        bDocEmesso As Boolean, bNoEvasioneOrdSospesi As Boolean, nValuta As Integer, lConto As Integer, strScorpo As String, bEscudiDocRetail As Boolean,
        dttModelli As DataTable) As String
        ' Builds a filter expression over TESTORD columns without the WHERE keyword and returns
        ' it. After an exception, the text built up to that point is returned.
        Dim strTmp As String = ""
        Try
            Dim oCustomParams As Object = Nothing
            Dim listParams As New ArrayList(New Object() {strDitta, strTipork, bNonProporreEvasioneIPSuNotePrel, bNonMostrareImpegniPrenotASaldo,
                                                         bDocEmesso, bNoEvasioneOrdSospesi, nValuta, lConto, strScorpo, bEscudiDocRetail, dttModelli})
            ' When a custom class handles this method, its result replaces the whole filter and
            ' none of the rules below apply.
            If CheckInvokeCustomFunction(Me.CustomClass, Me, System.Reflection.MethodBase.GetCurrentMethod(), listParams, oCustomParams) Then
                Return NTSCStr(oCustomParams)
            End If

            ' strTipork chooses which td_tipork values qualify; unlisted values fall to Case Else,
            ' where bDocEmesso picks between two sets.
            Select Case strTipork
                Case "T" '    sulla tabella impegni piattaforma si può vedere solo la prenotazione tratte retail
                    strTmp = "td_tipork = 'H'"
                Case "U"
                    strTmp = "td_tipork = 'Y'"
                ' For 'W' the set is R and X, plus Y unless bNonProporreEvasioneIPSuNotePrel is
                ' set. bNonMostrareImpegniPrenotASaldo further keeps only orders with at least one
                ' movord line whose mo_flevapre is 'C'.
                Case "W" '  ordini tir e ordini tir-clienti
                    'Più che le tipologie in sé, mi interessa mettere dei filtri sui dati che vengono filtrati in ingresso
                    If (bNonProporreEvasioneIPSuNotePrel) Then
                        'chi non usa note prelievo non deve vedere le prenotazioni
                        strTmp = "(td_tipork = 'R' OR td_tipork = 'X')"
                    Else
                        strTmp = "(td_tipork = 'R' OR td_tipork = 'Y' OR td_tipork = 'X')"
                    End If
                    If (bNonMostrareImpegniPrenotASaldo) Then
                        'i clienti che prenotano a saldo li dobbiamo filtrare da qualche parte. Se ne vogliono vedere alcuni, devono abilitarli sul disponibile.
                        strTmp += " AND EXISTS ( SELECT mo_flevapre FROM movord WHERE movord.codditt = " + CStrSQL(strDitta) + " AND testord.td_tipork = movord.mo_tipork AND " +
                                 " testord.td_anno = movord.mo_anno AND testord.td_serie = movord.mo_serie AND " +
                                " testord.td_numord = movord.mo_numord AND movord.mo_flevapre = 'C')"
                    End If
                Case "Z" '  ordini di vendita World
                    ' The parenthesis opened here is closed only after the optional 'R' term from
                    ' the company setting, so the OR list stays grouped ahead of the AND terms
                    ' appended later.
                    strTmp = "(td_tipork = 'O' OR td_tipork = 'Y' OR td_tipork = 'X' OR td_tipork = '#'"
                    '------ disponibilità cliente? aggiungi anche le note di prelievo normali
                    If CBool(GetSettingBusDitt(strDitta, "BSVEBOLL", "OPZIONI", ".", "BollaMovEvadiImpClie", "0", " ", "0")) Then strTmp += " OR td_tipork = 'R' "
                    strTmp += ")"
                Case Else '  ockkio, i documenti emessi devono rimanere R - possono cambiare in futuro per autotrasporto in sicilia
                    If Not bDocEmesso Then
                        strTmp = "(td_tipork = 'O' OR td_tipork = '#')"
                    Else
                        strTmp = "(td_tipork = 'R' OR td_tipork = 'X' OR td_tipork = '#')"
                    End If
            End Select

            If bEscudiDocRetail Then
                strTmp += " AND td_retail <> 'S'"
            End If
            If bNoEvasioneOrdSospesi Then
                strTmp += " AND td_sospeso = 'N' "
            End If
            'Filtro per distinta su cliente e destinatario
            If lConto <> 0 Then
                ' A non-zero account also pins currency and td_scorpo, so only orders matching all
                ' three qualify.
                strTmp += " AND td_conto = " & lConto & " AND td_valuta = " & nValuta & " AND td_scorpo = " & CStrSQL(strScorpo)
            End If
            ' Always appended, so only orders not flagged evaded and not yet given a td_hhprogdis
            ' pass. Example: strTipork 'W' with bNonProporreEvasioneIPSuNotePrel True, other flags
            ' off and lConto 0 gives (td_tipork = 'R' OR td_tipork = 'X') AND td_flevas <> 'S' AND
            ' td_hhprogdis = 0.
            strTmp += " AND td_flevas <> 'S' AND td_hhprogdis = 0"
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
        Return strTmp
    End Function
    '

    Private Sub ScriviLogVuoti(ByVal strSQL As String, ByVal lResult As Integer)
        ' Appends a block with timestamp, machine name, user, SQL text and lResult to
        ' LogDistinta.txt under oApp.RptDir, creating the file if it is absent. Every call in this
        ' class passes 0 as lResult.
        Try
            Dim sb As New StringBuilder(500)
            sb.AppendLine("---------------------------------")
            sb.AppendLine(Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString)
            sb.AppendLine(String.Format("PC: {0} Utente: {1}", My.Computer.Name, oApp.User.Nome))
            sb.AppendLine(String.Format("SQL: {0}", strSQL))
            sb.AppendLine(String.Format("Risultato: {0}", lResult))
            sb.AppendLine("---------------------------------")
            My.Computer.FileSystem.WriteAllText(String.Concat(oApp.RptDir, "/LogDistinta.txt"), sb.ToString, True)
        Catch ex As Exception
            ' The failure is rethrown, so a log write error lands in the caller's Catch and makes
            ' that caller return False even after its query succeeded.
            Throw New NTSException(GestErr(ex, Me, ""))
        End Try
    End Sub
    ''' <summary>
    ''' Loads the TTOLTOMO rows for one instid and company into ds, then adds a text column
    ''' xx_descr1 and a date column xx_datcons to that table. The query fills neither column, so
    ''' both hold null in every loaded row.
    ''' </summary>
    Public Overridable Function GetDataSenu(strDitta As String, lSenuInstid As Integer, ByRef ds As DataSet) As Boolean
        Dim strSQL As String = ""
        Try
            strSQL = "SELECT TTOLTOMO.* FROM TTOLTOMO WHERE codditt = " + CStrSQL(strDitta) + " AND instid = " & lSenuInstid & " ORDER BY instid, tt_moserie, tt_monumord"
            ds = OpenRecordset(strSQL, CLE__APP.DBTIPO.DBAZI, "TTOLTOMO", Nothing, Nothing)
            With ds.Tables("TTOLTOMO").Columns
                .Add(New DataColumn("xx_descr1", GetType(System.String)))
                .Add(New DataColumn("xx_datcons", GetType(System.DateTime)))
            End With
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
        ' Reached only after an exception, including one raised while adding the two columns.
        Return False
    End Function
End Class
