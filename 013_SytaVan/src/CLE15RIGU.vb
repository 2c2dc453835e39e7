' Manages one delivery document held in the MOVHHCONF table of dsShared, plus building a warehouse
' document from it. ApriDoc loads the dataset through oCldConf, attaches ColumnChanging and
' ColumnChanged handlers, and recomputes availability for the article already on the document.
' Every later edit to a column goes through BeforeColUpdate_MOVHHCONF and
' AfterColUpdate_MOVHHCONF, which use reflection to call a public BeforeColUpdate_/AfterColUpdate_
' method named after the column. Those methods read and write the xx_ figures in row 0, which
' TrovaAbbinamento fills in, and TestPreSalva checks them before saving. A timer polls an HTTP
' device for a reading and reports it as an AGGGRADO event. GeneraDocMag writes rows into
' oCleBoll, which IstanziaVeboll must create first.
Imports Bnveboll
Imports Bn__std
Imports Bnmgdocu
Imports System.Math
Imports System.Threading
Imports System.Net

''' <summary>
''' Almost every method reads or writes Rows(0) of MOVHHCONF in dsShared and filters by
''' strDittaCorrente, so ApriDoc (or an equivalent load) must have run before edits, checks or
''' saves.
''' </summary>
Public Class CLE15RIGU
    Inherits CLE__BASE
    '
    Public bNew As Boolean
    '
    Public oCldConf As CLD15RIGU
    ''' <summary>
    ''' Stays Nothing until IstanziaVeboll succeeds. GeneraDocMag and its helpers use it directly,
    ''' so IstanziaVeboll must have returned True before any of them is called.
    ''' </summary>
    Public oCleBoll As CLEVEBOLL
    ''' <summary>
    ''' Set back to 0 each time ApriDoc opens a document.
    ''' </summary>
    Public NumMovimentoSupero As Integer = 0
    ''' <summary>
    ''' While True, BeforeColUpdate_cu_lordo and BeforeColUpdate_cu_netto skip all their checks and
    ''' prompts, so weights can be written without questions or resets.
    ''' </summary>
    Public bInSalva As Boolean = False
    ''' <summary>
    ''' Filled per collection centre by LeggiRegistroBilancia. While it is empty,
    ''' LetturaGradoRifrattometro returns without any network call.
    ''' </summary>
    Public PDB_IndirizzoIPRifrattometro As String = ""
    ''' <summary>
    ''' LeggiRegistro assigns the setting's string to this Boolean, so the default "-1" becomes True
    ''' and "0" would become False.
    ''' </summary>
    Public PDB_AttivaModifiche As Boolean = False
    ''' <summary>
    ''' Defaults to False. When True, a gross weight also sets tara to 0 and netto to the gross
    ''' value, and TestPreSalva accepts a zero tara.
    ''' </summary>
    Public PDB_ConsenteTara0 As Boolean = False
    ''' <summary>
    ''' LeggiRegistro never leaves this empty: a blank setting is turned into a single space.
    ''' </summary>
    Public PDB_SerieDocMagazzino As String = ""
    Public PDB_TipoStampaDocumento As String = ""
    ''' <summary>
    ''' Document type used by GeneraDocMag both to test whether a number is taken and to open the
    ''' new warehouse document. It defaults to "Z".
    ''' </summary>
    Public PDB_TipoDocCaricoUVA As String = ""
    '
    Public nCodivaStd As Integer = 0
    ''' <summary>
    ''' Both codes come from the BSMGINVF settings and are reset to 0 by LeggiRegistro when they are
    ''' not found in TABCIVA or TABCOVE. GeneraDocMag_ScriviRigaDoc uses them for rows whose
    ''' ec_codiva or ec_controp is 0.
    ''' </summary>
    Public nContropStd As Integer = 0
    '
    Private Moduli_P As Integer = 512
    Public ReadOnly Property Moduli() As Integer
        Get
            Moduli = Moduli_P
        End Get
    End Property
    Private ModuliExt_P As Integer = 0
    Public ReadOnly Property ModuliExt() As Integer
        Get
            ModuliExt = ModuliExt_P
        End Get
    End Property
    Private ModuliSup_P As Integer = 0
    Public ReadOnly Property ModuliSup() As Integer
        Get
            ModuliSup = ModuliSup_P
        End Get
    End Property
    Private ModuliSupExt_P As Integer = 0
    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            ModuliSupExt = ModuliSupExt_P
        End Get
    End Property

    Private ModuliPtn_P As Integer = 0
    Public ReadOnly Property ModuliPtn() As Integer
        Get
            ModuliPtn = ModuliPtn_P
        End Get
    End Property
    Private ModuliPtnExt_P As Integer = 0
    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            ModuliPtnExt = ModuliPtnExt_P
        End Get
    End Property
    '
    '---------------------- area gestione bilancia ----------------------
    Private mCentroRaccolta As Short
    '
    Public Property CentroRaccolta() As Short
        Get
            CentroRaccolta = mCentroRaccolta
        End Get
        Set(ByVal Values As Short)
            mCentroRaccolta = Values
            ' Each change of centre reloads the device address for that centre. For example,
            ' setting 3 reads the key PDB_IndirizzoIPRifrattometro3, so the next timer tick polls
            ' that centre's device.
            Me.LeggiRegistroBilancia(mCentroRaccolta)
        End Set
    End Property
    '
    Private tmBilancia As Timer
    ''' <summary>
    ''' The timer built by AttivaTimer calls LetturaGradoRifrattometro, not
    ''' LetturaPesoBilanciaProva. System.Threading.Timer runs it on a thread-pool thread, so its
    ''' events are raised off the caller's thread.
    ''' </summary>
    Private tmDelegate As TimerCallback = New TimerCallback(AddressOf LetturaGradoRifrattometro)
    '----------------------------------------------------------------------------

    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bFiller1 As Boolean, ByVal strFiller1 As String, ByVal strFiller2 As String) As Boolean
        ' The name is replaced only while it is still "BD__BASE", so a subclass that set its own
        ' name keeps it. This has to happen before MyBase.Init.
        If strNomeDal = "BD__BASE" Then
            strNomeDal = "BD15RIGU"
        End If
        ' The caller's two filler strings and flag are not passed on: the base always gets False
        ' and empty strings.
        MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, False, "", "")
        ' Crea l'oggetto clase per gestire le queries e istanzia i dati conf
        oCldConf = ocldBase
        ' oCldConf is the base data-layer object seen as CLD15RIGU, and it needs oApp before any
        ' of its queries can run.
        oCldConf.Init(oApp)
        ' The result of MyBase.Init is not checked. True comes back whenever no exception escapes.
        Init = True
    End Function

    ''' <summary>
    ''' Discards unsaved edits by rolling MOVHHCONF back to its last AcceptChanges, which is the
    ''' state ApriDoc left. Exceptions are swallowed without GestErr and give False. When dsShared
    ''' is Nothing it still clears bHasChanges and returns True.
    ''' </summary>
    Public Overridable Function RipristinaConferimento() As Boolean
        Dim b As Boolean = False
        Try
            If dsShared IsNot Nothing Then
                ' RejectChanges also drops rows added since the last AcceptChanges, such as the
                ' header added by NuovoDocumento.
                dsShared.Tables("MOVHHCONF").RejectChanges()
                ' The Contains test comes first because DataTableCollection.Remove throws when the
                ' named table is absent.
                If dsShared.Tables.Contains("RIEPILOGO") Then
                    dsShared.Tables.Remove("RIEPILOGO")
                End If
            End If
            bHasChanges = False
            b = True
        Catch ex As Exception
        End Try
        RipristinaConferimento = b
    End Function

    ''' <summary>
    ''' The other methods here only read Rows(0), so the header added here is the one they use only
    ''' when MOVHHCONF was empty before. Columns not set below take the default values that ApriDoc
    ''' set.
    ''' </summary>
    Public Overridable Function NuovoDocumento(ByVal nAnno As Integer, ByVal lNumdoc As Integer, ByVal dDataDoc As Date) As Boolean
        '---------------------------------------------------------------------------
        ' Funzione richiamata all'apertura di un nuovo documento
        '---------------------------------------------------------------------------
        Try
            ' Aggiunge una nova testata
            dsShared.Tables("MOVHHCONF").Rows.Add(dsShared.Tables("MOVHHCONF").NewRow)
            ' Count - 1 addresses the row just appended. The same index is used for each of the
            ' four key fields.
            dsShared.Tables("MOVHHCONF").Rows(dsShared.Tables("MOVHHCONF").Rows.Count - 1)("codditt") = strDittaCorrente
            dsShared.Tables("MOVHHCONF").Rows(dsShared.Tables("MOVHHCONF").Rows.Count - 1)("cu_anno") = nAnno
            dsShared.Tables("MOVHHCONF").Rows(dsShared.Tables("MOVHHCONF").Rows.Count - 1)("cu_numreg") = lNumdoc
            dsShared.Tables("MOVHHCONF").Rows(dsShared.Tables("MOVHHCONF").Rows.Count - 1)("cu_datareg") = dDataDoc
            ' Both flags are raised, so a caller sees unsaved changes even if the user edits
            ' nothing more.
            bHasChanges = True
            bNew = True
            NuovoDocumento = True
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            NuovoDocumento = False
        End Try
    End Function
    Public Overridable Function LeggiCentriRaccolta(ByRef dttCentri As DataTable) As Boolean
        Try
            ' Fills the caller's table with the centres for the current company. Any exception is
            ' reported through GestErr and gives False.
            LeggiCentriRaccolta = oCldConf.LeggiCentriRaccolta(strDittaCorrente, dttCentri)

        Catch ex As Exception
            Call GestErr(ex, Me, "")
            LeggiCentriRaccolta = False
        End Try
    End Function
    '
    Public Overridable Function NuovoNumero(ByVal CentroRaccolta As Integer, ByVal AnnoConferimento As Integer) As Integer
        'Chiamato quando in HH.Conf si clicca sul bottone nuovo
        Try
            ' A result of 0 means the lookup failed.
            NuovoNumero = oCldConf.NuovoNumero(strDittaCorrente, CentroRaccolta, AnnoConferimento)
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            NuovoNumero = 0
        End Try
    End Function
    '
    Public Overridable Function RiepilogoSocioStampa(ByRef TotConferito As Decimal, ByRef TotDisponibile As Decimal) As Boolean
        '
        RiepilogoSocioStampa = False
        ' The outputs are zeroed before the query, so a caller gets 0 and 0 whenever the call
        ' fails.
        TotConferito = 0
        TotDisponibile = 0
        Try
            ' The document key (year, centre, number) is taken from header row 0, so a document
            ' must be open.
            RiepilogoSocioStampa = oCldConf.LetturaSituazioneSocioStampa(strDittaCorrente, NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0)("cu_anno")), NTSCShort(dsShared.Tables("MOVHHCONF").Rows(0)("cu_centro")), NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0)("cu_numreg")), TotConferito, TotDisponibile)
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            RiepilogoSocioStampa = False
        End Try
    End Function
    '    
    Public Overridable Function TrovaAbbinamento(ByVal lConto As Integer, ByVal sCodArt As String, ByVal bUvaDoc As Boolean, ByVal lResa As Integer, ByVal iSupero As Short, ByRef Codart As String, ByVal bApriDoc As Boolean) As Boolean
        ' Computes xx_disponibile, xx_consegnato, xx_superoammesso and xx_Residuo in row 0 for
        ' member lConto and article sCodArt. When bApriDoc is False it also refuses a member whose
        ' remaining quantity is below 1. On any refusal it blanks those fields and Codart, so the
        ' caller can write the empty code back. bUvaDoc selects the per-member quota path;
        ' otherwise availability comes from the yield.
        Dim dQta As Decimal, dConsegnatoPrincipale As Decimal = 0, dConsegnatoSecondario As Decimal = 0
        Dim i As Integer
        Dim bUsaArtPrinc As Boolean
        Dim strArtPrinc As String
        '
        TrovaAbbinamento = False
        Try
            '
            If bUvaDoc Then
                ' Index 0 is queried first. If it returns 0, indexes 1 to 5 are tried in turn, so
                ' at most six queries run.
                dQta = oCldConf.QtaDisponibile(strDittaCorrente, lConto, sCodArt, bUvaDoc, 0)
                i = 1
                bUsaArtPrinc = False
                Do While dQta = 0
                    dQta = oCldConf.QtaDisponibile(strDittaCorrente, lConto, sCodArt, bUvaDoc, i)
                    bUsaArtPrinc = True
                    i = i + 1
                    ' Trace: indexes 0 to 5 all return 0. After the query for 5, i becomes 6 and
                    ' dQta is set to -1, which ends the loop and means no link was found. A
                    ' nonzero result at any index ends the loop earlier, with bUsaArtPrinc True.
                    If i = 6 And dQta = 0 Then dQta = -1
                Loop
                '
                If dQta = -1 Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964791, "L'articolo scelto |" & Codart & "| non è abbinato a questo socio.")))
                    TrovaAbbinamento = False
                Else
                    dConsegnatoPrincipale = 0 : dConsegnatoSecondario = 0
                    ' Only reached when the quantity came from a fallback index. In that case dQta
                    ' is replaced by the secondary delivered quantity, but only when the principal
                    ' article already has a positive delivered quantity.
                    If bUsaArtPrinc Then
                        strArtPrinc = oCldConf.ConsegnatoPrincipale(strDittaCorrente, lConto, sCodArt, NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0)("cu_anno")), dConsegnatoPrincipale, dConsegnatoSecondario)
                        If strArtPrinc <> "" Then
                            dsShared.Tables("MOVHHCONF").Rows(0)("xx_articoloprincipale") = strArtPrinc
                            dsShared.Tables("MOVHHCONF").Rows(0)("xx_ConsegnatoPrincipale") = dConsegnatoPrincipale
                            If dConsegnatoPrincipale > 0 Then
                                dQta = dConsegnatoSecondario
                            End If
                        End If
                    End If
                    dsShared.Tables("MOVHHCONF").Rows(0)("xx_disponibile") = dQta
                    ' The principal article's delivered quantity is added to this article's own
                    ' delivered total, so both count against the same availability.
                    dsShared.Tables("MOVHHCONF").Rows(0)("xx_consegnato") = oCldConf.ConsegnatoContoArticolo(strDittaCorrente, lConto, sCodArt, NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0)("cu_anno"))) + dConsegnatoPrincipale
                    ' The allowed excess is a percentage of availability, rounded half away from
                    ' zero. For example, 1250 at 10% gives 125, and 1255 at 10% gives 125.5, which
                    ' rounds to 126.
                    dsShared.Tables("MOVHHCONF").Rows(0)("xx_Superoammesso") = Math.Round(((dQta * iSupero) / 100), 0, MidpointRounding.AwayFromZero)
                    ' Residuo is availability minus delivered. For example, 1250 - 1000 = 250,
                    ' which leaves room for 250 plus the 125 excess in BeforeColUpdate_cu_netto.
                    dsShared.Tables("MOVHHCONF").Rows(0)("xx_Residuo") = NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0)("xx_Disponibile")) - NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0)("xx_Consegnato"))
                    ' When an existing document is being opened (bApriDoc True), an exhausted
                    ' quota is not refused, so the saved document can still be shown.
                    If bApriDoc = False Then
                        If NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0)("xx_Residuo")) < 1 Then
                            ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964792, "Quantità disponibile per il socio esaurita.")))
                            TrovaAbbinamento = False
                        Else
                            TrovaAbbinamento = True
                        End If
                    Else
                        TrovaAbbinamento = True
                    End If
                End If
            Else
                'UVA DA TAVOLA
                dQta = oCldConf.QtaDisponibile(strDittaCorrente, lConto, sCodArt, bUvaDoc, 0)
                '
                If dQta = 0 Then
                    ' In this path a zero quantity means no link, because no fallback indexes are
                    ' tried.
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964791, "L'articolo scelto |" & Codart & "| non è abbinato a questo socio.")))
                    TrovaAbbinamento = False
                Else
                    ' Availability comes from the quantity and the yield. For example, 5000 /
                    ' 10000 * 120 = 60. No excess value is computed in this path.
                    dsShared.Tables("MOVHHCONF").Rows(0)("xx_disponibile") = (dQta / 10000) * lResa
                    dsShared.Tables("MOVHHCONF").Rows(0)("xx_consegnato") = oCldConf.ConsegnatoContoArticolo(strDittaCorrente, lConto, sCodArt, NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0)("cu_anno")))
                    dsShared.Tables("MOVHHCONF").Rows(0)("xx_Residuo") = NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0)("xx_disponibile")) - NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0)("xx_Consegnato"))
                    If bApriDoc = False Then
                        If NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0)("xx_residuo")) < 1 Then
                            ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964792, "Quantità disponibile per il socio esaurita.")))
                            TrovaAbbinamento = False
                        Else
                            TrovaAbbinamento = True
                        End If
                    Else
                        TrovaAbbinamento = True
                    End If
                End If
            End If
            ' A refusal leaves no stale figures from a previous article in row 0. Codart is ByRef,
            ' so the caller also receives an empty code.
            If Not TrovaAbbinamento Then
                'Se trova abbinamento porti fuori il codart sennò va a blanck!
                dsShared.Tables("MOVHHCONF").Rows(0)("xx_codart") = ""
                Codart = ""
                dsShared.Tables("MOVHHCONF").Rows(0)("xx_disponibile") = 0
                dsShared.Tables("MOVHHCONF").Rows(0)("xx_consegnato") = 0
                dsShared.Tables("MOVHHCONF").Rows(0)("xx_Residuo") = 0
                dsShared.Tables("MOVHHCONF").Rows(0)("xx_articoloprincipale") = ""
                dsShared.Tables("MOVHHCONF").Rows(0)("xx_ConsegnatoPrincipale") = 0
                dsShared.Tables("MOVHHCONF").Rows(0)("xx_superoammesso") = 0
            End If
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            TrovaAbbinamento = False
        End Try
    End Function
    '
    Public Overridable Function ApriDoc(ByVal strDitta As String, ByVal bNew As Boolean, ByVal nAnno As Integer, ByVal lCentro As Integer, ByVal lNumdoc As Integer, ByRef ds As DataSet) As Boolean
        ' Opens a document into ds and makes it the shared dataset. It sets the current company,
        ' loads the data, sets column defaults, moves the column-change handlers from the old
        ' dataset to the new one, and recomputes availability for the stored article. A failed
        ' load returns False before dsShared is replaced, so the previous document stays bound.
        Dim bRet As Boolean = False, bTrovatoAbbinamento As Boolean = False, strCodart As String
        Dim strDescrArt As String = ""
        '
        Try
            ' La ditta corrente deve essere SEMPRE persistente, perchè inserita come parametro nella query di lettura ad apertura documento
            strDittaCorrente = strDitta
            '
            ' Legge i dati dal DB <dsShared>
            bRet = oCldConf.ApriDocumento(strDitta, bNew, nAnno, lCentro, lNumdoc, ds)
            ' Defaults read from the database are applied first, and the explicit defaults below
            ' override them.
            oCldConf.SetTableDefaultValueFromDB("MOVHHCONF", ds)
            With ds.Tables("MOVHHCONF")
                .Columns("codditt").DefaultValue = strDittaCorrente
                .Columns("cu_flagcontolavoro").DefaultValue = "N"
                .Columns("cu_vinificato").DefaultValue = "N"
                ' Both date defaults are fixed as text at opening time, so a row added later gets
                ' the time the document was opened, not the time it was added.
                .Columns("cu_datadoc").DefaultValue = Date.Now.ToString
                .Columns("cu_datareg").DefaultValue = Date.Now.ToString
                .Columns("cu_qualitauva").DefaultValue = "O"
                .Columns("cu_tipodoc").DefaultValue = "B"
                .Columns("cu_unmis").DefaultValue = ""
                .Columns("cu_note").DefaultValue = ""
            End With
            '
            Me.bNew = False
            If Not bRet Then Return False
            '
            ' Cancella i riferimenti agli eventi dell'DS precedente (caso del multidocumento)
            If dsShared IsNot Nothing Then
                ' Without this, opening a second document would leave the old table still calling
                ' these handlers alongside the new one.
                RemoveHandler dsShared.Tables("MOVHHCONF").ColumnChanging, AddressOf BeforeColUpdate_MOVHHCONF
                RemoveHandler dsShared.Tables("MOVHHCONF").ColumnChanged, AddressOf AfterColUpdate_MOVHHCONF
            End If
            dsShared = ds

            ' Intercetta gli eventi <ColumnChanging> e <ColumnChanged>
            AddHandler dsShared.Tables("MOVHHCONF").ColumnChanging, AddressOf BeforeColUpdate_MOVHHCONF
            AddHandler dsShared.Tables("MOVHHCONF").ColumnChanged, AddressOf AfterColUpdate_MOVHHCONF
            '
            If dsShared.Tables("MOVHHCONF").Rows.Count > 0 Then
                ' The code is trimmed before the non-empty test and the article lookup, so padding
                ' in the stored value does not matter.
                strCodart = NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0)("cu_codart")).Trim
                Dim dttArt As New DataTable
                ' Legge il contenuto dell'articolo
                If strCodart > "" Then
                    ' The article record fetched into dttArt is what SituazioneUvaSocio reads its
                    ' group, yield and excess settings from.
                    bTrovatoAbbinamento = oCldConf.ValCodiceDb(strCodart, strDittaCorrente, "ARTICO", "S", strDescrArt, dttArt, "", "", "")
                    If bTrovatoAbbinamento Then
                        ' bApriDoc True means an exhausted quota does not reject the stored
                        ' article on opening.
                        bTrovatoAbbinamento = SituazioneUvaSocio(strCodart, dttArt, True)
                    End If
                End If
                '
            End If
            ' Marks all loaded and recomputed values as unchanged, so RipristinaConferimento later
            ' rolls back to exactly this state.
            ds.AcceptChanges()
            '
            NumMovimentoSupero = 0
            '
            ApriDoc = True
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            ApriDoc = False
        End Try
    End Function

    ''' <summary>
    ''' Checks the proposed value of a code column against strTabella. A blank value is accepted
    ''' without a lookup and clears the description column strDescr. Here blank means 0 for numeric
    ''' codes ("N") and an empty trimmed string otherwise. A code that is not found keeps the
    ''' column's current value, raises strErrorMessage, and returns False. A code that is found
    ''' writes its description into strDescr and, when the caller passes a table, fills dttTmp with
    ''' the record.
    ''' </summary>
    Public Overridable Function ValCodice(ByRef e As System.Data.DataColumnChangeEventArgs, ByVal strTabella As String, ByVal strDescr As String, ByVal strErrorMessage As String, Optional ByVal strTipoCod As String = "N", Optional ByRef dttTmp As DataTable = Nothing) As Boolean
        Dim bRet As Boolean = False, strNewDescr As String = ""
        '
        Try
            ' Controllo codice
            If strTipoCod = "N" Then
                ' Example: a socio code proposed as 0 clears xx_conto and returns True without
                ' querying ANAGRA.
                If NTSCInt(e.ProposedValue) = 0 Then
                    If strDescr <> "" Then e.Row(strDescr) = ""
                    ValCodice = True : Exit Function
                End If
            Else
                If e.ProposedValue.ToString.Trim = "" Then
                    If strDescr <> "" Then e.Row(strDescr) = ""
                    ValCodice = True : Exit Function
                End If
            End If
            '
            bRet = oCldConf.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, strTabella, strTipoCod, strNewDescr, dttTmp, "", "", "")
            '
            If Not bRet Then
                ' Setting the proposed value back to the current one cancels the edit while the
                ' ColumnChanging event is still in progress.
                e.ProposedValue = e.Row(e.Column.ColumnName)
                ThrowRemoteEvent(New NTSEventArgs("", strErrorMessage))
                ValCodice = False : Exit Function
            End If
            '
            If strDescr <> "" Then
                ' Writing the description column from inside another column's ColumnChanging event
                ' fires the change handlers again for that description column.
                e.Row(strDescr) = strNewDescr
            End If
            ValCodice = True
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            ValCodice = False
        End Try
    End Function
    '
    Public Overridable Function SituazioneUvaSocio(ByRef Codart As String, dttTmp As DataTable, bApriDoc As Boolean) As Boolean
        ' Reads row 0 of the article record in dttTmp and chooses how availability is computed
        ' from ar_hhgruppouva. Groups C and S copy the excess article and use the quota path of
        ' TrovaAbbinamento. Groups E, U, F and V skip TrovaAbbinamento and return True, leaving
        ' the xx_ figures as they were. Any other group clears the excess article and uses the
        ' yield path. An empty dttTmp throws, and the method returns False.
        Dim UsaArtSuperoSocio As Boolean = False, UsaArtSuperoUva As Boolean = False
        '
        SituazioneUvaSocio = True
        Try
            dsShared.Tables("MOVHHCONF").Rows(0)("xx_GradoMinimoUva") = NTSCDec(dttTmp.Rows(0)("ar_hhgradomin"))
            If NTSCStr(dttTmp.Rows(0)("ar_hhgruppouva")) = "C" Or NTSCStr(dttTmp.Rows(0)("ar_hhgruppouva")) = "S" Then
                dsShared.Tables("MOVHHCONF").Rows(0)("xx_articolosupero") = dttTmp.Rows(0)("ar_hhartsupero")
                UsaArtSuperoSocio = True
                UsaArtSuperoUva = False
            ElseIf NTSCStr(dttTmp.Rows(0)("ar_hhgruppouva")) = "E" Or NTSCStr(dttTmp.Rows(0)("ar_hhgruppouva")) = "U" Then
                UsaArtSuperoUva = True
                UsaArtSuperoSocio = False
            ElseIf NTSCStr(dttTmp.Rows(0)("ar_hhgruppouva")) = "F" Or NTSCStr(dttTmp.Rows(0)("ar_hhgruppouva")) = "V" Then
                UsaArtSuperoUva = True
                UsaArtSuperoSocio = False
            Else
                UsaArtSuperoSocio = False : UsaArtSuperoUva = False
                dsShared.Tables("MOVHHCONF").Rows(0)("xx_articolosupero") = ""
            End If
            '
            If Not UsaArtSuperoUva Then
                ' The excess percentage is passed only when the article has an excess article.
                ' Otherwise 0 is passed, so xx_superoammesso comes out 0.
                If NTSCStr(dttTmp.Rows(0)("ar_hhartsupero")).Trim > "" Then
                    ' The same Codart variable is passed both as the lookup code and as the ByRef
                    ' output, so a refusal blanks the caller's code.
                    SituazioneUvaSocio = TrovaAbbinamento(NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0)("cu_conto")), Codart, UsaArtSuperoSocio, NTSCInt(dttTmp.Rows(0)("ar_hhresa")), NTSCShort(dttTmp.Rows(0)("ar_hhpercsupdoc")), Codart, bApriDoc)
                Else
                    SituazioneUvaSocio = TrovaAbbinamento(NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0)("cu_conto")), Codart, UsaArtSuperoSocio, NTSCInt(dttTmp.Rows(0)("ar_hhresa")), 0, Codart, bApriDoc)
                End If
            End If
            '
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            SituazioneUvaSocio = False
        End Try
    End Function
    '
    Public Overridable Function ZoomSeconf(ByVal nAnno As Integer, ByVal lContoDa As Integer, ByVal lContoA As Integer, ByVal strDataDa As String, ByVal strDataA As String, ByVal nCentroDa As Integer, ByVal nCentroA As Integer, ByVal strCodart As String, ByVal strDitta As String) As DataSet
        Try
            ' On any exception, GestErr reports it and the caller gets Nothing instead of a
            ' dataset.
            ZoomSeconf = oCldConf.ZoomSeconf(nAnno, lContoDa, lContoA, strDataDa, strDataA, nCentroDa, nCentroA, strCodart, strDitta)
        Catch ex As Exception
            GestErr(ex, Me, "")
            ZoomSeconf = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Loads options for the current company and the standard VAT and account codes.
    ''' strDittaCorrente must already be set, because most keys are read per company.
    ''' </summary>
    Public Overridable Sub LeggiRegistro()
        Try
            ' The setting's text is assigned straight to a Boolean: "-1" becomes True and "0"
            ' becomes False.
            PDB_AttivaModifiche = oCldConf.GetSettingBusDitt(strDittaCorrente, "BS15RIGU", "Opzioni", ".", "PDB_AttivaModifiche", "-1", " ", "-1")
            PDB_ConsenteTara0 = oCldConf.GetSettingBusDitt(strDittaCorrente, "BS15RIGU", "Opzioni", ".", "PDB_ConsenteTara0", "0", " ", "0")
            PDB_TipoStampaDocumento = NTSCStr(oCldConf.GetSettingBusDitt(strDittaCorrente, "BS15RIGU", "Opzioni", ".", "PDB_TipoStampaDocumento", "C", " ", "C"))
            '
            nCodivaStd = NTSCInt(oCldConf.GetSettingBus("BSMGINVF", "OPZIONI", ".", "CodivaStd", "0", " ", "0"))
            nContropStd = NTSCInt(oCldConf.GetSettingBus("BSMGINVF", "OPZIONI", ".", "ContropStd", "0", " ", "0"))

            '
            PDB_TipoDocCaricoUVA = oCldConf.GetSettingBusDitt(strDittaCorrente, "BS15MOCA", "Opzioni", ".", "PDB_TipoDocCaricoUVA", "Z", " ", "Z")
            PDB_SerieDocMagazzino = NTSCStr(oCldConf.GetSettingBusDitt(strDittaCorrente, "BS15MOCA", "Opzioni", ".", "PDB_SerieDocMagazzino", " ", " ", " "))
            ' Keeps the series as a single space rather than empty, which matches the default
            ' passed in the call above.
            If PDB_SerieDocMagazzino = "" Then
                PDB_SerieDocMagazzino = " "
            End If
            '
            If oCldConf.ValCodiceDb(nCodivaStd.ToString, strDittaCorrente, "TABCIVA", "N", "", Nothing, "", "", "") = False Then
                ' Resetting to 0 means ScriviRigaDoc writes 0 rather than a code that is not in
                ' the table.
                nCodivaStd = 0
            End If
            If oCldConf.ValCodiceDb(nContropStd.ToString, strDittaCorrente, "TABCOVE", "N", "", Nothing, "", "", "") = False Then
                ' Same rule for the standard account code, checked against TABCOVE.
                nContropStd = 0
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' The key is built from the centre number. For example, centre 2 reads
    ''' PDB_IndirizzoIPRifrattometro2, so each centre can have its own device.
    ''' </summary>
    Public Overridable Sub LeggiRegistroBilancia(ByVal centro As Short)
        Try
            ' The address is cleared first, so if the read fails, polling stops instead of
            ' reaching the previous centre's device.
            PDB_IndirizzoIPRifrattometro = ""
            PDB_IndirizzoIPRifrattometro = oCldConf.GetSettingBusDitt(strDittaCorrente, "BS15RIGU", "OPZIONI", ".", "PDB_IndirizzoIPRifrattometro" & centro.ToString, "", " ", "").Trim
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' The first tick comes 5000 ms after this call, and later ticks follow every 5000 ms until
    ''' DisattivaTimer.
    ''' </summary>
    Public Overridable Sub AttivaTimer()
        Try
            tmBilancia = New Timer(tmDelegate, Nothing, 5000, 5000)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub DisattivaTimer()
        Try
            If tmBilancia IsNot Nothing Then
                ' Dispose stops further callbacks. The field keeps the disposed instance, so
                ' AttivaTimer must be called again to restart.
                tmBilancia.Dispose()
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Raises the same AGGGRADO event as the device reader, with a random value between 0 and 1000
    ''' formatted with two decimals. Listeners can therefore be exercised without a device.
    ''' </summary>
    Public Overridable Sub LetturaPesoBilanciaProva(ByVal stateInfo As Object)
        Try
            Dim strPeso As String = (Rnd() * 1000).ToString("N2")
            ThrowRemoteEvent(New NTSEventArgs("AGGGRADO:" & strPeso, ""))
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    ''' <summary>
    ''' Polls the configured device and reports its reading to listeners. Any failure (connection,
    ''' timeout, status, read) is ignored and no event is raised, and the next tick tries again.
    ''' </summary>
    Public Overridable Sub LetturaGradoRifrattometro(ByVal stateInfo As Object)
        '
        Dim strResult As String = ""
        ' The string comparison is True for any non-empty address.
        If PDB_IndirizzoIPRifrattometro > "" Then
            Try
                Dim strUrl As String = PDB_IndirizzoIPRifrattometro
                ' Exactly one slash separates the address and the fixed path, whether or not the
                ' configured address already ends with one.
                If Not strUrl.EndsWith("/") Then
                    strUrl &= "/"
                End If
                strUrl &= "SugarVal"
                '
                Dim req As HttpWebRequest
                Dim resp As HttpWebResponse
                req = DirectCast(WebRequest.Create(strUrl), HttpWebRequest)
                ' The 5000 ms request timeout equals the timer period, so a slow device can still
                ' be answering when the next tick starts.
                req.Timeout = 5000

                resp = DirectCast(req.GetResponse(), HttpWebResponse)
                Using sr As New System.IO.StreamReader(resp.GetResponseStream())
                    strResult = sr.ReadToEnd()
                End Using
                If Not String.IsNullOrWhiteSpace(strResult) Then
                    Dim dGrado As Decimal = 0
                    ' The reply is parsed with the current culture. Text that does not parse
                    ' raises nothing, and a valid value is sent as "AGGGRADO:" followed by the
                    ' value with two decimals.
                    If Decimal.TryParse(strResult, dGrado) Then
                        ThrowRemoteEvent(New NTSEventArgs("AGGGRADO:" & dGrado.ToString("N2"), ""))
                    End If
                End If
            Catch

            End Try

        End If
    End Sub
    ''' <summary>
    ''' The single ColumnChanging handler for MOVHHCONF. A value equal to the current one is
    ''' recorded in strPrevCelValue and otherwise ignored. Any other value is checked by
    ''' CheckCellaShort and then passed to a column-specific method, if one exists. Those methods
    ''' reject a change by resetting e.ProposedValue, because the Boolean they return is not read
    ''' here.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_MOVHHCONF(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim Appoggio As String = "", strFunctionName As String
        Dim miHandler As System.Reflection.MethodInfo

        Try
            ' Se il valore non è cambiato lo memorizza ed esce
            If ValoriUguali(e.ProposedValue.ToString, e.Row(e.Column.ColumnName).ToString) Then
                ' This overwrites strPrevCelValue with only this column's marker, such as
                ' "CU_NOTE;". AfterColUpdate_MOVHHCONF looks for it to skip the follow-up work.
                strPrevCelValue = e.Column.ColumnName.ToUpper & ";"
                Exit Sub
            End If
            '
            ' Controlla il valore della cella, se non è valido lancia un'eccezione con il messaggio restituito
            If Not CheckCellaShort(e, Appoggio) Then
                Throw New NTSException(oApp.Tr(Me, 128740035534001000, Appoggio))
            End If

            ' Controllo se esiste una funzione specifica per intercettare le modifiche della colonna.
            strFunctionName = "BeforeColUpdate_" & e.Column.ColumnName.ToLower
            ' GetMethod with only a name finds public methods of the runtime type, so overrides in
            ' subclasses are found. A new column handler must be public and named BeforeColUpdate_
            ' plus the lower-case column name.
            miHandler = Me.GetType.GetMethod(strFunctionName)
            '
            If Not miHandler Is Nothing Then
                ' Exceptions thrown inside the invoked handler arrive here wrapped in
                ' TargetInvocationException before they reach GestErr.
                miHandler.Invoke(Me, New Object() {sender, e})
            End If
            '
        Catch ex As Exception
            Call GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Function BeforeColUpdate_cu_conto(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        Dim bRet As Boolean = False
        '
        'Verifico dati INSERITI
        '
        Try
            ' The member's name goes into xx_conto, and a code that is not found keeps the
            ' previous member.
            bRet = ValCodice(e, "ANAGRA", "xx_conto", oApp.Tr(Me, 127792254752500184, "Codice socio |" & NTSCInt(e.ProposedValue).ToString & "| non corretto"))
            If bRet Then
                ' The member's situation is loaded from the proposed code, because the row still
                ' holds the old one during ColumnChanging. Code 0 also reaches this line, since
                ' ValCodice accepts it.
                oCldConf.LetturaSituazioneSocio(strDittaCorrente, NTSCInt(e.Row("cu_anno")), NTSCInt(e.ProposedValue), dsShared)
                ' Listeners are told to refresh after the situation has been loaded into dsShared.
                ThrowRemoteEvent(New NTSEventArgs("AGGRIGLIA:", ""))
            End If
            BeforeColUpdate_cu_conto = bRet
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            BeforeColUpdate_cu_conto = False
        End Try
    End Function
    Public Overridable Function BeforeColUpdate_cu_centro(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        Dim bRet As Boolean = False
        '
        'Verifico dati INSERITI
        '
        Try
            ' Checked against TABHHRA, with the description written to xx_centro.
            bRet = ValCodice(e, "TABHHRA", "xx_centro", oApp.Tr(Me, 127792254788759874, "Centro di raccola |" & NTSCInt(e.ProposedValue).ToString & "| non corretto"))
            BeforeColUpdate_cu_centro = bRet
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            BeforeColUpdate_cu_centro = False
        End Try
    End Function

    Public Overridable Function BeforeColUpdate_cu_gradouva(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        '
        'Verifico dati INSERITI
        '
        Try
            ' Example: with a minimum of 15, a proposal of 14.5 becomes 0 and a message is raised,
            ' while 15 is accepted. With a minimum of 0, every non-negative value passes.
            If NTSCDec(e.ProposedValue) < NTSCDec(e.Row("xx_gradominimouva")) Then
                BeforeColUpdate_cu_gradouva = False : e.ProposedValue = 0
                ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964729, "Valore non ammesso. Il grado minimo per l'uva è " & NTSCDec(e.Row("xx_gradominimouva")).ToString)))
            Else
                BeforeColUpdate_cu_gradouva = True
            End If
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            BeforeColUpdate_cu_gradouva = False
        End Try
    End Function
    Public Overridable Function BeforeColUpdate_cu_lordo(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        Dim bRet As Boolean = True
        Try
            If Not bInSalva Then
                '
                ' Controllo che ci sia già il conferimento
                If NTSCStr(e.Row("cu_codart")).Trim = "" Or NTSCInt(e.Row("cu_conto")) = 0 Then
                    e.ProposedValue = 0
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964221, "Inserire prima il socio conferente e l'uva da conferire."))) : bRet = False
                End If
                '
                If bRet Then
                    If PDB_ConsenteTara0 Then
                        ' These writes fire the change handlers for cu_tara and cu_netto, so the
                        ' netto checks (residuo, excess prompt) run on the gross value. cu_lordo
                        ' still holds its previous value during those checks.
                        e.Row("cu_tara") = 0
                        e.Row("cu_netto") = e.ProposedValue
                    End If
                End If
            End If
            '
            BeforeColUpdate_cu_lordo = bRet
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            BeforeColUpdate_cu_lordo = False
        End Try
    End Function
    ''' <summary>
    ''' Applies the checks in order: a delivery must exist; there is a hard cap; an excess prompt
    ''' appears when an excess article is set; and netto is compared with lordo minus tara. A
    ''' missing delivery sets bRet False but the cap check still runs, while the prompts run only if
    ''' everything before them passed. Outside a save, every rejection resets the proposed value to
    ''' 0.
    ''' </summary>
    Public Overridable Function BeforeColUpdate_cu_netto(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        Dim bRet As Boolean = True
        Try
            If Not bInSalva Then
                '
                ' Controllo che ci sia già il conferimento
                If NTSCStr(e.Row("cu_codart")).Trim = "" Or NTSCInt(e.Row("cu_conto")) = 0 Then
                    e.ProposedValue = 0
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964331, "Inserire prima il socio conferente e l'uva da conferire."))) : bRet = False
                End If
                '
                If NTSCDec(e.Row("xx_residuo")) <> 0 And NTSCDec(e.Row("xx_disponibile")) <> 0 Then
                    If NTSCDec(e.ProposedValue) > NTSCDec(e.Row("xx_residuo")) + NTSCDec(e.Row("xx_superoammesso")) Then
                        e.ProposedValue = 0 : bRet = False
                        ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128521417299964792, "Valore non ammesso. La quantità inserita è superiore al residuo.")))
                    End If

                End If
                If bRet Then
                    ' Example: 300 is more than a residuo of 250, so the user is asked to confirm
                    ' that the extra is recorded separately.
                    If NTSCDec(e.ProposedValue) > NTSCDec(e.Row("xx_residuo")) And NTSCStr(e.Row("xx_articolosupero")).Trim <> "" Then
                        Dim strTmp As String = "E' stata superata la quantità disponibile di uva doc" & vbCrLf
                        strTmp &= "La quantità eccedente verrà registrata come uva da tavola."
                        Dim evt As NTSEventArgs = New NTSEventArgs("MSG_YESNO", oApp.Tr(Me, 128706345495930705, strTmp))
                        ThrowRemoteEvent(evt)
                        ' A listener answers by setting RetValue on the same event object. Any
                        ' answer other than "NO" counts as a confirmation.
                        If evt.RetValue = "NO" Then
                            e.ProposedValue = 0
                            bRet = False
                        End If
                    End If
                End If
                '
                If bRet Then
                    ' The comparison is skipped when gross or the proposed netto is 0. Example:
                    ' lordo 1000 and tara 200 accept 800 silently, while 790 asks for
                    ' confirmation.
                    If NTSCDec(e.Row("cu_lordo")) > 0 AndAlso NTSCDec(e.ProposedValue) > 0 Then
                        If NTSCDec(e.ProposedValue) = NTSCDec(e.Row("cu_lordo")) - NTSCDec(e.Row("cu_tara")) Then
                            'OK
                        Else
                            Dim strTmp As String = "Il peso netto non corrisponde a lordo - tara." & vbCrLf
                            strTmp &= "Confermi?"
                            Dim evt As NTSEventArgs = New NTSEventArgs("MSG_YESNO", oApp.Tr(Me, 128706345495930727, strTmp))
                            ThrowRemoteEvent(evt)
                            If evt.RetValue = "NO" Then
                                e.ProposedValue = 0 : bRet = False
                            End If
                        End If
                    End If
                End If
            End If
            BeforeColUpdate_cu_netto = bRet
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            BeforeColUpdate_cu_netto = False
        End Try
    End Function
    Public Overridable Function BeforeColUpdate_cu_codart(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        Dim bRet As Boolean = False, dttTmp As New DataTable
        '
        Try
            'Verifico dati INSERITI
            'Finchè il codice uva non è corretto ripetiamo la richiesta
            e.ProposedValue = NTSCStr(e.ProposedValue).ToUpper
            bRet = ValCodice(e, "ARTICO", "xx_codart", oApp.Tr(Me, 127792254824687612, "Codice articolo uva |" & e.ProposedValue.ToString & "| non corretto"), "S", dttTmp)
            If bRet Then
                If dttTmp.Rows.Count > 0 Then
                    Dim Codart As String = NTSCStr(e.ProposedValue)
                    ' bApriDoc False makes an exhausted quota a rejection at entry time.
                    bRet = SituazioneUvaSocio(Codart, dttTmp, False) 'Codart, bApri
                    ' A rejected article comes back as an empty Codart, so the column is cleared
                    ' rather than left holding the typed code.
                    e.ProposedValue = Codart
                End If
            End If
            '
            BeforeColUpdate_cu_codart = bRet
            Exit Function
        Catch ex As Exception
            GestErr(ex, Me, "")
            BeforeColUpdate_cu_codart = False
        End Try
    End Function
    ''' <summary>
    ''' The single ColumnChanged handler for MOVHHCONF. If BeforeColUpdate_MOVHHCONF marked the
    ''' column as unchanged, the marker is removed and nothing else happens. Otherwise it records
    ''' that there are changes, raises GRIAGG with "table§column", ends the edit and calls a public
    ''' AfterColUpdate_ method for the column, if one exists.
    ''' </summary>
    Public Overridable Sub AfterColUpdate_MOVHHCONF(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strFunctionName As String
        Dim miHandler As System.Reflection.MethodInfo

        Try
            ' Marca il RS come modificato
            If strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";") > -1 Then
                ' significa che non è cambiato il valore, lo tolgo dalla stringa dichiarazione
                strPrevCelValue = strPrevCelValue.Remove(strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";"), e.Column.ColumnName.ToUpper.Length + 1)
            Else
                bHasChanges = True
                '
                ThrowRemoteEvent(New NTSEventArgs("GRIAGG", e.Column.Table.TableName & "§" & e.Column.ColumnName))
                e.Row.EndEdit()
                e.Row.EndEdit()
                '
                ' Controllo se esiste una funzione specifica per intercettare le modifiche della colonna.
                strFunctionName = "AfterColUpdate_" & e.Column.ColumnName.ToLower
                miHandler = Me.GetType.GetMethod(strFunctionName)
                '
                If Not miHandler Is Nothing Then
                    miHandler.Invoke(Me, New Object() {sender, e})
                End If
                '
            End If
            '
        Catch ex As Exception
            Call GestErr(ex, Me, "")
        End Try
    End Sub
    '
    Public Overridable Function AfterColUpdate_cu_anno(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        '
        'Verifico dati INSERITI
        '
        Try
            ' When the year is set to 0, the company record is read from TABANAZ and cu_anno is
            ' replaced by tb_escomp. That assignment triggers the handlers again with a nonzero
            ' year, so the replacement happens only once. If the company record is missing,
            ' Rows(0) throws and False is returned.
            If NTSCInt(e.ProposedValue) = 0 Then
                Dim dtt As New DataTable
                oCldConf.ValCodiceDb(strDittaCorrente, strDittaCorrente, "TABANAZ", "S", "", dtt, "", "", "")
                dsShared.Tables("MOVHHCONF").Rows(0)("cu_anno") = NTSCInt(dtt.Rows(0)("tb_escomp"))
            End If
            AfterColUpdate_cu_anno = True
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            AfterColUpdate_cu_anno = False
        End Try
    End Function
    '
    Public Overridable Function SalvaConferimento(ByVal Centro As Integer, ByVal Numreg As Integer, ByVal Datreg As Date, ByVal GradoMedio As Decimal) As Boolean
        '
        SalvaConferimento = False
        Try
            ' Saving is delegated to the data layer for the current company. An exception leaves
            ' the result False.
            SalvaConferimento = oCldConf.SalvaConferimento(strDittaCorrente, Centro, Numreg, Datreg, GradoMedio)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Function
    '
    Public Overrides Function TestPreSalva() As Boolean
        ' The base checks run first. The rules below each raise their own message, and none of
        ' them stops the others, so every problem is reported in one pass.
        Dim bRet As Boolean = MyBase.TestPreSalva()

        If bRet Then
            Try
                If NTSCInt(dsShared.Tables("MOVHHCONF").Rows(0)("cu_conto")) = 0 Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062905123, "Indicare un codice socio diverso da 0 prima di salvare."))) : bRet = False
                End If
                If NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0)("cu_codart")).Trim = "" Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062905124, "Indicare un codice uva valido prima di salvare."))) : bRet = False
                End If
                ' A delivery whose note is exactly "SUPERO" may have no gross weight.
                If NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0)("cu_lordo")) = 0 And NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0)("cu_note")).Trim <> "SUPERO" Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062905125, "Indicare il peso lordo prima di salvare."))) : bRet = False
                End If
                If bRet Then
                    ' Tara, netto and grade are checked only when tara or netto is nonzero.
                    ' Example: note "SUPERO", lordo 0, tara 0, netto 500 and grade 16 pass every
                    ' rule.
                    If NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0)("cu_tara")) <> 0 OrElse NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0)("cu_netto")) <> 0 Then
                        ' The zero-tara rule is waived when PDB_ConsenteTara0 is on or the note is
                        ' "SUPERO".
                        If (Not PDB_ConsenteTara0 AndAlso NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0)("cu_tara")) = 0) And NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0)("cu_note")).Trim <> "SUPERO" Then
                            ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062905126, "Indicare la tara prima di salvare."))) : bRet = False
                        End If
                        If NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0)("cu_netto")) = 0 Then
                            ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062905127, "Indicare il peso netto prima di salvare."))) : bRet = False
                        End If
                        If NTSCDec(dsShared.Tables("MOVHHCONF").Rows(0)("cu_gradouva")) = 0 Then
                            ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128667189062905128, "Indicare la gradazione dell'uva prima di salvare."))) : bRet = False
                        End If
                    End If
                End If
            Catch ex As Exception
                Call GestErr(ex, Me, "")
                bRet = False
            End Try
        End If

        TestPreSalva = bRet
    End Function
    '
    Public Overridable Function TestPreCancella() As Boolean
        ' Deletion is refused when cu_vinificato is "S". New documents get "N" by default from
        ' ApriDoc.
        Dim bRet As Boolean = True

        Try
            'Non Posso eliminare i movimenti generati da Vinificazione automatica
            If NTSCStr(dsShared.Tables("MOVHHCONF").Rows(0)("cu_vinificato")) = "S" Then
                ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128661132793615475, "Impossibile eliminare il conferimento in quanto collegato ad una vinificazione automatica."))) : bRet = False
            End If

            TestPreCancella = bRet
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            TestPreCancella = False
        End Try
    End Function
    '
    ' SEZIONE DOCUMENTI MAGAZZINO
    Public Overridable Function IstanziaVeboll() As Boolean
        ' Creates oCleBoll only once, and later calls return True at once. A creation failure is
        ' thrown, reported by GestErr, and gives False. If Init or InitExt fails, the event
        ' handler is removed and the field is reset, so the next call tries again. On success it
        ' opens an empty document on dsApp, a dataset local to this call, then resets the object's
        ' variables and switches off its two CRM flags.
        Dim dsApp As New DataSet, strErrorMessage As String = "", oDllObj As Object = Nothing, bRet As Boolean = False

        IstanziaVeboll = False
        Try
            If oCleBoll IsNot Nothing Then Return True
            '
            ' Istanzia la classe delle funzioni specifiche personalizzate
            If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BE15RIGU", "BEVEBOLL", oDllObj, strErrorMessage, False, "", "") Then
                Throw New NTSException(oApp.Tr(Me, 128607611686875000, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & strErrorMessage & "|"))
            Else
                oCleBoll = oDllObj
                ' Intercetta gli eventi
                AddHandler oCleBoll.RemoteEvent, AddressOf GestisciEventiEntityBoll
                ' Inizializza
                bRet = oCleBoll.Init(oApp, oScript, oCleComm, "", False, "", "")
                ' With OrElse, InitExt runs only after Init has succeeded.
                If Not bRet OrElse Not oCleBoll.InitExt() Then
                    RemoveHandler oCleBoll.RemoteEvent, AddressOf GestisciEventiEntityBoll
                    oCleBoll = Nothing
                    Return False
                Else
                    ' Lancia il metodo per impostare tutte le variabili della boll (gr_xx)
                    oCleBoll.ApriDoc(strDittaCorrente, True, "B", 0, " ", 0, dsApp)
                    oCleBoll.ResetVar()
                    oCleBoll.bModuloCRM = False
                    oCleBoll.bIsCRMUser = False
                    Return True
                End If
            End If
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            Return False
        End Try
    End Function
    Public Overridable Sub GestisciEventiEntityBoll(ByVal sender As Object, ByRef e As SytaVan.NTSEventArgs)
        Try
            ' The same event object is passed on, so a RetValue set by a listener also reaches
            ' oCleBoll.
            ThrowRemoteEvent(e)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    '
    Public Overridable Function GeneraDocMag(ByVal nAnno As Integer, ByVal strSerie As String, ByRef lNumdoc As Integer, ByRef dttArt As DataTable, ByRef bDocCreato As Boolean, ByVal strData As Date, ByVal nCodmaga As Integer, ByVal lCodconto As Integer, ByVal nCodtpbf As Integer, ByVal nCodcausale As Integer, ByVal nPartita As Integer) As Boolean
        ' Same as the full overload, with nCodcausaleScarico set to 0.
        Return GeneraDocMag(nAnno, strSerie, lNumdoc, dttArt, bDocCreato, strData, nCodmaga, lCodconto, nCodtpbf, nCodcausale, nPartita, 0)
    End Function
    ''' <summary>
    ''' Builds and saves one warehouse document with one row per row of dttArt, using oCleBoll. If
    ''' the requested number already exists, it is raised by one without a second check. For
    ''' example, 41 taken gives 42, and lNumdoc returns the number actually used. Row results are
    ''' not checked, so a row rejected by GeneraDocMag_ScriviRigaDoc is removed while the rest are
    ''' saved. bDocCreato is only ever set to True here, so after a failed save it keeps the value
    ''' the caller passed.
    ''' </summary>
    Public Overridable Function GeneraDocMag(ByVal nAnno As Integer, ByVal strSerie As String, ByRef lNumdoc As Integer, ByRef dttArt As DataTable, ByRef bDocCreato As Boolean, ByVal strData As Date, ByVal nCodmaga As Integer, ByVal lCodconto As Integer, ByVal nCodtpbf As Integer, ByVal nCodcausale As Integer, ByVal nPartita As Integer, ByVal nCodcausaleScarico As Integer) As Boolean
        GeneraDocMag = False
        Dim i As Integer = 0, nRow As Integer = -1, bExitLoop As Boolean = False
        Try
            If oCldConf.EsisteDoc(strDittaCorrente, PDB_TipoDocCaricoUVA, nAnno, strSerie, lNumdoc) Then
                lNumdoc = lNumdoc + 1
            End If
            ' The new document is opened with PDB_TipoDocCaricoUVA, the same type used in the
            ' existence check above.
            If oCleBoll.NuovoDocumento(strDittaCorrente, PDB_TipoDocCaricoUVA, nAnno, strSerie, lNumdoc, "") Then
                oCleBoll.bInNuovoDocSilent = True
                ' Header fields are written before any row, and the flags below are set on
                ' oCleBoll only after the header succeeds.
                If GeneraDocMag_SettaTestata(strData.ToShortDateString, nCodmaga, lCodconto, nCodtpbf, nCodcausale, nPartita, nCodcausaleScarico) Then
                    oCleBoll.bInCreaDocDaGnor = True
                    oCleBoll.strTestSottoCosto = "N"
                    oCleBoll.strTestEsist = "N"
                    oCleBoll.bTestEsistPerComm = False
                    oCleBoll.strTestScomin = "N"
                    oCleBoll.strTestEsist = "N"
                    oCleBoll.bDisabilitaCheckDateAnteriori = True
                    oCleBoll.bNoDatValDistinta = True
                    For i = 0 To dttArt.Rows.Count - 1
                        bExitLoop = False
                        nRow = nRow + 1
                        GeneraDocMag_ScriviRigaDoc(i, dttArt.Rows(i), nCodmaga, nCodcausale)
                    Next
                    ' Totals are calculated after every row is written and before the save.
                    GeneraDocMag_SettaPiede()
                    '
                    If oCleBoll.SalvaDocumento("N") Then
                        bDocCreato = True
                        GeneraDocMag = True
                    End If
                End If
            End If
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            GeneraDocMag = False
        End Try
    End Function
    Public Overridable Function GeneraDocMag_SettaTestata(ByVal strDatainv As String, ByVal nCodmaga As Integer, ByVal lCodconto As Integer, ByVal nCodtpbf As Integer, ByVal nCodcausale As Integer, ByVal nPartita As Integer, ByVal nCodcausaleScarico As Integer) As Boolean
        Try
            GeneraDocMag_SettaTestata = False
            ' et_conto is the only header field written while bDocEmesso is False, and every field
            ' after it is written with bDocEmesso True.
            oCleBoll.bDocEmesso = False
            'et_conto non va modificato mai in base all'articolo, se viene impostato successivamente
            oCleBoll.dttET.Rows(0)("et_conto") = lCodconto
            oCleBoll.bDocEmesso = True
            oCleBoll.dttET.Rows(0)("et_tipobf") = nCodtpbf
            oCleBoll.dttET.Rows(0)("et_causale") = nCodcausale
            oCleBoll.dttET.Rows(0)("et_causcap") = nCodcausaleScarico
            oCleBoll.dttET.Rows(0)("et_magaz") = nCodmaga
            ' The date arrives as short-date text from GeneraDocMag, so its format follows the
            ' current culture.
            oCleBoll.dttET.Rows(0)("et_datdoc") = strDatainv
            oCleBoll.dttET.Rows(0)("et_dtiniz") = strDatainv
            oCleBoll.dttET.Rows(0)("et_ultagg") = Now()
            oCleBoll.dttET.Rows(0)("et_opnome") = oApp.User.Nome
            oCleBoll.dttET.Rows(0)("et_numpar") = nPartita
            ' The batch year copies et_anno, which oCleBoll set when NuovoDocumento opened the
            ' document.
            oCleBoll.dttET.Rows(0)("et_annpar") = oCleBoll.dttET.Rows(0)("et_anno")
            ' The two TCO fields are filled from the BSMGINVF settings only when the value from
            ' ModuliDittaDitt has bit 4 set for the current company.
            If (ModuliDittaDitt(strDittaCorrente) And 4) <> 0 Then
                'Inserimento dei campi per il tco delta presi dai registri
                oCleBoll.dttET.Rows(0)("et_annotco") = NTSCInt(oCldConf.GetSettingBus("BSMGINVF", "OPZIONI", ".", "AnnoTCO", "0", " ", "0"))
                oCleBoll.dttET.Rows(0)("et_codstag") = NTSCInt(oCldConf.GetSettingBus("BSMGINVF", "OPZIONI", ".", "StagioneTCO", "0", " ", "0"))
            End If
            GeneraDocMag_SettaTestata = True
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            GeneraDocMag_SettaTestata = False
        End Try
    End Function
    Public Overridable Function GeneraDocMag_ScriviRigaDoc(ByVal i As Integer, ByVal dtrArt As DataRow, ByVal nCodmaga As Integer, ByVal nCodcausale As Integer) As Boolean
        ' Same as the full overload, writing a normal document row.
        Return GeneraDocMag_ScriviRigaDoc(i, dtrArt, nCodmaga, nCodcausale, False)
    End Function
    ''' <summary>
    ''' Appends one row built from dtrArt in one of two modes. In the normal mode the row goes to
    ''' dttEC with row number i + 1, price 0, the default VAT and account codes, a veto by
    ''' GeneraDocMagScriviRigaDoc_Pers, and RecordSalva. In the RigaScaricoProduzione mode it goes
    ''' to dttECIMP with ec_prriga = i and CorpoImpRecordSalva. A failed save deletes the row. An
    ''' exception deletes the half-built row.
    ''' </summary>
    Public Overridable Function GeneraDocMag_ScriviRigaDoc(ByVal i As Integer, ByVal dtrArt As DataRow, ByVal nCodmaga As Integer, ByVal nCodcausale As Integer, ByVal RigaScaricoProduzione As Boolean) As Boolean
        Dim nNumriga As Integer = 0, lQuant As Decimal = 0, dPrezzo As Decimal = 0
        Dim nCodcausaleApp As Integer = 0
        Dim dtrNuova As DataRow = Nothing

        GeneraDocMag_ScriviRigaDoc = False
        Try
            If Not RigaScaricoProduzione Then
                ' Example: source row 0 becomes document row 1.
                nNumriga = i + 1
                lQuant = NTSCDec(dtrArt("tt_quant"))
                dPrezzo = 0
                nCodcausaleApp = nCodcausale
                'Attiva flag per evitare conversione euro>lire
                oCleBoll.bInImportRigheOrd = True
                oCleBoll.dttEC.Rows.Add(oCleBoll.dttEC.NewRow)
                dtrNuova = oCleBoll.dttEC.Rows(oCleBoll.dttEC.Rows.Count - 1)
                With oCleBoll.dttEC.Rows(oCleBoll.dttEC.Rows.Count - 1)
                    .Item("codditt") = "."
                    .Item("codditt") = strDittaCorrente
                    .Item("ec_riga") = nNumriga
                    .Item("ec_magaz") = nCodmaga
                    .Item("ec_causale") = dtrArt("tt_causale")
                    .Item("ec_codart") = dtrArt("tt_codart")
                    .Item("ec_fase") = 0
                    .Item("ec_quant") = lQuant
                    .Item("ec_prezzo") = dPrezzo
                    .Item("ec_lotto") = dtrArt("tt_lotto")
                    .Item("ec_hhmassavol") = dtrArt("tt_massavol")
                    .Item("ec_ubicaz") = dtrArt("tt_ubicaz")
                    .Item("ec_controp") = dtrArt("tt_controp")
                    .Item("ec_commeca") = 0
                    'Dati preleavti dall'anagrafica
                    If NTSCInt(.Item("ec_codiva")) = 0 Then .Item("ec_codiva") = nCodivaStd
                    ' Example: a source row with tt_controp 0 and nContropStd 5 is written with
                    ' account 5.
                    If NTSCInt(.Item("ec_controp")) = 0 Then .Item("ec_controp") = nContropStd
                    '    
                    .EndEdit()
                End With
                '
                If Not GeneraDocMagScriviRigaDoc_Pers(oCleBoll.dttEC.Rows(oCleBoll.dttEC.Rows.Count - 1), dtrArt) Then
                    oCleBoll.dttEC.Rows(oCleBoll.dttEC.Rows.Count - 1).Delete()
                    GeneraDocMag_ScriviRigaDoc = False : Exit Function
                Else
                    If Not oCleBoll.RecordSalva(oCleBoll.dttEC.Rows.Count - 1, False, Nothing) Then
                        oCleBoll.dttEC.Rows(oCleBoll.dttEC.Rows.Count - 1).Delete()
                        GeneraDocMag_ScriviRigaDoc = False : Exit Function
                    End If
                End If
                GeneraDocMag_ScriviRigaDoc = True
            Else
                'Sezione imp e alias eliminata
                oCleBoll.dtrHT = oCleBoll.dttEC.Rows(0)

                ' gestione righe del documento - impegnato
                lQuant = NTSCDec(dtrArt("tt_quant"))
                oCleBoll.bInImportRigheDiba = True
                oCleBoll.dttECIMP.Rows.Add(oCleBoll.dttECIMP.NewRow())
                dtrNuova = oCleBoll.dttECIMP.Rows(oCleBoll.dttECIMP.Rows.Count - 1)
                With oCleBoll.dttECIMP.Rows(oCleBoll.dttECIMP.Rows.Count - 1)
                    .Item("codditt") = "."
                    .Item("codditt") = strDittaCorrente
                    .Item("ec_magaz") = NTSCInt(oCleBoll.dttET.Rows(0)("et_magimp"))
                    .Item("ec_magaz2") = 0
                    .Item("ec_codart") = NTSCStr(dtrArt("tt_codart"))
                    .Item("ec_flprznet") = "N"
                    .Item("ec_umprz") = "N"
                    .Item("ec_fase") = 0
                    .Item("ec_misura1") = 0
                    .Item("ec_misura2") = 0
                    .Item("ec_misura3") = 0
                    .Item("ec_colli") = 0
                    .Item("ec_quant") = lQuant
                    .Item("ec_note") = ""
                    .Item("ec_prriga") = i
                    '
                    ' imposta i campi che servono per avere i saldi degli articoli di magazzino aggiornati e conincidenti con quelli dei lotti di magazzino
                    .Item("ec_lotto") = dtrArt("tt_lotto")
                    .Item("ec_hhmassavol") = dtrArt("tt_massavol")
                    .EndEdit()
                End With
                If Not oCleBoll.CorpoImpRecordSalva(oCleBoll.dttECIMP.Rows.Count - 1, False, Nothing) Then
                    oCleBoll.bInImportRigheDiba = False
                    ' AcceptChanges after the Delete also commits every other pending change in
                    ' dttECIMP.
                    oCleBoll.dttECIMP.Rows(oCleBoll.dttECIMP.Rows.Count - 1).Delete() : oCleBoll.dttECIMP.AcceptChanges()
                End If
            End If
        Catch ex As Exception
            ' The state check skips rows that the failure paths above have already deleted or
            ' removed.
            If dtrNuova IsNot Nothing AndAlso dtrNuova.RowState <> DataRowState.Deleted AndAlso dtrNuova.RowState <> DataRowState.Detached Then dtrNuova.Delete()
            Call GestErr(ex, Me, "")
            GeneraDocMag_ScriviRigaDoc = False
        Finally
            ' Runs in both modes, so bInImportRigheOrd is always False after each call.
            oCleBoll.bInImportRigheOrd = False
        End Try
    End Function
    ''' <summary>
    ''' Extension point called for every normal document row, with the new row and its source row.
    ''' Returning False makes GeneraDocMag_ScriviRigaDoc delete the new row. This base version
    ''' accepts every row unchanged.
    ''' </summary>
    Public Overridable Function GeneraDocMagScriviRigaDoc_Pers(ByRef dtrNew As DataRow, ByRef dtrOld As DataRow) As Boolean
        Dim bRet As Boolean = False
        Try
            bRet = True
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            bRet = False
        End Try
        GeneraDocMagScriviRigaDoc_Pers = bRet
    End Function
    '
    Public Overridable Function GeneraDocMag_SettaPiede() As Boolean
        ' Recalculates the document totals in oCleBoll. False is returned only when that
        ' calculation throws.
        GeneraDocMag_SettaPiede = False
        Try
            oCleBoll.CalcolaTotali()
            GeneraDocMag_SettaPiede = True
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            GeneraDocMag_SettaPiede = False
        End Try
    End Function
End Class
