Imports System.Data
Imports System.Math
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports garnerex.EL.Dralemex
Namespace Dralemex
''' <summary>
''' Keeps the database user, password, server and company key for one company. setConexion writes
''' them as that company's row in cat_conexion, reached through procesosConnectionString, and for a
''' new key also builds the company's database; the two getConexion overloads read the row back into
''' an object.
''' </summary>
Public Class conexion
    Private _id As Integer
    Private _idEmpresa As Integer
    Private _claveEmpresa As String
    Private _dbUser As String
    Private _dbPsw As String
    Private _serverIp As String
    Private _u As oUsuario
    ''' <summary>
    ''' Shared user name held in a public writable field, so a change here is seen by every caller
    ''' that reads it.
    ''' </summary>
    Public Shared rootUsrName As String = "root"

    Public Property id As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property
    Public Property idEmpresa As Integer
        Get
            Return _idEmpresa
        End Get
        Set(ByVal value As Integer)
            _idEmpresa = value
        End Set
    End Property
    Public Property claveEmpresa As String
        Get
            Return _claveEmpresa
        End Get
        Set(ByVal value As String)
            _claveEmpresa = value
        End Set
    End Property
    Public Property dbUser As String
        Get
            Return _dbUser
        End Get
        Set(ByVal value As String)
            _dbUser = value
        End Set
    End Property
    Public Property dbPsw As String
        Get
            Return _dbPsw
        End Get
        Set(ByVal value As String)
            _dbPsw = value
        End Set
    End Property
    Public Property serverIp As String
        Get
            Return _serverIp
        End Get
        Set(ByVal value As String)
            _serverIp = value
        End Set
    End Property
    Public Property usuario As oUsuario
        Get
            Return _u
        End Get
        Set(ByVal value As oUsuario)
            _u = value
        End Set
    End Property
    ''' <summary>
    ''' Builds a connection without a row id, so id keeps its default of zero and serverIp falls
    ''' back to localhost. In the argument order the password comes before the user.
    ''' </summary>
    Public Sub New(ByVal idEmpresa As Integer, ByVal claveEmpresa As String, ByVal dbPsw As String, ByVal dbUser As String, Optional ByVal serverIp As String = "localhost")
        id = id
        Me.idEmpresa = idEmpresa
        Me.claveEmpresa = claveEmpresa
        Me.dbPsw = dbPsw
        Me.dbUser = dbUser
        Me.serverIp = serverIp
    End Sub
    ''' <summary>
    ''' Same as the other constructor but also takes the cat_conexion row id, which getConexion
    ''' passes when it rebuilds an object from a row.
    ''' </summary>
    Public Sub New(ByVal id As Integer, ByVal idEmpresa As Integer, ByVal claveEmpresa As String, ByVal dbPsw As String, ByVal dbUser As String, Optional ByVal serverIp As String = "localhost")
        Me.id = id
        Me.idEmpresa = idEmpresa
        Me.claveEmpresa = claveEmpresa
        Me.dbPsw = dbPsw
        Me.dbUser = dbUser
        Me.serverIp = serverIp
    End Sub
    ''' <summary>
    ''' Deletes this company's cat_conexion rows before inserting, so repeated calls leave a single
    ''' row for it. getConexion(Integer) returns Nothing unless exactly one row matches.
    ''' </summary>
    Public Sub setConexion()
        generico.Instancia.Elimina("delete from cat_conexion where idEmpresa=" & idEmpresa, "procesosConnectionString", False)
        Dim oSQL As New SqlDataSource
        oSQL.ConnectionString = System.Configuration.ConfigurationManager.ConnectionStrings("procesosConnectionString").ConnectionString
        oSQL.ProviderName = System.Configuration.ConfigurationManager.ConnectionStrings("procesosConnectionString").ProviderName
        oSQL.InsertCommand = "insert into cat_conexion (idEmpresa,claveEmpresa,dbUser,dbPsw,serverIp)values(@idEmpresa,@claveEmpresa,@dbUser,@dbPsw,@serverIp)"
        ' idEmpresa is sent typed as Int32, while the other values go as strings.
        oSQL.InsertParameters.Add("idEmpresa", TypeCode.Int32, idEmpresa.ToString())
        oSQL.InsertParameters.Add("claveEmpresa", claveEmpresa)
        oSQL.InsertParameters.Add("dbUser", dbUser)
        oSQL.InsertParameters.Add("dbPsw", dbPsw)
        oSQL.InsertParameters.Add("serverIp", serverIp)
        oSQL.Insert()
        ' A non-empty key with no database yet triggers a full build from the template. Otherwise,
        ' including when the key is empty, only the user grant on that database is applied.
        If Not claveEmpresa = "" AndAlso Not generico.Instancia.existeBD(claveEmpresa) Then
            setDBSystem()
        Else
            generico.Instancia.asignaUsuarioDB(claveEmpresa, dbUser, dbPsw)
        End If
    End Sub
    ''' <summary>
    ''' Looks up the row by company id. It rebuilds the object only when exactly one row matches and
    ''' the database named by that row's key exists; no rows, several rows or a missing database all
    ''' give Nothing.
    ''' </summary>
    Public Shared Function getConexion(ByVal idEmpresa As Integer) As conexion
        Dim oSQL As New SqlDataSource
        oSQL.ConnectionString = System.Configuration.ConfigurationManager.ConnectionStrings("procesosConnectionString").ConnectionString
        oSQL.ProviderName = System.Configuration.ConfigurationManager.ConnectionStrings("procesosConnectionString").ProviderName
        oSQL.SelectCommand = sFuncionamientoPaginas.ejecuta.quitarQueryInjection("select id,claveEmpresa,dbUser,dbPsw,serverIp from cat_conexion where idEmpresa=" & idEmpresa).ToUpper
        Dim dvConexion As DataView = oSQL.Select(DataSourceSelectArguments.Empty)
        If dvConexion.Table.Rows.Count = 1 AndAlso generico.Instancia.existeBD(dvConexion.Table.Rows(0)("claveEmpresa")) Then
            Return New conexion(dvConexion.Table.Rows(0)("id"), idEmpresa, dvConexion.Table.Rows(0)("claveEmpresa"), dvConexion.Table.Rows(0)("dbPsw"), dvConexion.Table.Rows(0)("dbUser"), dvConexion.Table.Rows(0)("serverIp"))
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Looks up by company key instead. If several rows match, the first is used; Nothing comes
    ''' back when none match or the database named by the key does not exist.
    ''' </summary>
    Public Shared Function getConexion(ByVal claveEmpresa As String) As conexion
        Dim oSQL As New SqlDataSource
        oSQL.ConnectionString = System.Configuration.ConfigurationManager.ConnectionStrings("procesosConnectionString").ConnectionString
        oSQL.ProviderName = System.Configuration.ConfigurationManager.ConnectionStrings("procesosConnectionString").ProviderName
        oSQL.SelectCommand = sFuncionamientoPaginas.ejecuta.quitarQueryInjection("select id,idEmpresa,dbUser,dbPsw,serverIp from cat_conexion where claveEmpresa=@claveEmpresa").ToUpper
        oSQL.SelectParameters.Add("claveEmpresa", claveEmpresa)
        ' With this set to False, the select still runs when claveEmpresa is Nothing instead of
        ' being cancelled with no data.
        oSQL.CancelSelectOnNullParameter = False
        Dim dvConexion As DataView = oSQL.Select(DataSourceSelectArguments.Empty)
        If dvConexion.Table.Rows.Count > 0 AndAlso generico.Instancia.existeBD(claveEmpresa) Then
            Return New conexion(dvConexion.Table.Rows(0)("id"), dvConexion.Table.Rows(0)("idEmpresa"), claveEmpresa, dvConexion.Table.Rows(0)("dbPsw"), dvConexion.Table.Rows(0)("dbUser"), dvConexion.Table.Rows(0)("serverIp"))
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Creates a company database by copying the admoniam template. It dumps the template with
    ''' mysqldump, creates an empty database named by claveEmpresa, loads the dump into it and
    ''' grants this object's user. It then empties copied data and seeds an administrator role, an
    ''' admin user and that role's access to every module.
    ''' </summary>
    Private Sub setDBSystem()
        Dim archivosTemp As New List(Of String)
        Try
            ' Root connection to the template, stored in the session for the copy steps. It is
            ' swapped for the new company's connection once the restore and grant are done.
            Dim c As New conexion(1, "admoniam", "DB_ROOT_PASSWORD", "root")
            HttpContext.Current.Session("conexion") = c
            Dim copiaDB As String = "admoniam"
            Dim pasta As String = claveEmpresa
            ' The dump file and both batch files go into archivosTemp so the Finally block removes
            ' them whether the build succeeds or fails. The dump is listed before it exists, which
            ' the File.Exists check there allows.
            Dim dbBkFile As String = AppDomain.CurrentDomain.BaseDirectory() & "anexos\db_bk\bk_" & copiaDB & ".sql"
            archivosTemp.Add(dbBkFile)
            Dim batBk As String = generaBackupkDBBatFile(c.dbUser, c.dbPsw, copiaDB, dbBkFile)
            archivosTemp.Add(batBk)
            sFuncionamientoPaginas.ejecuta.ejecutaArchivoBat(batBk, Nothing)
            ' The steps run in order: the dump is written first, then the target database is
            ' created, then the restore batch loads the dump into it.
            generico.Instancia.crearBaseDatos(pasta)
            Dim batRestore As String = generaRestoreDBBatFile(c.dbUser, c.dbPsw, pasta, dbBkFile)
            archivosTemp.Add(batRestore)
            sFuncionamientoPaginas.ejecuta.ejecutaArchivoBat(batRestore, Nothing)
            generico.Instancia.asignaUsuarioDB(pasta, dbUser, dbPsw)
            c = New conexion(idEmpresa, pasta, dbPsw, dbUser)
            HttpContext.Current.Session("conexion") = c
            ' Removes rows copied from the template: employees, users and the error log.
            generico.Instancia.comando("delete from " & c.claveEmpresa & ".cat_empleados", "AdmonConnectionString", False)
            generico.Instancia.comando("delete from " & c.claveEmpresa & ".cat_usuarios", "AdmonConnectionString", False)
            generico.Instancia.comando("delete from " & c.claveEmpresa & ".log_errores", "AdmonConnectionString", False)
            ' Also empties every table in the new schema whose name starts with t_ or cont_. The
            ' '!' escape makes the underscore literal, so t_020 matches but tabla does not. The
            ' module access rows written into T_020 below are added after this clearing.
            For Each r As DataRow In generico.Instancia.Selecciona("select table_name from information_schema.tables where table_schema='" & pasta & "' and (table_name like 't!_%' escape '!' or table_name like 'cont!_%' escape '!')", "procesosConnectionString", False).Rows
                generico.Instancia.comando("delete from " & c.claveEmpresa & "." & r("table_name"), "AdmonConnectionString", False)
            Next
            Dim rol As New oRoles
            rol.descripcion = "Adminsitrador general del sistema"
            rol.rol = "Adminsitrador"
            ' The id returned for the new role is reused for the user's idrol and for the module
            ' rows below.
            rol.id = sRoles.ejecuta.inserta(rol)
            Dim Usr As New oUsuario
            Usr.idEmpresas = New List(Of Integer)
            Usr.idEmpresas.Add(idEmpresa)
            Usr.idEstatus = oUsuario.tiposEstatus.Activo
            Usr.idrol = rol.id
            Usr.nombre = "admin"
            Usr.psw = "admin"
            ' The idEmpresa table of the new schema is cleared and then given this company's id,
            ' before the admin user is inserted.
            generico.Instancia.Inserta("delete from " & c.claveEmpresa & ".idEmpresa", "AdmonConnectionString", False)
            generico.Instancia.Inserta("insert into " & c.claveEmpresa & ".idEmpresa values (" & c.idEmpresa & ")", "AdmonConnectionString", False)
            Usr.id = sUsuario.ejecuta.inserta(Usr)
            ' One T_020 row pairs the role id with each cat_modulos id. For example, role 1 with
            ' modules 3 and 7 gives rows (1,3) and (1,7).
            For Each r As DataRow In generico.Instancia.Selecciona("select id from " & c.claveEmpresa & ".cat_modulos", "AdmonConnectionString", False).Rows
                generico.Instancia.Inserta("INSERT INTO " & c.claveEmpresa & ".T_020 (id_002,id)VALUES(" & rol.id & "," & r("id") & ")", "procesosConnectionString", False)
            Next
        Catch ex As Exception
            ' On any failure the session falls back to this object's own connection details. The
            ' error is logged with single quotes doubled so the text fits inside the SQL literal,
            ' and the exception is rethrown to the caller.
            HttpContext.Current.Session("conexion") = New conexion(idEmpresa, claveEmpresa, dbPsw, dbUser)
            generico.Instancia.Inserta("insert into dralemex.log_errores (mensaje,url,stackTrace)values('" & Replace(ex.Message, "'", "''") & "','iMeya','" & Replace(ex.StackTrace, "'", "''") & "')", "procesosConnectionString", False)
            Throw
        Finally
            ' Files that are missing or cannot be deleted are skipped, so a failed delete never
            ' replaces the method's own result or exception.
            For Each f As String In archivosTemp
                Try
                    If IO.File.Exists(f) Then IO.File.Delete(f)
                Catch
                End Try
            Next
        End Try
    End Sub
    ''' <summary>
    ''' Writes a three-line batch file that runs mysqldump for dbName into archio_BK and returns the
    ''' batch file's path. The file is overwritten on each call; for example, dbName admoniam gives
    ''' anexos\db_bk\bk_admoniam.bat under the application folder. The dump path is quoted so spaces
    ''' in it survive.
    ''' </summary>
    Private Function generaBackupkDBBatFile(user As String, psw As String, dbName As String, archio_BK As String) As String
        Dim archivoRuta As String = AppDomain.CurrentDomain.BaseDirectory() & "anexos\db_bk\bk_" & dbName & ".bat"
        Dim archivo As New IO.StreamWriter(archivoRuta, False)
        archivo.WriteLine("@ECHO off")
        archivo.WriteLine("cls")
        archivo.WriteLine("mysqldump --user={0} --password={1} --opt {2} > ""{3}""", user, psw, dbName, archio_BK)
        archivo.Flush()
        archivo.Close()
        Return archivoRuta
    End Function
    ''' <summary>
    ''' Same pattern for the restore: the batch file runs mysql to read archio_BK into dbName and is
    ''' written as restore_&lt;dbName&gt;.bat. The target database must already exist, which
    ''' setDBSystem ensures by creating it first.
    ''' </summary>
    Private Function generaRestoreDBBatFile(user As String, psw As String, dbName As String, archio_BK As String) As String
        Dim archivoRuta As String = AppDomain.CurrentDomain.BaseDirectory() & "anexos\db_bk\restore_" & dbName & ".bat"
        Dim archivo As New IO.StreamWriter(archivoRuta, False)
        archivo.WriteLine("@ECHO off")
        archivo.WriteLine("cls")
        archivo.WriteLine("mysql -u{0} -p{1} {2} < ""{3}""", user, psw, dbName, archio_BK)
        archivo.Flush()
        archivo.Close()
        Return archivoRuta
    End Function
