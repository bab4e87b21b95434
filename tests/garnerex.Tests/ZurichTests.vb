Imports garnerex.EL
Imports garnerex.VO
Imports Xunit

''' <summary>
''' Rules that Zurich's builders apply: the package and payment codes of a quote.
''' </summary>
Public Class ZurichTests

    ''' <summary>
    ''' The quote stores each package and payment form under the names PaqueteN and FPagoN give
    ''' back, and the loader reads the plan by that name: each must lead back to the plan and the
    ''' payment form the request was built from, in both code families and for cars and motorcycles.
    ''' </summary>
    <Theory>
    <InlineData(0, 1)>
    <InlineData(10, 1)>
    <InlineData(0, 2)>
    <InlineData(10, 2)>
    Public Sub PaqueteYFormaDePagoVuelvenAlPlanPedido(CobSA As Integer, TipoVehiculo As Integer)
        Dim Antes = General.CobSA
        Try
            General.CobSA = CobSA
            Dim z As New ObjZuchV2
            Assert.Equal("Amplia", z.PaqueteN(z.Paquete(Enums.TipoPlan.Amplia, TipoVehiculo, "")))
            Assert.Equal("Limitada", z.PaqueteN(z.Paquete(Enums.TipoPlan.Limitada, TipoVehiculo, "")))
            Assert.Equal("RespCivil", z.PaqueteN(z.Paquete(Enums.TipoPlan.RC, TipoVehiculo, "")))
            Assert.Equal({"Anual", "Semestral", "Trimestral", "Mensual"},
                         {Enums.FormaPago.Anual, Enums.FormaPago.Semestral, Enums.FormaPago.Trimestral, Enums.FormaPago.Mensual}.Select(Function(f) z.FPagoN(z.FPago(f))))
        Finally
            General.CobSA = Antes
        End Try
    End Sub

End Class

''' <summary>
''' Zurich's jobs through the started back end (api.ashx and the insurers' stand-in), with the seed
''' Config (Zurich's first version, General.Zurv = 1): quote, issue and print of the policy and its
''' receipt, and an issue that Zurich refuses.
''' </summary>
Public Class ZurichJobTests

    ''' <summary>
    ''' The plan asked for is stored with every payment form Zurich prices, under the folio plus the
    ''' first letters of plan and form; the first and later payments add up to the total. RC is
    ''' stored under its package's name, RespCivil.
    ''' </summary>
    <Fact>
    Public Sub CotizandoGuardaCadaFormaDePagoDelPlan()
        For Each Caso In {("Amplia", "Amplia", {"1", "2", "3", "4"}), ("RC", "RespCivil", {"3", "4"})}
            Dim No = Cotiza(Caso.Item1, "Anual")
            Dim Filas = Consulta("SELECT Cotizacion, Version, TipoPlan, TipoPago, PrimaNeta, Recargo, Derecho, Impuesto, TotalPagar, PrimerPago, SubPago, ClaveAmis FROM PolizaCot WHERE NoCotizacion = @p0 AND AseguradoraID = @p1 ORDER BY CotizacionID", No, 9).Rows.Cast(Of DataRow).ToList()
            Dim Letra = Caso.Item2.Substring(0, 1)
            Assert.Equal({"A", "S", "T", "M"}.Select(Function(f) Letra & f), Filas.Select(Function(r) r("Version").ToString()))
            Assert.Equal({"Anual", "Semestral", "Trimestral", "Mensual"}, Filas.Select(Function(r) r("TipoPago").ToString()))
            For Each r In Filas
                Dim Pagos = {1, 2, 4, 12}(Filas.IndexOf(r))
                Assert.Equal(CDec(r("PrimaNeta")) + CDec(r("Recargo")) + CDec(r("Derecho")) + CDec(r("Impuesto")), CDec(r("TotalPagar")))
                Assert.Equal(CDec(r("TotalPagar")), CDec(r("PrimerPago")) + (Pagos - 1) * CDec(r("SubPago")))
                Assert.Equal({Caso.Item2, "7001"}, {r("TipoPlan").ToString(), r("ClaveAmis").ToString()})
            Next
            Assert.Equal(Caso.Item3, Consulta("SELECT Clave FROM PolizaCob WHERE Cotizacion = @p0 AND NoCotizacion = @p1 ORDER BY CoberturaID", Filas(0)("Cotizacion").ToString() & Letra, No).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()))
            ' Civil liability (clave 3) has no deductible: its text is "0%", not a bare "%".
            Assert.Equal("0%", Consulta("SELECT DedDesc FROM PolizaCob WHERE Cotizacion = @p0 AND NoCotizacion = @p1 AND Clave = '3'", Filas(0)("Cotizacion").ToString() & Letra, No).Rows(0)(0).ToString())
        Next
    End Sub

    <Fact>
    Public Sub EmitiendoNumeraLaPolizaEImprimiendoTraePolizaYRecibo()
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Anual"), 9)
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Pol = Poliza(No)
        Assert.Matches("^1[0-9]{9}$", Pol("NoPoliza").ToString())
        Assert.EndsWith(Pol("NoPrePoliza").ToString(), Pol("NoPoliza").ToString())

        Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Log = Bitacora(No)
        Assert.Equal(2, Log.Where(Function(r) r("Evento").ToString() = "RecuperaPdfs" AndAlso r("Mensaje").ToString() = "Fin").Count())
        Assert.DoesNotContain(Log, Function(r) r("Tipo").ToString() = "Error")
    End Sub

    ''' <summary>
    ''' Continuing the purchase issues first; Zurich's schema fault comes back without the
    ''' service's address and element namespace, and nothing is stored.
    ''' </summary>
    <Fact>
    Public Sub UnaEmisionQueZurichRechazaVuelveYNoSeGuarda()
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Anual"), 9, Rfc:="")
        Dim Msg = Servidor.Trabajo("Continuar", "NoCotizacion", No, "UrlOK", "http://127.0.0.1/pago_req.aspx")("Msg").ToString()
        Assert.StartsWith("rfc value", Msg)
        Assert.Equal("", Poliza(No)("NoPoliza").ToString())
        Assert.Equal(1, Consulta("SELECT LogID FROM PolizaLog WHERE NoCotizacion = @p0 AND Evento = @p1 AND Tipo = @p2", No, "Expedicion", "Aplicacion").Rows.Count)
    End Sub

End Class
