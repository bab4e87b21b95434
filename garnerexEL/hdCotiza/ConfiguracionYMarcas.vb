' Defines the data-contract types that carry quote data to and from a remote service: a
' per-kilometre coverage row, a large quote-configuration aggregate, brand and adjustment-type
' catalogue entries, and list wrappers for several of them. Each entity keeps its data in private
' backing fields. Each data member is a public property whose setter stores the value and raises
' PropertyChanged only when the new value differs from the old one. Each entity also keeps an
' ExtensionData slot, so elements it does not recognise survive a read-then-write round trip
' through DataContractSerializer. Instances share no state, and no call order is required beyond
' setting properties before serialising.
Namespace hdCotiza
    
    ''' <summary>
    ''' The Name and Namespace in DataContractAttribute, not the VB class name, fix the XML element
    ''' names, so renaming the class leaves the wire format unchanged, but editing Name breaks
    ''' matching with the service. DebuggerStepThrough makes the debugger step over these accessors.
    ''' SerializableAttribute also allows binary serialization of the private fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CoberturaPorKilometro", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class CoberturaPorKilometro
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps binary serialization from writing this slot. DataContractSerializer
        ''' reaches it only through the ExtensionData property, so unknown elements are kept on XML
        ''' round trips but dropped on binary ones.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept a stream that lacks this field instead
        ''' of throwing. The field then keeps its default, 0 for Integer, Nothing for String and 0
        ''' for Decimal, and the same holds for every OptionalField below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReglaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SumaAseguradaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DeducibleField As String
        
        ''' <summary>
        ''' The net, IVA and total per-kilometre amounts are three independent fields. Nothing in
        ''' this class computes the total from the other two or checks that they agree, so whoever
        ''' fills them must keep them consistent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrimaNetaPorKilometroField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrimaIVAField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrimaTotalPorKilometroField As Decimal
        
        ''' <summary>
        ''' IgnoreDataMember keeps this property from being written as an element of its own, and
        ''' Browsable(False) hides it from property grids. The setter assigns directly and raises no
        ''' PropertyChanged, unlike the data members.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        <System.Runtime.Serialization.IgnoreDataMemberAttribute()>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DataMember with no Order sorts ahead of every member that has one. The XML order is
        ''' therefore Regla, then Clave (Order 1), Descripcion (2), and so on through
        ''' PrimaTotalPorKilometro (7). Giving Regla an explicit Order, or changing any Order value,
        ''' changes the element sequence the other side must accept.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Regla() As Integer
            Get
                Return Me.ReglaField
            End Get
            Set
                ' Integer comparison is by value. Assigning 5 when the field already holds 5
                ' changes nothing and raises no event, which keeps bound listeners from refreshing
                ' on no-op writes.
                If (Me.ReglaField.Equals(value) <> True) Then
                    Me.ReglaField = value
                    Me.RaisePropertyChanged("Regla")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property Clave() As Integer
            Get
                Return Me.ClaveField
            End Get
            Set
                If (Me.ClaveField.Equals(value) <> True) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                ' Strings are compared with ReferenceEquals, not by content. Assigning a different
                ' String instance with the same text still counts as a change and raises the
                ' event. Assigning Nothing when the field is already Nothing does not.
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> True) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property SumaAsegurada() As String
            Get
                Return Me.SumaAseguradaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SumaAseguradaField, value) <> True) Then
                    Me.SumaAseguradaField = value
                    Me.RaisePropertyChanged("SumaAsegurada")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property Deducible() As String
            Get
                Return Me.DeducibleField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DeducibleField, value) <> True) Then
                    Me.DeducibleField = value
                    Me.RaisePropertyChanged("Deducible")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal.Equals compares numeric value and ignores scale. If the field holds 1.0 and 1.00
        ''' is assigned, the test sees no change, so no event fires and the stored value keeps its
        ''' old scale of one decimal place.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property PrimaNetaPorKilometro() As Decimal
            Get
                Return Me.PrimaNetaPorKilometroField
            End Get
            Set
                If (Me.PrimaNetaPorKilometroField.Equals(value) <> True) Then
                    Me.PrimaNetaPorKilometroField = value
                    Me.RaisePropertyChanged("PrimaNetaPorKilometro")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property PrimaIVA() As Decimal
            Get
                Return Me.PrimaIVAField
            End Get
            Set
                If (Me.PrimaIVAField.Equals(value) <> True) Then
                    Me.PrimaIVAField = value
                    Me.RaisePropertyChanged("PrimaIVA")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The total is stored as supplied, not derived. With a net of 10 and IVA of 1.6, this
        ''' field stays at whatever was last assigned (0 if never set) until a caller sets 11.6
        ''' explicitly.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public Property PrimaTotalPorKilometro() As Decimal
            Get
                Return Me.PrimaTotalPorKilometroField
            End Get
            Set
                If (Me.PrimaTotalPorKilometroField.Equals(value) <> True) Then
                    Me.PrimaTotalPorKilometroField = value
                    Me.RaisePropertyChanged("PrimaTotalPorKilometro")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners subscribe here. They receive the property name as text, so code that filters
        ''' on the name depends on the exact strings passed to RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached. Handlers run synchronously on the
        ''' thread that called the setter, after the backing field has been updated, so an exception
        ''' thrown by a handler escapes from the setter while the new value is already stored.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Inherits List, so Add, indexing and enumeration come from the base class and element order
    ''' is kept on the wire. The CollectionDataContract gives each item the element name
    ''' ListaDatosCotizacionConfiguracion, the same as the collection itself, so the XML nests an
    ''' element of that name inside one of the same name. Adding or removing items raises no change
    ''' notification.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ListaDatosCotizacionConfiguracion", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="ListaDatosCotizacionConfiguracion"),  _
     System.SerializableAttribute()>  _
    Public Class ListaDatosCotizacionConfiguracion
        Inherits System.Collections.Generic.List(Of garnerex.EL.hdCotiza.DatosCotizacionConfiguracion)
        
    End Class
    
    ''' <summary>
    ''' An aggregate that groups the nested contract objects (coverage package, vehicle, client,
    ''' payment, contact, beneficiaries, calculation conditions and others) with scalar identifiers
    ''' for one quote configuration. It has 27 data members: PaqueteCoberturas with no Order is
    ''' written first, then Orders 1 to 26 in ascending order. Every member is optional, so any of
    ''' them can arrive unset.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosCotizacionConfiguracion", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class DatosCotizacionConfiguracion
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' This holds only a reference to the nested object. The parent does not subscribe to the
        ''' child's PropertyChanged, so editing a property inside the package raises nothing on this
        ''' object. The same holds for every nested object reference below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaqueteCoberturasField As garnerex.EL.hdCotiza.PaqueteCoberturas
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CaracteristicasVehiculoField As garnerex.EL.hdCotiza.CaracteristicasVehiculo
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClienteField As garnerex.EL.hdCotiza.Cliente
        
        ''' <summary>
        ''' If the date is never set or is missing from the message, it keeps Date's default value
        ''' rather than Nothing, so callers cannot tell an unset date from that value by a Nothing
        ''' check.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private fechaInicioVigenciaField As Date
        
        ''' <summary>
        ''' Integer members missing from a message read as 0, so callers cannot tell an absent value
        ''' from an explicit 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idConductoCobroField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InformacionPagoField As garnerex.EL.hdCotiza.InformacionPago
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InformacionContactoField As garnerex.EL.hdCotiza.InformacionContacto
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private informacionDXNField As garnerex.EL.hdCotiza.InformacionDXN
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idEstadoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idCiudadField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BeneficiariosField As garnerex.EL.hdCotiza.Beneficiarios
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BeneficiarioPreferenteField As garnerex.EL.hdCotiza.BeneficiarioPreferente
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClausulaBeneficiarioPreferenteField As garnerex.EL.hdCotiza.Clausula
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private claveInternaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private cliNipAgenteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CondicionesCalculoField As garnerex.EL.hdCotiza.CondicionesCalculo
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaqueteEmitirField As garnerex.EL.hdCotiza.PaqueteConfiguracionTarificarExpress
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InformacionAdicionalCorredorField As garnerex.EL.hdCotiza.InformacionAdicionalCorredor
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idCotizacionField As String
        
        ''' <summary>
        ''' The IVA percentage is stored as given. No code in this class applies it to any premium
        ''' amount.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private porcentajeIvaField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private tipoPersonaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idNegocioField As String
        
        ''' <summary>
        ''' Unlike the neighbouring fields, this type is written without the namespace prefix, so it
        ''' binds to whatever Mensajes is visible from this namespace. Moving the class to another
        ''' namespace could change or break that binding.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ErroresField As Mensajes
        
        ''' <summary>
        ''' This field has the same type as ClienteField but is a separate member. Nothing keeps the
        ''' two in step: they may point to one shared instance, to two different ones, or one may be
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AseguradoField As Cliente
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdRamoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AnioPolizaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdCanalVentaBrokerField As Integer
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        <System.Runtime.Serialization.IgnoreDataMemberAttribute()>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This member has no Order, so it is serialized before CaracteristicasVehiculo (Order 1),
        ''' which makes it the first element of the type.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PaqueteCoberturas() As garnerex.EL.hdCotiza.PaqueteCoberturas
            Get
                Return Me.PaqueteCoberturasField
            End Get
            Set
                ' For an object-valued member, only a change of reference counts. Assigning a new
                ' PaqueteCoberturas with identical contents raises the event, while mutating the
                ' one already held raises none here.
                If (Object.ReferenceEquals(Me.PaqueteCoberturasField, value) <> True) Then
                    Me.PaqueteCoberturasField = value
                    Me.RaisePropertyChanged("PaqueteCoberturas")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property CaracteristicasVehiculo() As garnerex.EL.hdCotiza.CaracteristicasVehiculo
            Get
                Return Me.CaracteristicasVehiculoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CaracteristicasVehiculoField, value) <> True) Then
                    Me.CaracteristicasVehiculoField = value
                    Me.RaisePropertyChanged("CaracteristicasVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Cliente() As garnerex.EL.hdCotiza.Cliente
            Get
                Return Me.ClienteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClienteField, value) <> True) Then
                    Me.ClienteField = value
                    Me.RaisePropertyChanged("Cliente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property fechaInicioVigencia() As Date
            Get
                Return Me.fechaInicioVigenciaField
            End Get
            Set
                ' DateTime.Equals compares ticks only. Assigning the same instant with a different
                ' Kind counts as no change, so the stored Kind stays as it was and no event fires.
                If (Me.fechaInicioVigenciaField.Equals(value) <> True) Then
                    Me.fechaInicioVigenciaField = value
                    Me.RaisePropertyChanged("fechaInicioVigencia")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property idConductoCobro() As Integer
            Get
                Return Me.idConductoCobroField
            End Get
            Set
                If (Me.idConductoCobroField.Equals(value) <> True) Then
                    Me.idConductoCobroField = value
                    Me.RaisePropertyChanged("idConductoCobro")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property InformacionPago() As garnerex.EL.hdCotiza.InformacionPago
            Get
                Return Me.InformacionPagoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.InformacionPagoField, value) <> True) Then
                    Me.InformacionPagoField = value
                    Me.RaisePropertyChanged("InformacionPago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property InformacionContacto() As garnerex.EL.hdCotiza.InformacionContacto
            Get
                Return Me.InformacionContactoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.InformacionContactoField, value) <> True) Then
                    Me.InformacionContactoField = value
                    Me.RaisePropertyChanged("InformacionContacto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public Property informacionDXN() As garnerex.EL.hdCotiza.InformacionDXN
            Get
                Return Me.informacionDXNField
            End Get
            Set
                If (Object.ReferenceEquals(Me.informacionDXNField, value) <> True) Then
                    Me.informacionDXNField = value
                    Me.RaisePropertyChanged("informacionDXN")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public Property idEstado() As String
            Get
                Return Me.idEstadoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idEstadoField, value) <> True) Then
                    Me.idEstadoField = value
                    Me.RaisePropertyChanged("idEstado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public Property idCiudad() As String
            Get
                Return Me.idCiudadField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idCiudadField, value) <> True) Then
                    Me.idCiudadField = value
                    Me.RaisePropertyChanged("idCiudad")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a Beneficiarios instance replaces the whole reference. Adding items to the
        ''' collection already held raises nothing on this parent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
        Public Property Beneficiarios() As garnerex.EL.hdCotiza.Beneficiarios
            Get
                Return Me.BeneficiariosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.BeneficiariosField, value) <> True) Then
                    Me.BeneficiariosField = value
                    Me.RaisePropertyChanged("Beneficiarios")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
        Public Property BeneficiarioPreferente() As garnerex.EL.hdCotiza.BeneficiarioPreferente
            Get
                Return Me.BeneficiarioPreferenteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.BeneficiarioPreferenteField, value) <> True) Then
                    Me.BeneficiarioPreferenteField = value
                    Me.RaisePropertyChanged("BeneficiarioPreferente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
        Public Property ClausulaBeneficiarioPreferente() As garnerex.EL.hdCotiza.Clausula
            Get
                Return Me.ClausulaBeneficiarioPreferenteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClausulaBeneficiarioPreferenteField, value) <> True) Then
                    Me.ClausulaBeneficiarioPreferenteField = value
                    Me.RaisePropertyChanged("ClausulaBeneficiarioPreferente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
        Public Property claveInterna() As String
            Get
                Return Me.claveInternaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.claveInternaField, value) <> True) Then
                    Me.claveInternaField = value
                    Me.RaisePropertyChanged("claveInterna")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
        Public Property cliNipAgente() As String
            Get
                Return Me.cliNipAgenteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.cliNipAgenteField, value) <> True) Then
                    Me.cliNipAgenteField = value
                    Me.RaisePropertyChanged("cliNipAgente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
        Public Property CondicionesCalculo() As garnerex.EL.hdCotiza.CondicionesCalculo
            Get
                Return Me.CondicionesCalculoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CondicionesCalculoField, value) <> True) Then
                    Me.CondicionesCalculoField = value
                    Me.RaisePropertyChanged("CondicionesCalculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
        Public Property PaqueteEmitir() As garnerex.EL.hdCotiza.PaqueteConfiguracionTarificarExpress
            Get
                Return Me.PaqueteEmitirField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PaqueteEmitirField, value) <> True) Then
                    Me.PaqueteEmitirField = value
                    Me.RaisePropertyChanged("PaqueteEmitir")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
        Public Property InformacionAdicionalCorredor() As garnerex.EL.hdCotiza.InformacionAdicionalCorredor
            Get
                Return Me.InformacionAdicionalCorredorField
            End Get
            Set
                If (Object.ReferenceEquals(Me.InformacionAdicionalCorredorField, value) <> True) Then
                    Me.InformacionAdicionalCorredorField = value
                    Me.RaisePropertyChanged("InformacionAdicionalCorredor")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=18)>  _
        Public Property idCotizacion() As String
            Get
                Return Me.idCotizacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idCotizacionField, value) <> True) Then
                    Me.idCotizacionField = value
                    Me.RaisePropertyChanged("idCotizacion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' As with the other Decimal members, a value that differs only in scale, such as 16 versus
        ''' 16.00, counts as unchanged and raises no event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=19)>  _
        Public Property porcentajeIva() As Decimal
            Get
                Return Me.porcentajeIvaField
            End Get
            Set
                If (Me.porcentajeIvaField.Equals(value) <> True) Then
                    Me.porcentajeIvaField = value
                    Me.RaisePropertyChanged("porcentajeIva")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=20)>  _
        Public Property tipoPersona() As String
            Get
                Return Me.tipoPersonaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.tipoPersonaField, value) <> True) Then
                    Me.tipoPersonaField = value
                    Me.RaisePropertyChanged("tipoPersona")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=21)>  _
        Public Property idNegocio() As String
            Get
                Return Me.idNegocioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idNegocioField, value) <> True) Then
                    Me.idNegocioField = value
                    Me.RaisePropertyChanged("idNegocio")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Errores travels as an ordinary data member at Order 22, between idNegocio and Asegurado.
        ''' Inserting a new member at this position means renumbering every later Order to keep the
        ''' XML sequence the other side expects.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=22)>  _
        Public Property Errores() As Mensajes
            Get
                Return Me.ErroresField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ErroresField, value) <> True) Then
                    Me.ErroresField = value
                    Me.RaisePropertyChanged("Errores")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=23)>  _
        Public Property Asegurado() As garnerex.EL.hdCotiza.Cliente
            Get
                Return Me.AseguradoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AseguradoField, value) <> True) Then
                    Me.AseguradoField = value
                    Me.RaisePropertyChanged("Asegurado")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IdRamo is text and AnioPoliza is Integer. Values missing from the message read as
        ''' Nothing for text members and 0 for numeric ones.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=24)>  _
        Public Property IdRamo() As String
            Get
                Return Me.IdRamoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdRamoField, value) <> True) Then
                    Me.IdRamoField = value
                    Me.RaisePropertyChanged("IdRamo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=25)>  _
        Public Property AnioPoliza() As Integer
            Get
                Return Me.AnioPolizaField
            End Get
            Set
                If (Me.AnioPolizaField.Equals(value) <> True) Then
                    Me.AnioPolizaField = value
                    Me.RaisePropertyChanged("AnioPoliza")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IdCanalVentaBroker holds the highest Order, so it is the last element written for this
        ''' type. A new member appended after it should take Order 27 to keep the existing sequence
        ''' intact.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=26)>  _
        Public Property IdCanalVentaBroker() As Integer
            Get
                Return Me.IdCanalVentaBrokerField
            End Get
            Set
                If (Me.IdCanalVentaBrokerField.Equals(value) <> True) Then
                    Me.IdCanalVentaBrokerField = value
                    Me.RaisePropertyChanged("IdCanalVentaBroker")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed in must match the property name exactly. The compiler does not check
        ''' these strings, so a misspelling leaves bindings that listen for the real name without
        ''' updates.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Inherits List of Marca. Each element is written under the item name Marcas, the same name as
    ''' the collection.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="Marcas", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Marcas"),  _
     System.SerializableAttribute()>  _
    Public Class Marcas
        Inherits System.Collections.Generic.List(Of garnerex.EL.hdCotiza.Marca)
        
    End Class
    
    ''' <summary>
    ''' Marca carries only an integer key and a text description. Both data members lack an Order,
    ''' so they are written alphabetically: Clave before Descripcion.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Marca", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class Marca
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        <System.Runtime.Serialization.IgnoreDataMemberAttribute()>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave() As Integer
            Get
                Return Me.ClaveField
            End Get
            Set
                ' Assigning the current key again raises nothing. A different key raises Clave
                ' even when Descripcion is left unchanged, so the two members can disagree until
                ' both are set.
                If (Me.ClaveField.Equals(value) <> True) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> True) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Inherits List of TipoAjuste. Items are written under the element name TiposAjuste, and list
    ''' changes raise no notifications.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="TiposAjuste", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="TiposAjuste"),  _
     System.SerializableAttribute()>  _
    Public Class TiposAjuste
        Inherits System.Collections.Generic.List(Of garnerex.EL.hdCotiza.TipoAjuste)
        
    End Class
    
    ''' <summary>
    ''' Same shape as Marca, with Clave and Descripcion written alphabetically, but a distinct
    ''' contract name. The serializer will not accept an element of one type in place of the other,
    ''' even though the fields match.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TipoAjuste", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class TipoAjuste
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        <System.Runtime.Serialization.IgnoreDataMemberAttribute()>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave() As Integer
            Get
                Return Me.ClaveField
            End Get
            Set
                If (Me.ClaveField.Equals(value) <> True) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                ' The reference-equality test means a new String with the same description text
                ' still raises Descripcion.
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> True) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Inherits List of Servicio and adds no members of its own. CollectionDataContract sets
    ''' Servicios as both the collection name and the name of each item element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="Servicios", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Servicios"),  _
     System.SerializableAttribute()>  _
    Public Class Servicios
        Inherits System.Collections.Generic.List(Of garnerex.EL.hdCotiza.Servicio)
        
    End Class
    
End Namespace
