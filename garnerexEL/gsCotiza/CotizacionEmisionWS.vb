Namespace gsCotiza
    
    ''' <summary>
    ''' Service contract for two operations, each declared twice: once as a blocking method and once
    ''' as a Task-returning method that reuses the same Action and ReplyAction. ConfigurationName
    ''' gsCotiza.CotizacionEmisionWS is the contract name that client endpoint elements in
    ''' configuration must give for this interface to be matched.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://com.gs.gsautos.ws.cotizacionEmision", ConfigurationName:="gsCotiza.CotizacionEmisionWS")>  _
    Public Interface CotizacionEmisionWS
        
        ''' <summary>
        ''' The Action is split across two literals with the break inside "Request". The joined text
        ''' must read exactly generarCotizacionRequest. This contract expects a named ReplyAction
        ''' rather than any action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://com.gs.gsautos.ws.cotizacionEmision/CotizacionEmisionWS/generarCotizacionReq"& _ 
            "uest", ReplyAction:="http://com.gs.gsautos.ws.cotizacionEmision/CotizacionEmisionWS/generarCotizacionResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(response)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(request))>  _
        Function generarCotizacion(ByVal request As generarCotizacionRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> generarCotizacionResponse
        
        ''' <summary>
        ''' Task-returning twin of generarCotizacion. WCF pairs it with the blocking method through
        ''' the Async suffix and the matching Action, so both action strings must change together.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://com.gs.gsautos.ws.cotizacionEmision/CotizacionEmisionWS/generarCotizacionReq"& _ 
            "uest", ReplyAction:="http://com.gs.gsautos.ws.cotizacionEmision/CotizacionEmisionWS/generarCotizacionResponse")>  _
        Function generarCotizacionAsync(ByVal request As generarCotizacionRequest) As System.Threading.Tasks.Task(Of generarCotizacionResponse)
        
        ''' <summary>
        ''' Same split as above, here after "Reque". The joined text must read
        ''' emitirCotizacionRequest.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://com.gs.gsautos.ws.cotizacionEmision/CotizacionEmisionWS/emitirCotizacionReque"& _ 
            "st", ReplyAction:="http://com.gs.gsautos.ws.cotizacionEmision/CotizacionEmisionWS/emitirCotizacionResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(response)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(request))>  _
        Function emitirCotizacion(ByVal request As emitirCotizacionRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> emitirCotizacionResponse
        
        ''' <summary>
        ''' Task-returning twin of emitirCotizacion. As with generarCotizacionAsync, its Action and
        ''' ReplyAction must stay identical to those of the blocking method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://com.gs.gsautos.ws.cotizacionEmision/CotizacionEmisionWS/emitirCotizacionReque"& _ 
            "st", ReplyAction:="http://com.gs.gsautos.ws.cotizacionEmision/CotizacionEmisionWS/emitirCotizacionResponse")>  _
        Function emitirCotizacionAsync(ByVal request As emitirCotizacionRequest) As System.Threading.Tasks.Task(Of emitirCotizacionResponse)
    End Interface
    
    ''' <summary>
    ''' XmlSerializer writes enum member names as the element text, not their numeric values.
    ''' Renaming a member changes what is sent. A value from the service with no matching member
    ''' makes deserialization of the whole reply fail.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://com.gs.gsautos.ws.cotizacionEmision")>  _
    Public Enum configuracionProductoEnum
        
        ''' <summary>
        ''' Serialized as the literal text RESIDENTE_INDIVIDUAL. As the member with value 0, it is
        ''' also what a field of this enum holds until assigned.
        ''' </summary>
        RESIDENTE_INDIVIDUAL
        
        ''' <summary>
        ''' Serialized as CAMION_INDIVIDUAL. Its numeric value 1 never reaches the service, since
        ''' only the name travels.
        ''' </summary>
        CAMION_INDIVIDUAL
    End Enum
    
    ''' <summary>
    ''' Only the names travel on the wire, so member order here carries no meaning for the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://com.gs.gsautos.ws.cotizacionEmision")>  _
    Public Enum tipoServicio
        
        ''' <summary>
        ''' Value 0, so a tipoServicio field left unassigned holds PARTICULAR.
        ''' </summary>
        PARTICULAR
        
        ''' <summary>
        ''' Sent as the text COMERCIAL.
        ''' </summary>
        COMERCIAL
        
        ''' <summary>
        ''' Sent as PUBLICO_FEDERAL, underscore included. Enum names are matched case-sensitively,
        ''' so a service spelling that differs in case or punctuation does not match.
        ''' </summary>
        PUBLICO_FEDERAL
    End Enum
    
    ''' <summary>
    ''' The same naming rule applies: each member name is the exact text exchanged with the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://com.gs.gsautos.ws.cotizacionEmision")>  _
    Public Enum tipoValor
        
        ''' <summary>
        ''' Value 0, so a tipoValor field left unassigned holds VALOR_CONVENIDO.
        ''' </summary>
        VALOR_CONVENIDO
        
        VALOR_COMERCIAL
        
        ''' <summary>
        ''' Sent as the text VALOR_FACTURA.
        ''' </summary>
        VALOR_FACTURA
    End Enum
    
    ''' <summary>
    ''' Vehicle kind, exchanged by member name like the other enums here. A reply carrying a name
    ''' not listed below fails to deserialize.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://com.gs.gsautos.ws.cotizacionEmision")>  _
    Public Enum tipoVehiculo
        
        ''' <summary>
        ''' Value 0, so a tipoVehiculo field left unassigned holds AUTO_PICKUP.
        ''' </summary>
        AUTO_PICKUP
        
        FRONTERIZO
        
        ''' <summary>
        ''' Sent as the text CAMION. It is a separate type from the CAMION_INDIVIDUAL member of
        ''' configuracionProductoEnum.
        ''' </summary>
        CAMION
    End Enum
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="generarCotizacion", WrapperNamespace:="http://com.gs.gsautos.ws.cotizacionEmision", IsWrapped:=true)>  _
    Partial Public Class generarCotizacionRequest
        
        ''' <summary>
        ''' Sole body member, written inside the generarCotizacion wrapper element, with Order 0
        ''' placing it first. The Unqualified form gives the arg0 element no namespace even though
        ''' the wrapper is in the service namespace, so the field name itself is the element name
        ''' the service reads.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As garnerex.EL.gsCotiza.cotizacionRequest
        
        ''' <summary>
        ''' Leaves arg0 as Nothing. The client's generarCotizacion uses this form and assigns arg0
        ''' right after construction.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the body in one step. The client wrappers do not use this form.
        ''' </summary>
        Public Sub New(ByVal arg0 As garnerex.EL.gsCotiza.cotizacionRequest)
            MyBase.New
            ' Me. picks the field. Without it, the parameter of the same name would be assigned to
            ' itself and the field would stay Nothing.
            Me.arg0 = arg0
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="generarCotizacionResponse", WrapperNamespace:="http://com.gs.gsautos.ws.cotizacionEmision", IsWrapped:=true)>  _
    Partial Public Class generarCotizacionResponse
        
        ''' <summary>
        ''' Brackets escape the keyword return. The element name return agrees with the
        ''' MessageParameter name on the contract, and the field holds a guardarCotizacionResponse,
        ''' which the client's generarCotizacion hands back to its caller.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As garnerex.EL.gsCotiza.guardarCotizacionResponse
        
        ''' <summary>
        ''' Leaves [return] as Nothing until a value is assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As garnerex.EL.gsCotiza.guardarCotizacionResponse)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirCotizacion", WrapperNamespace:="http://com.gs.gsautos.ws.cotizacionEmision", IsWrapped:=true)>  _
    Partial Public Class emitirCotizacionRequest
        
        ''' <summary>
        ''' Body of the emitirCotizacion request, an emisionPolizaRequest written unqualified as
        ''' arg0 inside the emitirCotizacion wrapper. The same naming rules as for
        ''' generarCotizacionRequest.arg0 apply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As garnerex.EL.gsCotiza.emisionPolizaRequest
        
        ''' <summary>
        ''' Leaves arg0 as Nothing. The client's emitirCotizacion assigns it right after
        ''' construction.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As garnerex.EL.gsCotiza.emisionPolizaRequest)
            MyBase.New
            ' Me. targets the field, which the parameter of the same name would otherwise shadow.
            Me.arg0 = arg0
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirCotizacionResponse", WrapperNamespace:="http://com.gs.gsautos.ws.cotizacionEmision", IsWrapped:=true)>  _
    Partial Public Class emitirCotizacionResponse
        
        ''' <summary>
        ''' Reply body read from the return element inside emitirCotizacionResponse. The client's
        ''' emitirCotizacion unwraps it, while emitirCotizacionAsync leaves that to its caller.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As garnerex.EL.gsCotiza.emisionPolizaResponse
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As garnerex.EL.gsCotiza.emisionPolizaResponse)
            MyBase.New
            ' Brackets are needed on both sides because return is a keyword.
            Me.[return] = [return]
        End Sub
    End Class
    
End Namespace
