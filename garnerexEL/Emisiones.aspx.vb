' Issues policies, one function per emission service, and reduces each service's answer to a
' message string that is empty on success and holds an OnErrorX-formatted error otherwise. The
' usual path builds a request from the PolizaVO and keeps a copy of it, either as an XML file
' under _FileTar named with ObjPol.Code or through Serializar.GenXML. It brackets the remote call
' with Inicio and Fin entries, then reads either provider error text into strTask or the policy
' numbers. Provider errors are formatted with TipoMensaje.Aplicacion and exceptions with Sistema.
' With Msg still empty, a status 1 ObjPoliza goes to PolizaAuto.Instancia.ActualizaE, then an
' ObjLog holding Msg is inserted and Msg is returned.
Imports System.Xml
Imports System.Web.Services
Imports System.Web.Script.Services
Imports System.Web.Services.Protocols
Imports System.Web.UI
Imports System.IO
Imports System.Data.SqlClient
Imports garnerex.VO
Imports System.ServiceModel
Imports System.Web.Script.Serialization

''' <summary>
''' Page class that declares no fields of its own; the functions share only members defined
''' elsewhere, such as _FileTar, OnErrorX, Bindings, EndPoint, CierraCliente and
''' PolizaAuto.Instancia, and none of the shown functions calls another, so no call order between
''' them is required.
''' </summary>
Public Class Emisiones
    Inherits System.Web.UI.Page

