Imports System.Collections.Specialized
Imports System.Net
Imports Newtonsoft.Json.Linq

''' <summary>
''' Calls the started back end as a user would: a job by name on api.ashx (scripts/start.sh),
''' its arguments as form fields. Answers the handler's JSON: Resultado and Msg, or Error.
''' </summary>
Public Module Servidor
    Public ReadOnly Url As String = If(Environment.GetEnvironmentVariable("GARNEREX_URL"), "http://127.0.0.1:8080/api.ashx")

    Public Function Trabajo(Job As String, ParamArray Argumentos() As String) As JObject
        Dim Campos As New NameValueCollection From {{"job", Job}}
        For i = 0 To Argumentos.Length - 1 Step 2
            Campos.Add(Argumentos(i), Argumentos(i + 1))
        Next
        Using Cliente As New WebClient With {.Encoding = Text.Encoding.UTF8}
            Try
                Return JObject.Parse(Text.Encoding.UTF8.GetString(Cliente.UploadValues(Url, Campos)))
            Catch ex As WebException When ex.Response IsNot Nothing
                Using Lector As New IO.StreamReader(ex.Response.GetResponseStream())
                    Return JObject.Parse(Lector.ReadToEnd())
                End Using
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Saves a quote request for the seeded vehicle version and postal code, under a number of its
    ''' own (or No), for the user App, and answers that number.
    ''' </summary>
    Public Function NuevaCotizacion(Optional App As String = "TEST", Optional No As String = Nothing) As String
        If No Is Nothing Then No = "COT" & DateTime.Now.ToString("HHmmssfff") & New Random().Next(100, 999)
        Dim Obj As New JObject From {{"No", No}, {"App", App}, {"FechaExpedicion", Today}, {"FechaInicial", Today}, {"FechaFinal", Today.AddYears(1)},
            {"Nacimiento", New Date(1985, 4, 12)}, {"Edad", 40}, {"Descripcion", "VERSA SENSE"}, {"CP", "06600"}, {"Sexo", "Masculino"},
            {"TipoID", 2}, {"MarcaID", 1}, {"ModeloID", 1}, {"AñoID", 2020}, {"VersionID", 1001},
            {"_Nombre", "Juan Perez"}, {"_Correo", "juan@localhost"}, {"_Telefono", "5555555555"}, {"_Valor", 250000}, {"_Vin", "3N1CN7AD0LL800001"}, {"_Pasajeros", 5}}
        Dim r = Trabajo("PolizaAuto.Inserta", "obj", Obj.ToString())
        If Not CBool(r("Resultado")) Then Throw New Exception("PolizaAuto.Inserta: " & r.ToString())
        Return No
    End Function
End Module
