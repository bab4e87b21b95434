' Wraps a WCF ClientBase channel so callers can ask for an auto quotation by passing only a
' request body. Each public overload puts that body into a getSolicitudCotizacionAutosRequest
' message. It then calls the explicit interface implementation through a cast to
' SolicitudCotizacionAutosType, and that implementation hands the message to the channel. The
' synchronous path returns just SOLICITUD_COT_AUTOS_RES from the reply, while the asynchronous
' path returns a task of the whole response message. Binding and address come from whichever
' constructor is used.
Option Strict On
Option Explicit On


Namespace zCotiza2
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class SolicitudCotizacionAutosTypeClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.zCotiza2.SolicitudCotizacionAutosType)
        Implements garnerex.EL.zCotiza2.SolicitudCotizacionAutosType
        
        ''' <summary>
        ''' With no arguments, ClientBase reads the endpoint for this contract from the application
        ''' configuration, so that configuration must define it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely from the given binding and address, with no configuration
        ''' lookup.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function zCotiza2_SolicitudCotizacionAutosType_getSolicitudCotizacionAutos(ByVal request As garnerex.EL.zCotiza2.getSolicitudCotizacionAutosRequest) As garnerex.EL.zCotiza2.getSolicitudCotizacionAutosResponse Implements garnerex.EL.zCotiza2.SolicitudCotizacionAutosType.getSolicitudCotizacionAutos
            ' The synchronous request reaches the service only here; the public overload below
            ' routes to this method through the interface cast.
            Return MyBase.Channel.getSolicitudCotizacionAutos(request)
        End Function
        
        Public Function getSolicitudCotizacionAutos(ByVal SOLICITUD_COT_AUTOS_REQ As garnerex.EL.zCotiza2.SOLICITUD_COT_AUTOS_REQ_Type) As garnerex.EL.zCotiza2.SOLICITUD_COT_AUTOS_RES_Type
            Dim inValue As garnerex.EL.zCotiza2.getSolicitudCotizacionAutosRequest = New garnerex.EL.zCotiza2.getSolicitudCotizacionAutosRequest()
            inValue.SOLICITUD_COT_AUTOS_REQ = SOLICITUD_COT_AUTOS_REQ
            ' The cast is needed because the interface member is implemented under a different
            ' public name. Calling it this way sends every request through the explicit
            ' implementation above.
            Dim retVal As garnerex.EL.zCotiza2.getSolicitudCotizacionAutosResponse = CType(Me,garnerex.EL.zCotiza2.SolicitudCotizacionAutosType).getSolicitudCotizacionAutos(inValue)
            Return retVal.SOLICITUD_COT_AUTOS_RES
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function zCotiza2_SolicitudCotizacionAutosType_getSolicitudCotizacionAutosAsync(ByVal request As garnerex.EL.zCotiza2.getSolicitudCotizacionAutosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.zCotiza2.getSolicitudCotizacionAutosResponse) Implements garnerex.EL.zCotiza2.SolicitudCotizacionAutosType.getSolicitudCotizacionAutosAsync
            Return MyBase.Channel.getSolicitudCotizacionAutosAsync(request)
        End Function
        
        Public Function getSolicitudCotizacionAutosAsync(ByVal SOLICITUD_COT_AUTOS_REQ As garnerex.EL.zCotiza2.SOLICITUD_COT_AUTOS_REQ_Type) As System.Threading.Tasks.Task(Of garnerex.EL.zCotiza2.getSolicitudCotizacionAutosResponse)
            Dim inValue As garnerex.EL.zCotiza2.getSolicitudCotizacionAutosRequest = New garnerex.EL.zCotiza2.getSolicitudCotizacionAutosRequest()
            inValue.SOLICITUD_COT_AUTOS_REQ = SOLICITUD_COT_AUTOS_REQ
            ' Unlike the synchronous overload, this task yields the full response message, so
            ' callers read SOLICITUD_COT_AUTOS_RES themselves after awaiting.
            Return CType(Me,garnerex.EL.zCotiza2.SolicitudCotizacionAutosType).getSolicitudCotizacionAutosAsync(inValue)
        End Function
        
    End Class
    
End Namespace
