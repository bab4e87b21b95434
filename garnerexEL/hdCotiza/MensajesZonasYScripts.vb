' Defines WCF message contracts for a zones request and for an update-scripts request and its
' response. A client proxy builds a request object, either field by field or through its
' constructor, and WCF serializes each public field as a SOAP body element in the shared service
' namespace. The response object is created by the deserializer and read field by field. The Order
' values fix element sequence on the wire.
Namespace hdCotiza
    
    ''' <summary>
    ''' IsWrapped false puts the four fields directly under the SOAP body as sibling elements, with
    ''' no enclosing element. Changing any Order value changes the message shape the service
    ''' receives. The class is also marked to be stepped over by the debugger and hidden from
    ''' default IntelliSense lists.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ObtenerZonasRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public idCiudad As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public idEstado As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public idTipoVehiculo As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=3)>  _
        Public usuarioLogueado As String
        
        ''' <summary>
        ''' The parameterless constructor lets the serializer or a caller create an empty instance
        ''' and fill the fields afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies the four values without validation, so a Nothing argument leaves that field
        ''' Nothing.
        ''' </summary>
        Public Sub New(ByVal idCiudad As String, ByVal idEstado As String, ByVal idTipoVehiculo As String, ByVal usuarioLogueado As String)
            MyBase.New
            Me.idCiudad = idCiudad
            Me.idEstado = idEstado
            Me.idTipoVehiculo = idTipoVehiculo
            Me.usuarioLogueado = usuarioLogueado
        End Sub
    End Class
    
    ''' <summary>
    ''' IsWrapped true encloses the three fields in a GetUpdateScriptsRequest element in the service
    ''' namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetUpdateScriptsRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class GetUpdateScriptsRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public GroupName As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public RegisteredUsers As StringArrayContract
        
        ''' <summary>
        ''' Version is a value type, so it is 0 after the parameterless constructor, while the other
        ''' fields stay Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public Version As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GroupName As String, ByVal RegisteredUsers As StringArrayContract, ByVal Version As Integer)
            MyBase.New
            Me.GroupName = GroupName
            Me.RegisteredUsers = RegisteredUsers
            Me.Version = Version
        End Sub
    End Class
    
    ''' <summary>
    ''' The deserializer expects a GetUpdateScriptsResponse wrapper holding Expiration and then
    ''' TableUpdateInfoCollection.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetUpdateScriptsResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class GetUpdateScriptsResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public Expiration As String
        
        ''' <summary>
        ''' The field has the same name as its type, so the constructor uses Me to assign it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public TableUpdateInfoCollection As TableUpdateInfoCollection
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Expiration As String, ByVal TableUpdateInfoCollection As TableUpdateInfoCollection)
            MyBase.New
            Me.Expiration = Expiration
            Me.TableUpdateInfoCollection = TableUpdateInfoCollection
        End Sub
    End Class
End Namespace
