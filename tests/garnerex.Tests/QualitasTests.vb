Imports garnerex.EL
Imports garnerex.VO
Imports Xunit

''' <summary>
''' Qualitas: the rules its request builders apply (plan, payment, vehicle key and charge codes).
''' </summary>
Public Class QualitasTests

    ''' <summary>
    ''' Builds a quote for a natural person ("F") with one vehicle worth 250000 under key 00123. It
    ''' carries two Qualitas configurations: the individual line (NoNegocio 1001, agent 12345) and
    ''' the RC one (NoNegocio 2002). Each call answers a fresh object, so tests can change the
    ''' result before building a request.
    ''' </summary>
    Friend Shared Function Poliza(Plan As Enums.TipoPlan, Forma As Enums.FormaPago) As PolizaVO
        ' The lambda runs twice, so Asegurado and Contratante never share one instance, nor one
        ' address.
        Dim Persona = Function() New PersonaClass With {.TpoPersona = "F", .Nombres = "Ana", .RazonSoc = "", .Direccion = New DireccionClass With {.CodigoPostal = "03100", .Calle = "Uno"}, .Adicionales = New AdicionalesClass}
        Return New PolizaVO With {.Code = "COT1", .TipoDocumento = Enums.TipoDocumento.Cotizacion, .TipoPlan = Plan, .FormaPago = Forma, .Moneda = "0", .NoPoliza = "",
            .FechaEmision = #1/1/2026#, .FechaInicio = #1/1/2026#, .FechaTermino = #1/1/2027#, .Asegurado = Persona(), .Contratante = Persona(),
            .Vehiculo = New VehiculoClass With {.Modelo = "2020", .Uso = "1", .Servicio = "1", .Valor = 250000, .Qualitas = New ClavesClass With {.Clave = "00123", .Marca = "NI"}},
            .Config = New ConfigClass With {
                .Qualitas = New QualitasClass With {.NoNegocio = "1001", .NoAgente = "12345", .NoTarifa = "LINEA", .Descuento = "0", .Zonificacion = "0", .Ambiente = 0},
                .QualitasRC = New QualitasClass With {.NoNegocio = "2002", .NoTarifa = "RC", .Descuento = "0", .Derecho = "0"}}}
    End Function

    ''' <summary>
    ''' Builds the quote request with the builder given and answers its first Movimiento element.
    ''' Tests pass both ObjQtas and ObjQtasEsp here.
    ''' </summary>
    Private Function Movimiento(Builder As ObjQtasEsp, Plan As Enums.TipoPlan, Forma As Enums.FormaPago) As XElement
        Return Builder.CotizacionQualitas(Poliza(Plan, Forma)).<Movimiento>.First()
    End Function

    <Fact>
    Public Sub IndividualLineSendsTheVehiclesKeyAndThePlanAndPaymentCodes()
        ' Individual line, Amplia, monthly: NoNegocio comes from Config.Qualitas, and ClaveAmis is
        ' the vehicle's own key.
        Dim Mov = Movimiento(New ObjQtas, Enums.TipoPlan.Amplia, Enums.FormaPago.Mensual)
        Assert.Equal("1001", Mov.@NoNegocio)
        Assert.Equal("00123", Mov.<DatosVehiculo>.<ClaveAmis>.Value)
        ' The check digit of 00123: (0 + 1 + 3) * 3 + (0 + 2) = 14, six short of 20.
        Assert.Equal("6", Mov.<DatosGenerales>.<ConsideracionesAdicionalesDG>.First(Function(c) c.@NoConsideracion = "1").<ValorRegla>.Value.Trim())
        ' Amplia is sent as package "01" and monthly payment as "M".
        Assert.Equal({"01", "M"}, {Mov.<DatosVehiculo>.<Paquete>.Value, Mov.<DatosGenerales>.<FormaPago>.Value})

        ' Limitada shares package "01" with Amplia, while AmpliaPlus and RC20 take 03 and 04.
        Assert.Equal("01", Movimiento(New ObjQtas, Enums.TipoPlan.Limitada, Enums.FormaPago.Anual).<DatosVehiculo>.<Paquete>.Value)
        Assert.Equal("03", Movimiento(New ObjQtas, Enums.TipoPlan.AmpliaPlus, Enums.FormaPago.Anual).<DatosVehiculo>.<Paquete>.Value)
        Assert.Equal("04", Movimiento(New ObjQtas, Enums.TipoPlan.RC20, Enums.FormaPago.Anual).<DatosVehiculo>.<Paquete>.Value)
        ' The other payment forms go by their initial letter, each built with a new ObjQtas.
        For Each Caso In {(Enums.FormaPago.Anual, "A"), (Enums.FormaPago.Semestral, "S"), (Enums.FormaPago.Trimestral, "T"), (Enums.FormaPago.Contado, "C")}
            Assert.Equal(Caso.Item2, Movimiento(New ObjQtas, Enums.TipoPlan.Amplia, Caso.Item1).<DatosGenerales>.<FormaPago>.Value)
        Next
        ' A commercial-limited sum insures the vehicle's value (TipoSuma 1), not the fixed 140000.
        Dim Limitada = Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual)
        ' Poliza leaves SumaAsegurada unset, so the test sets it after building.
        Limitada.SumaAsegurada = Enums.SumaAsegurada.ComercialLimitada
        ' The descendant axis finds coverage 01 wherever Coberturas sits in the request.
        Dim Danos = New ObjQtas().CotizacionQualitas(Limitada)...<Coberturas>.First(Function(c) c.@NoCobertura = "01")
        Assert.Equal({"250000", "1"}, {Danos.<SumaAsegurada>.Value, Danos.<TipoSuma>.Value})
    End Sub

    <Fact>
    Public Sub BusinessLineSendsItsFixedKeyPerPlanAndASinglePayment()
        ' Business line: the vehicle's key 00123 and the monthly payment asked for are both
        ' ignored. Amplia is sent as key 00052, package 1 and single payment C.
        Dim Mov = Movimiento(New ObjQtasEsp, Enums.TipoPlan.Amplia, Enums.FormaPago.Mensual)
        Assert.Equal({"00052", "1", "C"}, {Mov.<DatosVehiculo>.<ClaveAmis>.Value, Mov.<DatosVehiculo>.<Paquete>.Value, Mov.<DatosGenerales>.<FormaPago>.Value})
        ' Limitada takes key 00053.
        Assert.Equal("00053", Movimiento(New ObjQtasEsp, Enums.TipoPlan.Limitada, Enums.FormaPago.Anual).<DatosVehiculo>.<ClaveAmis>.Value)
        Dim Pol = Poliza(Enums.TipoPlan.RC, Enums.FormaPago.Anual)
        ' For RC the test sets the brand to NN before expecting key 00054.
        Pol.Vehiculo.Qualitas.Marca = "NN"
        Assert.Equal("00054", New ObjQtasEsp().CotizacionQualitas(Pol)...<ClaveAmis>.Value)
    End Sub

    <Fact>
    Public Sub CardChargesCarryTheirKindCardTypeAndPaymentTerm()
        ' An American Express card. Policy number and agent come from DatosPoliza, while NoNegocio
        ' is taken from the policy's Config.
        Dim Cobro As New CobroVO With {.User = "u1",
            .DatosPoliza = New DatosPolizaClass With {.NoPoliza = "12345678", .Agente = "12345", .NoRecibo = "1"},
            .DatosTarjeta = New DatosTarjetaClass With {.TipoTarjeta = TpoTarjeta.AmericanExpress, .NoTarjeta = "378282246310005", .CodigoSeguridad = "1234", .IDBanco = "1", .Banco = "B",
                                                        .FechaExpiracion = New FechaExpiracionClass With {.Mes = "12", .Anio = "30"}},
            .DatosTarjetahabiente = New DatosTarjetahabienteClass With {.Nombre = "Ana", .Telefono = "1", .Email = "a@b"}}
        Dim Pol = Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Semestral)

        ' Debito is expected as TipoTransaccion 3, and the full card number goes into the request.
        Dim Cargo = New ObjQtas().CobroQualitas(Cobro, Pol, ObjQtas.TpoTrans.Debito).<Transaccion>.First()
        Assert.Equal({"3", "1001", "378282246310005"}, {Cargo.@TipoTransaccion, Cargo.@NoNegocio, Cargo.<DatosTC>.<NoTarjetaCredito>.Value})

        ' The semestral policy gives PlazoPago S, and the agent from DatosPoliza becomes akey.
        ' American Express gives type AL, and switching the card to Visa gives CL.
        Dim Coleccion = New ObjQtas().CobroOpl(Cobro, Pol).<Collection>.First()
        Assert.Equal({"AL", "S", "12345"}, {Coleccion...<type>.Value, Coleccion...<PlazoPago>.Value, Coleccion...<akey>.Value})
        Cobro.DatosTarjeta.TipoTarjeta = TpoTarjeta.Visa
        Assert.Equal("CL", New ObjQtas().CobroOpl(Cobro, Pol)...<type>.Value)

        ' The cancellation request carries the user passed in, not Cobro.User.
        Assert.Equal("u2", New ObjQtas().CobroCanOpl("u2", Pol)...<cuser>.Value)
    End Sub

End Class

''' <summary>
''' Qualitas' jobs through the started back end and the insurers' stand-in, with the seed Config
''' (OplQualitas 0: the default charge).
''' </summary>
Public Class QualitasJobTests

    <Fact>
    Public Sub CotizandoStoresThePremiumItsReceiptsAndNamedCoverages()
        ' Quotes through the handler, then reads insurer 8's first stored quote for the request.
        Dim No = Cotiza("Amplia", "Semestral")
        Dim Cot = Cotizacion(No, 8)
        ' The stored ClaveAmis for the seeded vehicle is 12345.
        Assert.Equal("12345", Cot("ClaveAmis").ToString())
        ' With two semestral receipts, the total is the first payment plus one later payment.
        Assert.Equal(CDec(Cot("TotalPagar")), CDec(Cot("PrimerPago")) + CDec(Cot("SubPago")))
        ' Receipts are keyed by the request number and the insurer's quote number, both taken from
        ' Cot.
        Dim Recibos = Consulta("SELECT PrimaTotal FROM PolizaRes WHERE NoCotizacion = @p0 AND Cotizacion = @p1", No, Cot("Cotizacion").ToString())
        Assert.Equal(2, Recibos.Rows.Count)
        ' Decimal comparison: the receipts' PrimaTotal values must add up exactly to TotalPagar,
        ' with no rounding slack.
        Assert.Equal(CDec(Cot("TotalPagar")), Recibos.Rows.Cast(Of DataRow).Sum(Function(r) CDec(r(0))))
        ' Coverage 01 is stored with its Spanish name.
        Assert.Equal("Daños Materiales", Consulta("SELECT Descripcion FROM PolizaCob WHERE NoCotizacion = @p0 AND Cotizacion = @p1 AND Clave = '01'", No, Cot("Cotizacion").ToString()).Rows(0)(0).ToString())
    End Sub

    <Fact>
    Public Sub EmitiendoNumbersThePolicyAndImprimiendoFetchesItsDocuments()
        ' Contado payment, so issuing needs no card charge.
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Semestral"), 8, "Contado")
        ' An empty Resultado is how the handler reports success.
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Pol = Poliza(No)
        Assert.Matches("^[0-9]{8}$", Pol("NoPoliza").ToString())
        ' The pre-policy wraps the number: 12345678 becomes 0412345678000000.
        Assert.Equal("04" & Pol("NoPoliza").ToString() & "000000", Pol("NoPrePoliza").ToString())

        ' Printing runs after issuing and must log RecuperaPdfs with Fin, and no Impresion error.
        Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
        Assert.Contains(Bitacora(No), Function(r) r("Evento").ToString() = "RecuperaPdfs" AndAlso r("Tipo").ToString() = "Bitacora" AndAlso r("Mensaje").ToString() = "Fin")
        Assert.DoesNotContain(Bitacora(No), Function(r) r("Evento").ToString() = "Impresion" AndAlso r("Tipo").ToString() = "Error")
    End Sub

    <Fact>
    Public Sub CobrandoChargesTheCard()
        ' Credito, so the card saved by ListaParaEmitir is what Cobrando charges. Issuing must
        ' come first.
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Semestral"), 8, "Credito")
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        ' The return Url travels as an ordinary form field.
        Assert.Equal("", Servidor.Trabajo("Cobrando", "CotizacionID", No, "Url", "http://127.0.0.1/pago")("Resultado").ToString())
        ' After the charge, the policy's Status reads 2.
        Assert.Equal(2, CInt(Poliza(No)("Status")))
        Assert.Contains(Bitacora(No), Function(r) r("Evento").ToString() = "EnviarCobro" AndAlso r("Tipo").ToString() = "Info" AndAlso r("Mensaje").ToString() = "")
        ' The request kept in the web's Tarifas folder shows the card's last four digits and no security code.
        Dim Web = If(Environment.GetEnvironmentVariable("GARNEREX_WEB"), IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "web")))
        ' The web folder comes from GARNEREX_WEB. Otherwise it is found five levels above the test
        ' output, and the file is named after the request number.
        Dim Guardada = XElement.Load(IO.Path.Combine(Web, "Tarifas", "CobroQualitasReq-" & No & ".xml"))
        ' The 16-digit card 4111111111111111 is masked as twelve asterisks plus 1111.
        Assert.Equal({"************1111", ""}, {Guardada...<NoTarjetaCredito>.Value, Guardada...<CodigoSeguridad>.Value})
    End Sub

    <Fact>
    Public Sub CancelarRefusesAQuoteNotIssuedAndTakesAPolicyBackToAPrePolicy()
        ' Contado keeps card charging out of the cancellation test.
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Semestral"), 8, "Contado")
        ' Not issued yet: the insurer refuses the cancellation, its message comes back and the row keeps its quote's number.
        Dim Cotizada = Poliza(No)("NoPrePoliza").ToString()
        ' Cancelar takes NoCotizacion, and its answer is read from Msg, not Resultado.
        Assert.Equal("Falta NoPoliza", Servidor.Trabajo("Cancelar", "NoCotizacion", No)("Msg").ToString())
        Assert.Equal(Cotizada, Poliza(No)("NoPrePoliza").ToString())
        ' The issue's answer is not checked here. The next line relies on it having numbered the
        ' policy.
        Servidor.Trabajo("Emitiendo", "CotizacionID", No)
        Dim Numero = Poliza(No)("NoPoliza").ToString()
        ' Once issued, the cancellation succeeds: NoPoliza is cleared, and NoPrePoliza is rebuilt
        ' from the old number in the Emitiendo format.
        Assert.Equal("", Servidor.Trabajo("Cancelar", "NoCotizacion", No)("Msg").ToString())
        Dim Pol = Poliza(No)
        Assert.Equal({"", "04" & Numero & "000000"}, {Pol("NoPoliza").ToString(), Pol("NoPrePoliza").ToString()})
        Assert.Contains(Bitacora(No), Function(r) r("Evento").ToString() = "Cancelacion" AndAlso r("Tipo").ToString() = "Informacion" AndAlso r("Mensaje").ToString() = "")
    End Sub

    <Fact>
    Public Sub AnIssueWithoutSerialNumberComesBackAndNothingIsStored()
        ' Serie:="" blanks the vehicle's serial number, which the insurer refuses.
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Semestral"), 8, "Contado", Serie:="")
        ' The refusal text comes back as Resultado and is logged under Expedicion as Aplicacion.
        ' Unlike Rechazada, this test does not require the log entry to be single.
        Assert.Equal("Falta Serie", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        ' A refused issue leaves NoPoliza empty.
        Assert.Equal("", Poliza(No)("NoPoliza").ToString())
        Assert.Contains(Bitacora(No), Function(r) r("Evento").ToString() = "Expedicion" AndAlso r("Tipo").ToString() = "Aplicacion" AndAlso r("Mensaje").ToString() = "Falta Serie")
    End Sub

End Class
