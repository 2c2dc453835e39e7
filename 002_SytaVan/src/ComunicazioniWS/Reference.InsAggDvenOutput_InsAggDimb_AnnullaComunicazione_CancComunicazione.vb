' Plain data holders that the XML serializer maps to and from service message bodies for four
' operations: DVEN insert/update (output only here), DIMB insert/update, cancelling communications
' and deleting communications. Each input class carries an operator code, a string code and an
' array of items. Each output class carries an Esito element followed by an array of per-item
' results. Every property is backed by a private field, and every setter stores the value and then
' raises PropertyChanged with the property's own name. The order of elements in the XML follows
' the Order values, not the order of declaration.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ComunicazioniWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class InsAggDvenOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the Esito element. If it is Nothing, the element is left out when writing, and it
        ''' stays Nothing when an incoming message lacks it.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Per-item results. The same element type is reused by InsAggDimbOutput and
        ''' CancComunicazioneOutput, while cancellation replies use ComunicazioneAnnullaOutput.
        ''' </summary>
        Private operazioneComunicazioneOutputField() As OperazioneComunicazioneOutput
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Esito() As Response
            Get
                Return Me.esitoField
            End Get
            Set
                ' The field is assigned before the event is raised, so a handler that reads Esito
                ' back already sees the new value.
                Me.esitoField = value
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("OperazioneComunicazioneOutput", Order:=1)>  _
        Public Property OperazioneComunicazioneOutput() As OperazioneComunicazioneOutput()
            Get
                ' Returns the stored array itself, so changing its elements from outside alters
                ' this object without raising PropertyChanged.
                Return Me.operazioneComunicazioneOutputField
            End Get
            Set
                ' Only replacing the whole array is signalled; writing to single slots is not.
                Me.operazioneComunicazioneOutputField = value
                Me.RaisePropertyChanged("OperazioneComunicazioneOutput")
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with a hidden delegate field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived types can signal their own properties through the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local so that the null test and the call use the same
            ' instance. If a handler were removed on another thread between the two steps, the
            ' field could become Nothing just before being invoked.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers, setting a property (including the setter calls made while
            ' deserializing) costs only this check.
            If (Not (propertyChanged) Is Nothing) Then
                ' Sender is Me, and the arguments carry only the property name, not the old or new
                ' value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class InsAggDimbInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Operator code, written first as element 0 and typed CUAA.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' Plain string element. A Nothing value is left out of the XML rather than sent as an
        ''' empty element.
        ''' </summary>
        Private codIcqrfField As String
        
        ''' <summary>
        ''' Of the inputs here, only this one has a TipoRichiesta element, which is why its item
        ''' array moves to Order 3.
        ''' </summary>
        Private tipoRichiestaField As TipoRichiesta
        
        ''' <summary>
        ''' Written as repeated ComunicazioneDimb sibling elements with no wrapping element. A
        ''' Nothing array writes no elements at all.
        ''' </summary>
        Private comunicazioneDimbField() As ComunicazioneDimb
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                ' The literal must match the property name exactly, because listeners compare
                ' names as strings. Renaming the property means renaming this text too.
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
        
        ''' <summary>
        ''' Once any member of a type sets Order, the XmlSerializer requires every serialized member
        ''' of that type to set it. A new property therefore needs its own Order value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property TipoRichiesta() As TipoRichiesta
            Get
                Return Me.tipoRichiestaField
            End Get
            Set
                Me.tipoRichiestaField = value
                ' Raised on every assignment, even when the same value is assigned again.
                Me.RaisePropertyChanged("TipoRichiesta")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ComunicazioneDimb", Order:=3)>  _
        Public Property ComunicazioneDimb() As ComunicazioneDimb()
            Get
                Return Me.comunicazioneDimbField
            End Get
            Set
                ' An incoming message fills this by building the array from all ComunicazioneDimb
                ' elements and then assigning it through this setter.
                Me.comunicazioneDimbField = value
                Me.RaisePropertyChanged("ComunicazioneDimb")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own copy of this event, so subscribing to one message object
        ''' never receives changes from another.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same local copy as in the other classes, guarding against the subscriber list
            ' changing between the test and the call.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class InsAggDimbOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Outcome element for the DIMB reply, placed at Order 0 ahead of the item results.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Per-item results in the same shape as the DVEN and deletion replies, so code reading
        ''' them can treat the three replies alike.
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
                ' The caller receives the same array instance, not a copy.
                Return Me.operazioneComunicazioneOutputField
            End Get
            Set
                Me.operazioneComunicazioneOutputField = value
                ' Code that shows DIMB results can refresh on this name when a new reply array is
                ' attached.
                Me.RaisePropertyChanged("OperazioneComunicazioneOutput")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners must subscribe to each message object separately.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Snapshot of the subscriber list taken before it is tested.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class AnnullaComunicazioneInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Operator code for a cancellation request, at the same position and of the same type as
        ''' in the other inputs.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' Second element, sent only when it is not Nothing.
        ''' </summary>
        Private codIcqrfField As String
        
        ''' <summary>
        ''' The items to cancel. Unlike the DIMB input, there is no TipoRichiesta element, so the
        ''' array sits at Order 2.
        ''' </summary>
        Private comunicazioneAnnullaField() As ComunicazioneAnnulla
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                ' Storing the value comes first, so handlers read the updated CodOper.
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
        <System.Xml.Serialization.XmlElementAttribute("ComunicazioneAnnulla", Order:=2)>  _
        Public Property ComunicazioneAnnulla() As ComunicazioneAnnulla()
            Get
                ' Nothing here means no ComunicazioneAnnulla elements will be written.
                Return Me.comunicazioneAnnullaField
            End Get
            Set
                Me.comunicazioneAnnullaField = value
                ' Raised even when the assigned array is the same instance already held.
                Me.RaisePropertyChanged("ComunicazioneAnnulla")
            End Set
        End Property
        
        ''' <summary>
        ''' Same event pattern as the other classes; handlers get only the name of the changed
        ''' property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Reading the field once keeps the null test and the call consistent.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class AnnullaComunicazioneOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Outcome of the cancellation call, written first.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Cancellation results use their own item type, ComunicazioneAnnullaOutput, unlike the
        ''' other three replies.
        ''' </summary>
        Private comunicazioneAnnullaOutputField() As ComunicazioneAnnullaOutput
        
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
        <System.Xml.Serialization.XmlElementAttribute("ComunicazioneAnnullaOutput", Order:=1)>  _
        Public Property ComunicazioneAnnullaOutput() As ComunicazioneAnnullaOutput()
            Get
                ' Returns the live array, so a caller that sorts or edits it changes this reply in
                ' place.
                Return Me.comunicazioneAnnullaOutputField
            End Get
            Set
                Me.comunicazioneAnnullaOutputField = value
                ' The name matches the property, which shares its name with its element type.
                Me.RaisePropertyChanged("ComunicazioneAnnullaOutput")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Fires only when at least one handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Called synchronously on the thread that ran the setter.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class CancComunicazioneInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Operator code for a deletion request, element 0.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codIcqrfField As String
        
        ''' <summary>
        ''' Items to delete, written as repeated ComunicazioneElimina elements at Order 2, after the
        ''' string code.
        ''' </summary>
        Private comunicazioneEliminaField() As ComunicazioneElimina
        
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
        <System.Xml.Serialization.XmlElementAttribute("ComunicazioneElimina", Order:=2)>  _
        Public Property ComunicazioneElimina() As ComunicazioneElimina()
            Get
                Return Me.comunicazioneEliminaField
            End Get
            Set
                ' The array reference is kept as given, not copied.
                Me.comunicazioneEliminaField = value
                Me.RaisePropertyChanged("ComunicazioneElimina")
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as an instance event, so each request object has its own subscribers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The same copy-then-test sequence as in every class in this namespace.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class CancComunicazioneOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Outcome of the deletion call, Order 0.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Deletion results reuse OperazioneComunicazioneOutput rather than a type specific to
        ''' deletion.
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
                ' Nothing is returned when the reply contained no result elements and nothing was
                ' assigned.
                Return Me.operazioneComunicazioneOutputField
            End Get
            Set
                Me.operazioneComunicazioneOutputField = value
                Me.RaisePropertyChanged("OperazioneComunicazioneOutput")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Fires for both Esito and the result array.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Each handler receives a new PropertyChangedEventArgs created for this one
                ' change.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
