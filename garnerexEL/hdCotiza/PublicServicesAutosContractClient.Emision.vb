' Calls a remote quoting and policy service through WCF's ClientBase, so every operation ends up
' on MyBase.Channel. Each operation comes as a pair of members. One implements the contract
' interface and passes the request message to the channel untouched. The other is a simpler public
' overload that takes the inner body or loose fields, builds the message type, calls the interface
' member through a cast of Me, and for synchronous calls returns only the useful property of the
' reply. Async overloads build the message the same way but return the Task of the whole response,
' so callers unwrap it after awaiting; the base class opens the channel on first use if the caller
' has not opened it.
Namespace hdCotiza
    
    Partial Public Class PublicServicesAutosContractClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.hdCotiza.PublicServicesAutosContract)
        Implements garnerex.EL.hdCotiza.PublicServicesAutosContract
        
        ''' <summary>
        ''' Sends a single quote emission request synchronously. The caller's
        ''' EmitirCotizacionRequest becomes the body of a new EmitirCotizacionRequest1 message,
        ''' which goes through the interface member that forwards to the channel. Any fault or
        ''' communication error raised by the channel propagates out of this call.
        ''' </summary>
        Public Function EmitirCotizacion(ByVal EmitirCotizacionRequest As garnerex.EL.hdCotiza.EmitirCotizacionRequest) As garnerex.EL.hdCotiza.InformacionPoliza
            Dim inValue As garnerex.EL.hdCotiza.EmitirCotizacionRequest1 = New garnerex.EL.hdCotiza.EmitirCotizacionRequest1()
            inValue.EmitirCotizacionRequest = EmitirCotizacionRequest
            ' The cast to the contract interface is what reaches
            ' hdCotiza_PublicServicesAutosContract_EmitirCotizacion, because that member carries
            ' the operation's name only through the interface; calling Me.EmitirCotizacion with
            ' the message object would match no overload in this class.
            Dim retVal As garnerex.EL.hdCotiza.EmitirCotizacionResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirCotizacion(inValue)
            ' Only InformacionPoliza leaves this method and the rest of EmitirCotizacionResponse
            ' is dropped here, so use the async overload when the whole reply is needed.
            Return retVal.InformacionPoliza
        End Function
        
        ''' <summary>
        ''' Interface implementation for EmitirCotizacionAsync: it passes the already built message
        ''' straight to the channel and returns its Task unchanged. The attribute keeps this
        ''' message-level member out of ordinary IntelliSense listings, so the body-level overload
        ''' below is what callers usually see.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirCotizacionAsync(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirCotizacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirCotizacionAsync
            Return MyBase.Channel.EmitirCotizacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Async counterpart of EmitirCotizacion. It builds the message exactly like the
        ''' synchronous version but does not unwrap the result: the Task yields the full
        ''' EmitirCotizacionResponse, and the caller reads InformacionPoliza after awaiting.
        ''' </summary>
        Public Function EmitirCotizacionAsync(ByVal EmitirCotizacionRequest As garnerex.EL.hdCotiza.EmitirCotizacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirCotizacionResponse)
            Dim inValue As garnerex.EL.hdCotiza.EmitirCotizacionRequest1 = New garnerex.EL.hdCotiza.EmitirCotizacionRequest1()
            inValue.EmitirCotizacionRequest = EmitirCotizacionRequest
            ' Going through the interface here reaches the message-level async member above, which
            ' is what actually calls the channel.
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirCotizacionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Interface implementation of the multi-quote operation; it adds no wrapping or checking
        ''' of its own and returns the channel's reply as is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_EmitirMultiCotizacion(ByVal request As garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1) As garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirMultiCotizacion
            Return MyBase.Channel.EmitirMultiCotizacion(request)
        End Function
        
        ''' <summary>
        ''' Requests several quotes in one call. EmitirMultiCotizacionRequest is placed in
        ''' EmitirMultiCotizacionRequest1 and sent through the interface member above. The method
        ''' returns the reply's multiInformacionPoliza property, whose first letter is lowercase,
        ''' unlike InformacionPoliza in the single-quote operations.
        ''' </summary>
        Public Function EmitirMultiCotizacion(ByVal EmitirMultiCotizacionRequest As garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest) As garnerex.EL.hdCotiza.MultiInformacionPoliza
            Dim inValue As garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1 = New garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1()
            inValue.EmitirMultiCotizacionRequest = EmitirMultiCotizacionRequest
            Dim retVal As garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirMultiCotizacion(inValue)
            Return retVal.multiInformacionPoliza
        End Function
        
        ''' <summary>
        ''' Async interface member for the multi-quote operation; it forwards the prepared message
        ''' to the channel's own async operation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirMultiCotizacionAsync(ByVal request As garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirMultiCotizacionAsync
            Return MyBase.Channel.EmitirMultiCotizacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Wraps the multi-quote body as the synchronous overload does, then returns the Task of
        ''' the entire EmitirMultiCotizacionResponse. Awaiting it and reading multiInformacionPoliza
        ''' gives the same value EmitirMultiCotizacion returns.
        ''' </summary>
        Public Function EmitirMultiCotizacionAsync(ByVal EmitirMultiCotizacionRequest As garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirMultiCotizacionResponse)
            Dim inValue As garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1 = New garnerex.EL.hdCotiza.EmitirMultiCotizacionRequest1()
            inValue.EmitirMultiCotizacionRequest = EmitirMultiCotizacionRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirMultiCotizacionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Interface member for the direct emission operation. It takes the
        ''' EmitirCotizDirectRequest1 message but answers with the same EmitirCotizacionResponse
        ''' type that EmitirCotizacion uses, so both paths produce an InformacionPoliza.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_EmitirCotizDirec(ByVal request As garnerex.EL.hdCotiza.EmitirCotizDirectRequest1) As garnerex.EL.hdCotiza.EmitirCotizacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirCotizDirec
            Return MyBase.Channel.EmitirCotizDirec(request)
        End Function
        
        ''' <summary>
        ''' Direct emission from an EmitirCotizDirectRequest body. Like EmitirCotizacion, it wraps
        ''' the body, dispatches through the interface and returns InformacionPoliza, so code that
        ''' consumes either result can share the same handling.
        ''' </summary>
        Public Function EmitirCotizDirec(ByVal EmitirCotizDirectRequest As garnerex.EL.hdCotiza.EmitirCotizDirectRequest) As garnerex.EL.hdCotiza.InformacionPoliza
            Dim inValue As garnerex.EL.hdCotiza.EmitirCotizDirectRequest1 = New garnerex.EL.hdCotiza.EmitirCotizDirectRequest1()
            inValue.EmitirCotizDirectRequest = EmitirCotizDirectRequest
            Dim retVal As garnerex.EL.hdCotiza.EmitirCotizacionResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirCotizDirec(inValue)
            Return retVal.InformacionPoliza
        End Function
        
        ''' <summary>
        ''' Async interface member for direct emission; it returns the channel's Task without
        ''' touching the request or the reply.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirCotizDirecAsync(ByVal request As garnerex.EL.hdCotiza.EmitirCotizDirectRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirCotizacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirCotizDirecAsync
            Return MyBase.Channel.EmitirCotizDirecAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the EmitirCotizDirectRequest1 message and returns the Task from the interface
        ''' call; InformacionPoliza still has to be read from the awaited EmitirCotizacionResponse.
        ''' </summary>
        Public Function EmitirCotizDirecAsync(ByVal EmitirCotizDirectRequest As garnerex.EL.hdCotiza.EmitirCotizDirectRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirCotizacionResponse)
            Dim inValue As garnerex.EL.hdCotiza.EmitirCotizDirectRequest1 = New garnerex.EL.hdCotiza.EmitirCotizDirectRequest1()
            inValue.EmitirCotizDirectRequest = EmitirCotizDirectRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirCotizDirecAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Interface member for the virtual direct emission. It shares the
        ''' EmitirCotizDirectRequest1 message with EmitirCotizDirec, yet its reply is a
        ''' StringMessage rather than a policy response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_EmitirCotizDirecVirtual(ByVal request As garnerex.EL.hdCotiza.EmitirCotizDirectRequest1) As garnerex.EL.hdCotiza.StringMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirCotizDirecVirtual
            Return MyBase.Channel.EmitirCotizDirecVirtual(request)
        End Function
        
        ''' <summary>
        ''' Sends the same direct-request body as EmitirCotizDirec but returns a plain String, the
        ''' StringValue property of the StringMessage reply. Both operations accept the identical
        ''' body type, so switching between them changes only what comes back, not how the request
        ''' is built.
        ''' </summary>
        Public Function EmitirCotizDirecVirtual(ByVal EmitirCotizDirectRequest As garnerex.EL.hdCotiza.EmitirCotizDirectRequest) As String
            Dim inValue As garnerex.EL.hdCotiza.EmitirCotizDirectRequest1 = New garnerex.EL.hdCotiza.EmitirCotizDirectRequest1()
            inValue.EmitirCotizDirectRequest = EmitirCotizDirectRequest
            Dim retVal As garnerex.EL.hdCotiza.StringMessage = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirCotizDirecVirtual(inValue)
            Return retVal.StringValue
        End Function
        
        ''' <summary>
        ''' Async interface member for the virtual direct emission; it forwards the message to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirCotizDirecVirtualAsync(ByVal request As garnerex.EL.hdCotiza.EmitirCotizDirectRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.StringMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirCotizDirecVirtualAsync
            Return MyBase.Channel.EmitirCotizDirecVirtualAsync(request)
        End Function
        
        ''' <summary>
        ''' Wraps the body and returns the Task of StringMessage; after awaiting, read StringValue
        ''' to get what the synchronous EmitirCotizDirecVirtual returns.
        ''' </summary>
        Public Function EmitirCotizDirecVirtualAsync(ByVal EmitirCotizDirectRequest As garnerex.EL.hdCotiza.EmitirCotizDirectRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.StringMessage)
            Dim inValue As garnerex.EL.hdCotiza.EmitirCotizDirectRequest1 = New garnerex.EL.hdCotiza.EmitirCotizDirectRequest1()
            inValue.EmitirCotizDirectRequest = EmitirCotizDirectRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirCotizDirecVirtualAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Interface member for the status update. Unlike most operations here, its request message
        ''' holds loose fields rather than a wrapped body. The member keeps the contract's own name
        ''' and is told apart from the three-argument Sub below by its parameter list.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ActualizaEstatusCotiz(ByVal request As garnerex.EL.hdCotiza.ActualizaEstatusCotizRequest) As garnerex.EL.hdCotiza.ActualizaEstatusCotizResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ActualizaEstatusCotiz
            Return MyBase.Channel.ActualizaEstatusCotiz(request)
        End Function
        
        ''' <summary>
        ''' Updates a quote's status from three plain values. For example,
        ''' ActualizaEstatusCotiz("A1", "C9", 3) fills agencia with "A1", cotizacion with "C9" and
        ''' estatus with 3 before sending. Because estatus is a Short, the caller has to keep it
        ''' between -32768 and 32767.
        ''' </summary>
        Public Sub ActualizaEstatusCotiz(ByVal agencia As String, ByVal cotizacion As String, ByVal estatus As Short)
            Dim inValue As garnerex.EL.hdCotiza.ActualizaEstatusCotizRequest = New garnerex.EL.hdCotiza.ActualizaEstatusCotizRequest()
            inValue.agencia = agencia
            inValue.cotizacion = cotizacion
            inValue.estatus = estatus
            ' The call blocks until the service replies, so channel faults or communication errors
            ' are raised from this Sub even though it hands no value back.
            Dim retVal As garnerex.EL.hdCotiza.ActualizaEstatusCotizResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ActualizaEstatusCotiz(inValue)
        End Sub
        
        ''' <summary>
        ''' Async interface member for the status update. It is Public and named like the contract
        ''' operation, so callers that already hold an ActualizaEstatusCotizRequest can call it
        ''' directly.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ActualizaEstatusCotizAsync(ByVal request As garnerex.EL.hdCotiza.ActualizaEstatusCotizRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ActualizaEstatusCotizResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ActualizaEstatusCotizAsync
            Return MyBase.Channel.ActualizaEstatusCotizAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the status update request from agencia, cotizacion and estatus, then returns the
        ''' Task of ActualizaEstatusCotizResponse. Unlike the synchronous Sub, this overload gives
        ''' the caller the reply object once awaited.
        ''' </summary>
        Public Function ActualizaEstatusCotizAsync(ByVal agencia As String, ByVal cotizacion As String, ByVal estatus As Short) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ActualizaEstatusCotizResponse)
            Dim inValue As garnerex.EL.hdCotiza.ActualizaEstatusCotizRequest = New garnerex.EL.hdCotiza.ActualizaEstatusCotizRequest()
            inValue.agencia = agencia
            inValue.cotizacion = cotizacion
            inValue.estatus = estatus
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ActualizaEstatusCotizAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Interface member for the policy request; it forwards the SolicitarPolizaRequest1 message
        ''' to the channel and returns the whole reply.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_SolicitarPoliza(ByVal request As garnerex.EL.hdCotiza.SolicitarPolizaRequest1) As garnerex.EL.hdCotiza.SolicitarPolizaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.SolicitarPoliza
            Return MyBase.Channel.SolicitarPoliza(request)
        End Function
        
        ''' <summary>
        ''' Requests a policy from a SolicitarPolizaRequest body. It wraps the body, calls through
        ''' the interface and returns the InformacionSolicitudPoliza part of the
        ''' SolicitarPolizaResponse.
        ''' </summary>
        Public Function SolicitarPoliza(ByVal SolicitarPolizaRequest As garnerex.EL.hdCotiza.SolicitarPolizaRequest) As garnerex.EL.hdCotiza.InformacionSolicitudPoliza
            Dim inValue As garnerex.EL.hdCotiza.SolicitarPolizaRequest1 = New garnerex.EL.hdCotiza.SolicitarPolizaRequest1()
            inValue.SolicitarPolizaRequest = SolicitarPolizaRequest
            Dim retVal As garnerex.EL.hdCotiza.SolicitarPolizaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).SolicitarPoliza(inValue)
            Return retVal.InformacionSolicitudPoliza
        End Function
        
        ''' <summary>
        ''' Async interface member for the policy request; it passes the message straight to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_SolicitarPolizaAsync(ByVal request As garnerex.EL.hdCotiza.SolicitarPolizaRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.SolicitarPolizaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.SolicitarPolizaAsync
            Return MyBase.Channel.SolicitarPolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Async policy request that wraps the body and returns the Task of
        ''' SolicitarPolizaResponse; read InformacionSolicitudPoliza after awaiting.
        ''' </summary>
        Public Function SolicitarPolizaAsync(ByVal SolicitarPolizaRequest As garnerex.EL.hdCotiza.SolicitarPolizaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.SolicitarPolizaResponse)
            Dim inValue As garnerex.EL.hdCotiza.SolicitarPolizaRequest1 = New garnerex.EL.hdCotiza.SolicitarPolizaRequest1()
            inValue.SolicitarPolizaRequest = SolicitarPolizaRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).SolicitarPolizaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Interface member for sending a quote by mail. The other two mail operations use the same
        ''' DatosEnvioCorreo1 message and IntMessage reply, so one filled DatosEnvioCorreo body can
        ''' feed any of them.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_EnviarCotizacionCorreo(ByVal request As garnerex.EL.hdCotiza.DatosEnvioCorreo1) As garnerex.EL.hdCotiza.IntMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EnviarCotizacionCorreo
            Return MyBase.Channel.EnviarCotizacionCorreo(request)
        End Function
        
        ''' <summary>
        ''' Sends a quote by mail and returns the IntValue of the IntMessage reply as a plain
        ''' Integer. The service decides what the number means; this method passes it on unchanged.
        ''' </summary>
        Public Function EnviarCotizacionCorreo(ByVal DatosEnvioCorreo As garnerex.EL.hdCotiza.DatosEnvioCorreo) As Integer
            Dim inValue As garnerex.EL.hdCotiza.DatosEnvioCorreo1 = New garnerex.EL.hdCotiza.DatosEnvioCorreo1()
            inValue.DatosEnvioCorreo = DatosEnvioCorreo
            Dim retVal As garnerex.EL.hdCotiza.IntMessage = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EnviarCotizacionCorreo(inValue)
            Return retVal.IntValue
        End Function
        
        ''' <summary>
        ''' Async interface member for the quote mail operation; it forwards the message to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_EnviarCotizacionCorreoAsync(ByVal request As garnerex.EL.hdCotiza.DatosEnvioCorreo1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.IntMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EnviarCotizacionCorreoAsync
            Return MyBase.Channel.EnviarCotizacionCorreoAsync(request)
        End Function
        
        ''' <summary>
        ''' Wraps the mail data and returns the Task of IntMessage; await it and read IntValue to
        ''' get the Integer the synchronous call returns.
        ''' </summary>
        Public Function EnviarCotizacionCorreoAsync(ByVal DatosEnvioCorreo As garnerex.EL.hdCotiza.DatosEnvioCorreo) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.IntMessage)
            Dim inValue As garnerex.EL.hdCotiza.DatosEnvioCorreo1 = New garnerex.EL.hdCotiza.DatosEnvioCorreo1()
            inValue.DatosEnvioCorreo = DatosEnvioCorreo
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EnviarCotizacionCorreoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Interface member for the SinGuardar quote mail operation. It differs from
        ''' EnviarCotizacionCorreo only in the channel operation it invokes, since the request and
        ''' reply types are identical.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_EnviarCotizacionCorreoSinGuardar(ByVal request As garnerex.EL.hdCotiza.DatosEnvioCorreo1) As garnerex.EL.hdCotiza.IntMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EnviarCotizacionCorreoSinGuardar
            Return MyBase.Channel.EnviarCotizacionCorreoSinGuardar(request)
        End Function
        
        ''' <summary>
        ''' Wraps the body and unwraps IntValue the same way as EnviarCotizacionCorreo, but
        ''' dispatches to the SinGuardar operation. Which of the two runs depends on the method
        ''' called, not on anything in DatosEnvioCorreo.
        ''' </summary>
        Public Function EnviarCotizacionCorreoSinGuardar(ByVal DatosEnvioCorreo As garnerex.EL.hdCotiza.DatosEnvioCorreo) As Integer
            Dim inValue As garnerex.EL.hdCotiza.DatosEnvioCorreo1 = New garnerex.EL.hdCotiza.DatosEnvioCorreo1()
            inValue.DatosEnvioCorreo = DatosEnvioCorreo
            Dim retVal As garnerex.EL.hdCotiza.IntMessage = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EnviarCotizacionCorreoSinGuardar(inValue)
            Return retVal.IntValue
        End Function
        
        ''' <summary>
        ''' Async interface member for the SinGuardar mail operation; it hands the message to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_EnviarCotizacionCorreoSinGuardarAsync(ByVal request As garnerex.EL.hdCotiza.DatosEnvioCorreo1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.IntMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EnviarCotizacionCorreoSinGuardarAsync
            Return MyBase.Channel.EnviarCotizacionCorreoSinGuardarAsync(request)
        End Function
        
        ''' <summary>
        ''' Async SinGuardar mail call that returns the Task of the full IntMessage; read IntValue
        ''' after awaiting.
        ''' </summary>
        Public Function EnviarCotizacionCorreoSinGuardarAsync(ByVal DatosEnvioCorreo As garnerex.EL.hdCotiza.DatosEnvioCorreo) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.IntMessage)
            Dim inValue As garnerex.EL.hdCotiza.DatosEnvioCorreo1 = New garnerex.EL.hdCotiza.DatosEnvioCorreo1()
            inValue.DatosEnvioCorreo = DatosEnvioCorreo
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EnviarCotizacionCorreoSinGuardarAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Interface member for mailing a policy rather than a quote; it shares DatosEnvioCorreo1
        ''' and IntMessage with the quote mail operations.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_EnviarPolizaCorreo(ByVal request As garnerex.EL.hdCotiza.DatosEnvioCorreo1) As garnerex.EL.hdCotiza.IntMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EnviarPolizaCorreo
            Return MyBase.Channel.EnviarPolizaCorreo(request)
        End Function
        
        ''' <summary>
        ''' Mails a policy: it wraps DatosEnvioCorreo, calls through the interface and returns
        ''' IntValue from the reply.
        ''' </summary>
        Public Function EnviarPolizaCorreo(ByVal DatosEnvioCorreo As garnerex.EL.hdCotiza.DatosEnvioCorreo) As Integer
            Dim inValue As garnerex.EL.hdCotiza.DatosEnvioCorreo1 = New garnerex.EL.hdCotiza.DatosEnvioCorreo1()
            inValue.DatosEnvioCorreo = DatosEnvioCorreo
            Dim retVal As garnerex.EL.hdCotiza.IntMessage = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EnviarPolizaCorreo(inValue)
            Return retVal.IntValue
        End Function
        
        ''' <summary>
        ''' Async interface member for the policy mail operation; it forwards the message to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_EnviarPolizaCorreoAsync(ByVal request As garnerex.EL.hdCotiza.DatosEnvioCorreo1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.IntMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EnviarPolizaCorreoAsync
            Return MyBase.Channel.EnviarPolizaCorreoAsync(request)
        End Function
        
        ''' <summary>
        ''' Async policy mail call; the Task yields the complete IntMessage rather than just its
        ''' IntValue.
        ''' </summary>
        Public Function EnviarPolizaCorreoAsync(ByVal DatosEnvioCorreo As garnerex.EL.hdCotiza.DatosEnvioCorreo) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.IntMessage)
            Dim inValue As garnerex.EL.hdCotiza.DatosEnvioCorreo1 = New garnerex.EL.hdCotiza.DatosEnvioCorreo1()
            inValue.DatosEnvioCorreo = DatosEnvioCorreo
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EnviarPolizaCorreoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Interface member for emission on behalf of an agent. It takes its own
        ''' EmitirCotizacionAgenteRequest1 message but replies with the shared
        ''' EmitirCotizacionResponse type.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_EmitirCotizacionAgente(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionAgenteRequest1) As garnerex.EL.hdCotiza.EmitirCotizacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirCotizacionAgente
            Return MyBase.Channel.EmitirCotizacionAgente(request)
        End Function
        
        ''' <summary>
        ''' Agent emission: it wraps the EmitirCotizacionAgenteRequest body and returns
        ''' InformacionPoliza, the same result type as EmitirCotizacion and EmitirCotizDirec.
        ''' </summary>
        Public Function EmitirCotizacionAgente(ByVal EmitirCotizacionAgenteRequest As garnerex.EL.hdCotiza.EmitirCotizacionAgenteRequest) As garnerex.EL.hdCotiza.InformacionPoliza
            Dim inValue As garnerex.EL.hdCotiza.EmitirCotizacionAgenteRequest1 = New garnerex.EL.hdCotiza.EmitirCotizacionAgenteRequest1()
            inValue.EmitirCotizacionAgenteRequest = EmitirCotizacionAgenteRequest
            Dim retVal As garnerex.EL.hdCotiza.EmitirCotizacionResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirCotizacionAgente(inValue)
            Return retVal.InformacionPoliza
        End Function
        
        ''' <summary>
        ''' Async interface member for agent emission; it forwards the message to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirCotizacionAgenteAsync(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionAgenteRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirCotizacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirCotizacionAgenteAsync
            Return MyBase.Channel.EmitirCotizacionAgenteAsync(request)
        End Function
        
        ''' <summary>
        ''' Async agent emission that returns the Task of EmitirCotizacionResponse without
        ''' unwrapping it.
        ''' </summary>
        Public Function EmitirCotizacionAgenteAsync(ByVal EmitirCotizacionAgenteRequest As garnerex.EL.hdCotiza.EmitirCotizacionAgenteRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmitirCotizacionResponse)
            Dim inValue As garnerex.EL.hdCotiza.EmitirCotizacionAgenteRequest1 = New garnerex.EL.hdCotiza.EmitirCotizacionAgenteRequest1()
            inValue.EmitirCotizacionAgenteRequest = EmitirCotizacionAgenteRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).EmitirCotizacionAgenteAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Interface member for the agent policy request. It replies with the
        ''' SolicitarPolizaResponse type it shares with SolicitarPoliza, so both produce the same
        ''' kind of result.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_SolicitaPolizaAgente(ByVal request As garnerex.EL.hdCotiza.SolicitarPolizaAgenteRequest1) As garnerex.EL.hdCotiza.SolicitarPolizaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.SolicitaPolizaAgente
            Return MyBase.Channel.SolicitaPolizaAgente(request)
        End Function
        
        ''' <summary>
        ''' Agent policy request: it wraps the SolicitarPolizaAgenteRequest body and returns
        ''' InformacionSolicitudPoliza, matching what SolicitarPoliza returns.
        ''' </summary>
        Public Function SolicitaPolizaAgente(ByVal SolicitarPolizaAgenteRequest As garnerex.EL.hdCotiza.SolicitarPolizaAgenteRequest) As garnerex.EL.hdCotiza.InformacionSolicitudPoliza
            Dim inValue As garnerex.EL.hdCotiza.SolicitarPolizaAgenteRequest1 = New garnerex.EL.hdCotiza.SolicitarPolizaAgenteRequest1()
            inValue.SolicitarPolizaAgenteRequest = SolicitarPolizaAgenteRequest
            Dim retVal As garnerex.EL.hdCotiza.SolicitarPolizaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).SolicitaPolizaAgente(inValue)
            Return retVal.InformacionSolicitudPoliza
        End Function
        
        ''' <summary>
        ''' Async interface member for the agent policy request; it passes the message to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_SolicitaPolizaAgenteAsync(ByVal request As garnerex.EL.hdCotiza.SolicitarPolizaAgenteRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.SolicitarPolizaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.SolicitaPolizaAgenteAsync
            Return MyBase.Channel.SolicitaPolizaAgenteAsync(request)
        End Function
        
        ''' <summary>
        ''' Async agent policy request; the Task yields the whole SolicitarPolizaResponse, from
        ''' which InformacionSolicitudPoliza is read.
        ''' </summary>
        Public Function SolicitaPolizaAgenteAsync(ByVal SolicitarPolizaAgenteRequest As garnerex.EL.hdCotiza.SolicitarPolizaAgenteRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.SolicitarPolizaResponse)
            Dim inValue As garnerex.EL.hdCotiza.SolicitarPolizaAgenteRequest1 = New garnerex.EL.hdCotiza.SolicitarPolizaAgenteRequest1()
            inValue.SolicitarPolizaAgenteRequest = SolicitarPolizaAgenteRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).SolicitaPolizaAgenteAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Interface member for fetching packages for an agent; it forwards the
        ''' ObtenerPaquetesAgenteRequest1 message and returns the ObtenerPaquetesResponse as is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerPaquetesAgente(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesAgenteRequest1) As garnerex.EL.hdCotiza.ObtenerPaquetesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesAgente
            Return MyBase.Channel.ObtenerPaquetesAgente(request)
        End Function
        
        ''' <summary>
        ''' Wraps the ObtenerPaquetesAgenteRequest body and returns InformacionPaquetes from the
        ''' ObtenerPaquetesResponse reply.
        ''' </summary>
        Public Function ObtenerPaquetesAgente(ByVal ObtenerPaquetesAgenteRequest As garnerex.EL.hdCotiza.ObtenerPaquetesAgenteRequest) As garnerex.EL.hdCotiza.InformacionPaquetes
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesAgenteRequest1 = New garnerex.EL.hdCotiza.ObtenerPaquetesAgenteRequest1()
            inValue.ObtenerPaquetesAgenteRequest = ObtenerPaquetesAgenteRequest
            Dim retVal As garnerex.EL.hdCotiza.ObtenerPaquetesResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPaquetesAgente(inValue)
            Return retVal.InformacionPaquetes
        End Function
        
        ''' <summary>
        ''' Async interface member for the agent packages call; it forwards the message to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerPaquetesAgenteAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesAgenteRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesAgenteAsync
            Return MyBase.Channel.ObtenerPaquetesAgenteAsync(request)
        End Function
        
        ''' <summary>
        ''' Async agent packages call that returns the Task of ObtenerPaquetesResponse; read
        ''' InformacionPaquetes after awaiting.
        ''' </summary>
        Public Function ObtenerPaquetesAgenteAsync(ByVal ObtenerPaquetesAgenteRequest As garnerex.EL.hdCotiza.ObtenerPaquetesAgenteRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesAgenteRequest1 = New garnerex.EL.hdCotiza.ObtenerPaquetesAgenteRequest1()
            inValue.ObtenerPaquetesAgenteRequest = ObtenerPaquetesAgenteRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPaquetesAgenteAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Operation with no parameters, no message and no reply value. It implements the contract
        ''' directly and simply invokes the channel, so the only things a caller can observe are the
        ''' service's side effects and any exception the call raises.
        ''' </summary>
        Public Sub LimpiarCache() Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.LimpiarCache
            MyBase.Channel.LimpiarCache
        End Sub
        
        ''' <summary>
        ''' Async form of LimpiarCache that returns a plain Task with no result; awaiting it is how
        ''' a caller learns the call finished or failed.
        ''' </summary>
        Public Function LimpiarCacheAsync() As System.Threading.Tasks.Task Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.LimpiarCacheAsync
            Return MyBase.Channel.LimpiarCacheAsync
        End Function
        
        ''' <summary>
        ''' Interface member for the policy summary. Like the status update, its request message
        ''' holds fields directly, and the member shares its name with the two-argument overload
        ''' below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerPolizaResumen(ByVal request As garnerex.EL.hdCotiza.ObtenerPolizasRequest) As garnerex.EL.hdCotiza.ObtenerPolizaResumenResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPolizaResumen
            Return MyBase.Channel.ObtenerPolizaResumen(request)
        End Function
        
        ''' <summary>
        ''' Builds an ObtenerPolizasRequest from IdAgente and Polizas and returns the reply's
        ''' Polizas property, typed PolizasInfoGeneral. ObtenerPolizaRecibos uses the same request
        ''' type, so one set of inputs can query both the summary and the receipts.
        ''' </summary>
        Public Function ObtenerPolizaResumen(ByVal IdAgente As String, ByVal Polizas As garnerex.EL.hdCotiza.SolicitudesPolizaInfo) As garnerex.EL.hdCotiza.PolizasInfoGeneral
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPolizasRequest = New garnerex.EL.hdCotiza.ObtenerPolizasRequest()
            inValue.IdAgente = IdAgente
            inValue.Polizas = Polizas
            Dim retVal As garnerex.EL.hdCotiza.ObtenerPolizaResumenResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPolizaResumen(inValue)
            Return retVal.Polizas
        End Function
        
        ''' <summary>
        ''' Async policy summary that takes the request message as is; the Task yields
        ''' ObtenerPolizaResumenResponse, whose Polizas property holds the summary.
        ''' </summary>
        Public Function ObtenerPolizaResumenAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPolizasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPolizaResumenResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPolizaResumenAsync
            Return MyBase.Channel.ObtenerPolizaResumenAsync(request)
        End Function
        
        ''' <summary>
        ''' Interface member for policy receipts. It takes the same ObtenerPolizasRequest as the
        ''' summary operation but replies with ObtenerRecibosResponse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerPolizaRecibos(ByVal request As garnerex.EL.hdCotiza.ObtenerPolizasRequest) As garnerex.EL.hdCotiza.ObtenerRecibosResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPolizaRecibos
            Return MyBase.Channel.ObtenerPolizaRecibos(request)
        End Function
        
        ''' <summary>
        ''' Fills IdAgente and Polizas exactly like ObtenerPolizaResumen, then returns Recibos from
        ''' the reply instead of Polizas.
        ''' </summary>
        Public Function ObtenerPolizaRecibos(ByVal IdAgente As String, ByVal Polizas As garnerex.EL.hdCotiza.SolicitudesPolizaInfo) As garnerex.EL.hdCotiza.RecibosInfo
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPolizasRequest = New garnerex.EL.hdCotiza.ObtenerPolizasRequest()
            inValue.IdAgente = IdAgente
            inValue.Polizas = Polizas
            Dim retVal As garnerex.EL.hdCotiza.ObtenerRecibosResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPolizaRecibos(inValue)
            Return retVal.Recibos
        End Function
        
        ''' <summary>
        ''' Async receipts member implementing the contract; it forwards a ready
        ''' ObtenerPolizasRequest to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerPolizaRecibosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPolizasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRecibosResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPolizaRecibosAsync
            Return MyBase.Channel.ObtenerPolizaRecibosAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the request from IdAgente and Polizas and returns the Task of
        ''' ObtenerRecibosResponse; Recibos is read after awaiting.
        ''' </summary>
        Public Function ObtenerPolizaRecibosAsync(ByVal IdAgente As String, ByVal Polizas As garnerex.EL.hdCotiza.SolicitudesPolizaInfo) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerRecibosResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPolizasRequest = New garnerex.EL.hdCotiza.ObtenerPolizasRequest()
            inValue.IdAgente = IdAgente
            inValue.Polizas = Polizas
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPolizaRecibosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Interface member for express package pricing. Its request holds fields directly, and its
        ''' reply type is ObtenerPaquetesExpressRespose, spelled as shown.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerPaquetesExpress(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRequest) As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesExpress
            Return MyBase.Channel.ObtenerPaquetesExpress(request)
        End Function
        
        ''' <summary>
        ''' Express pricing from eleven separate values. Each argument is copied into the request
        ''' field of the same name, so passing idFormaPago 2 and IdAgencia "A1" yields a request
        ''' with idFormaPago = 2 and IdAgencia = "A1". The order of the assignments has no effect,
        ''' and the InformacionPaquetes part of the reply is returned.
        ''' </summary>
        Public Function ObtenerPaquetesExpress(ByVal IDTipoSumaAsegurada As Integer, ByVal IdAgencia As String, ByVal IvaPorcentaje As Decimal, ByVal SumaAsegurada As Decimal, ByVal TipoPersona As String, ByVal ciudad As String, ByVal datosVehiculo As garnerex.EL.hdCotiza.CaracteristicasVehiculo, ByVal estado As String, ByVal idFormaPago As Integer, ByVal paquetes As garnerex.EL.hdCotiza.PaquetesTarificarExpress, ByVal usuario As String) As garnerex.EL.hdCotiza.InformacionPaquetesExpress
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
            ' Adding a field to ObtenerPaquetesExpressRequest means adding a parameter and an
            ' assignment here and in the async overload; otherwise the new field is sent with its
            ' type's default value.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPaquetesExpress(inValue)
            Return retVal.InformacionPaquetes
        End Function
        
        ''' <summary>
        ''' Async interface member for express pricing; it forwards the request message to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerPaquetesExpressAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesExpressAsync
            Return MyBase.Channel.ObtenerPaquetesExpressAsync(request)
        End Function
        
        ''' <summary>
        ''' Takes the same eleven values as ObtenerPaquetesExpress and fills the request the same
        ''' way, but returns the Task of the whole reply instead of its InformacionPaquetes.
        ''' </summary>
        Public Function ObtenerPaquetesExpressAsync(ByVal IDTipoSumaAsegurada As Integer, ByVal IdAgencia As String, ByVal IvaPorcentaje As Decimal, ByVal SumaAsegurada As Decimal, ByVal TipoPersona As String, ByVal ciudad As String, ByVal datosVehiculo As garnerex.EL.hdCotiza.CaracteristicasVehiculo, ByVal estado As String, ByVal idFormaPago As Integer, ByVal paquetes As garnerex.EL.hdCotiza.PaquetesTarificarExpress, ByVal usuario As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesExpressRespose)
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
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPaquetesExpressAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Interface member for the broker variant of express pricing; it passes the
        ''' ObtenerPaquetesExpressBrokerRequest to the channel and returns the reply whole.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerPaquetesExpressBroker(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressBrokerRequest) As garnerex.EL.hdCotiza.ObtenerPaquetesExpressBrokerResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesExpressBroker
            Return MyBase.Channel.ObtenerPaquetesExpressBroker(request)
        End Function
        
        ''' <summary>
        ''' Broker express pricing from five values. It returns InformacionPaquetesExpress, the same
        ''' type as ObtenerPaquetesExpress, but the request holds fewer fields and takes
        ''' CaracteristicasBaseVehiculo instead of CaracteristicasVehiculo.
        ''' </summary>
        Public Function ObtenerPaquetesExpressBroker(ByVal datosVehiculo As garnerex.EL.hdCotiza.CaracteristicasBaseVehiculo, ByVal idEstadoCirculacion As String, ByVal idFormaPago As Integer, ByVal paquetes As garnerex.EL.hdCotiza.PaquetesTarificarExpressBroker, ByVal usuario As String) As garnerex.EL.hdCotiza.InformacionPaquetesExpress
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesExpressBrokerRequest = New garnerex.EL.hdCotiza.ObtenerPaquetesExpressBrokerRequest()
            inValue.datosVehiculo = datosVehiculo
            inValue.idEstadoCirculacion = idEstadoCirculacion
            inValue.idFormaPago = idFormaPago
            inValue.paquetes = paquetes
            inValue.usuario = usuario
            Dim retVal As garnerex.EL.hdCotiza.ObtenerPaquetesExpressBrokerResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPaquetesExpressBroker(inValue)
            Return retVal.InformacionPaquetes
        End Function
        
        ''' <summary>
        ''' Async interface member for broker express pricing; it forwards the request to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerPaquetesExpressBrokerAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaquetesExpressBrokerRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesExpressBrokerResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesExpressBrokerAsync
            Return MyBase.Channel.ObtenerPaquetesExpressBrokerAsync(request)
        End Function
        
        ''' <summary>
        ''' Fills the broker request like the synchronous overload and returns the Task of
        ''' ObtenerPaquetesExpressBrokerResponse; InformacionPaquetes is read after awaiting.
        ''' </summary>
        Public Function ObtenerPaquetesExpressBrokerAsync(ByVal datosVehiculo As garnerex.EL.hdCotiza.CaracteristicasBaseVehiculo, ByVal idEstadoCirculacion As String, ByVal idFormaPago As Integer, ByVal paquetes As garnerex.EL.hdCotiza.PaquetesTarificarExpressBroker, ByVal usuario As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaquetesExpressBrokerResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPaquetesExpressBrokerRequest = New garnerex.EL.hdCotiza.ObtenerPaquetesExpressBrokerRequest()
            inValue.datosVehiculo = datosVehiculo
            inValue.idEstadoCirculacion = idEstadoCirculacion
            inValue.idFormaPago = idFormaPago
            inValue.paquetes = paquetes
            inValue.usuario = usuario
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPaquetesExpressBrokerAsync(inValue)
        End Function
    End Class
    
End Namespace