#Region "Abastoss"
    ''' <summary>
    ''' Issues the policy through the ACEmisionClient built from the Aba emission endpoint. strTask
    ''' is handed to EmisionAba and checked right after, so a problem reported while building the
    ''' request skips the service call. On success the response root's POL element supplies CVE as
    ''' the pre-policy number and its nested POL element as the policy number; both go to the final
    ''' update.
    ''' </summary>
    Function EmiteAba(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New aEmite.ACEmisionClient(Bindings(ObjPol.Config.Aba.EndPointEms, 300), EndPoint(ObjPol.Config.Aba.EndPointEms))
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoPrePoliza As String = ""
        Dim strTask As String = ""
        Try

            'Emision
            Dim newEmi As New ObjAba
            Dim reqEmi As XElement
            Dim respEmi As String
            Dim xmlResp As XDocument

            ' The request is built and saved before strTask is checked, so the request file exists
            ' even when the service is never called.
            reqEmi = newEmi.EmisionAba(ObjPol, strTask)
            reqEmi.Save(_FileTar & "EmisionAbasReq-" & ObjPol.Code & ".xml")

            ' A build problem is copied to Msg here, but the branch below replaces Msg with the
            ' OnErrorX text for the same strTask.
            If strTask <> "" Then
                Msg = strTask
            Else
                Try
                    OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Abastos, CotizacionID, "Inicio", "", True)
                    respEmi = Cliente.EmitePoliza(newEmi.TokenE(ObjPol), reqEmi.ToString)
                    OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Abastos, CotizacionID, "Fin", "", True)
                    xmlResp = XDocument.Parse(respEmi)
                    xmlResp.Save(_FileTar & "EmisionAbasResp-" & ObjPol.Code & ".xml")
                Catch ex As ServiceModel.FaultException(Of aEmite.Error)
                    ' Only service faults typed with aEmite.Error are caught here and kept as
                    ' application errors; any other exception from the call, the parse or the save
                    ' falls to the outer handler and becomes a system error.
                    strTask = ex.Message
                End Try
            End If

            If strTask <> "" Then
                '[A][210][N][1][0006][0001][ID]
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Abastos, CotizacionID, strTask, "", False)
            Else
                Dim parentNode As XElement
                ' FirstOrDefault gives Nothing when POL or CVE is missing; .Value then throws and
                ' the outer handler reports a system error, so a response lacking either number
                ' never reaches ActualizaE.
                parentNode = xmlResp.Root.Elements(XName.Get("POL", "")).Elements(XName.Get("CVE", "")).FirstOrDefault
                NoPrePoliza = parentNode.Value.ToString
                parentNode = xmlResp.Root.Elements(XName.Get("POL", "")).Elements(XName.Get("POL", "")).FirstOrDefault
                NoPoliza = parentNode.Value.ToString
            End If

        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Abastos, CotizacionID, ex.Message, "", False)
        Finally
            ' Runs after success and failure alike, including when building the request throws
            ' before the call.
            CierraCliente(Cliente)
        End Try

        ' Reached only with an empty Msg, meaning no build, fault or parse error occurred; both
        ' numbers read from the response are passed on.
        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoPrePoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        ' The log row is written on both outcomes with TipoMensaje.Normal, its text being the
        ' final Msg, empty on success.
        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")
        Return Msg
    End Function
#End Region

#Region "Qualitas"

    ''' <summary>
    ''' Issues the policy with the emission client; when Config.Qualitas.Opl is 1, emission and
    ''' collection are requested together in one obtenerNuevaEmisionDXN call, with ObjQtas building
    ''' both request documents. In that combined mode a non-empty collection CodigoError still
    ''' records the policy with status 1 before the error is produced. Otherwise obtenerNuevaEmision
    ''' runs alone, its Movimiento/CodigoError decides the outcome and the policy number is trimmed
    ''' from the Movimiento NoPoliza attribute.
    ''' </summary>
    Function EmiteQualitasOPL1_1(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New qEmite.wsEmisionServiceSoapClient(Bindings(ObjPol.Config.Qualitas.EndPointCot, 300), EndPoint(ObjPol.Config.Qualitas.EndPointCot))
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoCotizacion As String = ""
        Dim strTask As String = ""

        Try
            Dim ServQualitas As New ObjQtas
            'Creacion de Nodo de Solicitud
            Dim ParamReq As XElement
            ParamReq = ServQualitas.CotizacionQualitas(ObjPol)
            ParamReq.Save(_FileTar & "EmisionQualitasReq-" & ObjPol.Code & ".xml")

            ' Opl equal to 1 selects the combined call; any other value takes the plain emission
            ' branch below.
            If ObjPol.Config.Qualitas.Opl = 1 Then 'Opl 2.0 
                Dim ParamRefReq As XElement
                Dim RespOplInt As XDocument
                Dim xdoc As XDocument
                Dim ParentNode As XElement
                Dim DocString As String
                Try
                    'Creacion de Nodo de Solicitud de collection
                    ParamRefReq = ServQualitas.CobroOpl(Nothing, ObjPol)
                    ' The collection request comes from CobroOpl with Nothing as its first
                    ' argument and ObjPol as its only data, and is saved before the combined call
                    ' is made.
                    ParamRefReq.Save(_FileTar & "RefQualitasOplReq-" & ObjPol.Code & ".xml")
                    OnErrorX(Enums.Evento.Referenciado, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                    DocString = Cliente.obtenerNuevaEmisionDXN(ParamReq.ToString, ParamRefReq.ToString)
                    OnErrorX(Enums.Evento.Referenciado, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
                    'Transform result to XDocument
                    Try
                        ' The combined answer is two XML documents joined by a tilde: part 0 is
                        ' the emission, part 1 the collection. Without a tilde, response(1) raises
                        ' an index error and the fixed retry message below replaces it; the same
                        ' message results when either part fails to parse or
                        ' Collection/CodigoError is missing.
                        Dim response() As String = Split(DocString, "~")
                        Dim DocString2 As String
                        DocString2 = response(0)
                        DocString = response(1)
                        xdoc = XDocument.Parse(DocString2)
                        RespOplInt = XDocument.Parse(DocString)
                        RespOplInt.Save(_FileTar & "RefQualitasOplResp-" & ObjPol.Code & ".xml")
                        ParentNode = RespOplInt.Root.Elements(XName.Get("Collection", "")).Elements(XName.Get("CodigoError", "")).FirstOrDefault
                        ' The collection's CodigoError decides the outcome: an empty value means
                        ' the collection went through.
                        strTask = ParentNode.Value.ToString
                    Catch ex As Exception
                        strTask = "Hubo un problema en el servicio OPL, favor de intentar mas tarde."
                    End Try
                Catch ex As Exception
                    ' Reached when building the collection request or the call itself throws; the
                    ' exception text becomes the error.
                    strTask = ex.Message
                End Try
                'Validación de Collection
                If strTask <> "" Then
                    ' With a collection error the policy was still emitted, so the collection's
                    ' NoPoliza and the emission document's Movimiento NoPoliza are stored with
                    ' status 1 before the error message is made. Converting an absent XAttribute
                    ' to String yields Nothing. If the combined call failed before RespOplInt was
                    ' parsed, reading it here throws and the outer handler reports a system error
                    ' instead.
                    ParentNode = RespOplInt.Root.Elements(XName.Get("Collection", "")).FirstOrDefault
                    NoPoliza = ParentNode.Attribute("NoPoliza")
                    ParentNode = xdoc.Root.Elements(XName.Get("Movimiento", "")).FirstOrDefault
                    NoCotizacion = ParentNode.Attribute("NoPoliza")
                    '------------------------------------------------------------------------------------------------------------------------------------------------
                    Dim objPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoCotizacion}
                    PolizaAuto.Instancia.ActualizaE(CotizacionID, objPoliza, "")
                    '------------------------------------------------------------------------------------------------------------------------------------------------
                    Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Qualitas, CotizacionID, strTask, "", False)
                Else
                    ' Success: the collection's NoPoliza attribute is kept for the final update,
                    ' where it fills both the policy and pre-policy fields.
                    ParentNode = RespOplInt.Root.Elements(XName.Get("Collection", "")).FirstOrDefault
                    NoPoliza = ParentNode.Attribute("NoPoliza")
                End If

            Else

                Dim RespQs As XDocument
                Dim DocString As String
                Dim ParentNode As XElement
                Dim PrimaTotal As Decimal
                Try
                    OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                    ' Plain emission: the answer is one XML document whose Movimiento/CodigoError
                    ' holds the error text; a missing CodigoError makes .Value throw and that
                    ' exception text counts as failure.
                    DocString = Cliente.obtenerNuevaEmision(ParamReq.ToString)
                    OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
                    'Transform result to XDocument
                    RespQs = XDocument.Parse(DocString)
                    RespQs.Save(_FileTar & "EmisionQualitasResp-" & ObjPol.Code & ".xml")
                    ParentNode = RespQs.Root.Elements(XName.Get("Movimiento", "")).Elements(XName.Get("CodigoError", "")).FirstOrDefault
                    strTask = ParentNode.Value.ToString
                Catch ex As Exception
                    strTask = ex.Message
                End Try
                'Validación de Emisión
                If strTask <> "" Then
                    Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Qualitas, CotizacionID, strTask, "", False)
                Else
                    'Recibos
                    ParentNode = RespQs.Root.Elements(XName.Get("Movimiento", "")).Elements(XName.Get("Recibos", "")).Elements(XName.Get("PrimaTotal", "")).FirstOrDefault
                    ' Assigning the text to a Decimal converts it with the current culture, so a
                    ' non-numeric PrimaTotal throws and is reported as a system error even though
                    ' the service reported none.
                    PrimaTotal = ParentNode.Value.ToString
                    ParentNode = RespQs.Root.Elements(XName.Get("Movimiento", "")).FirstOrDefault
                    NoCotizacion = ParentNode.Attribute("NoCotizacion")
                    NoPoliza = ParentNode.Attribute("NoPoliza")
                    ' Example for a 16-character NoPoliza 0112345678000001: NoCotizacion keeps all
                    ' but the last six characters (0112345678); dropping the first two gives
                    ' 12345678000001, then dropping the last six gives 12345678. A value shorter
                    ' than eight characters hands Left or Right a negative length, which throws
                    ' into the system-error handler. An empty or Nothing NoPoliza skips the
                    ' trimming.
                    If NoPoliza <> "" Then
                        NoCotizacion = Left(NoPoliza, NoPoliza.Length - 6)
                        NoPoliza = Right(NoPoliza, NoPoliza.Length - 2)
                        NoPoliza = Left(NoPoliza, NoPoliza.Length - 6)
                    End If

                    If ObjPol.Config.Qualitas.Opl = 1 Then 'Opl 1.0
                        If ObjPol.ModoPago = Enums.ModoPago.Anual Then 'OPL 1.0 solo para aquellos que pagan su primer recibo
                            Try
                                Dim ServOpl As New qOpl.wsCollectionPortClient(Bindings(ObjPol.Config.Qualitas.EndPointOpl, 300), EndPoint(ObjPol.Config.Qualitas.EndPointOpl))
                                'Creacion de Nodo de Solicitud
                                Dim ParamRefReq As XElement
                                ParamRefReq = ServQualitas.ReferenciadoOpl(NoPoliza)
                                ParamRefReq.Save(_FileTar & "ReferenciadoQualitasOplReq-" & ObjPol.Code & ".xml")
                                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                                DocString = ServOpl.getRefOpl(ParamRefReq.ToString)
                                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
                                'Transform result to XDocument
                                RespQs = XDocument.Parse(DocString)
                                RespQs.Save(_FileTar & "ReferenciadoQualitasOplResp-" & ObjPol.Code & ".xml")
                            Catch ex As Exception
                                'No es necesario presentar error alguno
                            End Try
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Qualitas, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            ' Both policy fields receive the trimmed NoPoliza; NoCotizacion is not part of this
            ' final update.
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoPoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")

        Return Msg
    End Function

#End Region

#Region "GNP"

    ''' <summary>
    ''' Issues the policy through the typed WSAutosImplClient, whose timeout argument is
    ''' General.TimeMaxCot rather than the literal 300 passed elsewhere. ObjGnpV1.EmisionGnp builds
    ''' a typed request, Serializar.GenXML keeps copies of request and response, the response's
    ''' error field decides the outcome and response.poliza.numero gives the policy number.
    ''' </summary>
    Function EmiteGnpO(ByVal CotizacionID As String, ByVal Obj As VO.PolizaVO) As String
        Dim Cliente As New goCotiza.WSAutosImplClient(Bindings(Obj.Config.Gnp.EndPointCot, General.TimeMaxCot), EndPoint(Obj.Config.Gnp.EndPointCot))
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoPrePoliza As String = ""
        Dim strTask As String = ""

        Try
            Dim newEmi As New ObjGnpV1
            Dim reqEmi As goCotiza.RequestEmisionAutos
            ' respEmi starts as an empty wrapper, so it is not Nothing when the call below throws
            ' and no value is assigned.
            Dim respEmi As New goCotiza.ResponseEmisionAutosWrapper
            'Emision
            reqEmi = newEmi.EmisionGnp(Obj)
            Dim GenGnp As New Serializar
            GenGnp.GenXML(reqEmi, "EmisionGnpReq-" & Obj.Code)
            Try
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Gnp, CotizacionID, "Inicio", "", True)
                respEmi = Cliente.emitirPoliza(reqEmi)
                'Salida
                Dim GenGnpRes As New Serializar
                GenGnpRes.GenXML(respEmi, "EmisionGnpRes-" & Obj.Code)
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Gnp, CotizacionID, "Fin", "", True)
                ' An empty or Nothing error counts as success, because VB compares a Nothing
                ' string as equal to the empty string.
                strTask = respEmi.error
            Catch ex As Exception
                ' A failed call sets Msg directly with TipoMensaje.Sistema and leaves strTask
                ' empty, so flow continues into the Else below and reads respEmi.response; any
                ' exception there is caught by the outer handler, which replaces Msg.
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Gnp, CotizacionID, ex.Message, "", True)
                '[G][210][A][1][0013][0001][ID]
            End Try

            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Gnp, CotizacionID, strTask, "", False)
                '[G][210][A][1][0004][0001][ID]
            Else
                NoPoliza = respEmi.response.poliza.numero
            End If
            '********************************************************************************************************************************************************
        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Gnp, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            ' Only the policy number is set on this ObjPoliza; the pre-policy field is not
            ' assigned here.
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = Obj.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")
        Return Msg
    End Function

    ''' <summary>
    ''' Calls the quoting operation Cotizar, with Inicio and Fin entries under Evento.Cotizador, and
    ''' on success stores the quotation number as the pre-policy with a single period as policy
    ''' number and status 1. Its request comes from ObjGnp.CotizacionGnp, the same builder EmiteGnp
    ''' uses, and its request and response files carry the same names as EmiteGnp's, so saving one
    ''' replaces the other's file for the same ObjPol.Code.
    ''' </summary>
    Function PreEmiteGnp(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New gCotiza.CotizadorGNPSoapClient(Bindings(ObjPol.Config.Gnp.EndPointCot, 300), EndPoint(ObjPol.Config.Gnp.EndPointCot))
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoPrePoliza As String = ""
        Dim strTask As String = ""
        Try
            Dim newEmi As New ObjGnp
            Dim reqEmi As XElement
            Dim respEmi As XmlNode
            Dim respString As String
            Dim xmlResp As XDocument
            'Emision
            reqEmi = newEmi.CotizacionGnp(ObjPol)
            reqEmi.Save(_FileTar & "EmisionGnpReq-" & ObjPol.Code & ".xml")
            Try
                OnErrorX(Enums.Evento.Cotizador, Enums.TipoMensaje.Log, Enums.Aseguradora.Gnp, CotizacionID, "Inicio", "", True)
                respEmi = Cliente.Cotizar(reqEmi.ToString)
                OnErrorX(Enums.Evento.Cotizador, Enums.TipoMensaje.Log, Enums.Aseguradora.Gnp, CotizacionID, "Fin", "", True)
                respString = respEmi.OuterXml
                'Salida
                xmlResp = XDocument.Parse(respString)
                xmlResp.Save(_FileTar & "EmisionGnpResp-" & ObjPol.Code & ".xml")
                ' The service signals failure by returning a node named Errores. The description
                ' is looked for first as Error/Descripcion under the root, then one level deeper
                ' under Errores/Error; when neither exists descError is Nothing, .Value throws and
                ' the exception text becomes strTask.
                If respEmi.Name = "Errores" Then
                    Dim descError As XElement
                    descError = xmlResp.Root.Elements(XName.Get("Error", "")).Elements(XName.Get("Descripcion", "")).FirstOrDefault
                    If descError Is Nothing Then descError = xmlResp.Root.Elements(XName.Get("Errores", "")).Elements(XName.Get("Error", "")).Elements(XName.Get("Descripcion", "")).FirstOrDefault
                    strTask = descError.Value.ToString
                End If
            Catch ex As Exception
                strTask = ex.Message
            End Try

            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Gnp, CotizacionID, strTask, "", False)
            Else
                'Recibos
                Dim ParentNode As XElement
                ' General/Cotizacion under the response root supplies the quotation number kept as
                ' NoPrePoliza.
                ParentNode = xmlResp.Root.Elements(XName.Get("General", "")).Elements(XName.Get("Cotizacion", "")).FirstOrDefault
                NoPrePoliza = ParentNode.Value.ToString
                ' Each total is assigned to a Decimal, converting with the current culture, so a
                ' missing or malformed amount throws and is reported as a system error after the
                ' service already answered.
                Dim primerpago As XElement = xmlResp.Root.Elements(XName.Get("Paquetes", "")).Elements(XName.Get("TotalesPaquetes", "")).Elements(XName.Get("Totales", "")).Elements(XName.Get("TotalPagar", "")).FirstOrDefault
                Dim primaTotal As Decimal = primerpago.Value.ToString
                Dim primerP = xmlResp.Root.Elements(XName.Get("Paquetes", "")).Elements(XName.Get("TotalesPaquetes", "")).Elements(XName.Get("Totales", "")).Elements(XName.Get("PrimerPago", "")).FirstOrDefault
                Dim primerPago1 As Decimal = primerP.Value.ToString
                Dim primerSub = xmlResp.Root.Elements(XName.Get("Paquetes", "")).Elements(XName.Get("TotalesPaquetes", "")).Elements(XName.Get("Totales", "")).Elements(XName.Get("PagosSubsecuentes", "")).FirstOrDefault
                Dim primerSub1 As Decimal
                ' For annual payment PagosSubsecuentes is never read, so its absence does not
                ' matter; for any other payment form a missing element makes .Value throw.
                If ObjPol.FormaPago = Enums.FormaPago.Anual Then
                    primerSub1 = 0
                Else
                    primerSub1 = primerSub.Value.ToString
                End If

            End If


        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Gnp, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            ' The quotation number is stored with a single period as policy number, since a quote
            ' carries no policy number.
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = ".", ._NoPrePoliza = NoPrePoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")
        Return Msg
    End Function


    ''' <summary>
    ''' Same request builder and error parsing as PreEmiteGnp but calls Emitir; on success
    ''' Poliza/Numero under the response root is the policy number, and only that number is stored.
    ''' </summary>
    Function EmiteGnp(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New gCotiza.CotizadorGNPSoapClient(Bindings(ObjPol.Config.Gnp.EndPointCot, 300), EndPoint(ObjPol.Config.Gnp.EndPointCot))
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoPrePoliza As String = ""
        Dim strTask As String = ""
        Try
            Dim newEmi As New ObjGnp
            Dim reqEmi As XElement
            Dim respEmi As XmlNode
            Dim respString As String
            Dim xmlResp As XDocument
            'Emision
            reqEmi = newEmi.CotizacionGnp(ObjPol)
            reqEmi.Save(_FileTar & "EmisionGnpReq-" & ObjPol.Code & ".xml")
            Try
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Gnp, CotizacionID, "Inicio", "", True)
                respEmi = Cliente.Emitir(reqEmi.ToString)
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Gnp, CotizacionID, "Fin", "", True)
                respString = respEmi.OuterXml
                'Salida
                xmlResp = XDocument.Parse(respString)
                xmlResp.Save(_FileTar & "EmisionGnpResp-" & ObjPol.Code & ".xml")
                If respEmi.Name = "Errores" Then
                    Dim descError As XElement
                    descError = xmlResp.Root.Elements(XName.Get("Error", "")).Elements(XName.Get("Descripcion", "")).FirstOrDefault
                    If descError Is Nothing Then descError = xmlResp.Root.Elements(XName.Get("Errores", "")).Elements(XName.Get("Error", "")).Elements(XName.Get("Descripcion", "")).FirstOrDefault
                    strTask = descError.Value.ToString
                End If
            Catch ex As Exception
                strTask = ex.Message
            End Try

            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Gnp, CotizacionID, strTask, "", False)
            Else
                'Recibos
                Dim ParentNode As XElement
                ' Tarifa holds PrimaTotal, PrimerPago and PagosSubsecuentes; each is converted to
                ' Decimal, so a missing or malformed PrimaTotal or PrimerPago throws into the
                ' system-error handler and blocks the update even though the policy number was
                ' already read.
                ParentNode = xmlResp.Root.Elements(XName.Get("Poliza", "")).Elements(XName.Get("Numero", "")).FirstOrDefault
                NoPoliza = ParentNode.Value.ToString
                Dim primerpago As XElement = xmlResp.Root.Elements(XName.Get("Tarifa", "")).Elements(XName.Get("PrimaTotal", "")).FirstOrDefault
                Dim primaTotal As Decimal = primerpago.Value.ToString
                Dim primerP = xmlResp.Root.Elements(XName.Get("Tarifa", "")).Elements(XName.Get("PrimerPago", "")).FirstOrDefault
                Dim primerPago1 As Decimal = primerP.Value.ToString
                Dim primerSub = xmlResp.Root.Elements(XName.Get("Tarifa", "")).Elements(XName.Get("PagosSubsecuentes", "")).FirstOrDefault
                Dim primerSub1 As Decimal
                If ObjPol.FormaPago = Enums.FormaPago.Anual Then
                    primerSub1 = 0
                Else
                    primerSub1 = primerSub.Value.ToString
                End If
            End If
        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Gnp, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")
        Return Msg
    End Function
