' Defines the request and response messages for four service operations, Dpmc, Dsch, Dven and
' Dimb, each as an Input and Output pair that XmlSerializer maps to XML elements and back. Each
' Input wraps one query object. Each Output returns an operator code, an outcome and the data.
' That data is a single object for Dpmc and Dsch, and a repeated element list for Dven and Dimb.
' Every setter stores its value and then notifies INotifyPropertyChanged subscribers through that
' class's RaisePropertyChanged. With Option Strict Off, implicit narrowing conversions and late
' binding compile in this file.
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
    Partial Public Class VisDpmcInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Sole payload of the request; it stays Nothing until assigned, and XmlSerializer writes
        ''' no element for a Nothing reference here.
        ''' </summary>
        Private comunicazioneSingolaVisualizzaField As ComunicazioneSingolaVisualizza
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ComunicazioneSingolaVisualizza() As ComunicazioneSingolaVisualizza
            Get
                ' Returns the stored reference itself, so edits to the returned object's own
                ' members bypass this setter and raise no PropertyChanged on this class.
                Return Me.comunicazioneSingolaVisualizzaField
            End Get
            Set
                ' Stored before notifying, so a handler that reads the property back already sees
                ' the new object.
                Me.comunicazioneSingolaVisualizzaField = value
                ' Fires on every assignment, including the same reference again or Nothing, since
                ' no comparison is made; XmlSerializer also assigns through this setter while
                ' reading XML.
                Me.RaisePropertyChanged("ComunicazioneSingolaVisualizza")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event makes VB create the hidden delegate field PropertyChangedEvent read
        ''' below; it is Nothing while no handler is attached.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so another part of this partial class or a derived class can signal a change;
        ''' the name passed must match the property name exactly for listeners that filter by name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local first, so a handler removed on another thread
            ' between the check and the call cannot leave a Nothing delegate to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the call is skipped, and a property assignment does nothing
            ' beyond storing the value.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread in the order they were added;
                ' an exception from one stops the rest and propagates out of the property setter.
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
    Partial Public Class VisDpmcOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Operator code, the first element of the response.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' Outcome of the call, written between the operator code and the payload.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Holds one detail object rather than a list, unlike the Dven and Dimb outputs.
        ''' </summary>
        Private dettaglioComunicazioneDpmcField As ComunicazioneGenerica
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property codOper() As CUAA
            Get
                ' Order 0 here and 1 and 2 on the next properties make XmlSerializer write the
                ' elements in that sequence; XmlSerializer rejects a type where only some elements
                ' carry Order, so any added property needs one too.
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                ' The string must stay equal to the property name, including its lowercase first
                ' letter, or name-filtering listeners miss the change.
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
                ' Raised even when the same Response instance is assigned again.
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property DettaglioComunicazioneDpmc() As ComunicazioneGenerica
            Get
                ' The element name is the property name, so renaming the property changes the XML
                ' unless an explicit element name is added.
                Return Me.dettaglioComunicazioneDpmcField
            End Get
            Set
                Me.dettaglioComunicazioneDpmcField = value
                ' Notification follows the store, as in every setter of this file.
                Me.RaisePropertyChanged("DettaglioComunicazioneDpmc")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same copy-then-invoke pattern as VisDpmcInput; each class keeps its own event and
        ''' helper.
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
    Partial Public Class VisDschInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same request shape as VisDpmcInput: one query object and no other elements.
        ''' </summary>
        Private comunicazioneSingolaVisualizzaField As ComunicazioneSingolaVisualizza
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ComunicazioneSingolaVisualizza() As ComunicazioneSingolaVisualizza
            Get
                Return Me.comunicazioneSingolaVisualizzaField
            End Get
            Set
                Me.comunicazioneSingolaVisualizzaField = value
                ' Fires on each assignment, including Nothing.
                Me.RaisePropertyChanged("ComunicazioneSingolaVisualizza")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises PropertyChanged only for this instance's own subscribers.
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
    Partial Public Class VisDschOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Operator code, element 0, shared in shape with the other outputs.
        ''' </summary>
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' The Dsch payload is a single DschOutput, so at most one object is held here.
        ''' </summary>
        Private dschField As DschOutput
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property codOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                ' Lowercase name kept to match the property exactly.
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
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Dsch() As DschOutput
            Get
                ' Returns the held object itself rather than a copy.
                Return Me.dschField
            End Get
            Set
                Me.dschField = value
                ' Notifies after the DschOutput reference has been replaced.
                Me.RaisePropertyChanged("Dsch")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Skipped when nobody has subscribed.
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
    Partial Public Class VisDvenInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unlike the Dpmc and Dsch requests, this one carries a ComunicazioneVisualizza instead of
        ''' ComunicazioneSingolaVisualizza.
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
                ' Assigning Nothing still raises the event.
                Me.RaisePropertyChanged("ComunicazioneVisualizza")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' A local copy guards against handlers being detached mid-call.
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
    Partial Public Class VisDvenOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Array of results; because it is mapped with XmlElement and not XmlArray, each item is
        ''' written as its own sibling Dven element after Esito, with no wrapping element, and a
        ''' Nothing array writes no Dven elements.
        ''' </summary>
        Private dvenField() As DvenOutput
        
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
        <System.Xml.Serialization.XmlElementAttribute("Dven", Order:=2)>  _
        Public Property Dven() As DvenOutput()
            Get
                ' Returns the array itself, so replacing an item in place raises no notification;
                ' only assigning a whole array does.
                Return Me.dvenField
            End Get
            Set
                Me.dvenField = value
                ' Signals a change of the array reference, not of the items it holds.
                Me.RaisePropertyChanged("Dven")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Same null check as in the other classes.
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
    Partial Public Class VisDimbInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same query shape as VisDvenInput, one ComunicazioneVisualizza.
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
                ' Raised after storing, on every assignment.
                Me.RaisePropertyChanged("ComunicazioneVisualizza")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' No-op when no handler is attached.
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
    Partial Public Class VisDimbOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Holds the results as repeated Dimb elements written directly after Esito, following the
        ''' same mapping as Dven in VisDvenOutput.
        ''' </summary>
        Private dimbField() As DimbOutput
        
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
        <System.Xml.Serialization.XmlElementAttribute("Dimb", Order:=2)>  _
        Public Property Dimb() As DimbOutput()
            Get
                ' Callers get the live array; changing its items bypasses PropertyChanged.
                Return Me.dimbField
            End Get
            Set
                Me.dimbField = value
                ' Only assigning a new array, or Nothing, raises this.
                Me.RaisePropertyChanged("Dimb")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Invoked synchronously, so slow handlers delay the setter that triggered them.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
