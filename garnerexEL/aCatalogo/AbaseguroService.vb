' Defines the wire types for a SOAP call that sends credentials plus one input string and receives
' one output string. Token holds usuario, password and referencia, and ReqObtenerMunicipioPorCP
' pairs a Token with strEntrada. ResObtenerMunicipioPorCP returns strSalida alongside an error
' string, while Error carries a message, an origin and a stack trace as plain text. Entrada and
' Salida are message contracts over the same data: Entrada puts the Token into a SOAP header and
' strEntrada into the body, and Salida carries strSalida in its body. Every data contract class
' keeps extension data for round trips and has setters that raise PropertyChanged when the stored
' reference changes.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace aCatalogo

    ''' <summary>
    ''' Serializable lets the class pass through the runtime formatters, DataContract fixes the wire
    ''' name Token and its schema namespace independently of the VB class name, and
    ''' DebuggerStepThrough makes the debugger step over these members.
    ''' </summary>
    <System.SerializableAttribute()>
    <System.Diagnostics.DebuggerStepThrough()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
     System.Runtime.Serialization.DataContractAttribute(Name:="Token", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>
    Public Class Token
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds XML elements the serializer received that match no DataMember, so they are written
        ''' back out on reserialization; NonSerialized keeps this holder out of the formatter path
        ''' enabled by Serializable.
        ''' </summary>
        <System.NonSerializedAttribute()>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField lets formatter deserialization of an older stream that lacks this field
        ''' succeed, leaving the field Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private passwordField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private referenciaField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private usuarioField As String

        ''' <summary>
        ''' Browsable False hides the extension data from property grids; it is the
        ''' IExtensibleDataObject member and carries no contract data of its own.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(False)>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' With no Order given, DataContractSerializer writes members alphabetically, so a Token
        ''' goes out as password, referencia, usuario regardless of declaration order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set(value As String)
                ' The check compares references, not text: assigning the same string instance
                ' raises nothing, while assigning a different instance holding the same
                ' characters, such as a freshly built "abc" over a stored "abc", still raises
                ' PropertyChanged.
                If (Object.ReferenceEquals(Me.passwordField, value) <> True) Then
                    Me.passwordField = value
                    Me.RaisePropertyChanged("password")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property referencia() As String
            Get
                Return Me.referenciaField
            End Get
            Set(value As String)
                If (Object.ReferenceEquals(Me.referenciaField, value) <> True) Then
                    Me.referenciaField = value
                    Me.RaisePropertyChanged("referencia")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set(value As String)
                If (Object.ReferenceEquals(Me.usuarioField, value) <> True) Then
                    Me.usuarioField = value
                    Me.RaisePropertyChanged("usuario")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Raised by each setter of this class after the field is stored, so handlers read the new
        ''' value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            ' RaiseEvent with no subscribers does nothing, so setters can call this
            ' unconditionally; Protected lets derived classes raise the same event.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


    ''' <summary>
    ''' Brackets are needed because Error is a VB keyword, and the DataContract name keeps the wire
    ''' element as Error. It is a plain data holder and does not derive from Exception.
    ''' </summary>
    <System.SerializableAttribute()>
    <System.Diagnostics.DebuggerStepThrough()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
     System.Runtime.Serialization.DataContractAttribute(Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>
    Public Class [Error]
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private MensajeField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private OrigenField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private StackTraceField As String

        <Global.System.ComponentModel.BrowsableAttribute(False)>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Mensaje() As String
            Get
                Return Me.MensajeField
            End Get
            Set(value As String)
                If (Object.ReferenceEquals(Me.MensajeField, value) <> True) Then
                    Me.MensajeField = value
                    Me.RaisePropertyChanged("Mensaje")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Origen() As String
            Get
                Return Me.OrigenField
            End Get
            Set(value As String)
                If (Object.ReferenceEquals(Me.OrigenField, value) <> True) Then
                    Me.OrigenField = value
                    Me.RaisePropertyChanged("Origen")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Holds text received in the contract and is unrelated to any local exception's trace,
        ''' since the class does not inherit Exception.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property StackTrace() As String
            Get
                Return Me.StackTraceField
            End Get
            Set(value As String)
                If (Object.ReferenceEquals(Me.StackTraceField, value) <> True) Then
                    Me.StackTraceField = value
                    Me.RaisePropertyChanged("StackTrace")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


    ''' <summary>
    ''' Request contract that nests a Token data contract with the single input string strEntrada;
    ''' here the Token travels inside the body, unlike Entrada, where it becomes a header.
    ''' </summary>
    <System.SerializableAttribute()>
    <System.Diagnostics.DebuggerStepThrough()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
     System.Runtime.Serialization.DataContractAttribute(Name:="ReqObtenerMunicipioPorCP", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>
    Public Class ReqObtenerMunicipioPorCP
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private TokenField As Token

        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private strEntradaField As String

        <Global.System.ComponentModel.BrowsableAttribute(False)>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Holds a reference to a Token; changes made to that Token's own properties raise that
        ''' Token's event, not this object's.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Token() As Token
            Get
                Return Me.TokenField
            End Get
            Set(value As Token)
                ' Replacing the Token with a new instance raises PropertyChanged here even when
                ' its usuario, password and referencia equal the old ones, because only the
                ' reference is compared.
                If (Object.ReferenceEquals(Me.TokenField, value) <> True) Then
                    Me.TokenField = value
                    Me.RaisePropertyChanged("Token")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property strEntrada() As String
            Get
                Return Me.strEntradaField
            End Get
            Set(value As String)
                If (Object.ReferenceEquals(Me.strEntradaField, value) <> True) Then
                    Me.strEntradaField = value
                    Me.RaisePropertyChanged("strEntrada")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Response contract whose two fields are independent of each other; either may be Nothing when
    ''' its element is absent from the message, since both are optional.
    ''' </summary>
    <System.SerializableAttribute()>
    <System.Diagnostics.DebuggerStepThrough()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
     System.Runtime.Serialization.DataContractAttribute(Name:="ResObtenerMunicipioPorCP", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>
    Public Class ResObtenerMunicipioPorCP
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private errorField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private strSalidaField As String

        <Global.System.ComponentModel.BrowsableAttribute(False)>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Bracketed because Error is a keyword; the wire name is lowercase error, and the type is
        ''' String, not the Error data contract declared above.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set(value As String)
                If (Object.ReferenceEquals(Me.errorField, value) <> True) Then
                    Me.errorField = value
                    Me.RaisePropertyChanged("error")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property strSalida() As String
            Get
                Return Me.strSalidaField
            End Get
            Set(value As String)
                If (Object.ReferenceEquals(Me.strSalidaField, value) <> True) Then
                    Me.strSalidaField = value
                    Me.RaisePropertyChanged("strSalida")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' IsWrapped with WrapperName Entrada makes the body a single Entrada element around strEntrada
    ''' in the given namespace, and the header member sits outside that wrapper.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),
    System.ServiceModel.MessageContractAttribute(WrapperName:="Entrada", WrapperNamespace:="http://tempuri.org/", IsWrapped:=True)>
    Public Class Entrada

        ''' <summary>
        ''' MessageHeader sends the Token as a SOAP header rather than in the body, so the
        ''' credentials are carried apart from the input string.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://tempuri.org/")>
        Public Token As Token

        ''' <summary>
        ''' Order 0 places strEntrada first in the wrapper; as the sole body member, it is also the
        ''' whole body content.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>
        Public strEntrada As String

        ''' <summary>
        ''' The parameterless constructor lets the message formatter create an empty instance and
        ''' fill its fields afterward.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Token As Token, ByVal strEntrada As String)
            MyBase.New()
            ' Me is required because the parameters shadow the fields; without it, each line would
            ' assign a parameter to itself and leave the fields Nothing.
            Me.Token = Token
            Me.strEntrada = strEntrada
        End Sub
    End Class

    ''' <summary>
    ''' Reply message contract with no header members; the Salida wrapper holds only strSalida,
    ''' unlike ResObtenerMunicipioPorCP, which also carries error.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),
    System.ServiceModel.MessageContractAttribute(WrapperName:="Salida", WrapperNamespace:="http://tempuri.org/", IsWrapped:=True)>
    Public Class Salida

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>
        Public strSalida As String

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Convenience constructor for building a reply with its output already set; the
        ''' parameterless one above serves the formatter.
        ''' </summary>
        Public Sub New(ByVal strSalida As String)
            MyBase.New()
            Me.strSalida = strSalida
        End Sub
    End Class

End Namespace
