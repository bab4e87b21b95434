Imports Newtonsoft.Json.Linq

''' <summary>
''' Part of the insurers' stand-in: Banorte's JSON quoting API under /banorte, as Banorte.Cotizador
''' calls it (appSetting BanorteURL): GET productos/{id}, POST cotizaciones/recalcular,
''' POST cotizaciones, POST emisiones, GET cotizaciones/{numero}/impresion. Every reply is
''' {operacion, data}; a refused request has no data and the reason in operacion.mensaje.
''' </summary>
Public Class Banorte
    Implements IAseguradora

    Public ReadOnly Property Prefijo As String = "banorte" Implements IAseguradora.Prefijo

    Private Shared ReadOnly Formas As New Dictionary(Of String, Tuple(Of Integer, Integer, Decimal)) From {
        {"ANUAL", Tuple.Create(1, 1, 0D)}, {"SEMESTRAL", Tuple.Create(2, 2, 0.05D)},
        {"TRIMESTRAL", Tuple.Create(3, 4, 0.07D)}, {"MENSUAL", Tuple.Create(4, 12, 0.09D)}}
    Private Const Derecho As Decimal = 550D

    Public Function Atiende(Peticion As Peticion) As Object Implements IAseguradora.Atiende
        Dim Partes = Peticion.Ruta.Trim("/"c).Split("/"c)
        Try
            If Peticion.Metodo = "GET" AndAlso Partes.Length = 2 AndAlso Partes(0) = "productos" Then Return Bien(Producto(Partes(1)))
            If Peticion.Metodo = "POST" AndAlso Peticion.Ruta = "/cotizaciones/recalcular" Then Return Bien(Cotiza(Cuerpo(Peticion), False))
            If Peticion.Metodo = "POST" AndAlso Peticion.Ruta = "/cotizaciones" Then Return Bien(Cotiza(Cuerpo(Peticion), True))
            If Peticion.Metodo = "POST" AndAlso Peticion.Ruta = "/emisiones" Then Return Bien(Emite(Cuerpo(Peticion), Peticion.Valor("oficina")))
            If Peticion.Metodo = "GET" AndAlso Partes.Length = 3 AndAlso Partes(0) = "cotizaciones" AndAlso Partes(2) = "impresion" Then Return Bien(Imprime(Partes(1)))
        Catch ex As Falla
            Return New JObject(New JProperty("operacion", New JObject(New JProperty("codigo", "400"), New JProperty("mensaje", ex.Message)))).ToString()
        End Try
        Return Nothing
    End Function

    Private Function Bien(Datos As JObject) As String
        Return New JObject(New JProperty("operacion", New JObject(New JProperty("codigo", "0"), New JProperty("mensaje", "OK"))), New JProperty("data", Datos)).ToString()
    End Function

    Private Function Cuerpo(Peticion As Peticion) As JObject
        Try
            Return JObject.Parse(Peticion.Cuerpo)
        Catch ex As Exception
            Throw New Falla("El cuerpo no es JSON: " & ex.Message)
        End Try
    End Function

    Private Function Texto(Datos As JToken, Campo As String) As String
        Dim v = CStr(Datos(Campo))
        If String.IsNullOrEmpty(v) Then Throw New Falla("El campo " & Campo & " es obligatorio.")
        Return v
    End Function

    Private Function Producto(Id As String) As JObject
        Select Case Id
            Case "1" : Return New JObject(New JProperty("nombreProducto", "AUTOS INDIVIDUAL"))
            Case "16" : Return New JObject(New JProperty("nombreProducto", "TAXIS"))
        End Select
        Throw New Falla("El producto " & Id & " no existe.")
    End Function

    ''' <summary>
    ''' Prices the enabled items: material damage and total theft at a rate of the vehicle's sum
    ''' (higher for older models), the other items at a fixed share of theirs. Guardar also numbers
    ''' the quote from the broker's reference and places its postcode.
    ''' </summary>
    Private Function Cotiza(Req As JObject, Guardar As Boolean) As JObject
        Dim Clave = Texto(Req, "claveBanorte"), Cp = Texto(Req, "codigoPostal"), Paquete = Texto(Req, "nombrePaquete")
        Dim Anio = CInt(Texto(Req, "anio"))
        Dim NombreForma = Texto(Req, "nombreFormaPago")
        If Not Formas.ContainsKey(NombreForma) Then Throw New Falla("La forma de pago " & NombreForma & " no existe.")
        Dim Items = TryCast(Req("items"), JArray)
        If Items Is Nothing OrElse Items.Count = 0 Then Throw New Falla("La cotización no tiene coberturas.")
        Dim Tasa = 0.025D + Math.Max(0, Today.Year - Anio) * 0.001D
        Dim Salida As New JArray, PrimaNeta = 0D
        For Each Item In Items
            Dim Suma = CDec(Item("montoSumaAsegurada")), Habilitada = CBool(Item("habilitada"))
            Dim Nombre = CStr(Item("nombreTipoCobertura"))
            Dim Prima = 0D
            If Habilitada Then
                Select Case Nombre
                    Case "DAÑOS MATERIALES" : Prima = Suma * Tasa
                    Case "ROBO TOTAL" : Prima = Suma * Tasa * 0.4D
                    Case Else : Prima = Suma * 0.0004D + 150D
                End Select
            End If
            Prima = Math.Round(Prima, 2)
            PrimaNeta += Prima
            Salida.Add(New JObject(New JProperty("indice", CInt(Item("indice"))), New JProperty("habilitada", Habilitada), New JProperty("nombreTipoCobertura", Nombre),
                                   New JProperty("montoSumaAsegurada", Suma), New JProperty("leyendaSumaAsegurada", Suma.ToString("c")),
                                   New JProperty("montoDeducible", CDec(Item("montoDeducible"))), New JProperty("leyendaDeducible", CDec(Item("montoDeducible")) & "%"),
                                   New JProperty("montoPrima", Prima)))
        Next
        Dim Opciones As New JArray
        For Each f In Formas
            Dim Fraccion = PrimaNeta * (1 + f.Value.Item3) / f.Value.Item2
            Opciones.Add(New JObject(New JProperty("idFormaPago", f.Value.Item1), New JProperty("nombreFormaPago", f.Key),
                                     New JProperty("primaPrimerPago", Math.Round((Fraccion + Derecho) * 1.16D, 2)),
                                     New JProperty("primaPagoSubsecuente", Math.Round(Fraccion * 1.16D, 2))))
        Next
        Dim Recargo = Math.Round(PrimaNeta * Formas(NombreForma).Item3, 2)
        Dim Iva = Math.Round((PrimaNeta + Recargo + Derecho) * 0.16D, 2)
        Dim Poliza As New JObject(
            New JProperty("nombreProducto", CStr(Req("nombreProducto"))), New JProperty("claveIntermediario", CStr(Req("claveIntermediario"))),
            New JProperty("nombreCategoria", CStr(Req("nombreCategoria"))), New JProperty("codigoPostal", Cp),
            New JProperty("vigencia", CStr(Req("nombreVigencia"))), New JProperty("idFormaPago", Formas(NombreForma).Item1),
            New JProperty("certificado", New JObject(New JProperty("nombrePlan", Paquete), New JProperty("items", Salida),
                New JProperty("vehiculo", New JObject(New JProperty("claveBanorte", Clave), New JProperty("anio", Anio),
                    New JProperty("nombreUso", CStr(Req("nombreUso"))), New JProperty("nombreServicio", CStr(Req("nombreServicio"))))))),
            New JProperty("resumenCotizacion", New JObject(New JProperty("nombreFormaPago", NombreForma), New JProperty("primaNeta", PrimaNeta),
                New JProperty("montoRecargo", Recargo), New JProperty("montoDerecho", Derecho), New JProperty("iva", Iva),
                New JProperty("primaTotal", PrimaNeta + Recargo + Derecho + Iva))),
            New JProperty("opcionesPago", Opciones))
        If Guardar Then
            Poliza.Add("numCotizacion", "16" & Numero(Texto(Req, "referencia")))
            Poliza.Add("nombreEstado", "ESTADO CP " & Left(Cp, 2))
            Poliza.Add("nombreMunicipio", "MUNICIPIO CP " & Cp)
        End If
        Return New JObject(New JProperty("polizas", New JArray(Poliza)))
    End Function

    Private Function Numero(Referencia As String) As String
        Dim Digitos = New String(Referencia.Where(AddressOf Char.IsDigit).ToArray())
        If Digitos = "" Then Throw New Falla("La referencia " & Referencia & " no tiene número.")
        Return Digitos
    End Function

    ''' <summary>
    ''' Issues quote numCotizacion at the office sent; the policy number is the quote's with its
    ''' office ahead.
    ''' </summary>
    Private Function Emite(Req As JObject, Oficina As String) As JObject
        Dim NumCotizacion = Texto(Req, "numCotizacion")
        Texto(Req("vehiculoEmision"), "numSerie")
        Texto(Req("contratante"), "rfc")
        Texto(Req("asegurado"), "nombre")
        If String.IsNullOrEmpty(Oficina) Then Throw New Falla("Falta la oficina emisora.")
        Return New JObject(New JProperty("polizas", New JArray(New JObject(New JProperty("numCotizacion", NumCotizacion),
                                                                               New JProperty("numPoliza", Oficina & "-" & Numero(NumCotizacion))))))
    End Function

    Private Function Imprime(NumCotizacion As String) As JObject
        Dim Pdf = ContratoWcf.Pdf("Seguros Banorte - Cotización " & NumCotizacion, {"Póliza de la cotización " & NumCotizacion})
        Return New JObject(New JProperty("cotizacion", Convert.ToBase64String(Pdf)))
    End Function
End Class
