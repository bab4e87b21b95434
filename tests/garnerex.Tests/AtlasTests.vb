Imports garnerex.EL
Imports garnerex.VO
Imports garnerex.VO.Enums
Imports Xunit

''' <summary>
''' Rules that Atlas's builders apply: the plan code that picks the plan a quote stores, the
''' payment codes, and the coverages that the quote and the issue requests carry.
''' </summary>
Public Class AtlasTests

    ''' <summary>
    ''' General.Config is shared state that changes how the builders choose codes. Each test
    ''' therefore sets it and restores the saved value in Finally, even when an assertion fails.
    ''' </summary>
    <Fact>
    Public Sub PlanYFormaDePagoPorVersion()
        Dim Antes = General.Config
        Try
            General.Config = "LOCAL"
            ' Version one needs the vehicle key as well as the plan; in these cases only Amplia's
            ' code depends on it.
            Dim v1 As New ObjAtlas
            ' A key of six characters or more is a pickup, which changes Amplia's plan.
            Assert.Equal({2, 4, 10, 1, 3, 0}, {v1.Paquete(TipoPlan.Full, "1234"), v1.Paquete(TipoPlan.RC, "1234"), v1.Paquete(TipoPlan.Residente, "1234"),
                                               v1.Paquete(TipoPlan.Amplia, "1234"), v1.Paquete(TipoPlan.Amplia, "123456"), v1.Paquete(TipoPlan.Limitada, "1234")})
            ' Version two takes only the plan, and some codes differ from version one's: Amplia is
            ' 2 here against 1 there, while RC is 4 in both.
            Dim v2 As New ObjAtlasEsp
            Assert.Equal({2, 10, 4, 1}, {v2.Paquete(TipoPlan.Amplia), v2.Paquete(TipoPlan.PlanEspecial), v2.Paquete(TipoPlan.RC), v2.Paquete(TipoPlan.Limitada)})
            Dim Formas = {FormaPago.Anual, FormaPago.Semestral, FormaPago.Trimestral, FormaPago.Mensual}
            ' Both versions send the payment form as the number of payments a year, so Anual,
            ' Semestral, Trimestral and Mensual give 1, 2, 4 and 12.
            Assert.Equal({"1", "2", "4", "12"}, Formas.Select(Function(f) v1.FPago(f)))
            Assert.Equal({"1", "2", "4", "12"}, Formas.Select(Function(f) v2.FPago(f)))
        Finally
            General.Config = Antes
        End Try
    End Sub

    ''' <summary>
    ''' Under every client prefix, and under one that names no client, the quote carries material
    ''' damage (1) only for Full and Amplia and total theft (2) for RC, Full and Amplia, and the
    ''' issue sends the same coverages in the same order.
    ''' </summary>
    <Theory>
    <InlineData("LOCAL")>
    <InlineData("ANCA")>
    <InlineData("CAEM")>
    <InlineData("WILLI")>
    Public Sub CoberturasDeLaVersionUno(Config As String)
        Dim Antes = General.Config
        Try
            General.Config = Config
            Dim v1 As New ObjAtlas
            For Each Plan In {TipoPlan.Full, TipoPlan.Amplia, TipoPlan.RC, TipoPlan.Limitada}
                ' The coverage arrays may hold Nothing slots, which are dropped before the codes
                ' are compared as Long values.
                Dim Cot = v1.CoberturasCot(Plan).Where(Function(c) c IsNot Nothing).Select(Function(c) CLng(c.Cobertura)).ToList()
                Dim Emi = v1.CoberturasEmi(Plan).Where(Function(c) c IsNot Nothing).Select(Function(c) CLng(c.Cobertura)).ToList()
                Assert.Equal(Plan = TipoPlan.Full OrElse Plan = TipoPlan.Amplia, Cot.Contains(1))
                Assert.Equal(Plan <> TipoPlan.Limitada, Cot.Contains(2))
                ' Assert.Equal on the two lists compares order as well, so the issue must send the
                ' coverages in the quote's order.
                Assert.Equal(Cot, Emi)
            Next
        Finally
            General.Config = Antes
        End Try
    End Sub

    ''' <summary>
    ''' Version two is checked under these client prefixes and for both products 24 and 25. Material
    ''' damage (1) appears only for Amplia, total theft (2) for Amplia and RC, and coverage 3 for
    ''' every plan. The issue must repeat the quote's list in order.
    ''' </summary>
    <Theory>
    <InlineData("LOCAL")>
    <InlineData("DALRIREX")>
    <InlineData("ELVOMEX")>
    <InlineData("OBDANOR")>
    Public Sub CoberturasDeLaVersionDos(Config As String)
        Dim Antes = General.Config
        Try
            General.Config = Config
            Dim v2 As New ObjAtlasEsp
            For Each Plan In {TipoPlan.Amplia, TipoPlan.RC, TipoPlan.Limitada, TipoPlan.PlanEspecial}
                For Each Producto In {24, 25}
                    Dim Cot = v2.CoberturasCot(Plan, Producto).Where(Function(c) c IsNot Nothing).Select(Function(c) CLng(c.Cobertura)).ToList()
                    Dim Emi = v2.CoberturasEmi(Plan, Producto).Where(Function(c) c IsNot Nothing).Select(Function(c) CLng(c.Cobertura)).ToList()
                    Assert.Equal(Plan = TipoPlan.Amplia, Cot.Contains(1))
                    Assert.Equal(Plan = TipoPlan.Amplia OrElse Plan = TipoPlan.RC, Cot.Contains(2))
                    Assert.Contains(3L, Cot)
                    Assert.Equal(Cot, Emi)
                Next
            Next
        Finally
            General.Config = Antes
        End Try
    End Sub

