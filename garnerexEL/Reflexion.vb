Imports System.Reflection
Imports System.Data
Imports System.Data.SqlClient
Imports garnerex.EL.Dralemex
Public Class Reflexion
    ''' <summary>
    ''' Single shared instance handed out by ejecuta; it is created on the first call and reused
    ''' afterwards.
    ''' </summary>
    Private Shared miEjecuta As Reflexion
    Protected Sub New()

    End Sub
    Public Shared Function ejecuta() As Reflexion
        If miEjecuta Is Nothing Then
            miEjecuta = New Reflexion
        End If
        Return miEjecuta
    End Function
    ''' <summary>
    ''' The type name is tried as given, then with Reflexion's namespace prefixed. Names starting
    ''' with a lower-case s, such as "sUsuario", return the result of the type's shared ejecuta
    ''' method. Any other name, such as "oUsuario", gets a new instance from its parameterless
    ''' constructor. An unknown name throws.
    ''' </summary>
    Public Function generaObjeto(ByVal clase As String) As Object
        Dim tipoClase As Type = If(System.Type.GetType(clase), System.Type.GetType(GetType(Reflexion).Namespace & "." & clase))
        Dim oClase As Object
        If clase.StartsWith("s") Then
            Dim metodoCT As System.Reflection.MethodInfo = tipoClase.GetMethod("ejecuta")
            Dim sClase As Object = metodoCT.Invoke(clase, Nothing)
            Return metodoCT.Invoke(clase, Nothing)
        Else
            oClase = Activator.CreateInstance(tipoClase)
            Return oClase
        End If
    End Function
    ''' <summary>
    ''' Returns one empty string per parameter of the named method, as a placeholder argument list.
    ''' Three parameters give {"", "", ""}, and none gives an empty array.
    ''' </summary>
    Public Function recuperaParametros(ByVal clase As Object, ByVal metodo As String) As IList
        Dim m As System.Reflection.MethodInfo = clase.GetType.GetMethod(metodo)
        Dim parametros(m.GetParameters.Length - 1) As Object

        Dim i As Integer = 0
        For Each par As System.Reflection.ParameterInfo In m.GetParameters
            Dim p As Type = par.GetType
            parametros(i) = ""
            i += 1
        Next
        Return parametros
    End Function
    ''' <summary>
    ''' Invokes the named public method on clase. parametros must be an object array matching that
    ''' method's parameters in count and order.
    ''' </summary>
    Public Function ejecutaComando(ByVal clase As Object, ByVal parametros As Object, ByVal comando As String) As Object
        Dim m As System.Reflection.MethodInfo = clase.GetType.GetMethod(comando)
        Return m.Invoke(clase, parametros)
    End Function
    ''' <summary>
    ''' Splits on commas without trimming: "id,clave" gives {"id","clave"}, "a," gives {"a",""} and
    ''' "" gives {""}. The array grows by one slot at each comma, and the last piece is stored after
    ''' the loop.
    ''' </summary>
    Public Function obtenLlavePrimaria(ByVal datakey As String) As String()
        Dim nK As String = ""
        Dim llavePrimaria(0) As String

        For Each Ls As Char In datakey.ToCharArray
            If Ls = "," Then
                llavePrimaria(UBound(llavePrimaria)) = nK
                ReDim Preserve llavePrimaria(UBound(llavePrimaria) + 1)
                nK = ""
            Else
                nK &= Ls.ToString
            End If
        Next
        llavePrimaria(llavePrimaria.Length - 1) = nK
        Return llavePrimaria
    End Function
    ''' <summary>
    ''' Copies the list into an array in the same order; an empty list gives an empty array.
    ''' </summary>
    Public Function convierteAObjetos(listaDatos As ArrayList) As Object()
        Dim objetos(listaDatos.Count - 1) As Object
        For i As Integer = 0 To listaDatos.Count - 1
            objetos(i) = listaDatos(i)
        Next
        Return objetos
    End Function
    'obtiene los nombres de los parametros
    Public Function generaNombreParametros(ByVal clase As Object, ByVal metodo As String) As IList
        Dim m As System.Reflection.MethodInfo = clase.GetType.GetMethod(metodo)
        Dim parametros As New ArrayList
        Dim i As Integer = 0
        For Each par As System.Reflection.ParameterInfo In m.GetParameters
            If Not par.IsOptional Then
                parametros.Add(par.Name)
            Else
                parametros.Add(par.Name & "?")
            End If
        Next
        Return parametros
    End Function

    ''' <summary>
    ''' Reads every public property in GetProperties order. recuperaNombrePropiedades makes the same
    ''' call, so values and names line up by index.
    ''' </summary>
    Public Function recuperaValoresPropiedades(clase As Object) As IList
        Dim valores As New ArrayList
        Dim primero As Boolean = True
        For Each p As System.Reflection.PropertyInfo In clase.GetType.GetProperties()
            valores.Add(p.GetValue(clase, Nothing))
        Next
        Return valores
    End Function
    Public Function recuperaNombrePropiedades(clase As Object) As IList
        Dim valores As New ArrayList
        For Each p As System.Reflection.PropertyInfo In clase.GetType.GetProperties()
            valores.Add(p.Name)
        Next
        Return valores
    End Function
    Public Function recuperaPropiedades(clase As Object) As IList
        Dim valores As New ArrayList
        For Each p As System.Reflection.PropertyInfo In clase.GetType.GetProperties()
            valores.Add(p)
        Next
        Return valores
    End Function
End Class
