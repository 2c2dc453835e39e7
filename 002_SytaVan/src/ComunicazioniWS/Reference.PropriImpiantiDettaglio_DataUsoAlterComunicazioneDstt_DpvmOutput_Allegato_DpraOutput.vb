' Defines the data shapes that XmlSerializer reads and writes for one XML namespace. Wrappers and
' nested types: DpvmOutput and DpraOutput each pair a DatiGenerali element with a detail object,
' and the DPRA detail in turn holds an Allegato and a CommittenteOutput. Every property stores
' into a private field and then raises PropertyChanged with its own name, so bound views see each
' change. Optional value-type elements come with a companion Specified flag that decides whether
' the element is written at all. Option Strict Off lets implicit narrowing conversions and late
' binding compile in this file.
Option Strict Off

Namespace ComunicazioniWS

    ''' <summary>
    ''' Five integer check elements, each paired with a Specified flag. XmlSerializer matches a
    ''' public Boolean named after a member plus Specified: when the flag is False the element is
    ''' left out on write, and on read the flag is set True only if the element appeared. Setting a
    ''' value does not touch its flag, so a caller must set both. For example, CheckCompostaggio = 1
    ''' with CheckCompostaggioSpecified still False produces no CheckCompostaggio element.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType(Namespace:="http://cooperazione.sian.it/schema/wsmrgi/"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")> _
    Public Class PropriImpiantiDettaglio
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Integer defaults to 0, so an absent element and an explicit 0 look the same here; only
        ''' the Specified flag tells them apart.
        ''' </summary>
        Private checkSpandProprioField As Integer

        ''' <summary>
        ''' Defaults to False, so a new instance writes none of the optional check elements until
        ''' the flags are set.
        ''' </summary>
        Private checkSpandProprioFieldSpecified As Boolean

        Private checkSpandAltroField As Integer

        Private checkSpandAltroFieldSpecified As Boolean

        Private checkCompostaggioField As Integer

        Private checkCompostaggioFieldSpecified As Boolean

        Private checkProduzioneEnergiaField As Integer

        Private checkProduzioneEnergiaFieldSpecified As Boolean

        Private checkAltroUsoField As Integer

        Private checkAltroUsoFieldSpecified As Boolean

        ''' <summary>
        ''' Order fixes the element sequence on write and the expected sequence on read; the five
        ''' check elements go out in Order 0 through 4 as declared.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property CheckSpandProprio() As Integer
            Get
                Return Me.checkSpandProprioField
            End Get
            Set(value As Integer)
                Me.checkSpandProprioField = value
                ' Raised on every assignment, even when the new value equals the old one, so
                ' listeners may get repeated notifications for the same value.
                Me.RaisePropertyChanged("CheckSpandProprio")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; the serializer still finds and uses it
        ''' because its name matches CheckSpandProprio plus Specified.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CheckSpandProprioSpecified() As Boolean
            Get
                Return Me.checkSpandProprioFieldSpecified
            End Get
            Set(value As Boolean)
                Me.checkSpandProprioFieldSpecified = value
                ' The flag change is reported under its own name, so a binding to the flag updates
                ' independently of the value it guards.
                Me.RaisePropertyChanged("CheckSpandProprioSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Written second, after CheckSpandProprio, and only when CheckSpandAltroSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property CheckSpandAltro() As Integer
            Get
                Return Me.checkSpandAltroField
            End Get
            Set(value As Integer)
                Me.checkSpandAltroField = value
                Me.RaisePropertyChanged("CheckSpandAltro")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CheckSpandAltroSpecified() As Boolean
            Get
                Return Me.checkSpandAltroFieldSpecified
            End Get
            Set(value As Boolean)
                Me.checkSpandAltroFieldSpecified = value
                Me.RaisePropertyChanged("CheckSpandAltroSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property CheckCompostaggio() As Integer
            Get
                Return Me.checkCompostaggioField
            End Get
            Set(value As Integer)
                Me.checkCompostaggioField = value
                Me.RaisePropertyChanged("CheckCompostaggio")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CheckCompostaggioSpecified() As Boolean
            Get
                Return Me.checkCompostaggioFieldSpecified
            End Get
            Set(value As Boolean)
                Me.checkCompostaggioFieldSpecified = value
                Me.RaisePropertyChanged("CheckCompostaggioSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property CheckProduzioneEnergia() As Integer
            Get
                Return Me.checkProduzioneEnergiaField
            End Get
            Set(value As Integer)
                Me.checkProduzioneEnergiaField = value
                Me.RaisePropertyChanged("CheckProduzioneEnergia")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CheckProduzioneEnergiaSpecified() As Boolean
            Get
                Return Me.checkProduzioneEnergiaFieldSpecified
            End Get
            Set(value As Boolean)
                Me.checkProduzioneEnergiaFieldSpecified = value
                Me.RaisePropertyChanged("CheckProduzioneEnergiaSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Last of the five ordered elements; like the others it is omitted unless
        ''' CheckAltroUsoSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property CheckAltroUso() As Integer
            Get
                Return Me.checkAltroUsoField
            End Get
            Set(value As Integer)
                Me.checkAltroUsoField = value
                Me.RaisePropertyChanged("CheckAltroUso")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CheckAltroUsoSpecified() As Boolean
            Get
                Return Me.checkAltroUsoFieldSpecified
            End Get
            Set(value As Boolean)
                Me.checkAltroUsoFieldSpecified = value
                Me.RaisePropertyChanged("CheckAltroUsoSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Declared to satisfy INotifyPropertyChanged; each class here repeats this event and its
        ''' raiser rather than sharing a base type.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so a derived class can raise notifications through the same path the setters
        ''' use.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters work on instances
            ' nobody listens to; the sender passed is always this instance.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds a single date element. DataType "date" makes XmlSerializer write only the calendar
    ''' part (yyyy-MM-dd) and drop any time of day. There is no Specified flag, so the element is
    ''' always written; an instance never assigned writes Date's default, the first day of year 1.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType(Namespace:="http://cooperazione.sian.it/schema/wsmrgi/"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")> _
    Public Class DataUsoAlterComunicazioneDstt
        Implements System.ComponentModel.INotifyPropertyChanged

        Private dataUsoAlterField As Date

        ''' <summary>
        ''' With DataType "date", a value such as 14:30 on a given day round-trips as midnight of
        ''' that day.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=0)> _
        Public Property DataUsoAlter() As Date
            Get
                Return Me.dataUsoAlterField
            End Get
            Set(value As Date)
                Me.dataUsoAlterField = value
                Me.RaisePropertyChanged("DataUsoAlter")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Detail of a DPVM communication, mixing required and optional elements. Reference-typed
    ''' members (the strings and CommittenteOutput) are omitted when Nothing. Value types with a
    ''' Specified flag are written only when flagged. DataPreparazione and TipoProdDpvm have no flag
    ''' and are always written, as default values if never set. Elements appear in Order 0 to 13.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType(Namespace:="http://cooperazione.sian.it/schema/wsmrgi/"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")> _
    Public Class ComunicazioneDpvmOutput
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codComunicazioneField As String

        ''' <summary>
        ''' No Specified flag, so this date is always serialized; leaving it unset writes the first
        ''' day of year 1.
        ''' </summary>
        Private dataPreparazioneField As Date

        Private oraPreparazioneField As Integer

        Private oraPreparazioneFieldSpecified As Boolean

        Private tipoProdDpvmField As Integer

        Private codDoigField As String

        ''' <summary>
        ''' Decimal keeps exact quantities; the paired flag is what separates "not given" from a
        ''' real 0.
        ''' </summary>
        Private qtaKgSaccarosioField As Decimal

        Private qtaKgSaccarosioFieldSpecified As Boolean

        Private qtaLtAlcolField As Decimal

        Private qtaLtAlcolFieldSpecified As Boolean

        Private qtaLtAcquaviteField As Decimal

        Private qtaLtAcquaviteFieldSpecified As Boolean

        Private flagAromatizzantiField As Integer

        Private flagAromatizzantiFieldSpecified As Boolean

        Private flagColorantiField As Integer

        Private flagColorantiFieldSpecified As Boolean

        Private altro1Field As String

        Private altro2Field As String

        Private altro3Field As String

        Private committenteOutputField As CommittenteOutput

        ''' <summary>
        ''' First element; when left Nothing it is simply absent from the output rather than written
        ''' empty.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property CodComunicazione() As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set(value As String)
                Me.codComunicazioneField = value
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property

        ''' <summary>
        ''' Serialized with date-only precision, so any time component is lost; the time of
        ''' preparation travels separately in OraPreparazione.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)> _
        Public Property DataPreparazione() As Date
            Get
                Return Me.dataPreparazioneField
            End Get
            Set(value As Date)
                Me.dataPreparazioneField = value
                Me.RaisePropertyChanged("DataPreparazione")
            End Set
        End Property

        ''' <summary>
        ''' Written only when OraPreparazioneSpecified is True; after reading, a False flag means
        ''' the element was missing and this holds 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property OraPreparazione() As Integer
            Get
                Return Me.oraPreparazioneField
            End Get
            Set(value As Integer)
                Me.oraPreparazioneField = value
                Me.RaisePropertyChanged("OraPreparazione")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property OraPreparazioneSpecified() As Boolean
            Get
                Return Me.oraPreparazioneFieldSpecified
            End Get
            Set(value As Boolean)
                Me.oraPreparazioneFieldSpecified = value
                Me.RaisePropertyChanged("OraPreparazioneSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Has no Specified companion, so it is always emitted; an unset instance sends 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property TipoProdDpvm() As Integer
            Get
                Return Me.tipoProdDpvmField
            End Get
            Set(value As Integer)
                Me.tipoProdDpvmField = value
                Me.RaisePropertyChanged("TipoProdDpvm")
            End Set
        End Property

        ''' <summary>
        ''' String element at Order 4; Nothing omits it, while an empty string still writes an empty
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property CodDoig() As String
            Get
                Return Me.codDoigField
            End Get
            Set(value As String)
                Me.codDoigField = value
                Me.RaisePropertyChanged("CodDoig")
            End Set
        End Property

        ''' <summary>
        ''' Optional quantity; set QtaKgSaccarosioSpecified to True together with the value or the
        ''' quantity will not be sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property QtaKgSaccarosio() As Decimal
            Get
                Return Me.qtaKgSaccarosioField
            End Get
            Set(value As Decimal)
                Me.qtaKgSaccarosioField = value
                Me.RaisePropertyChanged("QtaKgSaccarosio")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property QtaKgSaccarosioSpecified() As Boolean
            Get
                Return Me.qtaKgSaccarosioFieldSpecified
            End Get
            Set(value As Boolean)
                Me.qtaKgSaccarosioFieldSpecified = value
                Me.RaisePropertyChanged("QtaKgSaccarosioSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Same optional pattern as QtaKgSaccarosio, at Order 6.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
        Public Property QtaLtAlcol() As Decimal
            Get
                Return Me.qtaLtAlcolField
            End Get
            Set(value As Decimal)
                Me.qtaLtAlcolField = value
                Me.RaisePropertyChanged("QtaLtAlcol")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property QtaLtAlcolSpecified() As Boolean
            Get
                Return Me.qtaLtAlcolFieldSpecified
            End Get
            Set(value As Boolean)
                Me.qtaLtAlcolFieldSpecified = value
                Me.RaisePropertyChanged("QtaLtAlcolSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Same optional pattern, at Order 7.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)> _
        Public Property QtaLtAcquavite() As Decimal
            Get
                Return Me.qtaLtAcquaviteField
            End Get
            Set(value As Decimal)
                Me.qtaLtAcquaviteField = value
                Me.RaisePropertyChanged("QtaLtAcquavite")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property QtaLtAcquaviteSpecified() As Boolean
            Get
                Return Me.qtaLtAcquaviteFieldSpecified
            End Get
            Set(value As Boolean)
                Me.qtaLtAcquaviteFieldSpecified = value
                Me.RaisePropertyChanged("QtaLtAcquaviteSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Integer flag element, written only when FlagAromatizzantiSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)> _
        Public Property FlagAromatizzanti() As Integer
            Get
                Return Me.flagAromatizzantiField
            End Get
            Set(value As Integer)
                Me.flagAromatizzantiField = value
                Me.RaisePropertyChanged("FlagAromatizzanti")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FlagAromatizzantiSpecified() As Boolean
            Get
                Return Me.flagAromatizzantiFieldSpecified
            End Get
            Set(value As Boolean)
                Me.flagAromatizzantiFieldSpecified = value
                Me.RaisePropertyChanged("FlagAromatizzantiSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Integer flag element at Order 9, governed by FlagColorantiSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)> _
        Public Property FlagColoranti() As Integer
            Get
                Return Me.flagColorantiField
            End Get
            Set(value As Integer)
                Me.flagColorantiField = value
                Me.RaisePropertyChanged("FlagColoranti")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FlagColorantiSpecified() As Boolean
            Get
                Return Me.flagColorantiFieldSpecified
            End Get
            Set(value As Boolean)
                Me.flagColorantiFieldSpecified = value
                Me.RaisePropertyChanged("FlagColorantiSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Altro1 to Altro3 are three optional strings at Order 10 to 12; each is omitted
        ''' independently when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)> _
        Public Property Altro1() As String
            Get
                Return Me.altro1Field
            End Get
            Set(value As String)
                Me.altro1Field = value
                Me.RaisePropertyChanged("Altro1")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)> _
        Public Property Altro2() As String
            Get
                Return Me.altro2Field
            End Get
            Set(value As String)
                Me.altro2Field = value
                Me.RaisePropertyChanged("Altro2")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=12)> _
        Public Property Altro3() As String
            Get
                Return Me.altro3Field
            End Get
            Set(value As String)
                Me.altro3Field = value
                Me.RaisePropertyChanged("Altro3")
            End Set
        End Property

        ''' <summary>
        ''' Nested element at the last position, Order 13; when Nothing the element is omitted, and
        ''' when set it is serialized through its own type's XML mapping.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)> _
        Public Property CommittenteOutput() As CommittenteOutput
            Get
                Return Me.committenteOutputField
            End Get
            Set(value As CommittenteOutput)
                Me.committenteOutputField = value
                Me.RaisePropertyChanged("CommittenteOutput")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Top-level DPVM output, holding two child elements in order: the general data first, then the
    ''' DPVM detail. Either child left Nothing is omitted from the XML.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType(Namespace:="http://cooperazione.sian.it/schema/wsmrgi/"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")> _
    Public Class DpvmOutput
        Implements System.ComponentModel.INotifyPropertyChanged

        Private datiGeneraliComunicazioneField As DatiGenerali

        ''' <summary>
        ''' Shares the ComunicazioneDpvmOutput instance by reference, so changes made to that object
        ''' later are seen through this wrapper, but they raise only the detail object's own
        ''' PropertyChanged, not this one's.
        ''' </summary>
        Private dettaglioComunicazioneDpvmField As ComunicazioneDpvmOutput

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property DatiGeneraliComunicazione() As DatiGenerali
            Get
                Return Me.datiGeneraliComunicazioneField
            End Get
            Set(value As DatiGenerali)
                Me.datiGeneraliComunicazioneField = value
                Me.RaisePropertyChanged("DatiGeneraliComunicazione")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property DettaglioComunicazioneDpvm() As ComunicazioneDpvmOutput
            Get
                Return Me.dettaglioComunicazioneDpvmField
            End Get
            Set(value As ComunicazioneDpvmOutput)
                Me.dettaglioComunicazioneDpvmField = value
                Me.RaisePropertyChanged("DettaglioComunicazioneDpvm")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Detail of a DPRA communication. CodComunicazione, DocumentoTecnico and CommittenteOutput are
    ''' reference types omitted when Nothing. AnnoCampagna and TipoProdDpra have no Specified flag,
    ''' so both are always written, as 0 if never assigned.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType(Namespace:="http://cooperazione.sian.it/schema/wsmrgi/"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")> _
    Public Class ComunicazioneDpraOutput
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codComunicazioneField As String

        Private annoCampagnaField As Integer

        Private tipoProdDpraField As Integer

        Private documentoTecnicoField As Allegato

        Private committenteOutputField As CommittenteOutput

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property CodComunicazione() As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set(value As String)
                Me.codComunicazioneField = value
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property

        ''' <summary>
        ''' No Specified flag, so a missing element on read and an explicit 0 both leave 0 here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property AnnoCampagna() As Integer
            Get
                Return Me.annoCampagnaField
            End Get
            Set(value As Integer)
                Me.annoCampagnaField = value
                Me.RaisePropertyChanged("AnnoCampagna")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property TipoProdDpra() As Integer
            Get
                Return Me.tipoProdDpraField
            End Get
            Set(value As Integer)
                Me.tipoProdDpraField = value
                Me.RaisePropertyChanged("TipoProdDpra")
            End Set
        End Property

        ''' <summary>
        ''' Holds the attached technical document; the file content itself lives in
        ''' Allegato.FileDocuTec as base64 text in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property DocumentoTecnico() As Allegato
            Get
                Return Me.documentoTecnicoField
            End Get
            Set(value As Allegato)
                Me.documentoTecnicoField = value
                Me.RaisePropertyChanged("DocumentoTecnico")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property CommittenteOutput() As CommittenteOutput
            Get
                Return Me.committenteOutputField
            End Get
            Set(value As CommittenteOutput)
                Me.committenteOutputField = value
                Me.RaisePropertyChanged("CommittenteOutput")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Carries an attachment as raw bytes plus a type string. The bytes travel as base64 text, so
    ''' every 3 bytes become 4 characters on the wire, with padding for a final partial group.
    ''' Elements keep the property names exactly, so the second one is written as lower-case
    ''' tipoAllegato.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType(Namespace:="http://cooperazione.sian.it/schema/wsmrgi/"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")> _
    Public Class Allegato
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds whatever array the caller assigned; nothing here copies it.
        ''' </summary>
        Private fileDocuTecField As Byte()

        Private tipoAllegatoField As String

        ''' <summary>
        ''' DataType base64Binary makes the serializer encode on write and decode on read; a Nothing
        ''' array omits the element, while an empty array writes an empty one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=0)> _
        Public Property FileDocuTec() As Byte()
            Get
                Return Me.fileDocuTecField
            End Get
            Set(value As Byte())
                ' Stores the caller's array reference, so later edits to that array change this
                ' attachment without raising PropertyChanged.
                Me.fileDocuTecField = value
                Me.RaisePropertyChanged("FileDocuTec")
            End Set
        End Property

        ''' <summary>
        ''' The lower-case name is used as the XML element name and as the notification name, so
        ''' bindings and any code reading the XML must use tipoAllegato exactly.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property tipoAllegato() As String
            Get
                Return Me.tipoAllegatoField
            End Get
            Set(value As String)
                Me.tipoAllegatoField = value
                Me.RaisePropertyChanged("tipoAllegato")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Top-level DPRA output, mirroring DpvmOutput: the general data element followed by the DPRA
    ''' detail, each omitted when Nothing.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType(Namespace:="http://cooperazione.sian.it/schema/wsmrgi/"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")> _
    Public Class DpraOutput
        Implements System.ComponentModel.INotifyPropertyChanged

        Private datiGeneraliComunicazioneField As DatiGenerali

        Private dettaglioComunicazioneDpraField As ComunicazioneDpraOutput

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property DatiGeneraliComunicazione() As DatiGenerali
            Get
                Return Me.datiGeneraliComunicazioneField
            End Get
            Set(value As DatiGenerali)
                Me.datiGeneraliComunicazioneField = value
                Me.RaisePropertyChanged("DatiGeneraliComunicazione")
            End Set
        End Property

        ''' <summary>
        ''' Order 1 places the detail after the general data; a reader expecting the reverse
        ''' sequence would not match this layout.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property DettaglioComunicazioneDpra() As ComunicazioneDpraOutput
            Get
                Return Me.dettaglioComunicazioneDpraField
            End Get
            Set(value As ComunicazioneDpraOutput)
                Me.dettaglioComunicazioneDpraField = value
                Me.RaisePropertyChanged("DettaglioComunicazioneDpra")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same notification path as every other type here; it fires for assignments to this
        ''' wrapper's two properties, not for changes inside the nested objects.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
