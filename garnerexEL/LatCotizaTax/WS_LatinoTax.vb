' Declares the data-contract classes that carry values between this program and a remote service.
' DataContractSerializer reads and writes them as XML under the contract names and namespaces set
' in each class's attributes. Each class holds private fields behind public properties. Each
' setter stores a value only when it differs from the current one, then calls RaisePropertyChanged
' so bound listeners hear of the change. DomicilioFull extends Domicilio and reuses its event,
' while the other classes each keep their own ExtensionData, event and raiser; ListDomicilio,
' RespuestaObtenerCliente and RespuestaCliente pair their payload with a string array named
' mensajes or Mensajes.
Namespace LatCotizaTax
<Serializable(), _
System.Diagnostics.DebuggerStepThrough(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
System.Runtime.Serialization.DataContractAttribute(Name:="Domicilio", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo"), _
System.Runtime.Serialization.KnownTypeAttribute(GetType(DomicilioFull))> _
Partial Public Class Domicilio
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Marked NonSerialized so the [Serializable] runtime formatters skip it; only the
    ''' data-contract path fills and writes it, through the ExtensionData property below.
    ''' </summary>
    <NonSerialized()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' OptionalField lets a runtime formatter read a stream that lacks this field without failing;
    ''' the field then keeps its default, False for this Boolean and Nothing for the strings below.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ActivoField As Boolean

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private CalleField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClaveColoniaField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private CodigoPostalField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private NumeroExteriorField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private NumeroInteriorField As String

    ''' <summary>
    ''' DataContractSerializer stores here any incoming elements this class does not declare and
    ''' writes them back out on the next serialization, so a Domicilio read and re-sent keeps
    ''' members it does not know; Browsable(False) only hides it from property grids.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' No DataMember sets an Order, so the serializer writes members in ordinal order of their
    ''' names: Activo, Calle, ClaveColonia, CodigoPostal, NumeroExterior, NumeroInterior; renaming a
    ''' property changes both its element name and its place in that sequence.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Activo() As Boolean
        Get
            Return Me.ActivoField
        End Get
        Set(value As Boolean)
            ' Boolean is compared by value, so setting False on a new instance, whose field
            ' already defaults to False, stores nothing and raises no event.
            If (Me.ActivoField.Equals(value) <> true) Then
                Me.ActivoField = value
                Me.RaisePropertyChanged("Activo")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Calle() As String
        Get
            Return Me.CalleField
        End Get
        Set(value As String)
            ' Strings are compared by reference, not by text: setting Nothing when the field is
            ' Nothing raises nothing, but assigning a different String object holding the same
            ' characters as the current one counts as a change, stores it and raises "Calle".
            If (Object.ReferenceEquals(Me.CalleField, value) <> true) Then
                Me.CalleField = value
                Me.RaisePropertyChanged("Calle")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ClaveColonia() As String
        Get
            Return Me.ClaveColoniaField
        End Get
        Set(value As String)
            If (Object.ReferenceEquals(Me.ClaveColoniaField, value) <> true) Then
                Me.ClaveColoniaField = value
                Me.RaisePropertyChanged("ClaveColonia")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CodigoPostal() As String
        Get
            Return Me.CodigoPostalField
        End Get
        Set(value As String)
            If (Object.ReferenceEquals(Me.CodigoPostalField, value) <> true) Then
                Me.CodigoPostalField = value
                Me.RaisePropertyChanged("CodigoPostal")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property NumeroExterior() As String
        Get
            Return Me.NumeroExteriorField
        End Get
        Set(value As String)
            If (Object.ReferenceEquals(Me.NumeroExteriorField, value) <> true) Then
                Me.NumeroExteriorField = value
                Me.RaisePropertyChanged("NumeroExterior")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property NumeroInterior() As String
        Get
            Return Me.NumeroInteriorField
        End Get
        Set(value As String)
            If (Object.ReferenceEquals(Me.NumeroInteriorField, value) <> true) Then
                Me.NumeroInteriorField = value
                Me.RaisePropertyChanged("NumeroInterior")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Visual Basic keeps the subscribed handlers in the hidden PropertyChangedEvent field that
    ''' RaisePropertyChanged reads directly.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected so DomicilioFull setters can raise through the base event; the name passed must
    ''' match the property name exactly, since listeners that refresh by name look for "Calle",
    ''' "COLONIA" and so on.
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)
        ' Reading the delegate once into a local means a handler removed on another thread between
        ' the test and the call cannot leave the invocation holding Nothing.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers nothing is raised, so every setter works the same whether or not
        ' anything is listening.
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

<Serializable(), _
System.Diagnostics.DebuggerStepThrough(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
System.Runtime.Serialization.DataContractAttribute(Name:="DomicilioFull", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo")> _
Partial Public Class DomicilioFull
    Inherits Domicilio

    ''' <summary>
    ''' DomicilioFull adds four strings to the six members it inherits and shares the base
    ''' ExtensionData, event and raiser; the KnownType on Domicilio lets an element declared as
    ''' Domicilio arrive as a DomicilioFull and be read as the derived type.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private COLONIAField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClaveDomicilioField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ESTADOField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private MUNICIPIOField As String

    ''' <summary>
    ''' Base members are written first, then these in ordinal order: COLONIA precedes ClaveDomicilio
    ''' because uppercase O (0x4F) sorts before lowercase l (0x6C), followed by ESTADO and
    ''' MUNICIPIO.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property COLONIA() As String
        Get
            Return Me.COLONIAField
        End Get
        Set(value As String)
            ' Uses the inherited Protected RaisePropertyChanged, so listeners attached to a
            ' DomicilioFull through the base event receive changes from both base and derived
            ' setters.
            If (Object.ReferenceEquals(Me.COLONIAField, value) <> true) Then
                Me.COLONIAField = value
                Me.RaisePropertyChanged("COLONIA")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ClaveDomicilio() As String
        Get
            Return Me.ClaveDomicilioField
        End Get
        Set(value As String)
            If (Object.ReferenceEquals(Me.ClaveDomicilioField, value) <> true) Then
                Me.ClaveDomicilioField = value
                Me.RaisePropertyChanged("ClaveDomicilio")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ESTADO() As String
        Get
            Return Me.ESTADOField
        End Get
        Set(value As String)
            If (Object.ReferenceEquals(Me.ESTADOField, value) <> true) Then
                Me.ESTADOField = value
                Me.RaisePropertyChanged("ESTADO")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MUNICIPIO() As String
        Get
            Return Me.MUNICIPIOField
        End Get
        Set(value As String)
            If (Object.ReferenceEquals(Me.MUNICIPIOField, value) <> true) Then
                Me.MUNICIPIOField = value
                Me.RaisePropertyChanged("MUNICIPIO")
            End If
        End Set
    End Property

End Class

<Serializable(), _
System.Diagnostics.DebuggerStepThrough(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
System.Runtime.Serialization.DataContractAttribute(Name:="RespuestaObtenerCliente", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Cotizador")> _
Partial Public Class RespuestaObtenerCliente
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Like Domicilio, RespuestaObtenerCliente keeps unknown incoming elements here for
    ''' round-tripping, outside the [Serializable] formatter's reach.
    ''' </summary>
    <NonSerialized()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' When the incoming XML has no Clientes element the field stays Nothing, so callers must tell
    ''' Nothing from an empty array before iterating.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClientesField() As Cliente

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private MensajesField() As String

    <Global.System.ComponentModel.BrowsableAttribute(false)>
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Clientes() As Cliente()
        Get
            Return Me.ClientesField
        End Get
        Set(value As Cliente())
            ' Only replacing the whole array raises "Clientes"; writing into elements of the
            ' current array changes no reference and raises nothing.
            If (Object.ReferenceEquals(Me.ClientesField, value) <> true) Then
                Me.ClientesField = value
                Me.RaisePropertyChanged("Clientes")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Mensajes() As String()
        Get
            Return Me.MensajesField
        End Get
        Set(value As String())
            If (Object.ReferenceEquals(Me.MensajesField, value) <> true) Then
                Me.MensajesField = value
                Me.RaisePropertyChanged("Mensajes")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This class does not inherit from Domicilio, so it keeps its own event and raiser, which have
    ''' the same behavior.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

<Serializable(), _
System.Diagnostics.DebuggerStepThrough(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
System.Runtime.Serialization.DataContractAttribute(Name:="ListDomicilio", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Listas")> _
Partial Public Class ListDomicilio
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    <NonSerialized()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' Holds DomicilioFull rather than Domicilio, so each entry carries the four extra address
    ''' members and serializes under the derived contract.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private domiciliosField() As DomicilioFull

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private mensajesField() As String

    <Global.System.ComponentModel.BrowsableAttribute(false)>
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Element names come from the property names, so the lowercase domicilios and mensajes are
    ''' what appear on the wire; changing their case breaks matching with the service's XML.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property domicilios() As DomicilioFull()
        Get
            Return Me.domiciliosField
        End Get
        Set(value As DomicilioFull())
            If (Object.ReferenceEquals(Me.domiciliosField, value) <> true) Then
                Me.domiciliosField = value
                Me.RaisePropertyChanged("domicilios")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property mensajes() As String()
        Get
            Return Me.mensajesField
        End Get
        Set(value As String())
            ' As with the other arrays, reassigning the same array object raises nothing, while
            ' any new array, even one with equal contents, raises "mensajes".
            If (Object.ReferenceEquals(Me.mensajesField, value) <> true) Then
                Me.mensajesField = value
                Me.RaisePropertyChanged("mensajes")
            End If
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Identical raiser kept per class; ListDomicilio listeners are separate from those on the
    ''' DomicilioFull items it contains, which raise only on their own instances.
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

<Serializable(), _
System.Diagnostics.DebuggerStepThrough(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
System.Runtime.Serialization.DataContractAttribute(Name:="DatosCP", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Cotizador")> _
Partial Public Class DatosCP
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    <NonSerialized()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' DatosCP sends a CodigoPostal together with a Credenciales value; both are optional on read
    ''' and stay Nothing when their elements are absent.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private CodigoPostalField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private CredencialField As Credenciales

    <Global.System.ComponentModel.BrowsableAttribute(false)>
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CodigoPostal() As String
        Get
            Return Me.CodigoPostalField
        End Get
        Set(value As String)
            If (Object.ReferenceEquals(Me.CodigoPostalField, value) <> true) Then
                Me.CodigoPostalField = value
                Me.RaisePropertyChanged("CodigoPostal")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Credencial() As Credenciales
        Get
            Return Me.CredencialField
        End Get
        Set(value As Credenciales)
            ' Credenciales is compared by reference, so assigning a new instance raises
            ' "Credencial" whether or not its contents differ; changes made inside the current
            ' instance raise nothing here.
            If (Object.ReferenceEquals(Me.CredencialField, value) <> true) Then
                Me.CredencialField = value
                Me.RaisePropertyChanged("Credencial")
            End If
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Same delegate-copy pattern as the other classes; raising happens synchronously on the thread
    ''' that runs the setter.
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

<Serializable(), _
System.Diagnostics.DebuggerStepThrough(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
System.Runtime.Serialization.DataContractAttribute(Name:="Colonia", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo")> _
Partial Public Class Colonia
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    <NonSerialized()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' Clave is an Integer, so an incoming Colonia without a Clave element reads as 0, and
    ''' OptionalField gives the same 0 for older runtime-serialized streams.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClaveField As Integer

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private DescripcionField As String

    <Global.System.ComponentModel.BrowsableAttribute(false)>
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Clave() As Integer
        Get
            Return Me.ClaveField
        End Get
        Set(value As Integer)
            ' Integer comparison is by value: setting 5 when Clave is already 5 raises nothing,
            ' while changing from 0 to 5 stores it and raises "Clave".
            If (Me.ClaveField.Equals(value) <> true) Then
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
        Set(value As String)
            ' Reference comparison again: the same Descripcion text held in a new String object is
            ' treated as a change.
            If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                Me.DescripcionField = value
                Me.RaisePropertyChanged("Descripcion")
            End If
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Each setter's call lands here; with no handler attached the call only reads the field and
    ''' returns.
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

<Serializable(), _
System.Diagnostics.DebuggerStepThrough(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
System.Runtime.Serialization.DataContractAttribute(Name:="RespuestaCliente", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Cotizador")> _
Partial Public Class RespuestaCliente
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    <NonSerialized()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' RespuestaCliente returns a single ClaveCliente string alongside Mensajes, unlike
    ''' RespuestaObtenerCliente, which returns an array of Cliente.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClaveClienteField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private MensajesField() As String

    <Global.System.ComponentModel.BrowsableAttribute(false)>
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ClaveCliente() As String
        Get
            Return Me.ClaveClienteField
        End Get
        Set(value As String)
            ' Setting Nothing over a non-Nothing key counts as a change and raises "ClaveCliente";
            ' setting Nothing when already Nothing does not.
            If (Object.ReferenceEquals(Me.ClaveClienteField, value) <> true) Then
                Me.ClaveClienteField = value
                Me.RaisePropertyChanged("ClaveCliente")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Mensajes() As String()
        Get
            Return Me.MensajesField
        End Get
        Set(value As String())
            ' Mensajes follows the array rule: a fresh array raises the event even when empty, but
            ' editing entries of the current array does not.
            If (Object.ReferenceEquals(Me.MensajesField, value) <> true) Then
                Me.MensajesField = value
                Me.RaisePropertyChanged("Mensajes")
            End If
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The last copy of the shared raiser pattern; a change made to it here affects only
    ''' RespuestaCliente, since each non-derived class has its own version.
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

End Namespace
