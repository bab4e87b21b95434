Imports garnerex.EL
Imports garnerex.VO
Imports Xunit

''' <summary>
''' Banorte: how its builder turns the pre-quote into the quote, and the issue request's parties,
''' payment and numbers.
''' </summary>
Public Class BanorteTests

    Private Function Poliza() As PolizaVO
        Dim Persona = Function(Tipo As String) New PersonaClass With {.TpoPersona = Tipo, .Nombres = "Ana", .ApellidoPat = "Lopez", .ApellidoMat = "Ruiz", .RazonSoc = "Ana SA", .Rfc = "LORA850304AB1",
            .Genero = "H", .Correo = "ana@x.mx", .FechaNacimiento = #3/4/1985#,
            .Direccion = New DireccionClass With {.Calle = "Uno", .NoExt = "1", .CodigoPostal = "64000", .Colonia = "Centro", .Estado16 = "NUEVO LEON", .Municipio16 = "MONTERREY", .Telefono = "5512345678"}}
        Return New PolizaVO With {.Code = "COT1234", .NoCotizacion = "161234", .TipoPlan = Enums.TipoPlan.Amplia, .FormaPago = Enums.FormaPago.Anual, .ModoPago = Enums.ModoPago.TranBanc,
            .SumaAsegurada = Enums.SumaAsegurada.Comercial, .FechaInicio = #1/1/2026#, .Asegurado = Persona("F"), .Contratante = Persona("M"),
            .Vehiculo = New VehiculoClass With {.Modelo = "2020", .Valor = 250000, .Serie = "S1", .Motor = "M1", .Placas = "P1", .Banorte = New ClavesClass With {.Clave = "B1"}},
            .Config = New ConfigClass With {.Banorte = New BanorteClass With {.Agente = "AG16", .Oficina = "OF16"}}}
    End Function

    <Fact>
    Public Sub QuoteRepeatsWhatThePreQuotePriced()
        Dim Item = New Banorte.obj.Items With {.indice = 7, .habilitada = True, .nombreTipoCobertura = "ROBO TOTAL", .montoSumaAsegurada = 250000, .montoDeducible = 10}
        Dim Pre As New Banorte.obj.PreCotizacion With {.data = New Banorte.obj.Datos With {.polizas = New List(Of Banorte.obj.Poliza) From {New Banorte.obj.Poliza With {
            .nombreProducto = "AUTOS", .claveIntermediario = "AG16", .nombreCategoria = "AUTOS RESIDENTES", .codigoPostal = "64000", .vigencia = "ANUAL",
            .certificado = New Banorte.obj.Certificado With {.nombrePlan = "AMPLIA", .items = New List(Of Banorte.obj.Items) From {Item},
                .vehiculo = New Banorte.obj.Vehiculo With {.claveBanorte = "B1", .anio = 2020, .nombreUso = "PARTICULAR", .nombreServicio = "PARTICULAR"}},
            .resumenCotizacion = New Banorte.obj.Resumen With {.nombreFormaPago = "ANUAL", .primaNeta = 1000, .montoRecargo = 0, .montoDerecho = 550, .iva = 248, .primaTotal = 1798}}}}}
        Dim Req = New ObjBanorte().CotizacionBanorte(Poliza(), Pre)
        Assert.Equal({"AUTOS", "AMPLIA", "B1", "ANUAL", "COT1234"}, {Req.nombreProducto, Req.nombrePaquete, Req.claveBanorte, Req.nombreFormaPago, Req.referencia})
        Assert.Equal(1798D, Req.resumenCotizacion.primaTotal)
        Assert.Equal({"7", "ROBO TOTAL"}, {Req.items(0).indice, Req.items(0).nombreTipoCobertura})
        Assert.Equal(250000D, Req.items(0).montoSumaAsegurada)
        Assert.Equal("MASCULINO", Req.respuestas(1).valor)
    End Sub

    <Fact>
    Public Sub IssueNamesThePartiesThePaymentAndTheNumbers()
        Dim Req = New ObjBanorte().EmisionBanorte(Poliza())
        Assert.Equal({"161234", "COT1234", "PARTICULAR"}, {Req.numCotizacion, Req.referencia, Req.nombreServicio})
        Assert.Equal(1234, Req.emision.numPoliza)
        ' A person is FÍSICA with no business name; a company MORAL with it.
        Assert.Equal({"FÍSICA", "", "MORAL", "Ana SA"}, {Req.asegurado.tipoPersona, Req.asegurado.razonSocial, Req.contratante.tipoPersona, Req.contratante.razonSocial})
        Assert.Equal({"MASCULINO", "NUEVO LEON", "MONTERREY"}, {Req.conductores(0).sexo, Req.asegurado.domicilio.estado, Req.asegurado.domicilio.municipio})
        ' Payment mode 1 pays at the bank: no card is read.
        Assert.Equal("EFECTIVO", Req.conductoCobro.conducto)
        Dim Taxi = Poliza()
        Taxi.SumaAsegurada = Enums.SumaAsegurada.Publico
        Assert.Equal("PUBLICO LOCAL", New ObjBanorte().EmisionBanorte(Taxi).nombreServicio)
    End Sub

End Class
