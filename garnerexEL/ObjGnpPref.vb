' Builds the XML request bodies, with LINQ to XML, for a remote insurance service: a catalog
' query, a quote, a policy issuance, and print, cancellation and document requests. Each builder
' starts by getting credentials from GetNuevoAcceso, copies fields from a PolizaVO into a fixed
' element layout, and returns the tree without sending it. The shared helpers are Pagos (payment
' frequency), Paquetes (package key), CoberturasP with CoberturaP (coverage list) and
' Intermediarios (intermediary element), and the quote and issuance builders call them. Issuance
' also reads stored premium amounts from the Poliza table. The print, cancellation and document
' builders need Obj.NoPoliza to be filled.
Imports Microsoft.VisualBasic
Imports System.Xml.Linq
Imports garnerex.VO
Imports garnerex.VO.Enums

''' <summary>
''' Holds no fields, so no state is kept between calls and each function can be called on its own in
''' any order. The coverage values come from the General.Cob* members, which are read at the moment
''' of the call.
''' </summary>
Public Class ObjGnpPref
    'FUNCIONES SERVICIOS ************************************************************************************************************
#Region "FUNCION SERVICIOS"
    ''' <summary>
    ''' Builds the catalog request for catalog type AUT, with one ELEMENTO whose CLAVE is AUT and
    ''' whose NOMBRE is TIPO_VEHICULO. Of the credentials it uses only Usuario and Password.
    ''' </summary>
    Function CatalogosGnp() As XElement
        Dim _G As Gnp.obj.Credenciales = Gnp.Cotizador.Instancia.GetNuevoAcceso
        Dim TipoCatalogo As Gnp.Cotizador.TipoCat = Gnp.Cotizador.TipoCat.AUT
        Dim Solicitud As XElement, _x As XElement

        Solicitud = New XElement("SOLICITUD_CATALOGO") 'SOLICITUD
        With Solicitud
            _x = New XElement("USUARIO") : _x.Add(_G.Usuario) : .Add(_x)
            _x = New XElement("PASSWORD") : _x.Add(_G.Password) : .Add(_x)
            _x = New XElement("TIPO_CATALOGO") : _x.Add(TipoCatalogo.ToString) : .Add(_x)
            ' Added with no content, so it serializes as an empty element. The quote builder fills
            ' the same element from _G.Unidad.
            .Add(New XElement("ID_UNIDAD_OPERABLE"))
            ' Formats the server's current local date as eight digits, year first, the same
            ' pattern used for the other dates in this class.
            _x = New XElement("FECHA") : _x.Add(Format(Today, "yyyyMMdd")) : .Add(_x)

            _x = New XElement("ELEMENTOS")
            With _x
                Dim __x1 As XElement, __x2 As XElement
                __x1 = New XElement("ELEMENTO")
                With __x1
                    __x2 = New XElement("CLAVE") : __x2.Add("AUT") : .Add(__x2)
                    __x2 = New XElement("NOMBRE") : __x2.Add("TIPO_VEHICULO") : .Add(__x2)
                End With
                .Add(__x1)
            End With
            .Add(_x)

        End With

        Return Solicitud

    End Function

#End Region
    'FUNCIONES INFORMACION PREDICTIVO ***********************************************************************************************
#Region "FUNCIONES INFORMACION PREDICTIVO"
    ''' <summary>
    ''' Builds the quote request in this order: SOLICITUD (credentials, validity dates, payment
    ''' data, intermediary), VEHICULO, CONTRATANTE, CONDUCTOR, then PAQUETES. The coverages are
    ''' attached last, inside the single PAQUETE.
    ''' </summary>
    Function CotizacionPrefGnp(ByVal Obj As PolizaVO) As XElement
        Dim _G As Gnp.obj.Credenciales = Gnp.Cotizador.Instancia.GetNuevoAcceso
        ' The vehicle key is cut by position, so it must have at least 9 characters or Substring
        ' throws. For example, "ABC1234XY" gives Armadora "ABC", Modelo "12", Carrocería "34" and
        ' Versión "XY", and any characters after the ninth are ignored.
        Dim str As String = Obj.Vehiculo.Gnp.Clave
        Dim Armadora = str.Substring(0, 3)
        Dim Modelo = str.Substring(3, 2)
        Dim Carrocería = str.Substring(5, 2)
        Dim Versión = str.Substring(7, 2)

        Dim Solicitud As XElement, _x As XElement, _xx As XElement

        Solicitud = New XElement("COTIZACION")
        With Solicitud
            _xx = New XElement("SOLICITUD")
            With _xx
                _x = New XElement("USUARIO") : _x.Add(_G.Usuario) : .Add(_x)
                _x = New XElement("PASSWORD") : _x.Add(_G.Password) : .Add(_x)
                _x = New XElement("ID_UNIDAD_OPERABLE") : _x.Add(_G.Unidad) : .Add(_x)
                _x = New XElement("FCH_INICIO_VIGENCIA") : _x.Add(Format(Obj.FechaInicio, "yyyyMMdd")) : .Add(_x)
                _x = New XElement("FCH_FIN_VIGENCIA") : _x.Add(Format(Obj.FechaTermino, "yyyyMMdd")) : .Add(_x)
                _x = New XElement("VIA_PAGO") : _x.Add(_G.ViaPago) : .Add(_x)
                ' Pagos returns an empty string when FormaPago is not 1–4, and PERIODICIDAD is
                ' then sent empty.
                _x = New XElement("PERIODICIDAD") : _x.Add(Pagos(_G, Obj.FormaPago)) : .Add(_x)
                _x = New XElement("ELEMENTOS")
                With _x
                    Dim __x1 As XElement, __x2 As XElement
                    __x1 = New XElement("ELEMENTO")
                    With __x1
                        __x2 = New XElement("NOMBRE") : __x2.Add("INTERMEDIARIO") : .Add(__x2)
                        __x2 = New XElement("CLAVE") : __x2.Add(_G.Intermediario) : .Add(__x2)
                        ' CLAVE and VALOR both carry the same intermediary value, which is the
                        ' same shape that Intermediarios builds for the issuance request.
                        __x2 = New XElement("VALOR") : __x2.Add(_G.Intermediario) : .Add(__x2)
                    End With
                    .Add(__x1)
                End With
                .Add(_x)
            End With
            .Add(_xx)

            _xx = New XElement("VEHICULO")
            With _xx
                _x = New XElement("SUB_RAMO") : _x.Add(_G.Ramo) : .Add(_x)
                ' The first three key characters go into TIPO_VEHICULO and are also passed to
                ' Paquetes as its tipo. Key characters 3–4 go into ARMADORA, and MODELO comes from
                ' Obj.Vehiculo.Modelo, not from the key.
                _x = New XElement("TIPO_VEHICULO") : _x.Add(Armadora) : .Add(_x)
                _x = New XElement("MODELO") : _x.Add(Obj.Vehiculo.Modelo) : .Add(_x)
                _x = New XElement("ARMADORA") : _x.Add(Modelo) : .Add(_x)
                _x = New XElement("CARROCERIA") : _x.Add(Carrocería) : .Add(_x)
                _x = New XElement("VERSION") : _x.Add(Versión) : .Add(_x)
                _x = New XElement("USO") : _x.Add(_G.Uso) : .Add(_x)
                _x = New XElement("FORMA_INDEMNIZACION") : _x.Add(_G.Indemnizacion) : .Add(_x)
                _x = New XElement("VALOR_FACTURA") : _x.Add(Obj.Vehiculo.Valor) : .Add(_x)
                ' The circulation state and postal code are taken from the insured's address, not
                ' the contracting party's.
                _x = New XElement("ESTADO_CIRCULACION") : _x.Add(Obj.Asegurado.Direccion.CodEstado) : .Add(_x)
                _x = New XElement("CODIGO_POSTAL") : _x.Add(Obj.Asegurado.Direccion.CodigoPostal) : .Add(_x)
            End With
            .Add(_xx)

            _xx = New XElement("CONTRATANTE")
            With _xx
                ' An empty TpoPersona is sent as "F" and any other value passes through unchanged.
                ' Because IIf evaluates both arguments, TpoPersona is read twice.
                _x = New XElement("TIPO_PERSONA") : _x.Add(IIf(Obj.Contratante.TpoPersona = "", "F", Obj.Contratante.TpoPersona)) : .Add(_x)
                _x = New XElement("CODIGO_POSTAL") : _x.Add(Obj.Contratante.Direccion.CodigoPostal) : .Add(_x)
            End With
            .Add(_xx)

            _xx = New XElement("CONDUCTOR")
            With _xx
                _x = New XElement("FCH_NACIMIENTO") : _x.Add(Format(Obj.Asegurado.FechaNacimiento, "yyyyMMdd")) : .Add(_x)
                ' Only Genero "H" maps to "M". Every other value, including an empty one, is sent
                ' as "F".
                _x = New XElement("SEXO") : _x.Add(IIf(Obj.Asegurado.Genero = "H", "M", "F")) : .Add(_x)
                ' The age is computed from the same birth date that is sent in FCH_NACIMIENTO, so
                ' the two always agree.
                _x = New XElement("EDAD") : _x.Add(Funciones.GetEdad(Obj.Asegurado.FechaNacimiento)) : .Add(_x)
                _x = New XElement("CODIGO_POSTAL") : _x.Add(Obj.Asegurado.Direccion.CodigoPostal) : .Add(_x)
            End With
            .Add(_xx)

            _xx = New XElement("PAQUETES")
            With _xx
                Dim __x1 As XElement, __x2 As XElement
                __x1 = New XElement("PAQUETE")
                With __x1
                    ' The persona argument is passed as "", so Paquetes always reads from the
                    ' Fisica branch of the credentials. If the key prefix is neither "AUT" nor
                    ' "CA1", or the plan is not mapped, CVE_PAQUETE is empty.
                    __x2 = New XElement("CVE_PAQUETE") : __x2.Add(Paquetes(Armadora, _G, Obj.TipoPlan, "")) : .Add(__x2)
                    __x2 = New XElement("DESC_PAQUETE") : __x2.Add(Obj.TipoPlan.ToString) : .Add(__x2)
                End With
                .Add(__x1)
            End With
            .Add(_xx)

            ' This runs after PAQUETES has been added, so FirstOrDefault finds the PAQUETE built
            ' just above. COBERTURAS therefore lands after CVE_PAQUETE and DESC_PAQUETE.
            .Elements("PAQUETES").Elements("PAQUETE").FirstOrDefault.Add(CoberturasP(Obj))

        End With

        Return Solicitud

    End Function

    ''' <summary>
    ''' Builds the issuance request. It reuses the vehicle-key slicing and package lookup from the
    ''' quote, adds agent, full contracting-party and driver details, and sends the premium amounts
    ''' stored for this quotation. OCUPACION, the company fields, the intermediary element and the
    ''' coverages are appended after the skeleton is complete.
    ''' </summary>
    Function EmisionPrefGnp(ByVal Obj As PolizaVO) As XElement
        Dim _G As Gnp.obj.Credenciales = Gnp.Cotizador.Instancia.GetNuevoAcceso
        Dim str As String : str = Obj.Vehiculo.Gnp.Clave
        Dim Armadora = str.Substring(0, 3)
        Dim Modelo = str.Substring(3, 2)
        Dim Carrocería = str.Substring(5, 2)
        Dim Versión = str.Substring(7, 2)

        Dim _primaNeta As Decimal
        Dim _impuesto As Decimal
        Dim _total As Decimal

        ' Single quotes in Obj.Code are doubled before being placed in the SQL literal. The lookup
        ' uses Obj.Code, while NUM_COTIZACION below sends Obj.NoCotizacion. Rows(0) throws if no
        ' Poliza row matches.
        With generico.Instancia.Selecciona("SELECT PrimaNeta, Impuesto, TotalPagar FROM Poliza WHERE (NoCotizacion = '" & Replace(Obj.Code, "'", "''") & "') ", "AdmonConnectionString", False)
            ' Each column goes through ToString and is then converted to Decimal implicitly. A
            ' null column yields an empty string, which cannot convert and throws.
            _primaNeta = .Rows(0).Item("PrimaNeta").ToString
            _impuesto = .Rows(0).Item("Impuesto").ToString
            _total = .Rows(0).Item("TotalPagar").ToString
        End With

        Dim Solicitud As XElement, _x As XElement, _xx As XElement, _xxx As XElement

        Solicitud = New XElement("EMISION")
        With Solicitud
            _xx = New XElement("SOLICITUD")
            With _xx
                _xxx = New XElement("USUARIO") : _xxx.Add(_G.Usuario) : .Add(_xxx)
                _xxx = New XElement("PASSWORD") : _xxx.Add(_G.Password) : .Add(_xxx)
                _xxx = New XElement("ID_UNIDAD_OPERABLE") : _xxx.Add(_G.Unidad) : .Add(_xxx)
                _xxx = New XElement("NUM_COTIZACION") : _xxx.Add(Obj.NoCotizacion) : .Add(_xxx)
                _xxx = New XElement("FCH_INICIO_VIGENCIA") : _xxx.Add(Format(Obj.FechaInicio, "yyyyMMdd")) : .Add(_xxx)
                _xxx = New XElement("FCH_FIN_VIGENCIA") : _xxx.Add(Format(Obj.FechaTermino, "yyyyMMdd")) : .Add(_xxx)
                ' The movement effect dates repeat the validity start and end dates.
                _xxx = New XElement("FCH_EFECTO_MOVIMIENTO") : _xxx.Add(Format(Obj.FechaInicio, "yyyyMMdd")) : .Add(_xxx)
                _xxx = New XElement("FCH_FIN_EFECTO_MOVIMIENTO") : _xxx.Add(Format(Obj.FechaTermino, "yyyyMMdd")) : .Add(_xxx)
                ' When ModoPago is 1, VIA_PAGO and VIA_PAGO_SUCESIVOS are both "IN" and OPERACION
                ' is "E". Any other ModoPago gives "CL", "BC" and "P".
                _xxx = New XElement("VIA_PAGO") : _xxx.Add(IIf(Obj.ModoPago = 1, "IN", "CL")) : .Add(_xxx)
                _xxx = New XElement("VIA_PAGO_SUCESIVOS") : _xxx.Add(IIf(Obj.ModoPago = 1, "IN", "BC")) : .Add(_xxx)
                _xxx = New XElement("PERIODICIDAD") : _xxx.Add(Pagos(_G, Obj.FormaPago)) : .Add(_xxx)
                _xxx = New XElement("CVE_MONEDA") : _xxx.Add("MXN") : .Add(_xxx)
                _xxx = New XElement("BAN_RENOVACION_AUTOMATICA") : _xxx.Add("1") : .Add(_xxx)
                _xxx = New XElement("BAN_URL_IMPRESION") : _xxx.Add("0") : .Add(_xxx)
                _xxx = New XElement("CVE_FORMA_AJUSTE_IRREGULAR") : _xxx.Add("PR") : .Add(_xxx)
                _xxx = New XElement("BAN_CONTRA_IGUAL_CONDUCTOR") : _xxx.Add("1") : .Add(_xxx)
                _xxx = New XElement("BAN_CONTRA_IGUAL_BENEFICIARIO") : _xxx.Add("1") : .Add(_xxx)
                _xxx = New XElement("BAN_AFECTA_BONO") : _xxx.Add("0") : .Add(_xxx)
                _xxx = New XElement("OPERACION") : _xxx.Add(IIf(Obj.ModoPago = 1, "E", "P")) : .Add(_xxx)
            End With
            .Add(_xx)

            ' Adding an empty string keeps ELEMENTOS serialized with separate start and end tags.
            ' It must exist now so that the intermediary element can be appended to it further
            ' down.
            _xx = New XElement("ELEMENTOS") : _xx.Add("") : .Add(_xx)

            _xx = New XElement("AGENTES")
            With _xx
                Dim _xxl As XElement
                _xxl = New XElement("AGENTE")
                With _xxl
                    ' The agent block combines credential values with fixed literals for class,
                    ' principal flag, commission base and percentages.
                    _xxx = New XElement("COD_INTERMEDIARIO") : _xxx.Add(_G.Intermediario) : .Add(_xxx)
                    _xxx = New XElement("ID_PARTICIPANTE") : _xxx.Add(_G.Participante) : .Add(_xxx)
                    _xxx = New XElement("CVE_CLASE_INTERMEDIARIO_INFO") : _xxx.Add("A") : .Add(_xxx)
                    _xxx = New XElement("BAN_INTERMEDIARIO_PRINCIPAL") : _xxx.Add("1") : .Add(_xxx)
                    _xxx = New XElement("FOLIO") : _xxx.Add(_G.Folio) : .Add(_xxx)
                    _xxx = New XElement("CVE_OFICINA_DIRECCION_AGENCIA") : _xxx.Add(_G.Agencia) : .Add(_xxx)
                    _xxx = New XElement("ID_TIPO_BASE_COMISION") : _xxx.Add("PS") : .Add(_xxx)
                    _xxx = New XElement("PCT_COMISION_PRIMA") : _xxx.Add("0.1") : .Add(_xxx)
                    _xxx = New XElement("PCT_PARTICIP_COMISION") : _xxx.Add("100") : .Add(_xxx)
                    _xxx = New XElement("PCT_CESION_COMISION") : _xxx.Add("0") : .Add(_xxx)
                End With
                .Add(_xxl)
            End With
            .Add(_xx)

            _xx = New XElement("VEHICULO")
            With _xx
                _xxx = New XElement("SUB_RAMO") : _xxx.Add(_G.Ramo) : .Add(_xxx)
                ' Uses the same mapping as the quote: the first three key characters go into
                ' TIPO_VEHICULO, and key characters 3–4 go into ARMADORA.
                _xxx = New XElement("TIPO_VEHICULO") : _xxx.Add(Armadora) : .Add(_xxx)
                _xxx = New XElement("MODELO") : _xxx.Add(Obj.Vehiculo.Modelo) : .Add(_xxx)
                _xxx = New XElement("ARMADORA") : _xxx.Add(Modelo) : .Add(_xxx)
                _xxx = New XElement("CARROCERIA") : _xxx.Add(Carrocería) : .Add(_xxx)
                _xxx = New XElement("VERSION") : _xxx.Add(Versión) : .Add(_xxx)
                _xxx = New XElement("USO") : _xxx.Add(_G.Uso) : .Add(_xxx)
                _xxx = New XElement("FORMA_INDEMNIZACION") : _xxx.Add(_G.Indemnizacion) : .Add(_xxx)
                _xxx = New XElement("VALOR_FACTURA") : _xxx.Add(Obj.Vehiculo.Valor) : .Add(_xxx)
                ' PLACAS, MOTOR and SERIE are sent only at issuance, and TIPO_CARGA is always
                ' empty.
                _xxx = New XElement("PLACAS") : _xxx.Add(Obj.Vehiculo.Placas) : .Add(_xxx)
                _xxx = New XElement("ALTO_RIESGO") : _xxx.Add("0") : .Add(_xxx)
                _xxx = New XElement("TIPO_CARGA") : _xxx.Add("") : .Add(_xxx)
                _xxx = New XElement("ESTADO_CIRCULACION") : _xxx.Add(Obj.Asegurado.Direccion.CodEstado) : .Add(_xxx)
                _xxx = New XElement("MOTOR") : _xxx.Add(Obj.Vehiculo.Motor) : .Add(_xxx)
                _xxx = New XElement("SERIE") : _xxx.Add(Obj.Vehiculo.Serie) : .Add(_xxx)
                _xxx = New XElement("CODIGO_POSTAL") : _xxx.Add(Obj.Asegurado.Direccion.CodigoPostal) : .Add(_xxx)
            End With
            .Add(_xx)

            _xx = New XElement("CONTRATANTE")
            With _xx
                ' Applies the same default as the quote, where an empty TpoPersona becomes "F".
                _xxx = New XElement("TIPO_PERSONA") : _xxx.Add(IIf(Obj.Contratante.TpoPersona = "", "F", Obj.Contratante.TpoPersona)) : .Add(_xxx)
                _xxx = New XElement("RFC") : _xxx.Add(Obj.Contratante.Rfc) : .Add(_xxx)
                _xxx = New XElement("NOMBRES") : _xxx.Add(Obj.Contratante.Nombres) : .Add(_xxx)
                _xxx = New XElement("APELLIDO_PATERNO") : _xxx.Add(Obj.Contratante.ApellidoPat) : .Add(_xxx)
                _xxx = New XElement("APELLIDO_MATERNO") : _xxx.Add(Obj.Contratante.ApellidoMat) : .Add(_xxx)
                ' The contracting party's sex follows the same rule as the driver's: "H" becomes
                ' "M" and anything else becomes "F". ESTADO_CIVIL is fixed at "S" for both.
                _xxx = New XElement("SEXO") : _xxx.Add(IIf(Obj.Contratante.Genero = "H", "M", "F")) : .Add(_xxx)
                _xxx = New XElement("ESTADO_CIVIL") : _xxx.Add("S") : .Add(_xxx)
                _xxx = New XElement("FCH_NACIMIENTO") : _xxx.Add(Format(Obj.Contratante.FechaNacimiento, "yyyyMMdd")) : .Add(_xxx)
                ' Only an exact "Mexicana" gives "MEX" for nationality and country of birth. Any
                ' other text leaves both empty.
                _xxx = New XElement("NACIONALIDAD") : _xxx.Add(IIf(Obj.Contratante.Adicionales.Nacionalidad = "Mexicana", "MEX", "")) : .Add(_xxx)
                _xxx = New XElement("PAIS_NACIMIENTO") : _xxx.Add(IIf(Obj.Contratante.Adicionales.Nacionalidad = "Mexicana", "MEX", "")) : .Add(_xxx)
                ' The address is built from the contracting party's Direccion, with the street
                ' type fixed at "CL" and the country fixed at "MEX".
                _xxx = New XElement("DIRECCION")
                With _xxx
                    Dim _xxl As XElement
                    _xxl = New XElement("CVE_TIPO_VIA") : _xxl.Add("CL") : .Add(_xxl)
                    _xxl = New XElement("CALLE") : _xxl.Add(Obj.Contratante.Direccion.Calle) : .Add(_xxl)
                    _xxl = New XElement("NUMERO_EXTERIOR") : _xxl.Add(Obj.Contratante.Direccion.NoExt) : .Add(_xxl)
                    _xxl = New XElement("NUMERO_INTERIOR") : _xxl.Add(Obj.Contratante.Direccion.NoInt) : .Add(_xxl)
                    _xxl = New XElement("COLONIA") : _xxl.Add(Obj.Contratante.Direccion.Colonia) : .Add(_xxl)
                    _xxl = New XElement("DELEGACION_MCPIO") : _xxl.Add(Obj.Contratante.Direccion.Municipio) : .Add(_xxl)
                    _xxl = New XElement("ESTADO") : _xxl.Add(Obj.Contratante.Direccion.CodEstado) : .Add(_xxl)
                    _xxl = New XElement("CODIGO_POSTAL") : _xxl.Add(Obj.Contratante.Direccion.CodigoPostal) : .Add(_xxl)
                    _xxl = New XElement("PAIS_DOMICILIO") : _xxl.Add("MEX") : .Add(_xxl)
                End With
                .Add(_xxx)

                _xxx = New XElement("TELEFONOS")
                With _xxx
                    Dim _xxl As XElement, __x As XElement
                    _xxl = New XElement("TELEFONO")
                    With _xxl
                        ' The same Lada value is written to both area-code elements.
                        __x = New XElement("CVE_LADA") : __x.Add(Obj.Contratante.Direccion.Lada) : .Add(__x)
                        __x = New XElement("CVE_LADA_NACIONAL") : __x.Add(Obj.Contratante.Direccion.Lada) : .Add(__x)
                        __x = New XElement("NUMERO_TELEFONO") : __x.Add(Obj.Contratante.Direccion.Telefono) : .Add(__x)
                    End With
                    .Add(_xxl)
                End With
                .Add(_xxx)

                _xxx = New XElement("CORREOS")
                With _xxx
                    Dim _xxl As XElement, __x As XElement
                    _xxl = New XElement("CORREO")
                    With _xxl
                        __x = New XElement("CORREO_ELECTRONICO") : __x.Add(Obj.Contratante.Correo) : .Add(__x)
                    End With
                    .Add(_xxl)
                End With
                .Add(_xxx)
            End With
            .Add(_xx)

            _xx = New XElement("CONDUCTOR")
            With _xx
                ' The driver is built from Obj.Asegurado. Its age comes from the same birth date
                ' as FCH_NACIMIENTO.
                _xxx = New XElement("RFC") : _xxx.Add(Obj.Asegurado.Rfc) : .Add(_xxx)
                _xxx = New XElement("NOMBRES") : _xxx.Add(Obj.Asegurado.Nombres) : .Add(_xxx)
                _xxx = New XElement("APELLIDO_PATERNO") : _xxx.Add(Obj.Asegurado.ApellidoPat) : .Add(_xxx)
                _xxx = New XElement("APELLIDO_MATERNO") : _xxx.Add(Obj.Asegurado.ApellidoMat) : .Add(_xxx)
                _xxx = New XElement("SEXO") : _xxx.Add(IIf(Obj.Asegurado.Genero = "H", "M", "F")) : .Add(_xxx)
                _xxx = New XElement("ESTADO_CIVIL") : _xxx.Add("S") : .Add(_xxx)
                _xxx = New XElement("FCH_NACIMIENTO") : _xxx.Add(Format(Obj.Asegurado.FechaNacimiento, "yyyyMMdd")) : .Add(_xxx)
                _xxx = New XElement("EDAD_CONDUCTOR_HABITUAL") : _xxx.Add(Funciones.GetEdad(Obj.Asegurado.FechaNacimiento)) : .Add(_xxx)
            End With
            .Add(_xx)

            _xx = New XElement("PAQUETE")
            With _xx
                Dim _xxl As XElement
                ' Holds only the package key at this point. Like the quote, it passes persona "",
                ' so the Fisica package table is used.
                _xxl = New XElement("CVE_PAQUETE") : _xxl.Add(Paquetes(Armadora, _G, Obj.TipoPlan, "")) : .Add(_xxl)
            End With
            .Add(_xx)

            _xx = New XElement("IMPORTES")
            With _xx
                Dim _xxl As XElement
                ' The amounts come from the database row read above and are not recalculated from
                ' the coverages.
                _xxl = New XElement("PRIMA_TOTAL") : _xxl.Add(_total) : .Add(_xxl)
                _xxl = New XElement("IMP_IVA") : _xxl.Add(_impuesto) : .Add(_xxl)
                _xxl = New XElement("PRIMA_NETA") : _xxl.Add(_primaNeta) : .Add(_xxl)
            End With
            .Add(_xx)

            ' Inside the outer With, .Elements searches Solicitud. The intermediary ELEMENTO is
            ' appended only when the credential value is non-empty, and otherwise ELEMENTOS keeps
            ' only its empty text.
            With .Elements("ELEMENTOS").FirstOrDefault
                If _G.Intermediario <> "" Then _x = Intermediarios(_G.Intermediario) : .Add(_x)
            End With

            With .Elements("CONTRATANTE").FirstOrDefault
                ' OCUPACION is appended after TELEFONOS and CORREOS, so it comes after them among
                ' the CONTRATANTE children. The company fields test TpoPersona = "M" directly, so
                ' an empty TpoPersona, which is sent as "F", never adds them.
                .Add(New XElement("OCUPACION", Funciones.DescOcupacion(Aseguradora.Gnp, Obj.Contratante.Adicionales.Ocupacion)))
                If Obj.Contratante.TpoPersona = "M" Then
                    .Add(New XElement("RAZON_SOCIAL", Obj.Contratante.RazonSoc))
                    .Add(New XElement("GIRO", Funciones.DescGiro(Aseguradora.Banorte, Obj.Contratante.Adicionales.Giro)))
                    ' This date uses the dd/MM/yyyy pattern, unlike the yyyyMMdd used for every
                    ' other date in these requests.
                    .Add(New XElement("FCH_CONSTITUCION", Format(Obj.Contratante.Adicionales.FechaConstitucion, "dd/MM/yyyy")))
                End If
            End With

            ' Coverages are appended to the top-level PAQUETE, after CVE_PAQUETE.
            .Elements("PAQUETE").FirstOrDefault.Add(CoberturasP(Obj))

        End With

        Return Solicitud

    End Function

    ''' <summary>
    ''' Builds the print request for version "0" of policy Obj.NoPoliza, in PDF format.
    ''' </summary>
    Function ImpresionPrefGnp(ByVal Obj As PolizaVO) As XElement
        Dim _G As Gnp.obj.Credenciales = Gnp.Cotizador.Instancia.GetNuevoAcceso

        Dim Solicitud As XElement, _x As XElement

        Solicitud = New XElement("IMPRESION_POLIZA")
        With Solicitud
            _x = New XElement("USUARIO") : _x.Add(_G.Usuario) : .Add(_x)
            _x = New XElement("PASSWORD") : _x.Add(_G.Password) : .Add(_x)
            _x = New XElement("NUM_POLIZA") : _x.Add(Obj.NoPoliza) : .Add(_x)
            _x = New XElement("NUM_VERSION") : _x.Add("0") : .Add(_x)
            _x = New XElement("EXTENSION_ARCHIVO") : _x.Add("PDF") : .Add(_x)
        End With

        Return Solicitud

    End Function

    ''' <summary>
    ''' Builds the cancellation request, which carries only the credentials and Obj.NoPoliza.
    ''' </summary>
    Function CancelacionPrefGnp(ByVal Obj As PolizaVO) As XElement
        Dim _G As Gnp.obj.Credenciales = Gnp.Cotizador.Instancia.GetNuevoAcceso

        Dim Solicitud As XElement, _x As XElement

        Solicitud = New XElement("CANCELACION")
        With Solicitud
            _x = New XElement("USUARIO") : _x.Add(_G.Usuario) : .Add(_x)
            _x = New XElement("PASSWORD") : _x.Add(_G.Password) : .Add(_x)
            _x = New XElement("POLIZA") : _x.Add(Obj.NoPoliza) : .Add(_x)
        End With

        Return Solicitud

    End Function

    ''' <summary>
    ''' Builds the document request with fixed TIPO_DOCUMENTO "A" and FORMATO "P" for Obj.NoPoliza,
    ''' along with the intermediary from the credentials.
    ''' </summary>
    Function DocumentoPrefGnp(ByVal Obj As PolizaVO) As XElement
        Dim _G As Gnp.obj.Credenciales = Gnp.Cotizador.Instancia.GetNuevoAcceso

        Dim Solicitud As XElement, _x As XElement

        Solicitud = New XElement("SOLICITUD")
        With Solicitud
            _x = New XElement("USUARIO") : _x.Add(_G.Usuario) : .Add(_x)
            _x = New XElement("PASSWORD") : _x.Add(_G.Password) : .Add(_x)
            _x = New XElement("TIPO_DOCUMENTO") : _x.Add("A") : .Add(_x)
            _x = New XElement("FORMATO") : _x.Add("P") : .Add(_x)
            _x = New XElement("POLIZA") : _x.Add(Obj.NoPoliza) : .Add(_x)
            _x = New XElement("INTERMEDIARIO") : _x.Add(_G.Intermediario) : .Add(_x)
        End With

        Return Solicitud

    End Function

    '> IMPRESO **********************************************************
    Function Intermediarios(ByVal Int As String) As XElement
        ' Returns an ELEMENTO whose CLAVE and VALOR both hold Int. It does not check for an empty
        ' value, so EmisionPrefGnp checks before calling.
        Dim Solicitud As XElement, _x As XElement

        Solicitud = New XElement("ELEMENTO")
        With Solicitud
            _x = New XElement("NOMBRE") : _x.Add("INTERMEDIARIO") : .Add(_x)
            _x = New XElement("CLAVE") : _x.Add(Int) : .Add(_x)
            _x = New XElement("VALOR") : _x.Add(Int) : .Add(_x)
        End With

        Return Solicitud

    End Function

    '> IMPRESO **********************************************************
    Function CoberturasP(ByVal Obj As PolizaVO) As XElement
        ' Returns a COBERTURAS element that always contains six coverages in a fixed order, plus
        ' optional ones. The MC coverage is included when General.CobMC is non-zero, and the RT,
        ' PL and PP coverages depend on the plan. For example, TipoPlan 2 gives the six fixed
        ' coverages, then MC if present, then RT, PL and PP. TipoPlan 4 or 13 gives only the fixed
        ' six and MC.
        Dim Solicitud As XElement

        Solicitud = New XElement("COBERTURAS")
        With Solicitud

            ' Keeps COBERTURAS with an explicit end tag even when nothing else is added.
            Solicitud.Add("")

            ' CoberturaP takes its arguments as (code, SumaAsegurada, Deducible). PL, PP and RT
            ' pass their General value as the deductible, while the RC, GM and MC entries pass
            ' theirs as the insured sum.
            Dim PL As XElement = CoberturaP("0000001288", 0, General.CobDM)
            Dim PP As XElement = CoberturaP("0000001289", 0, General.CobDM)
            Dim RT As XElement = CoberturaP("0000000916", 0, General.CobRT)
            Dim RCP As XElement = CoberturaP("0000001273", General.CobRC, 0)
            Dim RCV As XElement = CoberturaP("0000001285", General.CobRC, 0)
            Dim RC As XElement = CoberturaP("0000000904", General.CobRExt, 0)
            Dim GM As XElement = CoberturaP("0000000906", General.CobGM, 0)
            Dim RCF As XElement = CoberturaP("0000001452", General.CobRCF, 0)
            ' With both numbers set to zero, this coverage is sent with only its code.
            Dim DG As XElement = CoberturaP("0000001268", 0, 0)
            Dim MC As XElement = CoberturaP("0000000893", General.CobMC, 0)
            Dim EN As XElement = CoberturaP("0000000891", -1, 0)

            .Add(RCP)
            .Add(RCV)
            .Add(RC)
            .Add(GM)
            .Add(RCF)
            .Add(DG)

            ' When General.CobMC is zero, MC would carry only its code, and it is left out
            ' entirely.
            If General.CobMC <> 0 Then .Add(MC)

            ' Plans 1, 2 and 3 get RT. The next Select adds PL and PP only for plans 2 and 3,
            ' after RT.
            Select Case Obj.TipoPlan
                Case 1, 2, 3 : .Add(RT)
            End Select

            Select Case Obj.TipoPlan
                Case 2, 3 : .Add(PL) : .Add(PP)
            End Select

        End With

        Return Solicitud

    End Function
    '> IMPRESO **********************************************************
    Function CoberturaP(ByVal Clave As String, ByVal SumaAsegurada As Integer, ByVal Deducible As Integer) As XElement
        ' Always writes CVE_COBERTURA. SUMA_ASEGURADA and DEDUCIBLE are written only when their
        ' value is non-zero, so zero means "omit" and a negative value is still sent. For example,
        ' ("X", 500, 0) gives the code and SUMA_ASEGURADA 500 with no DEDUCIBLE.
        Dim Cobertura As XElement, _c As XElement

        Cobertura = New XElement("COBERTURA")
        With Cobertura
            _c = New XElement("CVE_COBERTURA") : _c.Add(Clave) : .Add(_c)
            If SumaAsegurada <> 0 Then _c = New XElement("SUMA_ASEGURADA") : _c.Add(SumaAsegurada) : .Add(_c)
            If Deducible <> 0 Then _c = New XElement("DEDUCIBLE") : _c.Add(Deducible) : .Add(_c)
        End With

        Return Cobertura

    End Function

    '> IMPRESO **********************************************************
    Function Paquetes(ByVal tipo As String, ByVal paq As Gnp.obj.Credenciales, ByVal tpo As garnerex.VO.Enums.TipoPlan, Optional ByVal persona As String = "") As String
        ' Picks a package key from the credentials in three steps: persona "M" selects the Moral
        ' branch and anything else selects Fisica, tipo "AUT" or "CA1" selects the vehicle group,
        ' and the plan value 1, 2, 3, 4 or 13 selects Limitada, Amplia, Plus, RespCivil or Elite.
        ' For example, ("CA1", creds, 3, "") returns creds.Fisica.Camioneta.Plus. Any other tipo
        ' or plan returns "".
        Dim Paq1 As String = ""

        If persona = "M" Then
            Select Case tipo
                Case "AUT"
                    Select Case tpo
                        Case 2 : Paq1 = paq.Moral.Automovil.Amplia
                        Case 1 : Paq1 = paq.Moral.Automovil.Limitada
                        Case 3 : Paq1 = paq.Moral.Automovil.Plus
                        Case 4 : Paq1 = paq.Moral.Automovil.RespCivil
                        Case 13 : Paq1 = paq.Moral.Automovil.Elite
                    End Select
                Case "CA1"
                    Select Case tpo
                        Case 2 : Paq1 = paq.Moral.Camioneta.Amplia
                        Case 1 : Paq1 = paq.Moral.Camioneta.Limitada
                        Case 3 : Paq1 = paq.Moral.Camioneta.Plus
                        Case 4 : Paq1 = paq.Moral.Camioneta.RespCivil
                        Case 13 : Paq1 = paq.Moral.Camioneta.Elite
                    End Select
            End Select
        Else
            Select Case tipo
                Case "AUT"
                    Select Case tpo
                        Case 2 : Paq1 = paq.Fisica.Automovil.Amplia
                        Case 1 : Paq1 = paq.Fisica.Automovil.Limitada
                        Case 3 : Paq1 = paq.Fisica.Automovil.Plus
                        Case 4 : Paq1 = paq.Fisica.Automovil.RespCivil
                        Case 13 : Paq1 = paq.Fisica.Automovil.Elite
                    End Select
                Case "CA1"
                    Select Case tpo
                        Case 2 : Paq1 = paq.Fisica.Camioneta.Amplia
                        Case 1 : Paq1 = paq.Fisica.Camioneta.Limitada
                        Case 3 : Paq1 = paq.Fisica.Camioneta.Plus
                        Case 4 : Paq1 = paq.Fisica.Camioneta.RespCivil
                        Case 13 : Paq1 = paq.Fisica.Camioneta.Elite
                    End Select
            End Select
        End If

        Return Paq1
    End Function
    '> IMPRESO **********************************************************
    Function Pagos(ByVal pag As Gnp.obj.Credenciales, ByVal tpo As garnerex.VO.Enums.FormaPago) As String
        ' Maps FormaPago 1–4 to the credentials' Anual, Semestral, Trimestral or Mensual code. Any
        ' other value, such as 5, returns "".
        Dim Paq1 As String = ""

        Select Case tpo
            Case 1 : Paq1 = pag.TipoPago.Anual
            Case 2 : Paq1 = pag.TipoPago.Semestral
            Case 3 : Paq1 = pag.TipoPago.Trimestral
            Case 4 : Paq1 = pag.TipoPago.Mensual
        End Select

        Return Paq1

    End Function

#End Region

End Class
