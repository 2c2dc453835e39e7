' Fattura holds an electronic invoice as nested data objects, and ScriviXML writes it to one XML
' file whose element order comes entirely from the order of calls. ScriviXML sets up a UTF-8,
' tab-indented writer and opens the namespaced root. It then calls ScriviHeader (transmission
' data, seller, buyer, issuer) and ScriviBody (general data, line details and summaries, payment),
' each of which opens an element, hands off to smaller writers and closes it. Amounts and dates
' pass through ToXMLDecimal and ToXMLData, and optional elements are skipped when their value is
' blank or NaturaEnum.NESSUNA. Any exception along the way is swallowed and reported only as a
' False result, while the enums supply codes written by member name.
Imports System.Text
Imports System.Xml
Imports System.ComponentModel

Public Class Fattura

    Private ErroriXml As New StringBuilder(1000)
    ''' <summary>
    ''' Set from ScriviXML's argument on each call, so it holds the path of the last file attempted.
    ''' </summary>
    Private NomeFile As String

    Public Property DatiTrasmissioneFT As New DatiTrasmissione
    Public Property CedentePrestatoreFT As New CedentePrestatore

    ''' <summary>
    ''' Unlike most properties here, this and TerzoIntermediarioOSoggettoEmittente start as Nothing,
    ''' and ScriviHeader writes neither of them.
    ''' </summary>
    Public Property RappersentanteFiscaleFT As AnagraficaTitoloFiscale
    Public Property CessionarioCommittenteFT As New CessionarioCommittente
    Public Property TerzoIntermediarioOSoggettoEmittente As AnagraficaTitoloFiscale
    Public Property SoggettoEmittente As String

    Public Property DatiGeneraliFT As New DatiGenerali
    Public Property DatiBeniServiziFT As New DatiBeniServizi
    Public Property DatiVeicoliFT As New DatiVeicoli
    ''' <summary>
    ''' Starts with one DatiPagamento because ScriviDatiPagamento reads Item(0); an empty list makes
    ''' that read throw, and ScriviXML then returns False.
    ''' </summary>
    Public Property DatiPagamentoFT As New List(Of DatiPagamento) From {New DatiPagamento}
    Public Property Allegati As New List(Of DatiAllegati)


    ''' <summary>
    ''' Returns True only when the whole document was written and the writer closed without an
    ''' exception; any failure, such as an unwritable path or a Nothing string reaching Trim, gives
    ''' False with no detail of the cause.
    ''' </summary>
    Public Function ScriviXML(ByVal pNomeFile As String) As Boolean
        Dim lSalvataggio As Boolean = False

        Try
            NomeFile = pNomeFile


            ' Configurazione del Writer XML
            Dim settings As XmlWriterSettings = New XmlWriterSettings
            ' With UTF-8 and the declaration kept, the file starts with an XML declaration naming
            ' UTF-8; tab indentation changes only the layout.
            settings.Encoding = Encoding.UTF8
            settings.Indent = True
            settings.IndentChars = vbTab
            settings.OmitXmlDeclaration = False

            ' XmlWriter.Create opens the file at once, so an exception later in the write leaves a
            ' partial file on disk, though the Using block still closes it.
            Using xw As XmlWriter = XmlWriter.Create(NomeFile, settings)
                'inizio scrittura Documento XML
                xw.WriteStartDocument()

                ' Create the document element (the root of the document)
                xw.WriteStartElement("", "FatturaElettronica", "http://ivaservizi.agenziaentrate.gov.it/docs/xsd/fatture/v1.2")
                ' The root was opened with an empty prefix, so its namespace becomes the default
                ' namespace; these two attributes add the xsi and xsd prefix declarations on the
                ' root.
                xw.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                xw.WriteAttributeString("xmlns", "xsd", Nothing, "http://www.w3.org/2001/XMLSchema")
                ' The versione value is a fixed literal, not read from any property.
                xw.WriteAttributeString("versione", "FPR12")

                'scrivo Header
                ScriviHeader(xw)
                'scrivo Body
                ScriviBody(xw)

                ' Close the document element
                xw.WriteEndElement()
            End Using
            ' Set only after End Using, so an error while flushing or closing the writer also
            ' yields False.
            lSalvataggio = True
        Catch ex As Exception
            lSalvataggio = False
        End Try

        Return lSalvataggio
    End Function

    ''' <summary>
    ''' Header children are written in a fixed order: transmission data, seller, buyer, then the
    ''' optional issuer.
    ''' </summary>
    Private Sub ScriviHeader(ByVal xw As XmlWriter)
        ' The explicit empty namespace takes the header out of the root's default namespace, so
        ' the writer emits xmlns="" here and the unqualified children below also end up in no
        ' namespace; the one-argument overload would inherit the root's namespace instead.
        xw.WriteStartElement("FatturaElettronicaHeader", "")

        ScriviDatiTrasmissione(xw)
        ScriviCedentePrestatore(xw)
        ScriviCessionarioCommittente(xw)
        ScriviSoggettoEmittente(xw)

        xw.WriteEndElement() 'FatturaElettronicaHeader
    End Sub

    Private Sub ScriviSoggettoEmittente(ByVal xw As XmlWriter)

        ' VB string comparison treats Nothing as an empty string, so the element is skipped both
        ' when SoggettoEmittente is Nothing and when it is empty; a value made of spaces is still
        ' written because nothing is trimmed here.
        If SoggettoEmittente > "" Then xw.WriteElementString("SoggettoEmittente", SoggettoEmittente)

    End Sub

    Private Sub ScriviDatiTrasmissione(ByVal xw As XmlWriter)
        xw.WriteStartElement("DatiTrasmissione")

        ' IdTrasmittente is always written with both children, even when IdCodice is empty.
        xw.WriteStartElement("IdTrasmittente")
        'espongo il trasmittente
        xw.WriteElementString("IdPaese", DatiTrasmissioneFT.IdTrasmittente.IdPaese)
        xw.WriteElementString("IdCodice", DatiTrasmissioneFT.IdTrasmittente.IdCodice)
        xw.WriteEndElement()

        'Espongo altri dati
        xw.WriteElementString("ProgressivoInvio", DatiTrasmissioneFT.ProgressivoInvio)
        xw.WriteElementString("FormatoTrasmissione", DatiTrasmissioneFT.FormatoTrasmissione)
        ' CodiceDestinatario is always written, while PECDestinatario below is optional.
        xw.WriteElementString("CodiceDestinatario", DatiTrasmissioneFT.CodiceDestinatario)

        'Se posso esporre la PEC
        If Me.DatiTrasmissioneFT.PECDestinatario.Trim > "" Then xw.WriteElementString("PECDestinatario", DatiTrasmissioneFT.PECDestinatario)

        xw.WriteEndElement() 'DatiTrasmissione
    End Sub

    ''' <summary>
    ''' Seller block: DatiAnagrafici holds IdFiscaleIVA, an optional CodiceFiscale, Anagrafica with
    ''' Denominazione, and RegimeFiscale, followed by a Sede where every field, NumeroCivico
    ''' included, is always written.
    ''' </summary>
    Private Sub ScriviCedentePrestatore(ByVal xw As XmlWriter)
        xw.WriteStartElement("CedentePrestatore")
        'espongo i dati dell-anagrafica
        xw.WriteStartElement("DatiAnagrafici")
        xw.WriteStartElement("IdFiscaleIVA")
        xw.WriteElementString("IdPaese", Me.CedentePrestatoreFT.DatiAnagrafici.IdFiscaleIVA.IdPaese)
        xw.WriteElementString("IdCodice", Me.CedentePrestatoreFT.DatiAnagrafici.IdFiscaleIVA.IdCodice)
        xw.WriteEndElement()

        ' Written only when it has non-blank text, and placed between IdFiscaleIVA and Anagrafica,
        ' which is the order the writer emits.
        If Me.CedentePrestatoreFT.DatiAnagrafici.CodiceFiscale.Trim > "" Then xw.WriteElementString("CodiceFiscale", Me.CedentePrestatoreFT.DatiAnagrafici.CodiceFiscale)

        xw.WriteStartElement("Anagrafica")
        xw.WriteElementString("Denominazione", Me.CedentePrestatoreFT.DatiAnagrafici.Denominazione)
        xw.WriteEndElement()
        xw.WriteElementString("RegimeFiscale", Me.CedentePrestatoreFT.DatiAnagrafici.RegimeFiscale.ToString)
        xw.WriteEndElement() 'DatiAnagrafici

        'espongo i dati della sede
        xw.WriteStartElement("Sede")
        xw.WriteElementString("Indirizzo", Me.CedentePrestatoreFT.Sede.Indirizzo)
        xw.WriteElementString("NumeroCivico", Me.CedentePrestatoreFT.Sede.NumeroCivico)
        xw.WriteElementString("CAP", Me.CedentePrestatoreFT.Sede.CAP)
        xw.WriteElementString("Comune", Me.CedentePrestatoreFT.Sede.Comune)
        xw.WriteElementString("Provincia", Me.CedentePrestatoreFT.Sede.Provincia)
        xw.WriteElementString("Nazione", Me.CedentePrestatoreFT.Sede.Nazione)
        xw.WriteEndElement() 'Sede

        xw.WriteEndElement() 'CedentePrestatore
    End Sub

    ''' <summary>
    ''' Same layout as the seller block but without RegimeFiscale, and here NumeroCivico is omitted
    ''' when blank.
    ''' </summary>
    Private Sub ScriviCessionarioCommittente(ByVal xw As XmlWriter)
        xw.WriteStartElement("CessionarioCommittente")

        'espongo i dati dell'anagrafica
        xw.WriteStartElement("DatiAnagrafici")
        xw.WriteStartElement("IdFiscaleIVA")
        xw.WriteElementString("IdPaese", Me.CessionarioCommittenteFT.DatiAnagrafici.IdFiscaleIVA.IdPaese)
        xw.WriteElementString("IdCodice", Me.CessionarioCommittenteFT.DatiAnagrafici.IdFiscaleIVA.IdCodice)
        xw.WriteEndElement()
        If Me.CessionarioCommittenteFT.DatiAnagrafici.CodiceFiscale.Trim > "" Then xw.WriteElementString("CodiceFiscale", Me.CessionarioCommittenteFT.DatiAnagrafici.CodiceFiscale)
        xw.WriteStartElement("Anagrafica")
        xw.WriteElementString("Denominazione", Me.CessionarioCommittenteFT.DatiAnagrafici.Denominazione)
        xw.WriteEndElement()
        xw.WriteEndElement() 'DatiAnagrafici

        'espongo i dati della sede
        xw.WriteStartElement("Sede")
        xw.WriteElementString("Indirizzo", Me.CessionarioCommittenteFT.Sede.Indirizzo)
        If Me.CessionarioCommittenteFT.Sede.NumeroCivico.Trim > "" Then xw.WriteElementString("NumeroCivico", Me.CessionarioCommittenteFT.Sede.NumeroCivico)
        xw.WriteElementString("CAP", Me.CessionarioCommittenteFT.Sede.CAP)
        xw.WriteElementString("Comune", Me.CessionarioCommittenteFT.Sede.Comune)
        xw.WriteElementString("Provincia", Me.CessionarioCommittenteFT.Sede.Provincia)
        xw.WriteElementString("Nazione", Me.CessionarioCommittenteFT.Sede.Nazione)
        xw.WriteEndElement() 'Sede

        xw.WriteEndElement() 'CessionarioCommittente 


    End Sub

    Private Sub ScriviBody(ByVal xw As XmlWriter)
        ' The empty namespace has the same effect as on the header: the body and its unqualified
        ' children end up in no namespace.
        xw.WriteStartElement("FatturaElettronicaBody", "")

        ScriviDatiGenerali(xw)
        ScriviDatiBeniServizi(xw)
        ScriviDatiPagamento(xw)

        xw.WriteEndElement() 'FatturaElettronicaBody
    End Sub

    ''' <summary>
    ''' Only the first DatiPagamento and its first DettaglioPagamento are written, and both must
    ''' exist or indexing throws and ScriviXML returns False; further entries in either list do not
    ''' reach the file.
    ''' </summary>
    Private Sub ScriviDatiPagamento(ByVal xw As XmlWriter)
        xw.WriteStartElement("DatiPagamento")
        xw.WriteElementString("CondizioniPagamento", Me.DatiPagamentoFT.Item(0).CondizioniPagamento)
        xw.WriteStartElement("DettaglioPagamento")
        xw.WriteElementString("ModalitaPagamento", Me.DatiPagamentoFT.Item(0).DettaglioPagamento(0).ModalitaPagamento.ToString)
        xw.WriteElementString("DataRiferimentoTerminiPagamento", ToXMLData(Me.DatiPagamentoFT.Item(0).DettaglioPagamento(0).DataRiferimentoTerminiPagamento))
        xw.WriteElementString("DataScadenzaPagamento", ToXMLData(Me.DatiPagamentoFT.Item(0).DettaglioPagamento(0).DataScadenzaPagamento))
        ' ToXMLDecimal rounds to two decimals with a dot and no thousands separator, so 1500 is
        ' written as "1500.00".
        xw.WriteElementString("ImportoPagamento", ToXMLDecimal(Me.DatiPagamentoFT.Item(0).DettaglioPagamento(0).ImportoPagamento))
        xw.WriteEndElement() 'DettaglioPagamento

        xw.WriteEndElement() 'DatiPagamento
    End Sub
    ''' <summary>
    ''' All DettaglioLinee are written first, then all DatiRiepilogo, each in list order; empty
    ''' lists leave an empty DatiBeniServizi element.
    ''' </summary>
    Private Sub ScriviDatiBeniServizi(ByVal xw As XmlWriter)
        xw.WriteStartElement("DatiBeniServizi")

        'scrivo il dettaglio delle fatture
        For Each linea As DettaglioFattura In Me.DatiBeniServiziFT.DettaglioLineeFT
            ScriviDettaglioLinea(xw, linea)

        Next

        For Each ele As DatiRiepilogo In Me.DatiBeniServiziFT.DatiRiepilogoFT
            ScriviDatiRiepilogo(xw, ele)
        Next

        xw.WriteEndElement() 'DatiBeniServizi
    End Sub

    ''' <summary>
    ''' Imposta and ImponibileImporto are written as stored; nothing here derives Imposta from
    ''' AliquotaIVA.
    ''' </summary>
    Private Sub ScriviDatiRiepilogo(ByVal xw As XmlWriter, ByVal ele As DatiRiepilogo)
        xw.WriteStartElement("DatiRiepilogo")
        xw.WriteElementString("AliquotaIVA", ToXMLDecimal(ele.AliquotaIVA))
        ' Natura is written by enum member name, so N4 gives "N4", and the element is omitted for
        ' NESSUNA.
        If ele.Natura <> NaturaEnum.NESSUNA Then xw.WriteElementString("Natura", ele.Natura.ToString)
        xw.WriteElementString("ImponibileImporto", ToXMLDecimal(ele.ImponibileImporto))
        xw.WriteElementString("Imposta", ToXMLDecimal(ele.Imposta))
        ' EsigibilitaIVA is written as given, with no formatting or check.
        xw.WriteElementString("EsigibilitaIVA", ele.EsigibilitaIVA)
        xw.WriteEndElement() 'DatiRiepilogo
    End Sub

    Private Sub ScriviDettaglioLinea(ByVal xw As XmlWriter, ByVal linea As DettaglioFattura)

        xw.WriteStartElement("DettaglioLinee")
        xw.WriteElementString("NumeroLinea", linea.NumeroLinea.ToString)
        xw.WriteElementString("Descrizione", linea.Descrizione)
        'decimalizzare
        xw.WriteElementString("Quantita", ToXMLDecimal(linea.Quantita))
        xw.WriteElementString("PrezzoUnitario", ToXMLDecimal(linea.PrezzoUnitario))
        ' PrezzoTotale is computed by DettaglioFattura as Quantita times PrezzoUnitario, so 3
        ' times 12.5 gives 37.5, written as "37.50".
        xw.WriteElementString("PrezzoTotale", ToXMLDecimal(linea.PrezzoTotale))
        ' With the DettaglioFattura default of 22, this is written as "22.00".
        xw.WriteElementString("AliquotaIVA", ToXMLDecimal(linea.AliquotaIVA))
        If linea.Natura <> NaturaEnum.NESSUNA Then xw.WriteElementString("Natura", linea.Natura.ToString)
        xw.WriteEndElement() 'DettaglioLinee
    End Sub

    ''' <summary>
    ''' DatiGeneraliDocumento children follow in this order: TipoDocumento, Divisa, Data, Numero,
    ''' ImportoTotaleDocumento, then each Causale and finally the optional Art73.
    ''' </summary>
    Private Sub ScriviDatiGenerali(ByVal xw As XmlWriter)
        xw.WriteStartElement("DatiGenerali")
        xw.WriteStartElement("DatiGeneraliDocumento")

        xw.WriteElementString("TipoDocumento", Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.TipoDocumento.ToString)
        xw.WriteElementString("Divisa", Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.Divisa)
        xw.WriteElementString("Data", ToXMLData(Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.DataFattura))
        xw.WriteElementString("Numero", Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.Numero)
        ' ImportoTotaleDocumento is written as stored and is not summed from the lines here.
        xw.WriteElementString("ImportoTotaleDocumento", ToXMLDecimal(Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.ImportoTotaleDocumento))

        ScriviCausale(xw)
        ' Art73 is written only when the value compares equal to "SI"; any other value, including
        ' empty, omits the element.
        If Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.Art73 = "SI" Then xw.WriteElementString("Art73", Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.Art73)


        xw.WriteEndElement() 'DatiGeneraliDocumento        
        xw.WriteEndElement() 'DatiGenerali
    End Sub

    ''' <summary>
    ''' Writes one Causale element per string in list order, so an empty list writes none.
    ''' </summary>
    Private Sub ScriviCausale(ByVal xw As XmlWriter)
        For Each ele As String In Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.Causale
            xw.WriteElementString("Causale", ele)
        Next
    End Sub
    ''' <summary>
    ''' Builds a DatiCassaPrevidenziale block from DatiCassaPrevidenzialeFT: TipoCassa by ToString,
    ''' the rate and amounts through ToXMLDecimal, and Ritenuta as given.
    ''' </summary>
    Private Sub ScriviDatiCassaPrevidenziale(ByVal xw As XmlWriter)
        xw.WriteStartElement("DatiCassaPrevidenziale")

        xw.WriteElementString("TipoCassa", Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.DatiCassaPrevidenzialeFT.TipoCassa.ToString)
        xw.WriteElementString("AlCassa", ToXMLDecimal(Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.DatiCassaPrevidenzialeFT.AlCassa))
        xw.WriteElementString("ImportoContributoCassa", ToXMLDecimal(Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.DatiCassaPrevidenzialeFT.ImportoContributoCassa))
        xw.WriteElementString("AliquotaIVA", ToXMLDecimal(Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.DatiCassaPrevidenzialeFT.AliquotaIVA))
        xw.WriteElementString("Ritenuta", Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.DatiCassaPrevidenzialeFT.Ritenuta)

        xw.WriteEndElement() 'DatiCassaprevidenziale

    End Sub

    ''' <summary>
    ''' Builds a DatiRitenuta block from DatiRitenutaFT, with the amount and rate through
    ''' ToXMLDecimal and the text fields as given.
    ''' </summary>
    Private Sub ScriviDatiRitenuta(ByVal xw As XmlWriter)

        xw.WriteStartElement("DatiRitenuta")
        xw.WriteElementString("TipoRitenuta", Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.DatiRitenutaFT.TipoRitenuta)
        xw.WriteElementString("ImportoRitenuta", ToXMLDecimal(Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.DatiRitenutaFT.ImportoRitenuta))
        xw.WriteElementString("AliquotaRitenuta", ToXMLDecimal(Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.DatiRitenutaFT.AliquotaRitenuta))
        xw.WriteElementString("CausalePagamento", Me.DatiGeneraliFT.DatiGeneraliDocumentoFT.DatiRitenutaFT.CausalePagamento)

        xw.WriteEndElement() 'DatiRitenuta

    End Sub

End Class

''' <summary>
''' classe che espone l'id fiscale composta da Stato italiano ISO 3166-1 alpha-2 code del paese e il codice relativo al tipo di tipo identificativo fiscale attribuito dall'amministrazione
''' del Paese del committente.
''' </summary>
Public Class IdFiscale
    ''' <summary>
    ''' These defaults keep both values non-Nothing, and IdPaese stays "IT" unless a caller sets
    ''' another code.
    ''' </summary>
    Public Property IdPaese As String = "IT"
    Public Property IdCodice As String = ""
End Class

''' <summary>
''' Members are written by name through ToString, so MP05 is written as "MP05"; the Description text
''' is a readable label that the XML writers here do not use.
''' </summary>
Public Enum ModalitaPagamentoEnum
    <Description("contanti")> MP01
    <Description("assegno")> MP02
    <Description("assegno circolare")> MP03
    <Description("contanti presso Tesoreria")> MP04
    <Description("bonifico")> MP05
    <Description("vaglia cambiario")> MP06
    <Description("bollettino bancario")> MP07
    <Description("carta di pagamento")> MP08
    <Description("RID")> MP09
    <Description("RID utenze")> MP10
    <Description("RID veloce")> MP11
    <Description("RIBA")> MP12
    <Description("MAV")> MP13
    <Description("quietanza erario")> MP14
    <Description("giroconto su conti di contabilità speciale")> MP15
    <Description("domiciliazione bancaria")> MP16
    <Description("domiciliazione postale")> MP17
    <Description("bollettino di c/c postale")> MP18
    <Description("SEPA Direct Debit")> MP19
    <Description("SEPA Direct Debit CORE")> MP20
    <Description("SEPA Direct Debit B2B")> MP21
    <Description("Trattenuta su somme già riscosse")> MP22
End Enum

Public Enum NaturaEnum

    ''' <summary>
    ''' NESSUNA is the first member, value 0, so it is the default of any NaturaEnum field; the
    ''' writers treat it as no Natura and omit the element.
    ''' </summary>
    <Description("Non presente")> NESSUNA
    <Description("escluse ex art. 15")> N1
    <Description("non soggette")> N2
    <Description("non imponibili")> N3
    <Description("esenti")> N4
    <Description("regime del margine / IVA non esposta In fattura")> N5
    <Description("inversione contabile (per le operazioni In reverse charge ovvero nei casi di autofatturazione per acquisti extra UE di servizi ovvero per importazioni di beni nei soli casi previsti)")> N6
    <Description("IVA assolta In altro stato UE (vendite a distanza ex art. 40 c. 3 e 4 e art. 41 c. 1 lett. b,  DL 331/93; prestazione di servizi di telecomunicazioni, tele-radiodiffusione ed elettronici ex art. 7-sexies lett. f, g, art. 74-sexies DPR 633/72)")> N7

End Enum
