' Atiende picks the answer first by path and then by operation name: paths under /pdf/ get a
' one-page PDF, paths under /pref/ go to Preferente, and the operation name selects the version 1
' or version 3 quote or issue, the policy print or the receipts. Every quote builds a Tarifa from
' the value sent, or from the model year when no value is sent, together with the package and the
' number of payments from Pagos. Quote numbers come from Qualitas.Folio over the request's own
' fields, so the same data always gives the same number, and an issued policy takes that number
' with "5" in front. A Falla raised inside Version1, inside Version3 or in the preferred quote is
' written into that answer's own error element, while any other Falla reaches the caller. The
' print answers return addresses built by Pdf under /gnp/pdf/, and requests on those paths come
' back through the /pdf/ branch.
Imports System.Globalization

''' <summary>
''' Part of the insurers' stand-in: GNP. Serves the quoting service of versions 1 (Cotizar,
''' Emitir) and 3 (cotizarPoliza, emitirPoliza) under /gnp/cotizacion, the policy print
''' (ImpresionINFO) under /gnp/impresion, the receipts (impresionRecibos) under /gnp/recibo, the
''' preferred line's XML posts (cotizacion, emision, cancelacion, impresion, documento) under
''' /gnp/pref/, and the PDFs the prints point to under /gnp/pdf. Premiums come from the vehicle's
''' value (or its model year), the package and the payment form sent; numbers from the request's
''' data. A request that lacks what it needs gets the error in the service's own form.
''' </summary>
Public Class Gnp
    Implements IAseguradora

    Public ReadOnly Property Prefijo As String = "gnp" Implements IAseguradora.Prefijo

    Public Function Atiende(Peticion As Peticion) As Object Implements IAseguradora.Atiende
        If Peticion.Ruta.StartsWith("/pdf/") Then
            ' /pdf/document/policy/intermediary: the addresses carry no query, since the print
            ' flow reads them out of XML whose "&amp;" it drops.
            Dim Partes = Peticion.Ruta.Split("/"c).Select(Function(p) Uri.UnescapeDataString(p)).ToArray()
            Return ContratoWcf.Pdf("GNP", "Documento: " & Partes(2), "Poliza: " & Partes(3), "Intermediario: " & If(Partes.Length > 4, Partes(4), ""))
        End If
        If Peticion.Ruta.StartsWith("/pref/") Then Return Preferente(Peticion, Peticion.Ruta.Substring(6))
        Select Case Peticion.Operacion
            Case "Cotizar", "Emitir"
                Return Peticion.Resultado(Version1(XElement.Parse(Peticion.Requerido("mixml")), Peticion.Operacion = "Emitir"))
            Case "cotizarPoliza", "emitirPoliza"
                Return New XElement(Peticion.Nombre(Peticion.Operacion & "Response"), Version3(Peticion))
            Case "ImpresionINFO"
                Dim Solicitud = XElement.Parse(Peticion.Requerido("miXml"))
                Return Peticion.Resultado(New XElement("Impresion", New XElement("URL", Pdf(Peticion, "poliza", Requerido(Solicitud, "numeroPoliza"), Solicitud.<Intermediario>.Value))))
            Case "impresionRecibos"
                Dim Solicitud = XElement.Parse(Peticion.Requerido("strXML"))
                Dim Poliza = Requerido(Solicitud, "numeroPoliza")
                Return Peticion.Resultado(New XElement("Recibos", New XElement("Recibo", New XElement("URLArchivo", Pdf(Peticion, "recibo", Poliza, Solicitud.<intermediario>.Value)))))
        End Select
        Return Nothing
    End Function

    Private Function Pdf(Peticion As Peticion, Documento As String, Poliza As String, Intermediario As String) As String
        Return Direccion & "/gnp/pdf/" & Documento & "/" & Uri.EscapeDataString(Poliza) & "/" & Uri.EscapeDataString(If(Intermediario, ""))
    End Function

    ''' <summary>
    ''' Net premium: the value sent, or a commercial value from the model year (300,000 less 10% a
    ''' year), at 4% for AMPLIA, 4.5% PLUS, 2.5% LIMITADA and 1% RC (RESPCIVIL); a surcharge of
    ''' 1.5% of the net a payment after the first; a 600 policy fee with the first receipt; 16% VAT.
    ''' </summary>
    Public Class Tarifa
        Public PrimaNeta, Recargo, Derecho, Iva, Total, PrimerPago, Subsecuente As Decimal
        Public Pagos As Integer

        Public Sub New(Valor As Decimal, Modelo As Integer, Inicio As Date, Paquete As String, Pagos As Integer)
            If Valor <= 0 Then Valor = Math.Round(300000D * CDec(Math.Pow(0.9, Math.Max(0, Inicio.Year - Modelo))), 0)
            Dim Tasa As Decimal
            Select Case Paquete.ToUpperInvariant()
                Case "AMPLIA" : Tasa = 0.04D
                Case "PLUS" : Tasa = 0.045D
                Case "LIMITADA" : Tasa = 0.025D
                Case "RC", "RESPCIVIL" : Tasa = 0.01D
                Case Else : Throw New Falla("Paquete " & Paquete & " no valido.")
            End Select
            Me.Pagos = Pagos
            PrimaNeta = Math.Round(Valor * Tasa, 2)
            Recargo = Math.Round(PrimaNeta * 0.015D * (Pagos - 1), 2)
            Derecho = 600D
            Iva = Math.Round((PrimaNeta + Recargo + Derecho) * 0.16D, 2)
            Total = PrimaNeta + Recargo + Derecho + Iva
            Subsecuente = If(Pagos = 1, 0, Math.Round((PrimaNeta + Recargo) / Pagos * 1.16D, 2))
            PrimerPago = Total - Subsecuente * (Pagos - 1)
        End Sub
    End Class

    Private Function Pagos(Forma As String) As Integer
        Select Case Forma.ToUpperInvariant()
            Case "ANUAL", "A" : Return 1
            Case "SEMESTRAL", "S" : Return 2
            Case "TRIMESTRAL", "T" : Return 4
            Case "MENSUAL", "M" : Return 12
        End Select
        Throw New Falla("Forma de pago " & Forma & " no valida.")
    End Function

    ''' <summary>
    ''' Version 1: the Solicitud document; errors answer as Errores/Error/Descripcion.
    ''' </summary>
    Private Function Version1(Solicitud As XElement, Emitir As Boolean) As XElement
        Try
            Dim General = Solicitud.<General>.First()
            Dim Auto = Solicitud...<Auto>.FirstOrDefault()
            If Auto Is Nothing Then Throw New Falla("Falta Auto.")
            Requerido(Auto, "ClaveMarca")
            Dim Inicio = Date.ParseExact(Requerido(General, "InicioVig"), "dd/MM/yyyy", CultureInfo.InvariantCulture)
            Dim T As New Tarifa(CDec(Val(General.<ValVehi>.Value)), CInt(Requerido(Auto, "Modelo")), Inicio, Requerido(General, "Paquete"), Pagos(Requerido(General, "FormaPago")))
            Dim Numero = Qualitas.Folio(Auto.<ClaveMarca>.Value & Auto.<Modelo>.Value & General.<Paquete>.Value & General.<FormaPago>.Value & General.<InicioVig>.Value)
            If Emitir Then
                Requerido(Solicitud, "Nombre")
                Return New XElement("Emision", New XElement("Poliza", New XElement("Numero", "5" & Numero)),
                                    New XElement("Tarifa", New XElement("PrimaTotal", T.Total), New XElement("PrimerPago", T.PrimerPago), New XElement("PagosSubsecuentes", T.Subsecuente)))
            End If
            Dim Coberturas = New XElement("Coberturas")
            For Each Cob In Solicitud...<Cobertura>
                Coberturas.Add(New XElement("Cobertura", New XElement("Nombre", "Cobertura " & Cob.<clave>.Value), New XElement("Suma_Asegurada", Cob.<sumaasegurada>.Value),
                                            New XElement("Deducible", Cob.<deducible>.Value), New XElement("Prima", If(Cob.<clave>.Value = "0000001273", T.PrimaNeta, 0))))
            Next
            Return New XElement("Cotizacion", New XElement("General", New XElement("Cotizacion", Numero)),
                                New XElement("Paquetes", New XElement("TotalesPaquetes", New XElement("Totales",
                                    New XElement("TotalPagar", T.Total), New XElement("PrimerPago", T.PrimerPago), New XElement("PagosSubsecuentes", T.Subsecuente),
                                    New XElement("PrimaNeta", T.PrimaNeta), New XElement("RecargoPagoFracc", T.Recargo), New XElement("DerechoPoliza", T.Derecho),
                                    New XElement("Descuentos", 0), New XElement("IVA", T.Iva))), Coberturas))
        Catch ex As Falla
            Return New XElement("Errores", New XElement("Error", New XElement("Descripcion", ex.Message)))
        End Try
    End Function

    ''' <summary>
    ''' Version 3: the layout objects of WSAutosImpl; a refused request answers its error field.
    ''' </summary>
    Private Function Version3(Peticion As Peticion) As XElement
        Dim Retorno = New XElement(Peticion.Nombre(Peticion.Operacion & "Return"))
        Try
            Dim Req = Peticion.Mensaje.Elements().FirstOrDefault()
            If Req Is Nothing Then Throw New Falla("Falta la solicitud.")
            Requerido(Req, "usuario")
            Dim Vehiculo = Req.<vehiculo>.FirstOrDefault()
            If Vehiculo Is Nothing Then Throw New Falla("Falta vehiculo.")
            Dim Clave = Requerido(Vehiculo, "claveMarca")
            Dim Inicio = Date.ParseExact(Requerido(Req, "fechaInicioVigencia"), "yyyyMMdd", CultureInfo.InvariantCulture)
            Dim Paquete = Req...<clavePaquete>.FirstOrDefault()?.Value
            Dim Nombre = If(Paquete = "0000000333", "RC", If(Paquete = "0000000335", "LIMITADA", If(Paquete = "0000000332", "AMPLIA", "")))
            If Nombre = "" Then Throw New Falla("Paquete " & Paquete & " no valido.")
            Dim T As New Tarifa(CDec(Val(Vehiculo.<valorFactura>.Value)), CInt(Requerido(Vehiculo, "modelo")), Inicio, Nombre, Pagos(Requerido(Req, "formaPago")))
            Dim Numero = Qualitas.Folio(Clave & Vehiculo.<modelo>.Value & Paquete & Req.<formaPago>.Value & Req.<fechaInicioVigencia>.Value)
            If Peticion.Operacion = "emitirPoliza" Then
                Requerido(Req, "nombre")
                Retorno.Add(New XElement("response", New XElement("poliza", New XElement("numero", "5" & Numero))))
            Else
                Dim Cob = Function(Id As String, Desc As String, Suma As Decimal, Prima As Decimal) New XElement("CoberturaCotizada",
                    New XElement("id", Id), New XElement("descripcion", Desc), New XElement("primaNeta", Prima), New XElement("sumaAsegurada", Suma),
                    New XElement("resultadoCobertura", New XElement("primaTotal", Math.Round(Prima * 1.16D, 2)), New XElement("iva", Math.Round(Prima * 0.16D, 2)), New XElement("gastos", 0), New XElement("recargoPagoFracc", 0)),
                    New XElement("elementosCobertura", New XElement("ElementoCobertura", New XElement("elemento", "CDDEDUCI"), New XElement("valor", If(Id = "0000001273", 5, 0)))))
                Retorno.Add(New XElement("response", New XElement("poliza", New XElement("numero", Numero)),
                    New XElement("paquetes", New XElement("Paquete", New XElement("clavePaquete", Paquete), New XElement("descripcion", Nombre),
                        New XElement("resultadosFormaPago", New XElement("ResultadoFormaPago", New XElement("resultadoTotal",
                            New XElement("importePrimerRecibo", T.PrimerPago), New XElement("importeSucesivos", T.Subsecuente), New XElement("importeAcumuladoRecibos", T.Total),
                            New XElement("cotizacion", New XElement("primaNeta", T.PrimaNeta), New XElement("recargos", T.Recargo), New XElement("derechosPol", T.Derecho), New XElement("iva", T.Iva))))),
                        New XElement("coberturas", Cob("0000001273", "Danos materiales", 0, T.PrimaNeta)),
                        New XElement("coberturasOpcionales", Cob("0000000891", "Asistencia vial", 0, 0))))))
            End If
        Catch ex As Falla
            Retorno.Add(New XElement("error", ex.Message))
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' The preferred line: one XML document a post, the answer in the same form; a refused quote
    ''' answers ERRORES/ERROR/DESC_ERROR, any other refused request the stand-in's fault.
    ''' </summary>
    Private Function Preferente(Peticion As Peticion, Operacion As String) As Object
        Dim Sol = Peticion.Mensaje
        If Sol Is Nothing Then Throw New Falla("Falta el documento.")
        Requerido(Sol, "USUARIO")
        Select Case Operacion
            Case "cotizacion"
                Try
                    Dim Veh = Sol.<VEHICULO>.FirstOrDefault()
                    If Veh Is Nothing Then Throw New Falla("Falta VEHICULO.")
                    Dim Paquete = Requerido(Sol, "CVE_PAQUETE")
                    Dim Inicio = Date.ParseExact(Requerido(Sol, "FCH_INICIO_VIGENCIA"), "yyyyMMdd", CultureInfo.InvariantCulture)
                    Dim T As New Tarifa(CDec(Val(Veh.<VALOR_FACTURA>.Value)), CInt(Requerido(Veh, "MODELO")), Inicio, Requerido(Sol, "DESC_PAQUETE"), Pagos(Requerido(Sol, "PERIODICIDAD")))
                    Dim Coberturas = New XElement("COBERTURAS")
                    For Each Cob In Sol...<COBERTURA>
                        Coberturas.Add(New XElement("COBERTURA", Cob.<CVE_COBERTURA>.First(), New XElement("DESC_COBERTURA", "Cobertura " & Cob.<CVE_COBERTURA>.Value),
                                                    New XElement("SUMA_ASEGURADA", Cob.<SUMA_ASEGURADA>.Value), New XElement("DEDUCIBLE", Cob.<DEDUCIBLE>.Value),
                                                    New XElement("PRIMA", If(Cob Is Sol...<COBERTURA>.First(), T.PrimaNeta, 0))))
                    Next
                    Return New XElement("COTIZACION", New XElement("SOLICITUD", New XElement("NUM_COTIZACION", Qualitas.Folio(Veh.ToString() & Paquete & Sol...<PERIODICIDAD>.Value))),
                                        New XElement("PAQUETES", New XElement("PAQUETE", New XElement("CVE_PAQUETE", Paquete), New XElement("PRIMA_NETA", T.PrimaNeta),
                                            New XElement("RECARGO_FRACC", T.Recargo), New XElement("DERECHO_POLIZA", T.Derecho), New XElement("IMP_IVA", T.Iva),
                                            New XElement("PRIMA_TOTAL", T.Total), New XElement("PRIMER_RECIBO", T.PrimerPago), New XElement("RECIBO_SUBSECUENTE", T.Subsecuente), Coberturas)))
                Catch ex As Falla
                    Return New XElement("COTIZACION", New XElement("ERRORES", New XElement("ERROR", New XElement("DESC_ERROR", ex.Message))))
                End Try
            Case "emision"
                Dim Cotizacion = Requerido(Sol, "NUM_COTIZACION")
                Dim Nombre = Requerido(Sol, "NOMBRES")
                Dim Poliza = "5" & Qualitas.Folio(Cotizacion & Nombre)
                Return New XElement("EMISION", New XElement("SOLICITUD", New XElement("NUM_POLIZA", Poliza), New XElement("NUM_COTIZACION", Cotizacion),
                                    New XElement("DOCUMENTOS", New XElement("DOCUMENTO", New XElement("BYTES_DOCUMENTO",
                                        Convert.ToBase64String(ContratoWcf.Pdf("GNP", "Poliza: " & Poliza, "Contratante: " & Nombre, "Prima total: " & Sol...<PRIMA_TOTAL>.Value)))))))
            Case "cancelacion"
                Return New XElement("CANCELACION", New XElement("POLIZA", Requerido(Sol, "POLIZA")), New XElement("ESTADO_POLIZA", "C"))
            Case "impresion"
                Return Pdf(Peticion, "poliza", Requerido(Sol, "NUM_POLIZA"), "")
            Case "documento"
                Dim Poliza = Requerido(Sol, "POLIZA")
                Return New XElement("SOLICITUD", New XElement("DOCUMENTO", New XElement("CADENA_BINARIA",
                                    Convert.ToBase64String(ContratoWcf.Pdf("GNP", "Recibo de la poliza: " & Poliza, "Intermediario: " & Sol.<INTERMEDIARIO>.Value)))))
        End Select
        Return Nothing
    End Function
End Class
