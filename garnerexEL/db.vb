Imports System.Configuration.ConfigurationManager
Imports System.Web.UI
Imports System.Web.UI.WebControls

''' <summary>
''' Keeps one shared instance reached through ejecuta. Every data method hands its SQL text to
''' generico.Instancia, and the schema helpers further down build MySQL statements from escaped
''' names.
''' </summary>
Public Class db

    ''' <summary>
    ''' Holds that one instance. The first ejecuta call creates it, and every later call reuses it,
    ''' including the class's own calls through db.ejecuta.
    ''' </summary>
    Private Shared miEjecuta As db

    ''' <summary>
    ''' The constructor is protected, so outside code can get an instance only through ejecuta,
    ''' while derived classes can still call it.
    ''' </summary>
    Protected Sub New()
    End Sub

    ''' <summary>
    ''' Creates the instance lazily. The first call builds it and stores it in miEjecuta, and later
    ''' calls return that same object, so any state kept on it is shared by every caller.
    ''' </summary>
    Public Shared Function ejecuta() As db
        If miEjecuta Is Nothing Then
            miEjecuta = New db()
        End If
        Return miEjecuta
    End Function

    Private conexion As Dralemex.conexion

    ''' <summary>
    ''' Ejecuta una instruccion SQL (solo consultas de Seleccion) y devuelve un DataTable.
    ''' </summary>
    ''' <param name="strQuery">Sentencia SQl a ejecutar</param>
    ''' <param name="stringConnection">Cadena de conexión con o sin formato</param>
    ''' <param name="providerName">Nombre del ADO provider</param>
    ''' <returns>DataTable con Schema de resultados</returns>
    Public Function Seleccion(ByVal strQuery As String, ByVal stringConnection As String, providerName As String) As DataTable
        ' Passes the connection text straight through with the third argument set to True, the
        ' same value the named-connection overload below sends.
        Return generico.Instancia.Selecciona(strQuery, stringConnection, True)
    End Function

    ''' <summary>
    ''' When the caller gives no connection, the default is the name admonConnectionStrings.
    ''' </summary>
    Public Function Seleccion(ByVal strQuery As String, Optional ByVal strconection As String = "admonConnectionStrings") As DataTable
        Return generico.Instancia.Selecciona(strQuery, strconection, True)
    End Function
    ''' <summary>
    ''' Actualizacion, Insercion and Eliminacion differ only in which generico method receives the
    ''' statement. None of them catches exceptions, unlike comando.
    ''' </summary>
    Public Sub Actualizacion(ByVal strQuery As String, Optional ByVal strconection As String = "admonConnectionStrings")
        generico.Instancia.Actualiza(strQuery, strconection, True)
    End Sub
    Public Sub Insercion(ByVal strQuery As String, Optional ByVal strconection As String = "admonConnectionStrings")
        generico.Instancia.Inserta(strQuery, strconection, True)
    End Sub
    Public Sub Eliminacion(ByVal strQuery As String, Optional ByVal strconection As String = "admonConnectionStrings")
        generico.Instancia.Elimina(strQuery, strconection, True)
    End Sub

    ''' <summary>
    ''' Copies a table into a new one. Byte-array columns become strings, and null cells get a
    ''' default by type: 0 for the listed numeric types, the current time for Date, and an empty
    ''' string for String. Any other type, such as Boolean or Byte, keeps DBNull. Each replacement
    ''' is written into the source row first and then copied, so the input table changes too.
    ''' Example: a null Integer cell ends as 0 in both tables.
    ''' </summary>
    Protected Function limpiarDbNUll(ByVal dv As DataTable) As DataTable
        Dim dtRes As New DataTable
        For Each col As DataColumn In dv.Columns()
            ' Byte-array columns are found by type name and retyped to String, because the copy
            ' loop stores their text form.
            If col.DataType.FullName = "System.Byte[]" Then
                dtRes.Columns.Add(New DataColumn(col.ColumnName, GetType(String)))
            Else
                dtRes.Columns.Add(New DataColumn(col.ColumnName, col.DataType))
            End If
        Next

        For Each drv As DataRow In dv.Rows
            Dim dtRow As DataRow = dtRes.NewRow()
            For index As Integer = 0 To drv.ItemArray.Length - 1
                ' Checks the source column's type, since the new column at this index is already
                ' String.
                If dv.Columns.Item(index).DataType.FullName = "System.Byte[]" Then
                    If IsDBNull(drv(index)) Then
                        ' A null byte array becomes an empty string, not DBNull.
                        dtRow(index) = ""
                    Else
                        dtRow(index) = Dralemex.sDralemex.ejecuta.ByteArrayToString(drv(index))
                    End If
                Else
                    If IsDBNull(drv(index)) Then
                        If dv.Columns(index).DataType Is GetType(ULong) _
                    Or dv.Columns(index).DataType Is GetType(Single) _
                    Or dv.Columns(index).DataType Is GetType(UInteger) _
                    Or dv.Columns(index).DataType Is GetType(UShort) _
                    Or dv.Columns(index).DataType Is GetType(Long) _
                    Or dv.Columns(index).DataType Is GetType(Short) _
                    Or dv.Columns(index).DataType Is GetType(Integer) _
                    Or dv.Columns(index).DataType Is GetType(Decimal) _
                    Or dv.Columns(index).DataType Is GetType(Double) Then
                            ' The column converts the Integer 0 to its own type, so a Double
                            ' column holds 0.0.
                            drv(index) = 0
                        Else
                            If dv.Columns(index).DataType Is GetType(Date) Then
                                ' A null date takes the moment of the copy, so two copies of the
                                ' same data can differ.
                                drv(index) = Now()
                            ElseIf dv.Columns(index).DataType Is GetType(String) Then
                                drv(index) = ""
                            End If
                        End If
                    End If
                    ' Non-byte cells are copied after any replacement, so the new row receives the
                    ' default instead of DBNull.
                    dtRow(index) = drv(index)
                End If
            Next
            dtRes.Rows.Add(dtRow)
        Next
        Return dtRes
    End Function

    ''' <summary>
    ''' Uses a named connection and passes mayusculas through. Any exception turns into False, so
    ''' False covers both a failure and a False result from generico.
    ''' </summary>
    Public Function comando(cmdString As String, Optional ByVal strconection As String = "admonConnectionStrings", Optional ByVal mayusculas As Boolean = True) As Boolean
        Try
            Return generico.Instancia.comando(cmdString, strconection, mayusculas)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A call with three string arguments picks this overload. It sends the connection text with
    ''' the flag set to False, and it also turns exceptions into False.
    ''' </summary>
    Public Function comando(cmdString As String, ByVal stringConnection As String, providerName As String) As Boolean
        Try
            Return generico.Instancia.comando(cmdString, stringConnection, False)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds a MySQL connection string by concatenation. Example: dbName ventas with the other
    ''' defaults gives server=localhost;User Id=root;password=&lt;psw&gt;;Persist Security
    ''' Info=True;database=ventas.
    ''' </summary>
    Public Function generaMySqlConnectionString(ByVal dbName As String,
                                                Optional ByVal server As String = "localhost",
                                                Optional ByVal user As String = "root",
                                                Optional ByVal psw As String = "DB_PASSWORD_PLACEHOLDER") As String
        Return "server=" & server & ";User Id=" & user & ";password=" & psw & ";Persist Security Info=True;database=" & dbName

    End Function

    ''' <summary>
    ''' Same layout, but the server, user and password come from the conexion object, and its
    ''' claveEmpresa becomes the database name.
    ''' </summary>
    Public Function generaMySqlConnectionString(conn As Dralemex.conexion) As String
        Return "server=" & conn.serverIp & ";User Id=" & conn.dbUser & ";password=" & conn.dbPsw & ";Persist Security Info=True;database=" & conn.claveEmpresa

    End Function

    Public Function existeBD(DBName As String) As Boolean
        Dim oSqlDts As New SqlDataSource
        ' Unlike the other methods, this query runs through an ASP.NET SqlDataSource built from
        ' the procesosConnectionString configuration entry and its provider name.
        oSqlDts.ConnectionString = ConnectionStrings("procesosConnectionString").ConnectionString
        oSqlDts.ProviderName = ConnectionStrings("procesosConnectionString").ProviderName
        ' The whole statement is upper-cased, including the escaped name literal, so ventas is
        ' looked up as VENTAS.
        oSqlDts.SelectCommand = ("SELECT 1 FROM information_schema.SCHEMATA S where schema_name='" & escapaCadena(DBName) & "'").ToUpper
        Dim oDv As DataView = oSqlDts.Select(DataSourceSelectArguments.Empty)
        ' Returns True only when exactly one schema row comes back. Zero rows gives False.
        If oDv.Table.Rows.Count = 1 Then
            Return True
        End If
        Return False
    End Function


    ''' <summary>
    ''' Normalizes the name, creates the database and returns the adjusted name, which callers must
    ''' use in place of their input. Each pair of spaces collapses to one before spaces become
    ''' underscores, so three spaces end as two underscores. Example: 'Mi  Empresa Nueva SA' becomes
    ''' 'Mi_Empresa_Nueva_SA' (19 characters) and is cut to 'Mi_Empresa_Nueva' (16).
    ''' </summary>
    Public Function crearBaseDatos(ByVal dbName As String) As String
        dbName = dbName.Replace("  ", " ").Replace(" ", "_")
        If dbName.Length > 16 Then
            dbName = dbName.Substring(0, 16)
        End If
        ' IF NOT EXISTS lets the statement run without error when the database already exists. The
        ' name is inserted backtick-quoted.
        If db.ejecuta.comando("CREATE DATABASE IF NOT EXISTS " & escapaIdentificador(dbName) & ";") Then
            Throw New InvalidOperationException("No se pudo crear la base de datos " & dbName)
        End If

        Return dbName
    End Function
    ''' <summary>
    ''' Applies the same space rule and 16-character limit to the user name and returns the result.
    ''' A name equal to root in any letter case gets no grants and is returned as given. Any other
    ''' name gets two grants for host localhost: SELECT, INSERT, UPDATE, DELETE, CREATE and DROP on
    ''' every object of dbName, then SELECT on JALRILIA_PROCESOS. Each grant is followed by FLUSH
    ''' PRIVILEGES.
    ''' </summary>
    Public Function asignaUsuarioDB(ByVal dbName As String, ByVal usr As String, ByVal psw As String) As String
        usr = usr.Replace("  ", " ").Replace(" ", "_")
        If usr.Length > 16 Then
            usr = usr.Substring(0, 16)
        End If
        If (usr.ToLower <> "root") Then
            Dim grantCmd = " GRANT SELECT,INSERT,UPDATE,DELETE,CREATE,DROP"
            grantCmd &= " ON " & escapaIdentificador(dbName) & ".*"
            grantCmd &= " TO '" & escapaCadena(usr) & "'@'localhost'"
            grantCmd &= " IDENTIFIED BY '" & escapaCadena(psw) & "';"
            If db.ejecuta.comando(grantCmd) Then
                Throw New InvalidOperationException("No se pudieron asignar permisos al usuario " & usr)
            End If
            ' The result of FLUSH PRIVILEGES is not checked, so a failure here does not stop the
            ' method.
            db.ejecuta.comando("FLUSH PRIVILEGES")

            grantCmd = " GRANT SELECT"
            grantCmd &= " ON JALRILIA_PROCESOS.*"
            grantCmd &= " TO '" & escapaCadena(usr) & "'@'localhost'"
            grantCmd &= " IDENTIFIED BY '" & escapaCadena(psw) & "';"
            If db.ejecuta.comando(grantCmd) Then
                Throw New InvalidOperationException("No se pudieron asignar permisos al usuario " & usr)
            End If
            db.ejecuta.comando("FLUSH PRIVILEGES")
        End If

        Return usr
    End Function

    ''' <summary>
    ''' COUNT(1) always returns exactly one row, so the answer rests on the count. Users are matched
    ''' by name alone, across all of their host entries, on the default admonConnectionStrings
    ''' connection.
    ''' </summary>
    Public Function exiteUsuario(usr As String) As Boolean
        Dim dt As DataTable = db.ejecuta.Seleccion("SELECT COUNT(1) FROM MYSQL.USER WHERE USER='" & escapaCadena(usr) & "'")
        If dt.Rows.Count = 1 Then
            Return dt.Rows(0)(0) > 0
        End If
        Return False
    End Function

    ''' <summary>
    ''' Prepares a value for a single-quoted SQL literal by doubling backslashes first, then single
    ''' quotes. Nothing is returned as Nothing. Example: O'Brien\x becomes O''Brien\\x.
    ''' </summary>
    Private Function escapaCadena(valor As String) As String
        If valor Is Nothing Then
            Return valor
        End If
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Wraps a value in backticks for use as a MySQL identifier and doubles any backtick inside it.
    ''' Nothing becomes an empty name, which gives two backticks. Example: my`db becomes `my``db`.
    ''' </summary>
    Private Function escapaIdentificador(valor As String) As String
        If valor Is Nothing Then
            valor = ""
        End If
        Return "`" & valor.Replace("`", "``") & "`"
    End Function


    ''' <summary>
    ''' Statement kinds for consultaConSTP. Each member maps to one letter passed to
    ''' ejecutaSentencia.
    ''' </summary>
    Public Enum tc
        Selects = 1
        Inserts = 2
        Updates = 3
        Deletes = 4
    End Enum


    Public Function consultaConSTP(qry As String, t As db.tc) As String

        Select Case t
            Case db.tc.Updates
                Return "call ejecutaSentencia('" & qry.Replace("\", "\\").Replace("'", "\'") & "','U');"
            Case db.tc.Deletes
                Return "call ejecutaSentencia('" & qry.Replace("\", "\\").Replace("'", "\'") & "','D');"
            Case db.tc.Inserts
                Return "call ejecutaSentencia('" & qry.Replace("\", "\\").Replace("'", "\'") & "','I');"
            Case db.tc.Selects
                Return "call ejecutaSentencia('" & qry.Replace("\", "\\").Replace("'", "\'") & "','S');"
        End Select
        Return Nothing
    End Function


End Class
