''' <summary>
''' Pairs a product with a supplier and holds price, quantity and delivery-day values for that
''' pairing. Read-only properties pull key and name data from private oProveedor and oProducto
''' references. Each of those properties returns an empty string whenever its reference is Nothing.
''' </summary>
Public Class oProductoProveedor
    Implements Dralemex.iObjetosDralemex

    Public Property id As Integer Implements Dralemex.iObjetosDralemex.id

    ''' <summary>
    ''' idProducto and idProveedor are plain strings kept apart from the producto and proveedor
    ''' references. Setting them does not change what claveProducto, nombreProveedor or the other
    ''' read-only properties return.
    ''' </summary>
    Public Property idProducto As String
        Get
            Return _idProducto
        End Get
        Set(value As String)
            _idProducto = value
        End Set
    End Property
    Private _idProducto As String

    Public Property idProveedor As String
        Get
            Return _idProveedor
        End Get
        Set(value As String)
            _idProveedor = value
        End Set
    End Property
    Private _idProveedor As String

    Public Property precio As Double
        Get
            Return _precio
        End Get
        Set(value As Double)
            _precio = value
        End Set
    End Property
    Private _precio As Double

    Public Property precioMayoreo As Double
        Get
            Return _precioMayoreo
        End Get
        Set(value As Double)
            _precioMayoreo = value
        End Set
    End Property
    Private _precioMayoreo As Double

    ''' <summary>
    ''' cantParaMayoreo is a Double, so it can hold fractional quantities.
    ''' </summary>
    Public Property cantParaMayoreo As Double
        Get
            Return _cantParaMayoreo
        End Get
        Set(value As Double)
            _cantParaMayoreo = value
        End Set
    End Property
    Private _cantParaMayoreo As Double

    Public Property diasParaEntrega As Integer
        Get
            Return _diasParaEntrega
        End Get
        Set(value As Integer)
            _diasParaEntrega = value
        End Set
    End Property
    Private _diasParaEntrega As Integer

    ''' <summary>
    ''' Returns proveedor.nombre, or "" when proveedor is Nothing, so a display bound to it shows
    ''' empty text instead of raising an error.
    ''' </summary>
    Public ReadOnly Property nombreProveedor As String
        Get
            If proveedor IsNot Nothing Then
                Return proveedor.nombre
            End If
            Return ""
        End Get
    End Property
    Private proveedor As oProveedor


    ''' <summary>
    ''' This property and nombreProveedor both depend on the oProveedor members clave and nombre, so
    ''' renaming those members breaks these getters.
    ''' </summary>
    Public ReadOnly Property claveProveedor As String
        Get
            If proveedor IsNot Nothing Then
                Return proveedor.clave
            End If
            Return ""
        End Get
    End Property

    Public ReadOnly Property claveProducto As String
        Get
            If producto IsNot Nothing Then
                Return producto.clave
            End If
            Return ""
        End Get
    End Property

    Public ReadOnly Property nombreProducto As String
        Get
            If producto IsNot Nothing Then
                Return producto.nombre
            End If
            Return ""
        End Get
    End Property

    Private producto As oProducto
    ''' <summary>
    ''' Reads the value from producto.idUnidadMedida and falls back to "" when producto is Nothing,
    ''' the same as the other read-only properties.
    ''' </summary>
    Public ReadOnly Property umedida As String
        Get
            If producto IsNot Nothing Then
                Return producto.idUnidadMedida
            End If
            Return ""
        End Get
    End Property

    Private medida As String
    ''' <summary>
    ''' Reads the value from producto.idtipoProducto and returns "" when producto is Nothing.
    ''' </summary>
    Public ReadOnly Property tipo As String
        Get
            If producto IsNot Nothing Then
                Return producto.idtipoProducto
            End If
            Return ""
        End Get
    End Property

    Private tipoP As String
End Class
