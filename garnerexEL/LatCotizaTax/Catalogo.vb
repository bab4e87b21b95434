Namespace LatCotizaTax
    
    ''' <summary>
    ''' Vehicle data of an issue request, filled by ObjLatinoTax.Auto.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Auto", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo")>  _
    Partial Public Class Auto
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        ''' <summary>
        ''' NonSerialized leaves this field out of binary serialization. DataContractSerializer
        ''' stores here any elements of a received Auto that the class does not declare.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The getter and setter only pass the stored object through. The serializer calls the
        ''' setter when reading and the getter when writing.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No member has an Order, so elements are written by ordinal name comparison. Here that
        ''' matches declaration order: AseguradoPoliza, BeneficiarioPreferente, NombreConductor,
        ''' NumeroControlVehicular, NumeroMotor, NumeroPlacas, NumeroSerie, SerieValida. A new
        ''' member is inserted at its sorted place, not at the end.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AseguradoPoliza As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BeneficiarioPreferente As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NombreConductor As String
        
        ''' <summary>
        ''' String members left Nothing are still sent, as elements marked nil, rather than omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumeroControlVehicular As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumeroMotor As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumeroPlacas As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumeroSerie As String
        
        ''' <summary>
        ''' Boolean defaults to False. An Auto whose SerieValida was never set is sent with False,
        ''' which the service cannot tell apart from an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SerieValida As Boolean
    End Class
    
    ''' <summary>
    ''' Request of Emitir, filled by ObjLatinoTax.EmisionLatino.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosEmitir", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Cotizador")>  _
    Partial Public Class DatosEmitir
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The credencial element is qualified by DatosEmitir's Cotizador namespace. Its child
        ''' elements follow the Catalogo namespace of the Credenciales contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property credencial As Credenciales
        
        ''' <summary>
        ''' Ordinal sorting puts names with a capital first letter first. The sequence is
        ''' ClaveCliente, ClaveDomicilio, IDCotizacionWCF, NumeroCotizacion, VigenciaFinal,
        ''' VigenciaInicial, credencial, datosAuto.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDCotizacionWCF As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumeroCotizacion As String
        
        ''' <summary>
        ''' The Vigencia dates are plain strings. The contract neither parses them nor checks that
        ''' VigenciaInicial precedes VigenciaFinal, so format and order rest with the caller and the
        ''' service.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property VigenciaInicial As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property VigenciaFinal As String
        
        ''' <summary>
        ''' A datosAuto left Nothing is written as a nil element, not as an empty Auto.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property datosAuto As Auto
        
        ''' <summary>
        ''' No link to any client or address record is enforced here. Whatever keys the caller sets
        ''' in ClaveCliente and ClaveDomicilio are sent as they are.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ClaveCliente As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ClaveDomicilio As String
    End Class
    
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ListPaquetes", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Listas")>  _
    Partial Public Class ListPaquetes
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        ''' <summary>
        ''' ListPaquetes declares no data members. Every element the service puts in it is held only
        ''' in this opaque field, and a new instance serializes as an empty element.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
    End Class
    
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ListTipoPaquetes", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Listas")>  _
    Partial Public Class ListTipoPaquetes
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        ''' <summary>
        ''' ListTipoPaquetes shares the Listas namespace with ListPaquetes and likewise has no
        ''' declared members, so its content survives only as extension data.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
    End Class
    
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PuntoVenta", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo")>  _
    Partial Public Class PuntoVenta
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        ''' <summary>
        ''' PuntoVenta, Marca, FormaPago and Vigencia sit in the Catalogo namespace with no declared
        ''' members. A received item keeps its content here, and resending that same instance writes
        ''' the content back.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
    End Class
    
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Marca", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo")>  _
    Partial Public Class Marca
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        ''' <summary>
        ''' A Marca's contents cannot be read as properties until DataMembers are declared. Until
        ''' then they only pass through serialization round trips.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
    End Class
    
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="FormaPago", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo")>  _
    Partial Public Class FormaPago
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        ''' <summary>
        ''' The service matches the Name in DataContractAttribute, not the class name. Renaming
        ''' FormaPago in code alone leaves the wire contract unchanged.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
    End Class
    
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Vigencia", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo")>  _
    Partial Public Class Vigencia
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        ''' <summary>
        ''' Vigencia is a separate contract from the VigenciaInicial and VigenciaFinal strings of
        ''' DatosEmitir. Those dates are sent as text, not as this type.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
    End Class
    
End Namespace
