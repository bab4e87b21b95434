' Builds XML documents for a vehicle policy: a quotation movement built from a PolizaVO, and an
' online card payment transaction built from a CobroVO plus the policy's configuration. The
' quotation method calls the insured, vehicle, general and premium builders in that order and
' appends each returned element, so the child order in the output follows those Add calls.
' Optional data goes through the ConAdiDA, ConAdiDV and ConAdiDG helpers, which return Nothing for
' empty values so the element is left out. Other helpers convert plan and payment enums to codes,
' compute a check digit from the vehicle key, and read dates out of an RFC string.
Imports garnerex.VO
Public Class ObjQtasRC


#Region "Cotizacion"

    ''' <summary>
    ''' Wraps one Movimiento in a Movimientos root. TipoMovimiento is the numeric value of
    ''' TipoDocumento, and DatosAsegurado uses the same TipoDocumento to decide whether the extra
    ''' consideration rules are emitted. Attributes such as NoCotizacion and NoEndoso are still
    ''' written, as empty attributes. NoNegocio is read from Obj.Config, so Config must be populated
    ''' before the call.
    ''' </summary>
    Public Function CotizacionQualitas(Obj As VO.PolizaVO) As XElement

        ' The embedded empty string only adds empty text; the real content is the Movimiento
        ' appended at the end.
        Dim LsMovs As XElement = _
            <Movimientos><%= "" %></Movimientos>
        Dim LsMov As XElement = _
            <Movimiento TipoMovimiento=<%= CInt(Obj.TipoDocumento) %> NoPoliza=<%= Obj.NoPoliza %> NoCotizacion="" NoEndoso="" TipoEndoso="" NoOTra="" NoNegocio=<%= Obj.Config.QualitasRC.NoNegocio %>>
            </Movimiento>
        Dim Asegurado As XElement = DatosAsegurado(Obj)
        Dim Vehiculo As XElement = DatosVehiculo(Obj)
        Dim Generales As XElement = DatosGenerales(Obj)
        Dim Importes As XElement = Primas(Obj)
        ' Written as an empty element, so the document always has an error slot after the
        ' premiums.
        Dim CodigoError As XElement = _
            <CodigoError>
            </CodigoError>

        ' The argument order here sets the child order in the output: insured, vehicle, general
        ' data, premiums, error code.
        LsMov.Add(Asegurado, Vehiculo, Generales, Importes, CodigoError)
        LsMovs.Add(LsMov)
        Return LsMovs

    End Function

    ''' <summary>
    ''' Builds the insured block. Fixed address fields come first. Only when TipoDocumento is 3 does
    ''' it add a long list of numbered consideration rules, whose content depends on whether
    ''' TpoPersona is "F" or "M". Any other TpoPersona value gets only the rules outside the Select
    ''' blocks. Each rule goes through ConAdiDA, so rules with empty values are dropped rather than
    ''' written empty.
    ''' </summary>
    Public Function DatosAsegurado(Obj As PolizaVO) As XElement
        Dim NodoAsegurado As XElement = _
           <DatosAsegurado NoAsegurado="">
           </DatosAsegurado>
        Dim Nombre As XElement = _
            <Nombre></Nombre>
        ' Only the business name fills Nombre; given names and surnames are sent solely as rules 4
        ' to 6 further down, and only for TipoDocumento 3. An empty or Nothing value leaves the
        ' element present but empty instead of leaving it out.
        If Obj.Asegurado.RazonSoc <> "" Then Nombre.Value = Obj.Asegurado.RazonSoc
        Dim Direccion As XElement = _
            <Direccion></Direccion>
        If Obj.Asegurado.Direccion.Calle <> "" Then Direccion.Value = Obj.Asegurado.Direccion.Calle
        Dim Colonia As XElement = _
             <Colonia></Colonia>
        If Obj.Asegurado.Direccion.Colonia <> "" Then Colonia.Value = Obj.Asegurado.Direccion.Colonia
        Dim Poblacion As XElement = _
             <Poblacion></Poblacion>
        If Obj.Asegurado.Direccion.Municipio <> "" Then Poblacion.Value = Obj.Asegurado.Direccion.Municipio
        Dim Estado As XElement = _
             <Estado></Estado>
        If Obj.Asegurado.Direccion.CodEstado <> "" Then Estado.Value = Obj.Asegurado.Direccion.CodEstado
        Dim CodigoPostal As XElement = _
             <CodigoPostal></CodigoPostal>
        If Obj.Asegurado.Direccion.CodigoPostal <> "" Then CodigoPostal.Value = Obj.Asegurado.Direccion.CodigoPostal
        ' NoEmpleado and Agrupador are always written empty.
        Dim NoEmpleado As XElement = _
             <NoEmpleado></NoEmpleado>
        Dim Agrupador As XElement = _
             <Agrupador></Agrupador>
        NodoAsegurado.Add(Nombre, Direccion, Colonia, Poblacion, Estado, CodigoPostal, NoEmpleado, Agrupador)

        ' Every rule below uses consideration number "40"; only TipoRegla changes. Integer values
        ' such as 1 and 2 are converted to text by the String parameter of ConAdiDA.
        If Obj.TipoDocumento = 3 Then
            NodoAsegurado.Add(ConAdiDA("40", 1, Obj.Asegurado.Direccion.NoExt), ConAdiDA("40", 2, Obj.Asegurado.Direccion.NoInt))
            Select Case Obj.Asegurado.TpoPersona
                Case "F"
                    NodoAsegurado.Add(ConAdiDA("40", 3, Obj.Asegurado.Direccion.Pais), ConAdiDA("40", 4, Obj.Asegurado.Nombres), ConAdiDA("40", 5, Obj.Asegurado.ApellidoPat), ConAdiDA("40", 6, Obj.Asegurado.ApellidoMat))
                Case "M"
                    NodoAsegurado.Add(ConAdiDA("40", 4, Obj.Contratante.RazonSoc))
            End Select
            NodoAsegurado.Add(ConAdiDA("40", 7, Obj.Asegurado.Direccion.CodMunicipio), ConAdiDA("40", 8, Obj.Asegurado.Direccion.CodColonia))

            Select Case Obj.Asegurado.TpoPersona
                Case "F"
                    NodoAsegurado.Add(ConAdiDA("40", 19, 1))
                    ' Dates inside rules use day/month/year with slashes, unlike the
                    ' year-month-day format in DatosGenerales.
                    NodoAsegurado.Add(ConAdiDA("40", 20, Format(Obj.Asegurado.FechaNacimiento, "dd/MM/yyyy")))
                    ' Catalogue codes for nationality, occupation, business line, profession and
                    ' entity are passed to the Funciones helpers, keyed by the insurer enum, and
                    ' the returned descriptions are what get sent.
                    NodoAsegurado.Add(ConAdiDA("40", 21, Funciones.DescNacionalidad(VO.Enums.Aseguradora.Qualitas, Obj.Asegurado.Adicionales.Nacionalidad)))
                    NodoAsegurado.Add(ConAdiDA("40", 22, Obj.Asegurado.Direccion.Pais))
                    NodoAsegurado.Add(ConAdiDA("40", 23, Funciones.DescOcupacion(VO.Enums.Aseguradora.Qualitas, Obj.Asegurado.Adicionales.Ocupacion)))
                Case "M"
                    NodoAsegurado.Add(ConAdiDA("40", 19, 2))
            End Select
            NodoAsegurado.Add(ConAdiDA("40", 24, Funciones.DescGiro(VO.Enums.Aseguradora.Qualitas, Obj.Asegurado.Adicionales.Giro)))
            If Obj.Asegurado.TpoPersona = "F" Then
                NodoAsegurado.Add(ConAdiDA("40", 25, Funciones.DescProfesion(VO.Enums.Aseguradora.Qualitas, Obj.Asegurado.Adicionales.Profesion)), ConAdiDA("40", 26, Obj.Asegurado.Correo), ConAdiDA("40", 27, Obj.Asegurado.Curp))
            End If
            NodoAsegurado.Add(ConAdiDA("40", 28, Obj.Asegurado.Rfc))
            Select Case Obj.Asegurado.TpoPersona
                Case "F"
                    NodoAsegurado.Add(ConAdiDA("40", 30, Obj.Asegurado.Direccion.Telefono), ConAdiDA("40", 56, Obj.Asegurado.Genero))
                Case "M"
                    NodoAsegurado.Add(ConAdiDA("40", 29, Obj.Asegurado.Adicionales.Actividad))
                    NodoAsegurado.Add(ConAdiDA("40", 31, Obj.Asegurado.Correo))
                    NodoAsegurado.Add(ConAdiDA("40", 32, Format(Obj.Asegurado.Adicionales.FechaConstitucion, "dd/MM/yyyy")))
                    NodoAsegurado.Add(ConAdiDA("40", 34, Obj.Asegurado.Adicionales.ApodLegal))
                    NodoAsegurado.Add(ConAdiDA("40", 35, Obj.Asegurado.Adicionales.Nacionalidad))
                    NodoAsegurado.Add(ConAdiDA("40", 57, Obj.Asegurado.Adicionales.Gobierno))
                    NodoAsegurado.Add(ConAdiDA("40", 62, Obj.Asegurado.Adicionales.TpoIdentificacion))
                    NodoAsegurado.Add(ConAdiDA("40", 63, Obj.Asegurado.Adicionales.NoIdentificacion))
                    NodoAsegurado.Add(ConAdiDA("40", 66, Funciones.DescEntidad(VO.Enums.Aseguradora.Qualitas, Obj.Asegurado.Adicionales.Entidad)))
                    NodoAsegurado.Add(ConAdiDA("40", 67, Obj.Asegurado.Direccion.Pais))
                    NodoAsegurado.Add(ConAdiDA("40", 69, Obj.Asegurado.Adicionales.ApodLegal))
            End Select
            ' Rules 57, 62 and 63 appear both in the "M" branch above and in the "F" branch here,
            ' so each of the two person types gets them exactly once.
            Select Case Obj.Asegurado.TpoPersona
                Case "F"
                    NodoAsegurado.Add(ConAdiDA("40", 57, Obj.Asegurado.Adicionales.Gobierno), ConAdiDA("40", 58, Obj.Asegurado.Adicionales.Cargo), ConAdiDA("40", 62, Obj.Asegurado.Adicionales.TpoIdentificacion), ConAdiDA("40", 63, Obj.Asegurado.Adicionales.NoIdentificacion), ConAdiDA("40", 64, Funciones.DescEntidad(VO.Enums.Aseguradora.Qualitas, Obj.Asegurado.Adicionales.Entidad)))
            End Select
            NodoAsegurado.Add(ConAdiDA("40", 70, Obj.Asegurado.Direccion.Telefono))
            If Obj.Asegurado.TpoPersona = "M" Then
                NodoAsegurado.Add(ConAdiDA("40", 72, Obj.Asegurado.Adicionales.FolioMercantil))
            End If

            ' Rules 11 to 18 take the contracting party's address and are added whatever its
            ' TpoPersona; each empty part is skipped on its own.
            NodoAsegurado.Add(ConAdiDA("40", 11, Obj.Contratante.Direccion.CodigoPostal), ConAdiDA("40", 12, Obj.Contratante.Direccion.CodEstado), ConAdiDA("40", 13, Obj.Contratante.Direccion.CodMunicipio), ConAdiDA("40", 14, Obj.Contratante.Direccion.CodColonia), ConAdiDA("40", 15, Obj.Contratante.Direccion.Telefono), ConAdiDA("40", 16, Obj.Contratante.Direccion.Calle), ConAdiDA("40", 17, Obj.Contratante.Direccion.NoExt), ConAdiDA("40", 18, Obj.Contratante.Direccion.NoInt))

            ' The contracting party gets its own person-type split. Rule 39 is set to 1 for "F"
            ' and 2 for "M", the same values rule 19 uses for the insured.
            Select Case Obj.Contratante.TpoPersona
                Case "F"
                    NodoAsegurado.Add(ConAdiDA("40", 36, Obj.Contratante.Nombres), ConAdiDA("40", 37, Obj.Contratante.ApellidoPat), ConAdiDA("40", 38, Obj.Contratante.ApellidoMat), ConAdiDA("40", 39, 1), ConAdiDA("40", 40, Format(Obj.Contratante.FechaNacimiento, "dd/MM/yyyy")), ConAdiDA("40", 41, Funciones.DescNacionalidad(VO.Enums.Aseguradora.Qualitas, Obj.Contratante.Adicionales.Nacionalidad)), ConAdiDA("40", 42, Obj.Contratante.Direccion.Pais), ConAdiDA("40", 43, Funciones.DescOcupacion(VO.Enums.Aseguradora.Qualitas, Obj.Contratante.Adicionales.Ocupacion)), ConAdiDA("40", 44, Funciones.DescGiro(VO.Enums.Aseguradora.Qualitas, Obj.Contratante.Adicionales.Giro)), ConAdiDA("40", 45, Funciones.DescProfesion(VO.Enums.Aseguradora.Qualitas, Obj.Contratante.Adicionales.Profesion)), ConAdiDA("40", 46, Obj.Contratante.Correo), ConAdiDA("40", 47, Obj.Contratante.Curp))
                Case "M"
                    NodoAsegurado.Add(ConAdiDA("40", 36, Obj.Contratante.RazonSoc))
                    NodoAsegurado.Add(ConAdiDA("40", 39, 2))
            End Select
            NodoAsegurado.Add(ConAdiDA("40", 48, Obj.Contratante.Rfc))
            If Obj.Contratante.TpoPersona = "M" Then
                NodoAsegurado.Add(ConAdiDA("40", 49, Obj.Contratante.Adicionales.Actividad))
                NodoAsegurado.Add(ConAdiDA("40", 51, Obj.Contratante.Correo))
                NodoAsegurado.Add(ConAdiDA("40", 52, Format(Obj.Contratante.Adicionales.FechaConstitucion, "dd/MM/yyyy")))
                NodoAsegurado.Add()
                NodoAsegurado.Add(ConAdiDA("40", 55, Obj.Contratante.Adicionales.Nacionalidad))
            End If
        End If

        Return NodoAsegurado
    End Function
    ''' <summary>
    ''' Builds one insured-section rule. An empty value returns Nothing, and XElement.Add ignores
    ''' Nothing, so callers can pass optional fields without checking them first. In VB a Nothing
    ''' string also equals "", so missing values are dropped too. Example: ConAdiDA("40", 28, "")
    ''' adds nothing, while ConAdiDA("40", 19, 1) yields NoConsideracion "40" with TipoRegla 1 and
    ''' ValorRegla 1.
    ''' </summary>
    Public Function ConAdiDA(NoConsideracion As String, sTipoRegla As Integer, sValorRegla As String) As XElement
        If sValorRegla = "" Then Return Nothing
        Dim ligaProducto As XElement = _
        <ConsideracionesAdicionalesDA NoConsideracion=<%= NoConsideracion %>>
            <TipoRegla><%= sTipoRegla %></TipoRegla>
            <ValorRegla><%= sValorRegla %></ValorRegla>
        </ConsideracionesAdicionalesDA>
        Return ligaProducto
    End Function
    ''' <summary>
    ''' Builds the single vehicle item, with NoInciso fixed at 1. It holds the descriptive fields,
    ''' the plate rule, then two coverage nodes whose amounts depend on TipoPlan.
    ''' </summary>
    Public Function DatosVehiculo(Obj As PolizaVO) As XElement

        Dim NodoVehiculo As XElement = _
            <DatosVehiculo NoInciso="1">
            </DatosVehiculo>
        Dim ClaveAmis As XElement = <ClaveAmis></ClaveAmis>
        ' The same key is passed to DígitoVerificador in DatosGenerales, so the key and its check
        ' digit come from one value.
        ClaveAmis.Value = Obj.Vehiculo.Qualitas.Clave
        Dim Modelo As XElement = <Modelo></Modelo>
        Modelo.Value = Obj.Vehiculo.Modelo
        Dim DescripcionVehiculo As XElement = _
            <DescripcionVehiculo></DescripcionVehiculo>
        If Obj.Vehiculo.Descripcion <> "" Then DescripcionVehiculo.Value = Obj.Vehiculo.Descripcion
        Dim Uso As XElement = <Uso></Uso>
        Uso.Value = Obj.Vehiculo.Uso
        Dim Servicio As XElement = <Servicio></Servicio>
        Servicio.Value = Obj.Vehiculo.Servicio
        Dim PaqueteVeh As XElement = <Paquete></Paquete>
        ' The package code comes from Paquete, which returns an empty string for plans it does not
        ' list.
        PaqueteVeh.Value = Paquete(Obj.TipoPlan)
        Dim Motor As XElement = <Motor></Motor>
        If Obj.Vehiculo.Motor <> "" Then Motor.Value = Obj.Vehiculo.Motor
        Dim Serie As XElement = <Serie></Serie>
        If Obj.Vehiculo.Serie <> "" Then Serie.Value = Obj.Vehiculo.Serie


        ' Rule 58 carries the plates with an empty TipoRegla; with no plates ConAdiDV returns
        ' Nothing and the element is omitted.
        Dim ConsideracionAdicional21 As XElement = ConAdiDV("58", "", Obj.Vehiculo.Placas)
        NodoVehiculo.Add(ClaveAmis, Modelo, DescripcionVehiculo, Uso, Servicio, PaqueteVeh, Motor, Serie, ConsideracionAdicional21)
        Dim Dan As Integer = 0
        Dim Ded As Integer = 0
        ' Only plans 5 to 8 set values; any other plan leaves both at 0. For plan 7, coverage "04"
        ' gets 280000 as its SumaAsegurada and coverage "07" gets TipoSuma 10.
        Select Case Obj.TipoPlan
            Case 5
                Ded = 200000
                Dan = 10
            Case 6
                Ded = 200000
                Dan = 0
            Case 7
                Ded = 280000
                Dan = 10
            Case 8
                Ded = 280000
                Dan = 0
        End Select
        ' Both coverages are always sent, with Deducible and Prima at 0.
        Dim ConsideracionAdicional42 As XElement = Cobertura("04", Ded, 0, 0, 0)
        Dim ConsideracionAdicional43 As XElement = Cobertura("07", 100000, Dan, 0, 0)
        NodoVehiculo.Add(ConsideracionAdicional42, ConsideracionAdicional43)

        Return NodoVehiculo
    End Function
    ''' <summary>
    ''' Same pattern as ConAdiDA but for the vehicle section and with a string TipoRegla; empty or
    ''' Nothing values yield Nothing, which Add skips.
    ''' </summary>
    Public Function ConAdiDV(NoConsideracion As String, sTipoRegla As String, sValorRegla As String) As XElement
        If sValorRegla = "" Then Return Nothing
        Dim ligaProducto As XElement = _
        <ConsideracionesAdicionalesDV NoConsideracion=<%= NoConsideracion %>>
            <TipoRegla><%= sTipoRegla %></TipoRegla>
            <ValorRegla><%= sValorRegla %></ValorRegla>
        </ConsideracionesAdicionalesDV>
        Return ligaProducto
    End Function
    ''' <summary>
    ''' Unlike the consideration helpers, this never returns Nothing, so zero amounts are still
    ''' written as 0.
    ''' </summary>
    Public Function Cobertura(NoCobertura As String, SumaAsegurada As Integer, TipoSuma As Integer, Deducible As Integer, Prima As Integer) As XElement
        Dim NodoCobertura As XElement = _
            <Coberturas NoCobertura=<%= NoCobertura %>>
                <SumaAsegurada><%= SumaAsegurada %></SumaAsegurada>
                <TipoSuma><%= TipoSuma %></TipoSuma>
                <Deducible><%= Deducible %></Deducible>
                <Prima><%= Prima %></Prima>
            </Coberturas>
        Return NodoCobertura
    End Function

    ''' <summary>
    ''' Builds the dates, currency, agent, payment form, tariff numbers and discount, then the
    ''' general-data rules. Plazo, Agencia and Contrato are always empty.
    ''' </summary>
    Public Function DatosGenerales(Obj As PolizaVO) As XElement

        Dim NodoGenerales As XElement = _
            <DatosGenerales>
            </DatosGenerales>

        Dim FechaEmision As XElement = <FechaEmision></FechaEmision>
        ' Dates in this section use yyyy-MM-dd.
        FechaEmision.Value = Format(Obj.FechaEmision, "yyyy-MM-dd")
        Dim FechaInicio As XElement = <FechaInicio></FechaInicio>
        FechaInicio.Value = Format(Obj.FechaInicio, "yyyy-MM-dd")
        Dim FechaTermino As XElement = <FechaTermino></FechaTermino>
        FechaTermino.Value = Format(Obj.FechaTermino, "yyyy-MM-dd")
        Dim Moneda As XElement = <Moneda></Moneda>
        Moneda.Value = Obj.Moneda
        Dim Agente As XElement = <Agente></Agente>
        Agente.Value = Obj.Config.Qualitas.NoAgente
        Dim FormaPago As XElement = <FormaPago></FormaPago>
        FormaPago.Value = Pago(Obj.FormaPago)
        Dim TarifaValores As XElement = <TarifaValores></TarifaValores>
        ' The same tariff number from the configuration fills all three tariff elements.
        TarifaValores.Value = Obj.Config.QualitasRC.NoTarifa
        Dim TarifaCuotas As XElement = <TarifaCuotas></TarifaCuotas>
        TarifaCuotas.Value = Obj.Config.QualitasRC.NoTarifa
        Dim TarifaDerechos As XElement = <TarifaDerechos></TarifaDerechos>
        TarifaDerechos.Value = Obj.Config.QualitasRC.NoTarifa
        Dim Plazo As XElement = <Plazo></Plazo>
        Dim Agencia As XElement = <Agencia></Agencia>
        Dim Contrato As XElement = <Contrato></Contrato>
        Dim PorcentajeDescuento As XElement = <PorcentajeDescuento></PorcentajeDescuento>
        PorcentajeDescuento.Value = Obj.Config.QualitasRC.Descuento

        NodoGenerales.Add(FechaEmision, FechaInicio, FechaTermino, Moneda, Agente, FormaPago, TarifaValores, TarifaCuotas, TarifaDerechos, Plazo, Agencia, Contrato, PorcentajeDescuento)
        ' Rule 1 carries this check digit. The Integer is converted to text, so even 0 becomes "0"
        ' and the rule is never dropped.
        Dim DigVer As Integer = DígitoVerificador(Obj.Vehiculo.Qualitas.Clave)
        Dim Zona As String = Obj.Config.Qualitas.Zonificacion

        Dim ConAdi_1 As XElement = ConAdiDG("1", 1, DigVer)
        ' Rule 4 carries the configured environment value; it is dropped only if that value
        ' converts to an empty string.
        Dim ConAdi_4 As XElement = ConAdiDG("4", 1, Obj.Config.Qualitas.Ambiente)

        NodoGenerales.Add(ConAdi_1, ConAdi_4)
        If Obj.NoCotizacion <> "" Then
            Dim ConAdi_24 As XElement = Nothing
            Dim ConAdi_31 As XElement = Nothing
            Dim ConAdi_32 As XElement = Nothing
            NodoGenerales.Add(ConAdi_24, ConAdi_31, ConAdi_32)
        End If
        Return NodoGenerales
    End Function
    ''' <summary>
    ''' Same as ConAdiDV but for the general section; Integer arguments are converted implicitly to
    ''' the String parameters.
    ''' </summary>
    Public Function ConAdiDG(NoConsideracion As String, sTipoRegla As String, sValorRegla As String) As XElement
        If sValorRegla = "" Then Return Nothing
        Dim ligaProducto As XElement = _
        <ConsideracionesAdicionalesDG NoConsideracion=<%= NoConsideracion %>>
            <TipoRegla><%= sTipoRegla %></TipoRegla>
            <ValorRegla><%= sValorRegla %></ValorRegla>
        </ConsideracionesAdicionalesDG>
        Return ligaProducto
    End Function

    ''' <summary>
    ''' Only Derecho is filled, from the configuration; the other premium amounts are written as
    ''' empty elements.
    ''' </summary>
    Public Function Primas(Obj As PolizaVO) As XElement

        Dim NodoPrimas As XElement = _
            <Primas>
            </Primas>
        Dim PrimaNeta As XElement = <PrimaNeta></PrimaNeta>
        Dim Derecho As XElement = <Derecho></Derecho>
        Derecho.Value = Obj.Config.QualitasRC.Derecho
        Dim Recargo As XElement = <Recargo></Recargo>
        Dim Impuesto As XElement = <Impuesto></Impuesto>
        Dim PrimaTotal As XElement = <PrimaTotal></PrimaTotal>
        Dim Comision As XElement = <Comision></Comision>
        NodoPrimas.Add(PrimaNeta, Derecho, Recargo, Impuesto, PrimaTotal, Comision)
        Return NodoPrimas
    End Function

    ''' <summary>
    ''' Computes one check digit from a numeric key of up to five digits. The key is left-padded
    ''' with zeros to five characters. The digits in positions 1, 3 and 5 are summed and tripled,
    ''' and the digits in positions 2 and 4 are added to that. The ladder subtracts this total from
    ''' 100, 90, 80 and so on until the gap is at most 10, and multiples of ten give 0. This amounts
    ''' to (10 - total mod 10) mod 10. Example: 12345 gives 3*(1+3+5) + (2+4) = 33, and the ladder
    ''' stops at 40 - 33 = 7.
    ''' </summary>
    Public Function DígitoVerificador(cAmis As Integer) As Integer

        Dim cClaveAmisc As String = ""
        Dim sPrimeros As Integer = 0
        Dim sSegundos As Integer = 0
        Dim sPrimeros2 As String = ""
        Dim sSegundos2 As String = ""
        Dim Suma1 As Integer = 0
        Dim dv As Integer = 0

        ' Keys longer than five digits are neither padded nor cut, so only their first five digits
        ' are read.
        cClaveAmisc = cAmis.ToString.PadLeft(5, "0")

        Dim ListaAmis As New ArrayList
        ListaAmis.AddRange(cClaveAmisc.ToCharArray())
        Dim sDigito1 As String = ListaAmis.Item(0)
        Dim sDigito3 As String = ListaAmis.Item(2)
        Dim sDigito5 As String = ListaAmis.Item(4)
        Dim sDigito2 As String = ListaAmis.Item(1)
        Dim sDigito4 As String = ListaAmis.Item(3)
        sSegundos = CInt(sDigito1) + CInt(sDigito3) + CInt(sDigito5)
        sPrimeros = CInt(sDigito2) + CInt(sDigito4)
        ' Padding to two characters does not change the value; the multiplication and the CInt
        ' below convert the strings back to numbers.
        sPrimeros2 = sSegundos.ToString.PadLeft(2, "0")
        sSegundos = sPrimeros2 * 3
        sSegundos2 = sPrimeros.ToString.PadLeft(2, "0")
        sPrimeros = CInt(sSegundos2)
        Suma1 = sSegundos + sPrimeros
        dv = 100 - Suma1
        ' A total of 0 gives 100 and a total of 30 gives 70, and both are caught here as 0. The
        ' largest possible total is 3*27 + 18 = 99, so dv starts between 1 and 100.
        Select Case dv
            Case 10, 20, 30, 40, 50, 60, 70, 80, 90, 100
                dv = 0
            Case Else
                If dv > 10 Then
                    dv = 90 - Suma1
                    If dv > 10 Then
                        dv = 80 - Suma1
                        If dv > 10 Then
                            dv = 70 - Suma1
                            If dv > 10 Then
                                dv = 60 - Suma1
                                If dv > 10 Then
                                    dv = 50 - Suma1
                                    If dv > 10 Then
                                        dv = 40 - Suma1
                                        If dv > 10 Then
                                            dv = 30 - Suma1
                                            If dv > 10 Then
                                                dv = 20 - Suma1
                                                If dv > 10 Then
                                                    dv = 10 - Suma1
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
        End Select


        Return dv
    End Function
    ''' <summary>
    ''' Reads a date out of fixed positions in the string and returns the number of days from
    ''' 31/12/1967 to it. A 12-character value has the two-digit year at index 3, the month at 5 and
    ''' the day at 7; a 13-character value shifts each by one. Years below 20 map to the 2000s and
    ''' the rest to the 1900s, so "19" gives 2019 and "20" gives 1920. Any other length leaves year
    ''' 0, read as 2000, and empty month and day.
    ''' </summary>
    Public Function FechaRfc(RFC As String) As Integer
        Dim años As Integer
        Dim Mes As String
        Dim Dia As String
        Select Case RFC.Length
            Case 12
                años = RFC.Substring(3, 2)
                Mes = RFC.Substring(5, 2)
                Dia = RFC.Substring(7, 2)
            Case 13
                años = RFC.Substring(4, 2)
                Mes = RFC.Substring(6, 2)
                Dia = RFC.Substring(8, 2)
        End Select
        If años < 20 Then
            años = años + 2000
        Else
            años = años + 1900
        End If
        ' DateDiff receives the dates as day/month/year text, so the result relies on the current
        ' culture reading that order.
        Return DateDiff("d", "31/12/1967", Dia & "/" & Mes & "/" & años)
    End Function
    ''' <summary>
    ''' Parses the string exactly as FechaRfc does but returns the assembled day/month/year text
    ''' instead of a day count. Month and day are the original two-character pieces, so their
    ''' leading zeros are kept.
    ''' </summary>
    Public Function FechaConst(RFC As String) As String
        Dim años As Integer
        Dim Mes As String
        Dim Dia As String
        Select Case RFC.Length
            Case 12
                años = RFC.Substring(3, 2)
                Mes = RFC.Substring(5, 2)
                Dia = RFC.Substring(7, 2)
            Case 13
                años = RFC.Substring(4, 2)
                Mes = RFC.Substring(6, 2)
                Dia = RFC.Substring(8, 2)
        End Select
        If años < 20 Then
            años = años + 2000
        Else
            años = años + 1900
        End If
        Return Dia & "/" & Mes & "/" & años
    End Function
    ''' <summary>
    ''' Maps the plan to a package code. Limitada and Amplia share "01", and plans 4 to 8 share
    ''' "04". Any unlisted plan returns an empty string, which leaves the Paquete element empty.
    ''' </summary>
    Public Function Paquete(Tipo As VO.Enums.TipoPlan) As String
        Dim Reg As String = ""
        Select Case Tipo
            Case VO.Enums.TipoPlan.Limitada
                Reg = "01"
            Case VO.Enums.TipoPlan.AmpliaPlus
                Reg = "03"
            Case VO.Enums.TipoPlan.Amplia
                Reg = "01"
            Case 4, 5, 6, 7, 8
                Reg = "04"
        End Select
        Return Reg
    End Function
    ''' <summary>
    ''' Maps the payment form to its one-letter code; an unlisted form returns an empty string.
    ''' </summary>
    Public Function Pago(Forma As VO.Enums.FormaPago) As String
        Dim Reg As String = ""
        Select Case Forma
            Case VO.Enums.FormaPago.Anualizado
                Reg = "A"
            Case VO.Enums.FormaPago.Semestral
                Reg = "S"
            Case VO.Enums.FormaPago.Trimestral
                Reg = "T"
            Case VO.Enums.FormaPago.Mensualizado
                Reg = "M"
            Case VO.Enums.FormaPago.Contado
                Reg = "C"
        End Select
        Return Reg
    End Function

