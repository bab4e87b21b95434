' Defines two request payloads that the WCF DataContractSerializer exchanges with a remote
' service. One carries a quotation object plus agent and user identifiers. The other carries
' vehicle data, location, insured-sum, tax-percentage and payment inputs, a list of packages and a
' changed-packages object. Each class keeps its values in private backing fields and exposes them
' through properties marked as data members. It implements INotifyPropertyChanged so that a setter
' calls RaisePropertyChanged only when the stored value changes. Both classes also implement
' IExtensibleDataObject, so elements the contract does not recognise are kept in ExtensionData and
' can be written back out on a round trip.
Namespace hdCotiza

''' <summary>
''' DataContract fixes the XML element name and namespace that the serializer writes, independently
''' of the .NET class name, so renaming the class leaves the wire format unchanged. Serializable
''' also lets formatter-based serializers handle the type, and DebuggerStepThrough makes the
''' debugger step over these members.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute(Name:="SolicitarPolizaAgenteRequest", [Namespace]:="http://hdi.com.mx/services/public"), _
 System.SerializableAttribute()> _
Public Class SolicitarPolizaAgenteRequest
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Holds received elements that match no data member. NonSerialized keeps it out of
    ''' formatter-based serialization, while the data contract serializer reaches it through the
    ''' ExtensionData property instead.
    ''' </summary>
    <System.NonSerializedAttribute()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' OptionalField lets a formatter-based deserializer accept a stream that lacks this field,
    ''' leaving it Nothing instead of failing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private datosCotizacionField As DatosCotizacion

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private idAgenteField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private usuarioField As String

    '''<summary>
    '''Gets or sets the serialization information.
    '''</summary>
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            ' The serializer assigns this with unrecognised content during deserialization, and
            ' unlike the data properties it raises no change notification.
            Me.extensionDataField = value
        End Set
    End Property

    '''<summary>
    '''Gets or sets the DatosCotizacion value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property datosCotizacion() As DatosCotizacion
        Get
            Return Me.datosCotizacionField
        End Get
        Set(ByVal value As DatosCotizacion)
            ' ReferenceEquals compares identity, not content. Assigning a different
            ' DatosCotizacion instance with identical values still counts as a change and raises
            ' PropertyChanged, while reassigning the same instance does nothing.
            If (Object.ReferenceEquals(Me.datosCotizacionField, value) <> True) Then
                Me.datosCotizacionField = value
                ' The field is updated before the event fires, so handlers that read the property
                ' see the new value.
                Me.RaisePropertyChanged("datosCotizacion")
            End If
        End Set
    End Property

    '''<summary>
    '''Gets or sets the idAgente value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idAgente() As String
        Get
            Return Me.idAgenteField
        End Get
        Set(ByVal value As String)
            ' For strings the identity check means two equal texts built separately, for example
            ' "A1" read from input and another "A1" produced by concatenation, usually count as a
            ' change and raise the event again. Setting Nothing over Nothing raises nothing.
            If (Object.ReferenceEquals(Me.idAgenteField, value) <> True) Then
                Me.idAgenteField = value
                Me.RaisePropertyChanged("idAgente")
            End If
        End Set
    End Property

    '''<summary>
    '''Gets or sets the usuario value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property usuario() As String
        Get
            Return Me.usuarioField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.usuarioField, value) <> True) Then
                Me.usuarioField = value
                Me.RaisePropertyChanged("usuario")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised by each property setter after its value changes, with the property name passed as a
    ''' literal string. A renamed property needs its literal updated too, or listeners bound by name
    ''' stop updating.
    ''' </summary>
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so the setters need no null check.
    ''' Protected access lets derived classes notify for their own properties.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Members without an explicit Order are written by DataContractSerializer in alphabetical order of
''' their data member names, so the wire sequence comes from these property names rather than from
''' declaration order.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerPaquetesAgenteRequest", [Namespace]:="http://hdi.com.mx/services/public"), _
 System.SerializableAttribute()> _
