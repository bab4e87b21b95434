Imports System.Globalization

''' <summary>
''' Part of the insurers' stand-in: ABA. Its services take a Token header and one XML string
''' (strEntrada) and answer one XML string (strSalida); the operation is the SOAP action's last
''' part. Serves the quote (CotizaAuto) under /aba/cotizacion, the issue (EmitePoliza) under
''' /aba/emision, the print (ImpresionSegmentacion, and the PDF it points to) under /aba/impresion,
''' the postal-code catalogue (ObtenerMunicipioPorCP) under /aba/catalogo, and the person registry
''' (ConsultaPersonas, ConsultaDireccionesPersona, ConsultaRegistraPersona, RegistraDireccionPersona)
''' under /aba/consulta and /aba/registro. A request without user or without what its operation
''' needs gets the service's fault.
''' </summary>
Public Class Aba
    Implements IAseguradora

    Public ReadOnly Property Prefijo As String = "aba" Implements IAseguradora.Prefijo

    Public Function Atiende(Peticion As Peticion) As Object Implements IAseguradora.Atiende
        If Peticion.Ruta.StartsWith("/impresion/pdf") Then
            Return Pdf("ABA Seguros", "Poliza: " & Peticion.Valor("POL"), "Clave: " & Peticion.Valor("CLAVE"), "Inciso: " & Peticion.Valor("INCISO"))
        End If
        If Peticion.Operacion <> "Entrada" Then Return Nothing
        Dim Operacion = Peticion.Accion.Split("/"c).Last()
        If Peticion.Encabezado Is Nothing OrElse Peticion.Encabezado.Descendants().FirstOrDefault(Function(e) e.Name.LocalName = "usuario" AndAlso e.Value <> "") Is Nothing Then
            Throw Error_(Peticion, "Token sin usuario.")
        End If
        ' The registry services send strEntrada as a header, the others in the body.
        Dim Texto = If(Peticion.Valor("strEntrada"), Peticion.Encabezado.Elements().FirstOrDefault(Function(e) e.Name.LocalName = "strEntrada")?.Value)
        If String.IsNullOrEmpty(Texto) Then Throw Error_(Peticion, "Falta strEntrada.")
        Dim Entrada = XElement.Parse(Texto)
        Dim Salida As XElement
        Try
            Salida = Responde(Peticion, Operacion, Entrada)
        Catch ex As Falla
            Throw Error_(Peticion, ex.Message)
        End Try
        If Salida Is Nothing Then Return Nothing
        Return New XElement(Peticion.Nombre("Salida"), New XElement(Peticion.Nombre("strSalida"), Salida.ToString(SaveOptions.DisableFormatting)))
    End Function

    ''' <summary>
    ''' The services' declared fault: an Error (Mensaje, Origen) of the AutoConnect or, for the
    ''' person registry, the PersonaConnect contract.
    ''' </summary>
    Private Function Error_(Peticion As Peticion, Mensaje As String) As Falla
        Dim ns As XNamespace = "http://schemas.datacontract.org/2004/07/Abaseguros." & If(Peticion.Ruta.StartsWith("/consulta") OrElse Peticion.Ruta.StartsWith("/registro"), "PersonaConnect", "AutoConnect")
        Return New Falla(Mensaje) With {.Detalle = New XElement(ns + "Error", New XElement(ns + "Mensaje", Mensaje), New XElement(ns + "Origen", "aba" & Peticion.Ruta))}
    End Function

    Private Function Responde(Peticion As Peticion, Operacion As String, Entrada As XElement) As XElement
        Dim Salida As XElement
        Select Case Operacion
            Case "CotizaAuto" : Salida = Cotiza(Entrada)
            Case "EmitePoliza" : Salida = Emite(Entrada)
            Case "ImpresionSegmentacion"
                Salida = New XElement("IM", New XElement("PATHPDF", Direccion & "/aba/impresion/pdf?POL=" & Uri.EscapeDataString(Requerido(Entrada, "POL")) &
                                                                   "&CLAVE=" & Uri.EscapeDataString(Entrada.<CLAVE>.Value) & "&INCISO=" & Entrada.<INCISO>.Value))
            Case "ObtenerMunicipioPorCP"
                ' The municipality is the postal code's first three digits.
                Salida = New XElement("CAT", New XElement("CP", Requerido(Entrada, "CP")), New XElement("MPO", CInt(Left(Entrada.<CP>.Value.PadLeft(5, "0"c), 3)).ToString()))
            Case "ConsultaPersonas"
                ' Nobody is on file: each lookup leads to a registration.
                Requerido(Entrada, "RFC")
                Salida = New XElement("PERSONAS")
            Case "ConsultaRegistraPersona"
                Dim Clave = Requerido(Entrada, "RFC") & Entrada...<PNOM>.Value & Entrada...<RS>.Value
                Salida = New XElement("XML", New XElement("PERSONA", New XElement("TPID", Id("P" & Clave))),
                                      New XElement("DIRECCION", New XElement("TDIRID", Id("D" & Clave & Entrada...<CP>.Value))),
                                      New XElement("TRANSACCION", New XElement("TRANID", Id("T" & Clave))))
            Case "RegistraDireccionPersona"
                Dim Pid = Requerido(Entrada, "PID")
                Salida = New XElement("XML", New XElement("PERSONA", New XElement("TPID", Pid)),
                                      New XElement("DIRECCION", New XElement("TDIRID", Id("D" & Pid & Entrada...<CP>.Value))),
                                      New XElement("TRANSACCION", New XElement("TRANID", Id("T" & Pid))))
            Case "ConsultaDireccionesPersona"
                Dim Pid = Requerido(Entrada, "PID")
                Salida = New XElement("XML", New XElement("PERSONA", New XElement("PID", Pid)),
                                      New XElement("DIRECCIONES", New XElement("DIR", New XElement("DIRID", Id("D" & Pid)))),
                                      New XElement("TRANSACCION", New XElement("TRANID", Id("T" & Pid))))
            Case Else
                Return Nothing
        End Select
        Return Salida
    End Function

    ''' <summary>
    ''' A positive id from the text: the same data, the same id.
    ''' </summary>
    Private Function Id(Texto As String) As Integer
        Return CInt(Qualitas.Folio(Texto)) Mod 9000000 + 1000000
    End Function

    ''' <summary>
    ''' Receipts per payment code: 12 (single) one, 1 or 34 two, 3 or 36 three, 2 or 35 six.
    ''' </summary>
    Private Function Pagos(Fp As String) As Integer
        Select Case Fp
            Case "12" : Return 1
            Case "1", "34" : Return 2
            Case "3", "36" : Return 3
            Case "2", "35" : Return 6
        End Select
        Throw New Falla("Forma de pago " & Fp & " no valida.")
    End Function

    Private Shared ReadOnly Nombres As New Dictionary(Of String, String) From {
        {"1", "Daños Materiales"}, {"2", "Robo Total"}, {"3", "Responsabilidad Civil"}, {"4", "Gastos Médicos Ocupantes"}, {"41", "Extensión de Responsabilidad Civil"},
        {"42", "Asistencia legal"}, {"49", "Accidentes al Conductor"}, {"116", "Asistencia en Viaje"}, {"473", "RC Fallecimiento"}, {"552", "RC Extranjero"}, {"561", "RC Personas Obligatoria"}}

    ''' <summary>
    ''' The packages offered, by the code that ObjAba.Paquete sends, and how each scales the damage
    ''' and theft rates: 1 plus 25%, 2 in full, 3 and 460 without them.
    ''' </summary>
    Private Shared ReadOnly Escalas As New Dictionary(Of String, Decimal) From {{"1", 1.25D}, {"2", 1D}, {"3", 0D}, {"460", 0D}}

    ''' <summary>
    ''' Rates each coverage sent (and names it): damage 3% and theft 1% of the sum (the commercial value from
    ''' the model year when none is sent), scaled by the package (Escalas), every other coverage 0.05%
    ''' of its sum. A package not offered gets the service's fault.
    ''' </summary>
    Private Function Cotiza(Cot As XElement) As XElement
        Dim Inicio = Date.Parse(Requerido(Cot, "INIVIG"), CultureInfo.InvariantCulture)
        Dim Fin = Date.Parse(Requerido(Cot, "FINVIG"), CultureInfo.InvariantCulture)
        Dim Inciso = Cot.<INCISOS>.<INCISO>.FirstOrDefault()
        If Inciso Is Nothing Then Throw New Falla("Falta INCISO.")
        Dim Vehiculo = Requerido(Inciso, "CVEVEH")
        Dim Modelo = CInt(Requerido(Inciso, "MOD"))
        Dim Paq = Requerido(Inciso, "PAQ")
        Dim N = Pagos(Requerido(Cot, "FP"))
        Dim Comercial = Math.Round(300000D * CDec(Math.Pow(0.9, Math.Max(0, Inicio.Year - Modelo))), 0)
        Dim Escala As Decimal
        If Not Escalas.TryGetValue(Paq, Escala) Then Throw New Falla("El paquete " & Paq & " no existe.")
        Dim Descuento = Val(Inciso.<PD>.Value) / 100

        Dim PNeta = 0D
        For Each Cob In Inciso...<COB>
            Dim Suma = CDec(Val(Cob.<SUMAASEG>.Value))
            Dim Tasa = 0.0005D
            Select Case Cob.<COBID>.Value
                Case "1" : Tasa = 0.03D * Escala : If Suma = 0 Then Suma = Comercial
                Case "2" : Tasa = 0.01D * Escala : If Suma = 0 Then Suma = Comercial
            End Select
            Dim Prima = Math.Round(Suma * Tasa * CDec(1 - Descuento), 2)
            Dim Iva = Math.Round(Prima * 0.16D, 2)
            Dim Ded = CDec(Val(Cob.<DPCT>.Value))
            Cob.SetElementValue("SEL", 1)
            Cob.SetElementValue("DESC", If(Nombres.ContainsKey(Cob.<COBID>.Value), Nombres(Cob.<COBID>.Value), "Cobertura " & Cob.<COBID>.Value))
            Cob.SetElementValue("SADESC", If(Suma = 0, "Amparada", Suma.ToString("$#,##0", CultureInfo.InvariantCulture)))
            Cob.SetElementValue("DPCT", Ded)
            Cob.SetElementValue("DEDESC", If(Ded = 0, "NO APLICA", (Ded * 100).ToString("0.##", CultureInfo.InvariantCulture) & " %"))
            Cob.SetElementValue("SUMAASEG", Suma)
            Cob.SetElementValue("PNETA", Prima)
            Cob.SetElementValue("IVA", Iva)
            Cob.SetElementValue("PTOTAL", Prima + Iva)
            For Each Campo In {"RECMTO", "DER", "DTOMTO", "BONMTO"}
                Cob.SetElementValue(Campo, 0)
            Next
            PNeta += Prima
        Next
        Dim Der = 550D
        Dim Rec = Math.Round(PNeta * 0.02D * (N - 1), 2)
        Dim IvaT = Math.Round((PNeta + Der + Rec) * 0.16D, 2)
        Dim CotId = Id(Vehiculo & Modelo & Paq & Inicio.ToString("yyyyMMdd") & N)
        Inciso.SetElementValue("COTINCID", CotId Mod 100000)
        Inciso.SetElementValue("VERINCID", 1)
        Inciso.SetElementValue("DER", Der)
        Inciso.SetElementValue("DES", 0)
        Inciso.SetElementValue("BON", 0)
        Dim Recibos = New XElement("RECIBOS")
        Dim Meses = 12 \ N
        ' The last receipt takes what rounding leaves, so the receipts add up to the totals.
        Dim RestoNeta = PNeta, RestoRec = Rec, RestoIva = IvaT
        For i = 0 To N - 1
            Dim Neta = If(i = N - 1, RestoNeta, Math.Round(PNeta / N, 2)), R = If(i = N - 1, RestoRec, Math.Round(Rec / N, 2)), D = If(i = 0, Der, 0D)
            Dim Iva = If(i = N - 1, RestoIva, Math.Round((Neta + R + D) * 0.16D, 2))
            RestoNeta -= Neta : RestoRec -= R : RestoIva -= Iva
            Recibos.Add(New XElement("RECIBO", New XElement("INIVIG", Inicio.AddMonths(i * Meses).ToString("yyyy-MM-dd")),
                                     New XElement("FINVIG", If(i = N - 1, Fin, Inicio.AddMonths((i + 1) * Meses)).ToString("yyyy-MM-dd")),
                                     New XElement("PNETA", Neta), New XElement("DER", D), New XElement("REC", R), New XElement("IVA", Iva),
                                     New XElement("PTOTAL", Neta + R + D + Iva)))
        Next
        Return New XElement("COT", New XElement("COTID", CotId), New XElement("VERID", 1), New XElement("PNETA", PNeta), New XElement("REC", Rec),
                            New XElement("IVA", IvaT), New XElement("PTOTAL", PNeta + Der + Rec + IvaT), Cot.<INCISOS>.First(), Recibos)
    End Function

    ''' <summary>
    ''' Issues the quote: the key is the quote number, the policy number is drawn from the quote
    ''' and the insured; both are answered under POL.
    ''' </summary>
    Private Function Emite(Emi As XElement) As XElement
        Dim Cot = Requerido(Emi, "COTID")
        Dim Aseg = Requerido(Emi, "ASEGID")
        Requerido(Emi, "SERIE")
        Return New XElement("EMI", New XElement("POL", New XElement("CVE", Cot), New XElement("POL", "1" & Qualitas.Folio(Cot & Aseg))))
    End Function
End Class
