' Loads lookup catalogues into lists of oCatalogo through the shared instance returned by ejecuta.
' Each consulta method selects all rows of one fixed table over "admonConnectionStrings" and maps
' its columns onto id, valor and, where present, descripcion, all as strings. No method filters or
' orders, so each list follows the order the database returns and is empty for an empty table.
Imports garnerex.EL.Dralemex
Imports System.Text
Public Class sCatalogo
    ''' <summary>
    ''' Lazily created shared instance; the protected constructor leaves ejecuta as the way to
    ''' obtain it from outside.
    ''' </summary>
    Private Shared miEjecuta As sCatalogo = Nothing

    Protected Sub New()

    End Sub

    Public Shared Function ejecuta() As sCatalogo
        If miEjecuta Is Nothing Then
            miEjecuta = New sCatalogo
        End If
        Return miEjecuta
    End Function

    ''' <summary>
    ''' Year catalogue: the anio column goes into valor, and descripcion is left unset.
    ''' </summary>
    Public Function consultaCatAnio() As IList

        Dim sCon As New StringBuilder
        Dim lista As New ArrayList
        sCon.Append("SELECT ")
        sCon.Append("id, ")
        sCon.Append("anio ")
        sCon.Append("FROM cat_anio ")
        Dim tExigencies As DataTable = db.ejecuta.Seleccion(sCon.ToString, "admonConnectionStrings")
        For Each cRow As DataRow In tExigencies.Rows
            Dim nuevoCatalogo As New oCatalogo
            ' ToString turns a DBNull column into an empty string rather than failing.
            nuevoCatalogo.id = cRow("id").ToString
            nuevoCatalogo.valor = cRow("anio").ToString
            lista.Add(nuevoCatalogo)
        Next
        Return lista
    End Function
    ''' <summary>
    ''' Reads cat_salario_art as id and valor pairs, without a description.
    ''' </summary>
    Public Function consultaCatSalarioArt() As IList
        Dim sCon As New StringBuilder
        Dim lista As New ArrayList
        sCon.Append("SELECT ")
        sCon.Append("id, ")
        sCon.Append("valor ")
        sCon.Append("FROM cat_salario_art ")
        Dim tExigencies As DataTable = db.ejecuta.Seleccion(sCon.ToString, "admonConnectionStrings")
        For Each cRow As DataRow In tExigencies.Rows
            Dim nuevoCatalogo As New oCatalogo
            nuevoCatalogo.id = cRow("id").ToString
            nuevoCatalogo.valor = cRow("valor").ToString
            lista.Add(nuevoCatalogo)
        Next
        Return lista

    End Function
    ''' <summary>
    ''' cat_variables carries a description, so all three fields are filled.
    ''' </summary>
    Public Function consultaCatVariables() As IList
        Dim sCon As New StringBuilder
        Dim lista As New ArrayList
        sCon.Append("SELECT ")
        sCon.Append("id, ")
        sCon.Append("valor, ")
        sCon.Append("descripcion ")
        sCon.Append("FROM cat_variables ")
        Dim tExigencies As DataTable = db.ejecuta.Seleccion(sCon.ToString, "admonConnectionStrings")
        For Each cRow As DataRow In tExigencies.Rows
            Dim nuevoCatalogo As New oCatalogo
            nuevoCatalogo.id = cRow("id").ToString
            nuevoCatalogo.valor = cRow("valor").ToString
            nuevoCatalogo.descripcion = cRow("descripcion").ToString
            lista.Add(nuevoCatalogo)
        Next
        Return lista
    End Function
    ''' <summary>
    ''' Same three-column mapping as consultaCatVariables, read from cat_funciones.
    ''' </summary>
    Public Function consultaCatFunciones() As IList
        Dim sCon As New StringBuilder
        Dim lista As New ArrayList
        sCon.Append("SELECT ")
        sCon.Append("id, ")
        sCon.Append("valor, ")
        sCon.Append("descripcion ")
        sCon.Append("FROM cat_funciones ")
        Dim tExigencies As DataTable = db.ejecuta.Seleccion(sCon.ToString, "admonConnectionStrings")
        For Each cRow As DataRow In tExigencies.Rows
            Dim nuevoCatalogo As New oCatalogo
            nuevoCatalogo.id = cRow("id").ToString
            nuevoCatalogo.valor = cRow("valor").ToString
            nuevoCatalogo.descripcion = cRow("descripcion").ToString
            lista.Add(nuevoCatalogo)
        Next
        Return lista
    End Function
    ''' <summary>
    ''' t_061 has its own column names: id_061 becomes id, Clave becomes valor and Nombre becomes
    ''' descripcion.
    ''' </summary>
    Public Function consultaCatPercepDeduc() As IList
        Dim sCon As New StringBuilder
        Dim lista As New ArrayList
        sCon.Append("SELECT ")
        sCon.Append("id_061, ")
        sCon.Append("Clave, ")
        sCon.Append("Nombre ")
        sCon.Append("FROM t_061 ")
        Dim tExigencies As DataTable = db.ejecuta.Seleccion(sCon.ToString, "admonConnectionStrings")
        For Each cRow As DataRow In tExigencies.Rows
            Dim nuevoCatalogo As New oCatalogo
            nuevoCatalogo.id = cRow("id_061").ToString
            nuevoCatalogo.valor = cRow("Clave").ToString
            nuevoCatalogo.descripcion = cRow("Nombre").ToString
            lista.Add(nuevoCatalogo)
        Next
        Return lista
    End Function

End Class
