Imports garnerex.EL
Imports garnerex.VO
Imports garnerex.VO.Enums
Imports Xunit

''' <summary>
''' Rules that Latino's builders apply to a quote request, for cars (ObjLatino) and taxis
''' (ObjLatinoTax): the package, payment and state codes and the coverages each plan carries.
''' </summary>
Public Class LatinoTests

    Private Shared Function Poliza(Plan As TipoPlan, Forma As FormaPago, Valor As Integer, Estado As String, Municipio As String) As PolizaVO
        Return New PolizaVO With {
            .TipoPlan = Plan, .FormaPago = Forma,
            .Config = New ConfigClass With {.Latino = New LatinoClass With {.App = "1", .AppTax = "2", .Token = "t", .User = "u", .Pass = "p", .Agente = "9", .Descuento = 0, .Tarifa = 1, .TarifaTax = 1}},
            .Asegurado = New PersonaClass With {.RazonSoc = "JUAN PEREZ", .Direccion = New DireccionClass With {.CodEstado = Estado, .CodMunicipio = Municipio}},
            .Vehiculo = New VehiculoClass With {.Modelo = "2020", .Valor = Valor, .Serie = "S1", .Placas = "P1", .Motor = "M1", .Pasajeros = 5,
                                                .Latino = New ClavesClass With {.Clave = "100", .Marca = "10", .SubMarca = "20"}}}
    End Function

    <Fact>
    Public Sub CocheCodigosYCoberturasPorPlan()
        Dim o As New ObjLatino
        ' An invoice value of 250000, state "09" and municipio "003".
        Dim Amplia = o.CotizacionLatino(Poliza(TipoPlan.Amplia, FormaPago.Semestral, 250000, "09", "003"))
        ' Amplia sends nine coverages, starting with damage (DM) and theft (RT).
        Assert.Equal({"DM", "RT", "RC", "RCE", "GM", "DJ", "AI", "MA", "CR"}, Amplia.coberturasAmparadas.Select(Function(c) c.Clave))
        ' Amplia is package "0", semiannual payment is "1", and state "09" is sent without its
        ' leading zero as "9".
        Assert.Equal({"0", "1", "9"}, {Amplia.caracteristicasCotizacion.ClavePaquete, Amplia.caracteristicasCotizacion.ClaveFormaPago, Amplia.caracteristicasCotizacion.ClaveEstado})
        ' An invoice value is sent with its date and labels the damage and theft sums.
        Assert.Equal(250000.0, Amplia.ValorFactura)
        Assert.Equal("VALOR FACTURA", Amplia.coberturasAmparadas(0).DescripcionSumaAsegurada)
        Assert.NotEqual("", Amplia.FechaFactura)

        ' Value 0 means no invoice: the date stays empty and the first coverage is labelled as
        ' commercial value.
        Dim Limitada = o.CotizacionLatino(Poliza(TipoPlan.Limitada, FormaPago.Trimestral, 0, "15", "013"))
        ' Limitada leaves out DM, is package "1", and quarterly payment is "2".
        Assert.Equal({"RT", "RC", "RCE", "GM", "DJ", "AI", "MA"}, Limitada.coberturasAmparadas.Select(Function(c) c.Clave))
        Assert.Equal({"1", "2"}, {Limitada.caracteristicasCotizacion.ClavePaquete, Limitada.caracteristicasCotizacion.ClaveFormaPago})
        ' Municipalities of the State of Mexico carry Latino's own state key.
        Assert.Equal(CStr(CInt(Enums.EdosLatino.Atizapan)), Limitada.caracteristicasCotizacion.ClaveEstado)
        Assert.Equal({"", "VALOR COMERCIAL"}, {Limitada.FechaFactura, Limitada.coberturasAmparadas(0).DescripcionSumaAsegurada})

        ' Municipio "999" of state 15 has no Latino key of its own, so the plain state code "15"
        ' is sent.
        Dim Residente = o.CotizacionLatino(Poliza(TipoPlan.Residente, FormaPago.Anual, 0, "15", "999"))
        ' Residente drops both DM and RT, is package "2", and annual payment is "0".
        Assert.Equal({"RC", "RCE", "GM", "DJ", "AI", "MA"}, Residente.coberturasAmparadas.Select(Function(c) c.Clave))
        Assert.Equal({"2", "0", "15"}, {Residente.caracteristicasCotizacion.ClavePaquete, Residente.caracteristicasCotizacion.ClaveFormaPago, Residente.caracteristicasCotizacion.ClaveEstado})
    End Sub

    <Fact>
    Public Sub TaxiCodigosYCoberturasPorPlan()
        Dim o As New ObjLatinoTax
        ' Each case holds the plan, the coverages expected in order, the package code and the
        ' package-type code.
        Dim Casos = {
            (TipoPlan.RCADM, {"DM", "RT", "RC", "RCV", "GM", "DJ", "AI", "MA"}, "0", "5"),
            (TipoPlan.RCA, {"RT", "RC", "RCV", "GM", "DJ", "AI", "MA"}, "1", "5"),
            (TipoPlan.RC, {"RC", "RCV", "GM", "DJ", "AI", "MA"}, "2", "32")}
        For Each Caso In Casos
            Dim d = o.CotizacionLatino(Poliza(Caso.Item1, FormaPago.Anual, 180000, "18", "001"))
            ' Taxi plans carry RCV where the car plans carry RCE.
            Assert.Equal(Caso.Item2, d.coberturasAmparadas.Select(Function(c) c.Clave))
            Assert.Equal({Caso.Item3, Caso.Item4}, {d.ClavePaquete, d.ClaveTipoPaquete})
            ' Baja California: product 30 at sales point 241.
            Assert.Equal({"30", "241"}, {d.ClaveProducto, d.ClavePuntoVenta})
            ' The taxi builder authenticates with AppTax ("2"), not App.
            Assert.Equal(2L, d.credencial.IdApp)
        Next
    End Sub

