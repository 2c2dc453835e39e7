' Defines the request and response bodies for four service operations: one input/output pair for
' transmitting communications, and three pairs for viewing records. Each class keeps its data in
' private fields behind properties. XmlSerializer reads and writes those properties as child
' elements, in the sequence set by each Order value. Every setter also raises PropertyChanged, so
' bound views refresh when a caller fills a request or when the serializer fills a response. The
' classes share no state. Inputs and outputs are linked only by the operation that sends one and
' returns the other.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.ServiceModel


Namespace ComunicazioniWS
    
    ''' <summary>
    ''' AnonymousType makes XmlSerializer map this class to an element whose type is declared inline
    ''' in the schema, not to a named complex type. The Namespace value qualifies every child
    ''' element. If it changes, the XML no longer matches what the service sends and expects.
    ''' Serializable also allows field-based serializers to copy the private fields directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class TrasComunicazioneInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Written as the element CodOper, with a capital C, because the element name comes from
        ''' the property name. The output classes use codOper instead, and XML names are
        ''' case-sensitive, so renaming either property changes the wire format.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' Because CodOper carries an Order value, XmlSerializer requires every serialized member
        ''' to have one. A new property must therefore get the next Order number, or serializer
        ''' construction fails.
        ''' </summary>
        Private codIcqrfField As String
        
        ''' <summary>
        ''' Serialized without a wrapper element: each array item becomes its own
        ''' ComunicazioneTrasmetti element at position 2. For example, three items produce three
        ''' sibling elements after CodIcqrf. A Nothing array writes no elements at all.
        ''' </summary>
        Private comunicazioneTrasmettiField() As ComunicazioneTrasmetti
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                ' The event fires on every assignment, even when the value is unchanged. It also
                ' fires while XmlSerializer populates the object through this setter.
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
        <System.Xml.Serialization.XmlElementAttribute("ComunicazioneTrasmetti", Order:=2)>  _
        Public Property ComunicazioneTrasmetti() As ComunicazioneTrasmetti()
            Get
                Return Me.comunicazioneTrasmettiField
            End Get
            Set
                ' The array reference itself is stored, so replacing the whole array notifies
                ' listeners. Changing an element in place does not raise PropertyChanged.
                Me.comunicazioneTrasmettiField = value
                Me.RaisePropertyChanged("ComunicazioneTrasmetti")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with the hidden field PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that a derived class can notify for its own members. The string passed in
        ''' must equal the property name, or bindings listening for that property will not react.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local first. If another thread removes the last handler
            ' between the check and the call, the local still holds a non-Nothing delegate, so the
            ' invocation cannot throw.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers, the copy is Nothing and the notification is skipped without
            ' error.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Response to the transmit operation. Esito comes first, followed by zero or more
    ''' ComunicazioneTrasOutput elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class TrasComunicazioneOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Filled by XmlSerializer from the repeated ComunicazioneTrasOutput elements that follow
        ''' Esito. The element name is fixed by the attribute on the property, not by the field
        ''' name.
        ''' </summary>
        Private comunicazioneTrasOutputField() As ComunicazioneTrasOutput
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Esito() As Response
            Get
                Return Me.esitoField
            End Get
            Set
                Me.esitoField = value
                ' Like every setter here, this both stores the value and notifies. Code that reads
                ' Esito needs no extra refresh call after deserialization.
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ComunicazioneTrasOutput", Order:=1)>  _
        Public Property ComunicazioneTrasOutput() As ComunicazioneTrasOutput()
            Get
                Return Me.comunicazioneTrasOutputField
            End Get
            Set
                Me.comunicazioneTrasOutputField = value
                Me.RaisePropertyChanged("ComunicazioneTrasOutput")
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
    
    ''' <summary>
    ''' Request body for one of the view operations. It has the same single ComunicazioneVisualizza
    ''' element as VisDmcrInput and VisDmo8Input. The three differ only by class name, which keeps
    ''' the three request messages as distinct types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class VisDlsdInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Sole payload, written at Order 0. If it is Nothing, XmlSerializer omits the element, and
        ''' the request goes out with an empty body element.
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
    
    ''' <summary>
    ''' Response paired with VisDlsdInput, written in order: codOper at 0, Esito at 1, then the
    ''' repeated Dlsd elements at 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class VisDlsdOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Items are read from elements named Dlsd, as set on the property, even though their type
        ''' is DlsdOutput. For example, two items appear as two Dlsd siblings right after Esito.
        ''' </summary>
        Private dlsdField() As DlsdOutput
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property codOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                ' The lowercase string matches the property name codOper exactly, so listeners
                ' bound to that name are notified.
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
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Dlsd", Order:=2)>  _
        Public Property Dlsd() As DlsdOutput()
            Get
                Return Me.dlsdField
            End Get
            Set
                Me.dlsdField = value
                Me.RaisePropertyChanged("Dlsd")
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
    
    ''' <summary>
    ''' Request body for the second view operation. It carries only ComunicazioneVisualizza, at
    ''' Order 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class VisDmcrInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Serialized under the element name ComunicazioneVisualizza, taken from the property.
        ''' Renaming the property changes the XML.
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
    
    ''' <summary>
    ''' Response paired with VisDmcrInput, built the same way as VisDlsdOutput except that its
    ''' results are Dmcr elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class VisDmcrOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Populated from the repeated Dmcr elements at Order 2, each deserialized as a DmcrOutput.
        ''' The position of these elements is fixed after codOper and Esito.
        ''' </summary>
        Private dmcrField() As DmcrOutput
        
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
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Dmcr", Order:=2)>  _
        Public Property Dmcr() As DmcrOutput()
            Get
                Return Me.dmcrField
            End Get
            Set
                Me.dmcrField = value
                ' Notifies under the name Dmcr, the property name, not the item type DmcrOutput.
                Me.RaisePropertyChanged("Dmcr")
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
    
    ''' <summary>
    ''' Request body for the third view operation. It carries only ComunicazioneVisualizza, at Order
    ''' 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class VisDmo8Input
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private comunicazioneVisualizzaField As ComunicazioneVisualizza
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ComunicazioneVisualizza() As ComunicazioneVisualizza
            Get
                Return Me.comunicazioneVisualizzaField
            End Get
            Set
                Me.comunicazioneVisualizzaField = value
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
    
    ''' <summary>
    ''' Response paired with VisDmo8Input: codOper, Esito, then the repeated Dmo8 elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class VisDmo8Output
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Each Dmo8 element becomes one Dmo8Output in this array, in document order. The element
        ''' name comes from the attribute on Dmo8.
        ''' </summary>
        Private dmo8Field() As Dmo8Output
        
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
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Dmo8", Order:=2)>  _
        Public Property Dmo8() As Dmo8Output()
            Get
                Return Me.dmo8Field
            End Get
            Set
                Me.dmo8Field = value
                Me.RaisePropertyChanged("Dmo8")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and raiser because they all inherit directly from
        ''' Object and share no base type.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the thread that called the setter. During
                ' deserialization, that is the thread running XmlSerializer.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
