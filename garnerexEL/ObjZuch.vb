''' <summary>
''' Builds the request objects for an auto insurer's quote and issuance web services from a
''' VO.PolizaVO, and maps between local plan and payment codes and the service's codes.
''' CotizacionZurich fills a zCotiza quote request and EmisionZurich fills a zEmite issuance
''' request. Both resolve the package ID through Paquete, and coverage rows are built by Cobertura.
''' Global settings in General (CobSA, Config and the coverage amounts) steer which package family
''' and which optional coverages are sent. The string helpers PaqueteN and FPagoN turn service codes
''' back into readable names.
''' </summary>
Public Class ObjZuch
  ''' <summary>
  ''' Turns a package ID from Paquete back into a plan name, grouped by position in each family: the
  ''' Plus/Estandar IDs give "Amplia", the Basico IDs "Limitada" and the PlanR IDs "RespCivil". For
  ''' example, 420 (Basico, non-1 vehicle, CobSA = 10) gives "Limitada". An ID outside the listed
  ''' sets returns an empty string.
  ''' </summary>
  Public Function PaqueteN(PaqueteID As Integer) As [String]
    Dim Paquete As [String] = ""
    Select Case PaqueteID
      Case 215, 218, 416, 419, 541, 544
        Paquete = "Amplia"
        Exit Select
      Case 216, 219, 417, 420, 542, 545
        Paquete = "Limitada"
        Exit Select
      Case 217, 220, 418, 421, 543, 546
        Paquete = "RespCivil"
        Exit Select
      Case 416, 419, 215, 218
        Paquete = "Plus"
        Exit Select
    End Select
    Return Paquete
  End Function

  ''' <summary>
  ''' Reverses FPago by turning the General.*9 payment codes into names. An input matching none of
  ''' them is returned unchanged rather than blanked.
  ''' </summary>
  Public Function FPagoN(FormaPago As [String]) As [String]
    Select Case FormaPago
      Case General.Anual9
        FormaPago = "Anual"
        Exit Select

      Case General.Semestral9
        FormaPago = "Semestral"
        Exit Select

      Case General.Trimestral9
        FormaPago = "Trimestral"
        Exit Select

      Case General.Mensual9
        FormaPago = "Mensual"
        Exit Select

    End Select
    Return FormaPago
  End Function

  ''' <summary>
  ''' Chooses the package ID from three families of six IDs. CobSA = 10 uses 416–421. Otherwise, a
  ''' Config starting with the five-character prefix tested below uses 541–546, and the rest use
  ''' 215–220. Inside each family, vehicle type 1 takes the first three IDs and any other type takes
  ''' the last three. For example, CobSA = 10, tipoVehiculo 2 and Basico give 420. Any plan not
  ''' listed in a branch returns 0.
  ''' </summary>
  Public Function Paquete(Tipo As VO.Enums.TipoPlan, tipoVehiculo As Integer, _App As String) As Integer

    Dim _Paquete As Integer = 0
    If General.CobSA = 10 Then
      If tipoVehiculo = 1 Then
        Select Case Tipo
          Case VO.Enums.TipoPlan.Plus
            _Paquete = 416
            Exit Select
          Case VO.Enums.TipoPlan.Basico
            _Paquete = 417
            Exit Select
          Case VO.Enums.TipoPlan.Estandar
            _Paquete = 416
            Exit Select
          Case VO.Enums.TipoPlan.PlanR
            _Paquete = 418
            Exit Select
        End Select
      Else
        Select Case Tipo
          Case VO.Enums.TipoPlan.Plus
            _Paquete = 419
            Exit Select
          Case VO.Enums.TipoPlan.Basico
            _Paquete = 420
            Exit Select
          Case VO.Enums.TipoPlan.Estandar
            _Paquete = 419
            Exit Select
          Case VO.Enums.TipoPlan.PlanR
            _Paquete = 421
            Exit Select
        End Select
      End If

    Else
      ' This family has no Estandar case, so Estandar yields package 0 here, while the other two
      ' families map it to the same ID as Plus.
      If Left(General.Config, 5) = "GFLEX" Then
        If tipoVehiculo = 1 Then
          Select Case Tipo
            Case VO.Enums.TipoPlan.Plus
              _Paquete = 541
              Exit Select
            Case VO.Enums.TipoPlan.Basico
              _Paquete = 542
              Exit Select
            Case VO.Enums.TipoPlan.PlanR
              _Paquete = 543
              Exit Select
          End Select
        Else
          Select Case Tipo
            Case VO.Enums.TipoPlan.Plus
              _Paquete = 544
              Exit Select
            Case VO.Enums.TipoPlan.Basico
              _Paquete = 545
              Exit Select
            Case VO.Enums.TipoPlan.PlanR
              _Paquete = 546
              Exit Select
          End Select
        End If
        
      Else

        If tipoVehiculo = 1 Then
          Select Case Tipo
            Case VO.Enums.TipoPlan.Plus
              _Paquete = 215
              Exit Select
            Case VO.Enums.TipoPlan.Basico
              _Paquete = 216
              Exit Select
            Case VO.Enums.TipoPlan.Estandar
              _Paquete = 215
              Exit Select
            Case VO.Enums.TipoPlan.PlanR
              _Paquete = 217
              Exit Select
          End Select
        Else
          Select Case Tipo
            Case VO.Enums.TipoPlan.Plus
              _Paquete = 218
              Exit Select
            Case VO.Enums.TipoPlan.Basico
              _Paquete = 219
              Exit Select
            Case VO.Enums.TipoPlan.Estandar
              _Paquete = 218
              Exit Select
            Case VO.Enums.TipoPlan.PlanR
              _Paquete = 220
              Exit Select
          End Select
        End If
      End If
    End If

    Return _Paquete
  End Function

  ''' <summary>
  ''' Returns 12 for every payment form. The quote request sends this value as its vigencia.
  ''' </summary>
  Public Function Pago(Forma As VO.Enums.FormaPago) As Integer
    Dim _Anual As Integer = 12
    Return _Anual
  End Function
  ''' <summary>
  ''' Maps the payment-form enum to the General.*9 codes that the issuance service expects. An
  ''' unmatched enum value gives an empty string.
  ''' </summary>
  Public Function FPago(Forma As VO.Enums.FormaPago) As [String]
    Dim _Pagos As [String] = ""
    Select Case Forma
      Case VO.Enums.FormaPago.Anual
        _Pagos = General.Anual9
        Exit Select
      Case VO.Enums.FormaPago.Semestral
        _Pagos = General.Semestral9
        Exit Select
      Case VO.Enums.FormaPago.Trimestral
        _Pagos = General.Trimestral9
        Exit Select
      Case VO.Enums.FormaPago.Mensual
        _Pagos = General.Mensual9
        Exit Select
    End Select
    Return _Pagos
  End Function

#Region "Cotizador"
  ''' <summary>
  ''' Builds the quote request and returns it as Object, so callers must cast it to
  ''' zCotiza.SOLICITUD_COT_AUTOS_REQ_Type. Credentials, office, agent, discount and surcharge come
  ''' from Obj.Config, and vehicle and insured data come from Obj.
  ''' </summary>
  Public Function CotizacionZurich(Obj As VO.PolizaVO) As Object
    ' The value type defaults to 7, becomes 2 when CobSA = 10, and the next block overrides both.
    Dim TipoValor As Integer = 7
    Dim ValorFact As Decimal = 0
    If General.CobSA = 10 Then TipoValor = 2

    ' Only a known vehicle value with no explicit sum insured switches to value type 3 and sends
    ' that value as monto_asegurado. For example, Valor 250000 with SumaAsegurada 0 gives type 3
    ' and amount 250000. Any other combination sends an amount of 0.
    If Obj.Vehiculo.Valor <> 0 Then
      If Obj.SumaAsegurada = 0 Then
        TipoValor = 3
        ValorFact = Obj.Vehiculo.Valor
      End If
    End If

    Dim _Req As New zCotiza.SOLICITUD_COT_AUTOS_REQ_Type
    _Req.CONDICIONES = New zCotiza.RECOTIZACION_AUTOS_REQ_Type
    _Req.num_req = Obj.Config.Zurich.NoReq
    _Req.usuario = Obj.Config.Zurich.User
    _Req.password = Obj.Config.Zurich.Pass
    _Req.idOficina = CInt(Obj.Config.Zurich.Oficina)
    _Req.programaComercial = CInt(Obj.Config.Zurich.Relacion)
    _Req.tipoVehiculo = CInt(Obj.Vehiculo.Zurich.Tipo)
    _Req.cve_zurich = Obj.Vehiculo.Zurich.Clave
    _Req.modelo = CInt(Obj.Vehiculo.Modelo)
    _Req.id_estado = "0"
    _Req.id_ciudad = "0"
    _Req.id_tipoValor = TipoValor
    _Req.id_tipoUso = 1
    _Req.cve_agente = Obj.Config.Zurich.NoAgente
    _Req.tipo_producto = "0"
    _Req.tipo_carga = "0"
    _Req.tipo_persona = "F"
    _Req.edad = Obj.Asegurado.Edad
    _Req.genero = Obj.Asegurado.Genero
    _Req.estadoCivil = 7
    ' Val keeps only the leading numeric part of each description, and returns 0 if there is none.
    _Req.ocupacion = Val(DescOcupacion(9, Obj.Asegurado.Adicionales.Ocupacion))
    _Req.giro = Val(DescGiro(9, Obj.Asegurado.Adicionales.Giro))
    _Req.nacionalidad = Val(DescNacionalidad(9, Obj.Asegurado.Adicionales.Nacionalidad))
    _Req.id_moneda = "0"
    ' The start date is sent as an eight-digit yyyyMMdd string.
    _Req.fecha_inicio = Format(Obj.FechaInicio, "yyyyMMdd")
    _Req.vigencia = Pago(Obj.FormaPago)
    _Req.monto_asegurado = CDec(ValorFact)
    _Req.codigoPostal = CInt(Obj.Asegurado.Direccion.CodigoPostal)

    _Req.CONDICIONES.num_resquest = "2"
    _Req.CONDICIONES.folio_cotizacion = "0"
    _Req.CONDICIONES.porcentaje_descuento = Obj.Config.Zurich.Descuento
    _Req.CONDICIONES.porcentaje_recargo = Obj.Config.Zurich.Recargo
    _Req.CONDICIONES.prima_objetivo = 0
    ' The package must be computed the same way as in EmisionZurich, so that the issued policy
    ' matches the quoted package.
    _Req.CONDICIONES.id_paquete = Paquete(Obj.TipoPlan, Obj.Vehiculo.Zurich.Tipo, Obj.App)

    ' The upper bound 14 gives fifteen slots, 0 through 14. Every slot is filled, and unused ones
    ' get an all-zero coverage row instead of Nothing.
    Dim CobOp As zCotiza.COBERTURA_REQ_Type() = New zCotiza.COBERTURA_REQ_Type(14) {}

    ' Coverage amounts and deductibles come from General.Cob* settings. The first two rows pass a
    ' deductible, and the others pass an insured amount.
    CobOp(0) = Cobertura(341, 0, General.CobDM, 1)
    CobOp(1) = Cobertura(331, 0, General.CobRT, 1)
    CobOp(2) = Cobertura(312, General.CobRC, 0, 1)
    CobOp(3) = Cobertura(352, General.CobGM, 0, 1)
    CobOp(4) = Cobertura(681, 1, 0, 1)
    CobOp(5) = Cobertura(326, 1, 0, 1)
    CobOp(6) = Cobertura(0, 0, 0, 0)
    CobOp(7) = Cobertura(826, 1, 0, 1)
    ' Slots 8 to 13 carry real coverages only when Config starts with the four-character prefix
    ' tested here. Slot 9 also needs a nonzero CobRExt, and slots 10 to 13 also need the Estandar
    ' plan.
    If Left(General.Config, 4) = "ANCA" Then
      CobOp(8) = Cobertura(319, General.CobRC, 0, 1)
      If Not General.CobRExt = 0 Then
        CobOp(9) = Cobertura(897, 1, 0, 1)
      Else
        CobOp(9) = Cobertura(0, 0, 0, 0)
      End If
      If Obj.TipoPlan = VO.Enums.TipoPlan.Estandar Then
        CobOp(10) = Cobertura(885, 1, 0, 1)
        CobOp(11) = Cobertura(342, 1, 0, 1)
        CobOp(12) = Cobertura(886, General.CobMC, 0, 1)
        CobOp(13) = Cobertura(827, 25000, 0, 1)
      Else
        CobOp(10) = Cobertura(0, 0, 0, 0)
        CobOp(11) = Cobertura(0, 0, 0, 0)
        CobOp(12) = Cobertura(0, 0, 0, 0)
        CobOp(13) = Cobertura(0, 0, 0, 0)
      End If
    Else
      CobOp(8) = Cobertura(0, 0, 0, 0)
      CobOp(9) = Cobertura(0, 0, 0, 0)
      CobOp(10) = Cobertura(0, 0, 0, 0)
      CobOp(11) = Cobertura(0, 0, 0, 0)
      CobOp(12) = Cobertura(0, 0, 0, 0)
      CobOp(13) = Cobertura(0, 0, 0, 0)
    End If

    CobOp(14) = Cobertura(0, 0, 0, 0)
    _Req.CONDICIONES.COBERTURA_OPCIONAL = CobOp

    Return _Req
  End Function

  ''' <summary>
  ''' Packs one coverage row: sa goes to monto_asegurado, ded to porcentaje_deducible and tpo to
  ''' id_seleccion. Cobertura(0, 0, 0, 0) is the filler row used for empty slots.
  ''' </summary>
  Public Function Cobertura(id As Integer, sa As Integer, ded As Integer, tpo As Integer) As zCotiza.COBERTURA_REQ_Type
    Dim _Cob As New zCotiza.COBERTURA_REQ_Type
    _Cob.id_cobertura = id
    _Cob.monto_asegurado = sa
    _Cob.porcentaje_deducible = ded
    _Cob.id_seleccion = tpo
    Return _Cob
  End Function
