''' <summary>
''' Representacion de un rol del sistema
''' </summary>
Public Class oRoles
    Implements Dralemex.iObjetosDralemex

    ''' <summary>
    ''' Maps to column id_002 of table t_002 in sRoles. Before rol and descripcion are written,
    ''' sRoles doubles any apostrophes in them.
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

    Private _rol As String

    Public Property rol() As String
        Get
            Return _rol
        End Get
        Set(ByVal value As String)
            _rol = value
        End Set
    End Property

    Private _descripcion As String

    Public Property descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property
End Class
