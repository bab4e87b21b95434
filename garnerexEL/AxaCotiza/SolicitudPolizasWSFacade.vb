Namespace AxaCotiza

    ''' <summary>
    ''' Service contract of the policy request facade (rpc/encoded). Every operation the client
    ''' implements is declared here; the messages are wrapped in the operation's name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", ConfigurationName:="AxaCotiza.SolicitudPolizasWSFacade")>  _
    Public Interface SolicitudPolizasWSFacade

        ''' <summary>
        ''' Each synchronous operation here uses the XmlSerializer in Rpc style with Encoded use.
        ''' The body is therefore one wrapper element with one child per message part, written by
        ''' SOAP encoding rules with xsi:type information. SupportFaults makes the same serializer
        ''' read fault details. The empty Action sends no operation-specific SOAP action, so the
        ''' wrapper element name taken from the request class is what identifies the call. The proxy
        ''' finds its endpoint settings through the contract's ConfigurationName, so that string and
        ''' the configuration must agree.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function consultaAutorizacionPago(ByVal request As consultaAutorizacionPagoRequest) As consultaAutorizacionPagoResponse

        ''' <summary>
        ''' WCF pairs a method whose name ends in Async with the synchronous method of the base name
        ''' when it takes the same request and returns a Task of the same response. It builds a
        ''' single operation from the two. Keep Action, ReplyAction and both message types identical
        ''' across the pair whenever either one changes. Awaiting the Task yields the response
        ''' wrapper. Any error the synchronous call would throw surfaces as a faulted Task instead.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function consultaAutorizacionPagoAsync(ByVal request As consultaAutorizacionPagoRequest) As System.Threading.Tasks.Task(Of consultaAutorizacionPagoResponse)

        ''' <summary>
        ''' The request carries one string part named xml, and the reply carries one Byte() part.
        ''' The serializer reads the reply's base64 text back into bytes. Nothing in this contract
        ''' turns those bytes into text, so the caller must know their format.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function consultaMovimientosManuales(ByVal request As consultaMovimientosManualesRequest) As consultaMovimientosManualesResponse

        ''' <summary>
        ''' The awaited result is the response wrapper. Its consultaMovimientosManualesReturn field
        ''' stays Nothing when the reply has no such element, and reading its Length then throws.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function consultaMovimientosManualesAsync(ByVal request As consultaMovimientosManualesRequest) As System.Threading.Tasks.Task(Of consultaMovimientosManualesResponse)

        ''' <summary>
        ''' The request part here is named xmlEndososB, not xml as in most request messages that
        ''' carry a document. The body member sets no Name, so the field name is the element name on
        ''' the wire, and renaming the field changes what the service receives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function crearSolicitudEndosoBInmediato(ByVal request As crearSolicitudEndosoBInmediatoRequest) As crearSolicitudEndosoBInmediatoResponse

        ''' <summary>
        ''' The Task completes with the response wrapper. The crearSolicitudEndosoBInmediatoReturn
        ''' string inside it holds whatever text the service placed in its return element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function crearSolicitudEndosoBInmediatoAsync(ByVal request As crearSolicitudEndosoBInmediatoRequest) As System.Threading.Tasks.Task(Of crearSolicitudEndosoBInmediatoResponse)

        ''' <summary>
        ''' The xml argument travels as the text of a string element, so any markup in it is escaped
        ''' on the way out rather than nested as child elements, and the service must parse it back
        ''' from text. The reply comes back the same way, as one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function createCancelacionInmediata(ByVal request As createCancelacionInmediataRequest) As createCancelacionInmediataResponse

        ''' <summary>
        ''' This is the Task form of createCancelacionInmediata. It sends the identical message and
        ''' only avoids blocking the calling thread while the reply is awaited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function createCancelacionInmediataAsync(ByVal request As createCancelacionInmediataRequest) As System.Threading.Tasks.Task(Of createCancelacionInmediataResponse)

        ''' <summary>
        ''' This operation has the exact message shape of createCancelacionInmediata: one string in,
        ''' one string out. The compiler therefore cannot catch a call made to the wrong one. Only
        ''' the wrapper element names of the two request classes tell them apart on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function createCancelacionNoInmediata(ByVal request As createCancelacionNoInmediataRequest) As createCancelacionNoInmediataResponse

        ''' <summary>
        ''' This Task form shares the request and response classes of createCancelacionNoInmediata,
        ''' and so uses the same wrapper names.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function createCancelacionNoInmediataAsync(ByVal request As createCancelacionNoInmediataRequest) As System.Threading.Tasks.Task(Of createCancelacionNoInmediataResponse)

        ''' <summary>
        ''' Like the other operations whose request part is named xml, createCotizacionExpress sends
        ''' one string and returns one string. The structure of both strings is defined by the
        ''' service, not by any type in this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function createCotizacionExpress(ByVal request As createCotizacionExpressRequest) As createCotizacionExpressResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function createCotizacionExpressAsync(ByVal request As createCotizacionExpressRequest) As System.Threading.Tasks.Task(Of createCotizacionExpressResponse)

        ''' <summary>
        ''' createSimulaCancelacion has the same string-in, string-out shape as the two cancellation
        ''' calls above. Only its wrapper element names distinguish it from them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function createSimulaCancelacion(ByVal request As createSimulaCancelacionRequest) As createSimulaCancelacionResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function createSimulaCancelacionAsync(ByVal request As createSimulaCancelacionRequest) As System.Threading.Tasks.Task(Of createSimulaCancelacionResponse)

        ''' <summary>
        ''' The method name here reads create, while its immediate counterpart reads crear. Its
        ''' request part is also xml rather than xmlEndososB. Each message is named on the wire by
        ''' its class's WrapperName and part names, so these spellings must match the service
        ''' exactly as written.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function createSolicitudEndosoBNoInmediato(ByVal request As createSolicitudEndosoBNoInmediatoRequest) As createSolicitudEndosoBNoInmediatoResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function createSolicitudEndosoBNoInmediatoAsync(ByVal request As createSolicitudEndosoBNoInmediatoRequest) As System.Threading.Tasks.Task(Of createSolicitudEndosoBNoInmediatoResponse)

        ''' <summary>
        ''' createSolicitudPolizas and createSolicitudPolizasInmediata share the same one-string
        ''' request and one-string reply. The wrapper name alone selects which one the service runs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function createSolicitudPolizas(ByVal request As createSolicitudPolizasRequest) As createSolicitudPolizasResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function createSolicitudPolizasAsync(ByVal request As createSolicitudPolizasRequest) As System.Threading.Tasks.Task(Of createSolicitudPolizasResponse)

        ''' <summary>
        ''' The reply's return element is bound to createSolicitudPolizasInmediataReturn by name.
        ''' The response class and the service's reply must therefore use that exact element name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function createSolicitudPolizasInmediata(ByVal request As createSolicitudPolizasInmediataRequest) As createSolicitudPolizasInmediataResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function createSolicitudPolizasInmediataAsync(ByVal request As createSolicitudPolizasInmediataRequest) As System.Threading.Tasks.Task(Of createSolicitudPolizasInmediataResponse)

        ''' <summary>
        ''' emitirCotizacion sends one string part named xml and reads one string part named
        ''' emitirCotizacionReturn. It uses the same Rpc and Encoded format as the other synchronous
        ''' calls.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function emitirCotizacion(ByVal request As emitirCotizacionRequest) As emitirCotizacionResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function emitirCotizacionAsync(ByVal request As emitirCotizacionRequest) As System.Threading.Tasks.Task(Of emitirCotizacionResponse)

        ''' <summary>
        ''' esCierreMensual takes no parameters. Its request class has no body members, so the call
        ''' sends an empty esCierreMensual wrapper, and the single Boolean part of the reply is the
        ''' result.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function esCierreMensual(ByVal request As esCierreMensualRequest) As esCierreMensualResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function esCierreMensualAsync(ByVal request As esCierreMensualRequest) As System.Threading.Tasks.Task(Of esCierreMensualResponse)

        ''' <summary>
        ''' finalizaSolicitudPoliza returns a wrapper whose only part is a
        ''' FinalizaSolicitudPolizaReturnVO. This is an object type rather than a string, so its
        ''' content is read through the SOAP-encoded type mapping declared on that class, not as
        ''' text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function finalizaSolicitudPoliza(ByVal request As finalizaSolicitudPolizaRequest) As finalizaSolicitudPolizaResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function finalizaSolicitudPolizaAsync(ByVal request As finalizaSolicitudPolizaRequest) As System.Threading.Tasks.Task(Of finalizaSolicitudPolizaResponse)

        ''' <summary>
        ''' findRespuestaBySolicitud takes a Long named idSolicitud, while consultaAutorizacionPago
        ''' names its Long solicitudID. Each part name must stay as written because it is the
        ''' element name sent to the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function findRespuestaBySolicitud(ByVal request As findRespuestaBySolicitudRequest) As findRespuestaBySolicitudResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function findRespuestaBySolicitudAsync(ByVal request As findRespuestaBySolicitudRequest) As System.Threading.Tasks.Task(Of findRespuestaBySolicitudResponse)

        ''' <summary>
        ''' getCatalogoAmis sends a single tarifa string and returns a string. Its Com counterpart
        ''' below takes the same input but answers with bytes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function getCatalogoAmis(ByVal request As getCatalogoAmisRequest) As getCatalogoAmisResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getCatalogoAmisAsync(ByVal request As getCatalogoAmisRequest) As System.Threading.Tasks.Task(Of getCatalogoAmisResponse)

        ''' <summary>
        ''' This call takes the same tarifa input as getCatalogoAmis, but its reply part is Byte(),
        ''' decoded from base64 by the serializer. This contract applies no text decoding, so the
        ''' caller must interpret the bytes itself.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function getCatalogoAmisCom(ByVal request As getCatalogoAmisComRequest) As getCatalogoAmisComResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getCatalogoAmisComAsync(ByVal request As getCatalogoAmisComRequest) As System.Threading.Tasks.Task(Of getCatalogoAmisComResponse)

        ''' <summary>
        ''' getCatalogosPorNombre selects by nombreCatalogo alone and returns a string. The
        ''' PorTarifaYNombre operations below also send a tarifa.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function getCatalogosPorNombre(ByVal request As getCatalogosPorNombreRequest) As getCatalogosPorNombreResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getCatalogosPorNombreAsync(ByVal request As getCatalogosPorNombreRequest) As System.Threading.Tasks.Task(Of getCatalogosPorNombreResponse)

        ''' <summary>
        ''' The Com variant of getCatalogosPorNombre takes the same nombreCatalogo input and
        ''' delivers its reply as Byte().
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function getCatalogosPorNombreCom(ByVal request As getCatalogosPorNombreComRequest) As getCatalogosPorNombreComResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getCatalogosPorNombreComAsync(ByVal request As getCatalogosPorNombreComRequest) As System.Threading.Tasks.Task(Of getCatalogosPorNombreComResponse)

        ''' <summary>
        ''' This request has two parts: tarifa at Order 0 and nombreCatalogo at Order 1. With Rpc
        ''' style they are written as child elements in that order, so both their positions and
        ''' their names must stay as declared.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function getCatalogosPorTarifaYNombre(ByVal request As getCatalogosPorTarifaYNombreRequest) As getCatalogosPorTarifaYNombreResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getCatalogosPorTarifaYNombreAsync(ByVal request As getCatalogosPorTarifaYNombreRequest) As System.Threading.Tasks.Task(Of getCatalogosPorTarifaYNombreResponse)

        ''' <summary>
        ''' This is the same two-part request as getCatalogosPorTarifaYNombre, with the reply as
        ''' Byte(). The three PorTarifaYNombre calls differ on the wire only in their wrapper names
        ''' and reply types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function getCatalogosPorTarifaYNombreCom(ByVal request As getCatalogosPorTarifaYNombreComRequest) As getCatalogosPorTarifaYNombreComResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getCatalogosPorTarifaYNombreComAsync(ByVal request As getCatalogosPorTarifaYNombreComRequest) As System.Threading.Tasks.Task(Of getCatalogosPorTarifaYNombreComResponse)

        ''' <summary>
        ''' getCatalogosPorTarifaYNombreInBytes has the same request and the same Byte() reply type
        ''' as the Com variant. Only the wrapper name decides which one the service runs, so calling
        ''' the wrong one is not caught at compile time.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function getCatalogosPorTarifaYNombreInBytes(ByVal request As getCatalogosPorTarifaYNombreInBytesRequest) As getCatalogosPorTarifaYNombreInBytesResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getCatalogosPorTarifaYNombreInBytesAsync(ByVal request As getCatalogosPorTarifaYNombreInBytesRequest) As System.Threading.Tasks.Task(Of getCatalogosPorTarifaYNombreInBytesResponse)

        ''' <summary>
        ''' getPDFEndoso sends poliza and then endoso as ordered string parts, and returns the
        ''' document as Byte(). The bytes are whatever the service encoded in base64, with no
        ''' further processing in this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function getPDFEndoso(ByVal request As getPDFEndosoRequest) As getPDFEndosoResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getPDFEndosoAsync(ByVal request As getPDFEndosoRequest) As System.Threading.Tasks.Task(Of getPDFEndosoResponse)

        ''' <summary>
        ''' getPDFPoliza needs only the poliza string. Like getPDFEndoso, it returns Byte() read
        ''' from base64.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function getPDFPoliza(ByVal request As getPDFPolizaRequest) As getPDFPolizaResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getPDFPolizaAsync(ByVal request As getPDFPolizaRequest) As System.Threading.Tasks.Task(Of getPDFPolizaResponse)

        ''' <summary>
        ''' getPoliza returns its reply as a single string part named getPolizaReturn.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function getPoliza(ByVal request As getPolizaRequest) As getPolizaResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getPolizaAsync(ByVal request As getPolizaRequest) As System.Threading.Tasks.Task(Of getPolizaResponse)

        ''' <summary>
        ''' getProductos takes no arguments. Its request class is empty, so the call sends a bare
        ''' getProductos wrapper and reads back a single string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function getProductos(ByVal request As getProductosRequest) As getProductosResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getProductosAsync(ByVal request As getProductosRequest) As System.Threading.Tasks.Task(Of getProductosResponse)

        ''' <summary>
        ''' multiSearch returns Object() rather than a typed array. Under SOAP encoding each element
        ''' of the reply carries its own xsi:type, so the runtime type of each item is set by the
        ''' reply. Callers must check each element's type before casting it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function multiSearch(ByVal request As multiSearchRequest) As multiSearchResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function multiSearchAsync(ByVal request As multiSearchRequest) As System.Threading.Tasks.Task(Of multiSearchResponse)

        ''' <summary>
        ''' realizarAccionEndososAD names its single string part xmlSolicitud, unlike the parts
        ''' named xml, and returns a string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function realizarAccionEndososAD(ByVal request As realizarAccionEndososADRequest) As realizarAccionEndososADResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function realizarAccionEndososADAsync(ByVal request As realizarAccionEndososADRequest) As System.Threading.Tasks.Task(Of realizarAccionEndososADResponse)

        ''' <summary>
        ''' sendImprimeEndosoPegaso sends poliza and endoso in that order and reads back a Boolean.
        ''' Boolean is a value type, so its field reads False both when the service answers false
        ''' and when the return element is absent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function sendImprimeEndosoPegaso(ByVal request As sendImprimeEndosoPegasoRequest) As sendImprimeEndosoPegasoResponse

        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function sendImprimeEndosoPegasoAsync(ByVal request As sendImprimeEndosoPegasoRequest) As System.Threading.Tasks.Task(Of sendImprimeEndosoPegasoResponse)

        ''' <summary>
        ''' sendImprimePolizaPegaso takes only poliza and returns a Boolean, which is read the same
        ''' way as in sendImprimeEndosoPegaso.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function sendImprimePolizaPegaso(ByVal request As sendImprimePolizaPegasoRequest) As sendImprimePolizaPegasoResponse

        ''' <summary>
        ''' This is the Task form of sendImprimePolizaPegaso. Like every Async method in this
        ''' contract, it reuses its synchronous partner's request and response classes, so changing
        ''' those classes changes both forms at once.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function sendImprimePolizaPegasoAsync(ByVal request As sendImprimePolizaPegasoRequest) As System.Threading.Tasks.Task(Of sendImprimePolizaPegasoResponse)

    End Interface

    ''' <summary>
    ''' Each message class is wrapped. WrapperName sets the body element, here
    ''' consultaAutorizacionPago. WrapperNamespace is the facade namespace and qualifies only that
    ''' wrapper element, while the parts inside carry no namespace.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="consultaAutorizacionPago", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class consultaAutorizacionPagoRequest
        ''' <summary>
        ''' Namespace "" leaves the part element unqualified, as Rpc style expects, and Order 0
        ''' makes it the first child. solicitudID is a Long value type, so an unset field is sent as
        ''' 0 rather than left out.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public solicitudID As Long
    End Class

    ''' <summary>
    ''' The response wrapper is the operation name with Response appended. The reply must use
    ''' exactly this element, in the same namespace, for the part below to be read.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="consultaAutorizacionPagoResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class consultaAutorizacionPagoResponse
        ''' <summary>
        ''' The string part must be a child named consultaAutorizacionPagoReturn. The field remains
        ''' Nothing if the reply does not supply that element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public consultaAutorizacionPagoReturn As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="consultaMovimientosManuales", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class consultaMovimientosManualesRequest
        ''' <summary>
        ''' The XML document is a plain String part, so it goes out as escaped element text and not
        ''' as nested markup.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public xml As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="consultaMovimientosManualesResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class consultaMovimientosManualesResponse
        ''' <summary>
        ''' This Byte() part arrives as base64 text and is turned back into an array by the
        ''' serializer.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public consultaMovimientosManualesReturn() As Byte
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="crearSolicitudEndosoBInmediato", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class crearSolicitudEndosoBInmediatoRequest
        ''' <summary>
        ''' The field name xmlEndososB is itself the element name, because no Name is given in the
        ''' body member attribute.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public xmlEndososB As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="crearSolicitudEndosoBInmediatoResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class crearSolicitudEndosoBInmediatoResponse
        ''' <summary>
        ''' This part returns the result of crearSolicitudEndosoBInmediato as text in an element of
        ''' this exact name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public crearSolicitudEndosoBInmediatoReturn As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="createCancelacionInmediata", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class createCancelacionInmediataRequest
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public xml As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="createCancelacionInmediataResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class createCancelacionInmediataResponse
        ''' <summary>
        ''' Each response class in this contract names its part after the operation plus Return.
        ''' That name must match the element the service writes.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public createCancelacionInmediataReturn As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="createCancelacionNoInmediata", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class createCancelacionNoInmediataRequest
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public xml As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="createCancelacionNoInmediataResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class createCancelacionNoInmediataResponse
        ''' <summary>
        ''' This class has the same string reply shape as the immediate cancellation and is
        ''' separated from it only by its wrapper and part names.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public createCancelacionNoInmediataReturn As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="createCotizacionExpress", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class createCotizacionExpressRequest
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public xml As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="createCotizacionExpressResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class createCotizacionExpressResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public createCotizacionExpressReturn As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="createSimulaCancelacion", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class createSimulaCancelacionRequest
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public xml As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="createSimulaCancelacionResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class createSimulaCancelacionResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public createSimulaCancelacionReturn As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="createSolicitudEndosoBNoInmediato", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class createSolicitudEndosoBNoInmediatoRequest
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public xml As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="createSolicitudEndosoBNoInmediatoResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class createSolicitudEndosoBNoInmediatoResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public createSolicitudEndosoBNoInmediatoReturn As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="createSolicitudPolizas", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class createSolicitudPolizasRequest
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public xml As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="createSolicitudPolizasResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class createSolicitudPolizasResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public createSolicitudPolizasReturn As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="createSolicitudPolizasInmediata", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class createSolicitudPolizasInmediataRequest
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public xml As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="createSolicitudPolizasInmediataResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class createSolicitudPolizasInmediataResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public createSolicitudPolizasInmediataReturn As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="emitirCotizacion", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class emitirCotizacionRequest
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public xml As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="emitirCotizacionResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class emitirCotizacionResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public emitirCotizacionReturn As String
    End Class

    ''' <summary>
    ''' With no body members, this class still produces an esCierreMensual wrapper element, and that
    ''' element is all the request consists of.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="esCierreMensual", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class esCierreMensualRequest
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="esCierreMensualResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class esCierreMensualResponse
        ''' <summary>
        ''' Because Boolean is a value type, a reply missing esCierreMensualReturn reads as False,
        ''' the same as an explicit false.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public esCierreMensualReturn As Boolean
    End Class

    ''' <summary>
    ''' The finalizaSolicitudPoliza reply wrapper holds an object part rather than a string or byte
    ''' array.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="finalizaSolicitudPolizaResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class finalizaSolicitudPolizaResponse
        ''' <summary>
        ''' The part's type is mapped by the SoapType attribute on FinalizaSolicitudPolizaReturnVO,
        ''' in the facade namespace. Under Encoded use the serializer matches that type name and
        ''' namespace against the xsi:type the reply carries, so changing either breaks the match.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public finalizaSolicitudPolizaReturn As FinalizaSolicitudPolizaReturnVO
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="findRespuestaBySolicitud", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class findRespuestaBySolicitudRequest
        ''' <summary>
        ''' idSolicitud is a Long, so a request built without setting it sends 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public idSolicitud As Long
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="findRespuestaBySolicitudResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class findRespuestaBySolicitudResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public findRespuestaBySolicitudReturn As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getCatalogoAmis", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getCatalogoAmisRequest
        ''' <summary>
        ''' tarifa is the single string part for getCatalogoAmis. The Com request below has an
        ''' identical member, but each class carries its own wrapper name, so the two cannot be
        ''' shared.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public tarifa As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getCatalogoAmisResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getCatalogoAmisResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public getCatalogoAmisReturn As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getCatalogoAmisCom", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getCatalogoAmisComRequest
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public tarifa As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getCatalogoAmisComResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getCatalogoAmisComResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public getCatalogoAmisComReturn() As Byte
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getCatalogosPorNombre", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getCatalogosPorNombreRequest
        ''' <summary>
        ''' nombreCatalogo is the only part, at Order 0, of the getCatalogosPorNombre request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public nombreCatalogo As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getCatalogosPorNombreResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getCatalogosPorNombreResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public getCatalogosPorNombreReturn As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getCatalogosPorNombreCom", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getCatalogosPorNombreComRequest
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public nombreCatalogo As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getCatalogosPorNombreComResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getCatalogosPorNombreComResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public getCatalogosPorNombreComReturn() As Byte
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getCatalogosPorTarifaYNombre", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getCatalogosPorTarifaYNombreRequest
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public tarifa As String
        ''' <summary>
        ''' Order 1 puts nombreCatalogo after tarifa. Swapping the two Order values would send
        ''' nombreCatalogo first, which changes the element order the service reads.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public nombreCatalogo As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getCatalogosPorTarifaYNombreResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getCatalogosPorTarifaYNombreResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public getCatalogosPorTarifaYNombreReturn As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getCatalogosPorTarifaYNombreCom", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getCatalogosPorTarifaYNombreComRequest
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public tarifa As String
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public nombreCatalogo As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getCatalogosPorTarifaYNombreComResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getCatalogosPorTarifaYNombreComResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public getCatalogosPorTarifaYNombreComReturn() As Byte
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getCatalogosPorTarifaYNombreInBytes", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getCatalogosPorTarifaYNombreInBytesRequest
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public tarifa As String
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public nombreCatalogo As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getCatalogosPorTarifaYNombreInBytesResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getCatalogosPorTarifaYNombreInBytesResponse
        ''' <summary>
        ''' This reply uses the same Byte() type as the Com variant but a part name of its own,
        ''' which the reply must match.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public getCatalogosPorTarifaYNombreInBytesReturn() As Byte
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getPDFEndoso", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getPDFEndosoRequest
        ''' <summary>
        ''' poliza at Order 0 is written before endoso at Order 1. Both are strings, so the Order
        ''' values alone fix which element comes first.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public poliza As String
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public endoso As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getPDFEndosoResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getPDFEndosoResponse
        ''' <summary>
        ''' The endoso document comes back as Byte() decoded from base64. The field is Nothing if
        ''' the element is missing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public getPDFEndosoReturn() As Byte
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getPDFPoliza", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getPDFPolizaRequest
        ''' <summary>
        ''' poliza is the only part of the getPDFPoliza request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public poliza As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getPDFPolizaResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getPDFPolizaResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public getPDFPolizaReturn() As Byte
    End Class

    ''' <summary>
    ''' The wrapper getPolizaResponse must appear, with this exact name and namespace, in the
    ''' service's reply.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="getPolizaResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getPolizaResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public getPolizaReturn As String
    End Class

    ''' <summary>
    ''' This class is an empty request: the wrapper element getProductos is sent with no children.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="getProductos", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getProductosRequest
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="getProductosResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getProductosResponse
        ''' <summary>
        ''' getProductosReturn holds the whole reply as one string.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public getProductosReturn As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="multiSearchResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class multiSearchResponse
        ''' <summary>
        ''' Object() leaves each item's type to the encoded xsi:type in the reply, so this class
        ''' does not fix what the array contains.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public multiSearchReturn() As Object
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="realizarAccionEndososAD", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class realizarAccionEndososADRequest
        ''' <summary>
        ''' The part is named xmlSolicitud on the wire, taken directly from the field name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public xmlSolicitud As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="realizarAccionEndososADResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class realizarAccionEndososADResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public realizarAccionEndososADReturn As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="sendImprimeEndosoPegaso", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class sendImprimeEndosoPegasoRequest
        ''' <summary>
        ''' poliza at Order 0 precedes endoso at Order 1, the same order as in getPDFEndoso.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public poliza As String
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public endoso As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="sendImprimeEndosoPegasoResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class sendImprimeEndosoPegasoResponse
        ''' <summary>
        ''' A value-type Boolean reply: a missing element leaves False.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public sendImprimeEndosoPegasoReturn As Boolean
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="sendImprimePolizaPegaso", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class sendImprimePolizaPegasoRequest
        ''' <summary>
        ''' sendImprimePolizaPegaso sends only this poliza string.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public poliza As String
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="sendImprimePolizaPegasoResponse", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class sendImprimePolizaPegasoResponse
        ''' <summary>
        ''' This Boolean is read the same way as the endoso print reply, so a missing element also
        ''' reads as False.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public sendImprimePolizaPegasoReturn As Boolean
    End Class
    ''' <summary>
    ''' The filters of getPoliza: a map of the Apache SOAP type. No caller fills it.
    ''' </summary>
    <System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://xml.apache.org/xml-soap")>  _
    Public Class Map
    End Class

    ''' <summary>
    ''' What finalizaSolicitudPoliza returns. No caller reads a member of it.
    ''' </summary>
    <System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com")>  _
    Public Class FinalizaSolicitudPolizaReturnVO
    End Class
End Namespace
