' Defines the XML request and response shapes for three service calls. The first is a detail
' lookup keyed by CodOper, CodIcqrfDest and NumMVV. The second is a product synchronization
' carrying a TipoRichiesta and a catalogue entry. The third is a change request that carries
' replacement values for one NumMVV. Each class keeps every value in a private field and exposes
' it through a property whose XmlElement Order fixes the child element sequence. Each setter
' raises PropertyChanged through the class's own RaisePropertyChanged. Nested classes such as
' ProdSincrSiRPVInputProdCatalogo and VarMvvSiRPVInputDestinatario are reached only through a
' property of their parent.
Namespace VinoWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class VisDettMVVDestSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Held as a CUAA object rather than a string, and written as the first child element
        ''' (Order 0). The other request and response classes here use the same name and position
        ''' for it.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' Plain text with no format check in this class. If it is left Nothing, XmlSerializer
        ''' omits the element instead of writing an empty one.
        ''' </summary>
        Private codIcqrfDestField As String
        
        ''' <summary>
        ''' Last of the three lookup keys, at Order 2. Together with CodOper and CodIcqrfDest, it
        ''' makes up the whole request body.
        ''' </summary>
        Private numMVVField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                Me.codOperField = value
                ' Raised after the field is stored, so a handler that reads CodOper sees the new
                ' value. It fires on every assignment, even when the value is unchanged.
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
        
        ''' <summary>
        ''' VB backs this event with a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly instead of using RaiseEvent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local means the Nothing check and the call use the same
            ' invocation list, even if a handler is removed in between.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' A freshly deserialized instance has no subscribers yet. Property assignments made
            ' while XmlSerializer fills it therefore only store values.
            If (Not (propertyChanged) Is Nothing) Then
                ' The name passed is the literal string from the setter. Renaming a property
                ' without changing that string would notify listeners under the old name.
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
    Partial Public Class VisDettMVVDestSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same element name and Order 0 as in VisDettMVVDestSiRPVInput, so the response body
        ''' starts with CodOper just as the request does.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codIcqrfDestField As String
        
        ''' <summary>
        ''' Result status of the call, at Order 2, placed before the detail payload.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Last element (Order 3). When the response lacks it, the field stays Nothing after
        ''' deserialization, so readers must test for Nothing before using its members.
        ''' </summary>
        Private dettMVVDestField As DettMVVDest
        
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
                ' Same raise-after-store behaviour as the other setters. Listeners are told of
                ' every assignment, not only real changes.
                Me.RaisePropertyChanged("CodIcqrfDest")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DettMVVDest() As DettMVVDest
            Get
                Return Me.dettMVVDestField
            End Get
            Set
                Me.dettMVVDestField = value
                Me.RaisePropertyChanged("DettMVVDest")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Identical to the helper in the input class: it reads the hidden PropertyChangedEvent
        ''' field into a local and invokes it only when it is not Nothing.
        ''' </summary>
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
    Partial Public Class ProdSincrSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        ''' <summary>
        ''' This class uses the element name CodiceIcqrf, while the lookup classes use CodIcqrfDest
        ''' and VarMvvSiRPVInput uses CodIcqrf. XmlSerializer matches names exactly, so these
        ''' spellings cannot be aligned without changing the XML.
        ''' </summary>
        Private codiceIcqrfField As String
        
        ''' <summary>
        ''' Position 2 of the request, between CodiceIcqrf and ProdCatalogo. Property and type share
        ''' the name TipoRichiesta.
        ''' </summary>
        Private tipoRichiestaField As TipoRichiesta
        
        ''' <summary>
        ''' Child element whose content is the ProdSincrSiRPVInputProdCatalogo class below. Its
        ''' CodiceProdotto and Designazione are written inside this element, in that order.
        ''' </summary>
        Private prodCatalogoField As ProdSincrSiRPVInputProdCatalogo
        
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
        Public Property CodiceIcqrf() As String
            Get
                Return Me.codiceIcqrfField
            End Get
            Set
                Me.codiceIcqrfField = value
                Me.RaisePropertyChanged("CodiceIcqrf")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property TipoRichiesta() As TipoRichiesta
            Get
                Return Me.tipoRichiestaField
            End Get
            Set
                Me.tipoRichiestaField = value
                ' Notifies listeners under the name TipoRichiesta, matching the property name.
                Me.RaisePropertyChanged("TipoRichiesta")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ProdCatalogo() As ProdSincrSiRPVInputProdCatalogo
            Get
                Return Me.prodCatalogoField
            End Get
            Set
                Me.prodCatalogoField = value
                Me.RaisePropertyChanged("ProdCatalogo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is always Me, so a shared handler can tell which request instance
                ' changed.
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
    Partial Public Class ProdSincrSiRPVInputProdCatalogo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' First child of ProdCatalogo (Order 0), typed as the CodiceProdotto class, with the same
        ''' name for property and type.
        ''' </summary>
        Private codiceProdottoField As CodiceProdotto
        
        ''' <summary>
        ''' Second child (Order 1). The element is called Designazione but holds a ProdottoCatalogo
        ''' object.
        ''' </summary>
        Private designazioneField As ProdottoCatalogo
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodiceProdotto() As CodiceProdotto
            Get
                Return Me.codiceProdottoField
            End Get
            Set
                Me.codiceProdottoField = value
                Me.RaisePropertyChanged("CodiceProdotto")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Designazione() As ProdottoCatalogo
            Get
                Return Me.designazioneField
            End Get
            Set
                Me.designazioneField = value
                ' A new Designazione object replaces the reference. Changes made later inside that
                ' object raise nothing here.
                Me.RaisePropertyChanged("Designazione")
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
    Partial Public Class ProdSincrSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Repeats the CodOper element at Order 0, as the request class does.
        ''' </summary>
        Private codOperField As CUAA
        
        ''' <summary>
        ''' Uses the same CodiceIcqrf spelling as ProdSincrSiRPVInput, so request and response agree
        ''' on this element name.
        ''' </summary>
        Private codiceIcqrfField As String
        
        ''' <summary>
        ''' Result status at Order 2, written before the per-product result.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Per-product result, at Order 3. It stays Nothing when the response omits the element.
        ''' </summary>
        Private prodottoEsitoField As ProdottoEsito
        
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
        Public Property CodiceIcqrf() As String
            Get
                Return Me.codiceIcqrfField
            End Get
            Set
                Me.codiceIcqrfField = value
                Me.RaisePropertyChanged("CodiceIcqrf")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ProdottoEsito() As ProdottoEsito
            Get
                Return Me.prodottoEsitoField
            End Get
            Set
                Me.prodottoEsitoField = value
                Me.RaisePropertyChanged("ProdottoEsito")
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
    Partial Public Class VarMvvSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' CodOper, CodIcqrf and NumMVV (Orders 0 to 2) select the record to change. The fields
        ''' after them carry the replacement values.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codIcqrfField As String
        
        Private numMVVField As String
        
        ''' <summary>
        ''' Optional nested choice between two ways of giving a new destination. It is described by
        ''' VarMvvSiRPVInputDestinatario below.
        ''' </summary>
        Private destinatarioField As VarMvvSiRPVInputDestinatario
        
        ''' <summary>
        ''' From here to the end, every field prefixed New holds a replacement value at Orders 4 to
        ''' 10. A New string left Nothing is omitted from the XML, so only the values set are sent.
        ''' </summary>
        Private newTipmeCodField As String
        
        ''' <summary>
        ''' Serialized at Order 5, between NewTipmeCod and NewRimorchioTarga.
        ''' </summary>
        Private newMezzoTargaField As String
        
        Private newRimorchioTargaField As String
        
        ''' <summary>
        ''' NewCondNome (Order 7) and NewCondCognome (Order 8) are separate elements. Setting one
        ''' does not require the other in this class.
        ''' </summary>
        Private newCondNomeField As String
        
        Private newCondCognomeField As String
        
        ''' <summary>
        ''' Typed as PrefCellCondTras rather than a string, so the value travels as a structured
        ''' element at Order 9.
        ''' </summary>
        Private newCellCondTrasField As PrefCellCondTras
        
        ''' <summary>
        ''' Last element of the request (Order 10).
        ''' </summary>
        Private newEmailCondTrasField As String
        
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
        Public Property CodIcqrf() As String
            Get
                Return Me.codIcqrfField
            End Get
            Set
                Me.codIcqrfField = value
                Me.RaisePropertyChanged("CodIcqrf")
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
        Public Property Destinatario() As VarMvvSiRPVInputDestinatario
            Get
                Return Me.destinatarioField
            End Get
            Set
                Me.destinatarioField = value
                ' Replacing the Destinatario object raises Destinatario here. Later changes to its
                ' Item raise only on that child object.
                Me.RaisePropertyChanged("Destinatario")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property NewTipmeCod() As String
            Get
                Return Me.newTipmeCodField
            End Get
            Set
                Me.newTipmeCodField = value
                Me.RaisePropertyChanged("NewTipmeCod")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property NewMezzoTarga() As String
            Get
                Return Me.newMezzoTargaField
            End Get
            Set
                Me.newMezzoTargaField = value
                Me.RaisePropertyChanged("NewMezzoTarga")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property NewRimorchioTarga() As String
            Get
                Return Me.newRimorchioTargaField
            End Get
            Set
                Me.newRimorchioTargaField = value
                Me.RaisePropertyChanged("NewRimorchioTarga")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property NewCondNome() As String
            Get
                Return Me.newCondNomeField
            End Get
            Set
                Me.newCondNomeField = value
                Me.RaisePropertyChanged("NewCondNome")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property NewCondCognome() As String
            Get
                Return Me.newCondCognomeField
            End Get
            Set
                Me.newCondCognomeField = value
                Me.RaisePropertyChanged("NewCondCognome")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property NewCellCondTras() As PrefCellCondTras
            Get
                Return Me.newCellCondTrasField
            End Get
            Set
                Me.newCellCondTrasField = value
                ' Raised under NewCellCondTras, the property name, which is also the element name.
                Me.RaisePropertyChanged("NewCellCondTras")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property NewEmailCondTras() As String
            Get
                Return Me.newEmailCondTrasField
            End Get
            Set
                Me.newEmailCondTrasField = value
                Me.RaisePropertyChanged("NewEmailCondTras")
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
    Partial Public Class VarMvvSiRPVInputDestinatario
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds one of two alternatives, and the runtime type picks the element written. A
        ''' DettaglioSoggettoMVVvar becomes NewDettaglioLDest, and a String becomes NewSoggLDest.
        ''' For example, Item = "ABC" serializes as an NewSoggLDest element with text ABC. Any other
        ''' type makes XmlSerializer throw InvalidOperationException when serializing.
        ''' </summary>
        Private itemField As Object
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("NewDettaglioLDest", GetType(DettaglioSoggettoMVVvar), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("NewSoggLDest", GetType(String), Order:=0)>  _
        Public Property Item() As Object
            Get
                ' After deserialization, the runtime type of the returned object shows which of
                ' the two elements was present. Callers need a TypeOf check before casting.
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                ' Switching Item from a string to a DettaglioSoggettoMVVvar also switches the XML
                ' element name on the next serialization.
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Listeners receive the name Item for either alternative. The element name is not
                ' reported, so handlers must inspect the value's type.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
