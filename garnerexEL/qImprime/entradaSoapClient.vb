Option Strict On
Option Explicit On

Namespace qImprime
    
    ''' <summary>
    ''' Contract that the client channel is typed against. ConfigurationName is the name a
    ''' configuration endpoint's contract setting would use to match it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="qImprime.entradaSoap")>  _
    Public Interface entradaSoap
        
        ''' <summary>
        ''' Action is sent as the SOAP action of the request. ReplyAction "*" accepts a reply
        ''' whatever action it carries.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RecuperaImpresionM15", ReplyAction:="*")>  _
        Function RecuperaImpresionM15(ByVal request As garnerex.EL.qImprime.RecuperaImpresionM15Request) As garnerex.EL.qImprime.RecuperaImpresionM15Response
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RecuperaImpresionPrueba", ReplyAction:="*")>  _
        Function RecuperaImpresionPrueba(ByVal request As garnerex.EL.qImprime.RecuperaImpresionPruebaRequest) As garnerex.EL.qImprime.RecuperaImpresionPruebaResponse
    End Interface
    
    ''' <summary>
    ''' Proxy for the Qualitas print service. Both operations answer the document addresses as one
    ''' "|"-separated string (see ImprimeQualitas); the three URL parameters come back ByRef.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class entradaSoapClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.qImprime.entradaSoap)
        Implements garnerex.EL.qImprime.entradaSoap
        
        ''' <summary>
        ''' The caller supplies the binding and address instead of configuration. Nothing is checked
        ''' here, so a wrong binding or address only shows up when the first call fails.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Explicit implementation of the contract method. It hands the message to the channel that
        ''' ClientBase creates, and any fault or communication exception propagates to the caller.
        ''' </summary>
        Function qImprime_entradaSoap_RecuperaImpresionM15(ByVal request As garnerex.EL.qImprime.RecuperaImpresionM15Request) As garnerex.EL.qImprime.RecuperaImpresionM15Response Implements garnerex.EL.qImprime.entradaSoap.RecuperaImpresionM15
            Return MyBase.Channel.RecuperaImpresionM15(request)
        End Function
        
        ''' <summary>
        ''' Flattened form of the call. It copies each argument into a fresh request body in
        ''' contract order, sends it, and returns the result string. The three URL arguments are
        ''' both sent and overwritten from the reply.
        ''' </summary>
        Public Function RecuperaImpresionM15(ByVal nPoliza As String, ByRef URLPoliza As String, ByRef URLRecibo As String, ByRef URLTextos As String, ByVal ImpPoliza As Integer, ByVal ImpRecibo As Integer, ByVal ImpTextos As Integer, ByVal ImpConvenio As Integer, ByVal Ramo As String, ByVal FormatoPoliza As String, ByVal FormatoRecibo As String, ByVal FormatoTextos As String, ByVal Endoso As String, ByVal NoNegocio As String, ByVal NoAgente As String, ByVal Usuario As String, ByVal Password As String) As String
            Dim inValue As garnerex.EL.qImprime.RecuperaImpresionM15Request = New garnerex.EL.qImprime.RecuperaImpresionM15Request
            inValue.Body = New garnerex.EL.qImprime.RecuperaImpresionM15RequestBody
            inValue.Body.nPoliza = nPoliza
            inValue.Body.URLPoliza = URLPoliza
            inValue.Body.URLRecibo = URLRecibo
            inValue.Body.URLTextos = URLTextos
            inValue.Body.ImpPoliza = ImpPoliza
            inValue.Body.ImpRecibo = ImpRecibo
            inValue.Body.ImpTextos = ImpTextos
            inValue.Body.ImpConvenio = ImpConvenio
            inValue.Body.Ramo = Ramo
            inValue.Body.FormatoPoliza = FormatoPoliza
            inValue.Body.FormatoRecibo = FormatoRecibo
            inValue.Body.FormatoTextos = FormatoTextos
            inValue.Body.Endoso = Endoso
            inValue.Body.NoNegocio = NoNegocio
            inValue.Body.NoAgente = NoAgente
            inValue.Body.Usuario = Usuario
            inValue.Body.Password = Password
            ' The cast to entradaSoap is needed because this class exposes the contract method
            ' only under the name qImprime_entradaSoap_RecuperaImpresionM15, so a one-argument
            ' call on Me would match nothing. If the call throws, none of the ByRef arguments has
            ' been changed yet.
            Dim retVal As garnerex.EL.qImprime.RecuperaImpresionM15Response = CType(Me, garnerex.EL.qImprime.entradaSoap).RecuperaImpresionM15(inValue)
            ' Assumes the reply has a Body. If Body were Nothing, this line would throw before any
            ' URL was written back.
            URLPoliza = retVal.Body.URLPoliza
            URLRecibo = retVal.Body.URLRecibo
            URLTextos = retVal.Body.URLTextos
            Return retVal.Body.RecuperaImpresionM15Result
        End Function
        
        Function qImprime_entradaSoap_RecuperaImpresionPrueba(ByVal request As garnerex.EL.qImprime.RecuperaImpresionPruebaRequest) As garnerex.EL.qImprime.RecuperaImpresionPruebaResponse Implements garnerex.EL.qImprime.entradaSoap.RecuperaImpresionPrueba
            Return MyBase.Channel.RecuperaImpresionPrueba(request)
        End Function
        
        ''' <summary>
        ''' Same flow as RecuperaImpresionM15, sent with the Prueba action. The URL arguments are
        ''' updated only after the call has returned.
        ''' </summary>
        Public Function RecuperaImpresionPrueba(ByVal nPoliza As String, ByRef URLPoliza As String, ByRef URLRecibo As String, ByRef URLTextos As String, ByVal ImpPoliza As Integer, ByVal ImpRecibo As Integer, ByVal ImpTextos As Integer, ByVal ImpConvenio As Integer, ByVal Ramo As String, ByVal FormatoPoliza As String, ByVal FormatoRecibo As String, ByVal FormatoTextos As String, ByVal Endoso As String, ByVal NoNegocio As String, ByVal NoAgente As String, ByVal Usuario As String, ByVal Password As String) As String
            Dim inValue As garnerex.EL.qImprime.RecuperaImpresionPruebaRequest = New garnerex.EL.qImprime.RecuperaImpresionPruebaRequest
            inValue.Body = New garnerex.EL.qImprime.RecuperaImpresionPruebaRequestBody
            inValue.Body.nPoliza = nPoliza
            inValue.Body.URLPoliza = URLPoliza
            inValue.Body.URLRecibo = URLRecibo
            inValue.Body.URLTextos = URLTextos
            inValue.Body.ImpPoliza = ImpPoliza
            inValue.Body.ImpRecibo = ImpRecibo
            inValue.Body.ImpTextos = ImpTextos
            inValue.Body.ImpConvenio = ImpConvenio
            inValue.Body.Ramo = Ramo
            inValue.Body.FormatoPoliza = FormatoPoliza
            inValue.Body.FormatoRecibo = FormatoRecibo
            inValue.Body.FormatoTextos = FormatoTextos
            inValue.Body.Endoso = Endoso
            inValue.Body.NoNegocio = NoNegocio
            inValue.Body.NoAgente = NoAgente
            inValue.Body.Usuario = Usuario
            inValue.Body.Password = Password
            Dim retVal As garnerex.EL.qImprime.RecuperaImpresionPruebaResponse = CType(Me, garnerex.EL.qImprime.entradaSoap).RecuperaImpresionPrueba(inValue)
            URLPoliza = retVal.Body.URLPoliza
            URLRecibo = retVal.Body.URLRecibo
            URLTextos = retVal.Body.URLTextos
            Return retVal.Body.RecuperaImpresionPruebaResult
        End Function
    End Class
    
End Namespace
