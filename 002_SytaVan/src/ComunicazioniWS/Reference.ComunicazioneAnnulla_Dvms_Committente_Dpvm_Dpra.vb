' Defines the XML data classes for four message types and for Committente, which three of those
' message types embed. ComunicazioneAnnulla holds only a code. ComunicazioneDvms and
' ComunicazioneDpvm share one layout. ComunicazioneDpra carries AnnoCampagna, a type code and a
' DocumentoTecnico. XmlSerializer writes each object as child elements in the fixed Order set on
' its properties, and rebuilds objects from XML the same way. Optional numeric elements pair a
' value with a Boolean ...Specified flag that the serializer checks, so callers must set both.
' Every setter stores the value and then raises PropertyChanged through the class's own
' RaisePropertyChanged helper.
Option Strict On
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class ComunicazioneAnnulla
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for CodComunicazione. It stays Nothing until set, and while it is Nothing
        ''' the serializer writes no CodComunicazione element, so the message goes out with no
        ''' children.
        ''' </summary>
        Private codComunicazioneField As String
        
        ''' <summary>
        ''' Order:=0 makes this the first child element. Once any element in a type carries an
        ''' explicit Order, XmlSerializer requires every element in that type to have one, so a
        ''' property added here also needs an Order value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodComunicazione() As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set
                ' The value is stored before notifying, so a handler that reads CodComunicazione
                ' during the event already sees the new value.
                Me.codComunicazioneField = value
                ' This is raised on every assignment, even when the new value equals the old one.
                ' The string must match the property name exactly, or bindings keyed on that name
                ' will not refresh.
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared explicitly to implement INotifyPropertyChanged. VB backs the event with a
        ''' hidden PropertyChangedEvent field, which RaisePropertyChanged reads.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the current handler list into a local first. If the last listener
            ' unsubscribes between the null test and the call, the code still invokes the captured
            ' delegate and never invokes Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the local is Nothing, so the setter only stores the value.
            If (Not (propertyChanged) Is Nothing) Then
                ' Each call allocates new event args carrying the property name, and passes this
                ' object as the sender.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class ComunicazioneDvms
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The fields below match the public properties one to one. The serializer reads and writes
        ''' through the properties, so any logic added to a getter or setter also changes the XML
        ''' produced or accepted.
        ''' </summary>
        Private codComunicazioneField As String
        
        ''' <summary>
        ''' Date is a value type with no Specified partner, so this element is always written. An
        ''' object whose date was never set sends DateTime.MinValue.
        ''' </summary>
        Private dataPreparazioneField As Date
        
        ''' <summary>
        ''' Zero is a legal hour value, so the XML cannot use it to mean "not set". Whether the
        ''' element appears is tracked by the flag below.
        ''' </summary>
        Private oraPreparazioneField As Integer
        
        ''' <summary>
        ''' OraPreparazione is written only when this is True. After deserialization it is True
        ''' exactly when the element was present in the input.
        ''' </summary>
        Private oraPreparazioneFieldSpecified As Boolean
        
        ''' <summary>
        ''' Unlike the other integers in this class, this one has no Specified partner. It is always
        ''' serialized, as 0 if never assigned.
        ''' </summary>
        Private tipoProdDvmsField As Integer
        
        ''' <summary>
        ''' Reference type: Nothing omits the element, while an empty string writes an empty CodDoig
        ''' element.
        ''' </summary>
        Private codDoigField As String
        
        ''' <summary>
        ''' A Decimal keeps the scale it was given, so 12.50 set from a literal is written with both
        ''' decimal places rather than as 12.5.
        ''' </summary>
        Private qtaKgSaccarosioField As Decimal
        
        ''' <summary>
        ''' Must be set True together with QtaKgSaccarosio. Setting only the amount leaves this flag
        ''' False, and the amount is dropped on serialization.
        ''' </summary>
        Private qtaKgSaccarosioFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same value-plus-flag pairing as the sugar amount above, for the QtaLtAlcol element.
        ''' </summary>
        Private qtaLtAlcolField As Decimal
        
        Private qtaLtAlcolFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same pairing again for QtaLtAcquavite. Each of the three amounts is present or absent
        ''' independently of the others.
        ''' </summary>
        Private qtaLtAcquaviteField As Decimal
        
        Private qtaLtAcquaviteFieldSpecified As Boolean
        
        ''' <summary>
        ''' An integer flag with its own presence flag. No range check is made here, so whatever
        ''' integer is stored is written.
        ''' </summary>
        Private flagAromatizzantiField As Integer
        
        Private flagAromatizzantiFieldSpecified As Boolean
        
        Private flagColorantiField As Integer
        
        Private flagColorantiFieldSpecified As Boolean
        
        ''' <summary>
        ''' Altro1 to Altro3 are free strings with no presence flags. Each is omitted only when it
        ''' is Nothing.
        ''' </summary>
        Private altro1Field As String
        
        Private altro2Field As String
        
        Private altro3Field As String
        
        ''' <summary>
        ''' The nested Committente object. Nothing omits the whole element; otherwise
        ''' Committente.Item decides which child element appears inside it.
        ''' </summary>
        Private committenteField As Committente
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodComunicazione() As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set
                Me.codComunicazioneField = value
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType:="date" writes only the calendar part in yyyy-MM-dd form and drops any time of
        ''' day. On read, the time comes back as midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)>  _
        Public Property DataPreparazione() As Date
            Get
                Return Me.dataPreparazioneField
            End Get
            Set
                Me.dataPreparazioneField = value
                Me.RaisePropertyChanged("DataPreparazione")
            End Set
        End Property
        
        ''' <summary>
        ''' Written at Order 2 only when OraPreparazioneSpecified is True. The serializer finds that
        ''' flag by appending "Specified" to this property's name, so renaming either property
        ''' breaks the link.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property OraPreparazione() As Integer
            Get
                Return Me.oraPreparazioneField
            End Get
            Set
                Me.oraPreparazioneField = value
                Me.RaisePropertyChanged("OraPreparazione")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer still reads it to decide
        ''' whether to emit OraPreparazione, and sets it True while deserializing when the element
        ''' is found.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OraPreparazioneSpecified() As Boolean
            Get
                Return Me.oraPreparazioneFieldSpecified
            End Get
            Set
                Me.oraPreparazioneFieldSpecified = value
                Me.RaisePropertyChanged("OraPreparazioneSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Always emitted, with its element name taken from the property name. The XML from this
        ''' class and from ComunicazioneDpvm differs only in this element's name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property TipoProdDvms() As Integer
            Get
                Return Me.tipoProdDvmsField
            End Get
            Set
                Me.tipoProdDvmsField = value
                Me.RaisePropertyChanged("TipoProdDvms")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property CodDoig() As String
            Get
                Return Me.codDoigField
            End Get
            Set
                Me.codDoigField = value
                Me.RaisePropertyChanged("CodDoig")
            End Set
        End Property
        
        ''' <summary>
        ''' Example: QtaKgSaccarosio = 0 with its flag True writes a zero element. With the flag
        ''' False nothing is written, and the receiver sees the amount as absent rather than as
        ''' zero.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property QtaKgSaccarosio() As Decimal
            Get
                Return Me.qtaKgSaccarosioField
            End Get
            Set
                Me.qtaKgSaccarosioField = value
                Me.RaisePropertyChanged("QtaKgSaccarosio")
            End Set
        End Property
        
        ''' <summary>
        ''' Changing only this flag also raises PropertyChanged, so a view can react when an amount
        ''' is switched on or off without its value changing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaKgSaccarosioSpecified() As Boolean
            Get
                Return Me.qtaKgSaccarosioFieldSpecified
            End Get
            Set
                Me.qtaKgSaccarosioFieldSpecified = value
                Me.RaisePropertyChanged("QtaKgSaccarosioSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property QtaLtAlcol() As Decimal
            Get
                Return Me.qtaLtAlcolField
            End Get
            Set
                Me.qtaLtAlcolField = value
                Me.RaisePropertyChanged("QtaLtAlcol")
            End Set
        End Property
        
        ''' <summary>
        ''' Flag for QtaLtAlcol; it works like the other Specified properties.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaLtAlcolSpecified() As Boolean
            Get
                Return Me.qtaLtAlcolFieldSpecified
            End Get
            Set
                Me.qtaLtAlcolFieldSpecified = value
                Me.RaisePropertyChanged("QtaLtAlcolSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property QtaLtAcquavite() As Decimal
            Get
                Return Me.qtaLtAcquaviteField
            End Get
            Set
                Me.qtaLtAcquaviteField = value
                Me.RaisePropertyChanged("QtaLtAcquavite")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaLtAcquaviteSpecified() As Boolean
            Get
                Return Me.qtaLtAcquaviteFieldSpecified
            End Get
            Set
                Me.qtaLtAcquaviteFieldSpecified = value
                Me.RaisePropertyChanged("QtaLtAcquaviteSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Orders 8 and 9 put the two integer flags after the three amounts. Each flag is emitted
        ''' only when its own Specified partner is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property FlagAromatizzanti() As Integer
            Get
                Return Me.flagAromatizzantiField
            End Get
            Set
                Me.flagAromatizzantiField = value
                Me.RaisePropertyChanged("FlagAromatizzanti")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FlagAromatizzantiSpecified() As Boolean
            Get
                Return Me.flagAromatizzantiFieldSpecified
            End Get
            Set
                Me.flagAromatizzantiFieldSpecified = value
                Me.RaisePropertyChanged("FlagAromatizzantiSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property FlagColoranti() As Integer
            Get
                Return Me.flagColorantiField
            End Get
            Set
                Me.flagColorantiField = value
                Me.RaisePropertyChanged("FlagColoranti")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FlagColorantiSpecified() As Boolean
            Get
                Return Me.flagColorantiFieldSpecified
            End Get
            Set
                Me.flagColorantiFieldSpecified = value
                Me.RaisePropertyChanged("FlagColorantiSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Orders 10 to 12 follow the flag block. Changing any Order value reorders the elements
        ''' both when writing and when reading.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property Altro1() As String
            Get
                Return Me.altro1Field
            End Get
            Set
                Me.altro1Field = value
                Me.RaisePropertyChanged("Altro1")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property Altro2() As String
            Get
                Return Me.altro2Field
            End Get
            Set
                Me.altro2Field = value
                Me.RaisePropertyChanged("Altro2")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property Altro3() As String
            Get
                Return Me.altro3Field
            End Get
            Set
                Me.altro3Field = value
                Me.RaisePropertyChanged("Altro3")
            End Set
        End Property
        
        ''' <summary>
        ''' The last element. The Committente type is shared by three message classes, so any change
        ''' to it alters all three XML shapes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property Committente() As Committente
            Get
                Return Me.committenteField
            End Get
            Set
                Me.committenteField = value
                Me.RaisePropertyChanged("Committente")
            End Set
        End Property
        
        ''' <summary>
        ''' Each of the five classes declares its own event and helper, because they share no base
        ''' class. Changing notification behaviour means editing all five copies.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so only this class or a partial or derived part can raise notifications.
        ''' Every setter passes its own property name as a literal string.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class Committente
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds either a String or a DettaglioSoggetto. It is typed Object because the XML allows
        ''' one of two alternative child elements here.
        ''' </summary>
        Private itemField As Object
        
        ''' <summary>
        ''' Both attributes share Order 0 and map this one property onto a choice. On write, the
        ''' runtime type picks the element name: a String becomes CodiceSoggetto, and a
        ''' DettaglioSoggetto becomes DettaglioCommittente. Any other type makes serialization fail
        ''' with InvalidOperationException. On read, the element found decides which type is stored.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("CodiceSoggetto", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("DettaglioCommittente", GetType(DettaglioSoggetto), Order:=0)>  _
        Public Property Item() As Object
            Get
                ' Either type may come back, so callers must check the returned object with TypeOf
                ' before casting it.
                Return Me.itemField
            End Get
            Set
                ' Assigning Nothing still leaves a Committente element in the parent, written
                ' empty with neither child.
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The same snapshot-then-invoke pattern as the other classes, so an Item change can be
        ''' observed like any message property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class ComunicazioneDpvm
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same field layout as ComunicazioneDvms. The two are unrelated types, so code that fills
        ''' both must assign each property on each object separately.
        ''' </summary>
        Private codComunicazioneField As String
        
        Private dataPreparazioneField As Date
        
        Private oraPreparazioneField As Integer
        
        Private oraPreparazioneFieldSpecified As Boolean
        
        ''' <summary>
        ''' The only field whose name differs from ComunicazioneDvms. It serializes as the
        ''' TipoProdDpvm element and is always sent, even as 0.
        ''' </summary>
        Private tipoProdDpvmField As Integer
        
        Private codDoigField As String
        
        ''' <summary>
        ''' Each amount and integer flag below has a Boolean partner. An unset partner keeps the
        ''' matching element out of the XML whatever value the amount holds.
        ''' </summary>
        Private qtaKgSaccarosioField As Decimal
        
        Private qtaKgSaccarosioFieldSpecified As Boolean
        
        Private qtaLtAlcolField As Decimal
        
        Private qtaLtAlcolFieldSpecified As Boolean
        
        Private qtaLtAcquaviteField As Decimal
        
        Private qtaLtAcquaviteFieldSpecified As Boolean
        
        Private flagAromatizzantiField As Integer
        
        Private flagAromatizzantiFieldSpecified As Boolean
        
        Private flagColorantiField As Integer
        
        Private flagColorantiFieldSpecified As Boolean
        
        Private altro1Field As String
        
        Private altro2Field As String
        
        Private altro3Field As String
        
        Private committenteField As Committente
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodComunicazione() As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set
                Me.codComunicazioneField = value
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as a date-only value. Because this element is mandatory and has no Specified
        ''' flag, a default DateTime.MinValue is sent if nothing was assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)>  _
        Public Property DataPreparazione() As Date
            Get
                Return Me.dataPreparazioneField
            End Get
            Set
                Me.dataPreparazioneField = value
                Me.RaisePropertyChanged("DataPreparazione")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property OraPreparazione() As Integer
            Get
                Return Me.oraPreparazioneField
            End Get
            Set
                Me.oraPreparazioneField = value
                Me.RaisePropertyChanged("OraPreparazione")
            End Set
        End Property
        
        ''' <summary>
        ''' The presence switch for OraPreparazione. Deserialization sets it True only when the hour
        ''' element was present in the input.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OraPreparazioneSpecified() As Boolean
            Get
                Return Me.oraPreparazioneFieldSpecified
            End Get
            Set
                Me.oraPreparazioneFieldSpecified = value
                Me.RaisePropertyChanged("OraPreparazioneSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 3 places the type code between the preparation time and CodDoig, matching the
        ''' position used in ComunicazioneDvms.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property TipoProdDpvm() As Integer
            Get
                Return Me.tipoProdDpvmField
            End Get
            Set
                Me.tipoProdDpvmField = value
                Me.RaisePropertyChanged("TipoProdDpvm")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property CodDoig() As String
            Get
                Return Me.codDoigField
            End Get
            Set
                Me.codDoigField = value
                Me.RaisePropertyChanged("CodDoig")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when QtaKgSaccarosioSpecified is True. Reading XML that contains the
        ''' element sets both the amount and its flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property QtaKgSaccarosio() As Decimal
            Get
                Return Me.qtaKgSaccarosioField
            End Get
            Set
                Me.qtaKgSaccarosioField = value
                Me.RaisePropertyChanged("QtaKgSaccarosio")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaKgSaccarosioSpecified() As Boolean
            Get
                Return Me.qtaKgSaccarosioFieldSpecified
            End Get
            Set
                Me.qtaKgSaccarosioFieldSpecified = value
                Me.RaisePropertyChanged("QtaKgSaccarosioSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property QtaLtAlcol() As Decimal
            Get
                Return Me.qtaLtAlcolField
            End Get
            Set
                Me.qtaLtAlcolField = value
                Me.RaisePropertyChanged("QtaLtAlcol")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaLtAlcolSpecified() As Boolean
            Get
                Return Me.qtaLtAlcolFieldSpecified
            End Get
            Set
                Me.qtaLtAlcolFieldSpecified = value
                Me.RaisePropertyChanged("QtaLtAlcolSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property QtaLtAcquavite() As Decimal
            Get
                Return Me.qtaLtAcquaviteField
            End Get
            Set
                Me.qtaLtAcquaviteField = value
                Me.RaisePropertyChanged("QtaLtAcquavite")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaLtAcquaviteSpecified() As Boolean
            Get
                Return Me.qtaLtAcquaviteFieldSpecified
            End Get
            Set
                Me.qtaLtAcquaviteFieldSpecified = value
                Me.RaisePropertyChanged("QtaLtAcquaviteSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Works like the other value-plus-Specified pairs: the integer is stored as given and
        ''' appears in the XML only when FlagAromatizzantiSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property FlagAromatizzanti() As Integer
            Get
                Return Me.flagAromatizzantiField
            End Get
            Set
                Me.flagAromatizzantiField = value
                Me.RaisePropertyChanged("FlagAromatizzanti")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FlagAromatizzantiSpecified() As Boolean
            Get
                Return Me.flagAromatizzantiFieldSpecified
            End Get
            Set
                Me.flagAromatizzantiFieldSpecified = value
                Me.RaisePropertyChanged("FlagAromatizzantiSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property FlagColoranti() As Integer
            Get
                Return Me.flagColorantiField
            End Get
            Set
                Me.flagColorantiField = value
                Me.RaisePropertyChanged("FlagColoranti")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FlagColorantiSpecified() As Boolean
            Get
                Return Me.flagColorantiFieldSpecified
            End Get
            Set
                Me.flagColorantiFieldSpecified = value
                Me.RaisePropertyChanged("FlagColorantiSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Omitted when Nothing and written empty when set to an empty string. The same holds for
        ''' Altro2 and Altro3.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property Altro1() As String
            Get
                Return Me.altro1Field
            End Get
            Set
                Me.altro1Field = value
                Me.RaisePropertyChanged("Altro1")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property Altro2() As String
            Get
                Return Me.altro2Field
            End Get
            Set
                Me.altro2Field = value
                Me.RaisePropertyChanged("Altro2")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property Altro3() As String
            Get
                Return Me.altro3Field
            End Get
            Set
                Me.altro3Field = value
                Me.RaisePropertyChanged("Altro3")
            End Set
        End Property
        
        ''' <summary>
        ''' The same shared Committente type at the same final position as in ComunicazioneDvms, so
        ''' one filled Committente instance can be assigned to either class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property Committente() As Committente
            Get
                Return Me.committenteField
            End Get
            Set
                Me.committenteField = value
                Me.RaisePropertyChanged("Committente")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This class's own copy of the notification helper, identical in behaviour to the others
        ''' in this namespace.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Partial Public Class ComunicazioneDpra
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the identifying code, the first of only five elements in this class.
        ''' </summary>
        Private codComunicazioneField As String
        
        ''' <summary>
        ''' A plain Integer with no Specified flag, so it is always sent, as 0 if never set.
        ''' </summary>
        Private annoCampagnaField As Integer
        
        ''' <summary>
        ''' Also mandatory: it has no presence flag and defaults to 0.
        ''' </summary>
        Private tipoProdDpraField As Integer
        
        ''' <summary>
        ''' Nested Allegato object for DocumentoTecnico. Nothing omits the element entirely.
        ''' </summary>
        Private documentoTecnicoField As Allegato
        
        ''' <summary>
        ''' Committente sits at Order 4 here rather than 13, because this class has only five
        ''' elements. Its Item choice works the same as in the other classes.
        ''' </summary>
        Private committenteField As Committente
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodComunicazione() As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set
                Me.codComunicazioneField = value
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places AnnoCampagna straight after the code. No date formatting applies, so the
        ''' number is written exactly as stored.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property AnnoCampagna() As Integer
            Get
                Return Me.annoCampagnaField
            End Get
            Set
                Me.annoCampagnaField = value
                Me.RaisePropertyChanged("AnnoCampagna")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property TipoProdDpra() As Integer
            Get
                Return Me.tipoProdDpraField
            End Get
            Set
                Me.tipoProdDpraField = value
                Me.RaisePropertyChanged("TipoProdDpra")
            End Set
        End Property
        
        ''' <summary>
        ''' Replacing the DocumentoTecnico object raises PropertyChanged. Changes made inside the
        ''' existing Allegato instance do not raise it here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DocumentoTecnico() As Allegato
            Get
                Return Me.documentoTecnicoField
            End Get
            Set
                Me.documentoTecnicoField = value
                Me.RaisePropertyChanged("DocumentoTecnico")
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a Committente raises the notification for this class only. Later changes to
        ''' its Item raise events on the Committente object instead.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Committente() As Committente
            Get
                Return Me.committenteField
            End Get
            Set
                Me.committenteField = value
                Me.RaisePropertyChanged("Committente")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises with Me as sender, so a handler attached to several message objects can tell
        ''' which one changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Runs handlers synchronously on the caller's thread, so a setter does not return
                ' until every listener has finished.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
