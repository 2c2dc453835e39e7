' Reads, numbers, saves and deletes delivery registrations in MOVHHCONF, keyed by company, year,
' centre and registration number, and compares what each member delivered with the availability
' recorded in TABHHVISO. ApriDocumento loads one registration, plus placeholder xx_ columns, into
' the MOVHHCONF table of a DataSet. It then calls LetturaSituazioneSocio to add a RIEPILOGO table
' of delivered against available quantity per article. SalvaConferimento takes that same DataSet
' back and works inside one transaction: when editing it deletes the old rows, it may split the
' net quantity into a main row and a supero row, and it writes both with INSERT statements. The
' nLottoSupero field is state shared between the caller and SalvaConferimento. The other methods
' serve lookups, zoom lists and linking registrations to warehouse documents in testmag.
Imports System.Data.Common
Imports SytaVan.CLN__STD
Imports bnveboll

Public Class CLD15CONF
    Inherits CLD__BASE

    ''' <summary>
    ''' Lot number that SalvaConferimento gives to the supero row. It is reset to 0 only after that
    ''' row is inserted. If it is still above 0 when the inserts finish, the matching ANALOTTI rows
    ''' for xx_articolosupero are deleted in the same transaction.
    ''' </summary>
    Public nLottoSupero As Integer = 0

#Region " Funzioni numeratori "
    ''' <summary>
    ''' Returns the next registration number for a company, centre and year as the current maximum
    ''' cu_numreg plus one. With no rows, ISNULL yields 0, so the first number is 1. A result of 0
    ''' therefore comes only from an error, and SalvaConferimento uses it as its failure signal.
    ''' </summary>
    Public Overridable Function NuovoNumero(ByVal strDitta As String, ByVal CentroRaccolta As Integer, ByVal AnnoConferimento As Integer) As Integer
        NuovoNumero = 0
        Dim strSQL As String = ""
        Dim dttRead As DataTable = New DataTable

        Try
            strSQL = "SELECT ISNULL(MAX(cu_numreg), 0) AS Numero FROM MOVHHCONF" & _
                    " WHERE codditt = " & CStrSQL(strDitta) & _
                     " AND cu_anno=" & AnnoConferimento.ToString & _
                     " AND cu_centro=" & CentroRaccolta.ToString
            dttRead = OpenRecordset(strSQL)
            If dttRead.Rows.Count > 0 Then
                NuovoNumero = NTSCInt(dttRead.Rows(0).Item("Numero")) + 1
            End If
            dttRead.Clear()
        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            NuovoNumero = 0
        End Try
    End Function
