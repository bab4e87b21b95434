Imports garnerex.EL
Imports garnerex.VO
Imports Newtonsoft.Json.Linq
Imports Xunit

''' <summary>
''' AXA: the plan, payment, operation and sum-insured codes that ObjAxa puts in its Bancs requests.
''' </summary>
Public Class AxaTests

    ''' <summary>
    ''' Every plan sends the five common covers; the plan adds its own and picks its package.
    ''' A value of -1 leaves the amount out of the request.
    ''' </summary>
    <Fact>
    Public Sub CoberturasYPaqueteSiguenAlPlan()
        Dim o As New ObjAxa
        Dim Antes = {General.CobRC, General.CobDM, General.CobRT}
        Try
            General.CobRC = 3000000 : General.CobDM = 5 : General.CobRT = 10
            Dim Codigos = Function(p As Enums.TipoPlan) o.Coberturas(p).Select(Function(c) c.coverCode).ToArray()
            Assert.Equal({"RC", "SERVAS", "GMO", "DL", "RCP", "DM", "CRI", "RT", "EDDP"}, Codigos(Enums.TipoPlan.Amplia))
            Assert.Equal({"RC", "SERVAS", "GMO", "DL", "RCP", "RT"}, Codigos(Enums.TipoPlan.RC))
            Assert.Equal(16, Codigos(Enums.TipoPlan.Amplisima).Length)
            Assert.Equal({"RC", "SERVAS", "GMO", "DL", "RCP"}, Codigos(Enums.TipoPlan.Basico).Take(5))
            Assert.Equal({"AM", "ES", "AP", "BA"}, {o.Paquete(Enums.TipoPlan.Amplia), o.Paquete(Enums.TipoPlan.RC), o.Paquete(Enums.TipoPlan.Amplisima), o.Paquete(Enums.TipoPlan.Basico)})

            Dim Amplia = o.Coberturas(Enums.TipoPlan.Amplia)
            Assert.Equal({3000000D, 5D, 10D}, {Amplia(0).sumInsured, Amplia(5).deductible, Amplia(7).deductible})
            Assert.Equal({True, False, False, True}, {Amplia(0).sumInsuredSpecified, Amplia(1).sumInsuredSpecified, Amplia(5).sumInsuredSpecified, Amplia(5).deductibleSpecified})
        Finally
            General.CobRC = Antes(0) : General.CobDM = Antes(1) : General.CobRT = Antes(2)
        End Try
    End Sub

    ''' <summary>
    ''' A quote asks Cotizar, an issue Emitir, and a quote that already has its number Actualizar;
    ''' cash and yearly payment are both a yearly frequency.
    ''' </summary>
    <Fact>
    Public Sub OperacionYFrecuenciaDePago()
        Dim o As New ObjAxa
        Assert.Equal({SecureBancsWS.issuanceTypeOperation.Cotizar, SecureBancsWS.issuanceTypeOperation.Emitir, SecureBancsWS.issuanceTypeOperation.Actualizar},
                     {o.TipoDoc(Enums.TipoDocumento.Cotizacion, ""), o.TipoDoc(Enums.TipoDocumento.Emision, ""), o.TipoDoc(Enums.TipoDocumento.Cotizacion, "C123")})
        Assert.Equal({SecureBancsWS.paymentFrequency.Anual, SecureBancsWS.paymentFrequency.Anual, SecureBancsWS.paymentFrequency.Semestral, SecureBancsWS.paymentFrequency.Trimestral},
                     {o.FreccPago(Enums.FormaPago.Anual), o.FreccPago(Enums.FormaPago.Contado), o.FreccPago(Enums.FormaPago.Semestral), o.FreccPago(Enums.FormaPago.Trimestral)})
    End Sub

    ''' <summary>
    ''' An invoice-value policy sends the invoice's value and date (a month back); any other sends
    ''' the commercial value without them. A vehicle with no serial number gets the placeholder of
    ''' its age (17 characters from model 1998, 18 before).
    ''' </summary>
    <Fact>
    Public Sub LaFacturaMandaSuValorYFecha()
        Dim o As New ObjAxa
        Dim p = Poliza(Enums.SumaAsegurada.Factura, "2015")
        Dim r = o.Vehiculo(p)(0)
        Assert.Equal({"IV", "9ABCDEF0123456798", "9"}, {r.typeOfSumInsured, r.VIN, r.plateIssueState})
        Assert.Equal(185000D, r.invoiceAgreedValue)
        Assert.Equal(Today.AddMonths(-1), r.invoiceDate)
        Assert.True(r.invoiceAgreedValueSpecified And r.invoiceDateSpecified)

        r = o.Vehiculo(Poliza(Enums.SumaAsegurada.Comercial, "1995"))(0)
        Assert.Equal({"CV", "90ABCDEF0123456798"}, {r.typeOfSumInsured, r.VIN})
        Assert.False(r.invoiceAgreedValueSpecified Or r.invoiceDateSpecified)
    End Sub

    Private Function Poliza(Suma As Enums.SumaAsegurada, Modelo As String) As PolizaVO
        Return New PolizaVO With {
            .SumaAsegurada = Suma, .TipoPlan = Enums.TipoPlan.Amplia,
            .Vehiculo = New VehiculoClass With {.Modelo = Modelo, .Valor = 185000, .Serie = "", .Placas = "", .Motor = "",
                                                .Axa = New ClavesClass With {.Clave = "A1001", .Tipo = "1", .Marca = "NI"}},
            .Asegurado = New PersonaClass With {.Direccion = New DireccionClass With {.CodEstado = "09"}}}
    End Function

