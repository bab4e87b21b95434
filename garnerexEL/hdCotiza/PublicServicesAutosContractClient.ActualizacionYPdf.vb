' Exposes the remote auto-insurance quoting service to callers as ordinary methods, each operation
' reachable in two forms. One form implements the service contract interface and hands the
' message-contract request straight to MyBase.Channel, the proxy that ClientBase creates and opens
' on first use. The other form takes plain arguments and packs them into a new request wrapper. It
' then calls back through CType(Me, PublicServicesAutosContract) so the call lands in the
' interface implementation, and in the synchronous case it unwraps one member of the response. The
' async wrappers skip that last step and return the whole response task, so their callers read the
' member themselves. All members share the one channel held by the ClientBase instance, so once
' that channel faults, later calls on the same client object fail as well.
Option Strict On
Option Explicit On

Imports System
Imports System.ServiceModel

Namespace hdCotiza
    
    Partial Public Class PublicServicesAutosContractClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.hdCotiza.PublicServicesAutosContract)
        Implements garnerex.EL.hdCotiza.PublicServicesAutosContract
        
        ''' <summary>
        ''' Interface-side entry for the coverage lookup. Its name differs from the contract member,
        ''' so callers reach it only through a PublicServicesAutosContract reference, as the wrapper
        ''' below does. It hands back the channel's task unchanged, with no continuation or
        ''' unwrapping.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerCoberturasAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerCoberturasRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerCoberturasResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCoberturasAsync
            Return MyBase.Channel.ObtenerCoberturasAsync(request)
        End Function
        
        ''' <summary>
        ''' Accepts the bare request body and wraps it in ObtenerCoberturasRequest1, the message
        ''' type the contract expects. The task still carries the full ObtenerCoberturasResponse, so
        ''' the caller pulls the coverage data out of it after completion.
        ''' </summary>
        Public Function ObtenerCoberturasAsync(ByVal ObtenerCoberturasRequest As garnerex.EL.hdCotiza.ObtenerCoberturasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerCoberturasResponse)
            ' A new wrapper is built on every call, so no request state is shared between
            ' concurrent calls on this client.
            Dim inValue As garnerex.EL.hdCotiza.ObtenerCoberturasRequest1 = New garnerex.EL.hdCotiza.ObtenerCoberturasRequest1()
            inValue.ObtenerCoberturasRequest = ObtenerCoberturasRequest
            ' Casting Me to the interface routes the call to the implementation above, which is
            ' the member that forwards to the channel.
            Return CType(Me,PublicServicesAutosContract).ObtenerCoberturasAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Synchronous update-script fetch. It blocks the calling thread until the channel returns
        ''' the complete GetUpdateScriptsResponse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetUpdateScripts(ByVal request As garnerex.EL.hdCotiza.GetUpdateScriptsRequest) As garnerex.EL.hdCotiza.GetUpdateScriptsResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GetUpdateScripts
            Return MyBase.Channel.GetUpdateScripts(request)
        End Function
        
        ''' <summary>
        ''' Convenience form that takes the three request fields separately. The table update data
        ''' comes back through the ByRef parameter, and the return value is the response's
        ''' Expiration string. OutAttribute marks the parameter as output-only to other .NET
        ''' languages, but in VB it stays an ordinary ByRef. Its incoming value is never read here.
        ''' </summary>
        Public Function GetUpdateScripts(ByVal GroupName As String, ByVal RegisteredUsers As garnerex.EL.hdCotiza.StringArrayContract, ByVal Version As Integer, <System.Runtime.InteropServices.OutAttribute()>  ByRef TableUpdateInfoCollection As garnerex.EL.hdCotiza.TableUpdateInfoCollection) As String
            Dim inValue As garnerex.EL.hdCotiza.GetUpdateScriptsRequest = New garnerex.EL.hdCotiza.GetUpdateScriptsRequest()
            inValue.GroupName = GroupName
            inValue.RegisteredUsers = RegisteredUsers
            inValue.Version = Version
            ' The request is sent only after GroupName, RegisteredUsers and Version are set. Both
            ' outputs then come from this single response object.
            Dim retVal As garnerex.EL.hdCotiza.GetUpdateScriptsResponse = CType(Me,PublicServicesAutosContract).GetUpdateScripts(inValue)
            ' The out value is assigned before the return, so both parts of the reply reach the
            ' caller together. If the call above throws, this assignment never runs and the
            ' caller's variable keeps its previous value.
            TableUpdateInfoCollection = retVal.TableUpdateInfoCollection
            Return retVal.Expiration
        End Function
        
        ''' <summary>
        ''' Async counterpart that passes the GetUpdateScriptsRequest through unchanged. Unlike the
        ''' synchronous wrapper, it yields the whole response, so Expiration and
        ''' TableUpdateInfoCollection are both read from the completed task's result.
        ''' </summary>
        Public Function GetUpdateScriptsAsync(ByVal request As garnerex.EL.hdCotiza.GetUpdateScriptsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GetUpdateScriptsResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GetUpdateScriptsAsync
            Return MyBase.Channel.GetUpdateScriptsAsync(request)
        End Function
        
        ''' <summary>
        ''' Structural change scripts use a two-level message. GetStructChangeScriptsRequest1 wraps
        ''' the caller-facing GetStructChangeScriptsRequest, and this method forwards that outer
        ''' wrapper to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_GetStructChangeScripts(ByVal request As garnerex.EL.hdCotiza.GetStructChangeScriptsRequest1) As garnerex.EL.hdCotiza.GetStructChangeScriptsResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GetStructChangeScripts
            Return MyBase.Channel.GetStructChangeScripts(request)
        End Function
        
        ''' <summary>
        ''' Wraps the request, calls through the interface, and returns only the
        ''' StructChangeInfoCollectionValue member of the response.
        ''' </summary>
        Public Function GetStructChangeScripts(ByVal GetStructChangeScriptsRequest As garnerex.EL.hdCotiza.GetStructChangeScriptsRequest) As garnerex.EL.hdCotiza.StructChangeInfoCollection
            Dim inValue As garnerex.EL.hdCotiza.GetStructChangeScriptsRequest1 = New garnerex.EL.hdCotiza.GetStructChangeScriptsRequest1()
            inValue.GetStructChangeScriptsRequest = GetStructChangeScriptsRequest
            Dim retVal As garnerex.EL.hdCotiza.GetStructChangeScriptsResponse = CType(Me,PublicServicesAutosContract).GetStructChangeScripts(inValue)
            ' The wrapper reads the member directly from whatever object the channel returned,
            ' with no check of its own before the access.
            Return retVal.StructChangeInfoCollectionValue
        End Function
        
        ''' <summary>
        ''' Asynchronous form of the structural change fetch. The returned task completes with the
        ''' raw response from the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_GetStructChangeScriptsAsync(ByVal request As garnerex.EL.hdCotiza.GetStructChangeScriptsRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GetStructChangeScriptsResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GetStructChangeScriptsAsync
            Return MyBase.Channel.GetStructChangeScriptsAsync(request)
        End Function
        
        ''' <summary>
        ''' Does the same wrapping as the synchronous version, but the caller must read
        ''' StructChangeInfoCollectionValue from the task's result because nothing is unwrapped
        ''' here.
        ''' </summary>
        Public Function GetStructChangeScriptsAsync(ByVal GetStructChangeScriptsRequest As garnerex.EL.hdCotiza.GetStructChangeScriptsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GetStructChangeScriptsResponse)
            Dim inValue As garnerex.EL.hdCotiza.GetStructChangeScriptsRequest1 = New garnerex.EL.hdCotiza.GetStructChangeScriptsRequest1()
            inValue.GetStructChangeScriptsRequest = GetStructChangeScriptsRequest
            Return CType(Me,PublicServicesAutosContract).GetStructChangeScriptsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Data download replies arrive as a ByteArrayMessage. This implementation returns that
        ''' message exactly as received from the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_GetData(ByVal request As garnerex.EL.hdCotiza.GetDataRequest1) As garnerex.EL.hdCotiza.ByteArrayMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GetData
            Return MyBase.Channel.GetData(request)
        End Function
        
        ''' <summary>
        ''' Returns the ByteArrayContract carried inside the ByteArrayMessage. The same
        ''' wrap-call-unwrap steps serve RegisterUser, GetFile and the three PDF operations, which
        ''' all share this reply type.
        ''' </summary>
        Public Function GetData(ByVal GetDataRequest As garnerex.EL.hdCotiza.GetDataRequest) As garnerex.EL.hdCotiza.ByteArrayContract
            Dim inValue As garnerex.EL.hdCotiza.GetDataRequest1 = New garnerex.EL.hdCotiza.GetDataRequest1()
            inValue.GetDataRequest = GetDataRequest
            Dim retVal As garnerex.EL.hdCotiza.ByteArrayMessage = CType(Me,PublicServicesAutosContract).GetData(inValue)
            ' Only the payload member goes back to the caller. The surrounding message object is
            ' not exposed by this overload.
            Return retVal.ByteArrayContract
        End Function
        
        ''' <summary>
        ''' Asynchronous data download, forwarded to the channel without change.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_GetDataAsync(ByVal request As garnerex.EL.hdCotiza.GetDataRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GetDataAsync
            Return MyBase.Channel.GetDataAsync(request)
        End Function
        
        ''' <summary>
        ''' Wraps GetDataRequest in GetDataRequest1. The task yields a ByteArrayMessage, so callers
        ''' read ByteArrayContract from it themselves, which is the step GetData performs for them
        ''' synchronously.
        ''' </summary>
        Public Function GetDataAsync(ByVal GetDataRequest As garnerex.EL.hdCotiza.GetDataRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
            Dim inValue As garnerex.EL.hdCotiza.GetDataRequest1 = New garnerex.EL.hdCotiza.GetDataRequest1()
            inValue.GetDataRequest = GetDataRequest
            Return CType(Me,PublicServicesAutosContract).GetDataAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Group listing takes no caller input, yet the contract still takes a GetGroupsRequest
        ''' message, which this member forwards to the channel as is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetGroups(ByVal request As garnerex.EL.hdCotiza.GetGroupsRequest) As garnerex.EL.hdCotiza.GetGroupsResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GetGroups
            Return MyBase.Channel.GetGroups(request)
        End Function
        
        ''' <summary>
        ''' Parameterless form: it sends a request object with no fields set and returns
        ''' GroupInfoCollection from the response.
        ''' </summary>
        Public Function GetGroups() As garnerex.EL.hdCotiza.GroupInfoCollection
            Dim inValue As garnerex.EL.hdCotiza.GetGroupsRequest = New garnerex.EL.hdCotiza.GetGroupsRequest()
            Dim retVal As garnerex.EL.hdCotiza.GetGroupsResponse = CType(Me,PublicServicesAutosContract).GetGroups(inValue)
            Return retVal.GroupInfoCollection
        End Function
        
        ''' <summary>
        ''' Asynchronous group listing, passed straight through to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetGroupsAsync(ByVal request As garnerex.EL.hdCotiza.GetGroupsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GetGroupsResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GetGroupsAsync
            Return MyBase.Channel.GetGroupsAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the empty request for the caller. The task result is the whole GetGroupsResponse,
        ''' from which GroupInfoCollection must still be read.
        ''' </summary>
        Public Function GetGroupsAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GetGroupsResponse)
            Dim inValue As garnerex.EL.hdCotiza.GetGroupsRequest = New garnerex.EL.hdCotiza.GetGroupsRequest()
            Return CType(Me,PublicServicesAutosContract).GetGroupsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' User registration also answers with a ByteArrayMessage. This member hands the wrapped
        ''' request to the channel and returns that message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_RegisterUser(ByVal request As garnerex.EL.hdCotiza.RegisterUserRequest1) As garnerex.EL.hdCotiza.ByteArrayMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.RegisterUser
            Return MyBase.Channel.RegisterUser(request)
        End Function
        
        ''' <summary>
        ''' Wraps RegisterUserRequest in RegisterUserRequest1 and returns the byte payload contract
        ''' from the reply.
        ''' </summary>
        Public Function RegisterUser(ByVal RegisterUserRequest As garnerex.EL.hdCotiza.RegisterUserRequest) As garnerex.EL.hdCotiza.ByteArrayContract
            Dim inValue As garnerex.EL.hdCotiza.RegisterUserRequest1 = New garnerex.EL.hdCotiza.RegisterUserRequest1()
            inValue.RegisterUserRequest = RegisterUserRequest
            Dim retVal As garnerex.EL.hdCotiza.ByteArrayMessage = CType(Me,PublicServicesAutosContract).RegisterUser(inValue)
            Return retVal.ByteArrayContract
        End Function
        
        ''' <summary>
        ''' Asynchronous registration, forwarded to the channel without unwrapping.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_RegisterUserAsync(ByVal request As garnerex.EL.hdCotiza.RegisterUserRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.RegisterUserAsync
            Return MyBase.Channel.RegisterUserAsync(request)
        End Function
        
        ''' <summary>
        ''' Callers of this wrapper read ByteArrayContract from the completed ByteArrayMessage, the
        ''' step RegisterUser performs in the synchronous path.
        ''' </summary>
        Public Function RegisterUserAsync(ByVal RegisterUserRequest As garnerex.EL.hdCotiza.RegisterUserRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
            Dim inValue As garnerex.EL.hdCotiza.RegisterUserRequest1 = New garnerex.EL.hdCotiza.RegisterUserRequest1()
            inValue.RegisterUserRequest = RegisterUserRequest
            Return CType(Me,PublicServicesAutosContract).RegisterUserAsync(inValue)
        End Function
        
        ''' <summary>
        ''' File update information comes back in a GetFileUpdateInfoResponse, which this member
        ''' returns unchanged from the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_GetFileUpdateInfo(ByVal request As garnerex.EL.hdCotiza.GetFileUpdateInfoRequest1) As garnerex.EL.hdCotiza.GetFileUpdateInfoResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GetFileUpdateInfo
            Return MyBase.Channel.GetFileUpdateInfo(request)
        End Function
        
        ''' <summary>
        ''' Returns FileUpdateInfoCollectionValue, the single member the wrapper takes from the
        ''' response.
        ''' </summary>
        Public Function GetFileUpdateInfo(ByVal GetFileUpdateInfoRequest As garnerex.EL.hdCotiza.GetFileUpdateInfoRequest) As garnerex.EL.hdCotiza.FileUpdateInfoCollection
            Dim inValue As garnerex.EL.hdCotiza.GetFileUpdateInfoRequest1 = New garnerex.EL.hdCotiza.GetFileUpdateInfoRequest1()
            inValue.GetFileUpdateInfoRequest = GetFileUpdateInfoRequest
            Dim retVal As garnerex.EL.hdCotiza.GetFileUpdateInfoResponse = CType(Me,PublicServicesAutosContract).GetFileUpdateInfo(inValue)
            Return retVal.FileUpdateInfoCollectionValue
        End Function
        
        ''' <summary>
        ''' Asynchronous file update query, handed to the channel with its outer wrapper already in
        ''' place.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_GetFileUpdateInfoAsync(ByVal request As garnerex.EL.hdCotiza.GetFileUpdateInfoRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GetFileUpdateInfoResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GetFileUpdateInfoAsync
            Return MyBase.Channel.GetFileUpdateInfoAsync(request)
        End Function
        
        ''' <summary>
        ''' Wraps the request in GetFileUpdateInfoRequest1. The resulting task carries the full
        ''' response rather than the collection.
        ''' </summary>
        Public Function GetFileUpdateInfoAsync(ByVal GetFileUpdateInfoRequest As garnerex.EL.hdCotiza.GetFileUpdateInfoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GetFileUpdateInfoResponse)
            Dim inValue As garnerex.EL.hdCotiza.GetFileUpdateInfoRequest1 = New garnerex.EL.hdCotiza.GetFileUpdateInfoRequest1()
            inValue.GetFileUpdateInfoRequest = GetFileUpdateInfoRequest
            Return CType(Me,PublicServicesAutosContract).GetFileUpdateInfoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' File download shares the ByteArrayMessage reply type with GetData and RegisterUser. This
        ''' member returns the message as the channel produced it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_GetFile(ByVal request As garnerex.EL.hdCotiza.GetFileRequest1) As garnerex.EL.hdCotiza.ByteArrayMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GetFile
            Return MyBase.Channel.GetFile(request)
        End Function
        
        ''' <summary>
        ''' Wraps GetFileRequest in GetFileRequest1 and returns only the ByteArrayContract from the
        ''' reply.
        ''' </summary>
        Public Function GetFile(ByVal GetFileRequest As garnerex.EL.hdCotiza.GetFileRequest) As garnerex.EL.hdCotiza.ByteArrayContract
            Dim inValue As garnerex.EL.hdCotiza.GetFileRequest1 = New garnerex.EL.hdCotiza.GetFileRequest1()
            inValue.GetFileRequest = GetFileRequest
            Dim retVal As garnerex.EL.hdCotiza.ByteArrayMessage = CType(Me,PublicServicesAutosContract).GetFile(inValue)
            Return retVal.ByteArrayContract
        End Function
        
        ''' <summary>
        ''' Asynchronous file download, passed through to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_GetFileAsync(ByVal request As garnerex.EL.hdCotiza.GetFileRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GetFileAsync
            Return MyBase.Channel.GetFileAsync(request)
        End Function
        
        ''' <summary>
        ''' Same wrapping as GetFile. The caller extracts ByteArrayContract from the task's
        ''' ByteArrayMessage.
        ''' </summary>
        Public Function GetFileAsync(ByVal GetFileRequest As garnerex.EL.hdCotiza.GetFileRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
            Dim inValue As garnerex.EL.hdCotiza.GetFileRequest1 = New garnerex.EL.hdCotiza.GetFileRequest1()
            inValue.GetFileRequest = GetFileRequest
            Return CType(Me,PublicServicesAutosContract).GetFileAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Policy PDF request. PolizaAImprimir1 is also the wrapper that ObtenerReciboPDF and
        ''' ObtenerPolizaYReciboPDF send, so one PolizaAImprimir value can feed any of the three
        ''' operations. Only the operation invoked on the channel differs.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerPolizaPDF(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As garnerex.EL.hdCotiza.ByteArrayMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPolizaPDF
            Return MyBase.Channel.ObtenerPolizaPDF(request)
        End Function
        
        ''' <summary>
        ''' Wraps the PolizaAImprimir and returns the ByteArrayContract from the reply. This method
        ''' does not inspect or change the returned bytes.
        ''' </summary>
        Public Function ObtenerPolizaPDF(ByVal PolizaAImprimir As garnerex.EL.hdCotiza.PolizaAImprimir) As garnerex.EL.hdCotiza.ByteArrayContract
            Dim inValue As garnerex.EL.hdCotiza.PolizaAImprimir1 = New garnerex.EL.hdCotiza.PolizaAImprimir1()
            inValue.PolizaAImprimir = PolizaAImprimir
            Dim retVal As garnerex.EL.hdCotiza.ByteArrayMessage = CType(Me,PublicServicesAutosContract).ObtenerPolizaPDF(inValue)
            Return retVal.ByteArrayContract
        End Function
        
        ''' <summary>
        ''' Asynchronous policy PDF, forwarded to the channel as received.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerPolizaPDFAsync(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPolizaPDFAsync
            Return MyBase.Channel.ObtenerPolizaPDFAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the same PolizaAImprimir1 wrapper as the synchronous form, but leaves unwrapping
        ''' of the ByteArrayMessage to the caller.
        ''' </summary>
        Public Function ObtenerPolizaPDFAsync(ByVal PolizaAImprimir As garnerex.EL.hdCotiza.PolizaAImprimir) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
            Dim inValue As garnerex.EL.hdCotiza.PolizaAImprimir1 = New garnerex.EL.hdCotiza.PolizaAImprimir1()
            inValue.PolizaAImprimir = PolizaAImprimir
            Return CType(Me,PublicServicesAutosContract).ObtenerPolizaPDFAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Receipt PDF uses the same request and reply types as the policy PDF, dispatched to the
        ''' ObtenerReciboPDF operation instead.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerReciboPDF(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As garnerex.EL.hdCotiza.ByteArrayMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerReciboPDF
            Return MyBase.Channel.ObtenerReciboPDF(request)
        End Function
        
        ''' <summary>
        ''' Because the argument type matches ObtenerPolizaPDF, calling the wrong one of these
        ''' compiles cleanly and simply asks the service for a different document.
        ''' </summary>
        Public Function ObtenerReciboPDF(ByVal PolizaAImprimir As garnerex.EL.hdCotiza.PolizaAImprimir) As garnerex.EL.hdCotiza.ByteArrayContract
            Dim inValue As garnerex.EL.hdCotiza.PolizaAImprimir1 = New garnerex.EL.hdCotiza.PolizaAImprimir1()
            inValue.PolizaAImprimir = PolizaAImprimir
            Dim retVal As garnerex.EL.hdCotiza.ByteArrayMessage = CType(Me,PublicServicesAutosContract).ObtenerReciboPDF(inValue)
            Return retVal.ByteArrayContract
        End Function
        
        ''' <summary>
        ''' Asynchronous receipt PDF, passed straight to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerReciboPDFAsync(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerReciboPDFAsync
            Return MyBase.Channel.ObtenerReciboPDFAsync(request)
        End Function
        
        ''' <summary>
        ''' Wraps the PolizaAImprimir and returns the raw response task. The caller reads
        ''' ByteArrayContract from its result.
        ''' </summary>
        Public Function ObtenerReciboPDFAsync(ByVal PolizaAImprimir As garnerex.EL.hdCotiza.PolizaAImprimir) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
            Dim inValue As garnerex.EL.hdCotiza.PolizaAImprimir1 = New garnerex.EL.hdCotiza.PolizaAImprimir1()
            inValue.PolizaAImprimir = PolizaAImprimir
            Return CType(Me,PublicServicesAutosContract).ObtenerReciboPDFAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Combined policy-and-receipt PDF, again with PolizaAImprimir1 in and ByteArrayMessage
        ''' out.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerPolizaYReciboPDF(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As garnerex.EL.hdCotiza.ByteArrayMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPolizaYReciboPDF
            Return MyBase.Channel.ObtenerPolizaYReciboPDF(request)
        End Function
        
        ''' <summary>
        ''' Same wrap-call-unwrap steps as the single-document PDF methods, aimed at the combined
        ''' operation.
        ''' </summary>
        Public Function ObtenerPolizaYReciboPDF(ByVal PolizaAImprimir As garnerex.EL.hdCotiza.PolizaAImprimir) As garnerex.EL.hdCotiza.ByteArrayContract
            Dim inValue As garnerex.EL.hdCotiza.PolizaAImprimir1 = New garnerex.EL.hdCotiza.PolizaAImprimir1()
            inValue.PolizaAImprimir = PolizaAImprimir
            Dim retVal As garnerex.EL.hdCotiza.ByteArrayMessage = CType(Me,PublicServicesAutosContract).ObtenerPolizaYReciboPDF(inValue)
            Return retVal.ByteArrayContract
        End Function
        
        ''' <summary>
        ''' Asynchronous combined PDF, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerPolizaYReciboPDFAsync(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPolizaYReciboPDFAsync
            Return MyBase.Channel.ObtenerPolizaYReciboPDFAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the task without unwrapping, so the ByteArrayContract is read from the completed
        ''' message.
        ''' </summary>
        Public Function ObtenerPolizaYReciboPDFAsync(ByVal PolizaAImprimir As garnerex.EL.hdCotiza.PolizaAImprimir) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
            Dim inValue As garnerex.EL.hdCotiza.PolizaAImprimir1 = New garnerex.EL.hdCotiza.PolizaAImprimir1()
            inValue.PolizaAImprimir = PolizaAImprimir
            Return CType(Me,PublicServicesAutosContract).ObtenerPolizaYReciboPDFAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The cities lookup uses a single-level message: ObtenerCiudadesRequest goes to the
        ''' channel directly, without an outer wrapper type.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerCiudades(ByVal request As garnerex.EL.hdCotiza.ObtenerCiudadesRequest) As garnerex.EL.hdCotiza.ObtenerCiudadesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCiudades
            Return MyBase.Channel.ObtenerCiudades(request)
        End Function
        
        ''' <summary>
        ''' Sets IdEstado on a new request and returns ListaCiudades. The string is sent as given,
        ''' with no trimming or validation in this method.
        ''' </summary>
        Public Function ObtenerCiudades(ByVal IdEstado As String) As garnerex.EL.hdCotiza.Ciudades
            Dim inValue As garnerex.EL.hdCotiza.ObtenerCiudadesRequest = New garnerex.EL.hdCotiza.ObtenerCiudadesRequest()
            inValue.IdEstado = IdEstado
            Dim retVal As garnerex.EL.hdCotiza.ObtenerCiudadesResponse = CType(Me,PublicServicesAutosContract).ObtenerCiudades(inValue)
            ' Only the Ciudades list is returned, and any other content of the response stays with
            ' the discarded retVal.
            Return retVal.ListaCiudades
        End Function
        
        ''' <summary>
        ''' Asynchronous cities lookup, passed through to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerCiudadesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerCiudadesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerCiudadesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCiudadesAsync
            Return MyBase.Channel.ObtenerCiudadesAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the request from IdEstado like the synchronous form. The caller reads
        ''' ListaCiudades from the task's result.
        ''' </summary>
        Public Function ObtenerCiudadesAsync(ByVal IdEstado As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerCiudadesResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerCiudadesRequest = New garnerex.EL.hdCotiza.ObtenerCiudadesRequest()
            inValue.IdEstado = IdEstado
            Return CType(Me,PublicServicesAutosContract).ObtenerCiudadesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Vehicle information lookup that forwards the wrapped ObtenerInformacionVehiculoRequest1
        ''' to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerInformacionVehiculo(ByVal request As garnerex.EL.hdCotiza.ObtenerInformacionVehiculoRequest1) As garnerex.EL.hdCotiza.ObtenerInformacionVehiculoResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerInformacionVehiculo
            Return MyBase.Channel.ObtenerInformacionVehiculo(request)
        End Function
        
        ''' <summary>
        ''' Returns DatosVehiculo, the CaracteristicasVehiculo carried by the response.
        ''' </summary>
        Public Function ObtenerInformacionVehiculo(ByVal ObtenerInformacionVehiculoRequest As garnerex.EL.hdCotiza.ObtenerInformacionVehiculoRequest) As garnerex.EL.hdCotiza.CaracteristicasVehiculo
            Dim inValue As garnerex.EL.hdCotiza.ObtenerInformacionVehiculoRequest1 = New garnerex.EL.hdCotiza.ObtenerInformacionVehiculoRequest1()
            inValue.ObtenerInformacionVehiculoRequest = ObtenerInformacionVehiculoRequest
            Dim retVal As garnerex.EL.hdCotiza.ObtenerInformacionVehiculoResponse = CType(Me,PublicServicesAutosContract).ObtenerInformacionVehiculo(inValue)
            Return retVal.DatosVehiculo
        End Function
        
        ''' <summary>
        ''' Asynchronous vehicle lookup, forwarded without change.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerInformacionVehiculoAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerInformacionVehiculoRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerInformacionVehiculoResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerInformacionVehiculoAsync
            Return MyBase.Channel.ObtenerInformacionVehiculoAsync(request)
        End Function
        
        ''' <summary>
        ''' Wraps the request and returns the response task. DatosVehiculo is read from its result.
        ''' </summary>
        Public Function ObtenerInformacionVehiculoAsync(ByVal ObtenerInformacionVehiculoRequest As garnerex.EL.hdCotiza.ObtenerInformacionVehiculoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerInformacionVehiculoResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerInformacionVehiculoRequest1 = New garnerex.EL.hdCotiza.ObtenerInformacionVehiculoRequest1()
            inValue.ObtenerInformacionVehiculoRequest = ObtenerInformacionVehiculoRequest
            Return CType(Me,PublicServicesAutosContract).ObtenerInformacionVehiculoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Saving a quote: GuardarCotizacionRequest1 carries both the quote data and the user name,
        ''' and this member sends it unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GuardarCotizacion(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionRequest1) As garnerex.EL.hdCotiza.GuardarCotizacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GuardarCotizacion
            Return MyBase.Channel.GuardarCotizacion(request)
        End Function
        
        ''' <summary>
        ''' Sets datosCotizacion and usuario on the request and returns InformacionCotizacion from
        ''' the reply.
        ''' </summary>
        Public Function GuardarCotizacion(ByVal datosCotizacion As garnerex.EL.hdCotiza.DatosCotizacion, ByVal usuario As String) As garnerex.EL.hdCotiza.InformacionCotizacion
            Dim inValue As garnerex.EL.hdCotiza.GuardarCotizacionRequest1 = New garnerex.EL.hdCotiza.GuardarCotizacionRequest1()
            inValue.datosCotizacion = datosCotizacion
            inValue.usuario = usuario
            ' Nothing is sent until both fields are set, so the user name always travels with the
            ' quote in one message.
            Dim retVal As garnerex.EL.hdCotiza.GuardarCotizacionResponse = CType(Me,PublicServicesAutosContract).GuardarCotizacion(inValue)
            Return retVal.InformacionCotizacion
        End Function
        
        ''' <summary>
        ''' Asynchronous save, passed straight to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GuardarCotizacionAsync(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GuardarCotizacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GuardarCotizacionAsync
            Return MyBase.Channel.GuardarCotizacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Packs the same two fields as the synchronous save. The caller reads
        ''' InformacionCotizacion from the completed response.
        ''' </summary>
        Public Function GuardarCotizacionAsync(ByVal datosCotizacion As garnerex.EL.hdCotiza.DatosCotizacion, ByVal usuario As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GuardarCotizacionResponse)
            Dim inValue As garnerex.EL.hdCotiza.GuardarCotizacionRequest1 = New garnerex.EL.hdCotiza.GuardarCotizacionRequest1()
            inValue.datosCotizacion = datosCotizacion
            inValue.usuario = usuario
            Return CType(Me,PublicServicesAutosContract).GuardarCotizacionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Saves a quote through the GuardarCotizacionPorNegocio operation, using the same request
        ''' and response types as GuardarCotizacion. The operation named on the channel is the only
        ''' difference.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GuardarCotizacionPorNegocio(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionRequest1) As garnerex.EL.hdCotiza.GuardarCotizacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GuardarCotizacionPorNegocio
            Return MyBase.Channel.GuardarCotizacionPorNegocio(request)
        End Function
        
        ''' <summary>
        ''' Packs the arguments exactly as GuardarCotizacion does. The two signatures match, so
        ''' calling the wrong one compiles cleanly and sends identical data to a different service
        ''' operation.
        ''' </summary>
        Public Function GuardarCotizacionPorNegocio(ByVal datosCotizacion As garnerex.EL.hdCotiza.DatosCotizacion, ByVal usuario As String) As garnerex.EL.hdCotiza.InformacionCotizacion
            Dim inValue As garnerex.EL.hdCotiza.GuardarCotizacionRequest1 = New garnerex.EL.hdCotiza.GuardarCotizacionRequest1()
            inValue.datosCotizacion = datosCotizacion
            inValue.usuario = usuario
            Dim retVal As garnerex.EL.hdCotiza.GuardarCotizacionResponse = CType(Me,PublicServicesAutosContract).GuardarCotizacionPorNegocio(inValue)
            Return retVal.InformacionCotizacion
        End Function
        
        ''' <summary>
        ''' Asynchronous business-scoped save, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GuardarCotizacionPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.GuardarCotizacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GuardarCotizacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.GuardarCotizacionPorNegocioAsync
            Return MyBase.Channel.GuardarCotizacionPorNegocioAsync(request)
        End Function
        
        ''' <summary>
        ''' Same packing as the synchronous form. The task result is the full
        ''' GuardarCotizacionResponse.
        ''' </summary>
        Public Function GuardarCotizacionPorNegocioAsync(ByVal datosCotizacion As garnerex.EL.hdCotiza.DatosCotizacion, ByVal usuario As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.GuardarCotizacionResponse)
            Dim inValue As garnerex.EL.hdCotiza.GuardarCotizacionRequest1 = New garnerex.EL.hdCotiza.GuardarCotizacionRequest1()
            inValue.datosCotizacion = datosCotizacion
            inValue.usuario = usuario
            Return CType(Me,PublicServicesAutosContract).GuardarCotizacionPorNegocioAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Loading a quote by business sends the CotizacionRequest as is, and the
        ''' CotizacionResponse comes back with both the quote and its error list.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CargarCotizacionPorNegocio(ByVal request As garnerex.EL.hdCotiza.CotizacionRequest) As garnerex.EL.hdCotiza.CotizacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.CargarCotizacionPorNegocio
            Return MyBase.Channel.CargarCotizacionPorNegocio(request)
        End Function
        
        ''' <summary>
        ''' Packs the quote id, business id and user into the request. The returned DatosCotizacion
        ''' and the Errores out value come from the same response, so the caller receives the
        ''' service's messages alongside the quote.
        ''' </summary>
        Public Function CargarCotizacionPorNegocio(ByVal IdCotizacion As String, ByVal IdNegocio As String, ByVal usuario As String, <System.Runtime.InteropServices.OutAttribute()>  ByRef Errores As garnerex.EL.hdCotiza.Mensajes) As garnerex.EL.hdCotiza.DatosCotizacion
            Dim inValue As garnerex.EL.hdCotiza.CotizacionRequest = New garnerex.EL.hdCotiza.CotizacionRequest()
            inValue.IdCotizacion = IdCotizacion
            inValue.IdNegocio = IdNegocio
            inValue.usuario = usuario
            Dim retVal As garnerex.EL.hdCotiza.CotizacionResponse = CType(Me,PublicServicesAutosContract).CargarCotizacionPorNegocio(inValue)
            ' Errores is assigned before the return. If the call throws, the caller's variable is
            ' not changed.
            Errores = retVal.Errores
            Return retVal.Cotizacion
        End Function
        
        ''' <summary>
        ''' Asynchronous load by business that passes the CotizacionRequest straight to the channel.
        ''' The caller reads both Cotizacion and Errores from the resulting CotizacionResponse.
        ''' </summary>
        Public Function CargarCotizacionPorNegocioAsync(ByVal request As garnerex.EL.hdCotiza.CotizacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.CotizacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.CargarCotizacionPorNegocioAsync
            Return MyBase.Channel.CargarCotizacionPorNegocioAsync(request)
        End Function
        
        ''' <summary>
        ''' Collection-channel catalogue with no inputs. The empty ObtenerConductoRequest is
        ''' forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerConducto(ByVal request As garnerex.EL.hdCotiza.ObtenerConductoRequest) As garnerex.EL.hdCotiza.ObtenerConductoResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerConducto
            Return MyBase.Channel.ObtenerConducto(request)
        End Function
        
        ''' <summary>
        ''' Returns ListaConductos, a ListaConductosCobro, from a request built with no fields set.
        ''' </summary>
        Public Function ObtenerConducto() As garnerex.EL.hdCotiza.ListaConductosCobro
            Dim inValue As garnerex.EL.hdCotiza.ObtenerConductoRequest = New garnerex.EL.hdCotiza.ObtenerConductoRequest()
            Dim retVal As garnerex.EL.hdCotiza.ObtenerConductoResponse = CType(Me,PublicServicesAutosContract).ObtenerConducto(inValue)
            Return retVal.ListaConductos
        End Function
        
        ''' <summary>
        ''' Asynchronous catalogue fetch, passed through unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerConductoAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerConductoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerConductoResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerConductoAsync
            Return MyBase.Channel.ObtenerConductoAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the empty request for the caller. ListaConductos is read from the task's result.
        ''' </summary>
        Public Function ObtenerConductoAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerConductoResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerConductoRequest = New garnerex.EL.hdCotiza.ObtenerConductoRequest()
            Return CType(Me,PublicServicesAutosContract).ObtenerConductoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Bank catalogue. The request type has no fields set here and is forwarded to the channel
        ''' as is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerBancos(ByVal request As garnerex.EL.hdCotiza.ObtenerBancosRequest) As garnerex.EL.hdCotiza.ObtenerBancosResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerBancos
            Return MyBase.Channel.ObtenerBancos(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty ObtenerBancosRequest and returns ListaBancos from the reply.
        ''' </summary>
        Public Function ObtenerBancos() As garnerex.EL.hdCotiza.Bancos
            Dim inValue As garnerex.EL.hdCotiza.ObtenerBancosRequest = New garnerex.EL.hdCotiza.ObtenerBancosRequest()
            Dim retVal As garnerex.EL.hdCotiza.ObtenerBancosResponse = CType(Me,PublicServicesAutosContract).ObtenerBancos(inValue)
            Return retVal.ListaBancos
        End Function
        
        ''' <summary>
        ''' Asynchronous bank catalogue, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerBancosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerBancosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerBancosResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerBancosAsync
            Return MyBase.Channel.ObtenerBancosAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the empty request. The caller reads ListaBancos from the completed response.
        ''' </summary>
        Public Function ObtenerBancosAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerBancosResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerBancosRequest = New garnerex.EL.hdCotiza.ObtenerBancosRequest()
            Return CType(Me,PublicServicesAutosContract).ObtenerBancosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Occupation catalogue, forwarded to the channel with an empty request.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerOcupaciones(ByVal request As garnerex.EL.hdCotiza.ObtenerOcupacionesRequest) As garnerex.EL.hdCotiza.ObtenerOcupacionesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerOcupaciones
            Return MyBase.Channel.ObtenerOcupaciones(request)
        End Function
        
        ''' <summary>
        ''' Returns ListaOcupaciones from a request built with no fields set.
        ''' </summary>
        Public Function ObtenerOcupaciones() As garnerex.EL.hdCotiza.Ocupaciones
            Dim inValue As garnerex.EL.hdCotiza.ObtenerOcupacionesRequest = New garnerex.EL.hdCotiza.ObtenerOcupacionesRequest()
            Dim retVal As garnerex.EL.hdCotiza.ObtenerOcupacionesResponse = CType(Me,PublicServicesAutosContract).ObtenerOcupaciones(inValue)
            Return retVal.ListaOcupaciones
        End Function
        
        ''' <summary>
        ''' Asynchronous occupation catalogue, passed through unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerOcupacionesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerOcupacionesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerOcupacionesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerOcupacionesAsync
            Return MyBase.Channel.ObtenerOcupacionesAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the empty request. ListaOcupaciones is read from the task's result.
        ''' </summary>
        Public Function ObtenerOcupacionesAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerOcupacionesResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerOcupacionesRequest = New garnerex.EL.hdCotiza.ObtenerOcupacionesRequest()
            Return CType(Me,PublicServicesAutosContract).ObtenerOcupacionesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Driver occupations come from their own operation and response type. The parameterless
        ''' wrapper below still returns the same Ocupaciones type as ObtenerOcupaciones, so the two
        ''' lists cannot be told apart by type.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerOcupacionesConductor(ByVal request As garnerex.EL.hdCotiza.ObtenerOcupacionesConductorRequest) As garnerex.EL.hdCotiza.ObtenerOcupacionesConductorResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerOcupacionesConductor
            Return MyBase.Channel.ObtenerOcupacionesConductor(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty ObtenerOcupacionesConductorRequest and returns ListaOcupacionesConductor.
        ''' </summary>
        Public Function ObtenerOcupacionesConductor() As garnerex.EL.hdCotiza.Ocupaciones
            Dim inValue As garnerex.EL.hdCotiza.ObtenerOcupacionesConductorRequest = New garnerex.EL.hdCotiza.ObtenerOcupacionesConductorRequest()
            Dim retVal As garnerex.EL.hdCotiza.ObtenerOcupacionesConductorResponse = CType(Me,PublicServicesAutosContract).ObtenerOcupacionesConductor(inValue)
            Return retVal.ListaOcupacionesConductor
        End Function
        
        ''' <summary>
        ''' Asynchronous driver-occupation catalogue, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObtenerOcupacionesConductorAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerOcupacionesConductorRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerOcupacionesConductorResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerOcupacionesConductorAsync
            Return MyBase.Channel.ObtenerOcupacionesConductorAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the empty request. The caller reads ListaOcupacionesConductor from the completed
        ''' response.
        ''' </summary>
        Public Function ObtenerOcupacionesConductorAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerOcupacionesConductorResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerOcupacionesConductorRequest = New garnerex.EL.hdCotiza.ObtenerOcupacionesConductorRequest()
            Return CType(Me,PublicServicesAutosContract).ObtenerOcupacionesConductorAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Quote issuance hands EmitirCotizacionRequest1 to the channel and returns the
        ''' EmitirCotizacionResponse without unwrapping it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirCotizacion(ByVal request As garnerex.EL.hdCotiza.EmitirCotizacionRequest1) As garnerex.EL.hdCotiza.EmitirCotizacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirCotizacion
            Return MyBase.Channel.EmitirCotizacion(request)
        End Function
        
    End Class
    
End Namespace
