Imports garnerex.EL
Imports garnerex.VO
Imports Xunit

''' <summary>
''' Mapfre: the rules its request builders apply (branch, payment, vehicle key, sum type, discount
''' and coverage codes), in the quote ("C") and issue ("E") forms.
''' </summary>
Public Class MapfreTests

    ''' <summary>
    ''' Shared with other test classes of this assembly; each call builds a fresh policy, so a test
    ''' may change it freely.
    ''' </summary>
    Friend Shared Function Poliza(Plan As Enums.TipoPlan, Forma As Enums.FormaPago, Clave As String, Optional Modelo As String = "2020",
                                  Optional Suma As Enums.SumaAsegurada = Enums.SumaAsegurada.Comercial) As PolizaVO
        Dim Persona = Function() New PersonaClass With {.TpoPersona = "F", .Nombres = "Ana", .ApellidoPat = "Lopez", .ApellidoMat = "Ruiz", .Rfc = "LORA850304AB1", .Genero = "H",
            .FechaNacimiento = #3/4/1985#, .Direccion = New DireccionClass With {.CodEstado = "15", .CodMunicipio = "", .CodCiudad = "5", .CodigoPostal = "50000", .Calle = "Uno", .NoExt = "1", .NoInt = ""}}
        Return New PolizaVO With {.Code = "COT1", .TipoPlan = Plan, .FormaPago = Forma, .SumaAsegurada = Suma, .ModoPago = Enums.ModoPago.Efectivo,
            .FechaInicio = #1/1/2026#, .FechaTermino = #1/1/2027#, .Asegurado = Persona(), .Contratante = Persona(),
            .Vehiculo = New VehiculoClass With {.Modelo = Modelo, .Serie = "S1", .Motor = "M1", .Placas = "P1", .Mapfre = New ClavesClass With {.Clave = Clave}},
            .Config = New ConfigClass With {.Mapfre = New MapfreClass With {.User = "u", .Pass = "p", .Negocio = "1000", .Grupo = "1", .Contrato = "7", .ContratoNuevo = "46993",
                .Agente = "A1", .Agente2 = "A2", .Comision = 3, .Descuento = -20, .Riesgo = 5}}}
    End Function

    ''' <summary>
    ''' Reads the VAL_CAMPO of the child whose COD_CAMPO matches; First throws if no child has that
    ''' code, which fails the test.
    ''' </summary>
    Private Function Campo(Nodo As XElement, Codigo As String) As String
        Return Nodo.Elements().First(Function(c) c.@COD_CAMPO = Codigo).@VAL_CAMPO
    End Function

    <Fact>
    Public Sub QuoteAndIssueCarryTheBranchPaymentPlaceAndDocumentOfTheirForm()
        Dim M As New ObjMapfre
        ' Key "1234507" ends in 07, the type that keeps the default branch General._RamoAuto7.
        Dim Cot = M.CotizacionMapfre(Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Trimestral, "1234507"))
        Assert.Equal("u", Cot.<SEGURIDAD>.<USER>.@ID)
        Dim Datos = Cot.<DATA>.<COTIZACION>.<DATOS_POLIZA>.Single()
        ' State "15" with an empty municipio gives province 15999, quarterly payment is "3", and a
        ' quote sends "PRUEBA" as its document.
        Assert.Equal({General._RamoAuto7.ToString(), "3", "15999", "PRUEBA", "AG"}, {Datos.@COD_RAMO, Datos.@COD_FRACC_PAGO, Datos.@COD_PROV, Datos.@COD_DOCUM, Datos.@TIP_GESTOR})
        ' The last two digits of the key choose the branch: 12 a pick-up, 02 a motorcycle.
        Assert.Equal("405", M.Datos(Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "1234512"), "C").@COD_RAMO)
        Assert.Equal("403", M.Datos(Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "1234502"), "C").@COD_RAMO)
        ' Monthly is "1", annual "4" and semiannual "0".
        For Each Caso In {(Enums.FormaPago.Mensual, "1"), (Enums.FormaPago.Anual, "4"), (Enums.FormaPago.Semestral, "0")}
            Assert.Equal(Caso.Item2, M.Datos(Poliza(Enums.TipoPlan.Amplia, Caso.Item1, "1234507"), "C").@COD_FRACC_PAGO)
        Next
        ' State 9 takes the city code instead of the municipio's.
        Dim Cdmx = Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "1234507")
        Cdmx.Asegurado.Direccion.CodEstado = "09"
        ' State "09" with city "5" gives "9005": the state loses its leading zero and the city is
        ' padded to three digits.
        Assert.Equal("9005", M.CodCda(Cdmx))

        ' The issue is a POLIZA with the insured's RFC, the serial and the four parties.
        Dim Emi = M.EmisionMapfre(Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "1234507")).<DATA>.<POLIZA>.Single()
        ' Unlike the quote's "PRUEBA", the issue sends the insured's RFC as COD_DOCUM.
        Assert.Equal("LORA850304AB1", Emi.<DATOS_POLIZA>.@COD_DOCUM)
        Assert.Equal("S1", Campo(Emi.<DATOS_VARIABLES44>.Single(), "NUM_SERIE"))
        ' The issue lists four parties in this order: contractor, driver, beneficiary and the
        ' insured.
        Assert.Equal({"CONTRATANTE", "CONDUCTOR", "BENEFICIARIO", "YO"}, Emi.<TERCEROS>.Elements().Select(Function(t) t.Name.LocalName))
        ' A holder living in another state is placed by the holder's own address.
        Dim Otro = Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "1234507")
        Otro.Contratante.Direccion = New DireccionClass With {.CodEstado = "19", .CodMunicipio = "39", .CodCiudad = "1", .CodigoPostal = "64000", .Calle = "Dos", .NoExt = "2", .NoInt = ""}
        Assert.Equal("19039", M.Contratante(Otro, "CONTRATANTE").@COD_PROV)
        ' A quote sends no parties at all.
        Assert.Empty(M.CotizacionMapfre(Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "1234507")).<DATA>.<COTIZACION>.<TERCEROS>)
    End Sub

    <Fact>
    Public Sub VehicleKeySumTypeAndDiscountRules()
        Dim M As New ObjMapfre
        ' "1234507": brand 12, model 345, type 07.
        Dim V = M.DatosVariables19(Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "1234507"), "C")
        ' The type loses its leading zero, so "07" is sent as "7".
        Assert.Equal({"12", "345", "7"}, {Campo(V, "COD_MARCA"), Campo(V, "COD_MODELO"), Campo(V, "COD_TIP_VEHI")})
        Dim Marcas = Function(p As PolizaVO) {"MCA_FACTURA", "MCA_ACTUAL", "MCA_COMERCIAL"}.Select(Function(c) Campo(M.DatosVariables19(p, "C"), c)).ToArray()
        ' A commercial sum marks the current value; a new-value sum on the next line marks the
        ' commercial flag instead.
        Assert.Equal({"N", "S", "N"}, Marcas(Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "1234507", "2020")))
        Assert.Equal({"N", "N", "S"}, Marcas(Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "1234507", "2020", Enums.SumaAsegurada.Nueva)))
        ' Before 2013 the commercial-value-plus-ten mark is sent too.
        Dim Viejo = M.DatosVariables19(Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "1234507", "2010"), "C")
        ' Model 2010 marks both the current value and the commercial-plus-ten flag.
        Assert.Equal({"N", "S"}, {Campo(Viejo, "MCA_ACTUAL"), Campo(Viejo, "MCA_COMERCIAL10")})

        ' Reads the discount percentage sent for a given key and sum type.
        Dim Descuento = Function(Clave As String, Suma As Enums.SumaAsegurada) Campo(M.DatosVariables22(Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, Clave, "2020", Suma), "C"), "PCT_COD_REC_ESP")
        ' A type-07 key sends the configured -20; keys ending 12 and 02 send -50 and -36 instead;
        ' a new-value sum sends 0 even with key 12.
        Assert.Equal({"-20", "-50", "-36", "0"}, {Descuento("1234507", Enums.SumaAsegurada.Comercial), Descuento("1234512", Enums.SumaAsegurada.Comercial),
                                                 Descuento("1234502", Enums.SumaAsegurada.Comercial), Descuento("1234512", Enums.SumaAsegurada.Nueva)})
        ' New-value sums go with the new-car contract's commission table and second agent.
        Dim Nueva = M.Datos(Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "1234507", "2020", Enums.SumaAsegurada.Nueva), "C")
        ' A new-value sum switches the commission table to ContratoNuevo and the agent to Agente2.
        Assert.Equal({"46993", "A2"}, {Nueva.@COD_CUADRO_COM, Nueva.@COD_AGT})
    End Sub

    <Fact>
    Public Sub CoveragesFollowThePlanAndTheNewCarContract()
        Dim M As New ObjMapfre
        ' Lists the coverage codes in the order they are sent.
        Dim Codigos = Function(p As PolizaVO, Doc As String) M.Coberturas(p, Doc).Elements().Select(Function(c) c.@COD_COB).ToList()
        Dim Amplia = Codigos(Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "1234507"), "C")
        ' Amplia opens with 4000 and 4001.
        Assert.Equal({"4000", "4001"}, Amplia.Take(2))
        Dim Limitada = Codigos(Poliza(Enums.TipoPlan.Limitada, Enums.FormaPago.Anual, "1234507"), "C")
        ' Limitada opens with 4001 and leaves out 4000.
        Assert.Equal("4001", Limitada(0))
        Assert.DoesNotContain("4000", Limitada)
        ' RC also leaves out 4001.
        Assert.DoesNotContain("4001", Codigos(Poliza(Enums.TipoPlan.RC, Enums.FormaPago.Anual, "1234507"), "C"))
        ' The last pair swaps between quote and issue.
        Assert.Equal({"4068", "4049"}, Amplia.Skip(Amplia.Count - 2))
        Dim Emision = Codigos(Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "1234507"), "E")
        ' The issue sends the same last two codes in the opposite order to the quote.
        Assert.Equal({"4049", "4068"}, Emision.Skip(Emision.Count - 2))

        ' New-value sums: a fixed list where only 4022 carries the contract's sum and deductible.
        Dim Nueva = M.Coberturas(Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "1234507", "2020", Enums.SumaAsegurada.Nueva), "C")
        ' Single fails the test if 4022 is missing or appears twice.
        Dim C4022 = Nueva.Elements().Single(Function(c) c.@COD_COB = "4022")
        ' With the fixture's Contrato "7", which differs from ContratoNuevo, 4022 is sent with sum
        ' and deductible both "0".
        Assert.Equal({"0", "0"}, {C4022.@SUMA_ASEG, C4022.@COD_FRANQUICIA})
        Dim Pol = Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Anual, "1234507", "2020", Enums.SumaAsegurada.Nueva)
        ' Setting Contrato equal to ContratoNuevo makes 4022 carry "40000" and "10".
        Pol.Config.Mapfre.Contrato = "46993"
        C4022 = M.Coberturas(Pol, "C").Elements().Single(Function(c) c.@COD_COB = "4022")
        Assert.Equal({"40000", "10"}, {C4022.@SUMA_ASEG, C4022.@COD_FRANQUICIA})
    End Sub

    <Fact>
    Public Sub CardChargeSendsThePolicyAsReferenceAndTheCardTypeAsItsNumber()
        Dim Cobro As New CobroVO With {.DatosPoliza = New DatosPolizaClass With {.NoPoliza = "0123", .Importe = 4500.5D},
            .DatosTarjeta = New DatosTarjetaClass With {.IDBanco = "12", .NoTarjeta = "4111111111111111", .CodigoSeguridad = "123", .TipoTarjeta = TpoTarjeta.MasterCard,
                .FechaExpiracion = New FechaExpiracionClass With {.Mes = "03", .Anio = "27"}},
            .DatosTarjetahabiente = New DatosTarjetahabienteClass With {.Nombre = "Ana"}}
        Dim X = New ObjMapfre().CobroMapfre(Cobro)
        ' The policy number keeps its leading zero as the reference, the amount is sent as
        ' "4500.5", the card type goes in TIP_TARJETA and the bank id in COD_ENTIDAD.
        Assert.Equal({"0123", "4500.5", "1", "03", "27", "12"}, {X.@NUM_REFERENCIA, X.@MONTO, X.@TIP_TARJETA, X.@MES_EXP_TARJETA, X.@ANIO_EXP_TARJETA, X.@COD_ENTIDAD})
        ' TipoTC maps card names case-sensitively: "visa" gives 0.
        Assert.Equal({1, 2, 3, 0}, {"Visa", "MasterCard", "Amex", "visa"}.Select(Function(t) New ObjMapfre().TipoTC(t)))
    End Sub

