' Holds seven message classes that XmlSerializer maps to and from XML elements in a single shared
' schema namespace. The input classes carry the values a caller sends, and the output classes
' receive a result status in Esito, most of them alongside repeated detail records. Each class
' keeps one private backing field per property. Every setter stores the value and then raises
' PropertyChanged with the property's own name, so listeners see every change, including the
' assignments XmlSerializer makes while it reads a message. No class validates or copies what it
' is given, so null or empty values pass through unchanged.
Imports System.Xml.Serialization

Namespace VinoWS
    
    ''' <summary>
    ''' AnonymousType:=True ties this class to an unnamed schema type in the given namespace, so the
    ''' child element names come from the properties below rather than from the class name, and
    ''' renaming the class leaves them unchanged. DebuggerStepThrough makes the debugger step over
    ''' these accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VisVigneSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' XmlSerializer ignores private fields, so only the public properties are read and written
        ''' as elements. Code inside the class that assigns these fields directly skips the
        ''' PropertyChanged notification.
        ''' </summary>
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        Private dettaglioVigneField() As Vigna
        
        ''' <summary>
        ''' Orders 0, 1 and 2 fix the element sequence as codOper, Esito, DettaglioVigne. Once one
        ''' member carries Order, XmlSerializer requires Order on every serialized member of the
        ''' class, so a new property needs an explicit Order value, such as 3 here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property codOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                ' The setter does no equality check, so assigning the value already held still
                ' raises the event.
                Me.codOperField = value
                ' This string must match the property name exactly, including the lower-case c.
                ' Otherwise listeners that filter by name miss the change.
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
        ''' With no XmlArray wrapper, the array is written as one DettaglioVigne element per item,
        ''' placed directly inside this message's element. A null array writes no such element at
        ''' all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("DettaglioVigne", Order:=2)>  _
        Public Property DettaglioVigne() As Vigna()
            Get
                Return Me.dettaglioVigneField
            End Get
            Set
                Me.dettaglioVigneField = value
                Me.RaisePropertyChanged("DettaglioVigne")
            End Set
        End Property
        
        ''' <summary>
        ''' Shared by all three properties. A handler receives the property name in the event
        ''' arguments and must read the new value back from the sender.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so the setters work before anyone
        ''' subscribes. Protected access lets a derived class report changes to members of its own.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request values sent as three elements, in the order CodOper, CodiceIcqrf, CodVaso. CodOper
    ''' is capitalised here, while the output classes use codOper. Element names follow property
    ''' names, so the two spellings produce different XML elements, and renaming either one changes
    ''' what goes over the wire.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VisVasiSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        ''' <summary>
        ''' String fields stay null until set. When writing, XmlSerializer leaves out the element
        ''' for a null string rather than sending an empty one.
        ''' </summary>
        Private codiceIcqrfField As String
        
        Private codVasoField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                ' The notified name is CodOper, matching this class's capitalised property, not
                ' the codOper used by the output classes.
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
        Public Property CodVaso() As String
            Get
                Return Me.codVasoField
            End Get
            Set
                Me.codVasoField = value
                Me.RaisePropertyChanged("CodVaso")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same three-part layout as VisVigneSiRPVOutput (codOper, Esito, then the detail
    ''' records), but its repeated items are of type VasoVinario.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VisVasiSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private esitoField As Response
        
        Private dettaglioVasiField() As VasoVinario
        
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
        ''' Each VasoVinario item becomes its own DettaglioVasi element after Esito. A response with
        ''' no matching elements leaves the array unset.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("DettaglioVasi", Order:=2)>  _
        Public Property DettaglioVasi() As VasoVinario()
            Get
                Return Me.dettaglioVasiField
            End Get
            Set
                Me.dettaglioVasiField = value
                Me.RaisePropertyChanged("DettaglioVasi")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries a single element, IdTrasmissione. The Order value 0 keeps it consistent with the
    ''' other classes and leaves room for later members to be numbered.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetCancAzieSiRPVInput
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
                ' Any assignment raises the event, including setting the property to Nothing.
                Me.RaisePropertyChanged("IdTrasmissione")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds only codOper and Esito, with no detail array, so the whole outcome of this call is
    ''' carried in Esito.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class GetCancAzieSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private esitoField As Response
        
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Builds the widest request in this group: six elements written in the order CodOper,
    ''' CodiceIcqrf, CodiceProdotto, CodCategoria, CodClassificazione, CodStatoFisico, following
    ''' their Order values 0 to 5. Inserting a new element in the middle means renumbering the ones
    ''' after it so the sequence stays unique.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VisProdSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private codiceIcqrfField As String
        
        ''' <summary>
        ''' Unlike the neighbouring string fields, this one holds a CodiceProdottoPrimario object. A
        ''' null value is omitted when writing, just like a null string.
        ''' </summary>
        Private codiceProdottoField As CodiceProdottoPrimario
        
        Private codCategoriaField As String
        
        Private codClassificazioneField As String
        
        Private codStatoFisicoField As String
        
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
        Public Property CodiceProdotto() As CodiceProdottoPrimario
            Get
                Return Me.codiceProdottoField
            End Get
            Set
                Me.codiceProdottoField = value
                Me.RaisePropertyChanged("CodiceProdotto")
            End Set
        End Property
        
        ''' <summary>
        ''' CodCategoria, CodClassificazione and CodStatoFisico are plain strings. Nothing here
        ''' restricts their content, so any value the caller sets is sent as is.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property CodCategoria() As String
            Get
                Return Me.codCategoriaField
            End Get
            Set
                Me.codCategoriaField = value
                Me.RaisePropertyChanged("CodCategoria")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property CodClassificazione() As String
            Get
                Return Me.codClassificazioneField
            End Get
            Set
                Me.codClassificazioneField = value
                Me.RaisePropertyChanged("CodClassificazione")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property CodStatoFisico() As String
            Get
                Return Me.codStatoFisicoField
            End Get
            Set
                Me.codStatoFisicoField = value
                Me.RaisePropertyChanged("CodStatoFisico")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Unlike the other output classes, this one has no codOper. Esito takes Order 0 and the
    ''' catalogue items follow at Order 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VisProdSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private esitoField As Response
        
        Private prodCatalogoField() As VisProdSiRPVOutputProdCatalogo
        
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
        ''' Each VisProdSiRPVOutputProdCatalogo item is written as a separate ProdCatalogo element
        ''' following Esito. Because a null array writes nothing, callers reading this property
        ''' should allow for Nothing as well as for an empty list.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ProdCatalogo", Order:=1)>  _
        Public Property ProdCatalogo() As VisProdSiRPVOutputProdCatalogo()
            Get
                Return Me.prodCatalogoField
            End Get
            Set
                Me.prodCatalogoField = value
                ' Replacing the whole array raises the event. Changing an element inside the
                ' existing array does not, since that assignment never passes through this setter.
                Me.RaisePropertyChanged("ProdCatalogo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification helper as in the other classes. Each class declares its own copy, so a
        ''' listener must subscribe to every instance it wants to watch.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
