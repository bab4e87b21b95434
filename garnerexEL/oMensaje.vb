''' <summary>
''' Pairs a message text with a tipoMensaje kind. The only constructor takes both and assigns them.
''' </summary>
Public Class oMensaje
    Private _Mensaje As String
    Private _idTipoMensaje As tipoMensaje

    Public Property Mensaje() As String
        Get
            Return _Mensaje
        End Get
        Set(ByVal Value As String)
            _Mensaje = Value
        End Set
    End Property
    Public Property idtipoMensaje() As tipoMensaje
        Get
            Return _idTipoMensaje
        End Get
        Set(ByVal Value As tipoMensaje)
            _idTipoMensaje = Value
        End Set
    End Property
    Public Sub New(ByVal sms As String, ByVal t As tipoMensaje)
        _idTipoMensaje = t
        _Mensaje = sms
    End Sub
    ''' <summary>
    ''' With no explicit values, the members run from 0 for Confirmacion to 3 for Fallo.
    ''' </summary>
    Public Enum tipoMensaje
        Confirmacion
        Alerta
        Alarma
        Fallo
    End Enum
End Class
