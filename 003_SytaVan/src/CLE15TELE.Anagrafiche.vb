' Collects master data for records that the warning messages say are sent to SIAN: subjects from
' the anagra table, wine vessels from TABHHVA, vineyards from TABHHVG, and lot and batch
' identifiers. Each lookup reads through oCldTele for strDittaCorrente and stores its result in
' the shared Soggetti, VasiVinari or Vigne collection, skipping entries the collection already
' reports as present. Validation problems do not stop processing; they are queued through
' InserisciSegnalazione with the account and name. The final helpers turn document type codes, lot
' numbers and document coordinates into display or identifier strings.
Imports bnlbmenu.BNMenuPage
Imports NTSCore

Partial Public Class CLE15TELE
    Inherits [CLE__BASE]

    ''' <summary>
    ''' Builds a cSoggetto from the anagra row of Conto and adds it to Soggetti. bContoAzienda is
    ''' only ever set to True here, never reset, so the caller must initialise it. Any exception is
    ''' passed to GestErr, so a failure midway leaves the subject unadded.
    ''' </summary>
    Public Overridable Sub ControllaSoggetto(Conto As Integer, AziendaPiva As String, aziendaCodFisc As String, ByRef bContoAzienda As Boolean)
        Dim dts As New DataSet
        Dim odSog As New cSoggetto

        Try
            If oCldTele.LeggiTabellaSemplice(strDittaCorrente, "anagra", dts, False, $"an_conto = {Conto}") Then
                If dts.Tables(0).Rows.Count > 0 Then
                    With dts.Tables(0).Rows(0)
                        odSog.CodiceSoggetto = NTSCStr(.Item("an_conto"))

                        If NTSCStr(.Item("an_stato")).Trim <> "" Then
                            ' A blank state, or one of "I", "IT" or "ITA", takes the Else branches
                            ' below, which set Stato "380" and TipoSoggetto "IT". Every other
                            ' state is handled as foreign.
                            If NTSCStr(.Item("an_stato")).Trim <> "I" AndAlso
                           NTSCStr(.Item("an_stato")).Trim <> "IT" AndAlso
                           NTSCStr(.Item("an_stato")).Trim <> "ITA" Then
                                Dim NC = NTSCStr(oCldTele.GetCampoTabella("TABSTAT", "tb_codnaz", $"tb_codstat={CStrSQL(.Item("an_stato"))}"))

                                ' The state's tb_codnaz must be exactly three digits, e.g. "040"
                                ' passes while "" or "40" only raises a warning. In that case
                                ' Stato is not assigned here.
                                If Not ValidaRegEx(NC, "^[0-9][0-9][0-9]$") Then
                                    Call InserisciSegnalazione($"Il soggetto {NTSCStr(.Item("an_conto"))} {NTSCStr(.Item("an_descr1"))} non ha il codice stato ISO valido, non è possibile inviarlo al SIAN.")
                                Else
                                    odSog.Stato = NTSCStr(oCldTele.GetCampoTabella("TABSTAT", "tb_codnaz", $"tb_codstat={CStrSQL(.Item("an_stato"))}"))
                                End If

                                ' The tb_ue flag of the state table decides between "UE" and "EX".
                                ' Only the exact value "S" counts.
                                If NTSCStr(oCldTele.GetCampoTabella("TABSTAT", "tb_ue", $"tb_codstat={CStrSQL(.Item("an_stato"))}")) = "S" Then
                                    odSog.TipoSoggetto = "UE"
                                Else
                                    odSog.TipoSoggetto = "EX"
                                End If

                                odSog.Ragionesociale = NTSCStr(.Item("an_descr1")).Trim
                                odSog.Indirizzo = NTSCStr(.Item("an_indir")).Trim
                                ' Foreign subjects get an empty CAP. Because their Stato is not
                                ' "380", the CAP, fiscal code and ISTAT checks below are skipped
                                ' for them.
                                odSog.Cap = ""

                            Else
                                odSog.Stato = "380"
                                odSog.TipoSoggetto = "IT"
                            End If
                        Else
                            odSog.Stato = "380"
                            odSog.TipoSoggetto = "IT"
                        End If


                        If odSog.Stato = "380" Then
                            If NTSCStr(.Item("an_persfg")) = "F" Then
                                ' Matches the 16-character personal fiscal code layout: six
                                ' letters, two digits, a letter, two digits, a letter, three
                                ' digits, a letter. Lowercase letters do not match.
                                If ValidaRegEx(NTSCStr(.Item("an_codfis")).Trim, "^[A-Z]{6}[0-9]{2}[A-Z][0-9]{2}[A-Z][0-9]{3}[A-Z]$") Then
                                    odSog.PersonaFisica = NTSCStr(.Item("an_codfis")).Trim

                                    If NTSCStr(.Item("an_cognome")).Trim > "" Then
                                        odSog.Nome = NTSCStr(.Item("an_nome"))
                                        odSog.Cognome = NTSCStr(.Item("an_cognome"))
                                    Else
                                        ' Without an explicit surname, the first space-separated
                                        ' word of an_descr1 becomes the surname and the remaining
                                        ' words the name. For example "ROSSI MARIO LUIGI" gives
                                        ' Cognome "ROSSI" and Nome "MARIO LUIGI " with a trailing
                                        ' space.
                                        Dim arr = NTSCStr(.Item("an_descr1")).Split(" ")
                                        odSog.Cognome = arr(0)

                                        For i As Integer = 1 To arr.Length - 1
                                            odSog.Nome &= $"{arr(i)} "
                                        Next
                                    End If

                                    If NTSCStr(odSog.Cognome).Trim = "" OrElse
                               NTSCStr(odSog.Nome).Trim = "" Then
                                        Call InserisciSegnalazione($"Il soggetto {NTSCStr(.Item("an_conto"))} {NTSCStr(.Item("an_descr1"))} è persona FISICA ma manca il cognome o il nome, non è possibile inviarlo al SIAN.")
                                    End If
                                ElseIf ValidaRegEx(NTSCStr(.Item("an_codfis")).Trim, "^[8-9][0-9]{10}$") Then
                                    odSog.PersonaGiuridica = NTSCStr(.Item("an_codfis")).Trim
                                    odSog.Ragionesociale = NTSCStr(.Item("an_descr1")).Trim
                                Else
                                    Call InserisciSegnalazione($"Il soggetto {NTSCStr(.Item("an_conto"))} {NTSCStr(.Item("an_descr1"))} è persona FISICA ma non ha un codice fiscale valido, non è possibile inviarlo al SIAN.")
                                End If
                            Else
                                ' A non-physical subject uses an 11-digit VAT number first. If
                                ' that fails, it falls back to an 11-digit fiscal code starting
                                ' with 8 or 9.
                                If ValidaRegEx(NTSCStr(.Item("an_pariva")).Trim, "^[0-9]{11}$") Then
                                    odSog.PersonaGiuridica = NTSCStr(.Item("an_pariva"))
                                ElseIf ValidaRegEx(NTSCStr(.Item("an_codfis")).Trim, "^[8-9][0-9]{10}$") Then
                                    odSog.PersonaGiuridica = NTSCStr(.Item("an_codfis")).Trim
                                Else
                                    Call InserisciSegnalazione($"Il soggetto {NTSCStr(.Item("an_conto"))} {NTSCStr(.Item("an_descr1"))} è persona GIURIDICA ma non ha una partita IVA valida, non è possibile inviarlo al SIAN.")
                                End If
                                odSog.Ragionesociale = NTSCStr(.Item("an_descr1"))
                            End If

                            odSog.Indirizzo = NTSCStr(.Item("an_indir")).Trim
                            odSog.Cap = NTSCStr(.Item("an_cap")).Trim

                            ' An empty CAP and one that is not exactly five digits produce
                            ' different warnings. Neither clears the stored value.
                            If odSog.Cap > "" Then
                                If Not ValidaRegEx(odSog.Cap, "^[0-9][0-9][0-9][0-9][0-9]$") Then
                                    Call InserisciSegnalazione($"Il soggetto {NTSCStr(.Item("an_conto"))} {NTSCStr(.Item("an_descr1"))} ha un CAP non valido, non è possibile inviarlo al SIAN.")
                                End If
                            Else
                                Call InserisciSegnalazione($"Il soggetto {NTSCStr(.Item("an_conto"))} {NTSCStr(.Item("an_descr1"))} non ha il CAP, non è possibile inviarlo al SIAN.")
                            End If
                            Dim strCodIstat As String = ""

                            If NTSCStr(.Item("an_codcomu")).Trim > "" Then
                                strCodIstat = oCldTele.GetCampoTabella("COMUNI", "co_codistat", $"co_codcomu={CStrSQL(.Item("an_codcomu"))}")
                            End If

                            ' A result of "0" or blank means the lookup by municipality code found
                            ' nothing. The code then retries by matching the trimmed city name
                            ' against co_denom.
                            If strCodIstat = "0" Or strCodIstat.Trim = "" Then
                                strCodIstat = oCldTele.GetCampoTabella("COMUNI", "co_codistat", $"co_denom={CStrSQL(NTSCStr(.Item("an_citta")).Trim)}")
                            End If

                            ' If both lookups fail, a warning is queued and Comune is set to an
                            ' empty string rather than "0".
                            If strCodIstat = "0" Or strCodIstat.Trim = "" Then
                                Call InserisciSegnalazione($"Il soggetto {NTSCStr(.Item("an_conto"))} {NTSCStr(.Item("an_descr1"))} non ha una città di residenza valida, non è possibile inviarlo al SIAN. Verificare il codice ISTAT del comune di residenza.")
                                strCodIstat = ""
                            End If

                            odSog.Comune = strCodIstat

                        End If

                        ' The subject is marked as the company's own account when the fiscal code
                        ' or VAT number equals the company's. The value from the row is compared
                        ' exactly, without trimming, and a blank company value never matches.
                        If (aziendaCodFisc.Trim <> "" And aziendaCodFisc = NTSCStr(.Item("an_codfis"))) OrElse
                            (AziendaPiva.Trim <> "" And AziendaPiva = NTSCStr(.Item("an_pariva"))) Then
                            bContoAzienda = True
                        End If

                        ' Whether a duplicate is detected depends on how cSoggetto instances
                        ' compare. odSog is always a new instance.
                        If Soggetti.Contains(odSog) Then

                        Else
                            Soggetti.Add(odSog)
                        End If

                    End With
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")

        End Try
    End Sub

    ''' <summary>
    ''' Maps a single-letter document type to a short label. Unknown codes are returned unchanged,
    ''' e.g. "X" gives "X".
    ''' </summary>
    Public Overridable Function TraduciTipoDocumento(tipork As String) As String
        Dim nuovotipork As String = ""

        Select Case tipork
            Case "A"
                nuovotipork = "Fatt. Imm. Em."
            Case "B"
                nuovotipork = "DDT Emesso"
            Case "C"
                nuovotipork = "Corrispettivo"
            Case "L"
                nuovotipork = "Fatt. Imm. Ric."
            Case "M"
                nuovotipork = "DDT Ricevuto"
            Case "N"
                nuovotipork = "Nota Cred. Em."
            Case "T"
                nuovotipork = "Carico da Prod."
            Case "U"
                nuovotipork = "Scarico a Prod."
            Case "Z"
                nuovotipork = "Bolla Mov. Int."
            Case Else
                nuovotipork = tipork
        End Select

        Return nuovotipork

    End Function

    ''' <summary>
    ''' A non-empty semicolon list in mm_hhelencovasi takes precedence, and mm_hhvasca is used only
    ''' when the list is empty. Non-numeric pieces are skipped, so "12;abc;15;" registers vessels 12
    ''' and 15.
    ''' </summary>
    Public Overridable Sub GestioneVasiVinari(rwO As DataRow)

        If NTSCStr(rwO!mm_hhelencovasi) > "" Then
            Dim arr = NTSCStr(rwO!mm_hhelencovasi).Split(";")
            For Each Vaso In arr

                If IsNumeric(Vaso) Then
                    Call GestioneVasoVinario(NTSCInt(Vaso))
                End If
            Next
        ElseIf NTSCInt(rwO!mm_hhvasca) > 0 Then
            Call GestioneVasoVinario(NTSCInt(rwO!mm_hhvasca))
        End If

    End Sub

    ''' <summary>
    ''' There is no Try block here, so database or conversion errors propagate to the caller. A
    ''' vessel number with no TABHHVA row adds nothing.
    ''' </summary>
    Public Overridable Sub GestioneVasoVinario(NumeroVaso As Integer)
        Dim dts As New DataSet
        Dim odVaso As New cVasoVinario

        If oCldTele.LeggiTabellaSemplice(strDittaCorrente, "TABHHVA", dts, False, $"tb_codhhva = {NumeroVaso}") Then
            If dts.Tables(0).Rows.Count > 0 Then
                With dts.Tables(0).Rows(0)
                    odVaso.CodVaso = NTSCStr(.Item("tb_codhhva"))
                    odVaso.Descrizione = NTSCStr(.Item("tb_deshhva"))
                    odVaso.Materiale = NTSCStr(.Item("tb_tipovaso"))
                    odVaso.Volume = NTSCDec(.Item("tb_capacita"))
                    odVaso.CodiceSIAN = NTSCStr(.Item("tb_codicesian"))

                    ' VasiVinari is keyed by the tb_codhhva text. The first vessel loaded for a
                    ' code is kept, and later calls do not refresh it.
                    If VasiVinari.ContainsKey(NTSCStr(.Item("tb_codhhva"))) Then
                    Else
                        VasiVinari.Add(NTSCStr(.Item("tb_codhhva")), odVaso)
                    End If
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' A blank ar_hhcodvigna adds nothing. Otherwise the description is looked up in TABHHVG, and
    ''' the vineyard is added unless Vigne already reports a matching entry.
    ''' </summary>
    Public Overridable Sub GestioneVigna(rwO As DataRow)
        If NTSCStr(rwO!ar_hhcodvigna).Trim <> "" Then
            Dim odV As New cVigna
            odV.CodiceVigna = NTSCStr(rwO!ar_hhcodvigna)
            odV.DescrizioneVigna = NTSCStr(oCldTele.GetCampoTabella("TABHHVG", "tb_deshhvg", "tb_codhhvg=" & CStrSQL(rwO!ar_hhcodvigna)))

            If Vigne.Contains(odV) Then

            Else
                Vigne.Add(odV)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the lot's alphanumeric code alo_codalf when it is non-blank, otherwise alo_lottox.
    ''' deslotto receives the same text but is left untouched when no analotti row matches or an
    ''' error occurs. In those cases the result is "".
    ''' </summary>
    Public Overridable Function Componilotto(codart As String, lotto As Integer, ByRef deslotto As String) As String
        Dim risp As String
        Dim dtstemp As New DataSet
        risp = ""

        Try
            If oCldTele.LeggiTabellaSemplice(strDittaCorrente, "analotti", dtstemp, False, $"alo_lotto={lotto} AND alo_codart={CStrSQL(codart)}") Then
                If dtstemp.Tables(0).Rows.Count > 0 Then
                    If NTSCStr(dtstemp.Tables(0).Rows(0).Item("alo_codalf")).Trim > "" Then
                        risp = risp & NTSCStr(dtstemp.Tables(0).Rows(0).Item("alo_codalf"))
                    Else
                        risp = risp & NTSCStr(dtstemp.Tables(0).Rows(0).Item("alo_lottox"))
                    End If
                    deslotto = risp
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
        Componilotto = risp

    End Function

    ''' <summary>
    ''' Concatenates article, type, year and trimmed series, then document number and row separated
    ''' by underscores. For example "ART1","B",7,"A ",12,3 gives "ART1B7A_12_3".
    ''' </summary>
    Public Overridable Function ComponiPartita(codart As String, Tipork As String, Anno As Integer, Serie As String, Numdoc As Integer, Riga As Integer) As String
        Dim risp As String

        risp = codart

        Try
            ' If Serie is Nothing, Trim throws, the error goes to GestErr, and only codart is
            ' returned.
            risp = risp & Tipork & Anno.ToString & Serie.Trim & "_" & Numdoc.ToString & "_" & Riga.ToString
        Catch ex As Exception
            GestErr(ex, Me, "")

        End Try
        ComponiPartita = risp
    End Function
End Class
