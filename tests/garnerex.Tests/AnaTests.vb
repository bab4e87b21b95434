Imports garnerex.EL
Imports garnerex.VO
Imports garnerex.VO.Enums
Imports Xunit

''' <summary>
''' Rules that ANA's builder applies to the XML of a quote: the plan, payment, collection and
''' place codes, and the coverages and sums insured each plan carries.
''' </summary>
Public Class AnaTests

    ''' <summary>
    ''' Builds an ANA quote in which only the plan, payment form, payment mode and sum type vary.
    ''' Everything else is fixed so each assertion can be traced back here. IdCobroRef 11 and
    ''' IdCobroTc 22 are the collection ids the tests expect in the negocio attribute. The vehicle's
    ''' value of 210000 is the sum sent when the sum type is Valor.
    ''' </summary>
    Private Shared Function Poliza(Plan As TipoPlan, Forma As FormaPago, Modo As ModoPago, Suma As SumaAsegurada) As PolizaVO
        ' State 09 and municipality 003 come out as estado 09004 in the request, so changing
        ' either code changes that expectation.
        Dim Direccion As New DireccionClass With {.CodEstado = "09", .CodMunicipio = "003", .Municipio = "COYOACAN", .Calle = "REFORMA", .CodigoPostal = "04000", .Pais = "MEXICO"}
        Return New PolizaVO With {
            .TipoPlan = Plan, .FormaPago = Forma, .ModoPago = Modo, .SumaAsegurada = Suma,
            .FechaEmision = #12/1/2026#, .FechaInicio = #12/1/2026#, .FechaTermino = #12/1/2027#,
            .Config = New ConfigClass With {.Ana = New AnaClass With {.IdCobroRef = 11, .IdCobroTc = 22, .Agente = "7", .Tarifa = 3, .Descuento = 0}},
            .Asegurado = New PersonaClass With {.TpoPersona = "F", .Nombres = "JUAN", .ApellidoPat = "PEREZ", .Direccion = Direccion},
            .Vehiculo = New VehiculoClass With {.Modelo = "2020", .Valor = 210000, .Ana = New ClavesClass With {.Clave = "A100"}}}
    End Function

    <Fact>
    Public Sub PlanesCoberturasYCodigos()
        Dim o As New ObjAna
        ' Each case holds the plan, the plan code the request must carry, and the plan's own
        ' coverage ids, which come before the six common ones. RE carries none of its own, so its
        ' request lists only 06, 07, 10, 25, 26 and 34.
        Dim Casos = {
            (TipoPlan.Agenda, "2", {"02", "04"}), (TipoPlan.RC_DM15, "1", {"02", "04"}),
            (TipoPlan.RC_RT, "3", {"04"}), (TipoPlan.RE, "4", New String() {})}
        For Each Caso In Casos
            ' Every case quotes semiannual, cash and commercial, so the collection id is the
            ' reference one (11) and the payment form is S whatever the plan.
            Dim t = o.CotizacionAna(Poliza(Caso.Item1, FormaPago.Semestral, ModoPago.Efectivo, SumaAsegurada.Comercial)).Element("transaccion")
            Dim v = t.Element("vehiculo")
            Assert.Equal(Caso.Item2, CStr(v.Attribute("plan")))
            ' Assert.Equal compares the sequences in order, so a plan's coverages must also keep
            ' their position; Agenda, for example, gives 02, 04, 06, 07, 10, 25, 26, 34.
            Assert.Equal(Caso.Item3.Concat({"06", "07", "10", "25", "26", "34"}), v.Elements("cobertura").Select(Function(c) CStr(c.Attribute("id"))))
            ' The state travels with ANA's own municipality key (Coyoacan, 003, is its 004).
            Assert.Equal("09004", CStr(v.Attribute("estado")))
            Assert.Equal({"11", "S"}, {CStr(t.Attribute("negocio")), CStr(t.Element("poliza").Attribute("formapago"))})
        Next
    End Sub

    ''' <summary>
    ''' A valued sum insured sends the car's value with damage and theft (type 4); any other sends
    ''' no value. Card payment collects under the card id.
    ''' </summary>
    <Fact>
    Public Sub SumaAseguradaYCobro()
        Dim o As New ObjAna
        Dim Valor = o.CotizacionAna(Poliza(TipoPlan.Agenda, FormaPago.Trimestral, ModoPago.TC, SumaAsegurada.Valor)).Element("transaccion")
        Dim Danos = Valor.Element("vehiculo").Elements("cobertura").First()
        Assert.Equal({"4", "210000"}, {CStr(Danos.Attribute("tipo")), CStr(Danos.Attribute("sa"))})
        ' Card payment (TC) collects under IdCobroTc, 22, and quarterly payment is sent as T.
        Assert.Equal({"22", "T"}, {CStr(Valor.Attribute("negocio")), CStr(Valor.Element("poliza").Attribute("formapago"))})
        ' The same plan with a commercial sum and monthly cash payment: the first coverage has an
        ' empty sum and a type other than 4, and the payment form becomes M.
        Dim Comercial = o.CotizacionAna(Poliza(TipoPlan.Agenda, FormaPago.Mensual, ModoPago.Efectivo, SumaAsegurada.Comercial)).Element("transaccion")
        Danos = Comercial.Element("vehiculo").Elements("cobertura").First()
        Assert.Equal("", CStr(Danos.Attribute("sa")))
        Assert.NotEqual("4", CStr(Danos.Attribute("tipo")))
        Assert.Equal("M", CStr(Comercial.Element("poliza").Attribute("formapago")))
    End Sub

