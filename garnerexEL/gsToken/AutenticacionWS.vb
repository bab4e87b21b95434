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
        
        ''' <summary>
        ''' This has the same Action and ReplyAction as obtenerToken, so the Task form sends the
        ''' same request and expects the same reply. The Task completes with the same
        ''' obtenerTokenResponse wrapper, and the caller reads [return] from it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://com.gs.gsautos.ws.autenticacion/AutenticacionWS/obtenerTokenRequest", ReplyAction:="http://com.gs.gsautos.ws.autenticacion/AutenticacionWS/obtenerTokenResponse")>  _
        Function obtenerTokenAsync(ByVal request As obtenerTokenRequest) As System.Threading.Tasks.Task(Of obtenerTokenResponse)
    End Interface
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="obtenerToken", WrapperNamespace:="http://com.gs.gsautos.ws.autenticacion", IsWrapped:=true)>  _
    Partial Public Class obtenerTokenRequest
        
        ''' <summary>
        ''' IsWrapped puts this element inside an obtenerToken wrapper in the service namespace. The
        ''' field name arg0 becomes the element name, and Unqualified writes it without that
        ''' namespace, so renaming the field changes the request XML the service receives.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://com.gs.gsautos.ws.autenticacion", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As garnerex.EL.gsToken.requestAutenticacion
        
        ''' <summary>
        ''' Leaves arg0 as Nothing. AutenticacionWSClient.obtenerToken builds its request this way
        ''' and assigns arg0 afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As garnerex.EL.gsToken.requestAutenticacion)
            MyBase.New
            ' Keeps the caller's requestAutenticacion object itself, so changes made to that
            ' object before the call is sent appear in the message.
            Me.arg0 = arg0
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="obtenerTokenResponse", WrapperNamespace:="http://com.gs.gsautos.ws.autenticacion", IsWrapped:=true)>  _
    Partial Public Class obtenerTokenResponse
        
        ''' <summary>
        ''' The brackets let the keyword return serve as a field name. The element it maps to is
        ''' return, which matches the MessageParameter name declared on obtenerToken in
        ''' AutenticacionWS.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://com.gs.gsautos.ws.autenticacion", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As garnerex.EL.gsToken.responseAutenticacion
        
        ''' <summary>
        ''' Leaves [return] as Nothing. If a reply carries no return element, it stays Nothing, and
        ''' AutenticacionWSClient.obtenerToken hands that Nothing to its caller.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As garnerex.EL.gsToken.responseAutenticacion)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
End Namespace
