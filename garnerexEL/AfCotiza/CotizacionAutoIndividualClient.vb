Option Strict On
Option Explicit On


Namespace AfCotiza
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class CotizacionAutoIndividualClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.AfCotiza.CotizacionAutoIndividual)
        Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual
        
        ''' <summary>
        ''' Typed client for the CotizacionAutoIndividual contract. The debugger steps over its
        ''' members, so a breakpoint has to sit inside a member to stop there. Every operation has
        ''' four forms: request-object and flat-parameter, each synchronous and Task-based. A flat
        ''' form only copies its arguments into a new request object, so both forms send the same
        ''' message. The client holds no token, cache or session data, so each call must carry its
        ''' own token. This constructor reads the endpoint for the contract from configuration. It
        ''' throws if configuration has no endpoint for the contract, or more than one.
        ''' </summary>
        Public Sub New()
            ' Construction makes no call to the service. A wrong address or an unreachable host in
            ' configuration only shows up when the first operation runs, not here.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects one named endpoint element from configuration. Use this constructor when
        ''' configuration lists several endpoints for the contract, because the parameterless one
        ''' throws in that case. The name must match an element exactly.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' The configuration element must carry this name and must also name this client's
            ' contract. An element with the right name but a different contract attribute is not
            ' matched, and construction throws.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviors from the named configuration element but replaces its
        ''' address with remoteAddress. One configuration entry can therefore serve several hosts.
        ''' The string must be an absolute URI, or construction throws.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' Only the address is overridden here. Timeouts, message size limits and security
            ' still come from the named element, so raising a limit means editing that element,
            ' not changing this argument.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Works like the string overload, but the EndpointAddress may also carry an identity and
        ''' headers, which a plain URI cannot.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' The named element still supplies the binding. The EndpointAddress replaces only its
            ' address, along with any identity and headers that address carries.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Uses no configuration file. Timeouts, message size limits and security all come from the
        ''' binding object passed in, so they must be set on it before construction.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Every transport setting comes from this binding object, so clients built from one
            ' binding instance share the same timeouts and size limits.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The request-object forms are hidden from IntelliSense wherever advanced members are
        ''' hidden. They remain public and callable, and they send the same message as the flat
        ''' forms.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizar(ByVal request As garnerex.EL.AfCotiza.cotizarRequest) As garnerex.EL.AfCotiza.cotizarResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizar
            ' The channel opens on first use, so the first call on a new client also pays for
            ' connection setup. A communication failure faults the channel. After that, this
            ' instance cannot serve further calls: call Abort and create a new client.
            Return MyBase.Channel.cotizar(request)
        End Function
        
        ''' <summary>
        ''' Flat form of cotizar. Each argument is copied one to one into a new request; nothing
        ''' here fills in, trims or checks any value. The result is the response's return member as
        ''' a raw string, and parsing it is left to the caller. idAgente is Long here but Integer in
        ''' getListNegocios. An id above 2,147,483,647 fits this call, but CInt throws
        ''' OverflowException on it. descuento is a Double, so 0.1 is sent as the nearest binary
        ''' fraction, not as exactly one tenth.
        ''' </summary>
        Public Function cotizar(ByVal idNegocio As Long, ByVal idProducto As Decimal, ByVal idTipoPoliza As Decimal, ByVal idLineaNegocio As Decimal, ByVal idPaquete As Long, ByVal idFormaPago As Integer, ByVal estilo As Integer, ByVal modelo As Integer, ByVal marca As Integer, ByVal idEstadoCirculacion As String, ByVal idMunicipioCirculacion As String, ByVal descuento As Double, ByVal folio As String, ByVal nombreAsegurado As String, ByVal apellidoPaterno As String, ByVal apellidoMaterno As String, ByVal RFC As String, ByVal claveSexo As String, ByVal claveEstadoCivil As String, ByVal idEstadoNacimiento As String, ByVal fechaNacimiento As Date, ByVal codigoPostal As String, ByVal idCiudad As String, ByVal idEstado As String, ByVal colonia As String, ByVal calleNumero As String, ByVal telefonoCasa As String, ByVal telefonoOficina As String, ByVal email As String, ByVal idAgente As Long, ByVal observaciones As String, ByVal idCliente As Decimal, ByVal coberturas() As coberturaView, ByVal inicioVigencia As Date, ByVal finVigencia As Date, ByVal token As String) As String
            ' A new request is built on every call, so two threads calling cotizar on the same
            ' client never overwrite each other's fields.
            Dim inValue As garnerex.EL.AfCotiza.cotizarRequest = New garnerex.EL.AfCotiza.cotizarRequest()
            inValue.idNegocio = idNegocio
            inValue.idProducto = idProducto
            inValue.idTipoPoliza = idTipoPoliza
            inValue.idLineaNegocio = idLineaNegocio
            inValue.idPaquete = idPaquete
            inValue.idFormaPago = idFormaPago
            inValue.estilo = estilo
            inValue.modelo = modelo
            inValue.marca = marca
            inValue.idEstadoCirculacion = idEstadoCirculacion
            inValue.idMunicipioCirculacion = idMunicipioCirculacion
            inValue.descuento = descuento
            inValue.folio = folio
            inValue.nombreAsegurado = nombreAsegurado
            inValue.apellidoPaterno = apellidoPaterno
            inValue.apellidoMaterno = apellidoMaterno
            inValue.RFC = RFC
            inValue.claveSexo = claveSexo
            inValue.claveEstadoCivil = claveEstadoCivil
            inValue.idEstadoNacimiento = idEstadoNacimiento
            ' fechaNacimiento keeps whatever time part and DateTime kind the caller's value has;
            ' nothing here strips the time or converts the zone. The same holds for the two
            ' validity dates further down.
            inValue.fechaNacimiento = fechaNacimiento
            inValue.codigoPostal = codigoPostal
            inValue.idCiudad = idCiudad
            inValue.idEstado = idEstado
            inValue.colonia = colonia
            inValue.calleNumero = calleNumero
            inValue.telefonoCasa = telefonoCasa
            inValue.telefonoOficina = telefonoOficina
            inValue.email = email
            inValue.idAgente = idAgente
            inValue.observaciones = observaciones
            inValue.idCliente = idCliente
            ' The request holds the caller's own array, not a copy. An empty array or Nothing is
            ' stored exactly as passed, because nothing here checks the coverage list.
            inValue.coberturas = coberturas
            ' Nothing here checks that inicioVigencia falls before finVigencia. An inverted range
            ' is copied and sent unchanged.
            inValue.inicioVigencia = inicioVigencia
            inValue.finVigencia = finVigencia
            ' The token is a body member like any other field. Nothing here checks it, so an empty
            ' or expired token still produces a call.
            inValue.token = token
            ' The call goes through the interface implementation to the channel. It blocks the
            ' calling thread until the reply arrives or the binding's send timeout expires. That
            ' timeout is one minute unless the binding sets another.
            Dim retVal As garnerex.EL.AfCotiza.cotizarResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizar(inValue)
            ' Only the response's return member reaches the caller. If the service answers with a
            ' SOAP fault, the call above throws FaultException and this line is never reached.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements the interface's cotizarAsync. The flat
        ''' cotizarAsync below reaches the channel only through this method, by way of its interface
        ''' cast, so any change made here also changes that path.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizarAsync(ByVal request As garnerex.EL.AfCotiza.cotizarRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizarAsync
            ' Aborting the client before this task completes faults the pending call, and the
            ' exception surfaces from the task.
            Return MyBase.Channel.cotizarAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the same request as the synchronous form. The task yields the whole
        ''' cotizarResponse, not the string, so after awaiting, the caller must read the return
        ''' member itself. Failures, SOAP faults included, are raised from the task rather than from
        ''' this method.
        ''' </summary>
        Public Function cotizarAsync(ByVal idNegocio As Long, ByVal idProducto As Decimal, ByVal idTipoPoliza As Decimal, ByVal idLineaNegocio As Decimal, ByVal idPaquete As Long, ByVal idFormaPago As Integer, ByVal estilo As Integer, ByVal modelo As Integer, ByVal marca As Integer, ByVal idEstadoCirculacion As String, ByVal idMunicipioCirculacion As String, ByVal descuento As Double, ByVal folio As String, ByVal nombreAsegurado As String, ByVal apellidoPaterno As String, ByVal apellidoMaterno As String, ByVal RFC As String, ByVal claveSexo As String, ByVal claveEstadoCivil As String, ByVal idEstadoNacimiento As String, ByVal fechaNacimiento As Date, ByVal codigoPostal As String, ByVal idCiudad As String, ByVal idEstado As String, ByVal colonia As String, ByVal calleNumero As String, ByVal telefonoCasa As String, ByVal telefonoOficina As String, ByVal email As String, ByVal idAgente As Long, ByVal observaciones As String, ByVal idCliente As Decimal, ByVal coberturas() As coberturaView, ByVal inicioVigencia As Date, ByVal finVigencia As Date, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarResponse)
            ' The thirty-six assignments below mirror those in the synchronous cotizar one for
            ' one. If cotizarRequest gains a member, both lists need the new line, or one path
            ' sends that member at its default value.
            Dim inValue As garnerex.EL.AfCotiza.cotizarRequest = New garnerex.EL.AfCotiza.cotizarRequest()
            inValue.idNegocio = idNegocio
            inValue.idProducto = idProducto
            inValue.idTipoPoliza = idTipoPoliza
            inValue.idLineaNegocio = idLineaNegocio
            inValue.idPaquete = idPaquete
            inValue.idFormaPago = idFormaPago
            inValue.estilo = estilo
            inValue.modelo = modelo
            inValue.marca = marca
            inValue.idEstadoCirculacion = idEstadoCirculacion
            inValue.idMunicipioCirculacion = idMunicipioCirculacion
            inValue.descuento = descuento
            inValue.folio = folio
            inValue.nombreAsegurado = nombreAsegurado
            inValue.apellidoPaterno = apellidoPaterno
            inValue.apellidoMaterno = apellidoMaterno
            inValue.RFC = RFC
            inValue.claveSexo = claveSexo
            inValue.claveEstadoCivil = claveEstadoCivil
            inValue.idEstadoNacimiento = idEstadoNacimiento
            inValue.fechaNacimiento = fechaNacimiento
            inValue.codigoPostal = codigoPostal
            inValue.idCiudad = idCiudad
            inValue.idEstado = idEstado
            inValue.colonia = colonia
            inValue.calleNumero = calleNumero
            inValue.telefonoCasa = telefonoCasa
            inValue.telefonoOficina = telefonoOficina
            inValue.email = email
            inValue.idAgente = idAgente
            inValue.observaciones = observaciones
            inValue.idCliente = idCliente
            inValue.coberturas = coberturas
            inValue.inicioVigencia = inicioVigencia
            inValue.finVigencia = finVigencia
            inValue.token = token
            ' The task is returned without awaiting. The client must stay open until the task
            ' completes; aborting it first ends the call with an exception in the task.
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizarAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements the interface's emitir. The flat emitir below also lands
        ''' here through its interface cast, so both routes share this single channel call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitir(ByVal request As garnerex.EL.AfCotiza.emitirRequest) As garnerex.EL.AfCotiza.emitirResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitir
            ' Sends the request object as it stands; any member left unset is sent at its default
            ' value.
            Return MyBase.Channel.emitir(request)
        End Function
        
        ''' <summary>
        ''' Flat form of emitir. numeroTarjeta, codigoSeguridadTarjeta and fechaVencimientoTarjeta
        ''' go into the request as given. Their protection in transit rests only on the endpoint
        ''' binding's security settings. Any message logging or tracing enabled for WCF records them
        ''' with the rest of the body. fechaVencimientoTarjeta is a String, so no date check happens
        ''' on this side. medioPago is Short (-32,768 to 32,767) while formaPago is Integer. Under
        ''' Option Strict, a code held in a wider type needs an explicit narrowing conversion before
        ''' it can be passed.
        ''' </summary>
        Public Function emitir(ByVal idCotizacion As Decimal, ByVal numeroSerie As String, ByVal numeroMotor As String, ByVal medioPago As Short, ByVal formaPago As Integer, ByVal numeroPlaca As String, ByVal repuve As String, ByVal tarjetaHabiente As String, ByVal rfc As String, ByVal codigoPostal As String, ByVal idEstado As String, ByVal idMunicipio As String, ByVal idColonia As String, ByVal nombreColonia As String, ByVal calleNumero As String, ByVal telefono As String, ByVal correo As String, ByVal idBanco As Integer, ByVal idTipoTarjeta As String, ByVal numeroTarjeta As String, ByVal codigoSeguridadTarjeta As String, ByVal fechaVencimientoTarjeta As String, ByVal clavePais As String, ByVal nombreAsegurado As String, ByVal token As String) As String
            ' A fresh request is built per call, so card details from one emission are never left
            ' in an object that a later call could reuse.
            Dim inValue As garnerex.EL.AfCotiza.emitirRequest = New garnerex.EL.AfCotiza.emitirRequest()
            inValue.idCotizacion = idCotizacion
            inValue.numeroSerie = numeroSerie
            inValue.numeroMotor = numeroMotor
            inValue.medioPago = medioPago
            inValue.formaPago = formaPago
            inValue.numeroPlaca = numeroPlaca
            inValue.repuve = repuve
            inValue.tarjetaHabiente = tarjetaHabiente
            inValue.rfc = rfc
            inValue.codigoPostal = codigoPostal
            inValue.idEstado = idEstado
            inValue.idMunicipio = idMunicipio
            inValue.idColonia = idColonia
            inValue.nombreColonia = nombreColonia
            inValue.calleNumero = calleNumero
            inValue.telefono = telefono
            inValue.correo = correo
            inValue.idBanco = idBanco
            inValue.idTipoTarjeta = idTipoTarjeta
            inValue.numeroTarjeta = numeroTarjeta
            inValue.codigoSeguridadTarjeta = codigoSeguridadTarjeta
            inValue.fechaVencimientoTarjeta = fechaVencimientoTarjeta
            inValue.clavePais = clavePais
            inValue.nombreAsegurado = nombreAsegurado
            inValue.token = token
            ' The cast dispatches to the request form above, which forwards to the channel. The
            ' thread blocks until the reply arrives or the send timeout expires, as with cotizar.
            Dim retVal As garnerex.EL.AfCotiza.emitirResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitir(inValue)
            ' Only the return string comes back; a SOAP fault from the service throws before this
            ' line runs.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements emitirAsync. The caller's request object goes to
        ''' the channel as is, card members included; nothing here reads, trims or clears them.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitirAsync(ByVal request As garnerex.EL.AfCotiza.emitirRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitirAsync
            ' There is no try block here, so nothing on this side retries the call or translates a
            ' fault before the caller sees it through the task.
            Return MyBase.Channel.emitirAsync(request)
        End Function
        
        ''' <summary>
        ''' The task carries the full emitirResponse. The same card fields are copied into the
        ''' request as in the synchronous form.
        ''' </summary>
        Public Function emitirAsync(ByVal idCotizacion As Decimal, ByVal numeroSerie As String, ByVal numeroMotor As String, ByVal medioPago As Short, ByVal formaPago As Integer, ByVal numeroPlaca As String, ByVal repuve As String, ByVal tarjetaHabiente As String, ByVal rfc As String, ByVal codigoPostal As String, ByVal idEstado As String, ByVal idMunicipio As String, ByVal idColonia As String, ByVal nombreColonia As String, ByVal calleNumero As String, ByVal telefono As String, ByVal correo As String, ByVal idBanco As Integer, ByVal idTipoTarjeta As String, ByVal numeroTarjeta As String, ByVal codigoSeguridadTarjeta As String, ByVal fechaVencimientoTarjeta As String, ByVal clavePais As String, ByVal nombreAsegurado As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirResponse)
            ' The same twenty-five members as in the synchronous emitir are copied below. Keep the
            ' two lists aligned whenever emitirRequest changes, or the two forms send different
            ' messages.
            Dim inValue As garnerex.EL.AfCotiza.emitirRequest = New garnerex.EL.AfCotiza.emitirRequest()
            inValue.idCotizacion = idCotizacion
            inValue.numeroSerie = numeroSerie
            inValue.numeroMotor = numeroMotor
            inValue.medioPago = medioPago
            inValue.formaPago = formaPago
            inValue.numeroPlaca = numeroPlaca
            inValue.repuve = repuve
            inValue.tarjetaHabiente = tarjetaHabiente
            inValue.rfc = rfc
            inValue.codigoPostal = codigoPostal
            inValue.idEstado = idEstado
            inValue.idMunicipio = idMunicipio
            inValue.idColonia = idColonia
            inValue.nombreColonia = nombreColonia
            inValue.calleNumero = calleNumero
            inValue.telefono = telefono
            inValue.correo = correo
            inValue.idBanco = idBanco
            inValue.idTipoTarjeta = idTipoTarjeta
            inValue.numeroTarjeta = numeroTarjeta
            inValue.codigoSeguridadTarjeta = codigoSeguridadTarjeta
            inValue.fechaVencimientoTarjeta = fechaVencimientoTarjeta
            inValue.clavePais = clavePais
            inValue.nombreAsegurado = nombreAsegurado
            inValue.token = token
            ' The task is returned as is. Card data stays referenced by the request object until
            ' the task completes.
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitirAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements imprimirPoliza. The flat overload below goes through it, so
        ''' the receive-size limit on the reply applies equally to both routes.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function imprimirPoliza(ByVal request As garnerex.EL.AfCotiza.imprimirPolizaRequest) As garnerex.EL.AfCotiza.imprimirPolizaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.imprimirPoliza
            ' The whole response object is returned, and the caller of this form reads the bytes
            ' from its return member.
            Return MyBase.Channel.imprimirPoliza(request)
        End Function
        
        ''' <summary>
        ''' The document bytes come back exactly as received; nothing here checks their format or
        ''' length. On a text-encoded binding a byte array travels as base64, about 4/3 of its size.
        ''' For example, a 600,000-byte file becomes about 800,000 characters. That is far past the
        ''' default MaxReceivedMessageSize of 65,536 bytes, so the binding's limit must be raised,
        ''' or the call throws a CommunicationException.
        ''' </summary>
        Public Function imprimirPoliza(ByVal idPoliza As Decimal, ByVal token As String) As Byte()
            ' idPoliza is Decimal, so under Option Strict a policy id held as Long or Integer
            ' widens into it without a cast.
            Dim inValue As garnerex.EL.AfCotiza.imprimirPolizaRequest = New garnerex.EL.AfCotiza.imprimirPolizaRequest()
            inValue.idPoliza = idPoliza
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.imprimirPolizaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).imprimirPoliza(inValue)
            ' The array is handed back as received, without a copy. If the response's return
            ' member is Nothing, Nothing comes back here, because nothing checks it.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements imprimirPolizaAsync. The flat task overload
        ''' below reaches the channel through it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function imprimirPolizaAsync(ByVal request As garnerex.EL.AfCotiza.imprimirPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.imprimirPolizaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.imprimirPolizaAsync
            Return MyBase.Channel.imprimirPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the whole imprimirPolizaResponse. The caller reads the byte array from
        ''' it after awaiting, and the same receive-size limit applies as in the synchronous form.
        ''' </summary>
        Public Function imprimirPolizaAsync(ByVal idPoliza As Decimal, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.imprimirPolizaResponse)
            ' Only idPoliza and token are set, the same two members that the synchronous form
            ' sets, so both forms send the same message.
            Dim inValue As garnerex.EL.AfCotiza.imprimirPolizaRequest = New garnerex.EL.AfCotiza.imprimirPolizaRequest()
            inValue.idPoliza = idPoliza
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).imprimirPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements imprimir. The caller's json text reaches the channel inside
        ''' the request exactly as it was set.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function imprimir(ByVal request As garnerex.EL.AfCotiza.imprimirRequest) As garnerex.EL.AfCotiza.imprimirResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.imprimir
            Return MyBase.Channel.imprimir(request)
        End Function
        
        ''' <summary>
        ''' json goes into the request unchanged; nothing in this client builds or checks its shape.
        ''' The returned bytes face the same message-size limit as imprimirPoliza.
        ''' </summary>
        Public Function imprimir(ByVal json As String, ByVal token As String) As Byte()
            ' The caller builds the json text. An empty string goes out as an empty member and
            ' Nothing goes out as Nothing, with no check on this side.
            Dim inValue As garnerex.EL.AfCotiza.imprimirRequest = New garnerex.EL.AfCotiza.imprimirRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.imprimirResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).imprimir(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements imprimirAsync. Like the other task request
        ''' forms, it returns the channel's task without awaiting it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function imprimirAsync(ByVal request As garnerex.EL.AfCotiza.imprimirRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.imprimirResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.imprimirAsync
            Return MyBase.Channel.imprimirAsync(request)
        End Function
        
        ''' <summary>
        ''' Task-based form of imprimir. The document arrives inside imprimirResponse, so the bytes
        ''' are in memory only once the task completes.
        ''' </summary>
        Public Function imprimirAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.imprimirResponse)
            Dim inValue As garnerex.EL.AfCotiza.imprimirRequest = New garnerex.EL.AfCotiza.imprimirRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).imprimirAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This request-object form has a different name from the interface member it implements.
        ''' Callers holding a request object must use this name or go through the interface.
        ''' getListAgentes on the class accepts only the token string.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AfCotiza_CotizacionAutoIndividual_getListAgentes(ByVal request As garnerex.EL.AfCotiza.getListAgentesRequest) As garnerex.EL.AfCotiza.getListAgentesResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListAgentes
            ' The channel member keeps the unprefixed interface name getListAgentes; only this
            ' class member carries the prefix.
            Return MyBase.Channel.getListAgentes(request)
        End Function
        
        ''' <summary>
        ''' With only a token as input, every call made with the same token sends an identical
        ''' request. The result is the raw string from the response.
        ''' </summary>
        Public Function getListAgentes(ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getListAgentesRequest = New garnerex.EL.AfCotiza.getListAgentesRequest()
            inValue.token = token
            ' The cast is required here. The interface's getListAgentes is implemented by
            ' AfCotiza_CotizacionAutoIndividual_getListAgentes, so the only class member named
            ' getListAgentes is this String overload. Calling Me.getListAgentes(inValue) would not
            ' compile.
            Dim retVal As garnerex.EL.AfCotiza.getListAgentesResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListAgentes(inValue)
            ' The brackets around return are needed because Return is a Visual Basic keyword;
            ' without them this member access would not compile.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task request form under the prefixed name, implementing getListAgentesAsync. As in the
        ''' synchronous pair, the channel call inside uses the unprefixed interface name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AfCotiza_CotizacionAutoIndividual_getListAgentesAsync(ByVal request As garnerex.EL.AfCotiza.getListAgentesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListAgentesResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListAgentesAsync
            Return MyBase.Channel.getListAgentesAsync(request)
        End Function
        
        ''' <summary>
        ''' The Task-based request form is also implemented under a prefixed name, so this overload
        ''' reaches it through the interface cast for the same reason as the synchronous one.
        ''' </summary>
        Public Function getListAgentesAsync(ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListAgentesResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListAgentesRequest = New garnerex.EL.AfCotiza.getListAgentesRequest()
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListAgentesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Unlike getListAgentes, this request form keeps the interface name. The class therefore
        ''' has two getListNegocios overloads, which the compiler tells apart by argument type.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListNegocios(ByVal request As garnerex.EL.AfCotiza.getListNegociosRequest) As garnerex.EL.AfCotiza.getListNegociosResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListNegocios
            Return MyBase.Channel.getListNegocios(request)
        End Function
        
        ''' <summary>
        ''' idAgente is Integer here but Long in cotizar. An agent id above 2,147,483,647 cannot be
        ''' passed here without overflow, so narrow it explicitly and expect OverflowException from
        ''' CInt on such a value.
        ''' </summary>
        Public Function getListNegocios(ByVal idAgente As Integer, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getListNegociosRequest = New garnerex.EL.AfCotiza.getListNegociosRequest()
            inValue.idAgente = idAgente
            inValue.token = token
            ' The class also exposes getListNegocios taking the request type, so a direct call
            ' would resolve to that same method. The cast reaches it through the interface
            ' instead.
            Dim retVal As garnerex.EL.AfCotiza.getListNegociosResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListNegocios(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListNegociosAsync under the interface
        ''' member's own name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListNegociosAsync(ByVal request As garnerex.EL.AfCotiza.getListNegociosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListNegociosResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListNegociosAsync
            Return MyBase.Channel.getListNegociosAsync(request)
        End Function
        
        ''' <summary>
        ''' Takes idAgente as Integer like the synchronous form. The task yields the whole response
        ''' rather than the string, so the caller reads the return member after awaiting.
        ''' </summary>
        Public Function getListNegociosAsync(ByVal idAgente As Integer, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListNegociosResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListNegociosRequest = New garnerex.EL.AfCotiza.getListNegociosRequest()
            inValue.idAgente = idAgente
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListNegociosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListMarcas. It forwards the caller's request unchanged
        ''' and alters nothing in it, so one request object can be sent more than once.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListMarcas(ByVal request As garnerex.EL.AfCotiza.getListMarcasRequest) As garnerex.EL.AfCotiza.getListMarcasResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListMarcas
            Return MyBase.Channel.getListMarcas(request)
        End Function
        
        ''' <summary>
        ''' Each call goes to the service; this client keeps no copy of catalogue results. Callers
        ''' that show the same list repeatedly must cache it themselves. idLineaNegocio is Decimal,
        ''' so a value held as Long or Integer widens implicitly.
        ''' </summary>
        Public Function getListMarcas(ByVal idLineaNegocio As Decimal, ByVal token As String) As String
            ' An idLineaNegocio of 0 is sent as 0; nothing here treats zero as unset or puts a
            ' default in its place.
            Dim inValue As garnerex.EL.AfCotiza.getListMarcasRequest = New garnerex.EL.AfCotiza.getListMarcasRequest()
            inValue.idLineaNegocio = idLineaNegocio
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getListMarcasResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListMarcas(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListMarcasAsync. It returns the channel task
        ''' without awaiting or wrapping it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListMarcasAsync(ByVal request As garnerex.EL.AfCotiza.getListMarcasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListMarcasResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListMarcasAsync
            Return MyBase.Channel.getListMarcasAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets the same two members as the synchronous getListMarcas. Only the return type
        ''' differs: a task of the response instead of the string.
        ''' </summary>
        Public Function getListMarcasAsync(ByVal idLineaNegocio As Decimal, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListMarcasResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListMarcasRequest = New garnerex.EL.AfCotiza.getListMarcasRequest()
            inValue.idLineaNegocio = idLineaNegocio
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListMarcasAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListEstilos. The flat overload below sends its brand id
        ''' through here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListEstilos(ByVal request As garnerex.EL.AfCotiza.getListEstilosRequest) As garnerex.EL.AfCotiza.getListEstilosResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListEstilos
            Return MyBase.Channel.getListEstilos(request)
        End Function
        
        ''' <summary>
        ''' The brand id is Decimal here, while cotizar takes marca as Integer. If ids from here are
        ''' fed to cotizar, CInt rounds a fractional part to even: 3.5 gives 4 and 2.5 gives 2. A
        ''' value above 2,147,483,647 throws OverflowException.
        ''' </summary>
        Public Function getListEstilos(ByVal idTcMarcaVehiculo As Decimal, ByVal token As String) As String
            ' The brand id is named idTcMarcaVehiculo in this request, while getListModelos names
            ' it idMarca and cotizar names it marca. Each value is copied under whichever name its
            ' own request type defines.
            Dim inValue As garnerex.EL.AfCotiza.getListEstilosRequest = New garnerex.EL.AfCotiza.getListEstilosRequest()
            inValue.idTcMarcaVehiculo = idTcMarcaVehiculo
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getListEstilosResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListEstilos(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListEstilosAsync. The caller's request goes
        ''' to the channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListEstilosAsync(ByVal request As garnerex.EL.AfCotiza.getListEstilosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListEstilosResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListEstilosAsync
            Return MyBase.Channel.getListEstilosAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds its own request object, so the synchronous and task forms never share one, even
        ''' when both run at the same time.
        ''' </summary>
        Public Function getListEstilosAsync(ByVal idTcMarcaVehiculo As Decimal, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListEstilosResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListEstilosRequest = New garnerex.EL.AfCotiza.getListEstilosRequest()
            inValue.idTcMarcaVehiculo = idTcMarcaVehiculo
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListEstilosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements buscarEstilo. The json text travels inside the caller's
        ''' request object without inspection.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function buscarEstilo(ByVal request As garnerex.EL.AfCotiza.buscarEstiloRequest) As garnerex.EL.AfCotiza.buscarEstiloResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.buscarEstilo
            Return MyBase.Channel.buscarEstilo(request)
        End Function
        
        ''' <summary>
        ''' json is passed through as given; an empty string or Nothing is sent as is, with no check
        ''' on this side.
        ''' </summary>
        Public Function buscarEstilo(ByVal json As String, ByVal token As String) As String
            ' Both members are strings, so this path involves no numeric conversion; the text in
            ' json is exactly what goes out.
            Dim inValue As garnerex.EL.AfCotiza.buscarEstiloRequest = New garnerex.EL.AfCotiza.buscarEstiloRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.buscarEstiloResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).buscarEstilo(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements buscarEstiloAsync. It forwards the caller's
        ''' request as is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function buscarEstiloAsync(ByVal request As garnerex.EL.AfCotiza.buscarEstiloRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.buscarEstiloResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.buscarEstiloAsync
            Return MyBase.Channel.buscarEstiloAsync(request)
        End Function
        
        ''' <summary>
        ''' The task form sets json and token exactly as the synchronous one does, so both send the
        ''' same message.
        ''' </summary>
        Public Function buscarEstiloAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.buscarEstiloResponse)
            Dim inValue As garnerex.EL.AfCotiza.buscarEstiloRequest = New garnerex.EL.AfCotiza.buscarEstiloRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).buscarEstiloAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements buscarCliente. The flat overload below funnels through it,
        ''' so a change here affects both routes.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function buscarCliente(ByVal request As garnerex.EL.AfCotiza.buscarClienteRequest) As garnerex.EL.AfCotiza.buscarClienteResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.buscarCliente
            Return MyBase.Channel.buscarCliente(request)
        End Function
        
        ''' <summary>
        ''' The search criteria travel as a json string, so the compiler cannot catch a misspelled
        ''' or missing field. Only the returned string shows whether the search matched.
        ''' </summary>
        Public Function buscarCliente(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.buscarClienteRequest = New garnerex.EL.AfCotiza.buscarClienteRequest()
            inValue.json = json
            inValue.token = token
            ' A search that matches nothing and one that matches come back alike as a string.
            ' Nothing on this side raises an error for an empty match.
            Dim retVal As garnerex.EL.AfCotiza.buscarClienteResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).buscarCliente(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements buscarClienteAsync. It hands the caller's
        ''' request to the channel as is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function buscarClienteAsync(ByVal request As garnerex.EL.AfCotiza.buscarClienteRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.buscarClienteResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.buscarClienteAsync
            Return MyBase.Channel.buscarClienteAsync(request)
        End Function
        
        Public Function buscarClienteAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.buscarClienteResponse)
            Dim inValue As garnerex.EL.AfCotiza.buscarClienteRequest = New garnerex.EL.AfCotiza.buscarClienteRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).buscarClienteAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListEstados. The flat overload below reaches the channel
        ''' through it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListEstados(ByVal request As garnerex.EL.AfCotiza.getListEstadosRequest) As garnerex.EL.AfCotiza.getListEstadosResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListEstados
            Return MyBase.Channel.getListEstados(request)
        End Function
        
        ''' <summary>
        ''' idNegocio is Long, matching cotizar. A value held as Decimal elsewhere needs an explicit
        ''' conversion under Option Strict.
        ''' </summary>
        Public Function getListEstados(ByVal idNegocio As Long, ByVal token As String) As String
            ' A zero or negative idNegocio is copied as is; nothing here checks the range before
            ' the call.
            Dim inValue As garnerex.EL.AfCotiza.getListEstadosRequest = New garnerex.EL.AfCotiza.getListEstadosRequest()
            inValue.idNegocio = idNegocio
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getListEstadosResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListEstados(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListEstadosAsync. It returns the channel task
        ''' without awaiting it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListEstadosAsync(ByVal request As garnerex.EL.AfCotiza.getListEstadosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListEstadosResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListEstadosAsync
            Return MyBase.Channel.getListEstadosAsync(request)
        End Function
        
        ''' <summary>
        ''' Takes the same Long idNegocio as the synchronous form. The task yields the full response
        ''' object, not the string.
        ''' </summary>
        Public Function getListEstadosAsync(ByVal idNegocio As Long, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListEstadosResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListEstadosRequest = New garnerex.EL.AfCotiza.getListEstadosRequest()
            inValue.idNegocio = idNegocio
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListEstadosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListMunicipios. The caller's idEstado text is sent
        ''' inside it untouched.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListMunicipios(ByVal request As garnerex.EL.AfCotiza.getListMunicipiosRequest) As garnerex.EL.AfCotiza.getListMunicipiosResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListMunicipios
            Return MyBase.Channel.getListMunicipios(request)
        End Function
        
        ''' <summary>
        ''' idEstado is a String. Keep it as text end to end: "09" converted to Integer and back
        ''' becomes "9", which is a different key.
        ''' </summary>
        Public Function getListMunicipios(ByVal idEstado As String, ByVal token As String) As String
            ' No trimming or padding happens here. A value with a stray space, or one that has
            ' lost its leading zero, is sent exactly that way.
            Dim inValue As garnerex.EL.AfCotiza.getListMunicipiosRequest = New garnerex.EL.AfCotiza.getListMunicipiosRequest()
            inValue.idEstado = idEstado
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getListMunicipiosResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListMunicipios(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListMunicipiosAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListMunicipiosAsync(ByVal request As garnerex.EL.AfCotiza.getListMunicipiosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListMunicipiosResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListMunicipiosAsync
            Return MyBase.Channel.getListMunicipiosAsync(request)
        End Function
        
        ''' <summary>
        ''' Copies idEstado as text, just as the synchronous form does, so both forms send the same
        ''' key.
        ''' </summary>
        Public Function getListMunicipiosAsync(ByVal idEstado As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListMunicipiosResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListMunicipiosRequest = New garnerex.EL.AfCotiza.getListMunicipiosRequest()
            inValue.idEstado = idEstado
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListMunicipiosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListPaquetes. The flat overload reaches the channel
        ''' through it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListPaquetes(ByVal request As garnerex.EL.AfCotiza.getListPaquetesRequest) As garnerex.EL.AfCotiza.getListPaquetesResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListPaquetes
            Return MyBase.Channel.getListPaquetes(request)
        End Function
        
        ''' <summary>
        ''' Same lookup pattern as getListMarcas: one Decimal idLineaNegocio and a token. The raw
        ''' string result is returned without parsing.
        ''' </summary>
        Public Function getListPaquetes(ByVal idLineaNegocio As Decimal, ByVal token As String) As String
            ' The Decimal id is copied straight in. A fractional value such as 2.5 is sent as 2.5,
            ' since nothing here rounds it.
            Dim inValue As garnerex.EL.AfCotiza.getListPaquetesRequest = New garnerex.EL.AfCotiza.getListPaquetesRequest()
            inValue.idLineaNegocio = idLineaNegocio
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getListPaquetesResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListPaquetes(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListPaquetesAsync. It forwards the caller's
        ''' request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListPaquetesAsync(ByVal request As garnerex.EL.AfCotiza.getListPaquetesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListPaquetesResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListPaquetesAsync
            Return MyBase.Channel.getListPaquetesAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets idLineaNegocio and token like the synchronous form. The caller reads the return
        ''' member from the response after awaiting.
        ''' </summary>
        Public Function getListPaquetesAsync(ByVal idLineaNegocio As Decimal, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListPaquetesResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListPaquetesRequest = New garnerex.EL.AfCotiza.getListPaquetesRequest()
            inValue.idLineaNegocio = idLineaNegocio
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListPaquetesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListFormasDePago. The flat overload below goes through
        ''' it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListFormasDePago(ByVal request As garnerex.EL.AfCotiza.getListFormasDePagoRequest) As garnerex.EL.AfCotiza.getListFormasDePagoResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListFormasDePago
            Return MyBase.Channel.getListFormasDePago(request)
        End Function
        
        ''' <summary>
        ''' idTipoPoliza is Decimal here and in cotizar, so one value can feed both calls without
        ''' conversion.
        ''' </summary>
        Public Function getListFormasDePago(ByVal idTipoPoliza As Decimal, ByVal token As String) As String
            ' idTipoPoliza is the only input besides the token. A value of 0 is sent as 0, with no
            ' default put in its place.
            Dim inValue As garnerex.EL.AfCotiza.getListFormasDePagoRequest = New garnerex.EL.AfCotiza.getListFormasDePagoRequest()
            inValue.idTipoPoliza = idTipoPoliza
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getListFormasDePagoResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListFormasDePago(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListFormasDePagoAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListFormasDePagoAsync(ByVal request As garnerex.EL.AfCotiza.getListFormasDePagoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListFormasDePagoResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListFormasDePagoAsync
            Return MyBase.Channel.getListFormasDePagoAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds a request of its own, identical to the synchronous form's, and returns the
        ''' channel task unawaited.
        ''' </summary>
        Public Function getListFormasDePagoAsync(ByVal idTipoPoliza As Decimal, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListFormasDePagoResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListFormasDePagoRequest = New garnerex.EL.AfCotiza.getListFormasDePagoRequest()
            inValue.idTipoPoliza = idTipoPoliza
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListFormasDePagoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements the interface's getListMediosDePago under a prefixed class name. The channel
        ''' call inside still uses the unprefixed interface name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AfCotiza_CotizacionAutoIndividual_getListMediosDePago(ByVal request As garnerex.EL.AfCotiza.getListMediosDePagoRequest) As garnerex.EL.AfCotiza.getListMediosDePagoResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListMediosDePago
            Return MyBase.Channel.getListMediosDePago(request)
        End Function
        
        ''' <summary>
        ''' The only input is the token. The class name getListMediosDePago is this overload; the
        ''' request form is implemented under the prefixed name below.
        ''' </summary>
        Public Function getListMediosDePago(ByVal token As String) As String
            ' A fresh request with only the token set, so every call made with the same token
            ' sends the same message.
            Dim inValue As garnerex.EL.AfCotiza.getListMediosDePagoRequest = New garnerex.EL.AfCotiza.getListMediosDePagoRequest()
            inValue.token = token
            ' The cast is required because the interface member is implemented under a prefixed
            ' name; Me.getListMediosDePago(inValue) would not compile.
            Dim retVal As garnerex.EL.AfCotiza.getListMediosDePagoResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListMediosDePago(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task request form under the prefixed name, implementing getListMediosDePagoAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AfCotiza_CotizacionAutoIndividual_getListMediosDePagoAsync(ByVal request As garnerex.EL.AfCotiza.getListMediosDePagoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListMediosDePagoResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListMediosDePagoAsync
            Return MyBase.Channel.getListMediosDePagoAsync(request)
        End Function
        
        ''' <summary>
        ''' The class member named getListMediosDePagoAsync is this token overload. Like the
        ''' synchronous form, it reaches the prefixed task implementation through the interface
        ''' cast.
        ''' </summary>
        Public Function getListMediosDePagoAsync(ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListMediosDePagoResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListMediosDePagoRequest = New garnerex.EL.AfCotiza.getListMediosDePagoRequest()
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListMediosDePagoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements getListBancos under a prefixed class name, which leaves the plain name to the
        ''' token overload below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AfCotiza_CotizacionAutoIndividual_getListBancos(ByVal request As garnerex.EL.AfCotiza.getListBancosRequest) As garnerex.EL.AfCotiza.getListBancosResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListBancos
            Return MyBase.Channel.getListBancos(request)
        End Function
        
        ''' <summary>
        ''' Token-only lookup. As with getListAgentes, the class name is taken by this overload, and
        ''' the request form keeps its prefixed name.
        ''' </summary>
        Public Function getListBancos(ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getListBancosRequest = New garnerex.EL.AfCotiza.getListBancosRequest()
            inValue.token = token
            ' The cast reaches the prefixed implementation; calling the class member by name with
            ' a request object would not compile.
            Dim retVal As garnerex.EL.AfCotiza.getListBancosResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListBancos(inValue)
            ' If the response's return member is Nothing, this returns Nothing rather than an
            ' empty string, so a caller testing for no result should check for both.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task request form under the prefixed name, implementing getListBancosAsync. The channel
        ''' call uses the interface name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AfCotiza_CotizacionAutoIndividual_getListBancosAsync(ByVal request As garnerex.EL.AfCotiza.getListBancosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListBancosResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListBancosAsync
            Return MyBase.Channel.getListBancosAsync(request)
        End Function
        
        ''' <summary>
        ''' Reaches the prefixed task implementation through the interface cast. Under the plain
        ''' name, the class offers only this token overload.
        ''' </summary>
        Public Function getListBancosAsync(ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListBancosResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListBancosRequest = New garnerex.EL.AfCotiza.getListBancosRequest()
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListBancosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements getListTiposTarjeta under a prefixed class name. Its channel call keeps the
        ''' interface name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AfCotiza_CotizacionAutoIndividual_getListTiposTarjeta(ByVal request As garnerex.EL.AfCotiza.getListTiposTarjetaRequest) As garnerex.EL.AfCotiza.getListTiposTarjetaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListTiposTarjeta
            Return MyBase.Channel.getListTiposTarjeta(request)
        End Function
        
        ''' <summary>
        ''' Token-only lookup with the same naming split as getListBancos. The request form is
        ''' AfCotiza_CotizacionAutoIndividual_getListTiposTarjeta.
        ''' </summary>
        Public Function getListTiposTarjeta(ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getListTiposTarjetaRequest = New garnerex.EL.AfCotiza.getListTiposTarjetaRequest()
            inValue.token = token
            ' The cast is what lets a request object reach the prefixed implementation.
            Dim retVal As garnerex.EL.AfCotiza.getListTiposTarjetaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListTiposTarjeta(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task request form under the prefixed name, implementing getListTiposTarjetaAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AfCotiza_CotizacionAutoIndividual_getListTiposTarjetaAsync(ByVal request As garnerex.EL.AfCotiza.getListTiposTarjetaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListTiposTarjetaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListTiposTarjetaAsync
            Return MyBase.Channel.getListTiposTarjetaAsync(request)
        End Function
        
        ''' <summary>
        ''' Token-only task form. It reaches the prefixed implementation through the interface cast
        ''' and yields the whole response.
        ''' </summary>
        Public Function getListTiposTarjetaAsync(ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListTiposTarjetaResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListTiposTarjetaRequest = New garnerex.EL.AfCotiza.getListTiposTarjetaRequest()
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListTiposTarjetaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListModelos. It keeps the interface name, so the two
        ''' getListModelos overloads differ only in their argument lists.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListModelos(ByVal request As garnerex.EL.AfCotiza.getListModelosRequest) As garnerex.EL.AfCotiza.getListModelosResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListModelos
            Return MyBase.Channel.getListModelos(request)
        End Function
        
        ''' <summary>
        ''' Both ids are Decimal. Argument order is idLineaNegocio then idMarca; swapping them still
        ''' compiles because the types match, so check the order at call sites.
        ''' </summary>
        Public Function getListModelos(ByVal idLineaNegocio As Decimal, ByVal idMarca As Decimal, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getListModelosRequest = New garnerex.EL.AfCotiza.getListModelosRequest()
            inValue.idLineaNegocio = idLineaNegocio
            inValue.idMarca = idMarca
            inValue.token = token
            ' The class also has getListModelos taking the request, so a direct call would reach
            ' the same method. The cast routes the call through the interface instead.
            Dim retVal As garnerex.EL.AfCotiza.getListModelosResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListModelos(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListModelosAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListModelosAsync(ByVal request As garnerex.EL.AfCotiza.getListModelosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListModelosResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListModelosAsync
            Return MyBase.Channel.getListModelosAsync(request)
        End Function
        
        ''' <summary>
        ''' Copies idLineaNegocio and idMarca in the same order as the synchronous form, so an
        ''' argument swap at a call site goes out the same way in both forms.
        ''' </summary>
        Public Function getListModelosAsync(ByVal idLineaNegocio As Decimal, ByVal idMarca As Decimal, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListModelosResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListModelosRequest = New garnerex.EL.AfCotiza.getListModelosRequest()
            inValue.idLineaNegocio = idLineaNegocio
            inValue.idMarca = idMarca
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListModelosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListProductos. The flat overload below reaches the
        ''' channel through it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListProductos(ByVal request As garnerex.EL.AfCotiza.getListProductosRequest) As garnerex.EL.AfCotiza.getListProductosResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListProductos
            Return MyBase.Channel.getListProductos(request)
        End Function
        
        ''' <summary>
        ''' idNegocio is Long, the same type getListEstados and cotizar take.
        ''' </summary>
        Public Function getListProductos(ByVal idNegocio As Long, ByVal token As String) As String
            ' The product lookup keys on idNegocio alone, and the value is copied in with no range
            ' check.
            Dim inValue As garnerex.EL.AfCotiza.getListProductosRequest = New garnerex.EL.AfCotiza.getListProductosRequest()
            inValue.idNegocio = idNegocio
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getListProductosResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListProductos(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListProductosAsync. It hands the caller's
        ''' object to the channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListProductosAsync(ByVal request As garnerex.EL.AfCotiza.getListProductosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListProductosResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListProductosAsync
            Return MyBase.Channel.getListProductosAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets the same two members as the synchronous form and returns the channel task
        ''' unawaited.
        ''' </summary>
        Public Function getListProductosAsync(ByVal idNegocio As Long, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListProductosResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListProductosRequest = New garnerex.EL.AfCotiza.getListProductosRequest()
            inValue.idNegocio = idNegocio
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListProductosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListTiposPoliza. The flat overload below goes through
        ''' it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListTiposPoliza(ByVal request As garnerex.EL.AfCotiza.getListTiposPolizaRequest) As garnerex.EL.AfCotiza.getListTiposPolizaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListTiposPoliza
            Return MyBase.Channel.getListTiposPoliza(request)
        End Function
        
        ''' <summary>
        ''' idToNegProducto is Long, while the next lookup takes idToNegTipoPoliza as Decimal.
        ''' Values moving between these calls may change type along the way.
        ''' </summary>
        Public Function getListTiposPoliza(ByVal idToNegProducto As Long, ByVal token As String) As String
            ' A zero or negative idToNegProducto is copied as given; this method has no range
            ' check.
            Dim inValue As garnerex.EL.AfCotiza.getListTiposPolizaRequest = New garnerex.EL.AfCotiza.getListTiposPolizaRequest()
            inValue.idToNegProducto = idToNegProducto
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getListTiposPolizaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListTiposPoliza(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListTiposPolizaAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListTiposPolizaAsync(ByVal request As garnerex.EL.AfCotiza.getListTiposPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListTiposPolizaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListTiposPolizaAsync
            Return MyBase.Channel.getListTiposPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Takes the same Long id as the synchronous form. The task yields the response object, and
        ''' the caller reads the string from it.
        ''' </summary>
        Public Function getListTiposPolizaAsync(ByVal idToNegProducto As Long, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListTiposPolizaResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListTiposPolizaRequest = New garnerex.EL.AfCotiza.getListTiposPolizaRequest()
            inValue.idToNegProducto = idToNegProducto
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListTiposPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListLineasNegocio. The flat overload reaches the channel
        ''' through it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListLineasNegocio(ByVal request As garnerex.EL.AfCotiza.getListLineasNegocioRequest) As garnerex.EL.AfCotiza.getListLineasNegocioResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListLineasNegocio
            Return MyBase.Channel.getListLineasNegocio(request)
        End Function
        
        ''' <summary>
        ''' idToNegTipoPoliza is Decimal; a Long from getListTiposPoliza's input widens to it
        ''' implicitly.
        ''' </summary>
        Public Function getListLineasNegocio(ByVal idToNegTipoPoliza As Decimal, ByVal token As String) As String
            ' The Decimal id is copied without rounding or a range check, so whatever value
            ' arrives is the one sent.
            Dim inValue As garnerex.EL.AfCotiza.getListLineasNegocioRequest = New garnerex.EL.AfCotiza.getListLineasNegocioRequest()
            inValue.idToNegTipoPoliza = idToNegTipoPoliza
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getListLineasNegocioResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListLineasNegocio(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListLineasNegocioAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListLineasNegocioAsync(ByVal request As garnerex.EL.AfCotiza.getListLineasNegocioRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListLineasNegocioResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListLineasNegocioAsync
            Return MyBase.Channel.getListLineasNegocioAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds its own request, matching the synchronous form member for member, and returns the
        ''' task without awaiting it.
        ''' </summary>
        Public Function getListLineasNegocioAsync(ByVal idToNegTipoPoliza As Decimal, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListLineasNegocioResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListLineasNegocioRequest = New garnerex.EL.AfCotiza.getListLineasNegocioRequest()
            inValue.idToNegTipoPoliza = idToNegTipoPoliza
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListLineasNegocioAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListTiposUso. The flat overload below sends its id
        ''' through here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListTiposUso(ByVal request As garnerex.EL.AfCotiza.getListTiposUsoRequest) As garnerex.EL.AfCotiza.getListTiposUsoResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListTiposUso
            Return MyBase.Channel.getListTiposUso(request)
        End Function
        
        ''' <summary>
        ''' Same shape as getListPaquetes: one Decimal idLineaNegocio and a token, with the raw
        ''' string returned.
        ''' </summary>
        Public Function getListTiposUso(ByVal idLineaNegocio As Decimal, ByVal token As String) As String
            ' Only idLineaNegocio and token are set. An id of 0 goes out as 0 rather than being
            ' treated as missing.
            Dim inValue As garnerex.EL.AfCotiza.getListTiposUsoRequest = New garnerex.EL.AfCotiza.getListTiposUsoRequest()
            inValue.idLineaNegocio = idLineaNegocio
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getListTiposUsoResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListTiposUso(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListTiposUsoAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListTiposUsoAsync(ByVal request As garnerex.EL.AfCotiza.getListTiposUsoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListTiposUsoResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListTiposUsoAsync
            Return MyBase.Channel.getListTiposUsoAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets the same two members as the synchronous form. Only the return type differs.
        ''' </summary>
        Public Function getListTiposUsoAsync(ByVal idLineaNegocio As Decimal, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListTiposUsoResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListTiposUsoRequest = New garnerex.EL.AfCotiza.getListTiposUsoRequest()
            inValue.idLineaNegocio = idLineaNegocio
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListTiposUsoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getReferenciasBancarias. The caller's json member is
        ''' forwarded untouched.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getReferenciasBancarias(ByVal request As garnerex.EL.AfCotiza.getReferenciasBancariasRequest) As garnerex.EL.AfCotiza.getReferenciasBancariasResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getReferenciasBancarias
            Return MyBase.Channel.getReferenciasBancarias(request)
        End Function
        
        ''' <summary>
        ''' json is sent unchanged and the result is a raw string; nothing here interprets it.
        ''' </summary>
        Public Function getReferenciasBancarias(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getReferenciasBancariasRequest = New garnerex.EL.AfCotiza.getReferenciasBancariasRequest()
            inValue.json = json
            inValue.token = token
            ' The cast lands on the request form above, which forwards to the channel. The call
            ' blocks until the reply or the send timeout.
            Dim retVal As garnerex.EL.AfCotiza.getReferenciasBancariasResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getReferenciasBancarias(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getReferenciasBancariasAsync. It returns the
        ''' channel task unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getReferenciasBancariasAsync(ByVal request As garnerex.EL.AfCotiza.getReferenciasBancariasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getReferenciasBancariasResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getReferenciasBancariasAsync
            Return MyBase.Channel.getReferenciasBancariasAsync(request)
        End Function
        
        ''' <summary>
        ''' Copies json and token exactly as the synchronous form does, so both forms send the same
        ''' message.
        ''' </summary>
        Public Function getReferenciasBancariasAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getReferenciasBancariasResponse)
            Dim inValue As garnerex.EL.AfCotiza.getReferenciasBancariasRequest = New garnerex.EL.AfCotiza.getReferenciasBancariasRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getReferenciasBancariasAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements obtenerCoberturas. Its content member is
        ''' cotizacionCobertura, not json, so code that fills request objects by member name must
        ''' use that spelling.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function obtenerCoberturas(ByVal request As garnerex.EL.AfCotiza.obtenerCoberturasRequest) As garnerex.EL.AfCotiza.obtenerCoberturasResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.obtenerCoberturas
            Return MyBase.Channel.obtenerCoberturas(request)
        End Function
        
        ''' <summary>
        ''' The input parameter is named cotizacionCobertura rather than json, but like the json
        ''' parameters it is an opaque string copied into the request unchanged.
        ''' </summary>
        Public Function obtenerCoberturas(ByVal cotizacionCobertura As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.obtenerCoberturasRequest = New garnerex.EL.AfCotiza.obtenerCoberturasRequest()
            inValue.cotizacionCobertura = cotizacionCobertura
            inValue.token = token
            ' Goes through the interface to the request form above. A SOAP fault throws out of
            ' this line, and the return member is never read.
            Dim retVal As garnerex.EL.AfCotiza.obtenerCoberturasResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).obtenerCoberturas(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements obtenerCoberturasAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function obtenerCoberturasAsync(ByVal request As garnerex.EL.AfCotiza.obtenerCoberturasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.obtenerCoberturasResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.obtenerCoberturasAsync
            Return MyBase.Channel.obtenerCoberturasAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets cotizacionCobertura and token like the synchronous form and returns the channel
        ''' task.
        ''' </summary>
        Public Function obtenerCoberturasAsync(ByVal cotizacionCobertura As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.obtenerCoberturasResponse)
            Dim inValue As garnerex.EL.AfCotiza.obtenerCoberturasRequest = New garnerex.EL.AfCotiza.obtenerCoberturasRequest()
            inValue.cotizacionCobertura = cotizacionCobertura
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).obtenerCoberturasAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements cotizarEndoso. The flat overload below funnels its json
        ''' through here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizarEndoso(ByVal request As garnerex.EL.AfCotiza.cotizarEndosoRequest) As garnerex.EL.AfCotiza.cotizarEndosoResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizarEndoso
            Return MyBase.Channel.cotizarEndoso(request)
        End Function
        
        ''' <summary>
        ''' Endorsement operations in this client all take a json string and a token. The client
        ''' neither builds nor checks the json, so a wrong shape is only visible in the returned
        ''' string or a fault.
        ''' </summary>
        Public Function cotizarEndoso(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.cotizarEndosoRequest = New garnerex.EL.AfCotiza.cotizarEndosoRequest()
            inValue.json = json
            inValue.token = token
            ' The reply is read only for its return member, and any other content of the response
            ' is dropped in this form.
            Dim retVal As garnerex.EL.AfCotiza.cotizarEndosoResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizarEndoso(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements cotizarEndosoAsync. The caller's object is
        ''' forwarded unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizarEndosoAsync(ByVal request As garnerex.EL.AfCotiza.cotizarEndosoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarEndosoResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizarEndosoAsync
            Return MyBase.Channel.cotizarEndosoAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds a fresh request per call, like the synchronous form, and returns the task without
        ''' awaiting it.
        ''' </summary>
        Public Function cotizarEndosoAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarEndosoResponse)
            Dim inValue As garnerex.EL.AfCotiza.cotizarEndosoRequest = New garnerex.EL.AfCotiza.cotizarEndosoRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizarEndosoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements emitirEndoso. The flat overload below passes its json
        ''' through here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitirEndoso(ByVal request As garnerex.EL.AfCotiza.emitirEndosoRequest) As garnerex.EL.AfCotiza.emitirEndosoResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitirEndoso
            Return MyBase.Channel.emitirEndoso(request)
        End Function
        
        ''' <summary>
        ''' Sent exactly as given; the client keeps nothing between the cotizarEndoso call and this
        ''' one, so anything linking the two must travel inside json.
        ''' </summary>
        Public Function emitirEndoso(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.emitirEndosoRequest = New garnerex.EL.AfCotiza.emitirEndosoRequest()
            inValue.json = json
            inValue.token = token
            ' Blocks until the reply arrives. A communication failure faults this client, and it
            ' has to be aborted and replaced before further calls.
            Dim retVal As garnerex.EL.AfCotiza.emitirEndosoResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitirEndoso(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements emitirEndosoAsync. Nothing here retries or
        ''' catches a failure.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitirEndosoAsync(ByVal request As garnerex.EL.AfCotiza.emitirEndosoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirEndosoResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitirEndosoAsync
            Return MyBase.Channel.emitirEndosoAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets json and token exactly as the synchronous form does. The task yields the whole
        ''' response.
        ''' </summary>
        Public Function emitirEndosoAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirEndosoResponse)
            Dim inValue As garnerex.EL.AfCotiza.emitirEndosoRequest = New garnerex.EL.AfCotiza.emitirEndosoRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitirEndosoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements imprimirEndoso. It returns the whole response, whose return
        ''' member holds the bytes.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function imprimirEndoso(ByVal request As garnerex.EL.AfCotiza.imprimirEndosoRequest) As garnerex.EL.AfCotiza.imprimirEndosoResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.imprimirEndoso
            Return MyBase.Channel.imprimirEndoso(request)
        End Function
        
        ''' <summary>
        ''' The printed endorsement comes back as bytes, subject to the same base64 growth and
        ''' receive-size limit as imprimirPoliza.
        ''' </summary>
        Public Function imprimirEndoso(ByVal json As String, ByVal token As String) As Byte()
            Dim inValue As garnerex.EL.AfCotiza.imprimirEndosoRequest = New garnerex.EL.AfCotiza.imprimirEndosoRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.imprimirEndosoResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).imprimirEndoso(inValue)
            ' The endorsement bytes are returned without a copy or format check. A Nothing member
            ' comes back as Nothing.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements imprimirEndosoAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function imprimirEndosoAsync(ByVal request As garnerex.EL.AfCotiza.imprimirEndosoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.imprimirEndosoResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.imprimirEndosoAsync
            Return MyBase.Channel.imprimirEndosoAsync(request)
        End Function
        
        ''' <summary>
        ''' The bytes sit inside the response the task yields. The caller reads them from the return
        ''' member once the task completes.
        ''' </summary>
        Public Function imprimirEndosoAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.imprimirEndosoResponse)
            Dim inValue As garnerex.EL.AfCotiza.imprimirEndosoRequest = New garnerex.EL.AfCotiza.imprimirEndosoRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).imprimirEndosoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListEndososPoliza. The flat overload reaches the channel
        ''' through it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListEndososPoliza(ByVal request As garnerex.EL.AfCotiza.getListEndososPolizaRequest) As garnerex.EL.AfCotiza.getListEndososPolizaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListEndososPoliza
            Return MyBase.Channel.getListEndososPoliza(request)
        End Function
        
        ''' <summary>
        ''' Result is a raw string; an empty list and an error are told apart only by its content.
        ''' </summary>
        Public Function getListEndososPoliza(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getListEndososPolizaRequest = New garnerex.EL.AfCotiza.getListEndososPolizaRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getListEndososPolizaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListEndososPoliza(inValue)
            ' Returns the raw string; a caller that needs individual endorsements must parse it.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListEndososPolizaAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListEndososPolizaAsync(ByVal request As garnerex.EL.AfCotiza.getListEndososPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListEndososPolizaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListEndososPolizaAsync
            Return MyBase.Channel.getListEndososPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Same two members as the synchronous form. The task yields the response object, not the
        ''' string.
        ''' </summary>
        Public Function getListEndososPolizaAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListEndososPolizaResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListEndososPolizaRequest = New garnerex.EL.AfCotiza.getListEndososPolizaRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListEndososPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListColonias. The postal code stays text inside the
        ''' request as well.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListColonias(ByVal request As garnerex.EL.AfCotiza.getListColoniasRequest) As garnerex.EL.AfCotiza.getListColoniasResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListColonias
            Return MyBase.Channel.getListColonias(request)
        End Function
        
        ''' <summary>
        ''' cp is a String, so a value such as "01000" keeps its leading zero; stored as Integer it
        ''' would become 1000.
        ''' </summary>
        Public Function getListColonias(ByVal cp As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getListColoniasRequest = New garnerex.EL.AfCotiza.getListColoniasRequest()
            ' cp is copied without trimming, so a value with surrounding spaces is sent with them.
            inValue.cp = cp
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getListColoniasResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListColonias(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListColoniasAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListColoniasAsync(ByVal request As garnerex.EL.AfCotiza.getListColoniasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListColoniasResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListColoniasAsync
            Return MyBase.Channel.getListColoniasAsync(request)
        End Function
        
        ''' <summary>
        ''' Copies cp as text, like the synchronous form, so leading zeros survive on this path too.
        ''' </summary>
        Public Function getListColoniasAsync(ByVal cp As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListColoniasResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListColoniasRequest = New garnerex.EL.AfCotiza.getListColoniasRequest()
            inValue.cp = cp
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListColoniasAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListEndososConRecibosPoliza. The caller's json is
        ''' forwarded as set.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListEndososConRecibosPoliza(ByVal request As garnerex.EL.AfCotiza.getListEndososConRecibosPolizaRequest) As garnerex.EL.AfCotiza.getListEndososConRecibosPolizaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListEndososConRecibosPoliza
            Return MyBase.Channel.getListEndososConRecibosPoliza(request)
        End Function
        
        ''' <summary>
        ''' json passes through unchanged; the result is returned as the raw string.
        ''' </summary>
        Public Function getListEndososConRecibosPoliza(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getListEndososConRecibosPolizaRequest = New garnerex.EL.AfCotiza.getListEndososConRecibosPolizaRequest()
            inValue.json = json
            inValue.token = token
            ' Passes through the interface to the request form and then to the channel. A fault
            ' throws here before the return member is read.
            Dim retVal As garnerex.EL.AfCotiza.getListEndososConRecibosPolizaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListEndososConRecibosPoliza(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListEndososConRecibosPolizaAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListEndososConRecibosPolizaAsync(ByVal request As garnerex.EL.AfCotiza.getListEndososConRecibosPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListEndososConRecibosPolizaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListEndososConRecibosPolizaAsync
            Return MyBase.Channel.getListEndososConRecibosPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds its own request with json and token and returns the channel task unawaited.
        ''' </summary>
        Public Function getListEndososConRecibosPolizaAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListEndososConRecibosPolizaResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListEndososConRecibosPolizaRequest = New garnerex.EL.AfCotiza.getListEndososConRecibosPolizaRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListEndososConRecibosPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListProgramasPagosEndosoPoliza. The flat overload below
        ''' goes through it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListProgramasPagosEndosoPoliza(ByVal request As garnerex.EL.AfCotiza.getListProgramasPagosEndosoPolizaRequest) As garnerex.EL.AfCotiza.getListProgramasPagosEndosoPolizaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListProgramasPagosEndosoPoliza
            Return MyBase.Channel.getListProgramasPagosEndosoPoliza(request)
        End Function
        
        ''' <summary>
        ''' Same json and token pattern as the other policy queries; no parsing on this side.
        ''' </summary>
        Public Function getListProgramasPagosEndosoPoliza(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getListProgramasPagosEndosoPolizaRequest = New garnerex.EL.AfCotiza.getListProgramasPagosEndosoPolizaRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getListProgramasPagosEndosoPolizaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListProgramasPagosEndosoPoliza(inValue)
            ' The raw string is returned as the service sent it; nothing here splits it into
            ' payment entries.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListProgramasPagosEndosoPolizaAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListProgramasPagosEndosoPolizaAsync(ByVal request As garnerex.EL.AfCotiza.getListProgramasPagosEndosoPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListProgramasPagosEndosoPolizaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListProgramasPagosEndosoPolizaAsync
            Return MyBase.Channel.getListProgramasPagosEndosoPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets the same members as the synchronous form. The caller reads the return member after
        ''' awaiting.
        ''' </summary>
        Public Function getListProgramasPagosEndosoPolizaAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListProgramasPagosEndosoPolizaResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListProgramasPagosEndosoPolizaRequest = New garnerex.EL.AfCotiza.getListProgramasPagosEndosoPolizaRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListProgramasPagosEndosoPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getIncisosProgPago. The caller's object goes to the channel
        ''' as is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getIncisosProgPago(ByVal request As garnerex.EL.AfCotiza.getIncisosProgPagoRequest) As garnerex.EL.AfCotiza.getIncisosProgPagoResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getIncisosProgPago
            Return MyBase.Channel.getIncisosProgPago(request)
        End Function
        
        ''' <summary>
        ''' json is copied into the request as given; the returned string is not inspected.
        ''' </summary>
        Public Function getIncisosProgPago(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getIncisosProgPagoRequest = New garnerex.EL.AfCotiza.getIncisosProgPagoRequest()
            inValue.json = json
            inValue.token = token
            ' The interface cast routes this call through the request form above, so a change to
            ' that form also changes this one.
            Dim retVal As garnerex.EL.AfCotiza.getIncisosProgPagoResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getIncisosProgPago(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getIncisosProgPagoAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getIncisosProgPagoAsync(ByVal request As garnerex.EL.AfCotiza.getIncisosProgPagoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getIncisosProgPagoResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getIncisosProgPagoAsync
            Return MyBase.Channel.getIncisosProgPagoAsync(request)
        End Function
        
        ''' <summary>
        ''' A fresh request per call, the same as the synchronous form, returned as an unawaited
        ''' task.
        ''' </summary>
        Public Function getIncisosProgPagoAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getIncisosProgPagoResponse)
            Dim inValue As garnerex.EL.AfCotiza.getIncisosProgPagoRequest = New garnerex.EL.AfCotiza.getIncisosProgPagoRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getIncisosProgPagoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getRecibosPoliza. The flat overload reaches the channel
        ''' through it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getRecibosPoliza(ByVal request As garnerex.EL.AfCotiza.getRecibosPolizaRequest) As garnerex.EL.AfCotiza.getRecibosPolizaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getRecibosPoliza
            Return MyBase.Channel.getRecibosPoliza(request)
        End Function
        
        ''' <summary>
        ''' Returns the raw string from the response's return member.
        ''' </summary>
        Public Function getRecibosPoliza(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getRecibosPolizaRequest = New garnerex.EL.AfCotiza.getRecibosPolizaRequest()
            inValue.json = json
            inValue.token = token
            ' Blocks until the reply. The string that comes back is not checked for emptiness or
            ' format here.
            Dim retVal As garnerex.EL.AfCotiza.getRecibosPolizaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getRecibosPoliza(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getRecibosPolizaAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getRecibosPolizaAsync(ByVal request As garnerex.EL.AfCotiza.getRecibosPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getRecibosPolizaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getRecibosPolizaAsync
            Return MyBase.Channel.getRecibosPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Copies json and token as the synchronous form does and returns the task without awaiting
        ''' it.
        ''' </summary>
        Public Function getRecibosPolizaAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getRecibosPolizaResponse)
            Dim inValue As garnerex.EL.AfCotiza.getRecibosPolizaRequest = New garnerex.EL.AfCotiza.getRecibosPolizaRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getRecibosPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getRecibosPolizaActual, a separate contract member from
        ''' getRecibosPoliza although its inputs look the same.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getRecibosPolizaActual(ByVal request As garnerex.EL.AfCotiza.getRecibosPolizaActualRequest) As garnerex.EL.AfCotiza.getRecibosPolizaActualResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getRecibosPolizaActual
            Return MyBase.Channel.getRecibosPolizaActual(request)
        End Function
        
        ''' <summary>
        ''' Separate operation from getRecibosPoliza with the same inputs; the two results are not
        ''' merged or compared here.
        ''' </summary>
        Public Function getRecibosPolizaActual(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getRecibosPolizaActualRequest = New garnerex.EL.AfCotiza.getRecibosPolizaActualRequest()
            inValue.json = json
            inValue.token = token
            ' Goes through the interface to the request form above; a SOAP fault throws from this
            ' line.
            Dim retVal As garnerex.EL.AfCotiza.getRecibosPolizaActualResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getRecibosPolizaActual(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getRecibosPolizaActualAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getRecibosPolizaActualAsync(ByVal request As garnerex.EL.AfCotiza.getRecibosPolizaActualRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getRecibosPolizaActualResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getRecibosPolizaActualAsync
            Return MyBase.Channel.getRecibosPolizaActualAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds its own request and returns the channel task. The response object carries the
        ''' string.
        ''' </summary>
        Public Function getRecibosPolizaActualAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getRecibosPolizaActualResponse)
            Dim inValue As garnerex.EL.AfCotiza.getRecibosPolizaActualRequest = New garnerex.EL.AfCotiza.getRecibosPolizaActualRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getRecibosPolizaActualAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements imprimirRecibo. It returns the whole response, whose return
        ''' member holds the receipt bytes.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function imprimirRecibo(ByVal request As garnerex.EL.AfCotiza.imprimirReciboRequest) As garnerex.EL.AfCotiza.imprimirReciboResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.imprimirRecibo
            Return MyBase.Channel.imprimirRecibo(request)
        End Function
        
        ''' <summary>
        ''' The receipt comes back as bytes, bound by the same receive-size limit as the other print
        ''' operations.
        ''' </summary>
        Public Function imprimirRecibo(ByVal json As String, ByVal token As String) As Byte()
            Dim inValue As garnerex.EL.AfCotiza.imprimirReciboRequest = New garnerex.EL.AfCotiza.imprimirReciboRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.imprimirReciboResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).imprimirRecibo(inValue)
            ' The receipt bytes are returned as received, without a copy, and Nothing if the
            ' member is Nothing.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements imprimirReciboAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function imprimirReciboAsync(ByVal request As garnerex.EL.AfCotiza.imprimirReciboRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.imprimirReciboResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.imprimirReciboAsync
            Return MyBase.Channel.imprimirReciboAsync(request)
        End Function
        
        ''' <summary>
        ''' The receipt bytes reach the caller only through the response the task yields, once it
        ''' completes.
        ''' </summary>
        Public Function imprimirReciboAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.imprimirReciboResponse)
            Dim inValue As garnerex.EL.AfCotiza.imprimirReciboRequest = New garnerex.EL.AfCotiza.imprimirReciboRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).imprimirReciboAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getMovimientosRecibosPoliza. The caller's json is forwarded
        ''' untouched.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getMovimientosRecibosPoliza(ByVal request As garnerex.EL.AfCotiza.getMovimientosRecibosPolizaRequest) As garnerex.EL.AfCotiza.getMovimientosRecibosPolizaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getMovimientosRecibosPoliza
            Return MyBase.Channel.getMovimientosRecibosPoliza(request)
        End Function
        
        ''' <summary>
        ''' json goes out unchanged and the raw string comes back.
        ''' </summary>
        Public Function getMovimientosRecibosPoliza(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getMovimientosRecibosPolizaRequest = New garnerex.EL.AfCotiza.getMovimientosRecibosPolizaRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getMovimientosRecibosPolizaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getMovimientosRecibosPoliza(inValue)
            ' The result string is returned unparsed; nothing here reads individual movements out
            ' of it.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getMovimientosRecibosPolizaAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getMovimientosRecibosPolizaAsync(ByVal request As garnerex.EL.AfCotiza.getMovimientosRecibosPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getMovimientosRecibosPolizaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getMovimientosRecibosPolizaAsync
            Return MyBase.Channel.getMovimientosRecibosPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Same members as the synchronous form, copied into a fresh request and returned as an
        ''' unawaited task.
        ''' </summary>
        Public Function getMovimientosRecibosPolizaAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getMovimientosRecibosPolizaResponse)
            Dim inValue As garnerex.EL.AfCotiza.getMovimientosRecibosPolizaRequest = New garnerex.EL.AfCotiza.getMovimientosRecibosPolizaRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getMovimientosRecibosPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListMotivosEndoso. The flat overload below passes its
        ''' json through here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListMotivosEndoso(ByVal request As garnerex.EL.AfCotiza.getListMotivosEndosoRequest) As garnerex.EL.AfCotiza.getListMotivosEndosoResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListMotivosEndoso
            Return MyBase.Channel.getListMotivosEndoso(request)
        End Function
        
        ''' <summary>
        ''' Unlike getListTiposEndoso, this lookup takes a json argument as well as the token.
        ''' </summary>
        Public Function getListMotivosEndoso(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getListMotivosEndosoRequest = New garnerex.EL.AfCotiza.getListMotivosEndosoRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getListMotivosEndosoResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListMotivosEndoso(inValue)
            ' A Nothing return member comes back as Nothing, not as an empty string.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListMotivosEndosoAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListMotivosEndosoAsync(ByVal request As garnerex.EL.AfCotiza.getListMotivosEndosoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListMotivosEndosoResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListMotivosEndosoAsync
            Return MyBase.Channel.getListMotivosEndosoAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets json and token like the synchronous form; the caller reads the response's return
        ''' member after awaiting.
        ''' </summary>
        Public Function getListMotivosEndosoAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListMotivosEndosoResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListMotivosEndosoRequest = New garnerex.EL.AfCotiza.getListMotivosEndosoRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListMotivosEndosoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements cancelarPoliza. Nothing here asks for confirmation, so each
        ''' call sends one request.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cancelarPoliza(ByVal request As garnerex.EL.AfCotiza.cancelarPolizaRequest) As garnerex.EL.AfCotiza.cancelarPolizaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cancelarPoliza
            Return MyBase.Channel.cancelarPoliza(request)
        End Function
        
        ''' <summary>
        ''' Sent as a single blocking call. If the reply times out, this client cannot tell whether
        ''' the service acted on the request, so a retry may repeat it.
        ''' </summary>
        Public Function cancelarPoliza(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.cancelarPolizaRequest = New garnerex.EL.AfCotiza.cancelarPolizaRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.cancelarPolizaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cancelarPoliza(inValue)
            ' A fault from the service throws out of the call above. When the call returns
            ' normally, only the string tells the caller what happened.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements cancelarPolizaAsync. Nothing here catches or
        ''' retries a failure.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cancelarPolizaAsync(ByVal request As garnerex.EL.AfCotiza.cancelarPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cancelarPolizaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cancelarPolizaAsync
            Return MyBase.Channel.cancelarPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds a fresh request and returns the task without awaiting it. If the client is
        ''' aborted before the task completes, the task ends with an exception.
        ''' </summary>
        Public Function cancelarPolizaAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cancelarPolizaResponse)
            Dim inValue As garnerex.EL.AfCotiza.cancelarPolizaRequest = New garnerex.EL.AfCotiza.cancelarPolizaRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cancelarPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements getListTiposEndoso under a prefixed class name. The channel call keeps the
        ''' unprefixed interface name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AfCotiza_CotizacionAutoIndividual_getListTiposEndoso(ByVal request As garnerex.EL.AfCotiza.getListTiposEndosoRequest) As garnerex.EL.AfCotiza.getListTiposEndosoResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListTiposEndoso
            Return MyBase.Channel.getListTiposEndoso(request)
        End Function
        
        ''' <summary>
        ''' Token-only lookup with the same naming split as getListAgentes; the request form is
        ''' AfCotiza_CotizacionAutoIndividual_getListTiposEndoso.
        ''' </summary>
        Public Function getListTiposEndoso(ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getListTiposEndosoRequest = New garnerex.EL.AfCotiza.getListTiposEndosoRequest()
            inValue.token = token
            ' The cast is required to reach the prefixed implementation from this overload.
            Dim retVal As garnerex.EL.AfCotiza.getListTiposEndosoResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListTiposEndoso(inValue)
            ' Returns the raw string. With the token as the only input, the same token always
            ' sends the same request.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task request form under the prefixed name, implementing getListTiposEndosoAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AfCotiza_CotizacionAutoIndividual_getListTiposEndosoAsync(ByVal request As garnerex.EL.AfCotiza.getListTiposEndosoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListTiposEndosoResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListTiposEndosoAsync
            Return MyBase.Channel.getListTiposEndosoAsync(request)
        End Function
        
        ''' <summary>
        ''' Token-only task form. It reaches the prefixed implementation through the interface cast,
        ''' like the synchronous pair.
        ''' </summary>
        Public Function getListTiposEndosoAsync(ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListTiposEndosoResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListTiposEndosoRequest = New garnerex.EL.AfCotiza.getListTiposEndosoRequest()
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListTiposEndosoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getListFormasDePagoDePoliza, a separate contract member
        ''' from getListFormasDePago.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListFormasDePagoDePoliza(ByVal request As garnerex.EL.AfCotiza.getListFormasDePagoDePolizaRequest) As garnerex.EL.AfCotiza.getListFormasDePagoDePolizaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListFormasDePagoDePoliza
            Return MyBase.Channel.getListFormasDePagoDePoliza(request)
        End Function
        
        ''' <summary>
        ''' Takes json, unlike getListFormasDePago, which takes a Decimal idTipoPoliza.
        ''' </summary>
        Public Function getListFormasDePagoDePoliza(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getListFormasDePagoDePolizaRequest = New garnerex.EL.AfCotiza.getListFormasDePagoDePolizaRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getListFormasDePagoDePolizaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListFormasDePagoDePoliza(inValue)
            ' The result string is returned as the service sent it, with no parsing.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getListFormasDePagoDePolizaAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getListFormasDePagoDePolizaAsync(ByVal request As garnerex.EL.AfCotiza.getListFormasDePagoDePolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListFormasDePagoDePolizaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getListFormasDePagoDePolizaAsync
            Return MyBase.Channel.getListFormasDePagoDePolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Copies json and token as the synchronous form does and returns the channel task
        ''' unawaited.
        ''' </summary>
        Public Function getListFormasDePagoDePolizaAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getListFormasDePagoDePolizaResponse)
            Dim inValue As garnerex.EL.AfCotiza.getListFormasDePagoDePolizaRequest = New garnerex.EL.AfCotiza.getListFormasDePagoDePolizaRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getListFormasDePagoDePolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getMunicipioByCP. The postal code travels as text inside
        ''' it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getMunicipioByCP(ByVal request As garnerex.EL.AfCotiza.getMunicipioByCPRequest) As garnerex.EL.AfCotiza.getMunicipioByCPResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getMunicipioByCP
            Return MyBase.Channel.getMunicipioByCP(request)
        End Function
        
        ''' <summary>
        ''' codigoPostal is a String; keep it as text so leading zeros are not lost.
        ''' </summary>
        Public Function getMunicipioByCP(ByVal codigoPostal As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getMunicipioByCPRequest = New garnerex.EL.AfCotiza.getMunicipioByCPRequest()
            ' codigoPostal is copied without trimming or padding, so its text reaches the service
            ' exactly as given.
            inValue.codigoPostal = codigoPostal
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.getMunicipioByCPResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getMunicipioByCP(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getMunicipioByCPAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getMunicipioByCPAsync(ByVal request As garnerex.EL.AfCotiza.getMunicipioByCPRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getMunicipioByCPResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getMunicipioByCPAsync
            Return MyBase.Channel.getMunicipioByCPAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets the same two members as the synchronous form; the task yields the response object.
        ''' </summary>
        Public Function getMunicipioByCPAsync(ByVal codigoPostal As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getMunicipioByCPResponse)
            Dim inValue As garnerex.EL.AfCotiza.getMunicipioByCPRequest = New garnerex.EL.AfCotiza.getMunicipioByCPRequest()
            inValue.codigoPostal = codigoPostal
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getMunicipioByCPAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements cotizarPoliza. It sends a cotizarPolizaRequest, a different
        ''' type from the one cotizar builds.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizarPoliza(ByVal request As garnerex.EL.AfCotiza.cotizarPolizaRequest) As garnerex.EL.AfCotiza.cotizarPolizaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizarPoliza
            Return MyBase.Channel.cotizarPoliza(request)
        End Function
        
        ''' <summary>
        ''' json-based quoting operation, separate from the flat-parameter cotizar; the two send
        ''' different request types.
        ''' </summary>
        Public Function cotizarPoliza(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.cotizarPolizaRequest = New garnerex.EL.AfCotiza.cotizarPolizaRequest()
            inValue.json = json
            inValue.token = token
            ' Blocks until the reply arrives. A communication failure faults the client, which
            ' must then be aborted and replaced.
            Dim retVal As garnerex.EL.AfCotiza.cotizarPolizaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizarPoliza(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements cotizarPolizaAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizarPolizaAsync(ByVal request As garnerex.EL.AfCotiza.cotizarPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarPolizaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizarPolizaAsync
            Return MyBase.Channel.cotizarPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds its own request per call and returns the channel task without awaiting it.
        ''' </summary>
        Public Function cotizarPolizaAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarPolizaResponse)
            Dim inValue As garnerex.EL.AfCotiza.cotizarPolizaRequest = New garnerex.EL.AfCotiza.cotizarPolizaRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizarPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements emitirPoliza. The flat overload below funnels through it,
        ''' so both routes share this channel call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitirPoliza(ByVal request As garnerex.EL.AfCotiza.emitirPolizaRequest) As garnerex.EL.AfCotiza.emitirPolizaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitirPoliza
            Return MyBase.Channel.emitirPoliza(request)
        End Function
        
        ''' <summary>
        ''' json-based issuing operation, separate from the flat-parameter emitir. A timeout here
        ''' leaves the outcome unknown to the caller, so a retry may repeat the request.
        ''' </summary>
        Public Function emitirPoliza(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.emitirPolizaRequest = New garnerex.EL.AfCotiza.emitirPolizaRequest()
            inValue.json = json
            inValue.token = token
            ' Goes through the interface to the request form above; a fault throws here before the
            ' return member is read.
            Dim retVal As garnerex.EL.AfCotiza.emitirPolizaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitirPoliza(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements emitirPolizaAsync. There is no try block, so any
        ''' failure surfaces from the task unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitirPolizaAsync(ByVal request As garnerex.EL.AfCotiza.emitirPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirPolizaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitirPolizaAsync
            Return MyBase.Channel.emitirPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets json and token exactly as the synchronous form does and returns the task unawaited.
        ''' </summary>
        Public Function emitirPolizaAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirPolizaResponse)
            Dim inValue As garnerex.EL.AfCotiza.emitirPolizaRequest = New garnerex.EL.AfCotiza.emitirPolizaRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitirPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements cotizarEndosoConductoCobro. The caller's json is forwarded
        ''' untouched.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizarEndosoConductoCobro(ByVal request As garnerex.EL.AfCotiza.cotizarEndosoConductoCobroRequest) As garnerex.EL.AfCotiza.cotizarEndosoConductoCobroResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizarEndosoConductoCobro
            Return MyBase.Channel.cotizarEndosoConductoCobro(request)
        End Function
        
        ''' <summary>
        ''' Quote step for this endorsement type; json is copied unchanged.
        ''' </summary>
        Public Function cotizarEndosoConductoCobro(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.cotizarEndosoConductoCobroRequest = New garnerex.EL.AfCotiza.cotizarEndosoConductoCobroRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.cotizarEndosoConductoCobroResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizarEndosoConductoCobro(inValue)
            ' The return member is handed back unparsed, and Nothing if the service left it empty.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements cotizarEndosoConductoCobroAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizarEndosoConductoCobroAsync(ByVal request As garnerex.EL.AfCotiza.cotizarEndosoConductoCobroRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarEndosoConductoCobroResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizarEndosoConductoCobroAsync
            Return MyBase.Channel.cotizarEndosoConductoCobroAsync(request)
        End Function
        
        ''' <summary>
        ''' A fresh request with json and token, the same as the synchronous form, returned as a
        ''' task.
        ''' </summary>
        Public Function cotizarEndosoConductoCobroAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarEndosoConductoCobroResponse)
            Dim inValue As garnerex.EL.AfCotiza.cotizarEndosoConductoCobroRequest = New garnerex.EL.AfCotiza.cotizarEndosoConductoCobroRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizarEndosoConductoCobroAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements cotizarEndosoCambioFormaPago. The flat overload reaches the
        ''' channel through it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizarEndosoCambioFormaPago(ByVal request As garnerex.EL.AfCotiza.cotizarEndosoCambioFormaPagoRequest) As garnerex.EL.AfCotiza.cotizarEndosoCambioFormaPagoResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizarEndosoCambioFormaPago
            Return MyBase.Channel.cotizarEndosoCambioFormaPago(request)
        End Function
        
        ''' <summary>
        ''' Same json and token pattern as the other endorsement quotes.
        ''' </summary>
        Public Function cotizarEndosoCambioFormaPago(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.cotizarEndosoCambioFormaPagoRequest = New garnerex.EL.AfCotiza.cotizarEndosoCambioFormaPagoRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.cotizarEndosoCambioFormaPagoResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizarEndosoCambioFormaPago(inValue)
            ' Returns only the response's string; nothing here reads a payment form out of it.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements cotizarEndosoCambioFormaPagoAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizarEndosoCambioFormaPagoAsync(ByVal request As garnerex.EL.AfCotiza.cotizarEndosoCambioFormaPagoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarEndosoCambioFormaPagoResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizarEndosoCambioFormaPagoAsync
            Return MyBase.Channel.cotizarEndosoCambioFormaPagoAsync(request)
        End Function
        
        ''' <summary>
        ''' Same two members as the synchronous form, copied into a new request and returned
        ''' unawaited.
        ''' </summary>
        Public Function cotizarEndosoCambioFormaPagoAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarEndosoCambioFormaPagoResponse)
            Dim inValue As garnerex.EL.AfCotiza.cotizarEndosoCambioFormaPagoRequest = New garnerex.EL.AfCotiza.cotizarEndosoCambioFormaPagoRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizarEndosoCambioFormaPagoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements cotizarEndosoCambioDatos. The caller's object goes to the
        ''' channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizarEndosoCambioDatos(ByVal request As garnerex.EL.AfCotiza.cotizarEndosoCambioDatosRequest) As garnerex.EL.AfCotiza.cotizarEndosoCambioDatosResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizarEndosoCambioDatos
            Return MyBase.Channel.cotizarEndosoCambioDatos(request)
        End Function
        
        ''' <summary>
        ''' Sent as given; any fields to change must already be inside json.
        ''' </summary>
        Public Function cotizarEndosoCambioDatos(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.cotizarEndosoCambioDatosRequest = New garnerex.EL.AfCotiza.cotizarEndosoCambioDatosRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.cotizarEndosoCambioDatosResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizarEndosoCambioDatos(inValue)
            ' The raw string is returned; the caller must parse any changed values out of it.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements cotizarEndosoCambioDatosAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizarEndosoCambioDatosAsync(ByVal request As garnerex.EL.AfCotiza.cotizarEndosoCambioDatosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarEndosoCambioDatosResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizarEndosoCambioDatosAsync
            Return MyBase.Channel.cotizarEndosoCambioDatosAsync(request)
        End Function
        
        ''' <summary>
        ''' Copies json and token exactly as the synchronous form does; the task yields the whole
        ''' response.
        ''' </summary>
        Public Function cotizarEndosoCambioDatosAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarEndosoCambioDatosResponse)
            Dim inValue As garnerex.EL.AfCotiza.cotizarEndosoCambioDatosRequest = New garnerex.EL.AfCotiza.cotizarEndosoCambioDatosRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizarEndosoCambioDatosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements cotizarEndosoCancelacionPoliza. The flat overload below
        ''' goes through it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizarEndosoCancelacionPoliza(ByVal request As garnerex.EL.AfCotiza.cotizarEndosoCancelacionPolizaRequest) As garnerex.EL.AfCotiza.cotizarEndosoCancelacionPolizaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizarEndosoCancelacionPoliza
            Return MyBase.Channel.cotizarEndosoCancelacionPoliza(request)
        End Function
        
        ''' <summary>
        ''' Quote only; nothing in this method cancels anything by itself, and the result is the raw
        ''' string.
        ''' </summary>
        Public Function cotizarEndosoCancelacionPoliza(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.cotizarEndosoCancelacionPolizaRequest = New garnerex.EL.AfCotiza.cotizarEndosoCancelacionPolizaRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.cotizarEndosoCancelacionPolizaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizarEndosoCancelacionPoliza(inValue)
            ' Returns the string as the service sent it, with no parsing or check here.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements cotizarEndosoCancelacionPolizaAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizarEndosoCancelacionPolizaAsync(ByVal request As garnerex.EL.AfCotiza.cotizarEndosoCancelacionPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarEndosoCancelacionPolizaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizarEndosoCancelacionPolizaAsync
            Return MyBase.Channel.cotizarEndosoCancelacionPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds its own request and returns the channel task without awaiting it.
        ''' </summary>
        Public Function cotizarEndosoCancelacionPolizaAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarEndosoCancelacionPolizaResponse)
            Dim inValue As garnerex.EL.AfCotiza.cotizarEndosoCancelacionPolizaRequest = New garnerex.EL.AfCotiza.cotizarEndosoCancelacionPolizaRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizarEndosoCancelacionPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements emitirEndosoConductoCobro. The flat overload funnels
        ''' through it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitirEndosoConductoCobro(ByVal request As garnerex.EL.AfCotiza.emitirEndosoConductoCobroRequest) As garnerex.EL.AfCotiza.emitirEndosoConductoCobroResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitirEndosoConductoCobro
            Return MyBase.Channel.emitirEndosoConductoCobro(request)
        End Function
        
        ''' <summary>
        ''' The issuing counterpart of cotizarEndosoConductoCobro. The client carries nothing from
        ''' the quote over, so json must hold whatever links the two calls.
        ''' </summary>
        Public Function emitirEndosoConductoCobro(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.emitirEndosoConductoCobroRequest = New garnerex.EL.AfCotiza.emitirEndosoConductoCobroRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.emitirEndosoConductoCobroResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitirEndosoConductoCobro(inValue)
            ' A communication failure during the call above faults this client, and after that it
            ' cannot serve another call.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements emitirEndosoConductoCobroAsync. Nothing here
        ''' retries a failed call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitirEndosoConductoCobroAsync(ByVal request As garnerex.EL.AfCotiza.emitirEndosoConductoCobroRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirEndosoConductoCobroResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitirEndosoConductoCobroAsync
            Return MyBase.Channel.emitirEndosoConductoCobroAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets the same members as the synchronous form; the caller reads the return member after
        ''' awaiting.
        ''' </summary>
        Public Function emitirEndosoConductoCobroAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirEndosoConductoCobroResponse)
            Dim inValue As garnerex.EL.AfCotiza.emitirEndosoConductoCobroRequest = New garnerex.EL.AfCotiza.emitirEndosoConductoCobroRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitirEndosoConductoCobroAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements emitirEndosoCambioFormaPago. The caller's json is forwarded
        ''' as set.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitirEndosoCambioFormaPago(ByVal request As garnerex.EL.AfCotiza.emitirEndosoCambioFormaPagoRequest) As garnerex.EL.AfCotiza.emitirEndosoCambioFormaPagoResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitirEndosoCambioFormaPago
            Return MyBase.Channel.emitirEndosoCambioFormaPago(request)
        End Function
        
        ''' <summary>
        ''' json is copied into the request unchanged; a timeout leaves the outcome unknown to the
        ''' caller.
        ''' </summary>
        Public Function emitirEndosoCambioFormaPago(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.emitirEndosoCambioFormaPagoRequest = New garnerex.EL.AfCotiza.emitirEndosoCambioFormaPagoRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.emitirEndosoCambioFormaPagoResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitirEndosoCambioFormaPago(inValue)
            ' The return member is handed back as is, and Nothing when the response leaves it
            ' unset.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements emitirEndosoCambioFormaPagoAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitirEndosoCambioFormaPagoAsync(ByVal request As garnerex.EL.AfCotiza.emitirEndosoCambioFormaPagoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirEndosoCambioFormaPagoResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitirEndosoCambioFormaPagoAsync
            Return MyBase.Channel.emitirEndosoCambioFormaPagoAsync(request)
        End Function
        
        ''' <summary>
        ''' A fresh request per call, identical to the synchronous form's, returned as an unawaited
        ''' task.
        ''' </summary>
        Public Function emitirEndosoCambioFormaPagoAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirEndosoCambioFormaPagoResponse)
            Dim inValue As garnerex.EL.AfCotiza.emitirEndosoCambioFormaPagoRequest = New garnerex.EL.AfCotiza.emitirEndosoCambioFormaPagoRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitirEndosoCambioFormaPagoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements emitirEndosoCambioDatos. The flat overload below passes
        ''' through it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitirEndosoCambioDatos(ByVal request As garnerex.EL.AfCotiza.emitirEndosoCambioDatosRequest) As garnerex.EL.AfCotiza.emitirEndosoCambioDatosResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitirEndosoCambioDatos
            Return MyBase.Channel.emitirEndosoCambioDatos(request)
        End Function
        
        ''' <summary>
        ''' Same pattern as the other endorsement issuing calls: json in, raw string out.
        ''' </summary>
        Public Function emitirEndosoCambioDatos(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.emitirEndosoCambioDatosRequest = New garnerex.EL.AfCotiza.emitirEndosoCambioDatosRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.emitirEndosoCambioDatosResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitirEndosoCambioDatos(inValue)
            ' Returns only the string; any other content of the response is dropped in this form.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements emitirEndosoCambioDatosAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitirEndosoCambioDatosAsync(ByVal request As garnerex.EL.AfCotiza.emitirEndosoCambioDatosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirEndosoCambioDatosResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitirEndosoCambioDatosAsync
            Return MyBase.Channel.emitirEndosoCambioDatosAsync(request)
        End Function
        
        ''' <summary>
        ''' Copies json and token as the synchronous form does and returns the channel task.
        ''' </summary>
        Public Function emitirEndosoCambioDatosAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirEndosoCambioDatosResponse)
            Dim inValue As garnerex.EL.AfCotiza.emitirEndosoCambioDatosRequest = New garnerex.EL.AfCotiza.emitirEndosoCambioDatosRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitirEndosoCambioDatosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements emitirEndosoCancelacionPoliza. The caller's object is sent
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitirEndosoCancelacionPoliza(ByVal request As garnerex.EL.AfCotiza.emitirEndosoCancelacionPolizaRequest) As garnerex.EL.AfCotiza.emitirEndosoCancelacionPolizaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitirEndosoCancelacionPoliza
            Return MyBase.Channel.emitirEndosoCancelacionPoliza(request)
        End Function
        
        ''' <summary>
        ''' Returns the raw string; this client does not track the policy's state before or after
        ''' the call.
        ''' </summary>
        Public Function emitirEndosoCancelacionPoliza(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.emitirEndosoCancelacionPolizaRequest = New garnerex.EL.AfCotiza.emitirEndosoCancelacionPolizaRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.emitirEndosoCancelacionPolizaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitirEndosoCancelacionPoliza(inValue)
            ' A SOAP fault throws from the call above. When the call returns normally, the string
            ' is the only sign of the outcome.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements emitirEndosoCancelacionPolizaAsync. There is no
        ''' try block, so a failure reaches the caller through the task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitirEndosoCancelacionPolizaAsync(ByVal request As garnerex.EL.AfCotiza.emitirEndosoCancelacionPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirEndosoCancelacionPolizaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitirEndosoCancelacionPolizaAsync
            Return MyBase.Channel.emitirEndosoCancelacionPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds its own request and returns the task without awaiting it; the client must stay
        ''' open until the task completes.
        ''' </summary>
        Public Function emitirEndosoCancelacionPolizaAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirEndosoCancelacionPolizaResponse)
            Dim inValue As garnerex.EL.AfCotiza.emitirEndosoCancelacionPolizaRequest = New garnerex.EL.AfCotiza.emitirEndosoCancelacionPolizaRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitirEndosoCancelacionPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements imprimirCotizacion. It returns the whole response, whose
        ''' return member holds the bytes.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function imprimirCotizacion(ByVal request As garnerex.EL.AfCotiza.imprimirCotizacionRequest) As garnerex.EL.AfCotiza.imprimirCotizacionResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.imprimirCotizacion
            Return MyBase.Channel.imprimirCotizacion(request)
        End Function
        
        ''' <summary>
        ''' The printed quote comes back as bytes, with the same base64 growth and receive-size
        ''' limit as imprimirPoliza.
        ''' </summary>
        Public Function imprimirCotizacion(ByVal json As String, ByVal token As String) As Byte()
            Dim inValue As garnerex.EL.AfCotiza.imprimirCotizacionRequest = New garnerex.EL.AfCotiza.imprimirCotizacionRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.imprimirCotizacionResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).imprimirCotizacion(inValue)
            ' The quote document's bytes come back as received, without a copy or format check.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements imprimirCotizacionAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function imprimirCotizacionAsync(ByVal request As garnerex.EL.AfCotiza.imprimirCotizacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.imprimirCotizacionResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.imprimirCotizacionAsync
            Return MyBase.Channel.imprimirCotizacionAsync(request)
        End Function
        
        ''' <summary>
        ''' The bytes arrive inside the response the task yields; the caller reads the return member
        ''' once it completes.
        ''' </summary>
        Public Function imprimirCotizacionAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.imprimirCotizacionResponse)
            Dim inValue As garnerex.EL.AfCotiza.imprimirCotizacionRequest = New garnerex.EL.AfCotiza.imprimirCotizacionRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).imprimirCotizacionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements cotizarEndosoFlotilla. The flat overload below funnels
        ''' through it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizarEndosoFlotilla(ByVal request As garnerex.EL.AfCotiza.cotizarEndosoFlotillaRequest) As garnerex.EL.AfCotiza.cotizarEndosoFlotillaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizarEndosoFlotilla
            Return MyBase.Channel.cotizarEndosoFlotilla(request)
        End Function
        
        ''' <summary>
        ''' json is sent unchanged, with no check on its shape.
        ''' </summary>
        Public Function cotizarEndosoFlotilla(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.cotizarEndosoFlotillaRequest = New garnerex.EL.AfCotiza.cotizarEndosoFlotillaRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.cotizarEndosoFlotillaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizarEndosoFlotilla(inValue)
            ' The raw string is returned; nothing here splits it per vehicle or checks it.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements cotizarEndosoFlotillaAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function cotizarEndosoFlotillaAsync(ByVal request As garnerex.EL.AfCotiza.cotizarEndosoFlotillaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarEndosoFlotillaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.cotizarEndosoFlotillaAsync
            Return MyBase.Channel.cotizarEndosoFlotillaAsync(request)
        End Function
        
        ''' <summary>
        ''' Same members as the synchronous form, copied into a fresh request and returned
        ''' unawaited.
        ''' </summary>
        Public Function cotizarEndosoFlotillaAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.cotizarEndosoFlotillaResponse)
            Dim inValue As garnerex.EL.AfCotiza.cotizarEndosoFlotillaRequest = New garnerex.EL.AfCotiza.cotizarEndosoFlotillaRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).cotizarEndosoFlotillaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements emitirEndosoFlotilla. The caller's json is forwarded
        ''' untouched.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitirEndosoFlotilla(ByVal request As garnerex.EL.AfCotiza.emitirEndosoFlotillaRequest) As garnerex.EL.AfCotiza.emitirEndosoFlotillaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitirEndosoFlotilla
            Return MyBase.Channel.emitirEndosoFlotilla(request)
        End Function
        
        ''' <summary>
        ''' The issuing counterpart of cotizarEndosoFlotilla; json must carry whatever links the two
        ''' calls.
        ''' </summary>
        Public Function emitirEndosoFlotilla(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.emitirEndosoFlotillaRequest = New garnerex.EL.AfCotiza.emitirEndosoFlotillaRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.emitirEndosoFlotillaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitirEndosoFlotilla(inValue)
            ' Returns the string from the response. A fault throws before this line, and a normal
            ' reply is handed back unchecked.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements emitirEndosoFlotillaAsync. Nothing here retries
        ''' or catches a failure.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emitirEndosoFlotillaAsync(ByVal request As garnerex.EL.AfCotiza.emitirEndosoFlotillaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirEndosoFlotillaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emitirEndosoFlotillaAsync
            Return MyBase.Channel.emitirEndosoFlotillaAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds its own request per call and returns the channel task without awaiting it.
        ''' </summary>
        Public Function emitirEndosoFlotillaAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emitirEndosoFlotillaResponse)
            Dim inValue As garnerex.EL.AfCotiza.emitirEndosoFlotillaRequest = New garnerex.EL.AfCotiza.emitirEndosoFlotillaRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emitirEndosoFlotillaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements igualarPrima. The flat overload below sends its three
        ''' values and token through here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function igualarPrima(ByVal request As garnerex.EL.AfCotiza.igualarPrimaRequest) As garnerex.EL.AfCotiza.igualarPrimaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.igualarPrima
            Return MyBase.Channel.igualarPrima(request)
        End Function
        
        ''' <summary>
        ''' primaIgualacion is Decimal, so an amount such as 1234.56 is sent exactly, with no binary
        ''' rounding. The quote id parameter is spelled idtoCotizacion, unlike idCotizacion in
        ''' emitir; both are Decimal.
        ''' </summary>
        Public Function igualarPrima(ByVal idtoCotizacion As Decimal, ByVal primaIgualacion As Decimal, ByVal restaurarDescuento As Boolean, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.igualarPrimaRequest = New garnerex.EL.AfCotiza.igualarPrimaRequest()
            inValue.idtoCotizacion = idtoCotizacion
            ' A zero or negative amount is copied unchanged; nothing here checks the sign of
            ' primaIgualacion.
            inValue.primaIgualacion = primaIgualacion
            ' restaurarDescuento has no default value, so every caller must pass True or False
            ' explicitly, and False is sent as False.
            inValue.restaurarDescuento = restaurarDescuento
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.igualarPrimaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).igualarPrima(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements igualarPrimaAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function igualarPrimaAsync(ByVal request As garnerex.EL.AfCotiza.igualarPrimaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.igualarPrimaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.igualarPrimaAsync
            Return MyBase.Channel.igualarPrimaAsync(request)
        End Function
        
        ''' <summary>
        ''' Copies the same four members as the synchronous form; the task yields the response
        ''' rather than the string.
        ''' </summary>
        Public Function igualarPrimaAsync(ByVal idtoCotizacion As Decimal, ByVal primaIgualacion As Decimal, ByVal restaurarDescuento As Boolean, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.igualarPrimaResponse)
            Dim inValue As garnerex.EL.AfCotiza.igualarPrimaRequest = New garnerex.EL.AfCotiza.igualarPrimaRequest()
            inValue.idtoCotizacion = idtoCotizacion
            inValue.primaIgualacion = primaIgualacion
            inValue.restaurarDescuento = restaurarDescuento
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).igualarPrimaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements obtenerPromocionesTC. The caller's json is sent as set.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function obtenerPromocionesTC(ByVal request As garnerex.EL.AfCotiza.obtenerPromocionesTCRequest) As garnerex.EL.AfCotiza.obtenerPromocionesTCResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.obtenerPromocionesTC
            Return MyBase.Channel.obtenerPromocionesTC(request)
        End Function
        
        ''' <summary>
        ''' json passes through unchanged and the raw string result is returned.
        ''' </summary>
        Public Function obtenerPromocionesTC(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.obtenerPromocionesTCRequest = New garnerex.EL.AfCotiza.obtenerPromocionesTCRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.obtenerPromocionesTCResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).obtenerPromocionesTC(inValue)
            ' The raw string is returned; nothing here reads individual promotions out of it.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements obtenerPromocionesTCAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function obtenerPromocionesTCAsync(ByVal request As garnerex.EL.AfCotiza.obtenerPromocionesTCRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.obtenerPromocionesTCResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.obtenerPromocionesTCAsync
            Return MyBase.Channel.obtenerPromocionesTCAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets json and token like the synchronous form and returns the task unawaited.
        ''' </summary>
        Public Function obtenerPromocionesTCAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.obtenerPromocionesTCResponse)
            Dim inValue As garnerex.EL.AfCotiza.obtenerPromocionesTCRequest = New garnerex.EL.AfCotiza.obtenerPromocionesTCRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).obtenerPromocionesTCAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements imprimirAS360. It returns the whole response, and the bytes
        ''' are in its return member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function imprimirAS360(ByVal request As garnerex.EL.AfCotiza.imprimirAS360Request) As garnerex.EL.AfCotiza.imprimirAS360Response Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.imprimirAS360
            Return MyBase.Channel.imprimirAS360(request)
        End Function
        
        ''' <summary>
        ''' Returns bytes, subject to the same receive-size limit as the other print operations.
        ''' </summary>
        Public Function imprimirAS360(ByVal json As String, ByVal token As String) As Byte()
            Dim inValue As garnerex.EL.AfCotiza.imprimirAS360Request = New garnerex.EL.AfCotiza.imprimirAS360Request()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.imprimirAS360Response = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).imprimirAS360(inValue)
            ' The bytes are handed back without a copy, and Nothing if the response carries none.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements imprimirAS360Async.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function imprimirAS360Async(ByVal request As garnerex.EL.AfCotiza.imprimirAS360Request) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.imprimirAS360Response) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.imprimirAS360Async
            Return MyBase.Channel.imprimirAS360Async(request)
        End Function
        
        ''' <summary>
        ''' The document arrives in the response the task yields, and the caller reads it after
        ''' awaiting.
        ''' </summary>
        Public Function imprimirAS360Async(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.imprimirAS360Response)
            Dim inValue As garnerex.EL.AfCotiza.imprimirAS360Request = New garnerex.EL.AfCotiza.imprimirAS360Request()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).imprimirAS360Async(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements polizasCanceladas. The caller's object goes to the channel
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function polizasCanceladas(ByVal request As garnerex.EL.AfCotiza.polizasCanceladasRequest) As garnerex.EL.AfCotiza.polizasCanceladasResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.polizasCanceladas
            Return MyBase.Channel.polizasCanceladas(request)
        End Function
        
        ''' <summary>
        ''' tipoEjecutaJob is an Integer copied into the request unchanged; nothing here limits its
        ''' range.
        ''' </summary>
        Public Function polizasCanceladas(ByVal tipoEjecutaJob As Integer, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.polizasCanceladasRequest = New garnerex.EL.AfCotiza.polizasCanceladasRequest()
            inValue.tipoEjecutaJob = tipoEjecutaJob
            inValue.token = token
            ' Blocks until the reply. The string that comes back is returned without parsing.
            Dim retVal As garnerex.EL.AfCotiza.polizasCanceladasResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).polizasCanceladas(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements polizasCanceladasAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function polizasCanceladasAsync(ByVal request As garnerex.EL.AfCotiza.polizasCanceladasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.polizasCanceladasResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.polizasCanceladasAsync
            Return MyBase.Channel.polizasCanceladasAsync(request)
        End Function
        
        ''' <summary>
        ''' Copies tipoEjecutaJob and token exactly as the synchronous form does and returns the
        ''' channel task.
        ''' </summary>
        Public Function polizasCanceladasAsync(ByVal tipoEjecutaJob As Integer, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.polizasCanceladasResponse)
            Dim inValue As garnerex.EL.AfCotiza.polizasCanceladasRequest = New garnerex.EL.AfCotiza.polizasCanceladasRequest()
            inValue.tipoEjecutaJob = tipoEjecutaJob
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).polizasCanceladasAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements buscarPoliza. The flat overload below funnels its json
        ''' through here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function buscarPoliza(ByVal request As garnerex.EL.AfCotiza.buscarPolizaRequest) As garnerex.EL.AfCotiza.buscarPolizaResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.buscarPoliza
            Return MyBase.Channel.buscarPoliza(request)
        End Function
        
        ''' <summary>
        ''' The search criteria go as json; a misspelled field compiles fine and shows up only in
        ''' the result.
        ''' </summary>
        Public Function buscarPoliza(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.buscarPolizaRequest = New garnerex.EL.AfCotiza.buscarPolizaRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.buscarPolizaResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).buscarPoliza(inValue)
            ' A search with no match and one with matches both come back as a string; nothing here
            ' raises an error for an empty result.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements buscarPolizaAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function buscarPolizaAsync(ByVal request As garnerex.EL.AfCotiza.buscarPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.buscarPolizaResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.buscarPolizaAsync
            Return MyBase.Channel.buscarPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds its own request per call and returns the task without awaiting it.
        ''' </summary>
        Public Function buscarPolizaAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.buscarPolizaResponse)
            Dim inValue As garnerex.EL.AfCotiza.buscarPolizaRequest = New garnerex.EL.AfCotiza.buscarPolizaRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).buscarPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements obtenerPolizasCanceladasVitro. The caller's json is
        ''' forwarded unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function obtenerPolizasCanceladasVitro(ByVal request As garnerex.EL.AfCotiza.obtenerPolizasCanceladasVitroRequest) As garnerex.EL.AfCotiza.obtenerPolizasCanceladasVitroResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.obtenerPolizasCanceladasVitro
            Return MyBase.Channel.obtenerPolizasCanceladasVitro(request)
        End Function
        
        ''' <summary>
        ''' json is sent unchanged and the raw string comes back.
        ''' </summary>
        Public Function obtenerPolizasCanceladasVitro(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.obtenerPolizasCanceladasVitroRequest = New garnerex.EL.AfCotiza.obtenerPolizasCanceladasVitroRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.obtenerPolizasCanceladasVitroResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).obtenerPolizasCanceladasVitro(inValue)
            ' The string is returned as received, and Nothing if the response leaves it unset.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements obtenerPolizasCanceladasVitroAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function obtenerPolizasCanceladasVitroAsync(ByVal request As garnerex.EL.AfCotiza.obtenerPolizasCanceladasVitroRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.obtenerPolizasCanceladasVitroResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.obtenerPolizasCanceladasVitroAsync
            Return MyBase.Channel.obtenerPolizasCanceladasVitroAsync(request)
        End Function
        
        ''' <summary>
        ''' Same two members as the synchronous form, copied into a fresh request and returned
        ''' unawaited.
        ''' </summary>
        Public Function obtenerPolizasCanceladasVitroAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.obtenerPolizasCanceladasVitroResponse)
            Dim inValue As garnerex.EL.AfCotiza.obtenerPolizasCanceladasVitroRequest = New garnerex.EL.AfCotiza.obtenerPolizasCanceladasVitroRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).obtenerPolizasCanceladasVitroAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements emisionAutoExpedible. The flat overload below passes
        ''' through it, so both routes share this channel call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emisionAutoExpedible(ByVal request As garnerex.EL.AfCotiza.emisionAutoExpedibleRequest) As garnerex.EL.AfCotiza.emisionAutoExpedibleResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emisionAutoExpedible
            Return MyBase.Channel.emisionAutoExpedible(request)
        End Function
        
        ''' <summary>
        ''' json-based issuing call. As with emitirPoliza, a timeout leaves the outcome unknown to
        ''' the caller.
        ''' </summary>
        Public Function emisionAutoExpedible(ByVal json As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.emisionAutoExpedibleRequest = New garnerex.EL.AfCotiza.emisionAutoExpedibleRequest()
            inValue.json = json
            inValue.token = token
            Dim retVal As garnerex.EL.AfCotiza.emisionAutoExpedibleResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emisionAutoExpedible(inValue)
            ' A communication failure during the call above faults this client, and it must be
            ' aborted and replaced before another call.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements emisionAutoExpedibleAsync. There is no try
        ''' block, so a failure surfaces from the task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function emisionAutoExpedibleAsync(ByVal request As garnerex.EL.AfCotiza.emisionAutoExpedibleRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emisionAutoExpedibleResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.emisionAutoExpedibleAsync
            Return MyBase.Channel.emisionAutoExpedibleAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets json and token exactly as the synchronous form does and returns the channel task
        ''' unawaited.
        ''' </summary>
        Public Function emisionAutoExpedibleAsync(ByVal json As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.emisionAutoExpedibleResponse)
            Dim inValue As garnerex.EL.AfCotiza.emisionAutoExpedibleRequest = New garnerex.EL.AfCotiza.emisionAutoExpedibleRequest()
            inValue.json = json
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).emisionAutoExpedibleAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form that implements getLocationByCP. The postal code travels as text inside it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getLocationByCP(ByVal request As garnerex.EL.AfCotiza.getLocationByCPRequest) As garnerex.EL.AfCotiza.getLocationByCPResponse Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getLocationByCP
            Return MyBase.Channel.getLocationByCP(request)
        End Function
        
        ''' <summary>
        ''' codigoPostal is a String, as in getMunicipioByCP; keep it as text so leading zeros
        ''' survive.
        ''' </summary>
        Public Function getLocationByCP(ByVal codigoPostal As String, ByVal token As String) As String
            Dim inValue As garnerex.EL.AfCotiza.getLocationByCPRequest = New garnerex.EL.AfCotiza.getLocationByCPRequest()
            inValue.codigoPostal = codigoPostal
            inValue.token = token
            ' Goes through the interface to the request form above; a SOAP fault throws here
            ' before the return member is read.
            Dim retVal As garnerex.EL.AfCotiza.getLocationByCPResponse = CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getLocationByCP(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Task-based request form that implements getLocationByCPAsync. It hands the caller's
        ''' object to the channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getLocationByCPAsync(ByVal request As garnerex.EL.AfCotiza.getLocationByCPRequest) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getLocationByCPResponse) Implements garnerex.EL.AfCotiza.CotizacionAutoIndividual.getLocationByCPAsync
            Return MyBase.Channel.getLocationByCPAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the whole getLocationByCPResponse, so the caller reads the return member
        ''' after awaiting.
        ''' </summary>
        Public Function getLocationByCPAsync(ByVal codigoPostal As String, ByVal token As String) As System.Threading.Tasks.Task(Of garnerex.EL.AfCotiza.getLocationByCPResponse)
            ' A fresh request per call, so concurrent lookups on one client never share request
            ' fields.
            Dim inValue As garnerex.EL.AfCotiza.getLocationByCPRequest = New garnerex.EL.AfCotiza.getLocationByCPRequest()
            inValue.codigoPostal = codigoPostal
            inValue.token = token
            Return CType(Me,garnerex.EL.AfCotiza.CotizacionAutoIndividual).getLocationByCPAsync(inValue)
        End Function
    End Class
End Namespace
