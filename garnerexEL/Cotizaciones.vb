' Requests car-insurance quotes from two insurers' SOAP services and stores the premiums,
' coverages and payment receipts they return. Each method builds the request from a PolizaVO and
' writes copies of the request and the response to disk. It brackets the remote call with "Inicio"
' and "Fin" entries through OnErrorX, then saves through CotizacionCal once, CoberturasCal once
' per coverage and, for Qualitas, RecibosCal once per receipt. The quote number from the response,
' together with CotizacionID and AseguradoraID, is passed to every save call. Both methods return
' an empty string on success or the text OnErrorX produces for an insurer error or exception, and
' both close the client in Finally.
Imports System.Data.SqlClient
Imports System.Net
Imports System.ServiceModel
Imports System.Xml
Imports garnerex.EL.qEmite
Imports garnerex.EL.goEmite
Imports garnerex.EL.goCotiza
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports garnerex.VO
Imports System.Runtime.Serialization.DataContractAttribute
Imports System.Runtime.Serialization.DataMemberAttribute
Imports garnerex.VO.Enums
Imports System.Xml.Serialization
Imports System.Xml.Linq
Imports Renci.SshNet
Imports System.ServiceModel.Dispatcher

Partial Public Class Cotizaciones
    Inherits System.Web.UI.Page

