' Client proxy for a SOAP service in which every operation has the same shape: an xml request
' string and a token string go in, and a System.Xml.XmlNode comes back. Each method forwards both
' strings unchanged to the ClientBase channel, once in blocking form and once as a Task. No method
' parses the XML, checks the token or keeps any state beyond the channel itself. The token is
' therefore sent on every call and never remembered, so the caller must supply it each time. The
' channel opens on first use, and a faulted instance must be aborted and replaced.
Namespace mCotiza
    
    ''' <summary>
    ''' DebuggerStepThrough makes stepping into a call skip over these forwarding bodies and go
    ''' straight to the channel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class CatalogosAutosSoapClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.mCotiza.CatalogosAutosSoap)
        Implements garnerex.EL.mCotiza.CatalogosAutosSoap
        
        ''' <summary>
        ''' Reads binding and address from the configuration entry for CatalogosAutosSoap. It fails
        ''' with InvalidOperationException when no such entry exists or when more than one does.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The string address replaces the address of the named configuration entry, while that
        ''' entry's binding and behaviours stay in effect. An invalid URI string fails during
        ''' construction.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Lets the endpoint be built entirely in code, so no configuration entry is required and
        ''' none is consulted.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' WS_TW_EndosoDomicilioConductor and the other WS_TW_Endoso members share one pattern: the
        ''' xml built by the caller is sent as is, together with the token. Nothing here confirms
        ''' the outcome, so the caller has to read the result node.
        ''' </summary>
        Public Function WS_TW_EndosoDomicilioConductor(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoDomicilioConductor
            Return MyBase.Channel.WS_TW_EndosoDomicilioConductor(xml, token)
        End Function
        
        ''' <summary>
        ''' The Task is returned without awaiting, so a SOAP fault or timeout surfaces where the
        ''' caller awaits it rather than at this line.
        ''' </summary>
        Public Function WS_TW_EndosoDomicilioConductorAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoDomicilioConductorAsync
            Return MyBase.Channel.WS_TW_EndosoDomicilioConductorAsync(xml, token)
        End Function
        
        Public Function WS_TW_EndosoEmailTelefono(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoEmailTelefono
            Return MyBase.Channel.WS_TW_EndosoEmailTelefono(xml, token)
        End Function
        
        Public Function WS_TW_EndosoEmailTelefonoAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoEmailTelefonoAsync
            Return MyBase.Channel.WS_TW_EndosoEmailTelefonoAsync(xml, token)
        End Function
        
        Public Function WS_TW_EndosoPlacasSerie(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoPlacasSerie
            Return MyBase.Channel.WS_TW_EndosoPlacasSerie(xml, token)
        End Function
        
        Public Function WS_TW_EndosoPlacasSerieAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoPlacasSerieAsync
            Return MyBase.Channel.WS_TW_EndosoPlacasSerieAsync(xml, token)
        End Function
        
        Public Function WS_TW_EndosoYO(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoYO
            Return MyBase.Channel.WS_TW_EndosoYO(xml, token)
        End Function
        
        Public Function WS_TW_EndosoYOAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoYOAsync
            Return MyBase.Channel.WS_TW_EndosoYOAsync(xml, token)
        End Function
        
        ''' <summary>
        ''' WS_TW_CobranzaLinea is a separate operation from the one-argument WM_CobranzaLinea on
        ''' the mCobra client: it belongs to a different service and also requires the token.
        ''' </summary>
        Public Function WS_TW_CobranzaLinea(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_CobranzaLinea
            Return MyBase.Channel.WS_TW_CobranzaLinea(xml, token)
        End Function
        
        Public Function WS_TW_CobranzaLineaAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_CobranzaLineaAsync
            Return MyBase.Channel.WS_TW_CobranzaLineaAsync(xml, token)
        End Function
        
        ''' <summary>
        ''' WS_TW_ModificacionDomiciliacion follows the same xml-plus-token form. As with every
        ''' member here, no retry is made after a failure, and calling again sends the request again
        ''' unchanged.
        ''' </summary>
        Public Function WS_TW_ModificacionDomiciliacion(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_ModificacionDomiciliacion
            Return MyBase.Channel.WS_TW_ModificacionDomiciliacion(xml, token)
        End Function
        
        Public Function WS_TW_ModificacionDomiciliacionAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_ModificacionDomiciliacionAsync
            Return MyBase.Channel.WS_TW_ModificacionDomiciliacionAsync(xml, token)
        End Function
        
        ''' <summary>
        ''' WS_TW_PolizasGrupo and WS_TW_Contratos return their data as an XmlNode like the rest, so
        ''' any repeated elements inside must be walked by the caller, for example with SelectNodes.
        ''' </summary>
        Public Function WS_TW_PolizasGrupo(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_PolizasGrupo
            Return MyBase.Channel.WS_TW_PolizasGrupo(xml, token)
        End Function
        
        Public Function WS_TW_PolizasGrupoAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_PolizasGrupoAsync
            Return MyBase.Channel.WS_TW_PolizasGrupoAsync(xml, token)
        End Function
        
        Public Function WS_TW_Contratos(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_Contratos
            Return MyBase.Channel.WS_TW_Contratos(xml, token)
        End Function
        
        Public Function WS_TW_ContratosAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_ContratosAsync
            Return MyBase.Channel.WS_TW_ContratosAsync(xml, token)
        End Function
        
        ''' <summary>
        ''' The members from WS_TW_Zona down to WS_TW_Paquetes have identical signatures. Replies
        ''' are not cached here, so each call goes to the service again; callers that need a value
        ''' repeatedly should keep the returned node themselves.
        ''' </summary>
        Public Function WS_TW_Zona(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_Zona
            Return MyBase.Channel.WS_TW_Zona(xml, token)
        End Function
        
        Public Function WS_TW_ZonaAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_ZonaAsync
            Return MyBase.Channel.WS_TW_ZonaAsync(xml, token)
        End Function
        
        Public Function WS_TW_CuadroComision(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_CuadroComision
            Return MyBase.Channel.WS_TW_CuadroComision(xml, token)
        End Function
        
        Public Function WS_TW_CuadroComisionAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_CuadroComisionAsync
            Return MyBase.Channel.WS_TW_CuadroComisionAsync(xml, token)
        End Function
        
        Public Function WS_TW_Ramos(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_Ramos
            Return MyBase.Channel.WS_TW_Ramos(xml, token)
        End Function
        
        Public Function WS_TW_RamosAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_RamosAsync
            Return MyBase.Channel.WS_TW_RamosAsync(xml, token)
        End Function
        
        Public Function WS_TW_Tipos(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_Tipos
            Return MyBase.Channel.WS_TW_Tipos(xml, token)
        End Function
        
        Public Function WS_TW_TiposAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_TiposAsync
            Return MyBase.Channel.WS_TW_TiposAsync(xml, token)
        End Function
        
        ''' <summary>
        ''' WS_TW_Marcas and ObtenerMarcas on CotizadorLatinoClient belong to different services
        ''' with different request types: an xml string plus a token here, DatosRequeridos there.
        ''' They are not interchangeable.
        ''' </summary>
        Public Function WS_TW_Marcas(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_Marcas
            Return MyBase.Channel.WS_TW_Marcas(xml, token)
        End Function
        
        Public Function WS_TW_MarcasAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_MarcasAsync
            Return MyBase.Channel.WS_TW_MarcasAsync(xml, token)
        End Function
        
        Public Function WS_TW_Modelos(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_Modelos
            Return MyBase.Channel.WS_TW_Modelos(xml, token)
        End Function
        
        Public Function WS_TW_ModelosAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_ModelosAsync
            Return MyBase.Channel.WS_TW_ModelosAsync(xml, token)
        End Function
        
        ''' <summary>
        ''' WS_TW_Modelos2 is a distinct remote operation from WS_TW_Modelos even though both have
        ''' the same parameters; choosing one or the other only changes the SOAP action that goes
        ''' out.
        ''' </summary>
        Public Function WS_TW_Modelos2(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_Modelos2
            Return MyBase.Channel.WS_TW_Modelos2(xml, token)
        End Function
        
        Public Function WS_TW_Modelos2Async(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_Modelos2Async
            Return MyBase.Channel.WS_TW_Modelos2Async(xml, token)
        End Function
        
        Public Function WS_TW_Cargas(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_Cargas
            Return MyBase.Channel.WS_TW_Cargas(xml, token)
        End Function
        
        Public Function WS_TW_CargasAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_CargasAsync
            Return MyBase.Channel.WS_TW_CargasAsync(xml, token)
        End Function
        
        Public Function WS_TW_Usos(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_Usos
            Return MyBase.Channel.WS_TW_Usos(xml, token)
        End Function
        
        Public Function WS_TW_UsosAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_UsosAsync
            Return MyBase.Channel.WS_TW_UsosAsync(xml, token)
        End Function
        
        Public Function WS_TW_FormasPago(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_FormasPago
            Return MyBase.Channel.WS_TW_FormasPago(xml, token)
        End Function
        
        Public Function WS_TW_FormasPagoAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_FormasPagoAsync
            Return MyBase.Channel.WS_TW_FormasPagoAsync(xml, token)
        End Function
        
        ''' <summary>
        ''' WS_TW_Estados and WS_TW_Poblaciones are independent calls. If a later request needs a
        ''' value from an earlier reply, the caller must copy it into the xml string, since this
        ''' class keeps no state between calls.
        ''' </summary>
        Public Function WS_TW_Estados(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_Estados
            Return MyBase.Channel.WS_TW_Estados(xml, token)
        End Function
        
        Public Function WS_TW_EstadosAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EstadosAsync
            Return MyBase.Channel.WS_TW_EstadosAsync(xml, token)
        End Function
        
        Public Function WS_TW_Poblaciones(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_Poblaciones
            Return MyBase.Channel.WS_TW_Poblaciones(xml, token)
        End Function
        
        Public Function WS_TW_PoblacionesAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_PoblacionesAsync
            Return MyBase.Channel.WS_TW_PoblacionesAsync(xml, token)
        End Function
        
        ''' <summary>
        ''' WS_TW_PaquetesAsync, like every Async member, uses the same channel as its blocking
        ''' twin, so both forms can be mixed on one instance.
        ''' </summary>
        Public Function WS_TW_Paquetes(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_Paquetes
            Return MyBase.Channel.WS_TW_Paquetes(xml, token)
        End Function
        
        Public Function WS_TW_PaquetesAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_PaquetesAsync
            Return MyBase.Channel.WS_TW_PaquetesAsync(xml, token)
        End Function
        
        ''' <summary>
        ''' WS_TW_ACotiza and WS_TW_AEmite are independent calls at this level. No order between
        ''' them is enforced here, and whatever data one needs from the other's reply has to be
        ''' carried by the caller in the xml.
        ''' </summary>
        Public Function WS_TW_ACotiza(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_ACotiza
            Return MyBase.Channel.WS_TW_ACotiza(xml, token)
        End Function
        
        Public Function WS_TW_ACotizaAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_ACotizaAsync
            Return MyBase.Channel.WS_TW_ACotizaAsync(xml, token)
        End Function
        
        Public Function WS_TW_AEmite(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_AEmite
            Return MyBase.Channel.WS_TW_AEmite(xml, token)
        End Function
        
        Public Function WS_TW_AEmiteAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_AEmiteAsync
            Return MyBase.Channel.WS_TW_AEmiteAsync(xml, token)
        End Function
        
        ''' <summary>
        ''' WS_TW_EndosoCancelacion is forwarded exactly like the other members and sent once. If a
        ''' blocking call times out, the caller cannot tell from this class whether the service
        ''' acted on it.
        ''' </summary>
        Public Function WS_TW_EndosoCancelacion(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoCancelacion
            Return MyBase.Channel.WS_TW_EndosoCancelacion(xml, token)
        End Function
        
        Public Function WS_TW_EndosoCancelacionAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoCancelacionAsync
            Return MyBase.Channel.WS_TW_EndosoCancelacionAsync(xml, token)
        End Function
        
        Public Function WS_TW_EndosoConductor(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoConductor
            Return MyBase.Channel.WS_TW_EndosoConductor(xml, token)
        End Function
        
        Public Function WS_TW_EndosoConductorAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoConductorAsync
            Return MyBase.Channel.WS_TW_EndosoConductorAsync(xml, token)
        End Function
        
        Public Function WS_TW_EndosoBeneficiarioPreferente(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoBeneficiarioPreferente
            Return MyBase.Channel.WS_TW_EndosoBeneficiarioPreferente(xml, token)
        End Function
        
        Public Function WS_TW_EndosoBeneficiarioPreferenteAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoBeneficiarioPreferenteAsync
            Return MyBase.Channel.WS_TW_EndosoBeneficiarioPreferenteAsync(xml, token)
        End Function
        
        ''' <summary>
        ''' WS_TW_EndosoContratante takes the same xml and token pair, and its Async form below
        ''' likewise returns the channel's Task untouched.
        ''' </summary>
        Public Function WS_TW_EndosoContratante(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoContratante
            Return MyBase.Channel.WS_TW_EndosoContratante(xml, token)
        End Function
        
        Public Function WS_TW_EndosoContratanteAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode) Implements garnerex.EL.mCotiza.CatalogosAutosSoap.WS_TW_EndosoContratanteAsync
            Return MyBase.Channel.WS_TW_EndosoContratanteAsync(xml, token)
        End Function
    End Class
End Namespace
