' Declares a WCF service contract in wrapper style: each operation takes one request object and
' returns a matching response object instead of loose parameters. As in the mCobra contract, every
' operation has a blocking form and a Task-returning form bound to the same Action. No
' XmlSerializerFormatAttribute is applied here, so WCF's default serializer handles these messages
' unless the request and response types direct otherwise.
Option Strict On
Option Explicit On


Namespace qEmite
    
    ''' <summary>
    ''' ConfigurationName is the key an endpoint entry in configuration must use to bind to this
    ''' contract. Keep it in step with the config when renaming.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://qualitas.com.mx/", ConfigurationName:="qEmite.wsEmisionServiceSoap")>  _
    Public Interface wsEmisionServiceSoap
        
        ''' <summary>
        ''' Each operation pairs one request type with one response type, so the compiler rejects a
        ''' request built for a different operation. The Action string is what routes the message to
        ''' the right handler on the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://qualitas.com.mx/Test", ReplyAction:="*")>  _
        Function Test(ByVal request As garnerex.EL.qEmite.TestRequest) As garnerex.EL.qEmite.TestResponse
        
        ''' <summary>
        ''' The Task form reuses the Test Action, and the two must change together.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://qualitas.com.mx/Test", ReplyAction:="*")>  _
        Function TestAsync(ByVal request As garnerex.EL.qEmite.TestRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qEmite.TestResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://qualitas.com.mx/EnviaMail", ReplyAction:="*")>  _
        Function EnviaMail(ByVal request As garnerex.EL.qEmite.EnviaMailRequest) As garnerex.EL.qEmite.EnviaMailResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://qualitas.com.mx/EnviaMail", ReplyAction:="*")>  _
        Function EnviaMailAsync(ByVal request As garnerex.EL.qEmite.EnviaMailRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qEmite.EnviaMailResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://qualitas.com.mx/HolamundoAux", ReplyAction:="*")>  _
        Function HolamundoAux(ByVal request As garnerex.EL.qEmite.HolamundoAuxRequest) As garnerex.EL.qEmite.HolamundoAuxResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://qualitas.com.mx/HolamundoAux", ReplyAction:="*")>  _
        Function HolamundoAuxAsync(ByVal request As garnerex.EL.qEmite.HolamundoAuxRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qEmite.HolamundoAuxResponse)
        
        ''' <summary>
        ''' obtenerNuevaEmision and obtenerNuevaEmisionDXN are distinct operations, each with its
        ''' own Action and message types. A request prepared for one cannot be passed to the other
        ''' without building the other's request type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://qualitas.com.mx/obtenerNuevaEmision", ReplyAction:="*")>  _
        Function obtenerNuevaEmision(ByVal request As garnerex.EL.qEmite.obtenerNuevaEmisionRequest) As garnerex.EL.qEmite.obtenerNuevaEmisionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://qualitas.com.mx/obtenerNuevaEmision", ReplyAction:="*")>  _
        Function obtenerNuevaEmisionAsync(ByVal request As garnerex.EL.qEmite.obtenerNuevaEmisionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qEmite.obtenerNuevaEmisionResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://qualitas.com.mx/obtenerNuevaEmisionDXN", ReplyAction:="*")>  _
        Function obtenerNuevaEmisionDXN(ByVal request As garnerex.EL.qEmite.obtenerNuevaEmisionDXNRequest) As garnerex.EL.qEmite.obtenerNuevaEmisionDXNResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://qualitas.com.mx/obtenerNuevaEmisionDXN", ReplyAction:="*")>  _
        Function obtenerNuevaEmisionDXNAsync(ByVal request As garnerex.EL.qEmite.obtenerNuevaEmisionDXNRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qEmite.obtenerNuevaEmisionDXNResponse)
    End Interface
    
End Namespace
