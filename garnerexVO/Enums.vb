''' <summary>
''' Enumerations shared by the loaders and the insurers' builders. Names that the files spell in
''' several ways stand as aliases of one value. Members stand in ascending order of value, each
''' alias placed so that ToString, which the flow stores and sends, gives the flow's name (Amplia,
''' RespCivil, Anual, Publico ...): when they are sorted, Mono binary-searches an enum's values in
''' declaration order, so the place of a name among its aliases decides whether it prints.
''' </summary>
Public Class Enums
    ''' <summary>
    ''' The value is the AseguradoraID stored in the database.
    ''' </summary>
    Public Enum Aseguradora
        Abastos = Aba
        Aba = 1
        GRAL_DE_SEGUROS = GralDeSeguros
        GralDeSeguros = 2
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
        AXA_EMPRESARIAL = AxaEsp
        AxaEspecializada = AxaEsp
        AxaEsp = 41
        GnpOs = 51
        QualitasEsp = 81
        QUALITAS_EMPRESARIAL = QualitasEsp
    End Enum

    ''' <summary>
    ''' The first values follow the CRM service's TipoPlan (wsAutos) and the numbers ObjGnpPref
    ''' reads: Limitada 1, Amplia 2, Plus 3, RespCivil 4 ... Elite 13.
    ''' </summary>
    Public Enum TipoPlan
        C = 0
        L = Limitada
        Limitada = 1
        A = Amplia
        Amplia = 2
        Amplio = Amplia
        Plus = 3
        Liability = RC
        RC = 4
        Responsabilidad_Civil = RC
        RespCivil = RC
        ResponsabilidadCivil = RC
        Responsabilidad = RC
        RC20 = 5
        RC20C = 6
        RC28 = 7
        RC28C = 8
        Esp6M = 9
        Esp2M = 10
        Esp3M = 11
        A3 = 12
        Elite = 13
        Int3 = 14
        C_Plan_C = 15
        T_Plan_T = 16
        B_Basico_Heavy = 17
        PP2_Premium_Heavy = 18
        AmplioBasico = 19
        Basico = 20
        Basica = Basico
        DanosTotales = 21
        T97 = 22
        RCPlus = 23
        ResponsabilidadCivilPlus = RCPlus
        Básica = 24
        CoberturasAdicionales = 25
        exceso_Responsabilidad_Civil_por_Muerte = 26
        AmplioPlus = AmpliaPlus
        AmpliaPlus = 27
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
    End Enum

    Public Enum FormaPago
        Contado = 0
        AnuaPAgoUni = Anual
        Anual = 1
        Anualizado = Anual
        SemiAnual = Semestral
        Semestral = 2
        Trimestral = 3
        Mensualizado = Mensual
        Mensual = 4
        Bimestral = 5
        Cuatrimestral = 6
    End Enum

    Public Enum ModoPago
        Contado = Efectivo
        Efectivo = 0
        Menual = Efectivo
        TranBanc = 1
        TC = 2
        TD = 3
        ModoCobro = 4
        ModoReferenciado = 5
        Cheque = 6
        EnLinea = 7
        DirectoAgente = 8
        Anual = 9
        Normal_Recibos = 10
        Aplicado = 11
        Direccion = 12
        SinTarjeta = 13
    End Enum

    Public Enum SumaAsegurada
        Comercial = 0
        Convenido = 1
        Factura = 2
        FactValor = Factura
        Valor = Factura
        Especial = 3
        Nueva = 4
        InvalidoConMoto = Publico
        Publico = 5
        Valor_Fijo = 6
        TC = 7
        ComercialLimitada = 8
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
        Emisión = Emision
        Emision = 3
        Cancelacion = 4
        Canelacion = Cancelacion
        Comprobante = 5
        Remesa = 6
        PreRemesa = 7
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
        PreEmitida = Inicio
        Inicio = 1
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
