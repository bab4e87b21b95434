Imports garnerex.VO
Imports System.Web.UI
Imports System.Web.UI.WebControls

''' <summary>
''' Runs SQL text against connection strings named in the application configuration, either through
''' ASP.NET SqlDataSource objects or directly through MySQL connections, and returns query results
''' as DataTables whose nulls are replaced by defaults. A single shared instance, obtained through
''' Instancia, holds the ultimasModificaciones string; the write paths append each statement they
''' run to it under a lock on that instance. Most of them skip statements mentioning LOG_ERRORES or
''' LOG_USUARIOS. consultaConSTP wraps a statement in a stored-procedure call ending in a type
''' letter, and Selecciona reads that letter back to decide whether to log. The provisioning methods
''' build CREATE DATABASE and GRANT text and run it through comando, turning its True (failure)
''' result into an exception.
''' </summary>
Public Class generico
    ''' <summary>
    ''' Set on the first Instancia call and returned by every later call.
    ''' </summary>
    Private Shared _instancia As generico

    ''' <summary>
    ''' Protected so outside callers must use Instancia instead of New.
    ''' </summary>
    Protected Sub New()
    End Sub

    Public Shared Function Instancia() As generico
        If _instancia Is Nothing Then
            _instancia = New generico
        End If

        Return _instancia
    End Function
    ''' <summary>
    ''' Log of executed write statements, each with surrounding semicolons trimmed and one appended,
    ''' e.g. running "DELETE FROM t;" adds "DELETE FROM t;". Nothing in this class clears it.
    ''' </summary>
    Public Property ultimasModificaciones As String
#Region "Toda"
    ''' <summary>
    ''' Strips comment markers with quitarSQLInjection and upper-cases the text when upper is True,
    ''' then runs it through SqlDataSource.Select and copies the result through limpiarDbNUll.
    ''' Callers also send write statements here, so the text is classified afterwards to decide
    ''' whether to log it.
    ''' </summary>
    Public Function Selecciona(ByVal strQuery As String, Optional ByVal strconection As String = "AdmonConnectionString", Optional upper As Boolean = False) As DataTable
        Dim dts As New SqlDataSource
        dts.ConnectionString = Configuration.ConfigurationManager.ConnectionStrings(strconection).ToString
        dts.ProviderName = System.Configuration.ConfigurationManager.ConnectionStrings(strconection).ProviderName
        If Not upper Then
            dts.SelectCommand = quitarSQLInjection(strQuery)
        Else
            dts.SelectCommand = quitarSQLInjection(strQuery).ToUpper
        End If

        Dim dv As DataView = dts.Select(DataSourceSelectArguments.Empty)
        ' Classification uses the original strQuery, not the cleaned command. It matches plain
        ' INSERT, DELETE or UPDATE, or a CALL whose text without trailing semicolons ends in 'I'),
        ' 'D') or 'U'), as consultaConSTP produces. A call ending in 'S') counts as a read and is
        ' not logged.
        If strQuery.Trim.ToUpper.StartsWith("INSERT ") _
            OrElse strQuery.Trim.ToUpper.StartsWith("DELETE ") _
            OrElse strQuery.Trim.ToUpper.StartsWith("UPDATE ") _
            OrElse (strQuery.Trim.ToUpper.StartsWith("CALL ") AndAlso (strQuery.Trim.Trim(";").ToUpper.EndsWith("'I')") _
            OrElse strQuery.Trim.Trim(";").ToUpper.EndsWith("'D')") OrElse strQuery.Trim.Trim(";").ToUpper.EndsWith("'U')"))) Then
            ' SyncLock Me serialises appends because the one instance can be used by several
            ' threads at once.
            If Not strQuery.ToUpper.Contains("LOG_ERRORES") AndAlso Not strQuery.ToUpper.Contains("LOG_USUARIOS") Then SyncLock Me : ultimasModificaciones &= strQuery.Trim(";") & ";" : End SyncLock
        End If
        Return limpiarDbNUll(dv.Table)
    End Function

    ''' <summary>
    ''' Executes strQuery as given, without the comment stripping Selecciona applies. The log append
    ''' happens only after Update returns, so a statement that throws is not recorded.
    ''' </summary>
    Public Sub Actualiza(ByVal strQuery As String, Optional ByVal strconection As String = "AdmonConnectionString", Optional toUpper As Boolean = False)
        Dim dts As New SqlDataSource
        Dim q = ""
        dts.ConnectionString = Configuration.ConfigurationManager.ConnectionStrings(strconection).ToString
        dts.ProviderName = System.Configuration.ConfigurationManager.ConnectionStrings(strconection).ProviderName
        dts.UpdateCommand = strQuery
        If toUpper Then
            dts.UpdateCommand = dts.UpdateCommand.ToUpper
        End If
        dts.Update()
        If Not strQuery.ToUpper.Contains("LOG_ERRORES") AndAlso Not strQuery.ToUpper.Contains("LOG_USUARIOS") Then SyncLock Me : ultimasModificaciones &= strQuery.Trim(";") & ";" : End SyncLock
    End Sub
    ''' <summary>
    ''' Same flow as Actualiza, through InsertCommand and Insert.
    ''' </summary>
    Public Sub Inserta(ByVal strQuery As String, Optional ByVal strconection As String = "AdmonConnectionString", Optional toUpper As Boolean = False)
        Dim dts As New SqlDataSource
        Dim q = ""
        dts.ConnectionString = Configuration.ConfigurationManager.ConnectionStrings(strconection).ToString
        dts.ProviderName = System.Configuration.ConfigurationManager.ConnectionStrings(strconection).ProviderName
        dts.InsertCommand = strQuery
        If toUpper Then
            dts.InsertCommand = dts.InsertCommand.ToUpper
        End If
        dts.Insert()
        If Not strQuery.ToUpper.Contains("LOG_ERRORES") AndAlso Not strQuery.ToUpper.Contains("LOG_USUARIOS") Then SyncLock Me : ultimasModificaciones &= strQuery.Trim(";") & ";" : End SyncLock
    End Sub

    ''' <summary>
    ''' Same flow as Actualiza, through DeleteCommand and Delete.
    ''' </summary>
    Public Sub Elimina(ByVal strQuery As String, Optional ByVal strconection As String = "AdmonConnectionString", Optional toUpper As Boolean = False)
        Dim dts As New SqlDataSource
        Dim q = ""
        dts.ConnectionString = Configuration.ConfigurationManager.ConnectionStrings(strconection).ToString
        dts.ProviderName = System.Configuration.ConfigurationManager.ConnectionStrings(strconection).ProviderName
        dts.DeleteCommand = strQuery
        If toUpper Then
            dts.DeleteCommand = dts.DeleteCommand.ToUpper
        End If
        dts.Delete()
        If Not strQuery.ToUpper.Contains("LOG_ERRORES") AndAlso Not strQuery.ToUpper.Contains("LOG_USUARIOS") Then SyncLock Me : ultimasModificaciones &= strQuery.Trim(";") & ";" : End SyncLock
    End Sub
    ''' <summary>
    ''' Builds a copy with byte-array columns turned into strings and DBNull cells filled by type.
    ''' Numbers get 0, DateTime the current time, Boolean False, and everything else an empty
    ''' string. The defaults are written into the source row before copying, so dv is changed as
    ''' well.
    ''' </summary>
    Protected Function limpiarDbNUll(dv As DataTable) As DataTable
        Dim salida As New DataTable
        For Each column As DataColumn In dv.Columns
            ' Byte[] columns are retyped to String so that the decoded text fits; a BLOB holding
            ' the UTF-8 bytes of "abc" comes out as "abc".
            If column.DataType.FullName = "System.Byte[]" Then
                salida.Columns.Add(New DataColumn(column.ColumnName, GetType(String)))
            Else
                salida.Columns.Add(New DataColumn(column.ColumnName, column.DataType))
            End If
        Next
        For Each row As DataRow In dv.Rows
                Dim newRow As DataRow = salida.NewRow
                ' Copies by position, which relies on salida having dv's column order; the loop
                ' above creates the columns in that order.
                For col As Integer = 0 To row.ItemArray.Length - 1
                    If dv.Columns(col).DataType.FullName = "System.Byte[]" Then
                        If IsDBNull(row.Item(col)) Then
                            newRow(col) = ""
                        Else
                            newRow(col) = ByteArrayToString(row.Item(col))
                        End If
                    Else
                        If IsDBNull(row.Item(col)) Then
                            If dv.Columns(col).DataType Is GetType(UInt64) Or
                               dv.Columns(col).DataType Is GetType(Single) Or
                               dv.Columns(col).DataType Is GetType(UInt32) Or
                               dv.Columns(col).DataType Is GetType(UInt16) Or
                               dv.Columns(col).DataType Is GetType(Int64) Or
                               dv.Columns(col).DataType Is GetType(Int16) Or
                               dv.Columns(col).DataType Is GetType(Int32) Or
                               dv.Columns(col).DataType Is GetType(Decimal) Or
                               dv.Columns(col).DataType Is GetType(Double) Then
                                row.Item(col) = 0
                            ElseIf dv.Columns(col).DataType Is GetType(DateTime) Then
                                ' Null dates take the time of the read, so two reads of the same
                                ' row can differ.
                                row.Item(col) = Now
                            ElseIf dv.Columns(col).DataType Is GetType(Boolean) Then
                                row.Item(col) = False
                            Else
                                row.Item(col) = ""
                            End If
                        End If
                        newRow(col) = row.Item(col)
                    End If
                Next
                salida.Rows.Add(newRow)
        Next
        Return salida
    End Function
    ''' <summary>
    ''' Decodes as UTF-8. If decoding throws, the object is returned unchanged and converted to
    ''' String on return.
    ''' </summary>
    Public Function ByteArrayToString(ByVal bytArray As Object) As String
        Try
            Return System.Text.Encoding.UTF8.GetString(bytArray)
        Catch ex As Exception
            Return bytArray
        End Try
    End Function
    ''' <summary>
    ''' Returns True on failure and False on success, and swallows the exception. crearBaseDatos and
    ''' asignaUsuarioDB throw when it returns True. Text containing " IDENTIFIED BY " is also kept
    ''' out of the log, which leaves out the GRANT statements from asignaUsuarioDB with their
    ''' password text.
    ''' </summary>
    Public Function comando(ByVal cmdString As String, Optional strConnection As String = "AdmonConnectionString", Optional mayusculas As Boolean = False) As Boolean
        Try
            Using con As New MySql.Data.MySqlClient.MySqlConnection(Configuration.ConfigurationManager.ConnectionStrings(strConnection).ToString)
                ' IIf evaluates both branches, so ToUpper runs even when mayusculas is False.
                Dim cmd As New MySql.Data.MySqlClient.MySqlCommand(IIf(mayusculas, cmdString.ToUpper, cmdString), con)

                con.Open()
                cmd.ExecuteNonQuery()
                If Not cmd.CommandText.ToUpper.Contains("LOG_ERRORES") AndAlso Not cmd.CommandText.ToUpper.Contains("LOG_USUARIOS") AndAlso Not cmd.CommandText.ToUpper.Contains(" IDENTIFIED BY ") Then SyncLock Me : ultimasModificaciones &= cmd.CommandText.Trim(";") & ";" : End SyncLock
                con.Close()
                Return False
            End Using
        Catch ex As Exception
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Uses the same True-on-failure convention as comando, but wraps the statement in a
    ''' transaction and returns the error text through msg. Unlike the other writers, it logs every
    ''' statement, including those naming the log tables.
    ''' </summary>
    Public Function transaccionMysql(ByVal cmdString As String, ByRef msg As String, Optional strConnection As String = "AdmonConnectionString", Optional upper As Boolean = False) As Boolean
        Dim con As New MySql.Data.MySqlClient.MySqlConnection
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        Dim tran As MySql.Data.MySqlClient.MySqlTransaction = Nothing
        Try
            con = New MySql.Data.MySqlClient.MySqlConnection(Configuration.ConfigurationManager.ConnectionStrings(strConnection).ToString)
            If upper Then
                cmd = New MySql.Data.MySqlClient.MySqlCommand(cmdString.ToUpper, con)
            Else
                cmd = New MySql.Data.MySqlClient.MySqlCommand(cmdString, con)
            End If
            con.Open()
            tran = con.BeginTransaction()
            cmd.Transaction = tran
            cmd.ExecuteNonQuery()
            tran.Commit()
            SyncLock Me : ultimasModificaciones &= cmd.CommandText.Trim(";") & ";" : End SyncLock
            Return False
        Catch ex As Exception
            ' tran is still Nothing if opening the connection or BeginTransaction failed, so there
            ' is nothing to roll back then.
            If tran IsNot Nothing Then tran.Rollback()
            msg = ex.Message
            Return True
        Finally
            ' Runs after both the success and the failure return.
            con.Close()
        End Try
    End Function

