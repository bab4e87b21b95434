''' <summary>
''' Clase para transportar informacion en los logs.
''' </summary>
Public Class ObjLog
    Implements iPolizaObj
    ''' <summary>
    ''' Same ID/No/App shape as ObjPoliza, so log entries can pass through the same iPolizaObj-typed
    ''' code.
    ''' </summary>
    Private _id As Integer
    Private _No As String
    Private _App As String
#Region "Gets&Sets"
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
    ''' Event, insurer and message type are enums from garnerex.VO.Enums. A value that is never set
    ''' keeps the underlying value 0.
    ''' </summary>
    Public Property _Evento As garnerex.VO.Enums.Evento
    Public Property _Aseguradora As garnerex.VO.Enums.Aseguradora
    Public Property _Tipo As garnerex.VO.Enums.TipoMensaje
    Public Property _Mensaje As String
#End Region
End Class
