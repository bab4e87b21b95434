Option Strict On
Option Explicit On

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
        
        ''' <summary>
        ''' The request body carries only Negocio, Usuario and Clave. The answer comes back as text
        ''' in CategoriaResponseBody.CategoriaResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Categoria", ReplyAction:="*")>  _
        Function Categoria(ByVal request As CategoriaRequest) As CategoriaResponse
        
        ''' <summary>
        ''' Shares CategoriaRequest with the blocking Categoria call. A body that serializes for one
        ''' serializes identically for the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Categoria", ReplyAction:="*")>  _
        Function CategoriaAsync(ByVal request As CategoriaRequest) As System.Threading.Tasks.Task(Of CategoriaResponse)
        
        ''' <summary>
        ''' Of the catalog lookups, this is one of the few whose body holds more than Negocio and
        ''' credentials. It adds an Integer Estado between Negocio and Usuario.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/DelMun", ReplyAction:="*")>  _
        Function DelMun(ByVal request As DelMunRequest) As DelMunResponse
        
        ''' <summary>
        ''' Awaiting this Task gives a DelMunResponse whose DelMunResult may be Nothing when the
        ''' reply omits it, just as with DelMun.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/DelMun", ReplyAction:="*")>  _
        Function DelMunAsync(ByVal request As DelMunRequest) As System.Threading.Tasks.Task(Of DelMunResponse)
        
        ''' <summary>
        ''' Takes the same three request fields as Modelo and Categoria, so an EDOSRequestBody is
        ''' filled the same way. Only the action and element names differ.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/EDOS", ReplyAction:="*")>  _
        Function EDOS(ByVal request As EDOSRequest) As EDOSResponse
        
        ''' <summary>
        ''' Awaited counterpart of EDOS. A faulted Task rethrows when awaited, so callers wrap the
        ''' await rather than the method call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/EDOS", ReplyAction:="*")>  _
        Function EDOSAsync(ByVal request As EDOSRequest) As System.Threading.Tasks.Task(Of EDOSResponse)
        
        ''' <summary>
        ''' MarcaRequest wraps a MarcaRequestBody under a body element named Marca. The result is
        ''' read from MarcaResponseBody.MarcaResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Marca", ReplyAction:="*")>  _
        Function Marca(ByVal request As MarcaRequest) As MarcaResponse
        
        ''' <summary>
        ''' Paired with Marca on the same action. Either one can be used with a given MarcaRequest.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Marca", ReplyAction:="*")>  _
        Function MarcaAsync(ByVal request As MarcaRequest) As System.Threading.Tasks.Task(Of MarcaResponse)
        
        ''' <summary>
        ''' Its body sends Negocio, a String Marca, and Integer Modelo and Categoria, in that order,
        ''' before the credentials. All three non-string values are always written.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SubMarca", ReplyAction:="*")>  _
        Function SubMarca(ByVal request As SubMarcaRequest) As SubMarcaResponse
        
        ''' <summary>
        ''' Asynchronous form of SubMarca. The Task result carries SubMarcaResult as a String, or
        ''' Nothing when the service omits it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SubMarca", ReplyAction:="*")>  _
        Function SubMarcaAsync(ByVal request As SubMarcaRequest) As System.Threading.Tasks.Task(Of SubMarcaResponse)
        
        ''' <summary>
        ''' The body needs Marca as a String but Submarca as a Long. A SubMarca result handed on
        ''' here must be converted to the numeric type under Option Strict On.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Vehiculo", ReplyAction:="*")>  _
        Function Vehiculo(ByVal request As VehiculoRequest) As VehiculoResponse
        
        ''' <summary>
        ''' Same message types as Vehiculo, so the conversion of Submarca to Long happens before
        ''' either call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Vehiculo", ReplyAction:="*")>  _
        Function VehiculoAsync(ByVal request As VehiculoRequest) As System.Threading.Tasks.Task(Of VehiculoResponse)
        
        ''' <summary>
        ''' Request carries Negocio and the credentials only. The reply text is in
        ''' VigenciaResponseBody.VigenciaResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Vigencia", ReplyAction:="*")>  _
        Function Vigencia(ByVal request As VigenciaRequest) As VigenciaResponse
        
        ''' <summary>
        ''' Awaited version of Vigencia, sharing its action and both message classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Vigencia", ReplyAction:="*")>  _
        Function VigenciaAsync(ByVal request As VigenciaRequest) As System.Threading.Tasks.Task(Of VigenciaResponse)
        
        ''' <summary>
        ''' One of the catalog calls whose body is just Negocio, Usuario and Clave. FormaPagoResult
        ''' holds the returned string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/FormaPago", ReplyAction:="*")>  _
        Function FormaPago(ByVal request As FormaPagoRequest) As FormaPagoResponse
        
        ''' <summary>
        ''' FormaPago as a Task. It completes with the same FormaPagoResponse type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/FormaPago", ReplyAction:="*")>  _
        Function FormaPagoAsync(ByVal request As FormaPagoRequest) As System.Threading.Tasks.Task(Of FormaPagoResponse)
        
        ''' <summary>
        ''' The body has the same three-field shape as the other simple catalog calls.
        ''' TipoPersonaResult may be Nothing if the element is absent from the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TipoPersona", ReplyAction:="*")>  _
        Function TipoPersona(ByVal request As TipoPersonaRequest) As TipoPersonaResponse
        
        ''' <summary>
        ''' Asynchronous pair of TipoPersona on the same action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TipoPersona", ReplyAction:="*")>  _
        Function TipoPersonaAsync(ByVal request As TipoPersonaRequest) As System.Threading.Tasks.Task(Of TipoPersonaResponse)
        
        ''' <summary>
        ''' Request and response mirror the other three-field lookups. The element names are
        ''' Nacionalidad and NacionalidadResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Nacionalidad", ReplyAction:="*")>  _
        Function Nacionalidad(ByVal request As NacionalidadRequest) As NacionalidadResponse
        
        ''' <summary>
        ''' Task-returning form of Nacionalidad, sharing its message classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Nacionalidad", ReplyAction:="*")>  _
        Function NacionalidadAsync(ByVal request As NacionalidadRequest) As System.Threading.Tasks.Task(Of NacionalidadResponse)
        
        ''' <summary>
        ''' Sends Negocio, Usuario and Clave under an Identificacion element. Text comes back in
        ''' IdentificacionResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Identificacion", ReplyAction:="*")>  _
        Function Identificacion(ByVal request As IdentificacionRequest) As IdentificacionResponse
        
        ''' <summary>
        ''' Asynchronous counterpart of Identificacion.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Identificacion", ReplyAction:="*")>  _
        Function IdentificacionAsync(ByVal request As IdentificacionRequest) As System.Threading.Tasks.Task(Of IdentificacionResponse)
        
        ''' <summary>
        ''' Same body shape as the other simple lookups. OcupacionResult carries the reply text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Ocupacion", ReplyAction:="*")>  _
        Function Ocupacion(ByVal request As OcupacionRequest) As OcupacionResponse
        
        ''' <summary>
        ''' Awaited version of Ocupacion on the same action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Ocupacion", ReplyAction:="*")>  _
        Function OcupacionAsync(ByVal request As OcupacionRequest) As System.Threading.Tasks.Task(Of OcupacionResponse)
        
        ''' <summary>
        ''' BancosRequestBody carries Negocio and credentials. The answer is the String
        ''' BancosResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Bancos", ReplyAction:="*")>  _
        Function Bancos(ByVal request As BancosRequest) As BancosResponse
        
        ''' <summary>
        ''' Task form of Bancos, sharing its message types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Bancos", ReplyAction:="*")>  _
        Function BancosAsync(ByVal request As BancosRequest) As System.Threading.Tasks.Task(Of BancosResponse)
        
        ''' <summary>
        ''' Sends the usual three fields under a Color element. ColorResult holds the reply string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Color", ReplyAction:="*")>  _
        Function Color(ByVal request As ColorRequest) As ColorResponse
        
        ''' <summary>
        ''' Asynchronous pair of Color. Awaiting it yields the same ColorResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Color", ReplyAction:="*")>  _
        Function ColorAsync(ByVal request As ColorRequest) As System.Threading.Tasks.Task(Of ColorResponse)
        
        ''' <summary>
        ''' CodigoPostalRequest wraps a CodigoPostalRequestBody under a CodigoPostal element. The
        ''' reply is read from CodigoPostalResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CodigoPostal", ReplyAction:="*")>  _
        Function CodigoPostal(ByVal request As CodigoPostalRequest) As CodigoPostalResponse
        
        ''' <summary>
        ''' Same action and message types as CodigoPostal, returned as a Task.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CodigoPostal", ReplyAction:="*")>  _
        Function CodigoPostalAsync(ByVal request As CodigoPostalRequest) As System.Threading.Tasks.Task(Of CodigoPostalResponse)
        
        ''' <summary>
        ''' The body puts Estado, Ciudad and CP before Negocio and the credentials, an order unlike
        ''' the other lookups. Filling a ColoniaRequestBody by copying another body's layout would
        ''' not match.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Colonia", ReplyAction:="*")>  _
        Function Colonia(ByVal request As ColoniaRequest) As ColoniaResponse
        
        ''' <summary>
        ''' Asynchronous counterpart of Colonia with the same field order on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Colonia", ReplyAction:="*")>  _
        Function ColoniaAsync(ByVal request As ColoniaRequest) As System.Threading.Tasks.Task(Of ColoniaResponse)
        
        ''' <summary>
        ''' Has its own action and request and response classes. The reply string is in
        ''' ValidaSerieResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ValidaSerie", ReplyAction:="*")>  _
        Function ValidaSerie(ByVal request As ValidaSerieRequest) As ValidaSerieResponse
        
        ''' <summary>
        ''' Awaited form of ValidaSerie, sharing its message classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ValidaSerie", ReplyAction:="*")>  _
        Function ValidaSerieAsync(ByVal request As ValidaSerieRequest) As System.Threading.Tasks.Task(Of ValidaSerieResponse)
        
        ''' <summary>
        ''' Simple three-field lookup under a GiroEmpresa element. GiroEmpresaResult carries the
        ''' answer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GiroEmpresa", ReplyAction:="*")>  _
        Function GiroEmpresa(ByVal request As GiroEmpresaRequest) As GiroEmpresaResponse
        
        ''' <summary>
        ''' Task form of GiroEmpresa on the same action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GiroEmpresa", ReplyAction:="*")>  _
        Function GiroEmpresaAsync(ByVal request As GiroEmpresaRequest) As System.Threading.Tasks.Task(Of GiroEmpresaResponse)
        
        ''' <summary>
        ''' The only operation here whose response body holds an XElement instead of a String.
        ''' Callers read the result with LINQ to XML rather than parse text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CalculaValor", ReplyAction:="*")>  _
        Function CalculaValor(ByVal request As CalculaValorRequest) As CalculaValorResponse
        
        ''' <summary>
        ''' Asynchronous pair of CalculaValor. The awaited response exposes the same XElement
        ''' result.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CalculaValor", ReplyAction:="*")>  _
        Function CalculaValorAsync(ByVal request As CalculaValorRequest) As System.Threading.Tasks.Task(Of CalculaValorResponse)
        
        ''' <summary>
        ''' The body sends Negocio, a ModeloMin and ModeloMax pair and Categ before the credentials.
        ''' The result is the String CatVehResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CatVeh", ReplyAction:="*")>  _
        Function CatVeh(ByVal request As CatVehRequest) As CatVehResponse
        
        ''' <summary>
        ''' Task form of CatVeh, sharing its action and message classes.
        ''' </summary>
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
        
        ''' <summary>
        ''' Written on the wire as the text Emision. The value 1 only matters when the enum is
        ''' compared or stored as Integer inside this process.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Emision = 1
        
        ''' <summary>
        ''' Goes out by name as Impresion. Reordering members changes the numbers but not the
        ''' serialized text.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Impresion = 2
        
        ''' <summary>
        ''' This member names a transaction kind passed inside a Transaccion request. It is separate
        ''' from the ValidaSerie operation of the contract, which has its own action and message
        ''' types.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ValidaSerie = 3
        
        ''' <summary>
        ''' Serialized as the name Lista. A received name is matched case by case against these
        ''' member names.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Lista = 4
        
        ''' <summary>
        ''' Sent as Consulta. Its number 5 is not seen by the service.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Consulta = 5
        
        ''' <summary>
        ''' Sent as Recibos. Renaming this member without the service doing the same breaks both
        ''' sending and receiving this value.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Recibos = 6
        
        ''' <summary>
        ''' Serializing a value with no member here, such as 8 cast to this type, throws at send
        ''' time instead of reaching the service.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CalculaValor = 7
    End Enum
    ''' <summary>
    ''' Unwrapped message contract, so the SOAP body holds one element named Transaccion containing
    ''' the serialized TransaccionRequestBody. That element takes the place a wrapper would. Body is
    ''' set before calling Transaccion or TransaccionAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class TransaccionRequest
        
        ''' <summary>
        ''' The element name and namespace here must match what the service expects for this
        ''' operation. Changing either changes the body element the service receives.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Transaccion", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As TransaccionRequestBody
    End Class
    
    ''' <summary>
    ''' On reply, the body element named TransaccionResponse is read into Body. Because the contract
    ''' is unwrapped, no extra outer element surrounds it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class TransaccionResponse
        
        ''' <summary>
        ''' The name must equal the element the service replies with for Body to be read from it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="TransaccionResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As TransaccionResponseBody
    End Class
    
    ''' <summary>
    ''' Holds the service's answer as a single String. Interpreting that text is left to the caller.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class TransaccionResponseBody
        
        ''' <summary>
        ''' With EmitDefaultValue off, a Nothing result is left out when written. An absent element
        ''' on reading leaves the field Nothing, so callers test for Nothing before using it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public TransaccionResult As String
    End Class
    
    ''' <summary>
    ''' Written as the children of the Modelo element in Order 0, 1, 2. Element names come from the
    ''' field names, so renaming a field renames what the service receives.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ModeloRequestBody
        
        ''' <summary>
        ''' Long without EmitDefaultValue off is always written, so an unset Negocio goes out as 0
        ''' rather than being dropped.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' Omitted from the message entirely while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Order 2 places Clave after Usuario. Swapping Order values changes element order, which
        ''' an order-sensitive reader on the service side may not accept.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Unwrapped request for Modelo. Its single body member supplies the Modelo element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ModeloRequest
        
        ''' <summary>
        ''' The element is named Modelo in the service namespace, and the request body's fields are
        ''' serialized inside it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Modelo", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As ModeloRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for Modelo and ModeloAsync. Body is filled from the ModeloResponse element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ModeloResponse
        
        ''' <summary>
        ''' This name must equal the reply element for the body to be read.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ModeloResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As ModeloResponseBody
    End Class
    
    ''' <summary>
    ''' Carries the Modelo answer as one String.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ModeloResponseBody
        
        ''' <summary>
        ''' Nothing when the service sends no ModeloResult element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ModeloResult As String
    End Class
    
    ''' <summary>
    ''' Same three-member layout as ModeloRequestBody, serialized under the Categoria element
    ''' instead.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CategoriaRequestBody
        
        ''' <summary>
        ''' Always emitted. A Negocio of 0 is sent as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' Dropped from the message when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Last element of the body, after Usuario.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for Categoria. Body must be assigned before the call.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CategoriaRequest
        
        ''' <summary>
        ''' Body element named Categoria in the service namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Categoria", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CategoriaRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for Categoria and CategoriaAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CategoriaResponse
        
        ''' <summary>
        ''' Read from the CategoriaResponse element of the reply body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CategoriaResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CategoriaResponseBody
    End Class
    
    ''' <summary>
    ''' Wraps the one String the Categoria operation returns.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CategoriaResponseBody
        
        ''' <summary>
        ''' Left Nothing when the reply lacks this element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public CategoriaResult As String
    End Class
    
    ''' <summary>
    ''' Four members in Order 0 to 3. Estado sits between Negocio and the credentials, so the
    ''' credentials here are Order 2 and 3 instead of 1 and 2.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class DelMunRequestBody
        
        ''' <summary>
        ''' Always written, even when 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' Integer here, while ColoniaRequestBody declares Estado as Long. Copying a Colonia value
        ''' into this field needs CInt under Option Strict On, which throws OverflowException above
        ''' 2,147,483,647.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Estado As Integer
        
        ''' <summary>
        ''' Omitted while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Order 3 makes Clave the final element of DelMun.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for DelMun. The element is named DelMun.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class DelMunRequest
        
        ''' <summary>
        ''' Carries the DelMunRequestBody as the DelMun element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DelMun", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As DelMunRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for DelMun and DelMunAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class DelMunResponse
        
        ''' <summary>
        ''' Filled from the DelMunResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DelMunResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As DelMunResponseBody
    End Class
    
    ''' <summary>
    ''' Holds the DelMun answer text.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class DelMunResponseBody
        
        ''' <summary>
        ''' Nothing if the reply omits DelMunResult.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public DelMunResult As String
    End Class
    
    ''' <summary>
    ''' Same Negocio, Usuario, Clave layout as the other simple lookups, under the EDOS element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class EDOSRequestBody
        
        ''' <summary>
        ''' Emitted even at its default of 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' Left out while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Final element, Order 2.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for EDOS and EDOSAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class EDOSRequest
        
        ''' <summary>
        ''' Body element named EDOS, matching the operation's action name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="EDOS", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As EDOSRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for EDOS.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class EDOSResponse
        
        ''' <summary>
        ''' Read from the EDOSResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="EDOSResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As EDOSResponseBody
    End Class
    
    ''' <summary>
    ''' Holds the EDOS reply string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class EDOSResponseBody
        
        ''' <summary>
        ''' Nothing when the service sends no EDOSResult element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public EDOSResult As String
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body element Marca holds a MarcaRequestBody.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class MarcaRequest
        
        ''' <summary>
        ''' The element name Marca also names a String field in SubMarcaRequestBody and
        ''' VehiculoRequestBody, but here it names the whole request body element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Marca", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As MarcaRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for Marca and MarcaAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class MarcaResponse
        
        ''' <summary>
        ''' Filled from the MarcaResponse element of the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="MarcaResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As MarcaResponseBody
    End Class
    
    ''' <summary>
    ''' Wraps the single String Marca returns.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class MarcaResponseBody
        
        ''' <summary>
        ''' Nothing when the reply omits MarcaResult.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public MarcaResult As String
    End Class
    
    ''' <summary>
    ''' Six members in Order 0 to 5: Negocio, Marca, Modelo, Categoria, Usuario, Clave. All Integer
    ''' and Long members are written even when zero.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SubMarcaRequestBody
        
        ''' <summary>
        ''' Always sent, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' A String, unlike Vehiculo's numeric Submarca. Omitted when Nothing, so the service then
        ''' sees no Marca element at all.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Marca As String
        
        ''' <summary>
        ''' Integer, so the range is up to 2,147,483,647. Order 2 here, whereas VehiculoRequestBody
        ''' gives its Modelo Order 3.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Modelo As Integer
        
        ''' <summary>
        ''' Written even when 0. CatVehRequestBody names its similar member Categ, so the two
        ''' element names differ.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Categoria As Integer
        
        ''' <summary>
        ''' Dropped while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Last of the six elements.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for SubMarca. Its body element is named SubMarca.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SubMarcaRequest
        
        ''' <summary>
        ''' SubMarcaRequestBody is serialized inside the SubMarca element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SubMarca", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As SubMarcaRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for SubMarca and SubMarcaAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SubMarcaResponse
        
        ''' <summary>
        ''' Read from the SubMarcaResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SubMarcaResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As SubMarcaResponseBody
    End Class
    
    ''' <summary>
    ''' Carries the SubMarca answer as text.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SubMarcaResponseBody
        
        ''' <summary>
        ''' Nothing when the reply lacks SubMarcaResult.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SubMarcaResult As String
    End Class
    
    ''' <summary>
    ''' Order 0 to 5: Negocio, Marca, Submarca, Modelo, Usuario, Clave. This differs from
    ''' SubMarcaRequestBody, which has Categoria where this has Submarca.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class VehiculoRequestBody
        
        ''' <summary>
        ''' Sent even when 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' String, omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Marca As String
        
        ''' <summary>
        ''' Long, so a value such as 3,000,000,000 fits here though it would overflow an Integer
        ''' field. Always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Submarca As Long
        
        ''' <summary>
        ''' Integer at Order 3, after Submarca.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Modelo As Integer
        
        ''' <summary>
        ''' Dropped while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Final element of Vehiculo.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for Vehiculo and VehiculoAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class VehiculoRequest
        
        ''' <summary>
        ''' Body element named Vehiculo.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Vehiculo", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As VehiculoRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for Vehiculo.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class VehiculoResponse
        
        ''' <summary>
        ''' Filled from the VehiculoResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="VehiculoResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As VehiculoResponseBody
    End Class
    
    ''' <summary>
    ''' Holds the Vehiculo reply string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class VehiculoResponseBody
        
        ''' <summary>
        ''' Nothing when the reply omits VehiculoResult.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public VehiculoResult As String
    End Class
    
    ''' <summary>
    ''' Three-member body of Negocio, Usuario and Clave, serialized under Vigencia.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class VigenciaRequestBody
        
        ''' <summary>
        ''' Always emitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' Left out while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Order 2, the last element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for Vigencia.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class VigenciaRequest
        
        ''' <summary>
        ''' Body element named Vigencia in the service namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Vigencia", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As VigenciaRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for Vigencia and VigenciaAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class VigenciaResponse
        
        ''' <summary>
        ''' Read from the VigenciaResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="VigenciaResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As VigenciaResponseBody
    End Class
    
    ''' <summary>
    ''' Wraps the Vigencia answer string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class VigenciaResponseBody
        
        ''' <summary>
        ''' Nothing when the service leaves it out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public VigenciaResult As String
    End Class
    
    ''' <summary>
    ''' Same three-field layout, serialized under the FormaPago element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class FormaPagoRequestBody
        
        ''' <summary>
        ''' Written even at 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' Omitted while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Last element of FormaPago.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for FormaPago.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class FormaPagoRequest
        
        ''' <summary>
        ''' Body element named FormaPago.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FormaPago", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As FormaPagoRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for FormaPago and FormaPagoAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class FormaPagoResponse
        
        ''' <summary>
        ''' Filled from FormaPagoResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FormaPagoResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As FormaPagoResponseBody
    End Class
    
    ''' <summary>
    ''' Holds the FormaPago reply string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class FormaPagoResponseBody
        
        ''' <summary>
        ''' Nothing when the reply lacks this element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public FormaPagoResult As String
    End Class
    
    ''' <summary>
    ''' Three members under the TipoPersona element, in the usual Negocio, Usuario, Clave order.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class TipoPersonaRequestBody
        
        ''' <summary>
        ''' Always emitted, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' Left out while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Final element, Order 2.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for TipoPersona.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class TipoPersonaRequest
        
        ''' <summary>
        ''' Body element named TipoPersona.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="TipoPersona", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As TipoPersonaRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for TipoPersona and TipoPersonaAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class TipoPersonaResponse
        
        ''' <summary>
        ''' Read from the TipoPersonaResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="TipoPersonaResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As TipoPersonaResponseBody
    End Class
    
    ''' <summary>
    ''' Carries the TipoPersona answer string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class TipoPersonaResponseBody
        
        ''' <summary>
        ''' Nothing when absent from the reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public TipoPersonaResult As String
    End Class
    
    ''' <summary>
    ''' Same three-field shape, sent under Nacionalidad.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class NacionalidadRequestBody
        
        ''' <summary>
        ''' Sent even when 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' Omitted while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Last element of Nacionalidad.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for Nacionalidad.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class NacionalidadRequest
        
        ''' <summary>
        ''' Body element named Nacionalidad.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Nacionalidad", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As NacionalidadRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for Nacionalidad and NacionalidadAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class NacionalidadResponse
        
        ''' <summary>
        ''' Filled from NacionalidadResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="NacionalidadResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As NacionalidadResponseBody
    End Class
    
    ''' <summary>
    ''' Holds the Nacionalidad reply string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class NacionalidadResponseBody
        
        ''' <summary>
        ''' Nothing if the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public NacionalidadResult As String
    End Class
    
    ''' <summary>
    ''' Negocio, Usuario and Clave under the Identificacion element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class IdentificacionRequestBody
        
        ''' <summary>
        ''' Always written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' Dropped while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Order 2, final element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for Identificacion.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IdentificacionRequest
        
        ''' <summary>
        ''' Body element named Identificacion.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Identificacion", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As IdentificacionRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for Identificacion and IdentificacionAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IdentificacionResponse
        
        ''' <summary>
        ''' Read from IdentificacionResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IdentificacionResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As IdentificacionResponseBody
    End Class
    
    ''' <summary>
    ''' Carries the Identificacion reply string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class IdentificacionResponseBody
        
        ''' <summary>
        ''' Nothing when not present in the reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IdentificacionResult As String
    End Class
    
    ''' <summary>
    ''' Three-field body under the Ocupacion element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class OcupacionRequestBody
        
        ''' <summary>
        ''' Emitted even at 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' Left out while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Last element of Ocupacion.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for Ocupacion.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class OcupacionRequest
        
        ''' <summary>
        ''' Body element named Ocupacion.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Ocupacion", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As OcupacionRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for Ocupacion and OcupacionAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class OcupacionResponse
        
        ''' <summary>
        ''' Filled from OcupacionResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="OcupacionResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As OcupacionResponseBody
    End Class
    
    ''' <summary>
    ''' Holds the Ocupacion reply string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class OcupacionResponseBody
        
        ''' <summary>
        ''' Nothing when the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public OcupacionResult As String
    End Class
    
    ''' <summary>
    ''' Three-field body under Bancos.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class BancosRequestBody
        
        ''' <summary>
        ''' Always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' Omitted while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Final element, Order 2.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for Bancos.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class BancosRequest
        
        ''' <summary>
        ''' Body element named Bancos.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Bancos", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As BancosRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for Bancos and BancosAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class BancosResponse
        
        ''' <summary>
        ''' Read from BancosResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="BancosResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As BancosResponseBody
    End Class
    
    ''' <summary>
    ''' Holds the Bancos reply string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class BancosResponseBody
        
        ''' <summary>
        ''' Nothing when missing from the reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public BancosResult As String
    End Class
    
    ''' <summary>
    ''' Three-field body under the Color element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ColorRequestBody
        
        ''' <summary>
        ''' Sent even when 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' Dropped while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Last element of Color.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for Color.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ColorRequest
        
        ''' <summary>
        ''' Body element named Color.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Color", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As ColorRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for Color and ColorAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ColorResponse
        
        ''' <summary>
        ''' Filled from ColorResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ColorResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As ColorResponseBody
    End Class
    
    ''' <summary>
    ''' Holds the Color reply string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ColorResponseBody
        
        ''' <summary>
        ''' Nothing when absent from the reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ColorResult As String
    End Class
    
    ''' <summary>
    ''' Request message for CodigoPostal. Its body element CodigoPostal wraps a
    ''' CodigoPostalRequestBody.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CodigoPostalRequest
        
        ''' <summary>
        ''' Element name CodigoPostal in the service namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CodigoPostal", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CodigoPostalRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for CodigoPostal and CodigoPostalAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CodigoPostalResponse
        
        ''' <summary>
        ''' Read from CodigoPostalResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CodigoPostalResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CodigoPostalResponseBody
    End Class
    
    ''' <summary>
    ''' Carries the CodigoPostal reply string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CodigoPostalResponseBody
        
        ''' <summary>
        ''' Nothing when the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public CodigoPostalResult As String
    End Class
    
    ''' <summary>
    ''' Order 0 to 5 runs Estado, Ciudad, CP, Negocio, Usuario, Clave. This is the only body shown
    ''' where Negocio is not first.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ColoniaRequestBody
        
        ''' <summary>
        ''' Long at Order 0, always written, whereas DelMunRequestBody's Estado is an Integer.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Estado As Long
        
        ''' <summary>
        ''' Long, emitted even when 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Ciudad As Long
        
        ''' <summary>
        ''' Kept as a String, so a code such as 01000 keeps its leading zero, which a numeric field
        ''' would reduce to 1000. Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public CP As String
        
        ''' <summary>
        ''' Order 3 here, after CP, rather than first as in the other bodies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' Dropped while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Final of the six elements.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for Colonia and ColoniaAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ColoniaRequest
        
        ''' <summary>
        ''' Body element named Colonia.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Colonia", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As ColoniaRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for Colonia.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ColoniaResponse
        
        ''' <summary>
        ''' Filled from ColoniaResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ColoniaResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As ColoniaResponseBody
    End Class
    
    ''' <summary>
    ''' Holds the Colonia reply string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ColoniaResponseBody
        
        ''' <summary>
        ''' Nothing when missing from the reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ColoniaResult As String
    End Class
    
    ''' <summary>
    ''' Request message for ValidaSerie. Its body element ValidaSerie wraps a
    ''' ValidaSerieRequestBody.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ValidaSerieRequest
        
        ''' <summary>
        ''' Element name ValidaSerie, the same text as a TipoTransaccion member name but a separate
        ''' element of a separate operation.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ValidaSerie", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As ValidaSerieRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for ValidaSerie and ValidaSerieAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ValidaSerieResponse
        
        ''' <summary>
        ''' Read from ValidaSerieResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ValidaSerieResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As ValidaSerieResponseBody
    End Class
    
    ''' <summary>
    ''' Carries the ValidaSerie reply string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ValidaSerieResponseBody
        
        ''' <summary>
        ''' Nothing when the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ValidaSerieResult As String
    End Class
    
    ''' <summary>
    ''' Three-field body under the GiroEmpresa element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GiroEmpresaRequestBody
        
        ''' <summary>
        ''' Always emitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' Omitted while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Last element, Order 2.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for GiroEmpresa.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GiroEmpresaRequest
        
        ''' <summary>
        ''' Body element named GiroEmpresa.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GiroEmpresa", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As GiroEmpresaRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for GiroEmpresa and GiroEmpresaAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GiroEmpresaResponse
        
        ''' <summary>
        ''' Filled from GiroEmpresaResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GiroEmpresaResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As GiroEmpresaResponseBody
    End Class
    
    ''' <summary>
    ''' Holds the GiroEmpresa reply string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GiroEmpresaResponseBody
        
        ''' <summary>
        ''' Nothing when absent from the reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GiroEmpresaResult As String
    End Class
    
    ''' <summary>
    ''' Request message for CalculaValor. Its body element CalculaValor wraps a
    ''' CalculaValorRequestBody.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CalculaValorRequest
        
        ''' <summary>
        ''' Element name CalculaValor, matching the TipoTransaccion member of the same name only in
        ''' text.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CalculaValor", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CalculaValorRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for CalculaValor and CalculaValorAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CalculaValorResponse
        
        ''' <summary>
        ''' Read from CalculaValorResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CalculaValorResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CalculaValorResponseBody
    End Class
    
    ''' <summary>
    ''' Unlike every other response body here, it holds XML rather than a String.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CalculaValorResponseBody
        
        ''' <summary>
        ''' The member element's content is read into an XElement, so the caller walks it with LINQ
        ''' to XML instead of parsing text. It stays Nothing when the reply has no
        ''' CalculaValorResult.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public CalculaValorResult As System.Xml.Linq.XElement
    End Class
    
    ''' <summary>
    ''' Order 0 to 5: Negocio, ModeloMin, ModeloMax, Categ, Usuario, Clave.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CatVehRequestBody
        
        ''' <summary>
        ''' Always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        ''' <summary>
        ''' Always sent, even when 0. Nothing here compares it with ModeloMax, so a ModeloMin of
        ''' 2015 with a ModeloMax of 2010 goes out unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public ModeloMin As Integer
        
        ''' <summary>
        ''' Integer at Order 2, written even at 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public ModeloMax As Integer
        
        ''' <summary>
        ''' The element is named Categ, unlike the Categoria member of SubMarcaRequestBody, so the
        ''' names on the wire differ.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Categ As Integer
        
        ''' <summary>
        ''' Dropped while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Usuario As String
        
        ''' <summary>
        ''' Final element of CatVeh.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Clave As String
            End Class
    
    ''' <summary>
    ''' Request message for CatVeh and CatVehAsync.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CatVehRequest
        
        ''' <summary>
        ''' Body element named CatVeh.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CatVeh", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CatVehRequestBody
    End Class
    
    ''' <summary>
    ''' Reply message for CatVeh.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CatVehResponse
        
        ''' <summary>
        ''' Filled from CatVehResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CatVehResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CatVehResponseBody
    End Class
    
    ''' <summary>
    ''' Holds the CatVeh reply string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CatVehResponseBody
        
        ''' <summary>
        ''' Nothing when the reply omits CatVehResult.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public CatVehResult As String
    End Class
    
End Namespace
