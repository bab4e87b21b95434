Option Strict On
Option Explicit On


Namespace aCatalogo
    
    ''' <summary>
    ''' Client for the IACCatalogos contract. Each catalogue operation has four entry points: sync
    ''' and async forms that take an Entrada, and sync and async forms that take a Token and
    ''' strEntrada and build the Entrada themselves. Once the channel has faulted, ClientBase cannot
    ''' be reused, so a new client has to be created.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ACCatalogosClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.aCatalogo.IACCatalogos)
        Implements garnerex.EL.aCatalogo.IACCatalogos
        
        ''' <summary>
        ''' Uses the only client endpoint configured for IACCatalogos. ClientBase throws if the
        ''' configuration has no endpoint for that contract, or more than one.
        ''' </summary>
        Public Sub New()
            ' Configuration is read here, while the client is being built. A missing or duplicate
            ' endpoint for IACCatalogos therefore fails at construction, not on the first
            ' catalogue call.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The name must match an endpoint element in the client configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' The named endpoint must also declare the IACCatalogos contract. A name that matches
            ' an endpoint for a different contract is rejected just as an unknown name would be.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' remoteAddress replaces the address of the named endpoint. The binding and behaviours
        ''' still come from configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' The string is turned into an EndpointAddress, so it has to be an absolute URI. A
            ' malformed value throws before any channel is created.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' This works like the string form, but an EndpointAddress can also carry identity and
        ''' headers. These replace those of the configured endpoint, together with the URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client without reading configuration, so the caller supplies both the binding
        ''' and the address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Endpoint behaviours are not loaded from configuration on this path. Any that are
            ' needed have to be added through Endpoint before the first operation opens the
            ' client.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Hidden from IntelliSense because callers are meant to use the Token and strEntrada
        ''' overload below. Reading Channel opens the client on first use.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerNegocios(ByVal request As garnerex.EL.aCatalogo.Entrada) As garnerex.EL.aCatalogo.Salida Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerNegocios
            ' The calling thread blocks for the whole round trip, which the binding's SendTimeout
            ' bounds. A service fault arrives here as a FaultException, and nothing in this method
            ' catches it.
            Return MyBase.Channel.ObtenerNegocios(request)
        End Function
        
        ''' <summary>
        ''' Builds a new Entrada on every call and returns only strSalida from the reply.
        ''' </summary>
        Public Function ObtenerNegocios(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As String
            ' A fresh Entrada is made for every call, so no request state carries over between
            ' calls. One client can therefore issue several lookups in a row.
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            ' Neither argument is checked. A Nothing Token or strEntrada goes into the request as
            ' given, and the service decides how to respond.
            inValue.strEntrada = strEntrada
            ' The cast goes through the interface implementation above, so both overloads reach
            ' the channel the same way.
            Dim retVal As garnerex.EL.aCatalogo.Salida = CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerNegocios(inValue)
            ' Only strSalida is read from the reply. A caller that needs anything else on Salida
            ' has to use the Entrada overload.
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerNegociosAsync(ByVal request As garnerex.EL.aCatalogo.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aCatalogo.Salida) Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerNegociosAsync
            ' The channel's task is handed back with no continuation, wrapping or error handling
            ' added. The awaiting caller gets the Salida exactly as the channel produced it.
            Return MyBase.Channel.ObtenerNegociosAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous overload, this returns the whole Salida, so callers read
        ''' strSalida after awaiting.
        ''' </summary>
        Public Function ObtenerNegociosAsync(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of aCatalogo.Salida)
            ' The Entrada is built synchronously before the call starts. Only the network exchange
            ' runs inside the returned task.
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            ' Nothing is awaited here, so this method has no async state machine and never touches
            ' the result. It passes the task straight back.
            Return CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerNegociosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Catalogue lookup. It exchanges Entrada and Salida the same way as ObtenerNegocios.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerCatalogos(ByVal request As garnerex.EL.aCatalogo.Entrada) As garnerex.EL.aCatalogo.Salida Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerCatalogos
            ' The Implements clause ties this method to the contract operation; the method name
            ' does not. Of the two overloads named ObtenerCatalogos, only this one reads Channel
            ' itself.
            Return MyBase.Channel.ObtenerCatalogos(request)
        End Function
        
        ''' <summary>
        ''' Each convenience overload fills Entrada with its own copy of the same three lines. A
        ''' change to how requests are built has to be repeated in every one of them.
        ''' </summary>
        Public Function ObtenerCatalogos(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As String
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            ' If the call throws, retVal is never assigned and the exception leaves this method
            ' unchanged. Nothing here retries or catches.
            Dim retVal As garnerex.EL.aCatalogo.Salida = CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerCatalogos(inValue)
            Return retVal.strSalida
        End Function
        
        ''' <summary>
        ''' The Advanced setting only hides this overload from IntelliSense lists. It stays public
        ''' and callable like any other member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerCatalogosAsync(ByVal request As garnerex.EL.aCatalogo.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aCatalogo.Salida) Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerCatalogosAsync
            Return MyBase.Channel.ObtenerCatalogosAsync(request)
        End Function
        
        ''' <summary>
        ''' This returns Task(Of Salida) like ObtenerNegociosAsync, so awaiting code reads strSalida
        ''' itself. No async form of this operation returns a string.
        ''' </summary>
        Public Function ObtenerCatalogosAsync(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of aCatalogo.Salida)
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            ' Dispatch through the interface lands in the Entrada overload above. That overload
            ' reads Channel, which opens the client if this is its first operation.
            Return CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerCatalogosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Brand catalogue. It follows the ObtenerNegocios pattern, and its async convenience
        ''' overload returns Salida rather than the string.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerMarcas(ByVal request As garnerex.EL.aCatalogo.Entrada) As garnerex.EL.aCatalogo.Salida Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerMarcas
            ' The brand lookup blocks until the reply has been deserialised into Salida. A caller
            ' on a UI thread waits for the full round trip.
            Return MyBase.Channel.ObtenerMarcas(request)
        End Function
        
        ''' <summary>
        ''' strEntrada is passed to the service untouched. This method neither parses nor encodes
        ''' it, so its format is settled between the caller and the service.
        ''' </summary>
        Public Function ObtenerMarcas(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As String
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Dim retVal As garnerex.EL.aCatalogo.Salida = CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerMarcas(inValue)
            ' If the reply's strSalida is Nothing, the caller receives Nothing, not an empty
            ' string.
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerMarcasAsync(ByVal request As garnerex.EL.aCatalogo.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aCatalogo.Salida) Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerMarcasAsync
            Return MyBase.Channel.ObtenerMarcasAsync(request)
        End Function
        
        ''' <summary>
        ''' Changing the return type here to a string would alter the public signature and break
        ''' every caller that awaits Salida.
        ''' </summary>
        Public Function ObtenerMarcasAsync(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of aCatalogo.Salida)
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            ' The returned task is the channel's own, so timeouts follow the binding's settings.
            ' No CancellationToken is accepted or passed on.
            Return CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerMarcasAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Sub-brand catalogue. It follows the ObtenerNegocios pattern.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerSubMarcas(ByVal request As garnerex.EL.aCatalogo.Entrada) As garnerex.EL.aCatalogo.Salida Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerSubMarcas
            ' Sub-brand requests reach the channel exactly as the caller built them. Everything
            ' set on Entrada, Token included, is sent without change.
            Return MyBase.Channel.ObtenerSubMarcas(request)
        End Function
        
        Public Function ObtenerSubMarcas(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As String
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            ' The interface cast is a plain reference conversion on Me. It cannot fail, because
            ' the class implements IACCatalogos.
            Dim retVal As garnerex.EL.aCatalogo.Salida = CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerSubMarcas(inValue)
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerSubMarcasAsync(ByVal request As garnerex.EL.aCatalogo.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aCatalogo.Salida) Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerSubMarcasAsync
            Return MyBase.Channel.ObtenerSubMarcasAsync(request)
        End Function
        
        ''' <summary>
        ''' Building the Entrada and dispatching it work the same way as for brands. Only the
        ''' contract operation differs.
        ''' </summary>
        Public Function ObtenerSubMarcasAsync(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of aCatalogo.Salida)
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerSubMarcasAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Vehicle-type catalogue. It follows the ObtenerNegocios pattern.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerTipoVehiculos(ByVal request As garnerex.EL.aCatalogo.Entrada) As garnerex.EL.aCatalogo.Salida Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerTipoVehiculos
            ' No caching is done here, so repeating the same vehicle-type request makes another
            ' service call.
            Return MyBase.Channel.ObtenerTipoVehiculos(request)
        End Function
        
        ''' <summary>
        ''' Only the reply text is returned. An empty or Nothing strEntrada is still sent, and any
        ''' error is left to the service.
        ''' </summary>
        Public Function ObtenerTipoVehiculos(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As String
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Dim retVal As garnerex.EL.aCatalogo.Salida = CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerTipoVehiculos(inValue)
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerTipoVehiculosAsync(ByVal request As garnerex.EL.aCatalogo.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aCatalogo.Salida) Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerTipoVehiculosAsync
            ' The task completes once the channel has received Salida and deserialised it. This
            ' overload adds nothing on top of that.
            Return MyBase.Channel.ObtenerTipoVehiculosAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the string overload of ObtenerTipoVehiculos, this async form hands back the whole
        ''' Salida.
        ''' </summary>
        Public Function ObtenerTipoVehiculosAsync(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of aCatalogo.Salida)
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerTipoVehiculosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Vehicle-description catalogue. It follows the ObtenerNegocios pattern.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerDescripcionVehiculos(ByVal request As garnerex.EL.aCatalogo.Entrada) As garnerex.EL.aCatalogo.Salida Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerDescripcionVehiculos
            ' Vehicle-description requests pass through the channel unchanged. This member is also
            ' the target that the convenience overload below reaches through the interface cast.
            Return MyBase.Channel.ObtenerDescripcionVehiculos(request)
        End Function
        
        Public Function ObtenerDescripcionVehiculos(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As String
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Dim retVal As garnerex.EL.aCatalogo.Salida = CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerDescripcionVehiculos(inValue)
            ' strSalida is returned exactly as the service filled it, with no trimming or
            ' conversion.
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerDescripcionVehiculosAsync(ByVal request As garnerex.EL.aCatalogo.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aCatalogo.Salida) Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerDescripcionVehiculosAsync
            Return MyBase.Channel.ObtenerDescripcionVehiculosAsync(request)
        End Function
        
        Public Function ObtenerDescripcionVehiculosAsync(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of aCatalogo.Salida)
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerDescripcionVehiculosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Municipality lookup by postal code. Its request and reply are Entrada and Salida, unlike
        ''' DerivacionAbaMarshObtenerMunicipioPorCP below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerMunicipioPorCP(ByVal request As garnerex.EL.aCatalogo.Entrada) As garnerex.EL.aCatalogo.Salida Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerMunicipioPorCP
            ' This uses the same Entrada and Salida exchange as the other catalogues. That keeps
            ' its convenience overloads in line with theirs and separate from the
            ' DerivacionAbaMarsh request types.
            Return MyBase.Channel.ObtenerMunicipioPorCP(request)
        End Function
        
        Public Function ObtenerMunicipioPorCP(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As String
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Dim retVal As garnerex.EL.aCatalogo.Salida = CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerMunicipioPorCP(inValue)
            ' The returned string is whatever the service put in strSalida for this lookup.
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerMunicipioPorCPAsync(ByVal request As garnerex.EL.aCatalogo.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aCatalogo.Salida) Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerMunicipioPorCPAsync
            Return MyBase.Channel.ObtenerMunicipioPorCPAsync(request)
        End Function
        
        ''' <summary>
        ''' This returns Task(Of Salida), so an awaiting caller reads strSalida itself, as with the
        ''' other async lookups.
        ''' </summary>
        Public Function ObtenerMunicipioPorCPAsync(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of aCatalogo.Salida)
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerMunicipioPorCPAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Takes and returns its own request and response types instead of Entrada and Salida, and
        ''' has no convenience overload, so the caller builds ReqObtenerMunicipioPorCP directly. It
        ''' is also not hidden from IntelliSense.
        ''' </summary>
        Public Function DerivacionAbaMarshObtenerMunicipioPorCP(ByVal _entrada As aCatalogo.ReqObtenerMunicipioPorCP) As aCatalogo.ResObtenerMunicipioPorCP Implements garnerex.EL.aCatalogo.IACCatalogos.DerivacionAbaMarshObtenerMunicipioPorCP
            ' No Token is added on this path. The request reaches the channel exactly as the
            ' caller built it.
            Return MyBase.Channel.DerivacionAbaMarshObtenerMunicipioPorCP(_entrada)
        End Function
        
        ''' <summary>
        ''' The task yields ResObtenerMunicipioPorCP itself; there is no string shortcut.
        ''' </summary>
        Public Function DerivacionAbaMarshObtenerMunicipioPorCPAsync(ByVal _entrada As aCatalogo.ReqObtenerMunicipioPorCP) As System.Threading.Tasks.Task(Of aCatalogo.ResObtenerMunicipioPorCP) Implements garnerex.EL.aCatalogo.IACCatalogos.DerivacionAbaMarshObtenerMunicipioPorCPAsync
            ' The channel's task is returned as is. A caller awaiting it gets either
            ' ResObtenerMunicipioPorCP or the channel's exception.
            Return MyBase.Channel.DerivacionAbaMarshObtenerMunicipioPorCPAsync(_entrada)
        End Function
        
        ''' <summary>
        ''' Payment-channel catalogue. It follows the ObtenerNegocios pattern.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerConductos(ByVal request As garnerex.EL.aCatalogo.Entrada) As garnerex.EL.aCatalogo.Salida Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerConductos
            ' Payment-channel requests are forwarded untouched, and the reply is the full Salida.
            Return MyBase.Channel.ObtenerConductos(request)
        End Function
        
        Public Function ObtenerConductos(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As String
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            ' Going through the interface means this overload and the Entrada one share a single
            ' path to the channel.
            Dim retVal As garnerex.EL.aCatalogo.Salida = CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerConductos(inValue)
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerConductosAsync(ByVal request As garnerex.EL.aCatalogo.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aCatalogo.Salida) Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerConductosAsync
            Return MyBase.Channel.ObtenerConductosAsync(request)
        End Function
        
        ''' <summary>
        ''' Requests are built the same way as in the sync overload. The two differ only in whether
        ''' the caller waits for strSalida or awaits Salida.
        ''' </summary>
        Public Function ObtenerConductosAsync(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of aCatalogo.Salida)
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerConductosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Sum-insured type catalogue. It follows the ObtenerNegocios pattern.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerTipoSumaAsegurada(ByVal request As garnerex.EL.aCatalogo.Entrada) As garnerex.EL.aCatalogo.Salida Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerTipoSumaAsegurada
            ' Blocks until the sum-insured reply arrives and returns the complete Salida.
            ' Extracting strSalida is left to the caller.
            Return MyBase.Channel.ObtenerTipoSumaAsegurada(request)
        End Function
        
        Public Function ObtenerTipoSumaAsegurada(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As String
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Dim retVal As garnerex.EL.aCatalogo.Salida = CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerTipoSumaAsegurada(inValue)
            ' This is the last of the string-returning shortcuts. Like the others, it reads
            ' strSalida straight from the Salida that the channel returns.
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerTipoSumaAseguradaAsync(ByVal request As garnerex.EL.aCatalogo.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aCatalogo.Salida) Implements garnerex.EL.aCatalogo.IACCatalogos.ObtenerTipoSumaAseguradaAsync
            Return MyBase.Channel.ObtenerTipoSumaAseguradaAsync(request)
        End Function
        
        Public Function ObtenerTipoSumaAseguradaAsync(ByVal Token As aCatalogo.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of aCatalogo.Salida)
            Dim inValue As aCatalogo.Entrada = New aCatalogo.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            ' As with every async convenience overload, the request is complete before the task
            ' exists. The task itself is the channel's own.
            Return CType(Me,garnerex.EL.aCatalogo.IACCatalogos).ObtenerTipoSumaAseguradaAsync(inValue)
        End Function
    End Class
End Namespace
