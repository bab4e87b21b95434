''' <summary>
''' Builds the XML request bodies for an insurer's auto-policy web service from a PolizaVO.
''' CotizacionMapfre produces a quote and EmisionMapfre an issuance, each as an XML root holding a
''' SEGURIDAD credentials block followed by a DATA block. The flag "C" (quote) or "E" (issuance) is
''' passed through Data, Cotizacion and every section builder, and it selects element names, field
''' numbering, which fields appear and their order. Several methods parse the vehicle type, brand
''' and model from the trailing digits of Vehicle.Mapfre.Clave on their own, and the insured-sum
''' kind decides between a fixed coverage set and a plan-driven one. The party builders write back
''' into the PolizaVO, and CobroMapfre and Marcas build separate standalone requests for card
''' charges and catalogue lookups.
''' </summary>
Public Class ObjMapfre
    ''' <summary>
    ''' The policy overload takes the province code from the insured's address, never from the
    ''' holder's.
    ''' </summary>
    Function CodCda(Obj As garnerex.VO.PolizaVO) As String
        Return CodCda(Obj.Asegurado.Direccion)
    End Function
    ''' <summary>
    ''' Builds a province code as the state number followed by a three-digit locality. State "9" or
    ''' "09" uses CodCiudad, and every other state uses CodMunicipio. An empty locality becomes
    ''' "999". Example: CodEstado "09" with CodCiudad "5" gives 9 &amp; "005" = "9005", and
    ''' CodEstado "15" with an empty CodMunicipio gives "15999". CodEstado must be numeric, or CInt
    ''' throws.
    ''' </summary>
    Function CodCda(Direccion As garnerex.VO.DireccionClass) As String
        Dim ciudad As String = ""
        Select Case (Direccion.CodEstado)
            Case "9", "09"
                ciudad = Direccion.CodCiudad
            Case Else
                ciudad = Direccion.CodMunicipio
        End Select
        If (ciudad = "") Then ciudad = "999"
        ' CInt drops the leading zero, so "09" and "9" give the same prefix. PadLeft only pads and
        ' never shortens a locality longer than three characters.
        Return CInt(Direccion.CodEstado) & ciudad.PadLeft(3, "0")
    End Function
    ''' <summary>
    ''' Credentials block placed ahead of DATA. The user and password come straight from the
    ''' policy's Mapfre configuration, and the same user is repeated later as COD_USR in
    ''' DATOS_POLIZA.
    ''' </summary>
    Function Seguridad(Obj As garnerex.VO.PolizaVO) As XElement
        Dim Padre As XElement = <SEGURIDAD/>
        Dim Padre2 As XElement
        Padre2 = <USER ID=<%= Obj.Config.Mapfre.User %> PWD=<%= Obj.Config.Mapfre.Pass %>/>
        Padre.Add(Padre2)
        Return Padre
    End Function
    ''' <summary>
    ''' Quote request: the XML root holds the credentials and a DATA subtree built with flag "C".
    ''' </summary>
    Function CotizacionMapfre(Obj As garnerex.VO.PolizaVO) As XElement
        Dim XML As XElement = <XML></XML>
        With XML
            .Add(Seguridad(Obj), Data(Obj, "C"))
        End With
        Return XML
    End Function
    ''' <summary>
    ''' Issuance request. It has the same outer shape as the quote, but flag "E" changes tag names,
    ''' field sets and field order throughout the DATA subtree.
    ''' </summary>
    Function EmisionMapfre(Obj As garnerex.VO.PolizaVO) As XElement
        Dim XML As XElement = <XML></XML>
        With XML
            .Add(Seguridad(Obj), Data(Obj, "E"))
        End With
        Return XML
    End Function
    Function Data(Obj As garnerex.VO.PolizaVO, doc As String) As XElement
        Dim XML As XElement = <DATA/>
        XML.Add(Cotizacion(Obj, doc))
        Return XML
    End Function
    ''' <summary>
    ''' The root is COTIZACION for a quote and POLIZA otherwise. Sections are added in a fixed
    ''' order: policy data, fixed variables, vehicle-level variables, policy-level variables,
    ''' coverages, then parties.
    ''' </summary>
    Function Cotizacion(Obj As garnerex.VO.PolizaVO, doc As String) As XElement
        Dim Coti As XElement = <<%= If(doc = "C", "COTIZACION", "POLIZA") %>/>
        Dim DP As XElement = Datos(Obj, doc)
        Dim DV As XElement = DatosVariables(Obj)
        Dim DVA19 As XElement = DatosVariables19(Obj, doc)
        Dim DVA22 As XElement = DatosVariables22(Obj, doc)
        Dim Cob As XElement = Coberturas(Obj, doc)
        ' A quote carries no TERCEROS block. XContainer.Add ignores a Nothing argument, so the
        ' quote simply lacks that element.
        Dim Ter As XElement = If(doc = "C", Nothing, Terceros(Obj))
        Coti.Add(DP, DV, DVA19, DVA22, Cob, Ter)
        Return Coti
    End Function
    Function Datos(Obj As garnerex.VO.PolizaVO, doc As String) As XElement
        ' The last two digits of Clave give the vehicle type. Type 12 selects the pick-up branch,
        ' type 2 the motorcycle branch, and any other type the auto branch. Example: Clave ending
        ' in "12" gives General._RamoPickUp7.
        Dim model As Integer = CInt(Right(Obj.Vehiculo.Mapfre.Clave, 2))
        Dim RamoOK As Integer = General._RamoAuto7
        If (model = 12) Then RamoOK = General._RamoPickUp7
        If (model = 2) Then RamoOK = General._RamoMoto7
        Dim contrato As String = Obj.Config.Mapfre.Contrato
        Dim DP As XElement
        ' New insured-sum policies use the ContratoNuevo commission table and Agente2, while
        ' others use Comision and Agente. A quote sends the generic General._Documento as the
        ' document, while an issuance sends the insured's RFC. Dates are written as dd/MM/yyyy.
        Dim DatosPol As XElement = <DATOS_POLIZA ID_NEGOCIO=<%= Obj.Config.Mapfre.Negocio %>
                                     NUM_POLIZA_GRUPO=<%= Obj.Config.Mapfre.Grupo %>
                                     NUM_CONTRATO=<%= contrato %>
                                     COD_SECTOR=<%= Obj.Config.Mapfre.Sector %>
                                     COD_RAMO=<%= RamoOK %>
                                     FEC_EFEC_POLIZA=<%= Format(Obj.FechaInicio, "dd/MM/yyyy") %>
                                     FEC_VCTO_POLIZA=<%= Format(Obj.FechaTermino, "dd/MM/yyyy") %>
                                     COD_FRANQ_PAGO=<%= "0" %>
                                     COD_SUBPRODUCTO=<%= "0" %>
                                     COD_FRACC_PAGO=<%= FPago(Obj.FormaPago) %>
                                     COD_CUADRO_COM=<%= If(Obj.SumaAsegurada = garnerex.VO.Enums.SumaAsegurada.Nueva, Obj.Config.Mapfre.ContratoNuevo, Obj.Config.Mapfre.Comision) %>
                                     COD_AGT=<%= If(Obj.SumaAsegurada = garnerex.VO.Enums.SumaAsegurada.Nueva, Obj.Config.Mapfre.Agente2, Obj.Config.Mapfre.Agente) %>
                                     COD_USR=<%= Obj.Config.Mapfre.User %>
                                     COD_NIVEL3_CAPTURA=<%= General._Captura %>
                                     TIP_DOCUM=<%= General._DocumentoTipo %>
                                     COD_DOCUM=<%= If(doc = "C", General._Documento, Obj.Asegurado.Rfc) %>
                                     COD_ESTADO=<%= CInt(Obj.Asegurado.Direccion.CodEstado) %>
                                     COD_PROV=<%= CodCda(Obj) %>
                                     PCT_AGT=<%= Obj.Config.Mapfre.Riesgo %>/>
        DP = DatosPol
        ' Quotes and cash-paid issuances both get the commissioner manager attributes. Only a
        ' card-paid issuance gets the bank, cardholder and card attributes instead.
        If (doc = "C") Then
            With DP
                .Add(New XAttribute("COD_GESTOR", If(Obj.SumaAsegurada = garnerex.VO.Enums.SumaAsegurada.Nueva, General._ComisionistaNuevo, General._Comisionista)))
                .Add(New XAttribute("TIP_GESTOR", General._GestorTipo))
            End With
        Else
            If (Obj.ModoPago = VO.Enums.ModoPago.Efectivo) Then
                With DP
                    .Add(New XAttribute("COD_GESTOR", If(Obj.SumaAsegurada = garnerex.VO.Enums.SumaAsegurada.Nueva, General._ComisionistaNuevo, General._Comisionista)))
                    .Add(New XAttribute("TIP_GESTOR", General._GestorTipo))
                End With
            Else
                Dim BAN As String = ""
                Dim CVV As String = ""
                Dim TAR As String = ""
                Dim VEN As String = ""
                Dim NOM As String = ""
                Dim NUM As String = ""
                If (Obj.ModoPago = VO.Enums.ModoPago.Efectivo) Then
                Else
                    ' Card data comes from the receipt stored under this policy's code. When no
                    ' receipt is found, every card field stays an empty string.
                    Dim recibo As New ObjRecibo
                    PolizaAuto.Instancia.SeleccionaRec(Obj.Code, recibo, "", 0)
                    If (recibo.Count <> 0) Then
                        VEN = recibo._Vencimiento
                        TAR = recibo._Tipo
                        BAN = recibo._CodBanco
                        CVV = recibo._CodSeguridad
                        NOM = recibo._Titular
                        NUM = recibo._NoTarjeta
                    End If
                End If
                With DP
                    .Add(New XAttribute("COD_GESTOR", BAN & BAN))
                    .Add(New XAttribute("TIP_GESTOR", "TA"))
                End With
                With DP
                    ' The cutoff date is five days after the current date, in the same dd/MM/yyyy
                    ' format as the other dates.
                    .Add(New XAttribute("FEC_CORTE", Format(Today.AddDays(5), "dd/MM/yyyy")))
                    .Add(New XAttribute("COD_ENTIDAD", BAN))
                    .Add(New XAttribute("COD_OFICINA", BAN))
                End With
                With DP
                    .Add(New XAttribute("NOM_TERCERO", NOM))
                    .Add(New XAttribute("APE1_TERCERO", ""))
                    .Add(New XAttribute("APE2_TERCERO", ""))
                    .Add(New XAttribute("EMAIL", Obj.Asegurado.Correo))
                End With
                With DP
                    .Add(New XAttribute("NUM_TARJETA", NUM))
                    .Add(New XAttribute("TIP_TARJETA", TipoTC(TAR)))
                    ' Prefixing "01/" lets CDate parse the stored expiry as a full date. The
                    ' output is the first day of that expiry period, reformatted as dd/MM/yyyy.
                    .Add(New XAttribute("FEC_VCTO_TARJETA", Format(CDate("01/" & VEN), "dd/MM/yyyy")))
                    .Add(New XAttribute("COD_TARJETA", CVV))
                End With
            End If
        End If
        Return DP
    End Function
#Region "DATOS_VARIABLES "
    ''' <summary>
    ''' Fixed block: NUM_RIESGO 1, TIP_NIVEL 3 and a single COD_MATERIA field of "1". The policy
    ''' object is not read.
    ''' </summary>
    Function DatosVariables(Obj As garnerex.VO.PolizaVO) As XElement
        Dim XML As XElement = <DATOS_VARIABLES NUM_RIESGO=<%= 1 %> TIP_NIVEL=<%= 3 %>/>
        Dim Campo24 As XElement = Campos("CAMPO", "COD_MATERIA", "1")
        XML.Add(Campo24)
        Return XML
    End Function
    ''' <summary>
    ''' Clave is split from the right: the last two digits give the vehicle type, the three before
    ''' them the model code, and the rest the brand. Example: "7012312" gives type 12, model 123 and
    ''' brand 70. Quote and issuance number the same fields differently; for example, COD_MODALIDAD
    ''' is CAMPO9 in a quote and CAMPO11 in an issuance.
    ''' </summary>
    Function DatosVariables19(Obj As garnerex.VO.PolizaVO, doc As String) As XElement
        Dim code As String = Obj.Vehiculo.Mapfre.Clave
        Dim model As Integer = CInt(Right(code, 2))
        code = Left(code, code.Length - 2)
        Dim modelo As Integer = CInt(Right(code, 3))
        code = Left(code, code.Length - 3)
        Dim marca As Integer = CInt(code)
        ' The block is named DATOS_VARIABLES19 in a quote and DATOS_VARIABLES44 in an issuance, at
        ' TIP_NIVEL 2.
        Dim XML As XElement = <<%= If(doc = "C", "DATOS_VARIABLES19", "DATOS_VARIABLES44") %> NUM_RIESGO=<%= 1 %> TIP_NIVEL=<%= 2 %>/>
        Dim Campo01 As XElement = Campos("CAMPO9", "NUM_SERIE", Obj.Vehiculo.Serie)
        ' The serial number is sent only at issuance. There it occupies CAMPO9 and pushes the
        ' later tags up one or more numbers.
        If doc = "E" Then XML.Add(Campo01)
        Dim Campo02 As XElement = Campos(If(doc = "C", "CAMPO9", "CAMPO11"), "COD_MODALIDAD", Paquete(Obj.TipoPlan, model))
        Dim Campo03 As XElement = Campos(If(doc = "C", "CAMPO11", "CAMPO12"), "ANIO_FABRICA", Obj.Vehiculo.Modelo)
        Dim Campo04 As XElement = Campos(If(doc = "C", "CAMPO12", "CAMPO13"), "COD_MARCA", marca)
        Dim Campo05 As XElement = Campos(If(doc = "C", "CAMPO13", "CAMPO14"), "COD_MODELO", modelo)
        Dim Campo06 As XElement = Campos(If(doc = "C", "CAMPO14", "CAMPO15"), "COD_TIP_VEHI", model)
        Dim Campo07 As XElement = Campos(If(doc = "C", "CAMPO15", "CAMPO16"), "COD_USO_VEHI", General.Uso7)
        XML.Add(Campo02, Campo03, Campo04, Campo05, Campo06, Campo07)
        Dim Campo22 As XElement = Nothing
        Dim Campo23 As XElement = Nothing
        Dim Campo24 As XElement = Nothing
        Dim Campo25 As XElement = Nothing
        Dim Campo26 As XElement = Nothing
        Dim Campo27 As XElement = Nothing
        Dim Campo40 As XElement = Nothing
        Dim Campo44 As XElement = Nothing
        ' The flags MCA_FACTURA, MCA_ACTUAL and MCA_COMERCIAL are set by case. A new-sum policy
        ' gets N,N,S. Any other policy with a model year before 2013 gets N,N,N plus
        ' MCA_COMERCIAL10=S. A year of 2013 or later gets N,S,N. They are always added in the
        ' order FACTURA, ACTUAL, COMERCIAL.
        If Obj.SumaAsegurada = VO.Enums.SumaAsegurada.Nueva Then
            Campo25 = Campos(If(doc = "C", "CAMPO16", "CAMPO17"), "MCA_FACTURA", "N")
            Campo27 = Campos(If(doc = "C", "CAMPO17", "CAMPO18"), "MCA_ACTUAL", "N")
            Campo26 = Campos(If(doc = "C", "CAMPO18", "CAMPO19"), "MCA_COMERCIAL", "S")
            XML.Add(Campo25, Campo27, Campo26)
        Else
            If Obj.Vehiculo.Modelo < 2013 Then
                Campo25 = Campos(If(doc = "C", "CAMPO16", "CAMPO17"), "MCA_FACTURA", "N")
                Campo27 = Campos(If(doc = "C", "CAMPO17", "CAMPO18"), "MCA_ACTUAL", "N")
                Campo26 = Campos(If(doc = "C", "CAMPO18", "CAMPO19"), "MCA_COMERCIAL", "N")
                Campo44 = Campos(If(doc = "C", "CAMPO44", "CAMPO58"), "MCA_COMERCIAL10", "S")
                XML.Add(Campo25, Campo27, Campo26)
                ' In a quote, MCA_COMERCIAL10 goes right after the three flags. In an issuance,
                ' the block further down appends it after plate and engine instead, so each
                ' document carries it once, at a different position.
                If (doc = "C") Then XML.Add(Campo44)
            Else
                Campo25 = Campos(If(doc = "C", "CAMPO16", "CAMPO17"), "MCA_FACTURA", "N")
                Campo27 = Campos(If(doc = "C", "CAMPO17", "CAMPO18"), "MCA_ACTUAL", "S")
                Campo26 = Campos(If(doc = "C", "CAMPO18", "CAMPO19"), "MCA_COMERCIAL", "N")
                XML.Add(Campo25, Campo27, Campo26)
            End If
        End If
        ' Plate and engine number are sent only at issuance, as CAMPO23 and CAMPO24 in that
        ' document.
        Dim Campo12 As XElement = Campos("CAMPO23", "NUM_MATRICULA", Obj.Vehiculo.Placas)
        Dim Campo13 As XElement = Campos("CAMPO24", "NUM_MOTOR", Obj.Vehiculo.Motor)
        If doc = "E" Then XML.Add(Campo12, Campo13)
        If Obj.SumaAsegurada <> VO.Enums.SumaAsegurada.Nueva Then
            If Obj.Vehiculo.Modelo < 2013 Then
                Campo44 = Campos(If(doc = "C", "CAMPO44", "CAMPO58"), "MCA_COMERCIAL10", "S")
                If (doc <> "C") Then
                    XML.Add(Campo44)
                End If
            End If
        End If
        Return XML
    End Function
    ''' <summary>
    ''' Policy-level variables. The discount is 0 for new-sum policies. Otherwise it is the
    ''' configured Descuento, overridden to -50 for pick-ups (type 12) and -36 for motorcycles (type
    ''' 2). Example: a used type-2 vehicle sends PCT_COD_REC_ESP -36 whatever the configuration
    ''' says.
    ''' </summary>
    Function DatosVariables22(Obj As garnerex.VO.PolizaVO, doc As String) As XElement
        Dim model As Integer = CInt(Right(Obj.Vehiculo.Mapfre.Clave, 2))
        Dim descuento As Integer = 0
        If Obj.SumaAsegurada <> VO.Enums.SumaAsegurada.Nueva Then
            descuento = Obj.Config.Mapfre.Descuento
            If (model = 12) Then descuento = -50
            If (model = 2) Then descuento = -36
        End If
        ' The block is named DATOS_VARIABLES22 in a quote and DATOS_VARIABLES49 in an issuance, at
        ' NUM_RIESGO 0 and TIP_NIVEL 1.
        Dim XML As XElement = <<%= If(doc = "C", "DATOS_VARIABLES22", "DATOS_VARIABLES49") %> NUM_RIESGO=<%= 0 %> TIP_NIVEL=<%= 1 %>/>
        Dim Campo01 As XElement = Campos(If(doc = "C", "CAMPO19", "CAMPO44"), "COD_BONI_RECA", General._DescuentoTipo)
        Dim Campo02 As XElement = Campos(If(doc = "C", "CAMPO21", "CAMPO46"), "PCT_COD_REC_ESP", descuento)
        Dim Campo47 As XElement = Campos("CAMPO47", "PCT_CESION_COM_AGT", Obj.Config.Mapfre.Riesgo)
        Dim Campo48 As XElement = Campos("CAMPO48", "MEDIO_CAPTACION", "1")
        XML.Add(Campo01, Campo02)
        ' The commission cession and capture-channel fields are appended only at issuance, after
        ' the discount fields.
        If (doc = "E") Then XML.Add(Campo47, Campo48)
        Return XML
    End Function
    ''' <summary>
    ''' For new-sum policies, the coverage list is a fixed literal in which every sum is 0 except
    ''' coverage 4022. Its sum and deductible depend on the contract number. Other policies get a
    ''' list built from General settings and the plan type.
    ''' </summary>
    Function Coberturas(Obj As garnerex.VO.PolizaVO, doc As String) As XElement
        If Obj.SumaAsegurada = VO.Enums.SumaAsegurada.Nueva Then
            Dim DMax As Integer = 0
            Dim RNeta As Integer = 0
            ' Contract mapping: 46992 gives 30000/10, 46993 gives 40000/10, 46994 gives 40000/0,
            ' and 46995 gives 30000/0. Any other contract leaves both values at 0.
            Select Case (Obj.Config.Mapfre.Contrato)
                Case "46992"
                    DMax = 30000
                    RNeta = 10
                Case "46993"
                    DMax = 40000
                    RNeta = 10
                Case "46994"
                    DMax = 40000
                    RNeta = 0
                Case "46995"
                    DMax = 30000
                    RNeta = 0
            End Select
            If doc = "C" Then
                Coberturas = <COBERTURAS>
                                 <COBERTURA COD_COB="4000" SUMA_ASEG="0" COD_FRANQUICIA="0"/>
                                 <COBERTURA24 COD_COB="4001" SUMA_ASEG="0" COD_FRANQUICIA="0"/>
                                 <COBERTURA25 COD_COB="4010" SUMA_ASEG="0" COD_FRANQUICIA="0"/>
                                 <COBERTURA26 COD_COB="4011" SUMA_ASEG="0" COD_FRANQUICIA="0"/>
                                 <COBERTURA27 COD_COB="4006" SUMA_ASEG="0"/>
                                 <COBERTURA30 COD_COB="4012" SUMA_ASEG="0"/>
                                 <COBERTURA31 COD_COB="4015" SUMA_ASEG="0"/>
                                 <COBERTURA32 COD_COB="4013" SUMA_ASEG="0"/>
                                 <COBERTURA33 COD_COB="4022" SUMA_ASEG=<%= DMax %> COD_FRANQUICIA=<%= RNeta %>/>
                                 <COBERTURA34 COD_COB="4023" SUMA_ASEG="0"/>
                                 <COBERTURA35 COD_COB="4024" SUMA_ASEG="0"/>
                                 <COBERTURA36 COD_COB="4027" SUMA_ASEG="0"/>
                                 <COBERTURA37 COD_COB="4028" SUMA_ASEG="0"/>
                                 <COBERTURA38 COD_COB="4048" SUMA_ASEG="0"/>
                                 <COBERTURA39 COD_COB="4007" SUMA_ASEG="0"/>
                                 <COBERTURA40 COD_COB="4068" SUMA_ASEG="0"/>
                                 <COBERTURA41 COD_COB="4049" SUMA_ASEG="0"/>
                             </COBERTURAS>
            Else
                ' The issuance variant numbers its tags from 51 and omits COD_FRANQUICIA on 4010
                ' and 4011. It also places 4049 before 4068, the reverse of the quote order.
                Coberturas = <COBERTURAS>
                                 <COBERTURA COD_FRANQUICIA="0" SUMA_ASEG="0" COD_COB="4000"/>
                                 <COBERTURA51 COD_FRANQUICIA="0" SUMA_ASEG="0" COD_COB="4001"/>
                                 <COBERTURA52 SUMA_ASEG="0" COD_COB="4010"/>
                                 <COBERTURA53 SUMA_ASEG="0" COD_COB="4011"/>
                                 <COBERTURA54 SUMA_ASEG="0" COD_COB="4006"/>
                                 <COBERTURA57 SUMA_ASEG="0" COD_COB="4012"/>
                                 <COBERTURA58 SUMA_ASEG="0" COD_COB="4015"/>
                                 <COBERTURA59 SUMA_ASEG="0" COD_COB="4013"/>
                                 <COBERTURA60 SUMA_ASEG=<%= DMax %> COD_COB="4022" COD_FRANQUICIA=<%= RNeta %>/>
                                 <COBERTURA61 SUMA_ASEG="0" COD_COB="4023"/>
                                 <COBERTURA62 SUMA_ASEG="0" COD_COB="4024"/>
                                 <COBERTURA63 SUMA_ASEG="0" COD_COB="4027"/>
                                 <COBERTURA64 SUMA_ASEG="0" COD_COB="4028"/>
                                 <COBERTURA65 SUMA_ASEG="0" COD_COB="4048"/>
                                 <COBERTURA66 SUMA_ASEG="0" COD_COB="4007"/>
                                 <COBERTURA67 SUMA_ASEG="0" COD_COB="4049"/>
                                 <COBERTURA68 SUMA_ASEG="0" COD_COB="4068"/>
                             </COBERTURAS>
            End If
            Return Coberturas
        Else
            Dim model As Integer = CInt(Right(Obj.Vehiculo.Mapfre.Clave, 2))
            ' The sum-insured basis is "C10" when General.CobSA is 10, otherwise "C". Factura
            ' overrides it to "F", and a model year before 2013 overrides last, to "C10". Example:
            ' a Factura policy for a 2010 vehicle ends up with "C10".
            Dim SumaCob As String = If(General.CobSA = 10, "C10", "C")
            If Obj.SumaAsegurada = VO.Enums.SumaAsegurada.Factura Then SumaCob = "F"
            If Obj.Vehiculo.Modelo < 2013 Then SumaCob = "C10"
            Dim Cobers As XElement = <COBERTURAS></COBERTURAS>
            ' Every coverage element is built for both documents, and only the tag name depends on
            ' the flag. Damage (4000) and theft (4001) share SumaCob but take their deductibles
            ' from General.CobDM and General.CobRT.
            Dim Cober4000 As XElement = <<%= If(doc = "C", "COBERTURA", "COBERTURA") %> COD_COB=<%= 4000 %> SUMA_ASEG=<%= SumaCob %> COD_FRANQUICIA=<%= General.CobDM %>/>
            Dim Cober4001 As XElement = <<%= If(doc = "C", "COBERTURA24", "COBERTURA51") %> COD_COB=<%= 4001 %> SUMA_ASEG=<%= SumaCob %> COD_FRANQUICIA=<%= General.CobRT %>/>
            Dim Cober4010 As XElement = <<%= If(doc = "C", "COBERTURA25", "COBERTURA52") %> COD_COB=<%= 4010 %> SUMA_ASEG=<%= General.CobRCBP %> COD_FRANQUICIA=<%= 0 %>/>
            Dim Cober4011 As XElement = <<%= If(doc = "C", "COBERTURA26", "COBERTURA53") %> COD_COB=<%= 4011 %> SUMA_ASEG=<%= General.CobRCBP %> COD_FRANQUICIA=<%= 0 %>/>
            Dim Cober4006 As XElement = <<%= If(doc = "C", "COBERTURA27", "COBERTURA54") %> COD_COB=<%= 4006 %> SUMA_ASEG=<%= General.CobGM %>/>
            Dim Cober4003 As XElement = <<%= If(doc = "C", "COBERTURA28", "COBERTURA55") %> COD_COB=<%= 4003 %> SUMA_ASEG=<%= 1 %>/>
            Dim Cober4004 As XElement = <<%= If(doc = "C", "COBERTURA29", "COBERTURA56") %> COD_COB=<%= 4004 %> SUMA_ASEG=<%= 1 %>/>
            Dim Cober4012 As XElement = <<%= If(doc = "C", "COBERTURA30", "COBERTURA57") %> COD_COB=<%= 4012 %> SUMA_ASEG=<%= 0 %>/>
            Dim Cober4015 As XElement = <<%= If(doc = "C", "COBERTURA31", "COBERTURA58") %> COD_COB=<%= 4015 %> SUMA_ASEG=<%= 0 %>/>
            Dim Cober4013 As XElement = <<%= If(doc = "C", "COBERTURA32", "COBERTURA59") %> COD_COB=<%= 4013 %> SUMA_ASEG=<%= General.CobMC %>/>
            Dim Cober4022 As XElement = <<%= If(doc = "C", "COBERTURA33", "COBERTURA60") %> COD_COB=<%= 4022 %> SUMA_ASEG=<%= 0 %>/>
            Dim Cober4023 As XElement = <<%= If(doc = "C", "COBERTURA34", "COBERTURA61") %> COD_COB=<%= 4023 %> SUMA_ASEG=<%= 0 %>/>
            Dim Cober4024 As XElement = <<%= If(doc = "C", "COBERTURA35", "COBERTURA62") %> COD_COB=<%= 4024 %> SUMA_ASEG=<%= 0 %>/>
            Dim Cober4027 As XElement = <<%= If(doc = "C", "COBERTURA36", "COBERTURA63") %> COD_COB=<%= 4027 %> SUMA_ASEG=<%= 0 %>/>
            Dim Cober4028 As XElement = <<%= If(doc = "C", "COBERTURA37", "COBERTURA64") %> COD_COB=<%= 4028 %> SUMA_ASEG=<%= 0 %>/>
            Dim Cober4048 As XElement = <<%= If(doc = "C", "COBERTURA38", "COBERTURA65") %> COD_COB=<%= 4048 %> SUMA_ASEG=<%= 1 %>/>
            Dim Cober4007 As XElement = <<%= If(doc = "C", "COBERTURA39", "COBERTURA66") %> COD_COB=<%= 4007 %> SUMA_ASEG=<%= 0 %>/>
            Dim Cober4068 As XElement = <<%= If(doc = "C", "COBERTURA46", "COBERTURA68") %> COD_COB=<%= 4068 %> SUMA_ASEG=<%= General.CobRCMC %>/>
            Dim Cober4049 As XElement = <<%= If(doc = "C", "COBERTURA47", "COBERTURA67") %> COD_COB=<%= 4049 %> SUMA_ASEG=<%= 0 %>/>
            Select Case Obj.TipoPlan
                ' Amplia adds damage and theft, and Limitada adds only theft. Liability adds
                ' Nothing, which Add ignores, and any other plan adds neither coverage.
                Case garnerex.VO.Enums.TipoPlan.Amplia
                    Cobers.Add(Cober4000, Cober4001)
                Case garnerex.VO.Enums.TipoPlan.Limitada
                    Cobers.Add(Cober4001)
                Case garnerex.VO.Enums.TipoPlan.Liability
                    Cobers.Add(Nothing)
            End Select
            ' The remaining coverages are appended for every plan, in the same order for both
            ' documents.
            Cobers.Add(Cober4010, Cober4011, Cober4006)
            Cobers.Add(Cober4003, Cober4004, Cober4012, Cober4015, Cober4013)
            Cobers.Add(Cober4022, Cober4023, Cober4024, Cober4027, Cober4028)
            Cobers.Add(Cober4048, Cober4007)
            ' The last two coverages swap places between quote and issuance, matching the order
            ' used in the new-sum lists.
            If doc = "C" Then
                Cobers.Add(Cober4068, Cober4049)
            Else
                Cobers.Add(Cober4049, Cober4068)
            End If
            Return Cobers
        End If
    End Function

#End Region
    ''' <summary>
    ''' Generic field element: the tag name is Etiqueta, carrying COD_CAMPO and VAL_CAMPO
    ''' attributes. Integer values passed by callers, such as brand or discount, are converted to
    ''' String on the call.
    ''' </summary>
    Function Campos(Etiqueta As String, Codigo As String, Valor As String) As XElement
        Dim Campo As XElement = <<%= Etiqueta %> COD_CAMPO=<%= Codigo %> VAL_CAMPO=<%= Valor %>/>
        Return Campo
    End Function
    ''' <summary>
    ''' Payment frequency codes: Mensual 1, Bimestral 2, Trimestral 3, Anual 4. Any other value
    ''' gives 0.
    ''' </summary>
    Function FPago(Forma As garnerex.VO.Enums.FormaPago) As Integer
        Dim numero As Integer = 0
        Select Case (Forma)
            Case garnerex.VO.Enums.FormaPago.Mensual
                numero = 1
            Case garnerex.VO.Enums.FormaPago.Bimestral
                numero = 2
            Case garnerex.VO.Enums.FormaPago.Trimestral
                numero = 3
            Case garnerex.VO.Enums.FormaPago.Anual
                numero = 4
        End Select
        Return numero
    End Function
    Function Paquete(Tipo As garnerex.VO.Enums.TipoPlan, TipoAuto As Integer) As Integer
        Dim numero As Integer = 0
        If (TipoAuto = 12) Then
            numero = 45006
        Else
            Select Case (Tipo)
                Case garnerex.VO.Enums.TipoPlan.Amplia
                    numero = 40101
                Case garnerex.VO.Enums.TipoPlan.Limitada
                    numero = 40103
                Case garnerex.VO.Enums.TipoPlan.T97
                    numero = 40101
                Case garnerex.VO.Enums.TipoPlan.Plus
                    numero = 40101
                Case garnerex.VO.Enums.TipoPlan.Liability
                    numero = 41107
            End Select
        End If
        Return "40999"
    End Function
    ''' <summary>
    ''' "H" gives 1 and "M" gives 0. Any other value, including empty, falls through to the
    ''' function's default of 0, the same as "M". The match is case-sensitive.
    ''' </summary>
    Function Genero(Sexo As String) As Integer
        Select Case (Sexo)
            Case "H"
                Genero = 1
            Case "M"
                Genero = 0
        End Select
    End Function
    ''' <summary>
    ''' Person type: "F" becomes "S" and "M" becomes "N". Any other value is returned unchanged.
    ''' </summary>
    Function TpoPersona(Tipo As String) As String
        Select Case (Tipo)
            Case "F"
                Tipo = "S"
            Case "M"
                Tipo = "N"
        End Select
        Return Tipo
    End Function
    ''' <summary>
    ''' Parties block used only at issuance: the holder appears as CONTRATANTE and BENEFICIARIO, and
    ''' the insured as CONDUCTOR and YO, in that order. The builders clear surnames on the source
    ''' object, so each second call sees already-cleared surnames and produces the same node as the
    ''' first.
    ''' </summary>
    Function Terceros(Obj As garnerex.VO.PolizaVO) As XElement
        Dim Terc As XElement = <TERCEROS/>
        Dim T1 As XElement = Contratante(Obj, "CONTRATANTE")
        Dim T2 As XElement = Asegurado(Obj, "CONDUCTOR")
        Dim T3 As XElement = Contratante(Obj, "BENEFICIARIO")
        Dim T4 As XElement = Asegurado(Obj, "YO")
        Terc.Add(T1, T2, T3, T4)
        Return Terc
    End Function
    ''' <summary>
    ''' Holder node. When Nombres is empty, the party is treated as a company: RazonSoc becomes the
    ''' name, and both surnames are cleared on the PolizaVO itself, so the change persists.
    ''' COD_LOCALIDAD is the state number, "0", then the unpadded CodCiudad, unlike CodCda. Example:
    ''' state "09" with city "5" gives "905".
    ''' </summary>
    Function Contratante(Obj As garnerex.VO.PolizaVO, Etiqueta As String) As XElement
        Dim nombre As String = Obj.Contratante.Nombres
        If nombre = "" Then
            nombre = Obj.Contratante.RazonSoc
            Obj.Contratante.ApellidoPat = ""
            Obj.Contratante.ApellidoMat = ""
        End If
        ' COD_PROV is built from the holder's own address through CodCda.
        Dim Nodo As XElement = <<%= Etiqueta %> COD_PROV=<%= CodCda(Obj.Contratante.Direccion) %>
                                   COD_ESTADO=<%= CInt(Obj.Contratante.Direccion.CodEstado) %>
                                   COD_DOCUM=<%= Obj.Contratante.Rfc %>
                                   MODIFICADO=<%= "N" %>
                                   TLF_MOVIL=<%= Obj.Contratante.Direccion.Celular %>
                                   email=<%= Obj.Contratante.Correo %>
                                   TLF_NUMERO=<%= Obj.Contratante.Direccion.Telefono %>
                                   COD_POSTAL=<%= Obj.Contratante.Direccion.CodigoPostal %>
                                   FEC_NACIMIENTO=<%= Format(Obj.Contratante.FechaNacimiento, "dd/MM/yyyy") %>
                                   MCA_SEXO=<%= Genero(Obj.Contratante.Genero) %>
                                   COD_LOCALIDAD=<%= CInt(Obj.Contratante.Direccion.CodEstado) & "0" & Obj.Contratante.Direccion.CodCiudad %>
                                   NOM_DOMICILIO1=<%= Obj.Contratante.Direccion.Calle & " " & Obj.Contratante.Direccion.NoExt & " " & Obj.Contratante.Direccion.NoInt %>
                                   NOM_DOMICILIO3=<%= Obj.Contratante.Direccion.Colonia %>
                                   NOM_TERCERO=<%= nombre %>
                                   APE2_TERCERO=<%= Obj.Contratante.ApellidoMat %>
                                   APE1_TERCERO=<%= Obj.Contratante.ApellidoPat %>
                                   MCA_FISICO=<%= TpoPersona(Obj.Contratante.TpoPersona) %>/>
        Return Nodo
    End Function
    ''' <summary>
    ''' Insured node, with the same company rule, which here clears the surnames on Obj.Asegurado.
    ''' COD_PROV and COD_LOCALIDAD both carry CodCda of the insured's address, so they hold the same
    ''' value.
    ''' </summary>
    Function Asegurado(Obj As garnerex.VO.PolizaVO, Etiqueta As String) As XElement
        Dim nombre As String = Obj.Asegurado.Nombres
        If nombre = "" Then
            nombre = Obj.Asegurado.RazonSoc
            Obj.Asegurado.ApellidoPat = ""
            Obj.Asegurado.ApellidoMat = ""
        End If
        Dim Nodo As XElement = <<%= Etiqueta %> COD_PROV=<%= CodCda(Obj) %>
                                   COD_ESTADO=<%= CInt(Obj.Asegurado.Direccion.CodEstado) %>
                                   COD_DOCUM=<%= Obj.Asegurado.Rfc %>
                                   MODIFICADO=<%= "N" %>
                                   TLF_MOVIL=<%= Obj.Asegurado.Direccion.Celular %>
                                   email=<%= Obj.Asegurado.Correo %>
                                   TLF_NUMERO=<%= Obj.Asegurado.Direccion.Telefono %>
                                   COD_POSTAL=<%= Obj.Asegurado.Direccion.CodigoPostal %>
                                   FEC_NACIMIENTO=<%= Format(Obj.Asegurado.FechaNacimiento, "dd/MM/yyyy") %>
                                   MCA_SEXO=<%= Genero(Obj.Asegurado.Genero) %>
                                   COD_LOCALIDAD=<%= CodCda(Obj) %>
                                   NOM_DOMICILIO1=<%= Obj.Asegurado.Direccion.Calle & " " & Obj.Asegurado.Direccion.NoExt & " " & Obj.Asegurado.Direccion.NoInt %>
                                   NOM_DOMICILIO3=<%= Obj.Asegurado.Direccion.Colonia %>
                                   NOM_TERCERO=<%= nombre %>
                                   APE2_TERCERO=<%= Obj.Asegurado.ApellidoMat %>
                                   APE1_TERCERO=<%= Obj.Asegurado.ApellidoPat %>
                                   MCA_FISICO=<%= TpoPersona(Obj.Asegurado.TpoPersona) %>/>
        Return Nodo
    End Function
    ''' <summary>
    ''' Standalone card-charge request built from a CobroVO: a flat DATOS_BANCARIOS element with
    ''' card, cardholder, amount and the policy number as reference. The card type is sent as its
    ''' enum's integer value, not through TipoTC.
    ''' </summary>
    Function CobroMapfre(Obj As garnerex.VO.CobroVO) As XElement
        Dim XML1 As XElement = <DATOS_BANCARIOS COD_ENTIDAD=<%= Obj.DatosTarjeta.IDBanco %>
                                   NOM_TERCERO=<%= Obj.DatosTarjetahabiente.Nombre %>
                                   MES_EXP_TARJETA=<%= Obj.DatosTarjeta.FechaExpiracion.Mes %>
                                   ANIO_EXP_TARJETA=<%= Obj.DatosTarjeta.FechaExpiracion.Anio %>
                                   NUM_TARJETA=<%= Obj.DatosTarjeta.NoTarjeta %>
                                   COD_TARJETA=<%= Obj.DatosTarjeta.CodigoSeguridad %>
                                   MONTO=<%= Obj.DatosPoliza.Importe %>
                                   TIP_TARJETA=<%= CInt(Obj.DatosTarjeta.TipoTarjeta) %>
                                   NUM_REFERENCIA=<%= Obj.DatosPoliza.NoPoliza %>/>
        Return XML1
    End Function
    ''' <summary>
    ''' Card brand names map to codes: "Visa" 1, "MasterCard" 2, "Amex" 3. The match is exact and
    ''' case-sensitive, and anything else gives 0.
    ''' </summary>
    Function TipoTC(Tipo As String) As Integer
        Dim Num As Integer = 0
        Select Case (Tipo)
            Case "Visa"
                Num = 1
            Case "MasterCard"
                Num = 2
            Case "Amex"
                Num = 3
        End Select
        Return Num
    End Function
#Region "XML DE CONSULTAS"
    ''' <summary>
    ''' Catalogue query with fixed branch, agent zone, vehicle type and year values. The policy
    ''' object is not read.
    ''' </summary>
    Function Marcas(Obj As garnerex.VO.PolizaVO) As XElement
        Dim XML As XElement = <XML>
                                  <DATA>
                                      <VALOR COD_RAMO="401" COD_ZONA_AGT="120" COD_TIP_VEHI="1" ANIO_FABRICA="2010"/>
                                  </DATA>
                              </XML>
        Return XML
    End Function
#End Region
End Class
