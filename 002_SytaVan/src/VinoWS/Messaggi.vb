' The request and response messages of wsRegVinoInterService's operations, which no generated file holds:
' each request carries the login header SOAPAutenticazione, and each message its operation's Input or Output
' element where the repository holds that class (InsAggProdSincrSiRPV uses ProdSincrSiRPVInput/Output).
Namespace VinoWS

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisSoggSiRPVRequest
        
        ''' <summary>
        ''' Chiama writes this field inside s:Header as an element named SOAPAutenticazione,
        ''' qualified by the SoapAutenticazione namespace. The name is the field's own, because the
        ''' attribute sets no Name.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisSoggSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetSoggSiRPVRequest
        
        ''' <summary>
        ''' The login header gets its own XmlSerializer rooted at the field name and this namespace,
        ''' so renaming the field changes the element the registry receives.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' The contract is unwrapped, and Chiama matches that by writing this element straight
        ''' under s:Body. It is named GetSoggSiRPVInput after the field and sits in the wsmrga
        ''' namespace, trailing slash included.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetSoggSiRPVInput As GetSoggSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetSoggSiRPVResponse
        
        ''' <summary>
        ''' Chiama fills this field only when the answer's Body holds a child GetSoggSiRPVOutput in
        ''' the wsmrga namespace. Otherwise the field stays Nothing and the response object is still
        ''' returned.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetSoggSiRPVOutput As GetSoggSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetOperSiRPVRequest
        
        ''' <summary>
        ''' Chiama finds headers through GetFields, which returns public fields only, so this field
        ''' must stay public or the envelope goes out without the login.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' Chiama never reads Order; it writes body members in the order GetFields yields them.
        ''' With a single body member, GetOperSiRPVInput is the whole body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetOperSiRPVInput As GetOperSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetOperSiRPVResponse
        
        ''' <summary>
        ''' The answer element is read by an XmlSerializer whose root takes the element's local name
        ''' and this namespace, so the Output type's own attributes decide which children are kept.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetOperSiRPVOutput As GetOperSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetVasiSiRPVRequest
        
        ''' <summary>
        ''' The header namespace ends without a slash and the body namespace with one. Chiama writes
        ''' both strings exactly as given here, so neither may be altered to look like the other.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' Named after its field, this element is GetVasiSiRPVInput, a different element and type
        ''' from the VisVasiSiRPVInput that LeggiVasiVinari sends.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetVasiSiRPVInput As GetVasiSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetVasiSiRPVResponse
        
        ''' <summary>
        ''' Chiama looks this element up by exact, case-sensitive local name and namespace, so the
        ''' field name must match the answer's GetVasiSiRPVOutput spelling character for character.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetVasiSiRPVOutput As GetVasiSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetVigneSiRPVRequest
        
        ''' <summary>
        ''' FieldInfo.GetValue reads the value at send time, so whatever this field holds when
        ''' Chiama runs is what goes into s:Header.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' GetVigneSiRPVInput is serialized with the field's declared type, so it must hold an
        ''' object of exactly that type. XmlSerializer rejects an unexpected subclass, and Chiama
        ''' reports that as the error.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetVigneSiRPVInput As GetVigneSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetVigneSiRPVResponse
        
        ''' <summary>
        ''' When the registry answers with status 500, Chiama reads the faultstring and returns
        ''' Nothing, so this field is only ever filled from a normal answer.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetVigneSiRPVOutput As GetVigneSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetCancSoggSiRPVRequest
        
        ''' <summary>
        ''' Headers are written before body members, so this login comes first in the envelope. A
        ''' header attribute with a Name would put the element under that Name instead of the
        ''' field's.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' GetCancSoggSiRPVInput is written under s:Body in the wsmrga namespace, and everything
        ''' inside it follows the input type's own XmlSerializer attributes.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetCancSoggSiRPVInput As GetCancSoggSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetCancSoggSiRPVResponse
        
        ''' <summary>
        ''' If GetCancSoggSiRPVOutput cannot be deserialized, the exception falls into Chiama's
        ''' outer Catch. The whole call then returns Nothing with the message, not a partly filled
        ''' response.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetCancSoggSiRPVOutput As GetCancSoggSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetCancOperSiRPVRequest
        
        ''' <summary>
        ''' In CLE15SIAN, Autenticazione fills username, password and nomeServizio. The service name
        ''' travels in this header, so it must name the operation this request is sent for.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' With the attribute's Name unset, the body element takes the field name,
        ''' GetCancOperSiRPVInput. Setting a Name on the attribute would change the element without
        ''' renaming the field.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetCancOperSiRPVInput As GetCancOperSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetCancOperSiRPVResponse
        
        ''' <summary>
        ''' An answer whose Body lacks GetCancOperSiRPVOutput still yields a response object with
        ''' this field left Nothing, so readers of the result must check the field, not only the
        ''' object.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetCancOperSiRPVOutput As GetCancOperSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetCancVasiSiRPVRequest
        
        ''' <summary>
        ''' Only fields carrying MessageHeaderAttribute reach s:Header. Without that attribute this
        ''' field would not reach the body either, because the body loop looks only for
        ''' MessageBodyMemberAttribute.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' GetCancVasiSiRPVInput, in the wsmrga namespace, is the only child Chiama writes under
        ''' s:Body for this request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetCancVasiSiRPVInput As GetCancVasiSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetCancVasiSiRPVResponse
        
        ''' <summary>
        ''' The Output element is taken from the answer's Body by name and namespace. It is then
        ''' handed to the serializer through an XmlNodeReader positioned on that element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetCancVasiSiRPVOutput As GetCancVasiSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetCancVigneSiRPVRequest
        
        ''' <summary>
        ''' Only the header is marked in this request, so Chiama writes an empty s:Body after it.
        ''' The operation is named only by the header's nomeServizio.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetCancVigneSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisOperSiRPVRequest
        
        ''' <summary>
        ''' With no body member, this request sends the login header followed by an empty s:Body,
        ''' whatever the object holds in unmarked fields.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisOperSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisVigneSiRPVRequest
        
        ''' <summary>
        ''' For this request Chiama writes only SOAPAutenticazione in s:Header, then closes an empty
        ''' s:Body.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisVigneSiRPVResponse
        
        ''' <summary>
        ''' VisVigneSiRPVOutput is read from the answer whatever the request carried. If present it
        ''' is deserialized into the Output type; otherwise the field stays Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisVigneSiRPVOutput As VisVigneSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisVasiSiRPVRequest
        
        ''' <summary>
        ''' LeggiVasiVinari builds this header with Autenticazione("VisVasiSiRPV"), so the service
        ''' name sent is the operation's own name, with the stored user and password.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' LeggiVasiVinari sets CodOper from Operatore and passes CodiceIcqrf through Filtro, so a
        ''' blank ICQRF code is sent as Nothing. The element is VisVasiSiRPVInput in wsmrga.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisVasiSiRPVInput As VisVasiSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisVasiSiRPVResponse
        
        ''' <summary>
        ''' On success LeggiVasiVinari hands this field to its caller as Risultato, replacing the
        ''' caller's object with whatever Chiama set here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisVasiSiRPVOutput As VisVasiSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetCancAzieSiRPVRequest
        
        ''' <summary>
        ''' Like every header in these messages, this one is written before any body member, in the
        ''' SoapAutenticazione namespace, with the field name as the element name.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' GetCancAzieSiRPVInput goes out as the only child of s:Body. Its value must be exactly of
        ''' the declared type, because the serializer is built from FieldInfo.FieldType.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetCancAzieSiRPVInput As GetCancAzieSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetCancAzieSiRPVResponse
        
        ''' <summary>
        ''' A deserialized GetCancAzieSiRPVOutput is set on the response object that Chiama creates
        ''' with New T. The New constraint on T is what lets Chiama build that object without
        ''' arguments.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetCancAzieSiRPVOutput As GetCancAzieSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisProdSiRPVRequest
        
        ''' <summary>
        ''' LeggiProdotti builds this header with Autenticazione("VisProdSiRPV"), carrying the
        ''' stored user and password and the operation name.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' LeggiProdotti fills CodOper, CodiceIcqrf and three filters. Each filter passes through
        ''' Filtro, so an empty or whitespace category, classification or physical state goes out as
        ''' Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisProdSiRPVInput As VisProdSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisProdSiRPVResponse
        
        ''' <summary>
        ''' On success LeggiProdotti hands this field to its caller as Risultato, with the
        ''' registry's verdict inside it in Esito. On a failed call LeggiProdotti instead writes
        ''' codice -1 into the caller's existing Esito.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisProdSiRPVOutput As VisProdSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisGiacSiRPVRequest
        
        ''' <summary>
        ''' No field is marked as a body member, so Chiama sends this request as the login header
        ''' and an empty s:Body.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisGiacSiRPVResponse
        
        ''' <summary>
        ''' VisGiacSiRPVOutput is matched in the answer's Body by local name and namespace. An
        ''' element with the right name in another namespace is not taken.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisGiacSiRPVOutput As VisGiacSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetProdSiRPVRequest
        
        ''' <summary>
        ''' The header element's name comes from this field, SOAPAutenticazione, because the
        ''' attribute supplies only a namespace.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' GetProdSiRPVInput is written unwrapped under s:Body in the wsmrga namespace, and its
        ''' children come from the input type's serializer attributes.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetProdSiRPVInput As GetProdSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetProdSiRPVResponse
        
        ''' <summary>
        ''' Chiama deserializes GetProdSiRPVOutput into a fresh response object. For Chiama, a reply
        ''' that parses but lacks this element still counts as success.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetProdSiRPVOutput As GetProdSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetCancProdSiRPVRequest
        
        ''' <summary>
        ''' This header is serialized by its own XmlSerializer, built for the SOAPAutenticazione
        ''' type with an XmlRootAttribute holding the field name and this namespace.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' GetCancProdSiRPVInput is sent as the only body element. Chiama writes no wrapper around
        ''' it, because it only walks the message's fields.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetCancProdSiRPVInput As GetCancProdSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetCancProdSiRPVResponse
        
        ''' <summary>
        ''' GetCancProdSiRPVOutput must sit directly under s:Body, because XmlElement.Item looks
        ''' only at the Body's own children, not deeper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetCancProdSiRPVOutput As GetCancProdSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class MVVSiRPVRequest
        
        ''' <summary>
        ''' Only the header is marked, so Chiama sends the login and an empty s:Body for this
        ''' operation.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class MVVSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetTrasSiRPVRequest
        
        ''' <summary>
        ''' The login header must be set before Chiama runs, because its fields are read by GetValue
        ''' at that moment and serialized as they stand.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' GetTrasSiRPVInput becomes the body element of this request, named after the field and
        ''' placed in the wsmrga namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetTrasSiRPVInput As GetTrasSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetTrasSiRPVResponse
        
        ''' <summary>
        ''' If the answer holds two GetTrasSiRPVOutput elements, XmlElement.Item returns the first
        ''' one, and only that one is read.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetTrasSiRPVOutput As GetTrasSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetCancTrasSiRPVRequest
        
        ''' <summary>
        ''' Header and body are written by the same XmlWriter, so a serialization error here stops
        ''' the call before anything is sent, and its message becomes the error text.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' GetCancTrasSiRPVInput is written by an XmlSerializer built for its declared type and
        ''' rooted at the field name in the wsmrga namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetCancTrasSiRPVInput As GetCancTrasSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetCancTrasSiRPVResponse
        
        ''' <summary>
        ''' Order has no effect on reading either: the answer's element is found by name, wherever
        ''' it sits among the Body's children.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetCancTrasSiRPVOutput As GetCancTrasSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisMVVSiRPVRequest
        
        ''' <summary>
        ''' SOAPAutenticazione goes under s:Header, inside the envelope's s prefix, and carries the
        ''' SoapAutenticazione namespace on the element itself.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' VisMVVSiRPVInput is placed under s:Body. The field name is the name sent, so renaming
        ''' the field changes the element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisMVVSiRPVInput As VisMVVSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisMVVSiRPVResponse
        
        ''' <summary>
        ''' VisMVVSiRPVOutput stays Nothing when the answer's Body does not hold it, and Chiama does
        ''' not treat that as an error.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisMVVSiRPVOutput As VisMVVSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class AnnMVVSiRPVRequest
        
        ''' <summary>
        ''' The header's values come from the object assigned to this field when the request is
        ''' built, as Autenticazione does for the operations CLE15SIAN calls.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' AnnMVVSiRPVInput is the single body element of this request, in the wsmrga namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public AnnMVVSiRPVInput As AnnMVVSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class AnnMVVSiRPVResponse
        
        ''' <summary>
        ''' AnnMVVSiRPVOutput is read through an XmlNodeReader over the matched element, so only
        ''' that element's subtree reaches the serializer.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public AnnMVVSiRPVOutput As AnnMVVSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class PrnMVVSiRPVRequest
        
        ''' <summary>
        ''' Chiama writes this header unchanged and never checks that nomeServizio matches the
        ''' request's operation, so whoever builds the header must make them agree.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' PrnMVVSiRPVInput goes under s:Body, with the field name as element name and the wsmrga
        ''' namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public PrnMVVSiRPVInput As PrnMVVSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class PrnMVVSiRPVResponse
        
        ''' <summary>
        ''' When present in the answer, PrnMVVSiRPVOutput is deserialized into its declared type;
        ''' when absent the field keeps Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public PrnMVVSiRPVOutput As PrnMVVSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisTrasSiRPVRequest
        
        ''' <summary>
        ''' SOAPAutenticazione is a public field, not a property, because Chiama enumerates only
        ''' fields. A property with the same attribute would be skipped.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' VisTrasSiRPVInput is written unwrapped under s:Body, in the wsmrga namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisTrasSiRPVInput As VisTrasSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisTrasSiRPVResponse
        
        ''' <summary>
        ''' VisTrasSiRPVOutput is located among the Body's direct children by local name and
        ''' namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisTrasSiRPVOutput As VisTrasSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class AggNoteMVVSiRPVRequest
        
        ''' <summary>
        ''' This header's namespace has no trailing slash, and Chiama writes it exactly as given.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' AggNoteMVVSiRPVInput goes under s:Body as the only body member of the request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public AggNoteMVVSiRPVInput As AggNoteMVVSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class AggNoteMVVSiRPVResponse
        
        ''' <summary>
        ''' If AggNoteMVVSiRPVOutput fails to deserialize, the call ends in Chiama's Catch, so the
        ''' caller sees Nothing and the exception message, never a half-read object.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public AggNoteMVVSiRPVOutput As AggNoteMVVSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class InsRicMvvSiRPVRequest
        
        ''' <summary>
        ''' This login element is written inside s:Header, before the body is started.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' The element name follows the field, InsRicMvvSiRPVInput, with lower-case vv as written.
        ''' XML names are case-sensitive, so this exact spelling is what is sent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public InsRicMvvSiRPVInput As InsRicMvvSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class InsRicMvvSiRPVResponse
        
        ''' <summary>
        ''' InsRicMvvSiRPVOutput is matched case-sensitively, so the answer must spell it with the
        ''' same lower-case vv for the field to be filled.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public InsRicMvvSiRPVOutput As InsRicMvvSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisMVVDestSiRPVRequest
        
        ''' <summary>
        ''' The SoapAutenticazione namespace and the field name together make this header's element.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' VisMVVDestSiRPVInput is written directly under s:Body, with no wrapper element around
        ''' it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisMVVDestSiRPVInput As VisMVVDestSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisMVVDestSiRPVResponse
        
        ''' <summary>
        ''' VisMVVDestSiRPVOutput is read only from the Body's direct children, so a copy nested
        ''' deeper would not be found.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisMVVDestSiRPVOutput As VisMVVDestSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisDettMVVDestSiRPVRequest
        
        ''' <summary>
        ''' This field is the only part of the message Chiama places in s:Header.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' VisDettMVVDestSiRPVInput, named after the field, forms the whole body of this request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisDettMVVDestSiRPVInput As VisDettMVVDestSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisDettMVVDestSiRPVResponse
        
        ''' <summary>
        ''' VisDettMVVDestSiRPVOutput is looked up with the field name and the wsmrga namespace; a
        ''' mismatch on either leaves it Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisDettMVVDestSiRPVOutput As VisDettMVVDestSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class InsAggProdSincrSiRPVRequest
        
        ''' <summary>
        ''' The login header is serialized with the SOAPAutenticazione type under an element of the
        ''' same name.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' The body element takes this field's name, ProdSincrSiRPVInput, not the operation's name,
        ''' because Chiama names body elements after their fields.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public ProdSincrSiRPVInput As ProdSincrSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class InsAggProdSincrSiRPVResponse
        
        ''' <summary>
        ''' Chiama looks for ProdSincrSiRPVOutput, the field name, in the answer's Body, so an
        ''' element named after the operation would not be matched.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public ProdSincrSiRPVOutput As ProdSincrSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VarMvvSiRPVRequest
        
        ''' <summary>
        ''' As elsewhere in these messages, the header is taken from this public field by reflection
        ''' at send time.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' VarMvvSiRPVInput is sent with its mixed-case spelling exactly as the field has it, since
        ''' the element name comes from the field.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VarMvvSiRPVInput As VarMvvSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VarMvvSiRPVResponse
        
        ''' <summary>
        ''' VarMvvSiRPVOutput must appear with the same case in the answer's Body for this field to
        ''' be set.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VarMvvSiRPVOutput As VarMvvSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class StatoRegistroMVVSpeditoreRequest
        
        ''' <summary>
        ''' The login header comes first in the envelope, followed by the body member below.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' StatoRegistroMVVSpeditoreInput is written as the only child of s:Body, in the wsmrga
        ''' namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public StatoRegistroMVVSpeditoreInput As StatoRegistroMVVSpeditoreInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class StatoRegistroMVVSpeditoreResponse
        
        ''' <summary>
        ''' StatoRegistroMVVSpeditoreOutput is deserialized only if the Body holds it directly;
        ''' otherwise the response keeps Nothing here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public StatoRegistroMVVSpeditoreOutput As StatoRegistroMVVSpeditoreOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class StatoRegistroMVVDestinatarioRequest
        
        ''' <summary>
        ''' The header gets its element name from this field and its namespace from the attribute.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' StatoRegistroMVVDestinatarioInput is serialized with its declared type under a root
        ''' named after the field.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public StatoRegistroMVVDestinatarioInput As StatoRegistroMVVDestinatarioInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class StatoRegistroMVVDestinatarioResponse
        
        ''' <summary>
        ''' StatoRegistroMVVDestinatarioOutput is filled from the answer through an XmlNodeReader
        ''' over the matched Body child.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public StatoRegistroMVVDestinatarioOutput As StatoRegistroMVVDestinatarioOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class MVVEmergenzaSiRPVRequest
        
        ''' <summary>
        ''' This request carries only the login header, so Chiama closes s:Body with nothing inside
        ''' it.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class MVVEmergenzaSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class PrnMVVODCSiRPVRequest
        
        ''' <summary>
        ''' Only the header is marked here, so the envelope sent holds the login and an empty body.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class PrnMVVODCSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisMVVODCSiRPVRequest
        
        ''' <summary>
        ''' With no body member marked, Chiama sends SOAPAutenticazione and an empty s:Body for this
        ''' request.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisMVVODCSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisStabSiRPVRequest
        
        ''' <summary>
        ''' The header is the only marked field, so nomeServizio alone tells the registry which
        ''' operation is meant.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisStabSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisOperOdcSiRPVRequest
        
        ''' <summary>
        ''' Chiama serializes just this header for the request, and the body stays empty.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisOperOdcSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisOperAttiveOdcSiRPVRequest
        
        ''' <summary>
        ''' Only SOAPAutenticazione is sent here, in s:Header, followed by an empty s:Body.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisOperAttiveOdcSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisOperStoricizzateOdcSiRPVRequest
        
        ''' <summary>
        ''' This request has no body member, so Chiama's body loop writes nothing and only the
        ''' header goes out.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisOperStoricizzateOdcSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class ChiudiCampagnaPrecSiRPVRequest
        
        ''' <summary>
        ''' Only the header is marked, so the message is the login followed by an empty body.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class ChiudiCampagnaPrecSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetStatoChiusuraCampagnaPrecSiRPVRequest
        
        ''' <summary>
        ''' This request sends the login header and an empty s:Body; the answer is read into the
        ''' response class below.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetStatoChiusuraCampagnaPrecSiRPVResponse
        
        ''' <summary>
        ''' GetStatoChiusuraCampagnaPrecSiRPVOutput is matched by name and wsmrga namespace in the
        ''' answer's Body, and stays Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public GetStatoChiusuraCampagnaPrecSiRPVOutput As GetStatoChiusuraCampagnaPrecSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisDopIgpSiRPVRequest
        
        ''' <summary>
        ''' LeggiCodiciDopIgp builds this header with Autenticazione("VisDopIgpSiRPV").
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' LeggiCodiciDopIgp assigns a new, empty VisDopIgpSiRPVInput, so the element is still
        ''' written under s:Body, carrying whatever its type serializes by default.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisDopIgpSiRPVInput As VisDopIgpSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisDopIgpSiRPVResponse
        
        ''' <summary>
        ''' On success LeggiCodiciDopIgp passes this field to its caller as Risultato, so the
        ''' registry's Esito arrives inside it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisDopIgpSiRPVOutput As VisDopIgpSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisZonaViticolaSiRPVRequest
        
        ''' <summary>
        ''' Only the header is marked, so this request goes out with an empty s:Body.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisZonaViticolaSiRPVResponse
        
        ''' <summary>
        ''' VisZonaViticolaSiRPVOutput is read from the answer's Body by local name and namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisZonaViticolaSiRPVOutput As VisZonaViticolaSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisMenzioneSiRPVRequest
        
        ''' <summary>
        ''' The login header is the whole content Chiama writes for this request; the body stays
        ''' empty.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisMenzioneSiRPVResponse
        
        ''' <summary>
        ''' VisMenzioneSiRPVOutput is set only when the answer holds that element directly under
        ''' s:Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisMenzioneSiRPVOutput As VisMenzioneSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisSottozonaSiRPVRequest
        
        ''' <summary>
        ''' With no body member, this request sends the login header and nothing in s:Body.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisSottozonaSiRPVResponse
        
        ''' <summary>
        ''' VisSottozonaSiRPVOutput is deserialized with an XmlSerializer rooted at the matched
        ''' element's name and the wsmrga namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisSottozonaSiRPVOutput As VisSottozonaSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisVarietaSiRPVRequest
        
        ''' <summary>
        ''' Chiama writes only this header for the request, then an empty s:Body.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisVarietaSiRPVResponse
        
        ''' <summary>
        ''' VisVarietaSiRPVOutput stays Nothing when the answer lacks it, and the call still counts
        ''' as successful.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisVarietaSiRPVOutput As VisVarietaSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisEbacchusSiRPVRequest
        
        ''' <summary>
        ''' Only SOAPAutenticazione is marked, so the body sent for this request is empty.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisEbacchusSiRPVResponse
        
        ''' <summary>
        ''' VisEbacchusSiRPVOutput is matched case-sensitively by the field's name in the wsmrga
        ''' namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public VisEbacchusSiRPVOutput As VisEbacchusSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetGiacenza31luglioRequest
        
        ''' <summary>
        ''' The header is the only field Chiama sends for this request, since no body member is
        ''' marked.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetGiacenza31luglioResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class InsPrevSpumantizzazioneSiRPVRequest
        
        ''' <summary>
        ''' The login header is written first, before the body member that follows.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' InsPrevSpumantizzazioneSiRPVInput is written unwrapped under s:Body, named after the
        ''' field.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public InsPrevSpumantizzazioneSiRPVInput As InsPrevSpumantizzazioneSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class InsPrevSpumantizzazioneSiRPVResponse
        
        ''' <summary>
        ''' InsPrevSpumantizzazioneSiRPVOutput is read from the Body's direct children, and is
        ''' Nothing when the answer omits it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public InsPrevSpumantizzazioneSiRPVOutput As InsPrevSpumantizzazioneSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisPrevSpumantizzazioneSiRPVRequest
        
        ''' <summary>
        ''' Only the header is marked, so Chiama sends the login and an empty s:Body.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisPrevSpumantizzazioneSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class InsPrevArricchimentoSiRPVRequest
        
        ''' <summary>
        ''' With no body member, this request's envelope holds the login header and an empty body.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class InsPrevArricchimentoSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisPrevArricchimentoSiRPVRequest
        
        ''' <summary>
        ''' Only SOAPAutenticazione is written for this request; s:Body stays empty.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisPrevArricchimentoSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class AnnullaPrevArricchimentoSiRPVRequest
        
        ''' <summary>
        ''' The header alone is marked, so nomeServizio is the only thing naming the operation in
        ''' the message sent.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class AnnullaPrevArricchimentoSiRPVResponse
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class AnnullaPrevSpumantizzazioneSiRPVRequest
        
        ''' <summary>
        ''' This header precedes the body member, and both are taken from public fields by
        ''' reflection.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' AnnullaPrevSpumantizzazioneSiRPVInput is the only body element, in the wsmrga namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public AnnullaPrevSpumantizzazioneSiRPVInput As AnnullaPrevSpumantizzazioneSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class AnnullaPrevSpumantizzazioneSiRPVResponse
        
        ''' <summary>
        ''' AnnullaPrevSpumantizzazioneSiRPVOutput is filled only when the answer carries that
        ''' element directly under s:Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public AnnullaPrevSpumantizzazioneSiRPVOutput As AnnullaPrevSpumantizzazioneSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class InsPrevcumArricchimentoSiRPVRequest
        
        ''' <summary>
        ''' The login header's element name and namespace come from this field and its attribute.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' The element sent is InsPrevcumArricchimentoSiRPVInput, with lower-case cum as the field
        ''' spells it; changing the case changes the element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public InsPrevcumArricchimentoSiRPVInput As InsPrevcumArricchimentoSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class InsPrevcumArricchimentoSiRPVResponse
        
        ''' <summary>
        ''' InsPrevcumArricchimentoSiRPVOutput must match this lower-case spelling in the answer,
        ''' because Item compares names exactly.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public InsPrevcumArricchimentoSiRPVOutput As InsPrevcumArricchimentoSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class AnnullaPrevcumArricchimentoSiRPVRequest
        
        ''' <summary>
        ''' The header is written into s:Header, before the body member below.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
        
        ''' <summary>
        ''' The field, and so the element sent, is AnnullaPrevCumArricchimentoSiRPVInput with a
        ''' capital C, although the class name uses a lower-case c; Chiama uses only the field's
        ''' name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public AnnullaPrevCumArricchimentoSiRPVInput As AnnullaPrevCumArricchimentoSiRPVInput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class AnnullaPrevcumArricchimentoSiRPVResponse
        
        ''' <summary>
        ''' Chiama looks for AnnullaPrevCumArricchimentoSiRPVOutput, with a capital C, in the
        ''' answer's Body; an element spelled like the class name would not match.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cooperazione.sian.it/schema/wsmrga/", Order:=0)>  _
        Public AnnullaPrevCumArricchimentoSiRPVOutput As AnnullaPrevCumArricchimentoSiRPVOutput
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisPrevcumArricchimentoSiRPVRequest
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://cooperazione.sian.it/schema/SoapAutenticazione")>  _
        Public SOAPAutenticazione As SOAPAutenticazione
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VisPrevcumArricchimentoSiRPVResponse
    End Class
    
End Namespace
