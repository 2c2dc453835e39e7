Namespace VinoWS

    ''' <summary>
    ''' Client-side contract for the wine register service. ConfigurationName is the name an
    ''' endpoint's contract setting in the application configuration must use, so renaming the
    ''' interface leaves that lookup intact, but changing this string breaks it. Namespace is the
    ''' contract's XML namespace on the wire. The VB namespace SytaVan.VinoWS has no bearing on it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://cooperazione.sian.it/wspdd/services", ConfigurationName:="VinoWS.wsRegVinoInterService")>  _
    Public Interface wsRegVinoInterService
        
        ''' <summary>
        ''' Every synchronous operation in this contract carries this same attribute set.
        ''' XmlSerializerFormat makes WCF use XmlSerializer instead of DataContractSerializer, so
        ''' request, response and known types must be readable by XmlSerializer: public, with a
        ''' public parameterless constructor. SupportFaults set to true makes fault details go
        ''' through the same serializer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisSoggSiRPV(ByVal request As VisSoggSiRPVRequest) As VisSoggSiRPVResponse
        
        ''' <summary>
        ''' Task-returning twin of VisSoggSiRPV. WCF pairs a method that has the Async suffix and a
        ''' Task result with the synchronous method of the same base name, and treats the two as one
        ''' operation. Both must therefore keep the same request and response types and the same
        ''' Action and ReplyAction. Only the synchronous declaration carries the serializer and
        ''' known-type attributes, and this method shares them through that pairing. Faults and
        ''' communication errors surface when the task is awaited, not when the method is called.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisSoggSiRPVAsync(ByVal request As VisSoggSiRPVRequest) As System.Threading.Tasks.Task(Of VisSoggSiRPVResponse)
        
        ''' <summary>
        ''' The ServiceKnownType list names types the serializer must recognise beyond those
        ''' reachable from the declared request and response types. The list is identical on every
        ''' operation. A type that appears in a reply through an xsi:type not on the list, and not
        ''' declared elsewhere, cannot be read. The call then fails during deserialisation even
        ''' though the service answered. Keep the lists in step when one changes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function GetSoggSiRPV(ByVal request As GetSoggSiRPVRequest) As GetSoggSiRPVResponse
        
        ''' <summary>
        ''' Action and ReplyAction hold the same values on every operation, so the SOAP action does
        ''' not tell one call from another. Which operation is meant rests on the request message
        ''' itself, and the reply is told apart by its response type, not its action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function GetSoggSiRPVAsync(ByVal request As GetSoggSiRPVRequest) As System.Threading.Tasks.Task(Of GetSoggSiRPVResponse)
        
        ''' <summary>
        ''' No Name is set on the contract attribute, so the method name serves as the operation
        ''' name. Renaming a synchronous method also renames the operation and breaks its pairing
        ''' with the Async form of the old name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function GetOperSiRPV(ByVal request As GetOperSiRPVRequest) As GetOperSiRPVResponse
        
        ''' <summary>
        ''' GetOperSiRPVAsync takes no CancellationToken, so a caller cannot cancel the call through
        ''' this method. A pending task ends only when the reply arrives, when the binding's send
        ''' timeout elapses, or when the underlying channel is aborted. Aborting also ends every
        ''' other call in flight on that channel.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function GetOperSiRPVAsync(ByVal request As GetOperSiRPVRequest) As System.Threading.Tasks.Task(Of GetOperSiRPVResponse)
        
        ''' <summary>
        ''' None of these operations declares a FaultContract. A SOAP fault from the service
        ''' therefore reaches the caller as a plain FaultException with no typed detail, and the
        ''' service's message is read from the fault reason.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function GetVasiSiRPV(ByVal request As GetVasiSiRPVRequest) As GetVasiSiRPVResponse
        
        ''' <summary>
        ''' Reading Result or calling Wait on the task returned here wraps a fault or transport
        ''' error in an AggregateException. Await rethrows the original FaultException,
        ''' CommunicationException or TimeoutException. Catch blocks written around the synchronous
        ''' GetVasiSiRPV therefore fit the awaited form, not the blocking one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function GetVasiSiRPVAsync(ByVal request As GetVasiSiRPVRequest) As System.Threading.Tasks.Task(Of GetVasiSiRPVResponse)
        
        ''' <summary>
        ''' A synchronous call blocks the calling thread until the reply arrives or the binding's
        ''' send timeout elapses. Code running on a UI thread should use the Async form.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function GetVigneSiRPV(ByVal request As GetVigneSiRPVRequest) As GetVigneSiRPVResponse
        
        ''' <summary>
        ''' This method takes its serializer from GetVigneSiRPV. If the synchronous declaration were
        ''' removed, this one would become an operation of its own with no XmlSerializerFormat. WCF
        ''' would then use its default DataContractSerializer, and the XML for GetVigneSiRPVRequest
        ''' and GetVigneSiRPVResponse would no longer follow XmlSerializer rules.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function GetVigneSiRPVAsync(ByVal request As GetVigneSiRPVRequest) As System.Threading.Tasks.Task(Of GetVigneSiRPVResponse)
        
        ''' <summary>
        ''' IsOneWay is not set, so it keeps its default of False and GetCancSoggSiRPV is
        ''' request-reply. The call returns only after a reply arrives and has been read into
        ''' GetCancSoggSiRPVResponse, even when the caller makes no use of that response.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function GetCancSoggSiRPV(ByVal request As GetCancSoggSiRPVRequest) As GetCancSoggSiRPVResponse
        
        ''' <summary>
        ''' The pairing depends on this name being the synchronous name plus the exact suffix Async.
        ''' Renaming only this method turns it into a separate operation named after itself, with
        ''' its own empty Action and none of the known types, instead of the Task form of
        ''' GetCancSoggSiRPV.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function GetCancSoggSiRPVAsync(ByVal request As GetCancSoggSiRPVRequest) As System.Threading.Tasks.Task(Of GetCancSoggSiRPVResponse)
        
        ''' <summary>
        ''' XmlSerializerFormat leaves Style and Use at their defaults, Document and Literal.
        ''' GetCancOperSiRPV therefore sends its body as plain document XML without SOAP encoding
        ''' attributes. Changing either setting changes the message for this operation alone, and
        ''' the service would have to read the new shape.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function GetCancOperSiRPV(ByVal request As GetCancOperSiRPVRequest) As GetCancOperSiRPVResponse
        
        ''' <summary>
        ''' The request goes out when GetCancOperSiRPVAsync is called, not when its task is awaited.
        ''' A caller that discards the task still triggers the operation on the service. Any fault
        ''' or timeout then goes unobserved, and the caller cannot learn whether the call succeeded.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function GetCancOperSiRPVAsync(ByVal request As GetCancOperSiRPVRequest) As System.Threading.Tasks.Task(Of GetCancOperSiRPVResponse)
        
        ''' <summary>
        ''' FaultException derives from CommunicationException. A Catch for CommunicationException
        ''' placed before one for FaultException also takes the service faults from
        ''' GetCancVasiSiRPV. Handlers that must tell a refused request from a lost connection need
        ''' the FaultException clause first.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function GetCancVasiSiRPV(ByVal request As GetCancVasiSiRPVRequest) As GetCancVasiSiRPVResponse
        
        ''' <summary>
        ''' After a transport failure or timeout, the channel behind this call goes to the Faulted
        ''' state. Further calls through that channel, synchronous or Task-based, then fail at once.
        ''' Close on a faulted channel throws, so the channel has to be aborted and replaced by a
        ''' new client.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function GetCancVasiSiRPVAsync(ByVal request As GetCancVasiSiRPVRequest) As System.Threading.Tasks.Task(Of GetCancVasiSiRPVResponse)
        
        ''' <summary>
        ''' XmlSerializer skips XML elements it has no member for instead of failing. If the service
        ''' adds elements to its reply, GetCancVigneSiRPV still succeeds and the extra data is
        ''' dropped without error. A value missing from GetCancVigneSiRPVResponse can therefore mean
        ''' the client types lag behind the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function GetCancVigneSiRPV(ByVal request As GetCancVigneSiRPVRequest) As GetCancVigneSiRPVResponse
        
        ''' <summary>
        ''' WCF checks that the two forms agree when it builds the contract description. If
        ''' GetCancVigneSiRPVAsync took a different request type or had a different Action from
        ''' GetCancVigneSiRPV, creating the client or channel factory would throw
        ''' InvalidOperationException before any message is sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function GetCancVigneSiRPVAsync(ByVal request As GetCancVigneSiRPVRequest) As System.Threading.Tasks.Task(Of GetCancVigneSiRPVResponse)
        
        ''' <summary>
        ''' Under XmlSerializer, a value-type member of VisOperSiRPVResponse that the reply leaves
        ''' out keeps its default, such as 0 or False, unless the type has a matching Specified
        ''' member. A zero read from the response can mean a real zero or an element that was never
        ''' sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisOperSiRPV(ByVal request As VisOperSiRPVRequest) As VisOperSiRPVResponse
        
        ''' <summary>
        ''' Awaiting this task without ConfigureAwait resumes on the captured synchronization
        ''' context, such as a UI thread, so controls can be updated after the await. Code that
        ''' awaits it from a thread-pool thread resumes on whatever pool thread completes the task.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisOperSiRPVAsync(ByVal request As VisOperSiRPVRequest) As System.Threading.Tasks.Task(Of VisOperSiRPVResponse)
        
        ''' <summary>
        ''' The whole reply must fit within the binding's MaxReceivedMessageSize quota, which WCF's
        ''' standard bindings set to 65536 bytes unless configured otherwise. A
        ''' VisVigneSiRPVResponse larger than that fails on the client with a communication error,
        ''' even though the service finished the request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisVigneSiRPV(ByVal request As VisVigneSiRPVRequest) As VisVigneSiRPVResponse
        
        ''' <summary>
        ''' The contract declares no CallbackContract, so the service can send back nothing but the
        ''' single reply. The task from VisVigneSiRPVAsync completes once, either with that reply or
        ''' with an exception. There are no partial or progress results.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisVigneSiRPVAsync(ByVal request As VisVigneSiRPVRequest) As System.Threading.Tasks.Task(Of VisVigneSiRPVResponse)
        
        ''' <summary>
        ''' Before it can send or read VisVasiSiRPVRequest and VisVasiSiRPVResponse, XmlSerializer
        ''' builds serialization code for them and for the known types. That work is paid the first
        ''' time the contract is used in a process, so the first call or client opening takes longer
        ''' than later ones.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisVasiSiRPV(ByVal request As VisVasiSiRPVRequest) As VisVasiSiRPVResponse
        
        ''' <summary>
        ''' The binding's send timeout applies to the Task form too. When it elapses the task ends
        ''' in a TimeoutException, which is not a CommunicationException. A handler around an await
        ''' of VisVasiSiRPVAsync that catches only CommunicationException lets the timeout through.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisVasiSiRPVAsync(ByVal request As VisVasiSiRPVRequest) As System.Threading.Tasks.Task(Of VisVasiSiRPVResponse)
        
        ''' <summary>
        ''' No ProtectionLevel is set on the contract or on any operation, so signing and encryption
        ''' of GetCancAzieSiRPV messages follow whatever the binding requires. Whether the call
        ''' travels over a secured transport is decided by the endpoint configuration, not by this
        ''' declaration.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function GetCancAzieSiRPV(ByVal request As GetCancAzieSiRPVRequest) As GetCancAzieSiRPVResponse
        
        ''' <summary>
        ''' Any class that implements wsRegVinoInterService must supply both GetCancAzieSiRPV and
        ''' GetCancAzieSiRPVAsync, as it must for every member. Adding, removing or changing an
        ''' operation here means changing every implementer, including test doubles, in the same
        ''' step.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function GetCancAzieSiRPVAsync(ByVal request As GetCancAzieSiRPVRequest) As System.Threading.Tasks.Task(Of GetCancAzieSiRPVResponse)
        
        ''' <summary>
        ''' IsInitiating and IsTerminating keep their defaults and the contract sets no SessionMode,
        ''' so nothing here enforces an order of calls. Any sequence the service expects among
        ''' VisProdSiRPV, GetProdSiRPV and GetCancProdSiRPV is not checked on the client. A call
        ''' made out of order still reaches the service, which answers or faults it there.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisProdSiRPV(ByVal request As VisProdSiRPVRequest) As VisProdSiRPVResponse
        
        ''' <summary>
        ''' Both forms take the same VisProdSiRPVRequest class, so code that builds the request
        ''' works with either; only the return type differs. A faulted task holds no partial
        ''' VisProdSiRPVResponse, and reading its Result throws instead of returning one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisProdSiRPVAsync(ByVal request As VisProdSiRPVRequest) As System.Threading.Tasks.Task(Of VisProdSiRPVResponse)
        
        ''' <summary>
        ''' Under XmlSerializer, an array member of VisGiacSiRPVResponse that the reply omits is
        ''' left as Nothing rather than an empty array. Code that loops over such a member needs a
        ''' Nothing check, or an empty result raises NullReferenceException.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisGiacSiRPV(ByVal request As VisGiacSiRPVRequest) As VisGiacSiRPVResponse
        
        ''' <summary>
        ''' Both forms map to one operation description named VisGiacSiRPV. An endpoint behavior or
        ''' message inspector attached to the client therefore sees calls from this method and from
        ''' the synchronous one under the same operation name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisGiacSiRPVAsync(ByVal request As VisGiacSiRPVRequest) As System.Threading.Tasks.Task(Of VisGiacSiRPVResponse)
        
        ''' <summary>
        ''' XmlSerializer writes only public read/write fields and properties. A non-collection
        ''' property of GetProdSiRPVRequest made read-only or non-public drops out of the message
        ''' without any compile error. The service then receives the request without that element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function GetProdSiRPV(ByVal request As GetProdSiRPVRequest) As GetProdSiRPVResponse
        
        ''' <summary>
        ''' Errors in finding the endpoint named by the contract's ConfigurationName arise when the
        ''' client or channel factory is built, not here. Once a client exists, failures of
        ''' GetProdSiRPVAsync come from sending, from the reply, or from deserialisation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function GetProdSiRPVAsync(ByVal request As GetProdSiRPVRequest) As System.Threading.Tasks.Task(Of GetProdSiRPVResponse)
        
        ''' <summary>
        ''' A known type is needed only where a member is declared as a base type or Object and the
        ''' XML carries a derived type through xsi:type. A member declared with its exact type needs
        ''' no entry. A new derived type that GetCancProdSiRPV or any other operation may carry must
        ''' be added to every list.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function GetCancProdSiRPV(ByVal request As GetCancProdSiRPVRequest) As GetCancProdSiRPVResponse
        
        ''' <summary>
        ''' If the client was not opened explicitly, the first call through it, this one included,
        ''' opens the channel first. The time and any failure of that opening then become part of
        ''' the first task. The first GetCancProdSiRPVAsync on a new client can therefore be slower,
        ''' or fail where a later call would not.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function GetCancProdSiRPVAsync(ByVal request As GetCancProdSiRPVRequest) As System.Threading.Tasks.Task(Of GetCancProdSiRPVResponse)
        
        ''' <summary>
        ''' MVVSiRPV shares part of its name with VisMVVSiRPV, AnnMVVSiRPV, PrnMVVSiRPV and
        ''' AggNoteMVVSiRPV, but each is a separate operation with its own request and response
        ''' types. The contract draws no link between them. A response from one cannot be passed as
        ''' the request of another without copying members by hand.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function MVVSiRPV(ByVal request As MVVSiRPVRequest) As MVVSiRPVResponse
        
        ''' <summary>
        ''' A channel built by ChannelFactory(Of wsRegVinoInterService) implements this interface at
        ''' run time together with IClientChannel. Casting the object used for MVVSiRPVAsync to
        ''' IClientChannel gives access to State, Close and Abort, which a caller needs to clean up
        ''' after a failed call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function MVVSiRPVAsync(ByVal request As MVVSiRPVRequest) As System.Threading.Tasks.Task(Of MVVSiRPVResponse)
        
        ''' <summary>
        ''' The action is the same on every call, so traces and logs that group messages by action
        ''' show GetTrasSiRPV mixed with all the other operations. Telling the calls apart in a
        ''' trace needs the body element or the client-side operation name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function GetTrasSiRPV(ByVal request As GetTrasSiRPVRequest) As GetTrasSiRPVResponse
        
        ''' <summary>
        ''' Per-call SOAP headers are added through an OperationContextScope around the call. For
        ''' GetTrasSiRPVAsync, the scope has to surround only the call that starts the task and be
        ''' disposed before the await. The scope is bound to the thread that created it, and
        ''' disposing it on another thread throws.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function GetTrasSiRPVAsync(ByVal request As GetTrasSiRPVRequest) As System.Threading.Tasks.Task(Of GetTrasSiRPVResponse)
        
        ''' <summary>
        ''' A timeout or lost connection does not show whether the service already processed the
        ''' request. Nothing in the contract marks GetCancTrasSiRPV as repeatable, so resending it
        ''' after a failure may apply its effect twice. That has to be settled with the service, not
        ''' inferred from this declaration.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function GetCancTrasSiRPV(ByVal request As GetCancTrasSiRPVRequest) As GetCancTrasSiRPVResponse
        
        ''' <summary>
        ''' WCF strips the Async suffix to find the operation name, so in the contract description
        ''' this method is the operation GetCancTrasSiRPV. Code that looks up operations by name,
        ''' such as a behavior or inspector, must use that name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function GetCancTrasSiRPVAsync(ByVal request As GetCancTrasSiRPVRequest) As System.Threading.Tasks.Task(Of GetCancTrasSiRPVResponse)
        
        ''' <summary>
        ''' Operations cannot be overloaded. A second VisMVVSiRPV with another signature would give
        ''' two operations the same name, and WCF rejects that with InvalidOperationException when
        ''' the contract is loaded. A variant needs a new method name or a distinct Name on its
        ''' OperationContract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisMVVSiRPV(ByVal request As VisMVVSiRPVRequest) As VisMVVSiRPVResponse
        
        ''' <summary>
        ''' The VisMVVSiRPVResponse in a completed task is a new object built from the reply, and
        ''' this contract keeps no copy of it. Two awaits of the same task return the same object,
        ''' while two separate calls return two separate objects.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisMVVSiRPVAsync(ByVal request As VisMVVSiRPVRequest) As System.Threading.Tasks.Task(Of VisMVVSiRPVResponse)
        
        ''' <summary>
        ''' XmlSerializer reads an enum member only by its declared names and fails on a value it
        ''' does not know. If AnnMVVSiRPVResponse, or a type inside it, has an enum member and the
        ''' service sends a new value, the whole call fails during deserialisation, not just that
        ''' member.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function AnnMVVSiRPV(ByVal request As AnnMVVSiRPVRequest) As AnnMVVSiRPVResponse
        
        ''' <summary>
        ''' A deserialisation failure of the reply, such as an unknown enum value or an xsi:type
        ''' missing from the known types, faults the task from AnnMVVSiRPVAsync after the service
        ''' has already done its work. A failed task therefore does not by itself mean the service
        ''' rejected the request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function AnnMVVSiRPVAsync(ByVal request As AnnMVVSiRPVRequest) As System.Threading.Tasks.Task(Of AnnMVVSiRPVResponse)
        
        ''' <summary>
        ''' Unless the binding streams, the whole reply of PrnMVVSiRPV is buffered in memory before
        ''' PrnMVVSiRPVResponse is built. A large reply costs its raw size in memory on top of the
        ''' object graph, besides being bounded by the receive quota.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function PrnMVVSiRPV(ByVal request As PrnMVVSiRPVRequest) As PrnMVVSiRPVResponse
        
        ''' <summary>
        ''' The Task form does not reduce that memory use: the reply is still read and deserialised
        ''' in full before the task completes. PrnMVVSiRPVAsync frees the calling thread while it
        ''' waits, but not the buffers.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function PrnMVVSiRPVAsync(ByVal request As PrnMVVSiRPVRequest) As System.Threading.Tasks.Task(Of PrnMVVSiRPVResponse)
        
        ''' <summary>
        ''' String members follow XmlSerializer rules. An element the reply omits leaves the member
        ''' Nothing, while an empty element gives an empty string. Code reading VisTrasSiRPVResponse
        ''' has to handle both, since the XML may carry either form.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisTrasSiRPV(ByVal request As VisTrasSiRPVRequest) As VisTrasSiRPVResponse
        
        ''' <summary>
        ''' Starting many VisTrasSiRPVAsync tasks before awaiting any of them sends the requests
        ''' concurrently. How many actually run in parallel is limited by the binding and, for HTTP
        ''' transports, by the process's connection limit, not by this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisTrasSiRPVAsync(ByVal request As VisTrasSiRPVRequest) As System.Threading.Tasks.Task(Of VisTrasSiRPVResponse)
        
        ''' <summary>
        ''' Two known types with the same XML type name in the same namespace cannot both be
        ''' registered. XmlSerializer rejects the set when it builds the serializer for
        ''' AggNoteMVVSiRPV and the other operations, so any type added to the list must keep a
        ''' distinct XML name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function AggNoteMVVSiRPV(ByVal request As AggNoteMVVSiRPVRequest) As AggNoteMVVSiRPVResponse
        
        ''' <summary>
        ''' Both forms send the same message, so the service cannot tell whether AggNoteMVVSiRPV or
        ''' AggNoteMVVSiRPVAsync produced it. Switching a caller from one form to the other changes
        ''' threading on the client and nothing on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function AggNoteMVVSiRPVAsync(ByVal request As AggNoteMVVSiRPVRequest) As System.Threading.Tasks.Task(Of AggNoteMVVSiRPVResponse)
        
        ''' <summary>
        ''' XML names are case-sensitive, and the method name is the operation name, so the
        ''' mixed-case Mvv in InsRicMvvSiRPV is part of the wire contract. Changing it to MVV to
        ''' match MVVSiRPV would name a different operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function InsRicMvvSiRPV(ByVal request As InsRicMvvSiRPVRequest) As InsRicMvvSiRPVResponse
        
        ''' <summary>
        ''' If InsRicMvvSiRPVRequest holds a derived type that is on no known-type list, the request
        ''' cannot be serialised, and the call fails before anything is sent. XmlSerializer reports
        ''' that type as not expected.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function InsRicMvvSiRPVAsync(ByVal request As InsRicMvvSiRPVRequest) As System.Threading.Tasks.Task(Of InsRicMvvSiRPVResponse)
        
        ''' <summary>
        ''' VisMVVDestSiRPV and VisDettMVVDestSiRPV are separate operations with their own request
        ''' and response types. Nothing in the contract passes data from one to the other, so any
        ''' value one needs from the other has to be copied by the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisMVVDestSiRPV(ByVal request As VisMVVDestSiRPVRequest) As VisMVVDestSiRPVResponse
        
        ''' <summary>
        ''' Each VisMVVDestSiRPVAsync call sends its own request and gets its own reply. The
        ''' contract keeps no state on the client between calls, so two calls in flight do not see
        ''' each other's data.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisMVVDestSiRPVAsync(ByVal request As VisMVVDestSiRPVRequest) As System.Threading.Tasks.Task(Of VisMVVDestSiRPVResponse)
        
        ''' <summary>
        ''' ServiceKnownType applies to the operation it is declared on. A list on
        ''' VisDettMVVDestSiRPV does not reach any other operation, which is why every synchronous
        ''' declaration carries the full list.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisDettMVVDestSiRPV(ByVal request As VisDettMVVDestSiRPVRequest) As VisDettMVVDestSiRPVResponse
        
        ''' <summary>
        ''' Task form of VisDettMVVDestSiRPV. It returns once the call is under way, and the calling
        ''' thread is free while the service works on the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisDettMVVDestSiRPVAsync(ByVal request As VisDettMVVDestSiRPVRequest) As System.Threading.Tasks.Task(Of VisDettMVVDestSiRPVResponse)
        
        ''' <summary>
        ''' A call can fail in three places with different meanings. A FaultException means the
        ''' service answered with a fault. A TimeoutException or CommunicationException before any
        ''' reply leaves the outcome unknown. A deserialisation error means the service replied but
        ''' InsAggProdSincrSiRPVResponse could not be read.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function InsAggProdSincrSiRPV(ByVal request As InsAggProdSincrSiRPVRequest) As InsAggProdSincrSiRPVResponse
        
        ''' <summary>
        ''' Wrapping the synchronous InsAggProdSincrSiRPV in Task.Run would keep a pool thread
        ''' blocked for the whole round trip. This form waits for the reply without holding a
        ''' thread.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function InsAggProdSincrSiRPVAsync(ByVal request As InsAggProdSincrSiRPVRequest) As System.Threading.Tasks.Task(Of InsAggProdSincrSiRPVResponse)
        
        ''' <summary>
        ''' As with InsRicMvvSiRPV, the operation name VarMvvSiRPV keeps the mixed-case Mvv while
        ''' MVVSiRPV and others use MVV. XML names are case-sensitive, so the spelling must stay
        ''' exactly as written; renaming it for consistency would change which operation the client
        ''' calls.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VarMvvSiRPV(ByVal request As VarMvvSiRPVRequest) As VarMvvSiRPVResponse
        
        ''' <summary>
        ''' Both forms take VarMvvSiRPVRequest, and the request is serialised when the message is
        ''' written. Changing a request object that a pending call still uses can change what gets
        ''' sent, so each concurrent call needs its own instance.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VarMvvSiRPVAsync(ByVal request As VarMvvSiRPVRequest) As System.Threading.Tasks.Task(Of VarMvvSiRPVResponse)
        
        ''' <summary>
        ''' Unlike most operations here, StatoRegistroMVVSpeditore has no SiRPV suffix. The method
        ''' name is sent as written, so adding the suffix to match the others would call an
        ''' operation under a different name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function StatoRegistroMVVSpeditore(ByVal request As StatoRegistroMVVSpeditoreRequest) As StatoRegistroMVVSpeditoreResponse
        
        ''' <summary>
        ''' The Task form must be its twin's name plus Async, here StatoRegistroMVVSpeditoreAsync
        ''' without SiRPV. Adding the suffix to only one of the two would split them into separate
        ''' operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function StatoRegistroMVVSpeditoreAsync(ByVal request As StatoRegistroMVVSpeditoreRequest) As System.Threading.Tasks.Task(Of StatoRegistroMVVSpeditoreResponse)
        
        ''' <summary>
        ''' StatoRegistroMVVDestinatario and StatoRegistroMVVSpeditore differ only in their last
        ''' word, and they take distinct request types. A request built for one cannot be passed to
        ''' the other, because the compiler rejects the mismatched parameter type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function StatoRegistroMVVDestinatario(ByVal request As StatoRegistroMVVDestinatarioRequest) As StatoRegistroMVVDestinatarioResponse
        
        ''' <summary>
        ''' A completed task only means that a reply was read into
        ''' StatoRegistroMVVDestinatarioResponse. Any outcome the service reports inside that
        ''' response, as opposed to a fault, has to be checked by the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function StatoRegistroMVVDestinatarioAsync(ByVal request As StatoRegistroMVVDestinatarioRequest) As System.Threading.Tasks.Task(Of StatoRegistroMVVDestinatarioResponse)
        
        ''' <summary>
        ''' Over SOAP 1.1 on HTTP, the empty Action goes out as an empty SOAPAction header, for
        ''' MVVEmergenzaSiRPV as for every other call. A proxy or gateway between client and service
        ''' that filters on that header sees no difference between them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function MVVEmergenzaSiRPV(ByVal request As MVVEmergenzaSiRPVRequest) As MVVEmergenzaSiRPVResponse
        
        ''' <summary>
        ''' The send timeout covers the whole exchange, from sending MVVEmergenzaSiRPVRequest to
        ''' reading the full reply. A slow service and a slow network both count toward it, and
        ''' raising it is a binding setting, not something set here.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function MVVEmergenzaSiRPVAsync(ByVal request As MVVEmergenzaSiRPVRequest) As System.Threading.Tasks.Task(Of MVVEmergenzaSiRPVResponse)
        
        ''' <summary>
        ''' PrnMVVODCSiRPV and VisMVVODCSiRPV spell ODC in capitals, while VisOperOdcSiRPV,
        ''' VisOperAttiveOdcSiRPV and VisOperStoricizzateOdcSiRPV use Odc. Each spelling is part of
        ''' its operation name on the wire, so the names cannot be made uniform without changing
        ''' what the client calls.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function PrnMVVODCSiRPV(ByVal request As PrnMVVODCSiRPVRequest) As PrnMVVODCSiRPVResponse
        
        ''' <summary>
        ''' The synchronous and Task forms of PrnMVVODCSiRPV can be mixed on the same client. Each
        ''' call is independent, so one part of the code may await this method while another blocks
        ''' on the synchronous one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function PrnMVVODCSiRPVAsync(ByVal request As PrnMVVODCSiRPVRequest) As System.Threading.Tasks.Task(Of PrnMVVODCSiRPVResponse)
        
        ''' <summary>
        ''' Any xsi:type in the VisMVVODCSiRPV reply must name a listed known type, or one reachable
        ''' from VisMVVODCSiRPVResponse. The check happens per message, so the same call can succeed
        ''' for one set of data and fail for another that carries an unlisted derived type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisMVVODCSiRPV(ByVal request As VisMVVODCSiRPVRequest) As VisMVVODCSiRPVResponse
        
        ''' <summary>
        ''' Calling this method twice with one VisMVVODCSiRPVRequest sends two requests. The client
        ''' neither merges nor deduplicates calls, and each call returns its own response.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisMVVODCSiRPVAsync(ByVal request As VisMVVODCSiRPVRequest) As System.Threading.Tasks.Task(Of VisMVVODCSiRPVResponse)
        
        ''' <summary>
        ''' No checks on VisStabSiRPVRequest are declared in the contract. Missing or out-of-range
        ''' values are sent as they are, and any rejection comes back from the service, for example
        ''' as a fault.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisStabSiRPV(ByVal request As VisStabSiRPVRequest) As VisStabSiRPVResponse
        
        ''' <summary>
        ''' Task form of VisStabSiRPV. When the service answers with a fault, the task ends faulted,
        ''' and the fault is thrown at the await like any other failure.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisStabSiRPVAsync(ByVal request As VisStabSiRPVRequest) As System.Threading.Tasks.Task(Of VisStabSiRPVResponse)
        
        ''' <summary>
        ''' VisOperOdcSiRPV, VisOperAttiveOdcSiRPV and VisOperStoricizzateOdcSiRPV take three
        ''' distinct request types and return three distinct response types. Their results cannot be
        ''' combined by assignment and have to be merged member by member.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisOperOdcSiRPV(ByVal request As VisOperOdcSiRPVRequest) As VisOperOdcSiRPVResponse
        
        ''' <summary>
        ''' Starting VisOperOdcSiRPVAsync together with the tasks of its two sibling operations and
        ''' awaiting them with Task.WhenAll sends the three requests concurrently. If any call
        ''' fails, the WhenAll task faults, but the other results can still be read from their own
        ''' tasks.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisOperOdcSiRPVAsync(ByVal request As VisOperOdcSiRPVRequest) As System.Threading.Tasks.Task(Of VisOperOdcSiRPVResponse)
        
        ''' <summary>
        ''' XmlSerializer maps reply elements by both name and namespace. An element in a namespace
        ''' other than the one VisOperAttiveOdcSiRPVResponse expects is treated as unknown and
        ''' skipped, which leaves its member unset.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisOperAttiveOdcSiRPV(ByVal request As VisOperAttiveOdcSiRPVRequest) As VisOperAttiveOdcSiRPVResponse
        
        ''' <summary>
        ''' Task form of VisOperAttiveOdcSiRPV. When several calls run at once, each task completes
        ''' with its own reply, and their completion order need not match the order in which they
        ''' were started.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisOperAttiveOdcSiRPVAsync(ByVal request As VisOperAttiveOdcSiRPVRequest) As System.Threading.Tasks.Task(Of VisOperAttiveOdcSiRPVResponse)
        
        ''' <summary>
        ''' A synchronous call made while holding a lock keeps that lock for the whole round trip.
        ''' VisOperStoricizzateOdcSiRPV should be called outside any lock that other threads need.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisOperStoricizzateOdcSiRPV(ByVal request As VisOperStoricizzateOdcSiRPVRequest) As VisOperStoricizzateOdcSiRPVResponse
        
        ''' <summary>
        ''' Visual Basic does not allow Await inside a SyncLock block. Code that needs this result
        ''' under a lock has to await first and take the lock afterwards.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisOperStoricizzateOdcSiRPVAsync(ByVal request As VisOperStoricizzateOdcSiRPVRequest) As System.Threading.Tasks.Task(Of VisOperStoricizzateOdcSiRPVResponse)
        
        ''' <summary>
        ''' ChiudiCampagnaPrecSiRPV and GetStatoChiusuraCampagnaPrecSiRPV are independent operations
        ''' here, and the contract does not link one call to later calls of the other. Any
        ''' identifier needed to relate them has to travel in their request and response types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function ChiudiCampagnaPrecSiRPV(ByVal request As ChiudiCampagnaPrecSiRPVRequest) As ChiudiCampagnaPrecSiRPVResponse
        
        ''' <summary>
        ''' The Task form of ChiudiCampagnaPrecSiRPV gives no result until the full reply has
        ''' arrived. If it times out, the caller is left with no part of
        ''' ChiudiCampagnaPrecSiRPVResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function ChiudiCampagnaPrecSiRPVAsync(ByVal request As ChiudiCampagnaPrecSiRPVRequest) As System.Threading.Tasks.Task(Of ChiudiCampagnaPrecSiRPVResponse)
        
        ''' <summary>
        ''' The contract offers no notification from the service, so checking a value repeatedly
        ''' means calling GetStatoChiusuraCampagnaPrecSiRPV in a loop. Each call is a full
        ''' request-reply exchange, and the caller sets both how often to call and when to stop.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function GetStatoChiusuraCampagnaPrecSiRPV(ByVal request As GetStatoChiusuraCampagnaPrecSiRPVRequest) As GetStatoChiusuraCampagnaPrecSiRPVResponse
        
        ''' <summary>
        ''' In a polling loop, awaiting Task.Delay between calls to this method keeps the thread
        ''' free. Thread.Sleep between synchronous calls would block it during both the wait and the
        ''' call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function GetStatoChiusuraCampagnaPrecSiRPVAsync(ByVal request As GetStatoChiusuraCampagnaPrecSiRPVRequest) As System.Threading.Tasks.Task(Of GetStatoChiusuraCampagnaPrecSiRPVResponse)
        
        ''' <summary>
        ''' VisDopIgpSiRPV, VisZonaViticolaSiRPV, VisMenzioneSiRPV, VisSottozonaSiRPV and
        ''' VisVarietaSiRPV share the same attribute set and shape, but each has its own request
        ''' type. A single helper therefore cannot send all of them without generics or one delegate
        ''' per operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisDopIgpSiRPV(ByVal request As VisDopIgpSiRPVRequest) As VisDopIgpSiRPVResponse
        
        ''' <summary>
        ''' If the client is closed while VisDopIgpSiRPVAsync is pending, Close waits for the call
        ''' up to the close timeout. Abort ends the call at once, and its task faults.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisDopIgpSiRPVAsync(ByVal request As VisDopIgpSiRPVRequest) As System.Threading.Tasks.Task(Of VisDopIgpSiRPVResponse)
        
        ''' <summary>
        ''' Disposing the client through a Using block calls Close, which throws if the channel
        ''' faulted after a failed VisZonaViticolaSiRPV. That second exception can hide the first,
        ''' so cleanup after a failure should check State and call Abort.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisZonaViticolaSiRPV(ByVal request As VisZonaViticolaSiRPVRequest) As VisZonaViticolaSiRPVResponse
        
        ''' <summary>
        ''' The task from VisZonaViticolaSiRPVAsync does not keep its client open. Whoever owns the
        ''' client must leave it open until the task has finished.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisZonaViticolaSiRPVAsync(ByVal request As VisZonaViticolaSiRPVRequest) As System.Threading.Tasks.Task(Of VisZonaViticolaSiRPVResponse)
        
        ''' <summary>
        ''' Besides the size quota, the reply of VisMenzioneSiRPV passes through the binding's
        ''' reader quotas, such as limits on string and array length. A reply within
        ''' MaxReceivedMessageSize can still fail if a single element exceeds one of those limits.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisMenzioneSiRPV(ByVal request As VisMenzioneSiRPVRequest) As VisMenzioneSiRPVResponse
        
        ''' <summary>
        ''' Task form of VisMenzioneSiRPV. A quota violation surfaces at the await as a
        ''' CommunicationException, not as a FaultException, since no fault came from the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisMenzioneSiRPVAsync(ByVal request As VisMenzioneSiRPVRequest) As System.Threading.Tasks.Task(Of VisMenzioneSiRPVResponse)
        
        ''' <summary>
        ''' When message logging is enabled in configuration, WCF records the requests and replies
        ''' of VisSottozonaSiRPV up to the configured size. Whatever the request and response carry
        ''' ends up in those logs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisSottozonaSiRPV(ByVal request As VisSottozonaSiRPVRequest) As VisSottozonaSiRPVResponse
        
        ''' <summary>
        ''' Each concurrent VisSottozonaSiRPVAsync call should get its own VisSottozonaSiRPVRequest.
        ''' The request is serialised when the message is written, so changing a shared object while
        ''' calls are in flight can change what is sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisSottozonaSiRPVAsync(ByVal request As VisSottozonaSiRPVRequest) As System.Threading.Tasks.Task(Of VisSottozonaSiRPVResponse)
        
        ''' <summary>
        ''' XmlSerializer matches elements by name. Renaming a property of VisVarietaSiRPVResponse
        ''' without an XmlElement attribute that keeps the old name makes the matching element
        ''' unknown, and its value is silently lost.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisVarietaSiRPV(ByVal request As VisVarietaSiRPVRequest) As VisVarietaSiRPVResponse
        
        ''' <summary>
        ''' Task form of VisVarietaSiRPV. Because the wire message is the same, moving a caller
        ''' between the two forms needs no change to the request or response types, only to the
        ''' calling code.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisVarietaSiRPVAsync(ByVal request As VisVarietaSiRPVRequest) As System.Threading.Tasks.Task(Of VisVarietaSiRPVResponse)
        
        ''' <summary>
        ''' A deserialisation failure from VisEbacchusSiRPV reaches the caller as a
        ''' CommunicationException whose inner exception comes from XmlSerializer. The inner
        ''' exception, not the outer one, names the element or type that did not match.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisEbacchusSiRPV(ByVal request As VisEbacchusSiRPVRequest) As VisEbacchusSiRPVResponse
        
        ''' <summary>
        ''' Deserialisation errors share the CommunicationException type with network failures. A
        ''' retry policy keyed on that type would also repeat calls that cannot succeed until the
        ''' types change; checking the inner exception tells the two apart.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisEbacchusSiRPVAsync(ByVal request As VisEbacchusSiRPVRequest) As System.Threading.Tasks.Task(Of VisEbacchusSiRPVResponse)
        
        ''' <summary>
        ''' GetGiacenza31luglio has neither the SiRPV suffix nor the capitalisation pattern of the
        ''' other operations, with digits and a lowercase word in its name. Since the method name is
        ''' the operation name, it must stay spelled exactly as here.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function GetGiacenza31luglio(ByVal request As GetGiacenza31luglioRequest) As GetGiacenza31luglioResponse
        
        ''' <summary>
        ''' The Task form appends Async after the lowercase ending, giving GetGiacenza31luglioAsync.
        ''' The pairing compares the name before the suffix with the synchronous method, so both
        ''' must change together if either is renamed.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function GetGiacenza31luglioAsync(ByVal request As GetGiacenza31luglioRequest) As System.Threading.Tasks.Task(Of GetGiacenza31luglioResponse)
        
        ''' <summary>
        ''' InsPrevSpumantizzazioneSiRPV, VisPrevSpumantizzazioneSiRPV and
        ''' AnnullaPrevSpumantizzazioneSiRPV are three separate operations, and no relation among
        ''' them is expressed here. The client will send them in any order, and only the service can
        ''' refuse a call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function InsPrevSpumantizzazioneSiRPV(ByVal request As InsPrevSpumantizzazioneSiRPVRequest) As InsPrevSpumantizzazioneSiRPVResponse
        
        ''' <summary>
        ''' Task form of InsPrevSpumantizzazioneSiRPV. A caller that starts this and a sibling
        ''' operation without awaiting the first has no guarantee which request the service handles
        ''' first.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function InsPrevSpumantizzazioneSiRPVAsync(ByVal request As InsPrevSpumantizzazioneSiRPVRequest) As System.Threading.Tasks.Task(Of InsPrevSpumantizzazioneSiRPVResponse)
        
        ''' <summary>
        ''' VisPrevSpumantizzazioneSiRPV returns a type of its own. Even where its members resemble
        ''' those of InsPrevSpumantizzazioneSiRPVRequest, the compiler and XmlSerializer treat the
        ''' two classes as unrelated, and data moves between them only by copying.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisPrevSpumantizzazioneSiRPV(ByVal request As VisPrevSpumantizzazioneSiRPVRequest) As VisPrevSpumantizzazioneSiRPVResponse
        
        ''' <summary>
        ''' Task.WhenAny with a Task.Delay lets a caller stop waiting on this task sooner than the
        ''' binding timeout. The call itself keeps running until the reply or the timeout arrives;
        ''' only aborting the channel ends it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisPrevSpumantizzazioneSiRPVAsync(ByVal request As VisPrevSpumantizzazioneSiRPVRequest) As System.Threading.Tasks.Task(Of VisPrevSpumantizzazioneSiRPVResponse)
        
        ''' <summary>
        ''' The send timeout that bounds InsPrevArricchimentoSiRPV applies to each call, not to a
        ''' batch. A caller that sends many requests one after another may need far longer overall
        ''' than any single timeout.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function InsPrevArricchimentoSiRPV(ByVal request As InsPrevArricchimentoSiRPVRequest) As InsPrevArricchimentoSiRPVResponse
        
        ''' <summary>
        ''' Task form of InsPrevArricchimentoSiRPV. No TransactionFlow is declared on any operation,
        ''' so a failure in a later call does not roll back the effect of this one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function InsPrevArricchimentoSiRPVAsync(ByVal request As InsPrevArricchimentoSiRPVRequest) As System.Threading.Tasks.Task(Of InsPrevArricchimentoSiRPVResponse)
        
        ''' <summary>
        ''' The contract requires no transaction or session, so each VisPrevArricchimentoSiRPV call
        ''' sees whatever the service holds at that moment. Two calls a moment apart may return
        ''' different data, and nothing on the client signals the change.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisPrevArricchimentoSiRPV(ByVal request As VisPrevArricchimentoSiRPVRequest) As VisPrevArricchimentoSiRPVResponse
        
        ''' <summary>
        ''' Task form of VisPrevArricchimentoSiRPV. Its result reflects the service's state when the
        ''' reply was built, which may be some time before the await resumes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisPrevArricchimentoSiRPVAsync(ByVal request As VisPrevArricchimentoSiRPVRequest) As System.Threading.Tasks.Task(Of VisPrevArricchimentoSiRPVResponse)
        
        ''' <summary>
        ''' AnnullaPrevArricchimentoSiRPV takes its own AnnullaPrevArricchimentoSiRPVRequest. The
        ''' contract does not require an earlier InsPrevArricchimentoSiRPV call on this client, so
        ''' the request must carry everything the service needs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function AnnullaPrevArricchimentoSiRPV(ByVal request As AnnullaPrevArricchimentoSiRPVRequest) As AnnullaPrevArricchimentoSiRPVResponse
        
        ''' <summary>
        ''' Task form of AnnullaPrevArricchimentoSiRPV. A retry after a timeout meets the same
        ''' uncertainty as for other calls: the first request may already have taken effect, so the
        ''' service may answer the second differently.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function AnnullaPrevArricchimentoSiRPVAsync(ByVal request As AnnullaPrevArricchimentoSiRPVRequest) As System.Threading.Tasks.Task(Of AnnullaPrevArricchimentoSiRPVResponse)
        
        ''' <summary>
        ''' AnnullaPrevSpumantizzazioneSiRPV and AnnullaPrevArricchimentoSiRPV share a name pattern
        ''' but not their types. Passing one operation's request to the other does not compile,
        ''' which stops a call from reaching the wrong operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function AnnullaPrevSpumantizzazioneSiRPV(ByVal request As AnnullaPrevSpumantizzazioneSiRPVRequest) As AnnullaPrevSpumantizzazioneSiRPVResponse
        
        ''' <summary>
        ''' Task form of AnnullaPrevSpumantizzazioneSiRPV. There is no token to cancel it with, so
        ''' the task can only run to completion with a response or end faulted with the exception.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function AnnullaPrevSpumantizzazioneSiRPVAsync(ByVal request As AnnullaPrevSpumantizzazioneSiRPVRequest) As System.Threading.Tasks.Task(Of AnnullaPrevSpumantizzazioneSiRPVResponse)
        
        ''' <summary>
        ''' InsPrevcumArricchimentoSiRPV writes cum in lowercase, unlike the capitalised parts
        ''' around it. The spelling is the operation name, so it must stay exactly as here, as must
        ''' AnnullaPrevcumArricchimentoSiRPV and VisPrevcumArricchimentoSiRPV.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function InsPrevcumArricchimentoSiRPV(ByVal request As InsPrevcumArricchimentoSiRPVRequest) As InsPrevcumArricchimentoSiRPVResponse
        
        ''' <summary>
        ''' Task form of InsPrevcumArricchimentoSiRPV. A refactoring that turns cum into Cum in
        ''' either name changes the operation name sent for that method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function InsPrevcumArricchimentoSiRPVAsync(ByVal request As InsPrevcumArricchimentoSiRPVRequest) As System.Threading.Tasks.Task(Of InsPrevcumArricchimentoSiRPVResponse)
        
        ''' <summary>
        ''' If the reply of AnnullaPrevcumArricchimentoSiRPV is lost, the call fails on the client
        ''' even though the service may have acted. The client sees only the missing reply, not what
        ''' happened on the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function AnnullaPrevcumArricchimentoSiRPV(ByVal request As AnnullaPrevcumArricchimentoSiRPVRequest) As AnnullaPrevcumArricchimentoSiRPVResponse
        
        ''' <summary>
        ''' Task form of AnnullaPrevcumArricchimentoSiRPV. Its name is the synchronous one with
        ''' Async appended, lowercase cum included, as the pairing requires.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function AnnullaPrevcumArricchimentoSiRPVAsync(ByVal request As AnnullaPrevcumArricchimentoSiRPVRequest) As System.Threading.Tasks.Task(Of AnnullaPrevcumArricchimentoSiRPVResponse)
        
        ''' <summary>
        ''' Last operation in the contract. A new operation added after it needs the full attribute
        ''' set on its synchronous form, including XmlSerializerFormat and the same known-type list,
        ''' plus a Task twin with a matching name, request and response. Without these it will not
        ''' behave like the others.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Stabilimento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ListaPreCasd)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TrasportatoreElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VignaElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VasoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SoggettoElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProdElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(PraticaEno)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperElimina)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperazioneSpec)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(GENERICOOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CasdDaPreCasdOperazione)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AziendaOutput))>  _
        Function VisPrevcumArricchimentoSiRPV(ByVal request As VisPrevcumArricchimentoSiRPVRequest) As VisPrevcumArricchimentoSiRPVResponse
        
        ''' <summary>
        ''' Task form of VisPrevcumArricchimentoSiRPV. Every synchronous operation in the interface
        ''' is followed directly by its single Task twin, which keeps each pair together for
        ''' changes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function VisPrevcumArricchimentoSiRPVAsync(ByVal request As VisPrevcumArricchimentoSiRPVRequest) As System.Threading.Tasks.Task(Of VisPrevcumArricchimentoSiRPVResponse)
        
    End Interface
    
End Namespace
