' Quotes one policy with the Aba or Gnp web services and stores the reply. Each method builds the
' request XML, saves it to disk, and logs a start and an end mark around the remote call. It then
' saves the reply and either reports the insurer's error text or reads the totals. Totals go to
' CotizacionCal first and then coverages to CoberturasCal, all keyed by the insurer's quote number
' together with CotizacionID; only the Aba path also stores payment receipts through RecibosCal.
' Each method returns "" on success, otherwise the text OnErrorX gives back.
Imports garnerex.EL.aCotiza
Imports System
Imports System.Net
Imports System.Net.Dns
Imports System.Net.Sockets
Imports System.Net.WebRequestMethods
Imports System.Xml
Imports System.Data.SqlClient
Imports System.Xml.Linq
Imports System.Linq
Imports garnerex.VO
Imports garnerex.VO.Enums
Imports System.Security.Cryptography
Imports System.ServiceModel
Imports Newtonsoft.Json
Imports System.Web
Imports System.Web.Script.Serialization
Partial Public Class Cotizaciones
    Inherits System.Web.UI.Page

#Region "Aba"

    Function CotizaAba(CotizacionID As String, AseguradoraID As Integer, ByVal ObjPoliza As PolizaVO) As String
        ' The client is built from the configured Aba quoting endpoint and General.TimeMaxCot. It
        ' is created outside the Try so that CierraCliente can close it once the Try has finished,
        ' whatever the outcome.
        Dim pAseguradora = New ACCotizacionClient(Funciones.Bindings(ObjPoliza.Config.Aba.EndPointCot, General.TimeMaxCot), Funciones.EndPoint(ObjPoliza.Config.Aba.EndPointCot))

        Dim TError As String = ""
        Try
            Dim aba = New ObjAba
            Dim oCot = aba.CotizacionAba(ObjPoliza)
            ' The request is saved as CotizacionAbaReq-<Code>.xml and the reply as
            ' CotizacionAbaRes-<Code>.xml in the same folder, so a later quote with the same Code
            ' overwrites both files.
            oCot.Save(Funciones._FileTar & "CotizacionAbaReq-" & ObjPoliza.Code & ".xml")
            Dim cadenaXML As String
            Dim xmlResultado As XDocument
            Dim msgError As String
            Try
                Funciones.OnErrorX(Evento.Cotizar, TipoMensaje.Técnico, Aseguradora.Aba, CotizacionID, "Inicio", "", True)
                ' The token from aba.TokenC is sent with the request text; the reply comes back as
                ' an XML string.
                cadenaXML = pAseguradora.CotizaAuto(aba.TokenC(ObjPoliza), oCot.ToString)
                Funciones.OnErrorX(Evento.Cotizar, TipoMensaje.Técnico, Aseguradora.Aba, CotizacionID, "Fin", "", True)
                xmlResultado = XDocument.Parse(cadenaXML)
                xmlResultado.Save(Funciones._FileTar & "CotizacionAbaRes-" & ObjPoliza.Code & ".xml")
            Catch ex As FaultException(Of [Error])
                Dim oFault As FaultException(Of [Error]) = ex
                msgError = oFault.Message
            End Try
            ' msgError stays Nothing when no fault occurred, and Visual Basic treats Nothing as
            ' equal to "", so a normal reply takes this branch.
            If msgError = "" Then

                ' A missing element leaves FirstOrDefault as Nothing, and reading its Value then
                ' throws; the outer handler reports that as a system error. The strings are turned
                ' into Decimal by implicit conversion.
                Dim idc As XElement = xmlResultado.Root.Elements().FirstOrDefault(Function(x) x.Name = "COTID")
                Dim cotid As String = idc.Value.ToString
                Dim propieadadtotal As XElement = xmlResultado.Root.Elements().FirstOrDefault(Function(x) x.Name = "PTOTAL")
                Dim PrimaTotal As Decimal = propieadadtotal.Value.ToString
                Dim propieadadRec As XElement = xmlResultado.Root.Elements().FirstOrDefault(Function(x) x.Name = "REC")
                Dim Recargo As Decimal = propieadadRec.Value.ToString
                Dim propieadadIva As XElement = xmlResultado.Root.Elements().FirstOrDefault(Function(x) x.Name = "IVA")
                Dim IVA As Decimal = propieadadIva.Value.ToString
                Dim propieadadPneta As XElement = xmlResultado.Root.Elements().FirstOrDefault(Function(x) x.Name = "PNETA")
                Dim Primaneta As Decimal = propieadadPneta.Value.ToString
                ' Derechos, descuento, bonificación and, further down, COTINCID and VERINCID are
                ' all read from the first INCISO only.
                Dim propieadadIncisos = xmlResultado.Root.Elements("INCISOS").Elements("INCISO").FirstOrDefault
                Dim Derechos As Decimal = propieadadIncisos.<DER>.Value.ToString
                Dim Descuento As Decimal = propieadadIncisos.<DES>.Value.ToString
                Dim IngresoXBonificacion As Decimal = propieadadIncisos.<BON>.Value.ToString
                ' One PTOTAL is collected per RECIBO in document order. With four receipts,
                ' element 0 is the first payment and element 1 is the amount of a later one.
                Dim Resultados = (From x In xmlResultado.Root.Descendants("RECIBO") Select x.Element("PTOTAL").Value).ToList()
                Dim PrimerPago As Decimal = Resultados(0)
                ' If evaluates only the chosen branch, so a single-payment (Contado) reply with
                ' just one RECIBO never touches Resultados(1).
                Dim PagoSubsecuentes As Decimal = If(ObjPoliza.FormaPago = FormaPago.Contado, 0, Resultados(1))
                Dim propieadadVerid As XElement = xmlResultado.Root.Elements().FirstOrDefault(Function(x) x.Name = "VERID")
                Dim Verid As String = propieadadVerid.Value.ToString
                Dim propieadadCotincid = xmlResultado.Root.Elements("INCISOS").Elements("INCISO").Elements("COTINCID").FirstOrDefault()
                Dim Cotincid As String = propieadadCotincid.Value.ToString
                Dim propieadadVerincid = xmlResultado.Root.Elements("INCISOS").Elements("INCISO").Elements("VERINCID").FirstOrDefault()
                Dim Verincid As String = propieadadVerincid.Value.ToString
                ' The quote header must be stored before its coverages and receipts, which are
                ' saved below under the same cotid and CotizacionID.
                CotizacionCal(cotid, CotizacionID, AseguradoraID, PrimaTotal, PrimerPago, PagoSubsecuentes, ObjPoliza.TipoPlan.ToString, ObjPoliza.FormaPago.ToString, ObjPoliza.SumaAsegurada.ToString, Primaneta, Recargo, Derechos, Descuento, IVA, IngresoXBonificacion, ObjPoliza.Vehiculo.Aba.Clave, Verid, Cotincid, Verincid)
                For Each oCobertura In xmlResultado.Root.Descendants("COB").ToList
                    ' Only coverages with SEL equal to 1 are stored; the others in the reply are
                    ' skipped.
                    Dim insert As Integer = oCobertura.Elements("SEL").FirstOrDefault
                    If insert = 1 Then
                        Dim CoberturaID As String = oCobertura.Elements("COBID").FirstOrDefault
                        Dim Desc As String = oCobertura.Elements("DESC").FirstOrDefault
                        Dim Sumaasegd As Decimal = oCobertura.Elements("SUMAASEG").FirstOrDefault
                        Dim SumaDescrito As String = oCobertura.Elements("SADESC").FirstOrDefault
                        Dim Deducible As Decimal = oCobertura.Elements("DPCT").FirstOrDefault
                        Dim DeducibleDescrito As String = oCobertura.Elements("DEDESC").FirstOrDefault
                        Dim PrimaNetaCob As Decimal = oCobertura.Elements("PNETA").FirstOrDefault
                        Dim IvaCob As Decimal = oCobertura.Elements("IVA").FirstOrDefault
                        Dim Prima As Decimal = oCobertura.Elements("PTOTAL").FirstOrDefault
                        Dim Recargocob As Decimal = oCobertura.Elements("RECMTO").FirstOrDefault
                        Dim Derecho As Decimal = oCobertura.Elements("DER").FirstOrDefault
                        Dim DTOMTO As Decimal = oCobertura.Elements("DTOMTO").FirstOrDefault
                        Dim IngresoxBonificacionMto As Decimal = oCobertura.Elements("BONMTO").FirstOrDefault
                        ' The currency text uses the current culture's "c" format.
                        Dim PrimaNetaDescrita As String = PrimaNetaCob.ToString("c")
                        CoberturasCal(cotid, CotizacionID, AseguradoraID, CoberturaID, Desc, Sumaasegd, SumaDescrito, Deducible, DeducibleDescrito, PrimaNetaCob, PrimaNetaDescrita, IvaCob, Prima, Recargocob, Derecho, DTOMTO, IngresoxBonificacionMto)
                    End If
                Next
                ' Every RECIBO is stored as a receipt row, passing its amounts as the reply's
                ' strings; ingreso and the last argument are always 0.
                For Each oPagos In xmlResultado.Root.Descendants("RECIBO").ToList()
                    Dim IniVig As String = oPagos.Elements("INIVIG").FirstOrDefault
                    Dim FinVig As String = oPagos.Elements("FINVIG").FirstOrDefault
                    Dim PrimaNetaRec As String = oPagos.Elements("PNETA").FirstOrDefault
                    Dim DerechosRec As String = oPagos.Elements("DER").FirstOrDefault
                    Dim RecargoRec As String = oPagos.Elements("REC").FirstOrDefault
                    Dim IvaRec As String = oPagos.Elements("IVA").FirstOrDefault
                    Dim Prima As String = oPagos.Elements("PTOTAL").FirstOrDefault
                    Dim Ingreso As String = 0
                    RecibosCal(cotid, CotizacionID, AseguradoraID, IniVig, FinVig, PrimaNetaRec, IvaRec, RecargoRec, DerechosRec, Prima, Ingreso, 0)
                Next
            Else
                TError = Funciones.OnErrorX(Evento.Cotizar, TipoMensaje.Notificación, Aseguradora.Aba, CotizacionID, msgError, ObjPoliza.TipoPlan.ToString, True)
            End If
        Catch ex As Exception
            TError = Funciones.OnErrorX(Evento.Cotizar, TipoMensaje.Sistema, Aseguradora.Aba, CotizacionID, ex.Message, "", True)
        End Try
        ' Because the outer Catch takes every Exception, this close is reached on success, on an
        ' insurer fault and on a system error alike.
        CierraCliente(pAseguradora)
        CotizaAba = TError
    End Function

