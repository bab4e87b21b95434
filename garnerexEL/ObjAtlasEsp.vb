' Builds requests for the Atlas quote, issue and print web services from a PolizaVO and sends each
' one through a generated SOAP client. CotizacionAtlas combines the blocks from Endoso, Poliza and
' Seguridad. EmisionAtlas combines Contratante, Seguridad1, CoberturasEmi, Control and nPoliza,
' and ImpresionAtlas wraps DetImpresion. Client-specific amounts, coverages and policy numbers
' depend on the first four characters of the shared Config value. The product is 25 when the
' vehicle's Atlas key has six or more characters, otherwise 24. Each sending method passes its
' request to Serializar.GenXML before the call, and closes the client in a Finally block.
Imports garnerex.VO
Imports garnerex.VO.Enums


''' <summary>
''' The class has no fields. Its methods read the PolizaVO they are given and unqualified shared
''' values such as Config, TimeMaxCot and the Cob amounts.
''' </summary>
Public Class ObjAtlasEsp

    ''' <summary>
    ''' Sends one print request for the policy number and returns whatever array WS_Impres_atlas
    ''' returns. Credentials, office and user come from Obj.Config.Atlas.
    ''' </summary>
    Public Function ImpresionAtlas(ByVal Obj As PolizaVO, IdImp As Integer) As atImprime.Datresp()
        Dim Datos(0) As atImprime.Datimpres
        Dim DImpres As New atImprime.Datimpres

        DImpres.Anio = 0
        ' The detail array carries the caller's IdImp, which selects what is printed.
        DImpres.DetImpres = DetImpresion(Obj, IdImp)
        DImpres.EndSerie = 0
        DImpres.Linea = 1
        DImpres.Password = Obj.Config.Atlas.Pass
        DImpres.PolSolCot = Obj.NoPoliza
        DImpres.Producto = 1
        DImpres.Reexp = 1
        DImpres.Sucursal = Obj.Config.Atlas.Oficina
        DImpres.Usuario = Obj.Config.Atlas.User

        Datos(0) = DImpres

        Dim Seria As New Serializar
        ' The request array is serialized under a fixed name, so each print call passes GenXML the
        ' same name.
        Seria.GenXML(Datos, "ImpresionAtlasReq")

        ' The print call uses a fixed 300 in Funciones.Bindings, while the quote call uses
        ' TimeMaxCot.
        Dim cliente As New atImprime.WS_ImpresionesImplClient(Funciones.Bindings(Obj.Config.Atlas.EndPointImp, 300), Funciones.EndPoint(Obj.Config.Atlas.EndPointImp))
        Dim Poliza = ""
        Try
            Return cliente.WS_Impres_atlas(Datos)
        Finally
            ' This runs whether or not the service call throws, so the client is closed on both
            ' paths and any exception still reaches the caller.
            CierraCliente(cliente)
        End Try
    End Function

    ''' <summary>
    ''' Returns a one-element detail array marked for printing (Imprime_sn = 1) that identifies the
    ''' print item only by IdImp.
    ''' </summary>
    Public Function DetImpresion(ByVal Obj As PolizaVO, IdImp As Integer) As atImprime.DetImpres()
        Dim DetImp(0) As atImprime.DetImpres
        Dim DImpres As New atImprime.DetImpres

        DImpres.Desc = ""
        DImpres.ID_Impresion = IdImp
        DImpres.Imprime_sn = 1
        DImpres.Negocio = 0

        DetImp(0) = DImpres

        Return DetImp
    End Function

    ''' <summary>
    ''' Builds and sends the issue request. The product rule, the client policy number and the
    ''' coverage list must match those sent in the quote, because all three are derived from the
    ''' same Clave length and Config.
    ''' </summary>
    Public Function EmisionAtlas(ByVal Obj As PolizaVO) As atCotiza.Emisor_Atlas

        ' The driver name falls back to the contractor's business name when the insured has no
        ' given name. The insured's surnames are still sent unchanged.
        Dim Nombre As String = Obj.Asegurado.Nombres
        If Nombre = "" Then
            Nombre = Obj.Contratante.RazonSoc
        End If
        Dim Prod As Integer = 24
        ' A key such as six characters or longer selects product 25, and a five-character key
        ' stays at 24.
        If Len(Obj.Vehiculo.Atlas.Clave) >= 6 Then Prod = 25
        Dim PolEmis As New atCotiza.Emision_Atlas
        With PolEmis
            .AMConductor = Obj.Asegurado.ApellidoMat
            .APConductor = Obj.Asegurado.ApellidoPat
            .Agrupador = 0
            .Alarma = 0
            ' Contratante can overwrite the contractor's surnames on Obj, so this call changes the
            ' caller's object.
            .Contrat = Contratante(Obj)
            .DatosSeguridad = Seguridad1(Obj)
            ' BRAREVO sends no emission coverage list, so DetCoberEA stays unset. Poliza
            ' applies the same rule to Coberturas.
            If Left(Config, 4) <> Left("BRAREVO", 4) Then .DetCoberEA = CoberturasEmi(Obj.TipoPlan, Prod)
            .FechaCotiza = Format(Obj.FechaEmision, "yyyy-MM-dd")
            .FechaInicio = Format(Obj.FechaInicio, "yyyy-MM-dd")
            .FechaTermino = Format(Obj.FechaTermino, "yyyy-MM-dd")
            ' The arguments are passed as Code then NoCotizacion, matching Control's query columns
            ' NoCotizacion and Cotizacion. An empty string is sent when the lookup fails.
            .IdControl = Control(Obj.Code, Obj.NoCotizacion)
            .Motor = Obj.Vehiculo.Motor
            .NoPoliza = nPoliza(If(Len(Obj.Vehiculo.Atlas.Clave) >= 6, 25, 24))
            .NomConductor = Nombre
            .NumContrato = "NA"
            .NumCotiza = Obj.NoCotizacion
            .Placas = Obj.Vehiculo.Placas
            .Plan = Paquete(Obj.TipoPlan)
            .RFV = ""
            .RegresaRuta = 1
            .Serie = Obj.Vehiculo.Serie
            .Sucursal = Obj.Config.Atlas.Oficina
            .TipoIva = "1"
            .NumEco = "0"
            .CveAgencia = ""
            .DescAgencia = ""
        End With

        Dim Seria As New Serializar
        ' The serialization name is suffixed with Obj.Code, so each policy gets its own request
        ' name.
        Seria.GenXML(PolEmis, "EmisionAtlasReq-" & Obj.Code)

        Dim cliente As New atCotiza.WSSegAtlasImplClient(Funciones.Bindings(Obj.Config.Atlas.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Atlas.EndPointCot))
        Dim Poliza = ""
        Try
            Return cliente.WS_atlas_emisor(PolEmis)
        Finally
            CierraCliente(cliente)
        End Try
    End Function

    ''' <summary>
    ''' Looks up the stored quote version for a code and quote number in PolizaCot. It reuses the
    ''' first parameter to hold the result.
    ''' </summary>
    Public Function Control(NoCotizacion As String, Cotizacion As String) As String
        Try
            Dim SQL As String = "SELECT Version, CotN, VerN FROM PolizaCot " _
                              & "WHERE (NoCotizacion = @NoCotizacion " _
                              & "AND Cotizacion = @Cotizacion) "
            Dim Adp As New SqlClient.SqlDataAdapter(SQL, strAdmonConnection)
            Adp.SelectCommand.Parameters.AddWithValue("@NoCotizacion", NoCotizacion)
            Adp.SelectCommand.Parameters.AddWithValue("@Cotizacion", Cotizacion)
            Dim Ds As New DataSet

            Ds.Clear()
            ' Fill opens and closes the connection itself, so no explicit Open or Close is needed.
            Adp.Fill(Ds, "PolizaCot")

            ' Only Version from the first matching row is read. CotN and VerN are selected but
            ' ignored.
            NoCotizacion = Ds.Tables("PolizaCot").Rows(0)("Version").ToString
        Catch ex As Exception
            NoCotizacion = ""
        End Try

        Return NoCotizacion
    End Function

    ''' <summary>
    ''' Builds and sends the quote request. Endoso and Poliza both derive the product from the same
    ''' key-length rule, so the endorsement policy number matches the product quoted.
    ''' </summary>
    Public Function CotizacionAtlas(ByVal Obj As PolizaVO) As atCotiza.Cotizador

        Dim PolCot As New atCotiza.Cotiza_Atlas
        With PolCot
            .DatosEndoso = Endoso(Obj)
            .DatosNuevaCot = Poliza(Obj)
            .DatosSeguridad = Seguridad(Obj)
        End With

        Dim Seria As New Serializar
        Seria.GenXML(PolCot, "CotizacionAtlasReq-" & Obj.Code)

        ' The timeout argument here is TimeMaxCot, unlike the fixed 300 used for issue and print.
        Dim cliente As New atCotiza.WSSegAtlasImplClient(Funciones.Bindings(Obj.Config.Atlas.EndPointCot, TimeMaxCot), Funciones.EndPoint(Obj.Config.Atlas.EndPointCot))
        Dim Cotizacion = ""
        Try
            Return cliente.WS_atlas_cotiza(PolCot)
        Finally
            CierraCliente(cliente)
        End Try
    End Function

    ''' <summary>
    ''' Maps the plan type to the Atlas package code. Any other TipoPlan matches no case and returns
    ''' 0, the Integer default.
    ''' </summary>
    Public Function Paquete(ByVal Tipo As TipoPlan) As Integer
        Select Case Tipo
            Case TipoPlan.Amplia
                Return 2
            Case TipoPlan.PlanEspecial
                Return 10
            Case TipoPlan.RC
                Return 4
            Case TipoPlan.Limitada
                Return 1
        End Select
    End Function

    ''' <summary>
    ''' Maps the payment frequency to the shared Anual3, Semestral3, Trimestral3 or Mensual3 value.
    ''' An unmatched value returns an empty string.
    ''' </summary>
    Public Function FPago(Forma As FormaPago) As String
        Dim PAgo As String = ""
        Select Case Forma
            Case FormaPago.Anual
                PAgo = Anual3
            Case FormaPago.Semestral
                PAgo = Semestral3
            Case FormaPago.Trimestral
                PAgo = Trimestral3
            Case FormaPago.Mensual
                PAgo = Mensual3
        End Select
        Return PAgo
    End Function

    ''' <summary>
    ''' Builds the single contractor entry of the issue request, including card data when payment is
    ''' not cash.
    ''' </summary>
    Public Function Contratante(ByVal Obj As PolizaVO) As atCotiza.Contrat()
        Dim Nombre As String = Obj.Contratante.Nombres
        If Nombre = "" Then
            Nombre = Obj.Contratante.RazonSoc
            ' When there is no given name the business name is used, and the surnames on Obj are
            ' cleared in place. This change persists after the call.
            Obj.Contratante.ApellidoPat = ""
            Obj.Contratante.ApellidoMat = ""
        End If

        Dim DatosCont(0) As atCotiza.Contrat
        Dim DCon As New atCotiza.Contrat

        DCon.AMaterno = Obj.Contratante.ApellidoMat
        DCon.APaterno = Obj.Contratante.ApellidoPat
        DCon.BenefPrefer = "NA"
        DCon.CP = Obj.Contratante.Direccion.CodigoPostal
        DCon.Colonia = Obj.Contratante.Direccion.Colonia
        DCon.Direccion = Obj.Contratante.Direccion.Calle
        DCon.Estado = Obj.Contratante.Direccion.CodEstado
        DCon.Nombre = Nombre
        DCon.RFC = Obj.Contratante.Rfc
        DCon.Telefono = Obj.Contratante.Direccion.Telefono
        DCon.Email = Obj.Contratante.Correo

        ' TpoPersona "M" maps to 2, and any other value, including empty, maps to 1.
        Dim Tpo As Integer = 1
        If Obj.Contratante.TpoPersona = "M" Then
            Tpo = 2
        End If

        DCon.RazonSocial = Nombre
        DCon.TipoPersona = Tpo
        DCon.cve_giro = DescGiro(Aseguradora.Atlas, Obj.Contratante.Adicionales.Giro)
        DCon.cve_ocupacion = DescOcupacion(Aseguradora.Atlas, Obj.Contratante.Adicionales.Ocupacion)
        ' The incorporation date is formatted day first, unlike the year-first policy dates.
        DCon.fec_constit = Format(Obj.Contratante.Adicionales.FechaConstitucion, "dd-MM-yyyy")
        DCon.folio_mercantil = Obj.Contratante.Adicionales.FolioMercantil
        DCon.nacionalidad = DescNacionalidad(Aseguradora.Atlas, Obj.Contratante.Adicionales.Nacionalidad)
        DCon.no_exterior = Obj.Contratante.Direccion.NoExt
        DCon.no_interior = Obj.Contratante.Direccion.NoInt
        DCon.num_fea = "0"
        ' The country of birth is filled from the same nationality lookup as nacionalidad.
        DCon.pais_nacimiento = DescNacionalidad(Aseguradora.Atlas, Obj.Contratante.Adicionales.Nacionalidad)

        ' These defaults are sent when payment is Contado or no receipt is found: strings "0",
        ' numbers 0, and instrument type 60.
        Dim t_anio_exp As Integer = 0
        Dim t_banco As String = "0"
        Dim t_codigo As String = "0"
        Dim t_mes_exp As Integer = 0
        Dim t_nombre_titular As String = "0"
        Dim t_num_tar As String = "0"
        Dim t_tpo As Integer = 60
        Dim t_NoPagos As Integer = 0

        If Obj.ModoPago <> ModoPago.Contado Then
            Dim objData As New ObjRecibo
            ' SeleccionaRec fills objData for Obj.Code.
            PolizaAuto.Instancia.SeleccionaRec(Obj.Code, objData, "", 0)

            ' Count is used as a Boolean, so any nonzero count copies the stored card and
            ' installment data over the defaults.
            If objData.Count Then
                t_anio_exp = objData._Anio
                t_banco = objData._CodBanco
                t_codigo = objData._CodSeguridad
                t_mes_exp = objData._Mes
                t_nombre_titular = objData._Titular
                t_num_tar = objData._NoTarjeta
                t_tpo = objData._TipoTarjeta
                t_NoPagos = objData._Meses
            End If
        End If

        DCon.t_anio_exp = t_anio_exp
        DCon.t_banco = t_banco
        DCon.t_codigo = t_codigo
        DCon.t_instrumento = t_tpo
        DCon.t_mes_exp = t_mes_exp
        DCon.t_nm_e = t_NoPagos
        DCon.t_nombre = t_nombre_titular
        DCon.t_num_tar = t_num_tar
        DCon.tipo_exposicion = "0"

        DatosCont(0) = DCon
        Return DatosCont
    End Function

    ''' <summary>
    ''' Wraps the Atlas user and password in the one-element security array of the issue request,
    ''' which has a different type from the quote's Seguridad.
    ''' </summary>
    Public Function Seguridad1(ByVal Obj As PolizaVO) As atCotiza.DatosSeguridad1()

        Dim DatoSeg(0) As atCotiza.DatosSeguridad1
        Dim DSeg As New atCotiza.DatosSeguridad1
        DSeg.CveUsuario = Obj.Config.Atlas.User
        DSeg.Password = Obj.Config.Atlas.Pass

        DatoSeg(0) = DSeg
        Return DatoSeg
    End Function

    ''' <summary>
    ''' Builds the issue coverage list. Each slot is filled with Cobertura1, and the amounts come
    ''' from shared Cob values.
    ''' </summary>
    Public Function CoberturasEmi(ByVal TP As TipoPlan, ByVal Prod As Integer) As atCotiza.DetCoberEA()
        Dim PlEsp As Integer = 5
        ' Only the first four characters of Config choose the client. Any other value leaves
        ' PlEsp at 5, room for DM, RT and the four general coverages, and adds no client-specific
        ' coverages.
        Select Case Left(Config, 4)
            Case Left("DALRIREX", 4)
                PlEsp = 6
            Case Left("ELVOMEX", 4)
                PlEsp = If(TP = TipoPlan.Limitada, 10, 5)
            Case Left("OBDANOR", 4)
                PlEsp = 7
        End Select

        Dim TL As Integer
        Select Case TP
            Case TipoPlan.Amplia
                TL = PlEsp
            Case TipoPlan.RC
                TL = If(Left(Config, 4) = Left("OBDANOR", 4), 6, 5)
            Case TipoPlan.Limitada
                TL = PlEsp
            Case Else
                ' OBDANOR adds two coverages after the four general ones.
                TL = If(Left(Config, 4) = Left("OBDANOR", 4), 5, 4)
        End Select

        ' Dim DatoCobE(TL) gives TL+1 slots, numbered 0 to TL. For Amplia under DALRIREX, TL
        ' is 6, so there are seven slots. DM and RT take 0 and 1, coverages 3, 4, 33 and 34
        ' take 2 to 5, and 96 takes 6. A new coverage for a plan and client needs TL raised to
        ' match, or the write lands outside the array.
        Dim DatoCobE(TL) As atCotiza.DetCoberEA
        ' Cnt counts the plan-specific leading coverages, so the fixed coverages that follow start
        ' right after them.
        Dim Cnt As Integer = 0

        ' Only Amplia gets DM, in slot 0.
        If TP = TipoPlan.Amplia Then
            DatoCobE(Cnt) = Cobertura1(1, CobDM, 0)
            Cnt += 1
        End If

        ' Amplia and RC get RT, so the general coverages start at Cnt 2 for Amplia, 1 for RC and 0
        ' otherwise.
        If TP = TipoPlan.Amplia OrElse TP = TipoPlan.RC Then
            DatoCobE(Cnt) = Cobertura1(2, CobRT, 0)
            Cnt += 1
        End If

        ' RCEsp is only subtracted from coverage 4 for product 25.
        Dim RCEsp As Integer = 80000
        If Left(Config, 4) = Left("OBDANOR", 4) Then
            RCEsp = 260000
        End If

        DatoCobE(Cnt + 0) = Cobertura1(3, 0, CobRC)
        ' For product 25 only, coverage 4's amount is CobGM less RCEsp. That is 260000 under
        ' OBDANOR and 80000 for other clients. Product 24 sends CobGM unchanged.
        DatoCobE(Cnt + 1) = Cobertura1(4, 0, CobGM - If(Prod = 24, 0, RCEsp))
        DatoCobE(Cnt + 2) = Cobertura1(33, 0, 0)
        DatoCobE(Cnt + 3) = Cobertura1(34, 0, CobPL)
        ' Under ELVOMEX with Limitada, TL is 10 and Cnt is 0, so slots 0 to 8 are filled and slots
        ' 9 and 10 stay Nothing. With Amplia, ELVOMEX adds nothing past slot 5.
        Select Case Left(Config, 4)
            Case Left("DALRIREX", 4)
                DatoCobE(Cnt + 4) = Cobertura1(96, 0, CobRCMC)
            Case Left("ELVOMEX", 4)
                If TP = TipoPlan.Limitada Then
                    DatoCobE(Cnt + 4) = Cobertura1(48, 0, CobMC)
                    DatoCobE(Cnt + 5) = Cobertura1(83, 0, 0)
                    DatoCobE(Cnt + 6) = Cobertura1(87, 0, CobRCBP)
                    DatoCobE(Cnt + 7) = Cobertura1(98, 0, 0)
                    DatoCobE(Cnt + 8) = Cobertura1(96, 0, CobRCMC)
                End If
            Case Left("OBDANOR", 4)
                DatoCobE(Cnt + 4) = Cobertura1(48, 0, CobMC)
                DatoCobE(Cnt + 5) = Cobertura1(96, 0, CobRCMC)
        End Select
        Return DatoCobE
    End Function

    ''' <summary>
    ''' Wraps one issue coverage. Ded goes to DValor, and the amount SA is stored in Descripcion.
    ''' </summary>
    Public Function Cobertura1(ByVal Cob As Integer, ByVal Ded As Integer, ByVal SA As Integer) As atCotiza.DetCoberEA
        Dim DCobert As New atCotiza.DetCoberEA

        DCobert.Cobertura = Cob
        DCobert.DValor = Ded
        DCobert.Descripcion = SA

        Cobertura1 = DCobert
    End Function

    ''' <summary>
    ''' Builds the single quote endorsement entry, with dates in yyyy-MM-dd format and reissue
    ''' number 1.
    ''' </summary>
    Public Function Endoso(ByVal Obj As PolizaVO) As atCotiza.DatosEndoso()

        Dim DatosEndoso(0) As atCotiza.DatosEndoso
        Dim DEndoso As New atCotiza.DatosEndoso

        DEndoso.AEmision = 0
        DEndoso.FechaIni = Format(Obj.FechaInicio, "yyyy-MM-dd")
        DEndoso.FinVigenciaCot = Format(Obj.FechaTermino, "yyyy-MM-dd")
        ' This is the same key-length product rule as Poliza, so the policy number agrees with the
        ' quoted product.
        DEndoso.NoPoliza = nPoliza(If(Len(Obj.Vehiculo.Atlas.Clave) >= 6, 25, 24))
        DEndoso.NoReexp = 1

        DatosEndoso(0) = DEndoso
        Return DatosEndoso
    End Function

    ''' <summary>
    ''' Maps client and product to the policy number sent in both issue and quote endorsement.
    ''' ELVOMEX returns 100 for either product, and an unmatched Config returns 0.
    ''' </summary>
    Public Function nPoliza(Producto As Integer) As Integer
        Select Case Left(Config, 4)
            Case Left("BRAREVO", 4)
                ' Any Producto other than 24 takes the Else branch. With 25 that gives 105, 112 or
                ' 110.
                If Producto = 24 Then
                    Return 103
                Else
                    Return 105
                End If
            Case Left("DALRIREX", 4)
                If Producto = 24 Then
                    Return 111
                Else
                    Return 112
                End If
            Case Left("ELVOMEX", 4)
                If Producto = 24 Then
                    Return 100
                Else
                    Return 100
                End If
            Case Left("OBDANOR", 4)
                If Producto = 24 Then
                    Return 109
                Else
                    Return 110
                End If
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Builds the new-quote block: client discount, product, UDI percentage, calculation mode and
    ''' coverages.
    ''' </summary>
    Public Function Poliza(ByVal Obj As PolizaVO) As atCotiza.DatosNuevaCot()

        Dim COBRC As Decimal = 0
        Dim COBRCB As Decimal = 0
        ' Each client has a car discount and a pickup discount. An unmatched Config leaves both at
        ' 0.
        Select Case Left(Config, 4)
            Case Left("BRAREVO", 4)
                COBRC = CDec(80.22)
                COBRCB = CDec(81.96)
            Case Left("DALRIREX", 4)
                COBRC = CDec(69.8)
                COBRCB = CDec(58)
            Case Left("ELVOMEX", 4)
                COBRC = CDec(53.63)
                COBRCB = CDec(53.63)
            Case Left("OBDANOR", 4)
                COBRC = CDec(72.79)
                COBRCB = CDec(71.59)
        End Select
        Dim Prod As Integer = 24
        Dim Serv As Integer = 0
        Dim PorcUdi As Integer = Obj.Config.Atlas.PorcUdiAut
        Dim PorcDesc As Decimal = COBRC
        ' A long key switches the product to 25, Servicio, TipoCarga and Tipo_Uso to 1, the UDI
        ' percentage to PorcUdiPik, and the discount to the pickup value.
        If Len(Obj.Vehiculo.Atlas.Clave) >= 6 Then
            Prod = 25
            Serv = 1
            PorcUdi = Obj.Config.Atlas.PorcUdiPik
            PorcDesc = COBRCB
        End If

        Dim CveCalculo As Integer = 1
        Dim Valvehi As Integer = 1

        ' Only FactValor sends the real vehicle value with calculation code 14. Every other option
        ' sends 1 and 1.
        If Obj.SumaAsegurada = SumaAsegurada.FactValor Then
            CveCalculo = 14
            Valvehi = Obj.Vehiculo.Valor
        End If

        Dim DatosNCot(0) As atCotiza.DatosNuevaCot
        Dim DNCot As New atCotiza.DatosNuevaCot

        DNCot.Agente = Obj.Config.Atlas.NoAgente
        ' BRAREVO leaves Coberturas unset, the same rule EmisionAtlas applies to DetCoberEA.
        If Left(Config, 4) <> Left("BRAREVO", 4) Then DNCot.Coberturas = CoberturasCot(Obj.TipoPlan, Prod)
        DNCot.CveCalculo = CveCalculo
        DNCot.CveNegocio = Obj.Config.Atlas.NoNegocio
        DNCot.CveUdi = Obj.Config.Atlas.ClaveUdi
        DNCot.CveVehiculo = Obj.Vehiculo.Atlas.Clave
        DNCot.DescVehiculo = ""
        DNCot.Descuento = PorcDesc
        DNCot.DobleRem = ""
        DNCot.EdoCircula = Obj.Asegurado.Direccion.CodEstado
        ' An unmatched payment form gives an empty FPago.
        DNCot.FPago = FPago(Obj.FormaPago)
        DNCot.Modelo = Obj.Vehiculo.Modelo
        DNCot.Moneda = 1
        DNCot.No_pasajeros = 0
        DNCot.Plan = Paquete(Obj.TipoPlan)
        DNCot.PorUdi = PorcUdi
        DNCot.Producto = Prod
        DNCot.Servicio = Serv
        DNCot.Sucursal = Obj.Config.Atlas.Oficina
        DNCot.TipCveVehi = 1
        DNCot.TipoCarga = Serv
        DNCot.Tipo_Uso = Serv
        DNCot.Uso = 1
        DNCot.ValVehiculo = Valvehi
        DNCot.Tipo_Calculo = 2

        DatosNCot(0) = DNCot

        Return DatosNCot
    End Function

    ''' <summary>
    ''' Builds the quote coverage list with the same counts, order and amounts as CoberturasEmi, but
    ''' as Coberturas1 items through Cobertura.
    ''' </summary>
    Public Function CoberturasCot(ByVal TP As TipoPlan, ByVal Prod As Integer) As atCotiza.Coberturas1()
        Dim PlEsp As Integer = 5
        Select Case Left(Config, 4)
            Case Left("DALRIREX", 4)
                PlEsp = 6
            Case Left("ELVOMEX", 4)
                PlEsp = If(TP = TipoPlan.Limitada, 10, 5)
            Case Left("OBDANOR", 4)
                PlEsp = 7
        End Select

        Dim TL As Integer
        Select Case TP
            Case TipoPlan.Amplia
                TL = PlEsp
            Case TipoPlan.RC
                TL = If(Left(Config, 4) = Left("OBDANOR", 4), 6, 5)
            Case TipoPlan.Limitada
                TL = PlEsp
            Case Else
                ' OBDANOR adds two coverages after the four general ones.
                TL = If(Left(Config, 4) = Left("OBDANOR", 4), 5, 4)
        End Select

        ' Unfilled trailing slots stay Nothing. For example, RC under an unmatched Config has TL 5
        ' and Cnt 1, fills slots 0 to 4, and leaves slot 5 empty.
        Dim DatoCobE(TL) As atCotiza.Coberturas1
        Dim Cnt As Integer = 0

        If TP = TipoPlan.Amplia Then
            DatoCobE(Cnt) = Cobertura(1, CobDM, 0)
            Cnt += 1
        End If

        If TP = TipoPlan.Amplia OrElse TP = TipoPlan.RC Then
            DatoCobE(Cnt) = Cobertura(2, CobRT, 0)
            Cnt += 1
        End If

        Dim RCEsp As Integer = 80000
        If Left(Config, 4) = Left("OBDANOR", 4) Then
            RCEsp = 260000
        End If

        DatoCobE(Cnt + 0) = Cobertura(3, 0, CobRC)
        ' For product 25 under OBDANOR the amount is CobGM minus 260000, and for product 24 it is
        ' CobGM as is.
        DatoCobE(Cnt + 1) = Cobertura(4, 0, CobGM - If(Prod = 24, 0, RCEsp))
        DatoCobE(Cnt + 2) = Cobertura(33, 0, 0)
        DatoCobE(Cnt + 3) = Cobertura(34, 0, CobPL)
        Select Case Left(Config, 4)
            Case Left("DALRIREX", 4)
                DatoCobE(Cnt + 4) = Cobertura(96, 0, CobRCMC)
            Case Left("ELVOMEX", 4)
                If TP = TipoPlan.Limitada Then
                    DatoCobE(Cnt + 4) = Cobertura(48, 0, CobMC)
                    DatoCobE(Cnt + 5) = Cobertura(83, 0, 0)
                    DatoCobE(Cnt + 6) = Cobertura(87, 0, CobRCBP)
                    DatoCobE(Cnt + 7) = Cobertura(98, 0, 0)
                    DatoCobE(Cnt + 8) = Cobertura(96, 0, CobRCMC)
                End If
            Case Left("OBDANOR", 4)
                DatoCobE(Cnt + 4) = Cobertura(48, 0, CobMC)
                DatoCobE(Cnt + 5) = Cobertura(96, 0, CobRCMC)
        End Select
        Return DatoCobE
    End Function

    ''' <summary>
    ''' Wraps one quote coverage. Unlike Cobertura1, the amount goes to SumaAsegurada and the
    ''' deductible to Deducible.
    ''' </summary>
    Public Function Cobertura(ByVal Cob As Integer, ByVal Ded As Integer, ByVal SA As Integer) As atCotiza.Coberturas1
        Dim DCobert As New atCotiza.Coberturas1

        DCobert.Cobertura = Cob
        DCobert.Deducible = Ded
        DCobert.SumaAsegurada = SA

        Cobertura = DCobert
    End Function

    ''' <summary>
    ''' Builds the one-element security array of the quote request from the Atlas user and password.
    ''' </summary>
    Public Function Seguridad(ByVal obj As PolizaVO) As atCotiza.DatosSeguridad()

        Dim DatoSeg(0) As atCotiza.DatosSeguridad
        Dim DSeg As New atCotiza.DatosSeguridad
        DSeg.CveUsuario = obj.Config.Atlas.User
        DSeg.Password = obj.Config.Atlas.Pass

        DatoSeg(0) = DSeg
        Return DatoSeg
    End Function

End Class