#End Region

#Region "Zurich"
    ''' <summary>
    ''' Issues the policy through WSEmisionPolizaAutosTypeClient with a request from
    ''' ObjZuch.EmisionZurich. Request and response are held in Object variables, so mensaje,
    ''' numPoliza and folio_cotizacion are resolved by late binding at run time; a member missing at
    ''' run time throws MissingMemberException, which ends as an application error for mensaje and a
    ''' system error for the two numbers.
    ''' </summary>
    Function EmiteZurich(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New zEmite.WSEmisionPolizaAutosTypeClient(Bindings(ObjPol.Config.Zurich.EndPointEms, 300), EndPoint(ObjPol.Config.Zurich.EndPointEms))
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoCotizacion As String = ""
        Dim strTask As String = ""
        Dim reqEmi As Object
        Dim respEmi As Object

        Try
            Dim newEmi As New ObjZuch

            reqEmi = newEmi.EmisionZurich(ObjPol)

            Dim GenZurich As New Serializar
            GenZurich.GenXML(reqEmi, "EmisionZurichReq-" & ObjPol.Code)

            Try
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Zurich, CotizacionID, "Inicio", "", True)
                respEmi = Cliente.getWSEmisionPolizaAutos(reqEmi)
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Zurich, CotizacionID, "Fin", "", True)

                Dim GenZurich2 As New Serializar
                GenZurich2.GenXML(respEmi, "EmisionZurichRes-" & ObjPol.Code)
                ' A non-empty mensaje is the error text; a Nothing mensaje compares equal to empty
                ' and means success.
                strTask = respEmi.mensaje
            Catch ex As Exception
                strTask = ex.Message
            End Try

            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Zurich, CotizacionID, strTask, "", False)
            Else
                ' folio_cotizacion becomes the pre-policy number stored alongside the policy
                ' number.
                NoPoliza = respEmi.numPoliza
                NoCotizacion = respEmi.folio_cotizacion
            End If

        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Zurich, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoCotizacion}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")
        Return Msg
    End Function
#End Region

#Region "Qualitas RC"

    ''' <summary>
    ''' Plain emission path with ObjQtasRC building the request and no collection step. Unlike the
    ''' other functions that trim the number, NoCotizacion stays the Movimiento NoCotizacion
    ''' attribute as returned, while NoPoliza is trimmed and both are stored.
    ''' </summary>
    Function EmiteQualitasRC(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New qEmite.wsEmisionServiceSoapClient(Bindings(ObjPol.Config.Qualitas.EndPointCot, 300), EndPoint(ObjPol.Config.Qualitas.EndPointCot))
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoCotizacion As String = ""
        Dim strTask As String = ""

        Try
            Dim ServQualitas As New ObjQtasRC
            'Creacion de Nodo de Solicitud
            Dim ParamReq As XElement
            ParamReq = ServQualitas.CotizacionQualitas(ObjPol)
            ParamReq.Save(_FileTar & "EmisionQualitasReq-" & ObjPol.Code & ".xml")
            Dim RespQs As XDocument
            Dim DocString As String
            Dim ParentNode As XElement
            Dim PrimaTotal As Decimal

            Try
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                DocString = Cliente.obtenerNuevaEmision(ParamReq.ToString)
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
                'Transform result to XDocument
                RespQs = XDocument.Parse(DocString)
                RespQs.Save(_FileTar & "EmisionQualitasResp-" & ObjPol.Code & ".xml")
                ParentNode = RespQs.Root.Elements(XName.Get("Movimiento", "")).Elements(XName.Get("CodigoError", "")).FirstOrDefault
                strTask = ParentNode.Value.ToString
            Catch ex As Exception
                strTask = ex.Message
            End Try

            'Validación de Emisión
            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Qualitas, CotizacionID, strTask, "", False)
            Else
                'Recibos
                ParentNode = RespQs.Root.Elements(XName.Get("Movimiento", "")).Elements(XName.Get("Recibos", "")).Elements(XName.Get("PrimaTotal", "")).FirstOrDefault
                PrimaTotal = ParentNode.Value.ToString
                ParentNode = RespQs.Root.Elements(XName.Get("Movimiento", "")).FirstOrDefault
                NoCotizacion = ParentNode.Attribute("NoCotizacion")
                NoPoliza = ParentNode.Attribute("NoPoliza")
                ' Example: 0112345678000001 loses its first two characters and then its last six,
                ' leaving 12345678; a value shorter than eight characters makes Right or Left
                ' throw on a negative length.
                If NoPoliza <> "" Then
                    NoPoliza = Right(NoPoliza, NoPoliza.Length - 2)
                    NoPoliza = Left(NoPoliza, NoPoliza.Length - 6)
                End If
            End If
        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Qualitas, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoCotizacion}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")

        Return Msg
    End Function

#End Region

#Region "Axa"
    ''' <summary>
    ''' Works through ObjAxa, which performs the service calls: CotizacionAxa first re-quotes
    ''' ObjPol.NoCotizacion, and only when that answer's first error message is empty does
    ''' EmisionAxa issue the policy. The two checks differ: the re-quote needs an empty
    ''' errorMessage, while the emission needs exactly the text Successful.
    ''' </summary>
    Function EmiteAxa(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New ObjAxa
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim strTask As String = ""

        Try
            Dim newIssuance As New Bancs.issuanceResponse
            Dim Gen As Serializar
            'Consulta de Cotizacion
            OnErrorX(Enums.Evento.Cotizador, Enums.TipoMensaje.Log, Enums.Aseguradora.Axa, CotizacionID, "Inicio", "", True)
            newIssuance = Cliente.CotizacionAxa(ObjPol, ObjPol.NoCotizacion)
            OnErrorX(Enums.Evento.Cotizador, Enums.TipoMensaje.Log, Enums.Aseguradora.Axa, CotizacionID, "Fin", "", True)
            Gen = New Serializar
            Gen.GenXML(newIssuance, "ReCotizacionAxaReq-" & ObjPol.Code)
            'Validación de Cotizacion
            Try : strTask = (newIssuance.errorDetails(0).errorMessage) : Catch ex As Exception : strTask = ex.Message : End Try
            ' When errorDetails is Nothing or empty, indexing it throws and the exception text
            ' becomes strTask, so the re-quote counts as failed and emission is not attempted.
            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Cotizador, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Axa, CotizacionID, strTask, "", False)
            Else

                'Emision
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Axa, CotizacionID, "Inicio", "", True)
                newIssuance = Cliente.EmisionAxa(ObjPol)
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Axa, CotizacionID, "Fin", "", True)
                'Salida
                Dim Gen2 As New Serializar
                Gen.GenXML(newIssuance, "EmisionAxaResp-" & ObjPol.Code)
                'Validación de Cotizacion
                strTask = newIssuance.errorDetails(0).errorMessage
                If strTask <> "Successful" Then
                    Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Axa, CotizacionID, strTask, "", False)
                Else
                    ' The policy number comes from the first issuanceDetails entry only.
                    NoPoliza = newIssuance.issuanceDetails(0).policyNumber
                End If
            End If

        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Axa, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")

        Return Msg
    End Function
#End Region

#Region "Atlas"

    ''' <summary>
    ''' Works through ObjAtlas.EmisionAtlas, which builds and sends the request itself, so only the
    ''' response is serialized. The first Error_em entry's Concepto is the error text; on success
    ''' Poliza and NoEmision give the policy and pre-policy numbers.
    ''' </summary>
    Function EmiteAtlas(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New ObjAtlas
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoPrePoliza As String = ""
        Dim strTask As String = ""

        Try
            Dim respEmi As New atCotiza.Emisor_Atlas
            OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Atlas, CotizacionID, "Inicio", "", True)
            respEmi = Cliente.EmisionAtlas(ObjPol)
            OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Atlas, CotizacionID, "Fin", "", True)
            Dim Gen As New Serializar
            Gen.GenXML(respEmi, "EmisionAtlasResp-" & ObjPol.Code)

            ' Reading Error_em(0) throws if the list is Nothing or empty, and that exception text
            ' then stands as the error, so success needs at least one entry whose Concepto is
            ' empty.
            Try : strTask = respEmi.Error_em(0).Concepto : Catch ex As Exception : strTask = ex.Message : End Try

            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Atlas, CotizacionID, strTask, "", False)
            Else
                ' If Poliza or NoEmision holds no value, .Value throws and the outer handler
                ' reports a system error, so the update is skipped.
                NoPoliza = respEmi.Poliza.Value
                NoPrePoliza = respEmi.NoEmision.Value
            End If

        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Atlas, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoPrePoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")

        Return Msg
    End Function

#End Region

#Region "General de Seguros"

    ''' <summary>
    ''' Works through ObjGralSeguros.EmisionGralSeguros and, on success, inserts a PolizaDoc row for
    ''' each document the response lists before the policy is updated. exito True overrides any
    ''' mensaje; otherwise a non-empty mensaje is the error.
    ''' </summary>
    Function EmiteGralSeguros(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New ObjGralSeguros
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim strTask As String = ""


        Try
            Dim newEmi As New gsCotiza.emisionPolizaResponse

            OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.GralSeguros, CotizacionID, "Inicio", "", True)
            newEmi = Cliente.EmisionGralSeguros(ObjPol)

            OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.GralSeguros, CotizacionID, "Fin", "", True)

            Dim Gen As New Serializar
            Gen.GenXML(newEmi, "EmisionGsResp-" & ObjPol.Code)

            Try
                strTask = newEmi.mensaje
                ' Success clears the text even when mensaje is filled; with exito False but an
                ' empty mensaje the response still counts as success.
                If newEmi.exito = True Then
                    strTask = ""
                End If
            Catch ex As Exception : strTask = ex.Message : End Try

            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.GralSeguros, CotizacionID, strTask, "", False)
                '[S][210][A][1][0014][0001][ID]
            Else
                NoPoliza = newEmi.poliza.poliza1
                Dim Documentos As New gsCotiza.SDTDocumentosSDTDocumentosItem
                ' The connection is opened once and reused for one INSERT per document.
                Dim ConnA As New SqlConnection(General.strAdmonConnection)

                ConnA.Open()

                ' Loops by index over listaDocumentos: an empty array inserts nothing, while a
                ' Nothing list throws on .Length, turning the run into a system error so the
                ' policy update is skipped even though the number was read.
                For Iem As Integer = 0 To newEmi.listaDocumentos.Length - 1
                    Documentos = newEmi.listaDocumentos(Iem)

                    ' Parameters keep document names and links out of the SQL text; If(x, "")
                    ' sends an empty string instead of Nothing, because AddWithValue with Nothing
                    ' leaves the parameter without a value and the command fails.
                    Dim Cmd As New SqlCommand("INSERT INTO PolizaDoc (NoPoliza, NoCotizacion, Nombre, Url, Fecha_Expedicion) " &
                               "VALUES (@NoPoliza, @NoCotizacion, @Nombre, @Url, @Fecha_Expedicion) ", ConnA)
                    Cmd.Parameters.AddWithValue("@NoPoliza", If(NoPoliza, ""))
                    Cmd.Parameters.AddWithValue("@NoCotizacion", If(CotizacionID, ""))
                    Cmd.Parameters.AddWithValue("@Nombre", If(Documentos.nombre, ""))
                    Cmd.Parameters.AddWithValue("@Url", If(Documentos.liga, ""))
                    ' Fecha_Expedicion is today's date from the server clock as eight digits:
                    ' year, month, day.
                    Cmd.Parameters.AddWithValue("@Fecha_Expedicion", Today.ToString("yyyyMMdd"))
                    Cmd.ExecuteNonQuery()
                Next

                ConnA.Close()
            End If
        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.GralSeguros, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")
        Return Msg
    End Function

