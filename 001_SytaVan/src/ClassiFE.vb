''' <summary>
''' Plain data-holder classes that together model one invoice as a tree of parties, transmission
''' data, general document data, line and summary lists, payment details and attachments. Most
''' constructors create their nested objects and lists, so a new tree can be walked down to its
''' child objects without null checks, and no two parents share a child instance. Unset values are
''' marked by empty strings, zero or Date.MinValue, while some classes pre-fill codes and rates such
''' as 22 or "EUR". Classes without a constructor, and properties a constructor skips, keep language
''' defaults: Nothing for strings, zero for numbers and the earliest Date.
''' </summary>
Public Class CedentePrestatore
    Public Property DatiAnagrafici As AnagraficaCedente
    Public Property Sede As DatiIndirizzo
    Public Property StabileOrganizzazione As DatiIndirizzo
    Public Property IscrizioneREA As DatiREA
    Public Property ContattiCedente As Contatti
    Public Property RiferimentoAmministrazione As String

    Public Sub New()
        DatiAnagrafici = New AnagraficaCedente
        ' Sede and StabileOrganizzazione get separate DatiIndirizzo instances, so writing to one
        ' never changes the other; because both are non-null with Nazione already "IT", a null
        ' check cannot tell whether the second address was filled, only its empty fields such as
        ' Indirizzo can.
        Sede = New DatiIndirizzo
        StabileOrganizzazione = New DatiIndirizzo
        IscrizioneREA = New DatiREA
        ContattiCedente = New Contatti
        ' Starting as an empty string rather than Nothing lets string operations on this field run
        ' without a null guard.
        RiferimentoAmministrazione = ""
    End Sub

End Class
Public Class CessionarioCommittente
    Public Property DatiAnagrafici As AnagraficaTitoloFiscale
    Public Property Sede As DatiIndirizzo
    Public Property StabileOrganizzazione As DatiIndirizzo
    Public Property RappresentanteFiscale As AnagraficaFiscale

    Public Sub New()
        ' All four child objects are created here, so RappresentanteFiscale is present even when
        ' no representative applies.
        DatiAnagrafici = New AnagraficaTitoloFiscale
        Sede = New DatiIndirizzo
        StabileOrganizzazione = New DatiIndirizzo
        RappresentanteFiscale = New AnagraficaFiscale
    End Sub


End Class

Public Class DatiBeniServizi
    Public Property DettaglioLineeFT As List(Of DettaglioFattura)
    Public Property DatiRiepilogoFT As List(Of DatiRiepilogo)

    Public Sub New()
        ' Lines and summary rows live in separate lists that start empty; nothing in this class
        ' links them, so DatiRiepilogoFT is not recomputed when DettaglioLineeFT changes.
        DettaglioLineeFT = New List(Of DettaglioFattura)
        DatiRiepilogoFT = New List(Of DatiRiepilogo)
    End Sub

End Class

''' <summary>
''' With no constructor, BolloVirtuale starts as Nothing and ImportoBollo as 0, unlike the
''' empty-string defaults in most other classes.
''' </summary>
Public Class DatiBollo
    Public Property BolloVirtuale As String
    Public Property ImportoBollo As Decimal
End Class

Public Class DatiCassaPrevidenziale
    Public Property TipoCassa As TipoCassaEnum
    Public Property AlCassa As Decimal
    Public Property ImportoContributoCassa As Decimal
    Public Property ImponibileCassa As Decimal
    Public Property AliquotaIVA As Decimal
    Public Property Ritenuta As String
    Public Property Natura As NaturaEnum
    Public Property RiferimentoAmministrazione As String

    ''' <summary>
    ''' ImponibileCassa is not assigned and stays 0 by Decimal default; none of the three amounts is
    ''' computed from AlCassa or from each other here.
    ''' </summary>
    Public Sub New()
        TipoCassa = TipoCassaEnum.TC22
        AlCassa = 4
        ImportoContributoCassa = 0
        AliquotaIVA = 22
        Ritenuta = "SI"
        Natura = NaturaEnum.NESSUNA
        RiferimentoAmministrazione = ""
    End Sub
End Class

Public Class DatiDettaglioPagamento
    Public Property Beneficiario As String
    Public Property ModalitaPagamento As ModalitaPagamentoEnum
    Public Property DataRiferimentoTerminiPagamento As Date
    ''' <summary>
    ''' A Short holds at most 32767, which bounds the day count.
    ''' </summary>
    Public Property GiorniTerminiPagamento As Short
    Public Property DataScadenzaPagamento As Date
    Public Property ImportoPagamento As Decimal
    Public Property CodUfficioPostale As String
    Public Property CognomeQuietanzante As String
    Public Property NomeQuietanzante As String
    Public Property CFQuietanzante As String
    Public Property TitoloQuietanzante As String
    Public Property IstitutoFinanziario As String
    Public Property IBAN As String
    Public Property ABI As String
    Public Property CAB As String
    Public Property BIC As String
    Public Property ScontoPagamentoAnticipato As Decimal
    Public Property DataLimitePagamentoAnticipato As Date
    Public Property PenalitaPagamentiRitardati As Decimal
    Public Property DataDecorrenzaPenale As Date
    Public Property CodicePagamento As String

    Public Sub New()
        Beneficiario = ""
        ModalitaPagamento = ModalitaPagamentoEnum.MP01
        ' Date is a value type and cannot be null, so Date.MinValue marks an unset date in all
        ' four date fields; in VB comparing a Date with Nothing gives the same result, as Nothing
        ' is the default Date.
        DataRiferimentoTerminiPagamento = Date.MinValue
        GiorniTerminiPagamento = 0
        DataScadenzaPagamento = Date.MinValue
        ImportoPagamento = 0
        CodUfficioPostale = ""
        CognomeQuietanzante = ""
        NomeQuietanzante = ""
        CFQuietanzante = ""
        TitoloQuietanzante = ""
        IstitutoFinanziario = ""
        IBAN = ""
        ABI = ""
        CAB = ""
        BIC = ""
        ScontoPagamentoAnticipato = 0
        DataLimitePagamentoAnticipato = Date.MinValue
        PenalitaPagamentiRitardati = 0
        DataDecorrenzaPenale = Date.MinValue
        CodicePagamento = ""
    End Sub
