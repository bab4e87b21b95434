' Defines the data and message types for one SOAP operation and a WCF client that calls it. The
' request carries agent, endorsement, policy, credentials and a letterhead flag. The reply carries
' a result code, a message and binary content. A caller fills a wsImpresionPolizaReq, sets it as
' the WSImpresionPolizaReq of a getWSImpresionPolizaAutos, and passes that to
' WSImpresionPolizaImplClient.getWSImpresionPolizaAutos. The client wraps it in
' getWSImpresionPolizaAutosRequest, sends it over the channel, and unwraps the reply down to
' getWSImpresionPolizaAutosResponse. Every data class keeps its values in private fields and
' raises PropertyChanged with the property's name on each set.
Namespace zImprime

    ''' <summary>
    ''' Outer element of the request body. XmlTypeAttribute places this type in the service
    ''' namespace, while its child element is unqualified.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class getWSImpresionPolizaAutos
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds whatever reference was last assigned, or Nothing if none was.
        ''' </summary>
        Private wSImpresionPolizaReqField As wsImpresionPolizaReq

        ''' <summary>
        ''' This child element is written unqualified, like the fields inside wsImpresionPolizaReq.
        ''' Leaving it Nothing omits the child element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property WSImpresionPolizaReq() As wsImpresionPolizaReq
            Get
                Return Me.wSImpresionPolizaReqField
            End Get
            Set
                Me.wSImpresionPolizaReqField = value
                ' The event fires after the field is stored, so a handler that reads the property
                ' sees the new value. It fires on every set, even when the value is unchanged.
                Me.RaisePropertyChanged("WSImpresionPolizaReq")
            End Set
        End Property

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setting properties needs no
        ''' subscribers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The name passed here must match the property name exactly, or binding code listening for
        ''' that property will not refresh. Being Protected, it can also be called from derived
        ''' classes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Inner request payload. XmlSerializer writes its six elements in the Order sequence 0 to 5,
    ''' and the peer's reader expects that sequence. The Integer and Boolean members are value
    ''' types, so they are always written, as 0 or false when never set. A String member left
    ''' Nothing is left out of the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class wsImpresionPolizaReq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Defaults to 0. That default is sent as a real value, not omitted.
        ''' </summary>
        Private agenteField As Integer

        Private endosoField As Integer

        ''' <summary>
        ''' Defaults to False. It is written as the xsd:boolean text "true" or "false".
        ''' </summary>
        Private papelMembretadoField As Boolean

        Private polizaField As Integer

        ''' <summary>
        ''' With usuario and password unset, both elements are missing from the request.
        ''' </summary>
        Private usuarioField As String

        Private passwordField As String

        ''' <summary>
        ''' Renumbering any Order value here changes the element sequence on the wire for every
        ''' request.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property agente() As Integer
            Get
                Return Me.agenteField
            End Get
            Set
                Me.agenteField = value
                Me.RaisePropertyChanged("agente")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property endoso() As Integer
            Get
                Return Me.endosoField
            End Get
            Set
                Me.endosoField = value
                Me.RaisePropertyChanged("endoso")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property papelMembretado() As Boolean
            Get
                Return Me.papelMembretadoField
            End Get
            Set
                Me.papelMembretadoField = value
                Me.RaisePropertyChanged("papelMembretado")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property poliza() As Integer
            Get
                Return Me.polizaField
            End Get
            Set
                Me.polizaField = value
                Me.RaisePropertyChanged("poliza")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                Me.usuarioField = value
                Me.RaisePropertyChanged("usuario")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
                Me.RaisePropertyChanged("password")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Reply payload. A result code, a text message and a byte array, read back in Order 0, 1, 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class wsImpresionPolizaResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Stays 0 when the reply lacks this element, so 0 cannot tell a missing code apart from a
        ''' code of zero.
        ''' </summary>
        Private codigorespField As Integer

        Private mensageField As String

        ''' <summary>
        ''' The getter returns this same array reference, so changes a caller makes to its contents
        ''' change the stored data without raising PropertyChanged.
        ''' </summary>
        Private polizaField() As Byte

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codigoresp() As Integer
            Get
                Return Me.codigorespField
            End Get
            Set
                Me.codigorespField = value
                Me.RaisePropertyChanged("codigoresp")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property mensage() As String
            Get
                Return Me.mensageField
            End Get
            Set
                Me.mensageField = value
                Me.RaisePropertyChanged("mensage")
            End Set
        End Property

        ''' <summary>
        ''' DataType base64Binary makes XmlSerializer decode the element text into bytes. For
        ''' example, four base64 characters become three bytes. A missing element leaves the
        ''' property Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", Order:=2)>  _
        Public Property poliza() As Byte()
            Get
                Return Me.polizaField
            End Get
            Set
                Me.polizaField = value
                Me.RaisePropertyChanged("poliza")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Outer element of the reply body. Its single child holds the wsImpresionPolizaResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class getWSImpresionPolizaAutosResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nothing when the reply has no WSImpresionPolizaRes element. Callers should check it
        ''' before reading codigoresp or poliza.
        ''' </summary>
        Private wSImpresionPolizaResField As wsImpresionPolizaResponse

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property WSImpresionPolizaRes() As wsImpresionPolizaResponse
            Get
                Return Me.wSImpresionPolizaResField
            End Get
            Set
                Me.wSImpresionPolizaResField = value
                Me.RaisePropertyChanged("WSImpresionPolizaRes")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<summary>
    '''Clase que encapsula todos los datos del cuerpo del mensaje de salida de un Mensaje
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getWSImpresionPolizaAutosRequest

        '''<summary>
        '''Elemento del cuerpo del mensaje.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://webservices.zurich.com.mx/", Order:=0)>  _
        Public getWSImpresionPolizaAutos As getWSImpresionPolizaAutos

        ''' <summary>
        ''' Leaves the body member Nothing. The client's convenience methods create the message this
        ''' way and assign the body afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Stores the given body object as-is. Passing Nothing sends a message with no body
        ''' element.
        ''' </summary>
        Public Sub New(ByVal getWSImpresionPolizaAutos As garnerex.EL.zImprime.getWSImpresionPolizaAutos)
            MyBase.New
            Me.getWSImpresionPolizaAutos = getWSImpresionPolizaAutos
        End Sub
    End Class

    '''<summary>
    '''Clase que encapsula todos los datos del cuerpo del mensaje de salida de un Mensaje
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getWSImpresionPolizaAutosResponse1

        '''<summary>
        '''Elemento del cuerpo del mensaje.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://webservices.zurich.com.mx/", Order:=0)>  _
        Public getWSImpresionPolizaAutosResponse As getWSImpresionPolizaAutosResponse

        ''' <summary>
        ''' Used when a reply message is created empty and its body member is filled in afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Keeps the given reply body reference unchanged.
        ''' </summary>
        Public Sub New(ByVal getWSImpresionPolizaAutosResponse As garnerex.EL.zImprime.getWSImpresionPolizaAutosResponse)
            MyBase.New
            Me.getWSImpresionPolizaAutosResponse = getWSImpresionPolizaAutosResponse
        End Sub
    End Class

    ''' <summary>
    ''' WCF proxy for the operation. ClientBase supplies the channel, and each constructor only
    ''' chooses how the endpoint's binding and address are found.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class WSImpresionPolizaImplClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.zImprime.WSImpresionPolizaImpl)
        Implements garnerex.EL.zImprime.WSImpresionPolizaImpl

        ''' <summary>
        ''' Uses the single default endpoint in configuration for this contract. ClientBase throws
        ''' if there is none, or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Picks a named endpoint from configuration. Its configured address is used.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        ''' <summary>
        ''' Takes binding settings from the named configuration entry but overrides the address with
        ''' the given string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Needs no configuration at all. Binding and address come entirely from the caller.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Explicit implementation of the contract operation. It sends the message contract through
        ''' the channel unchanged and returns the full wrapper reply.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function zImprime_WSImpresionPolizaImpl_getWSImpresionPolizaAutos(ByVal request As garnerex.EL.zImprime.getWSImpresionPolizaAutosRequest) As garnerex.EL.zImprime.getWSImpresionPolizaAutosResponse1 Implements garnerex.EL.zImprime.WSImpresionPolizaImpl.getWSImpresionPolizaAutos
            Return MyBase.Channel.getWSImpresionPolizaAutos(request)
        End Function

        ''' <summary>
        ''' Synchronous convenience call. It builds the request message around the caller's object,
        ''' sends it through the interface method above, and returns only the inner reply body.
        ''' </summary>
        Public Function getWSImpresionPolizaAutos(ByVal getWSImpresionPolizaAutos1 As garnerex.EL.zImprime.getWSImpresionPolizaAutos) As garnerex.EL.zImprime.getWSImpresionPolizaAutosResponse
            Dim inValue As garnerex.EL.zImprime.getWSImpresionPolizaAutosRequest = New garnerex.EL.zImprime.getWSImpresionPolizaAutosRequest()
            inValue.getWSImpresionPolizaAutos = getWSImpresionPolizaAutos1
            ' The cast to the interface is required because the implementing method above is
            ' published under a different name. Calling through the interface is what reaches it.
            Dim retVal As garnerex.EL.zImprime.getWSImpresionPolizaAutosResponse1 = CType(Me, garnerex.EL.zImprime.WSImpresionPolizaImpl).getWSImpresionPolizaAutos(inValue)
            ' Yields Nothing if the reply carried no body element. Exceptions from the channel
            ' propagate to the caller unchanged.
            Return retVal.getWSImpresionPolizaAutosResponse
        End Function

        ''' <summary>
        ''' Asynchronous form of the explicit implementation. The returned Task completes when the
        ''' channel delivers the reply.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function zImprime_WSImpresionPolizaImpl_getWSImpresionPolizaAutosAsync(ByVal request As garnerex.EL.zImprime.getWSImpresionPolizaAutosRequest) As System.Threading.Tasks.Task(Of garnerex.EL.zImprime.getWSImpresionPolizaAutosResponse1) Implements garnerex.EL.zImprime.WSImpresionPolizaImpl.getWSImpresionPolizaAutosAsync
            Return MyBase.Channel.getWSImpresionPolizaAutosAsync(request)
        End Function

        ''' <summary>
        ''' Unlike the synchronous version, this returns the Task of the wrapper
        ''' getWSImpresionPolizaAutosResponse1. After awaiting, the caller must read
        ''' getWSImpresionPolizaAutosResponse itself.
        ''' </summary>
        Public Function getWSImpresionPolizaAutosAsync(ByVal getWSImpresionPolizaAutos As garnerex.EL.zImprime.getWSImpresionPolizaAutos) As System.Threading.Tasks.Task(Of garnerex.EL.zImprime.getWSImpresionPolizaAutosResponse1)
            Dim inValue As garnerex.EL.zImprime.getWSImpresionPolizaAutosRequest = New garnerex.EL.zImprime.getWSImpresionPolizaAutosRequest()
            inValue.getWSImpresionPolizaAutos = getWSImpresionPolizaAutos
            Return CType(Me, garnerex.EL.zImprime.WSImpresionPolizaImpl).getWSImpresionPolizaAutosAsync(inValue)
        End Function
    End Class

End Namespace
