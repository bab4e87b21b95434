' Quotes a policy with Qualitas over a SOAP service and records the result. The request XML is
' built from the policy and sent, and both the request and the response are saved as files named
' after the policy code. An empty error code in the response leads to storing the premium totals
' through CotizacionCal and then each coverage through CoberturasCal. Any other error code, or any
' exception, produces a message from OnErrorX, which the function returns; it returns an empty
' string after a successful quote.
Imports garnerex.VO.Enums

Partial Public Class Cotizaciones
    Inherits System.Web.UI.Page

    Function CotizaQualitasEsp(ByVal CotizacionID As String, ByVal AseguradoraID As Integer, ByVal ObjPoliza As VO.PolizaVO) As String
        Dim Resultado As String = ""
        ' The client is created outside the Try so that the Catch block can still reach it and
        ' call Abort on it.
        Dim ClienteCotizacion As New qEmite.wsEmisionServiceSoapClient(Funciones.Bindings(ObjPoliza.Config.Qualitas.EndPointCot, General.TimeMaxCot), Funciones.EndPoint(ObjPoliza.Config.Qualitas.EndPointCot))
        Try

            '1.- Obtener el request con base al plan seleccionado
            Dim ObjQualitas As New ObjQtasEsp
            Dim XmlRequest As XElement = ObjQualitas.CotizacionQualitas(ObjPoliza)
            ' The request is written before the service call, so the file exists even when the
            ' call fails.
            XmlRequest.Save(_FileTar & "CotizacionQualitasReq-" & ObjPoliza.Code & ".xml")

            'Log
            OnErrorX(Evento.EjecutarHragmentoDeCodigo, TipoMensaje.MensajeLogCotizar, Aseguradora.Qualitas, CotizacionID, "Inicio")
            ClienteCotizacion.Open()

            '2.- Obtener respuesta
            Dim responseString As String = ClienteCotizacion.obtenerNuevaEmision(XmlRequest.ToString)
            ' The client is closed only after a successful call; when an exception is thrown, it
            ' is aborted in the Catch block instead.
            ClienteCotizacion.Close()

            'Log
            OnErrorX(Evento.EjecutarHragmentoDeCodigo, TipoMensaje.MensajeLogCotizar, Aseguradora.Qualitas, CotizacionID, "Fin")

            '3.- Generar Log
            Dim XmlResponse As XDocument = XDocument.Parse(responseString)
            ' The response is saved before any validation, so rejected quotes also leave a file.
            XmlResponse.Save(_FileTar & "CotizacionQualitasRes-" & ObjPoliza.Code & ".xml")

            '4.- Validar
            Dim XeCodError As XElement = XmlResponse.Root.Elements("Movimiento").Elements("CodigoError").FirstOrDefault
            ' Only the first Movimiento/CodigoError element is checked, and an empty value counts
            ' as success.
            Dim CodError As String = XeCodError.Value.ToString

            '5.- Sin Errores
            If CodError = "" Then

                'Se obtienen los datos principales de la cabecera
                Dim XeCotizacion As XElement = XmlResponse.Root.Elements("Movimiento").FirstOrDefault
                Dim NumPresupuesto As String = XeCotizacion.Attribute("NoCotizacion")
                Dim XePrima As XElement = XmlResponse.Root.Elements("Movimiento").Elements("Primas").FirstOrDefault
                ' The Value property on the element sequence returns the first match's text, which
                ' is converted implicitly to Decimal.
                Dim PrimaTotal As Decimal = XePrima.Elements("PrimaTotal").Value.ToString 'PrimaTotal
                Dim PrimaNeta As Decimal = XePrima.Elements("PrimaNeta").Value.ToString 'PrimaNeta
                Dim Recargo As Decimal = XePrima.Elements("Recargo").Value.ToString 'Recargo
                Dim Derecho As Decimal = XePrima.Elements("Derecho").Value.ToString 'Derecho
                Dim Impuesto As Decimal = XePrima.Elements("Impuesto").Value.ToString 'Impuesto a la prima
                Dim Descuento As Decimal = 0 'Descuento (dato quemado es cero)
                Dim Adicional As Decimal = XePrima.Elements("Comision").Value.ToString
                ' Each Recibos element gives its PrimaTotal, in document order; the first one is
                ' taken as the first payment.
                Dim ListaRecibos As List(Of String) = (From x In XmlResponse.Descendants("Recibos") Select x.Element("PrimaTotal").Value).ToList
                Dim RecibosPagoAnual As Decimal = ListaRecibos(0)
                Dim RecibosPagos As Decimal
                If ObjPoliza.FormaPago = VO.Enums.FormaPago.Anual Then
                    RecibosPagos = 0
                Else
                    ' For any payment form other than Anual, a second receipt must be present, and
                    ' its amount is used for the following payments.
                    RecibosPagos = ListaRecibos(1)
                End If
                CotizacionCal(NumPresupuesto, CotizacionID, AseguradoraID, PrimaTotal, RecibosPagoAnual, RecibosPagos, ObjPoliza.TipoPlan.ToString, ObjPoliza.FormaPago.ToString, ObjPoliza.SumaAsegurada.ToString, PrimaNeta, Recargo, Derecho, Descuento, Impuesto, Adicional, ObjPoliza.Vehiculo.Qualitas.Clave, "", "", "")
                Dim ListCoberturas As List(Of XElement) = XmlResponse.Root.Descendants("Coberturas").ToList
                For i = 0 To ListCoberturas.Count - 1
                    Dim NumCobertura As String = ListCoberturas(i).Attribute("NoCobertura")
                    Dim TComCobert As String = DescCoberturaQ(NumCobertura)
                    Dim SumaAsegCob As String = ListCoberturas(i).Elements("SumaAsegurada").FirstOrDefault
                    If IsNumeric(SumaAsegCob) Then SumaAsegCob = CDec(SumaAsegCob).ToString("c")
                    Dim DeduciblesCobertura As String = ListCoberturas(i).Elements("Deducible").FirstOrDefault
                    ' The deductible arrives as a whole percent, so 5 becomes 0.05, which the "0%"
                    ' format shows as "5%".
                    If IsNumeric(DeduciblesCobertura) Then DeduciblesCobertura = CDec(CDbl(DeduciblesCobertura) / 100).ToString("0%")
                    Dim PrimaCobertura As String = ListCoberturas(i).Elements("Prima").FirstOrDefault
                    If IsNumeric(PrimaCobertura) Then PrimaCobertura = CDec(PrimaCobertura).ToString("c")
                    ' The zero arguments fill the numeric slots that this insurer's response does
                    ' not supply.
                    CoberturasCal(NumPresupuesto, CotizacionID, AseguradoraID, NumCobertura, TComCobert, 0, SumaAsegCob, 0, DeduciblesCobertura, 0, PrimaCobertura, 0, 0, 0, 0, 0, 0)
                Next
            Else
                Resultado = OnErrorX(Evento.EjecutarHragmentoDeCodigo, TipoMensaje.MensajeReporte, Aseguradora.Qualitas, CotizacionID, CodError, ObjPoliza.TipoPlan.ToString, True)
            End If
        Catch ex As Exception
            ClienteCotizacion.Abort()
            Resultado = OnErrorX(Evento.EjecutarHragmentoDeCodigo, TipoMensaje.Mensaje, Aseguradora.Qualitas, CotizacionID, ex.Message,, True)
        End Try

        Return Resultado

    End Function

End Class
