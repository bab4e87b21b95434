Namespace Banorte.obj

    ''' <summary>
    ''' Product ids of the insurer's catalogue. ObjBanorte switches to product 16 (taxi, public
    ''' local service) by number.
    ''' </summary>
    Public Enum cProducto
        ''' <summary>
        ''' Custom.Coberturas enables the civil-liability extension item only when the product
        ''' equals this member. GetProducto puts the member's number in the path, so CARROS_AUTOS
        ''' asks for "productos/1".
        ''' </summary>
        CARROS_AUTOS = 1
    End Enum

    ''' <summary>
    ''' Query values of the calls that take no request body: the product to name, or the quote
    ''' number to print.
    ''' </summary>
    Public Class Token
        ''' <summary>
        ''' GetProducto converts this to its integer with CInt, so an undefined value still produces
        ''' a request for that number.
        ''' </summary>
        Public Property Producto As cProducto
        ''' <summary>
        ''' Imprimir URL-escapes this before placing it between "cotizaciones/" and "/impresion", so
        ''' a value holding a slash or space stays a single path segment; Nothing is sent as an
        ''' empty string.
        ''' </summary>
        Public Property Cotizacion As String
    End Class

    ''' <summary>
    ''' Custom.Respuesta builds two of these: "VALOR VEHICULO" with the decimal turned to text by
    ''' CStr, and "SEXO CONDUCTOR" with MASCULINO, FEMENINO or an empty value.
    ''' </summary>
    Public Class Respuesta
        Public Property nombrePregunta As String
        Public Property valor As String
    End Class

    ''' <summary>
    ''' Json.NET writes these property names unchanged as the JSON keys, so renaming a property
    ''' changes what the insurer receives.
    ''' </summary>
    Public Class Coberturas
        Public Property indice As String
        Public Property habilitada As Boolean
        Public Property nombreTipoCobertura As String
        Public Property montoSumaAsegurada As Decimal
        Public Property montoDeducible As Decimal

        ''' <summary>
        ''' The empty constructor lets the object be created blank and filled by property, alongside
        ''' the full constructor below.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Custom.Coberturas passes the arguments in this order: index, enabled, name, sum,
        ''' deductible. For plan Limitada, item "1" (material damage) goes with habilitada False and
        ''' item "2" (total theft) with True.
        ''' </summary>
        Public Sub New(indice As String, habilitada As Boolean, nombreTipoCobertura As String, montoSumaAsegurada As Decimal, montoDeducible As Decimal)
            Me.indice = indice
            Me.habilitada = habilitada
            Me.nombreTipoCobertura = nombreTipoCobertura
            Me.montoSumaAsegurada = montoSumaAsegurada
            Me.montoDeducible = montoDeducible
        End Sub
    End Class

    ''' <summary>
    ''' Holds one contact form with its value, listed in Prospecto.formasContacto and
    ''' Cliente.formasContacto.
    ''' </summary>
    Public Class Contacto
        Public Property nombreFormaContacto As String
        Public Property valor As String

        Public Sub New()
        End Sub

        Public Sub New(nombreFormaContacto As String, valor As String)
            Me.nombreFormaContacto = nombreFormaContacto
            Me.valor = valor
        End Sub
    End Class

    ''' <summary>
    ''' Recalcular posts this, serialized by Json.NET, to "cotizaciones/recalcular". Custom fills
    ''' respuestas, nombrePaquete, items and nombreFormaPago; the remaining fields are set by the
    ''' caller.
    ''' </summary>
    Public Class PreCotizacionReq
        Public Property nombreProducto As String
        Public Property claveIntermediario As String
        Public Property nombreCategoria As String
        Public Property codigoPostal As String
        Public Property municipio As String
        Public Property estado As String
        Public Property claveBanorte As String
        Public Property anio As Integer
        Public Property nombreUso As String
        Public Property nombreServicio As String
        Public Property respuestas As List(Of Respuesta)
        ''' <summary>
        ''' Custom.Paquete supplies AMPLIA, LIMITADA or RESPONSABILIDAD CIVIL here. A plan string
        ''' that is not a TipoPlan name makes Enum.Parse throw before any request is sent.
        ''' </summary>
        Public Property nombrePaquete As String
        Public Property items As List(Of Coberturas)
        Public Property nombreVigencia As String
        ''' <summary>
        ''' Custom.Pago sends the broker's payment form upper-cased. For example, "mensual" becomes
        ''' "MENSUAL".
        ''' </summary>
        Public Property nombreFormaPago As String
    End Class

    ''' <summary>
    ''' The quote repeats the pre-quote's request and adds the priced summary, the prospect and the
    ''' broker's reference.
    ''' </summary>
    Public Class CotizacionReq
        Inherits PreCotizacionReq
        ''' <summary>
        ''' This uses the same Resumen type as Poliza.resumenCotizacion in a recalculation reply, so
        ''' that priced summary can be placed here unchanged.
        ''' </summary>
        Public Property resumenCotizacion As Resumen
        Public Property prospecto As Prospecto
        Public Property referencia As String
    End Class

    Public Class Resumen
        Public Property nombreFormaPago As String
        Public Property primaNeta As Decimal
        Public Property montoRecargo As Decimal
        Public Property montoDerecho As Decimal
        Public Property iva As Decimal
        Public Property primaTotal As Decimal
    End Class

    Public Class Prospecto
        Public Property tipoPersona As String
        Public Property titulo As String
        Public Property nombre As String
        Public Property apellidoPaterno As String
        Public Property apellidoMaterno As String
        Public Property razonSocial As String
        Public Property formasContacto As List(Of Contacto)
    End Class

    ''' <summary>
    ''' Emitir posts this to "emisiones", adding the office as the query value "oficina" when one is
    ''' given.
    ''' </summary>
    Public Class EmisionReq
        Public Property numCotizacion As String
        Public Property vehiculoEmision As VehiculoEmision
        Public Property nombreBeneficiario As String
        Public Property areaDepartamento As String
        Public Property numInventario As String
        Public Property referencia As String
        Public Property nombreServicio As String
        Public Property contratante As Cliente
        Public Property asegurado As Cliente
        Public Property conductores As List(Of Conductor)
        Public Property emision As EmisionDat
        Public Property conductoCobro As Cobro
        Public Property compartirComision As Comision
    End Class

    Public Class VehiculoEmision
        Public Property numPlaca As String
        Public Property numSerie As String
        Public Property numMotor As String
        Public Property nciRepuve As String
    End Class

    Public Class Cliente
        Public Property tipoPersona As String
        Public Property rfc As String
        ''' <summary>
        ''' Unlike its neighbours, this key starts with a capital, and Json.NET writes it exactly as
        ''' "FechaNacimiento".
        ''' </summary>
        Public Property FechaNacimiento As String
        Public Property curp As String
        Public Property nombre As String
        Public Property apellidoPaterno As String
        Public Property apellidoMaterno As String
        Public Property razonSocial As String
        Public Property estadoCivil As String
        Public Property sexo As String
        Public Property domicilio As Domicilio
        Public Property sic As String
        Public Property formasContacto As List(Of Contacto)
    End Class

    Public Class Domicilio
        Public Property calle As String
        Public Property numero As String
        Public Property codigoPostal As String
        Public Property estado As String
        Public Property municipio As String
        Public Property colonia As String
    End Class

    Public Class Conductor
        Public Property nombre As String
        Public Property apellidoPaterno As String
        Public Property apellidoMaterno As String
        Public Property sexo As String
        Public Property edad As Integer

        Public Sub New()
        End Sub

        Public Sub New(nombre As String, apellidoPaterno As String, apellidoMaterno As String, sexo As String, edad As Integer)
            Me.nombre = nombre
            Me.apellidoPaterno = apellidoPaterno
            Me.apellidoMaterno = apellidoMaterno
            Me.sexo = sexo
            Me.edad = edad
        End Sub
    End Class

    Public Class EmisionDat
        ''' <summary>
        ''' This is an Integer, so it is written as a JSON number, while Poliza.numPoliza in replies
        ''' is read as text.
        ''' </summary>
        Public Property numPoliza As Integer
        Public Property gerenteComercial As String
        Public Property sucursal As String
        Public Property numEmpleado As String
        Public Property fechaInicioVigencia As String
        Public Property horaInicioVigencia As Integer
    End Class

    Public Class Cobro
        Public Property conducto As String
        Public Property banco As String
        Public Property numConducto As String
        Public Property tipoTarjeta As String
        Public Property mesVencimiento As String
        Public Property anioVencimiento As String
        Public Property codSeguridad As String
    End Class

    Public Class Comision
        Public Property claveIntermediario2 As String
        Public Property porcentajeIntermediario2 As Decimal
        Public Property claveIntermediario3 As String
        Public Property porcentajeIntermediario3 As Decimal
    End Class

    ''' <summary>
    ''' Every reply carries the operation's outcome and its data. A refused request comes back with
    ''' the insurer's text in operacion.mensaje.
    ''' </summary>
    Public Class Resultado
        ''' <summary>
        ''' When data is missing, Enviar copies mensaje from here into Msg. If operacion is also
        ''' absent, Msg gets the raw reply body instead.
        ''' </summary>
        Public Property operacion As Operacion
        ''' <summary>
        ''' Enviar treats a reply without data as a refusal and returns Nothing, whatever
        ''' operacion.codigo says.
        ''' </summary>
        Public Property data As Datos
    End Class

    Public Class Operacion
        Public Property codigo As String
        Public Property mensaje As String
    End Class

    ''' <summary>
    ''' All endpoints share this one data shape. GetProducto reads nombreProducto, the quote calls
    ''' read polizas, and Imprimir reads cotizacion; fields a reply lacks stay Nothing.
    ''' </summary>
    Public Class Datos
        Public Property nombreProducto As String
        Public Property polizas As List(Of Poliza)
        ''' <summary>
        ''' The printed document, Base64 encoded.
        ''' </summary>
        Public Property cotizacion As String
    End Class

    Public Class Poliza
        ''' <summary>
        ''' This quote number is the kind of value EmisionReq.numCotizacion and Token.Cotizacion
        ''' carry.
        ''' </summary>
        Public Property numCotizacion As String
        Public Property numPoliza As String
        Public Property nombreProducto As String
        Public Property claveIntermediario As String
        Public Property nombreCategoria As String
        Public Property codigoPostal As String
        Public Property nombreEstado As String
        Public Property nombreMunicipio As String
        Public Property vigencia As String
        ''' <summary>
        ''' This matches Pago.idFormaPago in opcionesPago, which tells which payment option the
        ''' policy was priced with.
        ''' </summary>
        Public Property idFormaPago As Integer
        Public Property certificado As Certificado
        Public Property resumenCotizacion As Resumen
        ''' <summary>
        ''' This lists each payment form with the premium of its first and later instalments.
        ''' </summary>
        Public Property opcionesPago As List(Of Pago)
    End Class

    Public Class Certificado
        Public Property nombrePlan As String
        Public Property vehiculo As Vehiculo
        Public Property items As List(Of Items)
    End Class

    Public Class Vehiculo
        Public Property claveBanorte As String
        Public Property anio As Integer
        Public Property nombreUso As String
        Public Property nombreServicio As String
    End Class

    Public Class Items
        ''' <summary>
        ''' In replies the index is read as an Integer, while requests send it as text such as "1"
        ''' or the assistance index.
        ''' </summary>
        Public Property indice As Integer
        Public Property habilitada As Boolean
        Public Property nombreTipoCobertura As String
        Public Property montoSumaAsegurada As Decimal
        Public Property leyendaSumaAsegurada As String
        Public Property montoDeducible As Decimal
        Public Property leyendaDeducible As String
        ''' <summary>
        ''' This is the premium the insurer priced for this single coverage item.
        ''' </summary>
        Public Property montoPrima As Decimal
    End Class

    Public Class Pago
        Public Property idFormaPago As Integer
        Public Property nombreFormaPago As String
        Public Property primaPrimerPago As Decimal
        Public Property primaPagoSubsecuente As Decimal
    End Class

    ''' <summary>
    ''' This and the three classes below add nothing to Resultado. Each gives one endpoint its own
    ''' result type, which meets Enviar's constraint that T inherit Resultado, so every reply is
    ''' read the same way.
    ''' </summary>
    Public Class PreCotizacion
        Inherits Resultado
    End Class

    Public Class Cotizacion
        Inherits Resultado
    End Class

    Public Class Emision
        Inherits Resultado
    End Class

    Public Class Impresion
        Inherits Resultado
    End Class

End Namespace
