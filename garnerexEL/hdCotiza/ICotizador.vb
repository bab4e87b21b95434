Imports System.ServiceModel
Imports garnerex.VO.hdCotiza

Namespace hdCotiza
''' <summary>
''' La interface que define las operaciones necesarias para hablar con los WS de HDI
''' que realizan cotizaciones
''' </summary>
<ServiceContract(Namespace:="http://hdi.com.mx/services/public")>
Public Interface ICotizador

    ''' <summary>
    ''' Cotiza un paquete de un seguro de gastos médicos mayores
    ''' </summary>
    ''' <param name="paquete">El paquete que deseamos cotizar</param>
    ''' <returns>La tarificación de las personas en el paquete</returns>
    <OperationContract(Name:="Gmmi_CotizarPaquete")>
    Function GmmCotizarPaquete(paquete As WS.PaqueteCotizador) As WS.PaqueteCotizador

    ''' <summary>
    ''' Cotiza un vehiculo
    ''' </summary>
    ''' <param name="vehiculo">El vehiculo que deseamos cotizar</param>
    ''' <param name="amis">La clave de amis</param>
    ''' <returns>La cotizacion con el valor de las coberturas</returns>
    <OperationContract(Name:="Vigs_CotizarGnpAutos")>
    Function CotizarAutosGNP(vehiculo As WS.VehiculoV3, amis As String) As WS.Resultado

    ''' <summary>
    ''' Cotiza un vehiculo
    ''' </summary>
    ''' <param name="vehiculo">El vehiculo que deseamos cotizar</param>
    ''' <returns>La cotizacion con el valor de las coberturas</returns>
    <OperationContract(Name:="Vigs_CotizarBanorteAutos")>
    Function CotizarAutosBanorte(vehiculo As WS.VehiculoV3) As WS.Resultado

    ''' <summary>
    ''' Cotiza un vehiculo
    ''' </summary>
    ''' <param name="vehiculo">El vehiculo que deseamos cotizar</param>
    ''' <returns>La cotizacion con el valor de las coberturas</returns>
    <OperationContract(Name:="CotizarAutosHDI")>
    Function CotizarAutosHDI(vehiculo As WS.VehiculoHDI) As WS.Resultado

    ''' <summary>
    ''' Cotiza un seguro de viajes
    ''' </summary>
    ''' <param name="paquete">Los parametros necesarios para cotizar</param>
    ''' <returns>Las personas con sus primas a pagar</returns>
    <OperationContract(Name:="Vigs_CotizarPaquete")>
    Function VigsCotizarPaquete(paquete As WS.PaqueteVigsExpress) As WS.PaqueteVigsExpress


    ''' <summary>
    ''' Cotiza un seguro de viajes
    ''' </summary>
    ''' <param name="paquete">Los parametros necesarios para cotizar</param>
    ''' <returns>Las personas con sus primas a pagar</returns>
    <OperationContract(Name:="CotizarPaquetesExpress")>
    Function CotizarPaquetesExpress(paquete As WS.InformacionPaquetes) As WS.InformacionPaquetesExpress


End Interface
End Namespace
