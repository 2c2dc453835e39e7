' Turns invoice rows into warehouse documents and wraps a set of data-layer elaborations, all
' routed through oCldTabe, which Init prepares and every other method needs. ElaboraDoc reads the
' document type settings, has the data layer fill dsDoc with invoice headers, and hands each
' header row to GeneraDocumenti. GeneraDocumenti creates the document entity oCleBoll on first use
' and keeps it for later invoices, then refreshes the default codes. GeneraDocumentiMag builds a
' one-row article table and calls GeneraDocMag, which opens a new document, writes header, rows
' and totals, and saves. Only a saved document marks the invoice as processed.
Imports SytaVan.CLN__STD
Imports System.Data.SqlClient
Imports System.ComponentModel


Public Class CLE15COFA
  Inherits CLE__BASE


#Region " Dichiarazioni "


  ''' <summary>
  ''' Typed view of ocldBase, assigned in Init; every lookup and elaboration goes through it, so it
  ''' is Nothing until Init has run.
  ''' </summary>
  Public oCldTabe As CLD15COFA
  ''' <summary>
  ''' Passed unchanged to EseguiElaborazione; this class never assigns it, so its value comes from
  ''' whoever holds the instance.
  ''' </summary>
  Public lIITT As Integer
  ''' <summary>
  ''' Document entity created once by IstanziaVeboll and reused for every invoice; Nothing means it
  ''' was not created yet or its initialisation failed.
  ''' </summary>
  Public oCleBoll As CLEVEBOLL
  Public dttAnaz As New DataTable
  ''' <summary>
  ''' Reset to zero by GeneraDocumenti for each invoice and incremented once when that invoice's
  ''' document is saved, so it holds 0 or 1 for the invoice processed last.
  ''' </summary>
  Public nDocGenerati As Integer = 0
  ''' <summary>
  ''' Reloaded from the BSMGINVF settings for each invoice and forced back to 0 when the code is not
  ''' found in TABCIVA.
  ''' </summary>
  Public nCodivaStd As Integer = 0
  ''' <summary>
  ''' Same reload and TABCOVE check; used by the row writer to fill a zero ec_controp.
  ''' </summary>
  Public nContropStd As Integer = 0
  ''' <summary>
  ''' Default only; ElaboraDoc overwrites it from PDB_TiporkDoc, falling back to the same "L".
  ''' </summary>
  Public TIPORK_DOC As String = "L"
  ''' <summary>
  ''' Default only; ElaboraDoc overwrites it from PDB_TipobfDoc, falling back to 12.
  ''' </summary>
  Public TIPOBF_DOC As Integer = 12
  ''' <summary>
  ''' Recreated on each ElaboraDoc call and filled by ElencoDocumenti; only its HHTESTATAFATTURE
  ''' table is read here.
  ''' </summary>
  Public dsDoc As DataSet

  'Moduli Ditta
  Dim Moduli_P As Integer = 1
  Dim ModuliExt_P As Integer = 0
  Dim ModuliSup_P As Integer = 0
  Dim ModuliSupExt_P As Integer = 0
  Dim ModuliPtn_P As Integer = 0
  Dim ModuliPtnExt_P As Integer = 0
  ''' <summary>
  ''' The module properties only return the private fields, and this class never assigns those, so
  ''' they keep their initial values: 1 for Moduli and 0 for the others.
  ''' </summary>
  Public ReadOnly Property Moduli As Integer
    Get
      Moduli = Moduli_P
    End Get
  End Property
  Public ReadOnly Property ModuliExt As Integer
    Get
      ModuliExt = ModuliExt_P
    End Get
  End Property
  Public ReadOnly Property ModuliSup As Integer
    Get
      ModuliSup = ModuliSup_P
    End Get
  End Property
  Public ReadOnly Property ModuliSupExt As Integer
    Get
      ModuliSupExt = ModuliSupExt_P
    End Get
  End Property
  Public ReadOnly Property ModuliPtn As Integer
    Get
      ModuliPtn = ModuliPtn_P
    End Get
  End Property
  Public ReadOnly Property ModuliPtnExt As Integer
    Get
      ModuliPtnExt = ModuliPtnExt_P
    End Get
  End Property


#End Region

#Region " Init "

  ''' <summary>
  ''' The data-layer name is swapped before MyBase.Init so the base call sees BD15COFA instead of
  ''' the generic BD__BASE. After the base call, ocldBase is cast to CLD15COFA, and CType throws if
  ''' it holds another type.
  ''' </summary>
  Public Overrides Function Init(ByRef App As SytaVan.CLE__APP, ByRef oScriptEngine As Bn__std.INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bFiller1 As Boolean, ByVal strFiller1 As String, ByVal strFiller2 As String) As Boolean

    If strNomeDal = "BD__BASE" Then strNomeDal = "BD15COFA"

    ' The filler arguments received are ignored; the base always gets False and empty strings.
    MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, False, "", "")

    oCldTabe = CType(ocldBase, CLD15COFA)
    oCldTabe.Init(Me.oApp)


    ' The result of MyBase.Init is discarded, so this reports success whenever no exception
    ' escapes.
    Return True

  End Function
