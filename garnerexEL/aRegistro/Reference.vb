' Defines the message types and the client proxy for a remote registration service reached through
' WCF. A caller fills a Token with user, password and reference strings. The caller passes the
' Token with an input string to a PCRegistroClient method, which packs both into an Entrada
' message, sends it through the channel typed by the IPCRegistro contract, and returns the
' strSalida text of the Salida reply. Token and Error are data contracts that raise
' PropertyChanged when a member changes and keep unrecognised XML in ExtensionData. Each of the
' three operations has a blocking form and a Task-returning form that share one action name.
Option Strict On
Option Explicit On


Namespace aRegistro
    
    ''' <summary>
    ''' Credential and reference block sent with each request inside Entrada. Its three string
    ''' members are not marked required, so a message that lacks any of them still deserializes,
    ''' leaving that member Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Token", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.PersonaConnect"),  _
     System.SerializableAttribute()>  _
    Public Class Token
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the elements of a received Token that this contract does not declare, so an
        ''' instance that is read and then sent again carries them along. NonSerialized keeps this
        ''' field out of binary serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization of a stream without this field succeed,
        ''' leaving it Nothing; the other two string fields follow the same rule.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private passwordField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private referenciaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private usuarioField As String
        
        ''' <summary>
        ''' The data contract serializer fills and reads this through IExtensibleDataObject.
        ''' Browsable(false) only hides it from property grids.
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
                ' The test is by reference, not by text. Assigning a different String instance
                ' that holds the same characters still stores it and raises PropertyChanged, while
                ' assigning the instance already held does nothing. Assigning Nothing over Nothing
                ' also does nothing.
                If (Object.ReferenceEquals(Me.passwordField, value) <> true) Then
                    Me.passwordField = value
                    ' The name passed must match the property name exactly, including its
                    ' lower-case first letter, or listeners bound to "password" will not refresh.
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
                ' Same reference test as password, so an equal but distinct string still counts as
                ' a change.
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
        ''' RaiseEvent does nothing when no handler is attached, so the setters can call this
        ''' without checking. Being Protected, it can also be called from a derived class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Fault detail the service can return instead of a Salida on the three blocking operations.
    ''' The client receives it as FaultException(Of Error), with this object as Detail and its
    ''' message, source and stack trace filled from the reply.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.PersonaConnect"),  _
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
        
        ''' <summary>
        ''' Holds the text the service sent; it is unrelated to the stack of any local exception.
        ''' </summary>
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
    ''' Request message wrapped in an element named Entrada. Both fields are marked MessageHeader,
    ''' so Token and strEntrada travel in the SOAP header, not as members of the wrapped body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="Entrada", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class Entrada
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://tempuri.org/")>  _
        Public Token As garnerex.EL.aRegistro.Token
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://tempuri.org/")>  _
        Public strEntrada As String
        
        ''' <summary>
        ''' Used by the client's convenience overloads, which then set both fields before sending.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Token As garnerex.EL.aRegistro.Token, ByVal strEntrada As String)
            MyBase.New
            Me.Token = Token
            Me.strEntrada = strEntrada
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message wrapped in an element named Salida. Its single body member, strSalida, carries
    ''' the string the service returns.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="Salida", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class Salida
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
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
    ''' Proxy over a ClientBase channel for IPCRegistro. Each operation has a form taking a
    ''' ready-made Entrada or Salida message and a form taking Token and strEntrada directly; the
    ''' second form builds the message itself.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class PCRegistroClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.aRegistro.IPCRegistro)
        Implements garnerex.EL.aRegistro.IPCRegistro
        
        ''' <summary>
        ''' Uses the single endpoint configured for the contract named aRegistro.IPCRegistro.
        ''' Construction fails when the configuration holds no such endpoint or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The given address replaces the one in the named endpoint configuration, while its
        ''' binding and behaviours are kept.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely from code, with no configuration entry needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RegistraPersona(ByVal request As garnerex.EL.aRegistro.Entrada) As garnerex.EL.aRegistro.Salida Implements garnerex.EL.aRegistro.IPCRegistro.RegistraPersona
            Return MyBase.Channel.RegistraPersona(request)
        End Function
        
        ''' <summary>
        ''' Convenience form: wraps Token and strEntrada in a new Entrada, sends it, and returns
        ''' only the reply text. For example, a Token with usuario, password and referencia set,
        ''' plus a request string, yields the service's strSalida string.
        ''' </summary>
        Public Function RegistraPersona(ByVal Token As garnerex.EL.aRegistro.Token, ByVal strEntrada As String) As String
            Dim inValue As garnerex.EL.aRegistro.Entrada = New garnerex.EL.aRegistro.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            ' Casting Me to IPCRegistro calls the message-taking implementation above, instead of
            ' choosing an overload by the argument types at this point.
            Dim retVal As garnerex.EL.aRegistro.Salida = CType(Me,garnerex.EL.aRegistro.IPCRegistro).RegistraPersona(inValue)
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RegistraPersonaAsync(ByVal request As garnerex.EL.aRegistro.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aRegistro.Salida) Implements garnerex.EL.aRegistro.IPCRegistro.RegistraPersonaAsync
            Return MyBase.Channel.RegistraPersonaAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the blocking convenience form, this returns the whole Task(Of Salida), so the
        ''' caller awaits it and reads strSalida itself.
        ''' </summary>
        Public Function RegistraPersonaAsync(ByVal Token As garnerex.EL.aRegistro.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of garnerex.EL.aRegistro.Salida)
            Dim inValue As garnerex.EL.aRegistro.Entrada = New garnerex.EL.aRegistro.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aRegistro.IPCRegistro).RegistraPersonaAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RegistraDireccionPersona(ByVal request As garnerex.EL.aRegistro.Entrada) As garnerex.EL.aRegistro.Salida Implements garnerex.EL.aRegistro.IPCRegistro.RegistraDireccionPersona
            Return MyBase.Channel.RegistraDireccionPersona(request)
        End Function
        
        ''' <summary>
        ''' Same wrapping as RegistraPersona, aimed at the RegistraDireccionPersona operation.
        ''' </summary>
        Public Function RegistraDireccionPersona(ByVal Token As garnerex.EL.aRegistro.Token, ByVal strEntrada As String) As String
            Dim inValue As garnerex.EL.aRegistro.Entrada = New garnerex.EL.aRegistro.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Dim retVal As garnerex.EL.aRegistro.Salida = CType(Me,garnerex.EL.aRegistro.IPCRegistro).RegistraDireccionPersona(inValue)
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RegistraDireccionPersonaAsync(ByVal request As garnerex.EL.aRegistro.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aRegistro.Salida) Implements garnerex.EL.aRegistro.IPCRegistro.RegistraDireccionPersonaAsync
            Return MyBase.Channel.RegistraDireccionPersonaAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the unread Task, so the Salida must be unwrapped by the caller.
        ''' </summary>
        Public Function RegistraDireccionPersonaAsync(ByVal Token As garnerex.EL.aRegistro.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of garnerex.EL.aRegistro.Salida)
            Dim inValue As garnerex.EL.aRegistro.Entrada = New garnerex.EL.aRegistro.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aRegistro.IPCRegistro).RegistraDireccionPersonaAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ConsultaRegistraPersona(ByVal request As garnerex.EL.aRegistro.Entrada) As garnerex.EL.aRegistro.Salida Implements garnerex.EL.aRegistro.IPCRegistro.ConsultaRegistraPersona
            Return MyBase.Channel.ConsultaRegistraPersona(request)
        End Function
        
        ''' <summary>
        ''' Same wrapping again, for the ConsultaRegistraPersona operation, returning only
        ''' strSalida.
        ''' </summary>
        Public Function ConsultaRegistraPersona(ByVal Token As garnerex.EL.aRegistro.Token, ByVal strEntrada As String) As String
            Dim inValue As garnerex.EL.aRegistro.Entrada = New garnerex.EL.aRegistro.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Dim retVal As garnerex.EL.aRegistro.Salida = CType(Me,garnerex.EL.aRegistro.IPCRegistro).ConsultaRegistraPersona(inValue)
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ConsultaRegistraPersonaAsync(ByVal request As garnerex.EL.aRegistro.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aRegistro.Salida) Implements garnerex.EL.aRegistro.IPCRegistro.ConsultaRegistraPersonaAsync
            Return MyBase.Channel.ConsultaRegistraPersonaAsync(request)
        End Function
        
        ''' <summary>
        ''' As with the other Task forms, the caller unwraps strSalida after awaiting.
        ''' </summary>
        Public Function ConsultaRegistraPersonaAsync(ByVal Token As garnerex.EL.aRegistro.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of garnerex.EL.aRegistro.Salida)
            Dim inValue As garnerex.EL.aRegistro.Entrada = New garnerex.EL.aRegistro.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aRegistro.IPCRegistro).ConsultaRegistraPersonaAsync(inValue)
        End Function
    End Class
    
    ''' <summary>
    ''' Service contract that both the channel and PCRegistroClient implement. ConfigurationName is
    ''' the contract name that endpoint entries in the application configuration must use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="aRegistro.IPCRegistro")>  _
    Public Interface IPCRegistro
        
        ''' <summary>
        ''' Action and ReplyAction identify this operation in the SOAP messages. The FaultContract
        ''' lets the service answer with typed Error detail instead of a Salida.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCRegistro/RegistraPersona", ReplyAction:="http://tempuri.org/IPCRegistro/RegistraPersonaResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IPCRegistro/RegistraPersonaErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.PersonaConnect")>  _
        Function RegistraPersona(ByVal request As Entrada) As Salida
        
        ''' <summary>
        ''' Shares the Action and ReplyAction of the blocking declaration above, so both call the
        ''' same service operation; only the blocking declaration lists the Error fault contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCRegistro/RegistraPersona", ReplyAction:="http://tempuri.org/IPCRegistro/RegistraPersonaResponse")>  _
        Function RegistraPersonaAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCRegistro/RegistraDireccionPersona", ReplyAction:="http://tempuri.org/IPCRegistro/RegistraDireccionPersonaResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IPCRegistro/RegistraDireccionPersonaErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.PersonaConnect")>  _
        Function RegistraDireccionPersona(ByVal request As Entrada) As Salida
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCRegistro/RegistraDireccionPersona", ReplyAction:="http://tempuri.org/IPCRegistro/RegistraDireccionPersonaResponse")>  _
        Function RegistraDireccionPersonaAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        ''' <summary>
        ''' Third operation, built the same way: an Entrada in, a Salida or an Error fault out.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCRegistro/ConsultaRegistraPersona", ReplyAction:="http://tempuri.org/IPCRegistro/ConsultaRegistraPersonaResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IPCRegistro/ConsultaRegistraPersonaErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.PersonaConnect")>  _
        Function ConsultaRegistraPersona(ByVal request As Entrada) As Salida
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCRegistro/ConsultaRegistraPersona", ReplyAction:="http://tempuri.org/IPCRegistro/ConsultaRegistraPersonaResponse")>  _
        Function ConsultaRegistraPersonaAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
    End Interface
End Namespace
