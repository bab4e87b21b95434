' Quotes a policy with the Latino service and with the Atlas service, and for an accepted quote
' stores header and coverage rows, plus receipt rows for Atlas, through three shared insert
' helpers. CotizaLatinoTax calls Cotizar and then Guardar on the same client, updates the policy
' record with the returned quote number, and writes the rows. CotizaAtlasFlo reads the Atlas
' response, picks the plan matching the policy's package and writes its rows. CotizacionCal,
' CoberturasCal and RecibosCal each open their own connection and insert one row into PolizaCot,
' PolizaCob or PolizaRes. Failures are reported by returning the string produced by
' Funciones.OnErrorX.
Imports System.Data.SqlClient
Imports garnerex.VO
Imports System.Xml.Serialization
Imports System.Web.UI
Imports Newtonsoft.Json
Imports System.Net
Imports System.ServiceModel

Partial Public Class Cotizaciones
    Inherits System.Web.UI.Page

#Region "CotizacionWS Latino"
    ''' <summary>
    ''' Returns the OnErrorX string when the call, the save or the update fails, or when the insurer
    ''' rejects the quote. Otherwise Res is returned as it stands after the update call. The
    ''' helpers' returned error strings are not checked, so a failed insert does not change this
    ''' result.
    ''' </summary>
    Public Function CotizaLatinoTax(CotizacionID As String, AseguradoraID As Int32, Obj As VO.PolizaVO) As String
        ' The client is built outside the Try, so a failure while creating it reaches the caller
        ' unhandled. Once it exists, the outer Finally closes it on every path, including the
        ' early Returns inside the nested blocks.
        Dim Client As New LatCotizaTax.CotizadorTaxisClient(Funciones.Bindings(Obj.Config.Latino.EndPointTax, General.TimeMaxCot), Funciones.EndPoint(Obj.Config.Latino.EndPointTax))
        Dim Res As String = ""
        Try
            Dim ObjLatino As New ObjLatinoTax
            Dim Peticion As LatCotizaTax.DatosEntrada = ObjLatino.CotizacionLatino(Obj)

            Dim LatinoReq As New Serializar()
            ' The request is serialized under a name built from Obj.Code before the call, so it is
            ' recorded even when the call throws.
            LatinoReq.GenXML(Peticion, "CotizacionLatinoReq-" & Obj.Code)

            Dim Cotizacion As LatCotizaTax.RespuestaCotizar
            Dim errores As String = ""
            ' The inner Try separates service faults from later processing: a fault in Cotizar
            ' returns at once with a Cotizacion-type error, and the response is never serialized.
            Try
                Funciones.OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Log, VO.Enums.Aseguradora.Latino, CotizacionID, "Inicio")
                Cotizacion = Client.Cotizar(Peticion)
                Funciones.OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Log, VO.Enums.Aseguradora.Latino, CotizacionID, "Fin")
                ' Only a zero PrimaTotal is treated as a rejection, and only then are the service
                ' messages joined, as in "msg1; msg2; ". A nonzero total goes down the save path
                ' even if messages came back.
                If Cotizacion.PrimaTotal = 0 Then
                    For Each men As String In Cotizacion.Mensajes
                        errores += men + "; "
                    Next
                End If
            Catch ex As Exception
                Res = Funciones.OnErrorX(VO.Enums.Evento.Cotizacion, VO.Enums.TipoMensaje.Cotizacion, VO.Enums.Aseguradora.Latino, CotizacionID, ex.Message)
                Return Res
            End Try

            Dim LatinoRes As New Serializar()
            LatinoRes.GenXML(Cotizacion, "CotizacionLatinoRes-" & Obj.Code)


            ' A rejection is logged as Information together with the plan type, and its string is
            ' returned. No rows are written.
            If errores <> "" Then
                Res = Funciones.OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.Information, Enums.Aseguradora.Latino, CotizacionID, errores, Obj.TipoPlan.ToString)
            Else
                ' The insurer's own quote identifier ties the Guardar request, the header row and
                ' every coverage row to this response.
                Dim CotizacionIDWCF = Cotizacion.IDCotizacionWCF

                '---> Llamada al metodo Guardar
                Try
                    ' Guardar reuses the same client instance, so the single CierraCliente call in
                    ' Finally covers both service calls.
                    Dim ClientGuardar As LatCotizaTax.CotizadorTaxisClient = Client

                    Dim GuardarPeticion As New LatCotizaTax.DatosGuardar

                    GuardarPeticion.Credencial = ObjLatino.Credencial(Obj)
                    GuardarPeticion.IDCotizacionWCF = CotizacionIDWCF
                    GuardarPeticion.NombreAsegurado = "x"
                    ' The validity dates go as day-month-year text. .NET replaces the / in a
                    ' custom date format with the current culture's date separator.
                    GuardarPeticion.VigenciaFinal = Format(Obj.FechaTermino, "dd/MM/yyyy")
                    GuardarPeticion.VigenciaInicial = Format(Obj.FechaInicio, "dd/MM/yyyy")

                    Dim GuardarRes As LatCotizaTax.Respuesta = ClientGuardar.Guardar(GuardarPeticion)

                    Dim LatinoGuardarRes As New Serializar()
                    LatinoGuardarRes.GenXML(GuardarRes, "GuardarLatinoRes-" & Obj.Code)

                    ' The NumeroCotizacion returned by Guardar becomes the pre-policy number. The
                    ' policy number is set empty, because the record is only quoted at this point.
                    Dim NoCotizacion As String = GuardarRes.NumeroCotizacion
                    '---> Se guardan datos de la preCotizacion y cotizacion,coberturas, resumen, etc.
                    Dim PolizaLatino As New ObjPoliza
                    PolizaLatino._Status = Enums.Status.Cotizada
                    PolizaLatino._NoPoliza = ""
                    PolizaLatino._NoPrePoliza = NoCotizacion
                    ' ActualizaE receives Res. When it returns False, Res is passed to OnErrorX as
                    ' the message and the function returns; Finally still closes the client.
                    If Not PolizaAuto.Instancia.ActualizaE(CotizacionID, PolizaLatino, Res) Then Return Funciones.OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.Cotizacion, Enums.Aseguradora.Latino, CotizacionID, Res)
                Catch ex As Exception
                    Res = Funciones.OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.Cotizacion, Enums.Aseguradora.Latino, CotizacionID, ex.Message)
                    Return Res
                End Try
                '---- Fin del Guardar

                Dim Total As Decimal = Cotizacion.PrimaTotal
                ' Latino returns one total, so the first payment equals the full total and the
                ' subsequent payment is zero. For example, a PrimaTotal of 5,800 is stored as
                ' TotalPagar 5,800, PrimerPago 5,800 and SubPago 0. Descuento and Comision are
                ' stored as zero.
                Dim PrimerPago As Decimal = Cotizacion.PrimaTotal
                Dim SubPago As Decimal = 0

                Dim Neta As Decimal = Cotizacion.PrimaNeta
                Dim Rec As Decimal = Cotizacion.RecargoPagoFraccionado
                Dim Derechos As Decimal = Cotizacion.GastosExpedicion
                Dim Descuento As Decimal = 0
                Dim IVA As Decimal = Cotizacion.Iva
                Dim Comision As Decimal = 0


                ' In the header row, CotizacionIDWCF goes to the Cotizacion column and
                ' CotizacionID to NoCotizacion. No Version is passed, so that column gets an empty
                ' string.
                Call CotizacionCal(CotizacionIDWCF, CotizacionID, AseguradoraID, Total, PrimerPago, SubPago, Obj.TipoPlan.ToString, Obj.FormaPago.ToString, Obj.SumaAsegurada.ToString, Neta, Rec, Derechos, Descuento, IVA, Comision, Obj.Vehiculo.Latino.Clave)

                '************* COBERTURAS ***************
                For Each obCob As LatCotizaTax.CoberturaAmparada In Cotizacion.Coberturas
                    Dim Clave As String = obCob.Clave
                    Dim Desc As String = obCob.Descripcion
                    Dim SAC As Decimal = obCob.SumaAsegurada
                    Dim SADesc As String = obCob.DescripcionSumaAsegurada
                    Dim DedPorc As Decimal = obCob.PorcentajeDeducible
                    Dim DedDesc As String = obCob.DescripcionDeducible
                    Dim PriNeta As Decimal = obCob.PrimaNeta
                    ' The coverage premium is kept both as a number and as currency text in the
                    ' current culture. CoberturasCal cuts the text to 20 characters.
                    Dim PriNetaDesc As String = PriNeta.ToString("c")
                    ' The trailing zeros store Impuesto, TotalPagar, Recargo, Derecho, Descuento
                    ' and Bonificacion as zero for each coverage.
                    Call CoberturasCal(CotizacionIDWCF, CotizacionID, AseguradoraID, Clave, Desc, SAC, SADesc, DedPorc, DedDesc, PriNeta, PriNetaDesc, 0, 0, 0, 0, 0, 0)
                Next
            End If 'ERRORES
        Catch ex As Exception
            ' Failures outside the two inner blocks, such as while reading coverage fields, are
            ' logged and returned here instead of being thrown.
            Res = Funciones.OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.Cotizacion, Enums.Aseguradora.Latino, CotizacionID, ex.Message)
        Finally
            CierraCliente(Client)
        End Try
        Return Res
    End Function
