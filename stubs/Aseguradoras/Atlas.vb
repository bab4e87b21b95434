Imports garnerex.EL.atCotiza
Imports garnerex.EL.atImprime

''' <summary>
''' Part of the insurers' stand-in: Seguros Atlas under /atlas/, for the clients in EL's atCotiza
''' (WSSegAtlasImpl: WS_atlas_cotiza, WS_atlas_emisor) and atImprime (WS_Impres_atlas), and the
''' printed files under /atlas/archivos/. A quote prices the coverages sent for the plan sent; an
''' issue numbers the policy from the quote number; a print request answers the path of a PDF
''' carrying the policy and document asked for. What the operation needs and the request lacks
''' comes back as Atlas's own error entry (Errores, Error_em, DetResp.Error).
''' </summary>
Public Class Atlas
    Implements IAseguradora

    Public ReadOnly Property Prefijo As String Implements IAseguradora.Prefijo
        Get
            Return "atlas"
        End Get
    End Property

    Public Function Atiende(Peticion As Peticion) As Object Implements IAseguradora.Atiende
        If Peticion.Ruta.StartsWith("/archivos/", StringComparison.OrdinalIgnoreCase) Then Return Archivo(Peticion)
        Select Case Peticion.Operacion
            Case "WS_atlas_cotiza"
                Dim Respuesta = Cotiza(LeeDC(Of Cotiza_Atlas)(Parte(Peticion, "P_XHML_IN")))
                Return New XElement(Peticion.Nombre("WS_atlas_cotizaResponse"), EscribeDC(Respuesta, Peticion.Nombre("response")))
            Case "WS_atlas_emisor"
                Dim Respuesta = Emite(LeeDC(Of Emision_Atlas)(Parte(Peticion, "P_XML_IN")))
                Return New XElement(Peticion.Nombre("WS_atlas_emisorResponse"), EscribeDC(Respuesta, Peticion.Nombre("response")))
            Case "WS_Impres_atlas"
                Dim Respuesta = Imprime(LeeDC(Of Datimpres())(Parte(Peticion, "G_Peticion_XML")))
                Return New XElement(Peticion.Nombre("WS_Impres_atlasResponse"), EscribeDC(Respuesta, Peticion.Nombre("response")))
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Coverage codes as ObjAtlas sends them: 1 material damage, 2 total theft, 3 third-party
    ''' liability, 4 medical expenses.
    ''' </summary>
    Private Shared Function Tipo(Cobertura As Long) As String
        Select Case Cobertura
            Case 1 : Return "DM"
            Case 2 : Return "RT"
            Case 3 : Return "RC"
            Case 4 : Return "GM"
            Case Else : Return ""
        End Select
    End Function

    Private Function Cotiza(Req As Cotiza_Atlas) As Cotizador
        Dim Falta = ""
        Dim Nueva = If(Req.DatosNuevaCot Is Nothing, Nothing, Req.DatosNuevaCot.FirstOrDefault())
        Dim Endoso = If(Req.DatosEndoso Is Nothing, Nothing, Req.DatosEndoso.FirstOrDefault())
        If Req.DatosSeguridad Is Nothing OrElse Req.DatosSeguridad.Length = 0 OrElse String.IsNullOrEmpty(Req.DatosSeguridad(0).CveUsuario) Then
            Falta = "CveUsuario"
        ElseIf Nueva Is Nothing Then
            Falta = "DatosNuevaCot"
        ElseIf If(Nueva.CveVehiculo, 0) <= 0 Then
            Falta = "CveVehiculo"
        ElseIf If(Nueva.Modelo, 0) <= 0 Then
            Falta = "Modelo"
        ElseIf If(Nueva.Plan, 0) <= 0 Then
            Falta = "Plan"
        ElseIf Endoso Is Nothing OrElse Fecha(Endoso.FechaIni) Is Nothing Then
            Falta = "FechaIni"
        End If
        If Falta <> "" Then
            Return New Cotizador With {.Errores = {New Errores With {.CveError = 1, .Error = 1, .Concepto = "Dato requerido: " & Falta}}, .Planes = {}}
        End If

        Dim Inicio = Fecha(Endoso.FechaIni).Value
        Dim Valor = ValorAuto(CDec(Nueva.ValVehiculo), CInt(Nueva.Modelo), CStr(Nueva.CveVehiculo))
        Dim Coberturas As New List(Of Coberturas)
        For Each c In If(Nueva.Coberturas, {})
            If c Is Nothing OrElse If(c.Cobertura, 0) = 0 Then Continue For
            Dim Suma As Decimal = If(c.SumaAsegurada, 0)
            Dim Ded As Decimal = If(c.Deducible, 0)
            Dim Prima = PrimaCobertura(Tipo(c.Cobertura.Value), Valor, Suma, Ded)
            Coberturas.Add(New Coberturas With {.Cobertura = c.Cobertura, .Deducible = Ded, .Prima = Prima, .PrimaAnual = Prima,
                           .SumaAseg = If(Suma = 0 AndAlso Ded <> 0, Valor, Suma), .TipoCalCob = 1, .UnidadDed = If(Ded <> 0, 1, 0)})
        Next
        Dim Bruta = Coberturas.Sum(Function(c) CDec(c.Prima))
        Dim Desc = Math.Round(Bruta * CDec(Nueva.Descuento) / 100, 2)
        Dim Partes = CInt(If(Nueva.FPago, 1))
        Dim Lista = Recibos(Bruta - Desc, Partes, Inicio)
        Dim NumCotiza = Folio(100000, 900000, Nueva.CveVehiculo, Nueva.Modelo, Nueva.Plan, Nueva.FPago, Valor, Endoso.FechaIni, Bruta)
        Dim Plan As New Planes With {
            .Plan = Nueva.Plan, .Coberturas = Coberturas.ToArray(), .PPriBruta = Bruta, .PDesc = Desc, .PPrima = Bruta - Desc,
            .PRecargos = Lista.Sum(Function(r) r.Recargo), .PGastos = Derecho, .PIva = Lista.Sum(Function(r) r.Iva),
            .PPrimaTot = Lista.Sum(Function(r) r.Total),
            .Recibos = Lista.Select(Function(r) New Recibos With {.Recibo = r.Numero, .RFechaInicio = r.Inicio.ToString("yyyy-MM-dd"), .RFechaFin = r.Fin.ToString("yyyy-MM-dd"),
                                    .RPrima = r.Neta, .RRecargos = r.Recargo, .RGastos = r.Derecho, .RIva = r.Iva, .RPrimaTot = r.Total}).ToArray()}
        Return New Cotizador With {
            .Errores = {New Errores With {.CveError = 0, .Error = 0, .Concepto = ""}},
            .NumCotiza = NumCotiza, .IdControl = "AT" & NumCotiza,
            .FechaCotiza = Date.Today.ToString("yyyy-MM-dd"), .FechaInicio = Endoso.FechaIni, .FechaTermino = Endoso.FinVigenciaCot,
            .Planes = {Plan}}
    End Function

    Private Function Emite(Req As Emision_Atlas) As Emisor_Atlas
        Dim Falta = ""
        Dim Contratante = If(Req.Contrat Is Nothing, Nothing, Req.Contrat.FirstOrDefault())
        If Req.DatosSeguridad Is Nothing OrElse Req.DatosSeguridad.Length = 0 OrElse String.IsNullOrEmpty(Req.DatosSeguridad(0).CveUsuario) Then
            Falta = "CveUsuario"
        ElseIf If(Req.NumCotiza, 0) <= 0 Then
            Falta = "NumCotiza"
        ElseIf String.IsNullOrEmpty(Req.Serie) Then
            Falta = "Serie"
        ElseIf Contratante Is Nothing OrElse String.IsNullOrEmpty(Contratante.Nombre) Then
            Falta = "Nombre del contratante"
        ElseIf String.IsNullOrEmpty(Contratante.RFC) Then
            Falta = "RFC del contratante"
        ElseIf Fecha(Req.FechaInicio) Is Nothing Then
            Falta = "FechaInicio"
        End If
        If Falta <> "" Then
            Return New Emisor_Atlas With {.Error_em = {New Error_em With {.CveError = 1, .Error = 1, .Concepto = "Dato requerido: " & Falta}}}
        End If

        ' The policy is the quote number with a check digit; the issue keeps the quote number.
        Dim Cotizacion = Req.NumCotiza.Value
        Dim Digito = Cotizacion.ToString().Select(Function(c) AscW(c) - 48).Sum() Mod 10
        Dim Poliza = Cotizacion * 10 + Digito
        Dim Inicio = Fecha(Req.FechaInicio).Value
        Dim Fin = If(Fecha(Req.FechaTermino), Inicio.AddYears(1))
        Return New Emisor_Atlas With {
            .Error_em = {New Error_em With {.CveError = 0, .Error = 0, .Concepto = ""}},
            .Poliza = Poliza, .DigitoVerif = CStr(Digito), .NoEmision = Cotizacion, .Endoso = 0, .Inciso = 1, .NoReexp = 1,
            .AEmision = Date.Today.Year, .Linea = 1, .Estatus = 1, .Producto = 1, .Sucursal = Req.Sucursal, .IdAseg = Req.Serie,
            .FechaReg = Date.Today.ToString("yyyy-MM-dd"), .InicioVig = Inicio.ToString("yyyy-MM-dd"), .FinVig = Fin.ToString("yyyy-MM-dd"),
            .DiasVig = CLng((Fin - Inicio).TotalDays),
            .Recibos = {}, .t_resp_a = {},
            .RutaImp = {New RutaImp With {.Codigo = CStr(Poliza), .RutaPoliza = "/archivos/ATLAS-" & Poliza & "-1.pdf", .RutaRecibo = "/archivos/ATLAS-" & Poliza & "-98.pdf"}}}
    End Function

    Private Function Imprime(Req As Datimpres()) As Datresp()
        Return (From d In If(Req, {}) Select Imprime(d)).ToArray()
    End Function

    Private Function Imprime(Req As Datimpres) As Datresp
        Dim Documentos = If(Req.DetImpres, {}).Where(Function(d) d IsNot Nothing).ToList()
        If String.IsNullOrEmpty(Req.Usuario) OrElse If(Req.PolSolCot, 0) <= 0 OrElse Documentos.Count = 0 Then
            ' Atlas answers a bad print request with a nonzero error and no path.
            Return New Datresp With {.Errores = 1, .Datos_sn = 0, .DetResp = {New DetResp With {.Error = 1, .ID_Impres = 0, .Ruta_A = ""}}}
        End If
        Dim Poliza = Req.PolSolCot.Value & If(If(Req.EndSerie, 0) <> 0, "_" & Req.EndSerie.Value, "")
        Return New Datresp With {.Errores = 0, .Datos_sn = 1,
            .DetResp = Documentos.Select(Function(d) New DetResp With {.Error = 0, .ID_Impres = d.ID_Impresion,
                                         .Ruta_A = "/impresiones/ATLAS-" & Poliza & "-" & d.ID_Impresion & ".pdf"}).ToArray()}
    End Function

    ''' <summary>
    ''' GET /atlas/archivos/ATLAS-policy-document.pdf: the printed document named by its path.
    ''' </summary>
    Private Function Archivo(Peticion As Peticion) As Object
        Dim Nombre = Peticion.Ruta.Substring("/archivos/".Length)
        Dim Partes = IO.Path.GetFileNameWithoutExtension(Nombre).Split("-"c)
        If Partes.Length <> 3 OrElse Partes(0) <> "ATLAS" Then Throw New Falla("No existe el archivo " & Nombre & ".")
        Peticion.TipoRespuesta = "application/pdf"
        Return Pdf("Seguros Atlas - " & Documento(Partes(2)), {"Poliza: " & Partes(1).Replace("_", " endoso "), "Documento: " & Partes(2), "Impreso: " & Date.Today.ToString("dd/MM/yyyy")})
    End Function

    ''' <summary>
    ''' The document codes that ImprimeAtlas asks for.
    ''' </summary>
    Private Shared Function Documento(Codigo As String) As String
        Select Case Codigo
            Case "1" : Return "Poliza"
            Case "98" : Return "Recibo"
            Case "89" : Return "Condiciones generales"
            Case "198" : Return "Endoso"
            Case Else : Return "Documento " & Codigo
        End Select
    End Function
End Class
