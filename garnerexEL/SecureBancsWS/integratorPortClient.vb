' Calls the remote integratorPort operations over a WCF channel, offering each one in two shapes.
' For every operation a hidden method implements the contract member by handing the request
' wrapper straight to the Channel property of ClientBase. A public convenience method builds that
' wrapper from plain arguments, calls the hidden method through the interface and, for synchronous
' calls, returns one member of the response wrapper. The async convenience methods stop after the
' call and return the whole response task, so callers unwrap the result themselves. All calls
' share the channel state inherited from ClientBase, so one instance is opened, used and closed or
' aborted as a unit, and a faulted instance cannot carry further calls.
Imports System.ComponentModel
Imports System.ServiceModel
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SecureBancsWS
    
    ''' <summary>
    ''' Inheriting ClientBase of the contract supplies the Channel property and the Open, Close and
    ''' Abort lifecycle. Implementing the same contract lets an instance stand wherever an
    ''' integratorPort is expected.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class integratorPortClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.SecureBancsWS.integratorPort)
        Implements garnerex.EL.SecureBancsWS.integratorPort
        
        ''' <summary>
        ''' Uses the client endpoint for this contract from the application's configuration; when
        ''' more than one endpoint for the contract is configured, one of the name-taking overloads
        ''' has to pick it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects the client endpoint element whose name equals endpointConfigurationName, taking
        ''' its binding, address and behaviours from configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the binding and behaviours of the named endpoint but sends to remoteAddress
        ''' instead of the configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Skips configuration entirely, so settings such as security and message size limits come
        ''' only from the binding object passed in.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Still Public, but EditorBrowsable Advanced hides it from IntelliSense. It is the
        ''' contract implementation that the public overload reaches through the interface, so every
        ''' synchronous call of this operation ends in this one Channel call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SecureBancsWS_integratorPort_descargarFicheroOperation(ByVal request As garnerex.EL.SecureBancsWS.descargarFicheroOperationRequest) As garnerex.EL.SecureBancsWS.descargarFicheroOperationResponse Implements garnerex.EL.SecureBancsWS.integratorPort.descargarFicheroOperation
            Return MyBase.Channel.descargarFicheroOperation(request)
        End Function
        
        ''' <summary>
        ''' Wraps agentInfo in a descargarFicheroOperationRequest, runs it through the interface
        ''' method above and returns only the file member of the response. If the response object
        ''' were Nothing, reading file would raise NullReferenceException.
        ''' </summary>
        Public Function descargarFicheroOperation(ByVal agentInfo As garnerex.EL.SecureBancsWS.agentInfo) As garnerex.EL.SecureBancsWS.base64Binary
            Dim inValue As garnerex.EL.SecureBancsWS.descargarFicheroOperationRequest = New garnerex.EL.SecureBancsWS.descargarFicheroOperationRequest()
            inValue.agentInfo = agentInfo
            ' The implementing method carries a different name, so the contract name
            ' descargarFicheroOperation with a request argument is reachable only after the cast
            ' to integratorPort; without the cast this call would not bind to the implementation.
            Dim retVal As garnerex.EL.SecureBancsWS.descargarFicheroOperationResponse = CType(Me,garnerex.EL.SecureBancsWS.integratorPort).descargarFicheroOperation(inValue)
            Return retVal.file
        End Function
        
        ''' <summary>
        ''' Returns the channel's task as it is, without awaiting it, so completion and any failure
        ''' are observed by whoever awaits the task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SecureBancsWS_integratorPort_descargarFicheroOperationAsync(ByVal request As garnerex.EL.SecureBancsWS.descargarFicheroOperationRequest) As System.Threading.Tasks.Task(Of garnerex.EL.SecureBancsWS.descargarFicheroOperationResponse) Implements garnerex.EL.SecureBancsWS.integratorPort.descargarFicheroOperationAsync
            Return MyBase.Channel.descargarFicheroOperationAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous overload, this returns the whole response task, so the caller
        ''' reads file from the awaited descargarFicheroOperationResponse.
        ''' </summary>
        Public Function descargarFicheroOperationAsync(ByVal agentInfo As garnerex.EL.SecureBancsWS.agentInfo) As System.Threading.Tasks.Task(Of garnerex.EL.SecureBancsWS.descargarFicheroOperationResponse)
            Dim inValue As garnerex.EL.SecureBancsWS.descargarFicheroOperationRequest = New garnerex.EL.SecureBancsWS.descargarFicheroOperationRequest()
            inValue.agentInfo = agentInfo
            Return CType(Me,garnerex.EL.SecureBancsWS.integratorPort).descargarFicheroOperationAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Same forwarding pattern as above: the request wrapper goes to the channel untouched.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SecureBancsWS_integratorPort_getCatalogueDetails(ByVal request As garnerex.EL.SecureBancsWS.getCatalogueDetailsRequest) As garnerex.EL.SecureBancsWS.getCatalogueDetailsResponse Implements garnerex.EL.SecureBancsWS.integratorPort.getCatalogueDetails
            Return MyBase.Channel.getCatalogueDetails(request)
        End Function
        
        ''' <summary>
        ''' The catalogueRequest goes out as getCatalogueDetailsRequest.catalogueRequest and comes
        ''' back as getCatalogueDetailsResponse.catalogueResponse, which is the only part this
        ''' overload returns.
        ''' </summary>
        Public Function getCatalogueDetails(ByVal catalogueRequest As garnerex.EL.SecureBancsWS.catalogueRequest) As garnerex.EL.SecureBancsWS.catalogueResponse
            Dim inValue As garnerex.EL.SecureBancsWS.getCatalogueDetailsRequest = New garnerex.EL.SecureBancsWS.getCatalogueDetailsRequest()
            inValue.catalogueRequest = catalogueRequest
            Dim retVal As garnerex.EL.SecureBancsWS.getCatalogueDetailsResponse = CType(Me,garnerex.EL.SecureBancsWS.integratorPort).getCatalogueDetails(inValue)
            Return retVal.catalogueResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SecureBancsWS_integratorPort_getCatalogueDetailsAsync(ByVal request As garnerex.EL.SecureBancsWS.getCatalogueDetailsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.SecureBancsWS.getCatalogueDetailsResponse) Implements garnerex.EL.SecureBancsWS.integratorPort.getCatalogueDetailsAsync
            Return MyBase.Channel.getCatalogueDetailsAsync(request)
        End Function
        
        ''' <summary>
        ''' The caller receives the full getCatalogueDetailsResponse and must take catalogueResponse
        ''' from it after awaiting.
        ''' </summary>
        Public Function getCatalogueDetailsAsync(ByVal catalogueRequest As garnerex.EL.SecureBancsWS.catalogueRequest) As System.Threading.Tasks.Task(Of garnerex.EL.SecureBancsWS.getCatalogueDetailsResponse)
            Dim inValue As garnerex.EL.SecureBancsWS.getCatalogueDetailsRequest = New garnerex.EL.SecureBancsWS.getCatalogueDetailsRequest()
            inValue.catalogueRequest = catalogueRequest
            Return CType(Me,garnerex.EL.SecureBancsWS.integratorPort).getCatalogueDetailsAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SecureBancsWS_integratorPort_getEndorsementDetails(ByVal request As garnerex.EL.SecureBancsWS.getEndorsementDetailsRequest) As garnerex.EL.SecureBancsWS.getEndorsementDetailsResponse Implements garnerex.EL.SecureBancsWS.integratorPort.getEndorsementDetails
            Return MyBase.Channel.getEndorsementDetails(request)
        End Function
        
        ''' <summary>
        ''' Performs the same wrap, call and unwrap steps: endorsementRequest in, the
        ''' endorsementResponse member of the reply out.
        ''' </summary>
        Public Function getEndorsementDetails(ByVal endorsementRequest As garnerex.EL.SecureBancsWS.endorsementRequest) As garnerex.EL.SecureBancsWS.endorsementResponse
            Dim inValue As garnerex.EL.SecureBancsWS.getEndorsementDetailsRequest = New garnerex.EL.SecureBancsWS.getEndorsementDetailsRequest()
            inValue.endorsementRequest = endorsementRequest
            Dim retVal As garnerex.EL.SecureBancsWS.getEndorsementDetailsResponse = CType(Me,garnerex.EL.SecureBancsWS.integratorPort).getEndorsementDetails(inValue)
            Return retVal.endorsementResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SecureBancsWS_integratorPort_getEndorsementDetailsAsync(ByVal request As garnerex.EL.SecureBancsWS.getEndorsementDetailsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.SecureBancsWS.getEndorsementDetailsResponse) Implements garnerex.EL.SecureBancsWS.integratorPort.getEndorsementDetailsAsync
            Return MyBase.Channel.getEndorsementDetailsAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the task of the whole wrapper, not the endorsementResponse inside it.
        ''' </summary>
        Public Function getEndorsementDetailsAsync(ByVal endorsementRequest As garnerex.EL.SecureBancsWS.endorsementRequest) As System.Threading.Tasks.Task(Of garnerex.EL.SecureBancsWS.getEndorsementDetailsResponse)
            Dim inValue As garnerex.EL.SecureBancsWS.getEndorsementDetailsRequest = New garnerex.EL.SecureBancsWS.getEndorsementDetailsRequest()
            inValue.endorsementRequest = endorsementRequest
            Return CType(Me,garnerex.EL.SecureBancsWS.integratorPort).getEndorsementDetailsAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SecureBancsWS_integratorPort_getIssuanceDetails(ByVal request As garnerex.EL.SecureBancsWS.getIssuanceDetailsRequest) As garnerex.EL.SecureBancsWS.getIssuanceDetailsResponse Implements garnerex.EL.SecureBancsWS.integratorPort.getIssuanceDetails
            Return MyBase.Channel.getIssuanceDetails(request)
        End Function
        
        ''' <summary>
        ''' Puts issuanceRequest into the wrapper and returns only issuanceResponse from the reply.
        ''' </summary>
        Public Function getIssuanceDetails(ByVal issuanceRequest As garnerex.EL.SecureBancsWS.issuanceRequest) As garnerex.EL.SecureBancsWS.issuanceResponse
            Dim inValue As garnerex.EL.SecureBancsWS.getIssuanceDetailsRequest = New garnerex.EL.SecureBancsWS.getIssuanceDetailsRequest()
            inValue.issuanceRequest = issuanceRequest
            Dim retVal As garnerex.EL.SecureBancsWS.getIssuanceDetailsResponse = CType(Me,garnerex.EL.SecureBancsWS.integratorPort).getIssuanceDetails(inValue)
            Return retVal.issuanceResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SecureBancsWS_integratorPort_getIssuanceDetailsAsync(ByVal request As garnerex.EL.SecureBancsWS.getIssuanceDetailsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.SecureBancsWS.getIssuanceDetailsResponse) Implements garnerex.EL.SecureBancsWS.integratorPort.getIssuanceDetailsAsync
            Return MyBase.Channel.getIssuanceDetailsAsync(request)
        End Function
        
        ''' <summary>
        ''' Async counterpart that leaves unwrapping issuanceResponse to the caller.
        ''' </summary>
        Public Function getIssuanceDetailsAsync(ByVal issuanceRequest As garnerex.EL.SecureBancsWS.issuanceRequest) As System.Threading.Tasks.Task(Of garnerex.EL.SecureBancsWS.getIssuanceDetailsResponse)
            Dim inValue As garnerex.EL.SecureBancsWS.getIssuanceDetailsRequest = New garnerex.EL.SecureBancsWS.getIssuanceDetailsRequest()
            inValue.issuanceRequest = issuanceRequest
            Return CType(Me,garnerex.EL.SecureBancsWS.integratorPort).getIssuanceDetailsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Unlike the other hidden methods, this one keeps the contract name getPolicyDocument, so
        ''' it overloads the two-argument public method by parameter list: a
        ''' getPolicyDocumentRequest argument selects this one, while an abstractDocument with an
        ''' agentInfo selects the other.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function getPolicyDocument(ByVal request As garnerex.EL.SecureBancsWS.getPolicyDocumentRequest) As garnerex.EL.SecureBancsWS.getPolicyDocumentResponse Implements garnerex.EL.SecureBancsWS.integratorPort.getPolicyDocument
            Return MyBase.Channel.getPolicyDocument(request)
        End Function
        
        ''' <summary>
        ''' Sends two values, the abstractDocument in Item and the agentInfo, and returns the Item
        ''' member of the reply typed as abstractDocumentResponse.
        ''' </summary>
        Public Function getPolicyDocument(ByVal Item As garnerex.EL.SecureBancsWS.abstractDocument, ByVal agentInfo As garnerex.EL.SecureBancsWS.agentInfo) As garnerex.EL.SecureBancsWS.abstractDocumentResponse
            Dim inValue As garnerex.EL.SecureBancsWS.getPolicyDocumentRequest = New garnerex.EL.SecureBancsWS.getPolicyDocumentRequest()
            inValue.Item = Item
            inValue.agentInfo = agentInfo
            ' The cast makes overload resolution look only at integratorPort members, so this
            ' reaches the request-taking implementation above rather than recursing into this
            ' method.
            Dim retVal As garnerex.EL.SecureBancsWS.getPolicyDocumentResponse = CType(Me,garnerex.EL.SecureBancsWS.integratorPort).getPolicyDocument(inValue)
            Return retVal.Item
        End Function
        
        ''' <summary>
        ''' This is the only async operation here without a convenience overload. Callers build
        ''' getPolicyDocumentRequest themselves and read Item from the awaited response. It also
        ''' lacks the EditorBrowsable attribute, so it is listed in IntelliSense.
        ''' </summary>
        Function getPolicyDocumentAsync(ByVal request As garnerex.EL.SecureBancsWS.getPolicyDocumentRequest) As System.Threading.Tasks.Task(Of garnerex.EL.SecureBancsWS.getPolicyDocumentResponse) Implements garnerex.EL.SecureBancsWS.integratorPort.getPolicyDocumentAsync
            Return MyBase.Channel.getPolicyDocumentAsync(request)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SecureBancsWS_integratorPort_searchDetails(ByVal request As garnerex.EL.SecureBancsWS.searchDetailsRequest) As garnerex.EL.SecureBancsWS.searchDetailsResponse Implements garnerex.EL.SecureBancsWS.integratorPort.searchDetails
            Return MyBase.Channel.searchDetails(request)
        End Function
        
        ''' <summary>
        ''' Wraps searchRequest, calls through the interface and returns the searchResponse member
        ''' of the reply.
        ''' </summary>
        Public Function searchDetails(ByVal searchRequest As garnerex.EL.SecureBancsWS.searchRequest) As garnerex.EL.SecureBancsWS.searchResponse
            Dim inValue As garnerex.EL.SecureBancsWS.searchDetailsRequest = New garnerex.EL.SecureBancsWS.searchDetailsRequest()
            inValue.searchRequest = searchRequest
            Dim retVal As garnerex.EL.SecureBancsWS.searchDetailsResponse = CType(Me,garnerex.EL.SecureBancsWS.integratorPort).searchDetails(inValue)
            Return retVal.searchResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SecureBancsWS_integratorPort_searchDetailsAsync(ByVal request As garnerex.EL.SecureBancsWS.searchDetailsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.SecureBancsWS.searchDetailsResponse) Implements garnerex.EL.SecureBancsWS.integratorPort.searchDetailsAsync
            Return MyBase.Channel.searchDetailsAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the full searchDetailsResponse task, from which the caller extracts
        ''' searchResponse.
        ''' </summary>
        Public Function searchDetailsAsync(ByVal searchRequest As garnerex.EL.SecureBancsWS.searchRequest) As System.Threading.Tasks.Task(Of garnerex.EL.SecureBancsWS.searchDetailsResponse)
            Dim inValue As garnerex.EL.SecureBancsWS.searchDetailsRequest = New garnerex.EL.SecureBancsWS.searchDetailsRequest()
            inValue.searchRequest = searchRequest
            Return CType(Me,garnerex.EL.SecureBancsWS.integratorPort).searchDetailsAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SecureBancsWS_integratorPort_version(ByVal request As garnerex.EL.SecureBancsWS.versionRequest) As garnerex.EL.SecureBancsWS.versionResponse Implements garnerex.EL.SecureBancsWS.integratorPort.version
            Return MyBase.Channel.version(request)
        End Function
        
        ''' <summary>
        ''' The parameter is called version1 because Visual Basic does not let a parameter share the
        ''' name of its own Function. The value goes out as versionRequest.version and the result is
        ''' read from versionResponse1.
        ''' </summary>
        Public Function version(ByVal version1 As String) As String
            Dim inValue As garnerex.EL.SecureBancsWS.versionRequest = New garnerex.EL.SecureBancsWS.versionRequest()
            inValue.version = version1
            Dim retVal As garnerex.EL.SecureBancsWS.versionResponse = CType(Me,garnerex.EL.SecureBancsWS.integratorPort).version(inValue)
            Return retVal.versionResponse1
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SecureBancsWS_integratorPort_versionAsync(ByVal request As garnerex.EL.SecureBancsWS.versionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.SecureBancsWS.versionResponse) Implements garnerex.EL.SecureBancsWS.integratorPort.versionAsync
            Return MyBase.Channel.versionAsync(request)
        End Function
        
        ''' <summary>
        ''' Here the parameter can be named version because the function is versionAsync; the caller
        ''' reads versionResponse1 from the awaited response.
        ''' </summary>
        Public Function versionAsync(ByVal version As String) As System.Threading.Tasks.Task(Of garnerex.EL.SecureBancsWS.versionResponse)
            Dim inValue As garnerex.EL.SecureBancsWS.versionRequest = New garnerex.EL.SecureBancsWS.versionRequest()
            inValue.version = version
            Return CType(Me,garnerex.EL.SecureBancsWS.integratorPort).versionAsync(inValue)
        End Function
    End Class
End Namespace
