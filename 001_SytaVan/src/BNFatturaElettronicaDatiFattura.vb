''' <summary>
''' Data holders for transport, vehicle and invoice-line details; every property starts from a
''' default (empty string, zero, a Nothing date or a new empty list), so callers set only what
''' applies.
''' </summary>
Public Class DatiTrasporto


    Property DatiAnagraficaVettore As New AnagraficaVettore
    Property MezzoTrasporto As String = ""                   'Tipo di Mezzo
    Property CausaleTrasporto As String = ""                 'Tipo di Causale
    Property NumeroColli As Short = 0                        'Numero Colli
    Property Descrizione As String = ""            'Riferimento Eventuale
    Property UnitaMisuraPeso As String = ""                  'UMPeso
    Property PesoLordo As Decimal = 0                        'PesoLordo
    Property PesoNetto As Decimal = 0                        'PesoNetto
    ''' <summary>
    ''' A Date set to Nothing holds Date.MinValue, so ToXMLData would render it as "0001-01-01".
    ''' </summary>
    Property DataOraRitiro As Date = Nothing                 'DataOraRitiro
    Property DataInizioTrasporto As Date = Nothing           'DataInizioTrasporto
    Property TipoResa As String = ""              'TipoResa
    Property IndirizzoResa As New DatiIndirizzo              'Indirizzo resa
    Property DataOraConsegna As Date = Nothing               'Consegna

End Class
Public Class DatiVeicoli

    Public Property DataImmatricolazione As Date = Nothing
    Public Property TotalePercorso As String = ""           'Totale percorso

    Public Sub New()

    End Sub
End Class
Public Class DettaglioFattura

    Public Property NumeroLinea As Short = 0
    Public Property TipoCessionePrestazione As String = ""
    Public Property CodiceArticolo As New List(Of TipoCodiceArticolo)
    Public Property Descrizione As String = ""
    Public Property Quantita As Decimal = 1

    Public Property UnitaMisura As String = ""
    Public Property DataInizioPeriodo As Date = Nothing
    Public Property DataFinePeriodo As Date = Nothing
    Public Property PrezzoUnitario As Decimal = 0
    Public Property DatiScontoMaggiorazione As New List(Of ScontoMaggiorazione)
    ''' <summary>
    ''' Computed on each read and never stored: with the default Quantita of 1 and a PrezzoUnitario
    ''' of 12.5 it returns 12.5, which ScriviDettaglioLinea writes as "12.50".
    ''' </summary>
    Public ReadOnly Property PrezzoTotale As Decimal
        Get
            Return Quantita * PrezzoUnitario
        End Get
    End Property
    ''' <summary>
    ''' Defaults to 22 with Natura NESSUNA, so a new line is written with AliquotaIVA "22.00" and no
    ''' Natura element.
    ''' </summary>
    Public Property AliquotaIVA As Decimal = 22
    Public Property Ritenuta As String = ""
    Public Property Natura As NaturaEnum = NaturaEnum.NESSUNA
    Public Property RiferimentoAmministrazione As String = ""
    Public Property AltriDatiGestionaliFT As New List(Of AltriDatiGestionali)
End Class
