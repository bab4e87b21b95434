' Builds request objects for the goCotiza service from one PolizaVO. CotizacionGnp produces a
' quote request and EmisionGnp produces an emission request. Both share the helpers for the
' vehicle, payment frequency, cover package and the carátula choice, so changing one of those
' helpers changes quoting and emission together. Emission also adds the insured, the contractor,
' an address with two phones and, when payment is not cash, bank data. The class keeps no state:
' each method reads only the PolizaVO it receives and returns new objects.
Imports System.Xml.Serialization
Imports System.Web
Imports System.ServiceModel
Imports garnerex.VO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Public Class ObjGnpV1


#Region "VEHICULO"

    ''' <summary>
    ''' Splits the vehicle key by fixed positions, so the key must have at least nine characters or
    ''' Substring throws. For a key "ABCDEFGHI" the type is "ABC", the armadora "DE", the carrocería
    ''' "FG" and the version "HI", while the whole key also goes to claveMarca.
    ''' </summary>
    Public Function Vehiculo(ByVal Obj As PolizaVO) As EL.goCotiza.Vehiculo
        Dim ClaveGnp As String = Obj.Vehiculo.Gnp.Clave
        Dim LenGnp As Integer = ClaveGnp.Length

        Dim Tipo As String = ClaveGnp.Substring(0, 3)
        Dim ArmaDora As String = ClaveGnp.Substring(3, 2)
        Dim Carroceria As String = ClaveGnp.Substring(5, 2)
        Dim VersionVehiculo As String = ClaveGnp.Substring(7, 2)

        Dim v As New EL.goCotiza.Vehiculo
        v.tipoVehiculo = Tipo
        ' VB string equality treats Nothing like "", so a missing use also becomes "01". A use of
        ' "3" is padded to "03".
        v.usoVehiculo = If(Obj.Vehiculo.Uso = "", "01", Obj.Vehiculo.Uso.PadLeft(2, "0"c))
        ' The circulation state comes from the insured's address, whereas Domicilio and
        ' codigoPostal use the contractor's address.
        v.estadoCirculacion = Obj.Asegurado.Direccion.CveEstado5
        v.armadora = ArmaDora
        v.carroceria = Carroceria
        v.versionVehiculo = VersionVehiculo
        v.claveMarca = Obj.Vehiculo.Gnp.Clave
        v.modelo = Obj.Vehiculo.Modelo
        v.tipoCarga = ""
        v.registroFederal = ""
        v.numeroSerie = Obj.Vehiculo.Serie
        v.valorFactura = Obj.Vehiculo.Valor
        v.numeroMotor = Obj.Vehiculo.Motor
        v.placas = Obj.Vehiculo.Placas
        v.descripcionVehiculo = ""

        v.capacidad = ""
        v.indicadorAltoRiesgo = ""
        v.valorReferencia = ""
        v.valorConvenidoVehiculo = 0

        ' A zero invoice value sends "01" and any other value sends "02".
        v.tipoValorVehiculo = If(Obj.Vehiculo.Valor = 0, "01", "02")
        Return v
    End Function


#End Region


#Region "COTIZA"

    Public Function CotizacionGnp(ByVal Obj As PolizaVO) As EL.goCotiza.RequestCotizacionAutos
        Dim Request As New EL.goCotiza.RequestCotizacionAutos

        ' Dates are sent as eight digits of year, month and day with no separators.
        Request.fechaInicioVigencia = Format(Obj.FechaInicio, "yyyyMMdd")
        Request.fechaFinVigencia = Format(Obj.FechaTermino, "yyyyMMdd")
        Request.usuario = Obj.Config.Gnp.User
        Request.password = Obj.Config.Gnp.Pass
        Request.intermediario = Obj.Config.Gnp.Intermediario

        ' Modelo must convert with CInt or this line throws. A model of "2019" gets the second
        ' carátula string, while "2020" and later get the first. EmisionGnp repeats the same rule,
        ' so both places must change together.
        Request.numeroCaratula = If(CInt(Obj.Vehiculo.Modelo) >= 2020, "00000375207404", "00000375212255")

        ' A payment frequency that Pago does not map is sent as an empty code.
        Request.formaPago = Pago(Obj.FormaPago)
        Request.codigoCEC = ""
        Request.vehiculo = Vehiculo(Obj)
        Request.paquetes = PaqueteIn(Obj)
        Request.conductor = Conductor(Obj)

        Return Request
    End Function

#End Region

#Region "PAQUETES"
    ''' <summary>
    ''' The quote request takes an array holding exactly one package, whose key comes from the plan
    ''' type.
    ''' </summary>
    Public Function PaqueteIn(ByVal Obj As PolizaVO) As EL.goCotiza.PaqueteIn()
        Dim paquetes(0) As EL.goCotiza.PaqueteIn

        Dim coberturas As New EL.goCotiza.PaqueteIn
        coberturas.clavePaquete = Paquete(Obj.TipoPlan)
        paquetes(0) = coberturas

        Return paquetes
    End Function
    ''' <summary>
    ''' Builds the same single package as PaqueteIn, returned without the array for the emission
    ''' request. The inner call resolves to the Paquete overload that takes a TipoPlan, so it is not
    ''' recursion.
    ''' </summary>
    Public Function Paquete(ByVal Obj As PolizaVO) As EL.goCotiza.PaqueteIn
        Dim paquetes(0) As EL.goCotiza.PaqueteIn

        Dim coberturas As New EL.goCotiza.PaqueteIn
        coberturas.clavePaquete = Paquete(Obj.TipoPlan)
        paquetes(0) = coberturas

        Return paquetes(0)
    End Function
    Public Function coberturas(ByVal Obj As PolizaVO) As EL.goCotiza.CoberturaIn
        Dim Res As EL.goCotiza.CoberturaIn
        Dim Cobertura As New EL.goCotiza.CoberturaIn

        Return Res
    End Function

    ''' <summary>
    ''' The driver sent with quotes carries no personal data from Obj, only a fixed identification
    ''' number and document type.
    ''' </summary>
    Public Function Conductor(ByVal Obj As PolizaVO) As EL.goCotiza.Conductor
        Dim rq As New EL.goCotiza.Conductor

        rq.nombre = ""
        rq.apaterno = ""
        rq.amaterno = ""
        rq.fechaNacimiento = ""
        rq.numeroIdentificacion = "9999999999"
        rq.tipoDocumento = "F"
        rq.codigoCliente = ""
        rq.edoCivil = ""
        rq.sexo = ""
        rq.descuentoSiniestralidad = 0


        Return rq
    End Function