End Class

''' <summary>
''' Mapfre's jobs through the started back end (api.ashx and the insurers' stand-in): quote; issue,
''' card charge and print; an issue that Mapfre refuses.
''' </summary>
Public Class MapfreJobTests

    <Fact>
    Public Sub CotizandoStoresMapfresPremiumCoveragesAndReceipts()
        Dim No = Cotiza()
        ' Insurer 7 is Mapfre, and Cotiza() with no arguments is the default quote.
        Dim Cot = Cotizacion(No, 7)
        Assert.True(CDec(Cot("PrimaNeta")) > 0)
        ' Mapfre's total has no discount term: net premium plus surcharge plus fee plus tax.
        Assert.Equal(CDec(Cot("PrimaNeta")) + CDec(Cot("Recargo")) + CDec(Cot("Derecho")) + CDec(Cot("Impuesto")), CDec(Cot("TotalPagar")))
        Assert.Equal(CDec(Cot("TotalPagar")), CDec(Cot("PrimerPago")))
        ' Mapfre stores the AMIS key "1234501".
        Assert.Equal("1234501", Cot("ClaveAmis").ToString())
        ' The full plan sends material damage (4000) and total theft (4001), and both are priced.
        Dim Claves = Consulta("SELECT Clave FROM PolizaCob WHERE Cotizacion = @p0", Cot("Cotizacion").ToString()).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString())
        Assert.Contains("4000", Claves)
        Assert.Contains("4001", Claves)
        Dim Recibos = Consulta("SELECT PrimaTotal FROM PolizaRes WHERE Cotizacion = @p0", Cot("Cotizacion").ToString())
        Assert.Equal(1, Recibos.Rows.Count)
        ' A single receipt is stored, and its total premium equals the first payment.
        Assert.Equal(CDec(Cot("PrimerPago")), CDec(Recibos.Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub EmitiendoNumbersThePolicyCobrandoChargesItAndImprimiendoFetchesIt()
        Dim No = Cotiza()
        ListaParaEmitir(No, Enums.Aseguradora.Mapfre)
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        ' Mapfre policy numbers are "0", eight digits, then "007".
        Assert.Matches("^0[0-9]{8}007$", Poliza(No)("NoPoliza").ToString())
        Assert.Equal(1, CInt(Poliza(No)("Status")))

        Assert.Equal("", Servidor.Trabajo("Cobrando", "CotizacionID", No, "Url", "")("Resultado").ToString())
        ' A charge with an empty Url moves the status from 1 (issued) to 2.
        Assert.Equal(2, CInt(Poliza(No)("Status")))

        Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
        Impreso(No)
    End Sub

    <Fact>
    Public Sub AnIssueMapfreRefusesComesBackAndNothingIsStored()
        Dim No = Cotiza()
        ListaParaEmitir(No, Enums.Aseguradora.Mapfre, Rfc:="")
        Dim Msg = Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString()
        Assert.Contains("COD_DOCUM", Msg)
        Rechazada(No, Msg)
    End Sub

End Class
