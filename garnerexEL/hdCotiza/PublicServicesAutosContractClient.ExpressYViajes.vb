' Gives callers of the autos quoting and issuing WCF service two ways to reach each contract
' operation. Members carrying an Implements clause pass a request message object straight to the
' Channel held by ClientBase. Convenience overloads take the message's fields as plain arguments,
' build the request, call back through the contract, and return one field of the response.
' Synchronous overloads unwrap a single result and hand any other response fields back through
' ByRef parameters marked OutAttribute. Asynchronous overloads return the Task of the whole
' response message unchanged. The only state shared between calls is the channel owned by the
' ClientBase base class.
Option Strict On
Option Explicit On


Namespace hdCotiza
    
    Partial Public Class PublicServicesAutosContractClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.hdCotiza.PublicServicesAutosContract)
        Implements garnerex.EL.hdCotiza.PublicServicesAutosContract
        
        ''' <summary>
        ''' Builds an ObtenerTiposSumaAseguradaRequest1 from the four vehicle values and returns
        ''' only the tiposSumaAsegurada field of the response, dropping any other fields. For
        ''' example, (5, 2, 2020, 250000D) fills IdFabricanteVehiculo=5, IdTipoVehiculo=2,
        ''' Modelo=2020 and ValorComercialVehiculo=250000D, in that order.
        ''' </summary>
        Public Function ObtenerTiposSumaAseguradasPermitidas(ByVal IdFabricanteVehiculo As Integer, ByVal IdTipoVehiculo As Integer, ByVal Modelo As Integer, ByVal ValorComercialVehiculo As Decimal) As TiposSumaAsegurada
            
            ' A fresh request object is built on every call, so two calls made through this client
            ' never share message state.
            Dim request As ObtenerTiposSumaAseguradaRequest1 = New ObtenerTiposSumaAseguradaRequest1()
            request.IdFabricanteVehiculo = IdFabricanteVehiculo
            request.IdTipoVehiculo = IdTipoVehiculo
            request.Modelo = Modelo
            request.ValorComercialVehiculo = ValorComercialVehiculo
            ' Casting Me to the contract sends the call to whichever member implements that
            ' operation, not to this flattened overload. If the channel call throws, nothing after
            ' this line runs.
            Dim retVal As ObtenerTiposSumaAseguradaResponse = CType(Me,PublicServicesAutosContract).ObtenerTiposSumaAseguradasPermitidas(request)
            ' If the response arrives with tiposSumaAsegurada unset, Nothing is returned. A
            ' Nothing response object would raise NullReferenceException on this line instead.
            Return retVal.tiposSumaAsegurada
        End Function
        
        ''' <summary>
        ''' EditorBrowsableState.Advanced hides this message-level member from default IntelliSense
        ''' listings, so callers see the flattened overloads first. It passes the caller's request
        ''' object, unchanged, to the channel's async operation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerTiposSumaAseguradasPermitidasAsync(ByVal request As ObtenerTiposSumaAseguradaRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse) Implements PublicServicesAutosContract.ObtenerTiposSumaAseguradasPermitidasAsync
            ' Channel is the contract proxy that ClientBase creates for this client instance.
            ' Every forwarding member in this class goes through it.
            Return MyBase.Channel.ObtenerTiposSumaAseguradasPermitidasAsync(request)
        End Function
        
        ''' <summary>
        ''' Async twin of the flattened overload. It fills the same four fields but returns the Task
        ''' of the full ObtenerTiposSumaAseguradaResponse, so callers read tiposSumaAsegurada
        ''' themselves after awaiting.
        ''' </summary>
        Public Function ObtenerTiposSumaAseguradasPermitidasAsync(ByVal IdFabricanteVehiculo As Integer, ByVal IdTipoVehiculo As Integer, ByVal Modelo As Integer, ByVal ValorComercialVehiculo As Decimal) As System.Threading.Tasks.Task(Of ObtenerTiposSumaAseguradaResponse)
            
            Dim request As ObtenerTiposSumaAseguradaRequest1 = New ObtenerTiposSumaAseguradaRequest1()
            request.IdFabricanteVehiculo = IdFabricanteVehiculo
            request.IdTipoVehiculo = IdTipoVehiculo
            request.Modelo = Modelo
            request.ValorComercialVehiculo = ValorComercialVehiculo
            ' Nothing is awaited here. The Task from the contract call is returned to the caller
            ' as it is.
            Return CType(Me,PublicServicesAutosContract).ObtenerTiposSumaAseguradasPermitidasAsync(request)
        End Function
        
        ''' <summary>
        ''' The long hdCotiza_PublicServicesAutosContract_ name leaves the short name free for the
        ''' flattened overload below. This member still satisfies the contract operation through its
        ''' Implements clause.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ValidarCodigoDeConfirmacion(ByVal request As garnerex.EL.hdCotiza.ValidarCodigoDeConfirmacionRequest) As garnerex.EL.hdCotiza.ValidarCodigoDeConfirmacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ValidarCodigoDeConfirmacion
            Return MyBase.Channel.ValidarCodigoDeConfirmacion(request)
        End Function
        
        ''' <summary>
        ''' Wraps the CodigoConfirmacion in a ValidarCodigoDeConfirmacionRequest and returns the
        ''' response's CodigoDeConfirmacionDt DataTable. No columns or rows are checked here; the
        ''' table is returned exactly as deserialized.
        ''' </summary>
        Public Function ValidarCodigoDeConfirmacion(ByVal CodigoDeConfirmacion As CodigoConfirmacion) As Global.System.Data.DataTable
            
            Dim request As garnerex.EL.hdCotiza.ValidarCodigoDeConfirmacionRequest = New garnerex.EL.hdCotiza.ValidarCodigoDeConfirmacionRequest()
            request.CodigoDeConfirmacion = CodigoDeConfirmacion
            ' This goes through the contract cast instead of naming the hdCotiza_ member. Renaming
            ' that implementing member therefore leaves this line working, as long as its
            ' Implements clause stays.
            Dim retVal As garnerex.EL.hdCotiza.ValidarCodigoDeConfirmacionResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ValidarCodigoDeConfirmacion(request)
            Return retVal.CodigoDeConfirmacionDt
        End Function
        
        ''' <summary>
        ''' Message-level async form of the confirmation-code check. It forwards the request object
        ''' untouched.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ValidarCodigoDeConfirmacionAsync(ByVal request As garnerex.EL.hdCotiza.ValidarCodigoDeConfirmacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ValidarCodigoDeConfirmacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ValidarCodigoDeConfirmacionAsync
            Return MyBase.Channel.ValidarCodigoDeConfirmacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns a Task of the whole ValidarCodigoDeConfirmacionResponse. Unlike the synchronous
        ''' overload, the caller must read CodigoDeConfirmacionDt from the awaited result.
        ''' </summary>
        Public Function ValidarCodigoDeConfirmacionAsync(ByVal CodigoDeConfirmacion As CodigoConfirmacion) As System.Threading.Tasks.Task(Of ValidarCodigoDeConfirmacionResponse)
            
            Dim request As garnerex.EL.hdCotiza.ValidarCodigoDeConfirmacionRequest = New garnerex.EL.hdCotiza.ValidarCodigoDeConfirmacionRequest()
            request.CodigoDeConfirmacion = CodigoDeConfirmacion
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ValidarCodigoDeConfirmacionAsync(request)
        End Function
        
        ''' <summary>
        ''' The parameter is the outer EmitirMultiCotizacionRequest1 message. Its
        ''' EmitirMultiCotizacionRequest member carries the caller's data.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirMultiCotizacionMesAdicional(ByVal request As garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1) As garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirMultiCotizacionMesAdicional
            Return MyBase.Channel.EmitirMultiCotizacionMesAdicional(request)
        End Function
        
        ''' <summary>
        ''' Takes the inner EmitirMultiCotizacionRequest, nests it in a new
        ''' EmitirMultiCotizacionRequest1 and returns multiInformacionPoliza.
        ''' EmitirMultiCotizacionRemanente and EmitirMultiConfiguracionPaquetesExpress return the
        ''' same response type and field, so their results can be handled the same way.
        ''' </summary>
        Public Function EmitirMultiCotizacionMesAdicional(ByVal EmitirMultiCotizacionRequest As EmitirMultiCotizacionRequest) As MultiInformacionPoliza
            
            Dim request As garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1 = New garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1()
            request.EmitirMultiCotizacionRequest = EmitirMultiCotizacionRequest
            Dim retVal As garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirMultiCotizacionMesAdicional(request)
            Return retVal.multiInformacionPoliza
        End Function
        
        ''' <summary>
        ''' Async message-level form for the additional-month issue. It returns the channel's Task
        ''' of EmitirMultiCotizacionResponse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirMultiCotizacionMesAdicionalAsync(ByVal request As garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirMultiCotizacionMesAdicionalAsync
            Return MyBase.Channel.EmitirMultiCotizacionMesAdicionalAsync(request)
        End Function
        
        ''' <summary>
        ''' Performs the same nesting as the synchronous overload but returns the whole response
        ''' Task; multiInformacionPoliza is read after awaiting.
        ''' </summary>
        Public Function EmitirMultiCotizacionMesAdicionalAsync(ByVal EmitirMultiCotizacionRequest As EmitirMultiCotizacionRequest) As System.Threading.Tasks.Task(Of EmitirMultiCotizacionResponse)
            
            Dim request As garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1 = New garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1()
            request.EmitirMultiCotizacionRequest = EmitirMultiCotizacionRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirMultiCotizacionMesAdicionalAsync(request)
        End Function
        
        ''' <summary>
        ''' Message-level form for the border quote. The request type is
        ''' DatosCotizacionFronterizosRequest, which has no trailing 1.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerCotizacionFronterizos(ByVal request As garnerex.EL.hdCotiza.DatosCotizacionFronterizosRequest) As garnerex.EL.hdCotiza.DatosCotizacionFronterizosResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCotizacionFronterizos
            Return MyBase.Channel.ObtenerCotizacionFronterizos(request)
        End Function
        
        ''' <summary>
        ''' Stores the caller's DatosCotizacionFronterizos in the request's DatosCotFronterizos
        ''' field and returns only the Movimiento carried by the response.
        ''' </summary>
        Public Function ObtenerCotizacionFronterizos(ByVal DatosCotFronterizos As DatosCotizacionFronterizos) As Movimiento
            
            Dim request As garnerex.EL.hdCotiza.DatosCotizacionFronterizosRequest = New garnerex.EL.hdCotiza.DatosCotizacionFronterizosRequest()
            request.DatosCotFronterizos = DatosCotFronterizos
            Dim retVal As garnerex.EL.hdCotiza.DatosCotizacionFronterizosResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerCotizacionFronterizos(request)
            Return retVal.Movimiento
        End Function
        
        ''' <summary>
        ''' Async message-level form of the border quote, forwarded unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerCotizacionFronterizosAsync(ByVal request As garnerex.EL.hdCotiza.DatosCotizacionFronterizosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.DatosCotizacionFronterizosResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCotizacionFronterizosAsync
            Return MyBase.Channel.ObtenerCotizacionFronterizosAsync(request)
        End Function
        
        ''' <summary>
        ''' Wraps the quote data exactly as the synchronous overload does but returns the Task of
        ''' DatosCotizacionFronterizosResponse, leaving Movimiento for the caller to read.
        ''' </summary>
        Public Function ObtenerCotizacionFronterizosAsync(ByVal DatosCotFronterizos As DatosCotizacionFronterizos) As System.Threading.Tasks.Task(Of DatosCotizacionFronterizosResponse)
            
            Dim request As garnerex.EL.hdCotiza.DatosCotizacionFronterizosRequest = New garnerex.EL.hdCotiza.DatosCotizacionFronterizosRequest()
            request.DatosCotFronterizos = DatosCotFronterizos
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerCotizacionFronterizosAsync(request)
        End Function
        
        ''' <summary>
        ''' The request is an EmitirRemanenteRequest1, but the response is the same
        ''' EmitirMultiCotizacionResponse used by the additional-month issue.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirMultiCotizacionRemanente(ByVal request As garnerex.EL.hdCotiza.EmitirRemanenteRequest1) As garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirMultiCotizacionRemanente
            Return MyBase.Channel.EmitirMultiCotizacionRemanente(request)
        End Function
        
        ''' <summary>
        ''' Nests EmitirRemanenteRequest in its wrapper and returns multiInformacionPoliza,
        ''' mirroring EmitirMultiCotizacionMesAdicional in everything except the request type.
        ''' </summary>
        Public Function EmitirMultiCotizacionRemanente(ByVal EmitirRemanenteRequest As EmitirRemanenteRequest) As MultiInformacionPoliza
            
            Dim request As garnerex.EL.hdCotiza.EmitirRemanenteRequest1 = New garnerex.EL.hdCotiza.EmitirRemanenteRequest1()
            request.EmitirRemanenteRequest = EmitirRemanenteRequest
            Dim retVal As garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirMultiCotizacionRemanente(request)
            Return retVal.multiInformacionPoliza
        End Function
        
        ''' <summary>
        ''' Async message-level form of the remainder issue.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirMultiCotizacionRemanenteAsync(ByVal request As garnerex.EL.hdCotiza.EmitirRemanenteRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirMultiCotizacionRemanenteAsync
            Return MyBase.Channel.EmitirMultiCotizacionRemanenteAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the Task of the whole EmitirMultiCotizacionResponse rather than unwrapping
        ''' multiInformacionPoliza.
        ''' </summary>
        Public Function EmitirMultiCotizacionRemanenteAsync(ByVal EmitirRemanenteRequest As EmitirRemanenteRequest) As System.Threading.Tasks.Task(Of EmitirMultiCotizacionResponse)
            
            Dim request As garnerex.EL.hdCotiza.EmitirRemanenteRequest1 = New garnerex.EL.hdCotiza.EmitirRemanenteRequest1()
            request.EmitirRemanenteRequest = EmitirRemanenteRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirMultiCotizacionRemanenteAsync(request)
        End Function
        
        ''' <summary>
        ''' This operation has no message wrapper. Both strings go straight to the channel as
        ''' operation parameters and the String result comes straight back, so there is only one
        ''' layer and no cast.
        ''' </summary>
        Public Function Statuseuser(ByVal usuario As String, ByVal password As String) As String Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.Statuseuser
            Return MyBase.Channel.Statuseuser(usuario, password)
        End Function
        
        ''' <summary>
        ''' Async form of Statuseuser. The Task yields the same String the synchronous call returns.
        ''' </summary>
        Public Function StatuseuserAsync(ByVal usuario As String, ByVal password As String) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.StatuseuserAsync
            Return MyBase.Channel.StatuseuserAsync(usuario, password)
        End Function
        
        ''' <summary>
        ''' The request type is GuardarCotizacionExpressRequest1, while the response is
        ''' GuardarCotizacionResponse, whose name lacks Express.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_GuardarCotizacionExpress(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionExpressRequest1) As garnerex.EL.hdCotiza.GuardarCotizacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GuardarCotizacionExpress
            Return MyBase.Channel.GuardarCotizacionExpress(request)
        End Function
        
        ''' <summary>
        ''' Nests the caller's GuardarCotizacionExpressRequest in the wrapper message and returns
        ''' the InformacionCotizacion from the response.
        ''' </summary>
        Public Function GuardarCotizacionExpress(ByVal GuardarCotizacionExpressRequest As GuardarCotizacionExpressRequest) As InformacionCotizacion
            
            Dim request As garnerex.EL.hdCotiza.GuardarCotizacionExpressRequest1 = New garnerex.EL.hdCotiza.GuardarCotizacionExpressRequest1()
            request.GuardarCotizacionExpressRequest = GuardarCotizacionExpressRequest
            Dim retVal As garnerex.EL.hdCotiza.GuardarCotizacionResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).GuardarCotizacionExpress(request)
            Return retVal.InformacionCotizacion
        End Function
        
        ''' <summary>
        ''' Async message-level form of the express save.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_GuardarCotizacionExpressAsync(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionExpressRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GuardarCotizacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GuardarCotizacionExpressAsync
            Return MyBase.Channel.GuardarCotizacionExpressAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the Task of the full GuardarCotizacionResponse; InformacionCotizacion is read
        ''' after awaiting.
        ''' </summary>
        Public Function GuardarCotizacionExpressAsync(ByVal GuardarCotizacionExpressRequest As GuardarCotizacionExpressRequest) As System.Threading.Tasks.Task(Of GuardarCotizacionResponse)
            
            Dim request As garnerex.EL.hdCotiza.GuardarCotizacionExpressRequest1 = New garnerex.EL.hdCotiza.GuardarCotizacionExpressRequest1()
            request.GuardarCotizacionExpressRequest = GuardarCotizacionExpressRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).GuardarCotizacionExpressAsync(request)
        End Function
        
        ''' <summary>
        ''' The message-level member here keeps the operation's own name. The flattened overload
        ''' below differs only by its parameter list, so passing a single IniciarViajeRequest
        ''' selects this member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function IniciarViaje(ByVal request As garnerex.EL.hdCotiza.IniciarViajeRequest) As garnerex.EL.hdCotiza.IniciarViajeResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.IniciarViaje
            Return MyBase.Channel.IniciarViaje(request)
        End Function
        
        ''' <summary>
        ''' Copies five values into an IniciarViajeRequest and returns CobDinMaeId, handing Error
        ''' and Resultado back by reference. OutAttribute does not change VB semantics: the
        ''' arguments remain ByRef, so callers must pass assignable variables.
        ''' </summary>
        Public Function IniciarViaje(ByVal Agencia As String, ByVal LineaNegocio As String, ByVal Poliza As String, ByVal ProveedorViajeId As Long, ByVal Ubicacion As Ubicacion, <System.Runtime.InteropServices.OutAttribute()> ByRef [Error] As [Error], <System.Runtime.InteropServices.OutAttribute()> ByRef Resultado As Resultado) As Long
            
            Dim request As garnerex.EL.hdCotiza.IniciarViajeRequest = New garnerex.EL.hdCotiza.IniciarViajeRequest()
            request.Agencia = Agencia
            request.LineaNegocio = LineaNegocio
            request.Poliza = Poliza
            request.ProveedorViajeId = ProveedorViajeId
            request.Ubicacion = Ubicacion
            ' Even without the cast, a one-argument call could only match the message overload.
            ' The cast keeps the pattern the same as for the renamed members.
            Dim retVal As garnerex.EL.hdCotiza.IniciarViajeResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).IniciarViaje(request)
            ' Error and Resultado are assigned only after the call returns. If the channel throws,
            ' the caller's variables keep whatever values they held before.
            [Error] = retVal.[Error]
            Resultado = retVal.Resultado
            ' CobDinMaeId is a Long, the same name and type that FinalizarViaje takes as its first
            ' argument.
            Return retVal.CobDinMaeId
        End Function
        
        ''' <summary>
        ''' Only the message form is shown for this async operation. Callers build the
        ''' IniciarViajeRequest and read CobDinMaeId, Error and Resultado from the awaited response.
        ''' </summary>
        Public Function IniciarViajeAsync(ByVal request As garnerex.EL.hdCotiza.IniciarViajeRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.IniciarViajeResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.IniciarViajeAsync
            Return MyBase.Channel.IniciarViajeAsync(request)
        End Function
        
        ''' <summary>
        ''' Message-level form that finishes a trip. It is chosen by overload resolution whenever a
        ''' single FinalizarViajeRequest is passed.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function FinalizarViaje(ByVal request As garnerex.EL.hdCotiza.FinalizarViajeRequest) As garnerex.EL.hdCotiza.FinalizarViajeResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.FinalizarViaje
            Return MyBase.Channel.FinalizarViaje(request)
        End Function
        
        ''' <summary>
        ''' Sends the trip id, the two Boolean finish flags, the final Ubicacion and
        ''' UnidadesConsumidas, and returns Costo as a Decimal. For example, (1001, True, False,
        ''' loc, 12.5D, err, res) sets FinalizadoPorServicio=True and FinalizadoPorSiniestro=False
        ''' in the request.
        ''' </summary>
        Public Function FinalizarViaje(ByVal CobDinMaeId As Long, ByVal FinalizadoPorServicio As Boolean, ByVal FinalizadoPorSiniestro As Boolean, ByVal Ubicacion As Ubicacion, ByVal UnidadesConsumidas As Decimal, <System.Runtime.InteropServices.OutAttribute()> ByRef [Error] As [Error], <System.Runtime.InteropServices.OutAttribute()> ByRef Resultado As Resultado) As Decimal
            
            Dim request As garnerex.EL.hdCotiza.FinalizarViajeRequest = New garnerex.EL.hdCotiza.FinalizarViajeRequest()
            request.CobDinMaeId = CobDinMaeId
            request.FinalizadoPorServicio = FinalizadoPorServicio
            request.FinalizadoPorSiniestro = FinalizadoPorSiniestro
            request.Ubicacion = Ubicacion
            request.UnidadesConsumidas = UnidadesConsumidas
            Dim retVal As garnerex.EL.hdCotiza.FinalizarViajeResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).FinalizarViaje(request)
            [Error] = retVal.[Error]
            Resultado = retVal.Resultado
            ' Costo is returned without looking at Error or Resultado, so callers should check
            ' those two outputs before relying on the amount.
            Return retVal.Costo
        End Function
        
        ''' <summary>
        ''' Async message form of FinalizarViaje. Costo, Error and Resultado are all read from the
        ''' awaited response.
        ''' </summary>
        Public Function FinalizarViajeAsync(ByVal request As garnerex.EL.hdCotiza.FinalizarViajeRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.FinalizarViajeResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.FinalizarViajeAsync
            Return MyBase.Channel.FinalizarViajeAsync(request)
        End Function
        
        ''' <summary>
        ''' Message-level query for dynamic-coverage trips, forwarded unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerViajesCoberturaDinamica(ByVal request As garnerex.EL.hdCotiza.ObtenerViajesCoberturaDinamicaRequest) As garnerex.EL.hdCotiza.ObtenerViajesCoberturaDinamicaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerViajesCoberturaDinamica
            Return MyBase.Channel.ObtenerViajesCoberturaDinamica(request)
        End Function
        
        ''' <summary>
        ''' Sends a date range plus agency, policy and line of business. It returns the
        ''' CoberturaDinamicaResultado and hands the Viaje array back by reference. FechaFinal comes
        ''' before FechaInicial in the parameter list, so positional callers must pass the end date
        ''' first.
        ''' </summary>
        Public Function ObtenerViajesCoberturaDinamica(ByVal FechaFinal As Date, ByVal FechaInicial As Date, ByVal IdAgencia As String, ByVal IdPoliza As String, ByVal LineaNegocio As String, <System.Runtime.InteropServices.OutAttribute()> ByRef Viajes As Viaje()) As CoberturaDinamicaResultado
            
            Dim request As garnerex.EL.hdCotiza.ObtenerViajesCoberturaDinamicaRequest = New garnerex.EL.hdCotiza.ObtenerViajesCoberturaDinamicaRequest()
            request.FechaFinal = FechaFinal
            request.FechaInicial = FechaInicial
            request.IdAgencia = IdAgencia
            request.IdPoliza = IdPoliza
            request.LineaNegocio = LineaNegocio
            Dim retVal As garnerex.EL.hdCotiza.ObtenerViajesCoberturaDinamicaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerViajesCoberturaDinamica(request)
            ' The array from the response is handed back as is; no empty array replaces a missing
            ' one, so callers should test for Nothing before iterating.
            Viajes = retVal.Viajes
            Return retVal.Resultado
        End Function
        
        ''' <summary>
        ''' Async message form of the trip query. Viajes and Resultado both come from the awaited
        ''' response.
        ''' </summary>
        Public Function ObtenerViajesCoberturaDinamicaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerViajesCoberturaDinamicaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerViajesCoberturaDinamicaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerViajesCoberturaDinamicaAsync
            Return MyBase.Channel.ObtenerViajesCoberturaDinamicaAsync(request)
        End Function
        
        ''' <summary>
        ''' The return type is ParametrosRespuestaPagoRecibo rather than a type ending in Response.
        ''' PagarViaje returns the same type.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function PagarRecibo(ByVal request As garnerex.EL.hdCotiza.PagandoReciboRequest) As garnerex.EL.hdCotiza.ParametrosRespuestaPagoRecibo Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.PagarRecibo
            Return MyBase.Channel.PagarRecibo(request)
        End Function
        
        ''' <summary>
        ''' Sends only IDNumeroRecibo. CodigoRespuesta comes back as the function's String result
        ''' and MensajeRespuesta as a ByRef output, the same shape PagarViaje uses, so one check can
        ''' serve both.
        ''' </summary>
        Public Function PagarRecibo(ByVal IDNumeroRecibo As Integer, <System.Runtime.InteropServices.OutAttribute()> ByRef MensajeRespuesta As String) As String
            
            Dim request As garnerex.EL.hdCotiza.PagandoReciboRequest = New garnerex.EL.hdCotiza.PagandoReciboRequest()
            request.IDNumeroRecibo = IDNumeroRecibo
            Dim retVal As garnerex.EL.hdCotiza.ParametrosRespuestaPagoRecibo = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).PagarRecibo(request)
            MensajeRespuesta = retVal.MensajeRespuesta
            Return retVal.CodigoRespuesta
        End Function
        
        ''' <summary>
        ''' Async message form of the receipt payment. The awaited ParametrosRespuestaPagoRecibo
        ''' holds both the code and the message.
        ''' </summary>
        Public Function PagarReciboAsync(ByVal request As garnerex.EL.hdCotiza.PagandoReciboRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ParametrosRespuestaPagoRecibo) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.PagarReciboAsync
            Return MyBase.Channel.PagarReciboAsync(request)
        End Function
        
        ''' <summary>
        ''' Message-level trip payment. It shares its response type with PagarRecibo.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function PagarViaje(ByVal request As garnerex.EL.hdCotiza.PagandoViajeRequest) As garnerex.EL.hdCotiza.ParametrosRespuestaPagoRecibo Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.PagarViaje
            Return MyBase.Channel.PagarViaje(request)
        End Function
        
        ''' <summary>
        ''' IdViaje is an Integer. Under Option Strict, passing a Long id requires an explicit CInt,
        ''' which throws OverflowException for values above Integer.MaxValue.
        ''' </summary>
        Public Function PagarViaje(ByVal IdViaje As Integer, <System.Runtime.InteropServices.OutAttribute()> ByRef MensajeRespuesta As String) As String
            
            Dim request As garnerex.EL.hdCotiza.PagandoViajeRequest = New garnerex.EL.hdCotiza.PagandoViajeRequest()
            request.IdViaje = IdViaje
            Dim retVal As garnerex.EL.hdCotiza.ParametrosRespuestaPagoRecibo = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).PagarViaje(request)
            MensajeRespuesta = retVal.MensajeRespuesta
            Return retVal.CodigoRespuesta
        End Function
        
        ''' <summary>
        ''' Async message form of the trip payment.
        ''' </summary>
        Public Function PagarViajeAsync(ByVal request As garnerex.EL.hdCotiza.PagandoViajeRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ParametrosRespuestaPagoRecibo) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.PagarViajeAsync
            Return MyBase.Channel.PagarViajeAsync(request)
        End Function
        
        ''' <summary>
        ''' Message-level catalog lookup, named after the contract operation
        ''' ObtenerCatalogoClausulasAdatpatcionesEquipo.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerCatalogoClausulasAdatpatcionesEquipo(ByVal request As garnerex.EL.hdCotiza.CatalogoDetallesRequest) As garnerex.EL.hdCotiza.CatalogoDetallesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCatalogoClausulasAdatpatcionesEquipo
            Return MyBase.Channel.ObtenerCatalogoClausulasAdatpatcionesEquipo(request)
        End Function
        
        ''' <summary>
        ''' Places the CatalogoDetallesRequestDC in the request's Parametros field and returns the
        ''' CatalogoDetalles array from the response.
        ''' </summary>
        Public Function ObtenerCatalogoClausulasAdatpatcionesEquipo(ByVal Parametros As CatalogoDetallesRequestDC) As CatalogoDetallesResponseDC()
            
            Dim request As garnerex.EL.hdCotiza.CatalogoDetallesRequest = New garnerex.EL.hdCotiza.CatalogoDetallesRequest()
            request.Parametros = Parametros
            Dim retVal As garnerex.EL.hdCotiza.CatalogoDetallesResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerCatalogoClausulasAdatpatcionesEquipo(request)
            Return retVal.CatalogoDetalles
        End Function
        
        ''' <summary>
        ''' Async message-level catalog lookup, forwarded unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerCatalogoClausulasAdatpatcionesEquipoAsync(ByVal request As garnerex.EL.hdCotiza.CatalogoDetallesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.CatalogoDetallesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCatalogoClausulasAdatpatcionesEquipoAsync
            Return MyBase.Channel.ObtenerCatalogoClausulasAdatpatcionesEquipoAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the Task of the whole CatalogoDetallesResponse; the CatalogoDetalles array is
        ''' read after awaiting.
        ''' </summary>
        Public Function ObtenerCatalogoClausulasAdatpatcionesEquipoAsync(ByVal Parametros As CatalogoDetallesRequestDC) As System.Threading.Tasks.Task(Of CatalogoDetallesResponse)
            
            Dim request As garnerex.EL.hdCotiza.CatalogoDetallesRequest = New garnerex.EL.hdCotiza.CatalogoDetallesRequest()
            request.Parametros = Parametros
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerCatalogoClausulasAdatpatcionesEquipoAsync(request)
        End Function
        
        ''' <summary>
        ''' Both the synchronous and async message forms of this operation keep the operation's name
        ''' and are hidden from default IntelliSense. The flattened overloads are told apart from
        ''' them only by their four-string parameter lists.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RecuperarCotizGuardada(ByVal request As garnerex.EL.hdCotiza.RecuperarCotizGuardadaExpressRequest) As garnerex.EL.hdCotiza.RecuperarCotizacionGuardadaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.RecuperarCotizGuardada
            Return MyBase.Channel.RecuperarCotizGuardada(request)
        End Function
        
        ''' <summary>
        ''' Copies agency, quote id, line of business and user into the request. It returns the
        ''' DatosCotizacion carried in the response's RecuperarCotizacionGuardadaResponse1 field.
        ''' </summary>
        Public Function RecuperarCotizGuardada(ByVal ageId As String, ByVal idCotiz As String, ByVal lineaNegocio As String, ByVal usuario As String) As DatosCotizacion
            
            Dim request As garnerex.EL.hdCotiza.RecuperarCotizGuardadaExpressRequest = New garnerex.EL.hdCotiza.RecuperarCotizGuardadaExpressRequest()
            request.ageId = ageId
            request.idCotiz = idCotiz
            request.lineaNegocio = lineaNegocio
            request.usuario = usuario
            Dim retVal As garnerex.EL.hdCotiza.RecuperarCotizacionGuardadaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).RecuperarCotizGuardada(request)
            Return retVal.RecuperarCotizacionGuardadaResponse1
        End Function
        
        ''' <summary>
        ''' Async message form of the saved-quote retrieval.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RecuperarCotizGuardadaAsync(ByVal request As garnerex.EL.hdCotiza.RecuperarCotizGuardadaExpressRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.RecuperarCotizacionGuardadaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.RecuperarCotizGuardadaAsync
            Return MyBase.Channel.RecuperarCotizGuardadaAsync(request)
        End Function
        
        ''' <summary>
        ''' Fills the same four fields as the synchronous overload but returns the Task of the full
        ''' RecuperarCotizacionGuardadaResponse.
        ''' </summary>
        Public Function RecuperarCotizGuardadaAsync(ByVal ageId As String, ByVal idCotiz As String, ByVal lineaNegocio As String, ByVal usuario As String) As System.Threading.Tasks.Task(Of RecuperarCotizacionGuardadaResponse)
            
            Dim request As garnerex.EL.hdCotiza.RecuperarCotizGuardadaExpressRequest = New garnerex.EL.hdCotiza.RecuperarCotizGuardadaExpressRequest()
            request.ageId = ageId
            request.idCotiz = idCotiz
            request.lineaNegocio = lineaNegocio
            request.usuario = usuario
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).RecuperarCotizGuardadaAsync(request)
        End Function
        
        ''' <summary>
        ''' Message-level form for issuing a saved quote, forwarded unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EmiteCotizacionGuardada(ByVal request As garnerex.EL.hdCotiza.EmiteCotGuardadaRequest) As garnerex.EL.hdCotiza.EmiteCotGuardadaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmiteCotizacionGuardada
            Return MyBase.Channel.EmiteCotizacionGuardada(request)
        End Function
        
        ''' <summary>
        ''' Sends agency, quote id, promotion, user, vehicle characteristics and quote data list.
        ''' The function result is the ErrorPagoEnLinea, while the issued policy (InfoEmision) and
        ''' the bank answer (RespuestaPagoBanco) come back through ByRef parameters.
        ''' </summary>
        Public Function EmiteCotizacionGuardada(ByVal IdAgencia As String, ByVal IdCotizacion As String, ByVal IdPromocion As Integer, ByVal IdUsuario As String, ByVal caracteristicasVehiculo As CaracteristicasVehiculo, ByVal listaDatosCotizacion As ListaDatosCotizacion, <System.Runtime.InteropServices.OutAttribute()> ByRef InfoEmision As InformacionPoliza, <System.Runtime.InteropServices.OutAttribute()> ByRef RespuestaPagoBanco As RespuestaBancoPagoEnLinea) As ErrorPagoEnLinea
            
            Dim request As garnerex.EL.hdCotiza.EmiteCotGuardadaRequest = New garnerex.EL.hdCotiza.EmiteCotGuardadaRequest()
            request.IdAgencia = IdAgencia
            request.IdCotizacion = IdCotizacion
            request.IdPromocion = IdPromocion
            request.IdUsuario = IdUsuario
            request.caracteristicasVehiculo = caracteristicasVehiculo
            request.listaDatosCotizacion = listaDatosCotizacion
            Dim retVal As garnerex.EL.hdCotiza.EmiteCotGuardadaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmiteCotizacionGuardada(request)
            ' Both outputs are copied before the error object is returned. Callers therefore
            ' receive all three values even when ErrorPagoEnLinea reports a problem.
            InfoEmision = retVal.InfoEmision
            RespuestaPagoBanco = retVal.RespuestaPagoBanco
            Return retVal.ErrorPagoEnLinea
        End Function
        
        ''' <summary>
        ''' Async message form of the saved-quote issue. All three results are read from the awaited
        ''' EmiteCotGuardadaResponse.
        ''' </summary>
        Public Function EmiteCotizacionGuardadaAsync(ByVal request As garnerex.EL.hdCotiza.EmiteCotGuardadaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiteCotGuardadaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmiteCotizacionGuardadaAsync
            Return MyBase.Channel.EmiteCotizacionGuardadaAsync(request)
        End Function
        
        ''' <summary>
        ''' Message-level vehicle-type lookup.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerTipoVehiculo(ByVal request As garnerex.EL.hdCotiza.ObtenerTipoVehiculoRequest) As garnerex.EL.hdCotiza.ObtenerTipoVehiculoResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTipoVehiculo
            Return MyBase.Channel.ObtenerTipoVehiculo(request)
        End Function
        
        ''' <summary>
        ''' Wraps the TipoVehiculoDC in the request and returns the response field named
        ''' DatosTpoVehiculo.
        ''' </summary>
        Public Function ObtenerTipoVehiculo(ByVal TipoVehiculo As TipoVehiculoDC) As DatosTipoVehiculo
            
            Dim request As garnerex.EL.hdCotiza.ObtenerTipoVehiculoRequest = New garnerex.EL.hdCotiza.ObtenerTipoVehiculoRequest()
            request.TipoVehiculo = TipoVehiculo
            Dim retVal As garnerex.EL.hdCotiza.ObtenerTipoVehiculoResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTipoVehiculo(request)
            Return retVal.DatosTpoVehiculo
        End Function
        
        ''' <summary>
        ''' Async message-level vehicle-type lookup.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerTipoVehiculoAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTipoVehiculoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTipoVehiculoResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTipoVehiculoAsync
            Return MyBase.Channel.ObtenerTipoVehiculoAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the Task of the whole ObtenerTipoVehiculoResponse instead of the
        ''' DatosTpoVehiculo field.
        ''' </summary>
        Public Function ObtenerTipoVehiculoAsync(ByVal TipoVehiculo As TipoVehiculoDC) As System.Threading.Tasks.Task(Of ObtenerTipoVehiculoResponse)
            
            Dim request As garnerex.EL.hdCotiza.ObtenerTipoVehiculoRequest = New garnerex.EL.hdCotiza.ObtenerTipoVehiculoRequest()
            request.TipoVehiculo = TipoVehiculo
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTipoVehiculoAsync(request)
        End Function
        
        ''' <summary>
        ''' Message-level express package configuration. The response type is
        ''' ObtenerPaquetesExpressRespose, spelled as declared.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerMultiConfiguracionPaquetesExpress(ByVal request As garnerex.EL.hdCotiza.ObtenerMultiConfiguracionPaquetesExpressRequest) As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMultiConfiguracionPaquetesExpress
            Return MyBase.Channel.ObtenerMultiConfiguracionPaquetesExpress(request)
        End Function
        
        ''' <summary>
        ''' Copies eight values into the request and returns InformacionPaquetes. IvaPorcentaje is
        ''' neither scaled nor checked here, so its unit must match what the service expects.
        ''' </summary>
        Public Function ObtenerMultiConfiguracionPaquetesExpress(ByVal IdAgencia As String, ByVal IvaPorcentaje As Decimal, ByVal TipoPersona As String, ByVal ciudad As String, ByVal datosVehiculo As CaracteristicasVehiculo, ByVal estado As String, ByVal paquetes As PaquetesConfiguracionTarificarExpress, ByVal usuario As String) As InformacionPaquetesExpress
            
            Dim request As garnerex.EL.hdCotiza.ObtenerMultiConfiguracionPaquetesExpressRequest = New garnerex.EL.hdCotiza.ObtenerMultiConfiguracionPaquetesExpressRequest()
            request.IdAgencia = IdAgencia
            request.IvaPorcentaje = IvaPorcentaje
            request.TipoPersona = TipoPersona
            request.ciudad = ciudad
            request.datosVehiculo = datosVehiculo
            request.estado = estado
            request.paquetes = paquetes
            request.usuario = usuario
            ' Dispatches through the contract to the message-level member above, which forwards to
            ' the channel.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerMultiConfiguracionPaquetesExpress(request)
            Return retVal.InformacionPaquetes
        End Function
        
        ''' <summary>
        ''' Async message form of the package configuration, forwarded unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerMultiConfiguracionPaquetesExpressAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerMultiConfiguracionPaquetesExpressRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMultiConfiguracionPaquetesExpressAsync
            Return MyBase.Channel.ObtenerMultiConfiguracionPaquetesExpressAsync(request)
        End Function
        
        ''' <summary>
        ''' Copies the same eight fields in the same order as the synchronous overload. Any change
        ''' to the request should be made in both places.
        ''' </summary>
        Public Function ObtenerMultiConfiguracionPaquetesExpressAsync(ByVal IdAgencia As String, ByVal IvaPorcentaje As Decimal, ByVal TipoPersona As String, ByVal ciudad As String, ByVal datosVehiculo As CaracteristicasVehiculo, ByVal estado As String, ByVal paquetes As PaquetesConfiguracionTarificarExpress, ByVal usuario As String) As System.Threading.Tasks.Task(Of ObtenerPaquetesExpressRespose)
            
            Dim request As garnerex.EL.hdCotiza.ObtenerMultiConfiguracionPaquetesExpressRequest = New garnerex.EL.hdCotiza.ObtenerMultiConfiguracionPaquetesExpressRequest()
            request.IdAgencia = IdAgencia
            request.IvaPorcentaje = IvaPorcentaje
            request.TipoPersona = TipoPersona
            request.ciudad = ciudad
            request.datosVehiculo = datosVehiculo
            request.estado = estado
            request.paquetes = paquetes
            request.usuario = usuario
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerMultiConfiguracionPaquetesExpressAsync(request)
        End Function
        
        ''' <summary>
        ''' Message-level issue of configured express packages. It returns the same
        ''' EmitirMultiCotizacionResponse as the other multi-issue operations.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirMultiConfiguracionPaquetesExpress(ByVal request As garnerex.EL.hdCotiza.EmitirMultiCotizacionConfiguracionRequest1) As garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirMultiConfiguracionPaquetesExpress
            Return MyBase.Channel.EmitirMultiConfiguracionPaquetesExpress(request)
        End Function
        
        ''' <summary>
        ''' Nests the EmitirMultiCotizacionConfiguracionRequest in its wrapper and returns
        ''' multiInformacionPoliza, the same field the other multi-issue overloads unwrap.
        ''' </summary>
        Public Function EmitirMultiConfiguracionPaquetesExpress(ByVal EmitirMultiCotizacionConfiguracionRequest As EmitirMultiCotizacionConfiguracionRequest) As MultiInformacionPoliza
            
            Dim request As garnerex.EL.hdCotiza.EmitirMultiCotizacionConfiguracionRequest1 = New garnerex.EL.hdCotiza.EmitirMultiCotizacionConfiguracionRequest1()
            request.EmitirMultiCotizacionConfiguracionRequest = EmitirMultiCotizacionConfiguracionRequest
            Dim retVal As garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirMultiConfiguracionPaquetesExpress(request)
            Return retVal.multiInformacionPoliza
        End Function
    End Class
End Namespace