#End Region
#Region " Funzioni di conferimento "
    ''' <summary>
    ''' Finds the main code whose productive TABHHVISO rows list Codart, and returns it only if the
    ''' member has net deliveries for it in the given year. QtaPrincipale receives that delivered
    ''' total and DispPrincipale the summed vs_qlidoc. Returns an empty string on error.
    ''' </summary>
    Public Overridable Function ConsegnatoPrincipale(ByVal strDitta As String, ByVal Conto As Integer, ByVal Codart As String, ByVal AnnoConferimento As Integer, ByRef QtaPrincipale As Decimal, ByRef DispPrincipale As Decimal) As String
        Dim ArticoloLotto As String = ""
        Dim strSQL As String = ""
        Dim dttRead As DataTable = New DataTable
        Dim QtaPrinc As Decimal = 0
        Dim Disp As Decimal = 0

        Try
            ' Verifica se su questo socio l'articolo selezionato è stato conferito oppure no
            strSQL = "SELECT ISNULL(vs_codiceuva, '') AS CodiceUva, ISNULL(SUM(vs_qlidoc), 0) AS Qta"
            strSQL &= " FROM TABHHVISO"
            ' The article may appear in any of the five vs_codiceuva1 to vs_codiceuva5 columns.
            ' Matches are grouped by the main code vs_codiceuva and only the first group returned
            ' is read. The query has no ORDER BY, so with several groups the database decides
            ' which one comes first.
            strSQL &= String.Format(" WHERE codditt = {0} AND vs_conto = {1} AND vs_produttivo = 'S' AND (vs_codiceuva1 = {2} OR vs_codiceuva2 = {2} OR vs_codiceuva3 = {2} OR vs_codiceuva4 = {2} OR vs_codiceuva5 = {2})", CStrSQL(strDitta), Conto.ToString, CStrSQL(Codart))
            strSQL &= " GROUP BY vs_codiceuva"
            dttRead = OpenRecordset(strSQL)
            If dttRead.Rows.Count > 0 Then
                ArticoloLotto = NTSCStr(dttRead.Rows(0).Item("CodiceUva"))
                Disp = NTSCDec(dttRead.Rows(0).Item("Qta"))
            End If
            dttRead.Clear()
            ' An empty code means no productive row lists the article, and then QtaPrincipale and
            ' DispPrincipale keep the values the caller passed in.
            If ArticoloLotto > "" Then
                ' Effettua la verifica se ci sono conferimenti su questo socio su questo lotto e anno di conferimento
                strSQL = "SELECT ISNULL(SUM(cu_netto), 0) AS Qta"
                strSQL &= " FROM MOVHHCONF"
                strSQL &= String.Format(" WHERE codditt = {0} AND cu_conto = {1} AND cu_codart = {2} AND cu_anno = {3}", CStrSQL(strDitta), Conto.ToString, CStrSQL(ArticoloLotto), AnnoConferimento.ToString)
                dttRead = OpenRecordset(strSQL)
                If dttRead.Rows.Count > 0 Then QtaPrinc = NTSCDec(dttRead.Rows(0).Item("Qta"))
                dttRead.Clear()
                ' A main code with nothing delivered this year counts as no main code: the
                ' function returns empty and sets both outputs to zero, so callers can test the
                ' result string alone.
                If QtaPrinc = 0 Then
                    ArticoloLotto = ""
                    QtaPrincipale = 0
                    DispPrincipale = 0
                Else
                    DispPrincipale = Disp
                    QtaPrincipale = QtaPrinc
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            ConsegnatoPrincipale = ""
            Exit Function
        End Try

        ConsegnatoPrincipale = ArticoloLotto
    End Function

    ''' <summary>
    ''' Sums an availability column over the member's productive TABHHVISO rows for one article.
    ''' With UvaDoc true, Derivata 0 reads vs_qlidoc matched on vs_codiceuva, and Derivata N reads
    ''' vs_qlidocN matched on vs_codiceuvaN, so N must name an existing column suffix; the callers
    ''' pass 1 to 5. With UvaDoc false, Derivata is ignored and vs_supvitata is summed. Returns 0
    ''' when no rows match or on error.
    ''' </summary>
    Public Overridable Function QtaDisponibile(ByVal strDitta As String, ByVal Conto As Integer, ByVal Codart As String, ByVal UvaDoc As Boolean, ByVal Derivata As Integer) As Decimal
        QtaDisponibile = 0
        Dim strSQL As String = ""
        Dim dttRead As DataTable = New DataTable

        Try
            If UvaDoc Then
                If Derivata = 0 Then
                    strSQL = "SELECT ISNULL(SUM(vs_qlidoc), 0) AS Qta"
                    strSQL &= " FROM TABHHVISO"
                    strSQL &= String.Format(" WHERE codditt = {0} AND vs_conto = {1} AND vs_produttivo = 'S' AND vs_codiceuva = {2}", CStrSQL(strDitta), Conto.ToString, CStrSQL(Codart))
                Else
                    ' Column names are built by appending the number, for example Derivata 3 gives
                    ' vs_qlidoc3 summed where vs_codiceuva3 equals the article.
                    strSQL = String.Format("SELECT ISNULL(SUM(vs_qlidoc{0}), 0) AS Qta", Derivata.ToString)
                    strSQL &= " FROM TABHHVISO"
                    strSQL &= String.Format(" WHERE codditt = {0} AND vs_conto = {1} AND vs_produttivo = 'S' AND vs_codiceuva{2} = {3}", CStrSQL(strDitta), Conto.ToString, Derivata.ToString, CStrSQL(Codart))
                End If
                dttRead = OpenRecordset(strSQL)
                If dttRead.Rows.Count > 0 Then QtaDisponibile = NTSCDec(dttRead.Rows(0).Item("Qta"))
                dttRead.Clear()
            Else
                strSQL = "SELECT ISNULL(SUM(vs_supvitata), 0) AS Qta"
                strSQL &= " FROM TABHHVISO"
                strSQL &= String.Format(" WHERE codditt = {0} AND vs_conto = {1} AND vs_produttivo = 'S' AND vs_codiceuva = {2}", CStrSQL(strDitta), Conto.ToString, CStrSQL(Codart))
                dttRead = OpenRecordset(strSQL)
                If dttRead.Rows.Count > 0 Then QtaDisponibile = NTSCDec(dttRead.Rows(0).Item("Qta"))
                dttRead.Clear()
            End If
        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            QtaDisponibile = 0
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Total net quantity already registered for the member, article and year, using the same query
    ''' as the second step of ConsegnatoPrincipale. Returns 0 when nothing is found or on error.
    ''' </summary>
    Public Overridable Function ConsegnatoContoArticolo(ByVal strDitta As String, ByVal Conto As Integer, ByVal Codart As String, ByVal Anno As Integer) As Decimal
        ConsegnatoContoArticolo = 0
        Dim strSQL As String = ""
        Dim dttRead As DataTable = New DataTable

        Try
            strSQL = "SELECT ISNULL(SUM(cu_netto), 0) AS Qta"
            strSQL &= " FROM MOVHHCONF"
            strSQL &= String.Format(" WHERE codditt = {0} AND cu_conto = {1} AND cu_codart = {2} AND cu_anno = {3}", CStrSQL(strDitta), Conto.ToString, CStrSQL(Codart), Anno.ToString)
            dttRead = OpenRecordset(strSQL)
            If dttRead.Rows.Count > 0 Then ConsegnatoContoArticolo = NTSCDec(dttRead.Rows(0).Item("Qta"))
            dttRead.Clear()
        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            ConsegnatoContoArticolo = 0
            Exit Function
        End Try
    End Function
#End Region

