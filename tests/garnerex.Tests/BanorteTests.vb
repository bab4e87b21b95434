Imports garnerex.EL
Imports garnerex.VO
Imports Xunit

''' <summary>
''' Banorte: how its builder turns the pre-quote into the quote, and the issue request's parties,
''' payment and numbers.
''' </summary>
Public Class BanorteTests

    ''' <summary>
    ''' Builds a Banorte policy whose insured is a person (F) and whose contracting party is a
    ''' company (M), both from one template that differs only in type.
    ''' </summary>
    Private Function Poliza() As PolizaVO
        ' Genero H is what the requests show as MASCULINO. The address's Estado16 and Municipio16
        ' are the fields the issue sends as state and municipality.
        Dim Persona = Function(Tipo As String) New PersonaClass With {.TpoPersona = Tipo, .Nombres = "Ana", .ApellidoPat = "Lopez", .ApellidoMat = "Ruiz", .RazonSoc = "Ana SA", .Rfc = "LORA850304AB1",
            .Genero = "H", .Correo = "ana@x.mx", .FechaNacimiento = #3/4/1985#,
            .Direccion = New DireccionClass With {.Calle = "Uno", .NoExt = "1", .CodigoPostal = "64000", .Colonia = "Centro", .Estado16 = "NUEVO LEON", .Municipio16 = "MONTERREY", .Telefono = "5512345678"}}
        ' Code becomes the requests' referencia and NoCotizacion their numCotizacion; from 161234
        ' the issue's numPoliza comes out as 1234. Bank transfer is the mode the issue sends as
        ' EFECTIVO, and the agent AG16 matches the pre-quote's intermediary.
        Return New PolizaVO With {.Code = "COT1234", .NoCotizacion = "161234", .TipoPlan = Enums.TipoPlan.Amplia, .FormaPago = Enums.FormaPago.Anual, .ModoPago = Enums.ModoPago.TranBanc,
            .SumaAsegurada = Enums.SumaAsegurada.Comercial, .FechaInicio = #1/1/2026#, .Asegurado = Persona("F"), .Contratante = Persona("M"),
            .Vehiculo = New VehiculoClass With {.Modelo = "2020", .Valor = 250000, .Serie = "S1", .Motor = "M1", .Placas = "P1", .Banorte = New ClavesClass With {.Clave = "B1"}},
            .Config = New ConfigClass With {.Banorte = New BanorteClass With {.Agente = "AG16", .Oficina = "OF16"}}}
    End Function

    <Fact>
    Public Sub QuoteRepeatsWhatThePreQuotePriced()
        ' A single enabled coverage whose index, name and sum insured the quote must carry over
        ' unchanged; the index is sent as text, so 7 becomes "7".
        Dim Item = New Banorte.obj.Items With {.indice = 7, .habilitada = True, .nombreTipoCobertura = "ROBO TOTAL", .montoSumaAsegurada = 250000, .montoDeducible = 10}
        ' The pre-quote holds one policy with its plan, vehicle and premium summary. The quote
        ' takes product, plan, key and payment form from it, and its total of 1798 too.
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
        ' The second answer of the questionnaire is the insured's sex, taken from Genero H.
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
        ' A public sum type switches the service from PARTICULAR to PUBLICO LOCAL on an otherwise
        ' identical policy.
        Dim Taxi = Poliza()
        Taxi.SumaAsegurada = Enums.SumaAsegurada.Publico
        Assert.Equal("PUBLICO LOCAL", New ObjBanorte().EmisionBanorte(Taxi).nombreServicio)
    End Sub

    <Fact>
    Public Sub IssueSendsMidnightDatesOnTheTwentyFourHourClock()
        ' Dates go out as year-month-day with a 24-hour time, so midnight shows 00:00:00 rather
        ' than 12:00:00.
        Dim Req = New ObjBanorte().EmisionBanorte(Poliza())
        Assert.Equal({"2026-01-01 00:00:00", "1985-03-04 00:00:00"}, {Req.emision.fechaInicioVigencia, Req.asegurado.FechaNacimiento})
    End Sub

End Class

''' <summary>
''' Banorte's jobs through the started back end (api.ashx and the insurers' stand-in): quote (pre-quote
''' then quote); issue and print; an issue that Banorte refuses. Banorte's office and agent come from
''' the user RL53's row, and its issue takes the request's number as an Integer, so the requests here
''' are RL53's with nine digits.
''' </summary>
Public Class BanorteJobTests

    ''' <summary>
    ''' Random.Next excludes its upper bound, so the number is always COT followed by exactly nine
    ''' digits, which fits in the issue's Integer.
    ''' </summary>
    Private Shared Function Cotiza() As String
        Return Servidor.Cotiza(App:="RL53", No:="COT" & New Random().Next(100000000, 999999999))
    End Function

    <Fact>
    Public Sub CotizandoStoresBanortesPremiumCoveragesAndReceipts()
        Dim No = Cotiza()
        Dim Cot = Cotizacion(No, 16)
        ' The stored quote number is 16 followed by the request's nine digits, so COT123456789
        ' would be stored as 16123456789.
        Assert.Equal("16" & Right(No, 9), Cot("Cotizacion").ToString())
        Assert.True(CDec(Cot("PrimaNeta")) > 0)
        Assert.Equal(CDec(Cot("PrimaNeta")) + CDec(Cot("Recargo")) + CDec(Cot("Derecho")) + CDec(Cot("Impuesto")), CDec(Cot("TotalPagar")))
        ' The first payment comes from the pre-quote's option for the same payment form.
        Assert.Equal(CDec(Cot("TotalPagar")), CDec(Cot("PrimerPago")))
        Dim Coberturas = Consulta("SELECT Clave, PrimaNeta FROM PolizaCob WHERE Cotizacion = @p0", Cot("Cotizacion").ToString()).Rows.Cast(Of DataRow)
        Assert.Contains(Coberturas, Function(r) r("Clave").ToString() = "1")
        ' Each coverage row keeps its own net premium, and together the rows must add up to the
        ' quote's net premium.
        Assert.Equal(CDec(Cot("PrimaNeta")), Coberturas.Sum(Function(r) CDec(r("PrimaNeta"))))
        Dim Recibos = Consulta("SELECT PrimaTotal FROM PolizaRes WHERE Cotizacion = @p0", Cot("Cotizacion").ToString())
        ' Banorte stores a single receipt, and its total is the first payment.
        Assert.Equal(1, Recibos.Rows.Count)
        Assert.Equal(CDec(Cot("PrimerPago")), CDec(Recibos.Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub EmitiendoNumbersThePolicyAndImprimiendoFetchesIt()
        Dim No = Cotiza()
        ' ListaParaEmitir prepares the quote for Banorte's issue; its return value is ignored
        ' because No is already known.
        ListaParaEmitir(No, Enums.Aseguradora.Banorte)
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Pol = Poliza(No)
        ' The policy number is 1DB-16 followed by the request's nine digits, which is the stored
        ' quote number with a prefix.
        Assert.Equal("1DB-16" & Right(No, 9), Pol("NoPoliza").ToString())
        Assert.Equal(1, CInt(Pol("Status")))

        Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
        Impreso(No)
    End Sub

    <Fact>
    Public Sub AnIssueBanorteRefusesComesBackAndNothingIsStored()
        Dim No = Cotiza()
        ListaParaEmitir(No, Enums.Aseguradora.Banorte, Serie:="")
        Dim Msg = Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString()
        ' The refusal for an empty serial number names Banorte's field numSerie.
        Assert.Contains("numSerie", Msg)
        Rechazada(No, Msg)
    End Sub

End Class