#End Region

  ''' <summary>
  ''' Builds the issuance request for an existing quote, referenced by Obj.NoCotizacion, and returns
  ''' it as Object for the caller to cast to zEmite.WSEmisionPolizaAutosReq_type.
  ''' </summary>
  Public Function EmisionZurich(Obj As VO.PolizaVO) As Object
    Dim Rfc As String = Obj.Asegurado.Rfc
    Dim Nombres As String = Obj.Asegurado.Nombres
    ' For persona type "M", the business name replaces the given names. A 12-character RFC gets a
    ' space after its third character, so "ABC123456XYZ" becomes "ABC 123456XYZ". RFCs of other
    ' lengths are sent as they are.
    If Obj.Asegurado.TpoPersona = "M" Then
      If Len(Rfc) = 12 Then
        Rfc = Left(Rfc, 3) & " " & Right(Rfc, 9)
      End If
      Nombres = Obj.Asegurado.RazonSoc
    End If


    Dim _Req As New zEmite.WSEmisionPolizaAutosReq_type
    _Req.DatosGenerales_TYPE = New zEmite.DatosGenerales_TYPE
    _Req.WSPaqueteSeleccionadoAutos_Req = New zEmite.PAQUETE_AUTOS_SELECCIONADO_REQ_Type

    _Req.usuario = Obj.Config.Zurich.User
    _Req.password = Obj.Config.Zurich.Pass
    _Req.idOficina = CInt(Obj.Config.Zurich.Oficina)
    _Req.DatosGenerales_TYPE.folio_cotizacion = Obj.NoCotizacion
    _Req.DatosGenerales_TYPE.id_forma_pago = FPago(Obj.FormaPago)

    _Req.DatosGenerales_TYPE.placa = Obj.Vehiculo.Placas
    _Req.DatosGenerales_TYPE.num_serie = Obj.Vehiculo.Serie
    _Req.DatosGenerales_TYPE.num_motor = Obj.Vehiculo.Motor
    _Req.DatosGenerales_TYPE.num_repuve = ""
    _Req.DatosGenerales_TYPE.descripcion_vehiculo = Obj.Vehiculo.Descripcion

    _Req.DatosGenerales_TYPE.apellidoPaterno = Obj.Asegurado.ApellidoPat
    _Req.DatosGenerales_TYPE.apellidoMaterno = Obj.Asegurado.ApellidoMat
    _Req.DatosGenerales_TYPE.nombre_s = Nombres
    _Req.DatosGenerales_TYPE.tipoPersona = Obj.Asegurado.TpoPersona
    _Req.DatosGenerales_TYPE.rfc = Rfc
    _Req.DatosGenerales_TYPE.correo_electronico = Obj.Asegurado.Correo

    _Req.DatosGenerales_TYPE.calle = Obj.Asegurado.Direccion.Calle
    _Req.DatosGenerales_TYPE.num_ext = Obj.Asegurado.Direccion.NoExt
    _Req.DatosGenerales_TYPE.num_int = Obj.Asegurado.Direccion.NoInt
    _Req.DatosGenerales_TYPE.codigo_postal = CInt(Obj.Asegurado.Direccion.CodigoPostal)
    _Req.DatosGenerales_TYPE.numero_asentamiento = Obj.Asegurado.Direccion.CveColonia
    _Req.DatosGenerales_TYPE.telefono = Obj.Asegurado.Direccion.Telefono

    _Req.DatosGenerales_TYPE.nombre_beneficiario = ""
    _Req.DatosGenerales_TYPE.rfc_beneficiario = ""
    _Req.DatosGenerales_TYPE.nombre_conductor = Obj.Asegurado.RazonSoc
    ' The driver RFC uses the unmodified Obj.Asegurado.Rfc, not the spaced form sent above.
    _Req.DatosGenerales_TYPE.rfc_conductor = Obj.Asegurado.Rfc

    ' Defaults of "0" let the CInt calls below produce 0 when no card data is loaded.
    Dim _Plan As Integer = 0
    Dim _TipoCuenta As String = "0"
    Dim _Tarjeta As String = "0"
    Dim _Anio As String = "0"
    Dim _Mes As String = "0"
    Dim _Banco As String = "0"
    Dim _NBanco As String = ""
    Dim _Titular As String = "0"
    Dim _CtrlSeguridad As String = ""
    ' Card data is looked up only when the payment mode is not Direccion. SeleccionaRec fills _Rec
    ' for this policy code, and a nonzero Count means a record was found, which sets domiciliation
    ' to 1.
    If Not Obj.ModoPago = VO.Enums.ModoPago.Direccion Then
      Dim _Rec As New ObjRecibo
      PolizaAuto.Instancia.SeleccionaRec(Obj.Code, _Rec, "", 0)
      If _Rec.Count <> 0 Then
        _Plan = 1
        _TipoCuenta = _Rec._TipoTarjeta
        _Tarjeta = _Rec._NoTarjeta
        _Anio = _Rec._Anio
        _Mes = _Rec._Mes
        _Banco = _Rec._CodBanco
        _NBanco = _Rec._Banco
        _Titular = _Rec._Titular
        _CtrlSeguridad = _Rec._CodSeguridad
      End If
    End If
    
    _Req.DatosGenerales_TYPE.id_domiciliacion = _Plan
    _Req.DatosGenerales_TYPE.numero_tarjeta = _Tarjeta
    ' CInt throws if the stored year, month, bank or account type is not numeric.
    _Req.DatosGenerales_TYPE.anio_vencimiento = CInt(_Anio)
    _Req.DatosGenerales_TYPE.mes_vencimiento = CInt(_Mes)
    _Req.DatosGenerales_TYPE.banco_emisor = CInt(_Banco)
    _Req.DatosGenerales_TYPE.tipoCuenta = CInt(_TipoCuenta)
    _Req.DatosGenerales_TYPE.nombre_cuentaHabiente = _Titular
    _Req.DatosGenerales_TYPE.idTipoIden = "0"
    _Req.DatosGenerales_TYPE.numeroIdentificacion = Obj.Asegurado.Adicionales.NoIdentificacion

    _Req.WSPaqueteSeleccionadoAutos_Req.id_emite_guarda = "0"
    ' Uses the same Paquete call as the quote, so both requests name the same package ID.
    _Req.WSPaqueteSeleccionadoAutos_Req.id_paquete = Paquete(Obj.TipoPlan, Obj.Vehiculo.Zurich.Tipo, Obj.App)

    Dim bi As Integer = 886
    ' Compares only the first four characters of Config. A match switches the insured-goods
    ' coverage ID from 886 to 823.
    If Left(General.Config, 4) = Left("GFLEX", 4) Then bi = 823

    ' The request carries exactly one insured-goods entry, holding one item with a fixed
    ' description under coverage bi.
    Dim b As zEmite.BIENES_ASEGS_X_COB_Type() = New zEmite.BIENES_ASEGS_X_COB_Type(0) {}
    Dim bx As zEmite.BIENES_ASEGS_X_COB_Type = New zEmite.BIENES_ASEGS_X_COB_Type
    Dim bb As zEmite.ITEM_ASEG_Type() = New zEmite.ITEM_ASEG_Type(0) {}
    Dim bt As zEmite.ITEM_ASEG_Type = New zEmite.ITEM_ASEG_Type

    bt.desc_itemAseg = "Accidentes al Conductor"
    bb(0) = bt
    bx.id_cobertura = bi
    bx.ITEM_ASEG = bb

    b(0) = bx
    _Req.WSPaqueteSeleccionadoAutos_Req.BIENES_ASEGS_X_COB = b

    Return _Req
  End Function

End Class
