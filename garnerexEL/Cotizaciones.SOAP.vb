' Requests car-insurance quotes from two insurers' SOAP services and stores the results. Each
' function builds the request XML with a helper object, writes it to a file under
' Funciones._FileTar named after ObjPoliza.Code, sends it, and saves the response next to it. An
' error reply is logged through Funciones.OnErrorX, and its return value becomes the function's
' result. A successful reply is parsed into totals, which go to CotizacionCal, and coverages,
' which go to CoberturasCal one row at a time. The result is an empty string on success, and the
' client is closed in Finally on every path.
Imports Newtonsoft.Json
Imports System
Imports System.Data.SqlClient
Imports System.Web
Imports System.Linq
Imports System.Net
Imports System.Web.Script.Serialization
Imports System.Web.UI.WebControls
Imports System.Xml
Imports System.Xml.Linq
Imports System.Xml.Serialization
Imports garnerex.VO.Enums

Partial Public Class Cotizaciones
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Builds and sends a quote for the insurer's auto service. It returns an empty string when the
    ''' quote is stored, or the text from OnErrorX when the reply is an error or an exception is
    ''' thrown.
    ''' </summary>
    Function CotizaMapfre(ByVal CotizacionID As String, ByVal AseguradoraID As Integer, ByVal ObjPoliza As VO.PolizaVO) As String
        Dim ws As New mCotiza.CatalogosAutosSoapClient(Funciones.Bindings(ObjPoliza.Config.Mapfre.EndPoint, General.TimeMaxCot), Funciones.EndPoint(ObjPoliza.Config.Mapfre.EndPoint))
        Dim ERR As String = ""
        Dim Err2 As String = ""
        Dim ResRoot As XElement
        Dim ResRootDoc As XDocument = Nothing
        ' Only when SumaAsegurada equals 4 is the configured contract replaced by a fixed one for
        ' the plan type. Any other plan type keeps the configured contract. This must happen
        ' before the request is built, because the contract is also passed to CotizacionCal later.
        If ObjPoliza.SumaAsegurada = 4 Then
            Select Case ObjPoliza.TipoPlan
                Case VO.Enums.TipoPlan.Amplia
                    ObjPoliza.Config.Mapfre.contrato = "46992"
                Case VO.Enums.TipoPlan.Limitada
                    ObjPoliza.Config.Mapfre.contrato = "46993"
                Case VO.Enums.TipoPlan.RCPlus
                    ObjPoliza.Config.Mapfre.contrato = "46994"
                Case VO.Enums.TipoPlan.Básica
                    ObjPoliza.Config.Mapfre.contrato = "46995"
            End Select

        End If
        Try

            'Cotizando
            Dim MQ As New ObjMapfre
            Dim ReqRoot As XElement = MQ.CotizacionMapfre(ObjPoliza)
            ' The request is written to disk and read back, so the element sent is the one stored
            ' in the request file.
            ReqRoot.Save(Funciones._FileTar & "CotizacionMapfreReq-" & ObjPoliza.Code & ".xml")
            ReqRoot = XElement.Load(Funciones._FileTar & "CotizacionMapfreReq-" & ObjPoliza.Code & ".xml")
            If Err2 = "" Then
                ' The "Inicio" and "Fin" notices bracket the remote call in the log.
                Funciones.OnErrorX(VO.Enums.Evento.Integracion, VO.Enums.TipoMensaje.Aviso, VO.Enums.Aseguradora.Mapfre, CotizacionID, "Inicio", "", True)
                Dim Res = ws.WS_TW_ACotiza(Funciones.EliminarSaltosLinea(ReqRoot.ToString, " "), ObjPoliza.Config.Mapfre.Token)
                Funciones.OnErrorX(VO.Enums.Evento.Integracion, VO.Enums.TipoMensaje.Aviso, VO.Enums.Aseguradora.Mapfre, CotizacionID, "Fin", "", True)
                ResRootDoc = XDocument.Parse(Res.OuterXml)
                ResRootDoc.Save(Funciones._FileTar & "CotizacionMapfreResp-" & ObjPoliza.Code & ".xml")
                ' The reply counts as successful only if param/result holds exactly "true".
                ' Otherwise the text of param/error becomes the error. A missing result element
                ' makes .Value throw, which ends up in the Catch block.
                ResRoot = ResRootDoc.Root.<param>.<result>.FirstOrDefault
                If ResRoot.Value.ToString <> "true" Then
                    ResRoot = ResRootDoc.Root.<param>.<error>.FirstOrDefault
                    Err2 = ResRoot.Value.ToString
                End If
            End If
            If Err2 <> "" Then
                ERR = Funciones.OnErrorX(VO.Enums.Evento.Integracion, VO.Enums.TipoMensaje.AvisoUsuario, VO.Enums.Aseguradora.Mapfre, CotizacionID, Err2, ObjPoliza.TipoPlan.ToString, True)
            Else
                Dim ResData As XElement = ResRootDoc.Root.<data>.<cotizacion>.FirstOrDefault
                Dim Idcotiza As String = ResData.@NUM_POLIZA
                Dim Totales As XElement = ResRootDoc.Root.<data>.<cotizacion>.<Totales>.FirstOrDefault
                ' CDec converts using the current culture. A missing or non-numeric total throws
                ' and is reported as an exception instead of being stored as zero.
                Dim PrimaNeta As Decimal = CDec(Totales.<total_prima_neta>.Value.ToString())
                Dim Derechos As Decimal = CDec(Totales.<total_derechos>.Value.ToString())
                Dim Recargos As Decimal = CDec(Totales.<total_recargos>.Value.ToString())
                Dim Iva As Decimal = CDec(Totales.<total_iva>.Value.ToString())
                Dim PrimaTotal As Decimal = CDec(Totales.<prima_total>.Value.ToString())
                ' Only the first Recibo's Comision is used as the commission. If there are no
                ' Recibo elements, Item(0) throws.
                Dim Rec As List(Of String) = ResRootDoc.Descendants("Recibo").Select(Function(x) x.Element("Comision").Value).ToList()
                Dim Comision As Decimal = CDec(Rec.Item(0))
                Dim Comision1P As Decimal = 0
                Dim RfPago As XElement = ResRootDoc.Root.<data>.<cotizacion>.<FormaPago>.<Recibos>.FirstOrDefault
                Dim PrimaTotalPrimerRecibo As Decimal = CDec(RfPago.<PrimaTotalPrimerRecibo>.Value.ToString)
                ' The additional-receipt amount is read only when RecibosAdicionales is nonzero.
                ' For example, a reply with 0 additional receipts leaves it at 0, even if that
                ' element is absent.
                Dim RecibosAdicionales As Integer = CInt(RfPago.<RecibosAdicionales>.Value.ToString)
                Dim PrimaTotalXReciboAdicional As Decimal = 0
                If RecibosAdicionales <> 0 Then PrimaTotalXReciboAdicional = CDec(RfPago.<PrimaTotalXReciboAdicional>.Value.ToString)
                ''Cotizacion
                CotizacionCal(Idcotiza, CotizacionID, AseguradoraID, PrimaTotal, PrimaTotalPrimerRecibo, PrimaTotalXReciboAdicional, ObjPoliza.TipoPlan.ToString,
                              ObjPoliza.FormaPago.ToString, ObjPoliza.SumaAsegurada.ToString, PrimaNeta, Recargos, Derechos, Comision1P, Iva, Comision, ObjPoliza.Vehiculo.Mapfre.Clave, ObjPoliza.Config.Mapfre.contrato, "", "")
                ' The receipts of the payment form: the first and each additional one.
                AutoRecibo(Idcotiza, CotizacionID, AseguradoraID, ObjPoliza.FechaInicio, PrimaTotalPrimerRecibo, PrimaTotalXReciboAdicional, ObjPoliza.FormaPago)
                ' Every "coberturas" element anywhere in the response becomes one coverage row.
                ' Each field's text is formatted only if IsNumeric accepts it, and otherwise it is
                ' stored as received.
                Dim coberturas As List(Of XElement) = ResRootDoc.Root.Descendants("coberturas").ToList()
                For count As Integer = 0 To coberturas.Count - 1
                    Dim COD_COB As String = coberturas(count).Elements("COD_COB").FirstOrDefault()
                    Dim COBERTURA As String = coberturas(count).Elements("COBERTURA").FirstOrDefault()
                    Dim LIMMAXRESP As String = coberturas(count).Elements("LIMMAXRESP").FirstOrDefault()
                    ' The "c" format uses the current culture's currency symbol and decimals.
                    If IsNumeric(LIMMAXRESP) Then LIMMAXRESP = CDec(LIMMAXRESP).ToString("c")
                    Dim DEDUCIBLE As String = coberturas(count).Elements("DEDUCIBLE").FirstOrDefault()
                    ' Dividing by 100 lets the "0%" format show the insurer's figure as a whole
                    ' percentage. For example, "5" becomes 0.05 and shows as "5%". Fractions are
                    ' rounded to a whole number, and zero shows as "0%".
                    If IsNumeric(DEDUCIBLE) Then DEDUCIBLE = CDec(DEDUCIBLE / 100).ToString("0%")
                    Dim PRIMAS As String = coberturas(count).Elements("PRIMAS").FirstOrDefault()
                    If IsNumeric(PRIMAS) Then PRIMAS = CDec(PRIMAS).ToString("c")
                    ' Only the code, name, limit, deductible and premium are filled in. The
                    ' remaining numeric slots are passed as zero.
                    CoberturasCal(Idcotiza, CotizacionID, AseguradoraID, COD_COB, COBERTURA, 0, LIMMAXRESP, 0, DEDUCIBLE, 0, PRIMAS, 0, 0, 0, 0, 0, 0)
                Next
            End If
        Catch ex As Exception
            ' Any failure while building, sending or parsing is logged as an exception, and its
            ' text is returned.
            ERR = Funciones.OnErrorX(VO.Enums.Evento.Integracion, VO.Enums.TipoMensaje.Excepcion, VO.Enums.Aseguradora.Mapfre, CotizacionID, ex.Message, "", True)
        Finally
            ' Runs on success, on an error reply and on an exception, so the client is released on
            ' every path.
            CierraCliente(ws)
        End Try
        Return ERR
    End Function
    Function CotizaAxaEsp(ByVal CotizacionID As String, ByVal AseguradoraID As Integer, ByVal ObjPoliza As VO.PolizaVO) As String
        ' Uses BindingsS with a fixed 300 where the other insurer's call uses General.TimeMaxCot.
        Dim ws As New AxaCotiza.SolicitudPolizasWSFacadeClient(Funciones.BindingsS(ObjPoliza.Config.Axa.EndPoint, 300), Funciones.EndPoint(ObjPoliza.Config.Axa.EndPoint))
        Dim ERR As String = ""
        Dim ERRX As String = ""
        Try
            'Cotizando
            Dim MQ As New ObjAxaEsp
            Dim ReqRoot As XElement = MQ.CotizacionAxa(ObjPoliza, "")
            ReqRoot.Save(Funciones._FileTar & "CotizacionAxaReq-" & ObjPoliza.Code & ".xml")
            ReqRoot = XElement.Load(Funciones._FileTar & "CotizacionAxaReq-" & ObjPoliza.Code & ".xml")
            ' The credentials must be set before Open, because the channel reads them when it
            ' opens.
            ws.ClientCredentials.UserName.UserName = ObjPoliza.Config.Axa.User
            ws.ClientCredentials.UserName.Password = ObjPoliza.Config.Axa.Pass
            Funciones.OnErrorX(VO.Enums.Evento.Integracion, VO.Enums.TipoMensaje.Aviso, VO.Enums.Aseguradora.Axa, CotizacionID, "Inicio", "", True)

            ws.Open()
            ' The request is sent as one line, with line breaks replaced by spaces, the same way
            ' as in the other insurer's call.
            Dim Res = ws.createCotizacionExpress(Funciones.EliminarSaltosLinea(ReqRoot.ToString, " "))
            ws.Close()
            Funciones.OnErrorX(VO.Enums.Evento.Integracion, VO.Enums.TipoMensaje.Aviso, VO.Enums.Aseguradora.Axa, CotizacionID, "Fin", "", True)

            Dim ResRoot = XDocument.Parse(Res)
            ResRoot.Save(Funciones._FileTar & "CotizacionAxaResp-" & ObjPoliza.Code & ".xml")
            ' All Poliza/Errores/Error texts are joined with commas. For example, errors "A" and
            ' "B" give "A,B". With no Error elements the result is "", and that is treated as
            ' success.
            Dim ErrDes As String = ","
            Dim Err2 = ResRoot.Root.<Poliza>.<Errores>.<Error>.Select(Function(i) i.Value)
            ERRX = String.Join(ErrDes, Err2.ToArray)
            If ERRX <> "" Then
                ERR = Funciones.OnErrorX(VO.Enums.Evento.Integracion, VO.Enums.TipoMensaje.AvisoUsuario, VO.Enums.Aseguradora.Axa, CotizacionID, ERRX, ObjPoliza.TipoPlan.ToString, True)
            Else
                Dim GenData As XElement = ResRoot.Root.<Poliza>.<Generales>.FirstOrDefault()
                Dim Idcotiza As String = GenData.<Numero-Poliza>.Value
                Dim Totales As XElement = ResRoot.Root.<Poliza>.<CondicionesEmision>.<Importes-Recibos>.<DetalleImporte>.FirstOrDefault
                Dim PrimaNeta As Decimal = CDec(Totales.<PrimaNeta>.Value.ToString())
                Dim Derechos As Decimal = CDec(Totales.<Derechos>.Value.ToString())
                Dim Recargos As Decimal = CDec(Totales.<Recargos>.Value.ToString())
                Dim Iva As Decimal = CDec(Totales.<Impuesto>.Value.ToString())
                Dim PrimaTotal As Decimal = CDec(Totales.<PrimaTotal>.Value.ToString())
                ' CesionComision is passed in the position where the other insurer's call passes
                ' the receipt commission.
                Dim ComSinIva As Decimal = CDec(Totales.<CesionComision>.Value.ToString())
                Dim Comision As Decimal = 0
                Dim Comision1P As Decimal = PrimaTotal
                Dim RecibosAdicionales As Integer = 0
                Dim primasTotalesExcesoAdicional As Decimal = 0

                ' The first-receipt position gets the full PrimaTotal and the additional-receipt
                ' position gets 0. No AutoRecibo call follows, and the contract is left empty.
                CotizacionCal(Idcotiza, CotizacionID, AseguradoraID, PrimaTotal, Comision1P, primasTotalesExcesoAdicional, ObjPoliza.TipoPlan.ToString(),
                              ObjPoliza.FormaPago.ToString, ObjPoliza.SumaAsegurada.ToString, PrimaNeta, Recargos, Derechos, Comision, Iva, ComSinIva, ObjPoliza.Vehiculo.Axa.Clave, "", "", "")
                Dim Coberturas As List(Of XElement) = ResRoot.Root.Descendants("Cobertura").ToList()
                For count As Integer = 0 To Coberturas.Count - 1
                    ' This reply is not read for a coverage code, so each row is stored with an
                    ' empty code.
                    Dim CODcob As String = ""
                    Dim COBERTURA As String = Coberturas(count).Elements("Nombre").FirstOrDefault()
                    Dim SumaAsegurada As String = Coberturas(count).Elements("SumaAsegurada").FirstOrDefault()
                    If IsNumeric(SumaAsegurada) Then SumaAsegurada = CDec(SumaAsegurada).ToString("c")
                    Dim DEDUCIBLE As String = Coberturas(count).Elements("Deducible").FirstOrDefault()
                    ' Converts the deductible to a percentage the same way as in the other
                    ' insurer's call, so "10" becomes 0.10 and shows as "10%".
                    If IsNumeric(DEDUCIBLE) Then DEDUCIBLE = CDec(DEDUCIBLE / 100).ToString("0%")
                    Dim PrimaNetas As String = Coberturas(count).Elements("PrimaNeta").FirstOrDefault()
                    If IsNumeric(PrimaNetas) Then PrimaNetas = CDec(PrimaNetas).ToString("c")

                    CoberturasCal(Idcotiza, CotizacionID, AseguradoraID, CODcob, COBERTURA, 0, SumaAsegurada, 0, DEDUCIBLE, 0, PrimaNetas, 0, 0, 0, 0, 0, 0)
                Next
            End If
        Catch ex As Exception
            ERR = Funciones.OnErrorX(VO.Enums.Evento.Integracion, VO.Enums.TipoMensaje.Excepcion, VO.Enums.Aseguradora.Axa, CotizacionID, ex.Message, "", True)
        Finally
            CierraCliente(ws)
        End Try
        Return ERR
    End Function
End Class
