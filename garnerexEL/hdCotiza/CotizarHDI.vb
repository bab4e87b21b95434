' Defines the message shapes that a data contract serializer reads and writes under one XML
' namespace: a configuration object that nests a vehicle description, a start/end date pair and a
' list of coverage packages, with the vehicle in turn nesting two coverage records that each carry
' an insured amount and an array of strings. Each class except the package list keeps its state in
' private backing fields and exposes it through properties marked as data members. Each setter
' raises PropertyChanged only when it sees a different value. Unknown incoming elements are kept
' in ExtensionData so they survive a read-modify-write round trip. No call order is required, and
' any property may be set at any time.
Imports System.Xml.Serialization
Imports garnerex.VO.hdCotiza
Imports System.ServiceModel
Imports System.ServiceModel.Description

Namespace hdCotiza
#Region "class & property attributes"
''' <summary>
''' Top-level payload. The serializer writes members with no Order first, sorted by name (idNegocio,
''' then vigenciaAbierta), and then the rest by ascending Order from 2 to 9, so renumbering or
''' removing an Order changes the element sequence the other side expects. No member is IsRequired,
''' so an absent element leaves its field at the default (Nothing, False, 0 or 0D).
''' DebuggerStepThrough makes the debugger step over these accessors instead of into them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ConfiguracionObtenerPaquetes", [Namespace]:="http://hdi.com.mx/services/public"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ConfiguracionObtenerPaquetes
	Inherits Object
	Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Skipped by the formatter path that SerializableAttribute enables; the data contract
	''' serializer reaches this field through the ExtensionData property instead.
	''' </summary>
	<System.NonSerializedAttribute()>  _
	Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
	
	''' <summary>
	''' OptionalField lets a formatter that honours SerializableAttribute read an older stream that
	''' lacks this field without failing; on the data contract path the same tolerance comes from
	''' DataMember not being required.
	''' </summary>
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idNegocioField As String
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private vigenciaAbiertaField As Boolean
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private datosVehiculoField As CaracteristicasVehiculo
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private VigenciaField As Vigencia
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idTipoSumaAseguradaField As Integer
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private sumaAseguradaField As Decimal
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idFormaPagoField As Integer
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idConductoCobroField As String
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idTipoServicioField As Integer
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private paqueteConCambiosField As PaquetesCoberturas
	
	''' <summary>
	''' Receives elements that the serializer found in the incoming XML but could not map to a data
	''' member, and writes them back out on reserialization. Browsable(false) hides it from property
	''' grids. Setting it to Nothing discards that round-trip data.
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
	''' Has no Order, so it shares the default slot with vigenciaAbierta and is placed by name,
	''' ahead of every ordered member.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property idNegocio() As String
		Get
			Return Me.idNegocioField
		End Get
		Set
			' For strings the test is reference identity, not content. Assigning a separately
			' built string equal to the current one still counts as a change and raises the event.
			' Assigning the same instance, or Nothing over Nothing, does not.
			If (Object.ReferenceEquals(Me.idNegocioField, value) <> true) Then
				Me.idNegocioField = value
				Me.RaisePropertyChanged("idNegocio")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property vigenciaAbierta() As Boolean
		Get
			Return Me.vigenciaAbiertaField
		End Get
		Set
			' Value-type members compare with Equals: setting True twice in a row raises
			' PropertyChanged only the first time.
			If (Me.vigenciaAbiertaField.Equals(value) <> true) Then
				Me.vigenciaAbiertaField = value
				Me.RaisePropertyChanged("vigenciaAbierta")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Order 2 is the lowest explicit order here. No member uses 0 or 1, which works because Order
	''' only sorts and need not be contiguous.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
	Public Property datosVehiculo() As CaracteristicasVehiculo
		Get
			Return Me.datosVehiculoField
		End Get
		Set
			' Nested objects are compared by reference, so an edit inside the current
			' CaracteristicasVehiculo is not reported by this class; only handing in a different
			' instance, or Nothing, is.
			If (Object.ReferenceEquals(Me.datosVehiculoField, value) <> true) Then
				Me.datosVehiculoField = value
				Me.RaisePropertyChanged("datosVehiculo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Replacing this property with another Vigencia instance raises PropertyChanged here. Changing
	''' Inicial or Final on the existing instance raises the event only on that Vigencia object.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
	Public Property Vigencia() As Vigencia
		Get
			Return Me.VigenciaField
		End Get
		Set
			If (Object.ReferenceEquals(Me.VigenciaField, value) <> true) Then
				Me.VigenciaField = value
				Me.RaisePropertyChanged("Vigencia")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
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
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
	Public Property sumaAsegurada() As Decimal
		Get
			Return Me.sumaAseguradaField
		End Get
		Set
			' Decimal.Equals compares numeric value and ignores scale. With 100.0D stored,
			' assigning 100.00D raises no event and keeps the old 100.0D, and that scale is what
			' gets serialized.
			If (Me.sumaAseguradaField.Equals(value) <> true) Then
				Me.sumaAseguradaField = value
				Me.RaisePropertyChanged("sumaAsegurada")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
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
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
	Public Property idConductoCobro() As String
		Get
			Return Me.idConductoCobroField
		End Get
		Set
			If (Object.ReferenceEquals(Me.idConductoCobroField, value) <> true) Then
				Me.idConductoCobroField = value
				Me.RaisePropertyChanged("idConductoCobro")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
	Public Property idTipoServicio() As Integer
		Get
			Return Me.idTipoServicioField
		End Get
		Set
			If (Me.idTipoServicioField.Equals(value) <> true) Then
				Me.idTipoServicioField = value
				Me.RaisePropertyChanged("idTipoServicio")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
	Public Property paqueteConCambios() As PaquetesCoberturas
		Get
			Return Me.paqueteConCambiosField
		End Get
		Set
			' Adding or removing packages on the current list raises nothing, because
			' PaquetesCoberturas has no change notification and this check only sees a new list
			' reference.
			If (Object.ReferenceEquals(Me.paqueteConCambiosField, value) <> true) Then
				Me.paqueteConCambiosField = value
				Me.RaisePropertyChanged("paqueteConCambios")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Each class declares its own event, so listeners attached to a nested object hear nothing
	''' from its parent, and the reverse.
	''' </summary>
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' RaiseEvent does nothing when no handler is attached, which is the case while the serializer
	''' fills a freshly created instance through these setters. The method is Protected so that a
	''' subclass can announce its own properties through the same event.
	''' </summary>
	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub
End Class

''' <summary>
''' Vehicle description carried in ConfiguracionObtenerPaquetes.datosVehiculo. Element order is
''' idVehiculo first (no Order), then Order 1 through 21 in sequence, ending with the five nested
''' objects CobAdaptacion, CobEquipoEspecial, Conductor, AjusteAdicional and DatosAdicionales.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="CaracteristicasVehiculo", [Namespace]:="http://hdi.com.mx/services/public"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class CaracteristicasVehiculo
	Inherits Object
	Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
	
	<System.NonSerializedAttribute()>  _
	Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idVehiculoField As String
	
	''' <summary>
	''' Identifiers here mix String members (idVehiculo, idTipo, idVersion) and Integer members.
	''' Changing a member's CLR type changes how its element text is written and parsed, so it has
	''' to match what the remote side sends and expects.
	''' </summary>
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idMarcaField As Integer
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idModeloField As Integer
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idTipoField As String
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idVersionField As String
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idTransmisionField As Integer
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idUsoField As Integer
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private tipoVehiculoField As Integer
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private numeroMotorField As String
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private placasField As String
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private colorField As String
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private numeroSerieField As String
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private pasajerosField As Integer
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idZonaCirculacionField As Integer
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idTonelajeField As Integer
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idServicioField As Integer
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private idRiesgoCargaField As Integer
	
	''' <summary>
	''' The two coverage fields use separate classes with the same shape (SumaAsegurada plus
	''' Detalle). They are distinct contracts with different XML type names, so one class cannot
	''' stand in for the other.
	''' </summary>
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private CobAdaptacionField As CoberturaAdaptacionMarsh
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private CobEquipoEspecialField As CoberturaEquipoEspecialMarsh
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private ConductorField As DatosConductor
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private AjusteAdicionalField As AjusteAdicional
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private DatosAdicionalesField As DatosAdicionalesGLM
	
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
	''' The only member of this class without an Order, so it is written before all the others.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute()>  _
	Public Property idVehiculo() As String
		Get
			Return Me.idVehiculoField
		End Get
		Set
			If (Object.ReferenceEquals(Me.idVehiculoField, value) <> true) Then
				Me.idVehiculoField = value
				Me.RaisePropertyChanged("idVehiculo")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
	Public Property idMarca() As Integer
		Get
			Return Me.idMarcaField
		End Get
		Set
			' On a new instance, setting idMarca to 0 raises nothing, because the field already
			' holds 0.
			If (Me.idMarcaField.Equals(value) <> true) Then
				Me.idMarcaField = value
				Me.RaisePropertyChanged("idMarca")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
	Public Property idModelo() As Integer
		Get
			Return Me.idModeloField
		End Get
		Set
			If (Me.idModeloField.Equals(value) <> true) Then
				Me.idModeloField = value
				Me.RaisePropertyChanged("idModelo")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
	Public Property idTipo() As String
		Get
			Return Me.idTipoField
		End Get
		Set
			If (Object.ReferenceEquals(Me.idTipoField, value) <> true) Then
				Me.idTipoField = value
				Me.RaisePropertyChanged("idTipo")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
	Public Property idVersion() As String
		Get
			Return Me.idVersionField
		End Get
		Set
			If (Object.ReferenceEquals(Me.idVersionField, value) <> true) Then
				Me.idVersionField = value
				Me.RaisePropertyChanged("idVersion")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
	Public Property idTransmision() As Integer
		Get
			Return Me.idTransmisionField
		End Get
		Set
			If (Me.idTransmisionField.Equals(value) <> true) Then
				Me.idTransmisionField = value
				Me.RaisePropertyChanged("idTransmision")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
	Public Property idUso() As Integer
		Get
			Return Me.idUsoField
		End Get
		Set
			If (Me.idUsoField.Equals(value) <> true) Then
				Me.idUsoField = value
				Me.RaisePropertyChanged("idUso")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
	Public Property tipoVehiculo() As Integer
		Get
			Return Me.tipoVehiculoField
		End Get
		Set
			If (Me.tipoVehiculoField.Equals(value) <> true) Then
				Me.tipoVehiculoField = value
				Me.RaisePropertyChanged("tipoVehiculo")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
	Public Property numeroMotor() As String
		Get
			Return Me.numeroMotorField
		End Get
		Set
			If (Object.ReferenceEquals(Me.numeroMotorField, value) <> true) Then
				Me.numeroMotorField = value
				Me.RaisePropertyChanged("numeroMotor")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
	Public Property placas() As String
		Get
			Return Me.placasField
		End Get
		Set
			If (Object.ReferenceEquals(Me.placasField, value) <> true) Then
				Me.placasField = value
				Me.RaisePropertyChanged("placas")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
	Public Property color() As String
		Get
			Return Me.colorField
		End Get
		Set
			If (Object.ReferenceEquals(Me.colorField, value) <> true) Then
				Me.colorField = value
				Me.RaisePropertyChanged("color")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
	Public Property numeroSerie() As String
		Get
			Return Me.numeroSerieField
		End Get
		Set
			If (Object.ReferenceEquals(Me.numeroSerieField, value) <> true) Then
				Me.numeroSerieField = value
				Me.RaisePropertyChanged("numeroSerie")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
	Public Property pasajeros() As Integer
		Get
			Return Me.pasajerosField
		End Get
		Set
			If (Me.pasajerosField.Equals(value) <> true) Then
				Me.pasajerosField = value
				Me.RaisePropertyChanged("pasajeros")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
	Public Property idZonaCirculacion() As Integer
		Get
			Return Me.idZonaCirculacionField
		End Get
		Set
			If (Me.idZonaCirculacionField.Equals(value) <> true) Then
				Me.idZonaCirculacionField = value
				Me.RaisePropertyChanged("idZonaCirculacion")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
	Public Property idTonelaje() As Integer
		Get
			Return Me.idTonelajeField
		End Get
		Set
			If (Me.idTonelajeField.Equals(value) <> true) Then
				Me.idTonelajeField = value
				Me.RaisePropertyChanged("idTonelaje")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
	Public Property idServicio() As Integer
		Get
			Return Me.idServicioField
		End Get
		Set
			If (Me.idServicioField.Equals(value) <> true) Then
				Me.idServicioField = value
				Me.RaisePropertyChanged("idServicio")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
	Public Property idRiesgoCarga() As Integer
		Get
			Return Me.idRiesgoCargaField
		End Get
		Set
			If (Me.idRiesgoCargaField.Equals(value) <> true) Then
				Me.idRiesgoCargaField = value
				Me.RaisePropertyChanged("idRiesgoCarga")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stays Nothing unless assigned. When it is Nothing, the serializer still emits the element,
	''' marked nil, because EmitDefaultValue is left at its default.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
	Public Property CobAdaptacion() As CoberturaAdaptacionMarsh
		Get
			Return Me.CobAdaptacionField
		End Get
		Set
			If (Object.ReferenceEquals(Me.CobAdaptacionField, value) <> true) Then
				Me.CobAdaptacionField = value
				Me.RaisePropertyChanged("CobAdaptacion")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=18)>  _
	Public Property CobEquipoEspecial() As CoberturaEquipoEspecialMarsh
		Get
			Return Me.CobEquipoEspecialField
		End Get
		Set
			If (Object.ReferenceEquals(Me.CobEquipoEspecialField, value) <> true) Then
				Me.CobEquipoEspecialField = value
				Me.RaisePropertyChanged("CobEquipoEspecial")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=19)>  _
	Public Property Conductor() As DatosConductor
		Get
			Return Me.ConductorField
		End Get
		Set
			If (Object.ReferenceEquals(Me.ConductorField, value) <> true) Then
				Me.ConductorField = value
				Me.RaisePropertyChanged("Conductor")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=20)>  _
	Public Property AjusteAdicional() As AjusteAdicional
		Get
			Return Me.AjusteAdicionalField
		End Get
		Set
			If (Object.ReferenceEquals(Me.AjusteAdicionalField, value) <> true) Then
				Me.AjusteAdicionalField = value
				Me.RaisePropertyChanged("AjusteAdicional")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=21)>  _
	Public Property DatosAdicionales() As DatosAdicionalesGLM
		Get
			Return Me.DatosAdicionalesField
		End Get
		Set
			If (Object.ReferenceEquals(Me.DatosAdicionalesField, value) <> true) Then
				Me.DatosAdicionalesField = value
				Me.RaisePropertyChanged("DatosAdicionales")
			End If
		End Set
	End Property
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub
End Class

