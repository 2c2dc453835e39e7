' Defines the request and reply message classes exchanged with an XML web service, each mapped by
' XmlSerializer to an anonymous schema type, so the wire element name comes from the enclosing
' element rather than from the class name. The AnnMVVSiRPVInput and PrnMVVSiRPVInput classes have
' the same three members. AggNoteMVVSiRPVInput adds UlterioriNote to that set, and
' VisTrasSiRPVInput pairs CodOper with CodiceTrasportatore. Each output class carries codOper and
' an Esito of type Response, and PrnMVVSiRPVOutput and VisTrasSiRPVOutput add a PDF byte array or
' a Trasportatore list. A caller fills an input's properties, and the serializer writes them as
' elements in ascending Order. A reply is read back through the same setters. Every setter stores
' its value first and then raises PropertyChanged with its property name, so bound views see each
' assignment, including those made during deserialization.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace VinoWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AnnMVVSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for CodOper. Writing this field directly from inside the class skips the
        ''' PropertyChanged notification that the setter provides.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' Holds Nothing until assigned. XmlSerializer omits a null string member, so an unset
        ''' CodIcqrf sends no element at all rather than an empty one.
        ''' </summary>
        Private codIcqrfField As String
        
        Private numMVVField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                ' Order:=0 makes this the first child element. Once any member carries Order,
                ' XmlSerializer rejects the type unless every serialized member has one, so a new
                ' property here needs its own Order value.
                Return Me.codOperField
            End Get
            Set
                ' The field is assigned before the event is raised, so a handler that reads
                ' CodOper back inside PropertyChanged sees the new value.
                Me.codOperField = value
                ' Raised on every assignment, even when the new value equals the old one, so
                ' listeners cannot treat the event as proof of a change.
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
                ' The literal must match the property name exactly. Renaming the property without
                ' updating this string would notify listeners about a name that no longer exists.
                Me.RaisePropertyChanged("CodIcqrf")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property NumMVV() As String
            Get
                Return Me.numMVVField
            End Get
            Set
                Me.numMVVField = value
                ' NumMVV is the last element (Order:=2), written after CodOper and CodIcqrf.
                Me.RaisePropertyChanged("NumMVV")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the hidden field behind the PropertyChanged event. Copying
            ' it to a local first means a handler removed on another thread between the test and
            ' the call cannot leave a null delegate to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing, and the setter finishes without
            ' notifying anyone.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread with Me as sender. An
                ' exception thrown by a handler leaves the setter after the field has already
                ' changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AnnMVVSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' In the reply classes the property over this field is spelled codOper in lower case.
        ''' Because no element name is given, the XML element is codOper here but CodOper in the
        ''' request classes.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' Holds the Response read from the reply. It stays Nothing if the reply carries no Esito
        ''' element.
        ''' </summary>
        Private esitoField As Response
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property codOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                ' The notified name follows the lower-case property spelling, so listeners must
                ' subscribe to "codOper" on reply objects but "CodOper" on request objects.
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
                ' Raised when the deserializer assigns the parsed Response, as well as on any
                ' later assignment by the caller.
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Same copy-then-invoke pattern as in the request classes, so concurrent
                ' unsubscription cannot cause a null call.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class PrnMVVSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' PrnMVVSiRPVInput carries the same three elements in the same order as AnnMVVSiRPVInput,
        ''' so both requests serialize to identical bodies apart from the enclosing element.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codIcqrfField As String
        
        Private numMVVField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                ' Notification behaves exactly as in the other request classes: store first, then
                ' raise with the property's own name.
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
        Public Property NumMVV() As String
            Get
                Return Me.numMVVField
            End Get
            Set
                Me.numMVVField = value
                ' NumMVV is again written last (Order:=2), after CodIcqrf.
                Me.RaisePropertyChanged("NumMVV")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Invoked with Me as sender, so one handler shared among several request objects
                ' can tell them apart.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class PrnMVVSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' PrnMVVSiRPVOutput is the only class here that returns binary content alongside codOper
        ''' and Esito.
        ''' </summary>
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Holds the decoded bytes of the filePdf element. It remains Nothing when the reply omits
        ''' that element.
        ''' </summary>
        Private filePdfField() As Byte
        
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
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=2)>  _
        Public Property filePdf() As Byte()
            Get
                ' The caller receives the stored array itself, so writing into it changes this
                ' object's content without raising PropertyChanged.
                Return Me.filePdfField
            End Get
            Set
                ' Because of DataType base64Binary, the bytes travel as base64 text, every 3 bytes
                ' becoming 4 characters. For example, the bytes 1, 2, 3 serialize as "AQID", and a
                ' 300-byte file becomes 400 characters.
                Me.filePdfField = value
                ' The event fires only when the whole array reference is replaced, not when
                ' individual bytes are edited.
                Me.RaisePropertyChanged("filePdf")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run before the setter returns, so the filePdf value they read is
                ' already the new array.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class VisTrasSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The transporter query request has just two elements: CodOper at Order 0 and
        ''' CodiceTrasportatore at Order 1.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' A string identifier sent as the CodiceTrasportatore element. When it is Nothing the
        ''' element is left out of the request.
        ''' </summary>
        Private codiceTrasportatoreField As String
        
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
        Public Property CodiceTrasportatore() As String
            Get
                Return Me.codiceTrasportatoreField
            End Get
            Set
                Me.codiceTrasportatoreField = value
                ' The notified name matches the property, which is also the serialized element
                ' name, since no other name is given.
                Me.RaisePropertyChanged("CodiceTrasportatore")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Same guarded invocation as in the other classes, so setting the property with no
                ' subscribers is harmless.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class VisTrasSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Holds the transporter records from the reply in document order.
        ''' </summary>
        Private dettaglioTrasportatoreField() As Trasportatore
        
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
        <System.Xml.Serialization.XmlElementAttribute("DettaglioTrasportatore", Order:=2)>  _
        Public Property DettaglioTrasportatore() As Trasportatore()
            Get
                ' Returns the stored array directly. Replacing an element inside it is invisible
                ' to PropertyChanged listeners.
                Return Me.dettaglioTrasportatoreField
            End Get
            Set
                ' Because XmlElement is applied to an array, the items travel as repeated sibling
                ' DettaglioTrasportatore elements with no wrapping element. A reply holding two
                ' records therefore has two consecutive DettaglioTrasportatore elements after
                ' Esito, and they are read into a two-item array.
                Me.dettaglioTrasportatoreField = value
                ' Only whole-array replacement is reported, so code adding records must assign a
                ' new array to notify listeners.
                Me.RaisePropertyChanged("DettaglioTrasportatore")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The local copy of the delegate keeps this call valid even if the last handler is
                ' detached concurrently.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AggNoteMVVSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' AggNoteMVVSiRPVInput extends the CodOper, CodIcqrf and NumMVV set of the other MVV
        ''' requests with a fourth element, UlterioriNote.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codIcqrfField As String
        
        Private numMVVField As String
        
        ''' <summary>
        ''' Free text sent last (Order:=3). A null value omits the element, while an empty string is
        ''' sent as an empty element.
        ''' </summary>
        Private ulterioriNoteField As String
        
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
                ' Shares the name and position (Order:=1) that CodIcqrf has in the other MVV
                ' requests.
                Me.RaisePropertyChanged("CodIcqrf")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property NumMVV() As String
            Get
                Return Me.numMVVField
            End Get
            Set
                Me.numMVVField = value
                ' NumMVV keeps Order:=2 here too, so the first three elements line up with
                ' AnnMVVSiRPVInput and PrnMVVSiRPVInput.
                Me.RaisePropertyChanged("NumMVV")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property UlterioriNote() As String
            Get
                Return Me.ulterioriNoteField
            End Get
            Set
                ' Assigned before notification, so a handler that reads UlterioriNote sees the
                ' text just set.
                Me.ulterioriNoteField = value
                ' A change to the notes raises one event named "UlterioriNote", separate from the
                ' events of the other three properties.
                Me.RaisePropertyChanged("UlterioriNote")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously here as well. A slow handler delays every assignment,
                ' including each one the deserializer makes.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
