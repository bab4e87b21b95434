' Declares the client-side WCF operations for a car-insurance service. A proxy or channel built on
' the interface turns every method call into one SOAP request whose Action header comes from the
' attribute above that method, sends it, and reads the reply into the declared return type. No
' operation sets IsOneWay, so every call, including those declared as Sub, waits for a reply, and
' service faults come back to the caller. The declarations keep no state and set no order between
' calls. Many request and reply classes are shared by several operations, so changing one class
' changes the wire shape of every operation that names it.
Namespace hdCotiza
    
    ''' <summary>
    ''' Operation contract for the car-insurance service. WCF uses ConfigurationName, not the CLR
    ''' name garnerex.EL.hdCotiza.PublicServicesAutosContract, to match this interface to the
    ''' contract attribute of an endpoint in configuration. Renaming either side without the other
    ''' leaves the client with no endpoint. Namespace sets the XML namespace of every request and
    ''' reply body, so changing it makes every message unreadable to the service. Each operation is
    ''' declared twice: a blocking form and a Task-returning form whose name is the blocking name
    ''' plus "Async". WCF pairs the two by name into a single operation. Both must keep the same
    ''' Action, ReplyAction and parameter list, or loading the contract fails when the channel is
    ''' built. The GeneratedCode attribute marks this file as the output of the service-reference
    ''' tool, and updating the reference rewrites it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://hdi.com.mx/services/public", ConfigurationName:="hdCotiza.PublicServicesAutosContract")>  _
    Public Interface PublicServicesAutosContract
        
        ''' <summary>
        ''' The Action sent is ObtenerMulitPolizaSinRecibosPDF, which is not spelled like the method
        ''' name or like the name inside ReplyAction. The service dispatches on the Action text
        ''' exactly as written, so copy it verbatim and do not align it with the method name. The
        ''' reply is a ByteArrayMessage, and the binding's maxReceivedMessageSize caps how large a
        ''' document the client will accept before the caller ever sees it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMulitPolizaSinRecibosPDF", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMultiPolizaSinRecibosPD"& _ 
            "FResponse")>  _
        Function ObtenerMultiPolizaSinRecibosPDF(ByVal request As garnerex.EL.hdCotiza.MultiPolizaAImprimirRequest1) As garnerex.EL.hdCotiza.ByteArrayMessage
        
        ''' <summary>
        ''' The returned task completes when the reply arrives. A service fault or transport error
        ''' shows up as an exception when the task is awaited, not at the call itself.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMulitPolizaSinRecibosPDF", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMultiPolizaSinRecibosPD"& _ 
            "FResponse")>  _
        Function ObtenerMultiPolizaSinRecibosPDFAsync(ByVal request As garnerex.EL.hdCotiza.MultiPolizaAImprimirRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
        
        ''' <summary>
        ''' Takes ObtenerTiposSumaAseguradaRequest, while ObtenerTiposSumaAseguradasPermitidas takes
        ''' the separate type ObtenerTiposSumaAseguradaRequest1; the two are not interchangeable.
        ''' The reply type ObtenerTiposSumaAseguradaResponse is also returned by the FR, PorNegocio
        ''' and Permitidas operations, so one reply handler can serve all four, and a change to that
        ''' class reaches all four.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposSumaAsegurada", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposSumaAseguradaRes"& _ 
            "ponse")>  _
        Function ObtenerTiposSumaAsegurada(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaRequest) As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposSumaAsegurada", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposSumaAseguradaRes"& _ 
            "ponse")>  _
        Function ObtenerTiposSumaAseguradaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse)
        
        ''' <summary>
        ''' The request is CaracteristicasVehiculoFRMessage, yet the reply is the same
        ''' ObtenerTiposSumaAseguradaResponse as the plain operation. Its Action differs from
        ''' ObtenerTiposSumaAsegurada only by the FR suffix, and the service picks the operation
        ''' from the full Action text, so the two strings must stay distinct.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposSumaAseguradaFR", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposSumaAseguradaFR"& _ 
            "Response")>  _
        Function ObtenerTiposSumaAseguradaFR(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculoFRMessage) As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposSumaAseguradaFR", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposSumaAseguradaFR"& _ 
            "Response")>  _
        Function ObtenerTiposSumaAseguradaFRAsync(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculoFRMessage) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse)
        
        ''' <summary>
        ''' The Action is the long method name, while the request and reply types use the short FR
        ''' form. Renaming the classes leaves the wire Action alone, but renaming the method renames
        ''' the operation. The ReplyAction literal is split across two source lines with &amp; _.
        ''' Only the joined text matters, so a character added at the split changes the reply
        ''' action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerSumaAseguradaFronterizosRegularizados", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerSumaAsegu"& _ 
            "radaFronterizosRegularizadosResponse")>  _
        Function ObtenerSumaAseguradaFronterizosRegularizados(ByVal request As garnerex.EL.hdCotiza.ObtenerSumaAseguradaFRRequest) As garnerex.EL.hdCotiza.ObtenerSumaAseguradaFRResponse
        
        ''' <summary>
        ''' Uses the same split ReplyAction literal as the blocking form. If either copy is edited,
        ''' make the identical edit in the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerSumaAseguradaFronterizosRegularizados", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerSumaAsegu"& _ 
            "radaFronterizosRegularizadosResponse")>  _
        Function ObtenerSumaAseguradaFronterizosRegularizadosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerSumaAseguradaFRRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerSumaAseguradaFRResponse)
        
        ''' <summary>
        ''' The request and reply types are used by no other operation in this contract, so they can
        ''' change without touching any other call. The Action matches the method name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerFactoresMultianualesOficina", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerFactoresMultianual"& _ 
            "esOficinaResponse")>  _
        Function ObtenerFactoresMultianualesOficina(ByVal request As garnerex.EL.hdCotiza.ObtenerFactoresMultianualesOficinaRequest) As garnerex.EL.hdCotiza.ObtenerFactoresMultianualesOficinaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerFactoresMultianualesOficina", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerFactoresMultianual"& _ 
            "esOficinaResponse")>  _
        Function ObtenerFactoresMultianualesOficinaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerFactoresMultianualesOficinaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerFactoresMultianualesOficinaResponse)
        
        ''' <summary>
        ''' DatosNegocioRequest1 is the request for this operation and also for
        ''' ObtenerFormasPagoPorNegocio, ObtenerUsosVehiculoPorNegocio,
        ''' ObtenerConductosCobroPorNegocio and ObtenerTiposVehiculoPorNegocio. One filled-in
        ''' instance can be sent to all five, and a member added to it changes the body of all five
        ''' requests. The reply is the type shared with the other suma-asegurada lookups.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposSumaAseguradaPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposSumaAseguradaPo"& _ 
            "rNegocioResponse")>  _
        Function ObtenerTiposSumaAseguradaPorNegocio(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposSumaAseguradaPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposSumaAseguradaPo"& _ 
            "rNegocioResponse")>  _
        Function ObtenerTiposSumaAseguradaPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse)
        
        ''' <summary>
        ''' Sends the shared DatosNegocioRequest1. It replies with ObtenerFormasPagoResponse, the
        ''' same type that ObtenerFormasPago returns, even though ObtenerFormasPago takes a
        ''' different request class.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerFormasPagoPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerFormasPagoPorNegocioRespon"& _ 
            "se")>  _
        Function ObtenerFormasPagoPorNegocio(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As garnerex.EL.hdCotiza.ObtenerFormasPagoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerFormasPagoPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerFormasPagoPorNegocioRespon"& _ 
            "se")>  _
        Function ObtenerFormasPagoPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerFormasPagoResponse)
        
        ''' <summary>
        ''' Sends the shared DatosNegocioRequest1. Its reply, ObtenerUsosVehiculoResponse, is also
        ''' what ObtenerUsos returns, so both results can go through the same handling.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerUsosVehiculoPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerUsosVehiculoPorNegocioRes"& _ 
            "ponse")>  _
        Function ObtenerUsosVehiculoPorNegocio(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As garnerex.EL.hdCotiza.ObtenerUsosVehiculoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerUsosVehiculoPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerUsosVehiculoPorNegocioRes"& _ 
            "ponse")>  _
        Function ObtenerUsosVehiculoPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerUsosVehiculoResponse)
        
        ''' <summary>
        ''' Replies with ObtenerConductoResponse, which is also the reply of ObtenerConducto. The
        ''' plural operation name and the singular type name refer to the same reply class.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerConductosCobroPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerConductosCobroPorNegoci"& _ 
            "oResponse")>  _
        Function ObtenerConductosCobroPorNegocio(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As garnerex.EL.hdCotiza.ObtenerConductoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerConductosCobroPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerConductosCobroPorNegoci"& _ 
            "oResponse")>  _
        Function ObtenerConductosCobroPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerConductoResponse)
        
        ''' <summary>
        ''' Its reply type ObtenerTiposVehiculoResponse is also returned by ObtenerTiposVehiculo,
        ''' which takes its own ObtenerTiposVehiculoRequest instead of DatosNegocioRequest1.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposVehiculoPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposVehiculoPorNegocio"& _ 
            "Response")>  _
        Function ObtenerTiposVehiculoPorNegocio(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As garnerex.EL.hdCotiza.ObtenerTiposVehiculoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposVehiculoPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposVehiculoPorNegocio"& _ 
            "Response")>  _
        Function ObtenerTiposVehiculoPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposVehiculoResponse)
        
        ''' <summary>
        ''' The Action is ObtenerPaqutesPorNegocio, which is spelled unlike both the method name and
        ''' the name inside ReplyAction. The service matches the Action literally, so keep it
        ''' exactly as written. ObtenerPaquetesNegocioRequest1 is also the request of
        ''' ObtenerPaquetesFronterizos. ObtenerPaquetesResponse is also returned by ObtenerPaquetes
        ''' and ObtenerPaquetesAgente.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaqutesPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesPorNegocioResponse")>  _
        Function ObtenerPaquetesPorNegocio(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1) As garnerex.EL.hdCotiza.ObtenerPaquetesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaqutesPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesPorNegocioResponse")>  _
        Function ObtenerPaquetesPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesResponse)
        
        ''' <summary>
        ''' Uses the same request and reply types as ObtenerPaquetesPorNegocio, so only the Action
        ''' decides which service operation runs. If the two Action strings were swapped, each call
        ''' would run the other operation and still deserialize without error.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetesFronterizos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesFronterizosRespons"& _ 
            "e")>  _
        Function ObtenerPaquetesFronterizos(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1) As garnerex.EL.hdCotiza.ObtenerPaquetesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetesFronterizos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesFronterizosRespons"& _ 
            "e")>  _
        Function ObtenerPaquetesFronterizosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesResponse)
        
        ''' <summary>
        ''' EmitirCotizacionRequest1 is also the request of PagarEmitirCotizacion and
        ''' EmitirCotizacion. This operation and EmitirCotizacion reply with
        ''' EmitirCotizacionResponse, while PagarEmitirCotizacion replies with
        ''' PagarEmitirCotizacionBrokerResponse. The Action here is the short form; EmitirCotizacion
        ''' uses the full namespace URI.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirCotizacionPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirCotizacionPorNegocioRe"& _ 
            "sponse")>  _
        Function EmitirCotizacionPorNegocio(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionRequest1) As garnerex.EL.hdCotiza.EmitirCotizacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirCotizacionPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirCotizacionPorNegocioRe"& _ 
            "sponse")>  _
        Function EmitirCotizacionPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirCotizacionResponse)
        
        ''' <summary>
        ''' Returns the document as a ByteArrayMessage rather than a typed reply. The contract does
        ''' not describe the content of the bytes, so the caller has to know how to read what this
        ''' operation returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ImprimirPolizaPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ImprimirPolizaPorNegocioRe"& _ 
            "sponse")>  _
        Function ImprimirPolizaPorNegocio(ByVal request As garnerex.EL.hdCotiza.PolizaImprimirPorNegocioRequest1) As garnerex.EL.hdCotiza.ByteArrayMessage
        
        <System.ServiceModel.OperationContractAttribute(Action:="ImprimirPolizaPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ImprimirPolizaPorNegocioRe"& _ 
            "sponse")>  _
        Function ImprimirPolizaPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.PolizaImprimirPorNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
        
        ''' <summary>
        ''' Works with PaquetesCoberturasPorVehiculoRequest and
        ''' PaquetesCoberturasPorVehiculoResponse. ObtenerPaquetesPorVehiculoPaquete has a similar
        ''' name but uses the separate PorPaquete types, so the two replies cannot be read with the
        ''' same type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetesPorVersionVehiculo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesPorVersion"& _ 
            "VehiculoResponse")>  _
        Function ObtenerPaquetesPorVersionVehiculo(ByVal request As garnerex.EL.hdCotiza.PaquetesCoberturasPorVehiculoRequest) As garnerex.EL.hdCotiza.PaquetesCoberturasPorVehiculoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetesPorVersionVehiculo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesPorVersion"& _ 
            "VehiculoResponse")>  _
        Function ObtenerPaquetesPorVersionVehiculoAsync(ByVal request As garnerex.EL.hdCotiza.PaquetesCoberturasPorVehiculoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.PaquetesCoberturasPorVehiculoResponse)
        
        ''' <summary>
        ''' The Action sent is EmitirEndBeneficiarioPreferenteResponse. It ends in Response even
        ''' though it names the request, and the ReplyAction uses the full URI form. The service
        ''' dispatches on this literal, so do not trim the suffix. The reply EmiEndResponse is
        ''' shared with the endorsement operations whose names lack Negocio.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndBeneficiarioPreferenteResponse", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndBeneficia"& _ 
            "rioPreferenteResponse")>  _
        Function EmitirEndBeneficiarioPreferente(ByVal request As garnerex.EL.hdCotiza.EmiEndBenPreferenteRequest) As garnerex.EL.hdCotiza.EmiEndResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndBeneficiarioPreferenteResponse", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndBeneficia"& _ 
            "rioPreferenteResponse")>  _
        Function EmitirEndBeneficiarioPreferenteAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndBenPreferenteRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
        
        ''' <summary>
        ''' Sends EmiEndDatosVehiculoRequest and gets the shared EmiEndResponse. A member added to
        ''' EmiEndResponse for this operation also appears in the other endorsement replies that use
        ''' it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndDatosVehiculo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndDatosVehiculoResponse")>  _
        Function EmitirEndDatosVehiculo(ByVal request As garnerex.EL.hdCotiza.EmiEndDatosVehiculoRequest) As garnerex.EL.hdCotiza.EmiEndResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndDatosVehiculo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndDatosVehiculoResponse")>  _
        Function EmitirEndDatosVehiculoAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndDatosVehiculoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
        
        ''' <summary>
        ''' This Negocio variant takes EmiEndCondCobroATarCredNegocioRequest and replies with
        ''' EmiEndNegocioResponse instead of EmiEndResponse. Code written for the variant without
        ''' Negocio cannot reuse its request building or reply reading unchanged.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndCondCobroATarjetaCreditoNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndCondCobroAT"& _ 
            "arjetaCreditoNegocioResponse")>  _
        Function EmitirEndCondCobroATarjetaCreditoNegocio(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroATarCredNegocioRequest) As garnerex.EL.hdCotiza.EmiEndNegocioResponse
        
        ''' <summary>
        ''' Task form of the Negocio variant. Its task yields EmiEndNegocioResponse, not the
        ''' EmiEndResponse returned by the credit-card operation without Negocio.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndCondCobroATarjetaCreditoNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndCondCobroAT"& _ 
            "arjetaCreditoNegocioResponse")>  _
        Function EmitirEndCondCobroATarjetaCreditoNegocioAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroATarCredNegocioRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndNegocioResponse)
        
        ''' <summary>
        ''' Takes EmiEndCondCobroATarCredRequest, which is a different class from the Negocio
        ''' request, and returns EmiEndResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndCondCobroATarjetaCredito", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndCondCobroATarje"& _ 
            "taCreditoResponse")>  _
        Function EmitirEndCondCobroATarjetaCredito(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroATarCredRequest) As garnerex.EL.hdCotiza.EmiEndResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndCondCobroATarjetaCredito", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndCondCobroATarje"& _ 
            "taCreditoResponse")>  _
        Function EmitirEndCondCobroATarjetaCreditoAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroATarCredRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
        
        ''' <summary>
        ''' The cheque-account variant has its own request class, EmiEndCondCobroACtaCheqRequest,
        ''' but shares EmiEndResponse with the other payment-method endorsements. Only the Action
        ''' and the request class tell these operations apart.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndCondCobroACuentaCheques", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndCondCobroACuentaCh"& _ 
            "equesResponse")>  _
        Function EmitirEndCondCobroACuentaCheques(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroACtaCheqRequest) As garnerex.EL.hdCotiza.EmiEndResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndCondCobroACuentaCheques", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndCondCobroACuentaCh"& _ 
            "equesResponse")>  _
        Function EmitirEndCondCobroACuentaChequesAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroACtaCheqRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
        
        ''' <summary>
        ''' The cash variant uses EmiEndCondCobroAEfecRequest. The ReplyAction literal is split in
        ''' the middle of its final word; the joined text must keep the exact name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndCondCobroAEfectivo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndCondCobroAEfectivoRespons"& _ 
            "e")>  _
        Function EmitirEndCondCobroAEfectivo(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroAEfecRequest) As garnerex.EL.hdCotiza.EmiEndResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndCondCobroAEfectivo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndCondCobroAEfectivoRespons"& _ 
            "e")>  _
        Function EmitirEndCondCobroAEfectivoAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroAEfecRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
        
        ''' <summary>
        ''' Cheque-account variant with Negocio. Like the credit-card Negocio variant, it returns
        ''' EmiEndNegocioResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndCondCobroACuentaChequesNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndCondCobroACue"& _ 
            "ntaChequesNegocioResponse")>  _
        Function EmitirEndCondCobroACuentaChequesNegocio(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroACtaCheqNegocioRequest) As garnerex.EL.hdCotiza.EmiEndNegocioResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndCondCobroACuentaChequesNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndCondCobroACue"& _ 
            "ntaChequesNegocioResponse")>  _
        Function EmitirEndCondCobroACuentaChequesNegocioAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroACtaCheqNegocioRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndNegocioResponse)
        
        ''' <summary>
        ''' EmiEndDatosCtePFRequest here and EmiEndDatosCtePMRequest in the Moral operation are
        ''' separate classes. A request built for one cannot be passed to the other, though both
        ''' reply with EmiEndResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndDatosContratanteFisica", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndDatosContratanteF"& _ 
            "isicaResponse")>  _
        Function EmitirEndDatosContratanteFisica(ByVal request As garnerex.EL.hdCotiza.EmiEndDatosCtePFRequest) As garnerex.EL.hdCotiza.EmiEndResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndDatosContratanteFisica", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndDatosContratanteF"& _ 
            "isicaResponse")>  _
        Function EmitirEndDatosContratanteFisicaAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndDatosCtePFRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
        
        ''' <summary>
        ''' Counterpart of the Fisica operation. It has its own request class and Action but the
        ''' same EmiEndResponse reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndDatosContratanteMoral", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndDatosContratanteM"& _ 
            "oralResponse")>  _
        Function EmitirEndDatosContratanteMoral(ByVal request As garnerex.EL.hdCotiza.EmiEndDatosCtePMRequest) As garnerex.EL.hdCotiza.EmiEndResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndDatosContratanteMoral", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndDatosContratanteM"& _ 
            "oralResponse")>  _
        Function EmitirEndDatosContratanteMoralAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndDatosCtePMRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
        
        ''' <summary>
        ''' Returns a typed ImprimirEndosoResponse, while ObtenerPolizaPDFEnd returns raw bytes in a
        ''' ByteArrayMessage. Swapping one call for the other means changing how the result is read.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ImprimirEndoso", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ImprimirEndosoResponse")>  _
        Function ImprimirEndoso(ByVal request As garnerex.EL.hdCotiza.ImprimirEndosoRequest) As garnerex.EL.hdCotiza.ImprimirEndosoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ImprimirEndoso", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ImprimirEndosoResponse")>  _
        Function ImprimirEndosoAsync(ByVal request As garnerex.EL.hdCotiza.ImprimirEndosoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ImprimirEndosoResponse)
        
        ''' <summary>
        ''' Takes PolizaImprimirEndosoRequest1 and returns a ByteArrayMessage. A large document is
        ''' bounded by the binding's maxReceivedMessageSize.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPolizaPDFEnd", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPolizaPDFEndResponse")>  _
        Function ObtenerPolizaPDFEnd(ByVal request As garnerex.EL.hdCotiza.PolizaImprimirEndosoRequest1) As garnerex.EL.hdCotiza.ByteArrayMessage
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPolizaPDFEnd", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPolizaPDFEndResponse")>  _
        Function ObtenerPolizaPDFEndAsync(ByVal request As garnerex.EL.hdCotiza.PolizaImprimirEndosoRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
        
        ''' <summary>
        ''' Uses PaquetesCoberturasPorPaqueteRequest and PaquetesCoberturasPorPaqueteResponse, which
        ''' are separate from the PorVehiculo types used by ObtenerPaquetesPorVersionVehiculo.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetesPorVehiculoPaquete", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesPorVehiculoP"& _ 
            "aqueteResponse")>  _
        Function ObtenerPaquetesPorVehiculoPaquete(ByVal request As garnerex.EL.hdCotiza.PaquetesCoberturasPorPaqueteRequest) As garnerex.EL.hdCotiza.PaquetesCoberturasPorPaqueteResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetesPorVehiculoPaquete", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesPorVehiculoP"& _ 
            "aqueteResponse")>  _
        Function ObtenerPaquetesPorVehiculoPaqueteAsync(ByVal request As garnerex.EL.hdCotiza.PaquetesCoberturasPorPaqueteRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.PaquetesCoberturasPorPaqueteResponse)
        
        ''' <summary>
        ''' EmiEndCancelProrrataRequest is also the request of PrimaNoDevengadaCancelacion, so the
        ''' same filled-in object can be sent to both. EmitirEndCancelProrrataPorNegocio takes a
        ''' different request class.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndCancelProrrata", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndCancelProrrataResponse")>  _
        Function EmitirEndCancelProrrata(ByVal request As garnerex.EL.hdCotiza.EmiEndCancelProrrataRequest) As garnerex.EL.hdCotiza.EmiEndResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndCancelProrrata", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndCancelProrrataResponse")>  _
        Function EmitirEndCancelProrrataAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCancelProrrataRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
        
        ''' <summary>
        ''' With no parameters, the request body holds only the operation's wrapper element. The
        ''' DataTable reply serializes its schema along with its rows, so the caller reads columns
        ''' by name from whatever the service sent rather than through a typed class.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="CargaListaMotivoCancelaciones", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/CargaListaMotivoCancelaci"& _ 
            "onesResponse")>  _
        Function CargaListaMotivoCancelaciones() As System.Data.DataTable
        
        ''' <summary>
        ''' Non-generic parameters are absent here as well. The task yields the DataTable once the
        ''' reply has been read.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="CargaListaMotivoCancelaciones", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/CargaListaMotivoCancelaci"& _ 
            "onesResponse")>  _
        Function CargaListaMotivoCancelacionesAsync() As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' PolizaAImprimir1 is also the request of ObtenerPolizaPDF, ObtenerReciboPDF,
        ''' ObtenerPolizaYReciboPDF and ObtenerPolizaSinRecibosPDF. The same request object can go
        ''' to any of them, and the operation chosen decides which document comes back as bytes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPolizaReciboYFormatosPago", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPolizaReciboYForm"& _ 
            "atosPagoResponse")>  _
        Function ObtenerPolizaReciboYFormatosPago(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As garnerex.EL.hdCotiza.ByteArrayMessage
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPolizaReciboYFormatosPago", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPolizaReciboYForm"& _ 
            "atosPagoResponse")>  _
        Function ObtenerPolizaReciboYFormatosPagoAsync(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
        
        ''' <summary>
        ''' ObtenerRecibosDesglosadosRequest and its response class are used only by this operation,
        ''' so changing them affects no other call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerRecibosDesglosados", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerRecibosDesglosadosRespo"& _ 
            "nse")>  _
        Function ObtenerRecibosDesglosados(ByVal request As garnerex.EL.hdCotiza.ObtenerRecibosDesglosadosRequest) As garnerex.EL.hdCotiza.ObtenerRecibosDesglosadosResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerRecibosDesglosados", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerRecibosDesglosadosRespo"& _ 
            "nse")>  _
        Function ObtenerRecibosDesglosadosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerRecibosDesglosadosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRecibosDesglosadosResponse)
        
        ''' <summary>
        ''' Takes the same EmitirCotizacionRequest1 as EmitirCotizacion but returns
        ''' PagarEmitirCotizacionBrokerResponse. That is also the reply of
        ''' PagarEmitirCotizacionBroker, which takes its own PagarEmitirCotizacionBrokerRequest.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="PagarEmitirCotizacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/PagarEmitirCotizacionResponse")>  _
        Function PagarEmitirCotizacion(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionRequest1) As garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="PagarEmitirCotizacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/PagarEmitirCotizacionResponse")>  _
        Function PagarEmitirCotizacionAsync(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerResponse)
        
        ''' <summary>
        ''' The plain string parameter travels inside a wrapper element named after the operation,
        ''' as a child element named IdVehiculo. Renaming the parameter renames that element, and
        ''' the service would then no longer find the value. The DataTable reply carries its own
        ''' schema.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerCaracteristicasVehiculo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCaracteristicasVehi"& _ 
            "culoResponse")>  _
        Function ObtenerCaracteristicasVehiculo(ByVal IdVehiculo As String) As System.Data.DataTable
        
        ''' <summary>
        ''' Same wire shape as the blocking form, including the IdVehiculo element name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerCaracteristicasVehiculo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCaracteristicasVehi"& _ 
            "culoResponse")>  _
        Function ObtenerCaracteristicasVehiculoAsync(ByVal IdVehiculo As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' The method name says Obtener while its request and reply types are named ValidarTarjeta.
        ''' Only the Action ObtenerTarjetaValida and these two classes define the call on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTarjetaValida", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTarjetaValidaResponse")>  _
        Function ObtenerTarjetaValida(ByVal request As garnerex.EL.hdCotiza.ValidarTarjetaRequest) As garnerex.EL.hdCotiza.ValidarTarjetaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTarjetaValida", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTarjetaValidaResponse")>  _
        Function ObtenerTarjetaValidaAsync(ByVal request As garnerex.EL.hdCotiza.ValidarTarjetaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ValidarTarjetaResponse)
        
        ''' <summary>
        ''' Takes CargarCotizacionRequest and returns CargarCotizacionResponse.
        ''' CargarCotizacionPorNegocio uses the separate CotizacionRequest and CotizacionResponse
        ''' classes, so the two operations do not share request or reply handling.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerCotizacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCotizacionResponse")>  _
        Function ObtenerCotizacion(ByVal request As garnerex.EL.hdCotiza.CargarCotizacionRequest) As garnerex.EL.hdCotiza.CargarCotizacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerCotizacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCotizacionResponse")>  _
        Function ObtenerCotizacionAsync(ByVal request As garnerex.EL.hdCotiza.CargarCotizacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.CargarCotizacionResponse)
        
        ''' <summary>
        ''' Uses its own InformacionClienteVehiculoScotia request and response classes. The
        ''' ReplyAction literal is split mid-word and must be kept exact when joined.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerInformacionClienteVehiculoScotia", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerInformacionCl"& _ 
            "ienteVehiculoScotiaResponse")>  _
        Function ObtenerInformacionClienteVehiculoScotia(ByVal request As garnerex.EL.hdCotiza.InformacionClienteVehiculoScotiaRequest) As garnerex.EL.hdCotiza.InformacionClienteVehiculoScotiaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerInformacionClienteVehiculoScotia", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerInformacionCl"& _ 
            "ienteVehiculoScotiaResponse")>  _
        Function ObtenerInformacionClienteVehiculoScotiaAsync(ByVal request As garnerex.EL.hdCotiza.InformacionClienteVehiculoScotiaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.InformacionClienteVehiculoScotiaResponse)
        
        ''' <summary>
        ''' Three plain parameters travel as children of the operation wrapper in declared order,
        ''' named NumeroSerie, Modelo and usuario. Modelo is an Integer, so it cannot be left out:
        ''' an unset value goes out as 0. The string reply comes back in an element named
        ''' ValidarNumeroDeSeriePorUsuarioResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ValidarNumeroDeSeriePorUsuario", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ValidarNumeroDeSeriePorUsu"& _ 
            "arioResponse")>  _
        Function ValidarNumeroDeSeriePorUsuario(ByVal NumeroSerie As String, ByVal Modelo As Integer, ByVal usuario As String) As String
        
        ''' <summary>
        ''' The task yields the same string result. Parameter names must match the blocking form,
        ''' since they become element names on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ValidarNumeroDeSeriePorUsuario", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ValidarNumeroDeSeriePorUsu"& _ 
            "arioResponse")>  _
        Function ValidarNumeroDeSeriePorUsuarioAsync(ByVal NumeroSerie As String, ByVal Modelo As Integer, ByVal usuario As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Same as ValidarNumeroDeSeriePorUsuario without the usuario parameter, and with its own
        ''' Action. The service tells the two apart by Action, not by how many parameters arrive.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ValidarNumeroDeSerie", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ValidarNumeroDeSerieResponse")>  _
        Function ValidarNumeroDeSerie(ByVal NumeroSerie As String, ByVal Modelo As Integer) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="ValidarNumeroDeSerie", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ValidarNumeroDeSerieResponse")>  _
        Function ValidarNumeroDeSerieAsync(ByVal NumeroSerie As String, ByVal Modelo As Integer) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Sends InformacionRecibosScotiaRequest. The ReplyAction ends in BLResponse, following the
        ''' method name exactly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="InformacionRecibosScotiabankBL", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/InformacionRecibosScotiaban"& _ 
            "kBLResponse")>  _
        Function InformacionRecibosScotiabankBL(ByVal request As garnerex.EL.hdCotiza.InformacionRecibosScotiaRequest) As garnerex.EL.hdCotiza.InformacionRecibosScotiaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="InformacionRecibosScotiabankBL", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/InformacionRecibosScotiaban"& _ 
            "kBLResponse")>  _
        Function InformacionRecibosScotiabankBLAsync(ByVal request As garnerex.EL.hdCotiza.InformacionRecibosScotiaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.InformacionRecibosScotiaResponse)
        
        ''' <summary>
        ''' Declared as Sub with no parameters, but IsOneWay is not set, so the call still waits for
        ''' an empty reply. A fault raised by the service is thrown to the caller instead of being
        ''' lost.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ConexionKBB", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ConexionKBBResponse")>  _
        Sub ConexionKBB()
        
        ''' <summary>
        ''' The non-generic Task completes when the empty reply arrives. It faults if the service
        ''' returns a fault.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ConexionKBB", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ConexionKBBResponse")>  _
        Function ConexionKBBAsync() As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' Returns the vehicle catalog as a ByteArrayMessage instead of a typed list. The caller
        ''' must know the byte format, and a large catalog is bounded by the binding's
        ''' maxReceivedMessageSize.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerVehiculos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerVehiculosResponse")>  _
        Function ObtenerVehiculos(ByVal request As garnerex.EL.hdCotiza.CatVehiculosRequest1) As garnerex.EL.hdCotiza.ByteArrayMessage
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerVehiculos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerVehiculosResponse")>  _
        Function ObtenerVehiculosAsync(ByVal request As garnerex.EL.hdCotiza.CatVehiculosRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
        
        ''' <summary>
        ''' Takes ObtenerUsosRequest but returns ObtenerUsosVehiculoResponse, the same reply as
        ''' ObtenerUsosVehiculoPorNegocio.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerUsos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerUsosResponse")>  _
        Function ObtenerUsos(ByVal request As garnerex.EL.hdCotiza.ObtenerUsosRequest) As garnerex.EL.hdCotiza.ObtenerUsosVehiculoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerUsos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerUsosResponse")>  _
        Function ObtenerUsosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerUsosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerUsosVehiculoResponse)
        
        ''' <summary>
        ''' Takes EmiEndCancelProrrataPorNegocioRequest, not the EmiEndCancelProrrataRequest of the
        ''' form without Negocio. It replies with EmiEndNegocioResponse like the other Negocio
        ''' endorsements.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndCancelProrrataPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndCancelProrrataP"& _ 
            "orNegocioResponse")>  _
        Function EmitirEndCancelProrrataPorNegocio(ByVal request As garnerex.EL.hdCotiza.EmiEndCancelProrrataPorNegocioRequest) As garnerex.EL.hdCotiza.EmiEndNegocioResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirEndCancelProrrataPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirEndCancelProrrataP"& _ 
            "orNegocioResponse")>  _
        Function EmitirEndCancelProrrataPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCancelProrrataPorNegocioRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndNegocioResponse)
        
        ''' <summary>
        ''' Works with CaracteristicasVehiculoFronterizoRequest and its response class, which are
        ''' separate from the CaracteristicasVehiculoFRMessage used by ObtenerTiposSumaAseguradaFR.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerCaracteristicasVehiculoFronterizo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCaracteristicas"& _ 
            "VehiculoFronterizoResponse")>  _
        Function ObtenerCaracteristicasVehiculoFronterizo(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculoFronterizoRequest) As garnerex.EL.hdCotiza.CaracteristicasVehiculoFronterizoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerCaracteristicasVehiculoFronterizo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCaracteristicas"& _ 
            "VehiculoFronterizoResponse")>  _
        Function ObtenerCaracteristicasVehiculoFronterizoAsync(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculoFronterizoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.CaracteristicasVehiculoFronterizoResponse)
        
        ''' <summary>
        ''' Sends a CaracteristicasVehiculo object directly as a parameter named request, wrapped in
        ''' the operation element. The plain string reply arrives in ObtenerClaveVehiculoResult.
        ''' Renaming the parameter changes the element name the service reads.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerClaveVehiculo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerClaveVehiculoResponse")>  _
        Function ObtenerClaveVehiculo(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculo) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerClaveVehiculo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerClaveVehiculoResponse")>  _
        Function ObtenerClaveVehiculoAsync(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculo) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Two parameters, a CaracteristicasVehiculo and a string usuario, travel as separate
        ''' children of the operation wrapper. The reply is a bare Paquete array rather than a
        ''' response class, so the items sit directly inside the result element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetesPermitidos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesPermitidosResponse")>  _
        Function ObtenerPaquetesPermitidos(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculo, ByVal usuario As String) As garnerex.EL.hdCotiza.Paquete()
        
        ''' <summary>
        ''' The task yields the Paquete array from the reply. Both parameter names must match the
        ''' blocking form.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetesPermitidos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesPermitidosResponse")>  _
        Function ObtenerPaquetesPermitidosAsync(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculo, ByVal usuario As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.Paquete())
        
        ''' <summary>
        ''' Works with ObtenerSumaAseguradaRequest and ObtenerSumaAseguradaResponse, which are
        ''' separate from the FR classes used by ObtenerSumaAseguradaFronterizosRegularizados.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerSumaAsegurada", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerSumaAseguradaResponse")>  _
        Function ObtenerSumaAsegurada(ByVal request As garnerex.EL.hdCotiza.ObtenerSumaAseguradaRequest) As garnerex.EL.hdCotiza.ObtenerSumaAseguradaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerSumaAsegurada", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerSumaAseguradaResponse")>  _
        Function ObtenerSumaAseguradaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerSumaAseguradaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerSumaAseguradaResponse)
        
        ''' <summary>
        ''' Takes two plain strings, sent as elements named usuario and password, and returns a
        ''' Boolean in ValidarUsuarioResult. Statuseuser takes the same two parameters but has a
        ''' different Action and returns a string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ValidarUsuario", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ValidarUsuarioResponse")>  _
        Function ValidarUsuario(ByVal usuario As String, ByVal password As String) As Boolean
        
        ''' <summary>
        ''' The task yields the Boolean. A fault surfaces as an exception on await, not as False.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ValidarUsuario", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ValidarUsuarioResponse")>  _
        Function ValidarUsuarioAsync(ByVal usuario As String, ByVal password As String) As System.Threading.Tasks.Task(Of Boolean)
        
        ''' <summary>
        ''' Takes GuardarCotizacionRequest1, the same request as GuardarCotizacion and
        ''' GuardarCotizacionPorNegocio, but replies with ImprimirCotizacionResponse. The same
        ''' object can be saved through one operation and printed through this one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ImprimirCotizacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ImprimirCotizacionResponse")>  _
        Function ImprimirCotizacion(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionRequest1) As garnerex.EL.hdCotiza.ImprimirCotizacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ImprimirCotizacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ImprimirCotizacionResponse")>  _
        Function ImprimirCotizacionAsync(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ImprimirCotizacionResponse)
        
        ''' <summary>
        ''' Shares EmiEndCancelProrrataRequest with EmitirEndCancelProrrata but replies with
        ''' PrimaNoDevengadaResponse, so the same request yields a different reply class depending
        ''' on which operation is called.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="PrimaNoDevengadaCancelacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/PrimaNoDevengadaCancelacionRe"& _ 
            "sponse")>  _
        Function PrimaNoDevengadaCancelacion(ByVal request As garnerex.EL.hdCotiza.EmiEndCancelProrrataRequest) As garnerex.EL.hdCotiza.PrimaNoDevengadaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="PrimaNoDevengadaCancelacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/PrimaNoDevengadaCancelacionRe"& _ 
            "sponse")>  _
        Function PrimaNoDevengadaCancelacionAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCancelProrrataRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.PrimaNoDevengadaResponse)
        
        ''' <summary>
        ''' Takes ObtenerTiposSumaAseguradaRequest1, not the ObtenerTiposSumaAseguradaRequest used
        ''' by ObtenerTiposSumaAsegurada. It still returns the shared
        ''' ObtenerTiposSumaAseguradaResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposSumaAseguradasPermitidas", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposSumaAsegura"& _ 
            "dasPermitidasResponse")>  _
        Function ObtenerTiposSumaAseguradasPermitidas(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaRequest1) As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposSumaAseguradasPermitidas", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposSumaAsegura"& _ 
            "dasPermitidasResponse")>  _
        Function ObtenerTiposSumaAseguradasPermitidasAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse)
        
        ''' <summary>
        ''' Uses ValidarCodigoDeConfirmacionRequest and its response class, which no other operation
        ''' here uses.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ValidarCodigoDeConfirmacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ValidarCodigoDeConfirmacionR"& _ 
            "esponse")>  _
        Function ValidarCodigoDeConfirmacion(ByVal request As garnerex.EL.hdCotiza.ValidarCodigoDeConfirmacionRequest) As garnerex.EL.hdCotiza.ValidarCodigoDeConfirmacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ValidarCodigoDeConfirmacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ValidarCodigoDeConfirmacionR"& _ 
            "esponse")>  _
        Function ValidarCodigoDeConfirmacionAsync(ByVal request As garnerex.EL.hdCotiza.ValidarCodigoDeConfirmacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ValidarCodigoDeConfirmacionResponse)
        
        ''' <summary>
        ''' Both Action and ReplyAction here use the full form that WCF derives by default from the
        ''' contract namespace, the interface name and the method name. Both literals are split over
        ''' several source lines, and the joined text must stay exact. EmitirMultiCotizacionRequest1
        ''' is also the request of EmitirMultiCotizacion.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirMultiCotizacionMesAdicional", ReplyAction:="http://hd"& _ 
            "i.com.mx/services/public/PublicServicesAutosContract/EmitirMultiCotizacionMesAdic"& _ 
            "ionalResponse")>  _
        Function EmitirMultiCotizacionMesAdicional(ByVal request As garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1) As garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse
        
        ''' <summary>
        ''' Repeats the three-line split literals of the blocking form. Edit both copies together.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirMultiCotizacionMesAdicional", ReplyAction:="http://hd"& _ 
            "i.com.mx/services/public/PublicServicesAutosContract/EmitirMultiCotizacionMesAdic"& _ 
            "ionalResponse")>  _
        Function EmitirMultiCotizacionMesAdicionalAsync(ByVal request As garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse)
        
        ''' <summary>
        ''' The Action is written out in full URI form, unlike most operations here. If the short
        ''' method-name form were substituted, the service would not find the operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCotizacionFronterizos", ReplyAction:="http://hdi.com.mx/ser"& _ 
            "vices/public/PublicServicesAutosContract/ObtenerCotizacionFronterizosResponse")>  _
        Function ObtenerCotizacionFronterizos(ByVal request As garnerex.EL.hdCotiza.DatosCotizacionFronterizosRequest) As garnerex.EL.hdCotiza.DatosCotizacionFronterizosResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCotizacionFronterizos", ReplyAction:="http://hdi.com.mx/ser"& _ 
            "vices/public/PublicServicesAutosContract/ObtenerCotizacionFronterizosResponse")>  _
        Function ObtenerCotizacionFronterizosAsync(ByVal request As garnerex.EL.hdCotiza.DatosCotizacionFronterizosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.DatosCotizacionFronterizosResponse)
        
        ''' <summary>
        ''' Takes EmitirRemanenteRequest1. It returns EmitirMultiCotizacionResponse, the reply
        ''' shared with EmitirMultiCotizacion, EmitirMultiCotizacionMesAdicional and
        ''' EmitirMultiConfiguracionPaquetesExpress.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirMultiCotizacionRemanente", ReplyAction:="http://hdi.com.mx/ser"& _ 
            "vices/public/PublicServicesAutosContract/EmitirMultiCotizacionRemanenteResponse")>  _
        Function EmitirMultiCotizacionRemanente(ByVal request As garnerex.EL.hdCotiza.EmitirRemanenteRequest1) As garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirMultiCotizacionRemanente", ReplyAction:="http://hdi.com.mx/ser"& _ 
            "vices/public/PublicServicesAutosContract/EmitirMultiCotizacionRemanenteResponse")>  _
        Function EmitirMultiCotizacionRemanenteAsync(ByVal request As garnerex.EL.hdCotiza.EmitirRemanenteRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse)
        
        ''' <summary>
        ''' The Action ValidarEstatusUsuario is unrelated to the method name, while the ReplyAction
        ''' follows the method name Statuseuser. Renaming the method would leave the Action
        ''' unchanged but rename the operation, and with it the wrapper element names
        ''' (StatuseuserResponse, StatuseuserResult) that the reply is read from.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ValidarEstatusUsuario", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/StatuseuserResponse")>  _
        Function Statuseuser(ByVal usuario As String, ByVal password As String) As String
        
        ''' <summary>
        ''' The task yields the string from StatuseuserResult. Keep the method name in step with the
        ''' blocking form.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ValidarEstatusUsuario", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/StatuseuserResponse")>  _
        Function StatuseuserAsync(ByVal usuario As String, ByVal password As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Takes GuardarCotizacionExpressRequest1 but returns the same GuardarCotizacionResponse as
        ''' GuardarCotizacion and GuardarCotizacionPorNegocio.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="GuardarCotizacionExpress", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GuardarCotizacionExpressRes"& _ 
            "ponse")>  _
        Function GuardarCotizacionExpress(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionExpressRequest1) As garnerex.EL.hdCotiza.GuardarCotizacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="GuardarCotizacionExpress", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GuardarCotizacionExpressRes"& _ 
            "ponse")>  _
        Function GuardarCotizacionExpressAsync(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionExpressRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GuardarCotizacionResponse)
        
        ''' <summary>
        ''' IniciarViajeRequest and IniciarViajeResponse belong to this operation alone. The Action
        ''' matches the method name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="IniciarViaje", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/IniciarViajeResponse")>  _
        Function IniciarViaje(ByVal request As garnerex.EL.hdCotiza.IniciarViajeRequest) As garnerex.EL.hdCotiza.IniciarViajeResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="IniciarViaje", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/IniciarViajeResponse")>  _
        Function IniciarViajeAsync(ByVal request As garnerex.EL.hdCotiza.IniciarViajeRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.IniciarViajeResponse)
        
        ''' <summary>
        ''' Uses FinalizarViajeRequest and FinalizarViajeResponse, separate from the types of
        ''' IniciarViaje.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="FinalizarViaje", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/FinalizarViajeResponse")>  _
        Function FinalizarViaje(ByVal request As garnerex.EL.hdCotiza.FinalizarViajeRequest) As garnerex.EL.hdCotiza.FinalizarViajeResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="FinalizarViaje", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/FinalizarViajeResponse")>  _
        Function FinalizarViajeAsync(ByVal request As garnerex.EL.hdCotiza.FinalizarViajeRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.FinalizarViajeResponse)
        
        ''' <summary>
        ''' Uses ObtenerViajesCoberturaDinamicaRequest and its response class. The ReplyAction
        ''' literal is split mid-word.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerViajesCoberturaDinamica", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerViajesCoberturaDin"& _ 
            "amicaResponse")>  _
        Function ObtenerViajesCoberturaDinamica(ByVal request As garnerex.EL.hdCotiza.ObtenerViajesCoberturaDinamicaRequest) As garnerex.EL.hdCotiza.ObtenerViajesCoberturaDinamicaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerViajesCoberturaDinamica", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerViajesCoberturaDin"& _ 
            "amicaResponse")>  _
        Function ObtenerViajesCoberturaDinamicaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerViajesCoberturaDinamicaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerViajesCoberturaDinamicaResponse)
        
        ''' <summary>
        ''' Takes PagandoReciboRequest and returns ParametrosRespuestaPagoRecibo, which is also the
        ''' reply class of PagarViaje.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="PagarRecibo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/PagarReciboResponse")>  _
        Function PagarRecibo(ByVal request As garnerex.EL.hdCotiza.PagandoReciboRequest) As garnerex.EL.hdCotiza.ParametrosRespuestaPagoRecibo
        
        <System.ServiceModel.OperationContractAttribute(Action:="PagarRecibo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/PagarReciboResponse")>  _
        Function PagarReciboAsync(ByVal request As garnerex.EL.hdCotiza.PagandoReciboRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ParametrosRespuestaPagoRecibo)
        
        ''' <summary>
        ''' Takes PagandoViajeRequest but replies with the same ParametrosRespuestaPagoRecibo as
        ''' PagarRecibo, so both payment results can be read the same way.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="PagarViaje", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/PagarViajeResponse")>  _
        Function PagarViaje(ByVal request As garnerex.EL.hdCotiza.PagandoViajeRequest) As garnerex.EL.hdCotiza.ParametrosRespuestaPagoRecibo
        
        <System.ServiceModel.OperationContractAttribute(Action:="PagarViaje", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/PagarViajeResponse")>  _
        Function PagarViajeAsync(ByVal request As garnerex.EL.hdCotiza.PagandoViajeRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ParametrosRespuestaPagoRecibo)
        
        ''' <summary>
        ''' The method name, the Action and the ReplyAction all use the same spelling. Changing the
        ''' spelling in only one of them breaks dispatch or operation naming.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerCatalogoClausulasAdatpatcionesEquipo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCatal"& _ 
            "ogoClausulasAdatpatcionesEquipoResponse")>  _
        Function ObtenerCatalogoClausulasAdatpatcionesEquipo(ByVal request As garnerex.EL.hdCotiza.CatalogoDetallesRequest) As garnerex.EL.hdCotiza.CatalogoDetallesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerCatalogoClausulasAdatpatcionesEquipo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCatal"& _ 
            "ogoClausulasAdatpatcionesEquipoResponse")>  _
        Function ObtenerCatalogoClausulasAdatpatcionesEquipoAsync(ByVal request As garnerex.EL.hdCotiza.CatalogoDetallesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.CatalogoDetallesResponse)
        
        ''' <summary>
        ''' Takes RecuperarCotizGuardadaExpressRequest and returns
        ''' RecuperarCotizacionGuardadaResponse. The request and reply class names use different
        ''' abbreviations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="RecuperarCotizGuardada", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/RecuperarCotizGuardadaRespon"& _ 
            "se")>  _
        Function RecuperarCotizGuardada(ByVal request As garnerex.EL.hdCotiza.RecuperarCotizGuardadaExpressRequest) As garnerex.EL.hdCotiza.RecuperarCotizacionGuardadaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="RecuperarCotizGuardada", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/RecuperarCotizGuardadaRespon"& _ 
            "se")>  _
        Function RecuperarCotizGuardadaAsync(ByVal request As garnerex.EL.hdCotiza.RecuperarCotizGuardadaExpressRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.RecuperarCotizacionGuardadaResponse)
        
        ''' <summary>
        ''' Uses EmiteCotGuardadaRequest and EmiteCotGuardadaResponse. The Action uses the full word
        ''' Cotizacion, unlike the class names.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmiteCotizacionGuardada", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmiteCotizacionGuardadaRespon"& _ 
            "se")>  _
        Function EmiteCotizacionGuardada(ByVal request As garnerex.EL.hdCotiza.EmiteCotGuardadaRequest) As garnerex.EL.hdCotiza.EmiteCotGuardadaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmiteCotizacionGuardada", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmiteCotizacionGuardadaRespon"& _ 
            "se")>  _
        Function EmiteCotizacionGuardadaAsync(ByVal request As garnerex.EL.hdCotiza.EmiteCotGuardadaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiteCotGuardadaResponse)
        
        ''' <summary>
        ''' The singular ObtenerTipoVehiculo is a different operation from the plural
        ''' ObtenerTiposVehiculo, with its own Action and its own request and reply classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTipoVehiculo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTipoVehiculoResponse")>  _
        Function ObtenerTipoVehiculo(ByVal request As garnerex.EL.hdCotiza.ObtenerTipoVehiculoRequest) As garnerex.EL.hdCotiza.ObtenerTipoVehiculoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTipoVehiculo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTipoVehiculoResponse")>  _
        Function ObtenerTipoVehiculoAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTipoVehiculoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTipoVehiculoResponse)
        
        ''' <summary>
        ''' Replies with ObtenerPaquetesExpressRespose, spelled as the class is declared. That class
        ''' is also returned by ObtenerPaquetesExpress, ObtenerMultiPaquetesExpress and
        ''' ObtenerMultiPaquetesExpressPorNegocio.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMultiConfiguracionPaquetesExpress", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMultiCon"& _ 
            "figuracionPaquetesExpressResponse")>  _
        Function ObtenerMultiConfiguracionPaquetesExpress(ByVal request As garnerex.EL.hdCotiza.ObtenerMultiConfiguracionPaquetesExpressRequest) As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMultiConfiguracionPaquetesExpress", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMultiCon"& _ 
            "figuracionPaquetesExpressResponse")>  _
        Function ObtenerMultiConfiguracionPaquetesExpressAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerMultiConfiguracionPaquetesExpressRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose)
        
        ''' <summary>
        ''' Takes EmitirMultiCotizacionConfiguracionRequest1 and returns the shared
        ''' EmitirMultiCotizacionResponse. Unlike EmitirMultiCotizacion, its Action is the short
        ''' method-name form.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirMultiConfiguracionPaquetesExpress", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirMultiConf"& _ 
            "iguracionPaquetesExpressResponse")>  _
        Function EmitirMultiConfiguracionPaquetesExpress(ByVal request As garnerex.EL.hdCotiza.EmitirMultiCotizacionConfiguracionRequest1) As garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirMultiConfiguracionPaquetesExpress", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirMultiConf"& _ 
            "iguracionPaquetesExpressResponse")>  _
        Function EmitirMultiConfiguracionPaquetesExpressAsync(ByVal request As garnerex.EL.hdCotiza.EmitirMultiCotizacionConfiguracionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse)
        
        ''' <summary>
        ''' Takes ObtenerMarcasRequest1 and returns ObtenerMarcasResponse. The Action matches the
        ''' method name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMarcas", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMarcasResponse")>  _
        Function ObtenerMarcas(ByVal request As garnerex.EL.hdCotiza.ObtenerMarcasRequest1) As garnerex.EL.hdCotiza.ObtenerMarcasResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMarcas", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMarcasResponse")>  _
        Function ObtenerMarcasAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerMarcasRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerMarcasResponse)
        
        ''' <summary>
        ''' A single plain string parameter, usuario, is sent inside the operation wrapper. The
        ''' string reply comes back in ObtenerAgenteResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerAgente", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerAgenteResponse")>  _
        Function ObtenerAgente(ByVal usuario As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerAgente", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerAgenteResponse")>  _
        Function ObtenerAgenteAsync(ByVal usuario As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' ObtenerTiposAjuste and ObtenerMotivosAjuste are separate operations with separate
        ''' request and reply classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposAjuste", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposAjusteResponse")>  _
        Function ObtenerTiposAjuste(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposAjusteRequest) As garnerex.EL.hdCotiza.ObtenerTiposAjusteResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposAjuste", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposAjusteResponse")>  _
        Function ObtenerTiposAjusteAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposAjusteRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposAjusteResponse)
        
        ''' <summary>
        ''' Takes ObtenerPaquetesRequest1 and returns the ObtenerPaquetesResponse shared with the
        ''' PorNegocio, Fronterizos and Agente package lookups.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetes", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesResponse")>  _
        Function ObtenerPaquetes(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesRequest1) As garnerex.EL.hdCotiza.ObtenerPaquetesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetes", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesResponse")>  _
        Function ObtenerPaquetesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesResponse)
        
        ''' <summary>
        ''' Uses ObtenerServiciosRequest and ObtenerServiciosResponse, which no other operation here
        ''' uses.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerServicios", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerServiciosResponse")>  _
        Function ObtenerServicios(ByVal request As garnerex.EL.hdCotiza.ObtenerServiciosRequest) As garnerex.EL.hdCotiza.ObtenerServiciosResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerServicios", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerServiciosResponse")>  _
        Function ObtenerServiciosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerServiciosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerServiciosResponse)
        
        ''' <summary>
        ''' Takes ObtenerTiposRequest1. Its reply ObtenerTiposResponse is also returned by
        ''' ObtenerTiposFiltrados.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTipos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposResponse")>  _
        Function ObtenerTipos(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposRequest1) As garnerex.EL.hdCotiza.ObtenerTiposResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTipos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposResponse")>  _
        Function ObtenerTiposAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposResponse)
        
        ''' <summary>
        ''' Takes ObtenerTiposFiltradosRequest1 but replies with the same ObtenerTiposResponse as
        ''' ObtenerTipos, so the filtered and unfiltered results can share handling.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposFiltrados", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposFiltradosRespons"& _ 
            "e")>  _
        Function ObtenerTiposFiltrados(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposFiltradosRequest1) As garnerex.EL.hdCotiza.ObtenerTiposResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposFiltrados", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposFiltradosRespons"& _ 
            "e")>  _
        Function ObtenerTiposFiltradosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposFiltradosRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposResponse)
        
        ''' <summary>
        ''' Takes ObtenerVersionesRequest1. It is separate from ObtenerVehiculoVersiones, which has
        ''' its own request and reply classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerVersiones", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerVersionesResponse")>  _
        Function ObtenerVersiones(ByVal request As garnerex.EL.hdCotiza.ObtenerVersionesRequest1) As garnerex.EL.hdCotiza.ObtenerVersionesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerVersiones", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerVersionesResponse")>  _
        Function ObtenerVersionesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerVersionesRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerVersionesResponse)
        
        ''' <summary>
        ''' The Action is ObtenerVehiculoVersionesResponse, ending in Response even though it names
        ''' the request. The service matches it as written, so do not trim it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerVehiculoVersionesResponse", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerVehiculoVersio"& _ 
            "nesResponse")>  _
        Function ObtenerVehiculoVersiones(ByVal request As garnerex.EL.hdCotiza.ObtenerVehiculoVersionesRequest1) As garnerex.EL.hdCotiza.ObtenerVehiculoVersionesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerVehiculoVersionesResponse", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerVehiculoVersio"& _ 
            "nesResponse")>  _
        Function ObtenerVehiculoVersionesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerVehiculoVersionesRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerVehiculoVersionesResponse)
        
        ''' <summary>
        ''' Takes ObtenerModelosRequest1 and returns ObtenerModelosResponse. The Action matches the
        ''' method name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerModelos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerModelosResponse")>  _
        Function ObtenerModelos(ByVal request As garnerex.EL.hdCotiza.ObtenerModelosRequest1) As garnerex.EL.hdCotiza.ObtenerModelosResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerModelos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerModelosResponse")>  _
        Function ObtenerModelosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerModelosRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerModelosResponse)
        
        ''' <summary>
        ''' Takes ObtenerTransmisionesRequest1 and returns ObtenerTransmisionesResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTransmisiones", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTransmisionesResponse")>  _
        Function ObtenerTransmisiones(ByVal request As garnerex.EL.hdCotiza.ObtenerTransmisionesRequest1) As garnerex.EL.hdCotiza.ObtenerTransmisionesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTransmisiones", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTransmisionesResponse")>  _
        Function ObtenerTransmisionesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTransmisionesRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTransmisionesResponse)
        
        ''' <summary>
        ''' Takes ObtenerTonelajesRequest1 and returns ObtenerTonelajesResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTonelajes", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTonelajesResponse")>  _
        Function ObtenerTonelajes(ByVal request As garnerex.EL.hdCotiza.ObtenerTonelajesRequest1) As garnerex.EL.hdCotiza.ObtenerTonelajesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTonelajes", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTonelajesResponse")>  _
        Function ObtenerTonelajesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTonelajesRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTonelajesResponse)
        
        ''' <summary>
        ''' Its reply ObtenerRiesgosCargaResponse is also returned by ObtenerRiesgosCargaPorNegocio,
        ''' which takes a StringMessage instead of ObtenerRiesgosCargaRequest.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerRiesgosCarga", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerRiesgosCargaResponse")>  _
        Function ObtenerRiesgosCarga(ByVal request As garnerex.EL.hdCotiza.ObtenerRiesgosCargaRequest) As garnerex.EL.hdCotiza.ObtenerRiesgosCargaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerRiesgosCarga", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerRiesgosCargaResponse")>  _
        Function ObtenerRiesgosCargaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerRiesgosCargaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRiesgosCargaResponse)
        
        ''' <summary>
        ''' The request is a generic StringMessage, not a dedicated class, so nothing in the
        ''' contract states what the string must hold. The reply is the same as ObtenerRiesgosCarga.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerRiesgosCargaPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerRiesgosCargaPorN"& _ 
            "egocioResponse")>  _
        Function ObtenerRiesgosCargaPorNegocio(ByVal request As garnerex.EL.hdCotiza.StringMessage) As garnerex.EL.hdCotiza.ObtenerRiesgosCargaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerRiesgosCargaPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerRiesgosCargaPorN"& _ 
            "egocioResponse")>  _
        Function ObtenerRiesgosCargaPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.StringMessage) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRiesgosCargaResponse)
        
        ''' <summary>
        ''' Uses ObtenerRemolquesRequest and ObtenerRemolquesResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerRemolques", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerRemolquesResponse")>  _
        Function ObtenerRemolques(ByVal request As garnerex.EL.hdCotiza.ObtenerRemolquesRequest) As garnerex.EL.hdCotiza.ObtenerRemolquesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerRemolques", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerRemolquesResponse")>  _
        Function ObtenerRemolquesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerRemolquesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRemolquesResponse)
        
        ''' <summary>
        ''' Uses ObtenerDescripcionesRequest and ObtenerDescripcionesResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerDescripciones", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerDescripcionesResponse")>  _
        Function ObtenerDescripciones(ByVal request As garnerex.EL.hdCotiza.ObtenerDescripcionesRequest) As garnerex.EL.hdCotiza.ObtenerDescripcionesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerDescripciones", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerDescripcionesResponse")>  _
        Function ObtenerDescripcionesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerDescripcionesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerDescripcionesResponse)
        
        ''' <summary>
        ''' ObtenerRiesgos and ObtenerRiesgosCarga are separate operations with different reply
        ''' classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerRiesgos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerRiesgosResponse")>  _
        Function ObtenerRiesgos(ByVal request As garnerex.EL.hdCotiza.ObtenerRiesgosRequest) As garnerex.EL.hdCotiza.ObtenerRiesgosResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerRiesgos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerRiesgosResponse")>  _
        Function ObtenerRiesgosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerRiesgosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRiesgosResponse)
        
        ''' <summary>
        ''' Uses ObtenerMotivosAjusteRequest and ObtenerMotivosAjusteResponse, which are separate
        ''' from the TiposAjuste types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMotivosAjuste", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMotivosAjusteResponse")>  _
        Function ObtenerMotivosAjuste(ByVal request As garnerex.EL.hdCotiza.ObtenerMotivosAjusteRequest) As garnerex.EL.hdCotiza.ObtenerMotivosAjusteResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMotivosAjuste", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMotivosAjusteResponse")>  _
        Function ObtenerMotivosAjusteAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerMotivosAjusteRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerMotivosAjusteResponse)
        
        ''' <summary>
        ''' Uses ObtenerParentescosRequest and ObtenerParentescosResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerParentescos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerParentescosResponse")>  _
        Function ObtenerParentescos(ByVal request As garnerex.EL.hdCotiza.ObtenerParentescosRequest) As garnerex.EL.hdCotiza.ObtenerParentescosResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerParentescos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerParentescosResponse")>  _
        Function ObtenerParentescosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerParentescosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerParentescosResponse)
        
        ''' <summary>
        ''' Uses ObtenerTiposCuentaRequest and ObtenerTiposCuentaResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposCuenta", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposCuentaResponse")>  _
        Function ObtenerTiposCuenta(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposCuentaRequest) As garnerex.EL.hdCotiza.ObtenerTiposCuentaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposCuenta", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposCuentaResponse")>  _
        Function ObtenerTiposCuentaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposCuentaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposCuentaResponse)
        
        ''' <summary>
        ''' The ReplyAction literal is split mid-word across two lines. The joined text must match
        ''' the method name followed by Response.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposBeneficiarioPreferente", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposBenef"& _ 
            "iciarioPreferenteResponse")>  _
        Function ObtenerTiposBeneficiarioPreferente(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposBeneficiarioPreferenteRequest) As garnerex.EL.hdCotiza.ObtenerTiposBeneficiarioPreferenteResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposBeneficiarioPreferente", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposBenef"& _ 
            "iciarioPreferenteResponse")>  _
        Function ObtenerTiposBeneficiarioPreferenteAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposBeneficiarioPreferenteRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposBeneficiarioPreferenteResponse)
        
        ''' <summary>
        ''' Uses ObtenerInfoUbicacionRequest and ObtenerInfoUbicacionResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerInfoUbicacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerInfoUbicacionResponse")>  _
        Function ObtenerInfoUbicacion(ByVal request As garnerex.EL.hdCotiza.ObtenerInfoUbicacionRequest) As garnerex.EL.hdCotiza.ObtenerInfoUbicacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerInfoUbicacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerInfoUbicacionResponse")>  _
        Function ObtenerInfoUbicacionAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerInfoUbicacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerInfoUbicacionResponse)
        
        ''' <summary>
        ''' Takes ObtenerMunicipiosRequest1, with the numbered suffix, and returns
        ''' ObtenerMunicipiosResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMunicipios", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMunicipiosResponse")>  _
        Function ObtenerMunicipios(ByVal request As garnerex.EL.hdCotiza.ObtenerMunicipiosRequest1) As garnerex.EL.hdCotiza.ObtenerMunicipiosResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMunicipios", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMunicipiosResponse")>  _
        Function ObtenerMunicipiosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerMunicipiosRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerMunicipiosResponse)
        
        ''' <summary>
        ''' Uses ObtenerEstadoCivilRequest and ObtenerEstadoCivilResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerEstadoCivil", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerEstadoCivilResponse")>  _
        Function ObtenerEstadoCivil(ByVal request As garnerex.EL.hdCotiza.ObtenerEstadoCivilRequest) As garnerex.EL.hdCotiza.ObtenerEstadoCivilResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerEstadoCivil", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerEstadoCivilResponse")>  _
        Function ObtenerEstadoCivilAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerEstadoCivilRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerEstadoCivilResponse)
        
        ''' <summary>
        ''' Uses ObtenerSexoRequest and ObtenerSexoResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerSexo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerSexoResponse")>  _
        Function ObtenerSexo(ByVal request As garnerex.EL.hdCotiza.ObtenerSexoRequest) As garnerex.EL.hdCotiza.ObtenerSexoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerSexo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerSexoResponse")>  _
        Function ObtenerSexoAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerSexoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerSexoResponse)
        
        ''' <summary>
        ''' Uses ObtenerPaisesRequest and ObtenerPaisesResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaises", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaisesResponse")>  _
        Function ObtenerPaises(ByVal request As garnerex.EL.hdCotiza.ObtenerPaisesRequest) As garnerex.EL.hdCotiza.ObtenerPaisesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaises", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaisesResponse")>  _
        Function ObtenerPaisesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaisesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaisesResponse)
        
        ''' <summary>
        ''' Uses ObtenerNacionalidadesRequest and ObtenerNacionalidadesResponse. The ReplyAction is
        ''' split before its final letter.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerNacionalidades", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerNacionalidadesRespons"& _ 
            "e")>  _
        Function ObtenerNacionalidades(ByVal request As garnerex.EL.hdCotiza.ObtenerNacionalidadesRequest) As garnerex.EL.hdCotiza.ObtenerNacionalidadesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerNacionalidades", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerNacionalidadesRespons"& _ 
            "e")>  _
        Function ObtenerNacionalidadesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerNacionalidadesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerNacionalidadesResponse)
        
        ''' <summary>
        ''' Uses ObtenerEstadosRequest and ObtenerEstadosResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerEstados", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerEstadosResponse")>  _
        Function ObtenerEstados(ByVal request As garnerex.EL.hdCotiza.ObtenerEstadosRequest) As garnerex.EL.hdCotiza.ObtenerEstadosResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerEstados", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerEstadosResponse")>  _
        Function ObtenerEstadosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerEstadosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerEstadosResponse)
        
        ''' <summary>
        ''' ObtenerZonasRequest is also the request of the singular ObtenerZona. The same object
        ''' returns a full ObtenerZonasResponse here and a single IntMessage there.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerZonas", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerZonasResponse")>  _
        Function ObtenerZonas(ByVal request As garnerex.EL.hdCotiza.ObtenerZonasRequest) As garnerex.EL.hdCotiza.ObtenerZonasResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerZonas", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerZonasResponse")>  _
        Function ObtenerZonasAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerZonasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerZonasResponse)
        
        ''' <summary>
        ''' Shares ObtenerZonasRequest with ObtenerZonas but replies with a generic IntMessage. The
        ''' caller gets one integer instead of a list.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerZona", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerZonaResponse")>  _
        Function ObtenerZona(ByVal request As garnerex.EL.hdCotiza.ObtenerZonasRequest) As garnerex.EL.hdCotiza.IntMessage
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerZona", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerZonaResponse")>  _
        Function ObtenerZonaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerZonasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.IntMessage)
        
        ''' <summary>
        ''' Uses TestUserRequest and TestUserResponse, separate from the credentials passed as plain
        ''' strings to ValidarUsuario.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="TestUser", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/TestUserResponse")>  _
        Function TestUser(ByVal request As garnerex.EL.hdCotiza.TestUserRequest) As garnerex.EL.hdCotiza.TestUserResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="TestUser", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/TestUserResponse")>  _
        Function TestUserAsync(ByVal request As garnerex.EL.hdCotiza.TestUserRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.TestUserResponse)
        
        ''' <summary>
        ''' Its reply ObtenerTiposVehiculoResponse is also returned by
        ''' ObtenerTiposVehiculoPorNegocio.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposVehiculo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposVehiculoResponse")>  _
        Function ObtenerTiposVehiculo(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposVehiculoRequest) As garnerex.EL.hdCotiza.ObtenerTiposVehiculoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerTiposVehiculo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerTiposVehiculoResponse")>  _
        Function ObtenerTiposVehiculoAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposVehiculoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposVehiculoResponse)
        
        ''' <summary>
        ''' Takes ObtenerLugarCirculacionRequest1 and returns ObtenerLugarCirculacionResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerLugarCirculacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerLugarCirculacionResp"& _ 
            "onse")>  _
        Function ObtenerLugarCirculacion(ByVal request As garnerex.EL.hdCotiza.ObtenerLugarCirculacionRequest1) As garnerex.EL.hdCotiza.ObtenerLugarCirculacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerLugarCirculacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerLugarCirculacionResp"& _ 
            "onse")>  _
        Function ObtenerLugarCirculacionAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerLugarCirculacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerLugarCirculacionResponse)
        
        ''' <summary>
        ''' Uses ObtenerProveedoresAsistenciaRequest and its response class.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerProveedoresAsistencia", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerProveedoresAsiste"& _ 
            "nciaResponse")>  _
        Function ObtenerProveedoresAsistencia(ByVal request As garnerex.EL.hdCotiza.ObtenerProveedoresAsistenciaRequest) As garnerex.EL.hdCotiza.ObtenerProveedoresAsistenciaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerProveedoresAsistencia", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerProveedoresAsiste"& _ 
            "nciaResponse")>  _
        Function ObtenerProveedoresAsistenciaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerProveedoresAsistenciaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerProveedoresAsistenciaResponse)
        
        ''' <summary>
        ''' Takes ObtenerDeduciblesRequest1 and returns ObtenerDeduciblesResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerDeducibles", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerDeduciblesResponse")>  _
        Function ObtenerDeducibles(ByVal request As garnerex.EL.hdCotiza.ObtenerDeduciblesRequest1) As garnerex.EL.hdCotiza.ObtenerDeduciblesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerDeducibles", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerDeduciblesResponse")>  _
        Function ObtenerDeduciblesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerDeduciblesRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerDeduciblesResponse)
        
        ''' <summary>
        ''' Its reply ObtenerFormasPagoResponse is also returned by ObtenerFormasPagoPorNegocio,
        ''' which takes DatosNegocioRequest1.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerFormasPago", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerFormasPagoResponse")>  _
        Function ObtenerFormasPago(ByVal request As garnerex.EL.hdCotiza.ObtenerFormasPagoRequest) As garnerex.EL.hdCotiza.ObtenerFormasPagoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerFormasPago", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerFormasPagoResponse")>  _
        Function ObtenerFormasPagoAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerFormasPagoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerFormasPagoResponse)
        
        ''' <summary>
        ''' Uses ObtenerCanalesVentaRequest and ObtenerCanalesVentaResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerCanalesVenta", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCanalesVentaResponse")>  _
        Function ObtenerCanalesVenta(ByVal request As garnerex.EL.hdCotiza.ObtenerCanalesVentaRequest) As garnerex.EL.hdCotiza.ObtenerCanalesVentaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerCanalesVenta", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCanalesVentaResponse")>  _
        Function ObtenerCanalesVentaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerCanalesVentaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerCanalesVentaResponse)
        
        ''' <summary>
        ''' Takes ObtenerCoberturasRequest1 and returns ObtenerCoberturasResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerCoberturas", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCoberturasResponse")>  _
        Function ObtenerCoberturas(ByVal request As garnerex.EL.hdCotiza.ObtenerCoberturasRequest1) As garnerex.EL.hdCotiza.ObtenerCoberturasResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerCoberturas", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCoberturasResponse")>  _
        Function ObtenerCoberturasAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerCoberturasRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerCoberturasResponse)
        
        ''' <summary>
        ''' Uses GetUpdateScriptsRequest and GetUpdateScriptsResponse. The English Action name is
        ''' dispatched exactly like the others.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="GetUpdateScripts", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GetUpdateScriptsResponse")>  _
        Function GetUpdateScripts(ByVal request As garnerex.EL.hdCotiza.GetUpdateScriptsRequest) As garnerex.EL.hdCotiza.GetUpdateScriptsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="GetUpdateScripts", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GetUpdateScriptsResponse")>  _
        Function GetUpdateScriptsAsync(ByVal request As garnerex.EL.hdCotiza.GetUpdateScriptsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GetUpdateScriptsResponse)
        
        ''' <summary>
        ''' Takes GetStructChangeScriptsRequest1 and returns GetStructChangeScriptsResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="GetStructChangeScripts", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GetStructChangeScriptsResp"& _ 
            "onse")>  _
        Function GetStructChangeScripts(ByVal request As garnerex.EL.hdCotiza.GetStructChangeScriptsRequest1) As garnerex.EL.hdCotiza.GetStructChangeScriptsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="GetStructChangeScripts", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GetStructChangeScriptsResp"& _ 
            "onse")>  _
        Function GetStructChangeScriptsAsync(ByVal request As garnerex.EL.hdCotiza.GetStructChangeScriptsRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GetStructChangeScriptsResponse)
        
        ''' <summary>
        ''' Returns a ByteArrayMessage, so the bytes' format is not described here. Large replies
        ''' are bounded by the binding's maxReceivedMessageSize.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="GetData", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GetDataResponse")>  _
        Function GetData(ByVal request As garnerex.EL.hdCotiza.GetDataRequest1) As garnerex.EL.hdCotiza.ByteArrayMessage
        
        <System.ServiceModel.OperationContractAttribute(Action:="GetData", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GetDataResponse")>  _
        Function GetDataAsync(ByVal request As garnerex.EL.hdCotiza.GetDataRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
        
        ''' <summary>
        ''' Uses GetGroupsRequest and GetGroupsResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="GetGroups", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GetGroupsResponse")>  _
        Function GetGroups(ByVal request As garnerex.EL.hdCotiza.GetGroupsRequest) As garnerex.EL.hdCotiza.GetGroupsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="GetGroups", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GetGroupsResponse")>  _
        Function GetGroupsAsync(ByVal request As garnerex.EL.hdCotiza.GetGroupsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GetGroupsResponse)
        
        ''' <summary>
        ''' Takes RegisterUserRequest1 and returns raw bytes in a ByteArrayMessage, not a typed
        ''' result. The caller must know the byte layout.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="RegisterUser", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/RegisterUserResponse")>  _
        Function RegisterUser(ByVal request As garnerex.EL.hdCotiza.RegisterUserRequest1) As garnerex.EL.hdCotiza.ByteArrayMessage
        
        <System.ServiceModel.OperationContractAttribute(Action:="RegisterUser", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/RegisterUserResponse")>  _
        Function RegisterUserAsync(ByVal request As garnerex.EL.hdCotiza.RegisterUserRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
        
        ''' <summary>
        ''' Takes GetFileUpdateInfoRequest1 and returns a typed GetFileUpdateInfoResponse, while
        ''' GetFile returns the file content itself as bytes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="GetFileUpdateInfo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GetFileUpdateInfoResponse")>  _
        Function GetFileUpdateInfo(ByVal request As garnerex.EL.hdCotiza.GetFileUpdateInfoRequest1) As garnerex.EL.hdCotiza.GetFileUpdateInfoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="GetFileUpdateInfo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GetFileUpdateInfoResponse")>  _
        Function GetFileUpdateInfoAsync(ByVal request As garnerex.EL.hdCotiza.GetFileUpdateInfoRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GetFileUpdateInfoResponse)
        
        ''' <summary>
        ''' Returns the file as a ByteArrayMessage. A file larger than the binding's
        ''' maxReceivedMessageSize is refused when the reply is received.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="GetFile", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GetFileResponse")>  _
        Function GetFile(ByVal request As garnerex.EL.hdCotiza.GetFileRequest1) As garnerex.EL.hdCotiza.ByteArrayMessage
        
        <System.ServiceModel.OperationContractAttribute(Action:="GetFile", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GetFileResponse")>  _
        Function GetFileAsync(ByVal request As garnerex.EL.hdCotiza.GetFileRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
        
        ''' <summary>
        ''' Takes the shared PolizaAImprimir1 and returns the document bytes. Only the Action
        ''' separates this from the receipt and combined variants that take the same request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPolizaPDF", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPolizaPDFResponse")>  _
        Function ObtenerPolizaPDF(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As garnerex.EL.hdCotiza.ByteArrayMessage
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPolizaPDF", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPolizaPDFResponse")>  _
        Function ObtenerPolizaPDFAsync(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
        
        ''' <summary>
        ''' Same request and reply types as ObtenerPolizaPDF. Swapping the Action strings would
        ''' return the other document without any type error.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerReciboPDF", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerReciboPDFResponse")>  _
        Function ObtenerReciboPDF(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As garnerex.EL.hdCotiza.ByteArrayMessage
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerReciboPDF", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerReciboPDFResponse")>  _
        Function ObtenerReciboPDFAsync(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
        
        ''' <summary>
        ''' The combined variant, again taking PolizaAImprimir1 and returning a ByteArrayMessage.
        ''' The ReplyAction is split near its end.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPolizaYReciboPDF", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPolizaYReciboPDFRespon"& _ 
            "se")>  _
        Function ObtenerPolizaYReciboPDF(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As garnerex.EL.hdCotiza.ByteArrayMessage
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPolizaYReciboPDF", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPolizaYReciboPDFRespon"& _ 
            "se")>  _
        Function ObtenerPolizaYReciboPDFAsync(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
        
        ''' <summary>
        ''' Uses ObtenerCiudadesRequest and ObtenerCiudadesResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerCiudades", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCiudadesResponse")>  _
        Function ObtenerCiudades(ByVal request As garnerex.EL.hdCotiza.ObtenerCiudadesRequest) As garnerex.EL.hdCotiza.ObtenerCiudadesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerCiudades", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerCiudadesResponse")>  _
        Function ObtenerCiudadesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerCiudadesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerCiudadesResponse)
        
        ''' <summary>
        ''' Takes ObtenerInformacionVehiculoRequest1 and returns ObtenerInformacionVehiculoResponse,
        ''' separate from the Scotia variant's classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerInformacionVehiculo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerInformacionVehicul"& _ 
            "oResponse")>  _
        Function ObtenerInformacionVehiculo(ByVal request As garnerex.EL.hdCotiza.ObtenerInformacionVehiculoRequest1) As garnerex.EL.hdCotiza.ObtenerInformacionVehiculoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerInformacionVehiculo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerInformacionVehicul"& _ 
            "oResponse")>  _
        Function ObtenerInformacionVehiculoAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerInformacionVehiculoRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerInformacionVehiculoResponse)
        
        ''' <summary>
        ''' GuardarCotizacionRequest1 is shared with GuardarCotizacionPorNegocio and
        ''' ImprimirCotizacion. GuardarCotizacionResponse is shared with GuardarCotizacionPorNegocio
        ''' and GuardarCotizacionExpress.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="GuardarCotizacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GuardarCotizacionResponse")>  _
        Function GuardarCotizacion(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionRequest1) As garnerex.EL.hdCotiza.GuardarCotizacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="GuardarCotizacion", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GuardarCotizacionResponse")>  _
        Function GuardarCotizacionAsync(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GuardarCotizacionResponse)
        
        ''' <summary>
        ''' Same request and reply classes as GuardarCotizacion, so only the Action selects between
        ''' the two operations on the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="GuardarCotizacionPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GuardarCotizacionPorNeg"& _ 
            "ocioResponse")>  _
        Function GuardarCotizacionPorNegocio(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionRequest1) As garnerex.EL.hdCotiza.GuardarCotizacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="GuardarCotizacionPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/GuardarCotizacionPorNeg"& _ 
            "ocioResponse")>  _
        Function GuardarCotizacionPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GuardarCotizacionResponse)
        
        ''' <summary>
        ''' Takes CotizacionRequest and returns CotizacionResponse, not the CargarCotizacion classes
        ''' used by ObtenerCotizacion.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="CargarCotizacionPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/CargarCotizacionPorNeg"& _ 
            "ocioResponse")>  _
        Function CargarCotizacionPorNegocio(ByVal request As garnerex.EL.hdCotiza.CotizacionRequest) As garnerex.EL.hdCotiza.CotizacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="CargarCotizacionPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/CargarCotizacionPorNeg"& _ 
            "ocioResponse")>  _
        Function CargarCotizacionPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.CotizacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.CotizacionResponse)
        
        ''' <summary>
        ''' Its reply ObtenerConductoResponse is also returned by ObtenerConductosCobroPorNegocio.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerConducto", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerConductoResponse")>  _
        Function ObtenerConducto(ByVal request As garnerex.EL.hdCotiza.ObtenerConductoRequest) As garnerex.EL.hdCotiza.ObtenerConductoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerConducto", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerConductoResponse")>  _
        Function ObtenerConductoAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerConductoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerConductoResponse)
        
        ''' <summary>
        ''' Uses ObtenerBancosRequest and ObtenerBancosResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerBancos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerBancosResponse")>  _
        Function ObtenerBancos(ByVal request As garnerex.EL.hdCotiza.ObtenerBancosRequest) As garnerex.EL.hdCotiza.ObtenerBancosResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerBancos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerBancosResponse")>  _
        Function ObtenerBancosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerBancosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerBancosResponse)
        
        ''' <summary>
        ''' ObtenerOcupaciones and ObtenerOcupacionesConductor are separate operations with separate
        ''' classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerOcupaciones", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerOcupacionesResponse")>  _
        Function ObtenerOcupaciones(ByVal request As garnerex.EL.hdCotiza.ObtenerOcupacionesRequest) As garnerex.EL.hdCotiza.ObtenerOcupacionesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerOcupaciones", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerOcupacionesResponse")>  _
        Function ObtenerOcupacionesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerOcupacionesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerOcupacionesResponse)
        
        ''' <summary>
        ''' Uses ObtenerOcupacionesConductorRequest and its response class. The ReplyAction is split
        ''' mid-word.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerOcupacionesConductor", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerOcupacionesConducto"& _ 
            "rResponse")>  _
        Function ObtenerOcupacionesConductor(ByVal request As garnerex.EL.hdCotiza.ObtenerOcupacionesConductorRequest) As garnerex.EL.hdCotiza.ObtenerOcupacionesConductorResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerOcupacionesConductor", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerOcupacionesConducto"& _ 
            "rResponse")>  _
        Function ObtenerOcupacionesConductorAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerOcupacionesConductorRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerOcupacionesConductorResponse)
        
        ''' <summary>
        ''' The Action is the full namespace URI that WCF would derive by default, unlike
        ''' EmitirCotizacionPorNegocio, which takes the same request with a short Action. The
        ''' service tells the two apart only by this text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirCotizacion", ReplyAction:="http://hdi.com.mx/services/publi"& _ 
            "c/PublicServicesAutosContract/EmitirCotizacionResponse")>  _
        Function EmitirCotizacion(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionRequest1) As garnerex.EL.hdCotiza.EmitirCotizacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirCotizacion", ReplyAction:="http://hdi.com.mx/services/publi"& _ 
            "c/PublicServicesAutosContract/EmitirCotizacionResponse")>  _
        Function EmitirCotizacionAsync(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirCotizacionResponse)
        
        ''' <summary>
        ''' Full-URI Action like EmitirCotizacion. Its request EmitirMultiCotizacionRequest1 is
        ''' shared with EmitirMultiCotizacionMesAdicional.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirMultiCotizacion", ReplyAction:="http://hdi.com.mx/services/"& _ 
            "public/PublicServicesAutosContract/EmitirMultiCotizacionResponse")>  _
        Function EmitirMultiCotizacion(ByVal request As garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1) As garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirMultiCotizacion", ReplyAction:="http://hdi.com.mx/services/"& _ 
            "public/PublicServicesAutosContract/EmitirMultiCotizacionResponse")>  _
        Function EmitirMultiCotizacionAsync(ByVal request As garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse)
        
        ''' <summary>
        ''' Takes EmitirCotizDirectRequest1 and returns the shared EmitirCotizacionResponse. The
        ''' Action and method name end in Direc while the request class ends in Direct.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirCotizDirec", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirCotizDirecResponse")>  _
        Function EmitirCotizDirec(ByVal request As garnerex.EL.hdCotiza.EmitirCotizDirectRequest1) As garnerex.EL.hdCotiza.EmitirCotizacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirCotizDirec", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirCotizDirecResponse")>  _
        Function EmitirCotizDirecAsync(ByVal request As garnerex.EL.hdCotiza.EmitirCotizDirectRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirCotizacionResponse)
        
        ''' <summary>
        ''' Takes the same EmitirCotizDirectRequest1 as EmitirCotizDirec but replies with a generic
        ''' StringMessage instead of EmitirCotizacionResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirCotizDirecVirtual", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirCotizDirecVirtualRe"& _ 
            "sponse")>  _
        Function EmitirCotizDirecVirtual(ByVal request As garnerex.EL.hdCotiza.EmitirCotizDirectRequest1) As garnerex.EL.hdCotiza.StringMessage
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirCotizDirecVirtual", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirCotizDirecVirtualRe"& _ 
            "sponse")>  _
        Function EmitirCotizDirecVirtualAsync(ByVal request As garnerex.EL.hdCotiza.EmitirCotizDirectRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.StringMessage)
        
        ''' <summary>
        ''' Uses ActualizaEstatusCotizRequest and ActualizaEstatusCotizResponse. The ReplyAction is
        ''' split before its final letter.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ActualizaEstatusCotiz", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ActualizaEstatusCotizRespons"& _ 
            "e")>  _
        Function ActualizaEstatusCotiz(ByVal request As garnerex.EL.hdCotiza.ActualizaEstatusCotizRequest) As garnerex.EL.hdCotiza.ActualizaEstatusCotizResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ActualizaEstatusCotiz", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ActualizaEstatusCotizRespons"& _ 
            "e")>  _
        Function ActualizaEstatusCotizAsync(ByVal request As garnerex.EL.hdCotiza.ActualizaEstatusCotizRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ActualizaEstatusCotizResponse)
        
        ''' <summary>
        ''' Takes SolicitarPolizaRequest1. Its reply SolicitarPolizaResponse is also returned by
        ''' SolicitaPolizaAgente.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="SolicitarPoliza", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/SolicitarPolizaResponse")>  _
        Function SolicitarPoliza(ByVal request As garnerex.EL.hdCotiza.SolicitarPolizaRequest1) As garnerex.EL.hdCotiza.SolicitarPolizaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="SolicitarPoliza", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/SolicitarPolizaResponse")>  _
        Function SolicitarPolizaAsync(ByVal request As garnerex.EL.hdCotiza.SolicitarPolizaRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.SolicitarPolizaResponse)
        
        ''' <summary>
        ''' Takes DatosEnvioCorreo1, the same request as EnviarCotizacionCorreoSinGuardar and
        ''' EnviarPolizaCorreo, and replies with an IntMessage. The contract does not say what the
        ''' integer means.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EnviarCotizacionCorreo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EnviarCotizacionCorreoResp"& _ 
            "onse")>  _
        Function EnviarCotizacionCorreo(ByVal request As garnerex.EL.hdCotiza.DatosEnvioCorreo1) As garnerex.EL.hdCotiza.IntMessage
        
        <System.ServiceModel.OperationContractAttribute(Action:="EnviarCotizacionCorreo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EnviarCotizacionCorreoResp"& _ 
            "onse")>  _
        Function EnviarCotizacionCorreoAsync(ByVal request As garnerex.EL.hdCotiza.DatosEnvioCorreo1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.IntMessage)
        
        ''' <summary>
        ''' Same request and IntMessage reply as EnviarCotizacionCorreo, so only the Action selects
        ''' which of the two runs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EnviarCotizacionCorreoSinGuardar", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EnviarCotizacionCor"& _ 
            "reoSinGuardarResponse")>  _
        Function EnviarCotizacionCorreoSinGuardar(ByVal request As garnerex.EL.hdCotiza.DatosEnvioCorreo1) As garnerex.EL.hdCotiza.IntMessage
        
        <System.ServiceModel.OperationContractAttribute(Action:="EnviarCotizacionCorreoSinGuardar", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EnviarCotizacionCor"& _ 
            "reoSinGuardarResponse")>  _
        Function EnviarCotizacionCorreoSinGuardarAsync(ByVal request As garnerex.EL.hdCotiza.DatosEnvioCorreo1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.IntMessage)
        
        ''' <summary>
        ''' The third operation taking DatosEnvioCorreo1 and returning an IntMessage.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EnviarPolizaCorreo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EnviarPolizaCorreoResponse")>  _
        Function EnviarPolizaCorreo(ByVal request As garnerex.EL.hdCotiza.DatosEnvioCorreo1) As garnerex.EL.hdCotiza.IntMessage
        
        <System.ServiceModel.OperationContractAttribute(Action:="EnviarPolizaCorreo", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EnviarPolizaCorreoResponse")>  _
        Function EnviarPolizaCorreoAsync(ByVal request As garnerex.EL.hdCotiza.DatosEnvioCorreo1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.IntMessage)
        
        ''' <summary>
        ''' Takes EmitirCotizacionAgenteRequest1 and returns the shared EmitirCotizacionResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirCotizacionAgente", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirCotizacionAgenteRes"& _ 
            "ponse")>  _
        Function EmitirCotizacionAgente(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionAgenteRequest1) As garnerex.EL.hdCotiza.EmitirCotizacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="EmitirCotizacionAgente", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/EmitirCotizacionAgenteRes"& _ 
            "ponse")>  _
        Function EmitirCotizacionAgenteAsync(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionAgenteRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirCotizacionResponse)
        
        ''' <summary>
        ''' The method name and Action are SolicitaPolizaAgente, while the request class is named
        ''' SolicitarPolizaAgenteRequest1. The reply is shared with SolicitarPoliza.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="SolicitaPolizaAgente", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/SolicitaPolizaAgenteResponse")>  _
        Function SolicitaPolizaAgente(ByVal request As garnerex.EL.hdCotiza.SolicitarPolizaAgenteRequest1) As garnerex.EL.hdCotiza.SolicitarPolizaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="SolicitaPolizaAgente", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/SolicitaPolizaAgenteResponse")>  _
        Function SolicitaPolizaAgenteAsync(ByVal request As garnerex.EL.hdCotiza.SolicitarPolizaAgenteRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.SolicitarPolizaResponse)
        
        ''' <summary>
        ''' Takes ObtenerPaquetesAgenteRequest1 and returns the shared ObtenerPaquetesResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetesAgente", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesAgenteResponse")>  _
        Function ObtenerPaquetesAgente(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesAgenteRequest1) As garnerex.EL.hdCotiza.ObtenerPaquetesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetesAgente", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesAgenteResponse")>  _
        Function ObtenerPaquetesAgenteAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesAgenteRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesResponse)
        
        ''' <summary>
        ''' A Sub with no parameters that is not one-way, so the caller blocks until the empty reply
        ''' arrives, and a fault comes back as an exception.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LimpiarCache", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/LimpiarCacheResponse")>  _
        Sub LimpiarCache()
        
        ''' <summary>
        ''' The task completes on the empty reply and faults if the service sends a fault.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LimpiarCache", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/LimpiarCacheResponse")>  _
        Function LimpiarCacheAsync() As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' ObtenerPolizasRequest is also the request of ObtenerPolizaRecibos. Here the reply is
        ''' ObtenerPolizaResumenResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPolizaResumen", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPolizaResumenResponse")>  _
        Function ObtenerPolizaResumen(ByVal request As garnerex.EL.hdCotiza.ObtenerPolizasRequest) As garnerex.EL.hdCotiza.ObtenerPolizaResumenResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPolizaResumen", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPolizaResumenResponse")>  _
        Function ObtenerPolizaResumenAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPolizasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPolizaResumenResponse)
        
        ''' <summary>
        ''' Shares ObtenerPolizasRequest with ObtenerPolizaResumen but replies with
        ''' ObtenerRecibosResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPolizaRecibos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPolizaRecibosResponse")>  _
        Function ObtenerPolizaRecibos(ByVal request As garnerex.EL.hdCotiza.ObtenerPolizasRequest) As garnerex.EL.hdCotiza.ObtenerRecibosResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPolizaRecibos", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPolizaRecibosResponse")>  _
        Function ObtenerPolizaRecibosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPolizasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRecibosResponse)
        
        ''' <summary>
        ''' Its request ObtenerPaquetesExpressRequest is shared with ObtenerMultiPaquetesExpress,
        ''' and the reply ObtenerPaquetesExpressRespose is shared with the other express package
        ''' lookups.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetesExpress", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesExpressRespons"& _ 
            "e")>  _
        Function ObtenerPaquetesExpress(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRequest) As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetesExpress", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesExpressRespons"& _ 
            "e")>  _
        Function ObtenerPaquetesExpressAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose)
        
        ''' <summary>
        ''' Uses ObtenerPaquetesExpressBrokerRequest and its own response class, not the shared
        ''' ObtenerPaquetesExpressRespose.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetesExpressBroker", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesExpressB"& _ 
            "rokerResponse")>  _
        Function ObtenerPaquetesExpressBroker(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressBrokerRequest) As garnerex.EL.hdCotiza.ObtenerPaquetesExpressBrokerResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPaquetesExpressBroker", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPaquetesExpressB"& _ 
            "rokerResponse")>  _
        Function ObtenerPaquetesExpressBrokerAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressBrokerRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesExpressBrokerResponse)
        
        ''' <summary>
        ''' Takes PagarEmitirCotizacionBrokerRequest. Its reply class is also returned by
        ''' PagarEmitirCotizacion, which takes EmitirCotizacionRequest1.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="PagarEmitirCotizacionBroker", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/PagarEmitirCotizacionBrok"& _ 
            "erResponse")>  _
        Function PagarEmitirCotizacionBroker(ByVal request As garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerRequest) As garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="PagarEmitirCotizacionBroker", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/PagarEmitirCotizacionBrok"& _ 
            "erResponse")>  _
        Function PagarEmitirCotizacionBrokerAsync(ByVal request As garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerResponse)
        
        ''' <summary>
        ''' Uses ObtenerPaquetesMixtoRequest and ObtenerPaquetesMixtoRespose, spelled as the classes
        ''' are declared.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMultiPaquetesMixto", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMultiPaquetesMixtoRe"& _ 
            "sponse")>  _
        Function ObtenerMultiPaquetesMixto(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesMixtoRequest) As garnerex.EL.hdCotiza.ObtenerPaquetesMixtoRespose
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMultiPaquetesMixto", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMultiPaquetesMixtoRe"& _ 
            "sponse")>  _
        Function ObtenerMultiPaquetesMixtoAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesMixtoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesMixtoRespose)
        
        ''' <summary>
        ''' Same request and reply classes as ObtenerPaquetesExpress, so only the Action
        ''' distinguishes the two calls on the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMultiPaquetesExpress", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMultiPaquetesEx"& _ 
            "pressResponse")>  _
        Function ObtenerMultiPaquetesExpress(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRequest) As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMultiPaquetesExpress", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMultiPaquetesEx"& _ 
            "pressResponse")>  _
        Function ObtenerMultiPaquetesExpressAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose)
        
        ''' <summary>
        ''' Takes ObtenerPaquetesExpressPorNegocioRequest but returns the same
        ''' ObtenerPaquetesExpressRespose as the other express lookups.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMultiPaquetesExpressPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMultiP"& _ 
            "aquetesExpressPorNegocioResponse")>  _
        Function ObtenerMultiPaquetesExpressPorNegocio(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressPorNegocioRequest) As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose
        
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerMultiPaquetesExpressPorNegocio", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerMultiP"& _ 
            "aquetesExpressPorNegocioResponse")>  _
        Function ObtenerMultiPaquetesExpressPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressPorNegocioRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose)
        
        ''' <summary>
        ''' Takes the shared PolizaAImprimir1. The multi-policy operation with a similar name takes
        ''' MultiPolizaAImprimirRequest1 and uses a different Action spelling, so the two are not
        ''' interchangeable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPolizaSinRecibosPDF", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPolizaSinRecibosP"& _ 
            "DFResponse")>  _
        Function ObtenerPolizaSinRecibosPDF(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As garnerex.EL.hdCotiza.ByteArrayMessage
        
        ''' <summary>
        ''' The task yields the same ByteArrayMessage. Its size is bounded by the binding's
        ''' maxReceivedMessageSize, just as in the blocking form.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="ObtenerPolizaSinRecibosPDF", ReplyAction:="http://hdi.com.mx/services/public/PublicServicesAutosContract/ObtenerPolizaSinRecibosP"& _ 
            "DFResponse")>  _
        Function ObtenerPolizaSinRecibosPDFAsync(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
        
    End Interface
    
End Namespace
