''' <summary>
''' Clase para transportar datos de una Poliza,
''' en la solicitud de consulta.
''' </summary>
Public Class ObjPoliza
    Implements iPolizaObj
    ''' <summary>
    ''' Backing fields for the explicit properties below; ID and No also implement iPolizaObj, so
    ''' code holding the interface reaches them, whereas App is visible only through ObjPoliza
    ''' itself.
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
    ''' Auto-properties with no checks: an unset _Status reads 0 and unset strings read Nothing.
    ''' </summary>
    Public Property _Status As Integer
    Public Property _NoPoliza As String
    Public Property _NoPrePoliza As String
    Public Property _Referencia As String
#End Region
End Class
