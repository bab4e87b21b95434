Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace AfCotiza
    
    ''' <summary>
    ''' One coverage entry inside a quote request. Elements are unqualified and written in the fixed
    ''' sequence given by their Order values, and the service schema expects that sequence, so
    ''' reordering or renumbering breaks the message. Every setter raises PropertyChanged, even when
    ''' the new value equals the old one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual")>  _
    Public Class coberturaView
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Has no Specified companion, so this element is always written, as 0 when it was never
        ''' set.
        ''' </summary>
        Private claveFuenteSumaAseguradaField As Integer
        
        ''' <summary>
        ''' Has no Specified companion, so only Nothing leaves it out. An empty string still writes
        ''' an empty claveTipoDeducible element.
        ''' </summary>
        Private claveTipoDeducibleField As String
        
        ''' <summary>
        ''' Written only when contratadaSpecified is True. Setting contratada alone leaves the
        ''' element out of the message.
        ''' </summary>
        Private contratadaField As Boolean
        
        ''' <summary>
        ''' Starts as False, so a new coberturaView omits contratada until this flag is raised. The
        ''' setter for contratada never touches it, and clearing it keeps the stored Boolean.
        ''' </summary>
        Private contratadaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Written with invariant-culture formatting, so the separator is always a period whatever
        ''' the thread's culture: 2.5 goes out as 2.5, never 2,5.
        ''' </summary>
        Private deducibleField As Double
        
        ''' <summary>
        ''' Defaults to False, so even a deducible deliberately set to 0 stays off the wire until
        ''' this flag is True.
        ''' </summary>
        Private deducibleFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 4. Nothing omits it, and an empty string sends an empty element.
        ''' </summary>
        Private descripcionField As String
        
        ''' <summary>
        ''' A Decimal written as xs:decimal text, which keeps its scale. For example, 12.50 and 12.5
        ''' can produce different text for the same amount.
        ''' </summary>
        Private idCoberturaField As Decimal
        
        ''' <summary>
        ''' The only thing deciding whether idCobertura appears. Setting idCobertura does not change
        ''' it.
        ''' </summary>
        Private idCoberturaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Limited to Int16, -32768 to 32767. An incoming value outside that range makes
        ''' deserialization of the message fail rather than being clipped.
        ''' </summary>
        Private obligatoriedadField As Short
        
        ''' <summary>
        ''' Defaults to False, so obligatoriedad is omitted until this is set.
        ''' </summary>
        Private obligatoriedadFieldSpecified As Boolean
        
        ''' <summary>
        ''' Held as text, so the value is sent exactly as assigned and no rounding or formatting is
        ''' applied.
        ''' </summary>
        Private sumaAseguradaField As String
        
        ''' <summary>
        ''' Like sumaAseguradaMin, this is not compared with sumaAsegurada here. Any range check
        ''' must parse all three strings first.
        ''' </summary>
        Private sumaAseguradaMaxField As String
        
        ''' <summary>
        ''' Order 9, the last child element of a coverage.
        ''' </summary>
        Private sumaAseguradaMinField As String
        
        ''' <summary>
        ''' No ElementName is given, so the element is named after the property. Renaming the
        ''' property renames the element sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property claveFuenteSumaAsegurada() As Integer
            Get
                ' Returns the stored value as is, including 0 when never set.
                Return Me.claveFuenteSumaAseguradaField
            End Get
            Set
                ' The field is written before the notification is raised, so a handler that reads
                ' the property sees the new value.
                Me.claveFuenteSumaAseguradaField = value
                ' Each literal must equal its property name. If a property is renamed and its
                ' literal is not, listeners keep receiving the old name.
                Me.RaisePropertyChanged("claveFuenteSumaAsegurada")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1, a String with no Specified flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property claveTipoDeducible() As String
            Get
                Return Me.claveTipoDeducibleField
            End Get
            Set
                ' Stores the reference as given. Nothing and an empty string are both kept without
                ' change.
                Me.claveTipoDeducibleField = value
                Me.RaisePropertyChanged("claveTipoDeducible")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2. A Boolean is written as lowercase true or false.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property contratada() As Boolean
            Get
                Return Me.contratadaField
            End Get
            Set
                ' Changes only the value. The matching Specified flag is raised separately, and
                ' each setter sends its own PropertyChanged notification.
                Me.contratadaField = value
                Me.RaisePropertyChanged("contratada")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer reads this flag to decide whether to write contratada, and sets it to True
        ''' when the element is present on deserialization. The flag itself is never serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property contratadaSpecified() As Boolean
            Get
                ' Reflects only what was last assigned or read from XML. It is not derived from
                ' contratada.
                Return Me.contratadaFieldSpecified
            End Get
            Set
                ' Setting this to False afterwards drops contratada from the next serialization
                ' while keeping its value in memory.
                Me.contratadaFieldSpecified = value
                Me.RaisePropertyChanged("contratadaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same rule as contratada: sent only when deducibleSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property deducible() As Double
            Get
                ' Returns the stored Double, which can be NaN or infinity if such a value was
                ' assigned. These are written as NaN, INF or -INF.
                Return Me.deducibleField
            End Get
            Set
                Me.deducibleField = value
                Me.RaisePropertyChanged("deducible")
            End Set
        End Property
        
        ''' <summary>
        ''' The Specified suffix is what ties this flag to deducible. Renaming either one breaks the
        ''' link, and deducible would then be written every time.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property deducibleSpecified() As Boolean
            Get
                ' True after deserializing a message that contained deducible.
                Return Me.deducibleFieldSpecified
            End Get
            Set
                ' Raising this flag with deducible still 0 sends an explicit 0.
                Me.deducibleFieldSpecified = value
                Me.RaisePropertyChanged("deducibleSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 4, placed between deducible and idCobertura in the element sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                Me.descripcionField = value
                Me.RaisePropertyChanged("descripcion")
            End Set
        End Property
        
        ''' <summary>
        ''' Unless idCoberturaSpecified is True, the coverage goes out with no id element at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property idCobertura() As Decimal
            Get
                ' Returns the stored Decimal, which is 0 when never set.
                Return Me.idCoberturaField
            End Get
            Set
                Me.idCoberturaField = value
                Me.RaisePropertyChanged("idCobertura")
            End Set
        End Property
        
        ''' <summary>
        ''' Paired with idCobertura by name, like the other Specified flags.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property idCoberturaSpecified() As Boolean
            Get
                Return Me.idCoberturaFieldSpecified
            End Get
            Set
                ' Must be True for any idCobertura, including 0, to be sent.
                Me.idCoberturaFieldSpecified = value
                Me.RaisePropertyChanged("idCoberturaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Sent only when obligatoriedadSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property obligatoriedad() As Short
            Get
                ' Returns the stored Short.
                Return Me.obligatoriedadField
            End Get
            Set
                Me.obligatoriedadField = value
                Me.RaisePropertyChanged("obligatoriedad")
            End Set
        End Property
        
        ''' <summary>
        ''' Paired by name with obligatoriedad.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property obligatoriedadSpecified() As Boolean
            Get
                Return Me.obligatoriedadFieldSpecified
            End Get
            Set
                ' When False, obligatoriedad is left out whatever value it holds.
                Me.obligatoriedadFieldSpecified = value
                Me.RaisePropertyChanged("obligatoriedadSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Sums insured travel as text. No numeric check or formatting is applied here, and a
        ''' Nothing value leaves the element out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property sumaAsegurada() As String
            Get
                Return Me.sumaAseguradaField
            End Get
            Set
                Me.sumaAseguradaField = value
                Me.RaisePropertyChanged("sumaAsegurada")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 8. Nothing omits it, and an empty string sends an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property sumaAseguradaMax() As String
            Get
                Return Me.sumaAseguradaMaxField
            End Get
            Set
                Me.sumaAseguradaMaxField = value
                Me.RaisePropertyChanged("sumaAseguradaMax")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 9, written last in each coverage.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property sumaAseguradaMin() As String
            Get
                Return Me.sumaAseguradaMinField
            End Get
            Set
                Me.sumaAseguradaMinField = value
                Me.RaisePropertyChanged("sumaAseguradaMin")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously inside the setter, after the field has changed. An exception
        ''' thrown by a handler propagates out of the setter with the new value already stored.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so no null check is needed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Passes Me as the sender and builds a new PropertyChangedEventArgs for each raise.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped message contract: the body goes inside a cotizar element, with members written in
    ''' Order 0 to 35. That order must match the operation's parameter sequence. Value-type members
    ''' are always sent, and a member that was never assigned goes out with its type's default
    ''' rather than being omitted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizar", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarRequest
        
        ''' <summary>
        ''' The first body member inside the cotizar wrapper. Because it is a Long with no Specified
        ''' companion, an unassigned idNegocio still goes out as 0, so the receiving side cannot
        ''' tell "not set" from a real 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idNegocio As Long
        
        ''' <summary>
        ''' idProducto, idTipoPoliza and idLineaNegocio are Decimal, so they are written as
        ''' xs:decimal text with a period as the separator. Decimal keeps its scale, so 5 and 5.00
        ''' can go out as different text for the same number.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idProducto As Decimal
        
        ''' <summary>
        ''' Order 2. Together with idProducto and idLineaNegocio this is one of three adjacent
        ''' Decimal fields, which is where a mix-up in the positional constructor is easiest to make
        ''' without any compile error.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idTipoPoliza As Decimal
        
        ''' <summary>
        ''' idLineaNegocio has the same Decimal type as the idLineaNegocio that
        ''' getListMarcasRequest, getListPaquetesRequest, getListModelosRequest and
        ''' getListTiposUsoRequest take, so a value read from one of those calls can be copied here
        ''' without conversion.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=3),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idLineaNegocio As Decimal
        
        ''' <summary>
        ''' idPaquete is a Long, while idNegocio at Order 0 is also a Long. The two sit four
        ''' positions apart in the constructor, so swapping them still compiles.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=4),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idPaquete As Long
        
        ''' <summary>
        ''' An Integer, written as plain xs:int text. An unassigned value goes out as 0 and is not
        ''' left out.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=5),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idFormaPago As Integer
        
        ''' <summary>
        ''' estilo, modelo and marca are three consecutive Integers at Orders 6, 7 and 8. Their
        ''' names alone keep them apart, so the constructor arguments for them must follow this
        ''' sequence exactly.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=6),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public estilo As Integer
        
        ''' <summary>
        ''' Order 7. Like the other Integer members, it has no range check here. Any Int32 value,
        ''' including a negative one, is sent as given.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=7),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public modelo As Integer
        
        ''' <summary>
        ''' marca is an Integer here, while getListEstilosRequest takes idTcMarcaVehiculo and
        ''' getListModelosRequest takes idMarca as Decimal. A value moved between these classes
        ''' needs an explicit conversion, and a Decimal with a fraction cannot become an Integer
        ''' without rounding.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=8),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public marca As Integer
        
        ''' <summary>
        ''' From here on most members are Strings. Unlike the numeric members, an
        ''' idEstadoCirculacion left as Nothing is omitted rather than sent with a default, so the
        ''' other side sees the element as missing, not as empty.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=9),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idEstadoCirculacion As String
        
        ''' <summary>
        ''' Order 10, the last member before descuento. Setting it to an empty string sends an empty
        ''' element, which is not the same message as leaving it Nothing, where the element is
        ''' absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=10),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idMunicipioCirculacion As String
        
        ''' <summary>
        ''' Always sent, as 0 when not assigned. Its unit is not checked or converted here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=11),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public descuento As Double
        
        ''' <summary>
        ''' folio is text, so any leading zeros or letters in it survive unchanged. Nothing here
        ''' fills it in, so Nothing omits the element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=12),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public folio As String
        
        ''' <summary>
        ''' The three name parts are separate elements at Orders 13, 14 and 15. Nothing here trims,
        ''' joins or changes their case, and characters such as &amp; or &lt; are escaped by the XML
        ''' writer, not by this class.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=13),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public nombreAsegurado As String
        
        ''' <summary>
        ''' Order 14. Because its neighbours at 13 and 15 are also Strings, a transposed constructor
        ''' argument would send one name part in another's element without any error.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=14),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public apellidoPaterno As String
        
        ''' <summary>
        ''' Order 15. Leaving it Nothing drops only this element. The rest of the message is still
        ''' written.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=15),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public apellidoMaterno As String
        
        ''' <summary>
        ''' The element name is taken from the field name and is case-sensitive in XML, so the
        ''' element is literally RFC. Renaming the field to Rfc would change what goes on the wire.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=16),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public RFC As String
        
        ''' <summary>
        ''' claveSexo and claveEstadoCivil are free Strings. No list of allowed values is enforced
        ''' here, so any text, including an empty string, is sent as given.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=17),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public claveSexo As String
        
        ''' <summary>
        ''' Order 18. It is omitted when Nothing and sent as an empty element when it is an empty
        ''' string.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=18),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public claveEstadoCivil As String
        
        ''' <summary>
        ''' idEstadoNacimiento is a String even though idNegocio and the other id members earlier in
        ''' the class are numeric. Callers must not assume that every id member in this contract
        ''' shares a type.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=19),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idEstadoNacimiento As String
        
        ''' <summary>
        ''' A Date with no DataType is written as a full xs:dateTime, with a time of day and,
        ''' depending on the value's Kind, an offset. A date-only value therefore goes out with a
        ''' zero time.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=20),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public fechaNacimiento As Date
        
        ''' <summary>
        ''' Kept as a String, so a postal code such as "01000" keeps its leading zero and all five
        ''' characters. A numeric type would have sent it as 1000.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=21),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public codigoPostal As String
        
        ''' <summary>
        ''' Order 22. idCiudad, idEstado and colonia are plain text with no cross-check against
        ''' codigoPostal in this class.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=22),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idCiudad As String
        
        ''' <summary>
        ''' idEstado is a separate member from idEstadoCirculacion at Order 9 and idEstadoNacimiento
        ''' at Order 19. None of the three is copied into another, so each must be assigned on its
        ''' own.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=23),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idEstado As String
        
        ''' <summary>
        ''' Order 24. colonia is sent as given and is omitted when Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=24),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public colonia As String
        
        ''' <summary>
        ''' Order 25. Street and number travel together in one String, with no splitting or parsing
        ''' here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=25),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public calleNumero As String
        
        ''' <summary>
        ''' Phone numbers are Strings, so spaces, dashes, parentheses or a leading + are kept as
        ''' typed. Nothing here strips them or checks their length.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=26),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public telefonoCasa As String
        
        ''' <summary>
        ''' Order 27. Independent of telefonoCasa: either one can be Nothing and be omitted on its
        ''' own.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=27),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public telefonoOficina As String
        
        ''' <summary>
        ''' Order 28. No address-format check is applied here, and the value is written exactly as
        ''' assigned.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=28),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public email As String
        
        ''' <summary>
        ''' idAgente is a Long here, but getListNegociosRequest declares idAgente as Integer. An
        ''' agent id read as a Long must fit within Int32 before it can be passed to that request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=29),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idAgente As Long
        
        ''' <summary>
        ''' Free text at Order 30. Line breaks and XML-special characters are carried inside the
        ''' element, with escaping done by the XML writer.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=30),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public observaciones As String
        
        ''' <summary>
        ''' Order 31, a Decimal. An unassigned idCliente goes out as 0, like the other numeric
        ''' members.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=31),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idCliente As Decimal
        
        ''' <summary>
        ''' With XmlElement and no XmlArray, each coverage becomes a repeated coberturas element
        ''' directly inside the wrapper, with no enclosing list element. A Nothing or empty array
        ''' sends no coverage at all.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=32),  _
         System.Xml.Serialization.XmlElementAttribute("coberturas", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public coberturas() As coberturaView
        
        ''' <summary>
        ''' Always sent. An unassigned value becomes Date's default rather than an absent element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=33),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public inicioVigencia As Date
        
        ''' <summary>
        ''' Nothing here checks that finVigencia falls after inicioVigencia.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=34),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public finVigencia As Date
        
        ''' <summary>
        ''' The token is a plain String here, unlike the Token type used by the issuing client.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=35),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
        ''' <summary>
        ''' The parameterless constructor leaves every field at its type default: Nothing for
        ''' Strings and the array, 0 for numbers, and Date's default for the three Date members. The
        ''' serializer needs it to create instances, and callers can use it and then assign fields
        ''' one by one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Takes 36 positional arguments, many sharing a type (String, Decimal, Date, Long).
        ''' Swapping two of the same type compiles and silently sends wrong values.
        ''' </summary>
        Public Sub New(ByVal idNegocio As Long, ByVal idProducto As Decimal, ByVal idTipoPoliza As Decimal, ByVal idLineaNegocio As Decimal, ByVal idPaquete As Long, ByVal idFormaPago As Integer, ByVal estilo As Integer, ByVal modelo As Integer, ByVal marca As Integer, ByVal idEstadoCirculacion As String, ByVal idMunicipioCirculacion As String, ByVal descuento As Double, ByVal folio As String, ByVal nombreAsegurado As String, ByVal apellidoPaterno As String, ByVal apellidoMaterno As String, ByVal RFC As String, ByVal claveSexo As String, ByVal claveEstadoCivil As String, ByVal idEstadoNacimiento As String, ByVal fechaNacimiento As Date, ByVal codigoPostal As String, ByVal idCiudad As String, ByVal idEstado As String, ByVal colonia As String, ByVal calleNumero As String, ByVal telefonoCasa As String, ByVal telefonoOficina As String, ByVal email As String, ByVal idAgente As Long, ByVal observaciones As String, ByVal idCliente As Decimal, ByVal coberturas() As coberturaView, ByVal inicioVigencia As Date, ByVal finVigencia As Date, ByVal token As String)
            ' Only calls the Object constructor. All state comes from the assignments that follow.
            MyBase.New
            ' Each parameter has the same name as its field, so Me. is required. Without it, the
            ' assignment would write the parameter to itself and leave the field at its default.
            Me.idNegocio = idNegocio
            Me.idProducto = idProducto
            Me.idTipoPoliza = idTipoPoliza
            Me.idLineaNegocio = idLineaNegocio
            Me.idPaquete = idPaquete
            Me.idFormaPago = idFormaPago
            Me.estilo = estilo
            Me.modelo = modelo
            Me.marca = marca
            Me.idEstadoCirculacion = idEstadoCirculacion
            Me.idMunicipioCirculacion = idMunicipioCirculacion
            ' descuento is stored exactly as passed. No scaling or rounding happens here, so 10
            ' and 0.1 go out as different numbers.
            Me.descuento = descuento
            Me.folio = folio
            Me.nombreAsegurado = nombreAsegurado
            Me.apellidoPaterno = apellidoPaterno
            Me.apellidoMaterno = apellidoMaterno
            Me.RFC = RFC
            Me.claveSexo = claveSexo
            Me.claveEstadoCivil = claveEstadoCivil
            Me.idEstadoNacimiento = idEstadoNacimiento
            ' The Date is stored unchanged, including its Kind. That Kind later decides whether an
            ' offset appears in the serialized dateTime.
            Me.fechaNacimiento = fechaNacimiento
            Me.codigoPostal = codigoPostal
            Me.idCiudad = idCiudad
            Me.idEstado = idEstado
            Me.colonia = colonia
            Me.calleNumero = calleNumero
            Me.telefonoCasa = telefonoCasa
            Me.telefonoOficina = telefonoOficina
            Me.email = email
            Me.idAgente = idAgente
            Me.observaciones = observaciones
            Me.idCliente = idCliente
            ' Only the array reference is stored, so later changes to the caller's array show up
            ' in this request.
            Me.coberturas = coberturas
            ' inicioVigencia and finVigencia are assigned as given, with no adjustment of the time
            ' part.
            Me.inicioVigencia = inicioVigencia
            Me.finVigencia = finVigencia
            ' The token is the last member, Order 35, so it is written as the final element inside
            ' the wrapper.
            Me.token = token
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply is wrapped in a cotizarResponse element, and the whole quote result arrives as one
    ''' string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarResponse
        
        ''' <summary>
        ''' Brackets escape the Return keyword; on the wire the element is named return.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
        ''' <summary>
        ''' Used when a reply is read. If the reply has no return element, [return] stays Nothing,
        ''' so callers must check for Nothing before parsing the text.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Lets a cotizarResponse be built with its value in one step, which is useful when a reply
        ''' is constructed by hand rather than deserialized.
        ''' </summary>
        Public Sub New(ByVal [return] As String)
            MyBase.New
            ' Me. and the brackets are both needed, because the parameter shares the field's name
            ' and that name is a keyword.
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' A one-member reply wrapped in emitirResponse. With no explicit constructor, VB supplies the
    ''' public parameterless one the serializer uses, so the field starts as Nothing and stays that
    ''' way when the reply carries no return element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirResponse
        
        ''' <summary>
        ''' The whole reply is one String, escaped as element text on the wire. This class does not
        ''' parse it, so any structure in it is handled by the caller.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' The body holds two elements inside imprimirPoliza: idPoliza first, then token. The Order
    ''' values set that sequence, and renumbering them changes the element order the service
    ''' receives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="imprimirPoliza", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class imprimirPolizaRequest
        
        ''' <summary>
        ''' A Decimal with no Specified flag, so an unassigned idPoliza is still sent, as 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idPoliza As Decimal
        
        ''' <summary>
        ''' Order 1. Left as Nothing, the token element is omitted and only idPoliza is sent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Unlike most replies here, this one carries binary data instead of text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="imprimirPolizaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class imprimirPolizaResponse
        
        ''' <summary>
        ''' With DataType base64Binary the bytes travel as Base64 text and are decoded back into a
        ''' Byte array on read. Every 3 bytes become 4 characters, so a 10-byte payload goes out as
        ''' 16 characters, padding included. A reply with no return element leaves the array as
        ''' Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As Byte
        
    End Class
    
    ''' <summary>
    ''' The request wrapper is imprimir, and its reply is imprimirResponse, which returns bytes. The
    ''' input is a single json string plus the token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="imprimir", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class imprimirRequest
        
        ''' <summary>
        ''' The json member is a plain String placed as element text. Characters such as &lt; and
        ''' &amp; are escaped by the XML writer and restored on read, and this class neither builds
        ''' nor checks the content.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1, always after json. Omitted when Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' A binary reply, decoded from Base64 like imprimirPolizaResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="imprimirResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class imprimirResponse
        
        ''' <summary>
        ''' The decoded bytes arrive as one array held fully in memory. Nothing here streams them,
        ''' so a large payload is buffered whole.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As Byte
        
    End Class
    
    ''' <summary>
    ''' The only body member is token, which here takes Order 0 because nothing precedes it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListAgentes", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListAgentesRequest
        
        ''' <summary>
        ''' When token is Nothing the getListAgentes wrapper is sent with no child elements at all.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' The reply to getListAgentes, returned as a single String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListAgentesResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListAgentesResponse
        
        ''' <summary>
        ''' Empty text in the return element reads back as an empty String, while a missing element
        ''' leaves Nothing. Callers that test only for Nothing will pass an empty string through.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Two members inside getListNegocios: an Integer idAgente followed by the token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListNegocios", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListNegociosRequest
        
        ''' <summary>
        ''' An Integer here, so it cannot carry an idAgente above 2147483647, though cotizarRequest
        ''' declares its idAgente as Long. An unassigned value goes out as 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idAgente As Integer
        
        ''' <summary>
        ''' Order 1, written after idAgente.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListNegocios, which callers parse themselves.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListNegociosResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListNegociosResponse
        
        ''' <summary>
        ''' Stays Nothing when the element is absent from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Two members inside getListMarcas: idLineaNegocio, then token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListMarcas", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListMarcasRequest
        
        ''' <summary>
        ''' A Decimal, the same type as cotizarRequest.idLineaNegocio, so a value can be passed
        ''' straight across. It is sent as 0 when unassigned.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idLineaNegocio As Decimal
        
        ''' <summary>
        ''' Order 1, after idLineaNegocio.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListMarcas.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListMarcasResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListMarcasResponse
        
        ''' <summary>
        ''' Holds the reply text unchanged. No parsing happens in this class.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Two members inside getListEstilos: idTcMarcaVehiculo, then token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListEstilos", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListEstilosRequest
        
        ''' <summary>
        ''' A Decimal, while cotizarRequest.marca is an Integer. Moving a value from here into marca
        ''' needs an explicit conversion under Option Strict On, and a fractional value would be
        ''' rounded.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idTcMarcaVehiculo As Decimal
        
        ''' <summary>
        ''' Order 1. Omitted when Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListEstilos.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListEstilosResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListEstilosResponse
        
        ''' <summary>
        ''' Nothing when the reply has no return element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Carries a json string and the token inside buscarEstilo, in that order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="buscarEstilo", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class buscarEstiloRequest
        
        ''' <summary>
        ''' This class does not build or check the json text. It is written as escaped element text
        ''' at Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1, after json.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to buscarEstilo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="buscarEstiloResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class buscarEstiloResponse
        
        ''' <summary>
        ''' Read as one String. Any structure inside it is left for the caller to parse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Carries a json string and the token inside buscarCliente.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="buscarCliente", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class buscarClienteRequest
        
        ''' <summary>
        ''' Sent as escaped element text, and omitted entirely when Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to buscarCliente.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="buscarClienteResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class buscarClienteResponse
        
        ''' <summary>
        ''' Nothing when absent from the reply and an empty string when empty, so callers may need
        ''' to check both.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Two members inside getListEstados: a Long idNegocio, then token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListEstados", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListEstadosRequest
        
        ''' <summary>
        ''' A Long, matching cotizarRequest.idNegocio and getListProductosRequest.idNegocio, so the
        ''' same value can be reused without conversion. It is sent as 0 when unassigned.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idNegocio As Long
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListEstados.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListEstadosResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListEstadosResponse
        
        ''' <summary>
        ''' Holds the reply string unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Two members inside getListMunicipios: idEstado as text, then token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListMunicipios", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListMunicipiosRequest
        
        ''' <summary>
        ''' A String, the same type as cotizarRequest.idEstado, so a value can be passed across
        ''' unchanged. Nothing omits the element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idEstado As String
        
        ''' <summary>
        ''' Order 1, after idEstado.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListMunicipios.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListMunicipiosResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListMunicipiosResponse
        
        ''' <summary>
        ''' Nothing when the element is absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Two members inside getListPaquetes: idLineaNegocio, then token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListPaquetes", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListPaquetesRequest
        
        ''' <summary>
        ''' A Decimal sent as 0 when unassigned, the same type as the idLineaNegocio in
        ''' getListMarcasRequest and getListModelosRequest.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idLineaNegocio As Decimal
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListPaquetes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListPaquetesResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListPaquetesResponse
        
        ''' <summary>
        ''' Read as one String with no parsing here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Two members inside getListFormasDePago: idTipoPoliza, then token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListFormasDePago", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListFormasDePagoRequest
        
        ''' <summary>
        ''' A Decimal, the same type as cotizarRequest.idTipoPoliza. An unassigned value goes out as
        ''' 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idTipoPoliza As Decimal
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListFormasDePago.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListFormasDePagoResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListFormasDePagoResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A token-only body inside getListMediosDePago, with the token at Order 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListMediosDePago", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListMediosDePagoRequest
        
        ''' <summary>
        ''' Leaving it Nothing sends an empty wrapper element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListMediosDePago.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListMediosDePagoResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListMediosDePagoResponse
        
        ''' <summary>
        ''' Holds the reply text as received.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A token-only body inside getListBancos.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListBancos", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListBancosRequest
        
        ''' <summary>
        ''' Order 0, the only member.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListBancos.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListBancosResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListBancosResponse
        
        ''' <summary>
        ''' Nothing when the reply lacks the element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A token-only body inside getListTiposTarjeta.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListTiposTarjeta", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListTiposTarjetaRequest
        
        ''' <summary>
        ''' The single member. Nothing omits it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListTiposTarjeta.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListTiposTarjetaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListTiposTarjetaResponse
        
        ''' <summary>
        ''' Read as one String.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Three members inside getListModelos, so token moves to Order 2 here. Any new member placed
    ''' before it must shift its Order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListModelos", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListModelosRequest
        
        ''' <summary>
        ''' Order 0, a Decimal. It comes before idMarca, and both are Decimals, so transposing them
        ''' compiles and sends swapped values.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idLineaNegocio As Decimal
        
        ''' <summary>
        ''' idMarca is a Decimal, while cotizarRequest.marca is an Integer. Values passed between
        ''' them need an explicit conversion.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idMarca As Decimal
        
        ''' <summary>
        ''' Order 2, written last.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListModelos.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListModelosResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListModelosResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Two members inside getListProductos: idNegocio, then token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListProductos", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListProductosRequest
        
        ''' <summary>
        ''' A Long, sent as 0 when unassigned.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idNegocio As Long
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListProductos.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListProductosResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListProductosResponse
        
        ''' <summary>
        ''' Holds the reply string unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Two members inside getListTiposPoliza: idToNegProducto, then token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListTiposPoliza", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListTiposPolizaRequest
        
        ''' <summary>
        ''' A Long, though cotizarRequest.idProducto is a Decimal. The two are separate values, and
        ''' this class does not convert between them.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idToNegProducto As Long
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListTiposPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListTiposPolizaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListTiposPolizaResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Two members inside getListLineasNegocio: idToNegTipoPoliza, then token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListLineasNegocio", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListLineasNegocioRequest
        
        ''' <summary>
        ''' A Decimal, sent as 0 when unassigned.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idToNegTipoPoliza As Decimal
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListLineasNegocio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListLineasNegocioResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListLineasNegocioResponse
        
        ''' <summary>
        ''' Read as one String.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Two members inside getListTiposUso: idLineaNegocio, then token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListTiposUso", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListTiposUsoRequest
        
        ''' <summary>
        ''' A Decimal, the same type as cotizarRequest.idLineaNegocio.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idLineaNegocio As Decimal
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListTiposUso.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListTiposUsoResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListTiposUsoResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside getReferenciasBancarias.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getReferenciasBancarias", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getReferenciasBancariasRequest
        
        ''' <summary>
        ''' Escaped element text at Order 0, with no content check here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getReferenciasBancarias.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getReferenciasBancariasResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getReferenciasBancariasResponse
        
        ''' <summary>
        ''' Holds the reply string unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Two String members inside obtenerCoberturas: cotizacionCobertura, then token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="obtenerCoberturas", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class obtenerCoberturasRequest
        
        ''' <summary>
        ''' The only request in this contract whose first member is named cotizacionCobertura. It is
        ''' a String written as element text, and nothing here checks its content.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public cotizacionCobertura As String
        
        ''' <summary>
        ''' Order 1, after cotizacionCobertura.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' The reply to obtenerCoberturas is a String, not an array of coberturaView. Turning it into
    ''' coverage entries is left to the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="obtenerCoberturasResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class obtenerCoberturasResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside cotizarEndoso.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarEndoso", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarEndosoRequest
        
        ''' <summary>
        ''' Order 0, sent as escaped element text.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to cotizarEndoso.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarEndosoResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarEndosoResponse
        
        ''' <summary>
        ''' Read as one String.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside emitirEndoso.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirEndoso", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirEndosoRequest
        
        ''' <summary>
        ''' Order 0, and omitted when Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to emitirEndoso.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirEndosoResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirEndosoResponse
        
        ''' <summary>
        ''' Holds the reply string unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside imprimirEndoso. Its reply is binary.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="imprimirEndoso", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class imprimirEndosoRequest
        
        ''' <summary>
        ''' Order 0, escaped element text.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Returns bytes decoded from Base64, like the other print replies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="imprimirEndosoResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class imprimirEndosoResponse
        
        ''' <summary>
        ''' The array is Nothing when the element is absent. Otherwise it holds the decoded bytes,
        ''' with every 4 Base64 characters giving up to 3 bytes.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As Byte
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside getListEndososPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListEndososPoliza", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListEndososPolizaRequest
        
        ''' <summary>
        ''' Order 0, not checked here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListEndososPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListEndososPolizaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListEndososPolizaResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Two String members inside getListColonias: cp, then token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListColonias", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListColoniasRequest
        
        ''' <summary>
        ''' cp is a String, so a leading zero survives. For example, "06600" is sent as all five
        ''' characters.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public cp As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListColonias.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListColoniasResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListColoniasResponse
        
        ''' <summary>
        ''' Read as one String.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside getListEndososConRecibosPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListEndososConRecibosPoliza", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListEndososConRecibosPolizaRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListEndososConRecibosPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListEndososConRecibosPolizaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListEndososConRecibosPolizaResponse
        
        ''' <summary>
        ''' Holds the reply string unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside getListProgramasPagosEndosoPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListProgramasPagosEndosoPoliza", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListProgramasPagosEndosoPolizaRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListProgramasPagosEndosoPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListProgramasPagosEndosoPolizaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListProgramasPagosEndosoPolizaResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside getIncisosProgPago.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getIncisosProgPago", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getIncisosProgPagoRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getIncisosProgPago.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getIncisosProgPagoResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getIncisosProgPagoResponse
        
        ''' <summary>
        ''' Read as one String.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside getRecibosPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getRecibosPoliza", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getRecibosPolizaRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getRecibosPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getRecibosPolizaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getRecibosPolizaResponse
        
        ''' <summary>
        ''' Holds the reply string unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside getRecibosPolizaActual, a separate operation from
    ''' getRecibosPoliza with its own wrapper names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getRecibosPolizaActual", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getRecibosPolizaActualRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getRecibosPolizaActual.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getRecibosPolizaActualResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getRecibosPolizaActualResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside imprimirRecibo. Its reply is binary.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="imprimirRecibo", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class imprimirReciboRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Returns Base64-decoded bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="imprimirReciboResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class imprimirReciboResponse
        
        ''' <summary>
        ''' Nothing when the reply has no return element, so callers must check before reading its
        ''' Length.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As Byte
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside getMovimientosRecibosPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getMovimientosRecibosPoliza", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getMovimientosRecibosPolizaRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getMovimientosRecibosPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getMovimientosRecibosPolizaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getMovimientosRecibosPolizaResponse
        
        ''' <summary>
        ''' Read as one String.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside getListMotivosEndoso.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListMotivosEndoso", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListMotivosEndosoRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListMotivosEndoso.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListMotivosEndosoResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListMotivosEndosoResponse
        
        ''' <summary>
        ''' Holds the reply string unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside cancelarPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cancelarPoliza", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cancelarPolizaRequest
        
        ''' <summary>
        ''' Order 0. The String is passed through as element text, and nothing in this class reads
        ''' it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to cancelarPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cancelarPolizaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cancelarPolizaResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A token-only body inside getListTiposEndoso.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListTiposEndoso", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListTiposEndosoRequest
        
        ''' <summary>
        ''' Order 0, the only member.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListTiposEndoso.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListTiposEndosoResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListTiposEndosoResponse
        
        ''' <summary>
        ''' Read as one String.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside getListFormasDePagoDePoliza, a separate operation from
    ''' getListFormasDePago, which takes a Decimal idTipoPoliza instead of json.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListFormasDePagoDePoliza", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListFormasDePagoDePolizaRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getListFormasDePagoDePoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getListFormasDePagoDePolizaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getListFormasDePagoDePolizaResponse
        
        ''' <summary>
        ''' Holds the reply string unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Two String members inside getMunicipioByCP: codigoPostal, then token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getMunicipioByCP", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getMunicipioByCPRequest
        
        ''' <summary>
        ''' A String like cotizarRequest.codigoPostal, so a value can be passed across unchanged and
        ''' leading zeros are kept.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public codigoPostal As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getMunicipioByCP.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getMunicipioByCPResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getMunicipioByCPResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside cotizarPoliza. This is separate from the cotizar
    ''' operation, whose request is the 36-member cotizarRequest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarPoliza", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarPolizaRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to cotizarPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarPolizaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarPolizaResponse
        
        ''' <summary>
        ''' Read as one String.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside emitirPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirPoliza", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirPolizaRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to emitirPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirPolizaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirPolizaResponse
        
        ''' <summary>
        ''' Holds the reply string unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside cotizarEndosoConductoCobro.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarEndosoConductoCobro", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarEndosoConductoCobroRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to cotizarEndosoConductoCobro.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarEndosoConductoCobroResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarEndosoConductoCobroResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside cotizarEndosoCambioFormaPago.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarEndosoCambioFormaPago", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarEndosoCambioFormaPagoRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to cotizarEndosoCambioFormaPago.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarEndosoCambioFormaPagoResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarEndosoCambioFormaPagoResponse
        
        ''' <summary>
        ''' Read as one String.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside cotizarEndosoCambioDatos.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarEndosoCambioDatos", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarEndosoCambioDatosRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to cotizarEndosoCambioDatos.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarEndosoCambioDatosResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarEndosoCambioDatosResponse
        
        ''' <summary>
        ''' Holds the reply string unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside cotizarEndosoCancelacionPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarEndosoCancelacionPoliza", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarEndosoCancelacionPolizaRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to cotizarEndosoCancelacionPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarEndosoCancelacionPolizaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarEndosoCancelacionPolizaResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside emitirEndosoConductoCobro, the emitir counterpart of
    ''' cotizarEndosoConductoCobroRequest with the same two members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirEndosoConductoCobro", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirEndosoConductoCobroRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to emitirEndosoConductoCobro.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirEndosoConductoCobroResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirEndosoConductoCobroResponse
        
        ''' <summary>
        ''' Read as one String.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside emitirEndosoCambioFormaPago.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirEndosoCambioFormaPago", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirEndosoCambioFormaPagoRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to emitirEndosoCambioFormaPago.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirEndosoCambioFormaPagoResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirEndosoCambioFormaPagoResponse
        
        ''' <summary>
        ''' Holds the reply string unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside emitirEndosoCambioDatos.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirEndosoCambioDatos", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirEndosoCambioDatosRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to emitirEndosoCambioDatos.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirEndosoCambioDatosResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirEndosoCambioDatosResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside emitirEndosoCancelacionPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirEndosoCancelacionPoliza", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirEndosoCancelacionPolizaRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to emitirEndosoCancelacionPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirEndosoCancelacionPolizaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirEndosoCancelacionPolizaResponse
        
        ''' <summary>
        ''' Read as one String.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside imprimirCotizacion. Its reply is binary.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="imprimirCotizacion", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class imprimirCotizacionRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Returns Base64-decoded bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="imprimirCotizacionResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class imprimirCotizacionResponse
        
        ''' <summary>
        ''' Nothing when absent. A 4-character Base64 value decodes to at most 3 bytes, so the array
        ''' is always shorter than the text it came from.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As Byte
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside cotizarEndosoFlotilla.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarEndosoFlotilla", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarEndosoFlotillaRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to cotizarEndosoFlotilla.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarEndosoFlotillaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class cotizarEndosoFlotillaResponse
        
        ''' <summary>
        ''' Holds the reply string unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside emitirEndosoFlotilla.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirEndosoFlotilla", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirEndosoFlotillaRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to emitirEndosoFlotilla.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirEndosoFlotillaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirEndosoFlotillaResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Four members inside igualarPrima: two Decimals, a Boolean, then the token at Order 3. The
    ''' three value-type members are always sent, even when unassigned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="igualarPrima", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class igualarPrimaRequest
        
        ''' <summary>
        ''' Order 0, a Decimal sent as 0 when unassigned.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idtoCotizacion As Decimal
        
        ''' <summary>
        ''' primaIgualacion directly follows idtoCotizacion and has the same Decimal type, so
        ''' transposing the two compiles and sends swapped values.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public primaIgualacion As Decimal
        
        ''' <summary>
        ''' A Boolean with no Specified companion, so it is always written, as false when never set,
        ''' and "not given" cannot be expressed.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public restaurarDescuento As Boolean
        
        ''' <summary>
        ''' Order 3, written last.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=3),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to igualarPrima.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="igualarPrimaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class igualarPrimaResponse
        
        ''' <summary>
        ''' Read as one String.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside obtenerPromocionesTC.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="obtenerPromocionesTC", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class obtenerPromocionesTCRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to obtenerPromocionesTC.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="obtenerPromocionesTCResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class obtenerPromocionesTCResponse
        
        ''' <summary>
        ''' Holds the reply string unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside imprimirAS360. Its reply is binary.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="imprimirAS360", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class imprimirAS360Request
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Returns Base64-decoded bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="imprimirAS360Response", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class imprimirAS360Response
        
        ''' <summary>
        ''' Nothing when absent, so check before use.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As Byte
        
    End Class
    
    ''' <summary>
    ''' Two members inside polizasCanceladas: an Integer tipoEjecutaJob, then token.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="polizasCanceladas", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class polizasCanceladasRequest
        
        ''' <summary>
        ''' An Integer with no Specified flag, so it is sent as 0 when never assigned. Nothing here
        ''' limits which values it may take.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public tipoEjecutaJob As Integer
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to polizasCanceladas.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="polizasCanceladasResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class polizasCanceladasResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside buscarPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="buscarPoliza", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class buscarPolizaRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to buscarPoliza.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="buscarPolizaResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class buscarPolizaResponse
        
        ''' <summary>
        ''' Read as one String.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside obtenerPolizasCanceladasVitro. It is a separate operation
    ''' from polizasCanceladas, which takes an Integer rather than json.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="obtenerPolizasCanceladasVitro", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class obtenerPolizasCanceladasVitroRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to obtenerPolizasCanceladasVitro.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="obtenerPolizasCanceladasVitroResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class obtenerPolizasCanceladasVitroResponse
        
        ''' <summary>
        ''' Holds the reply string unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' A json string and the token inside emisionAutoExpedible.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emisionAutoExpedible", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emisionAutoExpedibleRequest
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public json As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to emisionAutoExpedible.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emisionAutoExpedibleResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emisionAutoExpedibleResponse
        
        ''' <summary>
        ''' Nothing when absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
    
    ''' <summary>
    ''' Two String members inside getLocationByCP, with the same shape as getMunicipioByCPRequest
    ''' but under a different wrapper name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getLocationByCP", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getLocationByCPRequest
        
        ''' <summary>
        ''' A String, so leading zeros are kept.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public codigoPostal As String
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
    End Class
    
    ''' <summary>
    ''' Text reply to getLocationByCP.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getLocationByCPResponse", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class getLocationByCPResponse
        
        ''' <summary>
        ''' Read as one String and left for the caller to parse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
    End Class
End Namespace
