Option Strict On
Option Explicit On


Namespace hdCotiza
    
    Partial Public Class PublicServicesAutosContractClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.hdCotiza.PublicServicesAutosContract)
        Implements garnerex.EL.hdCotiza.PublicServicesAutosContract
        
        ''' <summary>
        ''' Overload that works at the message level: it takes the whole
        ''' PagarEmitirCotizacionBrokerRequest and returns the whole response, and it is the member
        ''' that implements the contract operation. EditorBrowsable Advanced keeps it out of the
        ''' default IntelliSense list, which steers callers to the flat overload below; that
        ''' overload builds the request and comes back through here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function PagarEmitirCotizacionBroker(ByVal request As garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerRequest) As garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.PagarEmitirCotizacionBroker
            ' The request goes through the channel that ClientBase manages, and nothing here
            ' catches errors. A service fault or communication error therefore reaches the caller
            ' as whatever exception the channel throws, and the flat overload passes it on
            ' unchanged.
            Return MyBase.Channel.PagarEmitirCotizacionBroker(request)
        End Function
        
        ''' <summary>
        ''' RespuestaPagoBanco is ByRef and carries OutAttribute, but VB does not force an
        ''' assignment. If the channel call throws, the caller's variable keeps the value it held
        ''' before the call. On a normal return it receives the response's RespuestaPagoBanco, and
        ''' the function value is the response's Error.
        ''' </summary>
        Public Function PagarEmitirCotizacionBroker(ByVal cotizacion As DatosCotizacionExpress, ByVal usuario As String, <System.Runtime.InteropServices.OutAttribute()> ByRef RespuestaPagoBanco As RespuestaBancoPagoEnLinea) As ErrorPagoEnLinea
            ' A new request is built on every call, so this method shares no message state between
            ' calls or threads.
            Dim inValue As garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerRequest = New garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerRequest()
            ' Nothing here checks cotizacion or usuario, so a Nothing value is placed in the
            ' message exactly as given.
            inValue.cotizacion = cotizacion
            inValue.usuario = usuario
            ' Passing the request object selects the overload above, which goes to the channel.
            ' This method does no processing of its own beyond moving values between the flat
            ' arguments and the message.
            Dim retVal As garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerResponse = Me.PagarEmitirCotizacionBroker(inValue)
            ' The out value is read from the same response that supplies the returned Error, so
            ' one service call fills both.
            RespuestaPagoBanco = retVal.RespuestaPagoBanco
            Return retVal.Error
        End Function
        
        ''' <summary>
        ''' The async contract returns the whole response message. The caller reads Error and
        ''' RespuestaPagoBanco from the Task result instead of getting them split out.
        ''' </summary>
        Public Function PagarEmitirCotizacionBrokerAsync(ByVal request As garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.PagarEmitirCotizacionBrokerResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.PagarEmitirCotizacionBrokerAsync
            ' The channel's Task is returned directly, without awaiting. No continuation runs in
            ' this class, and a fault appears only when the caller awaits the task or reads
            ' Result.
            Return MyBase.Channel.PagarEmitirCotizacionBrokerAsync(request)
        End Function
        
        ''' <summary>
        ''' Message-level implementation of the mixed-packages operation. Both eleven-argument
        ''' overloads, synchronous and async, build an ObtenerPaquetesMixtoRequest and call the
        ''' matching member of this pair.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerMultiPaquetesMixto(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesMixtoRequest) As garnerex.EL.hdCotiza.ObtenerPaquetesMixtoRespose Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMultiPaquetesMixto
            ' The response comes back from the channel untouched; any unwrapping happens in the
            ' flat overload.
            Return MyBase.Channel.ObtenerMultiPaquetesMixto(request)
        End Function
        
        ''' <summary>
        ''' Each argument is copied unchanged onto the matching request field. Several neighbouring
        ''' parameters share a type (the Decimals IvaPorcentaje and SumaAsegurada; the Strings
        ''' TipoPersona, ciudad, estado and usuario), so swapped positional arguments still compile.
        ''' Named arguments keep the mapping explicit.
        ''' </summary>
        Public Function ObtenerMultiPaquetesMixto(ByVal IDTipoSumaAsegurada As Integer, ByVal IvaPorcentaje As Decimal, ByVal SumaAsegurada As Decimal, ByVal TipoPersona As String, ByVal ciudad As String, ByVal datosVehiculo As CaracteristicasVehiculo, ByVal estado As String, ByVal idFormaPago As Integer, ByVal paquetes As PaquetesCoberturas, ByVal paquetesExpress As PaquetesTarificarExpress, ByVal usuario As String) As InformacionPaquetesMixto
            ' Each argument goes onto the field of the same name with no check or default. A zero
            ' IvaPorcentaje or SumaAsegurada, or a Nothing reference, therefore goes to the
            ' service as given.
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesMixtoRequest = New garnerex.EL.hdCotiza.ObtenerPaquetesMixtoRequest()
            inValue.IDTipoSumaAsegurada = IDTipoSumaAsegurada
            ' Example: ObtenerMultiPaquetesMixto(1, 16D, 250000D, ...) sets IvaPorcentaje to 16
            ' and SumaAsegurada to 250000. Passing them in the other order still compiles, and
            ' then 250000 is sent as the percentage.
            inValue.IvaPorcentaje = IvaPorcentaje
            inValue.SumaAsegurada = SumaAsegurada
            inValue.TipoPersona = TipoPersona
            inValue.ciudad = ciudad
            inValue.datosVehiculo = datosVehiculo
            inValue.estado = estado
            inValue.idFormaPago = idFormaPago
            inValue.paquetes = paquetes
            inValue.paquetesExpress = paquetesExpress
            inValue.usuario = usuario
            ' inValue is an ObtenerPaquetesMixtoRequest, so overload resolution picks the
            ' request-typed member rather than this one. The call is not recursive.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerPaquetesMixtoRespose = Me.ObtenerMultiPaquetesMixto(inValue)
            ' Only InformacionPaquetes is handed back to the caller.
            Return retVal.InformacionPaquetes
        End Function
        
        ''' <summary>
        ''' Async counterpart of the message-level mixed operation. It is the member the contract's
        ''' async method maps to.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerMultiPaquetesMixtoAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesMixtoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesMixtoRespose) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMultiPaquetesMixtoAsync
            ' The channel's Task is returned directly, so exceptions surface when the caller
            ' awaits it.
            Return MyBase.Channel.ObtenerMultiPaquetesMixtoAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous overload, this returns the full ObtenerPaquetesMixtoRespose.
        ''' Callers must read InformacionPaquetes from the awaited result.
        ''' </summary>
        Public Function ObtenerMultiPaquetesMixtoAsync(ByVal IDTipoSumaAsegurada As Integer, ByVal IvaPorcentaje As Decimal, ByVal SumaAsegurada As Decimal, ByVal TipoPersona As String, ByVal ciudad As String, ByVal datosVehiculo As CaracteristicasVehiculo, ByVal estado As String, ByVal idFormaPago As Integer, ByVal paquetes As PaquetesCoberturas, ByVal paquetesExpress As PaquetesTarificarExpress, ByVal usuario As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesMixtoRespose)
            ' The request is built exactly as in the synchronous flat overload, field by field. No
            ' code is shared between the two, so a change to the mapping has to be made in both
            ' places.
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesMixtoRequest = New garnerex.EL.hdCotiza.ObtenerPaquetesMixtoRequest()
            inValue.IDTipoSumaAsegurada = IDTipoSumaAsegurada
            inValue.IvaPorcentaje = IvaPorcentaje
            inValue.SumaAsegurada = SumaAsegurada
            inValue.TipoPersona = TipoPersona
            inValue.ciudad = ciudad
            inValue.datosVehiculo = datosVehiculo
            inValue.estado = estado
            inValue.idFormaPago = idFormaPago
            inValue.paquetes = paquetes
            inValue.paquetesExpress = paquetesExpress
            inValue.usuario = usuario
            ' The request is fully built before the call. Reassigning the caller's argument
            ' variables afterwards does not change what is sent, because every parameter is ByVal.
            Return Me.ObtenerMultiPaquetesMixtoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level implementation of the express operation. Its flat overloads below, with
        ''' IdAgencia and a single paquetes argument, come back through this member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerMultiPaquetesExpress(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRequest) As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMultiPaquetesExpress
            ' The whole ObtenerPaquetesExpressRespose comes back unchanged; the flat overload
            ' later extracts only InformacionPaquetes.
            Return MyBase.Channel.ObtenerMultiPaquetesExpress(request)
        End Function
        
        ''' <summary>
        ''' Differs from the mixed variant: it takes IdAgencia, and paquetes is a
        ''' PaquetesTarificarExpress with no separate paquetesExpress argument. The same
        ''' positional-swap caution applies to its String and Decimal parameters.
        ''' </summary>
        Public Function ObtenerMultiPaquetesExpress(ByVal IDTipoSumaAsegurada As Integer, ByVal IdAgencia As String, ByVal IvaPorcentaje As Decimal, ByVal SumaAsegurada As Decimal, ByVal TipoPersona As String, ByVal ciudad As String, ByVal datosVehiculo As CaracteristicasVehiculo, ByVal estado As String, ByVal idFormaPago As Integer, ByVal paquetes As PaquetesTarificarExpress, ByVal usuario As String) As InformacionPaquetesExpress
            ' IdAgencia is the second positional parameter here. A call written in the mixed
            ' overload's order does not line up with this one, even though both start with
            ' IDTipoSumaAsegurada.
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRequest = New garnerex.EL.hdCotiza.ObtenerPaquetesExpressRequest()
            inValue.IDTipoSumaAsegurada = IDTipoSumaAsegurada
            inValue.IdAgencia = IdAgencia
            inValue.IvaPorcentaje = IvaPorcentaje
            inValue.SumaAsegurada = SumaAsegurada
            inValue.TipoPersona = TipoPersona
            inValue.ciudad = ciudad
            inValue.datosVehiculo = datosVehiculo
            inValue.estado = estado
            inValue.idFormaPago = idFormaPago
            ' paquetes is the PaquetesTarificarExpress argument. The request has no separate
            ' express-packages field to fill.
            inValue.paquetes = paquetes
            inValue.usuario = usuario
            Dim retVal As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose = Me.ObtenerMultiPaquetesExpress(inValue)
            ' Only InformacionPaquetes is returned; the rest of the response message is dropped.
            Return retVal.InformacionPaquetes
        End Function
        
        ''' <summary>
        ''' Async message-level express member. The async flat overload below calls it with the
        ''' request it builds.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerMultiPaquetesExpressAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMultiPaquetesExpressAsync
            ' The Task is passed through without awaiting.
            Return MyBase.Channel.ObtenerMultiPaquetesExpressAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the full ObtenerPaquetesExpressRespose. Read InformacionPaquetes from the
        ''' awaited result.
        ''' </summary>
        Public Function ObtenerMultiPaquetesExpressAsync(ByVal IDTipoSumaAsegurada As Integer, ByVal IdAgencia As String, ByVal IvaPorcentaje As Decimal, ByVal SumaAsegurada As Decimal, ByVal TipoPersona As String, ByVal ciudad As String, ByVal datosVehiculo As CaracteristicasVehiculo, ByVal estado As String, ByVal idFormaPago As Integer, ByVal paquetes As PaquetesTarificarExpress, ByVal usuario As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose)
            ' The field assignments match the synchronous express overload one for one, including
            ' IdAgencia in second place. Keep the two in step by hand.
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRequest = New garnerex.EL.hdCotiza.ObtenerPaquetesExpressRequest()
            inValue.IDTipoSumaAsegurada = IDTipoSumaAsegurada
            inValue.IdAgencia = IdAgencia
            inValue.IvaPorcentaje = IvaPorcentaje
            inValue.SumaAsegurada = SumaAsegurada
            inValue.TipoPersona = TipoPersona
            inValue.ciudad = ciudad
            inValue.datosVehiculo = datosVehiculo
            inValue.estado = estado
            inValue.idFormaPago = idFormaPago
            inValue.paquetes = paquetes
            inValue.usuario = usuario
            ' The result is the Task of the whole response, so the caller reads
            ' InformacionPaquetes after awaiting.
            Return Me.ObtenerMultiPaquetesExpressAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The contract operation is implemented under a prefixed name, which leaves the plain name
        ''' ObtenerMultiPaquetesExpressPorNegocio for the unwrapped overload below. It returns the
        ''' same response type as ObtenerMultiPaquetesExpress.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerMultiPaquetesExpressPorNegocio(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressPorNegocioRequest) As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMultiPaquetesExpressPorNegocio
            ' With no access modifier, this member is Public by VB's default for class members. It
            ' can be called under the prefixed name as well as through the contract interface.
            Return MyBase.Channel.ObtenerMultiPaquetesExpressPorNegocio(request)
        End Function
        
        ''' <summary>
        ''' The whole business configuration travels as one object in the request's configuracion
        ''' field.
        ''' </summary>
        Public Function ObtenerMultiPaquetesExpressPorNegocio(ByVal configuracion As ConfiguracionExpressPorNegocio) As InformacionPaquetesExpress
            ' The only thing the message carries is the configuracion object, set with no check. A
            ' Nothing configuration is sent as is.
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesExpressPorNegocioRequest = New garnerex.EL.hdCotiza.ObtenerPaquetesExpressPorNegocioRequest()
            inValue.configuracion = configuracion
            ' The prefixed name is required here. The plain name
            ' ObtenerMultiPaquetesExpressPorNegocio only has the overload taking
            ' ConfiguracionExpressPorNegocio, so passing the request under that name would not
            ' compile with Option Strict On.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose = Me.hdCotiza_PublicServicesAutosContract_ObtenerMultiPaquetesExpressPorNegocio(inValue)
            ' The same InformacionPaquetesExpress part that the express operation returns is
            ' extracted here, because both operations reply with ObtenerPaquetesExpressRespose.
            Return retVal.InformacionPaquetes
        End Function
        
        ''' <summary>
        ''' This async member is declared Public outright, and it is also reachable through the
        ''' contract interface by the method it implements.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerMultiPaquetesExpressPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressPorNegocioRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMultiPaquetesExpressPorNegocioAsync
            ' The channel's Task is returned without awaiting.
            Return MyBase.Channel.ObtenerMultiPaquetesExpressPorNegocioAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the whole response message, not InformacionPaquetesExpress.
        ''' </summary>
        Public Function ObtenerMultiPaquetesExpressPorNegocioAsync(ByVal configuracion As ConfiguracionExpressPorNegocio) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesExpressPorNegocioRequest = New garnerex.EL.hdCotiza.ObtenerPaquetesExpressPorNegocioRequest()
            inValue.configuracion = configuracion
            ' The prefixed async member is called for the same reason the synchronous flat
            ' overload calls its prefixed twin: the plain name does not accept the request type.
            Return Me.hdCotiza_PublicServicesAutosContract_ObtenerMultiPaquetesExpressPorNegocioAsync(inValue)
        End Function
        
        ''' <summary>
        ''' PolizaAImprimir1 is the message wrapper. The PolizaAImprimir data object is placed
        ''' inside it as its single member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerPolizaSinRecibosPDF(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As garnerex.EL.hdCotiza.ByteArrayMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPolizaSinRecibosPDF
            ' PolizaAImprimir1 is an unwrapped message contract. The PolizaAImprimir object's own
            ' element is therefore the whole body, with no extra wrapper around it.
            Return MyBase.Channel.ObtenerPolizaSinRecibosPDF(request)
        End Function
        
        ''' <summary>
        ''' The result is the ByteArrayContract taken out of the ByteArrayMessage, not a raw Byte
        ''' array.
        ''' </summary>
        Public Function ObtenerPolizaSinRecibosPDF(ByVal PolizaAImprimir As PolizaAImprimir) As ByteArrayContract
            ' A new wrapper is built per call, and the data object is set as its only body member.
            ' A Nothing PolizaAImprimir is sent as given.
            Dim inValue As garnerex.EL.hdCotiza.PolizaAImprimir1 = New garnerex.EL.hdCotiza.PolizaAImprimir1()
            inValue.PolizaAImprimir = PolizaAImprimir
            Dim retVal As garnerex.EL.hdCotiza.ByteArrayMessage = Me.hdCotiza_PublicServicesAutosContract_ObtenerPolizaSinRecibosPDF(inValue)
            ' ByteArrayMessage is a wrapped reply, and its single ByteArrayContract part is what
            ' this overload hands back.
            Return retVal.ByteArrayContract
        End Function
        
        ''' <summary>
        ''' Async message-level member for the PDF operation. The caller receives the whole
        ''' ByteArrayMessage.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerPolizaSinRecibosPDFAsync(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPolizaSinRecibosPDFAsync
            ' Faults from the service surface when the returned Task is awaited.
            Return MyBase.Channel.ObtenerPolizaSinRecibosPDFAsync(request)
        End Function
        
        ''' <summary>
        ''' The Task yields the ByteArrayMessage. Callers take ByteArrayContract from it themselves.
        ''' </summary>
        Public Function ObtenerPolizaSinRecibosPDFAsync(ByVal PolizaAImprimir As PolizaAImprimir) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
            ' The message is built the same way as in the synchronous PDF overload, with
            ' PolizaAImprimir as its one member.
            Dim inValue As garnerex.EL.hdCotiza.PolizaAImprimir1 = New garnerex.EL.hdCotiza.PolizaAImprimir1()
            inValue.PolizaAImprimir = PolizaAImprimir
            ' Routed through the prefixed async member, because the plain async name only accepts
            ' a PolizaAImprimir.
            Return Me.hdCotiza_PublicServicesAutosContract_ObtenerPolizaSinRecibosPDFAsync(inValue)
        End Function
    End Class
End Namespace
