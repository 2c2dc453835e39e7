Partial Public Class CLE15TELE
    Inherits CLE__BASE

    ''' <summary>
    ''' Sets the external operation number and the position for one document row. pos,
    ''' posPrecedente, posPrecedenteReale and OrdineArticolo are ByRef state that the caller carries
    ''' from row to row.
    ''' </summary>
    Public Overridable Sub ValutaOperazioni(ByRef oper As cOperazione, ByRef pos As Integer, ByRef posPrecedente As Integer, ByRef posPrecedenteReale As Integer, _
                                            ByRef OrdineArticolo As Integer, ByVal SuffissoNumeroEsterno As String, _
                                            ByVal rwO As DataRow, ByVal IdTelematico As String)
        Select Case oper.OperationType
            Case "ACET", "ACID", "APRT", "AVLT", "BABS", "DISA", "FRAB", "PIGI", "SCDS", "SCZC", "SFEC", "SPAB", "SVIN", "DOLC"
                ' Fields are joined without separators. With tipork "T", serie "A" and numdoc 15
                ' the result is "T", the year, "A" and "15" in a row.
                oper.NumeroOperazioneEsterno = NTSCStr(rwO("tm_tipork")).Trim & _
                                                NTSCStr(rwO("tm_anno")).Trim & _
                                                NTSCStr(rwO("tm_serie")).Trim & _
                                                NTSCStr(rwO("tm_numdoc"))
                pos = NTSCInt(rwO("mm_hhrifrigatpbf"))
                If (oper.OperationType = "SVIN" Or oper.OperationType = "PIGI") And pos > 4 Then
                    ' The warning is recorded, but the row is still processed with its original
                    ' pos.
                    InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} l'indice telematico è superiore a quanto previsto dall'operazione. Non è possibile inviarlo al SIAN. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim), NTSCStr(rwO("tm_anno")).Trim, NTSCStr(rwO("tm_serie")).Trim, NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                End If
                '-------------------
                If posPrecedente <> pos AndAlso posPrecedenteReale <> pos Then
                    ' Reached only on the first row of a new real position, and the article
                    ' counter restarts for it.
                    OrdineArticolo = 0
                    posPrecedenteReale = pos
                    ' Gaps in the real position are closed. With posPrecedente 1 and a row at real
                    ' position 5, pos becomes 2 while posPrecedenteReale keeps 5, so later rows at
                    ' 5 still match. A pos lower than posPrecedente is kept as read.
                    If (pos - posPrecedente) > 1 Then
                        pos = posPrecedente + 1
                    End If
                    posPrecedente = pos
                Else
                    ' A row that repeats the previous real or compacted position shares its
                    ' compacted pos and takes the next article order, so one position can hold
                    ' several articles.
                    pos = posPrecedente
                    OrdineArticolo = OrdineArticolo + 1
                End If

            Case "GIIN"
                Dim progressivoPralBF As String = ""

                ' An existing stock progressive for this IdTelematico and committente is reused as
                ' the operation number. When none is found the row number is added, making each
                ' row its own operation.
                progressivoPralBF = CercaGiacenzaProdotto(IdTelematico.Trim, oper.CodCommittente)
                If progressivoPralBF = "" Then
                    oper.NumeroOperazioneEsterno = NTSCStr(rwO("tm_tipork")).Trim & _
                                                    NTSCStr(rwO("tm_anno")).Trim & _
                                                    NTSCStr(rwO("tm_serie")).Trim & _
                                                    NTSCStr(rwO("tm_numdoc")) & _
                                                    NTSCStr(rwO("mm_riga"))
                Else
                    oper.NumeroOperazioneEsterno = progressivoPralBF
                End If
                pos = 1
            Case "ETIC", "IMBO"
                ' The tipork value is compared untrimmed here, unlike the trimmed value used in
                ' the number.
                If NTSCStr(rwO("tm_tipork")) = "T" Then
                    oper.NumeroOperazioneEsterno = NTSCStr(rwO("tm_tipork")).Trim & _
                                                    NTSCStr(rwO("tm_anno")).Trim & _
                                                    NTSCStr(rwO("tm_serie")).Trim & _
                                                    NTSCStr(rwO("tm_numdoc")) & Math.Abs(NTSCInt(rwO("mm_riga"))).ToString
                    ' Rows n and -n give the same operation number because of Math.Abs, so the
                    ' sign alone chooses position 1 or 2.
                    If NTSCInt(rwO("mm_riga")) < 0 Then
                        pos = 1
                    Else
                        pos = 2
                    End If
                Else
                    ' pos is not set in this branch, so the value passed in is kept and recorded
                    ' as the real position.
                    oper.NumeroOperazioneEsterno = NTSCStr(rwO("tm_tipork")).Trim & _
                                                    NTSCStr(rwO("tm_anno")).Trim & _
                                                    NTSCStr(rwO("tm_serie")).Trim & _
                                                    NTSCStr(rwO("tm_numdoc"))
                End If
                posPrecedenteReale = pos
            Case "USSD", "CASD"
                ' The split suffix keeps chunks of the same document apart as distinct operations.
                oper.NumeroOperazioneEsterno = NTSCStr(rwO("tm_tipork")).Trim & _
                                                NTSCStr(rwO("tm_anno")).Trim & _
                                                NTSCStr(rwO("tm_serie")).Trim & _
                                                NTSCStr(rwO("tm_numdoc")) & SuffissoNumeroEsterno
                pos = 1
            Case Else
                'nessun caso particolare.  Su scarichi dobbiamo raggruppare per documento
                posPrecedenteReale = pos
                ' The incoming pos is recorded as the real position and left unchanged.
                oper.NumeroOperazioneEsterno = NTSCStr(rwO("tm_tipork")).Trim & _
                                                NTSCStr(rwO("tm_anno")).Trim & _
                                                NTSCStr(rwO("tm_serie")).Trim & _
                                                NTSCStr(rwO("tm_numdoc"))
        End Select
    End Sub

    ''' <summary>
    ''' Clears the supplier on anonymous unloading operations and prunes subjects that commit no
    ''' operation. Subjects are pruned against Operazioni as it stands at the call.
    ''' </summary>
    Public Overridable Sub OperazioniAnonime()
        'Per gli operazioni anonime non apetto codice ditta e nome, ma non possiamo togliere solo quelle in cui manca il fornitore
        'perchè il documento potrebbe anche essere un reso su acquisto: non possiamo fare reso a noi stessi!!!!!

        'Soluzione: togliere il fornitore solo sulle CASD e USSD tutti prodotti scarichi
        '           tutti gli altri casi verifica dopo la decodifica sul fornitore fittizio e segnalazione già emessa in fase
        '           di lettura dati e verifica

        '============================================================
        'Unità Locale distinta 
        '19/03/2018

        '   Salve,
        '    in merito alla questione della trasmissione SIAN di operazioni che NON prevedono codici di "Ragone sociale e codice fiscale", abbiamo scaricato le informazioni la scorsa settimana e confermo che le operazioni sono queste :"IMBO" "SVIN" "SFEC" "ETIC" "DOLC" "ACID" "BABS" "ACET" "SCDS" "SPAB" "AVLT" "PIGI" "APRT".
        'ATTENZIONE :Per le operazioni "GTNA" anche se manca il tipo Operazione al vecchio SIAN ora nel manifesto telematico e nel tracciato Standard (oltre a non richiedere ragione sociale e codice fiscale, ) si richiede in aggiunta che tale operazione possa non comprendere numero di riga del documento.
        '============================================================
        '17/03/2020
        'A. seguito della più recente versione del tracciato standard  si legge : 
        '1. anonimato * Per il Fornitore, la regola è invertita: i dati anagrafici del fornitore NON saranno richiesti per quelle operazioni che non prevedono il "Numero 
        'Manifesto" del fornitore. Vi segnalo sul tracciato excel la nuova formulazione e le nuova condizione di obbligatorietà.

        'La syntiesi è la seguente :

        '" Inviare sempre le informazioni sul fornitore per quelle operazioni in cui è prevista la trasmissione del Numero Manifesto del soggetto o lasciare vuoto negli altri casi. "
        '"negli altri casi" localizza qualsiasi caso di anonimato e di fornitori non noti in copro in precedenza.
        '============================================================

        '----------------
        'Si eliminano dai soggetti quelli che non sono committenti di nessuna operazione
        Dim AllProd As Boolean = True
        ' Only CASD and USSD without committente lose the supplier, and only when every product
        ' has StatoFisico "2". An operation with no products also qualifies, because AllProd
        ' starts True.
        For Each oper As cOperazione In Me.Operazioni
            If oper.CodCommittente = "" Then
                If oper.OperationType = "CASD" OrElse oper.OperationType = "USSD" Then
                    For Each prod As cProdotto In oper.Prodotto
                        If prod.StatoFisico <> "2" Then
                            AllProd = False
                        End If
                    Next
                    If AllProd Then
                        oper.CodFornitore = ""
                    End If
                End If
            End If
            ' Reset for each operation so that one failing operation does not block the next.
            AllProd = True
        Next

        ' ToList iterates a copy, so removing from Soggetti inside the loop does not break the
        ' enumeration.
        For Each sogg As cSoggetto In Soggetti.ToList
            ' Only the committente is checked, so a subject referenced solely as supplier is
            ' removed too.
            If (From oper As cOperazione In Operazioni Where oper.CodCommittente = sogg.CodiceSoggetto).Count = 0 Then
                Soggetti.Remove(sogg)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Moves the operation to the next letter suffix when a document is split.
    ''' SuffissoNumeroEsterno is ByRef so the caller carries the current letter into the next chunk.
    ''' The EvidenziaDoc10Righe parameter hides the field of the same name.
    ''' </summary>
    Public Overridable Sub ControllaNumeroRigheDocumenti(ByVal EvidenziaDoc10Righe As Boolean, ByRef oper As cOperazione, ByRef OrdineArticolo As Integer, ByRef SuffissoNumeroEsterno As String, rwO As DataRow)
        If SuffissoNumeroEsterno = "/B" Then
            SuffissoNumeroEsterno = "/C"
            ' Dropping the last two characters assumes the number already ends in the current
            ' suffix, so "...15/B" becomes "...15/C".
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/C" Then
            SuffissoNumeroEsterno = "/D"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/D" Then
            SuffissoNumeroEsterno = "/E"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/E" Then
            SuffissoNumeroEsterno = "/F"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/F" Then
            SuffissoNumeroEsterno = "/G"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/G" Then
            SuffissoNumeroEsterno = "/H"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/H" Then
            SuffissoNumeroEsterno = "/I"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/I" Then
            SuffissoNumeroEsterno = "/L"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/L" Then
            SuffissoNumeroEsterno = "/M"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/M" Then
            SuffissoNumeroEsterno = "/N"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/N" Then
            SuffissoNumeroEsterno = "/O"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/O" Then
            SuffissoNumeroEsterno = "/P"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/P" Then
            SuffissoNumeroEsterno = "/Q"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/Q" Then
            SuffissoNumeroEsterno = "/R"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/R" Then
            SuffissoNumeroEsterno = "/S"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/S" Then
            SuffissoNumeroEsterno = "/T"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/T" Then
            SuffissoNumeroEsterno = "/U"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/U" Then
            SuffissoNumeroEsterno = "/V"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        ElseIf SuffissoNumeroEsterno = "/V" Then
            SuffissoNumeroEsterno = "/Z"
            oper.NumeroOperazioneEsterno = oper.NumeroOperazioneEsterno.Substring(0, oper.NumeroOperazioneEsterno.Length - 2) & SuffissoNumeroEsterno
        Else
            SuffissoNumeroEsterno = "/B"
            oper.NumeroOperazioneEsterno &= SuffissoNumeroEsterno
        End If
        ' Each chunk restarts article ordering from zero.
        OrdineArticolo = 0
        If EvidenziaDoc10Righe Then
            InserisciSegnalazione(String.Format("Il documento {0} {1} {2} {3} contiene più di 10 righe, verrà trasmesso in operazioni distinte.", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim), NTSCStr(rwO("tm_anno")).Trim, NTSCStr(rwO("tm_serie")).Trim, NTSCInt(rwO("tm_numdoc"))), False)
        End If
    End Sub
End Class