#End Region
#Region "Catalogo"

    ''' <summary>
    ''' Doubles backslashes before escaping quotes, so the backslashes added for quotes are not
    ''' doubled again; "it's" becomes it\'s inside the literal. The final letter is what Selecciona
    ''' matches. A value outside tc returns Nothing.
    ''' </summary>
    Public Function consultaConSTP(ByVal qry As String, ByVal t As tc) As String
        Select Case t
            Case tc.Updates
                Return "call JALRILIA_ADMON.ejecutaSentencia('" & qry.Replace("\", "\\").Replace("'", "\'") & "','U');"
            Case tc.Deletes
                Return "call JALRILIA_ADMON.ejecutaSentencia('" & qry.Replace("\", "\\").Replace("'", "\'") & "','D');"
            Case tc.Inserts
                Return "call JALRILIA_ADMON.ejecutaSentencia('" & qry.Replace("\", "\\").Replace("'", "\'") & "','I');"
            Case tc.Selects
                Return "call JALRILIA_ADMON.ejecutaSentencia('" & qry.Replace("\", "\\").Replace("'", "\'") & "','S');"
        End Select
        Return Nothing
    End Function

    Enum tc
        Selects = 1
        Inserts = 2
        Updates = 3
        Deletes = 4
    End Enum

    ''' <summary>
    ''' Deletes comment markers and collapses // to /, including inside string literals, e.g. 'a--b'
    ''' becomes 'ab'.
    ''' </summary>
    Public Function quitarSQLInjection(ByVal str As String) As String
        Return str.Replace("/*", "").Replace("--", "").Replace("*/", "").Replace("//", "/")
    End Function

#End Region
#Region "Procesos"
    Public Function existeBD(ByVal DBName As String) As Boolean
        Dim dts As New SqlDataSource
        dts.ConnectionString = Configuration.ConfigurationManager.ConnectionStrings("procesosConnectionString").ConnectionString
        dts.ProviderName = Configuration.ConfigurationManager.ConnectionStrings("procesosConnectionString").ProviderName
        ' The whole text, DBName included, is upper-cased before it runs, so the match depends on
        ' how the server compares schema names.
        dts.SelectCommand = quitarSQLInjection("SELECT 1 FROM information_schema.SCHEMATA S where schema_name='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(DBName) & "'").ToUpper
        Dim dv As DataView = dts.Select(DataSourceSelectArguments.Empty)
        ' True only when exactly one row comes back.
        Return dv.Table.Rows.Count = 1
    End Function
    ''' <summary>
    ''' Replaces each double space with one space, then spaces with underscores, then cuts to 16
    ''' characters; "Ana  Lopez" becomes "Ana_Lopez". A name equal to root, ignoring case, gets no
    ''' grants. The normalised name is returned so callers use the account that was actually
    ''' granted.
    ''' </summary>
    Public Function asignaUsuarioDB(ByVal dbName As String, ByVal usr As String, ByVal psw As String) As String
        usr = usr.Replace("  ", " ").Replace(" ", "_")
        If usr.Length > 16 Then usr = usr.Substring(0, 16)
        If usr.ToLower <> "root" Then
            Dim cmd As String = " GRANT SELECT,INSERT,UPDATE,DELETE,CREATE,DROP"
            cmd &= " ON `" & dbName.Replace("`", "``") & "`.*"
            cmd &= " TO '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(usr) & "'@'localhost'"
            cmd &= " IDENTIFIED BY '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(psw) & "';"
            ' Only the GRANT results are checked; FLUSH PRIVILEGES failures are ignored.
            If Instancia.comando(cmd, "AdmonConnectionString", False) Then Throw New Exception("No se pudieron asignar los permisos al usuario.")
            Instancia.comando("FLUSH PRIVILEGES", "AdmonConnectionString", False)
            ' The second grant gives the same account read-only access to JALRILIA_PROCESOS with
            ' the same password.
            cmd = " GRANT SELECT"
            cmd &= " ON JALRILIA_PROCESOS.*"
            cmd &= " TO '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(usr) & "'@'localhost'"
            cmd &= " IDENTIFIED BY '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(psw) & "';"
            If Instancia.comando(cmd, "AdmonConnectionString", False) Then Throw New Exception("No se pudieron asignar los permisos al usuario.")
            Instancia.comando("FLUSH PRIVILEGES", "AdmonConnectionString", False)
        End If
        Return usr
    End Function
    ''' <summary>
    ''' Same normalisation as asignaUsuarioDB, with backticks doubled for identifier quoting. IF NOT
    ''' EXISTS lets a repeated name succeed, and the normalised name is returned.
    ''' </summary>
    Public Function crearBaseDatos(ByVal dbName As String) As String
        dbName = dbName.Replace("  ", " ").Replace(" ", "_")
        ' Names that share their first 16 characters after normalisation map to the same database.
        If dbName.Length > 16 Then dbName = dbName.Substring(0, 16)
        If Instancia.comando("CREATE DATABASE IF NOT EXISTS `" & dbName.Replace("`", "``") & "`;", "AdmonConnectionString", False) Then Throw New Exception("No se pudo crear la base de datos.")
        Return dbName
    End Function
#End Region
End Class
