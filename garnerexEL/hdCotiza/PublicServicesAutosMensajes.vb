' The request and reply messages of PublicServicesAutosContract that no other file holds, worked
' out from the client (PublicServicesAutosContractClient.*.vb): each carries the members that the
' client sets or reads. A class named X1 wraps the data contract X as the message body; the others
' travel wrapped under their own name.
Namespace hdCotiza

    ''' <summary>
    ''' The reply body is an empty ActualizaEstatusCotizResponse wrapper element. With no body
    ''' members there is nothing to read, so a normal return only tells the caller that the call
    ''' ended without a fault.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ActualizaEstatusCotizResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ActualizaEstatusCotizResponse
    End Class
    
    ''' <summary>
    ''' Wrapped reply: the body is one ByteArrayMessage element in the service namespace, with the
    ''' ByteArrayContract part inside it. The PDF operation in the client reads this part and
    ''' returns it.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ByteArrayMessage", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ByteArrayMessage
        ''' <summary>
        ''' Order 0 on a single member fixes its place for when more parts are added. New members
        ''' should take higher Order values so this part keeps its position in the body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ByteArrayContract As ByteArrayContract
    End Class
    
    ''' <summary>
    ''' The only part is an Integer IdMarca. A value-type field cannot be Nothing, so when left
    ''' unset it is sent as 0 and the service cannot tell that apart from a real 0.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="CaracteristicasVehiculoFRMessage", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class CaracteristicasVehiculoFRMessage
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public IdMarca As Integer
    End Class
    
    ''' <summary>
    ''' The element name of each body part is its field name, here Datos, unless Name is given.
    ''' Renaming the field changes the XML the service receives, even though the VB code still
    ''' compiles.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="CaracteristicasVehiculoFronterizoRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class CaracteristicasVehiculoFronterizoRequest
        ''' <summary>
        ''' Datos is a DatosConsulta reference; if it is Nothing, an empty nil part is sent in its
        ''' place.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public Datos As DatosConsulta
    End Class
    
    ''' <summary>
    ''' The reply's single part is a ValuacionFronterizo read from the element named
    ''' CaracteristicasVehiculoFronterizo.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="CaracteristicasVehiculoFronterizoResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class CaracteristicasVehiculoFronterizoResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public CaracteristicasVehiculoFronterizo As ValuacionFronterizo
    End Class
    
    ''' <summary>
    ''' Wrapped request with the one part DatosObtenerCotizacion. The wrapper name and namespace are
    ''' matched literally, so both have to agree with what the service expects.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="CargarCotizacionRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class CargarCotizacionRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public DatosObtenerCotizacion As ParametrosCargaCotizacion
    End Class
    
    ''' <summary>
    ''' DatosCotizacion is also the type of the part in GuardarCotizacionRequest1 and of the body of
    ''' RecuperarCotizacionGuardadaResponse. A change to that data contract affects all three
    ''' messages.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="CargarCotizacionResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class CargarCotizacionResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public DatosCotizacionGuardada As DatosCotizacion
    End Class
    
    ''' <summary>
    ''' Unwrapped: no wrapper element is written, and the element of the CatVehiculosRequest field,
    ''' named after the field, is the whole body. The class name CatVehiculosRequest1 never appears
    ''' on the wire. The trailing 1 keeps it distinct from the data contract CatVehiculosRequest in
    ''' the same namespace.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CatVehiculosRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public CatVehiculosRequest As CatVehiculosRequest
    End Class
    
    ''' <summary>
    ''' Wrapped request whose single part is named Parametros and typed CatalogoDetallesRequestDC.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="CatalogoDetallesRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class CatalogoDetallesRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public Parametros As CatalogoDetallesRequestDC
    End Class
    
    ''' <summary>
    ''' The reply holds an array part, so the service can return several CatalogoDetallesResponseDC
    ''' items in one message.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="CatalogoDetallesResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class CatalogoDetallesResponse
        ''' <summary>
        ''' If the reply has no element for this array, or marks it nil, the field stays Nothing
        ''' rather than becoming an empty array. Readers should handle both.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public CatalogoDetalles As CatalogoDetallesResponseDC()
    End Class
    
    ''' <summary>
    ''' Request wrapper with the single part DatosCotFronterizos. The field name, not the type name,
    ''' sets the element name.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="DatosCotizacionFronterizosRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class DatosCotizacionFronterizosRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public DatosCotFronterizos As DatosCotizacionFronterizos
    End Class
    
    ''' <summary>
    ''' The reply returns one Movimiento object in a part of the same name.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="DatosCotizacionFronterizosResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class DatosCotizacionFronterizosResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public Movimiento As Movimiento
    End Class
    
    ''' <summary>
    ''' Unwrapped, so the DatosEnvioCorreo element alone makes up the request body.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class DatosEnvioCorreo1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public DatosEnvioCorreo As DatosEnvioCorreo
    End Class
    
    ''' <summary>
    ''' Unlike the unwrapped classes ending in 1, this one is wrapped, and its WrapperName itself
    ''' ends in 1. That suffix is part of the XML element and has to stay in the attribute.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="DatosNegocioRequest1", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class DatosNegocioRequest1
        ''' <summary>
        ''' idNegocio starts in lower case. XML element names are case-sensitive, so the casing of
        ''' the field is part of the contract.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public idNegocio As String
    End Class
    
    ''' <summary>
    ''' One wrapped request per kind of endorsement, each with a single endorsement data object as
    ''' its only part. The wrapper name set here is how the service tells the kinds apart on the
    ''' wire.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="EmiEndBenPreferenteRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmiEndBenPreferenteRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EndBeneficiarioPreferente As EndBeneficiarioPreferente
    End Class
    
    ''' <summary>
    ''' The Negocio form of the pro-rata cancellation has its own wrapper and its own data type,
    ''' EndCancelProrrataNegocio. It cannot be sent in place of EmiEndCancelProrrataRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="EmiEndCancelProrrataPorNegocioRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmiEndCancelProrrataPorNegocioRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EndCancelProrrataNegocio As EndCancelProrrataNegocio
    End Class
    
    ''' <summary>
    ''' Non-Negocio pro-rata cancellation request. Its part EndCancelProrrata is typed
    ''' EndCancelProrrata.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="EmiEndCancelProrrataRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmiEndCancelProrrataRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EndCancelProrrata As EndCancelProrrata
    End Class
    
    ''' <summary>
    ''' Cheque-account collection request in its Negocio form. The part's element name
    ''' EndCondCobroACuentaChequesNegocio differs from the plain form below.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="EmiEndCondCobroACtaCheqNegocioRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmiEndCondCobroACtaCheqNegocioRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EndCondCobroACuentaChequesNegocio As EndCondCobroACuentaChequesNegocio
    End Class
    
    ''' <summary>
    ''' Plain cheque-account collection request, with one EndCondCobroACuentaCheques part.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="EmiEndCondCobroACtaCheqRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmiEndCondCobroACtaCheqRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EndCondCobroACuentaCheques As EndCondCobroACuentaCheques
    End Class
    
    ''' <summary>
    ''' The part here is the type EndosoBase itself, not a more specific endorsement class, and its
    ''' element name is EndosoBase.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="EmiEndCondCobroAEfecRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmiEndCondCobroAEfecRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EndosoBase As EndosoBase
    End Class
    
    ''' <summary>
    ''' The field name EndCondCobroATarjetaCredito is the same as in the non-Negocio request below,
    ''' while the type is EndCondCobroATarjetaCreditoNegocio. The element name alone does not tell
    ''' the two apart; the wrapper does.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="EmiEndCondCobroATarCredNegocioRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmiEndCondCobroATarCredNegocioRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EndCondCobroATarjetaCredito As EndCondCobroATarjetaCreditoNegocio
    End Class
    
    ''' <summary>
    ''' Same element name as the Negocio variant above, but typed EndCondCobroATarjetaCredito and
    ''' sent under its own wrapper.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="EmiEndCondCobroATarCredRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmiEndCondCobroATarCredRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EndCondCobroATarjetaCredito As EndCondCobroATarjetaCredito
    End Class
    
    ''' <summary>
    ''' One of a pair of client-data endorsement requests. The pair differ only in wrapper name and
    ''' in the type of their single part.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="EmiEndDatosCtePFRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmiEndDatosCtePFRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EndDatosContratanteFisica As EndDatosContratanteFisica
    End Class
    
    ''' <summary>
    ''' Second request of the pair, carrying an EndDatosContratanteMoral part.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="EmiEndDatosCtePMRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmiEndDatosCtePMRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EndDatosContratanteMoral As EndDatosContratanteMoral
    End Class
    
    ''' <summary>
    ''' Vehicle-data endorsement request with the single part EndDatosVehiculo.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="EmiEndDatosVehiculoRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmiEndDatosVehiculoRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EndDatosVehiculo As EndDatosVehiculo
    End Class
    
    ''' <summary>
    ''' Reply for the Negocio endorsement forms, whose one part is InformacionEndosoNegocio.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="EmiEndNegocioResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmiEndNegocioResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public InformacionEndosoNegocio As InformacionEndosoNegocio
    End Class
    
    ''' <summary>
    ''' Reply with a single InformacionEndoso part. It is a different wrapper from
    ''' EmiEndNegocioResponse, so the two replies are not interchangeable.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="EmiEndResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmiEndResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public InformacionEndoso As InformacionEndoso
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is the EmitirCotizDirectRequest element alone.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class EmitirCotizDirectRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EmitirCotizDirectRequest As EmitirCotizDirectRequest
    End Class
    
    ''' <summary>
    ''' Unwrapped. The element name EmitirCotizacionAgenteRequest comes from the field and must
    ''' match the service's expected body element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class EmitirCotizacionAgenteRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EmitirCotizacionAgenteRequest As EmitirCotizacionAgenteRequest
    End Class
    
    ''' <summary>
    ''' Unwrapped request carrying one EmitirCotizacionRequest object as its body.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class EmitirCotizacionRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EmitirCotizacionRequest As EmitirCotizacionRequest
    End Class
    
    ''' <summary>
    ''' Wrapped reply whose single part InformacionPoliza holds the issued-policy data returned by
    ''' the service.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="EmitirCotizacionResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmitirCotizacionResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public InformacionPoliza As InformacionPoliza
    End Class
    
    ''' <summary>
    ''' Unwrapped request for the configuration-based multi-quote operation. The class name does not
    ''' reach the wire.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class EmitirMultiCotizacionConfiguracionRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EmitirMultiCotizacionConfiguracionRequest As EmitirMultiCotizacionConfiguracionRequest
    End Class
    
    ''' <summary>
    ''' Unwrapped, with EmitirMultiCotizacionRequest as the whole body.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class EmitirMultiCotizacionRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EmitirMultiCotizacionRequest As EmitirMultiCotizacionRequest
    End Class
    
    ''' <summary>
    ''' The reply's part is named multiInformacionPoliza, starting in lower case. That exact casing
    ''' is what the deserializer looks for.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="EmitirMultiCotizacionResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmitirMultiCotizacionResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public multiInformacionPoliza As MultiInformacionPoliza
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is the EmitirRemanenteRequest element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class EmitirRemanenteRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public EmitirRemanenteRequest As EmitirRemanenteRequest
    End Class
    
    ''' <summary>
    ''' Five parts are written in ascending Order: CobDinMaeId, the two Boolean flags, Ubicacion,
    ''' then UnidadesConsumidas. When adding a member, give it the next free Order so the existing
    ''' sequence stays as it is.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="FinalizarViajeRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class FinalizarViajeRequest
        ''' <summary>
        ''' CobDinMaeId is a Long, matching in name and type the CobDinMaeId that
        ''' IniciarViajeResponse returns.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public CobDinMaeId As Long
        ''' <summary>
        ''' Both flags are value types that default to False. If neither is set, both go as False,
        ''' not as missing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public FinalizadoPorServicio As Boolean
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public FinalizadoPorSiniestro As Boolean
        ''' <summary>
        ''' Ubicacion is the same type as the location part in IniciarViajeRequest. Nothing is sent
        ''' as a nil element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=3)>  _
        Public Ubicacion As Ubicacion
        ''' <summary>
        ''' UnidadesConsumidas is a Decimal and defaults to 0 when not set.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=4)>  _
        Public UnidadesConsumidas As Decimal
    End Class
    
    ''' <summary>
    ''' The reply holds three parts: Costo, then Error, then Resultado. All of them are read, so a
    ''' caller can look at the result and error parts alongside the cost.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="FinalizarViajeResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class FinalizarViajeResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public Costo As Decimal
        ''' <summary>
        ''' Error is a reserved word in VB, so the field and type are written in brackets. The
        ''' brackets are not part of the name, and the element is still Error.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public [Error] As [Error]
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public Resultado As Resultado
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is the GetDataRequest element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetDataRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public GetDataRequest As GetDataRequest
    End Class
    
    ''' <summary>
    ''' Unwrapped. GetFileRequest's own element is the whole request body.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetFileRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public GetFileRequest As GetFileRequest
    End Class
    
    ''' <summary>
    ''' Unwrapped request carrying one GetFileUpdateInfoRequest object.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetFileUpdateInfoRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public GetFileUpdateInfoRequest As GetFileUpdateInfoRequest
    End Class
    
    ''' <summary>
    ''' The reply part is named FileUpdateInfoCollectionValue, with the Value suffix. That full name
    ''' is what appears on the wire.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="GetFileUpdateInfoResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class GetFileUpdateInfoResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public FileUpdateInfoCollectionValue As FileUpdateInfoCollection
    End Class
    
    ''' <summary>
    ''' Empty wrapped request: the body is just the GetGroupsRequest element, so the operation takes
    ''' no input beyond the wrapper.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="GetGroupsRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class GetGroupsRequest
    End Class
    
    ''' <summary>
    ''' The reply returns one GroupInfoCollection in a part of the same name.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="GetGroupsResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class GetGroupsResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public GroupInfoCollection As GroupInfoCollection
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is GetStructChangeScriptsRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetStructChangeScriptsRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public GetStructChangeScriptsRequest As GetStructChangeScriptsRequest
    End Class
    
    ''' <summary>
    ''' The reply part StructChangeInfoCollectionValue also carries the Value suffix in its element
    ''' name.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="GetStructChangeScriptsResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class GetStructChangeScriptsResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public StructChangeInfoCollectionValue As StructChangeInfoCollection
    End Class
    
    ''' <summary>
    ''' Unwrapped request for saving an express quote, with the GuardarCotizacionExpressRequest
    ''' element as body.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GuardarCotizacionExpressRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public GuardarCotizacionExpressRequest As GuardarCotizacionExpressRequest
    End Class
    
    ''' <summary>
    ''' Wrapped, with the 1 kept in the WrapperName. It has two parts: datosCotizacion first, then
    ''' usuario.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="GuardarCotizacionRequest1", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class GuardarCotizacionRequest1
        ''' <summary>
        ''' datosCotizacion is in lower camel case here, while the reply of CargarCotizacionRequest
        ''' names its DatosCotizacion part DatosCotizacionGuardada. The same type travels under
        ''' different element names.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public datosCotizacion As DatosCotizacion
        ''' <summary>
        ''' usuario is a String at Order 1. Nothing sends a nil element rather than leaving the part
        ''' out.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public usuario As String
    End Class
    
    ''' <summary>
    ''' Reply with one InformacionCotizacion part.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="GuardarCotizacionResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class GuardarCotizacionResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public InformacionCotizacion As InformacionCotizacion
    End Class
    
    ''' <summary>
    ''' Unwrapped reply. Its single part is renamed through Name, so the body element is
    ''' ImprimirCotizacionResponse while the field is ImprimirCotizacionResponse1.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ImprimirCotizacionResponse
        ''' <summary>
        ''' Renaming the field does not change the wire because Name fixes the element. Changing
        ''' Name does.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ImprimirCotizacionResponse", Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ImprimirCotizacionResponse1 As DCImprimirCotizacion
    End Class
    
    ''' <summary>
    ''' Wrapped request whose single part is DatosImpresion.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ImprimirEndosoRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ImprimirEndosoRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public DatosImpresion As DatosImpresion
    End Class
    
    ''' <summary>
    ''' The reply part InformacionImpresion is typed InformacionImpresioncs; the type name is used
    ''' as it stands.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ImprimirEndosoResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ImprimirEndosoResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public InformacionImpresion As InformacionImpresioncs
    End Class
    
    ''' <summary>
    ''' Wrapped request with a single Datos part that holds the parameter object. Its reply below
    ''' carries one Informacion object rather than a list.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="InformacionClienteVehiculoScotiaRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class InformacionClienteVehiculoScotiaRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public Datos As DCInformacionClienteVehculoSoctiaParametros
    End Class
    
    ''' <summary>
    ''' The reply's single part is named Informacion.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="InformacionClienteVehiculoScotiaResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class InformacionClienteVehiculoScotiaResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public Informacion As DCInformacionClienteVehiculoScotia
    End Class
    
    ''' <summary>
    ''' The part is named Parametros, the same field name CatalogoDetallesRequest uses. Only the
    ''' wrapper tells the two requests apart.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="InformacionRecibosScotiaRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class InformacionRecibosScotiaRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public Parametros As DCInformacionRecibosScotiaParametros
    End Class
    
    ''' <summary>
    ''' The reply holds an array part, InformacionRecibos. As with other arrays here, a missing
    ''' element leaves it Nothing.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="InformacionRecibosScotiaResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class InformacionRecibosScotiaResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public InformacionRecibos As DCInformacionRecibosScotia()
    End Class
    
    ''' <summary>
    ''' Five ordered parts. The first three, Agencia, LineaNegocio and Poliza, are all Strings in a
    ''' row, so values set on the wrong field still compile and are sent.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="IniciarViajeRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class IniciarViajeRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public Agencia As String
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public LineaNegocio As String
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public Poliza As String
        ''' <summary>
        ''' ProveedorViajeId is a Long and defaults to 0 when not set.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=3)>  _
        Public ProveedorViajeId As Long
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=4)>  _
        Public Ubicacion As Ubicacion
    End Class
    
    ''' <summary>
    ''' Same layout as FinalizarViajeResponse except for the first part. Here it is the CobDinMaeId,
    ''' Long, in place of Costo.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="IniciarViajeResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class IniciarViajeResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public CobDinMaeId As Long
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public [Error] As [Error]
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public Resultado As Resultado
    End Class
    
    ''' <summary>
    ''' General-purpose wrapper holding a single Integer. Every operation using it shares the
    ''' wrapper name IntMessage, so the operation, not the message, tells the uses apart.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="IntMessage", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class IntMessage
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public IntValue As Integer
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is the MultiPolizaAImprimirRequest element, for printing
    ''' several policies.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class MultiPolizaAImprimirRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public MultiPolizaAImprimirRequest As MultiPolizaAImprimirRequest
    End Class
    
    ''' <summary>
    ''' Empty wrapped request: the operation needs no input.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerBancosRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerBancosRequest
    End Class
    
    ''' <summary>
    ''' The reply's single part ListaBancos is typed Bancos.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerBancosResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerBancosResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaBancos As Bancos
    End Class
    
    ''' <summary>
    ''' Another empty request wrapper, used for the sales-channel list.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerCanalesVentaRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerCanalesVentaRequest
    End Class
    
    ''' <summary>
    ''' The reply returns the list in ListaCanalesVenta.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerCanalesVentaResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerCanalesVentaResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaCanalesVenta As CanalesVenta
    End Class
    
    ''' <summary>
    ''' IdEstado is a String part. An identifier goes as text, and Nothing is sent as nil when
    ''' unset.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerCiudadesRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerCiudadesRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public IdEstado As String
    End Class
    
    ''' <summary>
    ''' The reply returns the city list as one Ciudades object in ListaCiudades.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerCiudadesResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerCiudadesResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaCiudades As Ciudades
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerCoberturasRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerCoberturasRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerCoberturasRequest As ObtenerCoberturasRequest
    End Class
    
    ''' <summary>
    ''' The reply holds one Coberturas object in ListaCoberturas.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerCoberturasResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerCoberturasResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaCoberturas As Coberturas
    End Class
    
    ''' <summary>
    ''' Empty wrapped request with no body parts.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerConductoRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerConductoRequest
    End Class
    
    ''' <summary>
    ''' The reply part ListaConductos is typed ListaConductosCobro, so the element name and type
    ''' name differ.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerConductoResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerConductoResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaConductos As ListaConductosCobro
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerDeduciblesRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerDeduciblesRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerDeduciblesRequest As ObtenerDeduciblesRequest
    End Class
    
    ''' <summary>
    ''' The reply holds one Deducibles part.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerDeduciblesResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerDeduciblesResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaDeducibles As Deducibles
    End Class
    
    ''' <summary>
    ''' The request carries a collection, CatalogoClaveCollectionValue, as its only part, so several
    ''' keys can be asked for in one call.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerDescripcionesRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerDescripcionesRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public CatalogoClaveCollectionValue As CatalogoClaveCollection
    End Class
    
    ''' <summary>
    ''' The reply part InformacionCaracteristicaCollectionValue again ends in Value on the wire.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerDescripcionesResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerDescripcionesResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public InformacionCaracteristicaCollectionValue As InformacionCaracteristicaCollection
    End Class
    
    ''' <summary>
    ''' Empty request wrapper for the marital-status list.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerEstadoCivilRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerEstadoCivilRequest
    End Class
    
    ''' <summary>
    ''' The reply returns EstadosCiviles in ListaEstadosCiviles.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerEstadoCivilResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerEstadoCivilResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaEstadosCiviles As EstadosCiviles
    End Class
    
    ''' <summary>
    ''' idPais starts in lower case while IdEstado above starts in upper case. Each element name
    ''' keeps the exact casing of its field.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerEstadosRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerEstadosRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public idPais As String
    End Class
    
    ''' <summary>
    ''' The reply holds the Estados list in ListaEstados.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerEstadosResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerEstadosResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaEstados As Estados
    End Class
    
    ''' <summary>
    ''' Empty request wrapper for the payment-method list.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerFormasPagoRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerFormasPagoRequest
    End Class
    
    ''' <summary>
    ''' The reply returns FormasPago in ListaFormasPago.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerFormasPagoResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerFormasPagoResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaFormasPago As FormasPago
    End Class
    
    ''' <summary>
    ''' CodigoPostal is a String, so a value such as 01000 keeps its leading zero where a numeric
    ''' part would drop it.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerInfoUbicacionRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerInfoUbicacionRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public CodigoPostal As String
    End Class
    
    ''' <summary>
    ''' The reply returns one InfoUbicaciones object in ListaInfoUbicaciones.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerInfoUbicacionResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerInfoUbicacionResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaInfoUbicaciones As InfoUbicaciones
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerInformacionVehiculoRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerInformacionVehiculoRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerInformacionVehiculoRequest As ObtenerInformacionVehiculoRequest
    End Class
    
    ''' <summary>
    ''' The reply part DatosVehiculo is a CaracteristicasVehiculo, the same type the package
    ''' requests carry as datosVehiculo. The element names differ in casing.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerInformacionVehiculoResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerInformacionVehiculoResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public DatosVehiculo As CaracteristicasVehiculo
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerLugarCirculacionRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerLugarCirculacionRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerLugarCirculacionRequest As ObtenerLugarCirculacionRequest
    End Class
    
    ''' <summary>
    ''' The reply returns LugaresCirculacion in ListaLugaresCirculacion.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerLugarCirculacionResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerLugarCirculacionResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaLugaresCirculacion As LugaresCirculacion
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerMarcasRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerMarcasRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerMarcasRequest As ObtenerMarcasRequest
    End Class
    
    ''' <summary>
    ''' The reply holds a Marcas object in ListaMarcas.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerMarcasResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerMarcasResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaMarcas As Marcas
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerModelosRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerModelosRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerModelosRequest As ObtenerModelosRequest
    End Class
    
    ''' <summary>
    ''' The reply holds a Modelos object in ListaModelos.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerModelosResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerModelosResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaModelos As Modelos
    End Class
    
    ''' <summary>
    ''' Empty wrapped request.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerMotivosAjusteRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerMotivosAjusteRequest
    End Class
    
    ''' <summary>
    ''' The reply returns MotivosAjuste in ListaMotivosAjuste.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerMotivosAjusteResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerMotivosAjusteResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaMotivosAjuste As MotivosAjuste
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerMunicipiosRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerMunicipiosRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerMunicipiosRequest As ObtenerMunicipiosRequest
    End Class
    
    ''' <summary>
    ''' The reply holds Municipios in ListaMunicipios.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerMunicipiosResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerMunicipiosResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaMunicipios As Municipios
    End Class
    
    ''' <summary>
    ''' Empty wrapped request.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerNacionalidadesRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerNacionalidadesRequest
    End Class
    
    ''' <summary>
    ''' The reply holds Nacionalidades in ListaNacionalidades.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerNacionalidadesResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerNacionalidadesResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaNacionalidades As Nacionalidades
    End Class
    
    ''' <summary>
    ''' Empty request for the driver occupations list. Its own wrapper keeps it separate from
    ''' ObtenerOcupacionesRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerOcupacionesConductorRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerOcupacionesConductorRequest
    End Class
    
    ''' <summary>
    ''' Both occupation replies carry the type Ocupaciones, in parts named ListaOcupacionesConductor
    ''' here and ListaOcupaciones below. Code that reads one will not find the other's element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerOcupacionesConductorResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerOcupacionesConductorResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaOcupacionesConductor As Ocupaciones
    End Class
    
    ''' <summary>
    ''' Empty wrapped request for the general occupation list.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerOcupacionesRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerOcupacionesRequest
    End Class
    
    ''' <summary>
    ''' The single part ListaOcupaciones is the same type as in the driver-occupation reply.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerOcupacionesResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerOcupacionesResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaOcupaciones As Ocupaciones
    End Class
    
    ''' <summary>
    ''' Empty wrapped request.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerPaisesRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerPaisesRequest
    End Class
    
    ''' <summary>
    ''' The part ListaPaises is typed PaisesNacionalidad, so the element name and type name differ.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerPaisesResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerPaisesResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaPaises As PaisesNacionalidad
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerPaquetesAgenteRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerPaquetesAgenteRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerPaquetesAgenteRequest As ObtenerPaquetesAgenteRequest
    End Class
    
    ''' <summary>
    ''' The body is the same as ObtenerPaquetesExpressRespose, one InformacionPaquetesExpress named
    ''' InformacionPaquetes, but the wrapper name differs. One reply cannot be read as the other.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerPaquetesExpressBrokerResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerPaquetesExpressBrokerResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public InformacionPaquetes As InformacionPaquetesExpress
    End Class
    
    ''' <summary>
    ''' The client's PorNegocio overloads fill configuracion and send this wrapper.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerPaquetesExpressPorNegocioRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerPaquetesExpressPorNegocioRequest
        ''' <summary>
        ''' configuracion is in lower case, and this field is the only input the PorNegocio
        ''' operation has.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public configuracion As ConfiguracionExpressPorNegocio
    End Class
    
    ''' <summary>
    ''' Reply shared by the express and the PorNegocio operations of the client, which both extract
    ''' InformacionPaquetes. The WrapperName is matched literally, so its spelling as written is
    ''' part of the contract.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerPaquetesExpressRespose", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerPaquetesExpressRespose
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public InformacionPaquetes As InformacionPaquetesExpress
    End Class
    
    ''' <summary>
    ''' Reply of the mixed-packages operation. The client's synchronous flat overload returns this
    ''' InformacionPaquetesMixto part.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerPaquetesMixtoRespose", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerPaquetesMixtoRespose
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public InformacionPaquetes As InformacionPaquetesMixto
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerPaquetesNegocioRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerPaquetesNegocioRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerPaquetesNegocioRequest As ObtenerPaquetesNegocioRequest
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerPaquetesRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerPaquetesRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerPaquetesRequest As ObtenerPaquetesRequest
    End Class
    
    ''' <summary>
    ''' Its part is named InformacionPaquetes, like the express and mixed replies, but typed
    ''' InformacionPaquetes. The wrapper decides which type is read.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerPaquetesResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerPaquetesResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public InformacionPaquetes As InformacionPaquetes
    End Class
    
    ''' <summary>
    ''' Empty wrapped request.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerParentescosRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerParentescosRequest
    End Class
    
    ''' <summary>
    ''' The reply returns Parentescos in ListaParentescos.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerParentescosResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerParentescosResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaParentescos As Parentescos
    End Class
    
    ''' <summary>
    ''' Empty wrapped request for the assistance-provider list.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerProveedoresAsistenciaRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerProveedoresAsistenciaRequest
    End Class
    
    ''' <summary>
    ''' The reply holds ProveedoresAsistencia in ListaProveedoresAsistencia.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerProveedoresAsistenciaResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerProveedoresAsistenciaResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaProveedoresAsistencia As ProveedoresAsistencia
    End Class
    
    ''' <summary>
    ''' Wrapped request with one SolicitudRecibosDesglosados part.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerRecibosDesglosadosRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerRecibosDesglosadosRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public SolicitudRecibosDesglosados As SolicitudRecibosDesglosados
    End Class
    
    ''' <summary>
    ''' The reply part informacionRecibosDesglosados starts in lower case, so its element does too.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerRecibosDesglosadosResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerRecibosDesglosadosResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public informacionRecibosDesglosados As InformacionRecibosDesglosados
    End Class
    
    ''' <summary>
    ''' The reply's single part Recibos is typed RecibosInfo.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerRecibosResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerRecibosResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public Recibos As RecibosInfo
    End Class
    
    ''' <summary>
    ''' Empty wrapped request.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerRemolquesRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerRemolquesRequest
    End Class
    
    ''' <summary>
    ''' The reply holds Remolques in ListaRemolques.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerRemolquesResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerRemolquesResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaRemolques As Remolques
    End Class
    
    ''' <summary>
    ''' Empty wrapped request for the cargo-risk list.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerRiesgosCargaRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerRiesgosCargaRequest
    End Class
    
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerRiesgosCargaResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerRiesgosCargaResponse
        ''' <summary>
        ''' The reply holds RiesgosCarga in ListaRiesgosCarga.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaRiesgosCarga As RiesgosCarga
    End Class
    
    ''' <summary>
    ''' IdRiesgoCarga is a String part. Nothing when unset is sent as nil.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerRiesgosRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerRiesgosRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public IdRiesgoCarga As String
    End Class
    
    ''' <summary>
    ''' The reply returns DescripcionesRiesgos in ListaDescripcionesRiesgos.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerRiesgosResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerRiesgosResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaDescripcionesRiesgos As DescripcionesRiesgos
    End Class
    
    ''' <summary>
    ''' Empty wrapped request.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerServiciosRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerServiciosRequest
    End Class
    
    ''' <summary>
    ''' The reply holds Servicios in ListaServicios.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerServiciosResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerServiciosResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaServicios As Servicios
    End Class
    
    ''' <summary>
    ''' Empty wrapped request.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerSexoRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerSexoRequest
    End Class
    
    ''' <summary>
    ''' The reply holds Sexos in ListaSexos.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerSexoResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerSexoResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaSexos As Sexos
    End Class
    
    ''' <summary>
    ''' The reply's single part SumaAseguradaFronterizosRegularizados shares its name with its type.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerSumaAseguradaFRResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerSumaAseguradaFRResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public SumaAseguradaFronterizosRegularizados As SumaAseguradaFronterizosRegularizados
    End Class
    
    ''' <summary>
    ''' Six parts in Order 0 to 5. Four are Strings (AgenteNIP, ClaveOficina, ClaveVehiculo,
    ''' TipoDocto), so values set on the wrong String field compile and travel unnoticed.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerSumaAseguradaRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerSumaAseguradaRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public AgenteNIP As String
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public ClaveOficina As String
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public ClaveVehiculo As String
        ''' <summary>
        ''' Modelo is an Integer at Order 3 and is sent as 0 if not set.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=3)>  _
        Public Modelo As Integer
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=4)>  _
        Public TipoDocto As String
        ''' <summary>
        ''' VmodVersionTarifa is the last part, an Integer that also defaults to 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=5)>  _
        Public VmodVersionTarifa As Integer
    End Class
    
    ''' <summary>
    ''' The reply part is an array of SumasAseguradas. It stays Nothing when the reply omits it.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerSumaAseguradaResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerSumaAseguradaResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public SumasAseguradas As SumasAseguradas()
    End Class
    
    ''' <summary>
    ''' Wrapped request whose single part TipoVehiculo is typed TipoVehiculoDC.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTipoVehiculoRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTipoVehiculoRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public TipoVehiculo As TipoVehiculoDC
    End Class
    
    ''' <summary>
    ''' The reply part is spelled DatosTpoVehiculo. The element name follows that exact spelling,
    ''' not the type name DatosTipoVehiculo.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTipoVehiculoResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTipoVehiculoResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public DatosTpoVehiculo As DatosTipoVehiculo
    End Class
    
    ''' <summary>
    ''' Empty wrapped request.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTiposAjusteRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTiposAjusteRequest
    End Class
    
    ''' <summary>
    ''' The reply holds TiposAjuste in ListaTiposAjuste.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTiposAjusteResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTiposAjusteResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaTiposAjuste As TiposAjuste
    End Class
    
    ''' <summary>
    ''' Empty wrapped request.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTiposBeneficiarioPreferenteRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTiposBeneficiarioPreferenteRequest
    End Class
    
    ''' <summary>
    ''' The reply holds TiposBeneficiarioPreferente in ListaTiposBeneficiarioPreferente.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTiposBeneficiarioPreferenteResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTiposBeneficiarioPreferenteResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaTiposBeneficiarioPreferente As TiposBeneficiarioPreferente
    End Class
    
    ''' <summary>
    ''' ConductoCobro is an Integer. Left unset it is sent as 0, not omitted.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTiposCuentaRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTiposCuentaRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ConductoCobro As Integer
    End Class
    
    ''' <summary>
    ''' The reply holds TiposCuenta in ListaTiposCuenta.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTiposCuentaResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTiposCuentaResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaTiposCuenta As TiposCuenta
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerTiposFiltradosRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerTiposFiltradosRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerTiposFiltradosRequest As ObtenerTiposFiltradosRequest
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerTiposRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerTiposRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerTiposRequest As ObtenerTiposRequest
    End Class
    
    ''' <summary>
    ''' The reply holds Tipos in ListaTipos.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTiposResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTiposResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaTipos As Tipos
    End Class
    
    ''' <summary>
    ''' Empty wrapper. ObtenerTiposSumaAseguradaRequest1 below is a separate message with its own
    ''' wrapper and four parts, so the two are not variants of one shape.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTiposSumaAseguradaRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTiposSumaAseguradaRequest
    End Class
    
    ''' <summary>
    ''' Wrapped, with the 1 kept in the WrapperName. The first three parts are Integers, then
    ''' ValorComercialVehiculo.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTiposSumaAseguradaRequest1", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTiposSumaAseguradaRequest1
        ''' <summary>
        ''' IdFabricanteVehiculo, IdTipoVehiculo and Modelo are all Integers at Orders 0 to 2.
        ''' Swapped values compile, and unset ones go as 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public IdFabricanteVehiculo As Integer
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public IdTipoVehiculo As Integer
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public Modelo As Integer
        ''' <summary>
        ''' ValorComercialVehiculo is a Decimal and defaults to 0 when unset.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=3)>  _
        Public ValorComercialVehiculo As Decimal
    End Class
    
    ''' <summary>
    ''' The reply part tiposSumaAsegurada starts in lower case.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTiposSumaAseguradaResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTiposSumaAseguradaResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public tiposSumaAsegurada As TiposSumaAsegurada
    End Class
    
    ''' <summary>
    ''' The request's only part is usuario, a String.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTiposVehiculoRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTiposVehiculoRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public usuario As String
    End Class
    
    ''' <summary>
    ''' The reply holds TiposVehiculo in a part of the same name.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTiposVehiculoResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTiposVehiculoResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public TiposVehiculo As TiposVehiculo
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerTonelajesRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerTonelajesRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerTonelajesRequest As ObtenerTonelajesRequest
    End Class
    
    ''' <summary>
    ''' The reply holds Tonelajes in ListaTonelajes.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTonelajesResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTonelajesResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaTonelajes As Tonelajes
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerTransmisionesRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerTransmisionesRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerTransmisionesRequest As ObtenerTransmisionesRequest
    End Class
    
    ''' <summary>
    ''' The reply holds Transmisiones in ListaTransmisiones.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerTransmisionesResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerTransmisionesResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaTransmisiones As Transmisiones
    End Class
    
    ''' <summary>
    ''' The wrapper is ObtenerUsosRequest, but its part is named ObtenerUsoRequest, without the s,
    ''' and its reply wrapper is ObtenerUsosVehiculoResponse. Each name must match the service
    ''' exactly; none follows from the others.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerUsosRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerUsosRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerUsoRequest As ObtenerUsoRequest
    End Class
    
    ''' <summary>
    ''' The reply holds Usos in ListaUsos.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerUsosVehiculoResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerUsosVehiculoResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaUsos As Usos
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerVehiculoVersionesRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerVehiculoVersionesRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerVehiculoVersionesRequest As ObtenerVehiculoVersionesRequest
    End Class
    
    ''' <summary>
    ''' The reply holds VehiculoVersiones in ListaVehiculoVersiones.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerVehiculoVersionesResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerVehiculoVersionesResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaVehiculoVersiones As VehiculoVersiones
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is ObtenerVersionesRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerVersionesRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ObtenerVersionesRequest As ObtenerVersionesRequest
    End Class
    
    ''' <summary>
    ''' The reply holds Versiones in ListaVersiones.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerVersionesResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerVersionesResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaVersiones As Versiones
    End Class
    
    ''' <summary>
    ''' Five parts. Because Order puts FechaFinal at 0 ahead of FechaInicial at 1, the final date
    ''' comes first in the message.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerViajesCoberturaDinamicaRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerViajesCoberturaDinamicaRequest
        ''' <summary>
        ''' A Date that is never set is sent as the Date type's default value (Date.MinValue), not
        ''' as an empty element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public FechaFinal As Date
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public FechaInicial As Date
        ''' <summary>
        ''' IdAgencia, IdPoliza and LineaNegocio are consecutive Strings at Orders 2 to 4.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public IdAgencia As String
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=3)>  _
        Public IdPoliza As String
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=4)>  _
        Public LineaNegocio As String
    End Class
    
    ''' <summary>
    ''' The reply carries a Resultado part, then a Viajes array.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerViajesCoberturaDinamicaResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerViajesCoberturaDinamicaResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public Resultado As CoberturaDinamicaResultado
        ''' <summary>
        ''' Viajes stays Nothing if the reply has no element for it, so check it before iterating.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public Viajes As Viaje()
    End Class
    
    ''' <summary>
    ''' The reply holds Zonas in ListaZonas.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerZonasResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerZonasResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ListaZonas As Zonas
    End Class
    
    ''' <summary>
    ''' The request's only part IDNumeroRecibo is an Integer, sent as 0 if not set.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="PagandoReciboRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class PagandoReciboRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public IDNumeroRecibo As Integer
    End Class
    
    ''' <summary>
    ''' IdViaje is an Integer, while the trip start and finish messages use Long identifiers.
    ''' Converting a Long with CInt throws OverflowException for values beyond Integer range, such
    ''' as 3000000000.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="PagandoViajeRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class PagandoViajeRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public IdViaje As Integer
    End Class
    
    ''' <summary>
    ''' The client's flat PagarEmitirCotizacionBroker overload splits this reply: Error becomes its
    ''' return value and RespuestaPagoBanco its out argument.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="PagarEmitirCotizacionBrokerResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class PagarEmitirCotizacionBrokerResponse
        ''' <summary>
        ''' The error part here is typed ErrorPagoEnLinea, not the Error type used in the trip
        ''' replies, although the element name is the same.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public [Error] As ErrorPagoEnLinea
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public RespuestaPagoBanco As RespuestaBancoPagoEnLinea
    End Class
    
    ''' <summary>
    ''' Six parts. Here listaPaquetesACalcular is a plain String array, while
    ''' PaquetesCoberturasPorVehiculoRequest carries the same element name as a StringArrayContract.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="PaquetesCoberturasPorPaqueteRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class PaquetesCoberturasPorPaqueteRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public codigoPostal As String
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public datosVehiculo As CaracteristicasVehiculo
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public idFormaPago As Integer
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=3)>  _
        Public listaPaquetesACalcular As String()
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=4)>  _
        Public obtenerTodosPaquetes As Nullable(Of Boolean)
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=5)>  _
        Public usuario As String
    End Class
    
    ''' <summary>
    ''' errores and mensajes are both Mensajes. Only their element names and Orders 1 and 2 tell
    ''' them apart.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="PaquetesCoberturasPorPaqueteResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class PaquetesCoberturasPorPaqueteResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public PaquetesCoberturasPorVehiculo As ListaPaquetesCoberturasPorVehiculo
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public errores As Mensajes
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public mensajes As Mensajes
    End Class
    
    ''' <summary>
    ''' Thirteen parts at Orders 0 to 12. The leading fields match the package overloads of the
    ''' client, with extra parts codigoPostal, listaPaquetesACalcular, obtenerTodosPaquetes and
    ''' paquetesConCambios.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="PaquetesCoberturasPorVehiculoRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class PaquetesCoberturasPorVehiculoRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public IDTipoSumaAsegurada As Integer
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public IvaPorcentaje As Decimal
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public SumaAsegurada As Decimal
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=3)>  _
        Public TipoPersona As String
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=4)>  _
        Public ciudad As String
        ''' <summary>
        ''' codigoPostal sits at Order 5, between ciudad and datosVehiculo, so adding a member means
        ''' taking an Order above 12 rather than renumbering.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=5)>  _
        Public codigoPostal As String
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=6)>  _
        Public datosVehiculo As CaracteristicasVehiculo
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=7)>  _
        Public estado As String
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=8)>  _
        Public idFormaPago As Integer
        ''' <summary>
        ''' Here the list of packages is a StringArrayContract, not a String array, so the two
        ''' request types cannot share code that fills this field.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=9)>  _
        Public listaPaquetesACalcular As StringArrayContract
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=10)>  _
        Public obtenerTodosPaquetes As Nullable(Of Boolean)
        ''' <summary>
        ''' paquetesConCambios carries a PaquetesCoberturas object, the same type as the paquetes
        ''' argument of the mixed operation.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=11)>  _
        Public paquetesConCambios As PaquetesCoberturas
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=12)>  _
        Public usuario As String
    End Class
    
    ''' <summary>
    ''' Same three parts as PaquetesCoberturasPorPaqueteResponse under a different wrapper, so each
    ''' reply is read only by its own operation.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="PaquetesCoberturasPorVehiculoResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class PaquetesCoberturasPorVehiculoResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public PaquetesCoberturasPorVehiculo As ListaPaquetesCoberturasPorVehiculo
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public errores As Mensajes
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public mensajes As Mensajes
    End Class
    
    ''' <summary>
    ''' Wrapped message contract with two String parts, CodigoRespuesta then MensajeRespuesta.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ParametrosRespuestaPagoRecibo", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ParametrosRespuestaPagoRecibo
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public CodigoRespuesta As String
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public MensajeRespuesta As String
    End Class
    
    ''' <summary>
    ''' Used by the PDF operation of the client. Unwrapped, so the PolizaAImprimir element is the
    ''' body.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PolizaAImprimir1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public PolizaAImprimir As PolizaAImprimir
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is PolizaImprimirEndosoRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PolizaImprimirEndosoRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public PolizaImprimirEndosoRequest As PolizaImprimirEndosoRequest
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is PolizaImprimirPorNegocioRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PolizaImprimirPorNegocioRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public PolizaImprimirPorNegocioRequest As PolizaImprimirPorNegocioRequest
    End Class
    
    ''' <summary>
    ''' The reply part PrimaNoDevengadaRespuesta is typed PrimaNoDevengadaDC.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="PrimaNoDevengadaResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class PrimaNoDevengadaResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public PrimaNoDevengadaRespuesta As PrimaNoDevengadaDC
    End Class
    
    ''' <summary>
    ''' Unwrapped reply with a renamed part. The body element is
    ''' RecuperarCotizacionGuardadaResponse, holding a DatosCotizacion, while the field ends in 1.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RecuperarCotizacionGuardadaResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RecuperarCotizacionGuardadaResponse", Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public RecuperarCotizacionGuardadaResponse1 As DatosCotizacion
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is RegisterUserRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RegisterUserRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public RegisterUserRequest As RegisterUserRequest
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is SolicitarPolizaAgenteRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SolicitarPolizaAgenteRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public SolicitarPolizaAgenteRequest As SolicitarPolizaAgenteRequest
    End Class
    
    ''' <summary>
    ''' Unwrapped request whose body is SolicitarPolizaRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SolicitarPolizaRequest1
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public SolicitarPolizaRequest As SolicitarPolizaRequest
    End Class
    
    ''' <summary>
    ''' The reply holds one InformacionSolicitudPoliza part.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="SolicitarPolizaResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class SolicitarPolizaResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public InformacionSolicitudPoliza As InformacionSolicitudPoliza
    End Class
    
    ''' <summary>
    ''' General-purpose wrapper holding a single String. Every operation that uses it shares the
    ''' StringMessage wrapper name.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="StringMessage", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class StringMessage
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public StringValue As String
    End Class
    
    ''' <summary>
    ''' Empty wrapped request with no input parts.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="TestUserRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class TestUserRequest
    End Class
    
    ''' <summary>
    ''' The reply's only part is the String User.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="TestUserResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class TestUserResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public User As String
    End Class
    
    ''' <summary>
    ''' Wrapped request whose single part CodigoDeConfirmacion is typed CodigoConfirmacion.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ValidarCodigoDeConfirmacionRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ValidarCodigoDeConfirmacionRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public CodigoDeConfirmacion As CodigoConfirmacion
    End Class
    
    ''' <summary>
    ''' The reply part is a DataTable, and the Global prefix resolves System from the root
    ''' namespace, so no type called System inside hdCotiza can capture the name.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ValidarCodigoDeConfirmacionResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ValidarCodigoDeConfirmacionResponse
        ''' <summary>
        ''' DataTable is serialized through its own IXmlSerializable implementation, which writes
        ''' its schema with the rows. The columns are therefore described by the reply, not by this
        ''' class.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public CodigoDeConfirmacionDt As Global.System.Data.DataTable
    End Class
    
    ''' <summary>
    ''' Wrapped request whose single part DatosTarjeta is typed ValidarTarjeta.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ValidarTarjetaRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ValidarTarjetaRequest
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public DatosTarjeta As ValidarTarjeta
    End Class
    
    ''' <summary>
    ''' The reply's part TarjetaBan is typed DatosTarjetaBancaria.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ValidarTarjetaResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ValidarTarjetaResponse
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public TarjetaBan As DatosTarjetaBancaria
    End Class
    
End Namespace
