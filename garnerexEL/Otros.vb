''' <summary>
''' Holds program-wide constants read elsewhere: connection-string names, database names,
''' school-cycle numbers, labels for periods and grades, layout values, feature switches and marker
''' values. Nothing here runs logic, and every member is fixed at compile time except the two
''' ReadOnly encode markers. Many section settings are strings of section ids wrapped in pipes, such
''' as |2|3|, where || holds no section. These ids match the seccion constants 1 to 4, and the
''' wrapping lets a section id be matched as a whole token.
''' </summary>
Public Module Otros

    ''' <summary>
    ''' These are names of connection-string entries, not connection strings. Code in this program
    ''' also passes the literal AdmonConnectionString, which matches none of them.
    ''' </summary>
    Public Const strConnectionProcesos As String = "procesosConnectionString"
    Public Const strConnectionAdmon As String = "Admon"
    Public Const strConnectionAdmoniam As String = "admonConnectionStrings"
    ''' <summary>
    ''' bdAcadem and bdAcademiam hold the same database name.
    ''' </summary>
    Public Const bdProcesos As String = "JALRILIA_PROCESOS"
    Public Const bdAdmon As String = "JALRILIA_ADMON"
    Public Const bdAcadem As String = "JALRILIA_ACADEM"
    Public Const bdBitacoras As String = "JALRILIA_BITACORAS"
    Public Const bdAcademiam As String = "JALRILIA_ACADEM"

    ''' <summary>
    ''' A comma-separated list whose last entry, 6, equals cicloActual.
    ''' </summary>
    Public Const ciclosActuales As String = "4,5,6"

    Public Const cicloActual As Integer = 6

    Public Const nombreColegio As String = "INSTITUTO ESCOLAR MODELO"
    Public Const nombreCortoColegio As String = "JALRILIA"
    Public Const abrevColegio As String = "JALRILIA"

    Public Const nombreUniversidad As String = "UNAM"

    ''' <summary>
    ''' Period labels: the upper-case and title-case forms of the general period name, and a
    ''' separate name used for the preparatory section.
    ''' </summary>
    Public Const nombreBloque As String = "BIMESTRE"
    Public Const nombreLargoBloque As String = "Bimestre"
    Public Const nombreBloquePrep As String = "UNIDAD"


    Public Const rptPiePagina As String = "Instituto Escolar Modelo S.C. | Calle Ficticia 123 Col. Centro | C.P. 00000 | Tel. 5555-0000 y 5555-0001"

    Public Const mixta As Boolean = False 'indica si es mixta
    Public Const sexoF As Boolean = False 'indica si es femenina
    Public Const menuVertical As Boolean = True
    ''' <summary>
    ''' Kept as CSS strings with the px unit already attached.
    ''' </summary>
    Public Const topMensaje As String = "5px"
    Public Const leftMensaje As String = "890px"
    Public Const fuenteSGE As String = "Verdana"
    Public Const maxMateriasCons As Integer = 5
    Public Const tipoMateriasCons As String = "2"

    Public Const confMateriasMultPres As Boolean = False 'Configuración de materias multipresentación con disposiciones de la SEP

    Public Const manejoPorFamilia As Boolean = True
    Public Const insercionGruposAuto As Boolean = False 'Indica si se identifican automáticamente el grupo para la inserción de una materia
    Public Const pasoGruposauto As Boolean = True
    Public Const mostrarDatosSalud As Boolean = True 'para voluntario 1
    Public Const permitirDocumentosIncompletosSolicitud As Boolean = True 'para voluntario 1
    Public Const permitirSolicitudIncompletaInscripcion As Boolean = True 'para voluntario 1
    Public Const permitirDocumentosIncompletosInscripcion As Boolean = True 'para voluntario 1
    Public Const examenAntesEntrevista As Boolean = True  'para la evaluacion de la solicitud y admision se importo/reconstruyo

    Public Const nombrePreescolar1 As String = "MATERNAL"
    Public Const nombrePreescolar2 As String = "KINDER 1"
    Public Const nombrePreescolar3 As String = "KINDER 2"
    Public Const nombrePreescolar4 As String = "KINDER 3"
    Public Const nombrePreescolar5 As String = "PREPRIMARIA"

    Public Const seccionPreescolar As Integer = 1
    Public Const seccionPrimaria As Integer = 2
    Public Const seccionSecundaria As Integer = 3
    Public Const seccionPreparatoria As Integer = 4

    ''' <summary>
    ''' Read against the section constants, |1|2| covers preescolar (1) and primaria (2); the
    ''' preescolar grade list below is empty.
    ''' </summary>
    Public Const seccionesSeparanCalificacionesIngles As String = "|1|2|"

    Public Const gradosPreescolarSeparanCalificacionesIngles As String = "||"

    Public Const seccionesCapturanAsistencia As String = "||"
    Public Const seccionesCapturanRetardos As String = "||"
    Public Const seccionAdmisionesPrimeroExamen As String = "||"
    Public Const seccionesAgrupanHorariosDocente As String = "|2|"
    ''' <summary>
    ''' |2|3| covers primaria and secundaria, while |3| alone, as in the conduct and attendance
    ''' settings, covers only secundaria.
    ''' </summary>
    Public Const seccionesManejanComentarios As String = "|2|3|"
    Public Const seccionesCalificacionesConducta As String = "|3|"

    Public Const seccionesCalificacionesAsistencia As String = "|3|"
    Public Const seccionesCalificacionesRetardos As String = "||"
    Public Const seccionesCalificacionesTareasNoHechas As String = "||"
    Public Const seccionesCalificacionesPuntosExtra As String = "|2|3|"
    Public Const seccionesCalificacionesBaseCien As String = "||"

    Public Const preescolarLogrosPorBloque As Boolean = True
    Public Const mostrarPuntosExtraConcentrados As Boolean = False

    Public Const insertaRubrosCoordinacionDefault As Boolean = True

    Public Const nombreQuincena As String = "Semana/Quincena/Unidad/Periodo"
    ''' <summary>
    ''' numeroQuincenas and factorRedondeo each hold four pipe-separated entries, as many as there
    ''' are section constants.
    ''' </summary>
    Public Const numeroQuincenas As String = "32|36|36|36" 'modificar para mostrar calificaciones de bimestre en quincenas
    Public Const factorRedondeo As String = "0.5|0.5|0.5|0.5"
    Public Const aspectoPreescolarOculto As Boolean = True
    Public Const unSoloPeriodoEspanol As Boolean = False 'ya no esta activado pero si los pondran en filtros y debe mostrar un periodo
    Public Const palabrasPorMinuto As String = "WCPM" 'for spanish subject

    Public Const manejaDecimalesSep As Boolean = True
    Public Const manejaNumerosConducta As Boolean = True
    Public Const truncarCentesimas As Boolean = True
    Public Const defaultFaltasExtra As Integer = 8

    Public Const idTipoMateriaRubro As Integer = 777
    Public Const idMateriaPromedio As Integer = -369
    Public Const numCalifVacia As Integer = 999
    Public Const charCalifVacia As String = "X"
    Public Const keyCalifVacia As Integer = 90

    Public Const semaforoAcademico As String = "|6,8|6,8|6,8" ' colores2 : |6,8|6,8|6,8 --> archivo en "imagenes/Semaforos/Semaforo#A#C#U#Size#i"
    Public Const semaforoConducta As String = "|6,8|6,8|6,8" ' colores: 1>Rojo,2>Amarillo,3>Verde,4>Azul,5>Naranja,6>Lila,7>Rosa,8>Morado,9>Gris,10>Negro ; size: 1>chico,2>mediano,3>grande

    Public Const dividePrimariaAltaBaja As Boolean = True 'para mostrar o no las materias en bloques de 1y2 y 3,4,5,6 en el sistema 

    ''' <summary>
    ''' 1440 minutes is 24 hours; the homework value is 15 minutes.
    ''' </summary>
    Public Const minutosEliminaComentarios As Integer = 1440
    Public Const minutosTarea As Integer = 15

    Public Const serverPortal As String = "http://203.0.113.10/portalcemie/"
    Public Const serverUrl As String = "http://203.0.113.10/jalrilia/"

    Public Const email As String = "contacto@escuela.example"
    Public Const emailUsr As String = "usuario_correo"
    Public Const emailPass As String = "<EMAIL_PASSWORD>"
    Public Const bancoOperante As String = "BANORTE"
    Public Const recargosEnPorcentajes As Boolean = True
    Public Const pathRaiz As String = "/jalrilia/"
    Public Const seccionModalidadPagoColegiatura As String = "|1|2|3|"
    Public Const secundariaManejaPorcentajePeriodo As Boolean = True

    ''' <summary>
    ''' The D suffix makes these Decimal literals, so 0.75 and 50 are stored exactly rather than as
    ''' floating-point values.
    ''' </summary>
    Public Const toleranciaHorario As Decimal = 0.75D

    Public Const valorExamenFinalPrepa As Decimal = 50D

    ''' <summary>
    ''' These are ReadOnly fields rather than Const, so their values are read at run time instead of
    ''' being copied into calling code at compile time. The end marker is the start marker reversed.
    ''' </summary>
    Public ReadOnly caracterInicioEncode As String = "&#"
    Public ReadOnly caracterFinalEncode As String = "#&"

    ''' <summary>
    ''' Just below 6: truncated to hundredths it gives 5.99, while rounding to one decimal gives
    ''' 6.0.
    ''' </summary>
    Public Const defaultCalifExtra As Decimal = 5.999999999999D

End Module
