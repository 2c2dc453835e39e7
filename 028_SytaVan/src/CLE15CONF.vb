#Region " Imports "

Imports System.Reflection
Imports System.Math
Imports System.IO
Imports SytaVan.CLN__STD
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports System.Collections.Generic
Imports System.Text
Imports System.Net.Sockets
Imports System.Threading

#End Region

''' <summary>
''' Handles one grape delivery record in the MOVHHCONF table of the shared dataset: opening it,
''' checking each field as it is edited, saving it, and then raising warehouse load documents for
''' it. ApriDoc loads the dataset and hooks its column events. Each edit is routed by reflection to
''' a BeforeColUpdate_ or AfterColUpdate_ method named after the column, which checks member,
''' article, grade and weights against the quantities set up by SituazioneUvaSocio and
''' TrovaAbbinamento. SalvaConferimento validates the record, creates lots, saves through the data
''' layer, then builds documents through a lazily created document entity (IstanziaVeboll,
''' GeneraDocMag and its helpers). A thread-pool timer polls a network scale and reports each weight
''' as a remote event.
''' </summary>
Public Class CLE15CONF

  Inherits CLE__BASE

	''' <summary>
	''' Set True by NuovoDocumento when a blank record is added in memory, and set False again by
	''' ApriDoc once a record has been loaded.
	''' </summary>
	Public bNew As Boolean
	''' <summary>
	''' Data-layer object obtained in Init by casting the base class's ocldBase; every database read
	''' and write in this class goes through it.
	''' </summary>
	Public oCldConf As CLD15CONF
  ''' <summary>
  ''' Document entity created on first need by IstanziaVeboll and reused after that; it is Nothing
  ''' before the first use and again after a failed creation.
  ''' </summary>
  Public oCleBoll As CLEVEBOLL

  ''' <summary>
  ''' Reset to 0 by ApriDoc each time a record is opened.
  ''' </summary>
  Public NumMovimentoSupero As Integer = 0

  ''' <summary>
  ''' True only while oCldConf.SalvaConferimento runs, so the cu_lordo and cu_netto handlers skip
  ''' their prompts and checks when the save itself writes those columns.
  ''' </summary>
  Public bInSalva As Boolean = False

  ''' <summary>
  ''' Scale address for the current collection centre, loaded by LeggiRegistroBilancia; while it is
  ''' empty, LetturaPesoBilancia opens no connection.
  ''' </summary>
  Public PDB_IndirizzoIPBilancia As String = ""
  Public PDB_AttivaModifiche As Boolean = False
  ''' <summary>
  ''' When True, editing cu_lordo sets cu_tara to 0 and cu_netto to the gross weight, and
  ''' TestPreSalva accepts a zero tare.
  ''' </summary>
  Public PDB_ConsenteTara0 As Boolean = False
  ''' <summary>
  ''' Series used for numbering and creating load documents; LeggiRegistro replaces an empty value
  ''' with a single space.
  ''' </summary>
  Public PDB_SerieDocMagazzino As String = ""
  Public PDB_TipoStampaDocumento As String = ""

  ''' <summary>
  ''' Document type for the automatic load documents, "Z" by default. "N" turns off document
  ''' creation after a save. "Z" takes the load account from the warehouse table, and any other
  ''' value takes the member account cu_conto.
  ''' </summary>
  Public PDB_TipoDocCaricoUVA As String = ""

  'Gestione sistema di modulo,modulo esteso,modulo supero,modulo supero esteso per le stampe 
  Public nCodivaStd As Integer = 0
  ''' <summary>
  ''' Fallback VAT and counter-entry codes for generated document rows. LeggiRegistro loads them and
  ''' resets each one to 0 when it is not found in its table.
  ''' </summary>
  Public nContropStd As Integer = 0
  Private Moduli_P As Integer = 512
  Private ModuliExt_P As Integer = 0
  Private ModuliSup_P As Integer = 0
  Private ModuliSupExt_P As Integer = 0
  Private ModuliPtn_P As Integer = 0
  Private ModuliPtnExt_P As Integer = 0

  'Gestione centro raccolta
  Private mCentroRaccolta As Short

  'Variabili per timer lettura peso bilancia
  Private tmBilancia As Threading.Timer

  ''' <summary>
  ''' Bound once to LetturaPesoBilancia; AttivaTimer hands this same delegate to every timer it
  ''' creates.
  ''' </summary>
  Private tmDelegate As TimerCallback = New TimerCallback(AddressOf LetturaPesoBilancia)


  'Property per esporre i vari moduli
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

  'Property per esporre i vari centri raccolta
  Public Property CentroRaccolta() As Short
    Get
      Return mCentroRaccolta
    End Get
    Set(ByVal Value As Short)
      ' Changing the centre reloads the scale address, because the settings key carries the centre
      ' number.
      mCentroRaccolta = Value
      LeggiRegistroBilancia(mCentroRaccolta)
    End Set
  End Property

  '--------------------------------------------------------------
  ' INIT
  '--------------------------------------------------------------
  Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bFiller1 As Boolean, ByVal strFiller1 As String, ByVal strFiller2 As String) As Boolean

    ' The base Init builds its data-layer object from strNomeDal, so the generic name is swapped
    ' for this module's one first; otherwise the cast to CLD15CONF below would not get the right
    ' type.
    If strNomeDal = "BD__BASE" Then strNomeDal = "BD15CONF"
    ' The caller's filler arguments are not passed on; the base always receives False and empty
    ' strings.
    MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, False, "", "")
    oCldConf = CType(ocldBase, CLD15CONF)
    ' The data layer needs the application object before any of its queries run.
    oCldConf.Init(oApp)

    Return True

  End Function

  '----------------------------------------------------------------------------------------
  '-- Rende i dati originali al chiamante.
  '----------------------------------------------------------------------------------------
  Public Overridable Function RipristinaConferimento() As Boolean

    Dim bRet As Boolean = False

    Try
      ' Undoes every pending edit on the delivery row and drops the summary table, if it was
      ' built, so the caller sees the data as last accepted. Any error is swallowed and reported
      ' only as False.
      If dsShared IsNot Nothing Then
        dsShared.Tables("MOVHHCONF").RejectChanges()
        If dsShared.Tables.Contains("RIEPILOGO") Then dsShared.Tables.Remove("RIEPILOGO")
      End If
      Me.bHasChanges = False
      bRet = True
    Catch ex As Exception
    End Try
    Return bRet

  End Function

  '----------------------------------------------------------------------------------------
  '-- Crea una nuova riga in memoria.
  '----------------------------------------------------------------------------------------
  Public Overridable Function NuovoDocumento(ByVal nAnno As Integer,ByVal lNumdoc As Integer, _
                                                              ByVal dDataDoc As Date) As Boolean

    Dim bRet As Boolean = False

    Try
      ' Appends a blank row and fills its company, year, registration number and date. Every other
      ' method here works on row 0, so they see this row only if the table was empty beforehand.
      dsShared.Tables("MOVHHCONF").Rows.Add(dsShared.Tables("MOVHHCONF").NewRow)
      dsShared.tables("MOVHHCONF").Rows(dsShared.tables("MOVHHCONF").Rows.Count - 1).Item("codditt") = strDittaCorrente
      dsShared.tables("MOVHHCONF").Rows(dsShared.tables("MOVHHCONF").Rows.Count - 1).Item("cu_anno") = nAnno
      dsShared.tables("MOVHHCONF").Rows(dsShared.tables("MOVHHCONF").Rows.Count - 1).Item("cu_numreg") = lNumdoc
      dsShared.tables("MOVHHCONF").Rows(dsShared.tables("MOVHHCONF").Rows.Count - 1).Item("cu_datareg") = dDataDoc
      bHasChanges = True
      bNew = True
      bRet = True
    Catch ex As Exception
      GestErr(ex, Me)
      bRet = False
    End Try

    Return bRet

  End Function

  Public Overridable Function LeggiCentriRaccolta(ByRef dttCentri As DataTable) As Boolean

    Dim bRet As Boolean = False

    Try
      ' Thin wrapper: the data layer fills dttCentri for the current company; errors go to GestErr
      ' and give False.
      bRet = oCldConf.LeggiCentriRaccolta(strDittaCorrente, dttCentri)
    Catch ex As Exception
      GestErr(ex, Me)
      bRet = False
    End Try

    Return bRet

  End Function

  Public Overridable Function NuovoNumero(ByVal CentroRaccolta As Integer, ByVal AnnoConferimento As Integer) As Integer

    Dim nRet As Integer = 0

    Try
      ' Asks the data layer for the next number for this centre and year; 0 comes back when the
      ' call fails.
      nRet = oCldConf.NuovoNumero(strDittaCorrente, CentroRaccolta, AnnoConferimento)
    Catch ex As Exception
      GestErr(ex, Me)
      nRet = 0
    End Try

    Return nRet

  End Function

  Public Overridable Function RiepilogoSocioStampa(ByRef TotConferito As Decimal, ByRef TotDisponibile As Decimal) As Boolean

    Dim bRet As Boolean = False
    ' Both totals are cleared first, so a failed lookup leaves the caller with zeros rather than
    ' stale values.
    TotConferito = 0
    TotDisponibile = 0
    Try
      ' Year, centre and registration number of the loaded row 0 identify the delivery whose
      ' member summary is read.
      bRet = oCldConf.LetturaSituazioneSocioStampa(strDittaCorrente, _
                                                   NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_anno")), _
                                                    NTSCShort(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_centro")), _
                                                     NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_numreg")), _
                                                     TotConferito, TotDisponibile)
    Catch ex As Exception
      GestErr(ex, Me)
      bRet = False
    End Try

    Return bRet

  End Function

  '----------------------------------------------------------------------------------------
  '-- Funzione che passato il conto socio viene controllato se su questo è abbinato il codice
  '-- articolo scelto senza lavorare sul file di testata
  '----------------------------------------------------------------------------------------
  Public Overridable Function TrovaAbbinamento(ByVal lConto As Integer, ByVal sCodArt As String, _
                                               ByVal bUvaDoc As Boolean, ByVal lResa As Integer, _
                                               ByVal iSupero As Short, _
                                               ByRef Codart As String, ByVal bApriDoc As Boolean) As Boolean
    ' Computes how much of an article a member may still deliver and stores available, delivered,
    ' allowed excess and residue in row 0. Returns False when the article is not linked to the
    ' member or, unless bApriDoc is set, when less than 1 unit is left. On False all these working
    ' fields and Codart are cleared.
    Dim bRet As Boolean = False
    Dim sumQta As Decimal
    Dim sumQtaPrinc As Decimal = 0
    Dim DispPrinc As Decimal = 0
    Dim i As Integer
    Dim bGedAnzi As Boolean
    Dim sArtPrinc As String
    Try
      ' Two paths: the first reads the available quantity directly; the second (after Else) reads
      ' a base quantity that is scaled by lResa.
      If bUvaDoc Then

        'recupero le quantità disponibili e scorro per 5 successivi articoli
        'bGedAnzi indica che sono state viste anzianità
        sumQta = oCldConf.QtaDisponibile(strDittaCorrente, lConto, sCodArt, bUvaDoc, 0)
        ' Falls back to indexes 1 to 5 while the index-0 lookup returns 0. Trace: index 0 gives 0,
        ' index 1 gives 0, index 2 gives 800, so the loop stops with 800 and bGedAnzi True. If all
        ' six lookups give 0, the counter reaches 6 and -1 is used as the not-linked marker that
        ' ends the loop.
        i = 1
        bGedAnzi = False
        While sumQta = 0
          sumQta = oCldConf.QtaDisponibile(strDittaCorrente, lConto, sCodArt, bUvaDoc, i)
          bGedAnzi = True
          i = i + 1
          If i = 6 And sumQta = 0 Then sumQta = -1
        End While

        ' -1 only comes from the loop above exhausting all six lookups.
        If sumQta = -1 Then
          ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964791, "L'articolo scelto |" & Codart & "| non è abbinato a questo socio.")))
          bRet = False
        Else
          sumQtaPrinc = 0
          DispPrinc = 0
          If bGedAnzi Then
            ' Only when a fallback index was used, the main article's delivered and available
            ' quantities are read; a non-empty code is kept on the row.
            sArtPrinc = oCldConf.ConsegnatoPrincipale(strDittaCorrente, lConto, sCodArt, NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_anno")), sumQtaPrinc, DispPrinc)
            If sArtPrinc <> "" Then
              dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_articoloprincipale") = sArtPrinc
              dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_ConsegnatoPrincipale") = sumQtaPrinc
              ' With a positive delivered quantity on the main article, its available quantity
              ' replaces the one found above.
              If sumQtaPrinc > 0 Then
                'la Qta disponibile non viene tolta delle tolleranze se presenti
                sumQta = DispPrinc
              End If
            End If
          End If

          dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_disponibile") = sumQta
          ' Delivered includes what was delivered on the main article, so the residue below
          ' accounts for both.
          dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_consegnato") = oCldConf.ConsegnatoContoArticolo(strDittaCorrente, lConto, sCodArt, NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_anno"))) + sumQtaPrinc
          ' Allowed excess is a percentage of the available quantity, rounded to a whole number
          ' with halves away from zero: 1250 at 10 gives 125, and 1255 at 10 gives 125.5, stored
          ' as 126.
          dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_Superoammesso") = Math.Round(((sumQta * iSupero) / 100), 0, MidpointRounding.AwayFromZero)
          dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_Residuo") = NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_Disponibile")) - NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_Consegnato"))
          ' When a record is being opened, existing data must load even if the quota is used up,
          ' so the residue check is skipped.
          If Not bApriDoc Then
            ' Residue below 1 blocks the article; for example, 1000 available minus 999.5
            ' delivered leaves 0.5 and is rejected.
            If NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_Residuo")) < 1 Then
              ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964792, "Quantità disponibile per il socio esaurita.")))
              bRet = False
            Else
              bRet = True
            End If
          Else
            'se la chiamata viene dalla funzione apridoc  il controllo non deve essere fatto.
            bRet = True
          End If
        End If
    Else

      ' Only index 0 is tried here; there is no fallback loop on this path.
      sumQta = oCldConf.QtaDisponibile(strDittaCorrente, lConto, sCodArt, bUvaDoc, 0)
      If sumQta = 0 Then
        ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964791, "L'articolo scelto |" & Codart & "| non è abbinato a questo socio.")))
          bRet = False
        Else
          ' The base quantity is divided by 10000 and multiplied by the yield: 20000 with lResa
          ' 15000 gives 30000 available.
          dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_disponibile") = sumQta / 10000 * lResa
          dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_consegnato") = oCldConf.ConsegnatoContoArticolo(strDittaCorrente, lConto, sCodArt, NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_anno")))
          dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_Residuo") = NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_disponibile")) - NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_Consegnato"))
          If Not bApriDoc Then
            If NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_residuo")) < 1 Then
              ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964792, "Quantità disponibile per il socio esaurita.")))
              bRet = False
            Else
              bRet = True
            End If
          Else
            'se la chiamata viene dalla funzione apridoc  il controllo non deve essere fatto.
            bRet = True
          End If
        End If

      End If
      ' Any rejection, from either path, resets the article and all derived quantities so the row
      ' is never left holding values from a refused article.
      If Not bRet Then
        dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_codart") = ""
        Codart = ""
        dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_disponibile") = 0
        dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_consegnato") = 0
        dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_Residuo") = 0
        dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_articoloprincipale") = ""
        dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_ConsegnatoPrincipale") = 0
        dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_superoammesso") = 0
      End If
    Catch ex As Exception
      Me.GestErr(ex, Me)
      bRet = False
    End Try
    Return bRet
  End Function

  '----------------------------------------------------------------------------------------
  '-- Gestisce l'apertura di una bolla (nuova o esistente). Riceve tutti i parametri 
  '-- atti a individuare la bolla da aprire.
  '-- Richiama il logico per l'apertura del documento.
  '----------------------------------------------------------------------------------------
  Public Overridable Function ApriDoc(ByVal strDitta As String, ByVal bNew As Boolean, ByVal nAnno As Integer, ByVal lCentro As Integer, _
                                     ByVal lNumdoc As Integer, ByRef ds As DataSet) As Boolean

    ' Opens an existing delivery or prepares a new one through the data layer, sets column
    ' defaults, and makes ds the shared dataset that the column handlers watch. For an existing
    ' row with an article, it recomputes the member's quantities without the residue check and
    ' then accepts all changes, so the recomputed fields are not seen as edits.
    Dim bRet As Boolean = False
    Dim bTrovatoAbbinamento As Boolean = False
    Dim cDescr As String = ""

    Try
      ' Stored first because the default values and every later lookup use the current company.
      strDittaCorrente = strDitta

      bRet = oCldConf.ApriDocumento(strDitta, bNew, nAnno, lCentro, lNumdoc, ds)

      ' Defaults from the database are applied first, and the fixed defaults below override them
      ' for these columns.
      oCldConf.SetTableDefaultValueFromDB("MOVHHCONF", ds)

      With ds.tables("MOVHHCONF")
        .Columns("codditt").DefaultValue = strDittaCorrente
        .Columns("cu_flagcontolavoro").DefaultValue = "N"
        .Columns("cu_vinificato").DefaultValue = "N"
        .Columns("cu_datadoc").DefaultValue = Now.ToString
        .Columns("cu_datareg").DefaultValue = Now.ToString
        .Columns("cu_qualitauva").DefaultValue = "O"
        .Columns("cu_tipodoc").DefaultValue = "B"
        .Columns("cu_unmis").DefaultValue = ""
        .Columns("cu_note").DefaultValue = ""

      End With

      ' The parameter bNew hides the field, so Me is needed to reach the field.
      Me.bNew = False


      ' The defaults above are set even when opening fails, but the shared dataset and handlers
      ' stay as they were.
      If Not bRet Then Return False
      ' Handlers are removed from the previous dataset before being added to the new one, so edits
      ' on an old dataset no longer reach this object and no table gets handlers attached twice.
      If dsShared IsNot Nothing Then
        RemoveHandler dsShared.Tables("MOVHHCONF").ColumnChanging, AddressOf BeforeColUpdate_MOVHHCONF
        RemoveHandler dsShared.Tables("MOVHHCONF").ColumnChanged, AddressOf AfterColUpdate_MOVHHCONF
      End If
      dsShared = ds
      AddHandler dsShared.Tables("MOVHHCONF").ColumnChanging, AddressOf BeforeColUpdate_MOVHHCONF
      AddHandler dsShared.Tables("MOVHHCONF").ColumnChanged, AddressOf AfterColUpdate_MOVHHCONF
      If dsShared.Tables("MOVHHCONF").Rows.Count > 0 Then
        Dim strcodart As String = NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_codart")).Trim
        Dim dttArticoli As New DataTable
        If strcodart > "" Then
          ' The article row read here is what SituazioneUvaSocio uses for grape group, minimum
          ' grade and excess data.
          bTrovatoAbbinamento = oCldConf.ValCodiceDb(strcodart, strDittaCorrente, "ARTICO", "S", cDescr, dttArticoli)
          If bTrovatoAbbinamento Then
            bTrovatoAbbinamento = SituazioneUvaSocio(strcodart, dttArticoli, True)
          End If
        End If
      End If
      ' The recomputed working fields were written through the column handlers; accepting here
      ' clears their row state so the freshly opened record carries no pending changes.
      ds.AcceptChanges()
      NumMovimentoSupero = 0

      bRet = True

    Catch ex As Exception
      GestErr(ex, Me)
      bRet = False
    End Try

    Return bRet

  End Function

  '-------------------------------------------------------------------
  '-- Controlla la validità del valore presente in un campo che
  '-- richiama un record tramite chiave esterna, cioè un codice.
  '-- Nome:            ValCodice
  '-- Input:           e, DataSet e la tabella che richiama i dati, 
  '--                  nome del campo descrizione, 
  '--                  nome della tabella in cui cercare, 
  '--                  messaggio da visualizzare in caso di record non trovato, 
  '--                  opzionale tipo codice 
  '-- Output:          True o False;
  '-- Chiamata:        Da tutte le colonne che contengono il codice
  '--                  di tabelle esterne.
  '-------------------------------------------------------------------
  Public Overridable Function ValCodice(ByRef e As DataColumnChangeEventArgs, ByVal strTabella As String, ByVal strDescr As String, _
                                        ByVal strErrorMessage As String, _
                                         Optional ByVal strTipoCod As String = "N", _
                                          Optional ByRef dttTmp As DataTable = Nothing) As Boolean
    '-------------------
    Dim bRes As Boolean = False
    ' Shared validator for code columns: an empty code (0 for numeric type "N", blank text
    ' otherwise) is accepted and clears the description column. An unknown code puts back the
    ' column's current value and raises strErrorMessage. A known code writes the looked-up
    ' description, and dttTmp receives the found record.
    Dim cDescr As String = ""
    '-------------------

    Try

      If strTipoCod = "N" Then
        If NTSCInt(e.ProposedValue) = 0 Then
          If strDescr <> "" Then e.Row(strDescr) = ""
          Return True
        End If
      Else
        If e.ProposedValue.ToString.Trim = "" Then
          If strDescr <> "" Then e.Row(strDescr) = ""
          Return True
        End If
      End If

      bRes = oCldConf.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, strTabella, strTipoCod, cDescr, dttTmp)

      If Not bRes Then
        ' Putting the current value back as the proposed one cancels the edit without raising an
        ' exception.
        e.ProposedValue = e.Row(e.Column.ColumnName)
        ThrowRemoteEvent(New NTSEventArgs("", strErrorMessage))
        Return False
      Else
        If strDescr <> "" Then e.Row(strDescr) = cDescr
        Return True
      End If

    Catch ex As Exception
      Me.GestErr(ex, Me)
      Return False
    End Try

  End Function

  Public Overridable Function SituazioneUvaSocio(ByRef Codart As String, _
                                                  ByVal dttTmp As DataTable, _
                                                   ByVal bApriDoc As Boolean) As Boolean
    ' Sorts the article by its grape group and decides whether the member-quota check applies.
    ' Groups C and S use the first path of TrovaAbbinamento and record the excess article; E, U, F
    ' and V skip the check and return True; any other group clears the excess article and uses the
    ' scaled second path. Codart is ByRef, so a rejection by TrovaAbbinamento empties the caller's
    ' variable.
    Dim bRet As Boolean = True
    Dim bIsUvaDoc As Boolean = False
    Dim bIsUvaSup As Boolean = False

    Try
      ' Minimum grade comes from the article; BeforeColUpdate_cu_gradouva compares new grades
      ' against it.
      dsShared.tables("MOVHHCONF").rows(0).item("xx_GradoMinimoUva") = NTSCDec(dttTmp.Rows(0).Item("ar_hhgradomin"))
      If NTSCStr(dttTmp.Rows(0).Item("ar_hhgruppouva")) = "C" _
       Or NTSCStr(dttTmp.Rows(0).Item("ar_hhgruppouva")) = "S" Then
        'uva da vino comune o speciale
        dsShared.tables("MOVHHCONF").rows(0).item("xx_articolosupero") = dttTmp.Rows(0).Item("ar_hhartsupero")
        bIsUvaDoc = True
        bIsUvaSup = False
      ElseIf NTSCStr(dttTmp.Rows(0).Item("ar_hhgruppouva")) = "E" _
          Or NTSCStr(dttTmp.Rows(0).Item("ar_hhgruppouva")) = "U" Then
        'uva da tavola
        bIsUvaSup = True
        bIsUvaDoc = False
      ElseIf NTSCStr(dttTmp.Rows(0).Item("ar_hhgruppouva")) = "F" _
         Or NTSCStr(dttTmp.Rows(0).Item("ar_hhgruppouva")) = "V" Then
     'uva ha superato la grad minima
        bIsUvaSup = True
        bIsUvaDoc = False
      Else
        bIsUvaSup = False
        bIsUvaDoc = False
          dsShared.tables("MOVHHCONF").rows(0).item("xx_articolosupero") = ""
      End If
      ' For E, U, F and V nothing is computed, so the quantity fields keep whatever they held.
      If Not bIsUvaSup Then
        ' The excess percentage is passed only when the article names an excess article; otherwise
        ' 0 is passed and the allowed excess stays 0.
        If NTSCStr(dttTmp.Rows(0).Item("ar_hhartsupero")).Trim > "" Then
          bRet = TrovaAbbinamento(NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_conto")), Codart, bIsUvaDoc, _
                                          NTSCInt(dttTmp.Rows(0).Item("ar_hhresa")), _
                                         NTSCShort(dttTmp.Rows(0).Item("ar_hhpercsupdoc")), Codart, bApriDoc)
        Else
          bRet = TrovaAbbinamento(NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_conto")), Codart, bIsUvaDoc, _
                                                 NTSCInt(dttTmp.Rows(0).Item("ar_hhresa")), 0, Codart, bApriDoc)

        End If
      End If

    Catch ex As Exception
      Me.GestErr(ex, Me)
      bRet = False
    End Try
    Return bRet
  End Function



  '----------------------------------------------------------------------------------------
  '-- Zoom da utilizzare per l'ingresso nei documenti
  '----------------------------------------------------------------------------------------
  Public Overridable Function ZoomSeconf(ByVal nAnno As Integer, ByVal lContoDa As Integer, ByVal lContoA As Integer, _
                                         ByVal strDataDa As String, ByVal strDataA As String, ByVal nCentroDa As Integer, ByVal nCentroA As Integer, _
                                         ByVal strCodart As String, ByVal strDitta As String, ByVal SoloSospesi As Boolean) As DataSet
    Dim dts As DataSet
    Try
      ' Returns the data layer's search result, or Nothing when the call throws.
      dts = oCldConf.ZoomSeconf(nAnno, lContoDa, lContoA, strDataDa, strDataA, nCentroDa, nCentroA, strCodart, strDitta, SoloSospesi)
    Catch ex As Exception
      Me.GestErr(ex, Me)
      Return Nothing
    End Try
    Return dts
  End Function

  '----------------------------------------------------------------------------------------------------
  'Funzione che legge dalla tabella impostazioni e legge i valori che servono per le varie stampe
  '----------------------------------------------------------------------------------------------------
  Public Overridable Sub LeggiRegistro()
    ' Loads company-level print and load-document settings, then checks the standard VAT and
    ' counter-entry codes against their tables. Every read uses a fallback default, so a missing
    ' setting still yields a value.
    Try
      ' PDB_AttivaModifiche and PDB_ConsenteTara0 receive the setting value directly, so it is
      ' converted to Boolean by the language: "-1" becomes True and "0" becomes False.
      PDB_AttivaModifiche = oCldConf.GetSettingBusDitt(strDittaCorrente, "BS15CONF", "Opzioni", ".", "PDB_AttivaModifiche", "-1", " ", "-1")
      PDB_ConsenteTara0 = oCldConf.GetSettingBusDitt(strDittaCorrente, "BS15CONF", "Opzioni", ".", "PDB_ConsenteTara0", "0", " ", "0")
      PDB_TipoStampaDocumento = NTSCStr(oCldConf.GetSettingBusDitt(strDittaCorrente, "BS15CONF", "Opzioni", ".", "PDB_TipoStampaDocumento", "C", " ", "C"))
      nCodivaStd = NTSCInt(oCldConf.GetSettingBus("BSMGINVF", "OPZIONI", ".", "CodivaStd", "0", " ", "0"))
      nContropStd = NTSCInt(oCldConf.GetSettingBus("BSMGINVF", "OPZIONI", ".", "ContropStd", "0", " ", "0"))
      PDB_TipoDocCaricoUVA = oCldConf.GetSettingBusDitt(strDittaCorrente, "BS15MOCA", "Opzioni", ".", "PDB_TipoDocCaricoUVA", "Z", " ", "Z")
      PDB_SerieDocMagazzino = NTSCStr(oCldConf.GetSettingBusDitt(strDittaCorrente, "BS15MOCA", "Opzioni", ".", "PDB_SerieDocMagazzino", " ", " ", " "))
      ' A single space stands in for an empty series, and the load-document numbering and creation
      ' use that value.
      If PDB_SerieDocMagazzino = "" Then
        PDB_SerieDocMagazzino = " "
      End If
      ' A code that is not found is reset to 0, so generated rows never receive an unknown default
      ' code.
      If Not oCldConf.ValCodiceDb(nCodivaStd.ToString, strDittaCorrente, "TABCIVA", "N", "") Then
        nCodivaStd = 0
      End If
      If Not oCldConf.ValCodiceDb(nContropStd.ToString, strDittaCorrente, "TABCOVE", "N", "") Then
        nContropStd = 0
      End If


    Catch ex As Exception
      Me.GestErr(ex, Me)
    End Try
  End Sub

  '----------------------------------------------------------------------------------------------------
  'Funzione che legge dalla tabella impostazioni e legge i valori che servono alla gestione della bilancia in automatico
  '----------------------------------------------------------------------------------------------------
  Public Overridable Sub LeggiRegistroBilancia(ByVal centro As Short)
    Try
      'Leggo l'indirizzo IP della bilancia associata al centro raccolta
      PDB_IndirizzoIPBilancia = ""
      ' The key is the base name followed by the centre number: centre 3 reads
      ' PDB_IndirizzoIPBilancia3. The field is cleared first, so a failed read leaves it empty.
      PDB_IndirizzoIPBilancia = oCldConf.GetSettingBusDitt(strDittaCorrente, "BS15CONF", "OPZIONI", ".", "PDB_IndirizzoIPBilancia" & centro.ToString, "", " ", "").Trim()
    Catch ex As Exception
      Me.GestErr(ex, Me)
    End Try
  End Sub

  ''' <summary>
  ''' First poll after 5000 ms and then every 5000 ms, on a thread-pool thread, calling
  ''' LetturaPesoBilancia through tmDelegate.
  ''' </summary>
  Public Overridable Sub AttivaTimer()
    Try
      ' lancio il Timer  test ogni 5 sec
      tmBilancia = New Threading.Timer(tmDelegate, Nothing, 5000, 5000)
    Catch ex As Exception
      Me.GestErr(ex, Me)
    End Try
  End Sub
  ''' <summary>
  ''' Disposing stops further callbacks; the field keeps its reference.
  ''' </summary>
  Public Overridable Sub DisattivaTimer()
    Try
      'Fermo il timer
      If tmBilancia IsNot Nothing Then
        tmBilancia.Dispose()
      End If
    Catch ex As Exception
      Me.GestErr(ex, Me)
    End Try
  End Sub

  ''' <summary>
  ''' Test variant that sends a random weight between 0 and 1000 with two decimals in the same
  ''' "AGGBILANC:" message format that the real reading uses. The timer does not call it.
  ''' </summary>
  Public Overridable Sub LetturaPesoBilanciaProva(ByVal stateInfo As Object)
    Try
      Dim peso As String
      peso = (Rnd() * 1000).ToString("N2")

      Dim valori As String = "AGGBILANC:" & peso
      ThrowRemoteEvent(New NTSEventArgs(valori, ""))
    Catch ex As Exception
      Me.GestErr(ex, Me)
    End Try

  End Sub
  ''' <summary>
  ''' Called by the timer with an unused state object. Each tick opens a fresh connection to port
  ''' 1800 and sends one request. It raises AGGBILANC only for a reply whose framing bytes match;
  ''' connection and read errors are swallowed, so the next tick simply tries again.
  ''' </summary>
  Public Overridable Sub LetturaPesoBilancia(ByVal stateInfo As Object)
    '  19   fb 02 02 36 30 30 30 30 30 31 2e 30 30 4e 4d 54 20 20 20 20 20 20 20 20 20 20 20 20 20 20 31 30 30 30 30 30 2e 30 30 35 30 30 30 30 30 56 20  30 42 30000001.00NMT 1000000.005000000V  0B
    'Cercando su Internet si trova che accedendo al COM port RAW tramite porta 1800 dovrebbero arrivare i segnali correttamente

    ' Per la gestione IP della bilancia la stringa di comando da inviare è
    '------------------------
    ' Codice ASCI( da inviare in TELNET 
    '02 = 2 inizio comando ;- ) 
    '6E = n - Net 
    '04 = 4 fine comando 
    'Risposta: (netto) 
    '02 = 2 inizio comando 
    '4E = N - Net 
    '30 30 30 30 30 30 30 30 30 33 30 30 30 30 = "000000000300.00" 
    '20 20 20 20 20 20 20 67 20 20 20 20 20 20 = "       g      " 
    '05 = EOT 
    '36 = 6 checksum

    'Verifico se bilancia collegata esternamente via cavo alla workstation
    If PDB_IndirizzoIPBilancia > "" Then
      ' Se lettura da rete tramite telnet
      Try
        'in modo client faccio richiesta pesatura alla bilancia
        Dim tcpc = New TcpClient(PDB_IndirizzoIPBilancia, 1800)
        ' Uso gestione tramite rete ip
        Using tcpc
          ' Nothing is sent unless the constructor left the client connected.
          If (tcpc.Connected) Then
            Dim ns As NetworkStream = tcpc.GetStream()
            ' The pauses give the device time to become ready and then to answer before the single
            ' read below.
            Threading.Thread.Sleep(300)
            If (NS.CanWrite) Then
              ' Three-character request built from character codes 2, 110 and 4, sent as UTF-8
              ' bytes.
              Dim strComando As String = Chr(2) & Chr(110) & Chr(4)
              Dim sendBytes As [Byte]() = Encoding.UTF8.GetBytes(strComando)
              ns.Write(sendBytes, 0, sendBytes.Length)
            End If
            Threading.Thread.Sleep(300)
            ' Leggo lo stream finché ho dati
            If NS.CanRead Then
              ' VB array bounds are inclusive, so the buffer holds ReceiveBufferSize + 1 bytes.
              Dim bytes As [Byte]() = New [Byte](tcpc.ReceiveBufferSize) {}
              ' Only one read is made. When no data is waiting, the buffer stays all zeros, byte 0
              ' fails the framing test below, and no weight is sent.
              If (NS.DataAvailable) Then
                NS.Read(bytes, 0, CInt((tcpc.ReceiveBufferSize)))
              End If
              ' Controllo che inizi correttamente ed elabora i dati 
              If ((bytes(0) = Encoding.UTF8.GetBytes(Chr(2))(0) Or bytes(0) = Encoding.UTF8.GetBytes("P")(0)) AndAlso
                    (bytes(53) = Encoding.UTF8.GetBytes(Chr(3))(0) Or bytes(53) = Encoding.UTF8.GetBytes(vbNullChar)(0)) AndAlso
                    (bytes(56) = Encoding.UTF8.GetBytes(Chr(4))(0) Or bytes(56) = Encoding.UTF8.GetBytes(vbNullChar)(0))) Then
                ' Framing: byte 0 must be code 2 or "P", and bytes 53 and 56 must be codes 3 and 4
                ' or NUL. The weight is then bytes 3 to 9, seven characters, with any "P" removed
                ' before it is sent.
                Dim peso As String = ""
                For i As Integer = 3 To 9
                  peso = peso & Chr(bytes(i))
                Next
                ' Comunico il valore
                ThrowRemoteEvent(New NTSEventArgs("AGGBILANC:" & peso.Replace("P", ""), ""))
              End If
            End If
          End If
        End Using
      Catch ex As Exception
      End Try
    End If

  End Sub

  'Inserire solo se necessario
  Public Overridable Sub BeforeColUpdate_MOVHHCONF(ByVal sender As Object, _
                                               ByVal e As System.Data.DataColumnChangeEventArgs)

    ' Dispatcher for every column change on MOVHHCONF. Unchanged values are marked for
    ' AfterColUpdate_MOVHHCONF to skip. Changed values pass the shared cell check and then go to a
    ' public method named BeforeColUpdate_ plus the column name in lower case, found by
    ' reflection. Rejection is done by resetting e.ProposedValue; the methods' Boolean results are
    ' discarded.
    Dim CtrlMsg As String = ""
    Dim strColBefore As String

    Try
      'Se i due valori corrispondono non è stata fatta nessuna modifica, quindi non faccio nessun controllo.
      If ValoriUguali(e.ProposedValue.ToString, e.Row(e.Column.ColumnName).ToString) Then
        ' The marker is the upper-case column name plus ";" (for example "CU_CONTO;"); the
        ' after-change handler finds it and removes it instead of doing its work.
        strPrevCelValue = e.Column.ColumnName.ToUpper & ";"
        Return
      End If

      ' A failed cell check throws inside this Try, so it reaches GestErr and no per-column method
      ' runs.
      If Not CheckCellaShort(e, CtrlMsg) Then
        Throw New NTSException(oApp.Tr(Me, 128740035534001000, CtrlMsg))
      End If

      strColBefore = "BeforeColUpdate_" & e.Column.ColumnName.ToLower

      ' GetMethod is case-sensitive and looks only at public methods, so per-column handlers must
      ' be public and named in lower case, such as BeforeColUpdate_cu_conto.
      Dim objInfo As System.Reflection.MethodInfo = Me.GetType.GetMethod(strColBefore)
      If objInfo IsNot Nothing Then
        objInfo.Invoke(Me, New Object() {sender, e})
      End If

    Catch ex As Exception
      Me.GestErr(ex, Me)
    End Try

  End Sub


  '-------------------------------------------------------------------
  ' Controlla la correttezza del campo "cu_conto"
  '-------------------------------------------------------------------
  Public Overridable Function BeforeColUpdate_cu_conto(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean

    ' Validates the member account against ANAGRA and fills xx_conto; on success it loads that
    ' member's situation for the row's year into the shared dataset and asks the interface to
    ' refresh its grid.
    Dim bRes As Boolean = False

    Try

      bRes = ValCodice(e, "ANAGRA", "xx_conto", oApp.Tr(Me, 127792254752500184, "Codice socio |" & NTSCInt(e.ProposedValue).ToString & "| non corretto"))

      If bRes Then
        '*************************************************************************
        'In questa funziona vedo se il soggetto di cu_conto è soggetto a conferire
        '-------------------------------------------------------------------------
        oCldConf.LetturaSituazioneSocio(strDittaCorrente, NTSCInt(e.Row("cu_anno")), NTSCInt(e.ProposedValue), dsShared)
        ThrowRemoteEvent(New NTSEventArgs("AGGRIGLIA:", ""))
        '*************************************************************************

      End If

      Return bRes
    Catch ex As Exception

      GestErr(ex, Me)

      Return False

    End Try

  End Function
  '-------------------------------------------------------------------
  ' Controlla la correttezza del campo "cu_centro"
  '-------------------------------------------------------------------
  Public Overridable Function BeforeColUpdate_cu_centro(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean

    Dim bRes As Boolean = False

    Try

      ' Validates the collection centre against TABHHRA and fills xx_centro; unknown centres are
      ' rolled back by ValCodice.
      bRes = ValCodice(e, "TABHHRA", "xx_centro", oApp.Tr(Me, 127792254788759874, "Centro di raccola |" & NTSCInt(e.ProposedValue).ToString & "| non corretto"))

      Return bRes
    Catch ex As Exception

      GestErr(ex, Me)

      Return False

    End Try

  End Function

  'Inserire solo se necessario
  '------------------------------
  Public Overridable Function BeforeColUpdate_cu_gradouva(ByVal sender As Object, _
                                                     ByVal e As DataColumnChangeEventArgs) As Boolean
    Dim bRet As Boolean = False

    Try
      ' A grade below the article minimum is replaced by 0 and a message is sent: with minimum 15,
      ' an entry of 14.5 becomes 0.
      If NTSCDec(e.ProposedValue) < NTSCDec(e.row("xx_gradominimouva")) Then
        bRet = False
        e.ProposedValue = 0
        ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964729, "Valore non ammesso. Il grado minimo per l'uva è " & NTSCDec(e.row("xx_gradominimouva")).ToString)))
      Else
        bRet = True
      End If

      Return bRet
    Catch ex As Exception

      GestErr(ex, Me)
      bRet = False
    End Try
  End Function

  'Inserire solo se necessario
  '------------------------------
  Public Overridable Function BeforeColUpdate_cu_lordo(ByVal sender As Object, _
                                                     ByVal e As DataColumnChangeEventArgs) As Boolean
    Dim bRet As Boolean = True

    Try
      ' Skipped while the data layer saves, so its writes are not refused or prompted.
      If Not bInSalva Then
        ' Gross weight needs both member and article first; otherwise it is reset to 0.
        If NTSCStr(e.row("cu_codart")).Trim = "" Or
          NTSCInt(e.row("cu_conto")) = 0 Then
          e.ProposedValue = 0
          ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964221, "Inserire prima il socio conferente e l'uva da conferire.")))
          bRet = False
        End If
        'se è settato a true il consenti tara a 0, allora tara = lordo
        If bRet Then
          ' Writing tare and net goes through the same column handlers, so the cu_netto checks run
          ' on the copied gross value, while cu_lordo still holds its old value during those
          ' checks.
          If PDB_ConsenteTara0 Then
            e.Row("cu_tara") = 0
            e.Row("cu_netto") = e.ProposedValue
          End If
        End If
      End If
      Return bRet
    Catch ex As Exception

      GestErr(ex, Me)
      bRet = False
    End Try
  End Function

  'Inserire solo se necessario
  '------------------------------
  Public Overridable Function BeforeColUpdate_cu_netto(ByVal sender As Object, _
                                                     ByVal e As DataColumnChangeEventArgs) As Boolean
    Dim bRet As Boolean = True
    Dim strMessaggio As String

    Try
      ' Net-weight checks run in order: member and article present, limit of residue plus allowed
      ' excess, a confirmation when the excess article will take the surplus, then a confirmation
      ' when net differs from gross minus tare. Answering "NO" to a prompt resets the value to 0.
      If Not bInSalva Then
        If NTSCStr(e.row("cu_codart")).Trim = "" Or
          NTSCInt(e.row("cu_conto")) = 0 Then
          e.ProposedValue = 0
          ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964331, "Inserire prima il socio conferente e l'uva da conferire.")))
          bRet = False
        End If

        ' The limit is applied only when both residue and available quantity are non-zero, so
        ' members with no computed quota are not limited.
        If NTSCDec(e.row("xx_residuo")) <> 0 And
          NTSCDec(e.row("xx_disponibile")) <> 0 Then
          ' With residue 1000 and allowed excess 125, net 1125 passes and 1126 is reset to 0.
          If NTSCDec(e.ProposedValue) > NTSCDec(e.row("xx_residuo")) + NTSCDec(e.row("xx_superoammesso")) Then
            e.ProposedValue = 0
            ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964792, "Valore non ammesso. La quantità inserita è superiore al residuo.")))
            bRet = False
          End If
        End If

        'inserisco il messaggio nel momento in cui superiamo il residuo.
        If bRet Then
          ' Going over the residue is only questioned when an excess article exists; the yes/no
          ' event returns the user's answer in RetValue.
          If NTSCDec(e.ProposedValue) > NTSCDec(e.row("xx_residuo")) And
           NTSCStr(e.Row("xx_articolosupero")).Trim <> "" Then
            strMessaggio = "E' stata superata la quantità disponibile di uva doc" & vbCrLf
            strMessaggio += "La quantità eccedente verrà registrata come uva da tavola."
            Dim EvSnd = New NTSEventArgs("MSG_YESNO", oApp.Tr(Me, 128706345495930705, strMessaggio))
            ThrowRemoteEvent(EvSnd)
            If EvSnd.RetValue = "NO" Then
              e.ProposedValue = 0
              bRet = False
            End If
          End If
        End If
        'se sono arrivato qua allora ho superato tutti i controlli
        'se la quantità netta è diversa dalla differenza tra lordo e tara chiedo conferma
        If bRet Then
          ' With gross 1200 and tare 200 the expected net is 1000; entering 990 asks for
          ' confirmation, while a zero gross or zero net skips the comparison.
          If NTSCDec(e.row("cu_lordo")) > 0 AndAlso NTSCDec(e.ProposedValue) > 0 Then
            If NTSCDec(e.ProposedValue) <> NTSCDec(e.row("cu_lordo")) - NTSCDec(e.row("cu_tara")) Then
              strMessaggio = "Il peso netto non corrisponde a lordo - tara." & vbCrLf
              strMessaggio += "Confermi?"
              Dim EvSnd = New NTSEventArgs("MSG_YESNO", oApp.Tr(Me, 128706345495930727, strMessaggio))
              ThrowRemoteEvent(EvSnd)
              If EvSnd.RetValue = "NO" Then
                e.ProposedValue = 0
                bRet = False
              End If
            End If
          End If
        End If

      End If
      Return bRet
    Catch ex As Exception

      GestErr(ex, Me)
      bRet = False
    End Try
  End Function

  'Inserire solo se necessario
  '------------------------------
  Public Overridable Function BeforeColUpdate_cu_codart(ByVal sender As Object, _
                                                     ByVal e As DataColumnChangeEventArgs) As Boolean
    Dim bRet As Boolean = False
    Dim dtrTmp As New DataTable

    Try
      'forzo il caratteri maiuscolo per la chiave anche se la key del campo è not case sensitive
      e.ProposedValue = NTSCStr(e.ProposedValue).ToUpper
      ' The article is looked up as a text code ("S"), filling xx_codart and returning its record
      ' in dtrTmp.
      bRet = ValCodice(e, "ARTICO", "xx_codart", oApp.Tr(Me, 127792254824687612, "Codice articolo uva |" & e.ProposedValue.ToString & "| non corretto"), "S", dtrTmp)
      If bRet Then
        If dtrTmp.Rows.Count > 0 Then
          Dim strCodart As String = NTSCStr(e.ProposedValue)
          ' SituazioneUvaSocio clears strCodart when the member may not deliver this article, so
          ' writing it back turns the proposed code into an empty string.
          bRet = SituazioneUvaSocio(strCodart, dtrTmp, False)
          e.ProposedValue = strCodart
        End If
      End If
      Return bRet
    Catch ex As Exception

      GestErr(ex, Me)
      bRet = False
    End Try

  End Function

  'Inserire solo se necessario
  '------------------------------
  Public Overridable Sub AfterColUpdate_MOVHHCONF(ByVal sender As Object, _
                                                ByVal e As System.Data.DataColumnChangeEventArgs)

    ' Runs after a column value is stored. It skips columns marked as unchanged by the
    ' before-handler, otherwise flags pending changes, tells the interface which table and column
    ' changed ("GRIAGG", joined with "§"), ends the row edit and calls the matching
    ' AfterColUpdate_ method by reflection.
    Dim strColAfter As String

    Try
      'Se il valore è presente nella stringa allora è già stato caricato il valore che c'era 
      'nella riga corrente, quindi, invocavo due volte questa procedura nel momento in cui veniva usato il comando "Copia"
      'per questo motivo nella stringa Me.strPrevCelValue trovavo questo valore esatto "RIGAPADRE;", e quindi lo tolgo e non faccio
      'niente.
      If Me.strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";") > -1 Then
        ' Only the first occurrence of the column's marker is removed, so each unchanged write is
        ' skipped exactly once.
        Me.strPrevCelValue = Me.strPrevCelValue.Remove(Me.strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";"), e.Column.ColumnName.ToUpper.Length + 1)
        Exit Sub
      End If

      bHasChanges = True

      '***************************************************************************************
      ThrowRemoteEvent(New NTSEventArgs("GRIAGG", e.Column.Table.TableName & "§" & e.Column.ColumnName))

      'Accetto le modifiche alla riga, senza aspettare di cambiare fase nella griglia
      e.Row.EndEdit()

      ' EndEdit is called twice in a row; the second call finds no edit open.
      e.Row.EndEdit() 'accetto le mod della riga corrente senza aspettare che il cursore di spost

      ' Same lookup rule as the before-handler: a public method named AfterColUpdate_ plus the
      ' column name in lower case.
      strColAfter = "AfterColUpdate_" & e.Column.ColumnName.ToLower

      Dim objInfo As System.Reflection.MethodInfo = Me.GetType.GetMethod(strColAfter)
      If objInfo IsNot Nothing Then
        objInfo.Invoke(Me, New Object() {sender, e})
      End If

    Catch ex As Exception

      Me.GestErr(ex, Me)

    End Try

  End Sub
  '-------------------------------------------------------------
  ' Aggiorna la data
  '-------------------------------------------------------------
  Public Overridable Function AfterColUpdate_cu_anno(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim dttLetto As New DataTable

    Try
      'se anno è 0 allora lo metto uguale all'anno esercizio di default.
      If NTSCInt(e.ProposedValue) = 0 Then
        ' Year 0 means "use the default": the company record's tb_escomp is read and written back.
        ' That write triggers the handlers again, but with a non-zero year, so the branch does not
        ' repeat.
        oCldConf.ValCodiceDb(strDittaCorrente, strDittaCorrente, "TABANAZ", "S", "", dttLetto)
        dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_anno") = NTSCInt(dttLetto.Rows(0).Item("tb_escomp"))
      End If
      Return True

    Catch ex As Exception

      GestErr(ex, Me)
      Return False

    End Try

  End Function
  ''' <summary>
  ''' Saves, or with strState "D" deletes, the loaded delivery. A new record gets its keys; the row
  ''' is validated; lots are created for the main and excess articles; the linked load document is
  ''' removed on delete; the data layer saves. Then, unless the load type is "N", a load document is
  ''' generated for each saved quantity. The result reflects only the data-layer save, not the
  ''' document steps.
  ''' </summary>
  Public Overridable Function SalvaConferimento(ByVal strState As String, ByVal Anno As Integer, ByVal Centro As Integer, ByVal Numero As Integer) As Boolean
    Dim bRes As Boolean = False
    Dim strMsg As String = ""
    Dim strCodart As String = ""
    Dim cCodiceElemento As String = ""
    Dim cCodiceElementoSup As String = ""
    Dim dttart As New DataTable
    Dim nNum As Integer = 0
    Dim nNumsup As Integer = 0
    Dim dttseltotalex As New DataTable
    Dim dttparamtotalex As New DataTable
    dttseltotalex.Columns.Add("et_datdoc", GetType(Date))
    dttseltotalex.Columns.Add("et_conto", GetType(Integer))
    dttparamtotalex.Columns.Add("ec_magaz2", GetType(Integer))
    dttparamtotalex.Columns.Add("ec_tipork", GetType(String))
    dttparamtotalex.Columns.Add("ec_codart", GetType(String))
    Try
      'In caso di nuovo conferimento aggiorno il numero del conferimento perchè altrimenti lo salva tutto a 0
      If strState = "N" Then
        ' A new record receives year, centre and number; the document number defaults to the
        ' registration number when still 0, and the changes are accepted at once.
        dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_anno") = Anno
        dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_centro") = Centro
        dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_numreg") = Numero
        If NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_numdoc")) = 0 Then
          dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_numdoc") = dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_numreg")
        End If
        dsShared.AcceptChanges()
      End If
      'I controlli precedono i lotti: un salvataggio rifiutato o una cancellazione non creano lotti.
      If strState = "D" Then
        ' Checks come before any lot creation, so a refused save or delete leaves no new lots
        ' behind.
        If Not TestPreCancella() Then
          Return False
        End If
      ElseIf Not TestPreSalva() Then
        'Tolto il test sulla precancella và fatto sulla datareg.
        Return False
      End If
      'Recupero il codice articolo associato al lotto finito(questo lo devo sempre memorizzare ),quindi non controllo il tipo 
      'conferimento.
      If strState <> "D" AndAlso oCldConf.ValCodiceDb(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_codart").ToString, strDittaCorrente, "ARTICO", "S", strCodart, dttart) Then
        ' A lot is created only for articles with lot handling "S" and a lot type above 0. The
        ' selection row carries date and member account; the parameter row carries warehouse 0,
        ' type "M" and the article.
        If (dttart.Rows(0).Item("ar_geslotti").ToString = "S") AndAlso (NTSCShort(dttart.Rows(0).Item("ar_codtlox")) > 0) Then
          dttseltotalex.Rows.Add(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_datareg"), dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_conto"))
          dttparamtotalex.Rows.Add(0, "M", dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_codart"))
          ' The lot creation service sits on the menu object, so oCleComm must be a CLELBMENU
          ' here.
          If CType(oCleComm, CLELBMENU).CreaAnalottiDaDoc(strDittaCorrente, dttseltotalex.Rows(0), dttparamtotalex.Rows(0), cCodiceElemento, strMsg) Then
            dttart = New DataTable
            ' The new lot is looked up by its code and article; only a single match is accepted,
            ' and it sets both cu_lotto and the lot number given to the main load document.
            oCldConf.ValCodiceDb(cCodiceElemento, strDittaCorrente, "ANALOTTIX", "S", "", dttart, NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_codart")))
            If dttart.Rows.Count = 1 Then
              nNum = NTSCInt(dttart.Rows(0).Item("alo_lotto"))
              dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_lotto") = dttart.Rows(0).Item("alo_lotto")
            End If
          Else
            If strMsg <> "" Then
              ThrowRemoteEvent(New NTSEventArgs("", strMsg))
            End If
            ' When lot creation fails, its message is shown and the row keeps lot 0.
            dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_lotto") = 0
          End If
        End If
      End If
      'Qui devo caricare anche il lotto di kesquaglio settandolo sulla variabile comune.
      oCldConf.nLottoSupero = 0
      ' The excess lot number on the data layer is cleared first, so a save without an excess
      ' article does not reuse the previous one.
      dttart = New DataTable
      'Devo caricare il prodotto sul lotto quando è stato superato comunque è definibile anche in fase di apertura.
      If strState <> "D" AndAlso NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_articolosupero")).Trim <> "" Then
        If oCldConf.ValCodiceDb(dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_articolosupero").ToString, strDittaCorrente, "ARTICO", "S", strCodart, dttart) Then
          If (dttart.Rows(0).Item("ar_geslotti").ToString = "S") AndAlso (NTSCShort(dttart.Rows(0).Item("ar_codtlox")) > 0) Then
            ' The selection rows filled for the main article are reused; only the article code
            ' changes to the excess article.
            dttparamtotalex.Rows(0).Item("ec_codart") = dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_articolosupero")
            If CType(oCleComm, CLELBMENU).CreaAnalottiDaDoc(strDittaCorrente, dttseltotalex.Rows(0), dttparamtotalex.Rows(0), cCodiceElementoSup, strMsg) Then
              dttart = New DataTable
              oCldConf.ValCodiceDb(cCodiceElementoSup, strDittaCorrente, "ANALOTTIX", "S", "", dttart, NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0).Item("xx_articolosupero")))
              If dttart.Rows.Count = 1 Then
                nNumsup = NTSCInt(dttart.Rows(0).Item("alo_lotto"))
                oCldConf.nLottoSupero = NTSCInt(dttart.Rows(0).Item("alo_lotto"))
              End If
            Else
              If strMsg <> "" Then
                ThrowRemoteEvent(New NTSEventArgs("", strMsg))
              End If
            End If
          End If
        End If
      End If
      'Cancella il conferimento corrente.
      If strState = "D" Then
        ' On delete, a linked load document (positive cu_rifnumdoc) is opened by its stored type,
        ' year, series and number and deleted too, if exactly one header comes back.
        If (NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_rifnumdoc")) > 0) Then
          If IstanziaVeboll() Then
            Dim dsSharedBoll As New DataSet
            If oCleBoll.ApriDoc(strDittaCorrente, False, NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_riftipork")), NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_rifanno")), NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_rifserie")), NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_rifnumdoc")), dsSharedBoll) Then
              If CType(oCleBoll, CLEMGDOCU).dsShared.Tables("TESTA").Rows.Count = 1 Then
                oCleBoll.SalvaDocumento("D")
              End If
            End If
          End If
        End If
      Else
        ' Pending edits are accepted before the data-layer save.
        dsShared.AcceptChanges()
      End If

      ' The flag is kept only around the data-layer call and is also cleared in the Catch, so the
      ' weight handlers go back to normal after a failure.
      bInSalva = True
      Dim nQtaConf As Decimal = 0
      Dim nQtaSupero As Decimal = 0
      Dim nNumreg As Integer = 0
      Dim nNumregSupero As Integer = 0
      Dim cArtConf As String = ""
      Dim cArtSupero As String = ""
      ' Besides saving, the data layer returns the registration numbers, quantities and articles
      ' for the main and excess parts, which drive the document generation below.
      bRes = oCldConf.SalvaConferimento(dsShared, strState, strMsg, nNumreg, nNumregSupero, nQtaConf, nQtaSupero, cArtConf, cArtSupero)
      bInSalva = False

      If bRes Then
        Me.bHasChanges = False
      End If

      If strMsg <> "" Then
        ThrowRemoteEvent(New NTSEventArgs("", strMsg))
      End If
      ' Document generation is skipped on delete; within it, each quantity is handled only if
      ' positive.
      If strState <> "D" Then
        Dim dtseltotaleuva As New DataSet
        Dim dttcausaleuva As New DataTable
        Dim dttmagaz As New DataTable
        Dim dttconto As New DataTable
        Dim dsparamtotaleuva As New DataTable
        Dim dttartsupero As New DataTable
        dsparamtotaleuva.Columns.Add("tt_codart", GetType(String))
        dsparamtotaleuva.Columns.Add("tt_quant", GetType(Decimal))
        dsparamtotaleuva.Columns.Add("tt_causale", GetType(Decimal))
        dsparamtotaleuva.Columns.Add("tt_lotto", GetType(Integer))
        dsparamtotaleuva.Columns.Add("tt_massavol", GetType(Decimal))
        dsparamtotaleuva.Columns.Add("tt_ubicaz", GetType(String))
        dsparamtotaleuva.Columns.Add("tt_controp", GetType(Integer))
        Dim nTipoDocCarico As Short = 0
        Dim nMagazz As Integer = 0
        Dim nTipobf As Short = 0
        Dim nCodpag As Short = 0
        ' Main-quantity document chain: TABHHPAMC must hold one row for the article with a bill
        ' type above 0, TABTPBF must give a warehouse type above 0, TABMAGA must give a warehouse
        ' account above 0, and the load account must have a payment code above 0. Each missing
        ' link sends its own message, and no document is made.
        If PDB_TipoDocCaricoUVA <> "N" Then ' è impostato il flag perchè il carico automatico sia attivato
          If nQtaConf > 0 Then
            'Controllo che l'articolo da aprire cioè che quello lasciato sul lotto da vendere sia di tipo uva da MERCATO StCat=D
            If oCldConf.LeggiTabellaSemplice(strDittaCorrente, "TABHHPAMC", dtseltotaleuva, False, "pmc_codart = " & CStrSQL(cArtConf), "pmc_codart") Then
              If dtseltotaleuva.Tables(0).Rows.Count = 1 AndAlso NTSCShort(dtseltotaleuva.Tables(0).Rows(0).Item("pmc_tipobf")) > 0 Then
                If oCldConf.ValCodiceDb(NTSCShort(dtseltotaleuva.Tables(0).Rows(0).Item("pmc_tipobf")).ToString, strDittaCorrente, "TABTPBF", "N", strCodart, dttcausaleuva) AndAlso
                   dttcausaleuva.Rows.Count = 1 AndAlso NTSCShort(dttcausaleuva.Rows(0).Item("tb_tmagazz")) > 0 Then
                  'recupero il tipo magazzino che imposterò in testata documento.
                  If oCldConf.ValCodiceDb(NTSCShort(dttcausaleuva.Rows(0).Item("tb_tmagazz")).ToString, strDittaCorrente, "TABMAGA", "N", strCodart, dttmagaz) AndAlso
                     dttmagaz.Rows.Count = 1 AndAlso NTSCInt(dttmagaz.Rows(0).Item("tb_magconto")) > 0 Then
                    'Carico il tipo magazzino che verrà associato al documento che andrò a staccare.
                    nTipoDocCarico = NTSCShort(dttcausaleuva.Rows(0).Item("tb_tmagazz"))
                    'A seconda del tipo doc carico potremmo avere il magazzino associato al tipo magazzino 
                    'o il fornitore(Escluso il cliente in questo caso).
                    If PDB_TipoDocCaricoUVA = "Z" Then
                      ' With type "Z" the warehouse account receives the load; otherwise the
                      ' member account does.
                      nMagazz = NTSCInt(dttmagaz.Rows(0).Item("tb_magconto"))
                    Else
                      nMagazz = NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_conto"))
                    End If
                    If oCldConf.ValCodiceDb(nMagazz.ToString, strDittaCorrente, "ANAGRA", "N", strCodart, dttconto) AndAlso
                       dttconto.Rows.Count = 1 AndAlso NTSCInt(dttconto.Rows(0).Item("an_codpag")) > 0 Then
                      nTipobf = NTSCShort(dtseltotaleuva.Tables(0).Rows(0).Item("pmc_tipobf"))
                      Dim cUbicazioneOfferta As String = ""
                      ' For articles managed by location, the user is asked for the destination; a
                      ' blank answer stores "NONDEFINITA".
                      If oCldConf.ValCodiceDb(cArtConf, strDittaCorrente, "ARTICO", "S", strCodart, dttartsupero) Then
                        If dttartsupero.Rows(0).Item("ar_gesubic").ToString = "S" Then
                          Dim EvSnd = New NTSEventArgs("INPUTBOX", oApp.Tr(Me, 127791079255937500, "Articolo |'" & cArtConf & "'| gestito ad ubicazioni:" & vbCrLf & "Inserire l'ubicazione di destinazione."))
                          ThrowRemoteEvent(EvSnd)
                          If EvSnd.RetValue <> "" Then
                            cUbicazioneOfferta = EvSnd.RetValue
                          Else
                            cUbicazioneOfferta = "NONDEFINITA"
                          End If
                        End If
                      End If
                      ' pmc_acquisto supplies the value used as causale for the row and the
                      ' document header.
                      nCodpag = NTSCShort(dtseltotaleuva.Tables(0).Rows(0).Item("pmc_acquisto"))
                      'carico la form dsparamtotaleuva prevista dalla interconnessione ad eboll.
                      Dim dttrrow As DataRow = dsparamtotaleuva.NewRow
                      ' One parameter row per document: article, quantity, causale, lot number
                      ' from the main lot above, location and counter-entry from the article's
                      ' ar_controa.
                      dttrrow.Item("tt_codart") = cArtConf
                      dttrrow.Item("tt_quant") = nQtaConf
                      dttrrow.Item("tt_causale") = nCodpag
                      dttrrow.Item("tt_massavol") = 0
                      dttrrow.Item("tt_ubicaz") = cUbicazioneOfferta
                      dttrrow.Item("tt_Lotto") = nNum
                      dttrrow.Item("tt_controp") = NTSCInt(dttartsupero.Rows(0).Item("ar_controa"))
                      dsparamtotaleuva.Rows.Add(dttrrow)
                      ' The next number for the load type, series and year of cu_datareg; 0 or
                      ' less skips generation.
                      Dim nNumDoc As Integer = oCldConf.LegNuma(strDittaCorrente, PDB_TipoDocCaricoUVA, PDB_SerieDocMagazzino, NTSCDate(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_datareg")).Year, False)
                      'se non ottengo lo stesso documento allora ne cerco un'altro con lo stesso conto.
                      If nNumDoc > 0 Then
                        If IstanziaVeboll() Then
                          'Se il tipo carico carico esterno al software allora non faccio nessun controllo
                          'sull'esistenza
                          'Controllo se il documento è già esistente se si lo cancello
                          If NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_rifnumdoc")) > 0 Then
                            Dim dsSharedBoll As New DataSet
                            ' A document already linked to this delivery is deleted first and its
                            ' number reused, so re-saving replaces the document rather than adding
                            ' another.
                            If oCleBoll.ApriDoc(strDittaCorrente, False, NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_riftipork")), NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_rifanno")), NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_rifserie")), NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_rifnumdoc")), dsSharedBoll) Then
                              If CType(oCleBoll, CLEMGDOCU).dsShared.Tables("TESTA").Rows.Count = 1 Then
                                oCleBoll.SalvaDocumento("D")
                                nNumDoc = NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_rifnumdoc"))
                              End If
                            End If
                          End If
                          Dim bDocCreato As Boolean = False
                          ' Arguments by position: the warehouse type goes into the warehouse
                          ' slot, the chosen account into the account slot, then bill type and
                          ' causale. nNumDoc is ByRef and may be raised by one inside.
                          GeneraDocMag(NTSCDate(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_datareg")).Year, PDB_SerieDocMagazzino, nNumDoc, _
                                       dsparamtotaleuva, bDocCreato, NTSCDate(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_datareg")), nTipoDocCarico, _
                                       nMagazz, nTipobf, nCodpag, 0)
                          If bDocCreato Then
                            ' After creation, the link is stored both in the database and on row
                            ' 0, and the row's changes are accepted so they do not count as new
                            ' edits.
                            oCldConf.AggiornaRifDoc(strDittaCorrente, PDB_TipoDocCaricoUVA, NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_anno")), PDB_SerieDocMagazzino, nNumDoc, _
                                                    NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_centro")), nNumreg, NTSCDate(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_datareg")).Year)
                            dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_riftipork") = PDB_TipoDocCaricoUVA
                            dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_rifanno") = NTSCDate(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_datareg")).Year
                            dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_rifserie") = PDB_SerieDocMagazzino
                            dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_rifnumdoc") = nNumDoc
                            dsShared.Tables("MOVHHCONF").AcceptChanges()
                          End If
                          ' The parameter table is emptied so the excess document below starts
                          ' with no rows.
                          dsparamtotaleuva.Clear()
                        End If
                      End If
                    Else
                      ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062915124, "Manca il codice pagamento sul fornitore.")))
                    End If
                  Else
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062915124, String.Format("Manca il conto sul magazzino {0} per carico articolo {1} .", dttcausaleuva.Rows(0).Item("tb_tmagazz"), cArtConf))))
                  End If
                Else
                  ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062915125, String.Format("Manca magazzino su tipo bolla fattura {0} per carico articolo {1}.", dtseltotaleuva.Tables(0).Rows(0).Item("pmc_tipobf"), cArtConf))))
                End If
              Else
                ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062915126, String.Format("Manca tipo bolla fattura carico su tabella parametri per articolo {0}.", cArtConf))))
              End If
            Else
              ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062915127, String.Format("Manca tabella parametri per articolo {0}.", cArtConf))))
            End If
          End If
          'Se esiste quantità da analizzare allora faccio carico articolo da analizzare.
          If nQtaSupero > 0 AndAlso oCldConf.LeggiTabellaSemplice(strDittaCorrente, "TABHHPAMC", dtseltotaleuva, False, "pmc_codart = " & CStrSQL(cArtSupero), "pmc_codart") Then
            ' Excess-quantity chain: the same lookups as for the main quantity but on the excess
            ' article, with no messages when a link is missing and no deletion of an earlier
            ' linked document.
            If dtseltotaleuva.Tables(0).Rows.Count = 1 AndAlso NTSCShort(dtseltotaleuva.Tables(0).Rows(0).Item("pmc_tipobf")) > 0 Then
              If oCldConf.ValCodiceDb(NTSCShort(dtseltotaleuva.Tables(0).Rows(0).Item("pmc_tipobf")).ToString, strDittaCorrente, "TABTPBF", "N", strCodart, dttcausaleuva) AndAlso
                 dttcausaleuva.Rows.Count = 1 AndAlso NTSCShort(dttcausaleuva.Rows(0).Item("tb_tmagazz")) > 0 Then
                'recupero il tipo magazzino che imposterò in testata documento.
                If oCldConf.ValCodiceDb(NTSCShort(dttcausaleuva.Rows(0).Item("tb_tmagazz")).ToString, strDittaCorrente, "TABMAGA", "N", strCodart, dttmagaz) AndAlso
                   dttmagaz.Rows.Count = 1 AndAlso NTSCInt(dttmagaz.Rows(0).Item("tb_magconto")) > 0 Then
                  'Carico il tipo magazzino che verrà associato al documento che andrò a staccare.
                  nTipoDocCarico = NTSCShort(dttcausaleuva.Rows(0).Item("tb_tmagazz"))
                  'A seconda del tipo doc carico potremmo avere il magazzino associato al tipo magazzino 
                  'o il fornitore(Escluso il cliente in questo caso).
                  If PDB_TipoDocCaricoUVA = "Z" Then
                    nMagazz = NTSCInt(dttmagaz.Rows(0).Item("tb_magconto"))
                  Else
                    nMagazz = NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_conto"))
                  End If
                  If oCldConf.ValCodiceDb(nMagazz.ToString, strDittaCorrente, "ANAGRA", "N", strCodart, dttconto) AndAlso
                     dttconto.Rows.Count = 1 AndAlso NTSCInt(dttconto.Rows(0).Item("an_codpag")) > 0 Then
                    nTipobf = NTSCShort(dtseltotaleuva.Tables(0).Rows(0).Item("pmc_tipobf"))
                    Dim cUbicazioneOffSup As String = ""
                    If oCldConf.ValCodiceDb(cArtSupero, strDittaCorrente, "ARTICO", "S", strCodart, dttartsupero) Then
                      If dttartsupero.Rows(0).Item("ar_gesubic").ToString = "S" Then
                        Dim EvSnd = New NTSEventArgs("INPUTBOX", oApp.Tr(Me, 127791079255937500, "Articolo |'" & cArtSupero & "'| gestito ad ubicazioni:" & vbCrLf & "Inserire l'ubicazione di destinazione."))
                        ThrowRemoteEvent(EvSnd)
                        If EvSnd.RetValue <> "" Then
                          cUbicazioneOffSup = EvSnd.RetValue
                        Else
                          cUbicazioneOffSup = "NONDEFINITA"
                        End If
                      End If
                    End If
                    nCodpag = NTSCShort(dtseltotaleuva.Tables(0).Rows(0).Item("pmc_acquisto"))
                    'carico la form dsparamtotaleuva prevista dalla interconnessione ad eboll.
                    Dim dttrrowup As DataRow = dsparamtotaleuva.NewRow
                    dttrrowup.Item("tt_codart") = cArtSupero
                    dttrrowup.Item("tt_quant") = nQtaSupero
                    dttrrowup.Item("tt_causale") = nCodpag
                    dttrrowup.Item("tt_massavol") = 0
                    dttrrowup.Item("tt_ubicaz") = cUbicazioneOffSup
                    dttrrowup.Item("tt_Lotto") = nNumsup
                    dttrrowup.Item("tt_controp") = NTSCInt(dttartsupero.Rows(0).Item("ar_controa"))
                    dsparamtotaleuva.Rows.Add(dttrrowup)
                    ' A fresh number is read for the excess document, with the same year and
                    ' series as the main one.
                    Dim nNumDoc As Integer = oCldConf.LegNuma(strDittaCorrente, PDB_TipoDocCaricoUVA, PDB_SerieDocMagazzino, NTSCDate(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_datareg")).Year, False)
                    If nNumDoc > 0 Then
                      If IstanziaVeboll() Then
                        Dim bDocCreato As Boolean = False
                        GeneraDocMag(NTSCDate(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_datareg")).Year, PDB_SerieDocMagazzino, nNumDoc, _
                                     dsparamtotaleuva, bDocCreato, NTSCDate(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_datareg")), nTipoDocCarico, _
                                     nMagazz, nTipobf, nCodpag, 0)
                        If bDocCreato Then
                          oCldConf.AggiornaRifDoc(strDittaCorrente, PDB_TipoDocCaricoUVA, NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_anno")), PDB_SerieDocMagazzino, nNumDoc, _
                                                  NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_centro")), nNumregSupero, NTSCDate(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_datareg")).Year)
                          ' The reference fields are overwritten, so after both documents are
                          ' created row 0 points to the excess one.
                          dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_riftipork") = PDB_TipoDocCaricoUVA
                          dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_rifanno") = NTSCDate(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_datareg")).Year
                          dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_rifserie") = PDB_SerieDocMagazzino
                          dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_rifnumdoc") = nNumDoc
                          dsShared.Tables("MOVHHCONF").AcceptChanges()
                        End If
                        dsparamtotaleuva.Clear()
                      End If
                    End If
                  End If
                End If
              End If
            End If
          End If
          'qui ci finisco quando ho gestito nQtaSupero
        End If
      End If
      Return bRes
    Catch ex As Exception
      ' Cleared again here because the exception may come from inside the data-layer save.
      bInSalva = False
      GestErr(ex, Me)
      Return False
    End Try
  End Function
  ''' <summary>
  ''' Runs the base checks, then requires member, article and, unless the note is exactly "SUPERO",
  ''' a gross weight. All failing checks send their messages, not just the first.
  ''' </summary>
  Public Overrides Function TestPreSalva() As Boolean

    Dim bRes As Boolean = MyBase.TestPreSalva()

    If bRes Then
      Try
        '-- Conto.
        If NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_conto")) = 0 Then
          ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062905123, "Indicare un codice socio diverso da 0 prima di salvare.")))
          bRes = False
        End If

        '-- Solo in codice uva.
        If NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_codart")).Trim = "" Then
          ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062905124, "Indicare un codice uva valido prima di salvare.")))
          bRes = False
        End If

        '-- Lordo diverso da 0.
        If NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_lordo")) = 0 And
          NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_note")).Trim <> "SUPERO" Then
          ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062905125, "Indicare il peso lordo prima di salvare.")))
          bRes = False
        End If
        ' Tare, net and grade are checked only when tare or net is non-zero; with both 0 the
        ' record passes these checks.
        If bRes Then
          '-- Tara diversa da 0 .
          If NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_tara")) <> 0 OrElse
           NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_netto")) <> 0 Then
            ' A zero tare is refused unless zero tare is allowed or the note is "SUPERO".
            If (Not PDB_ConsenteTara0 AndAlso NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_tara")) = 0) And
             NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_note")).Trim <> "SUPERO" Then
              ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062905126, "Indicare la tara prima di salvare.")))
              bRes = False
            End If
            '-- Netto diverso da 0.
            If NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_netto")) = 0 Then
              ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062905127, "Indicare il peso netto prima di salvare.")))
              bRes = False
            End If
            '-- Grado uva diverso da 0.
            If NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_gradouva")) = 0 Then
              ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062905128, "Indicare la gradazione dell'uva prima di salvare.")))
              bRes = False
            End If
          End If
        End If

      Catch ex As Exception

        GestErr(ex, Me)
        bRes = False

      End Try
    End If

    Return bRes

  End Function

  '----------------------------------------------------------------------------------------
  '-- Routine di test preliminare all'eliminazione tramite del documento.
  '----------------------------------------------------------------------------------------
  Public Overridable Function TestPreCancella() As Boolean

    ' Deletion is refused when cu_vinificato is "S"; any other value allows it.
    Dim bRes As Boolean = True

    Try
      'Se documento collegato ad una vinificazione non è cancellabile.
      If NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0).Item("cu_vinificato")) = "S" Then
        ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128661132793615475, "Impossibile eliminare il conferimento in quanto collegato ad una vinificazione automatica.")))
        bRes = False
      End If

    Catch ex As Exception

      GestErr(ex, Me)
      bRes = False

    End Try

    Return bRes

  End Function

  '-------------------------------------------------------------------
  ' Istanzia una una classe specifica di gestione collegata al modulo 
  ' oppure restituisce l'istanza se già caricata.
  '-------------------------------------------------------------------
  Public Overridable Function IstanziaVeboll() As Boolean

    Dim dsLocal As New DataSet
    Dim strWarningMessage As String = ""
    Dim oCreatedObj As Object = Nothing
    Dim bRes As Boolean
    Try
      ' Created once and reused; later calls return True at once.
      If oCleBoll IsNot Nothing Then Return True

      ' The entity is loaded from its library at run time, and a load failure becomes an exception
      ' with the loader's warning.
      If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BE15CONF", "BEVEBOLL", _
        oCreatedObj, strWarningMessage, False) Then Throw New NTSException(
        oApp.Tr(Me, 128607611686875000, "ERRORE in fase di creazione Entity:" & vbCrLf & _
        "|" & strWarningMessage & "|"))

      oCleBoll = oCreatedObj
      ' Its events are forwarded through this object, so prompts raised while generating documents
      ' reach the same interface.
      AddHandler CType(oCleBoll, CLE__BASN).RemoteEvent, AddressOf GestisciEventiEntityBoll

      If Not oCleBoll.Init(oApp, oScript, oCleComm, "", False, "", "") Then
        bRes = False
      ElseIf Not (CType(oCleBoll, CLEMGDOCU)).InitExt() Then
        bRes = False
      Else
        ' A blank document of type "B" is opened and the entity's variables reset, so it is ready
        ' for NuovoDocumento.
        oCleBoll.ApriDoc(strDittaCorrente, True, "B", 0, " ", 0, dsLocal)
        oCleBoll.ResetVar()
        CType(oCleBoll, CLEMGDOCU).bModuloCRM = False
        CType(oCleBoll, CLEMGDOCU).bIsCRMUser = False

        bRes = True

      End If

    Catch ex As Exception

      GestErr(ex, Me)
      bRes = False

    End Try

    ' Dropping the reference after any failure makes the next call try to create the entity again.
    If Not bRes Then oCleBoll = Nothing
    Return bRes

  End Function

  Public Overridable Sub GestisciEventiEntityBoll(ByVal sender As Object, ByRef e As NTSEventArgs)
    Try
      ' e is passed ByRef, so answers set by the interface (RetValue) go back to the document
      ' entity.
      Me.ThrowRemoteEvent(e)
    Catch ex As Exception
      GestErr(ex, Me)
    End Try
  End Sub

  '---------------------------------------------------------------------------------
  '-- Crea bolla su un nuovo script.
  '---------------------------------------------------------------------------------
  Public Overridable Function GeneraDocMag(ByVal nAnno As Integer, ByVal strSerie As String, ByRef lNumdoc As Integer, ByRef dttArt As DataTable, _
                                           ByRef bDocCreato As Boolean, ByVal strData As Date,  _
                                            ByVal nCodmaga As Integer, ByVal lCodconto As Integer, _
                                             ByVal nCodtpbf As Integer, ByVal nCodcausale As Integer, _
                                            ByVal nPartita As Integer) As Boolean

    ' Overload with no unloading causale: passes 0 for it.
    Return GeneraDocMag(nAnno, strSerie, lNumdoc, dttArt, bDocCreato, strData, nCodmaga, lCodconto, nCodtpbf, nCodcausale, nPartita, 0)

  End Function

  Public Overridable Function GeneraDocMag(ByVal nAnno As Integer, ByVal strSerie As String, ByRef lNumdoc As Integer, ByRef dttArt As DataTable, _
                                           ByRef bDocCreato As Boolean, ByVal strData As Date,  _
                                            ByVal nCodmaga As Integer, ByVal lCodconto As Integer, _
                                             ByVal nCodtpbf As Integer, ByVal nCodcausale As Integer, _
                                            ByVal nPartita As Integer, ByVal nCodcausaleScarico As Integer) As Boolean

    '-------------------
    Dim bRes As Boolean = False
    Dim i As Integer = 0
    Dim nNumrec As Integer = -1
    Dim bRecOk As Boolean = False
    '-------------------
    Try

      ' If the number is taken it is raised once, without rechecking: 57 taken becomes 58. lNumdoc
      ' is ByRef, so the caller stores the number actually used.
      If oCldConf.EsisteDoc(strDittaCorrente, PDB_TipoDocCaricoUVA, nAnno, strSerie, lNumdoc) Then lNumdoc += 1

      ' The new document uses PDB_TipoDocCaricoUVA as its type whatever the caller passes; the
      ' header is filled only after creation succeeds.
      If oCleBoll.NuovoDocumento(strDittaCorrente, PDB_TipoDocCaricoUVA, nAnno, strSerie, lNumdoc, "") Then
        'Setta il flag di costruzione del documento da precedente attivo.
        CType(oCleBoll, CLEMGDOCU).bInNuovoDocSilent = True
        ' A header failure leaves the Try with bRes False, so nothing is saved.
        If Not GeneraDocMag_SettaTestata(strData.ToShortDateString, nCodmaga, lCodconto, nCodtpbf, nCodcausale, nPartita, nCodcausaleScarico) Then
          Exit Try
        End If

        'Dice al documento di disabilitare certi check di cui non c'è la necessità 
        'in procedure di acquisizione automatica.
        CType(oCleBoll, CLEMGDOCU).bInCreaDocDaGnor = True
        ' These switches turn off the entity's interactive checks (cost, stock, discount, earlier
        ' dates) during automatic creation.
        CType(oCleBoll, CLEMGDOCU).strTestSottoCosto = "N"
        CType(oCleBoll, CLEMGDOCU).strTestEsist = "N"
        CType(oCleBoll, CLEMGDOCU).bTestEsistPerComm = False
        CType(oCleBoll, CLEMGDOCU).strTestScomin = "N"
        CType(oCleBoll, CLEMGDOCU).strTestEsist = "N"
        CType(oCleBoll, CLEMGDOCU).bDisabilitaCheckDateAnteriori = True
        CType(oCleBoll, CLEMGDOCU).bNoDatValDistinta = True

        'Carica le righe.
        For i = 0 To dttArt.Rows.Count - 1
          bRecOk = False
          nNumrec += 1
          ' Row results are not checked; a row dropped by the writer simply does not appear in the
          ' saved document.
          GeneraDocMag_ScriviRigaDoc(i, dttArt.Rows(i), nCodmaga, nCodcausale)
        Next

        ' Totals are computed before the save.
        GeneraDocMag_SettaPiede()

        '-- Se ok salva.
        If oCleBoll.SalvaDocumento("N") Then
          ' bDocCreato is set only on a successful save; it tells SalvaConferimento whether to
          ' store the link.
          bDocCreato = True
          bRes = True
        End If
      End If
    Catch ex As Exception
      GestErr(ex, Me)
      bRes = False
    End Try
    Return bRes

  End Function

  '---------------------------------------------------------------------------------
  '-- Setta la testata del documento che è stato creato in automatico per fatture
  '-- differite.
  '-----------------------------------------------------------------------------
  Public Overridable Function GeneraDocMag_SettaTestata(ByVal strDatainv As String, _
                                                         ByVal nCodmaga As Integer, _
                                                          ByVal lCodconto As Integer, _
                                                           ByVal nCodtpbf As Integer, _
                                                            ByVal nCodcausale As Integer, _
                                                             ByVal nPartita As Integer, _
                                                              ByVal nCodcausaleScarico As Integer) As Boolean

    Try
      'Controllo disabilitato in fase di creazione documento da normal_doc
      CType(oCleBoll, CLEMGDOCU).bDocEmesso = False
      ' The document-issued flag is lowered only while the account is written and raised again
      ' right after.
      CType(oCleBoll, CLEMGDOCU).dttET.Rows(0).Item("et_conto") = lCodconto
      CType(oCleBoll, CLEMGDOCU).bDocEmesso = True

      CType(oCleBoll, CLEMGDOCU).dttET.Rows(0).Item("et_tipobf") = nCodtpbf
      CType(oCleBoll, CLEMGDOCU).dttET.Rows(0).Item("et_causale") = nCodcausale
      CType(oCleBoll, CLEMGDOCU).dttET.Rows(0).Item("et_causcap") = nCodcausaleScarico
      CType(oCleBoll, CLEMGDOCU).dttET.Rows(0).Item("et_magaz") = nCodmaga
      CType(oCleBoll, CLEMGDOCU).dttET.Rows(0).Item("et_datdoc") = strDatainv
      CType(oCleBoll, CLEMGDOCU).dttET.Rows(0).Item("et_dtiniz") = strDatainv
      CType(oCleBoll, CLEMGDOCU).dttET.Rows(0).Item("et_ultagg") = Now()
      CType(oCleBoll, CLEMGDOCU).dttET.Rows(0).Item("et_opnome") = oApp.User.Nome

      'Associazione partite.
      CType(oCleBoll, CLEMGDOCU).dttET.Rows(0).Item("et_numpar") = nPartita
      ' The batch year is copied from the document's own year.
      CType(oCleBoll, CLEMGDOCU).dttET.Rows(0).Item("et_annpar") = CType(oCleBoll, CLEMGDOCU).dttET.Rows(0).Item("et_anno")

      ' The two season settings are written only when that flag bit is set in the company's
      ' modules value.
      If (ModuliDittaDitt(strDittaCorrente) And 4) <> 0 Then

        CType(oCleBoll, CLEMGDOCU).dttET.Rows(0).Item("et_annotco") = NTSCInt(oCldConf.GetSettingBus("BSMGINVF", "OPZIONI", ".", "AnnoTCO", "0", " ", "0"))
        CType(oCleBoll, CLEMGDOCU).dttET.Rows(0).Item("et_codstag") = NTSCInt(oCldConf.GetSettingBus("BSMGINVF", "OPZIONI", ".", "StagioneTCO", "0", " ", "0"))

      End If

      Return True
    Catch ex As Exception
      GestErr(ex, Me)
      Return False
    End Try

  End Function

  '---------------------------------------------------------------------------------
  '-- Carica una riga di dettaglio in un documento di magazzino.
  '---------------------------------------------------------------------------------
  Public Overridable Function GeneraDocMag_ScriviRigaDoc(ByVal i As Integer, ByVal dtrArt As DataRow, ByVal nCodmaga As Integer, ByVal nCodcausale As Integer) As Boolean

    ' Overload for ordinary rows, with production unloading off.
    Return GeneraDocMag_ScriviRigaDoc(i, dtrArt, nCodmaga, nCodcausale, False)
  End Function

  Public Overridable Function GeneraDocMag_ScriviRigaDoc(ByVal i As Integer, ByVal dtrArt As DataRow, ByVal nCodmaga As Integer, ByVal nCodcausale As Integer, ByVal RigaScaricoProduzione As Boolean) As Boolean
    '------------------------------
    Dim bRes As Boolean = False
    Dim nRigaDoc As Integer = 0
    Dim dQta As Decimal = 0
    Dim dPrezzo As Decimal = 0
    Dim nCauDoc As Integer = 0
    Dim dtrNuova As DataRow = Nothing
    '------------------------------
    Try
      Try
        If Not RigaScaricoProduzione Then
          'Numero riga.
          nRigaDoc = i + 1
          dQta = NTSCDec(dtrArt.Item("tt_quant"))
          dPrezzo = 0
          nCauDoc = nCodcausale
          ' Marks row import as active on the entity; the Finally block clears it.
          CType(oCleBoll, CLEMGDOCU).bInImportRigheOrd = True
          CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Add(CType(oCleBoll, CLEMGDOCU).dttEC.NewRow)
          dtrNuova = CType(oCleBoll, CLEMGDOCU).dttEC.Rows(CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Count - 1)
          With CType(oCleBoll, CLEMGDOCU).dttEC.Rows(CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Count - 1)
            .Item("codditt") = "."
            .Item("codditt") = strDittaCorrente
            .Item("ec_riga") = nRigaDoc
            .Item("ec_magaz") = nCodmaga
            .Item("ec_causale") = dtrArt.Item("tt_causale")
            .Item("ec_codart") = dtrArt.Item("tt_codart")
            .Item("ec_fase") = 0
            .Item("ec_quant") = dQta
            .Item("ec_prezzo") = dPrezzo
            .Item("ec_lotto") = dtrArt.Item("tt_lotto")
            .Item("ec_hhmassavol") = dtrArt.Item("tt_massavol")
            .Item("ec_ubicaz") = dtrArt.Item("tt_ubicaz")
            .Item("ec_controp") = dtrArt.Item("tt_controp")
            .Item("ec_commeca") = 0
            ' Standard VAT and counter-entry codes fill in only when the row still holds 0 after
            ' its other columns are set.
            If NTSCInt(.Item("ec_codiva")) = 0 Then
              .Item("ec_codiva") = nCodivaStd
            End If
            If NTSCInt(.Item("ec_controp")) = 0 Then
              .Item("ec_controp") = nContropStd
            End If
          End With
          ' The customisation hook may change the row or refuse it; a refused row is deleted
          ' before it is stored.
          If Not GeneraDocMagScriviRigaDoc_Pers(CType(oCleBoll, CLEMGDOCU).dttEC.Rows(CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Count - 1), _
                                          dtrArt) Then

            CType(oCleBoll, CLEMGDOCU).dttEC.Rows(CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Count - 1).Delete()
            bRes = False

          Else
            ' The entity stores the last row; if it refuses, the row is deleted.
            If Not CType(oCleBoll, CLEMGDOCU).RecordSalva(CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Count - 1, False) Then
              CType(oCleBoll, CLEMGDOCU).dttEC.Rows(CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Count - 1).Delete()
              bRes = False
            Else
              bRes = True
            End If
          End If
        Else
          ' Production unloading row: written into the component table with the header's component
          ' warehouse, and deleted with its changes accepted when the entity refuses it.
          CType(oCleBoll, CLEMGDOCU).dtrHT = CType(oCleBoll, CLEMGDOCU).dttEC.Rows(0)
          dQta = NTSCDec(dtrArt.Item("tt_quant"))
          CType(oCleBoll, CLEMGDOCU).bInImportRigheDiba = True
          CType(oCleBoll, CLEMGDOCU).dttECIMP.Rows.Add(CType(oCleBoll, CLEMGDOCU).dttECIMP.NewRow)
          dtrNuova = CType(oCleBoll, CLEMGDOCU).dttECIMP.Rows(CType(oCleBoll, CLEMGDOCU).dttECIMP.Rows.Count - 1)
          With CType(oCleBoll, CLEMGDOCU).dttECIMP.Rows(CType(oCleBoll, CLEMGDOCU).dttECIMP.Rows.Count - 1)
            .Item("codditt") = "."
            .Item("codditt") = strDittaCorrente
            .Item("ec_magaz") = NTSCInt(CType(oCleBoll, CLEMGDOCU).dttET.Rows(0).Item("et_magimp"))
            .Item("ec_magaz2") = 0
            .Item("ec_codart") = NTSCStr(dtrArt.Item("tt_codart"))
            .Item("ec_flprznet") = "N"
            .Item("ec_umprz") = "N"
            .Item("ec_fase") = 0
            .Item("ec_misura1") = 0
            .Item("ec_misura2") = 0
            .Item("ec_misura3") = 0
            .Item("ec_colli") = 0
            .Item("ec_quant") = dQta
            .Item("ec_note") = ""
            .Item("ec_prriga") = i
            .Item("ec_lotto") = dtrArt.Item("tt_lotto")
            .Item("ec_hhmassavol") = dtrArt.Item("tt_massavol")
          End With
          If Not CType(oCleBoll, CLEMGDOCU).CorpoImpRecordSalva(CType(oCleBoll, CLEMGDOCU).dttECIMP.Rows.Count - 1, False) Then
            CType(oCleBoll, CLEMGDOCU).bInImportRigheDiba = False
            CType(oCleBoll, CLEMGDOCU).dttECIMP.Rows(CType(oCleBoll, CLEMGDOCU).dttECIMP.Rows.Count - 1).Delete()
            CType(oCleBoll, CLEMGDOCU).dttECIMP.AcceptChanges()
          End If
        End If
      Catch ex As Exception
        ' On an error the new row is deleted, unless it is already deleted or detached, so no
        ' half-filled row remains.
        If dtrNuova IsNot Nothing AndAlso dtrNuova.RowState <> DataRowState.Deleted AndAlso dtrNuova.RowState <> DataRowState.Detached Then dtrNuova.Delete()
        GestErr(ex, Me)
        bRes = False
      End Try
    Finally
      ' Always resets the ordinary-row import flag, whichever path ran and whether or not it
      ' failed.
      CType(oCleBoll, CLEMGDOCU).bInImportRigheOrd = False
    End Try
    Return bRes

  End Function

  Public Overridable Function GeneraDocMagScriviRigaDoc_Pers(ByRef dtrNew As DataRow, ByRef dtrOld As DataRow) As Boolean

    ' Extension point for changing a generated row or refusing it; this version accepts every row.
    Dim bRes As Boolean = False

    Try
      bRes = True
    Catch ex As Exception
      GestErr(ex, Me)
      bRes = False
    End Try
    Return bRes
  End Function


  '---------------------------------------------------------------------------------
  '-- Setta il piede del documento che è stato creato in automatico per
  '-- fatture differite.
  '---------------------------------------------------------------------------------
  Public Overridable Function GeneraDocMag_SettaPiede() As Boolean

    Dim bRes As Boolean = False

    Try
      ' Lets the document entity compute its totals before GeneraDocMag saves it.
      CType(oCleBoll, CLEMGDOCU).CalcolaTotali()
      bRes = True
    Catch ex As Exception
      GestErr(ex, Me)
      bRes = False
    End Try
    Return bRes

  End Function


End Class
