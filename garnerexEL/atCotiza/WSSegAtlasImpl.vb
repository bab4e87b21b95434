' Declares the client-side WCF service contract for a remote SOAP service with ten operations.
' Each operation appears twice: once as a blocking function and once as a Task-returning function
' with the identical Action string, so WCF pairs them as a single operation and the caller may use
' either. A generated client or a ChannelFactory builds a proxy from this interface. The proxy
' writes the argument into the named message part, sends it under the Action, and deserializes the
' part named "response" into the declared return type.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace atCotiza
    
    ''' <summary>
    ''' The contract Namespace qualifies the request and reply wrapper elements, so it must equal
    ''' the namespace in the service's WSDL or the server will not recognize the message body.
    ''' ConfigurationName is the string an endpoint entry in the application's configuration must
    ''' give as its contract attribute. Renaming the interface leaves that link intact. Changing
    ''' this value requires the matching configuration entry to change with it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/", ConfigurationName:="atCotiza.WSSegAtlasImpl")>  _
    Public Interface WSSegAtlasImpl
        
        ''' <summary>
        ''' The quoted pieces joined by &amp; form one constant Action, and the server dispatches on
        ''' that exact text, including everything after the question mark. Where the line breaks
        ''' fall does not matter, but every character must be kept. ReplyAction "*" lets the client
        ''' accept the reply whatever action header it carries. The FaultContract lets WCF recognize
        ''' a SOAP fault whose detail element has exactly this Name and Namespace as a declared
        ''' fault of this operation; its detail is typed only as Object, not as a specific class.
        ''' The Record1 array travels under the part name P_XHML_IN.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_CatMarcas?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDE7K" & _ 
            "VtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDs=", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Object), Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_CatMarcas?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDE7K" & _ 
            "VtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDs=", Name:="idoox-java-mapping.java.lang.Exception", [Namespace]:="http://systinet.com/xsd/SchemaTypes/")>  _
        Function WSA_CatMarcas(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN() As Record1) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> Record()
        
        ''' <summary>
        ''' This Task-returning twin of WSA_CatMarcas shares its Action, which is what lets WCF
        ''' treat both as one operation. If the Action of either method is edited, the other must be
        ''' edited identically. This method carries no FaultContract attribute of its own. The Task
        ''' completes with the same Record array the blocking call returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_CatMarcas?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDE7K" & _ 
            "VtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDs=", ReplyAction:="*")>  _
        Function WSA_CatMarcasAsync(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN() As Record1) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> System.Threading.Tasks.Task(Of Record())
        
        ''' <summary>
        ''' Takes a Record6 array but replies with the same Record array type as WSA_CatMarcas.
        ''' Because the reply class is shared, any change to Record affects how both operations
        ''' deserialize their responses.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_CatModelos?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDY7K" & _ 
            "VtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDs=", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Object), Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_CatModelos?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDY7K" & _ 
            "VtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDs=", Name:="idoox-java-mapping.java.lang.Exception", [Namespace]:="http://systinet.com/xsd/SchemaTypes/")>  _
        Function WSA_CatModelos(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN() As Record6) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> Record()
        
        ''' <summary>
        ''' Asynchronous twin of WSA_CatModelos: same Action, same P_XHML_IN part of Record6 items.
        ''' Its Task yields the Record array once the reply arrives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_CatModelos?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDY7K" & _ 
            "VtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDs=", ReplyAction:="*")>  _
        Function WSA_CatModelosAsync(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN() As Record6) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> System.Threading.Tasks.Task(Of Record())
        
        ''' <summary>
        ''' Sends an array of Record3 under P_XHML_IN and expects a Record2 array back. The fault
        ''' declaration follows the same shape as the other operations here: only a detail element
        ''' with that exact name and namespace is matched, and the detail is typed as Object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_CatSubTipos?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDM" & _ 
            "7KVtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDI7", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Object), Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_CatSubTipos?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDM" & _ 
            "7KVtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDI7", Name:="idoox-java-mapping.java.lang.Exception", [Namespace]:="http://systinet.com/xsd/SchemaTypes/")>  _
        Function WSA_CatSubTipos(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN() As Record3) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> Record2()
        
        ''' <summary>
        ''' Asynchronous twin of WSA_CatSubTipos. Its Action must stay identical to the blocking
        ''' method's, and its Task completes with the Record2 array.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_CatSubTipos?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDM" & _ 
            "7KVtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDI7", ReplyAction:="*")>  _
        Function WSA_CatSubTiposAsync(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN() As Record3) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> System.Threading.Tasks.Task(Of Record2())
        
        ''' <summary>
        ''' Takes a Record5 array and returns a Record4 array. The request and reply classes are
        ''' distinct from those of the other catalog operations, so changing them touches only this
        ''' pair of methods.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_CatVehiculos?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDU" & _ 
            "7KVtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDQ7", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Object), Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_CatVehiculos?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDU" & _ 
            "7KVtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDQ7", Name:="idoox-java-mapping.java.lang.Exception", [Namespace]:="http://systinet.com/xsd/SchemaTypes/")>  _
        Function WSA_CatVehiculos(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN() As Record5) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> Record4()
        
        ''' <summary>
        ''' Asynchronous twin of WSA_CatVehiculos, sharing its Action and its P_XHML_IN part name.
        ''' Its Task yields the Record4 array.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_CatVehiculos?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDU" & _ 
            "7KVtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1JlY29yZDQ7", ReplyAction:="*")>  _
        Function WSA_CatVehiculosAsync(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN() As Record5) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> System.Threading.Tasks.Task(Of Record4())
        
        ''' <summary>
        ''' Sends an array of Datos_pet under P_XHML_IN and receives a Recibos4 array. Like the
        ''' other array operations, both the request and the reply are serialized as repeated items
        ''' inside their named part.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_EstatusRec?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL0RhdG9zX3B" & _ 
            "ldDspW0xjb20vdW5pcGFhcy9zZWd1cm9zX2F0bGFzX3NhL1dTU2VnQXRsYXMvUmVjaWJvczQ7", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Object), Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_EstatusRec?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL0RhdG9zX3B" & _ 
            "ldDspW0xjb20vdW5pcGFhcy9zZWd1cm9zX2F0bGFzX3NhL1dTU2VnQXRsYXMvUmVjaWJvczQ7", Name:="idoox-java-mapping.java.lang.Exception", [Namespace]:="http://systinet.com/xsd/SchemaTypes/")>  _
        Function WSA_EstatusRec(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN() As Datos_pet) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> Recibos4()
        
        ''' <summary>
        ''' Asynchronous twin of WSA_EstatusRec. Its Action must match the blocking method's
        ''' character for character so WCF keeps them paired, and its Task completes with the
        ''' Recibos4 array.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_EstatusRec?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL0RhdG9zX3B" & _ 
            "ldDspW0xjb20vdW5pcGFhcy9zZWd1cm9zX2F0bGFzX3NhL1dTU2VnQXRsYXMvUmVjaWJvczQ7", ReplyAction:="*")>  _
        Function WSA_EstatusRecAsync(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN() As Datos_pet) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> System.Threading.Tasks.Task(Of Recibos4())
        
        ''' <summary>
        ''' Takes an array of MarcaEn and returns an array of Marca. The request and reply types are
        ''' specific to this operation rather than the numbered Record classes used by the catalog
        ''' calls.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_MarcasFlotilla?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL01hcmNhR" & _ 
            "W47KVtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL01hcmNhOw==", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Object), Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_MarcasFlotilla?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL01hcmNhR" & _ 
            "W47KVtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL01hcmNhOw==", Name:="idoox-java-mapping.java.lang.Exception", [Namespace]:="http://systinet.com/xsd/SchemaTypes/")>  _
        Function WSA_MarcasFlotilla(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN() As MarcaEn) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> Marca()
        
        ''' <summary>
        ''' Asynchronous twin of WSA_MarcasFlotilla, sharing its Action and P_XHML_IN part. Its Task
        ''' yields the Marca array.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_MarcasFlotilla?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL01hcmNhR" & _ 
            "W47KVtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL01hcmNhOw==", ReplyAction:="*")>  _
        Function WSA_MarcasFlotillaAsync(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN() As MarcaEn) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> System.Threading.Tasks.Task(Of Marca())
        
        ''' <summary>
        ''' Takes an array of SubtipoEn under P_XHML_IN and returns an array of Subtipo. This Action
        ''' string is split at different points than the others, which makes no difference to the
        ''' joined constant.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_SubtiposFlotilla?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1N1YnRpcG9FbjspW0xjb20v" & _ 
            "dW5pcGFhcy9zZWd1cm9zX2F0bGFzX3NhL1dTU2VnQXRsYXMvU3VidGlwbzs=", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Object), Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_SubtiposFlotilla?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1N1YnRpcG9FbjspW0xjb20v" & _ 
            "dW5pcGFhcy9zZWd1cm9zX2F0bGFzX3NhL1dTU2VnQXRsYXMvU3VidGlwbzs=", Name:="idoox-java-mapping.java.lang.Exception", [Namespace]:="http://systinet.com/xsd/SchemaTypes/")>  _
        Function WSA_SubtiposFlotilla(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN() As SubtipoEn) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> Subtipo()
        
        ''' <summary>
        ''' Asynchronous twin of WSA_SubtiposFlotilla. Its Action must stay identical to the
        ''' blocking method's, and its Task completes with the Subtipo array.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WSA" & _ 
            "_SubtiposFlotilla?KFtMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL1N1YnRpcG9FbjspW0xjb20v" & _ 
            "dW5pcGFhcy9zZWd1cm9zX2F0bGFzX3NhL1dTU2VnQXRsYXMvU3VidGlwbzs=", ReplyAction:="*")>  _
        Function WSA_SubtiposFlotillaAsync(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN() As SubtipoEn) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> System.Threading.Tasks.Task(Of Subtipo())
        
        ''' <summary>
        ''' Unlike the array operations above, this one sends a single IF_Transf object and receives
        ''' a single OIF_Transf. Its part name is P_XML_IN, without the H used by most operations
        ''' here. The wire name comes from the MessageParameter attribute, not from the .NET
        ''' parameter name, so that attribute text must match what the server expects. The operation
        ''' name in the Action is split across the concatenation after "WS_a".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WS_a" & _ 
            "tlas_TransIndFlo?KExjb20vdW5pcGFhcy9zZWd1cm9zX2F0bGFzX3NhL1dTU2VnQXRsYXMvSUZfVHJ" & _ 
            "hbnNmOylMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL09JRl9UcmFuc2Y7", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Object), Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WS_a" & _ 
            "tlas_TransIndFlo?KExjb20vdW5pcGFhcy9zZWd1cm9zX2F0bGFzX3NhL1dTU2VnQXRsYXMvSUZfVHJ" & _ 
            "hbnNmOylMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL09JRl9UcmFuc2Y7", Name:="idoox-java-mapping.java.lang.Exception", [Namespace]:="http://systinet.com/xsd/SchemaTypes/")>  _
        Function WS_atlas_TransIndFlo(<System.ServiceModel.MessageParameterAttribute(Name:="P_XML_IN")> ByVal P_XML_IN As IF_Transf) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> OIF_Transf
        
        ''' <summary>
        ''' Asynchronous twin of WS_atlas_TransIndFlo, using the same Action and the same P_XML_IN
        ''' part name. Its Task completes with the single OIF_Transf reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WS_a" & _ 
            "tlas_TransIndFlo?KExjb20vdW5pcGFhcy9zZWd1cm9zX2F0bGFzX3NhL1dTU2VnQXRsYXMvSUZfVHJ" & _ 
            "hbnNmOylMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL09JRl9UcmFuc2Y7", ReplyAction:="*")>  _
        Function WS_atlas_TransIndFloAsync(<System.ServiceModel.MessageParameterAttribute(Name:="P_XML_IN")> ByVal P_XML_IN As IF_Transf) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> System.Threading.Tasks.Task(Of OIF_Transf)
        
        ''' <summary>
        ''' Sends one Cotiza_Atlas object, not an array, under the part name P_XHML_IN and returns
        ''' one Cotizador object. Of the three single-object operations, this is the only one whose
        ''' part name includes the H.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WS_a" & _ 
            "tlas_cotiza?KExjb20vdW5pcGFhcy9zZWd1cm9zX2F0bGFzX3NhL1dTU2VnQXRsYXMvQ290aXphX0F" & _ 
            "0bGFzOylMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL0NvdGl6YWRvcjs=", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Object), Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WS_a" & _ 
            "tlas_cotiza?KExjb20vdW5pcGFhcy9zZWd1cm9zX2F0bGFzX3NhL1dTU2VnQXRsYXMvQ290aXphX0F" & _ 
            "0bGFzOylMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL0NvdGl6YWRvcjs=", Name:="idoox-java-mapping.java.lang.Exception", [Namespace]:="http://systinet.com/xsd/SchemaTypes/")>  _
        Function WS_atlas_cotiza(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN As Cotiza_Atlas) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> Cotizador
        
        ''' <summary>
        ''' Asynchronous twin of WS_atlas_cotiza. Its Action must match the blocking method's
        ''' exactly, and its Task yields the Cotizador reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WS_a" & _ 
            "tlas_cotiza?KExjb20vdW5pcGFhcy9zZWd1cm9zX2F0bGFzX3NhL1dTU2VnQXRsYXMvQ290aXphX0F" & _ 
            "0bGFzOylMY29tL3VuaXBhYXMvc2VndXJvc19hdGxhc19zYS9XU1NlZ0F0bGFzL0NvdGl6YWRvcjs=", ReplyAction:="*")>  _
        Function WS_atlas_cotizaAsync(<System.ServiceModel.MessageParameterAttribute(Name:="P_XHML_IN")> ByVal P_XHML_IN As Cotiza_Atlas) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> System.Threading.Tasks.Task(Of Cotizador)
        
        ''' <summary>
        ''' Sends one Emision_Atlas object under P_XML_IN and returns one Emisor_Atlas object. It
        ''' follows the same single-object pattern as WS_atlas_TransIndFlo, including that part
        ''' name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WS_a" & _ 
            "tlas_emisor?KExjb20vdW5pcGFhcy9zZWd1cm9zX2F0bGFzX3NhL1dTU2VnQXRsYXMvRW1pc2lvbl9BdG" & _ 
            "xhczspTGNvbS91bmlwYWFzL3NlZ3Vyb3NfYXRsYXNfc2EvV1NTZWdBdGxhcy9FbWlzb3JfQXRsYXM7", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Object), Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WS_a" & _ 
            "tlas_emisor?KExjb20vdW5pcGFhcy9zZWd1cm9zX2F0bGFzX3NhL1dTU2VnQXRsYXMvRW1pc2lvbl9BdG" & _ 
            "xhczspTGNvbS91bmlwYWFzL3NlZ3Vyb3NfYXRsYXNfc2EvV1NTZWdBdGxhcy9FbWlzb3JfQXRsYXM7", Name:="idoox-java-mapping.java.lang.Exception", [Namespace]:="http://systinet.com/xsd/SchemaTypes/")>  _
        Function WS_atlas_emisor(<System.ServiceModel.MessageParameterAttribute(Name:="P_XML_IN")> ByVal P_XML_IN As Emision_Atlas) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> Emisor_Atlas
        
        ''' <summary>
        ''' Asynchronous twin of WS_atlas_emisor, sharing its Action and P_XML_IN part. Its Task
        ''' completes with the Emisor_Atlas reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/WSSegAtlasImpl#WS_a" & _ 
            "tlas_emisor?KExjb20vdW5pcGFhcy9zZWd1cm9zX2F0bGFzX3NhL1dTU2VnQXRsYXMvRW1pc2lvbl9BdG" & _ 
            "xhczspTGNvbS91bmlwYWFzL3NlZ3Vyb3NfYXRsYXNfc2EvV1NTZWdBdGxhcy9FbWlzb3JfQXRsYXM7", ReplyAction:="*")>  _
        Function WS_atlas_emisorAsync(<System.ServiceModel.MessageParameterAttribute(Name:="P_XML_IN")> ByVal P_XML_IN As Emision_Atlas) As <System.ServiceModel.MessageParameterAttribute(Name:="response")> System.Threading.Tasks.Task(Of Emisor_Atlas)
        
    End Interface
    
End Namespace
