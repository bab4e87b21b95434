' Defines the wrapped request message for the ObtenerPaquetesMixto service operation. Its eleven
' public fields are written as child elements of one ObtenerPaquetesMixtoRequest wrapper element,
' in the sequence set by each Order value, 0 through 10. The nested vehicle and package fields
' carry their own contract types. Callers either fill the fields one by one or pass them all to
' the full constructor before sending.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace hdCotiza
    
    ''' <summary>
    ''' EditorBrowsable Advanced hides the class from default IntelliSense listings, and
    ''' DebuggerStepThrough makes the debugger skip over its constructors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerPaquetesMixtoRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerPaquetesMixtoRequest
        
        ''' <summary>
        ''' Order fixes where this element sits in the message body, and Namespace fixes its
        ''' qualified name, so changing either changes the wire format the service expects.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public IDTipoSumaAsegurada As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public IvaPorcentaje As Decimal
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public SumaAsegurada As Decimal
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=3)>  _
        Public TipoPersona As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=4)>  _
        Public ciudad As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=5)>  _
        Public datosVehiculo As CaracteristicasVehiculo
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=6)>  _
        Public estado As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=7)>  _
        Public idFormaPago As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=8)>  _
        Public paquetes As PaquetesCoberturas
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=9)>  _
        Public paquetesExpress As PaquetesTarificarExpress
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=10)>  _
        Public usuario As String
        
        ''' <summary>
        ''' Fields start at their defaults, 0 for numbers and Nothing for strings and objects, until
        ''' they are assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameters share the field names, so Me. is needed on each left side; without it the
        ''' assignment would go back to the parameter and the field would stay at its default.
        ''' </summary>
        Public Sub New(ByVal IDTipoSumaAsegurada As Integer, ByVal IvaPorcentaje As Decimal, ByVal SumaAsegurada As Decimal, ByVal TipoPersona As String, ByVal ciudad As String, ByVal datosVehiculo As CaracteristicasVehiculo, ByVal estado As String, ByVal idFormaPago As Integer, ByVal paquetes As PaquetesCoberturas, ByVal paquetesExpress As PaquetesTarificarExpress, ByVal usuario As String)
            MyBase.New
            Me.IDTipoSumaAsegurada = IDTipoSumaAsegurada
            Me.IvaPorcentaje = IvaPorcentaje
            Me.SumaAsegurada = SumaAsegurada
            Me.TipoPersona = TipoPersona
            Me.ciudad = ciudad
            Me.datosVehiculo = datosVehiculo
            Me.estado = estado
            Me.idFormaPago = idFormaPago
            Me.paquetes = paquetes
            Me.paquetesExpress = paquetesExpress
            Me.usuario = usuario
        End Sub
    End Class
End Namespace
