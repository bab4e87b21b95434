Imports System.Text

Public Module General
    Public Const TimeMax = 300
    ''' <summary>
    ''' Evaluates to 6,000,000, which still fits in Integer.
    ''' </summary>
    Public Const lTimeOut = 600000 * 10

    ''' <summary>
    ''' Holds the enum member's name as text, not its numeric value.
    ''' </summary>
    Public ModoCobro As String = garnerex.VO.Enums.ModoPago.ModoCobro.ToString
    Public ModoReferenciado As String = garnerex.VO.Enums.ModoPago.ModoReferenciado.ToString
    ''' <summary>
    ''' All module fields are initialised together the first time any member of General is used. If
    ''' an appSettings key is missing, ToString throws there, and the whole module becomes unusable,
    ''' not just this field.
    ''' </summary>
    Public smtp_host As String = System.Configuration.ConfigurationManager.AppSettings("smtp_host").ToString
    Public smtp_user As String = System.Configuration.ConfigurationManager.AppSettings("smtp_user").ToString
    Public smtp_pass As String = System.Configuration.ConfigurationManager.AppSettings("smtp_pass").ToString
    Public smtp_from As String = System.Configuration.ConfigurationManager.AppSettings("smtp_from").ToString
    Public smtp_too As String = System.Configuration.ConfigurationManager.AppSettings("smtp_from").ToString
    Public Const smtp_cc As String = ""
    ''' <summary>
    ''' The text is converted to Integer at start-up. A non-numeric value fails the module the same
    ''' way a missing key does.
    ''' </summary>
    Public smtp_sslt As Integer = System.Configuration.ConfigurationManager.AppSettings("smtp_ssl").ToString
    Public smtp_ssl As Boolean = CBool(smtp_sslt)
    ''' <summary>
    ''' Needs numeric text for the same reason as smtp_sslt.
    ''' </summary>
    Public smtp_port As Integer = System.Configuration.ConfigurationManager.AppSettings("smtp_port").ToString
    ''' <summary>
    ''' ConnectionStrings returns Nothing for an unknown name, so a missing entry fails start-up
    ''' here. The names come from constants, which are compile-time values and can be declared
    ''' further down.
    ''' </summary>
    Public strAdmonConnection As String = System.Configuration.ConfigurationManager.ConnectionStrings(strConnection).ToString
    Public strCrmConnection As String = System.Configuration.ConfigurationManager.ConnectionStrings(strConnectionCrm).ToString
    Public strErpConnection As String = System.Configuration.ConfigurationManager.ConnectionStrings("ErpConnectionString").ToString
    Public strLogConnection As String = System.Configuration.ConfigurationManager.ConnectionStrings("LogConnectionString").ToString

    ''' <summary>
    ''' A Decimal literal, so amounts multiplied by it keep exact cents: 1000D * Iva is exactly 160.
    ''' </summary>
    Public Const Iva As Decimal = 0.16D
    Public Const strConnection = "AdmonConnectionString"
    Public Const strConnectionCrm = "CrmConnectionString"
    Public UsoGnp As String = "01"


    '---- *Recorrido*
    Public Const Cot6Mes As Integer = 183
    Public Const Cot2Mes As Integer = 60
    Public Const Cot3Mes As Integer = 91

    Public Const Servicio As String = "Particular"
    Public Const Uso As String = "Privado"
    Public Const PlazoPago As Integer = 30

#Region "mundial"
    Public Const vConvenido8 = 0
    Public Const vFactura8 = 1
    Public Const vComercial8 = 3
    Public Const vComercial108 = 7

    Public Const Contado8 As String = "C"
    Public Const Anual8 As String = "A"
    Public Const Mensual8p As String = "MQ"
    Public Const Semestral8p As String = "SJ"
    Public Const Trimestral8p As String = "TO"
    Public Const Semestral8 As String = "S"
    Public Const Trimestral8 As String = "T"
    Public Const Mensual8 As String = "M"

    '-------Amplia
    Public Const Plus8 = "01"
    ''' <summary>
    ''' Shares the code "01" with Plus8, so a comparison against this code cannot tell the two plans
    ''' apart.
    ''' </summary>
    Public Const Amplia8 = "01"
    Public Const Limitada8 = "03"
    Public Const RespCivil8 = "04"

    '-------Tipos de Vehiculo
    Public Const Automovil8 = "04"
    Public Const CamionLigero8 = "05"
#End Region

    'GNP


    '------------PRODUCTOS