End Class
End Namespace
Namespace Dralemex
'''<summary>
''' Libreria de manejo de codigo XML
''' </summary>
Public Class mXML
    ''' <summary>
    ''' Replaces the file at path with the document. Any error returns False instead of throwing; if
    ''' Save fails after the delete, the earlier file is already gone.
    ''' </summary>
    Public Shared Function saveXMLtoFile(path As String, xml As System.Xml.XmlDocument) As Boolean
        Try
            If System.IO.File.Exists(path) Then
                System.IO.File.Delete(path)
            End If
            xml.Save(path)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns Nothing when the file is missing. A file that exists but is not well-formed XML
    ''' makes Load throw to the caller.
    ''' </summary>
    Public Shared Function loadFileToXMLdocument(path As String) As System.Xml.XmlDocument
        If System.IO.File.Exists(path) Then
            Dim xml As New System.Xml.XmlDocument
            xml.Load(path)
            Return xml
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Busca un nodo dentro de un nodo determinado
    ''' </summary>
    ''' <param name="nombreTagNodo">Nombre del tag del nodo buscado</param>
    ''' <param name="nodoOrigen">Nodo desde el cual se va a buscar el elemento buscado</param>
    ''' <param name="buscarEnHijos">Indica si se buscara el elemento en los nodos hijos de los nodos recorridos</param>
    ''' <returns>Retorna el nodo buscado</returns>
    Public Shared Function buscaNodo(nombreTagNodo As String, nodoOrigen As System.Xml.XmlNode, Optional buscarEnHijos As Boolean = True) As System.Xml.XmlNode
        ' Searches depth-first in document order, comparing names case-insensitively. Before
        ' moving to the next sibling it searches each child's whole subtree, so in <a><b/></a><c/>
        ' a search for "C" visits a, then b, then c. nodoOrigen itself is never tested, and with
        ' buscarEnHijos False only its direct children are.
        For Each n As System.Xml.XmlNode In nodoOrigen
            If n.Name.ToLower = nombreTagNodo.ToLower Then
                Return n
            ElseIf buscarEnHijos Then
                Dim nh As System.Xml.XmlNode = buscaNodoEnHijos(nombreTagNodo, n)
                If Not nh Is Nothing Then
                    Return nh
                End If
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Recursive helper with the same case-insensitive, first-match-wins rules. A node with no
    ''' children ends that branch with Nothing.
    ''' </summary>
    Private Shared Function buscaNodoEnHijos(nombreNodo As String, nodoPadre As System.Xml.XmlNode) As System.Xml.XmlNode
        For Each n As System.Xml.XmlNode In nodoPadre
            If n.Name.ToLower = nombreNodo.ToLower Then
                Return n
            Else
                Dim nh As System.Xml.XmlNode = buscaNodoEnHijos(nombreNodo, n)
                If Not nh Is Nothing Then
                    Return nh
                End If
            End If
        Next
        Return Nothing
    End Function
End Class
End Namespace
Namespace Dralemex
''' <summary>
''' Each property just stores and returns its string, with no checks or conversion.
''' </summary>
Public Class OBJSBusqueda
    'Clase para busquedas en sistema
    Dim _ID As String
    Dim _Valor As String
    Dim _Enlistar As String

    Public Property ID() As String
        Get
            Return _ID
        End Get
        Set(ByVal Value As String)
            _ID = Value
        End Set
    End Property
    Public Property Valor() As String
        Get
            Return _Valor
        End Get
        Set(ByVal Value As String)
            _Valor = Value
        End Set
    End Property
    Public Property Enlistar() As String
        Get
            Return _Enlistar
        End Get
        Set(ByVal Value As String)
            _Enlistar = Value
        End Set
    End Property
End Class
End Namespace
