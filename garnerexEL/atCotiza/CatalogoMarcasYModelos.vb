' Declares data contracts for a catalogue of brands and models, each built from nullable Long keys
' and strings that raise PropertyChanged when a value changes. Record1, Record6 and Record3 each
' carry VG_Usuario and VG_Password strings alongside one or two Long keys. Record carries a
' cve_marca key with a des_marca text. Every member is marked IsRequired, so deserializing a
' message that lacks one of the elements fails, while a Nothing value is still written and read
' back as a nil element. Unknown elements are kept in ExtensionData, so an instance that is read
' and then sent again keeps them.
Option Strict On
Option Explicit On


Namespace atCotiza
    
    ''' <summary>
    ''' Carries the credential strings and one cve_clasif key.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Record1", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Record1
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Collects incoming elements this contract does not declare, for the data contract
        ''' serializer to write back out. NonSerialized leaves it out of binary serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' These fields carry no OptionalField attribute, so a binary stream that lacks any of them
        ''' fails to deserialize.
        ''' </summary>
        Private VG_PasswordField As String
        
        Private VG_UsuarioField As String
        
        ''' <summary>
        ''' Nullable, so "no key given" (HasValue False) is distinct from a key of zero. With no
        ''' value it is sent as a nil element, not omitted.
        ''' </summary>
        Private cve_clasifField As System.Nullable(Of Long)
        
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
        ''' IsRequired means a received Record1 without a VG_Password element raises a
        ''' SerializationException rather than leaving the property Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property VG_Password() As String
            Get
                Return Me.VG_PasswordField
            End Get
            Set
                ' Compares by reference: a distinct String with the same text still counts as a
                ' change and raises PropertyChanged.
                If (Object.ReferenceEquals(Me.VG_PasswordField, value) <> true) Then
                    Me.VG_PasswordField = value
                    Me.RaisePropertyChanged("VG_Password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property VG_Usuario() As String
            Get
                Return Me.VG_UsuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VG_UsuarioField, value) <> true) Then
                    Me.VG_UsuarioField = value
                    Me.RaisePropertyChanged("VG_Usuario")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property cve_clasif() As System.Nullable(Of Long)
            Get
                Return Me.cve_clasifField
            End Get
            Set
                ' Nullable Equals compares values. Setting 7 while the field holds 7 changes
                ' nothing, and setting Nothing while it has no value changes nothing. Going from 7
                ' to Nothing, or from Nothing to 7, stores the value and raises PropertyChanged.
                If (Me.cve_clasifField.Equals(value) <> true) Then
                    Me.cve_clasifField = value
                    Me.RaisePropertyChanged("cve_clasif")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent is a no-op when nothing is subscribed, so the setters need no null check.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Pairs a numeric brand key with its description text and holds no credentials.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Record", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Record
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Keeps undeclared incoming elements for a later send; it is not part of binary
        ''' serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nothing means the key is absent; a real key of zero would have HasValue True.
        ''' </summary>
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
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property cve_marca() As System.Nullable(Of Long)
            Get
                Return Me.cve_marcaField
            End Get
            Set
                ' Value comparison, as for cve_clasif: an equal number or a repeated Nothing
                ' raises no event.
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
                ' Reference comparison: the same text in a new String instance still raises
                ' PropertyChanged for des_marca.
                If (Object.ReferenceEquals(Me.des_marcaField, value) <> true) Then
                    Me.des_marcaField = value
                    Me.RaisePropertyChanged("des_marca")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the credential strings with two keys, cve_vehiculo and num_liga, both required on
    ''' the wire.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Record6", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Record6
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds undeclared elements of a received Record6 so they survive a read and a resend.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private VG_PasswordField As String
        
        Private VG_UsuarioField As String
        
        ''' <summary>
        ''' Each of the two nullable keys is sent as nil when it has no value, because IsRequired
        ''' forces the element to be present.
        ''' </summary>
        Private cve_vehiculoField As System.Nullable(Of Long)
        
        Private num_ligaField As System.Nullable(Of Long)
        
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
        ''' A received message missing this element fails deserialization instead of leaving the
        ''' value Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property VG_Password() As String
            Get
                Return Me.VG_PasswordField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VG_PasswordField, value) <> true) Then
                    Me.VG_PasswordField = value
                    Me.RaisePropertyChanged("VG_Password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property VG_Usuario() As String
            Get
                Return Me.VG_UsuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VG_UsuarioField, value) <> true) Then
                    Me.VG_UsuarioField = value
                    Me.RaisePropertyChanged("VG_Usuario")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property cve_vehiculo() As System.Nullable(Of Long)
            Get
                Return Me.cve_vehiculoField
            End Get
            Set
                ' Value comparison: assigning the number already held, or Nothing when the field
                ' already has no value, skips the event.
                If (Me.cve_vehiculoField.Equals(value) <> true) Then
                    Me.cve_vehiculoField = value
                    Me.RaisePropertyChanged("cve_vehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property num_liga() As System.Nullable(Of Long)
            Get
                Return Me.num_ligaField
            End Get
            Set
                ' Same value rule for num_liga, which changes independently of cve_vehiculo, each
                ' raising its own notification.
                If (Me.num_ligaField.Equals(value) <> true) Then
                    Me.num_ligaField = value
                    Me.RaisePropertyChanged("num_liga")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Listeners receive the exact property name string passed here, so it must match the
        ''' property it names.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the credential strings with two keys, cve_armadora and cve_categoria.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Record3", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Record3
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Preserves elements of a received Record3 that this contract does not declare.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private VG_PasswordField As String
        
        Private VG_UsuarioField As String
        
        ''' <summary>
        ''' Nullable so that an unset key can be told apart from zero; it is written as nil when it
        ''' has no value.
        ''' </summary>
        Private cve_armadoraField As System.Nullable(Of Long)
        
        Private cve_categoriaField As System.Nullable(Of Long)
        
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
        ''' Required on the wire: deserialization rejects a Record3 whose message lacks VG_Password.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property VG_Password() As String
            Get
                Return Me.VG_PasswordField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VG_PasswordField, value) <> true) Then
                    Me.VG_PasswordField = value
                    Me.RaisePropertyChanged("VG_Password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property VG_Usuario() As String
            Get
                Return Me.VG_UsuarioField
            End Get
            Set
                ' Reference test again: only a different String instance, or a change to or from
                ' Nothing, raises PropertyChanged.
                If (Object.ReferenceEquals(Me.VG_UsuarioField, value) <> true) Then
                    Me.VG_UsuarioField = value
                    Me.RaisePropertyChanged("VG_Usuario")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property cve_armadora() As System.Nullable(Of Long)
            Get
                Return Me.cve_armadoraField
            End Get
            Set
                ' Value comparison: assigning 3 while the field holds 3 raises nothing, while
                ' going from 3 to Nothing raises PropertyChanged.
                If (Me.cve_armadoraField.Equals(value) <> true) Then
                    Me.cve_armadoraField = value
                    Me.RaisePropertyChanged("cve_armadora")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property cve_categoria() As System.Nullable(Of Long)
            Get
                Return Me.cve_categoriaField
            End Get
            Set
                ' Same value rule for cve_categoria, with its own notification name.
                If (Me.cve_categoriaField.Equals(value) <> true) Then
                    Me.cve_categoriaField = value
                    Me.RaisePropertyChanged("cve_categoria")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by all four setters of Record3; each passes the name of the property it changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
