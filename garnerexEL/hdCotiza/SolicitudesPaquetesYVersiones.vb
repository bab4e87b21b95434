' Defines five request messages for a data-contract service that the client fills in and sends to
' look up insurance packages, vehicle types, filtered types, versions and vehicle versions. Every
' class follows the same pattern: private backing fields carry the values, public Overridable
' properties expose them as data members, and each setter raises PropertyChanged only when the
' stored value differs from the new one. The instances share no state, and there is no order in
' which the properties must be set. An ExtensionData slot keeps XML elements that the local
' contract does not know, so a message read and then written again keeps them.
Option Strict On
Option Explicit On


Namespace hdCotiza
    
    ''' <summary>
    ''' Carries the quoting inputs for the package lookup: insured sum, tax percentage, person type,
    ''' validity, location, vehicle details, payment form, which packages to compute and any
    ''' packages with changed coverages. The contract name is set explicitly, so renaming the VB
    ''' class leaves the wire name unchanged. Data members have no Order, so DataContractSerializer
    ''' writes them in ordinal alphabetical order, with the capitalised names before the lowercase
    ''' ones. That matches the order in which they are declared here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerPaquetesRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ObtenerPaquetesRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements from an incoming message that match no data member, so writing the object
        ''' again reproduces them. NonSerialized keeps this field out of binary or SOAP formatter
        ''' serialization, so that kind of round trip drops the unknown data.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets the binary formatter read older payloads that lack this field,
        ''' leaving it at its default. For an Integer that default is 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDTipoSumaAseguradaField As Integer
        
        ''' <summary>
        ''' Decimal avoids the rounding that Double would bring to percentages. An unset value is
        ''' serialized as 0 because DataMember writes default values.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IvaPorcentajeField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SumaAseguradaField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoPersonaField As String
        
        ''' <summary>
        ''' Vigencia is a reference type, so an unset value is Nothing. DataContractSerializer then
        ''' writes it as a nil element instead of leaving it out.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VigenciaField As Vigencia
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ciudadField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private datosVehiculoField As CaracteristicasVehiculo
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private estadoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idFormaPagoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private listaPaquetesACalcularField As StringArrayContract
        
        ''' <summary>
        ''' Nullable lets the request tell three cases apart: not specified (Nothing), explicitly
        ''' False and explicitly True. A plain Boolean would send False whenever the caller left it
        ''' unset.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private obtenerTodosPaquetesField As System.Nullable(Of Boolean)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private paquetesConCambiosField As PaquetesCoberturas
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private usuarioField As String
        
        ''' <summary>
        ''' Browsable(False) hides this member from property grids. The setter raises no
        ''' PropertyChanged, unlike the data members, so binding code is not told when the
        ''' serializer restores unknown content.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember has no Name, so the property name itself is the XML element name. Renaming
        ''' this property changes the wire contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IDTipoSumaAsegurada() As Integer
            Get
                Return Me.IDTipoSumaAseguradaField
            End Get
            Set
                ' Value comparison: assigning the value already stored raises no event. For
                ' example, setting 5 twice notifies only on the first assignment.
                If (Me.IDTipoSumaAseguradaField.Equals(value) <> true) Then
                    Me.IDTipoSumaAseguradaField = value
                    Me.RaisePropertyChanged("IDTipoSumaAsegurada")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IvaPorcentaje() As Decimal
            Get
                Return Me.IvaPorcentajeField
            End Get
            Set
                ' Decimal.Equals compares numeric value, so 16 and 16.00 count as equal and the
                ' second assignment raises nothing.
                If (Me.IvaPorcentajeField.Equals(value) <> true) Then
                    Me.IvaPorcentajeField = value
                    Me.RaisePropertyChanged("IvaPorcentaje")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property SumaAsegurada() As Decimal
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property TipoPersona() As String
            Get
                Return Me.TipoPersonaField
            End Get
            Set
                ' Strings are compared by reference, not by text. A new string instance with the
                ' same characters as the stored one still counts as a change and raises the event.
                ' Assigning the identical instance, or Nothing over Nothing, does not.
                If (Object.ReferenceEquals(Me.TipoPersonaField, value) <> true) Then
                    Me.TipoPersonaField = value
                    Me.RaisePropertyChanged("TipoPersona")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property Vigencia() As Vigencia
            Get
                Return Me.VigenciaField
            End Get
            Set
                ' The comparison checks identity only. Changing fields inside the Vigencia object
                ' already held raises no notification here; only assigning a different instance
                ' does.
                If (Object.ReferenceEquals(Me.VigenciaField, value) <> true) Then
                    Me.VigenciaField = value
                    Me.RaisePropertyChanged("Vigencia")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property ciudad() As String
            Get
                Return Me.ciudadField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ciudadField, value) <> true) Then
                    Me.ciudadField = value
                    Me.RaisePropertyChanged("ciudad")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property datosVehiculo() As CaracteristicasVehiculo
            Get
                Return Me.datosVehiculoField
            End Get
            Set
                ' As with Vigencia, changes made inside the held CaracteristicasVehiculo object do
                ' not pass through this setter and are never reported by this class.
                If (Object.ReferenceEquals(Me.datosVehiculoField, value) <> true) Then
                    Me.datosVehiculoField = value
                    Me.RaisePropertyChanged("datosVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property estado() As String
            Get
                Return Me.estadoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.estadoField, value) <> true) Then
                    Me.estadoField = value
                    Me.RaisePropertyChanged("estado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property idFormaPago() As Integer
            Get
                Return Me.idFormaPagoField
            End Get
            Set
                ' Behaves like IDTipoSumaAsegurada: an unset payment form is sent as 0, which the
                ' receiver cannot tell apart from an explicit 0.
                If (Me.idFormaPagoField.Equals(value) <> true) Then
                    Me.idFormaPagoField = value
                    Me.RaisePropertyChanged("idFormaPago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property listaPaquetesACalcular() As StringArrayContract
            Get
                Return Me.listaPaquetesACalcularField
            End Get
            Set
                ' Replacing the list with the same StringArrayContract instance raises nothing.
                ' Adding or removing entries inside that instance is also not seen by this class.
                If (Object.ReferenceEquals(Me.listaPaquetesACalcularField, value) <> true) Then
                    Me.listaPaquetesACalcularField = value
                    Me.RaisePropertyChanged("listaPaquetesACalcular")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property obtenerTodosPaquetes() As System.Nullable(Of Boolean)
            Get
                Return Me.obtenerTodosPaquetesField
            End Get
            Set
                ' Nullable(Of Boolean).Equals treats two empty values as equal. So Nothing
                ' followed by Nothing raises no event, while Nothing followed by False does,
                ' because an empty value never equals a value that is present.
                If (Me.obtenerTodosPaquetesField.Equals(value) <> true) Then
                    Me.obtenerTodosPaquetesField = value
                    Me.RaisePropertyChanged("obtenerTodosPaquetes")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property paquetesConCambios() As PaquetesCoberturas
            Get
                Return Me.paquetesConCambiosField
            End Get
            Set
                ' Reference comparison again: a fresh PaquetesCoberturas holding identical content
                ' still counts as a change and raises the event.
                If (Object.ReferenceEquals(Me.paquetesConCambiosField, value) <> true) Then
                    Me.paquetesConCambiosField = value
                    Me.RaisePropertyChanged("paquetesConCambios")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                ' The user name travels in the message body as an ordinary data member. Like the
                ' other strings, it is compared by reference before notifying.
                If (Object.ReferenceEquals(Me.usuarioField, value) <> true) Then
                    Me.usuarioField = value
                    Me.RaisePropertyChanged("usuario")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners such as UI bindings subscribe here. Each of them gets the exact property name
        ''' passed to RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so no null check is needed. The
        ''' name passed must match the property name exactly, or bindings will not refresh. The
        ''' method is Protected so that subclasses overriding the Overridable properties can still
        ''' raise the event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Asks for vehicle types by brand, model and vehicle type identifiers, with an optional length
    ''' for the vehicle key. It uses the same change-notification and extension-data pattern as the
    ''' package request.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerTiposRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ObtenerTiposRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The three identifier fields are Integers, so any left unset are serialized as 0 and not
        ''' omitted.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdMarcaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdModeloField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdTipoVehiculoField As Integer
        
        ''' <summary>
        ''' A nullable Integer is the one member the caller can leave genuinely unspecified. It is
        ''' sent as nil when empty and as a number when set.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LongitudClaveVehiculoField As System.Nullable(Of Integer)
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdMarca() As Integer
            Get
                Return Me.IdMarcaField
            End Get
            Set
                ' Integer.Equals compares values, so assigning the same brand identifier again is
                ' silent.
                If (Me.IdMarcaField.Equals(value) <> true) Then
                    Me.IdMarcaField = value
                    Me.RaisePropertyChanged("IdMarca")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdModelo() As Integer
            Get
                Return Me.IdModeloField
            End Get
            Set
                If (Me.IdModeloField.Equals(value) <> true) Then
                    Me.IdModeloField = value
                    Me.RaisePropertyChanged("IdModelo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdTipoVehiculo() As Integer
            Get
                Return Me.IdTipoVehiculoField
            End Get
            Set
                If (Me.IdTipoVehiculoField.Equals(value) <> true) Then
                    Me.IdTipoVehiculoField = value
                    Me.RaisePropertyChanged("IdTipoVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property LongitudClaveVehiculo() As System.Nullable(Of Integer)
            Get
                Return Me.LongitudClaveVehiculoField
            End Get
            Set
                ' Nullable comparison: going from Nothing to 0 raises the event because an empty
                ' value differs from a present zero, and setting 0 a second time raises nothing.
                If (Me.LongitudClaveVehiculoField.Equals(value) <> true) Then
                    Me.LongitudClaveVehiculoField = value
                    Me.RaisePropertyChanged("LongitudClaveVehiculo")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same helper as in the other classes; each class declares its own event and raiser
        ''' because the classes share no base type.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same three identifiers as ObtenerTiposRequest, but it has a usuario member and no key-length
    ''' member. A caller switching between the two requests must map these fields separately.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerTiposFiltradosRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ObtenerTiposFiltradosRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdMarcaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdModeloField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdTipoVehiculoField As Integer
        
        ''' <summary>
        ''' Reference type, so an unset user stays Nothing and is written as nil. The three Integer
        ''' identifiers go out as 0 instead.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private usuarioField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdMarca() As Integer
            Get
                Return Me.IdMarcaField
            End Get
            Set
                ' Value comparison as in the other identifier setters; only a numerically
                ' different brand raises the event.
                If (Me.IdMarcaField.Equals(value) <> true) Then
                    Me.IdMarcaField = value
                    Me.RaisePropertyChanged("IdMarca")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdModelo() As Integer
            Get
                Return Me.IdModeloField
            End Get
            Set
                If (Me.IdModeloField.Equals(value) <> true) Then
                    Me.IdModeloField = value
                    Me.RaisePropertyChanged("IdModelo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdTipoVehiculo() As Integer
            Get
                Return Me.IdTipoVehiculoField
            End Get
            Set
                If (Me.IdTipoVehiculoField.Equals(value) <> true) Then
                    Me.IdTipoVehiculoField = value
                    Me.RaisePropertyChanged("IdTipoVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                ' Reference comparison: two equal user names held in separate string instances
                ' still trigger a notification.
                If (Object.ReferenceEquals(Me.usuarioField, value) <> true) Then
                    Me.usuarioField = value
                    Me.RaisePropertyChanged("usuario")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Asks for versions. Brand, model and vehicle type are Integers, while business and type
    ''' identifiers are Strings, so callers must pass those two as text and not as numbers.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerVersionesRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ObtenerVersionesRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdMarcaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdModeloField As Integer
        
        ''' <summary>
        ''' String, unlike the Integer identifiers, so leaving it unset sends nil and not 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdNegocioField As String
        
        ''' <summary>
        ''' Also a String, although the similarly named IdTipoVehiculo is an Integer. The two must
        ''' not be swapped when filling the request.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdTipoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdTipoVehiculoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private usuarioField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdMarca() As Integer
            Get
                Return Me.IdMarcaField
            End Get
            Set
                If (Me.IdMarcaField.Equals(value) <> true) Then
                    Me.IdMarcaField = value
                    Me.RaisePropertyChanged("IdMarca")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdModelo() As Integer
            Get
                Return Me.IdModeloField
            End Get
            Set
                If (Me.IdModeloField.Equals(value) <> true) Then
                    Me.IdModeloField = value
                    Me.RaisePropertyChanged("IdModelo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdNegocio() As String
            Get
                Return Me.IdNegocioField
            End Get
            Set
                ' Reference comparison, so reassigning equal text from a different source can
                ' raise a redundant notification.
                If (Object.ReferenceEquals(Me.IdNegocioField, value) <> true) Then
                    Me.IdNegocioField = value
                    Me.RaisePropertyChanged("IdNegocio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdTipo() As String
            Get
                Return Me.IdTipoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdTipoField, value) <> true) Then
                    Me.IdTipoField = value
                    Me.RaisePropertyChanged("IdTipo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdTipoVehiculo() As Integer
            Get
                Return Me.IdTipoVehiculoField
            End Get
            Set
                ' Integer value comparison; repeated assignments of the same vehicle type are
                ' silent.
                If (Me.IdTipoVehiculoField.Equals(value) <> true) Then
                    Me.IdTipoVehiculoField = value
                    Me.RaisePropertyChanged("IdTipoVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                ' Same reference-based check as the other string setters in this class.
                If (Object.ReferenceEquals(Me.usuarioField, value) <> true) Then
                    Me.usuarioField = value
                    Me.RaisePropertyChanged("usuario")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same members as ObtenerVersionesRequest minus usuario, so it carries no user name.
    ''' Code copying values between the two requests must skip that member.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerVehiculoVersionesRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ObtenerVehiculoVersionesRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdMarcaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdModeloField As Integer
        
        ''' <summary>
        ''' String identifier sent as nil when unset, same as in ObtenerVersionesRequest.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdNegocioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdTipoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdTipoVehiculoField As Integer
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdMarca() As Integer
            Get
                Return Me.IdMarcaField
            End Get
            Set
                If (Me.IdMarcaField.Equals(value) <> true) Then
                    Me.IdMarcaField = value
                    Me.RaisePropertyChanged("IdMarca")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdModelo() As Integer
            Get
                Return Me.IdModeloField
            End Get
            Set
                If (Me.IdModeloField.Equals(value) <> true) Then
                    Me.IdModeloField = value
                    Me.RaisePropertyChanged("IdModelo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdNegocio() As String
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdTipo() As String
            Get
                Return Me.IdTipoField
            End Get
            Set
                ' Reference comparison: a different string instance with the same text still
                ' raises PropertyChanged.
                If (Object.ReferenceEquals(Me.IdTipoField, value) <> true) Then
                    Me.IdTipoField = value
                    Me.RaisePropertyChanged("IdTipo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Overridable Property IdTipoVehiculo() As Integer
            Get
                Return Me.IdTipoVehiculoField
            End Get
            Set
                ' Value comparison: setting the stored vehicle type again raises nothing.
                If (Me.IdTipoVehiculoField.Equals(value) <> true) Then
                    Me.IdTipoVehiculoField = value
                    Me.RaisePropertyChanged("IdTipoVehiculo")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises the event with the property name; if no handler is attached, nothing happens.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
