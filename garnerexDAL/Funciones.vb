' Entry points that carry a quote through quoting, issuing, charging, printing, registering and
' cancelling. Most functions load the PolizaVO for the quote with PolizaDAO and call
' EL.General.xCoberturas with its plan before consulting the EL.General version flags. They then
' pick the EL method for the insurer in AseguradoraID and pass its text back as the result.
' Continuar chains Emitiendo and then Cobrando, each running only while the message is still
' empty; when the Emitir setting is "x", it instead stamps the policy directly in the database and
' generates receipts. Cotizando requests a quote from each of fifteen insurers, either in turn or
' on one thread per insurer.
Imports garnerex.VO, garnerex.VO.my
Imports System.Configuration
Imports System.Threading

Public Module Funciones
    Private QTA As Thread
#Region "AutosExpedibles"
    ''' <summary>
    ''' Delegates to AutoExpedible, which returns either the service message or the exception text.
    ''' </summary>
    Public Function EmitirAE(CotizacionID As String, Json As EL.ObjAfirme.Expedible) As String
        Return AutoExpedible(CotizacionID, Json)
    End Function
#End Region
#Region "Continua funcion principal"
    ''' <summary>
    ''' Returns the URL to send the user to next and reports errors through Msg. On the normal path
    ''' the caller's Msg is also an input, since a non-empty value skips both issuing and charging.
    ''' </summary>
    Public Function Continuar(NoCotizacion As String, ByRef Msg As String, UrlOK As String, Optional Cobertura As garnerex.VO.Coberturas = Nothing) As String
        ' Drops any query string, so "pago.aspx?x=1" becomes "pago.aspx" before the Cotizacion
        ' parameter is appended.
        If UrlOK.IndexOf("?") <> -1 Then UrlOK = Left(UrlOK, UrlOK.IndexOf("?"))
        Continuar = ""
        ' With the Emitir setting "x", no insurer service is called; the policy is marked issued
        ' in the Poliza table instead.
        If ConfigurationManager.AppSettings("Emitir") = "x" Then
            ' Single quotes are doubled so the quote number fits inside the SQL string literal.
            ' With no matching row the insurer ID stays 0.
            Dim DtP = EL.Generico.Instancia().Selecciona("SELECT AseguradoraID FROM Poliza WHERE (NoCotizacion = '" & NoCotizacion.Replace("'", "''") & "')", "AdmonConnectionString", False)
            Dim Asegurdoraid = 0
            If DtP.Rows.Count <> 0 Then
                Asegurdoraid = DtP.Rows(0)("AseguradoraID").ToString()
            End If


            ' Used only as the PDF file name, the one Registro.EnvioPoliza attaches. For example,
            ' insurer 7 and "COT123" give "P007" followed by the stored "P123" zero-padded to 20
            ' characters.
            Dim NoPoliza = "P" & Asegurdoraid.ToString.PadLeft(3, "0") & NoCotizacion.Replace("COT", "P").PadLeft(20, "0")

            ' "COT123" becomes "P123", stored with status 1 on the row with the same NoCotizacion.
            Dim NewPoliza = NoCotizacion.Replace("COT", "P")
            EL.Generico.Instancia().Actualiza("Update Poliza Set NoPoliza = '" & NewPoliza.Replace("'", "''") & "', status = 1 " & _
                                            "WHere NoCotizacion = '" & NoCotizacion.Replace("'", "''") & "' ", "AdmonConnectionString", False)
            ' A receipt failure returns "" with the text in Msg, skipping the download and redirect.
            Try
                ' Receipts are generated after the row is updated, so a failure here leaves the
                ' Poliza row already changed.
                If Not EL.Funciones.GeneraRecibos(NoCotizacion, Asegurdoraid, "", "", "") Then
                    Msg = "No se pudieron generar los recibos."
                    Return ""
                End If
            Catch ex As Exception
                Msg = ex.Message
                Return ""
            End Try
            ' The local destination is the incoming Msg text followed by NoPoliza, with no
            ' extension added.
            Dim WebClient As New System.Net.WebClient()
            WebClient.DownloadFile("https://www.polizas.example/EmisionesAseguradoras/PolizasTmp/" & NoPoliza & ".PDF",
                                   Msg & NoPoliza)
            ' The page name pago_req is swapped for finalizar, so "pago_req.aspx" comes back as
            ' "finalizar.aspx?Cotizacion=COT123".
            Return UrlOK.Replace("pago_req", "finalizar") & "?Cotizacion=" & NoCotizacion
        Else

            Try
                ' Charging runs only when issuing returned an empty message; an insurer error
                ' stops the chain and stays in Msg.
                If Msg = "" Then Msg = Emitiendo(NoCotizacion, Cobertura)
                If Msg = "" Then Msg = Cobrando(NoCotizacion, UrlOK)
                ' Removes a fixed schema-validation prefix from web service errors so only the
                ' element detail remains.
                Msg = Msg.Replace("http://XXXXXX/ZurichWS/WSEmisionPolizaAutos/service: cvc-simple-type 1: element {http://webservices.zurich.com.mx/}", "")
                ' A result starting with "htt" is a URL rather than an error, so it is returned as
                ' the destination and Msg is cleared.
                If Left(Msg, 3) = "htt" Then
                    Dim tmp = Msg
                    Msg = ""
                    Return tmp
                End If
            Catch ex As Exception
                Msg = ex.Message
                Return ""
            End Try
            ' This line is also reached with an error in Msg, so callers must check Msg before
            ' following the returned URL.
            Return UrlOK & "?Cotizacion=" & NoCotizacion
        End If
    End Function
#End Region
#Region "REGISTROS ENVIO DE MAIL"
    ''' <summary>
    ''' Always returns an empty string; the cancellation result or the exception text comes back in
    ''' Msg.
    ''' </summary>
    Public Function Cancelar(NoCotizacion As String, ByRef Msg As String) As String
        Try
            Msg = Cancelando(NoCotizacion)
        Catch ex As Exception
            Msg = ex.Message
            Return ""
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Returns the User it was given; the text from RegistroCaso is not passed back.
    ''' </summary>
    Public Function RegistrandoCaso(User As String, Tipo As String, Descripcion As String, Anexo As String, Cont As String) As String
        Dim Msg = ""
        Dim oClass As New EL.Registro
        Msg = oClass.RegistroCaso(User, Tipo, Descripcion, Anexo, Cont)
        Return User

    End Function
    ''' <summary>
    ''' Works like RegistrandoCaso, but for RegistroOT.
    ''' </summary>
    Public Function RegistrandoOT(User As String, Tipo As String, Comentarios As String, Nombre As String, Anexo As String, Cont As String) As String
        Dim Msg = ""
        Dim oClass As New EL.Registro
        Msg = oClass.RegistroOT(User, Tipo, Comentarios, Nombre, Anexo, Cont)
        Return User

    End Function
    ''' <summary>
    ''' Loads the record as a Cotizacion document and returns its User. Any load message is
    ''' overwritten by the RegistroCotizacion result and is not returned.
    ''' </summary>
    Public Function RegistrandoCot(CotizacionID As String) As String
        Dim Msg = ""
        Dim Obj As New PolizaVO
        PolizaDAO.Instancia.Selecciona(CotizacionID, Enums.TipoDocumento.Cotizacion, Obj, Msg)
        Dim oClass As New EL.Registro

        Msg = oClass.RegistroCotizacion(CotizacionID, Obj)
        Return Obj.User
    End Function

    ''' <summary>
    ''' Uses the same load as RegistrandoCot, followed by RegistroPoliza instead.
    ''' </summary>
    Public Function Registrando(CotizacionID As String) As String
        Dim Msg = ""
        Dim Obj As New PolizaVO
        PolizaDAO.Instancia.Selecciona(CotizacionID, Enums.TipoDocumento.Cotizacion, Obj, Msg)
        Dim oClass As New EL.Registro

        Msg = oClass.RegistroPoliza(CotizacionID, Obj)
        Return Obj.User
    End Function

    ''' <summary>
    ''' Returns the print method's text, or the load message when no case assigns Msg.
    ''' </summary>
    Public Function Imprimiendo(CotizacionID As String) As String
        Dim Msg = ""
        Dim Obj As New PolizaVO
        PolizaDAO.Instancia.Selecciona(CotizacionID, Enums.TipoDocumento.Cotizacion, Obj, Msg)
        EL.General.xCoberturas(Obj.TipoPlan)
        Dim oClass As New EL.Impresiones

        ' ID 51 is tested before the named insurers and is printed with ImprimeGnp.
        Select Case Obj.AseguradoraID
            Case 51
                oClass.ImprimeGnp(CotizacionID, Obj)
            Case Enums.Aseguradora.Qualitas
                Msg = oClass.ImprimeQualitas(CotizacionID, Obj)
            Case Enums.Aseguradora.Aba
                Msg = (oClass.ImprimeAba(CotizacionID, Obj))
            Case Enums.Aseguradora.Gnp
                ' General.Gnpv 2 uses the preferred-line print, 1 and 3 share ImprimeGnp, and any
                ' other value prints nothing.
                Select Case EL.General.Gnpv
                    Case 1
                        Msg = oClass.ImprimeGnp(CotizacionID, Obj)
                    Case 2
                        Msg = oClass.ImprimeGnpPref(CotizacionID, Obj)
                    Case 3
                        Msg = oClass.ImprimeGnp(CotizacionID, Obj)
                End Select
            Case Enums.Aseguradora.Zurich
                Msg = oClass.ImprimeZurich(CotizacionID, Obj)
            Case Enums.Aseguradora.Axa
                ' Only Axav 1 uses ImprimeAxa; every other value falls to ImprimeAxaInd.
                If EL.General.Axav = 1 Then
                    Msg = oClass.ImprimeAxa(CotizacionID, Obj)
                Else
                    Msg = oClass.ImprimeAxaInd(CotizacionID, Obj)
                End If
            Case Enums.Aseguradora.Atlas
                Msg = oClass.ImprimeAtlas(CotizacionID, Obj)
            Case Enums.Aseguradora.GralDeSeguros
                Msg = oClass.ImprimeGralSeguro(CotizacionID, Obj)
            Case Enums.Aseguradora.Hdi
                Msg = oClass.ImprimeHdi(CotizacionID, Obj)
            Case Enums.Aseguradora.Mapfre
                Msg = oClass.ImprimeMapfre(CotizacionID, Obj)
            Case Enums.Aseguradora.Ana
                Msg = oClass.ImprimeAna(CotizacionID, Obj)
            Case Enums.Aseguradora.QualitasEsp
                Msg = (oClass.ImprimeQualitasEsp(CotizacionID, Obj))
            Case Enums.Aseguradora.AxaEsp
                Msg = (oClass.ImprimeAxaEsp(CotizacionID, Obj))
            Case Enums.Aseguradora.Afirme
                Msg = (oClass.ImprimeAfirme(CotizacionID, Obj))
            Case Enums.Aseguradora.Banorte
                Msg = (oClass.ImprimeBanorte(CotizacionID, Obj))
            Case Enums.Aseguradora.Latino
                ' This printer takes the policy number and an empty third argument instead of the
                ' PolizaVO.
                Msg = oClass.ImprimeLatino(CotizacionID, Obj.NoPoliza, "")
        End Select

        Return Msg
    End Function
#End Region
#Region "FLUJO WEB20"
    ''' <summary>
    ''' Returns "" when nothing is charged, the already-charged notice, or the charge method's text.
    ''' </summary>
    Public Function Cobrando(CotizacionID As String, Url As String) As String
        Dim Msg = ""
        Dim Obj As New PolizaVO
        ' Load errors are discarded, since a literal is passed in place of the message.
        PolizaDAO.Instancia.Selecciona(CotizacionID, Enums.TipoDocumento.Poliza, Obj, "")
        ' Status 2 stops a second charge of the same policy.
        If Obj.Status = 2 Then Return "La Poliza ya se encuentra Cobrada."
        ' The Contado payment mode returns "" without charging.
        If Obj.ModoPago = Enums.ModoPago.Contado Then Return Msg
        Dim cClass As New VO.CobroVO
        ' Fills cClass with the stored card data. If that fails, its error text stays in Msg
        ' unless a case below overwrites it.
        CobroDAO.Instancia.Selecciona(CotizacionID, cClass, Msg, Obj)
        EL.General.xCoberturas(Obj.TipoPlan)
        Dim oClass As New EL.Cobros

        Select Case Obj.AseguradoraID
            Case Enums.Aseguradora.Gnp
                Select Case EL.General.Gnpv
                    Case 1
                        Msg = oClass.CobroGnp(CotizacionID, Obj, Url)
                    Case 2
                        Msg = oClass.CobroGnpPref(CotizacionID, Obj, Url)
                End Select
            Case Enums.Aseguradora.Qualitas
                ' Opl 1 and 2 charge through the OPL methods, and any other value charges with
                ' CobroQualitas. Emitiendo issues nothing for non-Contado policies with Opl 1 or
                ' 2, so within Continuar this step is the only insurer call for them.
                If (Obj.Config.Qualitas.Opl = 1) Then
                    Msg = oClass.CobroQualitasOPL(CotizacionID, Obj, cClass)
                ElseIf (Obj.Config.Qualitas.Opl = 2) Then
                    Msg = oClass.CobroQualitasOPLk(CotizacionID, Obj, cClass)
                Else
                    Msg = oClass.CobroQualitas(CotizacionID, cClass, Obj)
                End If

            Case Enums.Aseguradora.Mapfre
                Msg = oClass.CobroMapfre(CotizacionID, cClass, Obj)
            Case Enums.Aseguradora.Aba
                Msg = oClass.CobroAba(CotizacionID, Obj, Url)
            ' Insurers without a case here, Hdi included, return whatever Msg the card lookup
            ' left.
            Case Enums.Aseguradora.Hdi

        End Select

        Return Msg
    End Function
    ''' <summary>
    ''' Returns "" without calling any service once the policy already has a number; "." and "" both
    ''' count as not yet issued.
    ''' </summary>
    Public Function Emitiendo(CotizacionID As String, _Cobertura As VO.Coberturas) As String
        Dim Msg As String = ""
        Dim Obj As New VO.PolizaVO
        PolizaDAO.Instancia.Selecciona(CotizacionID, Enums.TipoDocumento.Poliza, Obj, Msg)
        If Obj.NoPoliza <> "." AndAlso Obj.NoPoliza <> "" Then Return ""

        EL.General.xCoberturas(Obj.TipoPlan)

        ' A caller-supplied coverage set replaces the one loaded with the policy.
        If Not IsNothing(_Cobertura) Then
            Obj.Coberturas = New VO.Coberturas
            Obj.Coberturas = _Cobertura
        End If

        Dim Oclass As New EL.Emisiones

        Select Case Obj.AseguradoraID
            ' ID 51 is tested first and issued with EmiteGnpO.
            Case 51
                Msg = Oclass.EmiteGnpO(CotizacionID, Obj)
            Case Enums.Aseguradora.Qualitas
                Dim Opl As Integer = Obj.Config.Qualitas.Opl
                ' For example, Opl 1 with Contado becomes 0 and issues here. Opl 1 with any other
                ' mode issues nothing and leaves Msg empty, so Continuar moves on to Cobrando.
                If Obj.ModoPago = Enums.ModoPago.Contado Then Opl = 0
                If Opl = 0 Then
                    Msg = Oclass.EmiteQualitas(CotizacionID, Obj)
                End If
            Case Enums.Aseguradora.QualitasEsp
                Msg = Oclass.EmiteQualitasEsp(CotizacionID, Obj)
            Case Enums.Aseguradora.Aba
                Msg = Oclass.EmiteAba(CotizacionID, Obj)
            Case Enums.Aseguradora.Gnp
                Select Case EL.General.Gnpv
                    Case 1
                        ' With Gnpv 1, a Contado policy is issued outright; any other mode is
                        ' marked PreEmision and pre-issued.
                        If Obj.ModoPago = Enums.ModoPago.Contado Then
                            Msg = Oclass.EmiteGnp(CotizacionID, Obj)
                        Else
                            Obj.TipoDocumento = Enums.TipoDocumento.PreEmision
                            Msg = Oclass.PreEmiteGnp(CotizacionID, Obj)
                        End If

                    Case 2
                        ' Gnpv 2 uses one method for both modes and signals non-Contado policies
                        ' through the PreEmision document type.
                        If Obj.ModoPago <> Enums.ModoPago.Contado Then Obj.TipoDocumento = Enums.TipoDocumento.PreEmision
                        Msg = Oclass.EmiteGnpPref(CotizacionID, Obj)
                    Case 3
                        Msg = Oclass.EmiteGnpO(CotizacionID, Obj)
                End Select
            Case Enums.Aseguradora.Zurich
                Msg = Oclass.EmiteZurich(CotizacionID, Obj)
            Case Enums.Aseguradora.Axa
                If EL.General.Axav = 1 Then
                    Msg = Oclass.EmiteAxa(CotizacionID, Obj)
                Else
                    Msg = Oclass.EmiteAxaInd(CotizacionID, Obj)
                End If
            Case Enums.Aseguradora.AxaEsp
                Msg = Oclass.EmiteAxaEsp(CotizacionID, Obj)
            Case Enums.Aseguradora.Atlas
                If EL.General.Atlv = 1 Then
                    Msg = Oclass.EmiteAtlas(CotizacionID, Obj)
                Else
                    Msg = Oclass.EmiteAtlasFlo(CotizacionID, Obj)
                End If

            Case Enums.Aseguradora.GralDeSeguros
                Msg = Oclass.EmiteGralSeguros(CotizacionID, Obj)

            Case Enums.Aseguradora.Hdi
                ' Hdiv 3 selects EmiteHdiEsp; all other values use EmiteHdi.
                If EL.general.Hdiv = 3 Then
                    Msg = Oclass.EmiteHdiEsp(CotizacionID, Obj)
                Else
                    Msg = Oclass.EmiteHdi(CotizacionID, Obj)
                End If
            Case Enums.Aseguradora.Mapfre
                Msg = Oclass.EmiteMapfre(CotizacionID, Obj)
            Case Enums.Aseguradora.Ana
                Msg = Oclass.EmiteAna(CotizacionID, Obj)
            Case Enums.Aseguradora.Afirme
                Msg = Oclass.EmiteAfirme(CotizacionID, Obj)
            Case Enums.Aseguradora.Latino
                ' SumaAsegurada 5 selects EmiteLatinoTax.
                If Obj.SumaAsegurada = 5 Then
                    Msg = Oclass.EmiteLatinoTax(CotizacionID, Obj)
                Else
                    Msg = Oclass.EmiteLatino(CotizacionID, Obj)
                End If
            Case Enums.Aseguradora.Banorte
                Msg = Oclass.EmiteBanorte(CotizacionID, Obj)

        End Select

        Return Msg
    End Function