#End Region

#Region "HDI"

    ''' <summary>
    ''' Issues the policy through PublicServicesAutosContractClient in one of two ways chosen by
    ''' ObjPol.ModoPago. Annual payment sends an EmitirMultiCotizacionRequest and reads the first
    ''' listaInformacionPoliza entry; any other mode sends a DatosCotizacionExpress to
    ''' PagarEmitirCotizacionBroker, which pays and issues together and returns bank data. After the
    ''' client is closed, a successful run records a receipt through PolizaAuto.Instancia.Recibo and
    ''' only then updates the policy with its reference.
    ''' </summary>
    Function EmiteHdi(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As hdCotiza.PublicServicesAutosContractClient
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoCotizacion As String = ""
        Dim TransaccionBancaria As String = ""
        Dim No_Recibo As String = ""
        Dim TipoTarjeta As String = ""
        Dim Referencia As String = ""
        Dim strTask As String = ""
        Dim Gen As New Serializar

        ' The literal endpoint Config?wsdl selects the parameterless client constructor, which
        ' takes binding and address from the application configuration, and then sets username
        ' credentials; any other value builds binding and address from the string and sets no
        ' credentials.
        If ObjPol.Config.Hdi.EndPoint = "Config?wsdl" Then
            Cliente = New hdCotiza.PublicServicesAutosContractClient
            Cliente.ClientCredentials.UserName.UserName = ObjPol.Config.Hdi.User
            Cliente.ClientCredentials.UserName.Password = ObjPol.Config.Hdi.Pass
        Else
            Cliente = New hdCotiza.PublicServicesAutosContractClient(Bindings(ObjPol.Config.Hdi.EndPoint, 300), EndPoint(ObjPol.Config.Hdi.EndPoint))
        End If

        Dim objLog As ObjLog
        Dim reqEmi As hdCotiza.EmitirMultiCotizacionRequest
        Dim respEmi As hdCotiza.MultiInformacionPoliza
        Try
            Dim newEmi As New ObjHdi
            If ObjPol.ModoPago = Enums.ModoPago.Anual Then
                'Emision
                reqEmi = newEmi.EmisionHdi(ObjPol)
                Gen.GenXML(reqEmi, "EmisionHdiReq-" & ObjPol.Code)
                Try
                    OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.HDI, CotizacionID, "Inicio", "", True)
                    respEmi = Cliente.EmitirMultiCotizacion(reqEmi)
                    OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.HDI, CotizacionID, "Fin", "", True)
                    Gen.GenXML(respEmi, "EmisionHdiResp-" & ObjPol.Code)
                    ' errores.Count is read directly, so a Nothing errores list throws and is
                    ' reported below as an application error; otherwise only the first description
                    ' is used.
                    If respEmi.errores.Count <> 0 Then strTask = respEmi.errores(0).descripcion
                    If strTask <> "" Then
                        '[H][208][A][1][0003][0005][ID]
                        Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.HDI, CotizacionID, strTask, "", False)
                    Else
                        Dim idOficina As String = respEmi.listaInformacionPoliza(0).idOficina
                        Dim certificado As String = respEmi.listaInformacionPoliza(0).certificado
                        NoPoliza = respEmi.listaInformacionPoliza(0).idPoliza
                        NoCotizacion = respEmi.listaInformacionPoliza(0).idCotizacion
                    End If
                Catch ex As Exception
                    ' Call failures in both branches are reported as application errors, unlike
                    ' the outer handler, which reports system errors.
                    strTask = ex.Message
                    Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.HDI, CotizacionID, strTask, "", False)
                End Try
            Else
                Dim reqEmiCob As hdCotiza.DatosCotizacionExpress = newEmi.EmisionHdiCob(ObjPol)
                Gen.GenXML(reqEmiCob, "EmisionHdiReq-" & ObjPol.Code)
                Dim respEmiCob As New hdCotiza.RespuestaBancoPagoEnLinea
                Dim respErrIn As New hdCotiza.ErrorPagoEnLinea
                Try
                    OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.HDI, CotizacionID, "Inicio", "", True)
                    ' respEmiCob is passed as an extra argument and read afterwards for bank and
                    ' policy data; the returned ErrorPagoEnLinea carries CcReturMsg, empty on
                    ' success. Which of the two objects is saved as the response depends on that
                    ' message.
                    respErrIn = Cliente.PagarEmitirCotizacionBroker(reqEmiCob, ObjPol.Config.Hdi.User, respEmiCob)
                    OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.HDI, CotizacionID, "Fin", "", True)
                    strTask = respErrIn.CcReturMsg
                    If strTask = "" Then
                        Gen.GenXML(respEmiCob, "EmisionHdiResp-" & ObjPol.Code)
                    Else
                        Gen.GenXML(respErrIn, "EmisionHdiResp-" & ObjPol.Code)
                    End If
                    If strTask <> "" Then
                        '[H][208][A][1][0003][0003][ID]
                        Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.HDI, CotizacionID, strTask, "", False)
                    Else

                        Dim Resultado As String = respEmiCob.Resultado
                        Referencia = respEmiCob.ReferenciaRecibo
                        Dim Sucursal As String = respEmiCob.Agencia
                        Dim Certificado As String = respEmiCob.Certificado
                        NoPoliza = respEmiCob.NoPoliza
                        NoCotizacion = respEmiCob.NoCotizacion
                        TransaccionBancaria = respEmiCob.TransaccionBancaria
                        No_Recibo = respEmiCob.NoRecibo
                        TipoTarjeta = respEmiCob.TipoTarjeta
                    End If
                Catch ex As Exception
                    strTask = ex.Message
                    Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.HDI, CotizacionID, strTask, "", False)
                End Try
            End If

        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.HDI, CotizacionID, ex.Message, "", False)
        Finally
            ' Closes the client in every case, before the receipt and policy writes below run.
            CierraCliente(Cliente)
        End Try

        Try
            ' In the annual branch TransaccionBancaria, No_Recibo and TipoTarjeta stay empty
            ' strings, so the receipt is recorded with blank fields. If Recibo throws, Msg becomes
            ' a system error and the policy update below is skipped although the service already
            ' issued the policy.
            If Msg = "" Then
                Dim objrecibo As New ObjRecibo With {._NoAutorizacion = TransaccionBancaria, ._NoRecibo = No_Recibo, ._Tipo = TipoTarjeta}
                PolizaAuto.Instancia.Recibo(CotizacionID, 0, objrecibo, "")
            End If
        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.HDI, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            ' Referencia is only filled by the pay-and-issue branch; after an annual emission it
            ' is the empty string.
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoCotizacion, ._Referencia = Referencia}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        objLog = New ObjLog
        objLog.No = CotizacionID
        objLog._Aseguradora = ObjPol.AseguradoraID
        objLog._Evento = Enums.Evento.Expedicion
        objLog._Tipo = Enums.TipoMensaje.Normal
        objLog._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog, "")
        Return Msg
    End Function
#End Region

#Region "ANA"

    ''' <summary>
    ''' Issues the policy through ServiceSoapClient.Transaccion with TipoTransaccion.Emision and the
    ''' configured user and password. The id of transaccion/poliza in the answer carries a
    ''' six-character suffix that is split off, and the first recibo id in the document is recorded
    ''' as the receipt before the policy update.
    ''' </summary>
    Function EmiteAna(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String

        Dim CliAns As New anaCotiza.ServiceSoapClient(Bindings(ObjPol.Config.Ana.EndPoint, 300), EndPoint(ObjPol.Config.Ana.EndPoint))
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim Pref As String = ""
        Dim strTask As String = ""
        Dim NoRecibo As String = ""
        Dim TipoTarjeta As String = ""

        Try
            'Creacion de Nodo de Solicitud

            Dim newEmi As New ObjAna
            Dim reqEmi As XElement = newEmi.EmisionAna(ObjPol)
            reqEmi.Save(_FileTar & "EmisionAnaReq-" & ObjPol.Code & ".xml")
            ' The request sent is the copy read back from the saved file rather than the element
            ' built in memory, so what goes out matches the file exactly.
            reqEmi = XElement.Load(_FileTar & "EmisionAnaReq-" & ObjPol.Code & ".xml")
            Dim resp As XDocument
            Dim ParentNode As XElement
            Dim RespString As String
            Try
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.ANA, CotizacionID, "Inicio", "", True)
                ' ServicePointManager.SecurityProtocol is process-wide, so switching to Tls12 here
                ' also applies to connections opened later by other code in the application.
                If General.TLS12 Then System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
                RespString = CliAns.Transaccion(reqEmi, anaCotiza.TipoTransaccion.Emision, ObjPol.Config.Ana.User, ObjPol.Config.Ana.Pass)
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.ANA, CotizacionID, "Fin", "", True)
                resp = XDocument.Parse(RespString)
                resp.Save(_FileTar & "EmisionAnaResp-" & ObjPol.Code & ".xml")
                ' A missing transaccion/error element makes .Value throw and that exception text
                ' is treated as the error, so a successful answer must contain the element, empty.
                ParentNode = resp.Root.Elements(XName.Get("transaccion", "")).Elements(XName.Get("error", "")).FirstOrDefault
                strTask = ParentNode.Value.ToString
            Catch ex As Exception
                strTask = ex.Message
            End Try
            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.ANA, CotizacionID, strTask, "", False)
            Else
                ParentNode = resp.Root.Elements(XName.Get("transaccion", "")).Elements(XName.Get("poliza", "")).FirstOrDefault
                NoPoliza = ParentNode.Attribute("id")
                ' Example: id ABC123000001 gives Pref 000001 and NoPoliza ABC123. With fewer than
                ' six characters Right returns the whole value and Left receives a negative length
                ' and throws, ending as a system error.
                Pref = Right(NoPoliza, 6)
                NoPoliza = Left(NoPoliza, Len(NoPoliza) - 6)
                ' Collects every recibo element anywhere in the response and keeps only the first
                ' id; with no recibo, Recibo(0) throws and the emission is reported as a system
                ' error, and a recibo without an id attribute also throws.
                Dim idRecibo = From x In resp.Descendants("recibo") Select x.Attribute("id").Value
                Dim Recibo As List(Of String) = idRecibo.ToList()
                NoRecibo = Recibo(0)
            End If
        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.ANA, CotizacionID, ex.Message, "", False)
        End Try

        Try
            If Msg = "" Then
                ' TipoTarjeta keeps its initial empty string in this function, so _NoAutorizacion
                ' is empty and only the receipt number carries data.
                Dim ObjRecibo As New ObjRecibo With {._NoAutorizacion = TipoTarjeta, ._NoRecibo = NoRecibo}
                PolizaAuto.Instancia.Recibo(CotizacionID, 0, ObjRecibo, "")
            End If
        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.ANA, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")
        Return Msg
    End Function

#End Region

