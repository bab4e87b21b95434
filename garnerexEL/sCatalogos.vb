' Writes measurement units into cat_unidadesmedicion and clears that table, through a shared
' instance from ejecuta. The constructor is public, so other instances can also be created.
Imports garnerex.EL.Dralemex
Imports MySql.Data.MySqlClient

Public Class sCatalogos
    Private Shared miEjecuta As sCatalogos = Nothing

    Public Sub New()

    End Sub

    Public Shared Function ejecuta() As sCatalogos
        If miEjecuta Is Nothing Then
            miEjecuta = New sCatalogos
        End If
        Return miEjecuta
    End Function


    Public Function setUnidadMedida(nombre As String, detalle As String, tipo As sDralemex.tipoUnidadesMedicion) As Integer
        ' The tipo enum is written as its number; Nothing for nombre or detalle is written as an
        ' empty string.
        db.ejecuta.Insercion("insert into cat_unidadesmedicion (nombre,id_tipounidad,detalle) values ('" & MySqlHelper.EscapeString(If(nombre, "")) & "'," & tipo & ",'" & MySqlHelper.EscapeString(If(detalle, "")) & "')", "admonConnectionStrings")
        ' Returns LAST_INSERT_ID() from a second, separate query.
        Return db.ejecuta.Seleccion("SELECT LAST_INSERT_ID()", "admonConnectionStrings").Rows(0)(0)
    End Function

    ''' <summary>
    ''' Removes every row of cat_unidadesmedicion, with no filter.
    ''' </summary>
    Public Sub borrarTodosRegistros()
        db.ejecuta.Eliminacion("DELETE FROM cat_unidadesmedicion", "admonConnectionStrings")
    End Sub
End Class
