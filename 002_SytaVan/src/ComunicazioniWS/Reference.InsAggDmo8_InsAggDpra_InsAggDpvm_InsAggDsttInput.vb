' Defines eight XML-serializable message classes for four insert-or-update operations, with one
' Input and one Output class for each. The four Input classes share one shape: an operator code, a
' string code, a request type and a repeated list of communications whose element type differs per
' class. The four Output classes have the same members as one another: a result object plus a
' repeated list of per-communication outcomes. XmlSerializer reads and writes these classes
' through their public properties. Every setter stores the value and then raises PropertyChanged,
' so the same objects can also be bound to observers.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace ComunicazioniWS

    ''' <summary>
    ''' AnonymousType:=True stops XmlSerializer from expecting a named schema type, and the
    ''' Namespace value puts every element of this class in the service's target namespace. Changing
    ''' either one stops the serializer from matching the messages the service exchanges.
    ''' SerializableAttribute plays no part in XML serialization, which works only from the public
    ''' properties below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class InsAggDmo8Input
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds the CUAA reference exactly as assigned; no copy or validation happens here.
        ''' </summary>
        Private codOperField As CUAA

        Private codIcqrfField As String

        Private tipoRichiestaField As TipoRichiesta

        ''' <summary>
        ''' Backing array for the repeated ComunicazioneDmo8 elements; it stays Nothing until
        ''' something assigns it.
        ''' </summary>
        Private comunicazioneDmo8Field() As ComunicazioneDmo8

        ''' <summary>
        ''' Order values 0 to 3 fix the sequence in which XmlSerializer writes these elements and
        ''' expects them when reading. Once any serialized member of a class has an Order, all of
        ''' them must have one, so a new property needs the next number, here 4.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                ' The setter never compares the old and new values, so assigning the same value
                ' again still raises PropertyChanged.
                Me.codOperField = value
                ' The string literal must match the property name exactly; if the property is
                ' renamed and the literal is not, observers are told about a property that no
                ' longer exists.
                Me.RaisePropertyChanged("CodOper")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property CodIcqrf() As String
            Get
                Return Me.codIcqrfField
            End Get
            Set
                ' No length or format check is made here; a Nothing string leaves the CodIcqrf
                ' element out of the written XML.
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
        ''' Naming the element on an array property makes XmlSerializer write each item as a sibling
        ''' ComunicazioneDmo8 element with no wrapping container. For example, an array of three
        ''' items becomes three consecutive ComunicazioneDmo8 elements right after TipoRichiesta.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ComunicazioneDmo8", Order:=3)>  _
        Public Property ComunicazioneDmo8() As ComunicazioneDmo8()
            Get
                Return Me.comunicazioneDmo8Field
            End Get
            Set
                ' Only replacing the whole array raises the event; changing an item in place
                ' through the getter notifies no one.
                Me.comunicazioneDmo8Field = value
                Me.RaisePropertyChanged("ComunicazioneDmo8")
            End Set
        End Property

        ''' <summary>
        ''' Visual Basic backs this event with a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so a derived class can raise notifications for its own properties through the
        ''' same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local first means a handler removed on another thread
            ' between the check and the call cannot leave the invocation pointing at Nothing.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the field is Nothing and the method returns without doing
            ' anything, as it does for a newly deserialized object.
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class InsAggDmo8Output
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Overall outcome reported by the service; it stays Nothing when the response has no Esito
        ''' element.
        ''' </summary>
        Private esitoField As Response

        ''' <summary>
        ''' Outcome entries in document order, filled from the repeated
        ''' OperazioneComunicazioneOutput elements.
        ''' </summary>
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
        ''' All four Output classes use this same element name and item type, so one
        ''' OperazioneComunicazioneOutput class carries per-communication results for every
        ''' operation.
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

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Same layout and element order as InsAggDmo8Input; only the type and element name of the
    ''' repeated list differ. A change to the shared fields has to be repeated in all four Input
    ''' classes to keep the messages consistent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class InsAggDpraInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codOperField As CUAA

        Private codIcqrfField As String

        Private tipoRichiestaField As TipoRichiesta

        ''' <summary>
        ''' Backing array for the ComunicazioneDpra entries that are written at Order 3.
        ''' </summary>
        Private comunicazioneDpraField() As ComunicazioneDpra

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
        ''' Each array item becomes a separate ComunicazioneDpra element; a Nothing array writes
        ''' none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ComunicazioneDpra", Order:=3)>  _
        Public Property ComunicazioneDpra() As ComunicazioneDpra()
            Get
                Return Me.comunicazioneDpraField
            End Get
            Set
                Me.comunicazioneDpraField = value
                Me.RaisePropertyChanged("ComunicazioneDpra")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Same members and element order as InsAggDmo8Output, but a separate type, so the response of
    ''' this operation deserializes into its own class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class InsAggDpraOutput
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

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Third Input class with the shared layout; its repeated list holds ComunicazioneDpvm items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class InsAggDpvmInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codOperField As CUAA

        Private codIcqrfField As String

        Private tipoRichiestaField As TipoRichiesta

        ''' <summary>
        ''' Backing array for the ComunicazioneDpvm entries, left Nothing until assigned.
        ''' </summary>
        Private comunicazioneDpvmField() As ComunicazioneDpvm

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
        ''' Written as repeated ComunicazioneDpvm siblings after TipoRichiesta, matching the pattern
        ''' of the other Input classes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ComunicazioneDpvm", Order:=3)>  _
        Public Property ComunicazioneDpvm() As ComunicazioneDpvm()
            Get
                Return Me.comunicazioneDpvmField
            End Get
            Set
                Me.comunicazioneDpvmField = value
                Me.RaisePropertyChanged("ComunicazioneDpvm")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Response counterpart of InsAggDpvmInput, with the same Esito-then-outcomes order as the
    ''' other Output classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class InsAggDpvmOutput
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
        ''' Item type and element name are shared with the other three Output classes.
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

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Fourth Input class with the shared layout; its repeated list holds ComunicazioneDstt items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class InsAggDsttInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codOperField As CUAA

        Private codIcqrfField As String

        Private tipoRichiestaField As TipoRichiesta

        ''' <summary>
        ''' Backing array for the ComunicazioneDstt entries that are serialized at Order 3.
        ''' </summary>
        Private comunicazioneDsttField() As ComunicazioneDstt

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
        ''' A new element added to this message has to go after this one with Order 4, or the order
        ''' XmlSerializer expects changes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ComunicazioneDstt", Order:=3)>  _
        Public Property ComunicazioneDstt() As ComunicazioneDstt()
            Get
                Return Me.comunicazioneDsttField
            End Get
            Set
                ' Assigning the array stores the reference as given; later changes to that same
                ' array show through this property without raising the event.
                Me.comunicazioneDsttField = value
                Me.RaisePropertyChanged("ComunicazioneDstt")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same notification helper as in the other seven classes; each class keeps its own copy
        ''' because they share no base class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                ' Handlers run synchronously on the thread that called the setter, so a slow or
                ' throwing handler delays or aborts the assignment's caller after the field has
                ' already been updated.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
