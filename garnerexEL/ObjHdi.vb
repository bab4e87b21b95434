' Turns a PolizaVO into request objects for the hdCotiza auto quoting service and sends the quote
' and vehicle-type calls. CotizacionHdi and CotizacionHdi2 build their requests from helpers such
' as Vehiculos, Paquetes and PaqCoberturas, write the request to XML through Serializar, then call
' the service. EmisionHdi, EmisionHdi2 and EmisionHdiCob only assemble issue requests and hand
' them back to the caller. Vehiculos calls the service itself through TipoVehiculo, so any builder
' that uses it makes a network call. Package ids and coverage lists depend on TipoPlan, the
' vehicle type and the shared General settings.
Imports System.ServiceModel
Imports System.Web.Script.Serialization
Imports garnerex.EL.hdCotiza
Imports garnerex.VO
Public Class ObjHdi
    ''' <summary>
    ''' Selects which of the three coverage lists of a PaqueteCoberturas Coberturas fills: 0 gives
    ''' the mandatory list, 1 the mandatory-optional list and 2 the optional list.
    ''' </summary>
    Enum TipoCobertura
        Obligatoria = 0
        ObligatoriaOpc = 1
        Opcional = 2
    End Enum
    ''' <summary>
    ''' An empty code becomes "01". Any other code goes through CInt and back to String, so leading
    ''' zeros are dropped: "007" gives "7". Text that is not numeric makes CInt throw
    ''' InvalidCastException.
    ''' </summary>
    Function Ciudad(ByVal Cod As String) As String
        If Cod = "" Then
            Cod = "01"
        Else
            Cod = (CInt(Cod))
        End If
        Return Cod
    End Function
    ''' <summary>
    ''' Gathers the payment id, vehicle data, package list and person type, picks the insured-sum
    ''' type, logs two request parts, then calls ObtenerPaquetesExpress and returns its answer.
    ''' Vehiculos has already made one service call before the quote call.
    ''' </summary>
    Function CotizacionHdi(ObjPoliza As PolizaVO) As hdCotiza.InformacionPaquetesExpress
        Dim FormaPago As Integer = FPago(ObjPoliza.FormaPago)
        Dim ObjComplemento As hdCotiza.CaracteristicasVehiculo = Vehiculos(ObjPoliza)
        Dim ObjPaquetes As hdCotiza.PaquetesTarificarExpress = Paquetes(ObjPoliza)
        Dim TipoPersona As String = Persona(ObjPoliza.Asegurado.TpoPersona)
        ' The insured-sum type defaults to 4452 and becomes 5012 when General.CobSA is 10. A
        ' Comercial sum overrides both with 4454 and sends the vehicle value as the amount;
        ' otherwise the amount stays 0. Unlike DatCotizacion, there is no CoberturasAdicionales
        ' reset here.
        Dim SumaAsegurada As Integer = 4452
        Dim SumAsg As Integer = 0
        If General.CobSA = 10 Then SumaAsegurada = 5012
        If ObjPoliza.SumaAsegurada = Enums.SumaAsegurada.Comercial Then
            SumaAsegurada = 4454
            SumAsg = ObjPoliza.Vehiculo.Valor
        End If

        Dim Result As hdCotiza.InformacionPaquetesExpress
        Dim Comentario As String = ""

        Dim ws As hdCotiza.PublicServicesAutosContractClient
        ' The literal endpoint "Config?wsdl" selects the parameterless constructor, which reads
        ' binding and address from the application configuration, and only this branch sets user
        ' name and password. Any other value is turned into a binding with the General.TimeMaxCot
        ' timeout and an address by Funciones.
        If ObjPoliza.Config.Hdi.EndPoint = "Config?wsdl" Then
            ws = New hdCotiza.PublicServicesAutosContractClient()
            ws.ClientCredentials.UserName.UserName = ObjPoliza.Config.Hdi.User
            ws.ClientCredentials.UserName.Password = ObjPoliza.Config.Hdi.Pass
        Else
            ws = New hdCotiza.PublicServicesAutosContractClient(Funciones.Bindings(ObjPoliza.Config.Hdi.EndPoint, General.TimeMaxCot), Funciones.EndPoint(ObjPoliza.Config.Hdi.EndPoint))
        End If
        ' Both request parts are written out before the call, named with the policy code, so they
        ' exist even when the call fails.
        Dim Zx As New garnerex.EL.Serializar
        Zx.GenXML(ObjPaquetes, "CotizacionHdiSalp-" & ObjPoliza.Code)
        Zx.GenXML(ObjComplemento, "CotizacionHdiSalv-" & ObjPoliza.Code)

        ' On success the channel is closed. On any failure it is aborted rather than closed,
        ' because Close on a faulted channel throws, and the original exception is rethrown to the
        ' caller.
        Try
            Result = ws.ObtenerPaquetesExpress(SumaAsegurada, ObjPoliza.Config.Hdi.Agencia, Nothing, SumAsg, TipoPersona, Ciudad(ObjPoliza.Asegurado.Direccion.CodCiudad), ObjComplemento, ObjPoliza.Asegurado.Direccion.CodEstado, FormaPago, ObjPaquetes, ObjPoliza.Config.Hdi.User)
            ws.Close()
        Catch
            ws.Abort()
            Throw
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Builds one package whose id comes from Paquete. It has a single deductible condition from
    ''' General.CobDM and General.CobRT and a single configuration holding the user, the validity
    ''' dates as yyyy-MM-dd and the discount.
    ''' </summary>
    Function Paquetes(Obj As PolizaVO) As hdCotiza.PaquetesTarificarExpress
        Dim Res As New hdCotiza.PaquetesTarificarExpress
        Dim Config As New hdCotiza.ConfiguracionPaquete
        Config.UsuarioCotiza = Obj.Config.Hdi.User
        Config.InicioVigencia = Format(Obj.FechaInicio, "yyyy-MM-dd")
        Config.FinVigencia = Format(Obj.FechaTermino, "yyyy-MM-dd")
        Config.Descuento = Obj.Config.Hdi.Descuento
        Dim PT As New hdCotiza.PaqueteTarificarExpress
        PT.IdPaquete = Paquete(Obj.TipoPlan, Obj.Vehiculo.Hdi.Tipo)
        PT.ListaCondiciones = New hdCotiza.ListaCondicionesTarificar
        PT.ListaCondiciones.Add(New hdCotiza.CondicionesTarificar With {.DeducibleDM = General.CobDM, .DeducibleRT = General.CobRT})
        PT.ListaConfiguraciones = New hdCotiza.ListaConfiguracionesPaquete
        PT.ListaConfiguraciones.Add(Config)
        Res.Add(PT)
        Return Res
    End Function
    ''' <summary>
    ''' Wraps one DatCotizacion in a single-quote issue request; nothing is sent.
    ''' </summary>
    Function EmisionHdi2(ObjPoliza As PolizaVO) As hdCotiza.EmitirCotizacionRequest
        Dim ReqT As New hdCotiza.EmitirCotizacionRequest()
        ReqT.datosCotizacion = DatCotizacion(ObjPoliza)
        ReqT.usuario = ObjPoliza.Config.Hdi.User
        Return ReqT
    End Function
    ''' <summary>
    ''' Puts vehicle data at request level plus a one-item list of DatCotizacion. Vehiculos runs
    ''' here and again inside DatCotizacion, so building this request calls ObtenerTipoVehiculo
    ''' twice.
    ''' </summary>
    Function EmisionHdi(ObjPoliza As PolizaVO) As hdCotiza.EmitirMultiCotizacionRequest
        Dim ReqT As New hdCotiza.EmitirMultiCotizacionRequest()
        ReqT.caracteristicasVehiculo = Vehiculos(ObjPoliza)
        ReqT.listaDatosCotizacion = ListDatCotizacion(ObjPoliza)
        ReqT.usuario = ObjPoliza.Config.Hdi.User
        Return ReqT
    End Function
    Function ListDatCotizacion(ObjPoliza As PolizaVO) As hdCotiza.ListaDatosCotizacion
        Dim ListDat As New hdCotiza.ListaDatosCotizacion
        ListDat.Add(DatCotizacion(ObjPoliza))
        Return ListDat
    End Function
    ''' <summary>
    ''' Assembles the quote data used by both issue requests from Cliente, Vehiculos, PaqEmitir, the
    ''' payment block and the broker invoice date.
    ''' </summary>
    Function DatCotizacion(ObjPoliza As PolizaVO) As hdCotiza.DatosCotizacion
        Dim SumaAsegurada As Integer = 4452
        Dim SumAsg As Integer = 0
        If General.CobSA = 10 Then SumaAsegurada = 5012
        If ObjPoliza.SumaAsegurada = Enums.SumaAsegurada.Comercial Then
            SumaAsegurada = 4454
            SumAsg = ObjPoliza.Vehiculo.Valor
        End If
        ' For the CoberturasAdicionales plan the 5012 type falls back to 4452. For example, CobSA
        ' = 10 with a non-Comercial sum gives 5012 above, then 4452 here. A Comercial 4454 is left
        ' as it is.
        If ObjPoliza.TipoPlan = Enums.TipoPlan.CoberturasAdicionales Then If SumaAsegurada = 5012 Then SumaAsegurada = 4452
        ' The collection channel is 4 unless ModoPago is Menual, which gives 1; Menual also leaves
        ' InformacionPago unset below.
        Dim Conducto As Integer = 4
        If ObjPoliza.ModoPago = Enums.ModoPago.Menual Then Conducto = 1
        Dim DC As New hdCotiza.DatosCotizacion
        DC.Cliente = Cliente(ObjPoliza)
        DC.fechaInicioVigencia = Format(ObjPoliza.FechaInicio, "yyyy-MM-dd")
        DC.idFormaPago = FPago(ObjPoliza.FormaPago)
        DC.idConductoCobro = Conducto
        ' State and city ids are sent as 0 here, whereas EmisionHdiCob and the quote calls send
        ' the insured's address codes.
        DC.idEstado = 0
        DC.idCiudad = 0
        DC.CaracteristicasVehiculo = Vehiculos(ObjPoliza)
        DC.PaqueteEmitir = PaqEmitir(ObjPoliza)
        DC.IDTipoSumaAsegurada = SumaAsegurada
        DC.SumaAsegurada = SumAsg
        DC.InformacionAdicionalCorredor = New hdCotiza.InformacionAdicionalCorredor
        DC.InformacionAdicionalCorredor.FechaEmisionFactura = Format(ObjPoliza.FechaEmision, "yyyy-MM-dd")
        If ObjPoliza.ModoPago <> Enums.ModoPago.Menual Then
            DC.InformacionPago = InfoPago(ObjPoliza)
        End If
        ' Coverage detail, for PaqueteEmitir's package, is only sent when General.Hdiv is not 1.
        If General.Hdiv <> 1 Then DC.PaqueteCoberturas = PaqCoberturas(ObjPoliza, DC.PaqueteEmitir.IdPaquete)

        Return DC
    End Function
    ''' <summary>
    ''' Uses the same insured-sum rule as DatCotizacion but takes VehiculosBase, so no vehicle-type
    ''' call is made. It always sends collection channel 4 and card data whatever ModoPago is, and
    ''' takes state and city from the insured's address.
    ''' </summary>
    Function EmisionHdiCob(ObjPoliza As PolizaVO) As hdCotiza.DatosCotizacionExpress
        Dim SumaAsegurada As Integer = 4452
        Dim SumAsg As Integer = 0
        If General.CobSA = 10 Then SumaAsegurada = 5012
        If ObjPoliza.SumaAsegurada = Enums.SumaAsegurada.Comercial Then
            SumaAsegurada = 4454
            SumAsg = ObjPoliza.Vehiculo.Valor
        End If
        If ObjPoliza.TipoPlan = Enums.TipoPlan.CoberturasAdicionales Then If SumaAsegurada = 5012 Then SumaAsegurada = 4452
        Dim Res As New hdCotiza.DatosCotizacionExpress
        Res.idEstadoCirculacion = ObjPoliza.Asegurado.Direccion.CodEstado
        Res.idFormaPago = FPago(ObjPoliza.FormaPago)
        Res.idTipoSumaAsegurada = SumaAsegurada
        Res.sumaAsegurada = SumAsg
        Res.idConductoCobro = 4
        Res.Vehiculo = VehiculosBase(ObjPoliza)
        Res.PaqueteEmitir = PaquetesEmitir(ObjPoliza)
        Res.Cliente = Cliente(ObjPoliza)
        Res.Descuento = ObjPoliza.Config.Hdi.Descuento
        Res.InformacionAdicionalBroker = InfoAdd(ObjPoliza)
        Res.InformacionPago = InfoPago(ObjPoliza)
        Res.idCiudadCirculacion = Ciudad(ObjPoliza.Asegurado.Direccion.CodCiudad)
        Return Res
    End Function
    ''' <summary>
    ''' Every payment field starts as "0". Only when SeleccionaRec loads at least one row into Rx
    ''' for the policy code are expiry, bank, security code, holder and card number copied from it.
    ''' Card type is 0 in every case.
    ''' </summary>
    Function InfoPago(Obj As PolizaVO) As hdCotiza.InformacionPago
        Dim Result As New hdCotiza.InformacionPago
        Result.idTipoTarjeta = 0
        Dim Vencimiento As String = 0
        Dim idBanco As String = "0"
        Dim CVS As String = "0"
        Dim Titular As String = "0"
        Dim NoTarjeta As String = "0"

        Dim Rx As New ObjRecibo
        PolizaAuto.Instancia.SeleccionaRec(Obj.Code, Rx, "", 0)
        If Rx.Count <> 0 Then
            Vencimiento = Rx._Vencimiento
            idBanco = Rx._CodBanco
            CVS = Rx._CodSeguridad
            Titular = Rx._Titular
            NoTarjeta = Rx._NoTarjeta
        End If

        Result.idBanco = idBanco
        Result.idTipoTarjeta = 0
        Result.numCuentaHabiente = NoTarjeta
        Result.nombreTitularTarjeta = Titular
        Result.numVencimientoTarjeta = Vencimiento 'obligatorio el digito verificador
        Result.numCodigoSeguridad = CVS
        Return Result
    End Function
    ''' <summary>
    ''' Builds the vehicle data for EmisionHdiCob from the policy alone, without a service call. It
    ''' uses fixed use 0, tonnage 3883, General.Servicio6 as service and trailer id 4603 with the
    ''' insured's postal code. CInt on Vehiculo.Modelo throws if the model is not numeric.
    ''' </summary>
    Function VehiculosBase(Obj As PolizaVO) As hdCotiza.CaracteristicasBaseVehiculo
        Dim Result As New hdCotiza.CaracteristicasBaseVehiculo
        Result.idVehiculo = Obj.Vehiculo.Hdi.Clave
        Result.idModelo = CInt(Obj.Vehiculo.Modelo)
        Result.idUso = 0 'uso particular
        Result.idTonelaje = 3883
        Result.idServicio = General.Servicio6
        Result.numeroSerie = Obj.Vehiculo.Serie
        Result.placas = Obj.Vehiculo.Placas
        Result.numeroMotor = Obj.Vehiculo.Motor
        Dim DA As New hdCotiza.DatosAdicionalesGLM
        DA.CPCirculacion = Obj.Asegurado.Direccion.CodigoPostal
        DA.idRemolque = 4603
        Result.DatosAdicionales = DA

        ' The driver block is attached only when the insured has given names; with an empty
        ' Nombres it stays unset.
        If Obj.Asegurado.Nombres <> "" Then
            Result.Conductor = Conductor(Obj)
        End If
        Return Result
    End Function
    ''' <summary>
    ''' Carries the same package id and deductibles as PaqEmitir, but as one condition and one
    ''' configuration set directly instead of lists. It has no user or discount; EmisionHdiCob sends
    ''' the discount separately as Descuento.
    ''' </summary>
    Function PaquetesEmitir(Obj As PolizaVO) As hdCotiza.PaqueteTarificarExpressBroker
        Dim Res As New hdCotiza.PaqueteTarificarExpressBroker
        Res.idPaquete = Paquete(Obj.TipoPlan, Obj.Vehiculo.Hdi.Tipo)
        Res.condiciones = New hdCotiza.CondicionesTarificar
        Res.condiciones.DeducibleDM = General.CobDM
        Res.condiciones.DeducibleRT = General.CobRT
        Res.configuracion = New hdCotiza.ConfiguracionPaqueteBroker
        Res.configuracion.InicioVigencia = Format(Obj.FechaInicio, "yyyy-MM-dd")
        Res.configuracion.FinVigencia = Format(Obj.FechaTermino, "yyyy-MM-dd")
        Return Res
    End Function

    ''' <summary>
    ''' Holds the invoice issue date as yyyy-MM-dd and the configured agency.
    ''' </summary>
    Function InfoAdd(Obj As PolizaVO) As hdCotiza.InformacionAdicionalCorredor
        Dim Res As New hdCotiza.InformacionAdicionalCorredor
        Res.FechaEmisionFactura = Format(Obj.FechaEmision, "yyyy-MM-dd")
        Res.IdAgencia = Obj.Config.Hdi.Agencia
        Return Res
    End Function
    ''' <summary>
    ''' Looks up the vehicle type for Vehiculo.Hdi.Clave through ObtenerTipoVehiculo and writes the
    ''' details to the ByRef arguments. Returns "" on success and the exception message on failure.
    ''' After a failure the arguments keep the caller's values, or whatever was already assigned
    ''' before the failing step.
    ''' </summary>
    Function TipoVehiculo(ObjPoliza As PolizaVO, ByRef VehiculoID As String, ByRef MarcaID As Integer, ByRef Modelo As String, ByRef Version As String, ByRef TransmisionID As Integer, ByRef Tipo As Integer) As String

        Dim Result As String = ""

        Dim ws As hdCotiza.PublicServicesAutosContractClient
        If ObjPoliza.Config.Hdi.EndPoint = "Config?wsdl" Then
            ws = New hdCotiza.PublicServicesAutosContractClient()
            ws.ClientCredentials.UserName.UserName = ObjPoliza.Config.Hdi.User
            ws.ClientCredentials.UserName.Password = ObjPoliza.Config.Hdi.Pass
        Else
            ws = New hdCotiza.PublicServicesAutosContractClient(Funciones.Bindings(ObjPoliza.Config.Hdi.EndPoint, General.TimeMaxCot), Funciones.EndPoint(ObjPoliza.Config.Hdi.EndPoint))
        End If
        Try
            Dim req As New hdCotiza.TipoVehiculoDC With {.IdVehiculo = ObjPoliza.Vehiculo.Hdi.Clave}
            Dim ObjTipo As hdCotiza.DatosTipoVehiculo
            ' A failure in the call, in copying ObjTipo or in Close is caught, so no exception
            ' from these steps reaches the caller.
            ObjTipo = ws.ObtenerTipoVehiculo(req)
            VehiculoID = ObjTipo.CamCatalogoFabricante
            MarcaID = ObjTipo.TabMarca
            Modelo = ObjTipo.CamDescripcionTipo
            Version = ObjTipo.CamVersion
            TransmisionID = ObjTipo.TabTipoTransmision
            Tipo = ObjTipo.TabTipoVehiculo
            ws.Close()
        Catch ex As Exception
            ws.Abort()
            Result = ex.Message
        End Try

        Return Result
    End Function
    ''' <summary>
    ''' Seeds the lookup arguments with the policy's key and brand. If TipoVehiculo fails, those
    ''' stay, model and version stay "" and transmission and type stay 0; the returned text is
    ''' ignored here. On success the service's CamCatalogoFabricante replaces the key, and
    ''' CamDescripcionTipo is sent as idTipo.
    ''' </summary>
    Function Vehiculos(Obj As PolizaVO) As hdCotiza.CaracteristicasVehiculo
        Dim vehICVE As String = Obj.Vehiculo.Hdi.Clave
        Dim vehMarcaId As Integer = Obj.Vehiculo.Hdi.Marca
        Dim vehModelo As String = ""
        Dim vehVersion As String = ""
        Dim vehTransmisionID As Integer = 0
        Dim vehTipo As Integer = 0
        TipoVehiculo(Obj, vehICVE, vehMarcaId, vehModelo, vehVersion, vehTransmisionID, vehTipo)

        Dim Result As New hdCotiza.CaracteristicasVehiculo
        Result.idVehiculo = vehICVE
        Result.idMarca = vehMarcaId
        Result.idModelo = CInt(Obj.Vehiculo.Modelo)
        Result.numeroMotor = Obj.Vehiculo.Motor
        Result.placas = Obj.Vehiculo.Placas
        Result.numeroSerie = Obj.Vehiculo.Serie
        ' Zone, tonnage, service and passengers are sent as 0 here, while VehiculosBase sends
        ' fixed tonnage and General.Servicio6.
        Result.idZonaCirculacion = 0
        Result.idTonelaje = 0
        Result.idServicio = 0
        Result.idTipo = vehModelo
        Result.idVersion = vehVersion
        Result.idTransmision = vehTransmisionID
        Result.idUso = 0 'Particular
        Result.tipoVehiculo = vehTipo
        Result.pasajeros = 0
        If Obj.Asegurado.Nombres <> "" Then Result.Conductor = Conductor(Obj)

        Result.DatosAdicionales = New hdCotiza.DatosAdicionalesGLM With {
            .CPCirculacion = Obj.Asegurado.Direccion.CodigoPostal,
            .idRemolque = 4603
            }

        Return Result
    End Function

    ''' <summary>
    ''' For a TpoPersona of "M" the business name goes into PrimerNombre instead of the given names,
    ''' and the surnames are still copied. Marital status comes from EdoCivil, occupation is fixed
    ''' at 96 and a garage is always declared.
    ''' </summary>
    Function Conductor(ObjPoliza As PolizaVO) As hdCotiza.DatosConductor
        Dim Nombre As String = ObjPoliza.Asegurado.Nombres
        If ObjPoliza.Asegurado.TpoPersona = "M" Then Nombre = ObjPoliza.Asegurado.RazonSoc
        Dim Result As New hdCotiza.DatosConductor
        Result.ApellidoPaterno = ObjPoliza.Asegurado.ApellidoPat
        Result.ApellidoMaterno = ObjPoliza.Asegurado.ApellidoMat
        Result.Nombres = New hdCotiza.NombresConducor With {.PrimerNombre = Nombre}
        Result.FechaDeNacimiento = Format(ObjPoliza.Asegurado.FechaNacimiento, "yyyy-MM-dd")
        Result.RFC = ObjPoliza.Asegurado.Rfc
        Result.Sexo = Sexo(ObjPoliza.Asegurado.Genero)
        Result.EstadoCivil = EdoCivil()
        Result.Ocupacion = 96
        Result.CuentaConCochera = True

        Return Result
    End Function
    ''' <summary>
    ''' Client data comes from the contracting party, not the insured. Type "M" gets the business
    ''' name as first name and a fixed giroActividad; any other type gets a fixed ocupacion code
    ''' instead, so exactly one of the two is set.
    ''' </summary>
    Function Cliente(Obj As PolizaVO) As hdCotiza.Cliente
        Dim Nombre As String = Obj.Contratante.Nombres
        If Obj.Contratante.TpoPersona = "M" Then Nombre = Obj.Contratante.RazonSoc
        Dim Result As New hdCotiza.Cliente
        Result.actividadPolitica = False
        Result.apellidoMaterno = Obj.Contratante.ApellidoMat
        Result.apellidoPaterno = Obj.Contratante.ApellidoPat

        Result.curp = ""
        Result.entidadGubernamental = 0 '0 persona privada
        Result.estadoCivil = EdoCivil()
        Result.fechaNacimiento = Format(Obj.Contratante.FechaNacimiento, "yyyy-MM-dd")
        If Obj.Contratante.TpoPersona = "M" Then
            Result.giroActividad = 24714
        Else
            Result.ocupacion = "9BJG"
        End If
        Result.primerNombre = Nombre
        Result.rfc = Obj.Contratante.Rfc
        Result.sexo = Sexo(Obj.Contratante.Genero)
        Dim Dir As New hdCotiza.Direccion
        Dir.calle = Obj.Contratante.Direccion.Calle
        Dir.ciudad = Obj.Contratante.Direccion.CveCiudad
        Dir.codigoPostal = Obj.Contratante.Direccion.CodigoPostal
        Dir.colonia = Obj.Contratante.Direccion.Colonia
        Dir.correoElectronico = Obj.Contratante.Correo 'OBLIGATORIO *
        Dir.estado = Obj.Contratante.Direccion.CodEstado
        Dir.fax = ""
        ' The nationality text is resolved by Funciones.DescNacionalidad for this insurer's enum
        ' value.
        Dir.nacionalidad = Funciones.DescNacionalidad(Enums.Aseguradora.HDI, Obj.Contratante.Adicionales.Nacionalidad)
        Dir.observaciones = ""
        Dir.pais = "00007" 'México
        ' Area code and number are joined with no separator: "55" and "12345678" give
        ' "5512345678".
        Dir.telefonoCasa = Obj.Contratante.Direccion.Lada & Obj.Contratante.Direccion.Telefono
        Dir.numeroExterior = Obj.Contratante.Direccion.NoExt
        Dir.numeroInterior = Obj.Contratante.Direccion.NoInt

        Result.Direccion = Dir
        Result.FolioMercantil = Obj.Contratante.Adicionales.FolioMercantil
        Result.idTipoPersona = Persona(Obj.Contratante.TpoPersona)
        Return Result
    End Function

    ''' <summary>
    ''' Has the same shape as Paquetes, with lists holding one condition and one configuration. It
    ''' also sets EsCotizacionDiasPorMes to False and formats dates with ToString rather than
    ''' Format; both produce yyyy-MM-dd.
    ''' </summary>
    Function PaqEmitir(Obj As PolizaVO) As hdCotiza.PaqueteTarificarExpress
        Dim Result As New hdCotiza.PaqueteTarificarExpress
        Result.IdPaquete = Paquete(Obj.TipoPlan, Obj.Vehiculo.Hdi.Tipo)
        Dim LCT As New hdCotiza.CondicionesTarificar
        LCT.DeducibleDM = General.CobDM
        LCT.DeducibleRT = General.CobRT
        Result.ListaCondiciones = New hdCotiza.ListaCondicionesTarificar
        Result.ListaCondiciones.Add(LCT)
        Dim CPE As New hdCotiza.ConfiguracionPaquete
        With Obj
            CPE.UsuarioCotiza = .Config.Hdi.User
            CPE.InicioVigencia = .FechaInicio.ToString("yyyy-MM-dd")
            CPE.FinVigencia = .FechaTermino.ToString("yyyy-MM-dd")
            CPE.EsCotizacionDiasPorMes = False
            CPE.Descuento = .Config.Hdi.Descuento
        End With
        Result.ListaConfiguraciones = New hdCotiza.ListaConfiguracionesPaquete
        Result.ListaConfiguraciones.Add(CPE)
        Return Result
    End Function

    ''' <summary>
    ''' Maps the payment frequency to the id held in General; a frequency not listed returns 0.
    ''' </summary>
    Function FPago(Forma As Enums.FormaPago) As Integer
        Dim Result As Integer = 0
        Select Case Forma
            Case Enums.FormaPago.Anual
                Result = General.Anual6 'formaPagoId.contado6
            Case Enums.FormaPago.Semestral
                Result = General.Semestral6 'formaPagoId.semestral
            Case Enums.FormaPago.Trimestral
                Result = General.Trimestral6 'formaPagoId.trimestral
            Case Enums.FormaPago.Mensual
                Result = General.Mensual6 'formaPagoId.mensual
        End Select
        Return Result
    End Function

    ''' <summary>
    ''' The first branch runs when the first four characters of General.Config are "ANCA", "CAEM" or
    ''' "WILL", since Left("WILLI",4) is "WILL". For example, "WILLI..." with type 4579 and Amplia
    ''' gives 19, while any other config with the same inputs gives 814.
    ''' exceso_Responsabilidad_Civil_por_Muerte and any plan not listed give 0.
    ''' </summary>
    Function Paquete(Tipo As Enums.TipoPlan, tipoVehiculo As Integer) As Integer
        Dim Result As Integer
        Dim ConfigE As String = Left(General.Config, 4)
        If Not (ConfigE <> Left("ANCA", 4) AndAlso ConfigE <> Left("CAEM", 4)) OrElse ConfigE = Left("WILLI", 4) Then
            If tipoVehiculo = 4579 Then 'Autos Residentes
                Select Case Tipo
                    Case Enums.TipoPlan.Amplia
                        Result = 19
                    Case Enums.TipoPlan.Limitada
                        Result = 21
                    Case Enums.TipoPlan.exceso_Responsabilidad_Civil_por_Muerte
                        Result = 0
                    Case Enums.TipoPlan.CoberturasAdicionales
                        Result = 22
                End Select
            Else
                Select Case Tipo
                    Case Enums.TipoPlan.Amplia
                        Result = 23
                    Case Enums.TipoPlan.Limitada
                        Result = 24
                    Case Enums.TipoPlan.exceso_Responsabilidad_Civil_por_Muerte
                        Result = 0
                    Case Enums.TipoPlan.CoberturasAdicionales
                        Result = 25
                End Select
            End If
        Else
            If tipoVehiculo = 4579 Then 'Autos Residentes
                Select Case Tipo
                    Case Enums.TipoPlan.Amplia
                        Result = 814
                    Case Enums.TipoPlan.Limitada
                        Result = 815
                    Case Enums.TipoPlan.exceso_Responsabilidad_Civil_por_Muerte
                        Result = 0
                    Case Enums.TipoPlan.CoberturasAdicionales
                        Result = 816
                End Select
            Else
                Select Case Tipo
                    Case Enums.TipoPlan.Amplia
                        Result = 817
                    Case Enums.TipoPlan.Limitada
                        Result = 818
                    Case Enums.TipoPlan.exceso_Responsabilidad_Civil_por_Muerte
                        Result = 0
                    Case Enums.TipoPlan.CoberturasAdicionales
                        Result = 819
                End Select
            End If
        End If

        Return Result
    End Function
    ''' <summary>
    ''' "M" gives "02"; "F", an empty value or any other value gives "00".
    ''' </summary>
    Function Persona(Tipo As String) As String
        Select Case Tipo
            Case "F"
                Tipo = "00"
            Case "M"
                Tipo = "02"
            Case Else
                Tipo = "00"
        End Select
        Return Tipo
    End Function
    ''' <summary>
    ''' "H" gives 1, "M" gives 2 and anything else gives 0.
    ''' </summary>
    Function Sexo(Genero As String) As Integer
        Dim Result As Integer = 0
        Select Case Genero
            Case "H"
                Result = 1
            Case "M"
                Result = 2
        End Select
        Return Result
    End Function
    ''' <summary>
    ''' Used by Cliente and Conductor; it takes no input, so every request carries the same value.
    ''' </summary>
    Function EdoCivil() As String
        Return "S" 'soltero
    End Function
    ''' <summary>
    ''' Builds an ObtenerPaquetesRequest with the same insured-sum rule as DatCotizacion,
    ''' IvaPorcentaje 16, validity dates, vehicle data and payment id. It asks only for the chosen
    ''' plan's package together with its coverage detail, logs the request and calls
    ''' ObtenerPaquetes.
    ''' </summary>
    Function CotizacionHdi2(ObjPoliza As PolizaVO) As hdCotiza.InformacionPaquetes
        '-----------Parametros--------------
        Dim SumaAsegurada As Integer = 4452
        Dim SumAsg As Integer = 0
        If General.CobSA = 10 Then SumaAsegurada = 5012
        If ObjPoliza.SumaAsegurada = Enums.SumaAsegurada.Comercial Then
            SumaAsegurada = 4454
            SumAsg = ObjPoliza.Vehiculo.Valor
        End If
        If ObjPoliza.TipoPlan = Enums.TipoPlan.CoberturasAdicionales Then If SumaAsegurada = 5012 Then SumaAsegurada = 4452

        Dim ObjPaquetes As New hdCotiza.ObtenerPaquetesRequest
        ObjPaquetes.IDTipoSumaAsegurada = SumaAsegurada
        ObjPaquetes.IvaPorcentaje = 16
        ObjPaquetes.SumaAsegurada = SumAsg
        ObjPaquetes.TipoPersona = Persona(ObjPoliza.Asegurado.TpoPersona)

        '--------------------
        With ObjPaquetes
            .Vigencia = New hdCotiza.Vigencia With {.Inicial = Format(ObjPoliza.FechaInicio, "yyyy-MM-dd"), .Final = Format(ObjPoliza.FechaTermino, "yyyy-MM-dd")}
            'solo servicio particular

            .ciudad = Ciudad(ObjPoliza.Asegurado.Direccion.CodMunicipio)
            .datosVehiculo = Vehiculos(ObjPoliza)
            .estado = ObjPoliza.Asegurado.Direccion.CodEstado
            .idFormaPago = FPago(ObjPoliza.FormaPago)

            ' The package id comes from TipoPlan and Vehiculo.Zurich.Tipo rather than from
            ' Paquete, so General.Config plays no part here; a plan not listed leaves 0.
            Dim IdPaq As Integer = 0
            Select Case ObjPoliza.TipoPlan
                Case Enums.TipoPlan.Amplia
                    If ObjPoliza.Vehiculo.Zurich.Tipo = 1 Then '1=Automóvil residente
                        IdPaq = 19 'Amplia AUTOS RESIDENTES
                    Else
                        IdPaq = 23 'Amplia PICK UPS
                    End If
                Case Enums.TipoPlan.Limitada
                    If ObjPoliza.Vehiculo.Zurich.Tipo = 1 Then
                        IdPaq = 21 'Limitada AUTOS RESIDENTES
                    Else
                        IdPaq = 24 'Limitada PICK UPS
                    End If
                Case Enums.TipoPlan.CoberturasAdicionales
                    If ObjPoliza.Vehiculo.Zurich.Tipo = 1 Then
                        IdPaq = 22 'RC EXCESO DE MUERTE
                    Else
                        IdPaq = 25 'RC EXCESO DE MUERTE
                    End If
            End Select

            Dim PaquetesIn() As String = {19, 21, 22} 'autos residentes 
            If ObjPoliza.Vehiculo.Zurich.Tipo <> 1 Then PaquetesIn = {23, 24, 25} 'PickUps y vans
            PaquetesIn = {IdPaq}

            ' The list holds just IdPaq, converted to text, and obtenerTodosPaquetes set to False
            ' limits the answer to that package.
            .listaPaquetesACalcular = New hdCotiza.StringArrayContract With {.StringArray = PaquetesIn}
            .obtenerTodosPaquetes = False
            Dim pquetes As New hdCotiza.PaquetesCoberturas

            ' Coverage detail is added for the same ids as IdPaq; a plan outside the three listed
            ' adds none, leaving the list empty.
            If ObjPoliza.Vehiculo.Zurich.Tipo = 1 Then
                If ObjPoliza.TipoPlan = Enums.TipoPlan.Amplia Then pquetes.Add(PaqCoberturas(ObjPoliza, 19))
                If ObjPoliza.TipoPlan = Enums.TipoPlan.Limitada Then pquetes.Add(PaqCoberturas(ObjPoliza, 21))
                If ObjPoliza.TipoPlan = Enums.TipoPlan.CoberturasAdicionales Then pquetes.Add(PaqCoberturas(ObjPoliza, 22))
            Else
                If ObjPoliza.TipoPlan = Enums.TipoPlan.Amplia Then pquetes.Add(PaqCoberturas(ObjPoliza, 23))
                If ObjPoliza.TipoPlan = Enums.TipoPlan.Limitada Then pquetes.Add(PaqCoberturas(ObjPoliza, 24))
                If ObjPoliza.TipoPlan = Enums.TipoPlan.CoberturasAdicionales Then pquetes.Add(PaqCoberturas(ObjPoliza, 25))
            End If
            .paquetesConCambios = pquetes 'lista de paquetes con cobertura
            .usuario = ObjPoliza.Config.Hdi.User
        End With


        Dim Result As hdCotiza.InformacionPaquetes
        Dim Comentario As String = ""

        ' The client setup and the Close/Abort handling below work as in CotizacionHdi.
        Dim ws As hdCotiza.PublicServicesAutosContractClient
        If ObjPoliza.Config.Hdi.EndPoint = "Config?wsdl" Then
            ws = New hdCotiza.PublicServicesAutosContractClient()
            ws.ClientCredentials.UserName.UserName = ObjPoliza.Config.Hdi.User
            ws.ClientCredentials.UserName.Password = ObjPoliza.Config.Hdi.Pass
        Else
            ws = New hdCotiza.PublicServicesAutosContractClient(Funciones.Bindings(ObjPoliza.Config.Hdi.EndPoint, General.TimeMaxCot), Funciones.EndPoint(ObjPoliza.Config.Hdi.EndPoint))
        End If
        Dim Zx As New garnerex.EL.Serializar
        Zx.GenXML(ObjPaquetes, "CotizacionHdiReq-" & ObjPoliza.Code)
        Try
            Result = ws.ObtenerPaquetes(ObjPaquetes)
            ws.Close()
        Catch
            ws.Abort()
            Throw
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' When no package or 0 is passed, the id is derived from TipoPlan and Vehiculo.Zurich.Tipo as
    ''' in CotizacionHdi2. A plan not listed keeps 0, and Coberturas then returns only the coverages
    ''' common to all packages. The adjustment carries the configured discount with type 4612, and
    ''' the deductibles come from General.
    ''' </summary>
    Function PaqCoberturas(ObjPoliza As PolizaVO, Optional Paquete As Integer = 0) As hdCotiza.PaqueteCoberturas
        If Paquete = 0 Then
            Select Case ObjPoliza.TipoPlan
                Case Enums.TipoPlan.Amplia
                    If ObjPoliza.Vehiculo.Zurich.Tipo = 1 Then '1=Automóvil residente
                        Paquete = 19 'Amplia AUTOS RESIDENTES
                    Else
                        Paquete = 23 'Amplia PICK UPS
                    End If
                Case Enums.TipoPlan.Limitada
                    If ObjPoliza.Vehiculo.Zurich.Tipo = 1 Then
                        Paquete = 21 'Limitada AUTOS RESIDENTES
                    Else
                        Paquete = 24 'Limitada PICK UPS
                    End If
                Case Enums.TipoPlan.CoberturasAdicionales
                    If ObjPoliza.Vehiculo.Zurich.Tipo = 1 Then
                        Paquete = 22 'RC EXCESO DE MUERTE
                    Else
                        Paquete = 25 'RC EXCESO DE MUERTE
                    End If
            End Select
        End If


        Dim PaqC As New hdCotiza.PaqueteCoberturas
        PaqC.Clave = Paquete
        ' DescPaquete knows only 19 to 25, so ids such as 814 from Paquete get an empty
        ' description.
        PaqC.Descripcion = DescPaquete(Paquete)
        PaqC.CoberturasObligatorias = Coberturas(Paquete, (TipoCobertura.Obligatoria))
        PaqC.Vigencia = New hdCotiza.Vigencia With {.Inicial = Format(ObjPoliza.FechaInicio, "yyyy-MM-dd"), .Final = Format(ObjPoliza.FechaTermino, "yyyy-MM-dd")}
        PaqC.CoberturasObligatoriasOpcionales = Coberturas(Paquete, (TipoCobertura.ObligatoriaOpc))
        PaqC.CoberturasOpcionales = Coberturas(Paquete, (TipoCobertura.Opcional))
        PaqC.Ajuste = New hdCotiza.Ajuste With {.PorcentajeAjuste = ObjPoliza.Config.Hdi.Descuento, .TipoAjuste = 4612}
        PaqC.condiciones = New hdCotiza.CondicionesTarificar With {.DeducibleDM = General.CobDM, .DeducibleRT = General.CobRT}

        Return PaqC
    End Function
    ''' <summary>
    ''' Most amounts and several entries come from General, so changing General.Config, CobRExt,
    ''' CobRCMC or CobMC changes what each package carries.
    ''' </summary>
    Function Coberturas(Paquete As Integer, tc As TipoCobertura) As hdCotiza.Coberturas
        Dim Result As New hdCotiza.Coberturas
        Select Case tc
            Case TipoCobertura.Obligatoria
                ' Daños Materiales goes only to the Amplia packages (19, 23, 814, 817). Robo Total
                ' also goes to the Limitada ones (21, 24, 815, 818), not to 22, 25, 816 or 819.
                ' Other codes, such as 0, get only the coverages added for every package.
                Select Case Paquete
                    Case 19, 23, 814, 817 'autos y pick ups
                        Result.Add(Cobertura(233, "Daños Materiales", 0, General.CobDM))
                End Select
                Select Case Paquete
                    Case 19, 21, 23, 24, 814, 815, 817, 818 'autos y pick ups
                        Result.Add(Cobertura(236, "Robo Total", 0, General.CobRT))
                End Select
                Result.Add(Cobertura(253, "Responsabilidad Civil (Límite Único y Co", General.CobRC, 0))
                ' The medical amount is 60000 for an "ANCA" prefix and 80000 for "WILL" or "PROT";
                ' any other config uses General.CobGM.
                Result.Add(Cobertura(239, "Gastos Médicos Ocupantes (Límite Único C", If(Left(General.Config, 4) = "ANCA", 60000, If(Left(General.Config, 4) = Left("WILLI", 4), 80000, If(Left(General.Config, 4) = Left("PROTEGE", 4), 80000, General.CobGM))), 0))

                ' Both assistance coverages use provider 27435 or 27434 under a "WILL" config, and
                ' 6923 otherwise.
                Result.Add(Cobertura(249, "Asistencia en Viajes", 0, 0, True, If(Left(General.Config, 4) = Left("WILLI", 4), 27435, 6923)))
                Result.Add(Cobertura(242, "Asistencia Jurídica", 0, 0, True, If(Left(General.Config, 4) = Left("WILLI", 4), 27434, 6923)))

                ' This coverage is added only when General.CobRExt is nonzero, and that value
                ' becomes its sum.
                If General.CobRExt <> 0 Then
                    Result.Add(Cobertura(264, "Extensión de Responsabilidad Civil para Automóvil Particular", General.CobRExt, 0))
                End If

                If Left(General.Config, 4) = Left("WILLI", 4) Then
                    Result.Add(Cobertura(365, "Asistencia Funeraria", 0, 0, True, 22765))
                End If

            Case TipoCobertura.ObligatoriaOpc
                ' These two are added for every package; a "WILL" config adds two more to this
                ' list.
                Result.Add(Cobertura(366, "Responsabilidad Civil Exceso por Muerte", General.CobRCMC, 0))

                Result.Add(Cobertura(266, "Responsabilidad USA y Canadá", General.CobRCE, 0, True, 23295))
                If Left(General.Config, 4) = Left("WILLI", 4) Then Result.Add(Cobertura(267, "Responsabilidad Civil Familiar", 100000, 0))
                If Left(General.Config, 4) = Left("WILLI", 4) Then Result.Add(Cobertura(269, "Asistencia Médica", 0, 0, True, 27435))
            Case TipoCobertura.Opcional
                ' Added only for a positive General.CobMC. ChrW(160) puts a no-break space into
                ' the description.
                If General.CobMC > 0 Then Result.Add(Cobertura(235, "Accidentes Automovilísticos" & ChrW(160) & "al Conductor", General.CobMC, 0))
        End Select
        Return Result
    End Function
    ''' <summary>
    ''' Regla is always 0. For example, Cobertura(236, "Robo Total", 0, General.CobRT) yields sum 0,
    ''' deductible CobRT, Calculada True and provider 0.
    ''' </summary>
    Function Cobertura(Clave As Integer, Descripcion As String, SumaAsegurada As Decimal, Deducible As Decimal, Optional Calculada As Boolean = True, Optional Proveedor As Integer = 0) As hdCotiza.Cobertura
        Return New hdCotiza.Cobertura With {.Regla = 0, .Clave = Clave, .Descripcion = Descripcion, .SumaAsegurada = SumaAsegurada, .Deducible = Deducible, .ProveedorAsistencia = Proveedor, .Calculada = Calculada}
    End Function
    ''' <summary>
    ''' Only codes 19 and 21 to 25 have text; 20 and any other code return "".
    ''' </summary>
    Function DescPaquete(Paquete As Integer) As String
        Dim Result As String = ""
        Select Case Paquete
            Case 19
                Result = "AMPLIA AUTOS RESIDENTES"
            Case 21
                Result = "LIMITADA AUTOS RESIDENTES"
            Case 22
                Result = "RC EXCESO DE MUERTE"
            Case 23
                Result = "AMPLIA PICK UPS"
            Case 24
                Result = "LIMITADA PICK UPS"
            Case 25
                Result = "BASICO PICK UPS"
        End Select
        Return Result
    End Function
End Class
