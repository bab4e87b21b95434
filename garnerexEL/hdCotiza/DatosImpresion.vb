' Holds IdPoliza, NumeroEndoso, Usuario and NumeroCis, all of which the contract requires, so
' deserialization fails if any element is missing. It stands alone rather than deriving from
' DatosEndoso. Its integer element is named NumeroCis, while DatosEndosoNegocio uses NumCis, so
' the two element names are not interchangeable. Setters raise PropertyChanged after storing a
' changed value, and ExtensionData preserves unknown elements when a message is read and written
' again.
Imports System.Xml.Serialization

Namespace hdCotiza
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DatosImpresion", [Namespace]:="http://hdi.com.mx/services/public"),  _
 System.SerializableAttribute()>  _
 Partial Public Class DatosImpresion
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
 Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    Private IdPolizaField As String
    
    Private NumeroEndosoField As String
    
    Private UsuarioField As String
    
    ''' <summary>
    ''' NumeroCis is required but is a value type. A new instance holds 0, which is written as a
    ''' real value, so a caller that never sets NumeroCis still sends 0.
    ''' </summary>
    Private NumeroCisField As Integer
    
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
    ''' The three unordered members are written alphabetically before NumeroCis (Order 3), giving
    ''' IdPoliza, NumeroEndoso, Usuario, NumeroCis.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property NumeroEndoso() As String
        Get
            Return Me.NumeroEndosoField
        End Get
        Set
            If (Object.ReferenceEquals(Me.NumeroEndosoField, value) <> true) Then
                Me.NumeroEndosoField = value
                Me.RaisePropertyChanged("NumeroEndoso")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
    Public Property NumeroCis() As Integer
        Get
            Return Me.NumeroCisField
        End Get
        Set
            ' Integer equality decides the event: assigning 5 over 5 raises nothing, while
            ' assigning 5 over 0 raises one event.
            If (Me.NumeroCisField.Equals(value) <> true) Then
                Me.NumeroCisField = value
                Me.RaisePropertyChanged("NumeroCis")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' RaiseEvent with no handlers attached does nothing, so the setters need no null check before
    ''' calling this.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
