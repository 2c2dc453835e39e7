' Defines the request and response message classes that XmlSerializer maps to and from XML: an
' output with a PDF, and an input/output pair for each of StatoRegistroMVVSpeditore and
' StatoRegistroMVVDestinatario. Callers fill an input object's properties, and the serializer
' writes them as child elements in the sequence fixed by each Order argument. Replies are read
' back into the output classes through the same property setters. Every setter stores the value in
' its backing field and then calls RaisePropertyChanged, so listeners see changes made both by
' code and by deserialization.
Imports System.Xml.Serialization

Namespace VinoWS
    
    ''' <summary>
    ''' AnonymousType:=true makes the serializer treat the class as an unnamed type in the given
    ''' namespace, so the element name comes from where it is used rather than from the class name.
    ''' DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VarMvvSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The property name, not this field, sets the XML element name, so renaming codOper
        ''' changes what is written and what replies can be read.
        ''' </summary>
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' The setter keeps the caller's array reference as is, so later changes to that array's
        ''' bytes alter what is serialized without raising PropertyChanged.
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
                ' The string must match the property name exactly, here the lowercase "codOper". A
                ' different spelling would notify listeners about a property that does not exist,
                ' and bound views would stay stale.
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
                ' DataType base64Binary makes the serializer write the bytes as base64 text. When
                ' the array is Nothing, no filePdf element is written.
                Return Me.filePdfField
            End Get
            Set
                Me.filePdfField = value
                Me.RaisePropertyChanged("filePdf")
            End Set
        End Property
        
        ''' <summary>
        ''' The event starts with no handlers. In Visual Basic, RaiseEvent does nothing in that
        ''' case, so the setters need no null check.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Nothing is compared before raising, so assigning the same value again still notifies
            ' every listener.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class StatoRegistroMVVSpeditoreInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Together with the three fields below, this field is written as the elements CodOper,
        ''' CodiceIcqrf, DataValidazioneInizio and DataValidazioneFine, in Order 0 to 3.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codiceIcqrfField As String
        
        ''' <summary>
        ''' Date is a value type, so an unset field holds the minimum Date value and is still
        ''' serialized. DataType "date" writes only the day part, so any time of day set here is
        ''' dropped on the wire.
        ''' </summary>
        Private dataValidazioneInizioField As Date
        
        ''' <summary>
        ''' The setters accept any pair of dates; nothing in this class checks that the end is on or
        ''' after the start.
        ''' </summary>
        Private dataValidazioneFineField As Date
        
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
                ' The name passed here matches the property's capitalised name, as in the other
                ' setters of this class.
                Me.RaisePropertyChanged("CodiceIcqrf")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DataValidazioneInizio() As Date
            Get
                Return Me.dataValidazioneInizioField
            End Get
            Set
                Me.dataValidazioneInizioField = value
                Me.RaisePropertyChanged("DataValidazioneInizio")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)>  _
        Public Property DataValidazioneFine() As Date
            Get
                Return Me.dataValidazioneFineField
            End Get
            Set
                Me.dataValidazioneFineField = value
                Me.RaisePropertyChanged("DataValidazioneFine")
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
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class StatoRegistroMVVSpeditoreOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Esito is written first and ListaMVV second, following the Order values on the
        ''' properties.
        ''' </summary>
        Private esitoField As Response
        
        Private listaMVVField() As MVVUssd
        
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
        <System.Xml.Serialization.XmlElementAttribute("ListaMVV", Order:=1)>  _
        Public Property ListaMVV() As MVVUssd()
            Get
                Return Me.listaMVVField
            End Get
            Set
                Me.listaMVVField = value
                ' The event fires only when the whole array is replaced. Changing an item in place
                ' does not raise it.
                Me.RaisePropertyChanged("ListaMVV")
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
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class StatoRegistroMVVDestinatarioInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The fields, element names, date types and Order values match
        ''' StatoRegistroMVVSpeditoreInput. A change to the layout of one class is not carried over
        ''' to the other.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codiceIcqrfField As String
        
        ''' <summary>
        ''' As in the other input class, an unset date is still sent as the minimum Date value,
        ''' reduced to its day part.
        ''' </summary>
        Private dataValidazioneInizioField As Date
        
        Private dataValidazioneFineField As Date
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                ' The notification name matches the property's capitalisation, which is what
                ' listeners compare against.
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
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DataValidazioneInizio() As Date
            Get
                Return Me.dataValidazioneInizioField
            End Get
            Set
                Me.dataValidazioneInizioField = value
                Me.RaisePropertyChanged("DataValidazioneInizio")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)>  _
        Public Property DataValidazioneFine() As Date
            Get
                Return Me.dataValidazioneFineField
            End Get
            Set
                Me.dataValidazioneFineField = value
                Me.RaisePropertyChanged("DataValidazioneFine")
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
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class StatoRegistroMVVDestinatarioOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Esito comes first on the wire and the list second, in the same layout as
        ''' StatoRegistroMVVSpeditoreOutput.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' The items are MVVCasd rather than the MVVUssd used by the other output, while the
        ''' repeated element name is ListaMVV in both. Only the declared item type tells the
        ''' serializer which class to build.
        ''' </summary>
        Private listaMVVField() As MVVCasd
        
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
        <System.Xml.Serialization.XmlElementAttribute("ListaMVV", Order:=1)>  _
        Public Property ListaMVV() As MVVCasd()
            Get
                Return Me.listaMVVField
            End Get
            Set
                ' The setter keeps the given array reference, so items later replaced inside it
                ' reach serialization without any notification.
                Me.listaMVVField = value
                Me.RaisePropertyChanged("ListaMVV")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The handler receives this instance as sender, so one handler can serve several
            ' objects and tell them apart.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
