Namespace gsToken
    
    ''' <summary>
    ''' The token reply must carry the obtenerTokenResponse action named below. ConfigurationName
    ''' ties this contract to its endpoint in configuration.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://com.gs.gsautos.ws.autenticacion", ConfigurationName:="gsToken.AutenticacionWS")>  _
    Public Interface AutenticacionWS
        
        ''' <summary>
        ''' response is declared as a known type so the serializer can read it inside the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://com.gs.gsautos.ws.autenticacion/AutenticacionWS/obtenerTokenRequest", ReplyAction:="http://com.gs.gsautos.ws.autenticacion/AutenticacionWS/obtenerTokenResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(response))>  _
        Function obtenerToken(ByVal request As obtenerTokenRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> obtenerTokenResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://com.gs.gsautos.ws.autenticacion/AutenticacionWS/obtenerTokenRequest", ReplyAction:="http://com.gs.gsautos.ws.autenticacion/AutenticacionWS/obtenerTokenResponse")>  _
        Function obtenerTokenAsync(ByVal request As obtenerTokenRequest) As System.Threading.Tasks.Task(Of obtenerTokenResponse)
    End Interface
    
End Namespace
