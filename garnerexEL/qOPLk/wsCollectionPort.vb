Option Strict On
Option Explicit On


Namespace qOPLk
    
    ''' <summary>
    ''' The contract namespace is the service's https URL, and each Action is that URL plus "#" and
    ''' the operation name. Scheme, host, path and case must match exactly, because a different form
    ''' of the URL is a different Action.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", ConfigurationName:="qOPLk.wsCollectionPort")>  _
    Public Interface wsCollectionPort
        
        ''' <summary>
        ''' The request object passed here is turned into the SOAP body and the method adds nothing
        ''' of its own, so every value the service needs must be set on oplCollectionRequest before
        ''' the call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#oplCollection", ReplyAction:="*")>  _
        Function oplCollection(ByVal request As garnerex.EL.qOPLk.oplCollectionRequest) As garnerex.EL.qOPLk.oplCollectionResponse
        
        ''' <summary>
        ''' This and oplCollection form one operation. WCF pairs them by the Async suffix and
        ''' requires identical Action strings, so edit both together.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#oplCollection", ReplyAction:="*")>  _
        Function oplCollectionAsync(ByVal request As garnerex.EL.qOPLk.oplCollectionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplCollectionResponse)
        
        ''' <summary>
        ''' oplCancelation and cancelOplInt are separate operations. The only difference in their
        ''' Actions is the fragment after "#".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#oplCancelation", ReplyAction:="*")>  _
        Function oplCancelation(ByVal request As garnerex.EL.qOPLk.oplCancelationRequest) As garnerex.EL.qOPLk.oplCancelationResponse
        
        ''' <summary>
        ''' Exceptions from the Task form are held in the Task and raised only when it is awaited. A
        ''' caller that never awaits it never sees a failure.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#oplCancelation", ReplyAction:="*")>  _
        Function oplCancelationAsync(ByVal request As garnerex.EL.qOPLk.oplCancelationRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplCancelationResponse)
        
        ''' <summary>
        ''' Because the contract sets a namespace, the body elements of this and every other
        ''' operation here are qualified with it. Changing that namespace changes every message at
        ''' once.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#oplEdition", ReplyAction:="*")>  _
        Function oplEdition(ByVal request As garnerex.EL.qOPLk.oplEditionRequest) As garnerex.EL.qOPLk.oplEditionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#oplEdition", ReplyAction:="*")>  _
        Function oplEditionAsync(ByVal request As garnerex.EL.qOPLk.oplEditionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplEditionResponse)
        
        ''' <summary>
        ''' The reply is read into getRefOplResponse rather than into a raw node. Reply elements
        ''' that the type does not declare are not available to the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#getRefOpl", ReplyAction:="*")>  _
        Function getRefOpl(ByVal request As garnerex.EL.qOPLk.getRefOplRequest) As garnerex.EL.qOPLk.getRefOplResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#getRefOpl", ReplyAction:="*")>  _
        Function getRefOplAsync(ByVal request As garnerex.EL.qOPLk.getRefOplRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.getRefOplResponse)
        
        ''' <summary>
        ''' The Task-based call below completes with the same domiOplResponse type that this
        ''' synchronous call returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#domiOpl", ReplyAction:="*")>  _
        Function domiOpl(ByVal request As garnerex.EL.qOPLk.domiOplRequest) As garnerex.EL.qOPLk.domiOplResponse
        
        ''' <summary>
        ''' domiOplAsync takes no CancellationToken. Once sent, the request runs until the reply
        ''' arrives or the binding times out.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#domiOpl", ReplyAction:="*")>  _
        Function domiOplAsync(ByVal request As garnerex.EL.qOPLk.domiOplRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.domiOplResponse)
        
        ''' <summary>
        ''' cancelOplInt has its own request and response types, so a value built for oplCancelation
        ''' cannot be passed here by mistake; the compiler catches it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#cancelOplInt", ReplyAction:="*")>  _
        Function cancelOplInt(ByVal request As garnerex.EL.qOPLk.cancelOplIntRequest) As garnerex.EL.qOPLk.cancelOplIntResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#cancelOplInt", ReplyAction:="*")>  _
        Function cancelOplIntAsync(ByVal request As garnerex.EL.qOPLk.cancelOplIntRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.cancelOplIntResponse)
        
        ''' <summary>
        ''' oplListPols and oplListReceipts have distinct request and response types, so one request
        ''' type cannot be sent to the other operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#oplListPols", ReplyAction:="*")>  _
        Function oplListPols(ByVal request As garnerex.EL.qOPLk.oplListPolsRequest) As garnerex.EL.qOPLk.oplListPolsResponse
        
        ''' <summary>
        ''' Switching between oplListPols and its Task form changes nothing on the wire, because
        ''' both build the message from the same request type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#oplListPols", ReplyAction:="*")>  _
        Function oplListPolsAsync(ByVal request As garnerex.EL.qOPLk.oplListPolsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplListPolsResponse)
        
        ''' <summary>
        ''' To add an operation, write a pair like this one: use the same Action on both members,
        ''' built from the contract namespace, a "#" and the operation name exactly as the service
        ''' spells it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#oplListReceipts", ReplyAction:="*")>  _
        Function oplListReceipts(ByVal request As garnerex.EL.qOPLk.oplListReceiptsRequest) As garnerex.EL.qOPLk.oplListReceiptsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#oplListReceipts", ReplyAction:="*")>  _
        Function oplListReceiptsAsync(ByVal request As garnerex.EL.qOPLk.oplListReceiptsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplListReceiptsResponse)
        
        ''' <summary>
        ''' The blocking call holds the calling thread until the reply is read or the binding's send
        ''' timeout passes, and a timeout raises a TimeoutException.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#oplConciliation", ReplyAction:="*")>  _
        Function oplConciliation(ByVal request As garnerex.EL.qOPLk.oplConciliationRequest) As garnerex.EL.qOPLk.oplConciliationResponse
        
        ''' <summary>
        ''' The Task from this call completes on whatever thread finishes reading the reply. Code
        ''' after an await may run elsewhere unless a synchronization context brings it back.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://pagos.qualitas.com.mx/ws/wsCollection.php#oplConciliation", ReplyAction:="*")>  _
        Function oplConciliationAsync(ByVal request As garnerex.EL.qOPLk.oplConciliationRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOPLk.oplConciliationResponse)
    End Interface
    
End Namespace