#Region " Funzioni di apertura documenti e caricamento dati "
    ''' <summary>
    ''' Fills ds with table MOVHHCONF holding one registration joined to its member, article and
    ''' centre descriptions. The xx_ columns come back as empty or zero placeholders, which the
    ''' caller fills and SalvaConferimento later reads, such as xx_articolosupero, xx_residuo and
    ''' xx_superoammesso. Because the joins are inner joins, a registration whose member, article or
    ''' centre is missing from its table is not returned.
    ''' </summary>
    Public Overridable Function ApriDocumento(ByVal strDitta As String, ByVal bNew As Boolean, ByVal nAnno As Integer, ByVal lCentro As Integer, ByVal lNumdoc As Integer, ByRef ds As DataSet) As Boolean
        Dim strSQL As String = ""
        ApriDocumento = False

        Try
            strSQL = "SELECT movhhconf.*, tabhhra.tb_deshhra AS xx_centro, artico.ar_descr AS xx_codart, anagra.an_descr1 AS xx_conto, '' AS xx_articolosupero,"
            strSQL &= " CAST(0 AS decimal(18, 5)) AS xx_disponibile, CAST(0 AS decimal(18, 5)) AS xx_consegnato, CAST(0 AS decimal(18, 5)) AS xx_residuo,"
            strSQL &= " '' AS xx_articoloprincipale, CAST(0 AS decimal(18, 5)) AS xx_consegnatoprincipale, CAST(0 AS decimal(18, 5)) AS xx_gradominimouva,"
            strSQL &= " CAST(0 AS decimal(18, 5)) AS xx_superoammesso"
            strSQL &= " FROM movhhconf"
            strSQL &= " INNER JOIN anagra ON anagra.codditt = movhhconf.codditt AND cu_conto = an_conto"
            strSQL &= " INNER JOIN artico ON artico.codditt = movhhconf.codditt AND cu_codart = ar_codart"
            strSQL &= " INNER JOIN tabhhra ON tabhhra.codditt = movhhconf.codditt AND cu_centro = tb_codhhra"
            ' For a new document, number -1 is queried so the table comes back with the full
            ' column layout and, unless a row is stored with that number, no rows.
            If bNew Then
                strSQL &= String.Format(" WHERE movhhconf.codditt = {0} AND cu_anno = {1} AND cu_numreg = {2} AND cu_centro = {3}", CStrSQL(strDitta), nAnno.ToString, (-1).ToString, lCentro.ToString)
            Else
                strSQL &= String.Format(" WHERE movhhconf.codditt = {0} AND cu_anno = {1} AND cu_numreg = {2} AND cu_centro = {3}", CStrSQL(strDitta), nAnno.ToString, lNumdoc.ToString, lCentro.ToString)
            End If
            ds = OpenRecordset(strSQL, , "MOVHHCONF")
            ApriDocumento = True

            ' The RIEPILOGO summary is built for the registration's member, or for member 0 when
            ' no row was read, as happens for a new document.
            If ds.Tables("MOVHHCONF").Rows.Count > 0 Then
                ApriDocumento = LetturaSituazioneSocio(strDitta, nAnno, NTSCInt(ds.Tables("MOVHHCONF").Rows(0).Item("cu_conto")), ds)
            Else
                ApriDocumento = LetturaSituazioneSocio(strDitta, nAnno, 0, ds)
            End If
            ' Changes are accepted only after both reads succeed, so the caller starts editing
            ' from rows marked unchanged.
            If ApriDocumento Then ds.AcceptChanges()
        Catch ex As Exception
            GestErr(ex, Me)
            ApriDocumento = False
        End Try
    End Function

    ''' <summary>
    ''' Loads every collection centre of the company into dttCentri and returns True. On error it
    ''' returns False and dttCentri is not replaced.
    ''' </summary>
    Public Overridable Function LeggiCentriRaccolta(ByVal strDitta As String, ByRef dttCentri As DataTable) As Boolean
        Dim strSQL As String = ""
        LeggiCentriRaccolta = False

        Try
            strSQL = "SELECT tabhhra.* "
            strSQL &= " FROM tabhhra"
            strSQL &= String.Format(" WHERE tabhhra.codditt = {0}", CStrSQL(strDitta))
            dttCentri = OpenRecordset(strSQL)
            LeggiCentriRaccolta = True
        Catch ex As Exception
            GestErr(ex, Me)
            LeggiCentriRaccolta = False
        End Try
    End Function

    ''' <summary>
    ''' Works from a single registration: sums the member's net deliveries for that registration's
    ''' article and year, and works out availability with the same rules as LetturaSituazioneSocio.
    ''' TotConferito and TotDisponibile are written only when the registration exists exactly once
    ''' and the summary has one row; otherwise they keep the caller's values. The function still
    ''' returns True in that case and returns False only on error.
    ''' </summary>
    Public Overridable Function LetturaSituazioneSocioStampa(ByVal strDitta As String, ByVal nAnno As Integer, ByVal nCentro As Short, ByVal lNumreg As Integer, ByRef TotConferito As Decimal, ByRef TotDisponibile As Decimal) As Boolean
        Dim strSQL As String = ""
        Dim appoggio As String = ""
        LetturaSituazioneSocioStampa = False
        Dim dttRead As DataTable = New DataTable
        Dim dttCodici As DataTable = New DataTable
        Dim ds As DataSet = New DataSet
        Dim Continua As Boolean = False
        Dim bDerivata As Boolean = False
        Dim DispDoc As Decimal = 0
        Dim DispX As Decimal = 0
        Dim Derivataok As Boolean = False
        Dim Derivata As Integer = 0
        Dim ContoConferimento As Integer = 0
        Dim ArtCapo As String = ""

        Try
            strSQL = "SELECT movhhconf.*"
            strSQL &= " FROM movhhconf"
            strSQL &= String.Format(" WHERE movhhconf.codditt = {0} AND cu_anno = {1} AND cu_numreg = {2} AND cu_centro = {3}", CStrSQL(strDitta), nAnno.ToString, lNumreg.ToString, nCentro.ToString)
            dttRead = OpenRecordset(strSQL)

            If dttRead.Rows.Count = 1 Then
                ContoConferimento = NTSCInt(dttRead.Rows(0).Item("cu_conto"))
                ArtCapo = NTSCStr(dttRead.Rows(0).Item("cu_codart"))

                strSQL = "SELECT cu_codart, ISNULL(SUM(cu_netto), 0) AS gconferito, CAST(0 AS decimal(18, 5)) AS gdisponibile"
                strSQL &= " FROM movhhconf"
                strSQL &= String.Format(" WHERE movhhconf.codditt = {0} AND cu_conto = {1} AND cu_anno = {2} AND cu_codart = {3}", CStrSQL(strDitta), ContoConferimento.ToString, nAnno.ToString, CStrSQL(ArtCapo))
                strSQL &= " GROUP BY cu_codart"
                ' The summary goes into a local DataSet, so none of the caller's data is touched.
                ds = OpenRecordset(strSQL, , "RIEPILOGO", ds)

                For Each dr As DataRow In ds.Tables("RIEPILOGO").Rows
                    ' ValCodiceDb fills dttCodici with the article row. When it returns False, the
                    ' summary row keeps gdisponibile at 0.
                    Continua = ValCodiceDb(NTSCStr(dr("cu_codart")), strDitta, "ARTICO", "S", appoggio, dttCodici)
                    If Continua Then
                        If NTSCStr(dttCodici.Rows(0).Item("ar_hhgruppouva")) = "C" Or NTSCStr(dttCodici.Rows(0).Item("ar_hhgruppouva")) = "S" Then
                            bDerivata = True
                        Else
                            bDerivata = False
                        End If
                        DispDoc = 0
                        If bDerivata Then
                            DispX = QtaDisponibile(strDitta, ContoConferimento, NTSCStr(dr.Item("cu_codart")), bDerivata, 0)
                            Derivata = 1
                            Derivataok = False
                            ' Tries the main column first, then columns 1 to 5 in order, and keeps
                            ' the first non-zero sum. After the call with 5, Derivata reaches 6;
                            ' if that sum is also 0, DispX is set to -1 to end the loop and
                            ' DispDoc stays 0. Example: sums of 0, 0 and 40 for the main column, 1
                            ' and 2 stop the loop with DispX 40 and Derivata 3.
                            Do While DispX = 0
                                DispX = QtaDisponibile(strDitta, ContoConferimento, NTSCStr(dr.Item("cu_codart")), bDerivata, Derivata)
                                Derivataok = True
                                Derivata += 1
                                If Derivata = 6 And DispX = 0 Then DispX = -1
                            Loop
                            If DispX <> -1 Then DispDoc = DispX
                        Else
                            DispX = QtaDisponibile(strDitta, ContoConferimento, NTSCStr(dr.Item("cu_codart")), bDerivata, 0)
                            ' Other articles take the vs_supvitata sum, divide it by 10000,
                            ' multiply by ar_hhresa and round to two decimals away from zero. For
                            ' example 5000 and 120 give 60.00, while 1234 and 95 give 11.723,
                            ' stored as 11.72.
                            DispDoc = Math.Round(DispX / 10000 * NTSCDec(dttCodici.Rows(0).Item("ar_hhresa")), 2, MidpointRounding.AwayFromZero)
                        End If
                        dr.Item("gdisponibile") = DispDoc
                    End If
                Next

                If ds.Tables("RIEPILOGO").Rows.Count = 1 Then
                    TotConferito = NTSCDec(ds.Tables("RIEPILOGO").Rows(0).Item("gconferito"))
                    TotDisponibile = NTSCDec(ds.Tables("RIEPILOGO").Rows(0).Item("gdisponibile"))
                End If
            End If

            Return True

        Catch ex As Exception
            GestErr(ex, Me)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Adds to ds a RIEPILOGO table with one row per article the member delivered in the year.
    ''' gconferito is the summed cu_netto, and gdisponibile is the availability worked out per
    ''' article as in LetturaSituazioneSocioStampa. ApriDocumento calls it after loading the
    ''' registration.
    ''' </summary>
    Public Overridable Function LetturaSituazioneSocio(ByVal strDitta As String, ByVal nAnno As Integer, ByVal lConto As Integer, ByRef ds As DataSet) As Boolean
        Dim strSQL As String = ""
        Dim appoggio As String = ""
        LetturaSituazioneSocio = False
        Dim dttCodici As DataTable = New DataTable
        Dim Continua As Boolean = False
        Dim bDerivata As Boolean = False
        Dim DispDoc As Decimal = 0
        Dim DispX As Decimal = 0
        Dim Derivataok As Boolean = False
        Dim Derivata As Integer = 0

        Try
            ' Any earlier summary is removed first, so each call rebuilds RIEPILOGO from scratch
            ' for the given member and year.
            If ds.Tables.Contains("RIEPILOGO") Then ds.Tables.Remove("RIEPILOGO")
            strSQL = "SELECT cu_codart, ISNULL(SUM(cu_netto), 0) AS gconferito, CAST(0 AS decimal(18, 5)) AS gdisponibile"
            strSQL &= " FROM movhhconf"
            strSQL &= String.Format(" WHERE movhhconf.codditt = {0} AND cu_conto = {1} AND cu_anno = {2}", CStrSQL(strDitta), lConto.ToString, nAnno.ToString)
            strSQL &= " GROUP BY cu_codart"
            ds = OpenRecordset(strSQL, , "RIEPILOGO", ds)

            For Each dr As DataRow In ds.Tables("RIEPILOGO").Rows
                Continua = ValCodiceDb(NTSCStr(dr("cu_codart")), strDitta, "ARTICO", "S", appoggio, dttCodici)
                If Continua Then
                    ' Articles whose ar_hhgruppouva is C or S take availability from the vs_qlidoc
                    ' columns. All other articles use the vs_supvitata sum scaled by ar_hhresa.
                    If NTSCStr(dttCodici.Rows(0).Item("ar_hhgruppouva")) = "C" Or NTSCStr(dttCodici.Rows(0).Item("ar_hhgruppouva")) = "S" Then
                        bDerivata = True
                    Else
                        bDerivata = False
                    End If
                    DispDoc = 0
                    If bDerivata Then
                        DispX = QtaDisponibile(strDitta, lConto, NTSCStr(dr.Item("cu_codart")), bDerivata, 0)
                        Derivata = 1
                        Derivataok = False
                        ' Looks for the first non-zero sum among the main column and columns 1 to
                        ' 5. A value of -1 marks that all six sums were 0, which leaves
                        ' gdisponibile at 0 for the article.
                        Do While DispX = 0
                            DispX = QtaDisponibile(strDitta, lConto, NTSCStr(dr.Item("cu_codart")), bDerivata, Derivata)
                            Derivataok = True
                            Derivata += 1
                            If Derivata = 6 And DispX = 0 Then DispX = -1
                        Loop

                        If DispX <> -1 Then DispDoc = DispX
                    Else
                        DispX = QtaDisponibile(strDitta, lConto, NTSCStr(dr.Item("cu_codart")), bDerivata, 0)
                        DispDoc = Math.Round(DispX / 10000 * NTSCDec(dttCodici.Rows(0).Item("ar_hhresa")), 2, MidpointRounding.AwayFromZero)
                    End If
                    dr.Item("gdisponibile") = DispDoc
                End If
            Next
            LetturaSituazioneSocio = True
        Catch ex As Exception
            GestErr(ex, Me)
            LetturaSituazioneSocio = False
        End Try
    End Function
