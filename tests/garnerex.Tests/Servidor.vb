Imports System.Collections.Specialized
Imports System.Net
Imports Newtonsoft.Json.Linq
Imports Xunit

''' <summary>
''' Calls the started back end as a user would: a job by name on api.ashx (scripts/start.sh),
''' its arguments as form fields. Answers the handler's JSON: Resultado and Msg, or Error. The job
''' tests' shared steps stand here too: the database the back end writes, and a quote made, chosen
''' and completed through the handler as the purchase pages do it.
''' </summary>
Public Module Servidor
    Public ReadOnly Url As String = If(Environment.GetEnvironmentVariable("GARNEREX_URL"), "http://127.0.0.1:8080/api.ashx")

    Public Function Trabajo(Job As String, ParamArray Argumentos() As String) As JObject
        Dim Campos As New NameValueCollection From {{"job", Job}}
        For i = 0 To Argumentos.Length - 1 Step 2
            Campos.Add(Argumentos(i), Argumentos(i + 1))
        Next
        Using Cliente As New WebClient With {.Encoding = Text.Encoding.UTF8}
            Try
                Return JObject.Parse(Text.Encoding.UTF8.GetString(Cliente.UploadValues(Url, Campos)))
            Catch ex As WebException When ex.Response IsNot Nothing
                Using Lector As New IO.StreamReader(ex.Response.GetResponseStream())
                    Return JObject.Parse(Lector.ReadToEnd())
                End Using
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Saves a quote request for the seeded vehicle version and postal code, under a number of its
    ''' own (or No), for the user App and an insured of this age, and answers that number.
    ''' </summary>
    Public Function NuevaCotizacion(Optional App As String = "TEST", Optional No As String = Nothing, Optional Edad As Integer = 40) As String
        If No Is Nothing Then No = "COT" & DateTime.Now.ToString("HHmmssfff") & New Random().Next(100, 999)
        Dim Obj As New JObject From {{"No", No}, {"App", App}, {"FechaExpedicion", Today}, {"FechaInicial", Today}, {"FechaFinal", Today.AddYears(1)},
            {"Nacimiento", New Date(2025 - Edad, 4, 12)}, {"Edad", Edad}, {"Descripcion", "VERSA SENSE"}, {"CP", "06600"}, {"Sexo", "Masculino"},
            {"TipoID", 2}, {"MarcaID", 1}, {"ModeloID", 1}, {"AñoID", 2020}, {"VersionID", 1001},
            {"_Nombre", "Juan Perez"}, {"_Correo", "juan@localhost"}, {"_Telefono", "5555555555"}, {"_Valor", 250000}, {"_Vin", "3N1CN7AD0LL800001"}, {"_Pasajeros", 5}}
        Dim r = Trabajo("PolizaAuto.Inserta", "obj", Obj.ToString())
        If Not CBool(r("Resultado")) Then Throw New Exception("PolizaAuto.Inserta: " & r.ToString())
        Return No
    End Function

    ''' <summary>
    ''' A parameterised query (@p0, @p1 ...) on the database the back end writes (AdmonConnectionString).
    ''' </summary>
    Public Function Consulta(Sql As String, ParamArray Valores() As Object) As DataTable
        Using Conexion As New SqlClient.SqlConnection(System.Configuration.ConfigurationManager.ConnectionStrings("AdmonConnectionString").ConnectionString)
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

    ''' <summary>
    ''' A new quote request (NuevaCotizacion, for App and under No) quoted through Cotizando with this
    ''' plan, payment form and sum insured; answers its number.
    ''' </summary>
    Public Function Cotiza(Optional Plan As String = "Amplia", Optional Forma As String = "Anual", Optional Suma As String = "Comercial",
                           Optional App As String = "TEST", Optional No As String = Nothing) As String
        No = NuevaCotizacion(App, No)
        Assert.Equal("", Trabajo("Cotizando", "CotizacionID", No, "TipoPlan", Plan, "FormaPago", Forma, "SumaAsegurada", Suma)("Resultado").ToString())
        Return No
    End Function

    ''' <summary>
    ''' The first quote that this insurer stored for the request No (PolizaCot).
    ''' </summary>
    Public Function Cotizacion(No As String, Aseguradora As Integer) As DataRow
        Return Consulta("SELECT CotizacionID, Cotizacion, TipoPlan, TipoPago, SumaAsegurada, PrimaNeta, Recargo, Derecho, Descuento, Impuesto, TotalPagar, PrimerPago, SubPago, ClaveAmis " &
                        "FROM PolizaCot WHERE NoCotizacion = @p0 AND AseguradoraID = @p1 ORDER BY CotizacionID", No, Aseguradora).Rows(0)
    End Function

    ''' <summary>
    ''' The quote of this insurer chosen for the request No; both parties (with this RFC and e-mail),
    ''' their addresses, the vehicle (with this serial number) and the payment (Credito with a card,
    ''' or Contado) saved. Answers No, ready for Emitiendo.
    ''' </summary>
    Public Function ListaParaEmitir(No As String, Aseguradora As Integer, Optional Modo As String = "Credito", Optional Rfc As String = "PELJ850412AB1",
                                    Optional Correo As String = "juan@localhost", Optional Serie As String = "3N1CN7AD0LL800001") As String
        Assert.Equal("", Trabajo("Funciones.SelCotizacion", "IDCotizacion", Cotizacion(No, Aseguradora)("CotizacionID").ToString(), "NoCotizacion", No)("Resultado").ToString())
        Dim Persona As New JObject From {{"No", No}, {"RazonSoc", "JUAN PEREZ LOPEZ"}, {"Nombre", "JUAN"}, {"ApellidoP", "PEREZ"}, {"ApellidoM", "LOPEZ"}, {"Correo", Correo}, {"Telefono", "12345678"},
            {"Celular", ""}, {"Rfc", Rfc}, {"Nacimiento", New Date(1985, 4, 12)}, {"Ocupacion", "EMPLEADO"}, {"Edad", 40}, {"TipoRFC", "F"}, {"FechaConstitucion", New Date(1900, 1, 1)}, {"Lada", "55"}}
        Dim Direccion As New JObject From {{"No", No}, {"Nacionalidad", "MEXICANA"}, {"Entidad", "CDMX"}, {"Direccion", "REFORMA"}, {"Colonia", "JUAREZ"}, {"Delegacion", "CUAUHTEMOC"},
            {"Estado", "CDMX"}, {"NoInt", ""}, {"NoExt", "10"}, {"CodPostal", "06600"}}
        For Each Job In {"PolizaAuto.ActualizaA", "PolizaAuto.ActualizaC"}
            Assert.True(CBool(Trabajo(Job, "no", No, "obj", Persona.ToString())("Resultado")))
        Next
        For Each Job In {"PolizaAuto.ActualizaDa", "PolizaAuto.ActualizaDc"}
            Assert.True(CBool(Trabajo(Job, "no", No, "obj", Direccion.ToString())("Resultado")))
        Next
        Dim Vehiculo As New JObject From {{"No", No}, {"NoSerie", Serie}, {"Placas", "ABC1234"}, {"NoMotor", "M1"}}
        Assert.True(CBool(Trabajo("PolizaAuto.ActualizaV", "no", No, "obj", Vehiculo.ToString())("Resultado")))
        Dim Tarjeta As New JObject From {{"No", No}, {"ModoPago", Modo}, {"CodBanco", "1"}, {"Banco", "BANCO"}, {"Titular", "JUAN PEREZ LOPEZ"}, {"NoTarjeta", "4111111111111111"},
            {"Vencimiento", "1230"}, {"Mes", "12"}, {"Anio", "30"}, {"CodSeguridad", "123"}, {"Tipo", "Visa"}, {"TipoTarjeta", 1}, {"Meses", 0}}
        Assert.True(CBool(Trabajo("PolizaAuto.Tarjeta", "no", No, "obj", Tarjeta.ToString())("Resultado")))
        Return No
    End Function

    ''' <summary>
    ''' The policy of the request No as PolizaDAO loads it.
    ''' </summary>
    Public Function Poliza(No As String) As JToken
        Return Trabajo("PolizaDAO.Selecciona", "CotizacionID", No, "TipoDocumento", "Poliza")("Resultado")
    End Function

    ''' <summary>
    ''' The log of the request No (PolizaLog: Evento, Tipo, Mensaje), in the order it was written.
    ''' </summary>
    Public Function Bitacora(No As String) As List(Of DataRow)
        Return Consulta("SELECT Evento, Tipo, Mensaje FROM PolizaLog WHERE NoCotizacion = @p0 ORDER BY LogID", No).Rows.Cast(Of DataRow).ToList()
    End Function

    ''' <summary>
    ''' The log of No: its Imprimiendo fetched the document, and nothing was logged as an error.
    ''' </summary>
    Public Sub Impreso(No As String)
        Dim Log = Bitacora(No)
        Assert.Contains(Log, Function(r) r("Evento").ToString() = "RecuperaPdfs" AndAlso r("Mensaje").ToString() = "Fin")
        Assert.DoesNotContain(Log, Function(r) r("Tipo").ToString() = "Error")
    End Sub

    ''' <summary>
    ''' An issue the insurer refused: its message came back, was logged once, and the policy has no number.
    ''' </summary>
    Public Sub Rechazada(No As String, Msg As String)
        Assert.Equal("", Poliza(No)("NoPoliza").ToString())
        Assert.Single(Bitacora(No), Function(r) r("Tipo").ToString() = "Aplicacion" AndAlso r("Mensaje").ToString() = Msg)
    End Sub
End Module
