' Wraps a remote SOAP service behind a WCF client. Each public function takes its string arguments
' and hands them unchanged to the channel that System.ServiceModel.ClientBase builds for the
' CotizadorGNPSoap contract. It returns whatever that channel yields, so nothing here parses,
' validates or alters the XML. Operations come in pairs: a blocking form, and an Async form that
' returns a Task of the same result type. The constructors only decide where endpoint settings
' come from. The base class creates the channel on the first read of Channel, and later calls on
' the same instance reuse it.
Namespace gCotiza

    ''' <summary>
    ''' The instance owns a communication object, so call Close when finished, or Abort once it has
    ''' faulted, because Close on a faulted channel throws. DebuggerStepThrough makes the debugger
    ''' step over these one-line forwards instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
    Public Class CotizadorGNPSoapClient
        Inherits System.ServiceModel.ClientBase(Of CotizadorGNPSoap)
        Implements CotizadorGNPSoap

        ''' <summary>
        ''' Takes the endpoint from the application configuration file. ClientBase expects exactly
        ''' one endpoint for this contract there, and raises InvalidOperationException when it finds
        ''' none or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Selects the endpoint element whose name attribute matches. This is the constructor to
        ''' use when the configuration file lists several endpoints for this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        ''' <summary>
        ''' Keeps the binding and behaviours of the named endpoint but replaces its address with
        ''' this URI string. The same configuration can then target another server. An ill-formed
        ''' URI is rejected when the address is built, before any operation is called.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Same as the string overload, but takes a ready EndpointAddress. That object can also
        ''' carry an identity and address headers, which a bare URI string cannot.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Builds the endpoint entirely in code with no configuration entry. The binding must match
        ''' the service's transport, security and encoding, otherwise the first operation call fails
        ''' rather than this constructor.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Whichever method runs first, reading MyBase.Channel there creates and opens the channel.
        ''' After that, endpoint, behaviour and credential settings on this client can no longer be
        ''' changed, so set them right after construction. The three strings travel as separate SOAP
        ''' parameters. Service faults are raised as FaultException, and transport failures as
        ''' CommunicationException or TimeoutException.
        ''' </summary>
        Public Function RecuperaDatosVehiculo(ByVal Tarifa As String, ByVal ClaveVehiculo As String, ByVal modelo As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.RecuperaDatosVehiculo
            Return MyBase.Channel.RecuperaDatosVehiculo(Tarifa, ClaveVehiculo, modelo)
        End Function

        ''' <summary>
        ''' Returns once the request is under way. Errors from the exchange are normally carried by
        ''' the returned Task and surface when it is awaited, not at this line.
        ''' </summary>
        Public Function RecuperaDatosVehiculoAsync(ByVal Tarifa As String, ByVal ClaveVehiculo As String, ByVal modelo As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.RecuperaDatosVehiculoAsync
            Return MyBase.Channel.RecuperaDatosVehiculoAsync(Tarifa, ClaveVehiculo, modelo)
        End Function

        ''' <summary>
        ''' mixml is declared as a String, so an XML document passed in is sent as escaped text
        ''' inside the SOAP body, not as nested markup. Callers must serialize the document to a
        ''' string themselves before calling.
        ''' </summary>
        Public Function ObtenerCatalogo(ByVal mixml As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.ObtenerCatalogo
            Return MyBase.Channel.ObtenerCatalogo(mixml)
        End Function

        ''' <summary>
        ''' The awaited Task yields the same XmlNode that ObtenerCatalogo would return for the same
        ''' input.
        ''' </summary>
        Public Function ObtenerCatalogoAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.ObtenerCatalogoAsync
            Return MyBase.Channel.ObtenerCatalogoAsync(mixml)
        End Function

        ''' <summary>
        ''' Single-string XML in, XmlNode out. This is the shape most operations in this class
        ''' share, so the same calling and error-handling pattern applies to each of them.
        ''' </summary>
        Public Function Cotizar(ByVal mixml As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.Cotizar
            Return MyBase.Channel.Cotizar(mixml)
        End Function

        Public Function CotizarAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.CotizarAsync
            Return MyBase.Channel.CotizarAsync(mixml)
        End Function

        ''' <summary>
        ''' Like every other call, it runs on the shared channel. If the channel faults here, later
        ''' calls on this instance throw CommunicationObjectFaultedException until a new client is
        ''' created.
        ''' </summary>
        Public Function Emitir(ByVal mixml As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.Emitir
            Return MyBase.Channel.Emitir(mixml)
        End Function

        Public Function EmitirAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.EmitirAsync
            Return MyBase.Channel.EmitirAsync(mixml)
        End Function

        ''' <summary>
        ''' Unlike most operations here, the reply is a plain String rather than an XmlNode, so the
        ''' caller must parse any structure in it.
        ''' </summary>
        Public Function DisponibilidadInfo(ByVal mixml As String) As String Implements CotizadorGNPSoap.DisponibilidadInfo
            Return MyBase.Channel.DisponibilidadInfo(mixml)
        End Function

        Public Function DisponibilidadInfoAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of String) Implements CotizadorGNPSoap.DisponibilidadInfoAsync
            Return MyBase.Channel.DisponibilidadInfoAsync(mixml)
        End Function

        Public Function Imprimir(ByVal mixml As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.Imprimir
            Return MyBase.Channel.Imprimir(mixml)
        End Function

        Public Function ImprimirAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.ImprimirAsync
            Return MyBase.Channel.ImprimirAsync(mixml)
        End Function

        Public Function Consultas(ByVal mixml As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.Consultas
            Return MyBase.Channel.Consultas(mixml)
        End Function

        Public Function ConsultasAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.ConsultasAsync
            Return MyBase.Channel.ConsultasAsync(mixml)
        End Function

        Public Function Cancelacion(ByVal mixml As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.Cancelacion
            Return MyBase.Channel.Cancelacion(mixml)
        End Function

        Public Function CancelacionAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.CancelacionAsync
            Return MyBase.Channel.CancelacionAsync(mixml)
        End Function

        ''' <summary>
        ''' Adds a second argument, Key, which is passed through untouched next to the XML. Nothing
        ''' here stores it, so each call must supply it again. The reply comes back as a String.
        ''' </summary>
        Public Function SubCot(ByVal xmlCot As String, ByVal Key As String) As String Implements CotizadorGNPSoap.SubCot
            Return MyBase.Channel.SubCot(xmlCot, Key)
        End Function

        Public Function SubCotAsync(ByVal xmlCot As String, ByVal Key As String) As System.Threading.Tasks.Task(Of String) Implements CotizadorGNPSoap.SubCotAsync
            Return MyBase.Channel.SubCotAsync(xmlCot, Key)
        End Function

        ''' <summary>
        ''' Same two-argument shape as SubCot, but the reply is an XmlNode. Code that handles both
        ''' replies therefore needs two separate result paths.
        ''' </summary>
        Public Function SubEmit(ByVal xmlEmit As String, ByVal Key As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.SubEmit
            Return MyBase.Channel.SubEmit(xmlEmit, Key)
        End Function

        Public Function SubEmitAsync(ByVal xmlEmit As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.SubEmitAsync
            Return MyBase.Channel.SubEmitAsync(xmlEmit, Key)
        End Function

        ''' <summary>
        ''' Returns a String rather than an XmlNode, in the same way as DisponibilidadInfo and
        ''' SubCot.
        ''' </summary>
        Public Function PagoGPay(ByVal mixml As String) As String Implements CotizadorGNPSoap.PagoGPay
            Return MyBase.Channel.PagoGPay(mixml)
        End Function

        Public Function PagoGPayAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of String) Implements CotizadorGNPSoap.PagoGPayAsync
            Return MyBase.Channel.PagoGPayAsync(mixml)
        End Function

        Public Function ComisionAgente(ByVal mixml As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.ComisionAgente
            Return MyBase.Channel.ComisionAgente(mixml)
        End Function

        Public Function ComisionAgenteAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.ComisionAgenteAsync
            Return MyBase.Channel.ComisionAgenteAsync(mixml)
        End Function

        Public Function EnviaComparativo(ByVal mixml As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.EnviaComparativo
            Return MyBase.Channel.EnviaComparativo(mixml)
        End Function

        Public Function EnviaComparativoAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.EnviaComparativoAsync
            Return MyBase.Channel.EnviaComparativoAsync(mixml)
        End Function

        ''' <summary>
        ''' The only operation here whose reply is a Boolean, so no detail beyond that flag reaches
        ''' the caller. A broken exchange raises an exception instead of yielding False.
        ''' </summary>
        Public Function EnviaDocumentos(ByVal mixml As String) As Boolean Implements CotizadorGNPSoap.EnviaDocumentos
            Return MyBase.Channel.EnviaDocumentos(mixml)
        End Function

        Public Function EnviaDocumentosAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of Boolean) Implements CotizadorGNPSoap.EnviaDocumentosAsync
            Return MyBase.Channel.EnviaDocumentosAsync(mixml)
        End Function

        ''' <summary>
        ''' The parameter is named strXML rather than mixml, but it is still a single string passed
        ''' through unchanged.
        ''' </summary>
        Public Function BuscaPersona(ByVal strXML As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.BuscaPersona
            Return MyBase.Channel.BuscaPersona(strXML)
        End Function

        Public Function BuscaPersonaAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.BuscaPersonaAsync
            Return MyBase.Channel.BuscaPersonaAsync(strXML)
        End Function

        Public Function BuscaAgente(ByVal strXML As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.BuscaAgente
            Return MyBase.Channel.BuscaAgente(strXML)
        End Function

        Public Function BuscaAgenteAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.BuscaAgenteAsync
            Return MyBase.Channel.BuscaAgenteAsync(strXML)
        End Function

        Public Function BuscaMailAgente(ByVal strXML As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.BuscaMailAgente
            Return MyBase.Channel.BuscaMailAgente(strXML)
        End Function

        Public Function BuscaMailAgenteAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.BuscaMailAgenteAsync
            Return MyBase.Channel.BuscaMailAgenteAsync(strXML)
        End Function

        ''' <summary>
        ''' Takes the XML string plus Key, in the same order as SubEmit. Swapping the two arguments
        ''' still compiles, because both are String, but the values go to the wrong parameters.
        ''' </summary>
        Public Function subEmitLocal(ByVal strXML As String, ByVal Key As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.subEmitLocal
            Return MyBase.Channel.subEmitLocal(strXML, Key)
        End Function

        Public Function subEmitLocalAsync(ByVal strXML As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.subEmitLocalAsync
            Return MyBase.Channel.subEmitLocalAsync(strXML, Key)
        End Function

        Public Function EnvioDiferido(ByVal strXML As String, ByVal Key As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.EnvioDiferido
            Return MyBase.Channel.EnvioDiferido(strXML, Key)
        End Function

        Public Function EnvioDiferidoAsync(ByVal strXML As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.EnvioDiferidoAsync
            Return MyBase.Channel.EnvioDiferidoAsync(strXML, Key)
        End Function

        Public Function CalculaDescVol(ByVal strXML As String, ByVal Key As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.CalculaDescVol
            Return MyBase.Channel.CalculaDescVol(strXML, Key)
        End Function

        Public Function CalculaDescVolAsync(ByVal strXML As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.CalculaDescVolAsync
            Return MyBase.Channel.CalculaDescVolAsync(strXML, Key)
        End Function

        Public Function ValidacionFF(ByVal strXML As String, ByVal Key As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.ValidacionFF
            Return MyBase.Channel.ValidacionFF(strXML, Key)
        End Function

        Public Function ValidacionFFAsync(ByVal strXML As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.ValidacionFFAsync
            Return MyBase.Channel.ValidacionFFAsync(strXML, Key)
        End Function

        ''' <summary>
        ''' Blocks the calling thread until the reply arrives or the binding's send timeout expires.
        ''' </summary>
        Public Function GenerarLote(ByVal mixml As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.GenerarLote
            Return MyBase.Channel.GenerarLote(mixml)
        End Function

        Public Function GenerarLoteAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.GenerarLoteAsync
            Return MyBase.Channel.GenerarLoteAsync(mixml)
        End Function

        Public Function BuscaPersonaCL(ByVal strXML As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.BuscaPersonaCL
            Return MyBase.Channel.BuscaPersonaCL(strXML)
        End Function

        Public Function BuscaPersonaCLAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.BuscaPersonaCLAsync
            Return MyBase.Channel.BuscaPersonaCLAsync(strXML)
        End Function

        Public Function ActualizaPersona(ByVal strXML As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.ActualizaPersona
            Return MyBase.Channel.ActualizaPersona(strXML)
        End Function

        Public Function ActualizaPersonaAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.ActualizaPersonaAsync
            Return MyBase.Channel.ActualizaPersonaAsync(strXML)
        End Function

        Public Function ActualizaPersonaCL(ByVal strXML As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.ActualizaPersonaCL
            Return MyBase.Channel.ActualizaPersonaCL(strXML)
        End Function

        Public Function ActualizaPersonaCLAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.ActualizaPersonaCLAsync
            Return MyBase.Channel.ActualizaPersonaCLAsync(strXML)
        End Function

        ''' <summary>
        ''' Sends an identifier string instead of an XML payload, together with Key. The value is
        ''' not checked for format or emptiness, so an empty identifier reaches the service as is.
        ''' </summary>
        Public Function subEmitCL(ByVal idcotizacion As String, ByVal Key As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.subEmitCL
            Return MyBase.Channel.subEmitCL(idcotizacion, Key)
        End Function

        Public Function subEmitCLAsync(ByVal idcotizacion As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.subEmitCLAsync
            Return MyBase.Channel.subEmitCLAsync(idcotizacion, Key)
        End Function

        ''' <summary>
        ''' Takes the same identifier-plus-Key pair as subEmitCL and returns an XmlNode.
        ''' </summary>
        Public Function PrepolizaCLi(ByVal idcotizacion As String, ByVal Key As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.PrepolizaCLi
            Return MyBase.Channel.PrepolizaCLi(idcotizacion, Key)
        End Function

        Public Function PrepolizaCLiAsync(ByVal idcotizacion As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.PrepolizaCLiAsync
            Return MyBase.Channel.PrepolizaCLiAsync(idcotizacion, Key)
        End Function

        Public Function PoblaPolizas(ByVal strXML As String, ByVal Key As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.PoblaPolizas
            Return MyBase.Channel.PoblaPolizas(strXML, Key)
        End Function

        Public Function PoblaPolizasAsync(ByVal strXML As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.PoblaPolizasAsync
            Return MyBase.Channel.PoblaPolizasAsync(strXML, Key)
        End Function

        ''' <summary>
        ''' Single XML string in, XmlNode out. Any validation of mixml happens only on the service
        ''' side.
        ''' </summary>
        Public Function ValidaDatos(ByVal mixml As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.ValidaDatos
            Return MyBase.Channel.ValidaDatos(mixml)
        End Function

        Public Function ValidaDatosAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.ValidaDatosAsync
            Return MyBase.Channel.ValidaDatosAsync(mixml)
        End Function

        Public Function ImprimirComPg(ByVal mixml As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.ImprimirComPg
            Return MyBase.Channel.ImprimirComPg(mixml)
        End Function

        Public Function ImprimirComPgAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.ImprimirComPgAsync
            Return MyBase.Channel.ImprimirComPgAsync(mixml)
        End Function

        ''' <summary>
        ''' Takes an identifier and Key, like subEmitCL and PrepolizaCLi. All three take two String
        ''' arguments in the same order.
        ''' </summary>
        Public Function PrepolizaComerciales(ByVal idcotizacion As String, ByVal Key As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.PrepolizaComerciales
            Return MyBase.Channel.PrepolizaComerciales(idcotizacion, Key)
        End Function

        Public Function PrepolizaComercialesAsync(ByVal idcotizacion As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.PrepolizaComercialesAsync
            Return MyBase.Channel.PrepolizaComercialesAsync(idcotizacion, Key)
        End Function

        Public Function ImprimeComparativo(ByVal mixml As String) As System.Xml.XmlNode Implements CotizadorGNPSoap.ImprimeComparativo
            Return MyBase.Channel.ImprimeComparativo(mixml)
        End Function

        ''' <summary>
        ''' The Async form uses the same shared channel. Overlapping calls on one instance share its
        ''' state, so a fault in any of them affects all later calls.
        ''' </summary>
        Public Function ImprimeComparativoAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements CotizadorGNPSoap.ImprimeComparativoAsync
            Return MyBase.Channel.ImprimeComparativoAsync(mixml)
        End Function
    End Class

End Namespace
