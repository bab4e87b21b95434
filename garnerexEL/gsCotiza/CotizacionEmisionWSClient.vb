Namespace gsCotiza
    
    ''' <summary>
    ''' Typed WCF client for CotizacionEmisionWS. Once its channel faults, this instance can make no
    ''' further calls, so a new client has to be created.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class CotizacionEmisionWSClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.gsCotiza.CotizacionEmisionWS)
        Implements garnerex.EL.gsCotiza.CotizacionEmisionWS
        
        ''' <summary>
        ''' Reads the default endpoint for this contract from the configuration file.
        ''' </summary>
        Public Sub New()
            ' Picks the configured endpoint whose contract is gsCotiza.CotizacionEmisionWS.
            ' Construction throws if configuration holds no such endpoint or more than one.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The name must match an endpoint element in configuration, or construction throws.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The address string replaces the address configured for the named endpoint. The binding
        ''' still comes from configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string form, but an EndpointAddress can carry an identity and headers along
        ''' with the URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Reads no configuration: the binding and address are used exactly as given.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Explicit interface implementation hidden from IntelliSense. Callers reach it only
        ''' through a cast to CotizacionEmisionWS, as the public wrappers below do.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function gsCotiza_CotizacionEmisionWS_generarCotizacion(ByVal request As garnerex.EL.gsCotiza.generarCotizacionRequest) As garnerex.EL.gsCotiza.generarCotizacionResponse Implements garnerex.EL.gsCotiza.CotizacionEmisionWS.generarCotizacion
            ' Channel is the proxy ClientBase builds for the contract. The wrapper message object
            ' goes to it as is, and the reply comes back still wrapped.
            Return MyBase.Channel.generarCotizacion(request)
        End Function
        
        ''' <summary>
        ''' Takes the bare cotizacionRequest, builds the generarCotizacionRequest wrapper around it
        ''' and returns only the guardarCotizacionResponse from the reply.
        ''' </summary>
        Public Function generarCotizacion(ByVal arg0 As garnerex.EL.gsCotiza.cotizacionRequest) As garnerex.EL.gsCotiza.guardarCotizacionResponse
            Dim inValue As garnerex.EL.gsCotiza.generarCotizacionRequest = New garnerex.EL.gsCotiza.generarCotizacionRequest()
            inValue.arg0 = arg0
            ' The cast is needed because this class's own public generarCotizacion takes a
            ' cotizacionRequest. Through the interface, the call lands on the explicit
            ' implementation above and so on the channel.
            Dim retVal As garnerex.EL.gsCotiza.generarCotizacionResponse = CType(Me,garnerex.EL.gsCotiza.CotizacionEmisionWS).generarCotizacion(inValue)
            ' The wrapper object is dropped here, so callers see only the inner body.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function gsCotiza_CotizacionEmisionWS_generarCotizacionAsync(ByVal request As garnerex.EL.gsCotiza.generarCotizacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.gsCotiza.generarCotizacionResponse) Implements garnerex.EL.gsCotiza.CotizacionEmisionWS.generarCotizacionAsync
            ' Returns the channel's Task directly, with no continuation added on this client.
            Return MyBase.Channel.generarCotizacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike generarCotizacion, the Task yields the whole generarCotizacionResponse. After
        ''' awaiting it, the caller reads [return] to get the guardarCotizacionResponse.
        ''' </summary>
        Public Function generarCotizacionAsync(ByVal arg0 As garnerex.EL.gsCotiza.cotizacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.gsCotiza.generarCotizacionResponse)
            Dim inValue As garnerex.EL.gsCotiza.generarCotizacionRequest = New garnerex.EL.gsCotiza.generarCotizacionRequest()
            inValue.arg0 = arg0
            Return CType(Me,garnerex.EL.gsCotiza.CotizacionEmisionWS).generarCotizacionAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function gsCotiza_CotizacionEmisionWS_emitirCotizacion(ByVal request As garnerex.EL.gsCotiza.emitirCotizacionRequest) As garnerex.EL.gsCotiza.emitirCotizacionResponse Implements garnerex.EL.gsCotiza.CotizacionEmisionWS.emitirCotizacion
            ' Same pass-through to the channel as for generarCotizacion.
            Return MyBase.Channel.emitirCotizacion(request)
        End Function
        
        ''' <summary>
        ''' Wraps an emisionPolizaRequest in emitirCotizacionRequest, calls through the interface
        ''' and returns the emisionPolizaResponse inside the reply.
        ''' </summary>
        Public Function emitirCotizacion(ByVal arg0 As garnerex.EL.gsCotiza.emisionPolizaRequest) As garnerex.EL.gsCotiza.emisionPolizaResponse
            Dim inValue As garnerex.EL.gsCotiza.emitirCotizacionRequest = New garnerex.EL.gsCotiza.emitirCotizacionRequest()
            inValue.arg0 = arg0
            ' Cast for the same reason as in generarCotizacion: it routes the call to the
            ' interface method, which this class implements only explicitly.
            Dim retVal As garnerex.EL.gsCotiza.emitirCotizacionResponse = CType(Me,garnerex.EL.gsCotiza.CotizacionEmisionWS).emitirCotizacion(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function gsCotiza_CotizacionEmisionWS_emitirCotizacionAsync(ByVal request As garnerex.EL.gsCotiza.emitirCotizacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.gsCotiza.emitirCotizacionResponse) Implements garnerex.EL.gsCotiza.CotizacionEmisionWS.emitirCotizacionAsync
            ' Hands back the channel's Task unchanged.
            Return MyBase.Channel.emitirCotizacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the Task of the wrapper type. As with generarCotizacionAsync, the caller unwraps
        ''' [return] after the Task completes.
        ''' </summary>
        Public Function emitirCotizacionAsync(ByVal arg0 As garnerex.EL.gsCotiza.emisionPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.gsCotiza.emitirCotizacionResponse)
            Dim inValue As garnerex.EL.gsCotiza.emitirCotizacionRequest = New garnerex.EL.gsCotiza.emitirCotizacionRequest()
            inValue.arg0 = arg0
            Return CType(Me,garnerex.EL.gsCotiza.CotizacionEmisionWS).emitirCotizacionAsync(inValue)
        End Function
    End Class
End Namespace
