' Client-side contracts and a ClientBase proxy for calling the remote ImpresionSegmentacion
' operation. Token carries the usuario, password and referencia strings. ACImpresionClient puts a
' Token and an input string into an Entrada message, with the Token as a SOAP header and the
' string as the wrapped body, and sends it over the channel that ClientBase opens. It then reads
' the reply's Salida body, and the synchronous string overload returns only strSalida. Error is a
' separate data contract with message, origin and stack-trace strings, and nothing in this file
' creates or reads it.
Option Strict On
Option Explicit On


Namespace aImprime
    
    ''' <summary>
    ''' Data contract for the credentials sent as a message header. Its property setters compare by
    ''' reference, so assigning the very same string instance raises no PropertyChanged event. An
    ''' equal string held in a different instance still counts as a change and raises the event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Token", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect"),  _
     System.SerializableAttribute()>  _
    Public Class Token
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Keeps any members that arrive in a message but that this contract does not declare, so
        ''' they can be written back on a later send. NonSerialized keeps this field out of binary
        ''' serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization of an older payload without this member
        ''' succeed, leaving the field Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private passwordField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private referenciaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private usuarioField As String
        
        ''' <summary>
        ''' Hidden from property grids, and used only by the data contract serializer for
        ''' round-tripping unknown members.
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
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                ' For example, assigning "abc" twice from the same variable skips the event, but
                ' assigning a new string built with the same text raises it again.
                If (Object.ReferenceEquals(Me.passwordField, value) <> true) Then
                    Me.passwordField = value
                    Me.RaisePropertyChanged("password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property referencia() As String
            Get
                Return Me.referenciaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.referenciaField, value) <> true) Then
                    Me.referenciaField = value
                    Me.RaisePropertyChanged("referencia")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises the event with the exact member name given. With no handlers attached, RaiseEvent
        ''' does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same pattern as Token: optional string members, an extension data bag, and
    ''' reference-comparing setters that raise PropertyChanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect"),  _
     System.SerializableAttribute()>  _
    Public Class [Error]
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MensajeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrigenField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StackTraceField As String
        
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
        Public Property Mensaje() As String
            Get
                Return Me.MensajeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MensajeField, value) <> true) Then
                    Me.MensajeField = value
                    Me.RaisePropertyChanged("Mensaje")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Origen() As String
            Get
                Return Me.OrigenField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OrigenField, value) <> true) Then
                    Me.OrigenField = value
                    Me.RaisePropertyChanged("Origen")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StackTrace() As String
            Get
                Return Me.StackTraceField
            End Get
            Set
                ' Only a different string instance counts as a change, so re-assigning the same
                ' instance keeps subscribers quiet.
                If (Object.ReferenceEquals(Me.StackTraceField, value) <> true) Then
                    Me.StackTraceField = value
                    Me.RaisePropertyChanged("StackTrace")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Proxy over the IACImpresion contract. Each constructor passes its arguments to ClientBase,
    ''' which resolves the endpoint either from configuration by name or from the given binding and
    ''' address. Calls go through MyBase.Channel, so channel and communication failures propagate to
    ''' the caller.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ACImpresionClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.aImprime.IACImpresion)
        Implements garnerex.EL.aImprime.IACImpresion
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Message-level overload that forwards the caller's Entrada unchanged and returns the raw
        ''' Salida.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ImpresionSegmentacion(ByVal request As garnerex.EL.aImprime.Entrada) As garnerex.EL.aImprime.Salida Implements garnerex.EL.aImprime.IACImpresion.ImpresionSegmentacion
            Return MyBase.Channel.ImpresionSegmentacion(request)
        End Function
        
        ''' <summary>
        ''' Convenience overload: builds a new Entrada from the two arguments and then goes through
        ''' the interface cast. The cast is what routes the call to the message-level implementation
        ''' above rather than back to this overload. The method returns only strSalida, so a reply
        ''' with an empty body yields Nothing.
        ''' </summary>
        Public Function ImpresionSegmentacion(ByVal Token As garnerex.EL.aImprime.Token, ByVal strEntrada As String) As String
            Dim inValue As New garnerex.EL.aImprime.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Dim retVal As garnerex.EL.aImprime.Salida = CType(Me,garnerex.EL.aImprime.IACImpresion).ImpresionSegmentacion(inValue)
            Return retVal.strSalida
        End Function
        
        ''' <summary>
        ''' Asynchronous message-level overload. The returned task completes, or faults, according
        ''' to the underlying channel call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ImpresionSegmentacionAsync(ByVal request As garnerex.EL.aImprime.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aImprime.Salida) Implements garnerex.EL.aImprime.IACImpresion.ImpresionSegmentacionAsync
            Return MyBase.Channel.ImpresionSegmentacionAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the Entrada just like the synchronous wrapper, but returns Task(Of Salida) rather
        ''' than a string, so callers must read strSalida themselves once the task completes.
        ''' </summary>
        Public Function ImpresionSegmentacionAsync(ByVal Token As garnerex.EL.aImprime.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of garnerex.EL.aImprime.Salida)
            Dim inValue As New garnerex.EL.aImprime.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aImprime.IACImpresion).ImpresionSegmentacionAsync(inValue)
        End Function
    End Class
    ''' <summary>
    ''' Wrapped message contract: the Token travels as a SOAP header and strEntrada as the single
    ''' body element inside an Entrada wrapper.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="Entrada", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class Entrada
        
        ''' <summary>
        ''' Sent as a header, not in the body. When left Nothing, the message carries no credentials
        ''' for the service to read.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://tempuri.org/")>  _
        Public Token As Token
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public strEntrada As String
    End Class
    
    ''' <summary>
    ''' Reply message contract whose wrapped body holds a single string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="Salida", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class Salida
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public strSalida As String
    End Class
    
End Namespace
