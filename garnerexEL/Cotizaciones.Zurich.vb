' Quotes a car policy with Zurich: ObjZuch turns the policy object into a request, the quotation
' web service prices it, and both messages are saved as XML. Only the package whose name matches
' the requested plan is kept. For that package, each payment form's amounts go to CotizacionCal
' and each coverage goes to CoberturasCal. Respuesta stays empty on success and otherwise holds
' the text that OnErrorX returns; the client is closed in every case.
Imports System.Net
Imports System.Web
Imports System.Web.UI
Imports System.Web.Services
Imports System.ServiceModel
Imports System.Security.Cryptography
Imports garnerex.EL.wsibs
Imports garnerex.EL.wsGnp
Imports garnerex.EL.BANORTE
Imports garnerex.EL.wsAxa
Imports garnerex.EL.zCotiza
Imports garnerex.VO
Imports wsigs4
Imports System.Web.Script.Serialization

Partial Public Class Cotizaciones
    Inherits System.Web.UI.Page
#Region "Zurich"
    'Zurich
    Public Function CotizaZurich(ByVal CotizacionID As String, ByVal AseguradoraID As Integer,
                                 ByVal Obj As VO.PolizaVO) As String
        Dim WS As zCotiza.WSCotizacionAutosTypeClient
        ' The binding is built from the configured Zurich quotation endpoint with the TimeMaxCot
        ' limit, and the address comes from the same endpoint.
        WS = New zCotiza.WSCotizacionAutosTypeClient(Funciones.Bindings(Obj.Config.Zurich.EndPointCot, TimeMaxCot),
                                                Funciones.EndPoint(Obj.Config.Zurich.EndPointCot))
        Dim Respuesta As String = ""
        Try
            Dim _Obj As New ObjZuch
            Dim Cot = _Obj.CotizacionZurich(Obj)
            Dim CotR
            Dim Rf As String
            Try
                ' The "Inicio" and "Fin" entries around the call mark when the web service request
                ' starts and ends for this quotation.
                OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.ErrorWS, Enums.Aseguradora.Zurich, CotizacionID, "Inicio")
                CotR = WS.getWSCotizacionAutos(Cot)
                OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.ErrorWS, Enums.Aseguradora.Zurich, CotizacionID, "Fin")
                Rf = CotR.mensaje
            Catch ex As Exception
                Respuesta = OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.Errores, Enums.Aseguradora.Zurich, CotizacionID, ex.Message)
            End Try

            ' The request file is written even when the call failed, the response file only when
            ' a response came back; both are named by the policy code.
            Dim z01 = New Serializar
            z01.GenXML(Cot, "CotizacionZurichReq-" & Obj.Code)
            Dim z02 = New Serializar
            If CotR IsNot Nothing Then z02.GenXML(CotR, "CotizacionZurichRes-" & Obj.Code)

            ' If the call threw, Rf is still Nothing, and VB compares Nothing as equal to "". Flow
            ' then falls to the ElseIf, which does nothing because CotR is Nothing, so the earlier
            ' error text in Respuesta is kept.
            If Rf <> "" Then
                Respuesta = OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.Error, Enums.Aseguradora.Zurich, CotizacionID, Rf, Obj.TipoPlan.ToString())
            ElseIf CotR IsNot Nothing Then
                Dim K As String = CotR.folio_cotizacion
                For i As Integer = 0 To CotR.PAQUETE.Length - 1
                    ' A package id that is not numeric throws here and is reported by the outer
                    ' Catch.
                    Dim Paquete As Integer = CInt(CStr(CotR.PAQUETE(i).id_paquete))
                    Dim Pa = _Obj.PaqueteN(Paquete)
                    ' Plan 3 has no package name of its own: "Amplia" is renamed to "3" so it
                    ' equals TipoPlan.ToString() and passes the next test.
                    If Obj.TipoPlan = 3 And Pa = "Amplia" Then Pa = Obj.TipoPlan.ToString()
                    If Pa = Obj.TipoPlan.ToString() Then
                        For cc = 0 To CotR.PAQUETE(i).FORMA_PAGO.Length - 1
                            Dim FPago As String = CotR.PAQUETE(i).FORMA_PAGO(cc).id_forma_pago
                            ' Payment forms with an empty id are skipped.
                            If FPago <> "" Then
                                FPago = _Obj.FPagoN(FPago)
                                Dim PT As Decimal = CotR.PAQUETE(i).FORMA_PAGO(cc).prima_total
                                Dim PI As Decimal = CotR.PAQUETE(i).FORMA_PAGO(cc).pago_inicial
                                Dim PS As Decimal = CotR.PAQUETE(i).FORMA_PAGO(cc).pago_subsecuente
                                Dim PN As Decimal = CotR.PAQUETE(i).FORMA_PAGO(cc).prima_neta
                                Dim Recargos As Decimal = CotR.PAQUETE(i).FORMA_PAGO(cc).recargos
                                Dim D As Decimal = CotR.PAQUETE(i).FORMA_PAGO(cc).derechos
                                Dim DD As Decimal = 0
                                Dim Im_ As Decimal = CotR.PAQUETE(i).FORMA_PAGO(cc).iva
                                ' The folio and key K are shared by all payment forms. The last
                                ' key is the first letter of the package plus the first letter of
                                ' the payment form, so under plan 3 it starts with "3".
                                CotizacionCal(K, CotizacionID, AseguradoraID, PT, PI, PS, Pa, FPago,
                                              Obj.SumaAsegurada.ToString(), PN, Recargos, D, DD, Im_, 0,
                                              Obj.Vehiculo.Zurich.Clave, Left(Pa, 1) & Left(FPago, 1), "", "")
                            End If
                        Next
                        For i2 = 0 To CotR.PAQUETE(i).COBERTURA.Length - 1
                            Dim IdC As Integer = CotR.PAQUETE(i).COBERTURA(i2).id_cobertura
                            ' Coverages with id 0 are skipped.
                            If IdC <> 0 Then
                                Dim D_ As String = CotR.PAQUETE(i).COBERTURA(i2).descripcion_cobertura
                                Dim SA As String = CDec(CotR.PAQUETE(i).COBERTURA(i2).monto_asegurado)
                                ' The amounts are kept as strings and formatted as currency in the
                                ' current culture.
                                If IsNumeric(SA) Then SA = CDec(SA).ToString("c")
                                Dim D As String = CDec(CotR.PAQUETE(i).COBERTURA(i2).porcentaje_deducible)
                                ' The deductible comes as a whole percentage: 5 becomes 0.05 and
                                ' then "5%".
                                If IsNumeric(D) Then D = CDec(D / 100).ToString("0%")
                                Dim P As String = CDec(CotR.PAQUETE(i).COBERTURA(i2).prima)
                                If IsNumeric(P) Then P = CDec(P).ToString("c")
                                ' Coverages are keyed by the folio plus the package's first
                                ' letter, not by the payment form.
                                CoberturasCal(K & Left(Pa, 1), CotizacionID, AseguradoraID, IdC, D_, 0,
                                              SA,
                                              0, D, 0, P, 0, 0, 0, 0, 0, 0)
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
            Respuesta = OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.Errores, Enums.Aseguradora.Zurich, CotizacionID, ex.Message)
        Finally
            ' The client is closed in Finally, so a failed call or a parsing error still releases
            ' it.
            CierraCliente(WS)
        End Try

        Return Respuesta
    End Function
#End Region
End Class
