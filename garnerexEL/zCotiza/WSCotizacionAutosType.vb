Namespace zCotiza
    
    ''' <summary>
    ''' Service contract of Zurich's car quote service (first version). WSCotizacionAutosTypeClient sends through it; the request and
    ''' response are the unwrapped message contracts beside it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://webservices.zurich.com.mx/", ConfigurationName:="zCotiza.WSCotizacionAutosType")>  _
    Public Interface WSCotizacionAutosType
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getWSCotizacionAutos(ByVal request As garnerex.EL.zCotiza.getWSCotizacionAutosRequest) As garnerex.EL.zCotiza.getWSCotizacionAutosResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getWSCotizacionAutosAsync(ByVal request As garnerex.EL.zCotiza.getWSCotizacionAutosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.zCotiza.getWSCotizacionAutosResponse)
        
    End Interface
    
End Namespace
