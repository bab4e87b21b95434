''' <summary>
''' Turns one VO.PolizaVO into the XElement request tree that CotizacionGnp returns, a Solicitud
''' root holding General, Autos, Personas and Coberturas sections in that order. Each section
''' function reads the policy object plus the shared General settings and builds new elements on
''' every call, so repeated requests never share nodes. Enum values become the fixed strings the
''' request expects through small lookups such as Paquete and Pago. Cobertura is the common builder
''' for every coverage entry, where -1 stands for "Amparada" and 0 leaves a field empty.
''' </summary>
Public Class ObjGnp
    Public Function CotizacionGnp(ByVal Obj As VO.PolizaVO) As XElement
        ' The embedded expressions run top to bottom, so the child order here is the order the
        ' sections appear in the request.
        Dim eSolicitud As XElement = _
       <Solicitud>
           <%= DatosGenerales(Obj) %>
           <%= DatosVehiculo(Obj) %>
           <%= DatosPersona(Obj) %>
           <%= DatosCoberturas(Obj) %>
       </Solicitud>
        Return eSolicitud
    End Function
    Function DatosGenerales(ByVal Obj As VO.PolizaVO) As XElement
        Dim eGeneral As New XElement("General")
        Dim eUsuario As New XElement("Usuario")
        eUsuario.Value = Obj.Config.Gnp.User
        Dim ePassword As New XElement("Password")
        ePassword.Value = Obj.Config.Gnp.Pass
        Dim eCodigoPromocion As New XElement("CodigoPromocion")
        eCodigoPromocion.Value = Obj.Config.Gnp.CodPromocion
        Dim eTienda As New XElement("Tienda")
        eTienda.Value = Obj.Config.Gnp.Oficina
        Dim eOpciones As New XElement("OpcionesAContratar")
        eOpciones.Value = Obj.Config.Gnp.Contrtatar
        ' Overrides the value set just above. When the insured is "M", every "PF" in the
        ' configured option string becomes "PM", so "PF1,PF2" is sent as "PM1,PM2". Any other
        ' person type sends the configured string unchanged.
        eOpciones.Value = CStr(IIf(Obj.Asegurado.TpoPersona = "M", Obj.Config.Gnp.Contrtatar.Replace("PF", "PM"), Obj.Config.Gnp.Contrtatar))
        Dim ePaquete As New XElement("Paquete")
        ' Unmapped plan or payment enums come back as an empty string, which leaves these elements
        ' blank.
        ePaquete.Value = Paquete(Obj.TipoPlan)
        Dim eFormaPago As New XElement("FormaPago")
        eFormaPago.Value = Pago(Obj.FormaPago)
        Dim eMetodoPago As New XElement("MetodoPago")
        eMetodoPago.Value = "I"
        Dim eInicioVig As New XElement("InicioVig")
        ' Both validity dates use the day/month/year pattern with a two-digit day and month and a
        ' four-digit year.
        eInicioVig.Value = Format(Obj.FechaInicio, "dd/MM/yyyy")
        Dim eFinVig As New XElement("FinVig")
        eFinVig.Value = Format(Obj.FechaTermino, "dd/MM/yyyy")
        Dim eAccion As New XElement("Accion")
        Dim eCotizacion As New XElement("Cotizacion")
        ' Poliza sends Accion "C" with Cotizacion left empty. Emisión sends "E" together with the
        ' earlier quote number. Any other document type leaves both elements empty.
        Select Case Obj.TipoDocumento
            Case VO.Enums.TipoDocumento.Poliza
                eAccion.Value = "C"
            Case VO.Enums.TipoDocumento.Emisión
                eAccion.Value = "E"
                eCotizacion.Value = Obj.NoCotizacion
        End Select
        Dim eDescuento As New XElement("descuentoGC")
        ' CStr follows the current culture, so the decimal separator in the discount and
        ' commission depends on the machine's settings.
        eDescuento.Value = CStr(Obj.Config.Gnp.Descuento)
        Dim eComision As New XElement("cesioncomision")
        eComision.Value = CStr(Obj.Config.Gnp.Comision)
        Dim ePrimerRecibo As New XElement("primerrecibo")
        ePrimerRecibo.Value = "IN"
        Dim eReciboSubsecuente As New XElement("recibosubsecuente")
        eReciboSubsecuente.Value = "IN"
        Dim eIntermediario As New XElement("CodigoIntermediario")
        eIntermediario.Value = Obj.Config.Gnp.Intermediario
        Dim eCodigoCliente As New XElement("CodigoCliente")
        eCodigoCliente.Value = ""
        Dim eTipoPago As New XElement("TipoPago")
        Dim eValVehi As New XElement("ValVehi")
        eValVehi.Value = CStr(Obj.Vehiculo.Valor)
        Dim ePrimaTotal As New XElement("PrimaTotal")
        ePrimaTotal.Value = CStr(Obj.Prima.PrimerPago)
        Dim eSeguroPrevio As New XElement("SeguroPrevio")
        eSeguroPrevio.Value = ""
        ' The arguments to Add fix the child order in the output. Elements never given a value,
        ' such as TipoPago, are still sent, but with no content.
        eGeneral.Add(eUsuario, ePassword, eCodigoPromocion, eTienda, eOpciones, ePaquete, eFormaPago, eMetodoPago, eInicioVig, eFinVig, eAccion, eCotizacion, eDescuento, eComision, ePrimerRecibo, eReciboSubsecuente, eIntermediario, eCodigoCliente, eTipoPago, eValVehi, ePrimaTotal, eSeguroPrevio)
        Return eGeneral
    End Function
    Function DatosVehiculo(ByVal Obj As VO.PolizaVO) As XElement
        Dim eAutos As XElement =
            <Autos>
                <%= Auto(Obj) %>
            </Autos>
        Return eAutos
    End Function
    Function Auto(ByVal Obj As VO.PolizaVO) As XElement
        Dim TpoCot As String = "Valor Convenido"
        ' Only the first four characters of General.Config are compared. "ANCA" changes the
        ' indemnity type to commercial value, or to agreed value plus 10% on the Plus plan.
        If Left(General.Config, 4) = "ANCA" Then
            TpoCot = "Valor comercial"
            If Obj.TipoPlan = VO.Enums.TipoPlan.Plus Then
                TpoCot = "Valor convenido + 10%"
            End If
        End If
        ' Checked last, so an invoice-based sum insured overrides every choice made above.
        If Obj.SumaAsegurada = VO.Enums.SumaAsegurada.Factura Then
            TpoCot = "Valor Factura"
        End If
        Dim eAuto As New XElement("Auto")
        Dim eEstado As New XElement("EstadoCirculacion")
        ' The presence test uses CodEstado, but the value written is CveEstado5, so an empty
        ' CodEstado leaves the element blank even when CveEstado5 is set.
        If Not Obj.Asegurado.Direccion.CodEstado = "" Then
            eEstado.Value = Obj.Asegurado.Direccion.CveEstado5
        End If
        Dim eUso As New XElement("Uso")
        eUso.Value = Obj.Vehiculo.Uso
        Dim eClaveMarca As New XElement("ClaveMarca")
        eClaveMarca.Value = Obj.Vehiculo.Gnp.Clave
        Dim eMarca As New XElement("Marca")
        eMarca.Value = Obj.Vehiculo.Gnp.Marca
        Dim eModelo As New XElement("Modelo")
        eModelo.Value = Obj.Vehiculo.Modelo
        Dim eDescripcion As New XElement("Descripcion")
        If Not Obj.Vehiculo.Descripcion = "" Then
            ' Left cuts the description to at most 50 characters. Shorter text passes through
            ' unchanged.
            eDescripcion.Value = Left(Obj.Vehiculo.Descripcion, 50)
        End If
        Dim eMotor As New XElement("Motor")
        eMotor.Value = Obj.Vehiculo.Motor
        Dim eSerie As New XElement("Serie")
        eSerie.Value = Obj.Vehiculo.Serie
        Dim ePlacas As New XElement("Placas")
        ePlacas.Value = Obj.Vehiculo.Placas
        Dim eForma As New XElement("FormaIndemnizacion")
        eForma.Value = TpoCot
        Dim eValorConvenido As New XElement("ValorConvenido")
        eValorConvenido.Value = ""
        ' ValorConvenido is always sent as an empty string, whatever indemnity type was chosen.
        eAuto.Add(eEstado, eUso, eClaveMarca, eMarca, eModelo, eDescripcion, eMotor, eSerie, ePlacas, eForma, eValorConvenido)
        Return eAuto
    End Function
    Function DatosPersona(ByVal Obj As VO.PolizaVO) As XElement
        Dim ePersonas As XElement =
            <Personas>
                <%= Contratante(Obj) %>
                <%= Asegurado(Obj) %>
            </Personas>
        Return ePersonas
    End Function
    Function Contratante(ByVal Obj As VO.PolizaVO) As XElement
        Dim eCont As New XElement("Contratante")
        Dim eCodigoCliente As New XElement("CodigoCliente")
        eCodigoCliente.Value = ""
        Dim eTipo As New XElement("Tipo")
        eTipo.Value = "C"
        Dim TipoPersonaCont As String = "Fisica"
        ' Only "M" gives "Moral". Any other value, including an empty one, is sent as "Fisica".
        If Obj.Contratante.TpoPersona = "M" Then
            TipoPersonaCont = "Moral"
        End If
        Dim eTipoPersona As New XElement("TipoPersona")
        eTipoPersona.Value = TipoPersonaCont
        Dim ePaterno As New XElement("Paterno")
        ePaterno.Value = Obj.Contratante.ApellidoPat
        Dim eMaterno As New XElement("Materno")
        eMaterno.Value = Obj.Contratante.ApellidoMat
        Dim eNombre As New XElement("Nombre")
        eNombre.Value = Obj.Contratante.Nombres
        Dim eCorreo As New XElement("CorreoElectronico")
        eCorreo.Value = Obj.Contratante.Correo
        Dim eRfc As New XElement("RFC")
        eRfc.Value = Obj.Contratante.Rfc
        Dim eRazonSocial As New XElement("RazonSocial")
        ' Optional values such as RazonSocial, Giro and Interior are written only when non-empty.
        ' Otherwise the element stays present but blank.
        If Not Obj.Contratante.RazonSoc = "" Then
            eRazonSocial.Value = Obj.Contratante.RazonSoc
        End If
        Dim eGiro As New XElement("Giro")
        If Not Obj.Contratante.Adicionales.Giro = "" Then
            ' The giro code is turned into text by Funciones.DescGiro for the Aseguradora.Gnp
            ' value. The occupation goes through the matching DescOcupacion call below.
            eGiro.Value = Funciones.DescGiro(VO.Enums.Aseguradora.Gnp, Obj.Contratante.Adicionales.Giro)
        End If
        Dim eFechaConstitucion As New XElement("fechaConstitucion")
        ' fechaConstitucion is built but never passed to the Add call at the end, so it does not
        ' appear in the output.
        eFechaConstitucion.Value = Format(Obj.Contratante.Adicionales.FechaConstitucion, "dd/MM/yyyy")
        Dim eFecNac As New XElement("FecNac")
        ' Birth date, sex and Edad here are read from Obj.Asegurado, not Obj.Contratante.
        eFecNac.Value = Format(Obj.Asegurado.FechaNacimiento, "dd/MM/yyyy")
        Dim eSexo As New XElement("Sexo")
        ' Only "H" maps to "Masculino". Any other value, including an empty one, becomes
        ' "Femenino".
        If Obj.Asegurado.Genero = "H" Then
            eSexo.Value = "Masculino"
        Else
            eSexo.Value = "Femenino"
        End If
        Dim eEdoCivil As New XElement("EdoCivil")
        Dim eNacionalidad As New XElement("Nacionalidad")
        eNacionalidad.Value = Obj.Contratante.Adicionales.Nacionalidad
        Dim eOcupacion As New XElement("Ocupacion")
        eOcupacion.Value = Funciones.DescOcupacion(VO.Enums.Aseguradora.Gnp, Obj.Contratante.Adicionales.Ocupacion)
        Dim eTelefono As New XElement("Telefono")
        eTelefono.Value = Obj.Contratante.Direccion.Telefono
        Dim eLada As New XElement("Lada")
        eLada.Value = Obj.Contratante.Direccion.Lada
        Dim eCP As New XElement("CP")
        eCP.Value = Obj.Contratante.Direccion.CodigoPostal
        Dim eEstado As New XElement("Estado")
        eEstado.Value = Obj.Contratante.Direccion.CodEstado
        Dim ePoblacion As New XElement("Poblacion")
        ePoblacion.Value = Obj.Contratante.Direccion.CodMunicipio
        Dim eCalle As New XElement("Calle")
        eCalle.Value = Obj.Contratante.Direccion.Calle
        Dim eNumero As New XElement("Numero")
        eNumero.Value = Obj.Contratante.Direccion.NoExt
        Dim eInterior As New XElement("Interior")
        If Not Obj.Contratante.Direccion.NoInt = "" Then
            eInterior.Value = Obj.Contratante.Direccion.NoInt
        End If
        Dim eColonia As New XElement("Colonia")
        eColonia.Value = Obj.Contratante.Direccion.Colonia
        Dim eEdad As New XElement("Edad")
        eEdad.Value = CStr(Funciones.GetEdad(Obj.Asegurado.FechaNacimiento))
        Dim eTelefonoOficina As New XElement("TelefonoOficina")
        eTelefonoOficina.Value = ""
        Dim eLadaOficina As New XElement("LadaOficina")
        eLadaOficina.Value = ""
        Dim eTelefonoMovil As New XElement("TelefonoMovil")
        eTelefonoMovil.Value = ""
        Dim eLadaMovil As New XElement("LadaMovil")
        eLadaMovil.Value = ""
        Dim eExtension As New XElement("Extension")
        Dim eBeneficiario As New XElement("Beneficiario")
        Dim Cont As String = "N"
        ' Plain string equality decides the flag. When both business names are empty they compare
        ' equal and "S" is sent.
        If Obj.Contratante.RazonSoc = Obj.Asegurado.RazonSoc Then
            Cont = "S"
        End If
        Dim eContraIgual As New XElement("ContraIgualConductor")
        eContraIgual.Value = Cont
        eCont.Add(eCodigoCliente, eTipo, eTipoPersona, ePaterno, eMaterno, eNombre, eEdoCivil, eRfc, eTelefono, eLada, eTelefonoOficina, eLadaOficina, eTelefonoMovil, eLadaMovil, eExtension, eCorreo, eOcupacion, eFecNac, eNacionalidad, eCP, eEstado, ePoblacion, eCalle, eNumero, eInterior, eColonia, eBeneficiario, eSexo, eContraIgual, eEdad)
        Return eCont
    End Function
    Function Asegurado(ByVal Obj As VO.PolizaVO) As XElement
        Dim eAsegurado As New XElement("Asegurado")
        Dim eCodigoCliente As New XElement("CodigoCliente")
        Dim eTipo As New XElement("Tipo")
        ' The insured is tagged "O", against "C" for the contracting party. CodigoCliente is added
        ' with no value.
        eTipo.Value = "O"
        Dim ePaterno As New XElement("Paterno")
        ePaterno.Value = Obj.Asegurado.ApellidoPat
        Dim eMaterno As New XElement("Materno")
        eMaterno.Value = Obj.Asegurado.ApellidoMat
        Dim eNombre As New XElement("Nombre")
        eNombre.Value = Obj.Asegurado.Nombres
        Dim eRfc As New XElement("RFC")
        eRfc.Value = Obj.Asegurado.Rfc
        Dim eTelefono As New XElement("Telefono")
        eTelefono.Value = Obj.Asegurado.Direccion.Telefono
        Dim eFecNac As New XElement("FecNac")
        eFecNac.Value = Format(Obj.Asegurado.FechaNacimiento, "dd/MM/yyyy")
        Dim eSexo As New XElement("Sexo")
        If Obj.Asegurado.Genero = "H" Then
            eSexo.Value = "Masculino"
        Else
            eSexo.Value = "Femenino"
        End If
        eAsegurado.Add(eCodigoCliente, eTipo, ePaterno, eMaterno, eNombre, eRfc, eTelefono, eFecNac, eSexo)
        Return eAsegurado
    End Function
    Function DatosCoberturas(ByVal Obj As VO.PolizaVO) As XElement
        ' The third-party liability sum defaults to General.CobGM. A Config prefix of "ACTV"
        ' forces a fixed 300000 instead.
        Dim RCTP As Integer = General.CobGM
        If Left(General.Config, 4) = "ACTV" Then
            RCTP = 300000
        End If
        Dim eCoberturas As XElement = <Coberturas></Coberturas>
        'Cobertura Esenciales
        Dim eColisionCompleta As XElement = Cobertura("0000001273", General.CobRC, 0, General.CobRC)
        Dim eRoboCompleto As XElement = Cobertura("0000001285", -1, 0, -1)
        Dim eRCTP As XElement = Cobertura("0000000906", RCTP, 0, RCTP)
        Dim eMedicosOcupantes As XElement = Cobertura("0000000916", 0, General.CobRT, 0)
        Dim eDanosMateriales As XElement = Cobertura("0000001289", 0, General.CobDM, 0)
        Dim eDanosPropiedad As XElement = Cobertura("0000001288", 0, General.CobDM, 0)
        Dim eGastosLegales As XElement = Cobertura("0000001268", -1, 0, -1)
        ' The sum comes from General.CobRExt while the printed sum says "Amparada".
        Dim eEquipoEspecial As XElement = Cobertura("0000000904", General.CobRExt, 0, -1)
        Dim eAsistenciaVial As XElement = Cobertura("0000000891", -1, 0, -1)
        ' With no extra-equipment amount, the entry is rebuilt with every value 0, so only its
        ' clave is filled.
        If General.CobRExt = 0 Then
            eEquipoEspecial = Cobertura("0000000904", 0, 0, 0)
        End If
        'Cobertura Complementarias Vs Plan
        Select Case Obj.TipoPlan
            Case VO.Enums.TipoPlan.Amplia
                eCoberturas.Add(eColisionCompleta, eRoboCompleto, eRCTP, eMedicosOcupantes, eDanosMateriales, eDanosPropiedad, eGastosLegales, eEquipoEspecial, eAsistenciaVial)
            Case VO.Enums.TipoPlan.Limitada
                eCoberturas.Add(eColisionCompleta, eRoboCompleto, eRCTP, eMedicosOcupantes, eGastosLegales, eEquipoEspecial)
            Case VO.Enums.TipoPlan.RC
                eCoberturas.Add(eColisionCompleta, eRoboCompleto, eRCTP, eGastosLegales, eEquipoEspecial)
            Case VO.Enums.TipoPlan.Plus
                eCoberturas.Add(eColisionCompleta, eRoboCompleto, eRCTP, eMedicosOcupantes, eDanosMateriales, eDanosPropiedad, eGastosLegales, eEquipoEspecial, eAsistenciaVial)
        End Select
        Return eCoberturas
    End Function
    Function Cobertura(ByVal Clave As String, ByVal SumaAsegurada As Integer, ByVal Deducible As Decimal, ByVal ImpresionSA As Integer) As XElement
        'ImpresionSA Solo si es Amparada o en blanco para coberturas limtadas
        Dim eCob As New XElement("Cobertura")
        Dim eClave As New XElement("clave")
        ' An empty clave leaves the element present but with no text.
        If Not Clave = "" Then
            eClave.Value = Clave
        End If
        Dim eSuma As New XElement("sumaasegurada")
        ' The sum is a flag or an amount: -1 gives "Amparada", 0 leaves it empty, and any other
        ' number is written as plain digits, so 300000 becomes "300000".
        Select Case SumaAsegurada
            Case -1
                eSuma.Value = "Amparada"
            Case 0
            Case Else
                eSuma.Value = CStr(SumaAsegurada)
        End Select
        Dim eDeducible As New XElement("deducible")
        If Not Deducible = 0 Then
            ' The deductible is taken as a whole percentage. 5 is sent as 0.05, with the culture's
            ' decimal separator, here and as "5%" in impresiondeducible. A deductible of 0 leaves
            ' both elements empty.
            eDeducible.Value = CStr(Deducible / 100)
        End If
        Dim eImpresionSA As New XElement("impresionsa")
        Select Case ImpresionSA
            Case -1
                eImpresionSA.Value = "Amparada"
            Case 0
            Case Else
                ' The "c" format uses the current culture's currency pattern, so 300000 prints
                ' with that culture's symbol, grouping and decimals.
                eImpresionSA.Value = Format(ImpresionSA, "c")
        End Select
        Dim eImpresionDed As New XElement("impresiondeducible")
        If Not Deducible = 0 Then
            eImpresionDed.Value = Format(Deducible / 100, "#%")
        End If
        ' Every coverage always has these five children in this order, even when some are empty.
        eCob.Add(eClave, eSuma, eDeducible, eImpresionSA, eImpresionDed)
        Return eCob
    End Function
    Function Paquete(ByVal Tipo As VO.Enums.TipoPlan) As String
        Dim Text As String = ""
        Select Case Tipo
            Case VO.Enums.TipoPlan.Amplia
                Text = "AMPLIA"
            Case VO.Enums.TipoPlan.Limitada
                Text = "LIMITADA"
            Case VO.Enums.TipoPlan.Plus
                Text = "PLUS"
            Case VO.Enums.TipoPlan.RC
                Text = "RC"
        End Select
        Return Text
    End Function
    Function Pago(ByVal Forma As VO.Enums.FormaPago) As String
        Dim Text As String = ""
        Select Case Forma
            Case VO.Enums.FormaPago.Anual
                Text = "Anual"
            Case VO.Enums.FormaPago.Semestral
                Text = "Semestral"
            Case VO.Enums.FormaPago.Trimestral
                Text = "Trimestral"
            Case VO.Enums.FormaPago.Mensual
                Text = "Mensual"
        End Select
        Return Text
    End Function
End Class
