' Declares a WCF service contract through which callers reach a remote SOAP service, one method
' per remote operation. Every operation appears twice: a blocking method that returns its response
' object, and a Task-returning twin with the Async suffix. Both members of a pair carry the same
' request and reply Action strings, so WCF treats them as a single operation with two calling
' styles. Each call sends one request object and receives one response object, read and written by
' XmlSerializer. The contract keeps no state between calls and imposes no order on them.
Namespace AfCotiza
    
    ''' <summary>
    ''' Namespace sets the XML namespace WCF uses when it describes this contract, so it should stay
    ''' aligned with what the remote service publishes. ConfigurationName is the string that an
    ''' endpoint's contract attribute in the configuration file must use to find this interface.
    ''' Renaming the interface in code leaves that lookup name unchanged, but editing this value
    ''' without updating the configuration stops endpoints from resolving.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", ConfigurationName:="AfCotiza.CotizacionAutoIndividual")>  _
    Public Interface CotizacionAutoIndividual
        
        ''' <summary>
        ''' Blocking form of cotizar: the calling thread waits until the reply arrives, or until a
        ''' fault, timeout or transport exception is thrown. The Action literal is split mid-word.
        ''' 'CotizacionAutoIndividua' joined to 'l/cotizarRequest' gives the tail
        ''' '/CotizacionAutoIndividual/cotizarRequest' after the namespace, so any edit must keep
        ''' the joined text exact. XmlSerializerFormat with SupportFaults makes XmlSerializer handle
        ''' both the response body and fault details for this operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividual/co"& _ 
            "tizarResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function cotizar(ByVal request As cotizarRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> cotizarResponse
        
        ''' <summary>
        ''' Task-returning twin of cotizar. WCF links it to cotizar through the Async suffix and
        ''' builds one operation from the pair. That is why Action and ReplyAction are repeated word
        ''' for word. If only one copy is edited, building the contract description throws
        ''' InvalidOperationException. Errors reach the caller when the Task is awaited, not at the
        ''' call itself.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividual/co"& _ 
            "tizarResponse")>  _
        Function cotizarAsync(ByVal request As cotizarRequest) As System.Threading.Tasks.Task(Of cotizarResponse)
        
        ''' <summary>
        ''' emitir has its own action pair, separate from emitirPoliza and emisionAutoExpedible
        ''' further down. Each of those takes a different request class, so the compiler already
        ''' rejects passing one operation's request to another. In the ReplyAction the break falls
        ''' after 'em', and 'em' plus 'itirResponse' must rejoin as 'emitirResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividual/em"& _ 
            "itirResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function emitir(ByVal request As emitirRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> emitirResponse
        
        ''' <summary>
        ''' Async counterpart of emitir; awaiting it yields the same emitirResponse that the
        ''' blocking call returns. The format attribute sits only on emitir, so whenever either
        ''' member's action strings change, the other member's strings must change with them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividual/em"& _ 
            "itirResponse")>  _
        Function emitirAsync(ByVal request As emitirRequest) As System.Threading.Tasks.Task(Of emitirResponse)
        
        ''' <summary>
        ''' imprimirPoliza is routed separately from imprimir, imprimirRecibo, imprimirEndoso,
        ''' imprimirCotizacion and imprimirAS360. Each has its own request and response class, so
        ''' the type a caller builds selects the operation. The ReplyAction here breaks as
        ''' 'CotizacionAutoIndivi' followed by 'dual/imprimirPolizaResponse', which joins to
        ''' '/CotizacionAutoIndividual/imprimirPolizaResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/imprimirPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivi"& _ 
            "dual/imprimirPolizaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function imprimirPoliza(ByVal request As imprimirPolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> imprimirPolizaResponse
        
        ''' <summary>
        ''' Non-blocking imprimirPoliza: the call returns a Task at once, leaving the calling thread
        ''' free while the reply travels back. The Task's result is the deserialized
        ''' imprimirPolizaResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/imprimirPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivi"& _ 
            "dual/imprimirPolizaResponse")>  _
        Function imprimirPolizaAsync(ByVal request As imprimirPolizaRequest) As System.Threading.Tasks.Task(Of imprimirPolizaResponse)
        
        ''' <summary>
        ''' The ReplyAction of imprimir is split right after a slash: 'CotizacionAutoIndividual/'
        ''' and then 'imprimirResponse'. Its request action differs from that of imprimirPoliza only
        ''' in the last segment ('imprimirRequest' versus 'imprimirPolizaRequest'). A slip in either
        ''' string can point a message at the other operation or at none, so compare the whole tail
        ''' when editing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/imprimirRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividual/"& _ 
            "imprimirResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function imprimir(ByVal request As imprimirRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> imprimirResponse
        
        ''' <summary>
        ''' Async twin of imprimir: same request type, same two action strings, with the result
        ''' delivered as Task(Of imprimirResponse).
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/imprimirRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividual/"& _ 
            "imprimirResponse")>  _
        Function imprimirAsync(ByVal request As imprimirRequest) As System.Threading.Tasks.Task(Of imprimirResponse)
        
        ''' <summary>
        ''' getListAgentes sets the pattern for the getList members that follow. A dedicated request
        ''' class goes out and a dedicated response class comes back, each under its own action.
        ''' Nothing in the contract links one list call to another. Renaming the method changes the
        ''' WCF operation name used to pair it with getListAgentesAsync, while the wire action stays
        ''' whatever these strings say.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListAgentesRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivi"& _ 
            "dual/getListAgentesResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListAgentes(ByVal request As getListAgentesRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListAgentesResponse
        
        ''' <summary>
        ''' Async getListAgentes. Its Action text is split at the same place as its synchronous
        ''' partner's ('...Individua' then 'l/getListAgentesRequest'), so a side-by-side comparison
        ''' is the quickest check that the two still match.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListAgentesRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivi"& _ 
            "dual/getListAgentesResponse")>  _
        Function getListAgentesAsync(ByVal request As getListAgentesRequest) As System.Threading.Tasks.Task(Of getListAgentesResponse)
        
        ''' <summary>
        ''' getListNegocios differs from getListAgentes on the wire only in the final path segment
        ''' of each action. The service tells the two apart by that segment alone, so a copy-paste
        ''' that leaves 'getListAgentes' in either string would send this request type to the wrong
        ''' operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListNegociosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivi"& _ 
            "dual/getListNegociosResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListNegocios(ByVal request As getListNegociosRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListNegociosResponse
        
        ''' <summary>
        ''' Task form of getListNegocios. If this method were renamed and getListNegocios were not,
        ''' WCF would no longer recognise it as the async form of that operation, because pairing
        ''' depends on the name plus the Async suffix.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListNegociosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivi"& _ 
            "dual/getListNegociosResponse")>  _
        Function getListNegociosAsync(ByVal request As getListNegociosRequest) As System.Threading.Tasks.Task(Of getListNegociosResponse)
        
        ''' <summary>
        ''' getListMarcas: its ReplyAction breaks after 'CotizacionAutoIndivid', and the
        ''' continuation begins 'ual/getListMarcasResponse'. The split points vary from member to
        ''' member, so no single search-and-replace over one fragment updates every action
        ''' correctly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListMarcasRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/getListMarcasResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListMarcas(ByVal request As getListMarcasRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListMarcasResponse
        
        ''' <summary>
        ''' Async getListMarcas. The Task completes when the reply whose action ends in
        ''' '/getListMarcasResponse' has been matched and deserialized. A reply carrying a different
        ''' action does not satisfy it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListMarcasRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/getListMarcasResponse")>  _
        Function getListMarcasAsync(ByVal request As getListMarcasRequest) As System.Threading.Tasks.Task(Of getListMarcasResponse)
        
        ''' <summary>
        ''' getListEstilos and buscarEstilo further down have separate actions and separate request
        ''' classes. The contract gives no rule about calling one before the other; any such order
        ''' lives in the callers or the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListEstilosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/getListEstilosResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListEstilos(ByVal request As getListEstilosRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListEstilosResponse
        
        ''' <summary>
        ''' Async getListEstilos, sharing the 'CotizacionAutoIndivid' / 'ual/getListEstilosResponse'
        ''' split with its synchronous partner, so the two ReplyAction strings can be compared piece
        ''' by piece.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListEstilosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/getListEstilosResponse")>  _
        Function getListEstilosAsync(ByVal request As getListEstilosRequest) As System.Threading.Tasks.Task(Of getListEstilosResponse)
        
        ''' <summary>
        ''' buscarEstilo is a search-style call: whatever criteria it uses travel inside
        ''' buscarEstiloRequest, and the matches come back in buscarEstiloResponse. On the blocking
        ''' form, a fault from the service surfaces as an exception here, with its detail read by
        ''' XmlSerializer because SupportFaults is on.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/buscarEstiloRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/buscarEstiloResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function buscarEstilo(ByVal request As buscarEstiloRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> buscarEstiloResponse
        
        ''' <summary>
        ''' Task form of buscarEstilo. An awaiting caller gets the same exception types as the
        ''' blocking call, but only when the Task is awaited or its Result is read.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/buscarEstiloRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/buscarEstiloResponse")>  _
        Function buscarEstiloAsync(ByVal request As buscarEstiloRequest) As System.Threading.Tasks.Task(Of buscarEstiloResponse)
        
        ''' <summary>
        ''' buscarCliente has its own action pair under the same contract namespace. The joined
        ''' request action ends '/CotizacionAutoIndividual/buscarClienteRequest', assembled from
        ''' 'CotizacionAutoIndividua' plus 'l/buscarClienteRequest'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/buscarClienteRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/buscarClienteResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function buscarCliente(ByVal request As buscarClienteRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> buscarClienteResponse
        
        ''' <summary>
        ''' Async buscarCliente; the actions match the blocking member exactly, which WCF requires
        ''' so that both resolve to one operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/buscarClienteRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/buscarClienteResponse")>  _
        Function buscarClienteAsync(ByVal request As buscarClienteRequest) As System.Threading.Tasks.Task(Of buscarClienteResponse)
        
        ''' <summary>
        ''' getListEstados follows the same single-request, single-response shape. Its reply action
        ''' splits as 'CotizacionAutoIndivid' plus 'ual/getListEstadosResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListEstadosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/getListEstadosResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListEstados(ByVal request As getListEstadosRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListEstadosResponse
        
        ''' <summary>
        ''' Async getListEstados: it returns a Task immediately and yields getListEstadosResponse
        ''' when awaited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListEstadosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/getListEstadosResponse")>  _
        Function getListEstadosAsync(ByVal request As getListEstadosRequest) As System.Threading.Tasks.Task(Of getListEstadosResponse)
        
        ''' <summary>
        ''' getListMunicipios has a ReplyAction that breaks after 'CotizacionAutoIndi', leaving
        ''' 'vidual/getListMunicipiosResponse' on the next line. Together they read
        ''' '/CotizacionAutoIndividual/getListMunicipiosResponse'. The operation is distinct from
        ''' getMunicipioByCP further down, which has its own request type and action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListMunicipiosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndi"& _ 
            "vidual/getListMunicipiosResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListMunicipios(ByVal request As getListMunicipiosRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListMunicipiosResponse
        
        ''' <summary>
        ''' Task twin of getListMunicipios; the action strings must stay identical to those on the
        ''' blocking member.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListMunicipiosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndi"& _ 
            "vidual/getListMunicipiosResponse")>  _
        Function getListMunicipiosAsync(ByVal request As getListMunicipiosRequest) As System.Threading.Tasks.Task(Of getListMunicipiosResponse)
        
        ''' <summary>
        ''' getListPaquetes: one getListPaquetesRequest in, one getListPaquetesResponse out. The
        ''' reply is recognised by the action tail '/getListPaquetesResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListPaquetesRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivi"& _ 
            "dual/getListPaquetesResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListPaquetes(ByVal request As getListPaquetesRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListPaquetesResponse
        
        ''' <summary>
        ''' Async getListPaquetes. Awaiting it off the UI thread keeps the interface responsive
        ''' while the remote call runs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListPaquetesRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivi"& _ 
            "dual/getListPaquetesResponse")>  _
        Function getListPaquetesAsync(ByVal request As getListPaquetesRequest) As System.Threading.Tasks.Task(Of getListPaquetesResponse)
        
        ''' <summary>
        ''' getListFormasDePago is a separate operation from getListFormasDePagoDePoliza further
        ''' down; the two actions differ only by the suffix 'DePoliza'. Here the ReplyAction breaks
        ''' after 'CotizacionAutoIn', so 'dividual/getListFormasDePagoResponse' must follow with no
        ''' gap.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListFormasDePagoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIn"& _ 
            "dividual/getListFormasDePagoResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListFormasDePago(ByVal request As getListFormasDePagoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListFormasDePagoResponse
        
        ''' <summary>
        ''' Async getListFormasDePago; it must not be confused with
        ''' getListFormasDePagoDePolizaAsync, whose request type and actions differ.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListFormasDePagoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIn"& _ 
            "dividual/getListFormasDePagoResponse")>  _
        Function getListFormasDePagoAsync(ByVal request As getListFormasDePagoRequest) As System.Threading.Tasks.Task(Of getListFormasDePagoResponse)
        
        ''' <summary>
        ''' getListMediosDePago has the same 'CotizacionAutoIn' / 'dividual/...' break in its
        ''' ReplyAction as the previous operation. The fragments are concatenated with '&amp;', so
        ''' trailing spaces inside either literal would become part of the action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListMediosDePagoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIn"& _ 
            "dividual/getListMediosDePagoResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListMediosDePago(ByVal request As getListMediosDePagoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListMediosDePagoResponse
        
        ''' <summary>
        ''' Async getListMediosDePago: same request type, same actions, with the result wrapped in
        ''' Task(Of getListMediosDePagoResponse).
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListMediosDePagoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIn"& _ 
            "dividual/getListMediosDePagoResponse")>  _
        Function getListMediosDePagoAsync(ByVal request As getListMediosDePagoRequest) As System.Threading.Tasks.Task(Of getListMediosDePagoResponse)
        
        ''' <summary>
        ''' getListBancos is a plain lookup pair on the wire: getListBancosRequest out,
        ''' getListBancosResponse back, matched by the action tails '/getListBancosRequest' and
        ''' '/getListBancosResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListBancosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/getListBancosResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListBancos(ByVal request As getListBancosRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListBancosResponse
        
        ''' <summary>
        ''' Task form of getListBancos; a transport or fault exception is stored in the Task and
        ''' rethrown when it is awaited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListBancosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/getListBancosResponse")>  _
        Function getListBancosAsync(ByVal request As getListBancosRequest) As System.Threading.Tasks.Task(Of getListBancosResponse)
        
        ''' <summary>
        ''' getListTiposTarjeta: its ReplyAction breaks after 'CotizacionAutoI', one of the earliest
        ''' split points in the contract, with 'ndividual/getListTiposTarjetaResponse' on the next
        ''' line.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListTiposTarjetaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoI"& _ 
            "ndividual/getListTiposTarjetaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListTiposTarjeta(ByVal request As getListTiposTarjetaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListTiposTarjetaResponse
        
        ''' <summary>
        ''' Async getListTiposTarjeta, with the 'CotizacionAutoI' / 'ndividual' split repeated
        ''' exactly so that the pair still resolves to one operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListTiposTarjetaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoI"& _ 
            "ndividual/getListTiposTarjetaResponse")>  _
        Function getListTiposTarjetaAsync(ByVal request As getListTiposTarjetaRequest) As System.Threading.Tasks.Task(Of getListTiposTarjetaResponse)
        
        ''' <summary>
        ''' getListModelos has its own action pair. Its ReplyAction splits as 'CotizacionAutoIndivi'
        ''' then 'dual/getListModelosResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListModelosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivi"& _ 
            "dual/getListModelosResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListModelos(ByVal request As getListModelosRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListModelosResponse
        
        ''' <summary>
        ''' Async getListModelos; it returns Task(Of getListModelosResponse) and shares every action
        ''' character with its blocking partner.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListModelosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivi"& _ 
            "dual/getListModelosResponse")>  _
        Function getListModelosAsync(ByVal request As getListModelosRequest) As System.Threading.Tasks.Task(Of getListModelosResponse)
        
        ''' <summary>
        ''' getListProductos has a ReplyAction that breaks after 'CotizacionAutoIndiv', continuing
        ''' with 'idual/getListProductosResponse'. Joined, the tail is
        ''' '/CotizacionAutoIndividual/getListProductosResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListProductosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndiv"& _ 
            "idual/getListProductosResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListProductos(ByVal request As getListProductosRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListProductosResponse
        
        ''' <summary>
        ''' Task twin of getListProductos. Awaiting it gives the same response object the blocking
        ''' call would return.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListProductosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndiv"& _ 
            "idual/getListProductosResponse")>  _
        Function getListProductosAsync(ByVal request As getListProductosRequest) As System.Threading.Tasks.Task(Of getListProductosResponse)
        
        ''' <summary>
        ''' getListTiposPoliza is a lookup with its own request and response classes. The
        ''' ReplyAction breaks after 'CotizacionAutoIn', continuing with
        ''' 'dividual/getListTiposPolizaResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListTiposPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIn"& _ 
            "dividual/getListTiposPolizaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListTiposPoliza(ByVal request As getListTiposPolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListTiposPolizaResponse
        
        ''' <summary>
        ''' Async getListTiposPoliza; both action strings repeat the synchronous member's text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListTiposPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIn"& _ 
            "dividual/getListTiposPolizaResponse")>  _
        Function getListTiposPolizaAsync(ByVal request As getListTiposPolizaRequest) As System.Threading.Tasks.Task(Of getListTiposPolizaResponse)
        
        ''' <summary>
        ''' getListLineasNegocio has its ReplyAction split exactly at a word boundary:
        ''' 'CotizacionAuto' then 'Individual/getListLineasNegocioResponse'. The joined value is
        ''' still the same single path segment, 'CotizacionAutoIndividual'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListLineasNegocioRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAuto"& _ 
            "Individual/getListLineasNegocioResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListLineasNegocio(ByVal request As getListLineasNegocioRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListLineasNegocioResponse
        
        ''' <summary>
        ''' Async getListLineasNegocio, matching the blocking member's 'CotizacionAuto' /
        ''' 'Individual' split.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListLineasNegocioRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAuto"& _ 
            "Individual/getListLineasNegocioResponse")>  _
        Function getListLineasNegocioAsync(ByVal request As getListLineasNegocioRequest) As System.Threading.Tasks.Task(Of getListLineasNegocioResponse)
        
        ''' <summary>
        ''' getListTiposUso: its reply action ends
        ''' '/CotizacionAutoIndividual/getListTiposUsoResponse', built from 'CotizacionAutoIndiv'
        ''' plus 'idual/getListTiposUsoResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListTiposUsoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndiv"& _ 
            "idual/getListTiposUsoResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListTiposUso(ByVal request As getListTiposUsoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListTiposUsoResponse
        
        ''' <summary>
        ''' Task form of getListTiposUso; the result arrives as getListTiposUsoResponse once the
        ''' Task completes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListTiposUsoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndiv"& _ 
            "idual/getListTiposUsoResponse")>  _
        Function getListTiposUsoAsync(ByVal request As getListTiposUsoRequest) As System.Threading.Tasks.Task(Of getListTiposUsoResponse)
        
        ''' <summary>
        ''' getReferenciasBancarias is the only operation here whose name starts 'getReferencias'.
        ''' Its ReplyAction breaks after 'CotizacionAu', leaving
        ''' 'toIndividual/getReferenciasBancariasResponse' on the next line.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getReferenciasBancariasRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAu"& _ 
            "toIndividual/getReferenciasBancariasResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getReferenciasBancarias(ByVal request As getReferenciasBancariasRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getReferenciasBancariasResponse
        
        ''' <summary>
        ''' Async getReferenciasBancarias; the 'CotizacionAu' / 'toIndividual' split must be kept
        ''' identical to the blocking member's.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getReferenciasBancariasRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAu"& _ 
            "toIndividual/getReferenciasBancariasResponse")>  _
        Function getReferenciasBancariasAsync(ByVal request As getReferenciasBancariasRequest) As System.Threading.Tasks.Task(Of getReferenciasBancariasResponse)
        
        ''' <summary>
        ''' obtenerCoberturas sends obtenerCoberturasRequest and expects a reply with the action
        ''' tail '/obtenerCoberturasResponse'. Its ReplyAction is split after 'CotizacionAutoIndi'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/obtenerCoberturasRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndi"& _ 
            "vidual/obtenerCoberturasResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function obtenerCoberturas(ByVal request As obtenerCoberturasRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> obtenerCoberturasResponse
        
        ''' <summary>
        ''' Async obtenerCoberturas: it returns a Task immediately, and faults or timeouts appear
        ''' only when that Task is observed.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/obtenerCoberturasRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndi"& _ 
            "vidual/obtenerCoberturasResponse")>  _
        Function obtenerCoberturasAsync(ByVal request As obtenerCoberturasRequest) As System.Threading.Tasks.Task(Of obtenerCoberturasResponse)
        
        ''' <summary>
        ''' cotizarEndoso begins a family of endorsement calls that also includes
        ''' cotizarEndosoConductoCobro, cotizarEndosoCambioFormaPago, cotizarEndosoCambioDatos,
        ''' cotizarEndosoCancelacionPoliza and cotizarEndosoFlotilla. Each has its own action, and
        ''' the service dispatches on it, so the request class chosen decides which variant runs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarEndosoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/cotizarEndosoResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function cotizarEndoso(ByVal request As cotizarEndosoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> cotizarEndosoResponse
        
        ''' <summary>
        ''' Task form of cotizarEndoso; its actions must match the blocking member character for
        ''' character for WCF to merge the two.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarEndosoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/cotizarEndosoResponse")>  _
        Function cotizarEndosoAsync(ByVal request As cotizarEndosoRequest) As System.Threading.Tasks.Task(Of cotizarEndosoResponse)
        
        ''' <summary>
        ''' emitirEndoso is an operation in its own right: nothing in this contract requires a
        ''' cotizarEndoso call before it, so any such sequence is a rule of the callers or the
        ''' service. Both of its action strings break after 'CotizacionAutoIndividua', and
        ''' 'l/emitirEndosoRequest' and 'l/emitirEndosoResponse' follow.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirEndosoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirEndosoResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function emitirEndoso(ByVal request As emitirEndosoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> emitirEndosoResponse
        
        ''' <summary>
        ''' Async emitirEndoso. A caller that awaits it and then retries on failure may send the
        ''' same emitirEndosoRequest twice; the contract itself gives no protection against
        ''' duplicates.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirEndosoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirEndosoResponse")>  _
        Function emitirEndosoAsync(ByVal request As emitirEndosoRequest) As System.Threading.Tasks.Task(Of emitirEndosoResponse)
        
        ''' <summary>
        ''' imprimirEndoso is one of several imprimir operations; this one is selected by
        ''' imprimirEndosoRequest and the action tail '/imprimirEndosoRequest'. Its ReplyAction
        ''' breaks after 'CotizacionAutoIndivid'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/imprimirEndosoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/imprimirEndosoResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function imprimirEndoso(ByVal request As imprimirEndosoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> imprimirEndosoResponse
        
        ''' <summary>
        ''' Async imprimirEndoso, returning Task(Of imprimirEndosoResponse) with the same pair of
        ''' actions.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/imprimirEndosoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/imprimirEndosoResponse")>  _
        Function imprimirEndosoAsync(ByVal request As imprimirEndosoRequest) As System.Threading.Tasks.Task(Of imprimirEndosoResponse)
        
        ''' <summary>
        ''' getListEndososPoliza is a separate operation from getListEndososConRecibosPoliza further
        ''' down; the actions differ by the inserted 'ConRecibos'. Its ReplyAction breaks after
        ''' 'CotizacionAuto'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListEndososPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAuto"& _ 
            "Individual/getListEndososPolizaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListEndososPoliza(ByVal request As getListEndososPolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListEndososPolizaResponse
        
        ''' <summary>
        ''' Async getListEndososPoliza; keep it distinct from getListEndososConRecibosPolizaAsync,
        ''' which uses a different request class.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListEndososPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAuto"& _ 
            "Individual/getListEndososPolizaResponse")>  _
        Function getListEndososPolizaAsync(ByVal request As getListEndososPolizaRequest) As System.Threading.Tasks.Task(Of getListEndososPolizaResponse)
        
        ''' <summary>
        ''' getListColonias has its own action pair. The ReplyAction joins 'CotizacionAutoIndiv'
        ''' with 'idual/getListColoniasResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListColoniasRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndiv"& _ 
            "idual/getListColoniasResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListColonias(ByVal request As getListColoniasRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListColoniasResponse
        
        ''' <summary>
        ''' Task form of getListColonias; awaiting it yields getListColoniasResponse or rethrows the
        ''' call's exception.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListColoniasRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndiv"& _ 
            "idual/getListColoniasResponse")>  _
        Function getListColoniasAsync(ByVal request As getListColoniasRequest) As System.Threading.Tasks.Task(Of getListColoniasResponse)
        
        ''' <summary>
        ''' getListEndososConRecibosPoliza has the longest split in this contract's ReplyAction: it
        ''' breaks after 'Cotiz', so 'acionAutoIndividual/getListEndososConRecibosPolizaResponse'
        ''' must follow with nothing in between.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListEndososConRecibosPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotiz"& _ 
            "acionAutoIndividual/getListEndososConRecibosPolizaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListEndososConRecibosPoliza(ByVal request As getListEndososConRecibosPolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListEndososConRecibosPolizaResponse
        
        ''' <summary>
        ''' Async getListEndososConRecibosPoliza, with the same 'Cotiz' / 'acionAutoIndividual'
        ''' break as its blocking partner.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListEndososConRecibosPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotiz"& _ 
            "acionAutoIndividual/getListEndososConRecibosPolizaResponse")>  _
        Function getListEndososConRecibosPolizaAsync(ByVal request As getListEndososConRecibosPolizaRequest) As System.Threading.Tasks.Task(Of getListEndososConRecibosPolizaResponse)
        
        ''' <summary>
        ''' getListProgramasPagosEndosoPoliza has a ReplyAction that breaks after only 'Co', leaving
        ''' 'tizacionAutoIndividual/getListProgramasPagosEndosoPolizaResponse' on the next line. An
        ''' edit that trims or adds a character at either end of the literals changes the joined
        ''' path segment.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListProgramasPagosEndosoPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Co"& _ 
            "tizacionAutoIndividual/getListProgramasPagosEndosoPolizaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListProgramasPagosEndosoPoliza(ByVal request As getListProgramasPagosEndosoPolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListProgramasPagosEndosoPolizaResponse
        
        ''' <summary>
        ''' Async getListProgramasPagosEndosoPoliza; both long action strings must stay identical to
        ''' the blocking member's.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListProgramasPagosEndosoPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Co"& _ 
            "tizacionAutoIndividual/getListProgramasPagosEndosoPolizaResponse")>  _
        Function getListProgramasPagosEndosoPolizaAsync(ByVal request As getListProgramasPagosEndosoPolizaRequest) As System.Threading.Tasks.Task(Of getListProgramasPagosEndosoPolizaResponse)
        
        ''' <summary>
        ''' getIncisosProgPago uses its own request and response classes. Its ReplyAction joins
        ''' 'CotizacionAutoInd' with 'ividual/getIncisosProgPagoResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getIncisosProgPagoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoInd"& _ 
            "ividual/getIncisosProgPagoResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getIncisosProgPago(ByVal request As getIncisosProgPagoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getIncisosProgPagoResponse
        
        ''' <summary>
        ''' Task twin of getIncisosProgPago; it returns immediately, and the result is read when the
        ''' Task completes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getIncisosProgPagoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoInd"& _ 
            "ividual/getIncisosProgPagoResponse")>  _
        Function getIncisosProgPagoAsync(ByVal request As getIncisosProgPagoRequest) As System.Threading.Tasks.Task(Of getIncisosProgPagoResponse)
        
        ''' <summary>
        ''' getRecibosPoliza and getRecibosPolizaActual are two separate operations whose actions
        ''' differ only by the suffix 'Actual'. Passing getRecibosPolizaRequest always targets this
        ''' one. Its ReplyAction breaks after 'CotizacionAutoIndiv'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getRecibosPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndiv"& _ 
            "idual/getRecibosPolizaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getRecibosPoliza(ByVal request As getRecibosPolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getRecibosPolizaResponse
        
        ''' <summary>
        ''' Async getRecibosPoliza, returning Task(Of getRecibosPolizaResponse) under the same two
        ''' action strings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getRecibosPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndiv"& _ 
            "idual/getRecibosPolizaResponse")>  _
        Function getRecibosPolizaAsync(ByVal request As getRecibosPolizaRequest) As System.Threading.Tasks.Task(Of getRecibosPolizaResponse)
        
        ''' <summary>
        ''' getRecibosPolizaActual has a ReplyAction split after 'CotizacionAu', continuing with
        ''' 'toIndividual/getRecibosPolizaActualResponse'. Its request class is separate from the
        ''' one getRecibosPoliza takes, so the two cannot be mixed up at compile time.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getRecibosPolizaActualRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAu"& _ 
            "toIndividual/getRecibosPolizaActualResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getRecibosPolizaActual(ByVal request As getRecibosPolizaActualRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getRecibosPolizaActualResponse
        
        ''' <summary>
        ''' Async getRecibosPolizaActual; its action strings match those on the blocking member
        ''' exactly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getRecibosPolizaActualRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAu"& _ 
            "toIndividual/getRecibosPolizaActualResponse")>  _
        Function getRecibosPolizaActualAsync(ByVal request As getRecibosPolizaActualRequest) As System.Threading.Tasks.Task(Of getRecibosPolizaActualResponse)
        
        ''' <summary>
        ''' imprimirRecibo is routed by the action tail '/imprimirReciboRequest'. Its reply is
        ''' accepted only under '/imprimirReciboResponse', which is assembled from
        ''' 'CotizacionAutoIndivid' plus 'ual/imprimirReciboResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/imprimirReciboRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/imprimirReciboResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function imprimirRecibo(ByVal request As imprimirReciboRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> imprimirReciboResponse
        
        ''' <summary>
        ''' Task form of imprimirRecibo. If the reply is large, the caller's thread stays free while
        ''' it downloads.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/imprimirReciboRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/imprimirReciboResponse")>  _
        Function imprimirReciboAsync(ByVal request As imprimirReciboRequest) As System.Threading.Tasks.Task(Of imprimirReciboResponse)
        
        ''' <summary>
        ''' getMovimientosRecibosPoliza has a ReplyAction that breaks after 'Cotizaci', with
        ''' 'onAutoIndividual/getMovimientosRecibosPolizaResponse' on the next line. Joined, the
        ''' tail is '/CotizacionAutoIndividual/getMovimientosRecibosPolizaResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getMovimientosRecibosPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotizaci"& _ 
            "onAutoIndividual/getMovimientosRecibosPolizaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getMovimientosRecibosPoliza(ByVal request As getMovimientosRecibosPolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getMovimientosRecibosPolizaResponse
        
        ''' <summary>
        ''' Async getMovimientosRecibosPoliza, repeating the 'Cotizaci' / 'onAutoIndividual' split
        ''' exactly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getMovimientosRecibosPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotizaci"& _ 
            "onAutoIndividual/getMovimientosRecibosPolizaResponse")>  _
        Function getMovimientosRecibosPolizaAsync(ByVal request As getMovimientosRecibosPolizaRequest) As System.Threading.Tasks.Task(Of getMovimientosRecibosPolizaResponse)
        
        ''' <summary>
        ''' getListMotivosEndoso is a lookup separate from getListTiposEndoso further down; the two
        ''' use different request classes and action tails. Its ReplyAction breaks after
        ''' 'CotizacionAutoI'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListMotivosEndosoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoI"& _ 
            "ndividual/getListMotivosEndosoResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListMotivosEndoso(ByVal request As getListMotivosEndosoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListMotivosEndosoResponse
        
        ''' <summary>
        ''' Async getListMotivosEndoso; the Task yields getListMotivosEndosoResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListMotivosEndosoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoI"& _ 
            "ndividual/getListMotivosEndosoResponse")>  _
        Function getListMotivosEndosoAsync(ByVal request As getListMotivosEndosoRequest) As System.Threading.Tasks.Task(Of getListMotivosEndosoResponse)
        
        ''' <summary>
        ''' cancelarPoliza is separate from cotizarEndosoCancelacionPoliza and
        ''' emitirEndosoCancelacionPoliza, each with its own action. Choosing the request class
        ''' selects which one the service runs. The blocking form throws on a fault, with its detail
        ''' read by XmlSerializer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cancelarPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/cancelarPolizaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function cancelarPoliza(ByVal request As cancelarPolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> cancelarPolizaResponse
        
        ''' <summary>
        ''' Async cancelarPoliza. A caller that drops the returned Task without awaiting it never
        ''' observes a failure from this call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cancelarPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/cancelarPolizaResponse")>  _
        Function cancelarPolizaAsync(ByVal request As cancelarPolizaRequest) As System.Threading.Tasks.Task(Of cancelarPolizaResponse)
        
        ''' <summary>
        ''' getListTiposEndoso: its ReplyAction joins 'CotizacionAutoInd' with
        ''' 'ividual/getListTiposEndosoResponse'. It is distinct from getListMotivosEndoso.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListTiposEndosoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoInd"& _ 
            "ividual/getListTiposEndosoResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListTiposEndoso(ByVal request As getListTiposEndosoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListTiposEndosoResponse
        
        ''' <summary>
        ''' Task form of getListTiposEndoso, with the same pair of actions as the blocking member.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListTiposEndosoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoInd"& _ 
            "ividual/getListTiposEndosoResponse")>  _
        Function getListTiposEndosoAsync(ByVal request As getListTiposEndosoRequest) As System.Threading.Tasks.Task(Of getListTiposEndosoResponse)
        
        ''' <summary>
        ''' getListFormasDePagoDePoliza is a separate operation from getListFormasDePago, taking
        ''' getListFormasDePagoDePolizaRequest. Its ReplyAction breaks after 'Cotizaci', so
        ''' 'onAutoIndividual/getListFormasDePagoDePolizaResponse' must follow.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListFormasDePagoDePolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotizaci"& _ 
            "onAutoIndividual/getListFormasDePagoDePolizaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getListFormasDePagoDePoliza(ByVal request As getListFormasDePagoDePolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getListFormasDePagoDePolizaResponse
        
        ''' <summary>
        ''' Async getListFormasDePagoDePoliza; its actions must stay identical to the blocking
        ''' member's for WCF to merge them into one operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getListFormasDePagoDePolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotizaci"& _ 
            "onAutoIndividual/getListFormasDePagoDePolizaResponse")>  _
        Function getListFormasDePagoDePolizaAsync(ByVal request As getListFormasDePagoDePolizaRequest) As System.Threading.Tasks.Task(Of getListFormasDePagoDePolizaResponse)
        
        ''' <summary>
        ''' getMunicipioByCP and getLocationByCP, the last operation in the contract, are separate
        ''' operations with separate request and response classes, even though both end in 'ByCP'.
        ''' The ReplyAction here joins 'CotizacionAutoIndiv' with 'idual/getMunicipioByCPResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getMunicipioByCPRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndiv"& _ 
            "idual/getMunicipioByCPResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getMunicipioByCP(ByVal request As getMunicipioByCPRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getMunicipioByCPResponse
        
        ''' <summary>
        ''' Async getMunicipioByCP, returning Task(Of getMunicipioByCPResponse).
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getMunicipioByCPRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndiv"& _ 
            "idual/getMunicipioByCPResponse")>  _
        Function getMunicipioByCPAsync(ByVal request As getMunicipioByCPRequest) As System.Threading.Tasks.Task(Of getMunicipioByCPResponse)
        
        ''' <summary>
        ''' cotizarPoliza is its own operation, apart from the earlier cotizar: the actions differ
        ''' in the last segment ('cotizarPolizaRequest' versus 'cotizarRequest'), and the request
        ''' classes differ. Its ReplyAction breaks after 'CotizacionAutoIndivid'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/cotizarPolizaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function cotizarPoliza(ByVal request As cotizarPolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> cotizarPolizaResponse
        
        ''' <summary>
        ''' Async cotizarPoliza; keep it apart from cotizarAsync, which sends a different request
        ''' type under a different action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivid"& _ 
            "ual/cotizarPolizaResponse")>  _
        Function cotizarPolizaAsync(ByVal request As cotizarPolizaRequest) As System.Threading.Tasks.Task(Of cotizarPolizaResponse)
        
        ''' <summary>
        ''' emitirPoliza is distinct from emitir and emisionAutoExpedible. Both of its action
        ''' strings break after 'CotizacionAutoIndividua', with 'l/emitirPolizaRequest' and
        ''' 'l/emitirPolizaResponse' following.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirPolizaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function emitirPoliza(ByVal request As emitirPolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> emitirPolizaResponse
        
        ''' <summary>
        ''' Task form of emitirPoliza. As with any awaited call here, a timeout or fault is rethrown
        ''' when the Task is awaited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirPolizaResponse")>  _
        Function emitirPolizaAsync(ByVal request As emitirPolizaRequest) As System.Threading.Tasks.Task(Of emitirPolizaResponse)
        
        ''' <summary>
        ''' cotizarEndosoConductoCobro is one of the cotizarEndoso variants. Its ReplyAction breaks
        ''' after 'Cotizac', continuing with 'ionAutoIndividual/cotizarEndosoConductoCobroResponse'.
        ''' It has an emitir counterpart, emitirEndosoConductoCobro, with its own action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarEndosoConductoCobroRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotizac"& _ 
            "ionAutoIndividual/cotizarEndosoConductoCobroResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function cotizarEndosoConductoCobro(ByVal request As cotizarEndosoConductoCobroRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> cotizarEndosoConductoCobroResponse
        
        ''' <summary>
        ''' Async cotizarEndosoConductoCobro, with its 'Cotizac' / 'ionAutoIndividual' break
        ''' matching the blocking member's.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarEndosoConductoCobroRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotizac"& _ 
            "ionAutoIndividual/cotizarEndosoConductoCobroResponse")>  _
        Function cotizarEndosoConductoCobroAsync(ByVal request As cotizarEndosoConductoCobroRequest) As System.Threading.Tasks.Task(Of cotizarEndosoConductoCobroResponse)
        
        ''' <summary>
        ''' cotizarEndosoCambioFormaPago: its ReplyAction breaks after 'Cotiza', leaving
        ''' 'cionAutoIndividual/cotizarEndosoCambioFormaPagoResponse'. The request class is specific
        ''' to this variant.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarEndosoCambioFormaPagoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotiza"& _ 
            "cionAutoIndividual/cotizarEndosoCambioFormaPagoResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function cotizarEndosoCambioFormaPago(ByVal request As cotizarEndosoCambioFormaPagoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> cotizarEndosoCambioFormaPagoResponse
        
        ''' <summary>
        ''' Task form of cotizarEndosoCambioFormaPago; both action strings repeat the blocking
        ''' member's text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarEndosoCambioFormaPagoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotiza"& _ 
            "cionAutoIndividual/cotizarEndosoCambioFormaPagoResponse")>  _
        Function cotizarEndosoCambioFormaPagoAsync(ByVal request As cotizarEndosoCambioFormaPagoRequest) As System.Threading.Tasks.Task(Of cotizarEndosoCambioFormaPagoResponse)
        
        ''' <summary>
        ''' cotizarEndosoCambioDatos has a ReplyAction split after 'Cotizacio', with
        ''' 'nAutoIndividual/cotizarEndosoCambioDatosResponse' following. Joined, the tail is
        ''' '/CotizacionAutoIndividual/cotizarEndosoCambioDatosResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarEndosoCambioDatosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotizacio"& _ 
            "nAutoIndividual/cotizarEndosoCambioDatosResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function cotizarEndosoCambioDatos(ByVal request As cotizarEndosoCambioDatosRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> cotizarEndosoCambioDatosResponse
        
        ''' <summary>
        ''' Async cotizarEndosoCambioDatos, returning Task(Of cotizarEndosoCambioDatosResponse).
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarEndosoCambioDatosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotizacio"& _ 
            "nAutoIndividual/cotizarEndosoCambioDatosResponse")>  _
        Function cotizarEndosoCambioDatosAsync(ByVal request As cotizarEndosoCambioDatosRequest) As System.Threading.Tasks.Task(Of cotizarEndosoCambioDatosResponse)
        
        ''' <summary>
        ''' cotizarEndosoCancelacionPoliza is a separate operation from cancelarPoliza. Its
        ''' ReplyAction breaks after 'Cotiz', continuing with
        ''' 'acionAutoIndividual/cotizarEndosoCancelacionPolizaResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarEndosoCancelacionPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotiz"& _ 
            "acionAutoIndividual/cotizarEndosoCancelacionPolizaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function cotizarEndosoCancelacionPoliza(ByVal request As cotizarEndosoCancelacionPolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> cotizarEndosoCancelacionPolizaResponse
        
        ''' <summary>
        ''' Async cotizarEndosoCancelacionPoliza; its actions must match the blocking member's
        ''' exactly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarEndosoCancelacionPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotiz"& _ 
            "acionAutoIndividual/cotizarEndosoCancelacionPolizaResponse")>  _
        Function cotizarEndosoCancelacionPolizaAsync(ByVal request As cotizarEndosoCancelacionPolizaRequest) As System.Threading.Tasks.Task(Of cotizarEndosoCancelacionPolizaResponse)
        
        ''' <summary>
        ''' emitirEndosoConductoCobro pairs by name with cotizarEndosoConductoCobro, but the
        ''' contract does not link them; each is its own request and response exchange. Its
        ''' ReplyAction breaks after 'Cotizacio'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirEndosoConductoCobroRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotizacio"& _ 
            "nAutoIndividual/emitirEndosoConductoCobroResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function emitirEndosoConductoCobro(ByVal request As emitirEndosoConductoCobroRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> emitirEndosoConductoCobroResponse
        
        ''' <summary>
        ''' Task form of emitirEndosoConductoCobro, sharing both action strings with the blocking
        ''' member.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirEndosoConductoCobroRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotizacio"& _ 
            "nAutoIndividual/emitirEndosoConductoCobroResponse")>  _
        Function emitirEndosoConductoCobroAsync(ByVal request As emitirEndosoConductoCobroRequest) As System.Threading.Tasks.Task(Of emitirEndosoConductoCobroResponse)
        
        ''' <summary>
        ''' emitirEndosoCambioFormaPago: its ReplyAction breaks after 'Cotizac', with
        ''' 'ionAutoIndividual/emitirEndosoCambioFormaPagoResponse' on the next line.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirEndosoCambioFormaPagoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotizac"& _ 
            "ionAutoIndividual/emitirEndosoCambioFormaPagoResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function emitirEndosoCambioFormaPago(ByVal request As emitirEndosoCambioFormaPagoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> emitirEndosoCambioFormaPagoResponse
        
        ''' <summary>
        ''' Async emitirEndosoCambioFormaPago, returning Task(Of
        ''' emitirEndosoCambioFormaPagoResponse).
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirEndosoCambioFormaPagoRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotizac"& _ 
            "ionAutoIndividual/emitirEndosoCambioFormaPagoResponse")>  _
        Function emitirEndosoCambioFormaPagoAsync(ByVal request As emitirEndosoCambioFormaPagoRequest) As System.Threading.Tasks.Task(Of emitirEndosoCambioFormaPagoResponse)
        
        ''' <summary>
        ''' emitirEndosoCambioDatos has a ReplyAction split after 'CotizacionA', continuing with
        ''' 'utoIndividual/emitirEndosoCambioDatosResponse'. Joined, the tail is
        ''' '/CotizacionAutoIndividual/emitirEndosoCambioDatosResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirEndosoCambioDatosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionA"& _ 
            "utoIndividual/emitirEndosoCambioDatosResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function emitirEndosoCambioDatos(ByVal request As emitirEndosoCambioDatosRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> emitirEndosoCambioDatosResponse
        
        ''' <summary>
        ''' Async emitirEndosoCambioDatos; the 'CotizacionA' / 'utoIndividual' break must match the
        ''' blocking member's.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirEndosoCambioDatosRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionA"& _ 
            "utoIndividual/emitirEndosoCambioDatosResponse")>  _
        Function emitirEndosoCambioDatosAsync(ByVal request As emitirEndosoCambioDatosRequest) As System.Threading.Tasks.Task(Of emitirEndosoCambioDatosResponse)
        
        ''' <summary>
        ''' emitirEndosoCancelacionPoliza is distinct from cancelarPoliza and from the cotizar
        ''' variant of the same name. Its ReplyAction breaks after 'Cotiza'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirEndosoCancelacionPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotiza"& _ 
            "cionAutoIndividual/emitirEndosoCancelacionPolizaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function emitirEndosoCancelacionPoliza(ByVal request As emitirEndosoCancelacionPolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> emitirEndosoCancelacionPolizaResponse
        
        ''' <summary>
        ''' Task form of emitirEndosoCancelacionPoliza, with the same two actions.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirEndosoCancelacionPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotiza"& _ 
            "cionAutoIndividual/emitirEndosoCancelacionPolizaResponse")>  _
        Function emitirEndosoCancelacionPolizaAsync(ByVal request As emitirEndosoCancelacionPolizaRequest) As System.Threading.Tasks.Task(Of emitirEndosoCancelacionPolizaResponse)
        
        ''' <summary>
        ''' imprimirCotizacion is yet another imprimir operation, selected by
        ''' imprimirCotizacionRequest. Its ReplyAction joins 'CotizacionAutoIn' with
        ''' 'dividual/imprimirCotizacionResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/imprimirCotizacionRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIn"& _ 
            "dividual/imprimirCotizacionResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function imprimirCotizacion(ByVal request As imprimirCotizacionRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> imprimirCotizacionResponse
        
        ''' <summary>
        ''' Async imprimirCotizacion, returning Task(Of imprimirCotizacionResponse).
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/imprimirCotizacionRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIn"& _ 
            "dividual/imprimirCotizacionResponse")>  _
        Function imprimirCotizacionAsync(ByVal request As imprimirCotizacionRequest) As System.Threading.Tasks.Task(Of imprimirCotizacionResponse)
        
        ''' <summary>
        ''' cotizarEndosoFlotilla has its own action pair, with the ReplyAction split at the word
        ''' boundary 'CotizacionAuto' / 'Individual/cotizarEndosoFlotillaResponse'. Its request
        ''' class is specific to this operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarEndosoFlotillaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAuto"& _ 
            "Individual/cotizarEndosoFlotillaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function cotizarEndosoFlotilla(ByVal request As cotizarEndosoFlotillaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> cotizarEndosoFlotillaResponse
        
        ''' <summary>
        ''' Async cotizarEndosoFlotilla, whose actions repeat the blocking member's exactly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/cotizarEndosoFlotillaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAuto"& _ 
            "Individual/cotizarEndosoFlotillaResponse")>  _
        Function cotizarEndosoFlotillaAsync(ByVal request As cotizarEndosoFlotillaRequest) As System.Threading.Tasks.Task(Of cotizarEndosoFlotillaResponse)
        
        ''' <summary>
        ''' emitirEndosoFlotilla: it sends emitirEndosoFlotillaRequest under the action tail
        ''' '/emitirEndosoFlotillaRequest', and its ReplyAction uses the same 'CotizacionAuto' /
        ''' 'Individual' split.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirEndosoFlotillaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAuto"& _ 
            "Individual/emitirEndosoFlotillaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function emitirEndosoFlotilla(ByVal request As emitirEndosoFlotillaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> emitirEndosoFlotillaResponse
        
        ''' <summary>
        ''' Task form of emitirEndosoFlotilla; faults are rethrown when the Task is awaited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emitirEndosoFlotillaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAuto"& _ 
            "Individual/emitirEndosoFlotillaResponse")>  _
        Function emitirEndosoFlotillaAsync(ByVal request As emitirEndosoFlotillaRequest) As System.Threading.Tasks.Task(Of emitirEndosoFlotillaResponse)
        
        ''' <summary>
        ''' igualarPrima has both action strings broken after 'CotizacionAutoIndividua', with
        ''' 'l/igualarPrimaRequest' and 'l/igualarPrimaResponse' following. It uses its own request
        ''' and response classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/igualarPrimaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/igualarPrimaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function igualarPrima(ByVal request As igualarPrimaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> igualarPrimaResponse
        
        ''' <summary>
        ''' Async igualarPrima, returning Task(Of igualarPrimaResponse) under the same actions.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/igualarPrimaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/igualarPrimaResponse")>  _
        Function igualarPrimaAsync(ByVal request As igualarPrimaRequest) As System.Threading.Tasks.Task(Of igualarPrimaResponse)
        
        ''' <summary>
        ''' obtenerPromocionesTC has its own action pair. Its ReplyAction breaks at 'CotizacionAuto'
        ''' / 'Individual/obtenerPromocionesTCResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/obtenerPromocionesTCRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAuto"& _ 
            "Individual/obtenerPromocionesTCResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function obtenerPromocionesTC(ByVal request As obtenerPromocionesTCRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> obtenerPromocionesTCResponse
        
        ''' <summary>
        ''' Task form of obtenerPromocionesTC; its actions must stay identical to the blocking
        ''' member's.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/obtenerPromocionesTCRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAuto"& _ 
            "Individual/obtenerPromocionesTCResponse")>  _
        Function obtenerPromocionesTCAsync(ByVal request As obtenerPromocionesTCRequest) As System.Threading.Tasks.Task(Of obtenerPromocionesTCResponse)
        
        ''' <summary>
        ''' imprimirAS360 has a ReplyAction split after 'CotizacionAutoIndividu', with
        ''' 'al/imprimirAS360Response' following. The request class is specific to this operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/imprimirAS360Request", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividu"& _ 
            "al/imprimirAS360Response"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function imprimirAS360(ByVal request As imprimirAS360Request) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> imprimirAS360Response
        
        ''' <summary>
        ''' Async imprimirAS360, returning Task(Of imprimirAS360Response).
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/imprimirAS360Request", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividu"& _ 
            "al/imprimirAS360Response")>  _
        Function imprimirAS360Async(ByVal request As imprimirAS360Request) As System.Threading.Tasks.Task(Of imprimirAS360Response)
        
        ''' <summary>
        ''' polizasCanceladas is distinct from obtenerPolizasCanceladasVitro further down, which has
        ''' a different request class and action. Its ReplyAction joins 'CotizacionAutoInd' with
        ''' 'ividual/polizasCanceladasResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/polizasCanceladasRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoInd"& _ 
            "ividual/polizasCanceladasResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function polizasCanceladas(ByVal request As polizasCanceladasRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> polizasCanceladasResponse
        
        ''' <summary>
        ''' Task form of polizasCanceladas, with both action strings matching the blocking member's.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/polizasCanceladasRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoInd"& _ 
            "ividual/polizasCanceladasResponse")>  _
        Function polizasCanceladasAsync(ByVal request As polizasCanceladasRequest) As System.Threading.Tasks.Task(Of polizasCanceladasResponse)
        
        ''' <summary>
        ''' buscarPoliza: its ReplyAction breaks after 'CotizacionAutoIndividu', so
        ''' 'al/buscarPolizaResponse' must follow. The search criteria travel inside
        ''' buscarPolizaRequest.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/buscarPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividu"& _ 
            "al/buscarPolizaResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function buscarPoliza(ByVal request As buscarPolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> buscarPolizaResponse
        
        ''' <summary>
        ''' Async buscarPoliza; the call returns at once, and the result or exception appears when
        ''' the Task is awaited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/buscarPolizaRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividu"& _ 
            "al/buscarPolizaResponse")>  _
        Function buscarPolizaAsync(ByVal request As buscarPolizaRequest) As System.Threading.Tasks.Task(Of buscarPolizaResponse)
        
        ''' <summary>
        ''' obtenerPolizasCanceladasVitro has a ReplyAction split after 'Cotiza', continuing with
        ''' 'cionAutoIndividual/obtenerPolizasCanceladasVitroResponse'. It is not interchangeable
        ''' with polizasCanceladas.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/obtenerPolizasCanceladasVitroRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotiza"& _ 
            "cionAutoIndividual/obtenerPolizasCanceladasVitroResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function obtenerPolizasCanceladasVitro(ByVal request As obtenerPolizasCanceladasVitroRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> obtenerPolizasCanceladasVitroResponse
        
        ''' <summary>
        ''' Async obtenerPolizasCanceladasVitro, repeating the 'Cotiza' / 'cionAutoIndividual' break
        ''' exactly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/obtenerPolizasCanceladasVitroRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/Cotiza"& _ 
            "cionAutoIndividual/obtenerPolizasCanceladasVitroResponse")>  _
        Function obtenerPolizasCanceladasVitroAsync(ByVal request As obtenerPolizasCanceladasVitroRequest) As System.Threading.Tasks.Task(Of obtenerPolizasCanceladasVitroResponse)
        
        ''' <summary>
        ''' emisionAutoExpedible is separate from emitir and emitirPoliza: it has a different action
        ''' and request class. Its ReplyAction breaks after 'CotizacionAutoI', continuing with
        ''' 'ndividual/emisionAutoExpedibleResponse'.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emisionAutoExpedibleRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoI"& _ 
            "ndividual/emisionAutoExpedibleResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function emisionAutoExpedible(ByVal request As emisionAutoExpedibleRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> emisionAutoExpedibleResponse
        
        ''' <summary>
        ''' Task form of emisionAutoExpedible; it shares both actions with the blocking member so
        ''' that WCF merges the pair.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/emisionAutoExpedibleRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoI"& _ 
            "ndividual/emisionAutoExpedibleResponse")>  _
        Function emisionAutoExpedibleAsync(ByVal request As emisionAutoExpedibleRequest) As System.Threading.Tasks.Task(Of emisionAutoExpedibleResponse)
        
        ''' <summary>
        ''' getLocationByCP is the last operation in the contract and is distinct from
        ''' getMunicipioByCP. Its ReplyAction joins 'CotizacionAutoIndivi' with
        ''' 'dual/getLocationByCPResponse'. It is also the last member to carry XmlSerializerFormat
        ''' with SupportFaults.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getLocationByCPRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivi"& _ 
            "dual/getLocationByCPResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getLocationByCP(ByVal request As getLocationByCPRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> getLocationByCPResponse
        
        ''' <summary>
        ''' Async getLocationByCP, returning Task(Of getLocationByCPResponse). Adding a new
        ''' operation to this interface means adding a blocking member and an Async member with
        ''' identical Action and ReplyAction strings, as every pair here does.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndividua"& _ 
            "l/getLocationByCPRequest", ReplyAction:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual/CotizacionAutoIndivi"& _ 
            "dual/getLocationByCPResponse")>  _
        Function getLocationByCPAsync(ByVal request As getLocationByCPRequest) As System.Threading.Tasks.Task(Of getLocationByCPResponse)
        
    End Interface
    
End Namespace
