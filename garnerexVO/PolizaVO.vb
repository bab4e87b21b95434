''' <summary>
''' A quote or policy as PolizaDAO.Selecciona loads it: the insurers' settings from the Config
''' row, the insured and the contracting party, the vehicle with one code per insurer, the plan,
''' payment and sum-insured choices.
''' </summary>
Public Class PolizaVO
    Implements IObjIAM
    ''' <summary>
    ''' Every property here is an auto-property with no logic, so the reference-typed ones (Config,
    ''' Asegurado, Vehiculo, Prima ...) start as Nothing. Each must be assigned before a nested
    ''' member such as Vehiculo.Qualitas.Clave is set, or the access throws a
    ''' NullReferenceException.
    ''' </summary>
    Public Property Code As String
    Public Property App As String
    Public Property User As String
    Public Property Config As ConfigClass
    ''' <summary>
    ''' Left unset it reads 0, which is Enums.TipoDocumento.Cotizacion, so an object that nobody
    ''' marks counts as a quote.
    ''' </summary>
    Public Property TipoDocumento As Enums.TipoDocumento
    Public Property NoPoliza As String
    Public Property NoPrePoliza As String
    Public Property NoCotizacion As String
    ''' <summary>
    ''' Holds the numeric value of an Enums.Aseguradora member. Aliases share a number, so
    ''' GralDeSeguros, GralSeguros and GeneraliSeguros all store 2.
    ''' </summary>
    Public Property AseguradoraID As Integer
    Public Property Aseguradora As String
    ''' <summary>
    ''' A plain Integer rather than Enums.Estatus. Its value before assignment, 0, matches
    ''' Enums.Status.Cotizada, while 1 to 3 match Estatus Inicio (alias PreEmitida), Pagado and
    ''' Cancelada.
    ''' </summary>
    Public Property Status As Integer
    ''' <summary>
    ''' Date is a value type, so an unset date reads as Date.MinValue, not Nothing, and only a
    ''' comparison with that value tells that it was never set.
    ''' </summary>
    Public Property FechaEmision As Date
    Public Property FechaInicio As Date
    Public Property FechaTermino As Date
    Public Property Moneda As String
    Public Property Contacto As String
    ''' <summary>
    ''' Both parties share PersonaClass, and nothing here makes them separate objects. If one
    ''' instance is assigned to both, an edit through either shows through the other.
    ''' </summary>
    Public Property Asegurado As PersonaClass
    Public Property Contratante As PersonaClass
    Public Property Vehiculo As VehiculoClass
    Public Property Prima As PrimaClass
    Public Property Coberturas As Coberturas
    ''' <summary>
    ''' The four choice enums read their 0 member when unset: TipoPlan C, FormaPago Contado,
    ''' ModoPago Efectivo (shared with its aliases Contado and Menual) and SumaAsegurada Comercial.
    ''' An unfilled choice therefore looks the same as choosing that member.
    ''' </summary>
    Public Property TipoPlan As Enums.TipoPlan
    Public Property FormaPago As Enums.FormaPago
    Public Property ModoPago As Enums.ModoPago
    Public Property SumaAsegurada As Enums.SumaAsegurada
End Class

''' <summary>
''' Holds one settings object per insurer, each with its own class and fields. Qualitas and
''' QualitasRC both use QualitasClass, so they are two independent sets of the same fields.
''' </summary>
Public Class ConfigClass
    Public Property EndPointCat As String
    Public Property EndPointCrmPol As String
    Public Property EndPointCrmOt As String
    Public Property EndPointCrmRen As String
    Public Property Qualitas As QualitasClass
    Public Property QualitasRC As QualitasClass
    Public Property Gnp As GnpClass
    Public Property Aba As AbaClass
    Public Property Zurich As ZurichClass
    Public Property Axa As AxaClass
    Public Property Atlas As AtlasClass
    Public Property GralSeguros As GralSegurosClass
    Public Property Hdi As HdiClass
    Public Property Ana As AnaClass
    Public Property Mapfre As MapfreClass
    Public Property Afirme As AfirmeClass
    Public Property Latino As LatinoClass
    Public Property Banorte As BanorteClass
End Class

''' <summary>
''' Numeric-looking settings such as Descuento, Derecho and NoTarifa are strings that whoever uses
''' them must parse, while Ambiente and Opl are already Integer.
''' </summary>
Public Class QualitasClass
    Public Property EndPointCot As String
    Public Property EndPointCob As String
    Public Property EndPointImp As String
    Public Property EndPointOpl As String
    Public Property NoAgente As String
    Public Property NoNegocio As String
    Public Property NoTarifa As String
    Public Property Descuento As String
    Public Property Derecho As String
    Public Property Zonificacion As String
    Public Property Endoso As String
    Public Property User As String
    Public Property Pass As String
    ''' <summary>
    ''' Enums.TipoAmbiente names only 0 (Desarrollo), so any other number here has no named member.
    ''' </summary>
    Public Property Ambiente As Integer
    Public Property Opl As Integer
