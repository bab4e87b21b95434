Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Part of the insurers' stand-in: the SOAP plumbing that the insurers share. Reads a SOAP 1.1
''' or 1.2 envelope, or a plain posted body, and writes response envelopes and faults.
''' </summary>
Public Enum VersionSoap
    Ninguna
    Soap11
    Soap12
End Enum

''' <summary>
''' A fault for the caller: De cliente when the request lacks what the operation needs
''' (soap:Client / env:Sender), otherwise soap:Server / env:Receiver.
''' </summary>
Public Class Falla
    Inherits Exception
    Public ReadOnly Property DeCliente As Boolean
    ''' <summary>The fault's detail element, for a service that declares typed faults; or Nothing.</summary>
    Public Property Detalle As XElement

    Public Sub New(Mensaje As String, Optional DeCliente As Boolean = True)
        MyBase.New(Mensaje)
        Me.DeCliente = DeCliente
    End Sub
End Class

''' <summary>
''' One call to the stand-in, as read from the HTTP request.
''' </summary>
Public Class Peticion
    Public Shared ReadOnly Soap11 As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Public Shared ReadOnly Soap12 As XNamespace = "http://www.w3.org/2003/05/soap-envelope"

    ''' <summary>The path's first segment, in lower case: the insurer.</summary>
    Public ReadOnly Property Prefijo As String
    ''' <summary>The rest of the path, from the slash after the prefix: "/ws/Emision.svc".</summary>
    Public ReadOnly Property Ruta As String
    Public ReadOnly Property Consulta As Specialized.NameValueCollection
    Public ReadOnly Property Metodo As String
    Public ReadOnly Property TipoContenido As String
    Public ReadOnly Property Cuerpo As String
    Public ReadOnly Property Version As VersionSoap
    ''' <summary>The SOAP action: the SOAPAction header (1.1) or the Content-Type's action (1.2).</summary>
    Public ReadOnly Property Accion As String
    ''' <summary>The SOAP header, or Nothing.</summary>
    Public ReadOnly Property Encabezado As XElement
    ''' <summary>The body's first element (SOAP), or the root of a posted XML document.</summary>
    Public ReadOnly Property Mensaje As XElement
    ''' <summary>The operation: the message's name, else the action's or the path's last part.</summary>
    Public ReadOnly Property Operacion As String
    ''' <summary>The content type of a String answer; guessed from its first character when empty.</summary>
    Public Property TipoRespuesta As String = ""

    Public Sub New(Request As HttpListenerRequest)
        Metodo = Request.HttpMethod
        Consulta = Request.QueryString
        TipoContenido = If(Request.ContentType, "")
        Dim Partes = Request.Url.AbsolutePath.TrimStart("/"c).Split(New Char() {"/"c}, 2)
        Prefijo = Partes(0).ToLowerInvariant()
        Ruta = "/" & If(Partes.Length > 1, Partes(1), "")
        Using Lector As New StreamReader(Request.InputStream, If(Request.ContentEncoding, Encoding.UTF8))
            Cuerpo = Lector.ReadToEnd()
        End Using

        Accion = If(Request.Headers("SOAPAction"), "")
        Dim AccionTipo = Regex.Match(TipoContenido, "action\s*=\s*""?([^"";]*)", RegexOptions.IgnoreCase)
        If Accion = "" AndAlso AccionTipo.Success Then Accion = AccionTipo.Groups(1).Value
        Accion = Accion.Trim().Trim(""""c)

        If Cuerpo.TrimStart().StartsWith("<") Then
            Dim Documento As XDocument
            Try
                Documento = XDocument.Parse(Cuerpo)
            Catch ex As Exception
                Throw New Falla("El mensaje no es XML válido: " & ex.Message)
            End Try
            Dim Raiz = Documento.Root
            If Raiz.Name = Soap11 + "Envelope" OrElse Raiz.Name = Soap12 + "Envelope" Then
                Version = If(Raiz.Name.Namespace = Soap11, VersionSoap.Soap11, VersionSoap.Soap12)
                Encabezado = Raiz.Element(Raiz.Name.Namespace + "Header")
                Dim Body = Raiz.Element(Raiz.Name.Namespace + "Body")
                If Body Is Nothing Then Throw New Falla("El sobre SOAP no tiene Body.")
                Mensaje = Body.Elements().FirstOrDefault()
            Else
                Mensaje = Raiz
            End If
        ElseIf TipoContenido.Contains("soap") Then
            Version = If(TipoContenido.Contains("application/soap+xml"), VersionSoap.Soap12, VersionSoap.Soap11)
        End If

        If Mensaje IsNot Nothing Then
            Operacion = Mensaje.Name.LocalName
        Else
            Operacion = If(Accion <> "", Accion, Ruta).TrimEnd("/"c).Split("/"c, "#"c, ":"c).Last()
        End If
    End Sub

    ''' <summary>
    ''' The text of the message's first element (at any depth) with this local name, whatever its
    ''' namespace; else the query string's or the form's value; Nothing when none is sent.
    ''' </summary>
    Public Function Valor(Nombre As String) As String
        If Mensaje IsNot Nothing Then
            Dim Elemento = Mensaje.DescendantsAndSelf().FirstOrDefault(Function(e) e.Name.LocalName = Nombre)
            If Elemento IsNot Nothing Then Return Elemento.Value
        End If
        If Consulta(Nombre) IsNot Nothing Then Return Consulta(Nombre)
        If TipoContenido.StartsWith("application/x-www-form-urlencoded") Then Return Web.HttpUtility.ParseQueryString(Cuerpo)(Nombre)
        Return Nothing
    End Function

    ''' <summary>
    ''' As Valor, but a missing or empty value is a fault for the caller.
    ''' </summary>
    Public Function Requerido(Nombre As String) As String
        Dim v = Valor(Nombre)
        If String.IsNullOrEmpty(v) Then Throw New Falla("Falta " & Nombre & " en " & Operacion & ".")
        Return v
    End Function

    ''' <summary>
    ''' A name in the request message's namespace, for building the response: Nombre("CotizaResult").
    ''' </summary>
    Public Function Nombre(Local As String) As XName
        Return If(Mensaje Is Nothing, XNamespace.None, Mensaje.Name.Namespace) + Local
    End Function

    ''' <summary>
    ''' The operation's wrapped answer: its Response element holding its Result, both in the
    ''' request message's namespace.
    ''' </summary>
    Public Function Resultado(Contenido As Object) As XElement
        Return New XElement(Nombre(Operacion & "Response"), New XElement(Nombre(Operacion & "Result"), Contenido))
    End Function
End Class

''' <summary>
''' Writes the stand-in's answers.
''' </summary>
Public Module Soap
    Public Sub Escribe(Response As HttpListenerResponse, Peticion As Peticion, Respuesta As Object)
        If TypeOf Respuesta Is XElement Then
            If Peticion.Version = VersionSoap.Ninguna Then
                Envia(Response, 200, "text/xml; charset=utf-8", DirectCast(Respuesta, XElement).ToString(SaveOptions.DisableFormatting))
            Else
                Envia(Response, 200, TipoSoap(Peticion), Sobre(Peticion, Respuesta))
            End If
        ElseIf TypeOf Respuesta Is Byte() Then
            Dim Bytes As Byte() = Respuesta
            Dim Tipo = If(Peticion.TipoRespuesta <> "", Peticion.TipoRespuesta, "application/octet-stream")
            If Peticion.TipoRespuesta = "" AndAlso Bytes.Length > 4 AndAlso Encoding.ASCII.GetString(Bytes, 0, 4) = "%PDF" Then Tipo = "application/pdf"
            Envia(Response, 200, Tipo, Bytes)
        Else
            Dim Texto As String = Respuesta.ToString()
            Dim Tipo = Peticion.TipoRespuesta
            If Tipo = "" Then
                Select Case Texto.TrimStart().FirstOrDefault()
                    Case "{"c, "["c : Tipo = "application/json; charset=utf-8"
                    Case "<"c : Tipo = "text/xml; charset=utf-8"
                    Case Else : Tipo = "text/plain; charset=utf-8"
                End Select
            End If
            Envia(Response, 200, Tipo, Texto)
        End If
    End Sub

    ''' <summary>
    ''' A SOAP fault in the request's version (1.1 when it was not SOAP), with HTTP status 500.
    ''' </summary>
    Public Sub EscribeFalla(Response As HttpListenerResponse, Peticion As Peticion, Falla As Falla)
        Dim Fault As XElement
        If Peticion IsNot Nothing AndAlso Peticion.Version = VersionSoap.Soap12 Then
            Dim env = Peticion.Soap12
            Fault = New XElement(env + "Fault",
                                 New XElement(env + "Code", New XElement(env + "Value", "env:" & If(Falla.DeCliente, "Sender", "Receiver"))),
                                 New XElement(env + "Reason", New XElement(env + "Text", New XAttribute(XNamespace.Xml + "lang", "es"), Falla.Message)),
                                 If(Falla.Detalle Is Nothing, Nothing, New XElement(env + "Detail", Falla.Detalle)))
        Else
            Fault = New XElement(Peticion.Soap11 + "Fault",
                                 New XElement("faultcode", "soap:" & If(Falla.DeCliente, "Client", "Server")),
                                 New XElement("faultstring", Falla.Message),
                                 If(Falla.Detalle Is Nothing, Nothing, New XElement("detail", Falla.Detalle)))
        End If
        Dim Version = If(Peticion Is Nothing OrElse Peticion.Version = VersionSoap.Ninguna, VersionSoap.Soap11, Peticion.Version)
        Envia(Response, 500, If(Version = VersionSoap.Soap12, "application/soap+xml; charset=utf-8", "text/xml; charset=utf-8"), Sobre(Version, Fault))
    End Sub

    Private Function TipoSoap(Peticion As Peticion) As String
        Return If(Peticion.Version = VersionSoap.Soap12, "application/soap+xml; charset=utf-8", "text/xml; charset=utf-8")
    End Function

    Private Function Sobre(Peticion As Peticion, Contenido As XElement) As String
        Return Sobre(Peticion.Version, Contenido)
    End Function

    Private Function Sobre(Version As VersionSoap, Contenido As XElement) As String
        Dim ns = If(Version = VersionSoap.Soap12, Peticion.Soap12, Peticion.Soap11)
        Dim Prefijo = If(Version = VersionSoap.Soap12, "env", "soap")
        Return New XElement(ns + "Envelope", New XAttribute(XNamespace.Xmlns + Prefijo, ns),
                            New XElement(ns + "Body", Contenido)).ToString(SaveOptions.DisableFormatting)
    End Function

    Private Sub Envia(Response As HttpListenerResponse, Estado As Integer, Tipo As String, Texto As String)
        Envia(Response, Estado, Tipo, New UTF8Encoding(False).GetBytes(Texto))
    End Sub

    Private Sub Envia(Response As HttpListenerResponse, Estado As Integer, Tipo As String, Bytes As Byte())
        Response.StatusCode = Estado
        Response.ContentType = Tipo
        Response.ContentLength64 = Bytes.Length
        Response.OutputStream.Write(Bytes, 0, Bytes.Length)
        Response.OutputStream.Close()
    End Sub
End Module
