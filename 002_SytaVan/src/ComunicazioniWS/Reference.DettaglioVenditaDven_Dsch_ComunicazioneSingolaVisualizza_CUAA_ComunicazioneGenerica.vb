' These classes are plain data carriers that XmlSerializer maps to and from elements in the schema
' namespace named in each XmlType attribute. Each class keeps private backing fields and exposes
' them through properties whose setters store the value and then raise PropertyChanged. The Order
' values fix the element sequence that is written, and the sequence expected when reading. Objects
' nest: DschOutput holds a DatiGenerali and a ComunicazioneDsch, which carries an array of
' DescrizioneProdComunicazioneDsch. ComunicazioneSingolaVisualizza holds a CUAA, and
' ComunicazioneGenerica pairs a code with a DatiGenerali. No setter validates or rejects input, so
' Nothing, empty strings and repeated values are stored as given.
Option Strict On
Option Explicit On

Namespace ComunicazioniWS
    
    ''' <summary>
    ''' DettaglioVenditaDven serializes five elements in Order 0 to 4: CodDoig, Tipologia,
    ''' DataCertificazione, NumeroCertificazione and Qta. DataCertificazioneSpecified is not an
    ''' element of its own. It only controls whether the date element appears.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class DettaglioVenditaDven
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference-type fields start as Nothing. XmlSerializer writes no element for a Nothing
        ''' string, so an unset CodDoig simply does not appear in the output.
        ''' </summary>
        Private codDoigField As String
        
        Private tipologiaField As String
        
        ''' <summary>
        ''' A Date field defaults to DateTime.MinValue. Because the property is mapped with DataType
        ''' "date", only the calendar day is written and any time part is lost.
        ''' </summary>
        Private dataCertificazioneField As Date
        
        ''' <summary>
        ''' This follows the XmlSerializer "&lt;Name&gt;Specified" convention. When the flag is
        ''' False, DataCertificazione is left out even if it holds a value. When reading, the flag
        ''' is set to True only if the date element was present. Assigning DataCertificazione does
        ''' not touch this flag, so a caller must set both for the date to be sent.
        ''' </summary>
        Private dataCertificazioneFieldSpecified As Boolean
        
        Private numeroCertificazioneField As String
        
        ''' <summary>
        ''' Decimal has no Specified companion, so Qta is always serialized. An unset quantity goes
        ''' out as 0, and a missing element reads back as 0.
        ''' </summary>
        Private qtaField As Decimal
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodDoig() As String
            Get
                Return Me.codDoigField
            End Get
            Set
                ' The value is stored before the event is raised, so handlers that read CodDoig
                ' see the new value. The event fires on every assignment, even when the value is
                ' unchanged.
                Me.codDoigField = value
                Me.RaisePropertyChanged("CodDoig")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Tipologia() As String
            Get
                Return Me.tipologiaField
            End Get
            Set
                Me.tipologiaField = value
                Me.RaisePropertyChanged("Tipologia")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DataCertificazione() As Date
            Get
                Return Me.dataCertificazioneField
            End Get
            Set
                ' The full Date is stored here. Any trimming to the day happens only when the
                ' object is serialized.
                Me.dataCertificazioneField = value
                Me.RaisePropertyChanged("DataCertificazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DataCertificazioneSpecified() As Boolean
            Get
                Return Me.dataCertificazioneFieldSpecified
            End Get
            Set
                ' Raising the event for the flag lets bound views react when the date becomes
                ' included or excluded, independently of the date value itself.
                Me.dataCertificazioneFieldSpecified = value
                Me.RaisePropertyChanged("DataCertificazioneSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property NumeroCertificazione() As String
            Get
                Return Me.numeroCertificazioneField
            End Get
            Set
                Me.numeroCertificazioneField = value
                Me.RaisePropertyChanged("NumeroCertificazione")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Qta() As Decimal
            Get
                Return Me.qtaField
            End Get
            Set
                ' Qta accepts any Decimal, including negatives, because no range check is made
                ' anywhere in this class.
                Me.qtaField = value
                Me.RaisePropertyChanged("Qta")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously inside the property setter that triggered them. An exception
        ''' thrown by a handler propagates to the code that assigned the property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the hidden delegate field that Visual Basic generates for
            ' the PropertyChanged event. Copying it into a local first means a handler removed on
            ' another thread between the test and the call cannot leave a null delegate to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is always Me, and the name passed is the literal string given by each
                ' setter. Renaming a property without updating its string would make bindings
                ' listen for a name that is never raised.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class DschOutput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' DschOutput writes the general-data block first (Order 0) and the Dsch detail second
        ''' (Order 1). Either one is omitted when it is Nothing.
        ''' </summary>
        Private datiGeneraliComunicazioneField As DatiGenerali
        
        Private dettaglioComunicazioneDschField As ComunicazioneDsch
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DettaglioComunicazioneDsch() As ComunicazioneDsch
            Get
                Return Me.dettaglioComunicazioneDschField
            End Get
            Set
                ' Only the reference is stored. Later changes made inside the nested
                ' ComunicazioneDsch raise that object's own PropertyChanged, not this one.
                Me.dettaglioComunicazioneDschField = value
                Me.RaisePropertyChanged("DettaglioComunicazioneDsch")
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComunicazioneDsch
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' ComunicazioneDsch serializes a code, two integer checks and then a flat run of product
        ''' descriptions.
        ''' </summary>
        Private codComunicazioneField As String
        
        ''' <summary>
        ''' Check1 and Check2 are value types, so they are always written. When never set, they go
        ''' out as 0.
        ''' </summary>
        Private check1Field As Integer
        
        Private check2Field As Integer
        
        ''' <summary>
        ''' Because XmlElement is applied to the array property with an explicit element name, the
        ''' array is written flat. Each entry becomes a repeated DescrizioneProdComunicazioneDsch
        ''' sibling element, with no wrapper around the list. For example, an array of three
        ''' produces three consecutive elements after Check2. A Nothing array and an empty array
        ''' both produce no elements.
        ''' </summary>
        Private descrizioneProdComunicazioneDschField() As DescrizioneProdComunicazioneDsch
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Check1() As Integer
            Get
                Return Me.check1Field
            End Get
            Set
                Me.check1Field = value
                Me.RaisePropertyChanged("Check1")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Check2() As Integer
            Get
                Return Me.check2Field
            End Get
            Set
                Me.check2Field = value
                Me.RaisePropertyChanged("Check2")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("DescrizioneProdComunicazioneDsch", Order:=3)>  _
        Public Property DescrizioneProdComunicazioneDsch() As DescrizioneProdComunicazioneDsch()
            Get
                Return Me.descrizioneProdComunicazioneDschField
            End Get
            Set
                ' The whole array reference is replaced. Changing an element inside the existing
                ' array raises no event from this class.
                Me.descrizioneProdComunicazioneDschField = value
                Me.RaisePropertyChanged("DescrizioneProdComunicazioneDsch")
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class DescrizioneProdComunicazioneDsch
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' DescrizioneProdComunicazioneDsch is a leaf with two optional strings, product name then
        ''' usage. Each is omitted from the XML when it is Nothing.
        ''' </summary>
        Private nomeProdottoField As String
        
        Private impiegoField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NomeProdotto() As String
            Get
                Return Me.nomeProdottoField
            End Get
            Set
                Me.nomeProdottoField = value
                Me.RaisePropertyChanged("NomeProdotto")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Impiego() As String
            Get
                Return Me.impiegoField
            End Get
            Set
                Me.impiegoField = value
                Me.RaisePropertyChanged("Impiego")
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComunicazioneSingolaVisualizza
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' ComunicazioneSingolaVisualizza writes the operator identifier (a CUAA element) first and
        ''' the string code second.
        ''' </summary>
        Private codOperField As CUAA
        
        Private codiceIcqrfField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CodOper() As CUAA
            Get
                Return Me.codOperField
            End Get
            Set
                ' The CUAA object is held by reference. Replacing it raises CodOper, but editing
                ' the held CUAA's Item or ItemElementName does not.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class CUAA
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' CUAA holds a single string that serializes under one of two element names, PersonaFisica
        ''' or PersonaGiuridica. XmlChoiceIdentifier points at ItemElementName, which decides the
        ''' name used. For example, Item set to a code with ItemElementName set to PersonaGiuridica
        ''' is written as one PersonaGiuridica element containing that code. On reading, whichever
        ''' of the two elements is found fills Item and sets ItemElementName to match.
        ''' </summary>
        Private itemField As String
        
        ''' <summary>
        ''' This enum value is the discriminator for Item. Changing Item alone keeps the previous
        ''' choice, so the code would be sent under whatever element name was last selected.
        ''' </summary>
        Private itemElementNameField As ItemChoiceType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("PersonaFisica", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("PersonaGiuridica", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
        Public Property Item() As String
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
         System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItemElementName() As ItemChoiceType
            Get
                Return Me.itemElementNameField
            End Get
            Set
                ' XmlIgnore on this property overrides its XmlElement attribute, so the
                ' discriminator is never written as an element of its own. It exists only to drive
                ' the choice for Item.
                Me.itemElementNameField = value
                Me.RaisePropertyChanged("ItemElementName")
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Class ComunicazioneGenerica
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' ComunicazioneGenerica serializes a communication code (Order 0) followed by a
        ''' general-data block (Order 1). Both are optional references that are left out when they
        ''' are Nothing.
        ''' </summary>
        Private codComunicazioneField As String
        
        Private datiGeneraliField As DatiGenerali
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DatiGenerali() As DatiGenerali
            Get
                Return Me.datiGeneraliField
            End Get
            Set
                ' As with the other nested references, only this assignment raises DatiGenerali.
                ' Edits made inside the held DatiGenerali object are not reported by this class.
                Me.datiGeneraliField = value
                Me.RaisePropertyChanged("DatiGenerali")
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
