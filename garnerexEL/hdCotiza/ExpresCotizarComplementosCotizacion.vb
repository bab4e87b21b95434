' Defines serializable data-contract types that carry package, vehicle, client, payment and result
' data between this program and a remote service through DataContractSerializer; they hold values
' and contain no logic. DatosCotizacionExpress is the widest shape and nests a
' PaqueteTarificarExpressBroker, which in turn nests a ConfiguracionPaqueteBroker, while
' ConfiguracionExpressPorNegocio and InformacionPaquetesMixto stand on their own here. Every class
' repeats one pattern: a private backing field per member, and a property whose setter writes the
' field and raises PropertyChanged only when the new value differs from the old one. Each class
' also has an ExtensionData slot that keeps XML elements the contract does not know, so those
' elements survive a read-then-write round trip. No call order is required, and members that are
' never set keep their type defaults.
Namespace hdCotiza
''' <summary>
''' Pairs an integer package id with its conditions and its configuration. The DataContract Name
''' fixes the XML element name apart from the VB class name, so renaming the class leaves the wire
''' format alone, but editing the Name value changes it. DebuggerStepThrough makes the debugger step
''' over these accessors.
''' </summary>
<Serializable(),
System.Diagnostics.DebuggerStepThrough(),
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
System.Runtime.Serialization.DataContractAttribute(Namespace:="http://hdi.com.mx/services/public", Name:="PaqueteTarificarExpressBroker")>
Public Class PaqueteTarificarExpressBroker
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Exists only in memory. NonSerialized keeps it out of binary or SOAP formatter output, since
    ''' the Serializable attribute covers every other field. DataContractSerializer fills it through
    ''' ExtensionData when incoming XML carries elements this contract does not declare.
    ''' </summary>
    <NonSerialized()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets binary deserialization accept a stream that lacks this field, leaving it
    ''' at 0 instead of failing. The same holds for every OptionalField member in this file.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private idPaqueteField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private condicionesField As CondicionesTarificar
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private configuracionField As ConfiguracionPaqueteBroker
    
    ''' <summary>
    ''' Browsable(false) hides this property from property grids. Unlike the data members, its
    ''' setter raises no PropertyChanged, so bindings never see it change.
    ''' </summary>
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
    ''' This member has no Order, so DataContractSerializer writes it before the Order 1 and Order 2
    ''' members. This matters when the other side reads elements in a fixed sequence.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idPaquete() As Integer
        Get
            Return Me.idPaqueteField
        End Get
        Set
            ' Compares by value, so setting the same integer again does nothing and raises
            ' nothing, which spares listeners a redundant refresh.
            If (Me.idPaqueteField.Equals(value) <> true) Then
                Me.idPaqueteField = value
                Me.RaisePropertyChanged("idPaquete")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 here and Order 2 on configuracion put conditions before configuration in the XML.
    ''' Swapping the numbers swaps the element order on the wire.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public Property condiciones() As CondicionesTarificar
        Get
            Return Me.condicionesField
        End Get
        Set
            ' Compares by reference only. Assigning a different CondicionesTarificar instance with
            ' identical contents still replaces the field and raises the event. Mutating the held
            ' instance in place raises nothing here.
            If (Object.ReferenceEquals(Me.condicionesField, value) <> true) Then
                Me.condicionesField = value
                Me.RaisePropertyChanged("condiciones")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property configuracion() As ConfiguracionPaqueteBroker
        Get
            Return Me.configuracionField
        End Get
        Set
            If (Object.ReferenceEquals(Me.configuracionField, value) <> true) Then
                Me.configuracionField = value
                Me.RaisePropertyChanged("configuracion")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Subscribers receive the name string passed to RaisePropertyChanged, which matches the VB
    ''' property name. Handlers that test for that string must change if a property is renamed.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' RaiseEvent does nothing when there are no subscribers, so setters can call this
    ''' unconditionally. Because it is Protected, a subclass can announce changes under its own
    ''' names.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds a validity window and an integer array for a package configuration. Nothing here checks
