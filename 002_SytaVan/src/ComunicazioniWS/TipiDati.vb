' Types the generated classes of this namespace name but no generated file holds, in the shape of
' the code beside them. Members and enum values are those their users imply (the registry's schema is not
' in the repository); a class whose members nothing shows is left without members.
Imports System.Xml.Serialization

Namespace ComunicazioniWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/", IncludeInSchema:=false)>  _
    Public Enum ItemChoiceType
        PersonaFisica
        
        PersonaGiuridica
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Enum StatoComunicazione
        Inserita
        
        Trasmessa
        
        Annullata
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrgi/")>  _
    Public Enum TipoRichiesta
        Ins
        
        Agg
    End Enum
    
End Namespace
