' Builds the excise telematic XML file for one company and period. It queries warehouse movements,
' turns consecutive rows of the same document into operations with their products, and collects
' the subjects and product master entries, then passes these lists to cTelematicoXml.
' GeneraMovimentiTelematico drives the run: it resets the shared lists, calls
' ComponiQueryMovimenti and the per-row helpers, then GeneraFileTelematico, and finally ScriviLog,
' which writes the messages collected through InserisciSegnalazione. Most helpers read their
' settings from the public DatiElab field while the driver works on its ByRef argument, so both
' must carry the same settings. For the OLIMDC deposit of GALLEFEN the run also rebuilds the
' TTHHREGACCISE register table and returns updated totals and row counters. The remaining
' functions maintain the TTHHREGISTRI stock table: they copy period totals, set and convert
' previous balances, compute the balance and delete empty rows.
Imports System.Text.RegularExpressions
Imports System.Text

''' <summary>
''' Each instance keeps one run's state in the fields below. GeneraMovimentiTelematico replaces them
''' at its start and GeneraFileTelematico reads them, so one instance should carry out one
''' generation at a time.
''' </summary>
Public Class CLD15ACTL
    Inherits CLD__BASE
#Region "Dichiarazioni Variabili"
    ''' <summary>
    ''' One printable line per movement row, filled in GeneraMovimentiTelematico and appended to
    ''' stampa. Conto holds tm_conto, NumOperazione the ordinal of the document within the run, and
    ''' RigaOperazione the document row number. CategoriaArticolo is set to an empty string.
    ''' </summary>
    Private Structure Stampe
        Dim Conto As Integer
        Dim Articolo As String
        Dim IdTelematico As String      'CERTIFICATO O ANAGRAFICA/ARTICOLO
        Dim IdTelematicoCert As String
        Dim NumCertificato As String
        Dim NumLotto As String
        Dim Lotto As Integer
        Dim TipoDocumento As String     'N.D SERIE detto TBTIPBF TBDESC
        ''' <summary>
        ''' For each row exactly one of Carico and Scarico gets the converted quantity and the other
        ''' gets 0. The choice depends on the sign of mm_quant and on tb_esist, and a negative
        ''' quantity keeps its sign.
        ''' </summary>
        Dim Carico As Decimal
        Dim Scarico As Decimal
        ''' <summary>
        ''' Readable label built from TraduciTipoDocumento, the number, the series after a slash
        ''' when present, and the short document date, for example "DDT Emesso n. 12/A del "
        ''' followed by the date.
        ''' </summary>
        Dim Documento As String         ' Stringa
        Dim CategoriaArticolo As String
        Dim Posizione As Integer        'N. progressivo
        Dim NumOperazione As Integer    'N. progressivo
        Dim RigaOperazione As Integer
    End Structure
    ''' <summary>
    ''' Settings for one run. A Magazzino or tipobf of 0 means no filter. The Campo* fields hold
    ''' column names used directly in the SQL. For OLIMDC under GALLEFEN, the fuel totals are opening
    ''' balances on entry and closing balances on return. ProgrRegistro1 to 4 hold the last row
    ''' number used in each register.
    ''' </summary>
    Public Structure DatiElaborazione
        Public strDitta As String
        ''' <summary>
        ''' Drives the query shape, the document codes and the product settings. The values tested
        ''' in this file are OLLUDA, OLIMDC, ALCOPP, ALCOMB, ALCODC and ALCOAV, plus the patterns
        ''' ALCO* and OLIM*.
        ''' </summary>
        Public TipoDeposito As String
        Public instidTTHHREGISTRI As Integer
        ''' <summary>
        ''' Folder of the XML file; GeneraFileTelematico creates it when it does not exist.
        ''' </summary>
        Public Percorso As String
        Public bElaborazioneDefinitva As Boolean
        ''' <summary>
        ''' File name joined to Percorso; an existing file with that name is deleted before the new
        ''' one is written.
        ''' </summary>
        Public NomeTel As String
        Public Magazzino As Integer
        Public tipobf As Integer
        ''' <summary>
        ''' Period bounds as strings. ComponiQueryFiltri converts them with CDataSQL for an
        ''' inclusive BETWEEN. They also appear as given in the file description, and datini dates
        ''' the GALLEFEN opening register rows.
        ''' </summary>
        Public datini As String
        Public datfin As String
        Public EvidenziaDoc10Righe As Boolean
        Public bOperazioniAnonime As Boolean
        '------SPECIFICI BELMEFEN------
        Public UMCartoneScatola As String

        ''' <summary>
        ''' Name of the article column compared, after RTRIM and ISNULL, with TipoDeposito in the
        ''' WHERE clause. The GALLEFEN OLLUDA, ALCOMB and general non-ALCOPP branches apply it;
        ''' BELMEFEN OLLUDA, ZENVETO and ALCOPP do not.
        ''' </summary>
        Public CampoArticoloTipoDeposito As String
        ''' <summary>
        ''' CPA column read into each product entry. ImpostaTipoDocumento tests it for E430, and the
        ''' ZENVETO WHERE clause requires it to be non-blank.
        ''' </summary>
        Public CampoArticoloCPA As String
        Public CampoArticoloTaric As String
        ''' <summary>
        ''' Cadd column. Outside ZENVETO and ALCOPP, AggiungeAnagraficaProdotto swaps S117 and S118
        ''' according to the alcohol grade.
        ''' </summary>
        Public CampoArticoloCadd As String
        ''' <summary>
        ''' Grade column. When it is blank the grade is 0, but the ZENVETO and ALCOMB settings read
        ''' the column unconditionally, so it must be set for them.
        ''' </summary>
        Public CampoArticoloGradoAlc As String
        ''' <summary>
        ''' Pieces-per-pack column, selected only by the BELMEFEN OLLUDA query and used for its
        ''' quantities.
        ''' </summary>
        Public CampoArticoloPezziConf As String
        ''' <summary>
        ''' Unit weight column. For BELMEFEN it sets the quantity, the product capacity and the
        ''' product key suffix; for ALCOMB it sets the capacity.
        ''' </summary>
        Public CampoArticoloPeso As String
        Public CampoArticoloTipoBirra As String
        ''' <summary>
        ''' Density column. OLIMDC under GALLEFEN reads CampoMovimentoDensita15 instead, and any
        ''' OLIMDC product whose density comes out as 0 gets 0.842.
        ''' </summary>
        Public CampoMovimentoDensita As String
        Public CampoMovimentoDensita15 As String
        ''' <summary>
        ''' DAA and ARC columns. The queries select them wrapped in ISNULL as tm_hhnumdaa and
        ''' tm_hhnumeroarc, so a missing value reads as the empty string.
        ''' </summary>
        Public CampoNumeroARC As String
        Public CampoNumeroDAA As String
        ''' <summary>
        ''' Subject excise column. The value an_pariva selects a VAT-number-then-tax-code fallback.
        ''' A name starting with ax_ makes the queries join anaext under the alias AX and test
        ''' AX.&lt;name&gt;.
        ''' </summary>
        Public CampoSoggettoAccisa As String
        Public CampoTipoImballaggio As String
        Public CampoTargaCamion As String
        ''' <summary>
        ''' Destination excise column; a name starting with ax_ joins anaext as AXD.
        ''' ControllaSoggetto uses its value only when it is non-blank.
        ''' </summary>
        Public CampoDestinazioneAccisa As String
        ''' <summary>
        ''' Column holding the document-type code. Every query variant selects a column by this
        ''' name, sometimes as an empty literal, because GeneraMovimentiTelematico reads it for each
        ''' row.
        ''' </summary>
        Public CampoTipoDocumento As String
        ''' <summary>
        ''' Column whose non-blank value becomes NumeroDoc for OLIMDC. Leave it blank to skip both
        ''' its selection and its use.
        ''' </summary>
        Public CampoNumeroEDAS As String
        ''' <summary>
        ''' Company key that switches the GALLEFEN, BELMEFEN, ZENVETO and BELVEZO branches
        ''' throughout the class.
        ''' </summary>
        Public NomeAzienda As String

        Public PortaleFTP As String
        Public UtenteFTP As String
        Public PasswordFTP As String

        ''' <summary>
        ''' Counters are incremented before use, so a ProgrRegistro1 of 5 on entry gives the next
        ''' register-1 row the number 6; the opening rows always use 0.
        ''' </summary>
        Public ProgrRegistro1 As Integer
        Public ProgrRegistro2 As Integer
        Public ProgrRegistro3 As Integer
        Public ProgrRegistro4 As Integer

        ''' <summary>
        ''' Register columns: the Carico LT and KG pair fills tt_caricolitri and tt_caricochili, the
        ''' Scarico pair fills tt_scaricolitri and tt_scaricochili, and the Riscaldamento pair fills
        ''' tt_scaricolitri2 and tt_scaricochili2. The KG figures come from mm_colli, except for
        ''' lubricants, where both figures use mm_quant.
        ''' </summary>
        Public GasolioAutotrazioneCaricoKG As Decimal
        Public GasolioAutotrazioneCaricoLT As Decimal
        Public GasolioAutotrazioneScaricoKG As Decimal
        Public GasolioAutotrazioneScaricoLT As Decimal
        Public GasolioRiscaldamentoScaricoKG As Decimal
        Public GasolioRiscaldamentoScaricoLT As Decimal
        Public GasolioAgricoloCaricoKG As Decimal
        Public GasolioAgricoloCaricoLT As Decimal
        Public GasolioAgricoloScaricoKG As Decimal
        Public GasolioAgricoloScaricoLT As Decimal
        Public KeroseneCaricoKG As Decimal
        Public KeroseneCaricoLT As Decimal
        Public KeroseneScaricoKG As Decimal
        Public KeroseneScaricoLT As Decimal
        Public LubrificantiCaricoKG As Decimal
        Public LubrificantiCaricoLT As Decimal
        Public LubrificantiScaricoKG As Decimal
        Public LubrificantiScaricoLT As Decimal
        Public AbilitaEDAS As Boolean

    End Structure
    ''' <summary>
    ''' Helper methods read this field. Inside GeneraMovimentiTelematico the ByRef parameter of the
    ''' same name hides it, so the caller must also store the same settings here for the query
    ''' columns and document codes to match the run.
    ''' </summary>
    Public DatiElab As DatiElaborazione
    ''' <summary>
    ''' Subjects met during the run. ControllaSoggetto adds one when Contains, using cSoggetto's
    ''' equality, finds no match.
    ''' </summary>
    Private Soggetti As List(Of cSoggetto)
    ''' <summary>
    ''' Wine vessels keyed by the tb_codhhva text and filled by GestioneVasoVinario; its ContainsKey
    ''' check keeps Add from throwing on a repeated code.
    ''' </summary>
    Private VasiVinari As Dictionary(Of String, cVasoVinario)
    ''' <summary>
    ''' Recreated empty by each run and passed, with the other lists, to cTelematicoXml.GeneraXML.
    ''' </summary>
    Private Vigne As List(Of cVigna)
    ''' <summary>
    ''' Product master entries, one for each product key produced by componiIdTelematico;
    ''' GeneraMovimentiTelematico finds the entry for a row by its Articolo.
    ''' </summary>
    Private AnagraficaProdotti As List(Of cAnagraficaProdotto)
    ''' <summary>
    ''' One operation per document; later rows of the same document are merged into the stored
    ''' operation found through Contains and IndexOf.
    ''' </summary>
    Private Operazioni As List(Of cOperazione)
    Private Partite As List(Of cAnagraficaPartita)
    Private Lotti As List(Of cAnagraficaLotto)
    ''' <summary>
    ''' Log path for ScriviLog; an empty string writes no log.
    ''' </summary>
    Public FileEsiti As String = ""
    ''' <summary>
    ''' Messages collected by InserisciSegnalazione and written one per paragraph by ScriviLog.
    ''' </summary>
    Private esiti As New List(Of String)
    ''' <summary>
    ''' True when a flagged message was raised for the current document. GeneraMovimentiTelematico
    ''' then appends " *" to that document's entry in ListaOperazioni and clears the flag at the
    ''' next document.
    ''' </summary>
    Private Segnalazione As Boolean = False
    Private stampa As List(Of Stampe)
#End Region

#Region "PROCEDURE PUBBLICHE"
    ''' <summary>
    ''' Maps a tm_tipork code to a short label for labels and messages; an unlisted code comes back
    ''' unchanged, so "X" gives "X". Most queries rename U to T, so "Scarico a Prod." appears only
    ''' with the OLLUDA queries, which keep the stored code.
    ''' </summary>
    Public Overridable Function TraduciTipoDocumento(ByVal tipork As String) As String
        Dim ret As String = ""

        Select Case tipork
            Case "A"
                ret = "Fatt. Imm. Em."
            Case "B"
                ret = "DDT Emesso"
            Case "C"
                ret = "Corrispettivo"
            Case "L"
                ret = "Fatt. Imm. Ric."
            Case "M"
                ret = "DDT Ricevuto"
            Case "N"
                ret = "Nota Cred. Em."
            Case "T"
                ret = "Carico da Prod."
            Case "U"
                ret = "Scarico a Prod."
            Case "Z"
                ret = "Bolla Mov. Int."
            Case Else
                ret = tipork
        End Select
        Return ret
    End Function
    ''' <summary>
    ''' Writes a header and then each collected message followed by a blank line, replacing any file
    ''' already there, and opens the result in Notepad when there was at least one message. Returns
    ''' True only in that case. An empty NomeFile writes nothing and returns False, and an exception
    ''' goes to GestErr and also gives False.
    ''' </summary>
    Public Overridable Function ScriviLog(ByVal NomeFile As String) As Boolean
        Dim ret As Boolean
        Dim ciSonoSegnalazioni As Boolean = False
        Dim IDProc As Integer = 0

        Try
            ' String comparison: Nothing and "" both fail this test, so only a real path writes a
            ' log.
            If NomeFile > "" Then
                ' The folder of the log is created first so the StreamWriter can open the file.
                If Not IO.Directory.Exists(IO.Path.GetDirectoryName(NomeFile)) Then
                    IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(NomeFile))
                End If
                If IO.File.Exists(NomeFile) Then IO.File.Delete(NomeFile)
                Using ssr As New IO.StreamWriter(NomeFile, False)
                    ssr.WriteLine("ESITO TRASMISSIONI")
                    ssr.WriteLine(" ")
                    For Each s As String In esiti
                        ciSonoSegnalazioni = True
                        ssr.WriteLine(s)
                        ssr.WriteLine(" ")
                    Next
                    ssr.Close()
                End Using
                If ciSonoSegnalazioni Then
                    ' Shell starts Notepad and returns at once, without waiting for the window to
                    ' close.
                    IDProc = Shell("C:\Windows\system32\notepad.exe """ & NomeFile & """", AppWinStyle.NormalFocus)
                End If
            End If

            ret = ciSonoSegnalazioni
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me, "")
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Runs one generation for the settings passed. It resets the run state, rebuilds the GALLEFEN
    ''' register when required, reads the movements, fills subjects, products and operations row by
    ''' row, writes the XML file when rows exist, and always writes the log. ListaOperazioni
    ''' receives one label per document, appended to whatever the caller passed in. Returns False
    ''' only when an exception reaches the Catch; DatiElab comes back with the updated counters and
    ''' totals.
    ''' </summary>
    Public Overridable Function GeneraMovimentiTelematico(ByRef DatiElab As DatiElaborazione, ByRef ListaOperazioni As List(Of String)) As Boolean
        Dim ris As Boolean = True
        Dim strSQL As String = ""
        Dim dtMovimenti As New DataTable
        Dim rwS As Stampe
        Dim numero_campo_1 As Integer = 0
        Dim numero_riga As Integer = 0
        Dim numero_pannello As Integer = 0
        Dim conta As Integer = 0
        Dim anprec As Integer = 0
        Dim serieprec As String = ""
        Dim tipoprec As String = ""
        Dim DocPrec As Integer = 0
        Dim quantitaPrincipale As Decimal = 0
        Dim AziendaPiva As String = ""
        Dim aziendaCodFisc As String = ""
        Dim contoAzienda As Boolean = False
        Dim qtaProd As Decimal = 0
        Dim qtacolli As Decimal = 0
        Dim DatiDestinazione As String = ""
        Dim apSoggetto As New cSoggetto
        Dim dtAzienda As DataTable

        Try
            ' Every collection is replaced, so nothing from an earlier run on this instance
            ' reaches the new file; FileEsiti and the DatiElab field are kept.
            Me.Soggetti = New List(Of cSoggetto)
            Me.VasiVinari = New Dictionary(Of String, cVasoVinario)
            Me.Vigne = New List(Of cVigna)
            Me.Lotti = New List(Of cAnagraficaLotto)
            Me.Partite = New List(Of cAnagraficaPartita)
            Me.AnagraficaProdotti = New List(Of cAnagraficaProdotto)
            Me.Operazioni = New List(Of cOperazione)
            Me.stampa = New List(Of Stampe)
            Me.esiti = New List(Of String)
            ' One builder serves every INSERT in this method and is cleared between statements.
            Dim sb As New StringBuilder(500)

            'CORRETTIVE GALLEFEN
            If DatiElab.TipoDeposito = "OLLUDA" AndAlso DatiElab.NomeAzienda = "GALLEFEN" Then
                ' For OLLUDA under GALLEFEN the company's register rows are only deleted; this run
                ' writes no rows back to the table.
                Execute("DELETE tthhregaccise WHERE codditt = " & CLN__STD.CStrSQL(DatiElab.strDitta))
            End If
            ' For OLIMDC under GALLEFEN the company's register table is emptied and restarted with
            ' one opening row for each register, 1 to 4. Each opening row is numbered 0 and dated
            ' at the period start. The opening figures are the totals in DatiElab on entry. The
            ' loop below adds every movement to the same totals, so on return they hold the
            ' closing figures.
            If DatiElab.TipoDeposito = "OLIMDC" AndAlso DatiElab.NomeAzienda = "GALLEFEN" Then
                Execute("DELETE tthhregaccise WHERE codditt = " & CLN__STD.CStrSQL(DatiElab.strDitta))

                ' Values follow the column list: company, register code, row number, movement
                ' date, series, document number, document date, name, then the six quantity
                ' columns. Only register 1 fills the second unload pair, with the heating figures.
                sb.AppendLine("INSERT INTO [dbo].[TTHHREGACCISE] ([codditt], [tt_registro], [tt_progr], [tt_datmov], [tt_serie], [tt_numdoc], [tt_datdoc], [tt_nominativo], [tt_caricolitri], [tt_caricochili], [tt_scaricolitri], [tt_scaricochili], [tt_scaricolitri2], [tt_scaricochili2])")
                sb.AppendLine("VALUES (")
                sb.AppendLine(String.Format("{0}", CLN__STD.CStrSQL(DatiElab.strDitta)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CStrSQL("1")))
                sb.AppendLine(", 0")
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDataSQL(CLN__STD.NTSCDate(DatiElab.datini))))
                sb.AppendLine(", ' '")
                sb.AppendLine(", 0")
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDataSQL(CLN__STD.NTSCDate(DatiElab.datini))))
                sb.AppendLine(", ' '")
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.GasolioAutotrazioneCaricoLT)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.GasolioAutotrazioneCaricoKG)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.GasolioAutotrazioneScaricoLT)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.GasolioAutotrazioneScaricoKG)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.GasolioRiscaldamentoScaricoLT)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.GasolioRiscaldamentoScaricoKG)))
                sb.AppendLine(")")

                ' Each opening row is executed on its own and the builder is cleared so the next
                ' statement starts empty.
                Execute(sb.ToString)
                sb.Clear()

                sb.AppendLine("INSERT INTO [dbo].[TTHHREGACCISE] ([codditt], [tt_registro], [tt_progr], [tt_datmov], [tt_serie], [tt_numdoc], [tt_datdoc], [tt_nominativo], [tt_caricolitri], [tt_caricochili], [tt_scaricolitri], [tt_scaricochili], [tt_scaricolitri2], [tt_scaricochili2])")
                sb.AppendLine("VALUES (")
                sb.AppendLine(String.Format("{0}", CLN__STD.CStrSQL(DatiElab.strDitta)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CStrSQL("2")))
                sb.AppendLine(", 0")
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDataSQL(CLN__STD.NTSCDate(DatiElab.datini))))
                sb.AppendLine(", ' '")
                sb.AppendLine(", 0")
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDataSQL(CLN__STD.NTSCDate(DatiElab.datini))))
                sb.AppendLine(", ' '")
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.GasolioAgricoloCaricoLT)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.GasolioAgricoloCaricoKG)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.GasolioAgricoloScaricoLT)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.GasolioAgricoloScaricoKG)))
                ' Registers 2 to 4 have no second unload pair, so those two columns are written as
                ' 0.
                sb.AppendLine(", 0")
                sb.AppendLine(", 0")
                sb.AppendLine(")")

                Execute(sb.ToString)
                sb.Clear()

                sb.AppendLine("INSERT INTO [dbo].[TTHHREGACCISE] ([codditt], [tt_registro], [tt_progr], [tt_datmov], [tt_serie], [tt_numdoc], [tt_datdoc], [tt_nominativo], [tt_caricolitri], [tt_caricochili], [tt_scaricolitri], [tt_scaricochili], [tt_scaricolitri2], [tt_scaricochili2])")
                sb.AppendLine("VALUES (")
                sb.AppendLine(String.Format("{0}", CLN__STD.CStrSQL(DatiElab.strDitta)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CStrSQL("3")))
                sb.AppendLine(", 0")
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDataSQL(CLN__STD.NTSCDate(DatiElab.datini))))
                sb.AppendLine(", ' '")
                sb.AppendLine(", 0")
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDataSQL(CLN__STD.NTSCDate(DatiElab.datini))))
                sb.AppendLine(", ' '")
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.KeroseneCaricoLT)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.KeroseneCaricoKG)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.KeroseneScaricoLT)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.KeroseneScaricoKG)))
                sb.AppendLine(", 0")
                sb.AppendLine(", 0")
                sb.AppendLine(")")

                Execute(sb.ToString)
                sb.Clear()

                sb.AppendLine("INSERT INTO [dbo].[TTHHREGACCISE] ([codditt], [tt_registro], [tt_progr], [tt_datmov], [tt_serie], [tt_numdoc], [tt_datdoc], [tt_nominativo], [tt_caricolitri], [tt_caricochili], [tt_scaricolitri], [tt_scaricochili], [tt_scaricolitri2], [tt_scaricochili2])")
                sb.AppendLine("VALUES (")
                sb.AppendLine(String.Format("{0}", CLN__STD.CStrSQL(DatiElab.strDitta)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CStrSQL("4")))
                sb.AppendLine(", 0")
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDataSQL(CLN__STD.NTSCDate(DatiElab.datini))))
                sb.AppendLine(", ' '")
                sb.AppendLine(", 0")
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDataSQL(CLN__STD.NTSCDate(DatiElab.datini))))
                sb.AppendLine(", ' '")
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.LubrificantiCaricoLT)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.LubrificantiCaricoKG)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.LubrificantiScaricoLT)))
                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(DatiElab.LubrificantiScaricoKG)))
                sb.AppendLine(", 0")
                sb.AppendLine(", 0")
                sb.AppendLine(")")

                Execute(sb.ToString)
            End If
            'FINE CORRETTIVE


            strSQL = "SELECT tb_azcodf, tb_azpiva FROM tabanaz WHERE codditt=" & CLN__STD.CStrSQL(DatiElab.strDitta)
            ' Company VAT number and tax code, passed to ControllaSoggetto for each document;
            ' unless exactly one row is found, both stay empty.
            dtAzienda = OpenRecordset(strSQL)

            If dtAzienda.Rows.Count = 1 Then
                AziendaPiva = CLN__STD.NTSCStr(dtAzienda.Rows(0)("tb_azpiva"))
                aziendaCodFisc = CLN__STD.NTSCStr(dtAzienda.Rows(0)("tb_azcodf"))
            End If

            ' The query is built from the ByRef settings, but ComponiQuerySelect and
            ' ComponiQueryWhereMovimenti take column names from the DatiElab field, so both must
            ' match.
            strSQL = ComponiQueryMovimenti(DatiElab.strDitta, DatiElab.Magazzino, DatiElab.tipobf, DatiElab.datini, DatiElab.datfin, DatiElab.TipoDeposito, DatiElab.NomeAzienda, DatiElab.CampoArticoloPeso)

            dtMovimenti = OpenRecordset(strSQL)

            ' Cleared so that no message raised before the loop flags the first document.
            Me.Segnalazione = False
            Dim codpartita As String = ""
            Dim contaRieprilito As Integer = 0
            ' With no rows no XML file is produced, yet the log below is still written.
            If dtMovimenti.Rows.Count > 0 Then
                For Each rwO As DataRow In dtMovimenti.Rows
                    ' A document starts when the year, series, type or number differs from the
                    ' previous row, and the ORDER BY keeps each document's rows together. Example:
                    ' rows with numbers 15, 15 and 16 in the same series give NumOperazione 1, 1
                    ' and 2.
                    If anprec <> CLN__STD.NTSCInt(rwO("tm_anno")) Or serieprec <> CLN__STD.NTSCStr(rwO("tm_serie")) Or tipoprec <> CLN__STD.NTSCStr(rwO("tm_tipork")) Or DocPrec <> CLN__STD.NTSCInt(rwO("tm_numdoc")) Then
                        ' spuntato movimento
                        conta += 1
                        anprec = CLN__STD.NTSCInt(rwO("tm_anno"))
                        serieprec = CLN__STD.NTSCStr(rwO("tm_serie"))
                        tipoprec = CLN__STD.NTSCStr(rwO("tm_tipork"))
                        DocPrec = CLN__STD.NTSCInt(rwO("tm_numdoc"))
                        ' ListaOperazioni label: destination description, number, series after a
                        ' slash when present, and the short date.
                        If CLN__STD.NTSCStr(rwO("tm_serie")).Trim = "" Then
                            DatiDestinazione = CLN__STD.NTSCStr(rwO("tb_destpbf")) & " - " & CLN__STD.NTSCStr(rwO("tm_numdoc")) & " del " & CLN__STD.NTSCDate(rwO("tm_datdoc")).ToShortDateString
                        Else
                            DatiDestinazione = CLN__STD.NTSCStr(rwO("tb_destpbf")) & " - " & CLN__STD.NTSCStr(rwO("tm_numdoc")) & "/" & CLN__STD.NTSCStr(rwO("tm_serie")) & " del " & CLN__STD.NTSCDate(rwO("tm_datdoc")).ToShortDateString
                        End If
                        ' The flag belongs to the previous document, so its label is marked before
                        ' the new label is added.
                        If Segnalazione Then ListaOperazioni(ListaOperazioni.Count - 1) &= " *"
                        ListaOperazioni.Add(DatiDestinazione)
                        Segnalazione = False 'invia la segnalazione solo per il movimento listato in esiti e non per tutti i movimenti della stessa operazione
                        ' Per-document counters restart here. numero_pannello stays 0 unless an
                        ' override of ValutaOperazioni changes it, so a product position is 0
                        ' except in the ZENVETO and ALCOPP row-number cases.
                        numero_campo_1 = 1
                        numero_riga = 0
                        contaRieprilito = 0
                        numero_pannello = 0
                        contoAzienda = False

                        codpartita = ""

                        'SOGGETTO DEL DOCUMENTO
                        apSoggetto = ControllaSoggetto(DatiElab.strDitta, CLN__STD.NTSCInt(rwO("tm_conto")), CLN__STD.NTSCInt(rwO("tm_coddest")), AziendaPiva, aziendaCodFisc, contoAzienda)
                    End If

                    ' The movement quantity as it is: ControlloUMCategoria converts a second-unit article's.
                    qtaProd = CLN__STD.NTSCDec(rwO("mm_quant"))

                    ' Packs are carried into the product only for OLIMDC; other deposit types send
                    ' 0.
                    If DatiElab.TipoDeposito = "OLIMDC" Then
                        qtacolli = CLN__STD.NTSCDec(rwO("mm_colli"))
                    Else
                        qtacolli = 0
                    End If

                    'inizio lettura movimenti
                    rwS = New Stampe()
                    rwS.Conto = CLN__STD.NTSCInt(rwO("tm_conto"))

                    ' NumOperazione is the ordinal of the document in this run, not its number.
                    rwS.NumOperazione = conta
                    rwS.RigaOperazione = CLN__STD.NTSCInt(rwO("mm_riga"))

                    ' Item1 is the product key, Item2 and Item3 are the certificate and lot
                    ' number, Item4 is the identifier and Item5 the description.
                    ' GestioneIdTelematico returns what componiIdTelematico builds.
                    Dim tupla As Tuple(Of String, String, String, String, String, Short, Decimal) = GestioneIdTelematico(rwO, DatiElab.strDitta)

                    Dim AnagraficaExist As Boolean = False

                    Dim anagraPr As New cAnagraficaProdotto
                    anagraPr.Articolo = tupla.Item1

                    ' A product is registered only the first time its key appears.
                    ' AggiungeAnagraficaProdotto builds its key again through componiIdTelematico,
                    ' and the lookup below needs that key to equal Item1. Otherwise FirstOrDefault
                    ' returns Nothing, and reading CPA later throws, ending the run in the Catch.
                    If Me.AnagraficaProdotti.Contains(anagraPr) Then
                        AnagraficaExist = True
                    End If

                    If AnagraficaExist = False Then
                        AggiungeAnagraficaProdotto(rwO, DatiElab.strDitta, DatiElab.TipoDeposito)
                    End If

                    anagraPr = Me.AnagraficaProdotti.FirstOrDefault(Function(f) f.Articolo = tupla.Item1)

                    'Nuovo identificativo tracciato
                    rwS.Documento = TraduciTipoDocumento(CLN__STD.NTSCStr(rwO("tm_tipork"))) & " n. "
                    If CLN__STD.NTSCStr(rwO("tm_serie")).Trim = "" Then
                        rwS.Documento &= CLN__STD.NTSCStr(rwO("tm_numdoc")) & " del " & CLN__STD.NTSCDate(rwO("tm_datdoc")).ToShortDateString
                    Else
                        rwS.Documento &= CLN__STD.NTSCStr(rwO("tm_numdoc")) & "/" & CLN__STD.NTSCStr(rwO("tm_serie")) & " del " & CLN__STD.NTSCDate(rwO("tm_datdoc")).ToShortDateString
                    End If

                    rwS.Articolo = CLN__STD.NTSCStr(rwO("mm_codart"))
                    rwS.CategoriaArticolo = ""
                    rwS.IdTelematicoCert = tupla.Item1
                    rwS.IdTelematico = tupla.Item4
                    rwS.NumCertificato = tupla.Item2
                    rwS.NumLotto = tupla.Item3
                    rwS.Lotto = CLN__STD.NTSCInt(rwO("mm_lotto"))
                    'metto tipo bf e dtasi
                    rwS.TipoDocumento = CLN__STD.NTSCStr(rwO("tm_tipobf")) & ": " & CLN__STD.NTSCStr(rwO("tb_destpbf"))

                    ' Converted quantity used for the print row and for the product;
                    ' ControlloUMCategoria multiplies by ar_conver only for articles with a second
                    ' unit.
                    quantitaPrincipale = ControlloUMCategoria(rwO, qtaProd)

                    ' Clears what the opening-row INSERTs left, and in later passes the previous
                    ' row's INSERT.
                    sb.Clear()

                    ' This writes one register row for each movement. mm_codart selects the
                    ' register: 2 or 2B go to 1, 4 to 2, F4 to 3 and L00 to 4. The matching
                    ' ProgrRegistro counter is advanced and becomes the row number. A movement of
                    ' any other article belongs to no register and writes no row.
                    If DatiElab.TipoDeposito = "OLIMDC" AndAlso DatiElab.NomeAzienda = "GALLEFEN" AndAlso {"2", "2B", "4", "F4", "L00"}.Contains(CLN__STD.NTSCStr(rwO("mm_codart"))) Then
                        sb.AppendLine("INSERT INTO [dbo].[TTHHREGACCISE] ([codditt], [tt_registro], [tt_progr], [tt_datmov], [tt_serie], [tt_numdoc], [tt_datdoc], [tt_nominativo], [tt_caricolitri], [tt_caricochili], [tt_scaricolitri], [tt_scaricochili], [tt_scaricolitri2], [tt_scaricochili2])")
                        sb.AppendLine("VALUES (")
                        ' The register code and the advanced counter follow the article; an
                        ' article outside the listed codes never reaches this block.
                        sb.AppendLine(String.Format("{0}", CLN__STD.CStrSQL(DatiElab.strDitta)))
                        If CLN__STD.NTSCStr(rwO("mm_codart")) = "2" OrElse CLN__STD.NTSCStr(rwO("mm_codart")) = "2B" Then 'in alcuni casi 2B oppure 2
                            sb.AppendLine(String.Format(", {0}", CLN__STD.CStrSQL("1")))
                            DatiElab.ProgrRegistro1 += 1
                            sb.AppendLine(String.Format(", {0}", DatiElab.ProgrRegistro1))
                        ElseIf CLN__STD.NTSCStr(rwO("mm_codart")) = "4" Then
                            sb.AppendLine(String.Format(", {0}", CLN__STD.CStrSQL("2")))
                            DatiElab.ProgrRegistro2 += 1
                            sb.AppendLine(String.Format(", {0}", DatiElab.ProgrRegistro2))
                        ElseIf CLN__STD.NTSCStr(rwO("mm_codart")) = "F4" Then
                            sb.AppendLine(String.Format(", {0}", CLN__STD.CStrSQL("3")))
                            DatiElab.ProgrRegistro3 += 1
                            sb.AppendLine(String.Format(", {0}", DatiElab.ProgrRegistro3))
                        ElseIf CLN__STD.NTSCStr(rwO("mm_codart")) = "L00" Then
                            sb.AppendLine(String.Format(", {0}", CLN__STD.CStrSQL("4")))
                            DatiElab.ProgrRegistro4 += 1
                            sb.AppendLine(String.Format(", {0}", DatiElab.ProgrRegistro4))
                        End If
                        ' tt_datmov takes the document date and tt_serie the fixed text DAS.
                        sb.AppendLine(String.Format(", {0}", CLN__STD.CDataSQL(CLN__STD.NTSCDate(rwO("tm_datdoc")))))
                        sb.AppendLine(", 'DAS'")
                        ' When the document has an external number, tm_numpar and tm_datpar fill
                        ' tt_numdoc and tt_datdoc; otherwise the document's own number and date
                        ' are used.
                        If CLN__STD.NTSCInt(rwO("tm_numpar")) <> 0 Then
                            sb.AppendLine(String.Format(", {0}", CLN__STD.NTSCInt(rwO("tm_numpar")).ToString))
                            sb.AppendLine(String.Format(", {0}", CLN__STD.CDataSQL(CLN__STD.NTSCDate(rwO("tm_datpar")))))
                        Else
                            sb.AppendLine(String.Format(", {0}", CLN__STD.NTSCInt(rwO("tm_numdoc")).ToString))
                            sb.AppendLine(String.Format(", {0}", CLN__STD.CDataSQL(CLN__STD.NTSCDate(rwO("tm_datdoc")))))
                        End If
                        sb.AppendLine(String.Format(", {0}", CLN__STD.CStrSQL(rwO("an_descr1"))))
                        ' A tb_esist of 1 or 0 counts as a load and any other value as an unload.
                        ' A load writes mm_quant and mm_colli in the load pair and zeros
                        ' elsewhere, and adds them to the matching Carico totals; L00 writes
                        ' mm_quant in both columns.
                        If CLN__STD.NTSCInt(rwO("tb_esist")) = 1 Or CLN__STD.NTSCInt(rwO("tb_esist")) = 0 Then
                            If CLN__STD.NTSCStr(rwO("mm_codart")) = "2" OrElse CLN__STD.NTSCStr(rwO("mm_codart")) = "2B" Then
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_quant")))))
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_colli")))))
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                                DatiElab.GasolioAutotrazioneCaricoLT += CLN__STD.NTSCDec(rwO("mm_quant"))
                                DatiElab.GasolioAutotrazioneCaricoKG += CLN__STD.NTSCDec(rwO("mm_colli"))
                            ElseIf CLN__STD.NTSCStr(rwO("mm_codart")) = "4" Then
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_quant")))))
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_colli")))))
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                                DatiElab.GasolioAgricoloCaricoLT += CLN__STD.NTSCDec(rwO("mm_quant"))
                                DatiElab.GasolioAgricoloCaricoKG += CLN__STD.NTSCDec(rwO("mm_colli"))
                            ElseIf CLN__STD.NTSCStr(rwO("mm_codart")) = "F4" Then
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_quant")))))
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_colli")))))
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                                DatiElab.KeroseneCaricoLT += CLN__STD.NTSCDec(rwO("mm_quant"))
                                DatiElab.KeroseneCaricoKG += CLN__STD.NTSCDec(rwO("mm_colli"))
                            ElseIf CLN__STD.NTSCStr(rwO("mm_codart")) = "L00" Then
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_quant")))))
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_quant")))))
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                                DatiElab.LubrificantiCaricoLT += CLN__STD.NTSCDec(rwO("mm_quant"))
                                DatiElab.LubrificantiCaricoKG += CLN__STD.NTSCDec(rwO("mm_quant"))
                            End If
                        Else
                            ' Unloads leave the load pair at 0. Article 2B fills the second unload
                            ' pair and the heating totals; the other articles fill the first pair.
                            ' Example: article 2 with mm_quant 1000 and mm_colli 840 writes 0, 0,
                            ' 1000, 840, 0, 0 and adds 1000 and 840 to
                            ' GasolioAutotrazioneScaricoLT and KG.
                            sb.AppendLine(", 0")
                            sb.AppendLine(", 0")
                            If CLN__STD.NTSCStr(rwO("mm_codart")) = "2B" Then
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_quant")))))
                                DatiElab.GasolioRiscaldamentoScaricoLT += CLN__STD.NTSCDec(rwO("mm_quant"))
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_colli")))))
                                DatiElab.GasolioRiscaldamentoScaricoKG += CLN__STD.NTSCDec(rwO("mm_colli"))
                            ElseIf CLN__STD.NTSCStr(rwO("mm_codart")) = "2" Then
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_quant")))))
                                DatiElab.GasolioAutotrazioneScaricoLT += CLN__STD.NTSCDec(rwO("mm_quant"))
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_colli")))))
                                DatiElab.GasolioAutotrazioneScaricoKG += CLN__STD.NTSCDec(rwO("mm_colli"))
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                            ElseIf CLN__STD.NTSCStr(rwO("mm_codart")) = "4" Then
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_quant")))))
                                DatiElab.GasolioAgricoloScaricoLT += CLN__STD.NTSCDec(rwO("mm_quant"))
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_colli")))))
                                DatiElab.GasolioAgricoloScaricoKG += CLN__STD.NTSCDec(rwO("mm_colli"))
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                            ElseIf CLN__STD.NTSCStr(rwO("mm_codart")) = "F4" Then
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_quant")))))
                                DatiElab.KeroseneScaricoLT += CLN__STD.NTSCDec(rwO("mm_quant"))
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_colli")))))
                                DatiElab.KeroseneScaricoKG += CLN__STD.NTSCDec(rwO("mm_colli"))
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                            ElseIf CLN__STD.NTSCStr(rwO("mm_codart")) = "L00" Then
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_quant")))))
                                DatiElab.LubrificantiScaricoLT += CLN__STD.NTSCDec(rwO("mm_quant"))
                                sb.AppendLine(String.Format(", {0}", CLN__STD.CDblSQL(CLN__STD.NTSCDec(rwO("mm_quant")))))
                                DatiElab.LubrificantiScaricoKG += CLN__STD.NTSCDec(rwO("mm_quant"))
                                sb.AppendLine(", 0")
                                sb.AppendLine(", 0")
                            End If
                        End If

                        sb.AppendLine(")")

                        ' Each register row is inserted as soon as it is built; rows already
                        ' written stay in the table if a later row fails.
                        Execute(sb.ToString)
                    End If


                    ' The print row side depends on both sign and tb_esist. With tb_esist 1 or 0 a
                    ' positive quantity is a load and a negative one an unload, and the opposite
                    ' holds otherwise. The value keeps its sign, so for an article without a
                    ' second unit, mm_quant -5 with tb_esist 1 stores Scarico -5.
                    If CLN__STD.NTSCDec(rwO("mm_quant")) < 0 Then
                        If CLN__STD.NTSCInt(rwO("tb_esist")) = 1 Or CLN__STD.NTSCInt(rwO("tb_esist")) = 0 Then
                            rwS.Scarico = quantitaPrincipale : rwS.Carico = 0
                        Else
                            rwS.Scarico = 0 : rwS.Carico = quantitaPrincipale
                        End If
                    Else
                        If CLN__STD.NTSCInt(rwO("tb_esist")) = 1 Or CLN__STD.NTSCInt(rwO("tb_esist")) = 0 Then
                            rwS.Scarico = 0 : rwS.Carico = quantitaPrincipale
                        Else
                            rwS.Scarico = quantitaPrincipale : rwS.Carico = 0
                        End If
                    End If


                    ' A header is built for every row, but only the first row of a document keeps
                    ' it: for later rows, Contains below, using cOperazione's own equality, swaps
                    ' in the stored operation.
                    Dim myOp As New cOperazione
                    myOp.TipoDocumento = CLN__STD.NTSCStr(rwO("tm_tipork")).Trim
                    myOp.AnnoDocumento = CLN__STD.NTSCInt(rwO("tm_anno"))
                    myOp.SerieDocumento = CLN__STD.NTSCStr(rwO("tm_serie")).Trim
                    myOp.NumeroDocumento = CLN__STD.NTSCInt(rwO("tm_numdoc"))
                    ' The document code comes from ImpostaTipoDocumento. The deposit type is
                    ' passed from the ByRef settings, while the company name and the ZENVETO
                    ' deposit type are read from the field.
                    myOp.CodiceDocumento = ImpostaTipoDocumento(CLN__STD.NTSCStr(rwO("tm_tipobf")), CLN__STD.NTSCInt(rwO("tb_esist")), CLN__STD.NTSCStr(rwO(DatiElab.CampoTipoDocumento)), anagraPr.CPA, DatiElab.TipoDeposito)
                    ' Fixed values: exit country IT, an empty TA11 code, and the document, fiscal
                    ' and registration dates all from tm_datdoc. Note starts as "." and is set
                    ' again below.
                    myOp.CodiceTA06_Uscita = "IT"
                    myOp.CodiceTA11 = ""
                    myOp.DataDocumento = CLN__STD.NTSCDate(rwO("tm_datdoc"))
                    myOp.DataFiscale = CLN__STD.NTSCDate(rwO("tm_datdoc"))
                    myOp.DataRegistrazione = CLN__STD.NTSCDate(rwO("tm_datdoc"))
                    myOp.Cliente = apSoggetto
                    myOp.Note = "."
                    If DatiElab.NomeAzienda = "BELMEFEN" Then
                        ' BELMEFEN takes the registration date and the fiscal date from tm_dtiniz,
                        ' the same field ComponiQueryFiltri uses to select the period.
                        myOp.DataRegistrazione = CLN__STD.NTSCDate(rwO("tm_dtiniz"))
                        myOp.DataFiscale = CLN__STD.NTSCDate(rwO("tm_dtiniz"))
                    End If

                    ' Sets NumeroDoc, and possibly DataDocumento, from the row and resets
                    ' numero_campo_1 to 1; codpartita is always empty here.
                    ValutaOperazioni(myOp, numero_campo_1, numero_riga, contaRieprilito, numero_pannello, codpartita, rwO, tupla.Item1)

                    ' ALCOPP replaces what ValutaOperazioni set: the date becomes tm_datpar, the
                    ' draft becomes the DAA number, and the number becomes tm_numdoc, or the ARC
                    ' number with ProgDaaArcRif 1 when an ARC exists.
                    If DatiElab.TipoDeposito = "ALCOPP" Then
                        myOp.DataDocumento = CLN__STD.NTSCDate(rwO("tm_datpar"))
                        myOp.NumeroDraft = CLN__STD.NTSCStr(rwO("tm_hhnumdaa")).Trim
                        myOp.NumeroDoc = CLN__STD.NTSCStr(rwO("tm_numdoc")).Trim
                        If CLN__STD.NTSCStr(rwO("tm_hhnumeroarc")).Trim > "" Then
                            'ho stampato anche pdb2
                            myOp.ProgDaaArcRif = 1
                            myOp.NumeroDraft = CLN__STD.NTSCStr(rwO("tm_hhnumdaa")).Trim
                            myOp.NumeroDoc = CLN__STD.NTSCStr(rwO("tm_hhnumeroarc")).Trim
                        End If
                    End If

                    ' For later rows of a document, the header values just computed are dropped.
                    ' Only the note and draft updates below change the stored operation, so the
                    ' last row's note wins.
                    Dim newOP As Boolean = True
                    If Me.Operazioni.Contains(myOp) Then
                        myOp = Me.Operazioni.Item(Me.Operazioni.IndexOf(myOp))
                        newOP = False
                    End If

                    ' Like "[ABCNLM]" matches a single code letter, so invoices, transport
                    ' documents, type C documents and credit notes send an empty note, and every
                    ' other type sends tm_note.
                    If CLN__STD.NTSCStr(rwO("tm_tipork")) Like "[ABCNLM]" Then
                        myOp.Note = ""
                    Else
                        myOp.Note = CLN__STD.NTSCStr(rwO("tm_note"))
                        ' The whole note must match: letters, digits, %, -, . and whitespace.
                        ' "lotto 3/2" fails because of the slash; the message is logged and the
                        ' document flagged, but the note is still sent.
                        If Me.ValidaRegEx(myOp.Note, "^[a-zA-Z0-9%\-\.\s]*$") = False Then
                            InserisciSegnalazione(String.Format("Nel documento {0} {1} {2} {3} le note contengono caratteri non validi: i caratteri ammessi sono lettere, numeri, - (meno), . (punto) e % (percento). Il file telematico non è valido.", TraduciTipoDocumento(CLN__STD.NTSCStr(rwO("tm_tipork")).Trim), CLN__STD.NTSCStr(rwO("tm_anno")).Trim, CLN__STD.NTSCStr(rwO("tm_serie")).Trim, CLN__STD.NTSCStr(rwO("tm_numdoc"))))
                        End If
                    End If

                    ' ALCOPP and ZENVETO always send "." as the note, whatever was set above.
                    If DatiElab.TipoDeposito = "ALCOPP" Then
                        myOp.Note = "."
                    End If

                    ' ZENVETO with a tm_riferim value uses it as the draft number, with
                    ' ProgDaaArcRif 1.
                    If DatiElab.NomeAzienda = "ZENVETO" Then
                        myOp.Note = "."
                        If CLN__STD.NTSCStr(rwO("tm_riferim")).Trim > "" Then
                            myOp.NumeroDraft = CLN__STD.NTSCStr(rwO("tm_riferim"))
                            myOp.ProgDaaArcRif = 1
                        End If
                    End If

                    ' A new operation gets its own product list; a merged one keeps appending to
                    ' the stored list.
                    If newOP Then
                        myOp.Prodotto = New List(Of cProdotto)
                    End If

                    Dim prodOp As New cProdotto
                    prodOp.Articolo = anagraPr
                    prodOp.Posizione = numero_pannello
                    ' Quantity is the converted movement quantity; the GALLEFEN OLI and BELMEFEN
                    ' settings below replace it.
                    prodOp.Quantita = quantitaPrincipale
                    prodOp.Colli = qtacolli
                    ' Logistic quantity is mm_quant times ar_qtacon2 when that factor exceeds 1,
                    ' otherwise mm_quant; the settings below can replace it.
                    prodOp.QuantitaLogistica = QuantitaInBottiglie(rwO).Item1
                    ' Articles of the OLI family under GALLEFEN report tm_pesonetto as both the
                    ' quantity and the logistic quantity.
                    If CLN__STD.NTSCStr(rwO("ar_famprod")) = "OLI" AndAlso DatiElab.NomeAzienda = "GALLEFEN" Then
                        prodOp.QuantitaLogistica = CLN__STD.NTSCDec(rwO("tm_pesonetto"))
                        prodOp.Quantita = CLN__STD.NTSCDec(rwO("tm_pesonetto"))
                    End If
                    ' BELMEFEN derives both quantities from packs. The logistic quantity is colli
                    ' × pieces per pack, and the quantity is colli × unit weight × pieces per
                    ' pack. Example: 3 packs of 12 pieces weighing 0.5 give 36 and 18.
                    If DatiElab.NomeAzienda = "BELMEFEN" Then
                        prodOp.QuantitaLogistica = CLN__STD.NTSCDec(rwO("mm_colli")) * CLN__STD.NTSCDec(rwO(DatiElab.CampoArticoloPezziConf))
                        prodOp.Quantita = CLN__STD.NTSCDec(rwO("mm_colli")) * CLN__STD.NTSCDec(rwO(DatiElab.CampoArticoloPeso)) * CLN__STD.NTSCDec(rwO(DatiElab.CampoArticoloPezziConf))
                    End If
                    'PER ALCOPP VERIFICA SE TUTTI GLI ARTICOLI PRESENTI HANNO IL GRADO ALCOLICO 
                    If DatiElab.TipoDeposito = "ALCOPP" AndAlso DatiElab.NomeAzienda <> "ZENVETO" Then
                        ' Hydrated and anhydrous litres come from mm_misura1 and mm_misura2, which
                        ' the ALCOMB, ZENVETO and general ALCOPP queries select.
                        prodOp.LitriIdrati = CLN__STD.NTSCDec(rwO("mm_misura1"))
                        prodOp.LitriAnidri = CLN__STD.NTSCDec(rwO("mm_misura2"))
                    End If
                    'PER ZENVETO VANNO LE MISURE 1 e 2; CON RIFERIMENTO LA POSIZIONE E' LA RIGA
                    If DatiElab.NomeAzienda = "ZENVETO" Then
                        ' ZENVETO with tm_riferim filled, and ALCOPP with an ARC number, use the
                        ' document row number as the position instead of numero_pannello.
                        prodOp.LitriIdrati = CLN__STD.NTSCDec(rwO("mm_misura1"))
                        prodOp.LitriAnidri = CLN__STD.NTSCDec(rwO("mm_misura2"))
                        If CLN__STD.NTSCStr(rwO("tm_riferim")).Trim > "" Then
                            prodOp.Posizione = CLN__STD.NTSCInt(rwO("mm_riga"))
                        End If
                    End If
                    ' pe ALCOPP la posizione e riga
                    If DatiElab.TipoDeposito = "ALCOPP" Then
                        If CLN__STD.NTSCStr(rwO("tm_hhnumeroarc")).Trim > "" Then
                            prodOp.Posizione = CLN__STD.NTSCInt(rwO("mm_riga"))
                        End If
                    End If
                    ' The product joins the operation, and the operation is stored only when it is
                    ' new, so each document appears once in Operazioni.
                    myOp.Prodotto.Add(prodOp)
                    If newOP Then
                        Me.Operazioni.Add(myOp)
                    End If
                    stampa.Add(rwS)
                    'chiusura loop lettura movimenti
                    numero_campo_1 += 1
                Next
                ' Marks the last document, since no following document will do it.
                If Segnalazione Then ListaOperazioni(ListaOperazioni.Count - 1) &= " *"

                ControlloSintassiOperazioni()

                Dim DescFile As String = String.Format("Periodo {0} - {1}", DatiElab.datini, DatiElab.datfin)
                ' The file is written from the lists gathered above; XML errors become messages
                ' that ScriviLog then shows.
                GeneraFileTelematico(DatiElab.Percorso, DatiElab.NomeTel, DescFile)

            End If

            ' Runs whether or not there were rows; with an empty FileEsiti nothing is written.
            ScriviLog(FileEsiti)
        Catch ex As Exception
            ' Register rows already inserted stay in the table, and DatiElab keeps the counters
            ' and totals reached before the failure.
            ris = False
            Call CLN__STD.GestErr(ex, Me, strSQL)
        End Try
        Return ris
    End Function
    ''' <summary>
    ''' Branch order decides the code: GALLEFEN OLLUDA, BELMEFEN OLLUDA, any ZENVETO deposit, ALCOPP,
    ''' ALCOMB, then the rest. An Esistenza of 1 is incoming and -1 is outgoing. A combination not
    ''' listed returns "". The ZENVETO branch tests DatiElab.TipoDeposito, while the others test
    ''' TipoArt.
    ''' </summary>
    Private Function ImpostaTipoDocumento(ByVal TipoBF As String, ByVal Esistenza As Integer, ByVal TipoDoc As String, ByVal CPA As String, ByVal TipoArt As String) As String
        ImpostaTipoDocumento = ""
        If TipoArt = "OLLUDA" AndAlso DatiElab.NomeAzienda = "GALLEFEN" Then
            If Esistenza = 1 Then
                ImpostaTipoDocumento = "XABR"
            Else
                If TipoBF = "1" Then ImpostaTipoDocumento = "XAB" Else ImpostaTipoDocumento = "SCF"
            End If
        ElseIf TipoArt = "OLLUDA" AndAlso DatiElab.NomeAzienda = "BELMEFEN" Then
            ImpostaTipoDocumento = TipoDoc
        ElseIf DatiElab.NomeAzienda = "ZENVETO" Then
            If DatiElab.TipoDeposito = "ALCOPP" AndAlso Esistenza = 1 Then ImpostaTipoDocumento = "DDTRICE"
            If DatiElab.TipoDeposito = "ALCOPP" AndAlso Esistenza = -1 Then ImpostaTipoDocumento = "VIASCAR"
            If DatiElab.TipoDeposito = "ALCODC" AndAlso Esistenza = 1 Then ImpostaTipoDocumento = "VIACAR"
            If DatiElab.TipoDeposito = "ALCODC" AndAlso Esistenza = -1 Then ImpostaTipoDocumento = "VIAPROD"
        ElseIf TipoArt = "ALCOPP" AndAlso DatiElab.NomeAzienda <> "ZENVETO" Then 'in attesa di risposta dalal ditta
            If Esistenza = 1 Then ImpostaTipoDocumento = "DAA"
            If Esistenza = -1 Then ImpostaTipoDocumento = "VIA"
        ElseIf TipoArt = "ALCOMB" Then
            ImpostaTipoDocumento = "IMB"
        Else
            ' A non-blank TipoDoc other than "0" passes through unchanged. "0" gives DASC for
            ' Esistenza 1; otherwise it gives DAS when CPA is E430 and DAS2 for any other CPA, so
            ' Esistenza 0 also lands on DAS or DAS2. A blank TipoDoc gives DAA or VIA, or "" for
            ' Esistenza 0.
            If TipoDoc > "" Then
                If TipoDoc = "0" Then
                    If Esistenza = 1 Then
                        ImpostaTipoDocumento = "DASC"
                    Else
                        'vai scarico fisso di cantina devo prendere anche le appendici
                        If CPA = "E430" Then
                            ImpostaTipoDocumento = "DAS"
                        Else
                            ImpostaTipoDocumento = "DAS2"
                        End If
                    End If
                Else
                    ImpostaTipoDocumento = TipoDoc
                End If

            Else
                If Esistenza = 1 Then ImpostaTipoDocumento = "DAA"
                If Esistenza = -1 Then ImpostaTipoDocumento = "VIA"
            End If

        End If
    End Function
    Private Sub ControlloIndiceProdotto(ByVal ope As cOperazione, ByVal Indice As Integer, ByVal Occorrenze As Integer, ByVal Multipli As Boolean, ByVal TipoRiga As String)
    End Sub
    Private Sub ControlloSintassiOperazioni()
    End Sub
    ''' <summary>
    ''' Logs the message and flags the current document.
    ''' </summary>
    Public Overridable Sub InserisciSegnalazione(ByVal Messaggio As String)
        InserisciSegnalazione(Messaggio, True)
    End Sub
    ''' <summary>
    ''' With Asterisco False, the message is logged without marking the document in ListaOperazioni.
    ''' </summary>
    Public Overridable Sub InserisciSegnalazione(ByVal Messaggio As String, ByVal Asterisco As Boolean)
        Me.esiti.Add(Messaggio)
        If Asterisco Then Me.Segnalazione = True
    End Sub
    ''' <summary>
    ''' NumeroDoc priority runs as follows. The EDAS column comes first, for OLIMDC when it is
    ''' configured and filled. Next comes tm_numpar together with tm_datpar. Last is the series
    ''' followed by the number; for example, "X" and 123 give "X123". When TipoDeposito is ALCOPP
    ''' and strDitta is BELVEZO, the number and date are left as they are. pos is always 1 on
    ''' return.
    ''' </summary>
    Public Overridable Sub ValutaOperazioni(ByRef oper As cOperazione, ByRef pos As Integer, ByRef posPrecedente As Integer, ByRef posPrecedenteReale As Integer, ByRef OrdineArticolo As Integer, ByVal SuffissoNumeroEsterno As String, ByVal rwO As DataRow, IdTelematico As String)
        ' The EDAS column can be read only if the query selected it, which the general branch of
        ' ComponiQuerySelect does whenever CampoNumeroEDAS is set.
        If DatiElab.TipoDeposito = "OLIMDC" AndAlso DatiElab.CampoNumeroEDAS.Trim > "" AndAlso CLN__STD.NTSCStr(rwO(DatiElab.CampoNumeroEDAS)).Trim > "" Then
            oper.NumeroDoc = CLN__STD.NTSCStr(rwO(DatiElab.CampoNumeroEDAS))
        ElseIf DatiElab.TipoDeposito = "ALCOPP" AndAlso DatiElab.strDitta = "BELVEZO" Then
        Else
            ' An external number replaces both the number and the date. Otherwise the trimmed
            ' series prefixes the number, so series "" and 45 give "45".
            If CLN__STD.NTSCInt(rwO("tm_numpar")) <> 0 Then
                oper.NumeroDoc = CLN__STD.NTSCStr(rwO("tm_numpar"))
                oper.DataDocumento = CLN__STD.NTSCDate(rwO("tm_datpar"))
            Else
                oper.NumeroDoc = CLN__STD.NTSCStr(rwO("tm_serie")).Trim & CLN__STD.NTSCStr(rwO("tm_numdoc"))
            End If
        End If
        ' Because pos is set to 1 here, the caller's numero_campo_1 reads 1 at each call and 2
        ' after its loop increment.
        pos = 1
    End Sub
    ''' <summary>
    ''' Returns componiIdTelematico's tuple and drops its certified flag.
    ''' </summary>
    Public Overridable Function GestioneIdTelematico(ByVal rwO As DataRow, ByVal strDitta As String) As Tuple(Of String, String, String, String, String, Short, Decimal)
        Dim VinoCertificato As Boolean = False
        GestioneIdTelematico = componiIdTelematico(rwO, strDitta, VinoCertificato)
    End Function
    ''' <summary>
    ''' Returns quantity, capacity, logistic unit, gross weight and net weight for the row's
    ''' article, scaled by ar_qtacon2 when that second pack size is larger than 1.
    ''' </summary>
    Public Overridable Function QuantitaInBottiglie(ByVal rwO As DataRow) As Tuple(Of Decimal, Decimal, String, Decimal, Decimal)
        Dim unmis As String = CLN__STD.NTSCStr(rwO("ar_unmis"))
        Dim quantita As Decimal = 0
        Dim confez As Decimal = 0
        Dim unmis2 As String = CLN__STD.NTSCStr(rwO("mm_ump")).ToLower
        Dim pesoLordo As Decimal = 0
        Dim pesoNetto As Decimal = 0

        If unmis2 = "lt" OrElse unmis2 = "l" OrElse unmis2 = "l." Then
            unmis2 = "lt"
        ElseIf unmis2 = "lt." Then
            unmis2 = "lt"
        Else
            unmis2 = "bt"
        End If

        ' This assignment decides the returned unit, so Item3 is kg for every row, whatever mm_ump
        ' holds.
        unmis2 = "kg"

        'se ci sono una o piu' conf2, aggiustare le quantità
        If CLN__STD.NTSCDec(rwO("ar_qtacon2")) > 1 Then
            quantita = CLN__STD.NTSCDec(rwO("mm_quant")) * CLN__STD.NTSCDec(rwO("ar_qtacon2"))
            confez = Math.Round(CLN__STD.NTSCDec(rwO("ar_conver")) / CLN__STD.NTSCInt(rwO("ar_qtacon2")), 3, MidpointRounding.AwayFromZero)
            pesoLordo = Math.Round(CLN__STD.NTSCDec(rwO("ar_pesolor")) / CLN__STD.NTSCInt(rwO("ar_qtacon2")), 3, MidpointRounding.AwayFromZero)
            pesoNetto = Math.Round(CLN__STD.NTSCDec(rwO("ar_pesonet")) / CLN__STD.NTSCInt(rwO("ar_qtacon2")), 3, MidpointRounding.AwayFromZero)
        Else
            quantita = CLN__STD.NTSCDec(rwO("mm_quant"))
            confez = CLN__STD.NTSCDec(rwO("ar_conver"))
            pesoLordo = CLN__STD.NTSCDec(rwO("ar_pesolor"))
            pesoNetto = CLN__STD.NTSCDec(rwO("ar_pesonet"))
            ' Without a second pack size, a zero ar_conver is read as a capacity of 1.
            If confez = 0 Then confez = 1
        End If

        Return New Tuple(Of Decimal, Decimal, String, Decimal, Decimal)(quantita, confez, unmis2, pesoLordo, pesoNetto)
    End Function
    ''' <summary>
    ''' Sets OrdineArticolo to 0 and leaves the other arguments as they were.
    ''' </summary>
    Public Overridable Sub ControllaNumeroRigheDocumenti(ByVal EvidenziaDoc10Righe As Boolean, ByRef oper As cOperazione, ByRef OrdineArticolo As Integer, ByRef SuffissoNumeroEsterno As String, ByVal rwO As DataRow)
        OrdineArticolo = 0
    End Sub
    ''' <summary>
    ''' This returns QtaMov multiplied by ar_conver and rounded to 3 decimals away from zero. That
    ''' happens when the article has a second unit and the company is not BELVEZO; otherwise QtaMov
    ''' is returned unchanged. Example: 10 with ar_conver 0.75 gives 7.5.
    ''' </summary>
    Public Overridable Function ControlloUMCategoria(ByVal rwO As DataRow, ByVal QtaMov As Decimal) As Decimal
        Dim ret As Decimal = 0
        Dim UM As String = ""
        Dim Confez As String = ""
        Dim UM2 As String = ""
        Dim UMREC As String = ""
        Dim uMiscontrollo As Boolean = True
        UMREC = CLN__STD.NTSCStr(rwO("mm_ump")).ToUpper.Trim
        UM = CLN__STD.NTSCStr(rwO("ar_unmis")).ToUpper.Trim
        Confez = CLN__STD.NTSCStr(rwO("ar_confez2")).ToUpper.Trim
        UM2 = CLN__STD.NTSCStr(rwO("ar_unmis2")).ToUpper.Trim

        uMiscontrollo = True

        ret = QtaMov

        If DatiElab.NomeAzienda <> "BELVEZO" Then
            If UM2 > "" Then ret = Math.Round(ret * CLN__STD.NTSCDec(rwO("ar_conver")), 3, MidpointRounding.AwayFromZero)
        End If


        If Not uMiscontrollo Then InserisciSegnalazione(String.Format("Unità di misura non corretta sul documento {0} anno: {1} serie: {2} numero: {3} riga: {4} per l'articolo {5}, non è possibile inviarlo al SIAN.",
                                                                          TraduciTipoDocumento(CLN__STD.NTSCStr(rwO("tm_tipork"))),
                                                                          CLN__STD.NTSCStr(rwO("tm_anno")),
                                                                          CLN__STD.NTSCStr(rwO("tm_serie")),
                                                                          CLN__STD.NTSCStr(rwO("tm_numdoc")),
                                                                          CLN__STD.NTSCStr(rwO("mm_riga")),
                                                                          CLN__STD.NTSCStr(rwO("mm_codart"))))

        Return ret
    End Function
    ''' <summary>
    ''' This builds the product master entry from the row, keyed by Item1 of componiIdTelematico,
    ''' the key GeneraMovimentiTelematico searches for. Later blocks override earlier ones, so the
    ''' ZENVETO, BELVEZO, BELMEFEN OLLUDA and ALCOMB settings win over the defaults.
    ''' </summary>
    Public Overridable Sub AggiungeAnagraficaProdotto(ByVal rwO As DataRow, ByVal strDitta As String, TipoArt As String)
        Dim tupla As Tuple(Of String, String, String, String, String, Short, Decimal) = Me.componiIdTelematico(rwO, strDitta)

        Dim ap As New cAnagraficaProdotto
        ap.Articolo = tupla.Item1
        ap.Descrizione = tupla.Item5
        ap.Cadd = CLN__STD.NTSCStr(rwO(DatiElab.CampoArticoloCadd))
        ap.CodEbacchus = ""
        ap.CodiceT010 = ""
        ' Defaults for every product: TA16 S, article type F, group from ar_famprod and NC from
        ' ar_codnomc.
        ap.CodiceTA16 = "S" 'product o switch
        ap.CPA = CLN__STD.NTSCStr(rwO(DatiElab.CampoArticoloCPA))
        ap.TipoArticolo = "F"
        ap.GruppoArticolo = CLN__STD.NTSCStr(rwO("ar_famprod"))
        ap.NC = CLN__STD.NTSCStr(rwO("ar_codnomc"))
        ap.Taric = CLN__STD.NTSCStr(rwO(DatiElab.CampoArticoloTaric))
        ap.TipoQualita = ""
        ' Density rule: GALLEFEN OLLUDA uses 1, GALLEFEN OLIMDC uses the CampoMovimentoDensita15
        ' column, other cases use the density column, and any OLIMDC product left at 0 becomes
        ' 0.842. Example: a GALLEFEN OLIMDC row with an empty CampoMovimentoDensita15 value gets
        ' 0.842.
        If TipoArt = "OLLUDA" AndAlso DatiElab.NomeAzienda = "GALLEFEN" Then
            ap.Densita = 1
        Else
            ap.Densita = CLN__STD.NTSCDec(rwO(DatiElab.CampoMovimentoDensita))
        End If
        If TipoArt = "OLIMDC" AndAlso DatiElab.NomeAzienda = "GALLEFEN" Then
            ap.Densita = CLN__STD.NTSCDec(rwO(DatiElab.CampoMovimentoDensita15))
        End If
        If TipoArt = "OLIMDC" Then
            If ap.Densita = 0 Then
                ap.Densita = 0.842D
            End If
        End If
        ' Outside ZENVETO and ALCOMB, a blank CampoArticoloGradoAlc gives grade 0 instead of
        ' reading a column.
        If Not String.IsNullOrWhiteSpace(DatiElab.CampoArticoloGradoAlc) Then
            ap.Grado = CLN__STD.NTSCDec(rwO(DatiElab.CampoArticoloGradoAlc))
        Else
            ap.Grado = 0
        End If
        ' Each call repeats the same computation on the row. The capacity is the pack value, the
        ' unit is kg, and the weights are the article's, divided by ar_qtacon2 when it exceeds 1.
        ap.Capacita = QuantitaInBottiglie(rwO).Item2
        ap.UM_Logistica = QuantitaInBottiglie(rwO).Item3
        ap.PesoLordo = QuantitaInBottiglie(rwO).Item4
        ap.PesoNetto = QuantitaInBottiglie(rwO).Item5
        If DatiElab.NomeAzienda = "ZENVETO" Then
            ap.UM_Logistica = "lt"
            ap.TipoArticolo = "M"
            ap.GruppoArticolo = tupla.Item1
            ap.Densita = CLN__STD.NTSCDec(rwO(DatiElab.CampoMovimentoDensita))
            ap.Grado = CLN__STD.NTSCDec(rwO(DatiElab.CampoArticoloGradoAlc))
            ap.Capacita = 1
            ap.PesoNetto = 0
            ap.PesoLordo = 0
            ap.CodiceTA16 = "S"
        Else
            If TipoArt <> "ALCOPP" Then
                ' Outside ALCOPP the Cadd code follows the grade: grade 14 with S117 becomes S118,
                ' and grade 13 with S118 becomes S117.
                If ap.Grado > 13 AndAlso ap.Cadd = "S117" Then
                    ap.Cadd = "S118"
                End If
                If ap.Grado <= 13 AndAlso ap.Cadd = "S118" Then
                    ap.Cadd = "S117"
                End If
            End If
            If TipoArt = "ALCOPP" Then
                ap.UM_Logistica = "lt"
                ap.TipoArticolo = "M"
            End If

        End If
        ' BELVEZO takes the group from ar_xdescr6, whatever the deposit type.
        If DatiElab.NomeAzienda = "BELVEZO" Then
            ap.GruppoArticolo = CLN__STD.NTSCStr(rwO("ar_xdescr6"))
        End If
        If TipoArt = "OLLUDA" AndAlso DatiElab.NomeAzienda = "BELMEFEN" Then
            ap.Densita = 1
            ap.Capacita = CLN__STD.NTSCDec(rwO(DatiElab.CampoArticoloPeso))
            ap.TipoArticolo = "F"
            ap.UM_Logistica = "nr"
            ap.PesoNetto = 0
            ap.PesoLordo = 0
            ap.GruppoArticolo = "OLI"
            ap.CodiceTA16 = "C"

        End If
        If TipoArt = "ALCOMB" Then
            ap.Grado = CLN__STD.NTSCDec(rwO(DatiElab.CampoArticoloGradoAlc))
            ap.Densita = 0
            ap.Capacita = CLN__STD.NTSCDec(rwO(DatiElab.CampoArticoloPeso))
            ap.CodiceTA16 = "N"
            ap.TipoArticolo = "F"
            ' ALCOMB keeps a bt unit and reports any other unit as nr.
            If CLN__STD.NTSCStr(rwO("ar_unmis")).ToLower = "bt" Then
                ap.UM_Logistica = CLN__STD.NTSCStr(rwO("ar_unmis")).ToLower
            Else
                ap.UM_Logistica = "nr"
            End If
            ap.PesoNetto = 0
            ap.PesoLordo = 0
            ap.GruppoArticolo = "GV"
            ap.TipoBirra = CLN__STD.NTSCStr(rwO(DatiElab.CampoArticoloTipoBirra))
        End If

        ' An entry equal to one already stored, by cAnagraficaProdotto's equality, is not added
        ' again.
        If Me.AnagraficaProdotti.Contains(ap) Then
        Else
            Me.AnagraficaProdotti.Add(ap)
        End If
    End Sub
    Public Overridable Sub ControlliAggiuntivi(ByRef prodOp As cProdotto, ByVal oper As cOperazione, ByVal pos As Integer, ByVal posPrecedenteReale As Integer, ByRef OrdineArticolo As Integer, ByVal rwO As DataRow, ByVal NuovoProdotto As Boolean)

    End Sub
    ''' <summary>
    ''' Returns True for every product and row.
    ''' </summary>
    Public Overridable Function ControlloVasche(ByVal prodOp As cProdotto, ByVal rwO As DataRow) As Boolean
        Dim ListaVasche As String = "|11|16|17|18|101|102|103|104|105|106|107|"
        Dim hh As Boolean = True
        Return hh
    End Function
    ''' <summary>
    ''' Match succeeds on any matching substring, so callers anchor the pattern with ^ and $ to test
    ''' the whole string. A Nothing input makes Regex.Match throw.
    ''' </summary>
    Public Overridable Function ValidaRegEx(StringaDaValidare As String, Espressione As String) As Boolean
        Dim reg As New Regex(Espressione)
        Dim match As Match

        match = reg.Match(StringaDaValidare)
        Return match.Success
    End Function
    ''' <summary>
    ''' Builds the subject of a document from anagra and its anaext row, and sets its depot from the
    ''' same data or, for a real destination, from destdiv. It then stores the subject in Soggetti
    ''' when it is new. An unknown account returns an empty cSoggetto that is not stored. Example:
    ''' account 1001 with destination 3, not named idem, gives CodiceSoggetto "1001/3".
    ''' </summary>
    Public Overridable Function ControllaSoggetto(ByVal strDitta As String, ByVal Conto As Integer, ByVal Destinazione As Integer, ByVal AziendaPiva As String, ByVal aziendaCodFisc As String, ByRef bContoAzienda As Boolean) As cSoggetto
        Dim strSQL As String = ""
        Dim dtDati As New DataTable
        Dim dtDest As New DataTable
        Dim rwD As DataRow
        ControllaSoggetto = New cSoggetto
        strSQL = "SELECT * FROM anagra"
        strSQL &= " LEFT JOIN anaext ON anagra.codditt = anaext.codditt AND an_conto = ax_conto"
        ' The account is written into the SQL as an integer; only the company code is quoted.
        strSQL &= " WHERE anagra.codditt=" & CLN__STD.CStrSQL(strDitta) & " And an_conto=" & Conto
        dtDati = OpenRecordset(strSQL)
        If dtDati.Rows.Count > 0 Then
            rwD = dtDati.Rows(0)
            ControllaSoggetto.CodiceSoggetto = CLN__STD.NTSCStr(rwD("an_conto"))
            ControllaSoggetto.Cliente = (CLN__STD.NTSCStr(rwD("an_tipo")) = "C")
            ControllaSoggetto.Fornitore = (CLN__STD.NTSCStr(rwD("an_tipo")) = "F")
            ' Blank, I, IT and ITA all mean Italy; any other state code is translated to its ISO
            ' code through TABSTAT.
            If CLN__STD.NTSCStr(rwD("an_stato")).Trim <> "" AndAlso CLN__STD.NTSCStr(rwD("an_stato")).Trim <> "I" AndAlso CLN__STD.NTSCStr(rwD("an_stato")).Trim <> "IT" AndAlso CLN__STD.NTSCStr(rwD("an_stato")).Trim <> "ITA" Then
                ' GetCampoTabella returns "0" when TABSTAT has no row for the code, so the state
                ' becomes "0".
                ControllaSoggetto.Stato = CLN__STD.NTSCStr(GetCampoTabella("TABSTAT", "tb_siglaiso", "tb_codstat=" & CLN__STD.CStrSQL(rwD("an_stato"))))
                ControllaSoggetto.Ragionesociale = CLN__STD.NTSCStr(rwD("an_descr1")).Trim
                ControllaSoggetto.Indirizzo = CLN__STD.NTSCStr(rwD("an_indir")).Trim
                ControllaSoggetto.Cap = ""
            Else
                ControllaSoggetto.Stato = "IT"
            End If
            ' These run after either branch, so the name, address and postal code always come from
            ' anagra, including the Cap that the foreign branch emptied.
            ControllaSoggetto.Ragionesociale = CLN__STD.NTSCStr(rwD("an_descr1")).Trim
            ControllaSoggetto.PartitaIVA = CLN__STD.NTSCStr(rwD("an_pariva"))
            ControllaSoggetto.CodiceFiscale = CLN__STD.NTSCStr(rwD("an_codfis")).Trim
            ControllaSoggetto.Indirizzo = CLN__STD.NTSCStr(rwD("an_indir")).Trim
            ControllaSoggetto.Cap = CLN__STD.NTSCStr(rwD("an_cap")).Trim
            ControllaSoggetto.Comune = CLN__STD.NTSCStr(rwD("an_citta")).Trim

            ControllaSoggetto.Deposito.CodiceDeposito = ""
            ControllaSoggetto.Deposito.Cap = ControllaSoggetto.Cap
            ' Excise code order: with an_pariva as the setting, the VAT number and then the tax
            ' code. Otherwise the configured column, then the VAT number, then the tax code.
            If DatiElab.CampoSoggettoAccisa = "an_pariva" Then
                If CLN__STD.NTSCStr(rwD(DatiElab.CampoSoggettoAccisa)).Trim > "" Then
                    ControllaSoggetto.Deposito.CodiceAccisa = CLN__STD.NTSCStr(rwD(DatiElab.CampoSoggettoAccisa)).Trim
                Else
                    ControllaSoggetto.Deposito.CodiceAccisa = CLN__STD.NTSCStr(rwD("an_codfis")).Trim
                End If
            Else
                ' The configured column must belong to anagra or anaext, the only tables this
                ' query reads.
                ControllaSoggetto.Deposito.CodiceAccisa = CLN__STD.NTSCStr(rwD(DatiElab.CampoSoggettoAccisa)).Trim
                If CLN__STD.NTSCStr(ControllaSoggetto.Deposito.CodiceAccisa).Trim = "" Then
                    ControllaSoggetto.Deposito.CodiceAccisa = CLN__STD.NTSCStr(rwD("an_pariva")).Trim
                End If
                If CLN__STD.NTSCStr(ControllaSoggetto.Deposito.CodiceAccisa).Trim = "" Then
                    ControllaSoggetto.Deposito.CodiceAccisa = CLN__STD.NTSCStr(rwD("an_codfis")).Trim
                End If
            End If
            ControllaSoggetto.Deposito.CodiceFiscale = ControllaSoggetto.CodiceFiscale
            ControllaSoggetto.Deposito.CodiceT001 = ControllaSoggetto.CodiceT001
            ControllaSoggetto.Deposito.CodiceTA06 = ControllaSoggetto.Stato
            ControllaSoggetto.Deposito.CodiceTA22 = "1"
            ' TA22 is "3" for ALCOPP or ZENVETO and "1" otherwise. For a destination, only ALCOPP
            ' gives "3".
            If DatiElab.TipoDeposito = "ALCOPP" OrElse DatiElab.NomeAzienda = "ZENVETO" Then ControllaSoggetto.Deposito.CodiceTA22 = "3"
            ControllaSoggetto.Deposito.Comune = ControllaSoggetto.Comune
            ControllaSoggetto.Deposito.Indirizzo = ControllaSoggetto.Indirizzo
            ControllaSoggetto.Deposito.NumeroCivico = ControllaSoggetto.NumeroCivico
            ControllaSoggetto.Deposito.PartitaIVA = ControllaSoggetto.PartitaIVA
            ControllaSoggetto.Deposito.Ragionesociale = ControllaSoggetto.Ragionesociale
            ControllaSoggetto.Deposito.Standard = True
            ControllaSoggetto.Deposito.Stato = ControllaSoggetto.Stato
            ' "-" is sent when no excise code was found.
            If ControllaSoggetto.Deposito.CodiceAccisa = "" Then ControllaSoggetto.Deposito.CodiceAccisa = "-"
            If Destinazione > 0 Then
                ' A destination named idem keeps the account's own data. When destdiv has no row,
                ' GetCampoTabella returns "0": the code still gets the suffix, but the depot stays
                ' unchanged because the second query finds nothing.
                If GetCampoTabella("destdiv", "dd_nomdest", $"destdiv.codditt = {CLN__STD.CStrSQL(strDitta)} AND dd_conto={Conto} AND dd_coddest = {Destinazione}").ToLower <> "idem" Then
                    ControllaSoggetto.CodiceSoggetto &= "/" & Destinazione.ToString
                    strSQL = "SELECT * FROM destdiv"
                    strSQL &= " LEFT JOIN anaext ON destdiv.codditt = anaext.codditt AND dd_conto = ax_conto AND dd_coddest = ax_coddest"
                    strSQL &= $" WHERE destdiv.codditt = {CLN__STD.CStrSQL(strDitta)} AND dd_conto = {Conto} AND dd_coddest = {Destinazione}"
                    dtDest = OpenRecordset(strSQL)
                    If dtDest.Rows.Count > 0 Then
                        rwD = dtDest.Rows(0)
                        ControllaSoggetto.Deposito.CodiceDeposito = Destinazione.ToString
                        ControllaSoggetto.Deposito.Cap = CLN__STD.NTSCStr(rwD("dd_capdest")).Trim
                        ' The destination's excise code replaces the subject's only when present;
                        ' otherwise the subject's code stays.
                        If CLN__STD.NTSCStr(rwD(DatiElab.CampoDestinazioneAccisa)).Trim > "" Then ControllaSoggetto.Deposito.CodiceAccisa = CLN__STD.NTSCStr(rwD(DatiElab.CampoDestinazioneAccisa)).Trim
                        ControllaSoggetto.Deposito.CodiceFiscale = CLN__STD.NTSCStr(rwD("dd_codfis")).Trim
                        ControllaSoggetto.Deposito.CodiceT001 = ControllaSoggetto.CodiceT001
                        ControllaSoggetto.Deposito.CodiceTA22 = "1"
                        If DatiElab.TipoDeposito = "ALCOPP" Then ControllaSoggetto.Deposito.CodiceTA22 = "3"
                        ControllaSoggetto.Deposito.Comune = CLN__STD.NTSCStr(rwD("dd_locdest")).Trim
                        ControllaSoggetto.Deposito.Indirizzo = CLN__STD.NTSCStr(rwD("dd_inddest")).Trim
                        ControllaSoggetto.Deposito.NumeroCivico = "-"
                        ' BELMEFEN takes the destination VAT number from dd_hhpartitaiva, also
                        ' uses it as the excise code when present, and sends no tax code.
                        If DatiElab.NomeAzienda = "BELMEFEN" Then
                            ' The destination's VAT number, excise code and tax code are replaced
                            ' here, after the generic destination fields above.
                            ControllaSoggetto.Deposito.PartitaIVA = CLN__STD.NTSCStr(rwD("dd_hhpartitaiva")).Trim
                            If Not String.IsNullOrWhiteSpace(CLN__STD.NTSCStr(rwD("dd_hhpartitaiva"))) Then
                                ControllaSoggetto.Deposito.CodiceAccisa = CLN__STD.NTSCStr(rwD("dd_hhpartitaiva")).Trim
                            End If
                            ControllaSoggetto.Deposito.CodiceFiscale = ""
                        Else
                            ControllaSoggetto.Deposito.PartitaIVA = CLN__STD.NTSCStr(rwD("dd_pariva")).Trim
                        End If
                        ControllaSoggetto.Deposito.Ragionesociale = CLN__STD.NTSCStr(rwD("dd_nomdest")).Trim
                        ControllaSoggetto.Deposito.Standard = True
                        ' Same state rule as for the subject, applied to dd_stato, including the
                        ' "0" result for an unknown code.
                        If CLN__STD.NTSCStr(rwD("dd_stato")).Trim <> "" AndAlso CLN__STD.NTSCStr(rwD("dd_stato")).Trim <> "I" AndAlso CLN__STD.NTSCStr(rwD("dd_stato")).Trim <> "IT" AndAlso CLN__STD.NTSCStr(rwD("dd_stato")).Trim <> "ITA" Then
                            ControllaSoggetto.Deposito.Stato = CLN__STD.NTSCStr(GetCampoTabella("TABSTAT", "tb_siglaiso", "tb_codstat=" & CLN__STD.CStrSQL(rwD("dd_stato")))) 'devo mettere nazione estera o vuoto
                        Else
                            ControllaSoggetto.Deposito.Stato = "IT"
                        End If
                        ControllaSoggetto.Deposito.CodiceTA06 = ControllaSoggetto.Deposito.Stato
                        If ControllaSoggetto.Deposito.CodiceAccisa = "" Then ControllaSoggetto.Deposito.CodiceAccisa = "-"
                    End If
                End If
            End If
            ' Soggetti is Nothing until the first run, so a call made before any run returns the
            ' subject without storing it.
            If Me.Soggetti IsNot Nothing Then
                If Me.Soggetti.Contains(ControllaSoggetto) Then
                Else
                    Me.Soggetti.Add(ControllaSoggetto)
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Loads one vessel from TABHHVA and adds it to VasiVinari under its code when not already
    ''' present; an unknown number adds nothing. VasiVinari is created by GeneraMovimentiTelematico,
    ''' so when the vessel exists, a call before any run fails on the Nothing dictionary.
    ''' </summary>
    Public Overridable Sub GestioneVasoVinario(ByVal NumeroVaso As Integer)
        Dim strSQL As String = ""
        Dim ControllaVasoVinario As New cVasoVinario
        Dim dtVasi As DataTable
        strSQL = "SELECT * FROM TABHHVA WHERE tb_codhhva=" & NumeroVaso
        dtVasi = OpenRecordset(strSQL)
        If dtVasi.Rows.Count > 0 Then
            Dim rwD As DataRow = dtVasi.Rows(0)
            ControllaVasoVinario.CodVaso = CLN__STD.NTSCStr(rwD("tb_codhhva"))
            ControllaVasoVinario.Descrizione = CLN__STD.NTSCStr(rwD("tb_deshhva"))
            ' Materiale comes from a second lookup on the same table and code.
            ControllaVasoVinario.Materiale = CLN__STD.NTSCStr(GetCampoTabella("TABHHVA", "tb_tipovaso", "tb_codhhva=" & CLN__STD.CStrSQL(rwD("tb_codhhva"))))
            ControllaVasoVinario.Volume = CLN__STD.NTSCDec(rwD("tb_capacita"))
            If Not Me.VasiVinari.ContainsKey(CLN__STD.NTSCStr(rwD("tb_codhhva"))) Then
                Me.VasiVinari.Add(CLN__STD.NTSCStr(rwD("tb_codhhva")), ControllaVasoVinario)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps codes 1 to 7 to sugar-content names; any other value returns the empty string.
    ''' </summary>
    Public Overridable Function TraduciTenoreZucchero(ByVal TenoreZucchero As String) As String
        Dim ret As String = ""

        Select Case TenoreZucchero
            Case "1"
                ret = "DOSAGGIOZERO"
            Case "2"
                ret = "EXTRABRUT"
            Case "3"
                ret = "BRUT"
            Case "4"
                ret = "EXTRADRY"
            Case "5"
                ret = "DRY"
            Case "6"
                ret = "DEMISEC"
            Case "7"
                ret = "DOLCE"
        End Select
        Return ret
    End Function
    ''' <summary>
    ''' Returns the SELECT and JOIN part of the movement query in one of five shapes, chosen in this
    ''' order: GALLEFEN OLLUDA, BELMEFEN OLLUDA, ALCOMB, any ZENVETO deposit, then all others. Every
    ''' shape exposes the column names that GeneraMovimentiTelematico and its helpers read, using
    ''' constants where a table does not supply them.
    ''' </summary>
    Public Overridable Function ComponiQuerySelect(ByVal TipoArt As String, ByVal nomeAzienda As String, ByVal campoArticoloPeso As String) As String
        Dim ret As String = ""
        ' GALLEFEN OLLUDA collapses each document to one L00 row whose quantity is tm_pesonetto.
        ' ComponiQueryGroupBy must list every column selected here that is not aggregated.
        If TipoArt = "OLLUDA" AndAlso nomeAzienda = "GALLEFEN" Then
            ret &= " SELECT tb_destpbf, tm_note, tm_tipork, tm_anno,"
            ret &= " tm_conto, tm_datdoc, tm_numdoc, tm_tipobf, tm_numpar, tm_datpar,"
            ' Fixed columns keep the shared code from changing the figures: an empty ar_unmis2 and
            ' an ar_qtacon2 of 1 leave quantities unconverted in ControlloUMCategoria and
            ' QuantitaInBottiglie. Every row gets row number 1 and article L00.
            ret &= " tm_serie, 1 As mm_riga, 'L00' AS mm_codart, 'L00' AS ar_codart, 'KG' AS mm_ump, 'KG' AS ar_unmis, '' AS ar_unmis2, 0 AS ar_pesolor, 0 AS ar_pesonet, '' AS ar_confez, 1 AS ar_conver, 1 AS ar_confez2, 1 AS ar_qtacon2, ar_descr AS mm_descr, tm_pesonetto as mm_quant, 0 as mm_misura1, tm_pesonetto,"
            ret &= " tb_esist, km_causale As mm_causale, 0 As mm_lotto, '' AS mm_note, tm_coddest, ar_famprod, ar_misura1, ar_xdescr1, ar_xdescr2, ar_xdescr3, ar_xdescr4, ar_codnomc, 0 as ar_xnum1, 0 AS tb_vcodcen, an_descr1, "
            ret &= " '' AS " & DatiElab.CampoTipoDocumento
            ret &= " FROM movmag "
            ret &= " INNER JOIN keymag ON movmag.mm_numdoc = keymag.km_numdoc And movmag.mm_anno = keymag.km_anno And movmag.mm_serie = keymag.km_serie And movmag.mm_tipork = keymag.km_tipork And movmag.mm_riga = keymag.km_riga And movmag.codditt = keymag.codditt"
            ret &= " INNER JOIN tabcaum ON keymag.km_causale = tabcaum.tb_codcaum And keymag.codditt = tabcaum.codditt"
            ret &= " INNER JOIN artico ON movmag.codditt = artico.codditt And movmag.mm_codart = artico.ar_codart"
            ret &= " INNER JOIN testmag ON movmag.codditt = testmag.codditt And movmag.mm_tipork = testmag.tm_tipork And movmag.mm_anno = testmag.tm_anno And movmag.mm_serie = testmag.tm_serie And movmag.mm_numdoc = testmag.tm_numdoc"
            ret &= " INNER JOIN anagra ON testmag.codditt = anagra.codditt And testmag.tm_conto = anagra.an_conto"
            ret &= " LEFT JOIN destdiv ON testmag.codditt = destdiv.codditt And testmag.tm_conto = destdiv.dd_conto And testmag.tm_coddest = destdiv.dd_coddest"
            ret &= " INNER Join tabtpbf ON testmag.tm_tipobf = tabtpbf.tb_codtpbf And testmag.codditt = tabtpbf.codditt"
        ElseIf TipoArt = "OLLUDA" AndAlso nomeAzienda = "BELMEFEN" Then
            ret &= " SELECT tb_destpbf, tm_note, tm_tipork, tm_anno,"
            ret &= " tm_conto, tm_dtiniz, tm_datdoc, tm_numdoc, tm_tipobf, tm_numpar, tm_datpar,"
            ' Takes the weight column from the parameter but the pieces column from the DatiElab
            ' field.
            ret &= $" tm_serie, mm_riga, ar_codnomc AS mm_codart, ar_codnomc AS ar_codart, 'KG' AS mm_ump, 'KG' AS ar_unmis, '' AS ar_unmis2, 0 AS ar_pesolor, 0 AS ar_pesonet, {campoArticoloPeso}, {DatiElab.CampoArticoloPezziConf}, '' AS ar_confez, 1 AS ar_conver, 1 AS ar_confez2, 1 AS ar_qtacon2, ar_descr AS mm_descr, mm_quant, mm_colli, 0 as mm_misura1, tm_pesonetto,"
            ret &= " tb_esist, km_causale As mm_causale, 0 As mm_lotto, '' AS mm_note, tm_coddest, ar_famprod, ar_misura1, ar_xdescr1, ar_xdescr2, ar_xdescr3, ar_xdescr4, ar_codnomc, 0 as ar_xnum1, 0 AS tb_vcodcen, an_descr1, "
            ret &= " " & DatiElab.CampoTipoDocumento
            ret &= " FROM movmag "
            ret &= " INNER JOIN keymag ON movmag.mm_numdoc = keymag.km_numdoc And movmag.mm_anno = keymag.km_anno And movmag.mm_serie = keymag.km_serie And movmag.mm_tipork = keymag.km_tipork And movmag.mm_riga = keymag.km_riga And movmag.codditt = keymag.codditt"
            ret &= " INNER JOIN tabcaum ON keymag.km_causale = tabcaum.tb_codcaum And keymag.codditt = tabcaum.codditt"
            ret &= " INNER JOIN artico ON movmag.codditt = artico.codditt And movmag.mm_codart = artico.ar_codart"
            ret &= " INNER JOIN testmag ON movmag.codditt = testmag.codditt And movmag.mm_tipork = testmag.tm_tipork And movmag.mm_anno = testmag.tm_anno And movmag.mm_serie = testmag.tm_serie And movmag.mm_numdoc = testmag.tm_numdoc"
            ret &= " INNER JOIN anagra ON testmag.codditt = anagra.codditt And testmag.tm_conto = anagra.an_conto"
            ret &= " LEFT JOIN destdiv ON testmag.codditt = destdiv.codditt And testmag.tm_conto = destdiv.dd_conto And testmag.tm_coddest = destdiv.dd_coddest"
            ret &= " INNER Join tabtpbf ON testmag.tm_tipobf = tabtpbf.tb_codtpbf And testmag.codditt = tabtpbf.codditt"
        ElseIf TipoArt = "ALCOMB" Then
            ' Type C documents get account 0, stored type U is shown as T, and its row number
            ' becomes the negated mm_prriga, so 3 gives -3. There is no anagra join, so an_descr1
            ' is an empty literal.
            ret = $"SELECT '' AS {DatiElab.CampoTipoDocumento}, tm_riferim, tm_note, CASE WHEN tm_tipork='U' THEN 'T' ELSE tm_tipork END AS tm_tipork, tm_anno,"
            ret &= " CASE WHEN tm_tipork = 'C' THEN 0 ELSE tm_conto END AS tm_conto, tm_datdoc, tm_numdoc, tm_tipobf, tm_numpar, tm_datpar,"
            ret &= " tm_serie, mm_lotto, CASE WHEN tm_tipork='U' THEN mm_prriga * (-1) ELSE mm_riga END AS mm_riga, mm_codart, mm_ump, mm_descr, mm_quant, mm_colli,"
            ret &= " tb_esist, km_causale As mm_causale, mm_lotto, mm_note, tm_coddest, tm_pesonetto, '' AS an_descr1, mm_misura1, mm_misura2, tb_destpbf,"
            ret &= " artico.* "
            ret &= " FROM movmag"
            ret &= " INNER JOIN keymag ON movmag.mm_numdoc = keymag.km_numdoc And movmag.mm_anno = keymag.km_anno And movmag.mm_serie = keymag.km_serie And movmag.mm_tipork = keymag.km_tipork And movmag.mm_riga = keymag.km_riga And movmag.codditt = keymag.codditt"
            ret &= " INNER JOIN tabcaum ON keymag.km_causale = tabcaum.tb_codcaum And keymag.codditt = tabcaum.codditt"
            ret &= " INNER JOIN artico ON movmag.codditt = artico.codditt And movmag.mm_codart = artico.ar_codart"
            ret &= " INNER JOIN testmag ON movmag.codditt = testmag.codditt And movmag.mm_tipork = testmag.tm_tipork And movmag.mm_anno = testmag.tm_anno And movmag.mm_serie = testmag.tm_serie And movmag.mm_numdoc = testmag.tm_numdoc"
            ret &= " INNER JOIN tabtpbf ON testmag.tm_tipobf = tabtpbf.tb_codtpbf And testmag.codditt = tabtpbf.codditt"


        ElseIf nomeAzienda = "ZENVETO" Then
            ' ZENVETO falls back to the document date when tm_datpar is NULL, and adds the DAA and
            ' ARC columns only for ALCOPP.
            ret = $"SELECT {DatiElab.CampoTipoDocumento}, tm_riferim, tm_note, CASE WHEN tm_tipork='U' THEN 'T' ELSE tm_tipork END AS tm_tipork, tm_anno,"
            ret &= " CASE WHEN tm_tipork = 'C' THEN 0 ELSE tm_conto END AS tm_conto, tm_datdoc, tm_numdoc, tm_tipobf, tm_numpar, ISNULL(tm_datpar, tm_datdoc) AS tm_datpar,"
            ret &= " tm_serie, mm_lotto, CASE WHEN tm_tipork='U' THEN mm_prriga * (-1) ELSE mm_riga END AS mm_riga, mm_codart, mm_ump, mm_descr, mm_quant, mm_colli,"
            ret &= " tb_esist, km_causale As mm_causale, mm_lotto, mm_note, tm_coddest, tm_pesonetto, an_descr1, mm_misura1, mm_misura2, tb_destpbf,"
            If DatiElab.TipoDeposito = "ALCOPP" Then
                ret &= $" ISNULL({DatiElab.CampoNumeroDAA}, '') AS tm_hhnumdaa, ISNULL({DatiElab.CampoNumeroARC}, '') AS tm_hhnumeroarc,"
            End If
            ret &= $" {DatiElab.CampoMovimentoDensita},"
            ret &= " artico.* "
            ret &= " FROM movmag"
            ret &= " INNER JOIN keymag ON movmag.mm_numdoc = keymag.km_numdoc And movmag.mm_anno = keymag.km_anno And movmag.mm_serie = keymag.km_serie And movmag.mm_tipork = keymag.km_tipork And movmag.mm_riga = keymag.km_riga And movmag.codditt = keymag.codditt"
            ret &= " INNER JOIN tabcaum ON keymag.km_causale = tabcaum.tb_codcaum And keymag.codditt = tabcaum.codditt"
            ret &= " INNER JOIN artico ON movmag.codditt = artico.codditt And movmag.mm_codart = artico.ar_codart"
            ret &= " INNER JOIN testmag ON movmag.codditt = testmag.codditt And movmag.mm_tipork = testmag.tm_tipork And movmag.mm_anno = testmag.tm_anno And movmag.mm_serie = testmag.tm_serie And movmag.mm_numdoc = testmag.tm_numdoc"
            ret &= " INNER JOIN anagra ON testmag.codditt = anagra.codditt And testmag.tm_conto = anagra.an_conto"
            If DatiElab.CampoSoggettoAccisa.StartsWith("ax_") Then ret &= " LEFT JOIN anaext AX ON anagra.codditt = AX.codditt And anagra.an_conto = AX.ax_conto AND AX.ax_tipork = 'C'"
            ret &= " LEFT JOIN destdiv ON testmag.codditt = destdiv.codditt And testmag.tm_conto = destdiv.dd_conto And testmag.tm_coddest = destdiv.dd_coddest"
            If DatiElab.CampoDestinazioneAccisa.StartsWith("ax_") Then ret &= " LEFT JOIN anaext AXD ON destdiv.codditt = AXD.codditt And destdiv.dd_conto = AXD.ax_conto AND destdiv.dd_coddest = AXD.ax_coddest AND AXD.ax_tipork = 'D'"
            ret &= " INNER JOIN tabtpbf ON testmag.tm_tipobf = tabtpbf.tb_codtpbf And testmag.codditt = tabtpbf.codditt"

        Else 'TUTTI GLI ALTRI DEPOSITI VINICOLI
            ' General shape for the remaining deposit types; the column list grows with the
            ' deposit type and the configured column names.
            ret = "SELECT tb_destpbf, tm_note, CASE WHEN tm_tipork='U' THEN 'T' ELSE tm_tipork END AS tm_tipork, tm_anno,"
            ret &= " CASE WHEN tm_tipork = 'C' THEN 0 ELSE tm_conto END AS tm_conto, tm_datdoc, tm_numdoc, tm_tipobf, tm_numpar, ISNULL(tm_datpar, tm_datdoc) AS tm_datpar,"
            ret &= " tm_serie, mm_lotto, CASE WHEN tm_tipork='U' THEN mm_prriga * (-1) ELSE mm_riga END AS mm_riga, mm_codart, mm_ump, mm_descr, mm_quant, mm_colli,"
            ret &= " tb_esist, km_causale As mm_causale, mm_lotto, mm_note, tm_coddest, tm_pesonetto, an_descr1,"
            ' Like "ALCO*" adds the DAA and ARC columns for every deposit type starting with ALCO,
            ' so the ALCOPP code in GeneraMovimentiTelematico can read them.
            If DatiElab.TipoDeposito Like "ALCO*" Then
                ret &= $" ISNULL({DatiElab.CampoNumeroDAA}, '') AS tm_hhnumdaa, ISNULL({DatiElab.CampoNumeroARC}, '') AS tm_hhnumeroarc,"
            End If
            ' ALCOPP sends an empty document-type column, plus the three measure columns.
            If DatiElab.TipoDeposito = "ALCOPP" Then
                ret &= $" '' AS {DatiElab.CampoTipoDocumento}, mm_misura1, mm_misura2, mm_misura3,"
            Else
                ret &= $" {DatiElab.CampoTipoDocumento},"
            End If

            If DatiElab.TipoDeposito Like "OLIM*" And nomeAzienda = "GALLEFEN" Then
                ret &= $" {DatiElab.CampoMovimentoDensita}, {DatiElab.CampoMovimentoDensita15},"
            Else
                ret &= $" {DatiElab.CampoMovimentoDensita},"
            End If

            ' Selected only when configured, matching the test in ValutaOperazioni.
            If DatiElab.CampoNumeroEDAS.Trim > "" Then
                ret &= $" {DatiElab.CampoNumeroEDAS},"
            End If
            ret &= " artico.* "
            ret &= " FROM movmag"
            ret &= " INNER JOIN keymag ON movmag.mm_numdoc = keymag.km_numdoc And movmag.mm_anno = keymag.km_anno And movmag.mm_serie = keymag.km_serie And movmag.mm_tipork = keymag.km_tipork And movmag.mm_riga = keymag.km_riga And movmag.codditt = keymag.codditt"
            ret &= " INNER JOIN tabcaum ON keymag.km_causale = tabcaum.tb_codcaum And keymag.codditt = tabcaum.codditt"
            ret &= " INNER JOIN artico ON movmag.codditt = artico.codditt And movmag.mm_codart = artico.ar_codart"
            ret &= " INNER JOIN testmag ON movmag.codditt = testmag.codditt And movmag.mm_tipork = testmag.tm_tipork And movmag.mm_anno = testmag.tm_anno And movmag.mm_serie = testmag.tm_serie And movmag.mm_numdoc = testmag.tm_numdoc"
            ' ALCOAV also joins testhhdaa on the document key; as a left join, it keeps documents
            ' that have no row there.
            If DatiElab.TipoDeposito = "ALCOAV" Then
                ret &= " LEFT JOIN testhhdaa ON testhhdaa.codditt = testmag.codditt And testhhdaa.tm_hhtipork = testmag.tm_tipork And testhhdaa.tm_hhanno = testmag.tm_anno And testhhdaa.tm_hhserie = testmag.tm_serie And testhhdaa.tm_hhnumdoc = testmag.tm_numdoc"
            End If
            ret &= " INNER JOIN anagra ON testmag.codditt = anagra.codditt And testmag.tm_conto = anagra.an_conto"
            ' The AX and AXD aliases are joined only for ax_ column names;
            ' ComponiQueryWhereMovimenti uses the same tests to decide whether to prefix them.
            If DatiElab.CampoSoggettoAccisa.StartsWith("ax_") Then ret &= " LEFT JOIN anaext AX ON anagra.codditt = AX.codditt And anagra.an_conto = AX.ax_conto AND AX.ax_tipork = 'C'"
            ret &= " LEFT JOIN destdiv ON testmag.codditt = destdiv.codditt And testmag.tm_conto = destdiv.dd_conto And testmag.tm_coddest = destdiv.dd_coddest"
            If DatiElab.CampoDestinazioneAccisa.StartsWith("ax_") Then ret &= " LEFT JOIN anaext AXD ON destdiv.codditt = AXD.codditt And destdiv.dd_conto = AXD.ax_conto AND destdiv.dd_coddest = AXD.ax_coddest AND AXD.ax_tipork = 'D'"
            ret &= " INNER JOIN tabtpbf ON testmag.tm_tipobf = tabtpbf.tb_codtpbf And testmag.codditt = tabtpbf.codditt"
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Returns the WHERE clause for the chosen query shape. Each branch starts with WHERE, because
    ''' ComponiQueryFiltri appends its conditions with AND.
    ''' </summary>
    Public Overridable Function ComponiQueryWhereMovimenti(ByVal TipoArt As String, ByVal nomeAzienda As String) As String
        Dim ret As String = ""
        If TipoArt = "OLLUDA" AndAlso nomeAzienda = "GALLEFEN" Then
            ' GALLEFEN OLLUDA takes only series beginning with X whose article matches the deposit
            ' type.
            ret &= $" WHERE tm_serie LIKE 'X%' AND RTRIM(ISNULL({DatiElab.CampoArticoloTipoDeposito}, '')) = {CLN__STD.CStrSQL(DatiElab.TipoDeposito)}"
        ElseIf TipoArt = "OLLUDA" AndAlso nomeAzienda = "BELMEFEN" Then
            ret &= $" WHERE ISNULL({DatiElab.CampoTipoDocumento}, '') > '' AND ISNULL(ar_codnomc, '') > ''"
        ElseIf nomeAzienda = "ZENVETO" Then
            ret &= $" WHERE RTRIM(ISNULL(ar_codnomc, '')) > '' AND RTRIM(ISNULL({DatiElab.CampoArticoloCPA}, '')) > ''"
        ElseIf TipoArt = "ALCOMB" Then
            ' The WHERE clause sees the stored tm_tipork, not the CASE alias from the select list,
            ' so only rows stored as T pass.
            ret &= $" WHERE tm_tipork = 'T' AND RTRIM(ISNULL({DatiElab.CampoArticoloTipoDeposito}, '')) = {CLN__STD.CStrSQL(DatiElab.TipoDeposito)} AND ISNULL(ar_codnomc, '') > ''"
        Else 'TUTTI GLI ALTRI DEPOSITI VINICOLI 
            If DatiElab.TipoDeposito = "ALCOPP" Then
                ' ALCOPP skips the deposit-type test but drops zero quantities; BELVEZO adds its
                ' own document-type, tipobf and causal limits.
                ret &= " WHERE RTRIM(ISNULL(ar_codnomc, '')) > '' AND mm_quant <> 0"
                If nomeAzienda = "BELVEZO" Then ret &= " AND tm_tipork IN ('M', 'L', 'Z') AND tm_tipobf NOT IN (200) AND mm_causale NOT IN (31) "
            Else
                ret &= $" WHERE RTRIM(ISNULL({DatiElab.CampoArticoloTipoDeposito}, '')) = {CLN__STD.CStrSQL(DatiElab.TipoDeposito)} AND RTRIM(ISNULL(ar_codnomc, '')) > '' AND mm_quant <> 0"
            End If

            ' A row is kept when the subject or the destination has an excise code, tested on the
            ' columns the settings name.
            If DatiElab.CampoSoggettoAccisa.StartsWith("ax_") Then
                ret &= $" AND (ISNULL(AX.{DatiElab.CampoSoggettoAccisa}, '') > ''"
                If DatiElab.CampoDestinazioneAccisa.StartsWith("ax_") Then
                    ret &= $" OR ISNULL(AXD.{DatiElab.CampoDestinazioneAccisa}, '') > '')"
                Else
                    ret &= $" OR ISNULL({DatiElab.CampoDestinazioneAccisa}, '') > '')"
                End If
            ElseIf DatiElab.CampoSoggettoAccisa = "an_pariva" Then
                ret &= $" AND (ISNULL({DatiElab.CampoSoggettoAccisa}, '') > '' OR ISNULL(an_codfis, '') > ''"
                If DatiElab.CampoDestinazioneAccisa.StartsWith("ax_") Then
                    ret &= $" OR ISNULL(AXD.{DatiElab.CampoDestinazioneAccisa}, '') > '')"
                Else
                    ret &= $" OR ISNULL({DatiElab.CampoDestinazioneAccisa}, '') > '')"
                End If
            Else
                ret &= $" AND (ISNULL({DatiElab.CampoSoggettoAccisa}, '') > ''"
                If DatiElab.CampoDestinazioneAccisa.StartsWith("ax_") Then
                    ret &= " OR ISNULL(AXD." & DatiElab.CampoDestinazioneAccisa & ", '') > '')"
                Else
                    ret &= $" OR ISNULL({DatiElab.CampoDestinazioneAccisa}, '') > '')"
                End If
            End If
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Appends the company, period, warehouse and document-type conditions; a Magazzino or Tipobf
    ''' of 0 adds no condition. Example: Magazzino 2 and Tipobf 0 add " AND km_magaz = 2" before the
    ''' date range. BETWEEN includes both period bounds.
    ''' </summary>
    Public Overridable Function ComponiQueryFiltri(ByVal strDitta As String, ByVal Magazzino As Integer, ByVal Tipobf As Integer, ByVal datini As String, ByVal datfin As String, ByVal nomeAzienda As String) As String
        Dim ret As String = ""
        ret = $" AND movmag.codditt={CLN__STD.CStrSQL(strDitta)}"
        'if belmefen cambiata il campo data da considerare
        If nomeAzienda = "BELMEFEN" Then
            ' BELMEFEN selects the period by tm_dtiniz instead of tm_datdoc.
            If Tipobf = 0 Then
                If Magazzino = 0 Then
                    ret &= $" AND tm_dtiniz BETWEEN {CLN__STD.CDataSQL(datini)} AND {CLN__STD.CDataSQL(datfin)}"
                Else
                    ret &= $" AND km_magaz = {Magazzino} AND tm_dtiniz BETWEEN {CLN__STD.CDataSQL(datini)} AND {CLN__STD.CDataSQL(datfin)}"
                End If
            Else
                If Magazzino = 0 Then
                    ret &= $" AND tm_dtiniz BETWEEN {CLN__STD.CDataSQL(datini)} AND {CLN__STD.CDataSQL(datfin)} AND tm_tipobf = {Tipobf}"
                Else
                    ret &= $" AND km_magaz = {Magazzino} AND tm_dtiniz BETWEEN {CLN__STD.CDataSQL(datini)} AND {CLN__STD.CDataSQL(datfin)} AND tm_tipobf = {Tipobf}"
                End If
            End If
        Else
            If Tipobf = 0 Then
                If Magazzino = 0 Then
                    ret &= $" AND tm_datdoc BETWEEN {CLN__STD.CDataSQL(datini)} AND {CLN__STD.CDataSQL(datfin)}"
                Else
                    ret &= $" AND km_magaz = {Magazzino} AND tm_datdoc BETWEEN {CLN__STD.CDataSQL(datini)} AND {CLN__STD.CDataSQL(datfin)}"
                End If
            Else
                If Magazzino = 0 Then
                    ret &= $" AND tm_datdoc BETWEEN {CLN__STD.CDataSQL(datini)} AND {CLN__STD.CDataSQL(datfin)} AND tm_tipobf = {Tipobf}"
                Else
                    ret &= $" AND km_magaz = {Magazzino} AND tm_datdoc BETWEEN {CLN__STD.CDataSQL(datini)} AND {CLN__STD.CDataSQL(datfin)} AND tm_tipobf = {Tipobf}"
                End If
            End If
        End If
        Return ret
    End Function
    Public Overridable Function ComponiQueryOrder(ByVal TipoArt As String, ByVal nomeAzienda As String) As String
        Dim ret As String = ""
        ' This order keeps each document's rows consecutive, which the document grouping in
        ' GeneraMovimentiTelematico needs; the arguments do not change it.
        ret = " ORDER BY tm_datdoc, tm_tipork, tm_serie, tm_numdoc, mm_riga"
        Return ret
    End Function
    ''' <summary>
    ''' Only GALLEFEN OLLUDA groups. Because nothing is aggregated, the GROUP BY removes duplicate
    ''' rows: a document's rows that share the grouped article fields collapse into one row carrying
    ''' tm_pesonetto.
    ''' </summary>
    Public Overridable Function ComponiQueryGroupBy(ByVal TipoArt As String, ByVal nomeAzienda As String) As String
        Dim ret As String = ""
        If TipoArt = "OLLUDA" AndAlso nomeAzienda = "GALLEFEN" Then
            ret &= " GROUP BY tb_destpbf, tm_note, tm_tipork, tm_anno,"
            ret &= " tm_conto, tm_datdoc, tm_numdoc, tm_tipobf, tm_numpar, tm_datpar,"
            ret &= " tm_serie, ar_descr, tm_pesonetto,"
            ret &= " tb_esist, km_causale, tm_coddest, ar_famprod, ar_misura1, ar_xdescr1, ar_xdescr2, ar_xdescr3, ar_xdescr4, ar_codnomc, an_descr1"
        End If
        Return ret
    End Function
    Public Overridable Function ComponiQueryMovimenti(ByVal strDitta As String, ByVal Magazzino As Integer, ByVal Tipobf As Integer, ByVal datini As String, ByVal datfin As String, ByVal TipoArt As String, ByVal nomeAzienda As String, ByVal campoArticoloPeso As String) As String
        Dim ret As String = ""
        ' The parts are joined in SQL clause order: select and joins, WHERE, filters, GROUP BY,
        ' then ORDER BY.
        ret = ComponiQuerySelect(TipoArt, nomeAzienda, campoArticoloPeso)
        ret &= ComponiQueryWhereMovimenti(TipoArt, nomeAzienda)
        ret &= ComponiQueryFiltri(strDitta, Magazzino, Tipobf, datini, datfin, nomeAzienda)
        ret &= ComponiQueryGroupBy(TipoArt, nomeAzienda)
        ret &= ComponiQueryOrder(TipoArt, nomeAzienda)
        Return ret
    End Function
    ''' <summary>
    ''' Uses the TABHHDI description for CodDopIgp when one is found, otherwise Desart. It then
    ''' appends the vintage when positive and the state (SFUSO, CONF. for 2 or IMBO. for 3), and
    ''' cuts the result to 200 characters. Example: an empty code, Desart ROSSO, state 3 and vintage
    ''' 0 give "ROSSO IMBO.".
    ''' </summary>
    Public Overridable Function ComponiDescrizioneProdotto(ByVal CodDopIgp As String, ByVal StatoFisico As String, ByVal Annata As Integer, ByVal Desart As String) As String
        Dim ret As String = ""
        Dim sta As String = "SFUSO"
        Try
            If CodDopIgp.Trim > "" Then
                ret = GetCampoTabella("TABHHDI", "tb_deshhdi", "tb_codhhdi = " & CLN__STD.CStrSQL(CodDopIgp))
                ' "0" is GetCampoTabella's no-row result and is treated like a missing
                ' description; a NULL description also ends as "" and falls back.
                If ret = "0" Then
                    ret = ""
                End If
            End If
            If ret = "" Then
                ret = Desart
            End If
            If StatoFisico = "2" Then
                sta = "CONF."
            End If
            If StatoFisico = "3" Then
                sta = "IMBO."
            End If
            If Annata > 0 Then
                ret &= " " & Annata.ToString & " " & sta
            Else
                ret &= " " & sta
            End If
            If ret.Length > 200 Then
                ret = ret.Substring(0, 200)
            End If

        Catch ex As Exception
            ret = ""
            ' Errors are reported through GestErr and rethrown as NTSException.
            Throw New NTSException(CLN__STD.GestErr(ex, Me, ""))
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Overload for callers that do not need the certified flag.
    ''' </summary>
    Public Overridable Function componiIdTelematico(ByVal rwO As DataRow, ByVal strDitta As String) As Tuple(Of String, String, String, String, String, Short, Decimal)
        Dim VinoCertificato As Boolean = False
        componiIdTelematico = componiIdTelematico(rwO, strDitta, VinoCertificato)
    End Function
    ''' <summary>
    ''' Returns the product identity tuple: Item1 and Item4 carry ar_codart, or the BELMEFEN
    ''' weight-suffixed form, and Item5 carries mm_descr. Item2 and Item3 are empty strings, Item6
    ''' and Item7 zero. VinoCertificato is left as passed.
    ''' </summary>
    Public Overridable Function componiIdTelematico(ByVal rwO As DataRow, ByVal strDitta As String, ByRef VinoCertificato As Boolean) As Tuple(Of String, String, String, String, String, Short, Decimal)
        Dim sID As String = CLN__STD.NTSCStr(rwO("ar_codart"))
        Dim CodiceProdotto As String = CLN__STD.NTSCStr(rwO("mm_codart"))
        Dim strCommodity As String = ""
        Dim strNumCertificato As String = ""
        Dim strNumPartita As String = ""
        Dim strXFineRiga As Short = 0
        Dim quantitaPrincipale As Decimal

        Dim stringaNumPartita As String = CLN__STD.NTSCStr(rwO("mm_descr"))

        'implementazione per compatibilita COMM/DOP/IGP
        strCommodity = sID

        ' BELMEFEN makes a separate product for each unit weight other than 1, formatted with the
        ' current culture's N3. For example, "ABC" with 0.75 gives "ABC_0,750" under an Italian
        ' culture. Products are keyed on this value.
        If DatiElab.NomeAzienda = "BELMEFEN" Then
            If CLN__STD.NTSCDec(rwO(DatiElab.CampoArticoloPeso)) <> 1 Then
                sID &= "_" & CLN__STD.NTSCDec(rwO(DatiElab.CampoArticoloPeso)).ToString("N3")
            End If
            CodiceProdotto = sID
            strCommodity = sID
        End If
        Return New Tuple(Of String, String, String, String, String, Short, Decimal)(strCommodity, strNumCertificato, strNumPartita, sID, stringaNumPartita, strXFineRiga, quantitaPrincipale)
    End Function
    ''' <summary>
    ''' Returns codart followed by the lot's alphanumeric code, or alo_lottox when that is blank,
    ''' and then the certificate number when present; deslotto becomes the certificate and its short
    ''' date. With no analotti row the result is codart alone and deslotto is untouched. Example: V1
    ''' with code L7 and no certificate gives "V1L7".
    ''' </summary>
    Public Overridable Function Componilotto(ByVal codart As String, ByVal lotto As Integer, ByRef deslotto As String, ByVal strDitta As String) As String
        Dim strSQL As String = ""
        Dim dtLot As New DataTable
        Componilotto = codart
        Try
            strSQL = $"SELECT * FROM analotti WHERE codditt = {CLN__STD.CStrSQL(strDitta)} AND alo_lotto={lotto} AND alo_codart={CLN__STD.CStrSQL(codart)}"
            dtLot = OpenRecordset(strSQL)
            If dtLot.Rows.Count > 0 Then
                If CLN__STD.NTSCStr(dtLot.Rows(0)("alo_codalf")).Trim > "" Then  'lotto alfanumerico
                    Componilotto &= CLN__STD.NTSCStr(dtLot.Rows(0)("alo_codalf"))
                Else
                    Componilotto &= CLN__STD.NTSCStr(dtLot.Rows(0)("alo_lottox"))
                End If
                If CLN__STD.NTSCStr(dtLot.Rows(0)("alo_hhnumcertDOP")) > "" Then
                    Componilotto &= CLN__STD.NTSCStr(dtLot.Rows(0)("alo_hhnumcertDOP"))
                End If
                deslotto = CLN__STD.NTSCStr(dtLot.Rows(0)("alo_hhnumcertDOP")) & " - " & CLN__STD.NTSCDate(dtLot.Rows(0)("alo_hhdatacertDOP")).ToShortDateString
            End If
        Catch ex As Exception
            Throw New NTSException(CLN__STD.GestErr(ex, Me, ""))
        End Try
    End Function
    ''' <summary>
    ''' Concatenates article, type, year and trimmed series, then number and row, each after an
    ''' underscore. Example: V1, B, 24, "A ", 7 and 2 give "V1B24A_7_2".
    ''' </summary>
    Public Overridable Function ComponiPartita(ByVal codart As String, ByVal Tipork As String, ByVal Anno As Integer, ByVal Serie As String, ByVal Numdoc As Integer, ByVal Riga As Integer) As String
        ComponiPartita = codart
        Try
            ComponiPartita &= Tipork & Anno.ToString & Serie.Trim & "_" & Numdoc.ToString & "_" & Riga.ToString
        Catch ex As Exception
            Throw New NTSException(CLN__STD.GestErr(ex, Me, ""))
        End Try
        Return ComponiPartita
    End Function
    ''' <summary>
    ''' Writes the XML file from the run's lists through cTelematicoXml, replacing any file of that
    ''' name. XML errors become two flagged messages and exceptions go to GestErr; the return value
    ''' is True in every case.
    ''' </summary>
    Public Overridable Function GeneraFileTelematico(ByVal Percorso As String, ByVal Nomefile As String, ByVal DesFile As String) As Boolean
        Dim ret As Boolean = True
        Dim strSQL As String = ""
        ' Nomefile is rebound to the full path before the checks below.
        Nomefile = IO.Path.Combine(Percorso, Nomefile)
        If Not IO.Directory.Exists(Percorso) Then
            IO.Directory.CreateDirectory(Percorso)
        End If
        If IO.File.Exists(Nomefile) Then
            IO.File.Delete(Nomefile)
        End If
        ' The writer receives the report folder, the error information, the description and the
        ' application object before GeneraXML runs.
        Dim gen As New cTelematicoXml(Nomefile)
        gen.percorsoBus = Me.oApp.RptDir
        gen.erroreInfo = Me.oApp.InfoError
        gen.Descrizione = DesFile
        gen.oApp = Me.oApp
        Try
            gen.GeneraXML(Me.Soggetti, Me.VasiVinari, Me.Vigne, Me.AnagraficaProdotti, Me.Lotti, Me.Partite, Me.Operazioni)
            ' The writer's error text is logged whole, followed by a second flagged message saying
            ' the file is not valid.
            If gen.ErroriXml.Length > 0 Then
                'non e' andata a buon fine generazione file telematico
                Me.InserisciSegnalazione(gen.ErroriXml.ToString)
                Me.InserisciSegnalazione("Il file telematico non è valido")
            End If
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me, strSQL)
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Reads one column of the first matching row. Returns "0" when no row matches, an empty string
    ''' for NULL or an error, and otherwise the value as text. ComponiDescrizioneProdotto and
    ''' ControllaSoggetto depend on the "0" result. The WHERE text is used as given.
    ''' </summary>
    Public Overridable Function GetCampoTabella(ByVal NomeTabella As String, ByVal NomeCampo As String, ByVal ClausolaWhere As String) As String
        Dim strSQL As String = ""
        Dim dt As New DataTable
        GetCampoTabella = "0"
        Try
            strSQL = "SELECT " & NomeCampo & " AS ValoreCampo FROM " & NomeTabella & " WHERE " & ClausolaWhere
            dt = OpenRecordset(strSQL)
            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0)("ValoreCampo")) Then
                    GetCampoTabella = dt.Rows(0)("ValoreCampo").ToString
                Else
                    GetCampoTabella = ""
                End If
            End If

            dt.Clear()

        Catch ex As Exception
            GetCampoTabella = ""
            Call CLN__STD.GestErr(ex, Me, strSQL)
        End Try
    End Function
    ''' <summary>
    ''' Date version of GetCampoTabella: the default value set below stays for no row, a NULL or an
    ''' error, and CalcolaSaldiPrecedenti tests its Year to detect that.
    ''' </summary>
    Public Overridable Function GetCampoTabellaData(ByVal NomeTabella As String, ByVal NomeCampo As String, ByVal ClausolaWhere As String) As Date
        Dim strSQL As String = ""
        Dim dt As New DataTable
        GetCampoTabellaData = New Date(1900, 1, 1)
        Try
            strSQL = "SELECT " & NomeCampo & " AS ValoreCampo FROM " & NomeTabella & " WHERE " & ClausolaWhere
            dt = OpenRecordset(strSQL)
            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0)("ValoreCampo")) Then
                    GetCampoTabellaData = CLN__STD.NTSCDate(dt.Rows(0)("ValoreCampo"))
                End If
            End If

            dt.Clear()

        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me, strSQL)
        End Try
    End Function
    ''' <summary>
    ''' Returns an empty string when the TABHHCT unit of Categoria is blank or equals one of the
    ''' three article units, after LT, LT. and L. fold to L and KG. folds to KG; otherwise it
    ''' returns a message. Example: category L with main unit LT passes, while category KG with
    ''' units L, L and CT fails. A missing category reads as "0" and fails unless an article unit is
    ''' also "0".
    ''' </summary>
    Public Overridable Function PDB_VerificaUM(ByVal Categoria As String, ByVal Unmis As String, ByVal Confez2 As String, ByVal unmis2 As String) As String
        Dim ret As String = ""
        Dim UMcategoria As String = ""
        UMcategoria = Me.GetCampoTabella("TABHHCT", "tb_unmis", "tb_codhhct = " & CLN__STD.CStrSQL(Categoria)).ToUpper
        Dim UMart1 As String = Unmis.ToUpper
        If UMart1 = "LT" Then UMart1 = "L"
        If UMart1 = "LT." Then UMart1 = "L"
        If UMart1 = "L." Then UMart1 = "L"
        If UMart1 = "KG." Then UMart1 = "KG"
        Dim UMart2 As String = unmis2.ToUpper
        If UMart2 = "LT" Then UMart2 = "L"
        If UMart2 = "LT." Then UMart2 = "L"
        If UMart2 = "L." Then UMart2 = "L"
        If UMart2 = "KG." Then UMart2 = "KG"
        Dim UMart3 As String = Confez2.ToUpper
        If UMart3 = "LT" Then UMart3 = "L"
        If UMart3 = "LT." Then UMart3 = "L"
        If UMart3 = "L." Then UMart3 = "L"
        If UMart3 = "KG." Then UMart3 = "KG"
        Select Case UMcategoria
            Case "" : ret = ""
            Case UMart1 : ret = ""
            Case UMart3 : ret = ""
            Case UMart2 : ret = ""
            Case Else
                ret = String.Format("La categoria scelta prevede l'unità di misura {0}: una delle UM dell'articolo (principale, secondaria o confezione) deve corrispondere.", UMcategoria)
        End Select
        Return ret
    End Function
    ''' <summary>
    ''' Clears the account of every TTHHREGISTRI row of the company and instance.
    ''' </summary>
    Public Overridable Sub OmetteNominativi(ByVal strDitta As String, ByVal instid As Integer)
        Dim strSQL As String = ""
        Try
            strSQL = $"UPDATE TTHHREGISTRI SET tb_conto = 0 WHERE codditt = {CLN__STD.CStrSQL(strDitta)} AND instid = {instid.ToString}"
            Execute(strSQL)
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me, strSQL)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the rows of instance instid into instance instid2, one row per article, category,
    ''' identifiers, certificate and lot, with loads and unloads summed. Returns False when the
    ''' statement fails.
    ''' </summary>
    Public Overridable Function CalcolaSaldiPeriodo(ByVal strDitta As String, ByVal instid As Integer, ByVal instid2 As Integer) As Boolean
        Dim strSQL As String = ""
        Dim ret As Boolean = False
        Try
            strSQL = "INSERT INTO TTHHREGISTRI (codditt, instid, tb_codart, tb_categoriaarticolo, tb_carico, tb_scarico, tb_idtelematico, tb_idtelematicocert, tb_numcertificato, tb_numlotto, tb_lotto)"
            strSQL &= $" SELECT codditt, {instid2}, tb_codart, tb_categoriaarticolo, SUM(tb_carico), SUM(tb_scarico), tb_idtelematico, tb_idtelematicocert, tb_numcertificato, tb_numlotto, tb_lotto"
            strSQL &= " FROM TTHHREGISTRI"
            strSQL &= $" WHERE codditt = {CLN__STD.CStrSQL(strDitta)} AND instid = {instid}"
            strSQL &= " GROUP BY codditt, tb_codart, tb_categoriaarticolo, tb_idtelematico, tb_idtelematicocert, tb_numcertificato, tb_numlotto, tb_lotto"
            Execute(strSQL)
            ret = True
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me, strSQL)
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Sets tb_precedente for the instance: the stock at the last closing, read from the stock
    ''' tables, plus the movements from the day after tb_dtulap to the day before DataInizio.
    ''' Example: a closing stock of 100 with movements of +20 and -5 in between gives 115. Without a
    ''' closing date nothing changes and True is still returned.
    ''' </summary>
    Public Overridable Function CalcolaSaldiPrecedenti(ByVal strDitta As String, ByVal instid As Integer, ByVal Magazzino As Integer, ByVal DataInizio As String) As Boolean
        Dim strSQL As String = ""
        Dim ret As Boolean = False
        Dim datgiacenza As Date
        Dim datfdomanda As Date = CLN__STD.NTSCDate(DataInizio).AddDays(-1)
        Try
            datgiacenza = Me.GetCampoTabellaData("TABANAZ", "tb_dtulap", $"codditt= {CLN__STD.CStrSQL(strDitta)}")
            datgiacenza = datgiacenza.AddDays(1)
            ' A year of 1900 or earlier means GetCampoTabellaData found no closing date.
            If datgiacenza.Year > 1900 Then

                ' With a warehouse, articles without lots take that warehouse's ad_esist and lot
                ' articles its ld_quant. Without one, they take artdefx and lot quantities summed
                ' over warehouses for lots above 0. Rows with no matching stock row keep their
                ' previous value.
                If Magazzino > 0 Then
                    strSQL = "UPDATE TTHHREGISTRI"
                    strSQL &= " SET tb_precedente = ad_esist"
                    strSQL &= " FROM TTHHREGISTRI TT"
                    strSQL &= " INNER JOIN artico ON ar_codart = tb_codart AND artico.codditt = TT.codditt"
                    strSQL &= $" INNER JOIN artdef ON tb_codart = ad_codart AND ad_magaz = {Magazzino} AND artdef.codditt = TT.codditt"
                    strSQL &= $" WHERE TT.codditt = {CLN__STD.CStrSQL(strDitta)} AND TT.instid = {instid} AND ar_geslotti = 'N' "
                    Execute(strSQL)
                    strSQL = "UPDATE TTHHREGISTRI"
                    strSQL &= " SET tb_precedente = ld_quant"
                    strSQL &= " FROM TTHHREGISTRI TT"
                    strSQL &= " INNER JOIN artico ON ar_codart = tb_codart AND artico.codditt = TT.codditt"
                    strSQL &= $" INNER JOIN lotcdef ON tb_codart = ld_codart AND ld_magaz = {Magazzino} AND ld_lotto = TT.tb_lotto AND lotcdef.codditt = TT.codditt"
                    strSQL &= $" WHERE TT.codditt = {CLN__STD.CStrSQL(strDitta)} AND TT.instid = {instid} AND ar_geslotti = 'S' "
                    Execute(strSQL)
                Else

                    strSQL = "UPDATE TTHHREGISTRI"
                    strSQL &= " SET tb_precedente = adx_esist"
                    strSQL &= " FROM TTHHREGISTRI TT"
                    strSQL &= " INNER JOIN artico ON ar_codart = tb_codart AND artico.codditt = TT.codditt"
                    strSQL &= " INNER JOIN artdefx ON tb_codart = adx_codart AND artdefx.codditt = TT.codditt"
                    strSQL &= $" WHERE TT.codditt = {CLN__STD.CStrSQL(strDitta)} AND TT.instid = {instid} AND ar_geslotti = 'N' "
                    Execute(strSQL)
                    strSQL = "UPDATE TTHHREGISTRI"
                    strSQL &= " SET tb_precedente = ld_quant"
                    strSQL &= " FROM TTHHREGISTRI TT"
                    strSQL &= " INNER JOIN artico ON ar_codart = tb_codart AND artico.codditt = TT.codditt"
                    ' The derived table sums lot quantities across warehouses for each article and
                    ' lot, so each register row matches a single figure.
                    strSQL &= " INNER JOIN (SELECT codditt, ld_codart, ld_lotto, SUM(ld_quant) AS ld_quant FROM lotcdef WHERE ld_lotto > 0 GROUP BY codditt, ld_codart, ld_lotto) lotcdef ON tb_codart = ld_codart AND ld_lotto = TT.tb_lotto AND lotcdef.codditt = TT.codditt"
                    strSQL &= $" WHERE TT.codditt = {CLN__STD.CStrSQL(strDitta)} AND TT.instid = {instid} AND ar_geslotti = 'S' "
                    Execute(strSQL)
                End If


                ' km_carscar gives each movement its sign, so the CTE sums the net movement per
                ' article and lot, limited to the warehouse when one is given.
                If Magazzino > 0 Then
                    strSQL = ";WITH saldi AS ("
                    strSQL &= " SELECT keymag.codditt, km_codart, km_lotto, SUM(km_carscar * mm_quant) AS mm_quant"
                    strSQL &= " FROM keymag"
                    strSQL &= " INNER JOIN movmag ON km_numdoc = mm_numdoc AND km_anno = mm_anno AND km_serie = mm_serie AND km_tipork = mm_tipork AND km_riga = mm_riga AND keymag.codditt = movmag.codditt"
                    strSQL &= " INNER JOIN artico ON km_codart = ar_codart AND keymag.codditt = artico.codditt"
                    strSQL &= $" WHERE km_magaz = {Magazzino} AND km_aammgg BETWEEN {CLN__STD.CDataSQL(datgiacenza)} AND {CLN__STD.CDataSQL(datfdomanda)} AND keymag.codditt = {CLN__STD.CStrSQL(strDitta)}"
                    strSQL &= " GROUP BY keymag.codditt, km_codart, km_lotto)"
                    strSQL &= " UPDATE TTHHREGISTRI"
                    strSQL &= " SET tb_precedente = tb_precedente + mm_quant"
                    strSQL &= " FROM TTHHREGISTRI TT"
                    ' Rows join on article and lot, so an article without movements in the gap
                    ' keeps its stock figure.
                    strSQL &= " INNER JOIN saldi ON km_codart = tb_codart AND km_lotto = tb_lotto AND TT.codditt = saldi.codditt"
                    strSQL &= $" WHERE TT.codditt = {CLN__STD.CStrSQL(strDitta)} AND TT.instid = {instid}"
                    Execute(strSQL)
                Else
                    strSQL = ";WITH saldi AS ("
                    strSQL &= " SELECT keymag.codditt, km_codart, km_lotto, SUM(km_carscar * mm_quant) AS mm_quant"
                    strSQL &= " FROM keymag"
                    strSQL &= " INNER JOIN movmag ON km_numdoc = mm_numdoc AND km_anno = mm_anno AND km_serie = mm_serie AND km_tipork = mm_tipork AND km_riga = mm_riga AND keymag.codditt = movmag.codditt"
                    strSQL &= " INNER JOIN artico ON km_codart = ar_codart AND keymag.codditt = artico.codditt"
                    strSQL &= $" WHERE km_aammgg BETWEEN {CLN__STD.CDataSQL(datgiacenza)} AND {CLN__STD.CDataSQL(datfdomanda)} AND keymag.codditt = {CLN__STD.CStrSQL(strDitta)}"
                    strSQL &= " GROUP BY keymag.codditt, km_codart, km_lotto)"
                    strSQL &= " UPDATE TTHHREGISTRI"
                    strSQL &= " SET tb_precedente = tb_precedente + mm_quant"
                    strSQL &= " FROM TTHHREGISTRI TT"
                    strSQL &= " INNER JOIN saldi ON km_codart = tb_codart AND km_lotto = tb_lotto AND TT.codditt = saldi.codditt"
                    strSQL &= $" WHERE TT.codditt = {CLN__STD.CStrSQL(strDitta)} AND TT.instid = {instid}"
                    Execute(strSQL)
                End If
            End If
            ret = True
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me, strSQL)
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Multiplies tb_precedente by ar_conver, rounded to 3 decimals, for articles with a positive
    ''' factor: 200 with 0.75 gives 150. A second call would convert again, so call it once per
    ''' instance, after CalcolaSaldiPrecedenti.
    ''' </summary>
    Public Overridable Function CalcolaSaldiLitri(ByVal strDitta As String, ByVal instid As Integer) As Boolean
        Dim strSQL As String = ""
        Dim ret As Boolean = False
        Try
            strSQL = "UPDATE TTHHREGISTRI"
            strSQL &= " SET tb_precedente = ROUND(tb_precedente * ar_conver, 3)"
            strSQL &= " FROM TTHHREGISTRI TT"
            strSQL &= " INNER JOIN artico ON TT.codditt = artico.codditt AND tb_codart = ar_codart"
            strSQL &= $" WHERE TT.codditt = {CLN__STD.CStrSQL(strDitta)} AND instid = {instid} AND ar_conver > 0"
            Execute(strSQL)
            ret = True
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me, strSQL)
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' tb_saldo is the previous balance plus loads minus unloads, so run this after
    ''' CalcolaSaldiPrecedenti and, when used, CalcolaSaldiLitri; 150 + 40 - 30 gives 160.
    ''' </summary>
    Public Overridable Function CalcolaGiacenzaAttuale(ByVal strDitta As String, ByVal instid As Integer) As Boolean
        Dim strSQL As String = ""
        Dim ret As Boolean = False
        Try
            strSQL = "UPDATE TTHHREGISTRI"
            strSQL &= " SET tb_saldo = tb_precedente + tb_carico - tb_scarico"
            strSQL &= " FROM TTHHREGISTRI TT"
            strSQL &= $" WHERE TT.codditt = {CLN__STD.CStrSQL(strDitta)} AND instid = {instid}"
            Execute(strSQL)
            ret = True
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me, strSQL)
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Deletes the instance rows whose previous balance, loads and unloads are all 0; a NULL in any
    ''' of them does not equal 0, so such rows stay.
    ''' </summary>
    Public Overridable Function ToglieRigheZero(ByVal strDitta As String, ByVal instid As Integer) As Boolean
        Dim strSQL As String = ""
        Dim ret As Boolean = False
        Try
            strSQL = "DELETE TTHHREGISTRI"
            strSQL &= " FROM TTHHREGISTRI TT"
            strSQL &= $" WHERE TT.codditt = {CLN__STD.CStrSQL(strDitta)} AND instid = {instid} AND tb_precedente = 0 AND tb_carico = 0 AND tb_scarico = 0"
            Execute(strSQL)
            ret = True
        Catch ex As Exception
            Call CLN__STD.GestErr(ex, Me, strSQL)
        End Try
        Return ret
    End Function
#End Region
End Class
