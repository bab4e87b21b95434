' Gives the program a typed proxy for a remote quoting service. Each public method hands its
' single argument unchanged to the ClientBase channel and returns whatever that channel
' deserializes, with no checks, caching or conversion of its own. Operations come in pairs, one
' blocking and one returning a Task, and both members of a pair reach the same remote operation
' through the same channel. The instance is the only state shared between calls. Its channel is
' created and opened on first use, so endpoint and credential settings must be made before the
' first call. A faulted instance must be aborted and replaced.
Namespace LatCotiza
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these one-line forwarders, so stepping into
    ''' a call lands in the channel rather than here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class CotizadorLatinoClient
        Inherits System.ServiceModel.ClientBase(Of ICotizadorLatino)
        Implements ICotizadorLatino
        
        ''' <summary>
        ''' Takes binding and address from the application configuration entry for the
        ''' ICotizadorLatino contract. ClientBase raises InvalidOperationException when no such
        ''' entry exists or when more than one does.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named client endpoint element from configuration, which is needed when several
        ''' endpoints share this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the binding from the named configuration entry but replaces its address. The
        ''' string is turned into an EndpointAddress, so a malformed URI fails during construction
        ''' rather than at the first call.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but takes an already built EndpointAddress, which can also
        ''' carry an identity or headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Bypasses configuration completely: the binding and address built by the caller define
        ''' the endpoint, so nothing in the configuration file affects a client made this way.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Blocks until the service answers, and the first call on a new instance also opens the
        ''' channel. Transport errors surface as CommunicationException or TimeoutException and
        ''' service faults as FaultException; a faulted channel cannot be used again.
        ''' </summary>
        Public Function Cotizar(ByVal datosCotizar As DatosCotizar) As RespuestaCotizar Implements ICotizadorLatino.Cotizar
            Return MyBase.Channel.Cotizar(datosCotizar)
        End Function
        
        ''' <summary>
        ''' Returns the channel's Task directly without awaiting it, so a fault from the service is
        ''' only seen when the caller awaits the Task or reads its Result.
        ''' </summary>
        Public Function CotizarAsync(ByVal datosCotizar As DatosCotizar) As System.Threading.Tasks.Task(Of RespuestaCotizar) Implements ICotizadorLatino.CotizarAsync
            Return MyBase.Channel.CotizarAsync(datosCotizar)
        End Function
        
        ''' <summary>
        ''' Guardar and Emitir both answer with the plain Respuesta type, while the other operations
        ''' each return their own response type.
        ''' </summary>
        Public Function Guardar(ByVal datosGuardar As DatosGuardar) As Respuesta Implements ICotizadorLatino.Guardar
            Return MyBase.Channel.Guardar(datosGuardar)
        End Function
        
        Public Function GuardarAsync(ByVal datosGuardar As DatosGuardar) As System.Threading.Tasks.Task(Of Respuesta) Implements ICotizadorLatino.GuardarAsync
            Return MyBase.Channel.GuardarAsync(datosGuardar)
        End Function
        
        ''' <summary>
        ''' ObtenerClientes, AgregarCliente and the two Domicilio operations below all take a
        ''' DatosCliente. This class does not validate it; which fields matter is decided by the
        ''' service.
        ''' </summary>
        Public Function ObtenerClientes(ByVal cliente As DatosCliente) As RespuestaObtenerCliente Implements ICotizadorLatino.ObtenerClientes
            Return MyBase.Channel.ObtenerClientes(cliente)
        End Function
        
        Public Function ObtenerClientesAsync(ByVal cliente As DatosCliente) As System.Threading.Tasks.Task(Of RespuestaObtenerCliente) Implements ICotizadorLatino.ObtenerClientesAsync
            Return MyBase.Channel.ObtenerClientesAsync(cliente)
        End Function
        
        Public Function AgregarCliente(ByVal datosCliente As DatosCliente) As RespuestaCliente Implements ICotizadorLatino.AgregarCliente
            Return MyBase.Channel.AgregarCliente(datosCliente)
        End Function
        
        Public Function AgregarClienteAsync(ByVal datosCliente As DatosCliente) As System.Threading.Tasks.Task(Of RespuestaCliente) Implements ICotizadorLatino.AgregarClienteAsync
            Return MyBase.Channel.AgregarClienteAsync(datosCliente)
        End Function
        
        Public Function Emitir(ByVal datosEmitir As DatosEmitir) As Respuesta Implements ICotizadorLatino.Emitir
            Return MyBase.Channel.Emitir(datosEmitir)
        End Function
        
        Public Function EmitirAsync(ByVal datosEmitir As DatosEmitir) As System.Threading.Tasks.Task(Of Respuesta) Implements ICotizadorLatino.EmitirAsync
            Return MyBase.Channel.EmitirAsync(datosEmitir)
        End Function
        
        ''' <summary>
        ''' ObtenerProductos is the only operation here that takes a Credencial instead of a request
        ''' object. The credentials travel inside the message body and are separate from any
        ''' ClientCredentials set on the client.
        ''' </summary>
        Public Function ObtenerProductos(ByVal credenciales As Credencial) As ListProducto Implements ICotizadorLatino.ObtenerProductos
            Return MyBase.Channel.ObtenerProductos(credenciales)
        End Function
        
        Public Function ObtenerProductosAsync(ByVal credenciales As Credencial) As System.Threading.Tasks.Task(Of ListProducto) Implements ICotizadorLatino.ObtenerProductosAsync
            Return MyBase.Channel.ObtenerProductosAsync(credenciales)
        End Function
        
        ''' <summary>
        ''' From here through ObtenerCoberturas, every operation takes the same DatosRequeridos type
        ''' and differs only in the list type it returns.
        ''' </summary>
        Public Function ObtenerCatalogos(ByVal datos As DatosRequeridos) As ListCatalogos Implements ICotizadorLatino.ObtenerCatalogos
            Return MyBase.Channel.ObtenerCatalogos(datos)
        End Function
        
        Public Function ObtenerCatalogosAsync(ByVal datos As DatosRequeridos) As System.Threading.Tasks.Task(Of ListCatalogos) Implements ICotizadorLatino.ObtenerCatalogosAsync
            Return MyBase.Channel.ObtenerCatalogosAsync(datos)
        End Function
        
        Public Function ObtenerDescuentosYModelos(ByVal datos As DatosRequeridos) As ListDescuentosModelos Implements ICotizadorLatino.ObtenerDescuentosYModelos
            Return MyBase.Channel.ObtenerDescuentosYModelos(datos)
        End Function
        
        Public Function ObtenerDescuentosYModelosAsync(ByVal datos As DatosRequeridos) As System.Threading.Tasks.Task(Of ListDescuentosModelos) Implements ICotizadorLatino.ObtenerDescuentosYModelosAsync
            Return MyBase.Channel.ObtenerDescuentosYModelosAsync(datos)
        End Function
        
        Public Function ObtenerMarcas(ByVal datos As DatosRequeridos) As ListMarca Implements ICotizadorLatino.ObtenerMarcas
            Return MyBase.Channel.ObtenerMarcas(datos)
        End Function
        
        Public Function ObtenerMarcasAsync(ByVal datos As DatosRequeridos) As System.Threading.Tasks.Task(Of ListMarca) Implements ICotizadorLatino.ObtenerMarcasAsync
            Return MyBase.Channel.ObtenerMarcasAsync(datos)
        End Function
        
        Public Function ObtenerSubMarcas(ByVal datos As DatosRequeridos) As ListSubMarca Implements ICotizadorLatino.ObtenerSubMarcas
            Return MyBase.Channel.ObtenerSubMarcas(datos)
        End Function
        
        Public Function ObtenerSubMarcasAsync(ByVal datos As DatosRequeridos) As System.Threading.Tasks.Task(Of ListSubMarca) Implements ICotizadorLatino.ObtenerSubMarcasAsync
            Return MyBase.Channel.ObtenerSubMarcasAsync(datos)
        End Function
        
        Public Function ObtenerDescripcionVehiculo(ByVal datos As DatosRequeridos) As ListVehiculo Implements ICotizadorLatino.ObtenerDescripcionVehiculo
            Return MyBase.Channel.ObtenerDescripcionVehiculo(datos)
        End Function
        
        Public Function ObtenerDescripcionVehiculoAsync(ByVal datos As DatosRequeridos) As System.Threading.Tasks.Task(Of ListVehiculo) Implements ICotizadorLatino.ObtenerDescripcionVehiculoAsync
            Return MyBase.Channel.ObtenerDescripcionVehiculoAsync(datos)
        End Function
        
        Public Function ObtenerCoberturas(ByVal datos As DatosRequeridos) As ListCoberturas Implements ICotizadorLatino.ObtenerCoberturas
            Return MyBase.Channel.ObtenerCoberturas(datos)
        End Function
        
        Public Function ObtenerCoberturasAsync(ByVal datos As DatosRequeridos) As System.Threading.Tasks.Task(Of ListCoberturas) Implements ICotizadorLatino.ObtenerCoberturasAsync
            Return MyBase.Channel.ObtenerCoberturasAsync(datos)
        End Function
        
        ''' <summary>
        ''' ObtenerColonias returns a bare Colonia array rather than a list wrapper type. The array
        ''' is returned as deserialized, so callers should be prepared for Nothing as well as for an
        ''' empty array.
        ''' </summary>
        Public Function ObtenerColonias(ByVal datosCP As DatosCP) As Colonia() Implements ICotizadorLatino.ObtenerColonias
            Return MyBase.Channel.ObtenerColonias(datosCP)
        End Function
        
        Public Function ObtenerColoniasAsync(ByVal datosCP As DatosCP) As System.Threading.Tasks.Task(Of Colonia()) Implements ICotizadorLatino.ObtenerColoniasAsync
            Return MyBase.Channel.ObtenerColoniasAsync(datosCP)
        End Function
        
        Public Function ObtenerDomicilioCU(ByVal cliente As DatosCliente) As ListDomicilio Implements ICotizadorLatino.ObtenerDomicilioCU
            Return MyBase.Channel.ObtenerDomicilioCU(cliente)
        End Function
        
        Public Function ObtenerDomicilioCUAsync(ByVal cliente As DatosCliente) As System.Threading.Tasks.Task(Of ListDomicilio) Implements ICotizadorLatino.ObtenerDomicilioCUAsync
            Return MyBase.Channel.ObtenerDomicilioCUAsync(cliente)
        End Function
        
        ''' <summary>
        ''' AgregarDomicilioCU answers with the same ListDomicilio type as ObtenerDomicilioCU, not
        ''' with a status object.
        ''' </summary>
        Public Function AgregarDomicilioCU(ByVal datosCliente As DatosCliente) As ListDomicilio Implements ICotizadorLatino.AgregarDomicilioCU
            Return MyBase.Channel.AgregarDomicilioCU(datosCliente)
        End Function
        
        Public Function AgregarDomicilioCUAsync(ByVal datosCliente As DatosCliente) As System.Threading.Tasks.Task(Of ListDomicilio) Implements ICotizadorLatino.AgregarDomicilioCUAsync
            Return MyBase.Channel.AgregarDomicilioCUAsync(datosCliente)
        End Function
    End Class
End Namespace
