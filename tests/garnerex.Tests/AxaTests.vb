Imports garnerex.EL
Imports garnerex.VO
Imports Xunit

''' <summary>
''' AXA: the plan, payment, operation and sum-insured codes that ObjAxa puts in its Bancs requests.
''' </summary>
Public Class AxaTests

    ''' <summary>
    ''' Every plan sends the five common covers; the plan adds its own and picks its package.
    ''' A value of -1 leaves the amount out of the request.
    ''' </summary>
    <Fact>
    Public Sub CoberturasYPaqueteSiguenAlPlan()
        Dim o As New ObjAxa
        Dim Antes = {General.CobRC, General.CobDM, General.CobRT}
        Try
            General.CobRC = 3000000 : General.CobDM = 5 : General.CobRT = 10
            Dim Codigos = Function(p As Enums.TipoPlan) o.Coberturas(p).Select(Function(c) c.coverCode).ToArray()
            Assert.Equal({"RC", "SERVAS", "GMO", "DL", "RCP", "DM", "CRI", "RT", "EDDP"}, Codigos(Enums.TipoPlan.Amplia))
            Assert.Equal({"RC", "SERVAS", "GMO", "DL", "RCP", "RT"}, Codigos(Enums.TipoPlan.RC))
            Assert.Equal(16, Codigos(Enums.TipoPlan.Amplisima).Length)
            Assert.Equal({"RC", "SERVAS", "GMO", "DL", "RCP"}, Codigos(Enums.TipoPlan.Basico).Take(5))
            Assert.Equal({"AM", "ES", "AP", "BA"}, {o.Paquete(Enums.TipoPlan.Amplia), o.Paquete(Enums.TipoPlan.RC), o.Paquete(Enums.TipoPlan.Amplisima), o.Paquete(Enums.TipoPlan.Basico)})

            Dim Amplia = o.Coberturas(Enums.TipoPlan.Amplia)
            Assert.Equal({3000000D, 5D, 10D}, {Amplia(0).sumInsured, Amplia(5).deductible, Amplia(7).deductible})
            Assert.Equal({True, False, False, True}, {Amplia(0).sumInsuredSpecified, Amplia(1).sumInsuredSpecified, Amplia(5).sumInsuredSpecified, Amplia(5).deductibleSpecified})
        Finally
            General.CobRC = Antes(0) : General.CobDM = Antes(1) : General.CobRT = Antes(2)
        End Try
    End Sub

    ''' <summary>
    ''' A quote asks Cotizar, an issue Emitir, and a quote that already has its number Actualizar;
    ''' cash and yearly payment are both a yearly frequency.
    ''' </summary>
    <Fact>
    Public Sub OperacionYFrecuenciaDePago()
        Dim o As New ObjAxa
        Assert.Equal({SecureBancsWS.issuanceTypeOperation.Cotizar, SecureBancsWS.issuanceTypeOperation.Emitir, SecureBancsWS.issuanceTypeOperation.Actualizar},
                     {o.TipoDoc(Enums.TipoDocumento.Cotizacion, ""), o.TipoDoc(Enums.TipoDocumento.Emision, ""), o.TipoDoc(Enums.TipoDocumento.Cotizacion, "C123")})
        Assert.Equal({SecureBancsWS.paymentFrequency.Anual, SecureBancsWS.paymentFrequency.Anual, SecureBancsWS.paymentFrequency.Semestral, SecureBancsWS.paymentFrequency.Trimestral},
                     {o.FreccPago(Enums.FormaPago.Anual), o.FreccPago(Enums.FormaPago.Contado), o.FreccPago(Enums.FormaPago.Semestral), o.FreccPago(Enums.FormaPago.Trimestral)})
    End Sub

    ''' <summary>
    ''' An invoice-value policy sends the invoice's value and date (a month back); any other sends
    ''' the commercial value without them. A vehicle with no serial number gets the placeholder of
    ''' its age (17 characters from model 1998, 18 before).
    ''' </summary>
    <Fact>
    Public Sub LaFacturaMandaSuValorYFecha()
        Dim o As New ObjAxa
        Dim p = Poliza(Enums.SumaAsegurada.Factura, "2015")
        Dim r = o.Vehiculo(p)(0)
        Assert.Equal({"IV", "9ABCDEF0123456798", "9"}, {r.typeOfSumInsured, r.VIN, r.plateIssueState})
        Assert.Equal(185000D, r.invoiceAgreedValue)
        Assert.Equal(Today.AddMonths(-1), r.invoiceDate)
        Assert.True(r.invoiceAgreedValueSpecified And r.invoiceDateSpecified)

        r = o.Vehiculo(Poliza(Enums.SumaAsegurada.Comercial, "1995"))(0)
        Assert.Equal({"CV", "90ABCDEF0123456798"}, {r.typeOfSumInsured, r.VIN})
        Assert.False(r.invoiceAgreedValueSpecified Or r.invoiceDateSpecified)
    End Sub

    ''' <summary>
    ''' The business line's term runs twelve months for a yearly plan, one for a monthly one.
    ''' </summary>
    <Fact>
    Public Sub LaVigenciaDeLaLineaDeNegociosSigueAlPlan()
        Dim o As New ObjAxaEsp
        Assert.Equal({12, 1, 3}, {o.Meses(Enums.TipoPlan.Anual), o.Meses(Enums.TipoPlan.Mensual), o.Meses(Enums.TipoPlan.Trimestral)})
    End Sub

    Private Function Poliza(Suma As Enums.SumaAsegurada, Modelo As String) As PolizaVO
        Return New PolizaVO With {
            .SumaAsegurada = Suma, .TipoPlan = Enums.TipoPlan.Amplia,
            .Vehiculo = New VehiculoClass With {.Modelo = Modelo, .Valor = 185000, .Serie = "", .Placas = "", .Motor = "",
                                                .Axa = New ClavesClass With {.Clave = "A1001", .Tipo = "1", .Marca = "NI"}},
            .Asegurado = New PersonaClass With {.Direccion = New DireccionClass With {.CodEstado = "09"}}}
    End Function

End Class

''' <summary>
''' AXA's jobs through the started back end (api.ashx and the insurers' stand-in), with the seed
''' Config (Bancs, General.Axav = 1, and the business line): quote, issue and print, and an issue
''' that AXA refuses.
''' </summary>
Public Class AxaJobTests

    <Fact>
    Public Sub CotizandoGuardaLaPrimaDeAxaYDeSuLineaDeNegocios()
        Dim No = Cotiza("Amplia", "Semestral")
        Dim Axa = Cotizacion(No, 4)
        Assert.True(CDec(Axa("Recargo")) > 0)
        Assert.Equal(CDec(Axa("PrimaNeta")) + CDec(Axa("Recargo")) + CDec(Axa("Derecho")) + CDec(Axa("Impuesto")), CDec(Axa("TotalPagar")))
        Assert.Equal(Math.Round(CDec(Axa("TotalPagar")) / 2, 2, MidpointRounding.AwayFromZero), CDec(Axa("PrimerPago")))
        Assert.Equal("A1001", Axa("ClaveAmis").ToString())
        Assert.Equal({"RC", "SERVAS", "GMO", "DL", "RCP", "DM", "CRI", "RT", "EDDP"},
                     Consulta("SELECT Clave FROM PolizaCob WHERE Cotizacion = @p0 AND NoCotizacion = @p1 ORDER BY CoberturaID", Axa("Cotizacion"), No).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()))

        Dim Linea = Cotizacion(No, 41)
        Assert.Equal({"RespCivil", "Anual"}, {Linea("TipoPlan").ToString(), Linea("TipoPago").ToString()})
        Assert.True(CDec(Linea("TotalPagar")) > 0)
    End Sub

    <Theory>
    <InlineData(4)>
    <InlineData(41)>
    Public Sub EmitiendoNumeraLaPolizaEImprimiendoTraeSuDocumento(Aseguradora As Integer)
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Anual"), Aseguradora)
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Pol = Poliza(No)
        Assert.Matches("^AX[0-9]{6}$", Pol("NoPoliza").ToString())
        Assert.Equal(1, CInt(Pol("Status")))

        Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
        Impreso(No)
    End Sub

    <Fact>
    Public Sub UnaEmisionQueAxaRechazaVuelveYNoSeGuarda()
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Anual"), 41, Rfc:="")
        Dim Msg = Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString()
        Assert.Equal("RFC del titular requerido", Msg)
        Rechazada(No, Msg)
    End Sub

End Class
