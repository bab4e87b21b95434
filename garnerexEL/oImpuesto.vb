''' <summary>
''' Tax record; only id comes from iObjetosDralemex, the other members belong to this class
''' alone.
''' </summary>
Public Class oImpuesto
    Implements Dralemex.iObjetosDralemex

    Private _id As Integer

    Public Property id() As Integer Implements Dralemex.iObjetosDralemex.id
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Private _Nombre As String

    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            _Nombre = value
        End Set
    End Property

    Private _Descripcion As String

    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property

    ''' <summary>
    ''' Impuesto is held as a String. Nothing in this class parses or checks it, so any numeric
    ''' value arrives and leaves as text.
    ''' </summary>
    Private _Impuesto As String

    Public Property Impuesto() As String
        Get
            Return _Impuesto
        End Get
        Set(ByVal value As String)
            _Impuesto = value
        End Set
    End Property

    ''' <summary>
    ''' No constructor sets this Integer, so it stays 0 until assigned.
    ''' </summary>
    Private _ID_CtaContable As Integer

    Public Property Id_CtaContable() As Integer
        Get
            Return _ID_CtaContable
        End Get
        Set(ByVal value As Integer)
            _ID_CtaContable = value
        End Set
    End Property
End Class
