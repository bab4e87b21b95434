' Builds the three request objects for a Banorte auto policy from a PolizaVO. PreCotizacionBanorte
' assembles a pre-quote from the policy and fixed settings. CotizacionBanorte turns the
' PreCotizacion response into a quote request that repeats what Banorte returned. EmisionBanorte
' builds the issuance request with contractor, insured, driver and payment data, linked to the
' earlier quote through Obj.NoCotizacion and Obj.Code. No state is shared between calls. A
' SumaAsegurada of 5 consistently switches the product to 16 with taxi use and an empty gender
' answer.
Imports garnerex.EL.Banorte, System.Net

Public Class ObjBanorte
    Public Function PreCotizacionBanorte(ByVal Obj As garnerex.VO.PolizaVO) As Banorte.obj.PreCotizacionReq
        Dim msg As String = ""
        Dim Producto As Banorte.obj.cProducto = Banorte.obj.cProducto.CARROS_AUTOS
        ' When SumaAsegurada is 5, product 16 replaces CARROS_AUTOS. The same test later picks the
        ' TAXI use names, the alternate General coverage values and the empty gender passed to
        ' Respuesta.
        If Obj.SumaAsegurada = 5 Then Producto = 16
        Dim aseguradora As New Banorte.Cotizador
        ' The product name comes from the cotizador, using Obj.Code and a Token that carries the
        ' chosen product. msg is passed to the call but is not read afterwards.
        Dim NombreProd_BAN As String = aseguradora.GetProducto(Obj.Code, New obj.Token With {.Producto = Producto}, msg)
        Dim NombreUso_BAN As String = "PARTICULAR"
        Dim NombreServicio_BAN As String = "PARTICULAR"
        Dim CatOUsoBAN As String = "AUTOS RESIDENTES"
        If Producto = 16 Then
            NombreUso_BAN = "TAXI"
            NombreServicio_BAN = "PUBLICO LOCAL"
            CatOUsoBAN = "AUTOMOVILES RESIDENTES"
        End If

        Dim v_Sumas As New Banorte.Sumas
        ' Material damage and total theft are insured for the vehicle's value with deductibles
        ' from General. The remaining coverages below take fixed sums from General, and RespCivil
        ' reuses CobRC as its extension.
        v_Sumas.DañosMateriales = New Banorte.CoberturaClass With {.SumaAsegurada = Obj.Vehiculo.Valor, .Deducible = General.CobDM}
        v_Sumas.RoboTotal = New Banorte.CoberturaClass With {.SumaAsegurada = Obj.Vehiculo.Valor, .Deducible = General.CobRT}
        v_Sumas.ResponsabilidadCivil = New Banorte.CoberturaClass With {.SumaAsegurada = General.CobRC}
        v_Sumas.GastosMedicos = New Banorte.CoberturaClass With {.SumaAsegurada = General.CobGM}
        v_Sumas.RespCivil = New Banorte.RespCivilClass With {.Extencion = General.CobRC}
        v_Sumas.MuerteConductor = New Banorte.CoberturaClass With {.SumaAsegurada = General.CobMC}
        ' For the product 16 case, the p-prefixed General values replace both deductibles and the
        ' driver-death and medical sums. Both civil liability entries keep CobRC.
        If Obj.SumaAsegurada = 5 Then
            v_Sumas.DañosMateriales.Deducible = General.pCobDM
            v_Sumas.RoboTotal.Deducible = General.pCobRT
            v_Sumas.MuerteConductor.SumaAsegurada = General.pCobMC
            v_Sumas.GastosMedicos.SumaAsegurada = General.pCobGM
        End If
        ' Conf is only read for its URL. A URL containing "-pre" sends 10892 to Coberturas; any
        ' other URL sends 10672.
        Dim Conf As New Banorte.Configuracion

        ' municipio and estado are sent empty and the term is always ANUAL. Package, coverages and
        ' payment form are mapped by Banorte.Custom from the enum names of TipoPlan and FormaPago.
        Dim ReqBanorte As New obj.PreCotizacionReq With {
            .nombreProducto = NombreProd_BAN,
            .claveIntermediario = Obj.Config.Banorte.Agente,
            .nombreCategoria = CatOUsoBAN,
            .codigoPostal = Obj.Asegurado.Direccion.CodigoPostal,
            .municipio = "",
            .estado = "",
            .claveBanorte = Obj.Vehiculo.Banorte.Clave,
            .anio = Obj.Vehiculo.Modelo,
            .nombreUso = NombreUso_BAN,
            .nombreServicio = NombreServicio_BAN,
            .respuestas = Banorte.Custom.Respuesta(Obj.Vehiculo.Valor, If(Obj.SumaAsegurada = 5, "", Obj.Asegurado.Genero)),
            .nombrePaquete = Banorte.Custom.Paquete(Obj.TipoPlan.ToString),
            .items = Banorte.Custom.Coberturas(v_Sumas, Obj.TipoPlan.ToString(), Producto, If(Conf.URL.Contains("-pre"), 10892, 10672)),
            .nombreVigencia = "ANUAL",
            .nombreFormaPago = Banorte.Custom.Pago(Obj.FormaPago.ToString())
        }

        Return ReqBanorte
    End Function

    ''' <summary>
    ''' Only the first policy of the pre-quote response is read. A response with no polizas or no
    ''' certificado fails here rather than producing a partial request.
    ''' </summary>
    Public Function CotizacionBanorte(ByVal Obj As garnerex.VO.PolizaVO, Pre As Banorte.obj.PreCotizacion) As Banorte.obj.CotizacionReq
        Dim msg As String = ""
        Dim Listcoberturas As New List(Of Banorte.obj.Coberturas)

        ' Each item of the pre-quote certificate becomes one Coberturas entry in the same order.
        ' The numeric indice is converted to a string, and the enabled flag, coverage type, sum
        ' and deductible are kept as returned.
        For Each objCobertura As obj.Items In Pre.data.polizas(0).certificado.items
            Listcoberturas.Add(New Banorte.obj.Coberturas(CStr(objCobertura.indice), objCobertura.habilitada, objCobertura.nombreTipoCobertura, objCobertura.montoSumaAsegurada, objCobertura.montoDeducible))
        Next

        ' The prospect contacts are fixed values, not taken from Obj, so the quote request does
        ' not depend on the client's contact data.
        Dim Listcontacto As New List(Of Banorte.obj.Contacto)
        Listcontacto.Add(New Banorte.obj.Contacto("telefono", "55"))
        Listcontacto.Add(New Banorte.obj.Contacto("email", "correo@m.com"))

        ' Most fields are copied back from the pre-quote response's first policy, including its
        ' summary amounts. respuestas is recomputed from Obj with the same gender rule as the
        ' pre-quote. referencia links the quote to Obj.Code.
        Dim ReqBanorte As New obj.CotizacionReq With {
            .nombreProducto = Pre.data.polizas(0).nombreProducto,
            .claveIntermediario = Pre.data.polizas(0).claveIntermediario,
            .nombreCategoria = Pre.data.polizas(0).nombreCategoria,
            .codigoPostal = Pre.data.polizas(0).codigoPostal,
            .municipio = "",
            .estado = "",
            .claveBanorte = Pre.data.polizas(0).certificado.vehiculo.claveBanorte,
            .anio = Pre.data.polizas(0).certificado.vehiculo.anio,
            .nombreUso = Pre.data.polizas(0).certificado.vehiculo.nombreUso,
            .nombreServicio = Pre.data.polizas(0).certificado.vehiculo.nombreServicio,
            .respuestas = Banorte.Custom.Respuesta(Obj.Vehiculo.Valor, If(Obj.SumaAsegurada = 5, "", Obj.Asegurado.Genero)),
            .nombrePaquete = Pre.data.polizas(0).certificado.nombrePlan,
            .items = Listcoberturas,
            .nombreVigencia = Pre.data.polizas(0).vigencia,
            .nombreFormaPago = Pre.data.polizas(0).resumenCotizacion.nombreFormaPago,
            .resumenCotizacion = New obj.Resumen With {
                .iva = Pre.data.polizas(0).resumenCotizacion.iva,
                .montoDerecho = Pre.data.polizas(0).resumenCotizacion.montoDerecho,
                .montoRecargo = Pre.data.polizas(0).resumenCotizacion.montoRecargo,
                .nombreFormaPago = Pre.data.polizas(0).resumenCotizacion.nombreFormaPago,
                .primaNeta = Pre.data.polizas(0).resumenCotizacion.primaNeta,
                .primaTotal = Pre.data.polizas(0).resumenCotizacion.primaTotal
                },
            .prospecto = New obj.Prospecto With {
                .tipoPersona = "FÍSICA",
                .titulo = "SR.",
                .apellidoMaterno = "",
                .apellidoPaterno = "x",
                .nombre = "x",
                .razonSocial = "",
                .formasContacto = Listcontacto
                },
            .referencia = Obj.Code
        }

        Return ReqBanorte
    End Function

    Public Function EmisionBanorte(ByVal Obj As garnerex.VO.PolizaVO) As Banorte.obj.EmisionReq
        ' The quote code loses every "COT" and is converted implicitly to Integer, e.g. "COT1234"
        ' gives 1234. Any other non-digit text, or a number beyond Integer range, makes the
        ' conversion throw.
        Dim NumPoliza As Integer = Obj.Code.Replace("COT", "")
        Dim Producto As Banorte.obj.cProducto = Banorte.obj.cProducto.CARROS_AUTOS
        ' This is the same product 16 rule as the pre-quote, but only use and service change here
        ' because no category is sent at issuance.
        If Obj.SumaAsegurada = 5 Then Producto = 16

        Dim NombreUso_BAN As String = "PARTICULAR"
        Dim NombreServicio_BAN As String = "PARTICULAR"
        If Producto = 16 Then
            NombreUso_BAN = "TAXI"
            NombreServicio_BAN = "PUBLICO LOCAL"
        End If

        ' Contractor and insured each get their own phone from their address and their own email,
        ' unlike the fixed contacts of the quote request.
        Dim Contacto As New List(Of Banorte.obj.Contacto)
        Contacto.Add(New Banorte.obj.Contacto("telefono", Obj.Contratante.Direccion.Telefono))
        Contacto.Add(New Banorte.obj.Contacto("email", Obj.Contratante.Correo))

        Dim Contactoase As New List(Of Banorte.obj.Contacto)
        Contactoase.Add(New Banorte.obj.Contacto("telefono", Obj.Asegurado.Direccion.Telefono))
        Contactoase.Add(New Banorte.obj.Contacto("email", Obj.Asegurado.Correo))

        Dim ldata As New List(Of Banorte.obj.Conductor)
        ' The only driver listed is the insured. A gender of "H" maps to MASCULINO and every other
        ' value, including empty, maps to FEMENINO.
        ldata.Add(New Banorte.obj.Conductor(Obj.Asegurado.Nombres, Obj.Asegurado.ApellidoPat, Obj.Asegurado.ApellidoMat, If(Obj.Asegurado.Genero = "H", "MASCULINO", "FEMENINO"), 0))

        Dim Cobro As New obj.Cobro

        ' Any ModoPago other than 1 loads the card receipt stored under Obj.Code into objr. If no
        ' receipt row comes back, Cobro is sent with no fields set.
        If Obj.ModoPago <> 1 Then
            Dim objr As New ObjRecibo
            PolizaAuto.Instancia.SeleccionaRec(Obj.Code, objr, "", 0)
            If objr.Count <> 0 Then
                ' A TipoTarjeta of 3 means DEBITO and any other value CREDITO. A brand other than
                ' "Visa" is sent as MASTER CARD, so TipoTarjeta 3 with Tipo "Visa" and Banco "B"
                ' gives "TARJETA DEBITO - B - VISA".
                Cobro.conducto = "TARJETA " + If(objr._TipoTarjeta = 3, "DEBITO", "CREDITO") + " - " + objr._Banco + " - " + If(objr._Tipo = "Visa", "VISA", "MASTER CARD")
                Cobro.banco = objr._Banco
                Cobro.numConducto = objr._NoTarjeta
                Cobro.tipoTarjeta = If(objr._Tipo = "Visa", "VISA", "MASTER CARD")
                Cobro.mesVencimiento = objr._Mes
                Cobro.anioVencimiento = objr._Anio
                Cobro.codSeguridad = objr._CodSeguridad
            End If
        Else
            Cobro.conducto = "EFECTIVO"
        End If

        Dim ReqBanorte As New obj.EmisionReq
        ' The quote number from the earlier quote step ties this issuance to that quote.
        ReqBanorte.numCotizacion = Obj.NoCotizacion
        ReqBanorte.vehiculoEmision = New obj.VehiculoEmision With {
            .numPlaca = Obj.Vehiculo.Placas,
            .numSerie = Obj.Vehiculo.Serie,
            .numMotor = Obj.Vehiculo.Motor,
            .nciRepuve = ""
        }
        ReqBanorte.nombreBeneficiario = ""
        ReqBanorte.areaDepartamento = ""
        ReqBanorte.numInventario = ""
        ReqBanorte.referencia = Obj.Code
        ReqBanorte.nombreServicio = NombreServicio_BAN
        ' TpoPersona "F" gives FÍSICA with an empty razonSocial; any other value gives MORAL and
        ' sends RazonSoc. Birth dates use the "yyyy-MM-dd HH:mm:ss" pattern, and estadoCivil is
        ' always UNIÓN LIBRE.
        ReqBanorte.contratante = New obj.Cliente With {
            .tipoPersona = If(Obj.Contratante.TpoPersona = "F", "FÍSICA", "MORAL"),
            .rfc = Obj.Contratante.Rfc,
            .FechaNacimiento = Format(Obj.Contratante.FechaNacimiento, "yyyy-MM-dd HH:mm:ss"),
            .curp = "",
            .nombre = Obj.Contratante.Nombres,
            .apellidoPaterno = Obj.Contratante.ApellidoPat,
            .apellidoMaterno = Obj.Contratante.ApellidoMat,
            .razonSocial = If(Obj.Contratante.TpoPersona = "F", "", Obj.Contratante.RazonSoc),
            .estadoCivil = "UNIÓN LIBRE",
            .sexo = If(Obj.Contratante.Genero = "H", "MASCULINO", "FEMENINO"),
            .domicilio = New obj.Domicilio With {
                .calle = Obj.Contratante.Direccion.Calle,
                .numero = Obj.Contratante.Direccion.NoExt,
                .codigoPostal = Obj.Contratante.Direccion.CodigoPostal,
                .estado = Obj.Contratante.Direccion.Estado16,
                .municipio = Obj.Contratante.Direccion.Municipio16,
                .colonia = Obj.Contratante.Direccion.Colonia
            },
            .sic = "",
            .formasContacto = Contacto
        }

        ' The insured block follows the same mappings as the contractor, but reads every value
        ' from Asegurado.
        ReqBanorte.asegurado = New obj.Cliente With {
            .tipoPersona = If(Obj.Asegurado.TpoPersona = "F", "FÍSICA", "MORAL"),
            .rfc = Obj.Asegurado.Rfc,
            .FechaNacimiento = Format(Obj.Asegurado.FechaNacimiento, "yyyy-MM-dd HH:mm:ss"),
            .curp = "",
            .nombre = Obj.Asegurado.Nombres,
            .apellidoPaterno = Obj.Asegurado.ApellidoPat,
            .apellidoMaterno = Obj.Asegurado.ApellidoMat,
            .razonSocial = If(Obj.Asegurado.TpoPersona = "F", "", Obj.Asegurado.RazonSoc),
            .estadoCivil = "UNIÓN LIBRE",
            .sexo = If(Obj.Asegurado.Genero = "H", "MASCULINO", "FEMENINO"),
            .domicilio = New obj.Domicilio With {
                .calle = Obj.Asegurado.Direccion.Calle,
                .numero = Obj.Asegurado.Direccion.NoExt,
                .codigoPostal = Obj.Asegurado.Direccion.CodigoPostal,
                .estado = Obj.Asegurado.Direccion.Estado16,
                .municipio = Obj.Asegurado.Direccion.Municipio16,
                .colonia = Obj.Asegurado.Direccion.Colonia
            },
            .sic = "",
            .formasContacto = Contactoase
        }

        ReqBanorte.conductores = ldata
        ' numPoliza is the number stripped from Obj.Code above. numEmpleado reuses the Banorte
        ' agent key, and the start date uses the same date-time pattern as the birth dates.
        ReqBanorte.emision = New obj.EmisionDat With {
            .numPoliza = NumPoliza,
            .gerenteComercial = "",
            .sucursal = "",
            .numEmpleado = Obj.Config.Banorte.Agente,
            .fechaInicioVigencia = Format(Obj.FechaInicio, "yyyy-MM-dd HH:mm:ss"),
            .horaInicioVigencia = 0
        }
        ReqBanorte.conductoCobro = If(Obj.ModoPago = 1, Cobro, Cobro)

        ' Commission is not shared: the second and third intermediary keys are empty with 0
        ' percent each.
        ReqBanorte.compartirComision = New obj.Comision With {.claveIntermediario2 = "", .porcentajeIntermediario2 = 0, .claveIntermediario3 = "", .porcentajeIntermediario3 = 0}

        Return ReqBanorte
    End Function

End Class
