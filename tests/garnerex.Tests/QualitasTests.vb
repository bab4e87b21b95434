Imports garnerex.EL
Imports garnerex.VO
Imports Newtonsoft.Json.Linq
Imports Xunit

''' <summary>
''' Qualitas: the rules its request builders apply (plan, payment, vehicle key and charge codes).
''' </summary>
Public Class QualitasTests

    Friend Shared Function Poliza(Plan As Enums.TipoPlan, Forma As Enums.FormaPago) As PolizaVO
        Dim Persona = Function() New PersonaClass With {.TpoPersona = "F", .Nombres = "Ana", .RazonSoc = "", .Direccion = New DireccionClass With {.CodigoPostal = "03100", .Calle = "Uno"}, .Adicionales = New AdicionalesClass}
        Return New PolizaVO With {.Code = "COT1", .TipoDocumento = Enums.TipoDocumento.Cotizacion, .TipoPlan = Plan, .FormaPago = Forma, .Moneda = "0", .NoPoliza = "",
            .FechaEmision = #1/1/2026#, .FechaInicio = #1/1/2026#, .FechaTermino = #1/1/2027#, .Asegurado = Persona(), .Contratante = Persona(),
            .Vehiculo = New VehiculoClass With {.Modelo = "2020", .Uso = "1", .Servicio = "1", .Valor = 250000, .Qualitas = New ClavesClass With {.Clave = "00123", .Marca = "NI"}},
            .Config = New ConfigClass With {
                .Qualitas = New QualitasClass With {.NoNegocio = "1001", .NoAgente = "12345", .NoTarifa = "LINEA", .Descuento = "0", .Zonificacion = "0", .Ambiente = 0},
                .QualitasRC = New QualitasClass With {.NoNegocio = "2002", .NoTarifa = "RC", .Descuento = "0", .Derecho = "0"}}}
    End Function

    Private Function Movimiento(Builder As ObjQtasEsp, Plan As Enums.TipoPlan, Forma As Enums.FormaPago) As XElement
        Return Builder.CotizacionQualitas(Poliza(Plan, Forma)).<Movimiento>.First()
    End Function

    <Fact>
    Public Sub IndividualLineSendsTheVehiclesKeyAndThePlanAndPaymentCodes()
        Dim Mov = Movimiento(New ObjQtas, Enums.TipoPlan.Amplia, Enums.FormaPago.Mensual)
        Assert.Equal("1001", Mov.@NoNegocio)
        Assert.Equal("00123", Mov.<DatosVehiculo>.<ClaveAmis>.Value)
        ' The check digit of 00123: (0 + 1 + 3) * 3 + (0 + 2) = 14, six short of 20.
        Assert.Equal("6", Mov.<DatosGenerales>.<ConsideracionesAdicionalesDG>.First(Function(c) c.@NoConsideracion = "1").<ValorRegla>.Value.Trim())
        Assert.Equal({"01", "M"}, {Mov.<DatosVehiculo>.<Paquete>.Value, Mov.<DatosGenerales>.<FormaPago>.Value})

        Assert.Equal("01", Movimiento(New ObjQtas, Enums.TipoPlan.Limitada, Enums.FormaPago.Anual).<DatosVehiculo>.<Paquete>.Value)
        Assert.Equal("03", Movimiento(New ObjQtas, Enums.TipoPlan.AmpliaPlus, Enums.FormaPago.Anual).<DatosVehiculo>.<Paquete>.Value)
        Assert.Equal("04", Movimiento(New ObjQtas, Enums.TipoPlan.RC20, Enums.FormaPago.Anual).<DatosVehiculo>.<Paquete>.Value)
        For Each Caso In {(Enums.FormaPago.Anual, "A"), (Enums.FormaPago.Semestral, "S"), (Enums.FormaPago.Trimestral, "T"), (Enums.FormaPago.Contado, "C")}
            Assert.Equal(Caso.Item2, Movimiento(New ObjQtas, Enums.TipoPlan.Amplia, Caso.Item1).<DatosGenerales>.<FormaPago>.Value)
        Next
    End Sub

    <Fact>
    Public Sub BusinessLineSendsItsFixedKeyPerPlanAndASinglePayment()
        Dim Mov = Movimiento(New ObjQtasEsp, Enums.TipoPlan.Amplia, Enums.FormaPago.Mensual)
        Assert.Equal({"00052", "1", "C"}, {Mov.<DatosVehiculo>.<ClaveAmis>.Value, Mov.<DatosVehiculo>.<Paquete>.Value, Mov.<DatosGenerales>.<FormaPago>.Value})
        Assert.Equal("00053", Movimiento(New ObjQtasEsp, Enums.TipoPlan.Limitada, Enums.FormaPago.Anual).<DatosVehiculo>.<ClaveAmis>.Value)
        Dim Pol = Poliza(Enums.TipoPlan.RC, Enums.FormaPago.Anual)
        Pol.Vehiculo.Qualitas.Marca = "NN"
        Assert.Equal("00054", New ObjQtasEsp().CotizacionQualitas(Pol)...<ClaveAmis>.Value)
    End Sub

    <Fact>
    Public Sub CardChargesCarryTheirKindCardTypeAndPaymentTerm()
        Dim Cobro As New CobroVO With {.User = "u1",
            .DatosPoliza = New DatosPolizaClass With {.NoPoliza = "12345678", .Agente = "12345", .NoRecibo = "1"},
            .DatosTarjeta = New DatosTarjetaClass With {.TipoTarjeta = TpoTarjeta.AmericanExpress, .NoTarjeta = "378282246310005", .CodigoSeguridad = "1234", .IDBanco = "1", .Banco = "B",
                                                        .FechaExpiracion = New FechaExpiracionClass With {.Mes = "12", .Anio = "30"}},
            .DatosTarjetahabiente = New DatosTarjetahabienteClass With {.Nombre = "Ana", .Telefono = "1", .Email = "a@b"}}
        Dim Pol = Poliza(Enums.TipoPlan.Amplia, Enums.FormaPago.Semestral)

        Dim Cargo = New ObjQtas().CobroQualitas(Cobro, Pol, ObjQtas.TpoTrans.Debito).<Transaccion>.First()
        Assert.Equal({"3", "1001", "378282246310005"}, {Cargo.@TipoTransaccion, Cargo.@NoNegocio, Cargo.<DatosTC>.<NoTarjetaCredito>.Value})

        Dim Coleccion = New ObjQtas().CobroOpl(Cobro, Pol).<Collection>.First()
        Assert.Equal({"AL", "S", "12345"}, {Coleccion...<type>.Value, Coleccion...<PlazoPago>.Value, Coleccion...<akey>.Value})
        Cobro.DatosTarjeta.TipoTarjeta = TpoTarjeta.Visa
        Assert.Equal("CL", New ObjQtas().CobroOpl(Cobro, Pol)...<type>.Value)

        Assert.Equal("u2", New ObjQtas().CobroCanOpl("u2", Pol)...<cuser>.Value)
    End Sub

End Class

''' <summary>
''' What the job tests of Qualitas, GNP and ABA share: the started back end's database, and a quote
''' made, chosen and completed through the handler as the purchase pages do it.
''' </summary>
Friend Module Compra
    Public Function Consulta(Sql As String, ParamArray Valores() As Object) As DataTable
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

    Public Function Cotiza(Plan As String, Forma As String) As String
        Dim No = Servidor.NuevaCotizacion()
        Assert.Equal("", Servidor.Trabajo("Cotizando", "CotizacionID", No, "TipoPlan", Plan, "FormaPago", Forma, "SumaAsegurada", "Comercial")("Resultado").ToString())
        Return No
    End Function

    Public Function Cotizacion(No As String, Aseguradora As Integer) As DataRow
        Return Consulta("SELECT CotizacionID, Cotizacion, PrimaNeta, Recargo, Derecho, Impuesto, TotalPagar, PrimerPago, SubPago, ClaveAmis FROM PolizaCot WHERE NoCotizacion = @p0 AND AseguradoraID = @p1", No, Aseguradora).Rows(0)
    End Function

    ''' <summary>
    ''' A quote chosen with this insurer, both parties, the vehicle (with this serial number) and the
    ''' payment (Contado, or Credito with a card) saved.
    ''' </summary>
    Public Function ListaParaEmitir(Aseguradora As Integer, Modo As String, Optional Forma As String = "Semestral", Optional Serie As String = "3N1CN7AD0LL800001") As String
        Dim No = Cotiza("Amplia", Forma)
        Assert.Equal("", Servidor.Trabajo("Funciones.SelCotizacion", "IDCotizacion", Cotizacion(No, Aseguradora)("CotizacionID").ToString(), "NoCotizacion", No)("Resultado").ToString())
        Dim Persona As New JObject From {{"No", No}, {"RazonSoc", "JUAN PEREZ LOPEZ"}, {"Nombre", "JUAN"}, {"ApellidoP", "PEREZ"}, {"ApellidoM", "LOPEZ"}, {"Correo", "juan@localhost"}, {"Telefono", "12345678"},
            {"Celular", ""}, {"Rfc", "PELJ850412AB1"}, {"Nacimiento", New Date(1985, 4, 12)}, {"Ocupacion", "EMPLEADO"}, {"Edad", 40}, {"TipoRFC", "F"}, {"FechaConstitucion", New Date(1900, 1, 1)}, {"Lada", "55"}}
        Dim Direccion As New JObject From {{"No", No}, {"Nacionalidad", "MEXICANA"}, {"Entidad", "CDMX"}, {"Direccion", "REFORMA"}, {"Colonia", "JUAREZ"}, {"Delegacion", "CUAUHTEMOC"},
            {"Estado", "CDMX"}, {"NoInt", ""}, {"NoExt", "10"}, {"CodPostal", "06600"}}
        For Each Job In {"PolizaAuto.ActualizaA", "PolizaAuto.ActualizaC"}
            Assert.True(CBool(Servidor.Trabajo(Job, "no", No, "obj", Persona.ToString())("Resultado")))
        Next
        For Each Job In {"PolizaAuto.ActualizaDa", "PolizaAuto.ActualizaDc"}
            Assert.True(CBool(Servidor.Trabajo(Job, "no", No, "obj", Direccion.ToString())("Resultado")))
        Next
        Dim Vehiculo As New JObject From {{"No", No}, {"NoSerie", Serie}, {"Placas", "ABC1234"}, {"NoMotor", "M1"}}
        Assert.True(CBool(Servidor.Trabajo("PolizaAuto.ActualizaV", "no", No, "obj", Vehiculo.ToString())("Resultado")))
        Dim Tarjeta As New JObject From {{"No", No}, {"ModoPago", Modo}, {"CodBanco", "1"}, {"Banco", "BANCO"}, {"Titular", "JUAN PEREZ"}, {"NoTarjeta", "4111111111111111"},
            {"Vencimiento", "1230"}, {"Mes", "12"}, {"Anio", "30"}, {"CodSeguridad", "123"}, {"Tipo", "VISA"}, {"TipoTarjeta", 1}, {"Meses", 0}}
        Assert.True(CBool(Servidor.Trabajo("PolizaAuto.Tarjeta", "no", No, "obj", Tarjeta.ToString())("Resultado")))
        Return No
    End Function

    Public Function Poliza(No As String) As JToken
        Return Servidor.Trabajo("PolizaDAO.Selecciona", "CotizacionID", No, "TipoDocumento", "Poliza")("Resultado")
    End Function

    ''' <summary>
    ''' The log lines of the quote request: "Evento Tipo Mensaje".
    ''' </summary>
    Public Function Bitacora(No As String) As List(Of String)
        Return Consulta("SELECT Evento, Tipo, Mensaje FROM PolizaLog WHERE NoCotizacion = @p0 ORDER BY LogID", No).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)) & " " & CStr(r(1)) & " " & CStr(r(2))).ToList()
    End Function
