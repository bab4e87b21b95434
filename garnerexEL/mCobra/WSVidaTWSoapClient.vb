' Wraps a SOAP service whose operations all exchange loosely typed XML: requests go out as plain
' strings or string pairs, and every answer comes back as a System.Xml.XmlNode. Each method only
' forwards to the ClientBase channel, with a blocking form and a Task-returning form per
' operation. Building the request XML and reading the reply nodes is therefore entirely the
' caller's job. The channel is created on the first call, and the instance must be closed when
' finished, or aborted after a fault.
Namespace mCobra
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class WSVidaTWSoapClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.mCobra.WSVidaTWSoap)
        Implements garnerex.EL.mCobra.WSVidaTWSoap
        
        ''' <summary>
        ''' The five constructors choose where the endpoint comes from: default configuration, a
        ''' named configuration entry, a named entry with its address replaced, or an explicit
        ''' binding and address that ignore configuration.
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
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Sends the two strings as separate SOAP parameters. No date formatting or parsing happens
        ''' here, so strFecha goes out exactly as the caller wrote it.
        ''' </summary>
        Public Function WM_ConsultaCobranzaWS(ByVal strFecha As String, ByVal strReferencia As String) As System.Xml.XmlNode Implements garnerex.EL.mCobra.WSVidaTWSoap.WM_ConsultaCobranzaWS
            Return MyBase.Channel.WM_ConsultaCobranzaWS(strFecha, strReferencia)
        End Function
        
        Public Function WM_ConsultaCobranzaWSAsync(ByVal strFecha As String, ByVal strReferencia As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCobra.WSVidaTWSoap.WM_ConsultaCobranzaWSAsync
            Return MyBase.Channel.WM_ConsultaCobranzaWSAsync(strFecha, strReferencia)
        End Function
        
        ''' <summary>
        ''' Takes the whole request as one xml string, which is sent as a string value and not as
        ''' embedded XML. Angle brackets are therefore escaped on the wire, and the service parses
        ''' the string itself.
        ''' </summary>
        Public Function WM_CobranzaLinea(ByVal xml As String) As System.Xml.XmlNode Implements garnerex.EL.mCobra.WSVidaTWSoap.WM_CobranzaLinea
            Return MyBase.Channel.WM_CobranzaLinea(xml)
        End Function
        
        Public Function WM_CobranzaLineaAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCobra.WSVidaTWSoap.WM_CobranzaLineaAsync
            Return MyBase.Channel.WM_CobranzaLineaAsync(xml)
        End Function
        
        ''' <summary>
        ''' Has the same string-in, XmlNode-out shape as WM_CobranzaLinea but is a separate remote
        ''' operation; choosing between them changes which operation the request reaches, not how it
        ''' is sent.
        ''' </summary>
        Public Function WM_CobranzaLinea_Golf(ByVal xml As String) As System.Xml.XmlNode Implements garnerex.EL.mCobra.WSVidaTWSoap.WM_CobranzaLinea_Golf
            Return MyBase.Channel.WM_CobranzaLinea_Golf(xml)
        End Function
        
        Public Function WM_CobranzaLinea_GolfAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCobra.WSVidaTWSoap.WM_CobranzaLinea_GolfAsync
            Return MyBase.Channel.WM_CobranzaLinea_GolfAsync(xml)
        End Function
        
        ''' <summary>
        ''' The returned XmlNode is not inspected, so an error reported inside the XML body reaches
        ''' the caller as a normal return value; only SOAP faults raise exceptions.
        ''' </summary>
        Public Function WM_EmisionVidaTW(ByVal xml As String) As System.Xml.XmlNode Implements garnerex.EL.mCobra.WSVidaTWSoap.WM_EmisionVidaTW
            Return MyBase.Channel.WM_EmisionVidaTW(xml)
        End Function
        
        Public Function WM_EmisionVidaTWAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCobra.WSVidaTWSoap.WM_EmisionVidaTWAsync
            Return MyBase.Channel.WM_EmisionVidaTWAsync(xml)
        End Function
        
        Public Function WS_TW_Ocupaciones(ByVal xml As String) As System.Xml.XmlNode Implements garnerex.EL.mCobra.WSVidaTWSoap.WS_TW_Ocupaciones
            Return MyBase.Channel.WS_TW_Ocupaciones(xml)
        End Function
        
        Public Function WS_TW_OcupacionesAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCobra.WSVidaTWSoap.WS_TW_OcupacionesAsync
            Return MyBase.Channel.WS_TW_OcupacionesAsync(xml)
        End Function
        
        Public Function WS_TW_Parentescos(ByVal xml As String) As System.Xml.XmlNode Implements garnerex.EL.mCobra.WSVidaTWSoap.WS_TW_Parentescos
            Return MyBase.Channel.WS_TW_Parentescos(xml)
        End Function
        
        Public Function WS_TW_ParentescosAsync(ByVal xml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCobra.WSVidaTWSoap.WS_TW_ParentescosAsync
            Return MyBase.Channel.WS_TW_ParentescosAsync(xml)
        End Function
        
        ''' <summary>
        ''' Unlike the xml-string operations, WS_TW_ImpresionVida takes POLIZA and ENDOSO as two
        ''' separate string parameters.
        ''' </summary>
        Public Function WS_TW_ImpresionVida(ByVal POLIZA As String, ByVal ENDOSO As String) As System.Xml.XmlNode Implements garnerex.EL.mCobra.WSVidaTWSoap.WS_TW_ImpresionVida
            Return MyBase.Channel.WS_TW_ImpresionVida(POLIZA, ENDOSO)
        End Function
        
        Public Function WS_TW_ImpresionVidaAsync(ByVal POLIZA As String, ByVal ENDOSO As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCobra.WSVidaTWSoap.WS_TW_ImpresionVidaAsync
            Return MyBase.Channel.WS_TW_ImpresionVidaAsync(POLIZA, ENDOSO)
        End Function
    End Class
End Namespace
