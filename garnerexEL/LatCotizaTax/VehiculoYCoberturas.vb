' Defines the data contracts for a vehicle and coverage catalog: vehicles and vehicle types, and a
' coverage list whose items carry their own insured-sum and deductible options. ListCoberturas is
' the outer holder: an array of Cobertura plus an array of message strings, and each Cobertura
' nests arrays of SumaAsegurada and Deducible. Every class follows one pattern: private backing
' fields, public DataMember properties whose setters store a value and raise PropertyChanged only
' when it differs, and an ExtensionData slot that keeps unrecognised incoming members. The objects
' are plain holders with no required call order and no locking, so sharing one across threads is
' the caller's concern.
Option Strict On
Option Explicit On


Namespace LatCotizaTax
    
    ''' <summary>
    ''' The contract Name and Namespace in this attribute, not the VB class name, are what the
    ''' serializer matches on the wire. Changing either string means payloads from the other side
    ''' are no longer recognised as a Vehiculo. DebuggerStepThrough makes the debugger step over
    ''' these accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Vehiculo", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo"),  _
     System.SerializableAttribute()>  _
    Public Class Vehiculo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this field out of the Serializable (formatter) path. The data
        ''' contract serializer fills it through the ExtensionData property with any elements this
        ''' class does not declare, so they are written back out when the object is serialized
        ''' again.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter-based deserialization accept a payload without this field,
        ''' which leaves it Nothing instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        ''' <summary>
        ''' Browsable(false) hides this member from property grids and designers. Its accessors
        ''' raise no PropertyChanged because it only carries serializer data.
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
        ''' With no Order and no Name, the property name is the element name, so renaming it changes
        ''' the contract. Unordered members are written alphabetically, so Clave comes before
        ''' Descripcion.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set
                ' The comparison is by reference, not by string content. If the field holds a
                ' deserialized "A" and a separately built string "A" is assigned, the references
                ' differ and the event still fires. Assigning Nothing over Nothing fires nothing.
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
        
        ''' <summary>
        ''' Data-bound consumers subscribe here and receive the name of each property that changed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so no null check is needed. The
        ''' method is Protected so a subclass can raise notifications for its own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape as Vehiculo but under a different contract name, so the serializer does not treat
    ''' a TipoVehiculo payload as a Vehiculo, or the reverse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TipoVehiculo", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo"),  _
     System.SerializableAttribute()>  _
    Public Class TipoVehiculo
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
                ' Reference comparison as in Vehiculo: an equal but distinct string instance still
                ' counts as a change.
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
    ''' This holder sits in a different XML namespace from the catalog items it contains. Each
    ''' nested Cobertura is still read using its own contract namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ListCoberturas", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Listas"),  _
     System.SerializableAttribute()>  _
    Public Class ListCoberturas
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nothing when the element is absent, but an empty array when the element is present with
        ''' no items. Readers have to handle both cases.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CoberturasField() As Cobertura
        
        ''' <summary>
        ''' Message strings travel alongside the coverages. Nothing here links a message to a
        ''' particular Cobertura.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MensajesField() As String
        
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
        Public Property Coberturas() As Cobertura()
            Get
                Return Me.CoberturasField
            End Get
            Set
                ' Only replacing the whole array raises the event. Writing Coberturas(0) = x
                ' changes an element in place without going through this setter, so subscribers
                ' are not notified.
                If (Object.ReferenceEquals(Me.CoberturasField, value) <> true) Then
                    Me.CoberturasField = value
                    Me.RaisePropertyChanged("Coberturas")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Cobertura is the only contract in this namespace block that sets explicit Order values.
    ''' Reordering or renumbering those properties changes the element sequence the other side
    ''' expects.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Cobertura", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo"),  _
     System.SerializableAttribute()>  _
    Public Class Cobertura
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A Boolean has no Nothing state, so a missing element leaves False. Absent and explicitly
        ''' False cannot be told apart.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ObligatorioField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        ''' <summary>
        ''' Each coverage carries its own set of SumaAsegurada options. The array reference is
        ''' stored as given, so the caller and this object share the same array.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SumasAseguradasField() As SumaAsegurada
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DeduciblesField() As Deducible
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrderImpresionField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SeleccionadoField As Boolean
        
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
        ''' Obligatorio has no Order, and unordered members are written before ordered ones. The
        ''' full wire sequence is therefore Obligatorio, Clave (1), Descripcion (2), SumasAseguradas
        ''' (3), Deducibles (4), OrderImpresion (5), Seleccionado (6).
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Obligatorio() As Boolean
            Get
                Return Me.ObligatorioField
            End Get
            Set
                ' Value types are compared with Equals, not by reference. Setting True over True
                ' raises nothing, while setting False over True raises one Obligatorio
                ' notification.
                If (Me.ObligatorioField.Equals(value) <> true) Then
                    Me.ObligatorioField = value
                    Me.RaisePropertyChanged("Obligatorio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set
                ' Strings are compared by reference here too, unlike the Equals checks on the
                ' Boolean and Integer members of this class.
                If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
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
        
        ''' <summary>
        ''' Order 3 places this array after Descripcion and before Deducibles. Because the Order is
        ''' explicit, renaming the property would not change its position, only its element name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property SumasAseguradas() As SumaAsegurada()
            Get
                Return Me.SumasAseguradasField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SumasAseguradasField, value) <> true) Then
                    Me.SumasAseguradasField = value
                    Me.RaisePropertyChanged("SumasAseguradas")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' As with SumasAseguradas, changing an element in place raises nothing. Only assigning a
        ''' different array reference notifies subscribers.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property Deducibles() As Deducible()
            Get
                Return Me.DeduciblesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DeduciblesField, value) <> true) Then
                    Me.DeduciblesField = value
                    Me.RaisePropertyChanged("Deducibles")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The property name doubles as the element name, so renaming it breaks the contract unless
        ''' a Name is given in the attribute. A missing element leaves 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property OrderImpresion() As Integer
            Get
                Return Me.OrderImpresionField
            End Get
            Set
                ' Integer Equals compares values: assigning 5 when the field is already 5 raises
                ' nothing, while assigning 6 raises one notification.
                If (Me.OrderImpresionField.Equals(value) <> true) Then
                    Me.OrderImpresionField = value
                    Me.RaisePropertyChanged("OrderImpresion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 6 makes this the last element written for a Cobertura. A missing element leaves
        ''' False, the same result as an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property Seleccionado() As Boolean
            Get
                Return Me.SeleccionadoField
            End Get
            Set
                ' Only a real change of value notifies, so a binding that writes the same state
                ' back does not start a chain of change events.
                If (Me.SeleccionadoField.Equals(value) <> true) Then
                    Me.SeleccionadoField = value
                    Me.RaisePropertyChanged("Seleccionado")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Each entry in Cobertura.SumasAseguradas is deserialized as this contract. Its name and
    ''' namespace must match the incoming elements, or the items are not read as SumaAsegurada.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SumaAsegurada", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo"),  _
     System.SerializableAttribute()>  _
    Public Class SumaAsegurada
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Left Nothing when absent, and the getter returns it unchanged with no default
        ''' substituted.
        ''' </summary>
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
                ' Reference comparison: a new but equal string still raises the Clave
                ' notification.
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
    ''' Each entry in Cobertura.Deducibles uses this contract. It has the same two-string layout as
    ''' SumaAsegurada but a different contract name, so the two types are not interchangeable on the
    ''' wire.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Deducible", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo"),  _
     System.SerializableAttribute()>  _
    Public Class Deducible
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
                ' Same reference-based check as the other Clave setters: only a different string
                ' instance, or a switch to or from Nothing, raises the event.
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
                ' A new string with identical text still counts as a change here.
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent with no attached handlers is a no-op, so setting properties during
        ''' deserialization or before binding has no side effects.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
