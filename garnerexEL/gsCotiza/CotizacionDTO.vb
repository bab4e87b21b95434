' Defines the XML-serializable data objects exchanged with a quote-and-issue web service.
' cotizacionRequest carries a product configuration, cp, descuento and one incisoDTO, which in
' turn nests a configuracionPaqueteInciso of deductibles and sums. paqueteDTO groups formaPagoDTO
' entries, poliza identifies a policy by numeric keys, and SDTDocumentosSDTDocumentosItem pairs a
' nombre with a liga under a separate XML namespace. Every property setter stores its value in a
' private backing field and then calls RaisePropertyChanged with the property's own name. Optional
' value-type members come with a companion Specified flag that XmlSerializer reads to decide
' whether the element is written, so callers must set that flag alongside the value.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace gsCotiza
    
    ''' <summary>
    ''' XmlType places the type in the cotizacionEmision namespace, while the Unqualified Form on
    ''' each element writes the child elements without that namespace. Serializable also allows
    ''' runtime serialization, and DebuggerStepThrough makes the debugger step over these accessors.
    ''' Members not declared here, including RaisePropertyChanged, come from the base class request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision")>  _
    Public Class cotizacionRequest
        Inherits request
        
        ''' <summary>
        ''' Holds the enum value sent as configuracionProducto. XmlSerializer writes it only when
        ''' configuracionProductoFieldSpecified is True, so an unset flag drops the element even if
        ''' this field holds a non-default value.
        ''' </summary>
        Private configuracionProductoField As configuracionProductoEnum
        
        ''' <summary>
        ''' Backs a property that follows the XmlSerializer XxxSpecified naming rule. On reading,
        ''' the serializer sets it True when the element is present; on writing, False suppresses
        ''' the element entirely.
        ''' </summary>
        Private configuracionProductoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer with no Specified flag, so it is always serialized; a request built without
        ''' setting cp sends 0.
        ''' </summary>
        Private cpField As Integer
        
        ''' <summary>
        ''' Also always serialized; left unset it goes out as 0, which looks the same in the XML as
        ''' an explicit zero.
        ''' </summary>
        Private descuentoField As Integer
        
        ''' <summary>
        ''' Single nested vehicle item. While it is Nothing, XmlSerializer omits the inciso element,
        ''' because the attribute does not set IsNullable.
        ''' </summary>
        Private incisoField As incisoDTO
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property configuracionProducto() As configuracionProductoEnum
            Get
                ' Order 0 through 3 fix the element sequence as configuracionProducto, cp,
                ' descuento, inciso. Once any member uses Order, XmlSerializer requires every
                ' serialized member of the type to carry one, so a new element needs its own Order
                ' value.
                Return Me.configuracionProductoField
            End Get
            Set
                ' The value is stored before notification, so handlers reading the property
                ' already see the new value.
                Me.configuracionProductoField = value
                ' Called on every assignment with no comparison to the previous value, so setting
                ' the same value twice notifies twice. The string must match the property name for
                ' bound views to refresh.
                Me.RaisePropertyChanged("configuracionProducto")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property configuracionProductoSpecified() As Boolean
            Get
                Return Me.configuracionProductoFieldSpecified
            End Get
            Set
                ' Setting configuracionProducto does not touch this flag; callers must set it True
                ' themselves, or the product configuration is not sent.
                Me.configuracionProductoFieldSpecified = value
                ' XmlIgnore keeps this flag out of the XML, yet it still notifies like the data
                ' properties.
                Me.RaisePropertyChanged("configuracionProductoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property cp() As Integer
            Get
                Return Me.cpField
            End Get
            Set
                Me.cpField = value
                ' Notifies even when 0 is assigned, although 0 is also what an untouched request
                ' sends.
                Me.RaisePropertyChanged("cp")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property descuento() As Integer
            Get
                Return Me.descuentoField
            End Get
            Set
                Me.descuentoField = value
                ' Negative or very large discounts are accepted as-is; nothing in this setter
                ' checks the range.
                Me.RaisePropertyChanged("descuento")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property inciso() As incisoDTO
            Get
                Return Me.incisoField
            End Get
            Set
                ' Stores the reference passed in. Later changes made through that object's own
                ' setters raise its own event, not this one.
                Me.incisoField = value
                ' Assigning Nothing also notifies, and the inciso element is then dropped on the
                ' next serialization.
                Me.RaisePropertyChanged("inciso")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision")>  _
    Public Class incisoDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Vehicle item of a quote, nested in cotizacionRequest.inciso. Its nine elements are
        ''' written in Order 0 to 8. Three enum members, tipoServicio, tipoValor and tipoVehiculo,
        ''' are optional through Specified flags, while the rest are always sent; claveGs therefore
        ''' goes out as 0 when never set.
        ''' </summary>
        Private claveGsField As Integer
        
        ''' <summary>
        ''' Boolean with no Specified pair, so False is sent whenever it is never set.
        ''' </summary>
        Private conductorMenor30Field As Boolean
        
        ''' <summary>
        ''' Nested coverage object; Nothing omits the element, while an instance with untouched
        ''' members sends all of its zeros.
        ''' </summary>
        Private configuracionPaqueteIncisoField As configuracionPaqueteInciso
        
        ''' <summary>
        ''' String reference. Nothing drops the element, while an empty string still writes an empty
        ''' element.
        ''' </summary>
        Private descripcionVehiculoField As String
        
        ''' <summary>
        ''' Integer that is always written; no range is enforced here.
        ''' </summary>
        Private modeloField As Integer
        
        ''' <summary>
        ''' Defaults to the enum's zero value, which reaches the XML only when
        ''' tipoServicioFieldSpecified is True.
        ''' </summary>
        Private tipoServicioField As tipoServicio
        
        Private tipoServicioFieldSpecified As Boolean
        
        ''' <summary>
        ''' Optional in the same way as tipoServicio, paired with tipoValorFieldSpecified.
        ''' </summary>
        Private tipoValorField As tipoValor
        
        Private tipoValorFieldSpecified As Boolean
        
        ''' <summary>
        ''' Optional in the same way, paired with tipoVehiculoFieldSpecified.
        ''' </summary>
        Private tipoVehiculoField As tipoVehiculo
        
        Private tipoVehiculoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Double written as xs:double and always serialized, so an unset vehicle value goes out as
        ''' 0.
        ''' </summary>
        Private valorVehiculoField As Double
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property claveGs() As Integer
            Get
                Return Me.claveGsField
            End Get
            Set
                Me.claveGsField = value
                Me.RaisePropertyChanged("claveGs")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property conductorMenor30() As Boolean
            Get
                Return Me.conductorMenor30Field
            End Get
            Set
                Me.conductorMenor30Field = value
                Me.RaisePropertyChanged("conductorMenor30")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property configuracionPaqueteInciso() As configuracionPaqueteInciso
            Get
                Return Me.configuracionPaqueteIncisoField
            End Get
            Set
                ' Replacing the nested object notifies here, but edits made inside the nested
                ' object raise only that object's own event.
                Me.configuracionPaqueteIncisoField = value
                Me.RaisePropertyChanged("configuracionPaqueteInciso")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property descripcionVehiculo() As String
            Get
                Return Me.descripcionVehiculoField
            End Get
            Set
                Me.descripcionVehiculoField = value
                Me.RaisePropertyChanged("descripcionVehiculo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property modelo() As Integer
            Get
                Return Me.modeloField
            End Get
            Set
                Me.modeloField = value
                Me.RaisePropertyChanged("modelo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property tipoServicio() As tipoServicio
            Get
                Return Me.tipoServicioField
            End Get
            Set
                ' Assigning an enum value here does not mark it as specified, so without a
                ' matching tipoServicioSpecified = True the value is silently left out of the XML.
                Me.tipoServicioField = value
                Me.RaisePropertyChanged("tipoServicio")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tipoServicioSpecified() As Boolean
            Get
                Return Me.tipoServicioFieldSpecified
            End Get
            Set
                ' XmlIgnore keeps the flag itself out of the XML; it only gates whether
                ' tipoServicio is written.
                Me.tipoServicioFieldSpecified = value
                Me.RaisePropertyChanged("tipoServicioSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property tipoValor() As tipoValor
            Get
                Return Me.tipoValorField
            End Get
            Set
                Me.tipoValorField = value
                Me.RaisePropertyChanged("tipoValor")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tipoValorSpecified() As Boolean
            Get
                Return Me.tipoValorFieldSpecified
            End Get
            Set
                ' Same gating rule as tipoServicioSpecified, applied to tipoValor.
                Me.tipoValorFieldSpecified = value
                Me.RaisePropertyChanged("tipoValorSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property tipoVehiculo() As tipoVehiculo
            Get
                Return Me.tipoVehiculoField
            End Get
            Set
                Me.tipoVehiculoField = value
                Me.RaisePropertyChanged("tipoVehiculo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tipoVehiculoSpecified() As Boolean
            Get
                Return Me.tipoVehiculoFieldSpecified
            End Get
            Set
                ' Same gating rule, applied to tipoVehiculo.
                Me.tipoVehiculoFieldSpecified = value
                Me.RaisePropertyChanged("tipoVehiculoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property valorVehiculo() As Double
            Get
                Return Me.valorVehiculoField
            End Get
            Set
                ' Under Option Strict Off, an Integer or Decimal argument is widened or converted
                ' to Double before this line runs.
                Me.valorVehiculoField = value
                Me.RaisePropertyChanged("valorVehiculo")
            End Set
        End Property
        
        '''<summary>
        '''Se produce cuando cambia un valor de propiedad.
        '''</summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<summary>
        '''Llamado cuando cambia el valor de la propiedad de notificación subyacente.
        '''</summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the hidden delegate field that Visual Basic declares for the
            ' PropertyChanged event. Copying it into a local means that a handler removed on
            ' another thread after the check cannot leave a null delegate to invoke.
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and nothing happens, so setters behave
            ' the same when nobody listens.
            If (Not (changedHandler) Is Nothing) Then
                ' Passes this instance as sender together with the property name, so one handler
                ' attached to several objects can tell them apart. A handler that throws
                ' propagates out of the setter after the field has already been updated.
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision")>  _
    Public Class configuracionPaqueteInciso
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Coverage settings nested in incisoDTO. Its eight members have no Specified flags, so all
        ''' are always written in Order 0 to 7, and any left unset go out as 0. The two deductible
        ''' fields are Integers, so fractional values cannot be carried.
        ''' </summary>
        Private deducible_danos_materialesField As Integer
        
        Private deducible_robo_totalField As Integer
        
        Private dias_auto_sustitutoField As Integer
        
        ''' <summary>
        ''' sa_adaptaciones_conversiones and sa_equipo_especial are Doubles, while the other sa_
        ''' members are Integers. Assigning 1500.75 to sa_rc under Option Strict Off compiles and
        ''' stores the rounded 1501, but the same value kept in sa_equipo_especial stays 1500.75.
        ''' </summary>
        Private sa_adaptaciones_conversionesField As Double
        
        Private sa_equipo_especialField As Double
        
        Private sa_gastos_medicosField As Integer
        
        Private sa_rcField As Integer
        
        ''' <summary>
        ''' Integer sums are limited to 2,147,483,647. An assigned Double beyond that throws
        ''' OverflowException during the implicit conversion, before the setter body runs.
        ''' </summary>
        Private sa_rc_fallecimientoField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property deducible_danos_materiales() As Integer
            Get
                Return Me.deducible_danos_materialesField
            End Get
            Set
                ' Stored without validation; a negative deductible is kept and serialized like any
                ' other value.
                Me.deducible_danos_materialesField = value
                Me.RaisePropertyChanged("deducible_danos_materiales")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property deducible_robo_total() As Integer
            Get
                Return Me.deducible_robo_totalField
            End Get
            Set
                Me.deducible_robo_totalField = value
                Me.RaisePropertyChanged("deducible_robo_total")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dias_auto_sustituto() As Integer
            Get
                Return Me.dias_auto_sustitutoField
            End Get
            Set
                ' Day counts are taken as given; 0 is both the default and a value that is always
                ' written.
                Me.dias_auto_sustitutoField = value
                Me.RaisePropertyChanged("dias_auto_sustituto")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property sa_adaptaciones_conversiones() As Double
            Get
                Return Me.sa_adaptaciones_conversionesField
            End Get
            Set
                Me.sa_adaptaciones_conversionesField = value
                Me.RaisePropertyChanged("sa_adaptaciones_conversiones")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property sa_equipo_especial() As Double
            Get
                Return Me.sa_equipo_especialField
            End Get
            Set
                Me.sa_equipo_especialField = value
                Me.RaisePropertyChanged("sa_equipo_especial")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property sa_gastos_medicos() As Integer
            Get
                Return Me.sa_gastos_medicosField
            End Get
            Set
                Me.sa_gastos_medicosField = value
                Me.RaisePropertyChanged("sa_gastos_medicos")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property sa_rc() As Integer
            Get
                Return Me.sa_rcField
            End Get
            Set
                Me.sa_rcField = value
                Me.RaisePropertyChanged("sa_rc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property sa_rc_fallecimiento() As Integer
            Get
                Return Me.sa_rc_fallecimientoField
            End Get
            Set
                Me.sa_rc_fallecimientoField = value
                Me.RaisePropertyChanged("sa_rc_fallecimiento")
            End Set
        End Property
        
        '''<summary>
        '''Se produce cuando cambia un valor de propiedad.
        '''</summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<summary>
        '''Llamado cuando cambia el valor de la propiedad de notificación subyacente.
        '''</summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same snapshot-then-invoke pattern as in incisoDTO, so removing a handler
            ' concurrently cannot cause a null invocation.
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                ' Sender is the package-coverage instance, not the incisoDTO that contains it.
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision")>  _
    Public Class formaPagoDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One payment option. The class only carries values and does no arithmetic linking
        ''' divisor, recargo and the premium fields, so nothing here keeps them consistent with each
        ''' other.
        ''' </summary>
        Private divisorField As Integer
        
        Private idFormaPagoField As Integer
        
        ''' <summary>
        ''' String reference; Nothing omits the nombre element.
        ''' </summary>
        Private nombreField As String
        
        ''' <summary>
        ''' The premium amounts are Doubles, so binary rounding applies: summing 0.1 and 0.2 gives
        ''' 0.30000000000000004, and callers need to round for display.
        ''' </summary>
        Private primaNetaField As Double
        
        Private primaNetaRecargoField As Double
        
        Private primaTotalField As Double
        
        Private recargoField As Double
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property divisor() As Integer
            Get
                Return Me.divisorField
            End Get
            Set
                ' Any Integer is accepted, including 0; code that later divides by divisor has to
                ' guard that case itself.
                Me.divisorField = value
                Me.RaisePropertyChanged("divisor")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property idFormaPago() As Integer
            Get
                Return Me.idFormaPagoField
            End Get
            Set
                Me.idFormaPagoField = value
                Me.RaisePropertyChanged("idFormaPago")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
                Me.RaisePropertyChanged("nombre")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property primaNeta() As Double
            Get
                Return Me.primaNetaField
            End Get
            Set
                ' Each premium setter notifies on its own property only, so changing primaNeta
                ' raises no event for primaTotal.
                Me.primaNetaField = value
                Me.RaisePropertyChanged("primaNeta")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property primaNetaRecargo() As Double
            Get
                Return Me.primaNetaRecargoField
            End Get
            Set
                Me.primaNetaRecargoField = value
                Me.RaisePropertyChanged("primaNetaRecargo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property primaTotal() As Double
            Get
                Return Me.primaTotalField
            End Get
            Set
                Me.primaTotalField = value
                Me.RaisePropertyChanged("primaTotal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property recargo() As Double
            Get
                Return Me.recargoField
            End Get
            Set
                Me.recargoField = value
                Me.RaisePropertyChanged("recargo")
            End Set
        End Property
        
        '''<summary>
        '''Se produce cuando cambia un valor de propiedad.
        '''</summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<summary>
        '''Llamado cuando cambia el valor de la propiedad de notificación subyacente.
        '''</summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                ' Raised after the field update, as in the other classes.
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision")>  _
    Public Class paqueteDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Array of payment options. The XmlElement name on an array property writes each entry as
        ''' a repeated formasPagoDTO sibling with no wrapping element. IsNullable True turns a
        ''' Nothing entry into an element marked xsi:nil rather than skipping it.
        ''' </summary>
        Private formasPagoDTOField() As formaPagoDTO
        
        Private idField As Integer
        
        ''' <summary>
        ''' String reference; Nothing omits the element.
        ''' </summary>
        Private nombreField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("formasPagoDTO", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=0)>  _
        Public Property formasPagoDTO() As formaPagoDTO()
            Get
                Return Me.formasPagoDTOField
            End Get
            Set
                ' Replacing the whole array raises the event, but writing into an existing slot,
                ' as in formasPagoDTO(0) = x, does not, because that goes through the getter and
                ' indexes the returned array.
                Me.formasPagoDTOField = value
                Me.RaisePropertyChanged("formasPagoDTO")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                ' id is always written; 0 is sent when it is never set.
                Me.RaisePropertyChanged("id")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
                Me.RaisePropertyChanged("nombre")
            End Set
        End Property
        
        '''<summary>
        '''Se produce cuando cambia un valor de propiedad.
        '''</summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<summary>
        '''Llamado cuando cambia el valor de la propiedad de notificación subyacente.
        '''</summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                ' Notification carries only the property name, never the old or new value.
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision")>  _
    Public Class poliza
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Identifies a policy and endorsement by numeric keys. All five elements are always
        ''' written, 0 included, in Order 0 to 4.
        ''' </summary>
        Private numEndosoField As Integer
        
        ''' <summary>
        ''' The property and field are named poliza1, but the XmlElement attribute maps them to the
        ''' element name poliza, so the XML and code names differ here.
        ''' </summary>
        Private poliza1Field As Integer
        
        Private ramoField As Integer
        
        Private sucursalField As Integer
        
        ''' <summary>
        ''' UInt16 maps to xs:unsignedShort and holds 0 to 65535. Under Option Strict Off, an
        ''' Integer such as 70000 or -1 assigned to tipoEndoso compiles but throws OverflowException
        ''' at run time.
        ''' </summary>
        Private tipoEndosoField As UInt16
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property numEndoso() As Integer
            Get
                Return Me.numEndosoField
            End Get
            Set
                Me.numEndosoField = value
                Me.RaisePropertyChanged("numEndoso")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("poliza", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property poliza1() As Integer
            Get
                Return Me.poliza1Field
            End Get
            Set
                Me.poliza1Field = value
                ' The notification uses the code name poliza1, not the XML element name.
                Me.RaisePropertyChanged("poliza1")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property ramo() As Integer
            Get
                Return Me.ramoField
            End Get
            Set
                Me.ramoField = value
                Me.RaisePropertyChanged("ramo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property sucursal() As Integer
            Get
                Return Me.sucursalField
            End Get
            Set
                Me.sucursalField = value
                Me.RaisePropertyChanged("sucursal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property tipoEndoso() As UInt16
            Get
                Return Me.tipoEndosoField
            End Get
            Set
                ' The value is already a UInt16 here, so no further range check is needed in the
                ' setter.
                Me.tipoEndosoField = value
                Me.RaisePropertyChanged("tipoEndoso")
            End Set
        End Property
        
        '''<summary>
        '''Se produce cuando cambia un valor de propiedad.
        '''</summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<summary>
        '''Llamado cuando cambia el valor de la propiedad de notificación subyacente.
        '''</summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                ' Handlers receive the poliza instance as sender.
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="SDTDocumentos.SDTDocumentosItem", [Namespace]:="KB_DocumentosImpresion")>  _
    Public Class SDTDocumentosSDTDocumentosItem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unlike the other classes, this type sits in the KB_DocumentosImpresion namespace with
        ''' the XML type name SDTDocumentos.SDTDocumentosItem. Its properties carry no XmlElement
        ''' attributes, so element names are the property names, in declaration order, with the
        ''' serializer's default element settings.
        ''' </summary>
        Private nombreField As String
        
        ''' <summary>
        ''' Plain String; Nothing omits the element, and its content is not checked here.
        ''' </summary>
        Private ligaField As String
        
        '''<remarks/>
        Public Property nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                ' Stored as given, with no trimming or validation.
                Me.nombreField = value
                Me.RaisePropertyChanged("nombre")
            End Set
        End Property
        
        '''<remarks/>
        Public Property liga() As String
            Get
                Return Me.ligaField
            End Get
            Set
                Me.ligaField = value
                ' Notifies with the name liga, matching the property name, so bindings refresh.
                Me.RaisePropertyChanged("liga")
            End Set
        End Property
        
        '''<summary>
        '''Se produce cuando cambia un valor de propiedad.
        '''</summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<summary>
        '''Llamado cuando cambia el valor de la propiedad de notificación subyacente.
        '''</summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same local-copy guard against a handler being removed between the check and the
            ' call.
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                ' Handlers run synchronously on the thread that called the setter.
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
