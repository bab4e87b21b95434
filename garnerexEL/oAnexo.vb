''' <summary>
''' Holds an id, name, description and size as plain properties, with no checks or conversion. Only
''' id implements Dralemex.iObjetosDralemex. The size is a Double and reads zero until it is set.
''' </summary>
Public Class oAnexo
    Implements Dralemex.iObjetosDralemex
    Private _id As Integer
    Private _nombre As String
    Private _descripcion As String
    Private _tamaño As Double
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
    Public Property nombre As String
        Get
            Return _nombre
        End Get
        Set(ByVal value As String)
            _nombre = value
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
    Public Property tamaño As Double
        Get
            Return _tamaño
        End Get
        Set(ByVal value As Double)
            _tamaño = value
        End Set
    End Property
End Class
