' Defines XML-serializable request and response bodies for four operations. Each Input class
' carries an operator code of type CUAA and a string code, followed either by a communication code
' or by a TipoRichiesta plus one or more communication payloads. Each Output class carries a
' Response followed by a repeated list of OperazioneComunicazioneOutput entries. Every class is an
' anonymous XML type in the schema namespace named in its XmlType attribute, and the Order values
' fix the element sequence XmlSerializer writes and reads. Properties only wrap private fields:
' each setter stores the value and then raises PropertyChanged, with no validation or defaulting.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace ComunicazioniWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class InsDcrsInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing field for CodOper, Nothing until assigned; while it is Nothing the serializer
        ''' writes no CodOper element at all, because the element is not declared nullable.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' String backing field; Nothing leaves the CodIcqrf element out of the XML, while an empty
        ''' string still produces an empty element.
        ''' </summary>
        Private codIcqrfField As String
        
        Private codComunicazioneField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                ' Returns the stored reference itself, so edits made to the CUAA object's own
                ' members are never reported through this class's PropertyChanged.
                Return Me.codOperField
            End Get
            Set
                ' The value is stored before the event is raised so that handlers reading CodOper
                ' inside their callback already see the new value.
                Me.codOperField = value
                ' Raised on every assignment, including one that repeats the current value,
                ' because the setter does not compare old and new.
                Me.RaisePropertyChanged("CodOper")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property CodIcqrf() As String
            Get
                ' Element Order 1 places CodIcqrf directly after CodOper; since XmlSerializer
                ' requires Order on every member once any member uses it, a newly added property
                ' here must also get an Order.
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
                ' Element Order 2, so for a request with all three values set the XML sequence is
                ' CodOper, CodIcqrf, CodComunicazione.
                Return Me.codComunicazioneField
            End Get
            Set
                Me.codComunicazioneField = value
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        ''' <summary>
        ''' With Option Explicit and VB RaiseEvent semantics, raising this event with no subscriber
        ''' does nothing, so the setters work whether or not anything is listening.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed in must match the property name exactly, since listeners identify the
        ''' changed property by this string; Protected lets a derived class report its own
        ''' properties the same way.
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
    Partial Public Class InsDcrsOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the Response written first in the output; Nothing leaves the Esito element out.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Array backing field; because the property uses XmlElement with a name instead of
        ''' XmlArray, items are serialized as sibling elements with no wrapper, so two entries yield
        ''' two consecutive OperazioneComunicazioneOutput elements after Esito.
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
                ' Returns the array itself, so replacing an item by index changes the object
                ' without any PropertyChanged; only assigning a whole new array through the setter
                ' raises the event.
                Return Me.operazioneComunicazioneOutputField
            End Get
            Set
                Me.operazioneComunicazioneOutputField = value
                ' The event carries only the property name, not the old or new array, so a
                ' listener must read OperazioneComunicazioneOutput again to see what changed.
                Me.RaisePropertyChanged("OperazioneComunicazioneOutput")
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
    Partial Public Class InsDpmcInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' InsDpmcInput has the same three fields, types and element order as InsDcrsInput, so the
        ''' two produce the same child elements and differ only in their type.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codIcqrfField As String
        
        Private codComunicazioneField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                ' Same store-then-notify order as every other setter, so a handler reading CodOper
                ' sees the value just assigned.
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
                Me.codComunicazioneField = value
                ' Element Order 2 again; moving it would change where the serializer writes
                ' CodComunicazione relative to the other two elements.
                Me.RaisePropertyChanged("CodComunicazione")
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
    Partial Public Class InsDpmcOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' InsDpmcOutput repeats the InsDcrsOutput shape exactly: a Response, then the repeated
        ''' OperazioneComunicazioneOutput entries.
        ''' </summary>
        Private esitoField As Response
        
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
                ' Returns the live array reference, so callers iterating it after a response see
                ' the same objects the serializer filled in.
                Return Me.operazioneComunicazioneOutputField
            End Get
            Set
                Me.operazioneComunicazioneOutputField = value
                Me.RaisePropertyChanged("OperazioneComunicazioneOutput")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Creates a fresh PropertyChangedEventArgs on every call, so each notification is a
            ' separate allocation and no arguments are shared between raises.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class InsDschInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' InsDschInput keeps CodOper and CodIcqrf at Orders 0 and 1, but in place of a
        ''' communication code it sends a TipoRichiesta and a full ComunicazioneDsch payload.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codIcqrfField As String
        
        ''' <summary>
        ''' Backing field for the TipoRichiesta written as the third element, between CodIcqrf and
        ''' the communication payload.
        ''' </summary>
        Private tipoRichiestaField As TipoRichiesta
        
        ''' <summary>
        ''' Holds exactly one ComunicazioneDsch, unlike InsAggDvenInput, whose payload is an array;
        ''' Nothing omits the element.
        ''' </summary>
        Private comunicazioneDschField As ComunicazioneDsch
        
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
                Me.tipoRichiestaField = value
                ' As elsewhere, the notification fires after the field is updated and regardless
                ' of whether the value actually differs.
                Me.RaisePropertyChanged("TipoRichiesta")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ComunicazioneDsch() As ComunicazioneDsch
            Get
                Return Me.comunicazioneDschField
            End Get
            Set
                Me.comunicazioneDschField = value
                ' Assigning a different ComunicazioneDsch object raises the event, but changing
                ' members of the current one does not, because only this reference is tracked.
                Me.RaisePropertyChanged("ComunicazioneDsch")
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
    Partial Public Class InsDschOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' InsDschOutput uses the same Response plus repeated-entry layout as the other two Output
        ''' classes.
        ''' </summary>
        Private esitoField As Response
        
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
                ' No copy is made on read, so a caller that changes an element of this array also
                ' changes what a later serialization of this object writes.
                Return Me.operazioneComunicazioneOutputField
            End Get
            Set
                Me.operazioneComunicazioneOutputField = value
                Me.RaisePropertyChanged("OperazioneComunicazioneOutput")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Listeners receive this instance as sender, so one handler can serve several message
            ' objects and tell them apart.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class InsAggDvenInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' InsAggDvenInput matches InsDschInput in its first three elements and differs only in
        ''' carrying a list of ComunicazioneDven payloads at Order 3.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codIcqrfField As String
        
        ''' <summary>
        ''' Written at Order 2, so TipoRichiesta always precedes the ComunicazioneDven items in the
        ''' XML.
        ''' </summary>
        Private tipoRichiestaField As TipoRichiesta
        
        ''' <summary>
        ''' Array of payloads; each item becomes its own ComunicazioneDven element, so three items
        ''' produce three consecutive elements after TipoRichiesta with no enclosing list element.
        ''' </summary>
        Private comunicazioneDvenField() As ComunicazioneDven
        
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
                Me.tipoRichiestaField = value
                Me.RaisePropertyChanged("TipoRichiesta")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ComunicazioneDven", Order:=3)>  _
        Public Property ComunicazioneDven() As ComunicazioneDven()
            Get
                ' Returns the stored array itself, so resizing or reordering it has to go through
                ' the setter with a new array for listeners to be told.
                Return Me.comunicazioneDvenField
            End Get
            Set
                Me.comunicazioneDvenField = value
                ' Notifies once per array assignment, not once per item, so listeners see a single
                ' change even when the whole payload list is replaced.
                Me.RaisePropertyChanged("ComunicazioneDven")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raises the event on the calling thread with no marshalling, so handlers that update
            ' UI state must switch threads themselves if the setter runs off the UI thread.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
