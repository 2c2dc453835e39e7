' Holds six classes that XmlSerializer turns into XML message bodies and reads back from them,
' each a plain set of properties over private backing fields. The Order values on each property
' fix the sequence of the child elements. Every setter stores its value and then calls the class's
' own RaisePropertyChanged, so PropertyChanged listeners hear about each assignment, even one that
' leaves the value unchanged. The VisVarieta, VisEbacchus and VisGiacDichiarazioni Output classes
' put Esito first, while the two InsPrevSpumantizzazione classes start with CodOper and
' CodiceIcqrf. The classes share no state: each instance keeps only its own fields and its own
' event subscribers.
Option Strict On
Option Explicit On


Namespace VinoWS
    
    ''' <summary>
    ''' AnonymousType:=true makes XmlSerializer treat this class as an element's inline type, not as
    ''' a named schema type. The Namespace value decides the namespace of the serialized elements.
    ''' DebuggerStepThrough makes the debugger step over these members, so breakpoints inside the
    ''' accessors are skipped during step-into.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VisVarietaSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Only the array reference is held. Replacing an element inside the array raises no
        ''' PropertyChanged, because only the ListaVarieta setter raises it.
        ''' </summary>
        Private listaVarietaField() As ListaVarieta
        
        ''' <summary>
        ''' Once any member carries Order, XmlSerializer requires it on every serialized member and
        ''' throws InvalidOperationException otherwise, so a new property needs its own Order value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Esito() As Response
            Get
                Return Me.esitoField
            End Get
            Set
                Me.esitoField = value
                ' The string must match the property name exactly; renaming the property without
                ' changing this literal leaves listeners hearing about a name that no longer
                ' exists.
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        ''' <summary>
        ''' Giving an element name to an array property makes each item a repeated sibling
        ''' ListaVarieta element with no wrapper element. When the array is Nothing, no such
        ''' elements are written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ListaVarieta", Order:=1)>  _
        Public Property ListaVarieta() As ListaVarieta()
            Get
                Return Me.listaVarietaField
            End Get
            Set
                Me.listaVarietaField = value
                Me.RaisePropertyChanged("ListaVarieta")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by all setters of this class. It does nothing when no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the backing delegate field that VB creates for the
            ' PropertyChanged event. Copying it first means a handler removed on another thread
            ' between the check and the call cannot cause a NullReferenceException.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Same layout as VisVarietaSiRPVOutput: Esito at Order 0, then a flat list of ListaEbacchus
    ''' elements at Order 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VisEbacchusSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private esitoField As Response
        
        Private listaEbacchusField() As ListaEbacchus
        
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
        ''' Items are written as repeated ListaEbacchus elements with no wrapper. Mutating an
        ''' existing item leaves PropertyChanged silent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ListaEbacchus", Order:=1)>  _
        Public Property ListaEbacchus() As ListaEbacchus()
            Get
                Return Me.listaEbacchusField
            End Get
            Set
                Me.listaEbacchusField = value
                Me.RaisePropertyChanged("ListaEbacchus")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same copy-then-invoke pattern as the other classes, so each instance notifies only its
        ''' own subscribers.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Three values in fixed order: CodOper, CodiceIcqrf and AnnoInizioCampagna. Only the Integer
    ''' field can never be absent from the output.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VisGiacDichiarazioniSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        ''' <summary>
        ''' A Nothing string is left out of the XML, not written as an empty element, because no
        ''' IsNullable setting is given.
        ''' </summary>
        Private codiceIcqrfField As String
        
        ''' <summary>
        ''' An Integer with no matching Specified property is always serialized. If it is never set,
        ''' the element is sent with the value 0 and cannot be told apart from an explicit 0.
        ''' </summary>
        Private annoInizioCampagnaField As Integer
        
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
        
        ''' <summary>
        ''' Order 2 places this element after CodiceIcqrf. Reordering the Order values changes the
        ''' element sequence the receiver sees.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property AnnoInizioCampagna() As Integer
            Get
                Return Me.annoInizioCampagnaField
            End Get
            Set
                Me.annoInizioCampagnaField = value
                Me.RaisePropertyChanged("AnnoInizioCampagna")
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
    ''' Carries Esito followed by seven quantity groups in a fixed order. Five of the groups use
    ''' QtaDichGiacenza and the two MostoConcentrato groups use QtaDichGiacenzaSoloTotale.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class VisGiacDichiarazioniSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private esitoField As Response
        
        Private vinoTavolaField As QtaDichGiacenza
        
        Private vinoVarietaleField As QtaDichGiacenza
        
        Private vinoIgpField As QtaDichGiacenza
        
        Private vinoDopField As QtaDichGiacenza
        
        ''' <summary>
        ''' Unlike the QtaDichGiacenza fields around it, this field and
        ''' mostoConcentratoRettificatoField are typed QtaDichGiacenzaSoloTotale, so code reading
        ''' the groups generically must handle two types.
        ''' </summary>
        Private mostoConcentratoField As QtaDichGiacenzaSoloTotale
        
        Private mostoConcentratoRettificatoField As QtaDichGiacenzaSoloTotale
        
        Private altriMostiField As QtaDichGiacenza
        
        ''' <summary>
        ''' The Order values run from 0 for Esito to 7 for AltriMosti with no gaps. Any group that
        ''' is Nothing is simply missing from the serialized output.
        ''' </summary>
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property VinoTavola() As QtaDichGiacenza
            Get
                Return Me.vinoTavolaField
            End Get
            Set
                Me.vinoTavolaField = value
                Me.RaisePropertyChanged("VinoTavola")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property VinoVarietale() As QtaDichGiacenza
            Get
                Return Me.vinoVarietaleField
            End Get
            Set
                Me.vinoVarietaleField = value
                Me.RaisePropertyChanged("VinoVarietale")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property VinoIgp() As QtaDichGiacenza
            Get
                Return Me.vinoIgpField
            End Get
            Set
                Me.vinoIgpField = value
                Me.RaisePropertyChanged("VinoIgp")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property VinoDop() As QtaDichGiacenza
            Get
                Return Me.vinoDopField
            End Get
            Set
                Me.vinoDopField = value
                Me.RaisePropertyChanged("VinoDop")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property MostoConcentrato() As QtaDichGiacenzaSoloTotale
            Get
                Return Me.mostoConcentratoField
            End Get
            Set
                Me.mostoConcentratoField = value
                Me.RaisePropertyChanged("MostoConcentrato")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property MostoConcentratoRettificato() As QtaDichGiacenzaSoloTotale
            Get
                Return Me.mostoConcentratoRettificatoField
            End Get
            Set
                Me.mostoConcentratoRettificatoField = value
                Me.RaisePropertyChanged("MostoConcentratoRettificato")
            End Set
        End Property
        
        ''' <summary>
        ''' AltriMosti returns to the QtaDichGiacenza type, though it comes after the two
        ''' QtaDichGiacenzaSoloTotale groups in the element order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property AltriMosti() As QtaDichGiacenza
            Get
                Return Me.altriMostiField
            End Get
            Set
                Me.altriMostiField = value
                Me.RaisePropertyChanged("AltriMosti")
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
    ''' Holds ten ordered values: the CodOper and CodiceIcqrf pair, then DataOperazione, Metodo, the
    ''' two catalogue entries, Arricchimento, PresaSpuma, Scorporo and CodCommittente last.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class InsPrevSpumantizzazioneSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private codiceIcqrfField As String
        
        ''' <summary>
        ''' Date is a value type with no Specified partner, so it is always serialized. If it is
        ''' never assigned, it goes out as Date.MinValue, midnight of 1 January of year 1.
        ''' </summary>
        Private dataOperazioneField As Date
        
        ''' <summary>
        ''' The field and property share the name of their type Metodo; inside this class, Metodo
        ''' alone refers to the property, not the type.
        ''' </summary>
        Private metodoField As Metodo
        
        ''' <summary>
        ''' This is the only array in this class; the two catalogue fields use different types,
        ''' SpabProdottoSpum1 here and SpabProdottoSpum5 for the single entry.
        ''' </summary>
        Private prodCatalogoCuveeField() As SpabProdottoSpum1
        
        Private prodCatalogoAttoDiventareField As SpabProdottoSpum5
        
        Private arricchimentoField As Arricchimento
        
        Private presaSpumaField As PresaSpuma
        
        Private scorporoField As Scorporo
        
        Private codCommittenteField As String
        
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
        Public Property DataOperazione() As Date
            Get
                Return Me.dataOperazioneField
            End Get
            Set
                Me.dataOperazioneField = value
                Me.RaisePropertyChanged("DataOperazione")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Metodo() As Metodo
            Get
                Return Me.metodoField
            End Get
            Set
                Me.metodoField = value
                Me.RaisePropertyChanged("Metodo")
            End Set
        End Property
        
        ''' <summary>
        ''' Each array item becomes a repeated ProdCatalogoCuvee element with no wrapper element,
        ''' placed between Metodo and ProdCatalogoAttoDiventare because of Order 4.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ProdCatalogoCuvee", Order:=4)>  _
        Public Property ProdCatalogoCuvee() As SpabProdottoSpum1()
            Get
                Return Me.prodCatalogoCuveeField
            End Get
            Set
                Me.prodCatalogoCuveeField = value
                Me.RaisePropertyChanged("ProdCatalogoCuvee")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ProdCatalogoAttoDiventare() As SpabProdottoSpum5
            Get
                Return Me.prodCatalogoAttoDiventareField
            End Get
            Set
                Me.prodCatalogoAttoDiventareField = value
                Me.RaisePropertyChanged("ProdCatalogoAttoDiventare")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property Arricchimento() As Arricchimento
            Get
                Return Me.arricchimentoField
            End Get
            Set
                Me.arricchimentoField = value
                Me.RaisePropertyChanged("Arricchimento")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property PresaSpuma() As PresaSpuma
            Get
                Return Me.presaSpumaField
            End Get
            Set
                Me.presaSpumaField = value
                Me.RaisePropertyChanged("PresaSpuma")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property Scorporo() As Scorporo
            Get
                Return Me.scorporoField
            End Get
            Set
                Me.scorporoField = value
                Me.RaisePropertyChanged("Scorporo")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 9 makes CodCommittente the last element. A Nothing value leaves it out entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property CodCommittente() As String
            Get
                Return Me.codCommittenteField
            End Get
            Set
                Me.codCommittenteField = value
                Me.RaisePropertyChanged("CodCommittente")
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
    ''' Esito and Protocollo come after the CodOper and CodiceIcqrf pair here, at Orders 2 and 3.
    ''' NumeroDichiarazione is the only optional value type in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class InsPrevSpumantizzazioneSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private codiceIcqrfField As String
        
        Private esitoField As Response
        
        Private protocolloField As Protocollo
        
        ''' <summary>
        ''' Holds the number only when numeroDichiarazioneFieldSpecified is True. Otherwise its
        ''' value, 0 by default, is not sent in the XML.
        ''' </summary>
        Private numeroDichiarazioneField As Integer
        
        ''' <summary>
        ''' XmlSerializer pairs a Boolean named like the property plus Specified with that property.
        ''' On writing, False omits the NumeroDichiarazione element; on reading, the flag is set
        ''' True when the element is present.
        ''' </summary>
        Private numeroDichiarazioneFieldSpecified As Boolean
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Protocollo() As Protocollo
            Get
                Return Me.protocolloField
            End Get
            Set
                Me.protocolloField = value
                Me.RaisePropertyChanged("Protocollo")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this property alone does not put the element into the output.
        ''' NumeroDichiarazioneSpecified must also be True, or a value of 42 is dropped just like 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property NumeroDichiarazione() As Integer
            Get
                Return Me.numeroDichiarazioneField
            End Get
            Set
                Me.numeroDichiarazioneField = value
                Me.RaisePropertyChanged("NumeroDichiarazione")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag from becoming an element of its own, while XmlSerializer still
        ''' uses it through the Specified naming rule. Renaming it breaks that link.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property NumeroDichiarazioneSpecified() As Boolean
            Get
                Return Me.numeroDichiarazioneFieldSpecified
            End Get
            Set
                Me.numeroDichiarazioneFieldSpecified = value
                ' Setting the flag raises its own notification, separate from NumeroDichiarazione.
                ' A listener watching both sees two events when a caller sets the number and then
                ' marks it present.
                Me.RaisePropertyChanged("NumeroDichiarazioneSpecified")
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
