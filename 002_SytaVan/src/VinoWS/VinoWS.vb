' Plain data classes that the XmlSerializer turns into the XML of SOAP messages and reads back
' from it: a credentials block and several payload types built from strings, integers, date-only
' values, decimals and byte arrays. Each class keeps one private field per property. Every setter
' stores the value and then calls its own RaisePropertyChanged, so bound listeners hear of each
' assignment. XmlElement Order numbers fix the sequence of child elements on the wire, and each
' XmlType namespace ties a class to its schema. Classes nest only through properties typed as
' other classes here, such as Varieta holding a Cod_Valore, or through the Item choice.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace VinoWS

    ''' <summary>
    ''' Carries username, password and nomeServizio as one credentials block in its own schema
    ''' namespace, separate from the namespace the payload classes below share. GeneratedCode,
    ''' DebuggerStepThrough and DesignerCategory only affect tooling: the debugger steps over these
    ''' members and the designer opens the class as code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
    Public Class SOAPAutenticazione
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A Nothing value here makes the serializer leave the username element out entirely,
        ''' because the element is not marked nullable.
        ''' </summary>
        Private usernameField As String

        Private passwordField As String

        Private nomeServizioField As String

        ''' <summary>
        ''' Form Unqualified writes this child without the parent type's namespace, so it appears as
        ''' a bare username element inside a namespaced parent; Order 0 puts it before password and
        ''' nomeServizio.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
                ' The event fires on every assignment, even one that stores the same value again,
                ' because the setter never compares the old and new values.
                Me.RaisePropertyChanged("username")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
                Me.RaisePropertyChanged("password")
            End Set
        End Property

        ''' <summary>
        ''' Order 2 makes nomeServizio the last child of the credentials block; the receiving schema
        ''' expects this exact sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nomeServizio() As String
            Get
                Return Me.nomeServizioField
            End Get
            Set
                Me.nomeServizioField = value
                Me.RaisePropertyChanged("nomeServizio")
            End Set
        End Property

        ''' <summary>
        ''' Declared here to satisfy INotifyPropertyChanged; every class below repeats the same
        ''' event and raiser rather than sharing a base class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters work on a fresh instance
        ''' before any binding; Protected lets a derived class announce its own properties the same
        ''' way.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Four text codes written in the order CategoriaProdMonte, Classificazione, CodDeno4, Varieta.
    ''' Unlike the credentials class, its elements take the default qualified form and so inherit
    ''' the type's namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class DettaglioProdAttoDiventare
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private categoriaProdMonteField As String

        Private classificazioneField As String

        Private codDeno4Field As String

        Private varietaField As String

        ''' <summary>
        ''' Order values must be unique and present on every element of a class: the XmlSerializer
        ''' rejects a type where some elements carry Order and others do not, so a new property here
        ''' needs Order 4.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CategoriaProdMonte() As String
            Get
                Return Me.categoriaProdMonteField
            End Get
            Set
                Me.categoriaProdMonteField = value
                Me.RaisePropertyChanged("CategoriaProdMonte")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Classificazione() As String
            Get
                Return Me.classificazioneField
            End Get
            Set
                Me.classificazioneField = value
                Me.RaisePropertyChanged("Classificazione")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CodDeno4() As String
            Get
                Return Me.codDeno4Field
            End Get
            Set
                Me.codDeno4Field = value
                Me.RaisePropertyChanged("CodDeno4")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Varieta() As String
            Get
                Return Me.varietaField
            End Get
            Set
                Me.varietaField = value
                Me.RaisePropertyChanged("Varieta")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Two integers, an optional date and a byte array, written in that order; only the date can be
    ''' absent from the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class DichAnnullaOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The integers have no Specified companion, so they are always written; a value never set
        ''' goes out as 0.
        ''' </summary>
        Private annoCampagnaField As Integer

        Private numeroDichiarazioneField As Integer

        Private dataAnnullamentoField As Date

        ''' <summary>
        ''' A Date cannot be Nothing, so this Boolean is the only record of whether the date exists
        ''' in the XML.
        ''' </summary>
        Private dataAnnullamentoFieldSpecified As Boolean

        Private filePdfField As Byte()

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property AnnoCampagna() As Integer
            Get
                Return Me.annoCampagnaField
            End Get
            Set
                Me.annoCampagnaField = value
                Me.RaisePropertyChanged("AnnoCampagna")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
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
        ''' DataType date keeps only the calendar part: a value holding 14:30 is written as the date
        ''' alone and reads back at midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DataAnnullamento() As Date
            Get
                Return Me.dataAnnullamentoField
            End Get
            Set
                Me.dataAnnullamentoField = value
                Me.RaisePropertyChanged("DataAnnullamento")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML, while the serializer still honours the
        ''' Specified suffix: DataAnnullamento is written only when this is True, and reading sets
        ''' it True when the element is present. Setting DataAnnullamento does not touch this flag,
        ''' so code that fills the date must also set it True or the date is silently dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DataAnnullamentoSpecified() As Boolean
            Get
                Return Me.dataAnnullamentoFieldSpecified
            End Get
            Set
                Me.dataAnnullamentoFieldSpecified = value
                Me.RaisePropertyChanged("DataAnnullamentoSpecified")
            End Set
        End Property

        ''' <summary>
        ''' base64Binary encodes the bytes as text, four characters per started group of three
        ''' bytes: a 3-byte array becomes 4 characters, a 4-byte array 8 with padding. Nothing omits
        ''' the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=3)>  _
        Public Property FilePdf() As Byte()
            Get
                Return Me.filePdfField
            End Get
            Set
                Me.filePdfField = value
                Me.RaisePropertyChanged("FilePdf")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Two date-only values in the order DataInizio then DataFine. Nothing here checks that the
    ''' start is not after the end, and both are always written, as Date.MinValue when never set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class Periodo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private dataInizioField As Date

        Private dataFineField As Date

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=0)>  _
        Public Property DataInizio() As Date
            Get
                Return Me.dataInizioField
            End Get
            Set
                Me.dataInizioField = value
                Me.RaisePropertyChanged("DataInizio")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)>  _
        Public Property DataFine() As Date
            Get
                Return Me.dataFineField
            End Get
            Set
                Me.dataFineField = value
                Me.RaisePropertyChanged("DataFine")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Three search keys in the order CodAoo, NumProtocollo, AnnoProtocollo. The number is text, so
    ''' leading zeros or letters survive the round trip, while the year is an Integer that is always
    ''' sent, as 0 when unset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class ProtocolloRicerca
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codAooField As String

        Private numProtocolloField As String

        Private annoProtocolloField As Integer

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodAoo() As String
            Get
                Return Me.codAooField
            End Get
            Set
                Me.codAooField = value
                Me.RaisePropertyChanged("CodAoo")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NumProtocollo() As String
            Get
                Return Me.numProtocolloField
            End Get
            Set
                Me.numProtocolloField = value
                Me.RaisePropertyChanged("NumProtocollo")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property AnnoProtocollo() As Integer
            Get
                Return Me.annoProtocolloField
            End Get
            Set
                ' A year of 0 is indistinguishable on the wire from a year that was never set,
                ' since no Specified flag exists for it.
                Me.annoProtocolloField = value
                Me.RaisePropertyChanged("AnnoProtocollo")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Shares NumProtocollo with ProtocolloRicerca but adds a date-only DataProtocollo and PDF
    ''' bytes. The two are unrelated types with no conversion between them in this code, so moving
    ''' data across means copying field by field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class Protocollo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private dataProtocolloField As Date

        Private numProtocolloField As String

        Private filePdfComunicazioneField As Byte()

        ''' <summary>
        ''' Always written, with any time of day dropped by DataType date, as in DichAnnullaOutput.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=0)>  _
        Public Property DataProtocollo() As Date
            Get
                Return Me.dataProtocolloField
            End Get
            Set
                Me.dataProtocolloField = value
                Me.RaisePropertyChanged("DataProtocollo")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NumProtocollo() As String
            Get
                Return Me.numProtocolloField
            End Get
            Set
                Me.numProtocolloField = value
                Me.RaisePropertyChanged("NumProtocollo")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=2)>  _
        Public Property FilePdfComunicazione() As Byte()
            Get
                Return Me.filePdfComunicazioneField
            End Get
            Set
                Me.filePdfComunicazioneField = value
                Me.RaisePropertyChanged("FilePdfComunicazione")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Five elements in fixed order. Varieta is a nested Cod_Valore, so it serializes as a Varieta
    ''' element wrapping a Codice child rather than as plain text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class ProdottoAttoDiventareArricchimento
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codCategoriaField As String

        Private codClassificazioneField As String

        Private codDopIgpField As String

        ''' <summary>
        ''' Holds a reference, so assigning one Cod_Valore to two products makes a change through
        ''' one visible in the other. PropertyChanged here fires only when the reference is
        ''' replaced, not when its Codice changes.
        ''' </summary>
        Private varietaField As Cod_Valore

        Private qtaField As Decimal

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodCategoria() As String
            Get
                Return Me.codCategoriaField
            End Get
            Set
                Me.codCategoriaField = value
                Me.RaisePropertyChanged("CodCategoria")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property CodClassificazione() As String
            Get
                Return Me.codClassificazioneField
            End Get
            Set
                Me.codClassificazioneField = value
                Me.RaisePropertyChanged("CodClassificazione")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CodDopIgp() As String
            Get
                Return Me.codDopIgpField
            End Get
            Set
                Me.codDopIgpField = value
                Me.RaisePropertyChanged("CodDopIgp")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Varieta() As Cod_Valore
            Get
                Return Me.varietaField
            End Get
            Set
                Me.varietaField = value
                Me.RaisePropertyChanged("Varieta")
            End Set
        End Property

        ''' <summary>
        ''' Qta goes through invariant formatting, so 12.5 is written with a dot whatever the thread
        ''' culture; no rounding or range check happens here, and it is sent as 0 when never set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Qta() As Decimal
            Get
                Return Me.qtaField
            End Get
            Set
                Me.qtaField = value
                Me.RaisePropertyChanged("Qta")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Wraps a single Codice string in its own element so it can appear as a typed child of other
    ''' classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class Cod_Valore
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codiceField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds exactly one of two alternatives in Item; the serializer chooses the element name from
    ''' the runtime type of the stored value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Public Class ArricchimentoDesignProdMonte
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private itemField As Object

        ''' <summary>
        ''' Both attributes share Order 0 because they are alternatives for one position: an
        ''' AardDesignProd1 is written as ArricchimentoProdAARD and a ProdottoARMC1 as
        ''' ArricchimentoProdARMC, and reading maps each name back to its type. Any other type in
        ''' Item makes serialization throw InvalidOperationException; Nothing omits the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ArricchimentoProdAARD", GetType(AardDesignProd1), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("ArricchimentoProdARMC", GetType(ProdottoARMC1), Order:=0)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                ' Item is typed Object, so listeners and callers have to test the runtime type
                ' before casting to either alternative.
                Me.RaisePropertyChanged("Item")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
