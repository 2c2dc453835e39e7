' Defines the XML message bodies for three service operations: a stock query keyed by a year and
' an optional percentage, a product fetch keyed by a transmission identifier, and a
' product-deletion fetch keyed the same way. Each input class carries the request fields. Each
' output class pairs an Esito of type Response with an array of per-product results. XmlSerializer
' maps every property to a child element in the sequence set by its Order value, so the declared
' order is part of the wire format. Each class raises PropertyChanged from every setter through
' its own RaisePropertyChanged, so bound views refresh whenever a deserialized or edited value is
' assigned.
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.ServiceModel.Channels


Namespace VinoWS

    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class VisGiacSiRPVInputAnnata
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Request for the stock query. Anno has no Specified companion, so XmlSerializer writes it
        ''' in every request, and a year that was never set goes out as 0.
        ''' </summary>
        Private annoField As Decimal

        ''' <summary>
        ''' Order values fix the element sequence: Anno first, then Percentuale. Once any member
        ''' uses Order, XmlSerializer requires it on every serialized member, so a property added
        ''' without Order makes the type fail when the serializer is built.
        ''' </summary>
        Private percentualeField As Decimal

        ''' <summary>
        ''' Backing flag for PercentualeSpecified. It starts False, so a new instance leaves out the
        ''' Percentuale element until the caller sets the flag to True.
        ''' </summary>
        Private percentualeFieldSpecified As Boolean

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Anno() As Decimal
            Get
                Return Me.annoField
            End Get
            Set(ByVal value As Decimal)
                Me.annoField = value
                Me.RaisePropertyChanged("Anno")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property Percentuale() As Decimal
            Get
                Return Me.percentualeField
            End Get
            Set(ByVal value As Decimal)
                ' Assigning Percentuale does not change PercentualeSpecified, so both must be set.
                ' For example, Percentuale = 12.5 with the flag still False serializes only Anno,
                ' and the percentage is silently dropped.
                Me.percentualeField = value
                Me.RaisePropertyChanged("Percentuale")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PercentualeSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself. XmlSerializer finds it because
                ' its name is the member name plus Specified, reads it to decide whether to emit
                ' Percentuale, and sets it to True on deserialization when the element is present.
                Return Me.percentualeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.percentualeFieldSpecified = value
                Me.RaisePropertyChanged("PercentualeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Declaring the event gives VB a hidden PropertyChangedEvent field that holds the
        ''' subscriber delegate, and RaisePropertyChanged reads that field.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Setters call this after storing the new value, so handlers that read the property see
        ''' the updated value. The name passed must match the property name exactly, or bindings on
        ''' that property will not refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local first. That way, a handler that detaches on
            ' another thread between the Nothing test and the call cannot turn the call into a
            ' NullReferenceException.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the field is Nothing, and the notification is skipped.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class VisGiacSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reply to the stock query. Esito holds the outcome, and ProdGiacenza holds the
        ''' per-product stock rows that follow it.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' The array has no wrapper element. Each item becomes its own ProdGiacenza sibling element
        ''' after Esito, because the property carries a named XmlElement attribute rather than an
        ''' array attribute.
        ''' </summary>
        Private prodGiacenzaField() As VisGiacSiRPVOutputProdGiacenza
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Esito() As Response
            Get
                Return Me.esitoField
            End Get
            Set
                Me.esitoField = value
                ' The event fires on every assignment, even when the new value equals the old one,
                ' because the setter makes no comparison.
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ProdGiacenza", Order:=1)>  _
        Public Property ProdGiacenza() As VisGiacSiRPVOutputProdGiacenza()
            Get
                Return Me.prodGiacenzaField
            End Get
            Set
                ' Replacing the array raises ProdGiacenza. Changing an item inside the existing
                ' array raises nothing here, so listeners must watch each item's own
                ' PropertyChanged for that.
                Me.prodGiacenzaField = value
                Me.RaisePropertyChanged("ProdGiacenza")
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
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class VisGiacSiRPVOutputProdGiacenza
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One stock row, written in this order: CodiceProdotto, Designazione, CodCommittente,
        ''' UnMis and QtaGiacenza.
        ''' </summary>
        Private codiceProdottoField As CodiceProdotto
        
        Private designazioneField As ProdottoCatalogo
        
        Private codCommittenteField As String
        
        Private unMisField As String
        
        ''' <summary>
        ''' Decimal holds the quantity exactly in base ten, so values read from XML are not subject
        ''' to binary floating-point rounding. The quantity carries no unit of its own; UnMis in the
        ''' same row supplies it.
        ''' </summary>
        Private qtaGiacenzaField As Decimal
        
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
                Me.RaisePropertyChanged("Designazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CodCommittente() As String
            Get
                Return Me.codCommittenteField
            End Get
            Set
                Me.codCommittenteField = value
                Me.RaisePropertyChanged("CodCommittente")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property UnMis() As String
            Get
                Return Me.unMisField
            End Get
            Set
                Me.unMisField = value
                Me.RaisePropertyChanged("UnMis")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property QtaGiacenza() As Decimal
            Get
                Return Me.qtaGiacenzaField
            End Get
            Set
                Me.qtaGiacenzaField = value
                Me.RaisePropertyChanged("QtaGiacenza")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected lets subclasses, or other partial declarations of this class, raise
        ''' notifications for members they add, using the same guarded invocation.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class GetProdSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Request for the product fetch. IdTrasmissione is its only element, and a Nothing value
        ''' is left out of the XML rather than sent as an empty element.
        ''' </summary>
        Private idTrasmissioneField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IdTrasmissione() As String
            Get
                Return Me.idTrasmissioneField
            End Get
            Set
                Me.idTrasmissioneField = value
                ' Deserialization assigns through this setter as well, so listeners attached
                ' before reading receive a notification for each element parsed.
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
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class GetProdSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reply to the product fetch, with elements in this order: CodOper, CodiceIcqrf, Esito and
        ''' the repeated ProdottoEsito items.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codiceIcqrfField As String
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Uses the same unwrapped array mapping as ProdGiacenza: the repeated ProdottoEsito
        ''' elements follow Esito directly, with no enclosing element.
        ''' </summary>
        Private prodottoEsitoField() As ProdottoEsito
        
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
        <System.Xml.Serialization.XmlElementAttribute("ProdottoEsito", Order:=3)>  _
        Public Property ProdottoEsito() As ProdottoEsito()
            Get
                Return Me.prodottoEsitoField
            End Get
            Set
                Me.prodottoEsitoField = value
                ' The notification name matches both the property name and its XML element name,
                ' so a rename must change the attribute, the property and this string together.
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
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class GetCancProdSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Request for the deletion fetch. It has the same shape as GetProdSiRPVInput but is a
        ''' separate class, so either one's XML can change without affecting the other.
        ''' </summary>
        Private idTrasmissioneField As String
        
        '''<remarks/>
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
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class GetCancProdSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' CodOper is a plain String here, while GetProdSiRPVOutput uses CUAA for an element of the
        ''' same name. Code that copies between the two replies must convert the value rather than
        ''' assign it directly.
        ''' </summary>
        Private codOperField As String
        
        Private codiceIcqrfField As String
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Each EliminaProdCatalogoOutput item maps to an EliminaProdOutput element. The element
        ''' name comes from the attribute on the property, not from the item's type name.
        ''' </summary>
        Private eliminaProdOutputField() As EliminaProdCatalogoOutput
        
        '''<remarks/>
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
        <System.Xml.Serialization.XmlElementAttribute("EliminaProdOutput", Order:=3)>  _
        Public Property EliminaProdOutput() As EliminaProdCatalogoOutput()
            Get
                Return Me.eliminaProdOutputField
            End Get
            Set
                ' Setting the array to Nothing still raises EliminaProdOutput, so handlers must
                ' allow for a missing array when they read the new value.
                Me.eliminaProdOutputField = value
                Me.RaisePropertyChanged("EliminaProdOutput")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Uses the same local copy of the delegate as in the other classes, which keeps the
            ' Nothing check and the call consistent with each other.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
