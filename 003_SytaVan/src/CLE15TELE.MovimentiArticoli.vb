' Turns the warehouse movements read for a company, warehouse, operation type and date range into
' register operations for a telematic file, and into print rows. Rows come in ordered by document:
' a change of year, series, type or number starts a new document, resets the per-document counters
' and adds a caption to ListaOperazioni. Each row then yields one Stampe print row and one
' product, which is merged into a new or existing entry of the shared Operazioni list. After the
' loop, the operations are checked, optionally anonymised, and written to the file; the print rows
' are then stored under instid.
Imports SytaVan.CLN__STD
Imports SytaVan.CLU_STRUTTUREDATI
Imports SytaVan.CLDP__STD
Imports SytaVan.CLE__STD
Imports SytaVan.CLD15TELE
Imports SytaVan.CLDBASEDB

Partial Public Class CLE15TELE
    Inherits CLE__BASE

    ''' <summary>
    ''' Fills the class-level Operazioni and stampa lists and appends document captions to
    ''' ListaOperazioni. A document whose rows raise a warning gets " *" on its caption. When
    ''' Definitiva is true, each movement row is marked as definitively printed as soon as it is
    ''' processed.
    ''' </summary>
    Public Overridable Sub MovimentiArticoli(ByVal instid As Integer, ByVal Percorso As String, ByVal Definitiva As Boolean, ByVal NomeFile As String,
                                             ByVal Tipobf As Integer, ByVal datini As String, ByVal datfin As String,
                                             ByRef ListaOperazioni As List(Of String), ByVal EvidenziaDoc10Righe As Boolean, ByVal UMCartoneScatola As String,
                                             ByVal bOperazioniAnonime As Boolean, ByVal Magazzino As Integer,
                                             ByVal FamigliaConfezioni As String, ByVal bConfezionatoSenzaCertificato As Boolean)

        Dim ds As DataSet
        Dim InfoStampa As Stampe
        Dim oProdotto As cProdotto
        Dim oOperazione As cOperazione
        ' nRigheAgg, numOperazione, posPrecedente and posPrecedenteReale are per-document
        ' counters, reset at each new document. contadoc counts documents across the whole run.
        Dim nRigheAgg, numOperazione, posPrecedente, contadoc As Integer
        Dim annoCorrente, posPrecedenteReale As Integer
        Dim serieDocCorrente, TipoDoc As String
        Dim numDocCorrente As Integer
        Dim QuantMovimento As Decimal
        Dim bInclude As Boolean
        Dim strDocCorrente As String
        Dim TotUMQuant As Decimal
        Dim SuffissoNumeroEsterno As String

        ds = New DataSet

        'Leggo i movimenti
        If oCldTele.LeggiMovimenti(strDittaCorrente, Magazzino, Tipobf, datini, datfin, FamigliaConfezioni, ds) Then
            ' The warning flag is cleared before the loop so that only warnings raised while
            ' processing rows mark a document.
            Segnalazione = False

            SuffissoNumeroEsterno = ""
            For Each drMovimento As DataRow In ds.Tables("MOVMAG").Rows
                ' Rows of one document must be contiguous. If they are interleaved, a document is
                ' opened again: contadoc grows and a duplicate caption is added.
                If annoCorrente <> NTSCInt(drMovimento("tm_anno")) Or
                    serieDocCorrente <> NTSCStr(drMovimento("tm_serie")) Or
                    TipoDoc <> NTSCStr(drMovimento("tm_tipork")) Or
                    numDocCorrente <> NTSCInt(drMovimento("tm_numdoc")) Then

                    'Sono su un documento diverso quindi se sono qui aumento il contatore dei documenti stampati e ciclo
                    'per stamparne altri
                    contadoc += 1

                    'salvo la chiave del documento corrente
                    annoCorrente = NTSCInt(drMovimento("tm_anno"))
                    serieDocCorrente = NTSCStr(drMovimento("tm_serie"))
                    TipoDoc = NTSCStr(drMovimento("tm_tipork"))
                    numDocCorrente = NTSCInt(drMovimento("tm_numdoc"))

                    ' The caption shows "number del date" when there is no series, and
                    ' "number/series del date" otherwise. For example, number 12 with series "A"
                    ' becomes "12/A del" followed by the date.
                    If NTSCStr(drMovimento("tm_serie")).Trim = "" Then
                        strDocCorrente = NTSCStr(drMovimento("tb_hhcodope")) + ": " + NTSCStr(drMovimento("tb_destpbf")) + " - " + NTSCStr(drMovimento("tm_numdoc")) + " del " + NTSCDate(drMovimento("tm_datdoc")).ToShortDateString
                    Else
                        strDocCorrente = NTSCStr(drMovimento("tb_hhcodope")) + ": " + NTSCStr(drMovimento("tb_destpbf")) + " - " + NTSCStr(drMovimento("tm_numdoc")) + "/" + NTSCStr(drMovimento("tm_serie")) + " del " + NTSCDate(drMovimento("tm_datdoc")).ToShortDateString
                    End If

                    If NTSCStr(drMovimento("tm_hhcommittente")).Trim = "S" Then
                        strDocCorrente += " Committente"
                    End If

                    'Aggiungo l'asterisco di segnalazione
                    If Segnalazione Then
                        ' At this point the last caption belongs to the previous document. Its
                        ' warnings are marked before the new caption is appended. The final
                        ' document is handled after the loop.
                        ListaOperazioni(ListaOperazioni.Count - 1) += " *"
                    End If

                    'Aggiungo il documento corrente alle operazioni stampabili
                    ListaOperazioni.Add(strDocCorrente)
                    Segnalazione = False

                    'inizializzo i contatori
                    nRigheAgg = 0
                    numOperazione = 1
                    posPrecedenteReale = 0
                    posPrecedente = 0
                    bInclude = False
                    SuffissoNumeroEsterno = ""
                    ' The subject check feeds bInclude, which later decides whether tm_conto is
                    ' written as supplier code. It is skipped for types C and F and for exemption
                    ' code "3". The principal's account, when present, is checked before the
                    ' document's own account.
                    If NTSCStr(drMovimento("tm_tipork")) <> "C" AndAlso NTSCStr(drMovimento("tm_tipork")) <> "F" _
                        AndAlso NTSCStr(drMovimento("tm_codhhod")).Trim <> "3" Then
                        If NTSCInt(drMovimento("tm_hhcontocommit")) > 0 Then
                            ControllaSoggetto(NTSCInt(drMovimento("tm_hhcontocommit")), AziendaPiva, AziendaCodFisc, bInclude)
                        End If
                        ControllaSoggetto(NTSCInt(drMovimento("tm_conto")), AziendaPiva, AziendaCodFisc, bInclude)
                    End If
                End If

                ' The absolute value feeds the quantities. The original sign of mm_quant is read
                ' again further down to choose between load and unload.
                QuantMovimento = NTSCDec(drMovimento("mm_quant"))
                If QuantMovimento < 0 Then
                    QuantMovimento = Math.Abs(QuantMovimento)
                    InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} la quantità è negativa. La riga sarà inclusa nel file telematico come positiva. ", TraduciTipoDocumento(NTSCStr(drMovimento("tm_tipork")).Trim), NTSCStr(drMovimento("tm_anno")).Trim, NTSCStr(drMovimento("tm_serie")).Trim, NTSCInt(drMovimento("tm_numdoc")), NTSCInt(drMovimento("mm_riga"))))
                End If

                'Istanzio l'oggetto che mi servirà x stamparmi il cartaceo
                InfoStampa = New Stampe
                ' NumOperazione on the print row is the document ordinal contadoc, not the row
                ' counter numOperazione.
                InfoStampa.Conto = NTSCInt(drMovimento("tm_conto"))

                'inserisco il numero del documento al quale si riferisce il dettaglio
                InfoStampa.NumOperazione = contadoc
                'inserisco il numero della riga di origine del vaso vinario
                InfoStampa.RigaOperazione = NTSCInt(drMovimento("mm_riga"))

                '   _
                '  / |
                ' /_ |
                '   ||
                '   ||
                ' __||__
                ' \    /
                '  \  /
                '   \/
                '   Vasi Vinari
                GestioneVasiVinari(drMovimento)

                GestioneVigna(drMovimento)

                '   _
                '  / |
                ' /_ |
                '   ||
                '   ||
                ' __||__
                ' \    /
                '  \  /
                '   \/
                '   Certificati
                GestioneLotto(drMovimento, UMCartoneScatola, QuantMovimento)

                ' The tuple carries, in order, the certificate telematic id (Item1), certificate
                ' number (Item2), lot number (Item3) and telematic id (Item4). Item1 also serves
                ' as the product article code.
                Dim infocert As Tuple(Of String, String, String, String, String, Short, Decimal)
                infocert = GestioneIdTelematico(drMovimento, bConfezionatoSenzaCertificato)
                ' The lookup probe carries only the id, so a product registry entry is added when
                ' no entry matching this id is present yet.
                Dim anagrafica As New cAnagraficaProdotto
                anagrafica.id = infocert.Item1
                If Not AnagraficaProdotti.Contains(anagrafica) Then
                    AggiungeAnagraficaProdotto(drMovimento, bConfezionatoSenzaCertificato)
                End If

                '   _
                '  / |
                ' /_ |
                '   ||
                '   ||
                ' __||__
                ' \    /
                '  \  /
                '   \/
                '   Informazioni di Stampa

                'Imposto il tipo di documento
                InfoStampa.Documento = TraduciTipoDocumento(NTSCStr(drMovimento("tm_tipork"))) + " n. "
                If NTSCStr(drMovimento("tm_serie")).Trim = "" Then
                    InfoStampa.Documento += NTSCStr(drMovimento("tm_numdoc")) + " del " + NTSCDate(drMovimento("tm_datdoc")).ToShortDateString
                Else
                    InfoStampa.Documento += NTSCStr(drMovimento("tm_numdoc")) + "/" + NTSCStr(drMovimento("tm_serie")) + " del " + NTSCDate(drMovimento("tm_datdoc")).ToShortDateString
                End If

                'Imposto Articolo
                InfoStampa.Articolo = NTSCStr(drMovimento("mm_codart"))

                ' The category description is fetched with a table lookup on every row, even when
                ' the category repeats.
                InfoStampa.CategoriaArticolo = NTSCStr(drMovimento("ar_hhcodcategoria")) + ": " + NTSCStr(oCldTele.GetCampoTabella("TABHHCT", "tb_deshhct", "tb_codhhct=" + CStrSQL(drMovimento("ar_hhcodcategoria"))))
                'Imposto Certificato
                InfoStampa.IdTelematicoCert = infocert.Item1
                'Imposto Id Telematico
                InfoStampa.IdTelematico = infocert.Item4
                'Imposto Num Certificato
                InfoStampa.NumCertificato = infocert.Item2
                'Imposto Num lotto
                InfoStampa.NumLotto = infocert.Item3
                'Imposto num Lotto
                InfoStampa.Lotto = NTSCInt(drMovimento("mm_lotto"))
                'Imposto descrizione tipo operazione
                InfoStampa.TipoDocumento = NTSCStr(drMovimento("tb_hhcodope")) + ": " + NTSCStr(drMovimento("tb_destpbf"))
                'Imposto Vasca o Serbatoio etc
                InfoStampa.ElencoVasi = NTSCStr(drMovimento("mm_hhelencovasi"))

                'Imposto Quantita in base al tipo di Operazione
                TotUMQuant = ControlloUMCategoria(drMovimento, QuantMovimento)
                ' Load or unload depends on the original sign and on tb_esist. A positive quantity
                ' with tb_esist 0 or 1 is a load, and any other tb_esist makes it an unload. A
                ' negative quantity swaps the two. For example, mm_quant -5 with tb_esist 1 puts 5
                ' (converted by ControlloUMCategoria) in Scarico.
                If NTSCDec(drMovimento("mm_quant")) < 0 Then
                    If NTSCInt(drMovimento("tb_esist")) = 1 Or NTSCInt(drMovimento("tb_esist")) = 0 Then
                        InfoStampa.Scarico = TotUMQuant
                        InfoStampa.Carico = 0
                    Else
                        InfoStampa.Scarico = 0
                        InfoStampa.Carico = TotUMQuant
                    End If
                Else
                    If NTSCInt(drMovimento("tb_esist")) = 1 Or NTSCInt(drMovimento("tb_esist")) = 0 Then
                        InfoStampa.Scarico = 0
                        InfoStampa.Carico = TotUMQuant
                    Else
                        InfoStampa.Scarico = TotUMQuant
                        InfoStampa.Carico = 0
                    End If
                End If

                oOperazione = New cOperazione
                oOperazione.OperationType = NTSCStr(drMovimento("tb_hhcodope"))
                oOperazione.TipoDocumento = NTSCStr(drMovimento("tm_tipork")).Trim
                oOperazione.AnnoDocumento = NTSCInt(drMovimento("tm_anno"))
                oOperazione.SerieDocumento = NTSCStr(drMovimento("tm_serie")).Trim
                oOperazione.NumeroDocumento = NTSCInt(drMovimento("tm_numdoc"))

                'Imposto Codont se e' Committente
                If NTSCStr(drMovimento("tm_hhcommittente")) = "S" Then
                    ' For a principal-side document, the code is the principal account when set,
                    ' otherwise the document account. The principal's name is appended to the
                    ' printed operation description.
                    If NTSCInt(drMovimento("tm_hhcontocommit")) > 0 Then
                        oOperazione.CodCommittente = NTSCStr(drMovimento("tm_hhcontocommit"))
                    Else
                        oOperazione.CodCommittente = NTSCStr(drMovimento("tm_conto"))
                    End If
                    InfoStampa.TipoDocumento += " - Commit.: " + oOperazione.CodCommittente + " " + oCldTele.GetCampoTabella("anagra", "an_descr1", String.Format("codditt = {0} AND an_conto={1}", CStrSQL(strDittaCorrente), oOperazione.CodCommittente))
                Else
                    oOperazione.CodCommittente = ""
                End If

                ' Runs before the Operazioni lookup, with the counters and SuffissoNumeroEsterno
                ' passed along, so any key fields it sets are in place when the operation is
                ' searched for.
                ValutaOperazioni(oOperazione, numOperazione, posPrecedente, posPrecedenteReale, nRigheAgg, SuffissoNumeroEsterno, drMovimento, infocert.Item1)

                oOperazione.DataOperazione = NTSCDate(drMovimento("tm_datdoc"))

                ' Once nRigheAgg reaches 10, the row-count check runs before the lookup, so any
                ' change it makes to the operation affects which existing entry, if any, is
                ' matched.
                Dim nuovaOperazione As Boolean = True
                If nRigheAgg >= 10 Then
                    ControllaNumeroRigheDocumenti(EvidenziaDoc10Righe, oOperazione, nRigheAgg, SuffissoNumeroEsterno, drMovimento)
                End If

                'Controllo se e' presente in lista
                If Operazioni.Contains(oOperazione) Then
                    ' When an equal operation already exists, the stored instance is reused. The
                    ' fields assigned below then overwrite it with this row's values, so the last
                    ' row of the group wins.
                    oOperazione = Operazioni.Item(Operazioni.IndexOf(oOperazione))
                    nuovaOperazione = False
                End If

                oOperazione.EsoneroDeroga = NTSCStr(drMovimento("tm_codhhod")).Trim()
                ' Types C and F are always written with exemption code "3" and no supplier.
                If NTSCStr(drMovimento("tm_tipork")) = "C" OrElse NTSCStr(drMovimento("tm_tipork")) = "F" Then
                    oOperazione.EsoneroDeroga = "3"
                    oOperazione.CodFornitore = ""
                Else
                    ' The supporting document number is chosen in this order:
                    ' NumeroGiustificativo, then NumeroArc, then tm_alfpar plus tm_numpar dated
                    ' tm_datpar, and finally series plus document number. For example, series "A"
                    ' and number 12 give "A12" with tm_datdoc as its date.
                    If NTSCStr(drMovimento("NumeroGiustificativo")).Trim > "" Then
                        oOperazione.NumGiustificativo = NTSCStr(drMovimento("NumeroGiustificativo"))
                        oOperazione.DataGiustificativo = NTSCDate(drMovimento("tm_datdoc"))
                    ElseIf NTSCStr(drMovimento("NumeroArc")).Trim > "" Then
                        oOperazione.NumGiustificativo = NTSCStr(drMovimento("NumeroArc"))
                        oOperazione.DataGiustificativo = NTSCDate(drMovimento("tm_datdoc"))
                    ElseIf NTSCInt(drMovimento("tm_numpar")) <> 0 Then
                        oOperazione.NumGiustificativo = NTSCStr(drMovimento("tm_alfpar")).Trim & NTSCStr(drMovimento("tm_numpar"))
                        oOperazione.DataGiustificativo = NTSCDate(drMovimento("tm_datpar"))
                    Else
                        oOperazione.NumGiustificativo = NTSCStr(drMovimento("tm_serie")).Trim & NTSCStr(drMovimento("tm_numdoc"))
                        oOperazione.DataGiustificativo = NTSCDate(drMovimento("tm_datdoc"))
                    End If
                    oOperazione.CodFornitore = ""
                    ' The supplier code is filled when the subject check did not set bInclude, and
                    ' always for CASD and USSD.
                    If (Not bInclude OrElse oOperazione.OperationType = "CASD") OrElse oOperazione.OperationType = "USSD" Then
                        oOperazione.CodFornitore = NTSCStr(drMovimento("tm_conto"))
                    End If
                End If
                oOperazione.soggettoNonAnagrafico = ""

                'Inserisco le note per le operazioni dove tebox_hhcodhhod e' presente
                If (NTSCStr(drMovimento("tm_tipork")) Like "[ABCNLM]") Then
                    'Non inserisco le Note per la ROL e PAS
                    oOperazione.Note = ""
                Else
                    ' Overlong notes only raise a warning. The text itself is not cut to 250
                    ' characters.
                    oOperazione.Note = NTSCStr(drMovimento("tm_note"))
                    If oOperazione.Note.Length > 250 Then
                        InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} le note sono troppo lunghe: max 250 caratteri.", TraduciTipoDocumento(NTSCStr(drMovimento("tm_tipork")).Trim), NTSCStr(drMovimento("tm_anno")).Trim, NTSCStr(drMovimento("tm_serie")).Trim, NTSCInt(drMovimento("tm_numdoc"))))
                    End If
                    ' When the notes contain one of the listed punctuation marks,
                    ' ControllaValiditaNote decides the outcome. "N" warns only, "S" warns and
                    ' replaces each mark with a space, and "C" replaces silently. Any other value
                    ' leaves the notes unchanged.
                    If ValidaRegEx(oOperazione.Note, "[\’\.\-\'\""\\\/]") Then
                        If ControllaValiditaNote = "N" Then
                            InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} le note contengono caratteri non validi: non inserire all'interno del campo note i seguenti caratteri ( ’ . - ' "" \ / ).", TraduciTipoDocumento(NTSCStr(drMovimento("tm_tipork")).Trim), NTSCStr(drMovimento("tm_anno")).Trim, NTSCStr(drMovimento("tm_serie")).Trim, NTSCInt(drMovimento("tm_numdoc"))))
                        End If
                        If ControllaValiditaNote = "S" Then
                            InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} le note contengono caratteri non validi: non inserire all'interno del campo note i seguenti caratteri ( ’ . - ' "" \ / ). I caratteri non validi vengono sostituiti con uno spazio.", TraduciTipoDocumento(NTSCStr(drMovimento("tm_tipork")).Trim), NTSCStr(drMovimento("tm_anno")).Trim, NTSCStr(drMovimento("tm_serie")).Trim, NTSCInt(drMovimento("tm_numdoc"))))
                            oOperazione.Note = oOperazione.Note.Replace("'", " ").Replace("""", " ").Replace("\", " ").Replace("/", " ").Replace("’", " ").Replace(".", " ").Replace("-", " ")
                        End If
                        If ControllaValiditaNote = "C" Then
                            oOperazione.Note = oOperazione.Note.Replace("'", " ").Replace("""", " ").Replace("\", " ").Replace("/", " ").Replace("’", " ").Replace(".", " ").Replace("-", " ")
                        End If
                    End If
                End If
                If nuovaOperazione Then
                    ' A reused operation keeps its existing product list, so products from earlier
                    ' rows stay attached.
                    oOperazione.Prodotto = New List(Of cProdotto)
                End If


                'Inserimento dei prodotti nell'operazione
                oProdotto = New cProdotto
                oProdotto.Articolo = infocert.Item1
                oProdotto.TipoOperazione = oOperazione.OperationType
                oProdotto.StatoFisico = NTSCStr(drMovimento("ar_hhcodstatofisico"))
                Dim aggiungiProdotto As Boolean = False
                ' The vessel list is split on ";" and non-numeric parts are dropped, so "3;x;7"
                ' gives "3" and "7". Without a list, mm_hhvasca is used only when it is above
                ' zero.
                If NTSCStr(drMovimento("mm_hhelencovasi")) > "" Then
                    For Each Vasca As String In NTSCStr(drMovimento("mm_hhelencovasi")).Split(";"c)
                        If IsNumeric(Vasca) Then
                            oProdotto.CodRecipiente.Add(NTSCStr(Vasca))
                        End If
                    Next
                ElseIf NTSCInt(drMovimento("mm_hhvasca")) > 0 Then
                    oProdotto.CodRecipiente.Add(NTSCStr(drMovimento("mm_hhvasca")))
                End If

                ' GIIN products get position 1 before the lookup. Other products receive the row
                ' counter only after they turn out to be new.
                If oOperazione.OperationType = "GIIN" Then
                    oProdotto.Posizione = 1
                End If

                ' For a product that already exists in a GIIN operation, this row's vessels are
                ' appended to the stored product even if they repeat. For other operation types
                ' the stored product is reused without adding vessels.
                If oOperazione.Prodotto.Contains(oProdotto) Then
                    oProdotto = oOperazione.Prodotto.Item(oOperazione.Prodotto.IndexOf(oProdotto))
                    'aggiungo eventuale vasca all'elenco del prodotto anche se già presente
                    If oOperazione.OperationType = "GIIN" Then
                        If NTSCStr(drMovimento("mm_hhelencovasi")) > "" Then
                            For Each Vasca As String In NTSCStr(drMovimento("mm_hhelencovasi")).Split(";"c)
                                If IsNumeric(Vasca) Then
                                    oProdotto.CodRecipiente.Add(NTSCStr(Vasca))
                                End If
                            Next
                        ElseIf NTSCInt(drMovimento("mm_hhvasca")) > 0 Then
                            oProdotto.CodRecipiente.Add(NTSCStr(drMovimento("mm_hhvasca")))
                        End If
                    End If
                Else
                    oProdotto.Articolo = infocert.Item1
                    ' Category "08" always gets effective alcohol 0, whatever the row holds.
                    If NTSCStr(drMovimento("ar_hhcodcategoria")) = "08" Then
                        oProdotto.TitoloAlcolEff = 0
                    Else
                        oProdotto.TitoloAlcolEff = NTSCDec(drMovimento("mm_hhalcoleff"))
                    End If
                    oProdotto.TitoloAlcolPot = NTSCDec(drMovimento("mm_hhalcolpot"))
                    oProdotto.TitoloAlcoTot = NTSCDec(drMovimento("mm_hhalcoltot"))
                    oProdotto.MassaVolumica = NTSCDec(drMovimento("mm_hhmassavol"))

                    ' Position and real position both start as the row counter.
                    ' ControlliAggiuntivi receives aggiungiProdotto to know whether the product
                    ' was just appended.
                    oProdotto.Posizione = numOperazione
                    oProdotto.PosizioneReale = numOperazione
                    oOperazione.Prodotto.Add(oProdotto)
                    aggiungiProdotto = True

                End If

                ' The quantity accumulates, so rows merged into one product sum their converted
                ' quantities.
                oProdotto.Quantita += TotUMQuant

                ' A batch reference is added only for rows with a lot above zero whose physical
                ' state is not "1".
                If NTSCInt(drMovimento("mm_lotto")) > 0 AndAlso NTSCStr(drMovimento("ar_hhcodstatofisico")).Trim <> "1" Then
                    oProdotto.Partita.Add(ComponiPartita(NTSCStr(drMovimento("mm_codart")), NTSCStr(drMovimento("tm_tipork")), NTSCInt(drMovimento("tm_anno")), NTSCStr(drMovimento("tm_serie")), NTSCInt(drMovimento("tm_numdoc")), NTSCInt(drMovimento("mm_riga"))))
                End If

                'Controlli Aggiuntivi
                ControlliAggiuntivi(oProdotto, oOperazione, numOperazione, posPrecedenteReale, nRigheAgg, drMovimento, aggiungiProdotto)


                'Inserisco l'operazione nella lista
                If nuovaOperazione Then
                    ' New operations are appended only after all their fields and their first
                    ' product are set.
                    Operazioni.Add(oOperazione)
                End If

                'Inserisco l'oggetto stampa nella lista di stampa
                stampa.Add(InfoStampa)

                'Incremento il contatore delle operazioni
                numOperazione += 1

                'Aggiorno il progressivo di stampa sul movimento
                If Definitiva Then
                    ' The row is marked while the loop is still running, before the file is
                    ' generated.
                    oCldTele.AggiornaMovDefinitivo(strDittaCorrente, drMovimento)
                End If

            Next
            ' Marks the last document's caption, which the change-of-document step never reaches.
            If Segnalazione Then ListaOperazioni(ListaOperazioni.Count - 1) += " *"
        End If

        ' Operazioni is a class field, so it is checked even when reading the movements failed.
        ' Any operations already in the list are still written.
        If Operazioni.Count > 0 Then
            ControlloSintassiOperazioni()
            If bOperazioniAnonime Then
                OperazioniAnonime()
            End If
            ' The note states the period and, when Tipobf is above zero, the operation code looked
            ' up for that type.
            Dim nota As String = String.Format("Periodo {0} - {1}", datini, datfin)
            If Tipobf > 0 Then
                nota &= String.Format(" Operazione {0}", oCldTele.GetCampoTabella("tabtpbf", "tb_hhcodope", "tb_codtpbf = " & Tipobf))
            End If
            GeneraFileTelematico(Percorso, NomeFile, nota)
            ' The print rows are stored only after the file has been generated.
            oCldTele.RigheStampa(strDittaCorrente, instid, stampa)

        End If
    End Sub

End Class
