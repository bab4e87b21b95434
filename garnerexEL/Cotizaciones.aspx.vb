' Requests car insurance quotes from several insurer web services and stores the chosen plan
' through CotizacionCal, CoberturasCal and RecibosCal or AutoRecibo. Each Cotiza function follows
' the same path. It logs "Inicio", calls a helper object or SOAP client with the PolizaVO, logs
' "Fin" and saves the response as XML. It then either returns the service message as a warning
' through OnErrorX or writes the matching totals, coverages and receipts. Any exception becomes an
' error through OnErrorX, and success returns an empty message. The stored quote number comes from
' the service response in CotizaAtlas and CotizaGralSeguros, and from CotizacionID with "COT"
' replaced in the HDI and ANA functions.
Imports garnerex.VO
Imports garnerex.VO.Enums
Imports garnerex.EL.atCotiza
Imports garnerex.EL.gsCotiza
Imports garnerex.EL.hdCotiza
Imports System.IO
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports garnerex.EL.anaCotiza
Imports System.Net
Imports Newtonsoft.Json
Imports System.ServiceModel

Partial Public Class Cotizaciones
    Inherits System.Web.UI.Page

#Region "Alianza"

#Region "Cotizador Atlas"

    ''' <summary>
    ''' Returns an empty message once the quote is stored, or the warning or error text that
    ''' OnErrorX returns. The service response goes through ObjAtlas.CotizacionAtlas. Only plans
    ''' whose number matches the package chosen for the policy are stored.
    ''' </summary>
    Public Function CotizaAtlas(CotizacionID As String, AseguradoraID As Integer, ObjPoliza As PolizaVO) As String
        Dim o As New ObjAtlas
        Dim Err As String = ""
        Try
            Dim vTemporal As New atCotiza.Cotizador
            ' The Inicio and Fin entries bracket the web service call, so the time between them in
            ' the log is the service's response time. Their return values are ignored.
            OnErrorX(Evento.RespuestaWS, TipoMensaje.Informacion, Aseguradora.Atlas, CotizacionID, "Inicio", "", True)
            vTemporal = o.CotizacionAtlas(ObjPoliza)
            OnErrorX(Evento.RespuestaWS, TipoMensaje.Informacion, Aseguradora.Atlas, CotizacionID, "Fin", "", True)
            Dim s As New Serializar
            s.GenXML(vTemporal, "CotizacionAtlasRes-" & CotizacionID)
            ' The first entry of Errores carries the service message. A non-empty Concepto sends
            ' the call to the warning path, and an empty Errores array throws and ends up in the
            ' Catch below.
            Err = vTemporal.Errores(0).Concepto
            If Err <> "" Then
                ' The warning is logged with "Limitada" as its detail, and its text is returned to
                ' the caller in place of a stored quote.
                Return OnErrorX(Evento.RespuestaWS, TipoMensaje.Advertencia, Aseguradora.Atlas, CotizacionID, Err, "Limitada", True)
            Else '-- Pasar Planes 
                ' The insurer's own quote number is the key under which the totals, coverages and
                ' receipts below are stored.
                Dim NumCotiza As String = CStr(vTemporal.NumCotiza)

                Dim oPolizas As PolizaVO = ObjPoliza
                ' Maps the requested plan type and the vehicle's key to the plan number used by
                ' the service. Only the plan with that number is stored, so an unmapped pair
                ' stores nothing and still returns an empty message.
                Dim Paquete As Integer = o.Paquete(oPolizas.TipoPlan, oPolizas.Vehiculo.Atlas.Clave)

                Dim oT As New atCotiza.Planes
                Dim [oR] As New atCotiza.Recibos
                For i As Integer = 0 To vTemporal.Planes.Length - 1
                    oT = vTemporal.Planes(i)
                    If Paquete = oT.Plan Then
                        Dim PrimaTotal As Decimal = oT.PPrimaTot
                        Dim PrimaNeta As Decimal = oT.PPrima
                        Dim f As Decimal = oT.PRecargos
                        Dim iva As Decimal = oT.PIva
                        Dim gastos As Decimal = oT.PGastos
                        Dim derechopol As Decimal = 0
                        ' Nothing assigns this Decimal later, so it stays 0 and is sent as the
                        ' exempt amount.
                        Dim exento As New Decimal
                        Dim desc As Decimal = oT.PDesc
                        Dim IDControl As String = CStr(vTemporal.IdControl)

                        Dim Desg As Decimal = 0
                        Dim Subs As Decimal = 0

                        'Recibos
                        For j As Integer = 0 To oT.Recibos.Length - 1
                            ' Receipt 1 supplies the first-payment total and receipt 2 the
                            ' subsequent-payment total. For a plan with four receipts, only
                            ' numbers 1 and 2 feed these two values, but all four are stored by
                            ' the receipt loop further down.
                            [oR] = oT.Recibos(j)
                            If [oR].Recibo = 1 Then
                                Desg = [oR].RPrimaTot
                            ElseIf [oR].Recibo = 2 Then
                                Subs = [oR].RPrimaTot
                            End If
                        Next

                        ' The argument order matters because the same slots are used by every
                        ' function here. The total and the first and subsequent payments come
                        ' first, then plan, payment form and sum insured as text. Net premium,
                        ' surcharges, expenses, discount, tax and exempt amount follow, and the
                        ' vehicle key and the control ID come last.
                        CotizacionCal(NumCotiza, CotizacionID, AseguradoraID, CDec(PrimaTotal), CDec(Desg), CDec(Subs),
                                                   oPolizas.TipoPlan.ToString, oPolizas.FormaPago.ToString, oPolizas.SumaAsegurada.ToString, CDec(PrimaNeta), CDec(f), CDec(gastos), CDec(desc), CDec(iva), exento,
                                                   oPolizas.Vehiculo.Atlas.Clave, IDControl, "", "")

                        'Coberturas
                        Dim coberturas As New atCotiza.Coberturas
                        Dim CveCobertura As String
                        Dim DescCob As String
                        Dim Unidad As String
                        Dim SA As String
                        Dim Ded As String
                        Dim Prima As String
                        For j As Integer = 0 To oT.Coberturas.Length - 1
                            coberturas = oT.Coberturas(j)
                            CveCobertura = CStr(coberturas.Cobertura)
                            ' The coverage key is numeric in the response, and its description is
                            ' looked up locally because the plan does not carry one.
                            DescCob = DescCoberturaAtlas(CveCobertura)
                            Unidad = CStr(coberturas.UnidadDed)
                            SA = CStr(CDec(coberturas.SumaAseg))
                            ' Numeric sums insured are stored as currency text in the current
                            ' culture, so 250000 becomes something like "$250,000.00". Text values
                            ' such as "Amparada" pass through unchanged.
                            If IsNumeric(SA) Then SA = CDec(SA).ToString("c")
                            Ded = CStr(CDec(coberturas.Deducible))
                            ' The insurer sends the deductible in whole percent, and "0%"
                            ' multiplies by 100 again. Example: 5 becomes 0.05, which prints as
                            ' "5%".
                            If IsNumeric(Ded) Then Ded = CDec(CDbl(Ded) / 100).ToString("0%")
                            Prima = CStr(CDec(coberturas.Prima))
                            If IsNumeric(Prima) Then Prima = CDec(Prima).ToString("c")
                            ' Only the key, description, sum insured, deductible and premium are
                            ' filled. The remaining numeric slots are sent as 0.
                            CoberturasCal(NumCotiza, CotizacionID, AseguradoraID, _
                                          CveCobertura, DescCob, 0, _
                                          SA, 0, Ded, 0, _
                                          Prima, 0, 0, 0, _
                                          0, 0, 0)
                        Next

                        'Recibos
                        For n As Integer = 0 To oT.Recibos.Length - 1
                            [oR] = oT.Recibos(n)
                            ' Each receipt is stored with its own dates and amounts. The discount
                            ' is always 0 because the plan's discount is already in the quote
                            ' totals.
                            Dim fechaInicio As String = CStr(CDate([oR].RFechaInicio))
                            Dim fechaFin As String = CStr(CDate([oR].RFechaFin))
                            Dim rprimaneta As String = CStr(CDec([oR].RPrima))
                            Dim rGastos As String = CStr(CDec([oR].Rgastos))
                            Dim rrecargos As String = CStr(CDec([oR].RRecargos))
                            Dim rIva As String = CStr(CDec([oR].RIva))
                            Dim rprima As String = CStr(CDec([oR].RPrimaTot))
                            Dim rdes As String = CStr(CDec(0))
                            ' Nothing reads the value returned by RecibosCal here.
                            RecibosCal(NumCotiza, CotizacionID, AseguradoraID, CDate(fechaInicio), CDate(fechaFin), CDec(rprimaneta), CDec(rIva), CDec(rrecargos), CDec(rGastos), CDec(rprima), CDec(rdes), 0)
                        Next
                    End If
                Next

            End If
        Catch ex As Exception
            ' Any failure, such as a missing plan array or a date that CDate cannot read, is
            ' logged as an error and its text is returned.
            Return OnErrorX(Evento.RespuestaWS, TipoMensaje.Error, Aseguradora.Atlas, CotizacionID, ex.Message, "", True)
        End Try
        Return Err
    End Function
#End Region

#Region "Cotizador Gralseguros"

    ''' <summary>
    ''' Requests a General de Seguros quote and stores the row of the package and payment form that
    ''' an issue sends for the requested plan and payment form (ObjGralSeguros.Paquete and FPago).
    ''' Receipt amounts are derived from the total and the divisor.
    ''' </summary>
    Public Function CotizaGralSeguros(CotizacionID As String, AseguradoraID As Integer, ObjPoliza As PolizaVO) As String
        ' ObjGralSeguros builds the request and also maps the plan type and payment form to the
        ' service's package and payment-form IDs used in the filters below.
        Dim o As New ObjGralSeguros
        Dim Err As String = ""
        Try

            Dim vTemporal As New gsCotiza.guardarCotizacionResponse
            OnErrorX(Evento.RespuestaWS, TipoMensaje.Informacion, Aseguradora.Gralseguros, CotizacionID, "Inicio", "", True)
            vTemporal = o.CotizacionGralSeguros(ObjPoliza)
            OnErrorX(Evento.RespuestaWS, TipoMensaje.Informacion, Aseguradora.Gralseguros, CotizacionID, "Fin", "", True)
            Dim s As New Serializar
            s.GenXML(vTemporal, "CotizacionGsReq-" & ObjPoliza.Code)
            Err = vTemporal.mensaje
            ' A successful response clears any message it carries, so only a failed call with a
            ' message goes to the warning path. A failed call with an empty message is treated as
            ' success.
            If vTemporal.exito Then Err = ""
            If Err <> "" Then
                Return OnErrorX(Evento.RespuestaWS, TipoMensaje.Advertencia, Aseguradora.Gralseguros, CotizacionID, Err, "Limitada", True)
            Else '-- Pasar Planes 
                Dim NumCotiza As String = CStr(vTemporal.idCotizacion)

                Dim ojtem As New gsCotiza.paqueteDTO
                Dim Tpago As New gsCotiza.formaPagoDTO

                For i As Integer = 0 To vTemporal.paquetes.Length - 1
                    ojtem = vTemporal.paquetes(i)
                    ' Packages for other plan types and payment forms are skipped. If no package
                    ' and payment form match, nothing is stored and an empty message is returned.
                    If ojtem.id <> o.Paquete(ObjPoliza.TipoPlan) Then Continue For
                    For j As Integer = 0 To ojtem.formasPagoDTO.Length - 1
                        Tpago = ojtem.formasPagoDTO(j)
                        If Tpago.idFormaPago <> o.FPago(ObjPoliza.FormaPago) Then Continue For
                        Dim Divisor As Integer = Tpago.divisor
                        Dim FactorRec As Decimal = Tpago.recargo
                        Dim PMAtot As Decimal = Tpago.primaTotal
                        Dim pneta As Decimal = Tpago.primaNeta

                        ' The surcharge is the net premium times the recargo percentage. A net
                        ' premium of 10000 with recargo 5 gives 500.
                        Dim porcrecargo As Decimal = pneta * FactorRec / 100

                        ' Tax is a fixed 16% of the surcharged net premium. With primaNetaRecargo
                        ' 10500, tax is 1680 and f is 12180.
                        Dim iva As Decimal = Tpago.primaNetaRecargo * 0.16
                        Dim f As Decimal = Tpago.primaNetaRecargo + iva
                        ' Expenses are whatever the total holds beyond premium plus tax. A total
                        ' of 12800 gives 12800 - 12180 = 620.
                        Dim gastos As Decimal = PMAtot - f
                        Dim derechopol As Decimal = 0
                        Dim exento As Decimal = 0
                        Dim desc As Decimal = 0

                        ' A divisor of 4 with a total of 12800 gives 3200 for both the first and
                        ' the subsequent payments. A divisor of 0 raises a Decimal division error,
                        ' which the Catch reports.
                        Dim ppp As Decimal = PMAtot / Divisor
                        Dim Desglo As Decimal = ppp
                        Dim Subsec As Decimal = ppp

                        ' The quote is stored with an empty vehicle-control field, and no coverage
                        ' or receipt rows are written for this insurer.
                        CotizacionCal(NumCotiza, CotizacionID, AseguradoraID, CDec(PMAtot), CDec(Desglo), CDec(Subsec),
                                    ObjPoliza.TipoPlan.ToString, ObjPoliza.FormaPago.ToString, ObjPoliza.SumaAsegurada.ToString,
                                    CDec(pneta), CDec(porcrecargo), CDec(gastos), CDec(desc), CDec(iva), CDec(exento),
                                    ObjPoliza.Vehiculo.GralSeguros.Clave, "", "", "")
                    Next
                Next
            End If
        Catch ex As Exception
            ' Exceptions from the service call or from the package arrays are logged as errors and
            ' their text is returned.
            Return OnErrorX(Evento.RespuestaWS, TipoMensaje.Error, Aseguradora.Gralseguros, CotizacionID, ex.Message, "", True)
        End Try
        Return Err
    End Function