#End Region
#Region "AutosExpedibles"
    ''' <summary>
    ''' Converts the service's catalogue entries into VO.CveAmisVO items with ID and Cve as strings,
    ''' in the order returned.
    ''' </summary>
    Public Function ObteniendoCveAmis(VersionID As Long, EndPoints As String) As List(Of VO.CveAmisVO)
        Dim Cve As New EL.Registro
        ' The 17-slot array is replaced by the service result, so the list length follows the
        ' result; a Nothing result throws at Length.
        Dim Coveachicks(16) As EL.wsAutosCat.CveAmisVO
        Coveachicks = Cve.ObteniendoCve(VersionID, EndPoints)
        Dim Lista As New List(Of VO.CveAmisVO)
        For x = 0 To Coveachicks.Length() - 1
            Dim xobj As VO.CveAmisVO
            xobj = New VO.CveAmisVO
            xobj.ID = Convert.ToString(Coveachicks(x).ID)
            xobj.Cve = Convert.ToString(Coveachicks(x).Cve)
            Lista.Add(xobj)
        Next
        Return Lista
    End Function

    ''' <summary>
    ''' Returns the result's mensaje, or the exception text prefixed with "mSG: ", so callers get
    ''' text either way.
    ''' </summary>
    Public Function AutoExpedible(CotizacionID As String, Json As EL.ObjAfirme.Expedible) As String
        Dim Msg As String = ""
        Dim Obj As New VO.PolizaVO
        PolizaDAO.Instancia.Selecciona(CotizacionID, Enums.TipoDocumento.Poliza, Obj, Msg)
        Dim Oclass As New EL.Emisiones
        Dim Resultado As EL.ObjAfirme.Result
        Try
            Resultado = Oclass.EmiteAfirmeAE(Obj, Json)
        Catch ex As Exception
            Return "mSG: " & ex.Message
        End Try
        Return Resultado.mensaje
    End Function
