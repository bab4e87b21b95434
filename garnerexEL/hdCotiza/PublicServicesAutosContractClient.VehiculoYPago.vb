' Exposes the operations of a remote PublicServicesAutosContract service to local callers as
' ordinary synchronous and Task-returning methods by inheriting WCF's ClientBase for that
' contract. Most operations come in two layers. A member that implements the contract takes a
' request wrapper and passes it straight to MyBase.Channel. A public overload builds that wrapper
' from plain arguments, calls back through the contract interface and unwraps one member of the
' response. Operations whose contract signature already uses plain parameters skip the wrapper and
' forward directly. The class keeps no state of its own, so the one channel that ClientBase
' manages is shared by every method, and its open, faulted or closed state governs all of them
' alike.
Option Strict On
Option Explicit On


Namespace hdCotiza
    
    Partial Public Class PublicServicesAutosContractClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.hdCotiza.PublicServicesAutosContract)
        Implements garnerex.EL.hdCotiza.PublicServicesAutosContract
        
        ''' <summary>
        ''' Wraps the caller's PolizaAImprimir in a fresh PolizaAImprimir1 request, sends it through
        ''' the contract interface, and returns only the ByteArrayContract carried by the
        ''' ByteArrayMessage reply. Any exception raised by the channel propagates to the caller
        ''' unchanged, because nothing here catches it.
        ''' </summary>
        Public Function ObtenerPolizaReciboYFormatosPago(ByVal PolizaAImprimir As garnerex.EL.hdCotiza.PolizaAImprimir) As garnerex.EL.hdCotiza.ByteArrayContract
            Dim inValue As garnerex.EL.hdCotiza.PolizaAImprimir1 = New garnerex.EL.hdCotiza.PolizaAImprimir1()
            inValue.PolizaAImprimir = PolizaAImprimir
            ' The cast to the contract interface makes the call bind to the interface member that
            ' takes the wrapper type, not to the public overload that takes PolizaAImprimir. It
            ' then dispatches to whichever member of this class implements that operation, and
            ' that member hands the request to the channel.
            Dim retVal As garnerex.EL.hdCotiza.ByteArrayMessage = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPolizaReciboYFormatosPago(inValue)
            ' Only the ByteArrayContract member is handed back, and the rest of the reply is
            ' dropped. If the service leaves that member unset, the caller receives Nothing.
            Return retVal.ByteArrayContract
        End Function
        
        ''' <summary>
        ''' Implements the contract's async operation under a prefixed name, and
        ''' EditorBrowsableState.Advanced hides it from the default member list. It forwards the
        ''' wrapper untouched, and the returned Task either completes with the reply or faults with
        ''' the communication error.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerPolizaReciboYFormatosPagoAsync(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPolizaReciboYFormatosPagoAsync
            Return MyBase.Channel.ObtenerPolizaReciboYFormatosPagoAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous overload, this returns a Task of the whole ByteArrayMessage.
        ''' After awaiting it, the caller must read ByteArrayContract itself.
        ''' </summary>
        Public Function ObtenerPolizaReciboYFormatosPagoAsync(ByVal PolizaAImprimir As garnerex.EL.hdCotiza.PolizaAImprimir) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
            Dim inValue As garnerex.EL.hdCotiza.PolizaAImprimir1 = New garnerex.EL.hdCotiza.PolizaAImprimir1()
            inValue.PolizaAImprimir = PolizaAImprimir
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPolizaReciboYFormatosPagoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation for the receipt breakdown operation. It passes the
        ''' ObtenerRecibosDesglosadosRequest wrapper to the channel as received and returns the full
        ''' response wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerRecibosDesglosados(ByVal request As garnerex.EL.hdCotiza.ObtenerRecibosDesglosadosRequest) As garnerex.EL.hdCotiza.ObtenerRecibosDesglosadosResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerRecibosDesglosados
            Return MyBase.Channel.ObtenerRecibosDesglosados(request)
        End Function
        
        ''' <summary>
        ''' Puts SolicitudRecibosDesglosados into a new request wrapper, dispatches through the
        ''' interface cast to the member above, and returns the response's
        ''' informacionRecibosDesglosados member. Note its lower-case first letter, which is how the
        ''' response type names it.
        ''' </summary>
        Public Function ObtenerRecibosDesglosados(ByVal SolicitudRecibosDesglosados As garnerex.EL.hdCotiza.SolicitudRecibosDesglosados) As garnerex.EL.hdCotiza.InformacionRecibosDesglosados
            Dim inValue As garnerex.EL.hdCotiza.ObtenerRecibosDesglosadosRequest = New garnerex.EL.hdCotiza.ObtenerRecibosDesglosadosRequest()
            inValue.SolicitudRecibosDesglosados = SolicitudRecibosDesglosados
            Dim retVal As garnerex.EL.hdCotiza.ObtenerRecibosDesglosadosResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerRecibosDesglosados(inValue)
            Return retVal.informacionRecibosDesglosados
        End Function
        
        ''' <summary>
        ''' Async counterpart of the wrapper-taking implementation. The Task it returns yields
        ''' ObtenerRecibosDesglosadosResponse, not the unwrapped information object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerRecibosDesglosadosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerRecibosDesglosadosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRecibosDesglosadosResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerRecibosDesglosadosAsync
            Return MyBase.Channel.ObtenerRecibosDesglosadosAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the same wrapper as the synchronous overload but returns the pending Task of the
        ''' full response, so callers await it and then read informacionRecibosDesglosados
        ''' themselves.
        ''' </summary>
        Public Function ObtenerRecibosDesglosadosAsync(ByVal SolicitudRecibosDesglosados As garnerex.EL.hdCotiza.SolicitudRecibosDesglosados) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRecibosDesglosadosResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerRecibosDesglosadosRequest = New garnerex.EL.hdCotiza.ObtenerRecibosDesglosadosRequest()
            inValue.SolicitudRecibosDesglosados = SolicitudRecibosDesglosados
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerRecibosDesglosadosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This implementing member has the same name as the public overload below, with no prefix.
        ''' The two are told apart by parameter type: EmitirCotizacionRequest1 here, and
        ''' EmitirCotizacionRequest plus a ByRef argument there. Passing the wrong wrapper type
        ''' therefore picks a different overload rather than failing.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function PagarEmitirCotizacion(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionRequest1) As garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.PagarEmitirCotizacion
            Return MyBase.Channel.PagarEmitirCotizacion(request)
        End Function
        
        ''' <summary>
        ''' Splits a two-part reply. The bank response goes out through the ByRef RespuestaPagoBanco
        ''' argument, and the Error member is the return value, so callers need to inspect both. The
        ''' out argument is assigned only after the channel call returns. If that call throws, the
        ''' caller's variable keeps whatever it held before.
        ''' </summary>
        Public Function PagarEmitirCotizacion(ByVal EmitirCotizacionRequest As garnerex.EL.hdCotiza.EmitirCotizacionRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef RespuestaPagoBanco As garnerex.EL.hdCotiza.RespuestaBancoPagoEnLinea) As garnerex.EL.hdCotiza.ErrorPagoEnLinea
            Dim inValue As garnerex.EL.hdCotiza.EmitirCotizacionRequest1 = New garnerex.EL.hdCotiza.EmitirCotizacionRequest1()
            inValue.EmitirCotizacionRequest = EmitirCotizacionRequest
            ' The interface cast routes the wrapper to the implementing PagarEmitirCotizacion
            ' above. Calling by name here would also resolve to it by parameter type, but the cast
            ' makes the target explicit.
            Dim retVal As garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).PagarEmitirCotizacion(inValue)
            RespuestaPagoBanco = retVal.RespuestaPagoBanco
            Return retVal.Error
        End Function
        
        ''' <summary>
        ''' Takes the EmitirCotizacionRequest1 wrapper directly, so callers build it themselves.
        ''' After awaiting, they read both RespuestaPagoBanco and Error from the
        ''' PagarEmitirCotizacionBrokerResponse.
        ''' </summary>
        Public Function PagarEmitirCotizacionAsync(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.PagarEmitirCotizacionAsync
            Return MyBase.Channel.PagarEmitirCotizacionAsync(request)
        End Function
        
        ''' <summary>
        ''' The contract already declares a plain String argument and a DataTable result, so no
        ''' wrapper is built and the identifier goes straight to the channel. The table's columns
        ''' and rows are whatever the service serialises back.
        ''' </summary>
        Public Function ObtenerCaracteristicasVehiculo(ByVal IdVehiculo As String) As System.Data.DataTable Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCaracteristicasVehiculo
            Return MyBase.Channel.ObtenerCaracteristicasVehiculo(IdVehiculo)
        End Function
        
        ''' <summary>
        ''' Task-returning counterpart of the method above. It yields the same DataTable once the
        ''' reply arrives.
        ''' </summary>
        Public Function ObtenerCaracteristicasVehiculoAsync(ByVal IdVehiculo As String) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCaracteristicasVehiculoAsync
            Return MyBase.Channel.ObtenerCaracteristicasVehiculoAsync(IdVehiculo)
        End Function
        
        ''' <summary>
        ''' Contract implementation for card validation. It forwards ValidarTarjetaRequest to the
        ''' channel unchanged and returns ValidarTarjetaResponse whole.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerTarjetaValida(ByVal request As garnerex.EL.hdCotiza.ValidarTarjetaRequest) As garnerex.EL.hdCotiza.ValidarTarjetaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTarjetaValida
            Return MyBase.Channel.ObtenerTarjetaValida(request)
        End Function
        
        ''' <summary>
        ''' Wraps DatosTarjeta in a ValidarTarjetaRequest and returns the reply's TarjetaBan member,
        ''' typed DatosTarjetaBancaria. The card data is passed through exactly as supplied, with no
        ''' checks or transformation in this class.
        ''' </summary>
        Public Function ObtenerTarjetaValida(ByVal DatosTarjeta As garnerex.EL.hdCotiza.ValidarTarjeta) As garnerex.EL.hdCotiza.DatosTarjetaBancaria
            Dim inValue As garnerex.EL.hdCotiza.ValidarTarjetaRequest = New garnerex.EL.hdCotiza.ValidarTarjetaRequest()
            inValue.DatosTarjeta = DatosTarjeta
            Dim retVal As garnerex.EL.hdCotiza.ValidarTarjetaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTarjetaValida(inValue)
            Return retVal.TarjetaBan
        End Function
        
        ''' <summary>
        ''' Async implementing member. The Task yields the full ValidarTarjetaResponse, so
        ''' TarjetaBan must be read after awaiting.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerTarjetaValidaAsync(ByVal request As garnerex.EL.hdCotiza.ValidarTarjetaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ValidarTarjetaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTarjetaValidaAsync
            Return MyBase.Channel.ObtenerTarjetaValidaAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the ValidarTarjetaRequest wrapper and returns the pending Task of the full
        ''' response through the interface cast.
        ''' </summary>
        Public Function ObtenerTarjetaValidaAsync(ByVal DatosTarjeta As garnerex.EL.hdCotiza.ValidarTarjeta) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ValidarTarjetaResponse)
            Dim inValue As garnerex.EL.hdCotiza.ValidarTarjetaRequest = New garnerex.EL.hdCotiza.ValidarTarjetaRequest()
            inValue.DatosTarjeta = DatosTarjeta
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTarjetaValidaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation that loads a quote. The request and response wrapper names,
        ''' CargarCotizacionRequest and CargarCotizacionResponse, differ from the operation name
        ''' ObtenerCotizacion.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerCotizacion(ByVal request As garnerex.EL.hdCotiza.CargarCotizacionRequest) As garnerex.EL.hdCotiza.CargarCotizacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCotizacion
            Return MyBase.Channel.ObtenerCotizacion(request)
        End Function
        
        ''' <summary>
        ''' Copies DatosObtenerCotizacion into a CargarCotizacionRequest, dispatches through the
        ''' interface, and returns the DatosCotizacionGuardada member of the reply as a
        ''' DatosCotizacion.
        ''' </summary>
        Public Function ObtenerCotizacion(ByVal DatosObtenerCotizacion As garnerex.EL.hdCotiza.ParametrosCargaCotizacion) As garnerex.EL.hdCotiza.DatosCotizacion
            Dim inValue As garnerex.EL.hdCotiza.CargarCotizacionRequest = New garnerex.EL.hdCotiza.CargarCotizacionRequest()
            inValue.DatosObtenerCotizacion = DatosObtenerCotizacion
            Dim retVal As garnerex.EL.hdCotiza.CargarCotizacionResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerCotizacion(inValue)
            Return retVal.DatosCotizacionGuardada
        End Function
        
        ''' <summary>
        ''' Async form of the implementing member. It returns the Task of CargarCotizacionResponse
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerCotizacionAsync(ByVal request As garnerex.EL.hdCotiza.CargarCotizacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.CargarCotizacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCotizacionAsync
            Return MyBase.Channel.ObtenerCotizacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the Task of the whole CargarCotizacionResponse, so callers unwrap
        ''' DatosCotizacionGuardada after awaiting.
        ''' </summary>
        Public Function ObtenerCotizacionAsync(ByVal DatosObtenerCotizacion As garnerex.EL.hdCotiza.ParametrosCargaCotizacion) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.CargarCotizacionResponse)
            Dim inValue As garnerex.EL.hdCotiza.CargarCotizacionRequest = New garnerex.EL.hdCotiza.CargarCotizacionRequest()
            inValue.DatosObtenerCotizacion = DatosObtenerCotizacion
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerCotizacionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Forwards InformacionClienteVehiculoScotiaRequest to the channel and returns its response
        ''' wrapper untouched.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerInformacionClienteVehiculoScotia(ByVal request As garnerex.EL.hdCotiza.InformacionClienteVehiculoScotiaRequest) As garnerex.EL.hdCotiza.InformacionClienteVehiculoScotiaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerInformacionClienteVehiculoScotia
            Return MyBase.Channel.ObtenerInformacionClienteVehiculoScotia(request)
        End Function
        
        ''' <summary>
        ''' The parameter type is spelled DCInformacionClienteVehculoSoctiaParametros, which differs
        ''' from the response type DCInformacionClienteVehiculoScotia, so both spellings must be
        ''' kept as they are. The reply's Informacion member is returned.
        ''' </summary>
        Public Function ObtenerInformacionClienteVehiculoScotia(ByVal Datos As garnerex.EL.hdCotiza.DCInformacionClienteVehculoSoctiaParametros) As garnerex.EL.hdCotiza.DCInformacionClienteVehiculoScotia
            Dim inValue As garnerex.EL.hdCotiza.InformacionClienteVehiculoScotiaRequest = New garnerex.EL.hdCotiza.InformacionClienteVehiculoScotiaRequest()
            inValue.Datos = Datos
            Dim retVal As garnerex.EL.hdCotiza.InformacionClienteVehiculoScotiaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerInformacionClienteVehiculoScotia(inValue)
            Return retVal.Informacion
        End Function
        
        ''' <summary>
        ''' Async implementing member. The Task yields the full
        ''' InformacionClienteVehiculoScotiaResponse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerInformacionClienteVehiculoScotiaAsync(ByVal request As garnerex.EL.hdCotiza.InformacionClienteVehiculoScotiaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.InformacionClienteVehiculoScotiaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerInformacionClienteVehiculoScotiaAsync
            Return MyBase.Channel.ObtenerInformacionClienteVehiculoScotiaAsync(request)
        End Function
        
        ''' <summary>
        ''' Wraps Datos and returns the pending Task of the response. Callers read Informacion after
        ''' awaiting.
        ''' </summary>
        Public Function ObtenerInformacionClienteVehiculoScotiaAsync(ByVal Datos As garnerex.EL.hdCotiza.DCInformacionClienteVehculoSoctiaParametros) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.InformacionClienteVehiculoScotiaResponse)
            Dim inValue As garnerex.EL.hdCotiza.InformacionClienteVehiculoScotiaRequest = New garnerex.EL.hdCotiza.InformacionClienteVehiculoScotiaRequest()
            inValue.Datos = Datos
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerInformacionClienteVehiculoScotiaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' All three arguments reach the channel in declaration order: serial number, model as an
        ''' Integer, then user. The String result comes back exactly as the service sends it, and
        ''' this class does not interpret it.
        ''' </summary>
        Public Function ValidarNumeroDeSeriePorUsuario(ByVal NumeroSerie As String, ByVal Modelo As Integer, ByVal usuario As String) As String Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ValidarNumeroDeSeriePorUsuario
            Return MyBase.Channel.ValidarNumeroDeSeriePorUsuario(NumeroSerie, Modelo, usuario)
        End Function
        
        ''' <summary>
        ''' Task-returning counterpart, with the same three-argument order and a String result.
        ''' </summary>
        Public Function ValidarNumeroDeSeriePorUsuarioAsync(ByVal NumeroSerie As String, ByVal Modelo As Integer, ByVal usuario As String) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ValidarNumeroDeSeriePorUsuarioAsync
            Return MyBase.Channel.ValidarNumeroDeSeriePorUsuarioAsync(NumeroSerie, Modelo, usuario)
        End Function
        
        ''' <summary>
        ''' A separate contract operation from the user-qualified variant above, not an overload
        ''' that shares its implementation. Each one reaches its own service member.
        ''' </summary>
        Public Function ValidarNumeroDeSerie(ByVal NumeroSerie As String, ByVal Modelo As Integer) As String Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ValidarNumeroDeSerie
            Return MyBase.Channel.ValidarNumeroDeSerie(NumeroSerie, Modelo)
        End Function
        
        ''' <summary>
        ''' Async form of the two-argument serial number check. It yields the service's String
        ''' unchanged.
        ''' </summary>
        Public Function ValidarNumeroDeSerieAsync(ByVal NumeroSerie As String, ByVal Modelo As Integer) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ValidarNumeroDeSerieAsync
            Return MyBase.Channel.ValidarNumeroDeSerieAsync(NumeroSerie, Modelo)
        End Function
        
        ''' <summary>
        ''' Contract implementation for the receipt information operation. It forwards
        ''' InformacionRecibosScotiaRequest as received.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_InformacionRecibosScotiabankBL(ByVal request As garnerex.EL.hdCotiza.InformacionRecibosScotiaRequest) As garnerex.EL.hdCotiza.InformacionRecibosScotiaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.InformacionRecibosScotiabankBL
            Return MyBase.Channel.InformacionRecibosScotiabankBL(request)
        End Function
        
        ''' <summary>
        ''' Wraps Parametros, dispatches through the interface, and returns the InformacionRecibos
        ''' array exactly as deserialised. No empty array is substituted for Nothing, so callers
        ''' should check for both.
        ''' </summary>
        Public Function InformacionRecibosScotiabankBL(ByVal Parametros As garnerex.EL.hdCotiza.DCInformacionRecibosScotiaParametros) As garnerex.EL.hdCotiza.DCInformacionRecibosScotia()
            Dim inValue As garnerex.EL.hdCotiza.InformacionRecibosScotiaRequest = New garnerex.EL.hdCotiza.InformacionRecibosScotiaRequest()
            inValue.Parametros = Parametros
            Dim retVal As garnerex.EL.hdCotiza.InformacionRecibosScotiaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).InformacionRecibosScotiabankBL(inValue)
            Return retVal.InformacionRecibos
        End Function
        
        ''' <summary>
        ''' Async implementing member. The Task yields the full InformacionRecibosScotiaResponse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_InformacionRecibosScotiabankBLAsync(ByVal request As garnerex.EL.hdCotiza.InformacionRecibosScotiaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.InformacionRecibosScotiaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.InformacionRecibosScotiabankBLAsync
            Return MyBase.Channel.InformacionRecibosScotiabankBLAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the pending Task of the full response. The DCInformacionRecibosScotia array must
        ''' be read from InformacionRecibos after awaiting.
        ''' </summary>
        Public Function InformacionRecibosScotiabankBLAsync(ByVal Parametros As garnerex.EL.hdCotiza.DCInformacionRecibosScotiaParametros) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.InformacionRecibosScotiaResponse)
            Dim inValue As garnerex.EL.hdCotiza.InformacionRecibosScotiaRequest = New garnerex.EL.hdCotiza.InformacionRecibosScotiaRequest()
            inValue.Parametros = Parametros
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).InformacionRecibosScotiabankBLAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns nothing. The only outcome visible to the caller is
        ''' whether the channel call throws.
        ''' </summary>
        Public Sub ConexionKBB() Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ConexionKBB
            MyBase.Channel.ConexionKBB
        End Sub
        
        ''' <summary>
        ''' Returns the channel's non-generic Task. Awaiting it surfaces any communication failure,
        ''' and it carries no value.
        ''' </summary>
        Public Function ConexionKBBAsync() As System.Threading.Tasks.Task Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ConexionKBBAsync
            Return MyBase.Channel.ConexionKBBAsync
        End Function
        
        ''' <summary>
        ''' Contract implementation for the vehicle catalogue. It shares the ByteArrayMessage
        ''' response type with the policy printing operation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerVehiculos(ByVal request As garnerex.EL.hdCotiza.CatVehiculosRequest1) As garnerex.EL.hdCotiza.ByteArrayMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerVehiculos
            Return MyBase.Channel.ObtenerVehiculos(request)
        End Function
        
        ''' <summary>
        ''' Wraps CatVehiculosRequest in CatVehiculosRequest1, whose name differs only by the
        ''' trailing digit, and returns the reply's ByteArrayContract. As in
        ''' ObtenerPolizaReciboYFormatosPago, the rest of the message is dropped.
        ''' </summary>
        Public Function ObtenerVehiculos(ByVal CatVehiculosRequest As garnerex.EL.hdCotiza.CatVehiculosRequest) As garnerex.EL.hdCotiza.ByteArrayContract
            Dim inValue As garnerex.EL.hdCotiza.CatVehiculosRequest1 = New garnerex.EL.hdCotiza.CatVehiculosRequest1()
            inValue.CatVehiculosRequest = CatVehiculosRequest
            Dim retVal As garnerex.EL.hdCotiza.ByteArrayMessage = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerVehiculos(inValue)
            Return retVal.ByteArrayContract
        End Function
        
        ''' <summary>
        ''' Async implementing member. The Task yields the whole ByteArrayMessage.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerVehiculosAsync(ByVal request As garnerex.EL.hdCotiza.CatVehiculosRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerVehiculosAsync
            Return MyBase.Channel.ObtenerVehiculosAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the Task of ByteArrayMessage, so callers await it and then read
        ''' ByteArrayContract themselves.
        ''' </summary>
        Public Function ObtenerVehiculosAsync(ByVal CatVehiculosRequest As garnerex.EL.hdCotiza.CatVehiculosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
            Dim inValue As garnerex.EL.hdCotiza.CatVehiculosRequest1 = New garnerex.EL.hdCotiza.CatVehiculosRequest1()
            inValue.CatVehiculosRequest = CatVehiculosRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerVehiculosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation for the uses operation. Its request wrapper is
        ''' ObtenerUsosRequest, with a plural name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerUsos(ByVal request As garnerex.EL.hdCotiza.ObtenerUsosRequest) As garnerex.EL.hdCotiza.ObtenerUsosVehiculoResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerUsos
            Return MyBase.Channel.ObtenerUsos(request)
        End Function
        
        ''' <summary>
        ''' The argument type ObtenerUsoRequest, singular, is placed inside the wrapper
        ''' ObtenerUsosRequest, plural. The names differ by one letter and are easily swapped. The
        ''' reply's ListaUsos member is returned as a Usos value.
        ''' </summary>
        Public Function ObtenerUsos(ByVal ObtenerUsoRequest As garnerex.EL.hdCotiza.ObtenerUsoRequest) As garnerex.EL.hdCotiza.Usos
            Dim inValue As garnerex.EL.hdCotiza.ObtenerUsosRequest = New garnerex.EL.hdCotiza.ObtenerUsosRequest()
            inValue.ObtenerUsoRequest = ObtenerUsoRequest
            Dim retVal As garnerex.EL.hdCotiza.ObtenerUsosVehiculoResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerUsos(inValue)
            Return retVal.ListaUsos
        End Function
        
        ''' <summary>
        ''' Async implementing member. It yields ObtenerUsosVehiculoResponse unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerUsosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerUsosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerUsosVehiculoResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerUsosAsync
            Return MyBase.Channel.ObtenerUsosAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the plural-named wrapper and returns the Task of the full response. ListaUsos is
        ''' read after awaiting.
        ''' </summary>
        Public Function ObtenerUsosAsync(ByVal ObtenerUsoRequest As garnerex.EL.hdCotiza.ObtenerUsoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerUsosVehiculoResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerUsosRequest = New garnerex.EL.hdCotiza.ObtenerUsosRequest()
            inValue.ObtenerUsoRequest = ObtenerUsoRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerUsosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of the per-business prorated cancellation endorsement. Its
        ''' request type is distinct from EmiEndCancelProrrataRequest, which
        ''' PrimaNoDevengadaCancelacion uses further down.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_EmitirEndCancelProrrataPorNegocio(ByVal request As garnerex.EL.hdCotiza.EmiEndCancelProrrataPorNegocioRequest) As garnerex.EL.hdCotiza.EmiEndNegocioResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndCancelProrrataPorNegocio
            Return MyBase.Channel.EmitirEndCancelProrrataPorNegocio(request)
        End Function
        
        ''' <summary>
        ''' Wraps EndCancelProrrataNegocio, dispatches through the interface, and returns
        ''' InformacionEndosoNegocio from EmiEndNegocioResponse.
        ''' </summary>
        Public Function EmitirEndCancelProrrataPorNegocio(ByVal EndCancelProrrataNegocio As garnerex.EL.hdCotiza.EndCancelProrrataNegocio) As garnerex.EL.hdCotiza.InformacionEndosoNegocio
            Dim inValue As garnerex.EL.hdCotiza.EmiEndCancelProrrataPorNegocioRequest = New garnerex.EL.hdCotiza.EmiEndCancelProrrataPorNegocioRequest()
            inValue.EndCancelProrrataNegocio = EndCancelProrrataNegocio
            Dim retVal As garnerex.EL.hdCotiza.EmiEndNegocioResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirEndCancelProrrataPorNegocio(inValue)
            Return retVal.InformacionEndosoNegocio
        End Function
        
        ''' <summary>
        ''' Async implementing member. The Task yields the full EmiEndNegocioResponse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_EmitirEndCancelProrrataPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCancelProrrataPorNegocioRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndNegocioResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndCancelProrrataPorNegocioAsync
            Return MyBase.Channel.EmitirEndCancelProrrataPorNegocioAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the pending Task of EmiEndNegocioResponse. Callers unwrap
        ''' InformacionEndosoNegocio after awaiting.
        ''' </summary>
        Public Function EmitirEndCancelProrrataPorNegocioAsync(ByVal EndCancelProrrataNegocio As garnerex.EL.hdCotiza.EndCancelProrrataNegocio) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndNegocioResponse)
            Dim inValue As garnerex.EL.hdCotiza.EmiEndCancelProrrataPorNegocioRequest = New garnerex.EL.hdCotiza.EmiEndCancelProrrataPorNegocioRequest()
            inValue.EndCancelProrrataNegocio = EndCancelProrrataNegocio
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirEndCancelProrrataPorNegocioAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Forwards CaracteristicasVehiculoFronterizoRequest to the channel and returns its
        ''' response wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerCaracteristicasVehiculoFronterizo(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculoFronterizoRequest) As garnerex.EL.hdCotiza.CaracteristicasVehiculoFronterizoResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCaracteristicasVehiculoFronterizo
            Return MyBase.Channel.ObtenerCaracteristicasVehiculoFronterizo(request)
        End Function
        
        ''' <summary>
        ''' Puts the DatosConsulta argument into the request's Datos member and returns the reply's
        ''' CaracteristicasVehiculoFronterizo member, which is typed ValuacionFronterizo.
        ''' </summary>
        Public Function ObtenerCaracteristicasVehiculoFronterizo(ByVal Datos As garnerex.EL.hdCotiza.DatosConsulta) As garnerex.EL.hdCotiza.ValuacionFronterizo
            Dim inValue As garnerex.EL.hdCotiza.CaracteristicasVehiculoFronterizoRequest = New garnerex.EL.hdCotiza.CaracteristicasVehiculoFronterizoRequest()
            inValue.Datos = Datos
            Dim retVal As garnerex.EL.hdCotiza.CaracteristicasVehiculoFronterizoResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerCaracteristicasVehiculoFronterizo(inValue)
            Return retVal.CaracteristicasVehiculoFronterizo
        End Function
        
        ''' <summary>
        ''' Async implementing member. It yields CaracteristicasVehiculoFronterizoResponse whole.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerCaracteristicasVehiculoFronterizoAsync(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculoFronterizoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.CaracteristicasVehiculoFronterizoResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCaracteristicasVehiculoFronterizoAsync
            Return MyBase.Channel.ObtenerCaracteristicasVehiculoFronterizoAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the Task of the full response. The ValuacionFronterizo is read from
        ''' CaracteristicasVehiculoFronterizo after awaiting.
        ''' </summary>
        Public Function ObtenerCaracteristicasVehiculoFronterizoAsync(ByVal Datos As garnerex.EL.hdCotiza.DatosConsulta) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.CaracteristicasVehiculoFronterizoResponse)
            Dim inValue As garnerex.EL.hdCotiza.CaracteristicasVehiculoFronterizoRequest = New garnerex.EL.hdCotiza.CaracteristicasVehiculoFronterizoRequest()
            inValue.Datos = Datos
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerCaracteristicasVehiculoFronterizoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The parameter is named request but is a plain CaracteristicasVehiculo, not a message
        ''' wrapper, so it goes straight to the channel. The String result is returned as sent.
        ''' </summary>
        Public Function ObtenerClaveVehiculo(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculo) As String Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerClaveVehiculo
            Return MyBase.Channel.ObtenerClaveVehiculo(request)
        End Function
        
        ''' <summary>
        ''' Task-returning counterpart. It yields the same String.
        ''' </summary>
        Public Function ObtenerClaveVehiculoAsync(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculo) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerClaveVehiculoAsync
            Return MyBase.Channel.ObtenerClaveVehiculoAsync(request)
        End Function
        
        ''' <summary>
        ''' Sends the vehicle characteristics and the user name together. The Paquete array is
        ''' returned exactly as deserialised, so it may be Nothing or empty.
        ''' </summary>
        Public Function ObtenerPaquetesPermitidos(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculo, ByVal usuario As String) As garnerex.EL.hdCotiza.Paquete() Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesPermitidos
            Return MyBase.Channel.ObtenerPaquetesPermitidos(request, usuario)
        End Function
        
        ''' <summary>
        ''' Async counterpart, with the same two arguments. It yields the Paquete array.
        ''' </summary>
        Public Function ObtenerPaquetesPermitidosAsync(ByVal request As garnerex.EL.hdCotiza.CaracteristicasVehiculo, ByVal usuario As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.Paquete()) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesPermitidosAsync
            Return MyBase.Channel.ObtenerPaquetesPermitidosAsync(request, usuario)
        End Function
        
        ''' <summary>
        ''' Implementing member with no prefix. It shares its name with the six-argument overload
        ''' below and is chosen only when a single ObtenerSumaAseguradaRequest is passed.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerSumaAsegurada(ByVal request As garnerex.EL.hdCotiza.ObtenerSumaAseguradaRequest) As garnerex.EL.hdCotiza.ObtenerSumaAseguradaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerSumaAsegurada
            Return MyBase.Channel.ObtenerSumaAsegurada(request)
        End Function
        
        ''' <summary>
        ''' Copies six positional arguments into the request one field at a time. Three Strings come
        ''' first and the two Integers are split by TipoDocto, so a swapped argument still compiles.
        ''' For example, passing 2020 and then 3 in the Integer slots gives Modelo = 2020 and
        ''' VmodVersionTarifa = 3. The SumasAseguradas array is returned without any substitution
        ''' for Nothing.
        ''' </summary>
        Public Function ObtenerSumaAsegurada(ByVal AgenteNIP As String, ByVal ClaveOficina As String, ByVal ClaveVehiculo As String, ByVal Modelo As Integer, ByVal TipoDocto As String, ByVal VmodVersionTarifa As Integer) As garnerex.EL.hdCotiza.SumasAseguradas()
            Dim inValue As garnerex.EL.hdCotiza.ObtenerSumaAseguradaRequest = New garnerex.EL.hdCotiza.ObtenerSumaAseguradaRequest()
            inValue.AgenteNIP = AgenteNIP
            inValue.ClaveOficina = ClaveOficina
            inValue.ClaveVehiculo = ClaveVehiculo
            inValue.Modelo = Modelo
            inValue.TipoDocto = TipoDocto
            inValue.VmodVersionTarifa = VmodVersionTarifa
            Dim retVal As garnerex.EL.hdCotiza.ObtenerSumaAseguradaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerSumaAsegurada(inValue)
            Return retVal.SumasAseguradas
        End Function
        
        ''' <summary>
        ''' Async implementing member taking the prepared request. The Task yields the full
        ''' ObtenerSumaAseguradaResponse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerSumaAseguradaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerSumaAseguradaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerSumaAseguradaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerSumaAseguradaAsync
            Return MyBase.Channel.ObtenerSumaAseguradaAsync(request)
        End Function
        
        ''' <summary>
        ''' Fills the same six fields as the synchronous overload and returns the Task of the whole
        ''' response. SumasAseguradas is read after awaiting.
        ''' </summary>
        Public Function ObtenerSumaAseguradaAsync(ByVal AgenteNIP As String, ByVal ClaveOficina As String, ByVal ClaveVehiculo As String, ByVal Modelo As Integer, ByVal TipoDocto As String, ByVal VmodVersionTarifa As Integer) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerSumaAseguradaResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerSumaAseguradaRequest = New garnerex.EL.hdCotiza.ObtenerSumaAseguradaRequest()
            inValue.AgenteNIP = AgenteNIP
            inValue.ClaveOficina = ClaveOficina
            inValue.ClaveVehiculo = ClaveVehiculo
            inValue.Modelo = Modelo
            inValue.TipoDocto = TipoDocto
            inValue.VmodVersionTarifa = VmodVersionTarifa
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerSumaAseguradaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Forwards both strings as given and returns the service's Boolean. False comes only from
        ''' the service's answer. A failure to reach the service raises an exception rather than
        ''' returning False.
        ''' </summary>
        Public Function ValidarUsuario(ByVal usuario As String, ByVal password As String) As Boolean Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ValidarUsuario
            Return MyBase.Channel.ValidarUsuario(usuario, password)
        End Function
        
        ''' <summary>
        ''' Async counterpart. The Task yields the Boolean, or faults on a communication error.
        ''' </summary>
        Public Function ValidarUsuarioAsync(ByVal usuario As String, ByVal password As String) As System.Threading.Tasks.Task(Of Boolean) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ValidarUsuarioAsync
            Return MyBase.Channel.ValidarUsuarioAsync(usuario, password)
        End Function
        
        ''' <summary>
        ''' The contract implementation for printing a quote takes a wrapper named
        ''' GuardarCotizacionRequest1, and the wrapper's name does not match the operation. It has
        ''' no prefix, and overload resolution separates it from the two-argument version.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ImprimirCotizacion(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionRequest1) As garnerex.EL.hdCotiza.ImprimirCotizacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ImprimirCotizacion
            Return MyBase.Channel.ImprimirCotizacion(request)
        End Function
        
        ''' <summary>
        ''' Fills the wrapper's datosCotizacion and usuario fields and returns the
        ''' ImprimirCotizacionResponse1 member of ImprimirCotizacionResponse, typed
        ''' DCImprimirCotizacion.
        ''' </summary>
        Public Function ImprimirCotizacion(ByVal datosCotizacion As garnerex.EL.hdCotiza.DatosCotizacion, ByVal usuario As String) As garnerex.EL.hdCotiza.DCImprimirCotizacion
            Dim inValue As garnerex.EL.hdCotiza.GuardarCotizacionRequest1 = New garnerex.EL.hdCotiza.GuardarCotizacionRequest1()
            inValue.datosCotizacion = datosCotizacion
            inValue.usuario = usuario
            Dim retVal As garnerex.EL.hdCotiza.ImprimirCotizacionResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ImprimirCotizacion(inValue)
            Return retVal.ImprimirCotizacionResponse1
        End Function
        
        ''' <summary>
        ''' Async implementing member. It returns the Task of ImprimirCotizacionResponse unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ImprimirCotizacionAsync(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ImprimirCotizacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ImprimirCotizacionAsync
            Return MyBase.Channel.ImprimirCotizacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the two-field wrapper and returns the Task of the full response.
        ''' ImprimirCotizacionResponse1 is read after awaiting.
        ''' </summary>
        Public Function ImprimirCotizacionAsync(ByVal datosCotizacion As garnerex.EL.hdCotiza.DatosCotizacion, ByVal usuario As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ImprimirCotizacionResponse)
            Dim inValue As garnerex.EL.hdCotiza.GuardarCotizacionRequest1 = New garnerex.EL.hdCotiza.GuardarCotizacionRequest1()
            inValue.datosCotizacion = datosCotizacion
            inValue.usuario = usuario
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ImprimirCotizacionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation for the unearned premium on cancellation. It takes
        ''' EmiEndCancelProrrataRequest, which is not the per-business request type used by
        ''' EmitirEndCancelProrrataPorNegocio.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_PrimaNoDevengadaCancelacion(ByVal request As garnerex.EL.hdCotiza.EmiEndCancelProrrataRequest) As garnerex.EL.hdCotiza.PrimaNoDevengadaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.PrimaNoDevengadaCancelacion
            Return MyBase.Channel.PrimaNoDevengadaCancelacion(request)
        End Function
        
        ''' <summary>
        ''' Wraps EndCancelProrrata, dispatches through the interface, and returns
        ''' PrimaNoDevengadaRespuesta, typed PrimaNoDevengadaDC.
        ''' </summary>
        Public Function PrimaNoDevengadaCancelacion(ByVal EndCancelProrrata As garnerex.EL.hdCotiza.EndCancelProrrata) As garnerex.EL.hdCotiza.PrimaNoDevengadaDC
            Dim inValue As garnerex.EL.hdCotiza.EmiEndCancelProrrataRequest = New garnerex.EL.hdCotiza.EmiEndCancelProrrataRequest()
            inValue.EndCancelProrrata = EndCancelProrrata
            Dim retVal As garnerex.EL.hdCotiza.PrimaNoDevengadaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).PrimaNoDevengadaCancelacion(inValue)
            Return retVal.PrimaNoDevengadaRespuesta
        End Function
        
        ''' <summary>
        ''' Async implementing member. It yields the full PrimaNoDevengadaResponse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_PrimaNoDevengadaCancelacionAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCancelProrrataRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.PrimaNoDevengadaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.PrimaNoDevengadaCancelacionAsync
            Return MyBase.Channel.PrimaNoDevengadaCancelacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the Task of PrimaNoDevengadaResponse. PrimaNoDevengadaRespuesta is read after
        ''' awaiting.
        ''' </summary>
        Public Function PrimaNoDevengadaCancelacionAsync(ByVal EndCancelProrrata As garnerex.EL.hdCotiza.EndCancelProrrata) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.PrimaNoDevengadaResponse)
            Dim inValue As garnerex.EL.hdCotiza.EmiEndCancelProrrataRequest = New garnerex.EL.hdCotiza.EmiEndCancelProrrataRequest()
            inValue.EndCancelProrrata = EndCancelProrrata
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).PrimaNoDevengadaCancelacionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements the operation with the prepared ObtenerTiposSumaAseguradaRequest1 wrapper and
        ''' returns ObtenerTiposSumaAseguradaResponse whole. Callers build the request and read the
        ''' result members themselves.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerTiposSumaAseguradasPermitidas(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaRequest1) As garnerex.EL.hdCotiza.ObtenerTiposSumaAseguradaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposSumaAseguradasPermitidas
            Return MyBase.Channel.ObtenerTiposSumaAseguradasPermitidas(request)
        End Function
        
    End Class
    
End Namespace
