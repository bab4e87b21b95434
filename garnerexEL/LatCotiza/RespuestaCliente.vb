' Carries a client key and an array of message strings as a response data contract. Each setter
' stores a new value only when its reference differs, then notifies through RaisePropertyChanged.
' ExtensionData keeps undeclared incoming elements so they survive a read-and-write round trip.
Imports Microsoft.VisualBasic
Imports System
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace LatCotiza

    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Name]:="RespuestaCliente", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Cotizador")> _
    Public Class RespuestaCliente
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Excluded from field-based formatting; the data contract serializer alone assigns and
        ''' writes it.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ClaveClienteField As String

        ''' <summary>
        ''' Starts as Nothing and can arrive as nil. Callers must check for Nothing before reading
        ''' Length or looping, and an empty array is a different state.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private MensajesField() As String

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property ClaveCliente() As String
            Get
                Return Me.ClaveClienteField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.ClaveClienteField, value) <> True) Then
                    Me.ClaveClienteField = value
                    Me.RaisePropertyChanged("ClaveCliente")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Mensajes() As String()
            Get
                Return Me.MensajesField
            End Get
            Set(ByVal value As String())
                ' Only a new array reference notifies. Setting Mensajes(i) on the existing array
                ' raises no PropertyChanged.
                If (Object.ReferenceEquals(Me.MensajesField, value) <> True) Then
                    Me.MensajesField = value
                    Me.RaisePropertyChanged("Mensajes")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' With no handler attached, RaiseEvent does nothing; otherwise handlers run synchronously
        ''' after the field changes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