#Region "Mapfre"

    ''' <summary>
    ''' Issues the policy through CatalogosAutosSoapClient.WS_TW_AEmite with the configured token.
    ''' The outcome comes from a result flag found under data/param or directly under param: true
    ''' with a data/PrimasPoliza section means success, and that section's Poliza child is the
    ''' policy number.
    ''' </summary>
    Function EmiteMapfre(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim CliAns As New mCotiza.CatalogosAutosSoapClient(Bindings(ObjPol.Config.Mapfre.EndPoint, 300), EndPoint(ObjPol.Config.Mapfre.EndPoint))
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim strTask As String = ""
        Dim NoRecibo As String = ""
        ' For invoice-value coverage, TipoPlan 2, 3, 13 and 14 each put a fixed contract code into
        ' ObjPol.Config.Mapfre.Contrato before EmisionMapfre builds the request; any other plan
        ' keeps the configured contract. The change is made on ObjPol itself.
        If ObjPol.SumaAsegurada = Enums.SumaAsegurada.Factura Then
            Select Case ObjPol.TipoPlan
                Case 2
                    ObjPol.Config.Mapfre.Contrato = "46992" : Exit Select
                Case 3
                    ObjPol.Config.Mapfre.Contrato = "46993" : Exit Select
                Case 13
                    ObjPol.Config.Mapfre.Contrato = "46994" : Exit Select
                Case 14
                    ObjPol.Config.Mapfre.Contrato = "46995" : Exit Select
            End Select
        End If
        Try
            'Creacion de Nodo de Solicitud
            Dim newEmi As New ObjMapfre
            Dim reqEmi As XElement = newEmi.EmisionMapfre(ObjPol)
            reqEmi.Save(_FileTar & "EmisionMapfreReq-" & ObjPol.Code & ".xml")
            reqEmi = XElement.Load(_FileTar & "EmisionMapfreReq-" & ObjPol.Code & ".xml")
            Dim resp As XDocument
            Dim ParentNode As XElement
            Dim ParentNode1 As XElement
            Dim RespString As XmlNode
            Try
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Mapfre, CotizacionID, "Inicio", "", True)
                RespString = CliAns.WS_TW_AEmite(EliminarSaltosLinea(reqEmi.ToString, " "), ObjPol.Config.Mapfre.Token)
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Mapfre, CotizacionID, "Fin", "", True)
                'Transform result to XDocument
                resp = XDocument.Parse(RespString.OuterXml)
                resp.Save(_FileTar & "EmisionMapfreResp-" & ObjPol.Code & ".xml")
                ParentNode = resp.Root.Elements(XName.Get("data", "")).Elements(XName.Get("param", "")).Elements(XName.Get("result", "")).FirstOrDefault
                ' Falls back to param/result directly under the root when there is no data
                ' wrapper; if neither exists, .Value on the next line throws and that text becomes
                ' the error.
                If IsNothing(ParentNode) Then ParentNode = resp.Root.Elements(XName.Get("param", "")).Elements(XName.Get("result", "")).FirstOrDefault

                'Estatus de la emision
                If ParentNode.Value.ToString = "true" Then
                    ' A true result without PrimasPoliza is still a failure: the text of
                    ' data/poliza is used as the error message, and if poliza is missing too the
                    ' read throws and its exception text is used.
                    ParentNode1 = resp.Root.Elements(XName.Get("data", "")).Elements(XName.Get("poliza", "")).FirstOrDefault
                    If IsNothing(resp.Root.Elements(XName.Get("data", "")).Elements(XName.Get("PrimasPoliza", "")).FirstOrDefault) Then
                        strTask = ParentNode1.Value.ToString
                    End If
                Else
                    'Extraemos el error
                    ParentNode = resp.Root.Elements(XName.Get("data", "")).Elements(XName.Get("param", "")).Elements(XName.Get("error", "")).FirstOrDefault
                    strTask = ParentNode.Value.ToString
                    ' Service error text containing the .NET null-reference message is replaced
                    ' with the fixed card message.
                    If strTask.Contains("Object reference not set to an instance of an object") Then strTask = "Tarjeta invalida."

                End If

            Catch ex As Exception
                strTask = ex.Message
            End Try

            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Mapfre, CotizacionID, strTask, "", False)
            Else
                ParentNode = resp.Root.Elements(XName.Get("data", "")).Elements(XName.Get("PrimasPoliza", "")).FirstOrDefault
                ' Value on the Elements sequence gives the first Poliza child's text, or Nothing
                ' when there is none, instead of throwing.
                NoPoliza = ParentNode.Elements(XName.Get("Poliza", "")).Value.ToString
            End If
        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Mapfre, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")
        Return Msg
    End Function

#End Region

#Region "Qualitas"


    ''' <summary>
    ''' Same emission path as the plain branch of EmiteQualitasOPL1_1, with ObjQtasEsp building the
    ''' request. After trimming, when Config.Qualitas.Opl is 1 and payment is annual, it also calls
    ''' getRefOpl on the collection endpoint; any failure of that step is ignored and never changes
    ''' Msg.
    ''' </summary>
    Function EmiteQualitasEsp(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New qEmite.wsEmisionServiceSoapClient(Bindings(ObjPol.Config.Qualitas.EndPointCot, 300), EndPoint(ObjPol.Config.Qualitas.EndPointCot))
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoCotizacion As String = ""
        Dim strTask As String = ""

        Try
            Dim ServQualitas As New ObjQtasEsp
            'Creacion de Nodo de Solicitud
            Dim ParamReq As XElement
            ParamReq = ServQualitas.CotizacionQualitas(ObjPol)
            ParamReq.Save(_FileTar & "EmisionQualitasReq-" & ObjPol.Code & ".xml")
            Dim RespQs As XDocument
            Dim DocString As String
            Dim ParentNode As XElement
            Dim PrimaTotal As Decimal

            Try
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                DocString = Cliente.obtenerNuevaEmision(ParamReq.ToString)
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
                'Transform result to XDocument
                RespQs = XDocument.Parse(DocString)
                RespQs.Save(_FileTar & "EmisionQualitasResp-" & ObjPol.Code & ".xml")
                ParentNode = RespQs.Root.Elements(XName.Get("Movimiento", "")).Elements(XName.Get("CodigoError", "")).FirstOrDefault
                strTask = ParentNode.Value.ToString
            Catch ex As Exception
                strTask = ex.Message
            End Try

            'Validación de Emisión
            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Qualitas, CotizacionID, strTask, "", False)
            Else
                'Recibos
                ParentNode = RespQs.Root.Elements(XName.Get("Movimiento", "")).Elements(XName.Get("Recibos", "")).Elements(XName.Get("PrimaTotal", "")).FirstOrDefault
                PrimaTotal = ParentNode.Value.ToString
                ParentNode = RespQs.Root.Elements(XName.Get("Movimiento", "")).FirstOrDefault
                NoCotizacion = ParentNode.Attribute("NoCotizacion")
                NoPoliza = ParentNode.Attribute("NoPoliza")
                If NoPoliza <> "" Then
                    ' NoCotizacion becomes the raw number minus its last six characters and
                    ' NoPoliza the raw number without its first two and last six; fewer than eight
                    ' characters make the trimming throw into the system-error handler.
                    NoCotizacion = Left(NoPoliza, NoPoliza.Length - 6)
                    NoPoliza = Right(NoPoliza, NoPoliza.Length - 2)
                    NoPoliza = Left(NoPoliza, NoPoliza.Length - 6)
                End If
                If ObjPol.Config.Qualitas.Opl = 1 Then 'Opl 1.0
                    ' The reference call only saves its request and response files; nothing from
                    ' its answer reaches the stored policy.
                    If ObjPol.ModoPago = Enums.ModoPago.Anual Then 'OPL 1.0 solo para aquellos que pagan su primer recibo
                        Try
                            Dim ServOpl As New qOpl.wsCollectionPortClient(Bindings(ObjPol.Config.Qualitas.EndPointOpl, 300), EndPoint(ObjPol.Config.Qualitas.EndPointOpl))
                            'Creacion de Nodo de Solicitud
                            Dim ParamRefReq As XElement
                            ParamRefReq = ServQualitas.ReferenciadoOpl(NoPoliza)
                            ParamRefReq.Save(_FileTar & "ReferenciadoQualitasOplReq-" & ObjPol.Code & ".xml")
                            OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                            DocString = ServOpl.getRefOpl(ParamRefReq.ToString)
                            OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
                            'Transform result to XDocument
                            RespQs = XDocument.Parse(DocString)
                            RespQs.Save(_FileTar & "ReferenciadoQualitasOplResp-" & ObjPol.Code & ".xml")
                        Catch ex As Exception
                            'No es necesario presentar error alguno
                        End Try
                    End If
                End If
            End If

        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Qualitas, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            ' Both policy fields receive the trimmed NoPoliza; NoCotizacion is not part of this
            ' update.
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoPoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")

        Return Msg
    End Function

#End Region

