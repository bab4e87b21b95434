' Declares the client-side WCF contract for a SOAP service whose operations cover policy
' cancellation, grouping management, global receipt queries and printing. Every operation takes
' one XML document as a plain string and returns the reply as an untyped XmlNode, so callers build
' the request text and read the response nodes themselves. Each operation appears twice, as a
' blocking form and a Task-returning form. Both forms share the same Action, so the runtime sends
' identical messages for either. The generated proxy and the endpoint configuration bind to this
' interface through its configuration name.
Namespace gRecibo
    
    ''' <summary>
    ''' ConfigurationName must match the contract attribute of the client endpoint in the
    ''' application configuration, and renaming either side breaks endpoint lookup when the proxy is
    ''' created. The service Namespace qualifies the message elements, so it must equal the
    ''' namespace the server expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="https://elsegurazognp.com.mx/WSAutos/WSComerciales", ConfigurationName:="gRecibo.WSComercialesSoap")>  _
    Public Interface WSComercialesSoap
        
        ''' <summary>
        ''' XmlSerializerFormat makes the operation use XmlSerializer instead of
        ''' DataContractSerializer, and SupportFaults extends that serializer to declared fault
        ''' details. A ReplyAction of "*" accepts a reply carrying any action header. The parameter
        ''' name becomes the request element name, so it must stay as the server spells it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/cancelarPoliza", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function cancelarPoliza(ByVal miXml As String) As System.Xml.XmlNode
        
        ''' <summary>
        ''' The async form repeats the Action of cancelarPoliza, so WCF treats the pair as one
        ''' operation. Adding an operation therefore means adding both members with matching Action
        ''' strings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/cancelarPoliza", ReplyAction:="*")>  _
        Function cancelarPolizaAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/anularAgrupacion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function anularAgrupacion(ByVal miXml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/anularAgrupacion", ReplyAction:="*")>  _
        Function anularAgrupacionAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/consolidarAgrup", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function consolidarAgrup(ByVal miXml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/consolidarAgrup", ReplyAction:="*")>  _
        Function consolidarAgrupAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/consultarReciboGlobal", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function consultarReciboGlobal(ByVal miXml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/consultarReciboGlobal", ReplyAction:="*")>  _
        Function consultarReciboGlobalAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/crearAgrupacion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function crearAgrupacion(ByVal miXml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/crearAgrupacion", ReplyAction:="*")>  _
        Function crearAgrupacionAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/eliminarAgrupacion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function eliminarAgrupacion(ByVal miXml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/eliminarAgrupacion", ReplyAction:="*")>  _
        Function eliminarAgrupacionAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' This operation and impresionRecibos name their parameter strXML rather than miXml.
        ''' Because the name is carried into the message body, keeping each spelling as generated
        ''' preserves the wire format.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/impresionFactura", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function impresionFactura(ByVal strXML As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/impresionFactura", ReplyAction:="*")>  _
        Function impresionFacturaAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/impresionRecibos", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function impresionRecibos(ByVal strXML As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elsegurazognp.com.mx/WSAutos/WSComerciales/impresionRecibos", ReplyAction:="*")>  _
        Function impresionRecibosAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
    End Interface
    
End Namespace