#End Region


#Region "EMISION"

    Public Function EmisionGnp(ByVal Obj As PolizaVO) As EL.goCotiza.RequestEmisionAutos
        Dim EMI As New EL.goCotiza.RequestEmisionAutos

        EMI.tobservacion = ""
        EMI.cobservacion = ""

        EMI.fechaInicioVigencia = Format(Obj.FechaInicio, "yyyyMMdd")
        EMI.fechaFinVigencia = Format(Obj.FechaTermino, "yyyyMMdd")
        EMI.usuario = Obj.Config.Gnp.User
        EMI.password = Obj.Config.Gnp.Pass
        EMI.intermediario = Obj.Config.Gnp.Intermediario
        EMI.intermediarioUDI = ""
        EMI.intermediarioPromotor = ""
        EMI.intermediarioCoordinador = ""

        EMI.numeroCaratula = If(CInt(Obj.Vehiculo.Modelo) >= 2020, "00000375207404", "00000375212255")


        EMI.formaPago = Pago(Obj.FormaPago)
        ' Cash mode uses channel "IN" for both the first and the subsequent charges, and every
        ' other mode uses "BC". The same cash test decides in Contratante whether bank data is
        ' attached.
        EMI.canalCobro = IIf(Obj.ModoPago = Enums.ModoPago.Contado, "IN", "BC")
        EMI.canalCobroSubsecuentes = IIf(Obj.ModoPago = Enums.ModoPago.Contado, "IN", "BC")
        EMI.referencia1 = ""
        EMI.referencia2 = ""
        EMI.referencia2Valor = ""
        EMI.folio = ""
        EMI.codigoCEC = ""
        EMI.beneficiario = ""
        EMI.incluirDocumentacion = ""
        EMI.asegurado = Asegurado(Obj)
        EMI.contratante = Contratante(Obj)
        EMI.vehiculo = Vehiculo(Obj)
        EMI.elementosAdicionales = Nothing
        ' Emission sends the single-package form from Paquete(PolizaVO), while quoting sends the
        ' array from PaqueteIn.
        EMI.paquete = Paquete(Obj)
        EMI.incluirCFD = ""
        ' No driver object is attached here, unlike the quote request, which sends one from
        ' Conductor.
        EMI.indContraConductor = "S"
        Return EMI
    End Function

    Public Function Asegurado(ByVal Obj As PolizaVO) As EL.goCotiza.Asegurado
        Dim rq As New EL.goCotiza.Asegurado
        rq.nombre = Obj.Asegurado.Nombres
        rq.apaterno = Obj.Asegurado.ApellidoPat
        rq.amaterno = Obj.Asegurado.ApellidoMat
        rq.fechaNacimiento = Format(Obj.Asegurado.FechaNacimiento, "yyyyMMdd")

        rq.numeroIdentificacion = Obj.Asegurado.Adicionales.NoIdentificacion
        rq.codigoCliente = ""
        rq.edoCivil = "S"
        ' Only "H" maps to "V". Any other value, including empty, is sent as "F".
        rq.sexo = If(Obj.Asegurado.Genero = "H", "V", "F")

        Return rq
    End Function

    Public Function Contratante(ByVal Obj As PolizaVO) As EL.goCotiza.Contratante
        Dim tipop As String = Obj.Contratante.TpoPersona
        Dim rq As New EL.goCotiza.Contratante
        rq.nombre = Obj.Contratante.Nombres
        rq.apaterno = Obj.Contratante.ApellidoPat
        rq.amaterno = Obj.Contratante.ApellidoMat
        rq.rfc = Obj.Contratante.Rfc
        rq.curp = ""
        ' Any person type other than "F" is sent as "J", but razón social and the legal
        ' representative are filled only for "M". A type that is neither gets "J" without them.
        rq.tipoPersona = If(tipop = "F", "F", "J")
        rq.fechaNacimiento = Format(Obj.Contratante.FechaNacimiento, "yyyyMMdd")
        ' The constitution date is formatted for every contractor, physical persons included.
        rq.fechaConstitucion = Format(Obj.Contratante.Adicionales.FechaConstitucion, "yyyyMMdd")
        rq.tipoDocumento = "F"
        rq.numeroIdentificacion = "9999999999"
        rq.codigoCliente = ""
        rq.edoCivil = ""
        rq.sexo = If(Obj.Contratante.Genero = "H", "V", "F")
        rq.paisResidencia = "MEX"
        ' Only the exact text "Mexicana" maps to "MEX". Any other spelling, or an empty value,
        ' falls to "XWW".
        rq.nacionalidad = If(Obj.Contratante.Adicionales.Nacionalidad = "Mexicana", "MEX", "XWW")
        ' Giro and occupation are translated into this insurer's descriptions through Funciones,
        ' passing the Gnp insurer value.
        rq.giro = Funciones.DescGiro(Enums.Aseguradora.Gnp, Obj.Contratante.Adicionales.Giro)
        rq.ocupacion = Funciones.DescOcupacion(Enums.Aseguradora.Gnp, Obj.Contratante.Adicionales.Ocupacion)
        rq.email = Obj.Contratante.Correo
        rq.emailOpcional = ""
        If tipop = "M" Then
            rq.razonSocial = Obj.Contratante.RazonSoc
            rq.representanteLegal = RepresentanteLegal(Obj)
        End If
        ' The address, postal code and contractor phone all come from the contractor's address.
        ' The first phone entry is the exception, taken from the insured.
        rq.domicilio = Domicilio(Obj)

        If Obj.ModoPago <> Enums.ModoPago.Contado Then
            rq.banco = Banco(Obj)
        End If

        Return rq
    End Function

    Public Function Domicilio(ByVal Obj As PolizaVO) As EL.goCotiza.Domicilio
        Dim rq As New EL.goCotiza.Domicilio
        rq.numero = Obj.Contratante.Direccion.NoExt
        rq.numeroInterior = Obj.Contratante.Direccion.NoInt
        rq.ubicacion = Obj.Contratante.Direccion.Calle
        rq.tipoUbicacion = "CL"
        rq.paisResidencia = "MEX"
        rq.correoElectronico = Obj.Contratante.Correo
        rq.codigoPostal = codigoPostal(Obj)
        rq.telefonos = telefonos(Obj)

        Return rq
    End Function

    Public Function codigoPostal(ByVal Obj As PolizaVO) As EL.goCotiza.CodigoPostal
        Dim rq As New EL.goCotiza.CodigoPostal
        ' Postal code, state and colonia come from the contractor's address, like street and
        ' numbers.
        rq.cp = Obj.Contratante.Direccion.CodigoPostal
        rq.estado = Obj.Contratante.Direccion.CveEstado5
        rq.colonia = Obj.Contratante.Direccion.Colonia

        Return rq
    End Function

    Public Function telefonos(ByVal Obj As PolizaVO) As EL.goCotiza.Telefono()
        ' The array has two slots: index 0 holds the insured's phone and index 1 holds the
        ' contractor's.
        Dim rq(1) As EL.goCotiza.Telefono
        Dim r As New EL.goCotiza.Telefono

        r.numero = Obj.Asegurado.Direccion.Telefono
        r.claveLada = Obj.Asegurado.Direccion.Lada
        r.claveCelular = ""
        r.extensionPIN = ""
        r.pais = "52"
        rq(0) = r

        ' A new instance is required here. Reusing r would overwrite the entry already stored in
        ' slot 0, so both slots would hold the contractor's phone.
        r = New EL.goCotiza.Telefono
        r.numero = Obj.Contratante.Direccion.Telefono
        r.claveLada = Obj.Contratante.Direccion.Lada
        r.claveCelular = ""
        r.extensionPIN = ""
        r.pais = "52"
        rq(1) = r
        Return rq
    End Function

    Public Function RepresentanteLegal(ByVal Obj As PolizaVO) As EL.goCotiza.RepresentanteLegal
        Dim rq As New EL.goCotiza.RepresentanteLegal
        rq.nombre = Obj.Contratante.Adicionales.ApodLegal
        Return rq
    End Function


    ''' <summary>
    ''' Every card field is filled from fixed values, not from Obj. Contratante calls this only when
    ''' the payment mode is not cash.
    ''' </summary>
    Public Function Banco(ByVal Obj As PolizaVO) As EL.goCotiza.Banco
        Dim rq As New EL.goCotiza.Banco

        rq.bancoEntidad = "0002"
        rq.numTarjeta = "0000000000000000"
        rq.fechaVencimiento = "11/23"
        rq.mes = "11"
        rq.anio = "23"
        rq.codigoSegTarjeta = "123"
        rq.moneda = "MXP"
        rq.titular1 = "Titular Ejemplo Prueba"

        Return rq
    End Function

