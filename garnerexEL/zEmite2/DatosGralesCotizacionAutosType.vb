Namespace zEmite2
    
    ''' <summary>
    ''' Service contract of Zurich's general quote data service. DatosGralesCotizacionAutosTypeClient sends through it; the request and
    ''' response are the unwrapped message contracts beside it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://webservices.zurich.com/", ConfigurationName:="zEmite2.DatosGralesCotizacionAutosType")>  _
    Public Interface DatosGralesCotizacionAutosType
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getDatosGralesCotizacionAutos(ByVal request As garnerex.EL.zEmite2.getDatosGralesCotizacionAutosRequest) As garnerex.EL.zEmite2.getDatosGralesCotizacionAutosResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getDatosGralesCotizacionAutosAsync(ByVal request As garnerex.EL.zEmite2.getDatosGralesCotizacionAutosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.zEmite2.getDatosGralesCotizacionAutosResponse)
        
    End Interface
    
End Namespace
