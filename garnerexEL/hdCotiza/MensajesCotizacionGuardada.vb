' Defines four wrapped WCF message contracts, three requests and one response, that carry the
' bodies of SOAP calls to a single service namespace. Each class maps its public fields to body
' elements, placed in the sequence set by each field's Order value inside one wrapper element
' named by the class's MessageContract. A caller fills a request either through the empty
' constructor and then field by field, or all at once through the full constructor, and passes it
' to the channel. It then reads results from the response's fields. The classes share no state and
' need no particular call order.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace hdCotiza
    
    ''' <summary>
    ''' IsWrapped makes the four fields travel as child elements of one
    ''' RecuperarCotizGuardadaExpressRequest element, with ageId written first and usuario last.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="RecuperarCotizGuardadaExpressRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class RecuperarCotizGuardadaExpressRequest
        
        ''' <summary>
        ''' Order fixes the element's position in the body, not the VB declaration order, so
        ''' renumbering these attributes changes the XML the service receives.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ageId As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public idCotiz As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public lineaNegocio As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=3)>  _
        Public usuario As String
        
        ''' <summary>
        ''' Leaves all four strings Nothing until the caller assigns them.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Each parameter shadows the field of the same name, so Me is required; without it every
        ''' assignment would write the parameter to itself and the fields would stay Nothing.
        ''' </summary>
        Public Sub New(ByVal ageId As String, ByVal idCotiz As String, ByVal lineaNegocio As String, ByVal usuario As String)
            MyBase.New
            Me.ageId = ageId
            Me.idCotiz = idCotiz
            Me.lineaNegocio = lineaNegocio
            Me.usuario = usuario
        End Sub
    End Class
    
    ''' <summary>
    ''' Unlike the other two requests, this one has no EditorBrowsable attribute, so it is listed
    ''' normally in editor member lists.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="EmiteCotGuardadaRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmiteCotGuardadaRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public IdAgencia As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public IdCotizacion As String
        
        ''' <summary>
        ''' As an Integer, IdPromocion can't be Nothing; after the empty constructor it is 0 and is
        ''' sent like any chosen value.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public IdPromocion As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=3)>  _
        Public IdUsuario As String
        
        ''' <summary>
        ''' The last two members are typed objects, serialized as nested elements below the wrapper
        ''' rather than as plain text values.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=4)>  _
        Public caracteristicasVehiculo As CaracteristicasVehiculo
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=5)>  _
        Public listaDatosCotizacion As ListaDatosCotizacion
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameter order matches Order 0 to 5, so positional calls line up with the element
        ''' sequence on the wire.
        ''' </summary>
        Public Sub New(ByVal IdAgencia As String, ByVal IdCotizacion As String, ByVal IdPromocion As Integer, ByVal IdUsuario As String, ByVal caracteristicasVehiculo As CaracteristicasVehiculo, ByVal listaDatosCotizacion As ListaDatosCotizacion)
            MyBase.New
            Me.IdAgencia = IdAgencia
            Me.IdCotizacion = IdCotizacion
            Me.IdPromocion = IdPromocion
            Me.IdUsuario = IdUsuario
            Me.caracteristicasVehiculo = caracteristicasVehiculo
            Me.listaDatosCotizacion = listaDatosCotizacion
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply body is read into these three members; any element the service leaves out keeps
    ''' its type's default value, so callers should check each one before use.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="EmiteCotGuardadaResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class EmiteCotGuardadaResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public ErrorPagoEnLinea As ErrorPagoEnLinea
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public InfoEmision As InformacionPoliza
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public RespuestaPagoBanco As RespuestaBancoPagoEnLinea
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The same shadowing rule as the request constructors applies: Me is what sends each
        ''' argument to its field.
        ''' </summary>
        Public Sub New(ByVal ErrorPagoEnLinea As ErrorPagoEnLinea, ByVal InfoEmision As InformacionPoliza, ByVal RespuestaPagoBanco As RespuestaBancoPagoEnLinea)
            MyBase.New
            Me.ErrorPagoEnLinea = ErrorPagoEnLinea
            Me.InfoEmision = InfoEmision
            Me.RespuestaPagoBanco = RespuestaPagoBanco
        End Sub
    End Class
    
    ''' <summary>
    ''' Eight members, Order 0 to 7, give this element sequence: IdAgencia, IvaPorcentaje,
    ''' TipoPersona, ciudad, datosVehiculo, estado, paquetes, usuario.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerMultiConfiguracionPaquetesExpressRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerMultiConfiguracionPaquetesExpressRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public IdAgencia As String
        
        ''' <summary>
        ''' As a Decimal, IvaPorcentaje is 0 after the empty constructor and is sent as 0 unless the
        ''' caller sets it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public IvaPorcentaje As Decimal
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public TipoPersona As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=3)>  _
        Public ciudad As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=4)>  _
        Public datosVehiculo As CaracteristicasVehiculo
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=5)>  _
        Public estado As String
        
        ''' <summary>
        ''' paquetes is one nested object, not a repeated element, so all packages travel inside a
        ''' single child element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=6)>  _
        Public paquetes As PaquetesConfiguracionTarificarExpress
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hdi.com.mx/services/public", Order:=7)>  _
        Public usuario As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameter list follows Order 0 to 7 exactly, and each assignment below needs Me
        ''' because of the shadowing names.
        ''' </summary>
        Public Sub New(ByVal IdAgencia As String, ByVal IvaPorcentaje As Decimal, ByVal TipoPersona As String, ByVal ciudad As String, ByVal datosVehiculo As CaracteristicasVehiculo, ByVal estado As String, ByVal paquetes As PaquetesConfiguracionTarificarExpress, ByVal usuario As String)
            MyBase.New
            Me.IdAgencia = IdAgencia
            Me.IvaPorcentaje = IvaPorcentaje
            Me.TipoPersona = TipoPersona
            Me.ciudad = ciudad
            Me.datosVehiculo = datosVehiculo
            Me.estado = estado
            Me.paquetes = paquetes
            Me.usuario = usuario
        End Sub
    End Class
    
End Namespace
