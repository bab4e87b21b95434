Imports System.Globalization

''' <summary>
''' Part of the insurers' stand-in: Qualitas. Serves the issue service (obtenerNuevaEmision,
''' obtenerNuevaEmisionDXN) under /qualitas/emision, the card charge (CobroenLineaXML,
''' DomiciliacionenLineaXML) under /qualitas/cobro, the print service (RecuperaImpresionM15,
''' RecuperaImpresionPrueba) under /qualitas/impresion and the OPL collection port (oplCollection,
''' oplCancelation, getRefOpl) under /qualitas/opl. Premiums come from the coverages' sums, the
''' plan, the model year and the payment form sent; numbers from the request's own data. A
''' movement that lacks what it needs answers its CodigoError, as the insurer does.
''' </summary>
Public Class Qualitas
    Implements IAseguradora

    Public ReadOnly Property Prefijo As String = "qualitas" Implements IAseguradora.Prefijo

    Public Function Atiende(Peticion As Peticion) As Object Implements IAseguradora.Atiende
        If Peticion.Ruta.StartsWith("/pdf/") Then
            Return Pdf("Qualitas", "Documento: " & Peticion.Operacion, "Poliza: " & Peticion.Valor("poliza"),
                          "Ramo: " & Peticion.Valor("ramo"), "Agente: " & Peticion.Valor("agente"), "Negocio: " & Peticion.Valor("negocio"))
        End If
        Select Case Peticion.Operacion
            Case "obtenerNuevaEmision"
                Return Peticion.Resultado(Movimientos(Peticion.Requerido("xmlEmision")).ToString(SaveOptions.DisableFormatting))
            Case "obtenerNuevaEmisionDXN"
                Dim Emision = Movimientos(Peticion.Requerido("xmlEmision"))
                Dim NoPoliza As String = Emision.<Movimiento>.@NoPoliza
                Return Peticion.Resultado(Emision.ToString(SaveOptions.DisableFormatting) & "~" & Coleccion(XElement.Parse(Peticion.Requerido("xmlCobro")), NoPoliza).ToString(SaveOptions.DisableFormatting))
            Case "CobroenLineaXML", "DomiciliacionenLineaXML"
                Return Peticion.Resultado(Cobro(XElement.Parse(Peticion.Requerido(If(Peticion.Operacion = "CobroenLineaXML", "strEntradaCobroenLinea", "strEntradaDomiciliacionenLinea")))))
            Case "RecuperaImpresionM15", "RecuperaImpresionPrueba"
                Return Impresion(Peticion)
            Case "oplCollection"
                Dim Solicitud = XElement.Parse(Peticion.Requerido("xml_collection"))
                Return Peticion.Resultado(Coleccion(Solicitud, Solicitud.<Collection>.@NoPoliza).ToString(SaveOptions.DisableFormatting))
            Case "oplCancelation"
                Dim Cancelacion = XElement.Parse(Peticion.Requerido("xml_cancelation")).<Cancelation>.First()
                Dim Codigo = If(Cancelacion.@NoPoliza = "", "Falta NoPoliza", If(Cancelacion...<cuser>.Value = "", "Falta cuser", ""))
                Return Peticion.Resultado(New XElement("oplCancelation", New XElement("Cancelation", New XAttribute("NoPoliza", Cancelacion.@NoPoliza),
                                                                                       New XElement("Estatus", If(Codigo = "", "CANCELADA", "")), New XElement("CodigoError", Codigo))).ToString(SaveOptions.DisableFormatting))
            Case "getRefOpl"
                Dim Poliza = XElement.Parse(Peticion.Requerido("xml_getpdfRefOpl"))...<poliza>.Value
                If String.IsNullOrEmpty(Poliza) Then Throw New Falla("Falta poliza en getRefOpl.")
                Return Peticion.Resultado(New XElement("oplCollection", New XElement("Collection", New XAttribute("NoPoliza", Poliza),
                                                                                     New XElement("referencia", "REF" & Poliza), New XElement("CodigoError", ""))).ToString(SaveOptions.DisableFormatting))
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Answers each Movimiento of the request: a quote (TipoMovimiento 0) gets NoCotizacion, any
    ''' other movement also NoPoliza (two-digit line, eight-digit policy, six-digit endorsement);
    ''' then the premiums, a receipt per payment, and each coverage's premium.
    ''' </summary>
    Public Function Movimientos(Texto As String) As XElement
        Dim Doc = XElement.Parse(Texto)
        For Each Mov In Doc.<Movimiento>
            Dim Codigo = ""
            For Each Campo In {"ClaveAmis", "Modelo"}
                If Mov.<DatosVehiculo>.Elements(Campo).Value = "" Then Codigo = "Falta " & Campo
            Next
            For Each Campo In {"FechaInicio", "FechaTermino", "FormaPago"}
                If Mov.<DatosGenerales>.Elements(Campo).Value = "" Then Codigo = "Falta " & Campo
            Next
            ' Only a quote goes without the vehicle's serial number.
            If Codigo = "" AndAlso Mov.@TipoMovimiento <> "0" AndAlso Mov.<DatosVehiculo>.<Serie>.Value = "" Then Codigo = "Falta Serie"
            Mov.SetElementValue("CodigoError", Codigo)
            If Codigo <> "" Then Continue For

            Dim Numero = Folio(Mov.<DatosVehiculo>.<ClaveAmis>.Value & Mov.<DatosVehiculo>.<Modelo>.Value & Mov.<DatosGenerales>.<FechaInicio>.Value & Mov.<DatosVehiculo>.<Serie>.Value)
            Mov.SetAttributeValue("NoCotizacion", Numero)
            If Mov.@TipoMovimiento <> "0" Then Mov.SetAttributeValue("NoPoliza", "04" & Numero & "000000")

            Dim Inicio = Date.Parse(Mov.<DatosGenerales>.<FechaInicio>.Value, CultureInfo.InvariantCulture)
            Dim Termino = Date.Parse(Mov.<DatosGenerales>.<FechaTermino>.Value, CultureInfo.InvariantCulture)
            ' Each year of age of the model adds 2% to the rate.
            Dim Factor = 1 + 0.02D * Math.Max(0, Inicio.Year - CInt(Mov.<DatosVehiculo>.<Modelo>.Value))
            Dim Tasa = If(Mov.<DatosVehiculo>.<Paquete>.Value = "04", 0.5D, If(Mov.<DatosVehiculo>.<Paquete>.Value = "03", 1.25D, 1D))
            Dim PrimaNeta = 0D
            For Each Cob In Mov...<Coberturas>
                ' Damage (01) and theft (03) cost 3% and 1% of their sum, every other coverage 0.05%.
                Dim Pct = If(Cob.@NoCobertura = "01", 0.03D, If(Cob.@NoCobertura = "03", 0.01D, 0.0005D))
                Dim Prima = Math.Round(Val(Cob.<SumaAsegurada>.Value) * Pct * Tasa * Factor, 2)
                Cob.SetElementValue("Prima", Prima.ToString(CultureInfo.InvariantCulture))
                PrimaNeta += Prima
            Next
            Dim Pagos = Recibos(Mov.<DatosGenerales>.<FormaPago>.Value)
            Dim Recargo = Math.Round(PrimaNeta * If(Pagos = 1, 0, 0.01D * Pagos), 2)
            Dim Derecho = 450D
            Dim Impuesto = Math.Round((PrimaNeta + Recargo + Derecho) * 0.16D, 2)
            Dim Comision = Math.Round(PrimaNeta * 0.1D, 2)
            Importes(Mov.<Primas>.First(), PrimaNeta, Derecho, Recargo, Impuesto, Comision)

            Dim Meses = Math.Max(1, ((Termino.Year - Inicio.Year) * 12 + Termino.Month - Inicio.Month) \ Pagos)
            ' The policy fee goes with the first receipt; the rest is shared equally, the last
            ' receipt taking what rounding leaves, so the receipts add up to the premiums.
            Dim Resto = {PrimaNeta, Recargo, Impuesto - Derecho * 0.16D, Comision}
            For n = 0 To Pagos - 1
                Dim Recibo = New XElement("Recibos", New XAttribute("NoRecibo", n + 1),
                                          New XElement("FechaInicio", Inicio.AddMonths(n * Meses).ToString("yyyy-MM-dd")),
                                          New XElement("FechaTermino", If(n = Pagos - 1, Termino, Inicio.AddMonths((n + 1) * Meses)).ToString("yyyy-MM-dd")))
                Dim Parte = {PrimaNeta, Recargo, Impuesto - Derecho * 0.16D, Comision}.Select(Function(v, i) If(n = Pagos - 1, Resto(i), Math.Round(v / Pagos, 2))).ToArray()
                For i = 0 To 3
                    Resto(i) -= Parte(i)
                Next
                Importes(Recibo, Parte(0), If(n = 0, Derecho, 0), Parte(1), Parte(2) + If(n = 0, Derecho * 0.16D, 0), Parte(3))
                Mov.<CodigoError>.First().AddBeforeSelf(Recibo)
            Next
        Next
        Return Doc
    End Function

    Private Sub Importes(Nodo As XElement, PrimaNeta As Decimal, Derecho As Decimal, Recargo As Decimal, Impuesto As Decimal, Comision As Decimal)
        Nodo.SetElementValue("PrimaNeta", PrimaNeta.ToString(CultureInfo.InvariantCulture))
        Nodo.SetElementValue("Derecho", Derecho.ToString(CultureInfo.InvariantCulture))
        Nodo.SetElementValue("Recargo", Recargo.ToString(CultureInfo.InvariantCulture))
        Nodo.SetElementValue("Impuesto", Impuesto.ToString(CultureInfo.InvariantCulture))
        Nodo.SetElementValue("PrimaTotal", (PrimaNeta + Derecho + Recargo + Impuesto).ToString(CultureInfo.InvariantCulture))
        Nodo.SetElementValue("Comision", Comision.ToString(CultureInfo.InvariantCulture))
    End Sub

    ''' <summary>
    ''' Receipts per payment form: C (single) and A one, S two, T four, M twelve.
    ''' </summary>
    Private Function Recibos(FormaPago As String) As Integer
        Select Case FormaPago
            Case "S" : Return 2
            Case "T" : Return 4
            Case "M" : Return 12
        End Select
        Return 1
    End Function

    ''' <summary>
    ''' An eight-digit number drawn from the text: the same data always gives the same number.
    ''' </summary>
    Public Shared Function Folio(Texto As String) As String
        Dim Suma As Long = 7
        For Each c In Texto
            Suma = (Suma * 31 + AscW(c)) Mod 99999989
        Next
        Return Suma.ToString("00000000")
    End Function

    ''' <summary>
    ''' The OPL collection of a card: refused for a card number that fails the Luhn check.
    ''' </summary>
    Private Function Coleccion(Solicitud As XElement, NoPoliza As String) As XElement
        Dim Datos = Solicitud...<collectionData>.FirstOrDefault()
        Dim Codigo = ""
        If String.IsNullOrEmpty(NoPoliza) Then
            Codigo = "Falta NoPoliza"
        ElseIf Datos Is Nothing OrElse Datos.<number>.Value = "" Then
            Codigo = "Falta number"
        ElseIf Not Luhn(Datos.<number>.Value, 12) Then
            Codigo = "Tarjeta rechazada"
        End If
        Return New XElement("oplCollection", New XElement("Collection", New XAttribute("NoPoliza", If(NoPoliza, "")),
                                                          New XElement("Autorizacion", If(Codigo = "", Folio(NoPoliza & Datos.<number>.Value), "")),
                                                          New XElement("CodigoError", Codigo)))
    End Function

    ''' <summary>
    ''' The bank's answer to a Cobroenlinea charge: approved for a card number that passes the Luhn
    ''' check, denied otherwise; a missing card or policy is an error of the request.
    ''' </summary>
    Private Function Cobro(Solicitud As XElement) As XElement
        Dim Trans = Solicitud.<Transaccion>.FirstOrDefault()
        Dim Tarjeta = Solicitud...<NoTarjetaCredito>.Value
        Dim Poliza = Solicitud...<NoPoliza>.Value
        Dim Errores = If(Trans Is Nothing, "Falta Transaccion", If(String.IsNullOrEmpty(Tarjeta), "Falta NoTarjetaCredito", If(String.IsNullOrEmpty(Poliza), "Falta NoPoliza", "")))
        Dim Respuesta = New XElement("Transaccion", New XElement("Error", Errores))
        If Errores = "" Then
            Dim Aprobada = Luhn(Tarjeta, 12)
            Respuesta.Add(New XElement("CENTEROFPAYMENTS",
                                       New XElement("cd_error", "00"),
                                       New XElement("response", If(Aprobada, "approved", "denied")),
                                       New XElement("voucher", If(Aprobada, "Poliza " & Poliza & " cargo a tarjeta " & Right(Tarjeta, 4), "")),
                                       New XElement("foliocpagos", If(Aprobada, Folio(Poliza & Tarjeta), ""))))
        End If
        Return New XElement("Cobroenlinea", Respuesta)
    End Function

    ''' <summary>
    ''' Answers the addresses of the policy's documents ("convenio|recibos|poliza") under this
    ''' stand-in's /qualitas/pdf/, each carrying the policy data sent, and the same addresses in the
    ''' three URL parameters.
    ''' </summary>
    Private Function Impresion(Peticion As Peticion) As XElement
        Dim Datos = "?poliza=" & Uri.EscapeDataString(Peticion.Requerido("nPoliza")) & "&ramo=" & Uri.EscapeDataString(If(Peticion.Valor("Ramo"), "")) &
                    "&agente=" & Uri.EscapeDataString(Peticion.Requerido("NoAgente")) & "&negocio=" & Uri.EscapeDataString(If(Peticion.Valor("NoNegocio"), ""))
        Dim Urls = {"convenio", "recibos", "poliza"}.Select(Function(d) Direccion & "/qualitas/pdf/" & d & ".pdf" & Datos).ToArray()
        Dim Respuesta = Peticion.Resultado(String.Join("|", Urls))
        Respuesta.Add(New XElement(Peticion.Nombre("URLPoliza"), Urls(2)),
                      New XElement(Peticion.Nombre("URLRecibo"), Urls(1)),
                      New XElement(Peticion.Nombre("URLTextos"), Urls(0)))
        Return Respuesta
    End Function
End Class
