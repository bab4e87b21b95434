' Holds three serializable data contracts: Emision_Atlas is the root record and carries arrays of
' Contrat, DatosSeguridad1 and DetCoberEA objects, all in one XML namespace that
' DataContractSerializer reads and writes. Each class keeps one private field per value behind a
' public property marked as a required data member. Each setter stores the value and raises
' PropertyChanged only when its comparison sees a change. String and array properties compare by
' reference and Nullable(Of Long) properties compare by value, so the two kinds report change
' differently. An ExtensionDataObject in each class keeps undeclared incoming elements for a later
' write.
Namespace atCotiza
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Emision_Atlas", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
 System.SerializableAttribute()>  _
Partial Public Class Emision_Atlas
	Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
	
''' <summary>
''' Receives XML elements that arrive for this contract but match no declared data member, so they
''' are written back out when the same instance is serialized again. NonSerialized keeps this field
''' out of the field-based serialization that SerializableAttribute enables, so a copy made that way
''' drops these extra elements.
''' </summary>
<Global.System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
	
    Private AMConductorField As String
	
    Private APConductorField As String
	
    ''' <summary>
    ''' Nullable(Of Long) lets the value be absent. Because the data member is required and no
    ''' EmitDefaultValue is set, an absent value is still written, as a nil element rather than
    ''' being left out.
    ''' </summary>
    Private AgrupadorField As System.Nullable(Of Long)
	
    Private AlarmaField As System.Nullable(Of Long)
	
    ''' <summary>
    ''' The Contrat setter swaps the whole array and stores the reference it is given without
    ''' copying. Later edits a caller makes to the elements therefore show up in this object too.
    ''' </summary>
    Private ContratField() As Contrat
	
    Private CveAgenciaField As String
	
    ''' <summary>
    ''' Holds pairs of CveUsuario and Password strings, defined as DatosSeguridad1 at the end of
    ''' this namespace, and is held by reference like the other arrays.
    ''' </summary>
    Private DatosSeguridadField() As DatosSeguridad1
	
    Private DescAgenciaField As String
	
    Private DetCoberEAField() As DetCoberEA
	
    Private FechaCotizaField As String
	
    Private FechaInicioField As String
	
    Private FechaTerminoField As String
	
    Private IdControlField As String
	
    Private MotorField As String
	
    Private NoPolizaField As System.Nullable(Of Long)
	
    Private NomConductorField As String
	
    Private NumContratoField As String
	
    Private NumCotizaField As System.Nullable(Of Long)
	
    Private NumEcoField As String
	
    Private PlacasField As String
	
    Private PlanField As System.Nullable(Of Long)
	
    Private RFVField As String
	
    Private RegresaRutaField As System.Nullable(Of Long)
	
    Private SerieField As String
	
    Private SucursalField As String
	
    Private TipoIvaField As String
	
''' <summary>
''' Implements IExtensibleDataObject: the serializer fills it while reading and uses it while
''' writing. XmlIgnore keeps XmlSerializer from treating it as an element, and its setter raises no
''' PropertyChanged because it is not part of the declared data.
''' </summary>
<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
 Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
		Get
			Return Me.extensionDataField
		End Get
		Set
			Me.extensionDataField = value
		End Set
	End Property
	
