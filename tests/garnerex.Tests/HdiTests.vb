Imports garnerex.EL
Imports garnerex.VO
Imports Xunit

' The tests of every part set the shared General settings (Config, CobSA, CobDM ...) that the
' builders read, so the test classes run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' HDI: the codes that ObjHdi puts in its quote and issue requests.
''' </summary>
Public Class HdiTests

    <Fact>
    Public Sub PaqueteFollowsTheSettingTheVehicleTypeAndThePlan()
        Dim o As New ObjHdi
        ' General.Config is shared by every builder, so it is saved here and restored in Finally;
        ' the assembly attribute above keeps other classes from running meanwhile.
        Dim saved = General.Config
        Try
            General.Config = "ANCA01"
            ' Under ANCA01 with 4579 as the second argument, Amplia, Limitada and
            ' CoberturasAdicionales map to 19, 21 and 22, and a plan without a package maps to 0.
            Assert.Equal({19, 21, 22, 0}, {o.Paquete(Enums.TipoPlan.Amplia, 4579), o.Paquete(Enums.TipoPlan.Limitada, 4579),
                                           o.Paquete(Enums.TipoPlan.CoberturasAdicionales, 4579), o.Paquete(Enums.TipoPlan.exceso_Responsabilidad_Civil_por_Muerte, 4579)})
            ' Any other second argument, shown with 4580 and 0, moves the same three plans to 23,
            ' 24 and 25.
            Assert.Equal({23, 24, 25}, {o.Paquete(Enums.TipoPlan.Amplia, 4580), o.Paquete(Enums.TipoPlan.Limitada, 0), o.Paquete(Enums.TipoPlan.CoberturasAdicionales, 0)})
            General.Config = "WILLIS"
            ' WILLIS shares ANCA01's package numbers.
            Assert.Equal(19, o.Paquete(Enums.TipoPlan.Amplia, 4579))
            General.Config = "BRIVALIO"
            ' BRIVALIO uses its own range, 814 to 816 with 4579, then 817 to 819 otherwise; RC
            ' still gives 0.
            Assert.Equal({814, 815, 816}, {o.Paquete(Enums.TipoPlan.Amplia, 4579), o.Paquete(Enums.TipoPlan.Limitada, 4579), o.Paquete(Enums.TipoPlan.CoberturasAdicionales, 4579)})
            Assert.Equal({817, 818, 819, 0}, {o.Paquete(Enums.TipoPlan.Amplia, 1), o.Paquete(Enums.TipoPlan.Limitada, 1),
                                              o.Paquete(Enums.TipoPlan.CoberturasAdicionales, 1), o.Paquete(Enums.TipoPlan.RC, 1)})
        Finally
            General.Config = saved
        End Try
    End Sub

    <Fact>
    Public Sub PaymentAndPartyCodes()
        Dim o As New ObjHdi
        ' Contado has no HDI payment code and gives 0.
        Assert.Equal({326, 327, 325, 324, 0}, {o.FPago(Enums.FormaPago.Anual), o.FPago(Enums.FormaPago.Semestral), o.FPago(Enums.FormaPago.Trimestral),
                                                o.FPago(Enums.FormaPago.Mensual), o.FPago(Enums.FormaPago.Contado)})
        ' Only "M" is sent as "02"; natural persons and an empty value both give "00".
        Assert.Equal({"02", "00", "00"}, {o.Persona("M"), o.Persona("F"), o.Persona("")})
        Assert.Equal({1, 2, 0}, {o.Sexo("H"), o.Sexo("M"), o.Sexo("")})
        ' An empty city defaults to "01", and a given code loses its leading zeros: "007" becomes
        ' "7".
        Assert.Equal({"01", "7"}, {o.Ciudad(""), o.Ciudad("007")})
    End Sub

    <Fact>
    Public Sub CoberturasFollowThePackageAndTheSetting()
        Dim o As New ObjHdi
        Dim saved = General.Config
        ' All six coverage settings the builder reads are saved, so Finally can put back every one
        ' that the test changes.
        Dim savedCob = {General.CobDM, General.CobRT, General.CobRC, General.CobGM, General.CobRExt, General.CobMC}
        Try
            General.Config = "BRIVALIO"
            General.CobDM = 5 : General.CobRT = 10 : General.CobRC = 3000000 : General.CobGM = 200000 : General.CobRExt = 0 : General.CobMC = 0
            Dim Claves = Function(l As hdCotiza.Coberturas) l.Select(Function(c) c.Clave).ToArray()
            ' Package 19 (Amplia under ANCA01) sends six obligatory coverages.
            Assert.Equal({233, 236, 253, 239, 249, 242}, Claves(o.Coberturas(19, ObjHdi.TipoCobertura.Obligatoria)))
            ' Package 24 drops 233, and package 22 on the next line drops 236 as well.
            Assert.Equal({236, 253, 239, 249, 242}, Claves(o.Coberturas(24, ObjHdi.TipoCobertura.Obligatoria)))
            Assert.Equal({253, 239, 249, 242}, Claves(o.Coberturas(22, ObjHdi.TipoCobertura.Obligatoria)))
            Dim Obligatorias = o.Coberturas(19, ObjHdi.TipoCobertura.Obligatoria)
            ' The first coverage sends no sum and takes CobDM (5) as its deductible, the third
            ' takes CobRC and the fourth takes CobGM.
            Assert.Equal({0D, 5D, 3000000D, 200000D}, {Obligatorias(0).SumaAsegurada, Obligatorias(0).Deducible, Obligatorias(2).SumaAsegurada, Obligatorias(3).SumaAsegurada})
            Assert.Equal(6923, Obligatorias(4).ProveedorAsistencia)
            Assert.Equal({366, 266}, Claves(o.Coberturas(19, ObjHdi.TipoCobertura.ObligatoriaOpc)))
            ' With CobRExt and CobMC at zero no optional coverage is sent.
            Assert.Empty(o.Coberturas(19, ObjHdi.TipoCobertura.Opcional))

            ' Setting both to non-zero adds 264 to the obligatory list and 235 to the optional
            ' one.
            General.CobRExt = 1500000 : General.CobMC = 100000
            Assert.Contains(264, Claves(o.Coberturas(19, ObjHdi.TipoCobertura.Obligatoria)))
            Assert.Equal({235}, Claves(o.Coberturas(19, ObjHdi.TipoCobertura.Opcional)))

            General.Config = "ANCA01"
            ' Under ANCA01 the fourth coverage's sum is 60000 even though CobGM is 200000, so the
            ' setting overrides CobGM there.
            Assert.Equal(60000D, o.Coberturas(19, ObjHdi.TipoCobertura.Obligatoria)(3).SumaAsegurada)
            General.Config = "WILLIS"
            Dim Willis = o.Coberturas(19, ObjHdi.TipoCobertura.Obligatoria)
            Assert.Equal(80000D, Willis(3).SumaAsegurada)
            ' WILLIS also changes the assistance providers of the fifth and sixth coverages, adds
            ' 365 and widens the optional-obligatory list to four keys.
            Assert.Equal({27435, 27434}, {Willis(4).ProveedorAsistencia, Willis(5).ProveedorAsistencia})
            Assert.Contains(365, Claves(Willis))
            Assert.Equal({366, 266, 267, 269}, Claves(o.Coberturas(19, ObjHdi.TipoCobertura.ObligatoriaOpc)))
        Finally
            General.Config = saved
            General.CobDM = savedCob(0) : General.CobRT = savedCob(1) : General.CobRC = savedCob(2) : General.CobGM = savedCob(3) : General.CobRExt = savedCob(4) : General.CobMC = savedCob(5)
        End Try
    End Sub

    ''' <summary>
    ''' The packages of the settings outside ANCA, CAEM and WILL (814 to 819) carry the coverages of
    ''' their plan as 19 to 25 do, so the issue's coverage detail under PaqueteEmitir's code keeps them.
    ''' </summary>
    <Fact>
    Public Sub EachSettingsPackagesCarryTheirPlansCoverages()
        Dim o As New ObjHdi
        Dim Claves = Function(p As Integer) o.Coberturas(p, ObjHdi.TipoCobertura.Obligatoria).Select(Function(c) c.Clave).ToArray()
        ' Each BRIVALIO package is compared with its counterpart: 814 with 19, 815 with 21, and so
        ' on up to 819 with 25.
        Assert.Equal({19, 21, 22, 23, 24, 25}.Select(Claves), {814, 815, 816, 817, 818, 819}.Select(Claves))
    End Sub

End Class

''' <summary>
''' HDI's jobs through the started back end (api.ashx and the insurers' stand-in), with the seed
''' Config (HDI's first version, General.Hdiv = 1): quote, issue and print, and an issue that HDI
''' refuses.
''' </summary>
Public Class HdiJobTests

    <Fact>
    Public Sub CotizandoStoresHdisPremiumAndCoverages()
        Dim No = Cotiza("Amplia", "Anual")
        ' Insurer 6 is HDI.
        Dim Cot = Cotizacion(No, 6)
        Assert.True(CDec(Cot("PrimaNeta")) > 0)
        ' HDI's total is net premium plus surcharge plus fee minus discount plus tax.
        Assert.Equal(CDec(Cot("PrimaNeta")) + CDec(Cot("Recargo")) + CDec(Cot("Derecho")) - CDec(Cot("Descuento")) + CDec(Cot("Impuesto")), CDec(Cot("TotalPagar")))
        ' Annual payment is a single receipt, so the first payment equals the total.
        Assert.Equal(CDec(Cot("TotalPagar")), CDec(Cot("PrimerPago")))
        Assert.Equal("3001", Cot("ClaveAmis").ToString())
        Dim Danos = Consulta("SELECT SaDesc FROM PolizaCob WHERE Cotizacion = @p0 AND Clave = @p1", Cot("Cotizacion").ToString(), "233")
        ' Coverage 233 stores 250000 as its sum description.
        Assert.Equal("250000", Danos.Rows(0)(0).ToString())
    End Sub

    <Fact>
    Public Sub EmitiendoNumbersThePolicyAndImprimiendoFetchesItsDocument()
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Semestral"), 6)
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Pol = Poliza(No)
        ' HDI numbers the policy with ten digits and the stored status becomes 1.
        Assert.Matches("^[0-9]{10}$", Pol("NoPoliza").ToString())
        Assert.Equal(1, CInt(Pol("Status")))

        Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
        ' Impreso and Rechazada are shared helpers that check the quote's printed or refused
        ' state.
        Impreso(No)
    End Sub

    <Fact>
    Public Sub AnIssueHdiRefusesComesBackAndNothingIsStored()
        ' An issue with an empty e-mail address is refused, and the message names the field.
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Semestral"), 6, Correo:="")
        Dim Msg = Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString()
        Assert.Contains("correo", Msg)
        Rechazada(No, Msg)
    End Sub

End Class
