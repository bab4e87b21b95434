Imports System.Configuration
Imports System.Net
Imports System.Threading

''' <summary>
''' A stand-in for the insurers' web services, for running the back end on this machine: an
''' HttpListener on 127.0.0.1 (port: setting Puerto, or the first argument) that hands each call
''' to the insurer named by the path's first segment (/qualitas/..., /gnp/..., /crm/...). Every
''' class that implements IAseguradora is registered under its Prefijo: adding an insurer is one
''' file. A call that no insurer serves, or that lacks what its operation needs, gets a SOAP fault.
''' One log line a call goes to the console.
''' </summary>
Public Module Programa
    Private ReadOnly Aseguradoras As New Dictionary(Of String, IAseguradora)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' The stand-in's own address (http://127.0.0.1:port), for the links to the documents it prints.
    ''' </summary>
    Public Direccion As String

    Public Sub Main(args As String())
        For Each Tipo In GetType(Programa).Assembly.GetTypes()
            If GetType(IAseguradora).IsAssignableFrom(Tipo) AndAlso Not Tipo.IsInterface AndAlso Not Tipo.IsAbstract Then
                Dim Aseguradora As IAseguradora = Activator.CreateInstance(Tipo)
                Aseguradoras.Add(Aseguradora.Prefijo, Aseguradora)
            End If
        Next

        Dim Puerto = If(args.Length > 0, args(0), ConfigurationManager.AppSettings("Puerto"))
        If String.IsNullOrEmpty(Puerto) Then Puerto = "8085"
        Direccion = "http://127.0.0.1:" & Puerto
        Dim Escucha As New HttpListener()
        Escucha.Prefixes.Add(Direccion & "/")
        Escucha.Start()
        Console.WriteLine("Aseguradoras escuchando en " & Direccion & "/ (" & String.Join(", ", Aseguradoras.Keys) & ")")
        Do
            Dim Contexto = Escucha.GetContext()
            ThreadPool.QueueUserWorkItem(Sub() Atiende(Contexto))
        Loop
    End Sub

    ''' <summary>
    ''' Answers one call: the insurer's answer in the request's own form, or a SOAP fault.
    ''' </summary>
    Private Sub Atiende(Contexto As HttpListenerContext)
        Dim Inicio = DateTime.Now
        Dim Peticion As Peticion = Nothing
        Dim Nota = ""
        Try
            Peticion = New Peticion(Contexto.Request)
            Dim Aseguradora As IAseguradora = Nothing
            If Not Aseguradoras.TryGetValue(Peticion.Prefijo, Aseguradora) Then
                Throw New Falla("Ninguna aseguradora atiende " & Peticion.Operacion & " en /" & Peticion.Prefijo & ".", False)
            End If
            Dim Respuesta = Aseguradora.Atiende(Peticion)
            If Respuesta Is Nothing Then
                Throw New Falla("La operación " & Peticion.Operacion & " no se atiende en /" & Peticion.Prefijo & ".", False)
            End If
            Soap.Escribe(Contexto.Response, Peticion, Respuesta)
        Catch ex As Exception
            Dim Falla = TryCast(ex, Falla)
            If Falla Is Nothing Then Falla = New Falla(ex.Message, False)
            Nota = " " & Falla.Message
            Try
                Soap.EscribeFalla(Contexto.Response, Peticion, Falla)
            Catch
            End Try
        End Try
        Console.WriteLine(Inicio.ToString("yyyy-MM-dd HH:mm:ss.fff") & " " & Contexto.Request.HttpMethod & " " & Contexto.Request.Url.PathAndQuery &
                          " [" & If(Peticion Is Nothing, "", Peticion.Operacion) & "] " & Contexto.Response.StatusCode &
                          " " & CInt((DateTime.Now - Inicio).TotalMilliseconds) & "ms" & Nota)
    End Sub
End Module

''' <summary>
''' One insurer's stand-in: the operations it serves, under the path prefix it names. For example:
''' <code>
''' Public Class Qualitas
'''     Implements IAseguradora
'''     Public ReadOnly Property Prefijo As String = "qualitas" Implements IAseguradora.Prefijo
'''     Public Function Atiende(Peticion As Peticion) As Object Implements IAseguradora.Atiende
'''         Select Case Peticion.Operacion
'''             Case "Emite" : Return New XElement(Peticion.Nombre("EmiteResponse"), ... Peticion.Requerido("poliza") ...)
'''         End Select
'''         Return Nothing
'''     End Function
''' End Class
''' </code>
''' </summary>
Public Interface IAseguradora
    ''' <summary>
    ''' The first segment of the path, in lower case: "qualitas" serves /qualitas/...
    ''' </summary>
    ReadOnly Property Prefijo As String
    ''' <summary>
    ''' The answer to a call: an XElement (the SOAP body's content, or plain XML when the call was
    ''' not SOAP), a String (written as it is) or a Byte() (a file). Nothing when this insurer does
    ''' not serve the operation; throw Falla (or call Peticion.Requerido) when the request lacks
    ''' what the operation needs.
    ''' </summary>
    Function Atiende(Peticion As Peticion) As Object
End Interface
