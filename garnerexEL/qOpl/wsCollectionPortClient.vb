' Calls a remote SOAP service through WCF: the class is a client for the wsCollectionPort
' contract, and each service operation is reached in two forms. A caller either passes a full
' request message or passes plain XML strings. The string overloads build the request message,
' send it through the contract interface, and unwrap the result. The interface members in turn
' forward the message to the channel that ClientBase builds from the endpoint chosen by the
' constructor. Synchronous string overloads return the result string, while the async overloads
' return the task of the whole response message, which the caller must unwrap.
Option Strict On
Option Explicit On

Imports System.ServiceModel

Namespace qOpl
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members, so to trace a call you need
    ''' a breakpoint inside them. ClientBase supplies the Channel, opening and closing, and the
    ''' fault state that the members share. Once a call faults the channel, that instance can no
    ''' longer be used and a new client must be created.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class wsCollectionPortClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.qOpl.wsCollectionPort)
        Implements garnerex.EL.qOpl.wsCollectionPort
        
        ''' <summary>
        ''' With no arguments, ClientBase looks in the application configuration for the endpoint of
        ''' this contract. Construction fails if none, or more than one, is configured.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks a named client endpoint from configuration. That lets you choose among several
        ''' endpoints declared for the same contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the binding and settings of the named configuration endpoint but sends to
        ''' remoteAddress instead of the configured address. The string is turned into an
        ''' EndpointAddress by the base class.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string form, except that an EndpointAddress object can also carry identity
        ''' or headers along with the URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file at all: the caller supplies the binding and address in code.
        ''' That is the route to use when endpoint settings are computed at run time.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' EditorBrowsable Advanced can hide this message-level overload from IntelliSense, which
        ''' favours the string overload. It remains public, and it is the member that the contract
        ''' interface dispatches to for getCollection.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getCollection(ByVal request As garnerex.EL.qOpl.getCollectionRequest) As garnerex.EL.qOpl.getCollectionResponse Implements garnerex.EL.qOpl.wsCollectionPort.getCollection
            ' Channel is created on first use and the client opens itself implicitly. The request
            ' object is serialized as-is, so a request whose Body is Nothing is sent without the
            ' xml_emision and xml_collection values.
            Return MyBase.Channel.getCollection(request)
        End Function
        
        ''' <summary>
        ''' Takes the two XML payloads and returns the service's result string. A call with
        ''' "&lt;e/&gt;" and "&lt;c/&gt;" puts those strings into the Body fields, sends one
        ''' getCollection message, and returns whatever getCollectionResult holds. The strings are
        ''' passed through unchecked.
        ''' </summary>
        Public Function getCollection(ByVal xml_emision As String, ByVal xml_collection As String) As String
            ' A fresh request and body are built on every call, so nothing is shared between calls
            ' on the same client.
            Dim inValue As garnerex.EL.qOpl.getCollectionRequest = New garnerex.EL.qOpl.getCollectionRequest
            inValue.Body = New garnerex.EL.qOpl.getCollectionRequestBody
            inValue.Body.xml_emision = xml_emision
            inValue.Body.xml_collection = xml_collection
            ' The cast to the interface routes the call to whichever member implements the
            ' contract operation. Here that is the public message-level getCollection overload
            ' above.
            Dim retVal As garnerex.EL.qOpl.getCollectionResponse = CType(Me, garnerex.EL.qOpl.wsCollectionPort).getCollection(inValue)
            ' If the response arrives without a Body, this line throws NullReferenceException
            ' rather than returning Nothing.
            Return retVal.Body.getCollectionResult
        End Function
        
        ''' <summary>
        ''' Returns the channel's task directly, so exceptions from the call surface when the task
        ''' is awaited or inspected.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getCollectionAsync(ByVal request As garnerex.EL.qOpl.getCollectionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.getCollectionResponse) Implements garnerex.EL.qOpl.wsCollectionPort.getCollectionAsync
            Return MyBase.Channel.getCollectionAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous form, this returns the task of the full response. After awaiting
        ''' it, the caller reads Body.getCollectionResult to get the string.
        ''' </summary>
        Public Function getCollectionAsync(ByVal xml_emision As String, ByVal xml_collection As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.getCollectionResponse)
            Dim inValue As garnerex.EL.qOpl.getCollectionRequest = New garnerex.EL.qOpl.getCollectionRequest
            inValue.Body = New garnerex.EL.qOpl.getCollectionRequestBody
            inValue.Body.xml_emision = xml_emision
            inValue.Body.xml_collection = xml_collection
            ' The request is fully built before the call, so the task does not depend on any later
            ' change to the arguments.
            Return CType(Me, garnerex.EL.qOpl.wsCollectionPort).getCollectionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Having no access modifier, this function is Public under VB rules. Its unusual name
        ''' avoids a clash with the string overload named oplCollection, and the Implements clause,
        ''' not the name, binds it to the contract's oplCollection.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_oplCollection(ByVal request As garnerex.EL.qOpl.oplCollectionRequest) As garnerex.EL.qOpl.oplCollectionResponse Implements garnerex.EL.qOpl.wsCollectionPort.oplCollection
            Return MyBase.Channel.oplCollection(request)
        End Function
        
        ''' <summary>
        ''' Wraps one XML string in an oplCollection request and returns oplCollectionResult from
        ''' the reply. For example, passing "&lt;c/&gt;" sends a body whose xml_collection is
        ''' "&lt;c/&gt;". Faults and communication errors from the service propagate to the caller
        ''' as exceptions.
        ''' </summary>
        Public Function oplCollection(ByVal xml_collection As String) As String
            Dim inValue As garnerex.EL.qOpl.oplCollectionRequest = New garnerex.EL.qOpl.oplCollectionRequest
            inValue.Body = New garnerex.EL.qOpl.oplCollectionRequestBody
            inValue.Body.xml_collection = xml_collection
            Dim retVal As garnerex.EL.qOpl.oplCollectionResponse = CType(Me, garnerex.EL.qOpl.wsCollectionPort).oplCollection(inValue)
            Return retVal.Body.oplCollectionResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_oplCollectionAsync(ByVal request As garnerex.EL.qOpl.oplCollectionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplCollectionResponse) Implements garnerex.EL.qOpl.wsCollectionPort.oplCollectionAsync
            Return MyBase.Channel.oplCollectionAsync(request)
        End Function
        
        ''' <summary>
        ''' Async counterpart of oplCollection. It returns the raw response task, so the result
        ''' string must be read from Body.oplCollectionResult after completion.
        ''' </summary>
        Public Function oplCollectionAsync(ByVal xml_collection As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplCollectionResponse)
            Dim inValue As garnerex.EL.qOpl.oplCollectionRequest = New garnerex.EL.qOpl.oplCollectionRequest
            inValue.Body = New garnerex.EL.qOpl.oplCollectionRequestBody
            inValue.Body.xml_collection = xml_collection
            Return CType(Me, garnerex.EL.qOpl.wsCollectionPort).oplCollectionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Bound to the contract's oplCancelation by its Implements clause. The string overload
        ''' reaches it through the interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_oplCancelation(ByVal request As garnerex.EL.qOpl.oplCancelationRequest) As garnerex.EL.qOpl.oplCancelationResponse Implements garnerex.EL.qOpl.wsCollectionPort.oplCancelation
            Return MyBase.Channel.oplCancelation(request)
        End Function
        
        ''' <summary>
        ''' Sends xml_cancelation as the only body field and returns oplCancelationResult. The same
        ''' request-build, interface-call, unwrap sequence is used by every synchronous string
        ''' overload here.
        ''' </summary>
        Public Function oplCancelation(ByVal xml_cancelation As String) As String
            Dim inValue As garnerex.EL.qOpl.oplCancelationRequest = New garnerex.EL.qOpl.oplCancelationRequest
            inValue.Body = New garnerex.EL.qOpl.oplCancelationRequestBody
            inValue.Body.xml_cancelation = xml_cancelation
            Dim retVal As garnerex.EL.qOpl.oplCancelationResponse = CType(Me, garnerex.EL.qOpl.wsCollectionPort).oplCancelation(inValue)
            Return retVal.Body.oplCancelationResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_oplCancelationAsync(ByVal request As garnerex.EL.qOpl.oplCancelationRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplCancelationResponse) Implements garnerex.EL.qOpl.wsCollectionPort.oplCancelationAsync
            Return MyBase.Channel.oplCancelationAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the same cancelation request as the synchronous form but hands back the pending
        ''' response task without unwrapping it.
        ''' </summary>
        Public Function oplCancelationAsync(ByVal xml_cancelation As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplCancelationResponse)
            Dim inValue As garnerex.EL.qOpl.oplCancelationRequest = New garnerex.EL.qOpl.oplCancelationRequest
            inValue.Body = New garnerex.EL.qOpl.oplCancelationRequestBody
            inValue.Body.xml_cancelation = xml_cancelation
            Return CType(Me, garnerex.EL.qOpl.wsCollectionPort).oplCancelationAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member behind the oplEdition contract operation. It forwards the request
        ''' unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_oplEdition(ByVal request As garnerex.EL.qOpl.oplEditionRequest) As garnerex.EL.qOpl.oplEditionResponse Implements garnerex.EL.qOpl.wsCollectionPort.oplEdition
            Return MyBase.Channel.oplEdition(request)
        End Function
        
        ''' <summary>
        ''' Puts xml_edition into a new request body and returns the oplEditionResult string from
        ''' the reply message.
        ''' </summary>
        Public Function oplEdition(ByVal xml_edition As String) As String
            Dim inValue As garnerex.EL.qOpl.oplEditionRequest = New garnerex.EL.qOpl.oplEditionRequest
            inValue.Body = New garnerex.EL.qOpl.oplEditionRequestBody
            inValue.Body.xml_edition = xml_edition
            Dim retVal As garnerex.EL.qOpl.oplEditionResponse = CType(Me, garnerex.EL.qOpl.wsCollectionPort).oplEdition(inValue)
            Return retVal.Body.oplEditionResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_oplEditionAsync(ByVal request As garnerex.EL.qOpl.oplEditionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplEditionResponse) Implements garnerex.EL.qOpl.wsCollectionPort.oplEditionAsync
            Return MyBase.Channel.oplEditionAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the task of the full oplEdition response. Awaiting it yields the message, whose
        ''' Body holds oplEditionResult.
        ''' </summary>
        Public Function oplEditionAsync(ByVal xml_edition As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplEditionResponse)
            Dim inValue As garnerex.EL.qOpl.oplEditionRequest = New garnerex.EL.qOpl.oplEditionRequest
            inValue.Body = New garnerex.EL.qOpl.oplEditionRequestBody
            inValue.Body.xml_edition = xml_edition
            Return CType(Me, garnerex.EL.qOpl.wsCollectionPort).oplEditionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements the contract's getRefOpl operation by forwarding the message to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_getRefOpl(ByVal request As garnerex.EL.qOpl.getRefOplRequest) As garnerex.EL.qOpl.getRefOplResponse Implements garnerex.EL.qOpl.wsCollectionPort.getRefOpl
            Return MyBase.Channel.getRefOpl(request)
        End Function
        
        ''' <summary>
        ''' The parameter and body field are both named xml_getpdfRefOpl while the operation is
        ''' getRefOpl. A rename on either side must keep the body field name, which controls what is
        ''' serialized. The return value is getRefOplResult.
        ''' </summary>
        Public Function getRefOpl(ByVal xml_getpdfRefOpl As String) As String
            Dim inValue As garnerex.EL.qOpl.getRefOplRequest = New garnerex.EL.qOpl.getRefOplRequest
            inValue.Body = New garnerex.EL.qOpl.getRefOplRequestBody
            inValue.Body.xml_getpdfRefOpl = xml_getpdfRefOpl
            Dim retVal As garnerex.EL.qOpl.getRefOplResponse = CType(Me, garnerex.EL.qOpl.wsCollectionPort).getRefOpl(inValue)
            Return retVal.Body.getRefOplResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_getRefOplAsync(ByVal request As garnerex.EL.qOpl.getRefOplRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.getRefOplResponse) Implements garnerex.EL.qOpl.wsCollectionPort.getRefOplAsync
            Return MyBase.Channel.getRefOplAsync(request)
        End Function
        
        ''' <summary>
        ''' Same request as getRefOpl, returned as a response task whose Body.getRefOplResult holds
        ''' the string.
        ''' </summary>
        Public Function getRefOplAsync(ByVal xml_getpdfRefOpl As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.getRefOplResponse)
            Dim inValue As garnerex.EL.qOpl.getRefOplRequest = New garnerex.EL.qOpl.getRefOplRequest
            inValue.Body = New garnerex.EL.qOpl.getRefOplRequestBody
            inValue.Body.xml_getpdfRefOpl = xml_getpdfRefOpl
            Return CType(Me, garnerex.EL.qOpl.wsCollectionPort).getRefOplAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Forwards a domiOpl request message to the channel and returns the reply message as
        ''' received.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_domiOpl(ByVal request As garnerex.EL.qOpl.domiOplRequest) As garnerex.EL.qOpl.domiOplResponse Implements garnerex.EL.qOpl.wsCollectionPort.domiOpl
            Return MyBase.Channel.domiOpl(request)
        End Function
        
        ''' <summary>
        ''' Copies xml_domicilia into the request body and returns domiOplResult. Only that one
        ''' field is set on the body.
        ''' </summary>
        Public Function domiOpl(ByVal xml_domicilia As String) As String
            Dim inValue As garnerex.EL.qOpl.domiOplRequest = New garnerex.EL.qOpl.domiOplRequest
            inValue.Body = New garnerex.EL.qOpl.domiOplRequestBody
            inValue.Body.xml_domicilia = xml_domicilia
            Dim retVal As garnerex.EL.qOpl.domiOplResponse = CType(Me, garnerex.EL.qOpl.wsCollectionPort).domiOpl(inValue)
            Return retVal.Body.domiOplResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_domiOplAsync(ByVal request As garnerex.EL.qOpl.domiOplRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.domiOplResponse) Implements garnerex.EL.qOpl.wsCollectionPort.domiOplAsync
            Return MyBase.Channel.domiOplAsync(request)
        End Function
        
        ''' <summary>
        ''' Async form of domiOpl. Unwrapping the result is left to the caller.
        ''' </summary>
        Public Function domiOplAsync(ByVal xml_domicilia As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.domiOplResponse)
            Dim inValue As garnerex.EL.qOpl.domiOplRequest = New garnerex.EL.qOpl.domiOplRequest
            inValue.Body = New garnerex.EL.qOpl.domiOplRequestBody
            inValue.Body.xml_domicilia = xml_domicilia
            Return CType(Me, garnerex.EL.qOpl.wsCollectionPort).domiOplAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements cancelOplInt, a separate contract operation from oplCancelation, with its own
        ''' request and response types.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_cancelOplInt(ByVal request As garnerex.EL.qOpl.cancelOplIntRequest) As garnerex.EL.qOpl.cancelOplIntResponse Implements garnerex.EL.qOpl.wsCollectionPort.cancelOplInt
            Return MyBase.Channel.cancelOplInt(request)
        End Function
        
        ''' <summary>
        ''' Sends xml_cancel_int and returns cancelOplIntResult. Mixing this up with oplCancelation
        ''' would still compile only if types matched, and they do not, since each has its own
        ''' message classes.
        ''' </summary>
        Public Function cancelOplInt(ByVal xml_cancel_int As String) As String
            Dim inValue As garnerex.EL.qOpl.cancelOplIntRequest = New garnerex.EL.qOpl.cancelOplIntRequest
            inValue.Body = New garnerex.EL.qOpl.cancelOplIntRequestBody
            inValue.Body.xml_cancel_int = xml_cancel_int
            Dim retVal As garnerex.EL.qOpl.cancelOplIntResponse = CType(Me, garnerex.EL.qOpl.wsCollectionPort).cancelOplInt(inValue)
            Return retVal.Body.cancelOplIntResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_cancelOplIntAsync(ByVal request As garnerex.EL.qOpl.cancelOplIntRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.cancelOplIntResponse) Implements garnerex.EL.qOpl.wsCollectionPort.cancelOplIntAsync
            Return MyBase.Channel.cancelOplIntAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the pending cancelOplInt response task. The caller reads Body.cancelOplIntResult
        ''' after it completes.
        ''' </summary>
        Public Function cancelOplIntAsync(ByVal xml_cancel_int As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.cancelOplIntResponse)
            Dim inValue As garnerex.EL.qOpl.cancelOplIntRequest = New garnerex.EL.qOpl.cancelOplIntRequest
            inValue.Body = New garnerex.EL.qOpl.cancelOplIntRequestBody
            inValue.Body.xml_cancel_int = xml_cancel_int
            Return CType(Me, garnerex.EL.qOpl.wsCollectionPort).cancelOplIntAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for the oplListPols contract operation, passing the request
        ''' straight to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_oplListPols(ByVal request As garnerex.EL.qOpl.oplListPolsRequest) As garnerex.EL.qOpl.oplListPolsResponse Implements garnerex.EL.qOpl.wsCollectionPort.oplListPols
            Return MyBase.Channel.oplListPols(request)
        End Function
        
        ''' <summary>
        ''' oplListPols and oplListReceipts both take a body field named xml_list but use different
        ''' request types. The same string can therefore be sent to either operation, and the result
        ''' comes from oplListPolsResult here.
        ''' </summary>
        Public Function oplListPols(ByVal xml_list As String) As String
            Dim inValue As garnerex.EL.qOpl.oplListPolsRequest = New garnerex.EL.qOpl.oplListPolsRequest
            inValue.Body = New garnerex.EL.qOpl.oplListPolsRequestBody
            inValue.Body.xml_list = xml_list
            Dim retVal As garnerex.EL.qOpl.oplListPolsResponse = CType(Me, garnerex.EL.qOpl.wsCollectionPort).oplListPols(inValue)
            Return retVal.Body.oplListPolsResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_oplListPolsAsync(ByVal request As garnerex.EL.qOpl.oplListPolsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplListPolsResponse) Implements garnerex.EL.qOpl.wsCollectionPort.oplListPolsAsync
            Return MyBase.Channel.oplListPolsAsync(request)
        End Function
        
        ''' <summary>
        ''' Async oplListPols. It returns the whole response, not the result string.
        ''' </summary>
        Public Function oplListPolsAsync(ByVal xml_list As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplListPolsResponse)
            Dim inValue As garnerex.EL.qOpl.oplListPolsRequest = New garnerex.EL.qOpl.oplListPolsRequest
            inValue.Body = New garnerex.EL.qOpl.oplListPolsRequestBody
            inValue.Body.xml_list = xml_list
            Return CType(Me, garnerex.EL.qOpl.wsCollectionPort).oplListPolsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements the contract's oplListReceipts by forwarding the message to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_oplListReceipts(ByVal request As garnerex.EL.qOpl.oplListReceiptsRequest) As garnerex.EL.qOpl.oplListReceiptsResponse Implements garnerex.EL.qOpl.wsCollectionPort.oplListReceipts
            Return MyBase.Channel.oplListReceipts(request)
        End Function
        
        ''' <summary>
        ''' Puts xml_list into an oplListReceipts body and returns oplListReceiptsResult from the
        ''' reply.
        ''' </summary>
        Public Function oplListReceipts(ByVal xml_list As String) As String
            Dim inValue As garnerex.EL.qOpl.oplListReceiptsRequest = New garnerex.EL.qOpl.oplListReceiptsRequest
            inValue.Body = New garnerex.EL.qOpl.oplListReceiptsRequestBody
            inValue.Body.xml_list = xml_list
            Dim retVal As garnerex.EL.qOpl.oplListReceiptsResponse = CType(Me, garnerex.EL.qOpl.wsCollectionPort).oplListReceipts(inValue)
            Return retVal.Body.oplListReceiptsResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_oplListReceiptsAsync(ByVal request As garnerex.EL.qOpl.oplListReceiptsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplListReceiptsResponse) Implements garnerex.EL.qOpl.wsCollectionPort.oplListReceiptsAsync
            Return MyBase.Channel.oplListReceiptsAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the same oplListReceipts request and returns the channel's response task without
        ''' awaiting it.
        ''' </summary>
        Public Function oplListReceiptsAsync(ByVal xml_list As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplListReceiptsResponse)
            Dim inValue As garnerex.EL.qOpl.oplListReceiptsRequest = New garnerex.EL.qOpl.oplListReceiptsRequest
            inValue.Body = New garnerex.EL.qOpl.oplListReceiptsRequestBody
            inValue.Body.xml_list = xml_list
            Return CType(Me, garnerex.EL.qOpl.wsCollectionPort).oplListReceiptsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member behind the contract's oplConciliation operation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_oplConciliation(ByVal request As garnerex.EL.qOpl.oplConciliationRequest) As garnerex.EL.qOpl.oplConciliationResponse Implements garnerex.EL.qOpl.wsCollectionPort.oplConciliation
            Return MyBase.Channel.oplConciliation(request)
        End Function
        
        ''' <summary>
        ''' Copies xml_conciliation into the request body, sends it, and returns the
        ''' oplConciliationResult string from the response.
        ''' </summary>
        Public Function oplConciliation(ByVal xml_conciliation As String) As String
            Dim inValue As garnerex.EL.qOpl.oplConciliationRequest = New garnerex.EL.qOpl.oplConciliationRequest
            inValue.Body = New garnerex.EL.qOpl.oplConciliationRequestBody
            inValue.Body.xml_conciliation = xml_conciliation
            Dim retVal As garnerex.EL.qOpl.oplConciliationResponse = CType(Me, garnerex.EL.qOpl.wsCollectionPort).oplConciliation(inValue)
            Return retVal.Body.oplConciliationResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function qOpl_wsCollectionPort_oplConciliationAsync(ByVal request As garnerex.EL.qOpl.oplConciliationRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplConciliationResponse) Implements garnerex.EL.qOpl.wsCollectionPort.oplConciliationAsync
            Return MyBase.Channel.oplConciliationAsync(request)
        End Function
        
        ''' <summary>
        ''' Async form of oplConciliation. The caller awaits the task and reads
        ''' Body.oplConciliationResult, with any service fault surfacing at that point.
        ''' </summary>
        Public Function oplConciliationAsync(ByVal xml_conciliation As String) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplConciliationResponse)
            Dim inValue As garnerex.EL.qOpl.oplConciliationRequest = New garnerex.EL.qOpl.oplConciliationRequest
            inValue.Body = New garnerex.EL.qOpl.oplConciliationRequestBody
            inValue.Body.xml_conciliation = xml_conciliation
            Return CType(Me, garnerex.EL.qOpl.wsCollectionPort).oplConciliationAsync(inValue)
        End Function
    End Class
    
End Namespace
