' Defines the two record types and the WCF client proxy for one SOAP operation that sends one
' request record and receives one result record. A caller fills a DatosGralesCotAutoReq_type and
' passes it to DatosGralesCotizacionAutosTypeClient.getDatosGralesCotizacionAutos. That method
' wraps the record in a getDatosGralesCotizacionAutosRequest message, sends it over the ClientBase
' channel and unwraps the DatosGralesCotAutoRes_type from the returned message. Both records are
' plain XML-serializable holders: their Order values fix the element sequence, and their setters
' raise PropertyChanged. The two message classes only adapt those records to the unwrapped message
' contract that the channel works with.
Imports System.ServiceModel

Namespace zEmite2
    ''' <summary>
    ''' Request record of 38 elements with Order 0 to 37, in the same sequence as the fields below.
    ''' Integer members are always written, so one left unset goes out as 0. String members left as
    ''' Nothing are omitted from the XML, so the service sees them as missing rather than empty.
    ''' Nothing in this type checks lengths, formats or ranges, and whatever is assigned is sent
    ''' unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com/")>  _
    Public Class DatosGralesCotAutoReq_type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' num_request and folio_cotizacion are Int32 values, so only numbers from -2147483648 to
        ''' 2147483647 can be sent in them.
        ''' </summary>
        Private num_requestField As Integer
        
        Private folio_cotizacionField As Integer
        
        ''' <summary>
        ''' id_forma_pago is a String, unlike most identifiers here, so its text goes out exactly as
        ''' given, leading zeros included.
        ''' </summary>
        Private id_forma_pagoField As String
        
        Private id_domiciliacionField As Integer
        
        Private placaField As String
        
        ''' <summary>
        ''' Vehicle identifiers are Strings and are sent character for character. No trimming or
        ''' case change happens on the way to the XML.
        ''' </summary>
        Private num_serieField As String
        
        Private num_motorField As String
        
        Private num_repuveField As String
        
        Private descripcion_vehiculoField As String
        
        Private apellidoPaternoField As String
        
        Private apellidoMaternoField As String
        
        Private nombre_sField As String
        
        Private tipoPersonaField As String
        
        Private rfcField As String
        
        Private correo_electronicoField As String
        
        Private calleField As String
        
        Private num_extField As String
        
        Private num_intField As String
        
        ''' <summary>
        ''' codigo_postal is an Integer, so any leading zero in the source text is lost once it is
        ''' parsed into this field. For example, text "01000" parsed into this field is stored and
        ''' sent as 1000.
        ''' </summary>
        Private codigo_postalField As Integer
        
        Private numero_asentamientoField As Integer
        
        Private telefonoField As String
        
        ''' <summary>
        ''' The beneficiary and driver names and their identifiers are separate strings, and nothing
        ''' in this type ties them to the main person fields above.
        ''' </summary>
        Private nombre_beneficiarioField As String
        
        Private rfc_beneficiarioField As String
        
        Private nombre_conductorField As String
        
        Private rfc_conductorField As String
        
        ''' <summary>
        ''' numero_tarjeta is a String and is sent verbatim, while the expiry year and month that
        ''' follow are Integers. For example, a month of 3 is written as 3, not 03.
        ''' </summary>
        Private numero_tarjetaField As String
        
        Private anio_vencimientoField As Integer
        
        Private mes_vencimientoField As Integer
        
        ''' <summary>
        ''' banco_emisor, tipoCuenta and idTipoIden are sent as bare numbers. An unset one still
        ''' goes out as 0, which the service receives as an actual value rather than as an absent
        ''' one.
        ''' </summary>
        Private banco_emisorField As Integer
        
        Private tipoCuentaField As Integer
        
        Private nombre_cuentaHabienteField As String
        
        Private idTipoIdenField As Integer
        
        Private numeroIdentificacionField As String
        
        ''' <summary>
        ''' claveAgencia follows the same Integer rule: it is always present in the XML, with 0 when
        ''' never assigned.
        ''' </summary>
        Private claveAgenciaField As Integer
        
        Private descripcionColoniaField As String
        
        Private razonSocialField As String
        
        ''' <summary>
        ''' fechaIniVigencia and fechaFinVigencia are plain Integers, so whatever numeric encoding
        ''' the caller uses is written unchanged. Nothing here compares the start value against the
        ''' end value.
        ''' </summary>
        Private fechaIniVigenciaField As Integer
        
        Private fechaFinVigenciaField As Integer
        
        ''' <summary>
        ''' Each setter stores the value first and then notifies, so a PropertyChanged handler that
        ''' reads the property sees the new value. The XmlSerializer also goes through these setters
        ''' when XML is read into this type, so handlers fire during deserialization as well.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property num_request() As Integer
            Get
                Return Me.num_requestField
            End Get
            Set
                Me.num_requestField = value
                Me.RaisePropertyChanged("num_request")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property folio_cotizacion() As Integer
            Get
                Return Me.folio_cotizacionField
            End Get
            Set
                Me.folio_cotizacionField = value
                Me.RaisePropertyChanged("folio_cotizacion")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property id_forma_pago() As String
            Get
                Return Me.id_forma_pagoField
            End Get
            Set
                Me.id_forma_pagoField = value
                Me.RaisePropertyChanged("id_forma_pago")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property id_domiciliacion() As Integer
            Get
                Return Me.id_domiciliacionField
            End Get
            Set
                Me.id_domiciliacionField = value
                Me.RaisePropertyChanged("id_domiciliacion")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property placa() As String
            Get
                Return Me.placaField
            End Get
            Set
                Me.placaField = value
                Me.RaisePropertyChanged("placa")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property num_serie() As String
            Get
                Return Me.num_serieField
            End Get
            Set
                Me.num_serieField = value
                Me.RaisePropertyChanged("num_serie")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property num_motor() As String
            Get
                Return Me.num_motorField
            End Get
            Set
                Me.num_motorField = value
                Me.RaisePropertyChanged("num_motor")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property num_repuve() As String
            Get
                Return Me.num_repuveField
            End Get
            Set
                Me.num_repuveField = value
                Me.RaisePropertyChanged("num_repuve")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property descripcion_vehiculo() As String
            Get
                Return Me.descripcion_vehiculoField
            End Get
            Set
                Me.descripcion_vehiculoField = value
                Me.RaisePropertyChanged("descripcion_vehiculo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property apellidoPaterno() As String
            Get
                Return Me.apellidoPaternoField
            End Get
            Set
                Me.apellidoPaternoField = value
                Me.RaisePropertyChanged("apellidoPaterno")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property apellidoMaterno() As String
            Get
                Return Me.apellidoMaternoField
            End Get
            Set
                Me.apellidoMaternoField = value
                Me.RaisePropertyChanged("apellidoMaterno")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property nombre_s() As String
            Get
                Return Me.nombre_sField
            End Get
            Set
                Me.nombre_sField = value
                Me.RaisePropertyChanged("nombre_s")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property tipoPersona() As String
            Get
                Return Me.tipoPersonaField
            End Get
            Set
                Me.tipoPersonaField = value
                Me.RaisePropertyChanged("tipoPersona")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property rfc() As String
            Get
                Return Me.rfcField
            End Get
            Set
                Me.rfcField = value
                Me.RaisePropertyChanged("rfc")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property correo_electronico() As String
            Get
                Return Me.correo_electronicoField
            End Get
            Set
                Me.correo_electronicoField = value
                Me.RaisePropertyChanged("correo_electronico")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property calle() As String
            Get
                Return Me.calleField
            End Get
            Set
                Me.calleField = value
                Me.RaisePropertyChanged("calle")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property num_ext() As String
            Get
                Return Me.num_extField
            End Get
            Set
                Me.num_extField = value
                Me.RaisePropertyChanged("num_ext")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property num_int() As String
            Get
                Return Me.num_intField
            End Get
            Set
                Me.num_intField = value
                Me.RaisePropertyChanged("num_int")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property codigo_postal() As Integer
            Get
                Return Me.codigo_postalField
            End Get
            Set
                Me.codigo_postalField = value
                Me.RaisePropertyChanged("codigo_postal")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property numero_asentamiento() As Integer
            Get
                Return Me.numero_asentamientoField
            End Get
            Set
                Me.numero_asentamientoField = value
                Me.RaisePropertyChanged("numero_asentamiento")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property telefono() As String
            Get
                Return Me.telefonoField
            End Get
            Set
                Me.telefonoField = value
                Me.RaisePropertyChanged("telefono")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
        Public Property nombre_beneficiario() As String
            Get
                Return Me.nombre_beneficiarioField
            End Get
            Set
                Me.nombre_beneficiarioField = value
                Me.RaisePropertyChanged("nombre_beneficiario")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
        Public Property rfc_beneficiario() As String
            Get
                Return Me.rfc_beneficiarioField
            End Get
            Set
                Me.rfc_beneficiarioField = value
                Me.RaisePropertyChanged("rfc_beneficiario")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
        Public Property nombre_conductor() As String
            Get
                Return Me.nombre_conductorField
            End Get
            Set
                Me.nombre_conductorField = value
                Me.RaisePropertyChanged("nombre_conductor")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
        Public Property rfc_conductor() As String
            Get
                Return Me.rfc_conductorField
            End Get
            Set
                Me.rfc_conductorField = value
                Me.RaisePropertyChanged("rfc_conductor")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=25)>  _
        Public Property numero_tarjeta() As String
            Get
                Return Me.numero_tarjetaField
            End Get
            Set
                Me.numero_tarjetaField = value
                Me.RaisePropertyChanged("numero_tarjeta")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=26)>  _
        Public Property anio_vencimiento() As Integer
            Get
                Return Me.anio_vencimientoField
            End Get
            Set
                Me.anio_vencimientoField = value
                Me.RaisePropertyChanged("anio_vencimiento")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=27)>  _
        Public Property mes_vencimiento() As Integer
            Get
                Return Me.mes_vencimientoField
            End Get
            Set
                Me.mes_vencimientoField = value
                Me.RaisePropertyChanged("mes_vencimiento")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=28)>  _
        Public Property banco_emisor() As Integer
            Get
                Return Me.banco_emisorField
            End Get
            Set
                Me.banco_emisorField = value
                Me.RaisePropertyChanged("banco_emisor")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=29)>  _
        Public Property tipoCuenta() As Integer
            Get
                Return Me.tipoCuentaField
            End Get
            Set
                Me.tipoCuentaField = value
                Me.RaisePropertyChanged("tipoCuenta")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=30)>  _
        Public Property nombre_cuentaHabiente() As String
            Get
                Return Me.nombre_cuentaHabienteField
            End Get
            Set
                Me.nombre_cuentaHabienteField = value
                Me.RaisePropertyChanged("nombre_cuentaHabiente")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=31)>  _
        Public Property idTipoIden() As Integer
            Get
                Return Me.idTipoIdenField
            End Get
            Set
                Me.idTipoIdenField = value
                Me.RaisePropertyChanged("idTipoIden")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=32)>  _
        Public Property numeroIdentificacion() As String
            Get
                Return Me.numeroIdentificacionField
            End Get
            Set
                Me.numeroIdentificacionField = value
                Me.RaisePropertyChanged("numeroIdentificacion")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=33)>  _
        Public Property claveAgencia() As Integer
            Get
                Return Me.claveAgenciaField
            End Get
            Set
                Me.claveAgenciaField = value
                Me.RaisePropertyChanged("claveAgencia")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=34)>  _
        Public Property descripcionColonia() As String
            Get
                Return Me.descripcionColoniaField
            End Get
            Set
                Me.descripcionColoniaField = value
                Me.RaisePropertyChanged("descripcionColonia")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=35)>  _
        Public Property razonSocial() As String
            Get
                Return Me.razonSocialField
            End Get
            Set
                Me.razonSocialField = value
                Me.RaisePropertyChanged("razonSocial")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=36)>  _
        Public Property fechaIniVigencia() As Integer
            Get
                Return Me.fechaIniVigenciaField
            End Get
            Set
                Me.fechaIniVigenciaField = value
                Me.RaisePropertyChanged("fechaIniVigencia")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=37)>  _
        Public Property fechaFinVigencia() As Integer
            Get
                Return Me.fechaFinVigenciaField
            End Get
            Set
                Me.fechaFinVigenciaField = value
                Me.RaisePropertyChanged("fechaFinVigencia")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached. When handlers are attached, it
        ''' fires on every assignment, even when the value did not change.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Result record of five elements read from the reply. Any element the reply leaves out keeps
    ''' its default: 0 for the three Integers and for numPoliza, and Nothing for mensaje. A 0 read
    ''' here therefore cannot be told apart from a missing element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com/")>  _
    Public Class DatosGralesCotAutoRes_type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' status is the only Integer result besides the two numbers below, and the record places
        ''' no rule on what values it may hold.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' mensaje is Nothing, not an empty string, when the reply carries no such element, so
        ''' callers should check for Nothing before using it as text.
        ''' </summary>
        Private mensajeField As String
        
        Private num_responseField As Integer
        
        Private folio_cotizacionField As Integer
        
        ''' <summary>
        ''' numPoliza is Int64, while every other number in this file is Int32, so values above
        ''' 2147483647 can be read here. For example, 3000000000 fits in this field, but the same
        ''' text in an Integer element would stop deserialization of the reply.
        ''' </summary>
        Private numPolizaField As Long
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property mensaje() As String
            Get
                Return Me.mensajeField
            End Get
            Set
                Me.mensajeField = value
                Me.RaisePropertyChanged("mensaje")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property num_response() As Integer
            Get
                Return Me.num_responseField
            End Get
            Set
                Me.num_responseField = value
                Me.RaisePropertyChanged("num_response")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property folio_cotizacion() As Integer
            Get
                Return Me.folio_cotizacionField
            End Get
            Set
                Me.folio_cotizacionField = value
                Me.RaisePropertyChanged("folio_cotizacion")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property numPoliza() As Long
            Get
                Return Me.numPolizaField
            End Get
            Set
                Me.numPolizaField = value
                Me.RaisePropertyChanged("numPoliza")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raised for each property assigned while the reply is read, as well as on later
        ''' assignments by the caller.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Message contract for the request. With IsWrapped set to False, the single body member
    ''' becomes the body element itself, with no operation-named wrapper around it. Its element name
    ''' and namespace are therefore what the service matches on.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getDatosGralesCotizacionAutosRequest
        
        ''' <summary>
        ''' With one member at Order 0, this record is the only content of the message body.
        ''' </summary>
        <MessageBodyMemberAttribute([Namespace]:="http://webservices.zurich.com/", Order:=0)>  _
        Public DatosGralesCotAutoReq As DatosGralesCotAutoReq_type
        
        ''' <summary>
        ''' The parameterless constructor leaves the record as Nothing. The client overloads below
        ''' use it and then assign the field directly.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the caller's record by reference without validating it, so changes made to that
        ''' object before the call is sent end up in the serialized message.
        ''' </summary>
        Public Sub New(ByVal DatosGralesCotAutoReq As DatosGralesCotAutoReq_type)
            MyBase.New
            Me.DatosGralesCotAutoReq = DatosGralesCotAutoReq
        End Sub
    End Class
    
    ''' <summary>
    ''' Message contract for the reply, built like the request: unwrapped, with one body member at
    ''' Order 0 that holds the result record.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getDatosGralesCotizacionAutosResponse
        
        ''' <summary>
        ''' If the reply body has no matching element, this field stays Nothing, and the synchronous
        ''' client overload then returns Nothing to its caller.
        ''' </summary>
        <MessageBodyMemberAttribute([Namespace]:="http://webservices.zurich.com/", Order:=0)>  _
        Public DatosGralesCotAutoRes As DatosGralesCotAutoRes_type
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Holds the given record by reference, with no copying or checks.
        ''' </summary>
        Public Sub New(ByVal DatosGralesCotAutoRes As DatosGralesCotAutoRes_type)
            MyBase.New
            Me.DatosGralesCotAutoRes = DatosGralesCotAutoRes
        End Sub
    End Class
    
    ''' <summary>
    ''' Client proxy for the operation. ClientBase supplies the channel and takes the binding and
    ''' address from configuration or from the constructor arguments. Two kinds of members implement
    ''' the service interface: hidden members that pass message objects straight to the channel, and
    ''' public overloads that take the request record and wrap the message for the caller. The
    ''' instance owns its channel, so the caller should Close it after use. If the channel has
    ''' faulted, the caller should Abort it instead, because Close then throws.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class DatosGralesCotizacionAutosTypeClient
        Inherits ServiceModel.ClientBase(Of DatosGralesCotizacionAutosType)
        Implements DatosGralesCotizacionAutosType
        
        ''' <summary>
        ''' Uses the endpoint configured for this contract in the application configuration, and
        ''' fails when none matches or more than one does.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint element from configuration, which is needed when several
        ''' endpoints share this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the binding and behaviours of the named configuration but replaces its address
        ''' with this string, which must parse as an absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the previous constructor, but takes an already built EndpointAddress, so the URI
        ''' was parsed before the call.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration at all: the binding and the address both come from code.
        ''' </summary>
        Public Sub New(ByVal binding As ServiceModel.Channels.Binding, ByVal remoteAddress As ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Hidden from IntelliSense and bound to the interface method through its Implements
        ''' clause. It passes the message through unchanged. Communication errors, timeouts and
        ''' errors reported by the service reach the caller as exceptions from the channel.
        ''' </summary>
        <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function zEmite2_DatosGralesCotizacionAutosType_getDatosGralesCotizacionAutos(ByVal request As getDatosGralesCotizacionAutosRequest) As getDatosGralesCotizacionAutosResponse Implements DatosGralesCotizacionAutosType.getDatosGralesCotizacionAutos
            Return MyBase.Channel.getDatosGralesCotizacionAutos(request)
        End Function
        
        ''' <summary>
        ''' Convenience overload that wraps the record in a request message, calls through the
        ''' interface so the call reaches the member above, and returns only the record from the
        ''' reply. A caller passes a filled request record and gets back a
        ''' DatosGralesCotAutoRes_type whose status and mensaje it can inspect, without touching the
        ''' message classes. The call blocks the current thread until the reply arrives or the
        ''' channel throws.
        ''' </summary>
        Public Function getDatosGralesCotizacionAutos(ByVal DatosGralesCotAutoReq As DatosGralesCotAutoReq_type) As DatosGralesCotAutoRes_type
            Dim inValue As getDatosGralesCotizacionAutosRequest = New getDatosGralesCotizacionAutosRequest
            inValue.DatosGralesCotAutoReq = DatosGralesCotAutoReq
            ' The cast to the interface routes the call to the member that implements the
            ' interface method, since that member's public name differs from the operation name.
            Dim retVal As getDatosGralesCotizacionAutosResponse = CType(Me,DatosGralesCotizacionAutosType).getDatosGralesCotizacionAutos(inValue)
            Return retVal.DatosGralesCotAutoRes
        End Function
        
        ''' <summary>
        ''' Asynchronous counterpart of the pass-through member. It returns the channel's Task
        ''' directly and does not wait on it.
        ''' </summary>
        <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function zEmite2_DatosGralesCotizacionAutosType_getDatosGralesCotizacionAutosAsync(ByVal request As getDatosGralesCotizacionAutosRequest) As System.Threading.Tasks.Task(Of getDatosGralesCotizacionAutosResponse) Implements DatosGralesCotizacionAutosType.getDatosGralesCotizacionAutosAsync
            Return MyBase.Channel.getDatosGralesCotizacionAutosAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous overload, this returns a Task of the whole response message, not
        ''' of the record. After awaiting it, the caller must read DatosGralesCotAutoRes from the
        ''' result itself.
        ''' </summary>
        Public Function getDatosGralesCotizacionAutosAsync(ByVal DatosGralesCotAutoReq As DatosGralesCotAutoReq_type) As System.Threading.Tasks.Task(Of getDatosGralesCotizacionAutosResponse)
            Dim inValue As getDatosGralesCotizacionAutosRequest = New getDatosGralesCotizacionAutosRequest
            inValue.DatosGralesCotAutoReq = DatosGralesCotAutoReq
            Return CType(Me,DatosGralesCotizacionAutosType).getDatosGralesCotizacionAutosAsync(inValue)
        End Function
    End Class
End Namespace
