Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace qTarifa
    
    ''' <summary>
    ''' Body of the listaTarifas request. The data contract namespace has to match the one the
    ''' service uses, or the service does not bind the elements to these fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/WSQBC/QBCDE")>  _
    Public Class listaTarifasRequestBody
        
        ''' <summary>
        ''' With EmitDefaultValue false, a field left as Nothing is left out of the message rather
        ''' than sent as nil. An unset filter is therefore simply absent. Order fixes the element
        ''' sequence from 0 to 8, so renumbering changes the XML the service receives.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public cUsuario As String
        
        ''' <summary>
        ''' Order 1 follows cUsuario. The remaining filters run in declaration order, from cMarca at
        ''' 2 up to cNvaAMIS at 8.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public cTarifa As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public cMarca As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public cTipo As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public cVersion As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public cModelo As String
        
        ''' <summary>
        ''' No Name overrides the field name, so the element is written as cCAMIS with the same
        ''' capitals.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public cCAMIS As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public cCategoria As String
        
        ''' <summary>
        ''' This is the last element, at Order 8. A member added with a lower Order would be placed
        ''' ahead of it in the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public cNvaAMIS As String
        
        ''' <summary>
        ''' Leaves all nine fields Nothing, so a body sent unchanged carries no child elements. The
        ''' proxy overloads below use this constructor and then assign each field themselves.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Each argument goes to the field of the same name. Any argument may be Nothing, and that
        ''' field is then omitted.
        ''' </summary>
        Public Sub New(ByVal cUsuario As String, ByVal cTarifa As String, ByVal cMarca As String, ByVal cTipo As String, ByVal cVersion As String, ByVal cModelo As String, ByVal cCAMIS As String, ByVal cCategoria As String, ByVal cNvaAMIS As String)
            ' The order of these assignments has no effect on the message, because only the Order
            ' values fix the element sequence.
            MyBase.New
            Me.cUsuario = cUsuario
            Me.cTarifa = cTarifa
            Me.cMarca = cMarca
            Me.cTipo = cTipo
            Me.cVersion = cVersion
            Me.cModelo = cModelo
            Me.cCAMIS = cCAMIS
            Me.cCategoria = cCategoria
            Me.cNvaAMIS = cNvaAMIS
        End Sub
    End Class
    
    ''' <summary>
    ''' Body of listaMarcas. It follows the same namespace and omission rules as
    ''' listaTarifasRequestBody, but carries only the user and rate fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/WSQBC/QBCDE")>  _
    Public Class listaMarcasRequestBody
        
        ''' <summary>
        ''' Order 0 and 1 match the first two elements of listaTarifasRequestBody.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public cUsuario As String
        
        ''' <summary>
        ''' Order 1 places cTarifa after cUsuario, as in the larger body.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public cTarifa As String
        
        ''' <summary>
        ''' Both fields start as Nothing. listaMarcas and listaMarcasAsync use this constructor and
        ''' then set the two fields.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the arguments unchanged, with no trimming or validation.
        ''' </summary>
        Public Sub New(ByVal cUsuario As String, ByVal cTarifa As String)
            MyBase.New
            Me.cUsuario = cUsuario
            Me.cTarifa = cTarifa
        End Sub
    End Class
    
    ''' <summary>
    ''' Proxy for the rate and brand service. Constructors, channel opening and faulted-state
    ''' handling work as in wsCollectionPortClient.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class wsTarifaSoapClient
        Inherits System.ServiceModel.ClientBase(Of wsTarifaSoap)
        Implements wsTarifaSoap
        
        ''' <summary>
        ''' Takes the only endpoint configured for wsTarifaSoap and throws if there is none, or more
        ''' than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Reads the endpoint with this name from configuration. ClientBase throws if no endpoint
        ''' by that name exists for the wsTarifaSoap contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the binding from the named configuration entry but sends to the given address
        ''' instead of the configured one. An address string that is not a valid URI throws during
        ''' construction.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the previous constructor, except that the address is already built as an
        ''' EndpointAddress.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Reads no configuration at all, because the caller supplies both the binding and the
        ''' address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
	
        ''' <summary>
        ''' Message-contract form, in which the whole request and response objects cross the
        ''' channel. The argument overloads below reach it through a cast to wsTarifaSoap.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function listaTarifas(ByVal request As garnerex.EL.qTarifa.listaTarifasRequest) As garnerex.EL.qTarifa.listaTarifasResponse Implements wsTarifaSoap.listaTarifas
            ' The first use of Channel opens the channel if it is not open yet.
            Return MyBase.Channel.listaTarifas(request)
        End Function
	
        ''' <summary>
        ''' Unlike the collection service, this returns the result as an XElement, so callers query
        ''' XML nodes instead of parsing a string. If the response has no body, reading Body throws
        ''' NullReferenceException.
        ''' </summary>
        Public Function listaTarifas(ByVal cUsuario As String, ByVal cTarifa As String, ByVal cMarca As String, ByVal cTipo As String, ByVal cVersion As String, ByVal cModelo As String, ByVal cCAMIS As String, ByVal cCategoria As String, ByVal cNvaAMIS As String) As XElement
            ' A new request wrapper has Body as Nothing, so the body is created before any field
            ' is assigned.
            Dim inValue As garnerex.EL.qTarifa.listaTarifasRequest = New garnerex.EL.qTarifa.listaTarifasRequest
            inValue.Body = New garnerex.EL.qTarifa.listaTarifasRequestBody
            inValue.Body.cUsuario = cUsuario
            inValue.Body.cTarifa = cTarifa
            inValue.Body.cMarca = cMarca
            inValue.Body.cTipo = cTipo
            inValue.Body.cVersion = cVersion
            inValue.Body.cModelo = cModelo
            inValue.Body.cCAMIS = cCAMIS
            inValue.Body.cCategoria = cCategoria
            inValue.Body.cNvaAMIS = cNvaAMIS
            ' Blocks until the reply arrives or the binding's timeout passes. A SOAP fault, a
            ' timeout or a transport failure surfaces here as an exception, and this method does
            ' not catch it.
            Dim retVal As garnerex.EL.qTarifa.listaTarifasResponse = CType(Me, wsTarifaSoap).listaTarifas(inValue)
            ' If the service left out listaTarifasResult, this returns Nothing rather than an
            ' empty element, so callers check before querying it.
            Return retVal.Body.listaTarifasResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function listaTarifasAsync(ByVal request As garnerex.EL.qTarifa.listaTarifasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qTarifa.listaTarifasResponse) Implements wsTarifaSoap.listaTarifasAsync
            ' Hands back the channel's task without awaiting it, so the method returns while the
            ' exchange is still in progress.
            Return MyBase.Channel.listaTarifasAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the whole response. The element is at Body.listaTarifasResult.
        ''' </summary>
        Public Function listaTarifasAsync(ByVal cUsuario As String, ByVal cTarifa As String, ByVal cMarca As String, ByVal cTipo As String, ByVal cVersion As String, ByVal cModelo As String, ByVal cCAMIS As String, ByVal cCategoria As String, ByVal cNvaAMIS As String) As System.Threading.Tasks.Task(Of garnerex.EL.qTarifa.listaTarifasResponse)
            ' Builds the request exactly as the synchronous overload does, so the same arguments
            ' produce the same message.
            Dim inValue As garnerex.EL.qTarifa.listaTarifasRequest = New garnerex.EL.qTarifa.listaTarifasRequest
            inValue.Body = New garnerex.EL.qTarifa.listaTarifasRequestBody
            inValue.Body.cUsuario = cUsuario
            inValue.Body.cTarifa = cTarifa
            inValue.Body.cMarca = cMarca
            inValue.Body.cTipo = cTipo
            inValue.Body.cVersion = cVersion
            inValue.Body.cModelo = cModelo
            inValue.Body.cCAMIS = cCAMIS
            inValue.Body.cCategoria = cCategoria
            inValue.Body.cNvaAMIS = cNvaAMIS
            ' There is no await here, so errors from the exchange appear when the caller awaits
            ' the returned task or reads its Result.
            Return CType(Me, wsTarifaSoap).listaTarifasAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request form of listaMarcas, used by the two-argument overloads.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function listaMarcas(ByVal request As garnerex.EL.qTarifa.listaMarcasRequest) As garnerex.EL.qTarifa.listaMarcasResponse Implements wsTarifaSoap.listaMarcas
            Return MyBase.Channel.listaMarcas(request)
        End Function
        
        ''' <summary>
        ''' Needs only the user and rate. A Nothing value leaves that element out of the request.
        ''' </summary>
        Public Function listaMarcas(ByVal cUsuario As String, ByVal cTarifa As String) As XElement
            ' This body has only cUsuario and cTarifa. The other filters of listaTarifas have no
            ' counterpart here.
            Dim inValue As garnerex.EL.qTarifa.listaMarcasRequest = New garnerex.EL.qTarifa.listaMarcasRequest
            inValue.Body = New garnerex.EL.qTarifa.listaMarcasRequestBody
            inValue.Body.cUsuario = cUsuario
            inValue.Body.cTarifa = cTarifa
            ' Synchronous exchange. As with listaTarifas, faults and timeouts reach the caller as
            ' exceptions.
            Dim retVal As garnerex.EL.qTarifa.listaMarcasResponse = CType(Me, wsTarifaSoap).listaMarcas(inValue)
            ' Returns Nothing when the reply has no listaMarcasResult element.
            Return retVal.Body.listaMarcasResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function listaMarcasAsync(ByVal request As garnerex.EL.qTarifa.listaMarcasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qTarifa.listaMarcasResponse) Implements wsTarifaSoap.listaMarcasAsync
            Return MyBase.Channel.listaMarcasAsync(request)
        End Function
        
        ''' <summary>
        ''' The caller reads Body.listaMarcasResult once the task completes.
        ''' </summary>
        Public Function listaMarcasAsync(ByVal cUsuario As String, ByVal cTarifa As String) As System.Threading.Tasks.Task(Of garnerex.EL.qTarifa.listaMarcasResponse)
            ' Builds the same body as the synchronous overload; only the way the result is
            ' returned differs.
            Dim inValue As garnerex.EL.qTarifa.listaMarcasRequest = New garnerex.EL.qTarifa.listaMarcasRequest
            inValue.Body = New garnerex.EL.qTarifa.listaMarcasRequestBody
            inValue.Body.cUsuario = cUsuario
            inValue.Body.cTarifa = cTarifa
            Return CType(Me, wsTarifaSoap).listaMarcasAsync(inValue)
        End Function
        
    End Class
    
    ''' <summary>
    ''' Unwrapped message, so the Body part alone becomes the SOAP body child, named listaTarifas in
    ''' the service namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class listaTarifasRequest
        
        ''' <summary>
        ''' The service sees this Name, not the field name Body, and it must equal the operation
        ''' element the service expects.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="listaTarifas", [Namespace]:="http://tempuri.org/WSQBC/QBCDE", Order:=0)>  _
        Public Body As listaTarifasRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class listaTarifasResponse
        
        ''' <summary>
        ''' The reply body is read from the listaTarifasResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="listaTarifasResponse", [Namespace]:="http://tempuri.org/WSQBC/QBCDE", Order:=0)>  _
        Public Body As listaTarifasResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/WSQBC/QBCDE")>  _
    Public Class listaTarifasResponseBody
        
        ''' <summary>
        ''' XElement implements IXmlSerializable, so the serializer keeps the returned XML as an
        ''' element tree instead of escaping it into a string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public listaTarifasResult As XElement
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class listaMarcasRequest
        
        ''' <summary>
        ''' The request element is listaMarcas, in the same namespace as listaTarifas.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="listaMarcas", [Namespace]:="http://tempuri.org/WSQBC/QBCDE", Order:=0)>  _
        Public Body As listaMarcasRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class listaMarcasResponse
        
        ''' <summary>
        ''' The reply body is read from the listaMarcasResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="listaMarcasResponse", [Namespace]:="http://tempuri.org/WSQBC/QBCDE", Order:=0)>  _
        Public Body As listaMarcasResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/WSQBC/QBCDE")>  _
    Public Class listaMarcasResponseBody
        
        ''' <summary>
        ''' Also an XElement, so brand results reach callers as XML nodes, just as the rate results
        ''' do.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public listaMarcasResult As XElement
    End Class
    
End Namespace
