' Defines the XML-serialized messages and the service client used to request an authentication
' token from a remote SOAP service. A caller fills a requestAutenticacion with user and password
' and passes it to AutenticacionWSClient.obtenerToken. That method wraps the request in an
' obtenerTokenRequest, sends it through the channel of ClientBase, and unwraps the reply into a
' responseAutenticacion. The reply carries the outcome flag and message inherited from response,
' plus the token itself. Every data-class setter raises PropertyChanged so that bound views can
' follow changes.
Namespace gsToken
    
    ''' <summary>
    ''' Credentials are sent as arg0. The Order values make the serializer write password before
    ''' usuario, and the Unqualified form means these elements carry no namespace prefix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://com.gs.gsautos.ws.autenticacion")>  _
    Public Class requestAutenticacion
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private passwordField As String
        
        Private usuarioField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
                ' The event is raised on every assignment, even when the value is unchanged,
                ' because the setter does no comparison.
                Me.RaisePropertyChanged("password")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                Me.usuarioField = value
                Me.RaisePropertyChanged("usuario")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters may run before
            ' anyone subscribes.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Base reply for service operations. XmlInclude lets the serializer accept a
    ''' responseAutenticacion wherever a response is declared, identified by its xsi:type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(responseAutenticacion)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://com.gs.gsautos.ws.autenticacion")>  _
    Public Class response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Defaults to False, so a reply whose exito element is absent reads as unsuccessful.
        ''' </summary>
        Private exitoField As Boolean
        
        Private mensajeField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property exito() As Boolean
            Get
                Return Me.exitoField
            End Get
            Set
                Me.exitoField = value
                Me.RaisePropertyChanged("exito")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property mensaje() As String
            Get
                Return Me.mensajeField
            End Get
            Set
                Me.mensajeField = value
                Me.RaisePropertyChanged("mensaje")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://com.gs.gsautos.ws.autenticacion")>  _
    Public Class responseAutenticacion
        Inherits response
        
        ''' <summary>
        ''' Holds only the token and stays Nothing if the reply has no token element. Success and
        ''' message come from the response base, so exito tells whether this value is meaningful.
        ''' </summary>
        Private tokenField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property token() As String
            Get
                Return Me.tokenField
            End Get
            Set
                Me.tokenField = value
                Me.RaisePropertyChanged("token")
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class AutenticacionWSClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.gsToken.AutenticacionWS)
        Implements garnerex.EL.gsToken.AutenticacionWS
        
        ''' <summary>
        ''' Takes the binding and address from the application's configured client endpoint for this
        ''' contract.
        ''' </summary>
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
        
        ''' <summary>
        ''' Builds the client wholly in code, with no configuration lookup.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function gsToken_AutenticacionWS_obtenerToken(ByVal request As garnerex.EL.gsToken.obtenerTokenRequest) As garnerex.EL.gsToken.obtenerTokenResponse Implements garnerex.EL.gsToken.AutenticacionWS.obtenerToken
            ' Forwards the wrapped message to the channel that ClientBase opens for the contract.
            ' Both public methods reach the service only through these explicit interface paths.
            Return MyBase.Channel.obtenerToken(request)
        End Function
        
        ''' <summary>
        ''' Trace: a requestAutenticacion holding usuario and password becomes inValue.arg0. The
        ''' cast to AutenticacionWS routes the call to the explicit implementation above, and the
        ''' reply's return member is handed back, so callers never see the wrapper types.
        ''' </summary>
        Public Function obtenerToken(ByVal arg0 As garnerex.EL.gsToken.requestAutenticacion) As garnerex.EL.gsToken.responseAutenticacion
            Dim inValue As garnerex.EL.gsToken.obtenerTokenRequest = New garnerex.EL.gsToken.obtenerTokenRequest()
            inValue.arg0 = arg0
            Dim retVal As garnerex.EL.gsToken.obtenerTokenResponse = CType(Me,garnerex.EL.gsToken.AutenticacionWS).obtenerToken(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function gsToken_AutenticacionWS_obtenerTokenAsync(ByVal request As garnerex.EL.gsToken.obtenerTokenRequest) As System.Threading.Tasks.Task(Of garnerex.EL.gsToken.obtenerTokenResponse) Implements garnerex.EL.gsToken.AutenticacionWS.obtenerTokenAsync
            Return MyBase.Channel.obtenerTokenAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous form, this returns the wrapper task unchanged. The caller must
        ''' await it and read its return member to get the responseAutenticacion.
        ''' </summary>
        Public Function obtenerTokenAsync(ByVal arg0 As garnerex.EL.gsToken.requestAutenticacion) As System.Threading.Tasks.Task(Of garnerex.EL.gsToken.obtenerTokenResponse)
            Dim inValue As garnerex.EL.gsToken.obtenerTokenRequest = New garnerex.EL.gsToken.obtenerTokenRequest()
            inValue.arg0 = arg0
            Return CType(Me,garnerex.EL.gsToken.AutenticacionWS).obtenerTokenAsync(inValue)
        End Function
    End Class
    
End Namespace