#End Region

#Region "Cobro"

    ''' <summary>
    ''' Builds the online payment document: one Transaccion with TipoTransaccion 1 and the business
    ''' number from the policy configuration. It holds the policy, card and cardholder data,
    ''' followed by the environment value in Servidor. Card data come only from ObjC; Obj is used
    ''' only for its configuration.
    ''' </summary>
    Public Function CobroQualitas(ObjC As VO.CobroVO, Obj As VO.PolizaVO) As XElement
        Dim LsMovs As XElement = _
            <Cobroenlinea><%= "" %></Cobroenlinea>
        Dim LsMov As XElement = _
            <Transaccion TipoTransaccion=<%= 1 %> NoNegocio=<%= Obj.Config.QualitasRC.NoNegocio %>>
            </Transaccion>
        Dim Poliza As XElement = DatosPoliza(ObjC)
        Dim Tarjeta As XElement = DatosTarjeta(ObjC)
        Dim Tarjetahabiente As XElement = DatosTarjetahabiente(ObjC)
        Dim Servidor As XElement = _
            <Servidor></Servidor>
        ' The same environment setting feeds rule 4 in DatosGenerales.
        Servidor.Value = Obj.Config.Qualitas.Ambiente

        LsMov.Add(Poliza, Tarjeta, Tarjetahabiente, Servidor)
        LsMovs.Add(LsMov)
        Return LsMovs
    End Function

    ''' <summary>
    ''' Copies the policy number, agent and receipt number from the payment object, in that order.
    ''' </summary>
    Public Function DatosPoliza(Obj As VO.CobroVO) As XElement

        Dim NodoPoliza As XElement = _
            <DatosPoliza>
            </DatosPoliza>
        Dim NoPoliza As XElement = <NoPoliza></NoPoliza>
        NoPoliza.Value = Obj.DatosPoliza.NoPoliza
        Dim Agente As XElement = <Agente></Agente>
        Agente.Value = Obj.DatosPoliza.Agente
        Dim NoRecibo As XElement = <NoRecibo></NoRecibo>
        NoRecibo.Value = Obj.DatosPoliza.NoRecibo


        NodoPoliza.Add(NoPoliza, Agente, NoRecibo)
        Return NodoPoliza
    End Function
    ''' <summary>
    ''' Adds the card number, security code, expiry, bank id and bank name in that order;
    ''' FechaExpiracion supplies the expiry as a nested element.
    ''' </summary>
    Public Function DatosTarjeta(Obj As VO.CobroVO) As XElement

        Dim NodoTarjeta As XElement = _
            <DatosTC>
            </DatosTC>

        Dim NoTarjetaCredito As XElement = <NoTarjetaCredito></NoTarjetaCredito>
        NoTarjetaCredito.Value = Obj.DatosTarjeta.NoTarjeta

        Dim CodigoSeguridad As XElement = <CodigoSeguridad></CodigoSeguridad>
        CodigoSeguridad.Value = Obj.DatosTarjeta.CodigoSeguridad

        Dim Expiracion As XElement = FechaExpiracion(Obj)

        Dim IDBanco As XElement = <IDBanco></IDBanco>
        IDBanco.Value = Obj.DatosTarjeta.IDBanco
        Dim Banco As XElement = <Banco></Banco>
        Banco.Value = Obj.DatosTarjeta.Banco

        NodoTarjeta.Add(NoTarjetaCredito, CodigoSeguridad, Expiracion, IDBanco, Banco)
        Return NodoTarjeta
    End Function
    ''' <summary>
    ''' Month and year are written as stored, with no padding or formatting.
    ''' </summary>
    Public Function FechaExpiracion(Obj As VO.CobroVO) As XElement

        Dim NodoFecha As XElement = _
            <FechaExpiracion>
            </FechaExpiracion>

        Dim Mes As XElement = <Mes></Mes>
        Mes.Value = Obj.DatosTarjeta.FechaExpiracion.Mes
        Dim Anio As XElement = <Anio></Anio>
        Anio.Value = Obj.DatosTarjeta.FechaExpiracion.Anio

        NodoFecha.Add(Mes, Anio)
        Return NodoFecha
    End Function

    ''' <summary>
    ''' Each field is set through Value directly, so each element is written even when its text is
    ''' empty.
    ''' </summary>
    Public Function DatosTarjetahabiente(Obj As VO.CobroVO) As XElement

        Dim NodoTarjetahabiente As XElement = _
            <DatosTarjetahabiente>
            </DatosTarjetahabiente>

        Dim Nombre As XElement = <Nombre></Nombre>
        Nombre.Value = Obj.DatosTarjetahabiente.Nombre
        Dim Telefono As XElement = <Telefono></Telefono>
        Telefono.Value = Obj.DatosTarjetahabiente.Telefono
        Dim Email As XElement = <Email></Email>
        Email.Value = Obj.DatosTarjetahabiente.Email

        NodoTarjetahabiente.Add(Nombre, Telefono, Email)
        Return NodoTarjetahabiente
    End Function

#End Region

End Class