#End Region

#Region "Gestione Campi"

  '*****************************
#Region " Controlli campi "
  '*****************************

  Public Overridable Function edCausale_Validated(ByVal nCod As Integer, ByRef strDescr As String, ByRef strErr As String) As Boolean
    Try
      ' A zero code means no causale: the description is cleared and the field is accepted.
      If nCod = 0 Then
        strDescr = ""
      Else
        ' ValCodiceDb looks the code up in TABCAUC for the current company and fills strDescr by
        ' reference; a miss returns the translated error in strErr.
        If Not oCldTabe.ValCodiceDb(nCod.ToString, strDittaCorrente, "TABCAUC", "N", strDescr) Then
          strErr = oApp.Tr(Me, 128846877415895048, "Codice causale non corretto")
          Return False
        End If
      End If
      Return True
    Catch ex As Exception
      GestErr(ex, Me)
      Return False
    End Try
  End Function

  Public Overridable Function edSottoconto_Validated(ByVal nCod As Integer, ByRef strDescr As String, ByRef strErr As String) As Boolean
    Try
      ' Same pattern as the causale check, but looked up in ANAGRAS.
      If nCod = 0 Then
        strDescr = ""
      Else
        If Not oCldTabe.ValCodiceDb(nCod.ToString, strDittaCorrente, "ANAGRAS", "N", strDescr) Then
          strErr = oApp.Tr(Me, 128846877415886084, "Codice sottoconto non corretto")
          Return False
        End If
      End If
      Return True
    Catch ex As Exception
      GestErr(ex, Me)
      Return False
    End Try
  End Function

#End Region


#End Region

