' Carries a response made of an array of Cliente entries and an array of message strings, as a
' data contract. Setters replace a field only when handed a different reference, then raise
' PropertyChanged through RaisePropertyChanged. Undeclared incoming elements are kept in
' ExtensionData and resent on serialization.
Imports Microsoft.VisualBasic
Imports System
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace LatCotiza

    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Name]:="RespuestaObtenerCliente", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Cotizador")> _
    Public Class RespuestaObtenerCliente
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Excluded from field-based formatting; only the data contract serializer fills and writes
        ''' it.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' Starts as Nothing and may arrive as nil, so callers must test for Nothing before
        ''' iterating. A response can also hold an empty array, which is a different case.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ClientesField() As Cliente

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private mensajesField() As String

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Clientes() As Cliente()
            Get
                Return Me.ClientesField
            End Get
            Set(ByVal value As Cliente())
                ' Only a new array reference notifies. Replacing an element inside the current
                ' array, such as Clientes(0), raises no event.
                If (Object.ReferenceEquals(Me.ClientesField, value) <> True) Then
                    Me.ClientesField = value
                    Me.RaisePropertyChanged("Clientes")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property mensajes() As String()
            Get
                Return Me.mensajesField
            End Get
            Set(ByVal value As String())
                If (Object.ReferenceEquals(Me.mensajesField, value) <> True) Then
                    Me.mensajesField = value
                    Me.RaisePropertyChanged("mensajes")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Handlers run synchronously after the field is set; with none attached, RaiseEvent is a
        ''' no-op.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
