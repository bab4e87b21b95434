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
