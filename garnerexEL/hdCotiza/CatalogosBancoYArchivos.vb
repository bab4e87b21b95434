' Declares six data-contract classes exchanged with a web service under one shared XML namespace:
' group version numbers, a file name and path, three key/description catalog entries (city, bank,
' occupation) and a policy request record that carries two Mensajes values. Every class follows
' the same pattern. Values live in private fields and are exposed through properties. Each setter
' stores a value only when it differs from the current one, then raises PropertyChanged so bound
' views refresh. An ExtensionDataObject on each class keeps any wire members the contract does not
' declare, so they survive being read and sent back.
Option Strict On
Option Explicit On


Namespace hdCotiza
    
    ''' <summary>
    ''' The contract Name and Namespace are what the serializer matches against the service's XML,
    ''' so renaming the class is harmless, but changing either attribute value breaks the exchange.
    ''' Serializable also admits field-based formatters, which is where OptionalField and
    ''' NonSerialized below take effect. DebuggerStepThrough makes the debugger skip over these
    ''' accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GroupInfo", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class GroupInfo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this holder out of field-based serialization. The data contract
        ''' serializer fills and reads it only through the ExtensionData property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a field-based formatter read a stream that lacks this field, leaving
        ''' the field at its default: Nothing for strings and 0 for the integers below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GroupNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VersionField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FileVersionField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ExecuteVersionField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DataVersionField As Integer
        
        ''' <summary>
        ''' Browsable(False) hides this from property grids. The serializer stores unknown incoming
        ''' elements here and writes them out again, so an element this contract does not declare is
        ''' kept when the same object is sent back.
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
        ''' Members without an Order are written first, alphabetically, so GroupName then Version.
        ''' Next come FileVersion (2), ExecuteVersion (3) and DataVersion (4). Changing an Order
        ''' value changes the element sequence the service sees.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GroupName() As String
            Get
                Return Me.GroupNameField
            End Get
            Set
                ' ReferenceEquals compares string instances, not text. Assigning an equal string
                ' built separately still stores it and raises the event. Assigning the same
                ' instance, or Nothing over Nothing, does neither.
                If (Object.ReferenceEquals(Me.GroupNameField, value) <> true) Then
                    Me.GroupNameField = value
                    ' The name passed must match the property name exactly. If the property is
                    ' renamed without updating this string, bound listeners never learn of
                    ' changes.
                    Me.RaisePropertyChanged("GroupName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Version() As Integer
            Get
                Return Me.VersionField
            End Get
            Set
                ' Integers are compared by value. With Version at 3, assigning 3 does nothing,
                ' while assigning 4 stores it and raises "Version".
                If (Me.VersionField.Equals(value) <> true) Then
                    Me.VersionField = value
                    Me.RaisePropertyChanged("Version")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2 places this after the two unordered members. Equal Order values would fall back
        ''' to alphabetical order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property FileVersion() As Integer
            Get
                Return Me.FileVersionField
            End Get
            Set
                If (Me.FileVersionField.Equals(value) <> true) Then
                    Me.FileVersionField = value
                    Me.RaisePropertyChanged("FileVersion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property ExecuteVersion() As Integer
            Get
                Return Me.ExecuteVersionField
            End Get
            Set
                If (Me.ExecuteVersionField.Equals(value) <> true) Then
                    Me.ExecuteVersionField = value
                    Me.RaisePropertyChanged("ExecuteVersion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property DataVersion() As Integer
            Get
                Return Me.DataVersionField
            End Get
            Set
                If (Me.DataVersionField.Equals(value) <> true) Then
                    Me.DataVersionField = value
                    Me.RaisePropertyChanged("DataVersion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden PropertyChangedEvent field, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Copying the delegate into a local before testing it means a handler removed on another
        ''' thread between the test and the call cannot leave the invocation pointing at Nothing.
        ''' The method is Protected so subclasses can notify for their own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers nothing is raised. This is the case while the serializer fills a
            ' fresh instance, because nobody has attached a handler yet.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' FileUpdateInfo pairs a file name with a path. Neither member has an Order, so they are
    ''' written alphabetically: FileName, then FilePath.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="FileUpdateInfo", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class FileUpdateInfo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FileNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FilePathField As String
        
        ''' <summary>
        ''' Holds elements the service sends beyond FileName and FilePath, so they are written back
        ''' unchanged when this object is serialized.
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
        Public Property FileName() As String
            Get
                Return Me.FileNameField
            End Get
            Set
                ' The comparison is by reference, as in GroupName. Re-assigning equal text from a
                ' different string instance still raises "FileName".
                If (Object.ReferenceEquals(Me.FileNameField, value) <> true) Then
                    Me.FileNameField = value
                    Me.RaisePropertyChanged("FileName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FilePath() As String
            Get
                Return Me.FilePathField
            End Get
            Set
                ' Changing FilePath has no effect on FileName. Each setter notifies only its own
                ' property name.
                If (Object.ReferenceEquals(Me.FilePathField, value) <> true) Then
                    Me.FilePathField = value
                    Me.RaisePropertyChanged("FilePath")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Ciudad is a catalog entry whose key is a string. Clave is written before Descripcion because
    ''' both are unordered and sorted alphabetically.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Ciudad", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class Ciudad
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        ''' <summary>
        ''' Keeps unknown catalog elements so a Ciudad read from the service can be returned to it
        ''' without losing them.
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
                ' String keys compare by reference, so two separately read entries with the same
                ' key text still count as different and raise "Clave".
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
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Banco has the same shape as Ciudad, but its Clave is an Integer. The wire element must
    ''' therefore hold a whole number, and an absent element leaves Clave at 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Banco", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class Banco
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Integer key field. Through OptionalField, a field-based stream without it deserializes
        ''' to 0, which cannot be told apart from a real key of 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As Integer
        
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
        Public Property Clave() As Integer
            Get
                Return Me.ClaveField
            End Get
            Set
                ' Unlike the string keys, this compares by value. Setting Clave from 12 to 12
                ' raises nothing, and setting it to 13 raises "Clave".
                If (Me.ClaveField.Equals(value) <> true) Then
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
                ' Descripcion keeps the reference comparison used for every string property in
                ' these classes.
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Ocupacion mirrors Ciudad: a string Clave and a Descripcion, both unordered, written Clave
    ''' then Descripcion.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Ocupacion", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class Ocupacion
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
                ' Same reference test as the other string keys. Code that relies on the event to
                ' detect a real text change will also see events when the text is unchanged.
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
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' InformacionSolicitudPoliza carries a request's identifiers and two Mensajes values.
    ''' idCotizacion has no Order, so it is written first, followed by idAgencia (1), lineaNegocio
    ''' (2), direccionWebParaPago (3), usuario (4), mensajes (5) and errores (6).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="InformacionSolicitudPoliza", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class InformacionSolicitudPoliza
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idCotizacionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idAgenciaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lineaNegocioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private direccionWebParaPagoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private usuarioField As String
        
        ''' <summary>
        ''' mensajes and errores share the Mensajes type and are told apart only by their member
        ''' names and positions 5 and 6.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private mensajesField As Mensajes
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private erroresField As Mensajes
        
        ''' <summary>
        ''' Any element the service adds to this record lands here and is sent back with the object.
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
        Public Property idCotizacion() As String
            Get
                Return Me.idCotizacionField
            End Get
            Set
                ' idCotizacion is the only unordered member, which is why it precedes the Order 1
                ' member in the serialized output.
                If (Object.ReferenceEquals(Me.idCotizacionField, value) <> true) Then
                    Me.idCotizacionField = value
                    Me.RaisePropertyChanged("idCotizacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property idAgencia() As String
            Get
                Return Me.idAgenciaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idAgenciaField, value) <> true) Then
                    Me.idAgenciaField = value
                    Me.RaisePropertyChanged("idAgencia")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property lineaNegocio() As String
            Get
                Return Me.lineaNegocioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.lineaNegocioField, value) <> true) Then
                    Me.lineaNegocioField = value
                    Me.RaisePropertyChanged("lineaNegocio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property direccionWebParaPago() As String
            Get
                Return Me.direccionWebParaPagoField
            End Get
            Set
                ' The string is stored as given. The setter does no URL checking, so Nothing or
                ' empty text is accepted like any other value.
                If (Object.ReferenceEquals(Me.direccionWebParaPagoField, value) <> true) Then
                    Me.direccionWebParaPagoField = value
                    Me.RaisePropertyChanged("direccionWebParaPago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.usuarioField, value) <> true) Then
                    Me.usuarioField = value
                    Me.RaisePropertyChanged("usuario")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property mensajes() As Mensajes
            Get
                Return Me.mensajesField
            End Get
            Set
                ' Only replacing the Mensajes instance raises "mensajes". Changing contents inside
                ' the same instance passes the reference test and raises nothing here.
                If (Object.ReferenceEquals(Me.mensajesField, value) <> true) Then
                    Me.mensajesField = value
                    Me.RaisePropertyChanged("mensajes")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property errores() As Mensajes
            Get
                Return Me.erroresField
            End Get
            Set
                ' errores follows the same rule as mensajes. Swapping in a new instance notifies,
                ' while editing the existing one does not.
                If (Object.ReferenceEquals(Me.erroresField, value) <> true) Then
                    Me.erroresField = value
                    Me.RaisePropertyChanged("errores")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Identical to the other classes' helper. Each class keeps its own copy because none of
        ''' them shares a base class besides Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the thread that assigned the property, so a slow
                ' handler delays the setter's return.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