''' <summary>
''' With IsRequired, DataContractSerializer throws a SerializationException when it reads XML that
''' has no AMConductor element. No Name is given, so the element name is the property name, and
''' renaming the property changes what goes over the wire.
''' </summary>
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property AMConductor() As String
		Get
			Return Me.AMConductorField
		End Get
		Set
			' Compares references, not text. Assigning a new String instance that holds the same
			' characters still raises PropertyChanged, while reassigning the very same instance,
			' or Nothing over Nothing, does not.
			If (Object.ReferenceEquals(Me.AMConductorField, value) <> true) Then
				Me.AMConductorField = value
				' The event is raised after the assignment, so a handler that reads AMConductor
				' already sees the new value.
				Me.RaisePropertyChanged("AMConductor")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property APConductor() As String
		Get
			Return Me.APConductorField
		End Get
		Set
			If (Object.ReferenceEquals(Me.APConductorField, value) <> true) Then
				Me.APConductorField = value
				Me.RaisePropertyChanged("APConductor")
			End If
		End Set
	End Property
	
''' <summary>
''' No Order is set, so members are written in ordinal name order. Agrupador follows APConductor
''' because uppercase letters sort before lowercase ones, and the declared field order mirrors that
''' sequence.
''' </summary>
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property Agrupador() As System.Nullable(Of Long)
		Get
			Return Me.AgrupadorField
		End Get
		Set
			' Nullable(Of Long).Equals compares values. Going from 5 to 5 raises nothing, and
			' Nothing to Nothing raises nothing. Nothing to 0 raises PropertyChanged, because a
			' missing value is not equal to zero.
			If (Me.AgrupadorField.Equals(value) <> true) Then
				Me.AgrupadorField = value
				Me.RaisePropertyChanged("Agrupador")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property Alarma() As System.Nullable(Of Long)
		Get
			Return Me.AlarmaField
		End Get
		Set
			If (Me.AlarmaField.Equals(value) <> true) Then
				Me.AlarmaField = value
				Me.RaisePropertyChanged("Alarma")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property Contrat() As Contrat()
		Get
			Return Me.ContratField
		End Get
		Set
			' Only replacing the array reference raises PropertyChanged. Assigning a new element
			' into the current array changes the data without any notification.
			If (Object.ReferenceEquals(Me.ContratField, value) <> true) Then
				Me.ContratField = value
				Me.RaisePropertyChanged("Contrat")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property CveAgencia() As String
		Get
			Return Me.CveAgenciaField
		End Get
		Set
			If (Object.ReferenceEquals(Me.CveAgenciaField, value) <> true) Then
				Me.CveAgenciaField = value
				Me.RaisePropertyChanged("CveAgencia")
			End If
		End Set
	End Property
	
''' <summary>
''' These entries travel inside the same root record, so their strings are serialized together with
''' the rest of the Emision_Atlas data.
''' </summary>
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property DatosSeguridad() As DatosSeguridad1()
		Get
			Return Me.DatosSeguridadField
		End Get
		Set
			If (Object.ReferenceEquals(Me.DatosSeguridadField, value) <> true) Then
				Me.DatosSeguridadField = value
				Me.RaisePropertyChanged("DatosSeguridad")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property DescAgencia() As String
		Get
			Return Me.DescAgenciaField
		End Get
		Set
			If (Object.ReferenceEquals(Me.DescAgenciaField, value) <> true) Then
				Me.DescAgenciaField = value
				Me.RaisePropertyChanged("DescAgencia")
			End If
		End Set
	End Property
	
