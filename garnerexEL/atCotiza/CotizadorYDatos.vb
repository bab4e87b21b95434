' These classes are the data contracts of a SOAP quotation service. DataContractSerializer maps
' each one to an XML element in the contract namespace named on its attribute. DatosSeguridad
' carries the user key and password. DatosNuevaCot carries the vehicle and plan data for a new
' quote, and embeds a Coberturas1 array. DatosEndoso identifies a policy and a validity period.
' Cotizador is the reply shape, carrying quote dates, a number, and arrays of Errores and Planes.
' Every class has the same parts: an extension-data slot, a PropertyChanged event and setters that
' raise it only when the stored value changes.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace atCotiza
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosEndoso", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/")>  _
    Partial Public Class DatosEndoso
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds XML elements that arrive in a message but match no declared member, so a
        ''' read-modify-write cycle can send them back unchanged. NonSerialized keeps it out of
        ''' [Serializable] field-based serialization. DataContractSerializer fills it through the
        ''' ExtensionData property instead.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nullable, so a missing year can be told apart from 0. DataContractSerializer writes
        ''' Nothing as an xsi:nil element rather than dropping it, because EmitDefaultValue is left
        ''' at its default.
        ''' </summary>
        Private AEmisionField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Kept as raw text: no date parsing or format check happens here, so whatever string the
        ''' caller assigns is what goes on the wire.
        ''' </summary>
        Private FechaIniField As String
        
        Private FinVigenciaCotField As String
        
        Private NoPolizaField As System.Nullable(Of Long)
        
        Private NoReexpField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' VB backs this event with the hidden field PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Part of IExtensibleDataObject. The serializer sets this after reading unknown elements
        ''' and reads it back when writing, so clearing it discards those elements on the next send.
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
        ''' IsRequired makes deserialization throw a SerializationException when the element is
        ''' absent from the incoming XML. With no Order given, members are written in alphabetical
        ''' order, so renaming a property also moves its element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property AEmision() As System.Nullable(Of Long)
            Get
                Return Me.AEmisionField
            End Get
            Set
                ' Nullable.Equals treats two Nothing values as equal and compares the Long values
                ' otherwise. Setting Nothing over Nothing, or 5 over 5, raises no event. Setting 0
                ' over Nothing does raise one, because only one side has a value.
                If (Me.AEmisionField.Equals(value) <> true) Then
                    Me.AEmisionField = value
                    Me.RaisePropertyChanged("AEmision")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property FechaIni() As String
            Get
                Return Me.FechaIniField
            End Get
            Set
                ' Strings are compared by reference, not by content. Assigning "2024" built at run
                ' time over a different instance holding "2024" still raises PropertyChanged.
                ' Re-assigning the same instance does not.
                If (Object.ReferenceEquals(Me.FechaIniField, value) <> true) Then
                    Me.FechaIniField = value
                    Me.RaisePropertyChanged("FechaIni")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property FinVigenciaCot() As String
            Get
                Return Me.FinVigenciaCotField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FinVigenciaCotField, value) <> true) Then
                    Me.FinVigenciaCotField = value
                    Me.RaisePropertyChanged("FinVigenciaCot")
                End If
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Shared by every setter in the class. The string passed must match the property name
        ''' exactly, or binding listeners keyed on that name will miss the change.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate first, so a handler removed on another thread between the test
            ' and the call cannot leave a Nothing reference to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Sends Me as the sender, so a listener handling several instances can tell which
                ' object changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosNuevaCot", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/")>  _
    Partial Public Class DatosNuevaCot
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same extension-data slot as in the other contracts. Each class keeps its own, so unknown
        ''' elements stay with the object they arrived in.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Every Long-based member of this contract is Nullable, so any of them can be sent as nil.
        ''' Only the Double members always carry a number.
        ''' </summary>
        Private AgenteField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' An array of the Coberturas1 contract below. Each element serializes as a nested
        ''' Coberturas1 element inside the Coberturas element.
        ''' </summary>
        Private CoberturasField() As Coberturas1
        
        Private CveCalculoField As System.Nullable(Of Long)
        
        Private CveNegocioField As System.Nullable(Of Long)
        
        Private CveUdiField As System.Nullable(Of Long)
        
        Private CveVehiculoField As System.Nullable(Of Long)
        
        Private DescVehiculoField As String
        
        ''' <summary>
        ''' A plain Double, not Nullable, so it can never be nil. An instance that never had it set
        ''' still sends 0.
        ''' </summary>
        Private DescuentoField As Double
        
        Private DobleRemField As String
        
        Private EdoCirculaField As System.Nullable(Of Long)
        
        Private FPagoField As System.Nullable(Of Long)
        
        Private ModeloField As System.Nullable(Of Long)
        
        Private MonedaField As System.Nullable(Of Long)
        
        Private No_pasajerosField As System.Nullable(Of Long)
        
        Private PlanField As System.Nullable(Of Long)
        
        Private PorUdiField As Double
        
        Private ProductoField As System.Nullable(Of Long)
        
        Private ServicioField As System.Nullable(Of Long)
        
        Private SucursalField As String
        
        Private TipCveVehiField As System.Nullable(Of Long)
        
        Private TipoCargaField As System.Nullable(Of Long)
        
        Private Tipo_CalculoField As System.Nullable(Of Long)
        
        Private Tipo_UsoField As System.Nullable(Of Long)
        
        Private UsoField As System.Nullable(Of Long)
        
        Private ValVehiculoField As Double
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like every member here, it is required and has no Order, so it is placed by alphabetical
        ''' name among its siblings: Agente comes first and ValVehiculo last.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Agente() As System.Nullable(Of Long)
            Get
                Return Me.AgenteField
            End Get
            Set
                If (Me.AgenteField.Equals(value) <> true) Then
                    Me.AgenteField = value
                    Me.RaisePropertyChanged("Agente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Coberturas() As Coberturas1()
            Get
                Return Me.CoberturasField
            End Get
            Set
                ' The check is by reference. Changing an element inside the existing array raises
                ' no event. Listeners only hear about a change when a different array instance is
                ' assigned.
                If (Object.ReferenceEquals(Me.CoberturasField, value) <> true) Then
                    Me.CoberturasField = value
                    Me.RaisePropertyChanged("Coberturas")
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
                ' Double.Equals returns True for NaN against NaN and for 0.0 against -0.0. Setting
                ' either of those over itself, or 0.0 over -0.0, raises no event.
                If (Me.DescuentoField.Equals(value) <> true) Then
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
                ' Same reference rule as the other string members. An equal string held in a
                ' different instance still counts as a change.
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
        
        ''' <summary>
        ''' With no Name on DataMember, the XML element name is the property name exactly as
        ''' spelled, underscore included. Renaming the property changes what the service receives.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property No_pasajeros() As System.Nullable(Of Long)
            Get
                Return Me.No_pasajerosField
            End Get
            Set
                If (Me.No_pasajerosField.Equals(value) <> true) Then
                    Me.No_pasajerosField = value
                    Me.RaisePropertyChanged("No_pasajeros")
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
        Public Property PorUdi() As Double
            Get
                Return Me.PorUdiField
            End Get
            Set
                ' Same Double rule as Descuento. Assigning 1.0 over 1.0 is silent, while 1.0 over
                ' 0.0 raises PropertyChanged("PorUdi").
                If (Me.PorUdiField.Equals(value) <> true) Then
                    Me.PorUdiField = value
                    Me.RaisePropertyChanged("PorUdi")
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
                ' Sucursal is text rather than Nullable(Of Long) like the other keys. Nothing here
                ' checks its content; it is only compared by reference.
                If (Object.ReferenceEquals(Me.SucursalField, value) <> true) Then
                    Me.SucursalField = value
                    Me.RaisePropertyChanged("Sucursal")
                End If
            End Set
        End Property
        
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
        Public Property Tipo_Calculo() As System.Nullable(Of Long)
            Get
                Return Me.Tipo_CalculoField
            End Get
            Set
                ' The property name with its underscore is what listeners receive, so it must stay
                ' spelled exactly as the property.
                If (Me.Tipo_CalculoField.Equals(value) <> true) Then
                    Me.Tipo_CalculoField = value
                    Me.RaisePropertyChanged("Tipo_Calculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Tipo_Uso() As System.Nullable(Of Long)
            Get
                Return Me.Tipo_UsoField
            End Get
            Set
                If (Me.Tipo_UsoField.Equals(value) <> true) Then
                    Me.Tipo_UsoField = value
                    Me.RaisePropertyChanged("Tipo_Uso")
                End If
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Another plain Double, so a zero vehicle value and one never assigned look the same on
        ''' the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property ValVehiculo() As Double
            Get
                Return Me.ValVehiculoField
            End Get
            Set
                If (Me.ValVehiculoField.Equals(value) <> true) Then
                    Me.ValVehiculoField = value
                    Me.RaisePropertyChanged("ValVehiculo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Identical to the helper in DatosEndoso. Each class has its own copy because each
        ''' declares its own PropertyChanged event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosSeguridad", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/")>  _
    Partial Public Class DatosSeguridad
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unknown elements from a DatosSeguridad message land here, separate from those of any
        ''' other contract sent in the same call.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Both members are plain strings that go out as whatever text the caller set. A Nothing
        ''' value is written as nil rather than left out.
        ''' </summary>
        Private CveUsuarioField As String
        
        Private PasswordField As String
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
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
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Password() As String
            Get
                Return Me.PasswordField
            End Get
            Set
                ' A reference check like the others. Assigning an equal but separately built
                ' password string raises PropertyChanged("Password").
                If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
                    Me.PasswordField = value
                    Me.RaisePropertyChanged("Password")
                End If
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Coberturas1", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/")>  _
    Partial Public Class Coberturas1
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each Coberturas1 in a DatosNuevaCot.Coberturas array carries its own extension data.
        ''' Unknown child elements therefore stay with the array entry they came in.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' All three members are Nullable(Of Long) and required. An entry with nothing set is sent
        ''' as three nil elements rather than being omitted.
        ''' </summary>
        Private CoberturaField As System.Nullable(Of Long)
        
        Private DeducibleField As System.Nullable(Of Long)
        
        Private SumaAseguradaField As System.Nullable(Of Long)
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Cobertura() As System.Nullable(Of Long)
            Get
                Return Me.CoberturaField
            End Get
            Set
                ' Same Nullable comparison as the other contracts. Nothing over Nothing is silent,
                ' and 0 over Nothing raises PropertyChanged("Cobertura").
                If (Me.CoberturaField.Equals(value) <> true) Then
                    Me.CoberturaField = value
                    Me.RaisePropertyChanged("Cobertura")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Deducible() As System.Nullable(Of Long)
            Get
                Return Me.DeducibleField
            End Get
            Set
                ' The rule is the same for Deducible. Only a change in HasValue or in the Long
                ' value itself raises the event.
                If (Me.DeducibleField.Equals(value) <> true) Then
                    Me.DeducibleField = value
                    Me.RaisePropertyChanged("Deducible")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property SumaAsegurada() As System.Nullable(Of Long)
            Get
                Return Me.SumaAseguradaField
            End Get
            Set
                ' The same rule holds for SumaAsegurada, so setting the same amount again is
                ' silent.
                If (Me.SumaAseguradaField.Equals(value) <> true) Then
                    Me.SumaAseguradaField = value
                    Me.RaisePropertyChanged("SumaAsegurada")
                End If
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Cotizador", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/")>  _
    Partial Public Class Cotizador
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements in a Cotizador reply that this class does not declare, so they survive if
        ''' the object is serialized again.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Because the member is required, deserialization fails if a reply lacks the Errores
        ''' element. An empty or nil element still deserializes, giving an empty array or Nothing.
        ''' </summary>
        Private ErroresField() As Errores
        
        ''' <summary>
        ''' All of Cotizador's date members are plain strings. Callers must parse them themselves;
        ''' no format is enforced here.
        ''' </summary>
        Private FechaCotizaField As String
        
        Private FechaInicioField As String
        
        Private FechaTerminoField As String
        
        Private IdControlField As String
        
        ''' <summary>
        ''' Nullable, so a reply with a nil NumCotiza element deserializes to Nothing rather than
        ''' failing. Read HasValue before reading Value.
        ''' </summary>
        Private NumCotizaField As System.Nullable(Of Long)
        
        Private PlanesField() As Planes
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Errores() As Errores()
            Get
                Return Me.ErroresField
            End Get
            Set
                ' The check is by reference. Replacing the array with a new instance raises
                ' PropertyChanged("Errores"), but editing the existing one in place does not.
                If (Object.ReferenceEquals(Me.ErroresField, value) <> true) Then
                    Me.ErroresField = value
                    Me.RaisePropertyChanged("Errores")
                End If
            End Set
        End Property
        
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
                ' IdControl is compared by reference like the other strings, so equal text in a
                ' new instance still raises an event.
                If (Object.ReferenceEquals(Me.IdControlField, value) <> true) Then
                    Me.IdControlField = value
                    Me.RaisePropertyChanged("IdControl")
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
        Public Property Planes() As Planes()
            Get
                Return Me.PlanesField
            End Get
            Set
                ' Same array rule as Errores. Listeners only hear about a change when a new array
                ' instance is assigned.
                If (Object.ReferenceEquals(Me.PlanesField, value) <> true) Then
                    Me.PlanesField = value
                    Me.RaisePropertyChanged("Planes")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raises PropertyChanged for Cotizador through the same local-copy pattern as the other
        ''' contracts, so unsubscribing during a raise cannot trigger a null invocation.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
