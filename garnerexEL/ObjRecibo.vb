''' <summary>
''' Clase para transportar informacion de un recibo.
''' </summary>
Public Class ObjRecibo
    Implements iPolizaObj
    Private _id As Integer
    Private _No As String
    Private _App As String
    ''' <summary>
    ''' The count is kept as text and is converted on each access through the Count property below.
    ''' </summary>
    Private _Count As String
#Region "Gets&Sest"
    Public Property ID As Integer Implements iPolizaObj.ID
        Get
            Return Me._id
        End Get
        Set(ByVal value As Integer)
            Me._id = value
        End Set
    End Property
    Public Property No As String Implements iPolizaObj.No
        Get
            Return Me._No
        End Get
        Set(ByVal value As String)
            Me._No = value
        End Set
    End Property
    Public Property App As String
        Get
            Return Me._App
        End Get
        Set(ByVal value As String)
            Me._App = value
        End Set
    End Property
    ''' <summary>
    ''' Round-trips through CStr and CInt: setting 12 stores "12" in _Count, and reading converts it
    ''' back to 12; _Count is written only by this setter.
    ''' </summary>
    Public Property Count As Integer
        Get
            Return CInt(Me._Count)
        End Get
        Set(ByVal value As Integer)
            Me._Count = CStr(value)
        End Set
    End Property
    Public Property _NoAutorizacion As String
    Public Property _NoRecibo As String
    Public Property _ModoPago As String


    ''' <summary>
    ''' Payment detail auto-properties with no validation or formatting: strings stay Nothing until
    ''' set, and _TipoTarjeta, _Meses and _Importe read 0; _Importe is Decimal, so amounts keep
    ''' exact decimal digits.
    ''' </summary>
    Public Property _Banco As String
    Public Property _Titular As String
    Public Property _NoTarjeta As String
    Public Property _Vencimiento As String
    Public Property _CodSeguridad As String
    Public Property _Tipo As String
    Public Property _CodBanco As String
    Public Property _Mes As String
    Public Property _Anio As String
    Public Property _TipoTarjeta As Integer
    Public Property _Meses As Integer
    Public Property _Importe As Decimal
    Public Property _Aprobacion As String
#End Region
End Class
