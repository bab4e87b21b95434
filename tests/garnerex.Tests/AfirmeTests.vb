Imports garnerex.EL
Imports garnerex.VO
Imports Newtonsoft.Json.Linq
Imports Xunit

''' <summary>
''' Afirme: the codes its builder sends for plan, payment form, payment means, gender and card, and
''' the size of the coverage list by plan.
''' </summary>
Public Class AfirmeTests

    <Fact>
    Public Sub PlanPaymentGenderAndCardCodes()
        Dim A As New ObjAfirme
        Assert.Equal({1L, 3L, 0L, 678L, 1L}, {Enums.TipoPlan.AmplioBasico, Enums.TipoPlan.Amplio, Enums.TipoPlan.Basico, Enums.TipoPlan.DanosTotales, Enums.TipoPlan.RC}.Select(Function(p) A.Paquete(p)))
        Assert.Equal({1, 2, 3, 4, 1}, {Enums.FormaPago.Mensual, Enums.FormaPago.Semestral, Enums.FormaPago.Trimestral, Enums.FormaPago.Anual, Enums.FormaPago.Contado}.Select(Function(f) A.FPago(f)))
        Assert.Equal({15S, 8S, 4S, 0S}, {Enums.ModoPago.Cheque, Enums.ModoPago.EnLinea, Enums.ModoPago.DirectoAgente, Enums.ModoPago.TC}.Select(Function(m) A.MedioPago(m)))
        ' Male becomes M and female F; the letters mean other things before and after.
        Assert.Equal({"M", "F", ""}, {"H", "M", ""}.Select(Function(g) A.Sexo(g)))
        Assert.Equal({"MC", "VS", "AMEX"}, {"MasterCard", "Visa", "AMEX"}.Select(Function(t) A.GetTipoTarjeta(t)))
        Assert.Equal("64000-1", A.GetColonia("64000"))
    End Sub

    <Fact>
    Public Sub CoverageListGrowsWithThePlan()
        Dim A As New ObjAfirme
        Dim Tamano = Function(Plan As Enums.TipoPlan) A.Coberturas(New PolizaVO With {.TipoPlan = Plan}).Length
        Assert.Equal({10, 9, 8}, {Tamano(Enums.TipoPlan.AmplioBasico), Tamano(Enums.TipoPlan.Amplio), Tamano(Enums.TipoPlan.RC)})
    End Sub

End Class

''' <summary>
''' Afirme's jobs through the started back end (api.ashx and the insurers' stand-in): quote; issue
''' and print; the auto-expedible issue; an issue that Afirme refuses.
''' </summary>
Public Class AfirmeJobTests

    <Fact>
    Public Sub CotizandoStoresAfirmesPremiumCoveragesAndReceipts()
        Dim No = Cotiza()
        Dim Cot = Cotizacion(No, 11)
        Assert.True(CDec(Cot("PrimaNeta")) > 0)
        Assert.Equal(CDec(Cot("PrimaNeta")) + CDec(Cot("Recargo")) + CDec(Cot("Derecho")) + CDec(Cot("Impuesto")), CDec(Cot("TotalPagar")))
        ' The quote id is the request's last nine digits as a number; an annual payment is one receipt of the whole premium.
        Assert.Equal(CLng(Right(No, 9)).ToString(), Cot("Cotizacion").ToString())
        Dim Recibos = Consulta("SELECT PrimaTotal FROM PolizaRes WHERE Cotizacion = @p0", Cot("Cotizacion").ToString())
        Assert.Equal(1, Recibos.Rows.Count)
        Assert.Equal(CDec(Cot("TotalPagar")), CDec(Recibos.Rows(0)(0)))
        Dim Coberturas = Consulta("SELECT PrimaNeta FROM PolizaCob WHERE Cotizacion = @p0", Cot("Cotizacion").ToString()).Rows.Cast(Of DataRow)
        Assert.Equal(CDec(Cot("PrimaNeta")), Coberturas.Sum(Function(r) CDec(r(0))))
    End Sub

    <Fact>
    Public Sub EmitiendoNumbersThePolicyAndImprimiendoFetchesIt()
        Dim No = Cotiza()
        ListaParaEmitir(No, Enums.Aseguradora.Afirme)
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Pol = Poliza(No)
        Assert.Equal({"11" & Right(No, 9), CLng(Right(No, 9)).ToString()}, {Pol("NoPoliza").ToString(), Pol("NoPrePoliza").ToString()})
        Assert.Equal(1, CInt(Pol("Status")))

        Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
        Impreso(No)
    End Sub

    <Fact>
    Public Sub EmitirAEGivesBackTheResultsMessage()
        Dim No = Servidor.NuevaCotizacion()
        Dim Expedible As New JObject From {{"numeroSerie", "3N1CN7AD0LL800001"}, {"rfcCliente", "PELJ850412AB1"}, {"nombreRazonSocial", "JUAN PEREZ"},
            {"claveAmis", 8001}, {"modelo", 2020}, {"primaTotal", 5321.5}, {"numeroPoliza", 4321}}
        Assert.Equal("Póliza 4321 expedida a JUAN PEREZ por 5321.50.", Servidor.Trabajo("EmitirAE", "CotizacionID", No, "Json", Expedible.ToString())("Resultado").ToString())
        Expedible("numeroSerie") = ""
        Assert.Equal("Falta numeroSerie.", Servidor.Trabajo("EmitirAE", "CotizacionID", No, "Json", Expedible.ToString())("Resultado").ToString())
    End Sub

    <Fact>
    Public Sub AnIssueAfirmeRefusesComesBackAndThePolicyIsNotNumbered()
        Dim No = Cotiza()
        ListaParaEmitir(No, Enums.Aseguradora.Afirme, Serie:="")
        Dim Msg = Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString()
        Assert.Contains("numeroSerie", Msg)
        ' The quote step before the issue leaves the quote's id and no number.
        Dim Pol = Poliza(No)
        Assert.Equal({".", "0"}, {Pol("NoPoliza").ToString(), Pol("Status").ToString()})
        Assert.Equal(1, Consulta("SELECT LogID FROM PolizaLog WHERE NoCotizacion = @p0 AND Tipo = @p1 AND Mensaje = @p2", No, "Sistema", Msg).Rows.Count)
    End Sub

End Class
