' WCF client proxy over ClientBase for the zRecibo.WSImpresionRecibosAutosType contract, exposing
' its single operation synchronously and asynchronously. The constructors only choose how the base
' class finds its endpoint: from configuration, with an overriding address, or with a binding
' given in code. The convenience methods wrap a bare WSImpresionReciboReq in a
' getWSImpresionrecibosAutosRequest message and call through the explicit interface
' implementation, which forwards to MyBase.Channel. The synchronous one unwraps the inner
' response. The async one returns the wrapped message task.
Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace zRecibo
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class WSImpresionRecibosAutosTypeClient
        Inherits System.ServiceModel.ClientBase(Of zRecibo.WSImpresionRecibosAutosType)
        Implements zRecibo.WSImpresionRecibosAutosType
        
        ''' <summary>
        ''' Uses the single client endpoint for this contract in the application configuration;
        ''' ClientBase throws if none or several match.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The string address overrides the address of the named configured endpoint.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Binding and address come entirely from code, so no configuration entry is needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function zRecibo_WSImpresionRecibosAutosType_getWSImpresionrecibosAutos(ByVal request As zRecibo.getWSImpresionrecibosAutosRequest) As zRecibo.getWSImpresionrecibosAutosResponse1 Implements zRecibo.WSImpresionRecibosAutosType.getWSImpresionrecibosAutos
            ' Hidden from IntelliSense as Advanced; the channel is created from the endpoint on
            ' first access.
            Return MyBase.Channel.getWSImpresionrecibosAutos(request)
        End Function
        
        Public Function getWSImpresionrecibosAutos(ByVal WSImpresionReciboReq As zRecibo.WSImpresionReciboReq) As zRecibo.getWSImpresionrecibosAutosResponse
            Dim inValue As zRecibo.getWSImpresionrecibosAutosRequest = New zRecibo.getWSImpresionrecibosAutosRequest()
            inValue.WSImpresionReciboReq = WSImpresionReciboReq
            ' The cast routes the call to the interface implementation rather than back into this
            ' same-named public overload.
            Dim retVal As zRecibo.getWSImpresionrecibosAutosResponse1 = CType(Me,zRecibo.WSImpresionRecibosAutosType).getWSImpresionrecibosAutos(inValue)
            ' Callers get only the payload, never the message wrapper.
            Return retVal.getWSImpresionrecibosAutosResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function zRecibo_WSImpresionRecibosAutosType_getWSImpresionrecibosAutosAsync(ByVal request As zRecibo.getWSImpresionrecibosAutosRequest) As System.Threading.Tasks.Task(Of zRecibo.getWSImpresionrecibosAutosResponse1) Implements zRecibo.WSImpresionRecibosAutosType.getWSImpresionrecibosAutosAsync
            Return MyBase.Channel.getWSImpresionrecibosAutosAsync(request)
        End Function
        
        Public Function getWSImpresionrecibosAutosAsync(ByVal WSImpresionReciboReq As zRecibo.WSImpresionReciboReq) As System.Threading.Tasks.Task(Of zRecibo.getWSImpresionrecibosAutosResponse1)
            Dim inValue As zRecibo.getWSImpresionrecibosAutosRequest = New zRecibo.getWSImpresionrecibosAutosRequest()
            inValue.WSImpresionReciboReq = WSImpresionReciboReq
            ' Unlike the synchronous version, this returns the wrapper; after awaiting, read
            ' getWSImpresionrecibosAutosResponse from the result.
            Return CType(Me,zRecibo.WSImpresionRecibosAutosType).getWSImpresionrecibosAutosAsync(inValue)
        End Function
    End Class
End Namespace
