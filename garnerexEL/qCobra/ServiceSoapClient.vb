' Client for a SOAP service whose two operations use wrapped message contracts. A request object
' holds a Body with one string field, and a response object holds a Body with an XElement. The
' interface is implemented by members hidden from IntelliSense that pass those wrapper objects
' straight to the channel. The visible methods take a plain string, build the wrapper and call
' through the interface; the blocking forms then unwrap the XElement. The Task forms return the
' whole response wrapper instead, so callers read Body themselves.
Namespace qCobra
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.qCobra.ServiceSoap)
        Implements garnerex.EL.qCobra.ServiceSoap
        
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
        ''' Hidden by EditorBrowsable Advanced and named differently from the interface member it
        ''' implements, so ordinary callers use the string overload below. It forwards the request
        ''' object unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qCobra_ServiceSoap_CobroenLineaXML(ByVal request As garnerex.EL.qCobra.CobroenLineaXMLRequest) As garnerex.EL.qCobra.CobroenLineaXMLResponse Implements garnerex.EL.qCobra.ServiceSoap.CobroenLineaXML
            Return MyBase.Channel.CobroenLineaXML(request)
        End Function
        
        ''' <summary>
        ''' A new request and a new Body are created on every call, so no request state is carried
        ''' from one call to the next.
        ''' </summary>
        Public Function CobroenLineaXML(ByVal strEntradaCobroenLinea As String) As System.Xml.Linq.XElement
            Dim inValue As garnerex.EL.qCobra.CobroenLineaXMLRequest = New garnerex.EL.qCobra.CobroenLineaXMLRequest()
            inValue.Body = New garnerex.EL.qCobra.CobroenLineaXMLRequestBody()
            inValue.Body.strEntradaCobroenLinea = strEntradaCobroenLinea
            ' Casting Me to ServiceSoap is what reaches the request-typed implementation above;
            ' the class itself exposes CobroenLineaXML only with a String parameter.
            Dim retVal As garnerex.EL.qCobra.CobroenLineaXMLResponse = CType(Me,garnerex.EL.qCobra.ServiceSoap).CobroenLineaXML(inValue)
            ' Body is read without a check, so a response whose Body is Nothing raises
            ' NullReferenceException here instead of returning Nothing.
            Return retVal.Body.CobroenLineaXMLResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qCobra_ServiceSoap_CobroenLineaXMLAsync(ByVal request As garnerex.EL.qCobra.CobroenLineaXMLRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qCobra.CobroenLineaXMLResponse) Implements garnerex.EL.qCobra.ServiceSoap.CobroenLineaXMLAsync
            Return MyBase.Channel.CobroenLineaXMLAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the blocking form, this returns the full CobroenLineaXMLResponse, so awaiting
        ''' code must read Body.CobroenLineaXMLResult itself.
        ''' </summary>
        Public Function CobroenLineaXMLAsync(ByVal strEntradaCobroenLinea As String) As System.Threading.Tasks.Task(Of garnerex.EL.qCobra.CobroenLineaXMLResponse)
            Dim inValue As garnerex.EL.qCobra.CobroenLineaXMLRequest = New garnerex.EL.qCobra.CobroenLineaXMLRequest()
            inValue.Body = New garnerex.EL.qCobra.CobroenLineaXMLRequestBody()
            inValue.Body.strEntradaCobroenLinea = strEntradaCobroenLinea
            Return CType(Me,garnerex.EL.qCobra.ServiceSoap).CobroenLineaXMLAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qCobra_ServiceSoap_DomiciliacionenLineaXML(ByVal request As garnerex.EL.qCobra.DomiciliacionenLineaXMLRequest) As garnerex.EL.qCobra.DomiciliacionenLineaXMLResponse Implements garnerex.EL.qCobra.ServiceSoap.DomiciliacionenLineaXML
            Return MyBase.Channel.DomiciliacionenLineaXML(request)
        End Function
        
        ''' <summary>
        ''' Follows the same build, call and unwrap steps as CobroenLineaXML, using the
        ''' DomiciliacionenLineaXML request and body types and result field.
        ''' </summary>
        Public Function DomiciliacionenLineaXML(ByVal strEntradaDomiciliacionenLinea As String) As System.Xml.Linq.XElement
            Dim inValue As garnerex.EL.qCobra.DomiciliacionenLineaXMLRequest = New garnerex.EL.qCobra.DomiciliacionenLineaXMLRequest()
            inValue.Body = New garnerex.EL.qCobra.DomiciliacionenLineaXMLRequestBody()
            inValue.Body.strEntradaDomiciliacionenLinea = strEntradaDomiciliacionenLinea
            Dim retVal As garnerex.EL.qCobra.DomiciliacionenLineaXMLResponse = CType(Me,garnerex.EL.qCobra.ServiceSoap).DomiciliacionenLineaXML(inValue)
            Return retVal.Body.DomiciliacionenLineaXMLResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function qCobra_ServiceSoap_DomiciliacionenLineaXMLAsync(ByVal request As garnerex.EL.qCobra.DomiciliacionenLineaXMLRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qCobra.DomiciliacionenLineaXMLResponse) Implements garnerex.EL.qCobra.ServiceSoap.DomiciliacionenLineaXMLAsync
            Return MyBase.Channel.DomiciliacionenLineaXMLAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the wrapper Task just as CobroenLineaXMLAsync does. The string is placed in
        ''' strEntradaDomiciliacionenLinea before the call goes out.
        ''' </summary>
        Public Function DomiciliacionenLineaXMLAsync(ByVal strEntradaDomiciliacionenLinea As String) As System.Threading.Tasks.Task(Of garnerex.EL.qCobra.DomiciliacionenLineaXMLResponse)
            Dim inValue As garnerex.EL.qCobra.DomiciliacionenLineaXMLRequest = New garnerex.EL.qCobra.DomiciliacionenLineaXMLRequest()
            inValue.Body = New garnerex.EL.qCobra.DomiciliacionenLineaXMLRequestBody()
            inValue.Body.strEntradaDomiciliacionenLinea = strEntradaDomiciliacionenLinea
            Return CType(Me,garnerex.EL.qCobra.ServiceSoap).DomiciliacionenLineaXMLAsync(inValue)
        End Function
    End Class
End Namespace
