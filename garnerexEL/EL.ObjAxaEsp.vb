''' <summary>
''' Builds the XML request documents sent to AXA for a vehicle policy, one for a quote and one for
''' issuance, from the data in a PolizaVO. CotizacionAxa produces a short request holding the
''' coverage dates, the vehicle catalogue key and the tariff. EmisionAxa produces a fuller request
''' that adds the contract holder, vehicle identifiers, the agent number and the habitual driver.
''' Both call Meses to turn the plan type into a month count for the end date, and both split the
''' AXA vehicle key the same way. No state is kept between calls, and each function reads only its
''' argument.
''' </summary>
Public Class ObjAxaEsp

    ''' <summary>
    ''' Returns the quote request as an XElement for the caller to serialize. Both dates use the
    ''' dd/MM/yyyy format, and the end date is the start date plus the months from Meses: a start of
    ''' 15/03/2024 on a Trimestral plan gives 15/06/2024.
    ''' </summary>
    Public Function CotizacionAxa(ByVal Obj As VO.PolizaVO, Optional Coti As String = "") As XElement
        ' The last two characters of the key become Tipo and the rest become Marca, so "ABC12"
        ' gives Marca "ABC" and Tipo "12". A key shorter than two characters makes Substring throw
        ' ArgumentOutOfRangeException.
        Dim clave As String = Obj.Vehiculo.Axa.Clave
        Dim i As Integer = clave.Length

        ' Clase and Tarifa have every CRLF and every space removed so the catalogue codes arrive
        ' as single tokens. AddMonths clamps to the last valid day, so 31/01 plus one month gives
        ' the end of February. If Meses returns 0, FechaHasta equals FechaDesde.
        Dim ElementRoot = <Solicitud
                              xmlns:xsi="http://www.w3.org/2001/XMLSchema-instance"
                              xsi:noNamespaceSchemaLocation="https://agentesqa.axa.com.mx/XSD/CotizacionExpress.xsd">
                              <Poliza>
                                  <NombreProducto>DEMOSTRADORAS_NISSAN</NombreProducto>
                                  <TipoPoliza>COLECTIVA</TipoPoliza>
                                  <SeriePoliza>DAW0</SeriePoliza>
                                  <TipoVigencia>ANUAL</TipoVigencia>
                                  <FechaDesde><%= Obj.FechaInicio.ToString("dd/MM/yyyy") %></FechaDesde>
                                  <FechaHasta><%= Obj.FechaInicio.AddMonths(Meses(Obj.TipoPlan)).ToString("dd/MM/yyyy") %></FechaHasta>
                                  <FormaPago>CONTADO</FormaPago>
                                  <IVA>16</IVA>
                                  <Subramo>AUTOS</Subramo>
                                  <TipoVehiculo>RESIDENTES</TipoVehiculo>
                                  <Vehiculo>
                                      <Modelo><%= Obj.Vehiculo.Modelo %></Modelo>
                                      <Valor><%= Obj.Vehiculo.Valor %></Valor>
                                      <EdoPlacas>0</EdoPlacas>
                                      <Catalogo>
                                          <Propio>
                                              <Marca><%= clave.Substring(0, i - 2) %></Marca>
                                              <Tipo><%= clave.Substring(i - 2, 2) %></Tipo>
                                              <Clase><%= Obj.Vehiculo.Axa.Tipo.Replace(vbCrLf, "").Replace(" ", "") %></Clase>
                                          </Propio>
                                      </Catalogo>
                                  </Vehiculo>
                                  <PorcentajeValor>100</PorcentajeValor>
                                  <EsValorComercial>NO</EsValorComercial>
                                  <CondicionesEmision>
                                      <Tarifa><%= Obj.Vehiculo.Axa.Ramo.Replace(vbCrLf, "").Replace(" ", "") %></Tarifa>
                                      <Paquete>AUTOSDAW_CRCP</Paquete>
                                  </CondicionesEmision>
                              </Poliza>
                          </Solicitud>
        Return ElementRoot
    End Function

    ''' <summary>
    ''' Returns the issuance request. The Titular block is filled from Contratante, and
    ''' ConductorHabitual is filled from Asegurado. Dates and the vehicle key are handled exactly as
    ''' in CotizacionAxa.
    ''' </summary>
    Public Function EmisionAxa(ByVal Obj As VO.PolizaVO) As XElement
        Dim clave As String = Obj.Vehiculo.Axa.Clave
        ' Used below to split the key into Marca and the two-character Tipo. The key must be at
        ' least two characters long, or Substring throws.
        Dim i As Integer = clave.Length
        Dim Placas As String = Obj.Vehiculo.Placas
        ' Only the exact value "SN" is replaced by "PERMISO". Any other plate value, empty
        ' included, is sent unchanged.
        If Placas = "SN" Then Placas = "PERMISO"

        Dim TpAsegurado As String = Obj.Asegurado.TpoPersona
        ' Only "M" maps to MORAL. Every other value, including an empty one, is sent as FISICA.
        If TpAsegurado = "M" Then TpAsegurado = "MORAL" Else TpAsegurado = "FISICA"
        Dim TpoPersona As String = Obj.Contratante.TpoPersona
        ' The contract holder's type follows the same rule as the insured's, with only "M" giving
        ' MORAL.
        If TpoPersona = "M" Then TpoPersona = "MORAL" Else TpoPersona = "FISICA"
        Dim genero As String = Obj.Asegurado.Genero
        ' Only "H" maps to MASCULINO. Every other value becomes FEMENINO.
        If genero = "H" Then genero = "MASCULINO" Else genero = "FEMENINO"
        ' Names and streets have their periods and commas removed, and Colonia is cut to its first
        ' 20 characters with Left. CveEstado5 goes through CInt, so "09" is sent as 9 and a
        ' non-numeric value throws InvalidCastException. CalleNumero joins street, outside number
        ' and inside number with spaces, so an empty inside number leaves a trailing space.
        ' Telefono concatenates the area code and the number with no separator.
        Dim ElementRoot = <Solicitud
                              xmlns:xsi="http://www.w3.org/2001/XMLSchema-instance"
                              xsi:noNamespaceSchemaLocation="https://portal.axa.com.mx/XSD/Solicitud.xsd">
                              <Poliza>
                                  <NombreProducto>DEMOSTRADORAS_NISSAN</NombreProducto>
                                  <Generales>
                                      <TipoPoliza>COLECTIVA</TipoPoliza>
                                      <TipoMovimiento>EMISION</TipoMovimiento>
                                      <SeriePoliza>DAW0</SeriePoliza>
                                      <TipoVigencia>ANUAL</TipoVigencia>
                                      <FechaDesde><%= Obj.FechaInicio.ToString("dd/MM/yyyy") %></FechaDesde>
                                      <FechaHasta><%= Obj.FechaInicio.AddMonths(Meses(Obj.TipoPlan)).ToString("dd/MM/yyyy") %></FechaHasta>
                                      <Titular>
                                          <TipoPersona><%= TpoPersona %></TipoPersona>
                                          <Nombre><%= Obj.Contratante.RazonSoc.Replace(".", "").Replace(",", "") %></Nombre>
                                          <RFC><%= Obj.Contratante.Rfc %></RFC>
                                          <Telefono><%= Obj.Contratante.Direccion.Lada + Obj.Contratante.Direccion.Telefono %></Telefono>
                                          <Direccion>
                                              <CalleNumero><%= Obj.Contratante.Direccion.Calle.Replace(".", "").Replace(",", "") & " " & Obj.Contratante.Direccion.NoExt & " " & Obj.Contratante.Direccion.NoInt %></CalleNumero>
                                              <Colonia><%= Left(Obj.Contratante.Direccion.Colonia, 20) %></Colonia>
                                              <Poblacion><%= Obj.Contratante.Direccion.Municipio %></Poblacion>
                                              <ClaveEstado><%= CInt(Obj.Contratante.Direccion.CveEstado5) %></ClaveEstado>
                                              <ClavePoblacion>1</ClavePoblacion>
                                              <CodigoPostal><%= Obj.Contratante.Direccion.CodigoPostal %></CodigoPostal>
                                          </Direccion>
                                      </Titular>
                                      <Contrato>325</Contrato>
                                      <Sector>PUBLICO</Sector>
                                      <FormaPago>CONTADO</FormaPago>
                                      <Moneda>NACIONAL</Moneda>
                                      <IVA>16</IVA>
                                      <TipoNegocio>NORMAL</TipoNegocio>
                                      <Subramo>AUTOS</Subramo>
                                      <TipoVehiculo>RESIDENTES</TipoVehiculo>
                                      <Agente><%= Obj.Config.Axa.NoAgente %></Agente>
                                      <PorcentajeCesion>0</PorcentajeCesion>
                                      <Vehiculo>
                                          <Descripcion><%= Obj.Vehiculo.Descripcion %></Descripcion>
                                          <Modelo><%= Obj.Vehiculo.Modelo %></Modelo>
                                          <Valor><%= Obj.Vehiculo.Valor %></Valor>
                                          <Serie><%= Obj.Vehiculo.Serie %></Serie>
                                          <Motor><%= Obj.Vehiculo.Motor %></Motor>
                                          <Placas><%= Placas %></Placas>
                                          <EdoPlacas>0</EdoPlacas>
                                          <Ocupantes>0</Ocupantes>
                                          <Tonelaje>0</Tonelaje>
                                          <Uso>NORMAL</Uso>
                                          <Servicio>PARTICULAR</Servicio>
                                          <Catalogo>
                                              <Propio>
                                                  <Marca><%= clave.Substring(0, i - 2) %></Marca>
                                                  <Tipo><%= clave.Substring(i - 2, 2) %></Tipo>
                                                  <Clase><%= Obj.Vehiculo.Axa.Tipo.Replace(vbCrLf, "").Replace(" ", "") %></Clase>
                                              </Propio>
                                          </Catalogo>
                                      </Vehiculo>
                                      <PorcentajeValor>100</PorcentajeValor>
                                      <EsValorComercial>NO</EsValorComercial>
                                      <CondicionesEmision>
                                          <Tarifa><%= Obj.Vehiculo.Axa.Ramo.Replace(vbCrLf, "").Replace(" ", "") %></Tarifa>
                                          <DescuentoPorVolumen>0</DescuentoPorVolumen>
                                          <PorcentajeCoaseguro>0</PorcentajeCoaseguro>
                                          <Afianzadora>AUSA</Afianzadora>
                                          <Servidora>AXA 2005</Servidora>
                                          <ProrratearDerechos>NO</ProrratearDerechos>
                                          <Paquete>AUTOSDAW_CRCP</Paquete>
                                      </CondicionesEmision>
                                  </Generales>
                                  <ConductorHabitual>
                                      <Nombre><%= Obj.Asegurado.RazonSoc.Replace(".", "").Replace(",", "") %></Nombre>
                                      <ApPaterno>.</ApPaterno>
                                      <ApMaterno/>
                                      <RFC><%= Obj.Asegurado.Rfc %></RFC>
                                      <Sexo><%= genero %></Sexo>
                                      <Edad><%= Obj.Asegurado.Edad %></Edad>
                                      <Ocupacion><%= Obj.Asegurado.Adicionales.Ocupacion %></Ocupacion>
                                      <CalleNumero><%= Obj.Asegurado.Direccion.Calle.Replace(".", "").Replace(",", "") & " " & Obj.Asegurado.Direccion.NoExt & " " & Obj.Asegurado.Direccion.NoInt %></CalleNumero>
                                      <Colonia><%= Left(Obj.Asegurado.Direccion.Colonia, 20) %></Colonia>
                                      <Poblacion><%= Obj.Asegurado.Direccion.Municipio %></Poblacion>
                                      <ClaveEstado><%= CInt(Obj.Asegurado.Direccion.CveEstado5) %></ClaveEstado>
                                      <ClavePoblacion>0</ClavePoblacion>
                                      <CodigoPostal><%= Obj.Asegurado.Direccion.CodigoPostal %></CodigoPostal>
                                      <Amparar>NO</Amparar>
                                  </ConductorHabitual>
                              </Poliza>
                          </Solicitud>
        ' Nothing is validated here beyond what the conversions enforce. A missing nested object,
        ' such as Direccion or Adicionales, surfaces as a NullReferenceException while the literal
        ' is built.
        Return ElementRoot
    End Function

    ''' <summary>
    ''' Converts the plan type to the number of months added to FechaInicio for FechaHasta. Anual
    ''' gives 12, Trimestral gives 3 and Mensual gives 1.
    ''' </summary>
    Public Function Meses(ByVal tp As VO.Enums.TipoPlan) As Integer
        ' Any plan value not listed in the Select leaves this at 0, so both requests then carry
        ' the same start and end date instead of failing.
        Dim a As Integer = 0
        Select Case tp
            Case VO.Enums.TipoPlan.Anual
                a = 12
            Case VO.Enums.TipoPlan.Mensual
                a = 1
            Case VO.Enums.TipoPlan.Trimestral
                a = 3
        End Select
        ' The returned count is used directly by AddMonths in both request builders.
        Return a
    End Function

End Class