#Region "Offline"
    ''' <summary>
    ''' Returns "" when the quote was parsed and stored. A non-empty CodigoError stops before
    ''' anything is saved, but an exception partway through does not undo the Cal calls that already
    ''' ran.
    ''' </summary>
    Public Function CotizaQualitas(ByVal CotizacionID As String, ByVal AseguradoraID As Integer, ByVal ObjPoliza As PolizaVO) As String
        Dim cliente As New qEmite.wsEmisionServiceSoapClient(Bindings(ObjPoliza.Config.Qualitas.EndPointCot, General.TimeMaxCot), EndPoint(ObjPoliza.Config.Qualitas.EndPointCot))
        Dim Response As String = ""

        Try
            Dim ObjQtas As New ObjQtas
            Dim CotizaXML As XElement = ObjQtas.CotizacionQualitas(ObjPoliza)
            ' XElement.Save overwrites an existing file, so a later quote with the same policy
            ' Code replaces this request copy.
            CotizaXML.Save(_FileTar & "CotizacionQualitasReq-" & ObjPoliza.Code & ".xml")

            OnErrorX(Evento.Cotizacion, TipoMensaje.Peticion, Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
            ' The service takes and returns XML as plain strings, so the request goes as its
            ' serialized text and the reply is parsed afterwards.
            Dim responseString As String = cliente.obtenerNuevaEmision(CotizaXML.ToString)
            OnErrorX(Evento.Cotizacion, TipoMensaje.Peticion, Aseguradora.Qualitas, CotizacionID, "Fin", "", True)

            Dim responseXML As XDocument = XDocument.Parse(responseString)
            responseXML.Save(_FileTar & "CotizacionQualitasRes-" & ObjPoliza.Code & ".xml")
            ' Only the first Movimiento's CodigoError is read. If that element is absent, proceso
            ' is Nothing, .Value throws, and the Catch reports it as an exception.
            Dim proceso As XElement = responseXML.Root.Elements("Movimiento").Elements("CodigoError").FirstOrDefault
            Dim errors As String = proceso.Value.ToString

            ' An empty CodigoError means success. Exit Try skips all parsing, but the Finally
            ' still closes the client.
            If Not errors = "" Then
                Response = OnErrorX(Evento.Cotizacion, TipoMensaje.Errores, Aseguradora.Qualitas, CotizacionID, errors, ObjPoliza.TipoPlan.ToString, True)
                Exit Try
            End If

            Dim mi = responseXML.Root.Elements("Movimiento").FirstOrDefault
            ' The XAttribute converts to String; a missing NoCotizacion attribute yields Nothing
            ' rather than an error.
            Dim NumeroCotizacion As String = mi.Attribute("NoCotizacion")

            Dim primas = responseXML.Root.Elements("Movimiento").Elements("Primas").FirstOrDefault
            ' Elements(...).Value is the VB axis property that returns the first matching
            ' element's value. The implicit String-to-Decimal conversion uses the current
            ' culture's number format, and a missing element throws into the Catch.
            Dim _PrimaTotal As Decimal = primas.Elements("PrimaTotal").Value.ToString
            Dim _PrimaNeta As Decimal = primas.Elements("PrimaNeta").Value.ToString
            Dim _Recargos As Decimal = primas.Elements("Recargo").Value.ToString
            Dim _Derechos As Decimal = primas.Elements("Derecho").Value.ToString
            Dim _IVA As Decimal = primas.Elements("Impuesto").Value.ToString
            ' No fractional-payment surcharge is read from the response; it is stored as zero.
            Dim _PagoFrac As Decimal = 0
            Dim _Comision As Decimal = primas.Elements("Comision").Value.ToString
            ' This search takes PrimaTotal from every Recibos element anywhere in the document, in
            ' document order, while the receipt loop below only reads Recibos directly under
            ' Movimiento.
            Dim Recibos = responseXML.Descendants("Recibos").Select(Function(x) x.Element("PrimaTotal").Value()).ToList()

            ' The first receipt's total is stored as the first installment.
            Dim primafrac As Decimal = CStr(Recibos(0))
            Dim primaSubsec As Decimal
            ' A single annual payment has no later installments. Every other payment form expects
            ' at least two receipts, and with only one, Recibos(1) throws into the Catch. Example:
            ' receipts of 6100 and 5900 store primafrac 6100 and primaSubsec 5900.
            If ObjPoliza.FormaPago = FormaPago.AnuaPAgoUni Then
                primaSubsec = 0
            Else
                primaSubsec = CStr(Recibos(1))
            End If

            'Save Cotizacion
            CotizacionCal(NumeroCotizacion, CotizacionID, AseguradoraID, _PrimaTotal,
                          primafrac, primaSubsec,
                          ObjPoliza.TipoPlan.ToString, ObjPoliza.FormaPago.ToString,
                          ObjPoliza.SumaAsegurada.ToString, _PrimaNeta, _Recargos, _Derechos,
                          _PagoFrac, _IVA, _Comision, ObjPoliza.Vehiculo.Qualitas.Clave, "", "", "")

            ' Descendants finds Coberturas at any depth under the root, not only under Movimiento.
            Dim CoberturasX As List(Of XElement) = responseXML.Root.Descendants("Coberturas").ToList

            For i = 0 To CoberturasX.Count - 1
                Dim NoCoberturaN As String = CoberturasX(i).Attribute("NoCobertura")
                ' The description comes from DescCoberturaQ, looked up by coverage number, not
                ' from the response.
                Dim descC As String = DescCoberturaQ(NoCoberturaN)
                ' Converting the first element to String gives Nothing when it is absent.
                ' IsNumeric(Nothing) is False, so a missing or non-numeric value passes through
                ' unformatted, while 250000 becomes the current culture's currency text.
                Dim sumaAsegC As String = CoberturasX(i).Elements("SumaAsegurada").FirstOrDefault
                If IsNumeric(sumaAsegC) Then sumaAsegC = CDec(sumaAsegC).ToString("c")
                Dim deduc As String = CoberturasX(i).Elements("Deducible").FirstOrDefault
                ' Deducible arrives as a whole percent, and "0%" multiplies by 100 again. For
                ' example, 5 becomes 0.05 and prints as "5%".
                If IsNumeric(deduc) Then deduc = CDec(deduc / 100).ToString("0%")
                Dim _Prima As String = CoberturasX(i).Elements("Prima").FirstOrDefault
                If IsNumeric(_Prima) Then _Prima = CDec(_Prima).ToString("c")
                Dim _Comis As Decimal = 0
                ' Only the formatted text for sum insured, deductible and premium is passed, and
                ' every numeric slot gets zero, including the per-coverage commission.
                CoberturasCal(NumeroCotizacion, CotizacionID, AseguradoraID, NoCoberturaN, descC, 0, sumaAsegC, _Comis, deduc, 0, _Prima, 0, 0, 0, 0, 0, 0)
            Next


            Dim RecibosX As List(Of XElement) = responseXML.Root.Elements("Movimiento").Elements("Recibos").ToList
            For x = 0 To RecibosX.Count - 1
                ' CDate parses with the current culture and the result is stored back as a String
                ' in that culture's date format.
                Dim _FechaInicio As String = CDate(RecibosX(x).Elements("FechaInicio").Value.ToString)
                Dim _FechaFin As String = CDate(RecibosX(x).Elements("FechaTermino").Value.ToString)
                ' Each amount goes through CDec and back to String, so a missing or non-numeric
                ' value throws into the Catch before RecibosCal runs.
                Dim _PrimaNeto As String = CDec(RecibosX(x).Elements("PrimaNeta").Value.ToString)
                Dim _Derechoss As String = CDec(RecibosX(x).Elements("Derecho").Value.ToString)
                Dim _Recargoss As String = CDec(RecibosX(x).Elements("Recargo").Value.ToString)
                Dim _IVAs As String = CDec(RecibosX(x).Elements("Impuesto").Value.ToString)
                Dim _PrimaTotals As String = CDec(RecibosX(x).Elements("PrimaTotal").Value.ToString)
                Dim _Comisiones As String = CDec(RecibosX(x).Elements("Comision").Value.ToString)
                Dim _CGastos As Decimal = 0
                RecibosCal(NumeroCotizacion, CotizacionID, AseguradoraID, _FechaInicio, _FechaFin,
                           _PrimaNeto, _IVAs, _Recargoss, _Derechoss, _PrimaTotals, _Comisiones, _CGastos)
            Next

        Catch ex As Exception
            ' Any failure, including one raised inside a Cal call, becomes the returned message.
            Response = OnErrorX(Evento.Cotizacion, TipoMensaje.Excepcion, Aseguradora.Qualitas, CotizacionID, ex.Message, "", True)
        Finally
            ' Runs on success, after Exit Try and after an exception alike.
            CierraCliente(cliente)
        End Try

        Return Response

    End Function
#End Region

#Region "GNP"
    ''' <summary>
    ''' Returns "" on success. Only the first package and its first payment-form result are read;
    ''' any others in the response are ignored.
    ''' </summary>
    Public Function CotizaGnpO(ByVal CotizacionID As String, ByVal AseguradoraID As Integer, ByVal Obj As PolizaVO) As String
        Dim cliente As New goCotiza.WSAutosImplClient(Bindings(Obj.Config.Gnp.EndPointCot, General.TimeMaxCot), EndPoint(Obj.Config.Gnp.EndPointCot))

        Dim Response As String = ""
        Dim CotizaR As New ResponseCotizacionAutosWrapper
        Dim message As String
        Try
            Dim Gnp As New ObjGnpV1()
            Dim CotizaConfig As garnerex.EL.goCotiza.RequestCotizacionAutos = Gnp.CotizacionGnp(Obj)
            Dim Serial As New Serializar
            ' GenXML writes the request under a name built from the policy Code, which matches the
            ' response copy written below.
            Serial.GenXML(CotizaConfig, "CotizacionGnpReq-" & Obj.Code)

            ' The inner Catch records a failed call and returns its text. A successful call then
            ' continues into the checks below.
            Try
                OnErrorX(Evento.Cotizacion, TipoMensaje.Peticion, Aseguradora.GnpOs, CotizacionID, "Inicio", "", True)
                CotizaR = cliente.cotizarPoliza(CotizaConfig)
                Dim Serial2 As New Serializar
                Serial2.GenXML(CotizaR, "CotizacionGnpRes-" & Obj.Code)
                OnErrorX(Evento.Cotizacion, TipoMensaje.Peticion, Aseguradora.GnpOs, CotizacionID, "Fin", "", True)
                '---------------Errores
                message = CotizaR.error

            Catch ex As Exception
                Response = OnErrorX(Evento.Cotizacion, TipoMensaje.Excepcion, Aseguradora.GnpOs, CotizacionID, ex.Message, "", True)
                ' A Return inside Try still runs the outer Finally, so the client is closed on
                ' this path too.
                Return Response
            End Try
            '---------------Errores Validadores
            If Not message = "" Then
                ' VB's string "=" treats Nothing as equal to "", so a response whose error field
                ' is Nothing counts as success and is parsed.
                Response = OnErrorX(Evento.Cotizacion, TipoMensaje.Errores, Aseguradora.Gnp, CotizacionID, message, "", True)
                Exit Try
            End If

            Dim NumeroCotizacion As String = CotizaR.response.poliza.numero
            Dim ImporteTotal As Decimal = Nothing
            Dim ImporteFrac As Decimal
            Dim ImporteSubsec As Decimal
            ' These are Nullable values, and .Value throws when the service omits one, sending
            ' control to the outer Catch. The total comes from importeAcumuladoRecibos, and the
            ' first and subsequent installments come from the first and successive receipt
            ' amounts.
            ImporteTotal = CotizaR.response.paquetes(0).resultadosFormaPago(0).resultadoTotal.importeAcumuladoRecibos.Value
            ImporteFrac = CotizaR.response.paquetes(0).resultadosFormaPago(0).resultadoTotal.importePrimerRecibo.Value
            ImporteSubsec = CotizaR.response.paquetes(0).resultadosFormaPago(0).resultadoTotal.importeSucesivos.Value


            Dim PrimaNeta As Decimal = CotizaR.response.paquetes(0).resultadosFormaPago(0).resultadoTotal.cotizacion.primaNeta
            Dim recargoFrac As Decimal = CotizaR.response.paquetes(0).resultadosFormaPago(0).resultadoTotal.cotizacion.recargos
            Dim derechos As Decimal = CotizaR.response.paquetes(0).resultadosFormaPago(0).resultadoTotal.cotizacion.derechosPol
            ' No fractional surcharge or commission is stored at quote level; both are passed as
            ' zero.
            Dim pagoFrac As Decimal = 0
            Dim iva As Decimal = CotizaR.response.paquetes(0).resultadosFormaPago(0).resultadoTotal.cotizacion.iva

            CotizacionCal(NumeroCotizacion, CotizacionID, AseguradoraID, ImporteTotal, ImporteFrac, ImporteSubsec,
                      Obj.TipoPlan.ToString, Obj.FormaPago.ToString, Obj.SumaAsegurada.ToString, PrimaNeta, recargoFrac, derechos,
                      pagoFrac, iva, 0, Obj.Vehiculo.Gnp.Clave, "", "", "")

            For f As Integer = 0 To CotizaR.response.paquetes(0).coberturas.Count - 1
                Dim idC As String = CotizaR.response.paquetes(0).coberturas(f).id
                Dim descC As String = CotizaR.response.paquetes(0).coberturas(f).descripcion
                ' The CDec result assigned to a String is always numeric text, so it is always
                ' currency-formatted. A null primaNeta throws here instead of reaching IsNumeric.
                Dim _PrimaNeta As String = CDec(CotizaR.response.paquetes(0).coberturas(f).primaNeta.Value)
                If IsNumeric(_PrimaNeta) Then _PrimaNeta = CDec(_PrimaNeta).ToString("c")
                Dim _Prima As String = CDec(CotizaR.response.paquetes(0).coberturas(f).resultadoCobertura.primaTotal.Value)
                If IsNumeric(_Prima) Then _Prima = CDec(_Prima).ToString("c")
                Dim _ImporteIva As String = CDec(CotizaR.response.paquetes(0).coberturas(f).resultadoCobertura.iva.Value)
                If IsNumeric(_ImporteIva) Then _ImporteIva = CDec(_ImporteIva).ToString("c")
                Dim _ImporteGastos As String = CDec(CotizaR.response.paquetes(0).coberturas(f).resultadoCobertura.gastos.Value)
                If IsNumeric(_ImporteGastos) Then _ImporteGastos = CDec(_ImporteGastos).ToString("c")
                Dim _PagoFrac As String = CDec(CotizaR.response.paquetes(0).coberturas(f).resultadoCobertura.recargoPagoFracc.Value)
                If IsNumeric(_PagoFrac) Then _PagoFrac = CDec(_PagoFrac).ToString("c")
                Dim _Deduc As String = ""
                ' The sum insured starts from the coverage's own field, and a VAMONDED element
                ' replaces it.
                Dim _SumaAsegurada As String = CDec(CotizaR.response.paquetes(0).coberturas(f).sumaAsegurada.Value)
                'Buscamos deducible
                For i = 0 To CotizaR.response.paquetes(0).coberturas(f).elementosCobertura.Count - 1
                    ' Every element is scanned and later matches overwrite earlier ones, so the
                    ' last CDDEDUCI and the last VAMONDED win. A non-numeric valor makes CDec
                    ' throw.
                    If CotizaR.response.paquetes(0).coberturas(f).elementosCobertura(i).elemento = "CDDEDUCI" Then
                        _Deduc = CDec(CotizaR.response.paquetes(0).coberturas(f).elementosCobertura(i).valor)
                    End If
                    If CotizaR.response.paquetes(0).coberturas(f).elementosCobertura(i).elemento = "VAMONDED" Then
                        _SumaAsegurada = CDec(CotizaR.response.paquetes(0).coberturas(f).elementosCobertura(i).valor)
                    End If
                Next
                ' With no CDDEDUCI element, _Deduc stays "" and ded is "". The GNP deductible is
                ' shown as currency, while the Qualitas deductible is shown as a percent.
                Dim SumaA As String = If(IsNumeric(_SumaAsegurada), CDec(_SumaAsegurada).ToString("c"), "")
                Dim ded As String = If(IsNumeric(_Deduc), CDec(_Deduc).ToString("c"), "")
                ' Both the raw and the formatted sum insured and deductible are passed, along with
                ' net premium, IVA, total premium, fractional surcharge and expenses as currency
                ' text.
                CoberturasCal(NumeroCotizacion, CotizacionID, AseguradoraID, idC, descC, _SumaAsegurada, SumaA, _Deduc, ded, 0, _PrimaNeta, _ImporteIva, _Prima, _PagoFrac, _ImporteGastos, 0, 0)
            Next
            'Aqui van los opcionales
            For h = 0 To CotizaR.response.paquetes(0).coberturasOpcionales.Count - 1
                ' Optional coverages are parsed exactly like the included ones, and nothing in the
                ' CoberturasCal arguments marks them as optional.
                Dim idC As String = CotizaR.response.paquetes(0).coberturasOpcionales(h).id
                Dim descC As String = CotizaR.response.paquetes(0).coberturasOpcionales(h).descripcion
                Dim _PrimaNeta As String = CDec(CotizaR.response.paquetes(0).coberturasOpcionales(h).primaNeta.Value)
                If IsNumeric(_PrimaNeta) Then _PrimaNeta = CDec(_PrimaNeta).ToString("c")
                Dim _Prima As String = CDec(CotizaR.response.paquetes(0).coberturasOpcionales(h).resultadoCobertura.primaTotal.Value)
                If IsNumeric(_Prima) Then _Prima = CDec(_Prima).ToString("c")
                Dim _ImporteIva As String = CDec(CotizaR.response.paquetes(0).coberturasOpcionales(h).resultadoCobertura.iva.Value)
                If IsNumeric(_ImporteIva) Then _ImporteIva = CDec(_ImporteIva).ToString("c")
                Dim _ImporteGastos As String = CDec(CotizaR.response.paquetes(0).coberturasOpcionales(h).resultadoCobertura.gastos.Value)
                If IsNumeric(_ImporteGastos) Then _ImporteGastos = CDec(_ImporteGastos).ToString("c")
                Dim _PagoFrac As String = CDec(CotizaR.response.paquetes(0).coberturasOpcionales(h).resultadoCobertura.recargoPagoFracc.Value)
                If IsNumeric(_PagoFrac) Then _PagoFrac = CDec(_PagoFrac).ToString("c")
                Dim _Deduc As String = ""
                Dim _SumaAsegurada As String = CDec(CotizaR.response.paquetes(0).coberturasOpcionales(h).sumaAsegurada.Value)
                'Buscamos deducible
                For i = 0 To CotizaR.response.paquetes(0).coberturasOpcionales(h).elementosCobertura.Count - 1
                    If CotizaR.response.paquetes(0).coberturasOpcionales(h).elementosCobertura(i).elemento = "CDDEDUCI" Then
                        _Deduc = CDec(CotizaR.response.paquetes(0).coberturasOpcionales(h).elementosCobertura(i).valor)
                    End If
                    If CotizaR.response.paquetes(0).coberturasOpcionales(h).elementosCobertura(i).elemento = "VAMONDED" Then
                        _SumaAsegurada = CDec(CotizaR.response.paquetes(0).coberturasOpcionales(h).elementosCobertura(i).valor)
                    End If
                Next
                Dim SumaA As String = If(IsNumeric(_SumaAsegurada), CDec(_SumaAsegurada).ToString("c"), "")
                Dim ded As String = If(IsNumeric(_Deduc), CDec(_Deduc).ToString("c"), "")

                CoberturasCal(NumeroCotizacion, CotizacionID, AseguradoraID, idC, descC, _SumaAsegurada, SumaA, _Deduc, ded, 0, _PrimaNeta, _ImporteIva, _Prima, _PagoFrac, _ImporteGastos, 0, 0)
            Next

        Catch ex As Exception
            ' Exceptions raised after the call succeeded are logged under Aseguradora.Gnp, while
            ' call failures above are logged under Aseguradora.GnpOs.
            Response = OnErrorX(Evento.Cotizacion, TipoMensaje.Excepcion, Aseguradora.Gnp, CotizacionID, ex.Message, "", True)
        Finally
            CierraCliente(cliente)
        End Try
        ' Response is still "" unless a validator message or an exception set it.
        Return Response
    End Function

#End Region
End Class
