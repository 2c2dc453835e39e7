' Defines the message shapes that XmlSerializer reads and writes. There are three Input classes,
' and each holds only an IdTrasmissione string. There are four Output classes. Each holds an
' operator code, an Esito of type Response and a repeated result array, and three of them also
' hold a CodiceIcqrf string. XmlSerializer maps each public property to a child element in the
' sequence fixed by its Order value, so XML for these types must list the elements in that
' sequence. Every setter stores its value and then raises PropertyChanged with its own property
' name, so a bound view refreshes whether a message is filled by deserialization or by hand.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace VinoWS

    ''' <summary>
    ''' AnonymousType:=true maps this class to an unnamed complex type inside its element, so no
    ''' named type for it appears in a produced schema. DesignerCategory("code") makes Visual Studio
    ''' open the file in code view, and DebuggerStepThrough makes the debugger step over these
    ''' trivial accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetVigneSiRPVOutput
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Typed as CUAA here, while the same element in GetCancOperSiRPVOutput is a plain String,
        ''' so the two operator codes cannot be assigned to each other directly.
        ''' </summary>
        Private codOperField As CUAA

        Private codiceIcqrfField As String

        Private esitoField As Response

        ''' <summary>
        ''' Holds Nothing until it is set or deserialized; serializing with Nothing writes no Vigne
        ''' elements at all.
        ''' </summary>
        Private vigneField() As VignaOutput

        ''' <summary>
        ''' With Order present on any member, XmlSerializer requires it on every serialized member
        ''' of the class, so a new property here needs its own unique Order value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                ' The event fires on every assignment, even when the new value equals the old one,
                ' because the setter does no comparison.
                Me.RaisePropertyChanged("CodOper")
            End Set
        End Property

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

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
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
        ''' XmlElement on an array makes each item a sibling Vigne element with no wrapper. For
        ''' example, two items after Esito are written as two consecutive Vigne elements, and
        ''' reading that XML back yields an array of length 2.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Vigne", Order:=3)>  _
        Public Property Vigne() As VignaOutput()
            Get
                Return Me.vigneField
            End Get
            Set
                Me.vigneField = value
                Me.RaisePropertyChanged("Vigne")
            End Set
        End Property

        ''' <summary>
        ''' Visual Basic keeps the handler list for this event in the hidden field
        ''' PropertyChangedEvent, which RaisePropertyChanged reads below.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Copying the delegate to a local first means another thread that removes the last handler
        ''' after the Nothing check cannot make the invoke fail on Nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Assigning a property with no subscribers does nothing beyond storing the value.
            If (Not (propertyChanged) Is Nothing) Then
                ' The name passed in must match the property name exactly, including case, or
                ' listeners that filter by name will miss the change.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' The request type carries a single element, so an instance with IdTrasmissione left as
    ''' Nothing serializes with that element absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetCancSoggSiRPVInput
        Implements System.ComponentModel.INotifyPropertyChanged

        Private idTrasmissioneField As String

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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Output for the GetCancSogg exchange, holding the outcome plus a flat list of SoggettoOutput
    ''' elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetCancSoggSiRPVOutput
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codOperField As CUAA

        Private esitoField As Response

        Private soggettoOutputField() As SoggettoOutput

        ''' <summary>
        ''' The lowercase property name is also the XML element name, because no name is given in
        ''' the attribute. XML names are case sensitive, so this element is codOper, not the CodOper
        ''' used by GetVigneSiRPVOutput.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property codOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                ' The raised name is lowercase to match this property, which keeps name-filtering
                ' listeners in step.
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
        ''' The element name matches the type name, so each item is written as a SoggettoOutput
        ''' element directly after Esito.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("SoggettoOutput", Order:=2)>  _
        Public Property SoggettoOutput() As SoggettoOutput()
            Get
                Return Me.soggettoOutputField
            End Get
            Set
                Me.soggettoOutputField = value
                Me.RaisePropertyChanged("SoggettoOutput")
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

    ''' <summary>
    ''' Has the same single-element shape as GetCancSoggSiRPVInput but is a distinct type, so one
    ''' cannot be passed where the other is expected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetCancOperSiRPVInput
        Implements System.ComponentModel.INotifyPropertyChanged

        Private idTrasmissioneField As String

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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' This is the only output class whose operator code is a String rather than CUAA.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetCancOperSiRPVOutput
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' As a String it serializes as plain text content; Nothing omits the element.
        ''' </summary>
        Private codOperField As String

        Private codiceIcqrfField As String

        Private esitoField As Response

        Private eliminaOperazioneOutputField() As EliminaOperazioneOutput

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As String
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                Me.RaisePropertyChanged("CodOper")
            End Set
        End Property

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

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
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
        ''' Items follow Esito as repeated EliminaOperazioneOutput siblings, at position 3 in the
        ''' sequence after CodOper, CodiceIcqrf and Esito.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("EliminaOperazioneOutput", Order:=3)>  _
        Public Property EliminaOperazioneOutput() As EliminaOperazioneOutput()
            Get
                Return Me.eliminaOperazioneOutputField
            End Get
            Set
                Me.eliminaOperazioneOutputField = value
                Me.RaisePropertyChanged("EliminaOperazioneOutput")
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

    ''' <summary>
    ''' Request counterpart of GetCancVasiSiRPVOutput; it sends only the transmission identifier.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetCancVasiSiRPVInput
        Implements System.ComponentModel.INotifyPropertyChanged

        Private idTrasmissioneField As String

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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Output for the GetCancVasi exchange; its four elements are read in the order codOper,
    ''' CodiceIcqrf, Esito, VasiOutput.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetCancVasiSiRPVOutput
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codOperField As CUAA

        Private codiceIcqrfField As String

        Private esitoField As Response

        Private vasiOutputField() As VasoVinarioOutput

        ''' <summary>
        ''' Lowercase like the property in GetCancSoggSiRPVOutput, so the element read and written
        ''' is codOper.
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
        Public Property CodiceIcqrf() As String
            Get
                Return Me.codiceIcqrfField
            End Get
            Set
                Me.codiceIcqrfField = value
                Me.RaisePropertyChanged("CodiceIcqrf")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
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
        ''' The XML element name VasiOutput differs from the item type VasoVinarioOutput. Renaming
        ''' the property alone keeps the element name, since the name is fixed in the attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("VasiOutput", Order:=3)>  _
        Public Property VasiOutput() As VasoVinarioOutput()
            Get
                Return Me.vasiOutputField
            End Get
            Set
                Me.vasiOutputField = value
                Me.RaisePropertyChanged("VasiOutput")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' This class raises its own event, the same way as the other classes here; no handler list
        ''' is shared between classes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
