Namespace zRecibo
    
    ''' <summary>
    ''' Service contract of Zurich's car receipt printing service. WSImpresionRecibosAutosTypeClient sends through it; the request and
    ''' response are the unwrapped message contracts beside it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://webservices.zurich.com.mx/", ConfigurationName:="zRecibo.WSImpresionRecibosAutosType")>  _
    Public Interface WSImpresionRecibosAutosType
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getWSImpresionrecibosAutos(ByVal request As garnerex.EL.zRecibo.getWSImpresionrecibosAutosRequest) As garnerex.EL.zRecibo.getWSImpresionrecibosAutosResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getWSImpresionrecibosAutosAsync(ByVal request As garnerex.EL.zRecibo.getWSImpresionrecibosAutosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.zRecibo.getWSImpresionrecibosAutosResponse1)
        
    End Interface
    
End Namespace
