' Defines the SOAP message shapes for quote and policy operations: fetching a quote, updating a
' quote's status, requesting policies, pricing express packages (direct and broker variants) and
' paying and issuing a quote. Each class is a wrapped message contract, so its public fields are
' written as child elements under one wrapper element in the shared service namespace. The Order
' values fix the element sequence on the wire. Each class has two constructors: an empty one that
' leaves every field at its default, and one that copies each argument into the field of the same
' name.
Option Strict On
Option Explicit On


Namespace hdCotiza
    
    ''' <summary>
    ''' IsWrapped:=True puts IdCotizacion, IdNegocio and usuario inside a single CotizacionRequest
    ''' element in the service namespace. Renaming the wrapper or the namespace changes the XML the
    ''' service receives.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="CotizacionRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class CotizacionRequest
        
        ''' <summary>
        ''' Order 0 writes this element first; IdNegocio (1) and usuario (2) follow in that sequence
        ''' regardless of declaration order.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public IdCotizacion As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public IdNegocio As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public usuario As String
        
        ''' <summary>
        ''' Leaves all three strings as Nothing so the fields can be set one by one afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters share names with the fields, so Me. is required to target the fields rather
        ''' than reassign the arguments.
        ''' </summary>
        Public Sub New(ByVal IdCotizacion As String, ByVal IdNegocio As String, ByVal usuario As String)
            MyBase.New
            Me.IdCotizacion = IdCotizacion
            Me.IdNegocio = IdNegocio
            Me.usuario = usuario
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to CotizacionRequest, wrapped as CotizacionResponse, carrying the quote data and any
    ''' error messages together in one body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="CotizacionResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class CotizacionResponse
        
        ''' <summary>
        ''' Stays Nothing unless assigned, so a response built with the empty constructor carries
        ''' neither element's value.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public Cotizacion As DatosCotizacion
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public Errores As Mensajes
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores both references as given; callers that read Errores and Cotizacion get exactly
        ''' the objects passed here.
        ''' </summary>
        Public Sub New(ByVal Cotizacion As DatosCotizacion, ByVal Errores As Mensajes)
            MyBase.New
            Me.Cotizacion = Cotizacion
            Me.Errores = Errores
        End Sub
    End Class
    
    ''' <summary>
    ''' EditorBrowsable Advanced hides this class from IntelliSense under default editor settings,
    ''' though it stays public and usable.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ActualizaEstatusCotizRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ActualizaEstatusCotizRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public agencia As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public cotizacion As String
        
        ''' <summary>
        ''' As a Short, estatus is limited to -32768 through 32767, and it defaults to 0 when the
        ''' empty constructor is used, so an unset message still sends a status of 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public estatus As Short
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameter order here (agencia, cotizacion, estatus) matches the Order values 0, 1 and 2
        ''' on the fields.
        ''' </summary>
        Public Sub New(ByVal agencia As String, ByVal cotizacion As String, ByVal estatus As Short)
            MyBase.New
            Me.agencia = agencia
            Me.cotizacion = cotizacion
            Me.estatus = estatus
        End Sub
    End Class
    
    ''' <summary>
    ''' Pairs an agent identifier with a policy request collection under the ObtenerPolizasRequest
    ''' wrapper.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerPolizasRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerPolizasRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public IdAgente As String
        
        ''' <summary>
        ''' Sent second (Order 1), after IdAgente; left Nothing when the empty constructor is used.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public Polizas As SolicitudesPolizaInfo
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IdAgente As String, ByVal Polizas As SolicitudesPolizaInfo)
            MyBase.New
            Me.IdAgente = IdAgente
            Me.Polizas = Polizas
        End Sub
    End Class
    
    ''' <summary>
    ''' A single-member wrapped response, so the PolizasInfoGeneral content always sits one level
    ''' below the ObtenerPolizaResumenResponse element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerPolizaResumenResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerPolizaResumenResponse
        
        ''' <summary>
        ''' Order 0 with no siblings, so it is the only child of the wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public Polizas As PolizasInfoGeneral
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Polizas As PolizasInfoGeneral)
            MyBase.New
            Me.Polizas = Polizas
        End Sub
    End Class
    
    ''' <summary>
    ''' Largest request in the file: eleven body members, Order 0 through 10, sent in that exact
    ''' sequence under ObtenerPaquetesExpressRequest.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerPaquetesExpressRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerPaquetesExpressRequest
        
        ''' <summary>
        ''' An Integer, so it is sent as 0 if never assigned, unlike the string members, which stay
        ''' Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public IDTipoSumaAsegurada As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public IdAgencia As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public IvaPorcentaje As Decimal
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=3)>  _
        Public SumaAsegurada As Decimal
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=4)>  _
        Public TipoPersona As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=5)>  _
        Public ciudad As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=6)>  _
        Public datosVehiculo As CaracteristicasVehiculo
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=7)>  _
        Public estado As String
        
        ''' <summary>
        ''' Also defaults to 0 when unset, the same as IDTipoSumaAsegurada.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=8)>  _
        Public idFormaPago As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=9)>  _
        Public paquetes As PaquetesTarificarExpress
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=10)>  _
        Public usuario As String
        
        ''' <summary>
        ''' Creates the message with numeric fields at 0 and object and string fields at Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow the Order numbering, 0 through 10, so a swapped pair of same-typed
        ''' arguments, such as IvaPorcentaje and SumaAsegurada or ciudad and estado, compiles but
        ''' sends the wrong values.
        ''' </summary>
        Public Sub New(ByVal IDTipoSumaAsegurada As Integer, ByVal IdAgencia As String, ByVal IvaPorcentaje As Decimal, ByVal SumaAsegurada As Decimal, ByVal TipoPersona As String, ByVal ciudad As String, ByVal datosVehiculo As CaracteristicasVehiculo, ByVal estado As String, ByVal idFormaPago As Integer, ByVal paquetes As PaquetesTarificarExpress, ByVal usuario As String)
            MyBase.New
            Me.IDTipoSumaAsegurada = IDTipoSumaAsegurada
            Me.IdAgencia = IdAgencia
            Me.IvaPorcentaje = IvaPorcentaje
            Me.SumaAsegurada = SumaAsegurada
            Me.TipoPersona = TipoPersona
            Me.ciudad = ciudad
            Me.datosVehiculo = datosVehiculo
            Me.estado = estado
            Me.idFormaPago = idFormaPago
            Me.paquetes = paquetes
            Me.usuario = usuario
        End Sub
    End Class
    
    ''' <summary>
    ''' Broker variant of the express package request: it takes a CaracteristicasBaseVehiculo and a
    ''' PaquetesTarificarExpressBroker, and has only five members under its own wrapper name.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerPaquetesExpressBrokerRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerPaquetesExpressBrokerRequest
        
        ''' <summary>
        ''' Uses the base vehicle type rather than the CaracteristicasVehiculo taken by
        ''' ObtenerPaquetesExpressRequest.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public datosVehiculo As CaracteristicasBaseVehiculo
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public idEstadoCirculacion As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public idFormaPago As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=3)>  _
        Public paquetes As PaquetesTarificarExpressBroker
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=4)>  _
        Public usuario As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Argument order matches Order 0 through 4; idFormaPago is the only value-typed argument.
        ''' </summary>
        Public Sub New(ByVal datosVehiculo As CaracteristicasBaseVehiculo, ByVal idEstadoCirculacion As String, ByVal idFormaPago As Integer, ByVal paquetes As PaquetesTarificarExpressBroker, ByVal usuario As String)
            MyBase.New
            Me.datosVehiculo = datosVehiculo
            Me.idEstadoCirculacion = idEstadoCirculacion
            Me.idFormaPago = idFormaPago
            Me.paquetes = paquetes
            Me.usuario = usuario
        End Sub
    End Class
    
    ''' <summary>
    ''' The wrapper element is named PagarEmitirCotizacionRequest, not after this class, so on the
    ''' wire this message appears under that name.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="PagarEmitirCotizacionRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class PagarEmitirCotizacionBrokerRequest
        
        ''' <summary>
        ''' Sent first, ahead of usuario, inside the PagarEmitirCotizacionRequest wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public cotizacion As DatosCotizacionExpress
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public usuario As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the quote reference and the user string directly, without copying or checking
        ''' either.
        ''' </summary>
        Public Sub New(ByVal cotizacion As DatosCotizacionExpress, ByVal usuario As String)
            MyBase.New
            Me.cotizacion = cotizacion
            Me.usuario = usuario
        End Sub
    End Class
End Namespace
