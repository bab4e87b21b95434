' Defines three data contracts that travel as XML through the WCF DataContractSerializer:
' Credenciales holds IdApp, PassApp, Usuario and Password, and ListProductos holds an array of
' Producto together with text messages. All three classes follow one pattern. Each property wraps
' a private field and raises PropertyChanged only when its setter sees a different value. Any
' incoming element the contract does not declare is kept in ExtensionData, so it is written back
' out when the object is serialized again. Element order on the wire follows the DataMember Order
' values, with members that have no Order coming first in alphabetical order.
Option Strict On
Option Explicit On


Namespace LatCotizaTax
    
    ''' <summary>
    ''' The contract name and namespace must match the other side exactly, or the serializer will
    ''' not recognise the element. Credenciales and Producto use the Catalogo namespace, while
    ''' ListProductos uses the Listas one. Serializable separately allows binary formatter
    ''' serialization of the private fields.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Credenciales", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo")>  _
    Public Class Credenciales
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from binary serialization because it only serves the data-contract round trip,
        ''' where the serializer fills it with elements the contract does not declare.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept a stream without this field, leaving 0
        ''' here and Nothing in the string fields below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdAppField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PassAppField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UsuarioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PasswordField As String
        
        ''' <summary>
        ''' Hidden from property grids. The serializer sets and reads this value, and callers should
        ''' carry it along untouched so that unknown members are written back out.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdApp() As Long
            Get
                Return Me.IdAppField
            End Get
            Set
                ' A Long is compared by value, so assigning the number already held raises no
                ' event.
                If (Me.IdAppField.Equals(value) <> true) Then
                    Me.IdAppField = value
                    Me.RaisePropertyChanged("IdApp")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PassApp() As String
            Get
                Return Me.PassAppField
            End Get
            Set
                ' Strings are compared by reference, not by content. An equal string held in a
                ' different instance counts as a change and raises PropertyChanged, while
                ' assigning Nothing over Nothing does not.
                If (Object.ReferenceEquals(Me.PassAppField, value) <> true) Then
                    Me.PassAppField = value
                    Me.RaisePropertyChanged("PassApp")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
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
        ''' The members without an Order are written first in alphabetical order (IdApp, PassApp,
        ''' Usuario), so Order 3 puts Password last. The serializer reads elements in this sequence,
        ''' and one that arrives out of sequence is not bound to its property.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property Password() As String
            Get
                Return Me.PasswordField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
                    Me.PasswordField = value
                    Me.RaisePropertyChanged("Password")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Shared by every setter of the class. Listeners get the property name as text, not the
        ''' new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raising the event with no handlers attached does nothing, so the setters call this
        ''' without checking for subscribers.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Answer wrapper from the Listas namespace. The serializer does not run constructors, so
    ''' Productos or Mensajes stays Nothing when its element is absent from the message.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ListProductos", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Listas")>  _
    Public Class ListProductos
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Declared by its full name, so the element type is the Producto class further down in
        ''' this namespace.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ProductosField() As garnerex.EL.LatCotizaTax.Producto
        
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
        Public Property Productos() As garnerex.EL.LatCotizaTax.Producto()
            Get
                Return Me.ProductosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ProductosField, value) <> true) Then
                    Me.ProductosField = value
                    Me.RaisePropertyChanged("Productos")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places Mensajes after Productos, which has no Order and is therefore written
        ''' first.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property Mensajes() As String()
            Get
                Return Me.MensajesField
            End Get
            Set
                ' Arrays are also compared by reference. Assigning a new array with the same items
                ' raises the event, while changing items inside the current array raises none.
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
    ''' One catalogue entry. On the wire its members run Clave and Descripcion first (no Order, so
    ''' alphabetical), then ClaveTarifa, ClavePerfil and TipoUsuario by Order 2, 3 and 4.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Producto", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo")>  _
    Public Class Producto
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveTarifaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClavePerfilField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoUsuarioField As String
        
        ''' <summary>
        ''' Same extension-data holder as in the other two contracts; replacing it discards any
        ''' unknown elements that were received.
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
        
        ''' <summary>
        ''' Order 2 with no member at Order 1 is still valid, because only the relative order
        ''' counts: ClaveTarifa follows both unordered members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property ClaveTarifa() As String
            Get
                Return Me.ClaveTarifaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveTarifaField, value) <> true) Then
                    Me.ClaveTarifaField = value
                    Me.RaisePropertyChanged("ClaveTarifa")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property ClavePerfil() As String
            Get
                Return Me.ClavePerfilField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClavePerfilField, value) <> true) Then
                    Me.ClavePerfilField = value
                    Me.RaisePropertyChanged("ClavePerfil")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The highest Order in the class, so TipoUsuario is always the last element written for a
        ''' Producto.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property TipoUsuario() As String
            Get
                Return Me.TipoUsuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TipoUsuarioField, value) <> true) Then
                    Me.TipoUsuarioField = value
                    Me.RaisePropertyChanged("TipoUsuario")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Passes the property name as a literal string. Renaming a property therefore requires
        ''' updating the string in its setter, or listeners that match on the name will stop firing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
