' Builds the XML request bodies for quoting and issuing AXA auto policies, and the card-payment
' block that can be attached to an issue. Claves reads the vehicle version's AMIS key, class and
' subramo from vwAxa and derives brand, type, rate and volume discount. CotizacionAxa and
' EmisionAxa both call Claves first, choose deductibles from the plan, and fill a Solicitud tree
' from PolizaVO and the shared General coverage values. EmisionAxa then counts the stored payments
' and may call PagoAxa, which reads the card receipt, splits the holder's name and gets a card
' token through TokenAxa. The resulting reference is written back to the Poliza row, and Pago maps
' the payment frequency to the text both requests send.
Imports garnerex.VO
Imports System.Xml.Linq
Imports garnerex.VO.Enums
Imports garnerex.EL.Axa

''' <summary>
''' Has no fields, so every call works only from its arguments, the database and the shared General
''' values.
''' </summary>
Public Class ObjAxaInd
    ''' <summary>
    ''' Returns the full AMIS key and fills the ByRef outputs from the single vwAxa row for the
    ''' version ID. Only Rows(0) is read, so the ID must have at least one row in the view. Tarifa
    ''' and Descuento are set only for subramos 2 and 4. For any other subramo they keep the values
    ''' the caller passed in, which for both callers are Nothing and 0.
    ''' </summary>
    Public Function Claves(ByVal ID As Integer, ByRef Marca As String, ByRef Tipo As String, ByRef Clase As String, ByRef Tarifa As String, ByRef SubRamo As String, ByRef TipoVehiculo As String, _
                           ByRef Descuento As Decimal, ByVal Obj As AxaClass) As String
        Dim Dt As DataTable = generico.Instancia.Selecciona("SELECT Amis, ClaseID, TipoVehicular, Tarifa, SubramoID FROM vwAxa WHERE VersionID = '" & ID & "' ", "AdmonConnectionString", False)
        Clase = Dt.Rows(0).Item("ClaseID").ToString
        SubRamo = Dt.Rows(0).Item("SubramoID").ToString
        ' The AMIS key is split so its last two characters become Tipo and everything before them
        ' becomes Marca. For example "12345" gives Marca "123" and Tipo "45". The key needs at
        ' least two characters for the Substring call to succeed.
        Dim Amis = Dt.Rows(0).Item("Amis").ToString
        Dim t = Amis.Length
        Marca = Amis.Substring(0, t - 2)
        Tipo = Right(Amis, 2)

        ' The numeric subramo code is replaced by the text the request expects. Autos take the
        ' general discount and rate from the AXA config, and trucks take the Pk pair. Every other
        ' code is sent as MOTOS.
        Select Case SubRamo
            Case "2"
                SubRamo = "AUTOS"
                Descuento = Obj.Descuento
                Tarifa = Obj.Tarifa
            Case "4"
                SubRamo = "CAMIONES"
                Descuento = Obj.DescuentoPk
                Tarifa = Obj.TarifaPk
            Case Else
                SubRamo = "MOTOS"
        End Select

        ' Clase keeps its raw code, which is sent as Catalogo/Clase. Only TipoVehiculo receives
        ' the label, and any code not listed gives an empty TipoVehiculo.
        Select Case Clase
            Case "1"
                TipoVehiculo = "RESIDENTES"
            Case "2"
                TipoVehiculo = "CLASICOS"
            Case "3"
                TipoVehiculo = "MOTOCICLETAS"
            Case "4"
                TipoVehiculo = "AUTOBUSES"
            Case "5"
                TipoVehiculo = "PICK-UP"
            Case "6"
                TipoVehiculo = "REMOLQUES"
            Case "11"
                TipoVehiculo = "TURISTAS"
            Case Else
                TipoVehiculo = ""
        End Select
        Return Amis
    End Function
    ''' <summary>
    ''' Gets a card token in two steps: an access token for the quote number, then a Tokenizar call
    ''' that carries that access token and the card data. An empty access token or an empty
    ''' Tokenizar result makes this return "". msg is passed by reference to both calls, so anything
    ''' they write reaches the caller.
    ''' </summary>
    Public Function TokenAxa(ByVal obj As Axa.obj.Cobro, ByRef msg As String) As String
        Dim tk = Cotizador.Instancia().ObtenerToken(obj.NoCotizacion, msg)
        If tk = "" Then Return ""
        ' The same value is sent as the header's sistemaId and as data.referencia. For example,
        ' NoCotizacion "C123140509" gives "SRV007+C123140509+0".
        Dim sistemaId = "SRV007+" & obj.NoCotizacion & "+0"
        ' A new GUID is generated for each tokenization request and sent as the header UUID.
        Dim UUID = Guid.NewGuid
        Dim objtoken = New Axa.obj.Token() With {
        .AXAHeaderReq = New Axa.obj.AXAHeaderReq() With {
            .ramo = "COL",
            .medio = "Internet",
            .transaccion = "IND",
            .evento = "E",
            .segmento = "O",
            .rol = "Agente",
            .sistemaId = sistemaId,
            .version = "1.0",
            .UUID = UUID.ToString,
            .fechaHora = Format(Now, "yyyy-MM-ddTHH:mm:ss")
            },
        .data = New Axa.obj.data With {
                .referencia = sistemaId,
                .datosTarjeta = New Axa.obj.datosTarjeta() With {
                    .PAN = obj.NoTarjeta
                },
                .nombre = obj.nombre,
                .apellidoPaterno = obj.paterno,
                .apellidoMaterno = obj.materno,
                .MSI = 0,
                .fechaVencimiento = obj.vencimiento,
                .email = obj.email
        }
    }

        Dim r = Cotizador.Instancia.Tokenizar(objtoken, tk, msg)
        If r = "" Then Return ""
        Return r
    End Function
    ''' <summary>
    ''' Builds the CotizacionExpress request from the policy data and returns it unsent. Claves must
    ''' run first because Marca, Tipo, Clase, Tarifa, Descuento, SubRamo and TipoVehiculo all come
    ''' from it.
    ''' </summary>
    Public Function CotizacionAxa(ByVal Obj As PolizaVO, Optional ByVal Coti As String = "") As XElement
        Dim Marca As String, Tipo As String, Clase As String, Tarifa As String, Descuento As Decimal, SubRamo As String, TipoVehiculo As String
        Claves(Obj.Vehiculo.ID, Marca, Tipo, Clase, Tarifa, SubRamo, TipoVehiculo, Descuento, Obj.Config.Axa)
        ' The deductibles start from the shared General values. Plan_A overrides only the
        ' material-damage deductible with 99, and Plan_D overrides both deductibles with 99. Every
        ' other plan keeps the General values.
        Dim Dm As Integer = General.CobDM
        Dim Rt As Integer = General.CobRT
        Select Case Obj.TipoPlan
            Case TipoPlan.Plan_A
                Dm = 99
            Case TipoPlan.Plan_D
                Dm = 99
                Rt = 99
        End Select
        ' EsValorComercial and DeducibleValorComercial are "SI" only when the vehicle value is 0.
        ' RCBienes and RCPersonas are sent in thousands, so a CobRCBP of 500000 goes out as 500.
        ' When the first four characters of General.Config match those of the literal, several
        ' things change: GastosMedicos is multiplied by 0.2, RCPersonas uses CobRCL, ExtensionRC
        ' is forced to "SI", and Plan_C adds AutoSustituto 16200 with ExencionDeducible "SI".
        ' Clase 5 sends Accidentes 100000 instead of CobMC. The conductor's names are sent as "X".
        Dim RS As New XElement("Solicitud",
        New XAttribute(XNamespace.Xmlns + "xsi", "http://www.w3.org/2001/XMLSchema-instance"),
        New XAttribute(XNamespace.Get("http://www.w3.org/2001/XMLSchema-instance") + "noNamespaceSchemaLocation", "https://portal.axa.com.mx/XSD/CotizacionExpress.xsd"),
             New XElement("Poliza",
                    New XElement("NombreProducto", Obj.Config.Axa.Producto),
                    New XElement("TipoPoliza", Obj.Config.Axa.TipoPoliza),
                    New XElement("SeriePoliza", Obj.Config.Axa.Serie),
                    New XElement("TipoVigencia", "ANUAL"),
                    New XElement("FechaDesde", Obj.FechaInicio.ToString("dd/MM/yyyy")),
                    New XElement("FechaHasta", Obj.FechaTermino.ToString("dd/MM/yyyy")),
                    New XElement("FormaPago", Pago(Obj.FormaPago)),
                    New XElement("IVA", "16"),
                    New XElement("Subramo", SubRamo),
                    New XElement("TipoVehiculo", TipoVehiculo),
                    New XElement("Vehiculo",
                        New XElement("Modelo", Obj.Vehiculo.Modelo),
                        New XElement("Valor", Obj.Vehiculo.Valor),
                        New XElement("EdoPlacas", Obj.Asegurado.Direccion.CodEstado),
                        New XElement("Catalogo",
                            New XElement("Propio",
                                New XElement("Marca", Marca),
                                New XElement("Tipo", Tipo),
                                New XElement("Clase", Clase)
                            )
                        )
                    ),
                    New XElement("PorcentajeValor", "100"),
                    New XElement("EsValorComercial", IIf(Obj.Vehiculo.Valor = 0, "SI", "NO")),
                    New XElement("CondicionesEmision",
                        New XElement("Tarifa", Tarifa),
                        New XElement("DescuentoPorVolumen", Descuento),
                        New XElement("Coberturas",
                            New XElement("Deducibles",
                                New XElement("DanosMateriales", Dm),
                                New XElement("RoboTotal", Rt),
                                New XElement("ResponsabilidadCivil", "0")
                            ),
                            New XElement("SumasAseguradas",
                                New XElement("RCBienes", General.CobRCBP / 1000),
                                New XElement("GastosMedicos", General.CobGM / 1 * If(Left(General.Config, 4) = Left("DALLATIA", 4), 0.2, 1)),
                                New XElement("EquipoEspecial", "0"),
                                New XElement("Adaptaciones", "0"),
                                New XElement("Accidentes", If(Clase = 5, 100000, General.CobMC)),
                                New XElement("AutoSustituto", If(Left(General.Config, 4) = Left("DALLATIA", 4), If(Obj.TipoPlan = TipoPlan.Plan_C, 16200, 0), 0)),
                                New XElement("Fianza", General.CobPL),
                                New XElement("RCPersonas", If(Left(General.Config, 4) = Left("DALLATIA", 4), General.CobRCL, General.CobRC) / 1000)
                            ),
                            New XElement("Viajero", "NO"),
                            New XElement("ExencionDeducible", If(Left(General.Config, 4) = Left("DALLATIA", 4), If(Obj.TipoPlan = TipoPlan.Plan_C, "SI", "NO"), "NO")),
                            New XElement("ExtensionRC", If(Left(General.Config, 4) = Left("DALLATIA", 4), "SI", If(General.CobRExt > 0, "SI", "NO"))),
                            New XElement("AmpliacionRC", "NO"),
                            New XElement("ServicioAsistencia", If(General.CobAV > 0, "SI", "NO")),
                            New XElement("DobleRemolque", "NO"),
                            New XElement("DeducibleValorComercial", IIf(Obj.Vehiculo.Valor = 0, "SI", "NO"))
                        ),
                        New XElement("ConductoresRegistrados",
                            New XElement("Conductor",
                                New XElement("Nombre", "X"),
                                New XElement("ApPaterno", "X"),
                                New XElement("ApMaterno", "X"),
                                New XElement("Sexo", If(Obj.Asegurado.Genero = "H", "MASCULINO", "FEMENINO")),
                                New XElement("FechaNacimiento", Obj.Asegurado.FechaNacimiento.ToString("dd/MM/yyyy")),
                                New XElement("EsContratante", "SI")
                            )
                        )
                    )
                )
            )
        Return RS
    End Function
    ''' <summary>
    ''' Builds the issue request and, when payment applies, appends the card block and stores the
    ''' reference. It returns Nothing with Msg filled when the payment step fails, so callers must
    ''' check for Nothing before sending.
    ''' </summary>
    Public Function EmisionAxa(ByVal Obj As PolizaVO, ByRef Msg As String) As XElement
        Dim Marca As String, Tipo As String, Clase As String, Tarifa As String, Descuento As Decimal, SubRamo As String, TipoVehiculo As String
        ' Same key lookup and deductible choice as in CotizacionAxa. A change to either method has
        ' to be repeated in the other so that quote and issue stay consistent.
        Claves(Obj.Vehiculo.ID, Marca, Tipo, Clase, Tarifa, SubRamo, TipoVehiculo, Descuento, Obj.Config.Axa)
        Dim Dm As Integer = General.CobDM
        Dim Rt As Integer = General.CobRT
        Select Case Obj.TipoPlan
            Case TipoPlan.Plan_A
                Dm = 99
            Case TipoPlan.Plan_D
                Dm = 99
                Rt = 99
        End Select
        ' Compared with the quote request, this one wraps the general data in Generales and adds a
        ' Titular taken from Contratante. A TpoPersona of "M" sends MORAL with RazonSoc as the
        ' name. Street text loses periods and commas, Colonia is cut to 20 characters, and Placas
        ' "SN" is sent as "PERMISO". A ConductorHabitual block is added from Asegurado.
        ' ClaveEstado goes through CInt, so CveEstado5 must be numeric text. The Coberturas block
        ' matches the one in CotizacionAxa.
        Dim RS As New XElement("Solicitud",
            New XAttribute(XNamespace.Xmlns + "xsi", "http://www.w3.org/2001/XMLSchema-instance"),
            New XAttribute(XNamespace.Get("http://www.w3.org/2001/XMLSchema-instance") + "noNamespaceSchemaLocation", "https://portal.axa.com.mx/XSD/Solicitud.xsd"),
             New XElement("Poliza",
                 New XElement("NombreProducto", Obj.Config.Axa.Producto),
                 New XElement("Generales",
                     New XElement("TipoPoliza", Obj.Config.Axa.TipoPoliza),
                     New XElement("TipoMovimiento", "EMISION"),
                     New XElement("SeriePoliza", Obj.Config.Axa.Serie),
                     New XElement("TipoVigencia", "ANUAL"),
                     New XElement("FechaDesde", Obj.FechaInicio.ToString("dd/MM/yyyy")),
                     New XElement("FechaHasta", Obj.FechaTermino.ToString("dd/MM/yyyy")),
                     New XElement("Titular",
                        New XElement("TipoPersona", If(Obj.Contratante.TpoPersona = "M", "MORAL", "FISICA")),
                        New XElement("Nombre", If(Obj.Contratante.TpoPersona = "M", Obj.Contratante.RazonSoc, Obj.Contratante.Nombres)),
                        New XElement("ApPaterno", Obj.Contratante.ApellidoPat),
                        New XElement("ApMaterno", Obj.Contratante.ApellidoMat),
                        New XElement("RFC", Obj.Contratante.Rfc),
                        New XElement("Telefono", Obj.Contratante.Direccion.Lada & Obj.Contratante.Direccion.Telefono),
                        New XElement("Direccion",
                            New XElement("CalleNumero", Obj.Contratante.Direccion.Calle.Replace(".", "").Replace(",", "") & " " & Obj.Contratante.Direccion.NoExt & " " & Obj.Contratante.Direccion.NoInt),
                            New XElement("Colonia", Left(Obj.Contratante.Direccion.Colonia, 20)),
                            New XElement("Poblacion", Obj.Contratante.Direccion.Municipio),
                            New XElement("ClaveEstado", CInt(Obj.Contratante.Direccion.CveEstado5)),
                            New XElement("ClavePoblacion", "1"),
                            New XElement("CodigoPostal", Obj.Contratante.Direccion.CodigoPostal)
                        )
                     ),
                     New XElement("Sector", "PUBLICO"),
                     New XElement("FormaPago", Pago(Obj.FormaPago)),
                     New XElement("Moneda", "NACIONAL"),
                     New XElement("IVA", "16"),
                     New XElement("TipoNegocio", "NORMAL"),
                     New XElement("Subramo", SubRamo),
                     New XElement("TipoVehiculo", TipoVehiculo),
                     New XElement("Agente", Obj.Config.Axa.NoAgente),
                     New XElement("PorcentajeCesion", "0"),
                     New XElement("Vehiculo",
                        New XElement("Descripcion", Obj.Vehiculo.Descripcion),
                        New XElement("Modelo", Obj.Vehiculo.Modelo),
                        New XElement("Valor", Obj.Vehiculo.Valor),
                        New XElement("Serie", Obj.Vehiculo.Serie),
                        New XElement("Motor", Obj.Vehiculo.Motor),
                        New XElement("Placas", If(Obj.Vehiculo.Placas = "SN", "PERMISO", Obj.Vehiculo.Placas)),
                        New XElement("EdoPlacas", Obj.Asegurado.Direccion.CodEstado),
                        New XElement("Ocupantes", "0"),
                        New XElement("Tonelaje", "0"),
                        New XElement("Uso", "NORMAL"),
                        New XElement("Servicio", "PARTICULAR"),
                        New XElement("Catalogo",
                            New XElement("Propio",
                                New XElement("Marca", Marca),
                                New XElement("Tipo", Tipo),
                                New XElement("Clase", Clase)
                            )
                        )
                     ),
                     New XElement("PorcentajeValor", "100"),
                     New XElement("EsValorComercial", IIf(Obj.Vehiculo.Valor = 0, "SI", "NO")),
                     New XElement("CondicionesEmision",
                        New XElement("Tarifa", Tarifa),
                        New XElement("DescuentoPorVolumen", Descuento),
                        New XElement("PorcentajeCoaseguro", "0"),
                        New XElement("Afianzadora", "AUSA"),
                        New XElement("Servidora", "AXA 2005"),
                        New XElement("ProrratearDerechos", "NO"),
                        New XElement("Coberturas",
                            New XElement("Deducibles",
                                New XElement("DanosMateriales", Dm),
                                New XElement("RoboTotal", Rt),
                                New XElement("ResponsabilidadCivil", "0")
                            ),
                            New XElement("SumasAseguradas",
                                New XElement("RCBienes", General.CobRCBP / 1000),
                                New XElement("GastosMedicos", General.CobGM / 1 * If(Left(General.Config, 4) = Left("DALLATIA", 4), 0.2, 1)),
                                New XElement("EquipoEspecial", "0"),
                                New XElement("Adaptaciones", "0"),
                                New XElement("Accidentes", If(Clase = 5, 100000, General.CobMC)),
                                New XElement("AutoSustituto", If(Left(General.Config, 4) = Left("DALLATIA", 4), If(Obj.TipoPlan = TipoPlan.Plan_C, 16200, 0), 0)),
                                New XElement("Fianza", General.CobPL),
                                New XElement("RCPersonas", If(Left(General.Config, 4) = Left("DALLATIA", 4), General.CobRCL, General.CobRC) / 1000)
                            ),
                            New XElement("Viajero", "NO"),
                            New XElement("ExencionDeducible", If(Left(General.Config, 4) = Left("DALLATIA", 4), If(Obj.TipoPlan = TipoPlan.Plan_C, "SI", "NO"), "NO")),
                            New XElement("ExtensionRC", If(Left(General.Config, 4) = Left("DALLATIA", 4), "SI", If(General.CobRExt > 0, "SI", "NO"))),
                            New XElement("AmpliacionRC", "NO"),
                            New XElement("ServicioAsistencia", If(General.CobAV > 0, "SI", "NO")),
                            New XElement("DobleRemolque", "NO"),
                            New XElement("DeducibleValorComercial", IIf(Obj.Vehiculo.Valor = 0, "SI", "NO"))
                        )
                     )
                 ),
                 New XElement("ConductorHabitual",
                    New XElement("Nombre", Obj.Asegurado.Nombres),
                    New XElement("ApPaterno", Obj.Asegurado.ApellidoPat),
                    New XElement("ApMaterno", Obj.Asegurado.ApellidoMat),
                    New XElement("RFC", Obj.Asegurado.Rfc),
                    New XElement("Sexo", If(Obj.Asegurado.Genero = "H", "MASCULINO", "FEMENINO")),
                    New XElement("Edad", Obj.Asegurado.Edad),
                    New XElement("Ocupacion", Obj.Asegurado.Adicionales.Ocupacion),
                    New XElement("CalleNumero", Obj.Asegurado.Direccion.Calle.Replace(".", "").Replace(",", "") & " " & Obj.Asegurado.Direccion.NoExt & " " & Obj.Asegurado.Direccion.NoInt),
                    New XElement("Colonia", Left(Obj.Asegurado.Direccion.Colonia, 20)),
                    New XElement("Poblacion", Obj.Asegurado.Direccion.Municipio),
                    New XElement("ClaveEstado", CInt(Obj.Asegurado.Direccion.CveEstado5)),
                    New XElement("ClavePoblacion", "0"),
                    New XElement("CodigoPostal", Obj.Asegurado.Direccion.CodigoPostal),
                    New XElement("Amparar", "NO")
                 )
             )
         )
        ' Counts the PolizaPag rows for the quote. With 0, 1 or 2 rows a card block may be added;
        ' with 3 or more none is added and the reference becomes "No Pagado".
        Dim NumPagos = CInt(generico.Instancia.Selecciona("Select Count(PagoID) As C From PolizaPag Where NoCotizacion = '" & Replace(Obj.Code, "'", "''") & "'", "AdmonConnectionString", False).Rows(0).Item("c").ToString)
        Dim Referencia = ""
        If NumPagos < 3 Then
            ' A payment already marked Aplicado skips PagoAxa entirely. No card block is added in
            ' that case.
            If Obj.ModoPago <> ModoPago.Aplicado Then
                Dim Pay As XElement
                ' PagoElectronico is appended as the last child of Poliza, after Generales and
                ' ConductorHabitual.
                Dim Pag As XElement = RS.Elements("Poliza").FirstOrDefault
                ' PagoAxa writes both its error text and, on success, the token into Referencia,
                ' not into Msg. On failure that error text is copied into Msg, and the generic text
                ' below is used only when Msg is still empty.
                Pay = PagoAxa(Obj.Code, Obj.Asegurado.Correo, Referencia)
                If IsNothing(Pay) Then
                    If Msg = "" Then Msg = Referencia
                    If Msg = "" Then Msg = "Ocurrio un error inesperado, favor de volver a intentar."
                    Return Nothing
                Else
                    Pag.Add(Pay)
                End If
            End If
        Else
            Referencia = "No Pagado"
        End If
        ' When ModoPago is Aplicado and fewer than three payments exist, Referencia is still ""
        ' and the stored reference is left as it was.
        If Referencia <> "" Then
            ' Referencia here is either the card token from PagoAxa or "No Pagado". Single quotes
            ' are doubled in both the reference and the quote number before they go into the SQL
            ' text.
            generico.Instancia.Actualiza("Update Poliza Set Referencia = '" & Replace(Referencia, "'", "''") & "' " &
                                        " Where NoCotizacion = '" & Replace(Obj.Code, "'", "''") & "'", "AdmonConnectionString", False)
        End If
        Return RS
    End Function
    ''' <summary>
    ''' Returns the PagoElectronico element for the quote's stored card, or Nothing. Msg carries the
    ''' error text on failure and the token on success, which is why EmisionAxa passes its
    ''' Referencia variable here.
    ''' </summary>
    Public Function PagoAxa(ByVal NoCotizacion As String, ByVal Correo As String, ByRef Msg As String) As XElement
        Dim NoTarjeta As String, Cod As String, Titular As String, Vencimiento As String
        Dim paterno As String, materno As String, nombre As String
        Dim tt As New garnerex.EL.ObjRecibo
        PolizaAuto.Instancia.SeleccionaRec(NoCotizacion, tt, "", 0)
        ' When no receipt row is found, no token is requested and Nothing is returned.
        If tt.Count <> 0 Then
            ' Cod is sent as ClaveBanco. The card number itself goes only to tokenization and
            ' never into the returned XML.
            Cod = tt._CodBanco
            NoTarjeta = tt._NoTarjeta
            ' Periods are removed from the holder's name before the split, so initials such as
            ' "C." become "C".
            Titular = tt._Titular.Replace(".", "")
            Vencimiento = tt._Vencimiento
            ' The name is split on single spaces after periods are removed. So "JUAN C. PEREZ
            ' LOPEZ" gives four parts: nombre "JUAN C", paterno "PEREZ", materno "LOPEZ". Double
            ' spaces create empty parts and raise the count. One or two parts is rejected. Six or
            ' more give nombre every part but the last two, which are paterno and materno.
            Select Case Titular.Split(CChar(" ")).Count
                Case 1, 2
                    Msg = "El Titular debe de tener Nombre y dos Apellidos."
                    Return Nothing
                Case 3
                    nombre = Titular.Split(CChar(" "))(0)
                    paterno = Titular.Split(CChar(" "))(1)
                    materno = Titular.Split(CChar(" "))(2)
                Case 4
                    nombre = Titular.Split(CChar(" "))(0) & " " & Titular.Split(CChar(" "))(1)
                    paterno = Titular.Split(CChar(" "))(2)
                    materno = Titular.Split(CChar(" "))(3)
                Case 5
                    nombre = Titular.Split(CChar(" "))(0) & " " & Titular.Split(CChar(" "))(1)
                    paterno = Titular.Split(CChar(" "))(2) & " " & Titular.Split(CChar(" "))(3)
                    materno = Titular.Split(CChar(" "))(4)
                Case Else
                    Dim Partes = Titular.Split(CChar(" "))
                    nombre = String.Join(" ", Partes, 0, Partes.Length - 2)
                    paterno = Partes(Partes.Length - 2)
                    materno = Partes(Partes.Length - 1)
            End Select
        Else
            Msg = "No se encontraron los datos de pago."
            Return Nothing
        End If
        Dim paytk As New Axa.obj.Cobro
        ' The time of day is appended so the tokenization reference changes between calls. For
        ' example, quote "C123" at 14:05:09 becomes "C123140509".
        paytk.NoCotizacion = NoCotizacion & Format(Now, "HHmmss")
        paytk.NoTarjeta = NoTarjeta
        paytk.nombre = nombre
        paytk.paterno = paterno
        paytk.materno = materno
        paytk.vencimiento = Vencimiento
        paytk.email = Correo
        ' If TokenAxa returns "", Msg keeps whatever the token calls wrote, and the caller falls
        ' back to its generic text only when that is empty.
        Dim Token = TokenAxa(paytk, Msg)
        If Token = "" Then Return Nothing
        ' On success Msg is overwritten with the token, and EmisionAxa then stores that value as
        ' Referencia.
        Msg = Token
        ' Numero carries the token in place of the card number. The holder's name parts come from
        ' the split above, and automatic renewal is always requested.
        Dim Pago As New XElement("PagoElectronico",
                                    New XElement("RenovacionAutomatica", "SI"),
                                    New XElement("TipoNegocioTC", "AUTOS"),
                                    New XElement("NombreTitular", nombre),
                                    New XElement("PaternoTitular", paterno),
                                    New XElement("MaternoTitular", materno),
                                    New XElement("MiembroDesde", "0"),
                                    New XElement("Tarjetas",
                                    New XElement("Tarjeta",
                                        New XElement("Credito",
                                            New XElement("Numero", Token),
                                            New XElement("ClaveBanco", Cod)
                                            )
                                        )
                                    )
                                )
        Return Pago

    End Function
    ''' <summary>
    ''' Maps the payment frequency to the request text. Semestral, Trimestral and Mensual get their
    ''' own names, and any other FormaPago value is sent as CONTADO.
    ''' </summary>
    Public Function Pago(ByVal fp As garnerex.VO.Enums.FormaPago) As String
        Dim r As String = "CONTADO"
        Select Case fp
            Case FormaPago.Semestral
                r = "SEMESTRAL"
            Case FormaPago.Trimestral
                r = "TRIMESTRAL"
            Case FormaPago.Mensual
                r = "MENSUAL"
        End Select
        Return r
    End Function
End Class
