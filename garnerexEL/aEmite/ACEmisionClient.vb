' A client proxy that sends insurance issuance requests to a remote service through the base
' class's communication channel, in blocking and task-based forms. Each operation with an Entrada
' request has a plain overload that takes a Token and an input string, builds the Entrada, and
' calls the contract method through the interface. The blocking string overloads unwrap strSalida
' from the Salida reply. The task-based ones return the whole Salida, so callers read strSalida
' themselves once the task completes. The Derivacion operation has no such wrapper and passes its
' request straight through.
Option Strict On
Option Explicit On


Namespace aEmite
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ACEmisionClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.aEmite.IACEmision)
        Implements garnerex.EL.aEmite.IACEmision
        
        ''' <summary>
        ''' Uses the endpoint configured for this contract in the application's configuration, so
        ''' the configuration must define exactly one matching endpoint.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the configured endpoint whose name matches; construction fails if no endpoint has
        ''' that name.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the named endpoint's binding and behaviors but sends calls to the given address
        ''' instead of the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration at all: the binding and address given here fully define how and
        ''' where calls go.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The Advanced editor-browsable setting hides this message-level form from default
        ''' IntelliSense, steering callers to the two-argument overload below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EmitePoliza(ByVal request As garnerex.EL.aEmite.Entrada) As garnerex.EL.aEmite.Salida Implements garnerex.EL.aEmite.IACEmision.EmitePoliza
            ' Channel is created by the base class on first use, and each call goes over that
            ' channel.
            Return MyBase.Channel.EmitePoliza(request)
        End Function
        
        ''' <summary>
        ''' Builds a fresh Entrada on every call, so no request state is shared between calls on the
        ''' same client.
        ''' </summary>
        Public Function EmitePoliza(ByVal Token As garnerex.EL.aEmite.Token, ByVal strEntrada As String) As String
            Dim inValue As garnerex.EL.aEmite.Entrada = New garnerex.EL.aEmite.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            ' Casting to the interface makes the call bind to the contract implementation above
            ' rather than to another overload, so the request still goes through the channel.
            Dim retVal As garnerex.EL.aEmite.Salida = CType(Me,garnerex.EL.aEmite.IACEmision).EmitePoliza(inValue)
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EmitePolizaAsync(ByVal request As garnerex.EL.aEmite.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aEmite.Salida) Implements garnerex.EL.aEmite.IACEmision.EmitePolizaAsync
            Return MyBase.Channel.EmitePolizaAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the blocking overload, this returns the Salida task unchanged, so the caller
        ''' reads strSalida after awaiting.
        ''' </summary>
        Public Function EmitePolizaAsync(ByVal Token As garnerex.EL.aEmite.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of garnerex.EL.aEmite.Salida)
            Dim inValue As garnerex.EL.aEmite.Entrada = New garnerex.EL.aEmite.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aEmite.IACEmision).EmitePolizaAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EmiteEndosoAS(ByVal request As garnerex.EL.aEmite.Entrada) As garnerex.EL.aEmite.Salida Implements garnerex.EL.aEmite.IACEmision.EmiteEndosoAS
            Return MyBase.Channel.EmiteEndosoAS(request)
        End Function
        
        ''' <summary>
        ''' Same wrapping pattern as EmitePoliza, applied to the endorsement operation: Token and
        ''' input string go in, strSalida comes out.
        ''' </summary>
        Public Function EmiteEndosoAS(ByVal Token As garnerex.EL.aEmite.Token, ByVal strEntrada As String) As String
            Dim inValue As garnerex.EL.aEmite.Entrada = New garnerex.EL.aEmite.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            ' Any fault or communication exception from the service propagates from here to the
            ' caller.
            Dim retVal As garnerex.EL.aEmite.Salida = CType(Me,garnerex.EL.aEmite.IACEmision).EmiteEndosoAS(inValue)
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EmiteEndosoASAsync(ByVal request As garnerex.EL.aEmite.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aEmite.Salida) Implements garnerex.EL.aEmite.IACEmision.EmiteEndosoASAsync
            Return MyBase.Channel.EmiteEndosoASAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the channel's Salida task directly, so the caller awaits it and reads strSalida
        ''' itself.
        ''' </summary>
        Public Function EmiteEndosoASAsync(ByVal Token As garnerex.EL.aEmite.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of garnerex.EL.aEmite.Salida)
            Dim inValue As garnerex.EL.aEmite.Entrada = New garnerex.EL.aEmite.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aEmite.IACEmision).EmiteEndosoASAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SincronizaEmision(ByVal request As garnerex.EL.aEmite.Entrada) As garnerex.EL.aEmite.Salida Implements garnerex.EL.aEmite.IACEmision.SincronizaEmision
            Return MyBase.Channel.SincronizaEmision(request)
        End Function
        
        ''' <summary>
        ''' Same pattern again for the synchronization operation, returning only the reply's
        ''' strSalida.
        ''' </summary>
        Public Function SincronizaEmision(ByVal Token As garnerex.EL.aEmite.Token, ByVal strEntrada As String) As String
            Dim inValue As garnerex.EL.aEmite.Entrada = New garnerex.EL.aEmite.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Dim retVal As garnerex.EL.aEmite.Salida = CType(Me,garnerex.EL.aEmite.IACEmision).SincronizaEmision(inValue)
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SincronizaEmisionAsync(ByVal request As garnerex.EL.aEmite.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aEmite.Salida) Implements garnerex.EL.aEmite.IACEmision.SincronizaEmisionAsync
            Return MyBase.Channel.SincronizaEmisionAsync(request)
        End Function
        
        ''' <summary>
        ''' Task-based form; the caller awaits it and reads strSalida from the Salida.
        ''' </summary>
        Public Function SincronizaEmisionAsync(ByVal Token As garnerex.EL.aEmite.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of garnerex.EL.aEmite.Salida)
            Dim inValue As garnerex.EL.aEmite.Entrada = New garnerex.EL.aEmite.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aEmite.IACEmision).SincronizaEmisionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Takes and returns dedicated request and response types instead of Entrada and Salida, so
        ''' it has no Token-and-string convenience overload.
        ''' </summary>
        Public Function DerivacionAbaMarsh(ByVal _ReqDerivacion As garnerex.EL.aEmite.ReqDerivacion) As garnerex.EL.aEmite.ResDerivacion Implements garnerex.EL.aEmite.IACEmision.DerivacionAbaMarsh
            Return MyBase.Channel.DerivacionAbaMarsh(_ReqDerivacion)
        End Function
        
        ''' <summary>
        ''' Task-based counterpart; the task returned by the channel is handed back as is.
        ''' </summary>
        Public Function DerivacionAbaMarshAsync(ByVal _ReqDerivacion As garnerex.EL.aEmite.ReqDerivacion) As System.Threading.Tasks.Task(Of garnerex.EL.aEmite.ResDerivacion) Implements garnerex.EL.aEmite.IACEmision.DerivacionAbaMarshAsync
            Return MyBase.Channel.DerivacionAbaMarshAsync(_ReqDerivacion)
        End Function
    End Class
End Namespace
