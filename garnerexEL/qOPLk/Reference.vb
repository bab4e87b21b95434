Option Strict On
Option Explicit On

Namespace qOPLk
    
    ''' <summary>
    ''' Request envelope for the oplCollection operation. Each of the nine operations in this file
    ''' uses the same four classes: request envelope, request body, response envelope and response
    ''' body. IsWrapped false means WCF adds no wrapper, so the Body member's element becomes the
    ''' sole child of the SOAP body. DebuggerStepThrough and EditorBrowsable Advanced affect only
    ''' debugging and IntelliSense, not the message.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class oplCollectionRequest
        
        ''' <summary>
        ''' On the wire the body element is named oplCollection and qualified with the service's
        ''' namespace. The class and field names play no part, so renaming them leaves the XML
        ''' unchanged, while changing Name or Namespace alters it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="oplCollection", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As oplCollectionRequestBody
    End Class
    
    ''' <summary>
    ''' Body of the oplCollection request, written by DataContractSerializer. Its namespace is the
    ''' same as the enclosing element's, so its one child is qualified the same way.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class oplCollectionRequestBody
        
        ''' <summary>
        ''' The whole request content is this one string, sent as the text of an xml_collection
        ''' element. The serializer escapes any markup inside it, so a value of &lt;a/&gt; travels
        ''' as &amp;lt;a/&amp;gt; and arrives as those characters, not as a nested element. With
        ''' EmitDefaultValue false, leaving it Nothing drops the element entirely.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public xml_collection As String
    End Class
    
    ''' <summary>
    ''' Reply envelope for oplCollection. The body must arrive as an oplCollectionResponse element
    ''' in the service's namespace to be read into Body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class oplCollectionResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="oplCollectionResponse", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As oplCollectionResponseBody
    End Class
    
    ''' <summary>
    ''' Reply body with a single string member. Any structure inside that string is left for the
    ''' caller to parse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class oplCollectionResponseBody
        
        ''' <summary>
        ''' Read from an element named oplCollectionResult at Order 0. If the reply has no such
        ''' element, the field stays Nothing and the caller receives Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public oplCollectionResult As String
    End Class
    
    ''' <summary>
    ''' Request envelope for oplCancelation, built like the oplCollection request but with its own
    ''' body element name.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class oplCancelationRequest
        
        ''' <summary>
        ''' The Name value must match the service's element exactly, spelling included. It is
        ''' independent of the class name, so the class can be renamed without touching the wire
        ''' format.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="oplCancelation", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As oplCancelationRequestBody
    End Class
    
    ''' <summary>
    ''' Body for oplCancelation. Like every request body here, it holds just one string member at
    ''' Order 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class oplCancelationRequestBody
        
        ''' <summary>
        ''' The cancellation content goes as one escaped string in an xml_cancelation element. This
        ''' is the only element inside the body.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public xml_cancelation As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class oplCancelationResponse
        
        ''' <summary>
        ''' The reply element is the operation name plus Response, the same pattern used for all
        ''' nine replies in this file.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="oplCancelationResponse", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As oplCancelationResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class oplCancelationResponseBody
        
        ''' <summary>
        ''' Single result string for oplCancelation. As with the other results, a missing element
        ''' leaves it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public oplCancelationResult As String
    End Class
    
    ''' <summary>
    ''' Request envelope for oplEdition.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class oplEditionRequest
        
        ''' <summary>
        ''' The body element is named oplEdition in the service's namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="oplEdition", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As oplEditionRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class oplEditionRequestBody
        
        ''' <summary>
        ''' The edition content travels as the escaped text of an xml_edition element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public xml_edition As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class oplEditionResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="oplEditionResponse", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As oplEditionResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class oplEditionResponseBody
        
        ''' <summary>
        ''' Result of oplEdition, returned as a plain string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public oplEditionResult As String
    End Class
    
    ''' <summary>
    ''' Request envelope for getRefOpl. Its body field, xml_getpdfRefOpl, does not follow the
    ''' operation name, so the field name cannot be derived from the operation when members are
    ''' added or matched.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getRefOplRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="getRefOpl", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As getRefOplRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class getRefOplRequestBody
        
        ''' <summary>
        ''' Serialized under the element name xml_getpdfRefOpl, exactly as the field is spelled.
        ''' Renaming the field changes the element the service receives.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public xml_getpdfRefOpl As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getRefOplResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="getRefOplResponse", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As getRefOplResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class getRefOplResponseBody
        
        ''' <summary>
        ''' The getRefOpl result is a String like every other reply here, so whatever the operation
        ''' returns arrives as text in this one element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public getRefOplResult As String
    End Class
    
    ''' <summary>
    ''' Request envelope for domiOpl.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class domiOplRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="domiOpl", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As domiOplRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class domiOplRequestBody
        
        ''' <summary>
        ''' The domiOpl content is sent in an element named xml_domicilia, another case where the
        ''' field name differs from the operation name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public xml_domicilia As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class domiOplResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="domiOplResponse", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As domiOplResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class domiOplResponseBody
        
        ''' <summary>
        ''' Result of domiOpl, read from the domiOplResult element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public domiOplResult As String
    End Class
    
    ''' <summary>
    ''' Request envelope for cancelOplInt. This is a separate operation from oplCancelation, with
    ''' its own body element and field name, so the two request types cannot be swapped for each
    ''' other.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class cancelOplIntRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="cancelOplInt", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As cancelOplIntRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class cancelOplIntRequestBody
        
        ''' <summary>
        ''' The content for cancelOplInt travels in an xml_cancel_int element. Renaming this field
        ''' would change that element name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public xml_cancel_int As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class cancelOplIntResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="cancelOplIntResponse", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As cancelOplIntResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class cancelOplIntResponseBody
        
        ''' <summary>
        ''' Result string for cancelOplInt.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public cancelOplIntResult As String
    End Class
    
    ''' <summary>
    ''' Request envelope for oplListPols.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class oplListPolsRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="oplListPols", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As oplListPolsRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class oplListPolsRequestBody
        
        ''' <summary>
        ''' Both list operations use a field named xml_list. Only the enclosing element name,
        ''' oplListPols here, tells the two requests apart.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public xml_list As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class oplListPolsResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="oplListPolsResponse", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As oplListPolsResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class oplListPolsResponseBody
        
        ''' <summary>
        ''' Result of oplListPols, returned as one string rather than as a typed collection.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public oplListPolsResult As String
    End Class
    
    ''' <summary>
    ''' Request envelope for oplListReceipts.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class oplListReceiptsRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="oplListReceipts", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As oplListReceiptsRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class oplListReceiptsRequestBody
        
        ''' <summary>
        ''' Same xml_list element as in oplListPolsRequestBody. Sending this body under the
        ''' oplListReceipts element is what makes it a receipts request.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public xml_list As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class oplListReceiptsResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="oplListReceiptsResponse", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As oplListReceiptsResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class oplListReceiptsResponseBody
        
        ''' <summary>
        ''' Result of oplListReceipts, also a single string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public oplListReceiptsResult As String
    End Class
    
    ''' <summary>
    ''' Request envelope for oplConciliation, the last of the nine operations in this file.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class oplConciliationRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="oplConciliation", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As oplConciliationRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class oplConciliationRequestBody
        
        ''' <summary>
        ''' The conciliation content is sent as the escaped text of an xml_conciliation element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public xml_conciliation As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class oplConciliationResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="oplConciliationResponse", [Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php", Order:=0)>  _
        Public Body As oplConciliationResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://pagos.qualitas.com.mx/ws/wsCollection.php")>  _
    Public Class oplConciliationResponseBody
        
        ''' <summary>
        ''' The oplConciliation result is read from its own Result element at Order 0. It is Nothing
        ''' if the reply omits that element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public oplConciliationResult As String
    End Class
    
End Namespace
