' Extends the order document logic with assigned-quantity bookkeeping for reorders,
' container-based quantity and weight, a bio check on supplier accounts, expansion of package rows
' into VAT rows, and loading of frequent items. Column hooks validate header and body edits. They
' read single table rows through the PDB_vCampo overloads and LeggiTabellaSemplice, and report to
' the interface through ThrowRemoteEvent. For reorder documents, ApriOrdine snapshots each row's
' quantity into Assegnati, SalvaOrdine subtracts that snapshot from the booked totals in TABHHAS
' before the base save and adds the current rows after it, and RipristinaDocumento adds the
' snapshot back. RecordSalva expands a package row into up to three linked VAT rows, and it calls
' itself for each new row, so bTrattaConfezione guards against re-entry. Settings read in
' LeggiRegistroDoc switch most of these features on.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLI
Imports System.Windows.Forms
Imports SytaVan.CLDBENUM
Imports SytaVan.CLELBMENU
Imports SytaVan.CLFC__STD
Imports SytaVan.CLN_BARRE
Imports SytaVan.CLN_CALCOLOB
Imports SytaVan.CLE__BASE
Imports SytaVan.CLDBSOCK
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports SytaVan.CLEVE_STD

Public Class CLFORGSOR
    Inherits SytaVan.CLEORGSOR
    ''' <summary>
    ''' Snapshot of the booked rows taken by ApriOrdine for reorder documents. SalvaOrdine subtracts
    ''' it with CANCELLA and RipristinaDocumento adds it back with RIPRISTINA. It is emptied by
    ''' ApriOrdine, NuovoOrdine, a successful non-delete save and a restore.
    ''' </summary>
    Dim Assegnati As New List(Of Assegnato)

    ''' <summary>
    ''' LeggiRegistroDoc fills the flags and values below from the company settings. When this one
    ''' is set, edits of colli and container recompute ec_quant through PDB_CalcolaQuant.
    ''' </summary>
    Public PDB_AttivaCtrlQta As Boolean
    ''' <summary>
    ''' When set, BeforeColUpdate_CORPO_ec_colli multiplies the typed colli by the article's
    ''' ar_minord before the base check sees them.
    ''' </summary>
    Public PDB_AttivaMinimoOrdinabile As Boolean
    ''' <summary>
    ''' Enables the commission check in TestPreSalvaTestord, which runs only on reorders that have
    ''' discounted-goods rows.
    ''' </summary>
    Public PDB_AttivaCtrlProvv As Boolean
    ''' <summary>
    ''' Enables the bio supplier checks in BeforeColUpdate_TESTA_et_contoSTD.
    ''' </summary>
    Public PDB_ControlloBio As Boolean
    ''' <summary>
    ''' Days and document count passed to the data layer by FrequentiApri. FrequentiApri overwrites
    ''' the document count with 1 when PDB_FrequentiImporta is set.
    ''' </summary>
    Public PDB_GiorniSelezioneFrequenti As Short
    Public PDB_DocumentiSelezioneFrequenti As Short
    ''' <summary>
    ''' Also makes SalvaOrdine drop body rows with zero quantity before saving.
    ''' </summary>
    Public PDB_FrequentiImporta As Boolean
    ''' <summary>
    ''' When set, a SALVA in SalvaAssegnato inserts a new TABHHAS row for the agent if neither an
    ''' account row nor an agent row matches.
    ''' </summary>
    Public PDB_CreaRecordAssegnatoAgente As Boolean
    ''' <summary>
    ''' Family code that marks package articles. RecordSalva compares against it to start an
    ''' expansion, and PDB_ScorreDistintaBaseConfezione compares against it to descend into nested
    ''' packages.
    ''' </summary>
    Public PDB_FamigliaConfezioni As String
    ''' <summary>
    ''' Article codes used for the generated VAT rows. All three must be non-blank for RecordSalva
    ''' to expand a package.
    ''' </summary>
    Public PDB_ArticoloIVA04 As String
    Public PDB_ArticoloIVA10 As String
    Public PDB_ArticoloIVA22 As String
    ''' <summary>
    ''' Re-entry guard. PDB_AggiungeRigaIVA calls RecordSalva for every VAT row it adds, and while
    ''' this flag is set those nested calls skip the package block.
    ''' </summary>
    Public bTrattaConfezione As Boolean = False
    ''' <summary>
    ''' Like pattern with a character class, so a single-letter et_tipork of R, Q or V matches.
    ''' </summary>
    Public PDB_TIPIDOCUMENTOVENDITA As String = "[RQV]"

    'PER FREQUENTI
    Public dsFrequentiShared As DataSet
    Public strFrequentiPrevCelValue As String = ""
    Public bFrequentiHasChanges As Boolean = False

#Region "TESTAORDINI"
    ''' <summary>
    ''' Stores a positive offset agent from the header into lAgControp.
    ''' BeforeColUpdate_TESTA_et_contoSTD writes lAgControp back into et_hhaggcontrop when the
    ''' account changes. A zero or negative value leaves lAgControp unchanged.
    ''' </summary>
    Public Overridable Function AfterColUpdate_TESTA_et_hhaggcontrop(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTA_et_hhaggcontrop = False
        Try
            'Se valorizzato agente contropartita - Propongo quello per tutte le vendite (Eccetto confezioni) e non solo per contabilizzazione da Ldv
            If NTSCInt(e.Row("et_hhaggcontrop")) > 0 Then
                lAgControp = NTSCInt(e.Row("et_hhaggcontrop"))
            End If
            AfterColUpdate_TESTA_et_hhaggcontrop = True
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Function

    ''' <summary>
    ''' Runs the base account check first and acts only if it passed. It copies lAgControp and the
    ''' account's an_hhtipoconstass onto the header, then, with PDB_ControlloBio, checks the
    ''' supplier's extension data. Only the yes/no question can turn the result to False; the other
    ''' findings only warn.
    ''' </summary>
    Public Overrides Function BeforeColUpdate_TESTA_et_contoSTD(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        BeforeColUpdate_TESTA_et_contoSTD = MyBase.BeforeColUpdate_TESTA_et_contoSTD(sender, e)

        Dim strAnaext_check_1 As String = "N"
        Dim dtAnaext_data_1 As Date = Today()
        Dim dtAnaext_data_2 As Date = Today()
        Dim strAnagr_tipo As String = "F"

        Dim bAnaext_check As Boolean = False
        Dim strAnaext_Check(10) As String
        Dim strAnaext_combo3 As String = ""

        Dim strValore As String
        Dim n As Integer

        Try
            'Salvo agente e capoconto da anagrafica su testa.
            If BeforeColUpdate_TESTA_et_contoSTD Then
                e.Row("et_hhaggcontrop") = lAgControp  'AgControp

                strValore = ""
                ' A lookup that finds no row, several rows, or an empty value ends as a single
                ' space, so et_hhtipoconstass is not left empty. TestPreSalvaTestord treats that
                ' space as unset through IsNullOrWhiteSpace.
                If Not PDB_vCampo(strDittaCorrente, "ANAGRA", "an_hhtipoconstass", "an_conto=" & NTSCInt(e.ProposedValue), strValore) Then
                    strValore = " "
                End If
                If strValore = "" Then strValore = " "
                e.Row("et_hhtipoconstass") = strValore
            End If
            ' The bio checks apply only to accounts whose an_tipo is F, and each ANAEXT column is
            ' read with its own query.
            If BeforeColUpdate_TESTA_et_contoSTD And PDB_ControlloBio Then
                ' Ten slots are preset to N, but only slots 0 to 8 are filled from ax_check2 to
                ' ax_check10, so slot 9 always stays N.
                For n = 0 To 9 : strAnaext_Check(n) = "N" : Next
                strAnagr_tipo = NTSCStr(CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "ANAGRA", "an_tipo", "an_conto=" & NTSCInt(e.ProposedValue)))
                If strAnagr_tipo = "F" Then
                    strAnaext_check_1 = NTSCStr(CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "ANAEXT", "ax_check1", "ax_conto=" & NTSCInt(e.ProposedValue)))
                    ' When ax_check1 is N, the account change stands only if the user answers YES.
                    ' A value other than N or S skips both the question and the checks below.
                    If strAnaext_check_1 = "N" Then
                        Dim evntBio As New NTSEventArgs("MSG_YESNO", oApp.Tr(Me, 127794731647831475, "Fornitore non inserito in Elenco Fornitori Bio, compilare estensioni anagrafiche. Proderere comunque?"))
                        ThrowRemoteEvent(evntBio)
                        BeforeColUpdate_TESTA_et_contoSTD = (evntBio.RetValue = "YES")
                    End If
                    'ANAEXT
                    If strAnaext_check_1 = "S" Then
                        ' Each check below raises a message without changing the return value, so
                        ' a supplier with expired dates or a missing category can still be set.
                        dtAnaext_data_1 = NTSCDate(CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "ANAEXT", "ax_data1", "ax_conto=" & NTSCInt(e.ProposedValue)))
                        dtAnaext_data_2 = NTSCDate(CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "ANAEXT", "ax_data2", "ax_conto=" & NTSCInt(e.ProposedValue)))
                        strAnaext_Check(0) = NTSCStr(CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "ANAEXT", "ax_check2", "ax_conto=" & NTSCInt(e.ProposedValue)))
                        strAnaext_Check(1) = NTSCStr(CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "ANAEXT", "ax_check3", "ax_conto=" & NTSCInt(e.ProposedValue)))
                        strAnaext_Check(2) = NTSCStr(CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "ANAEXT", "ax_check4", "ax_conto=" & NTSCInt(e.ProposedValue)))
                        strAnaext_Check(3) = NTSCStr(CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "ANAEXT", "ax_check5", "ax_conto=" & NTSCInt(e.ProposedValue)))
                        strAnaext_Check(4) = NTSCStr(CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "ANAEXT", "ax_check6", "ax_conto=" & NTSCInt(e.ProposedValue)))
                        strAnaext_Check(5) = NTSCStr(CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "ANAEXT", "ax_check7", "ax_conto=" & NTSCInt(e.ProposedValue)))
                        strAnaext_Check(6) = NTSCStr(CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "ANAEXT", "ax_check8", "ax_conto=" & NTSCInt(e.ProposedValue)))
                        strAnaext_Check(7) = NTSCStr(CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "ANAEXT", "ax_check9", "ax_conto=" & NTSCInt(e.ProposedValue)))
                        strAnaext_Check(8) = NTSCStr(CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "ANAEXT", "ax_check10", "ax_conto=" & NTSCInt(e.ProposedValue)))
                        ' Any of ax_check2 to ax_check10 with a value other than N counts as a
                        ' category being set. For example, if only ax_check5 is S, bAnaext_check
                        ' becomes True and the category warning is not raised.
                        For n = 0 To 9
                            If strAnaext_Check(n) <> "N" Then
                                bAnaext_check = True
                            End If
                        Next
                        strAnaext_combo3 = NTSCStr(CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "ANAEXT", "ax_combo3", "ax_conto=" & NTSCInt(e.ProposedValue)))

                        ' A date earlier than today raises the warning. A date equal to today
                        ' passes.
                        If dtAnaext_data_1.Date < Today() Then
                            ThrowRemoteEvent(New NTSEventArgs("", "Fornitore Bio con data validità conformità scaduta o non impostata"))
                        End If

                        If dtAnaext_data_2.Date < Today() Then
                            ThrowRemoteEvent(New NTSEventArgs("", "Fornitore Bio con data documento giustificativo scaduta o non impostata"))
                        End If

                        If bAnaext_check = False Then
                            ThrowRemoteEvent(New NTSEventArgs("", "Fornitore Bio con categoria prodotti forniti non impostata"))
                        End If

                        ' A blank organism code or the code A both count as not set.
                        If strAnaext_combo3.Trim = "" Or strAnaext_combo3.Trim = "A" Then
                            ThrowRemoteEvent(New NTSEventArgs("", "Fornitore Bio con organismo di controllo non impostato"))
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Function

    ''' <summary>
    ''' After the base check, refreshes et_hhtipoconstass. A positive destination reads
    ''' dd_hhtipoconstass of that destination for the header account. Zero or a negative value falls
    ''' back to the account's own an_hhtipoconstass. As in the account hook, a missing or empty
    ''' value becomes a single space.
    ''' </summary>
    Public Overrides Function BeforeColUpdate_TESTA_et_coddest(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        Dim strValore As String

        BeforeColUpdate_TESTA_et_coddest = MyBase.BeforeColUpdate_TESTA_et_coddest(sender, e)

        Try
            If BeforeColUpdate_TESTA_et_coddest Then
                If NTSCInt(e.ProposedValue) > 0 Then
                    strValore = ""
                    If Not PDB_vCampo(strDittaCorrente, "DESTDIV", "dd_hhtipoconstass", String.Format("dd_conto={0} AND dd_coddest ={1}", NTSCInt(e.Row("et_conto")), NTSCInt(e.ProposedValue)), strValore) Then
                        strValore = " "
                    End If

                    If strValore = "" Then strValore = " "
                    e.Row("et_hhtipoconstass") = strValore
                Else
                    strValore = ""
                    If Not PDB_vCampo(strDittaCorrente, "ANAGRA", "an_hhtipoconstass", String.Format("an_conto={0}", NTSCInt(e.Row("et_conto"))), strValore) Then
                        strValore = " "
                    End If

                    If strValore = "" Then strValore = " "
                    e.Row("et_hhtipoconstass") = strValore
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Function

    ''' <summary>
    ''' Validates the document type code against TABHHTD and mirrors its description into
    ''' xx_codhhtd. Zero clears the description. An unknown code puts the row's current value back
    ''' into the proposed value and shows a message, leaving the description as it was.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_TESTA_et_codhhtd(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim sDescrizione As String = ""

        Try
            If NTSCInt(e.ProposedValue) = 0 Then
                e.ProposedValue = 0
                e.Row("xx_codhhtd") = ""
                Exit Sub
            Else

                'Valuto se ho digitato un documento 15Gradi valido ed esistente
                If Not oCldGsor.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", sDescrizione) Then
                    'restore documento
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", "Codice documento 15Gradi inesistente"))
                    Exit Sub
                End If
            End If

            'Popolo la descrizione sulla testata dell'ordine per visualizzarla in tabella
            e.Row("xx_codhhtd") = sDescrizione
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

#End Region

#Region "CORPOORDINI"
    ''' <summary>
    ''' After the base check, tests the proposed quantity against the assigned totals for the
    ''' delivery year, using the header agent and account. On refusal, both the quantity and
    ''' ec_colli are set to zero rather than restored, and False is returned.
    ''' </summary>
    Public Overrides Function BeforeColUpdate_CORPO_ec_quant(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        BeforeColUpdate_CORPO_ec_quant = MyBase.BeforeColUpdate_CORPO_ec_quant(sender, e)
        If BeforeColUpdate_CORPO_ec_quant Then
            Try
                BeforeColUpdate_CORPO_ec_quant = TestAssegnato(NTSCDate(e.Row("ec_datcons")).Year,
                                                               NTSCStr(e.Row("ec_codart")),
                                                               NTSCShort(dttET.Rows(0)("et_codagen")),
                                                               NTSCDec(e.ProposedValue),
                                                               NTSCInt(dttET.Rows(0)("et_conto")))
                If Not BeforeColUpdate_CORPO_ec_quant Then
                    ' Zeroing ec_colli together with the quantity keeps the two consistent after a
                    ' refused entry.
                    e.ProposedValue = 0
                    e.Row("ec_colli") = 0
                End If
            Catch ex As Exception
                GestErr(ex, Me, "")
                BeforeColUpdate_CORPO_ec_quant = False
            End Try
        End If
    End Function

    ''' <summary>
    ''' With PDB_AttivaCtrlQta, sets ec_quant to the container's pieces times the new colli. For
    ''' example, a container with tb_pezzi 12 and 5 colli gives 60. A row without a container gets
    ''' quantity 0.
    ''' </summary>
    Public Overrides Function AfterColUpdate_CORPO_ec_colli(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_CORPO_ec_colli = MyBase.AfterColUpdate_CORPO_ec_colli(sender, e)
        If AfterColUpdate_CORPO_ec_colli Then
            Try
                ' Se il controllo sulle quantità è attivo assegno in automatico la quantità in base al peso del contenitore selezionato
                If PDB_AttivaCtrlQta Then
                    If NTSCShort(e.Row("ec_codhhcn")) > 0 Then
                        e.Row("ec_quant") = PDB_CalcolaQuant(NTSCShort(e.Row("ec_codhhcn")), NTSCDec(e.ProposedValue))
                    Else
                        e.Row("ec_quant") = 0
                    End If
                End If
            Catch ex As Exception
                GestErr(ex, Me, "")
                AfterColUpdate_CORPO_ec_colli = False
            End Try
        End If
    End Function

    ''' <summary>
    ''' Shows the assigned figures for the new date, then re-tests the row's current quantity
    ''' against the new delivery year, because assignments can be kept per year. A refusal puts the
    ''' row's current date back into the proposed value.
    ''' </summary>
    Public Overrides Function BeforeColUpdate_CORPO_ec_datcons(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        BeforeColUpdate_CORPO_ec_datcons = MyBase.BeforeColUpdate_CORPO_ec_datcons(sender, e)
        If BeforeColUpdate_CORPO_ec_datcons Then
            Try
                ' The assigned figures are shown again for the new delivery date.
                VisuaAssegnato(NTSCStr(e.Row("ec_codart")),
                               NTSCShort(dttET.Rows(0)("et_codagen")),
                               NTSCDate(e.ProposedValue),
                               NTSCInt(dttET.Rows(0)("et_conto")))

                BeforeColUpdate_CORPO_ec_datcons = TestAssegnato(NTSCDate(e.ProposedValue).Year,
                                                               NTSCStr(e.Row("ec_codart")),
                                                               NTSCShort(dttET.Rows(0)("et_codagen")),
                                                               NTSCDec(e.Row("ec_quant")),
                                                               NTSCInt(dttET.Rows(0)("et_conto")))
                If Not BeforeColUpdate_CORPO_ec_datcons Then
                    e.ProposedValue = e.Row("ec_datcons")
                End If
            Catch ex As Exception
                GestErr(ex, Me, "")
                BeforeColUpdate_CORPO_ec_datcons = False
            End Try
        End If
    End Function

    ''' <summary>
    ''' Scales the entry before the base check, so the base sees the scaled value. With
    ''' PDB_AttivaMinimoOrdinabile and a positive ar_minord, 3 typed with ar_minord 10 becomes 30. A
    ''' missing article or an ar_minord of 0 leaves the entry unchanged.
    ''' </summary>
    Public Overrides Function BeforeColUpdate_CORPO_ec_colli(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        Dim nMinOrd As Decimal = 0

        If PDB_AttivaMinimoOrdinabile Then
            If PDB_vCampo(strDittaCorrente, "artico", "ar_minord", "ar_codart = " & CStrSQL(NTSCStr(e.Row("ec_codart"))), nMinOrd) Then
                If nMinOrd > 0 Then
                    e.ProposedValue = NTSCDec(e.ProposedValue) * nMinOrd
                End If
            End If
        End If
        Return MyBase.BeforeColUpdate_CORPO_ec_colli(sender, e)
    End Function

    ''' <summary>
    ''' Only displays the assigned figures for the new article at the row's delivery date. It does
    ''' not refuse the change.
    ''' </summary>
    Public Overrides Function BeforeColUpdate_CORPO_ec_codart(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        BeforeColUpdate_CORPO_ec_codart = MyBase.BeforeColUpdate_CORPO_ec_codart(sender, e)
        If BeforeColUpdate_CORPO_ec_codart Then
            Try
                'VISUALIZZA INFO ASSEGNAZIONE - Pezzo giacenti - ordere presentate e altri riferimenti
                VisuaAssegnato(NTSCStr(e.ProposedValue),
                               NTSCShort(dttET.Rows(0)("et_codagen")),
                               NTSCDate(e.Row("ec_datcons")),
                               NTSCInt(dttET.Rows(0)("et_conto")))
            Catch ex As Exception
                GestErr(ex, Me, "")
            End Try
        End If
    End Function

    ''' <summary>
    ''' Returns True even when the code is unknown; in that case the previous value is put back and
    ''' a message is shown. Code "0" skips validation. strDescrizione starts from the current
    ''' description and is written back after validation, so a rejected code keeps the old
    ''' description and a valid one takes the description from ValCodiceDb.
    ''' </summary>
    Public Overridable Function BeforeColUpdate_CORPO_ec_codhhcn(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        Dim strDescrizione As String

        BeforeColUpdate_CORPO_ec_codhhcn = True
        strDescrizione = NTSCStr(e.Row("ec_deshhcn"))
        Try
            If e.ProposedValue.ToString <> "0" Then
                'Valuto se ho digitato un codice contenitore valido ed esistente
                If Not oCldGsor.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHCN", "N", strDescrizione) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 12498118274568814, "Codice contenitore inesistente.")))
                Else
                    'aggiorno quantita......
                    If PDB_AttivaCtrlQta Then
                        ' Uses the proposed container with the row's current colli, because the
                        ' row still holds the old container at this point.
                        e.Row("ec_quant") = PDB_CalcolaQuant(NTSCShort(e.ProposedValue), NTSCDec(e.Row("ec_colli")))
                    End If
                End If
            End If
            e.Row("ec_deshhcn") = strDescrizione
            BeforeColUpdate_CORPO_ec_codhhcn = True
        Catch ex As Exception
            GestErr(ex, Me, "")
            BeforeColUpdate_CORPO_ec_codhhcn = False
        End Try
    End Function
#End Region

#Region "ASSEGNATI"
    ''' <summary>
    ''' Reads the assigned, booked and available quantities for one article and sends them in a
    ''' VisAssegna event as assegnato|prenotato|disponibile|tipo|test, for example 100|80|20|C|B.
    ''' Non-reorder documents and articles D or M send 0|0|0|N|N. When strProgChiamante contains
    ''' ECIMPO, the event is built but not raised.
    ''' </summary>
    Public Overridable Sub VisuaAssegnato(ByVal strCodart As String, ByVal nAgente As Short, ByVal DataConsegna As Date, ByVal nCliente As Integer)
        Dim nAssegnato As Integer = 0
        Dim nPrenotato As Integer = 0
        Dim nDisponibile As Integer = 0
        Dim strTest As String = "N"
        Dim TipoAssegnato As String = "N"
        Try
            ' Only a reorder reads the assigned figures, for articles other than "D" and "M".
            If dttET.Rows(0)("et_tipork").ToString = "R" AndAlso strCodart <> "D" AndAlso strCodart <> "M" Then
                LeggiAssegnato(strCodart, nAgente, DataConsegna.Year, nAssegnato, nPrenotato, strTest, nCliente, TipoAssegnato)
                ' Here "available" does not deduct the quantity being typed; TestAssegnato
                ' subtracts that quantity separately.
                nDisponibile = nAssegnato - nPrenotato
            End If
            Dim FastEvent As New NTSEventArgs("VisAssegna", $"{nAssegnato}|{nPrenotato}|{nDisponibile}|{TipoAssegnato}|{strTest}")
            If Not NTSCStr(strProgChiamante).ToUpper.Contains("ECIMPO") Then
                'Visualizzo info solo se non provengo da import
                ThrowRemoteEvent(FastEvent)
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    ''' <summary>
    ''' Looks up one TABHHAS row in up to three queries and stops at the first query that returns
    ''' exactly one row. Zero or several rows fall through to the next query. If all three fail, the
    ''' outputs stay 0, 0, N and N. Query one takes year-0 rows for the article; query two takes the
    ''' delivery-year row for the account; query three, only when there is an agent, takes the
    ''' delivery-year row for the agent.
    ''' </summary>
    Public Overridable Sub LeggiAssegnato(ByVal strCodart As String, ByVal nAgente As Short, ByVal AnnoConsegna As Integer, ByRef nAssegnato As Integer, ByRef nPrenotato As Integer, ByRef strTest As String, ByVal nCliente As Integer, ByRef TipoAssegnato As String)
        ' Se non trovo assegnato per agente controllo per cliente
        Try
            nAssegnato = 0
            nPrenotato = 0
            strTest = "N"
            TipoAssegnato = "N"
            ' Articles "D" and "M" read no assigned figures.
            If dttET.Rows(0)("et_tipork").ToString = "R" AndAlso strCodart <> "D" AndAlso strCodart <> "M" Then
                Dim dsRis As DataSet = Nothing
                ' With both an agent and an account, a year-0 agent row plus a year-0 account row
                ' returns two rows, so the lookup moves on to the year-specific queries. With
                ' agent 0, only the account is matched.
                Dim strWhere As String = $"tb_anno = 0 AND tb_codhhar = {CStrSQL(strCodart)} AND (tb_codhhcage = {nAgente} OR tb_codconto = {nCliente})"
                If nAgente = 0 Then strWhere = $"tb_anno = 0 AND tb_codhhar = {CStrSQL(strCodart)} AND tb_codconto = {nCliente}"
                oCldGsor.LeggiTabellaSemplice(strDittaCorrente, "TABHHAS", dsRis, False, strWhere)
                If dsRis.Tables(0).Rows.Count = 1 Then
                    'Assegnato a cliente
                    nAssegnato = NTSCInt(dsRis.Tables(0).Rows(0)("tb_qtaasse"))
                    nPrenotato = NTSCInt(dsRis.Tables(0).Rows(0)("tb_qtaord"))
                    ' tb_controllo is upper-cased, so TestAssegnato can compare it against B and S
                    ' regardless of case.
                    strTest = NTSCStr(dsRis.Tables(0).Rows(0)("tb_controllo")).ToUpper
                    ' A year-0 row counts as an account assignment (C) when it carries an account,
                    ' and as an agent assignment (A) otherwise.
                    If NTSCInt(dsRis.Tables(0).Rows(0)("tb_codconto")) > 0 Then
                        TipoAssegnato = "C"
                    Else
                        TipoAssegnato = "A"
                    End If
                Else
                    strWhere = $"tb_anno = {AnnoConsegna} AND tb_codhhar = {CStrSQL(strCodart)} AND tb_codconto = {nCliente}"
                    oCldGsor.LeggiTabellaSemplice(strDittaCorrente, "TABHHAS", dsRis, False, strWhere)
                    If dsRis.Tables(0).Rows.Count = 1 Then
                        'Credo che questo non possa mai succedere... ignoro l'anno?
                        nAssegnato = NTSCInt(dsRis.Tables(0).Rows(0)("tb_qtaasse"))
                        nPrenotato = NTSCInt(dsRis.Tables(0).Rows(0)("tb_qtaord"))
                        strTest = NTSCStr(dsRis.Tables(0).Rows(0)("tb_controllo")).ToUpper
                        TipoAssegnato = "C"
                    ElseIf nAgente > 0 Then
                        'Assegnamento senza cliente, tipico degli agenti?
                        strWhere = $"tb_anno = {AnnoConsegna} AND tb_codhhar = {CStrSQL(strCodart)} AND tb_codhhcage = {nAgente}"
                        oCldGsor.LeggiTabellaSemplice(strDittaCorrente, "TABHHAS", dsRis, False, strWhere)
                        If dsRis.Tables(0).Rows.Count = 1 Then
                            'Credo che questo non possa mai succedere? assegnato a agente con cliente specificato?
                            nAssegnato = NTSCInt(dsRis.Tables(0).Rows(0)("tb_qtaasse"))
                            nPrenotato = NTSCInt(dsRis.Tables(0).Rows(0)("tb_qtaord"))
                            strTest = NTSCStr(dsRis.Tables(0).Rows(0)("tb_controllo")).ToUpper
                            TipoAssegnato = "A"
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when the booking would exceed the assignment and tb_controllo is B, or
    ''' when it is S and the user declines. Available is assigned minus booked minus quantity. With
    ''' 100 assigned and 80 booked, a quantity of 30 gives -10 and fails, while 20 gives 0 and
    ''' passes. Articles D or M, a zero quantity, and any code other than B or S all pass. An
    ''' exception also returns True.
    ''' </summary>
    Public Overridable Function TestAssegnato(ByVal AnnoConsegna As Integer,
                                              ByVal strCodart As String,
                                              ByVal lCodcage As Short,
                                              ByVal dQuant As Decimal,
                                              ByVal lConto As Integer) As Boolean
        Dim nAssegnato As Integer = 0
        Dim nPrenotato As Integer = 0
        Dim nDisponibile As Integer = 0
        Dim strTest As String = "N"
        Dim TipoAssegnato As String = "N"
        TestAssegnato = True
        Try
            If strCodart <> "D" And strCodart <> "M" And dQuant <> 0 Then
                LeggiAssegnato(strCodart, lCodcage, AnnoConsegna, nAssegnato, nPrenotato, strTest, lConto, TipoAssegnato)

                ' The quantity goes through NTSCInt before the subtraction, matching the integer
                ' assigned and booked figures.
                nDisponibile = nAssegnato - nPrenotato - NTSCInt(dQuant)

                If strTest <> "N" Then
                    Select Case strTest
                        Case "B"
                            'Blocco il salvataggio
                            If nDisponibile < 0 Then
                                ' The agent and account messages differ only in wording, chosen by
                                ' the TipoAssegnato that LeggiAssegnato returned.
                                If TipoAssegnato = "A" Then
                                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 127791222647831250, "Attenzione: superato l'assegnato per l'agente articolo |" & strCodart & "|. Impossibile continuare")))
                                Else
                                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 127791222647831250, "Attenzione: superato l'assegnato per il cliente articolo |" & strCodart & "|. Impossibile continuare")))
                                End If
                                TestAssegnato = False
                            End If
                        Case "S"
                            'Chiedo sosituzione
                            If nDisponibile < 0 Then
                                If TipoAssegnato = "A" Then
                                    Dim evntAgente As New NTSEventArgs("MSG_YESNO", oApp.Tr(Me, 127794731647831250, "Attenzione: superato l'assegnato per l'agente articolo |" & strCodart & "|: Confermare ugualmente?"))
                                    ThrowRemoteEvent(evntAgente)
                                    TestAssegnato = (evntAgente.RetValue = "YES")
                                Else
                                    Dim evntCliente As New NTSEventArgs("MSG_YESNO", oApp.Tr(Me, 127794731647831250, "Attenzione: superato l'assegnato per il cliente articolo |" & strCodart & "|: Confermare ugualmente?"))
                                    ThrowRemoteEvent(evntCliente)
                                    TestAssegnato = (evntCliente.RetValue = "YES")
                                End If
                            End If
                    End Select
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
            TestAssegnato = True
        End Try
    End Function

