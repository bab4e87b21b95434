' Six request messages carry the parameters for catalog lookups to a remote service that uses the
' DataContractSerializer. Each class stands alone and shares no state with the others, so callers
' need no particular order of calls: they create an instance, set whichever properties the lookup
' needs, and pass it to the service. Every property setter writes its backing field and raises
' PropertyChanged only when the incoming value counts as different. Integer properties compare by
' value, and String properties compare by reference. ExtensionData holds XML elements the contract
' does not know, so they survive a read-then-write round trip.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Runtime.Serialization

Namespace hdCotiza
    
    ''' <summary>
    ''' The DataContract name and namespace set the XML element and namespace the service expects,
    ''' so changing either breaks wire compatibility. Serializable also allows field-based
    ''' serialization. DebuggerStepThrough makes the debugger step over these members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerModelosRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ObtenerModelosRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The serializer fills this with unknown elements when it reads a message and writes them
        ''' back out when it serializes. NonSerialized keeps it out of field-based serialization, so
        ''' that data survives only DataContract round trips.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets field-based deserialization accept a stream that lacks this field; an
        ''' Integer left unset stays 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdMarcaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdTipoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdTipoVehiculoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdTransmisionField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdVersionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UsuarioField As String
        
        ''' <summary>
        ''' Browsable(false) hides the property from designer property grids; Overridable lets a
        ''' derived class intercept what the serializer stores here.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Name or Order given, the element name is the property name and members are
        ''' written in alphabetical order. Renaming a property changes the XML the service receives.
        ''' EmitDefaultValue is left at its default, so an unset Integer is still sent as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdMarca() As Integer
            Get
                Return Me.IdMarcaField
            End Get
            Set
                ' Integer.Equals compares values. Setting IdMarca from 5 to 5 raises nothing;
                ' setting it from 5 to 7 stores 7 and raises one event.
                If (Me.IdMarcaField.Equals(value) <> true) Then
                    Me.IdMarcaField = value
                    ' The string passed must match the property name exactly, or listeners that
                    ' filter by name, such as data bindings, will miss the change.
                    Me.RaisePropertyChanged("IdMarca")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdTipo() As String
            Get
                Return Me.IdTipoField
            End Get
            Set
                ' ReferenceEquals checks identity, not text. Two different String instances
                ' holding the same characters count as a change and raise the event. Nothing
                ' assigned over Nothing counts as equal, so it raises nothing.
                If (Object.ReferenceEquals(Me.IdTipoField, value) <> true) Then
                    Me.IdTipoField = value
                    Me.RaisePropertyChanged("IdTipo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdTipoVehiculo() As Integer
            Get
                Return Me.IdTipoVehiculoField
            End Get
            Set
                ' The comparison is by value, as in IdMarca; a repeated 0 never raises the event.
                If (Me.IdTipoVehiculoField.Equals(value) <> true) Then
                    Me.IdTipoVehiculoField = value
                    Me.RaisePropertyChanged("IdTipoVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdTransmision() As Integer
            Get
                Return Me.IdTransmisionField
            End Get
            Set
                ' The same value test applies, so only a real change to IdTransmision notifies
                ' listeners.
                If (Me.IdTransmisionField.Equals(value) <> true) Then
                    Me.IdTransmisionField = value
                    Me.RaisePropertyChanged("IdTransmision")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdVersion() As String
            Get
                Return Me.IdVersionField
            End Get
            Set
                ' A reference test, as in IdTipo: reassigning the very same string object raises
                ' nothing, but an equal string built separately does.
                If (Object.ReferenceEquals(Me.IdVersionField, value) <> true) Then
                    Me.IdVersionField = value
                    Me.RaisePropertyChanged("IdVersion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The element is named "Usuario" with a capital U. XML names are case-sensitive, so this
        ''' does not match the lowercase "usuario" element in ObtenerLugarCirculacionRequest.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set
                ' The reference comparison applies here too; clearing the value from a string to
                ' Nothing always raises the event.
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> true) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters work without
        ''' subscribers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a derived class can announce changes to its own members. The event argument
        ''' carries only the name; listeners read the new value back from the property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' This contract mirrors the models request. It adds IdModelo and lacks IdTransmision and
    ''' Usuario, so a value meant for those has no member to go into here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerTransmisionesRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ObtenerTransmisionesRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Like every Integer backing field in these classes, this starts at 0 and is serialized as
        ''' 0 unless a caller sets it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdMarcaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdModeloField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdTipoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdTipoVehiculoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdVersionField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdMarca() As Integer
            Get
                Return Me.IdMarcaField
            End Get
            Set
                If (Me.IdMarcaField.Equals(value) <> true) Then
                    Me.IdMarcaField = value
                    Me.RaisePropertyChanged("IdMarca")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The element name "IdModelo" comes from the property name, so this is the member that
        ''' carries the model selection for the transmissions lookup.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdModelo() As Integer
            Get
                Return Me.IdModeloField
            End Get
            Set
                ' Value comparison: for example, a change from 0 to 12 raises "IdModelo" once, and
                ' a second assignment of 12 raises nothing.
                If (Me.IdModeloField.Equals(value) <> true) Then
                    Me.IdModeloField = value
                    Me.RaisePropertyChanged("IdModelo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdTipo() As String
            Get
                Return Me.IdTipoField
            End Get
            Set
                ' The reference test means re-reading IdTipo from another object and assigning it
                ' can raise the event even when the text matches.
                If (Object.ReferenceEquals(Me.IdTipoField, value) <> true) Then
                    Me.IdTipoField = value
                    Me.RaisePropertyChanged("IdTipo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdTipoVehiculo() As Integer
            Get
                Return Me.IdTipoVehiculoField
            End Get
            Set
                ' Only a different Integer stores the value and notifies listeners.
                If (Me.IdTipoVehiculoField.Equals(value) <> true) Then
                    Me.IdTipoVehiculoField = value
                    Me.RaisePropertyChanged("IdTipoVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdVersion() As String
            Get
                Return Me.IdVersionField
            End Get
            Set
                ' The same reference-equality rule holds as in the other String setters in this
                ' class.
                If (Object.ReferenceEquals(Me.IdVersionField, value) <> true) Then
                    Me.IdVersionField = value
                    Me.RaisePropertyChanged("IdVersion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each class declares its own event and raiser; a handler attached to one request
            ' instance hears nothing from another.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' This carries the same members as the transmissions request except IdModelo, so a tonnage
    ''' lookup is keyed by brand, type, vehicle type and version only.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerTonelajesRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ObtenerTonelajesRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdMarcaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdTipoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdTipoVehiculoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdVersionField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdMarca() As Integer
            Get
                Return Me.IdMarcaField
            End Get
            Set
                ' The value comparison keeps repeated assignments of the same brand from raising
                ' duplicate notifications.
                If (Me.IdMarcaField.Equals(value) <> true) Then
                    Me.IdMarcaField = value
                    Me.RaisePropertyChanged("IdMarca")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdTipo() As String
            Get
                Return Me.IdTipoField
            End Get
            Set
                ' A String member left as Nothing is still emitted, as a nil element, because
                ' EmitDefaultValue stays at its default.
                If (Object.ReferenceEquals(Me.IdTipoField, value) <> true) Then
                    Me.IdTipoField = value
                    Me.RaisePropertyChanged("IdTipo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdTipoVehiculo() As Integer
            Get
                Return Me.IdTipoVehiculoField
            End Get
            Set
                ' The event fires only on a change; for example, 1 to 2 notifies and 2 to 2 does
                ' not.
                If (Me.IdTipoVehiculoField.Equals(value) <> true) Then
                    Me.IdTipoVehiculoField = value
                    Me.RaisePropertyChanged("IdTipoVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdVersion() As String
            Get
                Return Me.IdVersionField
            End Get
            Set
                ' Reference equality applies, so Nothing to "" counts as a change and raises
                ' "IdVersion".
                If (Object.ReferenceEquals(Me.IdVersionField, value) <> true) Then
                    Me.IdVersionField = value
                    Me.RaisePropertyChanged("IdVersion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Every member here is a String, so an unset member is sent as nil rather than 0. The "ID"
    ''' prefix is uppercase, and because XML names are case-sensitive, these elements differ from
    ''' the "Id"-prefixed ones in the other requests.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerMunicipiosRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ObtenerMunicipiosRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' An optional String field deserializes to Nothing when the stream does not carry it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDEstadoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDMunicipioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDEstado() As String
            Get
                Return Me.IDEstadoField
            End Get
            Set
                ' The setter compares references, so assigning a state code rebuilt from another
                ' string raises the event even if the characters match.
                If (Object.ReferenceEquals(Me.IDEstadoField, value) <> true) Then
                    Me.IDEstadoField = value
                    Me.RaisePropertyChanged("IDEstado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDMunicipio() As String
            Get
                Return Me.IDMunicipioField
            End Get
            Set
                ' The rule here matches IDEstado: different instances notify, and the same
                ' instance or Nothing over Nothing does not.
                If (Object.ReferenceEquals(Me.IDMunicipioField, value) <> true) Then
                    Me.IDMunicipioField = value
                    Me.RaisePropertyChanged("IDMunicipio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Nombre() As String
            Get
                Return Me.NombreField
            End Get
            Set
                ' The reference test applies, as in the other String setters, and the event name
                ' is "Nombre".
                If (Object.ReferenceEquals(Me.NombreField, value) <> true) Then
                    Me.NombreField = value
                    Me.RaisePropertyChanged("Nombre")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers run synchronously on the thread that set the property, before the setter
            ' returns.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Only two members travel in this message, an Integer vehicle type and a lowercase "usuario"
    ''' string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerLugarCirculacionRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ObtenerLugarCirculacionRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdTipoVehiculoField As Integer
        
        ''' <summary>
        ''' The lowercase backing field pairs with the lowercase property; both names must stay as
        ''' they are, because the property name becomes the XML element name.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private usuarioField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdTipoVehiculo() As Integer
            Get
                Return Me.IdTipoVehiculoField
            End Get
            Set
                ' An Integer compared by value; the default 0 goes on the wire if the caller never
                ' sets it.
                If (Me.IdTipoVehiculoField.Equals(value) <> true) Then
                    Me.IdTipoVehiculoField = value
                    Me.RaisePropertyChanged("IdTipoVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                ' Reference comparison: assigning a separately built user string with the same
                ' text still raises "usuario".
                If (Object.ReferenceEquals(Me.usuarioField, value) <> true) Then
                    Me.usuarioField = value
                    ' The raised name is lowercase to match the property, and listeners filtering
                    ' by "Usuario" would not match it.
                    Me.RaisePropertyChanged("usuario")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' All three members are Integers, so each is always serialized, as 0 when unset. The names
    ''' TipoVehiculo and IDCobertura differ from IdTipoVehiculo in the other requests and map to
    ''' different XML elements.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerDeduciblesRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ObtenerDeduciblesRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDCoberturaField As Integer
        
        ''' <summary>
        ''' The field is named without an "Id" prefix, and the property above it follows the same
        ''' name, which sets the element name the service receives.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoVehiculoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TonelajeVehiculoField As Integer
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDCobertura() As Integer
            Get
                Return Me.IDCoberturaField
            End Get
            Set
                ' Value comparison: changing the coverage from 3 to 4 raises "IDCobertura" once,
                ' while assigning 4 again raises nothing.
                If (Me.IDCoberturaField.Equals(value) <> true) Then
                    Me.IDCoberturaField = value
                    Me.RaisePropertyChanged("IDCobertura")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TipoVehiculo() As Integer
            Get
                Return Me.TipoVehiculoField
            End Get
            Set
                ' The raised name "TipoVehiculo" must stay in step with the property name for
                ' bindings to update.
                If (Me.TipoVehiculoField.Equals(value) <> true) Then
                    Me.TipoVehiculoField = value
                    Me.RaisePropertyChanged("TipoVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TonelajeVehiculo() As Integer
            Get
                Return Me.TonelajeVehiculoField
            End Get
            Set
                ' Tonnage is an Integer here, so fractional values cannot be carried; a repeated
                ' value raises no event.
                If (Me.TonelajeVehiculoField.Equals(value) <> true) Then
                    Me.TonelajeVehiculoField = value
                    Me.RaisePropertyChanged("TonelajeVehiculo")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The same per-instance event pattern as the other five classes, with no shared
            ' handler list between them.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
