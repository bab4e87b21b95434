Imports System.Web
Imports garnerex.EL.Dralemex

''' <summary>
''' Catalog item offered as a product. tipoProducto is always "Producto".
''' </summary>
Public Class oProducto
    Implements iOferta

    Public Property id As Integer Implements iOferta.id
    ''' <summary>
    ''' idtipoProducto is a plain auto-property, so it can hold any value; nothing in this class
    ''' ties it to the fixed "Producto" label returned by tipoProducto.
    ''' </summary>
    Public Property idtipoProducto As iOferta.tiposProducto Implements iOferta.idtipoProducto
    Public Property clave As String Implements iOferta.clave
    Public Property descripcion As String Implements iOferta.descripcion
    Public Property diasEntrega As Integer Implements iOferta.diasEntrega
    Public Property idMoneda As Integer Implements iOferta.idMoneda
    Public Property idUnidadMedida As Integer Implements iOferta.idUnidadMedida
    Public ReadOnly Property impuestos As List(Of oImpuesto) Implements iOferta.impuestos
        Get

        End Get
    End Property
    Public ReadOnly Property moneda As oMonedas Implements iOferta.moneda
        Get

        End Get
    End Property
    Public Property nombre As String Implements iOferta.nombre
    ''' <summary>
    ''' The price is stored exactly as assigned, unlike volumenXUnidad and pesoXUnidad, which are
    ''' rounded on the way in.
    ''' </summary>
    Public Property precio As Double Implements iOferta.precio
    Public ReadOnly Property tipoProducto As String Implements iOferta.tipoProducto
        Get
            Return "Producto"
        End Get
    End Property

    ''' <summary>
    ''' Costing methods. The numeric values are what idTipoCosteo stores.
    ''' </summary>
    Public Enum tiposCosteo
        ueps = 1
        peps = 2
        costosEspecificos = 3
        promedio = 4
    End Enum
    ''' <summary>
    ''' Until idTipoCosteo is first set, this field holds 0, which is not one of the tiposCosteo
    ''' members.
    ''' </summary>
    Private _idTipoCosteo As tiposCosteo

    ''' <summary>
    ''' These backing fields are written only through their property setters in this class, so the
    ''' volume and weight values held here are always the rounded ones.
    ''' </summary>
    Private _volumenXUnidad As Double
    Private _pesoXUnidad As Double
    Private _idunidadVolumen As Integer

    Private _unidadVolumen As String
    Private _idunidadPeso As Integer

    Private _unidadPeso As String
    Private _stockAlmacen As Double
    Private _sotck As Double
    Private _stockminimo As Double
    Private _stockMaximo As Double

    Private _tipoCosteo As String
    Private _caracteristicasAdicionales As String
    Private _unidadMedida As String
    Private _StockReservado As Double
    Private _idEsquemaImpuesto As Integer

    Private _proveedores As List(Of oProductoProveedor)
    Private _noSerie As Boolean
    Private _lotes As Boolean

    Private _anexos As List(Of oAnexo)

    Private _produccionInterna As Boolean

    Public Property volumenXUnidad As Double
        Get
            Return _volumenXUnidad
        End Get
        Set(value As Double)
            ' Rounded to 2 decimals with Math.Round's default to-even rule, so 0.125 is stored as
            ' 0.12.
            _volumenXUnidad = Math.Round(value, 2)
        End Set
    End Property
    ''' <summary>
    ''' Weight per unit is rounded to 2 decimals on set, the same way as volume, so 3.456 is stored
    ''' as 3.46.
    ''' </summary>
    Public Property pesoXUnidad As Double
        Get
            Return _pesoXUnidad
        End Get
        Set(value As Double)
            _pesoXUnidad = Math.Round(value, 2)
        End Set
    End Property

    ''' <summary>
    ''' Setting the id also looks up its unit name. unidadVolumen reflects only ids set through this
    ''' property.
    ''' </summary>
    Public Property idunidadVolumen As Integer
        Get
            Return _idunidadVolumen
        End Get
        Set(value As Integer)
            ' The id is stored before the lookup runs. If setUnidadMedida throws, the new id is
            ' kept but _unidadVolumen still holds the previous name.
            _idunidadVolumen = value
            ' The lookup runs on every assignment, even when the id is unchanged or 0. Whatever
            ' setUnidadMedida returns overwrites the previous name.
            _unidadVolumen = sGenerica.ejecuta().setUnidadMedida(value)
        End Set
    End Property

    Public ReadOnly Property unidadVolumen As String
        Get
            Return _unidadVolumen
        End Get
    End Property
    Public Property idUnidadPeso As Integer
        Get
            Return _idunidadPeso
        End Get
        Set(value As Integer)
            ' Like idunidadVolumen, the weight unit name is looked up on every set.
            _idunidadPeso = value
            ' As with volume, the id is assigned first, so a failing lookup leaves a new id paired
            ' with the old weight unit name.
            _unidadPeso = sGenerica.ejecuta().setUnidadMedida(value)
        End Set
    End Property
    Public ReadOnly Property unidadPeso As String
        Get
            Return _unidadPeso
        End Get
    End Property
    ''' <summary>
    ''' Unlike the minimum and maximum, stock values are stored without rounding.
    ''' </summary>
    Property stockAlmacen() As Double
        Get
            Return _stockAlmacen
        End Get
        Set(ByVal value As Double)
            _stockAlmacen = value
        End Set
    End Property
    ''' <summary>
    ''' stock is kept separately from stockAlmacen. Neither is computed from the other, and setting
    ''' one leaves the other unchanged.
    ''' </summary>
    Property stock() As Double
        Get
            Return _sotck
        End Get
        Set(ByVal value As Double)
            _sotck = value
        End Set
    End Property

    Property stockMinimo() As Double
        Get
            Return _stockminimo
        End Get
        Set(ByVal value As Double)
            ' The minimum and maximum are rounded to 2 decimals when set.
            _stockminimo = Math.Round(value, 2)
        End Set
    End Property
    ''' <summary>
    ''' For example, setting 12.3456 stores 12.35. Nothing checks that the maximum is at least
    ''' stockMinimo.
    ''' </summary>
    Public Property stockMaximo As Double
        Get
            Return _stockMaximo
        End Get
        Set(value As Double)
            _stockMaximo = Math.Round(value, 2)
        End Set
    End Property
    Public Property idTipoCosteo As tiposCosteo
        Get
            Return _idTipoCosteo
        End Get
        Set(value As tiposCosteo)
            ' The label is kept in step with the id. A value outside the enum stores "". Before
            ' any set, the label is Nothing.
            _idTipoCosteo = value
            ' The case order does not matter because each enum value maps to exactly one label.
            ' Setting promedio (4) stores "Promedio", while CType(5, tiposCosteo) reaches Case
            ' Else.
            Select Case value
                Case tiposCosteo.peps
                    _tipoCosteo = "P.E.P.S."
                Case tiposCosteo.ueps
                    _tipoCosteo = "U.E.P.S."
                Case tiposCosteo.costosEspecificos
                    _tipoCosteo = "Costos Específicos"
                Case tiposCosteo.promedio
                    _tipoCosteo = "Promedio"
                Case Else
                    _tipoCosteo = ""
            End Select
        End Set
    End Property
    ''' <summary>
    ''' There is no setter, so the only way to change this label is to assign idTipoCosteo.
    ''' </summary>
    Public ReadOnly Property tipoCosteo As String
        Get
            Return _tipoCosteo
        End Get
    End Property

    ''' <summary>
    ''' The text is stored as given, with no trimming or length check.
    ''' </summary>
    Public Property caraceteristicasadcionales As String
        Get
            Return _caracteristicasAdicionales

        End Get
        Set(ByVal value As String)
            _caracteristicasAdicionales = value
        End Set
    End Property

    'unidades Métricas
    Public ReadOnly Property UnidadMedida As String Implements iOferta.UnidadMedida
        Get
            Return _unidadMedida
        End Get
    End Property

    Public ReadOnly Property stockReservado As Double
        Get
            Return _StockReservado
        End Get
    End Property


    ''' <summary>
    ''' The tax scheme id is stored without validation. Any integer, including 0, is accepted.
    ''' </summary>
    Public Property idEsquemaImpuesto As Integer Implements iOferta.idEsquemaImpuesto
        Get
            Return _idEsquemaImpuesto
        End Get
        Set(value As Integer)
            _idEsquemaImpuesto = value
        End Set
    End Property
    ''' <summary>
    ''' The setter keeps the caller's list reference itself, so later changes the caller makes to
    ''' that list show up here. Assigning Nothing makes the getter return Nothing.
    ''' </summary>
    Public Property proveedores As List(Of oProductoProveedor) Implements iOferta.proveedores
        Get
            Return _proveedores
        End Get
        Set(value As List(Of oProductoProveedor))
            _proveedores = value
        End Set
    End Property
    ''' <summary>
    ''' noSerie and lotes are independent flags. This class does not stop both from being True at
    ''' the same time.
    ''' </summary>
    Public Property noSerie As Boolean
        Get
            Return _noSerie
        End Get
        Set(value As Boolean)
            _noSerie = value
        End Set
    End Property

    Public Property lotes As Boolean
        Get
            Return _lotes
        End Get
        Set(value As Boolean)
            _lotes = value
        End Set
    End Property

    Public Property anexos As List(Of oAnexo) Implements iOferta.anexos
        Get
            Return _anexos
        End Get
        Set(value As List(Of oAnexo))
            _anexos = value
        End Set
    End Property
    ''' <summary>
    ''' produccionInterna is a plain flag with no side effects when it is set.
    ''' </summary>
    Public Property produccionInterna As Boolean
        Get
            Return _produccionInterna
        End Get
        Set(value As Boolean)
            _produccionInterna = value
        End Set
    End Property
    ''' <summary>
    ''' The lists start empty, so callers can add to them without a null check until a setter
    ''' replaces them.
    ''' </summary>
    Public Sub New()
        ' Both lists are created through their property setters, which only assign the backing
        ' fields. Each new instance therefore gets its own empty lists rather than shared ones.
        anexos = New List(Of oAnexo)
        proveedores = New List(Of oProductoProveedor)
    End Sub
End Class
