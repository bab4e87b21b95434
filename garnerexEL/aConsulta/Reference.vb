' Describes the data and message shapes of a remote query service, plus a client proxy that calls
' it over a service channel. Token carries user, password and reference strings, and Error carries
' message, origin and stack-trace strings. Both keep unknown incoming members in ExtensionData and
' raise PropertyChanged when a member is assigned a different reference. Entrada wraps a Token and
' an input string as message headers, and Salida returns a single output string in the body.
' PCConsultasClient exposes two operations, each as a raw Entrada-to-Salida call forwarded to the
' channel and as convenience overloads that build the Entrada themselves.
Option Strict On
Option Explicit On


Namespace aConsulta
    
    ''' <summary>
    ''' Data contract sent with each request. Its three string members are optional, so a payload
    ''' that omits one leaves that field Nothing rather than failing deserialization.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Token", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.PersonaConnect")>  _
    Public Class Token
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members found in an incoming payload that this contract does not declare, so they
        ''' can be written back out on a later send. It is marked NonSerialized so
        ''' Serializable-style formatters skip it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets Serializable-style deserialization accept streams that lack this
        ''' field, leaving it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private passwordField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private referenciaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private usuarioField As String
        
        ''' <summary>
        ''' Hidden from property grids and present only to satisfy IExtensibleDataObject for the
        ''' serializer. It is set without raising PropertyChanged.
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
                ' Compares by reference, not by text. Assigning a new String instance equal to the
                ' old one, for example one built by concatenation, still stores it and raises the
                ' event. Assigning the same instance, or Nothing over Nothing, does nothing.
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
        
        ''' <summary>
        ''' Listeners receive the property name passed to RaisePropertyChanged; no event fires for
        ''' ExtensionData.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is subscribed, so the setters may call this
        ''' unconditionally.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape and change rules as Token, but carries error text: message, origin and stack
    ''' trace. Its StackTrace property is plain data and unrelated to Exception.StackTrace.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.PersonaConnect")>  _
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
                ' Same reference check as in Token: only a different String instance triggers the
                ' store and the event.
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
    ''' Wrapped request message for both operations. Its two members travel as message headers
    ''' rather than in the body, so the Entrada wrapper element carries no body members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="Entrada", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class [Entrada]
        
        ''' <summary>
        ''' Credentials for the call, sent as a header element containing the Token data contract.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute(Namespace:="http://tempuri.org/")>  _
        Public Token As aConsulta.Token
        
        <System.ServiceModel.MessageHeaderAttribute(Namespace:="http://tempuri.org/")>  _
        Public strEntrada As String
        
        ''' <summary>
        ''' Leaves Token and strEntrada as Nothing; the client's convenience overloads fill them
        ''' afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills both headers at once. Each parameter shares its field's name, so Me. is needed to
        ''' reach the field.
        ''' </summary>
        Public Sub New(ByVal Token As aConsulta.Token, ByVal strEntrada As String)
            MyBase.New
            Me.Token = Token
            Me.strEntrada = strEntrada
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped response message. strSalida is its single body member, so the service's result
    ''' reaches the caller only through it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="Salida", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class [Salida]
        
        ''' <summary>
        ''' Order 0 places it first inside the Salida wrapper; with a single member, order matters
        ''' only if more body members are added.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public strSalida As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal strSalida As String)
            MyBase.New
            Me.strSalida = strSalida
        End Sub
    End Class
    
    ''' <summary>
    ''' Proxy that opens a channel to IPCConsultas through ClientBase. Each operation exists as a
    ''' request/response form, a convenience form, and asynchronous counterparts of both. The raw
    ''' forms forward to Channel, and the convenience forms build an Entrada and call the raw ones
    ''' through the interface.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class PCConsultasClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.aConsulta.IPCConsultas)
        Implements garnerex.EL.aConsulta.IPCConsultas
        
        ''' <summary>
        ''' Uses the endpoint configured for IPCConsultas in the application configuration.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint from configuration, which is needed when more than one endpoint
        ''' for the contract is configured.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the configured endpoint's binding but replaces its address with the given URI
        ''' string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration entry, because the caller supplies both binding and address
        ''' directly.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Forwards the whole Entrada to the channel, so headers and body are serialized exactly as
        ''' the message contracts describe.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ConsultaPersonas(ByVal request As garnerex.EL.aConsulta.Entrada) As garnerex.EL.aConsulta.Salida Implements garnerex.EL.aConsulta.IPCConsultas.ConsultaPersonas
            Return MyBase.Channel.ConsultaPersonas(request)
        End Function
        
        ''' <summary>
        ''' Wraps the two arguments into an Entrada and returns only the strSalida text of the
        ''' reply, so callers get a String instead of a Salida.
        ''' </summary>
        Public Function ConsultaPersonas(ByVal Token As aConsulta.Token, ByVal strEntrada As String) As String
            Dim inValue As aConsulta.Entrada = New aConsulta.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            ' Calls through the interface, so the request-typed overload above runs and both forms
            ' share one channel path.
            Dim retVal As garnerex.EL.aConsulta.Salida = CType(Me,garnerex.EL.aConsulta.IPCConsultas).ConsultaPersonas(inValue)
            ' Expects a Salida from the channel; its strSalida may still be Nothing if the reply
            ' body omitted it.
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ConsultaPersonasAsync(ByVal request As garnerex.EL.aConsulta.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aConsulta.Salida) Implements garnerex.EL.aConsulta.IPCConsultas.ConsultaPersonasAsync
            Return MyBase.Channel.ConsultaPersonasAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous convenience form, this returns a Task of the whole Salida, so
        ''' awaiting callers must read strSalida themselves.
        ''' </summary>
        Public Function ConsultaPersonasAsync(ByVal Token As aConsulta.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of aConsulta.Salida)
            Dim inValue As aConsulta.Entrada = New aConsulta.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aConsulta.IPCConsultas).ConsultaPersonasAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Second operation on the same channel: same Entrada in, Salida out, with the same Token
        ''' header rules.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ConsultaDireccionesPersona(ByVal request As garnerex.EL.aConsulta.Entrada) As garnerex.EL.aConsulta.Salida Implements garnerex.EL.aConsulta.IPCConsultas.ConsultaDireccionesPersona
            Return MyBase.Channel.ConsultaDireccionesPersona(request)
        End Function
        
        ''' <summary>
        ''' Same wrapping and unwrapping as the synchronous ConsultaPersonas convenience overload.
        ''' </summary>
        Public Function ConsultaDireccionesPersona(ByVal Token As aConsulta.Token, ByVal strEntrada As String) As String
            Dim inValue As aConsulta.Entrada = New aConsulta.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Dim retVal As garnerex.EL.aConsulta.Salida = CType(Me,garnerex.EL.aConsulta.IPCConsultas).ConsultaDireccionesPersona(inValue)
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ConsultaDireccionesPersonaAsync(ByVal request As garnerex.EL.aConsulta.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aConsulta.Salida) Implements garnerex.EL.aConsulta.IPCConsultas.ConsultaDireccionesPersonaAsync
            Return MyBase.Channel.ConsultaDireccionesPersonaAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the Entrada like the other convenience forms and hands back the unawaited Task of
        ''' Salida.
        ''' </summary>
        Public Function ConsultaDireccionesPersonaAsync(ByVal Token As aConsulta.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of aConsulta.Salida)
            Dim inValue As aConsulta.Entrada = New aConsulta.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aConsulta.IPCConsultas).ConsultaDireccionesPersonaAsync(inValue)
        End Function
    End Class
End Namespace