''' <summary>
''' Held by reference like the other arrays. This class never inspects or validates the entries.
''' </summary>
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property DetCoberEA() As DetCoberEA()
		Get
			Return Me.DetCoberEAField
		End Get
		Set
			If (Object.ReferenceEquals(Me.DetCoberEAField, value) <> true) Then
				Me.DetCoberEAField = value
				Me.RaisePropertyChanged("DetCoberEA")
			End If
		End Set
	End Property
	
''' <summary>
''' FechaCotiza, FechaInicio and FechaTermino are plain strings. No parsing, format check or
''' start-before-end rule happens in this class; whatever text the caller assigns is written
''' unchanged.
''' </summary>
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property FechaCotiza() As String
		Get
			Return Me.FechaCotizaField
		End Get
		Set
			If (Object.ReferenceEquals(Me.FechaCotizaField, value) <> true) Then
				Me.FechaCotizaField = value
				Me.RaisePropertyChanged("FechaCotiza")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property FechaInicio() As String
		Get
			Return Me.FechaInicioField
		End Get
		Set
			If (Object.ReferenceEquals(Me.FechaInicioField, value) <> true) Then
				Me.FechaInicioField = value
				Me.RaisePropertyChanged("FechaInicio")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property FechaTermino() As String
		Get
			Return Me.FechaTerminoField
		End Get
		Set
			If (Object.ReferenceEquals(Me.FechaTerminoField, value) <> true) Then
				Me.FechaTerminoField = value
				Me.RaisePropertyChanged("FechaTermino")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property IdControl() As String
		Get
			Return Me.IdControlField
		End Get
		Set
			If (Object.ReferenceEquals(Me.IdControlField, value) <> true) Then
				Me.IdControlField = value
				Me.RaisePropertyChanged("IdControl")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property Motor() As String
		Get
			Return Me.MotorField
		End Get
		Set
			If (Object.ReferenceEquals(Me.MotorField, value) <> true) Then
				Me.MotorField = value
				Me.RaisePropertyChanged("Motor")
			End If
		End Set
	End Property
	
''' <summary>
''' Agrupador, Alarma, NoPoliza, NumCotiza, Plan and RegresaRuta all follow this nullable-long
''' pattern. Leaving one unset sends a nil element, not zero.
''' </summary>
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property NoPoliza() As System.Nullable(Of Long)
		Get
			Return Me.NoPolizaField
		End Get
		Set
			If (Me.NoPolizaField.Equals(value) <> true) Then
				Me.NoPolizaField = value
				Me.RaisePropertyChanged("NoPoliza")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property NomConductor() As String
		Get
			Return Me.NomConductorField
		End Get
		Set
			If (Object.ReferenceEquals(Me.NomConductorField, value) <> true) Then
				Me.NomConductorField = value
				Me.RaisePropertyChanged("NomConductor")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property NumContrato() As String
		Get
			Return Me.NumContratoField
		End Get
		Set
			If (Object.ReferenceEquals(Me.NumContratoField, value) <> true) Then
				Me.NumContratoField = value
				Me.RaisePropertyChanged("NumContrato")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property NumCotiza() As System.Nullable(Of Long)
		Get
			Return Me.NumCotizaField
		End Get
		Set
			If (Me.NumCotizaField.Equals(value) <> true) Then
				Me.NumCotizaField = value
				Me.RaisePropertyChanged("NumCotiza")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property NumEco() As String
		Get
			Return Me.NumEcoField
		End Get
		Set
			If (Object.ReferenceEquals(Me.NumEcoField, value) <> true) Then
				Me.NumEcoField = value
				Me.RaisePropertyChanged("NumEco")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property Placas() As String
		Get
			Return Me.PlacasField
		End Get
		Set
			If (Object.ReferenceEquals(Me.PlacasField, value) <> true) Then
				Me.PlacasField = value
				Me.RaisePropertyChanged("Placas")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property Plan() As System.Nullable(Of Long)
		Get
			Return Me.PlanField
		End Get
		Set
			If (Me.PlanField.Equals(value) <> true) Then
				Me.PlanField = value
				Me.RaisePropertyChanged("Plan")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property RFV() As String
		Get
			Return Me.RFVField
		End Get
		Set
			If (Object.ReferenceEquals(Me.RFVField, value) <> true) Then
				Me.RFVField = value
				Me.RaisePropertyChanged("RFV")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property RegresaRuta() As System.Nullable(Of Long)
		Get
			Return Me.RegresaRutaField
		End Get
		Set
			If (Me.RegresaRutaField.Equals(value) <> true) Then
				Me.RegresaRutaField = value
				Me.RaisePropertyChanged("RegresaRuta")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property Serie() As String
		Get
			Return Me.SerieField
		End Get
		Set
			If (Object.ReferenceEquals(Me.SerieField, value) <> true) Then
				Me.SerieField = value
				Me.RaisePropertyChanged("Serie")
			End If
		End Set
	End Property
	
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property Sucursal() As String
		Get
			Return Me.SucursalField
		End Get
		Set
			If (Object.ReferenceEquals(Me.SucursalField, value) <> true) Then
				Me.SucursalField = value
				Me.RaisePropertyChanged("Sucursal")
			End If
		End Set
	End Property
	
