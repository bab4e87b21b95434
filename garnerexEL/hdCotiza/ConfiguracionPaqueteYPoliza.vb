' Defines data contracts that the data contract serializer writes to and reads from XML in one
' shared service namespace. The types are a quote configuration, a result holding identifiers,
' messages and totals, a print request, a string-array wrapper, a list of per-vehicle coverage
' packages, and a base contract that admits ten listed types. Each class except the list uses the
' same pattern: private backing fields, and properties that store a new value and raise
' PropertyChanged only when it differs from the stored one. Each of those classes also has an
' ExtensionData slot that keeps XML elements the contract does not know, so they survive a
' read-then-write round trip. DataMember Order and IsRequired fix the element sequence and which
' elements must be present on read. OptionalField and NonSerialized govern the separate path used
' by [Serializable] formatters.
Option Strict On
Option Explicit On


Namespace hdCotiza
    
    ''' <summary>
    ''' Serialized under the contract name ConfiguracionPaquete; DebuggerStepThrough makes the
    ''' debugger step over these accessors instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ConfiguracionPaquete", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ConfiguracionPaquete
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Filled by the data contract serializer with elements that match no DataMember here, and
        ''' written back out on the next serialization; kept out of formatter-based serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a [Serializable] formatter read a stream that lacks this field
        ''' without failing; each field of this class carries it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UsuarioCotizaField As String
        
        ''' <summary>
        ''' Date is a value type, so an unset start date holds Date.MinValue, never Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InicioVigenciaField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FinVigenciaField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EsCotizacionDiasPorMesField As Boolean
        
        ''' <summary>
        ''' Decimal holds exact base-10 values and starts at 0 until set.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescuentoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AgenteCotizaField As String
        
        ''' <summary>
        ''' The getter returns this same array instance, so a caller that edits its elements changes
        ''' this object without raising PropertyChanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CoberturasPorKMField() As Integer
        
        ''' <summary>
        ''' NonSerialized here applies to the hidden delegate field behind the event, so subscribers
        ''' are not carried along by formatter-based serialization.
        ''' </summary>
        <Global.System.NonSerializedAttribute()>  _
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The serializer assigns this after reading and reads it back when writing; unlike the
        ''' other setters, it neither compares values nor raises PropertyChanged.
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
        ''' With no Order, this member is written before all ordered ones; IsRequired defaults to
        ''' false, so a missing element leaves Nothing.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UsuarioCotiza() As String
            Get
                Return Me.UsuarioCotizaField
            End Get
            Set
                ' Strings compare by reference, not content: an equal but separate string instance
                ' is still stored and raises the event, while Nothing over Nothing raises nothing.
                If (Object.ReferenceEquals(Me.UsuarioCotizaField, value) <> true) Then
                    Me.UsuarioCotizaField = value
                    Me.RaisePropertyChanged("UsuarioCotiza")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Orders 1 to 6 fix the sequence after UsuarioCotiza: InicioVigencia, FinVigencia,
        ''' EsCotizacionDiasPorMes, Descuento, AgenteCotiza, CoberturasPorKM; changing these values
        ''' changes the order written.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property InicioVigencia() As Date
            Get
                Return Me.InicioVigenciaField
            End Get
            Set
                ' Date.Equals compares ticks only, so two values at the same instant but with a
                ' different Kind count as equal, and the new value is not stored.
                If (Me.InicioVigenciaField.Equals(value) <> true) Then
                    Me.InicioVigenciaField = value
                    Me.RaisePropertyChanged("InicioVigencia")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property FinVigencia() As Date
            Get
                Return Me.FinVigenciaField
            End Get
            Set
                ' Nothing here ties FinVigencia to InicioVigencia; the two can be set in either
                ' order, and each assignment raises its own event.
                If (Me.FinVigenciaField.Equals(value) <> true) Then
                    Me.FinVigenciaField = value
                    Me.RaisePropertyChanged("FinVigencia")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property EsCotizacionDiasPorMes() As Boolean
            Get
                Return Me.EsCotizacionDiasPorMesField
            End Get
            Set
                ' Only a real change raises the event: setting True twice in a row raises it once.
                If (Me.EsCotizacionDiasPorMesField.Equals(value) <> true) Then
                    Me.EsCotizacionDiasPorMesField = value
                    Me.RaisePropertyChanged("EsCotizacionDiasPorMes")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property Descuento() As Decimal
            Get
                Return Me.DescuentoField
            End Get
            Set
                ' Decimal.Equals ignores scale, so assigning 5.00 over 5.0 counts as no change;
                ' nothing is stored, no event is raised, and the field keeps the old scale.
                If (Me.DescuentoField.Equals(value) <> true) Then
                    Me.DescuentoField = value
                    Me.RaisePropertyChanged("Descuento")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property AgenteCotiza() As String
            Get
                Return Me.AgenteCotizaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AgenteCotizaField, value) <> true) Then
                    Me.AgenteCotizaField = value
                    Me.RaisePropertyChanged("AgenteCotiza")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property CoberturasPorKM() As Integer()
            Get
                Return Me.CoberturasPorKMField
            End Get
            Set
                ' Reference check: a new array with identical contents is stored and raises the
                ' event, but reassigning the current array after editing it raises nothing.
                If (Object.ReferenceEquals(Me.CoberturasPorKMField, value) <> true) Then
                    Me.CoberturasPorKMField = value
                    Me.RaisePropertyChanged("CoberturasPorKM")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Every setter here routes through this method after storing the new value, so handlers
        ''' see it; RaiseEvent does nothing when no handler is attached, and handlers run before the
        ''' setter returns.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Serialized under the contract name InformacionPoliza in the same namespace as the other
    ''' contracts.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="InformacionPoliza", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class InformacionPoliza
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idCotizacionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idPolizaField As String
        
        ''' <summary>
        ''' mensajes and errores share the Mensajes type but are separate fields and separate XML
        ''' elements; nothing here merges or compares them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private mensajesField As Mensajes
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private erroresField As Mensajes
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idOficinaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private totalesField As Totales
        
        ''' <summary>
        ''' Integer value type: it reads as 0 until assigned or deserialized.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private certificadoField As Integer
        
        <Global.System.NonSerializedAttribute()>  _
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' idCotizacion, idPoliza and mensajes carry no Order, so they are written first in ordinal
        ''' name order (idCotizacion, idPoliza, mensajes), followed by errores (3), idOficina (4),
        ''' totales (5) and certificado (6); the unused Orders 1 and 2 are allowed.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property idCotizacion() As String
            Get
                Return Me.idCotizacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idCotizacionField, value) <> true) Then
                    Me.idCotizacionField = value
                    Me.RaisePropertyChanged("idCotizacion")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property idPoliza() As String
            Get
                Return Me.idPolizaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idPolizaField, value) <> true) Then
                    Me.idPolizaField = value
                    Me.RaisePropertyChanged("idPoliza")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        ''' <summary>
        ''' Order 3 places errores right after the three unordered members; moving it would change
        ''' the element sequence that readers receive.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property idOficina() As String
            Get
                Return Me.idOficinaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idOficinaField, value) <> true) Then
                    Me.idOficinaField = value
                    Me.RaisePropertyChanged("idOficina")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property totales() As Totales
            Get
                Return Me.totalesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.totalesField, value) <> true) Then
                    Me.totalesField = value
                    Me.RaisePropertyChanged("totales")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property certificado() As Integer
            Get
                Return Me.certificadoField
            End Get
            Set
                ' Compared by value; the field starts at 0, so assigning 0 to a fresh instance
                ' stores nothing and raises no event.
                If (Me.certificadoField.Equals(value) <> true) Then
                    Me.certificadoField = value
                    Me.RaisePropertyChanged("certificado")
                End If
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Every member of PolizaNegocioImprimir is IsRequired, so reading XML that lacks any of its
    ''' five elements throws a SerializationException instead of leaving a default.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PolizaNegocioImprimir", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class PolizaNegocioImprimir
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' These fields carry no OptionalField, so a [Serializable] formatter expects each of them
        ''' in the stream it reads.
        ''' </summary>
        Private cotizacionField As String
        
        Private certificadoField As Integer
        
        Private usuarioField As String
        
        Private idNegocioField As String
        
        Private imprimirRecibosField As Boolean
        
        <Global.System.NonSerializedAttribute()>  _
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Required and unordered, so cotizacion is written first; certificado (1), usuario (2),
        ''' idNegocio (3) and imprimirRecibos (4) follow.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property cotizacion() As String
            Get
                Return Me.cotizacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.cotizacionField, value) <> true) Then
                    Me.cotizacionField = value
                    Me.RaisePropertyChanged("cotizacion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired checks only that the element is present on read; a value of 0 is written and
        ''' accepted like any other.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
        Public Property certificado() As Integer
            Get
                Return Me.certificadoField
            End Get
            Set
                If (Me.certificadoField.Equals(value) <> true) Then
                    Me.certificadoField = value
                    Me.RaisePropertyChanged("certificado")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.usuarioField, value) <> true) Then
                    Me.usuarioField = value
                    Me.RaisePropertyChanged("usuario")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
        Public Property idNegocio() As String
            Get
                Return Me.idNegocioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idNegocioField, value) <> true) Then
                    Me.idNegocioField = value
                    Me.RaisePropertyChanged("idNegocio")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Required even though False is the type's default, so incoming XML must carry this
        ''' element even when its value is false.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=4)>  _
        Public Property imprimirRecibos() As Boolean
            Get
                Return Me.imprimirRecibosField
            End Get
            Set
                If (Me.imprimirRecibosField.Equals(value) <> true) Then
                    Me.imprimirRecibosField = value
                    Me.RaisePropertyChanged("imprimirRecibos")
                End If
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Serialized as the StringArrayContract contract, wrapping one string array as its only
    ''' member.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="StringArrayContract", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class StringArrayContract
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StringArrayField() As String
        
        <Global.System.NonSerializedAttribute()>  _
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing array is written as a nil element and reads back as Nothing, while an empty
        ''' array reads back as an empty array, so callers may need to handle both.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StringArray() As String()
            Get
                Return Me.StringArrayField
            End Get
            Set
                If (Object.ReferenceEquals(Me.StringArrayField, value) <> true) Then
                    Me.StringArrayField = value
                    Me.RaisePropertyChanged("StringArray")
                End If
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' CollectionDataContract writes the list as one ListaPaquetesCoberturasPorVehiculo element
    ''' with one PaquetesCoberturasPorVehiculo child per item, in list order; with no members of its
    ''' own, item count and order come straight from List(Of T).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ListaPaquetesCoberturasPorVehiculo", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="PaquetesCoberturasPorVehiculo"),  _
     System.SerializableAttribute()>  _
    Public Class ListaPaquetesCoberturasPorVehiculo
        Inherits System.Collections.Generic.List(Of PaquetesCoberturasPorVehiculo)
    End Class
    
    ''' <summary>
    ''' Serialized as PaquetesCoberturasPorVehiculo; it pairs a CaracteristicasVehiculo value with a
    ''' PaquetesCoberturas value, and both are optional on read.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PaquetesCoberturasPorVehiculo", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class PaquetesCoberturasPorVehiculo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DatosVehiculoField As CaracteristicasVehiculo
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaquetesCoberturasVehiculoField As PaquetesCoberturas
        
        <Global.System.NonSerializedAttribute()>  _
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Neither member here has an Order, so they are written alphabetically: DatosVehiculo
        ''' before PaquetesCoberturasVehiculo.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PaquetesCoberturasVehiculo() As PaquetesCoberturas
            Get
                Return Me.PaquetesCoberturasVehiculoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PaquetesCoberturasVehiculoField, value) <> true) Then
                    Me.PaquetesCoberturasVehiculoField = value
                    Me.RaisePropertyChanged("PaquetesCoberturasVehiculo")
                End If
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' KnownType lets the serializer read and write the ten listed types wherever EndosoBase is
    ''' declared; the concrete type is carried as an xsi:type attribute in the XML.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EndosoBase", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(EndDatosVehiculo)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(EndCondCobroATarjetaCredito)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(EndCondCobroATarjetaCreditoNegocio)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(EndCondCobroACuentaCheques)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(EndCondCobroACuentaChequesNegocio)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(EndDatosContratanteFisica)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(EndDatosContratanteMoral)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(EndCancelProrrata)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(EndCancelProrrataNegocio)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(EndBeneficiarioPreferente)),  _
     System.SerializableAttribute()>  _
    Public Class EndosoBase
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' IdPolizaField through UsuarioField carry no OptionalField, to match their IsRequired
        ''' members; only IdAgenteField may be absent from a formatter stream.
        ''' </summary>
        Private IdPolizaField As String
        
        Private NoCertificadoField As Integer
        
        Private InicioVigenciaField As Date
        
        Private UsuarioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdAgenteField As String
        
        <Global.System.NonSerializedAttribute()>  _
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IdPoliza and NoCertificado have no Order, so they are written first in ordinal name
        ''' order, followed by InicioVigencia (2), Usuario (3) and IdAgente (4); members of a
        ''' derived contract come after all of these.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property IdPoliza() As String
            Get
                Return Me.IdPolizaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdPolizaField, value) <> true) Then
                    Me.IdPolizaField = value
                    Me.RaisePropertyChanged("IdPoliza")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property NoCertificado() As Integer
            Get
                Return Me.NoCertificadoField
            End Get
            Set
                If (Me.NoCertificadoField.Equals(value) <> true) Then
                    Me.NoCertificadoField = value
                    Me.RaisePropertyChanged("NoCertificado")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Required on read, but presence is the only check, so Date.MinValue is written and
        ''' accepted like any other date.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
        Public Property InicioVigencia() As Date
            Get
                Return Me.InicioVigenciaField
            End Get
            Set
                If (Me.InicioVigenciaField.Equals(value) <> true) Then
                    Me.InicioVigenciaField = value
                    Me.RaisePropertyChanged("InicioVigencia")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> true) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IdAgente is the only optional member of this contract: when its element is absent, the
        ''' property stays Nothing.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property IdAgente() As String
            Get
                Return Me.IdAgenteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdAgenteField, value) <> true) Then
                    Me.IdAgenteField = value
                    Me.RaisePropertyChanged("IdAgente")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Because it is Protected, derived contracts can raise change events for their own
        ''' properties through this same event, with the property name passed unchecked.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
