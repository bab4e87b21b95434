' Declares a WCF service contract whose operations send plain string arguments in a SOAP request
' and return the response body as a raw XmlNode, which the caller must read itself. Every
' operation appears twice: a blocking function and a Task-returning function bound to the same
' Action. WCF treats each pair as one operation, so callers can either wait for the reply or await
' it. Only the blocking forms carry XmlSerializerFormatAttribute.
Option Strict On
Option Explicit On


Namespace mCobra
    
    ''' <summary>
    ''' WCF matches endpoint entries in configuration to this contract by ConfigurationName, so
    ''' renaming it without updating the config leaves the channel without an endpoint. The
    ''' Namespace value must match the service's namespace, or the service will not recognize the
    ''' operations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://tempuri.org/WsListasValorTW/WSVidaTW", ConfigurationName:="mCobra.WSVidaTWSoap")>  _
    Public Interface WSVidaTWSoap
        
        ''' <summary>
        ''' Both strings are sent as they are, and nothing here checks their format, so the caller
        ''' must get any date or reference layout right. SupportFaults makes SOAP faults go through
        ''' XmlSerializer as well.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WsListasValorTW/WSVidaTW/WM_ConsultaCobranzaWS", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function WM_ConsultaCobranzaWS(ByVal strFecha As String, ByVal strReferencia As String) As System.Xml.XmlNode
        
        ''' <summary>
        ''' The Action string must stay identical to the blocking version's, since that shared
        ''' Action is what maps both methods to one operation; change both together.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WsListasValorTW/WSVidaTW/WM_ConsultaCobranzaWS", ReplyAction:="*")>  _
        Function WM_ConsultaCobranzaWSAsync(ByVal strFecha As String, ByVal strReferencia As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' The xml argument travels as a single string element, not as an XML tree, so the service
        ''' receives text it must parse. The reply is likewise returned unparsed.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WsListasValorTW/WSVidaTW/WM_CobranzaLinea", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function WM_CobranzaLinea(ByVal xml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WsListasValorTW/WSVidaTW/WM_CobranzaLinea", ReplyAction:="*")>  _
        Function WM_CobranzaLineaAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' This has the same shape as WM_CobranzaLinea but a separate Action, so the service treats
        ''' the two as distinct operations even though their signatures match.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WsListasValorTW/WSVidaTW/WM_CobranzaLinea_Golf", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function WM_CobranzaLinea_Golf(ByVal xml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WsListasValorTW/WSVidaTW/WM_CobranzaLinea_Golf", ReplyAction:="*")>  _
        Function WM_CobranzaLinea_GolfAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' Like the other xml-string operations, the only result is the returned node, with no
        ''' typed wrapper to check fields against.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WsListasValorTW/WSVidaTW/WM_EmisionVidaTW", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function WM_EmisionVidaTW(ByVal xml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WsListasValorTW/WSVidaTW/WM_EmisionVidaTW", ReplyAction:="*")>  _
        Function WM_EmisionVidaTWAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' WS_TW_Ocupaciones and WS_TW_Parentescos follow the same xml-in, XmlNode-out pattern.
        ''' They differ only in the Action that routes them on the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WsListasValorTW/WSVidaTW/WS_TW_Ocupaciones", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function WS_TW_Ocupaciones(ByVal xml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WsListasValorTW/WSVidaTW/WS_TW_Ocupaciones", ReplyAction:="*")>  _
        Function WS_TW_OcupacionesAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WsListasValorTW/WSVidaTW/WS_TW_Parentescos", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function WS_TW_Parentescos(ByVal xml As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WsListasValorTW/WSVidaTW/WS_TW_Parentescos", ReplyAction:="*")>  _
        Function WS_TW_ParentescosAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
        
        ''' <summary>
        ''' POLIZA and ENDOSO are sent as two separately named string parameters. With
        ''' XmlSerializer, those names become element names on the wire, so renaming them changes
        ''' the message the service receives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WsListasValorTW/WSVidaTW/WS_TW_ImpresionVida", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function WS_TW_ImpresionVida(ByVal POLIZA As String, ByVal ENDOSO As String) As System.Xml.XmlNode
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WsListasValorTW/WSVidaTW/WS_TW_ImpresionVida", ReplyAction:="*")>  _
        Function WS_TW_ImpresionVidaAsync(ByVal POLIZA As String, ByVal ENDOSO As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)
    End Interface
    
End Namespace
