' Data contracts for a service client: list wrapper classes each carry one or more element arrays
' plus a Mensajes string array, and item classes each carry a Clave string and one text field.
' DataContractSerializer fills each object through its DataMember property setters in the sequence
' set by the Order values. It keeps any XML it cannot map in ExtensionData, so that XML is written
' back when the object is serialized again. Every data member setter compares by reference and
' raises PropertyChanged only when a different instance arrives. Each class has its own event and
' raise helper, and no state is shared between instances.
Imports System.Runtime.Serialization

Namespace LatCotizaTax
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
    System.Runtime.Serialization.DataContractAttribute(Name:="ListModelosYservicios", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Listas"), _
    System.SerializableAttribute()> _
    Partial Public Class ListModelosYservicios
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds elements the serializer read but could not map to a member. NonSerialized keeps
        ''' this field out of the formatter-based serialization that SerializableAttribute enables,
        ''' so only the data contract path round-trips it.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField lets formatter-based deserialization accept a stream that lacks this
        ''' field, leaving it Nothing instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ServiciosField() As Servicio

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ModelosField() As String

        ''' <summary>
        ''' Mensajes appears in each list wrapper as a plain string array with the same
        ''' reference-checked setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private MensajesField() As String

        ''' <summary>
        ''' Browsable(False) hides this property from property grids and designers. The serializer
        ''' reaches it through IExtensibleDataObject, not through binding.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)> _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                ' Unlike the data members, this setter raises no PropertyChanged, so replacing
                ' extension data is invisible to listeners.
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' With no Order, Servicios is written first, ahead of Modelos (Order 1) and Mensajes
        ''' (Order 2). An element arriving out of this sequence is not bound to its member.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Servicios() As Servicio()
            Get
                ' Returns the stored array itself, so a caller that writes into its elements
                ' changes this object without any notification.
                Return Me.ServiciosField
            End Get
            Set(ByVal value As Servicio())
                ' Assigning the same array instance again does nothing, while a new array with
                ' identical contents still counts as a change. Assigning Nothing when the field is
                ' already Nothing is skipped, because ReferenceEquals(Nothing, Nothing) is True.
                If (Object.ReferenceEquals(Me.ServiciosField, value) <> true) Then
                    Me.ServiciosField = value
                    ' Raised after the field is stored, so a handler that reads Servicios sees the
                    ' new array.
                    Me.RaisePropertyChanged("Servicios")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 1 places Modelos after every member without an Order and before Mensajes at Order
        ''' 2.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)> _
        Public Property Modelos() As String()
            Get
                Return Me.ModelosField
            End Get
            Set(ByVal value As String())
                If (Object.ReferenceEquals(Me.ModelosField, value) <> true) Then
                    Me.ModelosField = value
                    Me.RaisePropertyChanged("Modelos")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 2 makes Mensajes the last element of this contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)> _
        Public Property Mensajes() As String()
            Get
                Return Me.MensajesField
            End Get
            Set(ByVal value As String())
                If (Object.ReferenceEquals(Me.MensajesField, value) <> true) Then
                    Me.MensajesField = value
                    Me.RaisePropertyChanged("Mensajes")
                End If
            End Set
        End Property

        ''' <summary>
        ''' VB backs this event with a hidden PropertyChangedEvent field, which RaisePropertyChanged
        ''' reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so other partial parts or subclasses can raise notifications for members they
        ''' add. The argument must match the public property name exactly, for example "Servicios",
        ''' or bindings will not pick it up.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local before the Nothing check means a subscriber removed
            ' on another thread between the check and the call cannot leave a null delegate to
            ' invoke.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the field is Nothing and the call is skipped. A freshly
            ' deserialized object has no subscribers, so setter calls made while deserializing
            ' raise nothing.
            If (Not (handler) Is Nothing) Then
                ' The sender is Me and each call gets a new args object. A multicast delegate runs
                ' subscribers in subscription order, and an exception in one stops the rest.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
    System.Runtime.Serialization.DataContractAttribute(Name:="Servicio", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo"), _
    System.SerializableAttribute()> _
    Partial Public Class Servicio
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Separate from the list wrapper's ExtensionData: unknown elements inside each Servicio
        ''' element stay on that item.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' Clave is a string, so it is also compared by reference in its setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ClaveField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private DescripcionField As String

        <Global.System.ComponentModel.BrowsableAttribute(false)> _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Clave and Descripcion both lack Order, so they fall back to alphabetical order on the
        ''' wire: Clave, then Descripcion.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set(ByVal value As String)
                ' Strings are compared as instances here. If Clave holds one "A" instance and a
                ' different "A" instance is assigned, PropertyChanged fires even though the text
                ' is unchanged.
                If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Descripcion follows Clave in the XML; renaming either property without keeping the data
        ''' member name changes the expected element names.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Each class declares its own event. Subscribing to a list wrapper does not report changes
        ''' made inside its item objects.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same local-copy pattern as the list wrappers; this item's event is independent of
            ' theirs.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
    System.Runtime.Serialization.DataContractAttribute(Name:="ListAgentes", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Listas"), _
    System.SerializableAttribute()> _
    Partial Public Class ListAgentes
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds unmapped elements found at the ListAgentes level only; unknown content inside each
        ''' Agente stays on that Agente.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' Each element is an Agente with its own change notification.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private AgentesField() As Agente

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private MensajesField() As String

        <Global.System.ComponentModel.BrowsableAttribute(false)> _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Neither Agentes nor Mensajes has an Order, so both sort alphabetically: Agentes, then
        ''' Mensajes.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Agentes() As Agente()
            Get
                Return Me.AgentesField
            End Get
            Set(ByVal value As Agente())
                ' Only replacing the whole array is reported. Adding an agent means assigning a
                ' new array here, while writing into an existing slot raises nothing.
                If (Object.ReferenceEquals(Me.AgentesField, value) <> true) Then
                    Me.AgentesField = value
                    Me.RaisePropertyChanged("Agentes")
                End If
            End Set
        End Property

        ''' <summary>
        ''' With no Order, Mensajes sits after Agentes only because of alphabetical sorting. A
        ''' member added later with a name sorting before "Mensajes" would land between them.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Mensajes() As String()
            Get
                Return Me.MensajesField
            End Get
            Set(ByVal value As String())
                If (Object.ReferenceEquals(Me.MensajesField, value) <> true) Then
                    Me.MensajesField = value
                    Me.RaisePropertyChanged("Mensajes")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Reads the hidden backing field of the event declared just above.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
    System.Runtime.Serialization.DataContractAttribute(Name:="Agente", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo"), _
    System.SerializableAttribute()> _
    Partial Public Class Agente
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Kept per Agente, so an unknown element inside one Agente round-trips with that item.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ClaveField As String

        ''' <summary>
        ''' NombreAgente is serialized after Clave, since neither has an Order and C sorts before N.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private NombreAgenteField As String

        <Global.System.ComponentModel.BrowsableAttribute(false)> _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set(ByVal value As String)
                ' Same reference test as the other setters, so re-assigning an equal but distinct
                ' string still notifies.
                If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The bound name for change events is "NombreAgente", which must match the string passed
        ''' to RaisePropertyChanged below.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property NombreAgente() As String
            Get
                Return Me.NombreAgenteField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.NombreAgenteField, value) <> true) Then
                    Me.NombreAgenteField = value
                    ' A handler sees NombreAgenteField already updated, because the raise follows
                    ' the assignment.
                    Me.RaisePropertyChanged("NombreAgente")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' No subscriber means no call; the event args object is built only when someone
            ' listens.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
    System.Runtime.Serialization.DataContractAttribute(Name:="ListSubMarcas", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Listas"), _
    System.SerializableAttribute()> _
    Partial Public Class ListSubMarcas
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Unmapped elements at the ListSubMarcas level land here.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' Array of SubMarca items, each with its own ExtensionData and event.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private SubMarcasField() As SubMarca

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private MensajesField() As String

        <Global.System.ComponentModel.BrowsableAttribute(false)> _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' No Order, so SubMarcas is written before Mensajes at Order 1.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property SubMarcas() As SubMarca()
            Get
                Return Me.SubMarcasField
            End Get
            Set(ByVal value As SubMarca())
                ' Setting SubMarcas to Nothing when it holds an array is a different reference, so
                ' it raises PropertyChanged.
                If (Object.ReferenceEquals(Me.SubMarcasField, value) <> true) Then
                    Me.SubMarcasField = value
                    Me.RaisePropertyChanged("SubMarcas")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 1 yields the same sequence as alphabetical sorting would (SubMarcas then
        ''' Mensajes), but it keeps Mensajes last even if the element member is renamed.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)> _
        Public Property Mensajes() As String()
            Get
                Return Me.MensajesField
            End Get
            Set(ByVal value As String())
                If (Object.ReferenceEquals(Me.MensajesField, value) <> true) Then
                    Me.MensajesField = value
                    Me.RaisePropertyChanged("Mensajes")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same snapshot-then-invoke pattern as the other classes.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
    System.Runtime.Serialization.DataContractAttribute(Name:="SubMarca", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo"), _
    System.SerializableAttribute()> _
    Partial Public Class SubMarca
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Unknown content inside each SubMarca element is kept here, not on the containing list.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' The same two-string layout as Servicio, but a distinct contract name, so the two are not
        ''' interchangeable on the wire.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ClaveField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private DescripcionField As String

        <Global.System.ComponentModel.BrowsableAttribute(false)> _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Clave precedes Descripcion alphabetically, as in Servicio.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set(ByVal value As String)
                ' An identical instance is ignored; any other instance, including Nothing, is
                ' stored and announced.
                If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set(ByVal value As String)
                ' Same reference rule as Clave, so the event fires on any new string instance.
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A handler that throws here propagates out of the Descripcion or Clave setter after
            ' the field is already stored.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
    System.Runtime.Serialization.DataContractAttribute(Name:="CatalogosVehiculo", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Listas"), _
    System.SerializableAttribute()> _
    Partial Public Class CatalogosVehiculo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Unmapped elements at the CatalogosVehiculo level are kept here.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' The three arrays and Mensajes are independent; nothing in this class ties their lengths
        ''' or contents together.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private VehiculosField() As Vehiculo

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private TiposVehiculoField() As TipoVehiculo

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private OcupantesField() As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private MensajesField() As String

        <Global.System.ComponentModel.BrowsableAttribute(false)> _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Wire order is Vehiculos, TiposVehiculo (1), Ocupantes (2), Mensajes (3). Without these
        ''' Order values, alphabetical sorting would give Mensajes, Ocupantes, TiposVehiculo,
        ''' Vehiculos, so removing them changes the XML this class expects.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Vehiculos() As Vehiculo()
            Get
                Return Me.VehiculosField
            End Get
            Set(ByVal value As Vehiculo())
                ' Replacing the Vehiculos array notifies; changing a Vehiculo inside it does not
                ' notify through this object.
                If (Object.ReferenceEquals(Me.VehiculosField, value) <> true) Then
                    Me.VehiculosField = value
                    Me.RaisePropertyChanged("Vehiculos")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 1 puts TiposVehiculo directly after Vehiculos.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)> _
        Public Property TiposVehiculo() As TipoVehiculo()
            Get
                Return Me.TiposVehiculoField
            End Get
            Set(ByVal value As TipoVehiculo())
                If (Object.ReferenceEquals(Me.TiposVehiculoField, value) <> true) Then
                    Me.TiposVehiculoField = value
                    Me.RaisePropertyChanged("TiposVehiculo")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Ocupantes is a plain string array at Order 2, between TiposVehiculo and Mensajes.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)> _
        Public Property Ocupantes() As String()
            Get
                Return Me.OcupantesField
            End Get
            Set(ByVal value As String())
                If (Object.ReferenceEquals(Me.OcupantesField, value) <> true) Then
                    Me.OcupantesField = value
                    Me.RaisePropertyChanged("Ocupantes")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 3 keeps Mensajes last, as in the other list wrappers.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)> _
        Public Property Mensajes() As String()
            Get
                Return Me.MensajesField
            End Get
            Set(ByVal value As String())
                ' An incoming Mensajes array replaces the old one wholesale; the arrays are not
                ' merged.
                If (Object.ReferenceEquals(Me.MensajesField, value) <> true) Then
                    Me.MensajesField = value
                    Me.RaisePropertyChanged("Mensajes")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Snapshot of the subscribers taken once, so all four setters share the same raise
            ' behaviour.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
