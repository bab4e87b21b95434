Imports garnerex.EL
Imports garnerex.VO
Imports Xunit

''' <summary>
''' Rules of the core EL modules that every job goes through.
''' </summary>
Public Class CoreTests

    <Fact>
    Public Sub QuitarSQLInjectionDropsCommentMarkers()
        Dim g = generico.Instancia()
        Assert.Equal("SELECT 1 FROM Poliza  c WHERE x = 'a'  ", g.quitarSQLInjection("SELECT 1 FROM Poliza /* c */WHERE x = 'a' -- "))
        Assert.Equal("http:/host/a", g.quitarSQLInjection("http://host/a"))
    End Sub

    <Fact>
    Public Sub XCoberturasAppliesTheClientAndPlanRules()
        ' xCoberturas writes shared fields of General and reads General.Config, so the test saves
        ' the prefix and restores it in Finally.
        Dim saved = General.Config
        Try
            General.Config = "ANCA"
            General.xCoberturas(Enums.TipoPlan.C_Plan_C)
            Assert.Equal({10, 3, 5, 500000, 3000000}, {General.CobSA, General.CobDM, General.CobRT, General.CobGM, General.CobRCL})
            Assert.Equal(3, General.Hdiv)
            General.xCoberturas(Enums.TipoPlan.T_Plan_T)
            Assert.Equal({0, 5, 10, 300000, 0, 0}, {General.CobSA, General.CobDM, General.CobRT, General.CobGM, General.CobRExt, General.CobMC})

            ' Under BRIVALIO, Amplia also switches General.Axav to 2, so the client prefix reaches
            ' beyond the coverage amounts.
            General.Config = "BRIVALIO"
            General.xCoberturas(Enums.TipoPlan.Amplia)
            Assert.Equal({5, 10, 500000, 200000}, {General.CobDM, General.CobRT, General.CobRCBP, General.CobMC})
            Assert.Equal(2, General.Axav)
        Finally
            General.Config = saved
        End Try
    End Sub

End Class

''' <summary>
''' The flow stores and sends plans, payments and sums insured by name (PolizaCot, the insurers'
''' requests): an alias must not take the name's place.
''' </summary>
Public Class EnumsTests

    ''' <summary>
    ''' Each alias shares its value with a name, and ToString must give the name (TipoPlan.L gives
    ''' Limitada, for example) because that text is what gets stored and sent.
    ''' </summary>
    <Fact>
    Public Sub AliasesKeepTheNamesTheFlowStores()
        Assert.Equal("Limitada Amplia RespCivil", String.Join(" ", Enums.TipoPlan.L.ToString, Enums.TipoPlan.A.ToString, Enums.TipoPlan.Responsabilidad.ToString))
        Assert.Equal("Anual Semestral Mensual", String.Join(" ", Enums.FormaPago.AnuaPAgoUni.ToString, Enums.FormaPago.SemiAnual.ToString, Enums.FormaPago.Mensualizado.ToString))
        Assert.Equal("Factura Publico", String.Join(" ", Enums.SumaAsegurada.Valor.ToString, Enums.SumaAsegurada.InvalidoConMoto.ToString))
        Assert.Equal("Efectivo Qualitas AxaEsp", String.Join(" ", Enums.ModoPago.Contado.ToString, Enums.Aseguradora.Quality.ToString, Enums.Aseguradora.AXA_EMPRESARIAL.ToString))
    End Sub

End Class
