' Defines the data objects that XmlSerializer turns into and out of the XML bodies of two batch
' operations, one for Dlsd communications and one for Dmcr communications. InsAggDlsdInput and
' InsAggDmcrInput each carry an operator code, a CodIcqrf string, a TipoRichiesta and an array of
' communication records. InsAggDlsdOutput and InsAggDmcrOutput return an overall Esito plus an
' array of OperazioneComunicazioneOutput entries, each pairing a CodComunicazione with its own
' Esito. Every property setter stores the value and then raises PropertyChanged with the
' property's name, so bound listeners can follow edits made before sending or after receiving.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace ComunicazioniWS
    
    ''' <summary>
    ''' One Dmcr communication. It holds a code, a DataPreparazioneDa to DataPreparazioneA range, a
    ''' litre quantity, two strings, an attached Allegato and a Committente, and it travels as an
    ''' item of InsAggDmcrInput.ComunicazioneDmcr.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComunicazioneDmcr
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields are written only through the property setters. Assigning a field directly
        ''' inside the class would change the value without raising PropertyChanged.
        ''' </summary>
        Private codComunicazioneField As String
        
        Private dataPreparazioneDaField As Date
        
        Private dataPreparazioneAField As Date
        
        Private qtaLtMostoField As Decimal
        
        Private tipoMostoField As String
        
        Private codPartitaField As String
        
        Private documentoTecnicoField As Allegato
        
        Private committenteField As Committente
        
        ''' <summary>
        ''' XmlSerializer writes and expects child elements in ascending Order. Once one member of a
        ''' type uses Order, every serialized member must have one, or building the serializer
        ''' throws InvalidOperationException, so a new property here needs the next number, 8.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodComunicazione() As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set
                Me.codComunicazioneField = value
                ' The field is assigned before the event is raised, so a handler that reads the
                ' property already sees the new value.
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType date maps the value to xs:date, so only the calendar day is written. A value
        ''' whose time is 14:30 goes out without the time and comes back at midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)>  _
        Public Property DataPreparazioneDa() As Date
            Get
                Return Me.dataPreparazioneDaField
            End Get
            Set
                Me.dataPreparazioneDaField = value
                Me.RaisePropertyChanged("DataPreparazioneDa")
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing here checks that DataPreparazioneDa is not later than DataPreparazioneA. Because
        ''' Date is a value type with no Specified companion, both elements are always written, and
        ''' an unset one carries the minimum Date value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DataPreparazioneA() As Date
            Get
                Return Me.dataPreparazioneAField
            End Get
            Set
                Me.dataPreparazioneAField = value
                Me.RaisePropertyChanged("DataPreparazioneA")
            End Set
        End Property
        
        ''' <summary>
        ''' A Decimal cannot be Nothing, so this element is always present and is 0 when never set.
        ''' XmlSerializer formats it culture-invariantly, so 1250.5 is written as 1250.5 with a dot
        ''' even on a machine that uses a comma.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property QtaLtMosto() As Decimal
            Get
                Return Me.qtaLtMostoField
            End Get
            Set
                Me.qtaLtMostoField = value
                Me.RaisePropertyChanged("QtaLtMosto")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property TipoMosto() As String
            Get
                Return Me.tipoMostoField
            End Get
            Set
                Me.tipoMostoField = value
                Me.RaisePropertyChanged("TipoMosto")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property CodPartita() As String
            Get
                Return Me.codPartitaField
            End Get
            Set
                Me.codPartitaField = value
                Me.RaisePropertyChanged("CodPartita")
            End Set
        End Property
        
        ''' <summary>
        ''' For reference-typed members such as this one, a Nothing value makes XmlSerializer leave
        ''' the element out entirely rather than write an empty one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property DocumentoTecnico() As Allegato
            Get
                Return Me.documentoTecnicoField
            End Get
            Set
                Me.documentoTecnicoField = value
                Me.RaisePropertyChanged("DocumentoTecnico")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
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
        ''' Listeners subscribe here. The event carries only the changed property's name, not the
        ''' old or new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' A new PropertyChangedEventArgs is built on every call. RaiseEvent does nothing when no
        ''' handler is attached. There is no equality check, so assigning the same value again still
        ''' notifies.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Result for a single communication. CodComunicazione matches the element name used by both
    ''' communication types, and Esito is its own Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class OperazioneComunicazioneOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codComunicazioneField As String
        
        Private esitoField As Response
        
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
        ''' Order 1 places Esito after CodComunicazione. A Nothing value omits the element.
        ''' </summary>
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One Dlsd communication: a code, an integer preparation flag, a single preparation date, a
    ''' CodDoig string, a Preparazione and a Committente. It travels as an item of
    ''' InsAggDlsdInput.ComunicazioneDlsd.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComunicazioneDlsd
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codComunicazioneField As String
        
        Private flagTipoPreparazioneField As Integer
        
        Private dataPreparazioneField As Date
        
        Private codDoigField As String
        
        Private preparazioneField As Preparazione
        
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
        ''' An Integer is always serialized and defaults to 0 when never assigned. No range is
        ''' enforced here, so any Integer value is written as it stands.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property FlagTipoPreparazione() As Integer
            Get
                Return Me.flagTipoPreparazioneField
            End Get
            Set
                Me.flagTipoPreparazioneField = value
                Me.RaisePropertyChanged("FlagTipoPreparazione")
            End Set
        End Property
        
        ''' <summary>
        ''' This is written as xs:date like the Dmcr dates, so any time of day is dropped and a
        ''' never-set value is sent as the minimum Date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DataPreparazione() As Date
            Get
                Return Me.dataPreparazioneField
            End Get
            Set
                Me.dataPreparazioneField = value
                Me.RaisePropertyChanged("DataPreparazione")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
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
        ''' The property and its type share the name Preparazione. Inside this class, the type name
        ''' in the As clause still resolves to the type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Preparazione() As Preparazione
            Get
                Return Me.preparazioneField
            End Get
            Set
                Me.preparazioneField = value
                Me.RaisePropertyChanged("Preparazione")
            End Set
        End Property
        
        ''' <summary>
        ''' The element is omitted when Nothing. Order 5 makes Committente the last child, after
        ''' Preparazione.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for the Dlsd operation. AnonymousType=true means the schema type has no name of
    ''' its own and is used only as the content of its enclosing element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class InsAggDlsdInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' CodOper is the first child element. Its CUAA content is serialized by that type's own
        ''' mapping.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codIcqrfField As String
        
        Private tipoRichiestaField As TipoRichiesta
        
        Private comunicazioneDlsdField() As ComunicazioneDlsd
        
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
        Public Property CodIcqrf() As String
            Get
                Return Me.codIcqrfField
            End Get
            Set
                Me.codIcqrfField = value
                Me.RaisePropertyChanged("CodIcqrf")
            End Set
        End Property
        
        ''' <summary>
        ''' The field's type shares the property name TipoRichiesta, the same pattern the
        ''' Preparazione and Committente properties use.
        ''' </summary>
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
        
        ''' <summary>
        ''' Naming the element on an array property makes XmlSerializer write one ComunicazioneDlsd
        ''' element per item as direct siblings, with no wrapper element. A Nothing array writes
        ''' none, and on reading the items are gathered back into a new array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ComunicazioneDlsd", Order:=3)>  _
        Public Property ComunicazioneDlsd() As ComunicazioneDlsd()
            Get
                Return Me.comunicazioneDlsdField
            End Get
            Set
                ' Only replacing the whole array raises the event. Changing an item in place, such
                ' as arr(0) = x, bypasses this setter and notifies nobody.
                Me.comunicazioneDlsdField = value
                Me.RaisePropertyChanged("ComunicazioneDlsd")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Response body for the Dlsd operation. Esito holds the overall result, and the array holds
    ''' one OperazioneComunicazioneOutput per reported communication.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class InsAggDlsdOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This overall Esito is a separate Response from the per-item Esito inside each
        ''' OperazioneComunicazioneOutput, so callers have two levels of result to inspect.
        ''' </summary>
        Private esitoField As Response
        
        Private operazioneComunicazioneOutputField() As OperazioneComunicazioneOutput
        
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
        
        ''' <summary>
        ''' The items are written as repeated OperazioneComunicazioneOutput siblings after Esito,
        ''' without a wrapper. The property name equals its element type name, so the As clause
        ''' refers to the class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("OperazioneComunicazioneOutput", Order:=1)>  _
        Public Property OperazioneComunicazioneOutput() As OperazioneComunicazioneOutput()
            Get
                Return Me.operazioneComunicazioneOutputField
            End Get
            Set
                Me.operazioneComunicazioneOutputField = value
                ' As with the request arrays, editing an element of the returned array does not
                ' pass through here and raises no event.
                Me.RaisePropertyChanged("OperazioneComunicazioneOutput")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for the Dmcr operation. Its first three members mirror InsAggDlsdInput in name,
    ''' type and Order, and only the array item type differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class InsAggDmcrInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private codIcqrfField As String
        
        Private tipoRichiestaField As TipoRichiesta
        
        ''' <summary>
        ''' This holds ComunicazioneDmcr items in place of the ComunicazioneDlsd items used by the
        ''' Dlsd request.
        ''' </summary>
        Private comunicazioneDmcrField() As ComunicazioneDmcr
        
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
        Public Property CodIcqrf() As String
            Get
                Return Me.codIcqrfField
            End Get
            Set
                Me.codIcqrfField = value
                Me.RaisePropertyChanged("CodIcqrf")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' The ComunicazioneDmcr items are written as sibling elements after TipoRichiesta. A
        ''' Nothing array produces no items, and an item's internal child order comes from its own
        ''' Order values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ComunicazioneDmcr", Order:=3)>  _
        Public Property ComunicazioneDmcr() As ComunicazioneDmcr()
            Get
                Return Me.comunicazioneDmcrField
            End Get
            Set
                Me.comunicazioneDmcrField = value
                Me.RaisePropertyChanged("ComunicazioneDmcr")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Response body for the Dmcr operation, with the same shape and element order as
    ''' InsAggDlsdOutput, so the same result handling applies to both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class InsAggDmcrOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private esitoField As Response
        
        Private operazioneComunicazioneOutputField() As OperazioneComunicazioneOutput
        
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
        
        ''' <summary>
        ''' Each entry reports one communication by CodComunicazione. Matching entries back to the
        ''' sent items relies on that code, since the order of the two arrays is not tied together
        ''' here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("OperazioneComunicazioneOutput", Order:=1)>  _
        Public Property OperazioneComunicazioneOutput() As OperazioneComunicazioneOutput()
            Get
                Return Me.operazioneComunicazioneOutputField
            End Get
            Set
                Me.operazioneComunicazioneOutputField = value
                Me.RaisePropertyChanged("OperazioneComunicazioneOutput")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Like every class in this namespace, this one raises through its own protected method,
        ''' which derived classes can also call to notify about properties they add.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
