Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace aCatalogo
    
    ''' <summary>
    ''' Defines the client-side contract for a remote catalog service, with a blocking call and a
    ''' Task-returning call for each request. Each pair shares one Action and ReplyAction, so both
    ''' map to the same message on the wire. Nine of the ten operations take the shared Entrada
    ''' request and return Salida. The municipality-by-postal-code variant instead uses its own
    ''' ReqObtenerMunicipioPorCP and ResObtenerMunicipioPorCP types. Only the blocking methods
    ''' declare the Error fault contract. ConfigurationName is the contract name that an endpoint in
    ''' the application configuration must reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="aCatalogo.IACCatalogos")>  _
    Public Interface IACCatalogos
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerNegocios", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerNegociosResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACCatalogos/ObtenerNegociosErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function ObtenerNegocios(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerNegocios", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerNegociosResponse")>  _
        Function ObtenerNegociosAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerCatalogos", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerCatalogosResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACCatalogos/ObtenerCatalogosErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function ObtenerCatalogos(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerCatalogos", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerCatalogosResponse")>  _
        Function ObtenerCatalogosAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerMarcas", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerMarcasResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACCatalogos/ObtenerMarcasErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function ObtenerMarcas(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerMarcas", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerMarcasResponse")>  _
        Function ObtenerMarcasAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerSubMarcas", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerSubMarcasResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACCatalogos/ObtenerSubMarcasErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function ObtenerSubMarcas(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerSubMarcas", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerSubMarcasResponse")>  _
        Function ObtenerSubMarcasAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerTipoVehiculos", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerTipoVehiculosResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACCatalogos/ObtenerTipoVehiculosErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function ObtenerTipoVehiculos(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerTipoVehiculos", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerTipoVehiculosResponse")>  _
        Function ObtenerTipoVehiculosAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerDescripcionVehiculos", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerDescripcionVehiculosResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACCatalogos/ObtenerDescripcionVehiculosErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function ObtenerDescripcionVehiculos(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerDescripcionVehiculos", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerDescripcionVehiculosResponse")>  _
        Function ObtenerDescripcionVehiculosAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerMunicipioPorCP", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerMunicipioPorCPResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACCatalogos/ObtenerMunicipioPorCPErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function ObtenerMunicipioPorCP(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerMunicipioPorCP", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerMunicipioPorCPResponse")>  _
        Function ObtenerMunicipioPorCPAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/DerivacionAbaMarshObtenerMunicipioPorCP", ReplyAction:="http://tempuri.org/IACCatalogos/DerivacionAbaMarshObtenerMunicipioPorCPResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACCatalogos/DerivacionAbaMarshObtenerMunicipioPorCPErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function DerivacionAbaMarshObtenerMunicipioPorCP(ByVal _entrada As ReqObtenerMunicipioPorCP) As ResObtenerMunicipioPorCP
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/DerivacionAbaMarshObtenerMunicipioPorCP", ReplyAction:="http://tempuri.org/IACCatalogos/DerivacionAbaMarshObtenerMunicipioPorCPResponse")>  _
        Function DerivacionAbaMarshObtenerMunicipioPorCPAsync(ByVal _entrada As ReqObtenerMunicipioPorCP) As System.Threading.Tasks.Task(Of ResObtenerMunicipioPorCP)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerConductos", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerConductosResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACCatalogos/ObtenerConductosErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function ObtenerConductos(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerConductos", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerConductosResponse")>  _
        Function ObtenerConductosAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerTipoSumaAsegurada", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerTipoSumaAseguradaResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACCatalogos/ObtenerTipoSumaAseguradaErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function ObtenerTipoSumaAsegurada(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCatalogos/ObtenerTipoSumaAsegurada", ReplyAction:="http://tempuri.org/IACCatalogos/ObtenerTipoSumaAseguradaResponse")>  _
        Function ObtenerTipoSumaAseguradaAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
    End Interface
    
End Namespace
