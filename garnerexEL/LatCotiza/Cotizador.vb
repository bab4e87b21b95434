Namespace LatCotiza
    
    ''' <summary>
    ''' Application and user credentials sent with every request of ICotizadorLatino.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Credencial", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos")>  _
    Partial Public Class Credencial
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        ''' <summary>
        ''' NonSerialized keeps this field out of binary serialization under SerializableAttribute.
        ''' Only DataContractSerializer fills and reads it, storing any received elements that the
        ''' class does not declare.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' If an instance read from one reply is sent again in a later request, it carries those
        ''' unknown elements back out. Setting ExtensionData to Nothing drops them.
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
        ''' None of these members has an Order. DataContractSerializer therefore writes them by
        ''' ordinal name comparison: ClaveUsuario, IdApp, PassApp, Password. A member left Nothing
        ''' is still written, as an element marked nil.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdApp As String
        
        ''' <summary>
        ''' Each auto-property's element name is the property name itself. Renaming one in code
        ''' changes the XML element the service reads, unless DataMemberAttribute is given a Name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PassApp As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ClaveUsuario As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Password As String
    End Class
    
    ''' <summary>
    ''' Request of Cotizar, filled by ObjLatino.CotizacionLatino.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosCotizar", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Cotizador")>  _
    Partial Public Class DatosCotizar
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
        ''' Ordinal ordering puts names with a capital first letter before lower-case ones. The wire
        ''' sequence is FechaFactura, ValorConvenido, ValorFactura, caracteristicasCotizacion,
        ''' coberturasAmparadas, credenciales, datosAuto, not the declaration order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property credenciales As Credencial
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property caracteristicasCotizacion As CaracteristicasCotizacion
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property datosAuto As Auto
        
        ''' <summary>
        ''' Nothing is written as a nil element and an empty array as an empty element, so the two
        ''' reach the service differently.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property coberturasAmparadas As CoberturaAmparada()
        
        ''' <summary>
        ''' Double members cannot be Nothing. An unset ValorConvenido or ValorFactura goes out as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorConvenido As Double
        
        ''' <summary>
        ''' FechaFactura is a string, so no date format is applied here. The text is sent exactly as
        ''' the caller set it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FechaFactura As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorFactura As Double
    End Class
    
    ''' <summary>
    ''' Request of the catalogue operations. No caller fills it; ExtensionData keeps what a record carries.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosRequeridos", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Cotizador")>  _
    Partial Public Class DatosRequeridos
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        ''' <summary>
        ''' DatosRequeridos declares no data members. A new instance serializes as an empty element,
        ''' and an instance read from a message holds its whole content in this field.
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
    
    ''' <summary>
    ''' Reply of ObtenerCatalogos. No caller reads it; ExtensionData keeps what the service sends.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ListCatalogos", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Listas")>  _
    Partial Public Class ListCatalogos
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        ''' <summary>
        ''' Whatever the reply contains is kept only in this opaque object. ExtensionDataObject has
        ''' no public members to read it through.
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
