Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json

Namespace Banorte

    ''' <summary>
    ''' Where the insurer's quoting API is: appSetting "BanorteURL". Its test environment has "-pre"
    ''' in the address.
    ''' </summary>
    Public Class Configuracion
        Public ReadOnly Property URL As String
            Get
                Return ConfigurationManager.AppSettings("BanorteURL") & ""
            End Get
        End Property
    End Class

    Public Class CoberturaClass
        Public Property SumaAsegurada As Decimal
        Public Property Deducible As Decimal
    End Class

    Public Class RespCivilClass
        Public Property Extencion As Decimal
    End Class

    ''' <summary>
    ''' Sums insured and deductibles of one quote, as ObjBanorte fills them.
    ''' </summary>
    Public Class Sumas
        Public Property DañosMateriales As CoberturaClass
        Public Property RoboTotal As CoberturaClass
        Public Property ResponsabilidadCivil As CoberturaClass
        Public Property GastosMedicos As CoberturaClass
        Public Property RespCivil As RespCivilClass
        Public Property MuerteConductor As CoberturaClass
    End Class

    ''' <summary>
    ''' Turns the broker's plan, payment form, sums and answers into the insurer's names.
    ''' </summary>
    Public Module Custom
        ''' <summary>
        ''' The underwriting answers: the vehicle's value and the driver's gender ("H" is
        ''' MASCULINO, any other letter FEMENINO, empty stays empty).
        ''' </summary>
        Public Function Respuesta(Valor As Decimal, Genero As String) As List(Of obj.Respuesta)
            Return New List(Of obj.Respuesta) From {
                New obj.Respuesta With {.nombrePregunta = "VALOR VEHICULO", .valor = CStr(Valor)},
                New obj.Respuesta With {.nombrePregunta = "SEXO CONDUCTOR", .valor = If(Genero = "", "", If(Genero = "H", "MASCULINO", "FEMENINO"))}
            }
        End Function

        ''' <summary>
        ''' Amplia and Limitada keep their name; every other plan is civil liability only. The plan
        ''' comes as its enum name, and a name that stands for the same value (Amplio) is the same plan.
        ''' </summary>
        Public Function Paquete(Plan As String) As String
            Select Case Tipo(Plan)
                Case VO.Enums.TipoPlan.Amplia : Return "AMPLIA"
                Case VO.Enums.TipoPlan.Limitada : Return "LIMITADA"
                Case Else : Return "RESPONSABILIDAD CIVIL"
            End Select
        End Function

        Private Function Tipo(Plan As String) As VO.Enums.TipoPlan
            Return CType([Enum].Parse(GetType(VO.Enums.TipoPlan), Plan), VO.Enums.TipoPlan)
        End Function

        Public Function Pago(Forma As String) As String
            Return UCase(Forma)
        End Function

        ''' <summary>
        ''' The plan's coverage items. All are sent; material damage is enabled for Amplia only,
        ''' total theft for Amplia and Limitada. The liability extension is for private cars
        ''' (product CARROS_AUTOS) only. Asistencia is the catalogue index of the road-assistance
        ''' item, which differs between the test and production environments.
        ''' </summary>
        Public Function Coberturas(S As Sumas, Plan As String, Producto As obj.cProducto, Asistencia As Integer) As List(Of obj.Coberturas)
            Dim Lista As New List(Of obj.Coberturas), Tp = Tipo(Plan)
            Lista.Add(New obj.Coberturas("1", Tp = VO.Enums.TipoPlan.Amplia, "DAÑOS MATERIALES", S.DañosMateriales.SumaAsegurada, S.DañosMateriales.Deducible))
            Lista.Add(New obj.Coberturas("2", Tp = VO.Enums.TipoPlan.Amplia OrElse Tp = VO.Enums.TipoPlan.Limitada, "ROBO TOTAL", S.RoboTotal.SumaAsegurada, S.RoboTotal.Deducible))
            Lista.Add(New obj.Coberturas("3", True, "RESPONSABILIDAD CIVIL", S.ResponsabilidadCivil.SumaAsegurada, S.ResponsabilidadCivil.Deducible))
            Lista.Add(New obj.Coberturas("4", Producto = obj.cProducto.CARROS_AUTOS, "EXTENSIÓN DE RESPONSABILIDAD CIVIL", S.RespCivil.Extencion, 0))
            Lista.Add(New obj.Coberturas("5", True, "GASTOS MÉDICOS OCUPANTES", S.GastosMedicos.SumaAsegurada, S.GastosMedicos.Deducible))
            Lista.Add(New obj.Coberturas("6", True, "MUERTE DEL CONDUCTOR", S.MuerteConductor.SumaAsegurada, S.MuerteConductor.Deducible))
            Lista.Add(New obj.Coberturas(CStr(Asistencia), True, "ASISTENCIA VIAL", 0, 0))
            Return Lista
        End Function
    End Module

    ''' <summary>
    ''' Client of the insurer's JSON quoting API at Configuracion.URL. Each call returns Nothing
    ''' when the insurer refuses the request and leaves the insurer's text in Msg; a failed
    ''' connection throws.
    ''' </summary>
    Public Class Cotizador
        Private Shared ReadOnly _Instancia As New Cotizador

        Public Shared Function Instancia() As Cotizador
            Return _Instancia
        End Function

        ''' <summary>
        ''' The catalogue name of Tkn.Producto.
        ''' </summary>
        Public Function GetProducto(Referencia As String, Tkn As obj.Token, ByRef Msg As String) As String
            Dim Res As obj.Resultado = Enviar(Of obj.Resultado)("GET", "productos/" & CInt(Tkn.Producto), Nothing, "", Msg)
            Return If(Res Is Nothing, "", Res.data.nombreProducto)
        End Function

        ''' <summary>
        ''' Prices a request without saving it, with the payment options of each policy.
        ''' </summary>
        Public Function Recalcular(Referencia As String, Req As obj.PreCotizacionReq, Oficina As String, ByRef Msg As String) As obj.PreCotizacion
            Return Enviar(Of obj.PreCotizacion)("POST", "cotizaciones/recalcular", Req, Oficina, Msg)
        End Function

        ''' <summary>
        ''' Saves the quote; the reply carries its number.
        ''' </summary>
        Public Function Guardar(Referencia As String, Req As obj.CotizacionReq, Oficina As String, ByRef Msg As String) As obj.Cotizacion
            Return Enviar(Of obj.Cotizacion)("POST", "cotizaciones", Req, Oficina, Msg)
        End Function

        Public Function Emitir(Referencia As String, Req As obj.EmisionReq, Oficina As String, ByRef Msg As String) As obj.Emision
            Return Enviar(Of obj.Emision)("POST", "emisiones", Req, Oficina, Msg)
        End Function

        ''' <summary>
        ''' The printed policy of quote Tkn.Cotizacion, Base64 encoded in data.cotizacion.
        ''' </summary>
        Public Function Imprimir(Referencia As String, Tkn As obj.Token, ByRef Msg As String) As obj.Impresion
            Return Enviar(Of obj.Impresion)("GET", "cotizaciones/" & Uri.EscapeDataString(Tkn.Cotizacion & "") & "/impresion", Nothing, "", Msg)
        End Function

        Private Function Enviar(Of T As obj.Resultado)(Metodo As String, Ruta As String, Cuerpo As Object, Oficina As String, ByRef Msg As String) As T
            ' The issuing office goes in the query string.
            If Oficina <> "" Then Ruta &= "?oficina=" & Uri.EscapeDataString(Oficina)
            Dim Peticion As HttpWebRequest = CType(WebRequest.Create(New Configuracion().URL.TrimEnd("/"c) & "/" & Ruta), HttpWebRequest)
            Peticion.Method = Metodo
            Peticion.Accept = "application/json"
            If Cuerpo IsNot Nothing Then
                Dim Datos As Byte() = Encoding.UTF8.GetBytes(JsonConvert.SerializeObject(Cuerpo))
                Peticion.ContentType = "application/json; charset=utf-8"
                Using Flujo As Stream = Peticion.GetRequestStream()
                    Flujo.Write(Datos, 0, Datos.Length)
                End Using
            End If
            Dim Texto As String
            Try
                Using Respuesta As WebResponse = Peticion.GetResponse(), Lector As New StreamReader(Respuesta.GetResponseStream())
                    Texto = Lector.ReadToEnd()
                End Using
            Catch ex As WebException When ex.Response IsNot Nothing
                ' A refusal comes with an error status and the insurer's reply in the body.
                Using Lector As New StreamReader(ex.Response.GetResponseStream())
                    Texto = Lector.ReadToEnd()
                End Using
            End Try
            Dim Res As T = JsonConvert.DeserializeObject(Of T)(Texto)
            If Res Is Nothing OrElse Res.data Is Nothing Then
                Msg = If(Res IsNot Nothing AndAlso Res.operacion IsNot Nothing, Res.operacion.mensaje, Texto)
                Return Nothing
            End If
            Return Res
        End Function
    End Class

End Namespace
