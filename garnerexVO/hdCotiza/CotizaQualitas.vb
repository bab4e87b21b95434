Namespace Cotiza.Qualitas

    ''' <summary>
    ''' Brand catalog for quoting, filled by EL.hdCotiza.ObtenerMarcas.
    ''' </summary>
    Public Class qMarcaCotizacion
        Public Property lstMarcas As New List(Of qMarca)

        Public Class qMarca
            Public Property idMarca As Integer
            Public Property nombre As String
        End Class
    End Class

    ''' <summary>
    ''' Vehicle types of one brand, filled by EL.hdCotiza.ObtenerTipos.
    ''' </summary>
    Public Class qTipoCotizacion
        Public Property lstTipos As New List(Of qTipo)

        Public Class qTipo
            Public Property idTipo As Integer
            Public Property nombre As String
        End Class
    End Class

    ''' <summary>
    ''' Versions of one vehicle type, filled by EL.hdCotiza.ObtenerVersiones.
    ''' </summary>
    Public Class qVersionCotizacion
        Public Property lstVersiones As New List(Of qVersion)

        Public Class qVersion
            Public Property id As Integer
            Public Property Nombre As String
            Public Property Estatus As String
        End Class
    End Class

    ''' <summary>
    ''' Agents of a sales channel, filled by EL.hdCotiza.ObtenerAgentes.
    ''' </summary>
    Public Class qAgenteCotizacion
        Public Property lstAgentes As New List(Of qAgente)

        Public Class qAgente
            Public Property id As String
            Public Property Nombre As String
            Public Property Estatus As String
            Public Property Canal As Integer
        End Class
    End Class

End Namespace

Namespace Cotiza.Qualitas.clases

    ''' <summary>
    ''' The parties and the vehicle of a saved quote (EL.hdCotiza.GuardarCotizacion.Entrada).
    ''' Nothing in the program fills or reads their members yet, so they carry none.
    ''' </summary>
    Public Class Cliente
    End Class

    Public Class Asegurado
    End Class

    Public Class Vehiculo
    End Class

    Public Class Caracteristicas_Vehic
    End Class

    Public Class Cico_Medico
    End Class

End Namespace
