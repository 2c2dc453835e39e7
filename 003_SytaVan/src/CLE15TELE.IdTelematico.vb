' Turns document movement rows of wine articles into the lot, batch and telematic-code data sent
' to the SIAN, and records a warning through InserisciSegnalazione whenever a row cannot be sent
' as it stands. GestioneLotto adds lot and batch records to the shared Lotti and Partite
' collections. GestioneIdTelematico builds the composite code through componiIdTelematico, then
' checks its length and certificate consistency. componiIdTelematico reads the lot from analotti,
' may write the lot's annata into the row before ComponiDescrizioneProdotto reads it, and lets a
' single match from LeggiTabhhit override the result. The remaining helpers validate units of
' measure and DOP/IGP codes and translate sugar-content codes.
Imports System.IO
Imports SytaVan.CLN__STD

Partial Public Class CLE15TELE
    Inherits CLE__BASE

    ''' <summary>
    ''' Registers the lot and batch of one movement row. QtaMov is the moved quantity, and
    ''' UMCartoneScatola is a semicolon-separated list of units that mean a carton or box, whose
    ''' quantity is multiplied out into single packages. Exceptions go to GestErr instead of being
    ''' rethrown.
    ''' </summary>
    Public Overridable Sub GestioneLotto(rwO As DataRow, UMCartoneScatola As String, QtaMov As Decimal)
        Dim strNomeLotto As String = ""
        Dim oParti As cAnagraficaPartita
        Dim oLotto As cAnagraficaLotto
        Dim dsLoTmp As DataSet = New DataSet

        Try

            ' A missing lot is reported only for articles in physical state 2 or 3. With
            ' PDB_LottoNonObbligatorio False every such row is reported; otherwise only rows whose
            ' operation code is neither USSD nor CASD are.
            If NTSCInt(rwO.Item("mm_lotto")) = 0 Then
                If NTSCStr(rwO("ar_hhcodstatofisico")).Trim = "2" OrElse NTSCStr(rwO("ar_hhcodstatofisico")).Trim = "3" Then
                    If PDB_LottoNonObbligatorio = False Then
                        InserisciSegnalazione(String.Format("Manca il lotto sul documento {0} anno: {1} serie: {2} numero: {3} riga: {4} per l'articolo {5}, non è possibile inviarlo al SIAN.",
                                                            TraduciTipoDocumento(NTSCStr(rwO("tm_tipork"))), NTSCStr(rwO("tm_anno")), NTSCStr(rwO("tm_serie")), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga")), NTSCStr(rwO("mm_codart"))))
                    ElseIf NTSCStr(rwO("tb_hhcodope")) <> "USSD" AndAlso NTSCStr(rwO("tb_hhcodope")) <> "CASD" Then
                        InserisciSegnalazione(String.Format("Manca il lotto sul documento {0} anno: {1} serie: {2} numero: {3} riga: {4} per l'articolo {5}, non è possibile inviarlo al SIAN.",
                                                            TraduciTipoDocumento(NTSCStr(rwO("tm_tipork"))), NTSCStr(rwO("tm_anno")), NTSCStr(rwO("tm_serie")), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga")), NTSCStr(rwO("mm_codart"))))
                    End If

                End If
            End If

            ' Rows in physical state 1 never produce a lot or batch, even when they carry a lot
            ' number. If the table read fails, nothing is added and no warning is raised.
            If NTSCInt(rwO.Item("mm_lotto")) <> 0 AndAlso NTSCStr(rwO("ar_hhcodstatofisico")).Trim <> "1" Then
                If oCldTele.LeggiTabellaSemplice(strDittaCorrente, "analotti", dsLoTmp, False,
                                                 String.Format("alo_lotto={0} AND alo_codart={1}", NTSCInt(rwO.Item("mm_lotto")), CStrSQL(rwO.Item("mm_codart")))) Then

                    If dsLoTmp.Tables.Item(0).Rows.Count > 0 Then
                        ' Componilotto builds the lot code from article and lot number;
                        ' DESCRIZIONE takes whatever value strNomeLotto holds after that call.
                        oLotto = New cAnagraficaLotto With {
                                                        .CODICE = Componilotto(NTSCStr(rwO.Item("mm_codart")), NTSCInt(rwO.Item("mm_lotto")), strNomeLotto),
                                                        .DESCRIZIONE = strNomeLotto
                                                            }

                        ' Contains decides duplicates with the equality cAnagraficaLotto provides,
                        ' so a lot repeated on several rows is added once only if that equality
                        ' compares content.
                        If Lotti.Contains(oLotto) = False Then
                            Lotti.Add(oLotto)
                        End If


                        ' Each document row gets its own batch number, built from article,
                        ' document type, year, series, number and row.
                        oParti = New cAnagraficaPartita With {
                                .NumPartita = ComponiPartita(NTSCStr(rwO.Item("mm_codart")), NTSCStr(rwO("tm_tipork")),
                                                    NTSCInt(rwO("tm_anno")), NTSCStr(rwO("tm_serie")), NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga")))
                            }

                        Dim um = NTSCStr(rwO("ar_unmis"))
                        Dim lstUMCartoneScatola = New List(Of String)(UMCartoneScatola.Split(";"c))
                        ' The unit must match an entry of the list exactly. For example, 10
                        ' cartons with ar_qtacon2 6 and ar_conver 4.5 give NumConf 60 and
                        ' VolNominale 0.75, the volume of one package, rounded to three decimals.
                        If NTSCDec(rwO("ar_qtacon2")) > 1 And lstUMCartoneScatola.Contains(um) Then
                            oParti.NumConf = NTSCInt(QtaMov) * NTSCInt(rwO("ar_qtacon2"))
                            oParti.VolNominale = Math.Round(NTSCDec(rwO("ar_conver")) / NTSCInt(rwO("ar_qtacon2")), 3, MidpointRounding.AwayFromZero)
                        Else
                            oParti.NumConf = NTSCInt(QtaMov)
                            oParti.VolNominale = NTSCDec(rwO("ar_conver"))
                            ' A zero conversion factor would report zero volume, so it falls back
                            ' to 1 per package.
                            If oParti.VolNominale = 0 Then
                                oParti.VolNominale = 1
                            End If

                        End If

                        ' Control-number series and range come from the first lot row found.
                        oParti.NumSerie = NTSCStr(dsLoTmp.Tables.Item(0).Rows(0).Item("alo_hhseriecontr"))
                        oParti.NumIniContr = NTSCStr(dsLoTmp.Tables.Item(0).Rows(0).Item("alo_hhnuminicontr"))
                        oParti.NumFinContr = NTSCStr(dsLoTmp.Tables.Item(0).Rows(0).Item("alo_hhnumfincontr"))

                        oParti.Category = "TipoPartita"
                        ' Links the batch to its lot through the code computed above.
                        oParti.Cod_lotto = oLotto.CODICE

                        If Partite.Contains(oParti) = False Then
                            Partite.Add(oParti)
                        End If

                    Else
                        ' Reached when the row's lot number has no analotti record for that
                        ' article.
                        InserisciSegnalazione(String.Format("Il documento {0} {1} {2} {3} alla riga {4} contiene un numero di lotto errato. Il file telematico non è valido.",
                                                    TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim), NTSCStr(rwO("tm_anno")).Trim, NTSCStr(rwO("tm_serie")).Trim,
                                                    NTSCInt(rwO("tm_numdoc")), NTSCInt(rwO("mm_riga"))))

                    End If
                End If
            End If


        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    ''' <summary>
    ''' Returns the tuple built by componiIdTelematico unchanged. As side effects, it files warnings
    ''' for a code longer than 100 characters and for certificate mismatches.
    ''' </summary>
    Public Overridable Function GestioneIdTelematico(rwO As DataRow, bConfezionatoSenzaCertificato As Boolean) As Tuple(Of String, String, String, String, String, Short, Decimal)

        Dim VinoCertificato As Boolean = False
        ' The ByRef flag comes back True only when a certificate number was appended to the code.
        GestioneIdTelematico = componiIdTelematico(rwO, bConfezionatoSenzaCertificato, VinoCertificato)

        ' Item1 is the full code including annata, percentage and certificate, so the appended
        ' parts can push it past the 100-character limit.
        If GestioneIdTelematico.Item1.Length > 100 Then
            InserisciSegnalazione(String.Format("Articolo {0} ha id telematico troppo lungo, documento {1} {2} {3} {4}. Non è possibile inviarlo al SIAN.",
                                                            NTSCStr(rwO("mm_codart")), TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim),
                                                NTSCStr(rwO("tm_anno")).Trim, NTSCStr(rwO("tm_serie")).Trim, NTSCInt(rwO("tm_numdoc"))))
        End If

        ' A certificate appended from lot or article conflicts with attocert 1. Without one,
        ' attocert 2 articles in state 1 (bulk) or 3 (bottled without label) are reported, while
        ' state 2 passes.
        If VinoCertificato Then
            If NTSCStr(rwO("ar_hhattocert")) = "1" Then 'vino atto
                InserisciSegnalazione(String.Format("Articolo {0} è un vino atto, ma è stato indicato un certificato sul documento {1} {2} {3} {4}. Non è possibile inviarlo al SIAN.",
                                                            NTSCStr(rwO("mm_codart")), TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim),
                                                NTSCStr(rwO("tm_anno")).Trim, NTSCStr(rwO("tm_serie")).Trim, NTSCInt(rwO("tm_numdoc"))))
            End If
        Else
            If NTSCStr(rwO("ar_hhattocert")) = "2" AndAlso NTSCStr(rwO("ar_hhcodstatofisico")) = "1" Then 'Vino sfuso certificato senza certificato
                InserisciSegnalazione(String.Format("Articolo {0} è un vino certificato, sfuso, ma non è stato indicato un certificato sul documento {1} {2} {3} {4}. Non è possibile inviarlo al SIAN.",
                                                            NTSCStr(rwO("mm_codart")), TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim),
                                                NTSCStr(rwO("tm_anno")).Trim, NTSCStr(rwO("tm_serie")).Trim, NTSCInt(rwO("tm_numdoc"))))
            End If
            If NTSCStr(rwO("ar_hhattocert")) = "2" AndAlso NTSCStr(rwO("ar_hhcodstatofisico")) = "3" Then 'Vino imbottigliato senza etichetta certificato senza certificato
                InserisciSegnalazione(String.Format("Articolo {0} è un vino certificato, imbottigliato senza etichetta, ma non è stato indicato un certificato sul documento {1} {2} {3} {4}. Non è possibile inviarlo al SIAN.",
                                                            NTSCStr(rwO("mm_codart")), TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")).Trim),
                                                NTSCStr(rwO("tm_anno")).Trim, NTSCStr(rwO("tm_serie")).Trim, NTSCInt(rwO("tm_numdoc"))))

            End If
        End If

    End Function

    ''' <summary>
    ''' Overload for callers that do not need to know whether a certificate was appended; the flag
    ''' is discarded.
    ''' </summary>
    Public Overridable Function componiIdTelematico(rwO As DataRow, bConfezionatoSenzaCertificato As Boolean) As Tuple(Of String, String, String, String, String, Short, Decimal)
        Dim VinoCertificato As Boolean = False
        Return componiIdTelematico(rwO, bConfezionatoSenzaCertificato, VinoCertificato)
    End Function


    ''' <summary>
    ''' Builds the tuple (full code, certificate number, alphanumeric lot code, base code, product
    ''' description, annata, annata percentage). If reading analotti fails, Item1 stays empty while
    ''' Item4 still holds the article's code. After an exception, GestErr is called and the values
    ''' gathered so far are returned.
    ''' </summary>
    Public Overridable Function componiIdTelematico(rwO As DataRow, bConfezionatoSenzaCertificato As Boolean, ByRef VinoCertificato As Boolean) As Tuple(Of String, String, String, String, String, Short, Decimal)
        Dim strIdTelematico As String = NTSCStr(rwO("ar_hhidtelematico"))
        Dim strAnnataLotto As String = NTSCStr(rwO("ar_hhannatalotto"))
        Dim codNumeroLotto As Integer = NTSCInt(rwO("mm_lotto"))
        Dim strCodArt As String = NTSCStr(rwO("mm_codart"))
        Dim strAlfa As String = ""
        Dim strIdTelematicoCert As String = ""
        Dim dsLotto As DataSet = New DataSet
        Dim nAnnata As Short = 0
        Dim nPerAnnata As Decimal = 0
        Dim strTipoVino As String = ""
        Dim strNumCertDop As String = ""

        Try
            If oCldTele.LeggiTabellaSemplice(strDittaCorrente, "analotti", dsLotto, False, String.Format("alo_lotto={0} AND alo_codart={1}", codNumeroLotto, CStrSQL(strCodArt))) Then


                If dsLotto.Tables(0).Rows.Count > 0 Then

                    ' The alphanumeric lot code prefers alo_codalf and falls back to alo_lottox
                    ' when that is blank.
                    If NTSCStr(dsLotto.Tables(0).Rows(0)("alo_codalf")).Trim > "" Then
                        strAlfa = NTSCStr(dsLotto.Tables(0).Rows(0)("alo_codalf")).Trim
                    Else
                        strAlfa = NTSCStr(dsLotto.Tables(0).Rows(0)("alo_lottox")).Trim
                    End If

                    ' With the annata-per-lot flag S, annata and percentage are copied into the
                    ' row, so the description built next uses the lot's year instead of the
                    ' article's.
                    If strAnnataLotto = "S" Then
                        nAnnata = NTSCShort(dsLotto.Tables(0).Rows(0)("alo_hhannata"))
                        nPerAnnata = NTSCDec(dsLotto.Tables(0).Rows(0)("alo_hhpercannata"))
                        rwO("ar_hhannata") = nAnnata
                        rwO("ar_hhpercannata") = nPerAnnata
                    End If

                End If

                strTipoVino = ComponiDescrizioneProdotto(NTSCStr(rwO("ar_hhcodDopigp")), NTSCStr(rwO("ar_hhcodstatofisico")),
                                                         NTSCInt(rwO("ar_hhannata")), NTSCStr(rwO("ar_descr")))

                VinoCertificato = False
                strIdTelematicoCert = strIdTelematico


                If dsLotto.Tables(0).Rows.Count > 0 Then
                    If strAnnataLotto = "S" Then
                        If nAnnata > 0 Then
                            ' Parts are appended in order: annata digits first, then the
                            ' percentage. A percentage of 85.4 adds "85" because N0 rounds to a
                            ' whole number. A zero annata adds nothing, and neither does a
                            ' percentage of 0 or of 100 and above.
                            strIdTelematicoCert += nAnnata.ToString
                        End If

                        If nPerAnnata > 0 And nPerAnnata < 100 Then
                            strIdTelematicoCert += nPerAnnata.ToString("N0")
                        End If
                    End If
                    'forza senza certificato solo se articolo vino sfuso confezionato senza certificato.Il certificato sul'anagrafica lotto serve per forza
                    If NTSCStr(dsLotto.Tables(0).Rows(0)("alo_hhnumcertdop")).Trim <> "" Then
                        ' Physical state 2 with bConfezionatoSenzaCertificato ignores the lot's
                        ' certificate entirely: nothing is appended, Item2 stays empty and the
                        ' flag stays False.
                        If bConfezionatoSenzaCertificato AndAlso NTSCStr(rwO("ar_hhcodstatofisico")) = "2" Then
                            VinoCertificato = False
                        Else
                            strIdTelematicoCert = strIdTelematicoCert & NTSCStr(dsLotto.Tables(0).Rows(0)("alo_hhnumcertdop")).Trim.ToUpper
                            strNumCertDop = NTSCStr(dsLotto.Tables(0).Rows(0)("alo_hhnumcertdop")).Trim.ToUpper
                            VinoCertificato = True
                        End If
                    End If


                Else
                    'forza senza certificato solo se articolo vino sfuso confezionato senza certificato.Il certificato sul'anagrafica lotto serve per forza
                    If NTSCStr(rwO("ar_hhnumcertdop")).Trim <> "" Then
                        ' Without a lot row, the article's own certificate is used, with the same
                        ' exception for state 2.
                        If bConfezionatoSenzaCertificato AndAlso NTSCStr(rwO("ar_hhcodstatofisico")) = "2" Then
                            VinoCertificato = False
                        Else
                            strIdTelematicoCert = strIdTelematicoCert & NTSCStr(rwO("ar_hhnumcertdop")).Trim.ToUpper
                            strNumCertDop = NTSCStr(rwO("ar_hhnumcertdop")).Trim.ToUpper
                            VinoCertificato = True
                        End If
                    End If
                End If
                ' The combined code and description are looked up together. Only a single match
                ' replaces both codes with tb_idinterno and the description with tb_deshhit; zero
                ' or several matches keep the composed values.
                Dim dtTabHhit As DataTable = oCldTele.LeggiTabhhit(strDittaCorrente, strIdTelematicoCert, strTipoVino)
                If dtTabHhit.Rows.Count = 1 Then
                    strIdTelematico = NTSCStr(dtTabHhit.Rows(0)("tb_idinterno")).Trim
                    strIdTelematicoCert = strIdTelematico
                    strTipoVino = NTSCStr(dtTabHhit.Rows(0)("tb_deshhit"))
                End If

            End If


        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

        componiIdTelematico = New Tuple(Of String, String, String, String, String, Short, Decimal)(strIdTelematicoCert, strNumCertDop, strAlfa, strIdTelematico, strTipoVino, nAnnata, nPerAnnata)
        Return componiIdTelematico
    End Function

    ''' <summary>
    ''' Uses the DOP/IGP description, or Desart when none is found, followed by the annata if
    ''' positive and a state label. For example, Desart "Rosso" with no annata and state 3 gives
    ''' "Rosso IMBO.". The text is capped at 200 characters, and an error returns an empty string.
    ''' </summary>
    Public Overridable Function ComponiDescrizioneProdotto(CodDopIgp As String, StatoFisico As String, Annata As Integer, Desart As String) As String

        Dim strTipoVino As String = ""
        ' Any state other than 2 or 3, including blank, is labelled SFUSO.
        Dim strTipoStato As String = "SFUSO"

        Try

            If CodDopIgp.Trim > "" Then
                strTipoVino = oCldTele.GetCampoTabella("TABHHDI", "tb_deshhdi", "tb_codhhdi = " & CStrSQL(CodDopIgp))
                ' A lookup result of "0" is treated as no description, so the article description
                ' is used instead.
                If strTipoVino = "0" Then
                    strTipoVino = ""
                End If
            End If

            If strTipoVino = "" Then
                strTipoVino = Desart
            End If

            If StatoFisico = "2" Then
                strTipoStato = "CONF."
            End If

            If StatoFisico = "3" Then
                strTipoStato = "IMBO."
            End If

            If Annata > 0 Then
                strTipoVino = strTipoVino & " " & Annata.ToString & " " & strTipoStato
            Else
                strTipoVino = strTipoVino & " " & strTipoStato
            End If

            If strTipoVino.Length > 200 Then strTipoVino = strTipoVino.Substring(0, 200)

        Catch ex As Exception
            strTipoVino = ""
            GestErr(ex, Me, "")
        End Try

        Return strTipoVino
    End Function

    ''' <summary>
    ''' Returns an empty string when the unit required by the category matches any of the article's
    ''' units; otherwise returns a message naming the required unit. After upper-casing, LT, LT. and
    ''' L. all become L and KG. becomes KG; other spellings are compared as they are. For example,
    ''' category unit L passes with article unit "lt.". A category with no unit always passes.
    ''' </summary>
    Public Overridable Function PDB_VerificaUM(Categoria As String, Unmis As String, Confez2 As String, unmis2 As String) As String

        Dim cat As String = oCldTele.GetCampoTabella("TABHHCT", "tb_unmis", "tb_codhhct = " & CStrSQL(Categoria)).ToUpper
        Dim um As String = Unmis.ToUpper
        If um = "LT" Then
            um = "L"
        End If
        If um = "LT." Then
            um = "L"
        End If
        If um = "L." Then
            um = "L"
        End If
        If um = "KG." Then
            um = "KG"
        End If

        Dim um2 As String = unmis2.ToUpper
        If um2 = "LT" Then
            um2 = "L"
        End If
        If um2 = "LT." Then
            um2 = "L"
        End If
        If um2 = "L." Then
            um2 = "L"
        End If
        If um2 = "KG." Then
            um2 = "KG"
        End If

        Dim cfz2 As String = Confez2.ToUpper
        If cfz2 = "LT" Then
            cfz2 = "L"
        End If
        If cfz2 = "LT." Then
            cfz2 = "L"
        End If
        If cfz2 = "L." Then
            cfz2 = "L"
        End If
        If cfz2 = "KG." Then
            cfz2 = "KG"
        End If

        ' Select Case stops at the first case equal to cat, and every match returns the same empty
        ' string, so the order of the three units does not change the result.
        Select Case cat
            Case ""
                Return ""
            Case um
                Return ""
            Case cfz2
                Return ""
            Case um2
                Return ""
            Case Else
                Return String.Format("La categoria scelta prevede l'unità di misura {0}: una delle UM dell'articolo " & _
                                     "(principale, secondaria o confezione) deve corrispondere.", cat)
        End Select

    End Function

    ''' <summary>
    ''' Returns an empty string for a blank code or a code with an empty tb_codalt. It returns
    ''' "inesistente" when the lookup yields "0", and the obsolete message when tb_codalt holds any
    ''' other non-empty value.
    ''' </summary>
    Private Function PDB_ControlloDOPIGP(codDopIgp As String) As String
        PDB_ControlloDOPIGP = ""

        If String.IsNullOrWhiteSpace(codDopIgp) Then
            Return PDB_ControlloDOPIGP
        End If

        Dim stato As String = NTSCStr(oCldTele.GetCampoTabella("TABHHDI", "ISNULL(tb_codalt, '')", String.Format("tb_codhhdi={0}", CStrSQL(codDopIgp)))).Trim
        If stato = "0" Then
            PDB_ControlloDOPIGP = String.Format("({0}) inesistente", codDopIgp)
        ElseIf stato > "" Then
            PDB_ControlloDOPIGP = String.Format("({0}) dichiarato obsoleto dal SIAN", codDopIgp)
        End If
        Return PDB_ControlloDOPIGP
    End Function

    ''' <summary>
    ''' Maps sugar-content codes 1 to 7 to their labels, from DOSAGGIOZERO to DOLCE; any other code,
    ''' including blank, gives an empty string.
    ''' </summary>
    Public Overridable Function TraduciTenoreZucchero(TenoreZucchero As String) As String

        Select Case TenoreZucchero
            Case "1"
                Return "DOSAGGIOZERO"
            Case "2"
                Return "EXTRABRUT"
            Case "3"
                Return "BRUT"
            Case "4"
                Return "EXTRADRY"
            Case "5"
                Return "DRY"
            Case "6"
                Return "DEMISEC"
            Case "7"
                Return "DOLCE"
            Case Else
                Return ""
        End Select

    End Function


End Class
