Namespace hdCotiza

    ''' <summary>
    ''' Reads the catalog tables (GlbCmarcas, GlbCtipos, GlbCsubtipos, GlbCagentes) that
    ''' wsCotizaQualitas lists, from the NvIntra database.
    ''' </summary>
    Public Module Connection
        Public Function getDTrsNvIntra(ByVal strSQL As String) As DataTable
            Return generico.Instancia.Selecciona(strSQL, "NvIntraConnectionString")
        End Function
    End Module

End Namespace
