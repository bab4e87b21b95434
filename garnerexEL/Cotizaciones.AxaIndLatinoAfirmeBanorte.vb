' Quotes a car policy with four insurers, one function each, as members of the Cotizaciones page.
' Each function builds the insurer's request from a helper object and calls OnErrorX with "Inicio"
' before and "Fin" after the remote call. It keeps copies of the request or reply under names
' ending in the policy's Code. Errors the insurer reports go through OnErrorX with the Pantalla
' kind, and exceptions with the Log kind; the text OnErrorX returns becomes the result. Otherwise
' totals go to CotizacionCal and coverages to CoberturasCal, and the result stays "".
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Xml
Imports System.Xml.Linq
Imports System.Linq


Partial Public Class Cotizaciones
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Quotes with Axa by sending an XML request as text. The reply either lists errors, which
    ''' become the result, or carries the policy number, the amounts per receipt and the priced
    ''' coverages, which are stored.
    ''' </summary>
    Function CotizaAxaInd(CotizacionID As String, AseguradoraID As Integer, ObjPoliza As VO.PolizaVO) As String
        ' The client is built before the Try so the Catch can abort it.
        Dim ServiceAxaInd As New AxaCotizaInd.SolicitudPolizasWSFacadeClient(BindingsS(ObjPoliza.Config.Axa.EndPoint, 300), EndPoint(ObjPoliza.Config.Axa.EndPoint))
        Dim Errores As String = ""
        Dim ListErrores As String = ""
        Try
            Dim ObjAxaInd As New ObjAxaInd
            Dim XmlEnv As XElement = ObjAxaInd.CotizacionAxa(ObjPoliza, "")
            ' The request is written under _FileTar and loaded again, so the XML sent matches the
            ' copy kept on disk.
            XmlEnv.Save(_FileTar & "CotizacionAxaReq-" & ObjPoliza.Code & ".xml")
            XmlEnv = XElement.Load(_FileTar & "CotizacionAxaReq-" & ObjPoliza.Code & ".xml")
            ' The user name and password are set before Open, because the channel takes its
            ' credentials when it opens.
            ServiceAxaInd.ClientCredentials.UserName.UserName = ObjPoliza.Config.Axa.User
            ServiceAxaInd.ClientCredentials.UserName.Password = ObjPoliza.Config.Axa.Pass
            Dim Resp As String
            OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Email, VO.Enums.Aseguradora.Axa, CotizacionID, "Inicio", "", True)
            ServiceAxaInd.Open()
            ' Line breaks in the XML text are replaced by spaces before it is sent.
            Resp = ServiceAxaInd.createCotizacionExpress(EliminarSaltosLinea(XmlEnv.ToString, " "))
            ServiceAxaInd.Close()
            OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Email, VO.Enums.Aseguradora.Axa, CotizacionID, "Fin", "", True)
            Dim XmlRes As XDocument = XDocument.Parse(Resp)
            XmlRes.Save(_FileTar & "CotizacionAxaResp-" & ObjPoliza.Code & ".xml")

            ' Every Error text under Poliza/Errores is joined with commas. A single error is
            ' enough to fail the quote with the whole list shown; an empty list leads to the
            ' storing branch.
            Dim errs = From el In XmlRes.Root.Elements("Poliza").Elements("Errores").Elements("Error") _
                   Select el.Value
            ListErrores = String.Join(",", errs.ToArray())
            If ListErrores <> "" Then
                Errores = OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Pantalla, VO.Enums.Aseguradora.Axa, CotizacionID, ListErrores, ObjPoliza.TipoPlan.ToString, True)
            Else
                Dim Generales = XmlRes.Root.Elements("Poliza").Elements("Generales").FirstOrDefault
                Dim NPoliza As String = Generales.Elements("Numero-Poliza").Value

                Dim CondEm = XmlRes.Root.Elements("Poliza").Elements("CondicionesEmision").FirstOrDefault
                Dim RecSub As String = CondEm.Elements("RecibosSubsecuentes").Value
                ' The DetalleImporte entries are read by position. The first supplies the policy
                ' totals, the second the PrimaTotal passed as the first receipt, and the third the
                ' PrimaTotal spread over the subsequent receipts.
                Dim ImpRe = CondEm.Elements("Importes-Recibos").Descendants("DetalleImporte").ToList
                Dim PrimaNetaT As Decimal = ImpRe.Item(0).Elements("PrimaNeta").FirstOrDefault
                Dim DerechosT As Decimal = ImpRe.Item(0).Elements("Derechos").FirstOrDefault
                Dim RecargosT As Decimal = ImpRe.Item(0).Elements("Recargos").FirstOrDefault
                Dim IvaT As Decimal = ImpRe.Item(0).Elements("Impuesto").FirstOrDefault
                Dim PrimaTotalT As Decimal = ImpRe.Item(0).Elements("PrimaTotal").FirstOrDefault
                Dim ComisionesT As Decimal = ImpRe.Item(0).Elements("CesionComision").FirstOrDefault
                Dim PrimaTotal As Decimal = ImpRe.Item(1).Elements("PrimaTotal").FirstOrDefault
                Dim PrimaSub As Decimal = 0
                ' RecibosSubsecuentes is text compared with zero through late conversion. With "3"
                ' and a third PrimaTotal of 1500, each subsequent receipt is 500. With "0",
                ' PrimaSub stays 0 and the third entry is never read.
                If RecSub > 0 Then
                    PrimaSub = CDec(ImpRe.Item(2).Elements("PrimaTotal").FirstOrDefault) / RecSub
                End If
                Dim GastoE As Decimal = 0

                ' ComisionesT goes in the slot the other insurers fill with 0, and no folio or
                ' reference parts are passed.
                CotizacionCal(NPoliza, CotizacionID, AseguradoraID, PrimaTotalT, PrimaTotal, PrimaSub, ObjPoliza.TipoPlan.ToString, ObjPoliza.FormaPago.ToString, ObjPoliza.SumaAsegurada.ToString, PrimaNetaT, RecargosT, DerechosT, GastoE, IvaT, ComisionesT, ObjPoliza.Vehiculo.Axa.Clave, "", "", "")
                ' Coverages are collected from any depth of the reply. None of them carries a key,
                ' so ClaveCobertura stays empty.
                Dim listdCobertura = XmlRes.Root.Descendants("Cobertura").ToList
                For sre = 0 To listdCobertura.Count - 1
                    Dim ClaveCobertura As String = ""
                    Dim NombreCobertura As String = listdCobertura(sre).Elements("Nombre").FirstOrDefault
                    Dim SumAsegCobertura As String = listdCobertura(sre).Elements("SumaAsegurada").FirstOrDefault
                    If IsNumeric(SumAsegCobertura) Then : SumAsegCobertura = CDec(SumAsegCobertura).ToString("c") : End If
                    Dim DeducibleCobertura As String = listdCobertura(sre).Elements("Deducible").FirstOrDefault
                    ' Numeric values become display text: a deductible of 5 is divided by 100 and
                    ' shown as 5%, and sums and premiums are shown as currency. Text that is not
                    ' numeric passes through unchanged. Only these strings are stored, so the
                    ' numeric columns get 0.
                    If IsNumeric(DeducibleCobertura) Then : DeducibleCobertura = CDec(DeducibleCobertura / 100).ToString("0%") : End If
                    Dim PrimaNetaCobertura As String = listdCobertura(sre).Elements("PrimaNeta").FirstOrDefault
                    If IsNumeric(PrimaNetaCobertura) Then : PrimaNetaCobertura = CDec(PrimaNetaCobertura).ToString("c") : End If
                    CoberturasCal(NPoliza, CotizacionID, AseguradoraID, ClaveCobertura, NombreCobertura, 0, SumAsegCobertura, 0, DeducibleCobertura, 0, PrimaNetaCobertura, 0, 0, 0, 0, 0, 0)
                Next

            End If
        Catch ex As Exception
            ' Abort tears down the channel whatever state the failure left it in. The log entry is
            ' filed under AxaInd, while the progress calls above use Axa.
            ServiceAxaInd.Abort()
            Errores = OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Log, VO.Enums.Aseguradora.AxaInd, CotizacionID, ex.Message, "", True)
        End Try
        Return Errores
    End Function

    ''' <summary>
    ''' Quotes with Latino in two calls, Cotizar and then Guardar, and records the number Guardar
    ''' returns before it stores premiums and coverages.
    ''' </summary>
    Function CotizaLatino(CotizacionID As String, AseguradoraID As Integer, Obj As VO.PolizaVO) As String
        ' The Finally closes this client on every path, including the early Returns inside the
        ' Try.
        Dim ServiceLatino As New LatCotiza.CotizadorLatinoClient(Bindings(Obj.Config.Latino.EndPointCot, General.TimeMaxCot), EndPoint(Obj.Config.Latino.EndPointCot))
        Dim Errores As String = ""
        Try
            Dim ObjLat As New ObjLatino
            ' The same ObjLatino instance later supplies the credentials for Guardar.
            Dim DatosCot As LatCotiza.DatosCotizar = ObjLat.CotizacionLatino(Obj)
            Dim SerReq As New Serializar
            SerReq.GenXML(DatosCot, "CotizacionLatinoReq-" & Obj.Code)
            Dim Resp As LatCotiza.RespuestaCotizar = Nothing
            Dim Mensajes As String
            Try
                OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Email, VO.Enums.Aseguradora.Latino, CotizacionID, "Inicio", "", True)
                Resp = ServiceLatino.Cotizar(DatosCot)
                OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Email, VO.Enums.Aseguradora.Latino, CotizacionID, "Fin", "", True)
                ' A reply whose four totals add up to 0 counts as refused, and its messages are
                ' joined, each followed by "; ". If any total is non-zero, Mensajes stays Nothing,
                ' which Visual Basic treats as equal to "", so the quote is stored.
                If Resp.TotalPrimaAnual + Resp.TotalPrimaMensual + Resp.TotalPrimaSemestral + Resp.TotalPrimaTrimestral = 0 Then
                    For Each Mensaje As String In Resp.mensajes
                        Mensajes = Mensajes & Mensaje & "; "
                    Next
                End If
                ' A refusal carrying only this message is not reported. "El producto no aplica
                ' Valor Convenio" becomes "El producto no aplica Valor Convenio; ", which trims to
                ' the compared text, so Mensajes is cleared and storing goes on.
                If Trim(Mensajes) = "El producto no aplica Valor Convenio;" Then Mensajes = ""
            Catch ex As Exception
                Errores = OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Log, VO.Enums.Aseguradora.Latino, CotizacionID, ex.Message, "", True)
                ' Returning here skips the reply copy, but the client is still closed.
                Return Errores
            End Try
            Dim SerRes As New Serializar
            SerRes.GenXML(Resp, "CotizacionLatinoRes-" & Obj.Code)
            If Mensajes <> "" Then
                Errores = OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Pantalla, VO.Enums.Aseguradora.Latino, CotizacionID, Mensajes, Obj.TipoPlan.ToString, True)
            Else
                Dim IdCotizacion As String = Resp.IDCotizacionWCF
                Dim NumReferencia As String = Resp.NumeroReferencia
                ' A failure while registering with Guardar, or while keeping its number, is logged
                ' and returned, and nothing of the quote is saved.
                Try
                    With ServiceLatino
                        Dim Datos As New LatCotiza.DatosGuardar
                        Datos.credenciales = ObjLat.Credencial(Obj)
                        Datos.IDCotizacionWCF = IdCotizacion
                        Datos.NumeroReferencia = NumReferencia
                        ' Guardar gets the fixed insured name "x" and the term dates as dd/MM/yyyy
                        ' text.
                        Datos.NombreAsegurado = "x"
                        Datos.VigenciaInicial = Format(Obj.FechaInicio, "dd/MM/yyyy")
                        Datos.VigenciaFinal = Format(Obj.FechaTermino, "dd/MM/yyyy")
                        Dim RespGuardar As LatCotiza.Respuesta = .Guardar(Datos)
                        Dim SerGuardar As New Serializar
                        SerGuardar.GenXML(RespGuardar, "GuardarLatinoRes-" & Obj.Code)
                        Dim NumCotizacion As String = RespGuardar.NumeroCotizacion
                        ' The quote is recorded against CotizacionID with status 0, an empty
                        ' policy number and Guardar's number as the pre-policy number.
                        Dim ObjPol As New ObjPoliza With {._Status = 0, ._NoPoliza = "", ._NoPrePoliza = NumCotizacion}
                        If Not PolizaAuto.Instancia().ActualizaE(CotizacionID, ObjPol, Errores) Then Return OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Log, VO.Enums.Aseguradora.Latino, CotizacionID, Errores, "", True)
                    End With
                Catch ex As Exception
                    Errores = OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Log, VO.Enums.Aseguradora.Latino, CotizacionID, ex.Message, "", True)
                    Return Errores
                End Try
                ' The annual total is the default. Semestral, trimestral and mensual each replace
                ' it with their own total, and any other payment form keeps the annual one. A
                ' trimestral policy therefore stores TotalPrimaTrimestral.
                Dim PrimaTotalT As Decimal = CDec(Resp.TotalPrimaAnual)
                If Obj.FormaPago = VO.Enums.FormaPago.Semestral Then
                    PrimaTotalT = CDec(Resp.TotalPrimaSemestral)
                ElseIf Obj.FormaPago = VO.Enums.FormaPago.Trimestral Then
                    PrimaTotalT = CDec(Resp.TotalPrimaTrimestral)
                ElseIf Obj.FormaPago = VO.Enums.FormaPago.Mensual Then
                    PrimaTotalT = CDec(Resp.TotalPrimaMensual)
                End If
                ' The receipts come straight from the reply. No expense or commission amount is
                ' taken, so both are passed as 0.
                Dim PrimaTotal As Decimal = CDec(Resp.TotalPrimerRecibo)
                Dim PrimaSub As Decimal = CDec(Resp.TotalReciboSubsecuente)
                Dim PrimaNetaT As Decimal = CDec(Resp.PrimaNeta)
                Dim RecargosT As Decimal = CDec(Resp.RecargoPagoFraccionado)
                Dim DerechosT As Decimal = CDec(Resp.GastosExpedicion)
                Dim GastoE As Decimal = 0
                Dim IvaT As Decimal = CDec(Resp.Iva)
                ' The reference number is split at 19 characters, with the first 19 in one field
                ' and the rest, empty for a shorter reference, in the next.
                CotizacionCal(IdCotizacion, CotizacionID, AseguradoraID, PrimaTotalT, PrimaTotal, PrimaSub, Obj.TipoPlan.ToString, Obj.FormaPago.ToString, Obj.SumaAsegurada.ToString, PrimaNetaT, RecargosT, DerechosT, GastoE, IvaT, 0, Obj.Vehiculo.Latino.Clave, "", Left(NumReferencia, 19), Mid(NumReferencia, 20))
                ' Both the numbers and Latino's own descriptions of the sum and the deductible are
                ' stored; only the net premium is formatted here.
                For Each Cobertura As LatCotiza.CoberturaAmparada In Resp.Coberturas
                    Dim ClaveCobertura As String = Cobertura.Clave
                    Dim NombreCobertura As String = Cobertura.Descripcion
                    Dim SumAseg As Decimal = CDec(Cobertura.SumaAsegurada)
                    Dim SumAsegCobertura As String = Cobertura.DescripcionSumaAsegurada
                    Dim Deducible As Decimal = CDec(Cobertura.PorcentajeDeducible)
                    Dim DeducibleCobertura As String = Cobertura.DescripcionDeducible
                    Dim PrimaNeta As Decimal = CDec(Cobertura.PrimaNeta)
                    Dim PrimaNetaCobertura As String = PrimaNeta.ToString("c")
                    CoberturasCal(IdCotizacion, CotizacionID, AseguradoraID, ClaveCobertura, NombreCobertura, SumAseg, SumAsegCobertura, Deducible, DeducibleCobertura, PrimaNeta, PrimaNetaCobertura, 0, 0, 0, 0, 0, 0)
                Next
            End If
        Catch ex As Exception
            Errores = OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Log, VO.Enums.Aseguradora.Latino, CotizacionID, ex.Message, "", True)
        Finally
            CierraCliente(ServiceLatino)
        End Try
        Return Errores
    End Function

    ''' <summary>
    ''' Quotes with Afirme. The reply is JSON with the quote id, the premiums, one payment scheme per
    ''' payment form and the priced coverages. The scheme of the policy's payment form is stored
    ''' with its receipts. Returns "" when the quote is stored.
    ''' </summary>
    Function CotizaAfirme(CotizacionID As String, AseguradoraID As Integer, Obj As VO.PolizaVO) As String
        Dim Errores As String = ""
        Try
            Dim Cliente As New ObjAfirme
            OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Email, VO.Enums.Aseguradora.Afirme, CotizacionID, "Inicio", "", True)
            ' The reply text is kept on disk before it is checked, so refusals are kept as well.
            Dim Resp As String = Cliente.Cotizacion(Obj)
            OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Email, VO.Enums.Aseguradora.Afirme, CotizacionID, "Fin", "", True)
            Dim SerRes As New Serializar
            SerRes.GenXML(Resp, "CotizacionAfirmeRes-" & Obj.Code)
            ' Cliente.Cotizacion signals a refused token with text that starts with "Msg:".
            If Left(Resp, 4) = "Msg:" Then
                Errores = OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Pantalla, VO.Enums.Aseguradora.Afirme, CotizacionID, Resp, Obj.TipoPlan.ToString, True)
            Else
                ' Deserializing to Object gives a dictionary keyed by the JSON names, so the
                ' lookups below bind late. A missing key throws, and the Catch logs it.
                Dim ObjResp As Object = (New System.Web.Script.Serialization.JavaScriptSerializer).Deserialize(Of Object)(Resp)
                Dim IdCotizacion As String = ObjResp("idToCotizacion").ToString
                Dim Folio As String = ObjResp("folio").ToString
                Dim PrimaTotalT As Decimal = CDec(ObjResp("primaTotal").ToString)
                Dim PrimaNetaT As Decimal = CDec(ObjResp("primaNeta").ToString)
                Dim RecargosT As Decimal = CDec(ObjResp("recargo").ToString)
                Dim DerechosT As Decimal = CDec(ObjResp("derechoPago").ToString)
                Dim DescuentosT As Decimal = CDec(ObjResp("descuentos").ToString)
                Dim IvaT As Decimal = CDec(ObjResp("iva").ToString)
                ' Only the scheme whose payment form is the policy's is stored; the names come in
                ' upper case, as ANUAL or MENSUAL.
                For Each Esquema In ObjResp("esquemaPago")
                    ' If no scheme matches, neither totals nor receipts are stored, but the
                    ' coverages below still are; if two match, both are stored.
                    If UCase(Esquema("formaPago").ToString) = UCase(Obj.FormaPago.ToString) Then
                        Dim PrimaTotal As Decimal = CDec(Esquema("pagoInicial").ToString)
                        Dim PrimaSub As Decimal = CDec(Esquema("pagoSubsecuente").ToString)
                        ' The discounts fill the slot the other insurers give GastoE, and the
                        ' folio fills the slot they leave empty.
                        CotizacionCal(IdCotizacion, CotizacionID, AseguradoraID, PrimaTotalT, PrimaTotal, PrimaSub, Obj.TipoPlan.ToString, Obj.FormaPago.ToString, Obj.SumaAsegurada.ToString, PrimaNetaT, RecargosT, DerechosT, DescuentosT, IvaT, 0, Obj.Vehiculo.Afirme.Clave, Folio, "", "")
                        AutoRecibo(IdCotizacion, CotizacionID, AseguradoraID, Obj.FechaInicio, PrimaTotal, PrimaSub, Obj.FormaPago)
                    End If
                Next
                For Each Cobertura In ObjResp("coberturas")
                    Dim PrimaNeta As Decimal = CDec(Cobertura("primaNeta").ToString)
                    ' The deductible is passed as a number and as text with "%" appended, so 10
                    ' gives 10 and "10%". The sum insured keeps only Afirme's text, with 0 as its
                    ' number.
                    CoberturasCal(IdCotizacion, CotizacionID, AseguradoraID, Cobertura("idCobertura").ToString, Cobertura("descripcion").ToString, 0, Cobertura("sumaAsegurada").ToString, CDec(Cobertura("deducible").ToString), Cobertura("deducible").ToString & "%", PrimaNeta, PrimaNeta.ToString("c"), 0, 0, 0, 0, 0, 0)
                Next
            End If
        Catch ex As Exception
            Errores = OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Log, VO.Enums.Aseguradora.Afirme, CotizacionID, ex.Message, "", True)
        End Try
        Return Errores
    End Function

    ''' <summary>
    ''' Quotes with Banorte in two steps through the Cotizador instance. Recalcular returns a
    ''' pre-quote holding the payment options, and Guardar, given a request built from that
    ''' pre-quote, returns the saved quote. Each step has its own Inicio/Fin pair and its own check
    ''' for a missing reply. On success, the state and municipality are copied into the Poliza row,
    ''' and the quote, its receipts and the enabled coverages are stored.
    ''' </summary>
    Function CotizaBanorte(CotizacionID As String, AseguradoraID As Integer, Obj As VO.PolizaVO) As String
        Dim Errores As String = ""
        Try
            Dim ObjBan As New ObjBanorte
            Dim PreCotReq As Banorte.obj.PreCotizacionReq = ObjBan.PreCotizacionBanorte(Obj)
            Dim PreCot As Banorte.obj.PreCotizacion = Nothing
            Dim Mensaje As String
            Try
                OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Email, VO.Enums.Aseguradora.Banorte, CotizacionID, "Inicio", "", True)
                ' Errores is handed to Recalcular; when no pre-quote comes back, that text is
                ' shown. After an exception, the logged text is shown as well, because PreCot
                ' stays Nothing.
                PreCot = Banorte.Cotizador.Instancia().Recalcular(CotizacionID, PreCotReq, Obj.Config.Banorte.Oficina, Errores)
                OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Email, VO.Enums.Aseguradora.Banorte, CotizacionID, "Fin", "", True)
            Catch ex As Exception
                Errores = OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Log, VO.Enums.Aseguradora.Banorte, CotizacionID, ex.Message, "", True)
            End Try
            ' Mensaje starts as Nothing, which compares equal to "", so a returned pre-quote leads
            ' on to Guardar.
            If IsNothing(PreCot) Then Mensaje = Errores
            If Mensaje <> "" Then
                Errores = OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Pantalla, VO.Enums.Aseguradora.Banorte, CotizacionID, Mensaje, Obj.TipoPlan.ToString, True)
            Else
                Dim RespCotizacion As Banorte.obj.Cotizacion
                Dim CotReq As Banorte.obj.CotizacionReq = ObjBan.CotizacionBanorte(Obj, PreCot)
                Try
                    OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Email, VO.Enums.Aseguradora.Banorte, CotizacionID, "Inicio", "", True)
                    RespCotizacion = Banorte.Cotizador.Instancia().Guardar(CotizacionID, CotReq, Obj.Config.Banorte.Oficina, Errores)
                    OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Email, VO.Enums.Aseguradora.Banorte, CotizacionID, "Fin", "", True)
                Catch ex As Exception
                    Errores = OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Log, VO.Enums.Aseguradora.Banorte, CotizacionID, ex.Message, "", True)
                End Try
                ' Mensaje is still empty at this point, so it only takes a value when Guardar
                ' returns nothing.
                If IsNothing(RespCotizacion) Then Mensaje = Errores
                If Mensaje <> "" Then
                    Errores = OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Pantalla, VO.Enums.Aseguradora.Banorte, CotizacionID, Mensaje, Obj.TipoPlan.ToString, True)
                Else
                    Try
                        ' The first policy's state and municipality fill both the policy columns
                        ' and the billing columns of this quote's Poliza row, with quotes doubled
                        ' inside the literals. A failure here is ignored, so the quote is still
                        ' stored.
                        generico.Instancia().Actualiza("Update Poliza Set Estado = '" & Replace(RespCotizacion.data.polizas(0).nombreEstado, "'", "''") & "', EstadoFac = '" & Replace(RespCotizacion.data.polizas(0).nombreEstado, "'", "''") & "', Delegacion = '" & Replace(RespCotizacion.data.polizas(0).nombreMunicipio, "'", "''") & "', DelegacionFac = '" & Replace(RespCotizacion.data.polizas(0).nombreMunicipio, "'", "''") & "' Where NoCotizacion = '" & Replace(CotizacionID, "'", "''") & "'", "AdmonConnectionString", False)
                    Catch ex As Exception
                    End Try
                    Dim NPoliza As String = RespCotizacion.data.polizas(0).numCotizacion
                    Dim PrimaTotalT As Decimal = RespCotizacion.data.polizas(0).resumenCotizacion.primaTotal
                    Dim PrimaNetaT As Decimal = RespCotizacion.data.polizas(0).resumenCotizacion.primaNeta
                    Dim RecargosT As Decimal = RespCotizacion.data.polizas(0).resumenCotizacion.montoRecargo
                    Dim DerechosT As Decimal = RespCotizacion.data.polizas(0).resumenCotizacion.montoDerecho
                    Dim GastoE As Decimal = 0
                    Dim IvaT As Decimal = RespCotizacion.data.polizas(0).resumenCotizacion.iva
                    Dim Pagos As New List(Of Banorte.obj.Pago)
                    ' The payments come from the pre-quote's options with the payment form id that
                    ' Guardar chose. The first match supplies the first and subsequent payments.
                    ' With no match, Pagos(0) throws and the Catch logs it.
                    Pagos = PreCot.data.polizas(0).opcionesPago.FindAll(Function(Opcion) Opcion.idFormaPago = RespCotizacion.data.polizas(0).idFormaPago)
                    Dim PrimaTotal As Decimal = Pagos(0).primaPrimerPago
                    Dim PrimaSub As Decimal = Pagos(0).primaPagoSubsecuente
                    CotizacionCal(NPoliza, CotizacionID, AseguradoraID, PrimaTotalT, PrimaTotal, PrimaSub, Obj.TipoPlan.ToString, Obj.FormaPago.ToString, Obj.SumaAsegurada.ToString, PrimaNetaT, RecargosT, DerechosT, GastoE, IvaT, 0, Obj.Vehiculo.Banorte.Clave, "", "", "")
                    AutoRecibo(NPoliza, CotizacionID, AseguradoraID, Obj.FechaInicio, PrimaTotal, PrimaSub, Obj.FormaPago)
                    For Each Item As Banorte.obj.Items In RespCotizacion.data.polizas(0).certificado.items
                        Dim ClaveCobertura As String = CStr(Item.indice)
                        Dim NombreCobertura As String = Item.nombreTipoCobertura
                        Dim SumAseg As Decimal = Item.montoSumaAsegurada
                        Dim SumAsegCobertura As String = Item.leyendaSumaAsegurada
                        Dim Deducible As Decimal = Item.montoDeducible
                        Dim DeducibleCobertura As String = Item.leyendaDeducible
                        Dim PrimaNeta As Decimal = Item.montoPrima
                        Dim PrimaNetaCobertura As String = PrimaNeta.ToString("c")
                        ' Only enabled items are stored, keyed by their index as text.
                        If Item.habilitada Then CoberturasCal(NPoliza, CotizacionID, AseguradoraID, ClaveCobertura, NombreCobertura, SumAseg, SumAsegCobertura, Deducible, DeducibleCobertura, PrimaNeta, PrimaNetaCobertura, 0, 0, 0, 0, 0, 0)
                    Next
                End If
            End If
        Catch ex As Exception
            Errores = OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Log, VO.Enums.Aseguradora.Banorte, CotizacionID, ex.Message, "", True)
        End Try
        Return Errores
    End Function

End Class
