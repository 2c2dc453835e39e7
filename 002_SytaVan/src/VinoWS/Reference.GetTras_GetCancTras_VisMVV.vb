' Defines the request and response messages for three service operations: two that take a single
' identifier string, and one that takes a set of filters and returns a list of records.
' XmlSerializer maps these property bags to and from XML in one fixed namespace. Callers fill an
' input object, and the serializer writes its properties as child elements in the sequence fixed
' by each Order value. The reply is read into the matching output object, which carries an
' operator code, an outcome and a repeated result list. Every setter stores its value and then
' raises PropertyChanged with the property's name, so bound views see both inputs and results.
Option Strict On
Option Explicit On


Namespace VinoWS
    
    ''' <summary>
    ''' Request holding only the identifier string. AnonymousType:=True keeps the class name out of
    ''' the XML type name, so renaming the class does not change the wire format.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetTrasSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private idTrasmissioneField As String
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Once any element member carries an Order, XmlSerializer requires one on every element
        ''' member, so a property added here needs the next Order value or serialization throws. A
        ''' Nothing string is omitted rather than written as an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IdTrasmissione() As String
            Get
                Return Me.idTrasmissioneField
            End Get
            Set
                ' The field is assigned before the event fires so handlers that read the property
                ' see the new value. There is no equality check, so reassigning the same value
                ' still raises the event.
                Me.idTrasmissioneField = value
                Me.RaisePropertyChanged("IdTrasmissione")
            End Set
        End Property
        
        ''' <summary>
        ''' Protected so derived classes can signal changes too. RaiseEvent does nothing when no
        ''' handler is attached, so no null check is needed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Response paired with GetTrasSiRPVInput: the operator code, the outcome, and zero or more
    ''' result entries, in that element order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetTrasSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        Private trasportatoreField() As TrasportatoreOutput
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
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
        
        ''' <summary>
        ''' Because the element name is applied to an array, each item is written as a sibling
        ''' element named Trasportatore with no wrapper element. A Nothing or empty array writes
        ''' none, and a reply with no such elements leaves the property Nothing rather than an empty
        ''' array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Trasportatore", Order:=2)>  _
        Public Property Trasportatore() As TrasportatoreOutput()
            Get
                Return Me.trasportatoreField
            End Get
            Set
                Me.trasportatoreField = value
                Me.RaisePropertyChanged("Trasportatore")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape as GetTrasSiRPVInput but kept as its own type, because each is bound to a
    ''' different anonymous XML type and deserializes separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetCancTrasSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private idTrasmissioneField As String
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IdTrasmissione() As String
            Get
                Return Me.idTrasmissioneField
            End Get
            Set
                Me.idTrasmissioneField = value
                Me.RaisePropertyChanged("IdTrasmissione")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Response paired with GetCancTrasSiRPVInput. Its member names differ from GetTrasSiRPVOutput
    ''' even though the item type is shared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetCancTrasSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        Private trasportatoreOutputField() As TrasportatoreOutput
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' With no explicit name, the element takes the property name, so this reads and writes
        ''' codOper in lowercase. XML names are case-sensitive, so renaming this to match CodOper in
        ''' GetTrasSiRPVOutput would stop replies from binding.
        ''' </summary>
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
        
        ''' <summary>
        ''' Items here appear as repeated TrasportatoreOutput elements, not Trasportatore as in
        ''' GetTrasSiRPVOutput. The two output classes cannot share mapping code without keeping the
        ''' names apart.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("TrasportatoreOutput", Order:=2)>  _
        Public Property TrasportatoreOutput() As TrasportatoreOutput()
            Get
                Return Me.trasportatoreOutputField
            End Get
            Set
                Me.trasportatoreOutputField = value
                Me.RaisePropertyChanged("TrasportatoreOutput")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Query filters for the record listing. Reference-typed filters are omitted when Nothing. The
    ''' two value-typed filters, StatoVal and FlagEmergenza, depend on a separate Specified flag,
    ''' because their own value cannot express absence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VisMVVSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private codIcqrfSpedField As String
        
        Private numMVVField As String
        
        Private selDataMVVField As VisMVVSiRPVInputSelDataMVV
        
        Private statoValField As VisMVVSiRPVInputStatoVal
        
        ''' <summary>
        ''' Backing flag for StatoValSpecified. It defaults to False, so StatoVal is not sent until
        ''' a caller opts in.
        ''' </summary>
        Private statoValFieldSpecified As Boolean
        
        Private titrCodField As String
        
        Private cUAADestField As CUAA
        
        Private codIcqrfDestField As String
        
        Private flagEmergenzaField As VisMVVSiRPVInputFlagEmergenza
        
        Private flagEmergenzaFieldSpecified As Boolean
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property CodIcqrfSped() As String
            Get
                Return Me.codIcqrfSpedField
            End Get
            Set
                Me.codIcqrfSpedField = value
                Me.RaisePropertyChanged("CodIcqrfSped")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property NumMVV() As String
            Get
                Return Me.numMVVField
            End Get
            Set
                Me.numMVVField = value
                Me.RaisePropertyChanged("NumMVV")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property SelDataMVV() As VisMVVSiRPVInputSelDataMVV
            Get
                Return Me.selDataMVVField
            End Get
            Set
                Me.selDataMVVField = value
                Me.RaisePropertyChanged("SelDataMVV")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer writes this element only while StatoValSpecified is True. Assigning
        ''' StatoVal alone therefore sends no status filter.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property StatoVal() As VisMVVSiRPVInputStatoVal
            Get
                Return Me.statoValField
            End Get
            Set
                Me.statoValField = value
                Me.RaisePropertyChanged("StatoVal")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself off the wire. It follows XmlSerializer's Specified
        ''' naming convention, which gates StatoVal when writing and is set to True when the element
        ''' is present on reading.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StatoValSpecified() As Boolean
            Get
                Return Me.statoValFieldSpecified
            End Get
            Set
                Me.statoValFieldSpecified = value
                Me.RaisePropertyChanged("StatoValSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property TitrCod() As String
            Get
                Return Me.titrCodField
            End Get
            Set
                Me.titrCodField = value
                Me.RaisePropertyChanged("TitrCod")
            End Set
        End Property
        
        ''' <summary>
        ''' Element order places the destination after TitrCod. Reordering the Order values changes
        ''' the sequence the receiving schema sees.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property CUAADest() As CUAA
            Get
                Return Me.cUAADestField
            End Get
            Set
                Me.cUAADestField = value
                Me.RaisePropertyChanged("CUAADest")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property CodIcqrfDest() As String
            Get
                Return Me.codIcqrfDestField
            End Get
            Set
                Me.codIcqrfDestField = value
                Me.RaisePropertyChanged("CodIcqrfDest")
            End Set
        End Property
        
        ''' <summary>
        ''' Gated by FlagEmergenzaSpecified in the same way as StatoVal. Without that flag set to
        ''' True, this value is never serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property FlagEmergenza() As VisMVVSiRPVInputFlagEmergenza
            Get
                Return Me.flagEmergenzaField
            End Get
            Set
                Me.flagEmergenzaField = value
                Me.RaisePropertyChanged("FlagEmergenza")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set together with FlagEmergenza. When a request is deserialized, it is True only
        ''' if the element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FlagEmergenzaSpecified() As Boolean
            Get
                Return Me.flagEmergenzaFieldSpecified
            End Get
            Set
                Me.flagEmergenzaFieldSpecified = value
                Me.RaisePropertyChanged("FlagEmergenzaSpecified")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Nested date range sent as the SelDataMVV child of the query. When the parent's SelDataMVV is
    ''' Nothing, the whole range element is omitted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VisMVVSiRPVInputSelDataMVV
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Date is a value type with no Specified companion, so both bounds are always written
        ''' whenever the range object exists. An unset bound goes out as the minimum Date value.
        ''' </summary>
        Private dataValIniField As Date
        
        Private dataValFineField As Date
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' DataType "date" writes only the calendar day, so any time of day is dropped. A value
        ''' read back comes in at midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=0)>  _
        Public Property DataValIni() As Date
            Get
                Return Me.dataValIniField
            End Get
            Set
                Me.dataValIniField = value
                Me.RaisePropertyChanged("DataValIni")
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing here checks that the end bound is not earlier than the start bound. Any ordering
        ''' rule lies with the caller or the service.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)>  _
        Public Property DataValFine() As Date
            Get
                Return Me.dataValFineField
            End Get
            Set
                Me.dataValFineField = value
                Me.RaisePropertyChanged("DataValFine")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Response to VisMVVSiRPVInput: the operator code, the outcome, and the matching records as a
    ''' repeated list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VisMVVSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        Private listaMVVField() As ListaMVV
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Lowercase like the cancel response, so the element read and written is codOper, not
        ''' CodOper.
        ''' </summary>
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
        
        ''' <summary>
        ''' The property name matches its element type name, and items are written as repeated
        ''' ListaMVV elements with no wrapper. A reply with no matches leaves the property Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ListaMVV", Order:=2)>  _
        Public Property ListaMVV() As ListaMVV()
            Get
                Return Me.listaMVVField
            End Get
            Set
                Me.listaMVVField = value
                Me.RaisePropertyChanged("ListaMVV")
            End Set
        End Property
        
        ''' <summary>
        ''' Shared helper for every setter above. The name passed must match the property name
        ''' exactly, or bound listeners will refresh the wrong member.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