''' that FinVigencia falls after InicioVigencia or that the array is non-null.
''' </summary>
<Serializable(),
System.Diagnostics.DebuggerStepThrough(),
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
System.Runtime.Serialization.DataContractAttribute(Namespace:="http://hdi.com.mx/services/public", Name:="ConfiguracionPaqueteBroker")>
Public Class ConfiguracionPaqueteBroker
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    <NonSerialized()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' A Date starts as DateTime.MinValue. An unset start or end is therefore written as that
    ''' value, not omitted, because EmitDefaultValue is left at its default of true.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private InicioVigenciaField As Date
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private FinVigenciaField As Date
    
    ''' <summary>
    ''' Starts as Nothing and stays null until a caller or the deserializer assigns an array.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CoberturasPorKMField() As Integer
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property InicioVigencia() As Date
        Get
            Return Me.InicioVigenciaField
        End Get
        Set
            ' DateTime.Equals compares ticks only. A value that differs from the stored one only
            ' in Kind (Local versus Utc) counts as equal, so the field keeps its old Kind and no
            ' event fires.
            If (Me.InicioVigenciaField.Equals(value) <> true) Then
                Me.InicioVigenciaField = value
                Me.RaisePropertyChanged("InicioVigencia")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public Property FinVigencia() As Date
        Get
            Return Me.FinVigenciaField
        End Get
        Set
            ' Has the same tick-only comparison as InicioVigencia, so changing only the Kind of
            ' the end date is silently ignored.
            If (Me.FinVigenciaField.Equals(value) <> true) Then
                Me.FinVigenciaField = value
                Me.RaisePropertyChanged("FinVigencia")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property CoberturasPorKM() As Integer()
        Get
            Return Me.CoberturasPorKMField
        End Get
        Set
            ' Compares the array by reference. Writing into CoberturasPorKM(i) changes the data
            ' without any notification. Assigning a fresh array with the same numbers, such as
            ' {1,2} over {1,2}, still raises CoberturasPorKM.
            If (Object.ReferenceEquals(Me.CoberturasPorKMField, value) <> true) Then
                Me.CoberturasPorKMField = value
                Me.RaisePropertyChanged("CoberturasPorKM")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Combines circulation location, payment choice, insured amount, vehicle, the chosen package,
''' client and insured person, broker and payment details, and beneficiaries. Cliente and Asegurado
''' share the Cliente type, so the same instance may be assigned to both.
''' </summary>
<Serializable(),
System.Diagnostics.DebuggerStepThrough(),
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
System.Runtime.Serialization.DataContractAttribute(Namespace:="http://hdi.com.mx/services/public", Name:="DatosCotizacionExpress")>
Public Class DatosCotizacionExpress
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    <NonSerialized()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' The setter compares strings by reference. An equal string built separately still replaces
    ''' the field and raises the event.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private idEstadoCirculacionField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private idFormaPagoField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private idTipoSumaAseguradaField As Integer
    
    ''' <summary>
    ''' Decimal.Equals compares numerically. Setting 100.00 over a stored 100.0 is a no-op, so the
    ''' stored scale (100.0) is what gets serialized.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private sumaAseguradaField As Decimal
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private idConductoCobroField As Integer
    
    ''' <summary>
    ''' Typed as CaracteristicasBaseVehiculo, unlike the CaracteristicasVehiculo used by
    ''' ConfiguracionExpressPorNegocio, so vehicle data cannot be moved between the two without
    ''' conversion.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private VehiculoField As CaracteristicasBaseVehiculo
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PaqueteEmitirField As PaqueteTarificarExpressBroker
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ClienteField As Cliente
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DescuentoField As Decimal
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private InformacionAdicionalBrokerField As InformacionAdicionalCorredor
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private InformacionPagoField As InformacionPago
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BeneficiariosField As Beneficiarios
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BeneficiarioPreferenteField As BeneficiarioPreferente
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AseguradoField As Cliente
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private idCiudadCirculacionField As String
    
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
    ''' Members without an Order are written first, sorted by ordinal name: idEstadoCirculacion,
    ''' idFormaPago, idTipoSumaAsegurada, sumaAsegurada. Orders 4 through 14 follow in ascending
    ''' order. Orders 1 to 3 are unused, which the serializer allows.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idEstadoCirculacion() As String
        Get
            Return Me.idEstadoCirculacionField
        End Get
        Set
            If (Object.ReferenceEquals(Me.idEstadoCirculacionField, value) <> true) Then
                Me.idEstadoCirculacionField = value
                Me.RaisePropertyChanged("idEstadoCirculacion")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idFormaPago() As Integer
        Get
            Return Me.idFormaPagoField
        End Get
        Set
            If (Me.idFormaPagoField.Equals(value) <> true) Then
                Me.idFormaPagoField = value
                Me.RaisePropertyChanged("idFormaPago")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idTipoSumaAsegurada() As Integer
        Get
            Return Me.idTipoSumaAseguradaField
        End Get
        Set
            If (Me.idTipoSumaAseguradaField.Equals(value) <> true) Then
                Me.idTipoSumaAseguradaField = value
                Me.RaisePropertyChanged("idTipoSumaAsegurada")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property sumaAsegurada() As Decimal
        Get
            Return Me.sumaAseguradaField
        End Get
        Set
            If (Me.sumaAseguradaField.Equals(value) <> true) Then
                Me.sumaAseguradaField = value
                Me.RaisePropertyChanged("sumaAsegurada")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Order 4 places this member right after the four unordered ones. Changing any Order value
    ''' reorders the XML and can break a peer that reads elements in sequence.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property idConductoCobro() As Integer
        Get
            Return Me.idConductoCobroField
        End Get
        Set
            If (Me.idConductoCobroField.Equals(value) <> true) Then
                Me.idConductoCobroField = value
                Me.RaisePropertyChanged("idConductoCobro")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property Vehiculo() As CaracteristicasBaseVehiculo
        Get
            Return Me.VehiculoField
        End Get
        Set
            If (Object.ReferenceEquals(Me.VehiculoField, value) <> true) Then
                Me.VehiculoField = value
                Me.RaisePropertyChanged("Vehiculo")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Holds a PaqueteTarificarExpressBroker, so the package id, conditions and validity
    ''' configuration travel nested inside this request.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property PaqueteEmitir() As PaqueteTarificarExpressBroker
        Get
            Return Me.PaqueteEmitirField
        End Get
        Set
            If (Object.ReferenceEquals(Me.PaqueteEmitirField, value) <> true) Then
                Me.PaqueteEmitirField = value
                Me.RaisePropertyChanged("PaqueteEmitir")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public Property Cliente() As Cliente
        Get
            Return Me.ClienteField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ClienteField, value) <> true) Then
                Me.ClienteField = value
                Me.RaisePropertyChanged("Cliente")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public Property Descuento() As Decimal
        Get
            Return Me.DescuentoField
        End Get
        Set
            ' Uses the same numeric Decimal comparison as sumaAsegurada. For example, 0 and 0.00
            ' count as equal, so the first scale assigned is the one kept.
            If (Me.DescuentoField.Equals(value) <> true) Then
                Me.DescuentoField = value
                Me.RaisePropertyChanged("Descuento")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
    Public Property InformacionAdicionalBroker() As InformacionAdicionalCorredor
        Get
            Return Me.InformacionAdicionalBrokerField
        End Get
        Set
            If (Object.ReferenceEquals(Me.InformacionAdicionalBrokerField, value) <> true) Then
                Me.InformacionAdicionalBrokerField = value
                Me.RaisePropertyChanged("InformacionAdicionalBroker")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
    Public Property InformacionPago() As InformacionPago
        Get
            Return Me.InformacionPagoField
        End Get
        Set
            If (Object.ReferenceEquals(Me.InformacionPagoField, value) <> true) Then
                Me.InformacionPagoField = value
                Me.RaisePropertyChanged("InformacionPago")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
    Public Property Beneficiarios() As Beneficiarios
        Get
            Return Me.BeneficiariosField
        End Get
        Set
            If (Object.ReferenceEquals(Me.BeneficiariosField, value) <> true) Then
                Me.BeneficiariosField = value
                Me.RaisePropertyChanged("Beneficiarios")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
    Public Property BeneficiarioPreferente() As BeneficiarioPreferente
        Get
            Return Me.BeneficiarioPreferenteField
        End Get
        Set
            If (Object.ReferenceEquals(Me.BeneficiarioPreferenteField, value) <> true) Then
                Me.BeneficiarioPreferenteField = value
                Me.RaisePropertyChanged("BeneficiarioPreferente")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning one instance to both Cliente and Asegurado raises each property's event once.
    ''' Later edits to that shared object show through both properties.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
    Public Property Asegurado() As Cliente
        Get
            Return Me.AseguradoField
        End Get
        Set
            If (Object.ReferenceEquals(Me.AseguradoField, value) <> true) Then
                Me.AseguradoField = value
                Me.RaisePropertyChanged("Asegurado")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Order 14 makes this the last element written, well after idEstadoCirculacion, which carries
    ''' no Order.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
    Public Property idCiudadCirculacion() As String
        Get
            Return Me.idCiudadCirculacionField
        End Get
        Set
            If (Object.ReferenceEquals(Me.idCiudadCirculacionField, value) <> true) Then
                Me.idCiudadCirculacionField = value
                Me.RaisePropertyChanged("idCiudadCirculacion")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds two package result sets, one as PaquetesCoberturas and one as PaquetesCalculadosExpress,
''' alongside two Mensajes members. Any of the four may be null when the XML omits it.
''' </summary>
<Serializable(),
System.Diagnostics.DebuggerStepThrough(),
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
System.Runtime.Serialization.DataContractAttribute(Namespace:="http://hdi.com.mx/services/public", Name:="InformacionPaquetesMixto")>
Public Class InformacionPaquetesMixto
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    <NonSerialized()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PaquetesField As PaquetesCoberturas
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PaquetesExpressField As PaquetesCalculadosExpress
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private erroresField As Mensajes
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private mensajesField As Mensajes
    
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
    ''' None of the four members has an Order, so they serialize in ordinal name order: Paquetes,
    ''' PaquetesExpress, errores, mensajes. Capital letters sort before lowercase.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Paquetes() As PaquetesCoberturas
        Get
            Return Me.PaquetesField
        End Get
        Set
            If (Object.ReferenceEquals(Me.PaquetesField, value) <> true) Then
                Me.PaquetesField = value
                Me.RaisePropertyChanged("Paquetes")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PaquetesExpress() As PaquetesCalculadosExpress
        Get
            Return Me.PaquetesExpressField
        End Get
        Set
            If (Object.ReferenceEquals(Me.PaquetesExpressField, value) <> true) Then
                Me.PaquetesExpressField = value
                Me.RaisePropertyChanged("PaquetesExpress")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' errores and mensajes share the Mensajes type. Assigning one instance to both is allowed, and
    ''' each setter checks only its own field.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property errores() As Mensajes
        Get
            Return Me.erroresField
        End Get
        Set
            If (Object.ReferenceEquals(Me.erroresField, value) <> true) Then
                Me.erroresField = value
                Me.RaisePropertyChanged("errores")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property mensajes() As Mensajes
        Get
            Return Me.mensajesField
        End Get
        Set
            If (Object.ReferenceEquals(Me.mensajesField, value) <> true) Then
                Me.mensajesField = value
                Me.RaisePropertyChanged("mensajes")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Groups a string business id, vehicle characteristics, payment form, a set of packages to price,
