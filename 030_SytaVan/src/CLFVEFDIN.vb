' Extends the inherited delivery-note processing with extra header fields and with handling of
' empty containers (vuoti) kept in 60 numbered column sets on row 0 of dttETC. LeggiRegistro reads
' the company option that turns the container handling on. DDTAggiungi uses that option, after the
' parent has added the notes, to merge each source note's container slots into dttETC and then
' calls PDB_LetturaSaldiVuoti to rebuild them from the stored balances of the destination account.
' TestClienteVuoti decides whether those containers are priced, and the PDB_vCampo overloads read
' single fields from single-row queries. Row 0 of dttET and of dttETC must already exist when
' these methods run.
Imports Bnvefdin
Imports Bnlbmenu
Imports SytaVan.CLN__STD
Imports SytaVan.CLN_DATI
Imports System.Data.Sql
Imports System.Data.SqlClient

Public Class CLFVEFDIN
    Inherits CLEVEFDIN

    ''' <summary>
    ''' Assigned only by LeggiRegistro, so it stays False until that has run successfully;
    ''' DDTAggiungi skips all container work while it is False.
    ''' </summary>
    Public PDB_AttivaVuoti As Boolean  'Attività della gestione vuoti

    ''' <summary>
    ''' The two strings TestClienteVuoti returns; PDB_LetturaSaldiVuoti compares them by exact text,
    ''' so a customer only gets container prices when the result equals this value.
    ''' </summary>
    Public Const PDB_ADDEBITOVUOTI = "Vuoti addebitati"
    Public Const PDB_VUOTIDEPOSITO = "Vuoti in deposito"

    ''' <summary>
    ''' Size of each numbered column family (tm_hhvuoto1 to tm_hhvuoto60 and its siblings); every
    ''' slot loop runs from 1 to this value, so the tables need all of those columns.
    ''' </summary>
    Const MAX_VUOTI As Integer = 60

    '-----------------------------------------------------------------------
    Public Overrides Function LeggiRegistro() As Boolean
        '-----------------------------------------------------------------------
        Dim bRitorno As Boolean

        ' The parent reads its own settings first; the container option is only read when that
        ' succeeded.
        bRitorno = MyBase.LeggiRegistro()

        If bRitorno = True Then
            ' The setting is converted to Boolean on assignment; an exception there makes the
            ' whole method return False.
            Try

                'Legge se l'attività della gestione vuoti è attiva
                PDB_AttivaVuoti = oCldFdin.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_AttivaVuoti", "0", " ", "0")

                bRitorno = True

            Catch ex As Exception
                bRitorno = False
                GestErr(ex, Me, "")
            End Try
        End If

        LeggiRegistro = bRitorno

    End Function

    '-----------------------------------------------------------------------
    Public Overrides Function CaricaTestataBolla(ByRef dtrDDT As DataRow) As Boolean
        '-----------------------------------------------------------------------
        Dim bRitorno As Boolean

        'Prende i dati di testata 
        bRitorno = MyBase.CaricaTestataBolla(dtrDDT)
        ' Relies on the parent having created row 0 of dttET; these fields are copied straight
        ' from the source note row after the parent's own header load.
        If bRitorno = True Then
            Try
                dttET.Rows(0)("tm_codcli") = dtrDDT.Item("tm_codcli")
                dttET.Rows(0)("tm_codhhtd") = dtrDDT.Item("tm_codhhtd")
                dttET.Rows(0)("tm_hhdaa") = dtrDDT.Item("tm_hhdaa")
                dttET.Rows(0)("tm_hhstaracc") = dtrDDT.Item("tm_hhstaracc")

                'Passa i dati di DA-->EV per l'evasione dell'ordine di acquisto in EV
                dttET.Rows(0)("tm_hhevasione") = dtrDDT.Item("tm_hhevasione")

                'Inserisce dati del Drive Attendance dal record
                dttET.Rows(0)("tm_hhDA") = dtrDDT.Item("tm_hhDA")
                dttET.Rows(0)("tm_hhDAMezzo") = dtrDDT.Item("tm_hhDAMezzo")
                dttET.Rows(0)("tm_hhDATarga") = dtrDDT.Item("tm_hhDATarga")
                dttET.Rows(0)("tm_hhDACond") = dtrDDT.Item("tm_hhDACond")
                dttET.Rows(0)("tm_hhDAIndir") = dtrDDT.Item("tm_hhDAIndir")

                'CMR associata
                dttET.Rows(0)("tm_hhCMRNumero") = dtrDDT.Item("tm_hhCMRNumero")
                dttET.Rows(0)("tm_hhCMRMotrice") = dtrDDT.Item("tm_hhCMRMotrice")
                dttET.Rows(0)("tm_hhCMRRimorchio") = dtrDDT.Item("tm_hhCMRRimorchio")

                ' A column missing from either row throws, and the handler turns that into a False
                ' result.
                bRitorno = True
            Catch ex As Exception
                bRitorno = False
                GestErr(ex, Me, "")
            End Try
        End If

        CaricaTestataBolla = bRitorno
    End Function


    '-----------------------------------------------------------------------
    Public Overrides Function DDTScollega(ByRef dtrDDT As System.Data.DataRow, bRicalcolaTotali As Boolean) As Boolean
        '-----------------------------------------------------------------------

        ' Richiama la sub della classe padre
        DDTScollega = MyBase.DDTScollega(dtrDDT, bRicalcolaTotali)

    End Function

    '-----------------------------------------------------------------------
    Public Overrides Function DDTAggiungi(ByRef dttIn As DataTable) As Boolean
        '-----------------------------------------------------------------------

        Dim bRitorno As Boolean
        ' Filled by GetTestmagcDDT for each source note and reused from one iteration to the next.
        Dim dttTestmagcDDT As DataTable = Nothing

        ' Richiama la sub della classe padre
        bRitorno = MyBase.DDTAggiungi(dttIn)


        If bRitorno = True Then

            Try

                ' Merging only happens when the option is on, the header type is "D" or "£" and
                ' the document is not being modified. When the balance read that follows succeeds,
                ' it resets every tm_hhprecvuoto slot and recomputes it, so the previous-balance
                ' values merged below do not survive.
                If PDB_AttivaVuoti = True AndAlso (NTSCStr(dttET.Rows(0)("tm_tipork")) = "D" OrElse NTSCStr(dttET.Rows(0)("tm_tipork")) = "£") AndAlso bDaModificaDocumento = False Then
                    For Each dtrDDT As DataRow In dttIn.Rows
                        ' Each source note header is looked up by type, year, series and number;
                        ' the note is skipped unless the read succeeds and returns exactly one
                        ' row.
                        If CType(oCldFdin, CLHVEFDIN).GetTestmagcDDT(strDittaCorrente, dtrDDT("tm_tipork").ToString, NTSCInt(dtrDDT("tm_anno")), dtrDDT("tm_serie").ToString, NTSCInt(dtrDDT("tm_numdoc")), dttTestmagcDDT) Then
                            If dttTestmagcDDT.Rows.Count = 1 Then
                                For i As Integer = 1 To MAX_VUOTI
                                    ' Only non-blank source slots are carried over; their position
                                    ' in the source need not match the target position.
                                    If NTSCStr(dttTestmagcDDT.Rows(0)("tm_hhvuoto" & i.ToString)).Trim > "" Then
                                        For i1 As Integer = 1 To MAX_VUOTI
                                            ' Picks the first target slot that is blank or already
                                            ' holds the same container code. If all 60 slots hold
                                            ' other codes, this source slot is not carried over.
                                            If NTSCStr(dttETC.Rows(0)("tm_hhvuoto" & i1.ToString)).Trim = "" OrElse NTSCStr(dttETC.Rows(0)("tm_hhvuoto" & i1.ToString)).Trim = NTSCStr(dttTestmagcDDT.Rows(0)("tm_hhvuoto" & i.ToString)).Trim Then
                                                dttETC.Rows(0)("tm_hhvuoto" & i1.ToString) = dttTestmagcDDT.Rows(0)("tm_hhvuoto" & i.ToString)
                                                dttETC.Rows(0)("tm_hhdesvuoto" & i1.ToString) = dttTestmagcDDT.Rows(0)("tm_hhdesvuoto" & i.ToString)
                                                dttETC.Rows(0)("tm_hhprzvuoto" & i1.ToString) = dttTestmagcDDT.Rows(0)("tm_hhprzvuoto" & i.ToString)
                                                ' Previous balance minus the source's tm_hhconsvuoto
                                                ' plus its tm_hhresovuoto. For example, a target at
                                                ' 10 with a source of 4 and 1 becomes 10 - 4 + 1 =
                                                ' 7, while the target consvuoto and resovuoto grow
                                                ' by 4 and 1.
                                                dttETC.Rows(0)("tm_hhprecvuoto" & i1.ToString) = NTSCInt(dttETC.Rows(0)("tm_hhprecvuoto" & i1.ToString)) - NTSCInt(dttTestmagcDDT.Rows(0)("tm_hhconsvuoto" & i.ToString)) + NTSCInt(dttTestmagcDDT.Rows(0)("tm_hhresovuoto" & i.ToString))
                                                dttETC.Rows(0)("tm_hhconsvuoto" & i1.ToString) = NTSCInt(dttETC.Rows(0)("tm_hhconsvuoto" & i1.ToString)) + NTSCInt(dttTestmagcDDT.Rows(0)("tm_hhconsvuoto" & i.ToString))
                                                dttETC.Rows(0)("tm_hhresovuoto" & i1.ToString) = NTSCInt(dttETC.Rows(0)("tm_hhresovuoto" & i1.ToString)) + NTSCInt(dttTestmagcDDT.Rows(0)("tm_hhresovuoto" & i.ToString))

                                                ' Stops at the first suitable slot so that one
                                                ' source value is added to one target slot only.
                                                Exit For
                                            End If
                                        Next
                                    End If
                                Next

                            End If
                        End If
                    Next
                    ' reperisce nuovi saldi
                    PDB_LetturaSaldiVuoti()
                End If

                ' Reached even when the conditions above skipped the container work, so a
                ' successful parent call stays True.
                bRitorno = True

            Catch ex As Exception
                bRitorno = False
                GestErr(ex, Me, "")
            End Try

        End If

        ' False only when the parent failed or the container merge threw.
        DDTAggiungi = bRitorno

    End Function


    '-------------------------------------------------------------------------------------
    Public Overridable Sub PDB_LetturaSaldiVuoti()
        '-------------------------------------------------------------------------------------
        'Routine che consente di caricare la griglia dei movimenti di magazzino per la gestione
        'del movimento dei vuoti

        Dim dttVuoti As DataTable = New DataTable

        ' Reused as the slot index by both loops below.
        Dim i As Integer
        Dim prezzoArt As Decimal = 0

        ' Any exception is logged and swallowed, and slots already written stay as they are.
        Try

            ' Balances are read for the header's tm_contodest. If the read fails, nothing in
            ' dttETC changes.
            If CType(oCldFdin, CLHVEFDIN).PDB_LetturaSaldiVuoti(strDittaCorrente, NTSCInt(dttET.Rows(0)("tm_contodest")), dttVuoti) Then

                ' Clears every previous-balance slot before accumulating, so balances from an
                ' earlier call are not added twice.
                For i = 1 To MAX_VUOTI
                    dttETC.Rows(0)("tm_hhprecvuoto" & i.ToString) = 0
                Next i

                'Carica il campo dell'ordine con i vuoti dello stesso
                For Each dtrVuoti As DataRow In dttVuoti.Rows

                    ' Reset for each balance row, so non-charged customers and failed lookups
                    ' leave a price of 0.
                    prezzoArt = 0

                    ' Called again for every balance row, and each call re-reads ANAGRA for the
                    ' same account.
                    If TestClienteVuoti() = PDB_ADDEBITOVUOTI Then

                        'Definisco il listino del vuoto sul cliente
                        Dim myCondComm As New NTSCondCommerciali() With {.bCalcolaPrezzo = True}
                        ' The price lookup uses the article of the balance row, the header's list,
                        ' currency and date, price type "P" and the balance as quantity.
                        myCondComm.Input.strCodart = NTSCStr(dtrVuoti("sv_codart"))
                        myCondComm.Input.nCodlavo = 0
                        myCondComm.Input.lConto = NTSCInt(dttET.Rows(0)("tm_contodest"))
                        myCondComm.Input.nListino = NTSCInt(dttET.Rows(0)("tm_listino"))
                        myCondComm.Input.strUnmis = ""
                        myCondComm.Input.bPrezziPerUnmis = False
                        myCondComm.Input.bConsideraPrezziUnmis = False
                        myCondComm.Input.nFase = 0
                        myCondComm.Input.strTipoval = "P"
                        myCondComm.Input.bConspromo = True
                        myCondComm.Input.nCodpromo = 0
                        myCondComm.Input.lLotto = 0
                        myCondComm.Input.dtDatdoc = NTSCDate(dttET.Rows(0)("tm_datdoc"))
                        myCondComm.Input.nCodvalu = NTSCInt(dttET.Rows(0)("tm_valuta"))
                        myCondComm.Input.dQuant = NTSCDec(dtrVuoti("Saldo"))
                        myCondComm.Input.dDivisorePrezzo = 1
                        myCondComm.Input.strDitta = strDittaCorrente
                        ' A failed lookup gives a price of 0 instead of stopping the loop.
                        If (CType(oCleComm, CLELBMENU).CercaCondCommerciali(myCondComm)) Then
                            prezzoArt = myCondComm.OutputPrezzo.dPrezzo
                        Else
                            prezzoArt = 0
                        End If

                    End If


                    ' Same slot rule as the merge in DDTAggiungi: the first blank slot or the one
                    ' already holding this code. Or evaluates both comparisons.
                    For i = 1 To MAX_VUOTI
                        If NTSCStr(dttETC.Rows(0)("tm_hhvuoto" & i.ToString)).Trim = "" Or NTSCStr(dttETC.Rows(0)("tm_hhvuoto" & i.ToString)).Trim = NTSCStr(dtrVuoti("sv_codart")).Trim Then

                            dttETC.Rows(0)("tm_hhvuoto" & i.ToString) = NTSCStr(dtrVuoti("sv_codart"))

                            'Inserisce la descrizione del vuoto
                            Dim desvuoto As String = ""
                            ' The string overload of PDB_vCampo is chosen here; an article that is
                            ' not found leaves the description empty.
                            PDB_vCampo(strDittaCorrente, "ARTICO", "ar_descr", "ar_codart=" & CStrSQL(NTSCStr(dtrVuoti("sv_codart"))), desvuoto)
                            dttETC.Rows(0)("tm_hhdesvuoto" & i.ToString) = desvuoto
                            dttETC.Rows(0)("tm_hhprzvuoto" & i.ToString) = prezzoArt
                            ' Because of the reset above, this starts from 0: balance 12 with
                            ' tm_hhconsvuoto 4 and tm_hhresovuoto 1 gives 12 - 4 + 1 = 9. A code
                            ' that appears in two balance rows adds to the same slot.
                            dttETC.Rows(0)("tm_hhprecvuoto" & i.ToString) = NTSCDec(dttETC.Rows(0)("tm_hhprecvuoto" & i.ToString)) + NTSCDec(dtrVuoti("Saldo")) - NTSCDec(dttETC.Rows(0)("tm_hhconsvuoto" & i.ToString)) + NTSCDec(dttETC.Rows(0)("tm_hhresovuoto" & i.ToString))

                            Exit For
                        End If
                    Next

                Next dtrVuoti

            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    '-------------------------------------------------------------------------------------
    Public Overridable Function TestClienteVuoti() As String
        '-------------------------------------------------------------------------------------
        'Dichiarazione di variabili
        Dim dsClienti As DataSet
        ' Built as plain text and passed to LeggiTabellaSemplice as the filter on ANAGRA.
        Dim strCondizione As String

        Dim Conto As Integer = 0

        ' The deposit value is also the result when the account is not found, matches several
        ' rows, or the read throws.
        TestClienteVuoti = PDB_VUOTIDEPOSITO
        Try

            Conto = NTSCInt(dttET.Rows(0)("tm_contodest"))

            'Definisce il campo legato alla tabella dei clienti da verificare
            dsClienti = Nothing
            strCondizione = [String].Format("an_conto = {0}", Conto)
            oCldFdin.LeggiTabellaSemplice(strDittaCorrente, "ANAGRA", dsClienti, False, strCondizione)

            ' A null dsClienti throws here and is caught, so the default is kept.
            If dsClienti.Tables(0).Rows.Count = 1 Then
                ' Only an exact "S" in an_vuoti marks the customer as charged for containers.
                If NTSCStr(dsClienti.Tables(0).Rows(0)("an_vuoti")) = "S" Then
                    TestClienteVuoti = PDB_ADDEBITOVUOTI
                Else
                    TestClienteVuoti = PDB_VUOTIDEPOSITO
                End If
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Function


    '-----------------------------------------------------------------------
    Public Overridable Function PDB_vCampo(ByVal sDitta As String, ByVal sTabella As String, ByVal sCampo As String, ByVal sCondizione As String, ByRef sValore As String) As Boolean
        '-----------------------------------------------------------------------
        ' Lettura campo (stringa) su tabella singola
        '-----------------------------------------------------------------------
        Dim bRitorno As Boolean
        ' Delegates to the Object overload; a False result there leaves sValore unchanged.
        Dim oValore As Object = Nothing
        bRitorno = PDB_vCampo(sDitta, sTabella, sCampo, sCondizione, oValore)
        If bRitorno = True Then
            Try
                ' Values that are null in the database arrive as DBNull rather than Nothing and go
                ' to NTSCStr.
                If oValore Is Nothing Then
                    sValore = ""
                    bRitorno = False
                Else
                    sValore = NTSCStr(oValore)
                    bRitorno = True
                End If
            Catch ex As Exception
                bRitorno = False
                GestErr(ex, Me, "")
            End Try
        End If
        Return bRitorno
    End Function

    '-----------------------------------------------------------------------
    Public Overridable Function PDB_vCampo(ByVal sDitta As String, ByVal sTabella As String, ByVal sCampo As String, ByVal sCondizione As String, ByRef sValore As Decimal) As Boolean
        '-----------------------------------------------------------------------
        ' Lettura campo (decimale) su tabella singola
        '-----------------------------------------------------------------------
        Dim bRitorno As Boolean
        ' Same delegation as the string overload, with 0 as the value when the result is Nothing.
        Dim oValore As Object = Nothing
        bRitorno = PDB_vCampo(sDitta, sTabella, sCampo, sCondizione, oValore)
        If bRitorno = True Then
            Try
                If oValore Is Nothing Then
                    sValore = 0
                    bRitorno = False
                Else
                    ' Non-numeric content gives 0 but still returns True, so callers cannot tell
                    ' it apart from a real zero.
                    If IsNumeric(oValore) Then
                        sValore = NTSCDec(oValore)
                    Else
                        sValore = 0
                    End If
                    bRitorno = True
                End If
            Catch ex As Exception
                bRitorno = False
                GestErr(ex, Me, "")
            End Try
        End If
        Return bRitorno
    End Function

    '-----------------------------------------------------------------------
    Public Overridable Function PDB_vCampo(ByVal sDitta As String, ByVal sTabella As String, ByVal sCampo As String, ByVal sCondizione As String, ByRef oValore As Object) As Boolean
        '-----------------------------------------------------------------------
        ' Lettura campo (tipi variabili) su tabella singola
        '-----------------------------------------------------------------------
        Dim bRitorno As Boolean = False
        ' sCondizione is used as the filter text exactly as given; callers quote literal values
        ' themselves, as with CStrSQL in PDB_LetturaSaldiVuoti.
        Try
            Dim dsTmp As DataSet = Nothing
            oCldFdin.LeggiTabellaSemplice(sDitta, sTabella, dsTmp, False, sCondizione)
            ' Exactly one row is needed. With zero or several rows the result is False and oValore
            ' is left as the caller passed it.
            If dsTmp.Tables(0).Rows.Count = 1 Then
                oValore = dsTmp.Tables(0).Rows(0)(sCampo)
                bRitorno = True
            End If
        Catch ex As Exception
            bRitorno = False
            GestErr(ex, Me, "")
        End Try
        Return bRitorno
    End Function

End Class
