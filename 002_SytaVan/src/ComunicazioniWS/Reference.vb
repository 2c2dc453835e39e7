' Defines the data classes that carry the responses of a SOAP web service through XmlSerializer.
' ComuOutput holds a single communication summary. DimbOutput and DvenOutput each pair a
' DatiGenerali header with a detail block whose line items are held in an array. The serializer
' reads and writes only the public properties, using the element order, namespace and XSD data
' types in their attributes, so those attributes define the wire format. Each optional date has a
' Boolean ...Specified companion, and every setter stores its value before raising PropertyChanged
' through its class's RaisePropertyChanged helper.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ComunicazioniWS
    
    ''' <summary>
    ''' XmlType places the class in the service's schema namespace. Incoming elements are matched
    ''' against that namespace, so changing it would leave every property at its default after
    ''' reading a response. DebuggerStepThrough makes the debugger step over these accessors, and
    ''' DesignerCategory("code") keeps the IDE from opening the class in a designer.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComuOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields are written only through the properties below, so every change made by
        ''' the serializer or by callers also raises PropertyChanged.
        ''' </summary>
        Private codComunicazioneField As String
        
        Private tipoComunicazioneField As String
        
        ''' <summary>
        ''' The serializer writes the protocol date only when dataProtocolloFieldSpecified is True,
        ''' so a date that is set while the flag stays False is dropped on output.
        ''' </summary>
        Private dataProtocolloField As Date
        
        ''' <summary>
        ''' After deserialization this is True only if the protocol date element was present. When
        ''' it is False, the date still holds the default Date value, so callers must check the flag
        ''' before using the date.
        ''' </summary>
        Private dataProtocolloFieldSpecified As Boolean
        
        Private numProtocolloField As String
        
        Private dataAnnullamentoField As Date
        
        ''' <summary>
        ''' Follows the same pairing as the protocol date: False means no cancellation date element
        ''' was received, and none will be written.
        ''' </summary>
        Private dataAnnullamentoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Holds the raw document bytes, which travel as base64 text and grow by a third on the
        ''' wire: a 300-byte file becomes 400 characters. The setter keeps the array reference it is
        ''' given.
        ''' </summary>
        Private filePdfComunicazioneField() As Byte
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodComunicazione() As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set
                Me.codComunicazioneField = value
                ' The value is stored before the notification so that handlers reading
                ' CodComunicazione see the new value. The event fires even when the assigned value
                ' equals the old one.
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TipoComunicazione() As String
            Get
                Return Me.tipoComunicazioneField
            End Get
            Set
                Me.tipoComunicazioneField = value
                Me.RaisePropertyChanged("TipoComunicazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DataProtocollo() As Date
            Get
                ' DataType "date" makes the serializer write only the calendar date, so any
                ' time-of-day part of this value is lost on a round trip.
                Return Me.dataProtocolloField
            End Get
            Set
                Me.dataProtocolloField = value
                Me.RaisePropertyChanged("DataProtocollo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DataProtocolloSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself. The serializer links it to
                ' DataProtocollo only through the ...Specified naming convention, so renaming it
                ' would make the date be written unconditionally.
                Return Me.dataProtocolloFieldSpecified
            End Get
            Set
                ' Assigning DataProtocollo does not set this flag. Code that builds an instance
                ' for serialization must set both properties, or the date will be omitted.
                Me.dataProtocolloFieldSpecified = value
                Me.RaisePropertyChanged("DataProtocolloSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property NumProtocollo() As String
            Get
                ' A Nothing string is left out of the output rather than written as an empty
                ' element. An empty string, by contrast, produces an empty element.
                Return Me.numProtocolloField
            End Get
            Set
                Me.numProtocolloField = value
                Me.RaisePropertyChanged("NumProtocollo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
        Public Property DataAnnullamento() As Date
            Get
                Return Me.dataAnnullamentoField
            End Get
            Set
                Me.dataAnnullamentoField = value
                Me.RaisePropertyChanged("DataAnnullamento")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DataAnnullamentoSpecified() As Boolean
            Get
                ' Read this flag before DataAnnullamento. True means a cancellation date was
                ' actually received; otherwise the date property holds only its default.
                Return Me.dataAnnullamentoFieldSpecified
            End Get
            Set
                Me.dataAnnullamentoFieldSpecified = value
                Me.RaisePropertyChanged("DataAnnullamentoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=5)>  _
        Public Property FilePdfComunicazione() As Byte()
            Get
                ' Returns the stored array itself, so writing into its elements changes this
                ' object's content without raising PropertyChanged.
                Return Me.filePdfComunicazioneField
            End Get
            Set
                Me.filePdfComunicazioneField = value
                Me.RaisePropertyChanged("FilePdfComunicazione")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic exposes this event's delegate as PropertyChangedEvent, and
        ''' RaisePropertyChanged reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The helper is Protected so that a derived class can raise notifications for its own
        ''' properties on the same handler list.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local first, so a handler removed on another thread
            ' between the check and the call cannot turn the call into an invocation on Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the notification is skipped, so a
            ' setter then costs only the store.
            If (Not (propertyChanged) Is Nothing) Then
                ' The name passed in must match the property name exactly, because binding code
                ' looks the property up by this string.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class DimbOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the general data of the communication. DvenOutput uses the same DatiGenerali type,
        ''' so changing that class alters the format of both responses.
        ''' </summary>
        Private datiGeneraliComunicazioneField As DatiGenerali
        
        ''' <summary>
        ''' Holds the bottling detail block. If the element is absent from the XML, this field stays
        ''' Nothing, so callers must test it before reaching its line items.
        ''' </summary>
        Private dettaglioComunicazioneDimbField As ComunicazioneDimb
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DatiGeneraliComunicazione() As DatiGenerali
            Get
                Return Me.datiGeneraliComunicazioneField
            End Get
            Set
                Me.datiGeneraliComunicazioneField = value
                ' Replacing the header raises a change for this property only. Edits made inside
                ' the DatiGenerali instance raise that object's own event, not this one.
                Me.RaisePropertyChanged("DatiGeneraliComunicazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DettaglioComunicazioneDimb() As ComunicazioneDimb
            Get
                Return Me.dettaglioComunicazioneDimbField
            End Get
            Set
                Me.dettaglioComunicazioneDimbField = value
                Me.RaisePropertyChanged("DettaglioComunicazioneDimb")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Uses the same snapshot-then-invoke pattern as ComuOutput, taking a local copy of the
            ' delegate before the null check.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class DatiGenerali
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' DataInserimento has no Specified companion, so it is always written, and an unset value
        ''' goes out as the default Date value.
        ''' </summary>
        Private dataInserimentoField As Date
        
        ''' <summary>
        ''' Order fixes the element sequence. XmlSerializer requires that either every serialized
        ''' member carries an Order or none does, so any property added here needs one too.
        ''' </summary>
        Private statoComunicazioneField As String
        
        Private dataProtocolloField As Date
        
        ''' <summary>
        ''' Follows the same Specified rule as in ComuOutput: False means the protocol date element
        ''' is neither written nor was received.
        ''' </summary>
        Private dataProtocolloFieldSpecified As Boolean
        
        Private numProtocolloField As String
        
        Private dataAnnullamentoField As Date
        
        Private dataAnnullamentoFieldSpecified As Boolean
        
        ''' <summary>
        ''' The file is encoded as base64 text, so payload size grows by a third, as with
        ''' ComuOutput.FilePdfComunicazione.
        ''' </summary>
        Private filePdfComunicazioneField() As Byte
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=0)>  _
        Public Property DataInserimento() As Date
            Get
                Return Me.dataInserimentoField
            End Get
            Set
                Me.dataInserimentoField = value
                Me.RaisePropertyChanged("DataInserimento")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property StatoComunicazione() As String
            Get
                Return Me.statoComunicazioneField
            End Get
            Set
                Me.statoComunicazioneField = value
                Me.RaisePropertyChanged("StatoComunicazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DataProtocollo() As Date
            Get
                ' Only the date part is serialized, so any time of day stored here is discarded
                ' when the object is written.
                Return Me.dataProtocolloField
            End Get
            Set
                Me.dataProtocolloField = value
                Me.RaisePropertyChanged("DataProtocollo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DataProtocolloSpecified() As Boolean
            Get
                Return Me.dataProtocolloFieldSpecified
            End Get
            Set
                ' XmlSerializer sets this flag to True while reading when the element is present.
                ' Callers set it themselves when writing.
                Me.dataProtocolloFieldSpecified = value
                Me.RaisePropertyChanged("DataProtocolloSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property NumProtocollo() As String
            Get
                Return Me.numProtocolloField
            End Get
            Set
                Me.numProtocolloField = value
                Me.RaisePropertyChanged("NumProtocollo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
        Public Property DataAnnullamento() As Date
            Get
                Return Me.dataAnnullamentoField
            End Get
            Set
                Me.dataAnnullamentoField = value
                Me.RaisePropertyChanged("DataAnnullamento")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DataAnnullamentoSpecified() As Boolean
            Get
                ' When this is False, DataAnnullamento holds the default Date value rather than a
                ' real cancellation date.
                Return Me.dataAnnullamentoFieldSpecified
            End Get
            Set
                Me.dataAnnullamentoFieldSpecified = value
                Me.RaisePropertyChanged("DataAnnullamentoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=5)>  _
        Public Property FilePdfComunicazione() As Byte()
            Get
                ' Returns the stored array itself rather than a copy, so changing its bytes
                ' bypasses the change notification.
                Return Me.filePdfComunicazioneField
            End Get
            Set
                Me.filePdfComunicazioneField = value
                Me.RaisePropertyChanged("FilePdfComunicazione")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Reads the event's backing delegate once so that the null check and the call use the
            ' same handler list.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComunicazioneDimb
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codComunicazioneField As String
        
        ''' <summary>
        ''' The start and end dates have no Specified flags, so both are always serialized. Nothing
        ''' here checks that the start comes before the end.
        ''' </summary>
        Private dataInizioImbottigliamentoField As Date
        
        Private dataFineImbottigliamentoField As Date
        
        ''' <summary>
        ''' XmlElement with an explicit name and no XmlArray makes each item a repeated
        ''' DettaglioImbottigliamentoDimb element directly under this one, with no wrapping list
        ''' element. Three items therefore give three sibling elements.
        ''' </summary>
        Private dettaglioImbottigliamentoDimbField() As DettaglioImbottigliamentoDimb
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodComunicazione() As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set
                Me.codComunicazioneField = value
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)>  _
        Public Property DataInizioImbottigliamento() As Date
            Get
                Return Me.dataInizioImbottigliamentoField
            End Get
            Set
                Me.dataInizioImbottigliamentoField = value
                Me.RaisePropertyChanged("DataInizioImbottigliamento")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DataFineImbottigliamento() As Date
            Get
                Return Me.dataFineImbottigliamentoField
            End Get
            Set
                Me.dataFineImbottigliamentoField = value
                Me.RaisePropertyChanged("DataFineImbottigliamento")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("DettaglioImbottigliamentoDimb", Order:=3)>  _
        Public Property DettaglioImbottigliamentoDimb() As DettaglioImbottigliamentoDimb()
            Get
                ' Returns the live array. Replacing one of its items raises no notification; only
                ' assigning a new array does.
                Return Me.dettaglioImbottigliamentoDimbField
            End Get
            Set
                Me.dettaglioImbottigliamentoDimbField = value
                Me.RaisePropertyChanged("DettaglioImbottigliamentoDimb")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class DettaglioImbottigliamentoDimb
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each line item is one serialized element of the array held by ComunicazioneDimb. Its
        ''' fields are written in the Order sequence 0 to 5.
        ''' </summary>
        Private codDoigField As String
        
        Private tipologiaField As String
        
        Private dataCertificazioneField As Date
        
        ''' <summary>
        ''' Gates DataCertificazione exactly as the other Specified flags do. A line without a
        ''' certification date leaves it False.
        ''' </summary>
        Private dataCertificazioneFieldSpecified As Boolean
        
        Private numeroCertificazioneField As String
        
        ''' <summary>
        ''' Decimal keeps the quantity exact in base ten, so a value such as 0.75 passes through the
        ''' XML text without binary rounding.
        ''' </summary>
        Private qtaField As Decimal
        
        ''' <summary>
        ''' This Integer has no Specified flag, so it is always written. A missing element reads
        ''' back as 0, which cannot be told apart from a real 0.
        ''' </summary>
        Private codClassificazioneField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodDoig() As String
            Get
                Return Me.codDoigField
            End Get
            Set
                Me.codDoigField = value
                Me.RaisePropertyChanged("CodDoig")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Tipologia() As String
            Get
                Return Me.tipologiaField
            End Get
            Set
                Me.tipologiaField = value
                Me.RaisePropertyChanged("Tipologia")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DataCertificazione() As Date
            Get
                Return Me.dataCertificazioneField
            End Get
            Set
                Me.dataCertificazioneField = value
                Me.RaisePropertyChanged("DataCertificazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DataCertificazioneSpecified() As Boolean
            Get
                Return Me.dataCertificazioneFieldSpecified
            End Get
            Set
                Me.dataCertificazioneFieldSpecified = value
                Me.RaisePropertyChanged("DataCertificazioneSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property NumeroCertificazione() As String
            Get
                Return Me.numeroCertificazioneField
            End Get
            Set
                Me.numeroCertificazioneField = value
                Me.RaisePropertyChanged("NumeroCertificazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Qta() As Decimal
            Get
                Return Me.qtaField
            End Get
            Set
                Me.qtaField = value
                ' Like every setter here, this raises PropertyChanged even when the new quantity
                ' equals the old one.
                Me.RaisePropertyChanged("Qta")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property CodClassificazione() As Integer
            Get
                Return Me.codClassificazioneField
            End Get
            Set
                Me.codClassificazioneField = value
                Me.RaisePropertyChanged("CodClassificazione")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class DvenOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private datiGeneraliComunicazioneField As DatiGenerali
        
        ''' <summary>
        ''' Holds the sales detail block. It stays Nothing when the response lacks that element, so
        ''' callers must check it before reading its lines.
        ''' </summary>
        Private dettaglioComunicazioneDvenField As ComunicazioneDven
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DatiGeneraliComunicazione() As DatiGenerali
            Get
                Return Me.datiGeneraliComunicazioneField
            End Get
            Set
                Me.datiGeneraliComunicazioneField = value
                ' This notifies only when the header reference is replaced, not when fields inside
                ' the header change.
                Me.RaisePropertyChanged("DatiGeneraliComunicazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DettaglioComunicazioneDven() As ComunicazioneDven
            Get
                Return Me.dettaglioComunicazioneDvenField
            End Get
            Set
                Me.dettaglioComunicazioneDvenField = value
                Me.RaisePropertyChanged("DettaglioComunicazioneDven")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComunicazioneDven
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codComunicazioneField As String
        
        ''' <summary>
        ''' The sales period dates have no Specified flags, so they are always written, falling back
        ''' to the default Date value when unset.
        ''' </summary>
        Private dataInizioVenditaField As Date
        
        Private dataFineVenditaField As Date
        
        ''' <summary>
        ''' Uses the same unwrapped array layout as the bottling detail list: each entry is written
        ''' as a sibling DettaglioVenditaDven element.
        ''' </summary>
        Private dettaglioVenditaDvenField() As DettaglioVenditaDven
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodComunicazione() As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set
                Me.codComunicazioneField = value
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)>  _
        Public Property DataInizioVendita() As Date
            Get
                Return Me.dataInizioVenditaField
            End Get
            Set
                Me.dataInizioVenditaField = value
                Me.RaisePropertyChanged("DataInizioVendita")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DataFineVendita() As Date
            Get
                Return Me.dataFineVenditaField
            End Get
            Set
                Me.dataFineVenditaField = value
                Me.RaisePropertyChanged("DataFineVendita")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("DettaglioVenditaDven", Order:=3)>  _
        Public Property DettaglioVenditaDven() As DettaglioVenditaDven()
            Get
                ' Returns the live array, so edits to its entries do not raise PropertyChanged for
                ' this property.
                Return Me.dettaglioVenditaDvenField
            End Get
            Set
                Me.dettaglioVenditaDvenField = value
                Me.RaisePropertyChanged("DettaglioVenditaDven")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each class carries its own copy of this helper, so a change to the notification
            ' logic must be made in every class.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
