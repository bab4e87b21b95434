Imports System.Xml.Serialization

Namespace qTarifa
    
    ''' <summary>
    ''' Every operation is matched by its SOAP Action, and each Action here lies under the Namespace
    ''' set on the contract. ConfigurationName is the name a client endpoint in configuration must
    ''' use to bind to this interface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://tempuri.org/WSQBC/QBCDE", ConfigurationName:="qTarifa.wsTarifaSoap")>  _
    Public Interface wsTarifaSoap
        
        ''' <summary>
        ''' Takes and returns whole request and response objects rather than separate parameters.
        ''' ReplyAction * accepts a reply with any action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WSQBC/QBCDE/listaTarifas", ReplyAction:="*")>  _
        Function listaTarifas(ByVal request As garnerex.EL.qTarifa.listaTarifasRequest) As garnerex.EL.qTarifa.listaTarifasResponse
        
        ''' <summary>
        ''' Shares the listaTarifas Action, so WCF treats the pair as one operation; the Task form
        ''' lets a caller await the response instead of blocking.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WSQBC/QBCDE/listaTarifas", ReplyAction:="*")>  _
        Function listaTarifasAsync(ByVal request As garnerex.EL.qTarifa.listaTarifasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qTarifa.listaTarifasResponse)
        
        ''' <summary>
        ''' Follows the listaTarifas pattern, with its own request and response types under a
        ''' separate Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WSQBC/QBCDE/listaMarcas", ReplyAction:="*")>  _
        Function listaMarcas(ByVal request As garnerex.EL.qTarifa.listaMarcasRequest) As garnerex.EL.qTarifa.listaMarcasResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WSQBC/QBCDE/listaMarcas", ReplyAction:="*")>  _
        Function listaMarcasAsync(ByVal request As garnerex.EL.qTarifa.listaMarcasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qTarifa.listaMarcasResponse)
        
    End Interface
    
End Namespace