End Class

''' <summary>
''' The three credential pairs (User/Pass, UserImp/PassImp, UserOtro/PassOtro) are set
''' independently, and filling one leaves the others Nothing.
''' </summary>
Public Class GnpClass
    Public Property EndPointCot As String
    Public Property EndPointImp As String
    Public Property EndPointRec As String
    Public Property User As String
    Public Property Pass As String
    Public Property UserImp As String
    Public Property PassImp As String
    Public Property UserOtro As String
    Public Property PassOtro As String
    Public Property Intermediario As String
    Public Property NoCaratula As String
    Public Property CodPromocion As String
    Public Property Oficina As String
    Public Property Contrtatar As String
    Public Property Descuento As String
    Public Property Comision As String
    Public Property Key As String
    Public Property Url As String
End Class

''' <summary>
''' Agrupacion and NoTarifa are Integer, while NoNegocio, NoAgente and Descuento stay strings, so
''' each field's type is chosen on its own.
''' </summary>
Public Class AbaClass
    Public Property EndPointCat As String
    Public Property EndPointCon As String
    Public Property EndPointCot As String
    Public Property EndPointEms As String
    Public Property EndPointImp As String
    Public Property EndPointReg As String
    Public Property User As String
    Public Property Pass As String
    Public Property NoNegocio As String
    Public Property NoAgente As String
    Public Property Conducto As String
    Public Property Agrupacion As Integer
    Public Property NoTarifa As Integer
    Public Property Descuento As String
    Public Property Url As String
    Public Property Consumidor As String
    Public Property UserCob As String
    Public Property DescuentoExt As String
End Class

''' <summary>
''' NoReq is the only numeric field; Descuento and Recargo are strings.
''' </summary>
Public Class ZurichClass
    Public Property EndPointCot As String
    Public Property EndPointEms As String
    Public Property EndPointImp As String
    Public Property EndPointRec As String
    Public Property User As String
    Public Property Pass As String
    Public Property NoAgente As String
    Public Property Oficina As String
    Public Property Relacion As String
    Public Property NoReq As Integer
    Public Property Descuento As String
    Public Property Recargo As String
End Class

''' <summary>
''' Descuento is Decimal here, not a string as in several other classes. Descuento and Tarifa each
''' have a Pk twin, so two discount and tariff settings are held side by side.
''' </summary>
Public Class AxaClass
    Public Property EndPoint As String
    Public Property User As String
    Public Property Pass As String
    Public Property NoAgente As String
    Public Property UserImp As String
    Public Property PassImp As String
    Public Property Producto As String
    Public Property Serie As String
    Public Property TipoPoliza As String
    Public Property Descuento As Decimal
    Public Property DescuentoPk As Decimal
    Public Property Tarifa As String
    Public Property TarifaPk As String
End Class

''' <summary>
''' Similar settings have different types: Descuento is a string but DescuentoPik is a Decimal, and
''' both PorcUdi fields are Integer. User/Pass and UserPik/PassPik are separate credential pairs.
''' </summary>
Public Class AtlasClass
    Public Property EndPointCot As String
    Public Property EndPointImp As String
    Public Property UserPik As String
    Public Property PassPik As String
    Public Property User As String
    Public Property Pass As String
    Public Property NoAgente As String
    Public Property Oficina As String
    Public Property NoNegocio As String
    Public Property Descuento As String
    Public Property Url As String
    Public Property ClaveUdi As String
    Public Property PorcUdiAut As Integer
    Public Property PorcUdiPik As Integer
    Public Property DescuentoPik As Decimal
End Class

Public Class GralSegurosClass
    Public Property EndPointCot As String
    Public Property EndPointTok As String
    Public Property User As String
    Public Property Pass As String
End Class

''' <summary>
''' SumAsegurada and Descuento are Integer, so they cannot hold fractional values.
''' </summary>
Public Class HdiClass
    Public Property EndPoint As String
    Public Property User As String
    Public Property Pass As String
    Public Property Agencia As String
    Public Property AgenciaImp As String
    Public Property SumAsegurada As Integer
    Public Property Descuento As Integer
