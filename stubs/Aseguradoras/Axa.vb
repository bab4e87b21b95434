Imports System.IO
Imports Newtonsoft.Json.Linq

''' <summary>
''' Part of the insurers' stand-in: AXA's services under /axa/. One endpoint serves the three that
''' the project reaches at Config.Axa.EndPoint: Bancs (issuanceRequest quotes, re-quotes and
''' issues; getDocument gives the policy's download address), the policy request facade of both
''' versions (createCotizacionExpress, createSolicitudPolizasInmediata, getPDFPoliza; its answers
''' are XML documents in a string) and, at /axa/pagos/, the card tokenization (token, tokenizar).
''' A request that lacks what an operation needs gets AXA's own answer: errorDetails in Bancs, a
''' Poliza/Errores/Error in the facade, an error status in tokenization.
''' </summary>
Public Class Axa
    Implements IAseguradora

    Private Shared ReadOnly Tcs As XNamespace = "http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices"
    Private Shared ReadOnly Visor As XNamespace = "http://axa.mx/visor"

    Public ReadOnly Property Prefijo As String Implements IAseguradora.Prefijo
        Get
            Return "axa"
        End Get
    End Property

    Public Function Atiende(Peticion As Peticion) As Object Implements IAseguradora.Atiende
        Select Case Peticion.Operacion
            Case "issuanceRequest" : Return Bancs(Peticion)
            Case "getDocument" : Return Documento(Peticion)
            Case "createCotizacionExpress" : Return Fachada(Peticion, CotizaExpress(Solicitud(Peticion)))
            Case "createSolicitudPolizasInmediata" : Return Fachada(Peticion, Emite(Solicitud(Peticion)))
            Case "getPDFPoliza"
                Dim Poliza = Peticion.Requerido("poliza")
                Return Fachada(Peticion, Convert.ToBase64String(Pdf("AXA - Póliza " & Poliza, {"Póliza: " & Poliza})))
            Case "token", "tokenizar" : Return Pagos(Peticion)
        End Select
        Return Nothing
    End Function

#Region "Bancs"
    ''' <summary>
    ''' Cotizar (or its English name) prices the vehicle; Actualizar re-prices the quote number
    ''' sent; Emitir issues it. The premium comes from the value (invoice value sent, else the
    ''' stand-ins' car value), the package's rate and the payment frequency's surcharge.
    ''' </summary>
    Private Function Bancs(Peticion As Peticion) As XElement
        Dim Operacion = If(Peticion.Valor("typeOperation"), "")
        Dim Poliza = Peticion.Valor("policyNumber")
        If Operacion = "Emitir" OrElse Operacion = "Issuance" Then
            If String.IsNullOrEmpty(Poliza) Then Return ErrorBancs("policyNumber requerido para emitir")
            Return RespuestaBancs("Successful", New XElement("issuepolicyDeatils", New XElement("policyNumber", "AX" & Poliza.TrimStart("C"c))))
        End If
        Dim Clave = Peticion.Valor("vehicleCode")
        Dim Modelo = Numero(Peticion.Valor("model"))
        If String.IsNullOrEmpty(Clave) Then Return ErrorBancs("vehicleCode requerido")
        If Modelo = 0 Then Return ErrorBancs("model requerido")
        Dim Valor = Numero(Peticion.Valor("invoiceAgreedValue"))
        Valor = ValorAuto(Valor, CInt(Modelo), Clave)
        Dim Paquete = If(Peticion.Valor("package"), "")
        Dim Neta = Math.Round(Valor * Tasa(Paquete), 2)
        Dim Frecuencia = If(Peticion.Valor("paymentFrequency"), "")
        Dim Recargo = Math.Round(Neta * TasaRecargo(Partes(Frecuencia)), 2)
        Dim Derechos = Derecho
        Dim Iva = Math.Round((Neta + Recargo + Derechos) * 0.16D, 2)
        If String.IsNullOrEmpty(Poliza) Then Poliza = "C" & Folio(100000, 900000, Clave, Modelo, Valor, Paquete)

        ' Each cover's premium is its weight's share of the net premium (material damage, theft
        ' and liability weigh most); material damage, theft and glass are insured for the vehicle's
        ' value. The deductible goes back as an amount: the percentage sent of the sum insured.
        Dim Coberturas = Peticion.Mensaje.Descendants().Where(Function(e) e.Name.LocalName = "riskCoverageInfo").ToList()
        Dim Sumas = Coberturas.Select(Function(c) SumaCobertura(c, Valor)).ToList()
        Dim Pesos = Coberturas.Select(Function(c) Peso(Texto(c, "coverCode"))).ToList()
        Dim Total = Math.Max(0.01D, Pesos.Sum())
        Dim Vehiculo As New XElement("vehicleInfo", New XElement("vehicleCode", Clave), New XElement("AmisCode", Clave),
                                     New XElement("model", Modelo), New XElement("invoiceAgreedValue", Valor), New XElement("registro", If(Peticion.Valor("registro"), "0")))
        For i = 0 To Coberturas.Count - 1
            Dim Deducible = Numero(Texto(Coberturas(i), "deductible"))
            Vehiculo.Add(New XElement("riskCoverageInfo", New XElement("coverCode", Texto(Coberturas(i), "coverCode")),
                                      New XElement("deductible", Math.Round(Sumas(i) * Deducible / 100D, 2)),
                                      New XElement("sumInsured", Sumas(i)), New XElement("premium", Math.Round(Neta * Pesos(i) / Total, 2))))
        Next
        Dim Recibo As New XElement("receiptsInfo", New XElement("totalPremium", Neta + Recargo + Derechos + Iva), New XElement("netPremium", Neta),
                                   New XElement("installmentSurcharge", Recargo), New XElement("tax", Iva), New XElement("policyFee", Derechos),
                                   New XElement("endorsementFee", 0), New XElement("commission", Math.Round(Neta * 0.1D, 2)), New XElement("cession", 0), New XElement("discount", 0))
        Return RespuestaBancs("", New XElement("issuepolicyDeatils", New XElement("policyNumber", Poliza),
                                                New XElement("quoteInfo", New XElement("package", Paquete), Recibo), Vehiculo))
    End Function

    Private Shared Function Peso(Codigo As String) As Decimal
        Select Case Codigo
            Case "DM" : Return 0.5D
            Case "RT" : Return 0.3D
            Case "RC" : Return 0.15D
            Case Else : Return 0.05D
        End Select
    End Function

    Private Function SumaCobertura(Cobertura As XElement, Valor As Decimal) As Decimal
        Dim Suma = Numero(Texto(Cobertura, "sumInsured"))
        If Suma = 0 AndAlso {"DM", "RT", "CRI"}.Contains(Texto(Cobertura, "coverCode")) Then Suma = Valor
        Return Suma
    End Function

    Private Function RespuestaBancs(Mensaje As String, Detalle As XElement) As XElement
        Return New XElement(Tcs + "issuanceResponse", New XElement("issuanceDetails", Detalle),
                            New XElement("errorDetails", New XElement("errorMessage", Mensaje)))
    End Function

    Private Function ErrorBancs(Mensaje As String) As XElement
        Return New XElement(Tcs + "issuanceResponse", New XElement("errorDetails", New XElement("errorCode", "E001"), New XElement("errorMessage", Mensaje)))
    End Function

    ''' <summary>
    ''' The policy's document: written as a PDF, its address (a file URL) in DownloadDocumentUrl.
    ''' </summary>
    Private Function Documento(Peticion As Peticion) As XElement
        Dim Filtro = If(Peticion.Valor("filtrop"), "")
        Dim Poliza = Text.RegularExpressions.Regex.Match(Filtro, "numero_poliza=\[(.+)\]").Groups(1).Value
        If Poliza = "" Then Throw New Falla("filtrop sin numero_poliza en getDocument.")
        Dim Ruta = Path.Combine(Path.GetTempPath(), "axa-poliza-" & String.Join("_", Poliza.Split(Path.GetInvalidFileNameChars())) & ".pdf")
        File.WriteAllBytes(Ruta, Pdf("AXA - Póliza " & Poliza, {"Agente: " & Peticion.Valor("AgentId"), "Rama: " & Peticion.Valor("Rama")}))
        Return New XElement(Visor + "getDocumentResponse", New XElement("downloadDocumentResponse", New XElement("DownloadDocumentUrl", New Uri(Ruta).AbsoluteUri)))
    End Function
#End Region

#Region "Fachada"
    ''' <summary>
    ''' The facade's answer: its Return element in the namespace the request's parameter came in.
    ''' </summary>
    Private Function Fachada(Peticion As Peticion, Respuesta As Object) As XElement
        Dim ns = Peticion.Mensaje.Elements().Select(Function(e) e.Name.Namespace).FirstOrDefault()
        If ns Is Nothing Then ns = Peticion.Mensaje.Name.Namespace
        Return New XElement(Peticion.Mensaje.Name.Namespace + (Peticion.Operacion & "Response"),
                            New XElement(ns + (Peticion.Operacion & "Return"), Respuesta.ToString()))
    End Function

    Private Function Solicitud(Peticion As Peticion) As XElement
        Try
            Return XElement.Parse(Peticion.Requerido("xml"))
        Catch ex As Xml.XmlException
            Throw New Falla("El parámetro xml no es XML válido: " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A quote: the totals, the first receipt and the later receipts together, and the covers.
    ''' The vehicle's value is the one sent, else the stand-ins' car value.
    ''' </summary>
    Private Function CotizaExpress(Sol As XElement) As String
        Dim Poliza = Sol.Element("Poliza")
        Dim Modelo = Numero(Valor(Poliza, "Modelo"))
        Dim Marca = Valor(Poliza, "Marca")
        If Marca = "" OrElse Modelo = 0 Then Return Errores(If(Marca = "", "Marca requerida", "Modelo requerido"))
        Dim ValorAuto = Numero(Valor(Poliza, "Valor"))
        ValorAuto = ContratoWcf.ValorAuto(ValorAuto, CInt(Modelo), Marca & Valor(Poliza, "Tipo"))
        Dim Paquete = Valor(Poliza, "Paquete")
        Dim Neta = Math.Round(ValorAuto * Tasa(Paquete), 2)
        Dim Forma = Valor(Poliza, "FormaPago")
        Dim Recibos = If(Forma = "SEMESTRAL", 2, If(Forma = "TRIMESTRAL", 4, If(Forma = "MENSUAL", 12, 1)))
        Dim Recargo = Math.Round(Neta * TasaRecargo(Recibos), 2)
        Dim Derechos = Derecho
        Dim NoCot = "C" & Folio(100000, 900000, Marca, Valor(Poliza, "Tipo"), Modelo, ValorAuto, Forma, Paquete)
        Dim Total = Importe(Neta, Derechos, Recargo)
        Dim Primero = Importe(Math.Round(Neta / Recibos, 2), Derechos, Math.Round(Recargo / Recibos, 2))
        Dim Despues = Importe(Neta - Math.Round(Neta / Recibos, 2), 0D, Recargo - Math.Round(Recargo / Recibos, 2))
        Dim DM = Numero(Valor(Poliza, "DanosMateriales"))
        Dim RT = Numero(Valor(Poliza, "RoboTotal"))
        Dim Coberturas As New XElement("Coberturas",
            Cobertura("Daños Materiales", ValorAuto, If(DM = 0, 5, DM), Neta * 0.5D),
            Cobertura("Robo Total", ValorAuto, If(RT = 0, 10, RT), Neta * 0.3D),
            Cobertura("Responsabilidad Civil", 1000 * Numero(Valor(Poliza, "RCPersonas")), 0, Neta * 0.15D),
            Cobertura("Gastos Médicos", Numero(Valor(Poliza, "GastosMedicos")), 0, Neta * 0.05D))
        Return New XElement("Respuesta", New XElement("Poliza",
                   New XElement("Generales", New XElement("Numero-Poliza", NoCot)),
                   New XElement("CondicionesEmision", New XElement("RecibosSubsecuentes", Recibos - 1),
                                New XElement("Importes-Recibos", Total, Primero, Despues)),
                   Coberturas)).ToString(SaveOptions.DisableFormatting)
    End Function

    Private Function Importe(Neta As Decimal, Derechos As Decimal, Recargos As Decimal) As XElement
        Dim Impuesto = Math.Round((Neta + Derechos + Recargos) * 0.16D, 2)
        Return New XElement("DetalleImporte", New XElement("PrimaNeta", Neta), New XElement("Derechos", Derechos), New XElement("Recargos", Recargos),
                            New XElement("Impuesto", Impuesto), New XElement("PrimaTotal", Neta + Derechos + Recargos + Impuesto),
                            New XElement("CesionComision", Math.Round(Neta * 0.1D, 2)))
    End Function

    Private Function Cobertura(Nombre As String, Suma As Decimal, Deducible As Decimal, Prima As Decimal) As XElement
        Return New XElement("Cobertura", New XElement("Nombre", Nombre), New XElement("SumaAsegurada", Suma),
                            New XElement("Deducible", Deducible), New XElement("PrimaNeta", Math.Round(Prima, 2)))
    End Function

    ''' <summary>
    ''' An issue: the policy number and the rate index come from the holder's RFC and the vehicle's
    ''' serial number sent.
    ''' </summary>
    Private Function Emite(Sol As XElement) As String
        Dim Generales = Sol.Element("Poliza")?.Element("Generales")
        Dim Rfc = Valor(Generales?.Element("Titular"), "RFC")
        Dim Serie = Valor(Generales?.Element("Vehiculo"), "Serie")
        If Rfc = "" Then Return Errores("RFC del titular requerido")
        If Serie = "" Then Return Errores("Serie del vehículo requerida")
        Dim NoPol = Folio(100000, 900000, Rfc, Serie)
        Return New XElement("Respuesta", New XElement("Poliza", New XElement("Generales",
                   New XElement("Numero-Poliza", "AX" & NoPol), New XElement("IndiceTarifa", "IT" & NoPol)))).ToString(SaveOptions.DisableFormatting)
    End Function

    Private Function Errores(Mensaje As String) As String
        Return New XElement("Respuesta", New XElement("Poliza", New XElement("Errores", New XElement("Error", Mensaje)))).ToString(SaveOptions.DisableFormatting)
    End Function
#End Region

    ''' <summary>
    ''' Card tokenization (JSON): token gives an access token for the reference sent; tokenizar
    ''' gives the card's token, made of the reference and the card's last four digits.
    ''' </summary>
    Private Function Pagos(Peticion As Peticion) As String
        Dim Cuerpo As JObject
        Try
            Cuerpo = JObject.Parse(If(Peticion.Cuerpo = "", "{}", Peticion.Cuerpo))
        Catch ex As Newtonsoft.Json.JsonReaderException
            Throw New Falla("El cuerpo no es JSON: " & ex.Message)
        End Try
        If Peticion.Operacion = "token" Then
            Dim Referencia = CStr(Cuerpo("referencia"))
            If String.IsNullOrEmpty(Referencia) Then Throw New Falla("referencia requerida")
            Return New JObject(New JProperty("access_token", "AT" & Folio(100000, 900000, Referencia)), New JProperty("token_type", "Bearer")).ToString()
        End If
        Dim Pan = CStr(Cuerpo.SelectToken("data.datosTarjeta.PAN"))
        Dim Ref = CStr(Cuerpo.SelectToken("data.referencia"))
        If String.IsNullOrEmpty(Pan) OrElse Pan.Length < 4 Then Throw New Falla("datosTarjeta.PAN requerido")
        Return New JObject(New JProperty("data", New JObject(New JProperty("token", "TK" & Folio(100000, 900000, Ref) & Pan.Substring(Pan.Length - 4))))).ToString()
    End Function

    ''' <summary>
    ''' The net rate of a package: wide cover (AM, AP and the facade's packages) above basic and
    ''' liability-only ones.
    ''' </summary>
    Private Shared Function Tasa(Paquete As String) As Decimal
        Select Case Paquete
            Case "AP" : Return 0.055D
            Case "ES" : Return 0.012D
            Case "BA" : Return 0.02D
            Case Else : Return 0.045D
        End Select
    End Function

    ''' <summary>
    ''' Receipts a year of a Bancs payment frequency (its Spanish or English name).
    ''' </summary>
    Private Shared Function Partes(Frecuencia As String) As Integer
        Select Case Frecuencia
            Case "Semestral", "SemiAnnual" : Return 2
            Case "Cuatrimestral" : Return 3
            Case "Trimestral", "Quarterly" : Return 4
            Case "Monthly" : Return 12
            Case Else : Return 1
        End Select
    End Function

    Private Shared Function Valor(Raiz As XElement, Nombre As String) As String
        If Raiz Is Nothing Then Return ""
        Return If(Raiz.Descendants(Nombre).FirstOrDefault()?.Value, "")
    End Function

    Private Shared Function Texto(Raiz As XElement, Nombre As String) As String
        Return If(Raiz.Elements().FirstOrDefault(Function(e) e.Name.LocalName = Nombre)?.Value, "")
    End Function

    Private Shared Function Numero(Texto As String) As Decimal
        Dim n As Decimal
        Return If(Decimal.TryParse(Texto, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, n), n, 0D)
    End Function
End Class
