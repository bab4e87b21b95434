Namespace hdCotiza
    
    ''' <summary>
    ''' DataContractSerializer writes members without an Order first, in alphabetical order, then
    ''' the ordered ones. The wire sequence is Cotizacion, NumeroPoliza, Usuario, Agencia (3),
    ''' NumeroDocumento (4). Renaming a member or changing an Order changes that sequence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PolizaImprimir", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class PolizaImprimir
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps extension data out of binary serialization. It round-trips only
        ''' through the data contract serializer.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Not marked OptionalField, unlike UsuarioField, so a binary stream that lacks this field
        ''' fails to deserialize rather than leaving it Nothing.
        ''' </summary>
        Private CotizacionField As String
        
        ''' <summary>
        ''' Also has no OptionalField, matching its IsRequired data member. Binary and data contract
        ''' deserialization both reject input without it.
        ''' </summary>
        Private NumeroPolizaField As String
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept streams that lack this field.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UsuarioField As String
        
        ''' <summary>
        ''' Required on both paths as well: no OptionalField here, and IsRequired on the Agencia
        ''' data member.
        ''' </summary>
        Private AgenciaField As String
        
        ''' <summary>
        ''' A binary stream without this field leaves it at 0, the same value an absent
        ''' NumeroDocumento element gives through the data contract serializer.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeroDocumentoField As Integer
        
        ''' <summary>
        ''' Holds elements this contract doesn't declare, so they are written back unchanged when
        ''' the object is serialized again.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Nothing on a freshly constructed object until a data contract deserialization
                ' stores the unknown elements it met.
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the data member setters, this one raises no PropertyChanged, so bindings
                ' are not told when extension data is replaced.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired makes deserialization throw when the message lacks this element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Cotizacion() As String
            Get
                Return Me.CotizacionField
            End Get
            Set
                ' Strings are compared by reference. Assigning an equal string from a different
                ' instance still raises PropertyChanged.
                If (Object.ReferenceEquals(Me.CotizacionField, value) <> true) Then
                    ' The field is assigned before the event, so a handler that reads Cotizacion
                    ' sees the new value.
                    Me.CotizacionField = value
                    ' The name passed must match the property name exactly. Renaming the property
                    ' without this string leaves listeners waiting for a name that is never
                    ' raised.
                    Me.RaisePropertyChanged("Cotizacion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Required and unordered, so it sorts alphabetically between Cotizacion and Usuario. A
        ''' message with them in another order is not read as valid.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property NumeroPoliza() As String
            Get
                Return Me.NumeroPolizaField
            End Get
            Set
                ' Nothing to Nothing counts as equal and raises nothing, while "A" to Nothing or
                ' Nothing to "A" raises one event.
                If (Object.ReferenceEquals(Me.NumeroPolizaField, value) <> true) Then
                    Me.NumeroPolizaField = value
                    Me.RaisePropertyChanged("NumeroPoliza")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Not required, so a message without Usuario leaves it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Usuario() As String
            Get
                ' Returns Nothing both when Usuario was absent and when it was never set, so
                ' callers cannot tell the two apart.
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
        ''' Order 3 places Agencia after every unordered member. Order values need not be
        ''' contiguous, and no member here uses 1 or 2.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
        Public Property Agencia() As String
            Get
                Return Me.AgenciaField
            End Get
            Set
                ' Same reference check as the other string setters. Only a different instance or a
                ' change to or from Nothing raises the event.
                If (Object.ReferenceEquals(Me.AgenciaField, value) <> true) Then
                    Me.AgenciaField = value
                    Me.RaisePropertyChanged("Agencia")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Optional. An absent element leaves 0, which can't be told apart from an explicit 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property NumeroDocumento() As Integer
            Get
                ' The default is 0 on a new object and after deserialization without the element.
                Return Me.NumeroDocumentoField
            End Get
            Set
                ' Integers are compared by value, so assigning the same number raises nothing.
                If (Me.NumeroDocumentoField.Equals(value) <> true) Then
                    ' Value types can't be Nothing, so unlike the string setters there is no null
                    ' case. For example, 5 to 5 is skipped and 5 to 0 raises.
                    Me.NumeroDocumentoField = value
                    Me.RaisePropertyChanged("NumeroDocumento")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' With no subscribers, RaiseEvent in Visual Basic does nothing, so setters are usable
        ''' before anything binds.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so derived classes can raise change notifications for their own properties
        ''' through the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers run synchronously on the setter's thread. An exception thrown by a handler
            ' leaves the setter after the field has already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wire sequence: ByteArray and RemainingBytes (alphabetical, no Order), then Errores (2).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ByteArrayContract", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class ByteArrayContract
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' As in PolizaImprimir, extension data is excluded from binary serialization and
        ''' round-trips only through the data contract serializer.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Every data field of this class is OptionalField, so a binary stream may lack any of
        ''' them. Missing ones keep their defaults, Nothing or 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ByteArrayField() As Byte
        
        ''' <summary>
        ''' Not tied to ByteArray by any code here. The two values are set and checked
        ''' independently.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RemainingBytesField As Integer
        
        ''' <summary>
        ''' Held by reference. Its contents are not copied or validated when assigned or
        ''' deserialized here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ErroresField As garnerex.EL.hdCotiza.Mensajes
        
        ''' <summary>
        ''' Browsable(False) hides this from designer property grids. It is not a data member, so it
        ''' is never written as an element of its own.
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
        ''' Nothing when the element is absent. The comparison is by reference, so changing bytes
        ''' inside the same array raises no notification.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ByteArray() As Byte()
            Get
                Return Me.ByteArrayField
            End Get
            Set
                ' Assigning a new array with identical contents still raises the event, because
                ' only the references are compared.
                If (Object.ReferenceEquals(Me.ByteArrayField, value) <> true) Then
                    ' The caller's array is stored as is, so later writes to it through the
                    ' caller's reference show up in this property.
                    Me.ByteArrayField = value
                    Me.RaisePropertyChanged("ByteArray")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Defaults to 0 when the element is absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RemainingBytes() As Integer
            Get
                Return Me.RemainingBytesField
            End Get
            Set
                ' For example, going from 10 to 10 raises nothing, while going from 10 to 0 raises
                ' RemainingBytes.
                If (Me.RemainingBytesField.Equals(value) <> true) Then
                    Me.RemainingBytesField = value
                    Me.RaisePropertyChanged("RemainingBytes")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing when the message carries no Errores element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Errores() As garnerex.EL.hdCotiza.Mensajes
            Get
                ' Nothing when the message has no Errores element, so callers must check for it
                ' before reading its members.
                Return Me.ErroresField
            End Get
            Set
                ' Replacing the Errores object raises the event. Changing members inside the same
                ' object raises nothing from this class.
                If (Object.ReferenceEquals(Me.ErroresField, value) <> true) Then
                    Me.ErroresField = value
                    Me.RaisePropertyChanged("Errores")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each instance has its own event, so subscribing to a ByteArrayContract does not observe
        ''' a Mensajes object held in Errores.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wire sequence: descripcion and valor (alphabetical, no Order), then IdMensaje (2).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Mensaje", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class Mensaje
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' As in the other contracts, NonSerialized keeps extension data out of binary streams
        ''' only.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Optional on the binary path, as are valorField and IdMensajeField, so old streams
        ''' without them still load.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private descripcionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private valorField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdMensajeField As Integer
        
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
        ''' Element names come from the property names and are matched case-sensitively. The
        ''' lowercase descripcion must stay lowercase to match messages.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                ' Reference comparison, as in the other string setters. Equal text from a
                ' different string instance still raises the event.
                If (Object.ReferenceEquals(Me.descripcionField, value) <> true) Then
                    Me.descripcionField = value
                    Me.RaisePropertyChanged("descripcion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Also lowercase and unordered, so it follows descripcion alphabetically and comes before
        ''' IdMensaje.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property valor() As String
            Get
                Return Me.valorField
            End Get
            Set
                If (Object.ReferenceEquals(Me.valorField, value) <> true) Then
                    Me.valorField = value
                    Me.RaisePropertyChanged("valor")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Defaults to 0 when the element is absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property IdMensaje() As Integer
            Get
                ' An absent IdMensaje reads as 0, the same value as an explicit 0 in the message.
                Return Me.IdMensajeField
            End Get
            Set
                ' Compared by value. Assigning the current number raises no notification.
                If (Me.IdMensajeField.Equals(value) <> true) Then
                    Me.IdMensajeField = value
                    Me.RaisePropertyChanged("IdMensaje")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises the event with Me as sender, so one handler attached to many Mensaje objects can
        ''' tell which one changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
