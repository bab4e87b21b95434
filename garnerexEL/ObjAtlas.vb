' Builds request objects for a remote quoting, emission and printing service from a PolizaVO,
' writes each request to XML through Serializar.GenXML, calls the matching generated client, and
' closes that client in a Finally block. CotizacionAtlas combines Endoso, Poliza and Seguridad.
' EmisionAtlas combines Contratante, Seguridad1, CoberturasEmi, Control and Paquete.
' ImpresionAtlas splits the policy number and combines the result with DetImpresion. The
' four-character prefix of General.Config chooses the coverage slot layout in CoberturasEmi and
' CoberturasCot and the plan numbers in Paquete. Contratante also reads a stored card receipt and
' can blank the contractor's surnames on the shared PolizaVO.
Imports System.Data.SqlClient
Imports Modelo = garnerex.EL.atCotiza
Imports atImprime = garnerex.EL.atImprime
Imports garnerex.VO
Imports garnerex.VO.Enums

Imports garnerex.EL.WCFClass

''' <summary>
''' Holds no state of its own, so one instance can serve any number of requests. Every method reads
''' only its arguments and the shared General settings.
''' </summary>
Public Class ObjAtlas

    Public Sub New()

    End Sub

    '_____________________________IMPRESION___________________________________
    Public Function ImpresionAtlas(ByVal Obj As PolizaVO, ByVal IdImp As Integer) As atImprime.Datresp()
        ' Splits the policy number on dashes. For "12345-2-7", NoPoliza is 12345, Reexp is 2 and
        ' TipoPoliza is 7. For "12345-3", both Reexp and TipoPoliza are 3. Without a dash, both
        ' stay 0. A non-numeric segment makes CInt throw.
        Dim TipoPoliza As Integer = 0
        Dim NoPoliza As String = Obj.NoPoliza
        Dim Reexp As Integer = 0
        If NoPoliza.Contains("-") Then
            Dim Datos = Split(NoPoliza, "-")
            NoPoliza = Datos(0)
            Reexp = CInt(Datos(1))
            If Datos.Count > 2 Then
                TipoPoliza = CInt(Datos(2))
            Else
                TipoPoliza = Reexp
            End If
        End If

        Dim ARIMP As New atImprime.Datimpres()
        Dim ListARIMP(0) As atImprime.Datimpres
        ARIMP.Anio = 0
        ARIMP.DetImpres = DetImpresion(Obj, IdImp)
        ARIMP.Linea = 1
        ARIMP.Password = Obj.Config.Atlas.Pass
        ' CLng throws when the part before the first dash is not numeric, so a malformed policy
        ' number fails here before any service call.
        ARIMP.PolSolCot = CLng(NoPoliza)
        ' Producto is 1 only when no type segment was parsed, and 24 otherwise. For "12345-3" this
        ' gives 24, because TipoPoliza took the Reexp value.
        ARIMP.Producto = (If(TipoPoliza = 0, 1, 24))
        ' Reexp is sent as a fixed 1, while the parsed reexpedition number goes into EndSerie.
        ARIMP.Reexp = 1
        ARIMP.Sucursal = Obj.Config.Atlas.Oficina
        ARIMP.Usuario = Obj.Config.Atlas.User
        ARIMP.EndSerie = Reexp
        ' Inciso and Dependiente are both set only when a type segment or second segment is
        ' present. Otherwise they keep the defaults of the generated type.
        If TipoPoliza <> 0 Then
            ARIMP.Inciso = TipoPoliza
        End If
        If TipoPoliza <> 0 Then
            ARIMP.Dependiente = 1
        End If
        ListARIMP(0) = ARIMP
        Dim XML As Serializar = New Serializar
        ' The XML is written under a fixed name with no Obj.Code suffix, unlike the quote and
        ' emission requests.
        XML.GenXML(ListARIMP, "ImpresionAtlasReq")
        ' The timeout argument is fixed at 300 here and in EmisionAtlas, while CotizacionAtlas
        ' takes its timeout from General.TimeMaxCot.
        Dim ServiceIMP As New atImprime.WS_ImpresionesImplClient(Funciones.Bindings(Obj.Config.Atlas.EndPointImp, 300), Funciones.EndPoint(Obj.Config.Atlas.EndPointImp))


        Dim response2 As String = ""
        Try
            ' The Finally block closes the client even when the call throws. The exception still
            ' reaches the caller.
            Return ServiceIMP.WS_Impres_atlas(ListARIMP)
        Finally
            CierraCliente(ServiceIMP)
        End Try


    End Function
    ''' <summary>
    ''' Builds a one-element array that asks for the single print identifier IdImp, with Imprime_sn
    ''' set to 1 and Negocio set to 0.
    ''' </summary>
    Public Function DetImpresion(ByVal Obj As PolizaVO, ByVal IdImp As Integer) As atImprime.DetImpres()
        Dim ListARDET(0) As atImprime.DetImpres
        Dim ARDET As New atImprime.DetImpres
        ARDET.Desc = ""

        ARDET.ID_Impresion = IdImp
        ARDET.Imprime_sn = 1
        ARDET.Negocio = 0
        ListARDET(0) = ARDET
        Return ListARDET
    End Function
    '______________________COTIZACION___________________________

    Public Function EmisionAtlas(ByVal Obj As PolizaVO) As Modelo.Emisor_Atlas

        ' In VB, a Nothing string also equals "". So when the insured has no first name, the
        ' driver name falls back to the contractor's business name.
        Dim Name As String = Obj.Asegurado.Nombres
        If Name = "" Then
            Name = Obj.Contratante.RazonSoc
        End If
        Dim Emision As New Modelo.Emision_Atlas
        Emision.AMConductor = Obj.Asegurado.ApellidoMat
        Emision.APConductor = Obj.Asegurado.ApellidoPat
        Emision.Agrupador = 0
        Emision.Alarma = 0
        ' Contratante may clear Obj.Contratante's surnames, and that change stays on Obj after
        ' this call returns.
        Emision.Contrat = Contratante(Obj)
        Emision.DatosSeguridad = Seguridad1(Obj)
        Emision.DetCoberEA = CoberturasEmi(Obj.TipoPlan)
        ' The service dates use yyyy-MM-dd. The constitution date in Contratante uses dd-MM-yyyy
        ' instead.
        Emision.FechaCotiza = Format(Obj.FechaEmision, "yyyy-MM-dd")
        Emision.FechaInicio = Format(Obj.FechaInicio, "yyyy-MM-dd")
        Emision.FechaTermino = Format(Obj.FechaTermino, "yyyy-MM-dd")
        ' Passes Obj.Code as the NoCotizacion argument and Obj.NoCotizacion as Cotizacion.
        ' IdControl is therefore the stored Version for that pair, or "" when the lookup finds
        ' nothing or fails.
        Emision.IdControl = Control(Obj.Code, Obj.NoCotizacion)
        Emision.Motor = Obj.Vehiculo.Motor
        Emision.NoPoliza = 0
        Emision.NomConductor = Name
        Emision.NumContrato = "NA"
        ' CLng throws on a non-numeric quote number, and it does so before any XML is written.
        Emision.NumCotiza = CLng(Obj.NoCotizacion)
        Emision.Placas = Obj.Vehiculo.Placas
        ' Uses the same plan mapping as the quote, so emission and quotation agree on the package
        ' for a given key and plan type.
        Emision.Plan = Paquete(Obj.TipoPlan, Obj.Vehiculo.Atlas.Clave)
        Emision.RFV = ""
        Emision.RegresaRuta = 1
        Emision.Serie = Obj.Vehiculo.Serie
        Emision.Sucursal = Obj.Config.Atlas.Oficina
        Emision.TipoIva = "1"


        Dim XML As Serializar = New Serializar
        XML.GenXML(Emision, "EmisionAtlasReq-" & Obj.Code)
        Dim service As New Modelo.WSSegAtlasImplClient(Funciones.Bindings(Obj.Config.Atlas.EndPointCot, 300), Funciones.EndPoint(Obj.Config.Atlas.EndPointCot))
        Dim response As String = ""
        Try
            Return service.WS_atlas_emisor(Emision)
        Finally
            CierraCliente(service)
        End Try
    End Function


    ''' <summary>
    ''' Returns the Version column of the first PolizaCot row matching both values. Any failure
    ''' gives "", including no matching row (Rows(0) throws) and a database error. The first
    ''' parameter is reused as the result variable.
    ''' </summary>
    Public Function Control(ByVal NoCotizacion As String, ByVal Cotizacion As String) As String

        Try
            ' Values are bound as parameters, not concatenated into the SQL. Fill opens and closes
            ' the connection itself.
            Dim da As New SqlClient.SqlDataAdapter("SELECT Version, CotN, VerN FROM PolizaCot WHERE (NoCotizacion = @NoCotizacion AND Cotizacion = @Cotizacion) ", General.strAdmonConnection)
            da.SelectCommand.Parameters.AddWithValue("@NoCotizacion", NoCotizacion)
            da.SelectCommand.Parameters.AddWithValue("@Cotizacion", Cotizacion)
            Dim ds As New DataSet()
            ds.Clear()
            da.Fill(ds, "PolizaCot")
            NoCotizacion = ds.Tables("PolizaCot").Rows(0)("Version").ToString()
        Catch ex As Exception
            NoCotizacion = ""
        End Try
        Return NoCotizacion
    End Function
    ''' <summary>
    ''' Builds a quote from three single-element sections and sends it. The XML file name carries
    ''' Obj.Code so that each policy's request stays separate.
    ''' </summary>
    Public Function CotizacionAtlas(ByVal Obj As PolizaVO) As Modelo.Cotizador
        Dim Cotiza As New Modelo.Cotiza_Atlas

        Cotiza.DatosEndoso = Endoso(Obj)
        Cotiza.DatosNuevaCot = Poliza(Obj)
        Cotiza.DatosSeguridad = Seguridad(Obj)
        Dim XML As Serializar = New Serializar
        XML.GenXML(Cotiza, "CotizacionAtlasReq-" & Obj.Code)
        Dim service As New Modelo.WSSegAtlasImplClient(Funciones.Bindings(Obj.Config.Atlas.EndPointCot, General.TimeMaxCot), Funciones.EndPoint(Obj.Config.Atlas.EndPointCot))
        Dim response As String = ""
        Try
            Return service.WS_atlas_cotiza(Cotiza)
        Finally
            CierraCliente(service)
        End Try
    End Function
    ''' <summary>
    ''' Maps the plan type to a package number, where a vehicle key of six or more characters counts
    ''' as long. Full gives 2 for any key length, except under ACTV, where a short key gives 1.
    ''' Amplia gives 3 for a long key, and for a short key it gives 1, or 2 under ACTV. RC gives 4,
    ''' Residente gives 10, and any other type gives 0. For example, Amplia with key "1234" under
    ''' ACTV gives 2.
    ''' </summary>
    Public Function Paquete(ByVal Tipo As TipoPlan, ByVal clave As String) As Integer
        Dim plan As Integer = 0
        Dim plan2 As Integer = 0
        If Len(clave) >= 6 Then
            plan = 2
        Else
            plan = 2
        End If
        If Len(clave) >= 6 Then
            plan2 = 3
        Else
            plan2 = 1
        End If

        If Left(General.Config, 4) = "ACTV" Then
            If Len(clave) >= 6 Then
                plan = 2
            Else
                plan = 1
            End If
            If Len(clave) >= 6 Then
                plan2 = 3
            Else
                plan2 = 2
            End If
        End If


        Dim PlanReturn As Integer = 0

        Select Case Tipo
            Case TipoPlan.Full
                PlanReturn = plan
            Case TipoPlan.RC
                PlanReturn = 4
            Case TipoPlan.Amplia
                PlanReturn = plan2
            Case TipoPlan.Residente
                PlanReturn = 10
        End Select
        Return PlanReturn
    End Function

    ''' <summary>
    ''' Translates the payment frequency into the code strings held in General. Any other value
    ''' returns "", which makes the CLng in Poliza throw.
    ''' </summary>
    Public Function FPago(Forma As FormaPago) As String
        Dim f = ""
        Select Case Forma
            Case FormaPago.Anual
                f = General.Anual3
            Case FormaPago.Semestral
                f = General.Semestral3
            Case FormaPago.Trimestral
                f = General.Trimestral3
            Case FormaPago.Mensual
                f = General.Mensual3
        End Select
        Return f
    End Function


    ''' <summary>
    ''' Returns a single contractor record. When there is no first name, the business name is used
    ''' for both Nombre and RazonSocial and the surnames are cleared on Obj itself.
    ''' </summary>
    Public Function Contratante(ByVal Obj As PolizaVO) As Modelo.Contrat()
        Dim name As String = Obj.Contratante.Nombres
        If name = "" Then
            name = Obj.Contratante.RazonSoc
            Obj.Contratante.ApellidoPat = ""
            Obj.Contratante.ApellidoMat = ""
        End If

        Dim ListContrat(0) As Modelo.Contrat
        Dim contrat As New Modelo.Contrat
        contrat.AMaterno = Obj.Contratante.ApellidoMat
        contrat.APaterno = Obj.Contratante.ApellidoPat
        contrat.BenefPrefer = "NA"
        ' Postal code and state code must be numeric, or CLng throws.
        contrat.CP = CLng(Obj.Contratante.Direccion.CodigoPostal)
        contrat.Colonia = Obj.Contratante.Direccion.Colonia
        contrat.Direccion = Obj.Contratante.Direccion.Calle
        contrat.Estado = CLng(Obj.Contratante.Direccion.CodEstado)
        contrat.Nombre = name
        contrat.RFC = Obj.Contratante.Rfc
        contrat.Telefono = Obj.Contratante.Direccion.Telefono

        contrat.Email = Obj.Contratante.Correo
        Dim TipoP As Integer = 1
        ' Only "M" marks a company (2). Any other value, including empty, gives 1.
        If Obj.Contratante.TpoPersona = "M" Then
            TipoP = 2
        End If
        contrat.RazonSocial = name
        contrat.TipoPersona = TipoP


        ' The catalog descriptions are translated into this service's numeric keys, and each must
        ' convert to Long.
        contrat.cve_giro = CLng(Funciones.DescGiro(Aseguradora.Atlas, Obj.Contratante.Adicionales.Giro))
        contrat.cve_ocupacion = CLng(Funciones.DescOcupacion(Aseguradora.Atlas, Obj.Contratante.Adicionales.Ocupacion))
        contrat.fec_constit = Format(Obj.Contratante.Adicionales.FechaConstitucion, "dd-MM-yyyy")
        contrat.folio_mercantil = Obj.Contratante.Adicionales.FolioMercantil
        contrat.nacionalidad = CLng(Funciones.DescNacionalidad(Aseguradora.Atlas, Obj.Contratante.Adicionales.Nacionalidad))
        contrat.no_exterior = Obj.Contratante.Direccion.NoExt
        contrat.no_interior = Obj.Contratante.Direccion.NoInt
        contrat.num_fea = "0"

        ' The birth country uses the same nationality lookup as nacionalidad, so the two fields
        ' are always equal.
        contrat.pais_nacimiento = CLng(Funciones.DescNacionalidad(Aseguradora.Atlas, Obj.Contratante.Adicionales.Nacionalidad))

        ' The card defaults are the string "0" so the later CLng calls give 0. Instrument 60 is
        ' the default when no card data is read.
        Dim t_anio_exp As Integer = 0
        Dim t_banco As String = "0"
        Dim t_codigo As String = "0"
        Dim t_mes_exp As Integer = 0
        Dim t_nombre As String = "0"
        Dim t_num_tar As String = "0"
        Dim t_instrumento As Integer = 60
        Dim t_nm_e As Integer = 0


        ' Card data is read only for non-annual payment modes. SeleccionaRec fills objR for this
        ' policy code, and when it returns no rows the defaults above are kept.
        If Obj.ModoPago <> ModoPago.Anual Then
            Dim objR As New ObjRecibo
            PolizaAuto.Instancia.SeleccionaRec(Obj.Code, objR, "", 0)
            If objR.Count <> 0 Then
                t_anio_exp = CInt(objR._Anio)
                t_banco = objR._CodBanco
                t_codigo = objR._CodSeguridad
                t_mes_exp = CInt(objR._Mes)
                t_nombre = objR._Titular
                t_num_tar = objR._NoTarjeta
                t_instrumento = objR._TipoTarjeta
                t_nm_e = objR._Meses
            End If
        End If

        contrat.t_anio_exp = t_anio_exp
        ' The bank, security code and card number are sent as Long, so each must be all digits. A
        ' leading zero in a code is lost.
        contrat.t_banco = CLng(t_banco)
        contrat.t_codigo = CLng(t_codigo)
        contrat.t_instrumento = t_instrumento
        contrat.t_mes_exp = t_mes_exp
        contrat.t_nm_e = t_nm_e
        contrat.t_nombre = t_nombre
        contrat.t_num_tar = CLng(t_num_tar)

        contrat.tipo_exposicion = CLng("0")

        ListContrat(0) = contrat
        Return ListContrat
    End Function

    ''' <summary>
    ''' Gives the same user and password as Seguridad, but in the type the emission request needs.
    ''' </summary>
    Public Function Seguridad1(ByVal Obj As PolizaVO) As Modelo.DatosSeguridad1()
        Dim listSeg(0) As Modelo.DatosSeguridad1
        Dim objSeg As New Modelo.DatosSeguridad1
        objSeg.CveUsuario = Obj.Config.Atlas.User
        objSeg.Password = Obj.Config.Atlas.Pass
        listSeg(0) = objSeg
        Return listSeg
    End Function

    ''' <summary>
    ''' Builds the emission coverage list. It mirrors CoberturasCot slot for slot, so a change to
    ''' one must be copied to the other. Left("WILLI", 4) is "WILL", so any configuration starting
    ''' with WILL matches.
    ''' </summary>
    Public Function CoberturasEmi(ByVal TP As TipoPlan) As Modelo.DetCoberEA()
        Dim NumCob As Integer = 6
        If Left(General.Config, 4) = Left("ANCA", 4) Then
            NumCob = 13
        ElseIf Left(General.Config, 4) = Left("CAEM", 4) OrElse Left(General.Config, 4) = Left("WILLI", 4) Then
            NumCob = 10
        End If
        ' The upper bound NumCob gives NumCob+1 slots: 14 for ANCA, 11 for CAEM or WILL, and 7 for
        ' any other prefix, whose general coverages, RT and DM take slots 0 to 6. Every index
        ' written below must fit the size chosen here for the same prefix.
        Dim ListCob(NumCob) As Modelo.DetCoberEA

        ' Slots 0 to 4 are filled for every prefix except ANCA and CAEM. For those two, these
        ' slots stay Nothing.
        If (Left(General.Config, 4) <> Left("ANCA", 4) AndAlso Left(General.Config, 4) <> Left("CAEM", 4)) OrElse Left(General.Config, 4) = Left("WILLI", 4) Then
            ListCob(0) = Cobertura1(3, 0, General.CobRC)
            ListCob(1) = Cobertura1(4, 0, General.CobGM)
            ListCob(2) = Cobertura1(96, 0, General.CobRCMC)
            ListCob(3) = Cobertura1(33, 0, 0)
            ListCob(4) = Cobertura1(34, 0, 2000000)
        End If

        ' Under a GFLE prefix, slots 5 and 6 are left Nothing. Otherwise RT goes in slot 5 for RC,
        ' Full and Amplia, and DM goes in slot 6 only for Full and Amplia. Other plans get the
        ' empty code 0.
        If Left(General.Config, 4) <> Left("GFLEX", 4) Then
            Select Case TP
                Case TipoPlan.RC, TipoPlan.Full, TipoPlan.Amplia
                    ListCob(5) = Cobertura1(2, General.CobRT, 0)
                Case Else
                    ListCob(5) = Cobertura1(0, 0, 0)
            End Select

            Select Case TP
                Case TipoPlan.Full, TipoPlan.Amplia
                    ListCob(6) = Cobertura1(1, General.CobDM, 0)
                Case Else
                    ListCob(6) = Cobertura1(0, 0, 0)
            End Select
        End If


        ' CAEM and WILL fill slots 7 to 10. Slot 8 always holds the empty code 0. Codes 82 and 48
        ' are sent only when their amounts are non-zero.
        If Left(General.Config, 4) = Left("CAEM", 4) OrElse Left(General.Config, 4) = Left("WILLI", 4) Then
            If General.CobRExt <> 0 Then
                ListCob(7) = Cobertura1(82, 0, General.CobRExt)
            Else
                ListCob(7) = Cobertura1(0, 0, 0)
            End If
            ListCob(8) = Cobertura1(0, 0, 0)
            If General.CobMC <> 0 Then
                ListCob(9) = Cobertura1(48, 0, General.CobMC)
            Else
                ListCob(9) = Cobertura1(0, 0, 0)
            End If
            ' Code 98 is added only when CobSA is exactly 10 and the plan is RC, Full or Amplia.
            If General.CobSA = 10 Then
                Select Case TP
                    Case TipoPlan.RC, TipoPlan.Full, TipoPlan.Amplia
                        ListCob(10) = Cobertura1(98, 0, 0)
                    Case Else
                        ListCob(10) = Cobertura1(0, 0, 0)
                End Select
            Else
                ListCob(10) = Cobertura1(0, 0, 0)
            End If
        ElseIf Left(General.Config, 4) = Left("ANCA", 4) Then
            Select Case TP
                Case TipoPlan.RC, TipoPlan.Full, TipoPlan.Amplia
                    ListCob(7) = Cobertura1(82, 0, General.CobRExt)
                Case Else
                    ListCob(7) = Cobertura1(0, 0, 0)
            End Select
            If TP = TipoPlan.Amplia Then
                ListCob(8) = Cobertura1(81, 0, 0)
                ListCob(9) = Cobertura1(58, 0, 0)
                ListCob(10) = Cobertura1(83, 0, 0)
                ListCob(11) = Cobertura1(48, 0, General.CobMC)
                ListCob(12) = Cobertura1(98, 0, 0)
                ListCob(13) = Cobertura1(103, 0, 25000)
            Else
                ListCob(8) = Cobertura1(0, 0, 0)
                ListCob(9) = Cobertura1(0, 0, 0)
                ListCob(10) = Cobertura1(0, 0, 0)
                ListCob(11) = Cobertura1(0, 0, 0)
                ListCob(12) = Cobertura1(0, 0, 0)
                ListCob(13) = Cobertura1(0, 0, 0)
            End If
        Else
            ListCob(0) = Cobertura1(4, 0, General.CobGM)
            ListCob(1) = Cobertura1(31, 0, General.CobRExt)
        End If

        Return ListCob
    End Function

    ''' <summary>
    ''' Stores the sum insured as text in Descripcion and the deductible in DValor, which is the
    ''' field layout the emission type expects.
    ''' </summary>
    Public Function Cobertura1(ByVal Cob As Integer, ByVal Ded As Integer, ByVal SA As Integer) As Modelo.DetCoberEA
        Dim Cobertura As New Modelo.DetCoberEA
        Cobertura.Cobertura = Cob
        Cobertura.DValor = Ded
        Cobertura.Descripcion = CStr(SA)
        Return Cobertura
    End Function

    ''' <summary>
    ''' Sends a new-quote endorsement, with no issued policy (NoPoliza 0) and reexpedition 1, over
    ''' the policy's validity dates.
    ''' </summary>
    Public Function Endoso(ByVal Obj As PolizaVO) As Modelo.DatosEndoso()
        Dim ListEndoso(0) As Modelo.DatosEndoso
        Dim ds As New Modelo.DatosEndoso
        ds.AEmision = 0
        ds.FechaIni = Format(Obj.FechaInicio, "yyyy-MM-dd")
        ds.FinVigenciaCot = Format(Obj.FechaTermino, "yyyy-MM-dd")
        ds.NoPoliza = 0
        ds.NoReexp = 1
        ListEndoso(0) = ds
        Return ListEndoso
    End Function

    ''' <summary>
    ''' A vehicle key of six or more characters switches to product 69 with Serv 1. It also takes
    ''' the pickup UDI percent and discount. Serv feeds Servicio, TipoCarga, Tipo_Uso and
    ''' Tipo_Calculo.
    ''' </summary>
    Public Function Poliza(ByVal Obj As PolizaVO) As Modelo.DatosNuevaCot()
        Dim Cve_ud As String = Obj.Config.Atlas.ClaveUdi
        Dim Prod As Integer = 1
        Dim Serv As Integer = 0
        Dim poruid As Integer = Obj.Config.Atlas.PorcUdiAut
        Dim Desc As Integer = Convert.ToInt32(Obj.Config.Atlas.Descuento)
        If Len(Obj.Vehiculo.Atlas.Clave) >= 6 Then
            Prod = 69
            Serv = 1
            poruid = Obj.Config.Atlas.PorcUdiPik
            Desc = Convert.ToInt32(Obj.Config.Atlas.DescuentoPik)
        End If
        Dim CveCal As Integer = 1
        Dim valor As Integer = 1
        ' Only the commercial sum insured sends calculation key 14 with the vehicle's value. Any
        ' other choice sends key 1 and value 1.
        If Obj.SumaAsegurada = SumaAsegurada.Comercial Then
            CveCal = 14
            valor = Convert.ToInt32(Obj.Vehiculo.Valor)
        End If

        Dim ListCot(0) As Modelo.DatosNuevaCot
        Dim objPoliza As New Modelo.DatosNuevaCot
        ' The agent, business, UDI and vehicle keys, and the model, must all be numeric strings,
        ' or CLng throws.
        objPoliza.Agente = CLng(Obj.Config.Atlas.NoAgente)
        objPoliza.Coberturas = CoberturasCot(Obj.TipoPlan)
        objPoliza.CveCalculo = CveCal
        objPoliza.CveNegocio = CLng(Obj.Config.Atlas.NoNegocio)
        objPoliza.CveUdi = CLng(Cve_ud)
        objPoliza.CveVehiculo = CLng(Obj.Vehiculo.Atlas.Clave)
        objPoliza.DescVehiculo = ""
        objPoliza.Descuento = Desc
        objPoliza.DobleRem = "N" 'N= No S= Si
        objPoliza.EdoCircula = CLng(Obj.Asegurado.Direccion.CodEstado)
        ' An unmapped payment frequency makes FPago return "", and CLng("") throws here.
        objPoliza.FPago = CLng(FPago(Obj.FormaPago))
        objPoliza.Modelo = CLng(Obj.Vehiculo.Modelo)
        objPoliza.Moneda = 1
        objPoliza.No_pasajeros = 0
        objPoliza.Plan = Paquete(Obj.TipoPlan, Obj.Vehiculo.Atlas.Clave)
        objPoliza.PorUdi = poruid
        objPoliza.Producto = Prod
        objPoliza.Servicio = Serv
        objPoliza.Sucursal = Obj.Config.Atlas.Oficina
        objPoliza.TipCveVehi = 1
        objPoliza.TipoCarga = Serv
        objPoliza.Tipo_Uso = Serv
        objPoliza.Uso = 1
        objPoliza.ValVehiculo = valor
        objPoliza.Tipo_Calculo = Serv

        ListCot(0) = objPoliza
        Return ListCot
    End Function


    ''' <summary>
    ''' Builds the quote coverage list in the same slots, under the same prefix rules, as
    ''' CoberturasEmi, but in the quote type. In that type the sum insured is numeric.
    ''' </summary>
    Public Function CoberturasCot(ByVal TP As TipoPlan) As Modelo.Coberturas1()

        Dim NumCob As Integer = 6
        If Left(General.Config, 4) = Left("ANCA", 4) Then
            NumCob = 13
        ElseIf Left(General.Config, 4) = Left("CAEM", 4) OrElse Left(General.Config, 4) = Left("WILLI", 4) Then
            NumCob = 10
        End If
        ' The upper bound NumCob gives NumCob+1 slots: 14 for ANCA, 11 for CAEM or WILL, and 7 for
        ' any other prefix, whose general coverages, RT and DM take slots 0 to 6. Every index
        ' written below must fit the size chosen here for the same prefix.
        Dim ListCob(NumCob) As Modelo.Coberturas1

        If (Left(General.Config, 4) <> Left("ANCA", 4) AndAlso Left(General.Config, 4) <> Left("CAEM", 4)) OrElse Left(General.Config, 4) = Left("WILLI", 4) Then
            ListCob(0) = Cobertura(3, 0, General.CobRC)
            ListCob(1) = Cobertura(4, 0, General.CobGM)
            ListCob(2) = Cobertura(96, 0, General.CobRCMC)
            ListCob(3) = Cobertura(33, 0, 0)
            ListCob(4) = Cobertura(34, 0, 2000000)
        End If

        If Left(General.Config, 4) <> Left("GFLEX", 4) Then
            Select Case TP
                Case TipoPlan.RC, TipoPlan.Full, TipoPlan.Amplia
                    ListCob(5) = Cobertura(2, General.CobRT, 0)
                Case Else
                    ListCob(5) = Cobertura(0, 0, 0)
            End Select

            Select Case TP
                Case TipoPlan.Full, TipoPlan.Amplia
                    ListCob(6) = Cobertura(1, General.CobDM, 0)
                Case Else
                    ListCob(6) = Cobertura(0, 0, 0)
            End Select
        End If

        If Left(General.Config, 4) = Left("CAEM", 4) OrElse Left(General.Config, 4) = Left("WILLI", 4) Then
            If General.CobRExt <> 0 Then
                ListCob(7) = Cobertura(82, 0, General.CobRExt)
            Else
                ListCob(7) = Cobertura(0, 0, 0)
            End If
            ListCob(8) = Cobertura(0, 0, 0)
            If General.CobMC <> 0 Then
                ListCob(9) = Cobertura(48, 0, General.CobMC)
            Else
                ListCob(9) = Cobertura(0, 0, 0)
            End If
            If General.CobSA = 10 Then
                Select Case TP
                    Case TipoPlan.RC, TipoPlan.Full, TipoPlan.Amplia
                        ListCob(10) = Cobertura(98, 0, 0)
                    Case Else
                        ListCob(10) = Cobertura(0, 0, 0)
                End Select
            Else
                ListCob(10) = Cobertura(0, 0, 0)
            End If
        ElseIf Left(General.Config, 4) = Left("ANCA", 4) Then
            Select Case TP
                Case TipoPlan.RC, TipoPlan.Full, TipoPlan.Amplia
                    ListCob(7) = Cobertura(82, 0, General.CobRExt)
                Case Else
                    ListCob(7) = Cobertura(0, 0, 0)
            End Select
            If TP = TipoPlan.Amplia Then
                ListCob(8) = Cobertura(81, 0, 0)
                ListCob(9) = Cobertura(58, 0, 0)
                ListCob(10) = Cobertura(83, 0, 0)
                ListCob(11) = Cobertura(48, 0, General.CobMC)
                ListCob(12) = Cobertura(98, 0, 0)
                ListCob(13) = Cobertura(103, 0, 25000)
            Else
                ListCob(8) = Cobertura(0, 0, 0)
                ListCob(9) = Cobertura(0, 0, 0)
                ListCob(10) = Cobertura(0, 0, 0)
                ListCob(11) = Cobertura(0, 0, 0)
                ListCob(12) = Cobertura(0, 0, 0)
                ListCob(13) = Cobertura(0, 0, 0)
            End If
        Else
            ListCob(0) = Cobertura(4, 0, General.CobGM)
            ListCob(1) = Cobertura(31, 0, General.CobRExt)
        End If

        Return ListCob
    End Function

    ''' <summary>
    ''' Unlike Cobertura1, this version keeps the sum insured as a number and the deductible in
    ''' Deducible.
    ''' </summary>
    Public Function Cobertura(ByVal Cob As Integer, ByVal Ded As Integer, ByVal SA As Integer) As Modelo.Coberturas1
        Dim objCob As New Modelo.Coberturas1
        objCob.Cobertura = Cob
        objCob.Deducible = Ded
        objCob.SumaAsegurada = SA

        Return objCob
    End Function

    ''' <summary>
    ''' Wraps the configured user and password in the one-element array the quote request expects.
    ''' </summary>
    Public Function Seguridad(ByVal obj As PolizaVO) As Modelo.DatosSeguridad()
        Dim ListSeg(0) As Modelo.DatosSeguridad
        Dim objSeg As New Modelo.DatosSeguridad
        objSeg.CveUsuario = obj.Config.Atlas.User
        objSeg.Password = obj.Config.Atlas.Pass
        ListSeg(0) = objSeg
        Return ListSeg
    End Function

End Class
