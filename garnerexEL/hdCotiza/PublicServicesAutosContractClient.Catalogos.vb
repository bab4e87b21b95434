' Extends a WCF client proxy with catalog lookups against the remote contract, with two layers for
' each operation. Each member with an Implements clause satisfies one contract operation by
' passing the request message straight to ClientBase's Channel, so serialization, transport and
' faults are all left to WCF. Each public convenience overload builds a new request message from
' plain arguments and casts Me to the contract interface, so the call reaches the Implements
' member whatever that member is named. The synchronous form then returns one member of the
' response. The asynchronous convenience forms return the whole response Task instead, so callers
' unwrap it themselves after awaiting. Nothing here is cached, validated or caught: each call
' issues exactly one channel operation, and the only shared state is the channel owned by the
' ClientBase this partial class extends.
Option Strict On
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.ComponentModel
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports System.Threading.Tasks
Imports System.ServiceModel
Imports garnerex.VO
Imports system.Xml.Linq

Namespace hdCotiza
    
    Partial Public Class PublicServicesAutosContractClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.hdCotiza.PublicServicesAutosContract)
        Implements garnerex.EL.hdCotiza.PublicServicesAutosContract
        
        ''' <summary>
        ''' Sends a request with no fields set and returns only the ListaMotivosAjuste member of the
        ''' reply. The same call with the same service data therefore gives the same list, since no
        ''' argument can narrow it.
        ''' </summary>
        Public Function ObtenerMotivosAjuste() As garnerex.EL.hdCotiza.MotivosAjuste
            Dim inValue As garnerex.EL.hdCotiza.ObtenerMotivosAjusteRequest = New garnerex.EL.hdCotiza.ObtenerMotivosAjusteRequest()
            ' The cast to the contract interface sends the call to the contract's synchronous
            ' ObtenerMotivosAjuste implementation, not back into this parameterless overload. The
            ' call blocks until the channel replies, and any communication exception or fault from
            ' the channel propagates to the caller unchanged.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerMotivosAjusteResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerMotivosAjuste(inValue)
            Return retVal.ListaMotivosAjuste
        End Function
        
        ''' <summary>
        ''' The Advanced browsable state hides this request-level member from default IntelliSense
        ''' listings but leaves it callable, because a VB class method without an access modifier is
        ''' Public. Its only work is to forward the caller's message to the channel's async
        ''' operation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerMotivosAjusteAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerMotivosAjusteRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerMotivosAjusteResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMotivosAjusteAsync
            Return MyBase.Channel.ObtenerMotivosAjusteAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous overload, the Task yields the whole ObtenerMotivosAjusteResponse,
        ''' so an awaiting caller reads ListaMotivosAjuste itself.
        ''' </summary>
        Public Function ObtenerMotivosAjusteAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerMotivosAjusteResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerMotivosAjusteRequest = New garnerex.EL.hdCotiza.ObtenerMotivosAjusteRequest()
            ' The interface cast routes to the request-level async member above, which hands the
            ' new message to the channel.
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerMotivosAjusteAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements the contract's ObtenerParentescos by passing the message object to the
        ''' channel untouched. Dispatch from the convenience overload depends on the Implements
        ''' clause, not on this method's name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerParentescos(ByVal request As garnerex.EL.hdCotiza.ObtenerParentescosRequest) As garnerex.EL.hdCotiza.ObtenerParentescosResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerParentescos
            Return MyBase.Channel.ObtenerParentescos(request)
        End Function
        
        ''' <summary>
        ''' Parameterless lookup that returns the response's ListaParentescos, typed as Parentescos.
        ''' Because the request carries no fields, the result depends only on the service.
        ''' </summary>
        Public Function ObtenerParentescos() As garnerex.EL.hdCotiza.Parentescos
            Dim inValue As garnerex.EL.hdCotiza.ObtenerParentescosRequest = New garnerex.EL.hdCotiza.ObtenerParentescosRequest()
            Dim retVal As garnerex.EL.hdCotiza.ObtenerParentescosResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerParentescos(inValue)
            Return retVal.ListaParentescos
        End Function
        
        ''' <summary>
        ''' Async counterpart of the request-level ObtenerParentescos. The Task comes directly from
        ''' the channel, so completion, faults and cancellation behave exactly as the channel
        ''' reports them.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerParentescosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerParentescosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerParentescosResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerParentescosAsync
            Return MyBase.Channel.ObtenerParentescosAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the full response Task. After awaiting, read ListaParentescos to get what the
        ''' synchronous overload returns.
        ''' </summary>
        Public Function ObtenerParentescosAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerParentescosResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerParentescosRequest = New garnerex.EL.hdCotiza.ObtenerParentescosRequest()
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerParentescosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Carries the namespace and contract prefix instead of the operation name, yet the
        ''' Implements clause still binds it to the contract's ObtenerTiposCuenta. The public
        ''' ObtenerTiposCuenta(Integer) below reaches it only through the interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerTiposCuenta(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposCuentaRequest) As garnerex.EL.hdCotiza.ObtenerTiposCuentaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposCuenta
            Return MyBase.Channel.ObtenerTiposCuenta(request)
        End Function
        
        ''' <summary>
        ''' Copies ConductoCobro into the request and returns the reply's ListaTiposCuenta. For
        ''' example, ObtenerTiposCuenta(3) sends a request whose ConductoCobro is 3 and returns that
        ''' response's list. The integer is passed unchecked, so zero or negative values go to the
        ''' service as they are.
        ''' </summary>
        Public Function ObtenerTiposCuenta(ByVal ConductoCobro As Integer) As garnerex.EL.hdCotiza.TiposCuenta
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTiposCuentaRequest = New garnerex.EL.hdCotiza.ObtenerTiposCuentaRequest()
            inValue.ConductoCobro = ConductoCobro
            ' Calling ObtenerTiposCuenta(inValue) on Me without the cast would not reach the
            ' prefixed implementation by name, so the cast is what connects this overload to the
            ' channel.
            Dim retVal As garnerex.EL.hdCotiza.ObtenerTiposCuentaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposCuenta(inValue)
            Return retVal.ListaTiposCuenta
        End Function
        
        ''' <summary>
        ''' Prefixed name like its synchronous twin. The Implements clause ties it to the contract's
        ''' ObtenerTiposCuentaAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerTiposCuentaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposCuentaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposCuentaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposCuentaAsync
            Return MyBase.Channel.ObtenerTiposCuentaAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the request the same way as the synchronous overload, but the caller receives the
        ''' whole response and must read ListaTiposCuenta after awaiting.
        ''' </summary>
        Public Function ObtenerTiposCuentaAsync(ByVal ConductoCobro As Integer) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposCuentaResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTiposCuentaRequest = New garnerex.EL.hdCotiza.ObtenerTiposCuentaRequest()
            inValue.ConductoCobro = ConductoCobro
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposCuentaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Plain forwarder for the contract's ObtenerTiposBeneficiarioPreferente. Its message types
        ''' follow the Request and Response naming used throughout the contract.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerTiposBeneficiarioPreferente(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposBeneficiarioPreferenteRequest) As garnerex.EL.hdCotiza.ObtenerTiposBeneficiarioPreferenteResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposBeneficiarioPreferente
            Return MyBase.Channel.ObtenerTiposBeneficiarioPreferente(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty request and returns ListaTiposBeneficiarioPreferente from the reply.
        ''' </summary>
        Public Function ObtenerTiposBeneficiarioPreferente() As garnerex.EL.hdCotiza.TiposBeneficiarioPreferente
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTiposBeneficiarioPreferenteRequest = New garnerex.EL.hdCotiza.ObtenerTiposBeneficiarioPreferenteRequest()
            Dim retVal As garnerex.EL.hdCotiza.ObtenerTiposBeneficiarioPreferenteResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposBeneficiarioPreferente(inValue)
            Return retVal.ListaTiposBeneficiarioPreferente
        End Function
        
        ''' <summary>
        ''' Forwards the async form of the same operation to the channel without inspecting the
        ''' message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerTiposBeneficiarioPreferenteAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposBeneficiarioPreferenteRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposBeneficiarioPreferenteResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposBeneficiarioPreferenteAsync
            Return MyBase.Channel.ObtenerTiposBeneficiarioPreferenteAsync(request)
        End Function
        
        ''' <summary>
        ''' The Task yields the full response. ListaTiposBeneficiarioPreferente is not extracted
        ''' here, unlike the synchronous overload.
        ''' </summary>
        Public Function ObtenerTiposBeneficiarioPreferenteAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposBeneficiarioPreferenteResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTiposBeneficiarioPreferenteRequest = New garnerex.EL.hdCotiza.ObtenerTiposBeneficiarioPreferenteRequest()
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposBeneficiarioPreferenteAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Prefixed implementation of the contract's ObtenerInfoUbicacion. The String-taking
        ''' overload below reaches it through the interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerInfoUbicacion(ByVal request As garnerex.EL.hdCotiza.ObtenerInfoUbicacionRequest) As garnerex.EL.hdCotiza.ObtenerInfoUbicacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerInfoUbicacion
            Return MyBase.Channel.ObtenerInfoUbicacion(request)
        End Function
        
        ''' <summary>
        ''' CodigoPostal is copied into the request as given, including Nothing or an empty string,
        ''' with no trimming or format check on this side. The result is the response's
        ''' ListaInfoUbicaciones, typed as InfoUbicaciones.
        ''' </summary>
        Public Function ObtenerInfoUbicacion(ByVal CodigoPostal As String) As garnerex.EL.hdCotiza.InfoUbicaciones
            Dim inValue As garnerex.EL.hdCotiza.ObtenerInfoUbicacionRequest = New garnerex.EL.hdCotiza.ObtenerInfoUbicacionRequest()
            inValue.CodigoPostal = CodigoPostal
            Dim retVal As garnerex.EL.hdCotiza.ObtenerInfoUbicacionResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerInfoUbicacion(inValue)
            Return retVal.ListaInfoUbicaciones
        End Function
        
        ''' <summary>
        ''' Prefixed async implementation. It returns the channel's Task directly, without awaiting
        ''' it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerInfoUbicacionAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerInfoUbicacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerInfoUbicacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerInfoUbicacionAsync
            Return MyBase.Channel.ObtenerInfoUbicacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Same single-field request as the synchronous overload. The caller awaits and then reads
        ''' ListaInfoUbicaciones from the response.
        ''' </summary>
        Public Function ObtenerInfoUbicacionAsync(ByVal CodigoPostal As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerInfoUbicacionResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerInfoUbicacionRequest = New garnerex.EL.hdCotiza.ObtenerInfoUbicacionRequest()
            inValue.CodigoPostal = CodigoPostal
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerInfoUbicacionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The contract operation takes ObtenerMunicipiosRequest1, an outer message that holds the
        ''' caller's ObtenerMunicipiosRequest. This member forwards that outer message unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerMunicipios(ByVal request As garnerex.EL.hdCotiza.ObtenerMunicipiosRequest1) As garnerex.EL.hdCotiza.ObtenerMunicipiosResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMunicipios
            Return MyBase.Channel.ObtenerMunicipios(request)
        End Function
        
        ''' <summary>
        ''' Takes the inner ObtenerMunicipiosRequest that the caller has already filled in and nests
        ''' it in a new ObtenerMunicipiosRequest1 before sending. Any fields the caller left unset
        ''' are sent unset, because nothing is defaulted here.
        ''' </summary>
        Public Function ObtenerMunicipios(ByVal ObtenerMunicipiosRequest As garnerex.EL.hdCotiza.ObtenerMunicipiosRequest) As garnerex.EL.hdCotiza.Municipios
            Dim inValue As garnerex.EL.hdCotiza.ObtenerMunicipiosRequest1 = New garnerex.EL.hdCotiza.ObtenerMunicipiosRequest1()
            inValue.ObtenerMunicipiosRequest = ObtenerMunicipiosRequest
            Dim retVal As garnerex.EL.hdCotiza.ObtenerMunicipiosResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerMunicipios(inValue)
            ' Unwraps only ListaMunicipios, typed as Municipios, from the reply.
            Return retVal.ListaMunicipios
        End Function
        
        ''' <summary>
        ''' Async forwarder that takes the outer ObtenerMunicipiosRequest1 message, as the contract
        ''' requires.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerMunicipiosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerMunicipiosRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerMunicipiosResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerMunicipiosAsync
            Return MyBase.Channel.ObtenerMunicipiosAsync(request)
        End Function
        
        ''' <summary>
        ''' Nests the caller's request exactly as the synchronous overload does, but returns the
        ''' response Task rather than ListaMunicipios.
        ''' </summary>
        Public Function ObtenerMunicipiosAsync(ByVal ObtenerMunicipiosRequest As garnerex.EL.hdCotiza.ObtenerMunicipiosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerMunicipiosResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerMunicipiosRequest1 = New garnerex.EL.hdCotiza.ObtenerMunicipiosRequest1()
            inValue.ObtenerMunicipiosRequest = ObtenerMunicipiosRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerMunicipiosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Unprefixed forwarder. It coexists with the parameterless ObtenerEstadoCivil below
        ''' because the two have different parameter lists.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerEstadoCivil(ByVal request As garnerex.EL.hdCotiza.ObtenerEstadoCivilRequest) As garnerex.EL.hdCotiza.ObtenerEstadoCivilResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerEstadoCivil
            Return MyBase.Channel.ObtenerEstadoCivil(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty request and returns the reply's ListaEstadosCiviles, typed as
        ''' EstadosCiviles.
        ''' </summary>
        Public Function ObtenerEstadoCivil() As garnerex.EL.hdCotiza.EstadosCiviles
            Dim inValue As garnerex.EL.hdCotiza.ObtenerEstadoCivilRequest = New garnerex.EL.hdCotiza.ObtenerEstadoCivilRequest()
            Dim retVal As garnerex.EL.hdCotiza.ObtenerEstadoCivilResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerEstadoCivil(inValue)
            Return retVal.ListaEstadosCiviles
        End Function
        
        ''' <summary>
        ''' Async forwarder for the same operation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerEstadoCivilAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerEstadoCivilRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerEstadoCivilResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerEstadoCivilAsync
            Return MyBase.Channel.ObtenerEstadoCivilAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaiting caller reads ListaEstadosCiviles from the response.
        ''' </summary>
        Public Function ObtenerEstadoCivilAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerEstadoCivilResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerEstadoCivilRequest = New garnerex.EL.hdCotiza.ObtenerEstadoCivilRequest()
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerEstadoCivilAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Forwards the caller's ObtenerSexoRequest to the channel as is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerSexo(ByVal request As garnerex.EL.hdCotiza.ObtenerSexoRequest) As garnerex.EL.hdCotiza.ObtenerSexoResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerSexo
            Return MyBase.Channel.ObtenerSexo(request)
        End Function
        
        ''' <summary>
        ''' Empty request. The reply's ListaSexos is returned, typed as Sexos.
        ''' </summary>
        Public Function ObtenerSexo() As garnerex.EL.hdCotiza.Sexos
            Dim inValue As garnerex.EL.hdCotiza.ObtenerSexoRequest = New garnerex.EL.hdCotiza.ObtenerSexoRequest()
            Dim retVal As garnerex.EL.hdCotiza.ObtenerSexoResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerSexo(inValue)
            Return retVal.ListaSexos
        End Function
        
        ''' <summary>
        ''' Async forwarder. The channel's Task is returned without continuation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerSexoAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerSexoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerSexoResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerSexoAsync
            Return MyBase.Channel.ObtenerSexoAsync(request)
        End Function
        
        ''' <summary>
        ''' The full ObtenerSexoResponse comes back in the Task, so the caller extracts ListaSexos.
        ''' </summary>
        Public Function ObtenerSexoAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerSexoResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerSexoRequest = New garnerex.EL.hdCotiza.ObtenerSexoRequest()
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerSexoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Forwarder for the ObtenerPaises contract member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerPaises(ByVal request As garnerex.EL.hdCotiza.ObtenerPaisesRequest) As garnerex.EL.hdCotiza.ObtenerPaisesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaises
            Return MyBase.Channel.ObtenerPaises(request)
        End Function
        
        ''' <summary>
        ''' Returns ListaPaises, typed as PaisesNacionalidad, so code consuming this result works
        ''' with that type name rather than one matching the operation.
        ''' </summary>
        Public Function ObtenerPaises() As garnerex.EL.hdCotiza.PaisesNacionalidad
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPaisesRequest = New garnerex.EL.hdCotiza.ObtenerPaisesRequest()
            Dim retVal As garnerex.EL.hdCotiza.ObtenerPaisesResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPaises(inValue)
            Return retVal.ListaPaises
        End Function
        
        ''' <summary>
        ''' Async forwarder for ObtenerPaises.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerPaisesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerPaisesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaisesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaisesAsync
            Return MyBase.Channel.ObtenerPaisesAsync(request)
        End Function
        
        ''' <summary>
        ''' After awaiting, callers read ListaPaises from the response themselves.
        ''' </summary>
        Public Function ObtenerPaisesAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerPaisesResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerPaisesRequest = New garnerex.EL.hdCotiza.ObtenerPaisesRequest()
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerPaisesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Forwarder for the ObtenerNacionalidades contract member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerNacionalidades(ByVal request As garnerex.EL.hdCotiza.ObtenerNacionalidadesRequest) As garnerex.EL.hdCotiza.ObtenerNacionalidadesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerNacionalidades
            Return MyBase.Channel.ObtenerNacionalidades(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty request and returns ListaNacionalidades, typed as Nacionalidades.
        ''' </summary>
        Public Function ObtenerNacionalidades() As garnerex.EL.hdCotiza.Nacionalidades
            Dim inValue As garnerex.EL.hdCotiza.ObtenerNacionalidadesRequest = New garnerex.EL.hdCotiza.ObtenerNacionalidadesRequest()
            Dim retVal As garnerex.EL.hdCotiza.ObtenerNacionalidadesResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerNacionalidades(inValue)
            Return retVal.ListaNacionalidades
        End Function
        
        ''' <summary>
        ''' Async forwarder for the same operation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerNacionalidadesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerNacionalidadesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerNacionalidadesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerNacionalidadesAsync
            Return MyBase.Channel.ObtenerNacionalidadesAsync(request)
        End Function
        
        ''' <summary>
        ''' The Task carries the whole ObtenerNacionalidadesResponse.
        ''' </summary>
        Public Function ObtenerNacionalidadesAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerNacionalidadesResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerNacionalidadesRequest = New garnerex.EL.hdCotiza.ObtenerNacionalidadesRequest()
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerNacionalidadesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Prefixed implementation of the contract's ObtenerEstados, reached from the String
        ''' overload through the interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerEstados(ByVal request As garnerex.EL.hdCotiza.ObtenerEstadosRequest) As garnerex.EL.hdCotiza.ObtenerEstadosResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerEstados
            Return MyBase.Channel.ObtenerEstados(request)
        End Function
        
        ''' <summary>
        ''' idPais is a String and is copied into the request verbatim. For example,
        ''' ObtenerEstados("1") sends idPais "1" and returns the reply's ListaEstados. No conversion
        ''' happens here, so a numeric identifier must already be formatted as the service expects.
        ''' </summary>
        Public Function ObtenerEstados(ByVal idPais As String) As garnerex.EL.hdCotiza.Estados
            Dim inValue As garnerex.EL.hdCotiza.ObtenerEstadosRequest = New garnerex.EL.hdCotiza.ObtenerEstadosRequest()
            inValue.idPais = idPais
            Dim retVal As garnerex.EL.hdCotiza.ObtenerEstadosResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerEstados(inValue)
            Return retVal.ListaEstados
        End Function
        
        ''' <summary>
        ''' Prefixed async implementation of ObtenerEstados.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerEstadosAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerEstadosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerEstadosResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerEstadosAsync
            Return MyBase.Channel.ObtenerEstadosAsync(request)
        End Function
        
        ''' <summary>
        ''' Same one-field request as the synchronous overload. The caller reads ListaEstados after
        ''' awaiting.
        ''' </summary>
        Public Function ObtenerEstadosAsync(ByVal idPais As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerEstadosResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerEstadosRequest = New garnerex.EL.hdCotiza.ObtenerEstadosRequest()
            inValue.idPais = idPais
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerEstadosAsync(inValue)
        End Function
        
        ''' <summary>
        ''' ObtenerZonas and ObtenerZona share the ObtenerZonasRequest message type but are separate
        ''' contract operations with different replies: an ObtenerZonasResponse here and an
        ''' IntMessage there.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerZonas(ByVal request As garnerex.EL.hdCotiza.ObtenerZonasRequest) As garnerex.EL.hdCotiza.ObtenerZonasResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerZonas
            Return MyBase.Channel.ObtenerZonas(request)
        End Function
        
        ''' <summary>
        ''' All four values travel as strings exactly as passed. For example, ObtenerZonas("10",
        ''' "5", "2", "u1") sets idCiudad "10", idEstado "5", idTipoVehiculo "2" and usuarioLogueado
        ''' "u1", then returns ListaZonas.
        ''' </summary>
        Public Function ObtenerZonas(ByVal idCiudad As String, ByVal idEstado As String, ByVal idTipoVehiculo As String, ByVal usuarioLogueado As String) As garnerex.EL.hdCotiza.Zonas
            Dim inValue As garnerex.EL.hdCotiza.ObtenerZonasRequest = New garnerex.EL.hdCotiza.ObtenerZonasRequest()
            ' Every parameter is a String, so assigning one to the wrong field would still compile
            ' under Option Strict. Each assignment must pair a parameter with the request field of
            ' the same name.
            inValue.idCiudad = idCiudad
            inValue.idEstado = idEstado
            inValue.idTipoVehiculo = idTipoVehiculo
            inValue.usuarioLogueado = usuarioLogueado
            Dim retVal As garnerex.EL.hdCotiza.ObtenerZonasResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerZonas(inValue)
            Return retVal.ListaZonas
        End Function
        
        ''' <summary>
        ''' Async forwarder for ObtenerZonas. It takes the shared ObtenerZonasRequest message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerZonasAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerZonasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerZonasResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerZonasAsync
            Return MyBase.Channel.ObtenerZonasAsync(request)
        End Function
        
        ''' <summary>
        ''' Fills the four request fields in the same way and returns the response Task, from which
        ''' the caller reads ListaZonas.
        ''' </summary>
        Public Function ObtenerZonasAsync(ByVal idCiudad As String, ByVal idEstado As String, ByVal idTipoVehiculo As String, ByVal usuarioLogueado As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerZonasResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerZonasRequest = New garnerex.EL.hdCotiza.ObtenerZonasRequest()
            inValue.idCiudad = idCiudad
            inValue.idEstado = idEstado
            inValue.idTipoVehiculo = idTipoVehiculo
            inValue.usuarioLogueado = usuarioLogueado
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerZonasAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Returns the contract's IntMessage directly rather than a response type named after the
        ''' operation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerZona(ByVal request As garnerex.EL.hdCotiza.ObtenerZonasRequest) As garnerex.EL.hdCotiza.IntMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerZona
            Return MyBase.Channel.ObtenerZona(request)
        End Function
        
        ''' <summary>
        ''' Builds the same four-field request as ObtenerZonas but yields a single Integer, the
        ''' reply's IntMessage.IntValue, instead of a list. Passing identical arguments to both
        ''' methods sends identical request contents to two different operations.
        ''' </summary>
        Public Function ObtenerZona(ByVal idCiudad As String, ByVal idEstado As String, ByVal idTipoVehiculo As String, ByVal usuarioLogueado As String) As Integer
            Dim inValue As garnerex.EL.hdCotiza.ObtenerZonasRequest = New garnerex.EL.hdCotiza.ObtenerZonasRequest()
            inValue.idCiudad = idCiudad
            inValue.idEstado = idEstado
            inValue.idTipoVehiculo = idTipoVehiculo
            inValue.usuarioLogueado = usuarioLogueado
            ' The wrapper object is discarded after IntValue is read, so callers see only the
            ' number.
            Dim retVal As garnerex.EL.hdCotiza.IntMessage = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerZona(inValue)
            Return retVal.IntValue
        End Function
        
        ''' <summary>
        ''' Async forwarder whose Task yields an IntMessage, not an operation-named response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerZonaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerZonasRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.IntMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerZonaAsync
            Return MyBase.Channel.ObtenerZonaAsync(request)
        End Function
        
        ''' <summary>
        ''' The caller awaits the IntMessage and reads IntValue itself, unlike the synchronous
        ''' overload, which returns the Integer.
        ''' </summary>
        Public Function ObtenerZonaAsync(ByVal idCiudad As String, ByVal idEstado As String, ByVal idTipoVehiculo As String, ByVal usuarioLogueado As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.IntMessage)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerZonasRequest = New garnerex.EL.hdCotiza.ObtenerZonasRequest()
            inValue.idCiudad = idCiudad
            inValue.idEstado = idEstado
            inValue.idTipoVehiculo = idTipoVehiculo
            inValue.usuarioLogueado = usuarioLogueado
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerZonaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Forwarder for the TestUser contract member. The request and response types follow the
        ''' same naming pattern as the catalog calls.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function TestUser(ByVal request As garnerex.EL.hdCotiza.TestUserRequest) As garnerex.EL.hdCotiza.TestUserResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.TestUser
            Return MyBase.Channel.TestUser(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty TestUserRequest and returns the User string from the reply. Nothing here
        ''' reads or changes client credentials; the value is whatever the service puts in User.
        ''' </summary>
        Public Function TestUser() As String
            Dim inValue As garnerex.EL.hdCotiza.TestUserRequest = New garnerex.EL.hdCotiza.TestUserRequest()
            Dim retVal As garnerex.EL.hdCotiza.TestUserResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).TestUser(inValue)
            Return retVal.User
        End Function
        
        ''' <summary>
        ''' Async forwarder for TestUser.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function TestUserAsync(ByVal request As garnerex.EL.hdCotiza.TestUserRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.TestUserResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.TestUserAsync
            Return MyBase.Channel.TestUserAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaiting caller reads User from the TestUserResponse.
        ''' </summary>
        Public Function TestUserAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.TestUserResponse)
            Dim inValue As garnerex.EL.hdCotiza.TestUserRequest = New garnerex.EL.hdCotiza.TestUserRequest()
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).TestUserAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Prefixed implementation of the contract's ObtenerTiposVehiculo, reached from the String
        ''' overload only through the interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerTiposVehiculo(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposVehiculoRequest) As garnerex.EL.hdCotiza.ObtenerTiposVehiculoResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposVehiculo
            Return MyBase.Channel.ObtenerTiposVehiculo(request)
        End Function
        
        ''' <summary>
        ''' Copies usuario into the request. Unlike most lookups in this class, the result comes
        ''' from a member named TiposVehiculo rather than one with a Lista prefix, and it is typed
        ''' TiposVehiculo.
        ''' </summary>
        Public Function ObtenerTiposVehiculo(ByVal usuario As String) As garnerex.EL.hdCotiza.TiposVehiculo
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTiposVehiculoRequest = New garnerex.EL.hdCotiza.ObtenerTiposVehiculoRequest()
            inValue.usuario = usuario
            Dim retVal As garnerex.EL.hdCotiza.ObtenerTiposVehiculoResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposVehiculo(inValue)
            Return retVal.TiposVehiculo
        End Function
        
        ''' <summary>
        ''' Prefixed async implementation for the same operation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerTiposVehiculoAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerTiposVehiculoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposVehiculoResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerTiposVehiculoAsync
            Return MyBase.Channel.ObtenerTiposVehiculoAsync(request)
        End Function
        
        ''' <summary>
        ''' Same one-field request. After awaiting, the caller reads TiposVehiculo from the
        ''' response.
        ''' </summary>
        Public Function ObtenerTiposVehiculoAsync(ByVal usuario As String) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerTiposVehiculoResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerTiposVehiculoRequest = New garnerex.EL.hdCotiza.ObtenerTiposVehiculoRequest()
            inValue.usuario = usuario
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerTiposVehiculoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Takes the outer ObtenerLugarCirculacionRequest1 message, which nests the caller's
        ''' ObtenerLugarCirculacionRequest, and forwards it unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerLugarCirculacion(ByVal request As garnerex.EL.hdCotiza.ObtenerLugarCirculacionRequest1) As garnerex.EL.hdCotiza.ObtenerLugarCirculacionResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerLugarCirculacion
            Return MyBase.Channel.ObtenerLugarCirculacion(request)
        End Function
        
        ''' <summary>
        ''' Nests the caller-built ObtenerLugarCirculacionRequest inside a new
        ''' ObtenerLugarCirculacionRequest1 and returns the reply's ListaLugaresCirculacion, typed
        ''' as LugaresCirculacion.
        ''' </summary>
        Public Function ObtenerLugarCirculacion(ByVal ObtenerLugarCirculacionRequest As garnerex.EL.hdCotiza.ObtenerLugarCirculacionRequest) As garnerex.EL.hdCotiza.LugaresCirculacion
            Dim inValue As garnerex.EL.hdCotiza.ObtenerLugarCirculacionRequest1 = New garnerex.EL.hdCotiza.ObtenerLugarCirculacionRequest1()
            inValue.ObtenerLugarCirculacionRequest = ObtenerLugarCirculacionRequest
            Dim retVal As garnerex.EL.hdCotiza.ObtenerLugarCirculacionResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerLugarCirculacion(inValue)
            Return retVal.ListaLugaresCirculacion
        End Function
        
        ''' <summary>
        ''' Async forwarder that takes the outer wrapper message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerLugarCirculacionAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerLugarCirculacionRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerLugarCirculacionResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerLugarCirculacionAsync
            Return MyBase.Channel.ObtenerLugarCirculacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Wraps the inner request exactly as the synchronous overload does. The caller unwraps
        ''' ListaLugaresCirculacion after awaiting.
        ''' </summary>
        Public Function ObtenerLugarCirculacionAsync(ByVal ObtenerLugarCirculacionRequest As garnerex.EL.hdCotiza.ObtenerLugarCirculacionRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerLugarCirculacionResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerLugarCirculacionRequest1 = New garnerex.EL.hdCotiza.ObtenerLugarCirculacionRequest1()
            inValue.ObtenerLugarCirculacionRequest = ObtenerLugarCirculacionRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerLugarCirculacionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Forwarder for the ObtenerProveedoresAsistencia contract member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerProveedoresAsistencia(ByVal request As garnerex.EL.hdCotiza.ObtenerProveedoresAsistenciaRequest) As garnerex.EL.hdCotiza.ObtenerProveedoresAsistenciaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerProveedoresAsistencia
            Return MyBase.Channel.ObtenerProveedoresAsistencia(request)
        End Function
        
        ''' <summary>
        ''' Empty request. The reply's ListaProveedoresAsistencia is returned, typed as
        ''' ProveedoresAsistencia.
        ''' </summary>
        Public Function ObtenerProveedoresAsistencia() As garnerex.EL.hdCotiza.ProveedoresAsistencia
            Dim inValue As garnerex.EL.hdCotiza.ObtenerProveedoresAsistenciaRequest = New garnerex.EL.hdCotiza.ObtenerProveedoresAsistenciaRequest()
            Dim retVal As garnerex.EL.hdCotiza.ObtenerProveedoresAsistenciaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerProveedoresAsistencia(inValue)
            Return retVal.ListaProveedoresAsistencia
        End Function
        
        ''' <summary>
        ''' Async forwarder for the same operation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerProveedoresAsistenciaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerProveedoresAsistenciaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerProveedoresAsistenciaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerProveedoresAsistenciaAsync
            Return MyBase.Channel.ObtenerProveedoresAsistenciaAsync(request)
        End Function
        
        ''' <summary>
        ''' The Task yields the whole response, not the list.
        ''' </summary>
        Public Function ObtenerProveedoresAsistenciaAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerProveedoresAsistenciaResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerProveedoresAsistenciaRequest = New garnerex.EL.hdCotiza.ObtenerProveedoresAsistenciaRequest()
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerProveedoresAsistenciaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Prefixed implementation that takes the outer ObtenerDeduciblesRequest1 message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerDeducibles(ByVal request As garnerex.EL.hdCotiza.ObtenerDeduciblesRequest1) As garnerex.EL.hdCotiza.ObtenerDeduciblesResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerDeducibles
            Return MyBase.Channel.ObtenerDeducibles(request)
        End Function
        
        ''' <summary>
        ''' Nests the caller's ObtenerDeduciblesRequest in an ObtenerDeduciblesRequest1 and returns
        ''' ListaDeducibles, typed as Deducibles. Any fields the caller left empty reach the service
        ''' empty.
        ''' </summary>
        Public Function ObtenerDeducibles(ByVal ObtenerDeduciblesRequest As garnerex.EL.hdCotiza.ObtenerDeduciblesRequest) As garnerex.EL.hdCotiza.Deducibles
            Dim inValue As garnerex.EL.hdCotiza.ObtenerDeduciblesRequest1 = New garnerex.EL.hdCotiza.ObtenerDeduciblesRequest1()
            inValue.ObtenerDeduciblesRequest = ObtenerDeduciblesRequest
            Dim retVal As garnerex.EL.hdCotiza.ObtenerDeduciblesResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerDeducibles(inValue)
            Return retVal.ListaDeducibles
        End Function
        
        ''' <summary>
        ''' Prefixed async implementation that takes the outer wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerDeduciblesAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerDeduciblesRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerDeduciblesResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerDeduciblesAsync
            Return MyBase.Channel.ObtenerDeduciblesAsync(request)
        End Function
        
        ''' <summary>
        ''' Same nesting as the synchronous overload. The caller reads ListaDeducibles after
        ''' awaiting.
        ''' </summary>
        Public Function ObtenerDeduciblesAsync(ByVal ObtenerDeduciblesRequest As garnerex.EL.hdCotiza.ObtenerDeduciblesRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerDeduciblesResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerDeduciblesRequest1 = New garnerex.EL.hdCotiza.ObtenerDeduciblesRequest1()
            inValue.ObtenerDeduciblesRequest = ObtenerDeduciblesRequest
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerDeduciblesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Forwarder for the ObtenerFormasPago contract member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerFormasPago(ByVal request As garnerex.EL.hdCotiza.ObtenerFormasPagoRequest) As garnerex.EL.hdCotiza.ObtenerFormasPagoResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerFormasPago
            Return MyBase.Channel.ObtenerFormasPago(request)
        End Function
        
        ''' <summary>
        ''' Empty request. Returns ListaFormasPago, typed as FormasPago.
        ''' </summary>
        Public Function ObtenerFormasPago() As garnerex.EL.hdCotiza.FormasPago
            Dim inValue As garnerex.EL.hdCotiza.ObtenerFormasPagoRequest = New garnerex.EL.hdCotiza.ObtenerFormasPagoRequest()
            Dim retVal As garnerex.EL.hdCotiza.ObtenerFormasPagoResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerFormasPago(inValue)
            Return retVal.ListaFormasPago
        End Function
        
        ''' <summary>
        ''' Async forwarder for ObtenerFormasPago.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerFormasPagoAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerFormasPagoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerFormasPagoResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerFormasPagoAsync
            Return MyBase.Channel.ObtenerFormasPagoAsync(request)
        End Function
        
        ''' <summary>
        ''' The caller reads ListaFormasPago from the awaited response.
        ''' </summary>
        Public Function ObtenerFormasPagoAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerFormasPagoResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerFormasPagoRequest = New garnerex.EL.hdCotiza.ObtenerFormasPagoRequest()
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerFormasPagoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Forwarder for the ObtenerCanalesVenta contract member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerCanalesVenta(ByVal request As garnerex.EL.hdCotiza.ObtenerCanalesVentaRequest) As garnerex.EL.hdCotiza.ObtenerCanalesVentaResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCanalesVenta
            Return MyBase.Channel.ObtenerCanalesVenta(request)
        End Function
        
        ''' <summary>
        ''' Empty request. Returns ListaCanalesVenta, typed as CanalesVenta.
        ''' </summary>
        Public Function ObtenerCanalesVenta() As garnerex.EL.hdCotiza.CanalesVenta
            Dim inValue As garnerex.EL.hdCotiza.ObtenerCanalesVentaRequest = New garnerex.EL.hdCotiza.ObtenerCanalesVentaRequest()
            Dim retVal As garnerex.EL.hdCotiza.ObtenerCanalesVentaResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerCanalesVenta(inValue)
            Return retVal.ListaCanalesVenta
        End Function
        
        ''' <summary>
        ''' Async forwarder for ObtenerCanalesVenta.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ObtenerCanalesVentaAsync(ByVal request As garnerex.EL.hdCotiza.ObtenerCanalesVentaRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerCanalesVentaResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCanalesVentaAsync
            Return MyBase.Channel.ObtenerCanalesVentaAsync(request)
        End Function
        
        ''' <summary>
        ''' The Task carries the full ObtenerCanalesVentaResponse.
        ''' </summary>
        Public Function ObtenerCanalesVentaAsync() As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ObtenerCanalesVentaResponse)
            Dim inValue As garnerex.EL.hdCotiza.ObtenerCanalesVentaRequest = New garnerex.EL.hdCotiza.ObtenerCanalesVentaRequest()
            Return CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerCanalesVentaAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Prefixed implementation that takes the outer ObtenerCoberturasRequest1 message and
        ''' passes it to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hdCotiza_PublicServicesAutosContract_ObtenerCoberturas(ByVal request As garnerex.EL.hdCotiza.ObtenerCoberturasRequest1) As garnerex.EL.hdCotiza.ObtenerCoberturasResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerCoberturas
            Return MyBase.Channel.ObtenerCoberturas(request)
        End Function
        
        ''' <summary>
        ''' Uses the same nesting as ObtenerMunicipios: the caller supplies an
        ''' ObtenerCoberturasRequest, which is placed in a new ObtenerCoberturasRequest1, and
        ''' ListaCoberturas is returned as Coberturas.
        ''' </summary>
        Public Function ObtenerCoberturas(ByVal ObtenerCoberturasRequest As garnerex.EL.hdCotiza.ObtenerCoberturasRequest) As garnerex.EL.hdCotiza.Coberturas
            Dim inValue As garnerex.EL.hdCotiza.ObtenerCoberturasRequest1 = New garnerex.EL.hdCotiza.ObtenerCoberturasRequest1()
            inValue.ObtenerCoberturasRequest = ObtenerCoberturasRequest
            Dim retVal As garnerex.EL.hdCotiza.ObtenerCoberturasResponse = CType(Me,garnerex.EL.hdCotiza.PublicServicesAutosContract).ObtenerCoberturas(inValue)
            Return retVal.ListaCoberturas
        End Function
        
    End Class
End Namespace
