' Builds XML messages from policy (PolizaVO) and payment (CobroVO) objects: a policy movement for
' quotes, emissions and cancellations, plus card collection, card edition, card cancellation and
' referenced-payment messages. The movement is put together from four section builders for
' insured, vehicle, general data and premiums. These use small helpers that build coverage entries
' and numbered consideration entries, and any consideration whose value is empty is dropped. The
' vehicle section writes the computed vehicle key back onto the policy object, and the general
' section reads it to derive a check digit, so the vehicle section must be built first. The
' payment messages share one oplCollection envelope and differ only in their inner element and
' data.
Imports garnerex.VO
Public Class ObjQtasEsp
    ''' <summary>
    ''' Wraps a single Movimiento in a Movimientos root whose explicit empty xmlns keeps every
    ''' element in no namespace. The embedded section calls are evaluated in document order, so
    ''' DatosVehiculo runs before DatosGenerales, which reads the vehicle key DatosVehiculo stores.
    ''' TipoMovimiento is the numeric value of the document-type enum. The quote, endorsement and
    ''' NoOTra attributes are always sent empty.
    ''' </summary>
    Public Function CotizacionQualitas(ByVal Obj As PolizaVO) As XElement

        Dim oElement = <Movimientos xmlns=""></Movimientos>

        Dim oElmtMovimiento = <Movimiento
                                  TipoMovimiento=<%= CInt(Obj.TipoDocumento) %>
                                  NoPoliza=<%= Obj.NoPoliza %>
                                  NoCotizacion=""
                                  NoEndoso=""
                                  TipoEndoso=""
                                  NoOTra=""
                                  NoNegocio=<%= Obj.Config.Qualitas.NoNegocio %>>
                                  <%= DatosAsegurados(Obj) %>
                                  <%= DatosVehiculo(Obj) %>
                                  <%= DatosGenerales(Obj) %>
                                  <%= Primas(Obj) %>
                                  <CodigoError/>
                              </Movimiento>
        oElement.Add(oElmtMovimiento)
        Return oElement
    End Function
    ''' <summary>
    ''' The base fields are always emitted. The numbered considerations, all under consideration 40
    ''' and told apart by TipoRegla, are added only for emission documents. ConAdiDA returns Nothing
    ''' for an empty value and XElement.Add ignores Nothing, so a blank source field simply produces
    ''' no entry.
    ''' </summary>
    Public Function DatosAsegurados(ByVal Obj As PolizaVO) As XElement
        ' Taken from the contratante's person type, with 1 for any value other than F or M. The
        ' same number is sent as rule 19 for the insured and as rule 39 for the contratante.
        Dim TipoPer As Integer = 1
        Select Case Obj.Contratante.TpoPersona
            Case "F"
                'Persona Física
                TipoPer = 1
            Case "M"
                'Persona Moral
                TipoPer = 2
        End Select

        ' An embedded Nothing leaves the element present but empty, so DatosAsegurado keeps the
        ' same child structure for every input. NoAsegurado, NoEmpleado and Agrupador are always
        ' blank.
        Dim oElmtAsegurado = <DatosAsegurado NoAsegurado="">
                                 <Nombre><%= If(Obj.Asegurado.RazonSoc <> "", Obj.Contratante.RazonSoc, Nothing) %></Nombre>
                                 <Direccion><%= If(Obj.Asegurado.Direccion.Calle <> "", Obj.Contratante.Direccion.Calle, Nothing) %></Direccion>
                                 <Colonia><%= If(Obj.Asegurado.Direccion.Colonia <> "", Obj.Contratante.Direccion.Colonia, Nothing) %></Colonia>
                                 <Poblacion><%= If(Obj.Asegurado.Direccion.Municipio <> "", Obj.Contratante.Direccion.Municipio, Nothing) %></Poblacion>
                                 <Estado><%= If(Obj.Asegurado.Direccion.CodEstado <> "", Obj.Contratante.Direccion.CodEstado, Nothing) %></Estado>
                                 <CodigoPostal><%= If(Obj.Asegurado.Direccion.CodigoPostal <> "", Obj.Contratante.Direccion.CodigoPostal, Nothing) %></CodigoPostal>
                                 <NoEmpleado></NoEmpleado>
                                 <Agrupador></Agrupador>
                             </DatosAsegurado>
        'Datos Adicionales Asegurado
        If Obj.TipoDocumento = Enums.TipoDocumento.Emision Then
            ' Rules are added in request order, with type-specific blocks interleaved with shared
            ' ones, so the element order differs between F and M insureds. A TpoPersona other than
            ' F or M skips every type-specific block and gets only the shared rules.
            oElmtAsegurado.Add(ConAdiDA("40", 1, Obj.Asegurado.Direccion.NoExt),
                               ConAdiDA("40", 2, Obj.Asegurado.Direccion.NoInt))

            Select Case Obj.Asegurado.TpoPersona
                Case "F"
                    'Persona Física
                    oElmtAsegurado.Add(ConAdiDA("40", 3, Obj.Asegurado.Direccion.Pais),
                                       ConAdiDA("40", 4, Obj.Asegurado.Nombres),
                                       ConAdiDA("40", 5, Obj.Asegurado.ApellidoPat),
                                       ConAdiDA("40", 6, Obj.Asegurado.ApellidoMat))
                Case "M"
                    'Persona Moral
                    oElmtAsegurado.Add(ConAdiDA("40", 4, Obj.Contratante.RazonSoc))

            End Select

            oElmtAsegurado.Add(ConAdiDA("40", 7, Obj.Contratante.Direccion.CodMunicipio),
                               ConAdiDA("40", 8, Obj.Contratante.Direccion.CodColonia))


            Select Case Obj.Asegurado.TpoPersona
                Case "F"
                    'Persona Física
                    oElmtAsegurado.Add(ConAdiDA("40", 19, TipoPer),
                                       ConAdiDA("40", 20, Format(Obj.Asegurado.FechaNacimiento, "dd/MM/yyyy")),
                                       ConAdiDA("40", 21, DescNacionalidad(Enums.Aseguradora.Qualitas, Obj.Asegurado.Adicionales.Nacionalidad)),
                                       ConAdiDA("40", 22, Obj.Asegurado.Direccion.Pais))
                Case "M"
                    'Persona Moral

                    oElmtAsegurado.Add(ConAdiDA("40", 19, TipoPer))

            End Select
            ' Each Desc* call receives the insurer enum and the stored value, and whatever string
            ' it returns is sent; an empty result drops the rule.
            oElmtAsegurado.Add(ConAdiDA("40", 23, DescOcupacion(Enums.Aseguradora.Qualitas, Obj.Asegurado.Adicionales.Ocupacion)),
                               ConAdiDA("40", 24, DescGiro(Enums.Aseguradora.Qualitas, Obj.Asegurado.Adicionales.Giro)),
                               ConAdiDA("40", 25, DescProfesion(Enums.Aseguradora.Qualitas, Obj.Asegurado.Adicionales.Profesion)))

            If Obj.Asegurado.TpoPersona = "F" Then
                oElmtAsegurado.Add(ConAdiDA("40", 26, Obj.Asegurado.Correo),
                                   ConAdiDA("40", 27, Obj.Asegurado.Curp))
            End If

            oElmtAsegurado.Add(ConAdiDA("40", 28, Obj.Asegurado.Rfc))

            Select Case Obj.Asegurado.TpoPersona
                Case "F"
                    'Persona Física
                    oElmtAsegurado.Add(ConAdiDA("40", 30, Obj.Asegurado.Direccion.Telefono),
                                   ConAdiDA("40", 56, Obj.Asegurado.Genero))
                Case "M"
                    'Persona Moral
                    oElmtAsegurado.Add(ConAdiDA("40", 29, Obj.Asegurado.Adicionales.Actividad),
                                       ConAdiDA("40", 31, Obj.Asegurado.Correo),
                                       ConAdiDA("40", 32, Format(Obj.Asegurado.Adicionales.FechaConstitucion, "dd/MM/yyyy")),
                                       ConAdiDA("40", 34, Obj.Asegurado.Adicionales.ApodLegal),
                                       ConAdiDA("40", 35, DescNacionalidad(Enums.Aseguradora.Qualitas, Obj.Asegurado.Adicionales.Nacionalidad)),
                                       ConAdiDA("40", 57, Obj.Asegurado.Adicionales.Gobierno),
                                       ConAdiDA("40", 59, "N"),
                                       ConAdiDA("40", 62, Obj.Asegurado.Adicionales.TpoIdentificacion),
                                       ConAdiDA("40", 63, Obj.Asegurado.Adicionales.NoIdentificacion),
                                       ConAdiDA("40", 66, DescEntidad(Enums.Aseguradora.Qualitas, Obj.Asegurado.Adicionales.Entidad)),
                                       ConAdiDA("40", 67, Obj.Asegurado.Direccion.Pais),
                                       ConAdiDA("40", 69, Obj.Asegurado.Adicionales.ApodLegal))
            End Select

            Select Case Obj.Asegurado.TpoPersona
                Case "F"
                    'Persona Física
                    oElmtAsegurado.Add(ConAdiDA("40", 57, Obj.Asegurado.Adicionales.Gobierno),
                                       ConAdiDA("40", 58, Obj.Asegurado.Adicionales.Cargo),
                                       ConAdiDA("40", 62, Obj.Asegurado.Adicionales.TpoIdentificacion),
                                       ConAdiDA("40", 63, Obj.Asegurado.Adicionales.NoIdentificacion),
                                       ConAdiDA("40", 64, DescEntidad(Enums.Aseguradora.Qualitas, Obj.Asegurado.Adicionales.Entidad)))
                Case "M"
                    'Persona Moral

            End Select
            ' Rule 70 carries the insured's phone for both person types; natural persons also sent
            ' it as rule 30.
            oElmtAsegurado.Add(ConAdiDA("40", 70, Obj.Asegurado.Direccion.Telefono))
            If Obj.Asegurado.TpoPersona = "M" Then
                oElmtAsegurado.Add(ConAdiDA("40", 72, Obj.Asegurado.Adicionales.FolioMercantil))
            End If

            'Datos Adicionales Contratante
            oElmtAsegurado.Add(ConAdiDA("40", 11, Obj.Contratante.Direccion.CodigoPostal),
                               ConAdiDA("40", 12, Obj.Contratante.Direccion.CodEstado),
                               ConAdiDA("40", 13, Obj.Contratante.Direccion.CodMunicipio),
                               ConAdiDA("40", 14, Obj.Contratante.Direccion.CodColonia),
                               ConAdiDA("40", 15, Obj.Contratante.Direccion.Telefono),
                               ConAdiDA("40", 16, Obj.Contratante.Direccion.Calle),
                               ConAdiDA("40", 17, Obj.Contratante.Direccion.NoExt),
                               ConAdiDA("40", 18, Obj.Contratante.Direccion.NoInt))
            ' Rule 36 holds the first name for a natural person and the company name for a legal
            ' entity, and rule 39 repeats TipoPer for both.
            Select Case Obj.Contratante.TpoPersona
                Case "F"
                    'Persona Física
                    oElmtAsegurado.Add(ConAdiDA("40", 36, Obj.Contratante.Nombres),
                       ConAdiDA("40", 37, Obj.Contratante.ApellidoPat),
                       ConAdiDA("40", 38, Obj.Contratante.ApellidoMat),
                       ConAdiDA("40", 39, TipoPer),
                       ConAdiDA("40", 40, Format(Obj.Contratante.FechaNacimiento, "dd/MM/yyyy")),
                       ConAdiDA("40", 41, DescNacionalidad(Enums.Aseguradora.Qualitas, Obj.Contratante.Adicionales.Nacionalidad)))
                Case "M"
                    'Persona Moral
                    oElmtAsegurado.Add(ConAdiDA("40", 36, Obj.Contratante.RazonSoc))
                    oElmtAsegurado.Add(ConAdiDA("40", 39, TipoPer))
            End Select

            ' Rules 42 to 48 are attempted for every contratante; a missing CURP or RFC, for
            ' instance, is just dropped by ConAdiDA's empty check.
            oElmtAsegurado.Add(ConAdiDA("40", 42, Obj.Contratante.Direccion.Pais),
                               ConAdiDA("40", 43, DescOcupacion(Enums.Aseguradora.Qualitas, Obj.Contratante.Adicionales.Ocupacion)),
                               ConAdiDA("40", 44, DescGiro(Enums.Aseguradora.Qualitas, Obj.Contratante.Adicionales.Giro)),
                               ConAdiDA("40", 45, DescProfesion(Enums.Aseguradora.Qualitas, Obj.Contratante.Adicionales.Profesion)),
                               ConAdiDA("40", 46, Obj.Contratante.Correo),
                               ConAdiDA("40", 47, Obj.Contratante.Curp))
            oElmtAsegurado.Add(ConAdiDA("40", 48, Obj.Contratante.Rfc))

            ' Only legal-entity contratantes add the company rules 49 to 55, and rule 51 repeats
            ' the email already sent as rule 46.
            If Obj.Contratante.TpoPersona = "M" Then
                oElmtAsegurado.Add(ConAdiDA("40", 49, Obj.Contratante.Adicionales.Actividad),
                       ConAdiDA("40", 51, Obj.Contratante.Correo),
                       ConAdiDA("40", 52, Format(Obj.Contratante.Adicionales.FechaConstitucion, "dd/MM/yyyy")),
                       ConAdiDA("40", 54, Obj.Contratante.Adicionales.ApodLegal),
                       ConAdiDA("40", 55, DescNacionalidad(Enums.Aseguradora.Qualitas, Obj.Contratante.Adicionales.Nacionalidad)))
            End If

        End If

        Return oElmtAsegurado
    End Function
    ''' <summary>
    ''' Builds one ConsideracionesAdicionalesDA entry. Returning Nothing for an empty value lets
    ''' callers pass every rule unconditionally. In VB a Nothing string also compares equal to "",
    ''' so unset fields are dropped the same way.
    ''' </summary>
    Public Function ConAdiDA(ByVal NoConsideracion As String, ByVal sTipoRegla As Integer, ByVal sValorRegla As String) As XElement
        If sValorRegla = "" Then Return Nothing

        Dim oConAdiDa = <ConsideracionesAdicionalesDA
                            NoConsideracion=<%= NoConsideracion %>>
                            <TipoRegla>
                                <%= sTipoRegla %>
                            </TipoRegla>
                            <ValorRegla>
                                <%= sValorRegla %>
                            </ValorRegla>
                        </ConsideracionesAdicionalesDA>
        Return oConAdiDa
    End Function
    ''' <summary>
    ''' Maps the plan type and the vehicle brand code to a fixed vehicle key. Brand NN gives 00050,
    ''' 00051 or 00054 for Amplia, Limitada or Responsabilidad_Civil; any other brand gives 00052,
    ''' 00053 or 00060. Any other plan returns Nothing. Being Overridable, the mapping can be
    ''' replaced in a subclass.
    ''' </summary>
    Public Overridable Function ClaveAmis(ByVal Obj As PolizaVO) As String
        Select Case Obj.TipoPlan
            Case Enums.TipoPlan.Amplia
                If Obj.Vehiculo.Qualitas.Marca = "NN" Then
                    Return "00050"
                Else
                    Return "00052"
                End If
            Case Enums.TipoPlan.Limitada
                If Obj.Vehiculo.Qualitas.Marca = "NN" Then
                    Return "00051"
                Else
                    Return "00053"
                End If
            Case Enums.TipoPlan.Responsabilidad_Civil
                If Obj.Vehiculo.Qualitas.Marca = "NN" Then
                    Return "00054"
                Else
                    Return "00060"
                End If
        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Stores the ClaveAmis key on the vehicle before building the element, and DatosGenerales
    ''' later reads that stored key for the check digit. The vehicle is always incise 1, and Serie
    ''' is left empty for quotes even when known.
    ''' </summary>
    Public Function DatosVehiculo(ByVal Obj As PolizaVO) As XElement
        Obj.Vehiculo.Qualitas.Clave = ClaveAmis(Obj)

        Dim oElement = <DatosVehiculo
                           NoInciso="1">
                           <ClaveAmis><%= Obj.Vehiculo.Qualitas.Clave %></ClaveAmis>
                           <Modelo><%= Obj.Vehiculo.Modelo %></Modelo>
                           <DescripcionVehiculo><%= If(Obj.Vehiculo.Descripcion <> "", Obj.Vehiculo.Descripcion, Nothing) %></DescripcionVehiculo>
                           <Uso><%= Obj.Vehiculo.Uso %></Uso>
                           <Servicio><%= Obj.Vehiculo.Servicio %></Servicio>
                           <Paquete><%= Paquete(Obj.TipoPlan) %></Paquete>
                           <Motor><%= If(Obj.Vehiculo.Motor <> "", Obj.Vehiculo.Motor, Nothing) %></Motor>
                           <Serie><%= If(Obj.TipoDocumento <> Enums.TipoDocumento.Cotizacion AndAlso Obj.Vehiculo.Serie <> "", Obj.Vehiculo.Serie, Nothing) %></Serie>
                       </DatosVehiculo>

        ' Coverages and consideration 49 are added for every document type except cancellation.
        If Obj.TipoDocumento <> Enums.TipoDocumento.Canelacion Then
            Dim Ded As Integer = 0
            Dim Sum As Integer = 0

            ' A ComercialLimitada sum uses the vehicle's value with Ded 1; any other sum type uses
            ' a fixed 140000 with Ded 7.
            If Obj.SumaAsegurada = Enums.SumaAsegurada.ComercialLimitada Then
                Ded = 1
                Sum = Convert.ToInt32(Obj.Vehiculo.Valor)
            Else
                Ded = 7
                Sum = 140000
            End If

            ' Arguments follow Cobertura's order (number, sum, TipoSuma, Deducible, Prima), so Ded
            ' lands in TipoSuma. With a commercial value of 250000, coverage 01 is sent as sum
            ' 250000, TipoSuma 1, deductible 2, premium 0. Every premium here is 0.
            oElement.Add(Cobertura("01", Sum, Ded, 2, 0),
                         Cobertura("03", Sum, Ded, 5, 0),
                         Cobertura("04", 900000, 0, 0, 0),
                         Cobertura("05", 200000, 0, 0, 0),
                         Cobertura("06", 0, 10, 0, 0),
                         Cobertura("07", 0, 0, 0, 0),
                         Cobertura("14", 90, 0, 0, 0),
                         Cobertura("47", 3000000, 14, 0, 0),
                         Cobertura("48", 0, 0, 20, 0))
            ' The empty TipoRegla is still written, because only an empty value suppresses the
            ' entry.
            Dim ConAdi = ConAdiDV("49", "", "S")

            oElement.Add(ConAdi)
        End If

        Return oElement
    End Function
    ''' <summary>
    ''' Same shape and empty-value rule as ConAdiDA, but it emits ConsideracionesAdicionalesDV and
    ''' takes the rule type as a string.
    ''' </summary>
    Public Function ConAdiDV(ByVal NoConsideracion As String, ByVal sTipoRegla As String, ByVal sValorRegla As String) As XElement
        If sValorRegla = "" Then Return Nothing

        Dim oConAdiDa = <ConsideracionesAdicionalesDV
                            NoConsideracion=<%= NoConsideracion %>>
                            <TipoRegla>
                                <%= sTipoRegla %>
                            </TipoRegla>
                            <ValorRegla>
                                <%= sValorRegla %>
                            </ValorRegla>
                        </ConsideracionesAdicionalesDV>
        Return oConAdiDa
    End Function
    ''' <summary>
    ''' Every number is written through CStr, and nothing is omitted, so a zero sum still produces
    ''' an element holding 0.
    ''' </summary>
    Public Function Cobertura(ByVal NoCobertura As String, ByVal SumaAsegurada As Integer, ByVal TipoSuma As Integer, ByVal Deducible As Integer, ByVal Prima As Integer) As XElement
        Dim oElement = <Coberturas
                           NoCobertura=<%= NoCobertura %>>
                           <SumaAsegurada><%= CStr(SumaAsegurada) %></SumaAsegurada>
                           <TipoSuma><%= CStr(TipoSuma) %></TipoSuma>
                           <Deducible><%= CStr(Deducible) %></Deducible>
                           <Prima><%= CStr(Prima) %></Prima>
                       </Coberturas>
        Return oElement
    End Function

    ''' <summary>
    ''' Builds the general-data block in a fixed child order and then appends considerations. Dates
    ''' use yyyy-MM-dd, the same NoTarifa fills all three tariff elements, and Plazo, Agencia and
    ''' Contrato are sent empty.
    ''' </summary>
    Public Function DatosGenerales(ByVal Obj As PolizaVO) As XElement

        Dim oElement = <DatosGenerales></DatosGenerales>


        Dim oFechaEmision = <FechaEmision></FechaEmision>
        oFechaEmision.Value = Format(Obj.FechaEmision, "yyyy-MM-dd")
        Dim oFechaInicio = <FechaInicio></FechaInicio>
        oFechaInicio.Value = Format(Obj.FechaInicio, "yyyy-MM-dd")
        Dim oFechaTermino = <FechaTermino></FechaTermino>
        oFechaTermino.Value = Format(Obj.FechaTermino, "yyyy-MM-dd")
        Dim oMoneda = <Moneda></Moneda>
        oMoneda.Value = Obj.Moneda
        Dim oAgente = <Agente></Agente>
        oAgente.Value = Obj.Config.Qualitas.NoAgente
        Dim oFormaPago = <FormaPago></FormaPago>
        oFormaPago.Value = Pago(Obj.FormaPago)
        Dim oTarifaValores = <TarifaValores></TarifaValores>
        oTarifaValores.Value = Obj.Config.Qualitas.NoTarifa
        Dim oTarifaCuotas = <TarifaCuotas></TarifaCuotas>
        oTarifaCuotas.Value = Obj.Config.Qualitas.NoTarifa
        Dim oTarifaDerechos = <TarifaDerechos></TarifaDerechos>
        oTarifaDerechos.Value = Obj.Config.Qualitas.NoTarifa
        Dim oPlazo = <Plazo></Plazo>
        Dim oAgencia = <Agencia></Agencia>
        Dim oContrato = <Contrato></Contrato>
        Dim oPorcentajeDescuento = <PorcentajeDescuento></PorcentajeDescuento>
        oPorcentajeDescuento.Value = Obj.Config.Qualitas.Descuento

        oElement.Add(oFechaEmision,
                     oFechaInicio,
                     oFechaTermino,
                     oMoneda,
                     oAgente,
                     oFormaPago,
                     oTarifaValores,
                     oTarifaCuotas,
                     oTarifaDerechos,
                     oPlazo,
                     oAgencia,
                     oContrato,
                     oPorcentajeDescuento)

        ' Clave is the string stored by DatosVehiculo, converted to the Integer parameter; for key
        ' 00052 the check digit is 9.
        Dim digVerificador = DígitoVerificador(Obj.Vehiculo.Qualitas.Clave)
        Dim digController = Obj.Config.Qualitas.Zonificacion

        ' The check digit is an Integer, so its text is never empty and consideration 1 is always
        ' present. Consideration 4 drops out when Ambiente is empty.
        Dim ConAdiDG1 = ConAdiDG("1", 1, digVerificador)
        Dim ConAdiDG2 = ConAdiDG("4", 1, Obj.Config.Qualitas.Ambiente)
        Dim ConAdiDG3 = ConAdiDG("15", 152, "5")

        Dim ConAdiDG4 As XElement = Nothing
        ' Only cancellations get consideration 3. Otherwise ConAdiDG4 stays Nothing and Add skips
        ' it; when present it is placed before consideration 15.
        If Obj.TipoDocumento = Enums.TipoDocumento.Canelacion Then
            ConAdiDG4 = ConAdiDG("3", "2", "33")
        End If

        oElement.Add(ConAdiDG1,
                     ConAdiDG2,
                     ConAdiDG4,
                     ConAdiDG3)

        If Obj.NoCotizacion <> "" Then

            Dim ConAdiDG5 As XElement = Nothing
            Dim ConAdiDG6 As XElement = Nothing
            Dim ConAdiDG7 As XElement = Nothing

            oElement.Add(ConAdiDG5, ConAdiDG6, ConAdiDG7)
        End If

        Return oElement


    End Function
    ''' <summary>
    ''' Builds the ConsideracionesAdicionalesDG variant, with the same empty-value rule as the DA
    ''' and DV builders.
    ''' </summary>
    Public Function ConAdiDG(ByVal NoConsideracion As String, ByVal sTipoRegla As String, ByVal sValorRegla As String) As XElement
        If sValorRegla = "" Then Return Nothing

        Dim oConAdiDa = <ConsideracionesAdicionalesDG
                            NoConsideracion=<%= NoConsideracion %>>
                            <TipoRegla>
                                <%= sTipoRegla %>
                            </TipoRegla>
                            <ValorRegla>
                                <%= sValorRegla %>
                            </ValorRegla>
                        </ConsideracionesAdicionalesDG>
        Return oConAdiDa
    End Function
    ''' <summary>
    ''' Emits the premium block with every amount empty except Derecho. Assigning 0.01 to Value
    ''' converts the Double with the current culture, so it reads 0,01 under a comma-decimal
    ''' culture.
    ''' </summary>
    Public Function Primas(ByVal Obj As PolizaVO) As XElement
        Dim oElement = <Primas></Primas>

        Dim oPrimaNeta = <PrimaNeta></PrimaNeta>
        Dim oDerecho = <Derecho></Derecho>
        oDerecho.Value = 0.01
        Dim oRecargo = <Recargo></Recargo>
        Dim oImpuesto = <Impuesto></Impuesto>
        Dim oPrimaTotal = <PrimaTotal></PrimaTotal>
        Dim oComision = <Comision></Comision>

        oElement.Add(oPrimaNeta, oDerecho, oRecargo, oImpuesto, oPrimaTotal, oComision)
        Return oElement
    End Function
    ''' <summary>
    ''' Computes a check digit for a five-digit key. Digits in positions 1, 3 and 5 are summed and
    ''' tripled, and those in positions 2 and 4 are added. The result is how far that total lies
    ''' below the next multiple of ten, or 0 when it already is one. The total cannot exceed 27*3+18
    ''' = 99, so the chain of subtractions always ends at 10 or less.
    ''' </summary>
    Public Function DígitoVerificador(ByVal cAmis As Integer) As Integer
        Dim sAmis As String = ""
        Dim Par As Integer = 0
        Dim Non As Integer = 0
        Dim spar As String = "" ' 00
        Dim sNon As String = "" ' 00
        Dim cap As Integer = 0
        Dim ant As Integer = 0

        ' Left padding restores the leading zeros lost when the key became an Integer, so 52
        ' becomes 00052. Characters past the fifth are never read.
        sAmis = cAmis.ToString.PadLeft(5, "0")

        Dim colAmis As New ArrayList
        colAmis.AddRange(sAmis.ToCharArray())

        ' For 00052, Par = 0+0+2 = 2, tripled to 6, and Non = 0+5 = 5, so cap = 11.
        Dim disc1 As String = CStr(colAmis.Item(0))
        Dim disc2 As String = CStr(colAmis.Item(2))
        Dim disc3 As String = CStr(colAmis.Item(4))
        Dim disc4 As String = CStr(colAmis.Item(1))
        Dim disc5 As String = CStr(colAmis.Item(3))

        Par = CInt(disc1) + CInt(disc2) + CInt(disc3)
        Non = CInt(disc4) + CInt(disc5)

        spar = Par.ToString.PadLeft(2, "0")
        Par = CDbl(spar) * 3

        sNon = Non.ToString.PadLeft(2, "0")
        Non = CInt(sNon)

        cap = Par + Non

        ' For cap 11, ant starts at 89 and steps through 79, 69 and so on down to 19, then 20 - 11
        ' = 9 is returned. For cap 30, 100 - 30 = 70 is a multiple of ten and the digit is 0.
        ant = 100 - cap
        If ant = 10 OrElse ant = 20 OrElse ant = 30 OrElse ant = 40 OrElse ant = 50 OrElse
            ant = 60 OrElse ant = 70 OrElse ant = 80 OrElse ant = 90 OrElse ant = 100 Then
            ant = 0
        Else
            If ant > 10 Then
                ant = 90 - cap

                If ant > 10 Then
                    ant = 80 - cap

                    If ant > 10 Then
                        ant = 70 - cap

                        If ant > 10 Then
                            ant = 60 - cap

                            If ant > 10 Then
                                ant = 50 - cap

                                If ant > 10 Then
                                    ant = 40 - cap

                                    If ant > 10 Then
                                        ant = 30 - cap

                                        If ant > 10 Then
                                            ant = 20 - cap

                                            If ant > 10 Then
                                                ant = 10 - cap
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        Return ant
    End Function
    ''' <summary>
    ''' Reads a yymmdd date from an RFC string, starting at index 3 for 12 characters and at index 4
    ''' for 13. For example, 850315 at that position gives year 85, month 03 and day 15. Years below
    ''' 20 go to the 2000s and the rest to the 1900s, so 19 gives 2019 and 20 gives 1920. The result
    ''' is the day count from 31/12/1967, so 01/01/1968 gives 1.
    ''' </summary>
    Public Function FechaRfc(ByVal RFC As String) As Integer
        Dim Ano As Integer
        Dim Mes As String
        Dim Dia As String

        Select Case RFC.Length
            Case 12
                Ano = RFC.Substring(3, 2)
                Mes = RFC.Substring(5, 2)
                Dia = RFC.Substring(7, 2)
            Case 13
                Ano = RFC.Substring(4, 2)
                Mes = RFC.Substring(6, 2)
                Dia = RFC.Substring(8, 2)
        End Select
        If Ano < 20 Then
            Ano = Ano + 2000
        Else
            Ano = Ano + 1900
        End If

        ' DateDiff receives the dates as text, parsed with the current culture, so the
        ' day/month/year order must match that culture. A length other than 12 or 13 leaves Ano at
        ' 0 and the day and month unset, so no valid date string is formed.
        Return DateDiff("d", "31/12/1967", Dia + "/" + Mes + "/" + Ano.ToString)
    End Function
    ''' <summary>
    ''' Uses the same extraction and century rule as FechaRfc but returns the date as a dd/MM/yyyy
    ''' string; 850315 gives 15/03/1985.
    ''' </summary>
    Public Function FechaConst(ByVal RFC As String) As String
        Dim Ano As Integer
        Dim Mes As String
        Dim Dia As String

        Select Case RFC.Length
            Case 12
                Ano = RFC.Substring(3, 2)
                Mes = RFC.Substring(5, 2)
                Dia = RFC.Substring(7, 2)
            Case 13
                Ano = RFC.Substring(4, 2)
                Mes = RFC.Substring(6, 2)
                Dia = RFC.Substring(8, 2)
        End Select
        If Ano < 20 Then
            Ano = Ano + 2000
        Else
            Ano = Ano + 1900
        End If

        Return Dia + "/" + Mes + "/" + Ano.ToString
    End Function
    ''' <summary>
    ''' Returns package 1 for every plan type unless a subclass overrides it.
    ''' </summary>
    Public Overridable Function Paquete(ByVal Tipo As Enums.TipoPlan) As String
        Return "1"
    End Function
    ''' <summary>
    ''' Returns C for every payment form; the payment messages use plazo instead, which maps the
    ''' forms one by one.
    ''' </summary>
    Public Overridable Function Pago(ByVal Forma As Enums.FormaPago) As String
        Return "C"
    End Function
    ''' <summary>
    ''' Builds the card collection message. It holds the business and policy numbers, the card data,
    ''' the agent and payment term, and empty Recibos and CodigoError elements, with Pid sent empty.
    ''' </summary>
    Public Function CobroOpl(ByVal ObjC As CobroVO, ByVal Obj As PolizaVO) As XElement
        Dim oElement = <oplCollection xmlns=""></oplCollection>

        Dim oCollection = <Collection
                              NoNegocio=<%= Obj.Config.Qualitas.NoNegocio %>
                              NoPoliza=<%= Obj.NoPoliza %>
                              Pid="">
                              <%= collectionData(ObjC) %>
                              <%= insuranceData(Obj) %>
                              <Recibos/>
                              <CodigoError/>
                          </Collection>

        oElement.Add(oCollection)
        Return oElement
    End Function
    ''' <summary>
    ''' Copies the card and cardholder fields as they are into lower-case elements in a fixed order;
    ''' only the card type is translated, through [type].
    ''' </summary>
    Public Function collectionData(ByVal Obj As CobroVO) As XElement
        Dim oElement = <collectionData></collectionData>

        Dim oType = <type></type>
        oType.Value = [type](Obj.DatosTarjeta.TipoTarjeta)
        Dim oUserkey = <userkey></userkey>
        oUserkey.Value = Obj.User
        Dim oName = <name></name>
        oName.Value = Obj.DatosTarjetahabiente.Nombre
        Dim oNumber = <number></number>
        oNumber.Value = Obj.DatosTarjeta.NoTarjeta
        Dim oBankCode = <bankcode></bankcode>
        oBankCode.Value = Obj.DatosTarjeta.IDBanco
        Dim oExpMonth = <expmonth></expmonth>
        oExpMonth.Value = Obj.DatosTarjeta.FechaExpiracion.Mes
        Dim oExpYear = <expyear></expyear>
        oExpYear.Value = Obj.DatosTarjeta.FechaExpiracion.Anio
        Dim oCvvcsc = <cvv-csc></cvv-csc>
        oCvvcsc.Value = Obj.DatosTarjeta.CodigoSeguridad

        oElement.Add(oType, oUserkey, oName, oNumber, oBankCode, oExpMonth, oExpYear, oCvvcsc)
        Return oElement
    End Function
    ''' <summary>
    ''' Brackets are needed because Type is a reserved word in VB. The AmericanExpress enum member
    ''' maps to AL and every other card type to CL.
    ''' </summary>
    Public Function [type](ByVal Tpo As TpoTarjeta) As String
        Select Case Tpo
            Case TpoTarjeta.AmericanExpress
                Return "AL"
            Case Else
                Return "CL"

        End Select
    End Function
    ''' <summary>
    ''' Sends the agent number as akey and the payment-term code from plazo.
    ''' </summary>
    Public Function insuranceData(ByVal Obj As PolizaVO) As XElement
        Dim oElement = <insuranceData></insuranceData>

        Dim oAkey = <akey></akey>
        oAkey.Value = Obj.Config.Qualitas.NoAgente
        Dim oPlazoPago = <PlazoPago></PlazoPago>
        oPlazoPago.Value = plazo(Obj.FormaPago)

        oElement.Add(oAkey, oPlazoPago)
        Return oElement
    End Function
    ''' <summary>
    ''' Anual and Contado both give C, SemiAnual S, Trimestral T and Mensual M. Any other form
    ''' returns the empty string, which is written as an empty PlazoPago.
    ''' </summary>
    Public Function plazo(ByVal Tpo As Enums.FormaPago) As String
        Dim tPago As String = ""
        Select Case Tpo
            Case Enums.FormaPago.Anual
                tPago = "C"
            Case Enums.FormaPago.Contado
                tPago = "C"
            Case Enums.FormaPago.SemiAnual
                tPago = "S"
            Case Enums.FormaPago.Trimestral
                tPago = "T"
            Case Enums.FormaPago.Mensual
                tPago = "M"
        End Select

        Return tPago
    End Function

    ''' <summary>
    ''' Uses the same envelope as CobroOpl, but with an Edition element that carries only the card
    ''' data, without insurance data or receipts.
    ''' </summary>
    Public Function CobroEdOpl(ByVal ObjC As CobroVO, ByVal Obj As PolizaVO) As XElement
        Dim oElement = <oplCollection xmlns=""></oplCollection>

        Dim oEdition = <Edition
                           NoNegocio=<%= Obj.Config.Qualitas.NoNegocio %>
                           NoPoliza=<%= Obj.NoPoliza %>
                           Pid="">
                           <%= collectionData(ObjC) %>
                           <CodigoError/>
                       </Edition>

        oElement.Add(oEdition)
        Return oElement
    End Function
    ''' <summary>
    ''' Builds the cancellation message, putting cancellation data where the collection message puts
    ''' card data.
    ''' </summary>
    Public Function CobroCanOpl(ByVal ObjC As CobroVO, ByVal Obj As PolizaVO) As XElement
        Dim oElement = <oplCollection xmlns=""></oplCollection>

        Dim oCancelation = <Cancelation
                               NoNegocio=<%= Obj.Config.Qualitas.NoNegocio %>
                               NoPoliza=<%= Obj.NoPoliza %>
                               Pid="">
                               <%= cancelationData(ObjC) %>
                               <CodigoError/>
                           </Cancelation>


        oElement.Add(oCancelation)
        Return oElement
    End Function
    ''' <summary>
    ''' fcp is the machine's current date at call time in yyyy-MM-dd. The reason is always the fixed
    ''' text Tarjeta Declinada, whatever led to the cancellation.
    ''' </summary>
    Public Function cancelationData(ByVal Obj As CobroVO) As XElement
        Dim oElement = <cancelationData></cancelationData>

        Dim oFcp = <fcp></fcp>
        oFcp.Value = Format(Today, "yyyy-MM-dd")
        Dim oCuser = <cuser></cuser>
        oCuser.Value = Obj.User
        Dim oReason = <reason></reason>
        oReason.Value = "Tarjeta Declinada"


        oElement.Add(oFcp, oCuser, oReason)
        Return oElement
    End Function

    ''' <summary>
    ''' Needs only the policy number. It builds a Collection with empty Pid and token whose
    ''' collectionData holds just the poliza element.
    ''' </summary>
    Public Function ReferenciadoOpl(ByVal NoPoliza As String) As XElement
        Dim oElement = <oplCollection xmlns=""></oplCollection>

        Dim oCollection = <Collection
                              Pid=""
                              token="">
                              <collectionData>
                                  <poliza><%= NoPoliza %></poliza>
                              </collectionData>
                          </Collection>
        oElement.Add(oCollection)
        Return oElement
    End Function
End Class
