' Validates telematic register data held by the class and writes it out as an XML file.
' ControlloVasche checks one document row's tank codes against its product category and the summed
' tank capacity. ControlloSintassiOperazioni walks Operazioni and, for each operation type, checks
' how many products sit at each position. For some types it also compares quantity, vintage and
' DOP code between two positions, using the private helpers below. Every problem is recorded
' through InserisciSegnalazione rather than thrown. GeneraFileTelematico does not call these
' checks; it hands the class collections to cTelematicoXml and records any XML errors the same
' way.
Imports System.IO

Partial Public Class CLE15TELE
    Inherits CLE__BASE

    ''' <summary>
    ''' Convenience overload that runs the full check, including the rules on whether a tank must or
    ''' must not be given.
    ''' </summary>
    Public Overridable Function ControlloVasche(prodOp As cProdotto, rwO As DataRow) As Boolean
        Return ControlloVasche(prodOp, rwO, False)
    End Function
    ''' <summary>
    ''' The result turns False only when a tank presence rule fails; a capacity shortfall is
    ''' reported but leaves the result True. Passing bSoloCapacita = True skips the presence rules
    ''' and goes straight to the capacity check.
    ''' </summary>
    Public Overridable Function ControlloVasche(prodOp As cProdotto, rwO As DataRow, bSoloCapacita As Boolean) As Boolean

        ' codici categoria obbligatoria
        Dim sListaVasche As String = "|11|16|17|18|101|102|103|104|105|106|107|"
        Dim bEsito As Boolean = True
        If bSoloCapacita = False Then
            ' The category is wrapped in pipes before searching, so only whole codes match:
            ' category 10 becomes "|10|", which is not found even though "|101|" contains "10". A
            ' row with no tank whose category is outside the list is reported as missing its tank.
            If prodOp.CodRecipiente.Count = 0 AndAlso sListaVasche.IndexOf("|" & NTSCStr(rwO("ar_hhcodcategoria")) & "|") = -1 Then
                Me.InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} manca il numero vasca. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim), NTSCStr(rwO("tm_anno")).Trim, NTSCStr(rwO("tm_serie")).Trim, NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                bEsito = False
            End If

            ' The opposite case: a row that has tanks, a category inside the list and StatoFisico
            ' other than "1" is reported as having a tank it should not have.
            If prodOp.CodRecipiente.Count > 0 AndAlso prodOp.StatoFisico <> "1" AndAlso Not (sListaVasche.IndexOf("|" & NTSCStr(rwO("ar_hhcodcategoria")) & "|") < 0) Then
                Me.InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} non deve essere indicata la vasca. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim), NTSCStr(rwO("tm_anno")).Trim, NTSCStr(rwO("tm_serie")).Trim, NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))
                bEsito = False
            End If
        End If

        ' Capacity is checked only when the presence rules passed, or were skipped.
        If bEsito Then
            Dim qta As Decimal = 0
            For Each sVasca As String In prodOp.CodRecipiente
                If VasiVinari.ContainsKey(sVasca) Then
                    ' Tank codes not found in VasiVinari add nothing. Each known volume is
                    ' multiplied by 100 before summing, so tanks of volume 50 and 30 give qta =
                    ' 8000.
                    qta += VasiVinari(sVasca).Volume * 100
                End If
            Next
            ' When qta is 0 (no tanks, or none known), the check is skipped entirely. With qta =
            ' 8000, a quantity of 8500 is reported and 8000 is not.
            If qta > 0 AndAlso prodOp.Quantita > qta Then
                Me.InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} alla riga {4} la capacità della vasca {5} non è sufficiente per la quantità {6}. ", TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim), NTSCStr(rwO("tm_anno")).Trim, NTSCStr(rwO("tm_serie")).Trim, NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga")), qta.ToString("N3"), prodOp.Quantita.ToString("N3")))
            End If
        End If
        Return bEsito
    End Function

    ''' <summary>
    ''' Counts the operation's products whose Posizione equals Indice. In both modes, a count below
    ''' Occorrenze is reported; the messages differ only in the "almeno" wording and in singular or
    ''' plural. Callers use Occorrenze = 0 to forbid a position.
    ''' </summary>
    Private Sub ControlloIndiceProdotto(ope As cOperazione, Indice As Integer, Occorrenze As Integer, Multipli As Boolean, TipoRiga As String)
        Dim iConteggio As Integer = ope.Prodotto.Where(Function(f) f.Posizione = Indice).Count
        If Multipli Then
            If iConteggio < Occorrenze Then
                If Occorrenze > 1 Then
                    InserisciSegnalazione(String.Format("L'operazione {0}, documento {1} {2} {3} {4}, deve avere almeno {5} prodotti {6} (Indice prodotto telematico = {7}). ", ope.OperationType, TraduciTipoDocumento(ope.TipoDocumento), ope.AnnoDocumento, ope.SerieDocumento, ope.NumeroDocumento, Occorrenze, TipoRiga, Indice))
                Else
                    InserisciSegnalazione(String.Format("L'operazione {0}, documento {1} {2} {3} {4}, deve avere almeno {5} prodotto {6} (Indice prodotto telematico = {7}). ", ope.OperationType, TraduciTipoDocumento(ope.TipoDocumento), ope.AnnoDocumento, ope.SerieDocumento, ope.NumeroDocumento, Occorrenze, TipoRiga, Indice))
                End If
            End If
        Else
            If iConteggio < Occorrenze Then
                If Occorrenze > 1 Then
                    InserisciSegnalazione(String.Format("L'operazione {0}, documento {1} {2} {3} {4}, deve avere {5} prodotti {6} (Indice prodotto telematico = {7}). ", ope.OperationType, TraduciTipoDocumento(ope.TipoDocumento), ope.AnnoDocumento, ope.SerieDocumento, ope.NumeroDocumento, Occorrenze, TipoRiga, Indice))
                Else
                    InserisciSegnalazione(String.Format("L'operazione {0}, documento {1} {2} {3} {4}, deve avere {5} prodotto {6} (Indice prodotto telematico = {7}). ", ope.OperationType, TraduciTipoDocumento(ope.TipoDocumento), ope.AnnoDocumento, ope.SerieDocumento, ope.NumeroDocumento, Occorrenze, TipoRiga, Indice))
                End If
            End If
            ' An excess is reported only when Occorrenze is 0. For example, AUCO and PERD pass
            ' position 2 with Occorrenze 0, so any product at position 2 is flagged. With
            ' Occorrenze 1, two products at the position pass silently.
            If Occorrenze = 0 AndAlso iConteggio > Occorrenze Then
                InserisciSegnalazione(String.Format("L'operazione {0}, documento {1} {2} {3} {4}, contiene più prodotti {5} rispetto a quanto previsto. ", ope.OperationType, TraduciTipoDocumento(ope.TipoDocumento), ope.AnnoDocumento, ope.SerieDocumento, ope.NumeroDocumento, TipoRiga))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses list order, not Posizione: the first product is taken as the unload and the second as
    ''' the load. With exactly one product, the load stays 0, so any non-zero quantity is reported.
    ''' With none, or more than two products, both stay 0 and nothing is reported.
    ''' </summary>
    Private Sub ControlloQuantitativi(ope As cOperazione)
        Dim qtaScarico As Decimal = 0
        Dim qtaCarico As Decimal = 0
        If ope.Prodotto.Count = 2 Then
            qtaScarico = ope.Prodotto(0).Quantita
            qtaCarico = ope.Prodotto(1).Quantita
        End If
        If ope.Prodotto.Count = 1 Then
            qtaScarico = ope.Prodotto(0).Quantita
        End If
        ' Absolute values are compared, so -100 unloaded against 100 loaded passes.
        If Math.Abs(qtaScarico) <> Math.Abs(qtaCarico) Then
            InserisciSegnalazione(String.Format("L'operazione {0}, documento {1} {2} {3} {4}, deve avere quantità scarico {5:N3} uguale alla quantità in carico {6:N3}", ope.OperationType, TraduciTipoDocumento(ope.TipoDocumento), ope.AnnoDocumento, ope.SerieDocumento, ope.NumeroDocumento, qtaScarico, qtaCarico))
        End If
    End Sub

    ''' <summary>
    ''' Takes the first product at each of the two positions and compares their AnagraficaProdotti
    ''' vintage codes. A position with no product, or with a blank article, leaves its vintage at 0.
    ''' </summary>
    Private Sub ControlloAnnata(ope As cOperazione, Indice1 As Integer, Indice2 As Integer)
        Dim annataScarico As Integer = 0
        Dim annataCarico As Integer = 0
        Dim ArticoloScarico As String = ""
        Dim ArticoloCarico As String = ""

        If ope.Prodotto.Where(Function(f) f.Posizione = Indice1).Count > 0 Then
            ArticoloScarico = ope.Prodotto.Where(Function(f) f.Posizione = Indice1).FirstOrDefault.Articolo
        End If
        If ope.Prodotto.Where(Function(f) f.Posizione = Indice2).Count > 0 Then
            ArticoloCarico = ope.Prodotto.Where(Function(f) f.Posizione = Indice2).FirstOrDefault.Articolo
        End If

        If Not String.IsNullOrWhiteSpace(ArticoloScarico) Then
            ' Each non-blank article is expected to exist in AnagraficaProdotti, because the
            ' lookup result is dereferenced directly.
            annataScarico = AnagraficaProdotti.Where(Function(f) f.id = ArticoloScarico).FirstOrDefault.AnnataCodice
        End If
        If Not String.IsNullOrWhiteSpace(ArticoloCarico) Then
            annataCarico = AnagraficaProdotti.Where(Function(f) f.id = ArticoloCarico).FirstOrDefault.AnnataCodice
        End If

        ' A missing load product leaves annataCarico at 0, so a mismatch is reported unless the
        ' unload side is also 0.
        If annataScarico <> annataCarico Then
            InserisciSegnalazione(String.Format("L'operazione {0}, documento {1} {2} {3} {4}, deve avere annata scarico ({5}) uguale all'annata in carico ({6})", ope.OperationType, TraduciTipoDocumento(ope.TipoDocumento), ope.AnnoDocumento, ope.SerieDocumento, ope.NumeroDocumento, annataScarico, annataCarico))
        End If
    End Sub

    ''' <summary>
    ''' Same lookup pattern as ControlloAnnata, but it compares CodDopIgp. A side with no product
    ''' compares as an empty string, so a product with a DOP code against a missing counterpart is
    ''' reported.
    ''' </summary>
    Private Sub ControlloCodiceDop(ope As cOperazione, Indice1 As Integer, Indice2 As Integer)
        Dim codiceScarico As String = ""
        Dim codiceCarico As String = ""
        Dim ArticoloScarico As String = ""
        Dim ArticoloCarico As String = ""

        If ope.Prodotto.Where(Function(f) f.Posizione = Indice1).Count > 0 Then
            ArticoloScarico = ope.Prodotto.Where(Function(f) f.Posizione = Indice1).FirstOrDefault.Articolo
        End If
        If ope.Prodotto.Where(Function(f) f.Posizione = Indice2).Count > 0 Then
            ArticoloCarico = ope.Prodotto.Where(Function(f) f.Posizione = Indice2).FirstOrDefault.Articolo
        End If

        If Not String.IsNullOrWhiteSpace(ArticoloScarico) Then
            codiceScarico = AnagraficaProdotti.Where(Function(f) f.id = ArticoloScarico).FirstOrDefault.CodDopIgp
        End If
        If Not String.IsNullOrWhiteSpace(ArticoloCarico) Then
            codiceCarico = AnagraficaProdotti.Where(Function(f) f.id = ArticoloCarico).FirstOrDefault.CodDopIgp
        End If

        If codiceScarico <> codiceCarico Then
            InserisciSegnalazione(String.Format("L'operazione {0}, documento {1} {2} {3} {4}, deve avere codice DOP scarico ({5}) uguale al codice DOP in carico ({6})", ope.OperationType, TraduciTipoDocumento(ope.TipoDocumento), ope.AnnoDocumento, ope.SerieDocumento, ope.NumeroDocumento, codiceScarico, codiceCarico))
        End If
    End Sub

    ''' <summary>
    ''' Position 1 is always the unloaded product; higher positions hold added or loaded products,
    ''' with numbers set per type. Operation types not listed here get no checks at all. TAGL
    ''' requires at least two unload products. DIST expects separate load products at positions 2
    ''' and 3.
    ''' </summary>
    Private Sub ControlloSintassiOperazioni()
        For Each ope As cOperazione In Operazioni
            Select Case ope.OperationType
                Case "ACET"
                    ControlloIndiceProdotto(ope, 1, 1, True, "in scarico")
                    ControlloIndiceProdotto(ope, 4, 1, False, "in carico")
                Case "ACID"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 3, 1, False, "in carico")
                Case "APRT"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 3, 1, False, "in carico")
                Case "ARMC"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, False, "aggiunto")
                    ControlloIndiceProdotto(ope, 3, 1, False, "in carico")
                Case "AUCO"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 0, False, "in scarico")
                Case "AVLT"
                    ControlloIndiceProdotto(ope, 1, 1, True, "in scarico")
                    ControlloIndiceProdotto(ope, 3, 1, False, "in carico")
                Case "BABS"
                    ControlloIndiceProdotto(ope, 1, 1, True, "in scarico")
                    ControlloIndiceProdotto(ope, 3, 1, False, "in carico")
                Case "CERT"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, False, "in carico")
                Case "DENT"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, False, "aggiunto")
                    ControlloIndiceProdotto(ope, 3, 1, False, "in carico")
                Case "DERI"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, False, "in carico")
                Case "DISA"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 3, 1, False, "in carico")
                Case "DIST"
                    ControlloIndiceProdotto(ope, 1, 1, True, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, False, "in carico")
                    ControlloIndiceProdotto(ope, 3, 1, False, "in carico (distillato testa-coda)")
                Case "DOLC"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, True, "aggiunto")
                    ControlloIndiceProdotto(ope, 3, 1, False, "in carico")
                Case "ELMC"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, False, "in carico")
                Case "ETIC"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, False, "in carico")

                    ' ControlloQuantitativi reads products by list order, so for ETIC and IMBO the
                    ' quantity comparison matches positions 1 and 2 only when the products are
                    ' stored in that order.
                    ControlloQuantitativi(ope)
                    ControlloAnnata(ope, 1, 2)
                    ControlloCodiceDop(ope, 1, 2)
                Case "EVAL"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, False, "aggiunto")
                    ControlloIndiceProdotto(ope, 3, 1, False, "in carico")
                Case "FRAB"
                    ControlloIndiceProdotto(ope, 1, 1, True, "in scarico")
                    ControlloIndiceProdotto(ope, 3, 1, False, "in carico")
                Case "FRGS"
                    ControlloIndiceProdotto(ope, 1, 1, True, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, False, "in carico")
                Case "IMBO"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, False, "in carico")

                    ControlloQuantitativi(ope)
                    ControlloAnnata(ope, 1, 2)
                    ControlloCodiceDop(ope, 1, 2)
                Case "LIEL"
                    ControlloIndiceProdotto(ope, 1, 1, True, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, True, "aggiunto")
                    ControlloIndiceProdotto(ope, 3, 1, False, "in carico")
                Case "PERD"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 0, False, "in scarico")
                Case "PIGI"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 4, 1, False, "in carico")
                    ' PIGI and SVIN compare vintage and DOP code between positions 1 and 4,
                    ' matching the load position they require; they do not compare quantities.
                    ControlloAnnata(ope, 1, 4)
                    ControlloCodiceDop(ope, 1, 4)
                Case "SCDS"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 3, 1, False, "in carico")
                Case "SCZC"
                    ControlloIndiceProdotto(ope, 1, 1, True, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, False, "in carico")
                Case "SFEC"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                Case "SPAB"
                    ControlloIndiceProdotto(ope, 1, 1, True, "in scarico")
                    ControlloIndiceProdotto(ope, 5, 1, False, "in carico")
                Case "SPGS"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, False, "in carico")
                Case "SUPE"
                    ControlloIndiceProdotto(ope, 1, 1, True, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, False, "in carico")
                Case "SVIN"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 4, 1, False, "in carico")

                    ControlloAnnata(ope, 1, 4)
                    ControlloCodiceDop(ope, 1, 4)
                Case "TAGL"
                    ControlloIndiceProdotto(ope, 1, 2, True, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, False, "in carico")
                Case "TRSO"
                    ControlloIndiceProdotto(ope, 1, 1, False, "in scarico")
                    ControlloIndiceProdotto(ope, 2, 1, False, "in carico")
                    ' FirstOrDefault yields Nothing when the position is empty, and the
                    ' null-conditional then leaves the article as Nothing instead of throwing.
                    Dim ArticoloScarico As String = ope.Prodotto.Where(Function(f) f.Posizione = 1)?.FirstOrDefault?.Articolo
                    Dim ArticoloCarico As String = ope.Prodotto.Where(Function(f) f.Posizione = 2)?.FirstOrDefault?.Articolo
                    ' The string comparison with "" is true only for non-empty text, so the
                    ' products are compared only when both sides have an article. A missing side
                    ' is left to the count checks above.
                    If NTSCStr(ArticoloScarico).Trim > "" AndAlso NTSCStr(ArticoloCarico).Trim > "" AndAlso NTSCStr(ArticoloScarico).Trim <> NTSCStr(ArticoloCarico).Trim Then
                        InserisciSegnalazione(String.Format("L'operazione {0}, documento {1} {2} {3} {4}, deve avere il prodotto in carico uguale al prodotto in scarico. ", ope.OperationType, TraduciTipoDocumento(ope.TipoDocumento), ope.AnnoDocumento, ope.SerieDocumento, ope.NumeroDocumento))
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' The result stays True on every path, so callers learn of problems only through the recorded
    ''' warnings or GestErr.
    ''' </summary>
    Public Overridable Function GeneraFileTelematico(Percorso As String, Nomefile As String, DesFile As String) As Boolean
        Dim bRit As Boolean = True

        ' Nomefile is replaced by the full path, which is used for both the delete and the writer.
        Nomefile = IO.Path.Combine(Percorso, Nomefile)
        If Directory.Exists(Percorso) = False Then Directory.CreateDirectory(Percorso)
        ' Any earlier file with the same name is removed before writing, so the output never mixes
        ' with old content.
        If File.Exists(Nomefile) Then File.Delete(Nomefile)

        Dim xmlFile As New cTelematicoXml(Nomefile) With {.percorsoBus = oApp.RptDir, .erroreInfo = oApp.InfoError, .Descrizione = DesFile, .oApp = oApp}

        Try
            ' All seven collections are passed in the order GeneraXML takes them; the XML reflects
            ' their state at this moment, whether or not the checks above were run.
            xmlFile.GeneraXML(Me.Soggetti, Me.VasiVinari, Me.Vigne, Me.AnagraficaProdotti, Me.Lotti, Me.Partite, Me.Operazioni)
            ' XML errors are recorded first, followed by a summary warning, but no exception is
            ' raised.
            If xmlFile.ErroriXml.Length > 0 Then
                InserisciSegnalazione(xmlFile.ErroriXml.ToString)
                InserisciSegnalazione("Il file telematico non è valido")
            End If
        Catch ex As Exception
            ' Exceptions during generation are passed to GestErr with this instance, and execution
            ' continues to the return.
            GestErr(ex, Me, "")
        End Try

        Return bRit
    End Function
End Class