''' the insured-amount type and value, and a user string. Several of these overlap
''' DatosCotizacionExpress, but the vehicle and package members use different types.
''' </summary>
<Serializable(),
System.Diagnostics.DebuggerStepThrough(),
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
System.Runtime.Serialization.DataContractAttribute(Namespace:="http://hdi.com.mx/services/public", Name:="ConfiguracionExpressPorNegocio")>
Public Class ConfiguracionExpressPorNegocio
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    <NonSerialized()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IdNegocioField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DatosVehiculoField As CaracteristicasVehiculo
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IdFormaPagoField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PaquetesField As PaquetesTarificarExpress
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IdTipoSumaAseguradaField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SumaAseguradaField As Decimal
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UsuarioField As String
    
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
    ''' Member names here are capitalized (IdFormaPago, SumaAsegurada, IdTipoSumaAsegurada). They
    ''' produce XML names that differ from DatosCotizacionExpress's idFormaPago, sumaAsegurada and
    ''' idTipoSumaAsegurada, because XML names are case-sensitive.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property IdNegocio() As String
        Get
            Return Me.IdNegocioField
        End Get
        Set
            If (Object.ReferenceEquals(Me.IdNegocioField, value) <> true) Then
                Me.IdNegocioField = value
                Me.RaisePropertyChanged("IdNegocio")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public Property DatosVehiculo() As CaracteristicasVehiculo
        Get
            Return Me.DatosVehiculoField
        End Get
        Set
            If (Object.ReferenceEquals(Me.DatosVehiculoField, value) <> true) Then
                Me.DatosVehiculoField = value
                Me.RaisePropertyChanged("DatosVehiculo")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property IdFormaPago() As Integer
        Get
            Return Me.IdFormaPagoField
        End Get
        Set
            ' The field starts at 0, so assigning 0 before any other value raises nothing, since
            ' Equals sees no change.
            If (Me.IdFormaPagoField.Equals(value) <> true) Then
                Me.IdFormaPagoField = value
                Me.RaisePropertyChanged("IdFormaPago")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property Paquetes() As PaquetesTarificarExpress
        Get
            Return Me.PaquetesField
        End Get
        Set
            ' Compares by reference, so editing the contents of the held PaquetesTarificarExpress
            ' does not raise Paquetes.
            If (Object.ReferenceEquals(Me.PaquetesField, value) <> true) Then
                Me.PaquetesField = value
                Me.RaisePropertyChanged("Paquetes")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property IdTipoSumaAsegurada() As Integer
        Get
            Return Me.IdTipoSumaAseguradaField
        End Get
        Set
            If (Me.IdTipoSumaAseguradaField.Equals(value) <> true) Then
                Me.IdTipoSumaAseguradaField = value
                Me.RaisePropertyChanged("IdTipoSumaAsegurada")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property SumaAsegurada() As Decimal
        Get
            Return Me.SumaAseguradaField
        End Get
        Set
            If (Me.SumaAseguradaField.Equals(value) <> true) Then
                Me.SumaAseguradaField = value
                Me.RaisePropertyChanged("SumaAsegurada")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Usuario is the last element written (Order 6). It follows IdNegocio, which has no Order, and
    ''' the members with Orders 1 to 5.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property Usuario() As String
        Get
            Return Me.UsuarioField
        End Get
        Set
            ' As with IdNegocio, a separately built string with the same text still counts as a
            ' change and raises Usuario.
            If (Object.ReferenceEquals(Me.UsuarioField, value) <> true) Then
                Me.UsuarioField = value
                Me.RaisePropertyChanged("Usuario")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
