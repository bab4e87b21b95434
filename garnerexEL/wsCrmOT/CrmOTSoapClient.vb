' Wraps a SOAP service behind a WCF client proxy. Every public method passes its arguments
' unchanged to the channel that ClientBase opens for the CrmOTSoap contract, then returns the
' service's string reply or a Task of it. Each operation comes in a blocking form and an Async
' form, and both reach the same remote operation. The constructors only decide where the
' endpoint's binding and address come from, and the channel is built from that choice, so it must
' be right before the first call.
Option Strict On
Option Explicit On


Namespace wsCrmOT
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class CrmOTSoapClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.wsCrmOT.CrmOTSoap)
        Implements garnerex.EL.wsCrmOT.CrmOTSoap
        
        ''' <summary>
        ''' Takes the binding and address from the application's configured client endpoint for this
        ''' contract.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The name picks one endpoint element from configuration when several are defined for the
        ''' contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the named endpoint's binding but sends to remoteAddress instead of the configured
        ''' address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file at all, because the caller supplies both the binding and the
        ''' address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function RegCliente(ByVal User As String, ByVal Tema As String, ByVal Nombre As String, ByVal Puesto As String, ByVal Telefono As String, ByVal Correo As String, ByVal Resumen As String) As String Implements garnerex.EL.wsCrmOT.CrmOTSoap.RegCliente
            ' Blocks until the service answers. A service fault or a transport failure comes back
            ' as an exception from the channel, not as a returned string.
            Return MyBase.Channel.RegCliente(User, Tema, Nombre, Puesto, Telefono, Correo, Resumen)
        End Function
        
        Public Function RegClienteAsync(ByVal User As String, ByVal Tema As String, ByVal Nombre As String, ByVal Puesto As String, ByVal Telefono As String, ByVal Correo As String, ByVal Resumen As String) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsCrmOT.CrmOTSoap.RegClienteAsync
            ' Returns the channel's task directly, so nothing here awaits it; failures show up
            ' when the caller awaits the task.
            Return MyBase.Channel.RegClienteAsync(User, Tema, Nombre, Puesto, Telefono, Correo, Resumen)
        End Function
        
        Public Function RegCotizacion(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As wsCrmOT.ObjArchivo) As String Implements garnerex.EL.wsCrmOT.CrmOTSoap.RegCotizacion
            ' File is the ObjArchivo type of this namespace, a different type from
            ' wsCrmPol.ObjArchivo, so an instance of one cannot be passed for the other.
            Return MyBase.Channel.RegCotizacion(User, NoCotizacion, Xml, File)
        End Function
        
        Public Function RegCotizacionAsync(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As wsCrmOT.ObjArchivo) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsCrmOT.CrmOTSoap.RegCotizacionAsync
            Return MyBase.Channel.RegCotizacionAsync(User, NoCotizacion, Xml, File)
        End Function
        
        Public Function RegCaso(ByVal User As String, ByVal Tipo As String, ByVal Descripcion As String, ByVal File As wsCrmOT.ObjArchivo) As String Implements garnerex.EL.wsCrmOT.CrmOTSoap.RegCaso
            Return MyBase.Channel.RegCaso(User, Tipo, Descripcion, File)
        End Function
        
        Public Function RegCasoAsync(ByVal User As String, ByVal Tipo As String, ByVal Descripcion As String, ByVal File As wsCrmOT.ObjArchivo) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsCrmOT.CrmOTSoap.RegCasoAsync
            Return MyBase.Channel.RegCasoAsync(User, Tipo, Descripcion, File)
        End Function
        
        Public Function RegOT(ByVal User As String, ByVal Tipo As String, ByVal Comentaros As String, ByVal Nombre As String, ByVal File As wsCrmOT.ObjArchivo) As String Implements garnerex.EL.wsCrmOT.CrmOTSoap.RegOT
            ' Arguments go to the channel in the same positional order as the contract, so
            ' swapping Tipo and Nombre at a call site compiles but sends the wrong values.
            Return MyBase.Channel.RegOT(User, Tipo, Comentaros, Nombre, File)
        End Function
        
        Public Function RegOTAsync(ByVal User As String, ByVal Tipo As String, ByVal Comentaros As String, ByVal Nombre As String, ByVal File As wsCrmOT.ObjArchivo) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsCrmOT.CrmOTSoap.RegOTAsync
            Return MyBase.Channel.RegOTAsync(User, Tipo, Comentaros, Nombre, File)
        End Function
    End Class
End Namespace
