' Builds SOAP requests for the Bancs insurance web service from a PolizaVO and sends them through
' a proxy created per call. CotizacionAxa assembles a full quote from the policy, vehicle,
' coverage, party, agent and quick-quote builders below. Passing an existing quote number turns
' that quote into an update that also carries card data. EmisionAxa issues against a quote number
' alone, ImpresionAxa asks for the policy document, and EjecutaConsulta reads a catalogue. The
' quote, issue and print calls hand their request to Serializar.GenXML first. Every call then
' sends through ClienteBancs, whose URL, credentials and timeout come from Obj.Config.Axa.
Imports System.Net
Imports System.Data.SqlClient
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Xml.Serialization
Imports System.Web.Script.Services

Public Class ObjAxa
    ''' <summary>
    ''' Requests the printable policy document. The body carries the print-specific user and
    ''' password (UserImp/PassImp) as well as the proxy's network credentials, and the agent info
    ''' goes as a second argument to getPolicyDocument.
    ''' </summary>
    Public Function ImpresionAxa(ByVal Obj As garnerex.VO.PolizaVO) As Bancs.downloadDocumentResponse
        Dim RequestImpresionAxa As New Bancs.downloadDocument
        RequestImpresionAxa.filtros = New Bancs.abstractDocumentFiltros()

        RequestImpresionAxa.UserId = Obj.Config.Axa.UserImp
        RequestImpresionAxa.Pwd = Obj.Config.Axa.PassImp
        RequestImpresionAxa.ProyectoId = 3
        RequestImpresionAxa.ExpId = 3
        RequestImpresionAxa.AgentId = Obj.Config.Axa.NoAgente
        RequestImpresionAxa.ConfiguracionXml = 3
        ' The policy number is trimmed and wrapped in brackets, so a NoPoliza of " 123 " becomes
        ' the filter numero_poliza=[123].
        RequestImpresionAxa.filtros.filtrop = "numero_poliza=[" & Obj.NoPoliza.Trim & "]"
        RequestImpresionAxa.filtros.filtroh = ""
        RequestImpresionAxa.Rama = 1

        Dim Ser As New Serializar
        Ser.GenXML(RequestImpresionAxa, "ImpresionAxaReq-" & Obj.Code)

        Return ClienteBancs(Obj, 6000000).getPolicyDocument(RequestImpresionAxa, InfoAgente(Obj))
    End Function
    ''' <summary>
    ''' Issues a policy from an existing quote. Only the quote number, agent, product, operation and
    ''' quick-quote package are sent, because PolizaEmi fills nothing but policyNumber. Vehicle and
    ''' customer data must already be held by the service under that quote.
    ''' </summary>
    Public Function EmisionAxa(ByVal Obj As garnerex.VO.PolizaVO) As Bancs.issuanceResponse
        Dim InfoReq As New Bancs.issuanceRequest
        Dim Info As New Bancs.issuance

        Info.productCode = Producto()
        ' The operation is always Emitir here, because the empty quote argument keeps TipoDoc from
        ' switching to Actualizar.
        Info.typeOperation = TipoDoc(garnerex.VO.Enums.TipoDocumento.Emision, "")
        Info.issuePolicyInfo = PolizaEmi(Obj.NoCotizacion)
        Info.issuePolicyInfo.issuanceAgentInfo = Agente(Obj)
        Info.quickQuoteInfo = Cotiza(Obj.TipoPlan, Obj.FormaPago)
        InfoReq.issuance = Info

        Dim Ser As New Serializar
        Ser.GenXML(InfoReq, "EmisionAxaReq-" & Obj.Code)

        Return ClienteBancs(Obj, 6000000).getIssuanceDetails(InfoReq)

    End Function


    ''' <summary>
    ''' With Coti empty, this sends a new request whose operation follows Obj.TipoDocumento. With
    ''' Coti set, the same quote number goes into policyNumber, TipoDoc returns Actualizar, the log
    ''' label gets the "Re" prefix, and card data is attached.
    ''' </summary>
    Public Function CotizacionAxa(ByVal Obj As garnerex.VO.PolizaVO, Optional ByVal Coti As String = "") As Bancs.issuanceResponse
        Dim InfoReq As New Bancs.issuanceRequest
        Dim Info As New Bancs.issuance

        Info.productCode = Producto()
        Info.typeOperation = TipoDoc(Obj.TipoDocumento, Coti)
        Info.issuePolicyInfo = Poliza(Obj, Coti)
        Info.issuePolicyInfo.issuanceRiskInfo = Vehiculo(Obj)
        Info.issuePolicyInfo.issuanceCustomerInfo = Personas(Obj)
        Info.issuePolicyInfo.issuanceAgentInfo = Agente(Obj)
        Info.quickQuoteInfo = Cotiza(Obj.TipoPlan, Obj.FormaPago)
        InfoReq.issuance = Info

        Dim Le As String = "CotizacionAxaReq-" & Obj.Code
        If Coti <> "" Then Le = "ReCotizacionAxaReq-" & Obj.Code

        Dim Ser As New Serializar
        Ser.GenXML(InfoReq, Le)
        ' Card info is attached after GenXML has received the request, so the logged request for a
        ' re-quote carries no card data, while the request actually sent does.
        If Coti <> "" Then Info.issuePolicyInfo.issuanceCardInfo = Tarjeta(Obj)

        Return ClienteBancs(Obj, 6000000).getIssuanceDetails(InfoReq)
    End Function
    ''' <summary>
    ''' Builds the policy header. Start and end dates become yyyy-MM-dd text with a fixed time and a
    ''' -05:00 offset appended, for example 2024-03-01T10:00:11.9100274-05:00.
    ''' </summary>
    Public Function Poliza(ByVal Obj As garnerex.VO.PolizaVO, ByVal Cot As String) As Bancs.issuePolicyInfo
        Dim Polizas As New Bancs.issuePolicyInfo
        Dim InfoPoliza As New Bancs.policyInfo
        InfoPoliza.policyStartDate = Format(Obj.FechaInicio, "yyyy-MM-dd") & "T10:00:11.9100274-05:00"
        ' Each *Specified flag set to True makes XmlSerializer emit the matching optional value;
        ' without it the date or mode would be left out of the request.
        InfoPoliza.policyStartDateSpecified = True
        InfoPoliza.policyExpiryDate = Format(Obj.FechaTermino, "yyyy-MM-dd") & "T10:00:11.9100274-05:00"
        InfoPoliza.policyExpiryDateSpecified = True
        InfoPoliza.paymentMode = ModoPago(Obj)
        InfoPoliza.paymentModeSpecified = True
        InfoPoliza.bolsaApprovalCode = 0
        InfoPoliza.bolsaPercentage = 0
        ' A non-empty quote number targets the existing quote, matching the Actualizar operation
        ' that TipoDoc picks for the same argument.
        If Cot <> "" Then InfoPoliza.policyNumber = Cot
        Polizas.issuancePolicyInfo = InfoPoliza
        Return Polizas
    End Function
    ''' <summary>
    ''' Holds only the quote number, which is all EmisionAxa sends as policy data.
    ''' </summary>
    Public Function PolizaEmi(ByVal Cot As String) As Bancs.issuePolicyInfo
        Dim Polizas As New Bancs.issuePolicyInfo
        Dim InfoPoliza As New Bancs.policyInfo
        InfoPoliza.policyNumber = Cot
        Polizas.issuancePolicyInfo = InfoPoliza
        Return Polizas
    End Function
    ''' <summary>
    ''' Returns a single-element risk array describing the insured vehicle, with fixed usage values
    ''' and its coverage list taken from Coberturas.
    ''' </summary>
    Public Function Vehiculo(ByVal Obj As garnerex.VO.PolizaVO) As Bancs.riskInfo()
        Dim typeOfSumInsured As String = "CV"
        ' Sum-insured type is "CV" unless the policy is insured at invoice value, in which case it
        ' is "IV" and the invoice fields below are also filled.
        If Obj.SumaAsegurada = garnerex.VO.Enums.SumaAsegurada.Factura Then typeOfSumInsured = "IV"


        Dim riskInfo(0) As Bancs.riskInfo
        Dim risk As New Bancs.riskInfo
        risk.subBranch = Obj.Vehiculo.Axa.Tipo
        risk.vehicleType = "RESIDENTES"
        risk.vehicleCode = Obj.Vehiculo.Axa.Clave
        risk.description = Obj.Vehiculo.Descripcion
        risk.brand = Obj.Vehiculo.Axa.Marca
        risk.versionCode = Obj.Vehiculo.Axa.Modelo

        risk.model = Obj.Vehiculo.Modelo
        risk.lineCode = Obj.Vehiculo.Axa.Codigo

        risk.use = "N"
        risk.frequencyOfUse = "NA"
        risk.service = "PR"

        risk.kmsrecorded = 1
        risk.kmsrecordedSpecified = True
        risk.antiTheftDevice = "NONE"
        risk.trailerUsed = "false"

        Dim Serie As String = Obj.Vehiculo.Serie
        Dim Placas As String = Obj.Vehiculo.Placas
        Dim Motor As String = Obj.Vehiculo.Motor

        ' Empty serial, plate or engine numbers are replaced with fixed placeholders, and the
        ' serial placeholder depends on whether the model year is at least 1998.
        If Serie = "" Then
            If Obj.Vehiculo.Modelo >= 1998 Then
                Serie = "9ABCDEF0123456798"
            Else
                Serie = "90ABCDEF0123456798"
            End If
        End If
        If Placas = "" Then Placas = "XXX9284"
        If Motor = "" Then Motor = "XXX928469"

        risk.VIN = Serie
        risk.licencePlate = Placas
        risk.engineNumber = Motor
        risk.zoneOfCirculation = "NA"
        ' Passing the state code through CInt then CStr drops leading zeros, so "09" becomes "9".
        ' A non-numeric or empty code makes CInt throw.
        risk.plateIssueState = CStr(CInt(Obj.Asegurado.Direccion.CodEstado))

        risk.RFV = "0"
        risk.typeOfSumInsured = typeOfSumInsured

        If Obj.SumaAsegurada = garnerex.VO.Enums.SumaAsegurada.Factura Then
            risk.invoiceAgreedValue = Convert.ToInt32(Obj.Vehiculo.Valor)
            ' For invoice-value cover, the invoice date is always set to one month before today
            ' rather than taken from the policy data.
            risk.invoiceDate = Today.AddMonths(-1)

            risk.invoiceAgreedValueSpecified = True
            risk.invoiceDateSpecified = True
        End If
        risk.registro = "0"
        risk.salvaged = "N"

        risk.riskCoverageInfo = Coberturas(Obj.TipoPlan)
        riskInfo(0) = risk

        Return riskInfo
    End Function


    ''' <summary>
    ''' NumCot is the highest array index, not the count: Basica 4 gives five entries,
    ''' Responsabilidad 5 gives six, Amplia 8 gives nine and Amplisima 15 gives sixteen. Any other
    ''' plan leaves NumCot at 0, so the one-slot array fails at the assignment of index 1 with
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Function Coberturas(ByVal Tipo As garnerex.VO.Enums.TipoPlan) As Bancs.coverageInfo()
        Dim NumCot As Integer = 0
        Select Case Tipo
            Case garnerex.VO.Enums.TipoPlan.Amplia : NumCot = 8
            Case garnerex.VO.Enums.TipoPlan.Responsabilidad : NumCot = 5
            Case garnerex.VO.Enums.TipoPlan.Amplisima : NumCot = 15
            Case garnerex.VO.Enums.TipoPlan.Basica : NumCot = 4
        End Select

        Dim CovInfo(NumCot) As Bancs.coverageInfo

        ' These five entries are common to every plan and fill indexes 0 to 4. The plan-specific
        ' entries continue from index 5, and Basica adds none.
        CovInfo(0) = Cobertura("RC", General.CobRC, 0, "")
        CovInfo(1) = Cobertura("SERVAS", -1, -1)
        CovInfo(2) = Cobertura("GMO", General.CobGMi, -1)
        CovInfo(3) = Cobertura("DL", General.CobRCL, -1)
        CovInfo(4) = Cobertura("RCP", General.CobRC, -1)

        Select Case Tipo
            Case garnerex.VO.Enums.TipoPlan.Amplia
                CovInfo(5) = Cobertura("DM", -1, General.CobDM)
                CovInfo(6) = Cobertura("CRI", -1, 20)
                CovInfo(7) = Cobertura("RT", -1, General.CobRT)
                CovInfo(8) = Cobertura("EDDP", -1, -1)

            Case garnerex.VO.Enums.TipoPlan.Responsabilidad
                CovInfo(5) = Cobertura("RT", -1, General.CobRT)

            Case garnerex.VO.Enums.TipoPlan.Amplisima
                ' The "v" argument only needs to be non-empty; Cobertura turns any non-empty value
                ' into deductibleType 1.
                CovInfo(5) = Cobertura("DM", -1, General.CobDM, "v")
                CovInfo(6) = Cobertura("CRI", -1, 20)
                CovInfo(7) = Cobertura("RT", -1, General.CobRT, "v")
                CovInfo(8) = Cobertura("RCEXTR", -1, -1)
                CovInfo(9) = Cobertura("ACC", 100000, -1)
                CovInfo(10) = Cobertura("EXTRC", -1, -1)
                CovInfo(11) = Cobertura("SCA", -1, -1)
                CovInfo(12) = Cobertura("EDDP", -1, -1)
                CovInfo(13) = Cobertura("ASRT", 16200, -1)
                CovInfo(14) = Cobertura("RBIE", 25000, 25)
                ' Amplisima ends up with two RCP entries: the shared one at index 4 using
                ' General.CobRC, and this one with a fixed sum insured.
                CovInfo(15) = Cobertura("RCP", 3000000, -1)

            Case garnerex.VO.Enums.TipoPlan.Basica

        End Select


        Return CovInfo
    End Function

    ''' <summary>
    ''' -1 marks a sum insured or deductible to be left out: the value is set with its Specified
    ''' flag only when it differs from -1. For example, Cobertura("CRI", -1, 20) sends a deductible
    ''' of 20 and no sum insured.
    ''' </summary>
    Public Function Cobertura(ByVal Codigo As String, ByVal SumaAsegurada As Integer, ByVal Deducible As Integer, Optional ByVal TpoDed As String = "") As Bancs.coverageInfo
        Dim CoB As New Bancs.coverageInfo

        CoB.coverCode = Codigo
        CoB.coverApplicable = "YES"
        If SumaAsegurada <> -1 Then
            CoB.sumInsured = SumaAsegurada
            CoB.sumInsuredSpecified = True
        End If
        If Deducible <> -1 Then
            CoB.deductible = Deducible
            CoB.deductibleSpecified = True
        End If

        If TpoDed <> "" Then
            CoB.deductibleType = 1
            CoB.deductibleTypeSpecified = True
        End If
        Return CoB

    End Function
    ''' <summary>
    ''' Declared without a return type, so it returns Object. The array holds the contracting party
    ''' first and the insured driver second.
    ''' </summary>
    Public Function Personas(ByVal Obj As garnerex.VO.PolizaVO)
        Dim customer(1) As Bancs.partyInfo

        customer(0) = Persona(Obj, "C")
        customer(1) = Persona(Obj, "A")

        Return customer
    End Function

    ''' <summary>
    ''' Tipo "A" builds the insured as main driver and "C" builds the contracting party as
    ''' policyholder. Any other value leaves the party empty except gender and contact info.
    ''' </summary>
    Public Function Persona(ByVal Obj As garnerex.VO.PolizaVO, Optional Tipo As String = "A") As Bancs.partyInfo


        Dim Sex As String = If(Tipo = "C", Obj.Contratante.Genero, Obj.Asegurado.Genero)
        ' Genders arrive as H/M and are mapped to M/F, so "M" becomes "F". Any other value passes
        ' through unchanged.
        Select Case Sex
            Case "H" : Sex = "M"
            Case "M" : Sex = "F"
        End Select

        Dim Parte As New Bancs.partyInfo
        Select Case Tipo
            Case "A"
                Dim Nom As String = Obj.Asegurado.Nombres
                ' Empty first name and paternal surname are replaced with fixed text. The maternal
                ' surname is sent as given, even when empty.
                If Nom = "" Then Nom = "X"
                Dim AP1 As String = Obj.Asegurado.ApellidoPat
                If AP1 = "" Then AP1 = "JL"

                Parte.partyRole = "CONDUCTOR"
                Parte.partyType = "I"
                Parte.name = Nom
                Parte.fatherLastName = AP1
                Parte.motherLastName = Obj.Asegurado.ApellidoMat
                Parte.gender = Sex
                Parte.dateofBirth = Format(Obj.Asegurado.FechaNacimiento, "yyyy-MM-dd")
                Parte.dateofBirthSpecified = True
                Parte.taxId = Obj.Asegurado.Rfc
                Parte.occupation = "INDP"
                Parte.mainDriver = "Y"
            Case "C"
                Dim Nom As String = Obj.Contratante.Nombres
                If Nom = "" Then Nom = "X"
                Dim AP1 As String = Obj.Contratante.ApellidoPat
                If AP1 = "" Then AP1 = "JL"

                Dim RFC As String = Obj.Contratante.Rfc
                ' Only the contracting party gets a default tax id when its RFC is empty; the
                ' insured's RFC is sent as is.
                If RFC = "" Then RFC = "XAXX010101"

                Parte.partyRole = "CONTRATO"
                Parte.partyType = "I"
                Parte.name = Nom
                Parte.fatherLastName = AP1
                Parte.motherLastName = Obj.Contratante.ApellidoMat
                Parte.gender = Sex
                Parte.dateofBirth = Format(Obj.Contratante.FechaNacimiento, "yyyy-MM-dd")
                Parte.dateofBirthSpecified = True
                Parte.taxId = RFC

                Parte.occupation = "INDP"
                Parte.isAlsoPolicyHolder = "Y"
        End Select
        Parte.contactInfo = Direccion(Obj, Tipo)

        Return Parte
    End Function

    ''' <summary>
    ''' Returns one contact entry for the insured ("A") or the contracting party ("C"). Colony,
    ''' municipality, state and postal codes go through CInt, so non-numeric text in any of them
    ''' throws.
    ''' </summary>
    Public Function Direccion(ByVal Obj As garnerex.VO.PolizaVO, ByVal Tipo As String) As Bancs.contactInfo()
        Dim Contactos(0) As Bancs.contactInfo
        Dim Contacto As New Bancs.contactInfo
        Select Case Tipo
            Case "A"
                Contacto.contactType = "Permanent"
                Contacto.houseNumber = Obj.Asegurado.Direccion.NoExt
                Contacto.street = Obj.Asegurado.Direccion.Calle
                Contacto.interiorNumber = Obj.Asegurado.Direccion.NoInt
                Contacto.neighborhood = CInt(Obj.Asegurado.Direccion.CodColonia)
                Contacto.city = CInt(Obj.Asegurado.Direccion.CodMunicipio)
                Contacto.state = CInt(Obj.Asegurado.Direccion.CodEstado)
                Contacto.country = Obj.Asegurado.Direccion.Pais
                Contacto.postalCode = CInt(Obj.Asegurado.Direccion.CodigoPostal)
                Contacto.phoneNumber = Obj.Asegurado.Direccion.Telefono
                Contacto.email = Obj.Asegurado.Correo
            Case "C"
                Dim Pais As String = Obj.Contratante.Direccion.Pais
                ' Only the contracting party's country defaults to MEXICO when empty; the
                ' insured's country is copied unchanged.
                If Pais = "" Then Pais = "MEXICO"
                Contacto.contactType = "Permanent"
                Contacto.houseNumber = Obj.Contratante.Direccion.NoExt
                Contacto.street = Obj.Contratante.Direccion.Calle
                Contacto.interiorNumber = Obj.Contratante.Direccion.NoInt
                Contacto.neighborhood = CInt(Obj.Contratante.Direccion.CodColonia)
                Contacto.city = CInt(Obj.Contratante.Direccion.CodMunicipio)
                Contacto.state = CInt(Obj.Contratante.Direccion.CodEstado)
                Contacto.country = Pais

                Contacto.postalCode = CInt(Obj.Contratante.Direccion.CodigoPostal)
                Contacto.phoneNumber = Obj.Contratante.Direccion.Telefono
                Contacto.email = Obj.Contratante.Correo
        End Select
        Contactos(0) = Contacto

        Return Contactos
    End Function

    ''' <summary>
    ''' Builds the single card entry for a re-quote. Card data comes from the receipt that
    ''' PolizaAuto selects for Obj.Code, and stays at the "0" and empty defaults when no receipt is
    ''' found.
    ''' </summary>
    Public Function Tarjeta(ByVal Obj As garnerex.VO.PolizaVO) As Bancs.cardInfo()
        Dim CardsInfo(0) As Bancs.cardInfo
        Dim TarjetaB As New Bancs.cardInfo


        ' memberSince is the current year, not a date stored with the card.
        TarjetaB.memberSince = Today.Year
        TarjetaB.inmediatePayment = "N"
        TarjetaB.prioritySequenceNumber = 1

        Dim NoTarjeta As String = "0"
        Dim Vencimiento As String = "0"
        Dim CodBanco As String = "0"
        Dim NomBanco As String = ""
        Dim Titular As String = "0"
        Dim Seguridad As String = ""

        Dim oRec As New ObjRecibo
        PolizaAuto.Instancia().SeleccionaRec(Obj.Code, oRec, "", 0)
        ' Count is used as a Boolean, so any non-zero count counts as a receipt found.
        If oRec.Count Then
            NoTarjeta = oRec._NoTarjeta
            Vencimiento = oRec._Vencimiento
            CodBanco = oRec._CodBanco
            NomBanco = oRec._Banco
            Titular = oRec._Titular
            Seguridad = oRec._CodSeguridad
        End If

        ' The holder name is split on single spaces. More than three parts: the first two form the
        ' first name and the next two the surnames, so "JUAN CARLOS PEREZ LOPEZ" gives "JUAN
        ' CARLOS", "PEREZ", "LOPEZ", and any fifth part is dropped. One to three parts are
        ' assigned in order, and missing surnames stay a single space.
        Dim Arcred As String() = Split(Titular, " ")
        Dim NumArgs As Integer = Arcred.Length
        Dim Firstname As String = " "
        Dim FathersLastName As String = " "
        Dim MothersLastname As String = " "

        If NumArgs > 3 Then
            Firstname = Arcred(0) & " " & Arcred(1)
            FathersLastName = Arcred(2)
            MothersLastname = Arcred(3)

        ElseIf NumArgs > 0 Then
            ' Split always returns at least one element, so with the default Titular of "0" the
            ' first name becomes "0".
            If NumArgs > 0 Then Firstname = Arcred(0)
            If NumArgs > 1 Then FathersLastName = Arcred(1)
            If NumArgs > 2 Then MothersLastname = Arcred(2)
        End If


        TarjetaB.cardNumber = NoTarjeta
        TarjetaB.expiryMonthYear = Vencimiento
        TarjetaB.firstName = Firstname
        TarjetaB.fathersLastName = FathersLastName
        TarjetaB.mothersLastName = MothersLastname

        TarjetaB.securityCode = Seguridad

        CardsInfo(0) = TarjetaB

        Return CardsInfo
    End Function
    ''' <summary>
    ''' Wraps the payment frequency and package code in the one-element quick-quote array that every
    ''' issuance request sends.
    ''' </summary>
    Public Function Cotiza(ByVal tp As garnerex.VO.Enums.TipoPlan, ByVal fp As garnerex.VO.Enums.FormaPago) As Bancs.quickQuoteInfo()
        Dim quickQuoteInfo(0) As Bancs.quickQuoteInfo

        Dim Cot As New Bancs.quickQuoteInfo

        Cot.paymentFrequency = FreccPago(fp)
        Cot.package = Paquete(tp)
        quickQuoteInfo(0) = Cot
        Return quickQuoteInfo
    End Function
    ''' <summary>
    ''' Wraps InfoAgente in a one-element array so the agent can go into issuanceAgentInfo.
    ''' </summary>
    Public Function Agente(ByVal Obj As garnerex.VO.PolizaVO) As Bancs.agentInfo()
        Dim Agent(0) As Bancs.agentInfo
        Agent(0) = InfoAgente(Obj)
        Return Agent
    End Function
    Public Function Producto() As Bancs.productCode
        Return Bancs.productCode.Autos
    End Function
    ''' <summary>
    ''' A non-empty quote number overrides the document type and always yields Actualizar. An
    ''' unlisted TipoDocumento leaves Opera at the enum's zero value.
    ''' </summary>
    Public Function TipoDoc(ByVal tpd As garnerex.VO.Enums.TipoDocumento, ByVal Cot As String) As Bancs.issuanceTypeOperation
        If Cot <> "" Then Return Bancs.issuanceTypeOperation.Actualizar
        Dim Opera As Bancs.issuanceTypeOperation
        Select Case tpd
            Case garnerex.VO.Enums.TipoDocumento.Cotizacion : Opera = Bancs.issuanceTypeOperation.Cotizar
            Case garnerex.VO.Enums.TipoDocumento.Comprobante : Opera = Bancs.issuanceTypeOperation.Consultar
            Case garnerex.VO.Enums.TipoDocumento.Emision : Opera = Bancs.issuanceTypeOperation.Emitir
            Case garnerex.VO.Enums.TipoDocumento.Cancelacion : Opera = Bancs.issuanceTypeOperation.Actualizar
        End Select

        Return Opera

    End Function
    ''' <summary>
    ''' Maps the plan to its package code, using the function name as the return variable. An
    ''' unlisted plan returns an empty string.
    ''' </summary>
    Public Function Paquete(ByVal Tipo As garnerex.VO.Enums.TipoPlan) As String
        Paquete = ""
        Select Case Tipo
            Case garnerex.VO.Enums.TipoPlan.Amplia : Paquete = "AM"
            Case garnerex.VO.Enums.TipoPlan.Responsabilidad : Paquete = "ES"
            Case garnerex.VO.Enums.TipoPlan.Amplisima : Paquete = "AP"
            Case garnerex.VO.Enums.TipoPlan.Basica : Paquete = "BA"
        End Select

    End Function
    ''' <summary>
    ''' Defaults to Anual. Contado also maps to Anual, and any unlisted form of payment keeps the
    ''' default.
    ''' </summary>
    Public Function FreccPago(ByVal Tipo As garnerex.VO.Enums.FormaPago) As Bancs.paymentFrequency
        FreccPago = Bancs.paymentFrequency.Anual
        Select Case Tipo
            Case garnerex.VO.Enums.FormaPago.Anual : FreccPago = Bancs.paymentFrequency.Anual
            Case garnerex.VO.Enums.FormaPago.Semestral : FreccPago = Bancs.paymentFrequency.Semestral
            Case garnerex.VO.Enums.FormaPago.Cuatrimestral : FreccPago = Bancs.paymentFrequency.Cuatrimestral
            Case garnerex.VO.Enums.FormaPago.Trimestral : FreccPago = Bancs.paymentFrequency.Trimestral
            Case garnerex.VO.Enums.FormaPago.Contado : FreccPago = Bancs.paymentFrequency.Anual
        End Select

    End Function
    ''' <summary>
    ''' Always returns Credito; the policy argument is not read.
    ''' </summary>
    Public Function ModoPago(ByVal Obj As garnerex.VO.PolizaVO) As Bancs.paymentMode
        ModoPago = Bancs.paymentMode.Credito
    End Function

    ''' <summary>
    ''' Requests a catalogue by name. Obj supplies the agent code for the request and the endpoint
    ''' and credentials for the proxy.
    ''' </summary>
    Public Function EjecutaConsulta(ByVal catalogueName As String, ByVal Obj As garnerex.VO.PolizaVO) As Bancs.catalogueResponse

        Dim CatReq As New Bancs.catalogueRequest
        Dim cat As New Bancs.catalogue

        cat.catalogueName = catalogueName
        CatReq.agentInfo = InfoAgente(Obj)
        CatReq.catalogue = cat

        Return ClienteBancs(Obj, 6000000).getCatalogueDetails(CatReq)

    End Function

    ''' <summary>
    ''' The agent from Obj.Config.Axa is sent as main agent with 100 percent participation and an
    ''' explicitly specified cession of 0.
    ''' </summary>
    Public Function InfoAgente(ByVal Obj As garnerex.VO.PolizaVO) As Bancs.agentInfo

        Dim NewAgent As New Bancs.agentInfo
        NewAgent.agentCode = Obj.Config.Axa.NoAgente
        NewAgent.participationPercentage = 100
        NewAgent.cessionPercentage = 0
        NewAgent.cessionPercentageSpecified = True
        NewAgent.mainAgent = "Y"
        Return NewAgent
    End Function

    ''' <summary>
    ''' Creates a new proxy on every call. Timeout is in milliseconds, so the 6000000 that every
    ''' caller passes allows 6000 seconds, which is 100 minutes, per request.
    ''' </summary>
    Private Function ClienteBancs(ByVal Obj As garnerex.VO.PolizaVO, Optional ByVal Seg As Integer = 6000000) As Bancs.SecureBancsWSService

        Dim proxy As New Bancs.SecureBancsWSService()

        proxy.Url = Obj.Config.Axa.EndPoint

        ' Network credentials come from User/Pass, separate from the UserImp/PassImp values that
        ' ImpresionAxa places in the request body.
        Dim cred As New NetworkCredential(Obj.Config.Axa.User, Obj.Config.Axa.Pass)
        proxy.Credentials = cred
        proxy.Timeout = Seg
        Return proxy
    End Function


End Class