#Region "GNPTARIFAS"
    Private Const Intermediario = "I"
    Private Const Contado = "C"
    Private Const TarCredito = "r"
    Private Const TarDebito = "d"
    Public Const MetodoPagoGnp = "I" 'Contado
    Private Const ParticularGnp As String = "01"
    Private Const PrivadoGnp As String = "02"

    Public Const vConvenido5 As String = "Valor Convenido"
    Public Const vFactura5 As String = "Valor Factura"
    Public Const vComercial5 As String = "Valor comercial"
    Public Const vComercial105 As String = "Valor convenido + 10%"

    Public Const pFisicaGnp As String = "F"
    Public Const pMoralGnp As String = "J"

    ''Programas
    Public Const Plus5 = "PLUS"
    Public Const Amplia5 = "AMPLIA"
    Public Const Limitada5 = "LIMITADA"
    Public Const RespCivil5 = "RC"

    Public Const Anual5 = "Anual"
    Public Const Mensual5 = "Mensual"
    Public Const Semestral5 = "Semestral"
    Public Const Trimestral5 = "Trimestral"

    Private Const Otros As String = "1272"
    Public Const OCUPACION As String = "1272"


    'Programas
    Public Const Amplia1 = 1
    Public Const Integral1 = 460
    Public Const Limitada1 = 2
    Public Const RespCivil1 = 3

    Public Const Contado1r = 12
    Public Const Semestral1r = 35
    Public Const Trimestral1r = 36
    Public Const Mensual1r = 34

    Public Const Anual1 = 26
    Public Const Semestral1 = 2
    Public Const Trimestral1 = 3
    Public Const Mensual1 = 1
    Public Const Contado1 = 12
    Public Const MensualSrDerp1 = 27
    Public Const QuincenalSr1 = 31

    'Estados Civiles
    Private Const Casado1 = 1
    Private Const Soltero1 = 2
    Private Const Viudo1 = 3
    Private Const Divorciado1 = 4
    Public Const EdoCivilAba = 2

    '-----Tipos de sociedad
    Private Const SA = 1
    Private Const CV = 2
    Private Const RL = 3
    Private Const AC = 4
    Private Const SC = 5
    Private Const AF = 6
    Private Const AP = 7
    Private Const AR = 8
    Private Const IP = 9
    Private Const MI = 10
    Public Const TipoSociedadAba = 1

    '-----Tipo de domicilio
    Private Const Particular = 1
    Private Const DomicilioExtranjero = 2
    Private Const iscal = 3
    Public Const TipoDomicilioAba = 1

    'Tipo valores
    Public Const ValorComercial1 = 1
    Public Const ValorComercialEspeciales1 = 5
    Public Const ValorConvenido1 = 2
    Public Const ValorFactura1 = 3

#End Region

#Region "ZURETARIFAS"
    'Tipos de pago
    Public Anual9 As String = "C"
    Public Mensual9 As String = "M"
    Public Semestral9 As String = "S"
    Public Trimestral9 As String = "T"

    'Programas
    Public Const Amplia9g = "541"
    Public Const Limitada9g = "542"
    Public Const RespCivil9g = "543"

    Public Const Amplia9p = "544"
    Public Const Limitada9p = "545"
    Public Const RespCivil9p = "546"


    ''' <summary>
    ''' In each group below, the Plus code equals the Amplia code of the same group, so the two
    ''' cannot be told apart by value.
    ''' </summary>
    Public Const Plus9 = "215"
    Public Const Amplia9 = "215"
    Public Const Limitada9 = "216"
    Public Const RespCivil9 = "217"

    Public Const Plus9c = "218"
    Public Const Amplia9c = "218"
    Public Const Limitada9c = "219"
    Public Const RespCivil9c = "220"

    Public Const Plus9e = "416"
    Public Const Amplia9e = "416"
    Public Const Limitada9e = "417"
    Public Const RespCivil9e = "418"

    Public Const Plus9ec = "419"
    Public Const Amplia9ec = "419"
    Public Const Limitada9ec = "420"
    Public Const RespCivil9ec = "421"

    'Estados Civiles
    Private Const Casado9 = 1
    Private Const Soltero9 = 2
    Private Const Viudo9 = 3
    Private Const Divorsiado9 = 4
    Private Const UnionLibre9 = 5
    Private Const NingunoEmpresa9 = 6
    Private Const NoEspecificado9 = 7

    Public Const EdoCivil9 = 7

    'Zurich-Seccion Carros Identificacion
    Private Const CredencialElector9 = 1
    Private Const Pasaporte9 = 2
    Private Const Curp9 = 3
    Private Const CartillaMilitar9 = 4
    Public Const TipoIdentificacion = 3

    '-----Tipo de personalidad
    Public Const pFisicaZurich As String = "F"
    Public Const pMoralZurich As String = "M"


    'Tipo de vehiculo
    Public Const Automovil9 = 1
    Public Const CamionLigero9 = 2

    '-----Tipos de servicio
    Private Const Particular9 = 1
    Private Const TranspMercancia9 = 2
    Public Const TipoUsoVehiculo = 1

    '-----Generos
    Private Const Empresa9 = "E"
    Private Const Hombre9 = "H"
    Private Const Mujer9 = "M"
    Private Const NEspecificado9 = "N"


    'Tipo valores Zurich
    Public Const ValorComercial910 = 2
    Public Const ValorFactura9 = 3

    'Auto residente
    Public Const ValorConvenidoAutoResidente = 6
    Public Const ValorComercialAutoResidente9 = 7