#End Region


#Region "CotizacionWS ATLAS"

    ''' <summary>
    ''' Unlike the Latino method, no client is opened or closed here: ObjAtlasEsp.CotizacionAtlas
    ''' returns the parsed response. Every failure, including conversion errors while reading that
    ''' response, is caught by the single Try and returned as an OnErrorX string.
    ''' </summary>
    Public Function CotizaAtlasFlo(CotizacionID As String, AseguradoraID As Integer, ObjPoliza As VO.PolizaVO) As String
        Dim ObjAtlasFlo As New ObjAtlasEsp
        Dim Res As String = ""
        Try
            ' This new instance is replaced by the returned response on the following call, so
            ' only its declared type matters.
            Dim ProxyAtlas As New atCotiza.Cotizador

            Funciones.OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.Log, VO.Enums.Aseguradora.Atlas, CotizacionID, "Inicio")
            ProxyAtlas = ObjAtlasFlo.CotizacionAtlas(ObjPoliza)
            Funciones.OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.Log, VO.Enums.Aseguradora.Atlas, CotizacionID, "Fin")
            Dim serial As New Serializar()
            ' The Atlas response is serialized under CotizacionID, not under the policy code that
            ' the Latino method uses.
            serial.GenXML(ProxyAtlas, "CotizacionAtlasRes-" & CotizacionID)

            ' Only the first error entry's Concepto is checked. An empty Concepto means the quote
            ' was accepted.
            Dim Errores As String = ProxyAtlas.Errores(0).Concepto

            If Errores <> "" Then
                ' A rejection is logged as Information with the fixed plan label "Limitada" and
                ' returned. No rows are written.
                Res = Funciones.OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.Information, VO.Enums.Aseguradora.Atlas, CotizacionID, Errores, "Limitada")
            Else
                Dim IdCot As String = ProxyAtlas.NumCotiza
                ' Paquete maps the policy's plan type to the Atlas plan number, which selects
                ' entries from Planes.
                Dim Plan As Integer = ObjAtlasFlo.Paquete(ObjPoliza.TipoPlan)

                Dim PlanAtlas As New atCotiza.Planes
                Dim RecibosAtlas As New atCotiza.Recibos

                For i As Integer = 0 To ProxyAtlas.Planes.Length - 1
                    PlanAtlas = ProxyAtlas.Planes(i)
                    ' Each plan whose number equals the package is stored, and the others are
                    ' skipped. If the response repeated a plan number, its header, coverage and
                    ' receipt rows would be written once per match.
                    If Plan = PlanAtlas.Plan Then

                        Dim Total As Decimal = PlanAtlas.PPrimaTot
                        Dim Neta As Decimal = PlanAtlas.PPrima
                        Dim Rec As Decimal = PlanAtlas.PRecargos
                        Dim IVA As Decimal = PlanAtlas.PIva
                        Dim Derechos As Decimal = PlanAtlas.PGastos
                        Dim SubPago As Decimal = 0


                        '**** se extrae de recibos la prima de los siguientes pagos  y el total de pagos
                        Dim PrimerPago As Decimal = 0
                        Dim Subsecuente As Decimal = 0

                        ' Receipt 1 supplies the first payment and receipt 2 the subsequent one;
                        ' later receipts change neither value. With a single receipt, Subsecuente
                        ' stays 0. For example, receipts of 2,100, 1,900 and 1,900 store
                        ' PrimerPago 2,100 and SubPago 1,900.
                        For j As Integer = 0 To PlanAtlas.Recibos.Length - 1
                            RecibosAtlas = PlanAtlas.Recibos(j)
                            If RecibosAtlas.Recibo = 1 Then
                                PrimerPago = RecibosAtlas.RPrimaTot
                            ElseIf RecibosAtlas.Recibo = 2 Then
                                Subsecuente = RecibosAtlas.RPrimaTot
                            End If
                        Next
                        Dim Descuento As Decimal = PlanAtlas.PDesc
                        ' IdControl is passed as the optional Version argument of CotizacionCal,
                        ' so it lands in the Version column of PolizaCot.
                        Dim IdControl As String = ProxyAtlas.IdControl

                        Dim Comision As Decimal = 0

                        ' Comision is zero here, while Descuento comes from the plan's PDesc.
                        Call CotizacionCal(IdCot, CotizacionID, AseguradoraID, Total, PrimerPago, Subsecuente, ObjPoliza.TipoPlan.ToString, ObjPoliza.FormaPago.ToString, ObjPoliza.SumaAsegurada.ToString, Neta, Rec, Derechos, Descuento, IVA, Comision, ObjPoliza.Vehiculo.Atlas.Clave, IdControl)

                        '************* COBERTURAS ***************
                        Dim CoberturasAtlas As New atCotiza.Coberturas

                        For j As Integer = 0 To PlanAtlas.Coberturas.Length - 1
                            CoberturasAtlas = PlanAtlas.Coberturas(j)

                            Dim Cobertura As String = CoberturasAtlas.Cobertura
                            ' The stored coverage text comes from DescCoberturaAtlas, keyed by the
                            ' coverage code, rather than from the response.
                            Dim Desc As String = DescCoberturaAtlas(Cobertura)
                            Dim UniDed As String = CoberturasAtlas.UnidadDed

                            ' CDec throws on a non-numeric amount, which ends the whole quote in
                            ' the outer Catch. A value that passes CDec is stored as currency text
                            ' in the current culture.
                            Dim SumaAsegurada As String = CStr(CDec(CoberturasAtlas.SumaAseg))
                            If IsNumeric(SumaAsegurada) Then
                                SumaAsegurada = (CDec(SumaAsegurada)).ToString("c")
                            End If


                            Dim DedDed As String = CStr(CDec(CoberturasAtlas.Deducible))
                            If IsNumeric(DedDed) Then
                                ' Deducible arrives in percent points: 5 becomes 0.05 and prints
                                ' as "5%". The "0%" format shows whole percents only, so 2.5
                                ' prints as "3%" and zero prints as "0%".
                                DedDed = CDec(CDbl(DedDed) / 100).ToString("0%")
                            End If

                            Dim PrimaNSit As String = CStr(CDec(CoberturasAtlas.Prima))
                            If IsNumeric(PrimaNSit) Then
                                PrimaNSit = (CDec(PrimaNSit)).ToString("c")
                            End If

                            ' Atlas coverages store only the text forms of sum insured, deductible
                            ' and premium, with every numeric column set to zero. CoberturasCal
                            ' cuts the three text values to 20 characters.
                            Call CoberturasCal(IdCot, CotizacionID, AseguradoraID, Cobertura, Desc, 0, SumaAsegurada, 0, DedDed, 0, PrimaNSit, 0, 0, 0, 0, 0, 0)
                        Next

                        '********************* RESUMEN PAGO ******************
                        For j As Integer = 0 To PlanAtlas.Recibos.Length - 1
                            RecibosAtlas = PlanAtlas.Recibos(j)
                            ' Receipt dates are converted to Date and held as strings in the
                            ' current culture's format. They are converted back to Date when
                            ' passed to RecibosCal, and the amounts likewise go through text and
                            ' back to Decimal.
                            Dim FecIni As String = CDate(RecibosAtlas.RFechaInicio)
                            Dim FecFin As String = CDate(RecibosAtlas.RFechaFin)

                            Dim Primas As String = CStr(CDec(RecibosAtlas.RPrima))
                            Dim Derecho As String = CStr(CDec(RecibosAtlas.RGastos))
                            Dim Recargos As String = CStr(CDec(RecibosAtlas.RRecargos))
                            Dim IVAs As String = CStr(CDec(RecibosAtlas.RIva))
                            Dim Totales As String = CStr(CDec(RecibosAtlas.RPrimaTot))
                            ' NumPagos is zero and fills the Comision parameter. The trailing 0 is
                            ' Descuento.
                            Dim NumPagos As String = CStr(0D)
                            ' One PolizaRes row is written per receipt, in the order the response
                            ' lists them.
                            Call RecibosCal(IdCot, CotizacionID, AseguradoraID, FecIni, FecFin, Primas, IVAs, Recargos, Derecho, Totales, NumPagos, 0)

                        Next

                    Else
                        Continue For
                    End If
                Next

            End If


        Catch ex As Exception
            ' Errors are reported with the Atlas insurer code. Rows inserted before the failure
            ' stay, because each insert commits on its own connection.
            Res = Funciones.OnErrorX(Enums.Evento.Cotizacion, Enums.TipoMensaje.Cotizacion, VO.Enums.Aseguradora.Atlas, CotizacionID, ex.Message)
        End Try
        Return Res
    End Function
#End Region

#Region "CotizacionCalculos"

    ''' <summary>
    ''' Inserts one quote header row. Cotizacion is the insurer's quote id, and CotizacionID is the
    ''' internal one, stored in NoCotizacion. Errors are logged under Evento.Cached with the
    ''' caller's insurer id and returned, not thrown.
    ''' </summary>
    Public Function CotizacionCal(Cotizacion As String, CotizacionID As String, AseguradoraID As Int32, TotalPagar As Decimal, PrimerPago As Decimal, SubPago As Decimal, TipoPlan As String, FormaPago As String, SumaAsegurada As String, _
                                  PrimaNeta As Decimal, Recargo As Decimal, Derecho As Decimal, Descuento As Decimal, Impuesto As Decimal, Comision As Decimal, ClaveAmis As String, Optional Version As String = "", Optional CotN As String = "", Optional VerN As String = "") As String
        Dim Res As String = ""
        ' A "Comercial" sum insured is stored as "Convenido" for Axa and Banorte, and for Ana only
        ' when General.VC1 is True. Any other insurer or value is stored as passed; for example,
        ' Ana with VC1 False keeps "Comercial".
        If SumaAsegurada = "Comercial" Then
            Select Case AseguradoraID
                Case VO.Enums.Aseguradora.Axa, VO.Enums.Aseguradora.Banorte
                    SumaAsegurada = "Convenido"
                Case VO.Enums.Aseguradora.Ana
                    If General.VC1 = True Then
                        SumaAsegurada = "Convenido"
                    End If
            End Select
        End If

        Try
            ' Using disposes the connection even when the insert fails. Each call opens its own
            ' connection and commits its row alone, with no shared transaction.
            Using BDAdmon As New SqlConnection(General.strAdmonConnection)
                BDAdmon.Open()
                Dim columnas As String = "CotN, VerN, Version, Cotizacion, NoCotizacion, AseguradoraID, TipoPlan, TipoPago, SumaAsegurada, PrimaNeta, Recargo, Derecho, Descuento, Impuesto, TotalPagar, PrimerPago, SubPago, Comision, ClaveAmis"
                Dim values As String = "@CotN, @VerN, @Version, @Cotizacion, @NoCotizacion, @AseguradoraID, @TipoPlan, @TipoPago, @SumaAsegurada"
                ' The column list and the placeholders must stay in the same order. The last ten
                ' placeholders are appended inline after the values string.
                Dim insertSql As New SqlCommand("INSERT INTO PolizaCot (" & columnas & ") VALUES (" & values & ", @PrimaNeta, @Recargo, @Derecho, @Descuento, @Impuesto, @TotalPagar, @PrimerPago, @SubPago, @Comision, @ClaveAmis) ", BDAdmon)
                ' String arguments that are Nothing become an empty string, because AddWithValue
                ' with Nothing leaves the parameter without a value and SQL Server rejects the
                ' command.
                insertSql.Parameters.AddWithValue("@CotN", If(CotN, ""))
                insertSql.Parameters.AddWithValue("@VerN", If(VerN, ""))
                insertSql.Parameters.AddWithValue("@Version", If(Version, ""))
                insertSql.Parameters.AddWithValue("@Cotizacion", If(Cotizacion, ""))
                insertSql.Parameters.AddWithValue("@NoCotizacion", If(CotizacionID, ""))
                ' The insurer id is sent as text.
                insertSql.Parameters.AddWithValue("@AseguradoraID", CStr(AseguradoraID))
                insertSql.Parameters.AddWithValue("@TipoPlan", If(TipoPlan, ""))
                insertSql.Parameters.AddWithValue("@TipoPago", If(FormaPago, ""))
                insertSql.Parameters.AddWithValue("@SumaAsegurada", If(SumaAsegurada, ""))
                insertSql.Parameters.AddWithValue("@PrimaNeta", PrimaNeta)
                insertSql.Parameters.AddWithValue("@Recargo", Recargo)
                insertSql.Parameters.AddWithValue("@Derecho", Derecho)
                insertSql.Parameters.AddWithValue("@Descuento", Descuento)
                insertSql.Parameters.AddWithValue("@Impuesto", Impuesto)
                insertSql.Parameters.AddWithValue("@TotalPagar", TotalPagar)
                insertSql.Parameters.AddWithValue("@PrimerPago", PrimerPago)
                insertSql.Parameters.AddWithValue("@SubPago", SubPago)
                insertSql.Parameters.AddWithValue("@Comision", Comision)
                insertSql.Parameters.AddWithValue("@ClaveAmis", If(ClaveAmis, ""))
                insertSql.ExecuteNonQuery()
                BDAdmon.Close()
            End Using
        Catch ex As Exception
            Res = Funciones.OnErrorX(VO.Enums.Evento.Cached, VO.Enums.TipoMensaje.Cotizacion, AseguradoraID, CotizacionID, ex.Message)
        End Try
        Return Res
    End Function

    ''' <summary>
    ''' Inserts one coverage row, keyed by the internal quote number and the insurer's quote id.
    ''' Both quote methods call it once per coverage.
    ''' </summary>
    Public Function CoberturasCal(Cotizacion As String, CotizacionID As String, AseguradoraID As Long, Clave As String, Descripcion As String, SumaAsegurada As Decimal, SaDesc As String, Deducible As Decimal, DedDesc As String, PrimaNeta As Decimal, PriDesc As String, Impuesto As Decimal, TotalPagar As Decimal, Recargo As Decimal, Derecho As Decimal, Descuento As Decimal, Bonificacion As Decimal) As String
        Dim Res As String = ""
        Try
            Using BDAdmon As New SqlConnection(General.strAdmonConnection)
                BDAdmon.Open()
                Dim columnas As String = "NoCotizacion, Cotizacion, Clave, Descripcion, SumaAsegurada, SaDesc, Deducible, DedDesc, PrimaNeta, Impuesto, TotalPagar, Recargo, Derecho, Descuento, Bonificacion, PriDesc"
                Dim values As String = "@NoCotizacion, @Cotizacion, @Clave, @Descripcion, @SumaAsegurada, @SaDesc, @Deducible, @DedDesc, @PrimaNeta, @Impuesto, @TotalPagar, @Recargo, @Derecho, @Descuento, @Bonificacion, @PriDesc"
                Dim insertSql As New SqlCommand("INSERT INTO PolizaCob (" & columnas & ") VALUES (" & values & ") ", BDAdmon)
                insertSql.Parameters.AddWithValue("@NoCotizacion", If(CotizacionID, ""))
                insertSql.Parameters.AddWithValue("@Cotizacion", If(Cotizacion, ""))
                insertSql.Parameters.AddWithValue("@Clave", If(Clave, ""))
                ' Text columns are cut with Left: the description to 80 characters and the three
                ' display strings to 20. Left returns an empty string for Nothing, so these need
                ' no If guard. For example, a 25-character currency string is stored as its first
                ' 20 characters.
                insertSql.Parameters.AddWithValue("@Descripcion", Microsoft.VisualBasic.Left(Descripcion, 80))
                insertSql.Parameters.AddWithValue("@SumaAsegurada", SumaAsegurada)
                insertSql.Parameters.AddWithValue("@SaDesc", Microsoft.VisualBasic.Left(SaDesc, 20))
                insertSql.Parameters.AddWithValue("@Deducible", Deducible)
                insertSql.Parameters.AddWithValue("@DedDesc", Microsoft.VisualBasic.Left(DedDesc, 20))
                insertSql.Parameters.AddWithValue("@PrimaNeta", PrimaNeta)
                insertSql.Parameters.AddWithValue("@Impuesto", Impuesto)
                insertSql.Parameters.AddWithValue("@TotalPagar", TotalPagar)
                insertSql.Parameters.AddWithValue("@Recargo", Recargo)
                insertSql.Parameters.AddWithValue("@Derecho", Derecho)
                insertSql.Parameters.AddWithValue("@Descuento", Descuento)
                insertSql.Parameters.AddWithValue("@Bonificacion", Bonificacion)
                insertSql.Parameters.AddWithValue("@PriDesc", Microsoft.VisualBasic.Left(PriDesc, 20))
                insertSql.ExecuteNonQuery()
                BDAdmon.Close()
            End Using
        Catch ex As Exception
            Res = Funciones.OnErrorX(VO.Enums.Evento.Cached, VO.Enums.TipoMensaje.Cotizacion, AseguradoraID, CotizacionID, ex.Message)
        End Try
        Return Res
    End Function

    ''' <summary>
    ''' Inserts one payment-receipt row; CotizaAtlasFlo calls it once per receipt.
    ''' </summary>
    Public Function RecibosCal(Cotizacion As String, CotizacionID As String, AseguradoraID As Long, Fecha_Inicial As Date, Fecha_Final As Date, PrimaNeta As Decimal, Impuesto As Decimal, Recargo As Decimal, Derecho As Decimal, PrimaTotal As Decimal, Comision As Decimal, Descuento As Decimal) As String
        Dim Res As String = ""
        Try
            Using BDAdmon As New SqlConnection(General.strAdmonConnection)
                BDAdmon.Open()
                Dim columnas As String = "NoCotizacion, Cotizacion, Fecha_Inicial, Fecha_Final, PrimaNeta, Impuesto, Recargo, Derecho, PrimaTotal, Comision, Descuento"
                Dim values As String = "@NoCotizacion, @Cotizacion, @Fecha_Inicial, @Fecha_Final, @PrimaNeta, @Impuesto, @Recargo, @Derecho, @PrimaTotal, @Comision, @Descuento"
                Dim insertSql As New SqlCommand("INSERT INTO PolizaRes (" & columnas & ") VALUES (" & values & ") ", BDAdmon)
                insertSql.Parameters.AddWithValue("@NoCotizacion", If(CotizacionID, ""))
                insertSql.Parameters.AddWithValue("@Cotizacion", If(Cotizacion, ""))
                ' Both dates are sent as eight-digit year-month-day text, which SQL Server reads
                ' the same way under any language setting.
                insertSql.Parameters.AddWithValue("@Fecha_Inicial", Format(Fecha_Inicial, "yyyyMMdd"))
                insertSql.Parameters.AddWithValue("@Fecha_Final", Format(Fecha_Final, "yyyyMMdd"))
                insertSql.Parameters.AddWithValue("@PrimaNeta", PrimaNeta)
                insertSql.Parameters.AddWithValue("@Impuesto", Impuesto)
                insertSql.Parameters.AddWithValue("@Recargo", Recargo)
                insertSql.Parameters.AddWithValue("@Derecho", Derecho)
                insertSql.Parameters.AddWithValue("@PrimaTotal", PrimaTotal)
                insertSql.Parameters.AddWithValue("@Comision", Comision)
                insertSql.Parameters.AddWithValue("@Descuento", Descuento)
                insertSql.ExecuteNonQuery()
                BDAdmon.Close()
            End Using
        Catch ex As Exception
            ' Errors are logged and returned under Evento.Cached, as in the other two helpers.
            Res = Funciones.OnErrorX(VO.Enums.Evento.Cached, VO.Enums.TipoMensaje.Cotizacion, AseguradoraID, CotizacionID, ex.Message)
        End Try
        Return Res
    End Function


#End Region

End Class