End Class

''' <summary>
''' ANA's jobs through the started back end and the insurers' stand-in.
''' </summary>
Public Class AnaJobTests

    <Fact>
    Public Sub CotizandoStoresThePremiumItsCoveragesAndReceipts()
        Dim No = Cotiza("Amplia", "Semestral")
        ' Cotizacion reads the stored quote row for insurer id 10 under this request number.
        Dim Cot = Cotizacion(No, 10)
        Assert.StartsWith("AAS", Cot("Cotizacion").ToString())
        ' ANA's total has no discount term: net premium plus surcharge, fee and tax.
        Assert.Equal(CDec(Cot("PrimaNeta")) + CDec(Cot("Recargo")) + CDec(Cot("Derecho")) + CDec(Cot("Impuesto")), CDec(Cot("TotalPagar")))
        ' The first payment and the later ones together must make up the total, so nothing is lost
        ' when the premium is split.
        Assert.Equal(CDec(Cot("TotalPagar")), CDec(Cot("PrimerPago")) + CDec(Cot("SubPago")))
        ' The semiannual quote stores six coverage rows and two receipt rows under the insurer's
        ' quote number.
        Assert.Equal(6, Consulta("SELECT Clave FROM PolizaCob WHERE NoCotizacion = @p0 AND Cotizacion = @p1", No, Cot("Cotizacion").ToString()).Rows.Count)
        Assert.Equal(2, Consulta("SELECT ResumenID FROM PolizaRes WHERE NoCotizacion = @p0 AND Cotizacion = @p1", No, Cot("Cotizacion").ToString()).Rows.Count)
    End Sub

    <Fact>
    Public Sub EmitiendoNumbersThePolicyAndImprimiendoFetchesIt()
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Anual"), 10)
        ' An empty Resultado is the job's success; anything else is its message.
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Pol = Poliza(No)
        ' ANA's policy number is AN followed only by digits.
        Assert.Matches("^AN[0-9]+$", Pol("NoPoliza").ToString())
        Assert.Equal(1, CInt(Pol("Status")))
        Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Log = Bitacora(No)
        ' Printing counts as done when the log holds a RecuperaPdfs entry ending in Fin and no
        ' Impresion error.
        Assert.Contains(Log, Function(r) r("Evento").ToString() = "RecuperaPdfs" AndAlso r("Mensaje").ToString() = "Fin")
        Assert.DoesNotContain(Log, Function(r) r("Evento").ToString() = "Impresion" AndAlso r("Tipo").ToString() = "Error")
    End Sub

    <Fact>
    Public Sub AnIssueWithoutSerialNumberIsRefused()
        ' An empty serial number must make ANA refuse, and the job answers with a message naming
        ' serie, in lower case.
        Dim No = ListaParaEmitir(Cotiza("Amplia", "Anual"), 10, Serie:="")
        Dim Msg = Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString()
        Assert.Contains("serie", Msg)
        Rechazada(No, Msg)
    End Sub

End Class
