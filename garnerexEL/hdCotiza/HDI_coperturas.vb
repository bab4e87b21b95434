' Defines six request messages that are sent to a remote service through the WCF
' DataContractSerializer; each class is a plain bag of optional values that the caller fills in
' before the service call. Each property stores its value in a private backing field, marked
' OptionalField so Serializable-style streams that lack it still load. Each setter writes only
' when the value changes and then raises PropertyChanged with the property's name. ExtensionData
' keeps XML elements the class does not recognise, so a read-then-write round trip does not drop
' them. The classes share no state, and properties may be set in any order; unset strings go out
' as Nothing and unset numbers as zero.
Imports garnerex.EL.hdCotiza
Namespace hdCotiza

''' <summary>
''' The DataContract Name and Namespace, not the VB class name, decide the XML element the service
''' expects, so renaming the class is harmless but editing Name or Namespace breaks matching with
''' the service. DebuggerStepThrough makes the debugger skip over these accessors when stepping.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerCoberturasRequest", [Namespace]:="http://hdi.com.mx/services/public"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class ObtenerCoberturasRequest
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Excluded from Serializable (formatter) serialization by NonSerialized, so unknown elements
    ''' survive only DataContract round trips, not binary copies of the object.
    ''' </summary>
    <Global.System.NonSerializedAttribute()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' OptionalField lets a Serializable-format stream without this member deserialize; the field
    ''' then keeps its default, Nothing for strings and 0 for numbers.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClaveVehiculoField As String

    ''' <summary>
    ''' An Integer cannot be Nothing, so a Marca never assigned is sent as 0 and the service cannot
    ''' tell it apart from an explicit 0.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private MarcaField As Integer

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ModeloVehiculoField As Integer

    ''' <summary>
    ''' A Short holds -32768 to 32767; assigning a larger Integer such as 40000 from VB throws
    ''' OverflowException at the conversion, before the setter runs.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private PaqueteSeleccionadoField As Short

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private TipoField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private TipoVehiculoField As Integer

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private TonelajeVehiculoField As Integer

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private TransmisionField As Integer

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private VersionField As String

    ''' <summary>
    ''' On read the serializer places elements with no matching DataMember here, and on write it
    ''' emits them again. Browsable(False) hides the property from property grids and designers.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Members carry no Order, so DataContractSerializer writes them in alphabetical order
    ''' (ClaveVehiculo, Marca, ModeloVehiculo and so on), whatever the declaration order; a new
    ''' member lands at its alphabetical slot.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ClaveVehiculo() As String
        Get
            Return Me.ClaveVehiculoField
        End Get
        Set(ByVal value As String)
            ' For strings the check compares references, not contents: assigning the same
            ' instance, or Nothing over Nothing, is skipped, but a different String instance
            ' holding equal text is stored and still raises the event.
            If (Object.ReferenceEquals(Me.ClaveVehiculoField, value) <> True) Then
                Me.ClaveVehiculoField = value
                ' The field is written before the event fires, so handlers that read ClaveVehiculo
                ' see the new value.
                Me.RaisePropertyChanged("ClaveVehiculo")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Marca() As Integer
        Get
            Return Me.MarcaField
        End Get
        Set(ByVal value As Integer)
            ' Value types are compared by value: setting Marca to 5 when it is already 5 does
            ' nothing, while 5 to 6 stores 6 and raises exactly one event.
            If (Me.MarcaField.Equals(value) <> True) Then
                Me.MarcaField = value
                Me.RaisePropertyChanged("Marca")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModeloVehiculo() As Integer
        Get
            Return Me.ModeloVehiculoField
        End Get
        Set(ByVal value As Integer)
            If (Me.ModeloVehiculoField.Equals(value) <> True) Then
                Me.ModeloVehiculoField = value
                Me.RaisePropertyChanged("ModeloVehiculo")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PaqueteSeleccionado() As Short
        Get
            Return Me.PaqueteSeleccionadoField
        End Get
        Set(ByVal value As Short)
            ' Equals here takes the Short value directly, so 3 against 3 is equal and no event is
            ' raised.
            If (Me.PaqueteSeleccionadoField.Equals(value) <> True) Then
                Me.PaqueteSeleccionadoField = value
                Me.RaisePropertyChanged("PaqueteSeleccionado")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Tipo() As String
        Get
            Return Me.TipoField
        End Get
        Set(ByVal value As String)
            ' Same reference check as ClaveVehiculo; an empty string replacing Nothing counts as a
            ' change and raises "Tipo".
            If (Object.ReferenceEquals(Me.TipoField, value) <> True) Then
                Me.TipoField = value
                Me.RaisePropertyChanged("Tipo")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property TipoVehiculo() As Integer
        Get
            Return Me.TipoVehiculoField
        End Get
        Set(ByVal value As Integer)
            If (Me.TipoVehiculoField.Equals(value) <> True) Then
                Me.TipoVehiculoField = value
                Me.RaisePropertyChanged("TipoVehiculo")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property TonelajeVehiculo() As Integer
        Get
            Return Me.TonelajeVehiculoField
        End Get
        Set(ByVal value As Integer)
            If (Me.TonelajeVehiculoField.Equals(value) <> True) Then
                Me.TonelajeVehiculoField = value
                Me.RaisePropertyChanged("TonelajeVehiculo")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Transmision() As Integer
        Get
            Return Me.TransmisionField
        End Get
        Set(ByVal value As Integer)
            If (Me.TransmisionField.Equals(value) <> True) Then
                Me.TransmisionField = value
                Me.RaisePropertyChanged("Transmision")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Version is a String in this contract but an Integer in the other request types below; values
    ''' cannot be copied between them without conversion.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Version() As String
        Get
            Return Me.VersionField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.VersionField, value) <> True) Then
                Me.VersionField = value
                Me.RaisePropertyChanged("Version")
            End If
        End Set
    End Property

    ''' <summary>
    ''' RaiseEvent in VB does nothing when no handler is attached, so setters may run safely on an
    ''' instance nobody listens to.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The name passed in must match the property name exactly; a binding that listens for "Marca"
    ''' will not refresh if the literal and the property name drift apart after a rename.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Carries a group name and a numeric Version, with the same change-notification and extension-data
''' handling as the class above.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="GetStructChangeScriptsRequest", [Namespace]:="http://hdi.com.mx/services/public"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class GetStructChangeScriptsRequest
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    <Global.System.NonSerializedAttribute()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private GroupNameField As String

    ''' <summary>
    ''' Unset, Version is sent as 0, the Integer default.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private VersionField As Integer

    <Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property GroupName() As String
        Get
            Return Me.GroupNameField
        End Get
        Set(ByVal value As String)
            ' Reference comparison as in the other string setters: a new String with equal text
            ' still raises "GroupName".
            If (Object.ReferenceEquals(Me.GroupNameField, value) <> True) Then
                Me.GroupNameField = value
                Me.RaisePropertyChanged("GroupName")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Version() As Integer
        Get
            Return Me.VersionField
        End Get
        Set(ByVal value As Integer)
            ' A repeated assignment of the same number raises nothing; only real changes notify.
            If (Me.VersionField.Equals(value) <> True) Then
                Me.VersionField = value
                Me.RaisePropertyChanged("Version")
            End If
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Each class declares its own copy of the event and raiser; they share no base type, so a
    ''' change here does not affect the other requests.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' Holds a Query string and a Remaining count; both are sent as given, with no checking in the
''' setters, so empty or negative values reach the service unchanged.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="GetDataRequest", [Namespace]:="http://hdi.com.mx/services/public"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class GetDataRequest
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    <Global.System.NonSerializedAttribute()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private QueryField As String

    ''' <summary>
    ''' Remaining defaults to 0 when never assigned, and negative values are accepted without
    ''' complaint.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private RemainingField As Integer

    <Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Query() As String
        Get
            Return Me.QueryField
        End Get
        Set(ByVal value As String)
            ' A Query set to Nothing after a real string counts as a change and raises "Query"; a
            ' second Nothing does not.
            If (Object.ReferenceEquals(Me.QueryField, value) <> True) Then
                Me.QueryField = value
                Me.RaisePropertyChanged("Query")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Remaining() As Integer
        Get
            Return Me.RemainingField
        End Get
        Set(ByVal value As Integer)
            If (Me.RemainingField.Equals(value) <> True) Then
                Me.RemainingField = value
                Me.RaisePropertyChanged("Remaining")
            End If
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' Carries account details (User, Password, host and OS strings) together with integer lock and
''' password-attempt settings; no field is checked or normalised here.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="RegisterUserRequest", [Namespace]:="http://hdi.com.mx/services/public"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class RegisterUserRequest
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    <Global.System.NonSerializedAttribute()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' Each Integer setting below, when never assigned, is serialized as 0, so the service receives
    ''' 0 rather than a missing value.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private AutoLockDaysField As Integer

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private AutoUnlockMinutesField As Integer

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private HostIDField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private HostNameField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private MaxInvalidPasswordAttemptsField As Integer

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private OSField As String

    ''' <summary>
    ''' Held as an ordinary String and serialized as plain element text by the contract.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private PasswordField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private PasswordAttemptWindowField As Integer

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private PasswordFormatField As Integer

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private UserField As String

    <Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AutoLockDays() As Integer
        Get
            Return Me.AutoLockDaysField
        End Get
        Set(ByVal value As Integer)
            If (Me.AutoLockDaysField.Equals(value) <> True) Then
                Me.AutoLockDaysField = value
                Me.RaisePropertyChanged("AutoLockDays")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AutoUnlockMinutes() As Integer
        Get
            Return Me.AutoUnlockMinutesField
        End Get
        Set(ByVal value As Integer)
            If (Me.AutoUnlockMinutesField.Equals(value) <> True) Then
                Me.AutoUnlockMinutesField = value
                Me.RaisePropertyChanged("AutoUnlockMinutes")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property HostID() As String
        Get
            Return Me.HostIDField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.HostIDField, value) <> True) Then
                Me.HostIDField = value
                Me.RaisePropertyChanged("HostID")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property HostName() As String
        Get
            Return Me.HostNameField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.HostNameField, value) <> True) Then
                Me.HostNameField = value
                Me.RaisePropertyChanged("HostName")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MaxInvalidPasswordAttempts() As Integer
        Get
            Return Me.MaxInvalidPasswordAttemptsField
        End Get
        Set(ByVal value As Integer)
            If (Me.MaxInvalidPasswordAttemptsField.Equals(value) <> True) Then
                Me.MaxInvalidPasswordAttemptsField = value
                Me.RaisePropertyChanged("MaxInvalidPasswordAttempts")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property OS() As String
        Get
            Return Me.OSField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.OSField, value) <> True) Then
                Me.OSField = value
                Me.RaisePropertyChanged("OS")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Password() As String
        Get
            Return Me.PasswordField
        End Get
        Set(ByVal value As String)
            ' PropertyChangedEventArgs carries only the name "Password", not the value; listeners
            ' must read the property to see what changed.
            If (Object.ReferenceEquals(Me.PasswordField, value) <> True) Then
                Me.PasswordField = value
                Me.RaisePropertyChanged("Password")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PasswordAttemptWindow() As Integer
        Get
            Return Me.PasswordAttemptWindowField
        End Get
        Set(ByVal value As Integer)
            If (Me.PasswordAttemptWindowField.Equals(value) <> True) Then
                Me.PasswordAttemptWindowField = value
                Me.RaisePropertyChanged("PasswordAttemptWindow")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain Integer with no range check; any value, including negative numbers, is stored and
    ''' raises "PasswordFormat" when it differs.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PasswordFormat() As Integer
        Get
            Return Me.PasswordFormatField
        End Get
        Set(ByVal value As Integer)
            If (Me.PasswordFormatField.Equals(value) <> True) Then
                Me.PasswordFormatField = value
                Me.RaisePropertyChanged("PasswordFormat")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property User() As String
        Get
            Return Me.UserField
        End Get
        Set(ByVal value As String)
            ' Last member alphabetically, so "User" is the final element the serializer writes for
            ' this contract.
            If (Object.ReferenceEquals(Me.UserField, value) <> True) Then
                Me.UserField = value
                Me.RaisePropertyChanged("User")
            End If
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' Same two members as GetStructChangeScriptsRequest, but a different contract Name, so the two
''' classes are not interchangeable on the wire even though their shape matches.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="GetFileUpdateInfoRequest", [Namespace]:="http://hdi.com.mx/services/public"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class GetFileUpdateInfoRequest
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    <Global.System.NonSerializedAttribute()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private GroupNameField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private VersionField As Integer

    <Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property GroupName() As String
        Get
            Return Me.GroupNameField
        End Get
        Set(ByVal value As String)
            ' A new String instance with the same text as the current GroupName still passes the
            ' reference check and raises "GroupName".
            If (Object.ReferenceEquals(Me.GroupNameField, value) <> True) Then
                Me.GroupNameField = value
                Me.RaisePropertyChanged("GroupName")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Version() As Integer
        Get
            Return Me.VersionField
        End Get
        Set(ByVal value As Integer)
            ' Only a different Integer triggers the write and the "Version" event.
            If (Me.VersionField.Equals(value) <> True) Then
                Me.VersionField = value
                Me.RaisePropertyChanged("Version")
            End If
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' Names a file by FileName and FilePath plus a Remaining count; the properties are independent,
''' and nothing here joins or checks the two strings.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="GetFileRequest", [Namespace]:="http://hdi.com.mx/services/public"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class GetFileRequest
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    <Global.System.NonSerializedAttribute()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private FileNameField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private FilePathField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private RemainingField As Integer

    <Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FileName() As String
        Get
            Return Me.FileNameField
        End Get
        Set(ByVal value As String)
            ' FileName and FilePath notify separately, so setting both raises two events, in the
            ' order the caller assigns them.
            If (Object.ReferenceEquals(Me.FileNameField, value) <> True) Then
                Me.FileNameField = value
                Me.RaisePropertyChanged("FileName")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FilePath() As String
        Get
            Return Me.FilePathField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.FilePathField, value) <> True) Then
                Me.FilePathField = value
                Me.RaisePropertyChanged("FilePath")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Remaining() As Integer
        Get
            Return Me.RemainingField
        End Get
        Set(ByVal value As Integer)
            ' Like GetDataRequest.Remaining, this defaults to 0 when unset, and equal
            ' reassignments raise nothing.
            If (Me.RemainingField.Equals(value) <> True) Then
                Me.RemainingField = value
                Me.RaisePropertyChanged("Remaining")
            End If
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises on the calling thread; handlers that update UI must marshal to the UI thread
    ''' themselves if the setter runs elsewhere.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
