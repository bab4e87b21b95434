Namespace LatCotizaTax
    
    ''' <summary>
    ''' Typed WCF client for ICotizadorTaxis. Each operation hands its data contract to the channel
    ''' as it is.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class CotizadorTaxisClient
        Inherits System.ServiceModel.ClientBase(Of ICotizadorTaxis)
        Implements ICotizadorTaxis
        
        ''' <summary>
        ''' The parameterless constructor reads the client endpoint for ICotizadorTaxis from the
        ''' application configuration. WCF throws InvalidOperationException if no such endpoint, or
        ''' more than one, is configured.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects the configured endpoint whose name matches. Both the binding and the address
        ''' come from that entry.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named endpoint's binding and behaviors but sends to remoteAddress instead of
        ''' the configured address. The string must parse as an absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the endpoint with no configuration file. The binding and address come entirely
        ''' from the arguments.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Every operation goes through MyBase.Channel, which the base class creates and opens on
        ''' first use. A communication failure can leave the client Faulted; after that, further
        ''' calls on this instance throw and a new client is needed.
        ''' </summary>
        Public Function ObtenerProductos(ByVal credenciales As Credenciales) As ListProductos Implements ICotizadorTaxis.ObtenerProductos
            Return MyBase.Channel.ObtenerProductos(credenciales)
        End Function
        
        ''' <summary>
        ''' Returns the channel's Task directly. The method does not wait for the reply, which
        ''' arrives when the task completes.
        ''' </summary>
        Public Function ObtenerProductosAsync(ByVal credenciales As Credenciales) As System.Threading.Tasks.Task(Of ListProductos) Implements ICotizadorTaxis.ObtenerProductosAsync
            Return MyBase.Channel.ObtenerProductosAsync(credenciales)
        End Function
        
        ''' <summary>
        ''' ObtenerCatalogos takes the same DatosEntrada type as the other catalog calls, under the
        ''' parameter name getEstados. The argument is passed along unchanged.
        ''' </summary>
        Public Function ObtenerCatalogos(ByVal getEstados As DatosEntrada) As ListCatalogos Implements ICotizadorTaxis.ObtenerCatalogos
            Return MyBase.Channel.ObtenerCatalogos(getEstados)
        End Function
        
        Public Function ObtenerCatalogosAsync(ByVal getEstados As DatosEntrada) As System.Threading.Tasks.Task(Of ListCatalogos) Implements ICotizadorTaxis.ObtenerCatalogosAsync
            Return MyBase.Channel.ObtenerCatalogosAsync(getEstados)
        End Function
        
        ''' <summary>
        ''' The returned ListPaquetes declares no members, so the packages the service sends can be
        ''' reached only through its ExtensionData.
        ''' </summary>
        Public Function ObtenerPaquetes(ByVal getCatalogos As DatosEntrada) As ListPaquetes Implements ICotizadorTaxis.ObtenerPaquetes
            Return MyBase.Channel.ObtenerPaquetes(getCatalogos)
        End Function
        
        Public Function ObtenerPaquetesAsync(ByVal getCatalogos As DatosEntrada) As System.Threading.Tasks.Task(Of ListPaquetes) Implements ICotizadorTaxis.ObtenerPaquetesAsync
            Return MyBase.Channel.ObtenerPaquetesAsync(getCatalogos)
        End Function
        
        ''' <summary>
        ''' ListTipoPaquetes also declares no members, so its content lives only in ExtensionData.
        ''' </summary>
        Public Function ObtenerTipoPaquete(ByVal getCatalogos As DatosEntrada) As ListTipoPaquetes Implements ICotizadorTaxis.ObtenerTipoPaquete
            Return MyBase.Channel.ObtenerTipoPaquete(getCatalogos)
        End Function
        
        Public Function ObtenerTipoPaqueteAsync(ByVal getCatalogos As DatosEntrada) As System.Threading.Tasks.Task(Of ListTipoPaquetes) Implements ICotizadorTaxis.ObtenerTipoPaqueteAsync
            Return MyBase.Channel.ObtenerTipoPaqueteAsync(getCatalogos)
        End Function
        
        Public Function ObtenerModelosYServicios(ByVal getCatalogos As DatosEntrada) As ListModelosYservicios Implements ICotizadorTaxis.ObtenerModelosYServicios
            Return MyBase.Channel.ObtenerModelosYServicios(getCatalogos)
        End Function
        
        Public Function ObtenerModelosYServiciosAsync(ByVal getCatalogos As DatosEntrada) As System.Threading.Tasks.Task(Of ListModelosYservicios) Implements ICotizadorTaxis.ObtenerModelosYServiciosAsync
            Return MyBase.Channel.ObtenerModelosYServiciosAsync(getCatalogos)
        End Function
        
        Public Function ObtenerAgentes(ByVal getCatalogos As DatosEntrada) As ListAgentes Implements ICotizadorTaxis.ObtenerAgentes
            Return MyBase.Channel.ObtenerAgentes(getCatalogos)
        End Function
        
        Public Function ObtenerAgentesAsync(ByVal getCatalogos As DatosEntrada) As System.Threading.Tasks.Task(Of ListAgentes) Implements ICotizadorTaxis.ObtenerAgentesAsync
            Return MyBase.Channel.ObtenerAgentesAsync(getCatalogos)
        End Function
        
        Public Function ObtenerSubMarcas(ByVal getCatalogos As DatosEntrada) As ListSubMarcas Implements ICotizadorTaxis.ObtenerSubMarcas
            Return MyBase.Channel.ObtenerSubMarcas(getCatalogos)
        End Function
        
        Public Function ObtenerSubMarcasAsync(ByVal getCatalogos As DatosEntrada) As System.Threading.Tasks.Task(Of ListSubMarcas) Implements ICotizadorTaxis.ObtenerSubMarcasAsync
            Return MyBase.Channel.ObtenerSubMarcasAsync(getCatalogos)
        End Function
        
        Public Function ObtenerCatalogosVehiculo(ByVal getCatalogos As DatosEntrada) As CatalogosVehiculo Implements ICotizadorTaxis.ObtenerCatalogosVehiculo
            Return MyBase.Channel.ObtenerCatalogosVehiculo(getCatalogos)
        End Function
        
        Public Function ObtenerCatalogosVehiculoAsync(ByVal getCatalogos As DatosEntrada) As System.Threading.Tasks.Task(Of CatalogosVehiculo) Implements ICotizadorTaxis.ObtenerCatalogosVehiculoAsync
            Return MyBase.Channel.ObtenerCatalogosVehiculoAsync(getCatalogos)
        End Function
        
        Public Function ObtenerCoberturas(ByVal getCatalogos As DatosEntrada) As ListCoberturas Implements ICotizadorTaxis.ObtenerCoberturas
            Return MyBase.Channel.ObtenerCoberturas(getCatalogos)
        End Function
        
        Public Function ObtenerCoberturasAsync(ByVal getCatalogos As DatosEntrada) As System.Threading.Tasks.Task(Of ListCoberturas) Implements ICotizadorTaxis.ObtenerCoberturasAsync
            Return MyBase.Channel.ObtenerCoberturasAsync(getCatalogos)
        End Function
        
        ''' <summary>
        ''' Cotizar takes DatosEntrada, the same request type as the catalog operations, not the
        ''' DatosCotizar contract of LatCotiza. The service decides which fields a quote needs.
        ''' </summary>
        Public Function Cotizar(ByVal getCotizar As DatosEntrada) As RespuestaCotizar Implements ICotizadorTaxis.Cotizar
            Return MyBase.Channel.Cotizar(getCotizar)
        End Function
        
        Public Function CotizarAsync(ByVal getCotizar As DatosEntrada) As System.Threading.Tasks.Task(Of RespuestaCotizar) Implements ICotizadorTaxis.CotizarAsync
            Return MyBase.Channel.CotizarAsync(getCotizar)
        End Function
        
        ''' <summary>
        ''' Guardar and Emitir both answer with the same Respuesta type.
        ''' </summary>
        Public Function Guardar(ByVal getGuardar As DatosGuardar) As Respuesta Implements ICotizadorTaxis.Guardar
            Return MyBase.Channel.Guardar(getGuardar)
        End Function
        
        Public Function GuardarAsync(ByVal getGuardar As DatosGuardar) As System.Threading.Tasks.Task(Of Respuesta) Implements ICotizadorTaxis.GuardarAsync
            Return MyBase.Channel.GuardarAsync(getGuardar)
        End Function
        
        ''' <summary>
        ''' ObtenerClientes, ObtenerDomicilioCU, AgregarDomicilioCU and AgregarCliente all send a
        ''' DatosCliente. Only the operation called tells them apart.
        ''' </summary>
        Public Function ObtenerClientes(ByVal cliente As DatosCliente) As RespuestaObtenerCliente Implements ICotizadorTaxis.ObtenerClientes
            Return MyBase.Channel.ObtenerClientes(cliente)
        End Function
        
        Public Function ObtenerClientesAsync(ByVal cliente As DatosCliente) As System.Threading.Tasks.Task(Of RespuestaObtenerCliente) Implements ICotizadorTaxis.ObtenerClientesAsync
            Return MyBase.Channel.ObtenerClientesAsync(cliente)
        End Function
        
        Public Function ObtenerDomicilioCU(ByVal cliente As DatosCliente) As ListDomicilio Implements ICotizadorTaxis.ObtenerDomicilioCU
            Return MyBase.Channel.ObtenerDomicilioCU(cliente)
        End Function
        
        Public Function ObtenerDomicilioCUAsync(ByVal cliente As DatosCliente) As System.Threading.Tasks.Task(Of ListDomicilio) Implements ICotizadorTaxis.ObtenerDomicilioCUAsync
            Return MyBase.Channel.ObtenerDomicilioCUAsync(cliente)
        End Function
        
        ''' <summary>
        ''' Returns a ListDomicilio, the same type as ObtenerDomicilioCU, rather than a single
        ''' address.
        ''' </summary>
        Public Function AgregarDomicilioCU(ByVal datosCliente As DatosCliente) As ListDomicilio Implements ICotizadorTaxis.AgregarDomicilioCU
            Return MyBase.Channel.AgregarDomicilioCU(datosCliente)
        End Function
        
        Public Function AgregarDomicilioCUAsync(ByVal datosCliente As DatosCliente) As System.Threading.Tasks.Task(Of ListDomicilio) Implements ICotizadorTaxis.AgregarDomicilioCUAsync
            Return MyBase.Channel.AgregarDomicilioCUAsync(datosCliente)
        End Function
        
        ''' <summary>
        ''' ObtenerColonia is the only operation here whose reply is a bare array, Colonia(),
        ''' instead of a wrapper contract.
        ''' </summary>
        Public Function ObtenerColonia(ByVal datosCP As DatosCP) As Colonia() Implements ICotizadorTaxis.ObtenerColonia
            Return MyBase.Channel.ObtenerColonia(datosCP)
        End Function
        
        Public Function ObtenerColoniaAsync(ByVal datosCP As DatosCP) As System.Threading.Tasks.Task(Of Colonia()) Implements ICotizadorTaxis.ObtenerColoniaAsync
            Return MyBase.Channel.ObtenerColoniaAsync(datosCP)
        End Function
        
        Public Function AgregarCliente(ByVal datosRequeridosCliente As DatosCliente) As RespuestaCliente Implements ICotizadorTaxis.AgregarCliente
            Return MyBase.Channel.AgregarCliente(datosRequeridosCliente)
        End Function
        
        Public Function AgregarClienteAsync(ByVal datosRequeridosCliente As DatosCliente) As System.Threading.Tasks.Task(Of RespuestaCliente) Implements ICotizadorTaxis.AgregarClienteAsync
            Return MyBase.Channel.AgregarClienteAsync(datosRequeridosCliente)
        End Function
        
        ''' <summary>
        ''' DatosEmitir carries IDCotizacionWCF and NumeroCotizacion as plain strings. This method
        ''' neither obtains nor checks them, so the caller's values are sent unchanged.
        ''' </summary>
        Public Function Emitir(ByVal datosEmitir As DatosEmitir) As Respuesta Implements ICotizadorTaxis.Emitir
            Return MyBase.Channel.Emitir(datosEmitir)
        End Function
        
        ''' <summary>
        ''' Calling Emitir and EmitirAsync with the same DatosEmitir sends two separate requests.
        ''' Nothing here makes one call depend on the other.
        ''' </summary>
        Public Function EmitirAsync(ByVal datosEmitir As DatosEmitir) As System.Threading.Tasks.Task(Of Respuesta) Implements ICotizadorTaxis.EmitirAsync
            Return MyBase.Channel.EmitirAsync(datosEmitir)
        End Function
    End Class
End Namespace
