Imports System.Configuration
Imports System.Net
Imports Newtonsoft.Json

Namespace Gnp

    ''' <summary>
    ''' Client of GNP's preferred-line service, which takes and answers plain XML documents over
    ''' HTTP POST. ObjGnpPref builds the requests; each Get* method posts one to its operation under
    ''' the base Url of the credentials and returns the answer as text. A failed call returns "" and
    ''' leaves its message in Msg.
    ''' </summary>
    Public Class Cotizador

        ''' <summary>
        ''' Catalogue kinds of SOLICITUD_CATALOGO; the member name is the text sent.
        ''' </summary>
        Public Enum TipoCat
            AUT
        End Enum

        Private Shared _Instancia As Cotizador

        Public Shared Function Instancia() As Cotizador
            If _Instancia Is Nothing Then _Instancia = New Cotizador
            Return _Instancia
        End Function

        ''' <summary>
        ''' Credentials, base Url and the package and payment codes of the line, read on every call
        ''' from the JSON of appSetting "GnpPref", so an edited Web.config applies at once.
        ''' </summary>
        Public Function GetNuevoAcceso() As obj.Credenciales
            Return JsonConvert.DeserializeObject(Of obj.Credenciales)(ConfigurationManager.AppSettings("GnpPref"))
        End Function

        Public Function GetCotizar(ByVal CotizacionID As String, ByVal Solicitud As String, ByRef Msg As String) As String
            Return Enviar("cotizacion", Solicitud, Msg)
        End Function

        Public Function GetEmitir(ByVal CotizacionID As String, ByVal Solicitud As String, ByRef Msg As String) As String
            Return Enviar("emision", Solicitud, Msg)
        End Function

        Public Function GetCancelar(ByVal CotizacionID As String, ByVal Solicitud As String, ByRef Msg As String) As String
            Return Enviar("cancelacion", Solicitud, Msg)
        End Function

        ''' <summary>
        ''' Answers the address of the policy PDF.
        ''' </summary>
        Public Function GetImprimir(ByVal CotizacionID As String, ByVal Solicitud As String, ByRef Msg As String) As String
            Return Enviar("impresion", Solicitud, Msg)
        End Function

        ''' <summary>
        ''' Answers the receipt document, its PDF as Base64 in DOCUMENTO/CADENA_BINARIA.
        ''' </summary>
        Public Function GetDocumento(ByVal CotizacionID As String, ByVal Solicitud As String, ByRef Msg As String) As String
            Return Enviar("documento", Solicitud, Msg)
        End Function

        Private Function Enviar(ByVal Operacion As String, ByVal Solicitud As String, ByRef Msg As String) As String
            Try
                Using Cliente As New WebClient
                    Cliente.Encoding = System.Text.Encoding.UTF8
                    Cliente.Headers(HttpRequestHeader.ContentType) = "text/xml; charset=utf-8"
                    Return Cliente.UploadString(GetNuevoAcceso.Url.TrimEnd("/"c) & "/" & Operacion, Solicitud)
                End Using
            Catch ex As WebException When ex.Response IsNot Nothing
                ' A refused request: the service's own message (a fault's faultstring, else the
                ' text it answered) rather than the HTTP status.
                Using Lector As New IO.StreamReader(ex.Response.GetResponseStream())
                    Dim Cuerpo As String = Lector.ReadToEnd()
                    Dim Falla = System.Text.RegularExpressions.Regex.Match(Cuerpo, "<faultstring>([^<]*)</faultstring>")
                    Msg = If(Falla.Success, Net.WebUtility.HtmlDecode(Falla.Groups(1).Value), If(Cuerpo.Trim() <> "", Cuerpo.Trim(), ex.Message))
                End Using
                Return ""
            Catch ex As Exception
                Msg = ex.Message
                Return ""
            End Try
        End Function
    End Class

    Namespace obj

        ''' <summary>
        ''' Access of the preferred line: user, password and the fixed codes its requests carry.
        ''' </summary>
        Public Class Credenciales
            Public Property Url As String
            Public Property Usuario As String
            Public Property Password As String
            Public Property Unidad As String
            Public Property ViaPago As String
            Public Property Intermediario As String
            Public Property Participante As String
            Public Property Folio As String
            Public Property Agencia As String
            Public Property Ramo As String
            Public Property Uso As String
            Public Property Indemnizacion As String
            Public Property Fisica As New PaquetesPersona
            Public Property Moral As New PaquetesPersona
            Public Property TipoPago As New Periodicidades
        End Class

        ''' <summary>
        ''' Package codes of one person type, by vehicle kind (AUT cars, CA1 pick-ups).
        ''' </summary>
        Public Class PaquetesPersona
            Public Property Automovil As New Paquetes
            Public Property Camioneta As New Paquetes
        End Class

        Public Class Paquetes
            Public Property Amplia As String
            Public Property Limitada As String
            Public Property Plus As String
            Public Property RespCivil As String
            Public Property Elite As String
        End Class

        Public Class Periodicidades
            Public Property Anual As String
            Public Property Semestral As String
            Public Property Trimestral As String
            Public Property Mensual As String
        End Class

    End Namespace

End Namespace