#Region "Axa"
    ''' <summary>
    ''' Issues the policy through SolicitudPolizasWSFacadeClient, built with BindingsS instead of
    ''' Bindings and authenticated with the configured user name and password. ObjAxaEsp builds the
    ''' request, which is saved, reloaded and passed through EliminarSaltosLinea before
    ''' createSolicitudPolizasInmediata; all Poliza/Errores/Error values together form the error
    ''' text.
    ''' </summary>
    Function EmiteAxaEsp(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New AxaCotiza.SolicitudPolizasWSFacadeClient(BindingsS(ObjPol.Config.Axa.EndPoint, 300), EndPoint(ObjPol.Config.Axa.EndPoint))
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim strTask As String = ""
        Dim PrePoliza As String = ""
        Dim NoPoliza As String = ""

        Try
            Dim ServAxa As New ObjAxaEsp
            'Creacion de Nodo de Solicitud
            Dim ParamReq As XElement
            ParamReq = ServAxa.EmisionAxa(ObjPol)
            ParamReq.Save(_FileTar & "EmisionAxaReq-" & ObjPol.Code & ".xml")
            ParamReq = XElement.Load(_FileTar & "EmisionAxaReq-" & ObjPol.Code & ".xml")
            Dim RespString As String
            Dim RespAxa As XDocument
            Dim RespAxaDet As XElement
            'Emision
            Cliente.ClientCredentials.UserName.UserName = ObjPol.Config.Axa.User
            Cliente.ClientCredentials.UserName.Password = ObjPol.Config.Axa.Pass
            OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Axa, CotizacionID, "Inicio", "", True)
            RespString = Cliente.createSolicitudPolizasInmediata(EliminarSaltosLinea(ParamReq.ToString, " "))
            OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.AxaEspecializada, CotizacionID, "Fin", "", True)
            RespAxa = XDocument.Parse(RespString)
            RespAxa.Save(_FileTar & "EmisionAxaResp-" & ObjPol.Code & ".xml")
            'Validación de Cotizacion
            strTask = String.Join(",", (From i In RespAxa.Root.Elements(XName.Get("Poliza", "")).Elements(XName.Get("Errores", "")).Elements(XName.Get("Error", "")) Select i.Value).ToArray)
            ' The error values were joined with commas, so two errors A and B give A,B; with no
            ' Error elements the join is the empty string, which means success.
            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.AxaEspecializada, CotizacionID, strTask, "", False)
            Else
                RespAxaDet = RespAxa.Root.Elements(XName.Get("Poliza", "")).Elements(XName.Get("Generales", "")).FirstOrDefault
                ' Value on the element sequences gives Nothing for a missing Numero-Poliza or
                ' IndiceTarifa instead of throwing, but a missing Generales makes RespAxaDet
                ' Nothing and these reads throw. Numero-Poliza is stored in _NoPoliza and
                ' IndiceTarifa in _NoPrePoliza.
                PrePoliza = RespAxaDet.Elements(XName.Get("Numero-Poliza", "")).Value
                NoPoliza = RespAxaDet.Elements(XName.Get("IndiceTarifa", "")).Value

            End If

        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.AxaEspecializada, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = PrePoliza, ._NoPrePoliza = NoPoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")
        Return Msg
    End Function

#End Region

#Region "Afirme"

    ''' <summary>
    ''' Sends ObjPol and the Expedible data through ObjAfirme.AutoExpedible and deserializes the
    ''' returned JSON into ObjAfirme.Result with Newtonsoft.Json. Nothing here catches exceptions,
    ''' writes a log or updates the policy, so a service or JSON error reaches the caller as an
    ''' exception.
    ''' </summary>
    Function EmiteAfirmeAE(ByVal ObjPol As PolizaVO, ByVal Json As ObjAfirme.Expedible) As ObjAfirme.Result
        Dim Cliente As New ObjAfirme
        Dim strTask As String = ""

        ' Must precede AutoExpedible, because the protocol setting only applies to connections
        ' opened after it.
        If General.TLS12 Then System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
        Dim strResp As String = Cliente.AutoExpedible(ObjPol, Json)

        Dim objresponse As ObjAfirme.Result = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ObjAfirme.Result)(strResp)

        Return objresponse

    End Function

    ''' <summary>
    ''' Runs two steps through ObjAfirme: Cotizacion quotes ObjPol and registers the matching
    ''' payment scheme through Cotizaciones.CotizacionCal, and only after a clean quote does Emision
    ''' issue the policy. The quote is recorded with status 0 and its quotation id, and a successful
    ''' emission then records status 1 with the policy number and the emission's idPoliza. Both
    ''' answers are JSON strings, and in either step a text starting with Msg: is an error.
    ''' </summary>
    Function EmiteAfirme(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New ObjAfirme
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoPrePoliza As String = ""
        Dim strTask As String = ""

        Try

            'Emision
            Dim respEmi As String
            OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.Log, Enums.Aseguradora.Afirme, CotizacionID, "Inicio", "", True)
            respEmi = Cliente.Cotizacion(ObjPol)
            OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.Log, Enums.Aseguradora.Afirme, CotizacionID, "Fin", "", True)

            Dim Gen As New Serializar
            Gen.GenXML(respEmi, "CotizacionAfirmeRes-" & CotizacionID)


            strTask = ""


            ' An answer starting with Msg: is taken whole as the error; any other text must be
            ' JSON, or the deserializer throws and the outer handler reports a system error.
            If Left(respEmi, 4) = "Msg:" Then strTask = respEmi

            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Afirme, CotizacionID, strTask, "", True)
            Else
                ' JavaScriptSerializer turns a JSON object into a string-keyed dictionary and an
                ' array into an object array, so the lookups below are late-bound; a missing key
                ' throws and ends as a system error.
                Dim objResp As Object = (New JavaScriptSerializer).Deserialize(Of Object)(respEmi)
                Dim esquema = objResp("esquemaPago")
                NoPrePoliza = objResp("idToCotizacion").ToString
                ' Stored on ObjPol, the object later handed to Cliente.Emision, so the emission
                ' step receives the quotation id.
                ObjPol.NoPrePoliza = NoPrePoliza
                ' CDec parses with the current culture; a JSON null gives Nothing, whose ToString
                ' throws, so any missing total ends as a system error.
                Dim iva As Decimal = CDec(objResp("iva").ToString)
                Dim folio As String = objResp("folio").ToString
                Dim primaTotal As Decimal = CDec(objResp("primaTotal").ToString)
                Dim recargos As Decimal = CDec(objResp("recargo").ToString)
                Dim descuentos As Decimal = CDec(objResp("descuentos").ToString)
                Dim primaneta As Decimal = CDec(objResp("primaNeta").ToString)
                Dim derechos As Decimal = CDec(objResp("derechoPago").ToString)
                Dim cesionComision As Decimal = 0

                Dim ultleng As Integer = esquema.count

                ' Each scheme's formaPago text is mapped to a FormaPago enum name, and unknown
                ' texts leave forma empty so they match nothing. Only a scheme equal to
                ' ObjPol.FormaPago is passed to CotizacionCal with the shared totals and that
                ' scheme's first and later payments; for example SEMESTRAL matches Semestral. With
                ' no match nothing is registered and the flow still continues, and two schemes
                ' with the same form are both registered.
                For i As Integer = 0 To ultleng - 1
                    Dim inf = esquema(i)
                    Dim noRecibosSubsecuentes As Integer = CInt(inf("noRecibosSubsecuentes").ToString)
                    Dim primerpago As Decimal = CDec(inf("pagoInicial").ToString)
                    Dim primerpago1 As Decimal = CDec(inf("pagoSubsecuente").ToString)
                    Dim f = inf("formaPago").ToString
                    Dim forma As String = ""
                    Select Case f
                        Case "ANUAL"
                            forma = Enums.FormaPago.Anual.ToString
                        Case "SEMESTRAL"
                            forma = Enums.FormaPago.Semestral.ToString
                        Case "TRIMESTRAL"
                            forma = Enums.FormaPago.Trimestral.ToString
                        Case "MENSUAL"
                            forma = Enums.FormaPago.Mensual.ToString
                    End Select
                    If forma = ObjPol.FormaPago.ToString Then
                        Dim Cot As New Cotizaciones
                        Cot.CotizacionCal(NoPrePoliza, CotizacionID, ObjPol.AseguradoraID, primaTotal, primerpago, primerpago1, ObjPol.TipoPlan.ToString, forma, ObjPol.SumaAsegurada.ToString, primaneta, recargos, derechos, descuentos, iva, cesionComision, folio, "", "", "")
                    End If
                Next
            End If

        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Afirme, CotizacionID, ex.Message, "", True)
        End Try


        If Msg = "" Then
            ' Records the quote with status 0, a single period as policy number and the quotation
            ' id before the emission call; if emission fails, this is the last update made in this
            ' function.
            Dim ObjPoliza As New ObjPoliza With {._Status = 0, ._NoPoliza = ".", ._NoPrePoliza = NoPrePoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        ' Checked again so that a failed quote skips the emission call entirely.
        If Msg = "" Then
            Try
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Afirme, CotizacionID, "Inicio", "", True)
                Dim respE As String = Cliente.Emision(ObjPol)
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Afirme, CotizacionID, "Fin", "", True)

                Dim Gen As New Serializar
                Gen.GenXML(respE, "EmisionAfirmeRes-" & CotizacionID)

                strTask = ""
                If Left(respE, 4) = "Msg:" Then strTask = respE

                If strTask = "" Then
                    Dim objresp As Object = (New JavaScriptSerializer).Deserialize(Of Object)(respE)
                    strTask = ""
                    ' After the Msg: check, a mensaje containing the text null is taken as the
                    ' error and any other mensaje counts as success; a missing mensaje key throws
                    ' into the system-error handler.
                    If objresp("mensaje").ToString.Contains("null") Then
                        strTask = objresp("mensaje").ToString
                    End If

                End If

                If strTask <> "" Then
                    Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Afirme, CotizacionID, strTask, "", False)
                Else
                    ' The answer is deserialized a second time; idPoliza replaces the quotation id
                    ' as the pre-policy number and numeroPoliza is the policy number.
                    Dim objresp As Object = (New JavaScriptSerializer).Deserialize(Of Object)(respE)
                    NoPrePoliza = objresp("idPoliza").ToString
                    NoPoliza = objresp("numeroPoliza").ToString
                    Dim mensaje = objresp("mensaje").ToString
                End If

            Catch ex As Exception
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Afirme, CotizacionID, ex.Message, "", False)
            End Try
        End If

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoPrePoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")
        Return Msg
    End Function
#End Region

#Region "Hdi Especializada"

    ''' <summary>
    ''' Variant of EmiteHdi that builds both branches with ObjHdi.EmisionHdi2: annual payment calls
    ''' EmitirCotizacion and reads a single InformacionPoliza, while other modes call
    ''' PagarEmitirCotizacion without the user argument. Endpoint selection, receipt recording and
    ''' the final policy update follow the same order as in EmiteHdi.
    ''' </summary>
    Function EmiteHdiEsp(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As hdCotiza.PublicServicesAutosContractClient
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoCotizacion As String = ""
        Dim TransaccionBancaria As String = ""
        Dim No_Recibo As String = ""
        Dim TipoTarjeta As String = ""
        Dim Referencia As String = ""
        Dim strTask As String = ""
        Dim Gen As New Serializar

        If ObjPol.Config.Hdi.EndPoint = "Config?wsdl" Then
            Cliente = New hdCotiza.PublicServicesAutosContractClient
            Cliente.ClientCredentials.UserName.UserName = ObjPol.Config.Hdi.User
            Cliente.ClientCredentials.UserName.Password = ObjPol.Config.Hdi.Pass
        Else
            Cliente = New hdCotiza.PublicServicesAutosContractClient(Bindings(ObjPol.Config.Hdi.EndPoint, 300), EndPoint(ObjPol.Config.Hdi.EndPoint))
        End If

        Dim objLog As ObjLog
        Dim reqEmi As hdCotiza.EmitirCotizacionRequest
        Dim respEmi As hdCotiza.InformacionPoliza
        Try
            Dim newEmi As New ObjHdi
            If ObjPol.ModoPago = Enums.ModoPago.Anual Then
                'Emision
                reqEmi = newEmi.EmisionHdi2(ObjPol)
                Gen.GenXML(reqEmi, "EmisionHdiReq-" & ObjPol.Code)
                Try
                    OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.HDI, CotizacionID, "Inicio", "", True)
                    respEmi = Cliente.EmitirCotizacion(reqEmi)
                    OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.HDI, CotizacionID, "Fin", "", True)
                    Gen.GenXML(respEmi, "EmisionHdiResp-" & ObjPol.Code)
                    ' The same errores rule applies: the first description is the error, and a
                    ' Nothing list throws into the application-error handler.
                    If respEmi.errores.Count <> 0 Then strTask = respEmi.errores(0).descripcion
                    If strTask <> "" Then
                        '[H][208][A][1][0003][0005][ID]
                        Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.HDI, CotizacionID, strTask, "", False)
                    Else
                        Dim certificado As String = respEmi.certificado
                        NoPoliza = respEmi.idPoliza
                        NoCotizacion = respEmi.idCotizacion
                    End If
                Catch ex As Exception
                    strTask = ex.Message
                    Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.HDI, CotizacionID, strTask, "", False)
                End Try
            Else
                Dim reqEmiCob As hdCotiza.EmitirCotizacionRequest = newEmi.EmisionHdi2(ObjPol)
                Gen.GenXML(reqEmiCob, "EmisionHdiReq-" & ObjPol.Code)
                Dim respEmiCob As New hdCotiza.RespuestaBancoPagoEnLinea
                Dim respErrIn As New hdCotiza.ErrorPagoEnLinea
                Try
                    OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.HDI, CotizacionID, "Inicio", "", True)
                    ' respEmiCob receives the bank and policy data, while the returned object's
                    ' CcReturMsg is the error text, empty on success.
                    respErrIn = Cliente.PagarEmitirCotizacion(reqEmiCob, respEmiCob)
                    OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.HDI, CotizacionID, "Fin", "", True)
                    strTask = respErrIn.CcReturMsg
                    If strTask = "" Then
                        Gen.GenXML(respEmiCob, "EmisionHdiResp-" & ObjPol.Code)
                    Else
                        Gen.GenXML(respErrIn, "EmisionHdiResp-" & ObjPol.Code)
                    End If
                    If strTask <> "" Then
                        '[H][208][A][1][0003][0003][ID]
                        Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.HDI, CotizacionID, strTask, "", False)
                    Else

                        Dim Resultado As String = respEmiCob.Resultado
                        Referencia = respEmiCob.ReferenciaRecibo
                        Dim Certificado As String = respEmiCob.Certificado
                        NoPoliza = respEmiCob.NoPoliza
                        NoCotizacion = respEmiCob.NoCotizacion
                        TransaccionBancaria = respEmiCob.TransaccionBancaria
                        No_Recibo = respEmiCob.NoRecibo
                        TipoTarjeta = respEmiCob.TipoTarjeta
                    End If
                Catch ex As Exception
                    strTask = ex.Message
                    Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.HDI, CotizacionID, strTask, "", False)
                End Try
            End If

        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.HDI, CotizacionID, ex.Message, "", False)
        Finally
            CierraCliente(Cliente)
        End Try

        Try
            ' As in EmiteHdi, a Recibo failure turns Msg into a system error and prevents the
            ' policy update although the service already issued the policy.
            If Msg = "" Then
                Dim objrecibo As New ObjRecibo With {._NoAutorizacion = TransaccionBancaria, ._NoRecibo = No_Recibo, ._Tipo = TipoTarjeta}
                PolizaAuto.Instancia.Recibo(CotizacionID, 0, objrecibo, "")
            End If
        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.HDI, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoCotizacion, ._Referencia = Referencia}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        objLog = New ObjLog
        objLog.No = CotizacionID
        objLog._Aseguradora = ObjPol.AseguradoraID
        objLog._Evento = Enums.Evento.Expedicion
        objLog._Tipo = Enums.TipoMensaje.Normal
        objLog._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog, "")
        Return Msg
    End Function