''' <summary>
''' Start/end date pair. Inicial is written first (no Order) and Final second (Order 1). The two
''' setters are independent and accept any pair of dates, in either order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Vigencia", [Namespace]:="http://hdi.com.mx/services/public"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class Vigencia
	Inherits Object
	Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
	
	<System.NonSerializedAttribute()>  _
	Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
	
	''' <summary>
	''' A Date that was never set or sent stays at Date.MinValue, and it is still written out as a
	''' date rather than omitted.
	''' </summary>
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private InicialField As Date
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private FinalField As Date
	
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
	Public Property Inicial() As Date
		Get
			Return Me.InicialField
		End Get
		Set
			' Date.Equals compares the tick count only. Two values with equal ticks raise no event
			' even if one is marked Utc and the other Local.
			If (Me.InicialField.Equals(value) <> true) Then
				Me.InicialField = value
				Me.RaisePropertyChanged("Inicial")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
	Public Property Final() As Date
		Get
			Return Me.FinalField
		End Get
		Set
			If (Me.FinalField.Equals(value) <> true) Then
				Me.FinalField = value
				Me.RaisePropertyChanged("Final")
			End If
		End Set
	End Property
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub
End Class
	
#End Region

''' <summary>
''' Serialized as a collection rather than member by member. Each list entry is written as an
''' element named PaquetesCoberturas, the same name as the collection itself, inside the container
''' element. Being a plain List, it raises no change events and has no ExtensionData member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.CollectionDataContractAttribute(Name:="PaquetesCoberturas", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="PaquetesCoberturas"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class PaquetesCoberturas
	Inherits System.Collections.Generic.List(Of PaqueteCoberturas)
	
End Class

''' <summary>
''' Coverage record with an insured amount and an array of strings. SumaAsegurada has no Order and
''' precedes Detalle, which has Order 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="CoberturaAdaptacionMarsh", [Namespace]:="http://hdi.com.mx/services/public"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class CoberturaAdaptacionMarsh
	Inherits Object
	Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
	
	<System.NonSerializedAttribute()>  _
	Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private SumaAseguradaField As Decimal
	
	''' <summary>
	''' Detalle exposes this array itself, so callers can overwrite elements in place without going
	''' through the setter.
	''' </summary>
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private DetalleField() As String
	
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
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
	Public Property Detalle() As String()
		Get
			Return Me.DetalleField
		End Get
		Set
			' Only a new array reference counts as a change, so writing into Detalle(0) of the
			' current array raises no event. An empty array and Nothing are different references,
			' so swapping one for the other does raise it.
			If (Object.ReferenceEquals(Me.DetalleField, value) <> true) Then
				Me.DetalleField = value
				Me.RaisePropertyChanged("Detalle")
			End If
		End Set
	End Property
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub
End Class