End Class

''' <summary>
''' With no constructor, a new item has Nothing in every string, 0 in RiferimentoNumeroLinea and the
''' default Date; the same type backs five different lists in DatiGenerali.
''' </summary>
Public Class DatiDocumento
    Public Property RiferimentoNumeroLinea As Integer
    Public Property NumeroDocumento As String
    Public Property DataDocumento As Date
    Public Property NumItem As String
    Public Property CodiceCommessaConvenzione As String
    Public Property CodiceCUP As String
    Public Property CodiceCIG As String
End Class

Public Class DatiFatturaPrincipale
    Public Property NumeroFatturaPrincipale As String
    Public Property DataFatturaPrincipale As Date

    Public Sub New()
        NumeroFatturaPrincipale = ""
        DataFatturaPrincipale = Date.MinValue
    End Sub
End Class

Public Class DatiGenerali
    Public Property DatiGeneraliDocumentoFT As DatiGeneraliDocumento
    Public Property DatiOrdineAcquisto As List(Of DatiDocumento)
    Public Property DatiContratto As List(Of DatiDocumento)
    Public Property DatiConvenzione As List(Of DatiDocumento)
    Public Property DatiRicezione As List(Of DatiDocumento)
    Public Property DatiFattureCollegate As List(Of DatiDocumento)
    Public Property DatiSALFT As List(Of DatiSAL)
    Public Property DatiDDTFT As List(Of DatiDDT)
    Public Property DatiTrasportoFT As DatiTrasporto
    Public Property FatturaPrincipale As DatiFatturaPrincipale


    Public Sub New()
        DatiGeneraliDocumentoFT = New DatiGeneraliDocumento
        DatiOrdineAcquisto = New List(Of DatiDocumento)
        DatiContratto = New List(Of DatiDocumento)
        DatiConvenzione = New List(Of DatiDocumento)
        DatiRicezione = New List(Of DatiDocumento)
        DatiFattureCollegate = New List(Of DatiDocumento)
        DatiSALFT = New List(Of DatiSAL)
        DatiDDTFT = New List(Of DatiDDT)
        ' DatiTrasportoFT and FatturaPrincipale are always created, so whether they are used shows
        ' only in their fields, e.g. an empty NumeroFatturaPrincipale with Date.MinValue.
        DatiTrasportoFT = New DatiTrasporto
        FatturaPrincipale = New DatiFatturaPrincipale
    End Sub