#End Region

#Region " Funzioni di cancellazione e salvataggio documenti "
    ''' <summary>
    ''' Writes the registration in ds to MOVHHCONF inside one transaction on its own connection.
    ''' strState N inserts a new registration, D only deletes the stored one, and any other value
    ''' deletes and reinserts it. On success the ByRef outputs give the number, article and net
    ''' quantity of the main row and, when a supero row was written, of that row too. Errors roll
    ''' back, close the connection, go through GestErr and return False.
    ''' </summary>
    Public Overridable Function SalvaConferimento(ByRef ds As DataSet, ByVal strState As String, ByRef strError As String, ByRef NumMovimento As Integer, ByRef NumMovimentoSupero As Integer, ByRef QtaConf As Decimal, ByRef QtaSupero As Decimal, ByRef ArtConf As String, ByRef ArtSupero As String) As Boolean
        Dim strSQL As String = ""
        Dim strSQLI As String = ""
        Dim strSQLV As String = ""
        Dim cnSalva As DbConnection = Nothing
        Dim bSupero As Boolean = False
        Dim NetSup As Decimal = 0
        SalvaConferimento = False
        Dim r As Integer
        Dim MaxMovBolla As Integer
        Dim NumRegSupero As Integer

        Try
            ' Salvataggi pre
            cnSalva = ApriDB()
            ApriTrans(cnSalva)
            ' Overridable hook that runs inside the transaction before any delete. Returning False
            ' rolls back and aborts the save.
            If Not SalvaConferimentoBeforeDelete(ds, strState, strError, cnSalva) Then
                If IsInTrans Then AnnullaTrans()
                cnSalva.Close()
                Return False
            End If

            ' For an edit, the supero number is taken before the old rows are deleted, so it is
            ' the maximum including this registration, plus one.
            If strState <> "N" Then
                ' Reperimento nuovo numero
                NumRegSupero = NuovoNumero(ds.Tables("MOVHHCONF").Rows(0).Item("codditt").ToString, NTSCInt(ds.Tables("MOVHHCONF").Rows(0).Item("cu_centro")), NTSCInt(ds.Tables("MOVHHCONF").Rows(0).Item("cu_anno")))

                ' Cancella vecchio conferimento senza calcolare nulla
                If Not (DeleteDoc(strState, ds, cnSalva)) Then
                    ' DeleteDoc has already rolled back and closed the connection on failure, so
                    ' this only covers a transaction still open.
                    If IsInTrans Then AnnullaTrans()
                    Return False
                End If
            End If

            ' MaxMovBolla serves only as an error check and as the base for the supero number. The
            ' main row keeps the cu_numreg already in the DataSet.
            If strState = "N" Then
                ' Reperimento nuovo numero
                MaxMovBolla = NuovoNumero(ds.Tables("MOVHHCONF").Rows(0).Item("codditt").ToString, NTSCInt(ds.Tables("MOVHHCONF").Rows(0).Item("cu_centro")), NTSCInt(ds.Tables("MOVHHCONF").Rows(0).Item("cu_anno")))

                ' A value of 0 from NuovoNumero means its query failed.
                If MaxMovBolla = 0 Then
                    If IsInTrans Then AnnullaTrans()
                    cnSalva.Close()
                    Throw New NTSException(oApp.Tr(Me, 1277912213696871212, "Si è verificato un errore in fase di scrittura conferimento: Conferimento non salvato"))
                End If

                ' A new registration with both net quantity and grade at 0 is marked SOSPESO. On a
                ' later edit the supero split below is evaluated for it and the mark is cleared.
                If NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("cu_netto")) = 0 And NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("cu_gradouva")) = 0 Then
                    ds.Tables("MOVHHCONF").Rows(0).Item("cu_note") = "SOSPESO"
                    ds.Tables("MOVHHCONF").AcceptChanges()
                End If
                NumRegSupero = MaxMovBolla + 1
            End If

            ' Gestione superi sulle linee
            If strState = "N" Then
                ' The split applies only when a supero article is set, xx_superoammesso is
                ' positive and the net exceeds xx_residuo. Example: net 1200, residuo 1000, tara
                ' 300 and a positive lordo give a main row with net 1000 and lordo 1300. NetSup
                ' keeps the original 1200 for the supero row.
                If NTSCStr(ds.Tables("MOVHHCONF").Rows(0).Item("xx_articolosupero")).Trim <> "" AndAlso
                    NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("xx_superoammesso")) > 0 AndAlso
                    NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("cu_netto")) > NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("xx_residuo")) Then
                    NetSup = NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("cu_netto"))
                    ds.Tables("MOVHHCONF").Rows(0).Item("cu_netto") = NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("xx_residuo"))
                    If NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("cu_lordo")) > 0 Then ds.Tables("MOVHHCONF").Rows(0).Item("cu_lordo") = NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("cu_netto")) + NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("cu_tara"))
                    ds.Tables("MOVHHCONF").AcceptChanges()
                    bSupero = True
                End If
            End If

            ' On edits the split is redone only for registrations still marked SOSPESO. Any other
            ' stored registration is reinserted with its values unchanged.
            If strState <> "N" Then
                If NTSCStr(ds.Tables("MOVHHCONF").Rows(0).Item("cu_note")).Trim = "SOSPESO" Then
                    If NTSCStr(ds.Tables("MOVHHCONF").Rows(0).Item("xx_articolosupero")).Trim <> "" AndAlso
                        NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("xx_superoammesso")) > 0 AndAlso
                        NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("cu_netto")) > NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("xx_residuo")) Then
                        NetSup = NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("cu_netto"))
                        ds.Tables("MOVHHCONF").Rows(0).Item("cu_netto") = NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("xx_residuo"))
                        If NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("cu_lordo")) > 0 Then ds.Tables("MOVHHCONF").Rows(0).Item("cu_lordo") = NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("cu_netto")) + NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("cu_tara"))
                        bSupero = True
                    End If
                    ds.Tables("MOVHHCONF").Rows(0).Item("cu_note") = ""
                    ds.Tables("MOVHHCONF").AcceptChanges()
                End If
            End If

            ' Inserimenti ed aggiornamenti
            If Not (strState = "D") Then
                ' The row's cu_ columns are turned into an INSERT on the transaction's connection,
                ' and a result of -1 from Execute is treated as failure.
                strSQLI = "INSERT INTO MOVHHCONF " & GetQueryInsertField(ds.Tables("MOVHHCONF"), "cu_", "", "cu_")
                strSQLV = GetQueryInsertValue(ds.Tables("MOVHHCONF"), ds.Tables("MOVHHCONF").Rows(0), "cu_", "", "cu_")
                r = Execute(strSQLI & " VALUES " & strSQLV, , cnSalva)
                QtaConf = NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("cu_netto"))
                ArtConf = NTSCStr(ds.Tables("MOVHHCONF").Rows(0).Item("cu_codart"))
                NumMovimento = NTSCInt(ds.Tables("MOVHHCONF").Rows(0).Item("cu_numreg"))
                If r = -1 Then
                    If IsInTrans Then AnnullaTrans()
                    cnSalva.Close()
                    Throw New NTSException(oApp.Tr(Me, 1277912213696871212, "Si è verificato un errore in fase di scrittura conferimento: Conferimento non salvato"))
                End If
                ' The same DataRow is rewritten as the supero row: new number, SUPERO note, supero
                ' article and lot, zero gross and tare, and net equal to NetSup minus xx_residuo,
                ' for example 1200 minus 1000 gives 200. After this, the main row's values remain
                ' only in the database and in QtaConf, ArtConf and NumMovimento.
                If r <> -1 And bSupero Then
                    With ds.Tables("MOVHHCONF").Rows(0)
                        .Item("cu_numreg") = NumRegSupero
                        .Item("cu_note") = "SUPERO"
                        .Item("cu_codart") = .Item("xx_articolosupero")
                        .Item("cu_lordo") = 0
                        .Item("cu_tara") = 0
                        .Item("cu_lotto") = Me.nLottoSupero
                        .Item("cu_netto") = NetSup - NTSCDec(.Item("xx_residuo"))
                    End With
                    ds.Tables("MOVHHCONF").AcceptChanges()
                    strSQLI = "INSERT INTO MOVHHCONF " & GetQueryInsertField(ds.Tables("MOVHHCONF"), "cu_", "", "cu_")
                    strSQLV = GetQueryInsertValue(ds.Tables("MOVHHCONF"), ds.Tables("MOVHHCONF").Rows(0), "cu_", "", "cu_")
                    QtaSupero = NTSCDec(ds.Tables("MOVHHCONF").Rows(0).Item("cu_netto"))
                    ArtSupero = NTSCStr(ds.Tables("MOVHHCONF").Rows(0).Item("cu_codart"))
                    NumMovimentoSupero = NTSCInt(ds.Tables("MOVHHCONF").Rows(0).Item("cu_numreg"))
                    r = Execute(strSQLI & " VALUES " & strSQLV, , cnSalva)
                    If r = -1 Then
                        If IsInTrans Then AnnullaTrans()
                        cnSalva.Close()
                        Throw New NTSException(oApp.Tr(Me, 1277912213696871213, "Si è verificato un errore in fase di scrittura conferimento supero: Conferimento non salvato"))
                    End If
                    ' Clearing the lot marks it as used, so the ANALOTTI cleanup below is skipped.
                    Me.nLottoSupero = 0
                End If

                ' A lot still set means no supero row used it, so its ANALOTTI rows for the supero
                ' article are removed within the same transaction.
                If Me.nLottoSupero > 0 Then
                    strSQL = "DELETE ANALOTTI WHERE alo_codart = " & CStrSQL(ds.Tables("MOVHHCONF").Rows(0).Item("xx_articolosupero")) & " AND alo_lotto = " & Me.nLottoSupero
                    r = Execute(strSQL, , cnSalva)
                    If r = -1 Then
                        If IsInTrans Then AnnullaTrans()
                        cnSalva.Close()
                        Throw New NTSException(oApp.Tr(Me, 1277912213696871213, "Si è verificato un errore in fase di eliminazione lotto supero non utilizzato: Conferimento non salvato"))
                    End If
                End If

                ' Salvataggi post
                If Not (SalvaConferimentoBeforeChiudiTrans(ds, strState, strError, cnSalva)) Then
                    ' The pre-commit hook sees the DataSet as rewritten above. If it returns
                    ' False, nothing written so far is kept.
                    If IsInTrans Then AnnullaTrans()
                    cnSalva.Close()
                    Return False
                End If
            End If

            ' Commit happens for every state, including D, which skips all the inserts and the
            ' post hook above.
            ChiudiTrans()
            cnSalva.Close()

            ' DataSet rows are marked unchanged only after the commit has succeeded.
            ds.AcceptChanges()
            Return True

        Catch ex As Exception
            If IsInTrans Then AnnullaTrans()
            If cnSalva IsNot Nothing AndAlso cnSalva.State = ConnectionState.Open Then cnSalva.Close()
            GestErr(ex, Me)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Extension point that runs after the transaction opens and before any delete, and here it
    ''' only returns True. An override receives the open connection and can set strError and return
    ''' False to cancel the save.
    ''' </summary>
    Public Overridable Function SalvaConferimentoBeforeDelete(ByRef ds As DataSet, ByVal strState As String, ByRef strError As String, ByRef dbConn As DbConnection) As Boolean
        Dim strSQL As String = ""
        Try

            Return True

        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Extension point that runs after the inserts and before the commit, with the same contract as
    ''' SalvaConferimentoBeforeDelete, and here it only returns True.
    ''' </summary>
    Public Overridable Function SalvaConferimentoBeforeChiudiTrans(ByRef ds As DataSet, ByVal strState As String, ByRef strError As String, ByRef dbConn As DbConnection) As Boolean
        Dim strSQL As String = ""
        Try

            Return True

        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes every MOVHHCONF row with the company, year, centre and number of the first row in
    ''' ds, using the caller's connection. On failure it rolls back and closes dbConn itself, so
    ''' after a False result the caller cannot keep using that connection.
    ''' </summary>
    Public Overridable Function DeleteDoc(ByVal strState As String, ByRef ds As DataSet, ByRef dbConn As DbConnection) As Boolean
        Dim strSQL As String = ""
        Dim r As Integer

        Try
            strSQL = "DELETE FROM movhhconf WHERE"
            strSQL &= " codditt = " & CStrSQL(ds.Tables("MOVHHCONF").Rows(0).Item("codditt").ToString)
            strSQL &= " AND cu_anno = " & CDblSQL(ds.Tables("MOVHHCONF").Rows(0).Item("cu_anno").ToString)
            strSQL &= " AND cu_centro = " & CDblSQL(ds.Tables("MOVHHCONF").Rows(0).Item("cu_centro").ToString)
            strSQL &= " AND cu_numreg = " & CDblSQL(ds.Tables("MOVHHCONF").Rows(0).Item("cu_numreg").ToString)
            r = Execute(strSQL,, dbConn)
            If r = -1 Then
                If IsInTrans Then AnnullaTrans()
                dbConn.Close()
                Throw New NTSException(oApp.Tr(Me, 127791221369375333, "Si è verificato un errore in fase di cancellazione conferimento: Conferimento non cancellato"))

            End If

            Return True

        Catch ex As Exception
            If IsInTrans Then AnnullaTrans()
            If dbConn.State = ConnectionState.Open Then dbConn.Close()
            GestErr(ex, Me, strSQL)
            Return False
        End Try
    End Function
#End Region

#Region " Funzioni specifiche zoom "
    ''' <summary>
    ''' Returns a DataSet whose SECONF table lists the year's registrations for the company, with
    ''' member, centre and article descriptions. Each range filter is added only when its bounds
    ''' differ from the full default range tested in the code. For members that range is 0 to
    ''' 999999999, for centres 0 to 9999, plus fixed start and end dates, so the defaults give an
    ''' unfiltered list. Returns Nothing on error.
    ''' </summary>
    Public Overridable Function ZoomSeconf(ByVal nAnno As Integer, ByVal lContoDa As Integer, ByVal lContoA As Integer, ByVal strDataDa As String, ByVal strDataA As String, ByVal nCentroDa As Integer, ByVal nCentroA As Integer, ByVal strCodart As String, ByVal strDitta As String, ByVal SoloSospesi As Boolean) As DataSet
        Dim strSQL As String = ""
        Dim ds As DataSet = New DataSet

        Try
            strSQL = "SELECT MOVHHCONF.*, an_descr1 AS xx_conto,"
            strSQL &= " tb_deshhra AS xx_centro, ar_descr AS xx_codart"
            strSQL &= " FROM movhhconf"
            strSQL &= " INNER JOIN anagra ON movhhconf.codditt = anagra.codditt AND movhhconf.cu_conto = anagra.an_conto"
            strSQL &= " INNER JOIN tabhhra ON movhhconf.codditt = tabhhra.codditt AND movhhconf.cu_centro = tabhhra.tb_codhhra"
            strSQL &= " INNER JOIN artico ON movhhconf.codditt = artico.codditt AND movhhconf.cu_codart = artico.ar_codart"
            strSQL &= String.Format(" WHERE cu_anno = {0} AND movhhconf.codditt = {1}", nAnno, CStrSQL(strDitta))
            ' Example: 0 and 999999999 add nothing, while 100 and 200 add BETWEEN 100 AND 200. A
            ' single changed bound is enough to add the filter.
            If lContoDa <> 0 Or lContoA <> 999999999 Then strSQL &= " AND cu_conto BETWEEN " & lContoDa.ToString & " AND " & lContoA.ToString
            If Not (NTSCDate(strDataDa) = NTSCDate(IntSetDate("01/01/1900")) And NTSCDate(strDataA) = NTSCDate(IntSetDate("31/12/2099"))) Then strSQL &= " AND cu_datareg BETWEEN " & CDataSQL(strDataDa) & " AND " & CDataSQL(strDataA)
            If nCentroDa <> 0 Or nCentroA <> 9999 Then strSQL &= " AND cu_centro BETWEEN " & nCentroDa.ToString & " AND " & nCentroA.ToString
            If Not strCodart = "" Then
                strSQL &= " AND cu_codart = " & CStrSQL(strCodart)
            End If
            ' SoloSospesi keeps only registrations whose cu_rifnumdoc, the field AggiornaRifDoc
            ' fills, is still 0.
            If SoloSospesi Then strSQL &= " AND cu_rifnumdoc = 0"

            ds = OpenRecordset(strSQL, , "SECONF")
            ZoomSeconf = ds

        Catch ex As Exception
            GestErr(ex, Me)
            ZoomSeconf = Nothing
        End Try
    End Function