End Class

''' <summary>
''' Latino's jobs through the started back end and the insurers' stand-in: a car, and a taxi
''' (SumaAsegurada Publico), quoted and issued; the car's documents printed; an issue refused.
''' </summary>
Public Class LatinoJobTests

    <Fact>
    Public Sub CotizandoPricesACarAndATaxiAndKeepsTheirQuoteNumbers()
        Dim Coche = Cotiza("Amplia", "Semestral")
        ' Insurer 15 is Latino.
        Dim Cot = Cotizacion(Coche, 15)
        ' Semiannual payment makes the first receipt positive but less than the total.
        Assert.True(CDec(Cot("PrimerPago")) > 0 AndAlso CDec(Cot("PrimerPago")) < CDec(Cot("TotalPagar")))
        Assert.Contains("DM", Consulta("SELECT Clave FROM PolizaCob WHERE NoCotizacion = @p0 AND Cotizacion = @p1", Coche, Cot("Cotizacion").ToString()).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()))
        ' Guardar's quote number is kept as the pre-policy number.
        Assert.Equal("C" & Cot("Cotizacion").ToString(), Servidor.Trabajo("PolizaDAO.Selecciona", "CotizacionID", Coche, "TipoDocumento", "Cotizacion")("Resultado")("NoPrePoliza").ToString())

        ' SumaAsegurada "Publico" is what makes this quote a taxi.
        Dim Taxi = Cotiza("RC", "Anual", "Publico")
        Cot = Cotizacion(Taxi, 15)
        ' The sum type is stored as given, and an annual taxi has one receipt equal to the total.
        Assert.Equal({"Publico", CDec(Cot("TotalPagar")).ToString()}, {Cot("SumaAsegurada").ToString(), CDec(Cot("PrimerPago")).ToString()})
        Assert.Contains("RCV", Consulta("SELECT Clave FROM PolizaCob WHERE NoCotizacion = @p0 AND Cotizacion = @p1", Taxi, Cot("Cotizacion").ToString()).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()))
    End Sub

    <Fact>
    Public Sub EmitiendoNumbersACarAndATaxiAndImprimiendoFetchesTheDocuments()
        For Each Caso In {("Amplia", "Comercial"), ("RC", "Publico")}
            Dim No = ListaParaEmitir(Cotiza(Caso.Item1, "Anual", Caso.Item2), 15)
            Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
            Dim Pol = Poliza(No)
            ' Latino policy numbers are "15" followed by ten digits, for both the car and the
            ' taxi.
            Assert.Matches("^15[0-9]{10}$", Pol("NoPoliza").ToString())
            Assert.Equal(1, CInt(Pol("Status")))
            Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
            Assert.Contains(Bitacora(No), Function(r) r("Evento").ToString() = "RecuperaPdfs" AndAlso r("Mensaje").ToString() = "Fin")
        Next
    End Sub

    <Fact>
    Public Sub AnIssueWithoutSerialNumberIsRefused()
        ' An empty serial is refused, and the message names NumeroSerie.
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Anual"), 15, Serie:="")
        Dim Msg = Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString()
        Assert.Contains("NumeroSerie", Msg)
        Rechazada(No, Msg)
    End Sub

End Class
