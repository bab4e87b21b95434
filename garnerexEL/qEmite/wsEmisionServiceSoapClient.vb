Option Strict On
Option Explicit On

Namespace qEmite
    
    ''' <summary>
    ''' Proxy for the Qualitas issue service: quote, pre-issue, issue and cancel all travel as one
    ''' XML movement string through obtenerNuevaEmision; obtenerNuevaEmisionDXN adds the collection
    ''' request and answers both documents joined by "~".
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class wsEmisionServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.qEmite.wsEmisionServiceSoap)
        Implements garnerex.EL.qEmite.wsEmisionServiceSoap
        
        ''' <summary>
        ''' The binding and address are passed in explicitly, so no endpoint configuration is read.
        ''' ClientBase builds its channel from these two values.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Each explicitly implemented interface member forwards the request object unchanged to
        ''' the WCF channel. Because these use prefixed names, the class's public names stay free
        ''' for the string overloads below.
        ''' </summary>
        Function qEmite_wsEmisionServiceSoap_Test(ByVal request As garnerex.EL.qEmite.TestRequest) As garnerex.EL.qEmite.TestResponse Implements garnerex.EL.qEmite.wsEmisionServiceSoap.Test
            Return MyBase.Channel.Test(request)
        End Function
        
        ''' <summary>
        ''' The Async forwarders return the channel's Task directly and have no string overload, so
        ''' async callers must build the request objects and unpack the responses themselves.
        ''' </summary>
        Function qEmite_wsEmisionServiceSoap_TestAsync(ByVal request As garnerex.EL.qEmite.TestRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qEmite.TestResponse) Implements garnerex.EL.qEmite.wsEmisionServiceSoap.TestAsync
            Return MyBase.Channel.TestAsync(request)
        End Function
        
        Function qEmite_wsEmisionServiceSoap_EnviaMail(ByVal request As garnerex.EL.qEmite.EnviaMailRequest) As garnerex.EL.qEmite.EnviaMailResponse Implements garnerex.EL.qEmite.wsEmisionServiceSoap.EnviaMail
            Return MyBase.Channel.EnviaMail(request)
        End Function
        
        Function qEmite_wsEmisionServiceSoap_EnviaMailAsync(ByVal request As garnerex.EL.qEmite.EnviaMailRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qEmite.EnviaMailResponse) Implements garnerex.EL.qEmite.wsEmisionServiceSoap.EnviaMailAsync
            Return MyBase.Channel.EnviaMailAsync(request)
        End Function
        
        Function qEmite_wsEmisionServiceSoap_HolamundoAux(ByVal request As garnerex.EL.qEmite.HolamundoAuxRequest) As garnerex.EL.qEmite.HolamundoAuxResponse Implements garnerex.EL.qEmite.wsEmisionServiceSoap.HolamundoAux
            Return MyBase.Channel.HolamundoAux(request)
        End Function
        
        Function qEmite_wsEmisionServiceSoap_HolamundoAuxAsync(ByVal request As garnerex.EL.qEmite.HolamundoAuxRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qEmite.HolamundoAuxResponse) Implements garnerex.EL.qEmite.wsEmisionServiceSoap.HolamundoAuxAsync
            Return MyBase.Channel.HolamundoAuxAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the interface member that takes the message object. Callers holding a plain
        ''' string use the public overload that follows.
        ''' </summary>
        Function qEmite_wsEmisionServiceSoap_obtenerNuevaEmision(ByVal request As garnerex.EL.qEmite.obtenerNuevaEmisionRequest) As garnerex.EL.qEmite.obtenerNuevaEmisionResponse Implements garnerex.EL.qEmite.wsEmisionServiceSoap.obtenerNuevaEmision
            Return MyBase.Channel.obtenerNuevaEmision(request)
        End Function
        
        ''' <summary>
        ''' The method wraps the string in a request and its body, sends it through the interface,
        ''' and returns only the result string from the response body.
        ''' </summary>
        Public Function obtenerNuevaEmision(ByVal xmlEmision As String) As String
            Dim inValue As garnerex.EL.qEmite.obtenerNuevaEmisionRequest = New garnerex.EL.qEmite.obtenerNuevaEmisionRequest
            inValue.Body = New garnerex.EL.qEmite.obtenerNuevaEmisionRequestBody
            inValue.Body.xmlEmision = xmlEmision
            ' The cast is needed because, on this class, the public name obtenerNuevaEmision means
            ' this String overload. Calling through the interface reaches the forwarder above,
            ' which sends the message over the channel.
            Dim retVal As garnerex.EL.qEmite.obtenerNuevaEmisionResponse = CType(Me, garnerex.EL.qEmite.wsEmisionServiceSoap).obtenerNuevaEmision(inValue)
            ' If the reply carries no result element, this returns Nothing.
            Return retVal.Body.obtenerNuevaEmisionResult
        End Function
        
        Function qEmite_wsEmisionServiceSoap_obtenerNuevaEmisionAsync(ByVal request As garnerex.EL.qEmite.obtenerNuevaEmisionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qEmite.obtenerNuevaEmisionResponse) Implements garnerex.EL.qEmite.wsEmisionServiceSoap.obtenerNuevaEmisionAsync
            Return MyBase.Channel.obtenerNuevaEmisionAsync(request)
        End Function
        
        Function qEmite_wsEmisionServiceSoap_obtenerNuevaEmisionDXN(ByVal request As garnerex.EL.qEmite.obtenerNuevaEmisionDXNRequest) As garnerex.EL.qEmite.obtenerNuevaEmisionDXNResponse Implements garnerex.EL.qEmite.wsEmisionServiceSoap.obtenerNuevaEmisionDXN
            Return MyBase.Channel.obtenerNuevaEmisionDXN(request)
        End Function
        
        ''' <summary>
        ''' This follows the same steps as obtenerNuevaEmision, but sets both xmlEmision and
        ''' xmlCobro on the body. The contract then serializes them in its fixed Order.
        ''' </summary>
        Public Function obtenerNuevaEmisionDXN(ByVal xmlEmision As String, ByVal xmlCobro As String) As String
            Dim inValue As garnerex.EL.qEmite.obtenerNuevaEmisionDXNRequest = New garnerex.EL.qEmite.obtenerNuevaEmisionDXNRequest
            inValue.Body = New garnerex.EL.qEmite.obtenerNuevaEmisionDXNRequestBody
            inValue.Body.xmlEmision = xmlEmision
            inValue.Body.xmlCobro = xmlCobro
            ' As above, the interface cast selects the message-object forwarder rather than this
            ' String overload.
            Dim retVal As garnerex.EL.qEmite.obtenerNuevaEmisionDXNResponse = CType(Me, garnerex.EL.qEmite.wsEmisionServiceSoap).obtenerNuevaEmisionDXN(inValue)
            Return retVal.Body.obtenerNuevaEmisionDXNResult
        End Function
        
        Function qEmite_wsEmisionServiceSoap_obtenerNuevaEmisionDXNAsync(ByVal request As garnerex.EL.qEmite.obtenerNuevaEmisionDXNRequest) As System.Threading.Tasks.Task(Of garnerex.EL.qEmite.obtenerNuevaEmisionDXNResponse) Implements garnerex.EL.qEmite.wsEmisionServiceSoap.obtenerNuevaEmisionDXNAsync
            Return MyBase.Channel.obtenerNuevaEmisionDXNAsync(request)
        End Function
    End Class
    
End Namespace
