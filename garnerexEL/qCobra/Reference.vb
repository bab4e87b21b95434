Option Strict On
Option Explicit On

Namespace qCobra
    
    ''' <summary>
    ''' With IsWrapped set to false, WCF adds no wrapper element of its own. The single body member
    ''' below, named CobroenLineaXML in the tempuri.org namespace, forms the whole SOAP body and so
    ''' acts as the operation element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CobroenLineaXMLRequest
        
        ''' <summary>
        ''' The element name comes from this attribute, not from the type name
        ''' CobroenLineaXMLRequestBody. Order 0 marks it as the only body part.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CobroenLineaXML", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CobroenLineaXMLRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CobroenLineaXMLRequestBody
        
        ''' <summary>
        ''' EmitDefaultValue false means a Nothing string is left out of the message entirely
        ''' instead of being sent as a nil element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strEntradaCobroenLinea As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CobroenLineaXMLResponse
        
        ''' <summary>
        ''' To be bound to Body, the reply body must be an element named CobroenLineaXMLResponse in
        ''' the tempuri.org namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CobroenLineaXMLResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CobroenLineaXMLResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CobroenLineaXMLResponseBody
        
        ''' <summary>
        ''' The result is kept as an XElement, so the reply reaches the caller as an XML tree to
        ''' query with LINQ to XML, not as text or a typed object. If the element is absent on read,
        ''' the field stays Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public CobroenLineaXMLResult As System.Xml.Linq.XElement
    End Class
    
    ''' <summary>
    ''' This has the same unwrapped shape as CobroenLineaXMLRequest, but its body element is
    ''' DomiciliacionenLineaXML and it carries strEntradaDomiciliacionenLinea.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class DomiciliacionenLineaXMLRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DomiciliacionenLineaXML", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As DomiciliacionenLineaXMLRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class DomiciliacionenLineaXMLRequestBody
        
        ''' <summary>
        ''' As with the collection request, a Nothing input string is omitted from the message
        ''' rather than sent empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strEntradaDomiciliacionenLinea As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class DomiciliacionenLineaXMLResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DomiciliacionenLineaXMLResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As DomiciliacionenLineaXMLResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class DomiciliacionenLineaXMLResponseBody
        
        ''' <summary>
        ''' As with the collection reply, the result arrives as an XElement tree, or as Nothing when
        ''' the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public DomiciliacionenLineaXMLResult As System.Xml.Linq.XElement
    End Class
    
End Namespace
