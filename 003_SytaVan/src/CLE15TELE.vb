' Builds a telematic register from warehouse movements for the current company, with each database
' operation delegated to the data object oCldTele. Init must run first so that oCldTele exists,
' and LeggiRegistro("TELEMATICO") should run before the other steps because it loads Percorso and
' the option fields they pass on. ControllaArticoli and ElaboraRegistroTelematico each build a log
' file name, run their checks or generation steps, and finish with ScriveLogBusiness. Messages
' gather in esiti through InserisciSegnalazione. EsplosioneDistintaConfezioni and the recursive
' PDB_ScorreDistintaBaseConfezione expand packaging articles into MOVDIS rows inside the caller's
' DataSet. Most methods catch exceptions and hand them to GestErr instead of throwing.
Imports SytaVan.CLN__STD
Imports System.Text.RegularExpressions

Partial Public Class CLE15TELE
    Inherits CLE__BASE

    ''' <summary>
    ''' Set in Init from ocldBase, so any method that uses it fails with a null reference if Init
    ''' has not run.
    ''' </summary>
    Public oCldTele As CLD15TELE
    ''' <summary>
    ''' Output folder for the log and XML files. LeggiRegistro fills it, and when the setting is
    ''' empty it falls back to a "Telematico" folder under oApp.AscDir, creating that folder if
    ''' needed.
    ''' </summary>
    Public Percorso As String = ""
    ''' <summary>
    ''' Changed only by LeggiRegistro("SBCON"), and read from settings with "N" as the default.
    ''' </summary>
    Public sbcOn As String = "N"
    ''' <summary>
    ''' Passed unchanged to GeneraMovimentiTelematico and then to MovimentiArticoli.
    ''' </summary>
    Public EvidenziaDoc10Righe As Boolean = False
    Public UMCartoneScatola As String = ""

    ''' <summary>
    ''' Read from settings by LeggiRegistro with "N" as the default.
    ''' </summary>
    Public ControllaValiditaNote As String = ""
    ''' <summary>
    ''' Product family code that marks an article as a packaging article.
    ''' PDB_ScorreDistintaBaseConfezione compares each child's ar_famprod against it to decide
    ''' whether to descend another level.
    ''' </summary>
    Public PDB_FamigliaConfezioni As String = ""
    Public PDB_LottoNonObbligatorio As Boolean = False
    ''' <summary>
    ''' Three instance ids: the first goes to movement generation and OmetteNominativi, the second
    ''' to the period balance chain and the third to the campaign balance chain in
    ''' ElaboraRegistroTelematico.
    ''' </summary>
    Public instidTTHHREGISTRI As Integer = 0
    Public instidTTHHREGISTRI2 As Integer = 0
    Public instidTTHHREGISTRI3 As Integer = 0
    ''' <summary>
    ''' Flags set by the caller before ElaboraRegistroTelematico: bOmettiNominativi and
    ''' bStampaRiepilogoGiacenze switch on optional steps there, and the rest are passed through to
    ''' movement generation.
    ''' </summary>
    Public bElaborazioneDefinitva As Boolean = False
    Public bStampaRiepilogoGiacenze As Boolean = False
    Public bOmettiNominativi As Boolean = False
    Public bOperazioniAnonime As Boolean = False
    Public bConfezionatoSenzaCertificato As Boolean = False

    ''' <summary>
    ''' These collections are recreated empty at the start of each GeneraMovimentiTelematico, so
    ''' they hold only the data of the latest run.
    ''' </summary>
    Public Soggetti As List(Of cSoggetto)
    Public VasiVinari As Dictionary(Of String, cVasoVinario)
    Public Vigne As List(Of cVigna)
    Public AnagraficaProdotti As List(Of cAnagraficaProdotto)
    Public Operazioni As List(Of cOperazione)
    Public Partite As List(Of cAnagraficaPartita)
    Public Lotti As List(Of cAnagraficaLotto)

    Public FileEsiti As String = ""
    ''' <summary>
    ''' Messages for the user. ControllaArticoli replaces the list, but ElaboraRegistroTelematico
    ''' only appends to it.
    ''' </summary>
    Public esiti As New List(Of String)
    ''' <summary>
    ''' Set to True by InserisciSegnalazione when Asterisco is True. Nothing in this class sets it
    ''' back to False.
    ''' </summary>
    Public Segnalazione As Boolean = False
    ''' <summary>
    ''' Recreated in GeneraMovimentiTelematico together with a call that clears the print table for
    ''' the company.
    ''' </summary>
    Public stampa As List(Of Stampe)

    ''' <summary>
    ''' Passed to LeggeAnagraficaDitta at the start of each generation run.
    ''' </summary>
    Public AziendaPiva As String = ""
    Public AziendaCodFisc As String = ""

    ''' <summary>
    ''' Bill-of-materials options, loaded by LeggiRegistro from company settings and passed to
    ''' TrattaDbDoc_TrovaFiglieLav.
    ''' </summary>
    Public gstrTipoArtConf As String = "0"
    Public gbUsaFiltroCommessa As Boolean = True
    Public gbUsaFiltroPadre As Boolean = True
    Public gbRiportaFasiFantasmi As Boolean = False

    ''' <summary>
    ''' Fixed values exposed only through the read-only properties below; nothing in this class
    ''' changes them.
    ''' </summary>
    Private Moduli_P As Integer = 548
    Private ModuliExt_P As Integer = 4096
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    Public ReadOnly Property Moduli() As Integer
        Get
            Return Moduli_P
        End Get
    End Property

    Public ReadOnly Property ModuliExt() As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property

    Public ReadOnly Property ModuliSup() As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property

    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property

    Public ReadOnly Property ModuliPtn() As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property

    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

    ''' <summary>
    ''' Runs the base initialisation and then binds oCldTele. The filler arguments are ignored,
    ''' because the base receives False and empty strings. The function returns True whenever it
    ''' completes.
    ''' </summary>
    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bFiller1 As Boolean, ByVal strFiller1 As String, ByVal strFiller2 As String) As Boolean
        ' Must come before MyBase.Init, so that the base builds the BD15TELE data layer instead of
        ' the generic one.
        If strNomeDal = "BD__BASE" Then strNomeDal = "BD15TELE"
        MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, False, "", "")
        ' Reuses the data object created by the base as its specialised type. Later calls depend
        ' on it really being a CLD15TELE.
        oCldTele = ocldBase


        ' The data object gets the application context only after the base has created it.
        oCldTele.Init(oApp)

        Return True
    End Function



    ''' <summary>
    ''' Delegates to the data object with the current company and packaging family; any error is
    ''' reported through GestErr.
    ''' </summary>
    Public Overridable Sub SbloccaMovimenti(ByVal Magazzino As Integer, ByVal Tipobf As Integer, ByVal datini As String, ByVal datfin As String)
        Try
            oCldTele.SbloccaMovimenti(Magazzino, Tipobf, datini, datfin, strDittaCorrente, PDB_FamigliaConfezioni)
        Catch e As Exception
            CLN__STD.GestErr(e, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to the data object for the current company; any error is reported through GestErr.
    ''' </summary>
    Public Overridable Sub ToglieChiaveTelematica()
        Try
            oCldTele.ToglieChiaveTelematica(strDittaCorrente)
        Catch e As Exception
            CLN__STD.GestErr(e, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Finds articles without a telematic category in the movements of the given range and lists
    ''' them in esiti. When segna is True it also marks each one so later checks exclude it.
    ''' </summary>
    Public Overridable Sub ControllaArticoli(ByVal Magazzino As Integer, ByVal Tipobf As Integer, ByVal datini As String, ByVal datfin As String, ByVal segna As Boolean)
        Dim dtArticoli As DataTable
        Dim lstArticScartati As New List(Of String)

        Try
            ' The log name is built relative to Percorso, for example
            ' "LOG\<ditta>_MAG_3_ddMMyyyy.txt" with today's date. When Magazzino is 0 the "_MAG_"
            ' part is left out.
            Dim NomeLog As String = "LOG\" & oApp.Ditta
            If Magazzino <> 0 Then
                NomeLog = NomeLog & "_MAG_" & Magazzino.ToString
            End If
            NomeLog = NomeLog & "_" & Today.ToString("ddMMyyyy") & ".txt"
            ' If Percorso is still empty because LeggiRegistro was not called, Path.Combine leaves
            ' the name relative to the working directory.
            NomeLog = IO.Path.Combine(Percorso, NomeLog)

            ' esiti della fase controllo
            esiti = New List(Of String)
            ' esiti has just been replaced, so messages from earlier runs are dropped, and
            ' FileEsiti keeps the log path for the caller.
            FileEsiti = NomeLog

            dtArticoli = oCldTele.ControllaArticoli(strDittaCorrente, Magazzino, Tipobf, datini, datfin, PDB_FamigliaConfezioni)
            ' The query can return the same article in several rows, so lstArticScartati makes
            ' each code appear once in esiti.
            If dtArticoli.Rows.Count > 0 Then
                If segna Then
                    ' These headers go through the default overload, so they also raise the
                    ' Segnalazione flag.
                    InserisciSegnalazione("MARCA ARTICOLI SENZA CATEGORIA TELEMATICA PER ESCLUDERLI DAL CONTROLLO")
                    InserisciSegnalazione(" ")
                    For Each myRow As DataRow In dtArticoli.Rows
                        ' marco l'articolo
                        oCldTele.MarcaArticolo(strDittaCorrente, NTSCStr(myRow("mm_codart")))

                        ' MarcaArticolo above runs for every row, repeats included, but the
                        ' message is written only once. For rows A, B, A there are three marking
                        ' calls and two messages.
                        If Not lstArticScartati.Contains(NTSCStr(myRow("mm_codart"))) Then
                            lstArticScartati.Add(NTSCStr(myRow("mm_codart")))
                            InserisciSegnalazione(String.Format("CODICE {0} {1} escluso dal controllo.", NTSCStr(myRow("mm_codart")), NTSCStr(myRow("ar_descr"))))
                        End If
                    Next
                Else
                    ' The listing branch only reports the articles and changes nothing in the
                    ' database.
                    InserisciSegnalazione("ARTICOLI SENZA CATEGORIA TELEMATICA NEI MOVIMENTI DEL PERIODO INDICATO")
                    InserisciSegnalazione(" ")
                    For Each myRow As DataRow In dtArticoli.Rows
                        If Not lstArticScartati.Contains(NTSCStr(myRow("mm_codart"))) Then
                            lstArticScartati.Add(NTSCStr(myRow("mm_codart")))
                            InserisciSegnalazione("CODICE " & NTSCStr(myRow("mm_codart")) & " " & NTSCStr(myRow("ar_descr")))
                        End If
                    Next
                End If
            End If

            ' scrive il log di tutte le operazioni svolte
            ScriveLogBusiness(NomeLog, Magazzino, Tipobf, datini, datfin)
        Catch e As Exception
            ' A failure skips the log write, because ScriveLogBusiness sits inside the Try block.
            CLN__STD.GestErr(e, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the settings group chosen by Tracciato. Any other value reads nothing and still
    ''' returns True. The result is False only when a read or conversion throws.
    ''' </summary>
    Public Overridable Function LeggiRegistro(ByVal Tracciato As String) As Boolean
        Dim valLeggi As Boolean = False
        Try
            Dim strNome As String = ""
            Select Case Tracciato
                Case "TELEMATICO"
                    UMCartoneScatola = NTSCStr(oCldTele.GetSettingBus("BS15TELE", "Opzioni", ".", "UMCartoneScatola", " ", " ", ""))
                    ControllaValiditaNote = NTSCStr(oCldTele.GetSettingBus("BS15TELE", "Opzioni", ".", "ControllaValiditaNote", " ", " ", "N"))
                    PDB_FamigliaConfezioni = oCldTele.GetSettingBusDitt(strDittaCorrente, "BS15TELE", "Opzioni", ".", "PDB_FamigliaConfezioni", "", " ", "")
                    ' CBool turns the stored "0"/"-1" strings into False/True. A non-numeric,
                    ' non-boolean value throws, which makes LeggiRegistro return False.
                    PDB_LottoNonObbligatorio = CBool(oCldTele.GetSettingBusDitt(strDittaCorrente, "BS15TELE", "Opzioni", ".", "PDB_LottoNonObbligatorio", "0", " ", "0"))

                    gstrTipoArtConf = UCase(oCldTele.GetSettingBusDitt(strDittaCorrente, "Bscpcopr", "Opzioni", ".", "TipoArtConf", "0", " ", "0"))
                    ' The default "-1" means this filter and the next are on unless set otherwise.
                    gbUsaFiltroCommessa = CBool(oCldTele.GetSettingBusDitt(strDittaCorrente, "BSDBSTDB", "Opzioni", ".", "UsaFiltroCommessa", "-1", " ", "-1"))
                    gbUsaFiltroPadre = CBool(oCldTele.GetSettingBusDitt(strDittaCorrente, "BSDBSTDB", "Opzioni", ".", "UsaFiltroPadre", "-1", " ", "-1"))
                    gbRiportaFasiFantasmi = CBool(oCldTele.GetSettingBusDitt(strDittaCorrente, "BSDBSTDB", "Opzioni", ".", "RiportaFasiFantasmi", "0", " ", "0"))

                    strNome = "PercorsoTelematico"
                    Percorso = NTSCStr(oCldTele.GetSettingBus("BS15TELE", "Opzioni", ".", strNome, " ", " ", ""))
                    ' An empty setting falls back to a folder under the application directory,
                    ' created on first use.
                    If Percorso = "" Then
                        Percorso = IO.Path.Combine(oApp.AscDir, "Telematico")
                        If Not IO.Directory.Exists(Percorso) Then
                            IO.Directory.CreateDirectory(Percorso)
                        End If
                    End If

                ' Reads only sbcOn and leaves every other field as it was.
                Case "SBCON"
                    strNome = "SBCON"
                    sbcOn = NTSCStr(oCldTele.GetSettingBus("BS15TELE", "Opzioni", ".", strNome, " ", " ", "N"))
            End Select
            valLeggi = True
        Catch ex As Exception
            valLeggi = False
            CLN__STD.GestErr(ex, Me, "")
        End Try

        Return valLeggi
    End Function

    ''' <summary>
    ''' Generates the register and optionally the balance tables. NomeLog and NomeTel are returned
    ''' to the caller by reference. The Percorso parameter hides the field of the same name, so both
    ''' file names use the argument.
    ''' </summary>
    Public Overridable Function ElaboraRegistroTelematico( _
                        ByVal Percorso As String _
                        , ByVal Magazzino As Integer _
                        , ByVal tipobf As Integer _
                        , ByVal datini As String _
                        , ByVal datfin As String _
                        , ByRef ListaOperazioni As List(Of String) _
                        , ByRef NomeLog As String _
                        , ByRef NomeTel As String) As Boolean
        ' Stays False if an exception occurs before generation assigns it.
        Dim Continua As Boolean

        Try
            ' trova nomi dei files di log e telematico
            NomeTel = Percorso & "\" & oApp.Ditta
            ' The XML name takes its date from datfin, while the log takes today's date. For
            ' company X and warehouse 2 the XML name is "<Percorso>\X_MAG_2_<datfin as
            ' ddMMyyyy>.xml".
            NomeLog = "LOG\" & oApp.Ditta
            If Magazzino <> 0 Then
                NomeTel = NomeTel & "_MAG_" & Magazzino.ToString
                NomeLog = NomeLog & "_MAG_" & Magazzino.ToString
            End If
            NomeTel = NomeTel & "_" & NTSCDate(datfin).ToString("ddMMyyyy") & ".xml"
            NomeLog = NomeLog & "_" & Today.ToString("ddMMyyyy") & ".txt"
            ' NomeTel is joined with a literal backslash, whereas NomeLog goes through
            ' Path.Combine.
            NomeLog = IO.Path.Combine(Percorso, NomeLog)


            ' raggruppa articoli che differiscono solo
            ' x quantità
            oCldTele.RaggruppaArticoli(strDittaCorrente, NomeLog, esiti)


            ' Genera i movimenti richiesti
            Continua = GeneraMovimentiTelematico(instidTTHHREGISTRI, _
                                                 Percorso, _
                                                 bElaborazioneDefinitva, _
                                                 NomeTel, _
                                                 Magazzino, _
                                                 tipobf, _
                                                 datini, _
                                                 datfin, _
                                                 ListaOperazioni, _
                                                 EvidenziaDoc10Righe, _
                                                 UMCartoneScatola, _
                                                 bOperazioniAnonime, _
                                                 PDB_FamigliaConfezioni, _
                                                 bConfezionatoSenzaCertificato)

            ' Names are removed from the register only after generation has succeeded.
            If Continua AndAlso bOmettiNominativi Then
                ThrowRemoteEvent(New NTSEventArgs("ELABORAMES", "Rimuove cliente/fornitore"))
                oCldTele.OmetteNominativi(strDittaCorrente, instidTTHHREGISTRI)
            End If

            ' Two parallel balance tracks are built, a period one on the second id and a campaign
            ' one on the third, both from the register on the first id.
            If Continua AndAlso bStampaRiepilogoGiacenze Then
                ' carica in HHREGBIS, per codice nominativo e fase, le operazioni di carico e scarico
                ThrowRemoteEvent(New NTSEventArgs("ELABORAMES", "Calcolo giacenze prodotti"))
                Continua = oCldTele.CalcolaSaldiPeriodo(strDittaCorrente, instidTTHHREGISTRI, instidTTHHREGISTRI2)
                Continua = oCldTele.CalcolaSaldiPeriodoCampagna(strDittaCorrente, instidTTHHREGISTRI, instidTTHHREGISTRI3)


                ' Each later step runs only while Continua is True, so the first failure skips the
                ' rest but the log is still written.
                ThrowRemoteEvent(New NTSEventArgs("ELABORAMES", "Aggiunge tutti gli altri prodotti"))
                ' Aggiunge nuove righe di movimentazione di cui non esistono movimenti nel periodo,
                ' in modo che le tabelle HHREGTEST e HHREGTESB contengano tutti gli artidoli in giacenza
                If Continua Then Continua = oCldTele.AggiungeProdotti(strDittaCorrente, instidTTHHREGISTRI2)

                ' Products with no movement in the period are added before the opening balances
                ' are computed, so that they receive an opening balance too.
                If Continua Then Continua = oCldTele.AggiungeProdottiCampagna(strDittaCorrente, instidTTHHREGISTRI3)


                ThrowRemoteEvent(New NTSEventArgs("ELABORAMES", "Calcola saldo precedente"))
                ' calcola saldo precedente
                If Continua Then Continua = oCldTele.CalcolaSaldiPrecedenti(strDittaCorrente, instidTTHHREGISTRI2, Magazzino, datini)
                ' Opening balances use Magazzino and datini, that is, everything before the start
                ' of the period.
                If Continua Then Continua = oCldTele.CalcolaSaldiPrecedentiCampagna(strDittaCorrente, instidTTHHREGISTRI3, Magazzino, datini)


                ThrowRemoteEvent(New NTSEventArgs("ELABORAMES", "Conversione unità di misura"))
                ' esegue conversione litri
                If Continua Then Continua = oCldTele.CalcolaSaldiLitri(strDittaCorrente, instidTTHHREGISTRI2)
                ' The unit-of-measure conversion must come before the final stock calculation,
                ' which then works on the converted quantities.
                If Continua Then Continua = oCldTele.CalcolaSaldiLitri(strDittaCorrente, instidTTHHREGISTRI3)

                ThrowRemoteEvent(New NTSEventArgs("ELABORAMES", "Calcola giacenza finale"))
                ' calcola giacenza finale
                If Continua Then Continua = oCldTele.CalcolaGiacenzaAttuale(strDittaCorrente, instidTTHHREGISTRI2)
                ' The final stock is computed before rows are pruned, so that zero rows can be
                ' recognised afterwards.
                If Continua Then Continua = oCldTele.CalcolaGiacenzaAttuale(strDittaCorrente, instidTTHHREGISTRI3)


                ThrowRemoteEvent(New NTSEventArgs("ELABORAMES", "Elimina prodotti senza quantità"))
                ' toglie righe a zero
                If Continua Then Continua = oCldTele.ToglieRigheZero(strDittaCorrente, instidTTHHREGISTRI2)
                ' Zero-quantity rows are removed last, so that only products actually in stock
                ' remain.
                If Continua Then Continua = oCldTele.ToglieRigheZeroCampagna(strDittaCorrente, instidTTHHREGISTRI3)
            End If

            ' scrive il log di tutte le operazioni svolte
            ScriveLogBusiness(NomeLog, Magazzino, tipobf, datini, datfin)
        Catch ex As Exception
            ' An exception also skips ScriveLogBusiness, so no log is written for this run.
            Continua = False
            CLN__STD.GestErr(ex, Me, "")
        End Try

        Return Continua
    End Function

    ''' <summary>
    ''' Resets every in-memory collection and the print table, reads the company's VAT number and
    ''' tax code, and then delegates to MovimentiArticoli. The parameters hide the fields with the
    ''' same names, so the values the caller passes are used. Note that magazzino is passed in a
    ''' different position from its place in this signature.
    ''' </summary>
    Public Overridable Function GeneraMovimentiTelematico(ByVal instidTTHHREGISTRI As Integer _
                                     , ByVal percorso As String _
                                     , ByVal bElaborazioneDefinitva As Boolean _
                                     , ByVal nomeTel As String _
                                     , ByVal magazzino As Integer _
                                     , ByVal tipobf As Integer _
                                     , ByVal datini As String _
                                     , ByVal datfin As String _
                                     , ByVal listaOperazioni As List(Of String) _
                                     , ByVal evidenziaDoc10Righe As Boolean _
                                     , ByVal uMCartoneScatola As String _
                                     , ByVal bOperazioniAnonime As Boolean _
                                     , ByVal pDB_FamigliaConfezioni As String _
                                     , ByVal bConfezionatoSenzaCertificato As Boolean) As Boolean
        ' Becomes True only if MovimentiArticoli returns without throwing.
        Dim valGeneraMovimentiTelematino As Boolean = False
        Try
            Soggetti = New List(Of cSoggetto)
            VasiVinari = New Dictionary(Of String, cVasoVinario)
            Vigne = New List(Of cVigna)
            Lotti = New List(Of cAnagraficaLotto)
            Partite = New List(Of cAnagraficaPartita)
            AnagraficaProdotti = New List(Of cAnagraficaProdotto)
            Operazioni = New List(Of cOperazione)

            stampa = New List(Of Stampe)
            ' The stored print rows are cleared so that output from a previous run does not mix
            ' with this one.
            oCldTele.CancellaTabellaStampa(strDittaCorrente)

            Call oCldTele.LeggeAnagraficaDitta(strDittaCorrente, AziendaPiva, AziendaCodFisc)
            Call MovimentiArticoli(instidTTHHREGISTRI, percorso, bElaborazioneDefinitva, nomeTel _
                                   , tipobf, datini, datfin _
                                   , listaOperazioni, evidenziaDoc10Righe, uMCartoneScatola _
                                   , bOperazioniAnonime, magazzino, pDB_FamigliaConfezioni, bConfezionatoSenzaCertificato)

            valGeneraMovimentiTelematino = True

        Catch ex As Exception
            valGeneraMovimentiTelematino = False
            CLN__STD.GestErr(ex, Me, "")
        End Try

        Return valGeneraMovimentiTelematino
    End Function

    ''' <summary>
    ''' Expands one packaging article on a document row into its components. A child in the
    ''' packaging family is expanded recursively. A child with a telematic category becomes a MOVDIS
    ''' row keyed by the original document row. Any other child is ignored.
    ''' </summary>
    Public Overridable Sub PDB_ScorreDistintaBaseConfezione(ByVal sTipork As String, ByVal nAnno As Integer, ByVal sSerie As String _
                                            , ByVal nNumdoc As Integer, ByVal nRiga As Integer, ByVal strConfezione As String _
                                            , ByVal dQta As Decimal, ByVal DataMov As Date, ByRef dsOper As DataSet)
        ' Scorro la distinta base degli articoli
        ' che hanno per padre l'articolo confezione
        Dim FamigliaProdotti As String = ""
        Dim CategoriaTelematica As String = ""
        Dim TBLFIGLILAV As DataTable = New DataTable
        Dim TBLFIGLI As DataTable = New DataTable
        Dim ErrString As String = ""
        Dim NumLavorazioni As Integer = 0
        Dim QtaLottoFigli As Decimal
        Dim dr As DataRow

        Try

            ' The components search is reached through oCleComm, which is expected to be a
            ' CLELBMENU.
            Dim bm As CLELBMENU = Me.oCleComm

            ' The same quantity is passed for both quantity arguments and the same date for both
            ' dates, so the components are computed for exactly dQta packages on DataMov. On
            ' failure only ErrString is shown.
            If bm.TrattaDbDoc_TrovaFiglieLav(TBLFIGLILAV, TBLFIGLI, gstrTipoArtConf, gbUsaFiltroCommessa, gbRiportaFasiFantasmi, gbUsaFiltroPadre, strDittaCorrente, ErrString _
                                      , strConfezione, 0, 1, DataMov, 0, " ", 0, DataMov, dQta, dQta, 0, "", 0, NumLavorazioni, QtaLottoFigli, "N", "", "" _
                                      , 0, 0, 0, 0, 0, False, "", "", 0, 0, "", "", "", "", "", "", "", dtoGestStab.nCodStab) Then

                For Each dr In TBLFIGLILAV.Rows

                    FamigliaProdotti = ""
                    ' The variable is cleared before each lookup, so a read that finds nothing
                    ' cannot reuse the previous child's family.
                    PDB_vCampo(strDittaCorrente, "ARTICO", "ar_famprod", "ar_codart=" & CStrSQL(dr("md_codfigli")), FamigliaProdotti)

                    ' se è un codice confezione devo scendere di altri due livelli partendo dalla sua Distinta base di codice confezione
                    If FamigliaProdotti = PDB_FamigliaConfezioni Then
                        ' The recursion keeps the original document keys, so components at any
                        ' depth are attributed to the row being exploded, and each level uses the
                        ' child's own quantity from md_quant.
                        Call PDB_ScorreDistintaBaseConfezione(sTipork, nAnno, sSerie, nNumdoc, nRiga, NTSCStr(dr("md_codfigli")), NTSCDec(dr("md_quant")), DataMov, dsOper)
                    Else

                        CategoriaTelematica = ""
                        PDB_vCampo(strDittaCorrente, "ARTICO", "ar_hhcodcategoria", "ar_codart=" & CStrSQL(dr("md_codfigli")), CategoriaTelematica)


                        ' A category made only of whitespace counts as missing, so that child is
                        ' not recorded.
                        If Not String.IsNullOrWhiteSpace(CategoriaTelematica) Then

                            ' The MOVDIS table is created the first time a qualifying component
                            ' appears, so a DataSet with no such component never gains it.
                            If Not dsOper.Tables.Contains("MOVDIS") Then
                                Call AggiungiTabellaMovdis(dsOper)
                            End If

                            Dim MOVDIS As DataRow = dsOper.Tables("MOVDIS").NewRow()
                            MOVDIS("mm_tipork") = sTipork
                            MOVDIS("mm_anno") = nAnno
                            MOVDIS("mm_serie") = sSerie
                            MOVDIS("mm_numdoc") = nNumdoc
                            MOVDIS("mm_riga") = nRiga
                            MOVDIS("md_codfigli") = dr("md_codfigli")
                            MOVDIS("md_quant") = dr("md_quant")

                            dsOper.Tables("MOVDIS").Rows.Add(MOVDIS)
                            ' AcceptChanges applies to the whole DataSet, so every table in dsOper
                            ' ends up with rows in the Unchanged state.
                            dsOper.AcceptChanges()
                        End If
                    End If
                Next

            Else
                If ErrString <> "" Then
                    ThrowRemoteEvent(New NTSEventArgs("", ErrString))
                End If

            End If


        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Creates the MOVDIS schema whose column names and types match the fields written in
    ''' PDB_ScorreDistintaBaseConfezione. A second call on the same DataSet throws a duplicate-name
    ''' error, which GestErr handles; that is why callers check Contains first.
    ''' </summary>
    Public Overridable Sub AggiungiTabellaMovdis(ByVal dsOper As DataSet)
        Try
            dsOper.Tables.Add("MOVDIS")
            dsOper.Tables("MOVDIS").Columns.Add("mm_tipork", GetType(String))
            dsOper.Tables("MOVDIS").Columns.Add("mm_anno", GetType(Integer))
            dsOper.Tables("MOVDIS").Columns.Add("mm_serie", GetType(String))
            dsOper.Tables("MOVDIS").Columns.Add("mm_numdoc", GetType(Integer))
            dsOper.Tables("MOVDIS").Columns.Add("mm_riga", GetType(Integer))
            dsOper.Tables("MOVDIS").Columns.Add("md_codfigli", GetType(String))
            dsOper.Tables("MOVDIS").Columns.Add("md_quant", GetType(Decimal))
        Catch e As Exception
            CLN__STD.GestErr(e, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Explodes every MOVMAG row whose ar_famprod equals the given family. Document keys come from
    ''' the tm_ columns, and article and quantity from the mm_ columns.
    ''' </summary>
    Public Overridable Sub EsplosioneDistintaConfezioni(ByVal FamigliaConfezioni As String, ByRef dsOper As DataSet)
        Try

            ' The filter value is quoted with CStrSQL. Select returns an array snapshot, so adding
            ' the MOVDIS table during the loop does not disturb it.
            For Each dr As DataRow In dsOper.Tables("MOVMAG").Select(String.Format("ar_famprod = {0}", CStrSQL(FamigliaConfezioni)))
                Dim sTipork = NTSCStr(dr("tm_tipork"))
                Dim nAnno = NTSCInt(dr("tm_anno"))
                Dim sSerie = NTSCStr(dr("tm_serie"))
                Dim nNumdoc = NTSCInt(dr("tm_numdoc"))
                Dim nRiga = NTSCInt(dr("tm_riga"))

                Dim strConfezione = NTSCStr(dr("mm_codart"))
                Dim dQta = NTSCDec(dr("mm_quant"))
                Dim DataMov = NTSCDate(dr("tm_datdoc"))
                ' Scorro la distinta base degli articoli
                ' che hanno per padre l'articolo confezione Figlia della distinta base primo livello.
                Call PDB_ScorreDistintaBaseConfezione(sTipork, nAnno, sSerie, nNumdoc, nRiga, strConfezione, dQta, DataMov, dsOper)

            Next


        Catch e As Exception
            CLN__STD.GestErr(e, Me, "")
        End Try
    End Sub


    ''' <summary>
    ''' Returns True when the pattern matches anywhere in the string, unless the pattern is
    ''' anchored. For example, "\d+" matches "ab12". An invalid pattern throws ArgumentException
    ''' from the Regex constructor, which is not caught here.
    ''' </summary>
    Public Overridable Function ValidaRegEx(ByVal StringaDaValidare As String, ByVal Espressione As String) As Boolean
        Dim exp As New Regex(Espressione)

        ' A null input is turned into an empty string because Regex.Match throws on null. The
        ' empty string then matches only patterns that accept empty input.
        If String.IsNullOrEmpty(StringaDaValidare) Then StringaDaValidare = ""

        Dim match As Match = exp.Match(StringaDaValidare)


        Return match.Success
    End Function

    ''' <summary>
    ''' The one-argument form always raises the Segnalazione flag.
    ''' </summary>
    Public Overridable Sub InserisciSegnalazione(ByVal Messaggio As String)
        InserisciSegnalazione(Messaggio, True)
    End Sub

    ''' <summary>
    ''' With Asterisco set to False the message is recorded without raising the Segnalazione flag.
    ''' </summary>
    Public Overridable Sub InserisciSegnalazione(ByVal Messaggio As String, ByVal Asterisco As Boolean)
        esiti.Add(Messaggio)
        If Asterisco Then
            Segnalazione = True
        End If
    End Sub
End Class
