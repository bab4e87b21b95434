Imports garnerex.EL.gsCotiza
Imports garnerex.EL.gsToken

''' <summary>
''' Part of the insurers' stand-in: General de Seguros under /gs/, for the clients in EL's gsToken
''' (AutenticacionWS.obtenerToken) and gsCotiza (CotizacionEmisionWS: generarCotizacion,
''' emitirCotizacion), and the printed files under /gs/documentos/. A token is made from the user
''' and kept while the stand-in runs; a quote prices each package for each payment form on the
''' car's value; an issue numbers the policy from the quote number and lists its documents. What
''' the operation needs and the request lacks comes back as exito false with General de Seguros'
''' own mensaje.
''' </summary>
Public Class GralSeguros
    Implements IAseguradora

    Private Shared ReadOnly Tokens As New HashSet(Of String)

    ''' <summary>
    ''' The packages, by the id that ObjGralSeguros.Paquete sends, and the coverages each holds.
    ''' </summary>
    Private Shared ReadOnly Paquetes As New Dictionary(Of Integer, String()) From {
        {1, {"EXPRESS", "RT", "RC", "GM"}}, {2, {"AMPLIA", "DM", "RT", "RC", "GM"}},
        {4, {"BASICO", "RT", "RC", "GM"}}, {10, {"BASICO RC", "RC", "GM"}}}

    ''' <summary>
    ''' Payment forms by id (General.Anual3 and the others): the id is the receipts a year.
    ''' </summary>
    Private Shared ReadOnly Formas As New Dictionary(Of Integer, String) From {{1, "ANUAL"}, {2, "SEMESTRAL"}, {4, "TRIMESTRAL"}, {12, "MENSUAL"}}

    Public ReadOnly Property Prefijo As String Implements IAseguradora.Prefijo
        Get
            Return "gs"
        End Get
    End Property

    Public Function Atiende(Peticion As Peticion) As Object Implements IAseguradora.Atiende
        If Peticion.Ruta.StartsWith("/documentos/", StringComparison.OrdinalIgnoreCase) Then Return Documento(Peticion)
        Dim Respuesta As Object
        Select Case Peticion.Operacion
            Case "obtenerToken" : Respuesta = Token(LeeXS(Of requestAutenticacion)(Parte(Peticion, "arg0")))
            Case "generarCotizacion" : Respuesta = Cotiza(LeeXS(Of cotizacionRequest)(Parte(Peticion, "arg0")))
            Case "emitirCotizacion" : Respuesta = Emite(LeeXS(Of emisionPolizaRequest)(Parte(Peticion, "arg0")))
            Case Else : Return Nothing
        End Select
        Return New XElement(Peticion.Nombre(Peticion.Operacion & "Response"), EscribeXS(Respuesta, XName.Get("return", "")))
    End Function

    Private Function Token(Req As requestAutenticacion) As responseAutenticacion
        If String.IsNullOrEmpty(Req.usuario) OrElse String.IsNullOrEmpty(Req.password) Then
            Return New responseAutenticacion With {.exito = False, .mensaje = "Usuario y contraseña son requeridos"}
        End If
        Dim Nuevo = "GS" & Folio(10000000, 90000000, Req.usuario, Req.password, Date.Today)
        SyncLock Tokens
            Tokens.Add(Nuevo)
        End SyncLock
        Return New responseAutenticacion With {.exito = True, .mensaje = "", .token = Nuevo}
    End Function

    Private Shared Function TokenValido(Valor As String) As Boolean
        SyncLock Tokens
            Return Valor IsNot Nothing AndAlso Tokens.Contains(Valor)
        End SyncLock
    End Function

    ''' <summary>
    ''' Net yearly premium of a package for this car.
    ''' </summary>
    Private Shared Function Neta(Paquete As String(), Valor As Decimal) As Decimal
        Return Paquete.Skip(1).Sum(Function(t) PrimaCobertura(t, Valor, If(t = "RC", 3000000D, If(t = "GM", 200000D, 0D)), If(t = "DM", 5D, If(t = "RT", 10D, 0D))))
    End Function

    Private Function Cotiza(Req As cotizacionRequest) As guardarCotizacionResponse
        Dim Falta = ""
        If Not TokenValido(Req.token) Then
            Falta = "Token no valido"
        ElseIf Req.cp <= 0 Then
            Falta = "El codigo postal es requerido"
        ElseIf Req.inciso Is Nothing OrElse Req.inciso.claveGs <= 0 Then
            Falta = "La clave del vehiculo es requerida"
        ElseIf Req.inciso.modelo <= 0 Then
            Falta = "El modelo es requerido"
        End If
        If Falta <> "" Then Return New guardarCotizacionResponse With {.exito = False, .mensaje = Falta, .paquetes = {}}

        Dim Valor = ValorAuto(CDec(Req.inciso.valorVehiculo), Req.inciso.modelo, CStr(Req.inciso.claveGs))
        Dim Lista As New List(Of paqueteDTO)
        For Each p In Paquetes
            Dim Anual = Math.Round(Neta(p.Value, Valor) * (1 - Req.descuento / 100D), 2)
            Lista.Add(New paqueteDTO With {.id = p.Key, .nombre = p.Value(0),
                .formasPagoDTO = Formas.Select(Function(f) Forma(Anual, f.Key, f.Value)).ToArray()})
        Next
        Return New guardarCotizacionResponse With {.exito = True, .mensaje = "",
            .idCotizacion = CInt(Folio(100000, 900000, Req.cp, Req.inciso.claveGs, Req.inciso.modelo, Valor, Req.inciso.conductorMenor30)),
            .paquetes = Lista.ToArray()}
    End Function

    ''' <summary>
    ''' One payment form of a package: the surcharge in percent, the net premium with it, and the
    ''' total with VAT on it and the policy fee.
    ''' </summary>
    Private Shared Function Forma(Anual As Decimal, Partes As Integer, Nombre As String) As formaPagoDTO
        Dim Recargo = TasaRecargo(Partes)
        Dim ConRecargo = Math.Round(Anual * (1 + Recargo), 2)
        Return New formaPagoDTO With {.idFormaPago = Partes, .nombre = Nombre, .divisor = Partes, .recargo = Recargo * 100,
            .primaNeta = Anual, .primaNetaRecargo = ConRecargo, .primaTotal = Math.Round(ConRecargo * (1 + Iva), 2) + Derecho}
    End Function

    Private Function Emite(Req As emisionPolizaRequest) As emisionPolizaResponse
        Dim Falta = ""
        If Not TokenValido(Req.token) Then
            Falta = "Token no valido"
        ElseIf Req.idCotizacion <= 0 Then
            Falta = "La cotizacion es requerida"
        ElseIf Not Paquetes.ContainsKey(Req.idPaquete) Then
            Falta = "El paquete " & Req.idPaquete & " no existe"
        ElseIf Not Formas.ContainsKey(Req.idFormaPago) Then
            Falta = "La forma de pago " & Req.idFormaPago & " no existe"
        ElseIf Not Req.inicioVigenciaSpecified Then
            Falta = "El inicio de vigencia es requerido"
        ElseIf Req.datosIncisoEmision Is Nothing OrElse String.IsNullOrEmpty(Req.datosIncisoEmision.numeroSerie) Then
            Falta = "El numero de serie es requerido"
        ElseIf Req.cliente Is Nothing OrElse String.IsNullOrEmpty(Req.cliente.rfc_cli) Then
            Falta = "El RFC del cliente es requerido"
        ElseIf String.IsNullOrEmpty(Req.cliente.nom_cli) AndAlso String.IsNullOrEmpty(Req.cliente.raz_soc) Then
            Falta = "El nombre del cliente es requerido"
        End If
        If Falta <> "" Then Return New emisionPolizaResponse With {.exito = False, .mensaje = Falta}

        Dim Numero = Req.idCotizacion * 10 + Req.idPaquete Mod 10
        Dim Nombres = {"Poliza", "Recibo", "Condiciones generales"}
        Return New emisionPolizaResponse With {.exito = True, .mensaje = "",
            .poliza = New poliza With {.poliza1 = Numero, .ramo = 1, .sucursal = 1, .numEndoso = 0, .tipoEndoso = 0},
            .listaDocumentos = Nombres.Select(Function(n, i) New SDTDocumentosSDTDocumentosItem With {.nombre = n,
                .liga = Direccion & "/gs/documentos/" & Numero & "-" & (i + 1) & ".pdf"}).ToArray()}
    End Function

    Private Function Documento(Peticion As Peticion) As Object
        Dim Partes = IO.Path.GetFileNameWithoutExtension(Peticion.Ruta).Split("-"c)
        Dim Nombres = {"Poliza", "Recibo", "Condiciones generales"}
        Dim i As Integer
        If Partes.Length <> 2 OrElse Not Integer.TryParse(Partes(1), i) OrElse i < 1 OrElse i > Nombres.Length Then Throw New Falla("No existe el documento " & Peticion.Ruta & ".")
        Peticion.TipoRespuesta = "application/pdf"
        Return Pdf("General de Seguros - " & Nombres(i - 1), {"Poliza: " & Partes(0), "Impreso: " & Date.Today.ToString("dd/MM/yyyy")})
    End Function
End Class
