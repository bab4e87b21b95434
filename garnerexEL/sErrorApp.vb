' Logs application errors by calling the stored procedure splog_errores. Each method passes its
' own letter as the last argument: 'I' from inserta, 'U' from actualiza, 'D' from elimina and 'S'
' from selecciona. The other arguments go in by position as id, date, title, description and url,
' with '0' or now() filling those an action leaves unused. insertaError builds an oErrorApp from
' an exception and hands it to inserta. One instance is shared through ejecuta.
Imports garnerex.EL.Dralemex
Imports MySql.Data.MySqlClient
Public Class sErrorApp
    Implements iObjetosServicioDralemex

#Region "PATRON SINGLETON"
    Private Shared miEjecuta As sErrorApp = Nothing

    Protected Sub New()

    End Sub

    Public Shared Function ejecuta() As sErrorApp
        If miEjecuta Is Nothing Then
            miEjecuta = New sErrorApp
        End If
        Return miEjecuta
    End Function
#End Region

    Public Sub actualiza(obj As iObjetosDralemex) Implements iObjetosServicioDralemex.actualiza
        Dim errorApp As oErrorApp = obj
        ' Writes the object's own fecha, whereas inserta stamps the current time instead.
        Dim sql As String = "call splog_errores ('" & errorApp.id & "', '" & _
                            sFuncionamientoDB.ejecuta.dateObjToMySqlDate(errorApp.fecha) & _
                            "', '" & MySqlHelper.EscapeString(If(errorApp.titulo, "")) & "', '" & MySqlHelper.EscapeString(If(errorApp.descripcion, "")) & "', '" & MySqlHelper.EscapeString(If(errorApp.url, "")) & "', 'U');"
        db.ejecuta.comando(sql, "admonConnectionStrings", True)
    End Sub

    Public Sub elimina(id As Integer) Implements iObjetosServicioDralemex.elimina
        Dim sql As String = "call splog_errores ('" & id & "', now(), '0', '0', '0', 'D');"
        db.ejecuta.comando(sql, "admonConnectionStrings", True)
    End Sub

    Public Function inserta(obj As iObjetosDralemex) As Integer Implements iObjetosServicioDralemex.inserta
        Dim errorApp As oErrorApp = obj
        Dim sql As String = "call splog_errores ('" & errorApp.id & "', '" & _
                            sFuncionamientoDB.ejecuta.dateObjToMySqlDate(Now) & _
                            "', '" & MySqlHelper.EscapeString(If(errorApp.titulo, "")) & "', '" & MySqlHelper.EscapeString(If(errorApp.descripcion, "")) & "', '" & MySqlHelper.EscapeString(If(errorApp.url, "")) & "', 'I');"
        Dim tabla As DataTable = db.ejecuta.Seleccion(sql, "admonConnectionStrings")
        ' Takes the first column of the first row of the procedure's result; an empty result
        ' throws.
        inserta = tabla.Rows(0).Item(0)
    End Function

    Public Function selecciona(id As Integer) As iObjetosDralemex Implements iObjetosServicioDralemex.selecciona
        Dim sql As String = "call splog_errores ('" & id & "', now(), '0', '0', '0', 'S');"
        Dim tabla As DataTable = db.ejecuta.Seleccion(sql, "admonConnectionStrings")

        ' Any row count other than exactly one, including none, gives Nothing.
        If tabla.Rows.Count = 1 Then
            Dim obj As New oErrorApp
            obj.id = tabla.Rows(0).Item("id_error")
            obj.fecha = tabla.Rows(0).Item("fecha")
            obj.titulo = tabla.Rows(0).Item("titulo")
            obj.descripcion = tabla.Rows(0).Item("descripcion")
            obj.url = tabla.Rows(0).Item("url")
            selecciona = obj
        Else
            selecciona = Nothing
        End If
    End Function

    Public Function insertaError(except As Exception, url As String) As Integer
        Dim obj As New oErrorApp
        ' Single and double quotes become dashes and carriage returns become <br> before inserta
        ' escapes the text again.
        obj.titulo = except.Message.ToString.Replace("'", "-").Replace("""", "-").Replace(vbCr, "<br>")
        obj.descripcion = except.ToString.Replace("'", "-").Replace("""", "-").Replace(vbCr, "<br>")
        obj.fecha = Now
        obj.url = url

        insertaError = inserta(obj)
    End Function
End Class
