' Quotes a car policy with three insurers' services and records each insurer's priced payment
' options and coverages through CotizacionCal and CoberturasCal. Each method builds a request from
' the same VO.PolizaVO and marks the send with "Inicio" and "Fin" events through
' Funciones.OnErrorX. It then either logs the insurer's error message or walks the response to
' record prices and coverages. Any exception is caught, logged through OnErrorX, and turned into
' the method's string result. An empty result means no error was met along the way.
Imports System.Xml
Imports System.Xml.Linq
Imports Newtonsoft.Json
Imports System.Net
Imports System.Web.Script.Serialization

Partial Public Class Cotizaciones
    Inherits System.Web.UI.Page

#Region "cTiza"

    ''' <summary>
    ''' Records one quote row per package and payment form, and one coverage row per package
    ''' coverage. Returns the code from OnErrorX when the service reports a message or anything
    ''' throws, and "" otherwise.
    ''' </summary>
    Public Function CotizaZurich2(ByVal CotizacionID As String, ByVal AseguradoraID As Integer, ByVal Obj As VO.PolizaVO) As String
        Dim sr As New zCotiza2.SolicitudCotizacionAutosTypeClient(Funciones.BindingsS(Obj.Config.Zurich.EndPointCot, General.TimeMaxCot), Funciones.EndPoint(Obj.Config.Zurich.EndPointCot))
        ' BindingsS asks for HTTP Basic credentials, as with every other client built on it.
        sr.ClientCredentials.UserName.UserName = Obj.Config.Zurich.User
        sr.ClientCredentials.UserName.Password = Obj.Config.Zurich.Pass
        ' Stays "" unless one of the error paths assigns it, so "" is the success result.
        Dim ErrorNo As String = ""
        Dim ResponseS As New zCotiza2.SOLICITUD_COT_AUTOS_RES_Type

        Try
            Dim ObjZ As New ObjZuchV2
            ' ObjZ is kept for the whole call because its PaqueteN and FPagoN lookups are used
            ' again when reading the response.
            Dim wSol = ObjZ.CotizacionZurich(Obj)

            Dim Ser As New Serializar
            ' The request and the response are both serialized under the policy's Code, so the
            ' pair can be matched afterwards.
            Ser.GenXML(wSol, "CotizacionZurichReq-" & Obj.Code)

            Dim mensaje As String = Nothing

            Try
                Funciones.OnErrorX(VO.Enums.Evento.Cotizar, VO.Enums.TipoMensaje.WS_Envio, VO.Enums.Aseguradora.Zurich, CotizacionID, "Inicio")
                ResponseS = sr.getSolicitudCotizacionAutos(wSol)

                Dim SerR As New Serializar
                SerR.GenXML(ResponseS, "CotizacionZurichRes-" & Obj.Code)
                Funciones.OnErrorX(VO.Enums.Evento.Cotizar, VO.Enums.TipoMensaje.WS_Envio, VO.Enums.Aseguradora.Zurich, CotizacionID, "Fin")

                mensaje = ResponseS.mensaje
            Catch ex As Exception
                ' A failed call is logged here, and its error code is returned.
                ErrorNo = Funciones.OnErrorX(VO.Enums.Evento.Cotizar, VO.Enums.TipoMensaje.ErrorCatch, VO.Enums.Aseguradora.Zurich, CotizacionID, ex.Message)
                ' Returning here still runs the outer Finally, so the client is handed to
                ' CierraCliente on this path too.
                Return ErrorNo
            End Try

            ' A non-empty message from the service is taken as a rejection and nothing is
            ' recorded. A Nothing message compares equal to "" in VB, so it takes the Else branch.
            If mensaje <> "" Then
                ErrorNo = Funciones.OnErrorX(VO.Enums.Evento.Cotizar, VO.Enums.TipoMensaje.MensajeRespuesta, VO.Enums.Aseguradora.Zurich, CotizacionID, mensaje, Obj.TipoPlan.ToString)
            Else
                Dim NumCotz As String = ResponseS.folio_cotizacion
                ' Length - 1 is the last index, so an empty PAQUETE array makes the loop run zero
                ' times and the method returns "" with nothing recorded.
                Dim cantPaquetes As Integer = ResponseS.PAQUETE.Length - 1
                For p = 0 To cantPaquetes
                    Dim NumPaquete As Integer = CStr(ResponseS.PAQUETE(p).id_paquete)
                    Dim DescPaquete As String = ObjZ.PaqueteN(NumPaquete)
                    Dim cantFP As Integer = ResponseS.PAQUETE(p).FORMA_PAGO.Length - 1

                    For f = 0 To cantFP
                        Dim Fpago As String = ResponseS.PAQUETE(p).FORMA_PAGO(f).id_forma_pago
                        ' Payment entries with an empty id are skipped, and the id is then
                        ' replaced by the text that FPagoN returns for it.
                        If Fpago <> "" Then
                            Fpago = ObjZ.FPagoN(Fpago)
                            Dim PrimaTotal As Decimal = ResponseS.PAQUETE(p).FORMA_PAGO(f).prima_total
                            Dim PagoInicial As Decimal = ResponseS.PAQUETE(p).FORMA_PAGO(f).pago_inicial
                            Dim PagoSub As Decimal = ResponseS.PAQUETE(p).FORMA_PAGO(f).pago_subsecuente
                            Dim PrimaNeta As Decimal = ResponseS.PAQUETE(p).FORMA_PAGO(f).prima_neta
                            Dim Recargo As Decimal = ResponseS.PAQUETE(p).FORMA_PAGO(f).recargos
                            Dim Derecho As Decimal = ResponseS.PAQUETE(p).FORMA_PAGO(f).derechos
                            Dim Ajuste As Decimal = 0
                            Dim IVA As Decimal = ResponseS.PAQUETE(p).FORMA_PAGO(f).iva

                            ' The last argument joins the first letters of the package and payment
                            ' texts. For example, texts starting with "A" and "M" give "AM".
                            ' Adjustment and commission are passed as 0 because this response does
                            ' not supply them.
                            CotizacionCal(NumCotz, CotizacionID, AseguradoraID, PrimaTotal,
                                         PagoInicial, PagoSub,
                                         DescPaquete, Fpago,
                                         Obj.SumaAsegurada.ToString,
                                         PrimaNeta, Recargo, Derecho, Ajuste, IVA, 0,
                                         Obj.Vehiculo.Zurich.Clave, Left(DescPaquete, 1) & Left(Fpago, 1))
                        End If
                    Next

                    Dim CantCobs As Integer = ResponseS.PAQUETE(p).COBERTURA.Length - 1
                    For c As Integer = 0 To CantCobs
                        Dim CoberturaID As Integer = ResponseS.PAQUETE(p).COBERTURA(c).id_cobertura
                        ' For an Integer, Nothing is 0, so coverages with id 0 are skipped.
                        If CoberturaID <> Nothing Then
                            Dim NomCobertura As String = ResponseS.PAQUETE(p).COBERTURA(c).descripcion_cobertura
                            Dim SumaAsegurada As String = ResponseS.PAQUETE(p).COBERTURA(c).monto_asegurado
                            ' Only numeric amounts are reformatted as currency in the current
                            ' culture. Any other text is passed through unchanged.
                            If IsNumeric(SumaAsegurada) Then
                                SumaAsegurada = CDec(SumaAsegurada).ToString("c")
                            End If
                            ' The percentage arrives as a whole number. Dividing by 100 undoes the
                            ' scaling done by "0%", so 5 gives "5%" and zero gives "0%". A fraction
                            ' is rounded to a whole percent.
                            Dim Deducibles As String = CDec(ResponseS.PAQUETE(p).COBERTURA(c).porcentaje_deducible)
                            If IsNumeric(Deducibles) Then
                                Deducibles = CDec(CDbl(Deducibles) / 100).ToString("0%")
                            End If
                            Dim Prima As String = ResponseS.PAQUETE(p).COBERTURA(c).prima
                            If IsNumeric(Prima) Then
                                Prima = CDec(Prima).ToString("c")
                            End If

                            ' The key adds the package's first letter to the folio, so coverages
                            ' of different packages in the same quote stay apart. Payment rows use
                            ' the folio alone.
                            CoberturasCal(NumCotz & Left(DescPaquete, 1), CotizacionID, AseguradoraID, CoberturaID, NomCobertura, 0,
                                             SumaAsegurada, 0, Deducibles, 0, Prima, 0, 0, 0, 0, 0, 0)
                        End If
                    Next

                Next
            End If

        Catch ex2 As Exception
            ' Catches failures while building the request or reading the response, for example an
            ' absent PAQUETE, FORMA_PAGO or COBERTURA array.
            ErrorNo = Funciones.OnErrorX(VO.Enums.Evento.Cotizar, VO.Enums.TipoMensaje.ErrorCatch, VO.Enums.Aseguradora.Zurich, CotizacionID, ex2.Message)
        Finally
            ' Runs on every exit path, including the early Return inside the inner Catch.
            CierraCliente(sr)
        End Try
        Return ErrorNo
    End Function

    ''' <summary>
    ''' Unlike the Zurich method, this sends one XML string, reads one set of premiums for the plan
    ''' and payment form already chosen in ObjPoliza, and records a single quote row.
    ''' </summary>
    Public Function CotizaQualitasRC(ByVal CotizacionID As String, ByVal AseguradoraID As Integer, ByVal ObjPoliza As VO.PolizaVO) As String
        Dim sr As New qEmite.wsEmisionServiceSoapClient(Funciones.Bindings(ObjPoliza.Config.Qualitas.EndPointCot, General.TimeMaxCot), Funciones.EndPoint(ObjPoliza.Config.Qualitas.EndPointCot))
        Dim ErrorNo As String = ""

        Try
            Dim objq As New ObjQtasRC
            Dim EntXMLQ As XElement = objq.CotizacionQualitas(ObjPoliza)
            ' The request file name joins CotizacionID, plan and payment form with "-" and ends in
            ' "-Q.xml". The response is saved under the same name with "SAL-" in place of "ENT-".
            EntXMLQ.Save(Funciones._FileTar & "ENT-" & CotizacionID & "-" & ObjPoliza.TipoPlan.ToString & "-" & ObjPoliza.FormaPago.ToString & "-Q.xml")

            Funciones.OnErrorX(VO.Enums.Evento.Cotizar, VO.Enums.TipoMensaje.WS_Envio, VO.Enums.Aseguradora.Qualitas, CotizacionID, "Inicio")
            ' The service takes and returns XML as text, so the reply is parsed only afterwards.
            Dim CotizacionQXML = sr.obtenerNuevaEmision(EntXMLQ.ToString)
            Funciones.OnErrorX(VO.Enums.Evento.Cotizar, VO.Enums.TipoMensaje.WS_Envio, VO.Enums.Aseguradora.Qualitas, CotizacionID, "Fin")

            Dim RR As XDocument = XDocument.Parse(CotizacionQXML)
            RR.Save(Funciones._FileTar & "SAL-" & CotizacionID & "-" & ObjPoliza.TipoPlan.ToString & "-" & ObjPoliza.FormaPago.ToString & "-Q.xml")
            ' If the response has no CodigoError element, MsgError is Nothing and reading Value
            ' throws. The outer Catch then handles it.
            Dim MsgError = RR.Root.<Movimiento>.<CodigoError>.FirstOrDefault
            Dim MsgErrorS = MsgError.Value.ToString
            If MsgErrorS <> "" Then
                ' Here the result is the service's own error text, not the code returned by
                ' OnErrorX as in the other two methods.
                ErrorNo = MsgErrorS
                Funciones.OnErrorX(VO.Enums.Evento.Cotizar, VO.Enums.TipoMensaje.MensajeRespuesta, VO.Enums.Aseguradora.Qualitas, CotizacionID, MsgErrorS, ObjPoliza.TipoPlan.ToString)
            Else
                Dim Cotizacion As XElement = RR.Root.<Movimiento>.FirstOrDefault
                Dim NumCotz As String = Cotizacion.@NoCotizacion
                Dim Primas As XElement = RR.Root.<Movimiento>.<Primas>.FirstOrDefault
                ' Each element's text is converted implicitly to Decimal, so a missing or
                ' non-numeric value throws and ends up in the outer Catch.
                Dim PrimaTotal As Decimal = Primas.<PrimaTotal>.Value.ToString
                Dim PrimaNeta As Decimal = Primas.<PrimaNeta>.Value.ToString
                Dim Recargo As Decimal = Primas.<Recargo>.Value.ToString
                Dim Derecho As Decimal = Primas.<Derecho>.Value.ToString
                Dim IVA As Decimal = Primas.<Impuesto>.Value.ToString
                Dim Ajuste As Decimal = 0
                Dim Comision As Decimal = Primas.<Comision>.Value.ToString
                ' Collects the PrimaTotal of every Recibos element in document order. The first is
                ' taken as the initial payment and the second as each later payment.
                Dim ListaPagos = (From x In RR.Descendants("Recibos") Select x.Element("PrimaTotal").Value).ToList
                Dim PagoI As Decimal = ListaPagos(0)
                Dim PagoS As Decimal = 0
                ' Annual payment uses only the first receipt. Any other form needs at least two
                ' receipts, or ListaPagos(1) throws.
                If ObjPoliza.FormaPago = VO.Enums.FormaPago.Anual Then
                    PagoS = 0
                Else
                    PagoS = ListaPagos(1)
                End If

                CotizacionCal(NumCotz, CotizacionID, AseguradoraID, PrimaTotal, PagoI, PagoS,
                              ObjPoliza.TipoPlan.ToString, ObjPoliza.FormaPago.ToString,
                             ObjPoliza.SumaAsegurada.ToString, PrimaNeta, Recargo, Derecho, Ajuste, IVA, Comision,
                             ObjPoliza.Vehiculo.Qualitas.Clave)

                ' Every Coberturas element anywhere under the root becomes one coverage row, and
                ' its NoCobertura attribute is also the key passed to DescCoberturaQ.
                Dim Coberturas = RR.Root.Descendants("Coberturas").ToList
                For d = 0 To Coberturas.Count - 1
                    Dim NumCob As String = Coberturas(d).@NoCobertura
                    Dim NomCob As String = DescCoberturaQ(NumCob)
                    ' The element converts to its text, and a missing element gives Nothing, which
                    ' fails IsNumeric and is passed as is.
                    Dim SumaA As String = Coberturas(d).<SumaAsegurada>.FirstOrDefault
                    If IsNumeric(SumaA) Then
                        SumaA = CDec(SumaA).ToString("c")
                    End If
                    Dim Ded As String = Coberturas(d).<Deducible>.FirstOrDefault
                    If IsNumeric(Ded) Then
                        ' The deductible is read as a whole-number percentage, so 10 becomes
                        ' "10%".
                        Ded = CDec(CDbl(Ded) / 100).ToString("0%")
                    End If
                    Dim Prima As String = Coberturas(d).<Prima>.FirstOrDefault
                    If IsNumeric(Prima) Then
                        Prima = CDec(Prima).ToString("c")
                    End If

                    ' Coverages are keyed by the quote number alone, since this call yields one
                    ' plan.
                    CoberturasCal(NumCotz, CotizacionID, AseguradoraID, NumCob, NomCob, 0,
                                 SumaA, 0, Ded, 0, Prima, 0, 0, 0, 0, 0, 0)
                Next
            End If
        Catch ex As Exception
            ErrorNo = Funciones.OnErrorX(VO.Enums.Evento.Cotizar, VO.Enums.TipoMensaje.ErrorCatch, VO.Enums.Aseguradora.Qualitas, CotizacionID, ex.Message)
        Finally
            CierraCliente(sr)
        End Try
        ' Assigning to the function name sets the return value. Finally has already run by this
        ' point.
        CotizaQualitasRC = ErrorNo

    End Function

    ''' <summary>
    ''' The service call happens inside ObjAxa.CotizacionAxa, so no client is opened or closed here
    ''' and there is no Finally.
    ''' </summary>
    Public Function CotizaAxa(ByVal CotizacionID As String, ByVal AseguradoraID As Integer, ByVal ObjPoliza As VO.PolizaVO) As String
        Dim o As New ObjAxa
        Dim ErrorNo As String = ""

        Try
            Dim Response As New Bancs.issuanceResponse
            Funciones.OnErrorX(VO.Enums.Evento.Cotizar, VO.Enums.TipoMensaje.WS_Envio, VO.Enums.Aseguradora.Axa, CotizacionID, "Inicio")
            Response = o.CotizacionAxa(ObjPoliza, "")
            Funciones.OnErrorX(VO.Enums.Evento.Cotizar, VO.Enums.TipoMensaje.WS_Envio, VO.Enums.Aseguradora.Axa, CotizacionID, "Fin")

            Dim Ser3 As New Serializar
            Ser3.GenXML(Response, "CotizacionAxaRes-" & ObjPoliza.Code)

            ' Only the first error entry is checked. An absent errorDetails array throws and is
            ' handled by the Catch.
            Dim MsgError As String = Response.errorDetails(0).errorMessage
            If MsgError <> "" Then
                ' Passes the fixed text "Limitada" where the other methods pass
                ' ObjPoliza.TipoPlan.
                ErrorNo = Funciones.OnErrorX(VO.Enums.Evento.Cotizar, VO.Enums.TipoMensaje.MensajeRespuesta, VO.Enums.Aseguradora.Axa, CotizacionID, MsgError, "Limitada")
            Else
                Dim NumCotz As String = Response.issuanceDetails(0).policyNumber
                Dim InfoR As New Bancs.receiptsInfo
                InfoR = Response.issuanceDetails(0).quoteInfo(0).receiptsInfo
                Dim PrimaTotal As Decimal = InfoR.totalPremium
                Dim PrimaNeta As Decimal = InfoR.netPremium
                Dim Recargo As Decimal = InfoR.installmentSurcharge
                Dim IVA As Decimal = InfoR.tax
                Dim Derecho As Decimal = InfoR.policyFee
                Dim Ajuste As Decimal = InfoR.endorsementFee
                Dim Comision As Decimal = InfoR.commission
                Dim Cesion As Decimal = InfoR.cession
                Dim Descuento As Decimal = InfoR.discount
                Dim ValorFact As Decimal = Response.issuanceDetails(0).vehicleInfo(0).invoiceAgreedValue
                Dim Registro As String = Response.issuanceDetails(0).vehicleInfo(0).registro
                Dim CveAmis As String = Response.issuanceDetails(0).vehicleInfo(0).AmisCode
                Dim PagoI As Decimal = 0
                Dim PagoS As Decimal = 0
                ' The response gives only a total, so the installments are derived from it. For
                ' example, a 12,000 Mensual total gives 1,000 initial and 1,000 subsequent. A
                ' payment form not listed leaves both at 0.
                Select Case ObjPoliza.FormaPago
                    Case VO.Enums.FormaPago.Anual, VO.Enums.FormaPago.Contado
                        PagoI = PrimaTotal
                    Case (VO.Enums.FormaPago.Semestral)
                        PagoI = PrimaTotal / 2
                        PagoS = PrimaTotal / 2
                    Case (VO.Enums.FormaPago.Trimestral)
                        PagoI = PrimaTotal / 4
                        PagoS = PrimaTotal / 4
                    Case (VO.Enums.FormaPago.Mensual)
                        PagoI = PrimaTotal / 12
                        PagoS = PrimaTotal / 12
                End Select

                ' Descuento is passed in the position where the other methods pass Ajuste.
                CotizacionCal(NumCotz, CotizacionID, AseguradoraID, PrimaTotal,
                             PagoI, PagoS,
                             ObjPoliza.TipoPlan.ToString, ObjPoliza.FormaPago.ToString,
                             ObjPoliza.SumaAsegurada.ToString,
                             PrimaNeta, Recargo, Derecho, Descuento, IVA, Comision,
                             ObjPoliza.Vehiculo.Axa.Clave)

                Dim CantCoberturas As Integer = Response.issuanceDetails(0).vehicleInfo(0).riskCoverageInfo.Length - 1
                For cc = 0 To CantCoberturas
                    Dim NumCob As String = Response.issuanceDetails(0).vehicleInfo(0).riskCoverageInfo(cc).coverCode
                    If NumCob <> "" Then
                        Dim NomCob As String = DescCoberturaAxa(NumCob)
                        Dim SumaTipo As String = Response.issuanceDetails(0).vehicleInfo(0).riskCoverageInfo(cc).deductibleType
                        Dim Suma As String = Response.issuanceDetails(0).vehicleInfo(0).riskCoverageInfo(cc).sumInsured
                        ' Keeps the raw sum insured before Suma is reformatted as currency,
                        ' because the deductible percentage below is computed from it.
                        Dim DedB As String = Suma
                        If IsNumeric(Suma) Then
                            Suma = CDec(Suma).ToString("c")
                        End If
                        Dim Ded As String = Response.issuanceDetails(0).vehicleInfo(0).riskCoverageInfo(cc).deductible
                        Dim DedP As String = Ded
                        ' A numeric deductible is treated as an amount and turned into a percent
                        ' of the sum insured. For example, 5,000 of 100,000 gives 5, shown as
                        ' "5%". With a zero or non-numeric sum, Ded keeps the raw deductible
                        ' value.
                        If IsNumeric(DedP) Then
                            If IsNumeric(DedB) Then
                                If DedB <> 0 Then
                                    Ded = CDbl(DedP) * 100 / CDbl(DedB)
                                End If
                            End If
                        Else
                            ' A non-numeric deductible gives an amount of 0, while its text stays
                            ' in Ded for display.
                            DedP = 0
                        End If
                        ' Divides by 100 because "0%" multiplies by 100, so the stored 5 shows as
                        ' "5%".
                        If IsNumeric(Ded) Then
                            Ded = CDec(CDbl(Ded) / 100).ToString("0%")
                        End If
                        Dim Prima As String = Response.issuanceDetails(0).vehicleInfo(0).riskCoverageInfo(cc).premium
                        If IsNumeric(Prima) Then
                            Prima = CDec(Prima).ToString("c")
                        End If

                        ' CDec(DedP) sends the deductible amount, or 0, next to the display text
                        ' in Ded.
                        CoberturasCal(NumCotz, CotizacionID, AseguradoraID, NumCob, NomCob, 0,
                                     Suma, CDec(DedP), Ded, 0, Prima, 0, 0, 0, 0, 0, 0)
                    End If
                Next
            End If
        Catch ex2 As Exception
            ' Errors from the call itself and from reading the response, such as an empty
            ' issuanceDetails or vehicleInfo, all end here.
            ErrorNo = Funciones.OnErrorX(VO.Enums.Evento.Cotizar, VO.Enums.TipoMensaje.ErrorCatch, VO.Enums.Aseguradora.Axa, CotizacionID, ex2.Message)
        End Try

        ' Stays "" unless the response carried an error message or an exception was caught.
        Return ErrorNo
    End Function

#End Region

End Class
