Option Strict Off
Option Explicit On


Namespace AxaCotizaInd
    
    ''' <summary>
    ''' Typed WCF client for the SolicitudPolizasWSFacade contract. Each operation has four members:
    ''' a message-contract method that implements the interface and calls the channel, a wrapper
    ''' that builds the request message and returns the unwrapped value, and the same two again
    ''' returning a Task. All of them share the one channel that ClientBase owns. Once a call faults
    ''' that channel, this instance cannot carry further calls and must be aborted and replaced.
    ''' After Close or Abort, calls throw rather than reconnect. DebuggerStepThrough makes the
    ''' debugger step over these members, so breakpoints for a failing call belong in the caller.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class SolicitudPolizasWSFacadeClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade)
        Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade
        
        ''' <summary>
        ''' Reads this contract's client endpoint from the application configuration. If there is no
        ''' such endpoint, or there is more than one, ClientBase throws here at construction. A
        ''' configuration that lists two endpoints for this contract therefore needs one of the
        ''' named overloads below.
        ''' </summary>
        Public Sub New()
            ' No endpoint argument is passed, so the binding, the address and every limit such as
            ' timeouts and message size come from the one matching configuration entry. Nothing in
            ' this class changes them afterwards.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' endpointConfigurationName must match the name of a client endpoint in configuration. A
        ''' name that is not found throws here, not at the first call.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' The endpoint picked by this name stays fixed for the instance. To reach a different
            ' configured endpoint, build a second client with that name instead of reusing this
            ' one.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding and behaviours from the named configuration but uses remoteAddress in
        ''' place of its address, so one configuration entry can serve several servers. The string
        ''' must be an absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' ClientBase turns remoteAddress into an EndpointAddress here, so a malformed string
            ' throws at construction, before any operation is attempted, rather than on the first
            ' call.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the overload above, with an EndpointAddress already built, which can also carry
        ''' an identity or headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Headers carried by remoteAddress are added to every message this instance sends,
            ' because all operations go through the same channel.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration: binding and address fully define the endpoint. Limits such as
        ''' message size and timeouts must therefore be set on the binding passed in.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' With no configuration read, no configured endpoint behaviours apply. Any behaviour
            ' that is needed must be added to Endpoint before the first call opens the channel.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Implements the contract's consultaAutorizacionPago under a prefixed name, leaving the
        ''' plain name for the wrapper below. The Implements clause, not the method name, ties it to
        ''' the operation, so this name can change without affecting what is sent. All the prefixed
        ''' methods follow this pattern.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_consultaAutorizacionPago(ByVal request As garnerex.EL.AxaCotizaInd.consultaAutorizacionPagoRequest) As garnerex.EL.AxaCotizaInd.consultaAutorizacionPagoResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.consultaAutorizacionPago
            ' Blocks until the reply arrives or the binding's send timeout expires. A SOAP fault
            ' from the service arrives as a FaultException. Transport problems arrive as a
            ' CommunicationException or TimeoutException. Every synchronous call in this class
            ' behaves the same way.
            Return MyBase.Channel.consultaAutorizacionPago(request)
        End Function
        
        ''' <summary>
        ''' solicitudID is a Long, so an id held as text must be parsed before the call. The reply
        ''' string is returned without interpretation.
        ''' </summary>
        Public Function consultaAutorizacionPago(ByVal solicitudID As Long) As String
            ' A new request object is built on every call, so values never carry over from an
            ' earlier call and two threads calling this wrapper never share a request.
            Dim inValue As garnerex.EL.AxaCotizaInd.consultaAutorizacionPagoRequest = New garnerex.EL.AxaCotizaInd.consultaAutorizacionPagoRequest()
            ' solicitudID is Long, and with Option Strict Off VB converts other arguments at the
            ' call site. A Double 12.5 arrives as 12 (round half to even), the String "12" as 12,
            ' and the String "abc" throws InvalidCastException before any message is built.
            inValue.solicitudID = solicitudID
            ' The wrapper goes through the prefixed method rather than Channel, so it and the
            ' interface path reach the service the same way.
            Dim retVal As garnerex.EL.AxaCotizaInd.consultaAutorizacionPagoResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_consultaAutorizacionPago(inValue)
            ' Only the return member is read, and the response object is not kept. A caller that
            ' needs the whole message can call the prefixed method with a request of its own.
            Return retVal.consultaAutorizacionPagoReturn
        End Function
        
        ''' <summary>
        ''' Task-based form of the same contract operation. It sends the same request message and
        ''' yields the full response. EditorBrowsable Advanced keeps it out of member lists in
        ''' editors that hide advanced members, which points callers at the plain-argument wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_consultaAutorizacionPagoAsync(ByVal request As garnerex.EL.AxaCotizaInd.consultaAutorizacionPagoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.consultaAutorizacionPagoResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.consultaAutorizacionPagoAsync
            ' The channel's Task is returned without awaiting it, so a fault or timeout from the
            ' exchange shows up when the caller awaits the Task or reads its Result.
            Return MyBase.Channel.consultaAutorizacionPagoAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the Task of the whole response message, not the string, so the caller reads
        ''' consultaAutorizacionPagoReturn from the result itself. The request is already under way
        ''' when this returns. Every Async wrapper in this class has this shape.
        ''' </summary>
        Public Function consultaAutorizacionPagoAsync(ByVal solicitudID As Long) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.consultaAutorizacionPagoResponse)
            ' A bad conversion of solicitudID happens at the call site, before this line runs.
            ' Such an error therefore throws directly instead of faulting the returned Task.
            Dim inValue As garnerex.EL.AxaCotizaInd.consultaAutorizacionPagoRequest = New garnerex.EL.AxaCotizaInd.consultaAutorizacionPagoRequest()
            inValue.solicitudID = solicitudID
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_consultaAutorizacionPagoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' A caller that already has a filled request can call this directly and skip the wrapper.
        ''' The request goes to the channel with no checks here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_consultaMovimientosManuales(ByVal request As garnerex.EL.AxaCotizaInd.consultaMovimientosManualesRequest) As garnerex.EL.AxaCotizaInd.consultaMovimientosManualesResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.consultaMovimientosManuales
            Return MyBase.Channel.consultaMovimientosManuales(request)
        End Function
        
        ''' <summary>
        ''' xml goes over as a single string. Nothing here builds, validates or escapes it, so it
        ''' must already be in the form the service expects. The Byte() result is handed back
        ''' undecoded.
        ''' </summary>
        Public Function consultaMovimientosManuales(ByVal xml As String) As Byte()
            ' Built fresh per call, like every wrapper in this class, so fields the caller does
            ' not pass keep the request type's defaults.
            Dim inValue As garnerex.EL.AxaCotizaInd.consultaMovimientosManualesRequest = New garnerex.EL.AxaCotizaInd.consultaMovimientosManualesRequest()
            ' Nothing and an empty string both pass through unchanged. No check here rejects
            ' either before the message is sent.
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotizaInd.consultaMovimientosManualesResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_consultaMovimientosManuales(inValue)
            ' The Byte() comes back exactly as the response holds it. Turning it into text or a
            ' file needs an encoding or format chosen by the caller.
            Return retVal.consultaMovimientosManualesReturn
        End Function
        
        ''' <summary>
        ''' Task form of the movimientos operation. Its response carries the same Byte() member that
        ''' the synchronous wrapper unwraps.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_consultaMovimientosManualesAsync(ByVal request As garnerex.EL.AxaCotizaInd.consultaMovimientosManualesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.consultaMovimientosManualesResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.consultaMovimientosManualesAsync
            Return MyBase.Channel.consultaMovimientosManualesAsync(request)
        End Function
        
        ''' <summary>
        ''' The bytes are read later from consultaMovimientosManualesReturn on the completed Task's
        ''' result. Nothing here decodes them on either path.
        ''' </summary>
        Public Function consultaMovimientosManualesAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.consultaMovimientosManualesResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.consultaMovimientosManualesRequest = New garnerex.EL.AxaCotizaInd.consultaMovimientosManualesRequest()
            inValue.xml = xml
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_consultaMovimientosManualesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-contract form of the immediate B endorsement operation. Its request field is
        ''' xmlEndososB, unlike the xml field most other operations here use.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_crearSolicitudEndosoBInmediato(ByVal request As garnerex.EL.AxaCotizaInd.crearSolicitudEndosoBInmediatoRequest) As garnerex.EL.AxaCotizaInd.crearSolicitudEndosoBInmediatoResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.crearSolicitudEndosoBInmediato
            Return MyBase.Channel.crearSolicitudEndosoBInmediato(request)
        End Function
        
        ''' <summary>
        ''' The XML string is copied into xmlEndososB unchanged, and the reply string comes back
        ''' unparsed. Nothing here checks for Nothing or an empty string.
        ''' </summary>
        Public Function crearSolicitudEndosoBInmediato(ByVal xmlEndososB As String) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.crearSolicitudEndosoBInmediatoRequest = New garnerex.EL.AxaCotizaInd.crearSolicitudEndosoBInmediatoRequest()
            inValue.xmlEndososB = xmlEndososB
            ' Calling this twice sends the XML twice. Nothing in this client suppresses a repeat,
            ' so a retry after a timeout can reach the service a second time even if the first
            ' attempt was processed.
            Dim retVal As garnerex.EL.AxaCotizaInd.crearSolicitudEndosoBInmediatoResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_crearSolicitudEndosoBInmediato(inValue)
            Return retVal.crearSolicitudEndosoBInmediatoReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_crearSolicitudEndosoBInmediatoAsync(ByVal request As garnerex.EL.AxaCotizaInd.crearSolicitudEndosoBInmediatoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.crearSolicitudEndosoBInmediatoResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.crearSolicitudEndosoBInmediatoAsync
            Return MyBase.Channel.crearSolicitudEndosoBInmediatoAsync(request)
        End Function
        
        ''' <summary>
        ''' Fills xmlEndososB the same way as the synchronous wrapper, so both forms send identical
        ''' requests for the same input.
        ''' </summary>
        Public Function crearSolicitudEndosoBInmediatoAsync(ByVal xmlEndososB As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.crearSolicitudEndosoBInmediatoResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.crearSolicitudEndosoBInmediatoRequest = New garnerex.EL.AxaCotizaInd.crearSolicitudEndosoBInmediatoRequest()
            inValue.xmlEndososB = xmlEndososB
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_crearSolicitudEndosoBInmediatoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-contract form of the immediate cancellation. It shares the shape of the
        ''' non-immediate one, and only this Implements clause decides which operation the request
        ''' reaches.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createCancelacionInmediata(ByVal request As garnerex.EL.AxaCotizaInd.createCancelacionInmediataRequest) As garnerex.EL.AxaCotizaInd.createCancelacionInmediataResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createCancelacionInmediata
            Return MyBase.Channel.createCancelacionInmediata(request)
        End Function
        
        ''' <summary>
        ''' Shares its signature with createCancelacionNoInmediata. Only the method chosen decides
        ''' which operation runs, since nothing on this side inspects the XML.
        ''' </summary>
        Public Function createCancelacionInmediata(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.createCancelacionInmediataRequest = New garnerex.EL.AxaCotizaInd.createCancelacionInmediataRequest()
            ' The XML goes into the request exactly as received. A payload meant for the
            ' non-immediate cancellation would be accepted here without complaint.
            inValue.xml = xml
            ' Blocking call. A retry after a TimeoutException may repeat a cancellation the
            ' service already carried out, because this client sends each call as a new request.
            Dim retVal As garnerex.EL.AxaCotizaInd.createCancelacionInmediataResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_createCancelacionInmediata(inValue)
            Return retVal.createCancelacionInmediataReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createCancelacionInmediataAsync(ByVal request As garnerex.EL.AxaCotizaInd.createCancelacionInmediataRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createCancelacionInmediataResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createCancelacionInmediataAsync
            Return MyBase.Channel.createCancelacionInmediataAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of the immediate cancellation. The Task finishes only when the reply arrives
        ''' or the binding's timeout ends the exchange.
        ''' </summary>
        Public Function createCancelacionInmediataAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createCancelacionInmediataResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.createCancelacionInmediataRequest = New garnerex.EL.AxaCotizaInd.createCancelacionInmediataRequest()
            inValue.xml = xml
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_createCancelacionInmediataAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-contract form of the non-immediate cancellation. It differs from the immediate
        ''' one only in its request and response types and the operation named in Implements.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createCancelacionNoInmediata(ByVal request As garnerex.EL.AxaCotizaInd.createCancelacionNoInmediataRequest) As garnerex.EL.AxaCotizaInd.createCancelacionNoInmediataResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createCancelacionNoInmediata
            Return MyBase.Channel.createCancelacionNoInmediata(request)
        End Function
        
        ''' <summary>
        ''' Shares its signature with createCancelacionInmediata. Picking the wrong method compiles
        ''' and sends the same payload to the other operation.
        ''' </summary>
        Public Function createCancelacionNoInmediata(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.createCancelacionNoInmediataRequest = New garnerex.EL.AxaCotizaInd.createCancelacionNoInmediataRequest()
            ' Copied unchanged, as in the immediate variant. No field in the request marks which
            ' kind of cancellation is meant, so the operation alone carries that choice.
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotizaInd.createCancelacionNoInmediataResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_createCancelacionNoInmediata(inValue)
            Return retVal.createCancelacionNoInmediataReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createCancelacionNoInmediataAsync(ByVal request As garnerex.EL.AxaCotizaInd.createCancelacionNoInmediataRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createCancelacionNoInmediataResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createCancelacionNoInmediataAsync
            Return MyBase.Channel.createCancelacionNoInmediataAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the same request as the synchronous wrapper and hands back the channel's Task
        ''' unawaited.
        ''' </summary>
        Public Function createCancelacionNoInmediataAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createCancelacionNoInmediataResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.createCancelacionNoInmediataRequest = New garnerex.EL.AxaCotizaInd.createCancelacionNoInmediataRequest()
            inValue.xml = xml
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_createCancelacionNoInmediataAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-contract form of the express quotation operation. Callers with a ready request
        ''' object can use it to skip the wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createCotizacionExpress(ByVal request As garnerex.EL.AxaCotizaInd.createCotizacionExpressRequest) As garnerex.EL.AxaCotizaInd.createCotizacionExpressResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createCotizacionExpress
            Return MyBase.Channel.createCotizacionExpress(request)
        End Function
        
        ''' <summary>
        ''' The XML goes to the service unchanged, and its reply string is returned unparsed.
        ''' </summary>
        Public Function createCotizacionExpress(ByVal xml As String) As String
            ' New request per call, so a failed earlier quotation leaves nothing behind in this
            ' client's state.
            Dim inValue As garnerex.EL.AxaCotizaInd.createCotizacionExpressRequest = New garnerex.EL.AxaCotizaInd.createCotizacionExpressRequest()
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotizaInd.createCotizacionExpressResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_createCotizacionExpress(inValue)
            Return retVal.createCotizacionExpressReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createCotizacionExpressAsync(ByVal request As garnerex.EL.AxaCotizaInd.createCotizacionExpressRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createCotizacionExpressResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createCotizacionExpressAsync
            Return MyBase.Channel.createCotizacionExpressAsync(request)
        End Function
        
        ''' <summary>
        ''' The returned Task holds the whole response, and the quotation string is read from
        ''' createCotizacionExpressReturn on its result.
        ''' </summary>
        Public Function createCotizacionExpressAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createCotizacionExpressResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.createCotizacionExpressRequest = New garnerex.EL.AxaCotizaInd.createCotizacionExpressRequest()
            inValue.xml = xml
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_createCotizacionExpressAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-contract form of the simulated cancellation. It is its own contract operation,
        ''' separate from both cancellation calls despite the same request shape.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createSimulaCancelacion(ByVal request As garnerex.EL.AxaCotizaInd.createSimulaCancelacionRequest) As garnerex.EL.AxaCotizaInd.createSimulaCancelacionResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createSimulaCancelacion
            Return MyBase.Channel.createSimulaCancelacion(request)
        End Function
        
        ''' <summary>
        ''' Same single-XML shape as the cancellation calls. Its reply string is returned without
        ''' parsing.
        ''' </summary>
        Public Function createSimulaCancelacion(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.createSimulaCancelacionRequest = New garnerex.EL.AxaCotizaInd.createSimulaCancelacionRequest()
            ' The XML is assigned unchanged. Passing it to createCancelacionInmediata or
            ' createCancelacionNoInmediata instead would compile and reach a different operation.
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotizaInd.createSimulaCancelacionResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_createSimulaCancelacion(inValue)
            Return retVal.createSimulaCancelacionReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createSimulaCancelacionAsync(ByVal request As garnerex.EL.AxaCotizaInd.createSimulaCancelacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createSimulaCancelacionResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createSimulaCancelacionAsync
            Return MyBase.Channel.createSimulaCancelacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of the simulation. Its result must be read from createSimulaCancelacionReturn
        ''' on the completed response.
        ''' </summary>
        Public Function createSimulaCancelacionAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createSimulaCancelacionResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.createSimulaCancelacionRequest = New garnerex.EL.AxaCotizaInd.createSimulaCancelacionRequest()
            inValue.xml = xml
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_createSimulaCancelacionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-contract form of the non-immediate B endorsement operation. Like the other
        ''' prefixed methods, the Implements clause binds it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudEndosoBNoInmediato(ByVal request As garnerex.EL.AxaCotizaInd.createSolicitudEndosoBNoInmediatoRequest) As garnerex.EL.AxaCotizaInd.createSolicitudEndosoBNoInmediatoResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createSolicitudEndosoBNoInmediato
            Return MyBase.Channel.createSolicitudEndosoBNoInmediato(request)
        End Function
        
        ''' <summary>
        ''' Shares its shape with crearSolicitudEndosoBInmediato, but its parameter is named xml
        ''' rather than xmlEndososB.
        ''' </summary>
        Public Function createSolicitudEndosoBNoInmediato(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.createSolicitudEndosoBNoInmediatoRequest = New garnerex.EL.AxaCotizaInd.createSolicitudEndosoBNoInmediatoRequest()
            ' The field is xml here, not xmlEndososB, so code copied from the immediate
            ' endorsement wrapper must switch field names.
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotizaInd.createSolicitudEndosoBNoInmediatoResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudEndosoBNoInmediato(inValue)
            Return retVal.createSolicitudEndosoBNoInmediatoReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudEndosoBNoInmediatoAsync(ByVal request As garnerex.EL.AxaCotizaInd.createSolicitudEndosoBNoInmediatoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createSolicitudEndosoBNoInmediatoResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createSolicitudEndosoBNoInmediatoAsync
            Return MyBase.Channel.createSolicitudEndosoBNoInmediatoAsync(request)
        End Function
        
        ''' <summary>
        ''' Fills the same xml field as the synchronous wrapper, so both paths send the same
        ''' request.
        ''' </summary>
        Public Function createSolicitudEndosoBNoInmediatoAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createSolicitudEndosoBNoInmediatoResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.createSolicitudEndosoBNoInmediatoRequest = New garnerex.EL.AxaCotizaInd.createSolicitudEndosoBNoInmediatoRequest()
            inValue.xml = xml
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudEndosoBNoInmediatoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-contract form of the policy request operation. It is the one of the three
        ''' single-XML policy calls without Inmediata in its name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudPolizas(ByVal request As garnerex.EL.AxaCotizaInd.createSolicitudPolizasRequest) As garnerex.EL.AxaCotizaInd.createSolicitudPolizasResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createSolicitudPolizas
            Return MyBase.Channel.createSolicitudPolizas(request)
        End Function
        
        ''' <summary>
        ''' Sends one XML string and returns the reply string unparsed. It is a separate operation
        ''' from the two immediate variants below, though all three are called the same way.
        ''' </summary>
        Public Function createSolicitudPolizas(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.createSolicitudPolizasRequest = New garnerex.EL.AxaCotizaInd.createSolicitudPolizasRequest()
            inValue.xml = xml
            ' A repeated call after a timeout sends the request again. Nothing here tracks earlier
            ' submissions.
            Dim retVal As garnerex.EL.AxaCotizaInd.createSolicitudPolizasResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudPolizas(inValue)
            Return retVal.createSolicitudPolizasReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudPolizasAsync(ByVal request As garnerex.EL.AxaCotizaInd.createSolicitudPolizasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createSolicitudPolizasResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createSolicitudPolizasAsync
            Return MyBase.Channel.createSolicitudPolizasAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form. The reply string is read from createSolicitudPolizasReturn on the completed
        ''' response.
        ''' </summary>
        Public Function createSolicitudPolizasAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createSolicitudPolizasResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.createSolicitudPolizasRequest = New garnerex.EL.AxaCotizaInd.createSolicitudPolizasRequest()
            inValue.xml = xml
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudPolizasAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-contract form of the immediate policy request. Only this Implements clause
        ''' separates it from the plain and Email variants.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudPolizasInmediata(ByVal request As garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataRequest) As garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createSolicitudPolizasInmediata
            Return MyBase.Channel.createSolicitudPolizasInmediata(request)
        End Function
        
        ''' <summary>
        ''' Separate from createSolicitudPolizas and createSolicitudPolizasInmediataEmail, though
        ''' all three take one XML string. The method called alone decides the operation.
        ''' </summary>
        Public Function createSolicitudPolizasInmediata(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataRequest = New garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataRequest()
            ' The XML is copied unchanged. Nothing on this side checks it against the operation
            ' being called.
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudPolizasInmediata(inValue)
            Return retVal.createSolicitudPolizasInmediataReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudPolizasInmediataAsync(ByVal request As garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createSolicitudPolizasInmediataAsync
            Return MyBase.Channel.createSolicitudPolizasInmediataAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the same request as the synchronous wrapper and returns the channel's Task
        ''' without awaiting it.
        ''' </summary>
        Public Function createSolicitudPolizasInmediataAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataRequest = New garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataRequest()
            inValue.xml = xml
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudPolizasInmediataAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-contract form of the Email variant of the immediate policy request. Its request
        ''' type is distinct even though it holds the same single xml field.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudPolizasInmediataEmail(ByVal request As garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataEmailRequest) As garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataEmailResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createSolicitudPolizasInmediataEmail
            Return MyBase.Channel.createSolicitudPolizasInmediataEmail(request)
        End Function
        
        ''' <summary>
        ''' Same input as createSolicitudPolizasInmediata, but its own operation on the service.
        ''' </summary>
        Public Function createSolicitudPolizasInmediataEmail(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataEmailRequest = New garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataEmailRequest()
            ' Assigned as received. The payload is the caller's to build for this operation
            ' specifically.
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataEmailResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudPolizasInmediataEmail(inValue)
            Return retVal.createSolicitudPolizasInmediataEmailReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudPolizasInmediataEmailAsync(ByVal request As garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataEmailRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataEmailResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.createSolicitudPolizasInmediataEmailAsync
            Return MyBase.Channel.createSolicitudPolizasInmediataEmailAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of the Email variant. Its result is read from
        ''' createSolicitudPolizasInmediataEmailReturn.
        ''' </summary>
        Public Function createSolicitudPolizasInmediataEmailAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataEmailResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataEmailRequest = New garnerex.EL.AxaCotizaInd.createSolicitudPolizasInmediataEmailRequest()
            inValue.xml = xml
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_createSolicitudPolizasInmediataEmailAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-contract form of the quotation issue operation. Callers holding a request can
        ''' pass it straight through.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_emitirCotizacion(ByVal request As garnerex.EL.AxaCotizaInd.emitirCotizacionRequest) As garnerex.EL.AxaCotizaInd.emitirCotizacionResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.emitirCotizacion
            Return MyBase.Channel.emitirCotizacion(request)
        End Function
        
        ''' <summary>
        ''' Same single-XML shape as createCotizacionExpress, but a different operation. The method
        ''' chosen alone decides which one runs.
        ''' </summary>
        Public Function emitirCotizacion(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.emitirCotizacionRequest = New garnerex.EL.AxaCotizaInd.emitirCotizacionRequest()
            ' The XML goes in unchanged. A payload prepared for createCotizacionExpress compiles
            ' here too but reaches a different operation.
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotizaInd.emitirCotizacionResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_emitirCotizacion(inValue)
            Return retVal.emitirCotizacionReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_emitirCotizacionAsync(ByVal request As garnerex.EL.AxaCotizaInd.emitirCotizacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.emitirCotizacionResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.emitirCotizacionAsync
            Return MyBase.Channel.emitirCotizacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of the issue operation. Errors appear only when the Task is awaited.
        ''' </summary>
        Public Function emitirCotizacionAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.emitirCotizacionResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.emitirCotizacionRequest = New garnerex.EL.AxaCotizaInd.emitirCotizacionRequest()
            inValue.xml = xml
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_emitirCotizacionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Here the message-contract method shares the plain name with its wrapper. Overload
        ''' resolution picks it by the request-type argument, so giving the wrapper a parameter of
        ''' that type would make the call ambiguous.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function esCierreMensual(ByVal request As garnerex.EL.AxaCotizaInd.esCierreMensualRequest) As garnerex.EL.AxaCotizaInd.esCierreMensualResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.esCierreMensual
            ' Reaches Channel directly. The parameterless wrapper below sends its empty request
            ' through this overload.
            Return MyBase.Channel.esCierreMensual(request)
        End Function
        
        ''' <summary>
        ''' Takes no input but still sends an empty request message, because the contract operation
        ''' is defined over message types.
        ''' </summary>
        Public Function esCierreMensual() As Boolean
            Dim inValue As garnerex.EL.AxaCotizaInd.esCierreMensualRequest = New garnerex.EL.AxaCotizaInd.esCierreMensualRequest()
            ' Me.esCierreMensual(inValue) binds to the request overload above by its argument
            ' type, not to the parameterless wrapper, so the call does not recurse.
            Dim retVal As garnerex.EL.AxaCotizaInd.esCierreMensualResponse = Me.esCierreMensual(inValue)
            ' The result is a Boolean value, so it cannot be Nothing and the caller can test it
            ' directly without a null check.
            Return retVal.esCierreMensualReturn
        End Function
        
        ''' <summary>
        ''' Shares its name with the parameterless Async wrapper. The request-type parameter
        ''' separates the two overloads.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function esCierreMensualAsync(ByVal request As garnerex.EL.AxaCotizaInd.esCierreMensualRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.esCierreMensualResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.esCierreMensualAsync
            Return MyBase.Channel.esCierreMensualAsync(request)
        End Function
        
        Public Function esCierreMensualAsync() As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.esCierreMensualResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.esCierreMensualRequest = New garnerex.EL.AxaCotizaInd.esCierreMensualRequest()
            ' Binds to the request overload by argument type, as in the synchronous wrapper, and
            ' returns the channel's Task unawaited.
            Return Me.esCierreMensualAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Shares its name with the fourteen-argument wrapper. Overload resolution picks this one
        ''' only when a finalizaSolicitudPolizaRequest is passed.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function finalizaSolicitudPoliza(ByVal request As garnerex.EL.AxaCotizaInd.finalizaSolicitudPolizaRequest) As garnerex.EL.AxaCotizaInd.finalizaSolicitudPolizaResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.finalizaSolicitudPoliza
            Return MyBase.Channel.finalizaSolicitudPoliza(request)
        End Function
        
        ''' <summary>
        ''' Thirteen of the fourteen arguments are Strings, so two of them swapped still compile.
        ''' The order here is the order they are copied into the request. intNumMovtos is typed
        ''' String and is sent as text, so a count must be formatted before the call.
        ''' dteFechaHoraPro is a Date value type: passing Nothing sends Date.MinValue, not an empty
        ''' value. Unlike most operations here, the result is a FinalizaSolicitudPolizaReturnVO
        ''' rather than a string.
        ''' </summary>
        Public Function finalizaSolicitudPoliza(ByVal chrIdApli As String, ByVal chrIdCaso As String, ByVal chrRefren1 As String, ByVal chrRefren2 As String, ByVal chrIDUsuario As String, ByVal chrAgtProc As String, ByVal chrIdRamo As String, ByVal chrDuplicado As String, ByVal intNumMovtos As String, ByVal dteFechaHoraPro As Date, ByVal chrReferen3 As String, ByVal chrReferen4 As String, ByVal chrReferen5 As String, ByVal chrReferen6 As String) As garnerex.EL.AxaCotizaInd.FinalizaSolicitudPolizaReturnVO
            ' One request object receives all fourteen values. Any field left unset keeps the
            ' default of the request type.
            Dim inValue As garnerex.EL.AxaCotizaInd.finalizaSolicitudPolizaRequest = New garnerex.EL.AxaCotizaInd.finalizaSolicitudPolizaRequest()
            ' Each assignment copies one parameter to the field of the same name. The assignment
            ' order does not affect the message, only which value lands in which field.
            inValue.chrIdApli = chrIdApli
            inValue.chrIdCaso = chrIdCaso
            inValue.chrRefren1 = chrRefren1
            inValue.chrRefren2 = chrRefren2
            inValue.chrIDUsuario = chrIDUsuario
            inValue.chrAgtProc = chrAgtProc
            inValue.chrIdRamo = chrIdRamo
            inValue.chrDuplicado = chrDuplicado
            ' With Option Strict Off an Integer converts silently: passing 3 sends the text "3",
            ' and passing Nothing sends Nothing rather than "0".
            inValue.intNumMovtos = intNumMovtos
            ' The caller's Date is assigned as is, including its Kind. No time-zone conversion
            ' happens here.
            inValue.dteFechaHoraPro = dteFechaHoraPro
            inValue.chrReferen3 = chrReferen3
            inValue.chrReferen4 = chrReferen4
            inValue.chrReferen5 = chrReferen5
            inValue.chrReferen6 = chrReferen6
            ' Resolves to the request overload of the same name by argument type, so the wrapper
            ' and the direct path share one channel call.
            Dim retVal As garnerex.EL.AxaCotizaInd.finalizaSolicitudPolizaResponse = Me.finalizaSolicitudPoliza(inValue)
            ' The value object from the reply is returned, and its members are read by the caller.
            ' No check for Nothing is made here.
            Return retVal.finalizaSolicitudPolizaReturn
        End Function
        
        ''' <summary>
        ''' Task form. It shares its name with the fourteen-argument Async wrapper and is told apart
        ''' by its request-type parameter.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function finalizaSolicitudPolizaAsync(ByVal request As garnerex.EL.AxaCotizaInd.finalizaSolicitudPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.finalizaSolicitudPolizaResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.finalizaSolicitudPolizaAsync
            Return MyBase.Channel.finalizaSolicitudPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Copies the same fourteen values into the same fields as the synchronous overload. A
        ''' field added to one and not the other would make the two paths send different requests.
        ''' </summary>
        Public Function finalizaSolicitudPolizaAsync(ByVal chrIdApli As String, ByVal chrIdCaso As String, ByVal chrRefren1 As String, ByVal chrRefren2 As String, ByVal chrIDUsuario As String, ByVal chrAgtProc As String, ByVal chrIdRamo As String, ByVal chrDuplicado As String, ByVal intNumMovtos As String, ByVal dteFechaHoraPro As Date, ByVal chrReferen3 As String, ByVal chrReferen4 As String, ByVal chrReferen5 As String, ByVal chrReferen6 As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.finalizaSolicitudPolizaResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.finalizaSolicitudPolizaRequest = New garnerex.EL.AxaCotizaInd.finalizaSolicitudPolizaRequest()
            inValue.chrIdApli = chrIdApli
            inValue.chrIdCaso = chrIdCaso
            inValue.chrRefren1 = chrRefren1
            inValue.chrRefren2 = chrRefren2
            inValue.chrIDUsuario = chrIDUsuario
            inValue.chrAgtProc = chrAgtProc
            inValue.chrIdRamo = chrIdRamo
            inValue.chrDuplicado = chrDuplicado
            inValue.intNumMovtos = intNumMovtos
            inValue.dteFechaHoraPro = dteFechaHoraPro
            inValue.chrReferen3 = chrReferen3
            inValue.chrReferen4 = chrReferen4
            inValue.chrReferen5 = chrReferen5
            inValue.chrReferen6 = chrReferen6
            ' Binds to the request overload by argument type and returns its Task. Any failure
            ' surfaces when the Task is awaited.
            Return Me.finalizaSolicitudPolizaAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_findRespuestaBySolicitud(ByVal request As garnerex.EL.AxaCotizaInd.findRespuestaBySolicitudRequest) As garnerex.EL.AxaCotizaInd.findRespuestaBySolicitudResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.findRespuestaBySolicitud
            ' Reaches Channel for the lookup by request id. The Long wrapper below is the usual
            ' way in.
            Return MyBase.Channel.findRespuestaBySolicitud(request)
        End Function
        
        ''' <summary>
        ''' idSolicitud is a Long, as in consultaAutorizacionPago, so an id held as text must be
        ''' parsed first.
        ''' </summary>
        Public Function findRespuestaBySolicitud(ByVal idSolicitud As Long) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.findRespuestaBySolicitudRequest = New garnerex.EL.AxaCotizaInd.findRespuestaBySolicitudRequest()
            ' idSolicitud is Long. An Integer widens without loss, while a Double 7.5 becomes 8
            ' under Option Strict Off because of round half to even.
            inValue.idSolicitud = idSolicitud
            Dim retVal As garnerex.EL.AxaCotizaInd.findRespuestaBySolicitudResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_findRespuestaBySolicitud(inValue)
            ' The reply string is returned as received. An id the service does not know yields
            ' whatever the service returns for it, with no exception raised here.
            Return retVal.findRespuestaBySolicitudReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_findRespuestaBySolicitudAsync(ByVal request As garnerex.EL.AxaCotizaInd.findRespuestaBySolicitudRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.findRespuestaBySolicitudResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.findRespuestaBySolicitudAsync
            Return MyBase.Channel.findRespuestaBySolicitudAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form. The result string is read from findRespuestaBySolicitudReturn on the
        ''' completed response.
        ''' </summary>
        Public Function findRespuestaBySolicitudAsync(ByVal idSolicitud As Long) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.findRespuestaBySolicitudResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.findRespuestaBySolicitudRequest = New garnerex.EL.AxaCotizaInd.findRespuestaBySolicitudRequest()
            inValue.idSolicitud = idSolicitud
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_findRespuestaBySolicitudAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getAppServer(ByVal request As garnerex.EL.AxaCotizaInd.getAppServerRequest) As garnerex.EL.AxaCotizaInd.getAppServerResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getAppServer
            ' Reaches Channel directly. The parameterless wrapper below binds to this overload
            ' through its request argument.
            Return MyBase.Channel.getAppServer(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty request and returns the string from the reply.
        ''' </summary>
        Public Function getAppServer() As String
            Dim inValue As garnerex.EL.AxaCotizaInd.getAppServerRequest = New garnerex.EL.AxaCotizaInd.getAppServerRequest()
            ' Binds to the request overload by argument type. No field is set, because the request
            ' carries none.
            Dim retVal As garnerex.EL.AxaCotizaInd.getAppServerResponse = Me.getAppServer(inValue)
            Return retVal.getAppServerReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getAppServerAsync(ByVal request As garnerex.EL.AxaCotizaInd.getAppServerRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getAppServerResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getAppServerAsync
            ' Task form, told apart from the parameterless Async wrapper by its request parameter.
            Return MyBase.Channel.getAppServerAsync(request)
        End Function
        
        Public Function getAppServerAsync() As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getAppServerResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.getAppServerRequest = New garnerex.EL.AxaCotizaInd.getAppServerRequest()
            ' Sends an empty request and hands back the channel's Task.
            Return Me.getAppServerAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogoAmis(ByVal request As garnerex.EL.AxaCotizaInd.getCatalogoAmisRequest) As garnerex.EL.AxaCotizaInd.getCatalogoAmisResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getCatalogoAmis
            ' Message-contract form of the catalogue lookup by tarifa. It returns the whole
            ' response.
            Return MyBase.Channel.getCatalogoAmis(request)
        End Function
        
        ''' <summary>
        ''' tarifa is sent as given. The catalogue comes back as one string.
        ''' </summary>
        Public Function getCatalogoAmis(ByVal tarifa As String) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.getCatalogoAmisRequest = New garnerex.EL.AxaCotizaInd.getCatalogoAmisRequest()
            ' tarifa is copied unchanged. It is not trimmed, so surrounding spaces reach the
            ' service.
            inValue.tarifa = tarifa
            Dim retVal As garnerex.EL.AxaCotizaInd.getCatalogoAmisResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogoAmis(inValue)
            Return retVal.getCatalogoAmisReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogoAmisAsync(ByVal request As garnerex.EL.AxaCotizaInd.getCatalogoAmisRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getCatalogoAmisResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getCatalogoAmisAsync
            Return MyBase.Channel.getCatalogoAmisAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form. The catalogue string is read from getCatalogoAmisReturn on the result.
        ''' </summary>
        Public Function getCatalogoAmisAsync(ByVal tarifa As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getCatalogoAmisResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.getCatalogoAmisRequest = New garnerex.EL.AxaCotizaInd.getCatalogoAmisRequest()
            inValue.tarifa = tarifa
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogoAmisAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogoAmisCom(ByVal request As garnerex.EL.AxaCotizaInd.getCatalogoAmisComRequest) As garnerex.EL.AxaCotizaInd.getCatalogoAmisComResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getCatalogoAmisCom
            ' Message-contract form of the byte-returning catalogue call. Its request type is
            ' separate from the string variant's.
            Return MyBase.Channel.getCatalogoAmisCom(request)
        End Function
        
        ''' <summary>
        ''' Takes the same tarifa as getCatalogoAmis but is a separate operation that returns Byte()
        ''' instead of a string. The bytes are passed on undecoded, so interpreting them is up to
        ''' the caller.
        ''' </summary>
        Public Function getCatalogoAmisCom(ByVal tarifa As String) As Byte()
            Dim inValue As garnerex.EL.AxaCotizaInd.getCatalogoAmisComRequest = New garnerex.EL.AxaCotizaInd.getCatalogoAmisComRequest()
            ' Same input as the string variant. Changing the return type expected by callers means
            ' choosing the other method, not passing a different argument.
            inValue.tarifa = tarifa
            Dim retVal As garnerex.EL.AxaCotizaInd.getCatalogoAmisComResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogoAmisCom(inValue)
            Return retVal.getCatalogoAmisComReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogoAmisComAsync(ByVal request As garnerex.EL.AxaCotizaInd.getCatalogoAmisComRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getCatalogoAmisComResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getCatalogoAmisComAsync
            Return MyBase.Channel.getCatalogoAmisComAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form. The bytes are read from getCatalogoAmisComReturn on the completed response.
        ''' </summary>
        Public Function getCatalogoAmisComAsync(ByVal tarifa As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getCatalogoAmisComResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.getCatalogoAmisComRequest = New garnerex.EL.AxaCotizaInd.getCatalogoAmisComRequest()
            inValue.tarifa = tarifa
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogoAmisComAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogosPorNombre(ByVal request As garnerex.EL.AxaCotizaInd.getCatalogosPorNombreRequest) As garnerex.EL.AxaCotizaInd.getCatalogosPorNombreResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getCatalogosPorNombre
            ' Message-contract form of the catalogue lookup by name.
            Return MyBase.Channel.getCatalogosPorNombre(request)
        End Function
        
        ''' <summary>
        ''' Sends the catalogue name as given and returns the reply string. The byte-returning Com
        ''' variant below takes the same argument.
        ''' </summary>
        Public Function getCatalogosPorNombre(ByVal nombreCatalogo As String) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.getCatalogosPorNombreRequest = New garnerex.EL.AxaCotizaInd.getCatalogosPorNombreRequest()
            ' The name is assigned unchanged. No check for Nothing or an empty name happens before
            ' the call.
            inValue.nombreCatalogo = nombreCatalogo
            Dim retVal As garnerex.EL.AxaCotizaInd.getCatalogosPorNombreResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogosPorNombre(inValue)
            Return retVal.getCatalogosPorNombreReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogosPorNombreAsync(ByVal request As garnerex.EL.AxaCotizaInd.getCatalogosPorNombreRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getCatalogosPorNombreResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getCatalogosPorNombreAsync
            Return MyBase.Channel.getCatalogosPorNombreAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form. The result string is read from getCatalogosPorNombreReturn.
        ''' </summary>
        Public Function getCatalogosPorNombreAsync(ByVal nombreCatalogo As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getCatalogosPorNombreResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.getCatalogosPorNombreRequest = New garnerex.EL.AxaCotizaInd.getCatalogosPorNombreRequest()
            inValue.nombreCatalogo = nombreCatalogo
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogosPorNombreAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogosPorNombreCom(ByVal request As garnerex.EL.AxaCotizaInd.getCatalogosPorNombreComRequest) As garnerex.EL.AxaCotizaInd.getCatalogosPorNombreComResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getCatalogosPorNombreCom
            ' Message-contract form of the byte-returning lookup by name.
            Return MyBase.Channel.getCatalogosPorNombreCom(request)
        End Function
        
        ''' <summary>
        ''' Same input as getCatalogosPorNombre, but a separate operation returning undecoded bytes
        ''' instead of a string.
        ''' </summary>
        Public Function getCatalogosPorNombreCom(ByVal nombreCatalogo As String) As Byte()
            Dim inValue As garnerex.EL.AxaCotizaInd.getCatalogosPorNombreComRequest = New garnerex.EL.AxaCotizaInd.getCatalogosPorNombreComRequest()
            ' Assigned as given. The returned bytes are handed to the caller without decoding.
            inValue.nombreCatalogo = nombreCatalogo
            Dim retVal As garnerex.EL.AxaCotizaInd.getCatalogosPorNombreComResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogosPorNombreCom(inValue)
            Return retVal.getCatalogosPorNombreComReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogosPorNombreComAsync(ByVal request As garnerex.EL.AxaCotizaInd.getCatalogosPorNombreComRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getCatalogosPorNombreComResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getCatalogosPorNombreComAsync
            Return MyBase.Channel.getCatalogosPorNombreComAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form. The bytes are read from getCatalogosPorNombreComReturn on the result.
        ''' </summary>
        Public Function getCatalogosPorNombreComAsync(ByVal nombreCatalogo As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getCatalogosPorNombreComResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.getCatalogosPorNombreComRequest = New garnerex.EL.AxaCotizaInd.getCatalogosPorNombreComRequest()
            inValue.nombreCatalogo = nombreCatalogo
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_getCatalogosPorNombreComAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getCatalogosPorTarifaYNombre(ByVal request As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreRequest) As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getCatalogosPorTarifaYNombre
            ' Shares its name with the two-argument wrapper and is picked only when a request
            ' object is passed.
            Return MyBase.Channel.getCatalogosPorTarifaYNombre(request)
        End Function
        
        ''' <summary>
        ''' Two String parameters in the order tarifa, nombreCatalogo. Swapping them still compiles
        ''' and sends the wrong lookup.
        ''' </summary>
        Public Function getCatalogosPorTarifaYNombre(ByVal tarifa As String, ByVal nombreCatalogo As String) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreRequest = New garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreRequest()
            ' tarifa is assigned before nombreCatalogo to match the parameter order. The field
            ' names, not the assignment order, decide where each value goes in the message.
            inValue.tarifa = tarifa
            inValue.nombreCatalogo = nombreCatalogo
            ' Binds to the request overload of the same name by argument type.
            Dim retVal As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreResponse = Me.getCatalogosPorTarifaYNombre(inValue)
            Return retVal.getCatalogosPorTarifaYNombreReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getCatalogosPorTarifaYNombreAsync(ByVal request As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getCatalogosPorTarifaYNombreAsync
            ' Task form. It is told apart from the two-String Async wrapper by its single request
            ' parameter.
            Return MyBase.Channel.getCatalogosPorTarifaYNombreAsync(request)
        End Function
        
        Public Function getCatalogosPorTarifaYNombreAsync(ByVal tarifa As String, ByVal nombreCatalogo As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreRequest = New garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreRequest()
            inValue.tarifa = tarifa
            inValue.nombreCatalogo = nombreCatalogo
            ' Returns the channel's Task. The result string is read from
            ' getCatalogosPorTarifaYNombreReturn once it completes.
            Return Me.getCatalogosPorTarifaYNombreAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getCatalogosPorTarifaYNombreCom(ByVal request As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreComRequest) As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreComResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getCatalogosPorTarifaYNombreCom
            ' Message-contract form of the byte-returning tarifa-and-name lookup. It shares its
            ' name with its wrapper.
            Return MyBase.Channel.getCatalogosPorTarifaYNombreCom(request)
        End Function
        
        ''' <summary>
        ''' Same arguments and order as getCatalogosPorTarifaYNombre, but a separate operation
        ''' returning Byte().
        ''' </summary>
        Public Function getCatalogosPorTarifaYNombreCom(ByVal tarifa As String, ByVal nombreCatalogo As String) As Byte()
            Dim inValue As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreComRequest = New garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreComRequest()
            inValue.tarifa = tarifa
            inValue.nombreCatalogo = nombreCatalogo
            ' Binds to the request overload by argument type. The bytes come back undecoded.
            Dim retVal As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreComResponse = Me.getCatalogosPorTarifaYNombreCom(inValue)
            Return retVal.getCatalogosPorTarifaYNombreComReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getCatalogosPorTarifaYNombreComAsync(ByVal request As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreComRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreComResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getCatalogosPorTarifaYNombreComAsync
            ' Task form of the Com lookup.
            Return MyBase.Channel.getCatalogosPorTarifaYNombreComAsync(request)
        End Function
        
        Public Function getCatalogosPorTarifaYNombreComAsync(ByVal tarifa As String, ByVal nombreCatalogo As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreComResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreComRequest = New garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreComRequest()
            inValue.tarifa = tarifa
            inValue.nombreCatalogo = nombreCatalogo
            ' Same two fields in the same order as the synchronous wrapper, so both forms send
            ' matching requests.
            Return Me.getCatalogosPorTarifaYNombreComAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getCatalogosPorTarifaYNombreInBytes(ByVal request As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreInBytesRequest) As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreInBytesResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getCatalogosPorTarifaYNombreInBytes
            ' Message-contract form of the InBytes lookup. Its request and response types are
            ' distinct from the Com variant's.
            Return MyBase.Channel.getCatalogosPorTarifaYNombreInBytes(request)
        End Function
        
        ''' <summary>
        ''' Same arguments and order as the Com variant, but its own contract operation. The two
        ''' byte-returning calls cannot be assumed interchangeable.
        ''' </summary>
        Public Function getCatalogosPorTarifaYNombreInBytes(ByVal tarifa As String, ByVal nombreCatalogo As String) As Byte()
            Dim inValue As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreInBytesRequest = New garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreInBytesRequest()
            inValue.tarifa = tarifa
            inValue.nombreCatalogo = nombreCatalogo
            ' Binds to the request overload by argument type.
            Dim retVal As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreInBytesResponse = Me.getCatalogosPorTarifaYNombreInBytes(inValue)
            Return retVal.getCatalogosPorTarifaYNombreInBytesReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getCatalogosPorTarifaYNombreInBytesAsync(ByVal request As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreInBytesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreInBytesResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getCatalogosPorTarifaYNombreInBytesAsync
            ' Task form of the InBytes lookup.
            Return MyBase.Channel.getCatalogosPorTarifaYNombreInBytesAsync(request)
        End Function
        
        Public Function getCatalogosPorTarifaYNombreInBytesAsync(ByVal tarifa As String, ByVal nombreCatalogo As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreInBytesResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreInBytesRequest = New garnerex.EL.AxaCotizaInd.getCatalogosPorTarifaYNombreInBytesRequest()
            inValue.tarifa = tarifa
            inValue.nombreCatalogo = nombreCatalogo
            ' Returns the Task. The bytes are read from getCatalogosPorTarifaYNombreInBytesReturn
            ' on the result.
            Return Me.getCatalogosPorTarifaYNombreInBytesAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_getMedioPagoyPlanContratadoFIU(ByVal request As garnerex.EL.AxaCotizaInd.getMedioPagoyPlanContratadoFIURequest) As garnerex.EL.AxaCotizaInd.getMedioPagoyPlanContratadoFIUResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getMedioPagoyPlanContratadoFIU
            ' Message-contract form of the lookup by policy number that returns payment method and
            ' plan.
            Return MyBase.Channel.getMedioPagoyPlanContratadoFIU(request)
        End Function
        
        ''' <summary>
        ''' numeroPoliza is sent as text exactly as given, with no trimming or formatting here.
        ''' </summary>
        Public Function getMedioPagoyPlanContratadoFIU(ByVal numeroPoliza As String) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.getMedioPagoyPlanContratadoFIURequest = New garnerex.EL.AxaCotizaInd.getMedioPagoyPlanContratadoFIURequest()
            ' numeroPoliza is a String, so leading zeros and any spaces reach the service exactly
            ' as passed.
            inValue.numeroPoliza = numeroPoliza
            Dim retVal As garnerex.EL.AxaCotizaInd.getMedioPagoyPlanContratadoFIUResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_getMedioPagoyPlanContratadoFIU(inValue)
            Return retVal.getMedioPagoyPlanContratadoFIUReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_getMedioPagoyPlanContratadoFIUAsync(ByVal request As garnerex.EL.AxaCotizaInd.getMedioPagoyPlanContratadoFIURequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getMedioPagoyPlanContratadoFIUResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getMedioPagoyPlanContratadoFIUAsync
            Return MyBase.Channel.getMedioPagoyPlanContratadoFIUAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form. The result string is read from getMedioPagoyPlanContratadoFIUReturn.
        ''' </summary>
        Public Function getMedioPagoyPlanContratadoFIUAsync(ByVal numeroPoliza As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getMedioPagoyPlanContratadoFIUResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.getMedioPagoyPlanContratadoFIURequest = New garnerex.EL.AxaCotizaInd.getMedioPagoyPlanContratadoFIURequest()
            inValue.numeroPoliza = numeroPoliza
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_getMedioPagoyPlanContratadoFIUAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getPDFEndoso(ByVal request As garnerex.EL.AxaCotizaInd.getPDFEndosoRequest) As garnerex.EL.AxaCotizaInd.getPDFEndosoResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getPDFEndoso
            ' Shares its name with the two-String wrapper and is chosen only when a request object
            ' is passed.
            Return MyBase.Channel.getPDFEndoso(request)
        End Function
        
        ''' <summary>
        ''' poliza comes first and endoso second. Both are Strings, so swapping them still compiles.
        ''' The byte array is returned as received, with no check for Nothing or for an empty array.
        ''' </summary>
        Public Function getPDFEndoso(ByVal poliza As String, ByVal endoso As String) As Byte()
            Dim inValue As garnerex.EL.AxaCotizaInd.getPDFEndosoRequest = New garnerex.EL.AxaCotizaInd.getPDFEndosoRequest()
            inValue.poliza = poliza
            inValue.endoso = endoso
            ' Binds to the request overload by argument type.
            Dim retVal As garnerex.EL.AxaCotizaInd.getPDFEndosoResponse = Me.getPDFEndoso(inValue)
            Return retVal.getPDFEndosoReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getPDFEndosoAsync(ByVal request As garnerex.EL.AxaCotizaInd.getPDFEndosoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getPDFEndosoResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getPDFEndosoAsync
            Return MyBase.Channel.getPDFEndosoAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form with the same argument order, poliza then endoso. Swapping them compiles here
        ''' too.
        ''' </summary>
        Public Function getPDFEndosoAsync(ByVal poliza As String, ByVal endoso As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getPDFEndosoResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.getPDFEndosoRequest = New garnerex.EL.AxaCotizaInd.getPDFEndosoRequest()
            inValue.poliza = poliza
            inValue.endoso = endoso
            ' Returns the channel's Task. The PDF bytes are read from getPDFEndosoReturn on the
            ' completed response.
            Return Me.getPDFEndosoAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_getPDFPoliza(ByVal request As garnerex.EL.AxaCotizaInd.getPDFPolizaRequest) As garnerex.EL.AxaCotizaInd.getPDFPolizaResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getPDFPoliza
            ' Message-contract form of the policy PDF call.
            Return MyBase.Channel.getPDFPoliza(request)
        End Function
        
        ''' <summary>
        ''' The byte array is returned as received, with no check for Nothing or for an empty array
        ''' before a caller writes it out.
        ''' </summary>
        Public Function getPDFPoliza(ByVal poliza As String) As Byte()
            Dim inValue As garnerex.EL.AxaCotizaInd.getPDFPolizaRequest = New garnerex.EL.AxaCotizaInd.getPDFPolizaRequest()
            ' The policy number is copied unchanged. No check for Nothing or an empty value
            ' happens before the request is sent.
            inValue.poliza = poliza
            Dim retVal As garnerex.EL.AxaCotizaInd.getPDFPolizaResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_getPDFPoliza(inValue)
            Return retVal.getPDFPolizaReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_getPDFPolizaAsync(ByVal request As garnerex.EL.AxaCotizaInd.getPDFPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getPDFPolizaResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getPDFPolizaAsync
            Return MyBase.Channel.getPDFPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form. The PDF bytes come from getPDFPolizaReturn on the result, with no length
        ''' check here.
        ''' </summary>
        Public Function getPDFPolizaAsync(ByVal poliza As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getPDFPolizaResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.getPDFPolizaRequest = New garnerex.EL.AxaCotizaInd.getPDFPolizaRequest()
            inValue.poliza = poliza
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_getPDFPolizaAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getPoliza(ByVal request As garnerex.EL.AxaCotizaInd.getPolizaRequest) As garnerex.EL.AxaCotizaInd.getPolizaResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getPoliza
            ' Shares its name with the three-argument wrapper. It is selected by its request-type
            ' parameter.
            Return MyBase.Channel.getPoliza(request)
        End Function
        
        ''' <summary>
        ''' numeroPoliza and numeroEndoso are both Strings, so their order is not checked by the
        ''' compiler. filtros is attached to the request as given.
        ''' </summary>
        Public Function getPoliza(ByVal numeroPoliza As String, ByVal numeroEndoso As String, ByVal filtros As Map) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.getPolizaRequest = New garnerex.EL.AxaCotizaInd.getPolizaRequest()
            inValue.numeroPoliza = numeroPoliza
            inValue.numeroEndoso = numeroEndoso
            ' filtros is set on the request as passed, including Nothing. Nothing here inspects or
            ' fills it.
            inValue.filtros = filtros
            ' Binds to the request overload by argument type.
            Dim retVal As garnerex.EL.AxaCotizaInd.getPolizaResponse = Me.getPoliza(inValue)
            Return retVal.getPolizaReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getPolizaAsync(ByVal request As garnerex.EL.AxaCotizaInd.getPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getPolizaResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getPolizaAsync
            Return MyBase.Channel.getPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form with the same three fields, so both paths send the same request for the same
        ''' arguments.
        ''' </summary>
        Public Function getPolizaAsync(ByVal numeroPoliza As String, ByVal numeroEndoso As String, ByVal filtros As Map) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getPolizaResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.getPolizaRequest = New garnerex.EL.AxaCotizaInd.getPolizaRequest()
            inValue.numeroPoliza = numeroPoliza
            inValue.numeroEndoso = numeroEndoso
            inValue.filtros = filtros
            Return Me.getPolizaAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getPolizaXNomCompySerieVehiculoFIU(ByVal request As garnerex.EL.AxaCotizaInd.getPolizaXNomCompySerieVehiculoFIURequest) As garnerex.EL.AxaCotizaInd.getPolizaXNomCompySerieVehiculoFIUResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getPolizaXNomCompySerieVehiculoFIU
            ' Shares its name with the four-String wrapper and is chosen only when a request
            ' object is passed.
            Return MyBase.Channel.getPolizaXNomCompySerieVehiculoFIU(request)
        End Function
        
        ''' <summary>
        ''' Name parts come first and the vehicle serial last. All four are Strings, so the compiler
        ''' cannot catch them out of order.
        ''' </summary>
        Public Function getPolizaXNomCompySerieVehiculoFIU(ByVal chrNomTit As String, ByVal chrApPatTit As String, ByVal chrApMatTit As String, ByVal chrVehSerie As String) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.getPolizaXNomCompySerieVehiculoFIURequest = New garnerex.EL.AxaCotizaInd.getPolizaXNomCompySerieVehiculoFIURequest()
            ' Each name part goes into the field of the same name. Blank parts are sent as given,
            ' not left out.
            inValue.chrNomTit = chrNomTit
            inValue.chrApPatTit = chrApPatTit
            inValue.chrApMatTit = chrApMatTit
            inValue.chrVehSerie = chrVehSerie
            ' Binds to the request overload by argument type.
            Dim retVal As garnerex.EL.AxaCotizaInd.getPolizaXNomCompySerieVehiculoFIUResponse = Me.getPolizaXNomCompySerieVehiculoFIU(inValue)
            Return retVal.getPolizaXNomCompySerieVehiculoFIUReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getPolizaXNomCompySerieVehiculoFIUAsync(ByVal request As garnerex.EL.AxaCotizaInd.getPolizaXNomCompySerieVehiculoFIURequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getPolizaXNomCompySerieVehiculoFIUResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getPolizaXNomCompySerieVehiculoFIUAsync
            Return MyBase.Channel.getPolizaXNomCompySerieVehiculoFIUAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form. It fills the same four fields in the same way as the synchronous wrapper.
        ''' </summary>
        Public Function getPolizaXNomCompySerieVehiculoFIUAsync(ByVal chrNomTit As String, ByVal chrApPatTit As String, ByVal chrApMatTit As String, ByVal chrVehSerie As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getPolizaXNomCompySerieVehiculoFIUResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.getPolizaXNomCompySerieVehiculoFIURequest = New garnerex.EL.AxaCotizaInd.getPolizaXNomCompySerieVehiculoFIURequest()
            inValue.chrNomTit = chrNomTit
            inValue.chrApPatTit = chrApPatTit
            inValue.chrApMatTit = chrApMatTit
            inValue.chrVehSerie = chrVehSerie
            Return Me.getPolizaXNomCompySerieVehiculoFIUAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getProductos(ByVal request As garnerex.EL.AxaCotizaInd.getProductosRequest) As garnerex.EL.AxaCotizaInd.getProductosResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getProductos
            ' Shares its name with the parameterless wrapper and is picked by its request
            ' argument.
            Return MyBase.Channel.getProductos(request)
        End Function
        
        ''' <summary>
        ''' Takes no arguments and still sends an empty request message. The product list comes back
        ''' as one string.
        ''' </summary>
        Public Function getProductos() As String
            Dim inValue As garnerex.EL.AxaCotizaInd.getProductosRequest = New garnerex.EL.AxaCotizaInd.getProductosRequest()
            ' Binds to the request overload by argument type, so the parameterless wrapper does
            ' not call itself.
            Dim retVal As garnerex.EL.AxaCotizaInd.getProductosResponse = Me.getProductos(inValue)
            Return retVal.getProductosReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getProductosAsync(ByVal request As garnerex.EL.AxaCotizaInd.getProductosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getProductosResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.getProductosAsync
            ' Task form, told apart from the parameterless Async wrapper by its request parameter.
            Return MyBase.Channel.getProductosAsync(request)
        End Function
        
        Public Function getProductosAsync() As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.getProductosResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.getProductosRequest = New garnerex.EL.AxaCotizaInd.getProductosRequest()
            ' Sends an empty request. The product string is read from getProductosReturn on the
            ' completed Task.
            Return Me.getProductosAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function multiSearch(ByVal request As garnerex.EL.AxaCotizaInd.multiSearchRequest) As garnerex.EL.AxaCotizaInd.multiSearchResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.multiSearch
            ' Shares its name with the thirteen-argument wrapper and is selected only when a
            ' multiSearchRequest is passed.
            Return MyBase.Channel.multiSearch(request)
        End Function
        
        ''' <summary>
        ''' Returns Object(), so the caller must cast every element. With Option Strict Off, a wrong
        ''' cast compiles and fails only at run time. agentId is an Integer and fromDate and toDate
        ''' are Date values, so passing Nothing for them sends 0 and Date.MinValue rather than
        ''' leaving them out. The date range goes to the service unchecked. The thirteen arguments
        ''' are copied into the request in the order listed. The eleven String ones can be swapped
        ''' without a compiler error, so call with named arguments when several are filled.
        ''' </summary>
        Public Function multiSearch(ByVal agentId As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal taxId As String, ByVal policyType As String, ByVal subBranch As String, ByVal productCode As String, ByVal searchType As String, ByVal policyNumber As String, ByVal customerCode As String, ByVal customerName As String, ByVal mothersSurname As String, ByVal fathersSurname As String) As Object()
            Dim inValue As garnerex.EL.AxaCotizaInd.multiSearchRequest = New garnerex.EL.AxaCotizaInd.multiSearchRequest()
            ' agentId is Integer. Under Option Strict Off a Long above 2147483647 passed here
            ' throws OverflowException at the call site, and passing Nothing sends 0.
            inValue.agentId = agentId
            inValue.fromDate = fromDate
            inValue.toDate = toDate
            ' Every String criterion from taxId onward is copied unchanged. Empty strings and
            ' Nothing are sent as they are, and nothing here treats them as "no filter".
            inValue.taxId = taxId
            inValue.policyType = policyType
            inValue.subBranch = subBranch
            inValue.productCode = productCode
            inValue.searchType = searchType
            inValue.policyNumber = policyNumber
            inValue.customerCode = customerCode
            inValue.customerName = customerName
            inValue.mothersSurname = mothersSurname
            inValue.fathersSurname = fathersSurname
            ' Binds to the request overload by argument type.
            Dim retVal As garnerex.EL.AxaCotizaInd.multiSearchResponse = Me.multiSearch(inValue)
            ' The Object() is returned as the response holds it, whether it is empty or Nothing.
            ' Casting each element is the caller's job.
            Return retVal.multiSearchReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function multiSearchAsync(ByVal request As garnerex.EL.AxaCotizaInd.multiSearchRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.multiSearchResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.multiSearchAsync
            ' Task form, selected by its single request parameter.
            Return MyBase.Channel.multiSearchAsync(request)
        End Function
        
        ''' <summary>
        ''' Copies the same thirteen values into the same request fields as the synchronous
        ''' overload. Change both together, or the two paths send different requests.
        ''' </summary>
        Public Function multiSearchAsync(ByVal agentId As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal taxId As String, ByVal policyType As String, ByVal subBranch As String, ByVal productCode As String, ByVal searchType As String, ByVal policyNumber As String, ByVal customerCode As String, ByVal customerName As String, ByVal mothersSurname As String, ByVal fathersSurname As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.multiSearchResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.multiSearchRequest = New garnerex.EL.AxaCotizaInd.multiSearchRequest()
            inValue.agentId = agentId
            inValue.fromDate = fromDate
            inValue.toDate = toDate
            inValue.taxId = taxId
            inValue.policyType = policyType
            inValue.subBranch = subBranch
            inValue.productCode = productCode
            inValue.searchType = searchType
            inValue.policyNumber = policyNumber
            inValue.customerCode = customerCode
            inValue.customerName = customerName
            inValue.mothersSurname = mothersSurname
            inValue.fathersSurname = fathersSurname
            ' Binds to the request overload by argument type and returns its Task unawaited.
            Return Me.multiSearchAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_realizarAccionEndososAD(ByVal request As garnerex.EL.AxaCotizaInd.realizarAccionEndososADRequest) As garnerex.EL.AxaCotizaInd.realizarAccionEndososADResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.realizarAccionEndososAD
            ' Message-contract form of the endorsement action operation.
            Return MyBase.Channel.realizarAccionEndososAD(request)
        End Function
        
        ''' <summary>
        ''' xmlSolicitud is sent as one string, and the reply string is returned without
        ''' interpretation.
        ''' </summary>
        Public Function realizarAccionEndososAD(ByVal xmlSolicitud As String) As String
            Dim inValue As garnerex.EL.AxaCotizaInd.realizarAccionEndososADRequest = New garnerex.EL.AxaCotizaInd.realizarAccionEndososADRequest()
            ' The field is xmlSolicitud, not xml, which matters when building the request by hand
            ' for the prefixed method.
            inValue.xmlSolicitud = xmlSolicitud
            ' A retry after a timeout sends the action again. Nothing here tracks an earlier
            ' attempt.
            Dim retVal As garnerex.EL.AxaCotizaInd.realizarAccionEndososADResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_realizarAccionEndososAD(inValue)
            Return retVal.realizarAccionEndososADReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_realizarAccionEndososADAsync(ByVal request As garnerex.EL.AxaCotizaInd.realizarAccionEndososADRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.realizarAccionEndososADResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.realizarAccionEndososADAsync
            Return MyBase.Channel.realizarAccionEndososADAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form. The reply string is read from realizarAccionEndososADReturn.
        ''' </summary>
        Public Function realizarAccionEndososADAsync(ByVal xmlSolicitud As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.realizarAccionEndososADResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.realizarAccionEndososADRequest = New garnerex.EL.AxaCotizaInd.realizarAccionEndososADRequest()
            inValue.xmlSolicitud = xmlSolicitud
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_realizarAccionEndososADAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function sendImprimeEndosoPegaso(ByVal request As garnerex.EL.AxaCotizaInd.sendImprimeEndosoPegasoRequest) As garnerex.EL.AxaCotizaInd.sendImprimeEndosoPegasoResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.sendImprimeEndosoPegaso
            ' Shares its name with the two-String wrapper and is chosen only when a request object
            ' is passed.
            Return MyBase.Channel.sendImprimeEndosoPegaso(request)
        End Function
        
        ''' <summary>
        ''' The Boolean from the reply is all this wrapper returns. A False result does not throw,
        ''' so callers must check it.
        ''' </summary>
        Public Function sendImprimeEndosoPegaso(ByVal poliza As String, ByVal endoso As String) As Boolean
            Dim inValue As garnerex.EL.AxaCotizaInd.sendImprimeEndosoPegasoRequest = New garnerex.EL.AxaCotizaInd.sendImprimeEndosoPegasoRequest()
            inValue.poliza = poliza
            inValue.endoso = endoso
            ' Binds to the request overload by argument type. A fault from the service throws
            ' here, while a False reply comes back as a normal value.
            Dim retVal As garnerex.EL.AxaCotizaInd.sendImprimeEndosoPegasoResponse = Me.sendImprimeEndosoPegaso(inValue)
            Return retVal.sendImprimeEndosoPegasoReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function sendImprimeEndosoPegasoAsync(ByVal request As garnerex.EL.AxaCotizaInd.sendImprimeEndosoPegasoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.sendImprimeEndosoPegasoResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.sendImprimeEndosoPegasoAsync
            Return MyBase.Channel.sendImprimeEndosoPegasoAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form. The Boolean must be read from sendImprimeEndosoPegasoReturn on the completed
        ''' response.
        ''' </summary>
        Public Function sendImprimeEndosoPegasoAsync(ByVal poliza As String, ByVal endoso As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.sendImprimeEndosoPegasoResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.sendImprimeEndosoPegasoRequest = New garnerex.EL.AxaCotizaInd.sendImprimeEndosoPegasoRequest()
            inValue.poliza = poliza
            inValue.endoso = endoso
            Return Me.sendImprimeEndosoPegasoAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_sendImprimePolizaPegaso(ByVal request As garnerex.EL.AxaCotizaInd.sendImprimePolizaPegasoRequest) As garnerex.EL.AxaCotizaInd.sendImprimePolizaPegasoResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.sendImprimePolizaPegaso
            ' Message-contract form of the policy print request.
            Return MyBase.Channel.sendImprimePolizaPegaso(request)
        End Function
        
        ''' <summary>
        ''' As with the endorsement print call, a False result does not throw and must be checked by
        ''' the caller.
        ''' </summary>
        Public Function sendImprimePolizaPegaso(ByVal poliza As String) As Boolean
            Dim inValue As garnerex.EL.AxaCotizaInd.sendImprimePolizaPegasoRequest = New garnerex.EL.AxaCotizaInd.sendImprimePolizaPegasoRequest()
            ' The policy number goes in unchanged, with no check before sending.
            inValue.poliza = poliza
            Dim retVal As garnerex.EL.AxaCotizaInd.sendImprimePolizaPegasoResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_sendImprimePolizaPegaso(inValue)
            Return retVal.sendImprimePolizaPegasoReturn
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_sendImprimePolizaPegasoAsync(ByVal request As garnerex.EL.AxaCotizaInd.sendImprimePolizaPegasoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.sendImprimePolizaPegasoResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.sendImprimePolizaPegasoAsync
            Return MyBase.Channel.sendImprimePolizaPegasoAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form. The Boolean outcome is read from sendImprimePolizaPegasoReturn once the Task
        ''' completes.
        ''' </summary>
        Public Function sendImprimePolizaPegasoAsync(ByVal poliza As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.sendImprimePolizaPegasoResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.sendImprimePolizaPegasoRequest = New garnerex.EL.AxaCotizaInd.sendImprimePolizaPegasoRequest()
            inValue.poliza = poliza
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_sendImprimePolizaPegasoAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_setAppServer(ByVal request As garnerex.EL.AxaCotizaInd.setAppServerRequest) As garnerex.EL.AxaCotizaInd.setAppServerResponse Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.setAppServer
            ' Message-contract form of the operation that takes an appServer string and returns no
            ' value.
            Return MyBase.Channel.setAppServer(request)
        End Function
        
        ''' <summary>
        ''' Returns nothing, but still waits for the service reply, so a failure throws here even
        ''' though no value comes back.
        ''' </summary>
        Public Sub setAppServer(ByVal appServer As String)
            Dim inValue As garnerex.EL.AxaCotizaInd.setAppServerRequest = New garnerex.EL.AxaCotizaInd.setAppServerRequest()
            ' appServer is sent unchanged. It does not alter the address this client connects to,
            ' which stays the endpoint chosen at construction.
            inValue.appServer = appServer
            Dim retVal As garnerex.EL.AxaCotizaInd.setAppServerResponse = Me.AxaCotizaInd_SolicitudPolizasWSFacade_setAppServer(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotizaInd_SolicitudPolizasWSFacade_setAppServerAsync(ByVal request As garnerex.EL.AxaCotizaInd.setAppServerRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.setAppServerResponse) Implements garnerex.EL.AxaCotizaInd.SolicitudPolizasWSFacade.setAppServerAsync
            ' Task form. Its response type carries no value for the wrapper to return.
            Return MyBase.Channel.setAppServerAsync(request)
        End Function
        
        ''' <summary>
        ''' The returned Task is the only way to learn whether the call failed. Callers that drop it
        ''' lose any error.
        ''' </summary>
        Public Function setAppServerAsync(ByVal appServer As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotizaInd.setAppServerResponse)
            Dim inValue As garnerex.EL.AxaCotizaInd.setAppServerRequest = New garnerex.EL.AxaCotizaInd.setAppServerRequest()
            ' Builds the same request as the synchronous wrapper. Errors surface only through the
            ' returned Task.
            inValue.appServer = appServer
            Return Me.AxaCotizaInd_SolicitudPolizasWSFacade_setAppServerAsync(inValue)
        End Function
    End Class
    
End Namespace
