' Sets up the input controls of the FRM15DICN child form in one overridable InitControls method,
' giving each editor, radio button and check box its label, value format and limits. The work sits
' between two InitControlsBeginEndInit calls, False before and True after, and every setup call
' inside them is wrapped in a Try whose errors go to GestErr. Each label text passes through
' Oapp.Tr with a numeric key and an Italian default text. Fixed range fields come first, then
' forty numbered number/series editor pairs, then zoom flags, and last a script hook that receives
' the configured form.
Imports SytaVan.CLN__STD
Imports System.Windows.Forms

Partial Public Class FRM15DICN
    Inherits FRM__CHIL

    ''' <summary>
    ''' Overridable, so a derived form can replace or extend this setup; an override that skips the
    ''' base call must make both InitControlsBeginEndInit calls itself.
    ''' </summary>
    Public Overridable Sub InitControls()

#Region "Inizio Generazione Setup Controlli"
        'Inizio Generazione Setup Controlli


        Me.InitControlsBeginEndInit(Me, False)
        ' Any exception from a setup call jumps straight to the Catch, so the controls after the
        ' failing line are left without their parameters.
        Try

            '==================== "Campi " ====================


            edNumDa.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493115000, "Da impegno"), "0", 9, 0, 999999999)
            edNumA.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493115001, "A impegno"), "0", 9, 0, 999999999)
            ' The customer-code range uses NTSSetParamTabe with 4 rather than the plain
            ' NTSSetParam used by the other range editors; the A field is set before the Da field
            ' here, the reverse of the number pair above.
            edContoA.NTSSetParamTabe(oMenu, Oapp.Tr(Me, 128534192493115002, "A codice cliente"), 4)
            edContoDa.NTSSetParamTabe(oMenu, Oapp.Tr(Me, 128534192493115003, "Da codice cliente"), 4)

            ' Date editors take only a label and True, with no format or limits of their own.
            edDataA.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493115004, "A data impegno"), True)
            edDataDa.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493115005, "Da data impegno"), True)
            ' Series editors take their length from SerieMaxLen, so changing that one value
            ' resizes these two range fields and all forty numbered series editors together.
            edSerieDa.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493115006, "Da serie"), SerieMaxLen, True)
            edSerieA.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493115096, "A serie"), SerieMaxLen, True)

            ' The year editor is limited to four digits, 0 to 9999, while the list number uses the
            ' same nine-digit setup as the other numeric fields.
            edAnnoDis.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493117001, "Anno distinta"), "0", 4, 0, 9999)
            edNumDis.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493117002, "Numero distinta"), "0", 9, 0, 999999999)
            edDataDis.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493117005, "Data distinta"), True)

            '==================== "Scelta massiva " ====================
            rbProva.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493117301, "Stampa di prova"), "P")
            ' Radio buttons carry one-letter values: P and D for the print choice, then A and T
            ' repeated for the date, customer and number choices, so the same letter means
            ' different things depending on which group it is read from.
            rbDefinitiva.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493117302, "Stampa definitiva"), "D")
            ' Each date, customer and number group pairs an A button with a T button, and the
            ' three pairs are set up in the same order.
            rbAlcuneDate.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493117303, "Alcune date impegni"), "A")
            rbTutteDate.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493117304, "Tutte date impegni"), "T")
            rbAlcuniClienti.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493117305, "Alcuni clienti"), "A")
            rbTuttiClienti.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493117306, "Tutti i clienti"), "T")
            rbAlcuniNumeri.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493117307, "Alcuni impegni"), "A")
            rbTuttiNumeri.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493117308, "Tutti gli impegni"), "T")
            ' Check boxes get two values, S and N, for their two states instead of a Boolean.
            ckDatiContabili.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493117309, "Dati contabili"), "S", "N")
            ckTutto.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493117310, "Tutto"), "S", "N")

            '==================== "Tabellari " ====================
            edNum01.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119101, "Numero"), "0", 9, 0, 999999999)
            edNum02.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119102, "Numero"), "0", 9, 0, 999999999)
            edNum03.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119103, "Numero"), "0", 9, 0, 999999999)
            edNum04.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119104, "Numero"), "0", 9, 0, 999999999)
            edNum05.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119105, "Numero"), "0", 9, 0, 999999999)
            edNum06.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119106, "Numero"), "0", 9, 0, 999999999)
            edNum07.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119107, "Numero"), "0", 9, 0, 999999999)
            edNum08.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119108, "Numero"), "0", 9, 0, 999999999)
            edNum09.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119109, "Numero"), "0", 9, 0, 999999999)
            edNum10.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119110, "Numero"), "0", 9, 0, 999999999)
            edNum11.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119111, "Numero"), "0", 9, 0, 999999999)
            edNum12.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119112, "Numero"), "0", 9, 0, 999999999)
            edNum13.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119113, "Numero"), "0", 9, 0, 999999999)
            edNum14.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119114, "Numero"), "0", 9, 0, 999999999)
            edNum15.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119115, "Numero"), "0", 9, 0, 999999999)
            edNum16.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119116, "Numero"), "0", 9, 0, 999999999)
            edNum17.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119117, "Numero"), "0", 9, 0, 999999999)
            edNum18.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119118, "Numero"), "0", 9, 0, 999999999)
            edNum19.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119119, "Numero"), "0", 9, 0, 999999999)
            edNum20.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119120, "Numero"), "0", 9, 0, 999999999)
            edNum21.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119121, "Numero"), "0", 9, 0, 999999999)
            edNum22.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119122, "Numero"), "0", 9, 0, 999999999)
            edNum23.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119123, "Numero"), "0", 9, 0, 999999999)
            edNum24.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119124, "Numero"), "0", 9, 0, 999999999)
            edNum25.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119125, "Numero"), "0", 9, 0, 999999999)
            edNum26.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119126, "Numero"), "0", 9, 0, 999999999)
            edNum27.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119127, "Numero"), "0", 9, 0, 999999999)
            edNum28.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119128, "Numero"), "0", 9, 0, 999999999)
            edNum29.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119129, "Numero"), "0", 9, 0, 999999999)
            edNum30.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119130, "Numero"), "0", 9, 0, 999999999)
            edNum31.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119131, "Numero"), "0", 9, 0, 999999999)
            edNum32.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119132, "Numero"), "0", 9, 0, 999999999)
            edNum33.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119133, "Numero"), "0", 9, 0, 999999999)
            edNum34.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119134, "Numero"), "0", 9, 0, 999999999)
            edNum35.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119135, "Numero"), "0", 9, 0, 999999999)
            edNum36.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119136, "Numero"), "0", 9, 0, 999999999)
            edNum37.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119137, "Numero"), "0", 9, 0, 999999999)
            edNum38.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119138, "Numero"), "0", 9, 0, 999999999)
            edNum39.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119139, "Numero"), "0", 9, 0, 999999999)
            edNum40.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119140, "Numero"), "0", 9, 0, 999999999)
            ' The forty series editors use keys 128534192493119001 to 128534192493119040, so a
            ' pair such as edNum07 and edSerie07 differ only in the 1191 and 1190 blocks; a new
            ' pair must take fresh keys in both blocks, since every key in this method is
            ' distinct.
            edSerie01.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119001, "Serie"), SerieMaxLen, True)
            edSerie02.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119002, "Serie"), SerieMaxLen, True)
            edSerie03.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119003, "Serie"), SerieMaxLen, True)
            edSerie04.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119004, "Serie"), SerieMaxLen, True)
            edSerie05.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119005, "Serie"), SerieMaxLen, True)
            edSerie06.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119006, "Serie"), SerieMaxLen, True)
            edSerie07.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119007, "Serie"), SerieMaxLen, True)
            edSerie08.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119008, "Serie"), SerieMaxLen, True)
            edSerie09.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119009, "Serie"), SerieMaxLen, True)
            edSerie10.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119010, "Serie"), SerieMaxLen, True)
            edSerie11.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119011, "Serie"), SerieMaxLen, True)
            edSerie12.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119012, "Serie"), SerieMaxLen, True)
            edSerie13.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119013, "Serie"), SerieMaxLen, True)
            edSerie14.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119014, "Serie"), SerieMaxLen, True)
            edSerie15.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119015, "Serie"), SerieMaxLen, True)
            edSerie16.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119016, "Serie"), SerieMaxLen, True)
            edSerie17.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119017, "Serie"), SerieMaxLen, True)
            edSerie18.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119018, "Serie"), SerieMaxLen, True)
            edSerie19.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119019, "Serie"), SerieMaxLen, True)
            edSerie20.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119020, "Serie"), SerieMaxLen, True)
            edSerie21.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119021, "Serie"), SerieMaxLen, True)
            edSerie22.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119022, "Serie"), SerieMaxLen, True)
            edSerie23.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119023, "Serie"), SerieMaxLen, True)
            edSerie24.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119024, "Serie"), SerieMaxLen, True)
            edSerie25.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119025, "Serie"), SerieMaxLen, True)
            edSerie26.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119026, "Serie"), SerieMaxLen, True)
            edSerie27.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119027, "Serie"), SerieMaxLen, True)
            edSerie28.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119028, "Serie"), SerieMaxLen, True)
            edSerie29.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119029, "Serie"), SerieMaxLen, True)
            edSerie30.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119030, "Serie"), SerieMaxLen, True)
            edSerie31.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119031, "Serie"), SerieMaxLen, True)
            edSerie32.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119032, "Serie"), SerieMaxLen, True)
            edSerie33.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119033, "Serie"), SerieMaxLen, True)
            edSerie34.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119034, "Serie"), SerieMaxLen, True)
            edSerie35.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119035, "Serie"), SerieMaxLen, True)
            edSerie36.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119036, "Serie"), SerieMaxLen, True)
            edSerie37.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119037, "Serie"), SerieMaxLen, True)
            edSerie38.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119038, "Serie"), SerieMaxLen, True)
            edSerie39.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119039, "Serie"), SerieMaxLen, True)
            edSerie40.NTSSetParam(oMenu, Oapp.Tr(Me, 128534192493119040, "Serie"), SerieMaxLen, True)


            '==================== "Zoom " ====================
            edNumDa.NTSSetParamZoom("ZOOMTABHHRA")
            edNumA.NTSSetParamZoom("ZOOMTABHHRA")

            '==================== "Forza Vis Zoom " ====================
            edNumDa.NTSForzaVisZoom = False
            edNumA.NTSForzaVisZoom = False
            ' Forty number editors, edNum01 to edNum40, each cleared once in sequence.
            edNum01.NTSForzaVisZoom = False
            edNum02.NTSForzaVisZoom = False
            edNum03.NTSForzaVisZoom = False
            edNum04.NTSForzaVisZoom = False
            edNum05.NTSForzaVisZoom = False
            edNum06.NTSForzaVisZoom = False
            edNum07.NTSForzaVisZoom = False
            edNum08.NTSForzaVisZoom = False
            edNum09.NTSForzaVisZoom = False
            edNum10.NTSForzaVisZoom = False
            edNum11.NTSForzaVisZoom = False
            edNum12.NTSForzaVisZoom = False
            edNum13.NTSForzaVisZoom = False
            edNum14.NTSForzaVisZoom = False
            edNum15.NTSForzaVisZoom = False
            edNum16.NTSForzaVisZoom = False
            edNum17.NTSForzaVisZoom = False
            edNum18.NTSForzaVisZoom = False
            edNum19.NTSForzaVisZoom = False
            edNum20.NTSForzaVisZoom = False
            edNum21.NTSForzaVisZoom = False
            edNum22.NTSForzaVisZoom = False
            edNum23.NTSForzaVisZoom = False
            edNum24.NTSForzaVisZoom = False
            edNum25.NTSForzaVisZoom = False
            edNum26.NTSForzaVisZoom = False
            edNum27.NTSForzaVisZoom = False
            edNum28.NTSForzaVisZoom = False
            edNum29.NTSForzaVisZoom = False
            edNum30.NTSForzaVisZoom = False
            edNum31.NTSForzaVisZoom = False
            edNum32.NTSForzaVisZoom = False
            edNum33.NTSForzaVisZoom = False
            edNum34.NTSForzaVisZoom = False
            edNum35.NTSForzaVisZoom = False
            edNum36.NTSForzaVisZoom = False
            edNum37.NTSForzaVisZoom = False
            edNum38.NTSForzaVisZoom = False
            edNum39.NTSForzaVisZoom = False
            edNum40.NTSForzaVisZoom = False

            ' Forty series editors, edSerie01 to edSerie40, cleared the same way as the number
            ' editors above.
            edSerie01.NTSForzaVisZoom = False
            edSerie02.NTSForzaVisZoom = False
            edSerie03.NTSForzaVisZoom = False
            edSerie04.NTSForzaVisZoom = False
            edSerie05.NTSForzaVisZoom = False
            edSerie06.NTSForzaVisZoom = False
            edSerie07.NTSForzaVisZoom = False
            edSerie08.NTSForzaVisZoom = False
            edSerie09.NTSForzaVisZoom = False
            edSerie10.NTSForzaVisZoom = False
            edSerie11.NTSForzaVisZoom = False
            edSerie12.NTSForzaVisZoom = False
            edSerie13.NTSForzaVisZoom = False
            edSerie14.NTSForzaVisZoom = False
            edSerie15.NTSForzaVisZoom = False
            edSerie16.NTSForzaVisZoom = False
            edSerie17.NTSForzaVisZoom = False
            edSerie18.NTSForzaVisZoom = False
            edSerie19.NTSForzaVisZoom = False
            edSerie20.NTSForzaVisZoom = False
            edSerie21.NTSForzaVisZoom = False
            edSerie22.NTSForzaVisZoom = False
            edSerie23.NTSForzaVisZoom = False
            edSerie24.NTSForzaVisZoom = False
            edSerie25.NTSForzaVisZoom = False
            edSerie26.NTSForzaVisZoom = False
            edSerie27.NTSForzaVisZoom = False
            edSerie28.NTSForzaVisZoom = False
            edSerie29.NTSForzaVisZoom = False
            edSerie30.NTSForzaVisZoom = False
            edSerie31.NTSForzaVisZoom = False
            edSerie32.NTSForzaVisZoom = False
            edSerie33.NTSForzaVisZoom = False
            edSerie34.NTSForzaVisZoom = False
            edSerie35.NTSForzaVisZoom = False
            edSerie36.NTSForzaVisZoom = False
            edSerie37.NTSForzaVisZoom = False
            edSerie38.NTSForzaVisZoom = False
            edSerie39.NTSForzaVisZoom = False
            edSerie40.NTSForzaVisZoom = False

            ' Runs after every control has its parameters, so whatever the InitControls script
            ' changes on Me overrides the values set above; it is skipped when an earlier line
            ' throws.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch exc As Exception
            ' The exception is passed to GestErr with the form and an empty string, and is not
            ' rethrown here.
            GestErr(exc, Me, "")
        End Try
        ' Placed after End Try so the closing True call runs both after normal setup and after an
        ' error handled by GestErr, as long as GestErr returns normally.
        Me.InitControlsBeginEndInit(Me, True)

        'Fine Generazione Setup Controlli

#End Region

    End Sub

End Class
