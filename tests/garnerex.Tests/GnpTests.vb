Imports garnerex.EL
Imports garnerex.VO
Imports Xunit

''' <summary>
''' GNP: the rules its request builders apply, for each version General.Gnpv switches between.
''' </summary>
Public Class GnpTests

    ''' <summary>
    ''' Builds a GNP policy on top of the Qualitas test fixture by overwriting only what GNP's
    ''' builders read: model year, GNP vehicle key, engine, serial, plates, GNP credentials and an
    ''' empty premium.
    ''' </summary>
    Private Function Poliza(Plan As Enums.TipoPlan, Forma As Enums.FormaPago, Modelo As String) As PolizaVO
        Dim Pol = QualitasTests.Poliza(Plan, Forma)
        Pol.Vehiculo.Modelo = Modelo
        Pol.Vehiculo.Gnp = New ClavesClass With {.Clave = "ABC12XY34", .Marca = "NI"}
        Pol.Vehiculo.Motor = "M1" : Pol.Vehiculo.Serie = "S1" : Pol.Vehiculo.Placas = "P1"
        Pol.Config.Gnp = New GnpClass With {.User = "u", .Pass = "p", .Intermediario = "NI0001", .CodPromocion = "", .Oficina = "", .Contrtatar = "PF", .Descuento = "0", .Comision = "0"}
        Pol.Prima = New PrimaClass
        Return Pol
    End Function

    <Fact>
    Public Sub Version3RequestsCarryTheCaratulaPlanPaymentAndVehicleCodes()
        ' RC with quarterly payment and model 2020 sends this caratula, payment letter "T" and
        ' this package key in its first package.
        Dim Req = New ObjGnpV1().CotizacionGnp(Poliza(Enums.TipoPlan.RC, Enums.FormaPago.Trimestral, "2020"))
        Assert.Equal({"00000375207404", "T", "0000000333"}, {Req.numeroCaratula, Req.formaPago, Req.paquetes(0).clavePaquete})
        ' The last two values, "02" and "01", do not come from the key; every request built here
        ' carries them.
        Assert.Equal({"ABC", "12", "XY", "34", "02", "01"}, {Req.vehiculo.tipoVehiculo, Req.vehiculo.armadora, Req.vehiculo.carroceria, Req.vehiculo.versionVehiculo, Req.vehiculo.tipoValorVehiculo, Req.vehiculo.usoVehiculo})
        ' Amplio with annual payment and model 2019 gets a different caratula, so the caratula
        ' follows the policy's data rather than being fixed.
        Assert.Equal("00000375212255", New ObjGnpV1().CotizacionGnp(Poliza(Enums.TipoPlan.Amplio, Enums.FormaPago.Anual, "2019")).numeroCaratula)
        ' The contractor's domicile carries the contractor's own postal code, state and colonia.
        Dim Dos = Poliza(Enums.TipoPlan.RC, Enums.FormaPago.Anual, "2020")
        ' Only the contractor's address is replaced; the state code is read from CveEstado5, not
        ' CodEstado.
        Dos.Contratante.Direccion = New DireccionClass With {.CodigoPostal = "64000", .CveEstado5 = "19", .Colonia = "Centro", .Calle = "Dos"}
        Dim Cp = New ObjGnpV1().Domicilio(Dos).codigoPostal
        Assert.Equal({"64000", "19", "Centro"}, {Cp.cp, Cp.estado, Cp.colonia})
    End Sub

    <Fact>
    Public Sub Version1RequestsNameThePlanPaymentAndItsCoverages()
        Dim Pol = Poliza(Enums.TipoPlan.Limitada, Enums.FormaPago.Semestral, "2020")
        ' The first-version builder returns XML elements, queried here with VB's XML child axis.
        Dim General = New ObjGnp().DatosGenerales(Pol)
        ' The plan is sent as its upper-case name and the payment form as its enum name, so
        ' Limitada gives "LIMITADA" and Semestral gives "Semestral".
        Assert.Equal({"LIMITADA", "Semestral"}, {General.<Paquete>.Value, General.<FormaPago>.Value})
        Assert.Equal("2020", New ObjGnp().DatosVehiculo(Pol)...<Modelo>.Value)
        ' The limited plan leaves out the damage coverages that the full plan sends.
        Assert.DoesNotContain("0000001289", New ObjGnp().DatosCoberturas(Pol).<Cobertura>.Select(Function(c) c.<clave>.Value))
        Assert.Contains("0000001289", New ObjGnp().DatosCoberturas(Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "2020")).<Cobertura>.Select(Function(c) c.<clave>.Value))
    End Sub

    <Fact>
    Public Sub PreferredLinePicksPackageAndPaymentCodesFromItsAccess()
        ' Only the Plus codes are filled in, so each lookup below can be traced to exactly one
        ' field.
        Dim Cred As New Gnp.obj.Credenciales
        Cred.Fisica.Automovil.Plus = "FAP" : Cred.Fisica.Camioneta.Plus = "FCP" : Cred.Moral.Automovil.Plus = "MAP"
        Cred.TipoPago.Trimestral = "T3"
        Dim Pref As New ObjGnpPref
        ' "AUT" reads the car branch and "CA1" the pick-up branch of the natural-person codes, a
        ' fourth argument "M" switches to the legal-person codes, and an unknown vehicle type
        ' gives "".
        Assert.Equal({"FAP", "FCP", "MAP", ""}, {Pref.Paquetes("AUT", Cred, Enums.TipoPlan.Plus), Pref.Paquetes("CA1", Cred, Enums.TipoPlan.Plus),
                                                 Pref.Paquetes("AUT", Cred, Enums.TipoPlan.Plus, "M"), Pref.Paquetes("XYZ", Cred, Enums.TipoPlan.Plus)})
        ' The payment code is read from the TipoPago member that matches the payment form.
        Assert.Equal("T3", Pref.Pagos(Cred, Enums.FormaPago.Trimestral))

        ' Six coverages always; Plus adds theft (0916) and both damage coverages (1288, 1289), RC none.
        Dim Claves = Function(Plan As Enums.TipoPlan) Pref.CoberturasP(Poliza(Plan, Enums.FormaPago.Anual, "2020")).<COBERTURA>.Select(Function(c) Right(c.<CVE_COBERTURA>.Value, 4)).ToList()
        ' Only the last four characters of each key are kept, so "0000001289" compares as "1289".
        Dim Base = {"1273", "1285", "0904", "0906", "1452", "1268"}
        ' Key 0893 is dropped before comparing, so this test does not check whether it is present;
        ' sorting both sides makes the order irrelevant.
        Assert.Equal(Base.Concat({"0916", "1288", "1289"}).OrderBy(Function(c) c), Claves(Enums.TipoPlan.Plus).Where(Function(c) c <> "0893").OrderBy(Function(c) c))
        ' RC sends exactly the six base coverages and none of the three that Plus adds.
        Assert.Equal(Base.OrderBy(Function(c) c), Claves(Enums.TipoPlan.RC).Where(Function(c) c <> "0893").OrderBy(Function(c) c))
    End Sub