''' <summary>
''' TipoIva comes last in ordinal name order, so its element is the final one written for
''' Emision_Atlas.
''' </summary>
<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property TipoIva() As String
		Get
			Return Me.TipoIvaField
		End Get
		Set
			If (Object.ReferenceEquals(Me.TipoIvaField, value) <> true) Then
				Me.TipoIvaField = value
				Me.RaisePropertyChanged("TipoIva")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Every setter above except ExtensionData raises this event. The name it passes matches the
	''' property exactly, and listeners use that name to find which property to read again.
	''' </summary>
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
    ''' <summary>
    ''' Central point for change notification. It is Protected so other partial or derived code can
    ''' signal a change for its own members. RaiseEvent does nothing when no handler is attached, so
    ''' no null check is needed.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The event runs synchronously on the calling thread. A handler that throws sends the
        ' exception out of the setter after the field has already been updated.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Contrat", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
 System.SerializableAttribute()>  _
Partial Public Class Contrat
	Inherits Object
	Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
	
''' <summary>
''' The same round-trip store as in Emision_Atlas, kept separately for each Contrat instance, so
''' each party record keeps its own unknown child elements.
''' </summary>
<Global.System.NonSerializedAttribute()>  _
	Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
	
	Private AMaternoField As String
	
	Private APaternoField As String
	
	Private BenefPreferField As String
	
	''' <summary>
	''' Stored as a Long, so postal-code text with leading zeros loses them once read. For example,
	''' 01000 is held as 1000 and written back as 1000.
	''' </summary>
	Private CPField As System.Nullable(Of Long)
	
	Private ColoniaField As String
	
	Private DireccionField As String
	
	Private EmailField As String
	
	Private EstadoField As System.Nullable(Of Long)
	
	Private NoEmpleadoField As System.Nullable(Of Long)
	
	Private NombreField As String
	
	Private RFCField As String
	
	Private RazonSocialField As String
	
	Private TelefonoField As String
	
	Private TipoPersonaField As System.Nullable(Of Long)
	
	''' <summary>
	''' The lowercase-named members sort after all the capitalized ones in ordinal order, so
	''' cve_giro is written right after TipoPersona. Renaming any member can move its element within
	''' the Contrat output.
	''' </summary>
	Private cve_giroField As System.Nullable(Of Long)
	
	Private cve_ocupacionField As System.Nullable(Of Long)
	
	Private fec_constitField As String
	
	Private folio_mercantilField As String
	
	Private nacionalidadField As System.Nullable(Of Long)
	
	Private no_exteriorField As String
	
	Private no_interiorField As String
	
	Private num_feaField As String
	
	Private pais_nacimientoField As System.Nullable(Of Long)
	
	Private t_anio_expField As System.Nullable(Of Long)
	
	Private t_bancoField As System.Nullable(Of Long)
	
	Private t_codigoField As System.Nullable(Of Long)
	
	Private t_instrumentoField As System.Nullable(Of Long)
	
	Private t_mes_expField As System.Nullable(Of Long)
	
	Private t_nm_eField As System.Nullable(Of Long)
	
	Private t_nombreField As String
	
	Private t_num_tarField As System.Nullable(Of Long)
	
	Private tipo_exposicionField As System.Nullable(Of Long)
	
''' <summary>
''' Per-instance store for unknown elements. It raises no PropertyChanged, and XmlSerializer skips
''' it.
''' </summary>
<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
		Get
			Return Me.extensionDataField
		End Get
		Set
			Me.extensionDataField = value
		End Set
	End Property
	
	''' <summary>
	''' Like every Contrat member, AMaterno is required. A Contrat element that arrives without it
	''' makes the whole Emision_Atlas read throw, not just this record.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property AMaterno() As String
		Get
			Return Me.AMaternoField
		End Get
		Set
			' Reference check as in Emision_Atlas: equal text in a different String instance still
			' counts as a change.
			If (Object.ReferenceEquals(Me.AMaternoField, value) <> true) Then
				Me.AMaternoField = value
				Me.RaisePropertyChanged("AMaterno")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property APaterno() As String
		Get
			Return Me.APaternoField
		End Get
		Set
			If (Object.ReferenceEquals(Me.APaternoField, value) <> true) Then
				Me.APaternoField = value
				Me.RaisePropertyChanged("APaterno")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property BenefPrefer() As String
		Get
			Return Me.BenefPreferField
		End Get
		Set
			If (Object.ReferenceEquals(Me.BenefPreferField, value) <> true) Then
				Me.BenefPreferField = value
				Me.RaisePropertyChanged("BenefPrefer")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property CP() As System.Nullable(Of Long)
		Get
			Return Me.CPField
		End Get
		Set
			' Value comparison of the nullable postal code, so setting 1000 twice in a row raises
			' only one notification.
			If (Me.CPField.Equals(value) <> true) Then
				Me.CPField = value
				Me.RaisePropertyChanged("CP")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property Colonia() As String
		Get
			Return Me.ColoniaField
		End Get
		Set
			If (Object.ReferenceEquals(Me.ColoniaField, value) <> true) Then
				Me.ColoniaField = value
				Me.RaisePropertyChanged("Colonia")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property Direccion() As String
		Get
			Return Me.DireccionField
		End Get
		Set
			If (Object.ReferenceEquals(Me.DireccionField, value) <> true) Then
				Me.DireccionField = value
				Me.RaisePropertyChanged("Direccion")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property Email() As String
		Get
			Return Me.EmailField
		End Get
		Set
			If (Object.ReferenceEquals(Me.EmailField, value) <> true) Then
				Me.EmailField = value
				Me.RaisePropertyChanged("Email")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property Estado() As System.Nullable(Of Long)
		Get
			Return Me.EstadoField
		End Get
		Set
			If (Me.EstadoField.Equals(value) <> true) Then
				Me.EstadoField = value
				Me.RaisePropertyChanged("Estado")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property NoEmpleado() As System.Nullable(Of Long)
		Get
			Return Me.NoEmpleadoField
		End Get
		Set
			If (Me.NoEmpleadoField.Equals(value) <> true) Then
				Me.NoEmpleadoField = value
				Me.RaisePropertyChanged("NoEmpleado")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property Nombre() As String
		Get
			Return Me.NombreField
		End Get
		Set
			If (Object.ReferenceEquals(Me.NombreField, value) <> true) Then
				Me.NombreField = value
				Me.RaisePropertyChanged("Nombre")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property RFC() As String
		Get
			Return Me.RFCField
		End Get
		Set
			If (Object.ReferenceEquals(Me.RFCField, value) <> true) Then
				Me.RFCField = value
				Me.RaisePropertyChanged("RFC")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property RazonSocial() As String
		Get
			Return Me.RazonSocialField
		End Get
		Set
			If (Object.ReferenceEquals(Me.RazonSocialField, value) <> true) Then
				Me.RazonSocialField = value
				Me.RaisePropertyChanged("RazonSocial")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property Telefono() As String
		Get
			Return Me.TelefonoField
		End Get
		Set
			If (Object.ReferenceEquals(Me.TelefonoField, value) <> true) Then
				Me.TelefonoField = value
				Me.RaisePropertyChanged("Telefono")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property TipoPersona() As System.Nullable(Of Long)
		Get
			Return Me.TipoPersonaField
		End Get
		Set
			If (Me.TipoPersonaField.Equals(value) <> true) Then
				Me.TipoPersonaField = value
				Me.RaisePropertyChanged("TipoPersona")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property cve_giro() As System.Nullable(Of Long)
		Get
			Return Me.cve_giroField
		End Get
		Set
			If (Me.cve_giroField.Equals(value) <> true) Then
				Me.cve_giroField = value
				Me.RaisePropertyChanged("cve_giro")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property cve_ocupacion() As System.Nullable(Of Long)
		Get
			Return Me.cve_ocupacionField
		End Get
		Set
			If (Me.cve_ocupacionField.Equals(value) <> true) Then
				Me.cve_ocupacionField = value
				Me.RaisePropertyChanged("cve_ocupacion")
			End If
		End Set
	End Property
	
	''' <summary>
	''' fec_constit is a String, so its date text passes through as given, with no format applied
	''' here.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property fec_constit() As String
		Get
			Return Me.fec_constitField
		End Get
		Set
			If (Object.ReferenceEquals(Me.fec_constitField, value) <> true) Then
				Me.fec_constitField = value
				Me.RaisePropertyChanged("fec_constit")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property folio_mercantil() As String
		Get
			Return Me.folio_mercantilField
		End Get
		Set
			If (Object.ReferenceEquals(Me.folio_mercantilField, value) <> true) Then
				Me.folio_mercantilField = value
				Me.RaisePropertyChanged("folio_mercantil")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property nacionalidad() As System.Nullable(Of Long)
		Get
			Return Me.nacionalidadField
		End Get
		Set
			If (Me.nacionalidadField.Equals(value) <> true) Then
				Me.nacionalidadField = value
				Me.RaisePropertyChanged("nacionalidad")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property no_exterior() As String
		Get
			Return Me.no_exteriorField
		End Get
		Set
			If (Object.ReferenceEquals(Me.no_exteriorField, value) <> true) Then
				Me.no_exteriorField = value
				Me.RaisePropertyChanged("no_exterior")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property no_interior() As String
		Get
			Return Me.no_interiorField
		End Get
		Set
			If (Object.ReferenceEquals(Me.no_interiorField, value) <> true) Then
				Me.no_interiorField = value
				Me.RaisePropertyChanged("no_interior")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property num_fea() As String
		Get
			Return Me.num_feaField
		End Get
		Set
			If (Object.ReferenceEquals(Me.num_feaField, value) <> true) Then
				Me.num_feaField = value
				Me.RaisePropertyChanged("num_fea")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property pais_nacimiento() As System.Nullable(Of Long)
		Get
			Return Me.pais_nacimientoField
		End Get
		Set
			If (Me.pais_nacimientoField.Equals(value) <> true) Then
				Me.pais_nacimientoField = value
				Me.RaisePropertyChanged("pais_nacimiento")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Each t_ member is an independent nullable long with no cross-check here. Every t_ setter
	''' accepts any Long, including zero and negative values, and sends it as is.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property t_anio_exp() As System.Nullable(Of Long)
		Get
			Return Me.t_anio_expField
		End Get
		Set
			If (Me.t_anio_expField.Equals(value) <> true) Then
				Me.t_anio_expField = value
				Me.RaisePropertyChanged("t_anio_exp")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property t_banco() As System.Nullable(Of Long)
		Get
			Return Me.t_bancoField
		End Get
		Set
			If (Me.t_bancoField.Equals(value) <> true) Then
				Me.t_bancoField = value
				Me.RaisePropertyChanged("t_banco")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property t_codigo() As System.Nullable(Of Long)
		Get
			Return Me.t_codigoField
		End Get
		Set
			If (Me.t_codigoField.Equals(value) <> true) Then
				Me.t_codigoField = value
				Me.RaisePropertyChanged("t_codigo")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property t_instrumento() As System.Nullable(Of Long)
		Get
			Return Me.t_instrumentoField
		End Get
		Set
			If (Me.t_instrumentoField.Equals(value) <> true) Then
				Me.t_instrumentoField = value
				Me.RaisePropertyChanged("t_instrumento")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property t_mes_exp() As System.Nullable(Of Long)
		Get
			Return Me.t_mes_expField
		End Get
		Set
			If (Me.t_mes_expField.Equals(value) <> true) Then
				Me.t_mes_expField = value
				Me.RaisePropertyChanged("t_mes_exp")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property t_nm_e() As System.Nullable(Of Long)
		Get
			Return Me.t_nm_eField
		End Get
		Set
			If (Me.t_nm_eField.Equals(value) <> true) Then
				Me.t_nm_eField = value
				Me.RaisePropertyChanged("t_nm_e")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property t_nombre() As String
		Get
			Return Me.t_nombreField
		End Get
		Set
			If (Object.ReferenceEquals(Me.t_nombreField, value) <> true) Then
				Me.t_nombreField = value
				Me.RaisePropertyChanged("t_nombre")
			End If
		End Set
	End Property
	
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property t_num_tar() As System.Nullable(Of Long)
		Get
			Return Me.t_num_tarField
		End Get
		Set
			If (Me.t_num_tarField.Equals(value) <> true) Then
				Me.t_num_tarField = value
				Me.RaisePropertyChanged("t_num_tar")
			End If
		End Set
	End Property
	
	''' <summary>
	''' tipo_exposicion is last in ordinal order, since t_ sorts before ti, so its element closes
	''' each Contrat record.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property tipo_exposicion() As System.Nullable(Of Long)
		Get
			Return Me.tipo_exposicionField
		End Get
		Set
			If (Me.tipo_exposicionField.Equals(value) <> true) Then
				Me.tipo_exposicionField = value
				Me.RaisePropertyChanged("tipo_exposicion")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Each class declares its own event and raiser. A handler attached to an Emision_Atlas is not
	''' told about changes made inside its Contrat or DatosSeguridad1 elements.
	''' </summary>
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
    ''' <summary>
    ''' Same synchronous raise as in Emision_Atlas. Each setter in this class assigns the field
    ''' before calling it, so handlers read the new value.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DatosSeguridad1", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
 System.SerializableAttribute()>  _
