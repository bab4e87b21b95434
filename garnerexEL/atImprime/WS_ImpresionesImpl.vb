' Declares the WCF client contract for a second remote SOAP service that exposes one operation,
' both as a blocking function and as a Task-returning twin with the same Action so WCF pairs them.
' A proxy built from this interface sends an array of Datimpres under the part name
' G_Peticion_XML. It reads back an array of Datresp from the part named "response".
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace atImprime
    
    ''' <summary>
    ''' The Namespace must match the service's WSDL for the server to accept the message body.
    ''' ConfigurationName is the contract string that the endpoint entry in configuration must name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WS_Impresiones/", ConfigurationName:="atImprime.WS_ImpresionesImpl")>  _
    Public Interface WS_ImpresionesImpl
        
        ''' <summary>
        ''' The joined Action text, including everything after the question mark, is matched exactly
        ''' by the server. A fault whose detail element has this Name and Namespace is recognized as
        ''' declared, with its detail typed as Object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WS_Impresiones/WS_ImpresionesImpl" & _ 
            "#WS_Impres_atlas?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU19JbXByZXNpb25lcy9" & _ 
            "EYXRpbXByZXM7KVtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU19JbXByZXNpb25lcy9EYXR" & _ 
            "yZXNwOw==", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Object), Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WS_Impresiones/WS_ImpresionesImpl" & _ 
            "#WS_Impres_atlas?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU19JbXByZXNpb25lcy9" & _ 
            "EYXRpbXByZXM7KVtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU19JbXByZXNpb25lcy9EYXR" & _ 
            "yZXNwOw==", Name:="idoox-java-mapping.java.lang.Exception", [Namespace]:="http://systinet.com/xsd/SchemaTypes/")>  _
        Function WS_Impres_atlas(<System.ServiceModel.MessageParameterAttribute(Name:="G_Peticion_XML")> ByVal G_Peticion_XML() As Datimpres) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> Datresp()
        
        ''' <summary>
        ''' Asynchronous twin of WS_Impres_atlas. Its Action must stay identical to the blocking
        ''' method's, and its Task completes with the Datresp array.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WS_Impresiones/WS_ImpresionesImpl" & _ 
            "#WS_Impres_atlas?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU19JbXByZXNpb25lcy9" & _ 
            "EYXRpbXByZXM7KVtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU19JbXByZXNpb25lcy9EYXR" & _ 
            "yZXNwOw==", ReplyAction:="*")>  _
        Function WS_Impres_atlasAsync(<System.ServiceModel.MessageParameterAttribute(Name:="G_Peticion_XML")> ByVal G_Peticion_XML() As Datimpres) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> System.Threading.Tasks.Task(Of Datresp())
        
    End Interface
    
End Namespace
