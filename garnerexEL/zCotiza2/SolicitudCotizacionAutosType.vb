Namespace zCotiza2
    
    ''' <summary>
    ''' Service contract of Zurich's car quote service (second version). SolicitudCotizacionAutosTypeClient sends through it; the request and
    ''' response are the unwrapped message contracts beside it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://webservices.zurich.com/", ConfigurationName:="zCotiza2.SolicitudCotizacionAutosType")>  _
    Public Interface SolicitudCotizacionAutosType
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getSolicitudCotizacionAutos(ByVal request As garnerex.EL.zCotiza2.getSolicitudCotizacionAutosRequest) As garnerex.EL.zCotiza2.getSolicitudCotizacionAutosResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getSolicitudCotizacionAutosAsync(ByVal request As garnerex.EL.zCotiza2.getSolicitudCotizacionAutosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.zCotiza2.getSolicitudCotizacionAutosResponse)
        
    End Interface
    
End Namespace
