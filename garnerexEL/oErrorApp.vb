''' <summary>
''' Stores one error entry (id, date, title, description and url) as plain properties with no
''' checks. Only id implements Dralemex.iObjetosDralemex.
''' </summary>
Public Class oErrorApp
    Implements Dralemex.iObjetosDralemex

    Private _id As Integer
    Private _fecha As Date
    Private _titulo As String
    Private _descripcion As String
    Private _url As String
    Public Sub New()

    End Sub
    Public Property id As Integer Implements Dralemex.iObjetosDralemex.id
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property
    ''' <summary>
    ''' An unset fecha holds Date.MinValue, because Date is a value type.
    ''' </summary>
    Public Property fecha As Date
        Get
            Return _fecha
        End Get
        Set(ByVal value As Date)
            _fecha = value
        End Set
    End Property
    Public Property titulo As String
        Get
            Return _titulo
        End Get
        Set(ByVal value As String)
            _titulo = value
        End Set
    End Property
    Public Property descripcion As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property
    Public Property url As String
        Get
            Return _url
        End Get
        Set(ByVal value As String)
            _url = value
        End Set
    End Property
End Class
