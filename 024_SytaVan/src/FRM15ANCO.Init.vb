' Builds and runs a data-entry child form for the TABHHSOCI records. The records have detail grids
' for land and vineyards. Init must run first: it stores the menu, app and call parameters, picks
' the company, builds the designer layout and creates and initialises the CLE15ANCO entity object,
' hooking its RemoteEvent. On Load, CaricaCombo fills the lookup tables before InitControls uses
' them for the vineyard grid's combo columns. The entity then fills dsAnco, and the form picks its
' state, binds the controls and may jump to a requested record. Record navigation, creating a
' record and closing the form all call Salva first and stop when it returns False.
Partial Public Class FRM15ANCO
    Inherits FRM__CHIL

    Public Overridable Sub InitControls()
        ' Opens a bracket with the False flag that the matching call with True closes at the end.
        ' That closing call sits outside the Try, so it still runs when a setting below throws.
        InitControlsBeginEndInit(Me, False)

        Try

            ' Toolbar images go in their own Try with an empty Catch. A missing or unreadable
            ' image directory then leaves buttons without glyphs instead of aborting the rest of
            ' the control setup.
            Try
                'Api
                tlbSalva.GlyphPath = oApp.ChildImageDir & "\save.png"
                tlbRipristina.GlyphPath = oApp.ChildImageDir & "\restore.png"
                tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\options.png"
                tlbStampa.GlyphPath = oApp.ChildImageDir & "\print.png"
                tlbRecordCancella.GlyphPath = oApp.ChildImageDir & "\recdelete.png"
                tlbRecordRipristina.GlyphPath = oApp.ChildImageDir & "\recrestore.png"
                tlbStampaVideo.GlyphPath = oApp.ChildImageDir & "\prnscreen.png"
                tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.png"
                tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.png"
            Catch ex As Exception

            End Try

            tlbMain.NTSSetToolTip()

            'Form
            Me.flSoci1.NTSSetParam(oMenu, oApp.Tr(Me, 130904137025354697, "Layout Soci 1"))
            Me.flSoci2.NTSSetParam(oMenu, oApp.Tr(Me, 130904137025364697, "Layout Soci 2"))

            'Campi
            Me.edAn_conto.NTSSetParamTabe(oMenu, "Codice conferente", 5)
            Me.edAn_cciaa.NTSSetParam(oMenu, "Iscrizione camera di commercio", 30, True)
            ' The D suffix makes the upper bound a Decimal literal. The 11-digit value 99999999999
            ' does not fit in an Integer.
            Me.edAn_capsoc.NTSSetParam(oMenu, "Capitale sociale", oApp.FormatImporti, 12, 0, 99999999999D)
            Me.edAn_cittanasc.NTSSetParam(oMenu, "Città di nascita", 28, True)
            Me.edAn_codfistitolare1.NTSSetParam(oMenu, "Codice fiscale titolare", 16, True)
            Me.edAn_codfistitolare2.NTSSetParam(oMenu, "Codice fiscale titolare", 16, True)
            Me.edAn_codiva.NTSSetParam(oMenu, "Codice iva", "0", 4, 0, 9999)
            Me.edAn_datammissione.NTSSetParam(oMenu, "Data ammissione", True)
            Me.edAn_datnasc.NTSSetParam(oMenu, "Data di nascita", True)
            ' For the date fields, nMaxLen is set to 10 right after the parameter call, capping
            ' the typed text at 10 characters.
            Me.edAn_datnasc.nMaxLen = 10
            Me.edAn_datvar.NTSSetParam(oMenu, "Data ultima variazione", True)
            Me.edAn_datvar.nMaxLen = 10
            Me.edAn_maxsottoscr.NTSSetParam(oMenu, "Quantità massima sottoscritta", "#,##0", 8, 0, 99999999)
            Me.edAn_note1.NTSSetParam(oMenu, "Note", 80, True)
            Me.edAn_note2.NTSSetParam(oMenu, "Note", 80, True)
            Me.edAn_note3.NTSSetParam(oMenu, "Note", 80, True)
            Me.edAn_note4.NTSSetParam(oMenu, "Note", 80, True)
            Me.edAn_note5.NTSSetParam(oMenu, "Note", 80, True)
            Me.edAn_parivatitolare1.NTSSetParam(oMenu, "Partita IVA titolare", 16, True)
            Me.edAn_parivatitolare2.NTSSetParam(oMenu, "Partita IVA titolare", 16, True)
            Me.edAn_perc1.NTSSetParam(oMenu, "Percentuale supero", oApp.FormatSconti, 6, 0, 100)
            Me.edAn_Perc2.NTSSetParam(oMenu, "Percentuale supero", oApp.FormatSconti, 6, 0, 100)
            Me.edAn_provnasc.NTSSetParam(oMenu, "Provincia di nascita", 2, True)
            Me.ckAn_pivaver.NTSSetParam(oMenu, "Partita IVA verificata", "S", "N")
            Me.edAn_prsez.NTSSetParam(oMenu, "Progressivo sezione", 10, True)
            Me.edAn_quotaanno.NTSSetParam(oMenu, "Quota anno", "#,##0", 8, 0, 99999999)
            Me.edAn_rappresentante.NTSSetParamTabe(oMenu, "Codice Rappresentante", 5)
            Me.edAn_scadreimpianto.NTSSetParam(oMenu, "Scadenza reimpianto", True)
            Me.edAn_scadreimpianto.nMaxLen = 10
            Me.edAn_sottoscr.NTSSetParam(oMenu, "Quantità sottoscritta", "#,##0", 8, 0, 99999999)
            Me.edAn_suppar.NTSSetParam(oMenu, "Superficie destinata a coltura", oApp.FormatImporti, 12, 0, 99999999999D)
            Me.edAn_supreimpianto.NTSSetParam(oMenu, "Superficie reimpianto", "#,##0", 8, 0, 99999999)
            Me.edAn_suptot.NTSSetParam(oMenu, "Superficie totale", oApp.FormatImporti, 12, 0, 99999999999D)
            Me.cbAn_codselez.NTSSetParam("Codice selezione")
            Me.cbAn_sesso.NTSSetParam("Sesso")
            Me.cbAn_penali.NTSSetParam("Calcola penalità")
            Me.cbAn_premi.NTSSetParam("Calcola premi")
            Me.cbAn_conftot.NTSSetParam("Conferimento totale")
            Me.cbAn_assegno.NTSSetParam("Stampa assegno")
            Me.cbAn_fattauto.NTSSetParam("Tipo documento")
            Me.cbAn_tipcon.NTSSetParam("Tipo controllo supero")
            Me.cbAn_tipsup.NTSSetParam("Tipo supero quant./perc.")

            ' Attaches the ZOOMTABCIVA lookup to the VAT code field, whose numeric range was set
            ' above as 0 to 9999.
            Me.edAn_codiva.NTSSetParamZoom("ZOOMTABCIVA")
            ' Only the member code field is marked as required in this setup.
            Me.edAn_conto.NTSSetRichiesto()

            Me.grvTerreni.NTSSetParam(oMenu, oApp.Tr(Me, 128230023168975422, "Griglia riepilogo terreni"))
            Me.tb_coduva.NTSSetParamSTR(oMenu, "Uva", 18, False)
            Me.tb_suptotale.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128230023167465768, "Sup. totale"), "#,##0", 12)
            Me.tb_supvitata.NTSSetParamNUM(oMenu, "Sup. vitata", "#,##0", 12)
            Me.tb_supdoc.NTSSetParamNUM(oMenu, "Sup. DOC", "#,##0", 12)
            Me.xx_descrizione.NTSSetParamSTR(oMenu, "Descrizione", 0, True)

            ' Every column configured for the land summary grid is made read-only, so that grid is
            ' display-only. TabStop is still enabled so keyboard users can reach it.
            grvTerreni.Columns("tb_coduva").OptionsColumn.ReadOnly = True
            grvTerreni.Columns("tb_suptotale").OptionsColumn.ReadOnly = True
            grvTerreni.Columns("tb_supvitata").OptionsColumn.ReadOnly = True
            grvTerreni.Columns("tb_supdoc").OptionsColumn.ReadOnly = True
            grvTerreni.Columns("xx_descrizione").OptionsColumn.ReadOnly = True
            Me.grTerreni.TabStop = True

            ' The vineyard grid columns are configured below. Most are editable, and the lookup
            ' codes use the Tabe variant of the string setup.
            Me.grvVigneti.NTSSetParam(oMenu, oApp.Tr(Me, 128230023168976644, "Griglia vigneti conferente"))
            Me.vs_conto.NTSSetParamNUM(oMenu, "Conferente", "0", 9)
            Me.vs_progr.NTSSetParamNUM(oMenu, "Progr.", "0", 4)
            Me.vs_comune.NTSSetParamSTR(oMenu, "Comune", 30, True)
            Me.vs_istat.NTSSetParamSTR(oMenu, "Cod. Istat", 6, True)
            Me.vs_foglio.NTSSetParamSTR(oMenu, "Foglio", 10, True)
            Me.vs_mappale.NTSSetParamSTR(oMenu, "Mappale", 20, True)
            Me.vs_suptotale.NTSSetParamNUM(oMenu, "Sup.Totale", "#,##0", 8, 0, 99999999)
            Me.vs_supvitata.NTSSetParamNUM(oMenu, "Sup.Vitata", "#,##0", 8, 0, 99999999)
            Me.vs_proprio.NTSSetParamCHK(oMenu, "Proprietà", "S", "N")
            Me.vs_vigneto.NTSSetParamSTR(oMenu, "Vigneto", 50, True)
            Me.vs_annoimpianto.NTSSetParamNUM(oMenu, "Anno Imp.", "0", 4)
            Me.vs_codiceuva.NTSSetParamSTRTabe(oMenu, "Codice uva", 1, True)
            Me.xx_desuva.NTSSetParamSTR(oMenu, "Descr. articolo", 0, True)
            Me.vs_matricoladoc.NTSSetParamSTR(oMenu, "Matr.DOC", 15, True)
            Me.vs_supdoc.NTSSetParamNUM(oMenu, "Sup.DOC", "#,##0", 8, 0, 99999999)
            Me.vs_qlidoc.NTSSetParamNUM(oMenu, "Kg Disp.", "#,##0", 8, 0, 99999999)
            Me.vs_codiceuva1.NTSSetParamSTRTabe(oMenu, "Uva derivabile 1", 1, True)
            Me.xx_desuva1.NTSSetParamSTR(oMenu, "Descrizione 1", 0, True)
            Me.vs_qlidoc1.NTSSetParamNUM(oMenu, "Kg Disp.1", "#,##0", 8, 0, 99999999)
            Me.vs_codiceuva2.NTSSetParamSTRTabe(oMenu, "Uva derivabile 2", 1, True)
            Me.xx_desuva2.NTSSetParamSTR(oMenu, "Descrizione 2", 0, True)
            Me.vs_qlidoc2.NTSSetParamNUM(oMenu, "Kg Disp.2", "#,##0", 8, 0, 99999999)
            Me.vs_codiceuva3.NTSSetParamSTRTabe(oMenu, "Uva derivabile 3", 1, True)
            Me.xx_desuva3.NTSSetParamSTR(oMenu, "Descrizione 3", 0, True)
            Me.vs_qlidoc3.NTSSetParamNUM(oMenu, "Kg Disp.3", "#,##0", 8, 0, 99999999)
            Me.vs_codiceuva4.NTSSetParamSTRTabe(oMenu, "Uva derivabile 4", 1, True)
            Me.xx_desuva4.NTSSetParamSTR(oMenu, "Descrizione 4", 0, True)
            Me.vs_qlidoc4.NTSSetParamNUM(oMenu, "Kg Disp.4", "#,##0", 8, 0, 99999999)
            Me.vs_codiceuva5.NTSSetParamSTRTabe(oMenu, "Uva derivabile 5", 1, True)
            Me.xx_desuva5.NTSSetParamSTR(oMenu, "Descrizione 5", 0, True)
            Me.vs_qlidoc5.NTSSetParamNUM(oMenu, "Kg Disp.5", "#,##0", 8, 0, 99999999)
            Me.vs_clone.NTSSetParamSTR(oMenu, "Clone principale", 30, True)
            Me.vs_pclone.NTSSetParamNUM(oMenu, "% Clone", "0", 4)
            Me.vs_clone2.NTSSetParamSTR(oMenu, "Clone 2", 30, True)
            Me.vs_pclone2.NTSSetParamNUM(oMenu, "% Clone 2", "0", 4)
            Me.vs_clone3.NTSSetParamSTR(oMenu, "Clone 3", 30, True)
            Me.vs_pclone3.NTSSetParamNUM(oMenu, "% Clone 3", "0", 4)
            Me.vs_clone4.NTSSetParamSTR(oMenu, "Clone 4", 30, True)
            Me.vs_pclone4.NTSSetParamNUM(oMenu, "% Clone 4", "0", 4)
            Me.vs_clone5.NTSSetParamSTR(oMenu, "Clone 5", 30, True)
            Me.vs_pclone5.NTSSetParamNUM(oMenu, "% Clone 5", "0", 4)
            Me.vs_innesto.NTSSetParamSTR(oMenu, "Portainnesto", 50, True)
            ' These combo columns take their items from dttTessitura, dttPh, dttCarbonati,
            ' dttEsposizione and dttQualitaUva, showing "val" and storing "cod". CaricaCombo must
            ' fill those tables before this point.
            Me.vs_tessitura.NTSSetParamCMB(oMenu, "Tessitura", dttTessitura, "val", "cod")
            Me.vs_ph.NTSSetParamCMB(oMenu, "pH", dttPh, "val", "cod")
            Me.vs_carbonati.NTSSetParamCMB(oMenu, "Carbonati", dttCarbonati, "val", "cod")
            Me.vs_sesto.NTSSetParamSTR(oMenu, "Sesto di impianto", 50, True)
            Me.vs_ceppi.NTSSetParamNUM(oMenu, "N. ceppi", "#,##0", 8, 0, 99999999)
            Me.vs_allevamento.NTSSetParamSTR(oMenu, "Sistema di allevamento", 50, True)
            Me.vs_esposizione.NTSSetParamCMB(oMenu, "Esposizione", dttEsposizione, "val", "cod")
            Me.vs_qualita.NTSSetParamCMB(oMenu, "Qualita", dttQualitaUva, "val", "cod")
            Me.vs_produttivo.NTSSetParamCHK(oMenu, "Produttivo", "S", "N")

            ' Account and progressive number identify the vineyard row and stay read-only. The
            ' xx_desuva description columns are display-only companions of the grape code columns.
            Me.grvVigneti.Columns("vs_conto").OptionsColumn.ReadOnly = True
            Me.grvVigneti.Columns("vs_progr").OptionsColumn.ReadOnly = True
            Me.grvVigneti.Columns("xx_desuva").OptionsColumn.ReadOnly = True
            Me.grvVigneti.Columns("xx_desuva1").OptionsColumn.ReadOnly = True
            Me.grvVigneti.Columns("xx_desuva2").OptionsColumn.ReadOnly = True
            Me.grvVigneti.Columns("xx_desuva3").OptionsColumn.ReadOnly = True
            Me.grvVigneti.Columns("xx_desuva4").OptionsColumn.ReadOnly = True
            Me.grvVigneti.Columns("xx_desuva5").OptionsColumn.ReadOnly = True

            ' The script hook runs after every built-in setting. Whatever InitControls it performs
            ' is applied to fully configured controls.
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            ' An exception here skips any remaining settings. It is reported through GestErr and
            ' does not propagate to Load.
            GestErr(ex, Me, "")
        End Try

        InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' Builds the code/description tables behind every fixed-choice combo, each with a "cod" value
    ''' column and a "val" display column. It must run only once per form instance, because
    ''' re-adding an existing column name to a DataTable throws.
    ''' </summary>
    Public Overridable Sub CaricaCombo()

        ' These tables are local and kept alive only through the DataSource of the combo they are
        ' bound to below.
        Dim dttAssegno As New DataTable
        Dim dttStatoSelez As New DataTable
        Dim dttConfTot As New DataTable
        Dim dttFatturaAuto As New DataTable
        Dim dtPenali As New DataTable
        Dim dtPremi As New DataTable
        Dim dtSesso As New DataTable
        Dim dtTipcon As New DataTable
        Dim dtTipsup As New DataTable

        Try

            ' The form-level tables for the vineyard grid are only filled here, not bound.
            ' InitControls binds them to the grid columns.
            dttQualitaUva.Columns.Add("cod", GetType(String))
            dttQualitaUva.Columns.Add("val", GetType(String))
            dttQualitaUva.Rows.Add(New Object() {"O", "Ottima"})
            dttQualitaUva.Rows.Add(New Object() {"B", "Buona"})
            dttQualitaUva.Rows.Add(New Object() {"M", "Mediocre"})
            dttQualitaUva.Rows.Add(New Object() {"S", "Scarsa"})
            dttQualitaUva.Rows.Add(New Object() {"P", "Pessima"})
            dttQualitaUva.Rows.Add(New Object() {"E", "Selezione"})

            dttEsposizione.Columns.Add("cod", GetType(String))
            dttEsposizione.Columns.Add("val", GetType(String))
            dttEsposizione.Rows.Add(New Object() {"N", "Nord"})
            dttEsposizione.Rows.Add(New Object() {"NE", "Nord-Est"})
            dttEsposizione.Rows.Add(New Object() {"E", "Est"})
            dttEsposizione.Rows.Add(New Object() {"SE", "Sud-Est"})
            dttEsposizione.Rows.Add(New Object() {"S", "Sud"})
            dttEsposizione.Rows.Add(New Object() {"SO", "Sud-Ovest"})
            dttEsposizione.Rows.Add(New Object() {"O", "Ovest"})
            dttEsposizione.Rows.Add(New Object() {"NO", "Nord-Ovest"})

            dttCarbonati.Columns.Add("cod", GetType(String))
            dttCarbonati.Columns.Add("val", GetType(String))
            dttCarbonati.Rows.Add(New Object() {"A", "<10"})
            dttCarbonati.Rows.Add(New Object() {"B", "10-99"})
            dttCarbonati.Rows.Add(New Object() {"C", "100-250"})

            dttPh.Columns.Add("cod", GetType(String))
            dttPh.Columns.Add("val", GetType(String))
            dttPh.Rows.Add(New Object() {"A", "6,1-6,7"})
            dttPh.Rows.Add(New Object() {"B", "6,8-7,2"})
            dttPh.Rows.Add(New Object() {"C", "7,3-7,9"})
            dttPh.Rows.Add(New Object() {"D", ">=8"})

            dttTessitura.Columns.Add("cod", GetType(String))
            dttTessitura.Columns.Add("val", GetType(String))
            dttTessitura.Rows.Add(New Object() {"F", "Franco"})
            dttTessitura.Rows.Add(New Object() {"L", "FLA"})
            dttTessitura.Rows.Add(New Object() {"A", "FA"})
            ' The row with an empty code, shown as "(Nessuna)", lets the user store an empty
            ' texture value.
            dttTessitura.Rows.Add(New Object() {"", "(Nessuna)"})

            dttAssegno.Columns.Add("cod", GetType(String))
            dttAssegno.Columns.Add("val", GetType(String))
            dttAssegno.Rows.Add(New Object() {"S", "Sì"})
            dttAssegno.Rows.Add(New Object() {"N", "No"})
            ' AcceptChanges marks the rows as Unchanged, so the lookup table holds no pending
            ' additions once it is bound.
            dttAssegno.AcceptChanges()
            ' DataSource is assigned first, then ValueMember and DisplayMember, so the combo
            ' stores "S"/"N" while showing "Sì"/"No".
            Me.cbAn_assegno.DataSource = dttAssegno
            Me.cbAn_assegno.ValueMember = "cod"
            Me.cbAn_assegno.DisplayMember = "val"

            dttStatoSelez.Columns.Add("cod", GetType(String))
            dttStatoSelez.Columns.Add("val", GetType(String))
            dttStatoSelez.Rows.Add(New Object() {"CONF", "CONFERENTE"})
            dttStatoSelez.Rows.Add(New Object() {"SOSP", "SOSPESO"})
            dttStatoSelez.Rows.Add(New Object() {"DIM", "DIMESSO"})
            dttStatoSelez.Rows.Add(New Object() {"TRASF", "TRASFERITO"})
            dttStatoSelez.AcceptChanges()
            Me.cbAn_codselez.DataSource = dttStatoSelez
            Me.cbAn_codselez.ValueMember = "cod"
            Me.cbAn_codselez.DisplayMember = "val"

            dttConfTot.Columns.Add("cod", GetType(String))
            dttConfTot.Columns.Add("val", GetType(String))
            dttConfTot.Rows.Add(New Object() {"P", "PARZIALE"})
            dttConfTot.Rows.Add(New Object() {"T", "TOTALE"})
            dttConfTot.Rows.Add(New Object() {"F", "FORNITORE"})
            dttConfTot.AcceptChanges()
            Me.cbAn_conftot.DataSource = dttConfTot
            Me.cbAn_conftot.ValueMember = "cod"
            Me.cbAn_conftot.DisplayMember = "val"

            dttFatturaAuto.Columns.Add("cod", GetType(String))
            dttFatturaAuto.Columns.Add("val", GetType(String))
            dttFatturaAuto.Rows.Add(New Object() {"F", "FATTURA"})
            dttFatturaAuto.Rows.Add(New Object() {"A", "AUTOFATTURA"})
            dttFatturaAuto.Rows.Add(New Object() {"N", "NESSUNO"})
            dttFatturaAuto.AcceptChanges()
            Me.cbAn_fattauto.DataSource = dttFatturaAuto
            Me.cbAn_fattauto.ValueMember = "cod"
            Me.cbAn_fattauto.DisplayMember = "val"

            dtPenali.Columns.Add("cod", GetType(String))
            dtPenali.Columns.Add("val", GetType(String))
            dtPenali.Rows.Add(New Object() {"S", "Sì"})
            dtPenali.Rows.Add(New Object() {"N", "No"})
            dtPenali.AcceptChanges()
            Me.cbAn_penali.DataSource = dtPenali
            Me.cbAn_penali.ValueMember = "cod"
            Me.cbAn_penali.DisplayMember = "val"

            dtPremi.Columns.Add("cod", GetType(String))
            dtPremi.Columns.Add("val", GetType(String))
            dtPremi.Rows.Add(New Object() {"S", "Sì"})
            dtPremi.Rows.Add(New Object() {"N", "No"})
            dtPremi.AcceptChanges()
            Me.cbAn_premi.DataSource = dtPremi
            Me.cbAn_premi.ValueMember = "cod"
            Me.cbAn_premi.DisplayMember = "val"

            dtSesso.Columns.Add("cod", GetType(String))
            dtSesso.Columns.Add("val", GetType(String))
            dtSesso.Rows.Add(New Object() {"F", "F"})
            dtSesso.Rows.Add(New Object() {"M", "M"})
            ' The blank choice uses a single space as its code, so selecting it stores " " rather
            ' than an empty string.
            dtSesso.Rows.Add(New Object() {" ", " "})
            dtSesso.AcceptChanges()
            Me.cbAn_sesso.DataSource = dtSesso
            Me.cbAn_sesso.ValueMember = "cod"
            Me.cbAn_sesso.DisplayMember = "val"

            dtTipcon.Columns.Add("cod", GetType(String))
            dtTipcon.Columns.Add("val", GetType(String))
            ' Both the stored value and the displayed text are the single letters A and S.
            dtTipcon.Rows.Add(New Object() {"A", "A"})
            dtTipcon.Rows.Add(New Object() {"S", "S"})
            dtTipcon.AcceptChanges()
            Me.cbAn_tipcon.DataSource = dtTipcon
            Me.cbAn_tipcon.ValueMember = "cod"
            Me.cbAn_tipcon.DisplayMember = "val"

            dtTipsup.Columns.Add("cod", GetType(String))
            dtTipsup.Columns.Add("val", GetType(String))
            dtTipsup.Rows.Add(New Object() {"Q", "Quantità"})
            dtTipsup.Rows.Add(New Object() {"P", "Percentuale"})
            dtTipsup.AcceptChanges()
            Me.cbAn_tipsup.DataSource = dtTipsup
            Me.cbAn_tipsup.ValueMember = "cod"
            Me.cbAn_tipsup.DisplayMember = "val"

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    ''' <summary>
    ''' Returns False, with the form only partly set up, when the entity object cannot be created or
    ''' its own Init fails. The caller should not show the form in that case.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, _
                         ByRef Param As CLE__CLDP, _
                         Optional ByVal Ditta As String = "", _
                         Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        'inizializzazione di stato
        oMenu = Menu
        ' The application object is always taken from the supplied menu, so Menu must not be
        ' Nothing.
        oApp = oMenu.App
        oCallParams = Param

        ' An empty Ditta argument falls back to the application's current company. That value is
        ' later passed to Apri when the data is loaded.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""

        InitializeComponent()
        ' Setting MinimumSize from Size right after InitializeComponent stops the user from
        ' shrinking the form below its designed size. Placed before InitializeComponent, it would
        ' capture a different size.
        Me.MinimumSize = Me.Size

        Dim sErrore As String = ""

        Dim oEntityTmp As Object = Nothing
        ' Creates the entity object by the names BN15ANCO and BE15ANCO, using the server and net
        ' directories. On failure sErrore carries the reason, which is shown between pipe
        ' characters.
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15ANCO", "BE15ANCO", oEntityTmp, sErrore, False, "", "") Then
            oApp.MsgBoxErr(oApp.Tr(Me, 128049428565495938, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & sErrore & "|"))
            Return False
        End If

        ' CType throws InvalidCastException if the created object is not a CLE15ANCO. The outer
        ' caller would then see that exception, because Init has no Try.
        oCleAnco = CType(oEntityTmp, CLE15ANCO)
        ' The handler is attached before the entity's Init, so remote events raised during that
        ' Init already reach GestisciEventiEntity.
        AddHandler oCleAnco.RemoteEvent, AddressOf Me.GestisciEventiEntity
        With oCleAnco
            ' TABHHSOCI is the table the entity is initialised for. Load later reads a table of
            ' the same name from dsAnco.
            If Not .Init(oApp, NTSScript, oMenu.oCleComm, "TABHHSOCI", False, "", "") Then
                Return False
            End If
        End With

        Return True
    End Function

    Public Overridable Sub FRM15Anco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Order matters: the lookup tables must exist before InitControls binds the grid combo
            ' columns to them.
            CaricaCombo()
            InitControls()
            ' Opens the form on the first tab.
            tsSoci.SelectedTabPageIndex = 0

            ' Apri fills dsAnco for the current company. When it returns False, nothing is bound
            ' and only the member code field is set to "0".
            If oCleAnco.Apri(DittaCorrente, dsAnco) Then

                'temporaneo .net 2
                dcAnco.DataSource = dsAnco.Tables("TABHHSOCI")

                ' AcceptChanges makes the freshly loaded rows the baseline, so only later edits
                ' count as pending changes.
                dsAnco.AcceptChanges()
                ' State 1 is used when at least one record was loaded. With an empty table the
                ' form uses state 0 and shows 0 as the member code.
                If dsAnco.Tables("TABHHSOCI").Rows.Count > 0 Then
                    SetStato(1)
                Else
                    SetStato(0)
                    edAn_conto.Text = "0"
                End If

                'DataBind
                Bindcontrols()
                GctlSetRoules()

                If Not oCallParams Is Nothing Then
                    ' strParam is read as a 5-character prefix plus an optional key. Mid is
                    ' 1-based, so Mid(strParam, 6) returns everything after the prefix. For
                    ' example, "ABCD;42" yields "42", while "NUOV;" selects the new-record branch.
                    If Microsoft.VisualBasic.Left(oCallParams.strParam, 5) = "NUOV;" Then
                        'Nuovo
                        If dsAnco.Tables("TABHHSOCI").Rows.Count = 1 AndAlso dsAnco.Tables("TABHHSOCI").Rows(0).RowState = DataRowState.Added Then
                        Else
                        End If
                    ElseIf Mid(oCallParams.strParam, 6) <> "" Then
                        ' Linear scan of the bound list that stops at the first row whose
                        ' tb_codAnco equals the key as a string. If nothing matches, the current
                        ' position is left unchanged.
                        For ctr As Integer = 0 To dcAnco.List.Count - 1 Step 1
                            If CType(dcAnco.Item(ctr), DataRowView)("tb_codAnco").ToString = Mid(oCallParams.strParam, 6) Then
                                dcAnco.Position = ctr
                                Exit For
                            End If
                        Next
                    End If
                End If
            Else
                edAn_conto.Text = "0"
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub
    Public Overridable Sub FRM15Anco_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing is cancelled whenever Salva returns False, so the form stays open with its
            ' data.
            If Not Salva() Then
                e.Cancel = True
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    ''' <summary>
    ''' Releases the binding source and the dataset once the form is closed. Any exception here is
    ''' swallowed, so disposal problems never reach the user.
    ''' </summary>
    Public Overridable Sub FRM15Anco_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            dcAnco.Dispose()
            ' dsAnco is checked for Nothing before disposing, since it is not disposed when it was
            ' never assigned.
            If Not dsAnco Is Nothing Then
                dsAnco.Dispose()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Overridable Sub tlbPrimo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' As with every navigation button, pending edits go through Salva first. If that
            ' returns False the position does not move.
            If Not Salva() Then
                Exit Sub
            End If
            ' Moves the binding source to the first record, which rebinds all controls to that
            ' row.
            dcAnco.MoveFirst()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbPrecedente_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If Not Salva() Then
                Exit Sub
            End If
            ' At the first record, MovePrevious leaves the position unchanged.
            dcAnco.MovePrevious()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbSuccessivo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If Not Salva() Then
                Exit Sub
            End If
            ' At the last record, MoveNext leaves the position unchanged.
            dcAnco.MoveNext()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbUltimo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If Not Salva() Then
                Exit Sub
            End If
            ' Moves the binding source to the last record in the list.
            dcAnco.MoveLast()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' A new record is created only after Salva succeeds, so unsaved edits are not left
            ' behind.
            If Salva() Then
                oCleAnco.Nuovo()
                ' MoveLast puts the binding source on the last list entry. The user lands on the
                ' record created by Nuovo only if that record is appended at the end.
                dcAnco.MoveLast()
                ' State 2 is set before the default values are applied to the new row's controls.
                SetStato(2)
                GctlApplicaDefaultValue(False)
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    ''' <summary>
    ''' The result of Salva is ignored here, unlike the other handlers. A failed save simply leaves
    ''' the form as it is.
    ''' </summary>
    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Try
            'salva modifiche
            Salva()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
End Class
