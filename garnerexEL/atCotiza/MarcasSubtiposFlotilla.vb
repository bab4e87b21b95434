' Defines four serializable data classes whose XML element names and namespace are fixed by their
' DataContract attributes, so instances read and write XML under exactly those names. MarcaEn and
' SubtipoEn carry the same user, password, branch, policy, product and classification values, and
' SubtipoEn adds one more key; Marca holds a key and a description, and Subtipo holds two keys and
' a description. Every class follows one pattern: a private backing field per member, a setter
' that stores the value and raises PropertyChanged only when it differs, and an ExtensionData slot
' for unrecognised XML. The classes share no state and need no particular order of calls.
Option Strict On
Option Explicit On

Imports System

Namespace atCotiza
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MarcaEn", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/")>  _
    Partial Public Class MarcaEn
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds XML elements that the serializer could not map to any member during
        ''' deserialization, so they are written back out if the object is serialized again.
        ''' NonSerialized keeps the field out of the field-based formatting that
        ''' SerializableAttribute enables, so unknown elements travel only through the data contract
        ''' path.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Starts as Nothing. The member is required and still emits default values, so a Nothing
        ''' value is serialized as a nil element rather than being left out.
        ''' </summary>
        Private Cve_clasifField As System.Nullable(Of Long)
        
        Private PasswordField As String
        
        Private PolizaField As System.Nullable(Of Long)
        
        Private ProductoField As System.Nullable(Of Long)
        
        Private SucursalField As String
        
        Private UsuarioField As String
        
        ''' <summary>
        ''' Browsable(false) hides this slot from property grids and designers. Its setter raises no
        ''' PropertyChanged event, unlike the data members below.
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
        ''' IsRequired makes deserialization throw a SerializationException when the Cve_clasif
        ''' element is missing from the incoming XML. No Order is set, so members are written in
        ''' ordinal alphabetical order: Cve_clasif, Password, Poliza, Producto, Sucursal, Usuario.
        ''' Renaming a property therefore changes both its element name and its position.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Cve_clasif() As System.Nullable(Of Long)
            Get
                Return Me.Cve_clasifField
            End Get
            Set
                ' Nullable Equals compares by value. With the field at 5, setting 5 again does
                ' nothing, and setting 7 stores it and raises one event. Setting Nothing when the
                ' field is already Nothing also does nothing, because two empty nullables are
                ' equal.
                If (Me.Cve_clasifField.Equals(value) <> true) Then
                    Me.Cve_clasifField = value
                    Me.RaisePropertyChanged("Cve_clasif")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Password() As String
            Get
                Return Me.PasswordField
            End Get
            Set
                ' Strings are compared by reference, not by text. Assigning a different String
                ' instance with the same characters, such as one built at runtime by
                ' concatenation, still stores it and raises PropertyChanged. Assigning the
                ' identical instance, or Nothing over Nothing, does not.
                If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
                    Me.PasswordField = value
                    Me.RaisePropertyChanged("Password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Poliza() As System.Nullable(Of Long)
            Get
                Return Me.PolizaField
            End Get
            Set
                ' Same value comparison as Cve_clasif, so repeated assignments of an unchanged
                ' policy number cause no notifications.
                If (Me.PolizaField.Equals(value) <> true) Then
                    Me.PolizaField = value
                    Me.RaisePropertyChanged("Poliza")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Producto() As System.Nullable(Of Long)
            Get
                Return Me.ProductoField
            End Get
            Set
                If (Me.ProductoField.Equals(value) <> true) Then
                    Me.ProductoField = value
                    ' The name passed to RaisePropertyChanged must match the property name
                    ' exactly, because listeners such as data bindings match on that string.
                    Me.RaisePropertyChanged("Producto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Sucursal() As String
            Get
                Return Me.SucursalField
            End Get
            Set
                ' Reference test as in Password. Equal text held in a separate instance still
                ' counts as a change here.
                If (Object.ReferenceEquals(Me.SucursalField, value) <> true) Then
                    Me.SucursalField = value
                    Me.RaisePropertyChanged("Sucursal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> true) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners receive one notification for each effective change made through any data
        ''' member setter.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class or another part of this partial class can signal changes
        ''' itself. RaiseEvent does nothing when no handler is attached, so the setters work without
        ''' subscribers.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Marca", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/")>  _
    Partial Public Class Marca
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Plays the same round-tripping role as in MarcaEn and is likewise kept out of field-based
        ''' formatting.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private cve_marcaField As System.Nullable(Of Long)
        
        Private des_marcaField As String
        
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
        ''' Required when reading XML. Ordinal sorting writes cve_marca before des_marca, and the
        ''' lowercase names here must match the element names in the XML exactly.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property cve_marca() As System.Nullable(Of Long)
            Get
                Return Me.cve_marcaField
            End Get
            Set
                ' Value comparison of the nullable key: reassigning the same number leaves
                ' listeners unnotified, and clearing it to Nothing from a number raises one event.
                If (Me.cve_marcaField.Equals(value) <> true) Then
                    Me.cve_marcaField = value
                    Me.RaisePropertyChanged("cve_marca")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property des_marca() As String
            Get
                Return Me.des_marcaField
            End Get
            Set
                ' Reference comparison again, so a description that arrives as a new string with
                ' unchanged text still raises des_marca.
                If (Object.ReferenceEquals(Me.des_marcaField, value) <> true) Then
                    Me.des_marcaField = value
                    Me.RaisePropertyChanged("des_marca")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same no-handler behaviour as in MarcaEn. Each class has its own event, so subscribing to
        ''' one instance never reports changes on another.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SubtipoEn", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/")>  _
    Partial Public Class SubtipoEn
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' This is the one key SubtipoEn carries beyond the fields MarcaEn has. Its name sorts
        ''' first, so Cve_armadora is the first element written.
        ''' </summary>
        Private Cve_armadoraField As System.Nullable(Of Long)
        
        Private Cve_clasifField As System.Nullable(Of Long)
        
        Private PasswordField As String
        
        Private PolizaField As System.Nullable(Of Long)
        
        Private ProductoField As System.Nullable(Of Long)
        
        Private SucursalField As String
        
        Private UsuarioField As String
        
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
        ''' Required like the other members, so incoming XML for SubtipoEn without this element
        ''' fails to deserialize even if the remaining six elements are present.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Cve_armadora() As System.Nullable(Of Long)
            Get
                Return Me.Cve_armadoraField
            End Get
            Set
                ' Value comparison: going from Nothing to 3 raises one event, and then going from
                ' 3 to 3 raises none.
                If (Me.Cve_armadoraField.Equals(value) <> true) Then
                    Me.Cve_armadoraField = value
                    Me.RaisePropertyChanged("Cve_armadora")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Cve_clasif() As System.Nullable(Of Long)
            Get
                Return Me.Cve_clasifField
            End Get
            Set
                If (Me.Cve_clasifField.Equals(value) <> true) Then
                    Me.Cve_clasifField = value
                    Me.RaisePropertyChanged("Cve_clasif")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Password() As String
            Get
                Return Me.PasswordField
            End Get
            Set
                ' Reference comparison, as in MarcaEn, so credentials copied from one instance to
                ' another by assigning the same string reference raise no event.
                If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
                    Me.PasswordField = value
                    Me.RaisePropertyChanged("Password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Poliza() As System.Nullable(Of Long)
            Get
                Return Me.PolizaField
            End Get
            Set
                ' With all seven members required and non-optional, any of them left as Nothing is
                ' still emitted as a nil element rather than dropped.
                If (Me.PolizaField.Equals(value) <> true) Then
                    Me.PolizaField = value
                    Me.RaisePropertyChanged("Poliza")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Producto() As System.Nullable(Of Long)
            Get
                Return Me.ProductoField
            End Get
            Set
                If (Me.ProductoField.Equals(value) <> true) Then
                    Me.ProductoField = value
                    Me.RaisePropertyChanged("Producto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Sucursal() As String
            Get
                Return Me.SucursalField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SucursalField, value) <> true) Then
                    Me.SucursalField = value
                    Me.RaisePropertyChanged("Sucursal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set
                ' Ordinal order puts Usuario last of the seven members, after Sucursal, in the
                ' written XML.
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> true) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pattern as the other classes. Because the helper is protected, subclasses can raise
        ''' notifications for properties they add.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Subtipo", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/")>  _
    Partial Public Class Subtipo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Collects unrecognised elements from incoming Subtipo XML so they survive a later
        ''' serialization of the same object.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private cve_categoriaField As System.Nullable(Of Long)
        
        Private cve_subtipoField As System.Nullable(Of Long)
        
        Private descripcionField As String
        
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
        ''' Ordinal sorting writes cve_categoria, cve_subtipo, descripcion in that order. All three
        ''' are required when reading XML, so a record missing any of them throws instead of loading
        ''' with a Nothing member.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property cve_categoria() As System.Nullable(Of Long)
            Get
                Return Me.cve_categoriaField
            End Get
            Set
                ' Value equality on the nullable: setting 10 over 10 is ignored, while 10 over
                ' Nothing stores it and raises cve_categoria.
                If (Me.cve_categoriaField.Equals(value) <> true) Then
                    Me.cve_categoriaField = value
                    Me.RaisePropertyChanged("cve_categoria")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property cve_subtipo() As System.Nullable(Of Long)
            Get
                Return Me.cve_subtipoField
            End Get
            Set
                ' Compared independently of cve_categoria, so changing both keys raises two
                ' separate events, one per property name.
                If (Me.cve_subtipoField.Equals(value) <> true) Then
                    Me.cve_subtipoField = value
                    Me.RaisePropertyChanged("cve_subtipo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                ' Reference check: a descripcion equal in text but held in a different string
                ' instance still replaces the field and notifies listeners.
                If (Object.ReferenceEquals(Me.descripcionField, value) <> true) Then
                    Me.descripcionField = value
                    Me.RaisePropertyChanged("descripcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' As in the other classes, no handler means no effect. The event carries only the property
        ''' name, so listeners must read the new value back through the getter.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
