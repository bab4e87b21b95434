' Defines the XML data classes and the WCF client for the getWSEmisionPolizaAutos web-service
' operation. A caller fills a WSEmisionPolizaAutosReq_type and passes it to
' WSEmisionPolizaAutosTypeClient.getWSEmisionPolizaAutos. That method wraps it in a
' getWSEmisionPolizaAutosRequest message, sends it through the client's channel, and unwraps the
' WSEmisionPolizaAutosRes_type from the getWSEmisionPolizaAutosResponse. Each data class follows
' one pattern: a private backing field per value, and a property whose XmlElement Order fixes
' where its element appears. Every setter stores the value and then raises PropertyChanged.
' PAQUETE_AUTOS_SELECCIONADO_REQ_Type holds arrays of BIENES_ASEGS_X_COB_Type, which hold arrays
' of ITEM_ASEG_Type, so they serialize as a three-level tree of repeated elements.
Option Strict On
Option Explicit On

Imports System

Namespace zEmite
    
    ''' <summary>
    ''' XmlType puts this class's elements in the service namespace, so the class must keep that
    ''' namespace to match what the service expects. XmlSerializer writes the 34 elements in Order 0
    ''' through 33. It requires an Order on every serialized member once any member has one, so a
    ''' new property needs its own Order value. Inserting one in the middle shifts the expected
    ''' sequence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class DatosGenerales_TYPE
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Integer backing fields start at 0. XmlSerializer always writes value-type members, so an
        ''' Integer property left unset is still sent, for example as
        ''' &lt;folio_cotizacion&gt;0&lt;/folio_cotizacion&gt;. String fields left as Nothing are
        ''' omitted from the XML instead.
        ''' </summary>
        Private folio_cotizacionField As Integer
        
        Private id_forma_pagoField As String
        
        Private id_domiciliacionField As Integer
        
        Private placaField As String
        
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
        
        Private codigo_postalField As Integer
        
        Private numero_asentamientoField As Integer
        
        Private telefonoField As String
        
        Private nombre_beneficiarioField As String
        
        Private rfc_beneficiarioField As String
        
        Private nombre_conductorField As String
        
        Private rfc_conductorField As String
        
        Private numero_tarjetaField As String
        
        Private anio_vencimientoField As Integer
        
        Private mes_vencimientoField As Integer
        
        Private banco_emisorField As Integer
        
        Private tipoCuentaField As Integer
        
        Private nombre_cuentaHabienteField As String
        
        Private idTipoIdenField As Integer
        
        Private numeroIdentificacionField As String
        
        Private claveAgenciaField As Integer
        
        ''' <summary>
        ''' Companion flag for claveAgenciaField. It defaults to False, which keeps claveAgencia out
        ''' of the XML even after a value is assigned.
        ''' </summary>
        Private claveAgenciaFieldSpecified As Boolean
        
        Private descripcionColoniaField As String
        
        ''' <summary>
        ''' Each setter raises PropertyChanged even when the new value equals the old one. Because
        ''' XmlSerializer fills objects through these setters, deserializing a response also fires
        ''' the event once per element read.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property folio_cotizacion() As Integer
            Get
                Return Me.folio_cotizacionField
            End Get
            Set
                Me.folio_cotizacionField = value
                Me.RaisePropertyChanged("folio_cotizacion")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property id_forma_pago() As String
            Get
                Return Me.id_forma_pagoField
            End Get
            Set
                Me.id_forma_pagoField = value
                Me.RaisePropertyChanged("id_forma_pago")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property id_domiciliacion() As Integer
            Get
                Return Me.id_domiciliacionField
            End Get
            Set
                Me.id_domiciliacionField = value
                Me.RaisePropertyChanged("id_domiciliacion")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property placa() As String
            Get
                Return Me.placaField
            End Get
            Set
                Me.placaField = value
                Me.RaisePropertyChanged("placa")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property num_serie() As String
            Get
                Return Me.num_serieField
            End Get
            Set
                Me.num_serieField = value
                Me.RaisePropertyChanged("num_serie")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property num_motor() As String
            Get
                Return Me.num_motorField
            End Get
            Set
                Me.num_motorField = value
                Me.RaisePropertyChanged("num_motor")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property num_repuve() As String
            Get
                Return Me.num_repuveField
            End Get
            Set
                Me.num_repuveField = value
                Me.RaisePropertyChanged("num_repuve")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property descripcion_vehiculo() As String
            Get
                Return Me.descripcion_vehiculoField
            End Get
            Set
                Me.descripcion_vehiculoField = value
                Me.RaisePropertyChanged("descripcion_vehiculo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property apellidoPaterno() As String
            Get
                Return Me.apellidoPaternoField
            End Get
            Set
                Me.apellidoPaternoField = value
                Me.RaisePropertyChanged("apellidoPaterno")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property apellidoMaterno() As String
            Get
                Return Me.apellidoMaternoField
            End Get
            Set
                Me.apellidoMaternoField = value
                Me.RaisePropertyChanged("apellidoMaterno")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property nombre_s() As String
            Get
                Return Me.nombre_sField
            End Get
            Set
                Me.nombre_sField = value
                Me.RaisePropertyChanged("nombre_s")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property tipoPersona() As String
            Get
                Return Me.tipoPersonaField
            End Get
            Set
                Me.tipoPersonaField = value
                Me.RaisePropertyChanged("tipoPersona")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property rfc() As String
            Get
                Return Me.rfcField
            End Get
            Set
                Me.rfcField = value
                Me.RaisePropertyChanged("rfc")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property correo_electronico() As String
            Get
                Return Me.correo_electronicoField
            End Get
            Set
                Me.correo_electronicoField = value
                Me.RaisePropertyChanged("correo_electronico")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property calle() As String
            Get
                Return Me.calleField
            End Get
            Set
                Me.calleField = value
                Me.RaisePropertyChanged("calle")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property num_ext() As String
            Get
                Return Me.num_extField
            End Get
            Set
                Me.num_extField = value
                Me.RaisePropertyChanged("num_ext")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property num_int() As String
            Get
                Return Me.num_intField
            End Get
            Set
                Me.num_intField = value
                Me.RaisePropertyChanged("num_int")
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as an Integer, so a value with leading zeros loses them in memory and in the XML.
        ''' For example, 01234 is held and written as 1234.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property codigo_postal() As Integer
            Get
                Return Me.codigo_postalField
            End Get
            Set
                Me.codigo_postalField = value
                Me.RaisePropertyChanged("codigo_postal")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property numero_asentamiento() As Integer
            Get
                Return Me.numero_asentamientoField
            End Get
            Set
                Me.numero_asentamientoField = value
                Me.RaisePropertyChanged("numero_asentamiento")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property telefono() As String
            Get
                Return Me.telefonoField
            End Get
            Set
                Me.telefonoField = value
                Me.RaisePropertyChanged("telefono")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property nombre_beneficiario() As String
            Get
                Return Me.nombre_beneficiarioField
            End Get
            Set
                Me.nombre_beneficiarioField = value
                Me.RaisePropertyChanged("nombre_beneficiario")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
        Public Property rfc_beneficiario() As String
            Get
                Return Me.rfc_beneficiarioField
            End Get
            Set
                Me.rfc_beneficiarioField = value
                Me.RaisePropertyChanged("rfc_beneficiario")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
        Public Property nombre_conductor() As String
            Get
                Return Me.nombre_conductorField
            End Get
            Set
                Me.nombre_conductorField = value
                Me.RaisePropertyChanged("nombre_conductor")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
        Public Property rfc_conductor() As String
            Get
                Return Me.rfc_conductorField
            End Get
            Set
                Me.rfc_conductorField = value
                Me.RaisePropertyChanged("rfc_conductor")
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other String members, this is sent exactly as assigned. No setter in this class
        ''' trims, validates or checks the length of its value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
        Public Property numero_tarjeta() As String
            Get
                Return Me.numero_tarjetaField
            End Get
            Set
                Me.numero_tarjetaField = value
                Me.RaisePropertyChanged("numero_tarjeta")
            End Set
        End Property
        
        ''' <summary>
        ''' This field and the next Integer field both default to 0 and have no range check in their
        ''' setters. Whatever number is assigned, 0 included, is written as its own element in Order
        ''' 25 and 26.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=25)>  _
        Public Property anio_vencimiento() As Integer
            Get
                Return Me.anio_vencimientoField
            End Get
            Set
                Me.anio_vencimientoField = value
                Me.RaisePropertyChanged("anio_vencimiento")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=26)>  _
        Public Property mes_vencimiento() As Integer
            Get
                Return Me.mes_vencimientoField
            End Get
            Set
                Me.mes_vencimientoField = value
                Me.RaisePropertyChanged("mes_vencimiento")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=27)>  _
        Public Property banco_emisor() As Integer
            Get
                Return Me.banco_emisorField
            End Get
            Set
                Me.banco_emisorField = value
                Me.RaisePropertyChanged("banco_emisor")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=28)>  _
        Public Property tipoCuenta() As Integer
            Get
                Return Me.tipoCuentaField
            End Get
            Set
                Me.tipoCuentaField = value
                Me.RaisePropertyChanged("tipoCuenta")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=29)>  _
        Public Property nombre_cuentaHabiente() As String
            Get
                Return Me.nombre_cuentaHabienteField
            End Get
            Set
                Me.nombre_cuentaHabienteField = value
                Me.RaisePropertyChanged("nombre_cuentaHabiente")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=30)>  _
        Public Property idTipoIden() As Integer
            Get
                Return Me.idTipoIdenField
            End Get
            Set
                Me.idTipoIdenField = value
                Me.RaisePropertyChanged("idTipoIden")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=31)>  _
        Public Property numeroIdentificacion() As String
            Get
                Return Me.numeroIdentificacionField
            End Get
            Set
                Me.numeroIdentificacionField = value
                Me.RaisePropertyChanged("numeroIdentificacion")
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning this property does not set claveAgenciaSpecified. Callers must set both, for
        ''' example claveAgencia = 15 and claveAgenciaSpecified = True. Only then does XmlSerializer
        ''' emit &lt;claveAgencia&gt;15&lt;/claveAgencia&gt; between numeroIdentificacion and
        ''' descripcionColonia.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=32)>  _
        Public Property claveAgencia() As Integer
            Get
                Return Me.claveAgenciaField
            End Get
            Set
                Me.claveAgenciaField = value
                Me.RaisePropertyChanged("claveAgencia")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer recognizes the name claveAgencia plus the suffix Specified as the presence
        ''' flag for claveAgencia. When serializing, False suppresses the element. When
        ''' deserializing, the serializer sets this to True only if the element was present.
        ''' XmlIgnore keeps the flag itself from becoming an element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property claveAgenciaSpecified() As Boolean
            Get
                Return Me.claveAgenciaFieldSpecified
            End Get
            Set
                Me.claveAgenciaFieldSpecified = value
                Me.RaisePropertyChanged("claveAgenciaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element in the sequence (Order 33), so a property added after it needs Order 34 or
        ''' higher.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=33)>  _
        Public Property descripcionColonia() As String
            Get
                Return Me.descripcionColoniaField
            End Get
            Set
                Me.descripcionColoniaField = value
                Me.RaisePropertyChanged("descripcionColonia")
            End Set
        End Property
        
        ''' <summary>
        ''' Implements INotifyPropertyChanged so data-binding or other listeners can observe each
        ''' assignment. Every class here carries its own copy of this event and raiser.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each property setter calls this after storing the value. The name passed is the
        ''' property's own name, so listeners can tell which member changed. RaiseEvent does nothing
        ''' when no handler is attached, so unbound instances pay only for the call.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Response body returned by the operation. It has five elements in Order 0 through 4, with the
    ''' same setter-raises-event pattern as the other data classes. All members are value types
    ''' except mensaje. A field missing from the response XML therefore shows up as 0 rather than as
    ''' Nothing, so 0 cannot be told apart from absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class WSEmisionPolizaAutosRes_type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private statusField As Integer
        
        Private mensajeField As String
        
        Private num_responseField As Integer
        
        Private folio_cotizacionField As Integer
        
        ''' <summary>
        ''' Long (Int64) rather than Integer. Values above Integer.MaxValue (2147483647) still
        ''' round-trip, and code copying this into an Integer variable must convert explicitly under
        ''' Option Strict.
        ''' </summary>
        Private numPolizaField As Long
        
        ''' <summary>
        ''' Read by callers after the client unwraps the response. This class gives no meaning to
        ''' particular status values; it only carries the number received.
        ''' </summary>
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Leaf of the nested structure: one string element per insured item. It appears inside
    ''' BIENES_ASEGS_X_COB_Type as repeated ITEM_ASEG elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class ITEM_ASEG_Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private desc_itemAsegField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property desc_itemAseg() As String
            Get
                Return Me.desc_itemAsegField
            End Get
            Set
                Me.desc_itemAsegField = value
                Me.RaisePropertyChanged("desc_itemAseg")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Groups a single id_cobertura with the ITEM_ASEG_Type entries under it. It serializes as one
    ''' id_cobertura element followed by the items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class BIENES_ASEGS_X_COB_Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private id_coberturaField As Integer
        
        ''' <summary>
        ''' Plain array, so its length is fixed once assigned. To add items, build a new array and
        ''' assign it through the property so PropertyChanged fires. Changing an element in place
        ''' raises nothing.
        ''' </summary>
        Private iTEM_ASEGField() As ITEM_ASEG_Type
        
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
        
        ''' <summary>
        ''' XmlElement on an array writes one &lt;ITEM_ASEG&gt; per entry directly after
        ''' id_cobertura, with no wrapping element. For example, two items produce two sibling
        ''' ITEM_ASEG elements. A Nothing array writes none, and on deserialization no matching
        ''' elements leaves the property as Nothing rather than an empty array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ITEM_ASEG", Order:=1)>  _
        Public Property ITEM_ASEG() As ITEM_ASEG_Type()
            Get
                Return Me.iTEM_ASEGField
            End Get
            Set
                Me.iTEM_ASEGField = value
                Me.RaisePropertyChanged("ITEM_ASEG")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Top of the nested structure: two Integer identifiers followed by a repeated list of coverage
    ''' groups, each holding its own item list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class PAQUETE_AUTOS_SELECCIONADO_REQ_Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private id_emite_guardaField As Integer
        
        Private id_paqueteField As Integer
        
        ''' <summary>
        ''' Same array rules as ITEM_ASEG: replace the whole array to notify listeners, and expect
        ''' Nothing when the XML contains no entries.
        ''' </summary>
        Private bIENES_ASEGS_X_COBField() As BIENES_ASEGS_X_COB_Type
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id_emite_guarda() As Integer
            Get
                Return Me.id_emite_guardaField
            End Get
            Set
                Me.id_emite_guardaField = value
                Me.RaisePropertyChanged("id_emite_guarda")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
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
        ''' Each array entry becomes a sibling BIENES_ASEGS_X_COB element after id_paquete, and each
        ''' of those contains its own ITEM_ASEG siblings.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("BIENES_ASEGS_X_COB", Order:=2)>  _
        Public Property BIENES_ASEGS_X_COB() As BIENES_ASEGS_X_COB_Type()
            Get
                Return Me.bIENES_ASEGS_X_COBField
            End Get
            Set
                Me.bIENES_ASEGS_X_COBField = value
                Me.RaisePropertyChanged("BIENES_ASEGS_X_COB")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' WCF message contract for the outgoing call. IsWrapped False means no operation-named wrapper
    ''' element is added, so the single body member becomes the message body directly.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getWSEmisionPolizaAutosRequest
        
        ''' <summary>
        ''' The body element uses the service namespace given here. If this is left Nothing, the
        ''' message is sent with an empty body member rather than being rejected by this class.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://webservices.zurich.com.mx/", Order:=0)>  _
        Public WSEmisionPolizaAutosReq As WSEmisionPolizaAutosReq_type
        
        ''' <summary>
        ''' Parameterless constructor, required by WCF to create the message; the body member stays
        ''' Nothing until assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Convenience constructor that sets the only body member in one step.
        ''' </summary>
        Public Sub New(ByVal WSEmisionPolizaAutosReq As WSEmisionPolizaAutosReq_type)
            MyBase.New
            Me.WSEmisionPolizaAutosReq = WSEmisionPolizaAutosReq
        End Sub
    End Class
    
    ''' <summary>
    ''' Message contract for the reply, unwrapped like the request. WCF reads the body element in
    ''' the service namespace into WSEmisionPolizaAutosRes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getWSEmisionPolizaAutosResponse
        
        ''' <summary>
        ''' Stays Nothing if the reply body carries no matching element. The client's synchronous
        ''' wrapper then returns Nothing to its caller.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://webservices.zurich.com.mx/", Order:=0)>  _
        Public WSEmisionPolizaAutosRes As WSEmisionPolizaAutosRes_type
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Convenience constructor mirroring the request message's.
        ''' </summary>
        Public Sub New(ByVal WSEmisionPolizaAutosRes As WSEmisionPolizaAutosRes_type)
            MyBase.New
            Me.WSEmisionPolizaAutosRes = WSEmisionPolizaAutosRes
        End Sub
    End Class
    
    ''' <summary>
    ''' Client proxy built on ClientBase, which creates and owns the channel to the service. Each
    ''' instance holds that channel, so callers should Close it when done, or Abort it after a
    ''' communication failure, rather than leave it open.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class WSEmisionPolizaAutosTypeClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.zEmite.WSEmisionPolizaAutosType)
        Implements garnerex.EL.zEmite.WSEmisionPolizaAutosType
        
        ''' <summary>
        ''' With no arguments, ClientBase takes binding and address from the application's
        ''' configuration. This works only when exactly one endpoint for this contract is
        ''' configured.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named client endpoint from configuration, for use when several endpoints for
        ''' the contract exist.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named endpoint's binding but overrides its address with the given URI string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but takes an EndpointAddress so identity or headers can
        ''' travel with the address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Bypasses configuration entirely; the caller supplies both binding and address in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Explicit implementation of the contract method, reached only through the interface. It
        ''' passes the full request message to the channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function zEmite_WSEmisionPolizaAutosType_getWSEmisionPolizaAutos(ByVal request As garnerex.EL.zEmite.getWSEmisionPolizaAutosRequest) As garnerex.EL.zEmite.getWSEmisionPolizaAutosResponse Implements garnerex.EL.zEmite.WSEmisionPolizaAutosType.getWSEmisionPolizaAutos
            ' Channel is the ClientBase proxy for the contract. Any communication or fault
            ' exception it throws propagates to the caller untouched.
            Return MyBase.Channel.getWSEmisionPolizaAutos(request)
        End Function
        
        ''' <summary>
        ''' Main entry point for callers: accepts the bare request body and returns the bare
        ''' response body, hiding the message-contract classes.
        ''' </summary>
        Public Function getWSEmisionPolizaAutos(ByVal WSEmisionPolizaAutosReq As garnerex.EL.zEmite.WSEmisionPolizaAutosReq_type) As garnerex.EL.zEmite.WSEmisionPolizaAutosRes_type
            ' Wraps the body in the message contract, because the channel operation accepts only
            ' the message type.
            Dim inValue As garnerex.EL.zEmite.getWSEmisionPolizaAutosRequest = New garnerex.EL.zEmite.getWSEmisionPolizaAutosRequest()
            inValue.WSEmisionPolizaAutosReq = WSEmisionPolizaAutosReq
            ' The cast to the contract interface makes the call bind to the interface
            ' implementation above rather than to this overload, which takes a different parameter
            ' type.
            Dim retVal As garnerex.EL.zEmite.getWSEmisionPolizaAutosResponse = CType(Me,garnerex.EL.zEmite.WSEmisionPolizaAutosType).getWSEmisionPolizaAutos(inValue)
            ' Returns only the body. If the reply body was empty, this is Nothing, and callers
            ' should check before reading status or mensaje.
            Return retVal.WSEmisionPolizaAutosRes
        End Function
        
        ''' <summary>
        ''' Asynchronous counterpart of the explicit implementation; it returns the channel's Task
        ''' without awaiting it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function zEmite_WSEmisionPolizaAutosType_getWSEmisionPolizaAutosAsync(ByVal request As garnerex.EL.zEmite.getWSEmisionPolizaAutosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.zEmite.getWSEmisionPolizaAutosResponse) Implements garnerex.EL.zEmite.WSEmisionPolizaAutosType.getWSEmisionPolizaAutosAsync
            Return MyBase.Channel.getWSEmisionPolizaAutosAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous wrapper, this returns a Task of the whole response message rather
        ''' than the unwrapped body. Callers must read WSEmisionPolizaAutosRes from the awaited
        ''' result themselves.
        ''' </summary>
        Public Function getWSEmisionPolizaAutosAsync(ByVal WSEmisionPolizaAutosReq As WSEmisionPolizaAutosReq_type) As System.Threading.Tasks.Task(Of garnerex.EL.zEmite.getWSEmisionPolizaAutosResponse)
            Dim inValue As garnerex.EL.zEmite.getWSEmisionPolizaAutosRequest = New garnerex.EL.zEmite.getWSEmisionPolizaAutosRequest()
            inValue.WSEmisionPolizaAutosReq = WSEmisionPolizaAutosReq
            ' Same interface cast as in the synchronous path; exceptions surface when the returned
            ' Task is awaited rather than at this call.
            Return CType(Me,garnerex.EL.zEmite.WSEmisionPolizaAutosType).getWSEmisionPolizaAutosAsync(inValue)
        End Function
    End Class
End Namespace
