''' <summary>
''' Enumerations shared by the loaders and the insurers' builders. Names that the files spell in
''' several ways stand as aliases of one value.
''' </summary>
Public Class Enums
    ''' <summary>
    ''' The value is the AseguradoraID stored in the database.
    ''' </summary>
    Public Enum Aseguradora
        Aba = 1
        Abastos = Aba
        GralDeSeguros = 2
        GRAL_DE_SEGUROS = GralDeSeguros
        GralSeguros = GralDeSeguros
        GeneraliSeguros = GralDeSeguros
        Atlas = 3
        Axa = 4
        AxaInd = Axa
        Bancs = Axa
        Gnp = 5
        Hdi = 6
        Mapfre = 7
        Qualitas = 8
        Quality = Qualitas
        Zurich = 9
        Ana = 10
        Afirme = 11
        BBVA_BANCOMER = 12
        EL_POTOSÍ = 13
        SEGUROS_SURA = 14
        Latino = 15
        LatinoAmericano = Latino
        Banorte = 16
        BAN = Banorte
        AxaEsp = 41
        AXA_EMPRESARIAL = AxaEsp
        AxaEspecializada = AxaEsp
        GnpOs = 51
        QualitasEsp = 81
        QUALITAS_EMPRESARIAL = QualitasEsp
    End Enum

    Public Enum TipoPlan
        C = 0
        Amplia = 1
        Limitada = 2
        Plus = 3
        Elite = 4
        RC = 5
        RC20 = 6
        RC20C = 7
        RC28 = 8
        RC28C = 9
        Esp6M = 10
        Esp2M = 11
        Esp3M = 12
        A3 = 13
        Int3 = 14
        C_Plan_C = 15
        T_Plan_T = 16
        B_Basico_Heavy = 17
        PP2_Premium_Heavy = 18
        Full = 100
        Residente = 101
        PlanEspecial = 102
        RCADM = 103
        RCA = 104
        RCyRobo = 105
        RC_RT = 106
        RC_DM15 = 107
        Agenda = 108
        RE = 109
        Amplio = Amplia
        Liability = RC
        AmplioBasico = 19
        Basico = 20
        DanosTotales = 21
        T97 = 22
        RCPlus = 23
        Básica = 24
        CoberturasAdicionales = 25
        exceso_Responsabilidad_Civil_por_Muerte = 26
        Responsabilidad_Civil = RC
        ResponsabilidadCivil = RC
        ResponsabilidadCivilPlus = RCPlus
        AmpliaPlus = 27
        AmplioPlus = AmpliaPlus
        LimitadoPlus = 28
        PremiumPlus = 29
        FR = 30
        Amplisima = 31
        Plan_A = 32
        Plan_C = 33
        Plan_D = 34
        Estandar = 35
        PlanR = 36
        Integral = 37
        Anual = 38
        Mensual = 39
        Trimestral = 40
    End Enum

    Public Enum FormaPago
        Contado = 0
        Anual = 1
        Semestral = 2
        Trimestral = 3
        Mensual = 4
        Bimestral = 5
        AnuaPAgoUni = Anual
        Anualizado = Anual
        SemiAnual = Semestral
        Mensualizado = Mensual
        Cuatrimestral = 6
    End Enum

    Public Enum ModoPago
        Efectivo = 0
        Contado = Efectivo
        TranBanc = 1
        TC = 2
        TD = 3
        ModoCobro = 4
        ModoReferenciado = 5
        Cheque = 6
        EnLinea = 7
        DirectoAgente = 8
        Anual = 9
        Menual = Efectivo
        Normal_Recibos = 10
        Aplicado = 11
        Direccion = 12
        SinTarjeta = 13
    End Enum

    Public Enum SumaAsegurada
        Comercial = 0
        Convenido = 1
        Factura = 2
        Especial = 3
        Nueva = 4
        Publico = 5
        Valor_Fijo = 6
        InvalidoConMoto = Publico
        TC = 7
        ComercialLimitada = 8
        FactValor = Factura
        Valor = Factura
    End Enum

    ''' <summary>
    ''' Latino's own state keys for the State of Mexico municipalities it prices apart
    ''' (ObjLatino.Estado), numbered after the 32 states.
    ''' </summary>
    Public Enum EdosLatino
        Atizapan = 33
        Coacalco = 34
        Cuatitlan_Izcalli = 35
        Ecatepec = 36
        Huixquilucan = 37
        Ixtapaluca = 38
        Lerma = 39
        Naucalpan = 40
        Nezahualcoyotl = 41
        Tecamac = 42
        Tlalnepantla = 43
        Toluca = 44
        Zumpango = 45
    End Enum

    Public Enum TipoDocumento
        Cotizacion = 0
        PreEmision = 1
        Poliza = 2
        Emision = 3
        Cancelacion = 4
        Comprobante = 5
        Remesa = 6
        PreRemesa = 7
        Emisión = Emision
        Canelacion = Cancelacion
    End Enum

    Public Enum Evento
        Cotizacion = 0
        Cotizar = 1
        Cotizador = 2
        Expedicion = 3
        Emision = 4
        EmisiónPersona = 5
        Impresion = 6
        ImpresionMasiva = 7
        RecuperaPdfs = 8
        Documentos = 9
        EnviarCobro = 10
        EnvióEmail = 11
        Cancelacion = 12
        CanPrePoliza = 13
        Contratacion = 14
        Integracion = 15
        Recibos = 16
        Referenciado = 17
        RespuestaWS = 18
        WebService = 19
        ErrorNegocio = 20
        Cached = 21
        EjecutarHragmentoDeCodigo = 22
    End Enum

    Public Enum TipoMensaje
        Bitacora = 0
        Log = 1
        [Error] = 2
        Errores = 3
        ErrorCatch = 4
        ErrorWS = 5
        Excepcion = 6
        PolizaExcepcion = 7
        Advertencia = 8
        Warning = 9
        Aviso = 10
        AvisoUsuario = 11
        Critico = 12
        Info = 13
        Informacion = 14
        Information = 15
        Informativo = 16
        Inicio = 17
        Normal = 18
        Aplicacion = 19
        Sistema = 20
        Peticion = 21
        PeticionConError = 22
        WS_Envio = 23
        MensajeRespuesta = 24
        MensajeLogCotizar = 25
        MensajeReporte = 26
        Mensaje = 27
        Comentario = 28
        Notificación = 29
        Pantalla = 30
        Email = 31
        Catalogo = 32
        Cotizacion = 33
        Técnico = 34
    End Enum
    ''' <summary>
    ''' The Status column of Poliza: issued or pre-issued (1), charged (2) and cancelled (3).
    ''' </summary>
    Public Enum Estatus
        Inicio = 1
        PreEmitida = Inicio
        Pagado = 2
        Cancelada = 3
    End Enum

    Public Enum Status
        Cotizada = 0
    End Enum

    ''' <summary>
    ''' The Ambiente column of the Config row.
    ''' </summary>
    Public Enum TipoAmbiente
        Desarrollo = 0
    End Enum

    Public Enum Paquete
        EXPRESS = 1
        BASICO = 2
        BASICO_RC = 3
        AMPLIA = 4
    End Enum
End Class
