' Declares the service contract for taxi quoting. It covers lookups for products, catalogs,
' packages, package types, models and services, agents, sub-brands, vehicle catalogs and
' coverages, along with Cotizar, Guardar, customer and address operations, neighbourhood lookup by
' postal code, and Emitir. As in the other quoting contract, every operation has a direct form and
' a Task-returning form with identical Action and ReplyAction, so both send the same message. Most
' lookups, and Cotizar itself, take the single DatosEntrada request type, and the operation called
' decides what comes back. The types belong to the LatCotizaTax namespace, so same-named types
' from LatCotiza cannot be passed here.
Option Strict Off
Option Explicit On

Namespace LatCotizaTax
    
    ''' <summary>
    ''' ConfigurationName is the string that endpoint configuration uses to find this contract; it
    ''' must match the configuration entry exactly, whatever the interface is called.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="LatCotizaTax.ICotizadorTaxis")>  _
    Public Interface ICotizadorTaxis
        
        ''' <summary>
        ''' Takes Credenciales, in the plural, where the other quoting contract takes Credencial;
        ''' the two are distinct types. The parameter name also names the request element, so
        ''' renaming it changes the message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerProductos", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerProductosResponse")>  _
        Function ObtenerProductos(ByVal credenciales As Credenciales) As ListProductos
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerProductos", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerProductosResponse")>  _
        Function ObtenerProductosAsync(ByVal credenciales As Credenciales) As System.Threading.Tasks.Task(Of ListProductos)
        
        ''' <summary>
        ''' The parameter is called getEstados only here, while the following lookups call theirs
        ''' getCatalogos; since each name is written into the request body, each must stay as
        ''' declared.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerCatalogos", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerCatalogosResponse")>  _
        Function ObtenerCatalogos(ByVal getEstados As DatosEntrada) As ListCatalogos
        
        ''' <summary>
        ''' Awaitable ObtenerCatalogos; keeping getEstados as the parameter name keeps its message
        ''' identical to the direct form.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerCatalogos", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerCatalogosResponse")>  _
        Function ObtenerCatalogosAsync(ByVal getEstados As DatosEntrada) As System.Threading.Tasks.Task(Of ListCatalogos)
        
        ''' <summary>
        ''' Packages and package types come from separate calls, ObtenerPaquetes and
        ''' ObtenerTipoPaquete, each with its own list reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerPaquetes", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerPaquetesResponse")>  _
        Function ObtenerPaquetes(ByVal getCatalogos As DatosEntrada) As ListPaquetes
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerPaquetes", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerPaquetesResponse")>  _
        Function ObtenerPaquetesAsync(ByVal getCatalogos As DatosEntrada) As System.Threading.Tasks.Task(Of ListPaquetes)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerTipoPaquete", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerTipoPaqueteResponse")>  _
        Function ObtenerTipoPaquete(ByVal getCatalogos As DatosEntrada) As ListTipoPaquetes
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerTipoPaquete", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerTipoPaqueteResponse")>  _
        Function ObtenerTipoPaqueteAsync(ByVal getCatalogos As DatosEntrada) As System.Threading.Tasks.Task(Of ListTipoPaquetes)
        
        ''' <summary>
        ''' Models and services arrive together in ListModelosYservicios, one reply for both.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerModelosYServicios", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerModelosYServiciosResponse")>  _
        Function ObtenerModelosYServicios(ByVal getCatalogos As DatosEntrada) As ListModelosYservicios
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerModelosYServicios", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerModelosYServiciosResponse")>  _
        Function ObtenerModelosYServiciosAsync(ByVal getCatalogos As DatosEntrada) As System.Threading.Tasks.Task(Of ListModelosYservicios)
        
        ''' <summary>
        ''' Agent list, requested with the same DatosEntrada as the surrounding lookups.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerAgentes", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerAgentesResponse")>  _
        Function ObtenerAgentes(ByVal getCatalogos As DatosEntrada) As ListAgentes
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerAgentes", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerAgentesResponse")>  _
        Function ObtenerAgentesAsync(ByVal getCatalogos As DatosEntrada) As System.Threading.Tasks.Task(Of ListAgentes)
        
        ''' <summary>
        ''' Sub-brands come back as ListSubMarcas, in the plural, a different type from ListSubMarca
        ''' in the other quoting contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerSubMarcas", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerSubMarcasResponse")>  _
        Function ObtenerSubMarcas(ByVal getCatalogos As DatosEntrada) As ListSubMarcas
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerSubMarcas", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerSubMarcasResponse")>  _
        Function ObtenerSubMarcasAsync(ByVal getCatalogos As DatosEntrada) As System.Threading.Tasks.Task(Of ListSubMarcas)
        
        ''' <summary>
        ''' The reply type CatalogosVehiculo has no List prefix, unlike the other lookups here.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerCatalogosVehiculo", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerCatalogosVehiculoResponse")>  _
        Function ObtenerCatalogosVehiculo(ByVal getCatalogos As DatosEntrada) As CatalogosVehiculo
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerCatalogosVehiculo", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerCatalogosVehiculoResponse")>  _
        Function ObtenerCatalogosVehiculoAsync(ByVal getCatalogos As DatosEntrada) As System.Threading.Tasks.Task(Of CatalogosVehiculo)
        
        ''' <summary>
        ''' The other contract has an operation with the same name, but the Action strings differ by
        ''' contract name, so the two are different message exchanges.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerCoberturas", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerCoberturasResponse")>  _
        Function ObtenerCoberturas(ByVal getCatalogos As DatosEntrada) As ListCoberturas
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerCoberturas", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerCoberturasResponse")>  _
        Function ObtenerCoberturasAsync(ByVal getCatalogos As DatosEntrada) As System.Threading.Tasks.Task(Of ListCoberturas)
        
        ''' <summary>
        ''' Cotizar here takes DatosEntrada, the same type as the lookups, where the other contract
        ''' uses a dedicated DatosCotizar; the reply is this namespace's RespuestaCotizar.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/Cotizar", ReplyAction:="http://tempuri.org/ICotizadorTaxis/CotizarResponse")>  _
        Function Cotizar(ByVal getCotizar As DatosEntrada) As RespuestaCotizar
        
        ''' <summary>
        ''' Same Action and ReplyAction as Cotizar; the Task completes with the RespuestaCotizar.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/Cotizar", ReplyAction:="http://tempuri.org/ICotizadorTaxis/CotizarResponse")>  _
        Function CotizarAsync(ByVal getCotizar As DatosEntrada) As System.Threading.Tasks.Task(Of RespuestaCotizar)
        
        ''' <summary>
        ''' Guardar takes DatosGuardar and, like Emitir, replies with the general Respuesta type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/Guardar", ReplyAction:="http://tempuri.org/ICotizadorTaxis/GuardarResponse")>  _
        Function Guardar(ByVal getGuardar As DatosGuardar) As Respuesta
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/Guardar", ReplyAction:="http://tempuri.org/ICotizadorTaxis/GuardarResponse")>  _
        Function GuardarAsync(ByVal getGuardar As DatosGuardar) As System.Threading.Tasks.Task(Of Respuesta)
        
        ''' <summary>
        ''' Customer lookup and the two address operations below all take DatosCliente; the lookup
        ''' replies with RespuestaObtenerCliente.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerClientes", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerClientesResponse")>  _
        Function ObtenerClientes(ByVal cliente As DatosCliente) As RespuestaObtenerCliente
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerClientes", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerClientesResponse")>  _
        Function ObtenerClientesAsync(ByVal cliente As DatosCliente) As System.Threading.Tasks.Task(Of RespuestaObtenerCliente)
        
        ''' <summary>
        ''' Reads a customer's addresses; AgregarDomicilioCU returns the same ListDomicilio type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerDomicilioCU", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerDomicilioCUResponse")>  _
        Function ObtenerDomicilioCU(ByVal cliente As DatosCliente) As ListDomicilio
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerDomicilioCU", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerDomicilioCUResponse")>  _
        Function ObtenerDomicilioCUAsync(ByVal cliente As DatosCliente) As System.Threading.Tasks.Task(Of ListDomicilio)
        
        ''' <summary>
        ''' Adding an address also replies with ListDomicilio, not with a single address or a status
        ''' reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/AgregarDomicilioCU", ReplyAction:="http://tempuri.org/ICotizadorTaxis/AgregarDomicilioCUResponse")>  _
        Function AgregarDomicilioCU(ByVal datosCliente As DatosCliente) As ListDomicilio
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/AgregarDomicilioCU", ReplyAction:="http://tempuri.org/ICotizadorTaxis/AgregarDomicilioCUResponse")>  _
        Function AgregarDomicilioCUAsync(ByVal datosCliente As DatosCliente) As System.Threading.Tasks.Task(Of ListDomicilio)
        
        ''' <summary>
        ''' Named ObtenerColonia, in the singular, where the other contract has ObtenerColonias; the
        ''' reply is a bare Colonia array rather than a List wrapper.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerColonia", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerColoniaResponse")>  _
        Function ObtenerColonia(ByVal datosCP As DatosCP) As Colonia()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/ObtenerColonia", ReplyAction:="http://tempuri.org/ICotizadorTaxis/ObtenerColoniaResponse")>  _
        Function ObtenerColoniaAsync(ByVal datosCP As DatosCP) As System.Threading.Tasks.Task(Of Colonia())
        
        ''' <summary>
        ''' The parameter is named datosRequeridosCliente, unlike datosCliente in the other
        ''' contract. That name becomes the request element, so the element name differs from the
        ''' other contract's.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/AgregarCliente", ReplyAction:="http://tempuri.org/ICotizadorTaxis/AgregarClienteResponse")>  _
        Function AgregarCliente(ByVal datosRequeridosCliente As DatosCliente) As RespuestaCliente
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/AgregarCliente", ReplyAction:="http://tempuri.org/ICotizadorTaxis/AgregarClienteResponse")>  _
        Function AgregarClienteAsync(ByVal datosRequeridosCliente As DatosCliente) As System.Threading.Tasks.Task(Of RespuestaCliente)
        
        ''' <summary>
        ''' Emitir takes DatosEmitir and shares the Respuesta reply with Guardar.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/Emitir", ReplyAction:="http://tempuri.org/ICotizadorTaxis/EmitirResponse")>  _
        Function Emitir(ByVal datosEmitir As DatosEmitir) As Respuesta
        
        ''' <summary>
        ''' Awaitable Emitir with the same Action and ReplyAction, so the service sees one operation
        ''' either way.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICotizadorTaxis/Emitir", ReplyAction:="http://tempuri.org/ICotizadorTaxis/EmitirResponse")>  _
        Function EmitirAsync(ByVal datosEmitir As DatosEmitir) As System.Threading.Tasks.Task(Of Respuesta)
        
    End Interface
    
    
End Namespace