End Module

''' <summary>
''' Qualitas' jobs through the started back end and the insurers' stand-in, with the seed Config
''' (OplQualitas 0: the default charge).
''' </summary>
Public Class QualitasJobTests

    <Fact>
    Public Sub CotizandoStoresThePremiumItsReceiptsAndNamedCoverages()
        Dim No = Cotiza("Amplia", "Semestral")
        Dim Cot = Cotizacion(No, 8)
        Assert.Equal("12345", Cot("ClaveAmis").ToString())
        Assert.Equal(CDec(Cot("TotalPagar")), CDec(Cot("PrimerPago")) + CDec(Cot("SubPago")))
        Dim Recibos = Consulta("SELECT PrimaTotal FROM PolizaRes WHERE NoCotizacion = @p0 AND Cotizacion = @p1", No, Cot("Cotizacion").ToString())
        Assert.Equal(2, Recibos.Rows.Count)
        Assert.Equal(CDec(Cot("TotalPagar")), Recibos.Rows.Cast(Of DataRow).Sum(Function(r) CDec(r(0))))
        Assert.Equal("Daños Materiales", Consulta("SELECT Descripcion FROM PolizaCob WHERE NoCotizacion = @p0 AND Cotizacion = @p1 AND Clave = '01'", No, Cot("Cotizacion").ToString()).Rows(0)(0).ToString())
    End Sub

    <Fact>
    Public Sub EmitiendoNumbersThePolicyAndImprimiendoFetchesItsDocuments()
        Dim No = ListaParaEmitir(8, "Contado")
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Dim Pol = Poliza(No)
        Assert.Matches("^[0-9]{8}$", Pol("NoPoliza").ToString())
        Assert.Equal("04" & Pol("NoPoliza").ToString() & "000000", Pol("NoPrePoliza").ToString())

        Assert.Equal("", Servidor.Trabajo("Imprimiendo", "CotizacionID", No)("Resultado").ToString())
        Assert.Contains("RecuperaPdfs Bitacora Fin", Bitacora(No))
        Assert.DoesNotContain(Bitacora(No), Function(l) l.StartsWith("Impresion Error"))
    End Sub

    <Fact>
    Public Sub CobrandoChargesTheCard()
        Dim No = ListaParaEmitir(8, "Credito")
        Assert.Equal("", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Assert.Equal("", Servidor.Trabajo("Cobrando", "CotizacionID", No, "Url", "http://127.0.0.1/pago")("Resultado").ToString())
        Assert.Equal(2, CInt(Poliza(No)("Status")))
        Assert.Contains("EnviarCobro Info ", Bitacora(No))
    End Sub

    <Fact>
    Public Sub CancelarTakesThePolicyBackToAPrePolicy()
        Dim No = ListaParaEmitir(8, "Contado")
        Servidor.Trabajo("Emitiendo", "CotizacionID", No)
        Dim Numero = Poliza(No)("NoPoliza").ToString()
        Assert.Equal("", Servidor.Trabajo("Cancelar", "NoCotizacion", No)("Msg").ToString())
        Dim Pol = Poliza(No)
        Assert.Equal({"", "04" & Numero & "000000"}, {Pol("NoPoliza").ToString(), Pol("NoPrePoliza").ToString()})
        Assert.Contains("Cancelacion Informacion ", Bitacora(No))
    End Sub

    <Fact>
    Public Sub AnIssueWithoutSerialNumberComesBackAndNothingIsStored()
        Dim No = ListaParaEmitir(8, "Contado", Serie:="")
        Assert.Equal("Falta Serie", Servidor.Trabajo("Emitiendo", "CotizacionID", No)("Resultado").ToString())
        Assert.Equal("", Poliza(No)("NoPoliza").ToString())
        Assert.Contains("Expedicion Aplicacion Falta Serie", Bitacora(No))
    End Sub

End Class
