' Defines the message shapes and the client proxy for a SOAP service called through WCF. RutaImp
' carries three string members, and T_resp_a carries a string and a nullable Long. Both are data
' contracts that the DataContractSerializer fills on receipt and reads on send through their
' public properties. Both keep XML they do not recognise in ExtensionData so that it survives a
' round trip, and both raise PropertyChanged when a setter stores a value different from the one
' held. WSSegAtlasImplClient gets channel management from ClientBase, and each of its methods
' forwards one operation, in blocking or Task-returning form, to the channel without touching
' arguments or results. A caller builds the client, invokes operations, then closes or aborts it.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace atCotiza
    
    ''' <summary>
    ''' The contract name and namespace are fixed by the attribute, so the wire form does not depend
    ''' on the class name. The members carry no Name or Order, so they serialize under their
    ''' property names in ordinal alphabetical order: Codigo, RutaPoliza, RutaRecibo. Renaming a
    ''' property changes its element name and can move its position. SerializableAttribute also lets
    ''' field-based formatters handle the type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RutaImp", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class RutaImp
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds any elements the serializer met but could not map to a member, and writes them
        ''' back on the next serialization, so a received object that is sent again keeps them.
        ''' NonSerialized keeps this field out of the field-based serialization enabled by
        ''' SerializableAttribute.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private CodigoField As String
        
        Private RutaPolizaField As String
        
        Private RutaReciboField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired means a received document that lacks the Codigo element fails deserialization
        ''' with a SerializationException. An element that is present but marked nil is still
        ''' accepted and yields Nothing, so readers must still handle Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Codigo() As String
            Get
                Return Me.CodigoField
            End Get
            Set
                ' Strings are compared by reference, not by content. A new String instance holding
                ' the same text, such as one built by concatenation, counts as a change and raises
                ' PropertyChanged. Assigning the very instance already stored does nothing, and
                ' Nothing over Nothing is also no change.
                If (Object.ReferenceEquals(Me.CodigoField, value) <> true) Then
                    Me.CodigoField = value
                    Me.RaisePropertyChanged("Codigo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RutaPoliza() As String
            Get
                Return Me.RutaPolizaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RutaPolizaField, value) <> true) Then
                    Me.RutaPolizaField = value
                    Me.RaisePropertyChanged("RutaPoliza")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RutaRecibo() As String
            Get
                Return Me.RutaReciboField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RutaReciboField, value) <> true) Then
                    Me.RutaReciboField = value
                    Me.RaisePropertyChanged("RutaRecibo")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Handlers run synchronously inside the setter, after the field has been updated, so a
        ''' handler that reads the property sees the new value. RaiseEvent does nothing when no
        ''' handler is attached. Deserialization also goes through the setters, but on a freshly
        ''' created object there are no subscribers yet.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Follows the same pattern as RutaImp under its own contract name. Its two members serialize
    ''' in the order t_d_stat_tar then t_estatus, because "d" sorts before "e".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="T_resp_a", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class T_resp_a
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private t_d_stat_tarField As String
        
        Private t_estatusField As System.Nullable(Of Long)
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property t_d_stat_tar() As String
            Get
                Return Me.t_d_stat_tarField
            End Get
            Set
                If (Object.ReferenceEquals(Me.t_d_stat_tarField, value) <> true) Then
                    Me.t_d_stat_tarField = value
                    Me.RaisePropertyChanged("t_d_stat_tar")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property t_estatus() As System.Nullable(Of Long)
            Get
                Return Me.t_estatusField
            End Get
            Set
                ' Nullable values are compared with Equals, which compares contents, unlike the
                ' reference test on the string member. With 3 stored, setting 3 raises no event.
                ' With Nothing stored, setting 0 raises one, because an empty Nullable equals only
                ' Nothing.
                If (t_estatusField.Equals(value) <> true) Then
                    Me.t_estatusField = value
                    Me.RaisePropertyChanged("t_estatus")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    

    ''' <summary>
    ''' Proxy for the WSSegAtlasImpl contract. ClientBase creates and opens the channel on first use
    ''' of Channel. After a communication failure the channel becomes faulted and this instance
    ''' cannot be used again, so callers should Abort it and build a new client instead of retrying
    ''' on the same object.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class WSSegAtlasImplClient
        Inherits System.ServiceModel.ClientBase(Of WSSegAtlasImpl)
        Implements WSSegAtlasImpl
        
        ''' <summary>
        ''' Takes the endpoint for this contract from the application configuration. Throws
        ''' InvalidOperationException when the configuration has no endpoint for the contract or has
        ''' more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects an endpoint element by its configured name. The overloads below take an address,
        ''' which replaces the configured address while keeping that element's binding.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration entry, because both the binding and the address come from code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Blocking call that serializes the array as the request, waits for the reply and returns
        ''' the deserialized array. Service faults arrive as FaultException, and transport problems
        ''' as CommunicationException or TimeoutException, never as return values. The argument is
        ''' not checked here, so Nothing or an empty array reaches the serializer as given.
        ''' </summary>
        Public Function WSA_CatMarcas(ByVal P_XHML_IN() As Record1) As Record() Implements WSSegAtlasImpl.WSA_CatMarcas
            Return MyBase.Channel.WSA_CatMarcas(P_XHML_IN)
        End Function
        
        ''' <summary>
        ''' Task-returning twin of WSA_CatMarcas. The Task ends with the same result or the same
        ''' exceptions, and the client must not be closed before the Task finishes.
        ''' </summary>
        Public Function WSA_CatMarcasAsync(ByVal P_XHML_IN() As Record1) As System.Threading.Tasks.Task(Of Record()) Implements WSSegAtlasImpl.WSA_CatMarcasAsync
            Return MyBase.Channel.WSA_CatMarcasAsync(P_XHML_IN)
        End Function
        
        Public Function WSA_CatModelos(ByVal P_XHML_IN() As Record6) As Record() Implements WSSegAtlasImpl.WSA_CatModelos
            Return MyBase.Channel.WSA_CatModelos(P_XHML_IN)
        End Function
        
        Public Function WSA_CatModelosAsync(ByVal P_XHML_IN() As Record6) As System.Threading.Tasks.Task(Of Record()) Implements WSSegAtlasImpl.WSA_CatModelosAsync
            Return MyBase.Channel.WSA_CatModelosAsync(P_XHML_IN)
        End Function
        
        Public Function WSA_CatSubTipos(ByVal P_XHML_IN() As Record3) As Record2() Implements WSSegAtlasImpl.WSA_CatSubTipos
            Return MyBase.Channel.WSA_CatSubTipos(P_XHML_IN)
        End Function
        
        Public Function WSA_CatSubTiposAsync(ByVal P_XHML_IN() As Record3) As System.Threading.Tasks.Task(Of Record2()) Implements WSSegAtlasImpl.WSA_CatSubTiposAsync
            Return MyBase.Channel.WSA_CatSubTiposAsync(P_XHML_IN)
        End Function
        
        Public Function WSA_CatVehiculos(ByVal P_XHML_IN() As Record5) As Record4() Implements WSSegAtlasImpl.WSA_CatVehiculos
            Return MyBase.Channel.WSA_CatVehiculos(P_XHML_IN)
        End Function
        
        Public Function WSA_CatVehiculosAsync(ByVal P_XHML_IN() As Record5) As System.Threading.Tasks.Task(Of Record4()) Implements WSSegAtlasImpl.WSA_CatVehiculosAsync
            Return MyBase.Channel.WSA_CatVehiculosAsync(P_XHML_IN)
        End Function
        
        ''' <summary>
        ''' Every operation in this class follows the same shape: an array argument goes straight to
        ''' the channel, and whatever array the service returns comes back unchanged, including
        ''' Nothing.
        ''' </summary>
        Public Function WSA_EstatusRec(ByVal P_XHML_IN() As Datos_pet) As Recibos4() Implements WSSegAtlasImpl.WSA_EstatusRec
            Return MyBase.Channel.WSA_EstatusRec(P_XHML_IN)
        End Function
        
        Public Function WSA_EstatusRecAsync(ByVal P_XHML_IN() As Datos_pet) As System.Threading.Tasks.Task(Of Recibos4()) Implements WSSegAtlasImpl.WSA_EstatusRecAsync
            Return MyBase.Channel.WSA_EstatusRecAsync(P_XHML_IN)
        End Function
        
        Public Function WSA_MarcasFlotilla(ByVal P_XHML_IN() As MarcaEn) As Marca() Implements WSSegAtlasImpl.WSA_MarcasFlotilla
            Return MyBase.Channel.WSA_MarcasFlotilla(P_XHML_IN)
        End Function
        
        Public Function WSA_MarcasFlotillaAsync(ByVal P_XHML_IN() As MarcaEn) As System.Threading.Tasks.Task(Of Marca()) Implements WSSegAtlasImpl.WSA_MarcasFlotillaAsync
            Return MyBase.Channel.WSA_MarcasFlotillaAsync(P_XHML_IN)
        End Function
        
        Public Function WSA_SubtiposFlotilla(ByVal P_XHML_IN() As SubtipoEn) As Subtipo() Implements WSSegAtlasImpl.WSA_SubtiposFlotilla
            Return MyBase.Channel.WSA_SubtiposFlotilla(P_XHML_IN)
        End Function
        
        Public Function WSA_SubtiposFlotillaAsync(ByVal P_XHML_IN() As SubtipoEn) As System.Threading.Tasks.Task(Of Subtipo()) Implements WSSegAtlasImpl.WSA_SubtiposFlotillaAsync
            Return MyBase.Channel.WSA_SubtiposFlotillaAsync(P_XHML_IN)
        End Function
        
        ''' <summary>
        ''' Unlike the array-based operations above, this operation and the WS_atlas_cotiza and
        ''' WS_atlas_emisor operations below send and receive a single object.
        ''' </summary>
        Public Function WS_atlas_TransIndFlo(ByVal P_XML_IN As IF_Transf) As OIF_Transf Implements WSSegAtlasImpl.WS_atlas_TransIndFlo
            Return MyBase.Channel.WS_atlas_TransIndFlo(P_XML_IN)
        End Function
        
        Public Function WS_atlas_TransIndFloAsync(ByVal P_XML_IN As IF_Transf) As System.Threading.Tasks.Task(Of OIF_Transf) Implements WSSegAtlasImpl.WS_atlas_TransIndFloAsync
            Return MyBase.Channel.WS_atlas_TransIndFloAsync(P_XML_IN)
        End Function
        
        Public Function WS_atlas_cotiza(ByVal P_XHML_IN As Cotiza_Atlas) As Cotizador Implements WSSegAtlasImpl.WS_atlas_cotiza
            Return MyBase.Channel.WS_atlas_cotiza(P_XHML_IN)
        End Function
        
        Public Function WS_atlas_cotizaAsync(ByVal P_XHML_IN As Cotiza_Atlas) As System.Threading.Tasks.Task(Of Cotizador) Implements WSSegAtlasImpl.WS_atlas_cotizaAsync
            Return MyBase.Channel.WS_atlas_cotizaAsync(P_XHML_IN)
        End Function
        
        ''' <summary>
        ''' Also forwards without validation. A Nothing argument is passed on, and the serializer
        ''' decides how it is written.
        ''' </summary>
        Public Function WS_atlas_emisor(ByVal P_XML_IN As Emision_Atlas) As Emisor_Atlas Implements WSSegAtlasImpl.WS_atlas_emisor
            Return MyBase.Channel.WS_atlas_emisor(P_XML_IN)
        End Function
        
        Public Function WS_atlas_emisorAsync(ByVal P_XML_IN As Emision_Atlas) As System.Threading.Tasks.Task(Of Emisor_Atlas) Implements WSSegAtlasImpl.WS_atlas_emisorAsync
            Return MyBase.Channel.WS_atlas_emisorAsync(P_XML_IN)
        End Function
        
    End Class
End Namespace
