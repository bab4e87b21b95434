' Declares the client-side WCF contract for a SOAP collection service. A proxy built from this
' interface sends each call as a SOAP message whose Action header is the string in its attribute.
' Every operation takes one request object and returns one response object, so those types fix the
' body layout, not this interface. Each operation appears twice, as a blocking call and as a
' Task-returning one with the same Action, and WCF folds each pair into one operation so both
' reach the same endpoint. No state is kept between calls and no call order is enforced here.
Imports System.Xml.Serialization

Namespace qOpl
    
    ''' <summary>
    ''' ConfigurationName ties this contract to the endpoint entry in the application configuration
    ''' whose contract attribute carries the same text, so renaming either side breaks proxy
    ''' creation. The Namespace argument sets the XML namespace of the messages and must match what
    ''' the service expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="https://oplinea.qualitas.com.mx/ws/wsCollection.php", ConfigurationName:="qOpl.wsCollectionPort")>  _
    Public Interface wsCollectionPort
        
        ''' <summary>
        ''' ReplyAction of "*" lets the proxy accept a reply whatever its Action header, so only the
        ''' request Action has to match the service. Changing the text after the # changes which
        ''' operation the service dispatches to.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#getCollection", ReplyAction:="*")>  _
        Function getCollection(ByVal request As garnerex.EL.qOpl.getCollectionRequest) As garnerex.EL.qOpl.getCollectionResponse
        
        ''' <summary>
        ''' Shares its Action with getCollection. If the two Action strings ever differ, WCF treats
        ''' them as separate operations and the pair no longer maps to one service call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#getCollection", ReplyAction:="*")>  _
        Function getCollectionAsync(ByVal request As garnerex.EL.qOpl.getCollectionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.getCollectionResponse)
        
        ''' <summary>
        ''' oplCollection, oplCancelation and oplEdition each use their own request and response
        ''' pair. Passing one operation's request to another will not compile, which keeps each
        ''' Action matched to its body type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#oplCollection", ReplyAction:="*")>  _
        Function oplCollection(ByVal request As garnerex.EL.qOpl.oplCollectionRequest) As garnerex.EL.qOpl.oplCollectionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#oplCollection", ReplyAction:="*")>  _
        Function oplCollectionAsync(ByVal request As garnerex.EL.qOpl.oplCollectionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplCollectionResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#oplCancelation", ReplyAction:="*")>  _
        Function oplCancelation(ByVal request As garnerex.EL.qOpl.oplCancelationRequest) As garnerex.EL.qOpl.oplCancelationResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#oplCancelation", ReplyAction:="*")>  _
        Function oplCancelationAsync(ByVal request As garnerex.EL.qOpl.oplCancelationRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplCancelationResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#oplEdition", ReplyAction:="*")>  _
        Function oplEdition(ByVal request As garnerex.EL.qOpl.oplEditionRequest) As garnerex.EL.qOpl.oplEditionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#oplEdition", ReplyAction:="*")>  _
        Function oplEditionAsync(ByVal request As garnerex.EL.qOpl.oplEditionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplEditionResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#getRefOpl", ReplyAction:="*")>  _
        Function getRefOpl(ByVal request As garnerex.EL.qOpl.getRefOplRequest) As garnerex.EL.qOpl.getRefOplResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#getRefOpl", ReplyAction:="*")>  _
        Function getRefOplAsync(ByVal request As garnerex.EL.qOpl.getRefOplRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.getRefOplResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#domiOpl", ReplyAction:="*")>  _
        Function domiOpl(ByVal request As garnerex.EL.qOpl.domiOplRequest) As garnerex.EL.qOpl.domiOplResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#domiOpl", ReplyAction:="*")>  _
        Function domiOplAsync(ByVal request As garnerex.EL.qOpl.domiOplRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.domiOplResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#cancelOplInt", ReplyAction:="*")>  _
        Function cancelOplInt(ByVal request As garnerex.EL.qOpl.cancelOplIntRequest) As garnerex.EL.qOpl.cancelOplIntResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#cancelOplInt", ReplyAction:="*")>  _
        Function cancelOplIntAsync(ByVal request As garnerex.EL.qOpl.cancelOplIntRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.cancelOplIntResponse)
        
        ''' <summary>
        ''' oplListPols and oplListReceipts return their listings inside the response objects. The
        ''' interface sets no size limit of its own, so the binding's maximum received message size
        ''' governs how large a reply can be.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#oplListPols", ReplyAction:="*")>  _
        Function oplListPols(ByVal request As garnerex.EL.qOpl.oplListPolsRequest) As garnerex.EL.qOpl.oplListPolsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#oplListPols", ReplyAction:="*")>  _
        Function oplListPolsAsync(ByVal request As garnerex.EL.qOpl.oplListPolsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplListPolsResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#oplListReceipts", ReplyAction:="*")>  _
        Function oplListReceipts(ByVal request As garnerex.EL.qOpl.oplListReceiptsRequest) As garnerex.EL.qOpl.oplListReceiptsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#oplListReceipts", ReplyAction:="*")>  _
        Function oplListReceiptsAsync(ByVal request As garnerex.EL.qOpl.oplListReceiptsRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplListReceiptsResponse)
        
        ''' <summary>
        ''' A new operation added after oplConciliation needs both a blocking and a Task form with
        ''' an identical Action to match the pairs above.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#oplConciliation", ReplyAction:="*")>  _
        Function oplConciliation(ByVal request As garnerex.EL.qOpl.oplConciliationRequest) As garnerex.EL.qOpl.oplConciliationResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://oplinea.qualitas.com.mx/ws/wsCollection.php#oplConciliation", ReplyAction:="*")>  _
        Function oplConciliationAsync(ByVal request As garnerex.EL.qOpl.oplConciliationRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qOpl.oplConciliationResponse)
        
    End Interface
    
End Namespace