#End Region

#Region "SALVATAGGIO"
    ''' <summary>
    ''' After the base open, rebuilds Assegnati from every body row of a reorder document. The year
    ''' comes from ec_datcons, and the agent and account come from the header. SalvaAssegnato keeps
    ''' only the rows that pass its filters. An error in this step is reported, but the open still
    ''' returns True.
    ''' </summary>
    Public Overrides Function ApriOrdine(strDitta As String, bNew As Boolean, strTipoDoc As String, nAnno As Integer, strSerie As String, lNumdoc As Integer, ByRef ds As DataSet) As Boolean
        ApriOrdine = MyBase.ApriOrdine(strDitta, bNew, strTipoDoc, nAnno, strSerie, lNumdoc, ds)
        If ApriOrdine Then
            Try
                Assegnati.Clear()
                'Se ordine di riordino creo array con assegnato per poter svincolare quantità
                If strTipoDoc = "R" AndAlso ds.Tables("CORPO").Rows.Count > 0 Then
                    For Each dtrow As DataRow In ds.Tables("CORPO").Rows
                        SalvaAssegnato("APRI", NTSCDate(dtrow("ec_datcons")).Year, NTSCStr(dtrow("ec_codart")), NTSCShort(ds.Tables("TESTA").Rows(0)("et_codagen")), NTSCDec(dtrow("ec_quant")), strDitta, NTSCInt(ds.Tables("TESTA").Rows(0)("et_conto")))
                    Next
                End If
            Catch ex As Exception
                GestErr(ex, Me, "")
                ApriOrdine = True
            End Try
        End If
    End Function

    ''' <summary>
    ''' Applies one operation to the booked quantity tb_qtaord in TABHHAS. Articles M or D, a zero
    ''' quantity, or a row with neither agent nor account are ignored. APRI only adds the row to
    ''' Assegnati. CANCELLA subtracts the quantity, while RIPRISTINA and SALVA add it. Each
    ''' statement matches tb_anno 0 or nAnno, so a year-0 row and a year row for the same key are
    ''' both updated.
    ''' </summary>
    Public Overridable Sub SalvaAssegnato(ByVal strOperazione As String, ByVal nAnno As Integer, ByVal strCodart As String, lCodcage As Short, ByVal dQuant As Decimal, ByVal strDitta As String, lConto As Integer)
        Dim strSQL As String = ""
        Try
            'Not progg 2 cod domanda
            If strCodart <> "M" And strCodart <> "D" And dQuant <> 0 And (lCodcage <> 0 Or lConto <> 0) Then
                If strOperazione = "APRI" Then
                    Dim myassegnato As New Assegnato
                    myassegnato.strcodhhar = strCodart
                    myassegnato.lcodhhca = lCodcage
                    myassegnato.nAnno = nAnno
                    myassegnato.dQuant = dQuant
                    myassegnato.lConto = lConto
                    Assegnati.Add(myassegnato)
                End If

                If strOperazione = "CANCELLA" Then
                    'Sottraggo
                    strSQL = String.Format("IF EXISTS (SELECT tb_qtaasse FROM TABHHAS WHERE codditt = {0} AND (tb_anno = 0 OR tb_anno = {1}) AND tb_codhhar={2} AND tb_codconto={3}) ", CStrSQL(strDitta), nAnno, CStrSQL(strCodart), lConto)
                    strSQL = strSQL & String.Format("UPDATE TABHHAS SET tb_qtaord = (tb_qtaord - {0}) WHERE codditt = {1} AND (tb_anno = 0 OR tb_anno = {2}) AND tb_codhhar={3} AND tb_codconto={4} ", CDblSQL(dQuant), CStrSQL(strDitta), nAnno, CStrSQL(strCodart), lConto)
                    strSQL = strSQL & "ELSE "
                    strSQL = strSQL & String.Format("UPDATE TABHHAS SET tb_qtaord = (tb_qtaord - {0}) WHERE codditt = {1} AND (tb_anno = 0 OR tb_anno = {2}) AND tb_codhhar={3} AND tb_codhhcage={4}", CDblSQL(dQuant), CStrSQL(strDitta), nAnno, CStrSQL(strCodart), lCodcage)
                    oCldGsor.Execute(strSQL)
                End If

                If strOperazione = "RIPRISTINA" Then
                    'Riaggiungo
                    strSQL = String.Format("IF EXISTS (SELECT tb_qtaasse FROM TABHHAS WHERE codditt = {0} AND (tb_anno = 0 OR tb_anno = {1}) AND tb_codhhar={2} AND tb_codconto={3}) ", CStrSQL(strDitta), nAnno, CStrSQL(strCodart), lConto)
                    strSQL = strSQL & String.Format("UPDATE TABHHAS SET tb_qtaord = (tb_qtaord + {0}) WHERE codditt = {1} AND (tb_anno = 0 OR tb_anno = {2}) AND tb_codhhar={3} AND tb_codconto={4} ", CDblSQL(dQuant), CStrSQL(strDitta), nAnno, CStrSQL(strCodart), lConto)
                    strSQL = strSQL & "ELSE "
                    strSQL = strSQL & String.Format("UPDATE TABHHAS SET tb_qtaord = (tb_qtaord + {0}) WHERE codditt = {1} AND (tb_anno = 0 OR tb_anno = {2}) AND tb_codhhar={3} AND tb_codhhcage={4}", CDblSQL(dQuant), CStrSQL(strDitta), nAnno, CStrSQL(strCodart), lCodcage)
                    oCldGsor.Execute(strSQL)
                End If

                If strOperazione = "SALVA" Then
                    ' With PDB_CreaRecordAssegnatoAgente, a third branch inserts an agent row for
                    ' the year with nothing assigned, the quantity as booked, and control N, so
                    ' TestAssegnato lets later bookings on it through. The account column is not
                    ' in the insert list.
                    If PDB_CreaRecordAssegnatoAgente Then
                        ' Both descriptions are read before the statement is built, even when the
                        ' server does not take the insert branch.
                        Dim strDescrart As String = CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "ARTICO", "ar_descr", $"ar_codart={CStrSQL(strCodart)}")
                        Dim strDescag As String = CType(oCldGsor, CLHORGSOR).GetCampoTabella(strDittaCorrente, "TABCAGE", "tb_descage", $"tb_codcage={lCodcage}")
                        'Aggiungo
                        strSQL = String.Format("IF EXISTS (SELECT tb_qtaasse FROM TABHHAS WHERE codditt = {0} AND (tb_anno = 0 OR tb_anno = {1}) AND tb_codhhar={2} AND tb_codconto={3}){4}", CStrSQL(strDitta), nAnno, CStrSQL(strCodart), lConto, vbNewLine)
                        strSQL = strSQL & String.Format("UPDATE TABHHAS SET tb_qtaord = (tb_qtaord + {0}) WHERE codditt = {1} AND (tb_anno = 0 OR tb_anno = {2}) AND tb_codhhar={3} AND tb_codconto={4}{5}", CDblSQL(dQuant), CStrSQL(strDitta), nAnno, CStrSQL(strCodart), lConto, vbNewLine)
                        strSQL = strSQL & String.Format("ELSE{0}", vbNewLine)
                        strSQL = strSQL & String.Format("BEGIN{0}", vbNewLine)
                        strSQL = strSQL & String.Format("IF EXISTS (SELECT tb_qtaasse FROM TABHHAS WHERE codditt = {0} AND (tb_anno = 0 OR tb_anno = {1}) AND tb_codhhar={2} AND tb_codhhcage={3}){4}", CStrSQL(strDitta), nAnno, CStrSQL(strCodart), lCodcage, vbNewLine)
                        strSQL = strSQL & String.Format("UPDATE TABHHAS SET tb_qtaord = (tb_qtaord + {0}) WHERE codditt = {1} AND (tb_anno = 0 OR tb_anno = {2}) AND tb_codhhar={3} AND tb_codhhcage={4}{5}", CDblSQL(dQuant), CStrSQL(strDitta), nAnno, CStrSQL(strCodart), lCodcage, vbNewLine)
                        strSQL = strSQL & String.Format("ELSE{0}", vbNewLine)
                        strSQL = strSQL & String.Format("INSERT INTO TABHHAS (codditt, tb_anno, tb_codhhar, tb_deshhar, tb_codhhcage, tb_deshhcage, tb_qtaasse, tb_qtaord, tb_controllo){0}", vbNewLine)
                        strSQL = strSQL & String.Format("VALUES ({0}, {1}, {2}, {3}, {4}, {5}, 0, {6}, 'N'){7}", CStrSQL(strDitta), nAnno, CStrSQL(strCodart), CStrSQL(strDescrart), lCodcage, CStrSQL(strDescag), CDblSQL(dQuant), vbNewLine)
                        strSQL = strSQL & "END "
                    Else
                        strSQL = String.Format("IF EXISTS (SELECT tb_qtaasse FROM TABHHAS WHERE codditt = {0} AND (tb_anno = 0 OR tb_anno = {1}) AND tb_codhhar={2} AND tb_codconto={3}) ", CStrSQL(strDitta), nAnno, CStrSQL(strCodart), lConto)
                        strSQL = strSQL & String.Format("UPDATE TABHHAS SET tb_qtaord = (tb_qtaord + {0}) WHERE codditt = {1} AND (tb_anno = 0 OR tb_anno = {2}) AND tb_codhhar={3} AND tb_codconto={4} ", CDblSQL(dQuant), CStrSQL(strDitta), nAnno, CStrSQL(strCodart), lConto)
                        strSQL = strSQL & "ELSE "
                        strSQL = strSQL & String.Format("UPDATE TABHHAS SET tb_qtaord = (tb_qtaord + {0}) WHERE codditt = {1} AND (tb_anno = 0 OR tb_anno = {2}) AND tb_codhhar={3} AND tb_codhhcage={4}", CDblSQL(dQuant), CStrSQL(strDitta), nAnno, CStrSQL(strCodart), lCodcage)
                    End If
                    oCldGsor.Execute(strSQL)
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' The order of steps matters. For delete and update, quantities from the snapshot are released
    ''' before the base save, and after a successful non-delete save the current rows are booked
    ''' again. For example, a row opened with 10 and changed to 15 gives CANCELLA -10 then SALVA
    ''' +15, a net of +5.
    ''' </summary>
    Public Overrides Function SalvaOrdine(ByVal strState As String) As Boolean
        Try
            ' After each removal the scan restarts from the first row, because Delete followed by
            ' AcceptChanges takes the row out of the collection and shifts the indexes.
            If PDB_FrequentiImporta Then
                Dim bDoCheck As Boolean
                bDoCheck = False
                Do
                    bDoCheck = False
                    For i As Integer = 0 To dttEC.Rows.Count - 1
                        Dim objrow As DataRow = dttEC.Rows(i)
                        ' Rows for article D are kept even when their quantity is zero.
                        If NTSCDec(objrow("ec_quant")) = 0 AndAlso NTSCStr(objrow("ec_codart")) <> "D" Then
                            dttEC.Rows(i).Delete()
                            dttEC.AcceptChanges()
                            bDoCheck = True
                            Exit For
                        End If
                    Next
                Loop While bDoCheck

            End If
        Catch
        End Try


        ' After NuovoOrdine, Assegnati is empty, so nothing is released here for a new document.
        If strState = "D" OrElse strState = "U" Then
            Dim CancAssegnato As Assegnato
            For Each CancAssegnato In Assegnati
                SalvaAssegnato("CANCELLA", CancAssegnato.nAnno, CancAssegnato.strcodhhar, CancAssegnato.lcodhhca, CancAssegnato.dQuant, strDittaCorrente, CancAssegnato.lConto)
            Next
        End If

        SalvaOrdine = MyBase.SalvaOrdine(strState)
        ' When the base save fails, Assegnati is left as it was, so RipristinaDocumento can add
        ' back the quantities that CANCELLA released.
        If SalvaOrdine AndAlso strState <> "D" Then
            Try
                'Se ordine di riordino creo array con assegnato per poter svincolare quantità e lo aumento in scrittura
                If NTSCStr(dsShared.Tables("TESTA").Rows(0)("et_tipork")) = "R" AndAlso dsShared.Tables("CORPO").Rows.Count > 0 Then
                    For Each dtrow As DataRow In dsShared.Tables("CORPO").Rows
                        SalvaAssegnato("SALVA", NTSCDate(dtrow("ec_datcons")).Year, NTSCStr(dtrow("ec_codart")), NTSCShort(dsShared.Tables("TESTA").Rows(0)("et_codagen")), NTSCDec(dtrow("ec_quant")), strDittaCorrente, NTSCInt(dsShared.Tables("TESTA").Rows(0)("et_conto")))
                    Next
                End If
                Assegnati.Clear()
                SalvaOrdine = True
            Catch ex As Exception
                GestErr(ex, Me, "")
                SalvaOrdine = False
            End Try
        End If
    End Function

    ''' <summary>
    ''' Adds back every quantity still held in Assegnati, empties the list, and only then runs the
    ''' base restore. An exception in this step returns False without running the base restore.
    ''' </summary>
    Public Overrides Function RipristinaDocumento() As Boolean
        Dim AggAssegnato As Assegnato

        Try
            For Each AggAssegnato In Assegnati
                SalvaAssegnato("RIPRISTINA", AggAssegnato.nAnno, AggAssegnato.strcodhhar, AggAssegnato.lcodhhca, AggAssegnato.dQuant, strDittaCorrente, AggAssegnato.lConto)
            Next
            Assegnati.Clear()
            RipristinaDocumento = True
        Catch ex As Exception
            GestErr(ex, Me, "")
            RipristinaDocumento = False
        End Try
        If RipristinaDocumento Then
            RipristinaDocumento = MyBase.RipristinaDocumento
        End If
    End Function

    ''' <summary>
    ''' For the document types listed, copies the matching code column of the TABHHDIBE row with
    ''' tb_coddibe 1 into et_codhhtd. Other types, or a missing or duplicate configuration row,
    ''' leave et_codhhtd untouched. Errors are reported and the new document is still accepted.
    ''' </summary>
    Public Overrides Function NuovoOrdine(strDitta As String, strTipoDoc As String, nAnno As Integer, strSerie As String, lNumdoc As Integer, strModello As String) As Boolean
        NuovoOrdine = MyBase.NuovoOrdine(strDitta, strTipoDoc, nAnno, strSerie, lNumdoc, strModello)
        If NuovoOrdine Then
            Try
                Assegnati.Clear()

                Dim strFldDibe As String = ""
                Select Case strTipoDoc
                    Case "R"
                        'Riordino
                        strFldDibe = "tb_codic"
                    Case "O"
                        'Offerta
                        strFldDibe = "tb_codof"
                    Case "Q"
                        'Preventivo
                        strFldDibe = "tb_codp"
                    Case "A"
                        'Vendita
                        strFldDibe = "tb_codop"
                    Case "Y"
                        'Vendita Pronta Consegna
                        strFldDibe = "tb_codip"
                    Case "X"
                        'Vendita immediata
                        strFldDibe = "tb_codit"
                    Case Else
                        strFldDibe = ""
                End Select
                If strFldDibe > "" Then
                    'Se ho selezionato un documento da dibe, copio in testata il tipo documento del 15Gradi
                    Dim dsDibe As DataSet = Nothing
                    Dim strDibe As String = "tb_coddibe = 1"
                    oCldGsor.LeggiTabellaSemplice(strDittaCorrente, "TABHHDIBE", dsDibe, False, strDibe, "tb_coddibe")
                    If dsDibe.Tables(0).Rows.Count = 1 Then
                        dttET.Rows(0)("et_codhhtd") = dsDibe.Tables(0).Rows(0)(strFldDibe)
                    End If
                End If

            Catch ex As Exception
                GestErr(ex, Me, "")
                NuovoOrdine = True
            End Try
        End If
    End Function
