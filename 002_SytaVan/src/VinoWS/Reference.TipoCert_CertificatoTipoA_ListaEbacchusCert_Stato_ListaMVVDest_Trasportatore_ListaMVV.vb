' Defines XmlSerializer data classes bound to the service schema's XML namespace, each holding one
' private field per XML element behind a public property. Every setter stores the new value first
' and then raises PropertyChanged with the property's own name, so listeners see each assignment,
' including repeats of the same value. XmlElement Order numbers fix the element sequence that is
' written and expected on reading. Boolean companions ending in Specified are hidden from the XML
' and decide whether optional elements are emitted. The classes share no state and carry no logic
' beyond storage and notification.
Imports System.ServiceModel
Imports SytaVan.NTSEnumTypes
Imports System.Xml
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace VinoWS

    ''' <summary>
    ''' Holds up to three certificate parts. TipoA is a class reference and is left out of the
    ''' output while it is Nothing. CertTipoB and CertTipoC are written only while their Specified
    ''' flags are True.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cooperazione.sian.it/schema/wsmrga/")> _
    <System.Diagnostics.DebuggerStepThrough()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")> _
    <System.SerializableAttribute()> _
    Public Class TipoCert
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private tipoAField As CertificatoTipoA
        
        Private certTipoBField As TipoCertCertTipoB
        
        ''' <summary>
        ''' False by default, so a new instance serializes without CertTipoB until a caller sets
        ''' CertTipoBSpecified.
        ''' </summary>
        Private certTipoBFieldSpecified As Boolean
        
        Private certTipoCField As TipoCertCertTipoC
        
        Private certTipoCFieldSpecified As Boolean
        
        ''' <summary>
        ''' Has no XmlElement attribute, so the property name itself becomes the element name.
        ''' </summary>
        Public Property TipoA() As CertificatoTipoA
            Get
                Return Me.tipoAField
            End Get
            Set
                ' The value is assigned before the notification so handlers that read TipoA see
                ' the new value. The event fires on every set, with no equality check.
                Me.tipoAField = value
                Me.RaisePropertyChanged("TipoA")
            End Set
        End Property
        
        Public Property CertTipoB() As TipoCertCertTipoB
            Get
                Return Me.certTipoBField
            End Get
            Set
                Me.certTipoBField = value
                Me.RaisePropertyChanged("CertTipoB")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer still reads it by naming
        ''' convention (member name plus Specified) to decide whether to write CertTipoB, and sets
        ''' it to True when it reads a CertTipoB element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CertTipoBSpecified() As Boolean
            Get
                Return Me.certTipoBFieldSpecified
            End Get
            Set
                ' Changing the flag raises its own notification, separate from CertTipoB, so a
                ' listener watching only the value does not see presence changes.
                Me.certTipoBFieldSpecified = value
                Me.RaisePropertyChanged("CertTipoBSpecified")
            End Set
        End Property
        
        Public Property CertTipoC() As TipoCertCertTipoC
            Get
                Return Me.certTipoCField
            End Get
            Set
                Me.certTipoCField = value
                Me.RaisePropertyChanged("CertTipoC")
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same rule as CertTipoBSpecified: assigning CertTipoC alone does not make it
        ''' appear in the output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CertTipoCSpecified() As Boolean
            Get
                Return Me.certTipoCFieldSpecified
            End Get
            Set
                Me.certTipoCFieldSpecified = value
                Me.RaisePropertyChanged("CertTipoCSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' VB generates a hidden PropertyChangedEvent delegate field for this event, and
        ''' RaisePropertyChanged reads that field.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived classes can notify for their own members. propertyName is passed
        ''' on unchecked and must match a real property name, or binding listeners will not react.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local before the test means a handler removed on another
            ' thread between the check and the call cannot turn the invocation into a call on
            ' Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing, and nothing happens.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread. An exception from a handler
                ' propagates out of the property setter after the field has already been updated.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' A type-A certificate: the CertTipoA body comes first (Order 0), followed by zero or more
    ''' ListaEbacchus entries (Order 1).
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cooperazione.sian.it/schema/wsmrga/")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")> _
    <System.SerializableAttribute()> _
    Public Class CertificatoTipoA
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private certTipoAField As CertificatoTipoACertTipoA
        
        ''' <summary>
        ''' Both Nothing and an empty array produce no ListaEbacchus elements on output.
        ''' </summary>
        Private listaEbacchusField() As ListaEbacchusCert
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property CertTipoA() As CertificatoTipoACertTipoA
            Get
                Return Me.certTipoAField
            End Get
            Set
                Me.certTipoAField = value
                Me.RaisePropertyChanged("CertTipoA")
            End Set
        End Property
        
        ''' <summary>
        ''' Using XmlElement rather than XmlArray writes each item as a sibling ListaEbacchus
        ''' element directly under the parent, with no wrapping list element. For example, two items
        ''' produce two consecutive ListaEbacchus elements after CertTipoA.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ListaEbacchus", Order:=1)> _
        Public Property ListaEbacchus() As ListaEbacchusCert()
            Get
                Return Me.listaEbacchusField
            End Get
            Set
                ' The array is stored by reference. Changing its items later raises no
                ' notification; only replacing the whole array does.
                Me.listaEbacchusField = value
                Me.RaisePropertyChanged("ListaEbacchus")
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
    ''' Wraps a single Codice string and serves as the item type of CertificatoTipoA.ListaEbacchus.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cooperazione.sian.it/schema/wsmrga/")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")> _
    <System.SerializableAttribute()> _
    Public Class ListaEbacchusCert
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codiceField As String
        
        ''' <summary>
        ''' While the value is Nothing, the Codice element is omitted. An empty string still writes
        ''' an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Codice() As String
            Get
                Return Me.codiceField
            End Get
            Set
                Me.codiceField = value
                Me.RaisePropertyChanged("Codice")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Uses the same copy-then-invoke pattern as the other classes. Each class keeps its own
        ''' copy because they share no base type.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Models an XML choice: one Object slot holds either a FlagUe or a StatoCert child, so only
    ''' one of the two can be present at a time.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cooperazione.sian.it/schema/wsmrga/")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")> _
    <System.SerializableAttribute()> _
    Public Class Stato
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private itemField As Object
        
        ''' <summary>
        ''' The serializer picks the element name from Item's runtime type: a StatoFlagUe value is
        ''' written as FlagUe and a String as StatoCert. Any other type makes serialization throw.
        ''' On reading, Item receives the value of whichever of the two elements appeared.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("FlagUe", GetType(StatoFlagUe), Order:=0)> _
        <System.Xml.Serialization.XmlElementAttribute("StatoCert", GetType(String), Order:=0)> _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                ' The setter does no type check, so an unsupported type is stored without
                ' complaint and fails only when the object is serialized.
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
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
    ''' One list entry with five ordered elements (Order 0 to 4): NumMVV, DataVal, StatoVal,
    ''' CUAASped and CodIcqrfSped.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cooperazione.sian.it/schema/wsmrga/")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")> _
    <System.SerializableAttribute()> _
    Public Class ListaMVVDest
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private numMVVField As String
        
        ''' <summary>
        ''' There is no Specified companion, so DataVal is always written. An unset field holds
        ''' Date's default, the first day of year 1, and goes out as 0001-01-01.
        ''' </summary>
        Private dataValField As Date
        
        Private statoValField As ListaMVVDestStatoVal
        
        Private cUAASpedField As CUAA
        
        Private codIcqrfSpedField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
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
        ''' DataType "date" maps to xs:date, so only the calendar part is written. A value set at
        ''' 14:30 goes out as its date alone and reads back at midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)> _
        Public Property DataVal() As Date
            Get
                Return Me.dataValField
            End Get
            Set
                Me.dataValField = value
                Me.RaisePropertyChanged("DataVal")
            End Set
        End Property
        
        ''' <summary>
        ''' Also has no Specified flag, so StatoVal is always emitted, holding its type's default
        ''' when never assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property StatoVal() As ListaMVVDestStatoVal
            Get
                Return Me.statoValField
            End Get
            Set
                Me.statoValField = value
                Me.RaisePropertyChanged("StatoVal")
            End Set
        End Property
        
        ''' <summary>
        ''' CUAASped is a class reference; while it is Nothing the element is omitted, while DataVal
        ''' and StatoVal above are always present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property CUAASped() As CUAA
            Get
                Return Me.cUAASpedField
            End Get
            Set
                Me.cUAASpedField = value
                Me.RaisePropertyChanged("CUAASped")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property CodIcqrfSped() As String
            Get
                Return Me.codIcqrfSpedField
            End Get
            Set
                Me.codIcqrfSpedField = value
                Me.RaisePropertyChanged("CodIcqrfSped")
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
    ''' Seven ordered elements (Order 0 to 6). Nome, Cognome and RagioneSociale are plain strings,
    ''' and nothing here ties their presence to TipoSoggetto, so each Nothing value is simply
    ''' omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cooperazione.sian.it/schema/wsmrga/")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")> _
    <System.SerializableAttribute()> _
    Public Class Trasportatore
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codiceTrasportatoreField As String
        
        Private codiceCUAAField As CUAA
        
        Private tipoSoggettoField As TrasportatoreTipoSoggetto
        
        Private nomeField As String
        
        Private cognomeField As String
        
        Private ragioneSocialeField As String
        
        Private indirizzoSedeField As Indirizzo
        
        ''' <summary>
        ''' Order values must stay unique within the class. Renumbering any of them changes the
        ''' element order sent to and expected from the service.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property CodiceTrasportatore() As String
            Get
                Return Me.codiceTrasportatoreField
            End Get
            Set
                Me.codiceTrasportatoreField = value
                Me.RaisePropertyChanged("CodiceTrasportatore")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property CodiceCUAA() As CUAA
            Get
                Return Me.codiceCUAAField
            End Get
            Set
                Me.codiceCUAAField = value
                Me.RaisePropertyChanged("CodiceCUAA")
            End Set
        End Property
        
        ''' <summary>
        ''' TipoSoggetto has no Specified companion, so unlike the strings around it the element is
        ''' always written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property TipoSoggetto() As TrasportatoreTipoSoggetto
            Get
                Return Me.tipoSoggettoField
            End Get
            Set
                Me.tipoSoggettoField = value
                Me.RaisePropertyChanged("TipoSoggetto")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property Nome() As String
            Get
                Return Me.nomeField
            End Get
            Set
                Me.nomeField = value
                Me.RaisePropertyChanged("Nome")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property Cognome() As String
            Get
                Return Me.cognomeField
            End Get
            Set
                Me.cognomeField = value
                Me.RaisePropertyChanged("Cognome")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property RagioneSociale() As String
            Get
                Return Me.ragioneSocialeField
            End Get
            Set
                Me.ragioneSocialeField = value
                Me.RaisePropertyChanged("RagioneSociale")
            End Set
        End Property
        
        ''' <summary>
        ''' IndirizzoSede is a nested Indirizzo object serialized as a child element. Changes made
        ''' inside that object raise no notification on this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
        Public Property IndirizzoSede() As Indirizzo
            Get
                Return Me.indirizzoSedeField
            End Get
            Set
                Me.indirizzoSedeField = value
                Me.RaisePropertyChanged("IndirizzoSede")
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
    ''' A fuller list entry: three optional dates, each paired with a Specified flag, interleaved
    ''' with always-present and nullable elements in Order 0 to 9.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cooperazione.sian.it/schema/wsmrga/")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")> _
    <System.SerializableAttribute()> _
    Public Class ListaMVV
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private numMVVField As String
        
        Private dataValField As Date
        
        ''' <summary>
        ''' Date cannot be Nothing, so presence is tracked in this flag. While it is False, DataVal
        ''' is left out even if dataValField holds a real date.
        ''' </summary>
        Private dataValFieldSpecified As Boolean
        
        Private dataAnnField As Date
        
        Private dataAnnFieldSpecified As Boolean
        
        Private statoValField As ListaMVVStatoVal
        
        Private cUAADestField As CUAA
        
        Private codIcqrfDestField As String
        
        Private identLocaleMVVField As String
        
        Private marcaTempField As String
        
        Private noteRicezField As String
        
        Private dataRicezField As Date
        
        Private dataRicezFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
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
        ''' Setting DataVal does not set DataValSpecified. Callers must set both, or the date is
        ''' silently dropped from the output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)> _
        Public Property DataVal() As Date
            Get
                Return Me.dataValField
            End Get
            Set
                Me.dataValField = value
                Me.RaisePropertyChanged("DataVal")
            End Set
        End Property
        
        ''' <summary>
        ''' On reading, the serializer sets this flag to True when a DataVal element is present. A
        ''' False value after deserialization means the element was absent and DataVal holds Date's
        ''' default.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DataValSpecified() As Boolean
            Get
                Return Me.dataValFieldSpecified
            End Get
            Set
                Me.dataValFieldSpecified = value
                Me.RaisePropertyChanged("DataValSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same pairing rule as DataVal: written only while DataAnnSpecified is True,
        ''' and only the date part is sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)> _
        Public Property DataAnn() As Date
            Get
                Return Me.dataAnnField
            End Get
            Set
                Me.dataAnnField = value
                Me.RaisePropertyChanged("DataAnn")
            End Set
        End Property
        
        ''' <summary>
        ''' Both this flag and DataAnn raise separate notifications, so setting the pair fires two
        ''' events in the order of the assignments.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DataAnnSpecified() As Boolean
            Get
                Return Me.dataAnnFieldSpecified
            End Get
            Set
                Me.dataAnnFieldSpecified = value
                Me.RaisePropertyChanged("DataAnnSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike the three dates, StatoVal has no Specified flag and is always written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property StatoVal() As ListaMVVStatoVal
            Get
                Return Me.statoValField
            End Get
            Set
                Me.statoValField = value
                Me.RaisePropertyChanged("StatoVal")
            End Set
        End Property
        
        ''' <summary>
        ''' CUAADest, a class reference, is omitted while Nothing; no flag is involved.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property CUAADest() As CUAA
            Get
                Return Me.cUAADestField
            End Get
            Set
                Me.cUAADestField = value
                Me.RaisePropertyChanged("CUAADest")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property CodIcqrfDest() As String
            Get
                Return Me.codIcqrfDestField
            End Get
            Set
                Me.codIcqrfDestField = value
                Me.RaisePropertyChanged("CodIcqrfDest")
            End Set
        End Property
        
        ''' <summary>
        ''' IdentLocaleMVV, MarcaTemp and NoteRicez need no flag: Nothing omits the element, while
        ''' an empty string writes an empty one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
        Public Property IdentLocaleMVV() As String
            Get
                Return Me.identLocaleMVVField
            End Get
            Set
                Me.identLocaleMVVField = value
                Me.RaisePropertyChanged("IdentLocaleMVV")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)> _
        Public Property MarcaTemp() As String
            Get
                Return Me.marcaTempField
            End Get
            Set
                Me.marcaTempField = value
                Me.RaisePropertyChanged("MarcaTemp")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)> _
        Public Property NoteRicez() As String
            Get
                Return Me.noteRicezField
            End Get
            Set
                Me.noteRicezField = value
                Me.RaisePropertyChanged("NoteRicez")
            End Set
        End Property
        
        ''' <summary>
        ''' Comes last in the sequence (Order 9) and follows the same Specified rule as DataVal and
        ''' DataAnn.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=9)> _
        Public Property DataRicez() As Date
            Get
                Return Me.dataRicezField
            End Get
            Set
                Me.dataRicezField = value
                Me.RaisePropertyChanged("DataRicez")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence is controlled here rather than by DataRicez itself, for example by setting
        ''' DataRicez and then setting this flag to True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DataRicezSpecified() As Boolean
            Get
                Return Me.dataRicezFieldSpecified
            End Get
            Set
                Me.dataRicezFieldSpecified = value
                Me.RaisePropertyChanged("DataRicezSpecified")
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
    ''' Pairs a CodiceTrasportatore string (Order 0) with an Esito of type Response (Order 1).
    ''' Either is omitted from the output while it is Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cooperazione.sian.it/schema/wsmrga/")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")> _
    <System.SerializableAttribute()> _
    Public Class TrasportatoreOutput
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codiceTrasportatoreField As String
        
        Private esitoField As Response
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property CodiceTrasportatore() As String
            Get
                Return Me.codiceTrasportatoreField
            End Get
            Set
                Me.codiceTrasportatoreField = value
                Me.RaisePropertyChanged("CodiceTrasportatore")
            End Set
        End Property
        
        ''' <summary>
        ''' Replacing Esito raises a notification. Changes made inside the Response object it points
        ''' to do not.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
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
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
