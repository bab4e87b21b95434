Option Strict On
Option Explicit On


Namespace qCobra
    
    ''' <summary>
    ''' Declares the client contract for a SOAP service with two operations. Each takes a single
    ''' request object and returns its response object, in a blocking form and a Task form that WCF
    ''' joins into one operation by their shared Action. Endpoint configuration locates the contract
    ''' by the name qCobra.ServiceSoap.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="qCobra.ServiceSoap")>  _
    Public Interface ServiceSoap
        
        ''' <summary>
        ''' The SOAP body is produced from the request object, so to change what goes on the wire,
        ''' edit that type rather than this signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CobroenLineaXML", ReplyAction:="*")>  _
        Function CobroenLineaXML(ByVal request As garnerex.EL.qCobra.CobroenLineaXMLRequest) As garnerex.EL.qCobra.CobroenLineaXMLResponse
        
        ''' <summary>
        ''' This shares the Action of CobroenLineaXML. WCF pairs the two methods by the Async suffix
        ''' and rejects the contract if their Actions differ.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CobroenLineaXML", ReplyAction:="*")>  _
        Function CobroenLineaXMLAsync(ByVal request As garnerex.EL.qCobra.CobroenLineaXMLRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qCobra.CobroenLineaXMLResponse)
        
        ''' <summary>
        ''' This has its own Action, and its blocking form holds the calling thread until the reply
        ''' is read or the send timeout passes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/DomiciliacionenLineaXML", ReplyAction:="*")>  _
        Function DomiciliacionenLineaXML(ByVal request As garnerex.EL.qCobra.DomiciliacionenLineaXMLRequest) As garnerex.EL.qCobra.DomiciliacionenLineaXMLResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/DomiciliacionenLineaXML", ReplyAction:="*")>  _
        Function DomiciliacionenLineaXMLAsync(ByVal request As garnerex.EL.qCobra.DomiciliacionenLineaXMLRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qCobra.DomiciliacionenLineaXMLResponse)
    End Interface
    
End Namespace
