Option Strict On
Option Explicit On

Imports System
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Threading.Tasks


Namespace anaCotiza
    
    ''' <summary>
    ''' ConfigurationName "anaCotiza.ServiceSoap" is the key the endpoint configuration uses for
    ''' this contract. Renaming the interface does not change it, but editing this string does.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="anaCotiza.ServiceSoap")>  _
    Public Interface ServiceSoap
        
        ''' <summary>
        ''' The Action value is sent as the SOAP action of the request and selects the service
        ''' method. ReplyAction "*" makes the client accept the response whatever reply action it
        ''' carries, so replies are matched to requests by the call itself rather than by action
        ''' header.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Transaccion", ReplyAction:="*")>  _
        Function Transaccion(ByVal request As TransaccionRequest) As TransaccionResponse
        
        ''' <summary>
        ''' Each Async method below reuses the Action of the synchronous method above it, which
        ''' makes them one operation on the wire. The returned Task completes with the same response
        ''' type, or faults with the exception the synchronous call would throw.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Transaccion", ReplyAction:="*")>  _
        Function TransaccionAsync(ByVal request As TransaccionRequest) As System.Threading.Tasks.Task(Of TransaccionResponse)
        
        ''' <summary>
        ''' The catalog operations from here on all take a wrapped Request type and return a wrapped
        ''' Response type. Adding a parameter means changing those message classes, not this
        ''' signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Modelo", ReplyAction:="*")>  _
        Function Modelo(ByVal request As ModeloRequest) As ModeloResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Modelo", ReplyAction:="*")>  _
        Function ModeloAsync(ByVal request As ModeloRequest) As System.Threading.Tasks.Task(Of ModeloResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Categoria", ReplyAction:="*")>  _
        Function Categoria(ByVal request As CategoriaRequest) As CategoriaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Categoria", ReplyAction:="*")>  _
        Function CategoriaAsync(ByVal request As CategoriaRequest) As System.Threading.Tasks.Task(Of CategoriaResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/DelMun", ReplyAction:="*")>  _
        Function DelMun(ByVal request As DelMunRequest) As DelMunResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/DelMun", ReplyAction:="*")>  _
        Function DelMunAsync(ByVal request As DelMunRequest) As System.Threading.Tasks.Task(Of DelMunResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/EDOS", ReplyAction:="*")>  _
        Function EDOS(ByVal request As EDOSRequest) As EDOSResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/EDOS", ReplyAction:="*")>  _
        Function EDOSAsync(ByVal request As EDOSRequest) As System.Threading.Tasks.Task(Of EDOSResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Marca", ReplyAction:="*")>  _
        Function Marca(ByVal request As MarcaRequest) As MarcaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Marca", ReplyAction:="*")>  _
        Function MarcaAsync(ByVal request As MarcaRequest) As System.Threading.Tasks.Task(Of MarcaResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SubMarca", ReplyAction:="*")>  _
        Function SubMarca(ByVal request As SubMarcaRequest) As SubMarcaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SubMarca", ReplyAction:="*")>  _
        Function SubMarcaAsync(ByVal request As SubMarcaRequest) As System.Threading.Tasks.Task(Of SubMarcaResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Vehiculo", ReplyAction:="*")>  _
        Function Vehiculo(ByVal request As VehiculoRequest) As VehiculoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Vehiculo", ReplyAction:="*")>  _
        Function VehiculoAsync(ByVal request As VehiculoRequest) As System.Threading.Tasks.Task(Of VehiculoResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Vigencia", ReplyAction:="*")>  _
        Function Vigencia(ByVal request As VigenciaRequest) As VigenciaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Vigencia", ReplyAction:="*")>  _
        Function VigenciaAsync(ByVal request As VigenciaRequest) As System.Threading.Tasks.Task(Of VigenciaResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/FormaPago", ReplyAction:="*")>  _
        Function FormaPago(ByVal request As FormaPagoRequest) As FormaPagoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/FormaPago", ReplyAction:="*")>  _
        Function FormaPagoAsync(ByVal request As FormaPagoRequest) As System.Threading.Tasks.Task(Of FormaPagoResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TipoPersona", ReplyAction:="*")>  _
        Function TipoPersona(ByVal request As TipoPersonaRequest) As TipoPersonaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TipoPersona", ReplyAction:="*")>  _
        Function TipoPersonaAsync(ByVal request As TipoPersonaRequest) As System.Threading.Tasks.Task(Of TipoPersonaResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Nacionalidad", ReplyAction:="*")>  _
        Function Nacionalidad(ByVal request As NacionalidadRequest) As NacionalidadResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Nacionalidad", ReplyAction:="*")>  _
        Function NacionalidadAsync(ByVal request As NacionalidadRequest) As System.Threading.Tasks.Task(Of NacionalidadResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Identificacion", ReplyAction:="*")>  _
        Function Identificacion(ByVal request As IdentificacionRequest) As IdentificacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Identificacion", ReplyAction:="*")>  _
        Function IdentificacionAsync(ByVal request As IdentificacionRequest) As System.Threading.Tasks.Task(Of IdentificacionResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Ocupacion", ReplyAction:="*")>  _
        Function Ocupacion(ByVal request As OcupacionRequest) As OcupacionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Ocupacion", ReplyAction:="*")>  _
        Function OcupacionAsync(ByVal request As OcupacionRequest) As System.Threading.Tasks.Task(Of OcupacionResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Bancos", ReplyAction:="*")>  _
        Function Bancos(ByVal request As BancosRequest) As BancosResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Bancos", ReplyAction:="*")>  _
        Function BancosAsync(ByVal request As BancosRequest) As System.Threading.Tasks.Task(Of BancosResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Color", ReplyAction:="*")>  _
        Function Color(ByVal request As ColorRequest) As ColorResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Color", ReplyAction:="*")>  _
        Function ColorAsync(ByVal request As ColorRequest) As System.Threading.Tasks.Task(Of ColorResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CodigoPostal", ReplyAction:="*")>  _
        Function CodigoPostal(ByVal request As CodigoPostalRequest) As CodigoPostalResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CodigoPostal", ReplyAction:="*")>  _
        Function CodigoPostalAsync(ByVal request As CodigoPostalRequest) As System.Threading.Tasks.Task(Of CodigoPostalResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Colonia", ReplyAction:="*")>  _
        Function Colonia(ByVal request As ColoniaRequest) As ColoniaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Colonia", ReplyAction:="*")>  _
        Function ColoniaAsync(ByVal request As ColoniaRequest) As System.Threading.Tasks.Task(Of ColoniaResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ValidaSerie", ReplyAction:="*")>  _
        Function ValidaSerie(ByVal request As ValidaSerieRequest) As ValidaSerieResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ValidaSerie", ReplyAction:="*")>  _
        Function ValidaSerieAsync(ByVal request As ValidaSerieRequest) As System.Threading.Tasks.Task(Of ValidaSerieResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GiroEmpresa", ReplyAction:="*")>  _
        Function GiroEmpresa(ByVal request As GiroEmpresaRequest) As GiroEmpresaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GiroEmpresa", ReplyAction:="*")>  _
        Function GiroEmpresaAsync(ByVal request As GiroEmpresaRequest) As System.Threading.Tasks.Task(Of GiroEmpresaResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CalculaValor", ReplyAction:="*")>  _
        Function CalculaValor(ByVal request As CalculaValorRequest) As CalculaValorResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CalculaValor", ReplyAction:="*")>  _
        Function CalculaValorAsync(ByVal request As CalculaValorRequest) As System.Threading.Tasks.Task(Of CalculaValorResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CatVeh", ReplyAction:="*")>  _
        Function CatVeh(ByVal request As CatVehRequest) As CatVehResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CatVeh", ReplyAction:="*")>  _
        Function CatVehAsync(ByVal request As CatVehRequest) As System.Threading.Tasks.Task(Of CatVehResponse)
    End Interface
    
    ''' <summary>
    ''' DataContractSerializer writes these members by name, not by number. Renaming a member
    ''' changes what goes on the wire, while the numeric values only matter inside this process. A
    ''' name received from the service that has no member here makes deserialization throw, so any
    ''' new transaction type needs a member before the service can send it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TipoTransaccion", [Namespace]:="http://tempuri.org/")>  _
    Public Enum TipoTransaccion As Integer
        
        ''' <summary>
        ''' Zero is the default of this enum, so a request field of this type left unset is sent as
        ''' Cotizacion rather than being omitted.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Cotizacion = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Emision = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Impresion = 2
        
        ''' <summary>
        ''' This member names a transaction kind passed inside a Transaccion request. It is separate
        ''' from the ValidaSerie operation of the contract, which has its own action and message
        ''' types.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ValidaSerie = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Lista = 4
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Consulta = 5
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Recibos = 6
        
        ''' <summary>
        ''' Serializing a value with no member here, such as 8 cast to this type, throws at send
        ''' time instead of reaching the service.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CalculaValor = 7
    End Enum
End Namespace