End Class

Public Class DatiGeneraliDocumento
    Public Property TipoDocumento As TipoDocumentoEnum
    Public Property Divisa As String
    Public Property DataFattura As Date
    Public Property Numero As String
    Public Property DatiRitenutaFT As DatiRitenuta
    Public Property DatiBolloFT As DatiBollo
    Public Property DatiCassaPrevidenzialeFT As DatiCassaPrevidenziale
    Public Property ScontoMaggiorazioneFT As List(Of ScontoMaggiorazione)
    Public Property ImportoTotaleDocumento As Decimal
    Public Property Arrotondamento As Decimal
    Public Property Causale As List(Of String)
    Public Property Art73 As String

    Public Sub New()
        ' ImportoTotaleDocumento and Arrotondamento start at 0 below and are not derived from
        ' lines or summaries anywhere in this class.
        TipoDocumento = TipoDocumentoEnum.TD06
        Divisa = "EUR"
        ' Date.Today is read once at construction, so an object built before midnight keeps the
        ' earlier day unless DataFattura is set again.
        DataFattura = Date.Today
        Numero = ""
        DatiRitenutaFT = New DatiRitenuta
        DatiBolloFT = New DatiBollo
        DatiCassaPrevidenzialeFT = New DatiCassaPrevidenziale
        ScontoMaggiorazioneFT = New List(Of ScontoMaggiorazione)
        ImportoTotaleDocumento = 0
        Arrotondamento = 0
        ' Causale is a list of strings rather than a single string, and starts empty.
        Causale = New List(Of String)
        Art73 = ""

    End Sub
End Class
Public Class DatiDDT
    Public Property NumeroDDT As String
    Public Property DataDDT As Date
    Public Property RiferimentoNumeroLinea As List(Of Integer)

    Public Sub New()
        NumeroDDT = ""
        ' Assigning Nothing to a Date stores its default, 1 January of year 1, the same value as
        ' the Date.MinValue used elsewhere for unset dates.
        DataDDT = Nothing
        ' Line numbers are plain integers; nothing here checks them against existing lines.
        RiferimentoNumeroLinea = New List(Of Integer)
    End Sub
End Class

Public Class DatiIndirizzo
    Public Property Indirizzo As String
    Public Property NumeroCivico As String
    Public Property CAP As String
    Public Property Comune As String
    Public Property Provincia As String
    Public Property Nazione As String

    Public Sub New()
        Indirizzo = ""
        NumeroCivico = ""
        CAP = ""
        Comune = ""
        Provincia = ""
        ' Nazione is the only part filled, so every new address, including unused ones, already
        ' carries "IT".
        Nazione = "IT"
    End Sub
End Class
Public Class DatiPagamento
    Public Property CondizioniPagamento As String
    Public Property DettaglioPagamento As List(Of DatiDettaglioPagamento)

    Public Sub New()
        CondizioniPagamento = "TP02"
        ' The list is seeded with one entry whose initializer runs after DatiDettaglioPagamento's
        ' constructor, overriding its MP01 default with MP05, setting both dates to today and the
        ' amount to 0. Add appends after this entry, so a caller wanting only its own entries must
        ' clear or replace the list.
        DettaglioPagamento = New List(Of DatiDettaglioPagamento) From {New DatiDettaglioPagamento With {.ModalitaPagamento = ModalitaPagamentoEnum.MP05, .DataRiferimentoTerminiPagamento = Date.Today, .DataScadenzaPagamento = Date.Today, .ImportoPagamento = 0}}
    End Sub
