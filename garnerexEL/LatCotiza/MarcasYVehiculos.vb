' Defines the data-contract classes that carry catalog results from a WCF service: a discount list
' with its model strings, and lists of brands, sub-brands and vehicle descriptions. Each list
' class holds an array of item objects and a string array of messages, and the discount list also
' holds a string array of models. Each item class holds only a key (Clave) and a description
' (Descripcion). The serializer builds a list object and fills its array property with item
' objects, and the types are linked only by those array element types. All eight classes share one
' pattern: a backing field per member, a setter that raises PropertyChanged only when a different
' reference is stored, and an ExtensionData slot for unrecognised elements.
Namespace LatCotiza
    
    ''' <summary>
    ''' The serializer matches XML by the contract Name and Namespace given here, not by the VB
    ''' class name. Renaming the class leaves the wire format unchanged, but changing either
    ''' attribute value stops it matching the service's messages. DebuggerStepThrough makes the
    ''' debugger step over these accessors. Serializable also allows the runtime's binary
    ''' serialization, which works on the fields rather than the properties.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ListDescuentosModelos", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos"),  _
     System.SerializableAttribute()>  _
    Public Class ListDescuentosModelos
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this out of binary serialization. The data-contract serializer
        ''' reaches it only through ExtensionData, storing there any incoming elements that match no
        ''' DataMember so they are written back out when the object is serialized again.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization succeed when a stream lacks this field,
        ''' leaving it Nothing instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ModelosField() As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescuentosField() As Descuento
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MensajesField() As String
        
        ''' <summary>
        ''' This is not a DataMember; the serializer reads and writes it through
        ''' IExtensibleDataObject. Browsable(false) hides it from design-time property grids, and
        ''' unlike the other setters it raises no PropertyChanged.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Name given, the element name is the property name, Modelos. With no Order it is
        ''' written before the ordered members, Descuentos (Order 1) and then Mensajes (Order 2).
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Modelos() As String()
            Get
                Return Me.ModelosField
            End Get
            Set
                ' The test compares references, not contents. Assigning a new array with the same
                ' strings still raises PropertyChanged, while changing elements of the stored
                ' array in place raises nothing. Setting Nothing when the field already holds
                ' Nothing is skipped, because ReferenceEquals(Nothing, Nothing) is True. Listeners
                ' therefore see element edits only when a new array is assigned.
                If (Object.ReferenceEquals(Me.ModelosField, value) <> true) Then
                    Me.ModelosField = value
                    Me.RaisePropertyChanged("Modelos")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=1 fixes this element between Modelos and Mensajes. Changing the Order values
        ''' changes the element sequence the serializer writes and expects from the service.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property Descuentos() As Descuento()
            Get
                Return Me.DescuentosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescuentosField, value) <> true) Then
                    Me.DescuentosField = value
                    Me.RaisePropertyChanged("Descuentos")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This one is spelled with a capital M, while the three list classes below use lowercase
        ''' mensajes. Since the property name is the element name, the two spellings are different
        ''' elements on the wire and each must stay as it is.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Mensajes() As String()
            Get
                Return Me.MensajesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MensajesField, value) <> true) Then
                    Me.MensajesField = value
                    Me.RaisePropertyChanged("Mensajes")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers receive the exact string passed to RaisePropertyChanged, which matches each
        ''' property name including case.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters can call this without
        ''' checking. Protected lets a derived class raise the notification for members it adds.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Element type of ListDescuentosModelos.Descuentos. Its contract lives in the Catalogos
    ''' namespace, like the other item classes, while three of the list wrappers use Listas.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Descuento", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos"),  _
     System.SerializableAttribute()>  _
    Public Class Descuento
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Clave and Descripcion carry no Order, so the serializer writes them sorted by name:
        ''' Clave first, then Descripcion.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set
                ' For strings, ReferenceEquals treats two equal texts held in separate instances
                ' as different. Storing a freshly built "X" over an existing "X" therefore still
                ' raises PropertyChanged.
                If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The wrapper's contract is in the WCFModelo.Listas namespace, while each element inside
    ''' Marcas uses the Marca contract in Catalogos. Both namespaces have to keep matching what the
    ''' service sends.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ListMarca", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Listas"),  _
     System.SerializableAttribute()>  _
    Public Class ListMarca
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' There is no initializer, so this stays Nothing when the message omits the Marcas
        ''' element. An empty element gives a zero-length array, so readers have to handle both
        ''' cases.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MarcasField() As Marca
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private mensajesField() As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Marcas and mensajes both lack Order, so the serializer orders them by name, and Marcas
        ''' is written before mensajes.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Marcas() As Marca()
            Get
                Return Me.MarcasField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MarcasField, value) <> true) Then
                    Me.MarcasField = value
                    Me.RaisePropertyChanged("Marcas")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The lowercase property name is the element name on the wire. Renaming it to match the
        ''' capitalised Mensajes of ListDescuentosModelos would stop this member from being filled.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property mensajes() As String()
            Get
                Return Me.mensajesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.mensajesField, value) <> true) Then
                    Me.mensajesField = value
                    Me.RaisePropertyChanged("mensajes")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' This has the same Clave/Descripcion shape as Descuento, SubMarca and DescripcionVehiculo.
    ''' Each has its own contract name, though, so the serializer does not accept one in place of
    ''' another.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Marca", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos"),  _
     System.SerializableAttribute()>  _
    Public Class Marca
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any string, including Nothing or an empty one, is stored as given; nothing here checks
        ''' the key's format.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' This has the same wrapper shape as ListMarca, holding SubMarca items plus the lowercase
    ''' mensajes array, and its contract is in the Listas namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ListSubMarca", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Listas"),  _
     System.SerializableAttribute()>  _
    Public Class ListSubMarca
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Like MarcasField, this is Nothing until the serializer or a caller assigns an array.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SubMarcasField() As SubMarca
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private mensajesField() As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter hands out the stored array itself. Writing to its elements changes this
        ''' object's contents without any PropertyChanged notification.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SubMarcas() As SubMarca()
            Get
                Return Me.SubMarcasField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SubMarcasField, value) <> true) Then
                    Me.SubMarcasField = value
                    Me.RaisePropertyChanged("SubMarcas")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The setter passes the lowercase "mensajes" to RaisePropertyChanged, so bindings and
        ''' handlers that filter by name must use that spelling.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property mensajes() As String()
            Get
                Return Me.mensajesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.mensajesField, value) <> true) Then
                    Me.mensajesField = value
                    Me.RaisePropertyChanged("mensajes")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Item type of ListSubMarca.SubMarcas. Its contract is in Catalogos, so a change to the Name
    ''' or Namespace here also changes how every element inside SubMarcas is matched.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SubMarca", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos"),  _
     System.SerializableAttribute()>  _
    Public Class SubMarca
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The wrapper's items are DescripcionVehiculo objects. The element name on the wire comes from
    ''' the property Vehiculos, not from the item type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ListVehiculo", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Listas"),  _
     System.SerializableAttribute()>  _
    Public Class ListVehiculo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' This holds the item objects the serializer builds from the Vehiculos element, and is
        ''' Nothing when that element is absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VehiculosField() As DescripcionVehiculo
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private mensajesField() As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Renaming this property renames the XML element, because the DataMember sets no Name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Vehiculos() As DescripcionVehiculo()
            Get
                Return Me.VehiculosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VehiculosField, value) <> true) Then
                    Me.VehiculosField = value
                    Me.RaisePropertyChanged("Vehiculos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property mensajes() As String()
            Get
                Return Me.mensajesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.mensajesField, value) <> true) Then
                    Me.mensajesField = value
                    Me.RaisePropertyChanged("mensajes")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' This item type holds a vehicle's Clave and Descripcion and has the same member layout as the
    ''' other item classes. Its contract name, DescripcionVehiculo, must match the element type
    ''' inside ListVehiculo.Vehiculos.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DescripcionVehiculo", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos"),  _
     System.SerializableAttribute()>  _
    Public Class DescripcionVehiculo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set
                ' If Clave already holds an instance "K" and that same instance is assigned again,
                ' nothing is raised. A separately built "K" is a different reference and does
                ' raise the event.
                If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                ' Assigning Nothing over an existing description counts as a change and raises
                ' PropertyChanged with "Descripcion". Assigning Nothing again afterwards raises
                ' nothing.
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each of the eight classes declares its own event and its own copy of this method, with
        ''' no shared base beyond Object. Any change to how notifications are raised has to be
        ''' repeated in every class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
