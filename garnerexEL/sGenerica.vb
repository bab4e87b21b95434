''' <summary>
''' Provides a single shared sGenerica, created on the first ejecuta call. Its setUnidadMedida
''' returns the nombre of the cat_unidadesmedicion row with the given id, or an empty string when
''' the lookup returns zero rows or more than one.
''' </summary>
Public Class sGenerica

    Implements Dralemex.iFuncionamientoDralemex

    Private Shared miEjecuta As sGenerica

    Protected Sub New()
    End Sub

    Public Shared Function ejecuta() As sGenerica
        If miEjecuta Is Nothing Then
            miEjecuta = New sGenerica
        End If
        Return miEjecuta
    End Function

    Public Function setUnidadMedida(idMedida As Integer) As String
        Dim dt As System.Data.DataTable = db.ejecuta.seleccion("SELECT nombre FROM cat_unidadesmedicion WHERE id=" & idMedida, "admonConnectionStrings")
        If dt.Rows.Count = 1 Then
            Return dt.Rows.Item(0).Item("nombre")
        Else
            Return ""
        End If
    End Function

End Class
