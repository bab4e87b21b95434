Imports garnerex.VO
Imports System.Xml
Imports System.Xml.Linq
Imports System.Data
Imports System.Data.SqlClient
Imports Newtonsoft.Json

''' <summary>
''' Charges insurance premiums by card through SOAP services, or builds the redirect URL of a hosted
''' payment page. Each service method has a builder object produce the request XML and writes
''' request and reply copies to Funciones._FileTar under the policy code. It brackets the call with
''' OnErrorX start and end entries and reads an error value from the reply. An empty string means
''' success: a receipt or the policy status is then stored through PolizaAuto.Instancia, and the
''' method ends by logging the final message and returning it. The issue-and-charge methods first
''' cancel an existing policy number and reset fields on the caller's PolizaVO.
''' </summary>
Public Class Cobros
    Inherits System.Web.UI.Page

#Region "Bancs"
    ''' <summary>
    ''' The copy of a charge request kept on disk: the card number shows only its last four digits
    ''' and the security code is left empty.
    ''' </summary>
    Private Function Enmascara(ByVal Req As XElement, ByVal Numero As String, ByVal Codigo As String) As XElement
        ' New XElement(Req) makes a deep copy, so masking changes only what is written to disk
        ' while the caller keeps sending the unmasked request to the service.
        Dim Copia As New XElement(Req)
        ' Tag names are parameters because the two request formats name the card fields
        ' differently. Example: a 16-digit value ending in 5678 becomes twelve asterisks followed
        ' by 5678, and a value of four characters or fewer is left as is. ToList fixes the set of
        ' matches before any value is changed.
        For Each Nodo In Copia.Descendants(Numero).ToList() : Nodo.Value = Right(Nodo.Value, 4).PadLeft(Nodo.Value.Length, "*"c) : Next
        For Each Nodo In Copia.Descendants(Codigo).ToList() : Nodo.Value = "" : Next
        Return Copia
    End Function
    ''' <summary>
    ''' Charges a card through the qCobra service and, on approval, stores the payment folio as the
    ''' receipt number. Returns an empty string on success, otherwise a message from the service,
    ''' from the code table below or from an exception.
    ''' </summary>
    Public Function CobroQualitas(ByVal CotizacionID As String, ByVal ObjCobro As VO.CobroVO, ByVal ObjPol As VO.PolizaVO) As String
        Dim ObjE As New qCobra.ServiceSoapClient(CType(Funciones.Bindings(ObjPol.Config.Qualitas.EndPointCob, 300), System.ServiceModel.Channels.Binding), Funciones.EndPoint(ObjPol.Config.Qualitas.EndPointCob))
        Dim NoPoliza, msgE, msg, MsgAux As String
        msg = ""
        NoPoliza = ""
        Try
            Dim dTpoTrans As ObjQtas.TpoTrans
            ' Maps the card kind to the transaction type, and that type also picks the service
            ' operation at the call below. A kind outside these three leaves dTpoTrans at its
            ' default enum value.
            Select Case ObjCobro.DatosTarjeta.Tarjeta
                Case TpoTarjeta.Credito : dTpoTrans = ObjQtas.TpoTrans.Credito
                Case TpoTarjeta.Debito : dTpoTrans = ObjQtas.TpoTrans.Debito
                Case TpoTarjeta.Cobro : dTpoTrans = ObjQtas.TpoTrans.Cobro
            End Select
            Dim ObjQ As New ObjQtas
            Dim LreqCobro As XElement = ObjQ.CobroQualitas(ObjCobro, ObjPol, dTpoTrans)
            ' Only the masked copy is saved. The file name carries the policy code, so a later
            ' charge for the same policy overwrites the file.
            Enmascara(LreqCobro, "NoTarjetaCredito", "CodigoSeguridad").Save(Funciones._FileTar & "CobroQualitasReq-" & ObjPol.Code & ".xml")

            Dim Lresp As XElement
            Dim Doc As XDocument
            Dim CodigoError As XElement
            Dim msgTrans As String
            Try
                Funciones.OnErrorX(Enums.Evento.EnviarCobro, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                ' Cobro goes to CobroenLineaXML, and Credito and Debito go to
                ' DomiciliacionenLineaXML; both take the serialized request as a string.
                If dTpoTrans = ObjQtas.TpoTrans.Cobro Then Lresp = ObjE.CobroenLineaXML(LreqCobro.ToString) Else Lresp = ObjE.DomiciliacionenLineaXML(LreqCobro.ToString)
                Funciones.OnErrorX(Enums.Evento.EnviarCobro, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
                Lresp.Save(Funciones._FileTar & "CobroQualitasResp-" & ObjPol.Code & ".xml")
                Doc = XDocument.Parse(Lresp.ToString)
                ' A non-empty Transaccion/Error value is the service's own failure text. A missing
                ' element makes .Value throw, and that exception, like any failure in the call or
                ' the parse, lands in msgE through the Catch.
                CodigoError = Doc.Root.Elements("Transaccion").Elements("Error").FirstOrDefault
                msgE = CodigoError.Value.ToString
            Catch ex As Exception : msgE = ex.Message : End Try

            ' With no transport error, cd_error is checked first: codes 01 to 13 map to fixed
            ' messages, and any other value, empty included, falls through to the response
            ' element. Example: an empty cd_error with response approved leaves msg empty, and
            ' response denied gives the rejection text. A response outside approved, denied and
            ' error also leaves msg empty, which the status update below treats as success.
            If msgE = "" Then
                CodigoError = Doc.Root.Elements("Transaccion").Elements("CENTEROFPAYMENTS").Elements("cd_error").FirstOrDefault
                msgTrans = CodigoError.Value.ToString
                Select Case msgTrans
                    Case "01" : msg = "El documento xml no cumple con el esquema definido."
                    Case "02" : msg = "El documento xml cumple con las restricciones y varía dependiendo de la validación."
                    Case "03" : msg = "Los datos de empresa, sucursal o usuario son incorrectos."
                    Case "04" : msg = "Número de tarjeta inválido."
                    Case "05" : msg = "La sucursal no está configurada para hacer ese tipo de transacción."
                    Case "06" : msg = "Error de la validación del tipo de tarjeta (Visa, MasterCard o Amex) o tipo de transacción dependiendo de la clave de instrumento (crédito o débito)."
                    Case "07" : msg = "No se puede cobrar a meses con ese banco."
                    Case "08" : msg = "El monto mínimo proporcionado es menor que el monto definido para la afiliación."
                    Case "09" : msg = "El monto proporcionado no puede ser cobrado por este usuario."
                    Case "10" : msg = "La fecha de transacción está fuera de rangos temporales de la afiliación referida. (Sólo para afiliaciones a meses sin intereses)."
                    Case "11" : msg = "Se intento ejecutar la misma transacción aprobada o rechazada dos veces (mismo día, mismo número de referencia, mismo importe)."
                    Case "12" : msg = "La tarjeta no puede ser procesada con esa afiliación. Por ejemplo: Si se intenta procesar una tarjeta Visa/MasterCard con una afiliación Amex, o viceversa."
                    Case "13" : msg = "Resultado de AVS. Puede ser: D : Sujeto no autenticado E : Se intentó más de 2 veces H : No se pudo autenticar a la persona."
                    Case Else
                        CodigoError = Doc.Root.Elements("Transaccion").Elements("CENTEROFPAYMENTS").Elements("response").FirstOrDefault
                        msgTrans = CodigoError.Value.ToString
                        Select Case msgTrans
                            Case "approved"
                                CodigoError = Doc.Root.Elements("Transaccion").Elements("CENTEROFPAYMENTS").Elements("voucher").FirstOrDefault
                                MsgAux = CodigoError.Value.ToString
                                ' foliocpagos is stored as the receipt number through
                                ' PolizaAuto.Instancia.Recibo, before the status update below.
                                CodigoError = Doc.Root.Elements("Transaccion").Elements("CENTEROFPAYMENTS").Elements("foliocpagos").FirstOrDefault
                                Dim NoAutorizacion As String = CodigoError.Value.ToString
                                Dim Recibo As New ObjRecibo
                                Recibo._NoRecibo = NoAutorizacion
                                PolizaAuto.Instancia.Recibo(CotizacionID, "", Recibo, "")
                                msg = ""

                            Case "denied" : msg = "Transacción rechazada por el banco emisor."
                            Case "error" : msg = "Error en la información proporcionada al solicitar el servicio web."
                        End Select
                End Select
            Else : msg = msgE : End If

        Catch ex As Exception : msg = ex.Message : End Try

        If msg = "" Then
            Dim ObjP As New ObjPoliza
            ObjP._Status = 2 '2=Cobro en Linea Satisfactoriamente...
            PolizaAuto.Instancia.ActualizaP(CotizacionID, ObjP, msg)
        End If
        ' The log entry is written on success and failure alike, and on success its message is
        ' empty.
        Dim ObjL As New ObjLog
        ObjL.No = CotizacionID
        ObjL._Aseguradora = ObjPol.AseguradoraID
        ObjL._Evento = Enums.Evento.EnviarCobro
        ObjL._Tipo = Enums.TipoMensaje.Info
        ObjL._Mensaje = msg
        PolizaAuto.Instancia.InsertaL(ObjL, "")
        Return msg
    End Function
    ''' <summary>
    ''' Cancels an existing policy and re-issues its pre-policy, then issues and charges in one
    ''' combined call. Returns an empty string on success. On failure it returns the text produced
    ''' by Funciones.OnErrorX, after the policy is left at status Inicio with whatever numbers could
    ''' be read.
    ''' </summary>
    Public Function CobroQualitasOPL1_1(ByVal CotizacionID As String, ByVal ObjPol As VO.PolizaVO, ByVal ObjCobro As VO.CobroVO) As String
        Dim ObjE As New qEmite.wsEmisionServiceSoapClient(CType(Funciones.Bindings(ObjPol.Config.Qualitas.EndPointCot, 300), System.ServiceModel.Channels.Binding), Funciones.EndPoint(ObjPol.Config.Qualitas.EndPointCot))
        Dim ObjF As New qOpl.wsCollectionPortClient(CType(Funciones.Bindings(ObjPol.Config.Qualitas.EndPointOpl, 300), System.ServiceModel.Channels.Binding), Funciones.EndPoint(ObjPol.Config.Qualitas.EndPointOpl))
        Dim NoPoliza, msgE, msg, NoPrePoliza As String
        msg = ""
        NoPoliza = ""
        NoPrePoliza = ""
        ' The cancel-and-reissue step runs only when ObjPol already carries a policy number.
        If ObjPol.NoPoliza <> "" Then
            Try
                Dim Lreq As XElement
                Dim LreqCot As XElement
                Dim ObjQ As New ObjQtas
                ' The cancel request is built while ObjPol still holds the current policy number,
                ' because the next lines overwrite it.
                Lreq = ObjQ.CobroCanOpl(ObjCobro.User, ObjPol)
                Lreq.Save(Funciones._FileTar & "CancelacionQualitasOplReq-" & ObjPol.Code & ".xml")

                ' The pre-policy number and the PreRemesa type are set before CotizacionQualitas
                ' builds the re-issue request from ObjPol.
                ObjPol.NoPoliza = ObjPol.NoPrePoliza
                ObjPol.TipoDocumento = Enums.TipoDocumento.PreRemesa

                LreqCot = ObjQ.CotizacionQualitas(ObjPol)
                LreqCot.Save(Funciones._FileTar & "CancelacionQualitasReq-" & ObjPol.Code & ".xml")

                Dim LrespCan As XElement
                Dim DocRespCan As XDocument
                Dim RespCan As String
                Dim msgP As String

                Try
                    Funciones.OnErrorX(Enums.Evento.CanPrePoliza, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                    RespCan = ObjF.oplCancelation(Lreq.ToString)
                    Funciones.OnErrorX(Enums.Evento.CanPrePoliza, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
                    ' VB XML axis properties give Nothing when Cancelation or CodigoError is
                    ' absent, and Nothing equals an empty string in this comparison, so a reply
                    ' without the element counts as success. A non-empty code is thrown to reach
                    ' the Catch, which skips the re-issue call.
                    msgP = XDocument.Parse(RespCan).Root.<Cancelation>.<CodigoError>.Value
                    If msgP <> "" Then Throw New Exception(msgP)
                    Funciones.OnErrorX(Enums.Evento.CanPrePoliza, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                    RespCan = ObjE.obtenerNuevaEmision(LreqCot.ToString)
                    Funciones.OnErrorX(Enums.Evento.CanPrePoliza, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
                    DocRespCan = XDocument.Parse(RespCan)
                    DocRespCan.Save(Funciones._FileTar & "CancelacionQualitasResp-" & ObjPol.Code & ".xml")
                    LrespCan = DocRespCan.Root.Elements("Movimiento").Elements("CodigoError").FirstOrDefault
                    ' A missing Movimiento/CodigoError makes .Value throw, and the Catch turns
                    ' that into msgP.
                    msgP = LrespCan.Value.ToString
                Catch ex As Exception : msgP = ex.Message : End Try

                If msgP = "" Then
                    LrespCan = DocRespCan.Root.Elements("Movimiento").FirstOrDefault
                    ' The number returned by the re-issue becomes the new pre-policy number below;
                    ' a missing attribute converts to Nothing.
                    NoPoliza = LrespCan.Attribute("NoPoliza")
                Else : msg = Funciones.OnErrorX(Enums.Evento.ErrorNegocio, Enums.TipoMensaje.Warning, Enums.Aseguradora.Qualitas, CotizacionID, msgP, "", False) : End If
            Catch ex As Exception : msg = Funciones.OnErrorX(Enums.Evento.ErrorNegocio, Enums.TipoMensaje.Error, Enums.Aseguradora.Qualitas, CotizacionID, ex.Message, "", False) : End Try

            ' Status goes back to Inicio with no policy number and the re-issued number as the
            ' pre-policy.
            If msg = "" Then
                Dim ObjP As New ObjPoliza
                ObjP._Status = Enums.Estatus.Inicio
                ObjP._NoPoliza = ""
                ObjP._NoPrePoliza = NoPoliza
                PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjP, msg)
            End If
            ' ObjPol is reset so the following issue request is built as a Remesa without a policy
            ' number; this changes the caller's object.
            ObjPol.NoPoliza = ""
            ObjPol.TipoDocumento = Enums.TipoDocumento.Remesa
            ' A failed cancellation is logged above; as in CobroQualitasOPL, the issue and charge go on.
            msg = ""
        End If
        Dim LreqE As XElement
        Dim DocRespE As XDocument
        Dim msgE1, msgE2, NoPrePol, msg1, msg2 As String
        Dim LResp As XElement
        Dim Request() As String
        Dim DocReq, DocResp As XDocument
        Dim Lreq2 As XElement

        Try
            Dim ObjQ As New ObjQtas
            Try
                LreqE = ObjQ.CotizacionQualitas(ObjPol)
                LreqE.Save(Funciones._FileTar & "EmisionQualitasOplReq-" & ObjPol.Code & ".xml")

                Lreq2 = ObjQ.CobroOpl(ObjCobro, ObjPol)
                Enmascara(Lreq2, "number", "cvv-csc").Save(Funciones._FileTar & "CobroQualitasOplReq-" & ObjPol.Code & ".xml")

                Funciones.OnErrorX(Enums.Evento.EnviarCobro, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                ' One call sends both the issue request and the charge request, and the reply is
                ' two XML documents joined by a tilde.
                msg2 = ObjE.obtenerNuevaEmisionDXN(LreqE.ToString, Lreq2.ToString)
                Funciones.OnErrorX(Enums.Evento.EnviarCobro, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)

                Try
                    ' Request(0) is the issue reply and Request(1) is the charge reply. A reply
                    ' without a tilde makes Request(1) throw, and the inner Catch replaces that
                    ' with a generic retry message.
                    Request = Split(msg2, "~")
                    msg1 = Request(0)
                    msg2 = Request(1)
                    DocReq = XDocument.Parse(msg1)

                    ' This exact text means the service returned no charge reply. Then msgE1 stays
                    ' Nothing, which compares equal to an empty string at the check below. The
                    ' flow therefore takes the success branch, reads the policy number from the
                    ' issue reply and ends with status Pagado.
                    If msg2 <> "Procedure 'getCollection' not present" Then
                        DocResp = XDocument.Parse(msg2)
                        DocResp.Save(Funciones._FileTar & "CobroQualitasOplResp-" & ObjPol.Code & ".xml")
                        LResp = DocResp.Root.Elements("Collection").Elements("CodigoError").FirstOrDefault
                        msgE1 = LResp.Value.ToString

                    End If
                Catch ex As Exception : msgE1 = "Hubo un problema en el servicio de Cobro, favor de intentar mas tarde." : End Try
            Catch ex As Exception : msgE1 = ex.Message : End Try

            ' In the failure branch every read is guarded against a missing document or element,
            ' because either reply may not have been parsed. The policy is kept at Inicio with the
            ' charge reply's number, or the issue reply's number when no charge ran, and with the
            ' issue reply's number as the pre-policy.
            If msgE1 <> "" Then
                If msg2 = "Procedure 'getCollection' not present" Then
                    LResp = If(DocReq Is Nothing, Nothing, DocReq.Root.Elements("Movimiento").FirstOrDefault)
                    NoPoliza = If(LResp Is Nothing, "", CStr(LResp.Attribute("NoPoliza")))
                Else
                    LResp = If(DocResp Is Nothing, Nothing, DocResp.Root.Elements("Collection").FirstOrDefault)
                    NoPoliza = If(LResp Is Nothing, "", CStr(LResp.Attribute("NoPoliza")))

                End If
                LResp = If(DocReq Is Nothing, Nothing, DocReq.Root.Elements("Movimiento").FirstOrDefault)
                NoPrePol = If(LResp Is Nothing, "", CStr(LResp.Attribute("NoPoliza")))

                Dim ObjP As New ObjPoliza
                ObjP._Status = Enums.Estatus.Inicio
                ObjP._NoPoliza = NoPoliza
                ObjP._NoPrePoliza = NoPrePol
                PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjP, "")
                msg = Funciones.OnErrorX(Enums.Evento.ErrorNegocio, Enums.TipoMensaje.Warning, Enums.Aseguradora.Qualitas, CotizacionID, msgE1, "", False)
            Else
                ' The success branch reads without null checks. A missing element throws to the
                ' outer Catch, which logs it as an Error and skips the Pagado update.
                If msg2 = "Procedure 'getCollection' not present" Then
                    LResp = DocReq.Root.Elements("Movimiento").FirstOrDefault
                    NoPoliza = LResp.Attribute("NoPoliza")

                Else
                    LResp = DocResp.Root.Elements("Collection").FirstOrDefault
                    NoPoliza = LResp.Attribute("NoPoliza")
                End If
            End If
        Catch ex As Exception : msg = Funciones.OnErrorX(Enums.Evento.ErrorNegocio, Enums.TipoMensaje.Error, Enums.Aseguradora.Qualitas, CotizacionID, ex.Message, "", False) : End Try
        ' Pagado is stored only when no step set msg.
        If msg = "" Then
            Dim ObjP As New ObjPoliza
            ObjP._Status = Enums.Estatus.Pagado
            ObjP._NoPoliza = NoPoliza
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjP, msg)
        End If

        Dim ObjL As New ObjLog
        ObjL.No = CotizacionID
        ObjL._Aseguradora = ObjPol.AseguradoraID
        ObjL._Evento = Enums.Evento.EnviarCobro
        ObjL._Tipo = Enums.TipoMensaje.Info
        ObjL._Mensaje = msg
        PolizaAuto.Instancia.InsertaL(ObjL, "")
        Return msg
    End Function
    ''' <summary>
    ''' Charges through the mCobra service. A true result stores the authorization and reference
    ''' numbers as the receipt, and then the policy is set to Pagado.
    ''' </summary>
    Public Function CobroMapfre(ByVal CotizacionID As String, ByVal ObjCobro As VO.CobroVO, ByVal ObjPol As VO.PolizaVO) As String
        Dim ObjE As New mCobra.WSVidaTWSoapClient(CType(Funciones.Bindings(ObjPol.Config.Mapfre.EndPointCob, 300), System.ServiceModel.Channels.Binding), Funciones.EndPoint(ObjPol.Config.Mapfre.EndPointCob))
        Dim Mensaje As String = ""
        Dim msgE As String = ""
        Dim NoRecibo As String = ""
        Dim NoAutorizacion As String = ""

        Try
            Dim ObjM As New ObjMapfre
            Dim Lreq As XElement = ObjM.CobroMapfre(ObjCobro)
            Lreq.Save(Funciones._FileTar & "CobroMapfreReq-" & ObjPol.Code & ".xml")

            ' The request that is sent is the one read back from the saved file, so the sent XML
            ' is what the file holds.
            Lreq = XElement.Load(Funciones._FileTar & "CobroMapfreReq-" & ObjPol.Code & ".xml")
            Funciones.OnErrorX(Enums.Evento.EnviarCobro, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Mapfre, CotizacionID, "Inicio", "", True)
            ' The serialized request passes through Funciones.EliminarSaltosLinea with a space
            ' argument before it is sent.
            Dim xnode = ObjE.WM_CobranzaLinea(Funciones.EliminarSaltosLinea(Lreq.ToString, " "))
            Funciones.OnErrorX(Enums.Evento.EnviarCobro, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Mapfre, CotizacionID, "Fin", "", True)
            ' The reply is an XmlNode; its OuterXml is reparsed so the rest of the method can use
            ' LINQ to XML.
            Dim Doc As XDocument = XDocument.Parse(xnode.OuterXml)
            Doc.Save(Funciones._FileTar & "CobroMapfreResp-" & ObjPol.Code & ".xml")

            '<param name="result" index="PARAM1">true</param>
            Dim Lresp As XElement = Doc.Root.Elements("data").Elements("param").Elements("result").FirstOrDefault
            ' This is the fallback for replies where param sits directly under the root instead of
            ' under data.
            If IsNothing(Lresp) Then
                Lresp = Doc.Root.Elements("param").Elements("result").FirstOrDefault
            End If
            ' Only the exact text true counts as success, and any other value leads to reading
            ' param/error. If neither result path exists, Lresp is Nothing and .Value throws to
            ' the Catch, which logs an Error.
            If Lresp.Value.ToString <> "true" Then
                Lresp = Doc.Root.Elements("param").Elements("error").FirstOrDefault
                msgE = Lresp.Value.ToString
            End If
            If msgE <> "" Then
                ' Here the plan type is passed to OnErrorX as extra text.
                Mensaje = Funciones.OnErrorX(Enums.Evento.EnviarCobro, Enums.TipoMensaje.Warning, Enums.Aseguradora.Mapfre, CotizacionID, msgE, ObjPol.TipoPlan.ToString, False)
            Else 'True
                Lresp = Doc.Root.Elements("data").Elements("cobro").FirstOrDefault
                ' On success both attributes come from data/cobro, and a missing attribute
                ' converts to Nothing.
                NoAutorizacion = Lresp.Attribute("NUM_AUTORIZACION")
                NoRecibo = Lresp.Attribute("NUM_REFERENCIA")          'Referencia es Recibo
            End If
        Catch ex As Exception : Mensaje = Funciones.OnErrorX(Enums.Evento.EnviarCobro, Enums.TipoMensaje.Error, Enums.Aseguradora.Mapfre, CotizacionID, ex.Message, "", False) : End Try

        ' Receipt storage has its own Try, so its failure becomes the returned message and also
        ' blocks the Pagado update below.
        Try
            If Mensaje = "" Then
                Dim ObjR As New ObjRecibo
                ObjR._NoAutorizacion = NoAutorizacion
                ObjR._NoRecibo = NoRecibo
                PolizaAuto.Instancia.Recibo(CotizacionID, "", ObjR, "")
            End If
        Catch ex As Exception : Mensaje = Funciones.OnErrorX(Enums.Evento.EnviarCobro, Enums.TipoMensaje.Error, Enums.Aseguradora.Mapfre, CotizacionID, ex.Message, "", False) : End Try
        If Mensaje = "" Then
            Dim ObjP As New ObjPoliza
            ObjP._Status = Enums.Estatus.Pagado
            PolizaAuto.Instancia.ActualizaP(CotizacionID, ObjP, Mensaje)
        End If

        Dim ObjL As New ObjLog
        ObjL.No = CotizacionID
        ObjL._Aseguradora = ObjPol.AseguradoraID
        ObjL._Evento = Enums.Evento.EnviarCobro
        ObjL._Tipo = Enums.TipoMensaje.Info
        ObjL._Mensaje = Mensaje
        PolizaAuto.Instancia.InsertaL(ObjL, "")
        Return Mensaje
    End Function
    ''' <summary>
    ''' Builds the hosted payment redirect URL without calling any service. The parameters are
    ''' joined as key=value pairs separated by plus signs, Base64-encoded, and sent as the alt query
    ''' value.
    ''' </summary>
    Public Function CobroAba(ByVal CotizacionID As String, ByVal ObjPoliza As VO.PolizaVO, ByVal Url As String) As String
        Dim id_aba_acreedor As Integer = 1
        Dim id_aba_banco As Integer = 1
        Dim id_aba_caja As Integer = 2
        ' The two clave values come from configuration and the mail address comes from the
        ' insured; the numeric ids are fixed here.
        Dim id_clave_tarjeta = ObjPoliza.Config.Aba.Consumidor
        Dim id_clave_cuenta_banco = ObjPoliza.Config.Aba.UserCob
        Dim id_aba_agente As Integer = 3

        Dim id_vencimiento As Integer = 1
        Dim id_correo_envio = ObjPoliza.Asegurado.Correo
        Dim id_numero_pagos_anticipo As String = "va"
        Dim id_aba_credito_suscripcion As String = ""
        Dim id_aba_asociado As String = ""
        ' The NeI pair is added only when General.AbaNei is non-zero; otherwise the empty string
        ' drops it. Example: AbaNei 7 inserts +NeI=7 between the cnzd and aId pairs.
        If General.AbaNei <> 0 Then id_aba_asociado = "+NeI=" & General.AbaNei
        ' Url gets ?Cot= and the quote ID appended inside the encoded text, so the return address
        ' carries the quote. The order of the pairs is fixed by this concatenation.
        Dim subtring As String = "veI=" & ObjPoliza.NoPrePoliza & "+za=" & ObjPoliza.NoPoliza & "+cis=" & id_aba_acreedor & "+bab=" & id_aba_banco & "+kgb=" & id_aba_caja & "+kli=" & Url & "?Cot=" & CotizacionID & "+trc=" & id_clave_tarjeta & "+cnzd=" & id_clave_cuenta_banco & id_aba_asociado & "+aId=" & id_aba_agente & "+vcr=" & id_vencimiento & "+vce=" & id_correo_envio & "+NmA=" & id_aba_credito_suscripcion

        ' Encoding.Default is the server's ANSI code page on .NET Framework, so non-ASCII
        ' characters in the mail address or URL are encoded according to that page. The Base64
        ' text is appended to the query string as is.
        Dim valorBase4 = Convert.ToBase64String(System.Text.Encoding.Default.GetBytes(subtring))
        Return ObjPoliza.Config.Aba.Url & "?alt=" & valorBase4.ToString
    End Function

    Public Function CobroGnp(ByVal CotizacionID As String, ByVal ObjPoliza As VO.PolizaVO, ByVal Url As String) As String
        ' Builds the payment page URL directly from these values: TipOP=P, the pre-policy number
        ' as IdT, the first payment amount as Mac, the configured key and the return URL. None of
        ' the values is URL-encoded.
        Return ObjPoliza.Config.Gnp.Url & "?TipOP=P&IdT=" & ObjPoliza.NoPrePoliza & "&Mac=" & ObjPoliza.Prima.PrimerPago & "&idLlave=" & ObjPoliza.Config.Gnp.Key & "&URLResp=" & Url
    End Function
    Public Function CobroGnpPref(ByVal CotizacionID As String, ByVal ObjPoliza As VO.PolizaVO, ByVal Url As String) As String
        ' This differs from CobroGnp only in TipOP=WSP and the fixed codPromo=EVOLUCION pair.
        Return ObjPoliza.Config.Gnp.Url & "?TipOP=WSP&IdT=" & ObjPoliza.NoPrePoliza & "&Mac=" & ObjPoliza.Prima.PrimerPago & "&codPromo=EVOLUCION" & "&idLlave=" & ObjPoliza.Config.Gnp.Key & "&URLResp=" & Url
    End Function
#End Region


#Region "Correos"
    ''' <summary>
    ''' Issues the policy with obtenerNuevaEmision and then charges through oplCollection, as two
    ''' separate calls. An existing policy is first cancelled through Cancelacionesx. Returns an
    ''' empty string on success or the OnErrorX text on failure.
    ''' </summary>
    Public Function CobroQualitasOPL(ByVal CotizacionID As String, ByVal ObjPol As VO.PolizaVO, ByVal ObjCobro As VO.CobroVO) As String

        ' ServicePointManager.SecurityProtocol is a process-wide setting, so when General.TLS12 is
        ' set this affects every later connection in the application, not only these clients.
        If General.TLS12 Then System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
        Dim ObjE As New qEmite.wsEmisionServiceSoapClient(CType(Funciones.Bindings(ObjPol.Config.Qualitas.EndPointCot, 300), System.ServiceModel.Channels.Binding), Funciones.EndPoint(ObjPol.Config.Qualitas.EndPointCot))
        Dim ObjF As New qOpl.wsCollectionPortClient(CType(Funciones.Bindings(ObjPol.Config.Qualitas.EndPointOpl, 300), System.ServiceModel.Channels.Binding), Funciones.EndPoint(ObjPol.Config.Qualitas.EndPointOpl))

        Dim STR_RESP As String

        Dim NoPoliza, msgE, msg, NoPrePoliza As String
        msg = ""
        NoPoliza = ""
        NoPrePoliza = ""
        Dim ObjQ As New ObjQtas

        If ObjPol.NoPoliza <> "" Then
            Dim objCan As New Cancelacionesx

            ' The result of the cancellation is not checked here, and the issue continues either
            ' way.
            objCan.CancelacionQualitas(CotizacionID, ObjPol, ObjCobro.User)

            ObjPol.NoPoliza = ""
            ObjPol.TipoDocumento = Enums.TipoDocumento.Remesa
        End If

        Try
            Dim Lreq As XElement
            Dim Lresp As XElement
            Dim DocReq, DocResp As XDocument
            Dim msgP As String

            Lreq = ObjQ.CotizacionQualitas(ObjPol)
            Lreq.Save(Funciones._FileTar & "EmisionQualitasReq-" & ObjPol.Code & ".xml")
            Try
                Funciones.OnErrorX(Enums.Evento.EnviarCobro, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)

                STR_RESP = ObjE.obtenerNuevaEmision(Lreq.ToString)

                Funciones.OnErrorX(Enums.Evento.EnviarCobro, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)

                DocResp = XDocument.Parse(STR_RESP)
                DocResp.Save(Funciones._FileTar & "EmisionQualitasResp-" & ObjPol.Code & ".xml")

                Lresp = DocResp.Root.Elements("Movimiento").Elements("CodigoError").FirstOrDefault
                ' A missing CodigoError makes .Value throw, and the Catch puts that text in msgP,
                ' so a malformed reply stops the flow before the charge.
                msgP = Lresp.Value.ToString
            Catch ex As Exception : msgP = ex.Message : End Try

            If msgP <> "" Then
                msg = Funciones.OnErrorX(Enums.Evento.ErrorNegocio, Enums.TipoMensaje.Warning, Enums.Aseguradora.Qualitas, CotizacionID, msgP, "", False)
            Else
                Lresp = DocResp.Root.Elements("Movimiento").Elements("Recibos").Elements("PrimaTotal").FirstOrDefault
                ' The total premium is converted to Decimal, and text that is not a number throws
                ' to the outer Catch.
                Dim PrimaTotal As Decimal = Lresp.Value.ToString
                Lresp = DocResp.Root.Elements("Movimiento").FirstOrDefault
                ' NoCotizacion is the pre-policy number unless a policy number came back. In that
                ' case the full number becomes the pre-policy, and the policy number drops its
                ' first 2 and last 6 characters. Example: XX1234567YYYYYY (15 characters) gives
                ' 1234567YYYYYY, then 1234567. A number of fewer than 8 characters makes Right or
                ' Left throw, which the outer Catch handles.
                NoPrePoliza = Lresp.Attribute("NoCotizacion")
                NoPoliza = Lresp.Attribute("NoPoliza")
                If NoPoliza <> "" Then
                    NoPrePoliza = NoPoliza
                    NoPoliza = Right(NoPoliza, NoPoliza.Length - 2)
                    NoPoliza = Left(NoPoliza, NoPoliza.Length - 6)
                End If

            End If
            If msgP = "" Then
                ' The trimmed number is put on ObjPol before CobroOpl builds the charge request
                ' from ObjPol.
                ObjPol.NoPoliza = NoPoliza
                Lreq = ObjQ.CobroOpl(ObjCobro, ObjPol)
                Enmascara(Lreq, "number", "cvv-csc").Save(Funciones._FileTar & "CobroQualitasOplReq-" & ObjPol.Code & ".xml")


                Try
                    ' In this method the charge call is bracketed with the ErrorNegocio event,
                    ' while the issue call uses EnviarCobro.
                    Funciones.OnErrorX(Enums.Evento.ErrorNegocio, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)

                    STR_RESP = ObjF.oplCollection(Lreq.ToString)
                    Funciones.OnErrorX(Enums.Evento.ErrorNegocio, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)

                    DocResp = XDocument.Parse(STR_RESP)
                    DocResp.Save(Funciones._FileTar & "CobroQualitasOplResp-" & ObjPol.Code & ".xml")
                    Lresp = DocResp.Root.Elements("Collection").Elements("CodigoError").FirstOrDefault
                    msgP = Lresp.Value.ToString
                Catch ex As Exception : msgP = ex.Message : End Try

                If msgP <> "" Then
                    ' If oplCollection failed before a new reply was parsed, DocResp still holds
                    ' the issue reply. The Collection lookup is guarded, so NoPoliza keeps the
                    ' trimmed number when no Collection element exists.
                    Lresp = DocResp.Root.Elements("Collection").FirstOrDefault
                    If Lresp IsNot Nothing Then NoPoliza = Lresp.Attribute("NoPoliza")

                    ' The issue succeeded but the charge did not, so the policy is stored at
                    ' Inicio with both numbers, and msg carries the charge error.
                    Dim ObjP As New ObjPoliza
                    ObjP._Status = Enums.Estatus.Inicio
                    ObjP._NoPoliza = NoPoliza
                    ObjP._NoPrePoliza = NoPrePoliza
                    PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjP, "")
                    msg = Funciones.OnErrorX(Enums.Evento.ErrorNegocio, Enums.TipoMensaje.Warning, Enums.Aseguradora.Qualitas, CotizacionID, msgP, "", False)
                End If
            End If
        Catch ex As Exception : msg = Funciones.OnErrorX(Enums.Evento.ErrorNegocio, Enums.TipoMensaje.Error, Enums.Aseguradora.Qualitas, CotizacionID, ex.Message, "", False) : End Try


        ' Pagado with the trimmed policy number is stored only when neither the issue nor the
        ' charge returned an error code.
        If msg = "" Then
            Dim ObjP As New ObjPoliza
            ObjP._Status = Enums.Estatus.Pagado
            ObjP._NoPoliza = NoPoliza
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjP, msg)
        End If

        Dim ObjL As New ObjLog
        ObjL.No = CotizacionID
        ObjL._Aseguradora = ObjPol.AseguradoraID
        ObjL._Evento = Enums.Evento.EnviarCobro
        ObjL._Tipo = Enums.TipoMensaje.Info
        ObjL._Mensaje = msg
        PolizaAuto.Instancia.InsertaL(ObjL, "")


        Return msg
    End Function
    ''' <summary>
    ''' Runs the same issue-then-charge sequence as CobroQualitasOPL, with three differences. The
    ''' charge goes through the qOPLk client, and its request is sent from the saved file after
    ''' EliminarSaltosLinea. CDATA markers are stripped from the reply before parsing.
    ''' </summary>
    Public Function CobroQualitasOPLk(ByVal CotizacionID As String, ByVal ObjPol As VO.PolizaVO, ByVal ObjCobro As VO.CobroVO) As String
        If General.TLS12 Then System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12 '03/Junio/2020
        Dim ObjE As New qEmite.wsEmisionServiceSoapClient(CType(Funciones.Bindings(ObjPol.Config.Qualitas.EndPointCot, 300), System.ServiceModel.Channels.Binding), Funciones.EndPoint(ObjPol.Config.Qualitas.EndPointCot))
        Dim ObjF As New qOPLk.wsCollectionPortClient(CType(Funciones.Bindings(ObjPol.Config.Qualitas.EndPointOpl, 300), System.ServiceModel.Channels.Binding), Funciones.EndPoint(ObjPol.Config.Qualitas.EndPointOpl))
        Dim NoPoliza, msgE, msg, NoPrePoliza As String

        msg = ""
        NoPoliza = ""
        NoPrePoliza = ""
        Dim ObjQ As New ObjQtas

        If ObjPol.NoPoliza <> "" Then
            Dim objCan As New Cancelacionesx
            objCan.CancelacionQualitas(CotizacionID, ObjPol, ObjCobro.User)
            ObjPol.NoPoliza = ""
            ObjPol.TipoDocumento = Enums.TipoDocumento.Remesa
        End If

        Try
            Dim Lreq As XElement
            Dim Lresp As XElement
            Dim DocReq, DocResp As XDocument
            Dim msgP As String

            Lreq = ObjQ.CotizacionQualitas(ObjPol)
            Lreq.Save(Funciones._FileTar & "EmisionQualitasReq-" & ObjPol.Code & ".xml")
            Try
                ' Here the issue call is bracketed with ErrorNegocio and the charge call with
                ' EnviarCobro, the reverse of CobroQualitasOPL.
                Funciones.OnErrorX(Enums.Evento.ErrorNegocio, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                Dim str_response As String = ObjE.obtenerNuevaEmision(Lreq.ToString)
                Funciones.OnErrorX(Enums.Evento.ErrorNegocio, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
                DocResp = XDocument.Parse(str_response)
                DocResp.Save(Funciones._FileTar & "EmisionQualitasResp-" & ObjPol.Code & ".xml")
                Lresp = DocResp.Root.Elements("Movimiento").Elements("CodigoError").FirstOrDefault
                msgP = Lresp.Value.ToString
            Catch ex As Exception : msgP = ex.Message : End Try

            If msgP <> "" Then
                msg = Funciones.OnErrorX(Enums.Evento.ErrorNegocio, Enums.TipoMensaje.Warning, Enums.Aseguradora.Qualitas, CotizacionID, msgP, "", False)
            Else
                Lresp = DocResp.Root.Elements("Movimiento").Elements("Recibos").Elements("PrimaTotal").FirstOrDefault
                ' As in the other issue flow, a non-numeric total throws to the outer Catch, and
                ' the trimming below drops the same first 2 and last 6 characters.
                Dim PrimaTotal As Decimal = Lresp.Value.ToString
                Lresp = DocResp.Root.Elements("Movimiento").FirstOrDefault
                NoPrePoliza = Lresp.Attribute("NoCotizacion")
                NoPoliza = Lresp.Attribute("NoPoliza")
                If NoPoliza <> "" Then
                    NoPrePoliza = NoPoliza
                    NoPoliza = Right(NoPoliza, NoPoliza.Length - 2)
                    NoPoliza = Left(NoPoliza, NoPoliza.Length - 6)
                End If
            End If
            If msgP = "" Then
                ObjPol.NoPoliza = NoPoliza
                Lreq = ObjQ.CobroOpl(ObjCobro, ObjPol)
                Lreq.Save(Funciones._FileTar & "CobroQualitasOplkReq-" & ObjPol.Code & ".xml")
                ' The request is read back from the saved file, so the text sent below is that
                ' file's content passed through EliminarSaltosLinea.
                Lreq = XElement.Load(Funciones._FileTar & "CobroQualitasOplkReq-" & ObjPol.Code & ".xml")
                Try
                    Funciones.OnErrorX(Enums.Evento.EnviarCobro, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                    Dim str_response As String = ObjF.oplCollection(Funciones.EliminarSaltosLinea(Lreq.ToString, " "))
                    Funciones.OnErrorX(Enums.Evento.EnviarCobro, Enums.TipoMensaje.Inicio, Enums.Aseguradora.Qualitas, CotizacionID, "Fin", "", True)

                    ' Removing the CDATA markers turns escaped inner XML into real elements, so
                    ' Collection/CodigoError can be found. Example:
                    ' <r><![CDATA[<Collection/>]]></r> becomes <r><Collection/></r>.
                    str_response = str_response.Replace("<![CDATA[", "").Replace("]]>", "")

                    DocResp = XDocument.Parse(str_response)
                    DocResp.Save(Funciones._FileTar & "CobroQualitasOplkResp-" & ObjPol.Code & ".xml")

                    Lresp = DocResp.Root.Elements("Collection").Elements("CodigoError").FirstOrDefault
                    msgP = Lresp.Value.ToString
                Catch ex As Exception : msgP = ex.Message : End Try

                ' A charge failure after a successful issue keeps status Inicio with both numbers,
                ' as in the other issue flow.
                If msgP <> "" Then
                    Lresp = DocResp.Root.Elements("Collection").FirstOrDefault
                    If Lresp IsNot Nothing Then NoPoliza = Lresp.Attribute("NoPoliza")

                    Dim ObjP As New ObjPoliza
                    ObjP._Status = Enums.Estatus.Inicio
                    ObjP._NoPoliza = NoPoliza
                    ObjP._NoPrePoliza = NoPrePoliza
                    PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjP, "")
                    msg = Funciones.OnErrorX(Enums.Evento.ErrorNegocio, Enums.TipoMensaje.Warning, Enums.Aseguradora.Qualitas, CotizacionID, msgP, "", False)
                End If
            End If
        Catch ex As Exception : msg = Funciones.OnErrorX(Enums.Evento.ErrorNegocio, Enums.TipoMensaje.Error, Enums.Aseguradora.Qualitas, CotizacionID, ex.Message, "", False) : End Try

        If msg = "" Then
            Dim ObjP As New ObjPoliza
            ObjP._Status = Enums.Estatus.Pagado
            ObjP._NoPoliza = NoPoliza
            PolizaAuto.Instancia.ActualizaE(CotizacionID, ObjP, msg)
        End If

        ' The log entry is written whatever the outcome, with an empty message on success.
        Dim ObjL As New ObjLog
        ObjL.No = CotizacionID
        ObjL._Aseguradora = ObjPol.AseguradoraID
        ObjL._Evento = Enums.Evento.EnviarCobro
        ObjL._Tipo = Enums.TipoMensaje.Info
        ObjL._Mensaje = msg
        PolizaAuto.Instancia.InsertaL(ObjL, "")

        Return msg
    End Function

#End Region
End Class
