' Defines the XML-serializable output shapes for two kinds of communication. Each kind wraps a
' shared DatiGenerali header plus its own detail. Data nests top-down: DvmsOutput holds a
' ComunicazioneDvmsOutput, which holds a CommittenteOutput, whose DettaglioSoggetto carries either
' a PersonaFisica or a PersonaGiuridica, while DvinOutput holds a ComunicazioneDvin. XmlSerializer
' reads and writes these objects through their public properties, in the element sequence fixed by
' each XmlElement Order. Every setter stores the value and then raises PropertyChanged with its
' own property name, so bound clients see each change, including changes made while deserializing.
Option Explicit On
Option Infer On
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace ComunicazioniWS

    ''' <summary>
    ''' Top-level container for a Dvms communication, with the common header first and the detail
    ''' second. DebuggerStepThrough makes Step Into pass over these accessors instead of stopping
    ''' inside them.
    ''' </summary>
    <DebuggerStepThrough()>
    <DesignerCategory("code")>
    <XmlType(Namespace:="http://cooperazione.sian.it/schema/wsmrgi/")>
    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    Public Class DvmsOutput
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' Dim at class level makes the field Private. The field is Nothing until set, and a
        ''' Nothing header is left out of the XML because the element is not marked nullable.
        ''' </summary>
        Dim datiGeneraliComunicazioneField As DatiGenerali
        Dim dettaglioComunicazioneDvmsField As ComunicazioneDvmsOutput

        ''' <summary>
        ''' XmlSerializer requires Order on every serialized element of a class once any member uses
        ''' it, and the values must not repeat. A property added here therefore needs its own next
        ''' number, 2.
        ''' </summary>
        <XmlElement(Order:=0)>
        Public Property DatiGeneraliComunicazione As DatiGenerali
            Get
                Return Me.datiGeneraliComunicazioneField
            End Get
            Set(ByVal value As DatiGenerali)
                Me.datiGeneraliComunicazioneField = value
                ' Raised after the store without comparing the old and new values, so assigning
                ' the same object again still notifies.
                Me.RaisePropertyChanged("DatiGeneraliComunicazione")
            End Set
        End Property

        <XmlElement(Order:=1)>
        Public Property DettaglioComunicazioneDvms As ComunicazioneDvmsOutput
            Get
                Return Me.dettaglioComunicazioneDvmsField
            End Get
            Set(ByVal value As ComunicazioneDvmsOutput)
                Me.dettaglioComunicazioneDvmsField = value
                Me.RaisePropertyChanged("DettaglioComunicazioneDvms")
            End Set
        End Property

        ''' <summary>
        ''' When nothing is subscribed, RaiseEvent does nothing, so unbound instances pay no cost
        ''' here.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Every setter calls this. The string passed must match the property name exactly, or
        ''' listeners filtering on that name miss the update. It is Protected so a derived class can
        ''' notify too.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Detail of a Dvms communication, with fourteen ordered elements (Order 0 to 13). Optional
    ''' value-type elements use the XmlSerializer Specified convention: a Boolean property named
    ''' after the element plus Specified decides whether the element is written, and it is set to
    ''' True when the element is read.
    ''' </summary>
    <DebuggerStepThrough()>
    <DesignerCategory("code")>
    <XmlType(Namespace:="http://cooperazione.sian.it/schema/wsmrgi/")>
    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    Public Class ComunicazioneDvmsOutput
        Implements INotifyPropertyChanged
        Dim codComunicazioneField As String
        ''' <summary>
        ''' DataPreparazione and TipoProdDvms have no Specified partner, so they are always written.
        ''' An unset date goes out as 0001-01-01 (the date part of Date's default), and an unset
        ''' TipoProdDvms goes out as 0.
        ''' </summary>
        Dim dataPreparazioneField As Date
        Dim oraPreparazioneField As Integer
        ''' <summary>
        ''' Defaults to False, so setting OraPreparazione alone does not emit it. For example,
        ''' OraPreparazione = 14 with the flag left False writes no OraPreparazione element; after
        ''' the flag is set to True, the element appears with 14.
        ''' </summary>
        Dim oraPreparazioneFieldSpecified As Boolean
        Dim tipoProdDvmsField As Integer
        Dim codDoigField As String
        ''' <summary>
        ''' Decimal cannot be Nothing, so absence of a quantity is expressed only through the
        ''' matching Specified flag, never through the value.
        ''' </summary>
        Dim qtaKgSaccarosioField As Decimal
        Dim qtaKgSaccarosioFieldSpecified As Boolean
        Dim qtaLtAlcolField As Decimal
        Dim qtaLtAlcolFieldSpecified As Boolean
        Dim qtaLtAcquaviteField As Decimal
        Dim qtaLtAcquaviteFieldSpecified As Boolean
        Dim flagAromatizzantiField As Integer
        Dim flagAromatizzantiFieldSpecified As Boolean
        Dim flagColorantiField As Integer
        Dim flagColorantiFieldSpecified As Boolean
        ''' <summary>
        ''' The three Altro strings are independent text elements with no flag, and a Nothing string
        ''' is simply omitted.
        ''' </summary>
        Dim altro1Field As String
        Dim altro2Field As String
        Dim altro3Field As String
        ''' <summary>
        ''' Last element (Order 13), so the committente block follows every scalar in the XML.
        ''' </summary>
        Dim committenteOutputField As CommittenteOutput

        <XmlElement(Order:=0)>
        Public Property CodComunicazione As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set(ByVal value As String)
                Me.codComunicazioneField = value
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property

        ''' <summary>
        ''' DataType date maps the value to xs:date, so only the date part is written. A time
        ''' component set on the value is dropped and comes back as midnight after a round trip.
        ''' </summary>
        <XmlElement(DataType:="date", Order:=1)>
        Public Property DataPreparazione As Date
            Get
                Return Me.dataPreparazioneField
            End Get
            Set(ByVal value As Date)
                Me.dataPreparazioneField = value
                Me.RaisePropertyChanged("DataPreparazione")
            End Set
        End Property

        ''' <summary>
        ''' Kept apart from DataPreparazione as an Integer, and written only when
        ''' OraPreparazioneSpecified is True.
        ''' </summary>
        <XmlElement(Order:=2)>
        Public Property OraPreparazione() As Integer
            Get
                Return Me.oraPreparazioneField
            End Get
            Set(ByVal value As Integer)
                Me.oraPreparazioneField = value
                Me.RaisePropertyChanged("OraPreparazione")
            End Set
        End Property
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML, while the serializer still finds it by
        ''' name. Renaming either this property or OraPreparazione silently breaks the pairing, and
        ''' the element is then always written.
        ''' </summary>
        <XmlIgnore()>
        Public Property OraPreparazioneSpecified() As Boolean
            Get
                Return Me.oraPreparazioneFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.oraPreparazioneFieldSpecified = value
                ' The flag raises its own notification separate from the value's, so a caller that
                ' sets both the value and its flag produces two distinct events.
                Me.RaisePropertyChanged("OraPreparazioneSpecified")
            End Set
        End Property

        <XmlElement(Order:=3)>
        Public Property TipoProdDvms As Integer
            Get
                Return Me.tipoProdDvmsField
            End Get
            Set(ByVal value As Integer)
                Me.tipoProdDvmsField = value
                Me.RaisePropertyChanged("TipoProdDvms")
            End Set
        End Property

        <XmlElement(Order:=4)>
        Public Property CodDoig As String
            Get
                Return Me.codDoigField
            End Get
            Set(ByVal value As String)
                Me.codDoigField = value
                Me.RaisePropertyChanged("CodDoig")
            End Set
        End Property

        ''' <summary>
        ''' Written only when QtaKgSaccarosioSpecified is True. After reading XML without this
        ''' element, the value is 0 and the flag is False, so readers must check the flag to tell an
        ''' absent quantity from 0.
        ''' </summary>
        <XmlElement(Order:=5)>
        Public Property QtaKgSaccarosio() As Decimal
            Get
                Return Me.qtaKgSaccarosioField
            End Get
            Set(ByVal value As Decimal)
                Me.qtaKgSaccarosioField = value
                Me.RaisePropertyChanged("QtaKgSaccarosio")
            End Set
        End Property
        <XmlIgnore()>
        Public Property QtaKgSaccarosioSpecified() As Boolean
            Get
                Return Me.qtaKgSaccarosioFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.qtaKgSaccarosioFieldSpecified = value
                Me.RaisePropertyChanged("QtaKgSaccarosioSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Same pairing as the other quantities, with QtaLtAlcolSpecified controlling presence.
        ''' </summary>
        <XmlElement(Order:=6)>
        Public Property QtaLtAlcol() As Decimal
            Get
                Return Me.qtaLtAlcolField
            End Get
            Set(ByVal value As Decimal)
                Me.qtaLtAlcolField = value
                Me.RaisePropertyChanged("QtaLtAlcol")
            End Set
        End Property
        <XmlIgnore()>
        Public Property QtaLtAlcolSpecified() As Boolean
            Get
                Return Me.qtaLtAlcolFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.qtaLtAlcolFieldSpecified = value
                Me.RaisePropertyChanged("QtaLtAlcolSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Optional through QtaLtAcquaviteSpecified, following the same rule as QtaKgSaccarosio.
        ''' </summary>
        <XmlElement(Order:=7)>
        Public Property QtaLtAcquavite() As Decimal
            Get
                Return Me.qtaLtAcquaviteField
            End Get
            Set(ByVal value As Decimal)
                Me.qtaLtAcquaviteField = value
                Me.RaisePropertyChanged("QtaLtAcquavite")
            End Set
        End Property
        <XmlIgnore()>
        Public Property QtaLtAcquaviteSpecified() As Boolean
            Get
                Return Me.qtaLtAcquaviteFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.qtaLtAcquaviteFieldSpecified = value
                Me.RaisePropertyChanged("QtaLtAcquaviteSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Optional through FlagAromatizzantiSpecified. No range check exists, so any Integer is
        ''' stored and written as given.
        ''' </summary>
        <XmlElement(Order:=8)>
        Public Property FlagAromatizzanti() As Integer
            Get
                Return Me.flagAromatizzantiField
            End Get
            Set(ByVal value As Integer)
                Me.flagAromatizzantiField = value
                Me.RaisePropertyChanged("FlagAromatizzanti")
            End Set
        End Property
        <XmlIgnore()>
        Public Property FlagAromatizzantiSpecified() As Boolean
            Get
                Return Me.flagAromatizzantiFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.flagAromatizzantiFieldSpecified = value
                Me.RaisePropertyChanged("FlagAromatizzantiSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Same Integer-plus-flag pattern as FlagAromatizzanti, controlled by
        ''' FlagColorantiSpecified.
        ''' </summary>
        <XmlElement(Order:=9)>
        Public Property FlagColoranti As Integer
            Get
                Return Me.flagColorantiField
            End Get
            Set(ByVal value As Integer)
                Me.flagColorantiField = value
                Me.RaisePropertyChanged("FlagColoranti")
            End Set
        End Property
        <XmlIgnore()>
        Public Property FlagColorantiSpecified() As Boolean
            Get
                Return Me.flagColorantiFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.flagColorantiFieldSpecified = value
                Me.RaisePropertyChanged("FlagColorantiSpecified")
            End Set
        End Property

        <XmlElement(Order:=10)>
        Public Property Altro1 As String
            Get
                Return Me.altro1Field
            End Get
            Set(ByVal value As String)
                Me.altro1Field = value
                Me.RaisePropertyChanged("Altro1")
            End Set
        End Property

        <XmlElement(Order:=11)>
        Public Property Altro2 As String
            Get
                Return Me.altro2Field
            End Get
            Set(ByVal value As String)
                Me.altro2Field = value
                Me.RaisePropertyChanged("Altro2")
            End Set
        End Property

        <XmlElement(Order:=12)>
        Public Property Altro3 As String
            Get
                Return Me.altro3Field
            End Get
            Set(ByVal value As String)
                Me.altro3Field = value
                Me.RaisePropertyChanged("Altro3")
            End Set
        End Property

        ''' <summary>
        ''' Setting this to Nothing omits the whole committente element, including its subject
        ''' detail.
        ''' </summary>
        <XmlElement(Order:=13)>
        Public Property CommittenteOutput As CommittenteOutput
            Get
                Return Me.committenteOutputField
            End Get
            Set(ByVal value As CommittenteOutput)
                Me.committenteOutputField = value
                Me.RaisePropertyChanged("CommittenteOutput")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Pairs a subject code with its detail. Either reference may be Nothing independently, and
    ''' each is then left out of the XML.
    ''' </summary>
    <DebuggerStepThrough()>
    <DesignerCategory("code")>
    <XmlType(Namespace:="http://cooperazione.sian.it/schema/wsmrgi/")>
    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    Public Class CommittenteOutput
        Implements INotifyPropertyChanged
        Dim codiceSoggettoField As String
        Dim dettaglioCommittenteField As DettaglioSoggetto

        <XmlElement(Order:=0)>
        Public Property CodiceSoggetto As String
            Get
                Return Me.codiceSoggettoField
            End Get
            Set(ByVal value As String)
                Me.codiceSoggettoField = value
                Me.RaisePropertyChanged("CodiceSoggetto")
            End Set
        End Property

        ''' <summary>
        ''' The concrete kind of subject is resolved one level further down, in
        ''' DettaglioSoggetto.Item.
        ''' </summary>
        <XmlElement(Order:=1)>
        Public Property DettaglioCommittente As DettaglioSoggetto
            Get
                Return Me.dettaglioCommittenteField
            End Get
            Set(ByVal value As DettaglioSoggetto)
                Me.dettaglioCommittenteField = value
                Me.RaisePropertyChanged("DettaglioCommittente")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds one subject as an untyped Item. The two XmlElement attributes declare an XML choice:
    ''' on writing, the element name is picked from the runtime type, and on reading, the element
    ''' name decides which of the two classes is created.
    ''' </summary>
    <DebuggerStepThrough()>
    <DesignerCategory("code")>
    <XmlType(Namespace:="http://cooperazione.sian.it/schema/wsmrgi/")>
    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    Public Class DettaglioSoggetto
        Implements INotifyPropertyChanged

        Dim itemField As Object

        ''' <summary>
        ''' Both entries share Order 0 because together they fill a single choice position. An
        ''' object of any other type makes XmlSerializer throw InvalidOperationException, since no
        ''' element name is declared for it. On reading, test the type with TypeOf before casting.
        ''' </summary>
        <XmlElement("PersonaFisica", GetType(PersonaFisica), Order:=0)>
        <XmlElement("PersonaGiuridica", GetType(PersonaGiuridica), Order:=0)>
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set(ByVal value As Object)
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Natural-person variant of the subject. Its elements are written in the order CUAASogg, Nome,
    ''' Cognome.
    ''' </summary>
    <DebuggerStepThrough()>
    <DesignerCategory("code")>
    <XmlType(Namespace:="http://cooperazione.sian.it/schema/wsmrgi/")>
    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    Public Class PersonaFisica
        Implements INotifyPropertyChanged
        Dim cUAASoggField As String
        Dim nomeField As String
        Dim cognomeField As String

        <XmlElement(Order:=0)>
        Public Property CUAASogg As String
            Get
                Return Me.cUAASoggField
            End Get
            Set(ByVal value As String)
                Me.cUAASoggField = value
                Me.RaisePropertyChanged("CUAASogg")
            End Set
        End Property

        <XmlElement(Order:=1)>
        Public Property Nome As String
            Get
                Return Me.nomeField
            End Get
            Set(ByVal value As String)
                Me.nomeField = value
                Me.RaisePropertyChanged("Nome")
            End Set
        End Property

        <XmlElement(Order:=2)>
        Public Property Cognome As String
            Get
                Return Me.cognomeField
            End Get
            Set(ByVal value As String)
                Me.cognomeField = value
                Me.RaisePropertyChanged("Cognome")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Legal-entity variant of the subject. It begins with the same CUAASogg element as
    ''' PersonaFisica, but the two classes share no base type, so reading CUAASogg still requires
    ''' branching on Item's runtime type.
    ''' </summary>
    <DebuggerStepThrough()>
    <DesignerCategory("code")>
    <XmlType(Namespace:="http://cooperazione.sian.it/schema/wsmrgi/")>
    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    Public Class PersonaGiuridica
        Implements INotifyPropertyChanged
        Dim cUAASoggField As String
        Dim ragioneSocialeField As String

        <XmlElement(Order:=0)>
        Public Property CUAASogg As String
            Get
                Return Me.cUAASoggField
            End Get
            Set(ByVal value As String)
                Me.cUAASoggField = value
                Me.RaisePropertyChanged("CUAASogg")
            End Set
        End Property

        <XmlElement(Order:=1)>
        Public Property RagioneSociale As String
            Get
                Return Me.ragioneSocialeField
            End Get
            Set(ByVal value As String)
                Me.ragioneSocialeField = value
                Me.RaisePropertyChanged("RagioneSociale")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Same header-plus-detail layout as DvmsOutput, but with the Dvin detail type. The two
    ''' wrappers share no base class, so code handling both must treat each separately.
    ''' </summary>
    <DebuggerStepThrough()>
    <DesignerCategory("code")>
    <XmlType(Namespace:="http://cooperazione.sian.it/schema/wsmrgi/")>
    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    Public Class DvinOutput
        Implements INotifyPropertyChanged
        Dim datiGeneraliComunicazioneField As DatiGenerali
        Dim dettaglioComunicazioneDvinField As ComunicazioneDvin

        <XmlElement(Order:=0)>
        Public Property DatiGeneraliComunicazione As DatiGenerali
            Get
                Return Me.datiGeneraliComunicazioneField
            End Get
            Set(ByVal value As DatiGenerali)
                Me.datiGeneraliComunicazioneField = value
                Me.RaisePropertyChanged("DatiGeneraliComunicazione")
            End Set
        End Property

        <XmlElement(Order:=1)>
        Public Property DettaglioComunicazioneDvin As ComunicazioneDvin
            Get
                Return Me.dettaglioComunicazioneDvinField
            End Get
            Set(ByVal value As ComunicazioneDvin)
                Me.dettaglioComunicazioneDvinField = value
                Me.RaisePropertyChanged("DettaglioComunicazioneDvin")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' All three elements are required, with no Specified flags. AnnoCampagna and Qta are always
    ''' written, so an unset instance emits 0 for both and a Nothing CodComunicazione is omitted.
    ''' </summary>
    <DebuggerStepThrough()>
    <DesignerCategory("code")>
    <XmlType(Namespace:="http://cooperazione.sian.it/schema/wsmrgi/")>
    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    Public Class ComunicazioneDvin
        Implements INotifyPropertyChanged

        Dim codComunicazioneField As String
        Dim annoCampagnaField As Integer
        Dim qtaField As Decimal
        <XmlElement(Order:=0)>
        Public Property CodComunicazione As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set(ByVal value As String)
                Me.codComunicazioneField = value
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        <XmlElement(Order:=1)>
        Public Property AnnoCampagna As Integer
            Get
                Return Me.annoCampagnaField
            End Get
            Set(ByVal value As Integer)
                Me.annoCampagnaField = value
                Me.RaisePropertyChanged("AnnoCampagna")
            End Set
        End Property
        ''' <summary>
        ''' XmlSerializer formats the Decimal culture-invariantly, so 1234.5 is written as 1234.5
        ''' with a dot whatever the thread culture is.
        ''' </summary>
        <XmlElement(Order:=2)>
        Public Property Qta As Decimal
            Get
                Return Me.qtaField
            End Get
            Set(ByVal value As Decimal)
                Me.qtaField = value
                Me.RaisePropertyChanged("Qta")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