''' <summary>
''' Same members and rules as CoberturaAdaptacionMarsh, but a separate contract name. An instance of
''' one type cannot be assigned where the other is expected; values have to be copied member by
''' member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="CoberturaEquipoEspecialMarsh", [Namespace]:="http://hdi.com.mx/services/public"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class CoberturaEquipoEspecialMarsh
	Inherits Object
	Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
	
	<System.NonSerializedAttribute()>  _
	Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private SumaAseguradaField As Decimal
	
	<System.Runtime.Serialization.OptionalFieldAttribute()>  _
	Private DetalleField() As String
	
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
	Public Property SumaAsegurada() As Decimal
		Get
			Return Me.SumaAseguradaField
		End Get
		Set
			' Decimal defaults to 0D, so setting 0 on a fresh instance raises no event, and the
			' untouched 0 is written out just like an explicit zero.
			If (Me.SumaAseguradaField.Equals(value) <> true) Then
				Me.SumaAseguradaField = value
				Me.RaisePropertyChanged("SumaAsegurada")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
	Public Property Detalle() As String()
		Get
			Return Me.DetalleField
		End Get
		Set
			If (Object.ReferenceEquals(Me.DetalleField, value) <> true) Then
				Me.DetalleField = value
				Me.RaisePropertyChanged("Detalle")
			End If
		End Set
	End Property
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub
End Class

End Namespace
