Imports Car = garnerex.EL.LatCotiza
Imports Tax = garnerex.EL.LatCotizaTax

''' <summary>
''' Part of the insurers' stand-in: Latino Seguros under /latino/, for the clients in EL's
''' LatCotiza (ICotizadorLatino, cars) and LatCotizaTax (ICotizadorTaxis, taxis), told apart by
''' the SOAP action: Cotizar, Guardar, Emitir, ObtenerClientes, AgregarCliente,
''' ObtenerDomicilioCU and AgregarDomicilioCU; and the printed files under /latino/caratula/.
''' A quote prices the coverages sent on the car's value; Guardar numbers it from its quote id;
''' Emitir numbers the policy from the quote number and lists its documents; clients and their
''' addresses are kept while the stand-in runs, found by RFC. What the operation needs and the
''' request lacks comes back in Latino's own messages (mensajes), with no amounts and no numbers.
''' </summary>
Public Class Latino
    Implements IAseguradora

    Private Const SinResultado = "NO SE ENCONTRO NINGUN RESULTADO"
    Private Shared ReadOnly Clientes As New Dictionary(Of String, Registrado)
    Private Shared ReadOnly Domicilios As New Dictionary(Of String, List(Of String))

    Private Class Registrado
        Public Clave, Nombre, Paterno, Materno, Sigla, FechaRfc, Homo As String
    End Class

    Public ReadOnly Property Prefijo As String Implements IAseguradora.Prefijo
        Get
            Return "latino"
        End Get
    End Property

    Public Function Atiende(Peticion As Peticion) As Object Implements IAseguradora.Atiende
        If Peticion.Ruta.StartsWith("/caratula/", StringComparison.OrdinalIgnoreCase) Then Return Caratula(Peticion)
        Dim Taxi = Peticion.Accion.Contains("/ICotizadorTaxis/")
        Dim p = If(Peticion.Mensaje Is Nothing, Nothing, Peticion.Mensaje.Elements().FirstOrDefault())
        Dim Respuesta As Object
        Select Case Peticion.Operacion
            Case "Cotizar"
                Respuesta = If(Taxi, CObj(Cotiza(LeeDC(Of Tax.DatosEntrada)(Parte(Peticion, "getCotizar")))), Cotiza(LeeDC(Of Car.DatosCotizar)(Parte(Peticion, "datosCotizar"))))
            Case "Guardar"
                If Taxi Then
                    Dim d = LeeDC(Of Tax.DatosGuardar)(Parte(Peticion, "getGuardar"))
                    Respuesta = Guarda(New Tax.Respuesta(), d.IDCotizacionWCF, d.VigenciaInicial)
                Else
                    Dim d = LeeDC(Of Car.DatosGuardar)(Parte(Peticion, "datosGuardar"))
                    Respuesta = Guarda(New Car.Respuesta(), d.IDCotizacionWCF, d.VigenciaInicial)
                End If
            Case "Emitir"
                If Taxi Then
                    Dim d = LeeDC(Of Tax.DatosEmitir)(Parte(Peticion, "datosEmitir"))
                    Respuesta = Emite(New Tax.Respuesta(), d.IDCotizacionWCF, d.NumeroCotizacion, d.ClaveCliente, d.ClaveDomicilio, If(d.datosAuto Is Nothing, "", d.datosAuto.NumeroSerie), d.VigenciaInicial)
                Else
                    Dim d = LeeDC(Of Car.DatosEmitir)(Parte(Peticion, "datosEmitir"))
                    Respuesta = Emite(New Car.Respuesta(), d.IDCotizacionWCF, d.NumeroCotizacion, d.ClaveCliente, d.ClaveDomicilio, If(d.datosAuto Is Nothing, "", d.datosAuto.NumeroSerieAuto), d.VigenciaInicial)
                End If
            Case "ObtenerClientes", "AgregarCliente", "ObtenerDomicilioCU", "AgregarDomicilioCU"
                If p Is Nothing Then Throw New Falla("Falta el cliente en " & Peticion.Operacion & ".")
                Respuesta = If(Taxi, ClienteTaxi(Peticion.Operacion, LeeDC(Of Tax.DatosCliente)(p)), ClienteAuto(Peticion.Operacion, LeeDC(Of Car.DatosCliente)(p)))
            Case Else
                Return Nothing
        End Select
        Return New XElement(Peticion.Nombre(Peticion.Operacion & "Response"), EscribeDC(Respuesta, Peticion.Nombre(Peticion.Operacion & "Result")))
    End Function

    ''' <summary>
    ''' Coverage keys as ObjLatino and ObjLatinoTax send them.
    ''' </summary>
    Private Shared Function Tipo(Clave As String) As String
        Select Case Clave
            Case "DM", "RT", "RC", "GM" : Return Clave
            Case Else : Return ""
        End Select
    End Function

    ''' <summary>
    ''' Receipts a year for ClaveFormaPago: 0 yearly, 1 half-yearly, 2 quarterly, 3 monthly.
    ''' </summary>
    Private Shared Function Partes(ClaveFormaPago As String) As Integer
        Select Case ClaveFormaPago
            Case "1" : Return 2
            Case "2" : Return 4
            Case "3" : Return 12
            Case Else : Return 1
        End Select
    End Function

    Private Function Cotiza(d As Car.DatosCotizar) As Car.RespuestaCotizar
        Dim Falta = ""
        If d.credenciales Is Nothing OrElse String.IsNullOrEmpty(d.credenciales.IdApp) Then
            Falta = "IdApp"
        ElseIf d.datosAuto Is Nothing OrElse String.IsNullOrEmpty(d.datosAuto.ClaveVehiculo) Then
            Falta = "ClaveVehiculo"
        ElseIf Not IsNumeric(d.datosAuto.ClaveModelo) Then
            Falta = "ClaveModelo"
        ElseIf d.caracteristicasCotizacion Is Nothing OrElse String.IsNullOrEmpty(d.caracteristicasCotizacion.ClavePaquete) Then
            Falta = "ClavePaquete"
        ElseIf d.coberturasAmparadas Is Nothing OrElse Not d.coberturasAmparadas.Any(Function(c) c IsNot Nothing) Then
            Falta = "coberturasAmparadas"
        End If
        If Falta <> "" Then Return New Car.RespuestaCotizar With {.mensajes = {"El dato " & Falta & " es requerido"}, .Coberturas = {}}

        Dim Valor = ValorAuto(CDec(d.ValorFactura), CInt(d.datosAuto.ClaveModelo), d.datosAuto.ClaveVehiculo)
        Dim Coberturas = d.coberturasAmparadas.Where(Function(c) c IsNot Nothing).ToList()
        For Each c In Coberturas
            c.PrimaNeta = Importe(PrimaCobertura(Tipo(c.Clave), Valor, CDec(c.SumaAsegurada), CDec(c.PorcentajeDeducible)))
            If c.Clave = "DM" OrElse c.Clave = "RT" Then c.SumaAsegurada = Valor
        Next
        Dim Neta = Coberturas.Sum(Function(c) CDec(Val(c.PrimaNeta)))
        Dim Inicio = Date.Today
        Dim Forma = Recibos(Neta, Partes(d.caracteristicasCotizacion.ClaveFormaPago), Inicio)
        Dim Id = Folio(1000000, 9000000, d.datosAuto.ClaveVehiculo, d.datosAuto.ClaveModelo, d.caracteristicasCotizacion.ClavePaquete, d.caracteristicasCotizacion.ClaveFormaPago, Valor, Neta)
        Return New Car.RespuestaCotizar With {
            .IDCotizacionWCF = CStr(Id), .NumeroReferencia = "LAT" & Id.ToString().PadLeft(21, "0"c),
            .PrimaNeta = Neta, .RecargoPagoFraccionado = Forma.Sum(Function(r) r.Recargo), .GastosExpedicion = Derecho,
            .SubTotal = Forma.Sum(Function(r) r.Neta + r.Recargo + r.Derecho), .Iva = Forma.Sum(Function(r) r.Iva),
            .TotalPrimerRecibo = Forma(0).Total, .TotalReciboSubsecuente = If(Forma.Count > 1, Forma(1).Total, 0D),
            .TotalPrimaAnual = Recibos(Neta, 1, Inicio).Sum(Function(r) r.Total), .TotalPrimaSemestral = Recibos(Neta, 2, Inicio).Sum(Function(r) r.Total),
            .TotalPrimaTrimestral = Recibos(Neta, 4, Inicio).Sum(Function(r) r.Total), .TotalPrimaMensual = Recibos(Neta, 12, Inicio).Sum(Function(r) r.Total),
            .Coberturas = Coberturas.ToArray(), .mensajes = {}}
    End Function

    Private Function Cotiza(d As Tax.DatosEntrada) As Tax.RespuestaCotizar
        Dim Falta = ""
        If d.credencial Is Nothing OrElse d.credencial.IdApp <= 0 Then
            Falta = "IdApp"
        ElseIf String.IsNullOrEmpty(d.ClaveVehiculo) Then
            Falta = "ClaveVehiculo"
        ElseIf Not IsNumeric(d.Modelo) Then
            Falta = "Modelo"
        ElseIf String.IsNullOrEmpty(d.ClavePaquete) Then
            Falta = "ClavePaquete"
        ElseIf d.coberturasAmparadas Is Nothing OrElse Not d.coberturasAmparadas.Any(Function(c) c IsNot Nothing) Then
            Falta = "coberturasAmparadas"
        End If
        If Falta <> "" Then Return New Tax.RespuestaCotizar With {.Mensajes = {"El dato " & Falta & " es requerido"}, .Coberturas = {}}

        Dim Valor = ValorAuto(CDec(d.ValorFactura), CInt(d.Modelo), d.ClaveVehiculo)
        Dim Coberturas = d.coberturasAmparadas.Where(Function(c) c IsNot Nothing).ToList()
        For Each c In Coberturas
            ' A taxi is on the road all day: its premium is half again a private car's.
            c.PrimaNeta = Importe(PrimaCobertura(Tipo(c.Clave), Valor, CDec(c.SumaAsegurada), CDec(c.PorcentajeDeducible)) * 1.5D)
            If c.Clave = "DM" OrElse c.Clave = "RT" Then c.SumaAsegurada = Valor
        Next
        Dim Neta = Coberturas.Sum(Function(c) CDec(Val(c.PrimaNeta)))
        Dim Forma = Recibos(Neta, Partes(d.ClaveFormaPago), Date.Today)
        Dim Id = Folio(1000000, 9000000, d.ClaveVehiculo, d.Modelo, d.ClavePaquete, d.ClaveFormaPago, Valor, Neta)
        Return New Tax.RespuestaCotizar With {
            .IDCotizacionWCF = CStr(Id), .PrimaNeta = Neta, .RecargoPagoFraccionado = Forma.Sum(Function(r) r.Recargo), .GastosExpedicion = Derecho,
            .SubTotal = Forma.Sum(Function(r) r.Neta + r.Recargo + r.Derecho), .Iva = Forma.Sum(Function(r) r.Iva), .PrimaTotal = Forma.Sum(Function(r) r.Total),
            .Coberturas = Coberturas.ToArray(), .Mensajes = {}}
    End Function

    ''' <summary>
    ''' Guardar: the quote number that Latino gives a priced quote id.
    ''' </summary>
    Private Function Guarda(Respuesta As Object, Id As String, VigenciaInicial As String) As Object
        Dim Falta = If(Not IsNumeric(Id), "IDCotizacionWCF", If(Fecha(VigenciaInicial) Is Nothing, "VigenciaInicial", ""))
        Respuesta.IDCotizacionWCF = Id
        If Falta <> "" Then
            Mensajes(Respuesta, "El dato " & Falta & " es requerido")
        Else
            Respuesta.NumeroCotizacion = "C" & Id
            Mensajes(Respuesta)
        End If
        Return Respuesta
    End Function

    ''' <summary>
    ''' Emitir: the policy number made from the quote number, for a registered client and address,
    ''' and its documents as a list of addresses (Caratula).
    ''' </summary>
    Private Function Emite(Respuesta As Object, Id As String, NumeroCotizacion As String, ClaveCliente As String, ClaveDomicilio As String, Serie As String, VigenciaInicial As String) As Object
        Dim Falta = ""
        If String.IsNullOrEmpty(NumeroCotizacion) OrElse Not NumeroCotizacion.StartsWith("C") Then
            Falta = "El dato NumeroCotizacion es requerido"
        ElseIf String.IsNullOrEmpty(Serie) Then
            Falta = "El dato NumeroSerie es requerido"
        ElseIf Fecha(VigenciaInicial) Is Nothing Then
            Falta = "El dato VigenciaInicial es requerido"
        Else
            SyncLock Clientes
                If Not Clientes.Values.Any(Function(c) c.Clave = ClaveCliente) Then
                    Falta = "El cliente " & ClaveCliente & " no existe"
                ElseIf Not Domicilios.ContainsKey(ClaveCliente) OrElse Not Domicilios(ClaveCliente).Contains(ClaveDomicilio) Then
                    Falta = "El domicilio " & ClaveDomicilio & " no existe"
                End If
            End SyncLock
        End If
        Respuesta.IDCotizacionWCF = Id
        Respuesta.NumeroCotizacion = NumeroCotizacion
        Respuesta.NumeroPoliza = ""
        If Falta <> "" Then
            Mensajes(Respuesta, Falta)
            Return Respuesta
        End If
        Dim Poliza = "15" & NumeroCotizacion.Substring(1).PadLeft(10, "0"c)
        Dim Base = Direccion & "/latino/caratula/"
        Respuesta.NumeroPoliza = Poliza
        Respuesta.Caratula = String.Join("|", Enumerable.Range(0, Documentos.Length).Select(Function(i) Base & Poliza & "-" & i & ".pdf"))
        Mensajes(Respuesta)
        Return Respuesta
    End Function

    ''' <summary>
    ''' The documents of an issued policy, in the order ImprimeLatino names them (3 the policy, 4
    ''' the receipt, 6 the endorsement).
    ''' </summary>
    Private Shared ReadOnly Documentos As String() = {"Aviso de privacidad", "Condiciones generales", "Carta de bienvenida", "Poliza", "Recibo de pago", "Tarjeta de asistencia", "Endoso"}

    Private Function Caratula(Peticion As Peticion) As Object
        Dim Partes = IO.Path.GetFileNameWithoutExtension(Peticion.Ruta).Split("-"c)
        Dim i As Integer
        If Partes.Length <> 2 OrElse Not Integer.TryParse(Partes(1), i) OrElse i < 0 OrElse i >= Documentos.Length Then Throw New Falla("No existe el documento " & Peticion.Ruta & ".")
        Peticion.TipoRespuesta = "application/pdf"
        Return Pdf("Latino Seguros - " & Documentos(i), {"Poliza: " & Partes(0), "Documento " & (i + 1) & " de " & Documentos.Length, "Impreso: " & Date.Today.ToString("dd/MM/yyyy")})
    End Function

    ''' <summary>
    ''' Sets the answer's messages: mensajes on the car's types, Mensajes on the taxi's.
    ''' </summary>
    Private Shared Sub Mensajes(Respuesta As Object, ParamArray Textos As String())
        If TypeOf Respuesta Is Tax.Respuesta Then Respuesta.Mensajes = Textos Else Respuesta.mensajes = Textos
    End Sub

    ''' <summary>
    ''' Looks a client up by RFC, or registers it (with its addresses); looks up or registers the
    ''' addresses of a client key. Answers the messages and what was found or made.
    ''' </summary>
    Private Function Registro(Operacion As String, Credencial As String, c As Object, ByRef Encontrados As List(Of Registrado), ByRef Claves As List(Of String)) As String
        Encontrados = New List(Of Registrado) : Claves = New List(Of String)
        If String.IsNullOrEmpty(Credencial) Then Return "El dato IdApp es requerido"
        If c Is Nothing Then Return "El dato cliente es requerido"
        Dim Rfc = CStr(c.SIGLA_RFC) & CStr(c.FECHA_RFC) & CStr(c.HOMO_RFC)
        SyncLock Clientes
            Select Case Operacion
                Case "ObtenerClientes"
                    If Rfc = "" Then Return "El dato RFC es requerido"
                    If Not Clientes.ContainsKey(Rfc) Then Return SinResultado
                    Encontrados.Add(Clientes(Rfc))
                Case "AgregarCliente"
                    If String.IsNullOrEmpty(c.Nombre) OrElse String.IsNullOrEmpty(CStr(c.SIGLA_RFC)) OrElse String.IsNullOrEmpty(CStr(c.FECHA_RFC)) Then Return "Los datos Nombre y RFC son requeridos"
                    If Fecha(c.FechaNacimiento) Is Nothing Then Return "El dato FechaNacimiento es requerido"
                    If Clientes.ContainsKey(Rfc) Then Return "El cliente ya existe: " & Clientes(Rfc).Clave
                    Dim Nuevo As New Registrado With {.Clave = CStr(Folio(100000, 900000, Rfc, c.Nombre)), .Nombre = c.Nombre, .Paterno = c.ApellidoPaterno, .Materno = c.ApellidoMaterno, .Sigla = c.SIGLA_RFC, .FechaRfc = c.FECHA_RFC, .Homo = c.HOMO_RFC}
                    Clientes(Rfc) = Nuevo
                    Claves.Add(Nuevo.Clave)
                    AgregaDomicilios(Nuevo.Clave, c.domicilios)
                    Return "CLIENTE REGISTRADO: " & Nuevo.Clave
                Case "ObtenerDomicilioCU"
                    If String.IsNullOrEmpty(c.ClaveCliente) Then Return "El dato ClaveCliente es requerido"
                    If Not Domicilios.ContainsKey(c.ClaveCliente) OrElse Domicilios(c.ClaveCliente).Count = 0 Then Return SinResultado
                    Claves.AddRange(Domicilios(c.ClaveCliente))
                Case "AgregarDomicilioCU"
                    If String.IsNullOrEmpty(c.ClaveCliente) OrElse Not Clientes.Values.Any(Function(r) r.Clave = c.ClaveCliente) Then Return "El cliente " & CStr(c.ClaveCliente) & " no existe"
                    Dim Nuevas = AgregaDomicilios(c.ClaveCliente, c.domicilios)
                    If Nuevas.Count = 0 Then Return "El dato domicilios es requerido"
                    Claves.AddRange(Nuevas)
                    Return "DOMICILIO REGISTRADO: " & Nuevas(0)
            End Select
        End SyncLock
        Return ""
    End Function

    Private Function AgregaDomicilios(Cliente As String, Lista As IEnumerable) As List(Of String)
        Dim Nuevas As New List(Of String)
        If Not Domicilios.ContainsKey(Cliente) Then Domicilios(Cliente) = New List(Of String)
        For Each d In If(Lista, New Object() {})
            If d Is Nothing OrElse String.IsNullOrEmpty(d.Calle) OrElse String.IsNullOrEmpty(d.CodigoPostal) Then Continue For
            Dim Clave = CStr(Folio(1000, 9000, Cliente, d.Calle, d.NumeroExterior, d.CodigoPostal, d.ClaveColonia))
            If Not Domicilios(Cliente).Contains(Clave) Then Domicilios(Cliente).Add(Clave)
            Nuevas.Add(Clave)
        Next
        Return Nuevas
    End Function

    Private Function ClienteAuto(Operacion As String, d As Car.DatosCliente) As Object
        Dim Encontrados As List(Of Registrado) = Nothing, Claves As List(Of String) = Nothing
        Dim Mensaje = Registro(Operacion, If(d.credenciales Is Nothing, "", d.credenciales.IdApp), d.cliente, Encontrados, Claves)
        Dim Textos = If(Mensaje = "", New String() {}, {Mensaje})
        Select Case Operacion
            Case "ObtenerClientes"
                Return New Car.RespuestaObtenerCliente With {.mensajes = Textos, .Clientes = Encontrados.Select(Function(r) New Car.Cliente With {.ClaveCliente = r.Clave, .Nombre = r.Nombre, .ApellidoPaterno = r.Paterno, .ApellidoMaterno = r.Materno, .SIGLA_RFC = r.Sigla, .FECHA_RFC = r.FechaRfc, .HOMO_RFC = r.Homo}).ToArray()}
            Case "AgregarCliente"
                Return New Car.RespuestaCliente With {.ClaveCliente = Claves.FirstOrDefault(), .Mensajes = Textos}
            Case Else
                Return New Car.ListDomicilio With {.mensajes = Textos, .domicilios = Claves.Select(Function(k) New Car.DomicilioFull With {.ClaveDomicilio = k}).ToArray()}
        End Select
    End Function

    Private Function ClienteTaxi(Operacion As String, d As Tax.DatosCliente) As Object
        Dim Encontrados As List(Of Registrado) = Nothing, Claves As List(Of String) = Nothing
        Dim Mensaje = Registro(Operacion, If(d.credencial Is Nothing OrElse d.credencial.IdApp <= 0, "", CStr(d.credencial.IdApp)), d.cliente, Encontrados, Claves)
        Dim Textos = If(Mensaje = "", New String() {}, {Mensaje})
        Select Case Operacion
            Case "ObtenerClientes"
                Return New Tax.RespuestaObtenerCliente With {.Mensajes = Textos, .Clientes = Encontrados.Select(Function(r) New Tax.Cliente With {.ClaveCliente = r.Clave, .Nombre = r.Nombre, .ApellidoPaterno = r.Paterno, .ApellidoMaterno = r.Materno, .SIGLA_RFC = r.Sigla, .FECHA_RFC = r.FechaRfc, .HOMO_RFC = r.Homo}).ToArray()}
            Case "AgregarCliente"
                Return New Tax.RespuestaCliente With {.ClaveCliente = Claves.FirstOrDefault(), .Mensajes = Textos}
            Case Else
                Return New Tax.ListDomicilio With {.mensajes = Textos, .domicilios = Claves.Select(Function(k) New Tax.DomicilioFull With {.ClaveDomicilio = k}).ToArray()}
        End Select
    End Function
End Class
