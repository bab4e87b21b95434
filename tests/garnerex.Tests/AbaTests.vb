Imports garnerex.EL
Imports garnerex.VO
Imports Xunit

''' <summary>
''' ABA: the rules its request builder applies (plan, payment, sum-insured and print codes).
''' </summary>
Public Class AbaTests

    <Fact>
    Public Sub PlanAndPaymentCodesFollowTheClientsCodeTable()
        Dim Aba As New ObjAba
        Assert.Equal({2, 1, 460, 3, 0}, {Aba.Paquete(Enums.TipoPlan.Amplio), Aba.Paquete(Enums.TipoPlan.PremiumPlus), Aba.Paquete(Enums.TipoPlan.LimitadoPlus),
                                         Aba.Paquete(Enums.TipoPlan.ResponsabilidadCivil), Aba.Paquete(Enums.TipoPlan.Elite)})
        Dim Saved = General.SR1
        Try
            General.SR1 = False
            Assert.Equal({"12", "1", "2", "3", ""}, {Aba.Pago(Enums.FormaPago.Contado), Aba.Pago(Enums.FormaPago.Semestral), Aba.Pago(Enums.FormaPago.Bimestral),
                                                     Aba.Pago(Enums.FormaPago.Cuatrimestral), Aba.Pago(Enums.FormaPago.Mensual)})
            General.SR1 = True
            Assert.Equal({"12", "34", "35", "36"}, {Aba.Pago(Enums.FormaPago.Contado), Aba.Pago(Enums.FormaPago.Semestral), Aba.Pago(Enums.FormaPago.Bimestral),
                                                    Aba.Pago(Enums.FormaPago.Cuatrimestral)})
        Finally
            General.SR1 = Saved
        End Try
    End Sub

    <Fact>
    Public Sub InvoiceValueInsuresDamageAndTheftForTheVehiclesValue()
        Dim Pol = QualitasTests.Poliza(Enums.TipoPlan.AmplioPlus, Enums.FormaPago.Contado)
        Dim Suma = Function(Id As String) New ObjAba().Coberturas(Pol).<COB>.First(Function(c) c.<COBID>.Value = Id).<SUMAASEG>.Value
        Pol.SumaAsegurada = Enums.SumaAsegurada.Factura
        Assert.Equal({"250000", "250000"}, {Suma("1"), Suma("2")})
        ' The commercial value leaves the sum to the insurer.
        Pol.SumaAsegurada = Enums.SumaAsegurada.Comercial
        Assert.Equal({Nothing, Nothing}, {Suma("1"), Suma("2")})
    End Sub

    <Fact>
    Public Sub PrintAsksForReceiptsOnlyForPaymentByReceipts()
        Dim Pol = QualitasTests.Poliza(Enums.TipoPlan.Amplio, Enums.FormaPago.Contado)
        Pol.NoPoliza = "100123" : Pol.NoPrePoliza = "77"
        Pol.ModoPago = Enums.ModoPago.Normal_Recibos
        Dim Im = New ObjAba().ImpresionAba(Pol)
        Assert.Equal({"77", "100123", "1", "1"}, {Im.<CLAVE>.Value, Im.<POL>.Value, Im.<RECIBO>.Value, Im.<RECIBO_TODOS>.Value})
        Pol.ModoPago = Enums.ModoPago.TC
        Assert.Equal("0", New ObjAba().ImpresionAba(Pol).<RECIBO>.Value)
    End Sub

End Class
