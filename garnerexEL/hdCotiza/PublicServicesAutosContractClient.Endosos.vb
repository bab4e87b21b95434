' Extends the WCF client for the autos contract with operations that issue endorsements, print
' them, fetch endorsement PDFs, quote coverage packages and list cancellation reasons. Each
' operation has up to four members. The first is an interface implementation that hands a
' message-contract request straight to the base class channel. The others are public convenience
' overloads that build that request from plain arguments, dispatch it through the contract
' interface and unwrap the useful part of the response. Synchronous overloads return the unwrapped
' body, while asynchronous ones return a task of the whole response message. No fields are
' declared here; the only shared state is the channel that ClientBase owns.
Imports System
Imports System.Data
Imports System.ServiceModel


Namespace hdCotiza

    Partial Public Class PublicServicesAutosContractClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.hdCotiza.PublicServicesAutosContract)
        Implements garnerex.EL.hdCotiza.PublicServicesAutosContract

        ''' <summary>
        ''' Builds the package-coverage request from thirteen loose arguments, sends it
        ''' synchronously, and splits the response into a return value plus the two ByRef outputs
        ''' errores and mensajes.
        ''' </summary>
        Public Function ObtenerPaquetesPorVersionVehiculo(ByVal IDTipoSumaAsegurada As Integer, ByVal IvaPorcentaje As Decimal, ByVal SumaAsegurada As Decimal, ByVal TipoPersona As String, ByVal ciudad As String, ByVal codigoPostal As String, ByVal datosVehiculo As garnerex.EL.hdCotiza.CaracteristicasVehiculo, ByVal estado As String, ByVal idFormaPago As Integer, ByVal listaPaquetesACalcular As garnerex.EL.hdCotiza.StringArrayContract, ByVal obtenerTodosPaquetes As Nullable(Of Boolean), ByVal paquetesConCambios As garnerex.EL.hdCotiza.PaquetesCoberturas, ByVal usuario As String, <System.Runtime.InteropServices.Out()> ByRef errores As garnerex.EL.hdCotiza.Mensajes, <System.Runtime.InteropServices.Out()> ByRef mensajes As garnerex.EL.hdCotiza.Mensajes) As garnerex.EL.hdCotiza.ListaPaquetesCoberturasPorVehiculo
            ' Every argument is copied one-to-one onto the request with no conversion or
            ' validation. For example, IDTipoSumaAsegurada 2 and idFormaPago 1 reach the service
            ' as 2 and 1, and Nothing for obtenerTodosPaquetes or paquetesConCambios is sent as
            ' Nothing.
            Dim inValue As PaquetesCoberturasPorVehiculoRequest = New PaquetesCoberturasPorVehiculoRequest()
            inValue.IDTipoSumaAsegurada = IDTipoSumaAsegurada
            inValue.IvaPorcentaje = IvaPorcentaje
            inValue.SumaAsegurada = SumaAsegurada
            inValue.TipoPersona = TipoPersona
            inValue.ciudad = ciudad
            inValue.codigoPostal = codigoPostal
            inValue.datosVehiculo = datosVehiculo
            inValue.estado = estado
            inValue.idFormaPago = idFormaPago
            inValue.listaPaquetesACalcular = listaPaquetesACalcular
            inValue.obtenerTodosPaquetes = obtenerTodosPaquetes
            inValue.paquetesConCambios = paquetesConCambios
            inValue.usuario = usuario
            ' Casting Me to the contract interface dispatches through the Implements mapping, so
            ' the call reaches whichever member implements ObtenerPaquetesPorVersionVehiculo. A
            ' fault or transport error propagates from here, and then errores and mensajes are
            ' never assigned, so the caller's variables keep their previous values.
            Dim retVal As PaquetesCoberturasPorVehiculoResponse = CType(Me, PublicServicesAutosContract).ObtenerPaquetesPorVersionVehiculo(inValue)
            ' Problems reported in the response body come back through errores rather than as
            ' exceptions, so callers must inspect it even after a normal return.
            errores = retVal.errores
            mensajes = retVal.mensajes
            ' If the response message itself were Nothing, the member access on the lines above
            ' would already have thrown; a Nothing body member is simply passed back to the
            ' caller.
            Return retVal.PaquetesCoberturasPorVehiculo
        End Function

        ''' <summary>
        ''' This async member is public under its contract name and implements the interface
        ''' directly. Its task yields the whole response, with errores and mensajes still inside,
        ''' for the caller to unpack.
        ''' </summary>
        Public Function ObtenerPaquetesPorVersionVehiculoAsync(ByVal request As garnerex.EL.hdCotiza.PaquetesCoberturasPorVehiculoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.PaquetesCoberturasPorVehiculoResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesPorVersionVehiculoAsync
            ' The base Channel property opens the proxy channel on first use. Once the client has
            ' faulted, calls through it throw instead of reaching the service.
            Return MyBase.Channel.ObtenerPaquetesPorVersionVehiculoAsync(request)
        End Function

        ''' <summary>
        ''' EditorBrowsable Advanced hides this message-level member from default IntelliSense
        ''' lists, so the plain-argument overloads show first; it stays public and callable.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndBeneficiarioPreferente(ByVal request As garnerex.EL.hdCotiza.EmiEndBenPreferenteRequest) As garnerex.EL.hdCotiza.EmiEndResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndBeneficiarioPreferente
            ' Passes the request message to the channel unchanged; nothing is added or checked on
            ' the client side.
            Return MyBase.Channel.EmitirEndBeneficiarioPreferente(request)
        End Function

        ''' <summary>
        ''' Wraps the EndBeneficiarioPreferente body in its request message, sends it synchronously,
        ''' and returns only the InformacionEndoso part of the response.
        ''' </summary>
        Public Function EmitirEndBeneficiarioPreferente(ByVal EndBeneficiarioPreferente As garnerex.EL.hdCotiza.EndBeneficiarioPreferente) As garnerex.EL.hdCotiza.InformacionEndoso
            Dim inValue As EmiEndBenPreferenteRequest = New EmiEndBenPreferenteRequest()
            inValue.EndBeneficiarioPreferente = EndBeneficiarioPreferente
            ' EmiEndResponse is shared by every emission in this file whose name lacks Negocio, so
            ' all of them unwrap the same InformacionEndoso member.
            Dim retVal As EmiEndResponse = CType(Me, PublicServicesAutosContract).EmitirEndBeneficiarioPreferente(inValue)
            Return retVal.InformacionEndoso
        End Function

        ''' <summary>
        ''' Async counterpart of the message-level member above. The returned task completes when
        ''' the channel call does and faults if that call fails.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndBeneficiarioPreferenteAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndBenPreferenteRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndBeneficiarioPreferenteAsync
            Return MyBase.Channel.EmitirEndBeneficiarioPreferenteAsync(request)
        End Function

        ''' <summary>
        ''' Builds the same request as the synchronous overload but leaves the result wrapped:
        ''' awaiting the task gives an EmiEndResponse, from which callers read InformacionEndoso
        ''' themselves.
        ''' </summary>
        Public Function EmitirEndBeneficiarioPreferenteAsync(ByVal EndBeneficiarioPreferente As garnerex.EL.hdCotiza.EndBeneficiarioPreferente) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
            Dim inValue As EmiEndBenPreferenteRequest = New EmiEndBenPreferenteRequest()
            inValue.EndBeneficiarioPreferente = EndBeneficiarioPreferente
            ' The task is returned without awaiting, so service faults surface where the caller
            ' awaits it.
            Return CType(Me, PublicServicesAutosContract).EmitirEndBeneficiarioPreferenteAsync(inValue)
        End Function

        ''' <summary>
        ''' Message-level entry for EmitirEndDatosVehiculo, forwarded to the channel untouched.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndDatosVehiculo(ByVal request As garnerex.EL.hdCotiza.EmiEndDatosVehiculoRequest) As garnerex.EL.hdCotiza.EmiEndResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndDatosVehiculo
            Return MyBase.Channel.EmitirEndDatosVehiculo(request)
        End Function

        ''' <summary>
        ''' Follows the same wrap, send and unwrap sequence as the beneficiary endorsement, with
        ''' EndDatosVehiculo as the body.
        ''' </summary>
        Public Function EmitirEndDatosVehiculo(ByVal EndDatosVehiculo As garnerex.EL.hdCotiza.EndDatosVehiculo) As garnerex.EL.hdCotiza.InformacionEndoso
            Dim inValue As EmiEndDatosVehiculoRequest = New EmiEndDatosVehiculoRequest()
            inValue.EndDatosVehiculo = EndDatosVehiculo
            Dim retVal As EmiEndResponse = CType(Me, PublicServicesAutosContract).EmitirEndDatosVehiculo(inValue)
            Return retVal.InformacionEndoso
        End Function

        ''' <summary>
        ''' Hidden async form that takes the ready-made request message and returns the channel's
        ''' task directly.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndDatosVehiculoAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndDatosVehiculoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndDatosVehiculoAsync
            Return MyBase.Channel.EmitirEndDatosVehiculoAsync(request)
        End Function

        ''' <summary>
        ''' Yields the full EmiEndResponse; only the synchronous overload strips it down to
        ''' InformacionEndoso.
        ''' </summary>
        Public Function EmitirEndDatosVehiculoAsync(ByVal EndDatosVehiculo As garnerex.EL.hdCotiza.EndDatosVehiculo) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
            Dim inValue As EmiEndDatosVehiculoRequest = New EmiEndDatosVehiculoRequest()
            inValue.EndDatosVehiculo = EndDatosVehiculo
            Return CType(Me, PublicServicesAutosContract).EmitirEndDatosVehiculoAsync(inValue)
        End Function

        ''' <summary>
        ''' Negocio variants have their own request type and return EmiEndNegocioResponse, so they
        ''' cannot be swapped with the plain card-charge endorsement even though the body property
        ''' has the same name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndCondCobroATarjetaCreditoNegocio(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroATarCredNegocioRequest) As garnerex.EL.hdCotiza.EmiEndNegocioResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndCondCobroATarjetaCreditoNegocio
            Return MyBase.Channel.EmitirEndCondCobroATarjetaCreditoNegocio(request)
        End Function

        ''' <summary>
        ''' The request property is named EndCondCobroATarjetaCredito while the argument type is
        ''' EndCondCobroATarjetaCreditoNegocio. The request class, not the property name, decides
        ''' which operation this becomes.
        ''' </summary>
        Public Function EmitirEndCondCobroATarjetaCreditoNegocio(ByVal EndCondCobroATarjetaCredito As garnerex.EL.hdCotiza.EndCondCobroATarjetaCreditoNegocio) As garnerex.EL.hdCotiza.InformacionEndosoNegocio
            Dim inValue As EmiEndCondCobroATarCredNegocioRequest = New EmiEndCondCobroATarCredNegocioRequest()
            inValue.EndCondCobroATarjetaCredito = EndCondCobroATarjetaCredito
            Dim retVal As EmiEndNegocioResponse = CType(Me, PublicServicesAutosContract).EmitirEndCondCobroATarjetaCreditoNegocio(inValue)
            ' Returns InformacionEndosoNegocio, the member carried by EmiEndNegocioResponse,
            ' rather than InformacionEndoso.
            Return retVal.InformacionEndosoNegocio
        End Function

        ''' <summary>
        ''' Hidden async form of the Negocio card-charge endorsement, passed straight to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndCondCobroATarjetaCreditoNegocioAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroATarCredNegocioRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndNegocioResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndCondCobroATarjetaCreditoNegocioAsync
            Return MyBase.Channel.EmitirEndCondCobroATarjetaCreditoNegocioAsync(request)
        End Function

        ''' <summary>
        ''' The task result is EmiEndNegocioResponse; read InformacionEndosoNegocio from it after
        ''' awaiting.
        ''' </summary>
        Public Function EmitirEndCondCobroATarjetaCreditoNegocioAsync(ByVal EndCondCobroATarjetaCredito As garnerex.EL.hdCotiza.EndCondCobroATarjetaCreditoNegocio) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndNegocioResponse)
            Dim inValue As EmiEndCondCobroATarCredNegocioRequest = New EmiEndCondCobroATarCredNegocioRequest()
            inValue.EndCondCobroATarjetaCredito = EndCondCobroATarjetaCredito
            Return CType(Me, PublicServicesAutosContract).EmitirEndCondCobroATarjetaCreditoNegocioAsync(inValue)
        End Function

        ''' <summary>
        ''' Forwards the non-Negocio card-charge request. Its message type,
        ''' EmiEndCondCobroATarCredRequest, is distinct from the Negocio one, so the compiler
        ''' rejects passing one where the other is expected.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndCondCobroATarjetaCredito(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroATarCredRequest) As garnerex.EL.hdCotiza.EmiEndResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndCondCobroATarjetaCredito
            Return MyBase.Channel.EmitirEndCondCobroATarjetaCredito(request)
        End Function

        ''' <summary>
        ''' Takes an EndCondCobroATarjetaCredito body and returns the InformacionEndoso from the
        ''' shared EmiEndResponse.
        ''' </summary>
        Public Function EmitirEndCondCobroATarjetaCredito(ByVal EndCondCobroATarjetaCredito As garnerex.EL.hdCotiza.EndCondCobroATarjetaCredito) As garnerex.EL.hdCotiza.InformacionEndoso
            Dim inValue As EmiEndCondCobroATarCredRequest = New EmiEndCondCobroATarCredRequest()
            inValue.EndCondCobroATarjetaCredito = EndCondCobroATarjetaCredito
            Dim retVal As EmiEndResponse = CType(Me, PublicServicesAutosContract).EmitirEndCondCobroATarjetaCredito(inValue)
            Return retVal.InformacionEndoso
        End Function

        ''' <summary>
        ''' Hidden async form for the non-Negocio card-charge endorsement.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndCondCobroATarjetaCreditoAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroATarCredRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndCondCobroATarjetaCreditoAsync
            Return MyBase.Channel.EmitirEndCondCobroATarjetaCreditoAsync(request)
        End Function

        ''' <summary>
        ''' The awaited result is the whole EmiEndResponse, not the InformacionEndoso that the
        ''' synchronous overload returns.
        ''' </summary>
        Public Function EmitirEndCondCobroATarjetaCreditoAsync(ByVal EndCondCobroATarjetaCredito As garnerex.EL.hdCotiza.EndCondCobroATarjetaCredito) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
            Dim inValue As EmiEndCondCobroATarCredRequest = New EmiEndCondCobroATarCredRequest()
            inValue.EndCondCobroATarjetaCredito = EndCondCobroATarjetaCredito
            Return CType(Me, PublicServicesAutosContract).EmitirEndCondCobroATarjetaCreditoAsync(inValue)
        End Function

        ''' <summary>
        ''' Message-level member for EmitirEndCondCobroACuentaCheques, forwarded unchanged to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndCondCobroACuentaCheques(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroACtaCheqRequest) As garnerex.EL.hdCotiza.EmiEndResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndCondCobroACuentaCheques
            Return MyBase.Channel.EmitirEndCondCobroACuentaCheques(request)
        End Function

        ''' <summary>
        ''' Wraps the EndCondCobroACuentaCheques body, sends it and unwraps InformacionEndoso,
        ''' exactly as the card-charge overload does.
        ''' </summary>
        Public Function EmitirEndCondCobroACuentaCheques(ByVal EndCondCobroACuentaCheques As garnerex.EL.hdCotiza.EndCondCobroACuentaCheques) As garnerex.EL.hdCotiza.InformacionEndoso
            Dim inValue As EmiEndCondCobroACtaCheqRequest = New EmiEndCondCobroACtaCheqRequest()
            inValue.EndCondCobroACuentaCheques = EndCondCobroACuentaCheques
            Dim retVal As EmiEndResponse = CType(Me, PublicServicesAutosContract).EmitirEndCondCobroACuentaCheques(inValue)
            Return retVal.InformacionEndoso
        End Function

        ''' <summary>
        ''' Hidden async form taking the EmiEndCondCobroACtaCheqRequest message directly.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndCondCobroACuentaChequesAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroACtaCheqRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndCondCobroACuentaChequesAsync
            Return MyBase.Channel.EmitirEndCondCobroACuentaChequesAsync(request)
        End Function

        ''' <summary>
        ''' Returns the task of the full EmiEndResponse; callers unwrap InformacionEndoso after
        ''' awaiting.
        ''' </summary>
        Public Function EmitirEndCondCobroACuentaChequesAsync(ByVal EndCondCobroACuentaCheques As garnerex.EL.hdCotiza.EndCondCobroACuentaCheques) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
            Dim inValue As EmiEndCondCobroACtaCheqRequest = New EmiEndCondCobroACtaCheqRequest()
            inValue.EndCondCobroACuentaCheques = EndCondCobroACuentaCheques
            Return CType(Me, PublicServicesAutosContract).EmitirEndCondCobroACuentaChequesAsync(inValue)
        End Function

        ''' <summary>
        ''' Message-level member for EmitirEndCondCobroAEfectivo, forwarded untouched.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndCondCobroAEfectivo(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroAEfecRequest) As garnerex.EL.hdCotiza.EmiEndResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndCondCobroAEfectivo
            Return MyBase.Channel.EmitirEndCondCobroAEfectivo(request)
        End Function

        ''' <summary>
        ''' Unlike the other endorsement wrappers, this one's body is typed EndosoBase rather than
        ''' an operation-specific type; the result is still InformacionEndoso.
        ''' </summary>
        Public Function EmitirEndCondCobroAEfectivo(ByVal EndosoBase As garnerex.EL.hdCotiza.EndosoBase) As garnerex.EL.hdCotiza.InformacionEndoso
            Dim inValue As EmiEndCondCobroAEfecRequest = New EmiEndCondCobroAEfecRequest()
            inValue.EndosoBase = EndosoBase
            ' Goes through the interface like the other wrappers, so the request reaches the
            ' EmitirEndCondCobroAEfectivo implementation above and then the channel.
            Dim retVal As EmiEndResponse = CType(Me, PublicServicesAutosContract).EmitirEndCondCobroAEfectivo(inValue)
            Return retVal.InformacionEndoso
        End Function

        ''' <summary>
        ''' Hidden async form of the cash-charge endorsement, passed straight to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndCondCobroAEfectivoAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroAEfecRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndCondCobroAEfectivoAsync
            Return MyBase.Channel.EmitirEndCondCobroAEfectivoAsync(request)
        End Function

        ''' <summary>
        ''' Only the EndosoBase body is set on the request; the task yields the whole
        ''' EmiEndResponse.
        ''' </summary>
        Public Function EmitirEndCondCobroAEfectivoAsync(ByVal EndosoBase As garnerex.EL.hdCotiza.EndosoBase) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
            Dim inValue As EmiEndCondCobroAEfecRequest = New EmiEndCondCobroAEfecRequest()
            inValue.EndosoBase = EndosoBase
            Return CType(Me, PublicServicesAutosContract).EmitirEndCondCobroAEfectivoAsync(inValue)
        End Function

        ''' <summary>
        ''' Negocio form of the checking-account charge. It uses
        ''' EmiEndCondCobroACtaCheqNegocioRequest and returns EmiEndNegocioResponse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndCondCobroACuentaChequesNegocio(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroACtaCheqNegocioRequest) As garnerex.EL.hdCotiza.EmiEndNegocioResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndCondCobroACuentaChequesNegocio
            Return MyBase.Channel.EmitirEndCondCobroACuentaChequesNegocio(request)
        End Function

        ''' <summary>
        ''' Here the request property is named EndCondCobroACuentaChequesNegocio, matching its
        ''' argument, unlike the Negocio card-charge request, whose property drops the suffix.
        ''' </summary>
        Public Function EmitirEndCondCobroACuentaChequesNegocio(ByVal EndCondCobroACuentaChequesNegocio As garnerex.EL.hdCotiza.EndCondCobroACuentaChequesNegocio) As garnerex.EL.hdCotiza.InformacionEndosoNegocio
            Dim inValue As EmiEndCondCobroACtaCheqNegocioRequest = New EmiEndCondCobroACtaCheqNegocioRequest()
            inValue.EndCondCobroACuentaChequesNegocio = EndCondCobroACuentaChequesNegocio
            Dim retVal As EmiEndNegocioResponse = CType(Me, PublicServicesAutosContract).EmitirEndCondCobroACuentaChequesNegocio(inValue)
            ' Returns InformacionEndosoNegocio, so callers get a different result type than from
            ' the non-Negocio checking-account overload.
            Return retVal.InformacionEndosoNegocio
        End Function

        ''' <summary>
        ''' Hidden async form of the Negocio checking-account endorsement.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndCondCobroACuentaChequesNegocioAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCondCobroACtaCheqNegocioRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndNegocioResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndCondCobroACuentaChequesNegocioAsync
            Return MyBase.Channel.EmitirEndCondCobroACuentaChequesNegocioAsync(request)
        End Function

        ''' <summary>
        ''' The awaited EmiEndNegocioResponse must be unwrapped by the caller to get
        ''' InformacionEndosoNegocio.
        ''' </summary>
        Public Function EmitirEndCondCobroACuentaChequesNegocioAsync(ByVal EndCondCobroACuentaChequesNegocio As garnerex.EL.hdCotiza.EndCondCobroACuentaChequesNegocio) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndNegocioResponse)
            Dim inValue As EmiEndCondCobroACtaCheqNegocioRequest = New EmiEndCondCobroACtaCheqNegocioRequest()
            inValue.EndCondCobroACuentaChequesNegocio = EndCondCobroACuentaChequesNegocio
            Return CType(Me, PublicServicesAutosContract).EmitirEndCondCobroACuentaChequesNegocioAsync(inValue)
        End Function

        ''' <summary>
        ''' Message-level member for EmitirEndDatosContratanteFisica, forwarded unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndDatosContratanteFisica(ByVal request As garnerex.EL.hdCotiza.EmiEndDatosCtePFRequest) As garnerex.EL.hdCotiza.EmiEndResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndDatosContratanteFisica
            Return MyBase.Channel.EmitirEndDatosContratanteFisica(request)
        End Function

        ''' <summary>
        ''' Wraps EndDatosContratanteFisica in EmiEndDatosCtePFRequest and returns
        ''' InformacionEndoso.
        ''' </summary>
        Public Function EmitirEndDatosContratanteFisica(ByVal EndDatosContratanteFisica As garnerex.EL.hdCotiza.EndDatosContratanteFisica) As garnerex.EL.hdCotiza.InformacionEndoso
            Dim inValue As EmiEndDatosCtePFRequest = New EmiEndDatosCtePFRequest()
            inValue.EndDatosContratanteFisica = EndDatosContratanteFisica
            Dim retVal As EmiEndResponse = CType(Me, PublicServicesAutosContract).EmitirEndDatosContratanteFisica(inValue)
            Return retVal.InformacionEndoso
        End Function

        ''' <summary>
        ''' Hidden async form that takes the EmiEndDatosCtePFRequest message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndDatosContratanteFisicaAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndDatosCtePFRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndDatosContratanteFisicaAsync
            Return MyBase.Channel.EmitirEndDatosContratanteFisicaAsync(request)
        End Function

        ''' <summary>
        ''' Yields the full EmiEndResponse; no unwrapping happens on this path.
        ''' </summary>
        Public Function EmitirEndDatosContratanteFisicaAsync(ByVal EndDatosContratanteFisica As garnerex.EL.hdCotiza.EndDatosContratanteFisica) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
            Dim inValue As EmiEndDatosCtePFRequest = New EmiEndDatosCtePFRequest()
            inValue.EndDatosContratanteFisica = EndDatosContratanteFisica
            Return CType(Me, PublicServicesAutosContract).EmitirEndDatosContratanteFisicaAsync(inValue)
        End Function

        ''' <summary>
        ''' Moral counterpart of the Fisica member above. Both return EmiEndResponse and differ only
        ''' in request type and body.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndDatosContratanteMoral(ByVal request As garnerex.EL.hdCotiza.EmiEndDatosCtePMRequest) As garnerex.EL.hdCotiza.EmiEndResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndDatosContratanteMoral
            Return MyBase.Channel.EmitirEndDatosContratanteMoral(request)
        End Function

        ''' <summary>
        ''' Wraps EndDatosContratanteMoral in EmiEndDatosCtePMRequest and returns InformacionEndoso.
        ''' </summary>
        Public Function EmitirEndDatosContratanteMoral(ByVal EndDatosContratanteMoral As garnerex.EL.hdCotiza.EndDatosContratanteMoral) As garnerex.EL.hdCotiza.InformacionEndoso
            Dim inValue As EmiEndDatosCtePMRequest = New EmiEndDatosCtePMRequest()
            inValue.EndDatosContratanteMoral = EndDatosContratanteMoral
            Dim retVal As EmiEndResponse = CType(Me, PublicServicesAutosContract).EmitirEndDatosContratanteMoral(inValue)
            Return retVal.InformacionEndoso
        End Function

        ''' <summary>
        ''' Hidden async form taking the EmiEndDatosCtePMRequest message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndDatosContratanteMoralAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndDatosCtePMRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndDatosContratanteMoralAsync
            Return MyBase.Channel.EmitirEndDatosContratanteMoralAsync(request)
        End Function

        ''' <summary>
        ''' Awaiting gives EmiEndResponse; read InformacionEndoso from it.
        ''' </summary>
        Public Function EmitirEndDatosContratanteMoralAsync(ByVal EndDatosContratanteMoral As garnerex.EL.hdCotiza.EndDatosContratanteMoral) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
            Dim inValue As EmiEndDatosCtePMRequest = New EmiEndDatosCtePMRequest()
            inValue.EndDatosContratanteMoral = EndDatosContratanteMoral
            Return CType(Me, PublicServicesAutosContract).EmitirEndDatosContratanteMoralAsync(inValue)
        End Function

        ''' <summary>
        ''' Message-level print request, passed to the channel as is; its reply type is
        ''' ImprimirEndosoResponse rather than the endorsement responses used above.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_ImprimirEndoso(ByVal request As garnerex.EL.hdCotiza.ImprimirEndosoRequest) As garnerex.EL.hdCotiza.ImprimirEndosoResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ImprimirEndoso
            Return MyBase.Channel.ImprimirEndoso(request)
        End Function

        ''' <summary>
        ''' Returns retVal.InformacionImpresion, typed InformacionImpresioncs; no other member of
        ''' ImprimirEndosoResponse reaches the caller.
        ''' </summary>
        Public Function ImprimirEndoso(ByVal DatosImpresion As garnerex.EL.hdCotiza.DatosImpresion) As garnerex.EL.hdCotiza.InformacionImpresioncs
            Dim inValue As ImprimirEndosoRequest = New ImprimirEndosoRequest()
            inValue.DatosImpresion = DatosImpresion
            Dim retVal As ImprimirEndosoResponse = CType(Me, PublicServicesAutosContract).ImprimirEndoso(inValue)
            Return retVal.InformacionImpresion
        End Function

        ''' <summary>
        ''' Hidden async form of the print call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_ImprimirEndosoAsync(ByVal request As garnerex.EL.hdCotiza.ImprimirEndosoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ImprimirEndosoResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ImprimirEndosoAsync
            Return MyBase.Channel.ImprimirEndosoAsync(request)
        End Function

        ''' <summary>
        ''' The task yields the whole ImprimirEndosoResponse; callers take InformacionImpresion from
        ''' it.
        ''' </summary>
        Public Function ImprimirEndosoAsync(ByVal DatosImpresion As garnerex.EL.hdCotiza.DatosImpresion) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ImprimirEndosoResponse)
            Dim inValue As ImprimirEndosoRequest = New ImprimirEndosoRequest()
            inValue.DatosImpresion = DatosImpresion
            Return CType(Me, PublicServicesAutosContract).ImprimirEndosoAsync(inValue)
        End Function

        ''' <summary>
        ''' The message type is PolizaImprimirEndosoRequest1, which wraps a separate body type named
        ''' PolizaImprimirEndosoRequest; the reply is a ByteArrayMessage.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerPolizaPDFEnd(ByVal request As garnerex.EL.hdCotiza.PolizaImprimirEndosoRequest1) As garnerex.EL.hdCotiza.ByteArrayMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPolizaPDFEnd
            Return MyBase.Channel.ObtenerPolizaPDFEnd(request)
        End Function

        ''' <summary>
        ''' The parameter shares its name with its type, so on the right-hand side of the assignment
        ''' below the name resolves to the parameter, while the left side is the request property.
        ''' </summary>
        Public Function ObtenerPolizaPDFEnd(ByVal PolizaImprimirEndosoRequest As garnerex.EL.hdCotiza.PolizaImprimirEndosoRequest) As garnerex.EL.hdCotiza.ByteArrayContract
            Dim inValue As PolizaImprimirEndosoRequest1 = New PolizaImprimirEndosoRequest1()
            inValue.PolizaImprimirEndosoRequest = PolizaImprimirEndosoRequest
            Dim retVal As ByteArrayMessage = CType(Me, PublicServicesAutosContract).ObtenerPolizaPDFEnd(inValue)
            ' Returns only the ByteArrayContract member of the message; its contents are passed
            ' back as received, with no processing by the client.
            Return retVal.ByteArrayContract
        End Function

        ''' <summary>
        ''' Hidden async form taking the PolizaImprimirEndosoRequest1 message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerPolizaPDFEndAsync(ByVal request As garnerex.EL.hdCotiza.PolizaImprimirEndosoRequest1) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPolizaPDFEndAsync
            Return MyBase.Channel.ObtenerPolizaPDFEndAsync(request)
        End Function

        ''' <summary>
        ''' Yields the ByteArrayMessage wrapper; callers take ByteArrayContract from it after
        ''' awaiting.
        ''' </summary>
        Public Function ObtenerPolizaPDFEndAsync(ByVal PolizaImprimirEndosoRequest As garnerex.EL.hdCotiza.PolizaImprimirEndosoRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.ByteArrayMessage)
            Dim inValue As PolizaImprimirEndosoRequest1 = New PolizaImprimirEndosoRequest1()
            inValue.PolizaImprimirEndosoRequest = PolizaImprimirEndosoRequest
            Return CType(Me, PublicServicesAutosContract).ObtenerPolizaPDFEndAsync(inValue)
        End Function

        ''' <summary>
        ''' This message-level overload is public under the operation's own name, so
        ''' ObtenerPaquetesPorVehiculoPaquete has two overloads: this one, taking the request
        ''' message, and the plain-argument one below, which reaches this one through the interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function ObtenerPaquetesPorVehiculoPaquete(ByVal request As garnerex.EL.hdCotiza.PaquetesCoberturasPorPaqueteRequest) As garnerex.EL.hdCotiza.PaquetesCoberturasPorPaqueteResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesPorVehiculoPaquete
            Return MyBase.Channel.ObtenerPaquetesPorVehiculoPaquete(request)
        End Function

        ''' <summary>
        ''' Six arguments feed the request. listaPaquetesACalcular is a plain String array here,
        ''' whereas ObtenerPaquetesPorVersionVehiculo takes a StringArrayContract, so package lists
        ''' are not passed the same way to the two queries.
        ''' </summary>
        Public Function ObtenerPaquetesPorVehiculoPaquete(ByVal codigoPostal As String, ByVal datosVehiculo As garnerex.EL.hdCotiza.CaracteristicasVehiculo, ByVal idFormaPago As Integer, ByVal listaPaquetesACalcular() As String, ByVal obtenerTodosPaquetes As Nullable(Of Boolean), ByVal usuario As String, <System.Runtime.InteropServices.Out()> ByRef errores As garnerex.EL.hdCotiza.Mensajes, <System.Runtime.InteropServices.Out()> ByRef mensajes As garnerex.EL.hdCotiza.Mensajes) As garnerex.EL.hdCotiza.ListaPaquetesCoberturasPorVehiculo
            Dim inValue As PaquetesCoberturasPorPaqueteRequest = New PaquetesCoberturasPorPaqueteRequest()
            inValue.codigoPostal = codigoPostal
            inValue.datosVehiculo = datosVehiculo
            inValue.idFormaPago = idFormaPago
            inValue.listaPaquetesACalcular = listaPaquetesACalcular
            inValue.obtenerTodosPaquetes = obtenerTodosPaquetes
            inValue.usuario = usuario
            ' Overload resolution would also pick the request-taking overload, but the interface
            ' cast targets the Implements member explicitly.
            Dim retVal As PaquetesCoberturasPorPaqueteResponse = CType(Me, PublicServicesAutosContract).ObtenerPaquetesPorVehiculoPaquete(inValue)
            ' As with the other package query, errors and messages come back through ByRef outputs
            ' and are set only after the call returns without throwing.
            errores = retVal.errores
            mensajes = retVal.mensajes
            ' The returned member has the same name and type, ListaPaquetesCoberturasPorVehiculo,
            ' as in the other package query, so callers can handle both results alike.
            Return retVal.PaquetesCoberturasPorVehiculo
        End Function

        ''' <summary>
        ''' Implemented directly under its contract name; the task carries the full
        ''' PaquetesCoberturasPorPaqueteResponse, with errores and mensajes still inside.
        ''' </summary>
        Public Function ObtenerPaquetesPorVehiculoPaqueteAsync(ByVal request As garnerex.EL.hdCotiza.PaquetesCoberturasPorPaqueteRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.PaquetesCoberturasPorPaqueteResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPaquetesPorVehiculoPaqueteAsync
            Return MyBase.Channel.ObtenerPaquetesPorVehiculoPaqueteAsync(request)
        End Function

        ''' <summary>
        ''' Message-level member for EmitirEndCancelProrrata, forwarded to the channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndCancelProrrata(ByVal request As garnerex.EL.hdCotiza.EmiEndCancelProrrataRequest) As garnerex.EL.hdCotiza.EmiEndResponse Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndCancelProrrata
            Return MyBase.Channel.EmitirEndCancelProrrata(request)
        End Function


        ''' <summary>
        ''' Wraps EndCancelProrrata in its request, sends it synchronously and returns
        ''' InformacionEndoso from the shared EmiEndResponse.
        ''' </summary>
        Public Function EmitirEndCancelProrrata(ByVal EndCancelProrrata As garnerex.EL.hdCotiza.EndCancelProrrata) As garnerex.EL.hdCotiza.InformacionEndoso
            Dim inValue As EmiEndCancelProrrataRequest = New EmiEndCancelProrrataRequest()
            inValue.EndCancelProrrata = EndCancelProrrata
            Dim retVal As EmiEndResponse = CType(Me, PublicServicesAutosContract).EmitirEndCancelProrrata(inValue)
            Return retVal.InformacionEndoso
        End Function

        ''' <summary>
        ''' Hidden async form taking the EmiEndCancelProrrataRequest message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_EmitirEndCancelProrrataAsync(ByVal request As garnerex.EL.hdCotiza.EmiEndCancelProrrataRequest) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse) Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.EmitirEndCancelProrrataAsync
            Return MyBase.Channel.EmitirEndCancelProrrataAsync(request)
        End Function

        ''' <summary>
        ''' Awaiting gives the whole EmiEndResponse; the caller unwraps InformacionEndoso.
        ''' </summary>
        Public Function EmitirEndCancelProrrataAsync(ByVal EndCancelProrrata As garnerex.EL.hdCotiza.EndCancelProrrata) As System.Threading.Tasks.Task(Of garnerex.EL.hdCotiza.EmiEndResponse)
            Dim inValue As EmiEndCancelProrrataRequest = New EmiEndCancelProrrataRequest()
            inValue.EndCancelProrrata = EndCancelProrrata
            Return CType(Me, PublicServicesAutosContract).EmitirEndCancelProrrataAsync(inValue)
        End Function

        ''' <summary>
        ''' Takes no arguments and returns the channel's DataTable directly, with no request to
        ''' build and nothing to unwrap; the client adds no shaping to the table.
        ''' </summary>
        Public Function CargaListaMotivoCancelaciones() As System.Data.DataTable Implements PublicServicesAutosContract.CargaListaMotivoCancelaciones
            Return MyBase.Channel.CargaListaMotivoCancelaciones()
        End Function

        ''' <summary>
        ''' Async form that yields the same DataTable once the task completes.
        ''' </summary>
        Public Function CargaListaMotivoCancelacionesAsync() As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements PublicServicesAutosContract.CargaListaMotivoCancelacionesAsync
            Return MyBase.Channel.CargaListaMotivoCancelacionesAsync()
        End Function

        ''' <summary>
        ''' Callers typed as the contract interface reach this as ObtenerPolizaReciboYFormatosPago.
        ''' It takes a PolizaAImprimir1 message and returns the ByteArrayMessage reply whole, so the
        ''' caller unwraps its ByteArrayContract.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public Function hdCotiza_PublicServicesAutosContract_ObtenerPolizaReciboYFormatosPago(ByVal request As garnerex.EL.hdCotiza.PolizaAImprimir1) As garnerex.EL.hdCotiza.ByteArrayMessage Implements garnerex.EL.hdCotiza.PublicServicesAutosContract.ObtenerPolizaReciboYFormatosPago
            Return MyBase.Channel.ObtenerPolizaReciboYFormatosPago(request)
        End Function

    End Class


End Namespace
