' Holds an address as a data contract exchanged with a remote service, with each value kept in a
' private field and exposed through a property. The DataContractSerializer reads and writes the
' properties marked as data members. SerializableAttribute and OptionalFieldAttribute govern
' field-based formatters instead. Every setter stores a value only when it differs from the
' current one, then calls RaisePropertyChanged, which raises PropertyChanged for bound listeners.
' Elements the serializer does not recognize on input are kept in ExtensionData, so they survive a
' read-then-write round trip.
Imports System.ComponentModel
Namespace hdCotiza
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://hdi.com.mx/services/public", Name:="DatosDireccion"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>
Public Class DatosDireccion
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' NonSerialized excludes this field from field-based formatters, so extension data travels
    ''' only through the data contract serializer, not through formatters that honour
    ''' SerializableAttribute.
    ''' </summary>
    <NonSerialized()>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' Defaults to 0 until set; because CodigoPostal is a required member that is emitted by
    ''' default, an unset value is still written as 0.
    ''' </summary>
    Private CodigoPostalField As Integer

    Private IdColoniaField As String

    Private DireccionField As String

    ''' <summary>
    ''' OptionalField lets a field-based formatter read a stream that lacks this field without
    ''' throwing, leaving it Nothing; the same marking applies to the four Id fields below.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private ObservacionesField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private IdPaisField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private IdNacionalidadField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private IdEstadoField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private IdMunicipioField As String

    ''' <summary>
    ''' The data contract serializer fills this with unrecognized elements during deserialization
    ''' and writes them back out when the same object is serialized again.
    ''' </summary>
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the CodigoPostal property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)>
    Public Property CodigoPostal As Integer
        Get
            ' CodigoPostal, IdColonia and Direccion are IsRequired, so deserializing input that
            ' lacks any of these elements throws a SerializationException.
            Return Me.CodigoPostalField
        End Get
        Set(ByVal value As Integer)
            ' Value comparison: assigning the same number again neither stores nor raises
            ' PropertyChanged, so listeners see one event per real change.
            If (Me.CodigoPostalField.Equals(value) <> True) Then
                Me.CodigoPostalField = value
                Me.RaisePropertyChanged("CodigoPostal")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the IdColonia property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)>
    Public Property IdColonia As String
        Get
            Return Me.IdColoniaField
        End Get
        Set(ByVal value As String)
            ' Reference comparison, not text comparison: a different String instance with the same
            ' text still counts as a change and raises the event, while assigning Nothing over
            ' Nothing raises nothing.
            If (Object.ReferenceEquals(Me.IdColoniaField, value) <> True) Then
                Me.IdColoniaField = value
                Me.RaisePropertyChanged("IdColonia")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the Direccion property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, Order:=2)>
    Public Property Direccion As String
        Get
            ' Members without an Order (CodigoPostal, IdColonia) are written first in alphabetical
            ' order, then the ordered ones ascending, giving CodigoPostal, IdColonia, Direccion,
            ' Observaciones, IdPais, IdNacionalidad, IdEstado, IdMunicipio.
            Return Me.DireccionField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.DireccionField, value) <> True) Then
                Me.DireccionField = value
                Me.RaisePropertyChanged("Direccion")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the Observaciones property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>
    Public Property Observaciones As String
        Get
            ' Optional member: when the element is absent on input the field stays Nothing instead
            ' of failing.
            Return Me.ObservacionesField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.ObservacionesField, value) <> True) Then
                Me.ObservacionesField = value
                Me.RaisePropertyChanged("Observaciones")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the IdPais property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>
    Public Property IdPais As String
        Get
            Return Me.IdPaisField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.IdPaisField, value) <> True) Then
                Me.IdPaisField = value
                Me.RaisePropertyChanged("IdPais")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the IdNacionalidad property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>
    Public Property IdNacionalidad As String
        Get
            Return Me.IdNacionalidadField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.IdNacionalidadField, value) <> True) Then
                Me.IdNacionalidadField = value
                Me.RaisePropertyChanged("IdNacionalidad")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the IdEstado property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>
    Public Property IdEstado As String
        Get
            Return Me.IdEstadoField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.IdEstadoField, value) <> True) Then
                Me.IdEstadoField = value
                Me.RaisePropertyChanged("IdEstado")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the IdMunicipio property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>
    Public Property IdMunicipio As String
        Get
            Return Me.IdMunicipioField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.IdMunicipioField, value) <> True) Then
                Me.IdMunicipioField = value
                Me.RaisePropertyChanged("IdMunicipio")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VB keeps the handler list of this event in a hidden field named PropertyChangedEvent, which
    ''' RaisePropertyChanged reads directly.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1030:UseEventsWhereAppropriate")>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The delegate is copied to a local before the Nothing test, so a handler removed by
        ' another thread between test and call cannot cause a NullReferenceException.
        Dim propertyChanged As PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            ' Me is the sender, and the name each setter passes becomes PropertyName; listeners
            ' depend on that string matching the property name exactly.
            propertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

End Namespace