Partial Public Class DatosSeguridad1
	Inherits Object
	Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
	
''' <summary>
''' Unknown elements inside each DatosSeguridad1 record are kept here and written back on the next
''' serialization of the same object.
''' </summary>
<Global.System.NonSerializedAttribute()>  _
	Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
	
	''' <summary>
	''' Both members are plain strings handed to the serializer exactly as assigned.
	''' </summary>
	Private CveUsuarioField As String
	
	Private PasswordField As String
	
<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
		Get
			Return Me.extensionDataField
		End Get
		Set
			Me.extensionDataField = value
		End Set
	End Property
	
	''' <summary>
	''' Required: a DatosSeguridad1 element without CveUsuario makes the read of the enclosing
	''' Emision_Atlas throw.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property CveUsuario() As String
		Get
			Return Me.CveUsuarioField
		End Get
		Set
			If (Object.ReferenceEquals(Me.CveUsuarioField, value) <> true) Then
				Me.CveUsuarioField = value
				Me.RaisePropertyChanged("CveUsuario")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored and serialized as ordinary text like every other string member. PropertyChanged
	''' carries only the name Password, not the value.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
	Public Property Password() As String
		Get
			Return Me.PasswordField
		End Get
		Set
			' Reference comparison again, so reassigning equal text held in a new String instance
			' raises PropertyChanged.
			If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
				Me.PasswordField = value
				Me.RaisePropertyChanged("Password")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Listeners on this class see only CveUsuario and Password changes. Replacing the whole
	''' DatosSeguridad array on the parent is reported only through the parent's own event.
	''' </summary>
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so values set before anyone subscribes
    ''' pass silently.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
