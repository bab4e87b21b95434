' Declares five WCF data-contract classes that DataContractSerializer maps to and from XML.
' RespuestaCotizar holds identifiers, Double amounts, a CoberturaAmparada array and message
' strings. DatosGuardar and DatosCliente each pair a Credencial with request data, Respuesta
' returns identifiers, a Caratula string and messages, and Cliente with its Domicilio array nests
' inside DatosCliente. Every member follows one pattern: a private backing field, a DataMember
' property the serializer reads and writes, and a setter that stores the value and raises
' PropertyChanged only when it differs from the current one. The classes hold no logic, so the
' names, namespaces and member order fixed by the attributes are the whole contract.
Imports garnerex.VO

Namespace LatCotiza
''' <summary>
''' The contract name RespuestaCotizar and the Cotizador namespace must match the incoming XML
''' exactly, or deserializing the root element fails. DebuggerStepThrough makes the debugger step
''' over these accessors instead of into them.
''' </summary>
<System.Serializable()> _
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
<System.Runtime.Serialization.DataContractAttribute(Name:="RespuestaCotizar", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Cotizador")> _
Public Class RespuestaCotizar
	Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' NonSerialized keeps this field out of the [Serializable] formatter path. Only
	''' DataContractSerializer fills it, through ExtensionData, with any elements this class has no
	''' member for, and writes them back on the next send.
	''' </summary>
	<System.NonSerializedAttribute()> _
	Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

	''' <summary>
	''' OptionalField lets a formatter honouring [Serializable] read streams that lack this field,
	''' leaving it Nothing. The same attribute is on every data field in these classes.
	''' </summary>
	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private IDCotizacionWCFField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private NumeroReferenciaField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private PrimaNetaField As Double

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private RecargoPagoFraccionadoField As Double

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private GastosExpedicionField As Double

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private SubTotalField As Double

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private IvaField As Double

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private TotalPrimerReciboField As Double

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private TotalReciboSubsecuenteField As Double

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private TotalPrimaAnualField As Double

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private TotalPrimaSemestralField As Double

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private TotalPrimaTrimestralField As Double

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private TotalPrimaMensualField As Double

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private CoberturasField() As CoberturaAmparada

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private mensajesField() As String

	''' <summary>
	''' Browsable(False) hides this from property grids. Setting it to Nothing drops any unknown
	''' elements that would otherwise be echoed back to the service.
	''' </summary>
	<Global.System.ComponentModel.BrowsableAttribute(False)> _
	Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
		Get
			Return Me.extensionDataField
		End Get
		Set(value As System.Runtime.Serialization.ExtensionDataObject)
			Me.extensionDataField = value
		End Set
	End Property

	''' <summary>
	''' Members without Order are written first, in ordinal name order, and then ordered members
	''' ascending. The resulting XML sequence here is IDCotizacionWCF, NumeroReferencia, PrimaNeta,
	''' RecargoPagoFraccionado, then GastosExpedicion (4) through mensajes (14). Giving one of the
	''' first four an Order would move it behind the others.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute()> _
	Public Property IDCotizacionWCF() As String
		Get
			Return Me.IDCotizacionWCFField
		End Get
		Set
			' Strings compare by reference, not content. Assigning a different String instance
			' with the same text still stores it and raises PropertyChanged, while assigning the
			' same instance, or Nothing over Nothing, raises nothing.
			If (Object.ReferenceEquals(Me.IDCotizacionWCFField, value) <> True) Then
				Me.IDCotizacionWCFField = value
				Me.RaisePropertyChanged("IDCotizacionWCF")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute()> _
	Public Property NumeroReferencia() As String
		Get
			Return Me.NumeroReferenciaField
		End Get
		Set
			If (Object.ReferenceEquals(Me.NumeroReferenciaField, value) <> True) Then
				Me.NumeroReferenciaField = value
				Me.RaisePropertyChanged("NumeroReferencia")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute()> _
	Public Property PrimaNeta() As Double
		Get
			Return Me.PrimaNetaField
		End Get
		Set
			' Double.Equals decides whether anything changed. Assigning 0.0 over -0.0, or NaN over
			' NaN, counts as equal and raises no event, while assigning 1.0000001 over 1.0 raises
			' one.
			If (Me.PrimaNetaField.Equals(value) <> True) Then
				Me.PrimaNetaField = value
				Me.RaisePropertyChanged("PrimaNeta")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute()> _
	Public Property RecargoPagoFraccionado() As Double
		Get
			Return Me.RecargoPagoFraccionadoField
		End Get
		Set
			If (Me.RecargoPagoFraccionadoField.Equals(value) <> True) Then
				Me.RecargoPagoFraccionadoField = value
				Me.RaisePropertyChanged("RecargoPagoFraccionado")
			End If
		End Set
	End Property

	''' <summary>
	''' Order numbering starts at 4 here, and only the relative values matter to the serializer. A
	''' new member needs a number that puts it where the peer expects it in the sequence.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(Order:=4)> _
	Public Property GastosExpedicion() As Double
		Get
			Return Me.GastosExpedicionField
		End Get
		Set
			If (Me.GastosExpedicionField.Equals(value) <> True) Then
				Me.GastosExpedicionField = value
				Me.RaisePropertyChanged("GastosExpedicion")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=5)> _
	Public Property SubTotal() As Double
		Get
			Return Me.SubTotalField
		End Get
		Set
			If (Me.SubTotalField.Equals(value) <> True) Then
				Me.SubTotalField = value
				Me.RaisePropertyChanged("SubTotal")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=6)> _
	Public Property Iva() As Double
		Get
			Return Me.IvaField
		End Get
		Set
			If (Me.IvaField.Equals(value) <> True) Then
				Me.IvaField = value
				Me.RaisePropertyChanged("Iva")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=7)> _
	Public Property TotalPrimerRecibo() As Double
		Get
			Return Me.TotalPrimerReciboField
		End Get
		Set
			If (Me.TotalPrimerReciboField.Equals(value) <> True) Then
				Me.TotalPrimerReciboField = value
				Me.RaisePropertyChanged("TotalPrimerRecibo")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=8)> _
	Public Property TotalReciboSubsecuente() As Double
		Get
			Return Me.TotalReciboSubsecuenteField
		End Get
		Set
			If (Me.TotalReciboSubsecuenteField.Equals(value) <> True) Then
				Me.TotalReciboSubsecuenteField = value
				Me.RaisePropertyChanged("TotalReciboSubsecuente")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=9)> _
	Public Property TotalPrimaAnual() As Double
		Get
			Return Me.TotalPrimaAnualField
		End Get
		Set
			If (Me.TotalPrimaAnualField.Equals(value) <> True) Then
				Me.TotalPrimaAnualField = value
				Me.RaisePropertyChanged("TotalPrimaAnual")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=10)> _
	Public Property TotalPrimaSemestral() As Double
		Get
			Return Me.TotalPrimaSemestralField
		End Get
		Set
			If (Me.TotalPrimaSemestralField.Equals(value) <> True) Then
				Me.TotalPrimaSemestralField = value
				Me.RaisePropertyChanged("TotalPrimaSemestral")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=11)> _
	Public Property TotalPrimaTrimestral() As Double
		Get
			Return Me.TotalPrimaTrimestralField
		End Get
		Set
			If (Me.TotalPrimaTrimestralField.Equals(value) <> True) Then
				Me.TotalPrimaTrimestralField = value
				Me.RaisePropertyChanged("TotalPrimaTrimestral")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=12)> _
	Public Property TotalPrimaMensual() As Double
		Get
			Return Me.TotalPrimaMensualField
		End Get
		Set
			If (Me.TotalPrimaMensualField.Equals(value) <> True) Then
				Me.TotalPrimaMensualField = value
				Me.RaisePropertyChanged("TotalPrimaMensual")
			End If
		End Set
	End Property

	''' <summary>
	''' The array is stored and returned by reference. Changing its elements in place raises no
	''' PropertyChanged; only assigning a different array does. It stays Nothing when the element is
	''' absent from the XML.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(Order:=13)> _
	Public Property Coberturas() As CoberturaAmparada()
		Get
			Return Me.CoberturasField
		End Get
		Set
			If (Object.ReferenceEquals(Me.CoberturasField, value) <> True) Then
				Me.CoberturasField = value
				Me.RaisePropertyChanged("Coberturas")
			End If
		End Set
	End Property

	''' <summary>
	''' The lower-case name is used as the XML element name exactly as written, and renaming the
	''' property would change the element. Order 14 places it last.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(Order:=14)> _
	Public Property mensajes() As String()
		Get
			Return Me.mensajesField
		End Get
		Set
			If (Object.ReferenceEquals(Me.mensajesField, value) <> True) Then
				Me.mensajesField = value
				Me.RaisePropertyChanged("mensajes")
			End If
		End Set
	End Property

	''' <summary>
	''' Handlers receive the sender and the property name passed by the setter that changed.
	''' </summary>
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Protected, so derived classes can signal changes to their own members. Each setter passes
	''' its property name as a literal string, which must match the property name for bound
	''' listeners to refresh the right value.
	''' </summary>
	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		' RaiseEvent does nothing when no handler is attached. An object being filled by the
		' serializer therefore raises no notifications until someone subscribes.
		RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub
End Class

''' <summary>
''' Uses the same Cotizador namespace as RespuestaCotizar. It carries the same IDCotizacionWCF and
''' NumeroReferencia members together with a Credencial and name and validity strings.
''' </summary>
<System.Serializable()> _
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
<System.Runtime.Serialization.DataContractAttribute(Name:="DatosGuardar", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Cotizador")> _
Public Class DatosGuardar
	Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

	<System.NonSerializedAttribute()> _
	Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private credencialesField As Credencial

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private IDCotizacionWCFField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private NumeroReferenciaField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private NombreAseguradoField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private VigenciaInicialField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private VigenciaFinalField As String

	<Global.System.ComponentModel.BrowsableAttribute(False)> _
	Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
		Get
			Return Me.extensionDataField
		End Get
		Set(value As System.Runtime.Serialization.ExtensionDataObject)
			Me.extensionDataField = value
		End Set
	End Property

	''' <summary>
	''' credenciales has no Order, so it is written first, ahead of IDCotizacionWCF (1) through
	''' VigenciaFinal (5).
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute()> _
	Public Property credenciales() As Credencial
		Get
			Return Me.credencialesField
		End Get
		Set
			If (Object.ReferenceEquals(Me.credencialesField, value) <> True) Then
				Me.credencialesField = value
				Me.RaisePropertyChanged("credenciales")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=1)> _
	Public Property IDCotizacionWCF() As String
		Get
			Return Me.IDCotizacionWCFField
		End Get
		Set
			If (Object.ReferenceEquals(Me.IDCotizacionWCFField, value) <> True) Then
				Me.IDCotizacionWCFField = value
				Me.RaisePropertyChanged("IDCotizacionWCF")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=2)> _
	Public Property NumeroReferencia() As String
		Get
			Return Me.NumeroReferenciaField
		End Get
		Set
			If (Object.ReferenceEquals(Me.NumeroReferenciaField, value) <> True) Then
				Me.NumeroReferenciaField = value
				Me.RaisePropertyChanged("NumeroReferencia")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=3)> _
	Public Property NombreAsegurado() As String
		Get
			Return Me.NombreAseguradoField
		End Get
		Set
			If (Object.ReferenceEquals(Me.NombreAseguradoField, value) <> True) Then
				Me.NombreAseguradoField = value
				Me.RaisePropertyChanged("NombreAsegurado")
			End If
		End Set
	End Property

	''' <summary>
	''' Validity values are plain strings. Nothing here parses them or checks that VigenciaInicial
	''' comes before VigenciaFinal, so whatever format the caller sets is sent as given.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(Order:=4)> _
	Public Property VigenciaInicial() As String
		Get
			Return Me.VigenciaInicialField
		End Get
		Set
			If (Object.ReferenceEquals(Me.VigenciaInicialField, value) <> True) Then
				Me.VigenciaInicialField = value
				Me.RaisePropertyChanged("VigenciaInicial")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=5)> _
	Public Property VigenciaFinal() As String
		Get
			Return Me.VigenciaFinalField
		End Get
		Set
			If (Object.ReferenceEquals(Me.VigenciaFinalField, value) <> True) Then
				Me.VigenciaFinalField = value
				Me.RaisePropertyChanged("VigenciaFinal")
			End If
		End Set
	End Property

	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub
End Class

''' <summary>
''' Shares the Cotizador namespace and the mensajes array pattern with RespuestaCotizar.
''' </summary>
<System.Serializable()> _
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
<System.Runtime.Serialization.DataContractAttribute(Name:="Respuesta", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Cotizador")> _
Public Class Respuesta
	Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

	<System.NonSerializedAttribute()> _
	Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private IDCotizacionWCFField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private NumeroCotizacionField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private NumeroPolizaField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private CaratulaField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private mensajesField() As String

	<Global.System.ComponentModel.BrowsableAttribute(False)> _
	Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
		Get
			Return Me.extensionDataField
		End Get
		Set(value As System.Runtime.Serialization.ExtensionDataObject)
			Me.extensionDataField = value
		End Set
	End Property

	''' <summary>
	''' IDCotizacionWCF, NumeroCotizacion and NumeroPoliza have no Order, so they are written first
	''' in ordinal name order, before Caratula (3) and mensajes (4).
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute()> _
	Public Property IDCotizacionWCF() As String
		Get
			Return Me.IDCotizacionWCFField
		End Get
		Set
			If (Object.ReferenceEquals(Me.IDCotizacionWCFField, value) <> True) Then
				Me.IDCotizacionWCFField = value
				Me.RaisePropertyChanged("IDCotizacionWCF")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute()> _
	Public Property NumeroCotizacion() As String
		Get
			Return Me.NumeroCotizacionField
		End Get
		Set
			If (Object.ReferenceEquals(Me.NumeroCotizacionField, value) <> True) Then
				Me.NumeroCotizacionField = value
				Me.RaisePropertyChanged("NumeroCotizacion")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute()> _
	Public Property NumeroPoliza() As String
		Get
			Return Me.NumeroPolizaField
		End Get
		Set
			If (Object.ReferenceEquals(Me.NumeroPolizaField, value) <> True) Then
				Me.NumeroPolizaField = value
				Me.RaisePropertyChanged("NumeroPoliza")
			End If
		End Set
	End Property

	''' <summary>
	''' Held as a single String; this class places no limit on its length and performs no
	''' conversion.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(Order:=3)> _
	Public Property Caratula() As String
		Get
			Return Me.CaratulaField
		End Get
		Set
			If (Object.ReferenceEquals(Me.CaratulaField, value) <> True) Then
				Me.CaratulaField = value
				Me.RaisePropertyChanged("Caratula")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=4)> _
	Public Property mensajes() As String()
		Get
			Return Me.mensajesField
		End Get
		Set
			If (Object.ReferenceEquals(Me.mensajesField, value) <> True) Then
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
''' The cliente element itself sits in this class's Cotizador namespace, but its child elements use
''' the Catalogos namespace declared on Cliente. Both namespaces must be kept as they are for nested
''' deserialization to bind.
''' </summary>
<System.Serializable()> _
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
<System.Runtime.Serialization.DataContractAttribute(Name:="DatosCliente", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Cotizador")> _
Public Class DatosCliente
	Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

	<System.NonSerializedAttribute()> _
	Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private clienteField As Cliente

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private credencialesField As Credencial

	<Global.System.ComponentModel.BrowsableAttribute(False)> _
	Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
		Get
			Return Me.extensionDataField
		End Get
		Set(value As System.Runtime.Serialization.ExtensionDataObject)
			Me.extensionDataField = value
		End Set
	End Property

	''' <summary>
	''' cliente and credenciales both lack Order, so ordinal name order writes cliente before
	''' credenciales.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute()> _
	Public Property cliente() As Cliente
		Get
			Return Me.clienteField
		End Get
		Set
			If (Object.ReferenceEquals(Me.clienteField, value) <> True) Then
				Me.clienteField = value
				Me.RaisePropertyChanged("cliente")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute()> _
	Public Property credenciales() As Credencial
		Get
			Return Me.credencialesField
		End Get
		Set
			If (Object.ReferenceEquals(Me.credencialesField, value) <> True) Then
				Me.credencialesField = value
				Me.RaisePropertyChanged("credenciales")
			End If
		End Set
	End Property

	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub
End Class

''' <summary>
''' Unlike the other four classes, this contract lives in the Catalogos namespace. Changing that
''' namespace stops the serializer from binding the nested client data in DatosCliente.
''' </summary>
<System.Serializable()> _
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
<System.Runtime.Serialization.DataContractAttribute(Name:="Cliente", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos")> _
Public Class Cliente
	Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

	<System.NonSerializedAttribute()> _
	Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private ClaveClienteField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private NombreField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private ApellidoPaternoField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private ApellidoMaternoField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private SIGLA_RFCField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private FECHA_RFCField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private HOMO_RFCField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private FechaNacimientoField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private TipoPersonaField As String

	<System.Runtime.Serialization.OptionalFieldAttribute()> _
	Private domiciliosField() As Domicilio

	<Global.System.ComponentModel.BrowsableAttribute(False)> _
	Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
		Get
			Return Me.extensionDataField
		End Get
		Set(value As System.Runtime.Serialization.ExtensionDataObject)
			Me.extensionDataField = value
		End Set
	End Property

	''' <summary>
	''' ClaveCliente and Nombre lack Order and are written first, C before N. ApellidoPaterno (2)
	''' through domicilios (9) follow.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute()> _
	Public Property ClaveCliente() As String
		Get
			Return Me.ClaveClienteField
		End Get
		Set
			If (Object.ReferenceEquals(Me.ClaveClienteField, value) <> True) Then
				Me.ClaveClienteField = value
				Me.RaisePropertyChanged("ClaveCliente")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute()> _
	Public Property Nombre() As String
		Get
			Return Me.NombreField
		End Get
		Set
			If (Object.ReferenceEquals(Me.NombreField, value) <> True) Then
				Me.NombreField = value
				Me.RaisePropertyChanged("Nombre")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=2)> _
	Public Property ApellidoPaterno() As String
		Get
			Return Me.ApellidoPaternoField
		End Get
		Set
			If (Object.ReferenceEquals(Me.ApellidoPaternoField, value) <> True) Then
				Me.ApellidoPaternoField = value
				Me.RaisePropertyChanged("ApellidoPaterno")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=3)> _
	Public Property ApellidoMaterno() As String
		Get
			Return Me.ApellidoMaternoField
		End Get
		Set
			If (Object.ReferenceEquals(Me.ApellidoMaternoField, value) <> True) Then
				Me.ApellidoMaternoField = value
				Me.RaisePropertyChanged("ApellidoMaterno")
			End If
		End Set
	End Property

	''' <summary>
	''' SIGLA_RFC, FECHA_RFC and HOMO_RFC are kept as three separate strings. Nothing in this class
	''' joins them or checks that they agree with the name or birth date.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(Order:=4)> _
	Public Property SIGLA_RFC() As String
		Get
			Return Me.SIGLA_RFCField
		End Get
		Set
			If (Object.ReferenceEquals(Me.SIGLA_RFCField, value) <> True) Then
				Me.SIGLA_RFCField = value
				Me.RaisePropertyChanged("SIGLA_RFC")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=5)> _
	Public Property FECHA_RFC() As String
		Get
			Return Me.FECHA_RFCField
		End Get
		Set
			If (Object.ReferenceEquals(Me.FECHA_RFCField, value) <> True) Then
				Me.FECHA_RFCField = value
				Me.RaisePropertyChanged("FECHA_RFC")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=6)> _
	Public Property HOMO_RFC() As String
		Get
			Return Me.HOMO_RFCField
		End Get
		Set
			If (Object.ReferenceEquals(Me.HOMO_RFCField, value) <> True) Then
				Me.HOMO_RFCField = value
				Me.RaisePropertyChanged("HOMO_RFC")
			End If
		End Set
	End Property

	''' <summary>
	''' Stored as a String, so no date format is enforced here, and an unparseable value is accepted
	''' and sent unchanged.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(Order:=7)> _
	Public Property FechaNacimiento() As String
		Get
			Return Me.FechaNacimientoField
		End Get
		Set
			If (Object.ReferenceEquals(Me.FechaNacimientoField, value) <> True) Then
				Me.FechaNacimientoField = value
				Me.RaisePropertyChanged("FechaNacimiento")
			End If
		End Set
	End Property

	<System.Runtime.Serialization.DataMemberAttribute(Order:=8)> _
	Public Property TipoPersona() As String
		Get
			Return Me.TipoPersonaField
		End Get
		Set
			If (Object.ReferenceEquals(Me.TipoPersonaField, value) <> True) Then
				Me.TipoPersonaField = value
				Me.RaisePropertyChanged("TipoPersona")
			End If
		End Set
	End Property

	''' <summary>
	''' Like Coberturas, this is held by reference. It is Nothing when the element is missing and an
	''' empty array when the element is present but empty, so callers must handle both cases.
	''' </summary>
	<System.Runtime.Serialization.DataMemberAttribute(Order:=9)> _
	Public Property domicilios() As Domicilio()
		Get
			Return Me.domiciliosField
		End Get
		Set
			If (Object.ReferenceEquals(Me.domiciliosField, value) <> True) Then
				Me.domiciliosField = value
				Me.RaisePropertyChanged("domicilios")
			End If
		End Set
	End Property

	''' <summary>
	''' Raised only by the setters above. Each Cliente has its own event, separate from the
	''' DatosCliente that contains it.
	''' </summary>
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' The same helper as in the other classes. A change inside the nested Cliente raises nothing
	''' on the DatosCliente that holds it.
	''' </summary>
	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub
End Class
End Namespace