End Class

''' <summary>
''' Ambiente is a String here, unlike the Integer in QualitasClass, so it does not map directly onto
''' Enums.TipoAmbiente.
''' </summary>
Public Class AnaClass
    Public Property EndPoint As String
    Public Property User As String
    Public Property Pass As String
    Public Property Nombre As String
    Public Property Ambiente As String
    Public Property Agente As String
    Public Property Tarifa As Integer
    Public Property Descuento As Integer
    Public Property IdCobroTc As Integer
    Public Property IdCobroRef As Integer
End Class

''' <summary>
''' Url, UrlTar and UrlRef are held beside EndPoint and EndPointCob. Contrato and ContratoNuevo,
''' like Agente and Agente2, are independent pairs.
''' </summary>
Public Class MapfreClass
    Public Property EndPoint As String
    Public Property EndPointCob As String
    Public Property User As String
    Public Property Pass As String
    Public Property Token As String
    Public Property Negocio As String
    Public Property Grupo As String
    Public Property Contrato As String
    Public Property ContratoNuevo As String
    Public Property Agente As String
    Public Property Agente2 As String
    Public Property Sector As Integer
    Public Property Zona As Integer
    Public Property Descuento As Integer
    Public Property Comision As Integer
    Public Property Riesgo As Integer
    Public Property Url As String
    Public Property UrlTar As String
    Public Property UrlRef As String
End Class

''' <summary>
''' Every identifier (Negocio, Producto, TipoPoliza, LineaNegocio, Agente) is Integer, so a code
''' with a leading zero would lose it.
''' </summary>
Public Class AfirmeClass
    Public Property EndPointTok As String
    Public Property EndPointCot As String
    Public Property User As String
    Public Property Pass As String
    Public Property Descuento As Decimal
    Public Property Negocio As Integer
    Public Property Producto As Integer
    Public Property TipoPoliza As Integer
    Public Property LineaNegocio As Integer
    Public Property Agente As Integer
End Class

