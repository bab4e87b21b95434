' The data contracts of PublicServicesAutosContract that no other file holds: the lists the
' client and the builders use (an item type of its own where the service reference holds none),
' the address and broker data that ObjHdi fills, and the requests that the client passes on.
Imports System.Runtime.Serialization

Namespace hdCotiza

    ''' <summary>
    ''' Each list type below pairs a List(Of T) with a CollectionDataContract, so the
    ''' DataContractSerializer writes the list as one element with one child per item, named by
    ''' ItemName, in the shared namespace. On read, the serializer creates the list with its
    ''' parameterless constructor and calls Add for each child. For example, a Mensajes holding two
    ''' items is written as a Mensajes element with two Mensaje children, and an empty Mensajes is
    ''' written as an empty element. Renaming Name, ItemName or the namespace changes the XML that
    ''' is written and the XML that is accepted.
    ''' </summary>
    <CollectionDataContract(Name:="Mensajes", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Mensaje")>
    Public Class Mensajes
        Inherits System.Collections.Generic.List(Of Mensaje)
    End Class

    ''' <summary>
    ''' Name gives the element name when the list is the root being serialized, and it also gives
    ''' the schema type name. When the list is a data member of another contract, the outer element
    ''' takes that member's name instead.
    ''' </summary>
    <CollectionDataContract(Name:="PaquetesCalculadosExpress", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="PaqueteCalculadoExpress")>
    Public Class PaquetesCalculadosExpress
        Inherits System.Collections.Generic.List(Of PaqueteCalculadoExpress)
    End Class

    ''' <summary>
    ''' The class adds no members of its own, so everything comes from List(Of TarificacionExpress).
    ''' Count, indexing and LINQ work on it directly once it is deserialized.
    ''' </summary>
    <CollectionDataContract(Name:="TarificacionesExpress", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="TarificacionExpress")>
    Public Class TarificacionesExpress
        Inherits System.Collections.Generic.List(Of TarificacionExpress)
    End Class

    <CollectionDataContract(Name:="CoberturasCalculadasExpress", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="CoberturaCalculadaExpress")>
    Public Class CoberturasCalculadasExpress
        Inherits System.Collections.Generic.List(Of CoberturaCalculadaExpress)
    End Class

    ''' <summary>
    ''' Items are added in the order their elements appear, so index 0 holds the first
    ''' ReciboGenerado element read.
    ''' </summary>
    <CollectionDataContract(Name:="RecibosGenerados", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="ReciboGenerado")>
    Public Class RecibosGenerados
        Inherits System.Collections.Generic.List(Of ReciboGenerado)
    End Class

    <CollectionDataContract(Name:="CoberturasPorKilometro", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="CoberturaPorKilometro")>
    Public Class CoberturasPorKilometro
        Inherits System.Collections.Generic.List(Of CoberturaPorKilometro)
    End Class

    ''' <summary>
    ''' The list and its items use different words here, ListaCondicionesTarificar and
    ''' CondicionesTarificar. Only ItemName decides the child element name, so it must equal the
    ''' name used for each entry in the XML.
    ''' </summary>
    <CollectionDataContract(Name:="ListaCondicionesTarificar", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="CondicionesTarificar")>
    Public Class ListaCondicionesTarificar
        Inherits System.Collections.Generic.List(Of CondicionesTarificar)
    End Class

    <CollectionDataContract(Name:="ListaConfiguracionesPaquete", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="ConfiguracionPaquete")>
    Public Class ListaConfiguracionesPaquete
        Inherits System.Collections.Generic.List(Of ConfiguracionPaquete)
    End Class

    ''' <summary>
    ''' The child element name is PolizaAImprimir, taken from ItemName. It does not come from the
    ''' list's own name, ListaPolizasImprimir.
    ''' </summary>
    <CollectionDataContract(Name:="ListaPolizasImprimir", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="PolizaAImprimir")>
    Public Class ListaPolizasImprimir
        Inherits System.Collections.Generic.List(Of PolizaAImprimir)
    End Class

    <CollectionDataContract(Name:="SolicitudesPolizaInfo", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="SolicitudPolizaInfo")>
    Public Class SolicitudesPolizaInfo
        Inherits System.Collections.Generic.List(Of SolicitudPolizaInfo)
    End Class

    <CollectionDataContract(Name:="TiposSumaAsegurada", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="TipoSumaAsegurada")>
    Public Class TiposSumaAsegurada
        Inherits System.Collections.Generic.List(Of TipoSumaAsegurada)
    End Class

    ''' <summary>
    ''' The item element is BeneficiarioPreferente, which is not the singular of Beneficiarios.
    ''' Again, the child name comes only from ItemName.
    ''' </summary>
    <CollectionDataContract(Name:="Beneficiarios", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="BeneficiarioPreferente")>
    Public Class Beneficiarios
        Inherits System.Collections.Generic.List(Of BeneficiarioPreferente)
    End Class

    <CollectionDataContract(Name:="Zonas", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Zona")>
    Public Class Zonas
        Inherits System.Collections.Generic.List(Of Zona)
    End Class

    <CollectionDataContract(Name:="Sexos", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Sexo")>
    Public Class Sexos
        Inherits System.Collections.Generic.List(Of Sexo)
    End Class

    <CollectionDataContract(Name:="Estados", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Estado")>
    Public Class Estados
        Inherits System.Collections.Generic.List(Of Estado)
    End Class

    <CollectionDataContract(Name:="EstadosCiviles", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="EstadoCivil")>
    Public Class EstadosCiviles
        Inherits System.Collections.Generic.List(Of EstadoCivil)
    End Class

    <CollectionDataContract(Name:="Municipios", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Municipio")>
    Public Class Municipios
        Inherits System.Collections.Generic.List(Of Municipio)
    End Class

    <CollectionDataContract(Name:="Nacionalidades", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Nacionalidad")>
    Public Class Nacionalidades
        Inherits System.Collections.Generic.List(Of Nacionalidad)
    End Class

    <CollectionDataContract(Name:="PaisesNacionalidad", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="PaisNacionalidad")>
    Public Class PaisesNacionalidad
        Inherits System.Collections.Generic.List(Of PaisNacionalidad)
    End Class

    <CollectionDataContract(Name:="LugaresCirculacion", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="LugarCirculacion")>
    Public Class LugaresCirculacion
        Inherits System.Collections.Generic.List(Of LugarCirculacion)
    End Class

    <CollectionDataContract(Name:="CanalesVenta", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="CanalVenta")>
    Public Class CanalesVenta
        Inherits System.Collections.Generic.List(Of CanalVenta)
    End Class

    <CollectionDataContract(Name:="TiposCuenta", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="TipoCuenta")>
    Public Class TiposCuenta
        Inherits System.Collections.Generic.List(Of TipoCuenta)
    End Class

    <CollectionDataContract(Name:="TiposBeneficiarioPreferente", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="TipoBeneficiarioPreferente")>
    Public Class TiposBeneficiarioPreferente
        Inherits System.Collections.Generic.List(Of TipoBeneficiarioPreferente)
    End Class

    <CollectionDataContract(Name:="InfoUbicaciones", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="InfoUbicacion")>
    Public Class InfoUbicaciones
        Inherits System.Collections.Generic.List(Of InfoUbicacion)
    End Class

    <CollectionDataContract(Name:="Ciudades", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Ciudad")>
    Public Class Ciudades
        Inherits System.Collections.Generic.List(Of Ciudad)
    End Class

    <CollectionDataContract(Name:="Bancos", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Banco")>
    Public Class Bancos
        Inherits System.Collections.Generic.List(Of Banco)
    End Class

    <CollectionDataContract(Name:="Ocupaciones", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Ocupacion")>
    Public Class Ocupaciones
        Inherits System.Collections.Generic.List(Of Ocupacion)
    End Class

    ''' <summary>
    ''' From here to FileUpdateInfoCollection, the list contract names end in Collection, while
    ''' ItemName keeps the plain item type name.
    ''' </summary>
    <CollectionDataContract(Name:="TableUpdateInfoCollection", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="TableUpdateInfo")>
    Public Class TableUpdateInfoCollection
        Inherits System.Collections.Generic.List(Of TableUpdateInfo)
    End Class

    <CollectionDataContract(Name:="StructChangeInfoCollection", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="StructChangeInfo")>
    Public Class StructChangeInfoCollection
        Inherits System.Collections.Generic.List(Of StructChangeInfo)
    End Class

    <CollectionDataContract(Name:="GroupInfoCollection", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="GroupInfo")>
    Public Class GroupInfoCollection
        Inherits System.Collections.Generic.List(Of GroupInfo)
    End Class

    <CollectionDataContract(Name:="FileUpdateInfoCollection", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="FileUpdateInfo")>
    Public Class FileUpdateInfoCollection
        Inherits System.Collections.Generic.List(Of FileUpdateInfo)
    End Class

    ''' <summary>
    ''' Tipos holds items of the Tipo class defined later in this file, so each child element
    ''' carries a Clave and a Descripcion. The same holds for every list from here through
    ''' InformacionCaracteristicaCollection.
    ''' </summary>
    <CollectionDataContract(Name:="Tipos", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Tipo")>
    Public Class Tipos
        Inherits System.Collections.Generic.List(Of Tipo)
    End Class

    <CollectionDataContract(Name:="Modelos", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Modelo")>
    Public Class Modelos
        Inherits System.Collections.Generic.List(Of Modelo)
    End Class

    ''' <summary>
    ''' Inside hdCotiza, List(Of Version) binds to the Version class below, not to System.Version.
    ''' </summary>
    <CollectionDataContract(Name:="Versiones", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Version")>
    Public Class Versiones
        Inherits System.Collections.Generic.List(Of Version)
    End Class

    <CollectionDataContract(Name:="VehiculoVersiones", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="VehiculoVersion")>
    Public Class VehiculoVersiones
        Inherits System.Collections.Generic.List(Of VehiculoVersion)
    End Class

    <CollectionDataContract(Name:="Transmisiones", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Transmision")>
    Public Class Transmisiones
        Inherits System.Collections.Generic.List(Of Transmision)
    End Class

    <CollectionDataContract(Name:="Tonelajes", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Tonelaje")>
    Public Class Tonelajes
        Inherits System.Collections.Generic.List(Of Tonelaje)
    End Class

    <CollectionDataContract(Name:="Remolques", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Remolque")>
    Public Class Remolques
        Inherits System.Collections.Generic.List(Of Remolque)
    End Class

    <CollectionDataContract(Name:="RiesgosCarga", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="RiesgoCarga")>
    Public Class RiesgosCarga
        Inherits System.Collections.Generic.List(Of RiesgoCarga)
    End Class

    <CollectionDataContract(Name:="DescripcionesRiesgos", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="DescripcionRiesgo")>
    Public Class DescripcionesRiesgos
        Inherits System.Collections.Generic.List(Of DescripcionRiesgo)
    End Class

    <CollectionDataContract(Name:="MotivosAjuste", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="MotivoAjuste")>
    Public Class MotivosAjuste
        Inherits System.Collections.Generic.List(Of MotivoAjuste)
    End Class

    <CollectionDataContract(Name:="Parentescos", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Parentesco")>
    Public Class Parentescos
        Inherits System.Collections.Generic.List(Of Parentesco)
    End Class

    <CollectionDataContract(Name:="CatalogoClaveCollection", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="CatalogoClave")>
    Public Class CatalogoClaveCollection
        Inherits System.Collections.Generic.List(Of CatalogoClave)
    End Class

    <CollectionDataContract(Name:="InformacionCaracteristicaCollection", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="InformacionCaracteristica")>
    Public Class InformacionCaracteristicaCollection
        Inherits System.Collections.Generic.List(Of InformacionCaracteristica)
    End Class

    ''' <summary>
    ''' Servicio and the item classes after it share one shape: an Integer Clave and a String
    ''' Descripcion. No Order is set, so the serializer writes members alphabetically and Clave
    ''' comes before Descripcion. IsRequired is left false, so a missing Clave reads as 0 and a
    ''' missing Descripcion as Nothing, and a key of 0 looks the same as an absent one.
    ''' </summary>
    <DataContract(Name:="Servicio", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class Servicio
        ''' <summary>
        ''' DataMember sets no Name, so the element name is the property name. Renaming the property
        ''' therefore renames the XML element.
        ''' </summary>
        <DataMember()> Public Property Clave As Integer
        <DataMember()> Public Property Descripcion As String
    End Class

    ''' <summary>
    ''' The contract name Tipo matches the ItemName given in Tipos, so the child element and the
    ''' item type share one name.
    ''' </summary>
    <DataContract(Name:="Tipo", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class Tipo
        <DataMember()> Public Property Clave As Integer
        <DataMember()> Public Property Descripcion As String
    End Class

    <DataContract(Name:="Modelo", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class Modelo
        <DataMember()> Public Property Clave As Integer
        <DataMember()> Public Property Descripcion As String
    End Class

    ''' <summary>
    ''' Inside hdCotiza, the bare name Version means this class, because types in the enclosing
    ''' namespace take precedence over imported namespaces such as System. Versiones relies on that
    ''' binding.
    ''' </summary>
    <DataContract(Name:="Version", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class Version
        <DataMember()> Public Property Clave As Integer
        <DataMember()> Public Property Descripcion As String
    End Class

    ''' <summary>
    ''' VehiculoVersion has the same members as Version, but its contract name is different, so the
    ''' two types are not interchangeable in the XML.
    ''' </summary>
    <DataContract(Name:="VehiculoVersion", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class VehiculoVersion
        <DataMember()> Public Property Clave As Integer
        <DataMember()> Public Property Descripcion As String
    End Class

    <DataContract(Name:="Transmision", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class Transmision
        <DataMember()> Public Property Clave As Integer
        <DataMember()> Public Property Descripcion As String
    End Class

    <DataContract(Name:="Tonelaje", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class Tonelaje
        <DataMember()> Public Property Clave As Integer
        <DataMember()> Public Property Descripcion As String
    End Class

    <DataContract(Name:="Remolque", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class Remolque
        <DataMember()> Public Property Clave As Integer
        <DataMember()> Public Property Descripcion As String
    End Class

    <DataContract(Name:="RiesgoCarga", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class RiesgoCarga
        <DataMember()> Public Property Clave As Integer
        <DataMember()> Public Property Descripcion As String
    End Class

    <DataContract(Name:="DescripcionRiesgo", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class DescripcionRiesgo
        <DataMember()> Public Property Clave As Integer
        <DataMember()> Public Property Descripcion As String
    End Class

    <DataContract(Name:="MotivoAjuste", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class MotivoAjuste
        <DataMember()> Public Property Clave As Integer
        <DataMember()> Public Property Descripcion As String
    End Class

    <DataContract(Name:="Parentesco", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class Parentesco
        <DataMember()> Public Property Clave As Integer
        <DataMember()> Public Property Descripcion As String
    End Class

    ''' <summary>
    ''' Despite its name, CatalogoClave has the same Clave and Descripcion pair as the other
    ''' catalogue items, and it is the item type of CatalogoClaveCollection.
    ''' </summary>
    <DataContract(Name:="CatalogoClave", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class CatalogoClave
        <DataMember()> Public Property Clave As Integer
        <DataMember()> Public Property Descripcion As String
    End Class

    <DataContract(Name:="InformacionCaracteristica", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class InformacionCaracteristica
        <DataMember()> Public Property Clave As Integer
        <DataMember()> Public Property Descripcion As String
    End Class

    ''' <summary>
    ''' With no Order set, the thirteen members are written alphabetically by their lowercase names.
    ''' The sequence is calle, ciudad, codigoPostal, colonia, correoElectronico, estado, fax,
    ''' nacionalidad, numeroExterior, numeroInterior, observaciones, pais, telefonoCasa, not the
    ''' order declared here.
    ''' </summary>
    <DataContract(Name:="Direccion", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class Direccion
        ''' <summary>
        ''' Every member is a String, so values such as the postal code and street numbers keep
        ''' leading zeros and whatever format the caller supplies. The property names also start in
        ''' lowercase, and they become the element names as written.
        ''' </summary>
        <DataMember()> Public Property calle As String
        <DataMember()> Public Property numeroExterior As String
        <DataMember()> Public Property numeroInterior As String
        <DataMember()> Public Property colonia As String
        <DataMember()> Public Property ciudad As String
        <DataMember()> Public Property estado As String
        <DataMember()> Public Property codigoPostal As String
        <DataMember()> Public Property pais As String
        <DataMember()> Public Property nacionalidad As String
        <DataMember()> Public Property telefonoCasa As String
        <DataMember()> Public Property fax As String
        <DataMember()> Public Property correoElectronico As String
        <DataMember()> Public Property observaciones As String
    End Class

    ''' <summary>
    ''' Both members are strings. FechaEmisionFactura is not parsed, so the date text reaches the
    ''' XML in whatever format the caller wrote. Alphabetical order puts FechaEmisionFactura ahead
    ''' of IdAgencia.
    ''' </summary>
    <DataContract(Name:="InformacionAdicionalCorredor", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class InformacionAdicionalCorredor
        <DataMember()> Public Property IdAgencia As String
        <DataMember()> Public Property FechaEmisionFactura As String
    End Class

    ''' <summary>
    ''' This class declares no members, so its XML holds only what
    ''' PaqueteConfiguracionTarificarExpress serializes, under the contract name
    ''' PaqueteTarificarExpress.
    ''' </summary>
    <DataContract(Name:="PaqueteTarificarExpress", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class PaqueteTarificarExpress
        Inherits PaqueteConfiguracionTarificarExpress
    End Class

    ''' <summary>
    ''' This contract has no data members, so an instance serializes as an empty element in this
    ''' namespace. Any child elements received are dropped on read, because the type does not keep
    ''' unknown data.
    ''' </summary>
    <DataContract(Name:="DatosEnvioCorreo", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class DatosEnvioCorreo
    End Class

    ''' <summary>
    ''' The request contracts from here to the end have the same empty shape, so sending one puts
    ''' only its root element in the XML.
    ''' </summary>
    <DataContract(Name:="EmitirCotizDirectRequest", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class EmitirCotizDirectRequest
    End Class

    <DataContract(Name:="EmitirCotizacionAgenteRequest", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class EmitirCotizacionAgenteRequest
    End Class

    <DataContract(Name:="ObtenerInformacionVehiculoRequest", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class ObtenerInformacionVehiculoRequest
    End Class

    <DataContract(Name:="ObtenerMarcasRequest", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class ObtenerMarcasRequest
    End Class

    <DataContract(Name:="SolicitarPolizaRequest", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class SolicitarPolizaRequest
    End Class

End Namespace