#End Region
    ''' <summary>
    ''' Loads the record as PreEmision and applies the chosen plan, payment form and sum insured. It
    ''' requests quotes only when the load left Msg empty and returns that Msg, so "" means the
    ''' requests were started.
    ''' </summary>
    Public Function Cotizando(CotizacionID As String, _TpoPlan As VO.Enums.TipoPlan, _FormaPago As VO.Enums.FormaPago, _SumaAsegurada As VO.Enums.SumaAsegurada, Optional _Cobertura As VO.Coberturas = Nothing) As String
        Dim x As New VO.PolizaVO()
        Dim Msg = ""
        PolizaDAO.Instancia.Selecciona(CotizacionID, Enums.TipoDocumento.PreEmision, x, Msg)
        If Msg = "" Then
            x.TipoPlan = _TpoPlan
            x.FormaPago = _FormaPago
            x.SumaAsegurada = _SumaAsegurada
            EL.General.xCoberturas(_TpoPlan)

            ' Caller-supplied coverages replace the loaded ones before any insurer sees x.
            If Not IsNothing(_Cobertura) Then
                x.Coberturas = New VO.Coberturas
                x.Coberturas = _Cobertura
            End If

            Dim dp As New EL.FuncEL()
            ' With TimeSleep 0 the fifteen quotes run in turn on this thread, so the function
            ' returns after all have finished.
            If EL.general.TimeSleep = 0 Then
                dp.GenerarCotizacion(Enums.Aseguradora.Qualitas, x)
                dp.GenerarCotizacion(Enums.Aseguradora.Gnp, x)
                dp.GenerarCotizacion(Enums.Aseguradora.Aba, x)
                dp.GenerarCotizacion(Enums.Aseguradora.Zurich, x)
                dp.GenerarCotizacion(Enums.Aseguradora.Axa, x)
                dp.GenerarCotizacion(Enums.Aseguradora.Atlas, x)
                dp.GenerarCotizacion(Enums.Aseguradora.GralDeSeguros, x)
                dp.GenerarCotizacion(Enums.Aseguradora.Ana, x)
                dp.GenerarCotizacion(Enums.Aseguradora.Hdi, x)
                dp.GenerarCotizacion(Enums.Aseguradora.Mapfre, x)
                dp.GenerarCotizacion(Enums.Aseguradora.Afirme, x)
                dp.GenerarCotizacion(Enums.Aseguradora.Latino, x)
                dp.GenerarCotizacion(Enums.Aseguradora.Banorte, x)
                dp.GenerarCotizacion(Enums.Aseguradora.AxaEsp, x)
                dp.GenerarCotizacion(Enums.Aseguradora.QualitasEsp, x)
            Else
                ' Otherwise one thread per insurer is started and none is joined. The function
                ' returns while quotes are still running, and every thread works on the same x and
                ' dp.
                Dim ThreadQT As New Thread(Sub() dp.GenerarCotizacion(Enums.Aseguradora.Qualitas, x))
                ThreadQT.Start()
                Dim ThreadGNP As New Thread(Sub() dp.GenerarCotizacion(Enums.Aseguradora.Gnp, x))
                ThreadGNP.Start()
                Dim ThreadATL As New Thread(Sub() dp.GenerarCotizacion(Enums.Aseguradora.Aba, x))
                ThreadATL.Start()
                Dim ThreadZRH As New Thread(Sub() dp.GenerarCotizacion(Enums.Aseguradora.Zurich, x))
                ThreadZRH.Start()
                Dim ThreadAXA As New Thread(Sub() dp.GenerarCotizacion(Enums.Aseguradora.Axa, x))
                ThreadAXA.Start()
                Dim ThreadEL As New Thread(Sub() dp.GenerarCotizacion(Enums.Aseguradora.Atlas, x))
                ThreadEL.Start()
                Dim ThreadANA As New Thread(Sub() dp.GenerarCotizacion(Enums.Aseguradora.GralDeSeguros, x))
                ThreadANA.Start()
                Dim ThreadHDI As New Thread(Sub() dp.GenerarCotizacion(Enums.Aseguradora.Ana, x))
                ThreadHDI.Start()
                Dim ThreadMAP As New Thread(Sub() dp.GenerarCotizacion(Enums.Aseguradora.Hdi, x))
                ThreadMAP.Start()
                Dim ThreadABA As New Thread(Sub() dp.GenerarCotizacion(Enums.Aseguradora.Mapfre, x))
                ThreadABA.Start()
                Dim ThreadGRA As New Thread(Sub() dp.GenerarCotizacion(Enums.Aseguradora.Afirme, x))
                ThreadGRA.Start()
                Dim ThreadATX As New Thread(Sub() dp.GenerarCotizacion(Enums.Aseguradora.Latino, x))
                ThreadATX.Start()
                Dim Threadmodall As New Thread(Sub() dp.GenerarCotizacion(Enums.Aseguradora.Banorte, x))
                Threadmodall.Start()
                Dim ThreadAXE As New Thread(Sub() dp.GenerarCotizacion(Enums.Aseguradora.AxaEsp, x))
                ThreadAXE.Start()
                Dim ThreadQASE As New Thread(Sub() dp.GenerarCotizacion(Enums.Aseguradora.QualitasEsp, x))
                ThreadQASE.Start()

            End If

        End If
        Return Msg
    End Function

    Private Sub CotizaQualitas()

    End Sub

    ''' <summary>
    ''' A GNP policy of the preferred line (General.Gnpv 2) is cancelled by CancelacionGnpPref, any
    ''' other by CancelacionQualitas. A load error in Msg is overwritten.
    ''' </summary>
    Public Function Cancelando(CotizacionID As String) As String
        Dim Msg = ""
        Dim Obj As New PolizaVO
        PolizaDAO.Instancia.Selecciona(CotizacionID, Enums.TipoDocumento.Poliza, Obj, "")
        Dim cClass As New VO.CobroVO
        ' cClass.User, passed to CancelacionQualitas, is Obj.User as copied by
        ' CobroDAO.Selecciona; it stays unset when the card lookup fails.
        CobroDAO.Instancia.Selecciona(CotizacionID, cClass, Msg, Obj)
        Dim oClass As New EL.Cancelacionesx
        EL.General.xCoberturas(Obj.TipoPlan)
        If Obj.AseguradoraID = Enums.Aseguradora.Gnp AndAlso EL.General.Gnpv = 2 Then
            Msg = oClass.CancelacionGnpPref(CotizacionID, Obj)
        Else
            Msg = (oClass.CancelacionQualitas(CotizacionID, Obj, cClass.User))
        End If
        Return Msg
    End Function
End Module
