Imports garnerex.EL
Imports garnerex.VO
Imports garnerex.VO.Enums
Imports Newtonsoft.Json.Linq
Imports Xunit

''' <summary>
''' Rules that Atlas's builders apply: the plan code that picks the plan a quote stores, the
''' payment codes, and the coverages that the quote and the issue requests carry.
''' </summary>
Public Class AtlasTests

    <Fact>
    Public Sub PlanYFormaDePagoPorVersion()
        Dim Antes = General.Config
        Try
            General.Config = "LOCAL"
            Dim v1 As New ObjAtlas
            ' A key of six characters or more is a pickup, which changes Amplia's plan.
            Assert.Equal({2, 4, 10, 1, 3, 0}, {v1.Paquete(TipoPlan.Full, "1234"), v1.Paquete(TipoPlan.RC, "1234"), v1.Paquete(TipoPlan.Residente, "1234"),
                                               v1.Paquete(TipoPlan.Amplia, "1234"), v1.Paquete(TipoPlan.Amplia, "123456"), v1.Paquete(TipoPlan.Limitada, "1234")})
            Dim v2 As New ObjAtlasEsp
            Assert.Equal({2, 10, 4, 1}, {v2.Paquete(TipoPlan.Amplia), v2.Paquete(TipoPlan.PlanEspecial), v2.Paquete(TipoPlan.RC), v2.Paquete(TipoPlan.Limitada)})
            Dim Formas = {FormaPago.Anual, FormaPago.Semestral, FormaPago.Trimestral, FormaPago.Mensual}
            Assert.Equal({"1", "2", "4", "12"}, Formas.Select(Function(f) v1.FPago(f)))
            Assert.Equal({"1", "2", "4", "12"}, Formas.Select(Function(f) v2.FPago(f)))
        Finally
            General.Config = Antes
        End Try
    End Sub

    ''' <summary>
    ''' Under every client prefix, and under one that names no client, the quote carries material
    ''' damage (1) only for Full and Amplia and total theft (2) for RC, Full and Amplia, and the
    ''' issue sends the same coverages in the same order.
    ''' </summary>
    <Theory>
    <InlineData("LOCAL")>
    <InlineData("ANCA")>
    <InlineData("CAEM")>
    <InlineData("WILLI")>
    Public Sub CoberturasDeLaVersionUno(Config As String)
        Dim Antes = General.Config
        Try
            General.Config = Config
            Dim v1 As New ObjAtlas
            For Each Plan In {TipoPlan.Full, TipoPlan.Amplia, TipoPlan.RC, TipoPlan.Limitada}
                Dim Cot = v1.CoberturasCot(Plan).Where(Function(c) c IsNot Nothing).Select(Function(c) CLng(c.Cobertura)).ToList()
                Dim Emi = v1.CoberturasEmi(Plan).Where(Function(c) c IsNot Nothing).Select(Function(c) CLng(c.Cobertura)).ToList()
                Assert.Equal(Plan = TipoPlan.Full OrElse Plan = TipoPlan.Amplia, Cot.Contains(1))
                Assert.Equal(Plan <> TipoPlan.Limitada, Cot.Contains(2))
                Assert.Equal(Cot, Emi)
            Next
        Finally
            General.Config = Antes
        End Try
    End Sub

    <Theory>
    <InlineData("LOCAL")>
    <InlineData("DALRIREX")>
    <InlineData("ELVOMEX")>
    <InlineData("OBDANOR")>
    Public Sub CoberturasDeLaVersionDos(Config As String)
        Dim Antes = General.Config
        Try
            General.Config = Config
            Dim v2 As New ObjAtlasEsp
            For Each Plan In {TipoPlan.Amplia, TipoPlan.RC, TipoPlan.Limitada, TipoPlan.PlanEspecial}
                For Each Producto In {24, 25}
                    Dim Cot = v2.CoberturasCot(Plan, Producto).Where(Function(c) c IsNot Nothing).Select(Function(c) CLng(c.Cobertura)).ToList()
                    Dim Emi = v2.CoberturasEmi(Plan, Producto).Where(Function(c) c IsNot Nothing).Select(Function(c) CLng(c.Cobertura)).ToList()
                    Assert.Equal(Plan = TipoPlan.Amplia, Cot.Contains(1))
                    Assert.Equal(Plan = TipoPlan.Amplia OrElse Plan = TipoPlan.RC, Cot.Contains(2))
                    Assert.Contains(3L, Cot)
                    Assert.Equal(Cot, Emi)
                Next
            Next
        Finally
            General.Config = Antes
        End Try
    End Sub

End Class

''' <summary>
''' The steps that the jobs of Atlas, Latino, ANA and General de Seguros take through the started
''' back end before an issue: a quote request saved and quoted, one insurer's quote chosen, the
''' insured, the vehicle and a card saved.
''' </summary>
Friend NotInheritable Class Pedido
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

    Public Shared Function Cotiza(Plan As String, Forma As String, Optional Suma As String = "Comercial") As String
        Dim No = Servidor.NuevaCotizacion()
        Assert.Equal("", Servidor.Trabajo("Cotizando", "CotizacionID", No, "TipoPlan", Plan, "FormaPago", Forma, "SumaAsegurada", Suma)("Resultado").ToString())
        Return No
    End Function

    Public Shared Function Cotizacion(No As String, Aseguradora As Integer) As DataRow
        Return Consulta("SELECT CotizacionID, Cotizacion, PrimaNeta, Recargo, Derecho, Descuento, Impuesto, TotalPagar, PrimerPago, SubPago, SumaAsegurada FROM PolizaCot WHERE NoCotizacion = @p0 AND AseguradoraID = @p1 ORDER BY CotizacionID", No, Aseguradora).Rows(0)
    End Function

    Public Shared Function Elige(No As String, Aseguradora As Integer, Serie As String) As String
        Assert.Equal("", Servidor.Trabajo("Funciones.SelCotizacion", "IDCotizacion", Cotizacion(No, Aseguradora)("CotizacionID").ToString(), "NoCotizacion", No)("Resultado").ToString())
        Dim Persona As New JObject From {{"No", No}, {"RazonSoc", ""}, {"Nombre", "JUAN"}, {"ApellidoP", "PEREZ"}, {"ApellidoM", "LOPEZ"}, {"Correo", "juan@localhost"}, {"Telefono", "12345678"},
            {"Celular", ""}, {"Rfc", "PELJ850412AB1"}, {"Nacimiento", New Date(1985, 4, 12)}, {"Ocupacion", "EMPLEADO"}, {"Edad", 40}, {"TipoRFC", "F"}, {"FechaConstitucion", New Date(1900, 1, 1)}, {"Lada", "55"}}
        For Each Job In {"PolizaAuto.ActualizaA", "PolizaAuto.ActualizaC"}
            Assert.True(CBool(Servidor.Trabajo(Job, "no", No, "obj", Persona.ToString())("Resultado")))
        Next
        Dim Vehiculo As New JObject From {{"No", No}, {"NoSerie", Serie}, {"Placas", "ABC1234"}, {"NoMotor", "M1"}}
        Assert.True(CBool(Servidor.Trabajo("PolizaAuto.ActualizaV", "no", No, "obj", Vehiculo.ToString())("Resultado")))
        Dim Tarjeta As New JObject From {{"No", No}, {"ModoPago", "Credito"}, {"CodBanco", "1"}, {"Banco", "BANCO"}, {"Titular", "JUAN PEREZ"}, {"NoTarjeta", "4111111111111111"},
            {"Vencimiento", "1230"}, {"Mes", "12"}, {"Anio", "30"}, {"CodSeguridad", "123"}, {"Tipo", "VISA"}, {"TipoTarjeta", 1}, {"Meses", 0}}
        Assert.True(CBool(Servidor.Trabajo("PolizaAuto.Tarjeta", "no", No, "obj", Tarjeta.ToString())("Resultado")))
        Return Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString()
    End Function

    Public Shared Function Poliza(No As String) As JToken
        Return Servidor.Trabajo("PolizaDAO.Selecciona", "CotizacionID", No, "TipoDocumento", "Poliza")("Resultado")
    End Function

    Public Shared Function Bitacora(No As String) As List(Of DataRow)
        Return Consulta("SELECT Evento, Tipo, Mensaje FROM PolizaLog WHERE NoCotizacion = @p0", No).Rows.Cast(Of DataRow).ToList()
    End Function

    ''' <summary>
    ''' An issue the insurer refused: its message came back, was logged, and the policy has no number.
    ''' </summary>
    Public Shared Sub Rechazada(No As String, Msg As String)
        Assert.Equal("", Poliza(No)("NoPoliza").ToString())
        Assert.Contains(Bitacora(No), Function(r) r("Tipo").ToString() = "Aplicacion" AndAlso r("Mensaje").ToString() = Msg)
    End Sub
End Class

''' <summary>
''' Atlas's jobs through the started back end and the insurers' stand-in, with the seed Config
''' (Atlas's first version, General.Atlv = 1).
''' </summary>
Public Class AtlasJobTests

    <Fact>
    Public Sub CotizandoStoresThePlanItsCoveragesAndReceipts()
        Dim No = Pedido.Cotiza("Amplia", "Semestral")
        Dim Cot = Pedido.Cotizacion(No, 3)
        Assert.True(CDec(Cot("PrimaNeta")) > 0)
        Assert.Equal(CDec(Cot("PrimaNeta")) + CDec(Cot("Recargo")) + CDec(Cot("Derecho")) - CDec(Cot("Descuento")) + CDec(Cot("Impuesto")), CDec(Cot("TotalPagar")))
        Assert.Equal(CDec(Cot("TotalPagar")), CDec(Cot("PrimerPago")) + CDec(Cot("SubPago")))
        Dim Coberturas = Pedido.Consulta("SELECT Clave FROM PolizaCob WHERE NoCotizacion = @p0 AND Cotizacion = @p1", No, Cot("Cotizacion").ToString()).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToList()
        Assert.Contains("1", Coberturas)
        Assert.Contains("2", Coberturas)
        Assert.Equal(2, Pedido.Consulta("SELECT ResumenID FROM PolizaRes WHERE NoCotizacion = @p0 AND Cotizacion = @p1", No, Cot("Cotizacion").ToString()).Rows.Count)
    End Sub

    <Fact>
    Public Sub EmitiendoNumbersThePolicyAndImprimiendoFetchesItsFourDocuments()
        Dim No = Pedido.Cotiza("Amplia", "Anual")
        Assert.Equal("", Pedido.Elige(No, 3, "3N1CN7AD0LL800001"))
        Dim Pol = Pedido.Poliza(No)
        Assert.Matches("^[0-9]+$", Pol("NoPoliza").ToString())
        Assert.Equal({1, 3}, {CInt(Pol("Status")), CInt(Pol("AseguradoraID"))})
        Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Log = Pedido.Bitacora(No)
        Assert.Equal(4, Log.Where(Function(r) r("Evento").ToString() = "RecuperaPdfs" AndAlso r("Mensaje").ToString() = "Fin").Count())
        Assert.DoesNotContain(Log, Function(r) r("Tipo").ToString() = "Error" OrElse r("Tipo").ToString() = "Advertencia")
    End Sub

    <Fact>
    Public Sub AnIssueWithoutSerialNumberIsRefused()
        Dim No = Pedido.Cotiza("Amplia", "Anual")
        Dim Msg = Pedido.Elige(No, 3, "")
        Assert.Contains("Serie", Msg)
        Pedido.Rechazada(No, Msg)
    End Sub

End Class
