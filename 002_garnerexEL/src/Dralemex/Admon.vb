Namespace Global.Dralemex.Admon.Objetos
    ''' <summary>
    ''' Names of the connection strings (web.config) that the administration services read.
    ''' </summary>
    Public Module Conexiones
        ''' <summary>
        ''' The administration database (users, roles, companies); the same one AdmonConnectionString names.
        ''' </summary>
        Public Const strConnectionAdmoniam As String = "AdmonConnectionString"
    End Module
End Namespace
