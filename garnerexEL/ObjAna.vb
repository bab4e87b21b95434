' Builds the XML request documents sent to Ana from a PolizaVO: a quotation ("C"), an issuance
' ("E") and a print ("I") transaction, each a transacciones root holding one transaccion. The
' three entry points assemble the transaccion from section builders: a vehicle element with its
' coverage list, the insured party, the policy, empty premium and receipt placeholders, and an
' empty error element placed last. Helper functions turn the application's enums and codes into
' the values this format expects, reading fixed settings from General and account settings from
' Obj.Config.Ana. Only issuance reads stored card data, through PolizaAuto, and adds card and
' direct-debit elements.
Imports garnerex.VO
Imports garnerex.EL.AGS
Imports garnerex.EL.GNP
Imports garnerex.DA.GNP
Imports garnerex.VO.Enums
Imports garnerex.CO.AGS
Imports garnerex.EL.Ana
Imports System.Web.Hosting
Imports System.Web.HttpServerUtility


Public Class ObjAna

    ''' <summary>
    ''' Quotation request. DatosAsegurado is called with tipo 0, so the insured element carries only
    ''' name, address and person type, with no argumento children.
    ''' </summary>
    Public Function CotizacionAna(ByVal Obj As PolizaVO) As XElement
        Return <transacciones><%= "" %>
                   <transaccion version=<%= 1 %> tipotransaccion="C" cotizacion="" negocio=<%= IdCobro(Obj) %> tiponegocio=""><%= DatosVehiculo(Obj) %><%= DatosAsegurado(Obj, 0) %><%= DatosPoliza(Obj) %><%= DatosPrima(Obj) %><%= DatosRecibo(Obj) %><error></error></transaccion>
               </transacciones>
    End Function
    ''' <summary>
    ''' The transaccion is held in a variable so the card elements can go after recibo and before
    ''' error. The error element is added only after DatosTarjeta, which keeps it the last child.
    ''' </summary>
    Public Function EmisionAna(ByVal Obj As PolizaVO) As XElement

        Dim _T As XElement = <transaccion version=<%= 1 %> tipotransaccion="E" cotizacion="" negocio=<%= IdCobro(Obj) %> tiponegocio=""><%= DatosVehiculo(Obj) %><%= DatosAsegurado(Obj, 1) %><%= DatosPoliza(Obj) %><%= DatosPrima(Obj) %><%= DatosRecibo(Obj) %></transaccion>

        ' Any ModoPago other than Efectivo counts as card payment. A cash policy gets no
        ' tarjetacredito or domiciliacion, which matches IdCobro choosing IdCobroRef for cash and
        ' IdCobroTc otherwise.
        If Not Obj.ModoPago = ModoPago.Efectivo Then
            DatosTarjeta(Obj, _T)
        End If
        _T.Add(<error></error>)
        Return <transacciones><%= "" %><%= _T %></transacciones>
    End Function
    ''' <summary>
    ''' The print request carries only the policy identifiers from DatosPolizaImp, with no vehicle,
    ''' insured, premium or receipt sections.
    ''' </summary>
    Public Function ImpresionAna(ByVal Obj As PolizaVO) As XElement
        Return <transacciones><%= "" %>
                   <transaccion version=<%= 1 %> tipotransaccion="I" negocio=<%= IdCobro(Obj) %>><%= DatosPolizaImp(Obj) %><error></error></transaccion>
               </transacciones>
    End Function
    Public Function DatosVehiculo(ByVal Obj As PolizaVO) As XElement

        ' The estado attribute joins the state code with the remapped municipality code. For
        ' example, CodEstado "09" and CodMunicipio "003" give "09004". Here poblacion takes the
        ' municipality name, while DatosAsegurado sends the code.
        Dim _Vehiculo As XElement = <vehiculo id=<%= "1" %> amis=<%= Obj.Vehiculo.Ana.Clave %> modelo=<%= Obj.Vehiculo.Modelo %> descripcion="" uso=<%= General.Uso10 %> servicio=<%= General.Servicio10 %> plan=<%= Paquete(Obj.TipoPlan) %> motor=<%= Obj.Vehiculo.Motor %> serie=<%= Obj.Vehiculo.Serie %> repuve="" placas=<%= Obj.Vehiculo.Placas %> conductor="" conductorliciencia="" conductorfecnac="" conductorocupacion="" estado=<%= Obj.Asegurado.Direccion.CodEstado & CodPoblacion(Obj.Asegurado.Direccion.CodMunicipio, Obj.Asegurado.Direccion.CodEstado) %> poblacion=<%= Obj.Asegurado.Direccion.Municipio %> color="" dispositivo="" fecdispositivo="" tipocarga="" tipocargadescripcion=""></vehiculo>

        ' Vsa becomes the tipo of the damage and theft coverages. It is 3 by default and 1 when
        ' General.CobSA is 10. When the policy uses SumaAsegurada.Valor it becomes 4, overriding
        ' the CobSA choice because that check runs second. Val stays empty except in that case,
        ' where it carries the vehicle value as the insured sum.
        Dim Vsa As Integer = 3
        Dim Val As String = ""
        If General.CobSA = 10 Then
            Vsa = 1
        End If
        If Obj.SumaAsegurada = garnerex.VO.Enums.SumaAsegurada.Valor Then
            Vsa = 4
            Val = Obj.Vehiculo.Valor
        End If

        Coberturas(_Vehiculo, Obj.TipoPlan, Vsa, Val)

        Return _Vehiculo

    End Function
    ''' <summary>
    ''' Appends straight onto the passed vehicle element, so the caller's element is changed in
    ''' place. Plan-specific coverages come first: Agenda and RC_DM15 add 02 and 04, RC_RT adds only
    ''' 04, and RE or any other plan adds neither. The six fixed coverages after the Select go on
    ''' for every plan.
    ''' </summary>
    Public Sub Coberturas(ByVal _Vehiculo As XElement, ByRef Tipo As garnerex.VO.Enums.TipoPlan, ByVal Vsa As Integer, ByVal Val As String)
        Select Case Tipo
            Case garnerex.VO.Enums.TipoPlan.Agenda
                _Vehiculo.Add(Cobertura("02", "", Val, Vsa, General.CobDM))
                _Vehiculo.Add(Cobertura("04", "", Val, Vsa, General.CobRT)) 'Robo Total
            Case garnerex.VO.Enums.TipoPlan.RC_DM15
                _Vehiculo.Add(Cobertura("02", "", Val, Vsa, General.CobDM))
                _Vehiculo.Add(Cobertura("04", "", Val, Vsa, General.CobRT)) 'Robo Total
            Case garnerex.VO.Enums.TipoPlan.RC_RT
                _Vehiculo.Add(Cobertura("04", "", Val, Vsa, General.CobRT)) 'Robo Total
        End Select

        ' These fixed coverages take their sum from General settings, and 25 and 26 share CobRCBP.
        ' Only coverage 10 sets a tipo value ("B"), and none sets a deductible.
        _Vehiculo.Add(Cobertura("06", "", General.CobGM, "", ""))
        _Vehiculo.Add(Cobertura("07", "", "", "", ""))  'Accidentes al Conductor
        _Vehiculo.Add(Cobertura("10", "", "", "B", ""))  'Asistencia Legal
        _Vehiculo.Add(Cobertura("25", "", General.CobRCBP, "", ""))  'Responsabilidad civil
        _Vehiculo.Add(Cobertura("26", "", General.CobRCBP, "", ""))  'Responsabilidad civil
        _Vehiculo.Add(Cobertura("34", "", General.CobRCMC, "", ""))  'Responsabilidad civil

        If Left(General.Config, 4) = "ANCA" Then
        End If

    End Sub
    ''' <summary>
    ''' Every attribute is always written, so empty arguments produce empty attributes rather than
    ''' missing ones. pma defaults to an empty string.
    ''' </summary>
    Public Function Cobertura(ByVal id As String, ByVal desc As String, ByVal sa As String, ByVal tipo As String, ByVal ded As String, Optional ByVal pma As String = "") As XElement
        Return <cobertura id=<%= id %> desc=<%= desc %> sa=<%= sa %> tipo=<%= tipo %> ded=<%= ded %> pma=<%= pma %>></cobertura>
    End Function
    ''' <summary>
    ''' For a moral person ("M") the nombre attribute takes the business name, while paterno and
    ''' materno still come from the person fields.
    ''' </summary>
    Public Function DatosAsegurado(ByVal Obj As PolizaVO, Optional ByVal tipo As Integer = 0) As XElement
        Dim Nombre As String = Obj.Asegurado.Nombres
        If Obj.Asegurado.TpoPersona = "M" Then
            Nombre = Obj.Asegurado.RazonSoc
        End If

        Dim _DatosAsegurado As XElement = <asegurado id="" nombre=<%= Nombre %> paterno=<%= Obj.Asegurado.ApellidoPat %> materno=<%= Obj.Asegurado.ApellidoMat %> calle=<%= Obj.Asegurado.Direccion.Calle %> numerointerior=<%= Obj.Asegurado.Direccion.NoInt %> numeroexterior=<%= Obj.Asegurado.Direccion.NoExt %> colonia=<%= Obj.Asegurado.Direccion.Colonia %> poblacion=<%= CodPoblacion(Obj.Asegurado.Direccion.CodMunicipio, Obj.Asegurado.Direccion.CodEstado) %> estado=<%= Obj.Asegurado.Direccion.CodEstado & CodPoblacion(Obj.Asegurado.Direccion.CodMunicipio, Obj.Asegurado.Direccion.CodEstado) %> cp=<%= Obj.Asegurado.Direccion.CodigoPostal %> pais=<%= Obj.Asegurado.Direccion.Pais %> tipopersona=<%= TpoPersona(Obj.Asegurado.TpoPersona) %>></asegurado>
        ' Only tipo 1 (issuance) adds argumento children, and the set depends on the person type.
        ' "F" gets ids 2 to 9, "M" gets 2 to 4 and 10 to 14, and any other TpoPersona value adds
        ' none.
        If tipo = 1 Then
            Select Case Obj.Asegurado.TpoPersona
                Case "F"
                    _DatosAsegurado.Add(DatosArgumento(2, Obj.Asegurado.Correo))
                    _DatosAsegurado.Add(DatosArgumento(3, Obj.Asegurado.Direccion.Telefono))
                    _DatosAsegurado.Add(DatosArgumento(4, Obj.Asegurado.Rfc))
                    _DatosAsegurado.Add(DatosArgumento(5, Obj.Asegurado.Curp))
                    _DatosAsegurado.Add(DatosArgumento(6, Funciones.DescNacionalidad(Aseguradora.Ana, Obj.Asegurado.Adicionales.Nacionalidad)))
                    _DatosAsegurado.Add(DatosArgumento(7, DescIdentificacion(Obj.Asegurado.Adicionales.TpoIdentificacion)))
                    _DatosAsegurado.Add(DatosArgumento(8, Obj.Asegurado.Adicionales.NoIdentificacion))
                    _DatosAsegurado.Add(DatosArgumento(9, Funciones.DescOcupacion(Aseguradora.Ana, Obj.Asegurado.Adicionales.Ocupacion)))

                Case "M"
                    _DatosAsegurado.Add(DatosArgumento(2, Obj.Asegurado.Correo))
                    _DatosAsegurado.Add(DatosArgumento(3, Obj.Asegurado.Direccion.Telefono))
                    _DatosAsegurado.Add(DatosArgumento(4, Obj.Asegurado.Rfc))
                    _DatosAsegurado.Add(DatosArgumento(10, Funciones.DescGiro(Aseguradora.Ana, Obj.Asegurado.Adicionales.Giro)))
                    _DatosAsegurado.Add(DatosArgumento(11, "Administrador"))
                    ' Ids 12 and 14 both receive the same nationality description.
                    _DatosAsegurado.Add(DatosArgumento(12, Funciones.DescNacionalidad(Aseguradora.Ana, Obj.Asegurado.Adicionales.Nacionalidad)))
                    _DatosAsegurado.Add(DatosArgumento(13, Obj.Asegurado.Adicionales.ApodLegal)) 'Es nombre de apoderado legal
                    _DatosAsegurado.Add(DatosArgumento(14, Funciones.DescNacionalidad(Aseguradora.Ana, Obj.Asegurado.Adicionales.Nacionalidad)))
            End Select
        End If
        Return _DatosAsegurado
    End Function
    ''' <summary>
    ''' All three dates are formatted day/month/year with two-digit day and month. moneda is fixed
    ''' at 0, and the same account Tarifa fills all three tarifa attributes.
    ''' </summary>
    Public Function DatosPoliza(ByVal Obj As PolizaVO) As XElement
        Return <poliza id="" tipo=<%= General.ProdTradicional %> endoso="" fecemision=<%= Format(Obj.FechaEmision, "dd/MM/yyyy") %> feciniciovig=<%= Format(Obj.FechaInicio, "dd/MM/yyyy") %> fecterminovig=<%= Format(Obj.FechaTermino, "dd/MM/yyyy") %> moneda=<%= 0 %> bonificacion=<%= Obj.Config.Ana.Descuento %> formapago=<%= FPago(Obj.FormaPago) %> agente=<%= Obj.Config.Ana.Agente %> tarifacuotas=<%= Obj.Config.Ana.Tarifa %> tarifavalores=<%= Obj.Config.Ana.Tarifa %> tarifaderechos=<%= Obj.Config.Ana.Tarifa %> beneficiario="" politicacancelacion=<%= "1" %>></poliza>
    End Function
    ''' <summary>
    ''' Premium and receipt are sent with every attribute empty, so Obj is not read here.
    ''' </summary>
    Public Function DatosPrima(ByVal Obj As PolizaVO) As XElement
        Return <prima primaneta="" derecho="" recargo="" impuesto="" primatotal="" comision=""></prima>
    End Function
    Public Function DatosRecibo(ByVal Obj As PolizaVO) As XElement
        Return <recibo id="" feciniciovig="" fecterminovig="" primaneta="" derecho="" recargo="" impuesto="" primatotal="" comision="" cadenaoriginal="" sellodigital="" serie="" folio="" horaemision="" numeroaprobacion="" anoaprobacion="" numseriecertificado=""></recibo>
    End Function
    ''' <summary>
    ''' Only id and valor are filled. tipo and campo are always sent empty.
    ''' </summary>
    Public Function DatosArgumento(ByVal id As Integer, ByVal valor As String) As XElement
        Return <argumento id=<%= id %> tipo="" campo="" valor=<%= valor %>></argumento>
    End Function
    ''' <summary>
    ''' Loads the receipt data stored for Obj.Code through the shared PolizaAuto instance into
    ''' _ObjRecibo. If nothing comes back (Count is zero), every card field stays an empty string,
    ''' but both elements are still added. The passed transaccion element is changed in place, and
    ''' EmisionAna ignores the return value.
    ''' </summary>
    Public Function DatosTarjeta(ByRef Obj As PolizaVO, _DatosTarjeta As XElement) As XElement
        Dim MesVen As String = ""
        Dim AnioVen As String = ""
        Dim CodSeg As String = ""
        Dim Mes As String = ""
        Dim Titular As String = ""
        Dim NoTarjeta As String = ""

        Dim _ObjRecibo As New ObjRecibo
        Dim Pol As PolizaAuto = PolizaAuto.Instancia
        Pol.SeleccionaRec(Obj.Code, _ObjRecibo, "", 0)

        If _ObjRecibo.Count <> 0 Then
            AnioVen = _ObjRecibo._Anio
            MesVen = _ObjRecibo._CodBanco
            CodSeg = _ObjRecibo._CodSeguridad
            Mes = _ObjRecibo._Mes
            Titular = _ObjRecibo._Titular
            NoTarjeta = _ObjRecibo._NoTarjeta
        End If

        ' vencimiento joins month and year with no separator.
        Dim _TarjetaCredito As XElement = <tarjetacredito cliente=<%= Titular %> numero=<%= NoTarjeta %> vencimiento=<%= Mes & AnioVen %> codigoseguridad=<%= CodSeg %>></tarjetacredito>

        ' banco is the value read from _CodBanco, left-padded with zeros to four characters, so
        ' "12" becomes "0012". Longer values pass through untruncated.
        Dim _Domiciliacion As XElement = <domiciliacion banco=<%= MesVen.PadLeft(4, "0"c) %> direcciontajetahabiente=<%= Obj.Asegurado.Direccion.Calle %> envio=<%= "N" %> rfc="" fiscal=<%= "N" %>></domiciliacion>

        _DatosTarjeta.Add(_TarjetaCredito, _Domiciliacion)

        Return _DatosTarjeta
    End Function
    Public Function DatosPolizaImp(ByVal Obj As PolizaVO) As XElement
        Return <poliza id=<%= Obj.NoPoliza %> endoso=<%= Obj.NoPrePoliza %> inciso=<%= "1" %> link=""></poliza>
    End Function
    ''' <summary>
    ''' Maps each payment form to a General setting. Monthly payment uses Mensual10p when
    ''' General.SR10 is true and Mensual10 otherwise. A form not listed returns "0", the Integer
    ''' start value turned into a string.
    ''' </summary>
    Public Function FPago(ByVal Forma As garnerex.VO.Enums.FormaPago) As String
        Dim _Pago As String = 0
        Select Case Forma
            Case FormaPago.Contado
                _Pago = General.Contado10
            Case FormaPago.Semestral
                _Pago = General.Semestral10
            Case FormaPago.Trimestral
                _Pago = General.Trimestral10
            Case FormaPago.Mensual
                If General.SR10 Then
                    _Pago = General.Mensual10p
                Else
                    _Pago = General.Mensual10
                End If
        End Select
        Return _Pago
    End Function
    ''' <summary>
    ''' A plan not listed returns 0, the Integer default.
    ''' </summary>
    Public Function Paquete(ByVal Tipo As garnerex.VO.Enums.TipoPlan) As Integer
        Dim _Tipo As Integer
        Select Case Tipo
            Case garnerex.VO.Enums.TipoPlan.RC_DM15
                _Tipo = 1
            Case garnerex.VO.Enums.TipoPlan.RC_RT
                _Tipo = 3
            Case garnerex.VO.Enums.TipoPlan.Agenda
                _Tipo = 2
            Case garnerex.VO.Enums.TipoPlan.RE
                _Tipo = 4
        End Select
        Return _Tipo
    End Function
    ''' <summary>
    ''' "F" gives 1 and "M" gives 2. Any other value, including empty, falls back to 1.
    ''' </summary>
    Public Function TpoPersona(ByVal Tipo As String) As Integer
        Dim Per As Integer = 1
        Select Case Tipo
            Case "F"
                Per = 1
            Case "M"
                Per = 2
        End Select
        Return Per
    End Function
    ''' <summary>
    ''' The result becomes the negocio attribute of every transaction type.
    ''' </summary>
    Public Function IdCobro(Obj As PolizaVO) As Integer
        Dim _IdCobro As Integer = 0
        If Obj.ModoPago = ModoPago.Efectivo Then
            _IdCobro = Obj.Config.Ana.IdCobroRef
        Else
            _IdCobro = Obj.Config.Ana.IdCobroTc
        End If
        Return _IdCobro
    End Function
    Public Function DescIdentificacion(ByVal Ident As String) As String
        Dim Descrip As String = "O1"

        Return Descrip
    End Function
    ''' <summary>
    ''' Renumbers municipality codes only for state "09", mapping 002 to 017 onto another ordering.
    ''' For example, "010" becomes "001" and "014" becomes "003". Other states, or codes outside
    ''' that list, return the municipality code unchanged. Matching is exact string comparison, so
    ''' an unpadded "3" is not remapped.
    ''' </summary>
    Public Function CodPoblacion(ByVal CodMunicipio As String, ByVal CodEstado As String) As String

        Dim Codigo As String = CodMunicipio
        Select Case CodEstado
            Case "09" 'DF
                Select Case CodMunicipio
                    Case "002"
                        Codigo = "002"

                    Case "003"
                        Codigo = "004"

                    Case "004"
                        Codigo = "005"

                    Case "005"
                        Codigo = "007"

                    Case "006"
                        Codigo = "008"

                    Case "007"
                        Codigo = "009"

                    Case "008"
                        Codigo = "010"

                    Case "009"
                        Codigo = "012"

                    Case "010"
                        Codigo = "001"

                    Case "011"
                        Codigo = "013"

                    Case "012"
                        Codigo = "014"

                    Case "013"
                        Codigo = "016"

                    Case "014"
                        Codigo = "003"

                    Case "015"
                        Codigo = "006"

                    Case "016"
                        Codigo = "011"

                    Case "017"
                        Codigo = "015"

                End Select

            Case Else

        End Select

        Return Codigo
    End Function

End Class
