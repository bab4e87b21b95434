Imports garnerex.EL
Imports garnerex.VO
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
