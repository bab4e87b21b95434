' Describes one catalog entry as a data contract, with a key, a description, a rate and a vehicle
' type, all held as strings. Each setter replaces its backing field only when given a different
' reference and then raises PropertyChanged through RaisePropertyChanged. ExtensionData keeps
' incoming elements the contract does not declare, so serializing the object again sends them
' back.
Imports Microsoft.VisualBasic
Imports System
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace LatCotiza

    ''' <summary>
    ''' The serializer matches the contract name and namespace given here, so changing them breaks
    ''' message matching while renaming the class does not. DebuggerStepThrough makes the debugger
    ''' skip these accessors.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Name]:="Producto", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos")> _
    Public Class Producto
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Excluded from field-based formatting; only the data contract serializer fills and writes
        ''' it.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ClaveField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private DescripcionField As String

        ''' <summary>
        ''' Held as a string, so no numeric parsing, rounding or culture handling happens here. Any
        ''' conversion falls to whoever reads it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private TarifaField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private TipoVehiculoField As String

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' With no Order set, elements are written alphabetically, which for these four names
        ''' matches the declaration order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set(ByVal value As String)
                ' The test is by reference. An identical key held in a new string instance still
                ' replaces the field and raises the event, while assigning Nothing over Nothing
                ' does not.
                If (Object.ReferenceEquals(Me.ClaveField, value) <> True) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> True) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Tarifa() As String
            Get
                Return Me.TarifaField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.TarifaField, value) <> True) Then
                    Me.TarifaField = value
                    Me.RaisePropertyChanged("Tarifa")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property TipoVehiculo() As String
            Get
                Return Me.TipoVehiculoField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.TipoVehiculoField, value) <> True) Then
                    Me.TipoVehiculoField = value
                    Me.RaisePropertyChanged("TipoVehiculo")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent runs handlers synchronously after the field is assigned and does nothing when
        ''' none are attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