#End Region

#Region "Cotizador HDI"

    ''' <summary>
    ''' This quote is built from the express package response of ObjHdi.CotizacionHdi. Only the
    ''' first package and its first tarification are stored.
    ''' </summary>
    Public Function CotizaHdi(CotizacionID As String, AseguradoraID As Integer, ObjPoliza As PolizaVO) As String
        Dim o As New ObjHdi
        Dim Err As String = ""
        Dim Msg As String = ""
        Try
            Dim vTemporal As New hdCotiza.InformacionPaquetesExpress
            OnErrorX(Evento.RespuestaWS, TipoMensaje.Informacion, Aseguradora.HDI, CotizacionID, "Inicio", "", True)
            vTemporal = o.CotizacionHdi(ObjPoliza)
            OnErrorX(Evento.RespuestaWS, TipoMensaje.Informacion, Aseguradora.HDI, CotizacionID, "Fin", "", True)
            Dim s As New Serializar
            s.GenXML(vTemporal, "CotizacionHdiRes-" & ObjPoliza.Code)
            ' The first error description decides the outcome. Any error entry with text turns the
            ' call into a warning.
            If vTemporal.Errores.Count <> 0 Then Msg = vTemporal.Errores(0).descripcion
            If Msg <> "" Then
                Return OnErrorX(Evento.RespuestaWS, TipoMensaje.Advertencia, Aseguradora.HDI, CotizacionID, Msg, "", True)
            Else
                ' The stored ID replaces every "COT" in CotizacionID with "H" plus the first
                ' character of the plan type and of the payment form as text. For example,
                ' "COT0045" with plan text starting "A" and payment form "1" becomes "HA10045".
                Dim NewCotizacionID As String = CotizacionID.Replace("COT", "H" & Left(ObjPoliza.TipoPlan.ToString, 1) & Left(ObjPoliza.FormaPago.ToString, 1))

                Dim Tarifica As New hdCotiza.TarificacionesExpress
                ' An empty Paquetes or Tarificaciones collection throws here and is reported
                ' through the Catch.
                Tarifica = vTemporal.Paquetes(0).Tarificaciones
                Dim Totales As New hdCotiza.Totales
                Totales = Tarifica(0).Totales
                Dim PrimaTotal As Decimal = Totales.PrimaTotal
                Dim PrimaNeta As Decimal = Totales.PrimaNeta
                Dim Financiamiento As Decimal = Totales.Financiamiento
                Dim iva As Decimal = Totales.IVA
                Dim DerechoPoliza As Decimal = Totales.DerechoPoliza
                Dim Recargos As Decimal = 0
                Dim Gastos As Decimal = 0
                Dim Desc As Decimal = Totales.Descuento

                Dim Recibos As New hdCotiza.Recibos
                Recibos = Tarifica(0).Recibos
                Dim Desglo As Decimal = Recibos.PrimeraExhibicion
                ' PrimeraExhibicion is the first payment and Importe the amount of each later
                ' receipt.
                Dim Subsec As Decimal = Recibos.Importe

                ' Financiamiento fills the surcharge slot and DerechoPoliza the expenses slot.
                ' Gastos, which stays 0, is passed as the exempt amount.
                CotizacionCal(NewCotizacionID, CotizacionID, AseguradoraID, CDec(PrimaTotal), CDec(Desglo), CDec(Subsec),
                                   ObjPoliza.TipoPlan.ToString, ObjPoliza.FormaPago.ToString, ObjPoliza.SumaAsegurada.ToString,
                                   CDec(PrimaNeta), CDec(Financiamiento), CDec(DerechoPoliza), CDec(Desc), CDec(iva), Gastos, ObjPoliza.Vehiculo.Hdi.Clave, "", "", "")

                Dim cobertura As New hdCotiza.CoberturasCalculadasExpress
                cobertura = Tarifica(0).Coberturas
                For i As Integer = 0 To cobertura.Count - 1
                    Dim cveCobeertura As String = CStr(cobertura(i).Clave)
                    ' Coverages without a key are not stored.
                    If cveCobeertura <> "" Then
                        Dim DescCobertura As String = cobertura(i).Descripcion
                        Dim regla As String = CStr(cobertura(i).Regla)
                        Dim SA As String = cobertura(i).SumaAsegurada
                        Dim Ded As String = cobertura(i).Deducible
                        Dim Prima As String = CStr(cobertura(i).PrimaNeta)
                        ' Sum insured and deductible are stored as the service returns them,
                        ' without currency or percent formatting.
                        CoberturasCal(NewCotizacionID, CotizacionID, AseguradoraID, cveCobeertura, DescCobertura, 0, SA, 0, Ded, CDec(Prima), 0, 0, 0, 0, 0, 0, 0)
                    End If
                Next
            End If
        Catch ex As Exception
            Return OnErrorX(Evento.RespuestaWS, TipoMensaje.Error, Aseguradora.HDI, CotizacionID, ex.Message, "", True)
        End Try
        ' Err is not assigned in this function, so a stored quote returns an empty message.
        Return Err
    End Function

    ''' <summary>
    ''' The quote used when General.Hdiv is not 1, the version whose issue (EmiteHdiEsp) sends the
    ''' package with its coverages. The package goes through ObtenerPaquetes (ObjHdi.CotizacionHdi2)
    ''' and the totals and coverages of the first package returned are stored as in CotizaHdi.
    ''' </summary>
    Public Function CotizaHdiEsp(CotizacionID As String, AseguradoraID As Integer, ObjPoliza As PolizaVO) As String
        Dim o As New ObjHdi
        Dim Err As String = ""
        Dim Msg As String = ""
        Try
            Dim vTemporal As hdCotiza.InformacionPaquetes
            OnErrorX(Evento.RespuestaWS, TipoMensaje.Informacion, Aseguradora.HDI, CotizacionID, "Inicio", "", True)
            vTemporal = o.CotizacionHdi2(ObjPoliza)
            OnErrorX(Evento.RespuestaWS, TipoMensaje.Informacion, Aseguradora.HDI, CotizacionID, "Fin", "", True)
            Dim s As New Serializar
            s.GenXML(vTemporal, "CotizacionHdiRes-" & ObjPoliza.Code)
            ' The errores list may be absent in this response, so it is checked for Nothing before
            ' its count is read.
            If vTemporal.errores IsNot Nothing AndAlso vTemporal.errores.Count <> 0 Then Msg = vTemporal.errores(0).descripcion
            If Msg <> "" Then
                Return OnErrorX(Evento.RespuestaWS, TipoMensaje.Advertencia, Aseguradora.HDI, CotizacionID, Msg, "", True)
            Else
                ' The ID is derived the same way as in CotizaHdi, so both variants store under the
                ' same key for a given plan and payment form.
                Dim NewCotizacionID As String = CotizacionID.Replace("COT", "H" & Left(ObjPoliza.TipoPlan.ToString, 1) & Left(ObjPoliza.FormaPago.ToString, 1))

                Dim Paquete As hdCotiza.PaqueteCoberturas = vTemporal.ListaPaquetes(0)
                Dim Totales As hdCotiza.Totales = Paquete.Totales
                Dim Recibos As hdCotiza.Recibos = Paquete.Recibos

                CotizacionCal(NewCotizacionID, CotizacionID, AseguradoraID, CDec(Totales.PrimaTotal), CDec(Recibos.PrimeraExhibicion), CDec(Recibos.Importe),
                                   ObjPoliza.TipoPlan.ToString, ObjPoliza.FormaPago.ToString, ObjPoliza.SumaAsegurada.ToString,
                                   CDec(Totales.PrimaNeta), CDec(Totales.Financiamiento), CDec(Totales.DerechoPoliza), CDec(Totales.Descuento), CDec(Totales.IVA), 0, ObjPoliza.Vehiculo.Hdi.Clave, "", "", "")

                ' Coverages are stored in three groups, in a fixed order: mandatory,
                ' mandatory-optional, then optional. A group the service omits is skipped instead
                ' of failing the quote.
                For Each Lista As hdCotiza.Coberturas In {Paquete.CoberturasObligatorias, Paquete.CoberturasObligatoriasOpcionales, Paquete.CoberturasOpcionales}
                    If Lista Is Nothing Then Continue For
                    For Each cobertura As hdCotiza.Cobertura In Lista
                        CoberturasCal(NewCotizacionID, CotizacionID, AseguradoraID, CStr(cobertura.Clave), cobertura.Descripcion, 0, CStr(cobertura.SumaAsegurada), 0, CStr(cobertura.Deducible), CDec(cobertura.PrimaNeta), 0, 0, 0, 0, 0, 0, 0)
                    Next
                Next
            End If
        Catch ex As Exception
            Return OnErrorX(Evento.RespuestaWS, TipoMensaje.Error, Aseguradora.HDI, CotizacionID, ex.Message, "", True)
        End Try
        Return Err
    End Function

#End Region

#Region "Cotizador Ana"

    Public Function CotizaAna(CotizacionID As String, AseguradoraID As Integer, ObjPoliza As PolizaVO) As String
        ' The SOAP client is built from the policy's configured ANA endpoint with
        ' General.TimeMaxCot passed to the binding. Finally closes it whether the quote succeeds,
        ' warns or fails.
        Dim wsAna As New anaCotiza.ServiceSoapClient(Bindings(ObjPoliza.Config.Ana.EndPoint, General.TimeMaxCot), EndPoint(ObjPoliza.Config.Ana.EndPoint))
        Dim MsgError As String = ""
        Try
            Dim oEco As New ObjAna
            Dim XmlPeticion As XElement = oEco.CotizacionAna(ObjPoliza)

            ' The request is written to the working folder and read back, so the XML sent is
            ' exactly the copy kept on disk under the policy's Code.
            XmlPeticion.Save(_FileTar & "CotizacionAnaReq-" & ObjPoliza.Code & ".xml")
            XmlPeticion = XElement.Load(_FileTar & "CotizacionAnaReq-" & ObjPoliza.Code & ".xml", LoadOptions.None)

            OnErrorX(Evento.RespuestaWS, TipoMensaje.Informacion, Aseguradora.ANA, CotizacionID, "Inicio", "", True)
            ' SecurityProtocol is a process-wide setting, so enabling TLS 1.2 here affects every
            ' later outgoing connection in the application.
            If General.TLS12 Then ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            Dim strXmlRespuesta As String = wsAna.Transaccion(XmlPeticion, anaCotiza.TipoTransaccion.Cotizacion, ObjPoliza.Config.Ana.User, ObjPoliza.Config.Ana.Pass)
            OnErrorX(Evento.RespuestaWS, TipoMensaje.Informacion, Aseguradora.ANA, CotizacionID, "Fin", "", True)

            Dim ReponseXml As XDocument
            ' DTDs in the response are parsed, but with no resolver, external entities and
            ' documents are not fetched.
            Dim Settings As New System.Xml.XmlReaderSettings With {.DtdProcessing = System.Xml.DtdProcessing.Parse, .XmlResolver = Nothing}
            Using Lector As System.Xml.XmlReader = System.Xml.XmlReader.Create(New StringReader(strXmlRespuesta), Settings)
                ReponseXml = XDocument.Load(Lector)
            End Using
            ReponseXml.Save(_FileTar & "CotizacionAnaResp-" & ObjPoliza.Code & ".xml")
            ' The first error element under transaccion holds the service message. If the response
            ' has no such element, x is Nothing, and reading its value throws into the Catch.
            Dim x As XElement = ReponseXml.Root.Elements("transaccion").Elements("error").FirstOrDefault
            MsgError = x.Value.ToString()
            If MsgError <> "" Then
                ' The warning detail is the plan type, not the "Limitada" text used by the other
                ' insurers.
                Return OnErrorX(Evento.RespuestaWS, TipoMensaje.Advertencia, Aseguradora.ANA, CotizacionID, MsgError, ObjPoliza.TipoPlan.ToString, True)
            Else
                ' Uses the same ID scheme as HDI but with the prefix "A".
                Dim newCotizaID As String = CotizacionID.Replace("COT", "A" & Left(ObjPoliza.TipoPlan.ToString, 1) & Left(ObjPoliza.FormaPago.ToString, 1))

                Dim vehiculo As XElement = ReponseXml.Root.Elements("transaccion").Elements("vehiculo").FirstOrDefault
                Dim Amis As String = CStr(vehiculo.Attribute("amis"))
                Dim prima As XElement = ReponseXml.Root.Elements("transaccion").Elements("prima").FirstOrDefault
                Dim PrimaNeta As Decimal = CDec(prima.Attribute("primaneta"))
                Dim DerechoPoliza As Decimal = CDec(prima.Attribute("derecho"))
                Dim Recargos As Decimal = CDec(prima.Attribute("recargo"))
                Dim iva As Decimal = CDec(prima.Attribute("impuesto"))
                Dim PrimaTotal As Decimal = CDec(prima.Attribute("primatotal"))
                Dim comision As Decimal = CDec(prima.Attribute("comision"))
                Dim poliza As XElement = ReponseXml.Root.Elements("transaccion").Elements("poliza").FirstOrDefault
                Dim Desc As Decimal = CDec(poliza.Attribute("bonificacion"))
                ' Collects the primatotal of every recibo element in document order, so index 0 is
                ' the first receipt and index 1 the first later one.
                Dim Recibos As List(Of String) = (From x1 In ReponseXml.Descendants("recibo") Select x1.Attribute("primatotal").Value).ToList
                Dim Desglo As Decimal = 0
                Dim Subsec As Decimal = 0
                ' A payment form of 1 is charged in one receipt, so the first payment is the whole
                ' total and there is no subsequent amount. Otherwise, receipts of 3500, 3100, 3100
                ' and 3100 give 3500 and 3100. With no receipts, Recibos(0) throws.
                If ObjPoliza.FormaPago = 1 Then
                    Desglo = PrimaTotal
                Else
                    Desglo = CDec(Recibos(0))
                    If Recibos.Count <> 1 Then Subsec = CDec(Recibos(1))
                End If

                ' The surcharge, the policy fee as expenses, the bonus as discount and tax fill
                ' the usual slots. The commission goes in the exempt slot.
                CotizacionCal(newCotizaID, CotizacionID, AseguradoraID, CDec(PrimaTotal), CDec(Desglo), CDec(Subsec),
                                   ObjPoliza.TipoPlan.ToString, ObjPoliza.FormaPago.ToString, ObjPoliza.SumaAsegurada.ToString,
                                   CDec(PrimaNeta), CDec(Recargos), CDec(DerechoPoliza), CDec(Desc), CDec(iva), CDec(comision), ObjPoliza.Vehiculo.Ana.Clave, "", "", "")

                Dim coberturas As List(Of XElement) = ReponseXml.Descendants("cobertura").ToList
                For i As Integer = 0 To coberturas.Count - 1
                    Dim Cobertura As String = coberturas(i).Attribute("id").Value
                    Dim Descripcion As String = coberturas(i).Attribute("desc").Value
                    Dim SumaAsegurada As String = coberturas(i).Attribute("sa").Value
                    If IsNumeric(SumaAsegurada) Then SumaAsegurada = CDec(SumaAsegurada).ToString("c")
                    Dim Deducible As String = coberturas(i).Attribute("ded").Value
                    ' The deductible arrives in whole percent and is converted as in CotizaAtlas.
                    If IsNumeric(Deducible) Then Deducible = CDec(CDbl(Deducible) / 100).ToString("0%")
                    Dim PrimaCob As String = coberturas(i).Attribute("pma").Value
                    If IsNumeric(PrimaCob) Then PrimaCob = CDec(PrimaCob).ToString("c")
                    ' A premium that is not numeric, such as a text marker, is stored as 0 instead
                    ' of failing the conversion.
                    If Not IsNumeric(PrimaCob) Then PrimaCob = 0
                    CoberturasCal(newCotizaID, CotizacionID, AseguradoraID, Cobertura, Descripcion, 0, SumaAsegurada, 0, Deducible, CDec(PrimaCob), 0, 0, 0, 0, 0, 0, 0)
                Next

                ' Receipts are not read one by one. AutoRecibo builds them from the start date,
                ' the first and subsequent amounts and the payment form.
                AutoRecibo(newCotizaID, CotizacionID, AseguradoraID, ObjPoliza.FechaInicio, Desglo, Subsec, ObjPoliza.FormaPago)
            End If
        Catch ex As Exception
            Return OnErrorX(Evento.RespuestaWS, TipoMensaje.Error, Aseguradora.ANA, CotizacionID, ex.Message, "", True)
        Finally
            CierraCliente(wsAna)
        End Try
        ' MsgError is empty here when the quote was stored.
        Return MsgError
    End Function

#End Region

#End Region

End Class
