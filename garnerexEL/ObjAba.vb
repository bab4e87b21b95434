' Builds the XML request bodies for one insurer's quote (COT), emission (EMI) and print (IM)
' services, and calls its catalog, lookup and registration services to fill in the municipality
' and the person, address and transaction IDs. CotizacionAba assembles the quote from a PolizaVO,
' drawing on Pago, Paquete, CodMunicipio and Coberturas, and Coberturas builds each COB element
' through Cobertura. EmisionAba reads stored quote IDs from the PolizaCot table, then calls
' Persona for the insured and then the contracting party, passing one ByRef error string through
' both calls. The second call and the INCISO block run only while that string stays empty.
' CodMunicipio changes the policy's address object and the CodPostal table as a side effect, and
' the Token methods copy the same configured credentials into each service proxy's own token type.
Imports System.Web
Imports System.Xml
Imports System.Xml.Linq
Imports System.Xml.XPath
Imports Newtonsoft.Json
Imports System.Data
Imports System.Data.SqlClient
Imports System.ServiceModel
Imports garnerex.VO

Public Class ObjAba

    ''' <summary>
    ''' TipoSA starts at 1 and becomes 2 when VC1 is True. A Factura sum insured then overrides it
    ''' to 3 and TC overrides it to 5, so the later checks win. For example, VC1 True with
    ''' SumaAsegurada = Factura sends TSA 3, and VC1 True with TC sends TSA 5.
    ''' </summary>
    Public Function CotizacionAba(ByVal Obj As PolizaVO) As XElement
        Dim Auto As Integer = 1
        Dim TipoSA As Integer = 1

        If VC1 = True Then
            TipoSA = 2
        End If
        If AutoAño(CInt(Obj.Vehiculo.Modelo)) = True Then
            Auto = 0
        End If

        If Obj.SumaAsegurada = Enums.SumaAsegurada.Factura Then
            Auto = 0
            TipoSA = 3
        End If

        If Obj.SumaAsegurada = Enums.SumaAsegurada.TC Then
            TipoSA = 5
        End If

        ' XName.Get with an empty namespace and empty content makes a plain COT root. Children are
        ' appended in Add order, and that order is the order they serialize in.
        Dim ObjCOT As XElement = New XElement(XName.Get("COT", ""), "")
        Dim ObjDG As XElement = New XElement("DG")
            ' The DG block takes its business identifiers from Obj.Config.Aba, so every quote
            ' built with one configuration shares the same NEG, AGE, CON, TAR and AGRUPA values.
            Dim ObjNEG As XElement = New XElement("NEG") : ObjNEG.Value = Obj.Config.Aba.NoNegocio
            Dim ObjAGE As XElement = New XElement("AGE") : ObjAGE.Value = Obj.Config.Aba.NoAgente
            Dim ObjCON As XElement = New XElement("CON") : ObjCON.Value = Obj.Config.Aba.Conducto
            Dim ObjTAR As XElement = New XElement("TAR") : ObjTAR.Value = Obj.Config.Aba.NoTarifa
            ' The validity dates are formatted as four-digit year, two-digit month and two-digit
            ' day, separated by hyphens.
            Dim ObjINIVIG As XElement = New XElement("INIVIG") : ObjINIVIG.Value = Format(Obj.FechaInicio, "yyyy-MM-dd")
            Dim ObjFINVIG As XElement = New XElement("FINVIG") : ObjFINVIG.Value = Format(Obj.FechaTermino, "yyyy-MM-dd")
            Dim ObjTS As XElement = New XElement("TS") : ObjTS.Value = 2
            Dim ObjAGRUPA As XElement = New XElement("AGRUPA") : ObjAGRUPA.Value = Obj.Config.Aba.Agrupacion
            Dim ObjTC As XElement = New XElement("TC") : ObjTC.Value = 1
            ' Pago returns a string code whose table depends on SR1, so the same FormaPago can
            ' send different FP values.
            Dim ObjFP As XElement = New XElement("FP") : ObjFP.Value = Pago(Obj.FormaPago)
            ObjDG.Add(ObjNEG, ObjAGE, ObjCON, ObjTAR, ObjINIVIG, ObjFINVIG, ObjTS, ObjAGRUPA, ObjTC, ObjFP)
        Dim ObjINCISOS As XElement = New XElement("INCISOS")
            Dim ObjINCISO As XElement = New XElement("INCISO")
                ' The quote always carries exactly one INCISO, keyed by the vehicle's Aba.Clave
                ' and Modelo.
                Dim ObjCVEVEH As XElement = New XElement("CVEVEH") : ObjCVEVEH.Value = Obj.Vehiculo.Aba.Clave
                Dim ObjDESC As XElement = New XElement("DESC")
                Dim ObjMOD As XElement = New XElement("MOD") : ObjMOD.Value = Obj.Vehiculo.Modelo
                Dim ObjPAQ As XElement = New XElement("PAQ") : ObjPAQ.Value = Paquete(Obj.TipoPlan)
                Dim ObjEDO As XElement = New XElement("EDO") : ObjEDO.Value = Obj.Asegurado.Direccion.CveEstado1
                ' CodMunicipio may call the catalog web service and update the database before
                ' this value is set, so building a quote is not free of side effects.
                Dim ObjMUN As XElement = New XElement("MUN") : ObjMUN.Value = CodMunicipio(Obj)
                Dim ObjSERV As XElement = New XElement("SERV") : ObjSERV.Value = 1
                Dim ObjUSO As XElement = New XElement("USO") : ObjUSO.Value = 1
                Dim ObjTDED As XElement = New XElement("TDED") : ObjTDED.Value = 1
                Dim ObjTSA As XElement = New XElement("TSA") : ObjTSA.Value = TipoSA
                Dim ObjPD As XElement = New XElement("PD")
                ' The state key is compared as a string, so only the exact two-character keys "09"
                ' and "15" pick DescuentoExt. An unpadded "9" falls to Descuento.
                Select Case Obj.Asegurado.Direccion.CveEstado1
                    Case "09", "15"
                        ObjPD.Value = Obj.Config.Aba.DescuentoExt
                    Case Else
                        ObjPD.Value = Obj.Config.Aba.Descuento
                End Select
                Dim ObjPB As XElement = New XElement("PB") : ObjPB.Value = 0
                ' Coberturas returns a complete COBS element that depends on TipoPlan,
                ' SumaAsegurada and Config.
                Dim ObjCOBS As XElement = Coberturas(Obj)
            ' DESC is added as an empty element.
            ObjINCISO.Add(ObjCVEVEH, ObjDESC, ObjMOD, ObjPAQ, ObjEDO, ObjMUN, ObjSERV, ObjUSO, ObjTDED, ObjTSA, ObjPD, ObjPB, ObjCOBS)
            ' For TC quotes, the FL/VIN block goes after COBS, so it is the last child of INCISO.
            If Obj.SumaAsegurada = Enums.SumaAsegurada.TC Then
                ObjINCISO.Add(vSerie(Obj.Vehiculo.Serie))
            End If
            ObjINCISOS.Add(ObjINCISO)
        ObjCOT.Add(ObjDG, ObjINCISOS)

        Return ObjCOT
    End Function

    ''' <summary>
    ''' An empty CveMunicipio triggers a lookup, and in VB a Nothing string also compares equal to
    ''' "". The result is written back onto the address, so later calls reuse it. If the lookup
    ''' fails it returns "", the field stays empty, and the next call tries again.
    ''' </summary>
    Public Function CodMunicipio(Obj As PolizaVO) As String
        If Obj.Asegurado.Direccion.CveMunicipio = "" Then
            Obj.Asegurado.Direccion.CveMunicipio = ConsumirObtenerMunicipioPorCP(Obj)
        End If
        Return Obj.Asegurado.Direccion.CveMunicipio
    End Function

    ''' <summary>
    ''' Sends a CAT request (NEG plus postal code) to the catalog service and returns the MPO value
    ''' from the reply. On success it also stores that municipality in CodPostal. On a service fault
    ''' it logs through OnErrorX and returns "".
    ''' </summary>
    Public Function ConsumirObtenerMunicipioPorCP(Obj As PolizaVO) As String
        Dim CP As String = Obj.Asegurado.Direccion.CodigoPostal

        Dim ObjCAT As XElement = New XElement(XName.Get("CAT", ""), "")
        Dim ObjNEG As XElement = New XElement("NEG") : ObjNEG.Value = Obj.Config.Aba.NoNegocio
        Dim ObjCP As XElement = New XElement("CP") : ObjCP.Value = CP
        ObjCAT.Add(ObjNEG, ObjCP)

        Dim Resp As String = ""
        Dim ErrorWS As String = ""
        ' The client is built from EndPointCat, with 300 passed to Bindings. It is created before
        ' the Try so the Finally can always close it, whether the call returns or faults.
        Dim WS As New aCatalogo.ACCatalogosClient(Bindings(Obj.Config.Aba.EndPointCat, 300), EndPoint(Obj.Config.Aba.EndPointCat))
        Try
            Resp = WS.ObtenerMunicipioPorCP(TokenCat(Obj), ObjCAT.ToString)
        Catch ex As FaultException(Of aCatalogo.Error)
            ' VB string literals do not process escape sequences, so each \n stays as those two
            ' characters in the message.
            ErrorWS = String.Format("Ocurrio un error en el WCF:\n Mensaje: {0}\n :: Origen: {1}\n Stack: {2}", ex.Detail.Mensaje, ex.Detail.Origen, ex.Detail.StackTrace)
        Finally
            CierraCliente(WS)
        End Try

        Dim ValResp As String = ""
        If ErrorWS <> "" Then
            ' The fault text is handed to OnErrorX with the postal code as context. ValResp stays
            ' "", and that is what the caller receives.
            ErrorWS = OnErrorX(Enums.Evento.Cotizador, Enums.TipoMensaje.ErrorWS, Enums.Aseguradora.Aba, CP, ErrorWS, "Municipio", True)
        Else
            Dim xDoc As XDocument = XDocument.Parse(Resp)
            ' Takes the first MPO child directly under the reply root. Nested MPO elements are not
            ' searched.
            Dim ObjMUN As XElement = xDoc.Root.Elements(XName.Get("MPO", "")).FirstOrDefault

            ValResp = ObjMUN.Value.ToString

            ' Stores the returned municipality on every CodPostal row whose d_codigo equals the
            ' postal code. The Using block disposes the connection even if ExecuteNonQuery throws.
            Using conn As New SqlConnection(strAdmonConnection)
                conn.Open()
                Dim cmd1 As New SqlCommand("UPDATE CodPostal SET id_asenta_cpmun = @mun WHERE (d_codigo = @cp ) ", conn)
                cmd1.Parameters.AddWithValue("@mun", ValResp)
                ' If(CP, "") sends an empty string instead of Nothing when the postal code is
                ' missing.
                cmd1.Parameters.AddWithValue("@cp", If(CP, ""))
                cmd1.ExecuteNonQuery()
                conn.Close()
            End Using
        End If

        Return ValResp
    End Function

    ''' <summary>
    ''' Uses the function name as its return variable, so any plan not listed returns 0.
    ''' LimitadoPlus and ResponsabilidadCivilPlus share code 460, and AmplioPlus and PremiumPlus
    ''' share code 1.
    ''' </summary>
    Public Function Paquete(Tipo As Enums.TipoPlan) As Integer
        Paquete = 0
        Select Case Tipo
            Case Enums.TipoPlan.AmplioPlus, Enums.TipoPlan.PremiumPlus : Paquete = 1
            Case Enums.TipoPlan.Amplio : Paquete = 2
            Case Enums.TipoPlan.LimitadoPlus, Enums.TipoPlan.ResponsabilidadCivilPlus : Paquete = 460
            Case Enums.TipoPlan.ResponsabilidadCivil : Paquete = 3
        End Select
    End Function

    ''' <summary>
    ''' Integer literals are converted to strings when assigned to FormaP. Contado gives "12" under
    ''' either table, while Semestral gives "34" when SR1 is True and "1" otherwise. Any payment
    ''' form not listed returns "".
    ''' </summary>
    Public Function Pago(Forma As Enums.FormaPago) As String

        Dim FormaP As String = ""

        If SR1 Then
            Select Case Forma
                Case Enums.FormaPago.Contado : FormaP = 12
                Case Enums.FormaPago.Bimestral : FormaP = 35
                Case Enums.FormaPago.Cuatrimestral : FormaP = 36
                Case Enums.FormaPago.Semestral : FormaP = 34
            End Select
        Else
            Select Case Forma
                Case Enums.FormaPago.Contado : FormaP = 12
                Case Enums.FormaPago.Bimestral : FormaP = 2
                Case Enums.FormaPago.Cuatrimestral : FormaP = 3
                Case Enums.FormaPago.Semestral : FormaP = 1
            End Select
        End If

        Return FormaP
    End Function

    ''' <summary>
    ''' Resolves PID, DID and TID for one person. It first looks the person up by RFC. If the person
    ''' is not found, it registers the person and address in full. If found, Poliza.Linea for
    ''' Obj.Code decides between registering a new address and reading an existing one. A service
    ''' fault sets CodigoError to the fault message and returns Nothing. Without a declared return
    ''' type the result is Object, and the caller assigns it to PersonaVO.
    ''' </summary>
    Public Function Persona(Obj As PolizaVO, ObjPer As PersonaClass, ByRef CodigoError As String)
        Dim ObjPersona As New PersonaVO
        Dim PID As Integer = 0
        Dim DID As Integer = 0
        Dim TID As Integer = 0

        Dim ObjDoc As XDocument
        Dim TpoPersona As Integer = 0
        ' Any TpoPersona text starting with "M" gives 1 and everything else gives 0. Later, 0
        ' selects the FISICA block and 1 selects MORAL.
        If Microsoft.VisualBasic.Left(ObjPer.TpoPersona, 1) = "M" Then
            TpoPersona = 1
        End If

        ' Splits the RFC into its last three characters (HCVE) and everything before them (RFC),
        ' so a 13-character RFC becomes 10 plus 3. An RFC shorter than three characters, including
        ' Nothing, gives Left a negative length, which raises an ArgumentException.
        Dim Rfc00 As String = ObjPer.Rfc
        Rfc00 = Microsoft.VisualBasic.Left(Rfc00, Len(Rfc00) - 3)
        Dim Rfc01 As String = ObjPer.Rfc
        Rfc01 = Microsoft.VisualBasic.Right(Rfc01, 3)

        ' Genero text starting with "M" sends SEXO 0, and anything else sends 1.
        Dim Genero As Integer = 1
        If Microsoft.VisualBasic.Left(ObjPer.Genero, 1) = "M" Then
            Genero = 0
        End If

        Dim Resp As String

        ' The lookup request carries only TP, RFC and HCVE. The outer Catch handles a fault from
        ' the inner Try, after the Finally has closed the client.
        Try
            Dim ObjXML As XElement = New XElement(XName.Get("XML", ""), "")
            Dim ObjDP As XElement = New XElement("DP")
            Dim ObjTP As XElement = New XElement("TP") : ObjTP.Value = TpoPersona
            Dim ObjRFC As XElement = New XElement("RFC") : ObjRFC.Value = Rfc00
            Dim ObjHCVE As XElement = New XElement("HCVE") : ObjHCVE.Value = Rfc01
            ObjDP.Add(ObjTP, ObjRFC, ObjHCVE)
            ObjXML.Add(ObjDP)
            Dim ObjCadena As String = ObjXML.ToString()

            Dim WS As New aConsulta.PCConsultasClient(Bindings(Obj.Config.Aba.EndPointCon, 300), EndPoint(Obj.Config.Aba.EndPointCon))
            Try
                Resp = WS.ConsultaPersonas(TokenCon(Obj), ObjCadena)
            Finally
                CierraCliente(WS)
            End Try

            ObjDoc = XDocument.Parse(Resp)

        Catch ex As FaultException(Of aConsulta.Error)
            CodigoError = ex.Detail.Mensaje
            Return Nothing
        End Try

        ' An empty lookup serializes exactly as "<PERSONAS />". In that case PID stays 0, which
        ' sends control to the registration branch below. Any other serialized form is treated as
        ' a found person.
        If ObjDoc.ToString <> "<PERSONAS />" Then

            ' Nothing earlier in this method sets CodigoError without returning, so this branch
            ' runs only when the caller passed in a non-empty value.
            If CodigoError <> "" Then
                CodigoError = OnErrorX(Enums.Evento.EmisiónPersona, Enums.TipoMensaje.ErrorWS, Enums.Aseguradora.Aba, "", CodigoError, "Persona", True)
            Else
                ' PID comes from the first PERSONA/PID in the reply and must be present and
                ' numeric for CInt to succeed.
                Dim av As XElement = ObjDoc.Root.Elements(XName.Get("PERSONA", "")).Elements(XName.Get("PID", "")).FirstOrDefault
                PID = CInt(av.Value.ToString)
            End If
        End If

        If CodigoError = "" Then
            ' PID 0 means no existing person, so the full DP with identity, address, phones and
            ' e-mail is registered.
            If PID = 0 Then
                Try
                    Dim ObjXML As XElement = New XElement(XName.Get("XML", ""), "")
                    Dim ObjDP As XElement = New XElement("DP")
                    Dim ObjTP As XElement = New XElement("TP") : ObjTP.Value = TpoPersona
                    Dim ObjRFC As XElement = New XElement("RFC") : ObjRFC.Value = Rfc00
                    Dim ObjHCVE As XElement = New XElement("HCVE") : ObjHCVE.Value = Rfc01
                    ' Both FISICA and MORAL are built every time, but only the one matching
                    ' TpoPersona is attached to DP.
                    Dim ObjFISICA As XElement = New XElement("FISICA")
                    Dim ObjPNOM As XElement = New XElement("PNOM") : ObjPNOM.Value = ObjPer.Nombres
                    Dim ObjSNOM As XElement = New XElement("SNOM") : ObjSNOM.Value = ""
                    Dim ObjAPP As XElement = New XElement("APP") : ObjAPP.Value = ObjPer.ApellidoPat
                    Dim ObjAPM As XElement = New XElement("APM") : ObjAPM.Value = ObjPer.ApellidoMat
                    Dim ObjSEXO As XElement = New XElement("SEXO") : ObjSEXO.Value = Genero
                    ' EDOCIVIL is fixed at 2 and SNOM is always empty. The whole of Nombres goes
                    ' in PNOM.
                    Dim ObjEDOCIVIL As XElement = New XElement("EDOCIVIL") : ObjEDOCIVIL.Value = 2
                    ObjFISICA.Add(ObjRFC, ObjHCVE, ObjPNOM, ObjSNOM, ObjAPP, ObjAPM, ObjSEXO, ObjEDOCIVIL)

                    Dim ObjMORAL As XElement = New XElement("MORAL")
                    Dim ObjRS As XElement = New XElement("RS") : ObjRS.Value = ObjPer.RazonSoc
                    Dim ObjNOMCOM As XElement = New XElement("NOMCOM") : ObjNOMCOM.Value = ObjPer.RazonSoc
                    ' GIRO is the text DescGiro returns for the person's Adicionales.Giro code.
                    Dim ObjGIRO As XElement = New XElement("GIRO") : ObjGIRO.Value = DescGiro(Enums.Aseguradora.Aba, ObjPer.Adicionales.Giro)
                    Dim ObjREGIMEN As XElement = New XElement("REGIMEN") : ObjREGIMEN.Value = 1
                    Dim ObjTS As XElement = New XElement("TS") : ObjTS.Value = 1
                    ObjMORAL.Add(ObjRFC, ObjHCVE, ObjRS, ObjNOMCOM, ObjGIRO, ObjREGIMEN, ObjTS)

                    If TpoPersona = 0 Then
                        ObjDP.Add(ObjTP, ObjFISICA)
                    Else
                        ObjDP.Add(ObjTP, ObjMORAL)
                    End If

                    Dim ObjDOMICILIO As XElement = New XElement("DOMICILIO")
                    Dim ObjTIPODIR As XElement = New XElement("TIPODIR") : ObjTIPODIR.Value = 1
                    Dim ObjCALLE As XElement = New XElement("CALLE") : ObjCALLE.Value = ObjPer.Direccion.Calle
                    Dim ObjNUMEXT As XElement = New XElement("NUMEXT") : ObjNUMEXT.Value = ObjPer.Direccion.NoExt
                    Dim ObjNUMINT As XElement = New XElement("NUMINT") : ObjNUMINT.Value = ObjPer.Direccion.NoInt
                    Dim ObjCOL As XElement = New XElement("COL") : ObjCOL.Value = ObjPer.Direccion.Colonia
                    Dim ObjCP As XElement = New XElement("CP") : ObjCP.Value = ObjPer.Direccion.CodigoPostal
                    Dim ObjPOB As XElement = New XElement("POB") : ObjPOB.Value = ObjPer.Direccion.Municipio
                    ObjDOMICILIO.Add(ObjTIPODIR, ObjCALLE, ObjNUMEXT, ObjNUMINT, ObjCOL, ObjCP, ObjPOB)

                    Dim ObjTELEFONO As XElement = New XElement("TELEFONO")
                    Dim ObjLADA As XElement = New XElement("LADA") : ObjLADA.Value = ObjPer.Direccion.Lada
                    ' Keeps only the last eight characters of the phone number. For example,
                    ' "5512345678" becomes "12345678", and shorter numbers are sent whole.
                    Dim ObjNUMERO As XElement = New XElement("NUMERO") : ObjNUMERO.Value = Microsoft.VisualBasic.Right(ObjPer.Direccion.Telefono, 8)
                    ObjTELEFONO.Add(ObjLADA, ObjNUMERO)

                    Dim ObjCELULAR As XElement = New XElement("CELULAR")
                    ' LADA and NUMERO already belong to TELEFONO, so Add copies them here and
                    ' CELULAR repeats the same phone.
                    ObjCELULAR.Add(ObjLADA, ObjNUMERO)

                    Dim ObjCORREO As XElement = New XElement("CORREO") : ObjCORREO.Value = ObjPer.Correo
                    ObjDP.Add(ObjDOMICILIO, ObjTELEFONO, ObjCELULAR, ObjCORREO)

                    ObjXML.Add(ObjDP)
                    Dim ObjCadena As String = ObjXML.ToString()

                    ' Registration uses a separate proxy, endpoint and token (TokenReg) from the
                    ' lookup service.
                    Dim WS As New aRegistro.PCRegistroClient(Bindings(Obj.Config.Aba.EndPointReg, 300), EndPoint(Obj.Config.Aba.EndPointReg))
                    Try
                        Resp = WS.ConsultaRegistraPersona(TokenReg(Obj), ObjCadena)
                    Finally
                        CierraCliente(WS)
                    End Try

                    ObjDoc = XDocument.Parse(Resp)

                Catch ex As FaultException(Of aRegistro.Error)
                    CodigoError = ex.Detail.Mensaje
                    Return Nothing
                End Try

                If CodigoError <> "" Then
                    CodigoError = OnErrorX(Enums.Evento.EmisiónPersona, Enums.TipoMensaje.ErrorWS, Enums.Aseguradora.Aba, "", CodigoError, "Persona", True)
                Else
                    ' A registration reply returns TPID, TDIRID and TRANID, each read from the
                    ' first match under PERSONA, DIRECCION and TRANSACCION. All three must be
                    ' present and numeric.
                    Dim av As XElement = ObjDoc.Root.Elements(XName.Get("PERSONA", "")).Elements(XName.Get("TPID", "")).FirstOrDefault
                    PID = CInt(av.Value.ToString)
                    av = ObjDoc.Root.Elements(XName.Get("DIRECCION", "")).Elements(XName.Get("TDIRID", "")).FirstOrDefault
                    DID = CInt(av.Value.ToString)
                    av = ObjDoc.Root.Elements(XName.Get("TRANSACCION", "")).Elements(XName.Get("TRANID", "")).FirstOrDefault
                    TID = CInt(av.Value.ToString)
                End If
            Else
                ' For an existing person, the Linea column of the Poliza row with NoCotizacion =
                ' Obj.Code decides which path to take. Rows(0) requires at least one such row; an
                ' empty result raises IndexOutOfRangeException.
                Dim dtProp As New DataTable
                Using daProp As New SqlDataAdapter("SELECT Linea FROM Poliza WHERE NoCotizacion = @code ", General.strAdmonConnection)
                    daProp.SelectCommand.Parameters.AddWithValue("@code", If(Obj.Code, ""))
                    daProp.Fill(dtProp)
                End Using
                Dim PropID As String = dtProp.Rows(0)("Linea").ToString
                ' Linea "1" registers a new address under the existing PID, and that reply yields
                ' the same three IDs as a full registration.
                If PropID.ToString = "1" Then
                    Try
                        Dim ObjXML As XElement = New XElement(XName.Get("XML", ""), "")
                        Dim ObjDP As XElement = New XElement("DP")
                        Dim ObjTP As XElement = New XElement("TP") : ObjTP.Value = TpoPersona
                        Dim ObjPID As XElement = New XElement("PID") : ObjPID.Value = PID
                        Dim ObjDOMICILIO As XElement = New XElement("DOMICILIO")
                        Dim ObjTIPODIR As XElement = New XElement("TIPODIR") : ObjTIPODIR.Value = 1
                        Dim ObjCALLE As XElement = New XElement("CALLE") : ObjCALLE.Value = ObjPer.Direccion.Calle
                        Dim ObjNUMEXT As XElement = New XElement("NUMEXT") : ObjNUMEXT.Value = ObjPer.Direccion.NoExt
                        Dim ObjNUMINT As XElement = New XElement("NUMINT") : ObjNUMINT.Value = ObjPer.Direccion.NoInt
                        Dim ObjCOL As XElement = New XElement("COL") : ObjCOL.Value = ObjPer.Direccion.Colonia
                        Dim ObjCP As XElement = New XElement("CP") : ObjCP.Value = ObjPer.Direccion.CodigoPostal
                        Dim ObjPOB As XElement = New XElement("POB") : ObjPOB.Value = ObjPer.Direccion.Municipio
                        ObjDOMICILIO.Add(ObjTIPODIR, ObjCALLE, ObjNUMEXT, ObjNUMINT, ObjCOL, ObjCP, ObjPOB)
                        ObjDP.Add(ObjTP, ObjPID, ObjDOMICILIO)
                        ObjXML.Add(ObjDP)
                        Dim ObjCadena As String = ObjXML.ToString()

                        Dim WS As New aRegistro.PCRegistroClient(Bindings(Obj.Config.Aba.EndPointReg, 300), EndPoint(Obj.Config.Aba.EndPointReg))
                        Try
                            Resp = WS.RegistraDireccionPersona(TokenReg(Obj), ObjCadena)
                        Finally
                            CierraCliente(WS)
                        End Try

                        ObjDoc = XDocument.Parse(Resp)

                    Catch ex As FaultException(Of aRegistro.Error)
                        CodigoError = ex.Detail.Mensaje
                        Return Nothing
                    End Try

                    If CodigoError <> "" Then
                        CodigoError = OnErrorX(Enums.Evento.EmisiónPersona, Enums.TipoMensaje.ErrorWS, Enums.Aseguradora.Aba, "", CodigoError, "Persona", True)
                    Else
                        Dim av As XElement = ObjDoc.Root.Elements(XName.Get("PERSONA", "")).Elements(XName.Get("TPID", "")).FirstOrDefault
                        PID = CInt(av.Value.ToString)
                        av = ObjDoc.Root.Elements(XName.Get("DIRECCION", "")).Elements(XName.Get("TDIRID", "")).FirstOrDefault
                        DID = CInt(av.Value.ToString)
                        av = ObjDoc.Root.Elements(XName.Get("TRANSACCION", "")).Elements(XName.Get("TRANID", "")).FirstOrDefault
                        TID = CInt(av.Value.ToString)
                    End If
                Else
                    ' Any other Linea value only reads the person's existing addresses. The first
                    ' DIRECCIONES/DIR/DIRID becomes DID, and TID is set to 0, so EmisionAba will
                    ' leave out the transaction element for this person.
                    Try
                        Dim ObjXML As XElement = New XElement(XName.Get("XML", ""), "")
                        Dim ObjDP As XElement = New XElement("DP")
                        Dim ObjTP As XElement = New XElement("TP") : ObjTP.Value = TpoPersona
                        Dim ObjPID As XElement = New XElement("PID") : ObjPID.Value = PID
                        ObjDP.Add(ObjTP, ObjPID)
                        ObjXML.Add(ObjDP)
                        Dim ObjCadena As String = ObjXML.ToString()

                        Dim WS As New aConsulta.PCConsultasClient(Bindings(Obj.Config.Aba.EndPointCon, 300), EndPoint(Obj.Config.Aba.EndPointCon))
                        Try
                            Resp = WS.ConsultaDireccionesPersona(TokenCon(Obj), ObjCadena)
                        Finally
                            CierraCliente(WS)
                        End Try

                        ObjDoc = XDocument.Parse(Resp)

                    Catch ex As FaultException(Of aConsulta.Error)
                        CodigoError = ex.Detail.Mensaje
                        Return Nothing
                    End Try

                    If CodigoError <> "" Then
                        CodigoError = OnErrorX(Enums.Evento.EmisiónPersona, Enums.TipoMensaje.ErrorWS, Enums.Aseguradora.Aba, "", CodigoError, "Persona", True)
                    Else
                        Dim av As XElement = ObjDoc.Root.Elements(XName.Get("PERSONA", "")).Elements(XName.Get("PID", "")).FirstOrDefault
                        PID = CInt(av.Value.ToString)
                        av = ObjDoc.Root.Elements(XName.Get("DIRECCIONES", "")).Elements(XName.Get("DIR", "")).Elements(XName.Get("DIRID", "")).FirstOrDefault
                        DID = CInt(av.Value.ToString)
                        av = ObjDoc.Root.Elements(XName.Get("TRANSACCION", "")).Elements(XName.Get("TRANID", "")).FirstOrDefault
                        TID = 0
                    End If
                End If

            End If
        End If

        ' On success the three IDs are copied into a new PersonaVO. When the logged-error branch
        ' ran, any ID not read keeps its initial 0.
        ObjPersona.PID = PID
        ObjPersona.DID = DID
        ObjPersona.TID = TID

        Return ObjPersona
    End Function

    ''' <summary>
    ''' Suma stays 0 for commercial value. For Factura and TC it becomes the vehicle value converted
    ''' to Int32. Only Factura changes SumaDesc to "Valor Factura".
    ''' </summary>
    Public Function Coberturas(Obj As PolizaVO) As XElement
        Dim SumaDesc As String = "Valor Comercial"
        Dim Suma As Integer = 0

        If Obj.SumaAsegurada = Enums.SumaAsegurada.Factura Then
            SumaDesc = "Valor Factura"
            Suma = Convert.ToInt32(Obj.Vehiculo.Valor)
        End If

        If Obj.SumaAsegurada = Enums.SumaAsegurada.TC Then
            Suma = Convert.ToInt32(Obj.Vehiculo.Valor)
        End If

        Dim ObjCOBS As XElement = New XElement(XName.Get("COBS", ""), "")
        ' Deductibles are configured as whole percentages and sent as fractions, so CobDM = 5
        ' gives DPCT 0.05.
        Dim Cob1 As XElement = Cobertura(1, "Daños Materiales", CInt(Suma), SumaDesc, CDec(CobDM / 100), CobDM & ".00 %")
        Dim Cob2 As XElement = Cobertura(2, "Robo Total", CInt(Suma), SumaDesc, CDec(CobRT / 100), CobRT & ".00 %")
        Dim Cob3 As XElement = Cobertura(3, "Responsabilidad Civil", CDec(CobRCL), "$0,000,000 LUC", 0, "NO APLICA")
        Dim Cob4 As XElement = Cobertura(4, "Gastos Médicos Ocupantes", CDec(CobGM), "$" & CobGM, 0, "NO APLICA")
        Dim Cob41 As XElement = Cobertura(41, "Extensión de Responsabilidad Civil", CDec(CobRExt), "$" & CobRExt, 0, "NO APLICA")
        Dim Cob473 As XElement = Cobertura(473, "RC Fallecimiento", CDec(CobRCF), "$" & CobRCF, 0, "NO APLICA")
        Dim Cob42 As XElement = Cobertura(42, "Asistencia legal", 0, "$4,000,000", 0, "NO APLICA")
        Dim Cob552 As XElement = Cobertura(552, "RC Extranjero", CDec(CobRCE), "150,000 usd", 0, "NO APLICA")
        Dim Cob561 As XElement = Cobertura(561, "RC Personas Obligatoria", 0, "$" & CStr(0), 0, "NO APLICA")
        Dim Cob25 As XElement = Cobertura(25, "Cap Daños Materiales ( +10%)", 0, "Amparado", 0, "NO APLICA")
        Dim Cob45 As XElement = Cobertura(45, "Cap Daños Robo ( +10%)", 0, "Amparado", 0, "NO APLICA")
        Dim Cob116 As XElement = Cobertura(116, "Asistencia en Viaje IKE *", 0, "Amparado", 0, "NO APLICA")
        Dim Cob49 As XElement = Cobertura(49, "Accidentes al Conductor", 0, "", 0, "NO APLICA")
        ' Cob49 is first built with sum 0, which Cobertura turns into a bare COBID. It is rebuilt
        ' with a sum only when CobMC is non-zero.
        If CobMC <> 0 Then
            Cob49 = Cobertura(49, "Accidentes al Conductor", CDec(CobMC), "$" & CobMC, 0, "NO APLICA")
        End If
        ' Cob47 always carries a fixed sum of 1000000, while Cob78 has neither sum nor deductible.
        Dim Cob47 As XElement = Cobertura(47, "", CInt(1000000), "", 0, "NO APLICA")
        Dim Cob78 As XElement = Cobertura(78, "", 0, "", 0, "NO APLICA")

        ' The plan picks the coverage set. AmplioPlus and PremiumPlus send coverages 1 and 2.
        ' Amplio drops coverage 1. ResponsabilidadCivil drops both 1 and 2. The +10% extras (25
        ' and 45) are added only when CobSA equals 10, and Amplio adds only 45.
        Select Case Obj.TipoPlan
            Case Enums.TipoPlan.AmplioPlus, Enums.TipoPlan.PremiumPlus
                ObjCOBS.Add(Cob1, Cob2, Cob3, Cob4, Cob41, Cob473, Cob42, Cob552, Cob49, Cob116)
                If CobSA = 10 Then
                    ObjCOBS.Add(Cob25, Cob45)
                End If
            Case Enums.TipoPlan.Amplio
                ObjCOBS.Add(Cob2, Cob3, Cob4, Cob41, Cob473, Cob42, Cob552, Cob49, Cob116)
                If CobSA = 10 Then
                    ObjCOBS.Add(Cob45)
                End If
            Case Enums.TipoPlan.ResponsabilidadCivil
                ObjCOBS.Add(Cob3, Cob4, Cob41, Cob473, Cob42, Cob552, Cob49, Cob116)
            Case Enums.TipoPlan.LimitadoPlus, Enums.TipoPlan.ResponsabilidadCivilPlus
                ' Left(Config, 4) is compared with the first four characters of the literal, so
                ' any Config sharing that prefix takes this fixed coverage list.
                If Left(Config, 4) = Left("JABIL", 4) Then
                    ' These coverages are built inline with fixed sums. Coverages 1 and 2 have sum
                    ' 0 but a non-zero deductible, so they keep DPCT without SUMAASEG.
                    ObjCOBS.Add(Cobertura(1, "", 0, "", CDec(CobDM / 100), "NO APLICA"))
                    ObjCOBS.Add(Cobertura(2, "", 0, "", CDec(CobRT / 100), "NO APLICA"))
                    ObjCOBS.Add(Cobertura(3, "", CInt(2000000), "", 0, "NO APLICA"))
                    ObjCOBS.Add(Cobertura(4, "", CInt(500000), "", 0, "NO APLICA"))
                    ObjCOBS.Add(Cobertura(116, "", 0, "", 0, "NO APLICA"))
                    ObjCOBS.Add(Cobertura(41, "", CInt(2000000), "", 0, "NO APLICA"))
                    ObjCOBS.Add(Cobertura(49, "", CInt(200000), "", 0, "NO APLICA"))
                    ObjCOBS.Add(Cobertura(473, "", CInt(3000000), "", 0, "NO APLICA"))
                    ObjCOBS.Add(Cobertura(118, "", 0, "", 0, "NO APLICA"))
                    ObjCOBS.Add(Cobertura(472, "", 0, "", 0, "NO APLICA"))
                    ' In this branch Cob25 and Cob45 are added without checking CobSA, followed by
                    ' coverage 393.
                    ObjCOBS.Add(Cob25, Cob45, Cobertura(393, "AUTO RELEVO PLUS", 0, "Amparado", 0, "NO APLICA"))
                Else
                    ObjCOBS.Add(Cob1, Cob2, Cob3, Cob4, Cob41, Cob473, Cob42, Cob552, Cob49, Cob116)
                    If CobSA = 10 Then
                        ObjCOBS.Add(Cob25, Cob45)
                    End If
                End If
        End Select

        ' Cob561 is appended after the plan's set unless Config starts with the four characters of
        ' this literal. With both values 0, it serializes as COBID only.
        If Left(Config, 4) <> Left("ANCA", 4) Then
            ObjCOBS.Add(Cob561)
        End If

        ' Under the same four-character prefix test as above, Cob47 and Cob78 are appended last.
        If Left(Config, 4) = Left("JABIL", 4) Then
            ObjCOBS.Add(Cob47, Cob78)
        End If


        Return ObjCOBS
    End Function

    ''' <summary>
    ''' Wraps the VIN in an FL element. CotizacionAba calls this only for TC quotes.
    ''' </summary>
    Public Function vSerie(vin As String) As XElement
        Dim FL As XElement = New XElement(XName.Get("FL", ""), "")
        Dim ObjVIN As XElement = New XElement("VIN") : ObjVIN.Value = vin
        FL.Add(ObjVIN)
        Return FL
    End Function

    ''' <summary>
    ''' The serialized COB holds COBID, plus SUMAASEG and DPCT when they are kept. SEL is always
    ''' "1".
    ''' </summary>
    Public Function Cobertura(id As Integer, desc As String, sa As Decimal, sad As String, ded As Decimal, Optional dedd As String = "NO APLICA") As XElement
        Dim ObjCOB As XElement = New XElement(XName.Get("COB", ""), "")
        Dim ObjCOBID As XElement = New XElement("COBID") : ObjCOBID.Value = id
        Dim ObjDESC As XElement = New XElement("DESC") : ObjDESC.Value = desc
        Dim ObjSEL As XElement = New XElement("SEL") : ObjSEL.Value = "1"
        Dim ObjSUMAASEG As XElement = New XElement("SUMAASEG") : ObjSUMAASEG.Value = sa
        Dim ObjSADESC As XElement = New XElement("SADESC") : ObjSADESC.Value = sad
        Dim ObjDPCT As XElement = New XElement("DPCT") : ObjDPCT.Value = ded
        Dim ObjDEDESC As XElement = New XElement("DEDESC") : ObjDEDESC.Value = dedd
        Dim ObjDADIC As XElement = New XElement("DADIC") : ObjDADIC.Value = desc

        ' A zero sum drops SUMAASEG, and DPCT is dropped only when both sum and deductible are 0.
        ' Add ignores Nothing arguments. So Cobertura(116, ..., 0, ..., 0) gives just COBID 116.
        ' Cobertura(2, ..., 0, ..., 0.05) gives COBID plus DPCT 0.05. A positive sum with
        ' deductible 0 keeps DPCT 0.
        If sa = 0 Then
            ObjSUMAASEG = Nothing
            If ded = 0 Then
                ObjDPCT = Nothing
            End If
        End If

        ObjCOB.Add(ObjCOBID, ObjSUMAASEG, ObjDPCT)

        Return ObjCOB
    End Function

    ''' <summary>
    ''' Reads Version, CotN and VerN for the matching Code and NoCotizacion from PolizaCot. The
    ''' first row must exist. Each value is turned into text and then converted to Integer on
    ''' assignment, so each must be numeric.
    ''' </summary>
    Public Function EmisionAba(Obj As PolizaVO, ByRef codError As String) As XElement
        Dim dtsCot As New DataSet
        Dim daCot = New SqlDataAdapter("SELECT Version, CotN, VerN FROM PolizaCot WHERE (NoCotizacion = @code AND Cotizacion = @cotizacion) ", General.strAdmonConnection)
        daCot.SelectCommand.Parameters.AddWithValue("@code", If(Obj.Code, ""))
        daCot.SelectCommand.Parameters.AddWithValue("@cotizacion", If(Obj.NoCotizacion, ""))
        dtsCot.Clear()
        daCot.Fill(dtsCot, "PolizaCot")

        Dim Vers As Integer = dtsCot.Tables("PolizaCot").Rows(0)("Version").ToString
        Dim CotID As Integer = dtsCot.Tables("PolizaCot").Rows(0)("CotN").ToString
        Dim VerID As Integer = dtsCot.Tables("PolizaCot").Rows(0)("VerN").ToString

        Dim ObjEMI As XElement = New XElement(XName.Get("EMI", ""), "")
        Dim ObjCOTID As XElement = New XElement("COTID") : ObjCOTID.Value = Obj.NoCotizacion
        Dim ObjVERID As XElement = New XElement("VERID") : ObjVERID.Value = Vers
        Dim ObjINCISOS As XElement = New XElement("INCISOS")
        Dim ObjINCISO As XElement = New XElement("INCISO")
        Dim ObjCOTINCID As XElement = New XElement("COTINCID") : ObjCOTINCID.Value = CotID
        Dim ObjVERINCID As XElement = New XElement("VERINCID") : ObjVERINCID.Value = VerID

        Dim ObjDE As XElement = New XElement("DE")
        ' The insured is resolved first. codError is passed ByRef, so a failure here stops the
        ' contracting-party call and all INCISO content. In that case the returned EMI has no
        ' children, and the caller must check codError.
        Dim xxAseg As PersonaVO = Persona(Obj, Obj.Asegurado, codError)
        If codError = "" Then
            Dim ObjASEG As XElement = New XElement("ASEGID") : ObjASEG.Value = xxAseg.PID
            Dim ObjASEGDIR As XElement = New XElement("ASEGDIRID") : ObjASEGDIR.Value = xxAseg.DID
            ' A transaction element is created only for a non-zero TID. Add skips the Nothing left
            ' otherwise, so address lookups that set TID to 0 produce no ASEGTRANID.
            Dim ObjASEGTRAN As XElement = Nothing
            If xxAseg.TID <> 0 Then
                ObjASEGTRAN = New XElement("ASEGTRANID") : ObjASEGTRAN.Value = xxAseg.TID
            End If
            ObjDE.Add(ObjASEG, ObjASEGDIR, ObjASEGTRAN)

            Dim xxCont As PersonaVO = Persona(Obj, Obj.Contratante, codError)
            If codError = "" Then
                Dim ObjPROP As XElement = New XElement("PROPID") : ObjPROP.Value = xxCont.PID
                Dim ObjPROPDIR As XElement = New XElement("PROPDIRID") : ObjPROPDIR.Value = xxCont.DID
                Dim ObjPROPTRAN As XElement = Nothing
                If xxCont.TID <> 0 Then
                    ObjPROPTRAN = New XElement("PROPTRANID") : ObjPROPTRAN.Value = xxCont.TID
                End If
                ' When the contracting party resolves to the same PID as the insured, only the
                ' insured's IDs are sent. Otherwise PROPID, PROPDIRID and, if present, PROPTRANID
                ' follow.
                If xxAseg.PID <> xxCont.PID Then
                    ObjDE.Add(ObjPROP, ObjPROPDIR, ObjPROPTRAN)
                End If

                Dim ObjSERIE As XElement = New XElement("SERIE") : ObjSERIE.Value = Obj.Vehiculo.Serie
                ' REF carries Obj.User.
                Dim ObjREF As XElement = New XElement("REF") : ObjREF.Value = Obj.User
                Dim ObjMOTOR As XElement = New XElement("MOTOR") : ObjMOTOR.Value = Obj.Vehiculo.Motor
                Dim ObjPLACAS As XElement = New XElement("PLACAS") : ObjPLACAS.Value = Obj.Vehiculo.Placas

                ' EMI gets its children only here, after both persons resolve without error.
                ObjINCISO.Add(ObjCOTINCID, ObjVERINCID, ObjDE, ObjSERIE, ObjREF, ObjMOTOR, ObjPLACAS)
                ObjINCISOS.Add(ObjINCISO)
                ObjEMI.Add(ObjCOTID, ObjVERID, ObjINCISOS)
            End If
        End If
        Return ObjEMI
    End Function

    ''' <summary>
    ''' RECIBO and RECIBO_TODOS both become 1 only when ModoPago is Normal_Recibos, and 0 in every
    ''' other case. The remaining print flags are fixed literals, and INCISO is always 1.
    ''' </summary>
    Public Function ImpresionAba(Obj As PolizaVO) As XElement

        Dim Recibos As Integer = 0
        If Obj.ModoPago = Enums.ModoPago.Normal_Recibos Then
            Recibos = 1
        End If

        Dim ObjIMPRIME As XElement = New XElement(XName.Get("IM", ""), "")
        Dim ObjCLAVE As XElement = New XElement("CLAVE") : ObjCLAVE.Value = Obj.NoPrePoliza
        Dim ObjPOL As XElement = New XElement("POL") : ObjPOL.Value = Obj.NoPoliza
        Dim ObjINCISO As XElement = New XElement("INCISO") : ObjINCISO.Value = 1
        Dim ObjMOD As XElement = New XElement("MOD") : ObjMOD.Value = "AUTOSAGENTES"
        Dim ObjCOPIAS As XElement = New XElement("COPIAS") : ObjCOPIAS.Value = 0
        Dim ObjTPOAPP As XElement = New XElement("TPOAPP") : ObjTPOAPP.Value = 14
        Dim ObjRECIBO As XElement = New XElement("RECIBO") : ObjRECIBO.Value = Recibos
        Dim ObjRECIBOTODOS As XElement = New XElement("RECIBO_TODOS") : ObjRECIBOTODOS.Value = Recibos
        Dim ObjFACTURA As XElement = New XElement("FACTURA") : ObjFACTURA.Value = 0

        ObjIMPRIME.Add(ObjCLAVE, ObjPOL, ObjINCISO, ObjMOD, ObjCOPIAS, ObjTPOAPP, ObjRECIBO, ObjRECIBOTODOS, ObjFACTURA)

        Return ObjIMPRIME
    End Function

    ''' <summary>
    ''' Each service proxy defines its own Token class, so the same configured User and Pass are
    ''' copied into six separate token types, one per method.
    ''' </summary>
    Public Function TokenC(ByVal ObjPoliza As PolizaVO) As aCotiza.Token
        Dim tk As aCotiza.Token = New aCotiza.Token
        tk.usuario = ObjPoliza.Config.Aba.User
        tk.password = ObjPoliza.Config.Aba.Pass
        Return tk
    End Function

    Public Function TokenE(ByVal ObjPoliza As PolizaVO) As aEmite.Token
        Dim tk As aEmite.Token = New aEmite.Token
        tk.usuario = ObjPoliza.Config.Aba.User
        tk.password = ObjPoliza.Config.Aba.Pass
        Return tk
    End Function

    Public Function TokenI(ByVal ObjPoliza As PolizaVO) As aImprime.Token
        Dim tk As aImprime.Token = New aImprime.Token
        tk.usuario = ObjPoliza.Config.Aba.User
        tk.password = ObjPoliza.Config.Aba.Pass
        Return tk
    End Function

    Public Function TokenCat(ByVal ObjPoliza As PolizaVO) As aCatalogo.Token
        Dim tk As aCatalogo.Token = New aCatalogo.Token
        tk.usuario = ObjPoliza.Config.Aba.User
        tk.password = ObjPoliza.Config.Aba.Pass
        Return tk
    End Function

    Public Function TokenCon(ByVal ObjPoliza As PolizaVO) As aConsulta.Token
        Dim tk As aConsulta.Token = New aConsulta.Token
        tk.usuario = ObjPoliza.Config.Aba.User
        tk.password = ObjPoliza.Config.Aba.Pass
        Return tk
    End Function

    Public Function TokenReg(ByVal ObjPoliza As PolizaVO) As aRegistro.Token
        Dim tk As aRegistro.Token = New aRegistro.Token
        tk.usuario = ObjPoliza.Config.Aba.User
        tk.password = ObjPoliza.Config.Aba.Pass
        Return tk
    End Function

End Class
