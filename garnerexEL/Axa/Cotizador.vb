Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Namespace Axa

    Namespace obj

        ''' <summary>
        ''' The card of one payment, as ObjAxaInd.PagoAxa fills it from the stored receipt.
        ''' </summary>
        Public Class Cobro
            Public Property NoCotizacion As String
            Public Property NoTarjeta As String
            Public Property nombre As String
            Public Property paterno As String
            Public Property materno As String
            Public Property vencimiento As String
            Public Property email As String
        End Class

        ''' <summary>
        ''' Body of a tokenization request: the insurer's header and the card data.
        ''' </summary>
        Public Class Token
            Public Property AXAHeaderReq As AXAHeaderReq
            Public Property data As data
        End Class

        Public Class AXAHeaderReq
            Public Property ramo As String
            Public Property medio As String
            Public Property transaccion As String
            Public Property evento As String
            Public Property segmento As String
            Public Property rol As String
            Public Property sistemaId As String
            Public Property version As String
            Public Property UUID As String
            Public Property fechaHora As String
        End Class

        Public Class data
            Public Property referencia As String
            Public Property datosTarjeta As datosTarjeta
            Public Property nombre As String
            Public Property apellidoPaterno As String
            Public Property apellidoMaterno As String
            Public Property MSI As Integer
            Public Property fechaVencimiento As String
            Public Property email As String
        End Class

        Public Class datosTarjeta
            Public Property PAN As String
        End Class

    End Namespace

    ''' <summary>
    ''' Client of the insurer's card tokenization API (JSON) at appSetting "AxaPagosURL".
    ''' ObtenerToken asks for an access token for a quote reference; Tokenizar sends the card under
    ''' that token and gets the card's token back. Each returns "" when the insurer refuses, with its
    ''' answer in Msg; a failed connection throws.
    ''' </summary>
    Public Class Cotizador
        Private Shared ReadOnly _Instancia As New Cotizador

        Public Shared Function Instancia() As Cotizador
            Return _Instancia
        End Function

        Public Function ObtenerToken(Referencia As String, ByRef Msg As String) As String
            Dim Res As JObject = Enviar("token", New With {.referencia = Referencia}, "", Msg)
            Return If(Res Is Nothing, "", CStr(Res("access_token")) & "")
        End Function

        Public Function Tokenizar(Req As obj.Token, Acceso As String, ByRef Msg As String) As String
            Dim Res As JObject = Enviar("tokenizar", Req, Acceso, Msg)
            Return If(Res Is Nothing, "", CStr(Res.SelectToken("data.token")) & "")
        End Function

        Private Function Enviar(Ruta As String, Cuerpo As Object, Acceso As String, ByRef Msg As String) As JObject
            Dim Req As HttpWebRequest = CType(WebRequest.Create(ConfigurationManager.AppSettings("AxaPagosURL") & Ruta), HttpWebRequest)
            Req.Method = "POST"
            Req.ContentType = "application/json"
            If Acceso <> "" Then Req.Headers.Add("Authorization", "Bearer " & Acceso)
            Dim Datos As Byte() = Encoding.UTF8.GetBytes(JsonConvert.SerializeObject(Cuerpo))
            Using S As Stream = Req.GetRequestStream()
                S.Write(Datos, 0, Datos.Length)
            End Using
            Try
                Using R As WebResponse = Req.GetResponse(), L As New StreamReader(R.GetResponseStream())
                    Return JObject.Parse(L.ReadToEnd())
                End Using
            Catch ex As WebException When ex.Response IsNot Nothing
                Using L As New StreamReader(ex.Response.GetResponseStream())
                    Msg = L.ReadToEnd()
                End Using
                Return Nothing
            End Try
        End Function
    End Class

End Namespace
