' Holds the data exchanged in a DSTT communication output as classes that XmlSerializer reads and
' writes. DsttOutput wraps a DatiGenerali block and a ComunicazioneDstt detail, and the detail's
' FlagTipoImpianto holds either an AltriImpiantiDettaglio or a PropriImpiantiDettaglio. Each
' class's elements are read and written in the sequence set by their Order values, within the
' declared XML namespace. Optional value-type elements are paired with a Boolean Specified flag:
' the serializer checks the flag when writing and sets it when reading. Every setter stores its
' value and then calls the class's own RaisePropertyChanged, so bound views see each edit.
Option Strict On
Option Explicit On


Namespace ComunicazioniWS
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class DsttOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing field for DatiGeneraliComunicazione. It starts as Nothing, and while it is
        ''' Nothing the serializer writes no element for it.
        ''' </summary>
        Private datiGeneraliComunicazioneField As DatiGenerali
        
        ''' <summary>
        ''' Backing field for the detail block. After deserialization it is Nothing when the
        ''' incoming XML carries no DettaglioComunicazioneDstt element, so callers must test it
        ''' before reading its members.
        ''' </summary>
        Private dettaglioComunicazioneDsttField As ComunicazioneDstt
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DatiGeneraliComunicazione() As DatiGenerali
            Get
                Return Me.datiGeneraliComunicazioneField
            End Get
            Set
                Me.datiGeneraliComunicazioneField = value
                ' The event is raised only after the field is written, so a handler that reads the
                ' property back sees the new value. No equality check is made, so assigning the
                ' same object again still sends a notification.
                Me.RaisePropertyChanged("DatiGeneraliComunicazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DettaglioComunicazioneDstt() As ComunicazioneDstt
            Get
                Return Me.dettaglioComunicazioneDsttField
            End Get
            Set
                Me.dettaglioComunicazioneDsttField = value
                ' XmlSerializer fills this property through the setter too, so the notification
                ' also fires while a new instance is being read. No handler can be attached at
                ' that point, so the raise has no effect.
                Me.RaisePropertyChanged("DettaglioComunicazioneDstt")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event makes VB create the hidden delegate field PropertyChangedEvent that
        ''' RaisePropertyChanged reads. The Implements clause lets binding code subscribe through
        ''' INotifyPropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local before the test. A handler removed on another
            ' thread between the test and the call therefore cannot turn the invocation into a
            ' call on Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Passing Me as sender lets one handler shared by many instances tell which object
                ' changed. The name is the public property name, and for flag properties it
                ' includes the Specified suffix.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ComunicazioneDstt
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Identifier text of the communication. Nothing means the element is left out on output,
        ''' while any non-Nothing string is written.
        ''' </summary>
        Private codComunicazioneField As String
        
        ''' <summary>
        ''' This Integer has no Specified companion, so the serializer always writes it. An instance
        ''' whose year was never assigned still sends 0.
        ''' </summary>
        Private annoCampagnaField As Integer
        
        ''' <summary>
        ''' Holds the choice wrapper defined further down in this file. The concrete detail object
        ''' lives in that wrapper's Item property, not in this field.
        ''' </summary>
        Private flagTipoImpiantoField As FlagTipoImpianto
        
        ''' <summary>
        ''' Reference of type CUAA. Like the other reference members, it is simply left out of the
        ''' XML while it is Nothing.
        ''' </summary>
        Private cuaaImpiantiDittaField As CUAA
        
        Private ragsocImpiantiDittaField As String
        
        Private indirizzoImpiantiDittaField As String
        
        ''' <summary>
        ''' First of the optional decimals. Each one is paired with the Boolean field that follows
        ''' it, and the serializer writes the value only when that flag is True.
        ''' </summary>
        Private qtaQLUvaTrasField As Decimal
        
        ''' <summary>
        ''' Defaults to False, so assigning QtaQLUvaTras alone is not enough. With QtaQLUvaTras =
        ''' 12.5 and this flag still False, no element is written; setting the flag to True makes
        ''' the output carry 12.5. On input, the serializer sets the flag to True whenever the
        ''' element is present.
        ''' </summary>
        Private qtaQLUvaTrasFieldSpecified As Boolean
        
        Private qtaQLUvaProprietaField As Decimal
        
        Private qtaQLUvaProprietaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Unlike its neighbours, this decimal has no Specified flag, so it is always serialized. A
        ''' value that was never set goes out as 0 rather than being left out.
        ''' </summary>
        Private qtaHLVinoPrevistaField As Decimal
        
        Private qtaQlhaSpandProprioField As Decimal
        
        Private qtaQlhaSpandProprioFieldSpecified As Boolean
        
        Private qtaQlhaSpandAltroField As Decimal
        
        Private qtaQlhaSpandAltroFieldSpecified As Boolean
        
        Private indirizzoImpiantiProdEnergiaField As String
        
        Private comuneImpiantiProdEnergiaField As String
        
        Private descrUsoAlternativoField As String
        
        Private qtaKgVinaAgronField As Decimal
        
        Private qtaKgVinaAgronFieldSpecified As Boolean
        
        Private qtaKgVinaEnergField As Decimal
        
        Private qtaKgVinaEnergFieldSpecified As Boolean
        
        Private qtaKgVinaAltrousoField As Decimal
        
        Private qtaKgVinaAltrousoFieldSpecified As Boolean
        
        Private alcolanidroLtVinacceField As Decimal
        
        Private alcolanidroLtVinacceFieldSpecified As Boolean
        
        Private qtaKgFecceAgronField As Decimal
        
        Private qtaKgFecceAgronFieldSpecified As Boolean
        
        Private qtaKgFecceEnergField As Decimal
        
        Private qtaKgFecceEnergFieldSpecified As Boolean
        
        Private qtaKgFecceAltroUsoField As Decimal
        
        Private qtaKgFecceAltroUsoFieldSpecified As Boolean
        
        Private alcolanidroLtFecceField As Decimal
        
        Private alcolanidroLtFecceFieldSpecified As Boolean
        
        Private percUmidFecceField As Decimal
        
        Private percUmidFecceFieldSpecified As Boolean
        
        ''' <summary>
        ''' Array whose items are written as repeated DataUsoAlterComunicazioneDstt elements
        ''' directly inside the parent, with no wrapping element. Nothing or an empty array writes
        ''' no such element.
        ''' </summary>
        Private dataUsoAlterComunicazioneDsttField() As DataUsoAlterComunicazioneDstt
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodComunicazione() As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set
                Me.codComunicazioneField = value
                ' The notification uses the public property name. That name is also the XML
                ' element name, because the attribute gives no explicit element name.
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property AnnoCampagna() As Integer
            Get
                Return Me.annoCampagnaField
            End Get
            Set
                Me.annoCampagnaField = value
                ' Order values run from 0 to 23 in this class and fix the element sequence. Once
                ' any element of a type carries Order, all of its serialized elements must carry
                ' it, or XmlSerializer rejects the type. The XmlIgnore flag properties are outside
                ' this numbering.
                Me.RaisePropertyChanged("AnnoCampagna")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property FlagTipoImpianto() As FlagTipoImpianto
            Get
                Return Me.flagTipoImpiantoField
            End Get
            Set
                Me.flagTipoImpiantoField = value
                ' Replacing the wrapper raises the event for FlagTipoImpianto only. A change to
                ' the wrapper's Item raises the wrapper's own event, not this class's.
                Me.RaisePropertyChanged("FlagTipoImpianto")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property CuaaImpiantiDitta() As CUAA
            Get
                Return Me.cuaaImpiantiDittaField
            End Get
            Set
                Me.cuaaImpiantiDittaField = value
                ' Stores the reference as given. Later changes made inside that CUAA object do not
                ' raise this class's event.
                Me.RaisePropertyChanged("CuaaImpiantiDitta")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property RagsocImpiantiDitta() As String
            Get
                Return Me.ragsocImpiantiDittaField
            End Get
            Set
                Me.ragsocImpiantiDittaField = value
                Me.RaisePropertyChanged("RagsocImpiantiDitta")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property IndirizzoImpiantiDitta() As String
            Get
                Return Me.indirizzoImpiantiDittaField
            End Get
            Set
                Me.indirizzoImpiantiDittaField = value
                Me.RaisePropertyChanged("IndirizzoImpiantiDitta")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property QtaQLUvaTras() As Decimal
            Get
                Return Me.qtaQLUvaTrasField
            End Get
            Set
                Me.qtaQLUvaTrasField = value
                ' Setting the value leaves QtaQLUvaTrasSpecified untouched. Callers who want the
                ' quantity sent must set that flag themselves.
                Me.RaisePropertyChanged("QtaQLUvaTras")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaQLUvaTrasSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself. The serializer links it to
                ' QtaQLUvaTras only through the naming pattern: the value's name followed by
                ' Specified.
                Return Me.qtaQLUvaTrasFieldSpecified
            End Get
            Set
                Me.qtaQLUvaTrasFieldSpecified = value
                ' The flag raises its own notification, separate from the value's. A view bound to
                ' both therefore sees two events when a caller sets the value and the flag.
                Me.RaisePropertyChanged("QtaQLUvaTrasSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property QtaQLUvaProprieta() As Decimal
            Get
                Return Me.qtaQLUvaProprietaField
            End Get
            Set
                Me.qtaQLUvaProprietaField = value
                Me.RaisePropertyChanged("QtaQLUvaProprieta")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaQLUvaProprietaSpecified() As Boolean
            Get
                Return Me.qtaQLUvaProprietaFieldSpecified
            End Get
            Set
                Me.qtaQLUvaProprietaFieldSpecified = value
                ' Same pairing as the transported quantity. QtaQLUvaProprieta is sent only while
                ' this flag is True. Reading XML that lacks the element leaves both at their
                ' defaults, 0 and False.
                Me.RaisePropertyChanged("QtaQLUvaProprietaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property QtaHLVinoPrevista() As Decimal
            Get
                Return Me.qtaHLVinoPrevistaField
            End Get
            Set
                Me.qtaHLVinoPrevistaField = value
                ' No companion flag exists for this property, so any assigned value, 0 included,
                ' is always part of the output.
                Me.RaisePropertyChanged("QtaHLVinoPrevista")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property QtaQlhaSpandProprio() As Decimal
            Get
                Return Me.qtaQlhaSpandProprioField
            End Get
            Set
                Me.qtaQlhaSpandProprioField = value
                Me.RaisePropertyChanged("QtaQlhaSpandProprio")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaQlhaSpandProprioSpecified() As Boolean
            Get
                Return Me.qtaQlhaSpandProprioFieldSpecified
            End Get
            Set
                Me.qtaQlhaSpandProprioFieldSpecified = value
                ' While this flag is False, the serializer skips QtaQlhaSpandProprio on output
                ' even if the field holds a nonzero value.
                Me.RaisePropertyChanged("QtaQlhaSpandProprioSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property QtaQlhaSpandAltro() As Decimal
            Get
                Return Me.qtaQlhaSpandAltroField
            End Get
            Set
                Me.qtaQlhaSpandAltroField = value
                Me.RaisePropertyChanged("QtaQlhaSpandAltro")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaQlhaSpandAltroSpecified() As Boolean
            Get
                Return Me.qtaQlhaSpandAltroFieldSpecified
            End Get
            Set
                Me.qtaQlhaSpandAltroFieldSpecified = value
                ' Governs QtaQlhaSpandAltro independently of the flag for QtaQlhaSpandProprio, so
                ' either quantity can be sent without the other.
                Me.RaisePropertyChanged("QtaQlhaSpandAltroSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property IndirizzoImpiantiProdEnergia() As String
            Get
                Return Me.indirizzoImpiantiProdEnergiaField
            End Get
            Set
                Me.indirizzoImpiantiProdEnergiaField = value
                ' String members need no flag: a Nothing value already means the element is
                ' absent. In this class, the Specified pattern is used only for the Decimal
                ' members.
                Me.RaisePropertyChanged("IndirizzoImpiantiProdEnergia")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property ComuneImpiantiProdEnergia() As String
            Get
                Return Me.comuneImpiantiProdEnergiaField
            End Get
            Set
                Me.comuneImpiantiProdEnergiaField = value
                Me.RaisePropertyChanged("ComuneImpiantiProdEnergia")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property DescrUsoAlternativo() As String
            Get
                Return Me.descrUsoAlternativoField
            End Get
            Set
                Me.descrUsoAlternativoField = value
                ' Stored as given, with no length or content check, and written whenever it is not
                ' Nothing.
                Me.RaisePropertyChanged("DescrUsoAlternativo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property QtaKgVinaAgron() As Decimal
            Get
                Return Me.qtaKgVinaAgronField
            End Get
            Set
                Me.qtaKgVinaAgronField = value
                Me.RaisePropertyChanged("QtaKgVinaAgron")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaKgVinaAgronSpecified() As Boolean
            Get
                Return Me.qtaKgVinaAgronFieldSpecified
            End Get
            Set
                Me.qtaKgVinaAgronFieldSpecified = value
                ' Setting QtaKgVinaAgron to 0 with this flag True still writes a 0 element. This
                ' is how an explicit zero differs from an omitted quantity.
                Me.RaisePropertyChanged("QtaKgVinaAgronSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property QtaKgVinaEnerg() As Decimal
            Get
                Return Me.qtaKgVinaEnergField
            End Get
            Set
                Me.qtaKgVinaEnergField = value
                Me.RaisePropertyChanged("QtaKgVinaEnerg")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaKgVinaEnergSpecified() As Boolean
            Get
                Return Me.qtaKgVinaEnergFieldSpecified
            End Get
            Set
                Me.qtaKgVinaEnergFieldSpecified = value
                Me.RaisePropertyChanged("QtaKgVinaEnergSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property QtaKgVinaAltrouso() As Decimal
            Get
                Return Me.qtaKgVinaAltrousoField
            End Get
            Set
                Me.qtaKgVinaAltrousoField = value
                ' Setting the value alone leaves QtaKgVinaAltrouso out of the output; the flag
                ' below must also be True.
                Me.RaisePropertyChanged("QtaKgVinaAltrouso")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaKgVinaAltrousoSpecified() As Boolean
            Get
                Return Me.qtaKgVinaAltrousoFieldSpecified
            End Get
            Set
                Me.qtaKgVinaAltrousoFieldSpecified = value
                Me.RaisePropertyChanged("QtaKgVinaAltrousoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property AlcolanidroLtVinacce() As Decimal
            Get
                Return Me.alcolanidroLtVinacceField
            End Get
            Set
                Me.alcolanidroLtVinacceField = value
                ' XmlSerializer writes Decimal values with invariant formatting, so 3.75 appears
                ' as 3.75 whatever the thread's culture.
                Me.RaisePropertyChanged("AlcolanidroLtVinacce")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AlcolanidroLtVinacceSpecified() As Boolean
            Get
                Return Me.alcolanidroLtVinacceFieldSpecified
            End Get
            Set
                Me.alcolanidroLtVinacceFieldSpecified = value
                Me.RaisePropertyChanged("AlcolanidroLtVinacceSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property QtaKgFecceAgron() As Decimal
            Get
                Return Me.qtaKgFecceAgronField
            End Get
            Set
                Me.qtaKgFecceAgronField = value
                ' One of the optional decimals paired with a flag; the same value-plus-flag rule
                ' applies to each of them.
                Me.RaisePropertyChanged("QtaKgFecceAgron")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaKgFecceAgronSpecified() As Boolean
            Get
                Return Me.qtaKgFecceAgronFieldSpecified
            End Get
            Set
                Me.qtaKgFecceAgronFieldSpecified = value
                Me.RaisePropertyChanged("QtaKgFecceAgronSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property QtaKgFecceEnerg() As Decimal
            Get
                Return Me.qtaKgFecceEnergField
            End Get
            Set
                Me.qtaKgFecceEnergField = value
                Me.RaisePropertyChanged("QtaKgFecceEnerg")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaKgFecceEnergSpecified() As Boolean
            Get
                Return Me.qtaKgFecceEnergFieldSpecified
            End Get
            Set
                Me.qtaKgFecceEnergFieldSpecified = value
                ' Set to True by the serializer on input when the element is present, which lets a
                ' reader tell a received 0 from an absent quantity.
                Me.RaisePropertyChanged("QtaKgFecceEnergSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property QtaKgFecceAltroUso() As Decimal
            Get
                Return Me.qtaKgFecceAltroUsoField
            End Get
            Set
                Me.qtaKgFecceAltroUsoField = value
                Me.RaisePropertyChanged("QtaKgFecceAltroUso")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtaKgFecceAltroUsoSpecified() As Boolean
            Get
                Return Me.qtaKgFecceAltroUsoFieldSpecified
            End Get
            Set
                Me.qtaKgFecceAltroUsoFieldSpecified = value
                Me.RaisePropertyChanged("QtaKgFecceAltroUsoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
        Public Property AlcolanidroLtFecce() As Decimal
            Get
                Return Me.alcolanidroLtFecceField
            End Get
            Set
                Me.alcolanidroLtFecceField = value
                ' Assigning this value does not touch its flag, so a reset to 0 still goes out as
                ' a 0 element while the flag stays True.
                Me.RaisePropertyChanged("AlcolanidroLtFecce")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AlcolanidroLtFecceSpecified() As Boolean
            Get
                Return Me.alcolanidroLtFecceFieldSpecified
            End Get
            Set
                Me.alcolanidroLtFecceFieldSpecified = value
                Me.RaisePropertyChanged("AlcolanidroLtFecceSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
        Public Property PercUmidFecce() As Decimal
            Get
                Return Me.percUmidFecceField
            End Get
            Set
                Me.percUmidFecceField = value
                ' There is no range check here: any Decimal, negative values included, is stored
                ' and, if flagged, sent as given.
                Me.RaisePropertyChanged("PercUmidFecce")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PercUmidFecceSpecified() As Boolean
            Get
                Return Me.percUmidFecceFieldSpecified
            End Get
            Set
                Me.percUmidFecceFieldSpecified = value
                ' The last flag in the class. Together with the value, it controls the element
                ' placed at position 22, just before the array items.
                Me.RaisePropertyChanged("PercUmidFecceSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("DataUsoAlterComunicazioneDstt",Order:=23)>  _
        Public Property DataUsoAlterComunicazioneDstt() As DataUsoAlterComunicazioneDstt()
            Get
                ' The getter returns the stored array itself. Changing an element in place alters
                ' this object's state without raising PropertyChanged; only assigning a new array
                ' sends a notification.
                Return Me.dataUsoAlterComunicazioneDsttField
            End Get
            Set
                Me.dataUsoAlterComunicazioneDsttField = value
                Me.RaisePropertyChanged("DataUsoAlterComunicazioneDstt")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class keeps its own event and raise helper, and nothing forwards a child object's
        ''' notifications to its parent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class FlagTipoImpianto
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Typed as Object because it holds one of two unrelated detail classes, or Nothing. The
        ''' runtime type decides which element name is written.
        ''' </summary>
        Private itemField As Object
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("AltriImpianti",GetType(AltriImpiantiDettaglio),Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("PropriImpianti",GetType(PropriImpiantiDettaglio),Order:=0)>  _
        Public Property Item() As Object
            Get
                ' Callers must test the runtime type, for example TypeOf Item Is
                ' AltriImpiantiDettaglio, to know which branch was received.
                Return Me.itemField
            End Get
            Set
                ' The setter accepts any object. The serializer, however, maps only
                ' AltriImpiantiDettaglio to an AltriImpianti element and PropriImpiantiDettaglio
                ' to a PropriImpianti element; any other type makes serialization throw
                ' InvalidOperationException. On input, the element name chooses which class is
                ' created.
                Me.itemField = value
                ' A Nothing Item is allowed here and produces a FlagTipoImpianto element with no
                ' child.
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same delegate-copy pattern as in the classes above, for the same reason.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AltriImpiantiDettaglio
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Integer value with no range or allowed set enforced. Any Integer is stored and, when its
        ''' flag is True, serialized.
        ''' </summary>
        Private checkSpandAltroField As Integer
        
        ''' <summary>
        ''' Companion flag for CheckSpandAltro. While it is False the value is omitted, so an
        ''' AltriImpiantiDettaglio with all four flags False serializes as an AltriImpianti element
        ''' with no children.
        ''' </summary>
        Private checkSpandAltroFieldSpecified As Boolean
        
        Private checkCompostaggioField As Integer
        
        Private checkCompostaggioFieldSpecified As Boolean
        
        Private checkProduzioneEnergiaField As Integer
        
        Private checkProduzioneEnergiaFieldSpecified As Boolean
        
        Private checkAltroUsoField As Integer
        
        Private checkAltroUsoFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CheckSpandAltro() As Integer
            Get
                Return Me.checkSpandAltroField
            End Get
            Set
                Me.checkSpandAltroField = value
                ' Assigning the value alone leaves it out of the XML until
                ' CheckSpandAltroSpecified is also set to True.
                Me.RaisePropertyChanged("CheckSpandAltro")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CheckSpandAltroSpecified() As Boolean
            Get
                Return Me.checkSpandAltroFieldSpecified
            End Get
            Set
                Me.checkSpandAltroFieldSpecified = value
                ' On input, the serializer sets this to True only when a CheckSpandAltro element
                ' is present; otherwise it stays False.
                Me.RaisePropertyChanged("CheckSpandAltroSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property CheckCompostaggio() As Integer
            Get
                Return Me.checkCompostaggioField
            End Get
            Set
                Me.checkCompostaggioField = value
                ' Stored without validation. The element is emitted only while
                ' CheckCompostaggioSpecified is True.
                Me.RaisePropertyChanged("CheckCompostaggio")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CheckCompostaggioSpecified() As Boolean
            Get
                Return Me.checkCompostaggioFieldSpecified
            End Get
            Set
                Me.checkCompostaggioFieldSpecified = value
                ' Independent of the other three flags, so any combination of the four values can
                ' be sent.
                Me.RaisePropertyChanged("CheckCompostaggioSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CheckProduzioneEnergia() As Integer
            Get
                Return Me.checkProduzioneEnergiaField
            End Get
            Set
                Me.checkProduzioneEnergiaField = value
                ' Same rule as the other checks: setting CheckProduzioneEnergia to 0 with its flag
                ' True writes an explicit 0 element.
                Me.RaisePropertyChanged("CheckProduzioneEnergia")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CheckProduzioneEnergiaSpecified() As Boolean
            Get
                Return Me.checkProduzioneEnergiaFieldSpecified
            End Get
            Set
                Me.checkProduzioneEnergiaFieldSpecified = value
                ' When this flag is False, CheckProduzioneEnergia is left out even if it holds a
                ' nonzero value.
                Me.RaisePropertyChanged("CheckProduzioneEnergiaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property CheckAltroUso() As Integer
            Get
                Return Me.checkAltroUsoField
            End Get
            Set
                Me.checkAltroUsoField = value
                ' Last element in the sequence, Order 3. On output it follows the other three
                ' checks whenever it is flagged.
                Me.RaisePropertyChanged("CheckAltroUso")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CheckAltroUsoSpecified() As Boolean
            Get
                Return Me.checkAltroUsoFieldSpecified
            End Get
            Set
                Me.checkAltroUsoFieldSpecified = value
                ' Raises a notification under the Specified name, separate from the event for
                ' CheckAltroUso itself.
                Me.RaisePropertyChanged("CheckAltroUsoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' This event belongs to AltriImpiantiDettaglio alone. A FlagTipoImpianto holding this
        ''' object does not relay it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Runs only when at least one handler is attached. With no subscribers, setting
                ' any property here simply stores the value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