#End Region

    'Comisiones y agentes 4de Axa
    '-----Tipos de agentes
    Public Const AgentPP = 100
    Public Const AgentCP = 0

    'Programas Axa
    Public Const Amplia4 As String = "AM"
    Public Const Plus4 As String = "AP"
    Public Const Limitada4 As String = "ES"
    Public Const RespCivil4 As String = "BA"

    Public Const KmsReco As Integer = 1
    Public Const TipoVehiculo As String = "RESIDENTES"
    Public Const TipoServcio As String = "PR"


    Public Const ValorComercial4 As String = "CV"
    Public Const ValorConvenido4 As String = "AV"
    Public Const ValorFactura4 As String = "IV"

    '-----Tipos de pago Hdi
    Public Anual3 As String = "1"
    Public Mensual3 As String = "12"
    Public Semestral3 As String = "2"
    Public Trimestral3 As String = "4"

    '-----Programas Hdi
    Public Const Amplia3 = 2
    Public Const Plus3 = 1
    Public Const Amplia3p = 2
    Public Const Plus3p = 3
    Public Const Limitada3 = 4
    Public Const RespCivil3 = 10

    '-----Ocupaciones
    Private Const OTRAS = 664
    Private Const EMPLEADOA = 305
    Private Const ESTUDIANTE = 229
    Private Const HOGAR = 1002
    Private Const NINGUNO = 156
    Private Const OBRERO = 126
    Private Const PROGRAMADOR = 345

    Public Const titulos = 156
    Public Const tiposContacto = 1 '---Telefono particular
    Public Const giros = 165

    '-----Estados Civiles
    Private Const gsCASADO = 2
    Private Const gsDIVORCIADO = 3
    Private Const gsOTRO = 5
    Private Const gsSOLTERO = 1
    Private Const gsVIUDO = 4

    Public Const estadosCivil = 5

    'Programas Banorte
    '*****Programas

    Public Const Amplia6 As Integer = 814
    Public Const Plus6 As Integer = 0
    Public Const Limitada6 As Integer = 815
    Public Const RespCivil6 As Integer = 816

    Public Const Amplia6c As Integer = 817
    Public Const Plus6c As Integer = 0
    Public Const Limitada6c As Integer = 818
    Public Const RespCivil6c As Integer = 819

    'Tipos de pago
    Public Anual6 As Integer = 326
    Public Mensual6 As Integer = 324
    Public Semestral6 As Integer = 327
    Public Trimestral6 As Integer = 325
    Public _6meses As Integer = 5877
    Public _12Meses As Integer = 5878
    Public Contado6 As Integer = 7551
    Public Semanal6 As Integer = 24168
    Public Quincenal6 As Integer = 24170

    'pagador
    Private Const PUBLICO6 = 4600
    Private Const Particular6 = 4601
    Private Const PUBLICOFEDERAL6 = 4602
    ''' <summary>
    ''' Starts as Particular6, which is 4601. Being a field, it can be changed at run time.
    ''' </summary>
    Public Servicio6 As Integer = Particular6

    'Tipos de valores 
    Public Const ValorComercial106 = 5012
    Public Const ValorFactura6 = 4454
    Public Const ValorComercial6 As Integer = 4452
    Public Const ValorConvenido6 As Integer = 4453

    'Programas Elpf
    Public Const AmpliaE6 As Integer = 000019
    ''' <summary>
    ''' Leading zeros do not make an octal literal in Visual Basic. These are the decimal values 19,
    ''' 0, 21 and 22.
    ''' </summary>
    Public Const PlusE6 As Integer = 000000
    Public Const LimitadaE6 As Integer = 000021
    Public Const RespCivilE6 As Integer = 000022

    ''' <summary>
    ''' Likewise decimal 23, 0, 24 and 25.
    ''' </summary>
    Public Const AmpliaE6c As Integer = 000023
    Public Const PlusE6c As Integer = 000000
    Public Const LimitadaE6c As Integer = 000024
    Public Const RespCivilE6c As Integer = 000025

    'Tipo de vehiculo
    Public Const CAMIONES_HASTA_35_T As Integer = 3830
    Public Const CAMIONES_MAS_DE_35_T As Integer = 3825
    Public Const MOTOCICLETAS As Integer = 3828
    Public Const PickUp As Integer = 3829
    Public Const VehiculosResidentes As Integer = 4579

    'Tipos de Uso
    Public Const PickUpUso As Integer = 4584
    Public Const VehiculosResidentesUso As Integer = 4581

    'forma de pago
    Public Const Uso6 As Integer = 0
    Public Const Efectivo6 As Integer = 1
    Public Const CuentaCheques As Integer = 2
    Public Const TarjetaCredito6 As Integer = 4

    'EstadosCivil
    Private Const Casado6 = "C"
    Private Const Divorciado6 = "D"
    Private Const Soltero6 = "S"
    Private Const UnionLibre6 = "U"
    Private Const Viudo6 = "V"
    Public Const EdoCivil6 = "S"

    'Genero
    Public Const Masculino6 As Integer = 1
    Public Const Femenino6 As Integer = 2

    Public Const Pais6 As String = "00007"
    Public Const Tonelaje6 As Integer = 3883

    Public Const MasterCard6 = 3
    Public Const Visa6 = 5
    Public Const Carnet6 = 6
    Public Const AmericanExpress6 = 7

    'Programas Itas
    Public Const Amplia10 = 1
    Public Const Plus10 = 2
    Public Const Limitada10 = 3
    Public Const RespCivil10 = 4

    'Tipos de pago
    Public Contado10 As String = "C"
    Public Anual10 As String = "C"
    Public Mensual10p As String = "J"
    Public Semestral10 As String = "S"
    Public Trimestral10 As String = "T"
    Public Mensual10 As String = "M"

    'Tipo de camiones
    Public Const CAMIONES_HASTA_15 = 210

    Public Const CAMIONES_Hasta_35 = 220

    Public Const CAMIONES_Hasta_75 = 230

    'Nacionalidad
    Private Const Canadiense = "C1"
    Private Const Estadounidense = "E1"

    Private Const Particular10 = 1
    Public Const Moneda10 = 0 'Pesos Mexicanos
    ''' <summary>
    ''' Particular10 is an Integer, so these fields hold the text "1" through implicit conversion.
    ''' </summary>
    Public Uso10 As String = Particular10
    Public Servicio10 As String = Particular10

    'Tipos de Valor
    Public Const ValorComercial1010 = 1
    Public Const ValorFactura10 = 4
    Public Const ValorComercial10 = 3

    '-----Programas La Latino

    'Tipos de pago
    Public Const Contado7 = 1
    Public Const Mensual7 = 4
    Public Const Semestral7 = 2
    Public Const Trimestral7 = 3

    'COBERTURAS
    Public Const Amplia7 = 40101
    Public Const Plus7 = 0
    Public Const Limitada7 = 40103
    Public Const RespCivil7 = 41107
    Public Const RespCivil7C = 45006


    Private Const Particular7 = 401
    Private Const Comercial7 = 468

    '-----Programas Mapfre
    'Tipos de pago 
    Public Const Mensual11 = 4
    Public Const Semestral11 = 2
    Public Const Trimestral11 = 3
    Public Const Anual11 = 1

    'Programas
    Public Const Amplia11 = 1
    Public Const Plus11 = 0
    Public Const Limitada11 = 3
    Public Const RespCivil11 = 678

    'Tipo de vehiculo
    Public Const ClasVehiculo = 1

    'Tipo de carga
    Public Const TipoCarga = 1

    'Generos
    Private Const Empresa = "E"
    Private Const Hombre = "H"
    Private Const Mujer = "M"
    Private Const NoEspecificados = "N"


    Public Const Individual = 2

    Public Const Nuevo = 0
    Public Const SemiNuevo = 1

    'Tipo de Servicio y tipo de uso
    Public Const ParticularAba = 1 'aba
    Public Const PrivadoAba = 1 'aba


    Public Const Porcentaje = 1 'aba
    Public Const Bonificacion = 0 'aba
    Private Const CortoPlazo = 2 'aba
    Private Const Prorrata = 1 'aba
    Public Const TipoCalculo As Integer = 1 'aba

    Public Const pFisica = 1
    Public Const pMoral = 2

    Public Const Moneda = "00" 'Peso mexicano

    'Estados civiles
    Public Const Casado = "C"
    Public Const Divorciado = "D"
    Public Const Soltero = "S"
    Public Const UnionLibre = "U"
    Public Const Viudo = "V"

    'Tipos de identificaciones
    Public Const CURP = "C"
    Public Const Pendiente = "F"
    Public Const IFE = "I"
    Public Const RFCFisicas = "L"
    Public Const Pasaporte = "P"
    Public Const RFCMorales = "R"
    Public Const Noidentificable = "S"
    Public Const EmpresaExt = "X"


    Public Const CteBANAMEX = "B"

    'Generos
    Public Const Masculino = "V"
    Public Const Femenino = "M"

    'Tipos de moneda
    Public Const PESO = "MXP"
    Public Const DOLAR = "USD"

    Public Const CondPago = "IN" '--Contado

    'Tipos de Contacto
    Private Const Inter = "IN"
    Private Const Banco = "BC"

    '----Cobertura extendida
    Public Const FRONTEIZO = "AUF" '---Frontera

    '------Coberturas Abaco

    'Tipos de Automovil 
    Public Const AUTOMOVIL = "AUT"

    'Origen
    Public Const EUA = "50"
    Public Const NACIONAL = "99" '--Nacional

    'Nivel de peligrosidad
    Public Const NOPELIGROSA = "A"
    Public Const CARGAPELIGROSA = "B"
    Public Const CARGAMUYPELIGROSA = "C"

    'Tipos de ubicacion
    Public Const Ubicacion = "CL" '--En Calle

    'Beneficiarios
    Public Const Beneficiario = "XXX"

    'Estados Civiles
    Public Const EdoCivil = "S"


    '---- Mas LC
    Public ProdMas1 As String = "C"
    Public ProdTradicional As String = "A"

    'Tipos de Servicio y tipo de uso
    Public Uso7 As Integer = Particular7

    'Tipos de ramo241 Accidentes Personales  Ramo 400 Autos
    Public _RamoAuto7 As Integer = Particular7
    Public _RamoPickUp7 As Integer = 405
    Public _RamoMoto7 As Integer = 403


    Public _GestorTipo As String = "AG"
    Public _Comisionista As String = "0"
    Public _ComisionistaNuevo As String = "0"
    Public _Captura As Integer = 0
    Public _DocumentoTipo As String = "RFC"
    Public _DescuentoTipo As String = "999"
    Public _Documento As String = "PRUEBA"

    'TPV
    Public TpvNombre As String = "Corredora Ejemplo"
    Public TpvComercio As String = "YOUR_MERCHANT_ID"
    Public TpvMoneda As String = "484"
    Public TpvTipo As String = "0"
    Public TpvPass As String = "YOUR_TPV_PASSWORD"
    Public TpvUrl As String = "https://ecom.eglobal.com.mx/VPBridgeWeb/servlets/TransactionStartBridge"

    'Coberturas Autos
    Public Config As String = System.Configuration.ConfigurationManager.AppSettings("Config").ToString


    'Cliente . Cambiar en el web.config el valor
    Public PagRefer As String = System.Configuration.ConfigurationManager.AppSettings("PagRefer").ToString
    Public Cliente As String = System.Configuration.ConfigurationManager.AppSettings("Cliente").ToString

    'TimeOut de Transacciones
    Public TimeSleep As Integer = System.Configuration.ConfigurationManager.AppSettings("Time").ToString * 1000
    Public CveAmi As String = System.Configuration.ConfigurationManager.AppSettings("Serie").ToString
    ''' <summary>
    ''' Converted to Integer at start-up, so a non-numeric TimeCot fails the module.
    ''' </summary>
    Public TimeMaxCot As Integer = System.Configuration.ConfigurationManager.AppSettings("TimeCot").ToString
    Public TLS12 As Boolean = True

    Public SR8 As Boolean = False
    Public SR1 As Boolean = False
    Public VC1 As Boolean = False
    Public SR10 As Boolean = False

    Public CobSA As Integer = 0
    Public CobDM As Integer = 0
    Public CobRT As Integer = 0
    Public CobRC As Integer = 0
    Public CobGM As Integer = 0
    Public CobMC As Integer = 0
    Public CobRCL As Integer = 0
    Public CobRCF As Integer = 0
    Public CobRCE As Integer = 0
    Public CobRCBP As Integer = 0
    Public CobRCMC As Integer = 0
    Public CobRExt As Integer = 0
    Public CobPL As Integer = 0
    Public CobAV As Integer = 0
    Public CobGMi As Integer = 0
    Public Mapv As Integer = 1
    Public Hdiv As Integer = 1
    Public Gnpv As Integer = 1
    Public Axav As Integer = 1
    Public Zurv As Integer = 1
    Public Atlv As Integer = 1
    Public AbaNei As Integer = 0
    Public MulClave As Integer = 1
    Public pCobDM As Integer = 0
    Public pCobRT As Integer = 0
    Public pCobRC As Integer = 0
    Public pCobGM As Integer = 0
    Public pCobMC As Integer = 0
    Public UMA As Integer = 0
    Public merchant As String = ""
    Public wpuid As String = ""
    Public wptoken As String = ""

    ''' <summary>
    ''' Sets the shared coverage fields for the configured client and plan. Nothing is reset first,
    ''' so any field a branch does not assign keeps its start-up value or the value left by an
    ''' earlier call. The ANCA branch resets CobMC to 0 before checking the plan. These fields are
    ''' shared by every caller in the process.
    ''' </summary>
    Public Sub xCoberturas(ByVal TP As garnerex.VO.Enums.TipoPlan)
        ' Only the first four characters of Config are compared, so any value that starts with the
        ' same four letters as a client name selects that client. For example, "VELROVIO" matches a
        ' Config of "SYTE" or "SYTEXYZ" alike. Select Case runs only the first branch that
        ' matches, and a Config that matches none leaves every field untouched.
        Select Case Left(Config, 4)
            Case Left("VELROVIO", 4)
                CobSA = 10
                CobDM = 5
                CobRT = 10
                CobRC = 3000000
                CobGM = 250000
                CobRCL = 1000000
                CobRCBP = 1500000
                CobRCMC = 2000000 ' debe ser 2000000 es la cobertura que se ofrece 
                CobRExt = 3000000
                CobPL = 3000000
                SR8 = True
                CobRCF = 3000000 'debe ser 3,000,000 
                CobRCE = 150000 'Debe ser 150,000 
                ' CobGM, CobRC, CobRExt and CobDM are each assigned twice in this branch, and the
                ' later value wins. The branch ends with CobGM 200000, CobRC 2000000, CobRExt
                ' 1000000 and CobDM 10.
                CobGM = 200000 'Debe ser 200,000 
                CobRC = 2000000 'debe ser 2000000 es la cobertura que se ofrece 
                CobRExt = 1000000  'es la que se ofrece
                CobDM = 10

            Case Left("VALRANOR", 4)
                CobSA = 0
                CobDM = 5
                CobRT = 10
                CobRC = 3000000
                CobGM = 250000
                CobRCL = 1500000
                CobRCBP = 1500000
                CobRCMC = 2000000 ' debe ser 2000000 es la cobertura que se ofrece 
                CobRExt = 3000000 'debe ser 3,000,000  es la que se ofrece 
                CobPL = 3000000
                CobMC = 100000 'Debe ser 100,000
            Case Left("ANCA", 4)
                CobSA = 0 'debe de ser 0
                CobDM = 5 ' debe de ser 5
                CobRT = 10 'Debe ser 10
                CobRC = 3000000 'debe ser 3,000,000
                CobGM = 300000 '(Debe ser 300,000
                CobRCL = 1500000
                CobRCBP = 1500000 '(Debe de ser 1500000
                CobRCMC = 3000000
                CobRExt = 3000000 '(debe ser 3,000,000 
                CobPL = 3000000
                CobRCE = 150000 'debe ser 150,000
                CobMC = 0
                ' Plan C raises CobSA and CobGM and lowers CobDM and CobRT from the values just
                ' set. Plan T only clears CobRExt.
                If TP = garnerex.VO.Enums.TipoPlan.C_Plan_C Then
                    CobSA = 10 'debe ser 10%
                    CobDM = 3 ' debe ser 3%
                    CobRT = 5 '(Debe ser 5 
                    CobGM = 500000 'Debe ser 500,000
                    CobMC = 100000 'Debe ser 100,000
                ElseIf TP = garnerex.VO.Enums.TipoPlan.T_Plan_T Then
                    CobRExt = 0 'debe ser 0
                End If
                Mapv = 2
                Hdiv = 3
                ' This replaces the 1500000 set at the top of the branch for every plan, so CobRCL
                ' always ends as 3000000 here.
                CobRCL = 3000000

            Case Left("VELBETEC", 4)
                CobSA = 0
                CobDM = 5
                CobRT = 10
                CobRC = 3000000
                CobGM = 250000
                CobRCL = 1500000
                CobRCBP = 1500000
                CobRCMC = 2000000 ' debe ser 2000000 es la cobertura que se ofrece 
                CobRExt = 3000000 'debe ser 3,000,000  es la que se ofrece 
                CobPL = 3000000
                CobGMi = 35000
                CobMC = 100000 'Debe ser 100,000
            Case Left("GALNENO", 4)
                CobSA = 0 'debe ser 0 
                CobDM = 2 'Debe ser 2%
                CobRT = 5 'Debe ser 5 
                CobRC = 3000000 '(Debe ser 3,000,000 
                CobGM = 250000 '(Debe ser 250,000 
                CobRCL = 1500000
                CobRCBP = 1500000
                CobRCMC = 2000000 '(Debe ser 2000000 es la cobertura que se ofrece 
                CobRExt = 3000000 '(debe ser 3,000,000 
                CobPL = 3000000

            Case Left("BRIVALIO", 4)
                CobSA = 0
                CobDM = 5
                CobRT = 10
                CobRCBP = 1500000
                CobGM = 100000
                CobMC = 150000
                CobPL = 4000
                CobRC = 4000000
                CobAV = 1
                Axav = 2
                If TP = garnerex.VO.Enums.TipoPlan.C_Plan_C Then
                    CobDM = 2
                    CobRT = 5
                End If
                ' These replace the values set a few lines up, whatever the plan. The branch ends
                ' with CobRCBP 500000, CobGM 500000 and CobMC 200000.
                CobRCBP = 500000
                CobGM = 500000
                CobMC = 200000
                CobRCMC = 4000000

            Case Left("EVNENOR", 4)
                CobSA = 0
                CobDM = 5
                CobRT = 5
                CobMC = 200000
                CobGM = 500000
                CobRC = 2000000
                CobRCL = 2000000
                CobRExt = 2000000
                CobRCMC = 3000000
                CobRCE = 1200000
                SR1 = True
                VC1 = True
                AbaNei = 598
                ' Both heavy plans get CobDM 3. Every other plan keeps the 5 set above.
                If TP = garnerex.VO.Enums.TipoPlan.B_Basico_Heavy Then
                    CobDM = 3
                End If
                If TP = garnerex.VO.Enums.TipoPlan.PP2_Premium_Heavy Then
                    CobDM = 3
                End If
                wpuid = "YOUR_WP_UID"
                wptoken = "YOUR_WP_TOKEN"

            Case Left("BELVORA", 4)
                CobSA = 0
                CobDM = 3
                CobRT = 5
                CobMC = 100000
                CobGM = 500000
                CobRC = 4000000
                CobRCL = 4000000
                CobRExt = 4000000

                Atlv = 2
            Case Left("BRAMELIN", 4)
                CobSA = 0
                CobDM = 5
                CobRT = 10
                CobRC = 1000000
                CobGM = 200000
                CobPL = 1000000
                CobRCMC = 3000000
                Atlv = 2
            Case Left("ELVOMEX", 4)
                CobSA = 0
                CobDM = 5
                CobRT = 10
                CobRC = 4000000
                CobGM = 250000
                CobRCMC = 1000000
                CobPL = 4000000
                CobMC = 100000
                CobRCBP = 1000000
                Atlv = 2
            Case Left("OBDANOR", 4)
                CobSA = 0
                CobDM = 3
                CobRT = 5
                CobRC = 4000000
                CobGM = 500000
                CobPL = 4000000
                CobMC = 100000
                CobRCMC = 3000000
                Atlv = 2
            Case Left("BELRORO", 4)
                CobSA = 0
                CobDM = 5
                CobRT = 5
                CobMC = 100000
                CobGM = 400000
                CobRC = 3000000
                CobRCL = 3000000
                CobRExt = 3000000
                CobRCF = 3000000
                CobRCE = 150000
                Hdiv = 3
                CobRCMC = 3000000
            Case Left("DALLATIA", 4)
                CobSA = 0 'Debe ser 0 
                CobDM = 5 '(Debe ser 5 
                CobRT = 10 '(Debe ser 10 
                CobRC = 3800000 '(Debe ser 3800000 
                CobGM = 400000 'Debe ser 400000 
                CobMC = 100000 'Debe ser 100000 
                CobRExt = 0 'Debe ser 0 
                CobRCMC = 4000000 'Debe ser 4000000 
                Axav = 2
                CobRCBP = 3800000 '(Debe ser 3800000 
                CobPL = 3800
                CobAV = 1
                CobRCL = 4000000 'Debe ser 4000000 (este campo se llena solo si tiene el contratante otro seguro del cual se va a responsabilizar
                merchant = "CORREDOR"
                wpuid = "YOUR_WP_UID"
                wptoken = "YOUR_WP_TOKEN"
            Case Left("SOLVIMEX", 4)
                CobSA = 0 'Debe ser 0
                CobDM = 3 '(Debe ser 3 
                CobRT = 10 '(Debe ser 10 
                CobRC = 3000000 '(Debe ser 3000000 
                CobGM = 400000 'Debe ser 400000 
                CobMC = 100000 'Debe ser 100000 
                CobRExt = 0 'Debe ser 0 
                CobRCMC = 3000000
                wpuid = "YOUR_WP_UID"
                wptoken = "YOUR_WP_TOKEN"
            Case Left("LORNEREN", 4)
                CobSA = 0 'Debe ser 0
                CobDM = 5 '(Debe ser 5 
                CobRT = 10 '(Debe ser 10 
                CobRC = 4000000 '(Debe ser 4000000 
                CobGM = 400000 'Debe ser 400000 
                CobMC = 100000 'Debe ser 100000 
                CobRExt = 0 'Debe ser 0 
                CobRCMC = 0
                wpuid = "YOUR_WP_UID"
                wptoken = "YOUR_WP_TOKEN"
            Case Left("PROTEGE", 4)
                CobSA = 0 'Debe ser 0
                CobDM = 5 '(Debe ser 5 
                CobRT = 10 '(Debe ser 10 
                CobMC = 100000 'Debe ser 100000 
                CobGM = 200000
                CobRC = 4000000 '(Debe ser 4000000 
                CobRExt = 0 'Debe ser 0 
                CobRCF = 0
                CobRCE = 0
                CobRCMC = 0
                ' MulClave, UMA and the p-prefixed fields are assigned only in this branch. Any
                ' other client sees whatever these already hold.
                MulClave = 2
                pCobDM = 10
                pCobRT = 20
                pCobRC = 1000000
                UMA = 1500
                pCobGM = 30000
                pCobMC = 50000
            Case Left("QUARALIN", 4)
                CobSA = 0
                CobDM = 5
                CobRT = 10
                CobRC = 3000000
                CobGM = 250000
                CobRCL = 1500000
                CobRCBP = 1500000
                CobRCMC = 2000000 ' debe ser 2000000 es la cobertura que se ofrece 
                CobRExt = 3000000 'debe ser 3,000,000  es la que se ofrece 
                CobPL = 3000000
            Case Left("SYLARO", 4)
                CobSA = 0
                CobDM = 5
                CobRT = 10
                CobRC = 3000000
                CobGM = 250000
                CobRCL = 1500000
                CobRCBP = 1500000
                CobRCMC = 2000000 ' debe ser 2000000 es la cobertura que se ofrece 
                CobRExt = 3000000 'debe ser 3,000,000  es la que se ofrece 
                CobPL = 3000000
            Case Left("DALTELIO", 4)
                CobSA = 10 ' debe ser 10
                CobDM = 5 '   debe ser 5
                CobRT = 10 '  debe ser 10
                CobGM = 200000 ' debe ser 200,000 
                CobMC = 100000 ' debe ser 100,000  es la que se ofrece 
                CobRC = 2000000 ' debe ser 2,000,000 
                CobRCL = 2000000 ' debe ser 2,000,000 (también puede ser 1000000)
                CobRCBP = 1000000
                CobRCMC = 3000000 ' debe ser 3,000,000 es la que se ofrece
                CobRCF = 3000000 ' debe ser 3,000,000 
                CobRExt = 2000000 ' debe ser 2,000,000 es la que se ofrece 
                CobRCE = 150000 ' debe ser 150,000
                CobPL = 3000000 'Complementariamente debe ser 3,000,000 (también puede ser 1000000)
                CobAV = 3000000 '(Si tengo beneficiario o aval Complementariamente debe ser 3,000,000 (también puede ser 1000000)
                SR8 = False
                Hdiv = 3
                Gnpv = 2 'En caso de tener exceso
                Zurv = 2 'En caso de tener exceso
                ' Plan C lowers CobRCF to 1500000. CobRC and CobRExt are set to the same 2000000
                ' they already hold.
                If TP = garnerex.VO.Enums.TipoPlan.C_Plan_C Then
                    CobRCF = 1500000
                    CobRC = 2000000
                    CobRExt = 2000000
                End If
                If Config = "CAEMC" Then
                    Gnpv = 3
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The key is encrypted by the database rather than in .NET, so each call needs a working
    ''' connection and makes one round trip.
    ''' </summary>
    Public Function generaLlave(ByVal key As String) As String
        Dim token As String = obtenToken()
        Dim stUser As String
        Dim sql As New StringBuilder
        Dim dtSelect As New DataTable

        Try
            ' AES_ENCRYPT is a MySQL function, and MySQL string literals treat backslash as an
            ' escape. That is why backslashes are doubled as well as single quotes before the key
            ' is embedded. The token is inserted without escaping, so it must contain neither
            ' character.
            sql.Append("SELECT AES_ENCRYPT('" & Replace(Replace(key, "\", "\\"), "'", "''") & "','" & token & "')")
            ' Passes the configuration name held in strConnection, not the resolved string in
            ' strAdmonConnection.
            dtSelect = generico.Instancia.Selecciona(sql.ToString, General.strConnection, False)
            ' If no row comes back, ElementAtOrDefault gives Nothing and the indexing throws. The
            ' handler below turns that into a Nothing result.
            stUser = dtSelect.AsEnumerable().ElementAtOrDefault(0)(0)
        Catch ex As Exception
            ' Every failure, from the query or from the conversion of the result, comes back as
            ' Nothing, so callers must check for it.
            Return Nothing
        End Try
        Return stUser
    End Function

    Private Function obtenToken()
        Return "YOUR_ENCRYPTION_KEY"
    End Function

    ''' <summary>
    ''' Returns the whole years between FechaNac and today. A birth date in the future gives 0, and
    ''' a birth date of today also gives 0.
    ''' </summary>
    Public Function fnEdad(ByVal FechaNac As Date) As Integer
        ' Calcula la edad del asegurado cuando contratará
        Dim Edad As Integer
        Dim MM As Integer
        Dim DD As Integer
        Dim siguiente As Boolean
        Dim edadNac As Date
        edadNac = FechaNac
        siguiente = False
        ' Today has no time part. A FechaNac with today's date and any time after midnight is
        ' therefore later than Today and returns 0.
        If (FechaNac > Today) Then
            fnEdad = 0
            Exit Function
        End If
        While Not siguiente
            ' Each anniversary is counted from the birth date, not from the previous anniversary.
            ' For a birth on 29 February, DateAdd gives 28 February only in common years; in leap
            ' years the anniversary stays on the 29th.
            If (DateAdd("YYYY", Edad + 1, FechaNac) > Today) Then
                siguiente = True
                Exit While
            End If
            ' The loop runs once per full year, so its cost grows with the age.
            Edad = Edad + 1
            edadNac = DateAdd("YYYY", Edad, FechaNac)
        End While
        siguiente = False
        While Not siguiente
            If (DateAdd("m", 1, edadNac) > Today) Then
                siguiente = True
                Exit While
            End If
            MM = MM + 1
            edadNac = DateAdd("m", 1, edadNac)
        End While
        siguiente = False
        While Not siguiente
            If (DateAdd("d", 1, edadNac) > Today) Then
                siguiente = True
                Exit While
            End If
            DD = DD + 1
            edadNac = DateAdd("d", 1, edadNac)
        End While
        fnEdad = Edad
    End Function
End Module
