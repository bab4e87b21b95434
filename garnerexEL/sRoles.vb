''' <summary>
''' Stores and reads oRoles rows in table t_002, whose key column is id_002, through the
''' generico.Instancia query helpers and the admonConnectionStrings connection name. The constructor
''' is Protected, so outside code gets the shared instance from ejecuta, which creates it on the
''' first call. Apostrophes in text values are doubled before they go into SQL, and the id is
''' written inside quotes.
''' </summary>
Public Class sRoles
    Implements Dralemex.iObjetosServicioDralemex

    Private Shared miEjecuta As sRoles

    Protected Sub New()
    End Sub

    Public Shared Function ejecuta() As sRoles
        If miEjecuta Is Nothing Then
            miEjecuta = New sRoles
        End If
        Return miEjecuta
    End Function

    Public Sub actualiza(ByVal obj As Dralemex.iObjetosDralemex) Implements Dralemex.iObjetosServicioDralemex.actualiza
        Dim e As oRoles = DirectCast(obj, oRoles)
        generico.Instancia.Actualiza("UPDATE t_002 SET rol='" & Replace(e.rol, "'", "''") & "', descripcion='" & Replace(e.descripcion, "'", "''") & "' WHERE id_002='" & e.id & "'", "admonConnectionStrings", False)
    End Sub

    Public Sub elimina(ByVal id As Integer) Implements Dralemex.iObjetosServicioDralemex.elimina
        generico.Instancia.Elimina("DELETE FROM t_002 WHERE id_002='" & id & "'", "admonConnectionStrings", False)
    End Sub

    ''' <summary>
    ''' The INSERT is passed through consultaConSTP with generico.tc.Inserts, the returned query is
    ''' run, and the first cell of its first row becomes the new role's id.
    ''' </summary>
    Public Function inserta(ByVal obj As Dralemex.iObjetosDralemex) As Integer Implements Dralemex.iObjetosServicioDralemex.inserta
        Dim e As oRoles = DirectCast(obj, oRoles)
        Dim str As String = generico.Instancia.consultaConSTP("INSERT INTO t_002 (rol,descripcion) VALUES ('" & Replace(e.rol, "'", "''") & "','" & Replace(e.descripcion, "'", "''") & "')", generico.tc.Inserts)
        Return generico.Instancia.Selecciona(str, "admonConnectionStrings", False).Rows(0).Item(0)
    End Function

    ''' <summary>
    ''' Returns Nothing when no row matches, so callers must check the result before reading its
    ''' fields.
    ''' </summary>
    Public Function selecciona(ByVal id As Integer) As Dralemex.iObjetosDralemex Implements Dralemex.iObjetosServicioDralemex.selecciona
        Dim dt As Data.DataTable = generico.Instancia.Selecciona("SELECT id_002,rol,descripcion FROM t_002 WHERE id_002='" & id & "'", "admonConnectionStrings", False)
        If dt.Rows.Count > 0 Then
            Dim e As New oRoles
            e.id = dt.Rows(0).Item("id_002")
            e.rol = dt.Rows(0).Item("rol")
            e.descripcion = dt.Rows(0).Item("descripcion")
            Return e
        Else
            Return Nothing
        End If
    End Function

End Class
