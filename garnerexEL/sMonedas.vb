''' <summary>
''' Persists oMonedas objects in table cat_monedas through generico.Instancia, using the
''' admonConnectionStrings connection name for every query, and hands out one shared instance
''' created lazily by ejecuta. Besides the interface's insert, update, delete and select, it lists
''' currencies, checks for an existing key, marks one row as the default and rebases all exchange
''' rates on a chosen currency. Clave gets an "MN-" prefix in inserta and in VerificarClave, while
''' actualiza writes it as given. When no row matches, selecciona and ObtenerPRedetermiando return
''' an oMonedas with constructor defaults rather than Nothing.
''' </summary>
Public Class sMonedas
    Implements Dralemex.iObjetosServicioDralemex
    Private Shared miEjecuta As sMonedas

    ''' <summary>
    ''' Writes Clave, Nombre, Simbolo and Tipo_Cambio for the row with mo.id. Predeterminado and
    ''' Id_Empresa keep their stored values, so the default currency is changed only through
    ''' setPredeterminado. Apostrophes in text are doubled to keep the SQL literals intact.
    ''' </summary>
    Public Sub actualiza(ByVal obj As Dralemex.iObjetosDralemex) Implements Dralemex.iObjetosServicioDralemex.actualiza
        Dim mo As oMonedas = DirectCast(obj, oMonedas)
        Dim str As New System.Text.StringBuilder
        str.Append("UPDATE cat_monedas SET Clave = '" & Replace(mo.Clave, "'", "''") & "', Nombre = '" & Replace(mo.Nombre, "'", "''") & "', ")
        str.Append("Simbolo = '" & Replace(mo.Simbolo, "'", "''") & "', Tipo_Cambio = " & mo.Tipo_Cambio)

        str.Append(" WHERE id= " & mo.id)
        generico.Instancia.Actualiza(str.ToString, "admonConnectionStrings", False)
    End Sub

    Public Sub elimina(ByVal id As Integer) Implements Dralemex.iObjetosServicioDralemex.elimina
        generico.Instancia.Elimina("DELETE FROM  cat_monedas WHERE id= " & id, "admonConnectionStrings", False)
    End Sub

    ''' <summary>
    ''' Clave is stored with an "MN-" prefix, so a Clave of "X1" becomes "MN-X1"; callers pass the
    ''' bare key. The statement goes through consultaConSTP with generico.tc.Inserts, the resulting
    ''' query is run with Selecciona, and its first cell is returned as the new id.
    ''' </summary>
    Public Function inserta(ByVal obj As Dralemex.iObjetosDralemex) As Integer Implements Dralemex.iObjetosServicioDralemex.inserta
        Dim mo As oMonedas = DirectCast(obj, oMonedas)
        Dim str As New System.Text.StringBuilder
        str.Append("INSERT INTO cat_monedas (Clave, Nombre, Simbolo, Predeterminado, Tipo_Cambio, Id_Empresa) VALUES ( ")
        str.Append(" 'MN-" & Replace(mo.Clave, "'", "''") & "' , '" & Replace(mo.Nombre, "'", "''") & "', '" & Replace(mo.Simbolo, "'", "''") & "', ")

        str.Append(mo.Predeterminado & ", " & mo.Tipo_Cambio & ", " & mo.Id_Empresa & ")")
        Return generico.Instancia.Selecciona(generico.Instancia.consultaConSTP(str.ToString, generico.tc.Inserts), "admonConnectionStrings", False).Rows(0).Item(0)
    End Function
    ''' <summary>
    ''' Clears the flag on every row first and then sets it on one, so at most one row ends with 1.
    ''' In the reverse order the chosen row would be cleared as well. If id matches no row, no
    ''' currency is left as the default.
    ''' </summary>
    Public Sub setPredeterminado(ByVal id As Integer)
        generico.Instancia.Actualiza("UPDATE cat_monedas SET predeterminado = 0", "admonConnectionStrings", False)
        generico.Instancia.Actualiza("UPDATE cat_monedas SET predeterminado = 1 WHERE Id= " & id, "admonConnectionStrings", False)

    End Sub

    Public Shared Function ejecuta() As sMonedas
        If miEjecuta Is Nothing Then
            miEjecuta = New sMonedas
        End If
        Return miEjecuta
    End Function

    ''' <summary>
    ''' Copies the matching row into a new oMonedas. If no row matches, the object keeps its
    ''' constructor defaults (id 0, Id_Empresa 1, Simbolo "---", Tipo_Cambio 0) instead of being
    ''' Nothing, and CambiarTipo reads this Tipo_Cambio.
    ''' </summary>
    Public Function selecciona(ByVal id As Integer) As Dralemex.iObjetosDralemex Implements Dralemex.iObjetosServicioDralemex.selecciona
        Dim dt As Data.DataTable
        dt = generico.Instancia.Selecciona("SELECT Clave, Nombre, Simbolo, Predeterminado, Tipo_Cambio, Id_Empresa, Id From cat_monedas where id = " & id, "admonConnectionStrings", False)
        Dim mo As New oMonedas
        For Each f As Object In dt.Rows
            mo.Clave = f("Clave").ToString
            mo.Nombre = f("Nombre").ToString
            mo.Simbolo = f("Simbolo").ToString
            mo.Predeterminado = CInt(f("Predeterminado").ToString)
            mo.Tipo_Cambio = CDec(f("Tipo_Cambio").ToString)
            mo.Id_Empresa = CInt(f("Id_Empresa").ToString)
            mo.id = f("Id").ToString
        Next


        Return mo
    End Function

    ''' <summary>
    ''' Returns oMonedas objects ordered by Clave. Id_Empresa is not selected, so every item reports
    ''' the constructor value 1.
    ''' </summary>
    Public Function ListaMonedas() As IList
        Dim lls As New ArrayList

        Dim dt As Data.DataTable = generico.Instancia.Selecciona("SELECT id, Clave, Nombre, Simbolo, Predeterminado, Tipo_Cambio FROM cat_monedas order by Clave", "admonConnectionStrings", False)
        For Each f As Object In dt.Rows
            Dim e As New oMonedas
            e.id = f("id").ToString
            e.Clave = f("Clave").ToString
            e.Nombre = f("Nombre").ToString
            e.Simbolo = f("Simbolo").ToString
            e.Predeterminado = CInt(f("Predeterminado").ToString)
            e.Tipo_Cambio = f("Tipo_Cambio")
            lls.Add(e)
        Next
        Return lls
    End Function

    ''' <summary>
    ''' Pass the key without the prefix; "MN-" is added here to match how inserta stores it. Returns
    ''' True when at least one row already has that Clave.
    ''' </summary>
    Public Function VerificarClave(ByVal clave As String) As Boolean
        Dim dt As Data.DataTable
        VerificarClave = False
        dt = generico.Instancia.Selecciona("SELECT COUNT(id) as Contador FROM cat_monedas WHERE Clave ='MN-" & Replace(clave, "'", "''") & "'", "admonConnectionStrings", False)
        If dt.Rows(0).Item("Contador") = 0 Then
            VerificarClave = False
        Else
            VerificarClave = True
        End If

    End Function
    ''' <summary>
    ''' Rebases all rates so the chosen currency becomes 1 by multiplying each rate by 1 divided by
    ''' the chosen rate. For example, with rates 1 and 20 and the second chosen, Division is 0.05,
    ''' giving 0.05 and 1. The list is read before any update, so each row is scaled from its old
    ''' rate. The final statement writes exactly 1 for the chosen row, covering Decimal rounding
    ''' such as 3 * (1/3) giving 0.9999… A chosen rate of 0, including an id with no row, throws
    ''' DivideByZeroException before anything is written.
    ''' </summary>
    Public Sub CambiarTipo(id As Integer)
        Dim ls As IList = ListaMonedas()
        Dim mo As oMonedas = selecciona(id)
        Dim Division As Decimal = 1 / mo.Tipo_Cambio
        Dim nmmcamb As Decimal
        For Each f As oMonedas In ls
            nmmcamb = f.Tipo_Cambio * Division
            generico.Instancia.Actualiza("UPDATE cat_monedas SET Tipo_Cambio = " & nmmcamb & " WHERE Id = " & f.id, "admonConnectionStrings", False)
        Next

        generico.Instancia.Actualiza("UPDATE cat_monedas SET Tipo_Cambio = " & 1 & " WHERE Id = " & id, "admonConnectionStrings", False)
    End Sub

    ''' <summary>
    ''' Returns True when cat_monedas holds at least one row.
    ''' </summary>
    Public Function VerificarExistenciaDatos() As Boolean
        Dim dt As Data.DataTable
        VerificarExistenciaDatos = False
        dt = generico.Instancia.Selecciona("SELECT COUNT(Id) as Contador From cat_monedas", "admonConnectionStrings", False)
        If dt.Rows(0).Item("Contador") > 0 Then
            VerificarExistenciaDatos = True
        Else
            VerificarExistenciaDatos = False
        End If

    End Function
    ''' <summary>
    ''' Reads the rows with Predeterminado = 1. If several match, the last one read overwrites the
    ''' earlier ones; if none match, the constructor defaults are returned.
    ''' </summary>
    Public Function ObtenerPRedetermiando() As oMonedas
        Dim mo As New oMonedas
        Dim dt As Data.DataTable
        dt = generico.Instancia.Selecciona("SELECT Clave, Nombre, Simbolo, Predeterminado, Tipo_Cambio, Id_Empresa, Id From cat_monedas where Predeterminado = 1", "admonConnectionStrings", False)

        For Each f As Object In dt.Rows
            mo.Clave = f("Clave").ToString
            mo.Nombre = f("Nombre").ToString
            mo.Simbolo = f("Simbolo").ToString
            mo.Predeterminado = CInt(f("Predeterminado").ToString)
            mo.Tipo_Cambio = CDec(f("Tipo_Cambio").ToString)
            mo.Id_Empresa = CInt(f("Id_Empresa").ToString)
            mo.id = f("Id").ToString
        Next

        Return mo
    End Function
End Class