#End Region

#Region "Gnp Preferente"

    ''' <summary>
    ''' Issues the policy through Gnp.Cotizador.Instancia.GetEmitir with an XML request from
    ''' ObjGnpPref.EmisionPrefGnp, then tries to store the base64 document in the answer as a PDF
    ''' under PolizasTmp. Only an exception while calling or parsing counts as an error here; the
    ''' policy number is SOLICITUD/NUM_POLIZA and the PDF step never affects Msg.
    ''' </summary>
    Function EmiteGnpPref(ByVal CotizacionID As String, ByVal ObjPol As VO.PolizaVO) As String
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoCotizacion As String = ""
        Dim strTask As String = ""
        Try
            Dim newEmi As New ObjGnpPref
            Dim reqEmi As XElement
            reqEmi = newEmi.EmisionPrefGnp(ObjPol)
            reqEmi.Save(_FileTar & "EmisionGnpReq-" & ObjPol.Code & ".xml")
            reqEmi = XElement.Load(_FileTar & "EmisionGnpReq-" & ObjPol.Code & ".xml")
            Dim respEmi As XmlNode
            Dim respString As String
            Dim xmlResp As XDocument
            Dim ParentNode As XElement
            Dim ParentNode1 As XElement
            Dim descError As XElement
            Try
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Gnp, CotizacionID, "Inicio", "", True)
                ' Msg is passed in as an argument, and strTask is only set by an exception, so any
                ' answer that parses as XML is treated as a successful call without checking for
                ' an error element.
                respString = Gnp.Cotizador.Instancia.GetEmitir(CotizacionID, EliminarSaltosLinea(reqEmi.ToString, " "), Msg)
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Gnp, CotizacionID, "Fin", "", True)
                xmlResp = XDocument.Parse(respString)
                xmlResp.Save(_FileTar & "EmisionGnpResp-" & ObjPol.Code & ".xml")
            Catch ex As Exception
                strTask = ex.Message
            End Try

            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Gnp, CotizacionID, strTask, "", False)
            Else

                ' A missing NUM_POLIZA makes .Value throw into the outer handler, giving a system
                ' error and no update.
                ParentNode1 = xmlResp.Root.Elements(XName.Get("SOLICITUD", "")).Elements(XName.Get("NUM_POLIZA", "")).FirstOrDefault
                NoPoliza = ParentNode1.Value.ToString

                Try
                    ' Only the first DOCUMENTO's BYTES_DOCUMENTO is decoded.
                    ParentNode = xmlResp.Root.Elements(XName.Get("SOLICITUD", "")).Elements(XName.Get("DOCUMENTOS", "")).Elements(XName.Get("DOCUMENTO", "")).Elements(XName.Get("BYTES_DOCUMENTO", "")).FirstOrDefault
                    Dim ppExtraidos = ParentNode.Value.ToString
                    ' Example: NoPoliza 123456 is left-padded with fourteen zeros to 20
                    ' characters, giving P005 followed by 00000000000000123456 and .PDF; a number
                    ' longer than 20 characters is kept whole.
                    Dim pdfName As String = "P005" & NoPoliza.PadLeft(20, "0"c) & ".PDF"

                    'POLIZA EMITIDA
                    OnErrorX(Enums.Evento.ImpresionMasiva, Enums.TipoMensaje.Log, Enums.Aseguradora.Gnp, CotizacionID, "Inicio", "", True)

                    Dim st As System.IO.FileStream = Nothing
                    Dim outst As Byte() = System.Convert.FromBase64String(ppExtraidos)
                    Dim FileName As String = Server.MapPath("PolizasTmp/" & pdfName)
                    ' FileMode.Create overwrites a file of the same name, so a repeated emission
                    ' of the same number replaces the stored PDF. Any failure in this block, such
                    ' as invalid base64 or a missing node, is swallowed and the emission still
                    ' succeeds.
                    st = New IO.FileStream(FileName, IO.FileMode.Create)
                    st.Write(outst, 0, outst.Length)
                    st.Close()

                    OnErrorX(Enums.Evento.ImpresionMasiva, Enums.TipoMensaje.Log, Enums.Aseguradora.Gnp, CotizacionID, "Fin", "", True)

                Catch ex As Exception
                End Try
            End If
            '********************************************************************************************************************************************************
        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Gnp, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            ' The number also stands as the pre-policy, the IdT that CobroGnpPref sends to the
            ' payment page.
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoPoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")
        Return Msg
    End Function

#End Region

#Region "AXA Individual"
    ''' <summary>
    ''' Same flow as EmiteAxaEsp with the AxaCotizaInd client and the ObjAxaInd request builder;
    ''' that builder can refuse by returning Nothing, with its reason placed in Msg.
    ''' </summary>
    Function EmiteAxaInd(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New AxaCotizaInd.SolicitudPolizasWSFacadeClient(BindingsS(ObjPol.Config.Axa.EndPoint, 300), EndPoint(ObjPol.Config.Axa.EndPoint))
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim strTask As String = ""
        Dim PrePoliza As String = ""
        Dim NoPoliza As String = ""

        Try
            Dim ServAxa As New ObjAxaInd
            'Creacion de Nodo de Solicitud
            Dim ParamReq As XElement
            ParamReq = ServAxa.EmisionAxa(ObjPol, Msg)
            ' This early return skips both the policy update and the log insert, so a refused
            ' build leaves no ObjLog row from this function.
            If IsNothing(ParamReq) Then Return Msg
            ParamReq.Save(_FileTar & "EmisionAxaReq-" & ObjPol.Code & ".xml")
            ParamReq = XElement.Load(_FileTar & "EmisionAxaReq-" & ObjPol.Code & ".xml")
            Dim RespString As String
            Dim RespAxa As XDocument
            Dim RespAxaDet As XElement
            'Emision
            Cliente.ClientCredentials.UserName.UserName = ObjPol.Config.Axa.User
            Cliente.ClientCredentials.UserName.Password = ObjPol.Config.Axa.Pass
            OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Axa, CotizacionID, "Inicio", "", True)
            RespString = Cliente.createSolicitudPolizasInmediata(EliminarSaltosLinea(ParamReq.ToString, " "))
            OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Axa, CotizacionID, "Fin", "", True)
            RespAxa = XDocument.Parse(RespString)
            RespAxa.Save(_FileTar & "EmisionAxaResp-" & ObjPol.Code & ".xml")
            'Validación de Cotizacion
            strTask = String.Join(",", (From i In RespAxa.Root.Elements(XName.Get("Poliza", "")).Elements(XName.Get("Errores", "")).Elements(XName.Get("Error", "")) Select i.Value).ToArray)
            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.AxaEspecializada, CotizacionID, strTask, "", False)
            Else
                RespAxaDet = RespAxa.Root.Elements(XName.Get("Poliza", "")).Elements(XName.Get("Generales", "")).FirstOrDefault
                PrePoliza = RespAxaDet.Elements(XName.Get("Numero-Poliza", "")).Value
                NoPoliza = RespAxaDet.Elements(XName.Get("IndiceTarifa", "")).Value

            End If

        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.AxaEspecializada, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = PrePoliza, ._NoPrePoliza = NoPoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")
        Return Msg
    End Function

