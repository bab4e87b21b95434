Imports garnerex.EL
Imports garnerex.VO
Imports garnerex.VO.Enums
Imports Xunit

''' <summary>
''' Rules that General de Seguros' builder applies: the package and payment ids of an issue, the
''' deductibles and sums of each package, and the insured's codes.
''' </summary>
Public Class GralSegurosTests

    <Fact>
    Public Sub PaqueteFormaDePagoYCoberturas()
        Dim o As New ObjGralSeguros
        Assert.Equal({2, 4, 10, 1, 0}, {o.Paquete(TipoPlan.Amplia), o.Paquete(TipoPlan.Limitada), o.Paquete(TipoPlan.RC), o.Paquete(TipoPlan.RCyRobo), o.Paquete(TipoPlan.Plus)})
        Assert.Equal({1, 2, 4, 12}, {FormaPago.Anual, FormaPago.Semestral, FormaPago.Trimestral, FormaPago.Mensual}.Select(Function(f) o.FPago(f)))
        Dim Antes = {General.CobDM, General.CobRT, General.CobGM}
        Try
            General.CobDM = 5 : General.CobRT = 10 : General.CobGM = 50000
            ' Damage deductible for Amplia and RC y Robo only; theft for every plan but RC.
            Assert.Equal({5, 10}, {o.Coberturas(TipoPlan.Amplia).deducible_danos_materiales, o.Coberturas(TipoPlan.Amplia).deducible_robo_total})
            Assert.Equal({0, 10}, {o.Coberturas(TipoPlan.Limitada).deducible_danos_materiales, o.Coberturas(TipoPlan.Limitada).deducible_robo_total})
            Assert.Equal({0, 0}, {o.Coberturas(TipoPlan.RC).deducible_danos_materiales, o.Coberturas(TipoPlan.RC).deducible_robo_total})
            Assert.Equal(10000, o.Coberturas(TipoPlan.RC).sa_gastos_medicos)
        Finally
            General.CobDM = Antes(0) : General.CobRT = Antes(1) : General.CobGM = Antes(2)
        End Try
    End Sub

    <Fact>
    Public Sub DatosDelAsegurado()
        Dim o As New ObjGralSeguros
        Assert.Equal({True, False}, {o.Edad30(30), o.Edad30(31)})
        Assert.Equal({1, 2, 3}, {o.TpoPersona("F"), o.TpoPersona("M"), o.TpoPersona("")})
        Dim Obj As New PolizaVO With {.Asegurado = New PersonaClass With {.TpoPersona = "M", .Nombres = New String("N"c, 35), .RazonSoc = "EMPRESA", .Rfc = "EMP010101AB1", .Genero = "M",
            .Correo = "a@b.c", .Direccion = New DireccionClass With {.CodigoPostal = "01000"}, .Adicionales = New AdicionalesClass With {.Nacionalidad = "MEXICANA"}}}
        Dim c = o.Cliente(Obj)
        Assert.Equal({"30", "2", "2"}, {CStr(c.nom_cli.Length), CStr(c.fis_mor), CStr(c.sexocli)})
        Assert.Equal("u", c.adm_con)
    End Sub

End Class

''' <summary>
''' General de Seguros' jobs through the started back end and the insurers' stand-in.
''' </summary>
Public Class GralSegurosJobTests

    <Fact>
    Public Sub CotizandoStoresTheRequestedPackageAndPaymentForm()
        Dim No = Cotiza("Amplia", "Semestral")
        Assert.Equal("", Servidor.Trabajo("Cotizando", "CotizacionID", No, "TipoPlan", "Limitada", "FormaPago", "Semestral", "SumaAsegurada", "Comercial")("Resultado").ToString())
        Dim Filas = Consulta("SELECT TipoPlan, TipoPago, TotalPagar, PrimerPago, SubPago FROM PolizaCot WHERE NoCotizacion = @p0 AND AseguradoraID = 2 ORDER BY CotizacionID", No).Rows.Cast(Of DataRow).ToList()
        ' One row for each plan asked for, of its own package: Amplia's carries the damage cover
        ' that Limitada's lacks. Semestral is two receipts of half the total each.
        Assert.Equal({"Amplia", "Limitada"}, Filas.Select(Function(r) r("TipoPlan").ToString()))
        Assert.True(CDec(Filas(0)("TotalPagar")) > CDec(Filas(1)("TotalPagar")))
        Assert.All(Filas, Sub(r) Assert.True(r("TipoPago").ToString() = "Semestral" AndAlso CDec(r("PrimerPago")) = CDec(r("SubPago")) AndAlso Math.Abs(CDec(r("PrimerPago")) * 2 - CDec(r("TotalPagar"))) <= 0.01D))
    End Sub

    <Fact>
    Public Sub EmitiendoNumbersThePolicyAndStoresItsDocuments()
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Anual"), 2)
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Pol = Poliza(No)
        Assert.Matches("^[0-9]+$", Pol("NoPoliza").ToString())
        Dim Documentos = Consulta("SELECT Nombre, Url FROM PolizaDoc WHERE NoCotizacion = @p0 AND NoPoliza = @p1", No, Pol("NoPoliza").ToString())
        Assert.Equal(3, Documentos.Rows.Count)
        Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
    End Sub

    <Fact>
    Public Sub AnIssueWithoutSerialNumberIsRefused()
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Anual"), 2, Serie:="")
        Dim Msg = Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString()
        Assert.Contains("serie", Msg)
        Rechazada(No, Msg)
    End Sub

End Class