#End Region

#Region "TESTATA"
    ''' <summary>
    ''' Adds checks for reorder documents once the base passes: the firm-delivery date, the assigned
    ''' totals summed per article and year across all rows, and optionally the commission against
    ''' discounted goods. Exceptions are reported and the save is allowed.
    ''' </summary>
    Public Overrides Function TestPreSalvaTestord() As Boolean
        TestPreSalvaTestord = MyBase.TestPreSalvaTestord
        Dim lVenduti As Integer = 0
        Dim lSconti As Integer = 0
        Dim dProvvigione As Decimal = 0
        If TestPreSalvaTestord Then
            Try
                If dttET.Rows(0)("et_tipork").ToString = "R" Then
                    ' A single space written by the account or destination hook counts as no
                    ' firm-delivery type, so the date check is skipped.
                    If Not String.IsNullOrWhiteSpace(dttET.Rows(0)("et_hhtipoconstass").ToString) Then
                        ' A firm-delivery date earlier than the document date blocks the save
                        ' until the user corrects it.
                        If NTSCDate(dttET.Rows(0)("et_hhdataconstass")) < NTSCDate(dttET.Rows(0)("et_datdoc")) Then
                            ThrowRemoteEvent(New NTSEventArgs("MSG_INFO", oApp.Tr(Me, 127794731647831457, "Controllare la data per la consegnna tassativa.")))
                            TestPreSalvaTestord = False
                        End If
                    End If
                    If TestPreSalvaTestord Then
                        'Riordino, controllo assegnato
                        Dim dtrRiga As DataRow
                        Dim strCodart As String
                        Dim nAnno As Integer
                        Dim dQuant As Decimal
                        Dim CtrlAssegnato As New List(Of Assegnato)
                        Dim myassegnato As Assegnato

                        ' Colli on rows with ec_stasino M or X count as discounted goods, and
                        ' colli on all other rows count as sold. Both totals feed
                        ' PDB_ControllaProvvigioni.
                        For Each dtrRiga In dttEC.Rows
                            If NTSCStr(dtrRiga("ec_stasino")) = "M" Or NTSCStr(dtrRiga("ec_stasino")) = "X" Then
                                lSconti = lSconti + NTSCInt(dtrRiga("ec_colli"))
                            Else
                                lVenduti = lVenduti + NTSCInt(dtrRiga("ec_colli"))
                            End If
                            strCodart = NTSCStr(dtrRiga("ec_codart"))
                            nAnno = NTSCDate(dtrRiga("ec_datcons")).Year
                            dQuant = NTSCDec(dtrRiga("ec_quant"))
                            ' Quantities are summed per article and year. For example, two rows of
                            ' 20 against 30 available fail together, although each would pass on
                            ' its own.
                            If strCodart <> "D" AndAlso strCodart <> "M" Then
                                Dim bTrovato As Boolean = False

                                For Each myassegnato In CtrlAssegnato
                                    If myassegnato.strcodhhar = strCodart AndAlso myassegnato.nAnno = nAnno Then
                                        myassegnato.dQuant += dQuant
                                        bTrovato = True
                                        Exit For
                                    End If
                                Next

                                If Not bTrovato Then
                                    'Nuovo
                                    Dim nuovoAss As New Assegnato
                                    nuovoAss.dQuant = dQuant
                                    nuovoAss.nAnno = nAnno
                                    nuovoAss.strcodhhar = strCodart
                                    CtrlAssegnato.Add(nuovoAss)
                                End If
                            End If
                        Next

                        ' Every group is tested with the header agent and account, and the loop
                        ' stops at the first refusal.
                        For Each myassegnato In CtrlAssegnato
                            TestPreSalvaTestord = TestAssegnato(myassegnato.nAnno, myassegnato.strcodhhar, NTSCShort(dttET.Rows(0)("et_codagen")), myassegnato.dQuant, NTSCInt(dttET.Rows(0)("et_conto")))
                            If Not TestPreSalvaTestord Then
                                'Se non posso confermare esco
                                Exit For
                            End If
                        Next

                        ' Both questions ask whether to go back and edit, so the save continues
                        ' only on the answer NO. A matching table entry whose percentage is 0
                        ' falls through to the second question.
                        If TestPreSalvaTestord AndAlso PDB_AttivaCtrlProvv Then
                            If lSconti > 0 Then
                                'Ho senso di controllare provvigioni
                                dProvvigione = PDB_ControllaProvvigioni(lVenduti, lSconti, NTSCShort(dttET.Rows(0)("et_codagen")))
                                If dProvvigione <> 0 Then
                                    Dim evntProvv As New NTSEventArgs("MSG_YESNO", oApp.Tr(Me, 127794731647831475, "Attenzione: la percentuale provvigione da applicare dovrebbe essere pari a |" & dProvvigione.ToString & "|: si desidera modificare il documento prima di salvare?"))
                                    ThrowRemoteEvent(evntProvv)
                                    TestPreSalvaTestord = (evntProvv.RetValue = "NO")
                                End If
                                If dProvvigione = 0 Then
                                    Dim evntSconto As New NTSEventArgs("MSG_YESNO", oApp.Tr(Me, 127794731647838614, "Attenzione: Sconto merce applicato senza corrispondenza tra Venduto/Provvigione, si desidera modificare il documento prima di salvare?"))
                                    ThrowRemoteEvent(evntSconto)
                                    TestPreSalvaTestord = (evntSconto.RetValue = "NO")
                                End If
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                GestErr(ex, Me, "")
                TestPreSalvaTestord = True
            End Try
        End If
    End Function

    ''' <summary>
    ''' Adds to the base et_peso, for each body row with a container, colli times the container's
    ''' tb_peso. For example, 4 colli of a container weighing 2.5 add 10. Rows without a container,
    ''' with a missing TABHHCN row, or with weight 0 add nothing. Each row reads TABHHCN again into
    ''' dsHhcn.
    ''' </summary>
    Public Overrides Function CalcolaTotali(ByRef oTestata As OutTestata) As Boolean
        Dim dsHhcn As DataSet
        CalcolaTotali = MyBase.CalcolaTotali(oTestata)
        If CalcolaTotali Then
            Try
                'TORNO A CICLARE SU MEMORY PER MAGGIORE VELOCITà E PER PROBLEMA IMPORTAZIONI ERRATE SU ORDINI PER CONSEGNE SCAGLIONATE
                If CalcolaTotali AndAlso dttEC IsNot Nothing Then
                    dsHhcn = Nothing
                    For Each dtrRiga As DataRow In dttEC.Rows
                        'Peso sì ma meglio fare con i c...voli propri
                        If NTSCShort(dtrRiga("ec_codhhcn")) > 0 Then
                            Dim strCond As String = $"tb_codhhcn = {NTSCShort(dtrRiga("ec_codhhcn"))}"
                            oCldGsor.LeggiTabellaSemplice(strDittaCorrente, "TABHHCN", dsHhcn, False, strCond)
                            If dsHhcn.Tables(0).Rows.Count = 1 Then
                                Dim nPeso As Decimal = NTSCDec(dsHhcn.Tables(0).Rows(0)("tb_peso"))
                                If nPeso > 0 Then
                                    dttET.Rows(0)("et_peso") = NTSCDec(dttET.Rows(0)("et_peso")) + (NTSCDec(dtrRiga("ec_colli")) * nPeso)
                                End If
                            End If
                        End If
                    Next
                End If
            Catch ex As Exception
                GestErr(ex, Me, "")
                CalcolaTotali = False
            End Try
        End If
    End Function

    ''' <summary>
    ''' Reads the feature settings once the base has read its own. CBool turns the returned text
    ''' into each flag, so "-1" gives True and "0" gives False, and NTSCShort converts the two
    ''' counts. Some keys are read under Bsorgsor or BSORGSOR and the rest under BSVEBOLL.
    ''' </summary>
    Public Overrides Function LeggiRegistroDoc(ByVal strTipodoc As String) As Boolean
        Dim KEY2 As String, KEY3 As String
        LeggiRegistroDoc = MyBase.LeggiRegistroDoc(strTipodoc)
        If LeggiRegistroDoc Then
            'florovivaisti
            KEY2 = "."
            KEY3 = "PDB_AttivaCtrlQta"
            PDB_AttivaCtrlQta = CBool(oCldGsor.GetSettingBusDitt(strDittaCorrente, "Bsorgsor", "Opzioni", KEY2, KEY3, "0", " ", "-1"))

            KEY3 = "PDB_AttivaCtrlProvv"
            PDB_AttivaCtrlProvv = CBool(oCldGsor.GetSettingBusDitt(strDittaCorrente, "Bsorgsor", "Opzioni", KEY2, KEY3, "0", " ", "0"))

            KEY3 = "PDB_ControlloBio"
            PDB_ControlloBio = CBool(oCldGsor.GetSettingBusDitt(strDittaCorrente, "Bsorgsor", "Opzioni", KEY2, KEY3, "0", " ", "0"))

            KEY2 = "."
            KEY3 = "PDB_GiorniSelezioneFrequenti"
            PDB_GiorniSelezioneFrequenti = NTSCShort(oCldGsor.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", KEY2, KEY3, "0", " ", "60"))

            KEY3 = "PDB_DocumentiSelezioneFrequenti"
            PDB_DocumentiSelezioneFrequenti = NTSCShort(oCldGsor.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", KEY2, KEY3, "0", " ", "1"))

            KEY3 = "PDB_FrequentiImporta"
            PDB_FrequentiImporta = CBool(oCldGsor.GetSettingBusDitt(strDittaCorrente, "BSORGSOR", "Opzioni", KEY2, KEY3, "0", " ", "0"))

            KEY2 = "."
            KEY3 = "PDB_FamigliaConfezioni"
            PDB_FamigliaConfezioni = oCldGsor.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", KEY2, KEY3, "", " ", "")
            KEY3 = "PDB_ArticoloIVA04"
            PDB_ArticoloIVA04 = oCldGsor.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", KEY2, KEY3, "", " ", "")
            KEY3 = "PDB_ArticoloIVA10"
            PDB_ArticoloIVA10 = oCldGsor.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", KEY2, KEY3, "", " ", "")
            KEY3 = "PDB_ArticoloIVA22"
            PDB_ArticoloIVA22 = oCldGsor.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", KEY2, KEY3, "", " ", "")

            KEY3 = "PDB_CreaRecordAssegnatoAgente" 'Creo record in TABHHAS anche se nAgente = 0
            PDB_CreaRecordAssegnatoAgente = CBool(oCldGsor.GetSettingBusDitt(strDittaCorrente, "BSORGSOR", "Opzioni", KEY2, KEY3, "", " ", "-1"))

            KEY3 = "PDB_AttivaMinimoOrdinabile"
            PDB_AttivaMinimoOrdinabile = CBool(oCldGsor.GetSettingBusDitt(strDittaCorrente, "BSORGSOR", "Opzioni", KEY2, KEY3, "", " ", "0"))



        End If
    End Function

    ''' <summary>
    ''' Returns the container's tb_pezzi times colli; for example, 12 pieces and 5 colli give 60.
    ''' Code 0, a missing or duplicate TABHHCN row, or an error all return 0.
    ''' </summary>
    Public Overridable Function PDB_CalcolaQuant(ByVal codhhcn As Short, ByVal colli As Decimal) As Decimal
        Dim SQL As String
        Dim nPezzi As Integer = 0
        Dim dsResult As DataSet

        PDB_CalcolaQuant = 0
        Try
            If codhhcn = 0 Then
                PDB_CalcolaQuant = 0
            Else
                dsResult = Nothing
                SQL = $"tb_codhhcn = {codhhcn}"
                oCldGsor.LeggiTabellaSemplice(strDittaCorrente, "TABHHCN", dsResult, False, SQL)
                If dsResult.Tables(0).Rows.Count = 1 Then
                    nPezzi = NTSCInt(dsResult.Tables(0).Rows(0)("tb_pezzi"))
                    PDB_CalcolaQuant = nPezzi * colli
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
            PDB_CalcolaQuant = 0
        End Try
    End Function

    ''' <summary>
    ''' Compares the sold and discounted colli totals with the twelve tb_quant_n and tb_scmerce_n
    ''' pairs of the agent's TABHHVP row, and returns tb_pprov_n of the matching pair. For example,
    ''' sold 10 and discounted 1 matching pair 3 returns tb_pprov_3. Every pair is tested, so a
    ''' later match overrides an earlier one. No row, several rows, or no match return 0.
    ''' </summary>
    Private Function PDB_ControllaProvvigioni(ByVal lVenduti As Integer, ByVal lSconti As Integer, ByVal nAgente As Short) As Decimal
        PDB_ControllaProvvigioni = 0

        Try
            Dim strSQL As String
            Dim dsRis As DataSet = Nothing

            strSQL = $"tb_codcage = {nAgente} and codditt = {CStrSQL(strDittaCorrente)}"
            oCldGsor.LeggiTabellaSemplice(strDittaCorrente, "TABHHVP", dsRis, False, strSQL)
            If dsRis.Tables(0).Rows.Count = 1 Then
                'Venduto/Sconto 1
                If NTSCInt(dsRis.Tables(0).Rows(0)("tb_quant_1")) = lVenduti And NTSCInt(dsRis.Tables(0).Rows(0)("tb_scmerce_1")) = lSconti Then
                    PDB_ControllaProvvigioni = NTSCDec(dsRis.Tables(0).Rows(0)("tb_pprov_1"))
                End If
                'Venduto/Sconto 2
                If NTSCInt(dsRis.Tables(0).Rows(0)("tb_quant_2")) = lVenduti And NTSCInt(dsRis.Tables(0).Rows(0)("tb_scmerce_2")) = lSconti Then
                    PDB_ControllaProvvigioni = NTSCDec(dsRis.Tables(0).Rows(0)("tb_pprov_2"))
                End If
                'Venduto/Sconto 3
                If NTSCInt(dsRis.Tables(0).Rows(0)("tb_quant_3")) = lVenduti And NTSCInt(dsRis.Tables(0).Rows(0)("tb_scmerce_3")) = lSconti Then
                    PDB_ControllaProvvigioni = NTSCDec(dsRis.Tables(0).Rows(0)("tb_pprov_3"))
                End If
                'Venduto/Sconto 4
                If NTSCInt(dsRis.Tables(0).Rows(0)("tb_quant_4")) = lVenduti And NTSCInt(dsRis.Tables(0).Rows(0)("tb_scmerce_4")) = lSconti Then
                    PDB_ControllaProvvigioni = NTSCDec(dsRis.Tables(0).Rows(0)("tb_pprov_4"))
                End If
                'Venduto/Sconto 5
                If NTSCInt(dsRis.Tables(0).Rows(0)("tb_quant_5")) = lVenduti And NTSCInt(dsRis.Tables(0).Rows(0)("tb_scmerce_5")) = lSconti Then
                    PDB_ControllaProvvigioni = NTSCDec(dsRis.Tables(0).Rows(0)("tb_pprov_5"))
                End If
                'Venduto/Sconto 6
                If NTSCInt(dsRis.Tables(0).Rows(0)("tb_quant_6")) = lVenduti And NTSCInt(dsRis.Tables(0).Rows(0)("tb_scmerce_6")) = lSconti Then
                    PDB_ControllaProvvigioni = NTSCDec(dsRis.Tables(0).Rows(0)("tb_pprov_6"))
                End If
                'Venduto/Sconto 7
                If NTSCInt(dsRis.Tables(0).Rows(0)("tb_quant_7")) = lVenduti And NTSCInt(dsRis.Tables(0).Rows(0)("tb_scmerce_7")) = lSconti Then
                    PDB_ControllaProvvigioni = NTSCDec(dsRis.Tables(0).Rows(0)("tb_pprov_7"))
                End If
                'Venduto/Sconto 8
                If NTSCInt(dsRis.Tables(0).Rows(0)("tb_quant_8")) = lVenduti And NTSCInt(dsRis.Tables(0).Rows(0)("tb_scmerce_8")) = lSconti Then
                    PDB_ControllaProvvigioni = NTSCDec(dsRis.Tables(0).Rows(0)("tb_pprov_8"))
                End If
                'Venduto/Sconto 9
                If NTSCInt(dsRis.Tables(0).Rows(0)("tb_quant_9")) = lVenduti And NTSCInt(dsRis.Tables(0).Rows(0)("tb_scmerce_9")) = lSconti Then
                    PDB_ControllaProvvigioni = NTSCDec(dsRis.Tables(0).Rows(0)("tb_pprov_9"))
                End If
                'Venduto/Sconto 10
                If NTSCInt(dsRis.Tables(0).Rows(0)("tb_quant_10")) = lVenduti And NTSCInt(dsRis.Tables(0).Rows(0)("tb_scmerce_10")) = lSconti Then
                    PDB_ControllaProvvigioni = NTSCDec(dsRis.Tables(0).Rows(0)("tb_pprov_10"))
                End If
                'Venduto/Sconto 11
                If NTSCInt(dsRis.Tables(0).Rows(0)("tb_quant_11")) = lVenduti And NTSCInt(dsRis.Tables(0).Rows(0)("tb_scmerce_11")) = lSconti Then
                    PDB_ControllaProvvigioni = NTSCDec(dsRis.Tables(0).Rows(0)("tb_pprov_11"))
                End If
                'Venduto/Sconto 12
                If NTSCInt(dsRis.Tables(0).Rows(0)("tb_quant_12")) = lVenduti And NTSCInt(dsRis.Tables(0).Rows(0)("tb_scmerce_12")) = lSconti Then
                    PDB_ControllaProvvigioni = NTSCDec(dsRis.Tables(0).Rows(0)("tb_pprov_12"))
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
            PDB_ControllaProvvigioni = 0
        End Try

    End Function

    ''' <summary>
    ''' Wraps the Object overload. It returns True with the value as text, or False with an empty
    ''' string when the single row found holds Nothing. When the lookup itself fails, sValore keeps
    ''' whatever the caller passed in, which is why callers preset it.
    ''' </summary>
    Public Overridable Function PDB_vCampo(ByVal sDitta As String, ByVal sTabella As String, ByVal sCampo As String, ByVal sCondizione As String, ByRef sValore As String) As Boolean
        Dim ovalore As Object = Nothing
        PDB_vCampo = PDB_vCampo(sDitta, sTabella, sCampo, sCondizione, ovalore)
        If PDB_vCampo Then
            Try
                If ovalore Is Nothing Then
                    sValore = ""
                    Return False
                Else
                    sValore = NTSCStr(ovalore)
                    Return True
                End If
            Catch ex As Exception
                GestErr(ex, Me, "")
                Return False
            End Try
        End If
    End Function

    ''' <summary>
    ''' Works like the string overload, except that a non-numeric value sets 0 and still returns
    ''' True.
    ''' </summary>
    Public Overridable Function PDB_vCampo(ByVal sDitta As String, ByVal sTabella As String, ByVal sCampo As String, ByVal sCondizione As String, ByRef sValore As Short) As Boolean
        Dim oValore As Object = Nothing
        PDB_vCampo = PDB_vCampo(sDitta, sTabella, sCampo, sCondizione, oValore)
        If PDB_vCampo Then
            Try
                If oValore Is Nothing Then
                    sValore = 0
                    Return False
                Else
                    If IsNumeric(oValore) Then
                        sValore = NTSCShort(oValore)
                    Else
                        sValore = 0
                    End If
                    Return True
                End If
            Catch ex As Exception
                GestErr(ex, Me, "")
                Return False
            End Try
        End If
    End Function

    ''' <summary>
    ''' Works like the Short overload, but returns a Decimal; a non-numeric value sets 0 and still
    ''' returns True.
    ''' </summary>
    Public Overridable Function PDB_vCampo(ByVal sDitta As String, ByVal sTabella As String, ByVal sCampo As String, ByVal sCondizione As String, ByRef sValore As Decimal) As Boolean
        Dim oValore As Object = Nothing
        PDB_vCampo = PDB_vCampo(sDitta, sTabella, sCampo, sCondizione, oValore)
        If PDB_vCampo Then
            Try
                If oValore Is Nothing Then
                    sValore = 0
                    Return False
                Else
                    If IsNumeric(oValore) Then
                        sValore = NTSCDec(oValore)
                    Else
                        sValore = 0
                    End If
                    Return True
                End If
            Catch ex As Exception
                GestErr(ex, Me, "")
                Return False
            End Try
        End If
    End Function

    ''' <summary>
    ''' Reads sTabella with sCondizione through LeggiTabellaSemplice and returns True only when
    ''' exactly one row comes back, putting its sCampo column into oValore. The condition text is
    ''' passed as given, so callers quote text values with CStrSQL.
    ''' </summary>
    Public Overridable Function PDB_vCampo(ByVal sDitta As String, ByVal sTabella As String, ByVal sCampo As String, ByVal sCondizione As String, ByRef oValore As Object) As Boolean
        PDB_vCampo = False
        Try
            Dim dsRisult As DataSet = Nothing
            oCldGsor.LeggiTabellaSemplice(sDitta, sTabella, dsRisult, False, sCondizione)
            If dsRisult.Tables(0).Rows.Count = 1 Then
                oValore = dsRisult.Tables(0).Rows(0)(sCampo)
                PDB_vCampo = True
            Else
                Return False
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' After the base save, expands a package row into VAT rows or removes those rows. This runs
    ''' only when the base succeeded, nRow is in range, the type matches PDB_TIPIDOCUMENTOVENDITA,
    ''' et_codese is 0, and no expansion is already running.
    ''' </summary>
    Public Overrides Function RecordSalva(nRow As Integer, bDelete As Boolean, ByRef dtrDeleted As DataRow) As Boolean
        Dim strValore As String

        RecordSalva = MyBase.RecordSalva(nRow, bDelete, dtrDeleted)
        Try
            If RecordSalva AndAlso nRow > -1 AndAlso dttET IsNot Nothing AndAlso NTSCStr(dttET.Rows(0)("et_tipork")) Like PDB_TIPIDOCUMENTOVENDITA AndAlso NTSCInt(dttET.Rows(0)("et_codese")) = 0 AndAlso Not bTrattaConfezione AndAlso dttEC.Rows.Count > nRow Then
                Dim dtrTocheck As DataRow = dttEC.Rows(nRow)
                ' For a deletion, the row values come from dtrDeleted instead of the table row at
                ' nRow.
                If bDelete Then
                    dtrTocheck = dtrDeleted
                End If
                ' Rows with ec_flevas S are left alone, so their VAT rows are neither rebuilt nor
                ' removed.
                If NTSCStr(dtrTocheck("ec_flevas")) <> "S" Then
                    strValore = ""
                    PDB_vCampo(strDittaCorrente, "artico", "ar_famprod", "ar_codart = " & CStrSQL(dtrTocheck("ec_codart")), strValore)
                    If strValore = PDB_FamigliaConfezioni AndAlso Not String.IsNullOrWhiteSpace(PDB_ArticoloIVA04) AndAlso Not String.IsNullOrWhiteSpace(PDB_ArticoloIVA10) AndAlso Not String.IsNullOrWhiteSpace(PDB_ArticoloIVA22) Then
                        bTrattaConfezione = True
                        ' With et_scorpo S, prices are kept in ec_preziva; otherwise they are kept
                        ' in ec_prezzo. This choice must match PDB_TrattaConfezione and
                        ' PDB_AggiungeRigaIVA.
                        Dim bScorpo As Boolean = dttET.Rows(0)("et_scorpo").ToString = "S"
                        Dim sCampoPrezzo = "ec_prezzo"
                        If bScorpo Then sCampoPrezzo = "ec_preziva"
                        If bDelete Then
                            ' Each VAT row is found through ec_misura1, which holds the package
                            ' row's ec_riga.
                            PDB_EliminaRigaIVA(PDB_ArticoloIVA04, NTSCInt(dtrTocheck("ec_riga")))
                            PDB_EliminaRigaIVA(PDB_ArticoloIVA10, NTSCInt(dtrTocheck("ec_riga")))
                            PDB_EliminaRigaIVA(PDB_ArticoloIVA22, NTSCInt(dtrTocheck("ec_riga")))
                        Else
                            RecordSalva = PDB_TrattaConfezione(dtrTocheck)
                            ' After expansion, the package price moves to ec_misura2 and its value
                            ' to ec_misura3, and the price is zeroed so the amount is carried only
                            ' by the VAT rows. PDB_TrattaConfezione reads ec_misura2 back when the
                            ' row is saved again.
                            If NTSCDec(dttEC.Rows(nRow)(sCampoPrezzo)) > 0 Then
                                'Tolgo il prezzo dalla riga della confezione
                                dttEC.Rows(nRow)("ec_misura2") = dttEC.Rows(nRow)(sCampoPrezzo)
                                dttEC.Rows(nRow)("ec_misura3") = dttEC.Rows(nRow)("ec_valore")
                                dttEC.Rows(nRow)(sCampoPrezzo) = 0
                            End If
                        End If
                        bTrattaConfezione = False
                    End If
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
            RecordSalva = False
        End Try
    End Function

    ''' <summary>
    ''' The total is the package price times the quantity, for example 15 x 2 = 30. When the price
    ''' field is 0, the price kept in ec_misura2 by an earlier expansion is used instead. The bill
    ''' of materials splits that total into three VAT buckets, and each positive bucket becomes one
    ''' VAT row. Adding stops after the first failure, and RIORDRIGHE is raised either way.
    ''' </summary>
    Public Overridable Function PDB_TrattaConfezione(ByVal dtrEC As DataRow) As Boolean

        PDB_TrattaConfezione = True

        Dim strCodart As String = NTSCStr(dtrEC("ec_codart"))
        Dim dQuant As Decimal = NTSCDec(dtrEC("ec_quant"))
        Dim dVal04 As Decimal
        Dim dVal10 As Decimal
        Dim dVal22 As Decimal

        Dim dValoreTotale As Decimal
        Dim bScorpo As Boolean = dttET.Rows(0)("et_scorpo").ToString = "S"
        Dim sCampoPrezzo = "ec_prezzo"
        If bScorpo Then sCampoPrezzo = "ec_preziva"

        Try

            ' A row expanded once has its price zeroed by RecordSalva, so without this branch a
            ' re-save would compute a total of 0.
            If NTSCDec(dtrEC(sCampoPrezzo)) = 0 Then
                dValoreTotale = NTSCDec(dtrEC("ec_misura2")) * NTSCDec(dtrEC("ec_quant"))
            Else
                dValoreTotale = NTSCDec(dtrEC(sCampoPrezzo)) * NTSCDec(dtrEC("ec_quant"))
            End If

            'Scorre la distinta base con ricorsione su eventuali sottoconfezioni
            PDB_ScorreDistintaBaseConfezione(strCodart, dQuant, dVal04, dVal10, dVal22)
            'Ripartisce il prezzo della confezione sui componenti
            PDB_ValoreConfezione(dValoreTotale, dVal04, dVal10, dVal22)
            'Aggiunge le righe di Iva
            If PDB_TrattaConfezione AndAlso dVal04 > 0 Then
                PDB_TrattaConfezione = PDB_AggiungeRigaIVA(PDB_ArticoloIVA04, dVal04, dtrEC)
            End If

            If PDB_TrattaConfezione AndAlso dVal10 > 0 Then
                PDB_TrattaConfezione = PDB_AggiungeRigaIVA(PDB_ArticoloIVA10, dVal10, dtrEC)
            End If

            If PDB_TrattaConfezione AndAlso dVal22 > 0 Then
                PDB_TrattaConfezione = PDB_AggiungeRigaIVA(PDB_ArticoloIVA22, dVal22, dtrEC)
            End If

            ThrowRemoteEvent(New NTSEventArgs("RIORDRIGHE", ""))

        Catch ex As Exception
            GestErr(ex, Me, "")
            PDB_TrattaConfezione = False
        End Try
    End Function

    ''' <summary>
    ''' Replaces the VAT row for one article that is linked to the parent. The old row is removed
    ''' first and its ec_riga reused, so saving a package again does not pile up rows. The new row
    ''' has quantity 1 and price Valore, so its amount equals the bucket. It takes discounts,
    ''' commissions and ec_stasino from the parent, and links to it through ec_misura1 and
    ''' ec_hhflrigaconf S.
    ''' </summary>
    Public Overridable Function PDB_AggiungeRigaIVA(ByVal CodiceArticolo As String, ByVal Valore As Decimal, ByVal dtrECPadre As DataRow) As Boolean

        PDB_AggiungeRigaIVA = True

        Dim nRigaEliminata As Integer = 0
        Dim nNumriga As Integer = NTSCInt(dtrECPadre("ec_riga"))

        Try
            nRigaEliminata = PDB_EliminaRigaIVA(CodiceArticolo, nNumriga)

            'Cosi riparte la numerazione
            dttEC.Rows.Add(dttEC.NewRow())
            With dttEC.Rows(dttEC.Rows.Count - 1)
                'annullo i vari controlli
                .Item("codditt") = "."

                'Vedo se la riga di iva è già presente.
                'Se lo è, uso il numero riga del vecchio record
                If nRigaEliminata > 0 Then
                    .Item("ec_riga") = nRigaEliminata
                End If

                .Item("codditt") = strDittaCorrente
                .Item("ec_codart") = CodiceArticolo
                .Item("ec_colli") = 0
                .Item("ec_quant") = 1

                ' The value is also written to ec_prezvalc when the header has a currency.
                If NTSCInt(dttET.Rows(0)("et_valuta")) > 0 Then .Item("ec_prezvalc") = Valore

                If NTSCStr(dttET.Rows(0)("et_scorpo")) = "S" Then
                    .Item("ec_preziva") = Valore
                Else
                    .Item("ec_prezzo") = Valore
                End If

                .Item("ec_prelist") = 0
                .Item("ec_scont1") = NTSCDec(dtrECPadre("ec_scont1"))
                .Item("ec_scont2") = NTSCDec(dtrECPadre("ec_scont2"))
                .Item("ec_scont3") = NTSCDec(dtrECPadre("ec_scont3"))
                .Item("ec_scont4") = NTSCDec(dtrECPadre("ec_scont4"))
                .Item("ec_scont5") = NTSCDec(dtrECPadre("ec_scont5"))
                .Item("ec_scont6") = NTSCDec(dtrECPadre("ec_scont6"))

                .Item("ec_provv") = NTSCDec(dtrECPadre("ec_provv"))
                .Item("ec_provv2") = NTSCDec(dtrECPadre("ec_provv2"))
                .Item("ec_stasino") = dtrECPadre("ec_stasino")

                ' PDB_EliminaRigaIVA finds this row through ec_misura1, and ColoraCelle uses
                ' ec_hhflrigaconf to highlight it.
                .Item("ec_misura1") = nNumriga 'Memorizzo lo stesso riferimento sulla riga principale
                .Item("ec_hhflrigaconf") = "S" 'Mi salvo che è una riga di confezione
            End With

            'RecordSalva Con BeforeColUpdate sistema riferimento di numerazione riga

            If Not RecordSalva(dttEC.Rows.Count - 1, False, Nothing) Then
                ' A failed save of the new row removes it again and returns False, which stops
                ' PDB_TrattaConfezione from adding the remaining VAT rows.
                dttEC.Rows(dttEC.Rows.Count - 1).Delete()
                PDB_AggiungeRigaIVA = False
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
            PDB_AggiungeRigaIVA = False
        End Try
    End Function


    ''' <summary>
    ''' Colours rows generated by package expansion, which are marked with ec_hhflrigaconf S, with
    ''' an OrangeRed background after the base colouring.
    ''' </summary>
    Public Overrides Function ColoraCelle(dtrRow As DataRow) As Boolean
        ColoraCelle = MyBase.ColoraCelle(dtrRow)
        Try
            If NTSCStr(dtrRow("ec_hhflrigaconf")) = "S" Then
                dtrRow("backcolor_row") = Color.OrangeRed.ToArgb
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
            ColoraCelle = False
        End Try
    End Function

    Public Overridable Function PDB_EliminaRigaIVA(ByVal CodiceArticolo As String, ByVal nRiga As Integer) As Integer
        'Questa function toglie la riga IVA collegata alla riga indicata e
        'restituisce il numero riga eliminato
        '(che spesso serve a mantere la stessa riga)
        PDB_EliminaRigaIVA = 0

        Try
            For n As Integer = 0 To dttEC.Rows.Count - 1
                Dim row As DataRow = dttEC.Rows(n)
                ' Matches on the parent's row number in ec_misura1 together with the VAT article
                ' code. Only the first match is removed.
                If NTSCInt(row("ec_misura1")) = nRiga AndAlso NTSCStr(row("ec_codart")) = CodiceArticolo Then
                    'Salvo il riferimento
                    PDB_EliminaRigaIVA = NTSCInt(dttEC.Rows(n)("ec_riga"))
                    'Evito rumore....
                    dttEC.Rows(n).Delete()
                    ' AcceptChanges removes the deleted row from the collection at once, so the
                    ' loop exits rather than continue over shifted indexes.
                    dttEC.AcceptChanges()
                    Exit For
                End If
            Next
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Function

    ''' <summary>
    ''' Scales the three buckets so they add up to the package value when they differ. The 04 and 10
    ''' buckets get their share rounded to the unit-price decimals from TrovaNdecSuPrzUn, and the 22
    ''' bucket takes the remainder. For example, a package of 120 with buckets 20, 30 and 50 gives
    ''' 24, 36 and 60. When the sum already equals the value nothing changes, and empty buckets stay
    ''' 0.
    ''' </summary>
    Public Overridable Sub PDB_ValoreConfezione(ByVal dValOriginale As Decimal,
                                                ByRef dVal04 As Decimal,
                                                ByRef dVal10 As Decimal,
                                                ByRef dVal22 As Decimal)
        'Ripartisce il prezzo della confezione sui componenti che compongono la confezione

        Dim nTotale As Decimal = dVal04 + dVal10 + dVal22
        Dim dQuota04 As Decimal = 0
        Dim dQuota10 As Decimal = 0
        Dim dQuota22 As Decimal = 0

        Try
            If nTotale <> dValOriginale Then

                If dVal04 > 0 Then
                    dQuota04 = dVal04 / nTotale
                    dVal04 = ArrDbl(dValOriginale * dQuota04, oCldGsor.TrovaNdecSuPrzUn(0))
                End If

                If dVal10 > 0 Then
                    dQuota10 = dVal10 / nTotale
                    dVal10 = ArrDbl(dValOriginale * dQuota10, oCldGsor.TrovaNdecSuPrzUn(0))
                End If

                If dVal22 > 0 Then
                    dQuota22 = dVal22 / nTotale
                    ' Taking the remainder instead of a rounded share makes the three buckets add
                    ' up exactly to the package value whenever the 22 bucket is used.
                    dVal22 = dValOriginale - dVal04 - dVal10
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Walks the package's bill of materials for quantity dQta at the document date and adds each
    ''' component's value to a bucket chosen by its ar_codiva: 1004 goes to dVal04, 1010 to dVal10,
    ''' and any other code to dVal22. Components in the package family are walked again with their
    ''' own md_quant, so nested packages contribute their components. If the lookup fails, its error
    ''' text, if any, is shown and the buckets stay unchanged.
    ''' </summary>
    Public Overridable Sub PDB_ScorreDistintaBaseConfezione(ByVal strConfezione As String,
                                                            ByVal dQta As Decimal,
                                                            ByRef dVal04 As Decimal,
                                                            ByRef dVal10 As Decimal,
                                                            ByRef dVal22 As Decimal)


        Dim strFamigliaArticolo As String = ""
        Dim nCodiva As Short = 0
        Dim dtFigli As New DataTable
        Dim dtPadri As DataTable = New DataTable
        Dim strErrore As String = ""
        Dim nCorrente As Integer = 0

        Try
            If CType(oCleComm, CLELBMENU).TrattaDbDoc_TrovaFiglieLav(dtFigli, dtPadri, gstrTipoArtConf, gbUsaFiltroCommessa, gbRiportaFasiFantasmi, gbUsaFiltroPadre,
                                                strDittaCorrente, strErrore, strConfezione, 0, 1, NTSCDate(dttET.Rows(0)("et_datdoc")),
                                                0, " ", 0, NTSCDate(dttET.Rows(0)("et_datdoc")), dQta, dQta, 0, "", 0, nCorrente, 0, "N",
                                                "", "", 0, 0, 0, 0, 0, False, "", "", 0, 0, "", "", "", "", "", "", "", dtoGestStab.nCodStab) = False Then
                If strErrore <> "" Then
                    'Leggo l'errore
                    ThrowRemoteEvent(New NTSEventArgs("", strErrore))
                End If
                Exit Sub
            End If

            For Each dtrCon As DataRow In dtFigli.Rows
                strFamigliaArticolo = ""
                PDB_vCampo(strDittaCorrente, "ARTICO", "ar_famprod", "ar_codart=" & CStrSQL(dtrCon("md_codfigli")), strFamigliaArticolo)
                ' Nested packages add nothing themselves; only their non-package components reach
                ' the buckets.
                If strFamigliaArticolo = PDB_FamigliaConfezioni Then
                    PDB_ScorreDistintaBaseConfezione(NTSCStr(dtrCon("md_codfigli")), NTSCDec(dtrCon("md_quant")), dVal04, dVal10, dVal22)
                Else
                    nCodiva = 0
                    PDB_vCampo(strDittaCorrente, "ARTICO", "ar_codiva", "ar_codart=" & CStrSQL(dtrCon("md_codfigli")), nCodiva)
                    Select Case nCodiva
                        Case 1004
                            dVal04 += PDB_CalcolaValore(dtrCon)
                        Case 1010
                            dVal10 += PDB_CalcolaValore(dtrCon)
                        Case Else
                            dVal22 += PDB_CalcolaValore(dtrCon)
                    End Select
                End If
            Next

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Prices one component through the commercial conditions, using the header's account, list,
    ''' date and currency and the component's md_quant, with promotions included. The value is
    ''' md_quant x price x (1 - s1/100) x (1 - s2/100) x (1 - s3/100), rounded to 2 decimals away
    ''' from zero. For example, 2 x 10 with a 10% first discount gives 18.00.
    ''' </summary>
    Public Overridable Function PDB_CalcolaValore(ByVal rw As DataRow) As Decimal
        PDB_CalcolaValore = 0
        If SettaCondCommerciali_IstanziaNTSCondCommerciali() Then
            oCondCommerciali.bCalcolaPrezzo = True
            oCondCommerciali.Input.strCodart = NTSCStr(rw("md_codfigli"))

            oCondCommerciali.Input.nCodlavo = 0
            oCondCommerciali.Input.lConto = NTSCInt(dttET.Rows(0)("et_conto"))
            oCondCommerciali.Input.nListino = NTSCInt(dttET.Rows(0)("et_listino"))

            oCondCommerciali.Input.strUnmis = ""
            oCondCommerciali.Input.bPrezziPerUnmis = False
            oCondCommerciali.Input.bConsideraPrezziUnmis = False
            oCondCommerciali.Input.nFase = 0
            oCondCommerciali.Input.strTipoval = "P"
            oCondCommerciali.Input.bConspromo = True 'Esplode anche le promozioni
            oCondCommerciali.Input.nCodpromo = 0
            oCondCommerciali.Input.lLotto = 0
            oCondCommerciali.Input.dtDatdoc = NTSCDate(dttET.Rows(0)("et_datdoc"))
            oCondCommerciali.Input.nCodvalu = NTSCInt(dttET.Rows(0)("et_valuta"))
            oCondCommerciali.Input.dQuant = NTSCDec(rw("md_quant"))
            oCondCommerciali.Input.dDivisorePrezzo = 1
            oCondCommerciali.Input.strDitta = strDittaCorrente

            If CType(oCleComm, CLELBMENU).CercaCondCommerciali(oCondCommerciali) Then
                PDB_CalcolaValore = Math.Round((NTSCDec(rw("md_quant")) _
                                            * oCondCommerciali.OutputPrezzo.dPrezzo _
                                            * (1 - oCondCommerciali.OutputSconti.dSconto1 / 100) _
                                            * (1 - oCondCommerciali.OutputSconti.dSconto2 / 100) _
                                           * (1 - oCondCommerciali.OutputSconti.dSconto3 / 100)), 2, MidpointRounding.AwayFromZero)
                ' A found price that works out to 0 raises a warning. When the conditions cannot
                ' be set up or found, 0 is returned with no message.
                If PDB_CalcolaValore = 0 Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128679562036123785, "Componente confezione " & NTSCStr(rw("md_codfigli")) & " non valorizzato. Controllare listino.")))
                End If
            End If
        End If
    End Function

    'Override per azzerare il numero di distinta senza fase
    Public Overrides Function DuplicaDoc(strNewTipork As String, nNewAnno As Integer, strNewSerie As String, lNewNumord As Integer, lNewConto As Integer, nNewTipobf As Integer, strNewModello As String, nMagazzino2 As Integer) As Boolean
        DuplicaDoc = MyBase.DuplicaDoc(strNewTipork, nNewAnno, strNewSerie, lNewNumord, lNewConto, nNewTipobf, strNewModello, nMagazzino2)
        If DuplicaDoc Then
            Try
                ' The clearing runs only after a successful base copy, and an error while clearing
                ' makes DuplicaDoc return False.
                dsShared.Tables("TESTA").Rows(0)("et_hhannodis") = 0
                dsShared.Tables("TESTA").Rows(0)("et_hhprogdis") = 0
                dsShared.Tables("TESTA").Rows(0)("et_hhseqdis") = 0
            Catch ex As Exception
                DuplicaDoc = False
                GestErr(ex, Me, "")
            End Try
        End If
    End Function
