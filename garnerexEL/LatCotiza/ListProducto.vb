' Wraps a list response holding an array of Producto entries and a text message, as a data
' contract with change notification and extension data. Each setter replaces its field only on a
' new reference and then raises PropertyChanged through RaisePropertyChanged. Undeclared incoming
' elements stay in ExtensionData for a round trip.
Imports Microsoft.VisualBasic
Imports System
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace LatCotiza

    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Name]:="ListProducto", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Listas")> _
    Public Class ListProducto
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' The array starts as Nothing and may arrive as nil, so callers must test for Nothing
        ''' before iterating. An empty array and Nothing are distinct states.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ProductosField() As Producto

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private mensajeField As String

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Productos() As Producto()
            Get
                Return Me.ProductosField
            End Get
            Set(ByVal value As Producto())
                ' Only replacing the array reference raises PropertyChanged. Writing into an
                ' element of the current array, such as Productos(0) = x, changes the data
                ' silently.
                If (Object.ReferenceEquals(Me.ProductosField, value) <> True) Then
                    Me.ProductosField = value
                    Me.RaisePropertyChanged("Productos")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property mensaje() As String
            Get
                Return Me.mensajeField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.mensajeField, value) <> True) Then
                    Me.mensajeField = value
                    Me.RaisePropertyChanged("mensaje")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raised synchronously after the field is set; with no handler attached, RaiseEvent does
        ''' nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