End Class

''' <summary>
''' GNP's jobs through the started back end and the insurers' stand-in, with the seed Config (its
''' first version, General.Gnpv = 1).
''' </summary>
Public Class GnpJobTests

    <Fact>
    Public Sub CotizandoStoresThePremiumAndCoverages()
        Dim No = Cotiza("Amplia", "Semestral")
        Dim Cot = Cotizacion(No, 5)
        Assert.True(CDec(Cot("PrimaNeta")) > 0)
        ' Semiannual payment splits the total into the first receipt plus the following one, so
        ' the two add back to TotalPagar.
        Assert.Equal(CDec(Cot("TotalPagar")), CDec(Cot("PrimerPago")) + CDec(Cot("SubPago")))
        Assert.NotEmpty(Consulta("SELECT Descripcion FROM PolizaCob WHERE NoCotizacion = @p0 AND Cotizacion = @p1", No, Cot("Cotizacion").ToString()).Rows)
    End Sub

    <Fact>
    Public Sub EmitiendoIssuesACashPolicyAndImprimiendoFetchesItsDocuments()
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Semestral"), 5, "Contado")
        ' An empty Resultado is how a job reports success.
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Pol = Poliza(No)
        ' A cash policy is numbered at once: a 5 followed by eight digits.
        Assert.Matches("^5[0-9]{8}$", Pol("NoPoliza").ToString())
        Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
        ' Printing must log exactly two completed RecuperaPdfs runs for this quote.
        Assert.Equal(2, Bitacora(No).Where(Function(r) r("Evento").ToString() = "RecuperaPdfs" AndAlso r("Tipo").ToString() = "Bitacora" AndAlso r("Mensaje").ToString() = "Fin").Count())
        Assert.DoesNotContain(Bitacora(No), Function(r) r("Evento").ToString() = "Impresion" AndAlso r("Tipo").ToString() = "Error")
    End Sub

    <Fact>
    Public Sub ACardPolicyIsPreIssuedAndCobrandoSendsItToThePaymentPage()
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Semestral"), 5, "Credito")
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Pol = Poliza(No)
        ' A card policy is pre-issued: its policy number stays "." and the quote number is kept as
        ' the pre-policy number.
        Assert.Equal({".", Cotizacion(No, 5)("Cotizacion").ToString()}, {Pol("NoPoliza").ToString(), Pol("NoPrePoliza").ToString()})
        Dim Url = Servidor.Trabajo("Cobrando", "CotizacionID", No, "Url", "http://127.0.0.1/pago")("Resultado").ToString()
        ' The payment URL names the pre-policy number as IdT, followed by its Mac parameter.
        Assert.Contains("TipOP=P&IdT=" & Pol("NoPrePoliza").ToString() & "&Mac=", Url)
    End Sub

    <Fact>
    Public Sub AnInsuredOf80OrMoreIsNotQuoted()
        ' Age 80 is the first age refused, per the test's name.
        Dim No = Servidor.NuevaCotizacion(Edad:=80)
        Servidor.Trabajo("Cotizando", "CotizacionID", No, "TipoPlan", "Amplia", "FormaPago", "Semestral", "SumaAsegurada", "Comercial")
        Assert.Empty(Consulta("SELECT CotizacionID FROM PolizaCot WHERE NoCotizacion = @p0 AND AseguradoraID = 5", No).Rows)
        ' Insurer 8 still gets a row for the same quote, so the missing GNP row comes from GNP's
        ' own age rule and not from a failed quote.
        Assert.NotEmpty(Consulta("SELECT CotizacionID FROM PolizaCot WHERE NoCotizacion = @p0 AND AseguradoraID = 8", No).Rows)
    End Sub

    <Fact>
    Public Sub AQuoteWithoutPaymentFormComesBackAndNothingIsStored()
        ' "Contado" is not a payment form GNP quotes with, so the job only logs a notification.
        Dim No = Cotiza("Amplia", "Contado")
        Assert.Empty(Consulta("SELECT CotizacionID FROM PolizaCot WHERE NoCotizacion = @p0 AND AseguradoraID = 5", No).Rows)
        Assert.Contains(Bitacora(No), Function(r) r("Evento").ToString() = "Cotizar" AndAlso r("Tipo").ToString() = "Notificación" AndAlso r("Mensaje").ToString() = "Falta FormaPago.")
    End Sub

End Class
