' Holds the request and response shapes for a service call that shows communications, laid out so
' that XmlSerializer can read and write them as SOAP message bodies. VisComuInput carries a single
' ComunicazioneVisualizza request element. VisComuOutput returns codOper, Esito and a list of Comu
' entries. Each property setter stores its value and then raises PropertyChanged with the
' property's name, so bound views update without extra calls.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace ComunicazioniWS
    
    ''' <summary>
    ''' AnonymousType:=true makes the serializer treat this class as the inline content of its
    ''' element rather than as a named schema type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class VisComuInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private comunicazioneVisualizzaField As ComunicazioneVisualizza
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ComunicazioneVisualizza() As ComunicazioneVisualizza
            Get
                Return Me.comunicazioneVisualizzaField
            End Get
            Set
                ' The value is stored before the event is raised, so handlers that read the
                ' property see the new value; the event fires even when the value is unchanged.
                Me.comunicazioneVisualizzaField = value
                Me.RaisePropertyChanged("ComunicazioneVisualizza")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers get the sender and the changed property's name, which matches the string passed
        ''' by the setter.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' If no handler is attached, RaiseEvent does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class VisComuOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        ''' <summary>
        ''' XmlElement("Comu") without an array wrapper maps each entry to a repeated Comu element;
        ''' the array stays Nothing when the response holds none.
        ''' </summary>
        Private comuField() As ComuOutput
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property codOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                ' The Order values on the three properties fix the element sequence as codOper,
                ' Esito, Comu in both directions.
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
        <System.Xml.Serialization.XmlElementAttribute("Comu", Order:=2)>  _
        Public Property Comu() As ComuOutput()
            Get
                Return Me.comuField
            End Get
            Set
                Me.comuField = value
                Me.RaisePropertyChanged("Comu")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pattern as in VisComuInput: setters pass their own property name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