#End Region

#Region "FREQUENTI"
    ''' <summary>
    ''' Loads frequent items for the header account through the data layer and keeps the result in
    ''' dsFrequentiShared with its changes accepted, so later edits in that dataset show up as
    ''' changes. Documents of type L, M, J or O search types L and M; all others search A, B and C.
    ''' The destination passed is -1 unless SelDestinazione is set.
    ''' </summary>
    Public Overridable Function FrequentiApri(ByVal SelDestinazione As Boolean, ByRef dsFrequenti As DataSet) As Boolean
        FrequentiApri = False
        Try

            'Calcolo se è un pronta consegna o un'ordine Bnlordrq   le tipologia per i frequenti devono essere uguali
            Dim strTipork As String = "[ABC]"
            If NTSCStr(dttET.Rows(0)("et_tipork")) Like "[LMJO]" Then
                strTipork = "[LM]"
            End If

            'Escludo eventuale selezione di destinazione anche se poi non la utilizzo
            Dim coddest As Integer = -1
            If SelDestinazione Then
                coddest = NTSCInt(dttET.Rows(0)("et_coddest"))
            End If


            'Forzo la lettura dei frequenti su un solo documento
            If PDB_FrequentiImporta Then
                ' This overwrites the setting field itself, so it stays 1 until LeggiRegistroDoc
                ' reads it again.
                PDB_DocumentiSelezioneFrequenti = 1
            End If

            FrequentiApri = CType(oCldGsor, CLHORGSOR).FrequentiApri(strDittaCorrente, NTSCInt(dttET.Rows(0)("et_conto")), coddest,
                               NTSCDate(dttET.Rows(0)("et_datdoc")), PDB_GiorniSelezioneFrequenti, PDB_DocumentiSelezioneFrequenti, strTipork, dsFrequenti)

            If FrequentiApri Then
                dsFrequentiShared = dsFrequenti
                dsFrequentiShared.AcceptChanges()
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
            FrequentiApri = False
        End Try
    End Function

#End Region

    ''' <summary>
    ''' One booked line with the article, agent, year, quantity and account that SalvaAssegnato
    ''' needs. TestPreSalvaTestord reuses it with only the article, year and summed quantity filled.
    ''' </summary>
    Private Class Assegnato
        Public strcodhhar As String
        Public lcodhhca As Short
        Public nAnno As Integer
        Public dQuant As Decimal
        Public lConto As Integer
    End Class

End Class
