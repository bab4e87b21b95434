' Declares the WCF client contract for a quoting and issuing SOAP service that exchanges typed
' request and response message objects instead of raw XML strings. Each operation is again paired
' with a Task-returning form under the same Action.
Namespace goCotiza
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://wsautos.ws.gnp.com.mx", ConfigurationName:="goCotiza.WSAutosImpl")>  _
    Public Interface WSAutosImpl
        
        ''' <summary>
        ''' ServiceKnownType lets XmlSerializer read and write subclasses of AbstractLayout found
        ''' inside the messages. MessageParameter names the returned element emitirPolizaReturn,
        ''' which must match the server's response.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="emitirPoliza", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AbstractLayout))>  _
        Function emitirPoliza(ByVal request As emitirPolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="emitirPolizaReturn")> emitirPolizaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="emitirPoliza", ReplyAction:="*")>  _
        Function emitirPolizaAsync(ByVal request As emitirPolizaRequest) As System.Threading.Tasks.Task(Of emitirPolizaResponse)
        
        ''' <summary>
        ''' The same known-type and return-name rules apply here, with the reply element named
        ''' cotizarPolizaReturn.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="cotizarPoliza", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AbstractLayout))>  _
        Function cotizarPoliza(ByVal request As cotizarPolizaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="cotizarPolizaReturn")> cotizarPolizaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="cotizarPoliza", ReplyAction:="*")>  _
        Function cotizarPolizaAsync(ByVal request As cotizarPolizaRequest) As System.Threading.Tasks.Task(Of cotizarPolizaResponse)
    End Interface
    
End Namespace
