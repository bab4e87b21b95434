' Declares the client-side WCF contract for one SOAP print operation whose request and response
' travel as wrapper objects. Its Action is a binding name rather than a URI, and the blocking and
' Task forms share it, so WCF treats them as one operation.
Imports System.Xml.Serialization

Namespace zImprime
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://webservices.zurich.com.mx/", ConfigurationName:="zImprime.WSImpresionPolizaImpl")>  _
    Public Interface WSImpresionPolizaImpl
        
        ''' <summary>
        ''' SupportFaults lets faults declared for this operation be read through XmlSerializer as
        ''' well.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="WSImpresionPolizaAutosBinding", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getWSImpresionPolizaAutos(ByVal request As garnerex.EL.zImprime.getWSImpresionPolizaAutosRequest) As garnerex.EL.zImprime.getWSImpresionPolizaAutosResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="WSImpresionPolizaAutosBinding", ReplyAction:="*")>  _
        Function getWSImpresionPolizaAutosAsync(ByVal request As garnerex.EL.zImprime.getWSImpresionPolizaAutosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.zImprime.getWSImpresionPolizaAutosResponse1)
        
    End Interface
    
End Namespace
