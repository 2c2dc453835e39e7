' Defines the request and response bodies that XmlSerializer maps to and from messages in one XML
' namespace. There are four single-identifier requests, and responses are paired with three of
' them. Each class keeps its data in private fields behind properties whose setters store the
' value and then raise PropertyChanged with the property's name, so bound views see each
' whole-value replacement. The Order values on the properties fix the element sequence on the
' wire, and repeated children map to arrays written as flat sibling elements.
Namespace VinoWS

    ''' <summary>
    ''' Request body for GetSoggSiRPV, whose only element is the transmission identifier.
    ''' AnonymousType makes the serializer treat it as an inline type of the schema namespace rather
    ''' than a named type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetSoggSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing field, read and written here only through IdTrasmissione, so every change passes
        ''' through the notifying setter.
        ''' </summary>
        Private idTrasmissioneField As String

        ''' <summary>
        ''' Order 0 puts this element first. XmlSerializer rejects a type where some serialized
        ''' members set Order and others do not, so any property added to these classes needs its
        ''' own Order value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IdTrasmissione() As String
            Get
                Return Me.idTrasmissioneField
            End Get
            Set
                Me.idTrasmissioneField = value
                ' The event fires after the field is updated, so handlers reading the property see
                ' the new value. It fires even when the value is unchanged, because no comparison
                ' is made.
                Me.RaisePropertyChanged("IdTrasmissione")
            End Set
        End Property

        ''' <summary>
        ''' Satisfies INotifyPropertyChanged. With no subscribers, RaiseEvent does nothing, so the
        ''' setters behave the same whether or not anything is bound.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so that a derived class can announce changes to properties it adds. Each call
        ''' builds a fresh PropertyChangedEventArgs and passes this instance as sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Response for GetSoggSiRPV: CodOper, then Esito, then zero or more Soggetto elements, in that
    ''' order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetSoggSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codOperField As CUAA

        Private esitoField As Response

        ''' <summary>
        ''' Starts as Nothing, so code reading Soggetto should allow for Nothing as well as an empty
        ''' array.
        ''' </summary>
        Private soggettoField() As SoggettoOutput

        ''' <summary>
        ''' CodOper has Order 0 in every response class here, so it is always the first element of
        ''' these responses.
        ''' </summary>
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
        ''' Naming the element on an array property makes each item a repeated Soggetto element
        ''' directly under the parent, with no wrapping list element. Assigning a new array raises
        ''' PropertyChanged, but changing an item inside the existing array does not.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Soggetto", Order:=2)>  _
        Public Property Soggetto() As SoggettoOutput()
            Get
                Return Me.soggettoField
            End Get
            Set
                Me.soggettoField = value
                ' The literal must match the property name exactly, or listeners filtering on
                ' "Soggetto" will miss the change.
                Me.RaisePropertyChanged("Soggetto")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Request for GetOperSiRPV. It has the same shape as the other requests but is a separate
    ''' class, so changing one operation's request leaves the others untouched.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetOperSiRPVInput
        Inherits Object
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Response for GetOperSiRPV. CodiceIcqrf sits between CodOper and Esito, so its Order of 1
    ''' moves Esito to 2 and the ControlloEsito list to 3, whereas in GetSoggSiRPVOutput Esito is 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetOperSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codOperField As CUAA

        Private codiceIcqrfField As String

        Private esitoField As Response

        ''' <summary>
        ''' Holds one entry per ControlloEsito element and stays Nothing until assigned.
        ''' </summary>
        Private controlloEsitoField() As ControlloEsito

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                ' Replacing CodOper notifies listeners about the reference only; changes made
                ' inside the CUAA object it points to raise nothing here.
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
        ''' The property and its element type share the name ControlloEsito. The string passed to
        ''' RaisePropertyChanged refers to the property, and must stay in step with it if either
        ''' name changes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ControlloEsito", Order:=3)>  _
        Public Property ControlloEsito() As ControlloEsito()
            Get
                Return Me.controlloEsitoField
            End Get
            Set
                Me.controlloEsitoField = value
                Me.RaisePropertyChanged("ControlloEsito")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Request for GetVasiSiRPV, with the same single-identifier shape as the other requests.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetVasiSiRPVInput
        Inherits Object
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Response for GetVasiSiRPV. It is laid out like GetOperSiRPVOutput but carries Vasi items at
    ''' Order 3 in place of ControlloEsito.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetVasiSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codOperField As CUAA

        Private codiceIcqrfField As String

        Private esitoField As Response

        ''' <summary>
        ''' Nothing until assigned, like the other array fields, so callers must check it before
        ''' iterating.
        ''' </summary>
        Private vasiField() As VasoVinarioOutput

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
        ''' Each VasoVinarioOutput is written as its own Vasi element. The element name comes from
        ''' this attribute, not from the item type, so it must match the message exactly.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Vasi", Order:=3)>  _
        Public Property Vasi() As VasoVinarioOutput()
            Get
                Return Me.vasiField
            End Get
            Set
                Me.vasiField = value
                Me.RaisePropertyChanged("Vasi")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Request for GetVigneSiRPV, the last of the four single-identifier requests.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetVigneSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private idTrasmissioneField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IdTrasmissione() As String
            Get
                Return Me.idTrasmissioneField
            End Get
            Set
                Me.idTrasmissioneField = value
                ' The literal name is the only link between this notification and the property.
                ' Renaming IdTrasmissione without changing it leaves listeners watching the old
                ' name.
                Me.RaisePropertyChanged("IdTrasmissione")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The same helper appears in every class, because each one inherits only from Object and
        ''' must declare its own event and raiser.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
