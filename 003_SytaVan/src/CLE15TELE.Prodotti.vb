' Builds and checks the product registry entries and line quantities that the telematic submission
' to SIAN is assembled from, working on data rows that join document lines with article fields.
' AggiungeAnagraficaProdotto maps one row into a cAnagraficaProdotto, has oCldTele fill its
' related lists, and delegates certificate lookup to CercaIdoneita before adding the product to
' the shared AnagraficaProdotti collection. ControlloUMCategoria converts a line quantity into the
' unit required by the article's category. CercaGiacenzaProdotto searches the shared Operazioni
' list for a matching GIIN operation. Data problems go to InserisciSegnalazione instead of
' aborting, so processing carries on past invalid values.
Imports System.Data
Imports System.Data.OleDb
Imports System
Imports Bn__std
Partial Public Class CLE15TELE
    Inherits CLE__BASE

    ''' <summary>
    ''' Each check below only records a warning, so the product is still built and added even when
    ''' its unit, DOP-IGP code, batch code, vintage or certificate is rejected.
    ''' </summary>
    Public Overridable Sub AggiungeAnagraficaProdotto(ByVal rwO As DataRow, ByVal bConfezionatoSenzaCertificato As Boolean)
        Try
            ' Of the returned tuple only Item1 (the product id) and Item5 (the description) are
            ' used here.
            Dim id As Tuple(Of String, String, String, String, String, Short, Decimal) = componiIdTelematico(rwO, bConfezionatoSenzaCertificato)

            Dim prod As New cAnagraficaProdotto With {
                .id = id.Item1,
                .Descrizione = id.Item5,
                .Category = NTSCStr(rwO("ar_hhcodcategoria")),
                .AttoCert = NTSCStr(rwO("ar_hhattocert")),
                .CodClassificazione = NTSCStr(rwO("ar_hhcodclassificazione")),
                .CodDopIgp = NTSCStr(rwO("ar_hhcodDopigp")),
                .PercIgp = NTSCDec(rwO("ar_hhpercIgp")),
                .CodEbacchus = NTSCStr(rwO("ar_hhcodEbacchus")),
                .OrigineUve = NTSCStr(rwO("ar_hhorigineuve")),
                .Provenienza = NTSCStr(rwO("ar_hhprovenienza")),
                .GgInvecchiamento = NTSCInt(rwO("ar_hhgginvecchiam"))
                }
            'controllo UM
            Dim errUM = (PDB_VerificaUM(NTSCStr(rwO("ar_hhcodcategoria")), NTSCStr(rwO("ar_unmis")), NTSCStr(rwO("ar_confez2")), NTSCStr(rwO("ar_unmis2"))))
            If errUM > "" Then
                InserisciSegnalazione("Articolo " & NTSCStr(rwO("mm_codart")) & " con unità di misura non corretta non è possibile inviarlo al SIAN. " & errUM & ".")
            End If
            'controllo dopigp
            Dim errdopigp As String = PDB_ControlloDOPIGP(prod.CodDopIgp)
            If errdopigp > "" Then
                Me.InserisciSegnalazione("Articolo " & NTSCStr(rwO("mm_codart")) & " con codice DOP-IGP " & errdopigp & ".")
            End If

            prod.CodZonaViticola = NTSCStr(rwO("ar_hhcodzonaviticola"))
            prod.AltreVarieta = NTSCStr(rwO("ar_hhaltrevarieta"))
            prod.CodSottozona = NTSCStr(rwO("ar_hhcodsottozona"))
            prod.CodVigna = NTSCStr(rwO("ar_hhcodvigna"))
            prod.CodColore = NTSCStr(rwO("ar_hhcodcolore"))
            ' Each of these calls gets the article code and the same prod instance, which it fills
            ' with the related lists read for that article.
            Me.oCldTele.ProdottoPaesiProvenienza(NTSCStr(rwO("mm_codart")), prod)
            Me.oCldTele.ProdottoVarieta(NTSCStr(rwO("mm_codart")), prod)
            Me.oCldTele.ProdottoMenzioniTradizionali(NTSCStr(rwO("mm_codart")), prod)
            Me.oCldTele.ProdottoPraticheEnologiche(NTSCStr(rwO("mm_codart")), prod)
            prod.Biologico = NTSCStr(rwO("ar_hhcodbiologico"))
            prod.CodTenoreZucch = NTSCStr(rwO("ar_hhcodtenorezucchero"))
            ' A batch code typed on the article takes precedence; if it fails the character check,
            ' CodPartita is left unset rather than being given an invalid value.
            If NTSCStr(rwO("ar_hhcodpartita")).Trim <> "" Then
                'controllo regex prima di aggiungere la partita
                If Not ValidaRegEx(NTSCStr(rwO("ar_hhcodpartita")).Trim, "^[a-zA-Z0-9'\-\/%\.]*$") Then

                    InserisciSegnalazione($"L'articolo {NTSCStr(rwO("mm_codart"))} ha il codice partita {NTSCStr(rwO("ar_hhcodpartita")).Trim()} non valido: i caratteri ammessi sono lettere, numeri e ' (apice) - (meno) / (diviso) % (percento) e . (punto). Il file telematico non è valido.")
                Else
                    prod.CodPartita = NTSCStr(rwO("ar_hhcodpartita")).Trim

                End If

            ElseIf NTSCStr(rwO("ar_hhcodtenorezucchero")) > "" AndAlso (Not (prod.Category <> "24" AndAlso prod.Category <> "25" AndAlso prod.Category <> "26") OrElse prod.Category = "27") Then
                ' Reached only when no batch code exists and a sugar content code is set; the
                ' double negative reduces to category 24, 25 or 26, plus 27 through OrElse, so
                ' e.g. category 24 takes the translated sugar code as its batch code.
                prod.CodPartita = TraduciTenoreZucchero(NTSCStr(rwO("ar_hhcodtenorezucchero")))

            End If
            prod.AnnataCodice = NTSCInt(rwO("ar_hhannata"))
            ' Zero means no vintage and is accepted; otherwise e.g. 1750 or next year raises a
            ' warning, though the value is still stored.
            If prod.AnnataCodice <> 0 AndAlso (prod.AnnataCodice < 1800 OrElse prod.AnnataCodice > DateTime.Today.Year) Then
                InserisciSegnalazione($"L'articolo {NTSCStr(rwO("mm_codart"))} ha l'annata {NTSCInt(rwO("ar_hhannata"))} non valida. Deve essere compresa tra 1800 e anno corrente.")
            End If

            prod.AnnataPercentuale = NTSCDec(rwO("ar_hhpercannata"))
            prod.MassaVolumica = NTSCDec(rwO("ar_hhmassavolumica"))
            prod.CodStatoFisico = NTSCStr(rwO("ar_hhcodstatofisico"))
            ' This reduces to "not packaged without certificate, or physical state other than 2",
            ' so certificate lookup is skipped only for packaged-without-certificate products in
            ' state 2.
            If Not bConfezionatoSenzaCertificato OrElse (bConfezionatoSenzaCertificato AndAlso NTSCStr(rwO("ar_hhcodstatofisico")) <> "2") Then
                CercaIdoneita(prod, NTSCStr(rwO("mm_codart")), NTSCInt(rwO("mm_lotto")), NTSCStr(rwO("ar_hhnumcertdop")).ToUpper, NTSCDate(rwO("ar_hhdatacertdop")))
            End If


            prod.MetodoPE = NTSCStr(rwO("ar_hhmetodoPE"))
            prod.Trattamenti = NTSCStr(rwO("ar_hhtrattamento"))
            ' Duplicate detection depends on how cAnagraficaProdotto defines equality; a product
            ' considered equal to one already listed is dropped.
            If AnagraficaProdotti.Contains(prod) Then

            Else
                AnagraficaProdotti.Add(prod)

            End If


        Catch ex As Exception
            ' Any exception is handed to GestErr, so a failing row leaves AnagraficaProdotti
            ' without that product.
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Fills DataCertDOP and NumCertDOP on prod, preferring the lot's certificate over the
    ''' article's.
    ''' </summary>
    Public Overridable Sub CercaIdoneita(prod As cAnagraficaProdotto, ByVal codart As String, lotto As Integer, ByVal NumCertificatoArticolo As String, ByVal DataCertificatoArticolo As Date)
        Dim dstLotti As New DataSet
        Try
            ' If the read fails, no certificate is assigned and no warning is raised.
            If oCldTele.LeggiTabellaSemplice(strDittaCorrente, "analotti", dstLotti, False, "alo_lotto=" & lotto & " AND alo_codart=" & CStrSQL(codart)) Then
                If dstLotti.Tables(0).Rows.Count > 0 Then
                    ' When the lot row exists but its certificate number is blank, neither the
                    ' lot's nor the article's certificate is assigned.
                    If NTSCStr(dstLotti.Tables(0).Rows(0)("alo_hhnumcertdop")).Trim <> "" Then
                        'se valorizzata la numcertdop sul lotto prevale sul valore dell'articolo
                        prod.DataCertDOP = NTSCDate(dstLotti.Tables(0).Rows(0)("alo_hhdatacertdop"))

                        prod.NumCertDOP = NTSCStr(dstLotti.Tables(0).Rows(0)("alo_hhnumcertdop")).Trim().ToUpper
                        If Not ValidaRegEx(prod.NumCertDOP, "^[a-zA-Z0-9'\-\/%\.]*$") Then

                            Me.InserisciSegnalazione("L'articolo " & codart & " lotto " & NTSCStr(dstLotti.Tables(0).Rows(0)("alo_lottox")) & " ha il certificato DOP " & prod.NumCertDOP & " non valido: i caratteri ammessi sono lettere, numeri e ' (apice) - (meno) / (diviso) % (percento) e . (punto). Il file telematico non è valido.")
                        End If
                        ' The date 01/01/1900 from NTSCDate is treated as a missing date.
                        If prod.DataCertDOP = NTSCDate("01/01/1900") Then
                            Me.InserisciSegnalazione("L'articolo " & codart & " lotto " & NTSCStr(dstLotti.Tables(0).Rows(0)("alo_lottox")) & " ha il certificato DOP " & prod.NumCertDOP & " ma manca la data del certificato. Il file telematico non è valido.")
                        End If
                    End If
                Else
                    ' The article's certificate is used only when no lot row was found; its number
                    ' arrives already uppercased from AggiungeAnagraficaProdotto.
                    If NumCertificatoArticolo.Trim <> "" Then
                        prod.DataCertDOP = DataCertificatoArticolo
                        prod.NumCertDOP = NumCertificatoArticolo.Trim
                        If Not ValidaRegEx(prod.NumCertDOP, "^[a-zA-Z0-9'\-\/%\.]*$") Then

                            Me.InserisciSegnalazione("L'articolo " & codart & " ha il certificato DOP " & prod.NumCertDOP & " non valido: i caratteri ammessi sono lettere, numeri e ' (apice) - (meno) / (diviso) % (percento) e . (punto). Il file telematico non è valido.")
                        End If
                        If prod.DataCertDOP = NTSCDate("01/01/1900") Then
                            Me.InserisciSegnalazione("L'articolo " & codart & " ha il certificato DOP " & prod.NumCertDOP & " ma manca la data del certificato. Il file telematico non è valido.")
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Returns QtaMov expressed in the unit configured for the article's category in TABHHCT, using
    ''' the line unit, the article's first unit, its second unit or its packaging unit to decide
    ''' which conversion applies.
    ''' </summary>
    Public Overridable Function ControlloUMCategoria(ByVal rwO As DataRow, ByVal QtaMov As Decimal) As Decimal
        Dim mmump As String = NTSCStr(rwO("mm_ump")).ToUpper.Trim
        Dim arunmis As String = NTSCStr(rwO("ar_unmis")).ToUpper.Trim
        Dim arconfez2 As String = NTSCStr(rwO("ar_confez2")).ToUpper.Trim
        Dim arunmis2 As String = NTSCStr(rwO("ar_unmis2")).ToUpper.Trim
        ' The category unit is only uppercased and trimmed, so a spelling like "LT" there will not
        ' match the normalized "L" of the other units.
        Dim htUMCat As String = NTSCStr(Me.oCldTele.GetCampoTabella("TABHHCT", "tb_unmis", "tb_codhhct=" & CStrSQL(rwO("ar_hhcodcategoria")))).ToUpper.Trim
        ' Variant spellings are reduced to "L" and "KG" so that they compare equal to the category
        ' unit.
        If mmump = "L." Then mmump = "L"
        If mmump = "LT" Then mmump = "L"
        If mmump = "LT." Then mmump = "L"

        If arunmis = "LT" Then arunmis = "L"
        If arunmis = "LT." Then arunmis = "L"
        If arunmis = "L." Then arunmis = "L"
        If arconfez2 = "L." Then arconfez2 = "L"
        If arconfez2 = "LT" Then arconfez2 = "L"
        If arconfez2 = "LT." Then arconfez2 = "L"
        If arunmis2 = "LT" Then arunmis2 = "L"
        If arunmis2 = "LT." Then arunmis2 = "L"
        If arunmis2 = "L." Then arunmis2 = "L"

        If mmump = "KG." Then mmump = "KG"
        If arunmis = "KG." Then arunmis = "KG"
        If arconfez2 = "KG." Then arconfez2 = "KG"
        If arunmis2 = "KG." Then arunmis2 = "KG"

        Dim bFlagControllo As Boolean = False
        ' If no unit matches, the unconverted quantity is still returned after the warning below.
        ControlloUMCategoria = QtaMov
        If mmump = htUMCat Then
            ControlloUMCategoria = QtaMov
            bFlagControllo = True
        End If

        ' Packaging-unit match divides by ar_qtacon2, e.g. 12 / 0.75 = 16.000, rounded to three
        ' decimals away from zero.
        If mmump <> htUMCat And arconfez2 = htUMCat Then
            'prendo la prima unità di misura
            ControlloUMCategoria = Math.Round(ControlloUMCategoria / NTSCDec(rwO("ar_qtacon2")), 3, MidpointRounding.AwayFromZero)
            bFlagControllo = True
        End If
        ' Second-unit match multiplies by ar_conver, e.g. 6 * 0.75 = 4.500; if both this and the
        ' packaging unit match, both conversions apply in sequence.
        If mmump <> htUMCat And arunmis2 = htUMCat Then
            'prendo la prima unità di misura
            ControlloUMCategoria = Math.Round(ControlloUMCategoria * NTSCDec(rwO("ar_conver")), 3, MidpointRounding.AwayFromZero)
            bFlagControllo = True
        End If
        ' The warning identifies the document by type, year, series, number and line so the user
        ' can correct the unit there.
        If Not bFlagControllo Then
            InserisciSegnalazione($"Unità di misura non corretta sul documento {TraduciTipoDocumento(NTSCStr(rwO("tm_tipork")))} anno: {NTSCStr(rwO("tm_anno"))} serie: {NTSCStr(rwO("tm_serie"))} numero: {NTSCInt(rwO("tm_numdoc"))} riga: {NTSCInt(rwO("mm_riga"))} per l'articolo {NTSCStr(rwO("mm_codart"))}, non è possibile inviarlo al SIAN.")

        End If

    End Function

    ''' <summary>
    ''' Builds a probe product at position 1 with operation type GIIN and looks for an operation of
    ''' customer conto whose product list contains it.
    ''' </summary>
    Public Overridable Function CercaGiacenzaProdotto(IdTelem As String, conto As String) As String
        Dim Rit As String = ""


        Dim prod As New cProdotto With {
                .Articolo = IdTelem,
                .Posizione = 1,
                .TipoOperazione = "GIIN"}
        ' The whole list is scanned with no early exit, so the last matching operation wins; an
        ' empty string is returned when none matches.
        For Each op In Operazioni
            If op.CodCommittente = conto And op.Prodotto.Contains(prod) Then
                Rit = op.NumeroOperazioneEsterno
            End If
        Next
        Return Rit
    End Function
End Class
