' Defines the request and response message bodies for three read operations, each as an input
' class that wraps one query object and an output class that returns a codOper value, an Esito
' result and the payload. The XmlSerializer turns these classes into XML and back, and the Order
' values on the properties fix the element sequence. Every setter stores the value and then raises
' PropertyChanged with the property's own name, so bound views refresh on each assignment. The
' classes hold only state, so no call order is needed beyond setting properties before the object
' is serialized.
Option Strict On
Option Explicit On


Namespace ComunicazioniWS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class VisDvinOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Written first (Order 0). A Nothing reference here is left out of the XML, so callers
        ''' that read the response should test it before use.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' Written second (Order 1). Callers should read this result before they trust the Dvin
        ''' list, which may be Nothing when no Dvin elements are present.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Because of the XmlElement name on its property, each item becomes a sibling Dvin element
        ''' with no wrapper, so three items produce three consecutive Dvin elements after Esito.
        ''' </summary>
        Private dvinField() As DvinOutput
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property codOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                ' The setter has no equality check, so assigning the same reference again still
                ' raises PropertyChanged.
                Me.codOperField = value
                ' The string must match the property name exactly, including the lower-case
                ' "codOper", or WPF or WinForms bindings on this property will not refresh.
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
        <System.Xml.Serialization.XmlElementAttribute("Dvin", Order:=2)>  _
        Public Property Dvin() As DvinOutput()
            Get
                ' Returns the stored array reference itself, so changing its elements changes this
                ' object without raising PropertyChanged.
                Return Me.dvinField
            End Get
            Set
                ' Only replacing the whole array notifies listeners. Changes made to elements in
                ' place do not.
                Me.dvinField = value
                Me.RaisePropertyChanged("Dvin")
            End Set
        End Property
        
        ''' <summary>
        ''' With no handler attached, RaiseEvent does nothing, so setters work the same whether or
        ''' not anything is listening.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that other parts of this partial class, or subclasses, can notify under
        ''' other names. Every setter in this class sends its change through this method.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The event's sender is the object itself, so one handler can serve several instances
            ' and tell them apart by the sender.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class VisDvmsInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This is the only payload of the request. If it is left as Nothing, the serialized
        ''' request carries no ComunicazioneVisualizza element.
        ''' </summary>
        Private comunicazioneVisualizzaField As ComunicazioneVisualizza
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ComunicazioneVisualizza() As ComunicazioneVisualizza
            Get
                Return Me.comunicazioneVisualizzaField
            End Get
            Set
                ' The value is stored before the event is raised, so handlers that read
                ' ComunicazioneVisualizza already see the new value.
                Me.comunicazioneVisualizzaField = value
                Me.RaisePropertyChanged("ComunicazioneVisualizza")
            End Set
        End Property
        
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
    Partial Public Class VisDvmsOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Uses the same element layout as VisDvinOutput, so code that reads codOper and Esito can
        ''' treat both responses the same way.
        ''' </summary>
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Repeated Dvms elements are collected into this array when the XML is read. If there are
        ''' none, it can stay Nothing rather than become an empty array, so callers should test for
        ''' Nothing before looping.
        ''' </summary>
        Private dvmsField() As DvmsOutput
        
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
        <System.Xml.Serialization.XmlElementAttribute("Dvms", Order:=2)>  _
        Public Property Dvms() As DvmsOutput()
            Get
                Return Me.dvmsField
            End Get
            Set
                ' Stores the caller's array by reference, so the caller and this object share one
                ' array after the assignment.
                Me.dvmsField = value
                Me.RaisePropertyChanged("Dvms")
            End Set
        End Property
        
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
    Partial Public Class VisDco2Input
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same query type as VisDvmsInput, so one ComunicazioneVisualizza instance can fill the
        ''' request for either operation.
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class VisDco2Output
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Written first (Order 0), before Esito and the detail list, matching the order used by
        ''' the other two outputs.
        ''' </summary>
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Each ComunicazioneGenerica is written as its own DettaglioComunicazioneDco2 element,
        ''' with no enclosing list element.
        ''' </summary>
        Private dettaglioComunicazioneDco2Field() As ComunicazioneGenerica
        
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
        <System.Xml.Serialization.XmlElementAttribute("DettaglioComunicazioneDco2", Order:=2)>  _
        Public Property DettaglioComunicazioneDco2() As ComunicazioneGenerica()
            Get
                Return Me.dettaglioComunicazioneDco2Field
            End Get
            Set
                ' The value can be Nothing. It is still stored, the event is still raised, and the
                ' element is then left out when the object is serialized.
                Me.dettaglioComunicazioneDco2Field = value
                Me.RaisePropertyChanged("DettaglioComunicazioneDco2")
            End Set
        End Property
        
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
    Partial Public Class VisDcrsInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Takes a ComunicazioneSingolaVisualizza, not the ComunicazioneVisualizza used by the two
        ''' other inputs, which matches the single detail item that VisDcrsOutput returns.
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
                Me.RaisePropertyChanged("ComunicazioneSingolaVisualizza")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own PropertyChanged event, so handlers attached to one instance
        ''' never receive changes from another.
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
    Partial Public Class VisDcrsOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Uses the same codOper and Esito pair as the other outputs, at Order 0 and 1 before the
        ''' detail element.
        ''' </summary>
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Unlike the Dco2 response, this holds one ComunicazioneGenerica and not an array, so the
        ''' XML has at most one DettaglioComunicazioneDcrs element.
        ''' </summary>
        Private dettaglioComunicazioneDcrsField As ComunicazioneGenerica
        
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
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property DettaglioComunicazioneDcrs() As ComunicazioneGenerica
            Get
                Return Me.dettaglioComunicazioneDcrsField
            End Get
            Set
                ' Replacing the detail object raises the event. Changes to its own properties are
                ' only signaled if ComunicazioneGenerica raises them itself.
                Me.dettaglioComunicazioneDcrsField = value
                Me.RaisePropertyChanged("DettaglioComunicazioneDcrs")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The name passed in is sent to listeners unchanged. If a property is renamed, its
            ' string literal has to be updated to match.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
