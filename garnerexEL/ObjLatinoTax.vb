' Builds the request objects for a remote taxi insurance SOAP service (LatCotizaTax) from a
' PolizaVO: one for a quote and one for issuing a policy. CotizacionLatino turns the state code,
' plan type and payment form into service codes and adds a coverage array sized by plan.
' EmisionLatino first calls Cliente, which looks up or creates the insured by RFC, and then
' Domicilio, which looks up or adds that client's address using the client key. Both lookups log
' request and response XML, close their SOAP client in Finally, and report service text through
' the ByRef MSG string.
Imports System.ServiceModel
Imports System.Web.Services.Protocols
Imports garnerex.VO

Public Class ObjLatinoTax

    ''' <summary>
    ''' Fixed codes sent unchanged in every quote request: profile, user type, term, service and
    ''' vehicle type.
    ''' </summary>
    Private Const Perfil As Integer = 12
    Private Const TipoUsuario As String = "A"
    Private Const Vigencia As Integer = 12
    Private Const Servicio As Integer = 1
    Private Const TipoVehiculo As String = "AU"

    ''' <summary>
    ''' Maps a state code to a product key and fills pv with the sales point, e.g. "25" gives pv 271
    ''' and returns 4; "09" and "15" give the same pair. An unlisted code leaves pv as passed in (0
    ''' from CotizacionLatino) and returns the code itself as Integer, e.g. "07" gives 7; a
    ''' non-numeric code makes that conversion throw.
    ''' </summary>
    Function Producto(cve As String, ByRef pv As Integer) As Integer
        Select Case cve
            Case "09" 'Jalisco
                pv = 26
                cve = 1
            Case "15" 'Nuevo leon
                pv = 26
                cve = 1
            Case "18" 'Baja California
                pv = 241
                cve = 30
            Case "25" 'Puebla
                pv = 271
                cve = 4
            Case "30" 'Tamaulipas
                pv = 268
                cve = 5
            Case "22" 'Queretara
                pv = 295
                cve = 12
            Case "13"
                pv = 286
                cve = 20
        End Select
        Return cve
    End Function

    ''' <summary>
    ''' Returns the state code converted to Integer, e.g. "09" gives 9.
    ''' </summary>
    Function Estado(cve As String, mpio As String) As Integer
        Return cve
    End Function

    ''' <summary>
    ''' Package key by plan; any plan outside the three listed gets 0, the same as RCADM.
    ''' </summary>
    Function Paquete(Tipo As Enums.TipoPlan) As Integer
        Select Case Tipo
            Case Enums.TipoPlan.RCADM : Return 0
            Case Enums.TipoPlan.RCA : Return 1
            Case Enums.TipoPlan.RC : Return 2
            Case Else : Return 0
        End Select
    End Function

    ''' <summary>
    ''' Package type by plan: RCADM and RCA share 5, RC gets 32, and any other plan gets 0.
    ''' </summary>
    Function TipoPaquete(Tipo As Enums.TipoPlan) As Integer
        Select Case Tipo
            Case Enums.TipoPlan.RCADM : Return 5
            Case Enums.TipoPlan.RCA : Return 5
            Case Enums.TipoPlan.RC : Return 32
            Case Else : Return 0
        End Select
    End Function

    ''' <summary>
    ''' Contado returns 0 directly, and any other form reaches the final Return, which also yields
    ''' 0.
    ''' </summary>
    Function Pago(Forma As Enums.FormaPago) As Integer
        Select Case Forma
            Case Enums.FormaPago.Contado : Return 0
            Case Enums.FormaPago.Trimestral

        End Select
        Return 0 'anual
    End Function

#Region "Cotizar"

    ''' <summary>
    ''' Builds the quote request; coverage premiums go out as "0" on every entry.
    ''' </summary>
    Function CotizacionLatino(Obj As PolizaVO) As LatCotizaTax.DatosEntrada

        '' obtiene la clave de producto  
        Dim pv As Integer = 0
        ' pv is filled by Producto through ByRef and stays 0 for an unmapped state.
        Dim cveProducto = Producto(Obj.Asegurado.Direccion.CodEstado, pv)
        ' When the vehicle value is 0, invoice date is empty and invoice value 0; otherwise the
        ' date is one month before today as dd/MM/yyyy and the value is the vehicle value.
        Dim Parametros As New LatCotizaTax.DatosEntrada With {
                                                           .credencial = Credencial(Obj),
                                                           .ClaveProducto = cveProducto,
                                                           .ClaveTarifa = Obj.Config.Latino.TarifaTax,
                                                           .ClavePerfil = Perfil,
                                                           .ClavePuntoVenta = pv,
                                                           .TipoUsuario = TipoUsuario,
                                                           .ClaveEstado = Estado(Obj.Asegurado.Direccion.CodEstado, Obj.Asegurado.Direccion.CodMunicipio),
                                                           .ClavePaquete = Paquete(Obj.TipoPlan),
                                                           .ClaveTipoPaquete = TipoPaquete(Obj.TipoPlan),
                                                           .ClaveMarca = Obj.Vehiculo.Latino.Marca,
                                                           .Modelo = Obj.Vehiculo.Modelo,
                                                           .ClaveSubMarca = Obj.Vehiculo.Latino.SubMarca,
                                                           .ClaveTipoVehiculo = TipoVehiculo,
                                                           .ClaveVigencia = Vigencia,
                                                           .ClaveServicio = Servicio,
                                                           .ClaveVehiculo = Obj.Vehiculo.Latino.Clave,
                                                           .NumOcupantes = Obj.Vehiculo.Pasajeros,
                                                           .ClaveFormaPago = Pago(Obj.FormaPago),
                                                           .ClaveAgente = Obj.Config.Latino.Agente,
                                                           .FechaFactura = If(Obj.Vehiculo.Valor = 0, "", Format(Today.AddMonths(-1), "dd/MM/yyyy")),
                                                           .ValorFactura = If(Obj.Vehiculo.Valor = 0, 0, Obj.Vehiculo.Valor)
                                                           }


        'Coberturas
        Dim lCobertura(If(Obj.TipoPlan = Enums.TipoPlan.RCADM, 7, If(Obj.TipoPlan = Enums.TipoPlan.RCA, 6, 5))) As LatCotizaTax.CoberturaAmparada
        ' The array above has upper bound 7, 6 or 5, so 8, 7 or 6 slots. c counts the optional
        ' coverages placed first: RCADM adds DM and RT (c=2), RCA adds RT (c=1), other plans none
        ' (c=0). The six fixed coverages then fill c..c+5, ending exactly at the last slot in each
        ' case.
        Dim c As Integer = 0
        If Obj.TipoPlan = Enums.TipoPlan.RCADM Then
            ' Sum insured is the vehicle value, labelled "VALOR FACTURA", or 0 labelled "VALOR
            ' COMERCIAL" when no value is given; the deductible percent comes from General.pCobDM
            ' and its text adds "%".
            lCobertura(c) = New LatCotizaTax.CoberturaAmparada With {.Amparada = True, .Clave = "DM", .Descripcion = "DAÑOS MATERIALES", .SumaAsegurada = If(Obj.Vehiculo.Valor = 0, 0, Obj.Vehiculo.Valor), .DescripcionSumaAsegurada = "VALOR " & If(Obj.Vehiculo.Valor = 0, "COMERCIAL", "FACTURA"), .PorcentajeDeducible = General.pCobDM, .DescripcionDeducible = General.pCobDM & "%", .PrimaNeta = "0"}
            c += 1
        End If
        If Obj.TipoPlan = Enums.TipoPlan.RCADM OrElse Obj.TipoPlan = Enums.TipoPlan.RCA Then
            lCobertura(c) = New LatCotizaTax.CoberturaAmparada With {.Amparada = True, .Clave = "RT", .Descripcion = "ROBO TOTAL", .SumaAsegurada = If(Obj.Vehiculo.Valor = 0, 0, Obj.Vehiculo.Valor), .DescripcionSumaAsegurada = "VALOR " & If(Obj.Vehiculo.Valor = 0, "COMERCIAL", "FACTURA"), .PorcentajeDeducible = General.pCobRT, .DescripcionDeducible = General.pCobRT & "%", .PrimaNeta = "0"}
            c += 1
        End If
        ' These six coverages and their sums are the same for every plan; only their starting slot
        ' moves with c.
        lCobertura(c + 0) = New LatCotizaTax.CoberturaAmparada With {.Amparada = True, .Clave = "RC", .Descripcion = "RESPONSBILIDAD CIVIL", .SumaAsegurada = 4000000, .DescripcionSumaAsegurada = "4,000,000", .PorcentajeDeducible = 0, .DescripcionDeducible = "0", .PrimaNeta = "0"}
        lCobertura(c + 1) = New LatCotizaTax.CoberturaAmparada With {.Amparada = True, .Clave = "RCV", .Descripcion = "RESPONSABILIDAD CIVIL VIAJERO", .SumaAsegurada = 5000, .DescripcionSumaAsegurada = "5,000 UMA**", .PorcentajeDeducible = 0, .DescripcionDeducible = "0", .PrimaNeta = "0"}
        lCobertura(c + 2) = New LatCotizaTax.CoberturaAmparada With {.Amparada = True, .Clave = "GM", .Descripcion = "GASTOS MEDICOS", .SumaAsegurada = 50000, .DescripcionSumaAsegurada = "50,000", .PorcentajeDeducible = 0, .DescripcionDeducible = "0", .PrimaNeta = "0"}
        lCobertura(c + 3) = New LatCotizaTax.CoberturaAmparada With {.Amparada = True, .Clave = "DJ", .Descripcion = "ASISTENCIA LEGAL", .SumaAsegurada = 21000, .DescripcionSumaAsegurada = "AMPARADA", .PorcentajeDeducible = 0, .DescripcionDeducible = "0", .PrimaNeta = "0"}
        lCobertura(c + 4) = New LatCotizaTax.CoberturaAmparada With {.Amparada = True, .Clave = "AI", .Descripcion = "ASISTENCIA VIAL", .SumaAsegurada = 0, .DescripcionSumaAsegurada = "AMPARADA", .PorcentajeDeducible = 0, .DescripcionDeducible = "0", .PrimaNeta = "0"}
        lCobertura(c + 5) = New LatCotizaTax.CoberturaAmparada With {.Amparada = True, .Clave = "MA", .Descripcion = "ACCIDENTES AL CONDUCTOR", .SumaAsegurada = 100000, .DescripcionSumaAsegurada = "100,000", .PorcentajeDeducible = 0, .DescripcionDeducible = "0", .PrimaNeta = "0"}


        Parametros.coberturasAmparadas = lCobertura


        Return Parametros
    End Function
