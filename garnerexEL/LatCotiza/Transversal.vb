' Declares two data-contract types, CaracteristicasCotizacion with seven string keys and Auto with
' fourteen strings and one Boolean. WCF data-contract serialization maps each onto a contract of
' the same name in one shared contract namespace. Both follow one pattern: a private field per
' property, a setter that stores and announces a value only when it differs, and a per-class
' RaisePropertyChanged helper that raises PropertyChanged. Each class keeps its own ExtensionData
' for unmatched elements. Neither class refers to the other, so they can be filled and serialized
' independently.
Option Strict On
Option Explicit On 
Option Infer Off

Imports System.Runtime.Serialization


Namespace LatCotiza
<System.Runtime.Serialization.DataContractAttribute(Name:="CaracteristicasCotizacion", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
Partial Public Class CaracteristicasCotizacion
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Receives incoming CaracteristicasCotizacion elements that none of the seven members below
    ''' match and returns them when the object is serialized again. NonSerialized keeps it out of
    ''' binary serialization.
    ''' </summary>
    <System.NonSerializedAttribute()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' Each key here is a plain string with no format or range check in this class. OptionalField
    ''' lets a binary stream without this field deserialize, leaving Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClaveEstadoField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClavePaqueteField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClaveVigenciaField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClaveServicioField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClaveDescuentoField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClaveAgenteField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private ClaveFormaPagoField As String

    ''' <summary>
    ''' Owned and filled by the data-contract serializer. Replacing or clearing it drops any
    ''' unmatched elements that would otherwise be written back.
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
    ''' This member has no Order, so it joins ClavePaquete and ClaveVigencia in the alphabetical
    ''' group written first. The full sequence is ClaveEstado, ClavePaquete, ClaveVigencia, then
    ''' ClaveServicio (3), ClaveDescuento (4), ClaveAgente (5) and ClaveFormaPago (6).
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ClaveEstado() As String
        Get
            Return Me.ClaveEstadoField
        End Get
        Set
            ' Identity check: a runtime-built String with the same text still raises ClaveEstado.
            ' Reassigning the same instance, or Nothing over Nothing, stays silent.
            If (object.ReferenceEquals(Me.ClaveEstadoField, value) <> true) Then
                Me.ClaveEstadoField = value
                ' Raised after the store, so a handler that reads ClaveEstado through the getter
                ' gets the new value.
                Me.RaisePropertyChanged("ClaveEstado")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ClavePaquete() As String
        Get
            Return Me.ClavePaqueteField
        End Get
        Set
            If (object.ReferenceEquals(Me.ClavePaqueteField, value) <> true) Then
                Me.ClavePaqueteField = value
                Me.RaisePropertyChanged("ClavePaquete")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ClaveVigencia() As String
        Get
            Return Me.ClaveVigenciaField
        End Get
        Set
            If (object.ReferenceEquals(Me.ClaveVigenciaField, value) <> true) Then
                Me.ClaveVigenciaField = value
                Me.RaisePropertyChanged("ClaveVigencia")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Order 3 continues right after the three unordered members. Changing an Order moves the
    ''' element in the serialized output, and DataContractSerializer expects elements in contract
    ''' order when reading.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property ClaveServicio() As String
        Get
            Return Me.ClaveServicioField
        End Get
        Set
            If (object.ReferenceEquals(Me.ClaveServicioField, value) <> true) Then
                Me.ClaveServicioField = value
                Me.RaisePropertyChanged("ClaveServicio")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property ClaveDescuento() As String
        Get
            Return Me.ClaveDescuentoField
        End Get
        Set
            If (object.ReferenceEquals(Me.ClaveDescuentoField, value) <> true) Then
                Me.ClaveDescuentoField = value
                Me.RaisePropertyChanged("ClaveDescuento")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property ClaveAgente() As String
        Get
            Return Me.ClaveAgenteField
        End Get
        Set
            If (object.ReferenceEquals(Me.ClaveAgenteField, value) <> true) Then
                Me.ClaveAgenteField = value
                Me.RaisePropertyChanged("ClaveAgente")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property ClaveFormaPago() As String
        Get
            Return Me.ClaveFormaPagoField
        End Get
        Set
            If (object.ReferenceEquals(Me.ClaveFormaPagoField, value) <> true) Then
                ' With the highest Order, 6, this is the last element written for this contract.
                Me.ClaveFormaPagoField = value
                Me.RaisePropertyChanged("ClaveFormaPago")
            End If
        End Set
    End Property

    ''' <summary>
    ''' One event covers all seven keys, so a handler must check PropertyName to tell which key
    ''' changed.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected, so only this class or a derived one can raise notifications. The name is not
    ''' checked against real properties, so a misspelled name notifies something no binding watches.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

End Class


<System.Runtime.Serialization.DataContractAttribute(Name:="Auto", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
Partial Public Class Auto
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Holds incoming Auto elements that none of the fifteen members match. Until data is set or
    ''' deserialized, the other fields stay at their defaults: Nothing for the strings and False for
    ''' SerieValida.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ClaveProductoField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TarifaField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TipoVehiculoField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ClavePerfilField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ClaveModeloField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ClaveMarcaField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ClaveSubMarcaField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ClaveVehiculoField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NumeroSerieAutoField As String

    ''' <summary>
    ''' Stored independently of NumeroSerieAuto: nothing in this class sets or clears it when the
    ''' serial number changes, so callers must keep the two consistent.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SerieValidaField As Boolean

    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NumeroPlacasField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NumeroMotorField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NumeroControlVehicularField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NombreConductorField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BeneficiarioPreferenteField As String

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
    ''' ClaveProducto, Tarifa and TipoVehiculo carry no Order, so the serializer writes them first,
    ''' alphabetically. Members with Orders 3 through 14 follow in ascending order, from ClavePerfil
    ''' to BeneficiarioPreferente.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ClaveProducto() As String
        Get
            Return Me.ClaveProductoField
        End Get
        Set
            ' A string built at runtime with the same text as the stored one is a different
            ' instance, so it still raises ClaveProducto.
            If (Object.ReferenceEquals(Me.ClaveProductoField, value) <> true) Then
                Me.ClaveProductoField = value
                Me.RaisePropertyChanged("ClaveProducto")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Tarifa() As String
        Get
            Return Me.TarifaField
        End Get
        Set
            If (Object.ReferenceEquals(Me.TarifaField, value) <> true) Then
                Me.TarifaField = value
                Me.RaisePropertyChanged("Tarifa")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property TipoVehiculo() As String
        Get
            Return Me.TipoVehiculoField
        End Get
        Set
            If (Object.ReferenceEquals(Me.TipoVehiculoField, value) <> true) Then
                Me.TipoVehiculoField = value
                Me.RaisePropertyChanged("TipoVehiculo")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property ClavePerfil() As String
        Get
            Return Me.ClavePerfilField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ClavePerfilField, value) <> true) Then
                Me.ClavePerfilField = value
                Me.RaisePropertyChanged("ClavePerfil")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property ClaveModelo() As String
        Get
            Return Me.ClaveModeloField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ClaveModeloField, value) <> true) Then
                Me.ClaveModeloField = value
                Me.RaisePropertyChanged("ClaveModelo")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property ClaveMarca() As String
        Get
            Return Me.ClaveMarcaField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ClaveMarcaField, value) <> true) Then
                Me.ClaveMarcaField = value
                Me.RaisePropertyChanged("ClaveMarca")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property ClaveSubMarca() As String
        Get
            Return Me.ClaveSubMarcaField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ClaveSubMarcaField, value) <> true) Then
                Me.ClaveSubMarcaField = value
                Me.RaisePropertyChanged("ClaveSubMarca")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public Property ClaveVehiculo() As String
        Get
            Return Me.ClaveVehiculoField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ClaveVehiculoField, value) <> true) Then
                Me.ClaveVehiculoField = value
                Me.RaisePropertyChanged("ClaveVehiculo")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public Property NumeroSerieAuto() As String
        Get
            Return Me.NumeroSerieAutoField
        End Get
        Set
            If (Object.ReferenceEquals(Me.NumeroSerieAutoField, value) <> true) Then
                Me.NumeroSerieAutoField = value
                Me.RaisePropertyChanged("NumeroSerieAuto")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
    Public Property SerieValida() As Boolean
        Get
            Return Me.SerieValidaField
        End Get
        Set
            ' Boolean.Equals compares values, so the event fires only on a real flip between True
            ' and False.
            If (Me.SerieValidaField.Equals(value) <> true) Then
                Me.SerieValidaField = value
                Me.RaisePropertyChanged("SerieValida")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Order 10 sits between SerieValida (9) and NumeroMotor (11). A new member needs an Order that
    ''' keeps this sequence intact for both ends of the contract.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
    Public Property NumeroPlacas() As String
        Get
            Return Me.NumeroPlacasField
        End Get
        Set
            If (Object.ReferenceEquals(Me.NumeroPlacasField, value) <> true) Then
                Me.NumeroPlacasField = value
                Me.RaisePropertyChanged("NumeroPlacas")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
    Public Property NumeroMotor() As String
        Get
            Return Me.NumeroMotorField
        End Get
        Set
            If (Object.ReferenceEquals(Me.NumeroMotorField, value) <> true) Then
                Me.NumeroMotorField = value
                Me.RaisePropertyChanged("NumeroMotor")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
    Public Property NumeroControlVehicular() As String
        Get
            Return Me.NumeroControlVehicularField
        End Get
        Set
            If (Object.ReferenceEquals(Me.NumeroControlVehicularField, value) <> true) Then
                Me.NumeroControlVehicularField = value
                Me.RaisePropertyChanged("NumeroControlVehicular")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
    Public Property NombreConductor() As String
        Get
            Return Me.NombreConductorField
        End Get
        Set
            If (Object.ReferenceEquals(Me.NombreConductorField, value) <> true) Then
                Me.NombreConductorField = value
                Me.RaisePropertyChanged("NombreConductor")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
    Public Property BeneficiarioPreferente() As String
        Get
            Return Me.BeneficiarioPreferenteField
        End Get
        Set
            ' Order 14 is the highest, so this element is written last for Auto.
            If (Object.ReferenceEquals(Me.BeneficiarioPreferenteField, value) <> true) Then
                Me.BeneficiarioPreferenteField = value
                Me.RaisePropertyChanged("BeneficiarioPreferente")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Subscribers receive the Auto instance as sender and the changed property's name. One event
    ''' serves all fifteen properties, so handlers filter by PropertyName.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Builds a fresh PropertyChangedEventArgs for each call; with no handlers attached,
        ' RaiseEvent does nothing.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

End Class

End Namespace
