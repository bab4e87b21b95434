Namespace gCotiza
    
    ''' <summary>
    ''' Client contract for the quoting service. The Namespace value is the XML namespace written
    ''' into every request body and used to read every reply, so it must match the service's schema
    ''' exactly. The client endpoint's contract attribute in the config file must equal the
    ''' ConfigurationName string, so renaming the interface does not break the endpoint but editing
    ''' that string does.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP", ConfigurationName:="gCotiza.CotizadorGNPSoap")>  _
    Public Interface CotizadorGNPSoap
        
        ''' <summary>
        ''' Each operation is a pair that shares one Action: a blocking member and a Task member.
        ''' WCF treats the pair as one operation, so their Action strings, parameter names,
        ''' parameter types and parameter order must stay identical. ReplyAction "*" means no
        ''' specific action is required on the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/RecuperaDatosVehiculo", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function RecuperaDatosVehiculo(ByVal Tarifa As String, ByVal ClaveVehiculo As String, ByVal modelo As String) As System.Xml.XmlNode
        
        ''' <summary>
        ''' The Task member carries no serializer attribute of its own and relies on being paired
        ''' with the blocking member by this Action. If the two drift apart, they stop being one
        ''' operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/RecuperaDatosVehiculo", ReplyAction:="*")>  _
        Function RecuperaDatosVehiculoAsync(ByVal Tarifa As String, ByVal ClaveVehiculo As String, ByVal modelo As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' XmlSerializerFormat makes messages use XmlSerializer rather than the data contract
        ''' serializer. SupportFaults lets SOAP fault details be read with the same serializer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ObtenerCatalogo", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ObtenerCatalogo(ByVal mixml As String) As System.Xml.XmlNode
        
        ''' <summary>
        ''' The operation name on the wire comes from the method name with the Async suffix dropped.
        ''' This member and ObtenerCatalogo therefore map to one operation called ObtenerCatalogo,
        ''' and renaming only one of them splits the pair.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ObtenerCatalogo", ReplyAction:="*")>  _
        Function ObtenerCatalogoAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' Cotizar sends its single string as the text of a mixml element inside a Cotizar request
        ''' wrapper. Any XML in that string is escaped as character data rather than sent as child
        ''' elements, so the service has to parse it from text itself.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/Cotizar", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Cotizar(ByVal mixml As String) As System.Xml.XmlNode
        
        ''' <summary>
        ''' The returned Task completes when the reply arrives; communication errors and SOAP faults
        ''' are raised only when the Task is awaited or its result is read.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/Cotizar", ReplyAction:="*")>  _
        Function CotizarAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' Emitir returns the reply payload as an XmlNode, not as a typed object, so callers read
        ''' results by navigating that node. The node belongs to the document the serializer
        ''' created, so it must go through ImportNode before being added to another XmlDocument.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/Emitir", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Emitir(ByVal mixml As String) As System.Xml.XmlNode
        
        ''' <summary>
        ''' The blocking Emitir holds the calling thread until the reply arrives or the binding's
        ''' send timeout expires. This Task member releases the thread while it waits, which matters
        ''' when it is called from a UI or request-handling thread.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/Emitir", ReplyAction:="*")>  _
        Function EmitirAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' Unlike most operations in this contract, DisponibilidadInfo returns String. If the
        ''' service puts markup in that string, the caller receives it unparsed and must load it
        ''' into an XmlDocument itself before reading elements from it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/DisponibilidadInfo", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function DisponibilidadInfo(ByVal mixml As String) As String
        
        ''' <summary>
        ''' The Task result type must stay String to match the blocking member. Changing the return
        ''' type of only one of them leaves the pair with mismatched signatures for the same Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/DisponibilidadInfo", ReplyAction:="*")>  _
        Function DisponibilidadInfoAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Parameter names become XML element names in the request, and XML names are
        ''' case-sensitive. The mixml used here and the miXml used in the other contract are
        ''' therefore different elements, and renaming a parameter changes what the service
        ''' receives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/Imprimir", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Imprimir(ByVal mixml As String) As System.Xml.XmlNode
        
        ''' <summary>
        ''' Awaiting this Task gives the same XmlNode that Imprimir returns directly; the reply is
        ''' read in full before the result is available.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/Imprimir", ReplyAction:="*")>  _
        Function ImprimirAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' Consultas has the same shape as Cotizar and Emitir: one string in, one XmlNode out. The
        ''' client serializer only escapes mixml and never checks its content, so malformed input
        ''' still reaches the service, and any error comes back as a fault.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/Consultas", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Consultas(ByVal mixml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/Consultas", ReplyAction:="*")>  _
        Function ConsultasAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' No operation in either contract is marked IsOneWay. Cancelacion, like every other call
        ''' here, waits for a reply even when the caller ignores the returned node.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/Cancelacion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Cancelacion(ByVal mixml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/Cancelacion", ReplyAction:="*")>  _
        Function CancelacionAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' SubCot takes two strings, which are written in parameter order as sibling elements
        ''' inside the request wrapper: xmlCot first, then Key. Swapping the parameters in the
        ''' signature swaps the element order that the service's schema expects.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/SubCot", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function SubCot(ByVal xmlCot As String, ByVal Key As String) As String
        
        ''' <summary>
        ''' The Task member must keep the same parameter names xmlCot and Key. When it is called,
        ''' its own names are the element names that go on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/SubCot", ReplyAction:="*")>  _
        Function SubCotAsync(ByVal xmlCot As String, ByVal Key As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' SubEmit differs from SubCot in its first parameter name, xmlEmit, and in returning
        ''' XmlNode instead of String. Code that handles both replies cannot share one result type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/SubEmit", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function SubEmit(ByVal xmlEmit As String, ByVal Key As String) As System.Xml.XmlNode
        
        ''' <summary>
        ''' The Task member's result type is XmlNode, matching SubEmit and not SubCot, even though
        ''' the two operations take the same kind of parameters.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/SubEmit", ReplyAction:="*")>  _
        Function SubEmitAsync(ByVal xmlEmit As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' PagoGPay returns String, like DisponibilidadInfo and SubCot, so its reply is taken as
        ''' the text of the result element. Callers that want structured data must parse that text
        ''' themselves.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/PagoGPay", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function PagoGPay(ByVal mixml As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/PagoGPay", ReplyAction:="*")>  _
        Function PagoGPayAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Whatever structure the service puts in the XmlNode result arrives as is. XmlSerializer
        ''' does not validate it against a schema, so callers should confirm that the elements they
        ''' read are present before using them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ComisionAgente", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ComisionAgente(ByVal mixml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ComisionAgente", ReplyAction:="*")>  _
        Function ComisionAgenteAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' Each Action is the contract namespace followed by the operation name, and it is sent as
        ''' the SOAP action of the request. The service's action string for the same operation must
        ''' match it exactly, including case.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/EnviaComparativo", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function EnviaComparativo(ByVal mixml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/EnviaComparativo", ReplyAction:="*")>  _
        Function EnviaComparativoAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' EnviaDocumentos returns Boolean. XmlSerializer reads the reply as xsd:boolean, accepting
        ''' true, false, 1 and 0, and raises an error during deserialization for any other text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/EnviaDocumentos", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function EnviaDocumentos(ByVal mixml As String) As Boolean
        
        ''' <summary>
        ''' Awaiting this Task yields the same Boolean. If the value cannot be read, the await
        ''' throws an exception instead of returning False.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/EnviaDocumentos", ReplyAction:="*")>  _
        Function EnviaDocumentosAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of Boolean)
        
        ''' <summary>
        ''' BuscaPersona uses strXML as its element name, while Cotizar uses mixml, even though both
        ''' carry one string. A request body built for one operation therefore does not match the
        ''' other's element names.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/BuscaPersona", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function BuscaPersona(ByVal strXML As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/BuscaPersona", ReplyAction:="*")>  _
        Function BuscaPersonaAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' BuscaAgente has the same strXML-in, XmlNode-out shape as BuscaPersona. The two are
        ''' separate operations that differ only in their Action strings and wrapper names.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/BuscaAgente", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function BuscaAgente(ByVal strXML As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/BuscaAgente", ReplyAction:="*")>  _
        Function BuscaAgenteAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' Operations whose names share a prefix are not linked by this contract. Each call is
        ''' independent, and any order required between calls is left to the caller and the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/BuscaMailAgente", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function BuscaMailAgente(ByVal strXML As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/BuscaMailAgente", ReplyAction:="*")>  _
        Function BuscaMailAgenteAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' subEmitLocal starts with a lowercase s in both its method name and its Action, while
        ''' SubEmit is capitalised. Because names are case-sensitive on the wire, changing the
        ''' casing would address a different or nonexistent operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/subEmitLocal", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function subEmitLocal(ByVal strXML As String, ByVal Key As String) As System.Xml.XmlNode
        
        ''' <summary>
        ''' The Async name keeps the lowercase s as well, so it still pairs with subEmitLocal once
        ''' the suffix is dropped.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/subEmitLocal", ReplyAction:="*")>  _
        Function subEmitLocalAsync(ByVal strXML As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' EnvioDiferido takes strXML and then Key. CalculaDescVol, ValidacionFF and PoblaPolizas
        ''' use the same two-element request, but each targets its own Action, so they cannot stand
        ''' in for one another.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/EnvioDiferido", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function EnvioDiferido(ByVal strXML As String, ByVal Key As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/EnvioDiferido", ReplyAction:="*")>  _
        Function EnvioDiferidoAsync(ByVal strXML As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' Any numbers in the reply arrive as text inside the returned node. Converting them to
        ''' numeric types is left entirely to the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/CalculaDescVol", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CalculaDescVol(ByVal strXML As String, ByVal Key As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/CalculaDescVol", ReplyAction:="*")>  _
        Function CalculaDescVolAsync(ByVal strXML As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' Only SOAP faults become exceptions. An outcome that the service reports inside the
        ''' returned node is not turned into an exception by this contract, so the caller must
        ''' inspect the node.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ValidacionFF", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ValidacionFF(ByVal strXML As String, ByVal Key As String) As System.Xml.XmlNode
        
        ''' <summary>
        ''' A fault raised for ValidacionFF reaches the caller through this Task when it is awaited,
        ''' the same way it would through the blocking call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ValidacionFF", ReplyAction:="*")>  _
        Function ValidacionFFAsync(ByVal strXML As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' No operation sets a timeout of its own. GenerarLote, like every other call, is limited
        ''' only by the binding's send timeout in configuration, and a TimeoutException is thrown
        ''' when that limit passes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/GenerarLote", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GenerarLote(ByVal mixml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/GenerarLote", ReplyAction:="*")>  _
        Function GenerarLoteAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' The CL suffix is part of both the Action and the wrapper name of BuscaPersonaCL. It
        ''' therefore reaches a different service operation from BuscaPersona, even though the
        ''' parameters are identical.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/BuscaPersonaCL", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function BuscaPersonaCL(ByVal strXML As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/BuscaPersonaCL", ReplyAction:="*")>  _
        Function BuscaPersonaCLAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' ActualizaPersona is request-reply. If the call times out on the client, the service may
        ''' still have applied the change; the client only knows that no reply arrived in time.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ActualizaPersona", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ActualizaPersona(ByVal strXML As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ActualizaPersona", ReplyAction:="*")>  _
        Function ActualizaPersonaAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' ActualizaPersonaCL mirrors ActualizaPersona with its own Action, so choosing between the
        ''' two decides which service operation handles the update.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ActualizaPersonaCL", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ActualizaPersonaCL(ByVal strXML As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ActualizaPersonaCL", ReplyAction:="*")>  _
        Function ActualizaPersonaCLAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' subEmitCL takes idcotizacion as a String, so an identifier held as a number must be
        ''' formatted by the caller. The text is sent unchanged, including any leading zeros or
        ''' spaces.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/subEmitCL", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function subEmitCL(ByVal idcotizacion As String, ByVal Key As String) As System.Xml.XmlNode
        
        ''' <summary>
        ''' The idcotizacion element name is all lowercase and must stay that way in this Task
        ''' member too.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/subEmitCL", ReplyAction:="*")>  _
        Function subEmitCLAsync(ByVal idcotizacion As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' PrepolizaCLi takes the same idcotizacion and Key pair as subEmitCL. The final lowercase
        ''' i must be kept in the method name, the Action and the Async name alike.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/PrepolizaCLi", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function PrepolizaCLi(ByVal idcotizacion As String, ByVal Key As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/PrepolizaCLi", ReplyAction:="*")>  _
        Function PrepolizaCLiAsync(ByVal idcotizacion As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' PoblaPolizas sends strXML and Key in that order and returns an XmlNode, the same request
        ''' shape as EnvioDiferido but with its own Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/PoblaPolizas", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function PoblaPolizas(ByVal strXML As String, ByVal Key As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/PoblaPolizas", ReplyAction:="*")>  _
        Function PoblaPolizasAsync(ByVal strXML As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' ValidaDatos uses mixml like Cotizar. Any error in the request text is reported by the
        ''' service, because the client sends the string without inspecting it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ValidaDatos", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ValidaDatos(ByVal mixml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ValidaDatos", ReplyAction:="*")>  _
        Function ValidaDatosAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' ImprimirComPg is a separate operation from Imprimir. The ComPg suffix must stay in both
        ''' the method name and the Action for them to match.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ImprimirComPg", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ImprimirComPg(ByVal mixml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ImprimirComPg", ReplyAction:="*")>  _
        Function ImprimirComPgAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' PrepolizaComerciales takes the same idcotizacion and Key pair as PrepolizaCLi, but it is
        ''' reached through its own Action, so one cannot be substituted for the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/PrepolizaComerciales", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function PrepolizaComerciales(ByVal idcotizacion As String, ByVal Key As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/PrepolizaComerciales", ReplyAction:="*")>  _
        Function PrepolizaComercialesAsync(ByVal idcotizacion As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' The name is ImprimeComparativo, not ImprimirComparativo. Making it consistent with
        ''' Imprimir would change the wrapper name and no longer match the service's Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ImprimeComparativo", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ImprimeComparativo(ByVal mixml As String) As System.Xml.XmlNode
        
        ''' <summary>
        ''' This Task member closes the quoting contract. Any operation added here needs both
        ''' members, with identical Action strings and parameter lists.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ImprimeComparativo", ReplyAction:="*")>  _
        Function ImprimeComparativoAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
    End Interface
    
End Namespace

Namespace gImprime
    
    ''' <summary>
    ''' Second client contract. It uses the same XML namespace and Action prefix as the quoting
    ''' contract but has its own ConfigurationName, so it needs its own endpoint entry in the config
    ''' file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP", ConfigurationName:="gImprime.RenovacionesSoap")>  _
    Public Interface RenovacionesSoap
        
        ''' <summary>
        ''' ListaRenovacion belongs to the second contract and is called through a channel built for
        ''' RenovacionesSoap. Its Action shares the quoting contract's prefix, so the configured
        ''' endpoint address, not the Action prefix, decides which service receives it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ListaRenovacion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaRenovacion(ByVal strXML As String) As System.Xml.XmlNode
        
        ''' <summary>
        ''' The pairing rule of the quoting contract applies here too: Action, parameter name and
        ''' parameter order must match ListaRenovacion.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ListaRenovacion", ReplyAction:="*")>  _
        Function ListaRenovacionAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' ListaRecibos sends one strXML string and returns an XmlNode. Like every operation in
        ''' this contract, it waits for a reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ListaRecibos", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaRecibos(ByVal strXML As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ListaRecibos", ReplyAction:="*")>  _
        Function ListaRecibosAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' RenovacionSinCambio spells its parameter miXml with a capital X. Its request element is
        ''' therefore miXml, not the mixml used by EnviarMail in this same contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/RenovacionSinCambio", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function RenovacionSinCambio(ByVal miXml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/RenovacionSinCambio", ReplyAction:="*")>  _
        Function RenovacionSinCambioAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' EMailAgente belongs to this contract and is unrelated to BuscaMailAgente in the quoting
        ''' contract. Each is called through its own contract's channel.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/EMailAgente", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function EMailAgente(ByVal miXml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/EMailAgente", ReplyAction:="*")>  _
        Function EMailAgenteAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' LiquidacionRecibos takes miXml and returns an XmlNode. A fault from the service surfaces
        ''' as an exception and is not returned as a node.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/LiquidacionRecibos", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function LiquidacionRecibos(ByVal miXml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/LiquidacionRecibos", ReplyAction:="*")>  _
        Function LiquidacionRecibosAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' DisponibilidadLiquidacion returns XmlNode, while DisponibilidadInfo in the quoting
        ''' contract returns String, so code that handles both results needs two paths.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/DisponibilidadLiquidacion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function DisponibilidadLiquidacion(ByVal miXml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/DisponibilidadLiquidacion", ReplyAction:="*")>  _
        Function DisponibilidadLiquidacionAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' The uppercase INFO in ImpresionINFO is part of the operation name and must keep that
        ''' casing in the method name and the Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ImpresionINFO", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ImpresionINFO(ByVal miXml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ImpresionINFO", ReplyAction:="*")>  _
        Function ImpresionINFOAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' EnviarMail is the only operation in this contract whose parameter is named mixml in
        ''' lowercase. Copying miXml from a neighbouring member would change the request element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/EnviarMail", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function EnviarMail(ByVal mixml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/EnviarMail", ReplyAction:="*")>  _
        Function EnviarMailAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' TipoCambio returns an XmlNode. Any numeric values inside it are text that the caller
        ''' converts itself.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/TipoCambio", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function TipoCambio(ByVal miXml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/TipoCambio", ReplyAction:="*")>  _
        Function TipoCambioAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' ValidaCaja, like ValidacionFF, reports only SOAP faults as exceptions. Anything the
        ''' service writes into the returned node has to be checked by the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ValidaCaja", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ValidaCaja(ByVal miXml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ValidaCaja", ReplyAction:="*")>  _
        Function ValidaCajaAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' EnvioDiferidoLiquidacion takes strXML and then Key, the same shape as EnvioDiferido in
        ''' the quoting contract. It uses a different Action and is reached through this contract's
        ''' endpoint.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/EnvioDiferidoLiquidacion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function EnvioDiferidoLiquidacion(ByVal strXML As String, ByVal Key As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/EnvioDiferidoLiquidacion", ReplyAction:="*")>  _
        Function EnvioDiferidoLiquidacionAsync(ByVal strXML As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' EnvioDiferidoLiqPendientes is a separate operation from EnvioDiferidoLiquidacion even
        ''' though both take strXML and Key. The shortened Liq in its name must be kept exactly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/EnvioDiferidoLiqPendientes", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function EnvioDiferidoLiqPendientes(ByVal strXML As String, ByVal Key As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/EnvioDiferidoLiqPendientes", ReplyAction:="*")>  _
        Function EnvioDiferidoLiqPendientesAsync(ByVal strXML As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' ListaRecibosEvolucion is distinct from ListaRecibos; the Evolucion suffix changes both
        ''' its Action and its wrapper name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ListaRecibosEvolucion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaRecibosEvolucion(ByVal strXML As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ListaRecibosEvolucion", ReplyAction:="*")>  _
        Function ListaRecibosEvolucionAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' ListaEntidadesFinancierasEvo takes no parameters, so its request is an empty wrapper
        ''' element. Nothing supplied by the caller can change what it asks for.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ListaEntidadesFinancierasEvo", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaEntidadesFinancierasEvo() As System.Xml.XmlNode
        
        ''' <summary>
        ''' Even with no arguments, this Task member is paired with the blocking member only through
        ''' their shared Action and matching empty parameter lists.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ListaEntidadesFinancierasEvo", ReplyAction:="*")>  _
        Function ListaEntidadesFinancierasEvoAsync() As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' ListaTipoTarjetaEvo sends a single element named tipo, in lowercase. Renaming the
        ''' parameter changes that element, and the service would no longer find the value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ListaTipoTarjetaEvo", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaTipoTarjetaEvo(ByVal tipo As String) As System.Xml.XmlNode
        
        ''' <summary>
        ''' The Task member must keep the parameter name tipo so that its request matches the
        ''' blocking call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ListaTipoTarjetaEvo", ReplyAction:="*")>  _
        Function ListaTipoTarjetaEvoAsync(ByVal tipo As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' ListaTipoBancarioEvo is the second parameterless operation. Its body is only the empty
        ''' ListaTipoBancarioEvo wrapper in the contract namespace.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ListaTipoBancarioEvo", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaTipoBancarioEvo() As System.Xml.XmlNode
        
        ''' <summary>
        ''' This Task member closes the second contract. Like its blocking pair, it sends an empty
        ''' request and returns the reply payload as an XmlNode.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/PruebasWSAutos/CotizadorGNP/ListaTipoBancarioEvo", ReplyAction:="*")>  _
        Function ListaTipoBancarioEvoAsync() As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
    End Interface
    
End Namespace