#End Region

#Region " Funzioni di legame con documenti di magazzino "
    ''' <summary>
    ''' True when testmag holds at least one warehouse document with the given company, type, year,
    ''' series and number. False when there is none or on error.
    ''' </summary>
    Public Overridable Function EsisteDoc(ByVal strDitta As String, ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal lNumdoc As Integer) As Boolean
        Dim strSQL As String = ""
        Dim dttRead As DataTable = New DataTable

        Try
            strSQL = "SELECT TOP 1 tm_conto FROM testmag " &
                 " WHERE codditt = " & CStrSQL(strDitta) &
                 " AND tm_tipork = " & CStrSQL(strTipork) &
                 " AND tm_anno = " & nAnno.ToString &
                 " AND tm_serie = " & CStrSQL(strSerie) &
                 " AND tm_numdoc = " & lNumdoc.ToString

            dttRead = OpenRecordset(strSQL)
            If dttRead.Rows.Count = 0 Then
                Return False
            Else
                dttRead.Clear()
                Return True
            End If

        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            Return False
        Finally
            dttRead.Clear()
        End Try
    End Function

    ''' <summary>
    ''' Stores the linked document's type, year, series and number in the registration found by
    ''' company, year nAnno, centre and number. The two years differ: nAnno selects the
    ''' registration, while AnnoDocumento is written to cu_rifanno. Returns False when Execute
    ''' reports -1, and also on error because the function value starts as False.
    ''' </summary>
    Public Overridable Function AggiornaRifDoc(ByVal strDitta As String, ByVal strTipork As String, ByVal nAnno As Integer,
                                               ByVal strSerie As String, ByVal lNumdoc As Integer,
                                               ByVal Centro As Integer, ByVal NumReg As Integer, ByVal AnnoDocumento As Integer) As Boolean
        AggiornaRifDoc = False
        Dim strSQL As String = ""

        Try
            strSQL = "UPDATE movhhconf "
            strSQL &= String.Format(" SET cu_riftipork = {0}, cu_rifanno = {1}, cu_rifserie = {2}, cu_rifnumdoc = {3}", CStrSQL(strTipork), AnnoDocumento, CStrSQL(strSerie), lNumdoc)
            strSQL &= String.Format(" WHERE codditt = {0} AND cu_anno = {1} AND cu_centro = {2} AND cu_numreg = {3}", CStrSQL(strDitta), nAnno, Centro, NumReg)
            Dim r As Integer = Execute(strSQL)
            If r = -1 Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            GestErr(ex, Me, strSQL)
        End Try
    End Function
#End Region

End Class
