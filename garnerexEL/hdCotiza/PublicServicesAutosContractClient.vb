' Acts as a WCF client proxy for the auto quoting contract, turning local calls into service
' operations sent over the channel that ClientBase opens for a configured or supplied endpoint.
' Each operation appears in up to four forms: a message-level member that implements the contract
' and passes its request object to MyBase.Channel, a convenience overload that builds that request
' from plain arguments, and asynchronous versions of both. Convenience overloads call the
' message-level member through a cast to the contract interface, so every call ends at the same
' channel. Synchronous convenience overloads return one field of the reply, while the asynchronous
' ones return the task of the whole reply message. The class holds no state beyond what ClientBase
' keeps, so the usual order is construct, call as often as needed, then Close, or Abort after a
' fault.
Imports System.ServiceModel
Imports System.Threading.Tasks
Imports System.CodeDom.Compiler
Imports System.ServiceModel.Channels

Namespace hdCotiza
  
  <System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
  Partial Public Class PublicServicesAutosContractClient
    Inherits System.ServiceModel.ClientBase(Of garnerex.EL.hdCotiza.PublicServicesAutosContract)
    Implements garnerex.EL.hdCotiza.PublicServicesAutosContract
    
    ''' <summary>
    ''' Uses the endpoint for this contract found in the application configuration. ClientBase
    ''' throws when it finds no matching endpoint, or more than one, so a configuration listing
    ''' several endpoints for this contract needs the named constructor below.
    ''' </summary>
    Public Sub New()
      MyBase.New
    End Sub
    
    ''' <summary>
    ''' Selects the configuration endpoint element whose name equals endpointConfigurationName and
    ''' takes both binding and address from it. A name with no matching element makes ClientBase
    ''' throw here, before any call is made.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
      MyBase.New(endpointConfigurationName)
    End Sub
    
    ''' <summary>
    ''' Keeps the binding and behaviors of the named configuration endpoint but replaces its address
    ''' with remoteAddress. ClientBase turns the string into an EndpointAddress at this point, so a
    ''' malformed URI fails in the constructor rather than at the first call.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
      MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Same as the string form, but takes a ready EndpointAddress, which can also carry identity
    ''' and address headers that a plain URI string cannot express.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
      MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Skips the configuration file entirely: the caller-built binding and address alone define the
    ''' endpoint. Use this where the host's configuration has no entry for this contract.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
      MyBase.New(binding, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Implements the contract's ObtenerMultiPolizaSinRecibosPDF under a prefixed name: code
    ''' holding the interface type calls it by the contract name, while on the class that name
    ''' belongs to the argument-based overload below. EditorBrowsable Advanced hides it from default
    ''' IntelliSense lists. The request message goes to the channel unchanged.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerMultiPolizaSinRecibosPDF(ByVal request As garnerex.EL.hdCotiza.MultiPolizaAImprimirRequest1) As garnerex.EL.hdCotiza.ByteArrayMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMultiPolizaSinRecibosPDF
         ' ClientBase creates and opens the channel on first use of Channel. Nothing here catches
         ' exceptions, so service faults and communication errors reach the caller as thrown, and
         ' a faulted client must be aborted and rebuilt before further calls.
         Return MyBase.Channel.ObtenerMultiPolizaSinRecibosPDF(request)
    End Function
    
    ''' <summary>
    ''' Wraps the caller's MultiPolizaAImprimirRequest in a new MultiPolizaAImprimirRequest1
    ''' message, sends it through the contract member above, and returns only ByteArrayContract from
    ''' the reply. A fresh wrapper is built on each call, so calls never share a request message.
    ''' </summary>
    Public Function ObtenerMultiPolizaSinRecibosPDF(ByVal MultiPolizaAImprimirRequest As garnerex.EL.hdCotiza.MultiPolizaAImprimirRequest) As garnerex.EL.hdCotiza.ByteArrayContract
      Dim inValue As garnerex.EL.hdCotiza.MultiPolizaAImprimirRequest1 = New garnerex.EL.hdCotiza.MultiPolizaAImprimirRequest1()
      inValue.MultiPolizaAImprimirRequest = MultiPolizaAImprimirRequest
      ' The cast to the contract interface is what routes this call to the prefixed member above.
      ' On the class itself no member named ObtenerMultiPolizaSinRecibosPDF takes the wrapper
      ' type, so the call only resolves through the interface.
      Dim retVal As garnerex.EL.hdCotiza.ByteArrayMessage = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerMultiPolizaSinRecibosPDF(inValue)
      ' The reply's ByteArrayContract is returned as received; when the service leaves it empty
      ' the caller gets Nothing and must check before using it.
      Return retVal.ByteArrayContract
    End Function
    
    ''' <summary>
    ''' Asynchronous contract member; the returned task completes when the reply arrives and faults
    ''' with the same exceptions the synchronous form would throw.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerMultiPolizaSinRecibosPDFAsync(ByVal request As garnerex.EL.hdCotiza.MultiPolizaAImprimirRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMultiPolizaSinRecibosPDFAsync
         Return MyBase.Channel.ObtenerMultiPolizaSinRecibosPDFAsync(request)
    End Function
    
    ''' <summary>
    ''' Unlike its synchronous counterpart, this overload yields the task of the whole
    ''' ByteArrayMessage, not ByteArrayContract, so an awaiting caller reads .ByteArrayContract
    ''' itself. Every asynchronous convenience overload in this class follows this pattern of
    ''' returning the full reply.
    ''' </summary>
    Public Function ObtenerMultiPolizaSinRecibosPDFAsync(ByVal MultiPolizaAImprimirRequest As garnerex.EL.hdCotiza.MultiPolizaAImprimirRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
      Dim inValue As garnerex.EL.hdCotiza.MultiPolizaAImprimirRequest1 = New garnerex.EL.hdCotiza.MultiPolizaAImprimirRequest1()
      inValue.MultiPolizaAImprimirRequest = MultiPolizaAImprimirRequest
      Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerMultiPolizaSinRecibosPDFAsync(inValue)
    End Function
    
    ''' <summary>
    ''' This contract member and the parameterless overload below share one name and are told apart
    ''' only by their parameter lists, so no prefixed name is used for this operation.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ObtenerTiposSumaAsegurada(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaRequest) As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposSumaAsegurada
         Return MyBase.Channel.ObtenerTiposSumaAsegurada(request)
    End Function
    
    ''' <summary>
    ''' The request message is built empty: no arguments are copied into it. Only tiposSumaAsegurada
    ''' is taken from the reply, and any other reply data is discarded.
    ''' </summary>
    Public Function ObtenerTiposSumaAsegurada() As garnerex.EL.hdCotiza.TiposSumaAsegurada
      Dim inValue As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaRequest = New garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaRequest()
      Dim retVal As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposSumaAsegurada(inValue)
      Return retVal.tiposSumaAsegurada
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ObtenerTiposSumaAseguradaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposSumaAseguradaAsync
         Return MyBase.Channel.ObtenerTiposSumaAseguradaAsync(request)
    End Function
    
    ''' <summary>
    ''' Returns the task of the full reply; await it and read tiposSumaAsegurada to get what the
    ''' synchronous overload returns.
    ''' </summary>
    Public Function ObtenerTiposSumaAseguradaAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse)
      Dim inValue As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaRequest = New garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaRequest()
      Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposSumaAseguradaAsync(inValue)
    End Function
    
    ''' <summary>
    ''' Sends a CaracteristicasVehiculoFRMessage but receives the same
    ''' ObtenerTiposSumaAseguradaResponse as the general and per-business queries, so all three are
    ''' unwrapped through the same tiposSumaAsegurada field.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerTiposSumaAseguradaFR(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculoFRMessage) As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposSumaAseguradaFR
         Return MyBase.Channel.ObtenerTiposSumaAseguradaFR(request)
    End Function
    
    ''' <summary>
    ''' Only IdMarca is set on the outgoing message; any other members keep their default values.
    ''' Example: ObtenerTiposSumaAseguradaFR(7) sends a message with IdMarca = 7 and returns the
    ''' reply's tiposSumaAsegurada.
    ''' </summary>
    Public Function ObtenerTiposSumaAseguradaFR(ByVal IdMarca As Integer) As garnerex.EL.hdCotiza.TiposSumaAsegurada
      Dim inValue As garnerex.EL.hdCotiza.CaracteristicasVehiculoFRMessage = New garnerex.EL.hdCotiza.CaracteristicasVehiculoFRMessage()
      inValue.IdMarca = IdMarca
      Dim retVal As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposSumaAseguradaFR(inValue)
      Return retVal.tiposSumaAsegurada
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerTiposSumaAseguradaFRAsync(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculoFRMessage) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposSumaAseguradaFRAsync
         Return MyBase.Channel.ObtenerTiposSumaAseguradaFRAsync(request)
    End Function
    
    ''' <summary>
    ''' Builds the same message as the synchronous overload, with IdMarca alone set, and returns the
    ''' task of the complete reply.
    ''' </summary>
    Public Function ObtenerTiposSumaAseguradaFRAsync(ByVal IdMarca As Integer) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse)
      Dim inValue As garnerex.EL.hdCotiza.CaracteristicasVehiculoFRMessage = New garnerex.EL.hdCotiza.CaracteristicasVehiculoFRMessage()
      inValue.IdMarca = IdMarca
      Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposSumaAseguradaFRAsync(inValue)
    End Function
    
    ''' <summary>
    ''' Message-level form: the caller's request must already carry CodigoPostal, Modelo,
    ''' TotalMillas and Vin, as the overload below fills them.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ObtenerSumaAseguradaFronterizosRegularizados(ByVal request As garnerex.EL.hdCotiza.ObtenerSumaAseguradaFRRequest) As garnerex.EL.hdCotiza.ObtenerSumaAseguradaFRResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerSumaAseguradaFronterizosRegularizados
         Return MyBase.Channel.ObtenerSumaAseguradaFronterizosRegularizados(request)
    End Function
    
    ''' <summary>
    ''' Copies its four arguments one to one into ObtenerSumaAseguradaFRRequest without checking
    ''' them, so Nothing strings or zero numbers reach the service as given. Example: Modelo 2015
    ''' and TotalMillas 40000 arrive in the request as 2015 and 40000, and the method returns the
    ''' reply's SumaAseguradaFronterizosRegularizados.
    ''' </summary>
    Public Function ObtenerSumaAseguradaFronterizosRegularizados(ByVal CodigoPostal As String, ByVal Modelo As Integer, ByVal TotalMillas As Integer, ByVal Vin As String) As garnerex.EL.hdCotiza.SumaAseguradaFronterizosRegularizados
      Dim inValue As garnerex.EL.hdCotiza.ObtenerSumaAseguradaFRRequest = New garnerex.EL.hdCotiza.ObtenerSumaAseguradaFRRequest()
      inValue.CodigoPostal = CodigoPostal
      inValue.Modelo = Modelo
      inValue.TotalMillas = TotalMillas
      inValue.Vin = Vin
      Dim retVal As garnerex.EL.hdCotiza.ObtenerSumaAseguradaFRResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerSumaAseguradaFronterizosRegularizados(inValue)
      Return retVal.SumaAseguradaFronterizosRegularizados
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ObtenerSumaAseguradaFronterizosRegularizadosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerSumaAseguradaFRRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerSumaAseguradaFRResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerSumaAseguradaFronterizosRegularizadosAsync
         Return MyBase.Channel.ObtenerSumaAseguradaFronterizosRegularizadosAsync(request)
    End Function
    
    ''' <summary>
    ''' Fills the request exactly as the synchronous overload does, in the same order, and returns
    ''' the task of the full ObtenerSumaAseguradaFRResponse.
    ''' </summary>
    Public Function ObtenerSumaAseguradaFronterizosRegularizadosAsync(ByVal CodigoPostal As String, ByVal Modelo As Integer, ByVal TotalMillas As Integer, ByVal Vin As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerSumaAseguradaFRResponse)
      Dim inValue As garnerex.EL.hdCotiza.ObtenerSumaAseguradaFRRequest = New garnerex.EL.hdCotiza.ObtenerSumaAseguradaFRRequest()
      inValue.CodigoPostal = CodigoPostal
      inValue.Modelo = Modelo
      inValue.TotalMillas = TotalMillas
      inValue.Vin = Vin
      Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerSumaAseguradaFronterizosRegularizadosAsync(inValue)
    End Function
    
    ''' <summary>
    ''' Message-level form; the reply exposes Multianualidad, Proactividad and Retroactividad
    ''' together, which the overload below splits into a result and two ByRef values.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ObtenerFactoresMultianualesOficina(ByVal request As garnerex.EL.hdCotiza.ObtenerFactoresMultianualesOficinaRequest) As garnerex.EL.hdCotiza.ObtenerFactoresMultianualesOficinaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerFactoresMultianualesOficina
         Return MyBase.Channel.ObtenerFactoresMultianualesOficina(request)
    End Function
    
    ''' <summary>
    ''' Returns three values from one reply: Multianualidad as the function result, and Proactividad
    ''' and Retroactividad through the ByRef parameters. Example: a reply with Multianualidad 3,
    ''' Proactividad 1 and Retroactividad 0 sets the caller's variables to 1 and 0 and returns 3.
    ''' </summary>
    Public Function ObtenerFactoresMultianualesOficina(ByVal AgenteNIP As String, ByVal ClaveOficina As String, <System.Runtime.InteropServices.OutAttribute()>  ByRef Proactividad As Integer, <System.Runtime.InteropServices.OutAttribute()>  ByRef Retroactividad As Integer) As Integer
      Dim inValue As garnerex.EL.hdCotiza.ObtenerFactoresMultianualesOficinaRequest = New garnerex.EL.hdCotiza.ObtenerFactoresMultianualesOficinaRequest()
      inValue.AgenteNIP = AgenteNIP
      inValue.ClaveOficina = ClaveOficina
      Dim retVal As garnerex.EL.hdCotiza.ObtenerFactoresMultianualesOficinaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerFactoresMultianualesOficina(inValue)
      ' The ByRef values are assigned only after the service call returns. If the call throws, the
      ' caller's variables keep whatever they held before, because VB passes them ByRef and
      ' OutAttribute does not force an assignment.
      Proactividad = retVal.Proactividad
      Retroactividad = retVal.Retroactividad
      Return retVal.Multianualidad
    End Function
    
    ''' <summary>
    ''' This operation is offered asynchronously only in message form: the caller fills AgenteNIP
    ''' and ClaveOficina on the request and reads all three values from the awaited response. It
    ''' carries no EditorBrowsable attribute, so it stays visible in IntelliSense.
    ''' </summary>
    Public Function ObtenerFactoresMultianualesOficinaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerFactoresMultianualesOficinaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerFactoresMultianualesOficinaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerFactoresMultianualesOficinaAsync
         Return MyBase.Channel.ObtenerFactoresMultianualesOficinaAsync(request)
    End Function
    
    ''' <summary>
    ''' This and the following per-business operations all send DatosNegocioRequest1 with only
    ''' idNegocio set; they differ in the contract operation invoked and the reply field that is
    ''' unwrapped.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerTiposSumaAseguradaPorNegocio(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposSumaAseguradaPorNegocio
         Return MyBase.Channel.ObtenerTiposSumaAseguradaPorNegocio(request)
    End Function
    
    ''' <summary>
    ''' Same reply type and field as ObtenerTiposSumaAsegurada, so code handling the general list
    ''' can also handle this result. idNegocio is passed through unchecked.
    ''' </summary>
    Public Function ObtenerTiposSumaAseguradaPorNegocio(ByVal idNegocio As String) As garnerex.EL.hdCotiza.TiposSumaAsegurada
      Dim inValue As garnerex.EL.hdCotiza.DatosNegocioRequest1 = New garnerex.EL.hdCotiza.DatosNegocioRequest1()
      inValue.idNegocio = idNegocio
      Dim retVal As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposSumaAseguradaPorNegocio(inValue)
      Return retVal.tiposSumaAsegurada
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerTiposSumaAseguradaPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposSumaAseguradaPorNegocioAsync
         Return MyBase.Channel.ObtenerTiposSumaAseguradaPorNegocioAsync(request)
    End Function
    
    ''' <summary>
    ''' Same single-field request as the synchronous form; the caller awaits the full reply and
    ''' reads tiposSumaAsegurada.
    ''' </summary>
    Public Function ObtenerTiposSumaAseguradaPorNegocioAsync(ByVal idNegocio As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse)
      Dim inValue As garnerex.EL.hdCotiza.DatosNegocioRequest1 = New garnerex.EL.hdCotiza.DatosNegocioRequest1()
      inValue.idNegocio = idNegocio
      Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposSumaAseguradaPorNegocioAsync(inValue)
    End Function
    
    ''' <summary>
    ''' Per-business payment forms: the reply type is ObtenerFormasPagoResponse, whose
    ''' ListaFormasPago field the overload below returns.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerFormasPagoPorNegocio(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As garnerex.EL.hdCotiza.ObtenerFormasPagoResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerFormasPagoPorNegocio
         Return MyBase.Channel.ObtenerFormasPagoPorNegocio(request)
    End Function
    
    ''' <summary>
    ''' Sets idNegocio, sends the message and returns ListaFormasPago from the reply.
    ''' </summary>
    Public Function ObtenerFormasPagoPorNegocio(ByVal idNegocio As String) As garnerex.EL.hdCotiza.FormasPago
      Dim inValue As garnerex.EL.hdCotiza.DatosNegocioRequest1 = New garnerex.EL.hdCotiza.DatosNegocioRequest1()
      inValue.idNegocio = idNegocio
      Dim retVal As garnerex.EL.hdCotiza.ObtenerFormasPagoResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerFormasPagoPorNegocio(inValue)
      Return retVal.ListaFormasPago
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerFormasPagoPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerFormasPagoResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerFormasPagoPorNegocioAsync
         Return MyBase.Channel.ObtenerFormasPagoPorNegocioAsync(request)
    End Function
    
    Public Function ObtenerFormasPagoPorNegocioAsync(ByVal idNegocio As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerFormasPagoResponse)
      Dim inValue As garnerex.EL.hdCotiza.DatosNegocioRequest1 = New garnerex.EL.hdCotiza.DatosNegocioRequest1()
      inValue.idNegocio = idNegocio
      Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerFormasPagoPorNegocioAsync(inValue)
    End Function
    
    ''' <summary>
    ''' Per-business vehicle uses: the reply type is ObtenerUsosVehiculoResponse, unwrapped below
    ''' through ListaUsos.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerUsosVehiculoPorNegocio(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As garnerex.EL.hdCotiza.ObtenerUsosVehiculoResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerUsosVehiculoPorNegocio
         Return MyBase.Channel.ObtenerUsosVehiculoPorNegocio(request)
    End Function
    
    ''' <summary>
    ''' Sets idNegocio, sends the message and returns ListaUsos from the reply.
    ''' </summary>
    Public Function ObtenerUsosVehiculoPorNegocio(ByVal idNegocio As String) As garnerex.EL.hdCotiza.Usos
      Dim inValue As garnerex.EL.hdCotiza.DatosNegocioRequest1 = New garnerex.EL.hdCotiza.DatosNegocioRequest1()
      inValue.idNegocio = idNegocio
      Dim retVal As garnerex.EL.hdCotiza.ObtenerUsosVehiculoResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerUsosVehiculoPorNegocio(inValue)
      Return retVal.ListaUsos
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerUsosVehiculoPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerUsosVehiculoResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerUsosVehiculoPorNegocioAsync
         Return MyBase.Channel.ObtenerUsosVehiculoPorNegocioAsync(request)
    End Function
    
    Public Function ObtenerUsosVehiculoPorNegocioAsync(ByVal idNegocio As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerUsosVehiculoResponse)
      Dim inValue As garnerex.EL.hdCotiza.DatosNegocioRequest1 = New garnerex.EL.hdCotiza.DatosNegocioRequest1()
      inValue.idNegocio = idNegocio
      Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerUsosVehiculoPorNegocioAsync(inValue)
    End Function
    
    ''' <summary>
    ''' Per-business collection channels: the reply is ObtenerConductoResponse, whose ListaConductos
    ''' field holds the ListaConductosCobro returned by the overload below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerConductosCobroPorNegocio(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As garnerex.EL.hdCotiza.ObtenerConductoResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerConductosCobroPorNegocio
         Return MyBase.Channel.ObtenerConductosCobroPorNegocio(request)
    End Function
    
    ''' <summary>
    ''' Sets idNegocio and returns ListaConductos; note the reply field name differs from the method
    ''' name.
    ''' </summary>
    Public Function ObtenerConductosCobroPorNegocio(ByVal idNegocio As String) As garnerex.EL.hdCotiza.ListaConductosCobro
      Dim inValue As garnerex.EL.hdCotiza.DatosNegocioRequest1 = New garnerex.EL.hdCotiza.DatosNegocioRequest1()
      inValue.idNegocio = idNegocio
      Dim retVal As garnerex.EL.hdCotiza.ObtenerConductoResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerConductosCobroPorNegocio(inValue)
      Return retVal.ListaConductos
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerConductosCobroPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerConductoResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerConductosCobroPorNegocioAsync
         Return MyBase.Channel.ObtenerConductosCobroPorNegocioAsync(request)
    End Function
    
    Public Function ObtenerConductosCobroPorNegocioAsync(ByVal idNegocio As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerConductoResponse)
      Dim inValue As garnerex.EL.hdCotiza.DatosNegocioRequest1 = New garnerex.EL.hdCotiza.DatosNegocioRequest1()
      inValue.idNegocio = idNegocio
      Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerConductosCobroPorNegocioAsync(inValue)
    End Function
    
    ''' <summary>
    ''' Per-business vehicle types: the reply is ObtenerTiposVehiculoResponse, unwrapped below
    ''' through its TiposVehiculo field.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerTiposVehiculoPorNegocio(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As garnerex.EL.hdCotiza.ObtenerTiposVehiculoResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposVehiculoPorNegocio
         Return MyBase.Channel.ObtenerTiposVehiculoPorNegocio(request)
    End Function
    
    ''' <summary>
    ''' Sets idNegocio, sends the message and returns TiposVehiculo from the reply.
    ''' </summary>
    Public Function ObtenerTiposVehiculoPorNegocio(ByVal idNegocio As String) As garnerex.EL.hdCotiza.TiposVehiculo
      Dim inValue As garnerex.EL.hdCotiza.DatosNegocioRequest1 = New garnerex.EL.hdCotiza.DatosNegocioRequest1()
      inValue.idNegocio = idNegocio
      Dim retVal As garnerex.EL.hdCotiza.ObtenerTiposVehiculoResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposVehiculoPorNegocio(inValue)
      Return retVal.TiposVehiculo
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerTiposVehiculoPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.DatosNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposVehiculoResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposVehiculoPorNegocioAsync
         Return MyBase.Channel.ObtenerTiposVehiculoPorNegocioAsync(request)
    End Function
    
    Public Function ObtenerTiposVehiculoPorNegocioAsync(ByVal idNegocio As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposVehiculoResponse)
      Dim inValue As garnerex.EL.hdCotiza.DatosNegocioRequest1 = New garnerex.EL.hdCotiza.DatosNegocioRequest1()
      inValue.idNegocio = idNegocio
      Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposVehiculoPorNegocioAsync(inValue)
    End Function
    
    ''' <summary>
    ''' The caller's ObtenerPaquetesNegocioRequest travels inside an ObtenerPaquetesNegocioRequest1
    ''' envelope. ObtenerPaquetesFronterizos uses the identical envelope and reply type and differs
    ''' only in the contract operation invoked, so a request built for one fits the other.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerPaquetesPorNegocio(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1) As garnerex.EL.hdCotiza.ObtenerPaquetesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesPorNegocio
         Return MyBase.Channel.ObtenerPaquetesPorNegocio(request)
    End Function
    
    ''' <summary>
    ''' Returns InformacionPaquetes from the ObtenerPaquetesResponse; the request is placed in the
    ''' envelope without any checks.
    ''' </summary>
    Public Function ObtenerPaquetesPorNegocio(ByVal ObtenerPaquetesNegocioRequest As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest) As garnerex.EL.hdCotiza.InformacionPaquetes
      Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1 = New garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1()
      inValue.ObtenerPaquetesNegocioRequest = ObtenerPaquetesNegocioRequest
      Dim retVal As garnerex.EL.hdCotiza.ObtenerPaquetesResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPaquetesPorNegocio(inValue)
      Return retVal.InformacionPaquetes
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerPaquetesPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesPorNegocioAsync
         Return MyBase.Channel.ObtenerPaquetesPorNegocioAsync(request)
    End Function
    
    Public Function ObtenerPaquetesPorNegocioAsync(ByVal ObtenerPaquetesNegocioRequest As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesResponse)
      Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1 = New garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1()
      inValue.ObtenerPaquetesNegocioRequest = ObtenerPaquetesNegocioRequest
      Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPaquetesPorNegocioAsync(inValue)
    End Function
    
    ''' <summary>
    ''' Same envelope and reply as ObtenerPaquetesPorNegocio; only the channel operation differs.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerPaquetesFronterizos(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1) As garnerex.EL.hdCotiza.ObtenerPaquetesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesFronterizos
         Return MyBase.Channel.ObtenerPaquetesFronterizos(request)
    End Function
    
    ''' <summary>
    ''' Wraps the request exactly as ObtenerPaquetesPorNegocio does and returns the reply's
    ''' InformacionPaquetes.
    ''' </summary>
    Public Function ObtenerPaquetesFronterizos(ByVal ObtenerPaquetesNegocioRequest As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest) As garnerex.EL.hdCotiza.InformacionPaquetes
      Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1 = New garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1()
      inValue.ObtenerPaquetesNegocioRequest = ObtenerPaquetesNegocioRequest
      Dim retVal As garnerex.EL.hdCotiza.ObtenerPaquetesResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPaquetesFronterizos(inValue)
      Return retVal.InformacionPaquetes
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ObtenerPaquetesFronterizosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesFronterizosAsync
         Return MyBase.Channel.ObtenerPaquetesFronterizosAsync(request)
    End Function
    
    Public Function ObtenerPaquetesFronterizosAsync(ByVal ObtenerPaquetesNegocioRequest As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesResponse)
      Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1 = New garnerex.EL.hdCotiza.ObtenerPaquetesNegocioRequest1()
      inValue.ObtenerPaquetesNegocioRequest = ObtenerPaquetesNegocioRequest
      Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPaquetesFronterizosAsync(inValue)
    End Function
    
    ''' <summary>
    ''' Message-level form of EmitirCotizacionPorNegocio; the reply is EmitirCotizacionResponse,
    ''' whose InformacionPoliza field the overload below returns.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_EmitirCotizacionPorNegocio(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionRequest1) As garnerex.EL.hdCotiza.EmitirCotizacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirCotizacionPorNegocio
         Return MyBase.Channel.EmitirCotizacionPorNegocio(request)
    End Function
    
    ''' <summary>
    ''' A timeout or communication exception here does not tell the caller whether the service
    ''' processed the request, so calling again sends a second, independent request.
    ''' </summary>
    Public Function EmitirCotizacionPorNegocio(ByVal EmitirCotizacionRequest As garnerex.EL.hdCotiza.EmitirCotizacionRequest) As garnerex.EL.hdCotiza.InformacionPoliza
      Dim inValue As garnerex.EL.hdCotiza.EmitirCotizacionRequest1 = New garnerex.EL.hdCotiza.EmitirCotizacionRequest1()
      inValue.EmitirCotizacionRequest = EmitirCotizacionRequest
      Dim retVal As garnerex.EL.hdCotiza.EmitirCotizacionResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirCotizacionPorNegocio(inValue)
      Return retVal.InformacionPoliza
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_EmitirCotizacionPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirCotizacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirCotizacionPorNegocioAsync
         Return MyBase.Channel.EmitirCotizacionPorNegocioAsync(request)
    End Function
    
    ''' <summary>
    ''' Returns the task of the full EmitirCotizacionResponse; await it and read InformacionPoliza
    ''' for the same result as the synchronous overload.
    ''' </summary>
    Public Function EmitirCotizacionPorNegocioAsync(ByVal EmitirCotizacionRequest As garnerex.EL.hdCotiza.EmitirCotizacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirCotizacionResponse)
      Dim inValue As garnerex.EL.hdCotiza.EmitirCotizacionRequest1 = New garnerex.EL.hdCotiza.EmitirCotizacionRequest1()
      inValue.EmitirCotizacionRequest = EmitirCotizacionRequest
      Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirCotizacionPorNegocioAsync(inValue)
    End Function
    
    ''' <summary>
    ''' Shares the ByteArrayMessage reply type with ObtenerMultiPolizaSinRecibosPDF, so both are
    ''' unwrapped through ByteArrayContract.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ImprimirPolizaPorNegocio(ByVal request As garnerex.EL.hdCotiza.PolizaImprimirPorNegocioRequest1) As garnerex.EL.hdCotiza.ByteArrayMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ImprimirPolizaPorNegocio
         Return MyBase.Channel.ImprimirPolizaPorNegocio(request)
    End Function
    
    ''' <summary>
    ''' Wraps the caller's request in PolizaImprimirPorNegocioRequest1 and returns the reply's
    ''' ByteArrayContract, which is Nothing if the service leaves it empty.
    ''' </summary>
    Public Function ImprimirPolizaPorNegocio(ByVal PolizaImprimirPorNegocioRequest As garnerex.EL.hdCotiza.PolizaImprimirPorNegocioRequest) As garnerex.EL.hdCotiza.ByteArrayContract
      Dim inValue As garnerex.EL.hdCotiza.PolizaImprimirPorNegocioRequest1 = New garnerex.EL.hdCotiza.PolizaImprimirPorNegocioRequest1()
      inValue.PolizaImprimirPorNegocioRequest = PolizaImprimirPorNegocioRequest
      Dim retVal As garnerex.EL.hdCotiza.ByteArrayMessage = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ImprimirPolizaPorNegocio(inValue)
      Return retVal.ByteArrayContract
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function hdCotiza_PublicServicesAutosContract_ImprimirPolizaPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.PolizaImprimirPorNegocioRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ImprimirPolizaPorNegocioAsync
         Return MyBase.Channel.ImprimirPolizaPorNegocioAsync(request)
    End Function
    
    ''' <summary>
    ''' Returns the task of the whole ByteArrayMessage; the caller reads ByteArrayContract after
    ''' awaiting.
    ''' </summary>
    Public Function ImprimirPolizaPorNegocioAsync(ByVal PolizaImprimirPorNegocioRequest As garnerex.EL.hdCotiza.PolizaImprimirPorNegocioRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
      Dim inValue As garnerex.EL.hdCotiza.PolizaImprimirPorNegocioRequest1 = New garnerex.EL.hdCotiza.PolizaImprimirPorNegocioRequest1()
      inValue.PolizaImprimirPorNegocioRequest = PolizaImprimirPorNegocioRequest
      Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ImprimirPolizaPorNegocioAsync(inValue)
    End Function
    
    ''' <summary>
    ''' Only the message-level form exists for this operation: the caller builds
    ''' PaquetesCoberturasPorVehiculoRequest and reads PaquetesCoberturasPorVehiculoResponse
    ''' directly, and the class declares no asynchronous member for it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ObtenerPaquetesPorVersionVehiculo(ByVal request As garnerex.EL.hdCotiza.PaquetesCoberturasPorVehiculoRequest) As garnerex.EL.hdCotiza.PaquetesCoberturasPorVehiculoResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesPorVersionVehiculo
         Return MyBase.Channel.ObtenerPaquetesPorVersionVehiculo(request)
    End Function
    
  End Class
  
End Namespace
