' Declares the service contract for quoting. It covers catalog lookups (products, catalogs,
' discounts and models, brands, sub-brands, vehicle descriptions, coverages, and neighbourhoods by
' postal code), customer and address lookup or creation, and the Cotizar, Guardar and Emitir
' operations. Each operation is declared twice, once returning its reply directly and once
' returning a Task. Both copies carry the same Action and ReplyAction, so they map to one message
' exchange, and callers can choose a blocking or an awaitable call for each operation. Option
' Strict Off allows implicit narrowing conversions and late binding in this file.
Option Strict Off
Option Explicit On


Namespace LatCotiza
    
    ''' <summary>
    ''' Endpoint configuration names the contract by this ConfigurationName string. The interface
    ''' can be renamed in code, but this string and the configuration entry must stay equal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="LatCotiza.ICotizadorLatino")>  _
    Public Interface ICotizadorLatino
        
        ''' <summary>
        ''' Action is the SOAP action sent with the DatosCotizar request, and ReplyAction is the one
        ''' expected on the RespuestaCotizar reply; both must match the service exactly. The
        ''' parameter name becomes the request element name, so renaming datosCotizar changes the
        ''' message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/Cotizar", ReplyAction:="http://tempuri.org/ICotizadorLatino/CotizarResponse")>  _
        Function Cotizar(ByVal datosCotizar As DatosCotizar) As RespuestaCotizar
        
        ''' <summary>
        ''' Same Action and ReplyAction as Cotizar, so this is the awaitable form of that one
        ''' operation; the Task completes with the RespuestaCotizar or faults with the call's error.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/Cotizar", ReplyAction:="http://tempuri.org/ICotizadorLatino/CotizarResponse")>  _
        Function CotizarAsync(ByVal datosCotizar As DatosCotizar) As System.Threading.Tasks.Task(Of RespuestaCotizar)
        
        ''' <summary>
        ''' Guardar replies with Respuesta, the same reply type as Emitir, so both are read the same
        ''' way.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/Guardar", ReplyAction:="http://tempuri.org/ICotizadorLatino/GuardarResponse")>  _
        Function Guardar(ByVal datosGuardar As DatosGuardar) As Respuesta
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/Guardar", ReplyAction:="http://tempuri.org/ICotizadorLatino/GuardarResponse")>  _
        Function GuardarAsync(ByVal datosGuardar As DatosGuardar) As System.Threading.Tasks.Task(Of Respuesta)
        
        ''' <summary>
        ''' Takes the same DatosCliente type as AgregarCliente and the two address operations, but
        ''' replies with RespuestaObtenerCliente rather than RespuestaCliente.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerClientes", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerClientesResponse")>  _
        Function ObtenerClientes(ByVal cliente As DatosCliente) As RespuestaObtenerCliente
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerClientes", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerClientesResponse")>  _
        Function ObtenerClientesAsync(ByVal cliente As DatosCliente) As System.Threading.Tasks.Task(Of RespuestaObtenerCliente)
        
        ''' <summary>
        ''' Adding a customer replies with RespuestaCliente, a different type from the lookup reply
        ''' above.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/AgregarCliente", ReplyAction:="http://tempuri.org/ICotizadorLatino/AgregarClienteResponse")>  _
        Function AgregarCliente(ByVal datosCliente As DatosCliente) As RespuestaCliente
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/AgregarCliente", ReplyAction:="http://tempuri.org/ICotizadorLatino/AgregarClienteResponse")>  _
        Function AgregarClienteAsync(ByVal datosCliente As DatosCliente) As System.Threading.Tasks.Task(Of RespuestaCliente)
        
        ''' <summary>
        ''' Emitir has its own request type, DatosEmitir, and shares the Respuesta reply with
        ''' Guardar.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/Emitir", ReplyAction:="http://tempuri.org/ICotizadorLatino/EmitirResponse")>  _
        Function Emitir(ByVal datosEmitir As DatosEmitir) As Respuesta
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/Emitir", ReplyAction:="http://tempuri.org/ICotizadorLatino/EmitirResponse")>  _
        Function EmitirAsync(ByVal datosEmitir As DatosEmitir) As System.Threading.Tasks.Task(Of Respuesta)
        
        ''' <summary>
        ''' The only operation taking Credencial; the product list comes back wrapped in
        ''' ListProducto.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerProductos", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerProductosResponse")>  _
        Function ObtenerProductos(ByVal credenciales As Credencial) As ListProducto
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerProductos", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerProductosResponse")>  _
        Function ObtenerProductosAsync(ByVal credenciales As Credencial) As System.Threading.Tasks.Task(Of ListProducto)
        
        ''' <summary>
        ''' This lookup and the next five, through ObtenerCoberturas, all take DatosRequeridos, so
        ''' one request type is filled for each and the operation called decides which list is
        ''' returned.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerCatalogos", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerCatalogosResponse")>  _
        Function ObtenerCatalogos(ByVal datos As DatosRequeridos) As ListCatalogos
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerCatalogos", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerCatalogosResponse")>  _
        Function ObtenerCatalogosAsync(ByVal datos As DatosRequeridos) As System.Threading.Tasks.Task(Of ListCatalogos)
        
        ''' <summary>
        ''' Discounts and models arrive together in one ListDescuentosModelos reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerDescuentosYModelos", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerDescuentosYModelosResponse")>  _
        Function ObtenerDescuentosYModelos(ByVal datos As DatosRequeridos) As ListDescuentosModelos
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerDescuentosYModelos", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerDescuentosYModelosResponse")>  _
        Function ObtenerDescuentosYModelosAsync(ByVal datos As DatosRequeridos) As System.Threading.Tasks.Task(Of ListDescuentosModelos)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerMarcas", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerMarcasResponse")>  _
        Function ObtenerMarcas(ByVal datos As DatosRequeridos) As ListMarca
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerMarcas", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerMarcasResponse")>  _
        Function ObtenerMarcasAsync(ByVal datos As DatosRequeridos) As System.Threading.Tasks.Task(Of ListMarca)
        
        ''' <summary>
        ''' The taxi contract also has an ObtenerSubMarcas operation, with its own request and reply
        ''' types from that namespace.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerSubMarcas", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerSubMarcasResponse")>  _
        Function ObtenerSubMarcas(ByVal datos As DatosRequeridos) As ListSubMarca
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerSubMarcas", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerSubMarcasResponse")>  _
        Function ObtenerSubMarcasAsync(ByVal datos As DatosRequeridos) As System.Threading.Tasks.Task(Of ListSubMarca)
        
        ''' <summary>
        ''' Vehicle descriptions come back as ListVehiculo; the Async twin below shares these action
        ''' strings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerDescripcionVehiculo", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerDescripcionVehiculoResponse")>  _
        Function ObtenerDescripcionVehiculo(ByVal datos As DatosRequeridos) As ListVehiculo
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerDescripcionVehiculo", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerDescripcionVehiculoResponse")>  _
        Function ObtenerDescripcionVehiculoAsync(ByVal datos As DatosRequeridos) As System.Threading.Tasks.Task(Of ListVehiculo)
        
        ''' <summary>
        ''' The taxi contract declares an operation with the same name, but the two ListCoberturas
        ''' types belong to different namespaces and are not interchangeable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerCoberturas", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerCoberturasResponse")>  _
        Function ObtenerCoberturas(ByVal datos As DatosRequeridos) As ListCoberturas
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerCoberturas", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerCoberturasResponse")>  _
        Function ObtenerCoberturasAsync(ByVal datos As DatosRequeridos) As System.Threading.Tasks.Task(Of ListCoberturas)
        
        ''' <summary>
        ''' Returns a bare Colonia array instead of a List wrapper type. The taxi contract names the
        ''' same lookup ObtenerColonia, in the singular, so the Action strings differ between the
        ''' two services.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerColonias", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerColoniasResponse")>  _
        Function ObtenerColonias(ByVal datosCP As DatosCP) As Colonia()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerColonias", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerColoniasResponse")>  _
        Function ObtenerColoniasAsync(ByVal datosCP As DatosCP) As System.Threading.Tasks.Task(Of Colonia())
        
        ''' <summary>
        ''' ObtenerDomicilioCU and AgregarDomicilioCU both reply with ListDomicilio, so adding an
        ''' address also comes back as an address list.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerDomicilioCU", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerDomicilioCUResponse")>  _
        Function ObtenerDomicilioCU(ByVal cliente As DatosCliente) As ListDomicilio
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/ObtenerDomicilioCU", ReplyAction:="http://tempuri.org/ICotizadorLatino/ObtenerDomicilioCUResponse")>  _
        Function ObtenerDomicilioCUAsync(ByVal cliente As DatosCliente) As System.Threading.Tasks.Task(Of ListDomicilio)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/AgregarDomicilioCU", ReplyAction:="http://tempuri.org/ICotizadorLatino/AgregarDomicilioCUResponse")>  _
        Function AgregarDomicilioCU(ByVal datosCliente As DatosCliente) As ListDomicilio
        
        ''' <summary>
        ''' Awaitable AgregarDomicilioCU; because it shares the same Action, the service sees no
        ''' difference between the two forms.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorLatino/AgregarDomicilioCU", ReplyAction:="http://tempuri.org/ICotizadorLatino/AgregarDomicilioCUResponse")>  _
        Function AgregarDomicilioCUAsync(ByVal datosCliente As DatosCliente) As System.Threading.Tasks.Task(Of ListDomicilio)
        
    End Interface
    
    
End Namespace
