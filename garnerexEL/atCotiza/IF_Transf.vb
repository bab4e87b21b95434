Namespace atCotiza
''' <summary>
''' The Name and Namespace here, together with each member name, fix the XML shape exchanged with
''' the service. Renaming the class, a property or the namespace changes the wire contract even
''' though Visual Basic callers still compile. IExtensibleDataObject keeps elements this class does
''' not declare, so they survive a read-then-write round trip. DebuggerStepThrough makes the
''' debugger step over every accessor below.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="IF_Transf", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
 System.SerializableAttribute()>  _
Public Class IF_Transf
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' NonSerialized only affects formatters driven by SerializableAttribute, such as
    ''' BinaryFormatter. A record copied that way loses any unknown elements kept from a received
    ''' message. DataContractSerializer still carries them through ExtensionData.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' Nullable(Of Long) fields start as Nothing. Every member is required, so a record sent
    ''' without setting them carries nil elements instead of omitting them.
    ''' </summary>
    Private AEmisionField As System.Nullable(Of Long)
    
    ''' <summary>
    ''' Like every String member here, this starts as Nothing and goes out as a nil element until
    ''' assigned. An empty string "" is a different value and is written as an empty element, so
    ''' code that means "no value" has to choose one of the two on purpose.
    ''' </summary>
    Private AMConductorField As String
    
    Private APConductorField As String
    
    Private AlarmaField As System.Nullable(Of Long)
    
    ''' <summary>
    ''' Array fields start as Nothing. An empty array is written as an empty element and Nothing as
    ''' a nil one, and the setter treats the two as different values.
    ''' </summary>
    Private CoberturasField() As Coberturas2
    
    ''' <summary>
    ''' Reading keeps the two cases apart: a nil Contrat element gives Nothing and an empty one
    ''' gives a zero-length array. A For Each over Contrat therefore needs a Nothing test first, or
    ''' it throws NullReferenceException.
    ''' </summary>
    Private ContratField() As Contrat1
    
    ''' <summary>
    ''' Held as text, so a key such as "007" keeps its leading zeros and any letters it contains,
    ''' unlike the Nullable(Of Long) keys declared around it.
    ''' </summary>
    Private CveAgenciaField As String
    
    ''' <summary>
    ''' Numeric, so text parsed into it loses its formatting: "007" becomes 7 and is written back as
    ''' 7.
    ''' </summary>
    Private CveAgenteField As System.Nullable(Of Long)
    
    Private CveCalculoField As System.Nullable(Of Long)
    
    Private CveEndoField As String
    
    Private CveNegocioField As System.Nullable(Of Long)
    
    Private CveUdiField As System.Nullable(Of Long)
    
    Private CveVehiculoField As System.Nullable(Of Long)
    
    ''' <summary>
    ''' Each DatosSeguridad2 entry declares only ExtensionData. The values inside an entry can be
    ''' carried through a round trip but cannot be read or set by name from Visual Basic.
    ''' </summary>
    Private DatosSeguridadField() As DatosSeguridad2
    
    Private DescAdaptacionField As String
    
    Private DescAgenciaField As String
    
    Private DescVehiculoField As String
    
    ''' <summary>
    ''' Double members cannot be Nothing, so an amount never set is sent as 0 and the receiver
    ''' cannot tell it from a real zero. The Nullable(Of Long) members differ: they are sent as nil
    ''' when unset.
    ''' </summary>
    Private DescuentoField As Double
    
    Private DobleRemField As String
    
    Private EdoCirculaField As System.Nullable(Of Long)
    
    Private EmisionIdField As String
    
    Private EndosoField As System.Nullable(Of Long)
    
    Private FPagoField As System.Nullable(Of Long)
    
    ''' <summary>
    ''' Dates are kept as plain strings. Nothing here parses, validates or normalizes them, so the
    ''' text assigned is exactly the text sent, and FechaIni is never compared with FechaTer.
    ''' </summary>
    Private FechaIniField As String
    
    Private FechaTerField As String
    
    Private Fecha_apliField As String
    
    ''' <summary>
    ''' Hora_apli is also a String, so time formatting is left entirely to the code that assigns it,
    ''' the same as for Fecha_apli.
    ''' </summary>
    Private Hora_apliField As String
    
    ''' <summary>
    ''' Money is held as a binary Double, so a decimal amount such as 0.1 is stored as the nearest
    ''' representable value, not exactly.
    ''' </summary>
    Private Importe_cobradoField As Double
    
    Private IncisoField As System.Nullable(Of Long)
    
    ''' <summary>
    ''' Kept as text rather than a number, so the value may contain separators or units and no range
    ''' check applies.
    ''' </summary>
    Private KilometrajeField As String
    
    Private Meses_sinField As System.Nullable(Of Long)
    
    Private ModeloField As System.Nullable(Of Long)
    
    Private MonedaField As System.Nullable(Of Long)
    
    Private MotorField As String
    
    Private NoReexpField As System.Nullable(Of Long)
    
    ''' <summary>
    ''' Text, unlike No_tarjeta, so leading zeros and letters in it survive unchanged.
    ''' </summary>
    Private No_autorizacionField As String
    
    Private No_referenciaField As String
    
    ''' <summary>
    ''' Nothing until set. The setter tells Nothing and 0 apart, so clearing a stored number by
    ''' assigning Nothing counts as a real change and the element is then sent as nil.
    ''' </summary>
    Private No_tarjetaField As System.Nullable(Of Long)
    
    Private No_transaccionField As String
    
    Private NomConductorField As String
    
    Private Nom_titular_tarField As String
    
    Private NumEconomicoField As String
    
    ''' <summary>
    ''' PGastos, PIva, PPrima, PPrimaTotal and PRecargos are independent fields. Nothing in this
    ''' class derives PPrimaTotal from the others or checks that they add up, so code that changes
    ''' one amount must also set the total itself.
    ''' </summary>
    Private PGastosField As Double
    
    Private PIvaField As Double
    
    Private PPrimaField As Double
    
    Private PPrimaTotalField As Double
    
    Private PRecargosField As Double
    
    Private PlacasField As String
    
    Private PlanField As System.Nullable(Of Long)
    
    Private PolizaField As System.Nullable(Of Long)
    
    Private PorUdiField As Double
    
    ''' <summary>
    ''' Only whole numbers fit here, unlike Double members such as PorUdi, so a value with a
    ''' fraction must be converted before it is assigned.
    ''' </summary>
    Private Porc_val_facField As System.Nullable(Of Long)
    
    Private ProductoField As System.Nullable(Of Long)
    
    Private RFVField As String
    
    ''' <summary>
    ''' Like the other array fields, this starts as Nothing. After a message is read, the array it
    ''' holds is the same one handed out by the Recibos getter.
    ''' </summary>
    Private RecibosField() As Recibos3
    
    Private RegresaRutaField As System.Nullable(Of Long)
    
    Private SerieField As String
    
    Private ServicioField As System.Nullable(Of Long)
    
    Private SucursalField As String
    
    Private TerminalField As String
    
    Private TipCveVehiField As System.Nullable(Of Long)
    
    Private TipoCargaField As System.Nullable(Of Long)
    
    ''' <summary>
    ''' A String, while Tipo_pago and Tipo_SA_DMRT are Longs, so its values are compared by
    ''' reference and sent as text.
    ''' </summary>
    Private TipoEndoField As String
    
    Private TipoIvaField As String
    
    Private Tipo_SA_DMRTField As System.Nullable(Of Long)
    
    Private Tipo_pagoField As System.Nullable(Of Long)
    
    Private UsoField As System.Nullable(Of Long)
    
    Private ValVehiculoField As Double
    
    ''' <summary>
    ''' Browsable(False) hides this member from property grids. It carries no DataMember, so it is
    ''' never written as an element of its own. Its contents are re-emitted by
    ''' DataContractSerializer among the declared members.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            ' This is Nothing on a record built with New. DataContractSerializer sets it while
            ' reading when the message carries elements not declared here, and writes them back
            ' whenever this same instance is sent. Reusing a received record for a new request
            ' therefore resends them as well.
            Return Me.extensionDataField
        End Get
        Set
            ' Unlike the data properties, this setter does no comparison and raises no
            ' PropertyChanged.
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataMember sets no Order, so DataContractSerializer writes and expects the elements sorted
    ''' by ordinal name comparison. In that order uppercase letters come before lowercase ones and
    ''' "_" comes after uppercase letters. That is why AEmision, AMConductor and APConductor come
    ''' before Alarma, FechaTer before Fecha_apli, and TipoIva before Tipo_SA_DMRT before Tipo_pago.
    ''' A member added or renamed lands in its ordinal slot in the XML, not where it is declared.
    ''' IsRequired makes a message that lacks this element fail deserialization with a
    ''' SerializationException. A Nothing value is still written, as a nil element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property AEmision() As System.Nullable(Of Long)
        Get
            ' Returns a copy of the Nullable(Of Long). Reading .Value while it holds Nothing
            ' throws InvalidOperationException, so test HasValue first or use GetValueOrDefault,
            ' which yields 0.
            Return Me.AEmisionField
        End Get
        Set
            ' Nullable.Equals compares against the boxed value. Nothing over Nothing, and a number
            ' over the same number, are skipped. Nothing over a number, or a number over Nothing,
            ' is stored and notifies.
            If (Me.AEmisionField.Equals(value) <> true) Then
                ' The field is assigned before the event is raised, so handlers that read the
                ' property see the new value.
                Me.AEmisionField = value
                ' The string passed must match the property name exactly. Listeners such as data
                ' bindings filter on it, so a mismatch leaves them unaware that this property
                ' changed.
                Me.RaisePropertyChanged("AEmision")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property AMConductor() As String
        Get
            ' May return Nothing. In Visual Basic, AMConductor = "" is True both for Nothing and
            ' for an empty string, but calling a method such as Trim on Nothing throws
            ' NullReferenceException.
            Return Me.AMConductorField
        End Get
        Set
            ' Strings are compared by reference, not by content. Assigning an equal string that is
            ' a separate instance, such as one built from input, still stores it and raises
            ' PropertyChanged. Only the same instance, or Nothing over Nothing, is skipped.
            If (Object.ReferenceEquals(Me.AMConductorField, value) <> true) Then
                Me.AMConductorField = value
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
            ' Two assignments of the same string literal pass the same interned instance, so the
            ' second one is skipped and raises no event.
            If (Object.ReferenceEquals(Me.APConductorField, value) <> true) Then
                Me.APConductorField = value
                Me.RaisePropertyChanged("APConductor")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Alarma() As System.Nullable(Of Long)
        Get
            Return Me.AlarmaField
        End Get
        Set
            ' Example: on a fresh record AlarmaField is Nothing. Assigning 0 stores it, raises
            ' PropertyChanged and turns the element from nil into 0. Assigning 0 again is then
            ' skipped, and assigning Nothing notifies once more.
            If (Me.AlarmaField.Equals(value) <> true) Then
                Me.AlarmaField = value
                ' Handlers run before this setter returns. A handler that assigns Alarma again
                ' re-enters the setter, and the comparison above is what ends the cycle once the
                ' value stops changing.
                Me.RaisePropertyChanged("Alarma")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Coberturas() As Coberturas2()
        Get
            Return Me.CoberturasField
        End Get
        Set
            ' The array is compared by reference. Changing elements inside the current array
            ' raises no event and listeners learn nothing. Only assigning a different array
            ' instance, or Nothing, notifies. After assignment the caller and this record hold the
            ' same array, so later edits by either side show in both.
            If (Object.ReferenceEquals(Me.CoberturasField, value) <> true) Then
                ' Assigning Nothing over an existing array is a change: the event fires and the
                ' element is then sent as nil, which still satisfies IsRequired.
                Me.CoberturasField = value
                Me.RaisePropertyChanged("Coberturas")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Contrat() As Contrat1()
        Get
            Return Me.ContratField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ContratField, value) <> true) Then
                Me.ContratField = value
                Me.RaisePropertyChanged("Contrat")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Cve members sort by ordinal name. CveAgencia precedes CveAgente because at the eighth
    ''' character 'c' comes before 't', and CveCalculo, CveEndo, CveNegocio, CveUdi and CveVehiculo
    ''' follow in that order.
    ''' </summary>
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
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property CveAgente() As System.Nullable(Of Long)
        Get
            ' Returns Nothing until the value is set or read from a message. GetValueOrDefault
            ' gives 0 in that case, which cannot be told apart from a real 0.
            Return Me.CveAgenteField
        End Get
        Set
            ' Any Long is accepted here, including 0 and negative numbers. Nothing in this setter
            ' limits the range before the value is stored and announced.
            If (Me.CveAgenteField.Equals(value) <> true) Then
                Me.CveAgenteField = value
                Me.RaisePropertyChanged("CveAgente")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property CveCalculo() As System.Nullable(Of Long)
        Get
            Return Me.CveCalculoField
        End Get
        Set
            If (Me.CveCalculoField.Equals(value) <> true) Then
                Me.CveCalculoField = value
                Me.RaisePropertyChanged("CveCalculo")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property CveEndo() As String
        Get
            Return Me.CveEndoField
        End Get
        Set
            If (Object.ReferenceEquals(Me.CveEndoField, value) <> true) Then
                Me.CveEndoField = value
                Me.RaisePropertyChanged("CveEndo")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property CveNegocio() As System.Nullable(Of Long)
        Get
            Return Me.CveNegocioField
        End Get
        Set
            If (Me.CveNegocioField.Equals(value) <> true) Then
                Me.CveNegocioField = value
                Me.RaisePropertyChanged("CveNegocio")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property CveUdi() As System.Nullable(Of Long)
        Get
            Return Me.CveUdiField
        End Get
        Set
            If (Me.CveUdiField.Equals(value) <> true) Then
                Me.CveUdiField = value
                Me.RaisePropertyChanged("CveUdi")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property CveVehiculo() As System.Nullable(Of Long)
        Get
            Return Me.CveVehiculoField
        End Get
        Set
            If (Me.CveVehiculoField.Equals(value) <> true) Then
                Me.CveVehiculoField = value
                Me.RaisePropertyChanged("CveVehiculo")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' DatosSeguridad sorts before DescAdaptacion because 'a' precedes 'e' at the second character.
    ''' Later, DescVehiculo comes before Descuento because uppercase 'V' precedes lowercase 'u'.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property DatosSeguridad() As DatosSeguridad2()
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
    Public Property DescAdaptacion() As String
        Get
            Return Me.DescAdaptacionField
        End Get
        Set
            ' Setting "" over Nothing counts as a change and notifies, and the element goes from
            ' nil to empty. Setting Nothing back notifies again.
            If (Object.ReferenceEquals(Me.DescAdaptacionField, value) <> true) Then
                Me.DescAdaptacionField = value
                Me.RaisePropertyChanged("DescAdaptacion")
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
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property DescVehiculo() As String
        Get
            Return Me.DescVehiculoField
        End Get
        Set
            If (Object.ReferenceEquals(Me.DescVehiculoField, value) <> true) Then
                Me.DescVehiculoField = value
                Me.RaisePropertyChanged("DescVehiculo")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Descuento() As Double
        Get
            Return Me.DescuentoField
        End Get
        Set
            ' Double.Equals is not "=". NaN counts as equal to NaN, so assigning NaN again raises
            ' nothing. 0.0 counts as equal to -0.0, so writing -0.0 over 0.0, or the reverse,
            ' keeps the stored sign and raises no event.
            If (Me.DescuentoField.Equals(value) <> true) Then
                ' Example: on a new record DescuentoField is already 0.0, so assigning 0 compares
                ' equal and raises no PropertyChanged. Assigning 0 to a Nullable(Of Long) member
                ' that is still Nothing does notify.
                Me.DescuentoField = value
                Me.RaisePropertyChanged("Descuento")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property DobleRem() As String
        Get
            Return Me.DobleRemField
        End Get
        Set
            If (Object.ReferenceEquals(Me.DobleRemField, value) <> true) Then
                Me.DobleRemField = value
                Me.RaisePropertyChanged("DobleRem")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property EdoCircula() As System.Nullable(Of Long)
        Get
            Return Me.EdoCirculaField
        End Get
        Set
            If (Me.EdoCirculaField.Equals(value) <> true) Then
                Me.EdoCirculaField = value
                Me.RaisePropertyChanged("EdoCircula")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property EmisionId() As String
        Get
            Return Me.EmisionIdField
        End Get
        Set
            If (Object.ReferenceEquals(Me.EmisionIdField, value) <> true) Then
                Me.EmisionIdField = value
                Me.RaisePropertyChanged("EmisionId")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Endoso() As System.Nullable(Of Long)
        Get
            Return Me.EndosoField
        End Get
        Set
            If (Me.EndosoField.Equals(value) <> true) Then
                Me.EndosoField = value
                Me.RaisePropertyChanged("Endoso")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' FPago precedes FechaIni because uppercase 'P' sorts before lowercase 'e'. The Fecha members
    ''' then follow as FechaIni, FechaTer, Fecha_apli.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property FPago() As System.Nullable(Of Long)
        Get
            Return Me.FPagoField
        End Get
        Set
            If (Me.FPagoField.Equals(value) <> true) Then
                Me.FPagoField = value
                Me.RaisePropertyChanged("FPago")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property FechaIni() As String
        Get
            Return Me.FechaIniField
        End Get
        Set
            If (Object.ReferenceEquals(Me.FechaIniField, value) <> true) Then
                Me.FechaIniField = value
                Me.RaisePropertyChanged("FechaIni")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property FechaTer() As String
        Get
            Return Me.FechaTerField
        End Get
        Set
            If (Object.ReferenceEquals(Me.FechaTerField, value) <> true) Then
                Me.FechaTerField = value
                Me.RaisePropertyChanged("FechaTer")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Fecha_apli() As String
        Get
            Return Me.Fecha_apliField
        End Get
        Set
            If (Object.ReferenceEquals(Me.Fecha_apliField, value) <> true) Then
                Me.Fecha_apliField = value
                Me.RaisePropertyChanged("Fecha_apli")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Hora_apli() As String
        Get
            Return Me.Hora_apliField
        End Get
        Set
            If (Object.ReferenceEquals(Me.Hora_apliField, value) <> true) Then
                Me.Hora_apliField = value
                Me.RaisePropertyChanged("Hora_apli")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Importe_cobrado() As Double
        Get
            Return Me.Importe_cobradoField
        End Get
        Set
            ' Amounts are compared exactly. A recomputed total that differs only in the last bit,
            ' such as 0.1 + 0.2 = 0.30000000000000004 against 0.3, counts as a change, is stored
            ' and raises the event.
            If (Me.Importe_cobradoField.Equals(value) <> true) Then
                ' Stored exactly as given. No rounding to cents happens here, so a value like
                ' 1234.5678 keeps all of its digits when sent.
                Me.Importe_cobradoField = value
                Me.RaisePropertyChanged("Importe_cobrado")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Inciso() As System.Nullable(Of Long)
        Get
            Return Me.IncisoField
        End Get
        Set
            If (Me.IncisoField.Equals(value) <> true) Then
                Me.IncisoField = value
                Me.RaisePropertyChanged("Inciso")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Kilometraje() As String
        Get
            Return Me.KilometrajeField
        End Get
        Set
            If (Object.ReferenceEquals(Me.KilometrajeField, value) <> true) Then
                Me.KilometrajeField = value
                Me.RaisePropertyChanged("Kilometraje")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Meses_sin, Modelo, Moneda and Motor are ordered by their second and third characters: 'e'
    ''' before 'o', then 'd' before 'n' before 't'.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Meses_sin() As System.Nullable(Of Long)
        Get
            Return Me.Meses_sinField
        End Get
        Set
            If (Me.Meses_sinField.Equals(value) <> true) Then
                Me.Meses_sinField = value
                Me.RaisePropertyChanged("Meses_sin")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Modelo() As System.Nullable(Of Long)
        Get
            Return Me.ModeloField
        End Get
        Set
            If (Me.ModeloField.Equals(value) <> true) Then
                Me.ModeloField = value
                Me.RaisePropertyChanged("Modelo")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Moneda() As System.Nullable(Of Long)
        Get
            Return Me.MonedaField
        End Get
        Set
            If (Me.MonedaField.Equals(value) <> true) Then
                Me.MonedaField = value
                Me.RaisePropertyChanged("Moneda")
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
    ''' NoReexp is written before No_autorizacion because 'R' precedes '_' ordinally. Every No_
    ''' member precedes NomConductor because '_' precedes 'm', NomConductor precedes Nom_titular_tar
    ''' because 'C' precedes '_', and NumEconomico ends the group because 'o' precedes 'u'.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property NoReexp() As System.Nullable(Of Long)
        Get
            Return Me.NoReexpField
        End Get
        Set
            If (Me.NoReexpField.Equals(value) <> true) Then
                Me.NoReexpField = value
                Me.RaisePropertyChanged("NoReexp")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property No_autorizacion() As String
        Get
            Return Me.No_autorizacionField
        End Get
        Set
            If (Object.ReferenceEquals(Me.No_autorizacionField, value) <> true) Then
                Me.No_autorizacionField = value
                Me.RaisePropertyChanged("No_autorizacion")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property No_referencia() As String
        Get
            Return Me.No_referenciaField
        End Get
        Set
            If (Object.ReferenceEquals(Me.No_referenciaField, value) <> true) Then
                Me.No_referenciaField = value
                Me.RaisePropertyChanged("No_referencia")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property No_tarjeta() As System.Nullable(Of Long)
        Get
            Return Me.No_tarjetaField
        End Get
        Set
            ' As a Long this holds at most 19 digits (9,223,372,036,854,775,807), and being
            ' numeric it keeps no leading zeros from the text it was parsed from.
            If (Me.No_tarjetaField.Equals(value) <> true) Then
                Me.No_tarjetaField = value
                Me.RaisePropertyChanged("No_tarjeta")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property No_transaccion() As String
        Get
            Return Me.No_transaccionField
        End Get
        Set
            If (Object.ReferenceEquals(Me.No_transaccionField, value) <> true) Then
                Me.No_transaccionField = value
                Me.RaisePropertyChanged("No_transaccion")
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
    Public Property Nom_titular_tar() As String
        Get
            Return Me.Nom_titular_tarField
        End Get
        Set
            If (Object.ReferenceEquals(Me.Nom_titular_tarField, value) <> true) Then
                Me.Nom_titular_tarField = value
                Me.RaisePropertyChanged("Nom_titular_tar")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property NumEconomico() As String
        Get
            Return Me.NumEconomicoField
        End Get
        Set
            If (Object.ReferenceEquals(Me.NumEconomicoField, value) <> true) Then
                Me.NumEconomicoField = value
                Me.RaisePropertyChanged("NumEconomico")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The P amounts sort as PGastos, PIva, PPrima, PPrimaTotal and PRecargos, and only then come
    ''' Placas, Plan, Poliza, PorUdi, Porc_val_fac and Producto, because uppercase second letters
    ''' precede lowercase ones and a shorter prefix such as PPrima precedes PPrimaTotal.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property PGastos() As Double
        Get
            Return Me.PGastosField
        End Get
        Set
            ' Nothing here rejects NaN or infinity, so such a value is stored, announced and
            ' handed to the serializer as is.
            If (Me.PGastosField.Equals(value) <> true) Then
                Me.PGastosField = value
                Me.RaisePropertyChanged("PGastos")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property PIva() As Double
        Get
            Return Me.PIvaField
        End Get
        Set
            If (Me.PIvaField.Equals(value) <> true) Then
                Me.PIvaField = value
                Me.RaisePropertyChanged("PIva")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property PPrima() As Double
        Get
            Return Me.PPrimaField
        End Get
        Set
            If (Me.PPrimaField.Equals(value) <> true) Then
                Me.PPrimaField = value
                Me.RaisePropertyChanged("PPrima")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property PPrimaTotal() As Double
        Get
            Return Me.PPrimaTotalField
        End Get
        Set
            If (Me.PPrimaTotalField.Equals(value) <> true) Then
                Me.PPrimaTotalField = value
                Me.RaisePropertyChanged("PPrimaTotal")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property PRecargos() As Double
        Get
            Return Me.PRecargosField
        End Get
        Set
            If (Me.PRecargosField.Equals(value) <> true) Then
                Me.PRecargosField = value
                Me.RaisePropertyChanged("PRecargos")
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
    Public Property Poliza() As System.Nullable(Of Long)
        Get
            Return Me.PolizaField
        End Get
        Set
            If (Me.PolizaField.Equals(value) <> true) Then
                Me.PolizaField = value
                Me.RaisePropertyChanged("Poliza")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' PorUdi sorts before Porc_val_fac because uppercase 'U' precedes lowercase 'c', which matches
    ''' the declaration order here.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property PorUdi() As Double
        Get
            Return Me.PorUdiField
        End Get
        Set
            If (Me.PorUdiField.Equals(value) <> true) Then
                Me.PorUdiField = value
                Me.RaisePropertyChanged("PorUdi")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Porc_val_fac() As System.Nullable(Of Long)
        Get
            Return Me.Porc_val_facField
        End Get
        Set
            If (Me.Porc_val_facField.Equals(value) <> true) Then
                Me.Porc_val_facField = value
                Me.RaisePropertyChanged("Porc_val_fac")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Producto() As System.Nullable(Of Long)
        Get
            Return Me.ProductoField
        End Get
        Set
            If (Me.ProductoField.Equals(value) <> true) Then
                Me.ProductoField = value
                Me.RaisePropertyChanged("Producto")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' RFV comes before Recibos and RegresaRuta because uppercase 'F' precedes lowercase 'e'.
    ''' Recibos precedes RegresaRuta because 'c' precedes 'g'.
    ''' </summary>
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
    Public Property Recibos() As Recibos3()
        Get
            Return Me.RecibosField
        End Get
        Set
            ' Assigning a new array replaces the whole list. This record no longer refers to the
            ' previous array, though any code still holding that array keeps seeing its old
            ' entries.
            If (Object.ReferenceEquals(Me.RecibosField, value) <> true) Then
                Me.RecibosField = value
                Me.RaisePropertyChanged("Recibos")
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
    Public Property Servicio() As System.Nullable(Of Long)
        Get
            Return Me.ServicioField
        End Get
        Set
            If (Me.ServicioField.Equals(value) <> true) Then
                Me.ServicioField = value
                Me.RaisePropertyChanged("Servicio")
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
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Terminal() As String
        Get
            Return Me.TerminalField
        End Get
        Set
            If (Object.ReferenceEquals(Me.TerminalField, value) <> true) Then
                Me.TerminalField = value
                Me.RaisePropertyChanged("Terminal")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TipCveVehi is written before TipoCarga because uppercase 'C' precedes lowercase 'o' at the
    ''' fourth character. TipoCarga and TipoEndo then precede TipoIva and the Tipo_ members.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property TipCveVehi() As System.Nullable(Of Long)
        Get
            Return Me.TipCveVehiField
        End Get
        Set
            If (Me.TipCveVehiField.Equals(value) <> true) Then
                Me.TipCveVehiField = value
                Me.RaisePropertyChanged("TipCveVehi")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property TipoCarga() As System.Nullable(Of Long)
        Get
            Return Me.TipoCargaField
        End Get
        Set
            If (Me.TipoCargaField.Equals(value) <> true) Then
                Me.TipoCargaField = value
                Me.RaisePropertyChanged("TipoCarga")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property TipoEndo() As String
        Get
            Return Me.TipoEndoField
        End Get
        Set
            If (Object.ReferenceEquals(Me.TipoEndoField, value) <> true) Then
                Me.TipoEndoField = value
                Me.RaisePropertyChanged("TipoEndo")
            End If
        End Set
    End Property
    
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
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Tipo_SA_DMRT() As System.Nullable(Of Long)
        Get
            Return Me.Tipo_SA_DMRTField
        End Get
        Set
            If (Me.Tipo_SA_DMRTField.Equals(value) <> true) Then
                Me.Tipo_SA_DMRTField = value
                Me.RaisePropertyChanged("Tipo_SA_DMRT")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Tipo_pago() As System.Nullable(Of Long)
        Get
            Return Me.Tipo_pagoField
        End Get
        Set
            If (Me.Tipo_pagoField.Equals(value) <> true) Then
                Me.Tipo_pagoField = value
                Me.RaisePropertyChanged("Tipo_pago")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Uso and ValVehiculo close the element sequence, because 'U' and 'V' follow every other first
    ''' letter used by the members here.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Uso() As System.Nullable(Of Long)
        Get
            Return Me.UsoField
        End Get
        Set
            If (Me.UsoField.Equals(value) <> true) Then
                Me.UsoField = value
                Me.RaisePropertyChanged("Uso")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property ValVehiculo() As Double
        Get
            Return Me.ValVehiculoField
        End Get
        Set
            ' ValVehiculo follows the same Double rules as the other amounts: it defaults to 0, is
            ' always sent, and is compared with Double.Equals.
            If (Me.ValVehiculoField.Equals(value) <> true) Then
                Me.ValVehiculoField = value
                ' Listeners hear about changes in the order that code assigns properties, not in
                ' declaration order or XML order, since each setter notifies on its own.
                Me.RaisePropertyChanged("ValVehiculo")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raised only from the data property setters, and only when the comparison there finds a
    ''' different value. DataContractSerializer fills a record through those setters, but a freshly
    ''' created instance has no handler attached yet.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Handlers run synchronously on the thread that ran the setter. A handler that throws
    ''' propagates out of the setter after the field has already changed, so the record keeps the
    ''' new value. There is no locking, so setters called from several threads can interleave their
    ''' compare, store and notify steps.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so no null check is needed. A new
        ' PropertyChangedEventArgs is allocated for every change.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Entries of IF_Transf's arrays. No caller fills or reads their fields; ExtensionData keeps
