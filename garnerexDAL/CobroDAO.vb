''' <summary>
''' Builds the card-charge request for a quote. Selecciona reads the stored receipt card data
''' through EL.PolizaAuto.SeleccionaRec and maps its brand and card-type codes onto VO.TpoTarjeta.
''' It then joins them with the policy number, amount, user and contact fields of a loaded PolizaVO
''' into a CobroVO returned through retObj. Instancia hands out one shared instance, and the
''' EL.IGenericoObj members report success without changing their arguments.
''' </summary>
Public Class CobroDAO
    Implements EL.IGenericoObj
    Private Shared _instancia As CobroDAO
    ''' <summary>
    ''' Protected, so outside code obtains the object through Instancia rather than New.
    ''' </summary>
    Protected Sub New()
    End Sub

    ''' <summary>
    ''' Creates the shared instance on the first call and returns that same object on every later
    ''' call.
    ''' </summary>
    Public Overloads Shared Function Instancia() As CobroDAO
        If (IsNothing(_instancia)) Then
            _instancia = New CobroDAO
        End If
        Return _instancia
    End Function


    ''' <summary>
    ''' On success returns True with the CobroVO in retObj. On failure returns False with msg set,
    ''' either by SeleccionaRec or from the caught exception, and leaves retObj as it was, since
    ''' retObj is only assigned after every field is filled.
    ''' </summary>
    Public Function Selecciona(CotizacionID As String, ByRef retObj As VO.IObjIAM, ByRef msg As String, Obj As VO.PolizaVO) As Boolean
        Selecciona = True
        Try
            ' The nested objects are created first so the assignments below have targets.
            Dim Cobro As New VO.CobroVO
            Cobro.DatosPoliza = New VO.DatosPolizaClass
            Cobro.DatosTarjeta = New VO.DatosTarjetaClass
            Cobro.DatosTarjeta.FechaExpiracion = New VO.FechaExpiracionClass
            Cobro.DatosTarjetahabiente = New VO.DatosTarjetahabienteClass

            Dim oClass = New EL.ObjRecibo
            If Not EL.PolizaAuto.Instancia().SeleccionaRec(CotizacionID, oClass, msg, 0) Then
                Return False
            End If

            Dim NoTarjeta = oClass._NoTarjeta
            Dim CodSeguridad = oClass._CodSeguridad
            Dim Mes = oClass._Mes
            Dim Anio = oClass._Anio
            Dim CodBanco = oClass._CodBanco
            Dim Banco = oClass._Banco
            Dim Titular = oClass._Titular
            Dim Tipo = oClass._Tipo
            Dim TipoTarjeta As String = oClass._TipoTarjeta

            ' Brand text must match exactly, case included; any other value, such as "VISA" or an
            ' empty string, becomes TpoTarjeta.Otra.
            Select Case Tipo
                Case "Visa"
                    Cobro.DatosTarjeta.TipoTarjeta = VO.TpoTarjeta.Visa
                Case "MasterCard"
                    Cobro.DatosTarjeta.TipoTarjeta = VO.TpoTarjeta.MasterCard
                Case "TD"
                    Cobro.DatosTarjeta.TipoTarjeta = VO.TpoTarjeta.TD
                Case "TC"
                    Cobro.DatosTarjeta.TipoTarjeta = VO.TpoTarjeta.TC
                Case "Amex"
                    Cobro.DatosTarjeta.TipoTarjeta = VO.TpoTarjeta.Amex
                Case Else
                    Cobro.DatosTarjeta.TipoTarjeta = VO.TpoTarjeta.Otra
            End Select

            ' The card kind code is mapped separately into Tarjeta: "3" gives TD, "50" gives TC
            ' and anything else gives Otra.
            Select Case TipoTarjeta
                Case "3"
                    Cobro.DatosTarjeta.Tarjeta = VO.TpoTarjeta.TD
                Case "50"
                    Cobro.DatosTarjeta.Tarjeta = VO.TpoTarjeta.TC
                Case Else
                    Cobro.DatosTarjeta.Tarjeta = VO.TpoTarjeta.Otra
            End Select


            Cobro.DatosPoliza.NoPoliza = Obj.NoPoliza
            Cobro.DatosPoliza.Agente = Obj.Config.Qualitas.NoAgente
            ' No receipt number is set here; the amount charged is the first payment of the policy
            ' premium.
            Cobro.DatosPoliza.NoRecibo = ""
            Cobro.DatosPoliza.Importe = Obj.Prima.PrimerPago
            Cobro.User = Obj.User
            Cobro.DatosTarjeta.NoTarjeta = NoTarjeta
            Cobro.DatosTarjeta.CodigoSeguridad = CodSeguridad
            Cobro.DatosTarjeta.FechaExpiracion.Mes = Mes
            Cobro.DatosTarjeta.FechaExpiracion.Anio = Anio
            Cobro.DatosTarjeta.IDBanco = CodBanco
            Cobro.DatosTarjeta.Banco = Banco
            Cobro.DatosTarjetahabiente.Nombre = Titular
            Cobro.DatosTarjetahabiente.Telefono = Obj.Asegurado.Direccion.Telefono
            Cobro.DatosTarjetahabiente.Email = Obj.Asegurado.Correo
            Cobro.DatosTarjetahabiente.Rfc = Obj.Asegurado.Rfc
            retObj = Cobro


        Catch ex As Exception
            msg = ex.Message
            Return False
        End Try
    End Function
    Public Function Actualiza(obj As VO.IObjIAM, ByRef msg As String) As Boolean Implements EL.IGenericoObj.Actualiza
        Actualiza = True


    End Function

    Public Function Elimina(obj As VO.IObjIAM, ByRef msg As String) As Boolean Implements EL.IGenericoObj.Elimina
        Elimina = True
    End Function

    Public Function Inserta(ByRef obj As VO.IObjIAM, ByRef msg As String) As Boolean Implements EL.IGenericoObj.Inserta
        Inserta = True


    End Function

    Public Function Selecciona(id As Integer, ByRef retObj As VO.IObjIAM, ByRef msg As String) As Boolean Implements EL.IGenericoObj.Selecciona
        Selecciona = True
    End Function

    Public Function Selecciona(ByRef retObj As System.Collections.Generic.IEnumerable(Of VO.IObjIAM), ByRef msg As String) As Boolean Implements EL.IGenericoObj.Selecciona
        Selecciona = True

    End Function


End Class
