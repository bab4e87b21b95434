' Defines the client side of a remote service call: a data contract for error details, a client
' built on ClientBase, and the request and reply message contracts that client exchanges. Callers
' either build an Entrada themselves and call the interface members, or pass a token and an input
' string to the convenience overloads, which pack them into a new Entrada and forward through the
' same channel. Each operation has a blocking form and a Task-returning form. Only the blocking
' convenience forms unwrap the reply to its strSalida string. The Error type is serialized on its
' own and shares no state with the client.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace aCotiza
    
    ''' <summary>
    ''' The wire name "Error" and this namespace must stay as they are, or the serializer stops
    ''' matching the service's contract. The class name is bracketed only because Error is a VB
    ''' keyword. This is a different CLR type from garnerex.EL.aEmite.Error, although both map to
    ''' the same contract, so neither converts to the other.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect"),  _
     System.SerializableAttribute()>  _
    Public Class [Error]
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Collects elements found in incoming data that have no matching member, so re-serializing
        ''' the object writes them back out. NonSerialized keeps it out of binary formatting, which
        ''' the Serializable attribute also allows.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a binary stream that lacks this field still deserialize, leaving the
        ''' field Nothing; the two fields below behave the same way.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MensajeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrigenField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StackTraceField As String
        
        ''' <summary>
        ''' Hidden from property grids. The data contract serializer reaches this through
        ''' IExtensibleDataObject, not as a data member.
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
        ''' No member sets an Order, so the data contract serializer writes them alphabetically:
        ''' Mensaje, Origen, StackTrace. Renaming a property changes its element name, and the
        ''' service's value then lands in ExtensionData instead.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Mensaje() As String
            Get
                Return Me.MensajeField
            End Get
            Set
                ' The check is by reference, not by text. Assigning a different String instance
                ' with the same text still stores it and raises PropertyChanged, while assigning
                ' Nothing over Nothing raises nothing. The other setters here follow the same
                ' rule.
                If (Object.ReferenceEquals(Me.MensajeField, value) <> true) Then
                    Me.MensajeField = value
                    ' Listeners compare this literal to the property name, and it does not follow
                    ' a rename automatically.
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
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so the setters work with no
        ''' subscribers.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Every call goes through MyBase.Channel, which ClientBase creates on first use, so the owner
    ''' must close or abort the instance when done. Each operation appears twice: once taking a full
    ''' Entrada (the interface member) and once taking its parts.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ACCotizacionClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.aCotiza.IACCotizacion)
        Implements garnerex.EL.aCotiza.IACCotizacion
        
        ''' <summary>
        ''' Takes binding and address from configuration. With no name, ClientBase needs exactly one
        ''' endpoint configured for the contract.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' remoteAddress replaces only the address from the named configuration entry; the binding
        ''' still comes from that entry.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Uses no configuration file; both binding and address come from code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Forwards the caller's Entrada unchanged, so the caller must fill Token (sent as a
        ''' header) and strEntrada (sent in the body).
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CotizaAuto(ByVal request As garnerex.EL.aCotiza.Entrada) As garnerex.EL.aCotiza.Salida Implements garnerex.EL.aCotiza.IACCotizacion.CotizaAuto
            Return MyBase.Channel.CotizaAuto(request)
        End Function
        
        ''' <summary>
        ''' Builds a new Entrada on each call and returns only strSalida from the reply.
        ''' Communication errors and service faults come out as exceptions from the channel call,
        ''' not as a return value.
        ''' </summary>
        Public Function CotizaAuto(ByVal Token As garnerex.EL.aCotiza.Token, ByVal strEntrada As String) As String
            Dim inValue As garnerex.EL.aCotiza.Entrada = New garnerex.EL.aCotiza.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            ' The cast routes the call to the interface member taking an Entrada rather than back
            ' into this overload.
            Dim retVal As garnerex.EL.aCotiza.Salida = CType(Me,garnerex.EL.aCotiza.IACCotizacion).CotizaAuto(inValue)
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CotizaAutoAsync(ByVal request As garnerex.EL.aCotiza.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aCotiza.Salida) Implements garnerex.EL.aCotiza.IACCotizacion.CotizaAutoAsync
            Return MyBase.Channel.CotizaAutoAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the blocking overload, this returns the whole Salida task, so the caller reads
        ''' strSalida after awaiting. The Entrada is built before the call starts.
        ''' </summary>
        Public Function CotizaAutoAsync(ByVal Token As garnerex.EL.aCotiza.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of garnerex.EL.aCotiza.Salida)
            Dim inValue As garnerex.EL.aCotiza.Entrada = New garnerex.EL.aCotiza.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aCotiza.IACCotizacion).CotizaAutoAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Same request and reply types as CotizaAuto; only the remote operation invoked differs.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CotizaAuto_AS(ByVal request As garnerex.EL.aCotiza.Entrada) As garnerex.EL.aCotiza.Salida Implements garnerex.EL.aCotiza.IACCotizacion.CotizaAuto_AS
            Return MyBase.Channel.CotizaAuto_AS(request)
        End Function
        
        Public Function CotizaAuto_AS(ByVal Token As garnerex.EL.aCotiza.Token, ByVal strEntrada As String) As String
            Dim inValue As garnerex.EL.aCotiza.Entrada = New garnerex.EL.aCotiza.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Dim retVal As garnerex.EL.aCotiza.Salida = CType(Me,garnerex.EL.aCotiza.IACCotizacion).CotizaAuto_AS(inValue)
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CotizaAuto_ASAsync(ByVal request As garnerex.EL.aCotiza.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aCotiza.Salida) Implements garnerex.EL.aCotiza.IACCotizacion.CotizaAuto_ASAsync
            Return MyBase.Channel.CotizaAuto_ASAsync(request)
        End Function
        
        Public Function CotizaAuto_ASAsync(ByVal Token As garnerex.EL.aCotiza.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of garnerex.EL.aCotiza.Salida)
            Dim inValue As garnerex.EL.aCotiza.Entrada = New garnerex.EL.aCotiza.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aCotiza.IACCotizacion).CotizaAuto_ASAsync(inValue)
        End Function
        
        ''' <summary>
        ''' A third operation with the same Entrada and Salida shapes. Its convenience overloads
        ''' below wrap and unwrap exactly as CotizaAuto does.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CotizaWsAuto(ByVal request As garnerex.EL.aCotiza.Entrada) As garnerex.EL.aCotiza.Salida Implements garnerex.EL.aCotiza.IACCotizacion.CotizaWsAuto
            Return MyBase.Channel.CotizaWsAuto(request)
        End Function
        
        Public Function CotizaWsAuto(ByVal Token As garnerex.EL.aCotiza.Token, ByVal strEntrada As String) As String
            Dim inValue As garnerex.EL.aCotiza.Entrada = New garnerex.EL.aCotiza.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Dim retVal As garnerex.EL.aCotiza.Salida = CType(Me,garnerex.EL.aCotiza.IACCotizacion).CotizaWsAuto(inValue)
            Return retVal.strSalida
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CotizaWsAutoAsync(ByVal request As garnerex.EL.aCotiza.Entrada) As System.Threading.Tasks.Task(Of garnerex.EL.aCotiza.Salida) Implements garnerex.EL.aCotiza.IACCotizacion.CotizaWsAutoAsync
            Return MyBase.Channel.CotizaWsAutoAsync(request)
        End Function
        
        Public Function CotizaWsAutoAsync(ByVal Token As garnerex.EL.aCotiza.Token, ByVal strEntrada As String) As System.Threading.Tasks.Task(Of garnerex.EL.aCotiza.Salida)
            Dim inValue As garnerex.EL.aCotiza.Entrada = New garnerex.EL.aCotiza.Entrada()
            inValue.Token = Token
            inValue.strEntrada = strEntrada
            Return CType(Me,garnerex.EL.aCotiza.IACCotizacion).CotizaWsAutoAsync(inValue)
        End Function
    End Class
    ''' <summary>
    ''' strEntrada travels inside a body element named Entrada, while Token travels separately as a
    ''' message header. The service therefore reads the two from different parts of the envelope,
    ''' and the wrapper name and namespace must match what it expects.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="Entrada", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class Entrada
        
        ''' <summary>
        ''' A plain public field, so setting it raises no change notification. Each convenience
        ''' overload sets it before sending.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://tempuri.org/")>  _
        Public Token As Token
        
        ''' <summary>
        ''' Order 0 and the only body member; any members added later need higher orders to keep
        ''' this one first.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public strEntrada As String
    End Class
    
    ''' <summary>
    ''' strSalida, the single body member, is read from inside an element named Salida; nothing is
    ''' taken from headers.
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
