' Builds and sends quote and issue requests to the General de Seguros web services from a
' PolizaVO. Each public call first gets a token through Token, then maps the policy's enums and
' insured data into the service DTOs with the helper functions below. It writes the request as XML
' through Serializar, named with Obj.Code, and opens a service client on the configured endpoint,
' closing it in a Finally block. The issue request sends Obj.NoCotizacion as its quote id, so a
' quote id must already be set on the policy.
Imports garnerex.VO
Imports garnerex.VO.Tools
Public Class ObjGralSeguros
    Public Function CotizacionGralSeguros(Obj As PolizaVO) As gsCotiza.guardarCotizacionResponse

        'Response
        Dim Req As New gsCotiza.cotizacionRequest With {
        .token = Token(Obj),
        .configuracionProducto = gsCotiza.configuracionProductoEnum.RESIDENTE_INDIVIDUAL,
        .configuracionProductoSpecified = True,
        .cp = Obj.Asegurado.Direccion.CodigoPostal,
        .inciso = Insiso(Obj)
        }
        Dim Ser As New Serializar
        ' The request is written before the call, so the XML exists even when the service then
        ' fails.
        Ser.GenXML(Req, "CotizacionGSReq-" & Obj.Code)

        ' The quote passes General.TimeMaxCot to Bindings, while the issue and token clients pass
        ' 300.
        Dim Entrar As New gsCotiza.CotizacionEmisionWSClient(Funciones.Bindings(Obj.Config.GralSeguros.EndPointCot, General.TimeMaxCot), Funciones.EndPoint(Obj.Config.GralSeguros.EndPointCot))
        Dim Resultado As String = ""
        Try
            ' Returning inside Try still runs Finally, so the client is closed after a response or
            ' an exception. Exceptions from the service reach the caller.
            Return Entrar.generarCotizacion(Req)
        Finally
            CierraCliente(Entrar)
        End Try
    End Function
    ''' <summary>
    ''' The Specified flags matter because the XML serializer leaves out value-type fields whose
    ''' Specified flag is False. Without inicioVigenciaSpecified, the start date would not be sent.
    ''' </summary>
    Public Function EmisionGralSeguros(Obj As PolizaVO) As gsCotiza.emisionPolizaResponse

        'Response
        Dim Req As New gsCotiza.emisionPolizaRequest With {
        .token = Token(Obj),
        .idCotizacion = Obj.NoCotizacion,
        .idFormaPago = FPago(Obj.FormaPago),
        .idPaquete = Paquete(Obj.TipoPlan),
        .inicioVigencia = Obj.FechaInicio,
        .inicioVigenciaSpecified = True,
        .idCliente = 0,
        .datosIncisoEmision = InsisoE(Obj),
        .cliente = Cliente(Obj)
        }
        Dim Ser As New Serializar
        Ser.GenXML(Req, "EmisionGSReq-" & Obj.Code)

        Dim Entrar As New gsCotiza.CotizacionEmisionWSClient(Funciones.Bindings(Obj.Config.GralSeguros.EndPointCot, 300), Funciones.EndPoint(Obj.Config.GralSeguros.EndPointCot))
        Dim Resultado As String = ""
        Try
            Return Entrar.emitirCotizacion(Req)
        Finally
            CierraCliente(Entrar)
        End Try
    End Function

    ''' <summary>
    ''' Always sends private service, commercial value and auto/pickup type, each with its Specified
    ''' flag set. conductorMenor30 comes from Edad30.
    ''' </summary>
    Public Function Insiso(Obj As PolizaVO) As gsCotiza.incisoDTO
        Dim _Ins As New gsCotiza.incisoDTO With {
       .claveGs = Obj.Vehiculo.GralSeguros.Clave,
       .modelo = Obj.Vehiculo.Modelo,
       .descripcionVehiculo = Obj.Vehiculo.Descripcion,
       .tipoServicio = gsCotiza.tipoServicio.PARTICULAR,
       .tipoServicioSpecified = True,
       .tipoValor = gsCotiza.tipoValor.VALOR_COMERCIAL,
       .tipoValorSpecified = True,
       .tipoVehiculo = gsCotiza.tipoVehiculo.AUTO_PICKUP,
       .tipoVehiculoSpecified = True,
       .conductorMenor30 = Edad30(Obj.Asegurado.Edad)
        }

        Return _Ins

    End Function

    ''' <summary>
    ''' Amplia and RCyRobo get both the damage and theft deductibles, Limitada gets only theft, and
    ''' RC gets neither. Every plan then gets the same liability sums, a fifth of General.CobGM for
    ''' medical expenses (100000 gives 20000), and zero for substitute-car days, adaptations and
    ''' special equipment.
    ''' </summary>
    Public Function Coberturas(Paq As Enums.TipoPlan) As gsCotiza.configuracionPaqueteInciso

        Dim _Cob As New gsCotiza.configuracionPaqueteInciso
        Select Case Paq
            Case Enums.TipoPlan.Amplia
                _Cob.deducible_danos_materiales = General.CobDM
                _Cob.deducible_robo_total = General.CobRT
            Case Enums.TipoPlan.Limitada
                _Cob.deducible_robo_total = General.CobRT
            Case Enums.TipoPlan.RC
            Case Enums.TipoPlan.RCyRobo
                _Cob.deducible_danos_materiales = General.CobDM
                _Cob.deducible_robo_total = General.CobRT
        End Select
        _Cob.sa_rc = General.CobRCL
        _Cob.sa_rc_fallecimiento = General.CobRCF
        _Cob.sa_gastos_medicos = General.CobGM / 5
        _Cob.dias_auto_sustituto = 0
        _Cob.sa_adaptaciones_conversiones = 0
        _Cob.sa_equipo_especial = 0

        Return _Cob

    End Function

    ''' <summary>
    ''' True for ages of 30 or less: Edad30(30) is True and Edad30(31) is False. Zero and negative
    ''' ages also give True.
    ''' </summary>
    Public Function Edad30(Edad As Integer) As Boolean
        Dim R As Boolean = False
        If Not (Edad > 30) Then R = True
        Return R
    End Function

    ''' <summary>
    ''' A payment form that matches no case returns 0, and that 0 is sent as idFormaPago.
    ''' </summary>
    Public Function FPago(Forma As Enums.FormaPago) As Integer
        Dim _F As Integer = 0
        Select Case Forma
            Case Enums.FormaPago.Anual
                _F = General.Anual3
            Case Enums.FormaPago.Semestral
                _F = General.Semestral3
            Case Enums.FormaPago.Trimestral
                _F = General.Trimestral3
            Case Enums.FormaPago.Mensual
                _F = General.Mensual3
        End Select
        Return _F
    End Function

    ''' <summary>
    ''' A plan that matches no case returns 0, which is sent as idPaquete.
    ''' </summary>
    Public Function Paquete(Tipo As Enums.TipoPlan) As Integer
        Dim _F As Integer = 0
        Select Case Tipo
            Case Enums.TipoPlan.Amplia
                _F = 2
            Case Enums.TipoPlan.Limitada
                _F = 4
            Case Enums.TipoPlan.RC
                _F = 10
            Case Enums.TipoPlan.RCyRobo
                _F = 1
        End Select
        Return _F
    End Function

    ''' <summary>
    ''' Only serial, engine and plate numbers are filled in. Every other field of datosIncisoEmision
    ''' keeps its default.
    ''' </summary>
    Public Function InsisoE(Obj As PolizaVO) As gsCotiza.datosIncisoEmision

        Dim In_E As New gsCotiza.datosIncisoEmision
        In_E.numeroSerie = Obj.Vehiculo.Serie
        In_E.numeroMotor = Obj.Vehiculo.Motor
        In_E.numeroPlacas = Obj.Vehiculo.Placas

        Return In_E
    End Function

    Public Function Cliente(Obj As PolizaVO) As gsCotiza.SDTClientesSDTClientesItem
        Dim In_E As New gsCotiza.SDTClientesSDTClientesItem
        In_E.fis_mor = TpoPersona(Obj.Asegurado.TpoPersona)
        ' Left cuts each text to a maximum length: 30 for first names, 20 for each surname, 70 for
        ' the company name and 40 for the email. Shorter values pass unchanged.
        In_E.nom_cli = Left(Obj.Asegurado.Nombres, 30)
        In_E.ape_pat = Left(Obj.Asegurado.ApellidoPat, 20)
        In_E.ape_mat = Left(Obj.Asegurado.ApellidoMat, 20)
        In_E.raz_soc = Left(Obj.Asegurado.RazonSoc, 70)
        In_E.rfc_cli = Obj.Asegurado.Rfc
        In_E.cve_ele = ""
        In_E.curpcli = ""
        In_E.sexocli = Genero(Obj.Asegurado.Genero)
        ' Marital status, occupation and activity are fixed codes, the same for every insured.
        In_E.edo_civ = 5
        In_E.cal_cli = Obj.Asegurado.Direccion.Calle
        In_E.num_cli = Obj.Asegurado.Direccion.NoExt
        In_E.cod_pos = Obj.Asegurado.Direccion.CodigoPostal
        In_E.colonia = Obj.Asegurado.Direccion.Colonia
        In_E.poblaci = Obj.Asegurado.Direccion.Municipio
        In_E.fec_nac = Obj.Asegurado.FechaNacimiento
        In_E.nac_ext = Obj.Asegurado.Adicionales.Nacionalidad
        In_E.ocu_pro = 156
        In_E.act_gir = 165
        In_E.telefo1 = Obj.Asegurado.Direccion.Telefono
        In_E.telefo2 = ""
        In_E.telefo3 = ""
        In_E.cor_ele = Left(Obj.Asegurado.Correo, 40)
        In_E.pag_web = ""
        In_E.can_con = 1
        In_E.fue_ing = ""
        ' adm_con is set only when TpoPersona is "M". For any other type it keeps its default.
        If Obj.Asegurado.TpoPersona = "M" Then In_E.adm_con = "u"
        In_E.car_pub = "N"
        In_E.nom_car = ""
        In_E.per_car = ""
        In_E.apo_cli = "N"
        In_E.dom_ori = ""
        In_E.num_pas = ""

        Return In_E
    End Function

    ''' <summary>
    ''' Any value other than "H" or "M", including Nothing, falls back to 1, the same as "H".
    ''' </summary>
    Public Function Genero(Sexo As String) As Integer
        Select Case Sexo
            Case "H"
                Return 1
            Case "M"
                Return 2
        End Select
        Return 1
    End Function

    ''' <summary>
    ''' "F" gives 1, "M" gives 2, and anything else, including Nothing, gives 3.
    ''' </summary>
    Public Function TpoPersona(_TpoPersona As String) As Integer
        Select Case _TpoPersona
            Case "F"
                Return 1
            Case "M"
                Return 2
        End Select
        Return 3
    End Function

    ''' <summary>
    ''' Sends the same login as Token but returns the whole response and lets exceptions reach the
    ''' caller. Token uses it as its one retry.
    ''' </summary>
    Public Function Tokens(Obj As PolizaVO) As gsToken.responseAutenticacion
        Dim Ass As New gsToken.requestAutenticacion
        Ass.usuario = Obj.Config.GralSeguros.User
        Ass.password = Obj.Config.GralSeguros.Pass

        Dim entrar As New gsToken.AutenticacionWSClient(Funciones.Bindings(Obj.Config.GralSeguros.EndPointTok, 300), Funciones.EndPoint(Obj.Config.GralSeguros.EndPointTok))
        Dim prueba As String = ""

        Try
            Return (entrar.obtenerToken(Ass))
        Finally
            CierraCliente(entrar)
        End Try

    End Function
    ''' <summary>
    ''' Makes one attempt, and on any exception falls back to Tokens. A timeout on the first call
    ''' therefore leads to a second obtenerToken call, whose own failure reaches the caller.
    ''' </summary>
    Public Function Token(Obj As PolizaVO) As String
        Dim Tok As String
        Try
            Dim Ass As New gsToken.requestAutenticacion
            Ass.usuario = Obj.Config.GralSeguros.User
            Ass.password = Obj.Config.GralSeguros.Pass

            Dim entrar As New gsToken.AutenticacionWSClient(Funciones.Bindings(Obj.Config.GralSeguros.EndPointTok, 300), Funciones.EndPoint(Obj.Config.GralSeguros.EndPointTok))
            Dim prueba As String = ""
            Dim R As gsToken.responseAutenticacion
            Try
                R = entrar.obtenerToken(Ass)
                ' Only the token string is read. A Nothing response throws here and so takes the
                ' retry path.
                Tok = R.token
            Finally
                CierraCliente(entrar)
            End Try

        Catch ex As Exception
            ' The retry opens a new client and has no catch of its own.
            Tok = Tokens(Obj).token
        End Try

        Return Tok
    End Function

End Class
