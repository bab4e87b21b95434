''' <summary>
''' Part of the insurers' stand-in: ANA Seguros under /ana/, for the client in EL's anaCotiza
''' (ServiceSoap.Transaccion, whose XML request ObjAna builds), and the printed files under
''' /ana/documentos/. A quote (Tipo Cotizacion) answers the request's own XML with the coverages
''' priced on the car's value, the premium and the receipts for the payment form sent; an issue
''' (Emision) answers it with a policy number made from the data sent; a print (Impresion) answers
''' the link of a PDF carrying the policy. What the transaction needs and the request lacks comes
''' back in ANA's own error element, with nothing priced or numbered.
''' </summary>
Public Class Ana
    Implements IAseguradora

    Public ReadOnly Property Prefijo As String Implements IAseguradora.Prefijo
        Get
            Return "ana"
        End Get
    End Property

    Public Function Atiende(Peticion As Peticion) As Object Implements IAseguradora.Atiende
        If Peticion.Ruta.StartsWith("/documentos/", StringComparison.OrdinalIgnoreCase) Then
            Dim Poliza = IO.Path.GetFileNameWithoutExtension(Peticion.Ruta)
            Peticion.TipoRespuesta = "application/pdf"
            Return Pdf("ANA Seguros - Poliza", {"Poliza: " & Poliza, "Impreso: " & Date.Today.ToString("dd/MM/yyyy")})
        End If
        If Peticion.Operacion <> "Transaccion" Then Return Nothing
        Dim Xml = Parte(Peticion, "XML").Elements().FirstOrDefault()
        Dim Tipo = Peticion.Requerido("Tipo")
        Dim Transaccion = If(Xml Is Nothing, Nothing, Xml.Element("transaccion"))
        Dim Respuesta As XElement
        If Transaccion Is Nothing Then
            Respuesta = <transacciones><transaccion><error>Falta el elemento transaccion</error></transaccion></transacciones>
        Else
            Respuesta = New XElement(Xml)
            Transaccion = Respuesta.Element("transaccion")
            Dim Falta = If(String.IsNullOrEmpty(Peticion.Valor("Usuario")), "Usuario no valido", "")
            If Falta = "" Then
                Select Case Tipo
                    Case "Cotizacion" : Falta = Cotiza(Transaccion, False)
                    Case "Emision" : Falta = Cotiza(Transaccion, True)
                    Case "Impresion" : Falta = Imprime(Transaccion)
                    Case Else : Falta = "Transaccion " & Tipo & " no disponible"
                End Select
            End If
            If Transaccion.Element("error") Is Nothing Then Transaccion.Add(New XElement("error"))
            Transaccion.Element("error").Value = Falta
        End If
        Return New XElement(Peticion.Nombre("TransaccionResponse"),
                            New XElement(Peticion.Nombre("TransaccionResult"), Respuesta.ToString(SaveOptions.DisableFormatting)))
    End Function

    ''' <summary>
    ''' Coverage ids as ObjAna sends them.
    ''' </summary>
    Private Shared Function Cobertura(Id As String) As String()
        Select Case Id
            Case "02" : Return {"DM", "DANOS MATERIALES"}
            Case "04" : Return {"RT", "ROBO TOTAL"}
            Case "06" : Return {"GM", "GASTOS MEDICOS OCUPANTES"}
            Case "07" : Return {"", "ACCIDENTES AL CONDUCTOR"}
            Case "10" : Return {"", "ASISTENCIA LEGAL"}
            Case "25", "26", "34" : Return {"RC", "RESPONSABILIDAD CIVIL"}
            Case Else : Return {"", "COBERTURA " & Id}
        End Select
    End Function

    ''' <summary>
    ''' Receipts a year for ObjAna's formapago: S half-yearly, T quarterly, M or J monthly, any
    ''' other one payment.
    ''' </summary>
    Private Shared Function Partes(FormaPago As String) As Integer
        Select Case FormaPago
            Case "S" : Return 2
            Case "T" : Return 4
            Case "M", "J" : Return 12
            Case Else : Return 1
        End Select
    End Function

    ''' <summary>
    ''' Prices the transaction in place (and numbers it when Emision); answers what is missing.
    ''' </summary>
    Private Function Cotiza(t As XElement, Emision As Boolean) As String
        Dim Vehiculo = t.Element("vehiculo"), Poliza = t.Element("poliza"), Asegurado = t.Element("asegurado")
        If Vehiculo Is Nothing OrElse CStr(Vehiculo.Attribute("amis")) = "" Then Return "Falta la clave amis del vehiculo"
        Dim Modelo As Integer
        If Not Integer.TryParse(CStr(Vehiculo.Attribute("modelo")), Modelo) Then Return "Falta el modelo del vehiculo"
        If Poliza Is Nothing OrElse Fecha(CStr(Poliza.Attribute("feciniciovig"))) Is Nothing Then Return "Falta la fecha de inicio de vigencia"
        If Emision Then
            If Asegurado Is Nothing OrElse CStr(Asegurado.Attribute("nombre")) = "" Then Return "Falta el nombre del asegurado"
            If CStr(Vehiculo.Attribute("serie")) = "" Then Return "Falta la serie del vehiculo"
        End If

        Dim Inicio = Fecha(CStr(Poliza.Attribute("feciniciovig"))).Value
        Dim Valor = ValorAuto(CDec(Val(CStr(Vehiculo.Attribute("valor")))), Modelo, CStr(Vehiculo.Attribute("amis")))
        Dim Neta As Decimal = 0
        For Each c In Vehiculo.Elements("cobertura")
            Dim Datos = Cobertura(CStr(c.Attribute("id")))
            Dim Suma = CDec(Val(CStr(c.Attribute("sa"))))
            If Datos(0) = "DM" OrElse Datos(0) = "RT" Then
                If Suma <= 1 Then Suma = Valor
                Valor = Suma
            End If
            Dim PrimaCob = PrimaCobertura(Datos(0), Valor, Suma, CDec(Val(CStr(c.Attribute("ded")))))
            c.SetAttributeValue("desc", Datos(1))
            c.SetAttributeValue("sa", Importe(Suma))
            c.SetAttributeValue("pma", Importe(PrimaCob))
            Neta += PrimaCob
        Next
        Dim Bonificacion = Math.Round(Neta * CDec(Val(CStr(Poliza.Attribute("bonificacion")))) / 100, 2)
        Dim Lista = Recibos(Neta - Bonificacion, Partes(CStr(Poliza.Attribute("formapago"))), Inicio)
        Dim Numero = Folio(100000, 900000, Vehiculo.Attribute("amis"), Modelo, Vehiculo.Attribute("plan"), Poliza.Attribute("formapago"), Inicio, Neta,
                           If(Emision, CStr(Vehiculo.Attribute("serie")) & CStr(Asegurado.Attribute("nombre")), ""))
        Dim Comision = Math.Round((Neta - Bonificacion) * 0.1D, 2)
        t.SetAttributeValue("cotizacion", Numero)
        Vehiculo.SetAttributeValue("valor", Importe(Valor))
        Dim Prima = t.Element("prima")
        If Prima Is Nothing Then Prima = New XElement("prima") : Poliza.AddAfterSelf(Prima)
        Prima.SetAttributeValue("primaneta", Importe(Neta - Bonificacion))
        Prima.SetAttributeValue("derecho", Importe(Lista.Sum(Function(r) r.Derecho)))
        Prima.SetAttributeValue("recargo", Importe(Lista.Sum(Function(r) r.Recargo)))
        Prima.SetAttributeValue("impuesto", Importe(Lista.Sum(Function(r) r.Iva)))
        Prima.SetAttributeValue("primatotal", Importe(Lista.Sum(Function(r) r.Total)))
        Prima.SetAttributeValue("comision", Importe(Comision))
        Poliza.SetAttributeValue("bonificacion", Importe(Bonificacion))
        Poliza.SetAttributeValue("fecterminovig", Inicio.AddYears(1).ToString("dd/MM/yyyy"))
        If Emision Then
            ' The policy id carries the endorsement in its last six characters.
            Poliza.SetAttributeValue("id", "AN" & Numero & "000000")
        End If
        t.Elements("recibo").Remove()
        Dim Ultimo As XElement = Prima
        For Each r In Lista
            Dim e = New XElement("recibo",
                New XAttribute("id", If(Emision, "R" & Numero & r.Numero.ToString("00"), "")),
                New XAttribute("feciniciovig", r.Inicio.ToString("dd/MM/yyyy")), New XAttribute("fecterminovig", r.Fin.ToString("dd/MM/yyyy")),
                New XAttribute("primaneta", Importe(r.Neta)), New XAttribute("derecho", Importe(r.Derecho)), New XAttribute("recargo", Importe(r.Recargo)),
                New XAttribute("impuesto", Importe(r.Iva)), New XAttribute("primatotal", Importe(r.Total)),
                New XAttribute("comision", Importe(Math.Round(r.Neta * 0.1D, 2))))
            Ultimo.AddAfterSelf(e)
            Ultimo = e
        Next
        Return ""
    End Function

    Private Function Imprime(t As XElement) As String
        Dim Poliza = t.Element("poliza")
        If Poliza Is Nothing OrElse CStr(Poliza.Attribute("id")) = "" Then Return "Falta el numero de poliza"
        Dim Id = CStr(Poliza.Attribute("id")) & If(CStr(Poliza.Attribute("endoso")) <> "", "-" & CStr(Poliza.Attribute("endoso")), "")
        Poliza.SetAttributeValue("link", Direccion & "/ana/documentos/" & Uri.EscapeDataString(Id) & ".pdf")
        Return ""
    End Function
End Class
