' Sets up the form's toolbar images and the captions, formats, ranges and lengths of its option,
' date, deposit and transport-document fields. Most captions go through oApp.Tr with a numeric key
' and an Italian default text. The work sits between InitControlsBeginEndInit(Me, False) and
' InitControlsBeginEndInit(Me, True). Combo contents are then loaded by CaricaCombo,
' InitControls_Corpo carries on the setup, and NTSScriptExec gets the last turn. Exceptions from
' the main block go to GestErr, and the closing InitControlsBeginEndInit call still runs after
' GestErr returns, because it sits outside the Try.
#Region "Imports"

Imports System.Windows.Forms
Imports SytaVan.CLN__STD
Imports SytaVan.CLN__STR

#End Region

Partial Public Class FRM15ACTL
    Inherits FRM__CHIL

#Region "Dichiarazioni"

#Region "toolbar"
#End Region

#Region "Maschera"

#Region "Opzioni"


#End Region

#Region "Tipo di stampa"

#End Region

#Region "Deposito"


#End Region

#Region "EDAS"

#End Region

#End Region

#End Region

#Region "Private Sub"

    ''' <summary>
    ''' Overridable, so a derived form can replace or extend this setup and call the base version to
    ''' keep it.
    ''' </summary>
    Public Overridable Sub InitControls()

        ' Opens the init bracket; the matching call with True at the end of the method sits
        ' outside the Try, so it is reached even when the setup fails partway.
        InitControlsBeginEndInit(Me, False)

        Try

            ' Any exception while assigning glyph paths is swallowed here, so an image problem
            ' never stops the field setup that follows.
            Try
                tlbStampa.GlyphPath = (oApp.ChildImageDir & "\print.png")
                tlbStampaVideo.GlyphPath = (oApp.ChildImageDir & "\prnscreen.png")
                tlbElabora.GlyphPath = (oApp.ChildImageDir & "\elabora.png")
                tlbStrumenti.GlyphPath = (oApp.ChildImageDir & "\options.png")
                tlbZoom.GlyphPath = (oApp.ChildImageDir & "\zoom.png")
                ' tlbElabora is the only toolbar button whose visibility is set in this method.
                tlbElabora.Visible = True

                tlbGuida.GlyphPath = (oApp.ChildImageDir & "\help.png")
                tlbEsci.GlyphPath = (oApp.ChildImageDir & "\exit.png")
            Catch ex As Exception
            End Try

            '------------------------------------------------------------------------------------------------------------
            'STD

            flEDAS.NTSSetParam(oMenu, oApp.Tr(Me, 130904137425954698, "Layout EDAS"))

            ' Each check box maps its checked state to "S" and its unchecked state to "N".
            ckDefinitiva.NTSSetParam(oMenu, oApp.Tr(Me, (128644905943641169), "Definitiva"), "S", "N")
            ckOmettiNominativi.NTSSetParam(oMenu, oApp.Tr(Me, (128644905943641170), "Ometti nominativi"), "S", "N")
            ' ckAggiornaProgressivi is configured again in the Documento section with the caption
            ' "Aggiorna progressivi" and a different key.
            ckAggiornaProgressivi.NTSSetParam(oMenu, oApp.Tr(Me, (128644905943641171), "Riepilogo giacenze"), "S", "N")
            ckOperazioniAnonime.NTSSetParam(oMenu, oApp.Tr(Me, (128644905943641172), "Operazioni anonime"), "S", "N")


            #Region "Date filtro"
            ' Both filter dates pass False as the last argument, while the transport start date
            ' and the payment date below pass True.
            edDatini.NTSSetParam(oMenu, oApp.Tr(Me, 128644905942858714, "Dalla data"), False)
            edDatfin.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943171696, "alla data"), False)
