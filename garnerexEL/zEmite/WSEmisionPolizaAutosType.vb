Namespace zEmite
    
    ''' <summary>
    ''' Service contract of Zurich's car policy issue service. WSEmisionPolizaAutosTypeClient sends through it; the request and
    ''' response are the unwrapped message contracts beside it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://webservices.zurich.com.mx/", ConfigurationName:="zEmite.WSEmisionPolizaAutosType")>  _
    Public Interface WSEmisionPolizaAutosType
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getWSEmisionPolizaAutos(ByVal request As garnerex.EL.zEmite.getWSEmisionPolizaAutosRequest) As garnerex.EL.zEmite.getWSEmisionPolizaAutosResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getWSEmisionPolizaAutosAsync(ByVal request As garnerex.EL.zEmite.getWSEmisionPolizaAutosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.zEmite.getWSEmisionPolizaAutosResponse)
        
    End Interface
    
End Namespace
