' Reads, writes and deletes attachment rows (name, description, size) in a table chosen at run
' time. Each SQL statement is built from an oAdjuntos argument that names the table, its key
' column (idTabla) and a referencing column (idReferenciado), together with their values. Values
' are quoted and escaped with MySqlHelper.EscapeString, while table and column names are spliced
' in as given. Every statement runs through db.ejecuta on the "admonConnectionStrings" connection,
' and ejecuta hands out one shared instance. inserta gets the new row's key by querying again with
' seleccionaNvoRegistro on the same values.
Imports System.Text
Imports MySql.Data.MySqlClient

Public Class sAdjuntos
    Implements Dralemex.iObjetosServicioDralemex

    ''' <summary>
    ''' Shared instance, created lazily by ejecuta; the protected constructor keeps code outside the
    ''' class and its subclasses from creating more.
    ''' </summary>
    Private Shared miEjecuta As sAdjuntos = Nothing

    Protected Sub New()

    End Sub

    ''' <summary>
    ''' Creates the instance on the first call; every later call returns that same object.
    ''' </summary>
    Public Shared Function ejecuta() As sAdjuntos
        If miEjecuta Is Nothing Then
            miEjecuta = New sAdjuntos
        End If
        Return miEjecuta
    End Function

    ''' <summary>
    ''' Turns any value into a quoted SQL string literal with its special characters escaped.
    ''' Convert.ToString gives an empty string for Nothing, so a missing value is written as ''
    ''' rather than NULL.
    ''' </summary>
    Private Function literalSql(valor As Object) As String
        Return "'" & MySqlHelper.EscapeString(Convert.ToString(valor)) & "'"
    End Function

    Private Function selecciona(id As Integer) As Dralemex.iObjetosDralemex Implements garnerex.EL.Dralemex.iObjetosServicioDralemex.selecciona

    End Function

    ''' <summary>
    ''' Returns a new oAdjuntos for each row whose referencing column equals adjunto.valorIdRef, or
    ''' an empty list when none match. The column tamaño is aliased to tamano, the name read below.
    ''' </summary>
    Public Function selecciona(adjunto As oAdjuntos) As IList
        Dim lista As New ArrayList
        Dim sCon As New StringBuilder
        sCon.Append("SELECT ")
        sCon.Append(adjunto.idReferenciado + ", ")
        sCon.Append("nombre, ")
        sCon.Append("descripcion, ")
        sCon.Append("tamaño as tamano ")
        sCon.Append("FROM " + adjunto.nombreTabla + " ")
        sCon.Append("WHERE " + adjunto.idReferenciado + " = " + literalSql(adjunto.valorIdRef) + " ")
        Dim tExigencies As DataTable = db.ejecuta.Seleccion(sCon.ToString, "admonConnectionStrings")
        For Each cRow As DataRow In tExigencies.Rows
            Dim nvoAdjunto As New oAdjuntos
            nvoAdjunto.anexo = cRow("nombre").ToString
            nvoAdjunto.descripcion = cRow("descripcion").ToString
            nvoAdjunto.tamano = cRow("tamano").ToString
            nvoAdjunto.valorIdRef = cRow(adjunto.idReferenciado).ToString
            nvoAdjunto.idReferenciado = adjunto.idReferenciado
            ' The key column is not selected, so each result carries the argument's idTabla and
            ' valorIdTabla rather than its own row key.
            nvoAdjunto.idTabla = adjunto.idTabla
            nvoAdjunto.valorIdTabla = adjunto.valorIdTabla
            lista.Add(nvoAdjunto)
        Next
        Return lista
    End Function
    ''' <summary>
    ''' Fills the passed object in place from the row whose key column equals valorIdTabla and
    ''' returns that same object. With no match the object comes back unchanged; with several
    ''' matches the last row's values win.
    ''' </summary>
    Public Function seleccionaPorIdTabla(adjunto As oAdjuntos) As oAdjuntos
        Dim sCon As New StringBuilder
        sCon.Append("SELECT ")
        sCon.Append(adjunto.idReferenciado + ", ")
        sCon.Append("nombre, ")
        sCon.Append("descripcion, ")
        sCon.Append("tamaño as tamano ")
        sCon.Append("FROM " + adjunto.nombreTabla + " ")
        sCon.Append("WHERE " + adjunto.idTabla + " = " + literalSql(adjunto.valorIdTabla) + " ")
        Dim tExigencies As DataTable = db.ejecuta.Seleccion(sCon.ToString, "admonConnectionStrings")
        For Each cRow As DataRow In tExigencies.Rows
            adjunto.anexo = cRow("nombre").ToString
            adjunto.descripcion = cRow("descripcion").ToString
            adjunto.tamano = cRow("tamano").ToString
            adjunto.valorIdRef = cRow(adjunto.idReferenciado).ToString
        Next
        Return adjunto
    End Function
    ''' <summary>
    ''' Same in-place fill as seleccionaPorIdTabla, but it matches on the referencing column, so
    ''' with several attachments for one reference only the last row read remains.
    ''' </summary>
    Public Function seleccionaPorIdRef(adjunto As oAdjuntos) As oAdjuntos
        Dim sCon As New StringBuilder
        sCon.Append("SELECT ")
        sCon.Append(adjunto.idReferenciado + ", ")
        sCon.Append("nombre, ")
        sCon.Append("descripcion, ")
        sCon.Append("tamaño as tamano ")
        sCon.Append("FROM " + adjunto.nombreTabla + " ")
        sCon.Append("WHERE " + adjunto.idReferenciado + " = " + literalSql(adjunto.valorIdRef) + " ")
        Dim tExigencies As DataTable = db.ejecuta.Seleccion(sCon.ToString, "admonConnectionStrings")
        For Each cRow As DataRow In tExigencies.Rows
            adjunto.anexo = cRow("nombre").ToString
            adjunto.descripcion = cRow("descripcion").ToString
            adjunto.tamano = cRow("tamano").ToString
            adjunto.valorIdRef = cRow(adjunto.idReferenciado).ToString
        Next
        Return adjunto
    End Function

    ''' <summary>
    ''' Finds a row's key by matching the referencing value and all three data columns. It returns
    ''' the first column of the first matching row, or 0 when nothing matches.
    ''' </summary>
    Public Function seleccionaNvoRegistro(adjunto As oAdjuntos) As String
        Dim sCon As New StringBuilder
        sCon.Append("SELECT ")
        sCon.Append(adjunto.idTabla + " ")
        sCon.Append("FROM " + adjunto.nombreTabla + " ")
        sCon.Append("WHERE " + adjunto.idReferenciado + " = " + literalSql(adjunto.valorIdRef) + " ")
        ' Nothing for name or description becomes an empty string, the same way inserta writes
        ' them, so a just-inserted row still matches.
        sCon.Append("AND nombre = '" + MySqlHelper.EscapeString(If(adjunto.anexo, "")) + "' ")
        sCon.Append("AND descripcion = '" + MySqlHelper.EscapeString(If(adjunto.descripcion, "")) + "' ")
        sCon.Append("AND tamaño = " & literalSql(adjunto.tamano) & " ")
        Dim tExigencies As DataTable = db.ejecuta.Seleccion(sCon.ToString, "admonConnectionStrings")
        If tExigencies.Rows.Count > 0 Then
            Return tExigencies.Rows(0)(0)
        End If
        Return 0
    End Function
    Public Function inserta(obj As Dralemex.iObjetosDralemex) As Integer Implements garnerex.EL.Dralemex.iObjetosServicioDralemex.inserta

    End Function
    ''' <summary>
    ''' Inserts one row from archivo's referencing value, name, description and size. The key column
    ''' is not in the column list; the key is then found by seleccionaNvoRegistro with those same
    ''' values.
    ''' </summary>
    Public Function inserta(archivo As oAdjuntos) As Integer
        Dim sCon As New StringBuilder
        Dim nvoRegistro As Integer
        sCon.Append("INSERT INTO " + archivo.nombreTabla + " ")
        sCon.Append("(" + archivo.idReferenciado + ",")
        sCon.Append("nombre,descripcion,tamaño) VALUES ")
        sCon.Append("(" + literalSql(archivo.valorIdRef) + ", ")
        sCon.Append("'" + MySqlHelper.EscapeString(If(archivo.anexo, "")) + "', ")
        sCon.Append("'" + MySqlHelper.EscapeString(If(archivo.descripcion, "")) + "', ")
        sCon.Append(literalSql(archivo.tamano) & ") ")
        db.ejecuta.Insercion(sCon.ToString, "admonConnectionStrings")
        ' Must run after the insert and with archivo unchanged, because the lookup matches on
        ' exactly the values just written.
        nvoRegistro = seleccionaNvoRegistro(archivo)

        Return nvoRegistro
    End Function

    Public Sub actualiza(obj As Dralemex.iObjetosDralemex) Implements garnerex.EL.Dralemex.iObjetosServicioDralemex.actualiza
        ' The conversion throws InvalidCastException if obj is not an oAdjuntos.
        Dim adjunto As oAdjuntos = obj
        Dim sCon As New StringBuilder
        sCon.Append("UPDATE " + adjunto.nombreTabla + " SET ")
        sCon.Append("nombre = '" + MySqlHelper.EscapeString(If(adjunto.anexo, "")) + "',")
        sCon.Append("descripcion = '" + MySqlHelper.EscapeString(If(adjunto.descripcion, "")) + "', tamaño) VALUES ")
        sCon.Append("(" + literalSql(adjunto.valorIdRef) + ", ")
        sCon.Append("'" + MySqlHelper.EscapeString(If(adjunto.anexo, "")) + "', ")
        sCon.Append("'" + MySqlHelper.EscapeString(If(adjunto.descripcion, "")) + "', ")
        sCon.Append(literalSql(adjunto.tamano) & ") ")
        db.ejecuta.Insercion(sCon.ToString, "admonConnectionStrings")
    End Sub
    Private Sub elimina(id As Integer) Implements garnerex.EL.Dralemex.iObjetosServicioDralemex.elimina

    End Sub
    ''' <summary>
    ''' Deletes the file at strUrl when one is given and exists, then every row whose key column
    ''' equals valorIdTabla; an empty strUrl skips the file step. The file goes first, so if the SQL
    ''' delete fails the row remains without its file.
    ''' </summary>
    Public Sub eliminaPorIdTabla(archivo As oAdjuntos, Optional strUrl As String = "")
        Dim sCon As New StringBuilder
        If strUrl <> "" Then
            If System.IO.File.Exists(strUrl) Then
                System.IO.File.Delete(strUrl)
            End If
        End If
        sCon.Append("DELETE FROM " + archivo.nombreTabla + " ")
        sCon.Append("WHERE " + archivo.idTabla + " = " + literalSql(archivo.valorIdTabla) + " ")
        db.ejecuta.Eliminacion(sCon.ToString, "admonConnectionStrings")
    End Sub

    ''' <summary>
    ''' Like eliminaPorIdTabla, but it removes every row whose referencing column equals valorIdRef,
    ''' which can be several attachments, while only the one file at strUrl is deleted.
    ''' </summary>
    Public Sub eliminaPorIdRef(archivo As oAdjuntos, Optional strUrl As String = "")
        Dim sCon As New StringBuilder
        If strUrl <> "" Then
            If System.IO.File.Exists(strUrl) Then
                System.IO.File.Delete(strUrl)
            End If
        End If
        sCon.Append("DELETE FROM " + archivo.nombreTabla + " ")
        sCon.Append("WHERE " + archivo.idReferenciado + " = " + literalSql(archivo.valorIdRef) + " ")
        db.ejecuta.Eliminacion(sCon.ToString, "admonConnectionStrings")
    End Sub
End Class