Public Class ObtenerPaquetesAgenteRequest
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    <System.NonSerializedAttribute()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' Value-type fields start at their defaults (0, 0D, False) and stay there when the incoming
    ''' message omits the element, so a missing IDTipoSumaAsegurada cannot be told apart from an
    ''' explicit 0.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private IDTipoSumaAseguradaField As Integer

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private IvaPorcentajeField As Decimal

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private SumaAseguradaField As Decimal

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private TipoPersonaField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ciudadField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private datosVehiculoField As CaracteristicasVehiculo

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private estadoField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private idAgenteField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private idFormaPagoField As Integer

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private listaPaquetesACalcularField As StringArrayContract

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private obtenerTodosPaquetesField As Boolean

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private paquetesConCambiosField As PaquetesCoberturas

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private usuarioField As String

    '''<summary>
    '''Gets or sets the serialization information.
    '''</summary>
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    '''<summary>
    '''Gets or sets the IDTipoSumaAsegurada value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property IDTipoSumaAsegurada() As Integer
        Get
            Return Me.IDTipoSumaAseguradaField
        End Get
        Set(ByVal value As Integer)
            ' Value types are compared with Equals, so assigning the current value is a no-op. On
            ' a new instance IDTipoSumaAsegurada = 0 raises no event, IDTipoSumaAsegurada = 2
            ' raises one, and a second assignment of 2 does not.
            If (Me.IDTipoSumaAseguradaField.Equals(value) <> True) Then
                Me.IDTipoSumaAseguradaField = value
                Me.RaisePropertyChanged("IDTipoSumaAsegurada")
            End If
        End Set
    End Property

    '''<summary>
    '''Gets or sets the IvaPorcentaje value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property IvaPorcentaje() As Decimal
        Get
            Return Me.IvaPorcentajeField
        End Get
        Set(ByVal value As Decimal)
            ' Decimal.Equals compares numeric value, so 16.0D replacing 16D counts as equal and
            ' raises no event even though the scale differs.
            If (Me.IvaPorcentajeField.Equals(value) <> True) Then
                Me.IvaPorcentajeField = value
                Me.RaisePropertyChanged("IvaPorcentaje")
            End If
        End Set
    End Property

    '''<summary>
    '''Gets or sets the SumaAsegurada value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SumaAsegurada() As Decimal
        Get
            Return Me.SumaAseguradaField
        End Get
        Set(ByVal value As Decimal)
            If (Me.SumaAseguradaField.Equals(value) <> True) Then
                Me.SumaAseguradaField = value
                Me.RaisePropertyChanged("SumaAsegurada")
            End If
        End Set
    End Property

    '''<summary>
    '''Gets or sets the TipoPersona value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property TipoPersona() As String
        Get
            Return Me.TipoPersonaField
        End Get
        Set(ByVal value As String)
            ' Reference comparison again: a TipoPersona with equal text held in a different string
            ' instance is treated as a change.
            If (Object.ReferenceEquals(Me.TipoPersonaField, value) <> True) Then
                Me.TipoPersonaField = value
                Me.RaisePropertyChanged("TipoPersona")
            End If
        End Set
    End Property

    '''<summary>
    '''Gets or sets the ciudad value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ciudad() As String
        Get
            Return Me.ciudadField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.ciudadField, value) <> True) Then
                Me.ciudadField = value
                Me.RaisePropertyChanged("ciudad")
            End If
        End Set
    End Property

    '''<summary>
    '''Gets or sets the datosVehiculo value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property datosVehiculo() As CaracteristicasVehiculo
        Get
            Return Me.datosVehiculoField
        End Get
        Set(ByVal value As CaracteristicasVehiculo)
            If (Object.ReferenceEquals(Me.datosVehiculoField, value) <> True) Then
                Me.datosVehiculoField = value
                Me.RaisePropertyChanged("datosVehiculo")
            End If
        End Set
    End Property

    '''<summary>
    '''Gets or sets the estado value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property estado() As String
        Get
            Return Me.estadoField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.estadoField, value) <> True) Then
                Me.estadoField = value
                Me.RaisePropertyChanged("estado")
            End If
        End Set
    End Property

    '''<summary>
    '''Gets or sets the idAgente value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idAgente() As String
        Get
            Return Me.idAgenteField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.idAgenteField, value) <> True) Then
                Me.idAgenteField = value
                Me.RaisePropertyChanged("idAgente")
            End If
        End Set
    End Property

    '''<summary>
    '''Gets or sets the idFormaPago value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idFormaPago() As Integer
        Get
            Return Me.idFormaPagoField
        End Get
        Set(ByVal value As Integer)
            If (Me.idFormaPagoField.Equals(value) <> True) Then
                Me.idFormaPagoField = value
                Me.RaisePropertyChanged("idFormaPago")
            End If
        End Set
    End Property

    '''<summary>
    '''Gets or sets the listaPaquetesACalcular value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property listaPaquetesACalcular() As StringArrayContract
        Get
            Return Me.listaPaquetesACalcularField
        End Get
        Set(ByVal value As StringArrayContract)
            ' Replacing the list object raises the event, but adding or changing entries inside
            ' the same StringArrayContract does not, because only the reference is compared.
            If (Object.ReferenceEquals(Me.listaPaquetesACalcularField, value) <> True) Then
                Me.listaPaquetesACalcularField = value
                Me.RaisePropertyChanged("listaPaquetesACalcular")
            End If
        End Set
    End Property

    '''<summary>
    '''Gets or sets the obtenerTodosPaquetes value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property obtenerTodosPaquetes() As Boolean
        Get
            Return Me.obtenerTodosPaquetesField
        End Get
        Set(ByVal value As Boolean)
            ' Assigning False on a fresh instance raises nothing, because False is already the
            ' default.
            If (Me.obtenerTodosPaquetesField.Equals(value) <> True) Then
                Me.obtenerTodosPaquetesField = value
                Me.RaisePropertyChanged("obtenerTodosPaquetes")
            End If
        End Set
    End Property

    '''<summary>
    '''Gets or sets the paquetesConCambios value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property paquetesConCambios() As PaquetesCoberturas
        Get
            Return Me.paquetesConCambiosField
        End Get
        Set(ByVal value As PaquetesCoberturas)
            ' As with listaPaquetesACalcular, only a new PaquetesCoberturas reference triggers
            ' notification, and changes made inside the existing object go unreported here.
            If (Object.ReferenceEquals(Me.paquetesConCambiosField, value) <> True) Then
                Me.paquetesConCambiosField = value
                Me.RaisePropertyChanged("paquetesConCambios")
            End If
        End Set
    End Property

    '''<summary>
    '''Gets or sets the usuario value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property usuario() As String
        Get
            Return Me.usuarioField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.usuarioField, value) <> True) Then
                Me.usuarioField = value
                Me.RaisePropertyChanged("usuario")
            End If
        End Set
    End Property

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Matches the first class's helper, since neither class inherits from the other and each keeps
    ''' its own event.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
