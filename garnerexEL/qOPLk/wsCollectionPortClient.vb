' Gives callers a typed proxy for the remote WCF service contract wsCollectionPort, built on
' ClientBase so the base class owns the channel, its opening and its closing. Each of the nine
' operations comes in four forms: an explicit contract implementation that takes a whole request
' message, a string-in overload that builds that message, and async versions of both. A string
' overload wraps its single XML text argument in a new request body and casts the client to the
' contract interface to reach the explicit implementation, which forwards the message to the base
' channel. The endpoint, binding and address come from whichever constructor is used, and Close or
' Abort inherited from ClientBase release the channel.
Option Strict On
Option Explicit On

Imports System
Imports System.ServiceModel

Namespace qOPLk
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members rather than into them. The
    ''' class is public and not sealed, so a subclass can add behaviour around the calls.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class wsCollectionPortClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.qOPLk.wsCollectionPort)
        Implements garnerex.EL.qOPLk.wsCollectionPort
        
        ''' <summary>
        ''' Uses the client endpoint in application configuration whose contract is
        ''' wsCollectionPort. ClientBase throws if the configuration has no such endpoint or has
        ''' more than one, so this form only suits a single configured endpoint.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects the configured endpoint by its name, which lets one configuration hold several
        ''' endpoints for this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Binding and behaviours still come from the named configuration entry, but this string
        ''' replaces its address. The string is turned into an EndpointAddress at construction, so a
        ''' malformed URI fails here rather than on the first call.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string-address form, but an EndpointAddress can also carry identity and
        ''' headers that a plain string cannot express.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and the address in code, so no configuration entry is read for the
        ''' endpoint. The binding must match what the service exposes, or calls fail at the
        ''' transport or message level.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' EditorBrowsable Advanced hides this member from normal IntelliSense so callers see the
        ''' string overload first. Its name differs from the contract method, and the Implements
        ''' clause is what binds it to wsCollectionPort.oplCollection.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_oplCollection(ByVal request As garnerex.EL.qOPLk.oplCollectionRequest) As garnerex.EL.qOPLk.oplCollectionResponse Implements garnerex.EL.qOPLk.wsCollectionPort.oplCollection
            ' ClientBase creates the channel on first use and reuses it for later calls on this
            ' instance. After a communication failure the client can enter the Faulted state, and
            ' it must then be aborted and replaced rather than called again.
            Return MyBase.Channel.oplCollection(request)
        End Function
        
        ''' <summary>
        ''' Takes the XML text as a string and returns the result string unwrapped from the reply
        ''' body. The caller builds and parses the XML itself, and nothing here validates it.
        ''' </summary>
        Public Function oplCollection(ByVal xml_collection As String) As String
            ' A fresh request and body are built on each call, so concurrent calls on one client
            ' share no message objects.
            Dim inValue As garnerex.EL.qOPLk.oplCollectionRequest = New garnerex.EL.qOPLk.oplCollectionRequest()
            inValue.Body = New garnerex.EL.qOPLk.oplCollectionRequestBody()
            ' The argument is stored as given, with no check for Nothing or empty text before
            ' sending.
            inValue.Body.xml_collection = xml_collection
            ' The cast to wsCollectionPort is needed because the contract method is implemented
            ' under a different name. Calling through the interface reaches
            ' qOPLk_wsCollectionPort_oplCollection and from there the channel.
            Dim retVal As garnerex.EL.qOPLk.oplCollectionResponse = CType(Me,qOPLk.wsCollectionPort).oplCollection(inValue)
            ' The response wrapper is dropped here, unlike the async overload, which hands back
            ' the whole response.
            Return retVal.Body.oplCollectionResult
        End Function
        
        ''' <summary>
        ''' This is the task-based counterpart of the explicit method. The Task completes when the
        ''' reply arrives, and transport or service errors surface when it is awaited rather than on
        ''' this line.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_oplCollectionAsync(ByVal request As garnerex.EL.qOPLk.oplCollectionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplCollectionResponse) Implements garnerex.EL.qOPLk.wsCollectionPort.oplCollectionAsync
            ' The channel's Task is returned directly without awaiting, so no state machine or
            ' context capture is added here.
            Return MyBase.Channel.oplCollectionAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous string overload, this returns the full response message, so after
        ''' awaiting callers must read Body.oplCollectionResult themselves.
        ''' </summary>
        Public Function oplCollectionAsync(ByVal xml_collection As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplCollectionResponse)
            Dim inValue As garnerex.EL.qOPLk.oplCollectionRequest = New garnerex.EL.qOPLk.oplCollectionRequest()
            inValue.Body = New garnerex.EL.qOPLk.oplCollectionRequestBody()
            inValue.Body.xml_collection = xml_collection
            ' Follows the same cast-through-interface route as the synchronous form, ending at the
            ' channel's async operation.
            Return CType(Me,qOPLk.wsCollectionPort).oplCollectionAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_oplCancelation(ByVal request As garnerex.EL.qOPLk.oplCancelationRequest) As garnerex.EL.qOPLk.oplCancelationResponse Implements garnerex.EL.qOPLk.wsCollectionPort.oplCancelation
            ' Like every explicit member here, it passes the message straight to the channel with
            ' no handling of its own, so timeouts and faults reach the caller unchanged.
            Return MyBase.Channel.oplCancelation(request)
        End Function
        
        ''' <summary>
        ''' Uses the same wrap, call and unwrap steps as oplCollection, with the text carried in
        ''' xml_cancelation and read back from oplCancelationResult. For example, cancelation text T
        ''' becomes inValue.Body.xml_cancelation = T, goes over the channel, and the reply's
        ''' Body.oplCancelationResult string is returned.
        ''' </summary>
        Public Function oplCancelation(ByVal xml_cancelation As String) As String
            Dim inValue As garnerex.EL.qOPLk.oplCancelationRequest = New garnerex.EL.qOPLk.oplCancelationRequest()
            inValue.Body = New garnerex.EL.qOPLk.oplCancelationRequestBody()
            inValue.Body.xml_cancelation = xml_cancelation
            ' A reply whose Body is missing would make the next line throw, because the result is
            ' read without a check.
            Dim retVal As garnerex.EL.qOPLk.oplCancelationResponse = CType(Me,qOPLk.wsCollectionPort).oplCancelation(inValue)
            Return retVal.Body.oplCancelationResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_oplCancelationAsync(ByVal request As garnerex.EL.qOPLk.oplCancelationRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplCancelationResponse) Implements garnerex.EL.qOPLk.wsCollectionPort.oplCancelationAsync
            Return MyBase.Channel.oplCancelationAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns Task of oplCancelationResponse, not a string, so synchronous and async callers
        ''' of this operation handle different result types.
        ''' </summary>
        Public Function oplCancelationAsync(ByVal xml_cancelation As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplCancelationResponse)
            Dim inValue As garnerex.EL.qOPLk.oplCancelationRequest = New garnerex.EL.qOPLk.oplCancelationRequest()
            inValue.Body = New garnerex.EL.qOPLk.oplCancelationRequestBody()
            inValue.Body.xml_cancelation = xml_cancelation
            Return CType(Me,qOPLk.wsCollectionPort).oplCancelationAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_oplEdition(ByVal request As garnerex.EL.qOPLk.oplEditionRequest) As garnerex.EL.qOPLk.oplEditionResponse Implements garnerex.EL.qOPLk.wsCollectionPort.oplEdition
            ' Keep this member's signature in step with wsCollectionPort.oplEdition, since the
            ' Implements clause requires an exact match.
            Return MyBase.Channel.oplEdition(request)
        End Function
        
        ''' <summary>
        ''' Edition requests follow the same pattern. Only the body type and its xml_edition member
        ''' change, so adding a new operation means repeating all four forms with its own request,
        ''' body and response types.
        ''' </summary>
        Public Function oplEdition(ByVal xml_edition As String) As String
            Dim inValue As garnerex.EL.qOPLk.oplEditionRequest = New garnerex.EL.qOPLk.oplEditionRequest()
            inValue.Body = New garnerex.EL.qOPLk.oplEditionRequestBody()
            inValue.Body.xml_edition = xml_edition
            Dim retVal As garnerex.EL.qOPLk.oplEditionResponse = CType(Me,qOPLk.wsCollectionPort).oplEdition(inValue)
            Return retVal.Body.oplEditionResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_oplEditionAsync(ByVal request As garnerex.EL.qOPLk.oplEditionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplEditionResponse) Implements garnerex.EL.qOPLk.wsCollectionPort.oplEditionAsync
            Return MyBase.Channel.oplEditionAsync(request)
        End Function
        
        ''' <summary>
        ''' The xml_edition text is placed in a new body before the Task is created. Changing the
        ''' argument string afterwards therefore cannot alter the message being sent.
        ''' </summary>
        Public Function oplEditionAsync(ByVal xml_edition As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplEditionResponse)
            Dim inValue As garnerex.EL.qOPLk.oplEditionRequest = New garnerex.EL.qOPLk.oplEditionRequest()
            inValue.Body = New garnerex.EL.qOPLk.oplEditionRequestBody()
            inValue.Body.xml_edition = xml_edition
            Return CType(Me,qOPLk.wsCollectionPort).oplEditionAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_getRefOpl(ByVal request As garnerex.EL.qOPLk.getRefOplRequest) As garnerex.EL.qOPLk.getRefOplResponse Implements garnerex.EL.qOPLk.wsCollectionPort.getRefOpl
            Return MyBase.Channel.getRefOpl(request)
        End Function
        
        ''' <summary>
        ''' The parameter keeps the same name as the body member it fills, xml_getpdfRefOpl. The
        ''' result is read from getRefOplResult, not from a field named after the parameter.
        ''' </summary>
        Public Function getRefOpl(ByVal xml_getpdfRefOpl As String) As String
            Dim inValue As garnerex.EL.qOPLk.getRefOplRequest = New garnerex.EL.qOPLk.getRefOplRequest()
            inValue.Body = New garnerex.EL.qOPLk.getRefOplRequestBody()
            inValue.Body.xml_getpdfRefOpl = xml_getpdfRefOpl
            Dim retVal As garnerex.EL.qOPLk.getRefOplResponse = CType(Me,qOPLk.wsCollectionPort).getRefOpl(inValue)
            Return retVal.Body.getRefOplResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_getRefOplAsync(ByVal request As garnerex.EL.qOPLk.getRefOplRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.getRefOplResponse) Implements garnerex.EL.qOPLk.wsCollectionPort.getRefOplAsync
            Return MyBase.Channel.getRefOplAsync(request)
        End Function
        
        ''' <summary>
        ''' The caller must await the Task and read Body.getRefOplResult. Blocking on it with Result
        ''' inside a UI or synchronization context can deadlock if the continuation needs that
        ''' context.
        ''' </summary>
        Public Function getRefOplAsync(ByVal xml_getpdfRefOpl As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.getRefOplResponse)
            Dim inValue As garnerex.EL.qOPLk.getRefOplRequest = New garnerex.EL.qOPLk.getRefOplRequest()
            inValue.Body = New garnerex.EL.qOPLk.getRefOplRequestBody()
            inValue.Body.xml_getpdfRefOpl = xml_getpdfRefOpl
            Return CType(Me,qOPLk.wsCollectionPort).getRefOplAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_domiOpl(ByVal request As garnerex.EL.qOPLk.domiOplRequest) As garnerex.EL.qOPLk.domiOplResponse Implements garnerex.EL.qOPLk.wsCollectionPort.domiOpl
            Return MyBase.Channel.domiOpl(request)
        End Function
        
        ''' <summary>
        ''' Sends xml_domicilia as the only body member and returns domiOplResult as text. Any
        ''' status or error inside that XML is left for the caller to interpret.
        ''' </summary>
        Public Function domiOpl(ByVal xml_domicilia As String) As String
            Dim inValue As garnerex.EL.qOPLk.domiOplRequest = New garnerex.EL.qOPLk.domiOplRequest()
            inValue.Body = New garnerex.EL.qOPLk.domiOplRequestBody()
            inValue.Body.xml_domicilia = xml_domicilia
            Dim retVal As garnerex.EL.qOPLk.domiOplResponse = CType(Me,qOPLk.wsCollectionPort).domiOpl(inValue)
            Return retVal.Body.domiOplResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_domiOplAsync(ByVal request As garnerex.EL.qOPLk.domiOplRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.domiOplResponse) Implements garnerex.EL.qOPLk.wsCollectionPort.domiOplAsync
            Return MyBase.Channel.domiOplAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the request in the same way as domiOpl but returns the whole domiOplResponse
        ''' Task.
        ''' </summary>
        Public Function domiOplAsync(ByVal xml_domicilia As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.domiOplResponse)
            Dim inValue As garnerex.EL.qOPLk.domiOplRequest = New garnerex.EL.qOPLk.domiOplRequest()
            inValue.Body = New garnerex.EL.qOPLk.domiOplRequestBody()
            inValue.Body.xml_domicilia = xml_domicilia
            Return CType(Me,qOPLk.wsCollectionPort).domiOplAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_cancelOplInt(ByVal request As garnerex.EL.qOPLk.cancelOplIntRequest) As garnerex.EL.qOPLk.cancelOplIntResponse Implements garnerex.EL.qOPLk.wsCollectionPort.cancelOplInt
            Return MyBase.Channel.cancelOplInt(request)
        End Function
        
        ''' <summary>
        ''' The cancelOplInt operation is separate from oplCancelation, with its own request type
        ''' and body member xml_cancel_int. Text meant for one cannot be sent through the other,
        ''' because each body type carries only its own member.
        ''' </summary>
        Public Function cancelOplInt(ByVal xml_cancel_int As String) As String
            Dim inValue As garnerex.EL.qOPLk.cancelOplIntRequest = New garnerex.EL.qOPLk.cancelOplIntRequest()
            inValue.Body = New garnerex.EL.qOPLk.cancelOplIntRequestBody()
            inValue.Body.xml_cancel_int = xml_cancel_int
            Dim retVal As garnerex.EL.qOPLk.cancelOplIntResponse = CType(Me,qOPLk.wsCollectionPort).cancelOplInt(inValue)
            Return retVal.Body.cancelOplIntResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_cancelOplIntAsync(ByVal request As garnerex.EL.qOPLk.cancelOplIntRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.cancelOplIntResponse) Implements garnerex.EL.qOPLk.wsCollectionPort.cancelOplIntAsync
            Return MyBase.Channel.cancelOplIntAsync(request)
        End Function
        
        ''' <summary>
        ''' Async form of cancelOplInt, and it shares the same channel as every other call on this
        ''' client instance.
        ''' </summary>
        Public Function cancelOplIntAsync(ByVal xml_cancel_int As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.cancelOplIntResponse)
            Dim inValue As garnerex.EL.qOPLk.cancelOplIntRequest = New garnerex.EL.qOPLk.cancelOplIntRequest()
            inValue.Body = New garnerex.EL.qOPLk.cancelOplIntRequestBody()
            inValue.Body.xml_cancel_int = xml_cancel_int
            Return CType(Me,qOPLk.wsCollectionPort).cancelOplIntAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_oplListPols(ByVal request As garnerex.EL.qOPLk.oplListPolsRequest) As garnerex.EL.qOPLk.oplListPolsResponse Implements garnerex.EL.qOPLk.wsCollectionPort.oplListPols
            Return MyBase.Channel.oplListPols(request)
        End Function
        
        ''' <summary>
        ''' oplListPols and oplListReceipts both take a parameter named xml_list, but each builds
        ''' its own request body type. The same text sent to each reaches two different service
        ''' operations and comes back through different result members.
        ''' </summary>
        Public Function oplListPols(ByVal xml_list As String) As String
            Dim inValue As garnerex.EL.qOPLk.oplListPolsRequest = New garnerex.EL.qOPLk.oplListPolsRequest()
            inValue.Body = New garnerex.EL.qOPLk.oplListPolsRequestBody()
            inValue.Body.xml_list = xml_list
            Dim retVal As garnerex.EL.qOPLk.oplListPolsResponse = CType(Me,qOPLk.wsCollectionPort).oplListPols(inValue)
            Return retVal.Body.oplListPolsResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_oplListPolsAsync(ByVal request As garnerex.EL.qOPLk.oplListPolsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplListPolsResponse) Implements garnerex.EL.qOPLk.wsCollectionPort.oplListPolsAsync
            Return MyBase.Channel.oplListPolsAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the full oplListPolsResponse Task, and the list result is read from
        ''' Body.oplListPolsResult after awaiting.
        ''' </summary>
        Public Function oplListPolsAsync(ByVal xml_list As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplListPolsResponse)
            Dim inValue As garnerex.EL.qOPLk.oplListPolsRequest = New garnerex.EL.qOPLk.oplListPolsRequest()
            inValue.Body = New garnerex.EL.qOPLk.oplListPolsRequestBody()
            inValue.Body.xml_list = xml_list
            Return CType(Me,qOPLk.wsCollectionPort).oplListPolsAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_oplListReceipts(ByVal request As garnerex.EL.qOPLk.oplListReceiptsRequest) As garnerex.EL.qOPLk.oplListReceiptsResponse Implements garnerex.EL.qOPLk.wsCollectionPort.oplListReceipts
            Return MyBase.Channel.oplListReceipts(request)
        End Function
        
        ''' <summary>
        ''' Same shape as oplListPols, but the message goes through the oplListReceipts contract
        ''' operation and the text comes back in oplListReceiptsResult.
        ''' </summary>
        Public Function oplListReceipts(ByVal xml_list As String) As String
            Dim inValue As garnerex.EL.qOPLk.oplListReceiptsRequest = New garnerex.EL.qOPLk.oplListReceiptsRequest()
            inValue.Body = New garnerex.EL.qOPLk.oplListReceiptsRequestBody()
            inValue.Body.xml_list = xml_list
            Dim retVal As garnerex.EL.qOPLk.oplListReceiptsResponse = CType(Me,qOPLk.wsCollectionPort).oplListReceipts(inValue)
            Return retVal.Body.oplListReceiptsResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_oplListReceiptsAsync(ByVal request As garnerex.EL.qOPLk.oplListReceiptsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplListReceiptsResponse) Implements garnerex.EL.qOPLk.wsCollectionPort.oplListReceiptsAsync
            Return MyBase.Channel.oplListReceiptsAsync(request)
        End Function
        
        ''' <summary>
        ''' Awaiting this Task yields oplListReceiptsResponse. Failures raised by the channel appear
        ''' as exceptions on await.
        ''' </summary>
        Public Function oplListReceiptsAsync(ByVal xml_list As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplListReceiptsResponse)
            Dim inValue As garnerex.EL.qOPLk.oplListReceiptsRequest = New garnerex.EL.qOPLk.oplListReceiptsRequest()
            inValue.Body = New garnerex.EL.qOPLk.oplListReceiptsRequestBody()
            inValue.Body.xml_list = xml_list
            Return CType(Me,qOPLk.wsCollectionPort).oplListReceiptsAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_oplConciliation(ByVal request As garnerex.EL.qOPLk.oplConciliationRequest) As garnerex.EL.qOPLk.oplConciliationResponse Implements garnerex.EL.qOPLk.wsCollectionPort.oplConciliation
            Return MyBase.Channel.oplConciliation(request)
        End Function
        
        ''' <summary>
        ''' Sends xml_conciliation and returns oplConciliationResult. This is the last operation
        ''' here, and it follows the same four-form pattern as the eight before it.
        ''' </summary>
        Public Function oplConciliation(ByVal xml_conciliation As String) As String
            Dim inValue As garnerex.EL.qOPLk.oplConciliationRequest = New garnerex.EL.qOPLk.oplConciliationRequest()
            inValue.Body = New garnerex.EL.qOPLk.oplConciliationRequestBody()
            inValue.Body.xml_conciliation = xml_conciliation
            Dim retVal As garnerex.EL.qOPLk.oplConciliationResponse = CType(Me,qOPLk.wsCollectionPort).oplConciliation(inValue)
            Return retVal.Body.oplConciliationResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qOPLk_wsCollectionPort_oplConciliationAsync(ByVal request As garnerex.EL.qOPLk.oplConciliationRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplConciliationResponse) Implements garnerex.EL.qOPLk.wsCollectionPort.oplConciliationAsync
            Return MyBase.Channel.oplConciliationAsync(request)
        End Function
        
        ''' <summary>
        ''' Like every async string overload here, it returns the channel's Task unchanged.
        ''' Cancellation and timeout come only from the binding settings, since no CancellationToken
        ''' is accepted.
        ''' </summary>
        Public Function oplConciliationAsync(ByVal xml_conciliation As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplConciliationResponse)
            Dim inValue As garnerex.EL.qOPLk.oplConciliationRequest = New garnerex.EL.qOPLk.oplConciliationRequest()
            inValue.Body = New garnerex.EL.qOPLk.oplConciliationRequestBody()
            inValue.Body.xml_conciliation = xml_conciliation
            Return CType(Me,qOPLk.wsCollectionPort).oplConciliationAsync(inValue)
        End Function
    End Class
End Namespace
