' Forwards each AutosSoap operation to the WCF channel inherited from ClientBase, passing every
' argument through unchanged and returning the service's reply as a String. Each operation has a
' synchronous form that blocks until the reply arrives and an Async form whose Task completes with
' the same String. No state is kept between calls beyond the channel itself. Credentials travel as
' the User and Pass arguments of each call rather than being held by the client; ReImprimir is the
' one exception and takes only NoPoliza.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsAutos
    
    ''' <summary>
    ''' The constructors mirror ClientBase: no arguments, a configured endpoint name, that name plus
    ''' an override address as String or EndpointAddress, or an explicit binding with an address.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class AutosSoapClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.wsAutos.AutosSoap)
        Implements garnerex.EL.wsAutos.AutosSoap
        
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
        ''' The reply String is returned exactly as received, with no parsing or checking, so
        ''' callers interpret it, including any error text the service sends in it.
        ''' </summary>
        Public Function Cotizar(ByVal User As String, ByVal Pass As String, ByVal VersionID As Long, ByVal CodPostal As String, ByVal Edad As Integer, ByVal Sexo As String, ByVal _TipoPlan As TipoPlan, ByVal _FormaPago As FormaPago, ByVal Valor As Decimal, ByVal Vigencia As Date) As String Implements garnerex.EL.wsAutos.AutosSoap.Cotizar
            Return MyBase.Channel.Cotizar(User, Pass, VersionID, CodPostal, Edad, Sexo, _TipoPlan, _FormaPago, Valor, Vigencia)
        End Function
        
        ''' <summary>
        ''' Returns the channel's task without awaiting it, so the String, or any failure, is only
        ''' seen when the caller awaits.
        ''' </summary>
        Public Function CotizarAsync(ByVal User As String, ByVal Pass As String, ByVal VersionID As Long, ByVal CodPostal As String, ByVal Edad As Integer, ByVal Sexo As String, ByVal _TipoPlan As TipoPlan, ByVal _FormaPago As FormaPago, ByVal Valor As Decimal, ByVal Vigencia As Date) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsAutos.AutosSoap.CotizarAsync
            Return MyBase.Channel.CotizarAsync(User, Pass, VersionID, CodPostal, Edad, Sexo, _TipoPlan, _FormaPago, Valor, Vigencia)
        End Function
        
        ''' <summary>
        ''' Takes the same arguments as Cotizar except that NoCotizacion, a String, replaces the
        ''' Long VersionID.
        ''' </summary>
        Public Function ReCotizar(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String, ByVal CodPostal As String, ByVal Edad As Integer, ByVal Sexo As String, ByVal _TipoPlan As wsAutos.TipoPlan, ByVal _FormaPago As wsAutos.FormaPago, ByVal Valor As Decimal, ByVal Vigencia As Date) As String Implements garnerex.EL.wsAutos.AutosSoap.ReCotizar
            Return MyBase.Channel.ReCotizar(User, Pass, NoCotizacion, CodPostal, Edad, Sexo, _TipoPlan, _FormaPago, Valor, Vigencia)
        End Function
        
        Public Function ReCotizarAsync(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String, ByVal CodPostal As String, ByVal Edad As Integer, ByVal Sexo As String, ByVal _TipoPlan As wsAutos.TipoPlan, ByVal _FormaPago As wsAutos.FormaPago, ByVal Valor As Decimal, ByVal Vigencia As Date) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsAutos.AutosSoap.ReCotizarAsync
            Return MyBase.Channel.ReCotizarAsync(User, Pass, NoCotizacion, CodPostal, Edad, Sexo, _TipoPlan, _FormaPago, Valor, Vigencia)
        End Function
        
        ''' <summary>
        ''' Sends both NoCotizacion as String and CotizacionID as Long, forwarded as given with no
        ''' check that they agree.
        ''' </summary>
        Public Function Emitir(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String, ByVal CotizacionID As Long) As String Implements garnerex.EL.wsAutos.AutosSoap.Emitir
            Return MyBase.Channel.Emitir(User, Pass, NoCotizacion, CotizacionID)
        End Function
        
        Public Function EmitirAsync(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String, ByVal CotizacionID As Long) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsAutos.AutosSoap.EmitirAsync
            Return MyBase.Channel.EmitirAsync(User, Pass, NoCotizacion, CotizacionID)
        End Function
        
        ''' <summary>
        ''' Needs only the credentials and NoCotizacion.
        ''' </summary>
        Public Function Imprimir(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String) As String Implements garnerex.EL.wsAutos.AutosSoap.Imprimir
            Return MyBase.Channel.Imprimir(User, Pass, NoCotizacion)
        End Function
        
        Public Function ImprimirAsync(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsAutos.AutosSoap.ImprimirAsync
            Return MyBase.Channel.ImprimirAsync(User, Pass, NoCotizacion)
        End Function
        
        ''' <summary>
        ''' This is the only operation in this client without User and Pass; it sends NoPoliza
        ''' alone.
        ''' </summary>
        Public Function ReImprimir(ByVal NoPoliza As String) As String Implements garnerex.EL.wsAutos.AutosSoap.ReImprimir
            Return MyBase.Channel.ReImprimir(NoPoliza)
        End Function
        
        Public Function ReImprimirAsync(ByVal NoPoliza As String) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsAutos.AutosSoap.ReImprimirAsync
            Return MyBase.Channel.ReImprimirAsync(NoPoliza)
        End Function
        
        ''' <summary>
        ''' Xml is an ordinary String parameter, so it is escaped as text inside the SOAP body
        ''' rather than sent as nested elements; callers pass the markup as a string, and nothing
        ''' here checks it.
        ''' </summary>
        Public Function Actualizar(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String, ByVal Xml As String) As String Implements garnerex.EL.wsAutos.AutosSoap.Actualizar
            Return MyBase.Channel.Actualizar(User, Pass, NoCotizacion, Xml)
        End Function
        
        Public Function ActualizarAsync(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String, ByVal Xml As String) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsAutos.AutosSoap.ActualizarAsync
            Return MyBase.Channel.ActualizarAsync(User, Pass, NoCotizacion, Xml)
        End Function
    End Class
End Namespace