''' whatever elements a record carries.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Coberturas2", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
 System.SerializableAttribute()>  _
Public Class Coberturas2
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    ''' <summary>
    ''' This is the only field of Coberturas2. Because NonSerialized drops it under BinaryFormatter,
    ''' a binary copy of an entry carries none of its contents.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' There is no Browsable attribute here, unlike on IF_Transf.ExtensionData, so property grids
    ''' show it. DataContractSerializer assigns it while reading an entry, and the setter simply
    ''' replaces the stored object.
    ''' </summary>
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
''' Declares no DataMember, so DataContractSerializer matches nothing by name inside a Contrat entry
''' and puts every child element into ExtensionData. An entry made with New and left alone is
''' written as an empty element.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Contrat1", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
 System.SerializableAttribute()>  _
Public Class Contrat1
    Inherits Object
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
End Class

''' <summary>
''' Holds the entries of IF_Transf.DatosSeguridad. With no data members, its contents exist only as
''' ExtensionData, so code can pass entries through unchanged but cannot inspect their values.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DatosSeguridad2", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
 System.SerializableAttribute()>  _
Public Class DatosSeguridad2
    Inherits Object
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
End Class

''' <summary>
''' Holds the entries of IF_Transf.Recibos and has the same shape as the other entry classes.
''' Building one with New yields an empty element when sent.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Recibos3", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
 System.SerializableAttribute()>  _
Public Class Recibos3
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            ' Assigning Nothing here discards every element the entry was carrying, so the entry
            ' is afterwards sent as an empty element.
            Me.extensionDataField = value
        End Set
    End Property
End Class
End Namespace
