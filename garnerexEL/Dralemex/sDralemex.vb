Imports System.Reflection
Imports System.Security.Cryptography
Imports System.Text

Namespace Dralemex
Public Class sDralemex
    ''' <summary>
    ''' Holds the one instance that ejecuta hands out; it stays Nothing until the first call to
    ''' ejecuta creates it.
    ''' </summary>
    Private Shared miEjecuta As sDralemex
    ''' <summary>
    ''' The members start at 1, so a variable of this type that is never assigned holds 0, which
    ''' matches none of the named values.
    ''' </summary>
    Public Enum tipoUnidadesMedicion
        unidad = 1
        tiempo = 2
        peso = 3
        volumen = 4
        area = 5
        distacia = 6
        trabajoRealizado = 7

    End Enum

    ''' <summary>
    ''' Protected keeps outside code from calling New directly, so callers get the shared instance
    ''' through ejecuta.
    ''' </summary>
    Protected Sub New()
    End Sub

    Public Shared Function ejecuta() As sDralemex
        If miEjecuta Is Nothing Then
            miEjecuta = New sDralemex()
        End If
        Return miEjecuta
    End Function
    ''' <summary>
    ''' Keeps each object whose property named Propiedad compares true against Criterio under the
    ''' operator in Validacion, using late-bound comparison. For example, Propiedad "clave",
    ''' Criterio "A1" and the default "=" keeps every object whose clave equals "A1". A Validacion
    ''' other than "=", "&lt;&gt;", "&lt;" or "&gt;" matches nothing, so the result is an empty
    ''' list. Errors thrown while comparing with "&lt;" or "&gt;" are caught and that object is
    ''' skipped, but "=" and "&lt;&gt;" have no such catch.
    ''' </summary>
    Public Function FiltraLista(ByVal Objetos As IList, ByVal Propiedad As String, ByVal Criterio As String, Optional ByVal Validacion As String = "=") As IList
        Dim Methods As MethodInfo
        Dim Resultados As IList = New ArrayList

        For Each Obj As Object In Objetos

            ' The getter is looked up on each object's own runtime type, so the list may mix types
            ' that share the property name. If a type has no such getter, Methods is Nothing and
            ' the Invoke below throws.
            Methods = Obj.GetType.GetMethod("get_" & Propiedad)

            Select Case Validacion
                Case "="
                    If Methods.Invoke(Obj, Nothing) = Criterio Then
                        Resultados.Add(Obj)
                    End If
                Case "<>"
                    If Methods.Invoke(Obj, Nothing) <> Criterio Then
                        Resultados.Add(Obj)
                    End If
                Case "<"
                    Try
                        If Methods.Invoke(Obj, Nothing) < Criterio Then
                            Resultados.Add(Obj)
                        End If
                    Catch ex As Exception

                    End Try


                Case ">"
                    Try
                        If Methods.Invoke(Obj, Nothing) > Criterio Then
                            Resultados.Add(Obj)
                        End If
                    Catch ex As Exception

                    End Try


            End Select
        Next
        Return Resultados


    End Function

    ''' <summary>
    ''' First tries to read the value as a UTF-8 byte array. If that cast or the decoding fails, the
    ''' value is cast to String instead. For Nothing, GetString throws and the fallback then returns
    ''' Nothing.
    ''' </summary>
    Public Function ByteArrayToString(ByVal bytArray As Object) As String
        Try

            Return System.Text.Encoding.UTF8.GetString(CType(bytArray, Byte()))
        Catch ex As Exception
            Return CType(bytArray, String)
        End Try
    End Function

    ''' <summary>
    ''' Returns the MD5 of the UTF-8 bytes of Input as 32 lowercase hex characters. The "x2" format
    ''' pads each byte to two digits, so byte 10 becomes "0a".
    ''' </summary>
    Public Function getMD5(Input As String) As String
        Dim hasher As MD5 = MD5.Create()
        Dim hash As Byte() = hasher.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Input))
        Dim sb As New StringBuilder()
        For i As Integer = 0 To hash.Length - 1
            sb.Append(hash(i).ToString("x2"))
        Next
        Return sb.ToString()
    End Function

    Public Function getRSAEncryptation(cadenaBase As String) As String

        Dim rsa As New RSACryptoServiceProvider
        Return 0
    End Function

End Class
End Namespace
