' Builds the request objects for an insurer's car quoting and policy issuing web services from a
' PolizaVO, and converts between plan types, package IDs and payment-form codes in both
' directions. CotizacionZurich fills the quote request; EmisionZurich fills the issuance request,
' calling FPago for the payment code and Paquete for the package ID. PaqueteN and FPagoN turn
' those values back into readable names. Paquete and CotizacionZurich both branch on the shared
' CobSA value, so a quote and the issuance built from the same state use matching package ranges.
Imports System.Web

Public Class ObjZuchV2
    ''' <summary>
    ''' Reverse lookup of Paquete. Car and motorcycle IDs share the same names, so 215 and 218 both
    ''' give "Amplia". Any unknown ID returns an empty string. Integral shares Amplia's ID in
    ''' Paquete, so it comes back as "Amplia".
    ''' </summary>
    Public Function PaqueteN(ByVal PaqueteID As Integer) As String
        Dim xRet As String = ""

        Select Case PaqueteID
            Case 215 : xRet = "Amplia"
            Case 216 : xRet = "Limitada"
            Case 217 : xRet = "RespCivil"
            Case 218 : xRet = "Amplia"
            Case 219 : xRet = "Limitada"
            Case 220 : xRet = "RespCivil"

            Case 416 : xRet = "Amplia"
            Case 417 : xRet = "Limitada"
            Case 418 : xRet = "RespCivil"
            Case 419 : xRet = "Amplia"
            Case 420 : xRet = "Limitada"
            Case 421 : xRet = "RespCivil"
        End Select

        Return xRet
    End Function

    ''' <summary>
    ''' Inverse of FPago. A code that matches none of the four constants is returned unchanged
    ''' instead of blanked.
    ''' </summary>
    Public Function FPagoN(ByVal FormaPago As String) As String
        Select Case FormaPago
            Case Anual9 : FormaPago = "Anual"
            Case Semestral9 : FormaPago = "Semestral"
            Case Trimestral9 : FormaPago = "Trimestral"
            Case Mensual9 : FormaPago = "Mensual"
        End Select

        Return FormaPago
    End Function

    ''' <summary>
    ''' Picks one of two ID blocks: 416-421 when CobSA equals 10, otherwise 215-220. tipoVehiculo 1
    ''' takes the first three IDs of the block, and any other value takes the motorcycle three. For
    ''' example, RC with tipoVehiculo 2 and CobSA not 10 gives 220. A plan not listed leaves the
    ''' result at 0.
    ''' </summary>
    Public Function Paquete(ByVal Tipo As garnerex.VO.Enums.TipoPlan, ByVal tipoVehiculo As Integer, ByVal _App As String) As Integer
        Paquete = 0

        If CobSA = 10 Then
            If tipoVehiculo = 1 Then
                Select Case Tipo
                    Case VO.Enums.TipoPlan.Amplia : Paquete = 416
                    Case VO.Enums.TipoPlan.Limitada : Paquete = 417
                    Case VO.Enums.TipoPlan.Integral : Paquete = 416
                    Case VO.Enums.TipoPlan.RC : Paquete = 418
                End Select
            Else 'Motocicleta
                Select Case Tipo
                    Case VO.Enums.TipoPlan.Amplia : Paquete = 419
                    Case VO.Enums.TipoPlan.Limitada : Paquete = 420
                    Case VO.Enums.TipoPlan.Integral : Paquete = 419
                    Case VO.Enums.TipoPlan.RC : Paquete = 421
                End Select
            End If
        Else
            If tipoVehiculo = 1 Then
                Select Case Tipo
                    Case VO.Enums.TipoPlan.Amplia : Paquete = 215
                    Case VO.Enums.TipoPlan.Limitada : Paquete = 216
                    Case VO.Enums.TipoPlan.Integral : Paquete = 215
                    Case VO.Enums.TipoPlan.RC : Paquete = 217
                End Select
            Else 'Motocicleta
                Select Case Tipo
                    Case VO.Enums.TipoPlan.Amplia : Paquete = 218
                    Case VO.Enums.TipoPlan.Limitada : Paquete = 219
                    Case VO.Enums.TipoPlan.Integral : Paquete = 218
                    Case VO.Enums.TipoPlan.RC : Paquete = 220
                End Select
            End If
        End If

    End Function

    ''' <summary>
    ''' Returns 12 for every Forma. The quote request uses this as its months of coverage, so it
    ''' does not follow the payment form.
    ''' </summary>
    Public Function Pago(ByVal Forma As garnerex.VO.Enums.FormaPago) As Integer
        Pago = 12
    End Function

    ''' <summary>
    ''' Maps the payment enum to the code constants that FPagoN reverses. Any other enum value
    ''' yields an empty string.
    ''' </summary>
    Public Function FPago(ByVal Forma As garnerex.VO.Enums.FormaPago) As String
        FPago = ""

        Select Case Forma
            Case VO.Enums.FormaPago.Anual : FPago = Anual9
            Case VO.Enums.FormaPago.Semestral : FPago = Semestral9
            Case VO.Enums.FormaPago.Trimestral : FPago = Trimestral9
            Case VO.Enums.FormaPago.Mensual : FPago = Mensual9
        End Select
    End Function

    ''' <summary>
    ''' Fills the quote request from the policy, its configuration, the vehicle and the insured.
    ''' Most catalogue IDs are sent as fixed "0" or numeric literals.
    ''' </summary>
    Public Function CotizacionZurich(ByVal Obj As VO.PolizaVO) As zCotiza2.SOLICITUD_COT_AUTOS_REQ_Type
        ' Value type starts at 7, becomes 2 when CobSA is 10, and becomes 3 for a fixed insured
        ' sum. The last rule wins: CobSA 10 with a fixed sum and a vehicle value of 250000 sends 3
        ' with amount 250000.
        Dim TipoValor As Integer = 7
        Dim xMonto As Decimal = 0.0

        If CobSA = 10 Then
            TipoValor = 2
        End If

        ' A zero vehicle value skips the fixed-sum branch even when Valor_Fijo is chosen, so the
        ' amount stays 0.
        If Obj.Vehiculo.Valor <> 0 Then
            If Obj.SumaAsegurada = VO.Enums.SumaAsegurada.Valor_Fijo Then
                TipoValor = 3
                xMonto = Obj.Vehiculo.Valor
            End If
        End If
        Dim _TipoPersona As String = Obj.Asegurado.TpoPersona
        ' A blank person type is sent as "F".
        If _TipoPersona = "" Then _TipoPersona = "F"

        Dim Ret As New zCotiza2.SOLICITUD_COT_AUTOS_REQ_Type
        With Ret
            .num_req = Obj.Config.Zurich.NoReq
            .usuario = Obj.Config.Zurich.User
            .idOficina = Obj.Config.Zurich.Oficina
            .programaComercial = Obj.Config.Zurich.Relacion
            .tipoVehiculo = Obj.Vehiculo.Zurich.Tipo
            .cve_zurich = Obj.Vehiculo.Zurich.Clave
            .modelo = Obj.Vehiculo.Modelo
            .id_estado = "0"
            .id_ciudad = "0"

            .id_tipoValor = TipoValor       'suma asegurada
            .id_tipoUso = 1
            .cve_agente = Obj.Config.Zurich.NoAgente
            .tipo_producto = "0"
            .tipo_carga = "0"
            .tipo_persona = _TipoPersona
            .edad = Obj.Asegurado.Edad
            .genero = Obj.Asegurado.Genero
            .estadoCivil = 7
            ' These three text fields are resolved through the description helpers, passing the
            ' GNP insurer value as the lookup key.
            .ocupacion = DescOcupacion(VO.Enums.Aseguradora.GNP, Obj.Asegurado.Adicionales.Ocupacion)
            .giro = DescGiro(VO.Enums.Aseguradora.GNP, Obj.Asegurado.Adicionales.Giro)
            .nacionalidad = DescNacionalidad(VO.Enums.Aseguradora.GNP, Obj.Asegurado.Adicionales.Nacionalidad)
            .id_moneda = "0"
            ' Start and end dates go out as eight-digit year-month-day strings.
            .fecha_inicio = Format(Obj.FechaInicio, "yyyyMMdd")
            .fecha_fin = Format(Obj.FechaTermino, "yyyyMMdd")
            .monto_asegurado = xMonto
            .codigoPostal = Obj.Asegurado.Direccion.CodigoPostal
            .situacionVehiculo = "0"
            .mesesVigencia = Pago(Obj.FormaPago)
            .tipoMovimiento = 1
            .polizaAnterior = 0
        End With
        Return Ret
    End Function

    ''' <summary>
    ''' Fills the issuance request. Both nested objects are created first because the With blocks
    ''' below write into them directly.
    ''' </summary>
    Public Function EmisionZurich(ByVal Obj As VO.PolizaVO)
        Dim Emision As New zEmite.WSEmisionPolizaAutosReq_type
        Emision.DatosGenerales_TYPE = New zEmite.DatosGenerales_TYPE
        Emision.WSPaqueteSeleccionadoAutos_Req = New zEmite.PAQUETE_AUTOS_SELECCIONADO_REQ_Type

        With Emision
            .usuario = Obj.Config.Zurich.User
            .password = Obj.Config.Zurich.Pass
            .idOficina = Obj.Config.Zurich.Oficina

            With .DatosGenerales_TYPE
                ' The quote folio links this issuance to a quote obtained earlier with
                ' CotizacionZurich.
                .folio_cotizacion = Obj.NoCotizacion
                .id_forma_pago = FPago(Obj.FormaPago)
                .placa = Obj.Vehiculo.Placas        'se usa placas
                .num_serie = Obj.Vehiculo.Serie
                .num_motor = Obj.Vehiculo.Motor
                .num_repuve = ""
                .descripcion_vehiculo = Obj.Vehiculo.Descripcion
                .apellidoPaterno = Obj.Asegurado.ApellidoPat
                .apellidoMaterno = Obj.Asegurado.ApellidoMat
                .nombre_s = Obj.Asegurado.Nombres
                .tipoPersona = Obj.Asegurado.TpoPersona
                .rfc = Obj.Asegurado.Rfc
                .correo_electronico = Obj.Asegurado.Correo
                .calle = Obj.Asegurado.Direccion.Calle
                .num_ext = Obj.Asegurado.Direccion.NoExt
                .num_int = Obj.Asegurado.Direccion.NoInt
                .codigo_postal = Obj.Asegurado.Direccion.CodigoPostal
                .numero_asentamiento = "1"
                .telefono = Obj.Asegurado.Direccion.Telefono

                .nombre_beneficiario = ""   'se deja vacio
                .rfc_beneficiario = ""      'se deja vacio

                ' The driver fields reuse the insured's business name and the same RFC as the
                ' insured.
                .nombre_conductor = Obj.Asegurado.RazonSoc
                .rfc_conductor = Obj.Asegurado.Rfc

                'Datos de banco-tarjeta
                Dim _id_domiciliacion As Integer = 0
                ' Card fields default to "0" (or empty) and are sent like that when no card data
                ' is found.
                Dim _tipoCuenta As String = "0"
                Dim _numero_tarjeta As String = "0"
                Dim _anio_vencimiento As String = "0"
                Dim _mes_vencimiento As String = "0"
                Dim _banco_emisor As String = "0"
                Dim _banco As String = ""
                Dim _nombre_cuentaHabiente As String = "0"
                Dim _codSeguridad As String = ""

                ' Card data is read only for payment modes other than SinTarjeta. SeleccionaRec
                ' fills oRecibo for the policy code. If it returns no rows, the defaults above
                ' stay and domiciliation stays 0.
                If Obj.ModoPago <> VO.Enums.ModoPago.SinTarjeta Then
                    Dim oRecibo As New ObjRecibo 'iPolizaObj
                    Dim Poliza As garnerex.EL.PolizaAuto = PolizaAuto.Instancia
                    Poliza.SeleccionaRec(Obj.Code, oRecibo, "", 0)
                    If oRecibo.Count <> 0 Then
                        ' Domiciliation flag 1 and account type "1" are set only when a receipt
                        ' with card data was found.
                        _id_domiciliacion = 1
                        _tipoCuenta = "1"
                        _numero_tarjeta = oRecibo._NoTarjeta
                        _anio_vencimiento = oRecibo._Anio
                        _mes_vencimiento = oRecibo._Mes
                        _banco_emisor = oRecibo._CodBanco
                        _banco = oRecibo._Banco
                        _nombre_cuentaHabiente = oRecibo._Titular
                        _codSeguridad = oRecibo._CodSeguridad
                    End If

                End If

                .id_domiciliacion = _id_domiciliacion
                .numero_tarjeta = _numero_tarjeta
                .anio_vencimiento = _anio_vencimiento
                .mes_vencimiento = _mes_vencimiento
                .banco_emisor = _banco_emisor
                .tipoCuenta = _tipoCuenta
                .nombre_cuentaHabiente = _nombre_cuentaHabiente
                .idTipoIden = "0"
                .numeroIdentificacion = Obj.Asegurado.Adicionales.NoIdentificacion

            End With

            With .WSPaqueteSeleccionadoAutos_Req

                'Valores que se iran cambiando dependiendo de las coberturas expecificas de los diferentes paquetes model
                .id_emite_guarda = "0"
                ' The vehicle type comes from the vehicle's own type field, so 1 selects the car
                ' IDs and anything else selects the motorcycle IDs.
                .id_paquete = Paquete(Obj.TipoPlan, Obj.Vehiculo.Zurich.Tipo, Obj.App)

                ' In VB the array bound is the upper index, so BIENES holds two entries (0 and 1)
                ' and ITEM_ASEG1 holds five (0 to 4).
                Dim BIENES(1) As zEmite.BIENES_ASEGS_X_COB_Type
                Dim BIEN1 As New zEmite.BIENES_ASEGS_X_COB_Type

                Dim k As Integer = 0
                Dim ITEM_ASEG1(4) As zEmite.ITEM_ASEG_Type

                ' The first item carries the insured's RFC and the next four are empty. The fifth
                ' slot is filled without advancing k, which ends at 4.
                ITEM_ASEG1(k) = New zEmite.ITEM_ASEG_Type
                ITEM_ASEG1(k).desc_itemAseg = Obj.Asegurado.Rfc
                k += 1

                ITEM_ASEG1(k) = New zEmite.ITEM_ASEG_Type
                ITEM_ASEG1(k).desc_itemAseg = ""
                k += 1

                ITEM_ASEG1(k) = New zEmite.ITEM_ASEG_Type
                ITEM_ASEG1(k).desc_itemAseg = ""
                k += 1

                ITEM_ASEG1(k) = New zEmite.ITEM_ASEG_Type
                ITEM_ASEG1(k).desc_itemAseg = ""
                k += 1

                ITEM_ASEG1(k) = New zEmite.ITEM_ASEG_Type
                ITEM_ASEG1(k).desc_itemAseg = ""
                ' All five items are attached to coverage 886 as the first entry.
                BIEN1.id_cobertura = 886
                BIEN1.ITEM_ASEG = ITEM_ASEG1

                BIENES(0) = BIEN1

                ' The second entry uses coverage 0 with a single empty item, which fills the
                ' remaining slot of BIENES.
                Dim BIEN2 As New zEmite.BIENES_ASEGS_X_COB_Type
                Dim ITEM_ASEG2(0) As zEmite.ITEM_ASEG_Type
                ITEM_ASEG2(0) = New zEmite.ITEM_ASEG_Type
                ITEM_ASEG2(0).desc_itemAseg = ""

                BIEN2.id_cobertura = 0
                BIEN2.ITEM_ASEG = ITEM_ASEG2

                BIENES(1) = BIEN2

                .BIENES_ASEGS_X_COB = BIENES

            End With
        End With

        ' Returns the filled request. It is not sent here.
        Return Emision
    End Function
End Class
