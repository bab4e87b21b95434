Imports System.Xml.Serialization

Namespace wsCrmPol
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="wsCrmPol.CrmPolSoap")>  _
    Public Interface CrmPolSoap
        
        ''' <summary>
        ''' RegPoliza has the same parameter list as CrmOTSoap.RegCotizacion but its own Action,
        ''' which the service uses to dispatch.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegPoliza", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function RegPoliza(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As ObjArchivo) As String
        
        ''' <summary>
        ''' Awaitable form of RegPoliza under the same Action; the Task completes with the service's
        ''' string reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegPoliza", ReplyAction:="*")>  _
        Function RegPolizaAsync(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As ObjArchivo) As System.Threading.Tasks.Task(Of String)
        
    End Interface
    
End Namespace