''' <summary>
''' Fields come in pairs, one plain and one with a Tax suffix (EndPointCot/EndPointTax, App/AppTax,
''' Tarifa/TarifaTax), and each member of a pair is set independently.
''' </summary>
Public Class LatinoClass
    Public Property EndPointCot As String
    Public Property EndPointTax As String
    Public Property User As String
    Public Property Pass As String
    Public Property Token As String
    Public Property Agente As String
    Public Property App As String
    Public Property AppTax As String
    Public Property Descuento As Integer
    Public Property Tarifa As Integer
    Public Property TarifaTax As Integer
End Class

''' <summary>
''' Holds only Agente and Oficina, with no endpoint or credentials.
''' </summary>
Public Class BanorteClass
    Public Property Agente As String
    Public Property Oficina As String
End Class

''' <summary>
''' Edad and FechaNacimiento are stored independently; nothing here derives one from the other, so
''' they can disagree.
''' </summary>
Public Class PersonaClass
    Public Property TpoPersona As String
    Public Property RazonSoc As String
    Public Property Nombres As String
    Public Property ApellidoPat As String
    Public Property ApellidoMat As String
    Public Property Edad As Integer
    Public Property FechaNacimiento As Date
    Public Property Genero As String
    Public Property Correo As String
    Public Property Curp As String
    Public Property Rfc As String
    Public Property Direccion As DireccionClass
    Public Property Adicionales As AdicionalesClass
End Class

''' <summary>
''' The same place appears in several parallel string forms: names (Estado, Municipio, Colonia), Cod
''' keys, Cve keys, and Estado16/Municipio16. Because they are strings, "09" and "9" stay distinct.
''' </summary>
Public Class DireccionClass
    Public Property Calle As String
    Public Property NoExt As String
    Public Property NoInt As String
    Public Property Colonia As String
    Public Property CodigoPostal As String
    Public Property Municipio As String
    Public Property Ciudad As String
    Public Property Estado As String
    Public Property Pais As String
    Public Property CodEstado As String
    Public Property CodCiudad As String
    Public Property CodMunicipio As String
    Public Property CodColonia As String
    Public Property CveEstado1 As String
    Public Property CveEstado5 As String
    Public Property CveMunicipio As String
    Public Property CveColonia As String
    Public Property CveCiudad As String
    Public Property Estado16 As String
    Public Property Municipio16 As String
    Public Property Lada As String
    Public Property Telefono As String
    Public Property Celular As String
End Class

Public Class AdicionalesClass
    Public Property Ocupacion As String
    Public Property Profesion As String
    Public Property TpoIdentificacion As String
    Public Property NoIdentificacion As String
    Public Property Entidad As String
    Public Property Nacionalidad As String
    Public Property Giro As String
    Public Property Actividad As String
    Public Property FolioMercantil As String
    Public Property FechaConstitucion As Date
    Public Property ApodLegal As String
    Public Property Gobierno As String
    Public Property Cargo As String
End Class

''' <summary>
''' Modelo is a String here but an Integer in ClavesClass, so copying between them needs a
''' conversion. There is one ClavesClass property for each insurer in ConfigClass except QualitasRC.
''' </summary>
Public Class VehiculoClass
    Public Property ID As Long
    Public Property ClaveAmis As String
    Public Property Modelo As String
    Public Property Descripcion As String
    Public Property Motor As String
    Public Property Serie As String
    Public Property Placas As String
    Public Property Uso As String
    Public Property Servicio As String
    Public Property Valor As Integer
    Public Property Pasajeros As Integer
    Public Property Qualitas As ClavesClass
    Public Property Gnp As ClavesClass
    Public Property Aba As ClavesClass
    Public Property Zurich As ClavesClass
    Public Property Axa As ClavesClass
    Public Property Atlas As ClavesClass
    Public Property GralSeguros As ClavesClass
    Public Property Hdi As ClavesClass
    Public Property Mapfre As ClavesClass
    Public Property Ana As ClavesClass
    Public Property Afirme As ClavesClass
    Public Property Latino As ClavesClass
    Public Property Banorte As ClavesClass
End Class

''' <summary>
''' One insurer's codes for the vehicle.
''' </summary>
Public Class ClavesClass
    ''' <summary>
    ''' Codigo and Modelo are Integer while Clave stays a String, so Clave keeps any leading zeros
    ''' and Codigo does not.
    ''' </summary>
    Public Property Clave As String
    Public Property Marca As String
    Public Property SubMarca As String
    Public Property Tipo As String
    Public Property Modelo As Integer
    Public Property Codigo As Integer
    Public Property Ramo As String
End Class

''' <summary>
''' PrimerPago is Decimal, so an amount such as 1234.56 is held exactly, with no binary rounding.
''' </summary>
Public Class PrimaClass
    Public Property PrimerPago As Decimal
End Class

''' <summary>
''' The coverages chosen for a quote or an issue.
''' </summary>
Public Class Coberturas
End Class

''' <summary>
''' Both members are strings, including ID, unlike VehiculoClass.ID, which is Long.
''' </summary>
Public Class CveAmisVO
    Public Property ID As String
    Public Property Cve As String
End Class

''' <summary>
''' Declares no members. CobroVO and PolizaVO implement it, so code can take either through this
''' type but must cast back to reach any property.
''' </summary>
Public Interface IObjIAM
End Interface

''' <summary>
''' Ids that ABA's person registry gives back for one person: person, address and transaction.
''' </summary>
Public Class PersonaVO
    Public Property PID As Integer
    Public Property DID As Integer
    Public Property TID As Integer
End Class
