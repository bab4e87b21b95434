' Calls a remote SOAP service through WCF and exposes every operation of the ServiceSoap contract
' as four methods: a synchronous and a task-returning method, each in a request-object form and a
' flat-parameter form. The request-object forms implement the interface and hand the message
' straight to the channel. ClientBase builds that channel from the constructor's binding and
' address and opens it on the first call. The flat forms build a new request and body, copy each
' argument into a body field, and dispatch through the ServiceSoap interface back to the
' request-object form. Synchronous flat forms return only the result field of the response body,
' while task-returning flat forms return the whole response. All calls on one instance share that
' single channel, so its open, closed or faulted state carries from one operation to the next.
Namespace anaCotiza
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class ServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.anaCotiza.ServiceSoap)
        Implements garnerex.EL.anaCotiza.ServiceSoap
        
        ''' <summary>
        ''' Takes binding and address from the client endpoint declared for the ServiceSoap contract
        ''' in the application configuration file. No fields are declared in this class, so all
        ''' connection state lives in ClientBase. Constructing the client does not contact the
        ''' server; the first operation call opens the channel.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the configuration endpoint whose name equals endpointConfigurationName, which lets
        ''' one application keep several endpoints for this contract side by side; a name that
        ''' matches no configured endpoint makes the base constructor throw.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the binding and behaviours of the named configuration endpoint but sends to
        ''' remoteAddress instead of the configured address, so one configuration entry can point at
        ''' different servers. The string is turned into a URI, so a malformed value fails at
        ''' construction rather than at the first call.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same endpoint selection as the string overload, but the address arrives as an
        ''' EndpointAddress, which can carry an endpoint identity and address headers in addition to
        ''' the URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the endpoint purely from code: this Binding and EndpointAddress are used as given
        ''' and no configuration endpoint is consulted, so timeouts, message size limits and
        ''' security settings all come from the Binding object the caller passes.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Implementation of the contract's Transaccion member. It passes the caller's
        ''' TransaccionRequest unchanged to the channel, which serializes it, sends it and blocks
        ''' the calling thread until the reply arrives or the binding's send timeout expires. The
        ''' EditorBrowsable Advanced marking lets editors that filter advanced members leave this
        ''' overload out of completion lists, steering callers to the flat form.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Transaccion(ByVal request As garnerex.EL.anaCotiza.TransaccionRequest) As garnerex.EL.anaCotiza.TransaccionResponse Implements garnerex.EL.anaCotiza.ServiceSoap.Transaccion
            ' Reading Channel creates the proxy on first use, and the first call opens the client.
            ' If an exchange fails with a communication error, the channel becomes faulted, and
            ' every later call on this same instance then fails until a new client is constructed.
            Return MyBase.Channel.Transaccion(request)
        End Function
        
        ''' <summary>
        ''' Flat form of Transaccion, the one operation here that sends no Negocio. It posts an XML
        ''' element and a TipoTransaccion value together with Usuario and Clave, and returns the
        ''' string result.
        ''' </summary>
        Public Function Transaccion(ByVal XML As System.Xml.Linq.XElement, ByVal Tipo As garnerex.EL.anaCotiza.TipoTransaccion, ByVal Usuario As String, ByVal Clave As String) As String
            ' A new request and a new body are created on each call, so two calls running at once
            ' never share a message object.
            Dim inValue As garnerex.EL.anaCotiza.TransaccionRequest = New garnerex.EL.anaCotiza.TransaccionRequest()
            inValue.Body = New garnerex.EL.anaCotiza.TransaccionRequestBody()
            inValue.Body.XML = XML
            inValue.Body.Tipo = Tipo
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            ' The cast routes the call through the ServiceSoap interface member, which the
            ' request-typed Transaccion above implements, so the message takes the same channel
            ' path as a direct request-object call.
            Dim retVal As garnerex.EL.anaCotiza.TransaccionResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).Transaccion(inValue)
            ' The response body is read without a check, so a reply whose Body is Nothing raises
            ' NullReferenceException here instead of returning Nothing.
            Return retVal.Body.TransaccionResult
        End Function
        
        ''' <summary>
        ''' Task-based implementation of the contract member. The channel returns a task that
        ''' completes with the TransaccionResponse or ends faulted with the communication exception,
        ''' leaving the calling thread free while the exchange runs. No cancellation token is
        ''' accepted; only the binding's timeouts bound the wait.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TransaccionAsync(ByVal request As garnerex.EL.anaCotiza.TransaccionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.TransaccionResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.TransaccionAsync
            Return MyBase.Channel.TransaccionAsync(request)
        End Function
        
        ''' <summary>
        ''' Same body construction as the synchronous flat form, but the task yields the whole
        ''' TransaccionResponse rather than its string. After awaiting, the caller reads
        ''' Body.TransaccionResult itself, so code switching between the two forms has to add or
        ''' drop that unwrapping step.
        ''' </summary>
        Public Function TransaccionAsync(ByVal XML As System.Xml.Linq.XElement, ByVal Tipo As garnerex.EL.anaCotiza.TipoTransaccion, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.TransaccionResponse)
            Dim inValue As garnerex.EL.anaCotiza.TransaccionRequest = New garnerex.EL.anaCotiza.TransaccionRequest()
            inValue.Body = New garnerex.EL.anaCotiza.TransaccionRequestBody()
            inValue.Body.XML = XML
            inValue.Body.Tipo = Tipo
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            ' By this point every argument has been copied into the body, so reassigning the
            ' caller's variables after this call does not change what is sent.
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).TransaccionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of Modelo. A caller that already holds a ModeloRequest, for
        ''' example one built once and sent again, uses this form and gets the full ModeloResponse
        ''' back instead of only the string.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Modelo(ByVal request As garnerex.EL.anaCotiza.ModeloRequest) As garnerex.EL.anaCotiza.ModeloResponse Implements garnerex.EL.anaCotiza.ServiceSoap.Modelo
            Return MyBase.Channel.Modelo(request)
        End Function
        
        ''' <summary>
        ''' Sends Negocio with Usuario and Clave. For example, Modelo(7, u, c) yields a body with
        ''' Negocio = 7 and the two strings as given. The method returns ModeloResult as an unparsed
        ''' string whose format is set by the service.
        ''' </summary>
        Public Function Modelo(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.ModeloRequest = New garnerex.EL.anaCotiza.ModeloRequest()
            inValue.Body = New garnerex.EL.anaCotiza.ModeloRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            ' Blocks until the reply arrives. No error handling exists in this method, so a fault
            ' or communication exception from the channel propagates straight to the caller.
            Dim retVal As garnerex.EL.anaCotiza.ModeloResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).Modelo(inValue)
            Return retVal.Body.ModeloResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ModeloAsync(ByVal request As garnerex.EL.anaCotiza.ModeloRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.ModeloResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.ModeloAsync
            Return MyBase.Channel.ModeloAsync(request)
        End Function
        
        ''' <summary>
        ''' Task-returning flat form of Modelo. The awaited value is a ModeloResponse, so the string
        ''' lives at Body.ModeloResult, the same field the synchronous form returns directly.
        ''' </summary>
        Public Function ModeloAsync(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.ModeloResponse)
            Dim inValue As garnerex.EL.anaCotiza.ModeloRequest = New garnerex.EL.anaCotiza.ModeloRequest()
            inValue.Body = New garnerex.EL.anaCotiza.ModeloRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).ModeloAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation for Categoria. Its request has the same Negocio, Usuario and
        ''' Clave shape as Modelo, EDOS, Vigencia and several other lookups in this class.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Categoria(ByVal request As garnerex.EL.anaCotiza.CategoriaRequest) As garnerex.EL.anaCotiza.CategoriaResponse Implements garnerex.EL.anaCotiza.ServiceSoap.Categoria
            Return MyBase.Channel.Categoria(request)
        End Function
        
        ''' <summary>
        ''' Categoria(3, u, c) sends Negocio = 3 and returns CategoriaResult as the service sent it.
        ''' A result of Nothing is passed through to the caller without any check here.
        ''' </summary>
        Public Function Categoria(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.CategoriaRequest = New garnerex.EL.anaCotiza.CategoriaRequest()
            inValue.Body = New garnerex.EL.anaCotiza.CategoriaRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.CategoriaResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).Categoria(inValue)
            Return retVal.Body.CategoriaResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CategoriaAsync(ByVal request As garnerex.EL.anaCotiza.CategoriaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.CategoriaResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.CategoriaAsync
            Return MyBase.Channel.CategoriaAsync(request)
        End Function
        
        ''' <summary>
        ''' Mirrors the synchronous Categoria body exactly. Only the return shape differs: a task of
        ''' CategoriaResponse, from which Body.CategoriaResult must be read after awaiting.
        ''' </summary>
        Public Function CategoriaAsync(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.CategoriaResponse)
            Dim inValue As garnerex.EL.anaCotiza.CategoriaRequest = New garnerex.EL.anaCotiza.CategoriaRequest()
            inValue.Body = New garnerex.EL.anaCotiza.CategoriaRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).CategoriaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of DelMun. Its request carries an Estado besides the Negocio,
        ''' Usuario and Clave fields shared by the other lookups.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DelMun(ByVal request As garnerex.EL.anaCotiza.DelMunRequest) As garnerex.EL.anaCotiza.DelMunResponse Implements garnerex.EL.anaCotiza.ServiceSoap.DelMun
            Return MyBase.Channel.DelMun(request)
        End Function
        
        ''' <summary>
        ''' Argument order is Negocio, then Estado: DelMun(7, 15, u, c) sends Negocio = 7 and Estado
        ''' = 15. Estado is an Integer here but a Long in CodigoPostal and Colonia. A value taken
        ''' from those calls therefore needs a narrowing conversion to be passed here, and that
        ''' conversion throws OverflowException if the value exceeds the Integer range.
        ''' </summary>
        Public Function DelMun(ByVal Negocio As Long, ByVal Estado As Integer, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.DelMunRequest = New garnerex.EL.anaCotiza.DelMunRequest()
            inValue.Body = New garnerex.EL.anaCotiza.DelMunRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Estado = Estado
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.DelMunResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).DelMun(inValue)
            Return retVal.Body.DelMunResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DelMunAsync(ByVal request As garnerex.EL.anaCotiza.DelMunRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.DelMunResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.DelMunAsync
            Return MyBase.Channel.DelMunAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of DelMun, copying Negocio and Estado in the same order as the synchronous
        ''' form. The awaited DelMunResponse holds the string at Body.DelMunResult.
        ''' </summary>
        Public Function DelMunAsync(ByVal Negocio As Long, ByVal Estado As Integer, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.DelMunResponse)
            Dim inValue As garnerex.EL.anaCotiza.DelMunRequest = New garnerex.EL.anaCotiza.DelMunRequest()
            inValue.Body = New garnerex.EL.anaCotiza.DelMunRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Estado = Estado
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).DelMunAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of EDOS, forwarding the EDOSRequest to the channel without
        ''' inspecting or altering it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EDOS(ByVal request As garnerex.EL.anaCotiza.EDOSRequest) As garnerex.EL.anaCotiza.EDOSResponse Implements garnerex.EL.anaCotiza.ServiceSoap.EDOS
            Return MyBase.Channel.EDOS(request)
        End Function
        
        ''' <summary>
        ''' Takes only Negocio, Usuario and Clave. EDOS(7, u, c) sends Negocio = 7 and returns
        ''' EDOSResult in whatever format the service uses.
        ''' </summary>
        Public Function EDOS(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.EDOSRequest = New garnerex.EL.anaCotiza.EDOSRequest()
            inValue.Body = New garnerex.EL.anaCotiza.EDOSRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.EDOSResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).EDOS(inValue)
            Return retVal.Body.EDOSResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EDOSAsync(ByVal request As garnerex.EL.anaCotiza.EDOSRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.EDOSResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.EDOSAsync
            Return MyBase.Channel.EDOSAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of EDOS. The caller awaits an EDOSResponse and unwraps Body.EDOSResult itself.
        ''' </summary>
        Public Function EDOSAsync(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.EDOSResponse)
            Dim inValue As garnerex.EL.anaCotiza.EDOSRequest = New garnerex.EL.anaCotiza.EDOSRequest()
            inValue.Body = New garnerex.EL.anaCotiza.EDOSRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).EDOSAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of Marca. Its request body carries Modelo and Categoria as
        ''' Integers next to Negocio.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Marca(ByVal request As garnerex.EL.anaCotiza.MarcaRequest) As garnerex.EL.anaCotiza.MarcaResponse Implements garnerex.EL.anaCotiza.ServiceSoap.Marca
            Return MyBase.Channel.Marca(request)
        End Function
        
        ''' <summary>
        ''' Parameters map by position: Marca(7, 12, 3, u, c) sets Negocio = 7, Modelo = 12 and
        ''' Categoria = 3. Inside this method, the parameters Modelo and Categoria hide the class's
        ''' Modelo and Categoria methods, so calling those operations from here would need Me. in
        ''' front.
        ''' </summary>
        Public Function Marca(ByVal Negocio As Long, ByVal Modelo As Integer, ByVal Categoria As Integer, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.MarcaRequest = New garnerex.EL.anaCotiza.MarcaRequest()
            inValue.Body = New garnerex.EL.anaCotiza.MarcaRequestBody()
            inValue.Body.Negocio = Negocio
            ' Body.Modelo is a member access on the body, so it names the body field; the
            ' right-hand Modelo is the Integer parameter, not the method of the same name.
            inValue.Body.Modelo = Modelo
            inValue.Body.Categoria = Categoria
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.MarcaResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).Marca(inValue)
            Return retVal.Body.MarcaResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function MarcaAsync(ByVal request As garnerex.EL.anaCotiza.MarcaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.MarcaResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.MarcaAsync
            Return MyBase.Channel.MarcaAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of Marca with the same positional mapping. The awaited MarcaResponse carries
        ''' the string at Body.MarcaResult.
        ''' </summary>
        Public Function MarcaAsync(ByVal Negocio As Long, ByVal Modelo As Integer, ByVal Categoria As Integer, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.MarcaResponse)
            Dim inValue As garnerex.EL.anaCotiza.MarcaRequest = New garnerex.EL.anaCotiza.MarcaRequest()
            inValue.Body = New garnerex.EL.anaCotiza.MarcaRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Modelo = Modelo
            inValue.Body.Categoria = Categoria
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).MarcaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of SubMarca, which narrows the earlier Marca lookup by sending
        ''' the chosen Marca back as a String.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SubMarca(ByVal request As garnerex.EL.anaCotiza.SubMarcaRequest) As garnerex.EL.anaCotiza.SubMarcaResponse Implements garnerex.EL.anaCotiza.ServiceSoap.SubMarca
            Return MyBase.Channel.SubMarca(request)
        End Function
        
        ''' <summary>
        ''' Order is Negocio, Marca, Modelo, Categoria: SubMarca(7, "ABC", 12, 3, u, c) sets Negocio
        ''' = 7, Marca = "ABC", Modelo = 12 and Categoria = 3. Here the parameter Marca hides the
        ''' Marca method, just as Modelo and Categoria hide theirs.
        ''' </summary>
        Public Function SubMarca(ByVal Negocio As Long, ByVal Marca As String, ByVal Modelo As Integer, ByVal Categoria As Integer, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.SubMarcaRequest = New garnerex.EL.anaCotiza.SubMarcaRequest()
            inValue.Body = New garnerex.EL.anaCotiza.SubMarcaRequestBody()
            inValue.Body.Negocio = Negocio
            ' Marca is copied into the body as given; no trimming or case change happens on this
            ' side.
            inValue.Body.Marca = Marca
            inValue.Body.Modelo = Modelo
            inValue.Body.Categoria = Categoria
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.SubMarcaResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).SubMarca(inValue)
            Return retVal.Body.SubMarcaResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SubMarcaAsync(ByVal request As garnerex.EL.anaCotiza.SubMarcaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.SubMarcaResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.SubMarcaAsync
            Return MyBase.Channel.SubMarcaAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of SubMarca with identical field mapping. Callers unwrap Body.SubMarcaResult
        ''' from the awaited response.
        ''' </summary>
        Public Function SubMarcaAsync(ByVal Negocio As Long, ByVal Marca As String, ByVal Modelo As Integer, ByVal Categoria As Integer, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.SubMarcaResponse)
            Dim inValue As garnerex.EL.anaCotiza.SubMarcaRequest = New garnerex.EL.anaCotiza.SubMarcaRequest()
            inValue.Body = New garnerex.EL.anaCotiza.SubMarcaRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Marca = Marca
            inValue.Body.Modelo = Modelo
            inValue.Body.Categoria = Categoria
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).SubMarcaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of Vehiculo, whose request combines a String Marca, a Long
        ''' Submarca and an Integer Modelo.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Vehiculo(ByVal request As garnerex.EL.anaCotiza.VehiculoRequest) As garnerex.EL.anaCotiza.VehiculoResponse Implements garnerex.EL.anaCotiza.ServiceSoap.Vehiculo
            Return MyBase.Channel.Vehiculo(request)
        End Function
        
        ''' <summary>
        ''' Vehiculo(7, "ABC", 40, 12, u, c) sends Negocio = 7, Marca = "ABC", Submarca = 40 and
        ''' Modelo = 12. Visual Basic names are case-insensitive, so inside this method the
        ''' parameter Submarca hides the SubMarca method as well as Marca and Modelo hiding theirs.
        ''' </summary>
        Public Function Vehiculo(ByVal Negocio As Long, ByVal Marca As String, ByVal Submarca As Long, ByVal Modelo As Integer, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.VehiculoRequest = New garnerex.EL.anaCotiza.VehiculoRequest()
            inValue.Body = New garnerex.EL.anaCotiza.VehiculoRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Marca = Marca
            ' Submarca is a Long, so an Integer identifier widens into it without a cast; a value
            ' wider than Long cannot be sent through this overload.
            inValue.Body.Submarca = Submarca
            inValue.Body.Modelo = Modelo
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.VehiculoResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).Vehiculo(inValue)
            Return retVal.Body.VehiculoResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function VehiculoAsync(ByVal request As garnerex.EL.anaCotiza.VehiculoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.VehiculoResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.VehiculoAsync
            Return MyBase.Channel.VehiculoAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of Vehiculo, sending the same four lookup values. The caller reads
        ''' Body.VehiculoResult from the awaited VehiculoResponse.
        ''' </summary>
        Public Function VehiculoAsync(ByVal Negocio As Long, ByVal Marca As String, ByVal Submarca As Long, ByVal Modelo As Integer, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.VehiculoResponse)
            Dim inValue As garnerex.EL.anaCotiza.VehiculoRequest = New garnerex.EL.anaCotiza.VehiculoRequest()
            inValue.Body = New garnerex.EL.anaCotiza.VehiculoRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Marca = Marca
            inValue.Body.Submarca = Submarca
            inValue.Body.Modelo = Modelo
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).VehiculoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of Vigencia, forwarding the request object as is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Vigencia(ByVal request As garnerex.EL.anaCotiza.VigenciaRequest) As garnerex.EL.anaCotiza.VigenciaResponse Implements garnerex.EL.anaCotiza.ServiceSoap.Vigencia
            Return MyBase.Channel.Vigencia(request)
        End Function
        
        ''' <summary>
        ''' Each call makes one round trip. Nothing in this class stores results, so a caller that
        ''' needs the same Vigencia answer repeatedly must keep the returned string itself.
        ''' </summary>
        Public Function Vigencia(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.VigenciaRequest = New garnerex.EL.anaCotiza.VigenciaRequest()
            inValue.Body = New garnerex.EL.anaCotiza.VigenciaRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.VigenciaResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).Vigencia(inValue)
            Return retVal.Body.VigenciaResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function VigenciaAsync(ByVal request As garnerex.EL.anaCotiza.VigenciaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.VigenciaResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.VigenciaAsync
            Return MyBase.Channel.VigenciaAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of Vigencia; the string is at Body.VigenciaResult once the task completes.
        ''' </summary>
        Public Function VigenciaAsync(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.VigenciaResponse)
            Dim inValue As garnerex.EL.anaCotiza.VigenciaRequest = New garnerex.EL.anaCotiza.VigenciaRequest()
            inValue.Body = New garnerex.EL.anaCotiza.VigenciaRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).VigenciaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of FormaPago, forwarding the request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function FormaPago(ByVal request As garnerex.EL.anaCotiza.FormaPagoRequest) As garnerex.EL.anaCotiza.FormaPagoResponse Implements garnerex.EL.anaCotiza.ServiceSoap.FormaPago
            Return MyBase.Channel.FormaPago(request)
        End Function
        
        ''' <summary>
        ''' Usuario and Clave are supplied by the caller on every call and placed in the message
        ''' body next to Negocio. The client instance keeps no copy of them between calls.
        ''' </summary>
        Public Function FormaPago(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.FormaPagoRequest = New garnerex.EL.anaCotiza.FormaPagoRequest()
            inValue.Body = New garnerex.EL.anaCotiza.FormaPagoRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.FormaPagoResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).FormaPago(inValue)
            Return retVal.Body.FormaPagoResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function FormaPagoAsync(ByVal request As garnerex.EL.anaCotiza.FormaPagoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.FormaPagoResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.FormaPagoAsync
            Return MyBase.Channel.FormaPagoAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of FormaPago returning the whole FormaPagoResponse.
        ''' </summary>
        Public Function FormaPagoAsync(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.FormaPagoResponse)
            Dim inValue As garnerex.EL.anaCotiza.FormaPagoRequest = New garnerex.EL.anaCotiza.FormaPagoRequest()
            inValue.Body = New garnerex.EL.anaCotiza.FormaPagoRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).FormaPagoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of TipoPersona.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TipoPersona(ByVal request As garnerex.EL.anaCotiza.TipoPersonaRequest) As garnerex.EL.anaCotiza.TipoPersonaResponse Implements garnerex.EL.anaCotiza.ServiceSoap.TipoPersona
            Return MyBase.Channel.TipoPersona(request)
        End Function
        
        ''' <summary>
        ''' The synchronous form holds the calling thread for the whole round trip; TipoPersonaAsync
        ''' below sends the same body without blocking.
        ''' </summary>
        Public Function TipoPersona(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.TipoPersonaRequest = New garnerex.EL.anaCotiza.TipoPersonaRequest()
            inValue.Body = New garnerex.EL.anaCotiza.TipoPersonaRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.TipoPersonaResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).TipoPersona(inValue)
            Return retVal.Body.TipoPersonaResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TipoPersonaAsync(ByVal request As garnerex.EL.anaCotiza.TipoPersonaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.TipoPersonaResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.TipoPersonaAsync
            Return MyBase.Channel.TipoPersonaAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of TipoPersona; the awaited response exposes Body.TipoPersonaResult.
        ''' </summary>
        Public Function TipoPersonaAsync(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.TipoPersonaResponse)
            Dim inValue As garnerex.EL.anaCotiza.TipoPersonaRequest = New garnerex.EL.anaCotiza.TipoPersonaRequest()
            inValue.Body = New garnerex.EL.anaCotiza.TipoPersonaRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).TipoPersonaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of Nacionalidad.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Nacionalidad(ByVal request As garnerex.EL.anaCotiza.NacionalidadRequest) As garnerex.EL.anaCotiza.NacionalidadResponse Implements garnerex.EL.anaCotiza.ServiceSoap.Nacionalidad
            Return MyBase.Channel.Nacionalidad(request)
        End Function
        
        ''' <summary>
        ''' Returns NacionalidadResult exactly as the response body holds it; turning that string
        ''' into rows or objects is left to callers.
        ''' </summary>
        Public Function Nacionalidad(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.NacionalidadRequest = New garnerex.EL.anaCotiza.NacionalidadRequest()
            inValue.Body = New garnerex.EL.anaCotiza.NacionalidadRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.NacionalidadResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).Nacionalidad(inValue)
            Return retVal.Body.NacionalidadResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function NacionalidadAsync(ByVal request As garnerex.EL.anaCotiza.NacionalidadRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.NacionalidadResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.NacionalidadAsync
            Return MyBase.Channel.NacionalidadAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of Nacionalidad, with the same body fields as the synchronous form.
        ''' </summary>
        Public Function NacionalidadAsync(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.NacionalidadResponse)
            Dim inValue As garnerex.EL.anaCotiza.NacionalidadRequest = New garnerex.EL.anaCotiza.NacionalidadRequest()
            inValue.Body = New garnerex.EL.anaCotiza.NacionalidadRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).NacionalidadAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of Identificacion.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Identificacion(ByVal request As garnerex.EL.anaCotiza.IdentificacionRequest) As garnerex.EL.anaCotiza.IdentificacionResponse Implements garnerex.EL.anaCotiza.ServiceSoap.Identificacion
            Return MyBase.Channel.Identificacion(request)
        End Function
        
        ''' <summary>
        ''' Negocio is a Long, so an Integer argument widens without a cast. Identificacion(2, u, c)
        ''' sends Negocio = 2 with the two strings unchanged.
        ''' </summary>
        Public Function Identificacion(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.IdentificacionRequest = New garnerex.EL.anaCotiza.IdentificacionRequest()
            inValue.Body = New garnerex.EL.anaCotiza.IdentificacionRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.IdentificacionResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).Identificacion(inValue)
            Return retVal.Body.IdentificacionResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function IdentificacionAsync(ByVal request As garnerex.EL.anaCotiza.IdentificacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.IdentificacionResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.IdentificacionAsync
            Return MyBase.Channel.IdentificacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of Identificacion; Body.IdentificacionResult holds the string after awaiting.
        ''' </summary>
        Public Function IdentificacionAsync(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.IdentificacionResponse)
            Dim inValue As garnerex.EL.anaCotiza.IdentificacionRequest = New garnerex.EL.anaCotiza.IdentificacionRequest()
            inValue.Body = New garnerex.EL.anaCotiza.IdentificacionRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).IdentificacionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of Ocupacion.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Ocupacion(ByVal request As garnerex.EL.anaCotiza.OcupacionRequest) As garnerex.EL.anaCotiza.OcupacionResponse Implements garnerex.EL.anaCotiza.ServiceSoap.Ocupacion
            Return MyBase.Channel.Ocupacion(request)
        End Function
        
        ''' <summary>
        ''' A SOAP fault returned by the service reaches the caller as a FaultException thrown from
        ''' the interface call below, and the method returns nothing in that case.
        ''' </summary>
        Public Function Ocupacion(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.OcupacionRequest = New garnerex.EL.anaCotiza.OcupacionRequest()
            inValue.Body = New garnerex.EL.anaCotiza.OcupacionRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.OcupacionResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).Ocupacion(inValue)
            Return retVal.Body.OcupacionResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function OcupacionAsync(ByVal request As garnerex.EL.anaCotiza.OcupacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.OcupacionResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.OcupacionAsync
            Return MyBase.Channel.OcupacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of Ocupacion; a fault surfaces through the returned task instead.
        ''' </summary>
        Public Function OcupacionAsync(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.OcupacionResponse)
            Dim inValue As garnerex.EL.anaCotiza.OcupacionRequest = New garnerex.EL.anaCotiza.OcupacionRequest()
            inValue.Body = New garnerex.EL.anaCotiza.OcupacionRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).OcupacionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of Bancos.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Bancos(ByVal request As garnerex.EL.anaCotiza.BancosRequest) As garnerex.EL.anaCotiza.BancosResponse Implements garnerex.EL.anaCotiza.ServiceSoap.Bancos
            Return MyBase.Channel.Bancos(request)
        End Function
        
        ''' <summary>
        ''' Like the other flat lookups, Bancos has no optional parameters or defaults, so Negocio,
        ''' Usuario and Clave must all be supplied on each call.
        ''' </summary>
        Public Function Bancos(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.BancosRequest = New garnerex.EL.anaCotiza.BancosRequest()
            inValue.Body = New garnerex.EL.anaCotiza.BancosRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.BancosResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).Bancos(inValue)
            Return retVal.Body.BancosResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BancosAsync(ByVal request As garnerex.EL.anaCotiza.BancosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.BancosResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.BancosAsync
            Return MyBase.Channel.BancosAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of Bancos, returning the full BancosResponse.
        ''' </summary>
        Public Function BancosAsync(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.BancosResponse)
            Dim inValue As garnerex.EL.anaCotiza.BancosRequest = New garnerex.EL.anaCotiza.BancosRequest()
            inValue.Body = New garnerex.EL.anaCotiza.BancosRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).BancosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of the Color operation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Color(ByVal request As garnerex.EL.anaCotiza.ColorRequest) As garnerex.EL.anaCotiza.ColorResponse Implements garnerex.EL.anaCotiza.ServiceSoap.Color
            Return MyBase.Channel.Color(request)
        End Function
        
        ''' <summary>
        ''' Color(7, u, c) sends Negocio = 7 and returns ColorResult unparsed.
        ''' </summary>
        Public Function Color(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.ColorRequest = New garnerex.EL.anaCotiza.ColorRequest()
            inValue.Body = New garnerex.EL.anaCotiza.ColorRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.ColorResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).Color(inValue)
            Return retVal.Body.ColorResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ColorAsync(ByVal request As garnerex.EL.anaCotiza.ColorRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.ColorResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.ColorAsync
            Return MyBase.Channel.ColorAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of Color; the string sits at Body.ColorResult.
        ''' </summary>
        Public Function ColorAsync(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.ColorResponse)
            Dim inValue As garnerex.EL.anaCotiza.ColorRequest = New garnerex.EL.anaCotiza.ColorRequest()
            inValue.Body = New garnerex.EL.anaCotiza.ColorRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).ColorAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of CodigoPostal, whose request places Estado and Ciudad ahead of
        ''' Negocio.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CodigoPostal(ByVal request As garnerex.EL.anaCotiza.CodigoPostalRequest) As garnerex.EL.anaCotiza.CodigoPostalResponse Implements garnerex.EL.anaCotiza.ServiceSoap.CodigoPostal
            Return MyBase.Channel.CodigoPostal(request)
        End Function
        
        ''' <summary>
        ''' Unlike the other lookups, Negocio comes third: CodigoPostal(5, 12, 7, u, c) sends Estado
        ''' = 5, Ciudad = 12 and Negocio = 7. All three are Long, so swapping them at a call site
        ''' compiles silently and only the service's answer shows it; named arguments such as
        ''' Negocio:=7 avoid that.
        ''' </summary>
        Public Function CodigoPostal(ByVal Estado As Long, ByVal Ciudad As Long, ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.CodigoPostalRequest = New garnerex.EL.anaCotiza.CodigoPostalRequest()
            inValue.Body = New garnerex.EL.anaCotiza.CodigoPostalRequestBody()
            inValue.Body.Estado = Estado
            inValue.Body.Ciudad = Ciudad
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.CodigoPostalResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).CodigoPostal(inValue)
            Return retVal.Body.CodigoPostalResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CodigoPostalAsync(ByVal request As garnerex.EL.anaCotiza.CodigoPostalRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.CodigoPostalResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.CodigoPostalAsync
            Return MyBase.Channel.CodigoPostalAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of CodigoPostal with the same Estado, Ciudad, Negocio order, so the same care
        ''' with positional arguments applies.
        ''' </summary>
        Public Function CodigoPostalAsync(ByVal Estado As Long, ByVal Ciudad As Long, ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.CodigoPostalResponse)
            Dim inValue As garnerex.EL.anaCotiza.CodigoPostalRequest = New garnerex.EL.anaCotiza.CodigoPostalRequest()
            inValue.Body = New garnerex.EL.anaCotiza.CodigoPostalRequestBody()
            inValue.Body.Estado = Estado
            inValue.Body.Ciudad = Ciudad
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).CodigoPostalAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Colonia(ByVal request As garnerex.EL.anaCotiza.ColoniaRequest) As garnerex.EL.anaCotiza.ColoniaResponse Implements garnerex.EL.anaCotiza.ServiceSoap.Colonia
            Return MyBase.Channel.Colonia(request)
        End Function
        
        ''' <summary>
        ''' Same order as CodigoPostal with CP inserted before Negocio: Colonia(5, 12, "123", 7, u,
        ''' c) sends Estado = 5, Ciudad = 12, CP = "123" and Negocio = 7. CP is a String, so any
        ''' leading zeros in it are kept exactly as typed.
        ''' </summary>
        Public Function Colonia(ByVal Estado As Long, ByVal Ciudad As Long, ByVal CP As String, ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.ColoniaRequest = New garnerex.EL.anaCotiza.ColoniaRequest()
            inValue.Body = New garnerex.EL.anaCotiza.ColoniaRequestBody()
            inValue.Body.Estado = Estado
            inValue.Body.Ciudad = Ciudad
            inValue.Body.CP = CP
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.ColoniaResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).Colonia(inValue)
            Return retVal.Body.ColoniaResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ColoniaAsync(ByVal request As garnerex.EL.anaCotiza.ColoniaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.ColoniaResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.ColoniaAsync
            Return MyBase.Channel.ColoniaAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of Colonia, copying all six arguments in the same order. The caller unwraps
        ''' Body.ColoniaResult.
        ''' </summary>
        Public Function ColoniaAsync(ByVal Estado As Long, ByVal Ciudad As Long, ByVal CP As String, ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.ColoniaResponse)
            Dim inValue As garnerex.EL.anaCotiza.ColoniaRequest = New garnerex.EL.anaCotiza.ColoniaRequest()
            inValue.Body = New garnerex.EL.anaCotiza.ColoniaRequestBody()
            inValue.Body.Estado = Estado
            inValue.Body.Ciudad = Ciudad
            inValue.Body.CP = CP
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).ColoniaAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ValidaSerie(ByVal request As garnerex.EL.anaCotiza.ValidaSerieRequest) As garnerex.EL.anaCotiza.ValidaSerieResponse Implements garnerex.EL.anaCotiza.ServiceSoap.ValidaSerie
            Return MyBase.Channel.ValidaSerie(request)
        End Function
        
        ''' <summary>
        ''' Serie is copied into the body as given. No trimming, case change or length check happens
        ''' on this side, so any normalising must be done by the caller or the service; the verdict
        ''' comes back as the ValidaSerieResult string.
        ''' </summary>
        Public Function ValidaSerie(ByVal Negocio As Long, ByVal Serie As String, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.ValidaSerieRequest = New garnerex.EL.anaCotiza.ValidaSerieRequest()
            inValue.Body = New garnerex.EL.anaCotiza.ValidaSerieRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Serie = Serie
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.ValidaSerieResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).ValidaSerie(inValue)
            Return retVal.Body.ValidaSerieResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ValidaSerieAsync(ByVal request As garnerex.EL.anaCotiza.ValidaSerieRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.ValidaSerieResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.ValidaSerieAsync
            Return MyBase.Channel.ValidaSerieAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of ValidaSerie; the awaited ValidaSerieResponse carries the verdict at
        ''' Body.ValidaSerieResult.
        ''' </summary>
        Public Function ValidaSerieAsync(ByVal Negocio As Long, ByVal Serie As String, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.ValidaSerieResponse)
            Dim inValue As garnerex.EL.anaCotiza.ValidaSerieRequest = New garnerex.EL.anaCotiza.ValidaSerieRequest()
            inValue.Body = New garnerex.EL.anaCotiza.ValidaSerieRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Serie = Serie
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).ValidaSerieAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GiroEmpresa(ByVal request As garnerex.EL.anaCotiza.GiroEmpresaRequest) As garnerex.EL.anaCotiza.GiroEmpresaResponse Implements garnerex.EL.anaCotiza.ServiceSoap.GiroEmpresa
            Return MyBase.Channel.GiroEmpresa(request)
        End Function
        
        ''' <summary>
        ''' GiroEmpresa(7, u, c) sends Negocio = 7 and returns GiroEmpresaResult; it uses the same
        ''' three-field body as Bancos or Color.
        ''' </summary>
        Public Function GiroEmpresa(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.GiroEmpresaRequest = New garnerex.EL.anaCotiza.GiroEmpresaRequest()
            inValue.Body = New garnerex.EL.anaCotiza.GiroEmpresaRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.GiroEmpresaResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).GiroEmpresa(inValue)
            Return retVal.Body.GiroEmpresaResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GiroEmpresaAsync(ByVal request As garnerex.EL.anaCotiza.GiroEmpresaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.GiroEmpresaResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.GiroEmpresaAsync
            Return MyBase.Channel.GiroEmpresaAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of GiroEmpresa, returning the whole response for the caller to unwrap.
        ''' </summary>
        Public Function GiroEmpresaAsync(ByVal Negocio As Long, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.GiroEmpresaResponse)
            Dim inValue As garnerex.EL.anaCotiza.GiroEmpresaRequest = New garnerex.EL.anaCotiza.GiroEmpresaRequest()
            inValue.Body = New garnerex.EL.anaCotiza.GiroEmpresaRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).GiroEmpresaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract implementation of CalculaValor. Its response carries an XElement rather than a
        ''' string.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CalculaValor(ByVal request As garnerex.EL.anaCotiza.CalculaValorRequest) As garnerex.EL.anaCotiza.CalculaValorResponse Implements garnerex.EL.anaCotiza.ServiceSoap.CalculaValor
            Return MyBase.Channel.CalculaValor(request)
        End Function
        
        ''' <summary>
        ''' This is the only synchronous flat form here that returns an XElement instead of a
        ''' String, so callers navigate elements rather than parsing text. Modelo is a Long in this
        ''' request, whereas Marca, SubMarca and Vehiculo take it as an Integer, so an Integer
        ''' widens in here freely. CveAMIS is sent unchanged as a String.
        ''' </summary>
        Public Function CalculaValor(ByVal Negocio As Long, ByVal CveAMIS As String, ByVal Modelo As Long, ByVal Usuario As String, ByVal Clave As String) As System.Xml.Linq.XElement
            Dim inValue As garnerex.EL.anaCotiza.CalculaValorRequest = New garnerex.EL.anaCotiza.CalculaValorRequest()
            inValue.Body = New garnerex.EL.anaCotiza.CalculaValorRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.CveAMIS = CveAMIS
            inValue.Body.Modelo = Modelo
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.CalculaValorResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).CalculaValor(inValue)
            Return retVal.Body.CalculaValorResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CalculaValorAsync(ByVal request As garnerex.EL.anaCotiza.CalculaValorRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.CalculaValorResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.CalculaValorAsync
            Return MyBase.Channel.CalculaValorAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of CalculaValor; after awaiting, Body.CalculaValorResult holds the same
        ''' XElement the synchronous form returns.
        ''' </summary>
        Public Function CalculaValorAsync(ByVal Negocio As Long, ByVal CveAMIS As String, ByVal Modelo As Long, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.CalculaValorResponse)
            Dim inValue As garnerex.EL.anaCotiza.CalculaValorRequest = New garnerex.EL.anaCotiza.CalculaValorRequest()
            inValue.Body = New garnerex.EL.anaCotiza.CalculaValorRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.CveAMIS = CveAMIS
            inValue.Body.Modelo = Modelo
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).CalculaValorAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CatVeh(ByVal request As garnerex.EL.anaCotiza.CatVehRequest) As garnerex.EL.anaCotiza.CatVehResponse Implements garnerex.EL.anaCotiza.ServiceSoap.CatVeh
            Return MyBase.Channel.CatVeh(request)
        End Function
        
        ''' <summary>
        ''' CatVeh(7, 10, 20, 3, u, c) sends Negocio = 7, ModeloMin = 10, ModeloMax = 20 and Categ =
        ''' 3. Nothing here checks that ModeloMin is at most ModeloMax, so a reversed range reaches
        ''' the service as given.
        ''' </summary>
        Public Function CatVeh(ByVal Negocio As Long, ByVal ModeloMin As Integer, ByVal ModeloMax As Integer, ByVal Categ As Integer, ByVal Usuario As String, ByVal Clave As String) As String
            Dim inValue As garnerex.EL.anaCotiza.CatVehRequest = New garnerex.EL.anaCotiza.CatVehRequest()
            inValue.Body = New garnerex.EL.anaCotiza.CatVehRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.ModeloMin = ModeloMin
            inValue.Body.ModeloMax = ModeloMax
            ' This body field is Categ, not Categoria as in the Marca and SubMarca requests, so
            ' code copying values between those bodies must map the name.
            inValue.Body.Categ = Categ
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Dim retVal As garnerex.EL.anaCotiza.CatVehResponse = CType(Me,garnerex.EL.anaCotiza.ServiceSoap).CatVeh(inValue)
            Return retVal.Body.CatVehResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CatVehAsync(ByVal request As garnerex.EL.anaCotiza.CatVehRequest) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.CatVehResponse) Implements garnerex.EL.anaCotiza.ServiceSoap.CatVehAsync
            Return MyBase.Channel.CatVehAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of CatVeh, sending the same range and category. The caller reads
        ''' Body.CatVehResult from the awaited CatVehResponse.
        ''' </summary>
        Public Function CatVehAsync(ByVal Negocio As Long, ByVal ModeloMin As Integer, ByVal ModeloMax As Integer, ByVal Categ As Integer, ByVal Usuario As String, ByVal Clave As String) As System.Threading.Tasks.Task(Of garnerex.EL.anaCotiza.CatVehResponse)
            Dim inValue As garnerex.EL.anaCotiza.CatVehRequest = New garnerex.EL.anaCotiza.CatVehRequest()
            inValue.Body = New garnerex.EL.anaCotiza.CatVehRequestBody()
            inValue.Body.Negocio = Negocio
            inValue.Body.ModeloMin = ModeloMin
            inValue.Body.ModeloMax = ModeloMax
            inValue.Body.Categ = Categ
            inValue.Body.Usuario = Usuario
            inValue.Body.Clave = Clave
            Return CType(Me,garnerex.EL.anaCotiza.ServiceSoap).CatVehAsync(inValue)
        End Function
    End Class
End Namespace
