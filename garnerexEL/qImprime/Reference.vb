Option Strict On
Option Explicit On

Namespace qImprime
    
    ''' <summary>
    ''' Outer message for the M15 print call. Because IsWrapped is false, WCF adds no wrapper
    ''' element of its own, so the single Body member below becomes the only child of the SOAP body.
    ''' DebuggerStepThrough makes the debugger step over this type. EditorBrowsable Advanced can
    ''' hide it from IntelliSense listings.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RecuperaImpresionM15Request
        
        ''' <summary>
        ''' The service sees the element name RecuperaImpresionM15 and its namespace, not the class
        ''' or field name. Changing either attribute value changes the XML sent, while renaming the
        ''' Body field or the class does not.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RecuperaImpresionM15", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As RecuperaImpresionM15RequestBody
    End Class
    
    ''' <summary>
    ''' Payload of the M15 request, written by DataContractSerializer. Its namespace matches the one
    ''' on the Body member, so the child elements are qualified the same way as the element that
    ''' encloses them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class RecuperaImpresionM15RequestBody
        
        ''' <summary>
        ''' No Name is given, so each element is named after its field and written in ascending
        ''' Order, from 0 to 16. Renaming a field or renumbering an Order therefore changes what the
        ''' service receives. Because EmitDefaultValue is false, a string left Nothing produces no
        ''' element at all.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public nPoliza As String
        
        ''' <summary>
        ''' The three URL fields are part of the request too. RecuperaImpresionM15 in
        ''' entradaSoapClient fills them from its ByRef arguments, then overwrites those arguments
        ''' with the values read from the reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public URLPoliza As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public URLRecibo As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public URLTextos As String
        
        ''' <summary>
        ''' With EmitDefaultValue false, an Integer equal to 0 is left out of the message rather
        ''' than written as 0. For example, with ImpPoliza = 0 and ImpRecibo = 1, only an ImpRecibo
        ''' element holding 1 is sent, and ImpPoliza is absent from the XML.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public ImpPoliza As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public ImpRecibo As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public ImpTextos As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public ImpConvenio As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public Ramo As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public FormatoPoliza As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public FormatoRecibo As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public FormatoTextos As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public Endoso As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public NoNegocio As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public NoAgente As String
        
        ''' <summary>
        ''' Usuario and Password go inside the body as the last two elements of every call. They are
        ''' not carried in a SOAP header or in the binding's credentials.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
        Public Usuario As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=16)>  _
        Public Password As String
    End Class
    
    ''' <summary>
    ''' Reply envelope for M15, unwrapped like the request. The client reads URLPoliza, URLRecibo,
    ''' URLTextos and RecuperaImpresionM15Result from its Body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RecuperaImpresionM15Response
        
        ''' <summary>
        ''' For the reply to be read into Body, it must carry its body element under the name
        ''' RecuperaImpresionM15Response in this namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RecuperaImpresionM15Response", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As RecuperaImpresionM15ResponseBody
    End Class
    
    ''' <summary>
    ''' Request for the Prueba operation, built by the same rules as the M15 request and with an
    ''' identical field list.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RecuperaImpresionPruebaRequest
        
        ''' <summary>
        ''' This element name is what sets the message apart from the M15 one, since both body
        ''' classes serialize the same seventeen elements in the same order.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RecuperaImpresionPrueba", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As RecuperaImpresionPruebaRequestBody
    End Class
    
    ''' <summary>
    ''' Field-for-field copy of RecuperaImpresionM15RequestBody. A change meant for both operations
    ''' has to be made in both classes, or the two requests diverge.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class RecuperaImpresionPruebaRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public nPoliza As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public URLPoliza As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public URLRecibo As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public URLTextos As String
        
        ''' <summary>
        ''' The zero rule applies here as in the M15 body: any of the four Imp fields set to 0 is
        ''' omitted from the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public ImpPoliza As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public ImpRecibo As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public ImpTextos As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public ImpConvenio As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public Ramo As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public FormatoPoliza As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public FormatoRecibo As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public FormatoTextos As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public Endoso As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public NoNegocio As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public NoAgente As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
        Public Usuario As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=16)>  _
        Public Password As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RecuperaImpresionPruebaResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RecuperaImpresionPruebaResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As RecuperaImpresionPruebaResponseBody
    End Class
    
    ''' <summary>
    ''' Shape of the Prueba reply: a result string followed by the three URLs, read in Order 0 to 3.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class RecuperaImpresionPruebaResponseBody
        
        ''' <summary>
        ''' The operation's return value, which entradaSoapClient.RecuperaImpresionPrueba hands to
        ''' its caller unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public RecuperaImpresionPruebaResult As String
        
        ''' <summary>
        ''' These three values are copied into the caller's ByRef arguments after each call. If the
        ''' reply leaves one out, the field stays Nothing, and the caller's variable is set to
        ''' Nothing as well.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public URLPoliza As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public URLRecibo As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public URLTextos As String
    End Class
    
End Namespace
