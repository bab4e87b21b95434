' Translates a policy request into the request objects of the LatCotiza quoting service and
' resolves the insured's client and address keys against that service. CotizacionLatino assembles
' a quote from credentials, state, package, payment-form and vehicle data plus a coverage list
' sized by plan type. EmisionLatino assembles an issue request, first calling Cliente to find or
' create the client key and then Domicilio to find or create that client's address key. The lookup
' methods each open a CotizadorLatinoClient on the configured endpoint, append the service's
' messages to the caller's MSG and branch on that whole text, so MSG must be empty when they
' start.
Imports garnerex.EL.LatCotiza
Public Class ObjLatino
    ''' <summary>
    ''' Fixed values copied into requests: Perfil and TipoVehiculo and Producto into the vehicle
    ''' block, Vigencia and Servicio into the quote characteristics.
    ''' </summary>
    Const Perfil = 12
    Const Vigencia = 0
    Const Servicio = 1
    Const Producto = 1
    Const Descripcion = "AUTOS"
    Const TipoVehiculo = "AU"
    ''' <summary>
    ''' Returns the service's state key. Only state code "15" is refined by municipality: each
    ''' listed municipality code replaces cve with its EdosLatino member, stored back in the string
    ''' parameter and converted to Integer on return. Any other state, or an unlisted municipality
    ''' under "15", returns cve itself converted, so "09" gives 9 and "15" with "001" gives 15. cve
    ''' must therefore be numeric or the conversion throws.
    ''' </summary>
    Public Function Estado(ByVal cve As String, ByVal mpio As String) As Integer
        If cve = "15" Then
            Select Case mpio
                Case "013"
                    cve = garnerex.VO.Enums.EdosLatino.Atizapan
                Case "025"
                    cve = garnerex.VO.Enums.EdosLatino.Coacalco
                Case "020"
                    cve = garnerex.VO.Enums.EdosLatino.Cuatitlan_Izcalli
                Case "024"
                    cve = garnerex.VO.Enums.EdosLatino.Ecatepec
                Case "033"
                    cve = garnerex.VO.Enums.EdosLatino.Huixquilucan
                Case "037"
                    cve = garnerex.VO.Enums.EdosLatino.Ixtapaluca
                Case "039"
                    cve = garnerex.VO.Enums.EdosLatino.Lerma
                Case "043"
                    cve = garnerex.VO.Enums.EdosLatino.Naucalpan
                Case "050"
                    cve = garnerex.VO.Enums.EdosLatino.Nezahualcoyotl
                Case "070"
                    cve = garnerex.VO.Enums.EdosLatino.Tecamac
                Case "057"
                    cve = garnerex.VO.Enums.EdosLatino.Tlalnepantla
                Case "058"
                    cve = garnerex.VO.Enums.EdosLatino.Toluca
                Case "104"
                    cve = garnerex.VO.Enums.EdosLatino.Zumpango
            End Select
        End If

        Return cve
    End Function


    ''' <summary>
    ''' Maps the plan type to the service's package key; any type other than the three listed falls
    ''' back to 0, the same key as Amplia.
    ''' </summary>
    Public Function Paquete(ByVal Tipo As garnerex.VO.Enums.TipoPlan) As Integer
        Select Case Tipo
            Case VO.Enums.TipoPlan.Amplia
                Return 0
            Case VO.Enums.TipoPlan.Limitada
                Return 1
            Case VO.Enums.TipoPlan.Residente
                Return 2
            Case Else
                Return 0
        End Select
    End Function
    ''' <summary>
    ''' Maps the payment form to the service's key; any form other than annual, semiannual and
    ''' quarterly is sent as 0, the annual key.
    ''' </summary>
    Public Function Pago(ByVal Forma As garnerex.VO.Enums.FormaPago) As Integer
        Select Case Forma
            Case VO.Enums.FormaPago.Anual : Return 0
            Case VO.Enums.FormaPago.Semestral : Return 1
            Case VO.Enums.FormaPago.Trimestral : Return 2
            Case Else : Return 0
        End Select
    End Function
    ''' <summary>
    ''' Builds the quote request. Invoice date and value are sent only when the vehicle has a value:
    ''' with Valor 0 the date is empty and the value 0, otherwise the date is one month before today
    ''' in dd/MM/yyyy.
    ''' </summary>
    Public Function CotizacionLatino(ByVal Obj As VO.PolizaVO) As LatCotiza.DatosCotizar
        Dim Datos As New LatCotiza.DatosCotizar With {
            .ValorConvenido = 0.00,
            .FechaFactura = If(Obj.Vehiculo.Valor = 0, "", Format(Today.AddMonths(-1), "dd/MM/yyyy")),
            .ValorFactura = If(Obj.Vehiculo.Valor = 0, 0, Obj.Vehiculo.Valor)
            }
        Datos.credenciales = Credencial(Obj)
        ' State comes from the insured's state and municipality codes; discount and agent come
        ' from the configuration.
        Datos.caracteristicasCotizacion = New CaracteristicasCotizacion With {.ClaveEstado = Estado(Obj.Asegurado.Direccion.CodEstado, Obj.Asegurado.Direccion.CodMunicipio), .ClavePaquete = Paquete(Obj.TipoPlan), .ClaveVigencia = Vigencia, .ClaveServicio = Servicio, .ClaveDescuento = Obj.Config.Latino.Descuento, .ClaveAgente = Obj.Config.Latino.Agente, .ClaveFormaPago = Pago(Obj.FormaPago)}
        Datos.datosAuto = Auto(Obj)

        ' VB array bounds are upper indexes, so Amplia gets 9 slots, Limitada 7 and any other plan
        ' 6. The size matches what is filled below: Amplia puts DM at 0 and RT at 1, leaving i =
        ' 2, the six shared coverages at 2 to 7 and CR at 8; Limitada puts RT at 0 and the shared
        ' ones at 1 to 6; any other plan fills 0 to 5. Adding or removing a coverage requires
        ' changing this size.
        Dim Cob(If(Obj.TipoPlan = VO.Enums.TipoPlan.Amplia, 8, If(Obj.TipoPlan = VO.Enums.TipoPlan.Limitada, 6, 5))) As CoberturaAmparada
        Dim i As Integer = 0
        If Obj.TipoPlan = VO.Enums.TipoPlan.Amplia Then
            ' The sum insured is described as invoice value when the vehicle has a value and
            ' commercial value otherwise; PrimaNeta is sent as the text "null" in every coverage.
            Cob(i) = New CoberturaAmparada With {.Amparada = 1, .Clave = "DM", .Descripcion = "DAÑOS MATERIALES", .SumaAsegurada = 0, .DescripcionSumaAsegurada = "VALOR " & If(Obj.Vehiculo.Valor = 0, "COMERCIAL", "FACTURA"), .PorcentajeDeducible = General.CobDM, .DescripcionDeducible = General.CobDM & "%", .PrimaNeta = "null"}
            i += 1
        End If
        If Obj.TipoPlan = VO.Enums.TipoPlan.Amplia OrElse Obj.TipoPlan = VO.Enums.TipoPlan.Limitada Then
            Cob(i) = New CoberturaAmparada With {.Amparada = 1, .Clave = "RT", .Descripcion = "ROBO TOTAL", .SumaAsegurada = 0, .DescripcionSumaAsegurada = "VALOR " & If(Obj.Vehiculo.Valor = 0, "COMERCIAL", "FACTURA"), .PorcentajeDeducible = General.CobRT, .DescripcionDeducible = General.CobRT & "%", .PrimaNeta = "null"}
            i += 1
        End If

        ' The six coverages below are shared by every plan and are placed after the optional ones
        ' by offset from i.
        Cob(i + 0) = New CoberturaAmparada With {.Amparada = 1, .Clave = "RC", .Descripcion = "RESPONSBILIDAD CIVIL L.U.C.*",
            .SumaAsegurada = General.CobRC, .DescripcionSumaAsegurada = General.CobRC, .PorcentajeDeducible = 0, .DescripcionDeducible = "0", .PrimaNeta = "null"}
        Cob(i + 1) = New CoberturaAmparada With {.Amparada = 1, .Clave = "RCE", .Descripcion = "EXTENSION DE RESPONSABILIDAD CIVIL", .SumaAsegurada = 0, .DescripcionSumaAsegurada = "AMPARADA", .PorcentajeDeducible = 0, .DescripcionDeducible = "0", .PrimaNeta = "null"}
        Cob(i + 2) = New CoberturaAmparada With {.Amparada = 1, .Clave = "GM", .Descripcion = "GASTOS MEDICOS OCUPANTES L.U.C.*",
            .SumaAsegurada = General.CobGM, .DescripcionSumaAsegurada = General.CobGM, .PorcentajeDeducible = 0, .DescripcionDeducible = "0", .PrimaNeta = "null"}
        Cob(i + 3) = New CoberturaAmparada With {.Amparada = 1, .Clave = "DJ", .Descripcion = "ASESORIA LEGAL, FIANZAS Y/O CAUCIONES", .SumaAsegurada = 0, .DescripcionSumaAsegurada = "AMPARADA", .PorcentajeDeducible = 0, .DescripcionDeducible = "0", .PrimaNeta = "null"}
        Cob(i + 4) = New CoberturaAmparada With {.Amparada = 1, .Clave = "AI", .Descripcion = "ASISTENCIA VIAL", .SumaAsegurada = 0, .DescripcionSumaAsegurada = "AMPARADA", .PorcentajeDeducible = 0, .DescripcionDeducible = "0", .PrimaNeta = "null"}
        Cob(i + 5) = New CoberturaAmparada With {.Amparada = 1, .Clave = "MA", .Descripcion = "ACCIDENTES AL CONDUCTOR", .SumaAsegurada = General.CobMC, .DescripcionSumaAsegurada = General.CobMC, .PorcentajeDeducible = 0, .DescripcionDeducible = "0", .PrimaNeta = "null"}

        ' Glass breakage only for Amplia, filling the last slot with a fixed 20% deductible.
        If Obj.TipoPlan = VO.Enums.TipoPlan.Amplia Then
            Cob(i + 6) = New CoberturaAmparada With {.Amparada = 1, .Clave = "CR", .Descripcion = "ROTURA DE CRISTALES", .SumaAsegurada = 0, .DescripcionSumaAsegurada = "VALOR CRISTAL", .PorcentajeDeducible = 20, .DescripcionDeducible = "20%", .PrimaNeta = "null"}
        End If
        Datos.coberturasAmparadas = Cob
        Return Datos
    End Function

    ''' <summary>
    ''' Builds the issue request from the stored quote and pre-policy numbers and the policy period.
    ''' Returns Nothing with MSG set when either key cannot be resolved. The client is resolved
    ''' before the address because the address lookup is keyed by the client key.
    ''' </summary>
    Public Function EmisionLatino(ByVal Obj As VO.PolizaVO, ByRef MSG As String) As LatCotiza.DatosEmitir
        Dim Datos As New LatCotiza.DatosEmitir With {.IDCotizacionWCF = Obj.NoCotizacion, .NumeroCotizacion = Obj.NoPrePoliza, .VigenciaInicial = Format(Obj.FechaInicio, "dd/MM/yyyy"), .VigenciaFinal = Format(Obj.FechaTermino, "dd/MM/yyyy")}
        Datos.credenciales = Credencial(Obj)
        ' Me. is needed because the local Cliente shadows the method inside its own initializer. A
        ' Nothing result compares equal to "" in VB, so a lookup that ended in an exception also
        ' takes the error branch.
        Dim Cliente As String = Me.Cliente(Obj, MSG)
        If Cliente <> "" Then
            ' Clearing is required: Domicilio appends the service's messages to MSG and selects on
            ' the whole text, so leftover text would skip both of its branches.
            MSG = ""
        Else
            ' Any text Cliente left in MSG is replaced by this generic message.
            MSG = "Error en el Cliente."
            Return Nothing
        End If
        Datos.ClaveCliente = Cliente
        Datos.ClaveDomicilio = Domicilio(Obj, Cliente, MSG)
        If Datos.ClaveDomicilio = "" Then
            ' Keeps the service or exception text Domicilio left in MSG when there is any.
            If MSG = "" Then MSG = "Error en el Domicilio."
            Return Nothing
        End If


        Datos.datosAuto = Auto(Obj)
        Return Datos
    End Function
    Public Function EmisionLatinoTx(ByVal Obj As VO.PolizaVO, ByRef MSG As String) As LatCotiza.DatosEmitir
        Dim Datos As LatCotiza.DatosEmitir


        Return Datos
    End Function
    ''' <summary>
    ''' Copies the configured application id, token, user and password; each service call builds a
    ''' fresh credential from the same policy.
    ''' </summary>
    Public Function Credencial(ByVal Obj As garnerex.VO.PolizaVO) As LatCotiza.Credencial
        Return New LatCotiza.Credencial With {.IdApp = Obj.Config.Latino.App,
                                          .PassApp = Obj.Config.Latino.Token,
                                          .ClaveUsuario = Obj.Config.Latino.User,
                                          .Password = Obj.Config.Latino.Pass}
    End Function
    ''' <summary>
    ''' Vehicle block shared by quote and issue. The serial is marked unvalidated, the control
    ''' number and preferred beneficiary are empty, and the driver name is the insured's RazonSoc.
    ''' </summary>
    Public Function Auto(ByVal Obj As VO.PolizaVO) As LatCotiza.Auto
        Return New LatCotiza.Auto With {.ClaveProducto = Producto,
                                               .Tarifa = Obj.Config.Latino.Tarifa,
                                               .TipoVehiculo = TipoVehiculo,
                                               .ClavePerfil = Perfil,
                                               .ClaveModelo = Obj.Vehiculo.Modelo,
                                               .ClaveMarca = Obj.Vehiculo.Latino.Marca,
                                               .ClaveSubMarca = Obj.Vehiculo.Latino.SubMarca,
                                               .ClaveVehiculo = Obj.Vehiculo.Latino.Clave,
                                               .NumeroSerieAuto = Obj.Vehiculo.Serie,
                                               .SerieValida = False,
                                               .NumeroPlacas = Obj.Vehiculo.Placas,
                                               .NumeroMotor = Obj.Vehiculo.Motor,
                                               .NumeroControlVehicular = "",
                                               .NombreConductor = Obj.Asegurado.RazonSoc,
                                               .BeneficiarioPreferente = ""}

    End Function
    ''' <summary>
    ''' Finds or creates the insured's client and returns the request object with ClaveCliente set
    ''' to the key found, or Nothing in that field when neither branch produced one. Any exception
    ''' returns Nothing for the whole object.
    ''' </summary>
    Public Function Clientes(ByVal Obj As VO.PolizaVO, ByRef MSG As String) As LatCotiza.Cliente
        Dim NumCliente As String

        ' Service client built from the configured quote endpoint and the general timeout; the
        ' Finally block passes it to CierraCliente on every exit path, including the Return in
        ' Catch.
        Dim ws As New CotizadorLatinoClient(Funciones.Bindings(Obj.Config.Latino.EndPointCot, General.TimeMaxCot), Funciones.EndPoint(Obj.Config.Latino.EndPointCot))
        Dim otraClase As New ObjLatino
        Dim Domicilio(0) As LatCotiza.Domicilio
        Domicilio(0) = New LatCotiza.Domicilio With {.Activo = True, .Calle = Obj.Asegurado.Direccion.Calle, .ClaveColonia = CInt(Obj.Asegurado.Direccion.CodColonia), .CodigoPostal = Obj.Asegurado.Direccion.CodigoPostal, .NumeroExterior = Obj.Asegurado.Direccion.NoExt, .NumeroInterior = Obj.Asegurado.Direccion.NoInt}
        Dim Cliente As New LatCotiza.Cliente
        Try
            Dim RFC As String = Obj.Asegurado.Rfc.ToUpper
            Cliente.ClaveCliente = ""
            Cliente.Nombre = If(Obj.Asegurado.TpoPersona = "F", Obj.Asegurado.Nombres, Obj.Asegurado.RazonSoc).ToUpper
            Cliente.ApellidoPaterno = If(Obj.Asegurado.TpoPersona = "F", Obj.Asegurado.ApellidoPat, "").ToUpper
            Cliente.ApellidoMaterno = If(Obj.Asegurado.TpoPersona = "F", Obj.Asegurado.ApellidoMat, "").ToUpper
            ' The RFC is split by length: a 13-character RFC gives a 4-character SIGLA (positions
            ' 0-3), FECHA 4-9 and HOMO 10-12; any other length uses 0-2, 3-8 and 9-11, which fits
            ' 12 characters. Shorter text makes Substring throw, and the Catch turns that into
            ' Nothing.
            Cliente.SIGLA_RFC = RFC.Substring(0, If(RFC.Length = 13, 4, 3))
            Cliente.FECHA_RFC = RFC.Substring(If(RFC.Length = 13, 4, 3), 6)
            Cliente.HOMO_RFC = RFC.Substring(If(RFC.Length = 13, 10, 9), 3)

            ' The lookup sends only names and RFC parts; birth date, person type and address are
            ' set afterwards, so they travel only in the add call.
            Dim r As LatCotiza.RespuestaObtenerCliente = ws.ObtenerClientes(New LatCotiza.DatosCliente With {.credenciales = otraClase.Credencial(Obj), .cliente = Cliente})
            'Buscar Cliente
            For Each i In r.mensajes
                ' Messages are appended to whatever MSG held on entry; the Select below compares
                ' the whole text, so any earlier text sends it past both cases with no key.
                MSG = MSG & i
            Next

            Cliente.FechaNacimiento = Format(Obj.Asegurado.FechaNacimiento, "dd/MM/yyyy")
            ' 1 when TpoPersona is "F", 2 otherwise.
            Cliente.TipoPersona = If(Obj.Asegurado.TpoPersona = "F", 1, 2)
            Cliente.domicilios = Domicilio

            Select Case MSG
                Case ""
                    ' With no messages from the lookup, the first client whose RFC parts all match is used.
                    NumCliente = (From p In r.Clientes Where p.SIGLA_RFC = Cliente.SIGLA_RFC And p.FECHA_RFC = Cliente.FECHA_RFC And p.HOMO_RFC = Cliente.HOMO_RFC Select p.ClaveCliente).FirstOrDefault
                ' Only this exact text triggers creation; any other message leaves NumCliente
                ' unset.
                Case "NO SE ENCONTRO NINGUN RESULTADO"
                    MSG = ""
                    Dim Agr = ws.AgregarCliente(New LatCotiza.DatosCliente With {.credenciales = otraClase.Credencial(Obj), .cliente = Cliente})
                    For Each i In Agr.Mensajes
                        MSG = MSG & i
                    Next
                    ' The new key is the text between the first and second ": " in the
                    ' concatenated messages, so "X: 123" gives CVE(1) = "123". Without ": " no key
                    ' is set.
                    If MSG.Contains(": ") Then
                        Dim CVE() = Split(MSG, ": ")
                        NumCliente = CVE(1).ToString
                    End If
            End Select

        Catch ex As Exception
            Return Nothing
        Finally
            CierraCliente(ws)
        End Try

        Cliente.ClaveCliente = NumCliente
        Return Cliente
    End Function
    ''' <summary>
    ''' Returns the key of the client's address, creating it from the insured's address when the
    ''' service has none. The client key comes from Cliente; MSG carries the service or exception
    ''' text back to EmisionLatino.
    ''' </summary>
    Public Function Domicilio(ByVal Obj As VO.PolizaVO, ByVal NumCliente As String, ByRef MSG As String) As String
        Dim NumDom As String
        Dim SIGLA_RFC As String = Obj.Asegurado.Rfc.ToUpper.Substring(0, If(Obj.Asegurado.Rfc.Length = 13, 4, 3))
        Dim FECHA_RFC As String = Obj.Asegurado.Rfc.ToUpper.Substring(If(Obj.Asegurado.Rfc.Length = 13, 4, 3), 6)
        Dim HOMO_RFC As String = Obj.Asegurado.Rfc.ToUpper.Substring(If(Obj.Asegurado.Rfc.Length = 13, 10, 9), 3)

        Dim ws As New CotizadorLatinoClient(Funciones.Bindings(Obj.Config.Latino.EndPointCot, General.TimeMaxCot), Funciones.EndPoint(Obj.Config.Latino.EndPointCot))
        Dim otraClase As New ObjLatino
        Dim Domicilios(0) As LatCotiza.Domicilio
        ' CInt on the colony code runs before the Try, so a non-numeric code throws to the caller
        ' instead of setting MSG.
        Domicilios(0) = New LatCotiza.Domicilio With {.Activo = True, .Calle = Obj.Asegurado.Direccion.Calle, .ClaveColonia = CInt(Obj.Asegurado.Direccion.CodColonia), .CodigoPostal = Obj.Asegurado.Direccion.CodigoPostal, .NumeroExterior = Obj.Asegurado.Direccion.NoExt, .NumeroInterior = Obj.Asegurado.Direccion.NoInt}
        Dim Cliente As New LatCotiza.Cliente With {.ClaveCliente = NumCliente}
        Try
            ' The lookup sends only the client key; the address is attached after it and so is
            ' sent only in the add call.
            Dim r As LatCotiza.ListDomicilio = ws.ObtenerDomicilioCU(New LatCotiza.DatosCliente With {.credenciales = otraClase.Credencial(Obj), .cliente = Cliente})
            For Each i In r.mensajes
                MSG = MSG & i
            Next

            Cliente.domicilios = Domicilios

            Select Case MSG
                Case ""
                    ' The first returned address is used; an empty list throws, and the Catch
                    ' reports that through MSG.
                    NumDom = r.domicilios(0).ClaveDomicilio
                Case "NO SE ENCONTRO NINGUN RESULTADO"
                    MSG = ""
                    Dim Agr = ws.AgregarDomicilioCU(New LatCotiza.DatosCliente With {.credenciales = otraClase.Credencial(Obj), .cliente = Cliente})
                    For Each i In Agr.mensajes
                        MSG = MSG & i
                    Next
                    ' As with clients, the new key is the text after the first ": " up to the next
                    ' one, if any.
                    If MSG.Contains(": ") Then
                        Dim CVE() = Split(MSG, ": ")
                        NumDom = CVE(1).ToString
                    End If
            End Select

        Catch ex As Exception
            ' The exception text is returned in MSG, and EmisionLatino keeps it instead of its
            ' generic message.
            MSG = ex.Message
            Return Nothing
        Finally
            CierraCliente(ws)
        End Try

        Return NumDom
    End Function

    ''' <summary>
    ''' Returns the client key for the insured, creating the client when the service reports none
    ''' found. Returns Nothing when no client matches, when any other message arrives, or on any
    ''' exception. RFC splitting and CInt on the colony code run before the Try, so bad input there
    ''' throws to the caller.
    ''' </summary>
    Public Function Cliente(ByVal Obj As VO.PolizaVO, ByRef MSG As String) As String
        Dim NumCliente As String
        Dim SIGLA_RFC As String = Obj.Asegurado.Rfc.ToUpper.Substring(0, If(Obj.Asegurado.Rfc.Length = 13, 4, 3))
        Dim FECHA_RFC As String = Obj.Asegurado.Rfc.ToUpper.Substring(If(Obj.Asegurado.Rfc.Length = 13, 4, 3), 6)
        Dim HOMO_RFC As String = Obj.Asegurado.Rfc.ToUpper.Substring(If(Obj.Asegurado.Rfc.Length = 13, 10, 9), 3)


        Dim ws As New CotizadorLatinoClient(Funciones.Bindings(Obj.Config.Latino.EndPointCot, General.TimeMaxCot), Funciones.EndPoint(Obj.Config.Latino.EndPointCot))
        Dim otraClase As New ObjLatino
        Dim Domicilio(0) As LatCotiza.Domicilio
        Domicilio(0) = New LatCotiza.Domicilio With {.Activo = True, .Calle = Obj.Asegurado.Direccion.Calle, .ClaveColonia = CInt(Obj.Asegurado.Direccion.CodColonia), .CodigoPostal = Obj.Asegurado.Direccion.CodigoPostal, .NumeroExterior = Obj.Asegurado.Direccion.NoExt, .NumeroInterior = Obj.Asegurado.Direccion.NoInt}
        Dim DatosCli As New LatCotiza.Cliente With {
        .ClaveCliente = "",
        .Nombre = If(Obj.Asegurado.TpoPersona = "F", Obj.Asegurado.Nombres, Obj.Asegurado.RazonSoc).ToUpper,
        .ApellidoPaterno = If(Obj.Asegurado.TpoPersona = "F", Obj.Asegurado.ApellidoPat, "").ToUpper,
        .ApellidoMaterno = If(Obj.Asegurado.TpoPersona = "F", Obj.Asegurado.ApellidoMat, "").ToUpper,
        .SIGLA_RFC = SIGLA_RFC,
        .FECHA_RFC = FECHA_RFC, .HOMO_RFC = HOMO_RFC
        }
        Try
            Dim r As LatCotiza.RespuestaObtenerCliente = ws.ObtenerClientes(New LatCotiza.DatosCliente With {.credenciales = otraClase.Credencial(Obj), .cliente = DatosCli})
            'Buscar Cliente
            For Each i In r.mensajes
                MSG = MSG & i
            Next

            ' On a clean lookup the first result matching all three RFC parts wins; with no match
            ' NumCliente stays Nothing, which EmisionLatino treats as an error.
            If MSG = "" Then
                Dim L1 As List(Of LatCotiza.Cliente) = r.Clientes.ToList
                If L1.Count <> 0 Then
                    L1 = (From p In L1 Where p.SIGLA_RFC = SIGLA_RFC And p.FECHA_RFC = FECHA_RFC And p.HOMO_RFC = HOMO_RFC).ToList

                End If
                If L1.Count <> 0 Then
                    NumCliente = L1(0).ClaveCliente

                End If
            End If

            DatosCli.FechaNacimiento = Format(Obj.Asegurado.FechaNacimiento, "dd/MM/yyyy")
            DatosCli.TipoPersona = If(Obj.Asegurado.TpoPersona = "F", 1, 2)
            DatosCli.domicilios = Domicilio

            Select Case MSG
                ' The empty case was already handled above and is listed so that it skips the add
                ' call.
                Case ""
                Case "NO SE ENCONTRO NINGUN RESULTADO"
                    MSG = ""
                    Dim Agr = ws.AgregarCliente(New LatCotiza.DatosCliente With {.credenciales = otraClase.Credencial(Obj), .cliente = DatosCli})
                    For Each i In Agr.Mensajes
                        MSG = MSG & i
                    Next
                    ' MSG is reset to the first message only, so the key is parsed from that
                    ' message rather than from the concatenation.
                    MSG = Agr.Mensajes(0)
                    If MSG.Contains(": ") Then
                        Dim CVE() = Split(MSG, ": ")
                        NumCliente = CVE(1).ToString
                    End If
            End Select

        Catch ex As Exception
            ' MSG keeps any service text, but EmisionLatino replaces it with its own message.
            Return Nothing
        Finally
            CierraCliente(ws)
        End Try

        Return NumCliente
    End Function

End Class