End Class

''' <summary>
''' AXA's jobs through the started back end (api.ashx and the insurers' stand-in), with the seed
''' Config (Bancs, General.Axav = 1, and the business line): quote, issue and print, and an issue
''' that AXA refuses.
''' </summary>
Public Class AxaJobTests

    <Fact>
    Public Sub CotizandoGuardaLaPrimaDeAxaYDeSuLineaDeNegocios()
        Dim No = FlujoAxaZurich.Cotiza("Amplia", "Semestral")
        Dim Axa = FlujoAxaZurich.Consulta("SELECT Cotizacion, TipoPlan, PrimaNeta, Recargo, Derecho, Impuesto, TotalPagar, PrimerPago, SubPago, ClaveAmis FROM PolizaCot WHERE NoCotizacion = @p0 AND AseguradoraID = @p1", No, 4).Rows(0)
        Assert.True(CDec(Axa("Recargo")) > 0)
        Assert.Equal(CDec(Axa("PrimaNeta")) + CDec(Axa("Recargo")) + CDec(Axa("Derecho")) + CDec(Axa("Impuesto")), CDec(Axa("TotalPagar")))
        Assert.Equal(Math.Round(CDec(Axa("TotalPagar")) / 2, 2, MidpointRounding.AwayFromZero), CDec(Axa("PrimerPago")))
        Assert.Equal("A1001", Axa("ClaveAmis").ToString())
        Assert.Equal({"RC", "SERVAS", "GMO", "DL", "RCP", "DM", "CRI", "RT", "EDDP"},
                     FlujoAxaZurich.Consulta("SELECT Clave FROM PolizaCob WHERE Cotizacion = @p0 AND NoCotizacion = @p1 ORDER BY CoberturaID", Axa("Cotizacion"), No).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()))

        Dim Linea = FlujoAxaZurich.Consulta("SELECT TipoPlan, TipoPago, TotalPagar FROM PolizaCot WHERE NoCotizacion = @p0 AND AseguradoraID = @p1", No, 41).Rows(0)
        Assert.Equal({"RC", "Anual"}, {Linea("TipoPlan").ToString(), Linea("TipoPago").ToString()})
        Assert.True(CDec(Linea("TotalPagar")) > 0)
    End Sub

    <Theory>
    <InlineData(4)>
    <InlineData(41)>
    Public Sub EmitiendoNumeraLaPolizaEImprimiendoTraeSuDocumento(Aseguradora As Integer)
        Dim No = FlujoAxaZurich.ListaParaEmitir(Aseguradora, "PELJ850412AB1")
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Pol = Servidor.Trabajo("PolizaDAO.Selecciona", "CotizacionID", No, "TipoDocumento", "Poliza")("Resultado")
        Assert.Matches("^AX[0-9]{6}$", Pol("NoPoliza").ToString())
        Assert.Equal(1, CInt(Pol("Status")))

        Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Log = FlujoAxaZurich.Consulta("SELECT Evento, Tipo, Mensaje FROM PolizaLog WHERE NoCotizacion = @p0", No)
        Assert.Contains(Log.Rows.Cast(Of DataRow), Function(r) r("Evento").ToString() = "RecuperaPdfs" AndAlso r("Mensaje").ToString() = "Fin")
        Assert.DoesNotContain(Log.Rows.Cast(Of DataRow), Function(r) r("Tipo").ToString() = "Error")
    End Sub

    <Fact>
    Public Sub UnaEmisionQueAxaRechazaVuelveYNoSeGuarda()
        Dim No = FlujoAxaZurich.ListaParaEmitir(41, "")
        Dim Msg = Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString()
        Assert.Equal("RFC del titular requerido", Msg)
        Assert.Equal("", Servidor.Trabajo("PolizaDAO.Selecciona", "CotizacionID", No, "TipoDocumento", "Poliza")("Resultado")("NoPoliza").ToString())
        Assert.Equal(1, FlujoAxaZurich.Consulta("SELECT LogID FROM PolizaLog WHERE NoCotizacion = @p0 AND Tipo = @p1 AND Mensaje = @p2", No, "Aplicacion", Msg).Rows.Count)
    End Sub

End Class

''' <summary>
''' What AXA's and Zurich's job tests share: reading the database the back end writes, a quote
''' through Cotizando, and a quote chosen with one insurer and made ready to issue.
''' </summary>
Public NotInheritable Class FlujoAxaZurich

    Public Shared Function Consulta(Sql As String, ParamArray Valores() As Object) As DataTable
        Using Conexion As New SqlClient.SqlConnection(Configuration.ConfigurationManager.ConnectionStrings("AdmonConnectionString").ConnectionString)
            Dim Comando As New SqlClient.SqlCommand(Sql, Conexion)
            For i = 0 To Valores.Length - 1
                Comando.Parameters.AddWithValue("@p" & i, Valores(i))
            Next
            Dim Tabla As New DataTable
            Using Adaptador As New SqlClient.SqlDataAdapter(Comando)
                Adaptador.Fill(Tabla)
            End Using
            Return Tabla
        End Using
    End Function

    Public Shared Function Cotiza(Plan As String, Forma As String) As String
        Dim No = Servidor.NuevaCotizacion()
        Assert.Equal("", Servidor.Trabajo("Cotizando", "CotizacionID", No, "TipoPlan", Plan, "FormaPago", Forma, "SumaAsegurada", "Comercial")("Resultado").ToString())
        Return No
    End Function

    ''' <summary>
    ''' A yearly Amplia quote chosen with this insurer, the contracting party (with this RFC), the
    ''' vehicle and a card saved.
    ''' </summary>
    Public Shared Function ListaParaEmitir(Aseguradora As Integer, Rfc As String) As String
        Dim No = Cotiza("Amplia", "Anual")
        Dim Id = Consulta("SELECT CotizacionID FROM PolizaCot WHERE NoCotizacion = @p0 AND AseguradoraID = @p1 ORDER BY CotizacionID", No, Aseguradora).Rows(0)(0)
        Assert.Equal("", Servidor.Trabajo("Funciones.SelCotizacion", "IDCotizacion", Id.ToString(), "NoCotizacion", No)("Resultado").ToString())
        Dim Persona As New JObject From {{"No", No}, {"RazonSoc", ""}, {"Nombre", "JUAN"}, {"ApellidoP", "PEREZ"}, {"ApellidoM", "LOPEZ"}, {"Correo", "juan@localhost"}, {"Telefono", "12345678"},
            {"Celular", ""}, {"Rfc", Rfc}, {"Nacimiento", New Date(1985, 4, 12)}, {"Ocupacion", "EMPLEADO"}, {"Edad", 40}, {"TipoRFC", "F"}, {"FechaConstitucion", New Date(1900, 1, 1)}, {"Lada", "55"}}
        For Each Job In {"PolizaAuto.ActualizaA", "PolizaAuto.ActualizaC"}
            Assert.True(CBool(Servidor.Trabajo(Job, "no", No, "obj", Persona.ToString())("Resultado")))
        Next
        Dim Vehiculo As New JObject From {{"No", No}, {"NoSerie", "3N1CN7AD0LL800001"}, {"Placas", "ABC1234"}, {"NoMotor", "M1"}}
        Assert.True(CBool(Servidor.Trabajo("PolizaAuto.ActualizaV", "no", No, "obj", Vehiculo.ToString())("Resultado")))
        Dim Tarjeta As New JObject From {{"No", No}, {"ModoPago", "Credito"}, {"CodBanco", "1"}, {"Banco", "BANCO"}, {"Titular", "JUAN PEREZ LOPEZ"}, {"NoTarjeta", "4111111111111111"},
            {"Vencimiento", "1230"}, {"Mes", "12"}, {"Anio", "30"}, {"CodSeguridad", "123"}, {"Tipo", "VISA"}, {"TipoTarjeta", 1}, {"Meses", 0}}
        Assert.True(CBool(Servidor.Trabajo("PolizaAuto.Tarjeta", "no", No, "obj", Tarjeta.ToString())("Resultado")))
        Return No
    End Function

End Class
