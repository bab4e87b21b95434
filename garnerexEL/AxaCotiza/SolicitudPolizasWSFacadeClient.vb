Imports System.ComponentModel
Imports System.ServiceModel

Namespace AxaCotiza
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class SolicitudPolizasWSFacadeClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade)
        Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade
        
        ''' <summary>
        ''' Generated proxy for the SolicitudPolizasWSFacade contract. Each operation has four
        ''' members: two members take and return the message types and implement the interface, and
        ''' two overloads take plain values. The parameterless constructor uses the single client
        ''' endpoint configured for this contract. It throws InvalidOperationException if none is
        ''' configured or if more than one is.
        ''' </summary>
        Public Sub New()
            ' Construction only prepares the channel factory from configuration. Nothing is sent
            ' over the network until the first operation call opens the client. Close or dispose
            ' the client when you are finished with it. If it has faulted, call Abort instead,
            ' because Close on a faulted client throws, and so does Dispose, which calls Close.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' endpointConfigurationName has to match the name of a client endpoint element in
        ''' configuration. If no element matches, construction throws InvalidOperationException.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' The name goes straight to the base class with no checks here. A Nothing or
            ' misspelled name therefore fails during construction, not later at the first
            ' operation call.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' remoteAddress replaces the address from the named endpoint, while the binding and
        ''' behaviours still come from configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' The base class turns this string into an EndpointAddress, so a malformed URI throws
            ' UriFormatException during construction. For example, naming a configured endpoint
            ' and passing a different host keeps that endpoint's binding and behaviours but sends
            ' every call to the new host.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the overload above, but it takes an EndpointAddress, so identity and headers can
        ''' be set as well.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' No URI parsing happens here, because the caller has already built the
            ' EndpointAddress. An invalid address would have failed when that object was created,
            ' not in this constructor.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration entry, since the binding and address come entirely from the
        ''' caller.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' The base constructor rejects Nothing for either argument. Timeouts, message size
            ' limits and security settings then come only from the binding object passed in. A
            ' binding left with small default limits can therefore reject large replies, such as
            ' the PDF byte arrays from getPDFPoliza.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Members taking the request type are marked Advanced, which hides them from IntelliSense
        ''' where advanced members are filtered out. Callers normally use the plain-value overload
        ''' below, which builds the request.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_consultaAutorizacionPago(ByVal request As garnerex.EL.AxaCotiza.consultaAutorizacionPagoRequest) As garnerex.EL.AxaCotiza.consultaAutorizacionPagoResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.consultaAutorizacionPago
            ' The channel is created on first use, and the first call opens the client if it is
            ' not already open. A communication failure moves the client to the Faulted state.
            ' After that, every later call on this instance throws, so it has to be aborted and
            ' replaced with a new client.
            Return MyBase.Channel.consultaAutorizacionPago(request)
        End Function
        
        ''' <summary>
        ''' solicitudID is a Long and goes out as is. Zero or negative values are not rejected here.
        ''' </summary>
        Public Function consultaAutorizacionPago(ByVal solicitudID As Long) As String
            ' A fresh request object is built on every call, so no request state carries over
            ' between calls or between concurrent calls.
            Dim inValue As garnerex.EL.AxaCotiza.consultaAutorizacionPagoRequest = New garnerex.EL.AxaCotiza.consultaAutorizacionPagoRequest()
            ' This Long is the only value the operation carries. It still has to be wrapped,
            ' because the interface member takes a request message rather than a bare argument.
            inValue.solicitudID = solicitudID
            ' The call goes through an interface cast so it lands on the explicit Implements
            ' member at 37. That member forwards to the channel. Calling MyBase.Channel directly
            ' from here would bypass whatever that member does. Every other convenience overload
            ' in this class follows the same route.
            Dim retVal As garnerex.EL.AxaCotiza.consultaAutorizacionPagoResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).consultaAutorizacionPago(inValue)
            ' Only the payload of the wrapper is returned, and the wrapper itself is dropped. If
            ' the reply leaves consultaAutorizacionPagoReturn unset, the caller gets Nothing
            ' rather than an exception, so test for Nothing before using the text.
            Return retVal.consultaAutorizacionPagoReturn
        End Function
        
        ''' <summary>
        ''' Task-based twin of the message-level member above, implementing
        ''' consultaAutorizacionPagoAsync of the contract. Each async and blocking pair has to stay
        ''' in the class together, because each one satisfies a separate interface member, and
        ''' removing either one breaks its Implements clause so the class no longer compiles.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_consultaAutorizacionPagoAsync(ByVal request As garnerex.EL.AxaCotiza.consultaAutorizacionPagoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.consultaAutorizacionPagoResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.consultaAutorizacionPagoAsync
            ' The task from the channel is handed back untouched. No continuation is attached
            ' here, so unwrapping the response and observing any exception are left to whoever
            ' awaits it.
            Return MyBase.Channel.consultaAutorizacionPagoAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the blocking overload, this returns the response wrapper and not the String. Read
        ''' consultaAutorizacionPagoReturn once the task completes. Every async convenience overload
        ''' in this class returns its full response type in the same way.
        ''' </summary>
        Public Function consultaAutorizacionPagoAsync(ByVal solicitudID As Long) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.consultaAutorizacionPagoResponse)
            ' Builds the same one-field request as the blocking overload. The only difference in
            ' the path is that nothing waits for the reply before returning.
            Dim inValue As garnerex.EL.AxaCotiza.consultaAutorizacionPagoRequest = New garnerex.EL.AxaCotiza.consultaAutorizacionPagoRequest()
            inValue.solicitudID = solicitudID
            ' For example, Dim r = Await client.consultaAutorizacionPagoAsync(5) leaves the String
            ' in r.consultaAutorizacionPagoReturn. By contrast, client.consultaAutorizacionPago(5)
            ' returns that String directly.
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).consultaAutorizacionPagoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level entry for consultaMovimientosManuales. Its request holds one field, xml,
        ''' and its response one Byte() field. Code that already has a prepared request can call
        ''' this member directly instead of going through the String overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_consultaMovimientosManuales(ByVal request As garnerex.EL.AxaCotiza.consultaMovimientosManualesRequest) As garnerex.EL.AxaCotiza.consultaMovimientosManualesResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.consultaMovimientosManuales
            ' A reply slower than the binding's send timeout raises TimeoutException from this
            ' call, and a SOAP fault from the service arrives as FaultException. No member of this
            ' class contains a Try block, so every such exception reaches the caller unchanged.
            Return MyBase.Channel.consultaMovimientosManuales(request)
        End Function
        
        ''' <summary>
        ''' Takes an xml String and returns Byte(), not String. The xml is sent unchecked, so any
        ''' validation error comes back from the service.
        ''' </summary>
        Public Function consultaMovimientosManuales(ByVal xml As String) As Byte()
            ' The request is created first and then filled. Passing Nothing for xml just stores
            ' Nothing in the field, and what happens after that depends on serialization and on
            ' the service.
            Dim inValue As garnerex.EL.AxaCotiza.consultaMovimientosManualesRequest = New garnerex.EL.AxaCotiza.consultaMovimientosManualesRequest()
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotiza.consultaMovimientosManualesResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).consultaMovimientosManuales(inValue)
            ' The array is returned straight from the response object. Its encoding and content
            ' are set by the service, and this method does not decode or inspect it.
            Return retVal.consultaMovimientosManualesReturn
        End Function
        
        ''' <summary>
        ''' With the async members of the contract, the caller trades an unwrapped Byte() for a task
        ''' that yields consultaMovimientosManualesResponse. The caller has to await that task and
        ''' then unwrap it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_consultaMovimientosManualesAsync(ByVal request As garnerex.EL.AxaCotiza.consultaMovimientosManualesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.consultaMovimientosManualesResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.consultaMovimientosManualesAsync
            Return MyBase.Channel.consultaMovimientosManualesAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the response wrapper. The Byte() is in
        ''' consultaMovimientosManualesReturn.
        ''' </summary>
        Public Function consultaMovimientosManualesAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.consultaMovimientosManualesResponse)
            Dim inValue As garnerex.EL.AxaCotiza.consultaMovimientosManualesRequest = New garnerex.EL.AxaCotiza.consultaMovimientosManualesRequest()
            ' Nine operations carry their payload in a field named xml. Only the immediate Endoso
            ' B request, with xmlEndososB, and the EndososAD request, with xmlSolicitud, use other
            ' names. That means this assignment cannot be copied unchanged into those two methods.
            inValue.xml = xml
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).consultaMovimientosManualesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This operation's name starts with crear, while its non-immediate counterpart starts with
        ''' create. They are separate interface members with separate request and response types, so
        ''' a search of the contract for one prefix misses the other.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_crearSolicitudEndosoBInmediato(ByVal request As garnerex.EL.AxaCotiza.crearSolicitudEndosoBInmediatoRequest) As garnerex.EL.AxaCotiza.crearSolicitudEndosoBInmediatoResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.crearSolicitudEndosoBInmediato
            ' The request goes to the channel exactly as the caller built it. Nothing here copies
            ' it or checks it first.
            Return MyBase.Channel.crearSolicitudEndosoBInmediato(request)
        End Function
        
        ''' <summary>
        ''' The request field here is xmlEndososB, not xml like most other operations. The
        ''' assignment below has to target that field.
        ''' </summary>
        Public Function crearSolicitudEndosoBInmediato(ByVal xmlEndososB As String) As String
            Dim inValue As garnerex.EL.AxaCotiza.crearSolicitudEndosoBInmediatoRequest = New garnerex.EL.AxaCotiza.crearSolicitudEndosoBInmediatoRequest()
            inValue.xmlEndososB = xmlEndososB
            Dim retVal As garnerex.EL.AxaCotiza.crearSolicitudEndosoBInmediatoResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).crearSolicitudEndosoBInmediato(inValue)
            ' The String is whatever the service placed in crearSolicitudEndosoBInmediatoReturn.
            ' This method gives it no meaning and does not look for an error text inside it. A
            ' failure that the service reports only in that text therefore arrives as an ordinary
            ' return value.
            Return retVal.crearSolicitudEndosoBInmediatoReturn
        End Function
        
        ''' <summary>
        ''' Forwards the caller's own request object without building a new one. If one request
        ''' instance is reused across calls, each call sends whatever that instance holds at the
        ''' moment of the call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_crearSolicitudEndosoBInmediatoAsync(ByVal request As garnerex.EL.AxaCotiza.crearSolicitudEndosoBInmediatoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.crearSolicitudEndosoBInmediatoResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.crearSolicitudEndosoBInmediatoAsync
            Return MyBase.Channel.crearSolicitudEndosoBInmediatoAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets xmlEndososB, as at 87. The String is in crearSolicitudEndosoBInmediatoReturn.
        ''' </summary>
        Public Function crearSolicitudEndosoBInmediatoAsync(ByVal xmlEndososB As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.crearSolicitudEndosoBInmediatoResponse)
            Dim inValue As garnerex.EL.AxaCotiza.crearSolicitudEndosoBInmediatoRequest = New garnerex.EL.AxaCotiza.crearSolicitudEndosoBInmediatoRequest()
            inValue.xmlEndososB = xmlEndososB
            ' The reply String is available only after the returned task completes. Until the
            ' caller awaits it, no result and no error has been observed.
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).crearSolicitudEndosoBInmediatoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for the immediate cancellation. Its request and response types
        ''' differ from those of createCancelacionNoInmediata even though both carry one xml field.
        ''' A request built for one of them cannot be passed to the other.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_createCancelacionInmediata(ByVal request As garnerex.EL.AxaCotiza.createCancelacionInmediataRequest) As garnerex.EL.AxaCotiza.createCancelacionInmediataResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.createCancelacionInmediata
            ' This call blocks: the calling thread waits here until the reply arrives, a fault
            ' comes back or the binding's send timeout expires.
            Return MyBase.Channel.createCancelacionInmediata(request)
        End Function
        
        ''' <summary>
        ''' Same shape as createCancelacionNoInmediata at 133, a single xml String in and a String
        ''' out. Choosing one or the other is what selects the service operation.
        ''' </summary>
        Public Function createCancelacionInmediata(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotiza.createCancelacionInmediataRequest = New garnerex.EL.AxaCotiza.createCancelacionInmediataRequest()
            ' The xml is assigned exactly as given. Nothing here trims it or checks that it is
            ' well formed, and any escaping comes only from serialization.
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotiza.createCancelacionInmediataResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).createCancelacionInmediata(inValue)
            ' Each cancellation operation unwraps its own response type, and no result handling is
            ' shared between them. Changing how this reply is read does not affect the
            ' non-immediate cancellation or the simulation.
            Return retVal.createCancelacionInmediataReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for the immediate cancellation. It returns the channel's task
        ''' without awaiting it, so errors surface only where that task is awaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_createCancelacionInmediataAsync(ByVal request As garnerex.EL.AxaCotiza.createCancelacionInmediataRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.createCancelacionInmediataResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.createCancelacionInmediataAsync
            Return MyBase.Channel.createCancelacionInmediataAsync(request)
        End Function
        
        ''' <summary>
        ''' Async convenience form for the immediate cancellation. The task yields
        ''' createCancelacionInmediataResponse, and once it completes the String is in
        ''' createCancelacionInmediataReturn.
        ''' </summary>
        Public Function createCancelacionInmediataAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.createCancelacionInmediataResponse)
            Dim inValue As garnerex.EL.AxaCotiza.createCancelacionInmediataRequest = New garnerex.EL.AxaCotiza.createCancelacionInmediataRequest()
            inValue.xml = xml
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).createCancelacionInmediataAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for the non-immediate cancellation. Callers who already hold a
        ''' createCancelacionNoInmediataRequest can use it directly. It does nothing beyond
        ''' forwarding to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_createCancelacionNoInmediata(ByVal request As garnerex.EL.AxaCotiza.createCancelacionNoInmediataRequest) As garnerex.EL.AxaCotiza.createCancelacionNoInmediataResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.createCancelacionNoInmediata
            Return MyBase.Channel.createCancelacionNoInmediata(request)
        End Function
        
        ''' <summary>
        ''' The payload is the same kind of xml String as at 110, but it goes to a different service
        ''' operation.
        ''' </summary>
        Public Function createCancelacionNoInmediata(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotiza.createCancelacionNoInmediataRequest = New garnerex.EL.AxaCotiza.createCancelacionNoInmediataRequest()
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotiza.createCancelacionNoInmediataResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).createCancelacionNoInmediata(inValue)
            ' The service's String comes back unchanged. Its type alone does not tell the caller
            ' whether it reports success or an error.
            Return retVal.createCancelacionNoInmediataReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for the non-immediate cancellation. If the exchange fails,
        ''' the returned task faults, so the caller sees the error only when awaiting.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_createCancelacionNoInmediataAsync(ByVal request As garnerex.EL.AxaCotiza.createCancelacionNoInmediataRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.createCancelacionNoInmediataResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.createCancelacionNoInmediataAsync
            Return MyBase.Channel.createCancelacionNoInmediataAsync(request)
        End Function
        
        ''' <summary>
        ''' Async convenience form of the non-immediate cancellation. Awaiting the task yields
        ''' createCancelacionNoInmediataResponse, and the String is in
        ''' createCancelacionNoInmediataReturn.
        ''' </summary>
        Public Function createCancelacionNoInmediataAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.createCancelacionNoInmediataResponse)
            Dim inValue As garnerex.EL.AxaCotiza.createCancelacionNoInmediataRequest = New garnerex.EL.AxaCotiza.createCancelacionNoInmediataRequest()
            inValue.xml = xml
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).createCancelacionNoInmediataAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for the express quote. Every convenience overload in the class
        ''' routes through members like this one, so behaviour placed here would apply both to the
        ''' String overload and to callers who pass a request directly.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_createCotizacionExpress(ByVal request As garnerex.EL.AxaCotiza.createCotizacionExpressRequest) As garnerex.EL.AxaCotiza.createCotizacionExpressResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.createCotizacionExpress
            Return MyBase.Channel.createCotizacionExpress(request)
        End Function
        
        ''' <summary>
        ''' The xml is passed through as given. Nothing here checks for Nothing or an empty string.
        ''' </summary>
        Public Function createCotizacionExpress(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotiza.createCotizacionExpressRequest = New garnerex.EL.AxaCotiza.createCotizacionExpressRequest()
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotiza.createCotizacionExpressResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).createCotizacionExpress(inValue)
            ' Returns the quote reply as a String. This class does not parse it, so any structure
            ' inside the text is for the caller to interpret.
            Return retVal.createCotizacionExpressReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for the express quote. It returns the channel's task as is,
        ''' with no wrapping.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_createCotizacionExpressAsync(ByVal request As garnerex.EL.AxaCotiza.createCotizacionExpressRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.createCotizacionExpressResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.createCotizacionExpressAsync
            Return MyBase.Channel.createCotizacionExpressAsync(request)
        End Function
        
        ''' <summary>
        ''' Async convenience form for the express quote. Awaiting the task gives
        ''' createCotizacionExpressResponse, and the String is in createCotizacionExpressReturn.
        ''' </summary>
        Public Function createCotizacionExpressAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.createCotizacionExpressResponse)
            Dim inValue As garnerex.EL.AxaCotiza.createCotizacionExpressRequest = New garnerex.EL.AxaCotiza.createCotizacionExpressRequest()
            inValue.xml = xml
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).createCotizacionExpressAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for the cancellation simulation. It has its own
        ''' createSimulaCancelacionRequest and createSimulaCancelacionResponse types, separate from
        ''' both cancellation operations.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_createSimulaCancelacion(ByVal request As garnerex.EL.AxaCotiza.createSimulaCancelacionRequest) As garnerex.EL.AxaCotiza.createSimulaCancelacionResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.createSimulaCancelacion
            Return MyBase.Channel.createSimulaCancelacion(request)
        End Function
        
        ''' <summary>
        ''' Same signature as the two cancellation operations, but it calls its own service
        ''' operation. Do not use it in their place.
        ''' </summary>
        Public Function createSimulaCancelacion(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotiza.createSimulaCancelacionRequest = New garnerex.EL.AxaCotiza.createSimulaCancelacionRequest()
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotiza.createSimulaCancelacionResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).createSimulaCancelacion(inValue)
            ' The client stores nothing from this reply. No state links a simulation to a later
            ' cancellation call, so any connection between them rests with the caller.
            Return retVal.createSimulaCancelacionReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for the simulation. It forwards the caller's request object
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_createSimulaCancelacionAsync(ByVal request As garnerex.EL.AxaCotiza.createSimulaCancelacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.createSimulaCancelacionResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.createSimulaCancelacionAsync
            Return MyBase.Channel.createSimulaCancelacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Async convenience form of the simulation. The task yields
        ''' createSimulaCancelacionResponse, and the String is in createSimulaCancelacionReturn.
        ''' </summary>
        Public Function createSimulaCancelacionAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.createSimulaCancelacionResponse)
            Dim inValue As garnerex.EL.AxaCotiza.createSimulaCancelacionRequest = New garnerex.EL.AxaCotiza.createSimulaCancelacionRequest()
            inValue.xml = xml
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).createSimulaCancelacionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for the non-immediate Endoso B request. Unlike the immediate
        ''' variant, whose request field is xmlEndososB, this request is filled through a field
        ''' named xml.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_createSolicitudEndosoBNoInmediato(ByVal request As garnerex.EL.AxaCotiza.createSolicitudEndosoBNoInmediatoRequest) As garnerex.EL.AxaCotiza.createSolicitudEndosoBNoInmediatoResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.createSolicitudEndosoBNoInmediato
            Return MyBase.Channel.createSolicitudEndosoBNoInmediato(request)
        End Function
        
        ''' <summary>
        ''' Single xml argument, passed unchecked. Only the operation name separates this from
        ''' crearSolicitudEndosoBInmediato at 87.
        ''' </summary>
        Public Function createSolicitudEndosoBNoInmediato(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotiza.createSolicitudEndosoBNoInmediatoRequest = New garnerex.EL.AxaCotiza.createSolicitudEndosoBNoInmediatoRequest()
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotiza.createSolicitudEndosoBNoInmediatoResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).createSolicitudEndosoBNoInmediato(inValue)
            Return retVal.createSolicitudEndosoBNoInmediatoReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for the non-immediate Endoso B request, forwarding to the
        ''' channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_createSolicitudEndosoBNoInmediatoAsync(ByVal request As garnerex.EL.AxaCotiza.createSolicitudEndosoBNoInmediatoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.createSolicitudEndosoBNoInmediatoResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.createSolicitudEndosoBNoInmediatoAsync
            Return MyBase.Channel.createSolicitudEndosoBNoInmediatoAsync(request)
        End Function
        
        ''' <summary>
        ''' Async convenience form. It fills xml, not xmlEndososB. The task yields
        ''' createSolicitudEndosoBNoInmediatoResponse, with the String in
        ''' createSolicitudEndosoBNoInmediatoReturn.
        ''' </summary>
        Public Function createSolicitudEndosoBNoInmediatoAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.createSolicitudEndosoBNoInmediatoResponse)
            Dim inValue As garnerex.EL.AxaCotiza.createSolicitudEndosoBNoInmediatoRequest = New garnerex.EL.AxaCotiza.createSolicitudEndosoBNoInmediatoRequest()
            inValue.xml = xml
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).createSolicitudEndosoBNoInmediatoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for createSolicitudPolizas. It is kept apart from the Inmediata
        ''' operation further down, even though the two requests are filled the same way.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_createSolicitudPolizas(ByVal request As garnerex.EL.AxaCotiza.createSolicitudPolizasRequest) As garnerex.EL.AxaCotiza.createSolicitudPolizasResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.createSolicitudPolizas
            Return MyBase.Channel.createSolicitudPolizas(request)
        End Function
        
        ''' <summary>
        ''' Single xml argument, passed unchecked to its own service operation, distinct from
        ''' createSolicitudPolizasInmediata at 248.
        ''' </summary>
        Public Function createSolicitudPolizas(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotiza.createSolicitudPolizasRequest = New garnerex.EL.AxaCotiza.createSolicitudPolizasRequest()
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotiza.createSolicitudPolizasResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).createSolicitudPolizas(inValue)
            ' The reply String is returned without inspection. This overload does not expose the
            ' createSolicitudPolizasResponse wrapper.
            Return retVal.createSolicitudPolizasReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for createSolicitudPolizas. Its task completes with the full
        ''' response wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_createSolicitudPolizasAsync(ByVal request As garnerex.EL.AxaCotiza.createSolicitudPolizasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.createSolicitudPolizasResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.createSolicitudPolizasAsync
            Return MyBase.Channel.createSolicitudPolizasAsync(request)
        End Function
        
        ''' <summary>
        ''' Async convenience form. Awaiting the task gives createSolicitudPolizasResponse, and the
        ''' String is in createSolicitudPolizasReturn.
        ''' </summary>
        Public Function createSolicitudPolizasAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.createSolicitudPolizasResponse)
            Dim inValue As garnerex.EL.AxaCotiza.createSolicitudPolizasRequest = New garnerex.EL.AxaCotiza.createSolicitudPolizasRequest()
            inValue.xml = xml
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).createSolicitudPolizasAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for createSolicitudPolizasInmediata. The request types of the two
        ''' policy-request operations are separate classes, so each one has to be filled and sent to
        ''' its own member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_createSolicitudPolizasInmediata(ByVal request As garnerex.EL.AxaCotiza.createSolicitudPolizasInmediataRequest) As garnerex.EL.AxaCotiza.createSolicitudPolizasInmediataResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.createSolicitudPolizasInmediata
            Return MyBase.Channel.createSolicitudPolizasInmediata(request)
        End Function
        
        ''' <summary>
        ''' Same signature as createSolicitudPolizas at 225. The method name alone decides which
        ''' service operation runs.
        ''' </summary>
        Public Function createSolicitudPolizasInmediata(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotiza.createSolicitudPolizasInmediataRequest = New garnerex.EL.AxaCotiza.createSolicitudPolizasInmediataRequest()
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotiza.createSolicitudPolizasInmediataResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).createSolicitudPolizasInmediata(inValue)
            ' Returns createSolicitudPolizasInmediataReturn as received. The wrapper is discarded
            ' here.
            Return retVal.createSolicitudPolizasInmediataReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for the immediate policy request.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_createSolicitudPolizasInmediataAsync(ByVal request As garnerex.EL.AxaCotiza.createSolicitudPolizasInmediataRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.createSolicitudPolizasInmediataResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.createSolicitudPolizasInmediataAsync
            Return MyBase.Channel.createSolicitudPolizasInmediataAsync(request)
        End Function
        
        ''' <summary>
        ''' Async convenience form. Awaiting the task gives createSolicitudPolizasInmediataResponse,
        ''' and the String is in createSolicitudPolizasInmediataReturn.
        ''' </summary>
        Public Function createSolicitudPolizasInmediataAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.createSolicitudPolizasInmediataResponse)
            Dim inValue As garnerex.EL.AxaCotiza.createSolicitudPolizasInmediataRequest = New garnerex.EL.AxaCotiza.createSolicitudPolizasInmediataRequest()
            inValue.xml = xml
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).createSolicitudPolizasInmediataAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for emitirCotizacion. Its request carries one xml field.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_emitirCotizacion(ByVal request As garnerex.EL.AxaCotiza.emitirCotizacionRequest) As garnerex.EL.AxaCotiza.emitirCotizacionResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.emitirCotizacion
            Return MyBase.Channel.emitirCotizacion(request)
        End Function
        
        ''' <summary>
        ''' The xml goes through unchanged, and the String reply is returned as the service sent it.
        ''' </summary>
        Public Function emitirCotizacion(ByVal xml As String) As String
            Dim inValue As garnerex.EL.AxaCotiza.emitirCotizacionRequest = New garnerex.EL.AxaCotiza.emitirCotizacionRequest()
            inValue.xml = xml
            Dim retVal As garnerex.EL.AxaCotiza.emitirCotizacionResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).emitirCotizacion(inValue)
            Return retVal.emitirCotizacionReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for emitirCotizacion, returning the channel's task unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_emitirCotizacionAsync(ByVal request As garnerex.EL.AxaCotiza.emitirCotizacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.emitirCotizacionResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.emitirCotizacionAsync
            Return MyBase.Channel.emitirCotizacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Async convenience form. Awaiting the task gives emitirCotizacionResponse, and the String
        ''' is in emitirCotizacionReturn.
        ''' </summary>
        Public Function emitirCotizacionAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.emitirCotizacionResponse)
            Dim inValue As garnerex.EL.AxaCotiza.emitirCotizacionRequest = New garnerex.EL.AxaCotiza.emitirCotizacionRequest()
            inValue.xml = xml
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).emitirCotizacionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This Implements member has no prefix, so it shares its name with the parameterless
        ''' overload at 294. The argument list decides which one is called. finalizaSolicitudPoliza,
        ''' getCatalogosPorTarifaYNombre and its Com and InBytes forms, getPDFEndoso, getPoliza,
        ''' getProductos, multiSearch and sendImprimeEndosoPegaso follow the same pattern.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function esCierreMensual(ByVal request As garnerex.EL.AxaCotiza.esCierreMensualRequest) As garnerex.EL.AxaCotiza.esCierreMensualResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.esCierreMensual
            ' Reached both by outside code passing its own request and by the parameterless
            ' overload below. That overload always passes a freshly built request with no fields
            ' set.
            Return MyBase.Channel.esCierreMensual(request)
        End Function
        
        ''' <summary>
        ''' The request carries no fields, so every call sends an identical message. The Boolean
        ''' reflects the service's answer at call time, so do not cache it across a period boundary.
        ''' </summary>
        Public Function esCierreMensual() As Boolean
            ' The request is built with no fields set because the operation takes no input. It
            ' still has to be created, since the contract member needs a message object.
            Dim inValue As garnerex.EL.AxaCotiza.esCierreMensualRequest = New garnerex.EL.AxaCotiza.esCierreMensualRequest()
            Dim retVal As garnerex.EL.AxaCotiza.esCierreMensualResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).esCierreMensual(inValue)
            ' Only the Boolean is returned, and the response wrapper is dropped after this read.
            Return retVal.esCierreMensualReturn
        End Function
        
        ''' <summary>
        ''' Overloaded by name with the parameterless esCierreMensualAsync. A call with no arguments
        ''' binds to the convenience form below, while a call that passes an esCierreMensualRequest
        ''' binds here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function esCierreMensualAsync(ByVal request As garnerex.EL.AxaCotiza.esCierreMensualRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.esCierreMensualResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.esCierreMensualAsync
            Return MyBase.Channel.esCierreMensualAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields esCierreMensualResponse. The Boolean is in esCierreMensualReturn.
        ''' </summary>
        Public Function esCierreMensualAsync() As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.esCierreMensualResponse)
            Dim inValue As garnerex.EL.AxaCotiza.esCierreMensualRequest = New garnerex.EL.AxaCotiza.esCierreMensualRequest()
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).esCierreMensualAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Shares its name with the fourteen-argument overload. For example,
        ''' client.finalizaSolicitudPoliza(req), where req is a finalizaSolicitudPolizaRequest,
        ''' binds here and returns the whole response. A call with fourteen separate values binds to
        ''' the convenience form and returns only the VO.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function finalizaSolicitudPoliza(ByVal request As garnerex.EL.AxaCotiza.finalizaSolicitudPolizaRequest) As garnerex.EL.AxaCotiza.finalizaSolicitudPolizaResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.finalizaSolicitudPoliza
            Return MyBase.Channel.finalizaSolicitudPoliza(request)
        End Function
        
        ''' <summary>
        ''' Fourteen positional arguments, and all of them are String except dteFechaHoraPro.
        ''' Swapping two strings still compiles and is sent without complaint, so callers must keep
        ''' this exact order. intNumMovtos is typed String here and goes out as text, not as a
        ''' number. The blocking form returns the unwrapped finalizaSolicitudPolizaReturn value; the
        ''' async form at 340 returns the whole response.
        ''' </summary>
        Public Function finalizaSolicitudPoliza(ByVal chrIdApli As String, ByVal chrIdCaso As String, ByVal chrRefren1 As String, ByVal chrRefren2 As String, ByVal chrIDUsuario As String, ByVal chrAgtProc As String, ByVal chrIdRamo As String, ByVal chrDuplicado As String, ByVal intNumMovtos As String, ByVal dteFechaHoraPro As Date, ByVal chrReferen3 As String, ByVal chrReferen4 As String, ByVal chrReferen5 As String, ByVal chrReferen6 As String) As FinalizaSolicitudPolizaReturnVO
            ' Each argument is copied to the request field of the same name. The order of these
            ' assignments does not matter, but pairing each argument with the right field does,
            ' because all the arguments but one are String.
            Dim inValue As garnerex.EL.AxaCotiza.finalizaSolicitudPolizaRequest = New garnerex.EL.AxaCotiza.finalizaSolicitudPolizaRequest()
            inValue.chrIdApli = chrIdApli
            inValue.chrIdCaso = chrIdCaso
            ' chrRefren1 and chrRefren2 are spelled differently from chrReferen3 to chrReferen6
            ' further down. Each assignment has to use the exact spelling of its request field.
            inValue.chrRefren1 = chrRefren1
            inValue.chrRefren2 = chrRefren2
            inValue.chrIDUsuario = chrIDUsuario
            inValue.chrAgtProc = chrAgtProc
            inValue.chrIdRamo = chrIdRamo
            inValue.chrDuplicado = chrDuplicado
            inValue.intNumMovtos = intNumMovtos
            ' The only Date argument is stored as given. No conversion between local and universal
            ' time happens here.
            inValue.dteFechaHoraPro = dteFechaHoraPro
            inValue.chrReferen3 = chrReferen3
            inValue.chrReferen4 = chrReferen4
            inValue.chrReferen5 = chrReferen5
            inValue.chrReferen6 = chrReferen6
            Dim retVal As garnerex.EL.AxaCotiza.finalizaSolicitudPolizaResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).finalizaSolicitudPoliza(inValue)
            ' The result is FinalizaSolicitudPolizaReturnVO, a structured object. The other
            ' operations return a String, Byte(), Boolean or Object() instead.
            Return retVal.finalizaSolicitudPolizaReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for finalizaSolicitudPoliza, overloaded by name with the
        ''' fourteen-argument async form below. A call that passes a single request object binds
        ''' here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function finalizaSolicitudPolizaAsync(ByVal request As garnerex.EL.AxaCotiza.finalizaSolicitudPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.finalizaSolicitudPolizaResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.finalizaSolicitudPolizaAsync
            Return MyBase.Channel.finalizaSolicitudPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Same fourteen positional arguments, in the same order, as the blocking form at 315. The
        ''' task yields finalizaSolicitudPolizaResponse and not FinalizaSolicitudPolizaReturnVO, so
        ''' read finalizaSolicitudPolizaReturn from it.
        ''' </summary>
        Public Function finalizaSolicitudPolizaAsync(ByVal chrIdApli As String, ByVal chrIdCaso As String, ByVal chrRefren1 As String, ByVal chrRefren2 As String, ByVal chrIDUsuario As String, ByVal chrAgtProc As String, ByVal chrIdRamo As String, ByVal chrDuplicado As String, ByVal intNumMovtos As String, ByVal dteFechaHoraPro As Date, ByVal chrReferen3 As String, ByVal chrReferen4 As String, ByVal chrReferen5 As String, ByVal chrReferen6 As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.finalizaSolicitudPolizaResponse)
            ' The async form fills the request exactly as the blocking one does. A change to the
            ' argument-to-field mapping has to be made in both, or the two forms will send
            ' different messages for the same arguments.
            Dim inValue As garnerex.EL.AxaCotiza.finalizaSolicitudPolizaRequest = New garnerex.EL.AxaCotiza.finalizaSolicitudPolizaRequest()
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
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).finalizaSolicitudPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for findRespuestaBySolicitud. Its request carries one Long field,
        ''' idSolicitud.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_findRespuestaBySolicitud(ByVal request As garnerex.EL.AxaCotiza.findRespuestaBySolicitudRequest) As garnerex.EL.AxaCotiza.findRespuestaBySolicitudResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.findRespuestaBySolicitud
            Return MyBase.Channel.findRespuestaBySolicitud(request)
        End Function
        
        ''' <summary>
        ''' The parameter is idSolicitud, not solicitudID as at 41, and the request field uses that
        ''' name.
        ''' </summary>
        Public Function findRespuestaBySolicitud(ByVal idSolicitud As Long) As String
            Dim inValue As garnerex.EL.AxaCotiza.findRespuestaBySolicitudRequest = New garnerex.EL.AxaCotiza.findRespuestaBySolicitudRequest()
            ' Only this operation and consultaAutorizacionPago take a Long. The other operations
            ' take strings, dates, an Integer, a Map, or nothing at all.
            inValue.idSolicitud = idSolicitud
            Dim retVal As garnerex.EL.AxaCotiza.findRespuestaBySolicitudResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).findRespuestaBySolicitud(inValue)
            Return retVal.findRespuestaBySolicitudReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for findRespuestaBySolicitud, forwarding unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_findRespuestaBySolicitudAsync(ByVal request As garnerex.EL.AxaCotiza.findRespuestaBySolicitudRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.findRespuestaBySolicitudResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.findRespuestaBySolicitudAsync
            Return MyBase.Channel.findRespuestaBySolicitudAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets idSolicitud, as at 364.
        ''' </summary>
        Public Function findRespuestaBySolicitudAsync(ByVal idSolicitud As Long) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.findRespuestaBySolicitudResponse)
            Dim inValue As garnerex.EL.AxaCotiza.findRespuestaBySolicitudRequest = New garnerex.EL.AxaCotiza.findRespuestaBySolicitudRequest()
            inValue.idSolicitud = idSolicitud
            ' Awaiting the task gives findRespuestaBySolicitudResponse, and the String is in
            ' findRespuestaBySolicitudReturn.
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).findRespuestaBySolicitudAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for getCatalogoAmis. Its request holds a single tarifa field.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_getCatalogoAmis(ByVal request As garnerex.EL.AxaCotiza.getCatalogoAmisRequest) As garnerex.EL.AxaCotiza.getCatalogoAmisResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getCatalogoAmis
            Return MyBase.Channel.getCatalogoAmis(request)
        End Function
        
        ''' <summary>
        ''' tarifa is sent unchecked. The returned String is the service's reply, unchanged.
        ''' </summary>
        Public Function getCatalogoAmis(ByVal tarifa As String) As String
            Dim inValue As garnerex.EL.AxaCotiza.getCatalogoAmisRequest = New garnerex.EL.AxaCotiza.getCatalogoAmisRequest()
            inValue.tarifa = tarifa
            Dim retVal As garnerex.EL.AxaCotiza.getCatalogoAmisResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getCatalogoAmis(inValue)
            ' This operation returns a String. getCatalogoAmisCom sends the same tarifa but gets
            ' Byte() back through a separate response type.
            Return retVal.getCatalogoAmisReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for getCatalogoAmis.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_getCatalogoAmisAsync(ByVal request As garnerex.EL.AxaCotiza.getCatalogoAmisRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getCatalogoAmisResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getCatalogoAmisAsync
            Return MyBase.Channel.getCatalogoAmisAsync(request)
        End Function
        
        ''' <summary>
        ''' Async convenience form. Awaiting the task gives getCatalogoAmisResponse, and the String
        ''' is in getCatalogoAmisReturn.
        ''' </summary>
        Public Function getCatalogoAmisAsync(ByVal tarifa As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getCatalogoAmisResponse)
            Dim inValue As garnerex.EL.AxaCotiza.getCatalogoAmisRequest = New garnerex.EL.AxaCotiza.getCatalogoAmisRequest()
            inValue.tarifa = tarifa
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getCatalogoAmisAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for getCatalogoAmisCom. Its request and response types are separate
        ''' from those of getCatalogoAmis.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_getCatalogoAmisCom(ByVal request As garnerex.EL.AxaCotiza.getCatalogoAmisComRequest) As garnerex.EL.AxaCotiza.getCatalogoAmisComResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getCatalogoAmisCom
            Return MyBase.Channel.getCatalogoAmisCom(request)
        End Function
        
        ''' <summary>
        ''' Returns raw bytes, not a String like getCatalogoAmis at 387, even though the argument is
        ''' the same. Callers must decode the bytes themselves.
        ''' </summary>
        Public Function getCatalogoAmisCom(ByVal tarifa As String) As Byte()
            Dim inValue As garnerex.EL.AxaCotiza.getCatalogoAmisComRequest = New garnerex.EL.AxaCotiza.getCatalogoAmisComRequest()
            inValue.tarifa = tarifa
            Dim retVal As garnerex.EL.AxaCotiza.getCatalogoAmisComResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getCatalogoAmisCom(inValue)
            ' The Byte() is returned straight from the response, with no decoding here.
            Return retVal.getCatalogoAmisComReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for getCatalogoAmisCom.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_getCatalogoAmisComAsync(ByVal request As garnerex.EL.AxaCotiza.getCatalogoAmisComRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getCatalogoAmisComResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getCatalogoAmisComAsync
            Return MyBase.Channel.getCatalogoAmisComAsync(request)
        End Function
        
        ''' <summary>
        ''' The bytes are in getCatalogoAmisComReturn of the completed response.
        ''' </summary>
        Public Function getCatalogoAmisComAsync(ByVal tarifa As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getCatalogoAmisComResponse)
            Dim inValue As garnerex.EL.AxaCotiza.getCatalogoAmisComRequest = New garnerex.EL.AxaCotiza.getCatalogoAmisComRequest()
            inValue.tarifa = tarifa
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getCatalogoAmisComAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for getCatalogosPorNombre. Its request holds nombreCatalogo.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_getCatalogosPorNombre(ByVal request As garnerex.EL.AxaCotiza.getCatalogosPorNombreRequest) As garnerex.EL.AxaCotiza.getCatalogosPorNombreResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getCatalogosPorNombre
            Return MyBase.Channel.getCatalogosPorNombre(request)
        End Function
        
        ''' <summary>
        ''' nombreCatalogo is sent unchecked, with no trimming or case change.
        ''' </summary>
        Public Function getCatalogosPorNombre(ByVal nombreCatalogo As String) As String
            Dim inValue As garnerex.EL.AxaCotiza.getCatalogosPorNombreRequest = New garnerex.EL.AxaCotiza.getCatalogosPorNombreRequest()
            inValue.nombreCatalogo = nombreCatalogo
            Dim retVal As garnerex.EL.AxaCotiza.getCatalogosPorNombreResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getCatalogosPorNombre(inValue)
            ' Returns getCatalogosPorNombreReturn as received. The Com variant further down
            ' returns bytes for the same argument.
            Return retVal.getCatalogosPorNombreReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for getCatalogosPorNombre.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_getCatalogosPorNombreAsync(ByVal request As garnerex.EL.AxaCotiza.getCatalogosPorNombreRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getCatalogosPorNombreResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getCatalogosPorNombreAsync
            Return MyBase.Channel.getCatalogosPorNombreAsync(request)
        End Function
        
        ''' <summary>
        ''' Async convenience form. Awaiting the task gives getCatalogosPorNombreResponse, and the
        ''' String is in getCatalogosPorNombreReturn.
        ''' </summary>
        Public Function getCatalogosPorNombreAsync(ByVal nombreCatalogo As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getCatalogosPorNombreResponse)
            Dim inValue As garnerex.EL.AxaCotiza.getCatalogosPorNombreRequest = New garnerex.EL.AxaCotiza.getCatalogosPorNombreRequest()
            inValue.nombreCatalogo = nombreCatalogo
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getCatalogosPorNombreAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for getCatalogosPorNombreCom, with its own request and response
        ''' types.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_getCatalogosPorNombreCom(ByVal request As garnerex.EL.AxaCotiza.getCatalogosPorNombreComRequest) As garnerex.EL.AxaCotiza.getCatalogosPorNombreComResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getCatalogosPorNombreCom
            Return MyBase.Channel.getCatalogosPorNombreCom(request)
        End Function
        
        ''' <summary>
        ''' Same argument as getCatalogosPorNombre at 433, but the result is Byte() instead of
        ''' String.
        ''' </summary>
        Public Function getCatalogosPorNombreCom(ByVal nombreCatalogo As String) As Byte()
            Dim inValue As garnerex.EL.AxaCotiza.getCatalogosPorNombreComRequest = New garnerex.EL.AxaCotiza.getCatalogosPorNombreComRequest()
            inValue.nombreCatalogo = nombreCatalogo
            Dim retVal As garnerex.EL.AxaCotiza.getCatalogosPorNombreComResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getCatalogosPorNombreCom(inValue)
            ' Bytes are returned straight from the response without decoding.
            Return retVal.getCatalogosPorNombreComReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for getCatalogosPorNombreCom.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_getCatalogosPorNombreComAsync(ByVal request As garnerex.EL.AxaCotiza.getCatalogosPorNombreComRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getCatalogosPorNombreComResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getCatalogosPorNombreComAsync
            Return MyBase.Channel.getCatalogosPorNombreComAsync(request)
        End Function
        
        ''' <summary>
        ''' The bytes are in getCatalogosPorNombreComReturn of the completed response.
        ''' </summary>
        Public Function getCatalogosPorNombreComAsync(ByVal nombreCatalogo As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getCatalogosPorNombreComResponse)
            Dim inValue As garnerex.EL.AxaCotiza.getCatalogosPorNombreComRequest = New garnerex.EL.AxaCotiza.getCatalogosPorNombreComRequest()
            inValue.nombreCatalogo = nombreCatalogo
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getCatalogosPorNombreComAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Shares its name with the two-String overload. For example,
        ''' client.getCatalogosPorTarifaYNombre("t", "n") binds to the convenience form and returns
        ''' a String, while a call that passes a getCatalogosPorTarifaYNombreRequest binds here and
        ''' returns the whole response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getCatalogosPorTarifaYNombre(ByVal request As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreRequest) As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getCatalogosPorTarifaYNombre
            Return MyBase.Channel.getCatalogosPorTarifaYNombre(request)
        End Function
        
        ''' <summary>
        ''' tarifa comes first and nombreCatalogo second. Both are String, so a swap compiles and
        ''' queries the wrong catalogue.
        ''' </summary>
        Public Function getCatalogosPorTarifaYNombre(ByVal tarifa As String, ByVal nombreCatalogo As String) As String
            Dim inValue As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreRequest = New garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreRequest()
            ' Two fields are set here, tarifa then nombreCatalogo. Nothing else in this method
            ' gives either one a value, so whatever the caller passed, including Nothing, is what
            ' gets sent.
            inValue.tarifa = tarifa
            inValue.nombreCatalogo = nombreCatalogo
            Dim retVal As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getCatalogosPorTarifaYNombre(inValue)
            ' Returns getCatalogosPorTarifaYNombreReturn unchanged.
            Return retVal.getCatalogosPorTarifaYNombreReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member, also without the prefix. A call with two Strings binds to
        ''' the convenience form below instead.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getCatalogosPorTarifaYNombreAsync(ByVal request As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getCatalogosPorTarifaYNombreAsync
            Return MyBase.Channel.getCatalogosPorTarifaYNombreAsync(request)
        End Function
        
        ''' <summary>
        ''' Same argument order as 479, tarifa first.
        ''' </summary>
        Public Function getCatalogosPorTarifaYNombreAsync(ByVal tarifa As String, ByVal nombreCatalogo As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreResponse)
            Dim inValue As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreRequest = New garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreRequest()
            inValue.tarifa = tarifa
            inValue.nombreCatalogo = nombreCatalogo
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getCatalogosPorTarifaYNombreAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The Com variant follows the same naming: it has no prefix, so it too is overloaded by
        ''' name with its two-String form.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getCatalogosPorTarifaYNombreCom(ByVal request As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreComRequest) As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreComResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getCatalogosPorTarifaYNombreCom
            Return MyBase.Channel.getCatalogosPorTarifaYNombreCom(request)
        End Function
        
        ''' <summary>
        ''' Same argument order as 479, tarifa then nombreCatalogo. Only the return type differs:
        ''' Byte() instead of String.
        ''' </summary>
        Public Function getCatalogosPorTarifaYNombreCom(ByVal tarifa As String, ByVal nombreCatalogo As String) As Byte()
            Dim inValue As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreComRequest = New garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreComRequest()
            inValue.tarifa = tarifa
            inValue.nombreCatalogo = nombreCatalogo
            Dim retVal As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreComResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getCatalogosPorTarifaYNombreCom(inValue)
            ' Byte() result. The plain, Com and InBytes variants each unwrap a different response
            ' type.
            Return retVal.getCatalogosPorTarifaYNombreComReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for the Com variant, overloaded by name with its two-String
        ''' async form.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getCatalogosPorTarifaYNombreComAsync(ByVal request As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreComRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreComResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getCatalogosPorTarifaYNombreComAsync
            Return MyBase.Channel.getCatalogosPorTarifaYNombreComAsync(request)
        End Function
        
        ''' <summary>
        ''' Same argument order as 504. The bytes are in getCatalogosPorTarifaYNombreComReturn.
        ''' </summary>
        Public Function getCatalogosPorTarifaYNombreComAsync(ByVal tarifa As String, ByVal nombreCatalogo As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreComResponse)
            Dim inValue As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreComRequest = New garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreComRequest()
            inValue.tarifa = tarifa
            inValue.nombreCatalogo = nombreCatalogo
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getCatalogosPorTarifaYNombreComAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The InBytes variant also has no prefix and is overloaded by name with its two-String
        ''' form. A call that passes a request object binds here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getCatalogosPorTarifaYNombreInBytes(ByVal request As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreInBytesRequest) As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreInBytesResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getCatalogosPorTarifaYNombreInBytes
            Return MyBase.Channel.getCatalogosPorTarifaYNombreInBytes(request)
        End Function
        
        ''' <summary>
        ''' Same arguments and order as 479 and 504, and also returns Byte(). Each name maps to its
        ''' own service operation, so the three are not interchangeable.
        ''' </summary>
        Public Function getCatalogosPorTarifaYNombreInBytes(ByVal tarifa As String, ByVal nombreCatalogo As String) As Byte()
            Dim inValue As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreInBytesRequest = New garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreInBytesRequest()
            inValue.tarifa = tarifa
            inValue.nombreCatalogo = nombreCatalogo
            Dim retVal As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreInBytesResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getCatalogosPorTarifaYNombreInBytes(inValue)
            ' Returns getCatalogosPorTarifaYNombreInBytesReturn without decoding it.
            Return retVal.getCatalogosPorTarifaYNombreInBytesReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for the InBytes variant.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getCatalogosPorTarifaYNombreInBytesAsync(ByVal request As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreInBytesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreInBytesResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getCatalogosPorTarifaYNombreInBytesAsync
            Return MyBase.Channel.getCatalogosPorTarifaYNombreInBytesAsync(request)
        End Function
        
        ''' <summary>
        ''' Same argument order as 529. The bytes are in getCatalogosPorTarifaYNombreInBytesReturn.
        ''' </summary>
        Public Function getCatalogosPorTarifaYNombreInBytesAsync(ByVal tarifa As String, ByVal nombreCatalogo As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreInBytesResponse)
            Dim inValue As garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreInBytesRequest = New garnerex.EL.AxaCotiza.getCatalogosPorTarifaYNombreInBytesRequest()
            inValue.tarifa = tarifa
            inValue.nombreCatalogo = nombreCatalogo
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getCatalogosPorTarifaYNombreInBytesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' getPDFEndoso has no prefix either. client.getPDFEndoso(pol, endo) binds to the
        ''' two-String form, while a call that passes a getPDFEndosoRequest binds here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getPDFEndoso(ByVal request As garnerex.EL.AxaCotiza.getPDFEndosoRequest) As garnerex.EL.AxaCotiza.getPDFEndosoResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getPDFEndoso
            Return MyBase.Channel.getPDFEndoso(request)
        End Function
        
        ''' <summary>
        ''' The whole PDF comes back as one Byte() array. poliza comes before endoso, and both are
        ''' String, so swapping them compiles.
        ''' </summary>
        Public Function getPDFEndoso(ByVal poliza As String, ByVal endoso As String) As Byte()
            Dim inValue As garnerex.EL.AxaCotiza.getPDFEndosoRequest = New garnerex.EL.AxaCotiza.getPDFEndosoRequest()
            inValue.poliza = poliza
            inValue.endoso = endoso
            Dim retVal As garnerex.EL.AxaCotiza.getPDFEndosoResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getPDFEndoso(inValue)
            ' The PDF bytes come straight from the response. This method neither checks that they
            ' form a PDF nor writes them anywhere.
            Return retVal.getPDFEndosoReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for getPDFEndoso, overloaded by name with its two-String
        ''' async form.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getPDFEndosoAsync(ByVal request As garnerex.EL.AxaCotiza.getPDFEndosoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getPDFEndosoResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getPDFEndosoAsync
            Return MyBase.Channel.getPDFEndosoAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields getPDFEndosoResponse. The bytes are in getPDFEndosoReturn.
        ''' </summary>
        Public Function getPDFEndosoAsync(ByVal poliza As String, ByVal endoso As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getPDFEndosoResponse)
            Dim inValue As garnerex.EL.AxaCotiza.getPDFEndosoRequest = New garnerex.EL.AxaCotiza.getPDFEndosoRequest()
            inValue.poliza = poliza
            inValue.endoso = endoso
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getPDFEndosoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for getPDFPoliza. Its request holds only poliza.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_getPDFPoliza(ByVal request As garnerex.EL.AxaCotiza.getPDFPolizaRequest) As garnerex.EL.AxaCotiza.getPDFPolizaResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getPDFPoliza
            Return MyBase.Channel.getPDFPoliza(request)
        End Function
        
        ''' <summary>
        ''' The whole PDF comes back as a single Byte() array held in memory.
        ''' </summary>
        Public Function getPDFPoliza(ByVal poliza As String) As Byte()
            Dim inValue As garnerex.EL.AxaCotiza.getPDFPolizaRequest = New garnerex.EL.AxaCotiza.getPDFPolizaRequest()
            inValue.poliza = poliza
            Dim retVal As garnerex.EL.AxaCotiza.getPDFPolizaResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getPDFPoliza(inValue)
            ' The bytes are returned straight from the response, with no check of their content.
            Return retVal.getPDFPolizaReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for getPDFPoliza.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_getPDFPolizaAsync(ByVal request As garnerex.EL.AxaCotiza.getPDFPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getPDFPolizaResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getPDFPolizaAsync
            Return MyBase.Channel.getPDFPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields getPDFPolizaResponse. The bytes are in getPDFPolizaReturn.
        ''' </summary>
        Public Function getPDFPolizaAsync(ByVal poliza As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getPDFPolizaResponse)
            Dim inValue As garnerex.EL.AxaCotiza.getPDFPolizaRequest = New garnerex.EL.AxaCotiza.getPDFPolizaRequest()
            inValue.poliza = poliza
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getPDFPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Overloaded by name with the three-argument form. client.getPoliza(req) binds here.
        ''' client.getPoliza("123", "0", Nothing) binds to the convenience form and returns only the
        ''' String.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getPoliza(ByVal request As garnerex.EL.AxaCotiza.getPolizaRequest) As garnerex.EL.AxaCotiza.getPolizaResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getPoliza
            Return MyBase.Channel.getPoliza(request)
        End Function
        
        ''' <summary>
        ''' numeroPoliza and numeroEndoso are both String and must stay in this order. filtros is
        ''' placed on the request exactly as given, with nothing checked or converted here.
        ''' </summary>
        Public Function getPoliza(ByVal numeroPoliza As String, ByVal numeroEndoso As String, ByVal filtros As Map) As String
            Dim inValue As garnerex.EL.AxaCotiza.getPolizaRequest = New garnerex.EL.AxaCotiza.getPolizaRequest()
            inValue.numeroPoliza = numeroPoliza
            inValue.numeroEndoso = numeroEndoso
            ' The three fields are set independently. A Nothing filtros is accepted here and left
            ' to serialization and the service.
            inValue.filtros = filtros
            Dim retVal As garnerex.EL.AxaCotiza.getPolizaResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getPoliza(inValue)
            ' Returns getPolizaReturn as received, and the wrapper is dropped.
            Return retVal.getPolizaReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member, overloaded by name with the three-argument async form below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getPolizaAsync(ByVal request As garnerex.EL.AxaCotiza.getPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getPolizaResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getPolizaAsync
            Return MyBase.Channel.getPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Same argument order as 602. The String is in getPolizaReturn of the completed response.
        ''' </summary>
        Public Function getPolizaAsync(ByVal numeroPoliza As String, ByVal numeroEndoso As String, ByVal filtros As Map) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getPolizaResponse)
            Dim inValue As garnerex.EL.AxaCotiza.getPolizaRequest = New garnerex.EL.AxaCotiza.getPolizaRequest()
            inValue.numeroPoliza = numeroPoliza
            inValue.numeroEndoso = numeroEndoso
            inValue.filtros = filtros
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' getProductos is one of only two operations with no input; esCierreMensual is the other.
        ''' It is overloaded by name with the parameterless form.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getProductos(ByVal request As garnerex.EL.AxaCotiza.getProductosRequest) As garnerex.EL.AxaCotiza.getProductosResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getProductos
            Return MyBase.Channel.getProductos(request)
        End Function
        
        ''' <summary>
        ''' The request has no fields, so every call is identical.
        ''' </summary>
        Public Function getProductos() As String
            Dim inValue As garnerex.EL.AxaCotiza.getProductosRequest = New garnerex.EL.AxaCotiza.getProductosRequest()
            Dim retVal As garnerex.EL.AxaCotiza.getProductosResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getProductos(inValue)
            ' Returns getProductosReturn, and the wrapper is dropped.
            Return retVal.getProductosReturn
        End Function
        
        ''' <summary>
        ''' Overloaded by name with the parameterless getProductosAsync. A call with no arguments
        ''' binds to the convenience form below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getProductosAsync(ByVal request As garnerex.EL.AxaCotiza.getProductosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getProductosResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.getProductosAsync
            Return MyBase.Channel.getProductosAsync(request)
        End Function
        
        ''' <summary>
        ''' Async convenience form with no arguments. Awaiting the task gives getProductosResponse,
        ''' and the String is in getProductosReturn.
        ''' </summary>
        Public Function getProductosAsync() As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.getProductosResponse)
            Dim inValue As garnerex.EL.AxaCotiza.getProductosRequest = New garnerex.EL.AxaCotiza.getProductosRequest()
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).getProductosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Overloaded by name with the thirteen-argument form. A call that passes a
        ''' multiSearchRequest binds here and returns the whole multiSearchResponse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function multiSearch(ByVal request As garnerex.EL.AxaCotiza.multiSearchRequest) As garnerex.EL.AxaCotiza.multiSearchResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.multiSearch
            Return MyBase.Channel.multiSearch(request)
        End Function
        
        ''' <summary>
        ''' Thirteen positional arguments, most of them String. Any two adjacent strings can be
        ''' swapped without a compile error and will reach the wrong request field, so keep this
        ''' order. mothersSurname comes before fathersSurname. The result is an untyped Object()
        ''' array, so callers must cast each element themselves.
        ''' </summary>
        Public Function multiSearch(ByVal agentId As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal taxId As String, ByVal policyType As String, ByVal subBranch As String, ByVal productCode As String, ByVal searchType As String, ByVal policyNumber As String, ByVal customerCode As String, ByVal customerName As String, ByVal mothersSurname As String, ByVal fathersSurname As String) As Object()
            Dim inValue As garnerex.EL.AxaCotiza.multiSearchRequest = New garnerex.EL.AxaCotiza.multiSearchRequest()
            ' agentId is the only Integer argument in the class. It is copied unchanged, so a zero
            ' or negative id goes to the service as is.
            inValue.agentId = agentId
            ' fromDate and toDate are both Date and are stored as given. Nothing here checks that
            ' fromDate is not after toDate, so a reversed range reaches the service unchanged.
            inValue.fromDate = fromDate
            inValue.toDate = toDate
            inValue.taxId = taxId
            inValue.policyType = policyType
            inValue.subBranch = subBranch
            inValue.productCode = productCode
            ' searchType is a free String here, and no set of allowed values is enforced on this
            ' side.
            inValue.searchType = searchType
            inValue.policyNumber = policyNumber
            inValue.customerCode = customerCode
            inValue.customerName = customerName
            inValue.mothersSurname = mothersSurname
            inValue.fathersSurname = fathersSurname
            Dim retVal As garnerex.EL.AxaCotiza.multiSearchResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).multiSearch(inValue)
            ' Object() carries no element type. The runtime type of each element depends on what
            ' deserialization produced from the reply.
            Return retVal.multiSearchReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for multiSearch, overloaded by name with the
        ''' thirteen-argument async form below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function multiSearchAsync(ByVal request As garnerex.EL.AxaCotiza.multiSearchRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.multiSearchResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.multiSearchAsync
            Return MyBase.Channel.multiSearchAsync(request)
        End Function
        
        ''' <summary>
        ''' Same argument order as 650. The task yields multiSearchResponse, and the Object() array
        ''' sits in multiSearchReturn.
        ''' </summary>
        Public Function multiSearchAsync(ByVal agentId As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal taxId As String, ByVal policyType As String, ByVal subBranch As String, ByVal productCode As String, ByVal searchType As String, ByVal policyNumber As String, ByVal customerCode As String, ByVal customerName As String, ByVal mothersSurname As String, ByVal fathersSurname As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.multiSearchResponse)
            Dim inValue As garnerex.EL.AxaCotiza.multiSearchRequest = New garnerex.EL.AxaCotiza.multiSearchRequest()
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
            ' Uses the same field mapping as the blocking search. Any change to it has to be
            ' repeated in both forms so that the two send the same message for the same arguments.
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).multiSearchAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for realizarAccionEndososAD. Its request field is xmlSolicitud.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_realizarAccionEndososAD(ByVal request As garnerex.EL.AxaCotiza.realizarAccionEndososADRequest) As garnerex.EL.AxaCotiza.realizarAccionEndososADResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.realizarAccionEndososAD
            Return MyBase.Channel.realizarAccionEndososAD(request)
        End Function
        
        ''' <summary>
        ''' The request field is xmlSolicitud, not xml, and it must be set under that name.
        ''' </summary>
        Public Function realizarAccionEndososAD(ByVal xmlSolicitud As String) As String
            Dim inValue As garnerex.EL.AxaCotiza.realizarAccionEndososADRequest = New garnerex.EL.AxaCotiza.realizarAccionEndososADRequest()
            inValue.xmlSolicitud = xmlSolicitud
            Dim retVal As garnerex.EL.AxaCotiza.realizarAccionEndososADResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).realizarAccionEndososAD(inValue)
            ' Returns realizarAccionEndososADReturn as received.
            Return retVal.realizarAccionEndososADReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for realizarAccionEndososAD.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_realizarAccionEndososADAsync(ByVal request As garnerex.EL.AxaCotiza.realizarAccionEndososADRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.realizarAccionEndososADResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.realizarAccionEndososADAsync
            Return MyBase.Channel.realizarAccionEndososADAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets xmlSolicitud, as at 697.
        ''' </summary>
        Public Function realizarAccionEndososADAsync(ByVal xmlSolicitud As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.realizarAccionEndososADResponse)
            Dim inValue As garnerex.EL.AxaCotiza.realizarAccionEndososADRequest = New garnerex.EL.AxaCotiza.realizarAccionEndososADRequest()
            inValue.xmlSolicitud = xmlSolicitud
            ' Awaiting the task gives realizarAccionEndososADResponse, and the String is in
            ' realizarAccionEndososADReturn.
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).realizarAccionEndososADAsync(inValue)
        End Function
        
        ''' <summary>
        ''' No prefix, so the name is shared with the two-String overload. A call that passes a
        ''' sendImprimeEndosoPegasoRequest binds here and returns the response wrapper, not the
        ''' Boolean.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function sendImprimeEndosoPegaso(ByVal request As garnerex.EL.AxaCotiza.sendImprimeEndosoPegasoRequest) As garnerex.EL.AxaCotiza.sendImprimeEndosoPegasoResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.sendImprimeEndosoPegaso
            Return MyBase.Channel.sendImprimeEndosoPegaso(request)
        End Function
        
        ''' <summary>
        ''' The Boolean is the service's own answer. A transport or fault error throws rather than
        ''' returning False. poliza comes before endoso.
        ''' </summary>
        Public Function sendImprimeEndosoPegaso(ByVal poliza As String, ByVal endoso As String) As Boolean
            Dim inValue As garnerex.EL.AxaCotiza.sendImprimeEndosoPegasoRequest = New garnerex.EL.AxaCotiza.sendImprimeEndosoPegasoRequest()
            inValue.poliza = poliza
            inValue.endoso = endoso
            Dim retVal As garnerex.EL.AxaCotiza.sendImprimeEndosoPegasoResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).sendImprimeEndosoPegaso(inValue)
            Return retVal.sendImprimeEndosoPegasoReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member, overloaded by name with the two-String async form below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function sendImprimeEndosoPegasoAsync(ByVal request As garnerex.EL.AxaCotiza.sendImprimeEndosoPegasoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.sendImprimeEndosoPegasoResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.sendImprimeEndosoPegasoAsync
            Return MyBase.Channel.sendImprimeEndosoPegasoAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields sendImprimeEndosoPegasoResponse, and the Boolean is in
        ''' sendImprimeEndosoPegasoReturn. A failure faults the task instead of producing False.
        ''' </summary>
        Public Function sendImprimeEndosoPegasoAsync(ByVal poliza As String, ByVal endoso As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.sendImprimeEndosoPegasoResponse)
            Dim inValue As garnerex.EL.AxaCotiza.sendImprimeEndosoPegasoRequest = New garnerex.EL.AxaCotiza.sendImprimeEndosoPegasoRequest()
            inValue.poliza = poliza
            inValue.endoso = endoso
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).sendImprimeEndosoPegasoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for sendImprimePolizaPegaso. Its request holds only poliza.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_sendImprimePolizaPegaso(ByVal request As garnerex.EL.AxaCotiza.sendImprimePolizaPegasoRequest) As garnerex.EL.AxaCotiza.sendImprimePolizaPegasoResponse Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.sendImprimePolizaPegaso
            Return MyBase.Channel.sendImprimePolizaPegaso(request)
        End Function
        
        ''' <summary>
        ''' The Boolean comes from the service. A failed call throws instead of returning False.
        ''' </summary>
        Public Function sendImprimePolizaPegaso(ByVal poliza As String) As Boolean
            Dim inValue As garnerex.EL.AxaCotiza.sendImprimePolizaPegasoRequest = New garnerex.EL.AxaCotiza.sendImprimePolizaPegasoRequest()
            inValue.poliza = poliza
            Dim retVal As garnerex.EL.AxaCotiza.sendImprimePolizaPegasoResponse = CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).sendImprimePolizaPegaso(inValue)
            ' Returns sendImprimePolizaPegasoReturn, and the wrapper is dropped.
            Return retVal.sendImprimePolizaPegasoReturn
        End Function
        
        ''' <summary>
        ''' Async message-level member for sendImprimePolizaPegaso, forwarding the caller's request
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AxaCotiza_SolicitudPolizasWSFacade_sendImprimePolizaPegasoAsync(ByVal request As garnerex.EL.AxaCotiza.sendImprimePolizaPegasoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.sendImprimePolizaPegasoResponse) Implements garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade.sendImprimePolizaPegasoAsync
            Return MyBase.Channel.sendImprimePolizaPegasoAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields sendImprimePolizaPegasoResponse. A failure faults the task instead of
        ''' producing False.
        ''' </summary>
        Public Function sendImprimePolizaPegasoAsync(ByVal poliza As String) As System.Threading.Tasks.Task(Of garnerex.EL.AxaCotiza.sendImprimePolizaPegasoResponse)
            Dim inValue As garnerex.EL.AxaCotiza.sendImprimePolizaPegasoRequest = New garnerex.EL.AxaCotiza.sendImprimePolizaPegasoRequest()
            inValue.poliza = poliza
            Return CType(Me,garnerex.EL.AxaCotiza.SolicitudPolizasWSFacade).sendImprimePolizaPegasoAsync(inValue)
        End Function
    End Class
End Namespace