End Class

Public Class DatiREA
    Public Property Ufficio As String
    Public Property NumeroREA As String
    Public Property CapitaleSociale As Decimal
    Public Property SocioUnico As String
    Public Property StatoLiquidazione As String

    Public Sub New()
        Ufficio = ""
        NumeroREA = ""
        CapitaleSociale = 0
        SocioUnico = ""
        ' Only StatoLiquidazione gets a non-empty default; CapitaleSociale is 0 and the strings
        ' are empty.
        StatoLiquidazione = "LN"
    End Sub
End Class

Public Class DatiRiepilogo
    Public Property AliquotaIVA As Decimal
    Public Property Natura As NaturaEnum
    Public Property SpeseAccessorie As Decimal
    Public Property Arrotondamento As Decimal
    Public Property ImponibileImporto As Decimal
    Public Property Imposta As Decimal
    Public Property EsigibilitaIVA As String
    Public Property RiferimentoNormativo As String

    Public Sub New()
        ' A new summary row has rate 22, Natura NESSUNA and EsigibilitaIVA "I", with all amounts 0
        ' and not computed from any line.
        AliquotaIVA = 22
        Natura = NaturaEnum.NESSUNA
        SpeseAccessorie = 0
        Arrotondamento = 0
        ImponibileImporto = 0
        Imposta = 0
        EsigibilitaIVA = "I"
        RiferimentoNormativo = ""
    End Sub
End Class

Public Class DatiRitenuta
    Public Property TipoRitenuta As String
    Public Property ImportoRitenuta As Decimal
    Public Property AliquotaRitenuta As Decimal
    Public Property CausalePagamento As String

    Public Sub New()
        ' ImportoRitenuta stays 0 and is not computed from AliquotaRitenuta in this class.
        TipoRitenuta = "RT01"
        ImportoRitenuta = 0
        AliquotaRitenuta = 20
        CausalePagamento = "A"
    End Sub
End Class

Public Class DatiSAL
    Public Property RiferimentoFase As Integer

    Public Sub New()
        ' Explicitly 0, the same value an Integer gets by default.
        RiferimentoFase = 0
    End Sub
End Class


Public Class DatiTrasmissione
    Public Property IdTrasmittente As IdFiscale
    Public Property Contatti As ContattiTrasmittente
    Public Property ProgressivoInvio As String
    Public Property FormatoTrasmissione As String
    Public Property CodiceDestinatario As String
    Public Property PECDestinatario As String

    ''' <summary>
    ''' ProgressivoInvio is not assigned, so it stays Nothing, unlike the other strings here, which
    ''' start empty.
    ''' </summary>
    Public Sub New()
        IdTrasmittente = New IdFiscale
        Contatti = New ContattiTrasmittente
        FormatoTrasmissione = "FPR12"
        PECDestinatario = ""
        CodiceDestinatario = ""
    End Sub

End Class
''' <summary>
''' Contatti can be used wherever ContattiTrasmittente is expected and adds only Fax.
''' </summary>
Public Class Contatti
    Inherits ContattiTrasmittente
    Public Property Fax As String

    Public Sub New()
        ' The base constructor runs first, so Telefono and Email are already empty strings before
        ' Fax is set.
        MyBase.New()
        Fax = ""
    End Sub
End Class

Public Class ContattiTrasmittente
    Public Property Telefono As String
    Public Property Email As String

    Public Sub New()
        Telefono = ""
        Email = ""
    End Sub
End Class

Public Class DatiAllegati
    Public Property NomeAttachment As String
    Public Property AlgoritmoCompressione As String
    Public Property FormatoAttachment As String
    Public Property DescrizioneAttachment As String
    ''' <summary>
    ''' The attachment content is held as a String; no compression or encoding happens in this
    ''' class, whatever AlgoritmoCompressione says.
    ''' </summary>
    Public Property Attachment As String

    Public Sub New()
        NomeAttachment = ""
        AlgoritmoCompressione = ""
        FormatoAttachment = ""
        DescrizioneAttachment = ""
        Attachment = ""
    End Sub
End Class
