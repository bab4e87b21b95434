Imports garnerex.EL.Dralemex
Imports Dralemex.Admon.Objetos
Imports MySql.Data.MySqlClient
''' <summary>
''' One shared instance reads and writes user accounts in CAT_USUARIOS, their company links in t_040
''' and their employee links in t_010. Every query is built by concatenation, with text values
''' passed through escapaSql.
''' </summary>
Public Class sUsuario
    Implements iObjetosServicioDralemex

    ''' <summary>
    ''' Created on the first ejecuta call and reused afterwards.
    ''' </summary>
    Shared miEjecuta As sUsuario

    ''' <summary>
    ''' Protected, so code outside the class and its subclasses obtains the instance through
    ''' ejecuta.
    ''' </summary>
    Protected Sub New()

    End Sub

    Public Shared Function ejecuta() As sUsuario
        If miEjecuta Is Nothing Then miEjecuta = New sUsuario
        Return miEjecuta
    End Function

    Private Shared Function escapaSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function


    ''' <summary>
    ''' obj must be an oUsuario, or the conversion throws before any write. Name, password, status
    ''' and role are updated, then setEmpresas rebuilds the company links by deleting and
    ''' reinserting them.
    ''' </summary>
    Public Sub actualiza(obj As iObjetosDralemex) Implements iObjetosServicioDralemex.actualiza
        Dim cli As oUsuario = obj
        Dim cr As Integer = cli.idrol

        generico.Instancia.Actualiza("UPDATE CAT_USUARIOS SET NOMBRE='" & escapaSql(cli.nombre) & "',PSW='" & escapaSql(cli.psw) & "', estatus='" & CStr(cli.idEstatus) & "',id_002='" & cli.idrol & "' WHERE ID= '" & cli.id & "'", strConnectionAdmoniam, False)
        setEmpresas(cli.id, cli.idEmpresas)
    End Sub

    ''' <summary>
    ''' Nothing is deleted; the status becomes Inactivo. The id is passed on to cambiarEstatus,
    ''' which reads it as an employee id.
    ''' </summary>
    Public Sub elimina(id As Integer) Implements iObjetosServicioDralemex.elimina
        cambiarEstatus(id, oUsuario.tiposEstatus.Inactivo)
    End Sub

    ''' <summary>
    ''' The INSERT text is passed to consultaConSTP, the string it returns is run through
    ''' Selecciona, and the first cell of the first result row is returned as an Integer. Unlike
    ''' actualiza, this method does not write idEmpresas.
    ''' </summary>
    Public Function inserta(obj As iObjetosDralemex) As Integer Implements iObjetosServicioDralemex.inserta
        Dim cli As oUsuario = obj
        Dim cr As Integer = cli.idrol
        Dim sql As String = generico.Instancia.consultaConSTP("INSERT INTO CAT_USUARIOS(NOMBRE,PSW,ESTATUS,ID_002)VALUES('" & escapaSql(cli.nombre) & "','" & escapaSql(cli.psw) & "','" & CStr(cli.idEstatus) & "','" & cli.idrol & "')", generico.tc.Inserts)
        Dim r As Object = generico.Instancia.Selecciona(sql, strConnectionAdmoniam, False).Rows(0).Item(0)
        Return CInt(r)
    End Function

    ''' <summary>
    ''' Returns Nothing when no row matches. Otherwise the columns are copied into a new oUsuario,
    ''' and its company ids are loaded with a second query.
    ''' </summary>
    Public Function selecciona(id As Integer) As iObjetosDralemex Implements iObjetosServicioDralemex.selecciona
        Dim res As DataTable = generico.Instancia.Selecciona("SELECT NOMBRE,PSW, ESTATUS,id_002 FROM CAT_USUARIOS WHERE ID= '" & id & "'", strConnectionAdmoniam, False)
        If res.Rows.Count = 0 Then Return Nothing
        Dim cli As New oUsuario
        cli.id = id
        cli.nombre = res.Rows(0).Item("NOMBRE")
        cli.psw = res.Rows(0).Item("PSW")
        cli.idEstatus = res.Rows(0).Item("ESTATUS")
        cli.idrol = res.Rows(0).Item("id_002")
        cli.idEmpresas = getIdEmpresas(id)
        Return cli
    End Function

    ''' <summary>
    ''' Only active users (ESTATUS = 1) are found; if several share the name, the first returned row
    ''' is used.
    ''' </summary>
    Public Function seleccionaXNombre(nombre As String) As iObjetosDralemex
        Dim res As DataTable = generico.Instancia.Selecciona("SELECT id,PSW,NOMBRE,ESTATUS,id_002 FROM CAT_USUARIOS WHERE ESTATUS=1 AND NOMBRE = '" & escapaSql(nombre) & "'", strConnectionAdmoniam, False)
        If res.Rows.Count = 0 Then Return Nothing
        Dim cli As New oUsuario
        cli.id = res.Rows(0).Item("id")
        cli.nombre = res.Rows(0).Item("NOMBRE")
        cli.psw = res.Rows(0).Item("PSW")
        cli.idEstatus = res.Rows(0).Item("ESTATUS")
        cli.idrol = res.Rows(0).Item("id_002")
        cli.idEmpresas = getIdEmpresas(cli.id)
        Return cli
    End Function
    ''' <summary>
    ''' The password argument comes first. Both values are compared directly with the stored
    ''' columns, and only active users match.
    ''' </summary>
    Public Function seleccionaXPsw(PSW As String, NOM As String) As iObjetosDralemex
        Dim res As DataTable = generico.Instancia.Selecciona("SELECT id,NOMBRE, ESTATUS,id_002,PSW FROM CAT_USUARIOS WHERE ESTATUS=1 AND PSW= '" & escapaSql(PSW) & "' AND NOMBRE='" & escapaSql(NOM) & "'", strConnectionAdmoniam, False)
        If res.Rows.Count = 0 Then Return Nothing
        Dim cli As New oUsuario
        cli.id = res.Rows(0).Item("id")
        cli.nombre = res.Rows(0).Item("NOMBRE")
        cli.psw = res.Rows(0).Item("PSW")
        cli.idEstatus = res.Rows(0).Item("ESTATUS")
        cli.idrol = res.Rows(0).Item("id_002")
        cli.idEmpresas = getIdEmpresas(cli.id)
        Return cli
    End Function

    ''' <summary>
    ''' id is an employee id; the subquery finds the linked user in t_010. With no link, no row is
    ''' updated. The enum is written as its numeric value.
    ''' </summary>
    Public Sub cambiarEstatus(id As Integer, estatus As oUsuario.tiposEstatus)
        generico.Instancia.Actualiza("UPDATE CAT_USUARIOS SET estatus=" & estatus & " WHERE ID = (select id_cat_usuarios from t_010 where id_cat_empleados = " & id & ")", strConnectionAdmoniam, False)
    End Sub

    ''' <summary>
    ''' Here id is a user id, joined through t_010 to the employee. Returns Nothing when no link
    ''' exists; otherwise the first row fills the oEmpleados.
    ''' </summary>
    Public Function getEmpleado(id As Integer) As oEmpleados 'Obtiene el empleado relacionado con el usuario
        Dim res As DataTable = generico.Instancia.Selecciona("SELECT " & _
                                                             "U.ID,NOMBRE,APPATERNO,APMATERNO,FECHANACIMIENTO,EDOCIVIL,EMAIL,TELEFONO,CURP,RFC,idPlaza,docente,fotografia " & _
                                                             "FROM JALRILIA_ADMON.CAT_EMPLEADOS AS U " & _
                                                             "INNER JOIN JALRILIA_ADMON.T_010 AS R ON U.ID=R.id_cat_empleados " & _
                                                             "WHERE R.id_cat_usuarios = '" & id & "'", "AdmonConnectionString", False)
        If res.Rows.Count = 0 Then Return Nothing

        Dim i As New oEmpleados
        i.id = res.Rows(0).Item("ID")
        i.nombre = res.Rows(0).Item("NOMBRE")
        i.apPaterno = res.Rows(0).Item("APPATERNO")
        i.apMaterno = res.Rows(0).Item("APMATERNO")
        i.fechaNacimiento = sFuncionamientoDB.ejecuta.dateObjToMySqlDate(res.Rows(0).Item("FECHANACIMIENTO"), True)
        i.edoCivil = res.Rows(0).Item("EDOCIVIL")
        i.email = res.Rows(0).Item("EMAIL")
        i.telefono = res.Rows(0).Item("TELEFONO")
        i.curp = res.Rows(0).Item("CURP")
        i.rfc = res.Rows(0).Item("RFC")
        i.idPlaza = res.Rows(0).Item("idPlaza")
        i.docente = res.Rows(0).Item("docente")
        i.fotografia = res.Rows(0).Item("fotografia")

        Return i
    End Function

    ''' <summary>
    ''' Replaces the whole list: all links for the user are deleted, then one row is inserted per
    ''' entry. An empty list leaves no links, a repeated id is inserted twice, and if an insert
    ''' fails the earlier deletion stays in effect.
    ''' </summary>
    Public Sub setEmpresas(id As Integer, lista As List(Of Integer))
        generico.Instancia.Elimina("delete from t_040 where idUsuario=" & id, strConnectionAdmoniam, False)
        For i As Integer = 0 To lista.Count - 1
            generico.Instancia.Inserta("insert into t_040 (idUsuario,idEmpresa)values(" & id & "," & lista(i) & ")", strConnectionAdmoniam, False)
        Next
    End Sub

    ''' <summary>
    ''' Same replace-all pattern as setEmpresas, applied to the user-employee links in t_010.
    ''' </summary>
    Public Sub setEmpleadosUsuarios(id As Integer, lista As List(Of Integer))
        generico.Instancia.Elimina("delete from t_010 where id_cat_usuarios = " & id, strConnectionAdmoniam, False)
        For i As Integer = 0 To lista.Count - 1
            generico.Instancia.Inserta("insert into t_010 (id_cat_usuarios,id_cat_empleados)values(" & id & "," & lista(i) & ")", strConnectionAdmoniam, False)
        Next
    End Sub

    ''' <summary>
    ''' There is no ORDER BY, so ids come in whatever order the database returns; an unlinked user
    ''' gets an empty list.
    ''' </summary>
    Public Function getIdEmpresas(id As Integer) As List(Of Integer)
        Dim l As New List(Of Integer)
        For Each r As DataRow In generico.Instancia.Selecciona("select idEmpresa from t_040 where idUsuario=" & id, strConnectionAdmoniam, False).Rows
            l.Add(r.Item("idEmpresa"))
        Next
        Return l
    End Function

    ''' <summary>
    ''' True only for exactly one matching row, active or not; zero rows and duplicated names both
    ''' give False.
    ''' </summary>
    Public Function getUsuario(nombreUsuario As String) As Boolean
        Dim res As DataTable = generico.Instancia.Selecciona("SELECT nombre FROM cat_usuarios WHERE nombre = '" & escapaSql(nombreUsuario) & "'", strConnectionAdmoniam, False)
        If res.Rows.Count = 1 Then
            Return True
        Else : Return False
        End If
    End Function

    ''' <summary>
    ''' Succeeds only when three checks pass. Name and password must find an active user. A second
    ''' lookup by name alone, with apostrophes stripped, must find the same id, name and status.
    ''' idEmpresa must be among that user's companies. For example, with idEmpresas 3 and 7,
    ''' idEmpresa 7 returns the user and 5 returns Nothing. A name containing an apostrophe is
    ''' looked up without it the second time, so that check normally fails.
    ''' </summary>
    Public Function logging(nombre As String, contraseña As String, idEmpresa As Integer) As oUsuario
        Dim sre As oUsuario = ejecuta.seleccionaXPsw(contraseña, nombre)
        If sre Is Nothing Then
            Return Nothing
        Else : Dim org As oUsuario = seleccionaXNombre(nombre.Replace("'", ""))
            If Not org Is Nothing Then
                If sre.nombre = org.nombre And sre.idEstatus = org.idEstatus And sre.id = org.id Then
                    For k As Integer = 0 To sre.idEmpresas.Count - 1
                        If idEmpresa = sre.idEmpresas(k) Then Return sre
                    Next
                    Return Nothing
                Else
                    Return Nothing
                End If
            Else : Return Nothing
            End If
        End If
    End Function

    Public Sub unsetUsuario(idempleado As Integer)
        Dim res As DataTable = generico.Instancia.Selecciona("SELECT nombre, psw,estatus,id_002 where id= in (select id_cat_usuarios from t_010 where id_cat_empleado=)" & idempleado, strConnectionAdmoniam, False)
        If res.Rows.Count = 1 Then
            Dim usr As New oUsuario
            usr.nombre = res.Rows(0).Item("nombre")
            usr.nombre = res.Rows(0).Item("psw")
            usr.idEstatus = oUsuario.tiposEstatus.Inactivo
            usr.nombre = res.Rows(0).Item("id_002")

        End If
    End Sub

    ''' <summary>
    ''' True means no exception occurred, not that a user was found. usuarioEmp is set only when the
    ''' employee has exactly one linked user, and is otherwise left as the caller passed it. Only
    ''' the user id is filled in.
    ''' </summary>
    Public Function obtenUsuarioEmpleado(id_empleado As Integer, ByRef usuarioEmp As oUsuario) As Boolean
        Dim consultaSQL As New Text.StringBuilder
        Dim estado As Boolean = True
        Dim dt As New DataTable
        Try

            consultaSQL.Append("select id_cat_usuarios from JALRILIA_ADMON.t_010 where id_cat_empleados = " & id_empleado)
            dt = generico.Instancia.Selecciona(consultaSQL.ToString, "AdmonConnectionString", False)
            Dim datos = dt.AsEnumerable
            Dim usuarios = From datos1 In datos
                           Select New oUsuario With {.id = CInt(datos1("id_cat_usuarios"))}
            If usuarios.Count = 1 Then
                usuarioEmp = usuarios.First
            End If
            estado = True
        Catch ex As Exception
            estado = False
        End Try

        Return estado
    End Function


End Class
