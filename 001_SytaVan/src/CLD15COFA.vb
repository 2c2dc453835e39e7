' Data-layer class for a cooperative's grape deliveries. It fills the work table TTHHKGGR for a
' print run, posts member invoices and self-invoices from HHTESTATAFATTURE into the ledger tables
' PRINOT, MOVIVA and SCADEN, and writes electronic-invoice XML files. Posting runs Elabora, then
' TestNewDoc for each document, then three Wripn calls and one AggScaden call. Each of those
' writes builds its statement from the column prefix of Prinot, Moviva or Scaden plus values
' fetched one field at a time through GetCampoTabella. TestNewDoc, Wripn and AggScaden take the
' DbConnection that Elabora opens and run inside its transaction, so a failure rolls back the
' batch. ElaboraXML drives GeneraFatturaXML per document and stamps ft_datreg on success.
Imports System.Data.Common
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Linq
Imports Sytavan.CLN__STD
Imports Sytavan.CLE__APP
Imports bntf
Imports System.IO


Public Class CLD15COFA
    Inherits CLD__BASE

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Fills TTHHKGGR with rows tagged with Instid and the company, in one of three layouts chosen
    ''' by TipoStampa. Type 1 gives totals by grape, grade and quality over an account range. Type 2
    ''' gives the same totals per member account. Type 3 gives totals per member and grape, with a
    ''' vineyard surface in place of a grade. Rows are numbered in tt_riga from 1 upward through
    ''' lID_t. The method only adds rows and removes none already present for the same Instid.
    ''' </summary>
    Public Overridable Sub EseguiElaborazione(ByVal Instid As Integer, ByVal strDitta As String, ByVal TipoStampa As String, ByVal Anno As Integer, ByVal ContoDa As Integer, ByVal ContoA As Integer, ByVal Qualita As String)
        Dim strSQL As String = ""
        Dim lID_t As Integer = 0
        Dim strTipoPenalita As String
        Dim nExec As Integer

        Dim dsUvaTipo As DataTable

        Dim nSuperficie As Decimal
        Dim dsScheda As DataTable
        Dim dsLiquidazione As DataTable
        Try

            'SELECT CODICE UVA PER UVA
            If TipoStampa = "1" Then


                ' Type 1 merges all members: the account is selected as 0 and both name columns as
                ' a single blank. The final loop therefore stores one row per grape, grade and
                ' quality combination.
                strSQL = "SELECT " & Instid & ", 0 AS cu_conto, cu_codart, cu_gradouva, cu_qualitauva, ' ' AS an_descr1, ' ' AS an_descr2, ar_descr, SUM(cu_netto)  AS Netto "
                strSQL = strSQL & "FROM movhhconf, artico "
                ' BETWEEN is inclusive, so ContoDa 100 and ContoA 200 include accounts 100 and 200
                ' as well as those in between; when ContoDa is greater than ContoA no row
                ' qualifies.
                strSQL = strSQL & "WHERE artico.codditt = " & CStrSQL(strDitta) & " AND movhhconf.codditt = artico.codditt AND cu_codart = ar_codart AND cu_anno = " & Anno & " AND cu_conto BETWEEN " & ContoDa & " AND " & ContoA
                ' A Qualita of T keeps every quality; any other value keeps only deliveries whose
                ' cu_qualitauva is exactly that value. The type 3 query has no such filter.
                If Qualita <> "T" Then
                    strSQL = strSQL & " AND cu_qualitauva = " & CStrSQL(Qualita)
                End If
                strSQL = strSQL & " GROUP BY cu_codart, cu_gradouva, cu_qualitauva, ar_descr;"

            End If

            'SELECT CODICE UVA PER UVA X SOCIO
            If TipoStampa = "2" Then


                ' Type 2 groups per member and takes the names from anagra. ContoDa and ContoA do
                ' not appear in this statement, so every member account of the year is included.
                strSQL = "SELECT " & Instid & ", cu_conto, cu_codart, cu_gradouva, cu_qualitauva, an_descr1, an_descr2, ar_descr, SUM(cu_netto) AS Netto "
                strSQL = strSQL & "FROM movhhconf, artico, anagra "
                ' Joining through the WHERE clause works as an inner join. A delivery whose
                ' cu_conto has no anagra row in the same company, or whose article has no artico
                ' row, drops out of the totals.
                strSQL = strSQL & "WHERE artico.codditt = " & CStrSQL(strDitta) & " AND movhhconf.codditt = artico.codditt AND anagra.codditt = artico.codditt AND cu_codart = ar_codart AND cu_conto = an_conto AND cu_anno = " & Anno
                If Qualita <> "T" Then
                    strSQL = strSQL & " AND cu_qualitauva = " & CStrSQL(Qualita)
                End If
                strSQL = strSQL & " GROUP BY cu_conto, cu_codart, cu_gradouva, cu_qualitauva, an_descr1, an_descr2, ar_descr;"

            End If

            'SELECT UVA PER SOCIO DA LIQUIDAZIONI PRODUTTORI
            If TipoStampa = "3" Then


                ' Type 3 leaves out grade and quality, so all deliveries of one grape by one
                ' member sum into a single Netto; tt_grado is later filled with a surface instead.
                strSQL = "SELECT " & Instid & ", cu_conto, cu_codart, an_descr1, an_descr2, ar_descr, SUM(cu_netto) AS Netto "
                strSQL = strSQL & "FROM movhhconf, artico, anagra "
                strSQL = strSQL & "WHERE artico.codditt = " & CStrSQL(strDitta) & " AND movhhconf.codditt = artico.codditt AND anagra.codditt = artico.codditt AND cu_codart = ar_codart AND cu_conto = an_conto AND cu_anno = " & Anno
                strSQL = strSQL & " GROUP BY cu_conto, cu_codart, an_descr1, an_descr2, ar_descr;"
            End If


            dsUvaTipo = OpenRecordset(strSQL)

            'Seleziono CODICE UVA PER UVA 
            If TipoStampa = "3" Then
                ' Each member-and-grape total yields at most one row. When the article lookup
                ' below does not return exactly one row, the total is skipped and no tt_riga
                ' number is used.
                For Each rwUvaTipo As DataRow In dsUvaTipo.Rows

                    ' Reads the grape group of the article, which decides below which vineyard
                    ' surface is reported for this total.
                    strSQL = "SELECT ar_hhgruppouva FROM ARTICO WHERE codditt = " & CStrSQL(strDitta) & " AND ar_codart=" & CStrSQL(rwUvaTipo("cu_codart"))
                    dsLiquidazione = OpenRecordset(strSQL)

                    If dsLiquidazione.Rows.Count = 1 Then
                        strTipoPenalita = NTSCStr(dsLiquidazione.Rows(0)("ar_hhgruppouva"))
                        ' Groups C and S collapse to D, which selects the documented surface
                        ' SupDoc. Any other group, blank included, becomes N and selects the
                        ' planted total SupTotale. Example: group S reports SupDoc, group R
                        ' reports SupTotale.
                        If strTipoPenalita = "C" Or strTipoPenalita = "S" Then
                            strTipoPenalita = "D"
                        Else
                            strTipoPenalita = "N"
                        End If
                        strSQL = "SELECT SUM(vs_supvitata) AS SupTotale, SUM(vs_supdoc) AS SupDoc "
                        strSQL = strSQL & "FROM tabhhviso "
                        ' Sums only the productive vineyard rows of this member and grape.
                        ' cu_conto is concatenated as a bare value, so it has to be numeric for
                        ' the statement to parse.
                        strSQL = strSQL & "WHERE codditt = " & CStrSQL(strDitta) & " AND vs_codiceuva = " & CStrSQL(rwUvaTipo("cu_codart")) & " AND vs_produttivo = 'S' AND vs_conto = " & rwUvaTipo("cu_conto") & ";"
                        dsLiquidazione = OpenRecordset(strSQL)

                        ' Reset for every row, so that a row whose surface query returns nothing
                        ' stores 0 rather than the previous row's surface.
                        nSuperficie = 0
                        If dsLiquidazione.Rows.Count > 0 Then
                            If strTipoPenalita = "D" Then
                                nSuperficie = NTSCDec(dsLiquidazione.Rows(0)("SupDoc"))
                            Else
                                nSuperficie = NTSCDec(dsLiquidazione.Rows(0)("SupTotale"))
                            End If
                        End If

                        ' The counter is shared with the second loop, so rows for vineyards
                        ' without deliveries continue the numbering. Three rows inserted here get
                        ' tt_riga 1 to 3, and the first missing vineyard gets 4.
                        lID_t = lID_t + 1

                        ' In this layout tt_grado carries the surface, tt_qualita is always the
                        ' literal O and tt_netto carries the delivered Netto.
                        strSQL = "INSERT INTO TTHHKGGR (codditt, instid, tt_riga, tt_conto, tt_codart, tt_grado, tt_qualita, tt_descr1, tt_descr2, tt_desart, tt_netto) "
                        strSQL = strSQL & "VALUES (" & CStrSQL(strDitta) & ", " & Instid & ", " & lID_t & ", " & rwUvaTipo("cu_conto") & ", " & CStrSQL(rwUvaTipo("cu_codart")) & ", "
                        strSQL = strSQL & CDblSQL(nSuperficie) & ", 'O', " & CStrSQL(rwUvaTipo("an_descr1")) & ", "
                        strSQL = strSQL & CStrSQL(rwUvaTipo("an_descr2")) & ", " & CStrSQL(rwUvaTipo("ar_descr")) & ", " & CDblSQL(rwUvaTipo("Netto")) & ");"

                        nExec = Execute(strSQL)
                    End If

                Next

                ' SELEZIONO LE UVE PREVISTE CHE NON HANNO CONFERITO  

                strSQL = "SELECT * FROM TTHHKGGR WHERE codditt = " & CStrSQL(strDitta) & " AND instid = " & Instid & ";"
                ' Read after the first loop, this snapshot holds the rows just written plus any
                ' earlier rows for the same company and Instid. Rows inserted by the next loop are
                ' not added to it.
                dsScheda = OpenRecordset(strSQL)

                ' As in the per-delivery lookup above, only the company's productive vineyard
                ' rows count, so Area adds up those of the member and grape.
                strSQL = "SELECT DISTINCT TABHHVISO.vs_conto, TABHHVISO.vs_codiceuva, anagra.an_descr1, anagra.an_descr2, artico.ar_descr, Sum(TABHHVISO.vs_supvitata) AS Area "
                ' Because of the GROUP BY, each member, grape and name combination appears once.
                ' Vineyards whose member or grape has no anagra or artico row in the company are
                ' excluded by the inner joins.
                strSQL = strSQL & "FROM (TABHHVISO INNER JOIN anagra ON TABHHVISO.codditt = anagra.codditt AND TABHHVISO.vs_conto = anagra.an_conto) INNER JOIN artico ON TABHHVISO.codditt = artico.codditt AND TABHHVISO.vs_codiceuva = artico.ar_codart "
                strSQL = strSQL & "WHERE TABHHVISO.codditt = " & CStrSQL(strDitta) & " AND TABHHVISO.vs_produttivo = 'S' "
                strSQL = strSQL & "GROUP BY TABHHVISO.vs_conto, TABHHVISO.vs_codiceuva, anagra.an_descr1, anagra.an_descr2, artico.ar_descr;"

                dsUvaTipo = OpenRecordset(strSQL)

                ' Controllo se ogni UVA portata dalla Coop/Socio ha conferito 
                ' Per le UVE che non hanno conferito viene evidenziata la riga della coop ed il totale del netto rivendibile della/e UVA sarà valorizzato a zero 
                For Each rwUvaTipo As DataRow In dsUvaTipo.Rows
                    'Se trovo la CUU del socio nella tabella temp il delta rimane 0
                    Dim rwLiquidazione As DataRow()
                    ' Matches on member and grape only, so any delivered total for that grape
                    ' counts as present, whichever surface group it had.
                    rwLiquidazione = dsScheda.Select("tt_conto = " & rwUvaTipo("vs_conto") & " AND tt_codart = " & CStrSQL(rwUvaTipo("vs_codiceuva")))
                    ' An empty match array is the only case that inserts. A vineyard already in
                    ' the snapshot adds nothing, so its surface is never written twice.
                    If rwLiquidazione.Length = 0 Then

                        lID_t = lID_t + 1

                        'Inserisco la CUU nella tabella temporanea TTHHKGGR per la visualizzazione dell'uva conferita nella stampa di liquidazione acconti 
                        'Se non trovo la CUU devo inserire un record nella tabella per la visualizzazione in Stampa Liquidazione Acconti 
                        strSQL = "INSERT INTO TTHHKGGR (codditt, instid, tt_riga, tt_conto, tt_codart, tt_grado, tt_qualita, tt_descr1, tt_descr2, tt_desart, tt_netto) "
                        strSQL = strSQL & "VALUES (" & CStrSQL(strDitta) & ", " & Instid & ", " & lID_t & ", " & rwUvaTipo("vs_conto") & ", " & CStrSQL(rwUvaTipo("vs_codiceuva")) & ", "
                        ' Area is always the vs_supvitata sum, even for grapes whose group would
                        ' select SupDoc in the first loop; tt_qualita is again O.
                        strSQL = strSQL & CDblSQL(rwUvaTipo("Area")) & ", 'O', " & CStrSQL(rwUvaTipo("an_descr1")) & ", "
                        strSQL = strSQL & CStrSQL(rwUvaTipo("an_descr2")) & ", " & CStrSQL(rwUvaTipo("ar_descr")) & ", " & CDblSQL(0) & ");"

                        nExec = Execute(strSQL)
                    End If

                Next


            Else
                'Seleziono CODICE UVA PER UVA 
                For Each rwUvaTipo As DataRow In dsUvaTipo.Rows

                    ' Types 1 and 2 insert every grouped row unchanged, numbered from 1.
                    lID_t = lID_t + 1

                    strSQL = "INSERT INTO TTHHKGGR (codditt, instid, tt_riga, tt_conto, tt_codart, tt_grado, tt_qualita, tt_descr1, tt_descr2, tt_desart, tt_netto) "
                    strSQL = strSQL & "VALUES (" & CStrSQL(strDitta) & ", " & Instid & ", " & lID_t & ", " & rwUvaTipo("cu_conto") & ", " & CStrSQL(rwUvaTipo("cu_codart")) & ", "
                    ' Grade and quality come straight from the delivery grouping. For type 1,
                    ' tt_conto is 0 and both name columns hold the blank selected in the query.
                    strSQL = strSQL & CDblSQL(rwUvaTipo("cu_gradouva")) & ", " & CStrSQL(rwUvaTipo("cu_qualitauva")) & ", " & CStrSQL(rwUvaTipo("an_descr1")) & ", "
                    strSQL = strSQL & CStrSQL(rwUvaTipo("an_descr2")) & ", " & CStrSQL(rwUvaTipo("ar_descr")) & ", " & CDblSQL(rwUvaTipo("Netto")) & ");"

                    nExec = Execute(strSQL)
                Next

            End If

        Catch ex As Exception
            ' strSQL still holds the statement being built or run when the error occurred, so
            ' GestErr receives it. Rows inserted before the error stay in TTHHKGGR.
            GestErr(ex, Me, strSQL)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the account's an_scaden flag into strAnscaden and returns the account number it was
    ''' given, unchanged.
    ''' </summary>
    Public Overridable Function RitornaContoPrimaRiga(ByVal lTmconto As Integer, ByRef strAnscaden As String, ByVal dbConn As DbConnection) As Integer
        ' This initial S is always replaced by the lookup result. An account with no ANAGRA row,
        ' or with a null flag, therefore ends with the value converted from an empty lookup, not
        ' S.
        strAnscaden = "S"
        'TEST SE IL CONTO DEL FORNITORE HA ABILITATO LA GESTIONE DELLE SCADENZE 
        strAnscaden = NTSCStr(GetCampoTabella("ANAGRA", "an_scaden", "codditt = " & CStrSQL(oApp.Ditta) & " AND an_conto=" & lTmconto, dbConn))


        ' TestNewDoc uses this return value as the account for its SCADEN query, so the query runs
        ' on the same account it was given.
        Return lTmconto

    End Function

    ''' <summary>
    ''' Returns the first row's value of one column as text, or an empty string when no row matches
    ''' or the value is null. NomeTabella, NomeCampo and ClausolaWhere are pasted into the statement
    ''' as given, so callers must quote string values themselves, as they do with CStrSQL.
    ''' </summary>
    Public Overridable Function GetCampoTabella(ByVal NomeTabella As String, ByVal NomeCampo As String, ByVal ClausolaWhere As String, ByVal dbConn As DbConnection) As String
        Dim strSQL As String = ""
        Dim dsRiferimento As DataTable = New DataTable
        Dim strValoreCampo As String = ""

        Try
            strSQL = "SELECT " & NomeCampo & " as ValoreCampo from " & NomeTabella & " where " & ClausolaWhere
            dsRiferimento = OpenRecordset(strSQL)
            If dsRiferimento.Rows.Count > 0 Then
                ' Only the first row is read. With no ORDER BY, when the clause matches several
                ' rows, the database decides which row comes first.
                If Not IsDBNull(dsRiferimento.Rows(0)("ValoreCampo")) Then
                    strValoreCampo = dsRiferimento.Rows(0)("ValoreCampo").ToString

                End If
            End If
            dsRiferimento.Clear()

            Return strValoreCampo

        Catch ex As Exception

            ' A failed lookup cancels the caller's open transaction, not just this query. Wripn
            ' and AggScaden read their fields through here, so an error here undoes earlier writes
            ' of the whole batch, even though the caller only receives an empty string.
            If Me.IsInTrans Then
                AnnullaTrans()
            End If
            GestErr(ex, Me, strSQL)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Returns False when the account manages due dates and SCADEN already holds a row with
    ''' sc_integr N for the same account, partita year, series and number. Elabora uses this to
    ''' refuse posting a document a second time. AggScaden writes sc_integr N, so a document it has
    ''' posted blocks any later run.
    ''' </summary>
    Public Overridable Function TestNewDoc(ByVal strDitta As String, ByVal lConto As Integer, ByVal nAnnpar As Integer, ByVal lNumpar As Integer, ByVal strAlfpar As String, ByVal dbConn As DbConnection) As Boolean

        Dim strSQL As String = ""
        Dim lconAppo As Integer
        Dim strAnscaden As String = "S"

        ' True is the starting value, so both an account without due-date management and an error
        ' in the query let the document through.
        TestNewDoc = True

        Try


            'TEST SE IL CONTO DELLA RIGA ABILITA L'INSERIMENTO PER PARTITE E SE LE STESSE NON ESISTONO SU SCADEN 

            lconAppo = RitornaContoPrimaRiga(lConto, strAnscaden, dbConn)

            ' Accounts whose flag is not S skip the SCADEN query entirely and keep True.
            If strAnscaden = "S" Then

                'VERIFICO SE ESISTONO RIGHE SU SCADEN CON LA STESSA PARTITA DI QUELLA CHE DEVO INSERIRE
                strSQL = "SELECT SCADEN.sc_conto, SCADEN.sc_annpar, SCADEN.sc_alfpar, SCADEN.sc_numpar, SCADEN.sc_numrata, SCADEN.sc_datsca, SCADEN.sc_causale, SCADEN.sc_descr, SCADEN.sc_darave, SCADEN.sc_importo, SCADEN.sc_importoda, SCADEN.sc_datdoc, SCADEN.sc_alfdoc, SCADEN.sc_numdoc, SCADEN.sc_insolu, SCADEN.sc_codpaga,"
                strSQL = strSQL & " SCADEN.sc_tippaga, SCADEN.sc_codbanc, SCADEN.sc_sollec, SCADEN.sc_codvalu, SCADEN.sc_impval, SCADEN.sc_impvalda, SCADEN.sc_codcage, SCADEN.sc_abi, SCADEN.sc_cab, SCADEN.sc_numcc, SCADEN.sc_controp, SCADEN.sc_cambio, SCADEN.sc_impfat, SCADEN.sc_salcon, SCADEN.sc_banc1, SCADEN.sc_banc2,"
                strSQL = strSQL & " SCADEN.sc_flsta, SCADEN.sc_fldis, SCADEN.sc_flsaldato, SCADEN.sc_dtdist, SCADEN.sc_opdist, SCADEN.sc_dtsaldato, SCADEN.sc_coddest, SCADEN.sc_bolli, SCADEN.sc_speins, SCADEN.sc_anneff, SCADEN.sc_numeff, SCADEN.sc_anndist, SCADEN.sc_numdist, SCADEN.sc_datreg, SCADEN.sc_numreg, SCADEN.sc_rgsaldato,  SCADEN.sc_integr FROM scaden "
                strSQL = strSQL & " WHERE codditt = " & CStrSQL(strDitta) & " AND sc_conto=" & lconAppo & " AND sc_annpar = " & nAnnpar & " AND sc_alfpar=" & CStrSQL(strAlfpar) & " "
                ' Only rows with sc_integr N count; rows carrying any other flag for the same
                ' partita do not block.
                strSQL = strSQL & " AND sc_numpar = " & lNumpar & " AND sc_integr = 'N' "

                Dim dsScaden As DataTable = OpenRecordset(strSQL, , dbConn)

                If dsScaden.Rows.Count > 0 Then
                    'SE ESISTE LA PARTITA NELLE SCADENZE LA DOCUMENTAZIONE E' GIA' STATA ELABORATA ED IL DOCUMENTO NON E' PIU' REINSERIBILE
                    TestNewDoc = False
                End If

            End If

        Catch ex As Exception
            GestErr(ex, Me, strSQL)
        End Try

        Return TestNewDoc

    End Function

    ''' <summary>
    ''' Returns only the INSERT INTO PRINOT clause with its column list. Wripn appends the VALUES
    ''' part, which must follow this list column by column. Adding or moving a column here means
    ''' changing Wripn to match.
    ''' </summary>
    Public Overridable Function Prinot() As String

        Prinot = "Insert into PRINOT ( " &
                  "codditt, " &
                  "pn_datreg, " &
                  " pn_numreg, " &
                  " pn_riga, " &
                  " pn_conto, " &
                  " pn_causale, " &
                  " pn_partite, " &
                  " pn_darave, " &
                  " pn_importo, " &
                  " pn_dare, " &
                  " pn_avere, " &
                  " pn_datdoc, " &
                  " pn_alfdoc, " &
                  " pn_numdoc, " &
                  " pn_annpar, " &
                  " pn_alfpar, " &
                  " pn_numpar, " &
                  " pn_descr, " &
                  " pn_Scadenz, " &
                  " pn_escomp, " &
                  " pn_controp, " &
                  " pn_fllg, " &
                  " pn_flri, " &
                  " pn_flst, " &
                  " pn_contocf, " &
                  " pn_tregiva, " &
                  " pn_nregiva, " &
                  " pn_codiva, " &
                  " pn_aliqiva, " &
                  " pn_indetr, " &
                  " pn_numpro, " &
                  " pn_imponib, " &
                  " pn_imponibval, " &
                  " pn_tipacq, " &
                  " pn_codvalu, " &
                  " pn_impval, " &
                  " pn_dareval, " &
                  " pn_avereval, " &
                  " pn_codccos, " &
                  " pn_ultdesc, " &
                  " pn_cambio, " &
                  " pn_integr, " &
                  " pn_dtcomiva, " &
                  " pn_dtvaluta, " &
                  " pn_datini, " &
                  " pn_datfin, " &
                  " pn_ultagg, " &
                  " pn_opnome, " &
                  " pn_spunta, " &
                  " pn_chiusecb, " &
                  "pn_flrsm2, " &
                  "pn_rivend, " &
                  "pn_alfpro, " &
                  "pn_rigaiva, " &
                  "pn_descauc, " &
                  "pn_csriga)"

    End Function

    ''' <summary>
    ''' Column prefix for MOVIVA inserts. Wripn appends a value list in exactly this order for lines
    ''' that carry an IVA register type.
    ''' </summary>
    Public Overridable Function Moviva() As String

        Moviva = "INSERT INTO MOVIVA  " &
                  "(codditt, " &
                  "mi_datreg, " &
                  " mi_numreg, " &
                  " mi_riga, " &
                  " mi_conto, " &
                  " mi_datmast, " &
                  " mi_alfmast, " &
                  " mi_nummast, " &
                  " mi_causale, " &
                  " mi_tregiva, " &
                  " mi_nregiva, " &
                  " mi_datreg3, " &
                  " mi_alfdoc3, " &
                  " mi_numpro, " &
                  " mi_datdoc, " &
                  " mi_alfdoc, " &
                  " mi_numdoc, " &
                  " mi_alfpar, " &
                  " mi_numpar, " &
                  " mi_escomp, " &
                  " mi_contocf, " &
                  " mi_darave, " &
                  " mi_importo, " &
                  " mi_codiva, " &
                  " mi_aliqiva, " &
                  " mi_indetr, " &
                  " mi_imponib, " &
                  " mi_prodef, " &
                  " mi_dtorael, " &
                  " mi_controp, " &
                  " mi_tipacq, " &
                  " mi_codvalu, " &
                  " mi_impval, " &
                  " mi_cambio, " &
                  " mi_imponibval, " &
                  " mi_annpar, " &
                  " mi_integr, mi_dtcomiva, mi_dtcomplaf, mi_ultagg,mi_flrsm2, mi_rivend, mi_alfpro) "

    End Function

    ''' <summary>
    ''' Column prefix for SCADEN inserts. AggScaden supplies the matching value list in this order,
    ''' one installment per call.
    ''' </summary>
    Public Overridable Function Scaden() As String

        Scaden = "Insert into Scaden " &
                    "(codditt, sc_conto, " &
                    " sc_annpar, " &
                    " sc_alfpar, " &
                    " sc_numpar, " &
                    " sc_numrata, " &
                    " sc_datsca, " &
                    " sc_causale, " &
                    " sc_descr, " &
                    " sc_darave, " &
                    " sc_importo, " &
                    " sc_importoda, " &
                    " sc_datdoc, " &
                    " sc_alfdoc, " &
                    " sc_numdoc, " &
                    " sc_insolu, " &
                    " sc_codpaga, " &
                    " sc_tippaga, " &
                    " sc_codbanc, " &
                    " sc_sollec, " &
                    " sc_codvalu, " &
                    " sc_impval, " &
                    " sc_impvalda, " &
                    " sc_codcage, " &
                    " sc_abi, " &
                    " sc_cab, " &
                    " sc_numcc, " &
                    " sc_controp, " &
                    " sc_cambio, " &
                    " sc_impfat, " &
                    " sc_salcon, " &
                    " sc_banc1, " &
                    " sc_banc2, " &
                    " sc_flsta, " &
                    " sc_fldis, " &
                    " sc_flsaldato, " &
                    " sc_dtdist, " &
                    " sc_opdist, " &
                    " sc_dtsaldato, " &
                    " sc_coddest, " &
                    " sc_bolli, " &
                    " sc_speins, " &
                    " sc_anneff, " &
                    " sc_numeff, " &
                    " sc_anndist , " &
                    "sc_numdist, " &
                    "sc_datreg, " &
                    "sc_numreg, " &
                    "sc_integr, " &
                    " sc_numprot, " &
                    " sc_ultagg, " &
                    "sc_opnome) "

    End Function

    ''' <summary>
    ''' Writes one PRINOT line and, when strTregiva is not blank, a matching MOVIVA line. strDarave
    ''' D books dImporto in the dare column; any other value books it in avere with a negated
    ''' pn_importo. The company code written is oApp.Ditta, not a parameter. Returns False after
    ''' GestErr when an exception occurs.
    ''' </summary>
    Public Overridable Function Wripn(ByVal DataReg As Date, ByVal Numreg As Integer, ByVal lRiga As Integer, ByVal lConto As Integer, ByVal strDescr As String, ByVal nCausale As Integer, ByVal dImporto As Decimal, ByVal strDarave As String, ByVal nNregiva As Integer, ByVal strTregiva As String, ByVal nCodIva As Integer, ByVal dImponib As Decimal, ByVal lNumprot As Integer, ByVal dImpVal As Decimal, ByVal dImponibval As Decimal, ByVal lControp As Integer, ByVal AnnPar As Integer, ByVal AlfPar As String, ByVal NumPar As Integer, ByVal strDatDoc As Date, ByVal AlfDoc As String, ByVal NumDoc As Integer, ByVal dbConn As DbConnection) As Boolean
        Dim strSQL As String = ""

        Wripn = True

        Try
            ' Four separate lookups: the account's partite and scaden flags, the purchase type of
            ' the IVA code and the description of the reason. A missing row yields an empty value,
            ' which is written as is.
            Dim strparti As String = NTSCStr(GetCampoTabella("ANAGRA", "an_partite", "codditt = " & CStrSQL(oApp.Ditta) & " AND an_conto=" & lConto, dbConn))
            Dim strscaden As String = NTSCStr(GetCampoTabella("ANAGRA", "an_scaden", "codditt = " & CStrSQL(oApp.Ditta) & " AND an_conto=" & lConto, dbConn))
            Dim strTipacq As String = NTSCStr(GetCampoTabella("TABCIVA", "tb_tipacq", "tb_codciva=" & nCodIva, dbConn))
            Dim strDescAuc As String = NTSCStr(GetCampoTabella("TABCAUC", "tb_descauc", "tb_codcauc=" & nCausale, dbConn))

            ' The values open with company, registration date and number, line, account, reason
            ' and the partite flag, matching the first columns of Prinot.
            strSQL = Prinot() & " VALUES (" &
                CStrSQL(oApp.Ditta) & "," &
                CDataSQL(NTSCDate(DataReg)) & "," &
                Numreg & "," &
                lRiga & "," &
                lConto & "," &
                nCausale & "," &
                CStrSQL(strparti) & ","

            ' Sign rule, with dImporto 100: D gives importo 100, dare 100 and avere 0; A gives
            ' importo -100, dare 0 and avere 100. Any value other than D is treated like A.
            If strDarave = "D" Then
                strSQL = strSQL & CStrSQL(strDarave) & "," & CDblSQL(dImporto) & ","
                strSQL = strSQL & CDblSQL(dImporto) & "," & CDblSQL(0)
            Else
                strSQL = strSQL & CStrSQL(strDarave) & "," & CDblSQL(dImporto * -1) & ","
                strSQL = strSQL & CDblSQL(0) & "," & CDblSQL(dImporto)
            End If

            ' Next come document and partita fields, the description, the account's scaden flag,
            ' the registration year as pn_escomp and the counterpart. The three blank literals
            ' fill pn_fllg, pn_flri and pn_flst.
            strSQL = strSQL & "," & CDataSQL(strDatDoc) & "," & CStrSQL(AlfDoc) & "," &
                                    NumDoc & "," &
                                    AnnPar & "," &
                                    CStrSQL(AlfPar) & "," &
                                    NumPar & "," &
                                    CStrSQL(strDescr) & "," &
                                    CStrSQL(strscaden) & "," &
                                    DataReg.Year & "," &
                                    lControp & "," &
                                    "' ',' ',' ',"

            ' pn_contocf repeats the counterpart only on lines that carry an IVA code; lines with
            ' nCodIva 0 store 0.
            If nCodIva <> 0 Then
                strSQL = strSQL & lControp & ","
            Else
                strSQL = strSQL & "0,"
            End If


            strSQL = strSQL & CStrSQL(strTregiva) & "," &
                                    nNregiva & "," &
                                    nCodIva & "," &
                                    CDblSQL(AliquotaIva(nCodIva)) & ","


            ' The taxable amount follows the same sign rule as the amount: positive for D, negated
            ' otherwise. pn_indetr is 0 and lNumprot goes into pn_numpro.
            If strDarave = "D" Then
                strSQL = strSQL & "0," &
                            lNumprot & "," &
                            CDblSQL(dImponib) & ",0," &
                            CStrSQL(strTipacq) & ",0," &
                            CDblSQL("0") & ","
            Else
                strSQL = strSQL & "0," &
                            lNumprot & "," &
                            CDblSQL(dImponib * -1) & ",0," &
                            CStrSQL(strTipacq) & ",0," &
                            CDblSQL("0") & ","
            End If

            ' Fixed tail: currency amounts are 0 and pn_integr is N. The registration date fills
            ' all five date columns from pn_dtcomiva to pn_ultagg. Then come a fixed operator
            ' name, four N flags and pn_csriga 1.
            strSQL = strSQL & CDblSQL(0) & ",0,0,' '," & CDblSQL(0) & ",'N'," &
                    CDataSQL(NTSCDate(DataReg)) & "," &
                    CDataSQL(NTSCDate(DataReg)) & "," &
                    CDataSQL(NTSCDate(DataReg)) & "," &
                    CDataSQL(NTSCDate(DataReg)) & "," &
                    CDataSQL(NTSCDate(DataReg)) & "," &
                    "'15GRADI','N','N','N','N',' ',0," &
                    CStrSQL(strDescAuc) & ",1)"

            ' Failure reaches the caller only as an exception caught below; no row count is
            ' examined here.
            Execute(strSQL, , dbConn)


            'SE E' UN MOVIMENTO IVA LO REGISTRO ANCHE SU MOVIVA 
            If strTregiva.Trim <> "" Then

                ' The MOVIVA line reuses the registration number as mi_nummast and the
                ' registration date as mi_datmast and mi_datreg3. The counterpart goes into
                ' mi_contocf, while mi_controp is written as 0 further on.
                strSQL = Moviva() & " VALUES (" &
                    CStrSQL(oApp.Ditta) & "," &
                    CDataSQL(NTSCDate(DataReg)) & "," &
                    Numreg & "," &
                    lRiga & "," &
                    lConto & "," &
                    CDataSQL(NTSCDate(DataReg)) & "," &
                    "' '," &
                    Numreg & "," &
                    nCausale & "," &
                    CStrSQL(strTregiva) & "," &
                    nNregiva & "," &
                    CDataSQL(DataReg) & "," &
                    "' '," &
                    lNumprot & "," &
                    CDataSQL(strDatDoc) & "," &
                    CStrSQL(AlfDoc) & "," &
                    NumDoc & "," &
                    CStrSQL(AlfPar) & "," &
                    NumPar & "," &
                    DataReg.Year & "," &
                    lControp & ","

                ' Same sign rule as PRINOT, applied to both mi_importo and mi_imponib; mi_prodef
                ' is the literal P.
                If strDarave = "D" Then
                    strSQL = strSQL & CStrSQL(strDarave) & "," & CDblSQL(dImporto) & "," & nCodIva & "," & CDblSQL(AliquotaIva(nCodIva)) & ","
                    strSQL = strSQL & "0," & CDblSQL(dImponib) & ",'P','',"
                Else
                    strSQL = strSQL & CStrSQL(strDarave) & "," & CDblSQL(dImporto * -1) & "," & nCodIva & "," & CDblSQL(AliquotaIva(nCodIva)) & ","
                    strSQL = strSQL & "0," & CDblSQL(dImponib * -1) & ",'P','',"
                End If

                strSQL = strSQL & "0," & CStrSQL(strTipacq) & ",0,0,"
                ' mi_annpar takes AnnPar. Both competence dates are the registration date, and
                ' mi_ultagg is the current clock time.
                strSQL = strSQL & "0,0," & AnnPar & ",'N'," & CDataSQL(DataReg) & "," & CDataSQL(DataReg) & "," &
                        CDataOraSQL(Date.Now) & ",'N','N',' ')"

                Call Execute(strSQL, , dbConn)
            End If


        Catch ex As Exception
            ' Returning False lets Elabora roll back its transaction; statements already executed
            ' in this call are left to that rollback.
            Wripn = False
            GestErr(ex, Me, strSQL)
        End Try

    End Function

    ''' <summary>
    ''' Adds one SCADEN installment for the account's partita only when the account's an_scaden flag
    ''' is S; otherwise it writes nothing and returns True. Payment, bank, agent and ABI/CAB data
    ''' come from ANAGRA and TABPAGA, one query per field.
    ''' </summary>
    Public Overridable Function AggScaden(ByVal lConto As Integer, ByVal strDatreg As String, ByVal lNumreg As Integer, ByVal nCausale As Integer, ByVal strDatdoc As String, ByVal lNumdoc As Integer, ByVal strAlfdoc As String, ByVal nAnnpar As Integer, ByVal strAlfpar As String, ByVal lNumpar As Integer, ByVal strDarave As String, TotDoc As Decimal, ByVal lNumProt As Integer, ByVal dbConn As DbConnection) As Boolean
        Dim strSQL As String = ""

        AggScaden = True

        Try
            Dim strScaden As String = NTSCStr(GetCampoTabella("ANAGRA", "an_scaden", "codditt = " & CStrSQL(oApp.Ditta) & " AND an_conto=" & lConto, dbConn))
            Dim lcodpaga As Integer = NTSCInt(GetCampoTabella("ANAGRA", "an_codpag", "codditt = " & CStrSQL(oApp.Ditta) & " AND an_conto=" & lConto, dbConn))
            ' This lookup depends on lcodpaga, so it must stay after the an_codpag read; a missing
            ' payment code gives a tb_codpaga=0 clause.
            Dim nTipPaga As Integer = NTSCInt(GetCampoTabella("TABPAGA", "tb_tippaga", "tb_codpaga=" & lcodpaga, dbConn))
            Dim lcodbanc As Integer = NTSCInt(GetCampoTabella("ANAGRA", "an_codbanc", "codditt = " & CStrSQL(oApp.Ditta) & " AND an_conto=" & lConto, dbConn))
            Dim strRifRiba As String = NTSCStr(GetCampoTabella("ANAGRA", "an_rifriba", "codditt = " & CStrSQL(oApp.Ditta) & " AND an_conto=" & lConto, dbConn))
            Dim nAgente As Integer = NTSCInt(GetCampoTabella("ANAGRA", "an_agente", "codditt = " & CStrSQL(oApp.Ditta) & " AND an_conto=" & lConto, dbConn))
            Dim nAbi As Integer = NTSCInt(GetCampoTabella("ANAGRA", "an_abi", "codditt = " & CStrSQL(oApp.Ditta) & " AND an_conto=" & lConto, dbConn))
            Dim nCab As Integer = NTSCInt(GetCampoTabella("ANAGRA", "an_cab", "codditt = " & CStrSQL(oApp.Ditta) & " AND an_conto=" & lConto, dbConn))
            Dim strBanc1 As String = NTSCStr(GetCampoTabella("ANAGRA", "an_banc1", "codditt = " & CStrSQL(oApp.Ditta) & " AND an_conto=" & lConto, dbConn))
            Dim strBanc2 As String = NTSCStr(GetCampoTabella("ANAGRA", "an_banc2", "codditt = " & CStrSQL(oApp.Ditta) & " AND an_conto=" & lConto, dbConn))

            If strScaden = "S" Then

                ' sc_numrata is fixed at 1 and the registration date serves as the due date, so
                ' the whole amount falls due in one installment.
                strSQL = Scaden() & " VALUES (" &
                        CStrSQL(oApp.Ditta) & "," &
                        lConto & "," &
                        nAnnpar & "," &
                        CStrSQL(strAlfpar) & "," &
                        lNumpar & "," &
                        "1," &
                        CDataSQL(strDatreg) & ","

                ' sc_importo is signed like PRINOT: TotDoc for D, -TotDoc otherwise. sc_importoda,
                ' and sc_impfat further on, hold TotDoc as passed. Elabora passes A, so a document
                ' total of 1100 gives sc_importo -1100 and sc_importoda 1100.
                If strDarave = "D" Then
                    strSQL = strSQL & nCausale & ", ' ',"
                    strSQL = strSQL & CStrSQL(strDarave) & "," &
                                CDblSQL(TotDoc) & "," &
                                CDblSQL(TotDoc) & "," &
                                CDataSQL(strDatdoc)
                Else
                    strSQL = strSQL & nCausale & ", ' ',"
                    strSQL = strSQL & CStrSQL(strDarave) & "," &
                                CDblSQL(TotDoc * -1) & "," &
                                CDblSQL(TotDoc) & "," &
                                CDataSQL(strDatdoc)
                End If

                ' an_rifriba is stored in sc_numcc and the agent in sc_codcage; sc_insolu is N and
                ' the currency fields are 0.
                strSQL = strSQL & "," & CStrSQL(strAlfdoc) & "," & lNumdoc & ", 'N'," &
                            lcodpaga & "," & nTipPaga & "," & lcodbanc & ", 0,0,0,0," & nAgente & "," &
                            nAbi & "," & nCab & "," & CStrSQL(strRifRiba) & ",0,0," &
                            CDblSQL(TotDoc) & ",' ',"
                strSQL = strSQL & CStrSQL(strBanc1) & "," & CStrSQL(strBanc2) & ",'N', 'N','N',"
                ' The distribution and settlement dates are written as NULL and the distribution
                ' operator as an empty string; the numeric counters after them are 0.
                strSQL = strSQL & "NULL,'',NULL,0,0,0,0,0,"
                ' sc_integr N is the flag TestNewDoc looks for, so once this row exists the same
                ' partita cannot be posted again.
                strSQL = strSQL & "0,0," & CDataSQL(NTSCDate(strDatreg)) & "," & lNumreg & ",'N'," & lNumProt & "," &
                        CDataOraSQL(Date.Now) & ",'15GRADI')"

                Call Execute(strSQL, , dbConn)

            End If

        Catch ex As Exception
            AggScaden = False
            GestErr(ex, Me, strSQL)
        End Try

    End Function

    ''' <summary>
    ''' Posts invoices (type F, reason CauFat) when bFatture, then self-invoices (type A, reason
    ''' CauAuto) when bAutofatture, each batch in its own transaction on one connection. For every
    ''' document it writes three ledger lines and one due-date row, then stamps ft_datreg with
    ''' DatReg. Errors raised inside, including a refused document, go to the Catch, which calls
    ''' GestErr and returns False.
    ''' </summary>
    Public Overridable Function Elabora(strDitta As String, Anno As Integer, CauAuto As Integer, CauFat As Integer, Sottoconto As Integer, Acconto As String, bAutofatture As Boolean, bFatture As Boolean, DatReg As Date) As Boolean
        Dim strSQL As String = ""
        Dim lUpdate As Integer = 0
        Dim dbConn As DbConnection = Nothing

        Dim dsSoci As DataTable
        Dim dsAliq As DataTable
        Dim dsHHFatture As DataTable

        Dim strMAIL As String = ""

        Try
            ' There is no Finally block, so each throw site below closes dbConn itself before
            ' raising.
            dbConn = ApriDB()

            strSQL = "SELECT * FROM TABHHSOCI WHERE codditt = " & CStrSQL(strDitta)
            dsSoci = OpenRecordset(strSQL, , dbConn)

            strSQL = "SELECT * FROM TABCIVA"
            dsAliq = OpenRecordset(strSQL, , dbConn)

            If bFatture Then
                ' Selects numbered F documents of the year and Acconto whose ft_datreg still
                ' equals the fixed literal in this filter. The UPDATE at the end of each document
                ' replaces it with DatReg, so a posted invoice is not selected again.
                strSQL = "SELECT * FROM HHTESTATAFATTURE WHERE codditt = " & CStrSQL(strDitta) & " AND ft_anno=" & Anno & " AND ft_acconto=" & CStrSQL(Acconto) & " AND ft_tipo = 'F' AND ft_numdoc > 0 AND ft_datreg = " & CDataSQL("31/12/2099")
                dsHHFatture = OpenRecordset(strSQL, , dbConn)

                ' One transaction covers the whole invoice batch; miReg is reused afterwards for
                ' the TestNewDoc result.
                Dim miReg As Boolean = ApriTrans(dbConn)

                For Each rw As DataRow In dsHHFatture.Rows
                    Dim TmDataDoc As String
                    Dim TmSerie As String
                    Dim nTmnumdoc As Integer
                    Dim nTmAnno As Integer
                    Dim strTmSerie As String
                    Dim nTmnumdoc1 As Integer

                    TmDataDoc = rw("ft_datdoc")
                    TmSerie = NTSCStr(rw("ft_serie"))
                    nTmnumdoc = NTSCInt(rw("ft_numdoc"))
                    nTmAnno = Anno
                    strTmSerie = NTSCStr(rw("ft_serie"))
                    nTmnumdoc1 = NTSCInt(rw("ft_numdoc"))

                    'TEST SE LA PARTITA DI QUELLA CHE DEVO INSERIRE, SE SONO GIA PRESENTI DELLE SCADENZE PER QUEL NUMERO DI DOCUMENTO
                    'INTERROMPO L'ELABORAZIONE
                    miReg = TestNewDoc(strDitta, NTSCInt(rw("ft_codana")), nTmAnno, nTmnumdoc1, strTmSerie, dbConn)

                    ' A document whose partita is already in SCADEN rolls back the whole
                    ' current batch and jumps to Exit_, which reports the text collected in
                    ' strMAIL as an error, so the method returns False.
                    If Not miReg Then
                        strMAIL = strMAIL & "Documento " & TmSerie & nTmnumdoc & " non elaborabile/rielaborabile. Già presenti scadenze e/o saldi di scadenze sulla relativa partita " & vbCrLf
                        If Me.IsInTrans Then
                            AnnullaTrans()
                        End If
                        GoTo Exit_

                    End If
                    ' One registration number per document, shared by its three PRINOT lines, its
                    ' MOVIVA line and its SCADEN row.
                    Dim lNumreg As Integer = LegAggRegcDitt(strDitta, DatReg.ToShortDateString, dbConn)

                    Dim lriga As Integer = 0

                    ' Line numbers restart for each document: 1 for the member, 2 for the
                    ' subaccount, 3 for the IVA account.
                    lriga = lriga + 1

                    ' The reason code is CauFat here and CauAuto in the self-invoice loop.
                    Dim nCausale As Integer = CauFat

                    Dim strTipodoc As String = "L"
                    Dim strCFCF As String = "A"
                    Dim strConSottC As String = "A"
                    Dim strCausMast As String = "D"
                    Dim strCausMastF As String = "D"

                    ' Reads tb_numval from TABNUMA for numbering type L, the document series and
                    ' year; a missing row or 0 is raised to 1 just below.
                    Dim lTmnumprot As Integer = NTSCInt(GetCampoTabella("TABNUMA", "tb_numval", "codditt = " & CStrSQL(strDitta) & " AND tb_numtipo = " & "'" & strTipodoc & "'" & " And tb_numserie = " & CStrSQL(TmSerie) & " and tb_numcodl=" & nTmAnno, dbConn))

                    If lTmnumprot = 0 Then
                        lTmnumprot = 1
                    End If

                    'Conti IVA ed Identificativo IVA
                    Dim lTmconiva As Integer
                    Dim lTmconiva2 As Long
                    Dim nNumregi2 As Integer
                    Dim strTregiva As String
                    Dim strTregiva2 As String
                    Dim strGestDTCiva As String


                    ' The reason's tb_contiva is the account that receives the IVA line.
                    lTmconiva = NTSCInt(GetCampoTabella("TABCAUC", "tb_contiva", "tb_codcauc = " & nCausale, dbConn))
                    lTmconiva2 = NTSCInt(GetCampoTabella("TABCAUC", "tb_contiva2", "tb_codcauc = " & nCausale, dbConn))
                    nNumregi2 = NTSCInt(GetCampoTabella("TABCAUC", "tb_numregi2", "tb_codcauc = " & nCausale, dbConn))
                    strTregiva = NTSCStr(GetCampoTabella("TABCAUC", "tb_tipreg", "tb_codcauc = " & nCausale, dbConn))
                    strTregiva2 = NTSCStr(GetCampoTabella("TABCAUC", "tb_tipreg2", "tb_codcauc = " & nCausale, dbConn))

                    'Test se il conto, presileva dalla causale, gestisce le date di competenza
                    strGestDTCiva = NTSCStr(GetCampoTabella("TABCAUC", "tb_gestdtciva", "tb_codcauc = " & nCausale, dbConn))

                    'Gestisco solo causali con registro IVA acquisti
                    If strTregiva <> strCFCF Then
                        ' Only reasons whose register type is A are accepted. The throw lands in
                        ' this method's own Catch, so the caller gets False; any open transaction
                        ' has already been rolled back and the connection closed.
                        If Me.IsInTrans Then
                            AnnullaTrans()
                        End If
                        dbConn.Close()
                        Throw New NTSException(oApp.Tr(Me, 1277912213085947621, "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
                    End If

                    ' The series key joins register type and the three-digit padded value, so
                    ' register A with value 7 gives "A 007". LegNuma and AggNuma both get this key
                    ' and the year of DatReg, and the number AggNuma returns becomes the protocol
                    ' on every line of the document.
                    Dim dNum As Integer = LegNuma(strDitta, "P", strTregiva & " " & Format(lTmnumprot, "000"), Year(DatReg), True, dbConn)
                    Dim strMsgPrimo As String = ""

                    Dim lTmnumprot1 As Integer = AggNuma(strDitta, "P", strTregiva & " " & Format(lTmnumprot, "000"), Year(DatReg), dNum, True, False, strMsgPrimo, dbConn)

                    Dim lConto As Integer
                    Dim strDescr As String
                    Dim dImporto As Double
                    Dim dImponib As Double
                    Dim dImpVal As Double
                    Dim dImponibval As Double
                    Dim strDarave As String
                    Dim lControp As Integer
                    Dim lNumprot As Integer
                    Dim nNregiva As Integer
                    Dim strTregivaRiga As String
                    Dim nCodIva As Integer
                    Dim bPrimaNota As Boolean

                    '******************************************************************************************************************************
                    '
                    '              REGISTRAZIONE DEL CONTO DEL SOCIO CON IL TOTALE DEL DOCUMENTO
                    '
                    '******************************************************************************************************************************
                    lConto = NTSCInt(rw("ft_codana"))
                    strDescr = " "
                    dImporto = NTSCDec(rw("ft_totale"))
                    dImpVal = 0
                    strDarave = strConSottC
                    lControp = 0
                    dImponib = 0
                    dImponibval = 0
                    lNumprot = lTmnumprot1
                    nNregiva = 0
                    strTregivaRiga = " "
                    nCodIva = 0

                    ' The partita year is the Anno parameter, not the year of the document date;
                    ' the series and number come from ft_serie and ft_numdoc.
                    bPrimaNota = Wripn(DatReg, lNumreg, lriga, lConto, strDescr, nCausale, dImporto, strDarave, nNregiva, strTregivaRiga, nCodIva, dImponib, lNumprot, dImpVal, dImponibval, lControp, nTmAnno, strTmSerie, nTmnumdoc1, NTSCDate(TmDataDoc), TmSerie, nTmnumdoc, dbConn)


                    If Not bPrimaNota Then
                        'ERRORE IN INSERIMENTO SU PRINOT/MOVIVA/SCADEN
                        If Me.IsInTrans Then
                            AnnullaTrans()
                        End If
                        dbConn.Close()
                        Throw New NTSException(oApp.Tr(Me, 1277912213085947621, "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
                    End If

                    'AGGIORNO IL MONTE PARTITE A COGE SUL FORNITORE
                    bPrimaNota = AggScaden(CInt(rw("ft_codana")), CStr(DatReg), lNumreg, nCausale, TmDataDoc, nTmnumdoc, TmSerie, nTmAnno, strTmSerie, nTmnumdoc1, strConSottC, dImporto, lNumprot, dbConn)

                    If Not bPrimaNota Then
                        'ERRORE IN INSERIMENTO SU PRINOT/MOVIVA/SCADEN
                        If Me.IsInTrans Then
                            AnnullaTrans()
                        End If
                        dbConn.Close()
                        Throw New NTSException(oApp.Tr(Me, 1277912213085947621, "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
                    End If

                    '******************************************************************************************************************************
                    '
                    '              REGISTRAZIONE DEL SOTTOCONTO CON L'IMPONIBILE TOTALE
                    '
                    '******************************************************************************************************************************

                    lriga = lriga + 1

                    lConto = Sottoconto
                    strDescr = " "
                    dImporto = NTSCDec(rw("ft_imponibile_totale"))
                    dImpVal = 0
                    strDarave = strCausMast
                    lControp = NTSCInt(rw("ft_codana"))
                    dImponib = 0
                    dImponibval = 0
                    lNumprot = lTmnumprot1
                    nNregiva = 0
                    strTregivaRiga = " "
                    nCodIva = 0

                    ' No partita is passed for this line (year 0, blank series, number 0), and the
                    ' document series and number are blank and 0 as well.
                    bPrimaNota = Wripn(DatReg, lNumreg, lriga, lConto, strDescr, nCausale, dImporto, strDarave, nNregiva, strTregivaRiga, nCodIva, dImponib, lNumprot, dImpVal, dImponibval, lControp, 0, " ", 0, CDate(TmDataDoc), " ", 0, dbConn)

                    If Not bPrimaNota Then
                        'ERRORE IN INSERIMENTO SU PRINOT/MOVIVA/SCADEN
                        If Me.IsInTrans Then
                            AnnullaTrans()
                        End If
                        dbConn.Close()
                        Throw New NTSException(oApp.Tr(Me, 1277912213085947621, "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
                    End If


                    '******************************************************************************************************************************
                    '
                    '              REGISTRAZIONE DELL'IVA SUL CONTO IVA DELLA CAUSALE
                    '
                    '******************************************************************************************************************************

                    lriga = lriga + 1

                    lConto = lTmconiva
                    strDescr = " "
                    dImporto = NTSCDec(rw("ft_iva"))
                    dImpVal = 0
                    dImponib = NTSCDec(rw("ft_imponibile_totale"))
                    dImponibval = 0
                    strDarave = strCausMastF
                    lControp = NTSCInt(rw("ft_codana"))
                    lNumprot = lTmnumprot1
                    nNregiva = lTmnumprot
                    strTregivaRiga = strCFCF
                    nCodIva = NTSCInt(rw("ft_codiva"))

                    bPrimaNota = Wripn(DatReg, lNumreg, lriga, lConto, strDescr, nCausale, dImporto, strDarave, nNregiva, strTregivaRiga, nCodIva, dImponib, lNumprot, dImpVal, dImponibval, lControp, nTmAnno, strTmSerie, nTmnumdoc1, CDate(TmDataDoc), TmSerie, nTmnumdoc, dbConn)

                    If Not bPrimaNota Then
                        'ERRORE IN INSERIMENTO SU PRINOT/MOVIVA/SCADEN
                        If Me.IsInTrans Then
                            AnnullaTrans()
                        End If
                        dbConn.Close()
                        Throw New NTSException(oApp.Tr(Me, 1277912213085947621, "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
                    End If

                    ' Stamping ft_datreg with DatReg removes the document from the selection above
                    ' on later runs. The update runs in the same transaction, so a rollback also
                    ' restores the original literal.
                    strSQL = "UPDATE HHTESTATAFATTURE SET ft_datreg = " & CDataSQL(DatReg) & " "
                    strSQL = strSQL & "WHERE ID =" & NTSCInt(rw("ID"))
                    lUpdate = Execute(strSQL, , dbConn)
                    ' Execute returning -1 counts as failure: the batch is rolled back and the
                    ' error raised.
                    If lUpdate = -1 Then
                        If Me.IsInTrans Then
                            AnnullaTrans()
                        End If
                        dbConn.Close()
                        Throw New NTSException(oApp.Tr(Me, 1277912213085947621, "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
                    End If
                Next

            End If

            ' Commits the invoice batch before self-invoices start, so a failure among the
            ' self-invoices leaves the committed invoices posted.
            ChiudiTrans()

            If bAutofatture Then
                ' Same selection as for invoices but with ft_tipo A; the loop below repeats every
                ' invoice step with CauAuto as reason.
                strSQL = "SELECT * FROM HHTESTATAFATTURE WHERE codditt = " & CStrSQL(strDitta) & " AND ft_anno=" & Anno & " AND ft_acconto=" & CStrSQL(Acconto) & " AND ft_tipo = 'A' AND ft_numdoc > 0 AND ft_datreg = " & CDataSQL("31/12/2099")
                dsHHFatture = OpenRecordset(strSQL, , dbConn)

                ' A separate transaction for self-invoices; a refused or failing document here
                ' rolls back only the self-invoices of this call.
                Dim miReg As Boolean = ApriTrans(dbConn)

                For Each rw As DataRow In dsHHFatture.Rows
                    Dim TmDataDoc As String
                    Dim TmSerie As String
                    Dim nTmnumdoc As Integer
                    Dim nTmAnno As Integer
                    Dim strTmSerie As String
                    Dim nTmnumdoc1 As Integer

                    TmDataDoc = rw("ft_datdoc")
                    TmSerie = NTSCStr(rw("ft_serie"))
                    nTmnumdoc = NTSCInt(rw("ft_numdoc"))
                    nTmAnno = Anno
                    strTmSerie = NTSCStr(rw("ft_serie"))
                    nTmnumdoc1 = NTSCInt(rw("ft_numdoc"))

                    'TEST SE LA PARTITA DI QUELLA CHE DEVO INSERIRE, SE SONO GIA PRESENTI DELLE SCADENZE PER QUEL NUMERO DI DOCUMENTO
                    'INTERROMPO L'ELABORAZIONE
                    miReg = TestNewDoc(strDitta, NTSCInt(rw("ft_codana")), nTmAnno, nTmnumdoc1, strTmSerie, dbConn)

                    If Not miReg Then
                        strMAIL = strMAIL & "Documento " & TmSerie & nTmnumdoc & " non elaborabile/rielaborabile. Già presenti scadenze e/o saldi di scadenze sulla relativa partita " & vbCrLf
                        If Me.IsInTrans Then
                            AnnullaTrans()
                        End If
                        GoTo Exit_

                    End If

                    Dim lNumreg As Integer = LegAggRegcDitt(strDitta, DatReg.ToShortDateString, dbConn)

                    Dim lriga As Integer = 0

                    lriga = lriga + 1

                    Dim nCausale As Integer = CauAuto

                    Dim strTipodoc As String = "L"
                    Dim strCFCF As String = "A"
                    Dim strConSottC As String = "A"
                    Dim strCausMast As String = "D"
                    Dim strCausMastF As String = "D"

                    Dim lTmnumprot As Integer = NTSCInt(GetCampoTabella("TABNUMA", "tb_numval", "codditt = " & CStrSQL(strDitta) & " AND tb_numtipo = " & "'" & strTipodoc & "'" & " And tb_numserie = " & CStrSQL(TmSerie) & " and tb_numcodl=" & nTmAnno, dbConn))

                    If lTmnumprot = 0 Then
                        lTmnumprot = 1
                    End If

                    'Conti IVA ed Identificativo IVA
                    Dim lTmconiva As Integer
                    Dim lTmconiva2 As Long
                    Dim nNumregi2 As Integer
                    Dim strTregiva As String
                    Dim strTregiva2 As String
                    Dim strGestDTCiva As String


                    lTmconiva = NTSCInt(GetCampoTabella("TABCAUC", "tb_contiva", "tb_codcauc = " & nCausale, dbConn))
                    lTmconiva2 = NTSCInt(GetCampoTabella("TABCAUC", "tb_contiva2", "tb_codcauc = " & nCausale, dbConn))
                    nNumregi2 = NTSCInt(GetCampoTabella("TABCAUC", "tb_numregi2", "tb_codcauc = " & nCausale, dbConn))
                    strTregiva = NTSCStr(GetCampoTabella("TABCAUC", "tb_tipreg", "tb_codcauc = " & nCausale, dbConn))
                    strTregiva2 = NTSCStr(GetCampoTabella("TABCAUC", "tb_tipreg2", "tb_codcauc = " & nCausale, dbConn))

                    'Test se il conto, presileva dalla causale, gestisce le date di competenza
                    strGestDTCiva = NTSCStr(GetCampoTabella("TABCAUC", "tb_gestdtciva", "tb_codcauc = " & nCausale, dbConn))

                    'Gestisco solo causali con registro IVA acquisti
                    If strTregiva <> strCFCF Then
                        If Me.IsInTrans Then
                            AnnullaTrans()
                        End If
                        dbConn.Close()
                        Throw New NTSException(oApp.Tr(Me, 1277912213085947621, "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
                    End If

                    Dim dNum As Integer = LegNuma(strDitta, "P", strTregiva & " " & Format(lTmnumprot, "000"), Year(DatReg), True, dbConn)
                    Dim strMsgPrimo As String = ""

                    Dim lTmnumprot1 As Integer = AggNuma(strDitta, "P", strTregiva & " " & Format(lTmnumprot, "000"), Year(DatReg), dNum, True, False, strMsgPrimo, dbConn)

                    Dim lConto As Integer
                    Dim strDescr As String
                    Dim dImporto As Double
                    Dim dImponib As Double
                    Dim dImpVal As Double
                    Dim dImponibval As Double
                    Dim strDarave As String
                    Dim lControp As Integer
                    Dim lNumprot As Integer
                    Dim nNregiva As Integer
                    Dim strTregivaRiga As String
                    Dim nCodIva As Integer
                    Dim bPrimaNota As Boolean

                    '******************************************************************************************************************************
                    '
                    '              REGISTRAZIONE DEL CONTO DEL SOCIO CON IL TOTALE DEL DOCUMENTO
                    '
                    '******************************************************************************************************************************
                    lConto = NTSCInt(rw("ft_codana"))
                    strDescr = " "
                    dImporto = NTSCDec(rw("ft_totale"))
                    dImpVal = 0
                    strDarave = strConSottC
                    lControp = 0
                    dImponib = 0
                    dImponibval = 0
                    lNumprot = lTmnumprot1
                    nNregiva = 0
                    strTregivaRiga = " "
                    nCodIva = 0

                    bPrimaNota = Wripn(DatReg, lNumreg, lriga, lConto, strDescr, nCausale, dImporto, strDarave, nNregiva, strTregivaRiga, nCodIva, dImponib, lNumprot, dImpVal, dImponibval, lControp, nTmAnno, strTmSerie, nTmnumdoc1, NTSCDate(TmDataDoc), TmSerie, nTmnumdoc, dbConn)


                    If Not bPrimaNota Then
                        'ERRORE IN INSERIMENTO SU PRINOT/MOVIVA/SCADEN
                        If Me.IsInTrans Then
                            AnnullaTrans()
                        End If
                        dbConn.Close()
                        Throw New NTSException(oApp.Tr(Me, 1277912213085947621, "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
                    End If

                    'AGGIORNO IL MONTE PARTITE A COGE SUL FORNITORE
                    bPrimaNota = AggScaden(CInt(rw("ft_codana")), CStr(DatReg), lNumreg, nCausale, TmDataDoc, nTmnumdoc, TmSerie, nTmAnno, strTmSerie, nTmnumdoc1, strConSottC, dImporto, lNumprot, dbConn)

                    If Not bPrimaNota Then
                        'ERRORE IN INSERIMENTO SU PRINOT/MOVIVA/SCADEN
                        If Me.IsInTrans Then
                            AnnullaTrans()
                        End If
                        dbConn.Close()
                        Throw New NTSException(oApp.Tr(Me, 1277912213085947621, "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
                    End If

                    '******************************************************************************************************************************
                    '
                    '              REGISTRAZIONE DEL SOTTOCONTO CON L'IMPONIBILE TOTALE
                    '
                    '******************************************************************************************************************************

                    lriga = lriga + 1

                    lConto = Sottoconto
                    strDescr = " "
                    dImporto = NTSCDec(rw("ft_imponibile_totale"))
                    dImpVal = 0
                    strDarave = strCausMast
                    lControp = NTSCInt(rw("ft_codana"))
                    dImponib = 0
                    dImponibval = 0
                    lNumprot = lTmnumprot1
                    nNregiva = 0
                    strTregivaRiga = " "
                    nCodIva = 0

                    bPrimaNota = Wripn(DatReg, lNumreg, lriga, lConto, strDescr, nCausale, dImporto, strDarave, nNregiva, strTregivaRiga, nCodIva, dImponib, lNumprot, dImpVal, dImponibval, lControp, 0, " ", 0, CDate(TmDataDoc), " ", 0, dbConn)

                    If Not bPrimaNota Then
                        'ERRORE IN INSERIMENTO SU PRINOT/MOVIVA/SCADEN
                        If Me.IsInTrans Then
                            AnnullaTrans()
                        End If
                        dbConn.Close()
                        Throw New NTSException(oApp.Tr(Me, 1277912213085947621, "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
                    End If


                    '******************************************************************************************************************************
                    '
                    '              REGISTRAZIONE DELL'IVA SUL CONTO IVA DELLA CAUSALE
                    '
                    '******************************************************************************************************************************

                    lriga = lriga + 1

                    lConto = lTmconiva
                    strDescr = " "
                    dImporto = NTSCDec(rw("ft_iva"))
                    dImpVal = 0
                    dImponib = NTSCDec(rw("ft_imponibile_totale"))
                    dImponibval = 0
                    strDarave = strCausMastF
                    lControp = NTSCInt(rw("ft_codana"))
                    lNumprot = lTmnumprot1
                    nNregiva = lTmnumprot
                    strTregivaRiga = strCFCF
                    nCodIva = NTSCInt(rw("ft_codiva"))

                    bPrimaNota = Wripn(DatReg, lNumreg, lriga, lConto, strDescr, nCausale, dImporto, strDarave, nNregiva, strTregivaRiga, nCodIva, dImponib, lNumprot, dImpVal, dImponibval, lControp, nTmAnno, strTmSerie, nTmnumdoc1, CDate(TmDataDoc), TmSerie, nTmnumdoc, dbConn)

                    If Not bPrimaNota Then
                        'ERRORE IN INSERIMENTO SU PRINOT/MOVIVA/SCADEN
                        If Me.IsInTrans Then
                            AnnullaTrans()
                        End If
                        dbConn.Close()
                        Throw New NTSException(oApp.Tr(Me, 1277912213085947621, "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
                    End If

                    strSQL = "UPDATE HHTESTATAFATTURE SET ft_datreg = " & CDataSQL(DatReg) & " "
                    strSQL = strSQL & "WHERE ID =" & NTSCInt(rw("ID"))
                    lUpdate = Execute(strSQL, , dbConn)
                    If lUpdate = -1 Then
                        If Me.IsInTrans Then
                            AnnullaTrans()
                        End If
                        dbConn.Close()
                        Throw New NTSException(oApp.Tr(Me, 1277912213085947621, "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
                    End If
                Next

                If Me.IsInTrans Then
                    ChiudiTrans()
                End If

            End If

            ' Normal path closes the connection here; a refused document jumps past this line and
            ' closes at Exit_ instead.
            dbConn.Close()

Exit_:
            ' A refusal jumps here right after the first refused document, so strMAIL holds at
            ' most one entry per call.
            If strMAIL <> "" Then
                dbConn.Close()
                Throw New NTSException(strMAIL)
            End If
            ' Reached only when no document was refused and no exception occurred.
            Elabora = True

        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            Elabora = False
        End Try

    End Function
    ''' <summary>
    ''' Returns True when HHPENALITA holds any row for the company, Anno and member accounts DaSocio
    ''' to ASocio inclusive. A query error also returns False, which looks the same as having no
    ''' penalties.
    ''' </summary>
    Public Overridable Function EsistePenalita(strDitta As String, Anno As Integer, DaSocio As Integer, ASocio As Integer) As Boolean
        Dim strSQL As String = ""
        Dim dbConn As DbConnection = Nothing
        Dim dsPenalita As DataTable


        Try
            strSQL = "SELECT * FROM HHPENALITA WHERE codditt = " & CStrSQL(strDitta) &
                    " AND pe_anno=" & Anno.ToString & " AND pe_conto BETWEEN " & DaSocio.ToString & " AND " & ASocio.ToString
            dsPenalita = OpenRecordset(strSQL, , dbConn)

            ' Only the row count is used; a single matching row is enough.
            If dsPenalita.Rows.Count > 0 Then
                EsistePenalita = True
            Else
                EsistePenalita = False
            End If

        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            EsistePenalita = False
        End Try

    End Function
    ''' <summary>
    ''' Loads members, IVA codes and, depending on the flags, invoice and self-invoice headers into
    ''' dsDoc under fixed table names. Documents are chosen by ft_flcontab N and a document date
    ''' equal to DatReg, not by the ft_datreg literal Elabora uses. It uses its own connection,
    ''' which the Finally block closes.
    ''' </summary>
    Public Overridable Function ElencoDocumenti(strDitta As String, Anno As Integer, Acconto As String, bAutofatture As Boolean, bFatture As Boolean, DatReg As Date, ByRef dsDoc As DataSet) As Boolean
        Dim strSQL As String = ""
        Dim dbConn As DbConnection = Nothing


        Try
            dbConn = ApriDB()

            strSQL = "SELECT * FROM TABHHSOCI WHERE codditt = " & CStrSQL(strDitta)
            ' Each call fills the named table in dsDoc over the same connection.
            OpenRecordset(strSQL, , "TABHHSOCI", dsDoc, dbConn)

            strSQL = "SELECT * FROM TABCIVA"
            OpenRecordset(strSQL, , "TABCIVA", dsDoc, dbConn)

            If bFatture Then
                strSQL = "SELECT * FROM HHTESTATAFATTURE WHERE codditt = " & CStrSQL(strDitta) & " AND ft_anno=" & Anno & " AND ft_acconto=" & CStrSQL(Acconto) & " AND ft_tipo = 'F' AND ft_numdoc > 0 AND ft_flcontab = 'N'" & " AND ft_datdoc = " & CDataSQL(DatReg)
                OpenRecordset(strSQL, , "HHTESTATAFATTURE", dsDoc, dbConn)

            End If

            If bAutofatture Then
                strSQL = "SELECT * FROM HHTESTATAFATTURE WHERE codditt = " & CStrSQL(strDitta) & " AND ft_anno=" & Anno & " AND ft_acconto=" & CStrSQL(Acconto) & " AND ft_tipo = 'A' AND ft_numdoc > 0 AND ft_flcontab = 'N'" & " AND ft_datdoc = " & CDataSQL(DatReg)
                ' Both selections target the table name HHTESTATAFATTURE in dsDoc; the rows of the
                ' two types can be told apart by ft_tipo.
                OpenRecordset(strSQL, , "HHTESTATAFATTURE", dsDoc, dbConn)

            End If

            ElencoDocumenti = True

        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            ElencoDocumenti = False
        Finally
            ' Runs on both success and error; the Nothing check covers a failure inside ApriDB
            ' before a connection exists.
            If dbConn IsNot Nothing Then dbConn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Marks one header as processed by its ID, setting ft_datreg and ft_flcontab S, which removes
    ''' it from ElencoDocumenti's selection. The ID alone identifies the row.
    ''' </summary>
    Public Overridable Function AggiornaStatoFattura(strDitta As String, IdFattura As Integer, DatReg As Date) As Boolean
        Dim strSQL As String = ""
        Dim lUpdate As Integer = 0

        Try
            strSQL = "UPDATE HHTESTATAFATTURE SET ft_datreg = " & CDataSQL(DatReg) & ", ft_flcontab = " & "'S' "
            strSQL = strSQL & "WHERE ID =" & IdFattura
            lUpdate = Execute(strSQL)
            ' A -1 result raises an error that the Catch turns into False.
            If lUpdate = -1 Then
                Throw New NTSException(oApp.Tr(Me, 1277912213085947621, "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
            End If

            AggiornaStatoFattura = True

        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            AggiornaStatoFattura = False
        End Try

    End Function

    ''' <summary>
    ''' Writes one XML file for each invoice (F), self-invoice (A) and ticket (T) dated DatReg, for
    ''' the requested flags. Invoices and self-invoices get ft_datreg stamped after their file is
    ''' written; tickets are only written. The method returns True when no exception escapes,
    ''' whatever the individual file results were.
    ''' </summary>
    Public Overridable Function ElaboraXML(strDitta As String, Anno As Integer, CauAuto As Integer, CauFat As Integer, Sottoconto As Integer, Acconto As String, bAutofatture As Boolean, bFatture As Boolean, bTicket As Boolean, DatReg As Date, CartellaXML As String, CodiceDestinatarioXML As String) As Boolean
        Dim strSQL As String = ""
        Dim lUpdate As Integer = 0
        Dim dbConn As DbConnection = Nothing

        Dim dsSoci As DataTable
        Dim dsAliq As DataTable
        Dim dsHHFatture As DataTable

        Dim status As Boolean

        Try
            dbConn = ApriDB()

            strSQL = "SELECT * FROM TABHHSOCI WHERE codditt = " & CStrSQL(strDitta)
            ' Member data is read only when tickets are not requested.
            If Not bTicket Then dsSoci = OpenRecordset(strSQL, , dbConn)

            strSQL = "SELECT * FROM TABCIVA"
            dsAliq = OpenRecordset(strSQL, , dbConn)

            If bFatture Then
                ' Unlike Elabora, there is no ft_datreg or ft_flcontab condition, so documents
                ' processed before are selected again and their files rewritten.
                strSQL = "SELECT * FROM HHTESTATAFATTURE WHERE codditt = " & CStrSQL(strDitta) & " AND ft_anno=" & Anno & " AND ft_acconto=" & CStrSQL(Acconto) & " AND ft_tipo = 'F' AND ft_numdoc > 0" & " AND ft_datdoc = " & CDataSQL(DatReg)
                dsHHFatture = OpenRecordset(strSQL, , dbConn)

                Dim miReg As Boolean = ApriTrans(dbConn)
                For Each rw As DataRow In dsHHFatture.Rows
                    ' On a True result the header's ft_datreg becomes DatReg inside the open
                    ' transaction.
                    status = GeneraFatturaXML(rw, "F", dbConn, strDitta, CartellaXML, Acconto, CodiceDestinatarioXML)
                    If status Then
                        strSQL = "UPDATE HHTESTATAFATTURE SET ft_datreg = " & CDataSQL(DatReg) & " "
                        strSQL = strSQL & "WHERE ID =" & NTSCInt(rw("ID"))
                        lUpdate = Execute(strSQL, , dbConn)
                        If lUpdate = -1 Then
                            If Me.IsInTrans Then
                                AnnullaTrans()
                            End If
                            dbConn.Close()
                            Throw New NTSException(oApp.Tr(Me, 1277912213085947621, "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
                        End If
                    Else
                        ' The first document whose file fails stops this batch, and later
                        ' documents of the same type get no file. Updates already executed are
                        ' kept by the ChiudiTrans that follows.
                        Exit For
                    End If
                Next

            End If

            If Me.IsInTrans Then
                ChiudiTrans()
            End If

            If bAutofatture Then
                strSQL = "SELECT * FROM HHTESTATAFATTURE WHERE codditt = " & CStrSQL(strDitta) & " AND ft_anno=" & Anno & " AND ft_acconto=" & CStrSQL(Acconto) & " AND ft_tipo = 'A' AND ft_numdoc > 0" & " AND ft_datdoc = " & CDataSQL(DatReg)
                dsHHFatture = OpenRecordset(strSQL, , dbConn)

                Dim miReg As Boolean = ApriTrans(dbConn)
                For Each rw As DataRow In dsHHFatture.Rows
                    status = GeneraFatturaXML(rw, "A", dbConn, strDitta, CartellaXML, Acconto, CodiceDestinatarioXML)
                    If status Then
                        strSQL = "UPDATE HHTESTATAFATTURE SET ft_datreg = " & CDataSQL(DatReg) & " "
                        strSQL = strSQL & "WHERE ID =" & NTSCInt(rw("ID"))
                        lUpdate = Execute(strSQL, , dbConn)
                        If lUpdate = -1 Then
                            If Me.IsInTrans Then
                                AnnullaTrans()
                            End If
                            dbConn.Close()
                            Throw New NTSException(oApp.Tr(Me, 1277912213085947621, "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
                        End If
                    Else
                        Exit For
                    End If
                Next

            End If

            If Me.IsInTrans Then
                ChiudiTrans()
            End If

            If bTicket Then
                ' Tickets come from testmag: type L, series T, numbered and dated DatReg. Their
                ' tm_ columns are what GeneraFatturaXML reads when TipoDoc is T.
                strSQL = "SELECT * FROM testmag WHERE codditt = " & CStrSQL(strDitta) & " AND tm_tipork = 'L' AND tm_anno=" & Anno & " AND tm_serie = 'T' AND tm_numdoc > 0" & " AND tm_datdoc = " & CDataSQL(DatReg)
                dsHHFatture = OpenRecordset(strSQL, , dbConn)

                Dim miReg As Boolean = ApriTrans(dbConn)
                For Each rw As DataRow In dsHHFatture.Rows
                    ' Ticket results are neither checked nor stamped, so every selected ticket is
                    ' attempted.
                    status = GeneraFatturaXML(rw, "T", dbConn, strDitta, CartellaXML, Acconto, CodiceDestinatarioXML)
                Next

            End If

            If Me.IsInTrans Then
                ChiudiTrans()
            End If

            dbConn.Close()

            ElaboraXML = True

        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            ElaboraXML = False
        End Try

    End Function

    ''' <summary>
    ''' Builds a Fattura object from one header row and writes it as XML into CartellaXML. For T it
    ''' reads tm_ columns; for F and A it reads ft_ columns. A makes the company the seller; F and T
    ''' make the anagra account the seller and set SoggettoEmittente to CC. The company is the buyer
    ''' in all cases. Returns the write result, or False after GestErr on any error.
    ''' </summary>
    Function GeneraFatturaXML(rw As DataRow, TipoDoc As String, dbConn As DbConnection, strDitta As String, CartellaXML As String, Acconto As String, CodiceDestinatarioXML As String) As Boolean
        Dim nomeFile As String = ""
        Dim status As Boolean = False
        Dim strSQL As String = ""
        Dim dsAziende As DataTable = New DataTable
        Dim dsAnagra As DataTable = New DataTable
        Try
            strSQL = $"SELECT * FROM tabanaz WHERE codditt = {CStrSQL(strDitta)}"
            ' Rows(0) of this table is read below without a count check, so the company must have
            ' a tabanaz row.
            dsAziende = OpenRecordset(strSQL, , dbConn)

            'Per i ticket prendo il conto dalla testata del movimento di magazzino
            If TipoDoc = "T" Then
                ' The anagra account is tm_conto for tickets and ft_codana otherwise. F and T need
                ' its row for the seller block; A uses it only in the Causale text.
                strSQL = $"SELECT * FROM anagra WHERE codditt = {CStrSQL(strDitta)} AND an_conto = {NTSCInt(rw("tm_conto"))}"
            Else
                strSQL = $"SELECT * FROM anagra WHERE codditt = {CStrSQL(strDitta)} AND an_conto = {NTSCInt(rw("ft_codana"))}"
            End If
            dsAnagra = OpenRecordset(strSQL, , dbConn)

            Dim fattura As New Fattura()
            ' The document type is TD01 for all three kinds.
            fattura.DatiGeneraliFT.DatiGeneraliDocumentoFT.TipoDocumento = TipoDocumentoEnum.TD01
            Dim DescrizioneDoc As String = ""
            Dim NumeroFattura As String = ""
            If TipoDoc = "T" Then
                fattura.DatiGeneraliFT.DatiGeneraliDocumentoFT.DataFattura = NTSCDate(rw("tm_datdoc"))
                ' The number gets /series appended when the series is not blank, so number 12 in
                ' series B gives 12/B.
                NumeroFattura = NTSCInt(rw("tm_numdoc")).ToString
                If NTSCStr(rw("tm_serie")).Trim > "" Then NumeroFattura = NumeroFattura & "/" & NTSCStr(rw("tm_serie"))
                ' For tickets the Numero element is built from the partita: numpar, then /alfpar
                ' when not blank, /annpar minus 2000, and /account. Example: numpar 15, alfpar B
                ' and account 4001 give 15/B, the shortened year, then /4001.
                DescrizioneDoc = NTSCInt(rw("tm_numpar")).ToString
                If TipoDoc = "T" Then
                    If NTSCStr(rw("tm_alfpar")).Trim > "" Then DescrizioneDoc = DescrizioneDoc & "/" & NTSCStr(rw("tm_alfpar"))
                    DescrizioneDoc = DescrizioneDoc & ("/" & (rw("tm_annpar") - 2000))
                    DescrizioneDoc = DescrizioneDoc & ("/" & rw("tm_conto"))
                Else
                    DescrizioneDoc = NumeroFattura
                End If
            Else
                fattura.DatiGeneraliFT.DatiGeneraliDocumentoFT.DataFattura = NTSCDate(rw("ft_datdoc"))
                NumeroFattura = NTSCInt(rw("ft_numdoc")).ToString
                If NTSCStr(rw("ft_serie")).Trim > "" Then NumeroFattura = NumeroFattura & "/" & NTSCStr(rw("ft_serie"))
                DescrizioneDoc = NumeroFattura
            End If
            fattura.DatiGeneraliFT.DatiGeneraliDocumentoFT.Numero = DescrizioneDoc

            ' Concatenates TipoDoc, the invoice date's year minus 2000 and NumeroFattura. Invoice
            ' 12/B thus becomes F, the shortened year, then 12/B. Tickets use the ticket number
            ' here, not the partita text.
            fattura.DatiTrasmissioneFT.ProgressivoInvio = TipoDoc & (fattura.DatiGeneraliFT.DatiGeneraliDocumentoFT.DataFattura.Year - 2000).ToString & NumeroFattura
            ' The transmitter code is the company's VAT number. IdTrasmittente.IdPaese is not
            ' assigned in this method, yet the file name below uses it.
            fattura.DatiTrasmissioneFT.IdTrasmittente.IdCodice = NTSCStr(dsAziende.Rows(0)("tb_azpiva"))
            fattura.DatiTrasmissioneFT.CodiceDestinatario = CodiceDestinatarioXML

            fattura.DatiTrasmissioneFT.PECDestinatario = ""
            ' For self-invoices the company fills the seller block as well as the buyer block; the
            ' member appears only in the Causale text.
            If TipoDoc = "A" Then
                fattura.CedentePrestatoreFT.DatiAnagrafici.IdFiscaleIVA.IdPaese = "IT"
                fattura.CedentePrestatoreFT.DatiAnagrafici.IdFiscaleIVA.IdCodice = NTSCStr(dsAziende.Rows(0)("tb_azpiva"))
                fattura.CedentePrestatoreFT.DatiAnagrafici.CodiceFiscale = NTSCStr(dsAziende.Rows(0)("tb_azcodf"))
                fattura.CedentePrestatoreFT.DatiAnagrafici.Denominazione = Trim(NTSCStr(dsAziende.Rows(0)("tb_azrags1")) & " " & NTSCStr(dsAziende.Rows(0)("tb_azrags2")))
                fattura.CedentePrestatoreFT.Sede.Indirizzo = NTSCStr(dsAziende.Rows(0)("tb_azindir"))
                fattura.CedentePrestatoreFT.Sede.NumeroCivico = ""
                fattura.CedentePrestatoreFT.Sede.CAP = NTSCStr(dsAziende.Rows(0)("tb_azcap"))
                fattura.CedentePrestatoreFT.Sede.Comune = NTSCStr(dsAziende.Rows(0)("tb_azcitta"))
                fattura.CedentePrestatoreFT.Sede.Provincia = NTSCStr(dsAziende.Rows(0)("tb_azprov"))
                fattura.CedentePrestatoreFT.Sede.Nazione = "IT"
            Else
                ' For F and T the member is the seller, with RegimeFiscale RF01 and street number
                ' "0" fixed. The seller's IdPaese is not set in this branch.
                fattura.CedentePrestatoreFT.DatiAnagrafici.IdFiscaleIVA.IdCodice = NTSCStr(dsAnagra.Rows(0)("an_pariva"))
                fattura.CedentePrestatoreFT.DatiAnagrafici.CodiceFiscale = NTSCStr(dsAnagra.Rows(0)("an_codfis"))
                fattura.CedentePrestatoreFT.DatiAnagrafici.Denominazione = NTSCStr(dsAnagra.Rows(0)("an_descr1"))
                fattura.CedentePrestatoreFT.DatiAnagrafici.RegimeFiscale = RegimeFiscaleEnum.RF01
                fattura.CedentePrestatoreFT.Sede.Indirizzo = NTSCStr(dsAnagra.Rows(0)("an_indir"))
                fattura.CedentePrestatoreFT.Sede.NumeroCivico = "0"
                fattura.CedentePrestatoreFT.Sede.CAP = NTSCStr(dsAnagra.Rows(0)("an_cap"))
                fattura.CedentePrestatoreFT.Sede.Comune = NTSCStr(dsAnagra.Rows(0)("an_citta"))
                fattura.CedentePrestatoreFT.Sede.Provincia = NTSCStr(dsAnagra.Rows(0)("an_prov"))
                fattura.CedentePrestatoreFT.Sede.Nazione = "IT"
            End If


            ' The buyer block always carries the company's data, whatever TipoDoc is.
            fattura.CessionarioCommittenteFT.DatiAnagrafici.IdFiscaleIVA.IdPaese = "IT"
            fattura.CessionarioCommittenteFT.DatiAnagrafici.IdFiscaleIVA.IdCodice = NTSCStr(dsAziende.Rows(0)("tb_azpiva"))
            fattura.CessionarioCommittenteFT.DatiAnagrafici.CodiceFiscale = NTSCStr(dsAziende.Rows(0)("tb_azcodf"))
            fattura.CessionarioCommittenteFT.DatiAnagrafici.Denominazione = Trim(NTSCStr(dsAziende.Rows(0)("tb_azrags1")) & " " & NTSCStr(dsAziende.Rows(0)("tb_azrags2")))
            fattura.CessionarioCommittenteFT.Sede.Indirizzo = NTSCStr(dsAziende.Rows(0)("tb_azindir"))
            fattura.CessionarioCommittenteFT.Sede.NumeroCivico = ""
            fattura.CessionarioCommittenteFT.Sede.CAP = NTSCStr(dsAziende.Rows(0)("tb_azcap"))
            fattura.CessionarioCommittenteFT.Sede.Comune = NTSCStr(dsAziende.Rows(0)("tb_azcitta"))
            fattura.CessionarioCommittenteFT.Sede.Provincia = NTSCStr(dsAziende.Rows(0)("tb_azprov"))
            fattura.CessionarioCommittenteFT.Sede.Nazione = "IT"

            ' SoggettoEmittente is set for F and T only; for self-invoices it stays as the new
            ' Fattura object has it.
            If TipoDoc <> "A" Then fattura.SoggettoEmittente = "CC"

            ' The single line's text is TICKET for tickets; otherwise it is "Acconto: " followed
            ' by the Acconto value.
            Dim descrizione As String = "TICKET"
            If TipoDoc <> "T" Then descrizione = "Acconto: " & Acconto
            If TipoDoc = "T" Then
                ' Tickets get one line at a fixed IVA rate of 10, with tm_imponib_1 as price and
                ' tm_imposta_1 as tax. No other taxable or tax column of the ticket is read.
                fattura.DatiBeniServiziFT.DettaglioLineeFT.Add(New DettaglioFattura() With {.NumeroLinea = 1, .Descrizione = descrizione, .Quantita = 1, .PrezzoUnitario = NTSCDec(rw("tm_imponib_1")), .AliquotaIVA = NTSCDec(10)})
                fattura.DatiBeniServiziFT.DatiRiepilogoFT.Add(New DatiRiepilogo() With {.AliquotaIVA = NTSCDec(10), .ImponibileImporto = NTSCDec(rw("tm_imponib_1")), .Imposta = NTSCDec(rw("tm_imposta_1")), .EsigibilitaIVA = "I"})
                ' DatiPagamentoFT(0) and its DettaglioPagamento(0) are indexed directly, so a new
                ' Fattura must already contain one payment entry with one detail. The payment
                ' amount equals the document total.
                fattura.DatiPagamentoFT(0).CondizioniPagamento = "TP02"
                fattura.DatiPagamentoFT(0).DettaglioPagamento(0).ModalitaPagamento = ModalitaPagamentoEnum.MP04
                fattura.DatiPagamentoFT(0).DettaglioPagamento(0).ImportoPagamento = NTSCDec(rw("tm_totdoc"))
                fattura.DatiGeneraliFT.DatiGeneraliDocumentoFT.ImportoTotaleDocumento = NTSCDec(rw("tm_totdoc"))
            Else
                ' Invoices and self-invoices also get one line with quantity 1: ft_imponibile as
                ' price at ft_aliquota, and ft_iva as tax in the summary.
                fattura.DatiBeniServiziFT.DettaglioLineeFT.Add(New DettaglioFattura() With {.NumeroLinea = 1, .Descrizione = descrizione, .Quantita = 1, .PrezzoUnitario = NTSCDec(rw("ft_imponibile")), .AliquotaIVA = NTSCDec(rw("ft_aliquota"))})
                fattura.DatiBeniServiziFT.DatiRiepilogoFT.Add(New DatiRiepilogo() With {.AliquotaIVA = NTSCDec(rw("ft_aliquota")), .ImponibileImporto = NTSCDec(rw("ft_imponibile")), .Imposta = NTSCDec(rw("ft_iva")), .EsigibilitaIVA = "I"})
                fattura.DatiPagamentoFT(0).CondizioniPagamento = "TP02"
                fattura.DatiPagamentoFT(0).DettaglioPagamento(0).ModalitaPagamento = ModalitaPagamentoEnum.MP04
                fattura.DatiPagamentoFT(0).DettaglioPagamento(0).ImportoPagamento = NTSCDec(rw("ft_totale"))
                fattura.DatiGeneraliFT.DatiGeneraliDocumentoFT.ImportoTotaleDocumento = NTSCDec(rw("ft_totale"))
            End If

            If TipoDoc = "A" Then
                ' The Causale names the member with VAT number and address, taken from the anagra
                ' row read above.
                fattura.DatiGeneraliFT.DatiGeneraliDocumentoFT.Causale.Add($"Uve conferite alla cooperativa dal socio: {NTSCStr(dsAnagra.Rows(0)("an_descr1"))} P.IVA: {NTSCStr(dsAnagra.Rows(0)("an_pariva"))} Indirizzo: {NTSCStr(dsAnagra.Rows(0)("an_indir"))} {NTSCStr(dsAnagra.Rows(0)("an_cap"))} {NTSCStr(dsAnagra.Rows(0)("an_citta"))} {NTSCStr(dsAnagra.Rows(0)("an_prov"))}")
            End If

            If TipoDoc = "T" Then
                ' The name joins the transmitter's IdPaese and IdCodice, an underscore, the type
                ' letter and the document number padded to four digits. Number 37 of type F ends
                ' in _F0037.xml; numbers over four digits keep every digit.
                nomeFile = Path.Combine(CartellaXML, $"{fattura.DatiTrasmissioneFT.IdTrasmittente.IdPaese}{fattura.DatiTrasmissioneFT.IdTrasmittente.IdCodice}_{"T"}{NTSCInt(rw("tm_numdoc")).ToString.PadLeft(4, "0"c)}.xml")
                status = fattura.ScriviXML(nomeFile)
            Else
                nomeFile = Path.Combine(CartellaXML, $"{fattura.DatiTrasmissioneFT.IdTrasmittente.IdPaese}{fattura.DatiTrasmissioneFT.IdTrasmittente.IdCodice}_{TipoDoc}{NTSCInt(rw("ft_numdoc")).ToString.PadLeft(4, "0"c)}.xml")
                status = fattura.ScriviXML(nomeFile)
            End If

        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            status = False
        End Try

        ' status stays False when an exception is caught before ScriviXML runs.
        Return status

    End Function

    ''' <summary>
    ''' Registers an XML file in the BusinessFile table P_Fatture Elettroniche with one
    ''' multi-statement batch on dbConn. Year, series, number, date and account come from the
    ''' invoice row; all other columns get fixed values.
    ''' </summary>
    Private Function ScriviFatturaBF(rw As DataRow, _
                                     dbConn As DbConnection, _
                                     strDitta As String, _
                                     tipoDoc As String, _
                                     FileXML As String) As Boolean
        Dim status As Boolean = False
        Dim strSQL As String = ""
        Dim lnExec As Integer = 0
        Try

            strSQL = "DECLARE @IdCampo int"
            ' The batch first stores in @IdCampo the highest IdCampo of the company plus 1; ISNULL
            ' makes it 1 when the company has no rows yet.
            strSQL = strSQL & String.Format(" SELECT @IdCampo = ISNULL(MAX(IdCampo), 0) + 1 FROM BusinessFile.[dbo].[P_Fatture Elettroniche] WHERE CodiceDitta = {0}", CStrSQL(strDitta))
            strSQL = strSQL & " INSERT INTO BusinessFile.[dbo].[P_Fatture Elettroniche]"
            strSQL = strSQL & " ([E!Anno]"
            strSQL = strSQL & " ,[E!Serie documento]"
            strSQL = strSQL & " ,[E!Numero documento]"
            strSQL = strSQL & " ,[E!Data documento]"
            strSQL = strSQL & " ,[Clienti!Conto_0]"
            strSQL = strSQL & " ,[Clienti!Descrizione 1_0]"
            strSQL = strSQL & " ,[Clienti!Cod. Fiscale_0]"
            strSQL = strSQL & " ,[Clienti!Partita IVA_0]"
            strSQL = strSQL & " ,[Clienti!Città_0]"
            strSQL = strSQL & " ,[Clienti!Provincia_0]"
            strSQL = strSQL & " ,[E!Registro IVA]"
            strSQL = strSQL & " ,[E!Numero protocollo IVA]"
            strSQL = strSQL & " ,[E!Serie protocollo IVA]"
            strSQL = strSQL & " ,[E!Data registrazione]"
            strSQL = strSQL & " ,[E!Numero registrazione]"
            strSQL = strSQL & " ,[E!Tipo doc. business]"
            strSQL = strSQL & " ,[PathFile]"
            strSQL = strSQL & " ,[ModalitaVisualizzazione]"
            strSQL = strSQL & " ,[ID oggetto doceasy]"
            strSQL = strSQL & " ,[ID stato doceasy]"
            strSQL = strSQL & " ,[FirmaDigitale]"
            strSQL = strSQL & " ,[OperatoreCreatore]"
            strSQL = strSQL & " ,[ID email]"
            strSQL = strSQL & " ,[UtenteFileEstratto]"
            strSQL = strSQL & " ,[DataCreazione]"
            strSQL = strSQL & " ,[OperatoreUltimaModifica]"
            strSQL = strSQL & " ,[DataFileEstratto]"
            strSQL = strSQL & " ,[PathFileEstratto]"
            strSQL = strSQL & " ,[DataUltimaModifica]"
            strSQL = strSQL & " ,[BarcodeNTSP]"
            strSQL = strSQL & " ,[Storicizzato]"
            strSQL = strSQL & " ,[Storicizzabile]"
            strSQL = strSQL & " ,[NomeFileOriginale]"
            strSQL = strSQL & " ,[IdCampo]"
            strSQL = strSQL & " ,[Codice backup]"
            strSQL = strSQL & " ,[Tipo Protocollo]"
            strSQL = strSQL & " ,[CodiceDitta]"
            strSQL = strSQL & " ,[Ultima Revisione]"
            strSQL = strSQL & " ,[Serie Protocollo]"
            strSQL = strSQL & " ,[Numero Protocollo]"
            strSQL = strSQL & " ,[Numero Revisione]"
            strSQL = strSQL & " ,[Padre Revisione]"
            strSQL = strSQL & " ,[Data scadenza certificato]"
            strSQL = strSQL & " ,[Documento Criptato]"
            strSQL = strSQL & " ,[Numero pagine])"
            strSQL = strSQL & " VALUES"
            ' Values follow the column list one for one: year, series, number, date and ft_codana
            ' first, then blank customer fields.
            strSQL = strSQL & String.Format(" ({0}", NTSCInt(rw("ft_anno")))
            strSQL = strSQL & String.Format(" ,{0}", CStrSQL(NTSCStr(rw("ft_serie"))))
            strSQL = strSQL & String.Format(" ,{0}", NTSCInt(rw("ft_numdoc")))
            strSQL = strSQL & String.Format(" ,{0}", CDataSQL(NTSCDate(rw("ft_datdoc"))))
            strSQL = strSQL & String.Format(" ,{0}", NTSCInt(rw("ft_codana")))
            strSQL = strSQL & " ,' '"
            strSQL = strSQL & " ,' '"
            strSQL = strSQL & " ,' '"
            strSQL = strSQL & " ,' '"
            strSQL = strSQL & " ,' '"
            strSQL = strSQL & " ,0"
            strSQL = strSQL & " ,0"
            strSQL = strSQL & " ,' '"
            strSQL = strSQL & String.Format(" ,{0}", CDataSQL("01/01/1900"))
            strSQL = strSQL & " ,0"
            strSQL = strSQL & " ,'A'"
            ' The full path goes into PathFile, and further down the bare name from
            ' Path.GetFileName goes into NomeFileOriginale.
            strSQL = strSQL & String.Format(" ,{0}", CStrSQL(FileXML))
            strSQL = strSQL & " ,3"
            strSQL = strSQL & " ,' '"
            strSQL = strSQL & " ,' '"
            strSQL = strSQL & " ,'N'"
            strSQL = strSQL & " ,'ADMIN'"
            strSQL = strSQL & " ,' '"
            strSQL = strSQL & " ,' '"
            strSQL = strSQL & " ,GETDATE()"
            strSQL = strSQL & " ,'ADMIN'"
            strSQL = strSQL & String.Format(" ,{0}", CDataSQL("01/01/1900"))
            strSQL = strSQL & " ,' '"
            strSQL = strSQL & " ,GETDATE()"
            strSQL = strSQL & " ,' '"
            strSQL = strSQL & " ,'N'"
            strSQL = strSQL & " ,'S'"
            strSQL = strSQL & String.Format(" ,{0}", CStrSQL(System.IO.Path.GetFileName(FileXML)))
            strSQL = strSQL & " ,8"
            strSQL = strSQL & " ,' '"
            strSQL = strSQL & " ,' '"
            strSQL = strSQL & String.Format(" ,{0}", CStrSQL(strDitta))
            strSQL = strSQL & " ,'S'"
            strSQL = strSQL & " ,' '"
            strSQL = strSQL & " ,0"
            strSQL = strSQL & " ,0"
            strSQL = strSQL & " ,0"
            strSQL = strSQL & String.Format(" ,{0}", CDataSQL("31/12/2099"))
            strSQL = strSQL & " ,'N'"
            strSQL = strSQL & " ,0)"

            lnExec = Execute(strSQL, , dbConn)

            ' A -1 result rolls back any open transaction and raises, and the Catch below passes
            ' the error to GestErr.
            If lnExec = -1 Then
                If Me.IsInTrans Then AnnullaTrans()
                Throw New NTSException(oApp.Tr(Me, _
                                 1277912213085947621, _
                                 "Si è verificato un errore in fase di inserimento fattura: Elaborazione interrotta."))
            End If
        Catch ex As Exception
            GestErr(ex, Me, strSQL)
            status = False
        End Try


        Return status
    End Function

End Class
