Option Strict On
Option Explicit On


Namespace zCotiza
    
    ''' <summary>
    ''' Request payload for one car quote. The XmlType namespace applies to every element written
    ''' for this type, so changing it makes the XML no longer match what the service expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class SOLICITUD_COT_AUTOS_REQ_Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Value-type fields start at 0 and are always written, so an Integer or Decimal that is
        ''' never set is sent as 0 rather than left out. String and object fields left as Nothing
        ''' are omitted from the XML.
        ''' </summary>
        Private num_reqField As Integer
        
        Private usuarioField As String
        
        Private passwordField As String
        
        ''' <summary>
        ''' The Integer members from idOficina through tipoVehiculo hold whatever Int32 the caller
        ''' assigns, from -2147483648 to 2147483647. This class applies no range check and no code
        ''' list to any of them, so an invalid code is only caught, if at all, once the service
        ''' reads the request.
        ''' </summary>
        Private idOficinaField As Integer
        
        Private programaComercialField As Integer
        
        Private tipoVehiculoField As Integer
        
        ''' <summary>
        ''' Apart from the two credentials, this is one of three String members in the request, with
        ''' tipo_persona and genero. Every other coded value is an Integer, so only these three keep
        ''' leading zeros, letters and spacing exactly as assigned.
        ''' </summary>
        Private cve_zurichField As String
        
        Private modeloField As Integer
        
        ''' <summary>
        ''' id_estado and id_ciudad are stored independently. Nothing here checks that one value is
        ''' consistent with the other, and either can be changed without the other being touched or
        ''' announced.
        ''' </summary>
        Private id_estadoField As Integer
        
        Private id_ciudadField As Integer
        
        ''' <summary>
        ''' id_tipoValor and id_tipoUso are bare numbers like the other id_ members. Any list of
        ''' allowed codes lives outside this class and is not consulted when a value is assigned.
        ''' </summary>
        Private id_tipoValorField As Integer
        
        Private id_tipoUsoField As Integer
        
        ''' <summary>
        ''' This cve_ value is an Integer, unlike the String key at Order 6. If a caller parses it
        ''' from text, leading zeros are dropped before it is stored: text 00123 becomes 123 and is
        ''' written back as 123.
        ''' </summary>
        Private cve_agenteField As Integer
        
        Private tipo_productoField As Integer
        
        Private tipo_cargaField As Integer
        
        ''' <summary>
        ''' Unlike most coded values in this request, this one is a String. The service receives the
        ''' characters exactly as assigned, upper or lower case and any surrounding spaces included,
        ''' because nothing here trims or normalizes them.
        ''' </summary>
        Private tipo_personaField As String
        
        Private edadField As Integer
        
        Private generoField As String
        
        Private estadoCivilField As Integer
        
        Private ocupacionField As Integer
        
        Private giroField As Integer
        
        Private nacionalidadField As Integer
        
        Private id_monedaField As Integer
        
        ''' <summary>
        ''' fecha_inicio has no companion Specified flag, unlike fecha_fin, so a start value is
        ''' written on every serialization.
        ''' </summary>
        Private fecha_inicioField As Integer
        
        ''' <summary>
        ''' Keeps its last value whatever the flag says. Turning fecha_finSpecified off hides the
        ''' number from the XML but does not reset it to 0, so turning the flag back on sends the
        ''' old value again.
        ''' </summary>
        Private fecha_finField As Integer
        
        ''' <summary>
        ''' Starts False, so a newly created request leaves fecha_fin out until the caller
        ''' explicitly sets fecha_finSpecified to True.
        ''' </summary>
        Private fecha_finFieldSpecified As Boolean
        
        ''' <summary>
        ''' A separate number from the two dates. Nothing here derives vigencia from fecha_inicio
        ''' and fecha_fin, or checks that the three agree with each other.
        ''' </summary>
        Private vigenciaField As Integer
        
        ''' <summary>
        ''' Decimal keeps the scale the caller gave it. 1000 and 1000.00 compare equal in code, but
        ''' they are written as 1000 and 1000.00 respectively.
        ''' </summary>
        Private monto_aseguradoField As Decimal
        
        ''' <summary>
        ''' Held as an Integer, so a leading zero is not kept. A value parsed from the text 01000 is
        ''' stored and written as 1000.
        ''' </summary>
        Private codigoPostalField As Integer
        
        ''' <summary>
        ''' Holds a reference to the caller's object, not a copy of it. Later changes made to that
        ''' object appear in the next serialization, but they raise PropertyChanged only on the
        ''' nested instance, never on this request.
        ''' </summary>
        Private cONDICIONESField As RECOTIZACION_AUTOS_REQ_Type
        
        ''' <summary>
        ''' Every serialized member here carries an Order. XmlSerializer throws when only some
        ''' members of a type have one, so a new property needs an Order too, or XmlIgnore. The
        ''' Order values fix the element sequence: num_req is written first, usuario second, and so
        ''' on up to CONDICIONES at 28. Renumbering changes the XML sent to the service.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property num_req() As Integer
            Get
                ' Getters have no side effects and raise no event. XmlSerializer reading every
                ' value while it writes the XML therefore leaves listeners untouched.
                Return Me.num_reqField
            End Get
            Set
                Me.num_reqField = value
                ' Raised on every assignment, including one that stores the same value and those
                ' made by XmlSerializer while reading a message.
                Me.RaisePropertyChanged("num_req")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                Me.usuarioField = value
                ' The literal passed here must match the property name exactly, because binding
                ' code looks properties up by that string. Renaming the property without updating
                ' the literal leaves listeners receiving the old name.
                Me.RaisePropertyChanged("usuario")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
                Me.RaisePropertyChanged("password")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property idOficina() As Integer
            Get
                Return Me.idOficinaField
            End Get
            Set
                Me.idOficinaField = value
                Me.RaisePropertyChanged("idOficina")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property programaComercial() As Integer
            Get
                Return Me.programaComercialField
            End Get
            Set
                Me.programaComercialField = value
                Me.RaisePropertyChanged("programaComercial")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property tipoVehiculo() As Integer
            Get
                Return Me.tipoVehiculoField
            End Get
            Set
                Me.tipoVehiculoField = value
                Me.RaisePropertyChanged("tipoVehiculo")
            End Set
        End Property
        
        ''' <summary>
        ''' The element name comes from the property name as written. Renaming this or any other
        ''' property here changes the XML element unless an explicit name is added to the attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property cve_zurich() As String
            Get
                Return Me.cve_zurichField
            End Get
            Set
                Me.cve_zurichField = value
                ' The value is stored unchanged. Unlike the Integer codes around it, leading zeros
                ' or letters in this key survive into the XML as typed.
                Me.RaisePropertyChanged("cve_zurich")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property modelo() As Integer
            Get
                Return Me.modeloField
            End Get
            Set
                Me.modeloField = value
                Me.RaisePropertyChanged("modelo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property id_estado() As Integer
            Get
                Return Me.id_estadoField
            End Get
            Set
                Me.id_estadoField = value
                Me.RaisePropertyChanged("id_estado")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property id_ciudad() As Integer
            Get
                Return Me.id_ciudadField
            End Get
            Set
                Me.id_ciudadField = value
                Me.RaisePropertyChanged("id_ciudad")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property id_tipoValor() As Integer
            Get
                Return Me.id_tipoValorField
            End Get
            Set
                Me.id_tipoValorField = value
                Me.RaisePropertyChanged("id_tipoValor")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property id_tipoUso() As Integer
            Get
                Return Me.id_tipoUsoField
            End Get
            Set
                Me.id_tipoUsoField = value
                Me.RaisePropertyChanged("id_tipoUso")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property cve_agente() As Integer
            Get
                Return Me.cve_agenteField
            End Get
            Set
                Me.cve_agenteField = value
                Me.RaisePropertyChanged("cve_agente")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property tipo_producto() As Integer
            Get
                Return Me.tipo_productoField
            End Get
            Set
                Me.tipo_productoField = value
                Me.RaisePropertyChanged("tipo_producto")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property tipo_carga() As Integer
            Get
                Return Me.tipo_cargaField
            End Get
            Set
                Me.tipo_cargaField = value
                Me.RaisePropertyChanged("tipo_carga")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property tipo_persona() As String
            Get
                Return Me.tipo_personaField
            End Get
            Set
                Me.tipo_personaField = value
                Me.RaisePropertyChanged("tipo_persona")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property edad() As Integer
            Get
                Return Me.edadField
            End Get
            Set
                ' Any Int32 is stored, negative numbers included, since the setter does no range
                ' check. For example, -1 goes out as the text -1.
                Me.edadField = value
                Me.RaisePropertyChanged("edad")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property genero() As String
            Get
                Return Me.generoField
            End Get
            Set
                Me.generoField = value
                Me.RaisePropertyChanged("genero")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property estadoCivil() As Integer
            Get
                Return Me.estadoCivilField
            End Get
            Set
                Me.estadoCivilField = value
                Me.RaisePropertyChanged("estadoCivil")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property ocupacion() As Integer
            Get
                Return Me.ocupacionField
            End Get
            Set
                Me.ocupacionField = value
                Me.RaisePropertyChanged("ocupacion")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property giro() As Integer
            Get
                Return Me.giroField
            End Get
            Set
                Me.giroField = value
                Me.RaisePropertyChanged("giro")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
        Public Property nacionalidad() As Integer
            Get
                Return Me.nacionalidadField
            End Get
            Set
                Me.nacionalidadField = value
                Me.RaisePropertyChanged("nacionalidad")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
        Public Property id_moneda() As Integer
            Get
                Return Me.id_monedaField
            End Get
            Set
                Me.id_monedaField = value
                Me.RaisePropertyChanged("id_moneda")
            End Set
        End Property
        
        ''' <summary>
        ''' The start and end dates are plain Integers, so no date formatting is applied. The
        ''' service receives whatever number the caller encodes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
        Public Property fecha_inicio() As Integer
            Get
                Return Me.fecha_inicioField
            End Get
            Set
                ' Setting the start value does not touch fecha_fin, fecha_finSpecified or
                ' vigencia. Each of those is stored and announced separately.
                Me.fecha_inicioField = value
                Me.RaisePropertyChanged("fecha_inicio")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only while fecha_finSpecified is True. Assigning a value here does not set that
        ''' flag, so a caller that sets only this property sends no end date at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
        Public Property fecha_fin() As Integer
            Get
                Return Me.fecha_finField
            End Get
            Set
                ' Only the fecha_fin name is announced here. A listener watching
                ' fecha_finSpecified hears nothing from this assignment, even though this value
                ' stays out of the XML while that flag is False.
                Me.fecha_finField = value
                Me.RaisePropertyChanged("fecha_fin")
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the XmlSerializer name-plus-Specified convention for an optional value-type
        ''' element. XmlIgnore keeps the flag itself out of the XML and exempts it from the Order
        ''' rule. When reading XML, it is set to True if a fecha_fin element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property fecha_finSpecified() As Boolean
            Get
                Return Me.fecha_finFieldSpecified
            End Get
            Set
                Me.fecha_finFieldSpecified = value
                Me.RaisePropertyChanged("fecha_finSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=25)>  _
        Public Property vigencia() As Integer
            Get
                Return Me.vigenciaField
            End Get
            Set
                Me.vigenciaField = value
                Me.RaisePropertyChanged("vigencia")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer writes Decimal with invariant formatting regardless of the current
        ''' culture. For example, 250000.50 goes out as 250000.50 even where the local decimal
        ''' separator is a comma.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=26)>  _
        Public Property monto_asegurado() As Decimal
            Get
                Return Me.monto_aseguradoField
            End Get
            Set
                Me.monto_aseguradoField = value
                Me.RaisePropertyChanged("monto_asegurado")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=27)>  _
        Public Property codigoPostal() As Integer
            Get
                Return Me.codigoPostalField
            End Get
            Set
                Me.codigoPostalField = value
                Me.RaisePropertyChanged("codigoPostal")
            End Set
        End Property
        
        ''' <summary>
        ''' Optional nested block at the end of the sequence. Leaving it as Nothing omits the whole
        ''' element and its children.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=28)>  _
        Public Property CONDICIONES() As RECOTIZACION_AUTOS_REQ_Type
            Get
                Return Me.cONDICIONESField
            End Get
            Set
                ' Replacing CONDICIONES swaps the whole nested block. Handlers attached to the
                ' previous RECOTIZACION_AUTOS_REQ_Type instance stay attached to that old object,
                ' not to the new one.
                Me.cONDICIONESField = value
                Me.RaisePropertyChanged("CONDICIONES")
            End Set
        End Property
        
        ''' <summary>
        ''' Each instance keeps its own handler list. A subscriber remains reachable for as long as
        ''' this request is, until it is detached with RemoveHandler.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached. Handlers run synchronously inside
        ''' the property setter, so an exception thrown by a handler propagates out of the
        ''' assignment.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is created on every assignment and carries only the
            ' property name. Handlers must call the getter to learn the new value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Conditions block sent nested under CONDICIONES. The same ordering rule applies: all members
    ''' carry an Order, and element names follow the property names exactly as spelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class RECOTIZACION_AUTOS_REQ_Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This is unrelated to num_req in the enclosing request. The two are separate fields in
        ''' separate types, and nothing copies one into the other.
        ''' </summary>
        Private num_resquestField As Integer
        
        Private folio_cotizacionField As Integer
        
        ''' <summary>
        ''' Nothing here scales percentages. An assignment of 10 goes out as 10 and 0.10 as 0.10, so
        ''' whatever convention the caller uses passes through unchanged.
        ''' </summary>
        Private porcentaje_descuentoField As Decimal
        
        ''' <summary>
        ''' porcentaje_descuento and porcentaje_recargo are independent. Nothing here stops both
        ''' from being non-zero at once or limits either to a range such as 0 to 100.
        ''' </summary>
        Private porcentaje_recargoField As Decimal
        
        Private prima_objetivoField As Decimal
        
        Private id_paqueteField As Integer
        
        ''' <summary>
        ''' Starts as Nothing. There is no helper for adding a single item, so callers build the
        ''' whole array and assign it through COBERTURA_OPCIONAL.
        ''' </summary>
        Private cOBERTURA_OPCIONALField() As COBERTURA_REQ_Type
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property num_resquest() As Integer
            Get
                Return Me.num_resquestField
            End Get
            Set
                Me.num_resquestField = value
                Me.RaisePropertyChanged("num_resquest")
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
        Public Property porcentaje_descuento() As Decimal
            Get
                Return Me.porcentaje_descuentoField
            End Get
            Set
                Me.porcentaje_descuentoField = value
                Me.RaisePropertyChanged("porcentaje_descuento")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property porcentaje_recargo() As Decimal
            Get
                Return Me.porcentaje_recargoField
            End Get
            Set
                Me.porcentaje_recargoField = value
                Me.RaisePropertyChanged("porcentaje_recargo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property prima_objetivo() As Decimal
            Get
                Return Me.prima_objetivoField
            End Get
            Set
                Me.prima_objetivoField = value
                Me.RaisePropertyChanged("prima_objetivo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property id_paquete() As Integer
            Get
                Return Me.id_paqueteField
            End Get
            Set
                Me.id_paqueteField = value
                Me.RaisePropertyChanged("id_paquete")
            End Set
        End Property
        
        ''' <summary>
        ''' Uses XmlElement rather than XmlArray, so each item is written as its own sibling
        ''' COBERTURA_OPCIONAL element with no wrapper around them. For example, three items produce
        ''' three consecutive elements at position 6. A Nothing or empty array writes no element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("COBERTURA_OPCIONAL", Order:=6)>  _
        Public Property COBERTURA_OPCIONAL() As COBERTURA_REQ_Type()
            Get
                ' Returns the stored array itself. Changing an element through this getter alters
                ' what is sent next, without raising PropertyChanged for COBERTURA_OPCIONAL.
                Return Me.cOBERTURA_OPCIONALField
            End Get
            Set
                ' The caller's array reference is stored as-is. Later writes into that array, or
                ' into the COBERTURA_REQ_Type items it holds, are visible here, but only replacing
                ' the whole array raises this event.
                Me.cOBERTURA_OPCIONALField = value
                Me.RaisePropertyChanged("COBERTURA_OPCIONAL")
            End Set
        End Property
        
        ''' <summary>
        ''' This event belongs to the conditions block alone. A handler attached to the enclosing
        ''' SOLICITUD_COT_AUTOS_REQ_Type is not told about assignments made inside this block.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Like the request-level helper, it is Protected, so only this class or a subclass can
            ' raise PropertyChanged for these members.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One optional coverage entry. porcentaje_deducible is an Integer, so a fractional deductible
    ''' percentage cannot be expressed here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class COBERTURA_REQ_Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing here stops two entries in one COBERTURA_OPCIONAL array from carrying the same
        ''' id_cobertura. Both are written, in array order.
        ''' </summary>
        Private id_coberturaField As Integer
        
        ''' <summary>
        ''' This has the same element name as the request-level monto_asegurado, but it is a
        ''' separate field on each entry. The two are never summed or compared here.
        ''' </summary>
        Private monto_aseguradoField As Decimal
        
        ''' <summary>
        ''' Under Option Strict, assigning a Decimal such as 2.5 directly fails to compile. An
        ''' explicit CInt uses banker's rounding, so 2.5 becomes 2 and 3.5 becomes 4.
        ''' </summary>
        Private porcentaje_deducibleField As Integer
        
        Private id_seleccionField As Integer
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id_cobertura() As Integer
            Get
                Return Me.id_coberturaField
            End Get
            Set
                Me.id_coberturaField = value
                Me.RaisePropertyChanged("id_cobertura")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property monto_asegurado() As Decimal
            Get
                Return Me.monto_aseguradoField
            End Get
            Set
                Me.monto_aseguradoField = value
                Me.RaisePropertyChanged("monto_asegurado")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property porcentaje_deducible() As Integer
            Get
                Return Me.porcentaje_deducibleField
            End Get
            Set
                Me.porcentaje_deducibleField = value
                Me.RaisePropertyChanged("porcentaje_deducible")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property id_seleccion() As Integer
            Get
                Return Me.id_seleccionField
            End Get
            Set
                Me.id_seleccionField = value
                Me.RaisePropertyChanged("id_seleccion")
            End Set
        End Property
        
        ''' <summary>
        ''' Each coverage entry has its own handler list, so a listener must subscribe to every item
        ''' in the array to hear about changes inside it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised only for assignments to this entry's four members, and never for changes to
            ' the array that holds the entry.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Payment option returned by the service. When a numeric element is absent from the response,
    ''' its field keeps the default 0, so a missing value cannot be told apart from a real 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class FORMA_PAGO_Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unlike the integer ids elsewhere, this id is a String, so an absent element leaves it as
        ''' Nothing rather than 0.
        ''' </summary>
        Private id_forma_pagoField As String
        
        Private descripcion_forma_pagoField As String
        
        ''' <summary>
        ''' Stored as received. The class holds one pago_inicial and one pago_subsecuente rather
        ''' than a list of payments, so a numero_pagos of 4 sits beside just those two amounts.
        ''' </summary>
        Private numero_pagosField As Integer
        
        Private pago_inicialField As Decimal
        
        Private pago_subsecuenteField As Decimal
        
        ''' <summary>
        ''' prima_neta, derechos, recargos, iva and prima_total are each read on their own. Nothing
        ''' here adds the first four or checks that their sum matches prima_total.
        ''' </summary>
        Private prima_netaField As Decimal
        
        Private derechosField As Decimal
        
        Private recargosField As Decimal
        
        Private ivaField As Decimal
        
        ''' <summary>
        ''' Decimal values are parsed with invariant rules. A response value of 1234.56 reads the
        ''' same under any culture, while text such as 1,234.56 makes the read throw.
        ''' </summary>
        Private prima_totalField As Decimal
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id_forma_pago() As String
            Get
                Return Me.id_forma_pagoField
            End Get
            Set
                Me.id_forma_pagoField = value
                ' When XmlSerializer creates the instance itself, no handler can be attached yet.
                ' The events raised while it assigns values during reading therefore reach nobody.
                Me.RaisePropertyChanged("id_forma_pago")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property descripcion_forma_pago() As String
            Get
                Return Me.descripcion_forma_pagoField
            End Get
            Set
                Me.descripcion_forma_pagoField = value
                Me.RaisePropertyChanged("descripcion_forma_pago")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property numero_pagos() As Integer
            Get
                Return Me.numero_pagosField
            End Get
            Set
                Me.numero_pagosField = value
                Me.RaisePropertyChanged("numero_pagos")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property pago_inicial() As Decimal
            Get
                Return Me.pago_inicialField
            End Get
            Set
                Me.pago_inicialField = value
                Me.RaisePropertyChanged("pago_inicial")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property pago_subsecuente() As Decimal
            Get
                Return Me.pago_subsecuenteField
            End Get
            Set
                Me.pago_subsecuenteField = value
                Me.RaisePropertyChanged("pago_subsecuente")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property prima_neta() As Decimal
            Get
                Return Me.prima_netaField
            End Get
            Set
                Me.prima_netaField = value
                Me.RaisePropertyChanged("prima_neta")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property derechos() As Decimal
            Get
                Return Me.derechosField
            End Get
            Set
                Me.derechosField = value
                Me.RaisePropertyChanged("derechos")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property recargos() As Decimal
            Get
                Return Me.recargosField
            End Get
            Set
                Me.recargosField = value
                Me.RaisePropertyChanged("recargos")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property iva() As Decimal
            Get
                Return Me.ivaField
            End Get
            Set
                Me.ivaField = value
                Me.RaisePropertyChanged("iva")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property prima_total() As Decimal
            Get
                Return Me.prima_totalField
            End Get
            Set
                Me.prima_totalField = value
                Me.RaisePropertyChanged("prima_total")
            End Set
        End Property
        
        ''' <summary>
        ''' This is a separate event per payment option. Subscribing to one FORMA_PAGO_Type tells
        ''' the listener nothing about changes to any other instance.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Runs synchronously inside each setter, so a slow handler slows every assignment,
            ' including those made while a response is being read.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
