' Defines XML-serializable data types for three product records, numbered 2, 3 and 4. Each record
' wraps a Prodotto element whose single child is either a product code or a Designazione element
' carrying a category code. Variant 3 adds a required quantity. Variant 4 adds four optional
' decimal measures, a repeatable container code and a quantity. XmlSerializer maps each property
' to an element in the fixed order set by its attribute, and it picks the child element name of
' Item from the runtime type of the stored object. Every property setter stores its value and then
' raises PropertyChanged with the property's name, so bound listeners see each assignment.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace VinoWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AcetProdotto2
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for Prodotto. Nothing means the Prodotto element is left out when
        ''' serializing.
        ''' </summary>
        Private prodottoField As AcetProdotto2Prodotto
        
        ''' <summary>
        ''' Order values fix the element sequence in the XML. XmlSerializer requires that once any
        ''' member of a class uses Order, every serialized member does, so a new property here needs
        ''' its own Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Prodotto() As AcetProdotto2Prodotto
            Get
                Return Me.prodottoField
            End Get
            Set
                ' The assignment always happens before the notification, so a listener reading
                ' Prodotto inside its handler sees the new value.
                Me.prodottoField = value
                ' The event fires on every assignment, even when the new value equals the old one,
                ' because no comparison is made first.
                Me.RaisePropertyChanged("Prodotto")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners subscribe here. VB keeps the delegate list in the hidden field
        ''' PropertyChangedEvent, which RaisePropertyChanged reads.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Notification helper shared by all setters of the class. The name passed must match the
        ''' property name exactly, since listeners commonly filter on that string.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means a listener removed on another thread
            ' between the test and the call cannot leave a Nothing to invoke.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the field is Nothing and the notification is skipped.
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AcetProdotto2Prodotto
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds either a CodiceProdotto or an AcetDesignProd2. It is typed as Object because the
        ''' schema offers a choice between the two elements.
        ''' </summary>
        Private itemField As Object
        
        ''' <summary>
        ''' The two XmlElement attributes form a choice. Serializing writes CodiceProdotto or
        ''' Designazione according to the runtime type of Item, and deserializing creates the
        ''' matching type from whichever element is present. Storing an object of any other type
        ''' makes serialization fail, and Nothing writes neither element. Both share Order 0 because
        ''' only one of them ever appears.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("CodiceProdotto", GetType(CodiceProdotto), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("Designazione", GetType(AcetDesignProd2), Order:=0)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AcetDesignProd2
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Category code text. A Nothing value omits the CodCategoria element.
        ''' </summary>
        Private codCategoriaField As String
        
        ''' <summary>
        ''' CodCategoria is the only child element written inside the Designazione element for
        ''' variant 2.
        ''' </summary>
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AcetProdotto3
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same choice wrapper as in variant 2, but its Designazione element maps to
        ''' AcetDesignProd3.
        ''' </summary>
        Private prodottoField As AcetProdotto3Prodotto
        
        ''' <summary>
        ''' Decimal is a value type with no Specified companion, so Quantita is always written; an
        ''' instance left unset serializes as 0.
        ''' </summary>
        Private quantitaField As Decimal
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Prodotto() As AcetProdotto3Prodotto
            Get
                Return Me.prodottoField
            End Get
            Set
                Me.prodottoField = value
                Me.RaisePropertyChanged("Prodotto")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places Quantita after Prodotto in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Quantita() As Decimal
            Get
                Return Me.quantitaField
            End Get
            Set
                Me.quantitaField = value
                Me.RaisePropertyChanged("Quantita")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AcetProdotto3Prodotto
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private itemField As Object
        
        ''' <summary>
        ''' Same choice rule as AcetProdotto2Prodotto.Item, except that a Designazione element is
        ''' read into AcetDesignProd3. Storing an AcetDesignProd2 here fails at serialization even
        ''' though it has the same shape.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("CodiceProdotto", GetType(CodiceProdotto), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("Designazione", GetType(AcetDesignProd3), Order:=0)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AcetDesignProd3
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Category code for the variant 3 Designazione. It has the same shape as AcetDesignProd2
        ''' but is a distinct type, so the two cannot stand in for each other in Item.
        ''' </summary>
        Private codCategoriaField As String
        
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AcetProdotto4
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Prodotto comes first (Order 0), followed by the optional measures, the container codes
        ''' and the quantity, in that XML sequence.
        ''' </summary>
        Private prodottoField As AcetProdotto4Prodotto
        
        ''' <summary>
        ''' Each optional decimal pairs with a Boolean Specified field, because the decimal alone
        ''' cannot signal absence; it defaults to 0.
        ''' </summary>
        Private titoloAlcolEffField As Decimal
        
        ''' <summary>
        ''' XmlSerializer writes TitoloAlcolEff only when this flag is True, and sets the flag to
        ''' True when it reads the element. For example, assigning TitoloAlcolEff = 12.5 without
        ''' also setting TitoloAlcolEffSpecified = True leaves the element out of the output
        ''' entirely.
        ''' </summary>
        Private titoloAlcolEffFieldSpecified As Boolean
        
        Private titoloAlcolPotField As Decimal
        
        Private titoloAlcolPotFieldSpecified As Boolean
        
        Private montegradiField As Decimal
        
        Private montegradiFieldSpecified As Boolean
        
        Private gradoAciditaField As Decimal
        
        Private gradoAciditaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Array of container codes. Nothing or an empty array writes no CodRecipiente element.
        ''' </summary>
        Private codRecipienteField() As CodRecipiente
        
        ''' <summary>
        ''' Mandatory quantity, written last (Order 6). With no Specified flag it is emitted even
        ''' when left at 0.
        ''' </summary>
        Private quantitaField As Decimal
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Prodotto() As AcetProdotto4Prodotto
            Get
                Return Me.prodottoField
            End Get
            Set
                Me.prodottoField = value
                Me.RaisePropertyChanged("Prodotto")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TitoloAlcolEff() As Decimal
            Get
                Return Me.titoloAlcolEffField
            End Get
            Set
                Me.titoloAlcolEffField = value
                Me.RaisePropertyChanged("TitoloAlcolEff")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML, while the serializer still consults it through
        ''' the property-name-plus-Specified convention. Its setter leaves the TitoloAlcolEff value
        ''' untouched.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TitoloAlcolEffSpecified() As Boolean
            Get
                Return Me.titoloAlcolEffFieldSpecified
            End Get
            Set
                Me.titoloAlcolEffFieldSpecified = value
                Me.RaisePropertyChanged("TitoloAlcolEffSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2. This element is written only when TitoloAlcolPotSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property TitoloAlcolPot() As Decimal
            Get
                Return Me.titoloAlcolPotField
            End Get
            Set
                Me.titoloAlcolPotField = value
                Me.RaisePropertyChanged("TitoloAlcolPot")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting TitoloAlcolPot does not set this flag, so callers must set both for the value to
        ''' be sent.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TitoloAlcolPotSpecified() As Boolean
            Get
                Return Me.titoloAlcolPotFieldSpecified
            End Get
            Set
                Me.titoloAlcolPotFieldSpecified = value
                Me.RaisePropertyChanged("TitoloAlcolPotSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 3. It is emitted only when MontegradiSpecified is True; otherwise the element is
        ''' skipped and the next element written is GradoAcidita or CodRecipiente.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Montegradi() As Decimal
            Get
                Return Me.montegradiField
            End Get
            Set
                Me.montegradiField = value
                Me.RaisePropertyChanged("Montegradi")
            End Set
        End Property
        
        ''' <summary>
        ''' Companion of Montegradi. After deserialization, False here means the element was absent
        ''' and Montegradi holds 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MontegradiSpecified() As Boolean
            Get
                Return Me.montegradiFieldSpecified
            End Get
            Set
                Me.montegradiFieldSpecified = value
                Me.RaisePropertyChanged("MontegradiSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 4. It follows the same Specified rule as the other optional decimals.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property GradoAcidita() As Decimal
            Get
                Return Me.gradoAciditaField
            End Get
            Set
                Me.gradoAciditaField = value
                Me.RaisePropertyChanged("GradoAcidita")
            End Set
        End Property
        
        ''' <summary>
        ''' Controls output of GradoAcidita only. Changing it raises its own PropertyChanged
        ''' notification, separate from the one for GradoAcidita.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property GradoAciditaSpecified() As Boolean
            Get
                Return Me.gradoAciditaFieldSpecified
            End Get
            Set
                Me.gradoAciditaFieldSpecified = value
                Me.RaisePropertyChanged("GradoAciditaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Without an XmlArray attribute, each array item becomes a sibling CodRecipiente element
        ''' placed directly inside this record, with no wrapper. Three items give three consecutive
        ''' elements between GradoAcidita and Quantita.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("CodRecipiente", Order:=5)>  _
        Public Property CodRecipiente() As CodRecipiente()
            Get
                Return Me.codRecipienteField
            End Get
            Set
                ' The caller's array reference is stored. Editing its elements later changes this
                ' record without raising PropertyChanged; only assigning a new array notifies.
                Me.codRecipienteField = value
                Me.RaisePropertyChanged("CodRecipiente")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property Quantita() As Decimal
            Get
                Return Me.quantitaField
            End Get
            Set
                Me.quantitaField = value
                Me.RaisePropertyChanged("Quantita")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://cooperazione.sian.it/schema/wsmrga/")>  _
    Partial Public Class AcetProdotto4Prodotto
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds either a CodiceProdotto or an AcetDesignProd4, chosen by the attributes on Item.
        ''' </summary>
        Private itemField As Object
        
        ''' <summary>
        ''' Same choice pattern as the other Prodotto wrappers, with Designazione mapped to
        ''' AcetDesignProd4. Any other runtime type, including the variant 2 or 3 design types,
        ''' fails at serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("CodiceProdotto", GetType(CodiceProdotto), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("Designazione", GetType(AcetDesignProd4), Order:=0)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class keeps its own event and helper, since the classes share no base type other
        ''' than Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
