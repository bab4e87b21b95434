Imports System.CodeDom
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography.X509Certificates
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Xml
Imports System.Xml.Linq
Imports System.Xml.Serialization
Imports System.Xml.XPath
Imports Axa
Imports garnerex.EL.aImprime
Imports garnerex.EL.gRecibo
Imports garnerex.EL.gImprime
Imports System.Linq.Expressions
Imports garnerex.EL.hdCotiza
Imports garnerex.EL.anaCotiza
Imports garnerex.EL.atImprime
Imports Renci.SshNet
Imports System.Web.Services.Protocols
Imports Banorte
Imports Newtonsoft.Json
''' <summary>
''' Each Imprime method fetches one insurer's documents into PolizasTmp. A file name is a letter
''' prefix, a three-digit insurer code, the policy number padded with zeros to 20 characters, and
''' ".PDF". For example, "12345" becomes "P008" &amp; "00000000000000012345" &amp; ".PDF". PadLeft
''' never shortens a longer number. FileMode.Create and DownloadFile overwrite any earlier copy. One
''' exception in the main Try stops all later documents, while files already written stay on disk.
''' </summary>
Public Class Impresiones
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Builds the request with ObjAba.ImpresionAba, saves it under _FileTar, sends it as text with
    ''' the token from wsAba.TokenI, then parses and saves the reply. It then downloads the URL
    ''' found in PATHPDF to the P001 file. A typed service fault is handled inside and turns into a
    ''' warning with no download. Every other exception goes to the outer catch. In both cases the
    ''' method goes on to write its Informativo log entry.
    ''' </summary>
    Public Function ImprimeAba(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        ' The client is built before the Try. An exception from Funciones.Bindings,
        ' Funciones.EndPoint or a Nothing ObjPol.Config therefore leaves the method at once, with
        ' no Error entry and no final Informativo entry.
        Dim ClientABA As New garnerex.EL.aImprime.ACImpresionClient(Funciones.Bindings(ObjPol.Config.Aba.EndPointImp, 300), Funciones.EndPoint(ObjPol.Config.Aba.EndPointImp))
        Dim sError As String = ""
        Try
            Dim wsAba As New garnerex.EL.ObjAba
            Dim RequestAba As XElement = wsAba.ImpresionAba(ObjPol)
            ' The request file is written before the service call, so it exists even when the call
            ' fails. Its name includes CotizacionID, so a second print for the same quotation
            ' overwrites it.
            RequestAba.Save(_FileTar & "ImpresionAbaReq-" & CotizacionID & ".xml")
            Dim ResponseAba As XDocument
            Dim Mensaje As String
            Try
                Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.ABA, CotizacionID, "Inicio", "", True)
                ' The request goes as the string from RequestAba.ToString. Only FaultException(Of
                ' aImprime.Error) is caught by the inner handler. A timeout, a communication error
                ' or any other exception skips it and reaches the outer catch, which never runs
                ' the Mensaje check below.
                Dim str As String = ClientABA.ImpresionSegmentacion(wsAba.TokenI(ObjPol), RequestAba.ToString)
                Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.ABA, CotizacionID, "Fin", "", True)
                ' A reply that is not well-formed XML makes Parse throw into the outer catch, and
                ' no response file is saved.
                ResponseAba = XDocument.Parse(str)
                ResponseAba.Save(_FileTar & "ImpresionAbaRes-" & CotizacionID & ".xml")
            Catch ex As FaultException(Of aImprime.Error)
                ' The fault text is kept in Mensaje and logged here as Error. The check below logs
                ' it again as Advertencia, so sError ends up holding the return value of that
                ' second OnErrorX call.
                Mensaje = ex.Message
                sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.ABA, CotizacionID, ex.Message, "", False)
            End Try

            ' Mensaje starts as Nothing. VB string comparison treats Nothing as "", so when no
            ' fault occurred the download branch runs.
            If Mensaje <> "" Then
                ' This branch runs only after a typed fault, because Mensaje is set nowhere else.
                ' ResponseAba is then never read.
                sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Advertencia, VO.Enums.Aseguradora.ABA, CotizacionID, Mensaje, "", True)
            Else
                ' PATHPDF must be a direct child of the root with no namespace. If it is missing,
                ' FirstOrDefault gives Nothing and .Value throws into the outer catch.
                Dim PathPDF As XElement = (From b In ResponseAba.Root.Elements(XName.Get("PATHPDF", ""))).FirstOrDefault()
                Dim PathPDFTar As String = PathPDF.Value.ToString
                Dim myWebClient1 As New WebClient
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.ABA, CotizacionID, "Inicio", "", True)
                ' A failed download is tried once more with the same URL. A second failure goes to
                ' the outer catch.
                Try
                    ' Server.MapPath resolves "PolizasTmp/..." against the virtual path of the
                    ' current request, so the folder is relative to the page that handles the
                    ' request.
                    myWebClient1.DownloadFile(PathPDFTar, Server.MapPath("PolizasTmp/P001" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
                Catch ex As Exception
                    ' The retry uses the same URL and the same target. Because FileMode semantics
                    ' of DownloadFile replace the target, a partial file from the first attempt is
                    ' overwritten.
                    myWebClient1.DownloadFile(PathPDFTar, Server.MapPath("PolizasTmp/P001" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
                End Try
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.ABA, CotizacionID, "Fin", "", True)
            End If
        Catch ex As Exception
            ' This catch covers the request builder, the request save, a non-fault exception from
            ' the service, the Parse, a missing PATHPDF and the second download failure. Any of
            ' these ends all remaining work in the method.
            sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.ABA, CotizacionID, ex.Message, "", False)
        End Try
        ' One Informativo entry is always written. It holds the last logged error message in
        ' sError, which is empty when every step succeeded. The method always returns "".
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        ' The log entry is written outside any Try, so an exception from PolizaAuto.Instancia or
        ' InsertaL goes straight to the caller.
        PolizaAuto.Instancia().InsertaL(objLog, "")
        ' Callers cannot tell success from failure by the return value. The outcome shows only in
        ' the log entries and in whether the PDF exists in PolizasTmp.
        Return ""
    End Function

    ''' <summary>
    ''' Calls one of two service operations, chosen by the configured environment, to get a
    ''' pipe-separated list of PDF URLs. It splits that list into poliza, recibos, caratula and
    ''' convenio according to the number of parts, then downloads the URLs that are set into P008,
    ''' R008, T008 and C008 files.
    ''' </summary>
    Public Function ImprimeQualitas(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        ' The client is built outside the Try, so a failure here skips both the Error entry and
        ' the final log entry.
        Dim ClientQualitas As New garnerex.EL.qImprime.entradaSoapClient(Funciones.Bindings(ObjPol.Config.Qualitas.EndPointImp, 300), Funciones.EndPoint(ObjPol.Config.Qualitas.EndPointImp))
        Dim sError As String = ""
        Dim plantillaRC As String = "recibo_logoQ_pdf"
        ' Annual payment selects the recibo_logoQN_pdf receipt template. All other modes use
        ' recibo_logoQ_pdf.
        If ObjPol.ModoPago = VO.Enums.ModoPago.Anual Then
            plantillaRC = "recibo_logoQN_pdf"
        End If
        Try
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
            Dim imp As Object
            ' Ambiente Desarrollo calls RecuperaImpresionM15, and every other Ambiente value calls
            ' RecuperaImpresionPrueba. The two argument lists are identical, so the environment
            ' changes only which operation is invoked.
            If ObjPol.Config.Qualitas.Ambiente = VO.Enums.TipoAmbiente.Desarrollo Then
                ' The three template names go in positional order: first page, receipt
                ' (plantillaRC), second page. The empty strings and the 1, 0, 0, 0 values are
                ' fixed for every call.
                imp = ClientQualitas.RecuperaImpresionM15(ObjPol.NoPoliza, "", "", "", 1, 0, 0, 0, ObjPol.Vehiculo.Qualitas.Ramo, "polizaf1_logoQ_pdf", plantillaRC, "polizaf2_logoQ_pdf", ObjPol.Config.Qualitas.Endoso, ObjPol.Config.Qualitas.NoNegocio, ObjPol.Config.Qualitas.NoAgente, ObjPol.Config.Qualitas.User, ObjPol.Config.Qualitas.Pass)
            Else
                imp = ClientQualitas.RecuperaImpresionPrueba(ObjPol.NoPoliza, "", "", "", 1, 0, 0, 0, ObjPol.Vehiculo.Qualitas.Ramo, "polizaf1_logoQ_pdf", plantillaRC, "polizaf2_logoQ_pdf", ObjPol.Config.Qualitas.Endoso, ObjPol.Config.Qualitas.NoNegocio, ObjPol.Config.Qualitas.NoAgente, ObjPol.Config.Qualitas.User, ObjPol.Config.Qualitas.Pass)
            End If
            ' The Fin entry is written only when the service call returns. A thrown call goes
            ' straight to the outer catch with no Fin.
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
            Dim PolizaFD As String = ""
            Dim RecibosFD As String = ""
            Dim CaratulaFD As String = ""
            Dim ConvenioFD As String = ""
            ' The reply is a pipe-separated list of URLs with three layouts. Four or more parts: 0
            ' convenio, 1 caratula, 2 recibos, 3 poliza. Three parts: 0 convenio, 1 recibos, 2
            ' poliza. Two parts: 0 recibos, 1 poliza. For example, "c|t|r|p" gives Convenio c,
            ' Caratula t, Recibos r and Poliza p.
            Dim ResponseQ() As String = Split(CStr(imp), "|")
            Try
                ' The highest index is read first, so a short array throws before any field is set
                ' and the fallback starts from clean values.
                PolizaFD = ResponseQ(3)
                RecibosFD = ResponseQ(2)
                CaratulaFD = ResponseQ(1)
                ConvenioFD = ResponseQ(0)
            Catch exCaratula As Exception
                Try
                    PolizaFD = ResponseQ(2)
                    RecibosFD = ResponseQ(1)
                    ConvenioFD = ResponseQ(0)
                Catch exNew As Exception
                    ' The last fallback is not protected. A reply with no "|" yields a single
                    ' part, so ResponseQ(1) throws IndexOutOfRangeException into the outer catch
                    ' before any download.
                    PolizaFD = ResponseQ(1)
                    RecibosFD = ResponseQ(0)
                End Try
            End Try
            Dim myWebClient2 As New WebClient
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
            ' Downloads run in the fixed order poliza, recibos, caratula, convenio on one
            ' WebClient. If one fails, the later ones are skipped, and the files already written
            ' stay in PolizasTmp.
            myWebClient2.DownloadFile(PolizaFD, Server.MapPath("PolizasTmp/P008" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
            ' RecibosFD is set in every layout, so the receipt is always requested.
            myWebClient2.DownloadFile(RecibosFD, Server.MapPath("PolizasTmp/R008" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
            ' The caratula exists only in the four-part layout, so it is downloaded only when
            ' present.
            If CaratulaFD <> "" Then
                myWebClient2.DownloadFile(CaratulaFD, Server.MapPath("PolizasTmp/T008" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
            End If
            ' ConvenioFD is set only in the three- and four-part layouts. In the two-part layout
            ' it stays "" and no C008 file is written.
            If ConvenioFD <> "" Then
                myWebClient2.DownloadFile(ConvenioFD, Server.MapPath("PolizasTmp/C008" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
            End If
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
        Catch ex As Exception
            ' This is the only place in the method that sets sError, so the final Informativo
            ' entry is empty unless something threw.
            sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.Qualitas, CotizacionID, ex.Message, "", False)
        End Try
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function


    Public Function ImprimeGnpO(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
    End Function
    ''' <summary>
    ''' Asks one service for the policy PDF URL and downloads it to P005. On a failed download it
    ''' retries once with a rewritten host. It then asks a second service for the receipt list and
    ''' downloads every URLArchivo to an indexed R file. Both steps share one Try, so any unhandled
    ''' failure in the policy step also skips the receipts.
    ''' </summary>
    Public Function ImprimeGnp(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        Dim ClientGnp As New garnerex.EL.gImprime.RenovacionesSoapClient(Funciones.Bindings(ObjPol.Config.Gnp.EndPointImp, 300), Funciones.EndPoint(ObjPol.Config.Gnp.EndPointImp))
        Dim sError As String = ""
        Dim PolizaGnp As String = ""
        Dim r As XmlNode
        ' Both service clients are created before the Try. An exception while building either one
        ' therefore leaves the method without any log entry.
        Dim ClientGnpR As New garnerex.EL.gRecibo.WSComercialesSoapClient(Funciones.Bindings(ObjPol.Config.Gnp.EndPointRec, 300), Funciones.EndPoint(ObjPol.Config.Gnp.EndPointRec))
        Dim ReciboGnp As String = ""
        Dim r2Gnp As XmlNode
        If sError = "" Then
            Try
                Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Inicio", "", True)
                ' The request XML is built by plain concatenation with a fixed versionPoliza of 0.
                ' Its agent tags are spelled UsuarioAgente and ClaveAgente, while the receipt
                ' request below uses usuarioAgente and claveAgente. Each service gets its own
                ' spelling.
                r = ClientGnp.ImpresionINFO("<ImpresionINFO><Usuario>" & ObjPol.Config.Gnp.UserImp & "</Usuario><Password>" & ObjPol.Config.Gnp.PassImp & "</Password><UsuarioAgente>" & ObjPol.Config.Gnp.UserOtro & "</UsuarioAgente><ClaveAgente>" & ObjPol.Config.Gnp.PassOtro & "</ClaveAgente><Intermediario>" & ObjPol.Config.Gnp.Intermediario & "</Intermediario><numeroPoliza>" & ObjPol.NoPoliza & "</numeroPoliza><versionPoliza>0</versionPoliza></ImpresionINFO>")
                Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Fin", "", True)
                ' InnerText joins the text of every descendant of the returned node, and the
                ' result is used directly as the download URL. A Nothing node throws
                ' NullReferenceException into the outer catch, and then the receipts are never
                ' requested.
                PolizaGnp = r.InnerText
                Dim myWebClient4 As New WebClient
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Inicio", "", True)
                ' If the first download fails, the error is logged and kept in sError even when
                ' the retry succeeds. The retry rewrites the host prefix given in the Replace
                ' call. If the retry also fails, the outer catch handles it.
                Try
                    myWebClient4.DownloadFile(PolizaGnp, Server.MapPath("PolizasTmp/P005" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
                Catch ex As Exception
                    sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.GNP, CotizacionID, ex.Message, "", False)
                    PolizaGnp = PolizaGnp.Replace("http://gnpventamasiva.com.mx", "http://web1.gnpventamasiva.com.mx")
                    myWebClient4.DownloadFile(PolizaGnp, Server.MapPath("PolizasTmp/P005" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
                End Try
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Fin", "", True)

                Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Inicio", "", True)
                ' The receipt request is reached only after the policy PDF was saved, on the first
                ' try or on the retry.
                r2Gnp = ClientGnpR.impresionRecibos("<ConsultaRecibos><Usuario>" & ObjPol.Config.Gnp.UserImp & "</Usuario><Password>" & ObjPol.Config.Gnp.PassImp & "</Password><usuarioAgente>" & ObjPol.Config.Gnp.UserOtro & "</usuarioAgente><claveAgente>" & ObjPol.Config.Gnp.PassOtro & "</claveAgente><intermediario>" & ObjPol.Config.Gnp.Intermediario & "</intermediario><numeroPoliza>" & ObjPol.NoPoliza & "</numeroPoliza><versionPoliza>0</versionPoliza></ConsultaRecibos>")
                Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Fin", "", True)

                Dim EliminatSaltos As String = Funciones.EliminarSaltosLinea(r2Gnp.OuterXml, " ")
                ' Parsing the returned node's OuterXml again into an XDocument lets the LINQ to
                ' XML Descendants query below run on it.
                Dim DocGnpRecibo As XDocument = XDocument.Parse(EliminatSaltos)
                ' This collects every URLArchivo element at any depth, in document order and
                ' without a namespace.
                Dim lista = (From O In DocGnpRecibo.Root.Descendants("URLArchivo")).ToList()
                Dim UrlRecibo As String
                ' An empty list means the loop body never runs. No R file is written and no
                ' RecuperaPdfs pair is logged for the receipts.
                For i As Integer = 0 To lista.Count - 1
                    UrlRecibo = lista(i).Value
                    ' Each receipt gets its own WebClient, and its own Inicio/Fin pair that is
                    ' written after the download or skip.
                    Dim myWebClient5 As New WebClient
                    Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Inicio", "", True)
                    Try
                        ' An empty URLArchivo is skipped, but i still advances, so later receipts
                        ' keep their position in the file name.
                        If UrlRecibo <> "" Then
                            ' The index goes between "R0" and "5", so the first receipt gets the
                            ' same prefix as the GNP receipt name elsewhere. For example, i=0
                            ' gives "R005", i=1 gives "R015" and i=12 gives "R0125", each followed
                            ' by the padded policy number.
                            myWebClient5.DownloadFile(UrlRecibo, Server.MapPath("PolizasTmp/R0" & i & "5" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
                        End If
                    Catch ex As Exception
                        ' This is the same rewrite-and-retry as for the policy. An exception on
                        ' the retry ends the loop, so later receipts are not fetched.
                        sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.GNP, CotizacionID, ex.Message, "", False)
                        UrlRecibo = UrlRecibo.Replace("http://gnpventamasiva.com.mx", "http://web1.gnpventamasiva.com.mx")
                        ' The retry writes to the same indexed name, so a receipt keeps its
                        ' position-based name whether or not the first attempt failed.
                        myWebClient5.DownloadFile(UrlRecibo, Server.MapPath("PolizasTmp/R0" & i & "5" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
                    End Try
                    Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Fin", "", True)
                Next
            Catch ex As Exception
                ' This catch also receives a failed receipt retry, so sError then holds that
                ' download error, not any earlier one.
                sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.GNP, CotizacionID, ex.Message, "", False)
            End Try
        End If

        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function


    ''' <summary>
    ''' Requests the policy PDF, then the receipt PDF, from two services that return the file bytes
    ''' inside the reply. It writes them to P009 and R009 only when each reply's mensage holds its
    ''' success value. Both requests use the same agent, policy number and credentials, converted
    ''' the same way.
    ''' </summary>
    Public Function ImprimeZurich(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        Dim ClientZurich As New garnerex.EL.zImprime.WSImpresionPolizaImplClient(Funciones.Bindings(ObjPol.Config.Zurich.EndPointImp, 300), Funciones.EndPoint(ObjPol.Config.Zurich.EndPointImp))
        Dim sError As String = ""
        Dim Mensaje As String = ""
        ' As with the policy client, this receipt client is built outside the Try, so its
        ' construction failure is not logged.
        Dim ClientZurichC As New garnerex.EL.zRecibo.WSImpresionRecibosAutosTypeClient(Funciones.Bindings(ObjPol.Config.Zurich.EndPointRec, 300), Funciones.EndPoint(ObjPol.Config.Zurich.EndPointRec))
        Dim Request1 As garnerex.EL.zRecibo.WSImpresionReciboReq
        Dim Response1 As garnerex.EL.zRecibo.getWSImpresionrecibosAutosResponse
        Try
            Dim [Request] As New garnerex.EL.zImprime.getWSImpresionPolizaAutos
            [Request].WSImpresionPolizaReq = New garnerex.EL.zImprime.wsImpresionPolizaReq()
            ' CInt throws for a non-numeric value or one outside the Int32 range, and that happens
            ' before any request is sent. The outer catch logs it.
            [Request].WSImpresionPolizaReq.agente = CInt(ObjPol.Config.Zurich.NoAgente)
            ' Endoso 0 and papelMembretado True are fixed for every request.
            [Request].WSImpresionPolizaReq.endoso = 0
            [Request].WSImpresionPolizaReq.papelMembretado = True
            ' CInt drops leading zeros, so NoPoliza "00123" is sent as 123. The local file name
            ' still pads the original string, and "00123" and "123" both pad to the same 20
            ' characters.
            [Request].WSImpresionPolizaReq.poliza = CInt(ObjPol.NoPoliza)
            [Request].WSImpresionPolizaReq.usuario = ObjPol.Config.Zurich.User
            [Request].WSImpresionPolizaReq.password = ObjPol.Config.Zurich.Pass
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Zurich, CotizacionID, "Inicio", "", True)
            Dim [Response] As garnerex.EL.zImprime.getWSImpresionPolizaAutosResponse = ClientZurich.getWSImpresionPolizaAutos([Request])
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Zurich, CotizacionID, "Fin", "", True)
            ' If the reply's mensage is Nothing, it compares equal to "", which is not "OK", so
            ' the warning branch runs and no file is written.
            Mensaje = [Response].WSImpresionPolizaRes.mensage
            ' The policy service signals success with "OK". The receipt service below uses "0".
            If Mensaje <> "OK" Then
                sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Advertencia, VO.Enums.Aseguradora.Zurich, CotizacionID, Mensaje, "", True)
            Else
                Dim resP As String = ("P009" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF")
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Zurich, CotizacionID, "Inicio", "", True)
                Dim writeStreamP As FileStream = Nothing
                ' The bytes are written as they arrive, with no check of their content.
                ' FileMode.Create below truncates any earlier P009 file for this policy.
                Dim bPolizaP As Byte() = ([Response].WSImpresionPolizaRes.poliza)
                Dim filePathP As String = Server.MapPath("PolizasTmp/" & resP)
                writeStreamP = New FileStream(filePathP, FileMode.Create)
                writeStreamP.Write(bPolizaP, 0, bPolizaP.Length)
                writeStreamP.Close()
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Zurich, CotizacionID, "Fin", "", True)
            End If
            ' The receipt is requested even when the policy reply was a warning, because this step
            ' sits outside the If.
            Request1 = New garnerex.EL.zRecibo.WSImpresionReciboReq
            ' The same CInt conversions are repeated. If they had failed, the request above would
            ' already have thrown, so they succeed here.
            Request1.agente = CInt(ObjPol.Config.Zurich.NoAgente)
            Request1.endoso = 0
            Request1.poliza = CInt(ObjPol.NoPoliza)
            Request1.usuario = ObjPol.Config.Zurich.User
            Request1.password = ObjPol.Config.Zurich.Pass
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Zurich, CotizacionID, "Inicio", "", True)
            Response1 = ClientZurichC.getWSImpresionrecibosAutos(Request1)
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Zurich, CotizacionID, "Fin", "", True)

            ' Mensaje is reused. A receipt warning replaces sError, but when the receipt succeeds,
            ' sError keeps any policy warning from above.
            Mensaje = Response1.WSImpresionReciboRes.mensage
            ' Only the exact string "0" counts as success. Nothing, "" or "00" all take the
            ' warning branch.
            If Mensaje <> "0" Then
                sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Advertencia, VO.Enums.Aseguradora.Zurich, CotizacionID, Mensaje, "", True)
            Else
                Dim resP1 As String = ("R009" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF")
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Zurich, CotizacionID, "Inicio", "", True)
                Dim writeStreamR As FileStream = Nothing
                Dim bReciboA As Byte() = (Response1.WSImpresionReciboRes.recibo)
                Dim filePathR As String = Server.MapPath("PolizasTmp/" & resP1)
                ' The receipt file is written the same way as the policy file: the byte array
                ' unchanged, replacing any earlier R009 file.
                writeStreamR = New FileStream(filePathR, FileMode.Create)
                writeStreamR.Write(bReciboA, 0, bReciboA.Length)
                writeStreamR.Close()
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Zurich, CotizacionID, "Fin", "", True)
            End If
        Catch ex As Exception
            ' The outer catch also covers the CInt conversions, the two service calls and the file
            ' writes. After a failed policy write the receipt request is never made.
            sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.Zurich, CotizacionID, ex.Message, "", False)
        End Try
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function

    ''' <summary>
    ''' This always calls RecuperaImpresionPrueba with the fixed recibo template, and it takes
    ''' NoNegocio from QualitasRC. It writes the same P008 and R008 names as ImprimeQualitas, so
    ''' each overwrites the other's files.
    ''' </summary>
    Public Function ImprimeQualitasRC(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        Dim ClientQualitas As New garnerex.EL.qImprime.entradaSoapClient(Funciones.Bindings(ObjPol.Config.Qualitas.EndPointImp, 300), Funciones.EndPoint(ObjPol.Config.Qualitas.EndPointImp))
        Dim sError As String = ""
        Dim PolizaFD As String = ""
        Dim RecibosFD As String = ""
        Try
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
            ' The reply is typed as String here, unlike the Object reply in ImprimeQualitas, so no
            ' CStr is needed before the split.
            Dim imp As String = ClientQualitas.RecuperaImpresionPrueba(ObjPol.NoPoliza, "", "", "", 1, 0, 0, 0, ObjPol.Vehiculo.Qualitas.Ramo, "polizaf1_logoQ_pdf", "recibo_logoQ_pdf", "polizaf2_logoQ_pdf", ObjPol.Config.Qualitas.Endoso, ObjPol.Config.QualitasRC.NoNegocio, ObjPol.Config.Qualitas.NoAgente, ObjPol.Config.Qualitas.User, ObjPol.Config.Qualitas.Pass)
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
            ' Parts after index 1 are ignored. For example, "r|p|x" still gives recibos r and
            ' poliza p.
            Dim ResponseQ() As String = Split(imp, "|")
            ' Only the first two parts are read: index 0 is recibos and index 1 is poliza. A reply
            ' with fewer parts throws into the outer catch.
            PolizaFD = ResponseQ(1)
            RecibosFD = ResponseQ(0)
            Dim myWebClient2 As New WebClient
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
            ' Poliza is downloaded before recibos. If the receipt download fails, the P008 file
            ' already written stays on disk.
            myWebClient2.DownloadFile(PolizaFD, Server.MapPath("PolizasTmp/P008" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
            myWebClient2.DownloadFile(RecibosFD, Server.MapPath("PolizasTmp/R008" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
        Catch ex As Exception
            ' Any failure from the call, the split indexing or either download ends here, and
            ' sError holds its logged result.
            sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.Qualitas, CotizacionID, ex.Message, "", False)
        End Try
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function


    ''' <summary>
    ''' Gets a response object from ObjAxa.ImpresionAxa, dumps it with Serializar.GenXML, and
    ''' downloads the URL in DownloadDocumentUrl to the P004 file. A single Try covers the whole
    ''' sequence, so any failure leaves at most the dump on disk.
    ''' </summary>
    Public Function ImprimeAxa(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        Dim wsAxa As New ObjAxa
        Dim sError As String = ""
        Try
            ' The New instance is replaced by the result of ImpresionAxa on the next assignment.
            Dim WS1 As New Bancs.downloadDocumentResponse
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.AXA, CotizacionID, "Inicio", "", True)
            WS1 = wsAxa.ImpresionAxa(ObjPol)
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.AXA, CotizacionID, "Fin", "", True)
            Dim Sr As New garnerex.EL.Serializar
            ' The response dump is named with ObjPol.Code, not CotizacionID.
            Sr.GenXML(WS1, "ImpresionAxaResp-" & ObjPol.Code)
            ' If DownloadDocumentUrl is Nothing, WebClient.DownloadFile throws
            ' ArgumentNullException, which is logged by the outer catch.
            Dim PathPDF As String = WS1.DownloadDocumentUrl
            Dim myWebClient1 As New WebClient
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.AXA, CotizacionID, "Inicio", "", True)
            ' Only a policy file is written here. ImprimeAxaInd writes to the same P004 name.
            myWebClient1.DownloadFile(PathPDF, Server.MapPath("PolizasTmp/P004" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.AXA, CotizacionID, "Fin", "", True)
        Catch ex As Exception
            ' sError holds the logged result of the only failure point in this method. It is left
            ' empty when the download succeeds.
            sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.AXA, CotizacionID, ex.Message, "", False)
        End Try
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function

    ''' <summary>
    ''' Requests four documents one after another from ObjAtlas.ImpresionAtlas, each by a numeric
    ''' document code. Each remote path is fetched either over SFTP through DownSftp or over HTTP
    ''' with the configured Url as prefix. The four steps share one Try, so the first exception
    ''' skips every later document while earlier files stay written.
    ''' </summary>
    Public Function ImprimeAtlas(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        Dim wsAtlas As New ObjAtlas
        Dim sError As String = ""
        Try
            Dim WS1 As New Datresp
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Inicio", "", True)
            ' The four calls ask for document codes 1, 98, 89 and 198, which are saved with
            ' prefixes P, R, C and E. Only the first element of each result array is used.
            WS1 = wsAtlas.ImpresionAtlas(ObjPol, 1)(0)
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Fin", "", True)
            Dim Sr As New garnerex.EL.Serializar
            ' Only the response for code 1 is dumped, and its name carries no CotizacionID.
            Sr.GenXML(WS1, "ImpresionAtlasResp")
            ' Only this first response is checked, and "0" means success. The three later requests
            ' run even when this one reports an error.
            Dim msgError As String = CStr(WS1.DetResp(0).Error.Value)
            If msgError <> "0" Then
                ' In this warning case, no P003 file is written. sError holds the warning, and it
                ' can be replaced only by a later exception.
                sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Advertencia, VO.Enums.Aseguradora.Atlas, CotizacionID, msgError, "", False)
            Else
                Dim myWebClient1 As New WebClient
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Inicio", "", True)
                ' A Url equal to the literal "sFTP" switches every document to DownSftp. Any other
                ' value is used as a prefix joined directly to the remote file name.
                If ObjPol.Config.Atlas.Url = "sFTP" Then
                    ' A failed SFTP transfer throws out of DownSftp into the outer catch, which
                    ' logs it.
                    DownSftp(Server.MapPath("PolizasTmp/P003" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"), FileName(WS1.DetResp(0).Ruta_A))
                Else
                    ' The remote name comes from FileName applied to Ruta_A, and it is joined to
                    ' Url with no separator. For example, Url "U/" and a name "f.pdf" give
                    ' "U/f.pdf".
                    myWebClient1.DownloadFile(ObjPol.Config.Atlas.Url & FileName(WS1.DetResp(0).Ruta_A), Server.MapPath("PolizasTmp/P003" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
                End If
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Fin", "", True)
            End If
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Inicio", "", True)
            ' The reply for code 98 is not checked for an error value. Its Ruta_A is fetched
            ' directly into the R003 file.
            WS1 = wsAtlas.ImpresionAtlas(ObjPol, 98)(0)
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Fin", "", True)
            Dim myWebClient2 As New WebClient
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Inicio", "", True)
            If ObjPol.Config.Atlas.Url = "sFTP" Then
                DownSftp(Server.MapPath("PolizasTmp/R003" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"), FileName(WS1.DetResp(0).Ruta_A))
            Else
                myWebClient2.DownloadFile(ObjPol.Config.Atlas.Url & FileName(WS1.DetResp(0).Ruta_A), Server.MapPath("PolizasTmp/R003" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
            End If
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Fin", "", True)

            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Inicio", "", True)
            ' Code 89 is fetched into the C003 file without an error check, in the same way as
            ' code 98.
            WS1 = wsAtlas.ImpresionAtlas(ObjPol, 89)(0)
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Fin", "", True)
            Dim myWebClient3 As New WebClient
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Inicio", "", True)
            If ObjPol.Config.Atlas.Url = "sFTP" Then
                DownSftp(Server.MapPath("PolizasTmp/C003" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"), FileName(WS1.DetResp(0).Ruta_A))
            Else
                myWebClient3.DownloadFile(ObjPol.Config.Atlas.Url & FileName(WS1.DetResp(0).Ruta_A), Server.MapPath("PolizasTmp/C003" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
            End If
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Fin", "", True)

            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Inicio", "", True)
            ' Code 198 is the last request and is fetched into E003. If it fails, the earlier P, R
            ' and C files are already on disk.
            WS1 = wsAtlas.ImpresionAtlas(ObjPol, 198)(0)
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Fin", "", True)
            Dim myWebClient4 As New WebClient
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Inicio", "", True)
            If ObjPol.Config.Atlas.Url = "sFTP" Then
                DownSftp(Server.MapPath("PolizasTmp/E003" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"), FileName(WS1.DetResp(0).Ruta_A))
            Else
                myWebClient4.DownloadFile(ObjPol.Config.Atlas.Url & FileName(WS1.DetResp(0).Ruta_A), Server.MapPath("PolizasTmp/E003" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
            End If
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Atlas, CotizacionID, "Fin", "", True)
        Catch ex As Exception
            ' A failure from any of the four requests or transfers, SFTP ones included, ends here.
            ' sError then replaces any warning from the code 1 check.
            sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.Atlas, CotizacionID, ex.Message, "", False)
        End Try
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function

    ''' <summary>
    ''' This downloads one remote file into localFileName and always returns "". A missing remote
    ''' file writes nothing. Every exception is passed on to the caller.
    ''' </summary>
    Public Function DownSftp(ByVal localFileName As String, ByVal remoteFileName As String) As String
        Dim sftpHost As String = "secureaccess.segurosatlas.com.mx"
        Dim sftpUserName As String = "SFTP_USER"
        Dim sftpPassword As String = "SFTP_PASSWORD"

        ' The remote name is resolved from the server root. For example, "a.pdf" becomes "/a.pdf".
        remoteFileName = "/" & remoteFileName
        Try
            Using client As New SftpClient(sftpHost, sftpUserName, sftpPassword)
                ' Connect failures, like every other exception in this method, are rethrown to the
                ' caller by the catch below.
                client.Connect()

                ' When the remote file does not exist, nothing is written and no error is raised.
                ' The caller sees the same result as a success.
                Dim fileExists As Boolean = client.Exists(remoteFileName)
                If fileExists Then
                    Dim obre As Sftp.SftpFileAttributes = client.GetAttributes(remoteFileName)
                    ' The whole file is buffered in memory before the local file is created.
                    ' FileMode.Create overwrites any earlier copy.
                    Using ms As New MemoryStream()
                        ' The begin/end pair downloads into the MemoryStream. The local file is
                        ' opened only after EndDownloadFile returns, so a failed transfer leaves
                        ' no partial local file.
                        Dim iar As IAsyncResult = client.BeginDownloadFile(remoteFileName, ms)
                        Dim sftpAsv As Sftp.SftpDownloadAsyncResult = DirectCast(iar, Sftp.SftpDownloadAsyncResult)
                        ' EndDownloadFile blocks until the transfer ends, so this pair behaves as
                        ' a synchronous download.
                        client.EndDownloadFile(iar)
                        ' FileAccess.Write with FileMode.Create replaces any earlier local copy of
                        ' the same name.
                        Dim s As New FileStream(localFileName, FileMode.Create, FileAccess.Write)
                        ms.WriteTo(s)
                        s.Close()
                        ms.Close()
                    End Using
                    ' Disconnect is called only in the found-file branch. In the other case,
                    ' leaving the Using block disposes the client.
                    client.Disconnect()
                End If
            End Using
        Catch ex As Exception
            Dim Ew As Exception = ex
            ' A bare Throw rethrows the original exception with its stack trace, so callers such
            ' as ImprimeAtlas log the real error.
            Throw
        End Try
        Return ""
    End Function


    Public Function ImprimeGralSeguro(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        Dim wsGeneraliSeguro As New ObjGralSeguros
        Dim sError As String = ""
        Try
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GeneraliSeguros, CotizacionID, "Inicio", "", True)
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GeneraliSeguros, CotizacionID, "Fin", "", True)
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GeneraliSeguros, CotizacionID, "Inicio", "", True)
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GeneraliSeguros, CotizacionID, "Fin", "", True)
        Catch ex As Exception
            sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.GeneraliSeguros, CotizacionID, ex.Message, "", False)
        End Try
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function

    ''' <summary>
    ''' Builds an HDI client from configuration or from the endpoint URL and fills a PolizaAImprimir
    ''' request. It asks for the policy PDF in a variant chosen by payment mode, falls back to a
    ''' general operation if that call fails, and writes the returned bytes to the P006 file.
    ''' </summary>
    Public Function ImprimeHdi(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        Dim ClientHdi As PublicServicesAutosContractClient
        Dim sError As String = ""
        Dim Mensaje As String = ""
        Dim Ser As New Serializar
        ' The literal "Config?wsdl" selects the client defined in configuration, with username and
        ' password credentials. Any other value builds the binding from the URL and sets no
        ' credentials here.
        If ObjPol.Config.Hdi.EndPoint = "Config?wsdl" Then
            ClientHdi = New PublicServicesAutosContractClient
            ClientHdi.ClientCredentials.UserName.UserName = ObjPol.Config.Hdi.User
            ClientHdi.ClientCredentials.UserName.Password = ObjPol.Config.Hdi.Pass
        Else
            ' In this branch the client is built from Funciones.Bindings and Funciones.EndPoint,
            ' and no credentials are set here.
            ClientHdi = New PublicServicesAutosContractClient(Funciones.Bindings(ObjPol.Config.Hdi.EndPoint, 300), Funciones.EndPoint(ObjPol.Config.Hdi.EndPoint))
        End If
        Try
            Dim request As New PolizaAImprimir
            request.Agencia = ObjPol.Config.Hdi.AgenciaImp
            ' Cotizacion takes NoPrePoliza, and NumeroPoliza takes NoPoliza, so both numbers must
            ' be set on ObjPol before printing.
            request.Cotizacion = ObjPol.NoPrePoliza
            request.NumeroDocumento = 0
            request.NumeroPoliza = ObjPol.NoPoliza
            request.usuario = ObjPol.Config.Hdi.User
            Dim response As ByteArrayContract
            ' Any exception from either mode-specific operation, including a fault, is handled by
            ' calling ObtenerPolizaPDF with the same request. The Fin entry is skipped on that
            ' path.
            Try
                Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.HDI, CotizacionID, "Inicio", "", True)
                ' Annual payment asks for the policy with its receipt. Other payment modes ask for
                ' the policy without receipts.
                If ObjPol.ModoPago = VO.Enums.ModoPago.Anual Then
                    response = ClientHdi.ObtenerPolizaYReciboPDF(request)
                Else
                    response = ClientHdi.ObtenerPolizaSinRecibosPDF(request)
                End If
                Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.HDI, CotizacionID, "Fin", "", True)
            Catch ex As Exception
                ' The fallback is not protected inside. If it also fails, the outer catch logs the
                ' error and no file is written.
                response = ClientHdi.ObtenerPolizaPDF(request)
            End Try

            If Mensaje <> "" Then
                sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Advertencia, VO.Enums.Aseguradora.Zurich, CotizacionID, Mensaje, "", True)
            Else
                Dim resP As String = ("P006" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF")
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.HDI, CotizacionID, "Inicio", "", True)
                Dim writeStreamP As FileStream = Nothing
                ' The bytes are written without a content check. If response.ByteArray is Nothing,
                ' the Write call throws and the exception is logged by the outer catch.
                Dim bPolizaP As Byte() = response.ByteArray
                Dim filePathP As String = Server.MapPath("PolizasTmp/" & resP)
                writeStreamP = New FileStream(filePathP, FileMode.Create)
                writeStreamP.Write(bPolizaP, 0, bPolizaP.Length)
                writeStreamP.Close()
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.HDI, CotizacionID, "Fin", "", True)
            End If
        Catch ex As Exception
            sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.HDI, CotizacionID, ex.Message, "", False)
        End Try
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function


    ''' <summary>
    ''' Builds the request with ObjAna.ImpresionAna, saves it, reloads it from disk and sends it
    ''' through Transaccion as an Impresion transaction. It saves the reply, reads its error
    ''' element, and when that is empty downloads the poliza link to the P010 file.
    ''' </summary>
    Public Function ImprimeAna(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        Dim ClientAna As New garnerex.EL.anaCotiza.ServiceSoapClient(Funciones.Bindings(ObjPol.Config.Ana.EndPoint, 300), Funciones.EndPoint(ObjPol.Config.Ana.EndPoint))
        Dim sError As String = ""
        Dim msgError As String
        Try
            Dim wsAna As New garnerex.EL.ObjAna
            Dim RequestAna As XElement = wsAna.ImpresionAna(ObjPol)
            ' The request and response files are named with ObjPol.Code, not CotizacionID, so they
            ' are overwritten by any later print for the same Code.
            RequestAna.Save(_FileTar & "ImpresionAnaReq-" & ObjPol.Code & ".xml")
            ' The saved file is reloaded, so the element sent is exactly what was written to disk.
            RequestAna = XElement.Load(_FileTar & "ImpresionAnaReq-" & ObjPol.Code & ".xml", LoadOptions.None)
            Dim ResponseAna As XDocument
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.ANA, CotizacionID, "Inicio", "", True)
            ' SecurityProtocol is process-wide. Once General.TLS12 sets it to Tls12 only, every
            ' later ServicePointManager connection in the app domain uses it, not just this call.
            If General.TLS12 Then
                ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            End If
            ' The configured user and password go as separate arguments with the XElement request.
            ' The reply comes back as a string and is parsed next.
            Dim m As String = ClientAna.Transaccion(RequestAna, anaCotiza.TipoTransaccion.Impresion, ObjPol.Config.Ana.User, ObjPol.Config.Ana.Pass)
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.ANA, CotizacionID, "Fin", "", True)
            ResponseAna = XDocument.Parse(m)
            ResponseAna.Save(_FileTar & "ImpresionAnaResp-" & ObjPol.Code & ".xml")
            ' The error text sits at root/transaccion/error. An empty value means success. A
            ' missing element throws into the outer catch.
            Dim Err As XElement = (From b In ResponseAna.Root.Elements(XName.Get("transaccion", "")).Elements(XName.Get("error", ""))).FirstOrDefault()
            ' If the error element is present but empty, Value is "" and the download branch runs.
            ' Any text at all, whitespace included, is treated as a warning.
            msgError = Err.Value.ToString

            If msgError <> "" Then
                sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Advertencia, VO.Enums.Aseguradora.ANA, CotizacionID, msgError, "", False)
            Else
                ' A missing poliza element leaves Link as Nothing, so the Attribute call below
                ' throws NullReferenceException into the outer catch.
                Dim Link As XElement = (From b In ResponseAna.Root.Elements(XName.Get("transaccion", "")).Elements(XName.Get("poliza", ""))).FirstOrDefault()
                ' The PDF URL is the "link" attribute of root/transaccion/poliza. If the attribute
                ' is missing, CStr gives Nothing and DownloadFile throws into the outer catch.
                Dim ResPoliza As String = CStr(Link.Attribute("link"))
                Dim myWebClient1 As New WebClient
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.ANA, CotizacionID, "Inicio", "", True)
                myWebClient1.DownloadFile(ResPoliza, Server.MapPath("PolizasTmp/P010" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.ANA, CotizacionID, "Fin", "", True)
            End If
        Catch ex As Exception
            sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.ANA, CotizacionID, ex.Message, "", False)
        End Try
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function
    ''' <summary>
    ''' Builds the download URL from configuration and the raw policy number, then downloads it to
    ''' the P007 file. There is no web-service call, so the only failure point is the download.
    ''' </summary>
    Public Function ImprimeMapfre(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        Dim sError As String = ""
        Try
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Mapfre, CotizacionID, "Inicio", "", True)
            ' The URL is built by concatenation: Url, then NoPoliza, then UrlTar, or UrlRef for
            ' annual payment. For example, Url "A", NoPoliza "123" and UrlTar "B" give "A123B".
            ' The Inicio/Fin pair around this covers only the URL building.
            Dim UrlImpresion As String = ObjPol.Config.Mapfre.Url & ObjPol.NoPoliza & ObjPol.Config.Mapfre.UrlTar
            ' Annual payment replaces the UrlTar suffix with UrlRef. Every other payment mode
            ' keeps UrlTar.
            If (ObjPol.ModoPago = VO.Enums.ModoPago.Anual) Then
                UrlImpresion = ObjPol.Config.Mapfre.Url & ObjPol.NoPoliza & ObjPol.Config.Mapfre.UrlRef
            End If
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Mapfre, CotizacionID, "Fin", "", True)
            Dim myWebClient1 As New WebClient
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Mapfre, CotizacionID, "Inicio", "", True)
            ' The policy number is inserted into the URL unpadded. It is padded only in the local
            ' file name.
            myWebClient1.DownloadFile(UrlImpresion, Server.MapPath("PolizasTmp/P007" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Mapfre, CotizacionID, "Fin", "", True)
        Catch ex As Exception
            ' sError is set only by a failed download, or by a Nothing ObjPol.Config or Mapfre
            ' section.
            sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.Mapfre, CotizacionID, ex.Message, "", False)
        End Try
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function

    ''' <summary>
    ''' Works like ImprimeQualitas, with the same environment switch, templates and reply layouts,
    ''' but saves to the 081 file names. Unlike ImprimeQualitas, a reply with fewer than three parts
    ''' is logged as an error with the raw reply text and nothing is downloaded.
    ''' </summary>
    Public Function ImprimeQualitasEsp(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        Dim ClientQualitas As New garnerex.EL.qImprime.entradaSoapClient(Funciones.Bindings(ObjPol.Config.Qualitas.EndPointImp, 300), Funciones.EndPoint(ObjPol.Config.Qualitas.EndPointImp))
        Dim sError As String = ""
        Dim plantillaRC As String = "recibo_logoQ_pdf"
        If ObjPol.ModoPago = VO.Enums.ModoPago.Anual Then
            plantillaRC = "recibo_logoQN_pdf"
        End If
        ' imp is declared outside the Try so the inner catch can log its text.
        Dim imp As Object
        Try
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
            If ObjPol.Config.Qualitas.Ambiente = VO.Enums.TipoAmbiente.Desarrollo Then
                imp = ClientQualitas.RecuperaImpresionM15(ObjPol.NoPoliza, "", "", "", 1, 0, 0, 0, ObjPol.Vehiculo.Qualitas.Ramo, "polizaf1_logoQ_pdf", plantillaRC, "polizaf2_logoQ_pdf", ObjPol.Config.Qualitas.Endoso, ObjPol.Config.Qualitas.NoNegocio, ObjPol.Config.Qualitas.NoAgente, ObjPol.Config.Qualitas.User, ObjPol.Config.Qualitas.Pass)
            Else
                imp = ClientQualitas.RecuperaImpresionPrueba(ObjPol.NoPoliza, "", "", "", 1, 0, 0, 0, ObjPol.Vehiculo.Qualitas.Ramo, "polizaf1_logoQ_pdf", plantillaRC, "polizaf2_logoQ_pdf", ObjPol.Config.Qualitas.Endoso, ObjPol.Config.Qualitas.NoNegocio, ObjPol.Config.Qualitas.NoAgente, ObjPol.Config.Qualitas.User, ObjPol.Config.Qualitas.Pass)
            End If
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
            Dim PolizaFD As String = ""
            Dim RecibosFD As String = ""
            Dim CaratulaFD As String = ""
            Dim ConvenioFD As String = ""
            ' The layouts are the same as in ImprimeQualitas, and as there the highest index is
            ' read first, so a short reply sets no field (the caratula) before the fallback.
            Dim ResponseQ() As String = Split(CStr(imp), "|")
            Try
                PolizaFD = ResponseQ(3)
                RecibosFD = ResponseQ(2)
                CaratulaFD = ResponseQ(1)
                ConvenioFD = ResponseQ(0)
            Catch exCaratula As Exception
                Try
                    PolizaFD = ResponseQ(2)
                    RecibosFD = ResponseQ(1)
                    ConvenioFD = ResponseQ(0)
                Catch exNew As Exception
                    ' If fewer than three parts come back, the raw reply is logged as the error,
                    ' and the sError check below skips every download.
                    sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.Qualitas, CotizacionID, imp.ToString, "", False)
                End Try
            End Try
            ' sError can only be set before this point by the layout fallback, so it blocks
            ' downloads only when the reply could not be split into a known layout.
            If sError = "" Then
                Dim myWebClient2 As New WebClient
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                ' Downloads run in order: poliza, recibos, optional caratula, then convenio. The
                ' first failure skips the rest, and the files already written stay.
                myWebClient2.DownloadFile(PolizaFD, Server.MapPath("PolizasTmp/P081" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
                myWebClient2.DownloadFile(RecibosFD, Server.MapPath("PolizasTmp/R081" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
                If CaratulaFD <> "" Then
                    myWebClient2.DownloadFile(CaratulaFD, Server.MapPath("PolizasTmp/T081" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
                End If
                ' Only the three- and four-part layouts get this far, and both set ConvenioFD, so
                ' the convenio is downloaded without an emptiness check.
                myWebClient2.DownloadFile(ConvenioFD, Server.MapPath("PolizasTmp/C081" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
            End If
        Catch ex As Exception
            ' This catch also receives download errors. sError is then replaced with that message.
            sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.Qualitas, CotizacionID, ex.Message, "", False)
        End Try
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function

    ''' <summary>
    ''' Calls getPDFPoliza with the policy number and writes the returned bytes to the P041 file.
    ''' All steps are inside one Try, so a call or write failure is logged as an Error.
    ''' </summary>
    Public Function ImprimeAxaEsp(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        ' This client uses BindingsS, where the other service clients use Bindings. Credentials
        ' are set on the client before the call.
        Dim ClientAxa As New garnerex.EL.AxaCotiza.SolicitudPolizasWSFacadeClient(Funciones.BindingsS(ObjPol.Config.Axa.EndPoint, 300), Funciones.EndPoint(ObjPol.Config.Axa.EndPoint))
        Dim sError As String = ""
        Dim msgError As String = ""
        Try
            ClientAxa.ClientCredentials.UserName.UserName = ObjPol.Config.Axa.User
            ClientAxa.ClientCredentials.UserName.Password = ObjPol.Config.Axa.Pass
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.AxaESP, CotizacionID, "Inicio", "", True)
            ' The PDF comes back as a byte array, so no URL download is needed.
            Dim ResponseP As Byte() = ClientAxa.getPDFPoliza(ObjPol.NoPoliza)
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.AxaESP, CotizacionID, "Fin", "", True)
            If msgError <> "" Then
                sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Advertencia, VO.Enums.Aseguradora.AxaESP, CotizacionID, msgError, "", True)
            Else
                Dim ResP As String = ("P041" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF")
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.AxaESP, CotizacionID, "Inicio", "", True)
                Dim writeStreamP As FileStream = Nothing
                Dim bPoliza As Byte() = ResponseP
                Dim filePath As String = Server.MapPath("PolizasTmp/" & ResP)
                ' FileMode.Create replaces any earlier P041 file for the same policy number.
                writeStreamP = New FileStream(filePath, FileMode.Create)
                writeStreamP.Write(bPoliza, 0, bPoliza.Length)
                writeStreamP.Close()
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.AxaESP, CotizacionID, "Fin", "", True)
            End If
        Catch ex As Exception
            ' sError is set only here, because msgError is never changed from "".
            sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.AxaESP, CotizacionID, ex.Message, "", False)
        End Try
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function

    ''' <summary>
    ''' Gets the policy PDF bytes from ObjAfirme.Impresion, dumps them with Serializar.GenXML, and
    ''' writes them to the P011 file unless the result is Nothing.
    ''' </summary>
    Public Function ImprimeAfirme(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        Dim wsAfirme As New ObjAfirme
        Dim sError As String = ""
        Dim msgError As String
        Try
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Afirme, CotizacionID, "Inicio", "", True)
            ' The Fin entry follows the call, so a thrown call logs only Inicio and then the Error
            ' from the outer catch.
            Dim WS1() As Byte = wsAfirme.Impresion(ObjPol)
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Afirme, CotizacionID, "Fin", "", True)
            Dim Sr As New garnerex.EL.Serializar
            ' The result is dumped before the Nothing check. A Nothing result gives the warning
            ' and no file, while an empty array writes a zero-byte file.
            Sr.GenXML(WS1, "ImpresionAfirmeRes-" & CotizacionID)
            msgError = ""
            If IsNothing(WS1) Then
                ' This fixed message is the warning text stored in sError when the call returns
                ' Nothing.
                msgError = "Error al Imprimir."
            End If
            If msgError <> "" Then
                sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Advertencia, VO.Enums.Aseguradora.Afirme, CotizacionID, msgError, "", True)
            Else
                Dim resP As String = ("P011" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF")
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Afirme, CotizacionID, "Inicio", "", True)
                Dim writeStreamP As FileStream = Nothing
                Dim bPolizaP As Byte() = (WS1)
                Dim filePathP As String = Server.MapPath("PolizasTmp/" & resP)
                ' The bytes are written without checking their content, and any earlier P011 file
                ' is replaced.
                writeStreamP = New FileStream(filePathP, FileMode.Create)
                writeStreamP.Write(bPolizaP, 0, bPolizaP.Length)
                writeStreamP.Close()
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Afirme, CotizacionID, "Fin", "", True)
            End If
        Catch ex As Exception
            sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.Afirme, CotizacionID, ex.Message, "", False)
        End Try
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function

    ''' <summary>
    ''' Runs two independent steps. The first gets a policy PDF URL through
    ''' Gnp.Cotizador.GetImprimir and downloads it to P005, unless that file already exists. The
    ''' second gets a receipt through GetDocumento as Base64 XML and decodes it to R005. The second
    ''' step runs whatever happened in the first. Its errors replace sError only when it fails.
    ''' </summary>
    Public Function ImprimeGnpPref(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        Dim sError As String = ""
        Dim PolizaGnp As String = ""
        Dim ReciboGnp As String = ""
        If sError = "" Then
            Try
                Dim Request As New garnerex.EL.ObjGnpPref
                ' The request is built even when the P005 file exists and is not sent. A failure
                ' here is caught by the outer catch and skips the policy step.
                Dim RequesGnp As XElement = Request.ImpresionPrefGnp(ObjPol)
                Dim msgErrorP As String = ""
                Dim MsgErrorI As String
                Try
                    ' An existing P005 file skips GetImprimir. msgErrorP is then set to "ok",
                    ' which is logged as a warning and skips the download, so the file already on
                    ' disk is kept.
                    If Not File.Exists(Server.MapPath("PolizasTmp/P005" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF")) Then
                        Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Inicio", "", True)
                        ' A non-empty msgErrorP after this call is treated as the failure message.
                        ' A successful call is expected to return the policy PDF URL.
                        PolizaGnp = garnerex.EL.Gnp.Cotizador.Instancia.GetImprimir(CotizacionID, RequesGnp.ToString, msgErrorP)
                        Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Fin", "", True)
                    Else
                        msgErrorP = "ok"
                    End If
                    If msgErrorP <> "" Then
                        MsgErrorI = msgErrorP
                    End If
                Catch ex As Exception
                    ' An exception from the service call ends up in the warning branch, not the
                    ' Error one. The message is logged as Advertencia.
                    MsgErrorI = ex.Message
                End Try
                ' MsgErrorI starts as Nothing, which compares equal to "", so the download branch
                ' runs only when no message was set.
                If MsgErrorI <> "" Then
                    sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Advertencia, VO.Enums.Aseguradora.GNP, CotizacionID, MsgErrorI, "", False)
                Else
                    Dim myWebClient4 As New WebClient
                    Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Inicio", "", True)
                    Try
                        ' There is a single attempt with no host rewrite, unlike ImprimeGnp. A
                        ' failure is logged here and not rethrown, so the Fin entry is still
                        ' written.
                        myWebClient4.DownloadFile(PolizaGnp, Server.MapPath("PolizasTmp/P005" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"))
                    Catch ex As Exception
                        sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.GNP, CotizacionID, ex.Message, "", False)
                    End Try
                    Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Fin", "", True)
                End If
            Catch ex As Exception
                ' This catch sees only the request builder's failures and logging failures,
                ' because every other step has its own handler.
                sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.GNP, CotizacionID, ex.Message, "", False)
            End Try
        End If
        'RECIBOS
        Try
            ' The receipt step starts from a fresh ObjGnpPref and does not depend on PolizaGnp or
            ' on the earlier messages.
            Dim Request As New garnerex.EL.ObjGnpPref
            Dim RequesGnp As XElement = Request.DocumentoPrefGnp(ObjPol)
            ' Request and response dumps are named with ObjPol.Code, so a later print for the same
            ' Code replaces them.
            RequesGnp.Save(_FileTar & "ReciboGnpReq-" & ObjPol.Code & ".xml")
            Dim msgErrorD As String
            Dim ResultadoRD As String
            Dim ResponseR As XDocument
            Dim ReciboGNPB64 As String
            Try
                Funciones.OnErrorX(VO.Enums.Evento.Documentos, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Inicio", "", True)
                ResultadoRD = garnerex.EL.Gnp.Cotizador.Instancia.GetDocumento(CotizacionID, RequesGnp.ToString, msgErrorD)
                Funciones.OnErrorX(VO.Enums.Evento.Documentos, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Fin", "", True)
                ' A non-XML result makes Parse throw. Its message becomes the warning text through
                ' the inner catch.
                ResponseR = XDocument.Parse(ResultadoRD)
                ResponseR.Save(_FileTar & "ReciboGnpResp-" & ObjPol.Code & ".xml")
                Dim LinkD As XElement = ResponseR.Root
                If LinkD Is Nothing Then
                    ReciboGNPB64 = LinkD.Value.ToString
                End If
            Catch ex As Exception
                ' Here ReciboGNPB64 holds an error message, not Base64. Any exception during the
                ' call or the parse sends its message to the warning branch.
                ReciboGNPB64 = ex.Message
            End Try
            ' ReciboGNPB64 starts as Nothing, and Nothing compares equal to "". A call and parse
            ' with no exception therefore reaches the decode branch.
            If ReciboGNPB64 <> "" Then
                sError = Funciones.OnErrorX(VO.Enums.Evento.Documentos, VO.Enums.TipoMensaje.Advertencia, VO.Enums.Aseguradora.GNP, CotizacionID, ReciboGNPB64, "", False)
            Else
                ' The receipt is Base64 text in root/DOCUMENTO/CADENA_BINARIA. A missing node
                ' throws a NullReferenceException, and invalid Base64 throws a FormatException.
                ' Both end in the outer catch.
                Dim Recibo As XElement = (From b In ResponseR.Root.Elements(XName.Get("DOCUMENTO", "")).Elements(XName.Get("CADENA_BINARIA", ""))).FirstOrDefault()
                ReciboGnp = Recibo.Value.ToString
                ' This is the same R005 name that ImprimeGnp gives its first receipt, so whichever
                ' runs later replaces the other's file.
                Dim NombreDoc As String = "R005" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF"
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Inicio", "", True)
                Dim WriteStreamR As FileStream = Nothing
                ' Convert.FromBase64String ignores whitespace but rejects any other character
                ' outside the Base64 alphabet.
                Dim BaseArray As Byte() = Convert.FromBase64String(ReciboGnp)
                Dim FilePath As String = Server.MapPath("PolizasTmp/" & NombreDoc)
                WriteStreamR = New FileStream(FilePath, FileMode.Create)
                WriteStreamR.Write(BaseArray, 0, BaseArray.Length)
                WriteStreamR.Close()
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.GNP, CotizacionID, "Fin", "", True)
            End If
        Catch ex As Exception
            ' Receipt failures are logged under Evento.Documentos, while the final Informativo
            ' entry is still logged under Evento.Impresion.
            sError = Funciones.OnErrorX(VO.Enums.Evento.Documentos, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.GNP, CotizacionID, ex.Message, "", False)
        End Try
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function


    ''' <summary>
    ''' This makes the same getPDFPoliza call as ImprimeAxaEsp, but it saves to the P004 name that
    ''' ImprimeAxa also writes, and it logs under AxaESP.
    ''' </summary>
    Public Function ImprimeAxaInd(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        ' Same client, binding and credentials as ImprimeAxaEsp, and also built outside the Try,
        ' so a construction failure is not logged.
        Dim ClientAxa As New garnerex.EL.AxaCotiza.SolicitudPolizasWSFacadeClient(Funciones.BindingsS(ObjPol.Config.Axa.EndPoint, 300), Funciones.EndPoint(ObjPol.Config.Axa.EndPoint))
        Dim sError As String = ""
        Dim msgError As String = ""
        Try
            ClientAxa.ClientCredentials.UserName.UserName = ObjPol.Config.Axa.User
            ClientAxa.ClientCredentials.UserName.Password = ObjPol.Config.Axa.Pass
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.AxaESP, CotizacionID, "Inicio", "", True)
            Dim ResponseP As Byte() = ClientAxa.getPDFPoliza(ObjPol.NoPoliza)
            Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.AxaESP, CotizacionID, "Fin", "", True)
            If msgError <> "" Then
                sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Advertencia, VO.Enums.Aseguradora.AxaESP, CotizacionID, msgError, "", True)
            Else
                ' The P004 name matches ImprimeAxa's output, so the later of the two calls decides
                ' the file's content.
                Dim ResP As String = ("P004" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF")
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.AxaESP, CotizacionID, "Inicio", "", True)
                Dim writeStreamP As FileStream = Nothing
                Dim bPoliza As Byte() = ResponseP
                Dim filePath As String = Server.MapPath("PolizasTmp/" & ResP)
                writeStreamP = New FileStream(filePath, FileMode.Create)
                writeStreamP.Write(bPoliza, 0, bPoliza.Length)
                writeStreamP.Close()
                Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.AxaESP, CotizacionID, "Fin", "", True)
            End If
        Catch ex As Exception
            ' This is the only place that sets sError, because msgError stays "".
            sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.AxaESP, CotizacionID, ex.Message, "", False)
        End Try
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function

    ''' <summary>
    ''' Pol is the policy number used in the file names. This method writes no InsertaL entry, and
    ''' all its errors are swallowed.
    ''' </summary>
    Public Function ImprimeLatino(ByVal CotizacionID As String, ByVal Pol As String, ByVal Str As String) As String
        ' Both "" and Nothing take this branch and load the Caratula from the saved emission
        ' response for this CotizacionID.
        If Str = "" Then
            ' This block is outside the Try. A missing EmisionLatinoRes file or a deserialization
            ' error goes straight to the caller with no log entry.
            Dim serializer As XmlSerializer = New XmlSerializer(GetType(garnerex.EL.LatCotiza.Respuesta))
            Using reader As StreamReader = New StreamReader(_FileTar & "EmisionLatinoRes-" & CotizacionID & ".xml")
                Dim RespWs As garnerex.EL.LatCotiza.Respuesta = DirectCast(serializer.Deserialize(reader), garnerex.EL.LatCotiza.Respuesta)
                Str = RespWs.Caratula
            End Using
        End If
        ' The Replace runs on whatever Str holds. A Nothing Caratula makes it throw
        ' NullReferenceException to the caller, also outside the Try.
        Str = Str.Replace(" | ", "|")
        ' This strips the numeric labels 1 to 8 in front of each URL. For example,
        ' "1:https:X|2:https:Y" becomes "https:X|https:Y". Labels from 9 upward stay in place.
        Str = Str.Replace("8:https:", "https:").Replace("7:https:", "https:").Replace("6:https:", "https:").Replace("5:https:", "https:").Replace("4:https:", "https:").Replace("3:https:", "https:").Replace("2:https:", "https:").Replace("1:https:", "https:")
        Try
            Dim myWebClient1 As New WebClient
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Latino, CotizacionID, "Inicio", "", True)
            ' Split on the character "|" keeps empty parts, and each part is used as a URL, in
            ' order.
            Dim Arr1() As String = Str.Split("|"c)
            Dim i As Integer = 0
            For Each s In Arr1
                If s <> "|" Then
                    ' The name depends on the position in the list: 3 gives "P", 4 gives "R", 6
                    ' gives "E", and any other i gives "D" followed by i. For example, i=0 gives
                    ' "D0015..." and i=3 gives "P015...". The first failed download stops the rest
                    ' without any log entry.
                    myWebClient1.DownloadFile(s, Server.MapPath("PolizasTmp/" & If(i = 3, "P", If(i = 4, "R", If(i = 6, "E", "D" & i))) & "015" & Pol.PadLeft(20, "0") & ".PDF"))
                    ' i counts every part, including empty ones, so the position of a URL in the
                    ' list fixes its file name.
                    i += 1
                End If
            Next
            ' Fin is written only when every part downloaded. After a failure, the swallowed
            ' exception leaves only the Inicio entry.
            Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.Latino, CotizacionID, "Fin", "", True)
        Catch ex As Exception
            Dim e As Exception = ex
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Gets the policy PDF through Banorte.Cotizador.Imprimir, using the quotation number in a
    ''' Token, and writes its Base64 content to the P016 file. The call is skipped when that file
    ''' already exists. A warning is logged when the call returns Nothing or throws, and any decode
    ''' or write failure is logged as an Error.
    ''' </summary>
    Public Function ImprimeBanorte(ByVal CotizacionID As String, ByVal ObjPol As garnerex.VO.PolizaVO) As String
        Dim sError As String = ""
        Dim Msj1 As String = ""
        Dim Msj2 As String = ""
        Dim Str As Banorte.obj.Impresion
        If Msj1 = "" Then
            Try
                Try
                    ' An existing P016 file skips the Imprimir call.
                    If Not File.Exists(Server.MapPath("PolizasTmp/P016" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF")) Then
                        Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.BAN, CotizacionID, "Inicio", "", True)
                        ' The Token carries NoCotizacion, not NoPoliza, though the file is named
                        ' by NoPoliza. Msj1 is read after the call as the message for a Nothing
                        ' result.
                        Str = garnerex.EL.Banorte.Cotizador.Instancia.Imprimir(CotizacionID, New Banorte.obj.Token With {.Cotizacion = ObjPol.NoCotizacion}, Msj1)
                        Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.BAN, CotizacionID, "Fin", "", True)
                        ' A Nothing result turns the message returned in Msj1 into the logged
                        ' warning.
                        If IsNothing(Str) Then
                            Msj2 = Msj1
                        Else
                            Msj1 = ""
                        End If
                    Else
                        ' On this path Str stays Nothing, and Msj2 stays "", so neither branch
                        ' below runs. The existing file is kept and no warning is logged, unlike
                        ' ImprimeGnpPref, which logs its "ok" as a warning.
                        Msj1 = "ok"
                    End If
                Catch ex As Exception
                    ' A thrown Imprimir call leaves Str as Nothing, so this message is the only
                    ' trace of the failure in the log.
                    Msj2 = ex.Message
                End Try
                If Msj2 <> "" Then
                    sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Advertencia, VO.Enums.Aseguradora.BAN, CotizacionID, Msj2, "", False)
                ElseIf Not IsNothing(Str) Then
                    Dim resP As String = ("P016" & ObjPol.NoPoliza.PadLeft(20, "0") & ".PDF")
                    Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.BAN, CotizacionID, "Inicio", "", True)
                    Dim writeStreamB As FileStream = Nothing
                    ' The PDF arrives as Base64 in data.cotizacion. Invalid Base64 throws a
                    ' FormatException into the outer catch.
                    Dim bCotizacion As Byte() = Convert.FromBase64String(Str.data.cotizacion)
                    Dim filePathB As String = Server.MapPath("PolizasTmp/" & resP)
                    ' FileMode.Create replaces any earlier P016 file. This branch is reached only
                    ' when Imprimir actually ran in this call.
                    writeStreamB = New FileStream(filePathB, FileMode.Create)
                    writeStreamB.Write(bCotizacion, 0, bCotizacion.Length)
                    writeStreamB.Close()
                    Funciones.OnErrorX(VO.Enums.Evento.RecuperaPdfs, VO.Enums.TipoMensaje.Bitacora, VO.Enums.Aseguradora.BAN, CotizacionID, "Fin", "", True)
                End If
            Catch ex As Exception
                ' This catch receives only decode, write and logging failures, because the
                ' Imprimir call has its own handler above.
                sError = Funciones.OnErrorX(VO.Enums.Evento.Impresion, VO.Enums.TipoMensaje.Error, VO.Enums.Aseguradora.BAN, CotizacionID, ex.Message, "", False)
            End Try
        End If
        Dim objLog As New ObjLog With {.No = CotizacionID, ._Aseguradora = ObjPol.AseguradoraID, ._Evento = VO.Enums.Evento.Impresion, ._Tipo = VO.Enums.TipoMensaje.Informativo, ._Mensaje = sError}
        ' The Informativo entry holds the last sError. It is "" when the file already existed or
        ' when the PDF was written without error.
        PolizaAuto.Instancia().InsertaL(objLog, "")
        Return ""
    End Function

End Class
