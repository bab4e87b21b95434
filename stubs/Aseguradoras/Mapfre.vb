''' <summary>
''' Part of the insurers' stand-in: Mapfre under /mapfre. The CatalogosAutos SOAP service
''' (/mapfre/cotizacion: WS_TW_ACotiza, WS_TW_AEmite), the collection service (/mapfre/cobro:
''' WM_CobranzaLinea) and the printed policy (GET /mapfre/impresion/{poliza}/poliza or
''' /referencia). The operations take the request as XML text and answer an XML document whose
''' param/result is "true", or "false" with the reason in param/error.
''' </summary>
Public Class Mapfre
    Implements IAseguradora

    Public ReadOnly Property Prefijo As String = "mapfre" Implements IAseguradora.Prefijo

    Public Function Atiende(Peticion As Peticion) As Object Implements IAseguradora.Atiende
        If Peticion.Metodo = "GET" AndAlso Peticion.Ruta.StartsWith("/impresion/") Then Return Imprime(Peticion.Ruta.Split("/"c))
        Dim Respuesta As XElement
        Try
            Select Case Peticion.Operacion
                Case "WS_TW_ACotiza" : Respuesta = Cotiza(Documento(Peticion, True))
                Case "WS_TW_AEmite" : Respuesta = Emite(Documento(Peticion, True))
                Case "WM_CobranzaLinea" : Respuesta = Cobra(Documento(Peticion, False))
                Case Else : Return Nothing
            End Select
        Catch ex As Falla
            Dim Param = <param><result>false</result><error><%= ex.Message %></error></param>
            ' The issue reads its error under data; the quote and the charge read it at the top.
            Respuesta = If(Peticion.Operacion = "WS_TW_AEmite", <XML><data><%= Param %></data></XML>, <XML><%= Param %></XML>)
        End Try
        Return Peticion.Resultado(Respuesta)
    End Function

    ''' <summary>
    ''' The request document sent as text in "xml"; the quote and the issue also need the token
    ''' and the user of their SEGURIDAD block.
    ''' </summary>
    Private Function Documento(Peticion As Peticion, ConSeguridad As Boolean) As XElement
        Dim Xml As XElement
        Try
            Xml = XElement.Parse(Peticion.Requerido("xml"))
        Catch ex As Falla
            Throw
        Catch ex As Exception
            Throw New Falla("El xml no es válido: " & ex.Message)
        End Try
        If ConSeguridad Then
            If String.IsNullOrEmpty(Peticion.Valor("token")) Then Throw New Falla("Token vacío.")
            If String.IsNullOrEmpty(Xml.<SEGURIDAD>.<USER>.@ID) Then Throw New Falla("Usuario vacío.")
        End If
        Return Xml
    End Function

    Private Function Campo(Nodo As XElement, Codigo As String) As String
        Dim e = Nodo.Descendants().FirstOrDefault(Function(x) x.@COD_CAMPO = Codigo)
        If e Is Nothing OrElse e.@VAL_CAMPO = "" Then Throw New Falla("Falta el campo " & Codigo & ".")
        Return e.@VAL_CAMPO
    End Function

    Private Function Atributo(Nodo As XElement, Nombre As String) As String
        Dim v = If(Nodo Is Nothing, Nothing, Nodo.Attribute(Nombre))
        If v Is Nothing OrElse v.Value = "" Then Throw New Falla("Falta " & Nombre & ".")
        Return v.Value
    End Function

    ''' <summary>
    ''' Mapfre numbers quotes and policies from one sequence, which goes on from the stand-in's start
    ''' time (in seconds), so numbers do not repeat across runs.
    ''' </summary>
    Private Shared Ultimo As Long = CLng(Math.Floor((DateTime.UtcNow - New DateTime(2026, 1, 1)).TotalSeconds))

    Private Function Consecutivo() As String
        Return (Threading.Interlocked.Increment(Ultimo) Mod 100000000L).ToString("00000000")
    End Function

    ''' <summary>
    ''' Prices the vehicle sent: a base that falls with the model's age, shared among the coverages
    ''' sent; the liability and medical items are priced from their sums. The agent's special
    ''' surcharge (a negative percentage is a discount) applies to the whole.
    ''' </summary>
    Private Function Cotiza(Xml As XElement) As XElement
        Dim Cot = Xml.<DATA>.<COTIZACION>.FirstOrDefault()
        If Cot Is Nothing Then Throw New Falla("Falta DATA/COTIZACION.")
        Dim Poliza = Cot.<DATOS_POLIZA>.FirstOrDefault()
        Dim Pagos As Integer
        Select Case Atributo(Poliza, "COD_FRACC_PAGO")
            Case "1" : Pagos = 12
            Case "2" : Pagos = 6
            Case "3" : Pagos = 4
            Case "4" : Pagos = 1
            Case Else : Throw New Falla("El fraccionamiento " & Poliza.@COD_FRACC_PAGO & " no existe.")
        End Select
        Dim Anio = CInt(Campo(Cot, "ANIO_FABRICA")), Modelo = CInt(Campo(Cot, "COD_MODELO"))
        Campo(Cot, "COD_MARCA")
        Dim Ajuste = 1 + CDec(If(Cot.Descendants().FirstOrDefault(Function(x) x.@COD_CAMPO = "PCT_COD_REC_ESP")?.@VAL_CAMPO, "0")) / 100
        Dim Base = Math.Max(3500D, 10000D - Math.Max(0, Today.Year - Anio) * 300D + (Modelo Mod 100) * 10D)
        Dim Coberturas As New List(Of XElement), PrimaNeta = 0D
        For Each c In Cot.<COBERTURAS>.Elements()
            Dim Suma = c.@SUMA_ASEG, Prima As Decimal
            Select Case c.@COD_COB
                Case "4000" : Prima = Base * 0.45D
                Case "4001" : Prima = Base * 0.25D
                Case Else
                    If Not IsNumeric(Suma) OrElse CDec(Suma) = 0 Then Continue For
                    Prima = If(CDec(Suma) > 1, CDec(Suma) * 0.0002D, 120D)
            End Select
            Prima = Math.Round(Prima * Ajuste, 2)
            PrimaNeta += Prima
            Coberturas.Add(<coberturas>
                               <COD_COB><%= c.@COD_COB %></COD_COB>
                               <COBERTURA><%= "COBERTURA " & c.@COD_COB %></COBERTURA>
                               <LIMMAXRESP><%= If(IsNumeric(Suma), Suma, "VALOR " & Suma) %></LIMMAXRESP>
                               <DEDUCIBLE><%= If(c.@COD_FRANQUICIA, "0") %></DEDUCIBLE>
                               <PRIMAS><%= Importe(Prima) %></PRIMAS>
                           </coberturas>)
        Next
        If Coberturas.Count = 0 Then Throw New Falla("La cotización no tiene coberturas.")
        Dim Recargos = Math.Round(PrimaNeta * If(Pagos = 1, 0D, 0.02D * Pagos / 2), 2), Derechos = 480D
        Dim Iva = Math.Round((PrimaNeta + Recargos + Derechos) * 0.16D, 2)
        Dim Total = PrimaNeta + Recargos + Derechos + Iva
        Dim Subsecuente = Math.Round((Total - Derechos * 1.16D) / Pagos, 2)
        Dim Primero = Total - Subsecuente * (Pagos - 1)
        Return <XML>
                   <param><result>true</result></param>
                   <data>
                       <cotizacion NUM_POLIZA=<%= "7" & Consecutivo() %>>
                           <Totales>
                               <total_prima_neta><%= Importe(PrimaNeta) %></total_prima_neta>
                               <total_derechos><%= Importe(Derechos) %></total_derechos>
                               <total_recargos><%= Importe(Recargos) %></total_recargos>
                               <total_iva><%= Importe(Iva) %></total_iva>
                               <prima_total><%= Importe(Total) %></prima_total>
                           </Totales>
                           <FormaPago>
                               <Recibos>
                                   <PrimaTotalPrimerRecibo><%= Importe(Primero) %></PrimaTotalPrimerRecibo>
                                   <RecibosAdicionales><%= Pagos - 1 %></RecibosAdicionales>
                                   <PrimaTotalXReciboAdicional><%= Importe(Subsecuente) %></PrimaTotalXReciboAdicional>
                               </Recibos>
                           </FormaPago>
                           <Recibo><Comision><%= Importe(Math.Round(PrimaNeta * 0.1D, 2)) %></Comision></Recibo>
                           <%= Coberturas %>
                       </cotizacion>
                   </data>
               </XML>
    End Function

    ''' <summary>
    ''' Issues the policy sent: it needs the vehicle's serial, the holder's RFC and the parties;
    ''' a card issue (TIP_GESTOR "TA") needs the card and its expiry.
    ''' </summary>
    Private Function Emite(Xml As XElement) As XElement
        Dim Pol = Xml.<DATA>.<POLIZA>.FirstOrDefault()
        If Pol Is Nothing Then Throw New Falla("Falta DATA/POLIZA.")
        Dim Datos = Pol.<DATOS_POLIZA>.FirstOrDefault()
        Dim Rfc = Atributo(Datos, "COD_DOCUM"), Serie = Campo(Pol, "NUM_SERIE")
        If Datos.@TIP_GESTOR = "TA" Then
            Atributo(Datos, "NUM_TARJETA")
            Atributo(Datos, "FEC_VCTO_TARJETA")
        End If
        If Pol.<TERCEROS>.Elements().Count() = 0 Then Throw New Falla("Faltan los terceros de la póliza.")
        Dim NumPoliza = "0" & Consecutivo() & "007"
        Return <XML>
                   <data>
                       <param><result>true</result></param>
                       <poliza><%= NumPoliza %></poliza>
                       <PrimasPoliza><Poliza><%= NumPoliza %></Poliza></PrimasPoliza>
                   </data>
               </XML>
    End Function

    ''' <summary>
    ''' Charges the card sent; the authorization is made of the card's last digits and the amount.
    ''' </summary>
    Private Function Cobra(Xml As XElement) As XElement
        Dim Tarjeta = Atributo(Xml, "NUM_TARJETA"), Referencia = Atributo(Xml, "NUM_REFERENCIA")
        Atributo(Xml, "COD_TARJETA")
        If Not Tarjeta.All(AddressOf Char.IsDigit) OrElse Tarjeta.Length < 13 Then Throw New Falla("Tarjeta inválida.")
        Dim Monto = CDec(Atributo(Xml, "MONTO"))
        If Monto <= 0 Then Throw New Falla("El monto debe ser mayor que cero.")
        Dim Autorizacion = Right(Tarjeta, 4) & CLng(Monto * 100 Mod 1000000).ToString("000000")
        Return <XML>
                   <param><result>true</result></param>
                   <data><cobro NUM_AUTORIZACION=<%= Autorizacion %> NUM_REFERENCIA=<%= Referencia %> MONTO=<%= Importe(Monto) %>/></data>
               </XML>
    End Function

    ''' <summary>
    ''' /impresion/{poliza}/poliza for a card payment, /referencia for a referenced one.
    ''' </summary>
    Private Function Imprime(Partes As String()) As Byte()
        If Partes.Length < 4 OrElse Partes(2) = "" Then Throw New Falla("Falta la póliza a imprimir.")
        Return Pdf("MAPFRE - Póliza " & Partes(2), {If(Partes(3) = "referencia", "Pago referenciado", "Pago con tarjeta")})
    End Function
End Class
