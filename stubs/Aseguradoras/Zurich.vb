''' <summary>
''' Part of the insurers' stand-in: Zurich's car services under /zurich/. Quote (both versions of the
''' request), issue, and print of the policy and of its receipt. The message's root comes without a
''' namespace, its fields in the service's namespace, as the project's clients write and read them.
''' A request that lacks what an operation needs gets Zurich's own answer: the text in mensaje.
''' </summary>
Public Class Zurich
    Implements IAseguradora

    Private Shared ReadOnly Mx As XNamespace = "http://webservices.zurich.com.mx/"
    Private Shared ReadOnly Com As XNamespace = "http://webservices.zurich.com/"

    Public ReadOnly Property Prefijo As String Implements IAseguradora.Prefijo
        Get
            Return "zurich"
        End Get
    End Property

    Public Function Atiende(Peticion As Peticion) As Object Implements IAseguradora.Atiende
        Select Case Peticion.Operacion
            Case "COTIZACION_AUTOS_REQUEST" : Return Cotiza(Peticion, "COTIZACION_AUTOS_RESPONSE", Mx)
            Case "SOLICITUD_COT_AUTOS_REQ" : Return Cotiza(Peticion, "SOLICITUD_COT_AUTOS_RES", Com)
            Case "WSEmisionPolizaAutosReq" : Return Emite(Peticion)
            Case "getWSImpresionPolizaAutos" : Return Imprime(Peticion, "getWSImpresionPolizaAutosResponse", "WSImpresionPolizaRes", "OK", "poliza", "Zurich - Póliza ")
            Case "WSImpresionReciboReq" : Return Imprime(Peticion, "getWSImpresionrecibosAutosResponse", "WSImpresionReciboRes", "0", "recibo", "Zurich - Recibo de la póliza ")
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' The quote: every package of the vehicle's family, each with the four payment forms. The
    ''' value is the fixed amount sent, else the stand-ins' car value; the folio comes
    ''' from the vehicle key, model and postal code sent.
    ''' </summary>
    Private Function Cotiza(Peticion As Peticion, Raiz As String, ns As XNamespace) As XElement
        Dim Clave = Peticion.Valor("cve_zurich")
        Dim Modelo = Numero(Peticion.Valor("modelo"))
        Dim CP = Numero(Peticion.Valor("codigoPostal"))
        Dim Falta = If(String.IsNullOrEmpty(Clave), "cve_zurich", If(Modelo = 0, "modelo", If(CP = 0, "codigoPostal", "")))
        If Falta <> "" Then
            Return New XElement(Raiz, New XElement(ns + "status", 1), New XElement(ns + "mensaje", "Dato requerido: " & Falta))
        End If
        Dim Valor = Numero(Peticion.Valor("monto_asegurado"))
        Valor = ValorAuto(Valor, CInt(Modelo), Clave)
        Dim Familia = If(Numero(Peticion.Valor("id_tipoValor")) = 2, 416, 215) + If(Numero(Peticion.Valor("tipoVehiculo")) = 1, 0, 3)
        Dim FolioCot = Folio(100000, 900000, Clave, Modelo, CP)
        Dim Respuesta As New XElement(Raiz, New XElement(ns + "status", 0), New XElement(ns + "mensaje", ""),
                                      New XElement(ns + "num_response", Numero(Peticion.Valor("num_req"))),
                                      New XElement(ns + "folio_cotizacion", FolioCot))
        For p = 0 To 2
            Dim Tasa = {0.042D, 0.028D, 0.011D}(p)
            Dim Neta = Math.Round(Valor * Tasa, 2)
            Dim Paquete As New XElement(ns + "PAQUETE", New XElement(ns + "id_paquete", Familia + p),
                                        New XElement(ns + "descripcion_paquete", {"AMPLIA", "LIMITADA", "RESPONSABILIDAD CIVIL"}(p)))
            Dim Coberturas As New List(Of Object()) From {
                New Object() {3, "RESPONSABILIDAD CIVIL", 3000000D, 0, 0.15D},
                New Object() {4, "GASTOS MEDICOS OCUPANTES", 200000D, 0, 0.05D}}
            If p <= 1 Then Coberturas.Insert(0, New Object() {2, "ROBO TOTAL", Valor, 10, 0.3D})
            If p = 0 Then Coberturas.Insert(0, New Object() {1, "DAÑOS MATERIALES", Valor, 5, 0.5D})
            For Each c In Coberturas
                Paquete.Add(New XElement(ns + "COBERTURA", New XElement(ns + "id_cobertura", c(0)), New XElement(ns + "descripcion_cobertura", c(1)),
                                         New XElement(ns + "monto_asegurado", c(2)), New XElement(ns + "porcentaje_deducible", c(3)),
                                         New XElement(ns + "prima", Math.Round(Neta * CDec(c(4)), 2))))
            Next
            For Each Forma In {"C", "S", "T", "M"}
                Paquete.Add(FormaPago(ns, Forma, Neta))
            Next
            Respuesta.Add(Paquete)
        Next
        Return Respuesta
    End Function

    ''' <summary>
    ''' One payment form: C annual, S semiannual, T quarterly, M monthly, with its surcharge,
    ''' the fees on the first payment and 16% of tax.
    ''' </summary>
    Private Function FormaPago(ns As XNamespace, Forma As String, Neta As Decimal) As XElement
        Dim Pagos = {1, 2, 4, 12}("CSTM".IndexOf(Forma))
        Dim Recargos = Math.Round(Neta * TasaRecargo(Pagos), 2)
        Dim Derechos = Derecho
        Dim Iva = Math.Round((Neta + Recargos + Derechos) * 0.16D, 2)
        Dim Total = Neta + Recargos + Derechos + Iva
        Dim Subsecuente = Math.Round((Neta + Recargos) * 1.16D / Pagos, 2)
        Return New XElement(ns + "FORMA_PAGO", New XElement(ns + "id_forma_pago", Forma), New XElement(ns + "numero_pagos", Pagos),
                            New XElement(ns + "pago_inicial", Total - Subsecuente * (Pagos - 1)), New XElement(ns + "pago_subsecuente", If(Pagos = 1, 0D, Subsecuente)),
                            New XElement(ns + "prima_neta", Neta), New XElement(ns + "derechos", Derechos), New XElement(ns + "recargos", Recargos),
                            New XElement(ns + "iva", Iva), New XElement(ns + "prima_total", Total))
    End Function

    ''' <summary>
    ''' The issue of a quoted folio: the policy number is the folio after a leading 1. A field
    ''' left empty fails the service's schema check, which answers with a fault that names the
    ''' service and the element.
    ''' </summary>
    Private Function Emite(Peticion As Peticion) As XElement
        Dim Folio = Numero(Peticion.Valor("folio_cotizacion"))
        For Each Campo In {"folio_cotizacion", "num_serie", "rfc"}
            If String.IsNullOrEmpty(Peticion.Valor(Campo)) OrElse (Campo = "folio_cotizacion" AndAlso Folio = 0) Then
                Throw New Falla("http://XXXXXX/ZurichWS/WSEmisionPolizaAutos/service: cvc-simple-type 1: element {" & Mx.NamespaceName & "}" &
                                Campo & " value '" & Peticion.Valor(Campo) & "' is not a valid instance of its type")
            End If
        Next
        Return New XElement("WSEmisionPolizaAutosRes", New XElement(Mx + "status", 0), New XElement(Mx + "mensaje", ""),
                            New XElement(Mx + "num_response", 1), New XElement(Mx + "folio_cotizacion", Folio),
                            New XElement(Mx + "numPoliza", 1000000000L + Folio))
    End Function

    ''' <summary>
    ''' The print of the policy or of its receipt: the document (Elemento) in the answer Resultado,
    ''' with code 0 and the message Ok; code 1 when no policy was sent.
    ''' </summary>
    Private Function Imprime(Peticion As Peticion, Respuesta As String, Resultado As String, Ok As String, Elemento As String, Titulo As String) As XElement
        Dim Poliza = Numero(Peticion.Valor("poliza"))
        Dim Res As New XElement(Resultado, New XElement("codigoresp", If(Poliza = 0, 1, 0)), New XElement("mensage", If(Poliza = 0, "Póliza requerida", Ok)))
        If Poliza <> 0 Then Res.Add(New XElement(Elemento, Convert.ToBase64String(Pdf(Titulo & Poliza, {"Agente: " & Peticion.Valor("agente"), "Endoso: " & Peticion.Valor("endoso")}))))
        Return New XElement(Respuesta, Res)
    End Function

    Private Shared Function Numero(Texto As String) As Decimal
        Dim n As Decimal
        Return If(Decimal.TryParse(Texto, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, n), n, 0D)
    End Function

End Class