#End Region

    ''' <summary>
    ''' Maps the plan type to a package key. Any plan not listed returns an empty string, which is
    ''' then sent as the package key.
    ''' </summary>
    Public Function Paquete(ByVal Tipo As Enums.TipoPlan) As String
        Dim Res As String = ""
        Select Case Tipo
            Case Enums.TipoPlan.Amplio
                Res = "0000000332"
            Case Enums.TipoPlan.Limitada
                Res = "0"
            Case Enums.TipoPlan.RC
                Res = "0000000333"
            Case Enums.TipoPlan.FR
                Res = "0000000335"
        End Select
        Return Res
    End Function

    ''' <summary>
    ''' Maps the frequency to a one-letter code, for example Semestral becomes "S". Any other
    ''' frequency returns an empty string.
    ''' </summary>
    Public Function Pago(ByVal Forma As Enums.FormaPago) As String
        Dim Res As String = ""
        Select Case Forma
            Case Enums.FormaPago.Anual
                Res = "A"
            Case Enums.FormaPago.Semestral
                Res = "S"
            Case Enums.FormaPago.Trimestral
                Res = "T"
            Case Enums.FormaPago.Mensual
                Res = "M"
        End Select
        Return Res
    End Function

    Public Function CoberturasP(ByVal Obj As PolizaVO) As XElement
        Dim Cob As New XElement("COBERTURAS")

        Cob.Add("")


        Return Cob
    End Function

End Class
