''' <summary>
''' Representacion del empleado, implementa la interfaz de personas
''' </summary>
Public Class oEmpleados
    Implements Dralemex.iPersonas

    ''' <summary>
    ''' Inactivo is 0, which is also the value an unset enum field holds. That is why the
    ''' constructor sets Activo explicitly instead of relying on the default.
    ''' </summary>
    Public Enum tiposEstatus
        Activo = 1
        Inactivo = 0
    End Enum

    ''' <summary>
    ''' The class lists only iPersonas, yet it implements id from iObjetosDralemex, so iPersonas
    ''' must inherit that interface. Callers holding either interface reference reach this same
    ''' field.
    ''' </summary>
    Private _id As Integer
    Public Property id() As Integer Implements Dralemex.iObjetosDralemex.id
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Private _apMaterno As String

    Public Property apMaterno() As String Implements Dralemex.iPersonas.apMaterno
        Get
            Return _apMaterno
        End Get
        Set(ByVal value As String)
            _apMaterno = value
        End Set
    End Property

    Private _apPaterno As String

    Public Property apPaterno() As String Implements Dralemex.iPersonas.apPaterno
        Get
            Return _apPaterno
        End Get
        Set(ByVal value As String)
            _apPaterno = value
        End Set
    End Property

    Private _curp As String

    Public Property curp() As String Implements Dralemex.iPersonas.curp
        Get
            Return _curp
        End Get
        Set(ByVal value As String)
            _curp = value
        End Set
    End Property


    ''' <summary>
    ''' Recomputed on every read from fechaNacimiento and the current clock. DateDiff with
    ''' DateInterval.Year counts year boundaries crossed, not completed birthdays, so someone born
    ''' in late December is reported as 1 once January arrives. Right after construction
    ''' fechaNacimiento equals Now, so edad is 0.
    ''' </summary>
    Public ReadOnly Property edad() As Integer Implements Dralemex.iPersonas.edad
        Get
            Return DateDiff(DateInterval.Year, Me.fechaNacimiento, Now)
        End Get
    End Property

    Private _edoCivil As Dralemex.iPersonas.tiposEdoCivil

    Public Overloads Property edoCivil() As Dralemex.iPersonas.tiposEdoCivil Implements Dralemex.iPersonas.edoCivil
        Get
            Return _edoCivil
        End Get
        Set(ByVal value As Dralemex.iPersonas.tiposEdoCivil)
            _edoCivil = value
        End Set
    End Property

    Private _email As String

    Public Property email() As String Implements Dralemex.iPersonas.email
        Get
            Return _email
        End Get
        Set(ByVal value As String)
            _email = value
        End Set
    End Property

    Private _fechaNacimiento As Date

    Public Property fechaNacimiento() As Date Implements Dralemex.iPersonas.fechaNacimiento
        Get
            Return _fechaNacimiento
        End Get
        Set(ByVal value As Date)
            _fechaNacimiento = value
        End Set
    End Property

    Private _nombre As String

    Public Property nombre() As String Implements Dralemex.iPersonas.nombre
        Get
            Return _nombre
        End Get
        Set(ByVal value As String)
            _nombre = value
        End Set
    End Property


    ''' <summary>
    ''' Puts one space after nombre and two spaces between apPaterno and apMaterno. The &amp;
    ''' operator treats unset (Nothing) strings as empty, so an employee with only nombre "N" yields
    ''' "N" followed by three spaces.
    ''' </summary>
    Public ReadOnly Property nombreCompleto() As String Implements Dralemex.iPersonas.nombreCompleto
        Get
            Return nombre & " " & apPaterno & "  " & apMaterno
        End Get

    End Property

    ''' <summary>
    ''' Uses the same pieces in surname-first order: apPaterno, two spaces, apMaterno, one space,
    ''' then nombre.
    ''' </summary>
    Public ReadOnly Property nombreCompletoPMN() As String Implements Dralemex.iPersonas.nombreCompletoPMN
        Get
            Return apPaterno & "  " & apMaterno & " " & nombre
        End Get

    End Property


    Private _rfc As String

    Public Property rfc() As String Implements Dralemex.iPersonas.rfc
        Get
            Return _rfc
        End Get
        Set(ByVal value As String)
            _rfc = value
        End Set
    End Property

    Private _telefono As String

    Public Property telefono() As String Implements Dralemex.iPersonas.telefono
        Get
            Return _telefono
        End Get
        Set(ByVal value As String)
            _telefono = value
        End Set
    End Property

    ''' <summary>
    ''' None of the public properties from here to the end implement an interface member, so they
    ''' are reachable only through an oEmpleados reference.
    ''' </summary>
    Private _celular As String

    Public Property celular() As String
        Get
            Return _celular
        End Get
        Set(ByVal value As String)
            _celular = value
        End Set
    End Property

    Private _idPlaza As Integer

    Public Property idPlaza() As Integer
        Get
            Return _idPlaza
        End Get
        Set(ByVal value As Integer)
            _idPlaza = value
        End Set
    End Property
    ''' <summary>
    ''' The setter also refreshes the cached text in _estatus, so Estatus stays in step only when
    ''' the status changes through this property. A value other than 1 or 0, which is possible by
    ''' casting an Integer to the enum, matches no case and leaves the previous text in place.
    ''' </summary>
    Private _idtiposEstatus As tiposEstatus
    Public Property idtiposEstatus() As tiposEstatus
        Get
            Return _idtiposEstatus
        End Get
        Set(ByVal value As tiposEstatus)
            _idtiposEstatus = value
            Select Case value
                Case tiposEstatus.Activo : _estatus = "Activo"
                Case tiposEstatus.Inactivo : _estatus = "Inactivo"
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Read-only text form of the status. It is filled in the idtiposEstatus setter, not computed
    ''' here, so reading it never looks at the enum value.
    ''' </summary>
    Private _estatus As String
    Public ReadOnly Property Estatus() As String
        Get
            Return _estatus
        End Get
    End Property

    Private _fotografia As String

    Public Property fotografia() As String
        Get
            Return _fotografia
        End Get
        Set(ByVal value As String)
            _fotografia = value
        End Set
    End Property

    Private _acceso As Boolean

    Public Property acceso() As Boolean
        Get
            Return _acceso
        End Get
        Set(ByVal value As Boolean)
            _acceso = value
        End Set
    End Property

    Private _externo As Boolean

    Public Property externo() As Boolean
        Get
            Return _externo
        End Get
        Set(ByVal value As Boolean)
            _externo = value
        End Set
    End Property

    ''' <summary>
    ''' IIf returns Object, so the chosen constant is converted to String on return. IIf evaluates
    ''' both branches, which has no effect here because both are literals.
    ''' </summary>
    Public ReadOnly Property tipoEmpleado() As String
        Get
            Return IIf(Me.externo = True, "Externo", "Interno")
        End Get
    End Property

    Private _tipoSangre As String

    Public Property tipoSangre() As String
        Get
            Return _tipoSangre
        End Get
        Set(ByVal value As String)
            _tipoSangre = value
        End Set
    End Property

    Private _imss As String

    Public Property imss() As String
        Get
            Return _imss
        End Get
        Set(ByVal value As String)
            _imss = value
        End Set
    End Property

    Private _clasificacion As String

    Public Property clasificacion() As String
        Get
            Return _clasificacion
        End Get
        Set(ByVal value As String)
            _clasificacion = value
        End Set
    End Property

    ''' <summary>
    ''' The constructor sets neither fechaAlta nor fechaBaja, so each holds the Date default
    ''' (Date.MinValue) until assigned.
    ''' </summary>
    Private _fchAlta As Date

    Public Property fechaAlta() As Date
        Get
            Return _fchAlta
        End Get
        Set(ByVal value As Date)
            _fchAlta = value
        End Set
    End Property

    Private _fchBaja As Date

    Public Property fechaBaja() As Date
        Get
            Return _fchBaja
        End Get
        Set(ByVal value As Date)
            _fchBaja = value
        End Set
    End Property

    Private _causaBaja As String

    Public Property causaBaja() As String
        Get
            Return _causaBaja
        End Get
        Set(ByVal value As String)
            _causaBaja = value
        End Set
    End Property

    Private _baja As String

    Public ReadOnly Property baja() As String
        Get
            Return _baja
        End Get

    End Property

    Private _genero As String

    Public Property genero() As String
        Get
            Return _genero
        End Get
        Set(ByVal value As String)
            _genero = value
        End Set
    End Property

    Private _calle As String
    Private _numCalleExt As String
    Private _colonia As String
    Private _poblacion As String
    Private _entidadFed As String

    Public Property calle() As String
        Get
            Return _calle
        End Get
        Set(ByVal value As String)
            _calle = value
        End Set
    End Property

    Public Property numCalleExt() As String
        Get
            Return _numCalleExt
        End Get
        Set(ByVal value As String)
            _numCalleExt = value
        End Set
    End Property

    Public Property colonia() As String
        Get
            Return _colonia
        End Get
        Set(ByVal value As String)
            _colonia = value
        End Set
    End Property

    Public Property poblacion() As String
        Get
            Return _poblacion
        End Get
        Set(ByVal value As String)
            _poblacion = value
        End Set
    End Property

    Public Property entidadFederativa() As String
        Get
            Return _entidadFed
        End Get
        Set(ByVal value As String)
            _entidadFed = value
        End Set
    End Property

    Private _lugarNacimiento As String

    Public Property lugarNacimiento() As String
        Get
            Return _lugarNacimiento
        End Get
        Set(ByVal value As String)
            _lugarNacimiento = value
        End Set
    End Property

    Private _cp As String

    Public Property cp() As String
        Get
            Return _cp
        End Get
        Set(ByVal value As String)
            _cp = value
        End Set
    End Property

    Private _nomPadre As String

    Public Property nombrePadre() As String
        Get
            Return _nomPadre
        End Get
        Set(ByVal value As String)
            _nomPadre = value
        End Set
    End Property

    Private _nomMadre As String

    Public Property nombreMadre() As String
        Get
            Return _nomMadre
        End Get
        Set(ByVal value As String)
            _nomMadre = value
        End Set
    End Property

    ''' <summary>
    ''' idEmpresa is held as a String here, unlike the Integer Id_Empresa of oMonedas.
    ''' </summary>
    Private _idEmpresa As String

    Public Property idEmpresa() As String
        Get
            Return _idEmpresa
        End Get
        Set(ByVal value As String)
            _idEmpresa = value
        End Set
    End Property

    Private _tipoPeriodo As String

    Public Property tipoPeriodo() As String
        Get
            Return _tipoPeriodo
        End Get
        Set(ByVal value As String)
            _tipoPeriodo = value
        End Set
    End Property

    Private _numCalleInt As String

    Public Property numCalleInt() As String
        Get
            Return _numCalleInt
        End Get
        Set(ByVal value As String)
            _numCalleInt = value
        End Set
    End Property

    Private _numEmpleado As String

    Public Property numEmpleado() As String
        Get
            Return _numEmpleado
        End Get
        Set(ByVal value As String)
            _numEmpleado = value
        End Set
    End Property

    ''' <summary>
    ''' Sets fechaNacimiento to the current time (so edad is 0) and idPlaza to 0. It sets the status
    ''' to Activo through the property, so Estatus reads "Activo". It also creates a
    ''' SeccionesComprasVO, so seccionVO_ is not Nothing unless a caller replaces it. Every other
    ''' field keeps its type default: Nothing, 0, False or Date.MinValue.
    ''' </summary>
    Public Sub New()
        fechaNacimiento = Now
        idPlaza = 0
        idtiposEstatus = tiposEstatus.Activo
        _SeccionVO = New SeccionesComprasVO
    End Sub

    Private _docente As Boolean

    Public Property docente() As Boolean
        Get
            Return _docente
        End Get
        Set(ByVal value As Boolean)
            _docente = value
        End Set
    End Property

    ''' <summary>
    ''' The setter replaces the instance outright; assigning Nothing discards the one the
    ''' constructor created.
    ''' </summary>
    Private _SeccionVO As SeccionesComprasVO
    Public Property seccionVO_() As SeccionesComprasVO
        Get
            Return _SeccionVO
        End Get
        Set(ByVal value As SeccionesComprasVO)
            _SeccionVO = value
        End Set
    End Property

    Private _autorizado As Boolean

    Public Property autorizado() As Boolean
        Get
            Return _autorizado
        End Get
        Set(ByVal value As Boolean)
            _autorizado = value
        End Set
    End Property

    ''' <summary>
    ''' numeroHijos and edadesHijos are stored independently, and nothing here checks that they
    ''' agree.
    ''' </summary>
    Private _numHijos As Integer

    Public Property numeroHijos() As Integer
        Get
            Return _numHijos
        End Get
        Set(ByVal value As Integer)
            _numHijos = value
        End Set
    End Property

    Private _edadesHijos As String

    Public Property edadesHijos() As String
        Get
            Return _edadesHijos
        End Get
        Set(ByVal value As String)
            _edadesHijos = value
        End Set
    End Property

    ''' <summary>
    ''' Only the key is stored here; nombreReligion looks up the matching text each time it is read.
    ''' </summary>
    Private _idReligion As Integer

    Public Property idReligion() As Integer
        Get
            Return _idReligion
        End Get
        Set(ByVal value As Integer)
            _idReligion = value
        End Set
    End Property

    Private _nombreReligion As String

    ''' <summary>
    ''' Runs a query on every read. idReligion is concatenated into a SELECT on
    ''' JALRILIA_ADMON.CAT_RELIGIONES, which is run with generico.Instancia.Selecciona against
    ''' AdmonConnectionString, and the first column of the first row is returned. Any exception
    ''' yields " - ", including the failure of Rows(0) on an empty result. For example, with
    ''' idReligion 0 and no row for ID 0, the result is " - ".
    ''' </summary>
    Public ReadOnly Property nombreReligion() As String
        Get
            Dim str As String, dt As DataTable
            str = "SELECT DESCRIPCION FROM JALRILIA_ADMON.CAT_RELIGIONES WHERE ID=" & Me.idReligion
            Try : dt = generico.Instancia.Selecciona(str, "AdmonConnectionString", False) : str = dt.Rows(0).Item(0) : Catch ex As Exception : str = " - " : End Try
            Return str
        End Get

    End Property

    Private _noChecador As Integer

    Public Property noChecador() As Integer
        Get
            Return _noChecador
        End Get
        Set(ByVal value As Integer)
            _noChecador = value
        End Set
    End Property

    Private _ciudadNacimiento As String

    Public Property ciudadNacimiento() As String
        Get
            Return _ciudadNacimiento
        End Get
        Set(ByVal value As String)
            _ciudadNacimiento = value
        End Set
    End Property


    ''' <summary>
    ''' This property is private, so it is reachable only through an iPersonas reference. It shares
    ''' no storage with the public String property genero.
    ''' </summary>
    Private Property generoPersona() As Dralemex.iPersonas.tipoGenero Implements Dralemex.iPersonas.genero
        Get

        End Get
        Set(ByVal value As Dralemex.iPersonas.tipoGenero)

        End Set
    End Property

    ''' <summary>
    ''' Reachable only through an iPersonas reference; it is separate from the public String
    ''' property tipoSangre.
    ''' </summary>
    Private Property sangre() As Dralemex.iPersonas.tipoSangre Implements Dralemex.iPersonas.sangre
        Get

        End Get
        Set(ByVal value As Dralemex.iPersonas.tipoSangre)

        End Set
    End Property

End Class
