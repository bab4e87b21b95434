Imports Newtonsoft.Json.Linq

''' <summary>
''' Part of the insurers' stand-in: Afirme under /afirme. The token service (GET /afirme/token,
''' JSON) and the CotizacionAutoIndividual operations that ObjAfirme calls (cotizar, emitir,
''' imprimir, emisionAutoExpedible; SOAP, each answering a JSON text or a PDF in "return").
''' </summary>
Public Class Afirme
    Implements IAseguradora

    Public ReadOnly Property Prefijo As String = "afirme" Implements IAseguradora.Prefijo

    Public Function Atiende(Peticion As Peticion) As Object Implements IAseguradora.Atiende
        Select Case Peticion.Operacion
            Case "token" : Return Token(Peticion)
            Case "cotizar" : Return Responde(Peticion, Cotizar(Peticion).ToString(Newtonsoft.Json.Formatting.None))
            Case "emitir" : Return Responde(Peticion, Emitir(Peticion).ToString(Newtonsoft.Json.Formatting.None))
            Case "imprimir" : Return Responde(Peticion, Convert.ToBase64String(Imprimir(Peticion)))
            Case "emisionAutoExpedible" : Return Responde(Peticion, AutoExpedible(Peticion).ToString(Newtonsoft.Json.Formatting.None))
        End Select
        Return Nothing
    End Function

    Private Function Responde(Peticion As Peticion, Valor As String) As XElement
        Return New XElement(Peticion.Nombre(Peticion.Operacion & "Response"), New XElement("return", Valor))
    End Function

    ''' <summary>
    ''' The token is the user's name behind "AF-"; a call without user or password is refused in
    ''' the service's own JSON form.
    ''' </summary>
    Private Function Token(Peticion As Peticion) As String
        Dim Usuario = Peticion.Valor("usuario"), Clave = Peticion.Valor("password")
        If String.IsNullOrEmpty(Usuario) OrElse String.IsNullOrEmpty(Clave) Then
            Return New JObject(New JProperty("success", False), New JProperty("actionErrors", New JArray("Usuario o contraseña vacíos."))).ToString()
        End If
        Return New JObject(New JProperty("success", True), New JProperty("data", New JObject(New JProperty("token", "AF-" & Usuario)))).ToString()
    End Function

    Private Sub Autoriza(Peticion As Peticion)
        If Not Peticion.Requerido("token").StartsWith("AF-") Then Throw New Falla("Token inválido.")
    End Sub

    ''' <summary>
    ''' Payments a year and the surcharge of each payment form, by the service's idFormaPago.
    ''' </summary>
    Private Shared ReadOnly Formas As New Dictionary(Of Integer, Tuple(Of String, Integer, Decimal)) From {
        {1, Tuple.Create("MENSUAL", 12, 0.1D)}, {2, Tuple.Create("SEMESTRAL", 2, 0.06D)},
        {3, Tuple.Create("TRIMESTRAL", 4, 0.08D)}, {4, Tuple.Create("ANUAL", 1, 0D)}}
    Private Const Derechos As Decimal = 450D

    ''' <summary>
    ''' Prices the vehicle: a base that falls with the model's age and rises with the style, times
    ''' the package's factor, less the discount. The quote id is the folio's number.
    ''' </summary>
    Private Function Cotizar(Peticion As Peticion) As JObject
        Autoriza(Peticion)
        Dim Modelo = CInt(Peticion.Requerido("modelo")), Estilo = CInt(Peticion.Requerido("estilo"))
        Peticion.Requerido("codigoPostal")
        Dim Folio = Peticion.Requerido("folio")
        Dim Digitos = New String(Folio.Where(AddressOf Char.IsDigit).ToArray())
        If Digitos = "" Then Throw New Falla("El folio " & Folio & " no tiene número.")
        Dim IdCotizacion = CLng(Right(Digitos, 9))
        Dim Paquete = CLng(Peticion.Requerido("idPaquete"))
        Dim Factor As Decimal
        Select Case Paquete
            Case 1 : Factor = 1D
            Case 3 : Factor = 1.15D
            Case 0 : Factor = 0.55D
            Case 678 : Factor = 0.35D
            Case Else : Throw New Falla("Paquete " & Paquete & " inexistente.")
        End Select
        Dim Forma = CInt(Peticion.Requerido("idFormaPago"))
        If Not Formas.ContainsKey(Forma) Then Throw New Falla("Forma de pago " & Forma & " inexistente.")
        Dim Descuento = CDec(If(Peticion.Valor("descuento"), "0"))
        Dim Base = Math.Max(3000D, 9000D - Math.Max(0, Today.Year - Modelo) * 250D + Estilo Mod 1000)
        Dim PrimaNeta = Math.Round(Base * Factor * (1 - Descuento / 100D), 2)

        Dim Esquemas As New JArray
        For Each f In Formas.Values
            Dim Fraccion = PrimaNeta * (1 + f.Item3) / f.Item2
            Esquemas.Add(New JObject(New JProperty("formaPago", f.Item1), New JProperty("noRecibosSubsecuentes", f.Item2 - 1),
                                     New JProperty("pagoInicial", Math.Round((Fraccion + Derechos) * 1.16D, 2)),
                                     New JProperty("pagoSubsecuente", Math.Round(Fraccion * 1.16D, 2))))
        Next
        Dim Recargo = Math.Round(PrimaNeta * Formas(Forma).Item3, 2)
        Dim Iva = Math.Round((PrimaNeta + Recargo + Derechos) * 0.16D, 2)
        Return New JObject(New JProperty("idToCotizacion", IdCotizacion), New JProperty("folio", Folio),
                           New JProperty("primaNeta", PrimaNeta), New JProperty("recargo", Recargo), New JProperty("derechoPago", Derechos),
                           New JProperty("descuentos", Math.Round(Base * Factor - PrimaNeta, 2)), New JProperty("iva", Iva),
                           New JProperty("primaTotal", PrimaNeta + Recargo + Derechos + Iva),
                           New JProperty("esquemaPago", Esquemas), New JProperty("coberturas", Coberturas(Paquete, PrimaNeta)))
    End Function

    ''' <summary>
    ''' The package's coverages, with the net premium shared out by weight.
    ''' </summary>
    Private Function Coberturas(Paquete As Long, PrimaNeta As Decimal) As JArray
        Dim Todas = {
            New With {.Id = 1, .Nombre = "Daños Materiales", .Suma = "Valor Comercial", .Deducible = 5, .Peso = 45D, .Paquetes = {1L, 3L}},
            New With {.Id = 2, .Nombre = "Robo Total", .Suma = "Valor Comercial", .Deducible = 10, .Peso = 25D, .Paquetes = {1L, 3L, 678L}},
            New With {.Id = 3, .Nombre = "Responsabilidad Civil", .Suma = "3,000,000", .Deducible = 0, .Peso = 18D, .Paquetes = {0L, 1L, 3L, 678L}},
            New With {.Id = 4, .Nombre = "Gastos Médicos Ocupantes", .Suma = "200,000", .Deducible = 0, .Peso = 7D, .Paquetes = {0L, 1L, 3L, 678L}},
            New With {.Id = 5, .Nombre = "Asistencia Jurídica", .Suma = "Amparada", .Deducible = 0, .Peso = 3D, .Paquetes = {0L, 1L, 3L, 678L}},
            New With {.Id = 6, .Nombre = "Asistencia Vial", .Suma = "Amparada", .Deducible = 0, .Peso = 2D, .Paquetes = {3L}}}
        Dim Del = Todas.Where(Function(c) c.Paquetes.Contains(Paquete)).ToList()
        Dim Pesos = Del.Sum(Function(c) c.Peso), Repartido = 0D
        Dim Lista As New JArray
        For i = 0 To Del.Count - 1
            Dim Prima = If(i = Del.Count - 1, PrimaNeta - Repartido, Math.Round(PrimaNeta * Del(i).Peso / Pesos, 2))
            Repartido += Prima
            Lista.Add(New JObject(New JProperty("idCobertura", Del(i).Id), New JProperty("descripcion", Del(i).Nombre), New JProperty("sumaAsegurada", Del(i).Suma),
                                  New JProperty("deducible", Del(i).Deducible), New JProperty("primaNeta", Prima)))
        Next
        Return Lista
    End Function

    ''' <summary>
    ''' Issues quote idCotizacion: the policy id is the quote's, its number "11" and the id.
    ''' </summary>
    Private Function Emitir(Peticion As Peticion) As JObject
        Autoriza(Peticion)
        Dim IdCotizacion = CLng(Peticion.Requerido("idCotizacion"))
        If IdCotizacion = 0 Then Throw New Falla("Falta idCotizacion en emitir.")
        For Each Campo In {"numeroSerie", "numeroMotor", "rfc", "codigoPostal"}
            Peticion.Requerido(Campo)
        Next
        Dim Numero = "11" & IdCotizacion.ToString("000000000")
        Return New JObject(New JProperty("idPoliza", IdCotizacion), New JProperty("numeroPoliza", Numero),
                           New JProperty("mensaje", "Póliza " & Numero & " emitida, serie " & Peticion.Valor("numeroSerie") & "."))
    End Function

    Private Function Imprimir(Peticion As Peticion) As Byte()
        Autoriza(Peticion)
        Dim Datos = JObject.Parse(Peticion.Requerido("json"))
        Dim Numero = CStr(Datos("numeroPoliza")), Id = CStr(Datos("idPoliza"))
        If String.IsNullOrEmpty(Numero) OrElse String.IsNullOrEmpty(Id) Then Throw New Falla("Falta numeroPoliza o idPoliza en imprimir.")
        Return Pdf("Seguros Afirme - Póliza " & Numero, {"Id de póliza: " & Id, "Carátula: " & CStr(Datos("caratula")), "Recibo: " & CStr(Datos("recibo"))})
    End Function

    ''' <summary>
    ''' Issues an auto-expedible policy; a request without its vehicle, customer or premium comes
    ''' back with status ERROR and the reason in mensaje, the form the caller reads.
    ''' </summary>
    Private Function AutoExpedible(Peticion As Peticion) As JObject
        Autoriza(Peticion)
        Dim Datos = JObject.Parse(Peticion.Requerido("json"))
        Dim Falta = {"numeroSerie", "rfcCliente", "nombreRazonSocial", "claveAmis", "modelo", "primaTotal"}.FirstOrDefault(
            Function(c) Datos(c) Is Nothing OrElse Datos(c).Type = JTokenType.Null OrElse CStr(Datos(c)) = "" OrElse CStr(Datos(c)) = "0")
        If Falta IsNot Nothing Then
            Return New JObject(New JProperty("id", 0), New JProperty("status", "ERROR"), New JProperty("mensaje", "Falta " & Falta & "."))
        End If
        Dim Numero = CLng(Datos("numeroPoliza"))
        Return New JObject(New JProperty("id", Numero), New JProperty("status", "EMITIDA"),
                           New JProperty("mensaje", "Póliza " & Numero & " expedida a " & CStr(Datos("nombreRazonSocial")) & " por " & CDec(Datos("primaTotal")).ToString("0.00") & "."))
    End Function
End Class
