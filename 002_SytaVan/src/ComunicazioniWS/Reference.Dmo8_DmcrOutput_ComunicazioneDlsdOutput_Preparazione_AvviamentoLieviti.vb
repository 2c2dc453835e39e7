' Defines the XML message shapes that a web service exchanges for three kinds of communication:
' Dmo8, Dmcr and Dlsd. Each pairs general data with a detail object. XmlSerializer walks these
' classes from an outer wrapper (Dmo8Output or DmcrOutput) down through the detail types. It
' writes each property as a child element in the sequence fixed by its Order value, under the XML
' namespace declared on every class. Every class also implements INotifyPropertyChanged, and every
' setter stores the value and then raises PropertyChanged with the property's name. Listeners
' therefore see each assignment, including the ones the serializer makes while reading a message.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace ComunicazioniWS
    
    ''' <summary>
    ''' Outer element of a Dmo8 message. DatiGeneraliComunicazione is written first (Order 0) and
    ''' DettaglioComunicazioneDmo8 second (Order 1), so swapping the two Order values swaps the
    ''' element sequence in the XML produced.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class Dmo8Output
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Starts as Nothing; while it stays Nothing, XmlSerializer writes no
        ''' DatiGeneraliComunicazione element at all rather than an empty one.
        ''' </summary>
        Private datiGeneraliComunicazioneField As DatiGenerali
        
        Private dettaglioComunicazioneDmo8Field As ComunicazioneDmo8
        
        ''' <summary>
        ''' XmlSerializer requires Order on every serialized member of a class once any member uses
        ''' it, so a property added here must also get an Order value that does not clash with the
        ''' existing ones.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DatiGeneraliComunicazione() As DatiGenerali
            Get
                Return Me.datiGeneraliComunicazioneField
            End Get
            Set
                ' The field is written before the event fires, so a handler that reads the
                ' property back already sees the new value. Nothing compares the old and new
                ' values, so assigning the same reference again still raises the event.
                Me.datiGeneraliComunicazioneField = value
                Me.RaisePropertyChanged("DatiGeneraliComunicazione")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DettaglioComunicazioneDmo8() As ComunicazioneDmo8
            Get
                Return Me.dettaglioComunicazioneDmo8Field
            End Get
            Set
                Me.dettaglioComunicazioneDmo8Field = value
                Me.RaisePropertyChanged("DettaglioComunicazioneDmo8")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers attach here; the event arguments carry only the property name, so a listener
        ''' that needs the new value must read it back from the sender.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that derived classes can raise the same event for their own properties. The
        ''' string passed in must match the property name exactly, because listeners filter on that
        ''' text and renaming a property without updating its literal silently breaks them.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setting properties before
            ' anyone subscribes, as happens while deserializing, raises no error.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Detail of a Dmo8 message: a CodComunicazione string, an AnnoCampagna integer, a QtaMosti
    ''' decimal and a repeated list of VasoVinarioMultiComunicazioneDmo8 entries, in that element
    ''' order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComunicazioneDmo8
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codComunicazioneField As String
        
        ''' <summary>
        ''' Integer fields have no companion flag telling the serializer whether they were set, so
        ''' AnnoCampagna is always written, as 0 when never assigned.
        ''' </summary>
        Private annoCampagnaField As Integer
        
        ''' <summary>
        ''' Like AnnoCampagna, always serialized; an unassigned QtaMosti is written as 0, and the
        ''' reader cannot tell that apart from a real zero.
        ''' </summary>
        Private qtaMostiField As Decimal
        
        ''' <summary>
        ''' When Nothing or empty, no VasoVinarioMultiComunicazioneDmo8 elements are written for
        ''' this detail.
        ''' </summary>
        Private vasoVinarioMultiComunicazioneDmo8Field() As VasoVinarioMultiComunicazioneDmo8
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodComunicazione() As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set
                Me.codComunicazioneField = value
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property AnnoCampagna() As Integer
            Get
                Return Me.annoCampagnaField
            End Get
            Set
                Me.annoCampagnaField = value
                Me.RaisePropertyChanged("AnnoCampagna")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property QtaMosti() As Decimal
            Get
                Return Me.qtaMostiField
            End Get
            Set
                Me.qtaMostiField = value
                Me.RaisePropertyChanged("QtaMosti")
            End Set
        End Property
        
        ''' <summary>
        ''' Naming the element on an array property makes each entry a repeated sibling element
        ''' directly inside the detail, with no wrapping list element. For example, an array of two
        ''' entries with codes "A" and "B" produces two consecutive
        ''' VasoVinarioMultiComunicazioneDmo8 elements, each holding one CodiceVaso.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("VasoVinarioMultiComunicazioneDmo8", Order:=3)>  _
        Public Property VasoVinarioMultiComunicazioneDmo8() As VasoVinarioMultiComunicazioneDmo8()
            Get
                ' The array itself is handed out, so replacing an entry in place changes this
                ' object without raising PropertyChanged; only assigning a whole new array through
                ' the setter notifies listeners.
                Return Me.vasoVinarioMultiComunicazioneDmo8Field
            End Get
            Set
                Me.vasoVinarioMultiComunicazioneDmo8Field = value
                Me.RaisePropertyChanged("VasoVinarioMultiComunicazioneDmo8")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One entry of the Dmo8 list, carrying only a CodiceVaso string; a Nothing code writes an
    ''' entry element with no CodiceVaso child.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class VasoVinarioMultiComunicazioneDmo8
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codiceVasoField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodiceVaso() As String
            Get
                Return Me.codiceVasoField
            End Get
            Set
                Me.codiceVasoField = value
                Me.RaisePropertyChanged("CodiceVaso")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Detail of a Dmcr message: a code, a DataPreparazioneDa to DataPreparazioneA date pair, a
    ''' decimal QtaLtMosto, two strings, an Allegato and a CommittenteOutput, serialized in that
    ''' order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComunicazioneDmcrOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codComunicazioneField As String
        
        Private dataPreparazioneDaField As Date
        
        Private dataPreparazioneAField As Date
        
        Private qtaLtMostoField As Decimal
        
        Private tipoMostoField As String
        
        Private codPartitaField As String
        
        Private documentoTecnicoField As Allegato
        
        Private committenteOutputField As CommittenteOutput
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodComunicazione() As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set
                Me.codComunicazioneField = value
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType "date" writes only the calendar day, so any time of day held in the Date is
        ''' dropped. A value set at 14:30 is written as the day alone and reads back at 00:00. An
        ''' unassigned field holds Date.MinValue and is still written, because Date is a value type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)>  _
        Public Property DataPreparazioneDa() As Date
            Get
                Return Me.dataPreparazioneDaField
            End Get
            Set
                Me.dataPreparazioneDaField = value
                Me.RaisePropertyChanged("DataPreparazioneDa")
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of DataPreparazioneDa; nothing in this class checks that the end of
        ''' the range is on or after its start, so both dates are written exactly as assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DataPreparazioneA() As Date
            Get
                Return Me.dataPreparazioneAField
            End Get
            Set
                Me.dataPreparazioneAField = value
                Me.RaisePropertyChanged("DataPreparazioneA")
            End Set
        End Property
        
        ''' <summary>
        ''' Always written, as 0 when never assigned, like the other Decimal properties here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property QtaLtMosto() As Decimal
            Get
                Return Me.qtaLtMostoField
            End Get
            Set
                Me.qtaLtMostoField = value
                Me.RaisePropertyChanged("QtaLtMosto")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property TipoMosto() As String
            Get
                Return Me.tipoMostoField
            End Get
            Set
                Me.tipoMostoField = value
                Me.RaisePropertyChanged("TipoMosto")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property CodPartita() As String
            Get
                Return Me.codPartitaField
            End Get
            Set
                Me.codPartitaField = value
                Me.RaisePropertyChanged("CodPartita")
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized through the Allegato type's own mapping; left Nothing, the DocumentoTecnico
        ''' element is omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property DocumentoTecnico() As Allegato
            Get
                Return Me.documentoTecnicoField
            End Get
            Set
                Me.documentoTecnicoField = value
                Me.RaisePropertyChanged("DocumentoTecnico")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property CommittenteOutput() As CommittenteOutput
            Get
                Return Me.committenteOutputField
            End Get
            Set
                Me.committenteOutputField = value
                Me.RaisePropertyChanged("CommittenteOutput")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Outer element of a Dmcr message, built like Dmo8Output: the same DatiGenerali type first,
    ''' then the Dmcr detail.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class DmcrOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private datiGeneraliComunicazioneField As DatiGenerali
        
        Private dettaglioComunicazioneDmcrField As ComunicazioneDmcrOutput
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DatiGeneraliComunicazione() As DatiGenerali
            Get
                Return Me.datiGeneraliComunicazioneField
            End Get
            Set
                Me.datiGeneraliComunicazioneField = value
                Me.RaisePropertyChanged("DatiGeneraliComunicazione")
            End Set
        End Property
        
        ''' <summary>
        ''' The element name comes from the property name, not its type, so this is written as
        ''' DettaglioComunicazioneDmcr even though the type is ComunicazioneDmcrOutput.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DettaglioComunicazioneDmcr() As ComunicazioneDmcrOutput
            Get
                Return Me.dettaglioComunicazioneDmcrField
            End Get
            Set
                Me.dettaglioComunicazioneDmcrField = value
                Me.RaisePropertyChanged("DettaglioComunicazioneDmcr")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Detail of a Dlsd message: a code, a FlagTipoPreparazione integer, a single DataPreparazione
    ''' day, a CodDoig string, a Preparazione choice element and a CommittenteOutput.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComunicazioneDlsdOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codComunicazioneField As String
        
        ''' <summary>
        ''' Any Integer is accepted and written unchanged; it is written as 0 when never assigned.
        ''' </summary>
        Private flagTipoPreparazioneField As Integer
        
        Private dataPreparazioneField As Date
        
        Private codDoigField As String
        
        Private preparazioneField As Preparazione
        
        Private committenteOutputField As CommittenteOutput
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodComunicazione() As String
            Get
                Return Me.codComunicazioneField
            End Get
            Set
                Me.codComunicazioneField = value
                Me.RaisePropertyChanged("CodComunicazione")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property FlagTipoPreparazione() As Integer
            Get
                Return Me.flagTipoPreparazioneField
            End Get
            Set
                Me.flagTipoPreparazioneField = value
                Me.RaisePropertyChanged("FlagTipoPreparazione")
            End Set
        End Property
        
        ''' <summary>
        ''' Same date-only mapping as the Dmcr range dates: the time of day is dropped on writing,
        ''' and the value is midnight after reading.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DataPreparazione() As Date
            Get
                Return Me.dataPreparazioneField
            End Get
            Set
                Me.dataPreparazioneField = value
                Me.RaisePropertyChanged("DataPreparazione")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property CodDoig() As String
            Get
                Return Me.codDoigField
            End Get
            Set
                Me.codDoigField = value
                Me.RaisePropertyChanged("CodDoig")
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the wrapper whose single child element selects between two kinds of content; a
        ''' Nothing value omits the Preparazione element entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Preparazione() As Preparazione
            Get
                Return Me.preparazioneField
            End Get
            Set
                Me.preparazioneField = value
                Me.RaisePropertyChanged("Preparazione")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property CommittenteOutput() As CommittenteOutput
            Get
                Return Me.committenteOutputField
            End Get
            Set
                Me.committenteOutputField = value
                Me.RaisePropertyChanged("CommittenteOutput")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps exactly one child element chosen from two alternatives, held in a single untyped Item
    ''' property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class Preparazione
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Typed as Object because it holds either an AvviamentoLieviti or a SciroppoDosaggio
        ''' instance, depending on which element was read or is to be written.
        ''' </summary>
        Private itemField As Object
        
        ''' <summary>
        ''' The two attributes map the runtime type of Item to an element name. An AvviamentoLieviti
        ''' instance is written as an element named AvviamentoLieviti, and a SciroppoDosaggio
        ''' instance as one named SciroppoDosaggio. On reading, the element name decides which type
        ''' is created. Both share Order 0 because they are alternatives in the same position. Any
        ''' other type compiles, since Item is Object, but matches neither mapping and cannot be
        ''' serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("AvviamentoLieviti", GetType(AvviamentoLieviti), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("SciroppoDosaggio", GetType(SciroppoDosaggio), Order:=0)>  _
        Public Property Item() As Object
            Get
                ' Callers must check the runtime type, for instance with TypeOf, before casting,
                ' since either of the two mapped types or Nothing can come back.
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One of the two alternatives Preparazione.Item can carry, holding a single decimal
    ''' QtaKgSaccarosioAvviamento.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class AvviamentoLieviti
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Written even when never assigned, as 0, because Decimal has no unset state for the
        ''' serializer to detect.
        ''' </summary>
        Private qtaKgSaccarosioAvviamentoField As Decimal
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property QtaKgSaccarosioAvviamento() As Decimal
            Get
                Return Me.qtaKgSaccarosioAvviamentoField
            End Get
            Set
                Me.qtaKgSaccarosioAvviamentoField = value
                Me.RaisePropertyChanged("QtaKgSaccarosioAvviamento")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
