' Cancels an issued auto policy with one of two insurers and records the outcome. For Qualitas, a
' cancellation request goes to the collection service first, and the policy is then requoted as a
' pre-issuance so the new pre-policy number can be stored. For GNP, a single cancellation call is
' made, and the returned policy state decides whether the record becomes cancelled. Each step
' saves its request and response XML under _FileTar, named with ObjPol.Code. Both functions return
' an empty string on success or the message built by OnErrorX, and they log that result either
' way.
Imports Axa.Emision
Imports Gnp.Emision
Imports garnerex.VO
Imports garnerex.VO.Enums

Public Class Cancelacionesx
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Returns "" when both the cancellation and the requote succeed, and otherwise returns the
    ''' message from OnErrorX. A refused cancellation stops before the requote. A requote failure
    ''' leaves the cancellation sent but the stored record unchanged.
    ''' </summary>
    Public Function CancelacionQualitas(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO, ByVal User As String) As String

        ' Both clients are created before the Try, so the Finally block can close them on every
        ' path through it.
        Dim Instanciaqt As New qEmite.wsEmisionServiceSoapClient(Bindings(ObjPol.Config.Qualitas.EndPointCot, 300), EndPoint(ObjPol.Config.Qualitas.EndPointCot))

        Dim ErrorMsg As String = ""
        Dim NoPrePoliza As String = ""
        Dim NoPoliza As String = ""

        Dim InstacianOplq As New qOpl.wsCollectionPortClient(Bindings(ObjPol.Config.Qualitas.EndPointOpl, 300), EndPoint(ObjPol.Config.Qualitas.EndPointOpl))

        Dim Response As String

        Try
            Dim ObjQtasA1 As New ObjQtas()
            Dim ParamPeticion As XElement = ObjQtasA1.CobroCanOpl(User, ObjPol)
            ParamPeticion.Save(_FileTar + "CanQualitasOplReq-" & ObjPol.Code & ".xml")
            Try
                ' The Inicio and Fin events, passed True, bracket the service call, and their
                ' return value is discarded. The error calls below are different: their result
                ' becomes ErrorMsg.
                OnErrorX(Evento.Cancelacion, TipoMensaje.Peticion, Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                Dim Response2 As String = InstacianOplq.oplCancelation(ParamPeticion.ToString())
                OnErrorX(Evento.Cancelacion, TipoMensaje.Peticion, Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
                Dim Doc As XDocument = XDocument.Parse(Response2)
                Doc.Save(_FileTar & "CanQualitasOplResp-" & ObjPol.Code & ".xml")
                ' A refused cancellation ends here with its CodigoError, before the pre-policy is quoted.
                If Doc.Root.<Cancelation>.<CodigoError>.Value <> "" Then Throw New Exception(Doc.Root.<Cancelation>.<CodigoError>.Value)
            Catch ex As Exception
                ' Rethrowing sends the refusal to the outer Catch, so it is reported as
                ' PolizaExcepcion rather than PeticionConError.
                Throw
            End Try
            ' The caller's PolizaVO is changed in place before the quote request is built from it.
            ' Its policy number becomes the pre-policy number, and its document type becomes
            ' pre-issuance.
            ObjPol.NoPoliza = ObjPol.NoPrePoliza
            ObjPol.TipoDocumento = TipoDocumento.PreEmision
            Dim ParamPeticionE As XElement = ObjQtasA1.CotizacionQualitas(ObjPol)
            ParamPeticionE.Save(_FileTar + "CanQualitasReq-" & ObjPol.Code & ".xml")
            Dim doc3 As XDocument
            Dim Error_ As String
            Dim ChildE As XElement
            Try
                OnErrorX(Evento.Cancelacion, TipoMensaje.Peticion, Aseguradora.Qualitas, CotizacionID, "Inicio", "", True)
                Response = Instanciaqt.obtenerNuevaEmision(ParamPeticionE.ToString())
                OnErrorX(Evento.Cancelacion, TipoMensaje.Peticion, Aseguradora.Qualitas, CotizacionID, "Fin", "", True)
                doc3 = XDocument.Parse(Response)
                doc3.Save(_FileTar + "CanQualitasResp-" & ObjPol.Code & ".xml")
                Dim ErrorChld As XElement
                ' The Catch turns any failure in the call, the parse or this lookup into Error_,
                ' including a missing Movimiento or CodigoError element. A non-empty Error_
                ' therefore covers both errors reported by the service and local ones.
                ErrorChld = doc3.Root.Elements("Movimiento").Elements("CodigoError").FirstOrDefault()
                Error_ = ErrorChld.Value.ToString()
            Catch ex As Exception
                Error_ = ex.Message
            End Try

            If Error_ <> "" Then
                ErrorMsg = OnErrorX(Evento.Cancelacion, TipoMensaje.PeticionConError, Aseguradora.Qualitas, CotizacionID, Error_, "", False)
            Else
                ' Reached only when CodigoError was empty. The NoPoliza attribute of the first
                ' Movimiento, converted to String, becomes the new pre-policy number.
                ChildE = (doc3.Root.Elements("Movimiento")).FirstOrDefault()
                NoPrePoliza = ChildE.Attribute("NoPoliza")
            End If
        Catch ex As Exception
            ErrorMsg = OnErrorX(Evento.Cancelacion, TipoMensaje.PolizaExcepcion, Aseguradora.Qualitas, CotizacionID, ex.Message, "", False)
        Finally
            CierraCliente(Instanciaqt)
            CierraCliente(InstacianOplq)
        End Try

        ' Only a run without errors updates the stored record. It is set to PreEmitida with an
        ' empty policy number and the pre-policy number just received.
        If ErrorMsg = "" Then
            Dim Emision As New ObjPoliza
            Emision._Status = Estatus.PreEmitida
            Emision._NoPoliza = ""
            Emision._NoPrePoliza = NoPrePoliza
            PolizaAuto.Instancia.ActualizaE(CotizacionID, Emision, ErrorMsg)
        End If

        ' The log entry is written on success and failure alike, and an empty message marks
        ' success.
        Dim Log As New ObjLog
        Log.No = CotizacionID
        Log._Aseguradora = ObjPol.AseguradoraID
        Log._Evento = Evento.Cancelacion
        Log._Tipo = TipoMensaje.Informacion
        Log._Mensaje = ErrorMsg
        PolizaAuto.Instancia.InsertaL(Log, "")
        Return ErrorMsg

    End Function

    ''' <summary>
    ''' str starts empty, is passed into GetCancelar and ActualizaE, and is what the function
    ''' returns. An empty result means GNP reported state C and the record was marked cancelled.
    ''' </summary>
    Public Function CancelacionGnpPref(ByVal CotizacionID As String, ByVal ObjPol As PolizaVO) As String


        Dim str As String = ""
        Dim Response As String = ""
        Dim vgEstado As String = ""
        Dim strError As String = ""

        Try
            Dim Prf As New ObjGnpPref()
            Dim Req As XElement = Prf.CancelacionPrefGnp(ObjPol)
            Req.Save(_FileTar + "CancelacionGnpReq-" + ObjPol.Code + ".xml")
            Dim Err As String
            Dim doc As XDocument
            Try
                OnErrorX(Evento.Cancelacion, TipoMensaje.Peticion, Aseguradora.Gnp, CotizacionID, "Inicio", "", True)
                Response = Gnp.Cotizador.Instancia().GetCancelar(CotizacionID, Req.ToString, str)
                OnErrorX(Evento.Cancelacion, TipoMensaje.Peticion, Aseguradora.Gnp, CotizacionID, "Fin", "", True)
                doc = XDocument.Parse(Response)
                doc.Save(_FileTar + "CancelacionGnpResp-" + ObjPol.Code + ".xml")
            Catch ex As Exception
                Err = ex.Message
            End Try

            ' Err is never assigned when the call succeeds. Visual Basic compares a Nothing string
            ' as equal to "", so this test is False and the Else branch runs.
            If Err <> "" Then
                str = OnErrorX(Evento.Cancelacion, TipoMensaje.PeticionConError, Aseguradora.Gnp, CotizacionID, Err, "", False)
            Else
                ' If the response has no ESTADO_POLIZA element, Child is Nothing. The exception
                ' that follows is caught by the outer Catch and reported as PolizaExcepcion.
                Dim Child As XElement = doc.Root.Elements("ESTADO_POLIZA").FirstOrDefault()
                vgEstado = Child.Value.ToString()

                ' Only state "C" marks the record as cancelled. Any other state leaves the record
                ' unchanged and is reported as an error.
                If vgEstado = "C" Then
                    Dim Emision As New ObjPoliza
                    Emision._Status = Estatus.Cancelada
                    PolizaAuto.Instancia.ActualizaE(CotizacionID, Emision, str)
                Else
                    str = OnErrorX(Evento.Cancelacion, TipoMensaje.PeticionConError, Aseguradora.Gnp, CotizacionID, "La poliza no fue cancelada, ESTADO_POLIZA: " & vgEstado, "", False)
                End If
            End If
        Catch ex As Exception
            str = OnErrorX(Evento.Cancelacion, TipoMensaje.PolizaExcepcion, Aseguradora.Gnp, CotizacionID, ex.Message, "", False)
        End Try


        Dim Log As New ObjLog
        Log.No = CotizacionID
        Log._Aseguradora = ObjPol.AseguradoraID
        Log._Evento = Evento.Cancelacion
        Log._Tipo = TipoMensaje.Informacion
        Log._Mensaje = str
        ' strError stays empty here and is used only as this argument to InsertaL.
        PolizaAuto.Instancia.InsertaL(Log, strError)
        Return str

    End Function
End Class
