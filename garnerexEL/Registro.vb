Imports System.Data.SqlClient

''' <summary>
''' Page class that wraps the CRM SOAP services: it registers quotes, policies, work orders and
''' cases; it builds attachments from PDFs on disk; it emails policy documents and streams a policy
''' PDF to the browser. The four registration methods share one shape. Each calls the service,
''' parses the XML reply and reads its Error element. Each then writes one log entry through
''' InsertaL and returns the error text, which is empty on success.
''' </summary>
Public Class Registro
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Returns "" without calling the service or writing a log when the quote endpoint lacks
    ''' "http". Otherwise it returns "" on success, the OnErrorX text when the service reports an
    ''' error, or that text prefixed with "Err: " when an exception is caught.
    ''' </summary>
    Public Function RegistroCotizacion(CotizacionID As String, ObjPoliza As VO.PolizaVO) As String
        If (ObjPoliza.Config.EndPointCrmOt.Contains("http") = False) Then Return ""
        ' The client is built outside the Try, so an exception from Bindings, EndPoint or the
        ' constructor goes to the caller without the log entry written below.
        Dim ObjWs As New wsCrmOT.CrmOTSoapClient(Bindings(ObjPoliza.Config.EndPointCrmOt, General.TimeMaxCot), EndPoint(ObjPoliza.Config.EndPointCrmOt))
        Dim strMsgError As String = ""
        Dim ObjLog As ObjLog
        Try
            Dim ObjGadu As New ObjGadu()
            Dim Respuesta As String
            Dim Parse As XDocument
            Dim msgError As String
            Dim XmlAseguradora As XElement
            ' The request XML is saved under _FileTar, named after the policy Code, and then
            ' reloaded from that file, so the text sent is the copy kept on disk.
            Dim XMLSoloCotizacion = ObjGadu.RegistroCotizacion(ObjPoliza)
            XMLSoloCotizacion.Save(_FileTar & "RegistroCotizacionReq-" & ObjPoliza.Code & ".xml")
            XMLSoloCotizacion = XElement.Load(_FileTar & "RegistroCotizacionReq-" & ObjPoliza.Code & ".xml")
            ' The "Inicio" and "Fin" entries bracket the remote call and pass True as their last
            ' argument; the error entries below pass False.
            OnErrorX(VO.Enums.Evento.WebService, VO.Enums.TipoMensaje.Informativo, 0, CotizacionID, "Inicio",, True)
            ' The XML is flattened through EliminarSaltosLinea with a single space before it is
            ' sent as a string; quotes send Nothing where RegistroPoliza sends its attachments.
            Respuesta = ObjWs.RegCotizacion(ObjPoliza.User, CotizacionID, EliminarSaltosLinea(XMLSoloCotizacion.ToString(), " "), Nothing)
            OnErrorX(VO.Enums.Evento.WebService, VO.Enums.TipoMensaje.Informativo, 0, CotizacionID, "Fin",, True)
            ' The reply must be well-formed XML, because XDocument.Parse throws otherwise and the
            ' Catch turns that into an "Err: " result.
            Parse = XDocument.Parse(Respuesta)
            Parse.Save(_FileTar & "RegistroCotizacionResp-" & ObjPoliza.Code & ".xml")
            ' Error must be a direct child of the root. If it is absent, FirstOrDefault gives
            ' Nothing and reading Value throws into the Catch. An Error element that is present
            ' but empty means success.
            XmlAseguradora = Parse.Root.Elements("Error").FirstOrDefault()
            msgError = XmlAseguradora.Value.ToString()
            If (msgError <> "") Then
                strMsgError = OnErrorX(VO.Enums.Evento.Contratacion, VO.Enums.TipoMensaje.Error, 0, CotizacionID, msgError, , False)
            Else


                XmlAseguradora = Parse.Elements("Registro").FirstOrDefault()
                Dim Registrado As String = XmlAseguradora.Attribute("Registrado")
            End If
        Catch ex As Exception
            ' The "Err: " prefix lets callers tell a caught exception apart from an error the
            ' service itself reported.
            strMsgError = "Err: " & OnErrorX(VO.Enums.Evento.Contratacion, VO.Enums.TipoMensaje.Error, 0, CotizacionID, ex.Message, , False)

        End Try

        ' The log entry is written on every path past the endpoint check, with an empty message on
        ' success, and it carries the insurer ID of the policy.
        ObjLog = New ObjLog With {
           .No = CotizacionID,
           ._Aseguradora = ObjPoliza.AseguradoraID,
           ._Evento = VO.Enums.Evento.WebService,
           ._Tipo = VO.Enums.TipoMensaje.Comentario,
           ._Mensaje = strMsgError
        }
        PolizaAuto.Instancia().InsertaL(ObjLog, "")
        Return strMsgError
    End Function

    ''' <summary>
    ''' Same flow as RegistroCotizacion, but it goes against the policy endpoint and attaches up to
    ''' five PDFs built by Archivos.
    ''' </summary>
    Public Function RegistroPoliza(CotizacionID As String, ObjPoliza As VO.PolizaVO) As String
        If (ObjPoliza.Config.EndPointCrmPol.Contains("http") = False) Then Return ""
        ' Unlike the quote call, Bindings gets only the endpoint here, without General.TimeMaxCot.
        Dim ObjWs As New wsCrmPol.CrmPolSoapClient(Bindings(ObjPoliza.Config.EndPointCrmPol), EndPoint(ObjPoliza.Config.EndPointCrmPol))
        Dim strMsgError As String = ""
        Dim ObjLog As ObjLog
        Try
            Dim ObjGadu As New ObjGadu()
            Dim Respuesta As String
            Dim Parse As XDocument
            Dim msgError As String
            Dim XmlAseguradora As XElement
            ' Files are named "RegistroPolizaReq-"/"Resp-" plus the policy Code, so a repeat for
            ' the same Code overwrites the earlier trace.
            Dim XMLSoloCotizacion = ObjGadu.RegistroPoliza(ObjPoliza)
            XMLSoloCotizacion.Save(_FileTar & "RegistroPolizaReq-" & ObjPoliza.Code & ".xml")
            XMLSoloCotizacion = XElement.Load(_FileTar & "RegistroPolizaReq-" & ObjPoliza.Code & ".xml")
            OnErrorX(VO.Enums.Evento.WebService, VO.Enums.TipoMensaje.Informativo, 0, CotizacionID, "Inicio",, True)
            Respuesta = ObjWs.RegPoliza(ObjPoliza.User, CotizacionID, EliminarSaltosLinea(XMLSoloCotizacion.ToString(), " "), Archivos(ObjPoliza))
            OnErrorX(VO.Enums.Evento.WebService, VO.Enums.TipoMensaje.Informativo, 0, CotizacionID, "Fin",, True)
            Parse = XDocument.Parse(Respuesta)
            Parse.Save(_FileTar & "RegistroPolizaResp-" & ObjPoliza.Code & ".xml")
            XmlAseguradora = Parse.Root.Elements("Error").FirstOrDefault()
            msgError = XmlAseguradora.Value.ToString()
            If (msgError <> "") Then
                strMsgError = OnErrorX(VO.Enums.Evento.Contratacion, VO.Enums.TipoMensaje.Error, 0, CotizacionID, msgError, , False)
            Else
                XmlAseguradora = Parse.Elements("Registro").FirstOrDefault()
                Dim Registrado As String = XmlAseguradora.Attribute("Registrado")
            End If
        Catch ex As Exception
            strMsgError = "Err: " & OnErrorX(VO.Enums.Evento.Contratacion, VO.Enums.TipoMensaje.Error, 0, CotizacionID, ex.Message, , False)

        End Try
        ObjLog = New ObjLog With {
           .No = CotizacionID,
           ._Aseguradora = ObjPoliza.AseguradoraID,
           ._Evento = VO.Enums.Evento.WebService,
           ._Tipo = VO.Enums.TipoMensaje.Comentario,
           ._Mensaje = strMsgError
        }
        PolizaAuto.Instancia().InsertaL(ObjLog, "")
        Return strMsgError
    End Function

    ''' <summary>
    ''' Builds the five document slots the policy service expects. Each slot is Nothing when its PDF
    ''' is not in PolizasTmp, and the object's No is the policy Code.
    ''' </summary>
    Function Archivos(ObjPoliza As VO.PolizaVO) As wsCrmPol.ObjArchivo
        Dim Poliza As wsCrmPol.ArchivoClass = Archivo(ObjPoliza.AseguradoraID, ObjPoliza.NoPoliza, "P", "POLIZA")
        Dim Recibo As wsCrmPol.ArchivoClass = Archivo(ObjPoliza.AseguradoraID, ObjPoliza.NoPoliza, "R", "RECIBO")
        Dim CerIndividual As wsCrmPol.ArchivoClass = Archivo(ObjPoliza.AseguradoraID, ObjPoliza.NoPoliza, "C", "CERTIFICADO INDIVIDUAL")
        Dim CerRC As wsCrmPol.ArchivoClass = Archivo(ObjPoliza.AseguradoraID, ObjPoliza.NoPoliza, "E", "CERTIFICADO RC EXTRANJERO")
        Dim Otro As wsCrmPol.ArchivoClass = Archivo(ObjPoliza.AseguradoraID, ObjPoliza.NoPoliza, "R2", "RECIBO SUB")
        Dim objDoc As New wsCrmPol.ObjArchivo With {
            .No = ObjPoliza.Code,
            .Poliza = Poliza,
            .Recibo = Recibo,
            .CerIndividual = CerIndividual,
            .CerRC = CerRC,
            .Otro = Otro
        }
        Return objDoc
    End Function

    Function Archivo(AseguradoraID As Integer, NoPoliza As String, pref As String, tipo As String) As wsCrmPol.ArchivoClass
        ' The name is the prefix, then the insurer ID padded to 3 digits, then the policy number
        ' padded to 20. For example, prefix "P", insurer 8 and policy "12345" give "P008" +
        ' "000000000000000" + "12345" + ".PDF". PadLeft never truncates, so longer values stay at
        ' full length.
        Dim fileA As String = pref & CStr(AseguradoraID).PadLeft(3, "0") & NoPoliza.PadLeft(20, "0") & ".PDF"
        ' MapPath needs HttpContext.Current, so this works only while a request is being served.
        ' The relative path is resolved against the current request's directory.
        Dim filepath As String = Web.HttpContext.Current.Server.MapPath("PolizasTmp/" & fileA)
        Dim Adjunto As wsCrmPol.ArchivoClass = Nothing
        If My.Computer.FileSystem.FileExists(filepath) Then
            Dim FileInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(filepath)
            Adjunto = New wsCrmPol.ArchivoClass
            Adjunto._File = GetFile(filepath)
            ' Convert.ToInt32 throws OverflowException for a file larger than Int32.MaxValue
            ' bytes.
            Adjunto._Size = Convert.ToInt32(FileInfo.Length)

            Adjunto._Name = FileInfo.Name
            Adjunto._Tipo = tipo
        End If
        Return Adjunto
    End Function

    ''' <summary>
    ''' Uses the general CRM endpoint with no "http" check. CotizacionID stays empty and the insurer
    ''' is logged as 0, so these log entries carry no quote identifier.
    ''' </summary>
    Function RegistroOT(User As String, Tpo As String, Comentarios As String, Nombre As String, Anexo As String, Cont As String) As String
        Dim ObjWs As New wsCrmOT.CrmOTSoapClient(Bindings(EndPointCrm()), EndPoint(EndPointCrm()))
        Dim strMsgError As String = ""
        Dim CotizacionID As String = ""
        Dim ObjLog As ObjLog
        Try
            Dim ObjGadu As New ObjGadu()
            Dim Respuesta As String
            Dim Parse As XDocument
            Dim msgError As String
            Dim XmlAseguradora As XElement
            OnErrorX(VO.Enums.Evento.WebService, VO.Enums.TipoMensaje.Informativo, 0, CotizacionID, "Inicio",, True)
            ' Anexos returns Nothing when Anexo is empty, so the work order is then sent without
            ' attachments.
            Respuesta = ObjWs.RegOT(User, Tpo, Comentarios, Nombre, Anexos(Anexo, Cont))
            OnErrorX(VO.Enums.Evento.WebService, VO.Enums.TipoMensaje.Informativo, 0, CotizacionID, "Fin",, True)
            Parse = XDocument.Parse(Respuesta)
            ' The response file is named from Comentarios with invalid file-name characters
            ' replaced, so two requests with the same comment text overwrite one file.
            Parse.Save(_FileTar & "RegistroOTResp-" & NombreArchivo(Comentarios) & ".xml")
            XmlAseguradora = Parse.Root.Elements("Error").FirstOrDefault()
            msgError = XmlAseguradora.Value.ToString()
            If (msgError <> "") Then
                strMsgError = OnErrorX(VO.Enums.Evento.Contratacion, VO.Enums.TipoMensaje.Error, 0, CotizacionID, msgError, , False)
            Else


                XmlAseguradora = Parse.Elements("Registro").FirstOrDefault()
                Dim Registrado As String = XmlAseguradora.Attribute("Registrado")
            End If
        Catch ex As Exception
            strMsgError = "Err: " & OnErrorX(VO.Enums.Evento.Contratacion, VO.Enums.TipoMensaje.Error, 0, CotizacionID, ex.Message, , False)

        End Try
        ObjLog = New ObjLog With {
           .No = CotizacionID,
           ._Aseguradora = 0,
           ._Evento = VO.Enums.Evento.WebService,
           ._Tipo = VO.Enums.TipoMensaje.Comentario,
           ._Mensaje = strMsgError
        }
        PolizaAuto.Instancia().InsertaL(ObjLog, "")
        Return strMsgError
    End Function

    ''' <summary>
    ''' Same flow as RegistroOT, but through RegCaso and with the trace named from Descripcion.
    ''' </summary>
    Function RegistroCaso(User As String, Tpo As String, Descripcion As String, Anexo As String, Cont As String) As String
        ' The qualified call is needed because the local variable named EndPointCrm hides the
        ' function of the same name inside this method.
        Dim EndPointCrm As String = Funciones.EndPointCrm()
        Dim ObjWs As New wsCrmOT.CrmOTSoapClient(Bindings(EndPointCrm), EndPoint(EndPointCrm))
        Dim strMsgError As String = ""
        Dim CotizacionID As String = ""
        Dim ObjLog As ObjLog
        Try
            Dim ObjGadu As New ObjGadu()
            Dim Respuesta As String
            Dim Parse As XDocument
            Dim msgError As String
            Dim XmlAseguradora As XElement
            OnErrorX(VO.Enums.Evento.WebService, VO.Enums.TipoMensaje.Informativo, 0, CotizacionID, "Inicio",, True)
            Respuesta = ObjWs.RegCaso(User, Tpo, Descripcion, Anexos(Anexo, Cont))
            OnErrorX(VO.Enums.Evento.WebService, VO.Enums.TipoMensaje.Informativo, 0, CotizacionID, "Fin",, True)
            Parse = XDocument.Parse(Respuesta)
            Parse.Save(_FileTar & "RegistroCasoResp-" & NombreArchivo(Descripcion) & ".xml")
            XmlAseguradora = Parse.Root.Elements("Error").FirstOrDefault()
            msgError = XmlAseguradora.Value.ToString()
            If (msgError <> "") Then
                strMsgError = OnErrorX(VO.Enums.Evento.Contratacion, VO.Enums.TipoMensaje.Error, 0, CotizacionID, msgError, , False)
            Else


                XmlAseguradora = Parse.Elements("Registro").FirstOrDefault()
                Dim Registrado As String = XmlAseguradora.Attribute("Registrado")
            End If
        Catch ex As Exception
            strMsgError = "Err: " & OnErrorX(VO.Enums.Evento.Contratacion, VO.Enums.TipoMensaje.Error, 0, CotizacionID, ex.Message, , False)

        End Try
        ObjLog = New ObjLog With {
           .No = CotizacionID,
           ._Aseguradora = 0,
           ._Evento = VO.Enums.Evento.WebService,
           ._Tipo = VO.Enums.TipoMensaje.Comentario,
           ._Mensaje = strMsgError
        }
        PolizaAuto.Instancia().InsertaL(ObjLog, "")
        Return strMsgError
    End Function

    ''' <summary>
    ''' An empty file name yields Nothing; otherwise the single file goes into the Otro slot with No
    ''' set to "x".
    ''' </summary>
    Function Anexos(File As String, Cont As String) As wsCrmOT.ObjArchivo
        If (File = "") Then Return Nothing
        Dim Poliza As wsCrmOT.ArchivoClass = Anexo(File, "ARCHIVO", Cont)

        Dim objDoc As New wsCrmOT.ObjArchivo With {
            .No = "x", .Otro = Poliza
        }
        Return objDoc
    End Function

    ''' <summary>
    ''' The name is taken as given and resolved under CotizacionTmp. DentroDeCarpeta makes a name
    ''' such as "..\x.config", which resolves outside that folder, return Nothing, just as a missing
    ''' file does. Cont is stored verbatim as the MIME type.
    ''' </summary>
    Function Anexo(File As String, tipo As String, Cont As String) As wsCrmOT.ArchivoClass
        Dim fileA As String = File
        Dim filepath As String = Web.HttpContext.Current.Server.MapPath("CotizacionTmp/" & fileA)
        Dim Archivo As wsCrmOT.ArchivoClass = Nothing
        If DentroDeCarpeta(Web.HttpContext.Current.Server.MapPath("CotizacionTmp/"), filepath) AndAlso My.Computer.FileSystem.FileExists(filepath) Then
            Dim FileInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(filepath)
            Archivo = New wsCrmOT.ArchivoClass
            Archivo._File = GetFile(filepath)
            Archivo._Size = Convert.ToInt32(FileInfo.Length)
            Archivo._Name = FileInfo.Name
            Archivo._Tipo = tipo
            Archivo._Mime = Cont
            Archivo._Extension = FileInfo.Extension
        End If
        Return Archivo
    End Function


    ''' <summary>
    ''' Loads the policy row for the quote and collects its PDFs and the general documents. It mails
    ''' them to the contract address or addresses and returns "" on success or the raw exception
    ''' message, with no "Err: " prefix. A log entry is written in both cases.
    ''' </summary>
    Function EnvioPoliza(CotizacionID As String, strCuerpoMensaje As String, Optional CCO As String = "") As String
        Dim strMsgError As String = ""
        ' Starts at 0 so the log still has a value when the query fails; the string read below is
        ' converted to Integer on assignment.
        Dim Aseguradora = 0
        Dim ObjLog As ObjLog
        Try
            Dim da As New SqlDataAdapter("SELECT x.AseguradoraID, x.NoPoliza, x.Correo, x.RazonSoc, x.TotalPagar, x.Fecha_Inicial, x.Fecha_Final, x.Descripcion, Marca.Nombre + '   ' + Modelo.Nombre + '   ' + x.Modelo AS Modelo FROM Poliza x INNER JOIN Modelo ON  x.ModeloID =  Modelo.ModeloID INNER JOIN Marca ON  x.MarcaID =  Marca.MarcaID WHERE (x.NoCotizacion = @NoCotizacion)", strAdmonConnection)
            da.SelectCommand.Parameters.AddWithValue("@NoCotizacion", CotizacionID)
            Dim ds As New DataSet()
            ds.Clear()
            da.Fill(ds, "x")
            ' Rows(0) throws when no policy has this quote number, and the Catch returns that
            ' message; when several rows match, only the first is used.
            Aseguradora = ds.Tables("x").Rows(0).Item("AseguradoraID").ToString()
            Dim Poliza As String = ds.Tables("x").Rows(0).Item("NoPoliza").ToString()
            Dim CorreoContratante As String = ds.Tables("x").Rows(0).Item("Correo").ToString()
            Dim RazonSoc As String = ds.Tables("x").Rows(0).Item("RazonSoc").ToString()
            Dim TotalPagar As Decimal = ds.Tables("x").Rows(0).Item("TotalPagar").ToString()
            Dim Fecha_Inicial As Date = ds.Tables("x").Rows(0).Item("Fecha_Inicial").ToString()
            Dim Fecha_Final As Date = ds.Tables("x").Rows(0).Item("Fecha_Final").ToString()
            Dim Fecha_Nacimiento As String = ds.Tables("x").Rows(0).Item("Modelo").ToString() & "<br/>" & ds.Tables("x").Rows(0).Item("Descripcion").ToString()

            ' NoPoliza holds the shared file-name suffix, not the policy number. For example,
            ' insurer 3 and policy "987" give "003" + 17 zeros + "987" + ".PDF", and the prefixes
            ' P, R, C and E are added below.
            Dim NoPoliza As String = CStr(Aseguradora).PadLeft(3, "0") & Poliza.PadLeft(20, "0") & ".PDF"
            Dim archivoP, Subject, archivoRec As String

            archivoP = Server.MapPath("PolizasTmp\")
            Subject = CorreoContratante

            ' The P file is added without an existence check. When it is missing, building its
            ' Attachment throws, so no mail is sent and the message is returned.
            archivoRec = archivoP & "P" & NoPoliza
            If My.Computer.FileSystem.FileExists(archivoP & "R" & NoPoliza) Then archivoRec = archivoRec & ";" & archivoP & "R" & NoPoliza
            If My.Computer.FileSystem.FileExists(archivoP & "C" & NoPoliza) Then archivoRec = archivoRec & ";" & archivoP & "C" & NoPoliza
            If My.Computer.FileSystem.FileExists(archivoP & "E" & NoPoliza) Then archivoRec = archivoRec & ";" & archivoP & "E" & NoPoliza
            ' The "R015" name uses a fixed prefix instead of the padded insurer ID, matching the
            ' "R2" case in DescargaPoliza.
            If My.Computer.FileSystem.FileExists(archivoP & "R015" & Poliza.PadLeft(20, "0") & ".PDF") Then archivoRec = archivoRec & ";" & archivoP & "R015" & Poliza.PadLeft(20, "0") & ".PDF"

            ' From here archivoP points to the docs folder and NoPoliza is reused as a plain file
            ' name there.
            archivoP = Server.MapPath("docs\")
            NoPoliza = "TOBA_QUALAREL_Mexico_Retail.PDF"
            If My.Computer.FileSystem.FileExists(archivoP & NoPoliza) Then archivoRec = archivoRec & ";" & archivoP & NoPoliza

            ' Picks an extra conditions PDF by insurer ID; IDs not listed add nothing, and even a
            ' listed file is attached only if it exists.
            Select Case Aseguradora
                Case 1
                    NoPoliza = "CONDCHUBB.PDF"
                Case 8
                    NoPoliza = "CONDQUALITAS.PDF"
                Case 3
                    NoPoliza = "CONDATLAS.PDF"
                Case 6
                    NoPoliza = ""
                Case Else
                    NoPoliza = ""
            End Select
            If (NoPoliza <> "") Then
                If My.Computer.FileSystem.FileExists(archivoP & NoPoliza) Then archivoRec = archivoRec & ";" & archivoP & NoPoliza
            End If
            Using mail As New Net.Mail.MailMessage()
                mail.From = New Net.Mail.MailAddress(smtp_from, DisplayName, System.Text.Encoding.UTF8)

                Dim Tos() As String = Subject.Split(CChar(Char.MinValue), CChar(";"))
                For Each Correo As String In Tos
                    mail.To.Add(New Net.Mail.MailAddress(Correo))
                Next


                Dim Debug As Boolean = False
                ' Optional blind copies use the same ";" splitting as the recipients.
                If (CCO <> "") Then
                    Dim CCOs() As String = CCO.Split(CChar(Char.MinValue), CChar(";"))
                    For Each Correo As String In CCOs
                        mail.Bcc.Add(New Net.Mail.MailAddress(Correo))
                    Next

                End If
                mail.Subject = "Contratación de Póliza de Auto"
                mail.SubjectEncoding = System.Text.Encoding.UTF8
                mail.Body = strCuerpoMensaje
                mail.IsBodyHtml = True
                mail.Priority = Net.Mail.MailPriority.Normal


                ' archivoRec always holds at least the P file, so every mail gets at least one
                ' attachment.
                Dim Files() As String = archivoRec.Split(CChar(Char.MinValue), CChar(";"))
                For Each File As String In Files
                    mail.Attachments.Add(New Net.Mail.Attachment(File))
                Next
                ' SMTP host, port, SSL and credentials all come from the smtp_* values, not from
                ' the policy row.
                Dim SmptClient As New Net.Mail.SmtpClient
                SmptClient.Credentials = New System.Net.NetworkCredential(smtp_user, smtp_pass)
                SmptClient.Host = smtp_host
                SmptClient.Port = smtp_port
                SmptClient.EnableSsl = smtp_ssl

                OnErrorX(VO.Enums.Evento.EnvióEmail, VO.Enums.TipoMensaje.Informativo, 0, CotizacionID, "Inicio",, True)
                ' Using disposes the message after sending or failing, which also closes the
                ' attachment file streams.
                SmptClient.Send(mail)
                OnErrorX(VO.Enums.Evento.EnvióEmail, VO.Enums.TipoMensaje.Informativo, 0, CotizacionID, "Fin",, True)
            End Using

        Catch ex As Exception
            strMsgError = ex.Message

        End Try
        ObjLog = New ObjLog With {
           .No = CotizacionID,
           ._Aseguradora = Aseguradora,
           ._Evento = VO.Enums.Evento.EnvióEmail,
           ._Tipo = VO.Enums.TipoMensaje.Comentario,
           ._Mensaje = strMsgError
        }
        PolizaAuto.Instancia().InsertaL(ObjLog, "")
        Return strMsgError
    End Function

    ''' <summary>
    ''' Streams one policy PDF as a download. "R1" maps to prefix "R005" and "R2" to "R015"; any
    ''' other Tipo gets the 3-digit insurer ID appended, so "P" with insurer 8 becomes "P008".
    ''' </summary>
    Sub DescargaPoliza(NoCotizacion As String, Tipo As String)
        Dim da As New SqlDataAdapter("SELECT AseguradoraID, NoPoliza FROM Poliza x WHERE (NoCotizacion = @NoCotizacion)", strAdmonConnection)
        da.SelectCommand.Parameters.AddWithValue("@NoCotizacion", NoCotizacion)
        Dim ds As New DataSet()
        ds.Clear()
        da.Fill(ds, "x")
        ' This runs before the Try, so a quote with no policy row throws to the caller without an
        ' OnErrorX entry.
        Dim Asegurado As Integer = ds.Tables("x").Rows(0).Item("AseguradoraID").ToString()
        Dim Poliza As String = ds.Tables("x").Rows(0).Item("NoPoliza").ToString()
        Dim NoPoliza As String
        Select Case Tipo

            Case "R1" : Tipo = "R005"
            Case "R2" : Tipo = "R015"
            Case Else : Tipo = Tipo & CStr(Asegurado).PadLeft(3, "0")

        End Select

        NoPoliza = Tipo & Poliza.PadLeft(20, "0") & ".PDF"
        Dim filepath As String = Server.MapPath("PolizasTmp\" & NoPoliza)
        ' A name that resolves outside PolizasTmp ends the method without writing anything to the
        ' response.
        If Not DentroDeCarpeta(Server.MapPath("PolizasTmp\"), filepath) Then Exit Sub
        Try
            With Web.HttpContext.Current
                .Response.Clear()
                .Response.ClearContent()
                .Response.ClearHeaders()
                ' With buffering off, Flush sends the headers before WriteFile. An error during
                ' the file write can no longer change them; it is logged and then rethrown with
                ' its stack kept.
                .Response.Buffer = False
                .Response.ContentType = "application/pdf"
                .Response.AddHeader("Content-disposition", "attachment; filename=" & NoPoliza)
                .Response.Flush()
                .Response.WriteFile(filepath)

            End With
        Catch ex As Exception
            OnErrorX(VO.Enums.Evento.Contratacion, VO.Enums.TipoMensaje.Error, 0, NoCotizacion, ex.Message, , False)
            Throw
        End Try


    End Sub


    ''' <summary>
    ''' Both paths go through GetFullPath, which resolves ".." segments, and the base gets exactly
    ''' one trailing separator. That way "C:\a\PolizasTmp" does not accept "C:\a\PolizasTmpX\f.pdf".
    ''' The comparison ignores case.
    ''' </summary>
    Private Shared Function DentroDeCarpeta(basePath As String, filePath As String) As Boolean
        Dim raiz As String = IO.Path.GetFullPath(basePath).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        Return IO.Path.GetFullPath(filePath).StartsWith(raiz, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Shared Function NombreArchivo(Texto As String) As String
        ' Nothing becomes "", and each invalid file-name character becomes "_", so "a/b:c" gives
        ' "a_b_c".
        Dim Resultado As String = If(Texto, "")
        For Each c As Char In IO.Path.GetInvalidFileNameChars()
            Resultado = Resultado.Replace(c, "_"c)
        Next
        Return Resultado
    End Function

    ''' <summary>
    ''' Reads the whole file into memory in one call; the encoding given to the BinaryReader plays
    ''' no part in ReadBytes.
    ''' </summary>
    Public Function GetFile(filePath As String) As Byte()
        Dim fileStram As New IO.FileStream(filePath, IO.FileMode.Open, IO.FileAccess.Read)
        Dim br As New System.IO.BinaryReader(fileStram, System.Text.Encoding.ASCII)
        ' Files over Int32.MaxValue bytes make Convert.ToInt32 throw.
        Dim bytes As Byte() = br.ReadBytes(Convert.ToInt32(fileStram.Length))
        br.Close()
        fileStram.Close()
        Return bytes
    End Function


    ''' <summary>
    ''' Returns the service's array directly. There is no Try here, so call or connection errors go
    ''' to the caller, and Bindings gets General.TimeMaxCot like the quote call.
    ''' </summary>
    Public Function ObteniendoCve(VersionID As Long, EndPoints As String) As wsAutosCat.CveAmisVO()
        Dim ObjWS As New wsAutosCat.AutosCatSoapClient(Bindings(EndPoints, General.TimeMaxCot), EndPoint(EndPoints))
        Dim Result As String = ""
        Return ObjWS.CveAmis("usuario_demo", "<PASSWORD>", VersionID)

    End Function
End Class