End Class

''' <summary>
''' Atlas's jobs through the started back end and the insurers' stand-in, with the seed Config
''' (Atlas's first version, General.Atlv = 1).
''' </summary>
Public Class AtlasJobTests

    <Fact>
    Public Sub CotizandoStoresThePlanItsCoveragesAndReceipts()
        Dim No = Cotiza("Amplia", "Semestral")
        ' With the seed Config, Atlas's stored quote is read under insurer id 3.
        Dim Cot = Cotizacion(No, 3)
        Assert.True(CDec(Cot("PrimaNeta")) > 0)
        ' Unlike ANA's, Atlas's total subtracts a discount: net premium plus surcharge and fee,
        ' minus discount, plus tax.
        Assert.Equal(CDec(Cot("PrimaNeta")) + CDec(Cot("Recargo")) + CDec(Cot("Derecho")) - CDec(Cot("Descuento")) + CDec(Cot("Impuesto")), CDec(Cot("TotalPagar")))
        Assert.Equal(CDec(Cot("TotalPagar")), CDec(Cot("PrimerPago")) + CDec(Cot("SubPago")))
        ' Coverage keys are read as strings, so the checks look for 1 and 2 as text.
        Dim Coberturas = Consulta("SELECT Clave FROM PolizaCob WHERE NoCotizacion = @p0 AND Cotizacion = @p1", No, Cot("Cotizacion").ToString()).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToList()
        Assert.Contains("1", Coberturas)
        Assert.Contains("2", Coberturas)
        Assert.Equal(2, Consulta("SELECT ResumenID FROM PolizaRes WHERE NoCotizacion = @p0 AND Cotizacion = @p1", No, Cot("Cotizacion").ToString()).Rows.Count)
    End Sub

    <Fact>
    Public Sub EmitiendoNumbersThePolicyAndImprimiendoFetchesItsFourDocuments()
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Anual"), 3)
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Pol = Poliza(No)
        ' Atlas's policy number is all digits with no prefix, and the stored policy keeps insurer
        ' id 3.
        Assert.Matches("^[0-9]+$", Pol("NoPoliza").ToString())
        Assert.Equal({1, 3}, {CInt(Pol("Status")), CInt(Pol("AseguradoraID"))})
        Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Log = Bitacora(No)
        ' Printing fetches four documents, each logged as a RecuperaPdfs entry ending in Fin, and
        ' neither an error nor a warning may be logged.
        Assert.Equal(4, Log.Where(Function(r) r("Evento").ToString() = "RecuperaPdfs" AndAlso r("Mensaje").ToString() = "Fin").Count())
        Assert.DoesNotContain(Log, Function(r) r("Tipo").ToString() = "Error" OrElse r("Tipo").ToString() = "Advertencia")
    End Sub

    <Fact>
    Public Sub AnIssueWithoutSerialNumberIsRefused()
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Anual"), 3, Serie:="")
        Dim Msg = Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString()
        ' Atlas's refusal names the serial number as Serie, with a capital, unlike ANA's
        ' lower-case check.
        Assert.Contains("Serie", Msg)
        Rechazada(No, Msg)
    End Sub

End Class
