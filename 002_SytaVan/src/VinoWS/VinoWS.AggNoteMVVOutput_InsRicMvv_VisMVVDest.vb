' Data classes that XmlSerializer turns into and out of XML elements of one schema namespace, with
' every property stored in a private field and raising PropertyChanged after each assignment so
' listeners see updates. The classes hold no logic beyond storage and change notification. The
' nested VisMVVDestSiRPVInputSelDataMVV object becomes a child element of VisMVVDestSiRPVInput,
' and VisMVVDestSiRPVOutput holds an array of ListaMVVDest items. Element order in the XML comes
' from each Order value rather than from declaration order. Optional values travel with a paired
' Specified flag, so a caller must set both the value and its flag before serializing, and should
' check the flag after deserializing before trusting the value.
Imports System
Imports System.ServiceModel

Namespace VinoWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AggNoteMVVSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The XmlElement attributes give no explicit names, so each element is named after its
        ''' property; here that yields codOper with a lower-case first letter, unlike CodOper in the
        ''' other classes, and renaming the property would change the XML this class reads and
        ''' writes.
        ''' </summary>
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property codOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                ' Setters don't compare old and new values, so assigning the same value again
                ' still raises PropertyChanged; the event fires only after the field is updated,
                ' so a handler reading the property sees the new value.
                Me.codOperField = value
                ' The string passed here must match the property name exactly, including case,
                ' because listeners that match changes by name, data binding among them, would
                ' otherwise miss the update.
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
        
        ''' <summary>
        ''' For this declaration VB creates a hidden PropertyChangedEvent field, which
        ''' RaisePropertyChanged reads directly instead of using RaiseEvent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local first means a handler removed on another thread
            ' between the null check and the call cannot leave the invocation pointing at Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the method just returns, so setting
            ' properties on an object nobody listens to costs only the assignment.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the caller's thread, in subscription order, before
                ' the setter returns; an exception thrown by a handler propagates out of the
                ' property setter.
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
    Partial Public Class InsRicMvvSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Six elements go out in Order 0 to 5; the string and CUAA properties are reference types,
        ''' so one left as Nothing is simply omitted from the XML rather than written as an empty
        ''' element.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codIcqrfDestField As String
        
        Private numMVVField As String
        
        ''' <summary>
        ''' StatoVal has no Specified partner, so it is always written; an instance whose StatoVal
        ''' was never assigned sends the enum's zero value.
        ''' </summary>
        Private statoValField As InsRicMvvSiRPVInputStatoVal
        
        Private noteRicezField As String
        
        ''' <summary>
        ''' Date is a value type and can't be Nothing, so an unassigned DataRicez holds
        ''' Date.MinValue; only DataRicezSpecified keeps that default out of the XML.
        ''' </summary>
        Private dataRicezField As Date
        
        ''' <summary>
        ''' Because it is XmlIgnore, the flag is never an element itself; XmlSerializer pairs it
        ''' with DataRicez by the Specified suffix, writing DataRicez only when the flag is True and
        ''' setting the flag to True when DataRicez is read from XML.
        ''' </summary>
        Private dataRicezFieldSpecified As Boolean
        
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
        Public Property CodIcqrfDest() As String
            Get
                Return Me.codIcqrfDestField
            End Get
            Set
                Me.codIcqrfDestField = value
                Me.RaisePropertyChanged("CodIcqrfDest")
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
                Me.RaisePropertyChanged("NumMVV")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property StatoVal() As InsRicMvvSiRPVInputStatoVal
            Get
                Return Me.statoValField
            End Get
            Set
                Me.statoValField = value
                Me.RaisePropertyChanged("StatoVal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property NoteRicez() As String
            Get
                Return Me.noteRicezField
            End Get
            Set
                Me.noteRicezField = value
                Me.RaisePropertyChanged("NoteRicez")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=5)>  _
        Public Property DataRicez() As Date
            Get
                ' DataType "date" makes the value an xs:date, so only the calendar day is written:
                ' a value carrying a time of 15:30 goes out as just its day, and reading it back
                ' gives midnight of that day.
                Return Me.dataRicezField
            End Get
            Set
                ' Setting DataRicez leaves DataRicezSpecified untouched; a caller that forgets to
                ' set the flag sends a message without the element.
                Me.dataRicezField = value
                Me.RaisePropertyChanged("DataRicez")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DataRicezSpecified() As Boolean
            Get
                Return Me.dataRicezFieldSpecified
            End Get
            Set
                Me.dataRicezFieldSpecified = value
                Me.RaisePropertyChanged("DataRicezSpecified")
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
    Partial Public Class InsRicMvvSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unlike the input classes, Esito comes first at Order 0 and NumMVV follows at Order 1;
        ''' both are reference types, so any element absent from a reply leaves its property as
        ''' Nothing.
        ''' </summary>
        Private esitoField As Response
        
        Private numMVVField As String
        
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
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NumMVV() As String
            Get
                Return Me.numMVVField
            End Get
            Set
                Me.numMVVField = value
                Me.RaisePropertyChanged("NumMVV")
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
    Partial Public Class VisMVVDestSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nine elements run Order 0 to 8 with no gaps, while the two Specified flags carry no
        ''' Order because the serializer ignores them; a new element must also get an Order, since
        ''' XmlSerializer rejects a type where some elements have one and others don't.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codIcqrfDestField As String
        
        Private numMVVField As String
        
        ''' <summary>
        ''' SelDataMVV is written as a child element holding its own two dates; leaving it Nothing
        ''' omits the whole element, while assigning an instance always sends both dates.
        ''' </summary>
        Private selDataMVVField As VisMVVDestSiRPVInputSelDataMVV
        
        Private statoValField As VisMVVDestSiRPVInputStatoVal
        
        ''' <summary>
        ''' Here StatoVal is optional, unlike in InsRicMvvSiRPVInput: it goes out only while
        ''' StatoValSpecified is True.
        ''' </summary>
        Private statoValFieldSpecified As Boolean
        
        Private titrCodField As String
        
        ''' <summary>
        ''' CUAASped has the same CUAA type as CodOper, so both elements share one shape and differ
        ''' only in name and position, Order 6 against Order 0.
        ''' </summary>
        Private cUAASpedField As CUAA
        
        Private codIcqrfSpedField As String
        
        Private flagEmergenzaField As VisMVVDestSiRPVInputFlagEmergenza
        
        ''' <summary>
        ''' FlagEmergenza follows the same rule as StatoVal: without this flag set to True the
        ''' element is left out whatever value it holds.
        ''' </summary>
        Private flagEmergenzaFieldSpecified As Boolean
        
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
        Public Property CodIcqrfDest() As String
            Get
                Return Me.codIcqrfDestField
            End Get
            Set
                Me.codIcqrfDestField = value
                Me.RaisePropertyChanged("CodIcqrfDest")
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
                Me.RaisePropertyChanged("NumMVV")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property SelDataMVV() As VisMVVDestSiRPVInputSelDataMVV
            Get
                Return Me.selDataMVVField
            End Get
            Set
                Me.selDataMVVField = value
                Me.RaisePropertyChanged("SelDataMVV")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property StatoVal() As VisMVVDestSiRPVInputStatoVal
            Get
                Return Me.statoValField
            End Get
            Set
                ' Assigning StatoVal does not set StatoValSpecified; both must be set for the
                ' value to reach the XML.
                Me.statoValField = value
                Me.RaisePropertyChanged("StatoVal")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property CUAASped() As CUAA
            Get
                Return Me.cUAASpedField
            End Get
            Set
                Me.cUAASpedField = value
                Me.RaisePropertyChanged("CUAASped")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property CodIcqrfSped() As String
            Get
                Return Me.codIcqrfSpedField
            End Get
            Set
                Me.codIcqrfSpedField = value
                Me.RaisePropertyChanged("CodIcqrfSped")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property FlagEmergenza() As VisMVVDestSiRPVInputFlagEmergenza
            Get
                Return Me.flagEmergenzaField
            End Get
            Set
                Me.flagEmergenzaField = value
                Me.RaisePropertyChanged("FlagEmergenza")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FlagEmergenzaSpecified() As Boolean
            Get
                Return Me.flagEmergenzaFieldSpecified
            End Get
            Set
                ' Clearing the flag after a value was set drops FlagEmergenza from the next
                ' serialization without resetting the stored value, and setting it True again
                ' sends that old value.
                Me.flagEmergenzaFieldSpecified = value
                Me.RaisePropertyChanged("FlagEmergenzaSpecified")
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
    Partial Public Class VisMVVDestSiRPVInputSelDataMVV
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Neither date has a Specified flag, so both are always written; a range where only one
        ''' end was assigned sends Date.MinValue for the other end, and any time of day is dropped
        ''' by the xs:date type.
        ''' </summary>
        Private dataValIniField As Date
        
        ''' <summary>
        ''' Nothing in this class relates DataValFine to DataValIni, so whatever ordering the
        ''' receiving side expects between the two has to be kept by the caller.
        ''' </summary>
        Private dataValFineField As Date
        
        '''<remarks/>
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
        
        '''<remarks/>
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
    Partial Public Class VisMVVDestSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' The array is stored by reference as given, so later changes to the items of an array the
        ''' caller still holds show through this property and raise no PropertyChanged.
        ''' </summary>
        Private listaMVVDestField() As ListaMVVDest
        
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
        <System.Xml.Serialization.XmlElementAttribute("ListaMVVDest", Order:=2)>  _
        Public Property ListaMVVDest() As ListaMVVDest()
            Get
                ' A named XmlElement on an array makes each item a repeated ListaMVVDest sibling
                ' with no wrapping element; a Nothing array writes none, and a reply with three
                ' such elements yields an array of length three.
                Return Me.listaMVVDestField
            End Get
            Set
                ' Only replacing the whole array raises PropertyChanged, so code that edits items
                ' in place must notify listeners some other way.
                Me.listaMVVDestField = value
                Me.RaisePropertyChanged("ListaMVVDest")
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
    
End Namespace