#Region "Crea Ricevute"

  Public Overridable Sub CreazioneTabellaRiepilogo(ByVal TipoStampa As String, ByVal Anno As Integer, ByVal ContoDa As Integer, ByVal ContoA As Integer, ByVal Qualita As String)
    ' Unlike the other wrappers, this has no Try, so an exception from EseguiElaborazione reaches
    ' the caller.
    oCldTabe.EseguiElaborazione(lIITT, strDittaCorrente, TipoStampa, Anno, ContoDa, ContoA, Qualita)

  End Sub

  Public Overridable Function Elabora(ByVal Anno As Integer, ByVal CauAuto As Integer, ByVal CauFat As Integer, ByVal Sottoconto As Integer, ByVal Acconto As String, ByVal bAutofatture As Boolean, ByVal bFatture As Boolean, ByVal DatReg As Date) As Boolean
    Dim bRes As Boolean = False
    Try
      ' Thin wrapper: any exception is reported through GestErr and returned as False.
      bRes = oCldTabe.Elabora(strDittaCorrente, Anno, CauAuto, CauFat, Sottoconto, Acconto, bAutofatture, bFatture, DatReg)
    Catch ex As Exception
      GestErr(ex, Me)
      bRes = False
    End Try
    Return bRes
  End Function

  Public Overridable Function ElaboraXML(ByVal Anno As Integer, ByVal CauAuto As Integer, ByVal CauFat As Integer, ByVal Sottoconto As Integer, ByVal Acconto As String, ByVal bAutofatture As Boolean, ByVal bFatture As Boolean, ByVal bTicket As Boolean, ByVal DatReg As Date) As Boolean
    Dim bRes As Boolean = False
    Try
      ' The setting defaults to "C", which is taken to mean the user's Desktop; with nothing
      ' configured, the XML folder becomes the Desktop path.
      Dim PDB_CartellaXML As String = ocldBase.GetSettingBusDitt(strDittaCorrente, "BS15COFA", "OPZIONI", ".", "PDB_CartellaXML", "", "", "C")
      If PDB_CartellaXML = "C" Then
        PDB_CartellaXML = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
      End If
      ' When the company has no value for this setting, the literal default is passed on
      ' unchanged.
      Dim PDB_CodiceDestinatarioXML As String = ocldBase.GetSettingBusDitt(strDittaCorrente, "BS15COFA", "OPZIONI", ".", "PDB_CodiceDestinatarioXML", "", "", "EX4MPL3")
      bRes = oCldTabe.ElaboraXML(strDittaCorrente, Anno, CauAuto, CauFat, Sottoconto, Acconto, bAutofatture, bFatture, bTicket, DatReg, PDB_CartellaXML, PDB_CodiceDestinatarioXML)
    Catch ex As Exception
      GestErr(ex, Me)
      bRes = False
    End Try
    Return bRes
  End Function

  Public Overridable Function ElaboraDoc(ByVal Anno As Integer, ByVal CauAuto As Integer, ByVal CauFat As Integer, ByVal Sottoconto As Integer, ByVal Acconto As String, ByVal bAutofatture As Boolean, ByVal bFatture As Boolean, ByVal DatReg As Date) As Boolean
    Dim bRes As Boolean = False
    Try
      ' A fresh DataSet on each call keeps tables from an earlier run from being mixed into this
      ' one.
      dsDoc = New DataSet
      'controlla prima variabile di settaggio ...
      'Se non settato prende il tipo ricevuta/fattura che deve essere tipo Emesso
      TIPORK_DOC = ocldBase.GetSettingBusDitt(strDittaCorrente, "BS15COFA", "OPZIONI", ".", "PDB_TiporkDoc", "", " ", "L")
      ' The setting comes back as text and NTSCInt converts it; with nothing configured it becomes
      ' 12.
      TIPOBF_DOC = NTSCInt(ocldBase.GetSettingBusDitt(strDittaCorrente, "BS15COFA", "OPZIONI", ".", "PDB_TipobfDoc", "0", " ", "12"))

      ' bRes turns True whenever the list was read, even with zero rows or failed documents,
      ' because GeneraDocumenti reports problems only through events and returns nothing.
      If oCldTabe.ElencoDocumenti(strDittaCorrente, Anno, Acconto, bAutofatture, bFatture, DatReg, dsDoc) Then
        'Ciclo per generazione documenti magazzino
        For Each rwFat As DataRow In dsDoc.Tables("HHTESTATAFATTURE").Rows
          ' CShort throws OverflowException above 32767; the Catch below then stops the loop for
          ' all remaining invoices.
          GeneraDocumenti(TIPORK_DOC, CShort(TIPOBF_DOC), rwFat)
        Next

        bRes = True
      End If
    Catch ex As Exception
      GestErr(ex, Me)
      bRes = False
    End Try
    Return bRes
  End Function

  Public Overridable Function EsistePenalita(ByVal Anno As Integer, ByVal DaSocio As Integer, ByVal ASocio As Integer) As Boolean
    Dim bRes As Boolean = False
    Try
      ' Wrapper for the penalty check over the member range DaSocio to ASocio; an exception is
      ' logged and returned as False.
      bRes = oCldTabe.EsistePenalita(strDittaCorrente, Anno, DaSocio, ASocio)
    Catch ex As Exception
      GestErr(ex, Me)
      bRes = False
    End Try
    Return bRes

  End Function

  Public Sub GeneraDocumenti(ByVal Tipork As String, ByVal TipoBF As Int16, ByVal rwFat As DataRow)
    'genera i documenti
    If Not IstanziaVeboll() Then
      ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128244740143308074, "Errore durante l'attivazione dell'ambiente per la creazione dei documenti. Impossibile proseguire.")))
      Return 'Non faccio proseguire
    End If

    'Codice iva standard
    nCodivaStd = NTSCInt(oCldTabe.GetSettingBus("BSMGINVF", "OPZIONI", ".", "CodivaStd", "0", " ", "0"))
    nContropStd = NTSCInt(oCldTabe.GetSettingBus("BSMGINVF", "OPZIONI", ".", "ContropStd", "0", " ", "0"))
    ' ValCodiceDb is called with an empty description only as an existence check; a code it does
    ' not find is reset to 0 rather than written into rows.
    If Not oCldTabe.ValCodiceDb(nCodivaStd.ToString, strDittaCorrente, "TABCIVA", "N", "") Then
      nCodivaStd = 0
    End If
    If Not oCldTabe.ValCodiceDb(nContropStd.ToString, strDittaCorrente, "TABCOVE", "N", "") Then
      nContropStd = 0
    End If
    ' Reset here, before GeneraDocumentiMag can increment it.
    nDocGenerati = 0

    'Genera Movimenti di Magazzino
    GeneraDocumentiMag(Tipork, TipoBF, rwFat)

  End Sub

  Public Sub GeneraDocumentiMag(ByVal Tipork As String, ByVal TipoBF As Int16, ByVal rwFat As DataRow)
    'genera movimenti di magazzino degli acquisti uva
    Dim tbTmpArt As DataTable = New DataTable
    Dim dttTipiBF As DataTable = New DataTable
    Dim dttMagazzini As DataTable = New DataTable
    Dim cNomeRel As String = ""
    Dim nRiga As Integer = 0
    Dim nMagaz As Int16 = 0
    Dim lCodconto As Integer = 0
    Dim nCodcausale As Int16 = 0
    Dim nNumdoc As Int32 = 0
    Dim datReg As Date = Date.Today

    Try
      'Imposto la tabella in input
      'Dichiaro le colonne che servono alla classe (devono essere dichiarate con datatype come riportato)
      tbTmpArt.Columns.Add("tt_codart", GetType(String))
      tbTmpArt.Columns.Add("tt_quant", GetType(Decimal))
      tbTmpArt.Columns.Add("tt_prezzo", GetType(Decimal))
      tbTmpArt.Columns.Add("tt_tiporiga", GetType(String))
      tbTmpArt.Columns.Add("tt_causale", GetType(Int16))
      tbTmpArt.Columns.Add("tt_codiva", GetType(Int16))
      tbTmpArt.Columns.Add("tt_anno", GetType(Int16))
      tbTmpArt.Columns.Add("tt_acconto", GetType(String))

      dttTipiBF = New DataTable 'tabella con tipo bolla/fattura
      dttMagazzini = New DataTable 'tabella con magazzino

      'Legge il tipo bolla/fattura
      If Not oCldTabe.ValCodiceDb(TipoBF.ToString, strDittaCorrente, "TABTPBF", "N", cNomeRel, dttTipiBF) Then
        ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128244740143308074, "Non esiste il tipo bolla/fattura per generare i movimenti per l'articolo |M|.")))
        Return
      End If

      ' A zero tb_tmagazz means the type names no warehouse; this is checked before that value is
      ' used for the TABMAGA lookup.
      If NTSCShort(dttTipiBF.Rows(0).Item("tb_tmagazz")) = 0 Then
        ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128244740143308074, "Sul tipo bolla/fattura non è specificato il magazzino. Non è possibile generare i movimenti per l'articolo |M|.")))
        Return
      End If

      If Not oCldTabe.ValCodiceDb(NTSCShort(dttTipiBF.Rows(0).Item("tb_tmagazz")).ToString, strDittaCorrente, "TABMAGA", "N", cNomeRel, dttMagazzini) Then
        ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128244740143308074, "Non esiste il magazzino per generare i movimenti per l'articolo |M|.")))
        Return
      End If

      ' Also rejects a lookup that reported success but returned no rows.
      If dttMagazzini.Rows.Count = 0 Then
        ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128244740143308074, "Non esiste il magazzino per generare i movimenti per l'articolo |M|.")))
        Return
      End If


      nRiga = 0
      ' Warehouse and causale come from the document type, while the account comes from the
      ' invoice's ft_codana.
      nMagaz = NTSCShort(dttTipiBF.Rows(0).Item("tb_tmagazz"))
      lCodconto = NTSCInt(rwFat.Item("ft_codana"))
      nCodcausale = NTSCShort(dttTipiBF.Rows(0).Item("tb_tcaumag"))

      'memorizzazione riga
      Dim dRow As DataRow = tbTmpArt.NewRow
      dRow.Item("tt_codart") = "M"
      dRow.Item("tt_quant") = 1
      ' Example: with ft_acconto "S", imponibile 1000 and acconti 200, 300, 0, 0, the price is
      ' 1500; with any other value it stays 1000.
      If NTSCStr(rwFat.Item("ft_acconto")) = "S" Then
        dRow.Item("tt_prezzo") = NTSCDec(rwFat.Item("ft_imponibile")) + NTSCDec(rwFat.Item("ft_acconto1")) + NTSCDec(rwFat.Item("ft_acconto2")) + NTSCDec(rwFat.Item("ft_acconto3")) + NTSCDec(rwFat.Item("ft_acconto4"))
      Else
        dRow.Item("tt_prezzo") = NTSCDec(rwFat.Item("ft_imponibile"))
      End If
      dRow.Item("tt_causale") = nCodcausale
      dRow.Item("tt_codiva") = rwFat.Item("ft_codiva")
      ' "C" marks the row as an article row; the row writer writes only rows of this type.
      dRow.Item("tt_tiporiga") = "C"
      dRow.Item("tt_anno") = rwFat.Item("ft_anno")
      dRow.Item("tt_acconto") = rwFat.Item("ft_acconto")
      tbTmpArt.Rows.Add(dRow)

      ' The year comes from today's date, and ft_tipo is passed as the series; LegNuma supplies
      ' the number.
      nNumdoc = TrovaNumdoc(Tipork, datReg.Year, rwFat.Item("ft_tipo")) 'Cerca il prossimo numero all'interno della tabella aziende

      Dim bSalvato As Boolean = False
      ' The document date is today's date (datReg), while the invoice number, series and date
      ' travel as the partita fields of the header.
      GeneraDocMag(Tipork, datReg.Year, rwFat.Item("ft_tipo"), nNumdoc, tbTmpArt, bSalvato, datReg, nMagaz, lCodconto, TipoBF, nCodcausale, NTSCInt(rwFat.Item("ft_numdoc")), NTSCStr(rwFat.Item("ft_serie")), NTSCDate(rwFat.Item("ft_datdoc")))
      ' Only a saved document marks the invoice through AggiornaStatoFattura with its ID;
      ' otherwise an event is raised and this invoice is left untouched.
      If bSalvato Then
        'aggiorno TABFATT 
        oCldTabe.AggiornaStatoFattura(strDittaCorrente, NTSCInt(rwFat.Item("ID")), datReg)
        nNumdoc = nNumdoc + 1
        nDocGenerati += 1
      Else
        ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128244740143308094, "Elaborazione interrotta")))
        Return
      End If

      ' Emptied after each invoice.
      tbTmpArt.Clear()      'Pulisco la tabella temp

    Catch ex As Exception
      GestErr(ex, Me)

    End Try
  End Sub

  'Create entita documenti
  Public Overridable Function IstanziaVeboll() As Boolean
    Dim dttParag As New DataSet
    Dim strRemoteObjectError As String = ""
    Dim objIstancia As System.Object = Nothing
    Dim bRes As Boolean = False
    Try
      ' The entity is built once; later calls reuse the same instance and its state.
      If oCleBoll IsNot Nothing Then Return True

      ' NTSIstanziaDll fills objIstancia or an error text. A failure becomes an NTSException,
      ' which the Catch below turns into False.
      If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, _
            "BN15COFA", "BEVEBOLL", _
            objIstancia, strRemoteObjectError, False) Then
        Throw New NTSException(oApp.Tr(Me, 128607611686875000, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & strRemoteObjectError & "|"))
      Else
        oCleBoll = CType(objIstancia, CLEVEBOLL)

        ' N.B.
        ' mettere la riga di AddHandler tra questa riga e quella depo
        ' il NOTHING, altrimenti sul server VB6 non si avrà
        ' MAI un errore in fase di creazione oggetto !

        AddHandler oCleBoll.RemoteEvent, AddressOf GestisciEventiEntityBoll

        ' Init parametrico della cle
        If Not oCleBoll.Init(oApp, oScript, oCleComm, "", False, "", "") Then
          oCleBoll = Nothing
          Return False
        End If

        If Not oCleBoll.InitExt() Then
          oCleBoll = Nothing
          Return False
        End If

        ' The entity is opened once for the current company with type "B", then its variables are
        ' reset and the CRM flags cleared before any document is created.
        oCleBoll.ApriDoc(strDittaCorrente, True, "B", 0, " ", 0, dttParag)
        oCleBoll.ResetVar()
        oCleBoll.bModuloCRM = False
        oCleBoll.bIsCRMUser = False
      End If
      bRes = True
    Catch ex As Exception
      GestErr(ex, Me)
      bRes = False
    End Try
    Return bRes
  End Function

  'Gestione eventi
  Public Overridable Sub GestisciEventiEntityBoll(ByVal sender As Object, ByRef e As NTSEventArgs)
    Try
      ' The event object is passed on unchanged, so messages from the document entity reach the
      ' same listeners as this class's own.
      ThrowRemoteEvent(e)
    Catch ex As Exception
      GestErr(ex, Me)
    End Try
  End Sub

  Public Overridable Function GeneraDocMag(ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String, ByRef lNumdoc As Integer, ByRef dttArt As DataTable, ByRef bDocCreato As Boolean, ByVal strData As Date, ByVal nCodmaga As Integer, ByVal lCodconto As Integer, ByVal nCodtpbf As Integer, ByVal nCodcausale As Integer, ByVal nPartita As Integer, ByVal sPartita As String, ByVal dPartita As Date) As Boolean
    Dim bRes As Boolean = False
    Dim nRiga As Integer = 0

    ' Cleared first, so the caller sees False on every early exit.
    bDocCreato = False
    Try
      ' Se sono in creazione documento
      ' lock della testata, e metto l'utente
      ' attivo come proprietario durante la
      ' anteprima di modifica avvenuta senza
      ' salvataggio e senza abbandono della schermata
      ' (quindi senza UNLOCK).
      If oCleBoll.NuovoDocumento(strDittaCorrente, strTipork, nAnno, strSerie, lNumdoc, "") Then

        oCleBoll.bInNuovoDocSilent = True

        '------------------------
        'TESTATA
        '------------------------
        If Not GeneraDocMag_SettaTestata(strData.ToShortDateString, nCodmaga, lCodconto, nCodtpbf, nCodcausale, nPartita, sPartita, dPartita) Then
          Return False 'Se il controllo termina in errore esco
        End If

        ' These entity flags are set after the header and before any row is written, so they are
        ' already in place for every row.
        oCleBoll.bInCreaDocDaGnor = True

        oCleBoll.strTestSottoCosto = "N"
        oCleBoll.strTestEsist = "N"
        oCleBoll.bTestEsistPerComm = False
        oCleBoll.strTestScomin = "N"
        oCleBoll.strTestEsist = "N"
        oCleBoll.bDisabilitaCheckDateAnteriori = True
        oCleBoll.bNoDatValDistinta = True

        '------------------------
        'DETTAGLIO
        '------------------------
        For nRiga = 0 To dttArt.Rows.Count - 1
          If Not GeneraDocMag_ScriviRigaDoc(nRiga, dttArt.Rows(nRiga), nCodmaga, nCodcausale) AndAlso NTSCStr(dttArt.Rows(nRiga).Item("tt_tiporiga")) = "C" Then
            Return False
          End If
        Next

        '-------------------------------------
        'SALVO DOC
        '-------------------------------------
        GeneraDocMag_SettaPiede()
        ' Only a successful save sets both bDocCreato and the return value.
        If oCleBoll.SalvaDocumento("N") Then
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

  'Preparazione record testata movimento di magazzino
  Public Overridable Function GeneraDocMag_SettaTestata(ByVal strDatainv As String, ByVal nCodmaga As Integer, ByVal lCodconto As Integer, _
     ByVal nCodtpbf As Integer, ByVal nCodcausale As Integer, ByVal nPartita As Integer, ByVal sPartita As String, ByVal dPartita As Date) As Boolean


    Try
      oCleBoll.bDocEmesso = False

      'conto
      oCleBoll.dttET.Rows(0).Item("et_conto") = lCodconto
      oCleBoll.bDocEmesso = True 'Indico che è stata cambiato il documento

      oCleBoll.dttET.Rows(0).Item("et_tipobf") = nCodtpbf

      'Causale movimento
      oCleBoll.dttET.Rows(0).Item("et_causale") = nCodcausale

      'magazzino
      oCleBoll.dttET.Rows(0).Item("et_causcap") = 0
      oCleBoll.dttET.Rows(0).Item("et_magaz") = nCodmaga
      'imposto data
      oCleBoll.dttET.Rows(0).Item("et_datdoc") = strDatainv 'dato modificabile
      ' fisso inizio
      oCleBoll.dttET.Rows(0).Item("et_dtiniz") = strDatainv
      ' inizializzo altri campi di testata coerentemente alla
      ' partita scelta
      oCleBoll.dttET.Rows(0).Item("et_ultagg") = Now
      oCleBoll.dttET.Rows(0).Item("et_opnome") = oApp.User.Nome
      ' Partita fields come from the source invoice: its number, the year of its date, its series
      ' and its date.
      oCleBoll.dttET.Rows(0).Item("et_numpar") = nPartita
      oCleBoll.dttET.Rows(0).Item("et_annpar") = dPartita.Year
      oCleBoll.dttET.Rows(0).Item("et_alfpar") = sPartita
      oCleBoll.dttET.Rows(0).Item("et_datpar") = dPartita
      'Inserimento Annotco e CodstagTCO
      If (ModuliDittaDitt(strDittaCorrente) And 4) <> 0 Then
        oCleBoll.dttET.Rows(0).Item("et_annotco") = NTSCInt(oCldTabe.GetSettingBus("BSMGINVF", "OPZIONI", ".", "AnnoTCO", "0", " ", "0"))

        oCleBoll.dttET.Rows(0).Item("et_codstag") = NTSCInt(oCldTabe.GetSettingBus("BSMGINVF", "OPZIONI", ".", "StagioneTCO", "0", " ", "0"))
      End If

      Return True
    Catch ex As Exception
      GestErr(ex, Me)
      Return False
    End Try
  End Function

  'Scrittura record dettaglio movimento di magazzino
  Public Overridable Function GeneraDocMag_ScriviRigaDoc(ByVal i As Integer, ByVal dtrArt As DataRow, ByVal nCodmaga As Integer, ByVal nCodcausale As Integer) As Boolean
    Return GeneraDocMag_ScriviRigaDoc(i, dtrArt, nCodmaga, nCodcausale, False)
  End Function

  Public Overridable Function GeneraDocMag_ScriviRigaDoc(ByVal i As Integer, ByVal dtrArt As DataRow, ByVal nCodmaga As Integer, ByVal nCodcausale As Integer, ByVal RigaScaricoProduzione As Boolean) As Boolean
    Dim bRes As Boolean = False
    Dim nRiga As Integer = 0
    Dim nQuant As Decimal = 0
    Dim nPrezzo As Decimal = 0

    Try
      Try
        ' Rows of any other type fall through with bRes still False.
        If NTSCStr(dtrArt.Item("tt_tiporiga")) = "C" Then 'controllo introdotto per filtrare le righe non articolo (MANO) nel caso in cui sia stata selezionata anche la produzione in fase di emissione fattura

          ' Row numbers start at 1: the row at index 0 becomes ec_riga 1.
          nRiga = i + 1
          nQuant = NTSCDec(dtrArt.Item("tt_quant"))
          nPrezzo = NTSCDec(dtrArt.Item("tt_prezzo"))
          '----------------------
          ' Inserisco una nuova riga sul dataset
          ' di riferimento
          '----------------------
          oCleBoll.bInImportRigheOrd = True
          ' The new row is appended, then always addressed as the last row of dttEC.
          oCleBoll.dttEC.Rows.Add(oCleBoll.dttEC.NewRow)

          With oCleBoll.dttEC.Rows(oCleBoll.dttEC.Rows.Count - 1)
            .Item("codditt") = "." 'mettiamo il punto prima del vero codice ditta
            .Item("codditt") = strDittaCorrente


            .Item("ec_riga") = nRiga

            .Item("ec_magaz") = nCodmaga

            .Item("ec_causale") = dtrArt.Item("tt_causale")

            .Item("ec_codart") = dtrArt.Item("tt_codart")
            ' The description repeats year and acconto: a row with tt_acconto "S" ends with
            ' "Acconto: S".
            .Item("ec_descr") = String.Format("ACQUISTO UVA - Anno: {0} - Acconto: {1}", NTSCInt(dtrArt.Item("tt_anno")).ToString(), NTSCStr(dtrArt.Item("tt_acconto")))
            .Item("ec_fase") = 0
            .Item("ec_quant") = nQuant
            .Item("ec_prezzo") = nPrezzo

            .Item("ec_codiva") = dtrArt.Item("tt_codiva")
            ' Only a zero ec_controp is replaced by the default, so a non-zero value already on
            ' the new row is kept.
            If NTSCInt(.Item("ec_controp")) = 0 Then .Item("ec_controp") = nContropStd
          End With
          ' The customisation hook sees both the new document row and the source row; a refusal
          ' deletes the new row and fails this row.
          If Not GeneraDocMagScriviRigaDoc_Pers(oCleBoll.dttEC.Rows(oCleBoll.dttEC.Rows.Count - 1), dtrArt) Then
            oCleBoll.dttEC.Rows(oCleBoll.dttEC.Rows.Count - 1).Delete()
            Return False
          End If
          '----------
          ' Salvo la riga sul server (senza accesso a DB)
          '----------
          If Not oCleBoll.RecordSalva(oCleBoll.dttEC.Rows.Count - 1) Then
            ' ripulisco il cursore dalla riga che non ha passato
            ' il salvataggio
            oCleBoll.dttEC.Rows(oCleBoll.dttEC.Rows.Count - 1).Delete()
            Return False

            ' N.B.
            ' La fase di determinazione carichi e scarichi,
            ' se denuncia errori, li denuncia a livello di
            ' QUALSIASI RIGA, in quanto è OVVIO che la modifica
            ' del documento è AVVENUTA.
          End If

          bRes = True
        End If 'controllo introdotto per filtrare le righe non articolo (MANO) nel caso in cui sia stata selezionata anche la produzione in fase di emissione fattura
      Catch ex As Exception
        ' On an exception the last row of dttEC is deleted before logging, and the row reports
        ' False.
        oCleBoll.dttEC.Rows(oCleBoll.dttEC.Rows.Count - 1).Delete()
        GestErr(ex, Me)
        bRes = False
      End Try

    Finally
      oCleBoll.bInImportRigheOrd = False
    End Try

    Return bRes

  End Function

  'Custom scrittura record dettaglio movimento di magazzino
  Public Overridable Function GeneraDocMagScriviRigaDoc_Pers(ByRef dtrNew As DataRow, ByRef dtrOld As DataRow) As Boolean
    Dim bRes As Boolean = False
    Try

      Return True
    Catch ex As Exception
      GestErr(ex, Me)
      bRes = False
    End Try
    Return bRes
  End Function

  'Preparazione piede testata movimento di magazzino
  Public Overridable Function GeneraDocMag_SettaPiede() As Boolean
    Dim bRes As Boolean = False
    Try
      'Il metodo GeneraDocMag_ScriviRigaDoc chiamato a ciclo non esegue il calcolo dei totali, che viene eseguito qui
      oCleBoll.CalcolaTotali()
      bRes = True
    Catch ex As Exception
      GestErr(ex, Me)
      bRes = False
    End Try
    Return bRes
  End Function

  'Cerca il prossimo numero documento
  Public Overridable Function TrovaNumdoc(ByVal Tipork As String, ByVal nAnno As Integer, ByVal strSerie As String) As Integer
    Dim nNumdoc As Integer = 0
    Try
      ' LegNuma is called with True. If it throws, the error is logged and 0 is returned, which
      ' GeneraDocMag passes on to NuovoDocumento.
      nNumdoc = oCldTabe.LegNuma(strDittaCorrente, Tipork, strSerie, nAnno, True)
    Catch ex As Exception
      GestErr(ex, Me)
    End Try
    Return nNumdoc
  End Function

#End Region
End Class
