' Defines the XML message bodies for a family of "Vis" service operations. There are four request
' classes, each wrapping a single ComunicazioneVisualizza value, and three response classes, each
' carrying an operator code, an outcome and a repeated list of result records. A caller fills a
' request object and the XML serializer writes its elements in the sequence fixed by each Order
' value. A reply is read back into the matching Output class. Every class keeps one private
' backing field per property and raises its own PropertyChanged event on each assignment, so no
' call order between members is needed.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace ComunicazioniWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class VisDpraInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing field for the request's only payload. It stays Nothing until assigned, and a
        ''' Nothing value is left out of the written XML rather than emitted as an empty element.
        ''' </summary>
        Private comunicazioneVisualizzaField As ComunicazioneVisualizza
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ComunicazioneVisualizza() As ComunicazioneVisualizza
            Get
                ' Returns the stored reference itself. Changes made through the returned object
                ' are not reported by this class; only replacing the whole value raises
                ' PropertyChanged.
                Return Me.comunicazioneVisualizzaField
            End Get
            Set
                ' The value is stored before the notification, so a handler that reads the
                ' property back already sees the new value.
                Me.comunicazioneVisualizzaField = value
                ' There is no equality check, so assigning the same reference again still raises
                ' the event.
                Me.RaisePropertyChanged("ComunicazioneVisualizza")
            End Set
        End Property
        
        ''' <summary>
        ''' VB keeps this event's delegate in the hidden PropertyChangedEvent field, which
        ''' RaisePropertyChanged reads directly instead of using RaiseEvent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means a handler removed by another thread
            ' between the test and the call cannot leave Nothing to be invoked.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the method returns without doing
            ' anything.
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is this instance, and the name is passed exactly as the setter spells
                ' it, so handlers must compare against strings such as "ComunicazioneVisualizza"
                ' and "codOper" with that casing.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class VisDpraOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Operator code of type CUAA, written first (Order 0) as a codOper element.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' Outcome of the operation, placed second in the XML, between codOper and the result
        ''' records.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Result records. Because the property carries an element name instead of an array
        ''' wrapper, each item is written as a sibling Dpra element directly under the response, and
        ''' a Nothing or empty array writes no Dpra element at all.
        ''' </summary>
        Private dpraField() As DpraOutput
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property codOper() As CUAA
            Get
                ' Returns the field itself, not a copy, so changes made through the returned CUAA
                ' are not seen by PropertyChanged subscribers.
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                Me.RaisePropertyChanged("codOper")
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
                ' Raised under the name "Esito" with a capital E, unlike "codOper", so handlers
                ' that switch on the name must match each spelling separately.
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Dpra", Order:=2)>  _
        Public Property Dpra() As DpraOutput()
            Get
                ' Returns the live array. Replacing one of its items changes this response's
                ' content without raising any notification.
                Return Me.dpraField
            End Get
            Set
                Me.dpraField = value
                ' Only assigning a whole new array raises "Dpra"; resizing or editing the old
                ' array is never reported.
                Me.RaisePropertyChanged("Dpra")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class declares its own event, so each carries its own copy of this helper. Being
        ''' Protected, it can also be called from a derived class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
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
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class VisDpvmInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same single-payload shape as the Dpra request; only the class name on the wire
        ''' distinguishes the two operations.
        ''' </summary>
        Private comunicazioneVisualizzaField As ComunicazioneVisualizza
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ComunicazioneVisualizza() As ComunicazioneVisualizza
            Get
                Return Me.comunicazioneVisualizzaField
            End Get
            Set
                Me.comunicazioneVisualizzaField = value
                ' Fires on every assignment, including assigning Nothing, which also removes the
                ' element from the next serialized request.
                Me.RaisePropertyChanged("ComunicazioneVisualizza")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Local copy of the event delegate, for the same race-free test-then-invoke pattern
            ' used by the other classes.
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
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class VisDpvmOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Operator code, serialized first, in the same position as in the other responses.
        ''' </summary>
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Result records, each item written as a repeated Dpvm element with no enclosing list
        ''' element.
        ''' </summary>
        Private dpvmField() As DpvmOutput
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property codOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                Me.RaisePropertyChanged("codOper")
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
                ' Outcome is kept apart from the record list, so a reply can carry an outcome with
                ' no Dpvm elements at all.
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Dpvm", Order:=2)>  _
        Public Property Dpvm() As DpvmOutput()
            Get
                ' Returns the live array; callers that must keep a snapshot need to copy it
                ' themselves.
                Return Me.dpvmField
            End Get
            Set
                Me.dpvmField = value
                ' Raised only when the array reference is replaced, never for changes inside it.
                Me.RaisePropertyChanged("Dpvm")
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class VisDsttInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Payload of the Dstt request, the same shape as the other request classes.
        ''' </summary>
        Private comunicazioneVisualizzaField As ComunicazioneVisualizza
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ComunicazioneVisualizza() As ComunicazioneVisualizza
            Get
                Return Me.comunicazioneVisualizzaField
            End Get
            Set
                Me.comunicazioneVisualizzaField = value
                ' Notification fires even when the new value is the same reference as the old one.
                Me.RaisePropertyChanged("ComunicazioneVisualizza")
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class VisDsttOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Operator code, serialized at Order 0.
        ''' </summary>
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Each array item maps to one Dstt element emitted directly under the response, in array
        ''' order.
        ''' </summary>
        Private dsttField() As DsttOutput
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property codOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                Me.RaisePropertyChanged("codOper")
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
                ' Stored before the event is raised, so a subscriber reading Esito sees the new
                ' outcome.
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Dstt", Order:=2)>  _
        Public Property Dstt() As DsttOutput()
            Get
                Return Me.dsttField
            End Get
            Set
                Me.dsttField = value
                ' The name passed here, "Dstt", must match the property name for bound listeners
                ' to refresh it.
                Me.RaisePropertyChanged("Dstt")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Skips the call when nobody has subscribed.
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
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class VisDvinInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Payload of the Dvin request; this is a request class only, so no matching response class
        ''' is defined alongside it.
        ''' </summary>
        Private comunicazioneVisualizzaField As ComunicazioneVisualizza
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ComunicazioneVisualizza() As ComunicazioneVisualizza
            Get
                Return Me.comunicazioneVisualizzaField
            End Get
            Set
                Me.comunicazioneVisualizzaField = value
                ' Raises the event after every assignment, so a listener sees each replacement of
                ' the payload.
                Me.RaisePropertyChanged("ComunicazioneVisualizza")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Reads the delegate once so the test and the invocation use the same value.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Passes this instance as the sender so one handler can serve several objects.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
