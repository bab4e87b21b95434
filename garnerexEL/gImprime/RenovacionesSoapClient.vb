Namespace gImprime

    ''' <summary>
    ''' Generated proxy for the renewals, receipts and payment service. It is a separate ClientBase
    ''' with its own endpoint configuration and channel, so a fault here does not affect a
    ''' CotizadorGNPSoapClient. Edits are lost on regeneration.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
    Public Class RenovacionesSoapClient
        Inherits System.ServiceModel.ClientBase(Of RenovacionesSoap)
        Implements RenovacionesSoap

        ''' <summary>
        ''' Requires exactly one configured endpoint for RenovacionesSoap, the same rule as the
        ''' other proxy's parameterless constructor.
        ''' </summary>
        Public Sub New()
            ' Endpoint configuration is read while the object is built, so a missing or ambiguous
            ' endpoint throws here. The channel itself is created later, when an operation first
            ' reads Channel.
            MyBase.New()
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String)
            ' The name must match a client endpoint in configuration whose contract is
            ' RenovacionesSoap. An unknown name throws during construction, not on the first call.
            MyBase.New(endpointConfigurationName)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' Binding and behaviors come from the named endpoint. Only the address is replaced, by
            ' this string, which must parse as an absolute URI.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Same as the string overload, except that an EndpointAddress can also carry an
            ' identity and address headers, which a plain string cannot.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' No configuration is read at all. Timeouts, message size limits and security come
            ' only from the Binding object passed in.
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' The XML is sent as an escaped string and is not checked on this side.
        ''' </summary>
        Public Function ListaRenovacion(ByVal strXML As String) As System.Xml.XmlNode Implements RenovacionesSoap.ListaRenovacion
            ' Blocks the calling thread until the reply arrives or the binding's send timeout
            ' elapses. A SOAP fault from the service surfaces as a FaultException, while a
            ' transport failure raises a CommunicationException or TimeoutException.
            Return MyBase.Channel.ListaRenovacion(strXML)
        End Function

        Public Function ListaRenovacionAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.ListaRenovacionAsync
            ' Returns once the request has started. Any exception is stored in the Task and is
            ' raised only when the Task is awaited or its Result is read.
            Return MyBase.Channel.ListaRenovacionAsync(strXML)
        End Function

        Public Function ListaRecibos(ByVal strXML As String) As System.Xml.XmlNode Implements RenovacionesSoap.ListaRecibos
            ' The result is the response body as a raw XmlNode, so callers read values by node
            ' navigation or XPath. No typed result is built on this side.
            Return MyBase.Channel.ListaRecibos(strXML)
        End Function

        Public Function ListaRecibosAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.ListaRecibosAsync
            ' Goes through the same Channel object as the synchronous ListaRecibos, so the sync
            ' and Async forms share one channel state on this client.
            Return MyBase.Channel.ListaRecibosAsync(strXML)
        End Function

        Public Function RenovacionSinCambio(ByVal miXml As String) As System.Xml.XmlNode Implements RenovacionesSoap.RenovacionSinCambio
            ' The local parameter name miXml has no effect on the wire. The element names in the
            ' request come from the RenovacionesSoap contract, not from this method.
            Return MyBase.Channel.RenovacionSinCambio(miXml)
        End Function

        Public Function RenovacionSinCambioAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.RenovacionSinCambioAsync
            Return MyBase.Channel.RenovacionSinCambioAsync(miXml)
        End Function

        ''' <summary>
        ''' The argument is forwarded unchanged. As with the other operations, a faulted call leaves
        ''' this client unusable until it is replaced.
        ''' </summary>
        Public Function EMailAgente(ByVal miXml As String) As System.Xml.XmlNode Implements RenovacionesSoap.EMailAgente
            Return MyBase.Channel.EMailAgente(miXml)
        End Function

        Public Function EMailAgenteAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.EMailAgenteAsync
            Return MyBase.Channel.EMailAgenteAsync(miXml)
        End Function

        Public Function LiquidacionRecibos(ByVal miXml As String) As System.Xml.XmlNode Implements RenovacionesSoap.LiquidacionRecibos
            ' Sends one request and returns one reply. No retry is made here, so any retry policy
            ' after a timeout belongs to the caller.
            Return MyBase.Channel.LiquidacionRecibos(miXml)
        End Function

        Public Function LiquidacionRecibosAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.LiquidacionRecibosAsync
            Return MyBase.Channel.LiquidacionRecibosAsync(miXml)
        End Function

        Public Function DisponibilidadLiquidacion(ByVal miXml As String) As System.Xml.XmlNode Implements RenovacionesSoap.DisponibilidadLiquidacion
            ' Another single pass-through. The XmlNode comes back exactly as the channel
            ' deserialized it, with nothing inspected or cached.
            Return MyBase.Channel.DisponibilidadLiquidacion(miXml)
        End Function

        Public Function DisponibilidadLiquidacionAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.DisponibilidadLiquidacionAsync
            Return MyBase.Channel.DisponibilidadLiquidacionAsync(miXml)
        End Function

        Public Function ImpresionINFO(ByVal miXml As String) As System.Xml.XmlNode Implements RenovacionesSoap.ImpresionINFO
            Return MyBase.Channel.ImpresionINFO(miXml)
        End Function

        Public Function ImpresionINFOAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.ImpresionINFOAsync
            Return MyBase.Channel.ImpresionINFOAsync(miXml)
        End Function

        Public Function EnviarMail(ByVal mixml As String) As System.Xml.XmlNode Implements RenovacionesSoap.EnviarMail
            Return MyBase.Channel.EnviarMail(mixml)
        End Function

        Public Function EnviarMailAsync(ByVal mixml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.EnviarMailAsync
            Return MyBase.Channel.EnviarMailAsync(mixml)
        End Function

        Public Function TipoCambio(ByVal miXml As String) As System.Xml.XmlNode Implements RenovacionesSoap.TipoCambio
            ' Any figure in the returned node is XML text. The caller must parse it, and this
            ' proxy does no numeric conversion.
            Return MyBase.Channel.TipoCambio(miXml)
        End Function

        Public Function TipoCambioAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.TipoCambioAsync
            Return MyBase.Channel.TipoCambioAsync(miXml)
        End Function

        Public Function ValidaCaja(ByVal miXml As String) As System.Xml.XmlNode Implements RenovacionesSoap.ValidaCaja
            ' Forwards the string unchanged, like the other single-argument operations.
            Return MyBase.Channel.ValidaCaja(miXml)
        End Function

        Public Function ValidaCajaAsync(ByVal miXml As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.ValidaCajaAsync
            Return MyBase.Channel.ValidaCajaAsync(miXml)
        End Function

        ''' <summary>
        ''' Unlike LiquidacionRecibos, this call also takes a Key, which is forwarded unchanged.
        ''' </summary>
        Public Function EnvioDiferidoLiquidacion(ByVal strXML As String, ByVal Key As String) As System.Xml.XmlNode Implements RenovacionesSoap.EnvioDiferidoLiquidacion
            ' Both strings travel in one request message as separate parameters, in the order the
            ' contract defines. Neither is inspected or combined here.
            Return MyBase.Channel.EnvioDiferidoLiquidacion(strXML, Key)
        End Function

        Public Function EnvioDiferidoLiquidacionAsync(ByVal strXML As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.EnvioDiferidoLiquidacionAsync
            Return MyBase.Channel.EnvioDiferidoLiquidacionAsync(strXML, Key)
        End Function

        Public Function EnvioDiferidoLiqPendientes(ByVal strXML As String, ByVal Key As String) As System.Xml.XmlNode Implements RenovacionesSoap.EnvioDiferidoLiqPendientes
            ' Takes the same pair of arguments as EnvioDiferidoLiquidacion, but it is a distinct
            ' contract operation, so the request targets a different service action.
            Return MyBase.Channel.EnvioDiferidoLiqPendientes(strXML, Key)
        End Function

        Public Function EnvioDiferidoLiqPendientesAsync(ByVal strXML As String, ByVal Key As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.EnvioDiferidoLiqPendientesAsync
            Return MyBase.Channel.EnvioDiferidoLiqPendientesAsync(strXML, Key)
        End Function

        Public Function ListaRecibosEvolucion(ByVal strXML As String) As System.Xml.XmlNode Implements RenovacionesSoap.ListaRecibosEvolucion
            ' Uses the same strXML pass-through as ListaRecibos, with a separate contract
            ' operation.
            Return MyBase.Channel.ListaRecibosEvolucion(strXML)
        End Function

        Public Function ListaRecibosEvolucionAsync(ByVal strXML As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.ListaRecibosEvolucionAsync
            Return MyBase.Channel.ListaRecibosEvolucionAsync(strXML)
        End Function

        ''' <summary>
        ''' Takes no arguments. The list depends only on the service.
        ''' </summary>
        Public Function ListaEntidadesFinancierasEvo() As System.Xml.XmlNode Implements RenovacionesSoap.ListaEntidadesFinancierasEvo
            Return MyBase.Channel.ListaEntidadesFinancierasEvo()
        End Function

        Public Function ListaEntidadesFinancierasEvoAsync() As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.ListaEntidadesFinancierasEvoAsync
            ' The Task completes with the same kind of XmlNode that the synchronous call returns.
            ' Its failures surface only when it is awaited.
            Return MyBase.Channel.ListaEntidadesFinancierasEvoAsync()
        End Function

        ''' <summary>
        ''' tipo is passed as given, with no check against known values.
        ''' </summary>
        Public Function ListaTipoTarjetaEvo(ByVal tipo As String) As System.Xml.XmlNode Implements RenovacionesSoap.ListaTipoTarjetaEvo
            Return MyBase.Channel.ListaTipoTarjetaEvo(tipo)
        End Function

        Public Function ListaTipoTarjetaEvoAsync(ByVal tipo As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.ListaTipoTarjetaEvoAsync
            ' The Async form forwards tipo unchanged, the same as ListaTipoTarjetaEvo.
            Return MyBase.Channel.ListaTipoTarjetaEvoAsync(tipo)
        End Function

        ''' <summary>
        ''' Takes no arguments, like ListaEntidadesFinancierasEvo.
        ''' </summary>
        Public Function ListaTipoBancarioEvo() As System.Xml.XmlNode Implements RenovacionesSoap.ListaTipoBancarioEvo
            Return MyBase.Channel.ListaTipoBancarioEvo()
        End Function

        Public Function ListaTipoBancarioEvoAsync() As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements RenovacionesSoap.ListaTipoBancarioEvoAsync
            ' Same no-argument call as ListaTipoBancarioEvo, returned as a Task.
            Return MyBase.Channel.ListaTipoBancarioEvoAsync()
        End Function
    End Class

End Namespace
