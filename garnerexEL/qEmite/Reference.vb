Option Strict On
Option Explicit On

Namespace qEmite
    
    ''' <summary>
    ''' This is an unwrapped message contract: obtenerNuevaEmision, in the qualitas.com.mx
    ''' namespace, is its one body element. wsEmisionServiceSoapClient builds this object from a
    ''' plain string before calling the channel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class obtenerNuevaEmisionRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="obtenerNuevaEmision", [Namespace]:="http://qualitas.com.mx/", Order:=0)>  _
        Public Body As obtenerNuevaEmisionRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://qualitas.com.mx/")>  _
    Public Class obtenerNuevaEmisionRequestBody
        
        ''' <summary>
        ''' The movement XML travels as a string, so it is escaped as text inside the SOAP body
        ''' rather than embedded as child elements. A Nothing value is omitted because
        ''' EmitDefaultValue is false.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public xmlEmision As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class obtenerNuevaEmisionResponse
        
        ''' <summary>
        ''' The reply must arrive as an obtenerNuevaEmisionResponse element in the qualitas.com.mx
        ''' namespace to fill Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="obtenerNuevaEmisionResponse", [Namespace]:="http://qualitas.com.mx/", Order:=0)>  _
        Public Body As obtenerNuevaEmisionResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://qualitas.com.mx/")>  _
    Public Class obtenerNuevaEmisionResponseBody
        
        ''' <summary>
        ''' Unlike the qCobra replies, this result is a String, so callers must parse the returned
        ''' XML themselves. A missing element leaves it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public obtenerNuevaEmisionResult As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class obtenerNuevaEmisionDXNRequest
        
        ''' <summary>
        ''' This request uses the same unwrapped pattern, and obtenerNuevaEmisionDXN is its single
        ''' body element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="obtenerNuevaEmisionDXN", [Namespace]:="http://qualitas.com.mx/", Order:=0)>  _
        Public Body As obtenerNuevaEmisionDXNRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://qualitas.com.mx/")>  _
    Public Class obtenerNuevaEmisionDXNRequestBody
        
        ''' <summary>
        ''' Order 0 puts xmlEmision first, the same position it holds in the single-document
        ''' request.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public xmlEmision As String
        
        ''' <summary>
        ''' Order 1 places xmlCobro after xmlEmision. The data contract serializer writes members in
        ''' Order sequence and expects that same sequence when reading.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public xmlCobro As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class obtenerNuevaEmisionDXNResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="obtenerNuevaEmisionDXNResponse", [Namespace]:="http://qualitas.com.mx/", Order:=0)>  _
        Public Body As obtenerNuevaEmisionDXNResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://qualitas.com.mx/")>  _
    Public Class obtenerNuevaEmisionDXNResponseBody
        
        ''' <summary>
        ''' The DXN result is also returned as one String, whatever the reply carries.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public obtenerNuevaEmisionDXNResult As String
    End Class
    
    ''' <summary>
    ''' TestRequest and the classes after it declare no body members, so their SOAP bodies are
    ''' empty. The operations that use them send and return no data through these types.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class TestRequest
    End Class
    
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class TestResponse
    End Class
    
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class EnviaMailRequest
    End Class
    
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class EnviaMailResponse
    End Class
    
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class HolamundoAuxRequest
    End Class
    
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class HolamundoAuxResponse
    End Class
    
End Namespace
