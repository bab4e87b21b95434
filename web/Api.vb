Imports System.Web
Imports Newtonsoft.Json

''' <summary>
''' The start of the back end: the generic handler behind api.ashx. It reads the job's name
''' (job) and its arguments from the query string or the form, calls the project's own entry
''' point and writes back what it returns, with the ByRef message, as JSON:
''' {"Resultado": ..., "Msg": ...}. Objects, lists and enums are sent as JSON text or by name.
''' </summary>
Public Class Api
    Implements IHttpHandler, SessionState.IRequiresSessionState

    ''' <summary>
    ''' One line a job: its name and the call it makes.
    ''' </summary>
    Private Shared ReadOnly Trabajos As New Dictionary(Of String, Func(Of Argumentos, Object))(StringComparer.OrdinalIgnoreCase) From {
        {"PolizaAuto.Inserta", Function(a) EL.PolizaAuto.Instancia.Inserta(a.Valor(Of EL.ObjCotizacion)("obj"), a.Msg)},
        {"PolizaAuto.Actualiza", Function(a) EL.PolizaAuto.Instancia.Actualiza(a("no"), a.Valor(Of EL.ObjCotizacion)("obj"), a.Msg)},
        {"PolizaAuto.ActualizaE", Function(a) EL.PolizaAuto.Instancia.ActualizaE(a("no"), a.Valor(Of EL.ObjPoliza)("obj"), a.Msg)},
        {"PolizaAuto.ActualizaP", Function(a) EL.PolizaAuto.Instancia.ActualizaP(a("no"), a.Valor(Of EL.ObjPoliza)("obj"), a.Msg)},
        {"PolizaAuto.ActualizaA", Function(a) EL.PolizaAuto.Instancia.ActualizaA(a("no"), a.Valor(Of EL.ObjPersona)("obj"), a.Msg)},
        {"PolizaAuto.ActualizaC", Function(a) EL.PolizaAuto.Instancia.ActualizaC(a("no"), a.Valor(Of EL.ObjPersona)("obj"), a.Msg)},
        {"PolizaAuto.ActualizaDa", Function(a) EL.PolizaAuto.Instancia.ActualizaDa(a("no"), a.Valor(Of EL.ObjDireccion)("obj"), a.Msg)},
        {"PolizaAuto.ActualizaDc", Function(a) EL.PolizaAuto.Instancia.ActualizaDc(a("no"), a.Valor(Of EL.ObjDireccion)("obj"), a.Msg)},
        {"PolizaAuto.ActualizaV", Function(a) EL.PolizaAuto.Instancia.ActualizaV(a("no"), a.Valor(Of EL.ObjVehiculo)("obj"), a.Msg)},
        {"PolizaAuto.Adicionales", Function(a) EL.PolizaAuto.Instancia.Adicionales(a("no"), a.Valor(Of EL.ObjAdicionales)("obj"), a.Msg)},
        {"PolizaAuto.Tarjeta", Function(a) EL.PolizaAuto.Instancia.Tarjeta(a("no"), a.Valor(Of EL.ObjTarjeta)("obj"), a.Msg)},
        {"PolizaAuto.Recibo", Function(a) EL.PolizaAuto.Instancia.Recibo(a("no"), a.Valor(Of EL.ObjRecibo)("obj"), a.Msg)},
        {"sUsuario.inserta", Function(a) EL.sUsuario.ejecuta.inserta(a.Valor(Of EL.oUsuario)("obj"))},
        {"sUsuario.selecciona", Function(a) EL.sUsuario.ejecuta.selecciona(a("id"))},
        {"sUsuario.setEmpresas", Function(a)
                                     ' The lambda returns the id it was given, as text, rather
                                     ' than anything from setEmpresas. When "empresas" is missing
                                     ' or empty, Valor hands setEmpresas Nothing.
                                     EL.sUsuario.ejecuta.setEmpresas(a("id"), a.Valor(Of List(Of Integer))("empresas"))
                                     Return a("id")
                                 End Function},
        {"sUsuario.logging", Function(a) EL.sUsuario.ejecuta.logging(a("nombre"), a("contrasena"), a("idEmpresa"))},
        {"sRoles.inserta", Function(a) EL.sRoles.ejecuta.inserta(a.Valor(Of EL.oRoles)("obj"))},
        {"sRoles.selecciona", Function(a) EL.sRoles.ejecuta.selecciona(a("id"))},
        {"sMonedas.inserta", Function(a) EL.sMonedas.ejecuta.inserta(a.Valor(Of EL.oMonedas)("obj"))},
        {"sMonedas.ListaMonedas", Function(a) EL.sMonedas.ejecuta.ListaMonedas()},
        {"sAdjuntos.inserta", Function(a) EL.sAdjuntos.ejecuta.inserta(a.Valor(Of EL.oAdjuntos)("obj"))},
        {"sAdjuntos.selecciona", Function(a) EL.sAdjuntos.ejecuta.selecciona(a.Valor(Of EL.oAdjuntos)("obj"))},
        {"sErrorApp.insertaError", Function(a) EL.sErrorApp.ejecuta.insertaError(New Exception(a("mensaje")), a("url"))},
        {"sErrorApp.selecciona", Function(a) EL.sErrorApp.ejecuta.selecciona(a("id"))},
        {"sCatalogo.consultaCatAnio", Function(a) EL.sCatalogo.ejecuta.consultaCatAnio()},
        {"sUsuario.actualiza", Function(a)
                                   EL.sUsuario.ejecuta.actualiza(a.Valor(Of EL.oUsuario)("obj"))
                                   ' These jobs call their entry point as a statement, and the
                                   ' Func still needs a value to return, so the reply carries
                                   ' "Resultado": "" and the entry point's own return value is
                                   ' never read.
                                   Return ""
                               End Function},
        {"sUsuario.elimina", Function(a)
                                 EL.sUsuario.ejecuta.elimina(a("id"))
                                 Return ""
                             End Function},
        {"sUsuario.setEmpleadosUsuarios", Function(a)
                                              ' As with setEmpresas, the reply echoes the id
                                              ' argument; "empleados" must be a JSON array such as
                                              ' "[4,9]".
                                              EL.sUsuario.ejecuta.setEmpleadosUsuarios(a("id"), a.Valor(Of List(Of Integer))("empleados"))
                                              Return a("id")
                                          End Function},
        {"sUsuario.getEmpleado", Function(a) EL.sUsuario.ejecuta.getEmpleado(a("id"))},
        {"sRoles.actualiza", Function(a)
                                 EL.sRoles.ejecuta.actualiza(a.Valor(Of EL.oRoles)("obj"))
                                 Return ""
                             End Function},
        {"sRoles.elimina", Function(a)
                               EL.sRoles.ejecuta.elimina(a("id"))
                               Return ""
                           End Function},
        {"sMonedas.setPredeterminado", Function(a)
                                           EL.sMonedas.ejecuta.setPredeterminado(a("id"))
                                           Return ""
                                       End Function},
        {"sMonedas.ObtenerPRedetermiando", Function(a) EL.sMonedas.ejecuta.ObtenerPRedetermiando()},
        {"sMonedas.VerificarClave", Function(a) EL.sMonedas.ejecuta.VerificarClave(a("clave"))},
        {"sAdjuntos.seleccionaPorIdTabla", Function(a) EL.sAdjuntos.ejecuta.seleccionaPorIdTabla(a.Valor(Of EL.oAdjuntos)("obj"))},
        {"sAdjuntos.eliminaPorIdTabla", Function(a)
                                            EL.sAdjuntos.ejecuta.eliminaPorIdTabla(a.Valor(Of EL.oAdjuntos)("obj"))
                                            Return ""
                                        End Function},
        {"sCatalogo.consultaCatSalarioArt", Function(a) EL.sCatalogo.ejecuta.consultaCatSalarioArt()},
        {"sCatalogo.consultaCatVariables", Function(a) EL.sCatalogo.ejecuta.consultaCatVariables()},
        {"sCatalogo.consultaCatFunciones", Function(a) EL.sCatalogo.ejecuta.consultaCatFunciones()},
        {"sCatalogo.consultaCatPercepDeduc", Function(a) EL.sCatalogo.ejecuta.consultaCatPercepDeduc()},
        {"sCatalogos.setUnidadMedida", Function(a) EL.sCatalogos.ejecuta.setUnidadMedida(a("nombre"), a("detalle"), a.Valor(Of EL.Dralemex.sDralemex.tipoUnidadesMedicion)("tipo"))},
        {"sGenerica.setUnidadMedida", Function(a) EL.sGenerica.ejecuta.setUnidadMedida(a("id"))},
        {"db.crearBaseDatos", Function(a) EL.db.ejecuta.crearBaseDatos(a("nombre"))},
        {"db.asignaUsuarioDB", Function(a) EL.db.ejecuta.asignaUsuarioDB(a("nombre"), a("usr"), a("psw"))},
        {"Reflexion.inserta", Function(a)
                                  ' generaObjeto builds the service named in "servicio".
                                  ' ejecutaComando then calls "inserta" on it by name, passing the
                                  ' deserialized object as its only argument.
                                  Dim Servicio = EL.Reflexion.ejecuta.generaObjeto(a("servicio"))
                                  ' An object is built from "clase" only to read its runtime type,
                                  ' which tells Json.NET what to turn "obj" into. Valor(Of T)
                                  ' cannot be used here because the type is known only at run
                                  ' time.
                                  Dim Obj = JsonConvert.DeserializeObject(a("obj"), EL.Reflexion.ejecuta.generaObjeto(a("clase")).GetType())
                                  Return EL.Reflexion.ejecuta.ejecutaComando(Servicio, New Object() {Obj}, "inserta")
                              End Function},
        {"Reflexion.selecciona", Function(a) EL.Reflexion.ejecuta.ejecutaComando(EL.Reflexion.ejecuta.generaObjeto(a("servicio")), New Object() {CInt(a("id"))}, "selecciona")},
        {"sFuncionamientoPaginas.montoALetra", Function(a) EL.sFuncionamientoPaginas.ejecuta.montoALetra(a("numero"), If(a("moneda"), "Pesos"), If(a("strFin"), "M.N."))},
        {"Continuar", Function(a) DAL.Funciones.Continuar(a("NoCotizacion"), a.Msg, a("UrlOK"), a.Valor(Of VO.Coberturas)("Cobertura"))},
        {"Registrando", Function(a) DAL.Funciones.Registrando(a("CotizacionID"))},
        {"RegistrandoCot", Function(a) DAL.Funciones.RegistrandoCot(a("CotizacionID"))},
        {"RegistrandoCaso", Function(a) DAL.Funciones.RegistrandoCaso(a("User"), a("Tipo"), a("Descripcion"), a("Anexo"), a("Cont"))},
        {"RegistrandoOT", Function(a) DAL.Funciones.RegistrandoOT(a("User"), a("Tipo"), a("Comentarios"), a("Nombre"), a("Anexo"), a("Cont"))},
        {"ObteniendoCveAmis", Function(a) DAL.Funciones.ObteniendoCveAmis(a("VersionID"), a("EndPoints"))},
        {"Registro.EnvioPoliza", Function(a) New EL.Registro().EnvioPoliza(a("CotizacionID"), a("Cuerpo"), If(a("CCO"), ""))},
        {"Cotizando", Function(a) DAL.Funciones.Cotizando(a("CotizacionID"), a.Valor(Of VO.Enums.TipoPlan)("TipoPlan"), a.Valor(Of VO.Enums.FormaPago)("FormaPago"), a.Valor(Of VO.Enums.SumaAsegurada)("SumaAsegurada"), a.Valor(Of VO.Coberturas)("Cobertura"))},
        {"Funciones.SelCotizacion", Function(a) EL.Funciones.SelCotizacion(a("IDCotizacion"), a("NoCotizacion"))},
        {"Emitiendo", Function(a) DAL.Funciones.Emitiendo(a("CotizacionID"), a.Valor(Of VO.Coberturas)("Cobertura"))},
        {"Imprimiendo", Function(a) DAL.Funciones.Imprimiendo(a("CotizacionID"))},
        {"PolizaDAO.Selecciona", Function(a)
                                     ' Obj is created here and passed to Selecciona, and the job
                                     ' returns Obj after the call, so the reply shows whatever
                                     ' Selecciona leaves in it. The return value of Selecciona is
                                     ' not used.
                                     Dim Obj As New VO.PolizaVO
                                     DAL.PolizaDAO.Instancia.Selecciona(a("CotizacionID"), a.Valor(Of VO.Enums.TipoDocumento)("TipoDocumento"), Obj, a.Msg)
                                     Return Obj
                                 End Function},
        {"Cobrando", Function(a) DAL.Funciones.Cobrando(a("CotizacionID"), a("Url"))},
        {"Cancelar", Function(a) DAL.Funciones.Cancelar(a("NoCotizacion"), a.Msg)},
        {"Cancelando", Function(a) DAL.Funciones.Cancelando(a("CotizacionID"))},
        {"EmitirAE", Function(a) DAL.Funciones.EmitirAE(a("CotizacionID"), a.Valor(Of EL.ObjAfirme.Expedible)("Json"))},
        {"AutoExpedible", Function(a) DAL.Funciones.AutoExpedible(a("CotizacionID"), a.Valor(Of EL.ObjAfirme.Expedible)("Json"))}
    }

    ''' <summary>
    ''' The handler keeps no per-request fields: Trabajos is shared and read-only, and each
    ''' request's data lives in a local Argumentos. That is why one instance can serve many
    ''' requests.
    ''' </summary>
    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Each request ends in one of three replies. It gets 404 with the known job names when "job"
    ''' matches no key, 500 with the exception text when the job throws, and otherwise a body
    ''' holding Resultado and Msg.
    ''' </summary>
    Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim a As New Argumentos(context.Request)
        Dim Trabajo As Func(Of Argumentos, Object) = Nothing
        ' The content type is set before the lookup so the error replies are JSON as well.
        context.Response.ContentType = "application/json"
        ' A Dictionary throws on a Nothing key, so a missing "job" is looked up as "", which
        ' matches no key and leads to the 404. The lookup ignores case, so "smonedas.listamonedas"
        ' finds "sMonedas.ListaMonedas".
        If Not Trabajos.TryGetValue(If(a("job"), ""), Trabajo) Then
            context.Response.StatusCode = 404
            ' The body lists every key, so a caller can see which names are valid. When "job" is
            ' missing, the message ends right after the colon.
            context.Response.Write(JsonConvert.SerializeObject(New With {.Error = "Trabajo desconocido: " & a("job"), .Trabajos = Trabajos.Keys}))
            Return
        End If
        Try
            ' Errors raised while Valor parses arguments happen inside the job, so they also reach
            ' the Catch. This covers a bad enum name, text that ChangeType cannot convert and
            ' malformed JSON.
            Dim Resultado = Trabajo(a)
            ' The anonymous type takes its member names from the expressions, giving "Resultado"
            ' and "Msg". a.Msg is read after the job, so it holds whatever the entry point wrote
            ' through its ByRef parameter. A job that never touches Msg echoes the request's
            ' "Msg", or "".
            context.Response.Write(JsonConvert.SerializeObject(New With {Resultado, a.Msg}))
        Catch ex As Exception
            ' The error body holds only ex.ToString(), which includes the stack trace; Msg is not
            ' sent on this path.
            context.Response.StatusCode = 500
            context.Response.Write(JsonConvert.SerializeObject(New With {.Error = ex.ToString()}))
        End Try
    End Sub
End Class

''' <summary>
''' A request's arguments, read by name from the query string, then from the form.
''' </summary>
Public Class Argumentos
    ''' <summary>
    ''' The request is stored, not copied, so every lookup reads the live query string and form.
    ''' </summary>
    Private ReadOnly _Request As HttpRequest
    ''' <summary>
    ''' Passed to the entry points' ByRef message and written back with their result.
    ''' </summary>
    Public Msg As String

    Public Sub New(Request As HttpRequest)
        _Request = Request
        ' Msg starts from a "Msg" argument if the client sends one, so a caller can seed the ByRef
        ' message. Without one it starts as an empty string, never Nothing.
        Msg = If(Me("Msg"), "")
    End Sub

    ''' <summary>
    ''' As the default property, this lets callers write a("id"). It returns Nothing when the name
    ''' is in neither the query string nor the form.
    ''' </summary>
    Default Public ReadOnly Property Item(Nombre As String) As String
        Get
            ' The query string wins: with ?id=5 in the URL and id=7 in the form, this returns "5".
            ' An empty query value such as ?id= is "" rather than Nothing, so the form is not
            ' consulted for it.
            Return If(_Request.QueryString(Nombre), _Request.Form(Nombre))
        End Get
    End Property

    ''' <summary>
    ''' An argument as T: an enum by name or number, a number or date as text, any other type
    ''' from JSON. Nothing when it is not sent.
    ''' </summary>
    Public Function Valor(Of T)(Nombre As String) As T
        Dim v = Me(Nombre)
        ' A missing or empty argument returns Nothing, which becomes T's default value: 0 for
        ' numbers and enums, and Nothing for classes and lists.
        If String.IsNullOrEmpty(v) Then Return Nothing
        ' Enum.Parse with ignoreCase True accepts a member name in any case or a number as text.
        ' For example, "3" parses even when no member has that value.
        If GetType(T).IsEnum Then Return [Enum].Parse(GetType(T), v, True)
        ' With InvariantCulture, "1.5" converts to 1.5 for Double or Decimal whatever the server's
        ' culture. A Date must be written in a form the invariant culture reads.
        If GetType(T).IsPrimitive OrElse GetType(T) Is GetType(Decimal) OrElse GetType(T) Is GetType(Date) Then
            Return Convert.ChangeType(v, GetType(T), System.Globalization.CultureInfo.InvariantCulture)
        End If
        ' Every other type is read as JSON. For a List(Of Integer), "[1,2,3]" gives three items,
        ' and a class needs a JSON object whose property names match its members.
        Return JsonConvert.DeserializeObject(Of T)(v)
    End Function
End Class
