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
        ' Elite maps to 0 here, the same code that the quote job test below finds ABA refusing as
        ' a package.
        Assert.Equal({2, 1, 460, 3, 0}, {Aba.Paquete(Enums.TipoPlan.Amplio), Aba.Paquete(Enums.TipoPlan.PremiumPlus), Aba.Paquete(Enums.TipoPlan.LimitadoPlus),
                                         Aba.Paquete(Enums.TipoPlan.ResponsabilidadCivil), Aba.Paquete(Enums.TipoPlan.Elite)})
        ' General.SR1 is shared state, so it is saved first and put back in Finally, even when an
        ' assertion fails, and other tests still see the value they started with.
        Dim Saved = General.SR1
        Try
            General.SR1 = False
            ' With the flag off, Mensual yields an empty string rather than a code.
            Assert.Equal({"12", "1", "2", "3", ""}, {Aba.Pago(Enums.FormaPago.Contado), Aba.Pago(Enums.FormaPago.Semestral), Aba.Pago(Enums.FormaPago.Bimestral),
                                                     Aba.Pago(Enums.FormaPago.Cuatrimestral), Aba.Pago(Enums.FormaPago.Mensual)})
            General.SR1 = True
            ' With the flag on, only Contado keeps its code, 12; Semestral, Bimestral and
            ' Cuatrimestral move to 34, 35 and 36, and Mensual is not checked.
            Assert.Equal({"12", "34", "35", "36"}, {Aba.Pago(Enums.FormaPago.Contado), Aba.Pago(Enums.FormaPago.Semestral), Aba.Pago(Enums.FormaPago.Bimestral),
                                                    Aba.Pago(Enums.FormaPago.Cuatrimestral)})
        Finally
            General.SR1 = Saved
        End Try
    End Sub

    <Fact>
    Public Sub InvoiceValueInsuresDamageAndTheftForTheVehiclesValue()
        Dim Pol = QualitasTests.Poliza(Enums.TipoPlan.AmplioPlus, Enums.FormaPago.Contado)
        ' Each call builds a fresh request from Pol as it stands, takes the COB element whose
        ' COBID equals Id and returns its SUMAASEG text; First throws if that coverage is absent,
        ' and a missing SUMAASEG reads as Nothing.
        Dim Suma = Function(Id As String) New ObjAba().Coberturas(Pol).<COB>.First(Function(c) c.<COBID>.Value = Id).<SUMAASEG>.Value
        Pol.SumaAsegurada = Enums.SumaAsegurada.Factura
        ' Invoice value puts the same 250000 on coverage 1 and on coverage 2.
        Assert.Equal({"250000", "250000"}, {Suma("1"), Suma("2")})
        ' The commercial value leaves the sum to the insurer.
        Pol.SumaAsegurada = Enums.SumaAsegurada.Comercial
        ' Both coverages are still found, since First does not throw, but neither carries a
        ' SUMAASEG element.
        Assert.Equal({Nothing, Nothing}, {Suma("1"), Suma("2")})
    End Sub

    <Fact>
    Public Sub PrintAsksForReceiptsOnlyForPaymentByReceipts()
        Dim Pol = QualitasTests.Poliza(Enums.TipoPlan.Amplio, Enums.FormaPago.Contado)
        Pol.NoPoliza = "100123" : Pol.NoPrePoliza = "77"
        Pol.ModoPago = Enums.ModoPago.Normal_Recibos
        Dim Im = New ObjAba().ImpresionAba(Pol)
        ' CLAVE carries the pre-policy number and POL the policy number, and paying by receipts
        ' sets both RECIBO and RECIBO_TODOS to 1.
        Assert.Equal({"77", "100123", "1", "1"}, {Im.<CLAVE>.Value, Im.<POL>.Value, Im.<RECIBO>.Value, Im.<RECIBO_TODOS>.Value})
        Pol.ModoPago = Enums.ModoPago.TC
        ' Paying by card turns RECIBO to 0.
        Assert.Equal("0", New ObjAba().ImpresionAba(Pol).<RECIBO>.Value)
    End Sub

