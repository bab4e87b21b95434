' Wraps one insurer's auto web service for quoting, issuing, printing and catalogue lookups.
' Cotizacion, Emision, Impresion and AutoExpedible each build a CotizacionAutoIndividualClient
' from Obj.Config.Afirme.EndPointCot. Each first gets a token from Token over a separate HTTP GET,
' calls the service only if that succeeds, and passes the token as the call's last argument. Small
' mapper functions turn the program's enums and codes (plan, payment frequency, payment mode,
' gender, card type) into the codes the service takes. The catalogue getters call one another to
' obtain parent ids, and each call fetches its own token. No state is kept between calls: each
' method works only from the PolizaVO it receives.
Imports garnerex.EL.AfCotiza
Imports garnerex.VO
Imports System.Web.Script.Serialization
Imports Newtonsoft.Json

Public Class ObjAfirme

#Region "Métodos"
    Public Class Result
        Public Property id As Integer
        Public Property status As String
        Public Property mensaje As String
    End Class

    ''' <summary>
    ''' Payload for AutoExpedible, which serializes it with Newtonsoft.Json, so each property name
    ''' as written becomes the JSON key sent; renaming a property changes the request.
    ''' </summary>
    Public Class Expedible
        Public Property estatus As String
        Public Property idAgente As Integer
        Public Property idPaquete As Integer
        Public Property idCentroEmisor As Integer
        Public Property idOficina As Integer
        Public Property numeroPoliza As Integer
        Public Property numeroLiquidacion As Integer
        Public Property autorizacionProsa As Integer
        Public Property fechaVigencia As String
        Public Property fechaEmision As String
        Public Property vigencia As Integer
        Public Property tipoPersonaCliente As String
        Public Property rfcCliente As String
        Public Property nombreRazonSocial As String
        Public Property apellidoPaternoCliente As String
        Public Property apellidoMaternoCliente As String
        Public Property codigoPostalCliente As String
        Public Property calleCliente As String
        Public Property coloniaCliente As String
        Public Property telefonoCliente As String
        Public Property claveAmis As Integer
        Public Property modelo As Integer
        Public Property nciRepuve As String
        Public Property claveUso As String
        Public Property placas As String
        Public Property numeroMotor As String
        Public Property numeroSerie As String
        Public Property valorComercial As Integer
        Public Property totalPasajeros As Integer
        Public Property descripcionVehiculo As String
        Public Property derrotero As String
        Public Property ramal As String
        Public Property ruta As String
        Public Property numeroEconomico As Integer
        Public Property primaTotal As Decimal
        Public Property deducibleDaniosMateriales As Integer
        Public Property deducibleRoboTotal As Integer
        Public Property limiteRCTerceros As Integer
        Public Property deducibleRCTerceros As Integer
        Public Property limiteGastosMedicos As Integer
        Public Property limiteMuerte As Integer
        Public Property limiteRCViajero As Integer
        Public Property deducibleRCViajero As Integer
        Public Property asistenciaJuridica As Integer
        Public Property asistenciaVial As Integer
        Public Property igualacion As Integer
        Public Property derechos As Integer
        Public Property autorizacion As Integer
        Public Property causaAutorizacion As String
        Public Property lineaNegocio As Integer
        Public Property anualMesesSinIntereses As Integer
    End Class

    ''' <summary>
    ''' Returns the service's quote reply, or "Msg: " plus the token error text when no token could
    ''' be obtained.
    ''' </summary>
    Public Function Cotizacion(ByVal Obj As PolizaVO) As String
        ' Street, exterior and interior number joined by single spaces; an empty NoInt leaves a
        ' trailing space, e.g. "Juarez 12 ".
        Dim Dir = Obj.Asegurado.Direccion.Calle & " " & Obj.Asegurado.Direccion.NoExt & " " & Obj.Asegurado.Direccion.NoInt
        ' State code followed directly by municipality code, e.g. "19" and "039" give "19039".
        Dim EstadoMunicipio As String = Obj.Asegurado.Direccion.CodEstado & Obj.Asegurado.Direccion.CodMunicipio
        ' State padded with "000", e.g. "19" gives "19000"; this same form is sent twice in
        ' cotizar.
        Dim Estado As String = Obj.Asegurado.Direccion.CodEstado & "000"
        Dim Rfc As String = Obj.Asegurado.Rfc
        ' VB's = treats Nothing like "", so a missing or empty RFC gets the fixed default; the
        ' name, surnames and colonia below follow the same rule with their own placeholders.
        If Rfc = "" Then Rfc = "XAXX010101000"
        Dim Nombre As String = Obj.Asegurado.Nombres
        If Nombre = "" Then Nombre = "X"
        Dim APat As String = Obj.Asegurado.ApellidoPat
        If APat = "" Then APat = "XA"
        Dim AMat As String = Obj.Asegurado.ApellidoMat
        If AMat = "" Then AMat = "X"
        Dim Colonia As String = Obj.Asegurado.Direccion.Colonia
        If Colonia = "" Then Colonia = "X"
        ' Built once so the logged array and the array sent to cotizar are the same object.
        Dim Coberturas As AfCotiza.coberturaView() = Me.Coberturas(Obj)


        Dim ser As New Serializar
        ' Logs the coverage array through Serializar.GenXML under a name made from Obj.Code,
        ' before any network call.
        ser.GenXML(Coberturas, "CotizacionAfirmeReq-" & Obj.Code)
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, General.TimeMaxCot), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        Dim Respuesta As String = ""
        ' Token writes either the token or its error text into Respuesta; on success that token is
        ' the last argument of cotizar.
        If Me.Token(Obj, Respuesta) Then
            ' Plan and payment frequency go through Paquete and FPago, and gender through Sexo.
            ' BuscarCliente supplies 0. Dates are formatted as yyyy-MM-dd and parsed back with
            ' CDate, so only their date part is sent.
            Return Service.cotizar(Obj.Config.Afirme.Negocio, Obj.Config.Afirme.Producto, Obj.Config.Afirme.TipoPoliza, Obj.Config.Afirme.LineaNegocio,
                                   Paquete(Obj.TipoPlan), FPago(Obj.FormaPago), CInt(Obj.Vehiculo.Afirme.Clave), CInt(Obj.Vehiculo.Modelo), CInt(Obj.Vehiculo.Afirme.Marca), Estado, EstadoMunicipio,
                                   Convert.ToDouble(Obj.Config.Afirme.Descuento), Obj.Code, Nombre, APat, AMat, Rfc, Sexo(Obj.Asegurado.Genero), "S", Estado, CDate(Format(Obj.Asegurado.FechaNacimiento, "yyyy-MM-dd")),
                                   Obj.Asegurado.Direccion.CodigoPostal, EstadoMunicipio, Estado, Colonia, Dir, Obj.Asegurado.Direccion.Telefono, "", Obj.Asegurado.Correo, Obj.Config.Afirme.Agente, "",
                                   BuscarCliente(), Coberturas, CDate(Format(Obj.FechaInicio, "yyyy-MM-dd")), CDate(Format(Obj.FechaTermino, "yyyy-MM-dd")), Respuesta)
        Else
            ' The "Msg: " prefix marks a token failure rather than a service reply.
            Return "Msg: " & Respuesta
        End If
    End Function

    ''' <summary>
    ''' Issues the policy from the pre-policy number, adding card data taken from the stored receipt
    ''' unless payment is by cheque.
    ''' </summary>
    Public Function Emision(ByVal Obj As PolizaVO) As String
        Dim Registro As String = ""
        Dim Msi As String = ""
        ' Strips the letters A, S, T and M before converting, e.g. "A1234" gives 1234; any other
        ' non-digit left makes CInt throw.
        Dim NoPoliza As Integer = CInt(Obj.NoPrePoliza.Replace("A", "").Replace("S", "").Replace("T", "").Replace("M", ""))
        Dim Dir As String = Obj.Contratante.Direccion.Calle & " " & Obj.Contratante.Direccion.NoExt & " " & Obj.Contratante.Direccion.NoInt
        Dim EstadoMunicipio As String = Obj.Asegurado.Direccion.CodEstado & Obj.Asegurado.Direccion.CodMunicipio
        Dim Estado As String = Obj.Asegurado.Direccion.CodEstado & "000"
        Dim Anio As String = "" 'Vencimiento Tarjeta
        ' Card fields keep these empty or zero values for cheque payment or when no receipt is
        ' found, and are sent that way.
        Dim CodBanco As Integer = 0
        Dim CodSegurid As String = ""
        Dim Mes As String = ""
        Dim Titular As String = ""
        Dim NoTarjeta As String = ""
        Dim TipoTarjeta As String = ""
        If Not (Obj.ModoPago = garnerex.VO.Enums.ModoPago.Cheque) Then
            Dim Recibo As New ObjRecibo
            ' Fills Recibo with the receipt stored under Obj.Code; only its Count and card fields
            ' are read here.
            PolizaAuto.Instancia.SeleccionaRec(Obj.Code, Recibo, "", 0)
            If Recibo.Count = 0 Then
            Else
                Anio = Recibo._Anio
                ' The bank code is stored as text and must convert to Integer, or CInt throws
                ' before any service call.
                CodBanco = CInt(Recibo._CodBanco)
                CodSegurid = Recibo._CodSeguridad
                Mes = Recibo._Mes
                Titular = Recibo._Titular
                NoTarjeta = Recibo._NoTarjeta
                ' Card brand names are shortened by GetTipoTarjeta, e.g. "Visa" becomes "VS".
                TipoTarjeta = GetTipoTarjeta(Recibo._Tipo)
            End If
        End If

        Dim ser As New Serializar
        ' Only the address string is logged for issuance, not the full request.
        ser.GenXML(Dir, "EmisionAfirmeReq-" & Obj.Code)
        ' Passes 300 as the binding's second argument, where Cotizacion and AutoExpedible pass
        ' General.TimeMaxCot.
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        Dim Respuesta As String = ""
        If Me.Token(Obj, Respuesta) Then
            ' Address text and phone come from the contractor, while postal code, state,
            ' municipality and colonia come from the insured. Expiry is month followed by year,
            ' e.g. "07" & "27" gives "0727". Registro and Msi are always sent empty.
            Return Service.emitir(NoPoliza, Obj.Vehiculo.Serie, Obj.Vehiculo.Motor, Me.MedioPago(Obj.ModoPago), Me.FPago(Obj.FormaPago), Obj.Vehiculo.Placas, Registro, Titular, Obj.Contratante.Rfc,
                                  Obj.Asegurado.Direccion.CodigoPostal, Estado, EstadoMunicipio, Me.GetColonia(Obj.Asegurado.Direccion.CodigoPostal), Obj.Asegurado.Direccion.Colonia, Dir, Obj.Contratante.Direccion.Telefono,
                                  Obj.Contratante.Correo, CodBanco, TipoTarjeta, NoTarjeta, CodSegurid, Mes & Anio, Msi, Obj.Asegurado.RazonSoc, Respuesta)
        Else
            Return "Msg: " & Respuesta
        End If
    End Function

    ''' <summary>
    ''' Returns the printed document bytes, or Nothing when no token could be obtained, unlike the
    ''' string methods that return "Msg: ".
    ''' </summary>
    Public Function Impresion(ByVal Obj As PolizaVO) As Byte()
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Parametro As String = ""
        ' Builds the print request by hand. Keys are unquoted, numeroPoliza is wrapped in quotes,
        ' and NoPrePoliza is inserted bare, so it only forms a JSON number when it is digits only.
        Dim json As String = "{numeroPoliza: '" & Obj.NoPoliza & "', idPoliza: " & Obj.NoPrePoliza & ",caratula: true,recibo: true,todosLosIncisos: true,certificadoNUPorInciso: true,anexos: false,condicionesEspeciales: false,situacionActual: false,incluirReferenciasBancarias: true}"
        ' Turns every single quote into a double quote, including any apostrophe that came in with
        ' NoPoliza.
        json = json.Replace("'", """")
        Dim Respuesta As String = ""
        If Me.Token(Obj, Respuesta) Then
            Return Service.imprimir(json, Respuesta)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns the service's success flag and, through Tkn, either the token, the first entry of
    ''' actionErrors, or an exception message.
    ''' </summary>
    Public Function Token(ByVal ObjPoliza As PolizaVO, ByRef Tkn As String) As Boolean
        Dim result As String = String.Empty
        Dim success As Boolean = False
        ' GET request with the configured user and password as the usuario and password query
        ' parameters on EndPointTok.
        Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(String.Format(ObjPoliza.Config.Afirme.EndPointTok & "?usuario={0}&password={1}", ObjPoliza.Config.Afirme.User, ObjPoliza.Config.Afirme.Pass))
        Try
            Dim response As System.Net.WebResponse = request.GetResponse()
            Using sr As New System.IO.StreamReader(response.GetResponseStream())
                result = sr.ReadToEnd()
            End Using
            ' With Of Object, JavaScriptSerializer gives a Dictionary(Of String, Object) for a
            ' JSON object and an Object() for an array, which the lines below index late-bound.
            Dim json = New System.Web.Script.Serialization.JavaScriptSerializer().Deserialize(Of Object)(result)
            success = CBool(json("success"))
            If success Then
                Dim data = json("data")
                Tkn = data("token").ToString()
            Else
                ' On a refused login the first error message becomes Tkn, so callers can show it
                ' as text.
                Tkn = json("actionErrors")(0).ToString()
            End If
        Catch ex As Exception
            ' Network, parsing and missing-key errors all end here, and their message becomes Tkn.
            Tkn = ex.Message
        End Try
        Return success
    End Function

    ''' <summary>
    ''' The token that a catalogue call sends; a failed token request throws with its error text.
    ''' </summary>
    Private Function TokenCatalogo(ByVal Obj As PolizaVO) As String
        Dim Tkn As String = ""
        If Not Token(Obj, Tkn) Then Throw New Exception(Tkn)
        Return Tkn
    End Function

    ''' <summary>
    ''' Always returns 0, because New Decimal is zero; cotizar receives it as the client id.
    ''' </summary>
    Public Function BuscarCliente() As Decimal
        Dim id As New Decimal
        Return id
    End Function

    ''' <summary>
    ''' Returns an array sized by plan. Dim Lista(Cont) gives upper bound Cont, so there are 10
    ''' elements for AmplioBasico, 9 for Amplio and 8 otherwise. No element is assigned here.
    ''' </summary>
    Public Function Coberturas(ByVal Obj As PolizaVO) As AfCotiza.coberturaView()
        Dim Cont As Integer = 7
        If Obj.TipoPlan = Enums.TipoPlan.AmplioBasico Then
            Cont = 9
        ElseIf Obj.TipoPlan = Enums.TipoPlan.Amplio Then
            Cont = 8
        End If
        Dim Lista(Cont) As coberturaView

        Return Lista
    End Function

    ''' <summary>
    ''' Plan to package code; any plan not listed keeps the default 1, the same value as
    ''' AmplioBasico.
    ''' </summary>
    Public Function Paquete(ByVal Tipo As Enums.TipoPlan) As Int64
        Dim Paq As Int64 = 1
        Select Case Tipo
            Case Enums.TipoPlan.AmplioBasico
                Paq = 1
            Case Enums.TipoPlan.Amplio
                Paq = 3
            Case Enums.TipoPlan.Basico
                Paq = 0
            Case Enums.TipoPlan.DanosTotales
                Paq = 678
        End Select
        Return Paq
    End Function

    ''' <summary>
    ''' Payment frequency to service code: Mensual 1, Semestral 2, Trimestral 3, Anual 4; any other
    ''' value falls back to 1.
    ''' </summary>
    Public Function FPago(ByVal Forma As Enums.FormaPago) As Integer
        Dim Valor As Integer = 1
        Select Case Forma
            Case Enums.FormaPago.Mensual
                Valor = 1
            Case Enums.FormaPago.Semestral
                Valor = 2
            Case Enums.FormaPago.Trimestral
                Valor = 3
            Case Enums.FormaPago.Anual
                Valor = 4
        End Select
        Return Valor
    End Function

    ''' <summary>
    ''' "H" becomes "M" and "M" becomes "F"; any other value, including "", is returned unchanged.
    ''' </summary>
    Public Function Sexo(ByVal Genero As String) As String
        Select Case Genero
            Case "H"
                Genero = "M"
            Case "M"
                Genero = "F"
        End Select
        Return Genero
    End Function

    ''' <summary>
    ''' Payment mode to service code: Cheque 15, EnLinea 8, DirectoAgente 4, anything else 0,
    ''' narrowed to Short.
    ''' </summary>
    Public Function MedioPago(ByVal mp As Enums.ModoPago) As Short
        Dim Mopago As Integer = 0
        Select Case mp
            Case Enums.ModoPago.Cheque
                Mopago = 15
            Case Enums.ModoPago.EnLinea
                Mopago = 8
            Case Enums.ModoPago.DirectoAgente
                Mopago = 4
        End Select
        Return CShort(Mopago)
    End Function

    ''' <summary>
    ''' Colonia id formed from the postal code, e.g. "64000" gives "64000-1".
    ''' </summary>
    Public Function GetColonia(ByVal Cp As String) As String
        Return Cp & "-1"
    End Function

    ''' <summary>
    ''' "MasterCard" gives "MC" and "Visa" gives "VS"; any other text is passed through as is.
    ''' </summary>
    Public Function GetTipoTarjeta(ByVal tipo As String) As String
        Select Case tipo
            Case "MasterCard"
                tipo = "MC"
            Case "Visa"
                tipo = "VS"
        End Select
        Return tipo
    End Function

    ''' <summary>
    ''' Unlike the other catalogue getters, takes the token from the caller instead of fetching one.
    ''' </summary>
    Public Function getListMediosDePago(ByVal Obj As PolizaVO, ByVal Tkn As String) As String
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        Return Service.getListMediosDePago(Tkn)
    End Function

    Public Function getListBancos(ByVal Obj As PolizaVO) As String
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        Return Service.getListBancos(TokenCatalogo(Obj))
    End Function

    ''' <summary>
    ''' The service reply is converted with CDec, since getListTiposPoliza passes this value on as a
    ''' parent id.
    ''' </summary>
    Public Function getListTiposTarjeta(ByVal Obj As PolizaVO) As Decimal
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        Return CDec(Service.getListTiposTarjeta(TokenCatalogo(Obj)))
    End Function

    ''' <summary>
    ''' Agent reply converted with CInt; getListNegocios uses it as its parent id.
    ''' </summary>
    Public Function getListAgentes(ByVal Obj As PolizaVO) As Integer
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        Return CInt(Service.getListAgentes(TokenCatalogo(Obj)))
    End Function

    Public Function getListColonias(ByVal Obj As PolizaVO, ByVal Cp As String) As String
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        Return Service.getListColonias(Cp, TokenCatalogo(Obj))
    End Function

    Public Function getListEstados(ByVal Obj As PolizaVO) As String
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        Return Service.getListEstados(Obj.Config.Afirme.Negocio, TokenCatalogo(Obj))
    End Function

    Public Function getListEstilos(ByVal Obj As PolizaVO, ByVal idTcMarcaVehiculo As Decimal) As String
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        Return Service.getListEstilos(idTcMarcaVehiculo, TokenCatalogo(Obj))
    End Function

    ''' <summary>
    ''' Nested call chain: getListProductos calls getListNegocios, which calls getListAgentes. The
    ''' reply is converted with CDec.
    ''' </summary>
    Public Function getListTiposPoliza(ByVal Obj As PolizaVO) As Decimal
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        Return CDec(Service.getListTiposPoliza(getListProductos(Obj), TokenCatalogo(Obj)))
    End Function

    Public Function getListFormasDePago(ByVal Obj As PolizaVO) As String
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        ' One call makes five service requests and five token requests (agents, businesses,
        ' products, policy types, then payment forms), each through TokenCatalogo.
        Return Service.getListFormasDePago(getListTiposPoliza(Obj), TokenCatalogo(Obj))
    End Function

    Public Function getListLineasNegocio(ByVal Obj As PolizaVO) As Decimal
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        ' Line of business resolved through the policy-type chain; getListMarcas, getListPaquetes
        ' and getListTiposUso all start from this value.
        Return CDec(Service.getListLineasNegocio(getListTiposPoliza(Obj), TokenCatalogo(Obj)))
    End Function

    Public Function getListMarcas(ByVal Obj As PolizaVO) As String
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        Return Service.getListMarcas(getListLineasNegocio(Obj), TokenCatalogo(Obj))
    End Function

    Public Function getListMunicipios(ByVal Obj As PolizaVO) As String
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        ' The insured's state, in the form that cotizar and emitir send it.
        Return Service.getListMunicipios(Obj.Asegurado.Direccion.CodEstado & "000", TokenCatalogo(Obj))
    End Function

    ''' <summary>
    ''' Business list requested for the agent id from getListAgentes, with the reply converted with
    ''' CLng.
    ''' </summary>
    Public Function getListNegocios(ByVal Obj As PolizaVO) As Int64
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        Return CLng(Service.getListNegocios(getListAgentes(Obj), TokenCatalogo(Obj)))
    End Function

    Public Function getListPaquetes(ByVal Obj As PolizaVO) As String
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        Return Service.getListPaquetes(getListLineasNegocio(Obj), TokenCatalogo(Obj))
    End Function

    ''' <summary>
    ''' Products requested for the business id from getListNegocios, with the reply converted with
    ''' CLng for getListTiposPoliza.
    ''' </summary>
    Public Function getListProductos(ByVal Obj As PolizaVO) As Int64
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        Return CLng(Service.getListProductos(getListNegocios(Obj), TokenCatalogo(Obj)))
    End Function

    Public Function getListTiposUso(ByVal Obj As PolizaVO) As Int64
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        ' Uses the same line-of-business chain as getListMarcas, so it also runs six requests and
        ' six token requests.
        Return CLng(Service.getListTiposUso(getListLineasNegocio(Obj), TokenCatalogo(Obj)))
    End Function

    ''' <summary>
    ''' Sends a complete Expedible payload in one call, returning the service reply or "Msg: " with
    ''' the token error.
    ''' </summary>
    Public Function AutoExpedible(ByVal Obj As PolizaVO, ByVal json As Expedible) As String
        Dim Service = New AfCotiza.CotizacionAutoIndividualClient(Funciones.Bindings(Obj.Config.Afirme.EndPointCot, General.TimeMaxCot), Funciones.EndPoint(Obj.Config.Afirme.EndPointCot))
        Dim Peticion As String = ""
        Dim Respuesta As String = ""
        If Me.Token(Obj, Respuesta) Then
            Dim s = Newtonsoft.Json.JsonConvert.SerializeObject(json)

            ' The payload is serialized again at the call, and the token goes as the second
            ' argument.
            Return Service.emisionAutoExpedible(Newtonsoft.Json.JsonConvert.SerializeObject(json), Respuesta)
        Else
            Return "Msg: " & Respuesta
        End If
    End Function

#End Region

End Class