#End Region

    ''' <summary>
    ''' Issues the policy with ObjQtas, first cancelling an existing policy when ObjPol.NoPoliza is
    ''' set, and for Opl 1 with annual payment charges the first receipt through the collection
    ''' service's oplCollection. NoCotizacion keeps the full Movimiento NoPoliza value and NoPoliza
    ''' its trimmed form. A collection error still records the issued policy with status 1 before
    ''' the error is returned, and the final update then does not run.
    ''' </summary>
    Function EmiteQualitas(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String

#Region "Cliente"
        Dim Cliente As New qEmite.wsEmisionServiceSoapClient(Bindings(ObjPol.Config.Qualitas.EndPointCot, 300), EndPoint(ObjPol.Config.Qualitas.EndPointCot))
        ' Both clients are created up front, even when no collection step follows.
        Dim ClienteOPl As New qOpl.wsCollectionPortClient(Bindings(ObjPol.Config.Qualitas.EndPointOpl, 300), EndPoint(ObjPol.Config.Qualitas.EndPointOpl))

#End Region
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoCotizacion As String = ""
        Dim strTask As String = ""

        Dim ServQualitas As New ObjQtas

        ' Runs before the request is built: CancelacionQualitas is called and its result ignored,
        ' then NoPoliza is cleared and TipoDocumento set to Cotizacion, so the request below is
        ' built from an ObjPol without a policy number.
        If ObjPol.NoPoliza <> "" Then 'Endosos ramo 1
            Dim Canc As New Cancelacionesx
            Call Canc.CancelacionQualitas(CotizacionID, ObjPol, "")
            ObjPol.NoPoliza = ""
            ObjPol.TipoDocumento = Enums.TipoDocumento.Cotizacion
        End If

        Try
            'Creacion de Nodo de Solicitud
            Dim ParamReq As XElement
            ParamReq = ServQualitas.CotizacionQualitas(ObjPol)
            ParamReq.Save(_FileTar & "EmisionQualitasReq-" & ObjPol.Code & ".xml")
            Dim RespQs As XDocument
            Dim ParentNode As XElement
            Dim DocString As String

            Try
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                DocString = Cliente.obtenerNuevaEmision(ParamReq.ToString)
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
                'Transform result to XDocument
                RespQs = XDocument.Parse(DocString)
                RespQs.Save(_FileTar & "EmisionQualitasResp-" & ObjPol.Code & ".xml")
                ParentNode = RespQs.Root.Elements(XName.Get("Movimiento", "")).Elements(XName.Get("CodigoError", "")).FirstOrDefault
                strTask = ParentNode.Value.ToString
            Catch ex As Exception
                strTask = ex.Message
            End Try

            'Validación de Cotización
            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Qualitas, CotizacionID, strTask, "", False)
            Else
                'Recibos
                Dim PrimaTotal As Decimal
                ParentNode = RespQs.Root.Elements(XName.Get("Movimiento", "")).Elements(XName.Get("Recibos", "")).Elements(XName.Get("PrimaTotal", "")).FirstOrDefault
                PrimaTotal = ParentNode.Value.ToString
                ParentNode = RespQs.Root.Elements(XName.Get("Movimiento", "")).FirstOrDefault
                NoCotizacion = ParentNode.Attribute("NoCotizacion")
                NoPoliza = ParentNode.Attribute("NoPoliza")
                If NoPoliza <> "" Then
                    ' Example: raw 0112345678000001 is kept whole as NoCotizacion and yields
                    ' 12345678 as NoPoliza; values shorter than eight characters make the trimming
                    ' throw into the system-error handler.
                    NoCotizacion = NoPoliza
                    NoPoliza = Right(NoPoliza, NoPoliza.Length - 2)
                    NoPoliza = Left(NoPoliza, NoPoliza.Length - 6)
                End If
            End If

            'Emision
            If strTask = "" Then

                'Proceso de OPL
                If ObjPol.Config.Qualitas.Opl = 1 Then

                    ' The trimmed number is written onto ObjPol before ObjPol is passed to
                    ' CobroOpl; for non-annual payment it is set but no collection call is made.
                    ObjPol.NoPoliza = NoPoliza

                    If ObjPol.ModoPago = Enums.ModoPago.Anual Then 'OPL 1.0 solo para aquellos que pagan su primer recibo

                        'Creacion de Nodo de Solicitud de collection
                        ParamReq = ServQualitas.CobroOpl(Nothing, ObjPol)
                        ParamReq.Save(_FileTar & "RefQualitasOplReq-" & ObjPol.Code & ".xml")

                        'Emision
                        Try
                            OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                            DocString = ClienteOPl.oplCollection(ParamReq.ToString)
                            OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
                            'Transform result to XDocument
                            RespQs = XDocument.Parse(DocString)
                            RespQs.Save(_FileTar & "RefQualitasOplResp-" & ObjPol.Code & ".xml")
                            ParentNode = RespQs.Root.Elements(XName.Get("Collection", "")).Elements(XName.Get("CodigoError", "")).FirstOrDefault
                            ' The collection's CodigoError is the error text; when the node is
                            ' missing, .Value throws and the exception text is used instead.
                            strTask = ParentNode.Value.ToString
                        Catch ex As Exception
                            strTask = ex.Message
                        End Try

                        'Validación de Collection
                        Try
                            ' The collection's NoPoliza replaces the trimmed emission number
                            ' whether or not the collection failed. If the call threw or the
                            ' Collection node is missing, NoPoliza keeps the trimmed value.
                            ParentNode = RespQs.Root.Elements(XName.Get("Collection", "")).FirstOrDefault
                            If ParentNode IsNot Nothing Then NoPoliza = ParentNode.Attribute("NoPoliza")
                            ' With a collection error the issued policy is stored with status 1
                            ' first and Msg is set afterwards, so the final update is skipped; any
                            ' exception in this block is swallowed, leaving Msg as it was.
                            If strTask <> "" Then
                                '------------------------------------------------------------------------------------------------------------------------------------------------
                                Dim objPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoCotizacion}
                                PolizaAuto.Instancia.ActualizaE(CotizacionID, objPoliza, "")
                                '------------------------------------------------------------------------------------------------------------------------------------------------
                                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Qualitas, CotizacionID, strTask, "", True)
                            End If
                        Catch ex As Exception
                        End Try

                    End If
                End If
            End If

        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Qualitas, CotizacionID, ex.Message, "", False)
        End Try


        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoCotizacion}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")

        Return Msg

    End Function

#Region "Latino"

    ''' <summary>
    ''' Issues the policy through CotizadorLatinoClient.Emitir with a typed request from
    ''' ObjLatino.EmisionLatino. An empty NumeroPoliza means failure and the service's mensajes form
    ''' the error; on success the Caratula content goes to Impresiones.ImprimeLatino and the
    ''' pre-policy number is carried over from ObjPol.NoPrePoliza.
    ''' </summary>
    Function EmiteLatino(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New LatCotiza.CotizadorLatinoClient(Bindings(ObjPol.Config.Latino.EndPointCot, General.TimeMaxCot), EndPoint(ObjPol.Config.Latino.EndPointCot))
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoPrePoliza As String = ""
        Dim strTask As String = ""

        Try
            Dim newEmi As New ObjLatino
            Dim reqEmi As LatCotiza.DatosEmitir
            Dim respEmi As LatCotiza.Respuesta

            'Emision

            reqEmi = newEmi.EmisionLatino(ObjPol, Msg)
            ' Returning here still runs the Finally that closes the client, but skips both the
            ' policy update and the log insert; the builder's message is returned as it is.
            If Msg <> "" Then Return Msg

            Dim GenLatino As New Serializar
            GenLatino.GenXML(reqEmi, "EmisionLatinoReq-" & ObjPol.Code)

            Try
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.LatinoAmericano, CotizacionID, "Inicio", "", True)
                respEmi = Cliente.Emitir(reqEmi)
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.LatinoAmericano, CotizacionID, "Fin", "", True)
                Dim GenLatinoRes As New Serializar
                GenLatinoRes.GenXML(respEmi, "EmisionLatinoRes-" & ObjPol.Code)
                ' Messages are concatenated, each followed by a semicolon and space, so A and B
                ' give A; B; with a trailing separator. If NumeroPoliza and mensajes are both
                ' empty, strTask stays empty and the run counts as success with an empty policy
                ' number; a Nothing mensajes throws and its text becomes the error.
                If respEmi.NumeroPoliza = "" Then
                    For Each mensaje As String In respEmi.mensajes
                        strTask = strTask & mensaje & "; "
                    Next
                End If
            Catch ex As Exception
                strTask = ex.Message
            End Try

            If strTask <> "" Then
                '[La][210][A][1][0012][0001][ID]
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.LatinoAmericano, CotizacionID, strTask, "", False)
            Else
                NoPoliza = respEmi.NumeroPoliza
                NoPrePoliza = ObjPol.NoPrePoliza

                Dim imp As New Impresiones
                ' Printing runs inside the Try, so a failure in ImprimeLatino turns the issued
                ' policy into a system error and the policy update is skipped.
                imp.ImprimeLatino(CotizacionID, NoPoliza, respEmi.Caratula)
            End If

        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.LatinoAmericano, CotizacionID, ex.Message, "", False)
        Finally
            CierraCliente(Cliente)
        End Try

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoPrePoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")

        Return Msg
    End Function

#End Region

#Region "Banorte"

    ''' <summary>
    ''' Issues the policy through Banorte.Cotizador.Instancia.Emitir with a request from
    ''' ObjBanorte.EmisionBanorte and the configured office. A Nothing response means failure, with
    ''' Msg as it stands after the call used as the error; otherwise the first entry of data.polizas
    ''' gives the policy and quotation numbers.
    ''' </summary>
    Function EmiteBanorte(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoCotizacion As String = ""
        Dim strTask As String = ""

        Try
            ' [216][A][0005][0001][93]
            Dim newEmi As New ObjBanorte
            Dim reqEmi As Banorte.obj.EmisionReq
            Dim respEmi As Banorte.obj.Emision
            reqEmi = newEmi.EmisionBanorte(ObjPol)
            Try
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Banorte, CotizacionID, "Inicio", "", True)
                respEmi = Banorte.Cotizador.Instancia.Emitir(CotizacionID, reqEmi, ObjPol.Config.Banorte.Oficina, Msg)
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Banorte, CotizacionID, "Fin", "", True)
                If IsNothing(respEmi) Then strTask = Msg
            Catch ex As Exception
                strTask = ex.Message
            End Try

            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Banorte, CotizacionID, strTask, "", False)
            Else
                NoPoliza = respEmi.data.polizas(0).numPoliza
                NoCotizacion = respEmi.data.polizas(0).numCotizacion
                ' Clears Msg so that any text it holds after the Emitir call does not block the
                ' policy update below.
                Msg = ""
            End If

        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Banorte, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")

        Return Msg
    End Function

#End Region

#Region "Latino Tax"

    ''' <summary>
    ''' Same flow as EmiteLatino against Config.Latino.EndPointTax, using the LatCotizaTax types and
    ''' the ObjLatinoTax builder; request and response copies are made under the same EmisionLatino
    ''' names that EmiteLatino passes to GenXML.
    ''' </summary>
    Function EmiteLatinoTax(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New LatCotizaTax.CotizadorTaxisClient(Bindings(ObjPol.Config.Latino.EndPointTax, General.TimeMaxCot), EndPoint(ObjPol.Config.Latino.EndPointTax))
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoPrePoliza As String = ""
        Dim strTask As String = ""

        Try
            Dim newEmi As New ObjLatinoTax
            Dim reqEmi As LatCotizaTax.DatosEmitir
            Dim respEmi As LatCotizaTax.Respuesta

            'Emision

            reqEmi = newEmi.EmisionLatino(ObjPol, Msg)
            If Msg <> "" Then Return Msg

            Dim GenLatino As New Serializar
            GenLatino.GenXML(reqEmi, "EmisionLatinoReq-" & ObjPol.Code)

            Try
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.LatinoAmericano, CotizacionID, "Inicio", "", True)
                respEmi = Cliente.Emitir(reqEmi)
                OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.LatinoAmericano, CotizacionID, "Fin", "", True)
                Dim GenLatinoRes As New Serializar
                GenLatinoRes.GenXML(respEmi, "EmisionLatinoRes-" & ObjPol.Code)
                If respEmi.NumeroPoliza = "" Then
                    For Each mensaje As String In respEmi.Mensajes
                        strTask = strTask & mensaje & "; "
                    Next
                End If
            Catch ex As Exception
                strTask = ex.Message
            End Try

            If strTask <> "" Then
                '[La][210][A][1][0012][0001][ID]
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.LatinoAmericano, CotizacionID, strTask, "", False)
            Else
                NoPoliza = respEmi.NumeroPoliza
                NoPrePoliza = ObjPol.NoPrePoliza

                Dim imp As New Impresiones
                imp.ImprimeLatino(CotizacionID, NoPoliza, respEmi.Caratula)
            End If

        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.LatinoAmericano, CotizacionID, ex.Message, "", False)
        Finally
            CierraCliente(Cliente)
        End Try

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoPrePoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")

        Return Msg
    End Function

#End Region

#Region "Atlas"

    ''' <summary>
    ''' Same flow as EmiteAtlas with ObjAtlasEsp as the client, but the stored policy number joins
    ''' Poliza, Endoso and Inciso instead of using Poliza alone.
    ''' </summary>
    Function EmiteAtlasFlo(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String
        Dim Cliente As New ObjAtlasEsp
        'Configuración de Seguridad
        Dim Msg As String = ""
        Dim NoPoliza As String = ""
        Dim NoPrePoliza As String = ""
        Dim strTask As String = ""

        Try
            Dim respEmi As New atCotiza.Emisor_Atlas
            OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Atlas, CotizacionID, "Inicio", "", True)
            respEmi = Cliente.EmisionAtlas(ObjPol)
            OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Log, Enums.Aseguradora.Atlas, CotizacionID, "Fin", "", True)
            Dim Gen As New Serializar
            Gen.GenXML(respEmi, "EmisionAtlasResp-" & ObjPol.Code)

            Try : strTask = respEmi.Error_em(0).Concepto : Catch ex As Exception : strTask = ex.Message : End Try

            If strTask <> "" Then
                Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Aplicacion, Enums.Aseguradora.Atlas, CotizacionID, strTask, "", False)
            Else
                ' Example: Poliza 12345, Endoso 0 and Inciso 1 give 12345-0000-0001; each of the
                ' last two parts is left-padded with zeros to four digits and longer values are
                ' kept whole. An Endoso or Inciso with no value makes .Value throw into the
                ' system-error handler.
                NoPoliza = respEmi.Poliza & "-" & CStr(respEmi.Endoso.Value).PadLeft(4, "0"c) & "-" & CStr(respEmi.Inciso.Value).PadLeft(4, "0"c)
                NoPrePoliza = respEmi.NoEmision.Value
            End If

        Catch ex As Exception
            Msg = OnErrorX(Enums.Evento.Expedicion, Enums.TipoMensaje.Sistema, Enums.Aseguradora.Atlas, CotizacionID, ex.Message, "", False)
        End Try

        If Msg = "" Then
            Dim ObjPoliza As New ObjPoliza With {._Status = 1, ._NoPoliza = NoPoliza, ._NoPrePoliza = NoPrePoliza}
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjPoliza, Msg)
        End If

        Dim objLog2 As New ObjLog
        objLog2.No = CotizacionID
        objLog2._Aseguradora = ObjPol.AseguradoraID
        objLog2._Evento = Enums.Evento.Expedicion
        objLog2._Tipo = Enums.TipoMensaje.Normal
        objLog2._Mensaje = Msg
        PolizaAuto.Instancia.InsertaL(objLog2, "")

        Return Msg
    End Function

#End Region

End Class