End Class

''' <summary>
''' ABA's jobs through the started back end and the insurers' stand-in.
''' </summary>
Public Class AbaJobTests

    <Fact>
    Public Sub CotizandoStoresThePremiumSelectedCoveragesAndReceipts()
        Dim No = Cotiza("Amplia", "Semestral")
        Dim Cot = Cotizacion(No, 1)
        ' With Semestral payment, the total splits into a first payment and a subsequent one,
        ' which matches the two PolizaRes rows expected next.
        Assert.Equal(CDec(Cot("TotalPagar")), CDec(Cot("PrimerPago")) + CDec(Cot("SubPago")))
        Assert.Equal(2, Consulta("SELECT PrimaTotal FROM PolizaRes WHERE NoCotizacion = @p0 AND Cotizacion = @p1", No, Cot("Cotizacion").ToString()).Rows.Count)
        ' Clave is compared as the string '2'; coverage 2 must be stored with the description Robo
        ' Total.
        Assert.Equal("Robo Total", Consulta("SELECT Descripcion FROM PolizaCob WHERE NoCotizacion = @p0 AND Cotizacion = @p1 AND Clave = '2'", No, Cot("Cotizacion").ToString()).Rows(0)(0).ToString())
    End Sub

    <Fact>
    Public Sub EmitiendoRegistersThePartiesAndNumbersThePolicy()
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Semestral"), 1, "Credito")
        ' An empty Resultado is what a successful job returns.
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Pol = Poliza(No)
        ' The pre-policy number is the quote's Cotizacion id, and the policy number is nine digits
        ' starting with 1.
        Assert.Equal(Cotizacion(No, 1)("Cotizacion").ToString(), Pol("NoPrePoliza").ToString())
        Assert.Matches("^1[0-9]{8}$", Pol("NoPoliza").ToString())

        Dim Url = Servidor.Trabajo("Cobrando", "CotizacionID", No, "Url", "http://127.0.0.1/pago")("Resultado").ToString()
        ' The payment data follows "?alt=" (five characters) in the returned URL, as Base64 read
        ' in the default encoding.
        Dim Datos = Text.Encoding.Default.GetString(Convert.FromBase64String(Url.Substring(Url.IndexOf("?alt=") + 5)))
        ' The decoded data opens with the pre-policy and policy numbers, each followed by a +.
        Assert.StartsWith("veI=" & Pol("NoPrePoliza").ToString() & "+za=" & Pol("NoPoliza").ToString() & "+", Datos)

        Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
        ' Printing is checked through the log: a Bitacora row for RecuperaPdfs with the message
        ' Fin.
        Assert.Contains(Bitacora(No), Function(r) r("Evento").ToString() = "RecuperaPdfs" AndAlso r("Tipo").ToString() = "Bitacora" AndAlso r("Mensaje").ToString() = "Fin")
    End Sub

    ''' <summary>
    ''' Each case holds a plan, a payment form and the message the refused quote must leave in the
    ''' log.
    ''' </summary>
    <Fact>
    Public Sub AQuoteWithAPaymentFormOrAPackageAbaHasNotComesBackAndNothingIsStored()
        ' Limitada maps to no ABA package (ObjAba.Paquete sends 0).
        For Each Caso In {("Amplia", "Anual", "Falta FP."), ("Limitada", "Semestral", "El paquete 0 no existe.")}
            Dim No = Cotiza(Caso.Item1, Caso.Item2)
            ' A refused quote stores no PolizaCot row for insurer 1.
            Assert.Empty(Consulta("SELECT CotizacionID FROM PolizaCot WHERE NoCotizacion = @p0 AND AseguradoraID = 1", No).Rows)
            Assert.Contains(Bitacora(No), Function(r) r("Evento").ToString() = "Cotizar" AndAlso r("Tipo").ToString() = "Notificación" AndAlso r("Mensaje").ToString() = Caso.Item3)
        Next
    End Sub

End Class
