' Defines the XML data shapes exchanged with a SOAP web service: requests that name a
' communication by code, a filtered lookup request, and outputs that return a result code and
' message, protocol or cancellation dates and a PDF as bytes. Each class is a plain property bag
' that XmlSerializer reads and writes in the shared XML namespace on the XmlType attributes, in
' the element sequence fixed by the Order values. Optional value-type elements are paired with a
' Boolean XxxSpecified property that the serializer checks before writing and sets when it reads
' the element. Every setter stores the value and then raises PropertyChanged with the property's
' own name, so bound views refresh after any assignment, including those the serializer makes.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace ComunicazioniWS
    
    ''' <summary>
    ''' The XmlType namespace puts this type's elements in the service schema namespace, so the
    ''' serializer will not match this class against elements from a different namespace.
    ''' DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class SciroppoDosaggio
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference-type field: while it is Nothing the serializer writes no PartitaSciroppo
        ''' element, so no Specified flag is needed for it.
        ''' </summary>
        Private partitaSciroppoField As String
        
        ''' <summary>
        ''' Decimal cannot be Nothing, so whether its element is present is tracked separately in
        ''' the flag that follows.
        ''' </summary>
        Private qtaKgSaccarosioSciroppoField As Decimal
        
        ''' <summary>
        ''' Backs QtaKgSaccarosioSciroppoSpecified; it starts False, so a quantity assigned without
        ''' also setting the flag is never sent.
        ''' </summary>
        Private qtaKgSaccarosioSciroppoFieldSpecified As Boolean
        
        Private qtaLtDistillatoSciroppoField As Decimal
        
        Private qtaLtDistillatoSciroppoFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property PartitaSciroppo() As String
            Get
                Return Me.partitaSciroppoField
            End Get
            Set
                ' The value is stored before the event is raised, so a handler that reads the
                ' property back sees the new value. The event is raised even when the new value
                ' equals the old one.
                Me.partitaSciroppoField = value
                Me.RaisePropertyChanged("PartitaSciroppo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property QtaKgSaccarosioSciroppo() As Decimal
            Get
                Return Me.qtaKgSaccarosioSciroppoField
            End Get
            Set
                ' Assigning this does not set QtaKgSaccarosioSciroppoSpecified; callers must set
                ' both. For example, a value of 12.5 with the flag still False produces no
                ' element.
                Me.qtaKgSaccarosioSciroppoField = value
                Me.RaisePropertyChanged("QtaKgSaccarosioSciroppo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaKgSaccarosioSciroppoSpecified() As Boolean
            Get
                Return Me.qtaKgSaccarosioSciroppoFieldSpecified
            End Get
            Set
                ' Changing the flag raises its own change notification, separate from the one for
                ' the quantity, so a view bound to presence can react by itself.
                Me.qtaKgSaccarosioSciroppoFieldSpecified = value
                Me.RaisePropertyChanged("QtaKgSaccarosioSciroppoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property QtaLtDistillatoSciroppo() As Decimal
            Get
                ' Same pairing as the sugar quantity: Order 2 places this element after it, and
                ' the element is written only when QtaLtDistillatoSciroppoSpecified is True.
                Return Me.qtaLtDistillatoSciroppoField
            End Get
            Set
                Me.qtaLtDistillatoSciroppoField = value
                Me.RaisePropertyChanged("QtaLtDistillatoSciroppo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaLtDistillatoSciroppoSpecified() As Boolean
            Get
                Return Me.qtaLtDistillatoSciroppoFieldSpecified
            End Get
            Set
                Me.qtaLtDistillatoSciroppoFieldSpecified = value
                Me.RaisePropertyChanged("QtaLtDistillatoSciroppoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Implements the INotifyPropertyChanged contract. This is the only notification channel;
        ''' no per-property events exist.
        ''' </summary>
        Public Event PropertyChanged As  _
            System.ComponentModel.PropertyChangedEventHandler Implements  _
            System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that a derived class can raise notifications for properties it adds. The
        ''' names passed by the setters are string literals, so renaming a property without updating
        ''' its literal sends a name that matches no property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' VB's RaiseEvent does nothing when there are no subscribers, so objects the
            ' serializer builds and fills before anyone attaches a handler raise events that reach
            ' nobody.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Pairs a general-data block with a detail block. Both members are reference types with no
    ''' Specified flags, so each element is simply left out while its property is Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class DlsdOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Written first because of Order 0; the DatiGenerali type decides its own inner elements.
        ''' </summary>
        Private datiGeneraliComunicazioneField As DatiGenerali
        
        ''' <summary>
        ''' Written second (Order 1). With Order on one member, XmlSerializer requires Order on
        ''' every serialized member, so any property added here needs its own Order value.
        ''' </summary>
        Private dettaglioComunicazioneDlsdField As ComunicazioneDlsdOutput
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DatiGeneraliComunicazione() As DatiGenerali
            Get
                Return Me.datiGeneraliComunicazioneField
            End Get
            Set
                Me.datiGeneraliComunicazioneField = value
                Me.RaisePropertyChanged("DatiGeneraliComunicazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DettaglioComunicazioneDlsd() As ComunicazioneDlsdOutput
            Get
                Return Me.dettaglioComunicazioneDlsdField
            End Get
            Set
                Me.dettaglioComunicazioneDlsdField = value
                Me.RaisePropertyChanged("DettaglioComunicazioneDlsd")
            End Set
        End Property
        
        Public Event PropertyChanged As  _
            System.ComponentModel.PropertyChangedEventHandler Implements  _
            System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the fields of a lookup request: an operator code, two string codes, a transmission
    ''' date range and a state. The range bounds and the state are value types, so each goes out
    ''' only when its Specified flag is True; the others go out when not Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComunicazioneVisualizza
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' CodOper is a nested CUAA object written as a child element at Order 0; leaving it
        ''' Nothing drops it from the request.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' A Nothing string writes no element, while an empty string still writes an empty element,
        ''' so the two are distinct on the wire.
        ''' </summary>
        Private codiceIcqrfField As String
        
        Private codComunicazioneField As String
        
        ''' <summary>
        ''' Lower bound of the transmission date range. It is serialized as xs:date, so any time of
        ''' day is dropped and only the date part is written.
        ''' </summary>
        Private dataTrasmissioneDaField As Date
        
        ''' <summary>
        ''' Without this flag set to True the lower bound is not sent, even if DataTrasmissioneDa
        ''' was assigned.
        ''' </summary>
        Private dataTrasmissioneDaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Upper bound, handled like the lower bound. Each bound has its own flag, so one bound can
        ''' be sent without the other.
        ''' </summary>
        Private dataTrasmissioneAField As Date
        
        Private dataTrasmissioneAFieldSpecified As Boolean
        
        ''' <summary>
        ''' StatoComunicazione is written at Order 5, the last element, and only while
        ''' statoComunicazioneFieldSpecified is True.
        ''' </summary>
        Private statoComunicazioneField As StatoComunicazione
        
        Private statoComunicazioneFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                Me.RaisePropertyChanged("CodOper")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property CodiceIcqrf() As String
            Get
                Return Me.codiceIcqrfField
            End Get
            Set
                Me.codiceIcqrfField = value
                Me.RaisePropertyChanged("CodiceIcqrf")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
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
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)>  _
        Public Property DataTrasmissioneDa() As Date
            Get
                Return Me.dataTrasmissioneDaField
            End Get
            Set
                Me.dataTrasmissioneDaField = value
                Me.RaisePropertyChanged("DataTrasmissioneDa")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DataTrasmissioneDaSpecified() As Boolean
            Get
                Return Me.dataTrasmissioneDaFieldSpecified
            End Get
            Set
                Me.dataTrasmissioneDaFieldSpecified = value
                Me.RaisePropertyChanged("DataTrasmissioneDaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
        Public Property DataTrasmissioneA() As Date
            Get
                Return Me.dataTrasmissioneAField
            End Get
            Set
                Me.dataTrasmissioneAField = value
                Me.RaisePropertyChanged("DataTrasmissioneA")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DataTrasmissioneASpecified() As Boolean
            Get
                Return Me.dataTrasmissioneAFieldSpecified
            End Get
            Set
                Me.dataTrasmissioneAFieldSpecified = value
                Me.RaisePropertyChanged("DataTrasmissioneASpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property StatoComunicazione() As StatoComunicazione
            Get
                Return Me.statoComunicazioneField
            End Get
            Set
                Me.statoComunicazioneField = value
                Me.RaisePropertyChanged("StatoComunicazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StatoComunicazioneSpecified() As Boolean
            Get
                Return Me.statoComunicazioneFieldSpecified
            End Get
            Set
                Me.statoComunicazioneFieldSpecified = value
                Me.RaisePropertyChanged("StatoComunicazioneSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As  _
            System.ComponentModel.PropertyChangedEventHandler Implements  _
            System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Result of a transmission: the code of the communication, a Response result, a protocol date
    ''' and number, and the PDF bytes. Unlike the other date properties in this file, DataProtocollo
    ''' has no Specified flag, so it is always part of the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComunicazioneTrasOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codComunicazioneField As String
        
        ''' <summary>
        ''' A nested Response element holding codice and messaggio; Nothing omits it.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' With no Specified flag the serializer always writes this element. An instance that was
        ''' never assigned a date sends Date.MinValue, which xs:date writes as 0001-01-01.
        ''' </summary>
        Private dataProtocolloField As Date
        
        Private numProtocolloField As String
        
        ''' <summary>
        ''' Byte arrays are stored by reference: the setter keeps the caller's array, so later
        ''' changes to that array show through the property without raising PropertyChanged.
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
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Esito() As Response
            Get
                Return Me.esitoField
            End Get
            Set
                Me.esitoField = value
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DataProtocollo() As Date
            Get
                Return Me.dataProtocolloField
            End Get
            Set
                Me.dataProtocolloField = value
                Me.RaisePropertyChanged("DataProtocollo")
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
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=4)>  _
        Public Property FilePdfComunicazione() As Byte()
            Get
                Return Me.filePdfComunicazioneField
            End Get
            Set
                Me.filePdfComunicazioneField = value
                Me.RaisePropertyChanged("FilePdfComunicazione")
            End Set
        End Property
        
        Public Event PropertyChanged As  _
            System.ComponentModel.PropertyChangedEventHandler Implements  _
            System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A result holding a code and a message as two optional strings; both ComunicazioneTrasOutput
    ''' and ComunicazioneAnnullaOutput return it as Esito.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codiceField As String
        
        Private messaggioField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property codice() As String
            Get
                Return Me.codiceField
            End Get
            Set
                Me.codiceField = value
                ' The notification name matches the lower-case property name exactly, which
                ' property-name binding depends on.
                Me.RaisePropertyChanged("codice")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property messaggio() As String
            Get
                Return Me.messaggioField
            End Get
            Set
                Me.messaggioField = value
                Me.RaisePropertyChanged("messaggio")
            End Set
        End Property
        
        Public Event PropertyChanged As  _
            System.ComponentModel.PropertyChangedEventHandler Implements  _
            System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request holding only the code of the communication to transmit; the result comes back in the
    ''' ComunicazioneTrasOutput shape.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComunicazioneTrasmetti
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The single element of this request. Nothing produces a request with no CodComunicazione
        ''' element at all.
        ''' </summary>
        Private codComunicazioneField As String
        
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
        
        Public Event PropertyChanged As  _
            System.ComponentModel.PropertyChangedEventHandler Implements  _
            System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same single-code shape as ComunicazioneTrasmetti but is a separate XML type, so the
    ''' two requests cannot be swapped even though their contents match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComunicazioneElimina
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The only data in the request; its value decides which communication the request refers
        ''' to.
        ''' </summary>
        Private codComunicazioneField As String
        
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
        
        Public Event PropertyChanged As  _
            System.ComponentModel.PropertyChangedEventHandler Implements  _
            System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Result of a cancellation: code, Response result, cancellation date and PDF bytes. The
    ''' cancellation date here does have a Specified flag, so it can be missing from the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComunicazioneAnnullaOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codComunicazioneField As String
        
        ''' <summary>
        ''' Written at Order 1, between the code and the date, following the same Response shape as
        ''' ComunicazioneTrasOutput.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' After reading, check DataAnnullamentoSpecified first: when the element was missing this
        ''' field stays at Date.MinValue and the flag stays False.
        ''' </summary>
        Private dataAnnullamentoField As Date
        
        ''' <summary>
        ''' Set by the serializer when a DataAnnullamento element is read. When building an instance
        ''' by hand it must be set True for the date to be written.
        ''' </summary>
        Private dataAnnullamentoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Written at Order 3, after the date, whether or not the date itself is present.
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
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Esito() As Response
            Get
                Return Me.esitoField
            End Get
            Set
                Me.esitoField = value
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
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
                Return Me.dataAnnullamentoFieldSpecified
            End Get
            Set
                Me.dataAnnullamentoFieldSpecified = value
                Me.RaisePropertyChanged("DataAnnullamentoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=3)>  _
        Public Property FilePdfComunicazione() As Byte()
            Get
                Return Me.filePdfComunicazioneField
            End Get
            Set
                Me.filePdfComunicazioneField = value
                Me.RaisePropertyChanged("FilePdfComunicazione")
            End Set
        End Property
        
        Public Event PropertyChanged As  _
            System.ComponentModel.PropertyChangedEventHandler Implements  _
            System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same raise helper as in the other classes here; every class has its own copy because
        ''' none shares a base class other than Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
