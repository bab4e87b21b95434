''' <summary>
''' Datos de control del administrador del sistema
''' </summary>
Public Class oUsuario
    Implements Dralemex.iObjetosDralemex

    ''' <summary>
    ''' Adds Castigado (2) to Activo and Inactivo. No constructor sets a status, so a new user
    ''' starts at 0, which is Inactivo.
    ''' </summary>
    Enum tiposEstatus
        Activo = 1
        Inactivo = 0
        Castigado = 2
    End Enum

    Private _id As Integer

    Public Property id() As Integer Implements Dralemex.iObjetosDralemex.id
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Private _nombre As String

    Public Property nombre() As String
        Get
            Return _nombre
        End Get
        Set(ByVal value As String)
            _nombre = value
        End Set
    End Property

    Private _psw As String

    Public Property psw() As String
        Get
            Return _psw
        End Get
        Set(ByVal value As String)
            _psw = value
        End Set
    End Property

    Private _idrol As Integer

    Public Property idrol() As Integer
        Get
            Return _idrol
        End Get
        Set(ByVal value As Integer)
            _idrol = value
        End Set
    End Property
    Private _estatus As String
    ''' <summary>
    ''' Recomputes the text from _idEstatus on each read and caches it in _estatus. A value that
    ''' matches no case returns the last cached text, or Nothing if none was ever computed.
    ''' </summary>
    Public ReadOnly Property estatus() As String
        Get
            Select Case _idEstatus
                Case tiposEstatus.Activo : _estatus = "Activo"
                Case tiposEstatus.Castigado : _estatus = "Castigado"
                Case tiposEstatus.Inactivo : _estatus = "Inactivo"
            End Select
            Return _estatus
        End Get
    End Property

    Private _idEstatus As tiposEstatus
    Public Property idEstatus() As tiposEstatus
        Get
            Return _idEstatus
        End Get
        Set(ByVal value As tiposEstatus)
            _idEstatus = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as an empty list, so idEmpresas can be enumerated right away. The setter keeps the
    ''' caller's list itself, so later changes to that list show up here.
    ''' </summary>
    Private _empresas As List(Of Integer) = New List(Of Integer)
    Public Property idEmpresas As List(Of Integer)
        Get
            Return _empresas
        End Get
        Set(ByVal value As List(Of Integer))
            _empresas = value
        End Set
    End Property

End Class
