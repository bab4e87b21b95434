''' <summary>
''' Holds one currency row of the kind sMonedas reads from and writes to cat_monedas: key, name,
''' symbol, a default flag, an exchange rate and a company id. The constructor presets Id_Empresa to
''' 1, Predeterminado to 0 and Simbolo to "---". These values remain on the object when sMonedas
''' finds no matching row.
''' </summary>
Public Class oMonedas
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

    Private _Clave As String

    Public Property Clave() As String
        Get
            Return _Clave
        End Get
        Set(ByVal value As String)
            _Clave = value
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

    Private _Simbolo As String

    Public Property Simbolo() As String
        Get
            Return _Simbolo
        End Get
        Set(ByVal value As String)
            _Simbolo = value
        End Set
    End Property

    ''' <summary>
    ''' Integer flag: sMonedas.setPredeterminado writes 1 to one row and 0 to all the others.
    ''' </summary>
    Private _Predeterminado As Integer

    Public Property Predeterminado() As Integer
        Get
            Return _Predeterminado
        End Get
        Set(ByVal value As Integer)
            _Predeterminado = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal ratio; after sMonedas.CambiarTipo the chosen currency holds 1 and every other rate
    ''' is relative to it.
    ''' </summary>
    Private _TipoCambio As Decimal

    Public Property Tipo_Cambio() As Decimal
        Get
            Return _TipoCambio
        End Get
        Set(ByVal value As Decimal)
            _TipoCambio = value
        End Set
    End Property

    Private _Id_Empresa As Integer

    Public Property Id_Empresa() As Integer
        Get
            Return _Id_Empresa
        End Get
        Set(ByVal value As Integer)
            _Id_Empresa = value
        End Set
    End Property

    Public Sub New()
        Me.Id_Empresa = 1
        Me.Predeterminado = 0
        Me.Simbolo = "---"
    End Sub



End Class