#End Region

            '------------------------------------------------------------------------------------------------------------
            'Tipo di stampa
            '------------------------------------------------------------------------------------------------------
            opTipoStampa1.NTSSetParam(oMenu, oApp.Tr(Me, (128595426229218750), "Completo"), "S")
            ' Both option buttons of the print type group pass "S" as their value.
            opTipoStampa0.NTSSetParam(oMenu, oApp.Tr(Me, (128595426229375000), "Ridotto"), "S")

            '------------------------------------------------------------------------------------------------------

            edTb_codmaga.NTSSetParam(oMenu, "Codice magazzino", "0", 4, 0, 9999)
            edEt_tipobf.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129055175078056831, "Tipo bolla/fattura"), NTSTab.tabeCodbf)

            ' The cast to NTSTextBox exposes NTSSetParamZoom, which attaches the "ZOOMTABMAGA"
            ' lookup to the warehouse code; that field's caption above is a fixed string, not
            ' passed through oApp.Tr.
            CType(edTb_codmaga, NTSTextBox).NTSSetParamZoom("ZOOMTABMAGA")

            #Region "Deposito"
            ' Combos receive only a caption here; their items are loaded later by CaricaCombo.
            cbTipoDeposito.NTSSetParam(oApp.Tr(Me, 129055174083067988, "Tipo deposito"))
            ' Progressive row numbers use format "0", at most 5 digits, range 0 to 99999, so the
            ' range matches the width.
            edProgrGasolioAutotrazione.NTSSetParam(oMenu, "Progressivo riga gasolio autotrazione", "0", 5, 0, 99999)
            edProgrGasolioAgricolo.NTSSetParam(oMenu, "Progressivo riga gasolio agricolo", "0", 5, 0, 99999)
            edProgrKerosene.NTSSetParam(oMenu, "Progressivo riga kerosene", "0", 5, 0, 99999)

            ' Carry-forward quantities use "#,##0.000", so a value of 1234.5 shows as 1,234.500;
            ' every fuel has a kilogram and litre pair, and these captions are fixed strings.
            edGasolioAutotrazioneCaricoKG.NTSSetParam(oMenu, "Riporto carico chili gasolio autotrazione", "#,##0.000")
            edGasolioAutotrazioneCaricoLT.NTSSetParam(oMenu, "Riporto carico litri gasolio autotrazione", "#,##0.000")

            edGasolioAutotrazioneScaricoKG.NTSSetParam(oMenu, "Riporto scarico chili gasolio autotrazione", "#,##0.000")
            edGasolioAutotrazioneScaricoLT.NTSSetParam(oMenu, "Riporto scarico litri gasolio autotrazione", "#,##0.000")

            ' Heating gas oil gets only the unloading pair; this method configures no loading
            ' fields for it.
            edGasolioRiscaldamentoScaricoKG.NTSSetParam(oMenu, "Riporto scarico chili gasolio riscaldamento", "#,##0.000")
            edGasolioRiscaldamentoScaricoLT.NTSSetParam(oMenu, "Riporto scarico litri gasolio riscaldamento", "#,##0.000")

            edGasolioAgricoloCaricoKG.NTSSetParam(oMenu, "Riporto carico chili gasolio agricolo", "#,##0.000")
            edGasolioAgricoloCaricoLT.NTSSetParam(oMenu, "Riporto carico litri gasolio agricolo", "#,##0.000")

            edGasolioAgricoloScaricoKG.NTSSetParam(oMenu, "Riporto scarico chili gasolio agricolo", "#,##0.000")
            edGasolioAgricoloScaricoLT.NTSSetParam(oMenu, "Riporto scarico litri gasolio agricolo", "#,##0.000")

            edKeroseneCaricoKG.NTSSetParam(oMenu, "Riporto carico chili kerosene", "#,##0.000")
            edKeroseneCaricoLT.NTSSetParam(oMenu, "Riporto carico litri kerosene", "#,##0.000")

            edKeroseneScaricoKG.NTSSetParam(oMenu, "Riporto scarico chili kerosene", "#,##0.000")
            edKeroseneScaricoLT.NTSSetParam(oMenu, "Riporto scarico litri kerosene", "#,##0.000")
            #End Region

            '------------------------------------------------------------------------------------------------------------
            'Documento 
            '------------------------------------------------------------------------------------------------------------
            ckAggiornaProgressivi.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943641177, "Aggiorna progressivi"), "S", "N")


            cbTipoDoc.NTSSetParam(oApp.Tr(Me, 129055174083067898, "Tipo documento"))
            ' Four digits with range 1900 to 2099.
            edAnnoDoc.NTSSetParam(oMenu, oApp.Tr(Me, 129055176609336762, "Anno documento"), "0", 4, 1900, 2099)
            ' SerieMaxLen comes from the imported CLN__STD or CLN__STR modules and caps the series
            ' length.
            edSerieDoc.NTSSetParam(oMenu, oApp.Tr(Me, 129055176628714118, "Serie documento"), SerieMaxLen, False)
            ' Nine digits, range 0 to 999999999, the largest 9-digit value.
            edNumDoc.NTSSetParam(oMenu, oApp.Tr(Me, 129055176648091474, "Numero documento"), "0", 9, 0, 999999999)

            ' Start time is typed as hours.minutes in one decimal, e.g. 14:30 is entered as 14.30.
            ' The upper bound 23.59 is the same encoding applied to the last minute.
            edEt_oriniz.NTSSetParam(oMenu, oApp.Tr(Me, 129055177539721894, "Ora inizio trasporto"), "00.00", 5, 0, NTSCDec(23.59))
            edEt_dtiniz.NTSSetParam(oMenu, oApp.Tr(Me, 129055177598785150, "Data inizio trasporto"), True)
            edEt_coddest.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129055176549798273, "Destinazione diversa"), NTSTab.tabeAnana)
            ' Ties the destination lookup to edEt_conto through CliePerDestdiv, so the destination
            ' depends on the account code entered there.
            CType(edEt_coddest, NTSTextBox).CliePerDestdiv = edEt_conto

            edEt_conto.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129055176575113851, "Codice cliente/fornitore"), NTSTab.tabeAnag)
            ' The 11-character limit is set on both the NTSTextBox wrapper and the editor's
            ' Properties.MaxLength, so the two limits agree.
            CType(edEt_conto, NTSTextBox).nMaxLen = 11
            edEt_conto.Properties.MaxLength = 11

            edet_datdoc.NTSSetParam(oMenu, oApp.Tr(Me, 129055176673094514, "Data documento"), False)

            edEt_vettor.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129055174676289232, "Codice vettore/spedizioniere"), NTSTab.tabeVeic)

            ' Same "S"/"N" convention as the option check boxes above.
            ckInvioDifferito.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671169, "Invio differito"), "S", "N")
            ckTrasportoRinfusa.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671170, "Trasporto rinfusa"), "S", "N")
            ckNessunVersamento.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671171, "Nessun versamento"), "S", "N")

            cbTipoMessaggio.NTSSetParam(oApp.Tr(Me, 128644905943671172, "Tipo messaggio"))
            cbUMTrasporto.NTSSetParam(oApp.Tr(Me, 128644905943671173, "UM trasporto"))

            edDurataTrasporto.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671174, "Durata trasporto"), "0")
            ' Duration is capped at two characters in both places, so at most 99 can be typed.
            CType(edDurataTrasporto, NTSTextBox).nMaxLen = 2
            edDurataTrasporto.Properties.MaxLength = 2

            cbResponsabileTrasporto.NTSSetParam(oApp.Tr(Me, 128644905943671175, "Responsabile trasporto"))
            cbTipoSpeditore.NTSSetParam(oApp.Tr(Me, 128644905943671176, "Tipo speditore"))
            cbModTrasporto.NTSSetParam(oApp.Tr(Me, 128644905943671177, "Modalità trasporto"))

            ' Text fields take the maximum length as the third argument, here 16 characters, and
            ' True as the last.
            edCodiceSpeditore.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671178, "Codice speditore"), 16, True)
            edCognomeConducente.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671179, "Cognome conducente"), 50, True)
            edNomeConducente.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671180, "Nome conducente"), 50, True)

            cbTipoDestinazione.NTSSetParam(oApp.Tr(Me, 128644905943671181, "Tipo destinazione"))
            edUfficioDestinazione.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671182, "Ufficio destinazione"), 8, True)
            edCodiceFiscaleProprietario.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671183, "Codice fiscale proprietario"), 16, True)
            edCodiceFiscaleSoggettoObbligato.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671184, "Codice fiscale soggetto obbligato"), 16, True)
            ' Two digits, range 0 to 64; the caption names 50 and 64, but the range accepts every
            ' value in between.
            edCodicePagamento.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671185, "Codice pagamento (50, 64)"), "0", 2, 0, 64)
            edDataVersamento.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671186, "Data versamento"), True)
            ' Two-decimal amount format, 16 characters wide, with an upper bound of 999999999.
            edImportoVersamento.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671187, "Importo versamento"), "#,##0.00", 16, 0, 999999999)
            edIDTelematicoVersamento.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671188, "ID telematico versamento"), 17, True)

            cbUnitaTrasporto.NTSSetParam(oApp.Tr(Me, 128644905943671189, "Tipo destinazione"))
            edIdentificativoTrasporto.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671190, "Identificativo trasporto"), 35, True)
            edIdentificazioneSigilli.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671191, "Identificazione sigilli"), 35, True)
            ' Seal information and the additional transport information both allow up to 350
            ' characters.
            edInformazioniSigilli.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671192, "Informazioni sigilli"), 350, True)
            edInformazioniAggiuntive.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671193, "Informazioni aggiuntive trasporto"), 350, True)

            ' Empty-vehicle weight uses oApp.FormatImporti, the application's amount format,
            ' instead of a fixed pattern like the fields above.
            edPesoAVuoto.NTSSetParam(oMenu, oApp.Tr(Me, 128644905943671194, "Peso a vuoto del mezzo"), oApp.FormatImporti, 15, 0, 999999999)

            ' NTSForzaVisZoom is set on both document number and series, which take no
            ' NTSSetParamTabe table.
            CType(edNumDoc, NTSTextBox).NTSForzaVisZoom = True
            CType(edSerieDoc, NTSTextBox).NTSForzaVisZoom = True

            ' Runs after every combo has its caption, then loads their items.
            CaricaCombo()

            ' Called inside the same Try, so its exceptions also reach GestErr and skip the script
            ' hook.
            InitControls_Corpo()


            ' Runs last inside the Try, so the "InitControls" hook finds every control above
            ' already configured; Nothing is passed as its argument.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            ' Reports the error with an empty extra message; execution then continues to the
            ' closing init call.
            GestErr(ex, Me, "")
        End Try

        'NON CANCELLARE****
        InitControlsBeginEndInit(Me, True)

    End Sub


#End Region

End Class
