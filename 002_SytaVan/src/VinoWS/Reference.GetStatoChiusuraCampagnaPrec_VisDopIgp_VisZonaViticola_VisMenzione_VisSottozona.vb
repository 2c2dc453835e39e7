' These are plain data classes that XmlSerializer maps to and from anonymous-type elements of one
' schema namespace. Each property becomes a child element, written in the order given by its Order
' value. Each class keeps its values in private fields, and every setter stores the new value
' before calling the class's own RaisePropertyChanged, so a handler that reads the property sees
' the updated value. The output classes pair a Response under Esito with an array of list items,
' while VisDopIgpSiRPVInput carries a code and a description. The classes share no state and need
' no call order beyond filling properties before serialization.
Option Strict On
Option Explicit On


Namespace VinoWS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetStatoChiusuraCampagnaPrecSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Stays Nothing until it is assigned or read from XML; while Nothing, no CodOper element
        ''' is written.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' Keeps the string exactly as assigned or read, with no trimming or validation.
        ''' </summary>
        Private codiceIcqrfField As String
        
        ''' <summary>
        ''' Holds the Response result, which is serialized third because of Order 2.
        ''' </summary>
        Private esitoField As Response
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                ' The field is written before the event fires, so a handler that reads CodOper
                ' gets the new reference.
                Me.codOperField = value
                ' The event fires on every assignment, even one that repeats the current value,
                ' because nothing compares the old and new values first.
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
                ' This string must match the property name exactly, or bindings listening for
                ' CodiceIcqrf never see updates.
                Me.RaisePropertyChanged("CodiceIcqrf")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Esito() As Response
            Get
                Return Me.esitoField
            End Get
            Set
                Me.esitoField = value
                ' Sets the PropertyName that handlers receive, here Esito.
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event gives Visual Basic a hidden PropertyChangedEvent delegate field,
        ''' which RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that subclasses can signal their own properties; the caller passes the
        ''' exact property name, which becomes PropertyChangedEventArgs.PropertyName.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local keeps a handler removed on another thread between
            ' the check and the call from causing a null reference.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the method just returns.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run in subscription order with Me as sender; an exception in one stops
                ' the rest and reaches the setter after the field has already changed.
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
    Public Class VisDopIgpSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The code element, written first because of Order 0, ahead of the description.
        ''' </summary>
        Private codDopIgpField As String
        
        ''' <summary>
        ''' The description element, written second; either string may be Nothing, and then its
        ''' element is left out.
        ''' </summary>
        Private descrDopIgpField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodDopIgp() As String
            Get
                Return Me.codDopIgpField
            End Get
            Set
                Me.codDopIgpField = value
                ' Raised after the code is stored, for example when a caller fills the input
                ' before sending it.
                Me.RaisePropertyChanged("CodDopIgp")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DescrDopIgp() As String
            Get
                Return Me.descrDopIgpField
            End Get
            Set
                Me.descrDopIgpField = value
                ' Notifies with the name DescrDopIgp, which matches the property above.
                Me.RaisePropertyChanged("DescrDopIgp")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Holds the same notification logic as the other classes; each class has its own copy
        ''' because they share no base class beyond Object.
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
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VisDopIgpSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private esitoField As Response
        
        ''' <summary>
        ''' An array of items; the XmlElement name on the property makes each item a repeated
        ''' ListaDopIgp element directly under the output, with no wrapping element.
        ''' </summary>
        Private listaDopIgpField() As ListaDopIgp
        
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
        <System.Xml.Serialization.XmlElementAttribute("ListaDopIgp", Order:=1)>  _
        Public Property ListaDopIgp() As ListaDopIgp()
            Get
                ' Returns the stored array itself, so changes to its items are seen by every
                ' holder of the array and raise no event.
                Return Me.listaDopIgpField
            End Get
            Set
                ' Only replacing the whole array notifies; assigning a new three-item array raises
                ' one ListaDopIgp event, not three.
                Me.listaDopIgpField = value
                ' When XmlSerializer reads a reply it assigns the collected items through this
                ' setter, so the event is raised then too, though a newly created object usually
                ' has no handlers yet.
                Me.RaisePropertyChanged("ListaDopIgp")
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
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VisZonaViticolaSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private esitoField As Response
        
        ''' <summary>
        ''' If the reply contains no ListaZonaViticola elements, this field can stay Nothing rather
        ''' than becoming an empty array, so check for Nothing before looping.
        ''' </summary>
        Private listaZonaViticolaField() As ListaZonaViticola
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Esito() As Response
            Get
                ' Esito comes first in the element order, so it is read before any list item.
                Return Me.esitoField
            End Get
            Set
                Me.esitoField = value
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ListaZonaViticola", Order:=1)>  _
        Public Property ListaZonaViticola() As ListaZonaViticola()
            Get
                Return Me.listaZonaViticolaField
            End Get
            Set
                ' Stores the array reference as given; it does not copy the items, so a later
                ' change to the caller's array shows up here.
                Me.listaZonaViticolaField = value
                ' Uses ListaZonaViticola as the name, which is also the element name given in the
                ' attribute above.
                Me.RaisePropertyChanged("ListaZonaViticola")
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
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VisMenzioneSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Each item becomes its own ListaMenzione element, so two items give two sibling elements
        ''' after Esito.
        ''' </summary>
        Private listaMenzioneField() As ListaMenzione
        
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
        <System.Xml.Serialization.XmlElementAttribute("ListaMenzione", Order:=1)>  _
        Public Property ListaMenzione() As ListaMenzione()
            Get
                ' May return Nothing, either before assignment or after reading a reply with no
                ' items.
                Return Me.listaMenzioneField
            End Get
            Set
                ' Assigning Nothing clears the list, and no ListaMenzione elements are written on
                ' the next serialization.
                Me.listaMenzioneField = value
                Me.RaisePropertyChanged("ListaMenzione")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Passes Me as sender, so one handler attached to several outputs can tell them
                ' apart.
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
    Public Class VisSottozonaSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private esitoField As Response
        
        ''' <summary>
        ''' The same pattern as the other outputs: Esito at Order 0, then repeated ListaSottozona
        ''' elements at Order 1.
        ''' </summary>
        Private listaSottozonaField() As ListaSottozona
        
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
        <System.Xml.Serialization.XmlElementAttribute("ListaSottozona", Order:=1)>  _
        Public Property ListaSottozona() As ListaSottozona()
            Get
                ' Returns the live array; sorting or editing it in place changes this object
                ' without notifying anyone.
                Return Me.listaSottozonaField
            End Get
            Set
                ' The store comes before the notification, so a handler reading ListaSottozona
                ' gets the new array.
                Me.listaSottozonaField = value
                Me.RaisePropertyChanged("ListaSottozona")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Runs synchronously on the thread that called the setter, so a slow handler
                ' delays the assignment's return.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
