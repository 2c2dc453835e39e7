' Defines the request and response bodies that XmlSerializer turns into and out of XML for a web
' service: the input classes carry an operator code of type CUAA, a CodIcqrf string and either a
' request type with an array of communications or a single communication code, and every output
' class carries an Esito of type Response plus an array of OperazioneComunicazioneOutput. The
' serializer reads and writes each object only through its public properties, emitting elements in
' the sequence fixed by each Order value. Every setter stores into its backing field and then
' calls the class's RaisePropertyChanged, which raises PropertyChanged with that property's name.
' The classes share no state and do not reference one another.
Option Strict Off
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace ComunicazioniWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class InsAggDsttOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the outcome written as the first element; it stays Nothing until assigned or read
        ''' from XML, and a Nothing value writes no Esito element.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Because the property below puts XmlElementAttribute on an array, each item becomes a
        ''' sibling OperazioneComunicazioneOutput element with no wrapper element; a Nothing or
        ''' empty array writes none.
        ''' </summary>
        Private operazioneComunicazioneOutputField() As OperazioneComunicazioneOutput
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Esito() As Response
            Get
                Return Me.esitoField
            End Get
            Set
                ' The value is stored before the event is raised, so a handler that reads Esito
                ' sees the new value; there is no equality check, so assigning the same object
                ' again still notifies.
                Me.esitoField = value
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("OperazioneComunicazioneOutput", Order:=1)>  _
        Public Property OperazioneComunicazioneOutput() As OperazioneComunicazioneOutput()
            Get
                ' Hands out the stored array reference itself, so replacing an item inside it
                ' raises no PropertyChanged; only assigning a whole array through the setter
                ' notifies.
                Return Me.operazioneComunicazioneOutputField
            End Get
            Set
                Me.operazioneComunicazioneOutputField = value
                Me.RaisePropertyChanged("OperazioneComunicazioneOutput")
            End Set
        End Property
        
        ''' <summary>
        ''' Every property setter in this class raises this event, including the assignments
        ''' XmlSerializer makes while reading a message, though handlers are usually attached only
        ''' after that.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so other parts of this partial class and derived classes can notify too; in
        ''' Visual Basic, RaiseEvent does nothing when no handler is attached, so it needs no
        ''' subscriber check.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sends Me as the sender and a fresh PropertyChangedEventArgs carrying the exact
            ' property name passed in.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class InsAggDvinInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Written first (Order 0); every property that maps to an element carries Order, and
        ''' XmlSerializer rejects a class where only some such members have it, so any member added
        ''' later also needs an Order.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' Written second; a Nothing string writes no CodIcqrf element rather than an empty one.
        ''' </summary>
        Private codIcqrfField As String
        
        ''' <summary>
        ''' Written third, between CodIcqrf and the array of communications.
        ''' </summary>
        Private tipoRichiestaField As TipoRichiesta
        
        ''' <summary>
        ''' Serialized last as repeated ComunicazioneDvin elements with no wrapper; for example, an
        ''' array of two items writes two ComunicazioneDvin elements after the TipoRichiesta
        ''' element.
        ''' </summary>
        Private comunicazioneDvinField() As ComunicazioneDvin
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                ' The name passed must match the property name exactly, or a binding that listens
                ' for CodOper will miss the change.
                Me.RaisePropertyChanged("CodOper")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property CodIcqrf() As String
            Get
                Return Me.codIcqrfField
            End Get
            Set
                Me.codIcqrfField = value
                Me.RaisePropertyChanged("CodIcqrf")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property TipoRichiesta() As TipoRichiesta
            Get
                Return Me.tipoRichiestaField
            End Get
            Set
                ' As with every setter here, storing happens before notifying, and an unchanged
                ' value still raises the event.
                Me.tipoRichiestaField = value
                Me.RaisePropertyChanged("TipoRichiesta")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ComunicazioneDvin", Order:=3)>  _
        Public Property ComunicazioneDvin() As ComunicazioneDvin()
            Get
                ' Returns the live array, so changing elements in place is not reported to
                ' listeners.
                Return Me.comunicazioneDvinField
            End Get
            Set
                ' Assigning Nothing clears the list and still raises the event with the name
                ' ComunicazioneDvin.
                Me.comunicazioneDvinField = value
                Me.RaisePropertyChanged("ComunicazioneDvin")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised from this class's setters only; no other class in this namespace subscribes to
        ''' it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Builds a new event argument on every call, so one assignment yields exactly one
        ''' notification.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class InsAggDvinOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same shape as InsAggDsttOutput: the outcome comes first, followed by the repeated
        ''' operation results.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Items are serialized as sibling OperazioneComunicazioneOutput elements after Esito; a
        ''' Nothing array writes no such elements.
        ''' </summary>
        Private operazioneComunicazioneOutputField() As OperazioneComunicazioneOutput
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
        <System.Xml.Serialization.XmlElementAttribute("OperazioneComunicazioneOutput", Order:=1)>  _
        Public Property OperazioneComunicazioneOutput() As OperazioneComunicazioneOutput()
            Get
                ' Gives out the stored reference, not a copy, so callers share the array with this
                ' object.
                Return Me.operazioneComunicazioneOutputField
            End Get
            Set
                Me.operazioneComunicazioneOutputField = value
                Me.RaisePropertyChanged("OperazioneComunicazioneOutput")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Notifies with the given name whether or not the value actually changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class InsAggDvmsInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Mirrors InsAggDvinInput up to TipoRichiesta; only the type and element name of the array
        ''' differ.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' Written second (Order 1); Nothing omits the element.
        ''' </summary>
        Private codIcqrfField As String
        
        Private tipoRichiestaField As TipoRichiesta
        
        ''' <summary>
        ''' Serialized as repeated ComunicazioneDvms elements after TipoRichiesta; an empty or
        ''' Nothing array writes none.
        ''' </summary>
        Private comunicazioneDvmsField() As ComunicazioneDvms
        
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
        Public Property CodIcqrf() As String
            Get
                Return Me.codIcqrfField
            End Get
            Set
                Me.codIcqrfField = value
                Me.RaisePropertyChanged("CodIcqrf")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property TipoRichiesta() As TipoRichiesta
            Get
                Return Me.tipoRichiestaField
            End Get
            Set
                ' Stores first, then notifies under the name TipoRichiesta, which must stay in
                ' step with the property name.
                Me.tipoRichiestaField = value
                Me.RaisePropertyChanged("TipoRichiesta")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ComunicazioneDvms", Order:=3)>  _
        Public Property ComunicazioneDvms() As ComunicazioneDvms()
            Get
                ' Returns the stored array itself, so in-place edits bypass the notification.
                Return Me.comunicazioneDvmsField
            End Get
            Set
                Me.comunicazioneDvmsField = value
                Me.RaisePropertyChanged("ComunicazioneDvms")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by each of the four setters in this class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class InsAggDvmsOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Outcome element written first, before any operation results.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Holds the per-operation results written after Esito as unwrapped repeated elements.
        ''' </summary>
        Private operazioneComunicazioneOutputField() As OperazioneComunicazioneOutput
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
        <System.Xml.Serialization.XmlElementAttribute("OperazioneComunicazioneOutput", Order:=1)>  _
        Public Property OperazioneComunicazioneOutput() As OperazioneComunicazioneOutput()
            Get
                ' Shares the stored array with the caller, so changes to its items go unreported.
                Return Me.operazioneComunicazioneOutputField
            End Get
            Set
                Me.operazioneComunicazioneOutputField = value
                Me.RaisePropertyChanged("OperazioneComunicazioneOutput")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called by both setters after they store their value; it has no side effect beyond
        ''' raising the event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class InsDco2Input
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unlike the other input classes, this request carries no request type and no array of
        ''' communications, only three scalar elements in Order 0 to 2.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' Written second; a Nothing value omits the CodIcqrf element.
        ''' </summary>
        Private codIcqrfField As String
        
        ''' <summary>
        ''' A single communication code written last (Order 2); like the other strings here, Nothing
        ''' means no element.
        ''' </summary>
        Private codComunicazioneField As String
        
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
        Public Property CodIcqrf() As String
            Get
                Return Me.codIcqrfField
            End Get
            Set
                Me.codIcqrfField = value
                Me.RaisePropertyChanged("CodIcqrf")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CodComunicazione() As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set
                ' Stores before notifying, so handlers read the new code; reassigning the same
                ' string still raises the event.
                Me.codComunicazioneField = value
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by each of the three setters in this class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class InsDco2Output
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same response shape as the other output classes: Esito first, then the operation
        ''' results.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Serialized as sibling OperazioneComunicazioneOutput elements following Esito, with no
        ''' wrapper element.
        ''' </summary>
        Private operazioneComunicazioneOutputField() As OperazioneComunicazioneOutput
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
        <System.Xml.Serialization.XmlElementAttribute("OperazioneComunicazioneOutput", Order:=1)>  _
        Public Property OperazioneComunicazioneOutput() As OperazioneComunicazioneOutput()
            Get
                ' Returns the stored array reference, so callers share it with this object.
                Return Me.operazioneComunicazioneOutputField
            End Get
            Set
                Me.operazioneComunicazioneOutputField = value
                Me.RaisePropertyChanged("OperazioneComunicazioneOutput")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by both setters, including during deserialization.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Notifies even when the new value equals the old one.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
