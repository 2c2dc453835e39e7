' Defines the request and response message classes for three SOAP operations of the wine web
' service: cancelling a sparkling-wine preview, inserting a cumulative enrichment preview, and
' cancelling a cumulative enrichment preview. Each operation has an Input class that the client
' fills and serializes, and an Output class that the XmlSerializer fills from the reply. All six
' classes are anonymous XML types in the same schema namespace, and their XmlElement Order values
' fix the element sequence on the wire. Every property setter first stores the value in its
' backing field and then raises PropertyChanged with the property's own name, so bound views
' follow both outgoing and incoming data.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace VinoWS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AnnullaPrevSpumantizzazioneSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the operator block sent as the first element. It stays Nothing until assigned, and
        ''' while it is Nothing the serializer writes no CodOper element.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codiceIcqrfField As String
        
        ''' <summary>
        ''' Integers have no Specified companion in this class, so AnnoCampagna is always
        ''' serialized, and an unset value goes out as 0.
        ''' </summary>
        Private annoCampagnaField As Integer
        
        ''' <summary>
        ''' Identifies which declaration the cancel request refers to; like AnnoCampagna it defaults
        ''' to 0 and is always written.
        ''' </summary>
        Private numeroDichiarazioneField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                ' Returns the stored reference itself, so changing the returned object's members
                ' does not raise PropertyChanged on this instance.
                Return Me.codOperField
            End Get
            Set
                ' The field is written before the notification so that a handler reading CodOper
                ' during the event already sees the new value. The event fires on every
                ' assignment, even when the value is unchanged.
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
        Public Property AnnoCampagna() As Integer
            Get
                Return Me.annoCampagnaField
            End Get
            Set
                Me.annoCampagnaField = value
                ' Because 0 is always serialized, the campaign year must be set explicitly before
                ' sending, or the request carries 0.
                Me.RaisePropertyChanged("AnnoCampagna")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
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
        ''' Visual Basic backs this event with a hidden PropertyChangedEvent delegate field, and
        ''' RaisePropertyChanged reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local so that a subscriber removed on another thread
            ' between the check and the call cannot leave a null reference to be invoked.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the method does nothing, so setters
            ' stay cheap when nothing is bound.
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AnnullaPrevSpumantizzazioneSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Filled on deserialization from the reply's CodOper element; it remains Nothing if the
        ''' reply omits it.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codiceIcqrfField As String
        
        ''' <summary>
        ''' Carries the outcome block of the cancellation; callers need to inspect it before relying
        ''' on DichiarazioneAnnullaOutput, which may be absent in the reply.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Element 3 of the reply. The reply to the enrichment cancellation in
        ''' AnnullaPrevCumArricchimentoSiRPVOutput uses the same DichAnnullaOutput type.
        ''' </summary>
        Private dichiarazioneAnnullaOutputField As DichAnnullaOutput
        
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
                ' Raised while the XmlSerializer populates the object too, because deserialization
                ' goes through these setters.
                Me.RaisePropertyChanged("Esito")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DichiarazioneAnnullaOutput() As DichAnnullaOutput
            Get
                Return Me.dichiarazioneAnnullaOutputField
            End Get
            Set
                Me.dichiarazioneAnnullaOutputField = value
                ' The notification name must match the property name exactly, or bindings on this
                ' property miss the update.
                Me.RaisePropertyChanged("DichiarazioneAnnullaOutput")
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class InsPrevcumArricchimentoSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private codiceIcqrfField As String
        
        ''' <summary>
        ''' A Date is a value type and cannot be Nothing, so if the caller never sets it the element
        ''' is still written with Date.MinValue. DataType "date" makes the serializer emit only the
        ''' calendar date, dropping the time of day.
        ''' </summary>
        Private dataFineValiditaField As Date
        
        ''' <summary>
        ''' Starts as the string "0", so a freshly built request sends 0 for this addition unless
        ''' the caller overwrites it. Setting it to Nothing instead omits the element.
        ''' </summary>
        Private aggiuntaMcField As String = "0"
        
        ''' <summary>
        ''' Same default rule as aggiuntaMcField: "0" until replaced, with the element omitted only
        ''' when set to Nothing.
        ''' </summary>
        Private aggiuntaMcrField As String = "0"
        
        ''' <summary>
        ''' Defaults to "0" like the other two addition fields. Because it is a string, the
        ''' serializer does not check the format, so the caller must supply text the service
        ''' accepts.
        ''' </summary>
        Private concentrParzialeField As String = "0"
        
        ''' <summary>
        ''' Array of product details. The XmlElement attribute on the property makes each entry a
        ''' repeated ProdAttoDiventare sibling element with no wrapper element, so an array of 3
        ''' produces 3 consecutive elements.
        ''' </summary>
        Private prodAttoDiventareField() As DettaglioProdAttoDiventare
        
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
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DataFineValidita() As Date
            Get
                ' Returns Date.MinValue when nothing has been assigned, never Nothing.
                Return Me.dataFineValiditaField
            End Get
            Set
                Me.dataFineValiditaField = value
                Me.RaisePropertyChanged("DataFineValidita")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property AggiuntaMc() As String
            Get
                Return Me.aggiuntaMcField
            End Get
            Set
                Me.aggiuntaMcField = value
                Me.RaisePropertyChanged("AggiuntaMc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property AggiuntaMcr() As String
            Get
                Return Me.aggiuntaMcrField
            End Get
            Set
                Me.aggiuntaMcrField = value
                Me.RaisePropertyChanged("AggiuntaMcr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ConcentrParziale() As String
            Get
                Return Me.concentrParzialeField
            End Get
            Set
                Me.concentrParzialeField = value
                Me.RaisePropertyChanged("ConcentrParziale")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ProdAttoDiventare", Order:=6)>  _
        Public Property ProdAttoDiventare() As DettaglioProdAttoDiventare()
            Get
                ' Returns the same array instance that was stored. Replacing an item inside it
                ' does not raise PropertyChanged; only assigning a new array does.
                Return Me.prodAttoDiventareField
            End Get
            Set
                ' Nothing and an empty array both produce no ProdAttoDiventare elements in the
                ' XML.
                Me.prodAttoDiventareField = value
                Me.RaisePropertyChanged("ProdAttoDiventare")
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class InsPrevcumArricchimentoSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private codiceIcqrfField As String
        
        Private esitoField As Response
        
        ''' <summary>
        ''' Filled from element 3 of the reply when the insertion returns a protocol block;
        ''' otherwise it stays Nothing.
        ''' </summary>
        Private protocolloField As Protocollo
        
        ''' <summary>
        ''' Optional in the reply; its presence is tracked separately by annoCampagnaFieldSpecified,
        ''' because 0 could be either a real value or a missing one.
        ''' </summary>
        Private annoCampagnaField As Integer
        
        ''' <summary>
        ''' The XmlSerializer treats a Boolean named after a property plus "Specified" as that
        ''' element's presence flag. On reading it sets this to True only when AnnoCampagna appears,
        ''' and on writing it emits AnnoCampagna only while the flag is True.
        ''' </summary>
        Private annoCampagnaFieldSpecified As Boolean
        
        ''' <summary>
        ''' The cumulative enrichment number assigned by the service. A caller passes it back in
        ''' AnnullaPrevCumArricchimentoSiRPVInput to cancel this preview.
        ''' </summary>
        Private progrCumulativaArricchimentoField As Integer
        
        ''' <summary>
        ''' Presence flag for ProgrCumulativaArricchimento. If the reply omits that element, this
        ''' stays False and the integer stays 0.
        ''' </summary>
        Private progrCumulativaArricchimentoFieldSpecified As Boolean
        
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
        Public Property Protocollo() As Protocollo
            Get
                Return Me.protocolloField
            End Get
            Set
                Me.protocolloField = value
                Me.RaisePropertyChanged("Protocollo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property AnnoCampagna() As Integer
            Get
                Return Me.annoCampagnaField
            End Get
            Set
                ' Assigning the value does not set AnnoCampagnaSpecified. When this object is
                ' serialized, both must be set or the element is dropped.
                Me.annoCampagnaField = value
                Me.RaisePropertyChanged("AnnoCampagna")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AnnoCampagnaSpecified() As Boolean
            Get
                Return Me.annoCampagnaFieldSpecified
            End Get
            Set
                Me.annoCampagnaFieldSpecified = value
                Me.RaisePropertyChanged("AnnoCampagnaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ProgrCumulativaArricchimento() As Integer
            Get
                ' Meaningful only when ProgrCumulativaArricchimentoSpecified is True; otherwise
                ' the returned 0 means the element was absent.
                Return Me.progrCumulativaArricchimentoField
            End Get
            Set
                Me.progrCumulativaArricchimentoField = value
                Me.RaisePropertyChanged("ProgrCumulativaArricchimento")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ProgrCumulativaArricchimentoSpecified() As Boolean
            Get
                Return Me.progrCumulativaArricchimentoFieldSpecified
            End Get
            Set
                ' Raises its own notification, separate from the one for the value, so a listener
                ' sees two events when both are set.
                Me.progrCumulativaArricchimentoFieldSpecified = value
                Me.RaisePropertyChanged("ProgrCumulativaArricchimentoSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                ' Each class declares its own event and raiser rather than sharing a base class,
                ' so a change to notification behaviour has to be repeated in all six classes.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AnnullaPrevCumArricchimentoSiRPVInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private codiceIcqrfField As String
        
        ''' <summary>
        ''' Always serialized; together with progrCumulativaArricchimentoField it selects the
        ''' enrichment preview to cancel.
        ''' </summary>
        Private annoCampagnaField As Integer
        
        ''' <summary>
        ''' No Specified flag exists here, so 0 is sent if the caller forgets to copy in the number
        ''' received from InsPrevcumArricchimentoSiRPVOutput.
        ''' </summary>
        Private progrCumulativaArricchimentoField As Integer
        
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
        Public Property AnnoCampagna() As Integer
            Get
                Return Me.annoCampagnaField
            End Get
            Set
                Me.annoCampagnaField = value
                Me.RaisePropertyChanged("AnnoCampagna")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ProgrCumulativaArricchimento() As Integer
            Get
                Return Me.progrCumulativaArricchimentoField
            End Get
            Set
                Me.progrCumulativaArricchimentoField = value
                ' Setting the same number again still raises PropertyChanged, because no equality
                ' check precedes the notification.
                Me.RaisePropertyChanged("ProgrCumulativaArricchimento")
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AnnullaPrevCumArricchimentoSiRPVOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codOperField As CUAA
        
        Private codiceIcqrfField As String
        
        ''' <summary>
        ''' Outcome block of the cancellation reply, read from element 2. It is Nothing if the
        ''' element is missing.
        ''' </summary>
        Private esitoField As Response
        
        ''' <summary>
        ''' Shares the DichAnnullaOutput type with the sparkling-wine cancellation reply, so code
        ''' reading one reply's details can read the other's.
        ''' </summary>
        Private dichiarazioneAnnullaOutputField As DichAnnullaOutput
        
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
        Public Property DichiarazioneAnnullaOutput() As DichAnnullaOutput
            Get
                Return Me.dichiarazioneAnnullaOutputField
            End Get
            Set
                ' Set during deserialization when element 3 is present. Without it the field stays
                ' Nothing, and callers must check it before use.
                Me.dichiarazioneAnnullaOutputField = value
                Me.RaisePropertyChanged("DichiarazioneAnnullaOutput")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                ' The event arguments carry only the property name, not the old or new value;
                ' handlers read the current value back from the sender.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
