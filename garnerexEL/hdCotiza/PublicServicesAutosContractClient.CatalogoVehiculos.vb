' Sends each operation of PublicServicesAutosContract through the WCF channel held by ClientBase,
' in two layers. The lower layer implements the contract: each member hands its message object
' straight to MyBase.Channel and returns what the channel yields, with no try block, so service
' faults and communication errors reach the caller unchanged. The upper layer is a set of public
' overloads that build the message object from a plain argument, or from nothing, and call back
' into the lower layer through the interface. The blocking overloads then return one member of the
' response, while the Task-returning overloads hand back the whole response message.
Option Strict On
Option Explicit On


Namespace hdCotiza
    
    Partial Public Class PublicServicesAutosContractClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.hdCotiza.PublicServicesAutosContract)
        Implements garnerex.EL.hdCotiza.PublicServicesAutosContract
        
        ''' <summary>
        ''' The Advanced setting hides this member from the default IntelliSense listing, which
        ''' steers callers to the overload below that takes the inner request. Because its name
        ''' differs from the contract member it implements, it is reached through the interface or
        ''' by this exact name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirMultiConfiguracionPaquetesExpressAsync(ByVal request As garnerex.EL.hdCotiza.EmitirMultiCotizacionConfiguracionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirMultiConfiguracionPaquetesExpressAsync
            ' The wrapped request goes to the channel unchecked and uncopied. The Task is returned
            ' without being awaited, so completion and any fault appear only when the caller
            ' awaits it.
            Return MyBase.Channel.EmitirMultiConfiguracionPaquetesExpressAsync(request)
        End Function
        
        ''' <summary>
        ''' Convenience overload taking the inner request object. The caller gets the whole
        ''' EmitirMultiCotizacionResponse, not a single member of it, and must read what it needs
        ''' from the awaited result.
        ''' </summary>
        Public Function EmitirMultiConfiguracionPaquetesExpressAsync(ByVal EmitirMultiCotizacionConfiguracionRequest As garnerex.EL.hdCotiza.EmitirMultiCotizacionConfiguracionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse)
            ' A new wrapper is built on every call, so concurrent calls through the same client
            ' share no message object.
            Dim inValue As garnerex.EL.hdCotiza.EmitirMultiCotizacionConfiguracionRequest1 = New garnerex.EL.hdCotiza.EmitirMultiCotizacionConfiguracionRequest1()
            inValue.EmitirMultiCotizacionConfiguracionRequest = EmitirMultiCotizacionConfiguracionRequest
            ' The cast is required. No member named EmitirMultiConfiguracionPaquetesExpressAsync
            ' on the class itself accepts the Request1 wrapper, so without it the call would not
            ' compile under Option Strict. Through the interface it dispatches to the renamed
            ' implementation above.
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirMultiConfiguracionPaquetesExpressAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements ObtenerMarcas under a prefixed name so the short name stays free for the
        ''' friendlier overload that takes the unwrapped request.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerMarcas(ByVal request As garnerex.EL.hdCotiza.ObtenerMarcasRequest1) As garnerex.EL.hdCotiza.ObtenerMarcasResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMarcas
            ' Blocking call: the calling thread waits until the service replies or the channel
            ' throws.
            Return MyBase.Channel.ObtenerMarcas(request)
        End Function
        
        ''' <summary>
        ''' Trace: the caller passes an ObtenerMarcasRequest, which is placed in a new
        ''' ObtenerMarcasRequest1. That wrapper goes through the interface to the channel, and only
        ''' ListaMarcas is taken from the reply.
        ''' </summary>
        Public Function ObtenerMarcas(ByVal ObtenerMarcasRequest As garnerex.EL.hdCotiza.ObtenerMarcasRequest) As garnerex.EL.hdCotiza.Marcas
            Dim inValue As garnerex.EL.hdCotiza.ObtenerMarcasRequest1 = New garnerex.EL.hdCotiza.ObtenerMarcasRequest1()
            inValue.ObtenerMarcasRequest = ObtenerMarcasRequest
            ' Calling through the contract type routes to
            ' hdCotiza_PublicServicesAutosContract_ObtenerMarcas. A plain
            ' Me.ObtenerMarcas(inValue) would find no overload accepting ObtenerMarcasRequest1.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerMarcasResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerMarcas(inValue)
            ' Any other members of ObtenerMarcasResponse are dropped here. Use ObtenerMarcasAsync
            ' when the full response is needed.
            Return retVal.ListaMarcas
        End Function
        
        ''' <summary>
        ''' Task-based counterpart of the ObtenerMarcas implementation. It is hidden from the
        ''' default listing for the same reason.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerMarcasAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerMarcasRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerMarcasResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMarcasAsync
            ' The channel's Task is passed through as is, with no continuation attached.
            Return MyBase.Channel.ObtenerMarcasAsync(request)
        End Function
        
        ''' <summary>
        ''' Wraps the request exactly as the blocking form does but does not unwrap the reply. The
        ''' awaited value is ObtenerMarcasResponse, and ListaMarcas must be read from it.
        ''' </summary>
        Public Function ObtenerMarcasAsync(ByVal ObtenerMarcasRequest As garnerex.EL.hdCotiza.ObtenerMarcasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerMarcasResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerMarcasRequest1 = New garnerex.EL.hdCotiza.ObtenerMarcasRequest1()
            inValue.ObtenerMarcasRequest = ObtenerMarcasRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerMarcasAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The contract passes a plain String both ways, so there is no wrapper type and no
        ''' separate hidden member. This one method both implements the contract and serves callers.
        ''' The usuario value goes to the service without any check here, whether empty or Nothing.
        ''' </summary>
        Public Function ObtenerAgente(ByVal usuario As String) As String Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerAgente
            Return MyBase.Channel.ObtenerAgente(usuario)
        End Function
        
        ''' <summary>
        ''' Awaiting yields the String from the service directly. Unlike the other Task overloads in
        ''' this class, there is no response message to unpack.
        ''' </summary>
        Public Function ObtenerAgenteAsync(ByVal usuario As String) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerAgenteAsync
            Return MyBase.Channel.ObtenerAgenteAsync(usuario)
        End Function
        
        ''' <summary>
        ''' Here the implementing member keeps the contract's own name. It therefore overloads with
        ''' the parameterless ObtenerTiposAjuste below and is told apart only by its parameter.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerTiposAjuste(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposAjusteRequest) As garnerex.EL.hdCotiza.ObtenerTiposAjusteResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposAjuste
            ' Full request and response messages pass through untouched.
            Return MyBase.Channel.ObtenerTiposAjuste(request)
        End Function
        
        ''' <summary>
        ''' The operation needs no input from the caller, so each call sends a freshly constructed,
        ''' empty ObtenerTiposAjusteRequest and returns ListaTiposAjuste from the reply.
        ''' </summary>
        Public Function ObtenerTiposAjuste() As garnerex.EL.hdCotiza.TiposAjuste
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTiposAjusteRequest = New garnerex.EL.hdCotiza.ObtenerTiposAjusteRequest()
            ' Since this is the only ObtenerTiposAjuste overload taking a request,
            ' Me.ObtenerTiposAjuste(inValue) would bind to the same method. The interface cast
            ' does not change which code runs.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerTiposAjusteResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposAjuste(inValue)
            Return retVal.ListaTiposAjuste
        End Function
        
        ''' <summary>
        ''' Task-returning implementation. It overloads by parameter with the parameterless
        ''' ObtenerTiposAjusteAsync below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerTiposAjusteAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposAjusteRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposAjusteResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposAjusteAsync
            Return MyBase.Channel.ObtenerTiposAjusteAsync(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty request like the blocking form. The awaited result is the whole
        ''' ObtenerTiposAjusteResponse, with ListaTiposAjuste still inside it.
        ''' </summary>
        Public Function ObtenerTiposAjusteAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposAjusteResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTiposAjusteRequest = New garnerex.EL.hdCotiza.ObtenerTiposAjusteRequest()
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposAjusteAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Prefixed implementation of ObtenerPaquetes that takes the ObtenerPaquetesRequest1
        ''' wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerPaquetes(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesRequest1) As garnerex.EL.hdCotiza.ObtenerPaquetesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetes
            ' Blocks until the channel returns ObtenerPaquetesResponse or throws.
            Return MyBase.Channel.ObtenerPaquetes(request)
        End Function
        
        ''' <summary>
        ''' The result comes from the InformacionPaquetes member rather than a Lista member.
        ''' Otherwise the flow matches the other blocking overloads: wrap, call through the
        ''' interface, unwrap.
        ''' </summary>
        Public Function ObtenerPaquetes(ByVal ObtenerPaquetesRequest As garnerex.EL.hdCotiza.ObtenerPaquetesRequest) As garnerex.EL.hdCotiza.InformacionPaquetes
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesRequest1 = New garnerex.EL.hdCotiza.ObtenerPaquetesRequest1()
            inValue.ObtenerPaquetesRequest = ObtenerPaquetesRequest
            ' Dispatches through the interface to the prefixed implementation above, because no
            ' class-level ObtenerPaquetes accepts ObtenerPaquetesRequest1.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerPaquetesResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPaquetes(inValue)
            Return retVal.InformacionPaquetes
        End Function
        
        ''' <summary>
        ''' Task form of the ObtenerPaquetes implementation, hidden from the default listing.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerPaquetesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesAsync
            Return MyBase.Channel.ObtenerPaquetesAsync(request)
        End Function
        
        ''' <summary>
        ''' The caller awaits the full ObtenerPaquetesResponse and reads InformacionPaquetes from
        ''' it.
        ''' </summary>
        Public Function ObtenerPaquetesAsync(ByVal ObtenerPaquetesRequest As garnerex.EL.hdCotiza.ObtenerPaquetesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesRequest1 = New garnerex.EL.hdCotiza.ObtenerPaquetesRequest1()
            inValue.ObtenerPaquetesRequest = ObtenerPaquetesRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPaquetesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Like ObtenerTiposAjuste, this implementation keeps the contract name and differs from
        ''' the convenience overload only by taking the request message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerServicios(ByVal request As garnerex.EL.hdCotiza.ObtenerServiciosRequest) As garnerex.EL.hdCotiza.ObtenerServiciosResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerServicios
            Return MyBase.Channel.ObtenerServicios(request)
        End Function
        
        ''' <summary>
        ''' Parameterless. An empty ObtenerServiciosRequest is built per call, and only
        ''' ListaServicios comes back to the caller.
        ''' </summary>
        Public Function ObtenerServicios() As garnerex.EL.hdCotiza.Servicios
            Dim inValue As garnerex.EL.hdCotiza.ObtenerServiciosRequest = New garnerex.EL.hdCotiza.ObtenerServiciosRequest()
            ' The cast selects the interface member. By overload resolution it is the same method
            ' the unqualified call would reach.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerServiciosResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerServicios(inValue)
            Return retVal.ListaServicios
        End Function
        
        ''' <summary>
        ''' Task-returning implementation under the contract name, paired by overload with the
        ''' parameterless ObtenerServiciosAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerServiciosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerServiciosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerServiciosResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerServiciosAsync
            Return MyBase.Channel.ObtenerServiciosAsync(request)
        End Function
        
        ''' <summary>
        ''' Awaiting yields ObtenerServiciosResponse, and the caller reads ListaServicios from it.
        ''' </summary>
        Public Function ObtenerServiciosAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerServiciosResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerServiciosRequest = New garnerex.EL.hdCotiza.ObtenerServiciosRequest()
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerServiciosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Prefixed implementation of ObtenerTipos, taking ObtenerTiposRequest1.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerTipos(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposRequest1) As garnerex.EL.hdCotiza.ObtenerTiposResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTipos
            Return MyBase.Channel.ObtenerTipos(request)
        End Function
        
        ''' <summary>
        ''' Places the caller's ObtenerTiposRequest in a new wrapper, sends it, and returns
        ''' ListaTipos. ObtenerTiposFiltrados shares the same response type and returns the same
        ''' member.
        ''' </summary>
        Public Function ObtenerTipos(ByVal ObtenerTiposRequest As garnerex.EL.hdCotiza.ObtenerTiposRequest) As garnerex.EL.hdCotiza.Tipos
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTiposRequest1 = New garnerex.EL.hdCotiza.ObtenerTiposRequest1()
            ' The wrapper carries only this one assigned member; nothing else is set before
            ' sending.
            inValue.ObtenerTiposRequest = ObtenerTiposRequest
            Dim retVal As garnerex.EL.hdCotiza.ObtenerTiposResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTipos(inValue)
            Return retVal.ListaTipos
        End Function
        
        ''' <summary>
        ''' Task form of the ObtenerTipos implementation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerTiposAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposAsync
            Return MyBase.Channel.ObtenerTiposAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the unopened ObtenerTiposResponse. ListaTipos is read after awaiting.
        ''' </summary>
        Public Function ObtenerTiposAsync(ByVal ObtenerTiposRequest As garnerex.EL.hdCotiza.ObtenerTiposRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTiposRequest1 = New garnerex.EL.hdCotiza.ObtenerTiposRequest1()
            inValue.ObtenerTiposRequest = ObtenerTiposRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This implementation returns ObtenerTiposResponse, the same type as ObtenerTipos. Both
        ''' operations yield Tipos and differ only in which request is sent.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerTiposFiltrados(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposFiltradosRequest1) As garnerex.EL.hdCotiza.ObtenerTiposResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposFiltrados
            Return MyBase.Channel.ObtenerTiposFiltrados(request)
        End Function
        
        ''' <summary>
        ''' The flow is the same as ObtenerTipos except that the caller's
        ''' ObtenerTiposFiltradosRequest is what gets wrapped. Code consuming Tipos can use either
        ''' method's result without change.
        ''' </summary>
        Public Function ObtenerTiposFiltrados(ByVal ObtenerTiposFiltradosRequest As garnerex.EL.hdCotiza.ObtenerTiposFiltradosRequest) As garnerex.EL.hdCotiza.Tipos
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTiposFiltradosRequest1 = New garnerex.EL.hdCotiza.ObtenerTiposFiltradosRequest1()
            inValue.ObtenerTiposFiltradosRequest = ObtenerTiposFiltradosRequest
            ' The interface cast routes to
            ' hdCotiza_PublicServicesAutosContract_ObtenerTiposFiltrados, since the class has no
            ' ObtenerTiposFiltrados taking the Request1 wrapper.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerTiposResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposFiltrados(inValue)
            Return retVal.ListaTipos
        End Function
        
        ''' <summary>
        ''' Task form of the filtered call, sharing its response type with ObtenerTiposAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerTiposFiltradosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposFiltradosRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposFiltradosAsync
            Return MyBase.Channel.ObtenerTiposFiltradosAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited ObtenerTiposResponse still holds ListaTipos, and the caller reads it out.
        ''' </summary>
        Public Function ObtenerTiposFiltradosAsync(ByVal ObtenerTiposFiltradosRequest As garnerex.EL.hdCotiza.ObtenerTiposFiltradosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTiposFiltradosRequest1 = New garnerex.EL.hdCotiza.ObtenerTiposFiltradosRequest1()
            inValue.ObtenerTiposFiltradosRequest = ObtenerTiposFiltradosRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposFiltradosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Prefixed implementation of ObtenerVersiones, taking ObtenerVersionesRequest1.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerVersiones(ByVal request As garnerex.EL.hdCotiza.ObtenerVersionesRequest1) As garnerex.EL.hdCotiza.ObtenerVersionesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerVersiones
            Return MyBase.Channel.ObtenerVersiones(request)
        End Function
        
        ''' <summary>
        ''' Wraps ObtenerVersionesRequest, calls through the contract, and returns ListaVersiones as
        ''' a Versiones value.
        ''' </summary>
        Public Function ObtenerVersiones(ByVal ObtenerVersionesRequest As garnerex.EL.hdCotiza.ObtenerVersionesRequest) As garnerex.EL.hdCotiza.Versiones
            Dim inValue As garnerex.EL.hdCotiza.ObtenerVersionesRequest1 = New garnerex.EL.hdCotiza.ObtenerVersionesRequest1()
            inValue.ObtenerVersionesRequest = ObtenerVersionesRequest
            ' Any exception from the channel leaves this method before the unwrapping line runs.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerVersionesResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerVersiones(inValue)
            Return retVal.ListaVersiones
        End Function
        
        ''' <summary>
        ''' Task form of the ObtenerVersiones implementation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerVersionesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerVersionesRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerVersionesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerVersionesAsync
            Return MyBase.Channel.ObtenerVersionesAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the whole ObtenerVersionesResponse rather than ListaVersiones.
        ''' </summary>
        Public Function ObtenerVersionesAsync(ByVal ObtenerVersionesRequest As garnerex.EL.hdCotiza.ObtenerVersionesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerVersionesResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerVersionesRequest1 = New garnerex.EL.hdCotiza.ObtenerVersionesRequest1()
            inValue.ObtenerVersionesRequest = ObtenerVersionesRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerVersionesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Prefixed implementation of ObtenerVehiculoVersiones. Its request and response types are
        ''' distinct from those of ObtenerVersiones.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerVehiculoVersiones(ByVal request As garnerex.EL.hdCotiza.ObtenerVehiculoVersionesRequest1) As garnerex.EL.hdCotiza.ObtenerVehiculoVersionesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerVehiculoVersiones
            Return MyBase.Channel.ObtenerVehiculoVersiones(request)
        End Function
        
        ''' <summary>
        ''' Follows the same wrap, call and unwrap sequence, returning ListaVehiculoVersiones from
        ''' ObtenerVehiculoVersionesResponse.
        ''' </summary>
        Public Function ObtenerVehiculoVersiones(ByVal ObtenerVehiculoVersionesRequest As garnerex.EL.hdCotiza.ObtenerVehiculoVersionesRequest) As garnerex.EL.hdCotiza.VehiculoVersiones
            Dim inValue As garnerex.EL.hdCotiza.ObtenerVehiculoVersionesRequest1 = New garnerex.EL.hdCotiza.ObtenerVehiculoVersionesRequest1()
            inValue.ObtenerVehiculoVersionesRequest = ObtenerVehiculoVersionesRequest
            ' Dispatches through the interface to the prefixed implementation, because a direct
            ' call with the Request1 wrapper matches no class-level overload.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerVehiculoVersionesResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerVehiculoVersiones(inValue)
            Return retVal.ListaVehiculoVersiones
        End Function
        
        ''' <summary>
        ''' Task form of the ObtenerVehiculoVersiones implementation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerVehiculoVersionesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerVehiculoVersionesRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerVehiculoVersionesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerVehiculoVersionesAsync
            Return MyBase.Channel.ObtenerVehiculoVersionesAsync(request)
        End Function
        
        ''' <summary>
        ''' The caller awaits ObtenerVehiculoVersionesResponse and takes ListaVehiculoVersiones from
        ''' it.
        ''' </summary>
        Public Function ObtenerVehiculoVersionesAsync(ByVal ObtenerVehiculoVersionesRequest As garnerex.EL.hdCotiza.ObtenerVehiculoVersionesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerVehiculoVersionesResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerVehiculoVersionesRequest1 = New garnerex.EL.hdCotiza.ObtenerVehiculoVersionesRequest1()
            inValue.ObtenerVehiculoVersionesRequest = ObtenerVehiculoVersionesRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerVehiculoVersionesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Prefixed implementation of ObtenerModelos, taking ObtenerModelosRequest1.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerModelos(ByVal request As garnerex.EL.hdCotiza.ObtenerModelosRequest1) As garnerex.EL.hdCotiza.ObtenerModelosResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerModelos
            Return MyBase.Channel.ObtenerModelos(request)
        End Function
        
        ''' <summary>
        ''' Wraps ObtenerModelosRequest, sends it, and hands back only ListaModelos.
        ''' </summary>
        Public Function ObtenerModelos(ByVal ObtenerModelosRequest As garnerex.EL.hdCotiza.ObtenerModelosRequest) As garnerex.EL.hdCotiza.Modelos
            Dim inValue As garnerex.EL.hdCotiza.ObtenerModelosRequest1 = New garnerex.EL.hdCotiza.ObtenerModelosRequest1()
            inValue.ObtenerModelosRequest = ObtenerModelosRequest
            ' The blocking channel call runs on the caller's thread. Calling this from a UI thread
            ' holds that thread for the whole round trip.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerModelosResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerModelos(inValue)
            Return retVal.ListaModelos
        End Function
        
        ''' <summary>
        ''' Task form of the ObtenerModelos implementation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerModelosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerModelosRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerModelosResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerModelosAsync
            Return MyBase.Channel.ObtenerModelosAsync(request)
        End Function
        
        ''' <summary>
        ''' Keeps the full ObtenerModelosResponse for the caller instead of extracting ListaModelos.
        ''' </summary>
        Public Function ObtenerModelosAsync(ByVal ObtenerModelosRequest As garnerex.EL.hdCotiza.ObtenerModelosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerModelosResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerModelosRequest1 = New garnerex.EL.hdCotiza.ObtenerModelosRequest1()
            inValue.ObtenerModelosRequest = ObtenerModelosRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerModelosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Prefixed implementation of ObtenerTransmisiones, taking ObtenerTransmisionesRequest1.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerTransmisiones(ByVal request As garnerex.EL.hdCotiza.ObtenerTransmisionesRequest1) As garnerex.EL.hdCotiza.ObtenerTransmisionesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTransmisiones
            Return MyBase.Channel.ObtenerTransmisiones(request)
        End Function
        
        ''' <summary>
        ''' Wraps ObtenerTransmisionesRequest and returns ListaTransmisiones from the reply.
        ''' </summary>
        Public Function ObtenerTransmisiones(ByVal ObtenerTransmisionesRequest As garnerex.EL.hdCotiza.ObtenerTransmisionesRequest) As garnerex.EL.hdCotiza.Transmisiones
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTransmisionesRequest1 = New garnerex.EL.hdCotiza.ObtenerTransmisionesRequest1()
            inValue.ObtenerTransmisionesRequest = ObtenerTransmisionesRequest
            ' Routed through the interface to the prefixed member, since no public
            ' ObtenerTransmisiones accepts the wrapper type.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerTransmisionesResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTransmisiones(inValue)
            Return retVal.ListaTransmisiones
        End Function
        
        ''' <summary>
        ''' Task form of the ObtenerTransmisiones implementation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerTransmisionesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTransmisionesRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTransmisionesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTransmisionesAsync
            Return MyBase.Channel.ObtenerTransmisionesAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited value is ObtenerTransmisionesResponse, not the Transmisiones list.
        ''' </summary>
        Public Function ObtenerTransmisionesAsync(ByVal ObtenerTransmisionesRequest As garnerex.EL.hdCotiza.ObtenerTransmisionesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTransmisionesResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTransmisionesRequest1 = New garnerex.EL.hdCotiza.ObtenerTransmisionesRequest1()
            inValue.ObtenerTransmisionesRequest = ObtenerTransmisionesRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTransmisionesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Prefixed implementation of ObtenerTonelajes, taking ObtenerTonelajesRequest1.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerTonelajes(ByVal request As garnerex.EL.hdCotiza.ObtenerTonelajesRequest1) As garnerex.EL.hdCotiza.ObtenerTonelajesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTonelajes
            Return MyBase.Channel.ObtenerTonelajes(request)
        End Function
        
        ''' <summary>
        ''' Wraps ObtenerTonelajesRequest, sends it, and returns ListaTonelajes.
        ''' </summary>
        Public Function ObtenerTonelajes(ByVal ObtenerTonelajesRequest As garnerex.EL.hdCotiza.ObtenerTonelajesRequest) As garnerex.EL.hdCotiza.Tonelajes
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTonelajesRequest1 = New garnerex.EL.hdCotiza.ObtenerTonelajesRequest1()
            inValue.ObtenerTonelajesRequest = ObtenerTonelajesRequest
            ' The result comes only from the interface call. This client performs no caching, so
            ' every call is a service round trip.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerTonelajesResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTonelajes(inValue)
            Return retVal.ListaTonelajes
        End Function
        
        ''' <summary>
        ''' Task form of the ObtenerTonelajes implementation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerTonelajesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTonelajesRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTonelajesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTonelajesAsync
            Return MyBase.Channel.ObtenerTonelajesAsync(request)
        End Function
        
        ''' <summary>
        ''' Hands back ObtenerTonelajesResponse intact, and ListaTonelajes is read after awaiting.
        ''' </summary>
        Public Function ObtenerTonelajesAsync(ByVal ObtenerTonelajesRequest As garnerex.EL.hdCotiza.ObtenerTonelajesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTonelajesResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTonelajesRequest1 = New garnerex.EL.hdCotiza.ObtenerTonelajesRequest1()
            inValue.ObtenerTonelajesRequest = ObtenerTonelajesRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTonelajesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implementation kept under the contract name. It overloads with the parameterless
        ''' ObtenerRiesgosCarga below. ObtenerRiesgosCargaPorNegocio returns the same response type.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerRiesgosCarga(ByVal request As garnerex.EL.hdCotiza.ObtenerRiesgosCargaRequest) As garnerex.EL.hdCotiza.ObtenerRiesgosCargaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerRiesgosCarga
            Return MyBase.Channel.ObtenerRiesgosCarga(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty ObtenerRiesgosCargaRequest on every call and returns ListaRiesgosCarga.
        ''' It takes no argument, unlike ObtenerRiesgosCargaPorNegocio, which sends a string.
        ''' </summary>
        Public Function ObtenerRiesgosCarga() As garnerex.EL.hdCotiza.RiesgosCarga
            Dim inValue As garnerex.EL.hdCotiza.ObtenerRiesgosCargaRequest = New garnerex.EL.hdCotiza.ObtenerRiesgosCargaRequest()
            ' The interface cast binds to the same method that overload resolution on Me would
            ' pick, because it is the only ObtenerRiesgosCarga taking a request.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerRiesgosCargaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerRiesgosCarga(inValue)
            Return retVal.ListaRiesgosCarga
        End Function
        
        ''' <summary>
        ''' Task-returning implementation under the contract name, overloaded with the parameterless
        ''' ObtenerRiesgosCargaAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerRiesgosCargaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerRiesgosCargaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRiesgosCargaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerRiesgosCargaAsync
            Return MyBase.Channel.ObtenerRiesgosCargaAsync(request)
        End Function
        
        ''' <summary>
        ''' Awaiting yields ObtenerRiesgosCargaResponse, and ListaRiesgosCarga stays inside it.
        ''' </summary>
        Public Function ObtenerRiesgosCargaAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRiesgosCargaResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerRiesgosCargaRequest = New garnerex.EL.hdCotiza.ObtenerRiesgosCargaRequest()
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerRiesgosCargaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The request for this operation is the general StringMessage type, not an
        ''' operation-specific request. The reply is the same ObtenerRiesgosCargaResponse that
        ''' ObtenerRiesgosCarga returns.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerRiesgosCargaPorNegocio(ByVal request As garnerex.EL.hdCotiza.StringMessage) As garnerex.EL.hdCotiza.ObtenerRiesgosCargaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerRiesgosCargaPorNegocio
            Return MyBase.Channel.ObtenerRiesgosCargaPorNegocio(request)
        End Function
        
        ''' <summary>
        ''' Trace: a caller's string is stored in StringMessage.StringValue and sent through the
        ''' interface. The reply's ListaRiesgosCarga comes back as RiesgosCarga, the same type the
        ''' parameterless ObtenerRiesgosCarga returns. No check is made on StringValue before
        ''' sending.
        ''' </summary>
        Public Function ObtenerRiesgosCargaPorNegocio(ByVal StringValue As String) As garnerex.EL.hdCotiza.RiesgosCarga
            Dim inValue As garnerex.EL.hdCotiza.StringMessage = New garnerex.EL.hdCotiza.StringMessage()
            inValue.StringValue = StringValue
            ' The interface cast is needed because the implementation carries the prefixed name
            ' and no public ObtenerRiesgosCargaPorNegocio accepts a StringMessage.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerRiesgosCargaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerRiesgosCargaPorNegocio(inValue)
            Return retVal.ListaRiesgosCarga
        End Function
        
        ''' <summary>
        ''' Task form of the StringMessage-based implementation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerRiesgosCargaPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.StringMessage) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRiesgosCargaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerRiesgosCargaPorNegocioAsync
            Return MyBase.Channel.ObtenerRiesgosCargaPorNegocioAsync(request)
        End Function
        
        ''' <summary>
        ''' Wraps the string the same way but returns the whole ObtenerRiesgosCargaResponse for the
        ''' caller to unpack.
        ''' </summary>
        Public Function ObtenerRiesgosCargaPorNegocioAsync(ByVal StringValue As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRiesgosCargaResponse)
            Dim inValue As garnerex.EL.hdCotiza.StringMessage = New garnerex.EL.hdCotiza.StringMessage()
            inValue.StringValue = StringValue
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerRiesgosCargaPorNegocioAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implementation under the contract name, paired by overload with the parameterless
        ''' ObtenerRemolques below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerRemolques(ByVal request As garnerex.EL.hdCotiza.ObtenerRemolquesRequest) As garnerex.EL.hdCotiza.ObtenerRemolquesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerRemolques
            Return MyBase.Channel.ObtenerRemolques(request)
        End Function
        
        ''' <summary>
        ''' A new empty ObtenerRemolquesRequest goes out on each call, and ListaRemolques is
        ''' returned.
        ''' </summary>
        Public Function ObtenerRemolques() As garnerex.EL.hdCotiza.Remolques
            Dim inValue As garnerex.EL.hdCotiza.ObtenerRemolquesRequest = New garnerex.EL.hdCotiza.ObtenerRemolquesRequest()
            ' The call resolves to the request-taking overload above. The cast changes nothing
            ' about which method runs.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerRemolquesResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerRemolques(inValue)
            Return retVal.ListaRemolques
        End Function
        
        ''' <summary>
        ''' Task-returning implementation, overloaded with the parameterless ObtenerRemolquesAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerRemolquesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerRemolquesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRemolquesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerRemolquesAsync
            Return MyBase.Channel.ObtenerRemolquesAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the full ObtenerRemolquesResponse. ListaRemolques is read after awaiting.
        ''' </summary>
        Public Function ObtenerRemolquesAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRemolquesResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerRemolquesRequest = New garnerex.EL.hdCotiza.ObtenerRemolquesRequest()
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerRemolquesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The contract's request here has no nested request object. The collection sits directly
        ''' on ObtenerDescripcionesRequest, so there is no Request1 wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerDescripciones(ByVal request As garnerex.EL.hdCotiza.ObtenerDescripcionesRequest) As garnerex.EL.hdCotiza.ObtenerDescripcionesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerDescripciones
            Return MyBase.Channel.ObtenerDescripciones(request)
        End Function
        
        ''' <summary>
        ''' Trace: the caller's CatalogoClaveCollection is set on a new ObtenerDescripcionesRequest
        ''' and sent. InformacionCaracteristicaCollectionValue is returned from the reply. The
        ''' collection is assigned by reference, so the caller should not modify it while the call
        ''' is running.
        ''' </summary>
        Public Function ObtenerDescripciones(ByVal CatalogoClaveCollectionValue As garnerex.EL.hdCotiza.CatalogoClaveCollection) As garnerex.EL.hdCotiza.InformacionCaracteristicaCollection
            Dim inValue As garnerex.EL.hdCotiza.ObtenerDescripcionesRequest = New garnerex.EL.hdCotiza.ObtenerDescripcionesRequest()
            inValue.CatalogoClaveCollectionValue = CatalogoClaveCollectionValue
            ' Routed through the interface because the implementation is prefixed and no public
            ' ObtenerDescripciones takes the request message.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerDescripcionesResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerDescripciones(inValue)
            Return retVal.InformacionCaracteristicaCollectionValue
        End Function
        
        ''' <summary>
        ''' Task form of the ObtenerDescripciones implementation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerDescripcionesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerDescripcionesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerDescripcionesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerDescripcionesAsync
            Return MyBase.Channel.ObtenerDescripcionesAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the same flat request. The awaited result is the whole
        ''' ObtenerDescripcionesResponse.
        ''' </summary>
        Public Function ObtenerDescripcionesAsync(ByVal CatalogoClaveCollectionValue As garnerex.EL.hdCotiza.CatalogoClaveCollection) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerDescripcionesResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerDescripcionesRequest = New garnerex.EL.hdCotiza.ObtenerDescripcionesRequest()
            inValue.CatalogoClaveCollectionValue = CatalogoClaveCollectionValue
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerDescripcionesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' As with ObtenerDescripciones, the request is flat. IdRiesgoCarga is a direct member of
        ''' ObtenerRiesgosRequest.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerRiesgos(ByVal request As garnerex.EL.hdCotiza.ObtenerRiesgosRequest) As garnerex.EL.hdCotiza.ObtenerRiesgosResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerRiesgos
            Return MyBase.Channel.ObtenerRiesgos(request)
        End Function
        
        ''' <summary>
        ''' Stores IdRiesgoCarga on a new request, sends it, and returns ListaDescripcionesRiesgos
        ''' as DescripcionesRiesgos. The string goes to the service without any check here.
        ''' </summary>
        Public Function ObtenerRiesgos(ByVal IdRiesgoCarga As String) As garnerex.EL.hdCotiza.DescripcionesRiesgos
            Dim inValue As garnerex.EL.hdCotiza.ObtenerRiesgosRequest = New garnerex.EL.hdCotiza.ObtenerRiesgosRequest()
            inValue.IdRiesgoCarga = IdRiesgoCarga
            ' Dispatches to the prefixed implementation, because no class-level ObtenerRiesgos
            ' accepts ObtenerRiesgosRequest.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerRiesgosResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerRiesgos(inValue)
            Return retVal.ListaDescripcionesRiesgos
        End Function
        
        ''' <summary>
        ''' Task form of the ObtenerRiesgos implementation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerRiesgosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerRiesgosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRiesgosResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerRiesgosAsync
            Return MyBase.Channel.ObtenerRiesgosAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns ObtenerRiesgosResponse unopened, and ListaDescripcionesRiesgos is read after
        ''' awaiting.
        ''' </summary>
        Public Function ObtenerRiesgosAsync(ByVal IdRiesgoCarga As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRiesgosResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerRiesgosRequest = New garnerex.EL.hdCotiza.ObtenerRiesgosRequest()
            inValue.IdRiesgoCarga = IdRiesgoCarga
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerRiesgosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This member is the only ObtenerMotivosAjuste form in the class. The caller builds
        ''' ObtenerMotivosAjusteRequest and reads the reply's members directly, with no convenience
        ''' overload to do the wrapping or unwrapping.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerMotivosAjuste(ByVal request As garnerex.EL.hdCotiza.ObtenerMotivosAjusteRequest) As garnerex.EL.hdCotiza.ObtenerMotivosAjusteResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMotivosAjuste
            ' The message objects pass straight through to the channel, and the calling thread
            ' blocks until the reply arrives or an exception is thrown.
            Return MyBase.Channel.ObtenerMotivosAjuste(request)
        End Function
        
    End Class
    
End Namespace