#End Region

#Region "Gnp"

    Function CotizaGnp(CotizacionID As String, AseguradoraID As Integer, ByVal ObjPoliza As PolizaVO) As String
        ' The client is built the same way as in CotizaAba, but from the Gnp endpoint
        ' configuration.
        Dim pAseguradora = New gCotiza.CotizadorGNPSoapClient(Funciones.Bindings(ObjPoliza.Config.Gnp.EndPointCot, General.TimeMaxCot), Funciones.EndPoint(ObjPoliza.Config.Gnp.EndPointCot))

        Dim TError As String = ""
        Try
            Dim gnp = New ObjGnp
            Dim oCot = gnp.CotizacionGnp(ObjPoliza)
            oCot.Save(Funciones._FileTar & "CotizacionGnpReq-" & ObjPoliza.Code & ".xml")

            Dim cadenaXML As System.Xml.XmlNode
            Dim resultado As String
            Dim xmlResultado As XDocument
            Dim msgError As String
            Dim msgError1 As XElement
            Try
                Funciones.OnErrorX(Evento.Cotizar, TipoMensaje.Técnico, Aseguradora.Gnp, CotizacionID, "Inicio", "", True)
                ' Cotizar returns an XmlNode; its OuterXml is parsed again below as an XDocument,
                ' so the node's name and the document's root are the same element.
                cadenaXML = pAseguradora.Cotizar(oCot.ToString)
                Funciones.OnErrorX(Evento.Cotizar, TipoMensaje.Técnico, Aseguradora.Gnp, CotizacionID, "Fin", "", True)
                resultado = cadenaXML.OuterXml
            Catch
                Throw
            End Try

            ' Any failure in the call above is rethrown, so the outer handler reports its own
            ' message as a system error and this Parse is not reached.
            xmlResultado = XDocument.Parse(resultado)
            xmlResultado.Save(Funciones._FileTar & "CotizacionGnpRes-" & ObjPoliza.Code & ".xml")
            ' An error reply is recognised by its root being named Errores. The description is
            ' searched first as a direct Error child and then one Errores level deeper. If neither
            ' exists, reading Value throws and the failure is reported as a system error.
            If cadenaXML.Name = "Errores" Then
                msgError1 = xmlResultado.Root.Elements("Error").Elements("Descripcion").FirstOrDefault
                If msgError1 Is Nothing Then
                    msgError1 = xmlResultado.Root.Elements("Errores").Elements("Error").Elements("Descripcion").FirstOrDefault
                End If
                msgError = msgError1.Value.ToString
            End If
            ' msgError is Nothing unless an error reply set it, and Nothing compares equal to "",
            ' so a normal reply falls to the Else branch.
            If msgError <> "" Then
                TError = Funciones.OnErrorX(Evento.Cotizar, TipoMensaje.Notificación, Aseguradora.Gnp, CotizacionID, msgError, ObjPoliza.TipoPlan.ToString, True)
            Else
                'FOLIO CAMBIO DE ERRORES
                'Se agregara linea de código con filtro en la creación de la cotización de GNP
                'para que no tome en cuenta el paquete 3 BÁSICO, ya que se genera una cotización
                'doble, la que se quedará en pantalla es la cobertura completa (paquete 2).
                If ObjPoliza.TipoPlan <> TipoPlan.Basico Then
                    ' When the plan is Basico, nothing is stored at all and the method still
                    ' returns "".
                    Dim CotizacionID1 = xmlResultado.Root.Elements("General").Elements("Cotizacion").FirstOrDefault
                    Dim cotizacionUnica As String = CotizacionID1.Value.ToString
                    ' All totals come from the first Totales under Paquetes/TotalesPaquetes.
                    Dim propiedadTotales = xmlResultado.Root.Elements("Paquetes").Elements("TotalesPaquetes").Elements("Totales").FirstOrDefault
                    Dim PrimaTotal As Decimal = propiedadTotales.<TotalPagar>.Value.ToString
                    Dim PrimerPago As Decimal = propiedadTotales.<PrimerPago>.Value.ToString
                    Dim PagosSubsecuentes As Decimal = If(ObjPoliza.FormaPago = FormaPago.Contado, 0, propiedadTotales.<PagosSubsecuentes>.Value.ToString)
                    Dim PrimaNetaP As Decimal = propiedadTotales.<PrimaNeta>.Value.ToString
                    Dim Recargos As Decimal = propiedadTotales.<RecargoPagoFracc>.Value.ToString
                    Dim Derechos As Decimal = propiedadTotales.<DerechoPoliza>.Value.ToString
                    Dim aPlicaDescuento As Decimal = propiedadTotales.<Descuentos>.Value.ToString
                    Dim IVAP As Decimal = propiedadTotales.<IVA>.Value.ToString

                    ' Gnp supplies no bonificación or version identifiers, so 0 and empty strings
                    ' are stored for them.
                    CotizacionCal(cotizacionUnica, CotizacionID, AseguradoraID, PrimaTotal, PrimerPago, PagosSubsecuentes, ObjPoliza.TipoPlan.ToString, ObjPoliza.FormaPago.ToString, ObjPoliza.SumaAsegurada.ToString, PrimaNetaP, Recargos, Derechos, aPlicaDescuento, IVAP, 0, ObjPoliza.Vehiculo.Gnp.Clave, "", "", "")

                    ' Descendants walks the whole reply, so a Cobertura anywhere in it is stored.
                    ' Item stays "", so no coverage key is saved.
                    For Each oCobertura In xmlResultado.Root.Descendants("Cobertura").ToList
                        Dim Item As String = ""
                        Dim Desc As String = oCobertura.Elements("Nombre").FirstOrDefault
                        Dim Sumaasegd As String = oCobertura.Elements("Suma_Asegurada").FirstOrDefault
                        ' strSA keeps the raw sum insured, because Sumaasegd is replaced by its
                        ' currency text on the next lines and the deductible ratio needs the
                        ' number.
                        Dim strSA As String = Sumaasegd
                        If IsNumeric(Sumaasegd) Then
                            Sumaasegd = CType(Sumaasegd, Decimal).ToString("c")
                        End If
                        Dim Deducible As String = oCobertura.Elements("Deducible").FirstOrDefault
                        Dim strD As String = Deducible
                        If IsNumeric(strD) Then
                            If IsNumeric(strSA) Then
                                If CType(strSA, Double) <> 0 Then
                                    ' A deductible amount becomes a percentage of the sum insured.
                                    ' For example, 5000 on 100000 gives 5, which is then shown as
                                    ' "5%". When the sum insured is zero or not numeric, the raw
                                    ' value is left as it is.
                                    Deducible = CType(strD, Double) * 100 / CType(strSA, Double)
                                End If
                            End If
                        Else
                            ' A text deductible keeps its text for display, while strD becomes 0
                            ' so that the Decimal conversion passed to CoberturasCal does not
                            ' fail.
                            strD = 0
                        End If
                        If IsNumeric(Deducible) Then
                            ' Dividing by 100 and then formatting with "0%" (which multiplies by
                            ' 100) turns 5 into "5%".
                            Deducible = CType(Deducible / 100, Decimal).ToString("0%")
                        End If
                        Dim prima As String = oCobertura.Elements("Prima").FirstOrDefault
                        If IsNumeric(prima) Then
                            prima = CType(prima, Decimal).ToString("c")
                        End If
                        ' The numeric deductible stored is strD, the raw amount, while the
                        ' percentage goes only into the text field; premium and tax amounts are
                        ' stored as 0, with the premium kept only as text.
                        CoberturasCal(cotizacionUnica, CotizacionID, AseguradoraID, Item, Desc, 0, Sumaasegd, CType(strD, Decimal), Deducible, 0, prima, 0, 0, 0, 0, 0, 0)
                    Next
                End If
            End If
        Catch ex As Exception
            TError = Funciones.OnErrorX(Evento.Cotizar, TipoMensaje.Sistema, Aseguradora.Gnp, CotizacionID, ex.Message, "", True)
        End Try
        CierraCliente(pAseguradora)
        CotizaGnp = TError
    End Function

    ''' <summary>
    ''' Quotes the policy with GNP's preferred line (General.Gnpv 2): ObjGnpPref builds the COTIZACION
    ''' request, Gnp.Cotizador sends it, and the first PAQUETE of the reply is stored with its
    ''' coverages under the reply's NUM_COTIZACION, the number EmisionPrefGnp sends back. Returns "" on
    ''' success, otherwise the OnErrorX text.
    ''' </summary>
    Function CotizaGnpPref(CotizacionID As String, AseguradoraID As Integer, ByVal ObjPoliza As PolizaVO) As String
        Dim TError As String = ""
        Try
            ' This request is saved under the same CotizacionGnpReq/Res file names as CotizaGnp,
            ' so both paths overwrite each other's files for the same Code.
            Dim oCot As XElement = New ObjGnpPref().CotizacionPrefGnp(ObjPoliza)
            oCot.Save(Funciones._FileTar & "CotizacionGnpReq-" & ObjPoliza.Code & ".xml")

            Dim msgError As String = ""
            Funciones.OnErrorX(Evento.Cotizar, TipoMensaje.Técnico, Aseguradora.Gnp, CotizacionID, "Inicio", "", True)
            ' Line breaks in the request are replaced by spaces before sending. msgError starts
            ' empty, and the reply is parsed only while it stays empty after the call.
            Dim resultado As String = Gnp.Cotizador.Instancia.GetCotizar(CotizacionID, Funciones.EliminarSaltosLinea(oCot.ToString, " "), msgError)
            Funciones.OnErrorX(Evento.Cotizar, TipoMensaje.Técnico, Aseguradora.Gnp, CotizacionID, "Fin", "", True)
            If msgError = "" Then
                ' The reply is parsed and saved only when the call reported no error, so a failed
                ' call leaves no response file.
                Dim xmlResultado As XDocument = XDocument.Parse(resultado)
                xmlResultado.Save(Funciones._FileTar & "CotizacionGnpRes-" & ObjPoliza.Code & ".xml")
                ' A rejected quote answers ERRORES/ERROR with its DESC_ERROR.
                Dim oError As XElement = xmlResultado.Root.Elements("ERRORES").Elements("ERROR").Elements("DESC_ERROR").FirstOrDefault
                ' When no DESC_ERROR exists, msgError stays "" and the reply is treated as a
                ' quote.
                If oError IsNot Nothing Then msgError = oError.Value
            End If
            If msgError <> "" Then
                TError = Funciones.OnErrorX(Evento.Cotizar, TipoMensaje.Notificación, Aseguradora.Gnp, CotizacionID, msgError, ObjPoliza.TipoPlan.ToString, True)
            Else
                ' The reply is parsed again as an XElement, so SOLICITUD and PAQUETES are read as
                ' children of the root.
                Dim xmlRes As XElement = XElement.Parse(resultado)
                Dim NumCotizacion As String = xmlRes.<SOLICITUD>.<NUM_COTIZACION>.Value
                ' Only the first PAQUETE is stored. If there is none, reading its values throws
                ' and the failure is reported as a system error.
                Dim oPaquete As XElement = xmlRes.<PAQUETES>.<PAQUETE>.FirstOrDefault
                Dim PrimaTotal As Decimal = oPaquete.<PRIMA_TOTAL>.Value
                Dim PrimerPago As Decimal = oPaquete.<PRIMER_RECIBO>.Value
                ' A single payment stores zero for later payments, as CotizaGnp does.
                Dim PagosSubsecuentes As Decimal = If(ObjPoliza.FormaPago = FormaPago.Contado, 0, CDec(oPaquete.<RECIBO_SUBSECUENTE>.Value))
                ' The package's string values are converted implicitly to Decimal for net premium,
                ' surcharge, fees and IVA; discount and bonificación are passed as 0.
                CotizacionCal(NumCotizacion, CotizacionID, AseguradoraID, PrimaTotal, PrimerPago, PagosSubsecuentes, ObjPoliza.TipoPlan.ToString, ObjPoliza.FormaPago.ToString, ObjPoliza.SumaAsegurada.ToString,
                              oPaquete.<PRIMA_NETA>.Value, oPaquete.<RECARGO_FRACC>.Value, oPaquete.<DERECHO_POLIZA>.Value, 0, oPaquete.<IMP_IVA>.Value, 0, ObjPoliza.Vehiculo.Gnp.Clave, "", "", "")

                For Each oCobertura In oPaquete.<COBERTURAS>.<COBERTURA>
                    Dim strSA As String = oCobertura.<SUMA_ASEGURADA>.Value
                    Dim strD As String = oCobertura.<DEDUCIBLE>.Value
                    ' Unlike CotizaGnp, the deductible is not divided by the sum insured, because
                    ' it already arrives as a percentage.
                    Dim SumaA As String = If(IsNumeric(strSA), CDec(strSA).ToString("c"), strSA)
                    ' The deductible travels as a percentage, so 5 is shown as "5%".
                    Dim Ded As String = If(IsNumeric(strD), CDec(strD / 100).ToString("0%"), strD)
                    Dim prima As String = oCobertura.<PRIMA>.Value
                    If IsNumeric(prima) Then prima = CDec(prima).ToString("c")
                    ' The coverage key and description are taken directly from the reply, and
                    ' non-numeric sums or deductibles are stored as 0.
                    CoberturasCal(NumCotizacion, CotizacionID, AseguradoraID, oCobertura.<CVE_COBERTURA>.Value, oCobertura.<DESC_COBERTURA>.Value, If(IsNumeric(strSA), CDec(strSA), 0), SumaA, If(IsNumeric(strD), CDec(strD), 0), Ded, 0, prima, 0, 0, 0, 0, 0, 0)
                Next
            End If
        Catch ex As Exception
            TError = Funciones.OnErrorX(Evento.Cotizar, TipoMensaje.Sistema, Aseguradora.Gnp, CotizacionID, ex.Message, "", True)
        End Try
        Return TError
    End Function

#End Region

End Class
