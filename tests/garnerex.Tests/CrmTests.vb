Imports Newtonsoft.Json.Linq
Imports Xunit

''' <summary>
''' CRM registration and vehicle codes through the started back end (api.ashx, the CRM stand-in
''' under the seed Config's EndPointCrm and UrlWeb): what the CRM answers is logged in PolizaLog,
''' or kept by Registro in the web's Tarifas folder.
''' </summary>
Public Class CrmJobTests

    ''' <summary>The web folder the back end serves (CotizacionTmp, Tarifas).</summary>
    Private Shared ReadOnly Web As String = If(Environment.GetEnvironmentVariable("GARNEREX_WEB"),
        IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "web")))

    Private ReadOnly Sufijo As String = Guid.NewGuid().ToString("N").Substring(0, 8)

    ''' <summary>
    ''' The quote's registration reached the CRM and came back without an error.
    ''' </summary>
    Private Shared Sub Registrado(No As String)
        Dim Log = Bitacora(No)
        Assert.Contains(Log, Function(r) r("Evento").ToString() = "WebService" AndAlso r("Mensaje").ToString() = "Fin")
        Assert.DoesNotContain(Log, Function(r) r("Tipo").ToString() = "Error")
    End Sub

    <Fact>
    Public Sub ObteniendoCveAmisAnswersTheVersionsCodes()
        Dim UrlWeb = Consulta("SELECT UrlWeb FROM Config").Rows(0)(0).ToString()
        Dim Codigos = CType(Servidor.Trabajo("ObteniendoCveAmis", "VersionID", "1001", "EndPoints", UrlWeb)("Resultado"), JArray)
        Assert.Equal(18, Codigos.Count)
        Assert.Equal({"AMI", "12345", "ABA", "5001"}, {Codigos(0)("ID").ToString(), Codigos(0)("Cve").ToString(), Codigos(2)("ID").ToString(), Codigos(2)("Cve").ToString()})
        ' A version the catalog does not hold has no codes.
        Assert.Empty(CType(Servidor.Trabajo("ObteniendoCveAmis", "VersionID", "999999", "EndPoints", UrlWeb)("Resultado"), JArray))
    End Sub

    <Fact>
    Public Sub RegistrandoCotSendsTheQuoteAndAnswersItsUser()
        Dim No = Servidor.NuevaCotizacion()
        Assert.Equal("TEST", Servidor.Trabajo("RegistrandoCot", "CotizacionID", No)("Resultado").ToString())
        Registrado(No)
    End Sub

    <Fact>
    Public Sub RegistrandoSendsTheNumberedPolicy()
        Dim No = Servidor.NuevaCotizacion()
        Dim Poliza As New JObject From {{"_NoPoliza", "P" & No.Substring(3)}, {"_Status", 1}}
        Assert.True(CBool(Servidor.Trabajo("PolizaAuto.ActualizaE", "no", No, "obj", Poliza.ToString())("Resultado")))
        Assert.Equal("TEST", Servidor.Trabajo("Registrando", "CotizacionID", No)("Resultado").ToString())
        Registrado(No)
    End Sub

    ''' <summary>
    ''' A file as the front end leaves it in CotizacionTmp for a case or a work order.
    ''' </summary>
    Private Function Anexo() As String
        Dim Nombre = "anexo" & Sufijo & ".txt"
        IO.Directory.CreateDirectory(IO.Path.Combine(Web, "CotizacionTmp"))
        IO.File.WriteAllText(IO.Path.Combine(Web, "CotizacionTmp", Nombre), "foto del choque")
        Return Nombre
    End Function

    <Fact>
    Public Sub RegistrandoCasoCarriesItsAttachment()
        Dim Anexo = Me.Anexo()
        Assert.Equal("RL53", Servidor.Trabajo("RegistrandoCaso", "User", "RL53", "Tipo", "Siniestro", "Descripcion", "Caso" & Sufijo, "Anexo", Anexo, "Cont", "text/plain")("Resultado").ToString())
        Dim Caso = XElement.Load(IO.Path.Combine(Web, "Tarifas", "RegistroCasoResp-Caso" & Sufijo & ".xml"))
        Assert.Equal({"", "Otro:" & Anexo & " (15 bytes)"}, {Caso.Element("Error").Value, Caso.Attribute("Archivos").Value})
        Assert.StartsWith("CASO-Siniestro-", Caso.Attribute("Registrado").Value)
    End Sub

    <Fact>
    Public Sub RegistrandoOTCarriesItsAttachment()
        Dim Anexo = Me.Anexo()
        Assert.Equal("RL53", Servidor.Trabajo("RegistrandoOT", "User", "RL53", "Tipo", "Endoso", "Comentarios", "OT" & Sufijo, "Nombre", "Juan", "Anexo", Anexo, "Cont", "text/plain")("Resultado").ToString())
        Dim OT = XElement.Load(IO.Path.Combine(Web, "Tarifas", "RegistroOTResp-OT" & Sufijo & ".xml"))
        Assert.Equal({"", "Otro:" & Anexo & " (15 bytes)"}, {OT.Element("Error").Value, OT.Attribute("Archivos").Value})
        Assert.StartsWith("OT-Endoso-", OT.Attribute("Registrado").Value)
    End Sub

End Class

''' <summary>
''' The policy's mail to the customer (Registro.EnvioPoliza) through the started back end: the mail
''' server that scripts/start.sh runs keeps each message as a file in run/correo/new.
''' </summary>
Public Class MailJobTests

    Private Shared ReadOnly Raiz As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    Private Shared ReadOnly Web As String = If(Environment.GetEnvironmentVariable("GARNEREX_WEB"), IO.Path.Combine(Raiz, "web"))
    Private Shared ReadOnly Correo As String = If(Environment.GetEnvironmentVariable("GARNEREX_CORREO"), IO.Path.Combine(Raiz, "run", "correo"))

    <Fact>
    Public Sub EnvioPolizaMailsThePolicyToTheCustomer()
        Dim No = Servidor.NuevaCotizacion()
        Dim NoPoliza = "P" & No.Substring(3)
        Dim Poliza As New JObject From {{"_NoPoliza", NoPoliza}, {"_Status", 1}}
        Assert.True(CBool(Servidor.Trabajo("PolizaAuto.ActualizaE", "no", No, "obj", Poliza.ToString())("Resultado")))
        Dim Pdf = "P000" & NoPoliza.PadLeft(20, "0"c) & ".PDF"
        IO.Directory.CreateDirectory(IO.Path.Combine(Web, "PolizasTmp"))
        IO.File.WriteAllText(IO.Path.Combine(Web, "PolizasTmp", Pdf), "%PDF-1.4 " & NoPoliza)

        Assert.Equal("", Servidor.Trabajo("Registro.EnvioPoliza", "CotizacionID", No, "Cuerpo", "<p>Estimado cliente: le enviamos su poliza <b>" & NoPoliza & "</b>.</p>")("Resultado").ToString())
        Dim Mensaje = IO.Directory.GetFiles(IO.Path.Combine(Correo, "new")).Select(Function(f) IO.File.ReadAllText(f)).Single(Function(t) t.Contains("<b>" & NoPoliza & "</b>"))
        Assert.Contains("X-RcptTo: juan@localhost", Mensaje)
        Assert.Contains("filename=" & Pdf, Mensaje)
    End Sub

End Class
