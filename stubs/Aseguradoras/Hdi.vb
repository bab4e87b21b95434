Imports System.Globalization
Imports System.Text

''' <summary>
''' Part of the insurers' stand-in: HDI's public car-insurance service (the contract that
''' garnerex.EL.hdCotiza.PublicServicesAutosContractClient calls), under /hdi/. It answers the
''' operations that the back end calls: ObtenerTipoVehiculo, ObtenerPaquetesExpress and
''' ObtenerPaquetes (quote), EmitirMultiCotizacion, EmitirCotizacion, PagarEmitirCotizacionBroker
''' and PagarEmitirCotizacion (issue), ObtenerPolizaPDF, ObtenerPolizaYReciboPDF and
''' ObtenerPolizaSinRecibosPDF (print). Premiums come from the vehicle's value (the insured sum
''' sent, else its model year and key), the package and the coverages sent, priced with the
''' stand-ins' car tariff (ContratoWcf); policy numbers from the request's own data. A request that lacks what the operation needs gets HDI's error in the
''' answer (errores, or CcReturMsg for a payment); a print request without a policy gets a fault.
''' </summary>
Public Class Hdi
    Implements IAseguradora

    Private Shared ReadOnly ns As XNamespace = "http://hdi.com.mx/services/public"
    Private Shared ReadOnly Mx As CultureInfo = CultureInfo.InvariantCulture

    Public ReadOnly Property Prefijo As String Implements IAseguradora.Prefijo
        Get
            Return "hdi"
        End Get
    End Property

    Public Function Atiende(Peticion As Peticion) As Object Implements IAseguradora.Atiende
        If Peticion.Mensaje Is Nothing Then Return Nothing
        Dim Accion = If(Peticion.Accion <> "", Peticion.Accion.Split("/"c).Last(), Peticion.Operacion)
        Select Case Accion
            Case "ObtenerTipoVehiculo" : Return TipoVehiculo(Peticion)
            Case "ObtenerPaquetesExpress" : Return PaquetesExpress(Peticion)
            Case "ObtenerPaquetes" : Return Paquetes(Peticion)
            Case "EmitirMultiCotizacion" : Return EmitirMulti(Peticion)
            Case "EmitirCotizacion" : Return Emitir(Peticion)
            Case "PagarEmitirCotizacionBroker" : Return PagarEmitirBroker(Peticion)
            Case "PagarEmitirCotizacion" : Return PagarEmitir(Peticion)
            Case "ObtenerPolizaPDF", "ObtenerPolizaYReciboPDF", "ObtenerPolizaSinRecibosPDF" : Return PolizaPdf(Peticion, Accion)
        End Select
        Return Nothing
    End Function

#Region "Operaciones"

    ''' <summary>
    ''' The catalog data of a vehicle key: brand, type, version and transmission taken from the key.
    ''' </summary>
    Private Function TipoVehiculo(Peticion As Peticion) As XElement
        Dim Clave = Peticion.Requerido("IdVehiculo")
        Dim Numero = Folio(0, 900, Clave)
        Return E("ObtenerTipoVehiculoResponse",
                 E("DatosTpoVehiculo",
                   E("CamCatalogoFabricante", Clave),
                   E("TabMarca", 100 + Numero),
                   E("CamDescripcionTipo", "TIPO " & Clave),
                   E("CamVersion", "VERSION " & Clave),
                   E("TabTipoTransmision", Folio(1, 2, Clave)),
                   E("TabTipoVehiculo", 4579)))
    End Function

    ''' <summary>
    ''' The express quote: one priced package a package sent, with the coverages of its plan.
    ''' </summary>
    Private Function PaquetesExpress(Peticion As Peticion) As XElement
        Dim m = Peticion.Mensaje
        Return Cotizacion(m, "paquetes", "IdPaquete", "ObtenerPaquetesExpressRespose", "Paquetes",
            Function(Paquete, Id, FormaPago, Valor)
                Dim Condiciones = Hijo(Hijo(Paquete, "ListaCondiciones"), "CondicionesTarificar")
                Dim Configuracion = Hijo(Hijo(Paquete, "ListaConfiguraciones"), "ConfiguracionPaquete")
                Dim Coberturas = CoberturasDelPlan(Plan(Id), Valor, Decimal_(Texto(Condiciones, "DeducibleDM")), Decimal_(Texto(Condiciones, "DeducibleRT")))
                Dim t = Tarifica(Coberturas, Valor, Decimal_(Texto(Configuracion, "Descuento")), FormaPago, Decimal_(Texto(m, "IvaPorcentaje")))
                Return E("PaqueteCalculadoExpress",
                         E("Clave", Id),
                         E("Descripcion", Plan(Id)),
                         E("Tarificaciones",
                           E("TarificacionExpress",
                             E("Coberturas", From c In t.Coberturas
                                             Select E("CoberturaCalculadaExpress", E("Clave", c.Clave), E("Regla", 0), E("Descripcion", c.Descripcion),
                                                      E("SumaAsegurada", Num(c.SumaAsegurada)), E("Deducible", Num(c.Deducible)), E("PrimaNeta", Num(c.Prima)))),
                             t.TotalesXml("Totales"),
                             t.RecibosXml())))
            End Function)
    End Function

    ''' <summary>
    ''' The quote with coverages: the packages sent in paquetesConCambios, each coverage priced.
    ''' </summary>
    Private Function Paquetes(Peticion As Peticion) As XElement
        Dim m = Peticion.Mensaje
        Return Cotizacion(m, "paquetesConCambios", "Clave", "ObtenerPaquetesResponse", "ListaPaquetes",
            Function(Paquete, Id, FormaPago, Valor)
                Dim Grupos = {"CoberturasObligatorias", "CoberturasObligatoriasOpcionales", "CoberturasOpcionales"}
                Dim Enviadas = Grupos.Select(Function(g) CoberturasEnviadas(Hijo(Paquete, g), Valor)).ToList()
                Dim t = Tarifica(Enviadas.SelectMany(Function(c) c).ToList(), Valor, Decimal_(Texto(Hijo(Paquete, "Ajuste"), "PorcentajeAjuste")), FormaPago, Decimal_(Texto(m, "IvaPorcentaje")))
                Dim Paq = E("PaquetesCoberturas", E("Clave", Id), E("Descripcion", Texto(Paquete, "Descripcion")))
                For i = 0 To Grupos.Length - 1
                    Paq.Add(E(Grupos(i), From c In Enviadas(i)
                                         Select E("Coberturas", E("Regla", 0), E("Clave", c.Clave), E("Descripcion", c.Descripcion), E("SumaAsegurada", Num(c.SumaAsegurada)),
                                                  E("Deducible", Num(c.Deducible)), E("ProveedorAsistencia", c.Proveedor), E("PrimaNeta", Num(c.Prima)), E("Calculada", "true"))))
                    If i = 0 AndAlso Hijo(Paquete, "Vigencia") IsNot Nothing Then Paq.Add(E("Vigencia", Hijo(Paquete, "Vigencia").Elements()))
                Next
                Paq.Add(t.TotalesXml("Totales"), t.RecibosXml())
                Return Paq
            End Function)
    End Function

    ''' <summary>
    ''' What both quotes do alike: check the vehicle (key and model), the payment form and the
    ''' packages sent in the list named, then price each package of a known plan (its code under
    ''' NombreClave) with Precio, given the package, its code, the payment form and the vehicle's
    ''' value. Any error empties the list of packages and comes back in errores.
    ''' </summary>
    Private Function Cotizacion(m As XElement, NombreLista As String, NombreClave As String, Respuesta As String, NombrePaquetes As String,
                                Precio As Func(Of XElement, Integer, Integer, Decimal, XElement)) As XElement
        Dim Errores As New List(Of String)
        Dim Vehiculo = Hijo(m, "datosVehiculo")
        Dim Modelo = Entero(Texto(Vehiculo, "idModelo"))
        If Texto(Vehiculo, "idVehiculo") = "" Then Errores.Add("El vehículo (idVehiculo) es obligatorio.")
        If Modelo <= 0 Then Errores.Add("El modelo del vehículo (idModelo) es obligatorio.")
        Dim FormaPago = Entero(Texto(m, "idFormaPago"))
        If Exhibiciones(FormaPago) = 0 Then Errores.Add("La forma de pago " & FormaPago & " no existe.")
        Dim Lista = Hijos(Hijo(m, NombreLista))
        If Lista.Count = 0 Then Errores.Add("No se envió ningún paquete a tarificar.")

        Dim Paquetes As New XElement(ns + NombrePaquetes)
        If Errores.Count = 0 Then
            Dim Valor = ValorAuto(Decimal_(Texto(m, "SumaAsegurada")), Modelo, Texto(Vehiculo, "idVehiculo"))
            For Each Paquete In Lista
                Dim Id = Entero(Texto(Paquete, NombreClave))
                If Plan(Id) = "" Then
                    Errores.Add("El paquete " & Id & " no existe.")
                    Continue For
                End If
                Paquetes.Add(Precio(Paquete, Id, FormaPago, Valor))
            Next
        End If
        If Errores.Count <> 0 Then Paquetes.RemoveNodes()
        Return E(Respuesta,
                 E("InformacionPaquetes", Paquetes, E("mensajes"), MensajesXml("errores", Errores)))
    End Function

    ''' <summary>
    ''' Issue without charge: one policy a quote sent in listaDatosCotizacion.
    ''' </summary>
    Private Function EmitirMulti(Peticion As Peticion) As XElement
        Dim Errores As New List(Of String)
        Dim Lista = Hijos(Hijo(Peticion.Mensaje, "listaDatosCotizacion"))
        If Lista.Count = 0 Then Errores.Add("No se envió ninguna cotización a emitir.")
        Dim Polizas As New XElement(ns + "listaInformacionPoliza")
        For Each Datos In Lista
            Dim p = Poliza(Datos, Errores)
            If p IsNot Nothing Then Polizas.Add(p.InformacionXml("InformacionPoliza"))
        Next
        If Errores.Count <> 0 Then Polizas.RemoveNodes()
        Return E("EmitirMultiCotizacionResponse",
                 E("multiInformacionPoliza", Polizas, E("mensajes"), MensajesXml("errores", Errores)))
    End Function

    ''' <summary>
    ''' Issue without charge of the quote in datosCotizacion.
    ''' </summary>
    Private Function Emitir(Peticion As Peticion) As XElement
        Dim Errores As New List(Of String)
        Dim p = Poliza(Hijo(Peticion.Mensaje, "datosCotizacion"), Errores)
        If p Is Nothing Then p = New Emision
        Return E("EmitirCotizacionResponse", p.InformacionXml("InformacionPoliza", Errores))
    End Function

    ''' <summary>
    ''' Charge to the card in InformacionPago, then issue, of the express quote in cotizacion.
    ''' </summary>
    Private Function PagarEmitirBroker(Peticion As Peticion) As XElement
        Dim Datos = Hijo(Peticion.Mensaje, "cotizacion")
        Dim Errores As New List(Of String)
        Dim p As Emision = Nothing
        If Datos Is Nothing Then
            Errores.Add("No se envió la cotización a pagar.")
        Else
            Dim Vehiculo = Hijo(Datos, "Vehiculo")
            Dim Modelo = Entero(Texto(Vehiculo, "idModelo"))
            Dim Cliente = Hijo(Datos, "Cliente")
            ValidaEmision(Texto(Vehiculo, "idVehiculo"), Modelo, Texto(Vehiculo, "numeroSerie"), Cliente, Errores)
            Dim Paquete = Hijo(Datos, "PaqueteEmitir")
            Dim Id = Entero(Texto(Paquete, "idPaquete"))
            If Plan(Id) = "" Then Errores.Add("El paquete " & Id & " no existe.")
            Dim FormaPago = Entero(Texto(Datos, "idFormaPago"))
            If Exhibiciones(FormaPago) = 0 Then Errores.Add("La forma de pago " & FormaPago & " no existe.")
            If Errores.Count = 0 Then
                Dim Valor = ValorAuto(Decimal_(Texto(Datos, "sumaAsegurada")), Modelo, Texto(Vehiculo, "idVehiculo"))
                Dim Condiciones = Hijo(Paquete, "condiciones")
                Dim t = Tarifica(CoberturasDelPlan(Plan(Id), Valor, Decimal_(Texto(Condiciones, "DeducibleDM")), Decimal_(Texto(Condiciones, "DeducibleRT"))),
                                 Valor, Decimal_(Texto(Datos, "Descuento")), FormaPago, 0)
                p = New Emision(Texto(Vehiculo, "numeroSerie"), Texto(Cliente, "rfc"), Texto(Hijo(Paquete, "configuracion"), "InicioVigencia"), Id, t,
                                Texto(Hijo(Datos, "InformacionAdicionalBroker"), "IdAgencia"))
            End If
        End If
        Return Pago(Hijo(Datos, "InformacionPago"), Hijo(Datos, "Cliente"), p, Errores)
    End Function

    ''' <summary>
    ''' Charge to the card in InformacionPago, then issue, of the quote in datosCotizacion.
    ''' </summary>
    Private Function PagarEmitir(Peticion As Peticion) As XElement
        Dim Datos = Hijo(Peticion.Mensaje, "datosCotizacion")
        Dim Errores As New List(Of String)
        Dim p = Poliza(Datos, Errores)
        Return Pago(Hijo(Datos, "InformacionPago"), Hijo(Datos, "Cliente"), p, Errores)
    End Function

    ''' <summary>
    ''' The policy document: a one-page PDF with the policy data sent.
    ''' </summary>
    Private Function PolizaPdf(Peticion As Peticion, Accion As String) As XElement
        Dim NumeroPoliza = Peticion.Requerido("NumeroPoliza")
        Dim Documento = Pdf("HDI Seguros - Póliza de automóviles",
                            "Póliza: " & NumeroPoliza,
                            "Cotización: " & Peticion.Valor("Cotizacion"),
                            "Agencia: " & Peticion.Valor("Agencia"),
                            "Usuario: " & Peticion.Valor("usuario"),
                            If(Accion = "ObtenerPolizaYReciboPDF", "Con recibo de pago", If(Accion = "ObtenerPolizaSinRecibosPDF", "Sin recibos", "")))
        Return E("ByteArrayMessage",
                 E("ByteArrayContract", E("ByteArray", Convert.ToBase64String(Documento)), E("RemainingBytes", 0)))
    End Function

#End Region

#Region "Emisión y pago"

    ''' <summary>
    ''' A policy issued from one DatosCotizacion, or Nothing with the reasons added to Errores.
    ''' </summary>
    Private Function Poliza(Datos As XElement, Errores As List(Of String)) As Emision
        If Datos Is Nothing Then
            Errores.Add("No se envió la cotización a emitir.")
            Return Nothing
        End If
        Dim Vehiculo = Hijo(Datos, "CaracteristicasVehiculo")
        Dim Modelo = Entero(Texto(Vehiculo, "idModelo"))
        Dim Cliente = Hijo(Datos, "Cliente")
        Dim Antes = Errores.Count
        ValidaEmision(Texto(Vehiculo, "idVehiculo"), Modelo, Texto(Vehiculo, "numeroSerie"), Cliente, Errores)
        Dim FormaPago = Entero(Texto(Datos, "idFormaPago"))
        If Exhibiciones(FormaPago) = 0 Then Errores.Add("La forma de pago " & FormaPago & " no existe.")
        Dim Paquete = Hijo(Datos, "PaqueteEmitir")
        Dim Id = Entero(Texto(Paquete, "IdPaquete"))
        If Plan(Id) = "" Then Errores.Add("El paquete " & Id & " no existe.")
        If Errores.Count <> Antes Then Return Nothing

        Dim Valor = ValorAuto(Decimal_(Texto(Datos, "SumaAsegurada")), Modelo, Texto(Vehiculo, "idVehiculo"))
        Dim Coberturas As List(Of Cobertura)
        Dim Descuento As Decimal
        Dim ConCoberturas = Hijo(Datos, "PaqueteCoberturas")
        If ConCoberturas IsNot Nothing Then
            Coberturas = {"CoberturasObligatorias", "CoberturasObligatoriasOpcionales", "CoberturasOpcionales"}.SelectMany(Function(g) CoberturasEnviadas(Hijo(ConCoberturas, g), Valor)).ToList()
            Descuento = Decimal_(Texto(Hijo(ConCoberturas, "Ajuste"), "PorcentajeAjuste"))
        Else
            Dim Condiciones = Hijo(Hijo(Paquete, "ListaCondiciones"), "CondicionesTarificar")
            Coberturas = CoberturasDelPlan(Plan(Id), Valor, Decimal_(Texto(Condiciones, "DeducibleDM")), Decimal_(Texto(Condiciones, "DeducibleRT")))
            Descuento = Decimal_(Texto(Hijo(Hijo(Paquete, "ListaConfiguraciones"), "ConfiguracionPaquete"), "Descuento"))
        End If
        Dim t = Tarifica(Coberturas, Valor, Descuento, FormaPago, 0)
        Return New Emision(Texto(Vehiculo, "numeroSerie"), Texto(Cliente, "rfc"), Texto(Datos, "fechaInicioVigencia"), Id, t, Texto(Hijo(Datos, "InformacionAdicionalCorredor"), "IdAgencia"))
    End Function

    ''' <summary>
    ''' What HDI requires to issue: the vehicle key, model and serial number, and the contracting
    ''' party's RFC, name and e-mail.
    ''' </summary>
    Private Sub ValidaEmision(IdVehiculo As String, Modelo As Integer, Serie As String, Cliente As XElement, Errores As List(Of String))
        If IdVehiculo = "" Then Errores.Add("El vehículo (idVehiculo) es obligatorio.")
        If Modelo <= 0 Then Errores.Add("El modelo del vehículo (idModelo) es obligatorio.")
        If Serie = "" Then Errores.Add("El número de serie del vehículo es obligatorio.")
        If Cliente Is Nothing Then
            Errores.Add("Los datos del contratante son obligatorios.")
            Return
        End If
        If Texto(Cliente, "rfc") = "" Then Errores.Add("El RFC del contratante es obligatorio.")
        If Texto(Cliente, "primerNombre") = "" Then Errores.Add("El nombre del contratante es obligatorio.")
        If Texto(Hijo(Cliente, "Direccion"), "correoElectronico") = "" Then Errores.Add("El correo electrónico del contratante es obligatorio.")
    End Sub

    ''' <summary>
    ''' The charge: the card is checked (digits, check digit, expiry MMAA, security code); a
    ''' refused card or a policy that could not be issued comes back in Error.CcReturMsg.
    ''' </summary>
    Private Function Pago(InfoPago As XElement, Cliente As XElement, p As Emision, Errores As List(Of String)) As XElement
        Dim Tarjeta = Texto(InfoPago, "numCuentaHabiente")
        Dim Vence = Texto(InfoPago, "numVencimientoTarjeta")
        Dim Codigo = Texto(InfoPago, "numCodigoSeguridad")
        If Errores.Count = 0 Then
            If InfoPago Is Nothing Then
                Errores.Add("No se enviaron los datos de pago.")
            ElseIf Not Luhn(Tarjeta, 13, 19) Then
                Errores.Add("Tarjeta rechazada: el número de tarjeta no es válido.")
            ElseIf Not (Vence Like "####" AndAlso Entero(Left(Vence, 2)) >= 1 AndAlso Entero(Left(Vence, 2)) <= 12) Then
                Errores.Add("Tarjeta rechazada: la fecha de vencimiento no es válida.")
            ElseIf Not (Codigo Like "###" OrElse Codigo Like "####") Then
                Errores.Add("Tarjeta rechazada: el código de seguridad no es válido.")
            End If
        End If
        Dim Error_ = E("Error",
                       E("CcErrCode", If(Errores.Count = 0, "00", "05")),
                       E("CcReturMsg", String.Join(" ", Errores)),
                       E("OrderId", If(p Is Nothing, "", p.Cotizacion)),
                       E("Origen", "HDI"),
                       E("Total", Num(If(p Is Nothing, 0D, p.Tarifa.Total))))
        If Errores.Count <> 0 Then Return E("PagarEmitirCotizacionBrokerResponse", Error_)
        Dim Autorizacion = Folio(100000, 900000, Tarjeta, p.Poliza).ToString()
        Return E("PagarEmitirCotizacionBrokerResponse", Error_,
                 E("RespuestaPagoBanco",
                   E("FechaDePago", p.Inicio),
                   E("Moneda", "MXN"),
                   E("Resultado", "APROBADA"),
                   E("NombreCliente", Texto(InfoPago, "nombreTitularTarjeta")),
                   E("FolioTransaccion", p.Cotizacion & Autorizacion),
                   E("Importe", Num(p.Tarifa.PrimerRecibo)),
                   E("TransaccionBancaria", Autorizacion),
                   E("TipoTarjeta", If(Tarjeta.StartsWith("4"), "VISA", If(Tarjeta.StartsWith("3"), "AMEX", "MASTERCARD"))),
                   E("NumeroTarjeta", New String("*"c, Tarjeta.Length - 4) & Right(Tarjeta, 4)),
                   E("Expiracion", Vence),
                   E("TitularPoliza", Trim(Texto(Cliente, "primerNombre") & " " & Texto(Cliente, "apellidoPaterno") & " " & Texto(Cliente, "apellidoMaterno"))),
                   E("NoRecibo", p.Poliza & "01"),
                   E("ReferenciaRecibo", "R" & p.Poliza),
                   E("NoPoliza", p.Poliza),
                   E("NoCotizacion", p.Cotizacion),
                   E("Agencia", p.Agencia),
                   E("Certificado", 1)))
    End Function

    ''' <summary>
    ''' One issued policy: its numbers come from the serial number, RFC, start date and package sent.
    ''' </summary>
    Private Class Emision
        Public Poliza As String = ""
        Public Cotizacion As String = ""
        Public Inicio As String = ""
        Public Agencia As String = ""
        Public Tarifa As New Tarificacion

        Public Sub New()
        End Sub

        Public Sub New(Serie As String, Rfc As String, Inicio As String, Paquete As Integer, Tarifa As Tarificacion, Agencia As String)
            Poliza = Folio(1000000000L, 9000000000L, Serie, Rfc, Inicio, Paquete).ToString()
            Cotizacion = Folio(10000000L, 90000000L, Poliza).ToString()
            Me.Inicio = Inicio
            Me.Tarifa = Tarifa
            Me.Agencia = Agencia
        End Sub

        Public Function InformacionXml(Nombre As String, Optional Errores As List(Of String) = Nothing) As XElement
            Return E(Nombre,
                     E("idCotizacion", Cotizacion),
                     E("idPoliza", Poliza),
                     E("mensajes"),
                     MensajesXml("errores", If(Errores, New List(Of String))),
                     E("idOficina", Agencia),
                     Tarifa.TotalesXml("totales"),
                     E("certificado", If(Poliza = "", 0, 1)))
        End Function
    End Class

#End Region

#Region "Tarifa"

    Private Class Cobertura
        Public Clave As Integer
        Public Descripcion As String
        Public SumaAsegurada As Decimal
        Public Deducible As Decimal
        Public Proveedor As Integer
        Public Prima As Decimal
    End Class

    Private Class Tarificacion
        Public Coberturas As New List(Of Cobertura)
        Public PrimaNeta, Descuento, Financiamiento, Derecho, Iva, Total, PrimerRecibo, Subsecuente As Decimal
        Public NumeroRecibos As Integer

        Public Function TotalesXml(Nombre As String) As XElement
            Return E(Nombre, E("PrimaNeta", Num(PrimaNeta)), E("Descuento", Num(Descuento)), E("Financiamiento", Num(Financiamiento)),
                     E("DerechoPoliza", Num(Derecho)), E("IVA", Num(Iva)), E("PrimaTotal", Num(Total)))
        End Function

        Public Function RecibosXml() As XElement
            Return E("Recibos", E("PrimeraExhibicion", Num(PrimerRecibo)), E("RecibosSubsecuentes", NumeroRecibos - 1), E("Importe", Num(Subsecuente)))
        End Function
    End Class

    ''' <summary>
    ''' The plan of a package code: the residents' and the pick-ups' packages of both settings.
    ''' </summary>
    Private Shared Function Plan(IdPaquete As Integer) As String
        Select Case IdPaquete
            Case 19, 23, 814, 817 : Return "AMPLIA"
            Case 21, 24, 815, 818 : Return "LIMITADA"
            Case 22, 25, 816, 819 : Return "RC EXCESO DE MUERTE"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Receipts a year of each payment form (contado, semestral, trimestral, mensual); 0 for an
    ''' unknown form.
    ''' </summary>
    Private Shared Function Exhibiciones(IdFormaPago As Integer) As Integer
        Select Case IdFormaPago
            Case 326 : Return 1
            Case 327 : Return 2
            Case 325 : Return 4
            Case 324 : Return 12
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' The coverages of a plan, for the express quote, which sends none.
    ''' </summary>
    Private Shared Function CoberturasDelPlan(Plan As String, Valor As Decimal, DeducibleDM As Decimal, DeducibleRT As Decimal) As List(Of Cobertura)
        Dim Lista As New List(Of Cobertura)
        If Plan = "AMPLIA" Then Lista.Add(New Cobertura With {.Clave = 233, .Descripcion = "Daños Materiales", .SumaAsegurada = Valor, .Deducible = DeducibleDM})
        If Plan <> "RC EXCESO DE MUERTE" Then Lista.Add(New Cobertura With {.Clave = 236, .Descripcion = "Robo Total", .SumaAsegurada = Valor, .Deducible = DeducibleRT})
        Lista.Add(New Cobertura With {.Clave = 253, .Descripcion = "Responsabilidad Civil", .SumaAsegurada = 3000000D})
        Lista.Add(New Cobertura With {.Clave = 239, .Descripcion = "Gastos Médicos Ocupantes", .SumaAsegurada = 200000D})
        Lista.Add(New Cobertura With {.Clave = 249, .Descripcion = "Asistencia en Viajes"})
        Lista.Add(New Cobertura With {.Clave = 242, .Descripcion = "Asistencia Jurídica"})
        Return Lista
    End Function

    ''' <summary>
    ''' The coverages sent in one list of a package (Coberturas items); Daños Materiales and Robo
    ''' Total are insured for the vehicle's value.
    ''' </summary>
    Private Shared Function CoberturasEnviadas(Lista As XElement, Valor As Decimal) As List(Of Cobertura)
        Return Hijos(Lista).Select(Function(c) New Cobertura With {
            .Clave = Entero(Texto(c, "Clave")),
            .Descripcion = Texto(c, "Descripcion"),
            .SumaAsegurada = If(Entero(Texto(c, "Clave")) = 233 OrElse Entero(Texto(c, "Clave")) = 236, Valor, Decimal_(Texto(c, "SumaAsegurada"))),
            .Deducible = Decimal_(Texto(c, "Deducible")),
            .Proveedor = Entero(Texto(c, "ProveedorAsistencia"))}).ToList()
    End Function

    ''' <summary>
    ''' Prices the coverages with the stand-ins' car tariff (ContratoWcf.PrimaCobertura): Daños
    ''' Materiales and Robo Total on the vehicle's value, liability and medical expenses on their
    ''' sums insured. Then the discount, the surcharge of the payment form, the policy fee, VAT (the
    ''' percentage sent, else the tariff's) and the receipts: the fee goes in the first.
    ''' </summary>
    Private Shared Function Tarifica(Coberturas As List(Of Cobertura), Valor As Decimal, PorcentajeDescuento As Decimal, IdFormaPago As Integer, PorcentajeIva As Decimal) As Tarificacion
        Dim t As New Tarificacion With {.Coberturas = Coberturas}
        For Each c In Coberturas
            Dim Tipo As String
            Select Case c.Clave
                Case 233 : Tipo = "DM"
                Case 236 : Tipo = "RT"
                Case 253, 264, 266, 267, 366 : Tipo = "RC"
                Case 235, 239, 269 : Tipo = "GM"
                Case Else : Tipo = ""
            End Select
            c.Prima = PrimaCobertura(Tipo, Valor, c.SumaAsegurada, c.Deducible)
        Next
        Dim TasaIva = If(PorcentajeIva > 0, PorcentajeIva / 100, Iva)
        t.NumeroRecibos = Math.Max(1, Exhibiciones(IdFormaPago))
        t.PrimaNeta = Coberturas.Sum(Function(c) c.Prima)
        t.Descuento = Math.Round(t.PrimaNeta * PorcentajeDescuento / 100, 2)
        t.Financiamiento = Math.Round((t.PrimaNeta - t.Descuento) * TasaRecargo(t.NumeroRecibos), 2)
        t.Derecho = Derecho
        t.Iva = Math.Round((t.PrimaNeta - t.Descuento + t.Financiamiento + t.Derecho) * TasaIva, 2)
        t.Total = t.PrimaNeta - t.Descuento + t.Financiamiento + t.Derecho + t.Iva
        If t.NumeroRecibos > 1 Then t.Subsecuente = Math.Round((t.Total - Math.Round(t.Derecho * (1 + TasaIva), 2)) / t.NumeroRecibos, 2)
        t.PrimerRecibo = t.Total - t.Subsecuente * (t.NumeroRecibos - 1)
        Return t
    End Function

#End Region

#Region "XML"

    Private Shared Function E(Nombre As String, ParamArray Contenido() As Object) As XElement
        Return New XElement(ns + Nombre, Contenido)
    End Function

    Private Shared Function MensajesXml(Nombre As String, Textos As List(Of String)) As XElement
        Return E(Nombre, Textos.Select(Function(t, i) E("Mensaje", E("descripcion", t), E("valor", ""), E("IdMensaje", i + 1))))
    End Function

    ''' <summary>
    ''' The first child of e with this local name, whatever its case; Nothing when e is Nothing or
    ''' the child is sent empty (xsi:nil).
    ''' </summary>
    Private Shared Function Hijo(e As XElement, Nombre As String) As XElement
        If e Is Nothing Then Return Nothing
        Return e.Elements().FirstOrDefault(Function(x) String.Equals(x.Name.LocalName, Nombre, StringComparison.OrdinalIgnoreCase) AndAlso
                                               CStr(x.Attribute(XNamespace.Get("http://www.w3.org/2001/XMLSchema-instance") + "nil")) <> "true")
    End Function

    Private Shared Function Hijos(e As XElement) As List(Of XElement)
        If e Is Nothing Then Return New List(Of XElement)
        Return e.Elements().ToList()
    End Function

    Private Shared Function Texto(e As XElement, Nombre As String) As String
        Dim h = Hijo(e, Nombre)
        Return If(h Is Nothing, "", h.Value.Trim())
    End Function

    Private Shared Function Entero(s As String) As Integer
        Dim n As Integer
        Integer.TryParse(s, NumberStyles.Integer, Mx, n)
        Return n
    End Function

    Private Shared Function Decimal_(s As String) As Decimal
        Dim n As Decimal
        Decimal.TryParse(s, NumberStyles.Number, Mx, n)
        Return n
    End Function

    Private Shared Function Num(d As Decimal) As String
        Return d.ToString("0.##", Mx)
    End Function

#End Region
End Class
