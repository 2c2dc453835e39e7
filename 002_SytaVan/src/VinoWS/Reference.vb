' Defines plain data classes that XmlSerializer turns into elements of one XML schema namespace,
' and that raise change notifications when a property is set. Each class keeps its values in
' private backing fields. Every property setter stores the new value first and then calls that
' class's own RaisePropertyChanged, which passes the property name to any PropertyChanged
' subscribers. The classes share no state with each other, and nothing here checks or
' cross-validates the values. PraticaEno pairs Percentuale with a Specified flag that controls
' whether the element is written, and OperElimina writes its date without a time part.
Option Strict On
Option Explicit On

Imports System

Namespace VinoWS
    
    ''' <summary>
    ''' Serializable allows runtime serialization, XmlType places the class and its elements in the
    ''' schema namespace, and DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class TrasportatoreElimina
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Stays Nothing until assigned; with the default XmlElement settings a Nothing string
        ''' produces no element at all rather than an empty one.
        ''' </summary>
        Private codiceTrasportatoreField As String
        
        ''' <summary>
        ''' Once any member of a class carries an Order, XmlSerializer needs every serialized member
        ''' of that class to carry one; here there is only one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodiceTrasportatore() As String
            Get
                Return Me.codiceTrasportatoreField
            End Get
            Set
                ' The field is written before the event is raised, so a handler that reads
                ' CodiceTrasportatore already sees the new value.
                Me.codiceTrasportatoreField = value
                ' Raised on every assignment, even when the value does not change, so assigning
                ' the same code twice fires two notifications.
                Me.RaisePropertyChanged("CodiceTrasportatore")
            End Set
        End Property
        
        ''' <summary>
        ''' Callers attach handlers with AddHandler; the implicit PropertyChangedEvent field holds
        ''' the combined delegate and stays Nothing while no handler is attached.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate into a local so that a handler removed by another thread between
            ' the check and the call cannot cause a null invocation.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the notification is skipped and the setter only stores the
            ' value.
            If (Not (propertyChanged) Is Nothing) Then
                ' The name string must match the property name exactly, because binding code uses
                ' it to decide which property to refresh.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Follows the same store-then-notify pattern as TrasportatoreElimina, carrying the single
    ''' CodVigna string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VignaElimina
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing until set; a Nothing value is left out of the XML output.
        ''' </summary>
        Private codVignaField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodVigna() As String
            Get
                Return Me.codVignaField
            End Get
            Set
                ' Stores first, so PropertyChanged handlers read the updated CodVigna.
                Me.codVignaField = value
                Me.RaisePropertyChanged("CodVigna")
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
    ''' Same single-field shape as the other *Elimina classes, holding the CodVaso string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VasoElimina
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codVasoField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodVaso() As String
            Get
                Return Me.codVasoField
            End Get
            Set
                ' Notification follows the store, so observers see the new value; repeated
                ' identical assignments still notify each time.
                Me.codVasoField = value
                Me.RaisePropertyChanged("CodVaso")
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
    ''' Same pattern, carrying the CodiceSoggetto string as its only element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class SoggettoElimina
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codiceSoggettoField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodiceSoggetto() As String
            Get
                Return Me.codiceSoggettoField
            End Get
            Set
                ' Stores before notifying; no trimming or format check is applied to the code.
                Me.codiceSoggettoField = value
                Me.RaisePropertyChanged("CodiceSoggetto")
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
    ''' Holds a single decimal total, unlike QtaDichGiacenza, which also carries the two separate
    ''' parts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class QtaDichGiacenzaSoloTotale
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Decimal defaults to 0, and a value type has no Nothing state, so Totale is always
        ''' written as an element, even as 0 when never assigned.
        ''' </summary>
        Private totaleField As Decimal
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Totale() As Decimal
            Get
                Return Me.totaleField
            End Get
            Set
                Me.totaleField = value
                Me.RaisePropertyChanged("Totale")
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
    ''' Carries three quantities in a fixed element order: RossoRosato, then Bianco, then Totale.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class QtaDichGiacenza
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private rossoRosatoField As Decimal
        
        Private biancoField As Decimal
        
        ''' <summary>
        ''' Independent of the other two fields: setting RossoRosato to 10 and Bianco to 5 leaves
        ''' Totale at 0 until it is assigned, because no code here sums them.
        ''' </summary>
        Private totaleField As Decimal
        
        ''' <summary>
        ''' The Order values 0, 1 and 2 fix the XML element sequence, so reordering them changes
        ''' what a schema-validating reader receives.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property RossoRosato() As Decimal
            Get
                Return Me.rossoRosatoField
            End Get
            Set
                Me.rossoRosatoField = value
                Me.RaisePropertyChanged("RossoRosato")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Bianco() As Decimal
            Get
                Return Me.biancoField
            End Get
            Set
                Me.biancoField = value
                Me.RaisePropertyChanged("Bianco")
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning Totale notifies only "Totale"; changing RossoRosato or Bianco raises no
        ''' notification for Totale.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Totale() As Decimal
            Get
                Return Me.totaleField
            End Get
            Set
                Me.totaleField = value
                Me.RaisePropertyChanged("Totale")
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
    ''' Wraps one CodiceProdotto value, whose type shares the property's name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class ProdElimina
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codiceProdottoField As CodiceProdotto
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodiceProdotto() As CodiceProdotto
            Get
                Return Me.codiceProdottoField
            End Get
            Set
                ' Stores the given reference or value as is, then notifies; the nested object's
                ' own members are written as child elements during serialization.
                Me.codiceProdottoField = value
                Me.RaisePropertyChanged("CodiceProdotto")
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
    ''' Pairs a CodPraticaEno string with an optional Percentuale, whose presence in XML is governed
    ''' by PercentualeSpecified.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class PraticaEno
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codPraticaEnoField As String
        
        Private percentualeField As Decimal
        
        ''' <summary>
        ''' Defaults to False, so a Percentuale set without also setting this flag is not written:
        ''' Percentuale = 12.5 with the flag False yields no Percentuale element.
        ''' </summary>
        Private percentualeFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodPraticaEno() As String
            Get
                Return Me.codPraticaEnoField
            End Get
            Set
                Me.codPraticaEnoField = value
                Me.RaisePropertyChanged("CodPraticaEno")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Percentuale() As Decimal
            Get
                Return Me.percentualeField
            End Get
            Set
                ' Setting Percentuale does not set PercentualeSpecified; callers must set both for
                ' the value to be sent.
                Me.percentualeField = value
                Me.RaisePropertyChanged("Percentuale")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer reads it by its name
        ''' pattern to decide whether to write Percentuale, and sets it to True when a Percentuale
        ''' element is read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PercentualeSpecified() As Boolean
            Get
                Return Me.percentualeFieldSpecified
            End Get
            Set
                ' Notifies under its own name, so a UI can react to the value becoming present or
                ' absent.
                Me.percentualeFieldSpecified = value
                Me.RaisePropertyChanged("PercentualeSpecified")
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
    ''' Identifies an operation by three elements written in order: its date, its number and its
    ''' operation code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class OperElimina
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Defaults to Date.MinValue when unset, and because Date is a value type it is still
        ''' written as an element.
        ''' </summary>
        Private dataOperazioneField As Date
        
        ''' <summary>
        ''' Defaults to 0, and as a value type it is always serialized, so an unset number is sent
        ''' as 0.
        ''' </summary>
        Private numOperazioneField As Integer
        
        Private codOperazioneField As CodiceOperazione
        
        ''' <summary>
        ''' DataType "date" writes only the calendar day, so a value holding a 15:30 time part loses
        ''' that part on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=0)>  _
        Public Property DataOperazione() As Date
            Get
                Return Me.dataOperazioneField
            End Get
            Set
                Me.dataOperazioneField = value
                Me.RaisePropertyChanged("DataOperazione")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places NumOperazione between DataOperazione and CodOperazione.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NumOperazione() As Integer
            Get
                Return Me.numOperazioneField
            End Get
            Set
                Me.numOperazioneField = value
                Me.RaisePropertyChanged("NumOperazione")
            End Set
        End Property
        
        ''' <summary>
        ''' CodiceOperazione is serialized as the last element of this class, after the date and the
        ''' number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CodOperazione() As CodiceOperazione
            Get
                Return Me.codOperazioneField
            End Get
            Set
                ' Stores the code and then raises "CodOperazione"; this setter does not check the
                ' code against the date or the number.
                Me.codOperazioneField = value
                Me.RaisePropertyChanged("CodOperazione")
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
