Namespace Global.Dralemex.Admon.Objetos
    ''' <summary>
    ''' Names of the connection strings (web.config) that the administration services read.
    ''' </summary>
    Public Module Conexiones
        ''' <summary>
        ''' The MySQL administration database (users, roles, companies), where
        ''' JALRILIA_ADMON.ejecutaSentencia runs; the one sRoles and sMonedas reach as admonConnectionStrings.
        ''' </summary>
        Public Const strConnectionAdmoniam As String = "admonConnectionStrings"
    End Module
End Namespace
