''' <summary>
''' Stores an id, a value and a description as a plain record. Only id comes from
''' Dralemex.iObjetosDralemex, and it is kept in the field _idCat.
''' </summary>
Public Class oCatalogo
    Implements Dralemex.iObjetosDralemex

    Private _idCat As Integer
    Private _valor As String
    Private _descripcion As String
    Public Sub New()

    End Sub
    Public Property id As Integer Implements Dralemex.iObjetosDralemex.id
        Get
            Return _idCat
        End Get
        Set(ByVal value As Integer)
            _idCat = value
        End Set
    End Property
    Public Property valor As String
        Get
            Return _valor
        End Get
        Set(ByVal value As String)
            _valor = value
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
End Class
