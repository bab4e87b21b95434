' Wraps the reply of the express package quote: the calculated packages plus two separate Mensajes
' objects, one exposed as mensajes and one as errores. Setters replace the stored reference and
' raise PropertyChanged only when a different object is assigned. Unknown XML content is kept in
' ExtensionData so it survives a round trip.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports garnerex.VO.hdCotiza
Imports garnerex.EL.hdCotiza
Namespace hdCotiza
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="InformacionPaquetesExpress", [Namespace]:="http://hdi.com.mx/services/public"), _
 System.SerializableAttribute()> _
Public Class InformacionPaquetesExpress
    Implements IExtensibleDataObject, INotifyPropertyChanged

    <System.NonSerializedAttribute()> _
    Private extensionDataField As ExtensionDataObject

    <OptionalField()> _
    Private PaquetesField As PaquetesCalculadosExpress

    <OptionalField()> _
    Private mensajesField As Mensajes

    <OptionalField()> _
    Private erroresField As Mensajes

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As ExtensionDataObject)
            Me.extensionDataField = Value
        End Set
    End Property

    ''' <summary>
    ''' Paquetes and mensajes carry no Order and are serialized before errores, which has Order 2.
    ''' </summary>
    <DataMember()> _
    Public Property Paquetes() As PaquetesCalculadosExpress
        Get
            Return Me.PaquetesField
        End Get
        Set
            ' Only a new reference counts as a change, so changing the contents of the object
            ' already held raises no event here.
            If (Object.ReferenceEquals(Me.PaquetesField, value) <> true) Then
                Me.PaquetesField = value
                Me.RaisePropertyChanged("Paquetes")
            End If
        End Set
    End Property

    <DataMember()> _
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
    ''' errores shares the Mensajes type with mensajes but has its own field, so the two are
    ''' independent unless the same object is assigned to both.
    ''' </summary>
    <DataMember(Order:=2)> _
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

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