#End Region

#Region "Emitir"

    ''' <summary>
    ''' Returns Nothing with MSG "Error en el Cliente." when no client key is obtained; otherwise
    ''' returns the request with MSG holding whatever Domicilio left there.
    ''' </summary>
    Function EmisionLatino(Obj As PolizaVO, ByRef MSG As String) As LatCotizaTax.DatosEmitir
        '' obtiene el cliente
        Dim Cliente As String = Me.Cliente(Obj, MSG)
        ' Cliente returns Nothing on an exception, and in VB Nothing = "" is True, so that case
        ' also takes the error branch.
        If Not Cliente = "" Then
            ' Clearing MSG matters because Domicilio appends service messages to it and then
            ' matches the whole string against "" and the not-found text.
            MSG = ""
        Else
            MSG = "Error en el Cliente."
            Return Nothing
        End If
        ' Auto and Domicilio run while this object is initialised, so building it makes a second
        ' SOAP round trip; a failed address lookup leaves ClaveDomicilio as Nothing, and the
        ' object is returned either way.
        Dim Parametros As New LatCotizaTax.DatosEmitir With {.credencial = Credencial(Obj),
                                                          .IDCotizacionWCF = Obj.NoCotizacion,
                                                          .NumeroCotizacion = Obj.NoPrePoliza,
                                                          .VigenciaInicial = Format(Obj.FechaInicio, "dd/MM/yyyy"),
                                                          .VigenciaFinal = Format(Obj.FechaTermino, "dd/MM/yyyy"),
                                                          .datosAuto = Auto(Obj),
                                                          .ClaveCliente = Cliente,
                                                          .ClaveDomicilio = Domicilio(Obj, Cliente, MSG)
                                                          }
        Return Parametros
    End Function
