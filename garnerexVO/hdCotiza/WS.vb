Namespace hdCotiza.WS

    ''' <summary>
    ''' The types that the quoting contract EL.hdCotiza.ICotizador takes and returns. Nothing in
    ''' the program fills or reads their members yet, so they carry none.
    ''' </summary>
    Public Class PaqueteCotizador
    End Class

    Public Class VehiculoV3
    End Class

    Public Class VehiculoHDI
    End Class

    Public Class Resultado
    End Class

    Public Class PaqueteVigsExpress
    End Class

    Public Class InformacionPaquetes
    End Class

    Public Class InformacionPaquetesExpress
    End Class

End Namespace