#End Region

#Region "Utileria"
    ''' <summary>
    ''' Vehicle data for issuing; the driver name is the insured's RazonSoc and the control number
    ''' is sent blank.
    ''' </summary>
    Function Auto(Obj As PolizaVO) As LatCotizaTax.Auto
        Return New LatCotizaTax.Auto With {.AseguradoPoliza = "",
                                           .BeneficiarioPreferente = "",
                                           .NombreConductor = Obj.Asegurado.RazonSoc,
                                           .NumeroControlVehicular = "",
                                           .NumeroMotor = Obj.Vehiculo.Motor,
                                           .NumeroPlacas = Obj.Vehiculo.Placas,
                                           .NumeroSerie = Obj.Vehiculo.Serie,
                                           .SerieValida = True}
    End Function

    ''' <summary>
    ''' Credentials are read from the policy's config on each call and used by the quote, the issue
    ''' request and every SOAP call here.
    ''' </summary>
    Function Credencial(Obj As PolizaVO) As LatCotizaTax.Credenciales
        Return New LatCotizaTax.Credenciales With {.IdApp = Obj.Config.Latino.AppTax, .PassApp = Obj.Config.Latino.Token, .Usuario = Obj.Config.Latino.User, .Password = Obj.Config.Latino.Pass}
    End Function

    Function Domicilio(Obj As PolizaVO, NumCliente As String, ByRef MSG As String) As String
        'obtiene la sigla del RFC
        Dim rf As String = Obj.Asegurado.Rfc.ToUpper
        Dim SIGLA_RFC As String = rf.Substring(0, If(rf.Length = 13, 4, 3))
        Dim FECHA_RFC As String = rf.Substring(If(rf.Length = 13, 4, 3), 6)
        Dim HOMO_RFC As String = rf.Substring(If(rf.Length = 13, 10, 9), 3)
        ' Binding and endpoint both come from the configured tax endpoint; the client is closed in
        ' Finally on every path through the Try.
        Dim ConfClientSOAP As New LatCotizaTax.CotizadorTaxisClient(Funciones.Bindings(Obj.Config.Latino.EndPointTax, General.TimeMaxCot), Funciones.EndPoint(Obj.Config.Latino.EndPointTax))
        ' Second instance used only to call Credencial.
        Dim Con As New ObjLatinoTax
        Dim ListaDomicilio(0) As LatCotizaTax.Domicilio

        ' Single address built from the insured's address; CInt on the colony code runs outside
        ' the Try, so a non-numeric code throws to the caller.
        ListaDomicilio(0) = New LatCotizaTax.Domicilio With {
            .Activo = True,
            .Calle = Obj.Asegurado.Direccion.Calle,
            .ClaveColonia = CInt(Obj.Asegurado.Direccion.CodColonia),
            .CodigoPostal = Obj.Asegurado.Direccion.CodigoPostal,
            .NumeroExterior = Obj.Asegurado.Direccion.NoExt,
            .NumeroInterior = Obj.Asegurado.Direccion.NoInt
        }
        ' Only the client key is set, so the lookup searches addresses for that client.
        Dim datostLatino As New LatCotizaTax.Cliente With {
            .ClaveCliente = NumCliente
        }
        Try
            Dim xml As New Serializar
            ' Request and response are written as XML named with Obj.Code so each policy's calls
            ' can be matched.
            xml.GenXML(datostLatino, "DomicilioLatinoReq-" & Obj.Code)
            Dim Respuesta = ConfClientSOAP.ObtenerDomicilioCU(New LatCotizaTax.DatosCliente With {.credencial = Con.Credencial(Obj), .cliente = datostLatino})

            xml.GenXML(Respuesta, "DomicilioLatinoRes-" & Obj.Code)
            ' Messages are concatenated, so the exact-text cases below match only when the service
            ' returns that single message, or none.
            For Each men In Respuesta.mensajes
                MSG = MSG & men
            Next

            ' The address is attached after the lookup so that only the add call carries it.
            datostLatino.domicilios = ListaDomicilio
            Select Case MSG
                Case ""
                    ' With no messages, the first returned address key is used.
                    Return Respuesta.domicilios(0).ClaveDomicilio
                Case "NO SE ENCONTRO NINGUN RESULTADO"
                    MSG = ""
                    Dim Resul = ConfClientSOAP.AgregarDomicilioCU(New LatCotizaTax.DatosCliente With {.credencial = Con.Credencial(Obj), .cliente = datostLatino})
                    For Each men In Resul.mensajes
                        MSG = MSG & men
                    Next
                    ' The add response is read as "text: key", e.g. "X: 123" gives "123"; without
                    ' ": " the Select ends and the function returns Nothing with MSG holding the
                    ' service text.
                    If MSG.Contains(": ") Then
                        Dim contra = Split(MSG, ": ")
                        Return contra(1).ToString
                    End If
                Case Else
            End Select
        Catch ex As Exception
            ' MSG is replaced, not appended, so the caller sees only the exception text.
            MSG = ex.Message
            Return Nothing
        Finally
            CierraCliente(ConfClientSOAP)
        End Try
    End Function

    ''' <summary>
    ''' Returns the service key of the insured, creating the client when the search finds none;
    ''' returns Nothing when no matching client or key results.
    ''' </summary>
    Function Cliente(Obj As PolizaVO, ByRef MSG As String) As String
        'obtiene la sigla del RFC
        Dim rf As String = Obj.Asegurado.Rfc.ToUpper
        ' A 13-character RFC splits as prefix 0-3, date 4-9 and suffix 10-12; any other length
        ' uses 0-2, 3-8 and 9-11, and an RFC shorter than 12 makes Substring throw before the Try.
        Dim SIGLA_RFC As String = rf.Substring(0, If(rf.Length = 13, 4, 3))
        Dim FECHA_RFC As String = rf.Substring(If(rf.Length = 13, 4, 3), 6)
        Dim HOMO_RFC As String = rf.Substring(If(rf.Length = 13, 10, 9), 3)
        Dim ConfClientSOAP As New LatCotizaTax.CotizadorTaxisClient(Funciones.Bindings(Obj.Config.Latino.EndPointTax, General.TimeMaxCot), Funciones.EndPoint(Obj.Config.Latino.EndPointTax))
        Dim Con As New ObjLatinoTax
        Dim ListaDomicilio(0) As LatCotizaTax.Domicilio

        ListaDomicilio(0) = New LatCotizaTax.Domicilio With {
            .Activo = True,
            .Calle = Obj.Asegurado.Direccion.Calle,
            .ClaveColonia = CInt(Obj.Asegurado.Direccion.CodColonia),
            .CodigoPostal = Obj.Asegurado.Direccion.CodigoPostal,
            .NumeroExterior = Obj.Asegurado.Direccion.NoExt,
            .NumeroInterior = Obj.Asegurado.Direccion.NoInt
        }
        ' For TpoPersona "F" the given names and surnames are sent; otherwise RazonSoc is the name
        ' and surnames are empty. The key is empty so the search runs on name and RFC parts.
        Dim datostLatino As New LatCotizaTax.Cliente With {
            .ClaveCliente = "",
            .Nombre = If(Obj.Asegurado.TpoPersona = "F", Obj.Asegurado.Nombres, Obj.Asegurado.RazonSoc).ToUpper,
            .ApellidoPaterno = If(Obj.Asegurado.TpoPersona = "F", Obj.Asegurado.ApellidoPat, "").ToUpper,
            .ApellidoMaterno = If(Obj.Asegurado.TpoPersona = "F", Obj.Asegurado.ApellidoMat, "").ToUpper,
            .SIGLA_RFC = SIGLA_RFC,
            .FECHA_RFC = FECHA_RFC,
            .HOMO_RFC = HOMO_RFC
        }

        Try

            Dim xml As New Serializar
            xml.GenXML(datostLatino, "ClienteLatinoReq-" & Obj.Code)
            Dim Respuesta = ConfClientSOAP.ObtenerClientes(New LatCotizaTax.DatosCliente With {.credencial = Con.Credencial(Obj), .cliente = datostLatino})
            xml.GenXML(Respuesta, "ClienteLatinoRes-" & Obj.Code)
            For Each men In Respuesta.Mensajes
                MSG = MSG & men
            Next
            Select Case MSG
                Case ""
                    Dim x = Respuesta.Clientes.ToList
                    ' Only clients whose three RFC parts all equal the insured's count; with no
                    ' match the Select ends and Nothing is returned.
                    If x.Count <> 0 Then x = x.Where(Function(p) p.SIGLA_RFC = SIGLA_RFC And p.FECHA_RFC = FECHA_RFC And p.HOMO_RFC = HOMO_RFC).ToList
                    If x.Count <> 0 Then Return x.Item(0).ClaveCliente
                ' Birth date, person type (1 for "F", else 2) and address are added only here, for
                ' the create call.
                Case "NO SE ENCONTRO NINGUN RESULTADO"
                    '' inserta el cliente
                    datostLatino.FechaNacimiento = Format(Obj.Asegurado.FechaNacimiento, "dd/MM/yyyy")
                    datostLatino.TipoPersona = If(Obj.Asegurado.TpoPersona = "F", 1, 2)
                    datostLatino.domicilios = ListaDomicilio
                    MSG = ""
                    Dim Resul = ConfClientSOAP.AgregarCliente(New LatCotizaTax.DatosCliente With {.credencial = Con.Credencial(Obj), .cliente = datostLatino})
                    For Each men In Resul.Mensajes
                        MSG = MSG & men
                    Next
                    ' MSG is overwritten with the first message alone, so the new key is parsed
                    ' from it, e.g. "X: 4567" gives "4567".
                    MSG = Resul.Mensajes(0)
                    If MSG.Contains(": ") Then
                        Dim contra = Split(MSG, ": ")
                        Return contra(1).ToString
                    End If
                Case Else
            End Select
        Catch ex As Exception
            ' MSG is not set here; EmisionLatino then reports its own client error.
            Return Nothing
        Finally
            CierraCliente(ConfClientSOAP)
        End Try

    End Function

#End Region

End Class
