' Pairs a DatosEndosoNegocio with an array of Mensaje entries under Errores; both are required
' elements and are written in that alphabetical order. Unlike InformacionEndoso, the member is
' typed as the subtype itself, so it cannot hold a plain DatosEndoso, and there is no
' PrimaDevengada. Setters compare by reference and raise PropertyChanged after storing the new
' value.
Imports System.Xml.Serialization

Namespace hdCotiza
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="InformacionEndosoNegocio", [Namespace]:="http://hdi.com.mx/services/public"),  _
 System.SerializableAttribute()>  _
 Partial Public Class InformacionEndosoNegocio
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
 Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' The inherited DatosEndoso members and NumCis are all written inside this one element, with
    ''' the base members first.
    ''' </summary>
    Private DatosEndosoNegocioField As garnerex.EL.hdCotiza.DatosEndosoNegocio
    
    Private ErroresField() As garnerex.EL.hdCotiza.Mensaje
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property DatosEndosoNegocio() As garnerex.EL.hdCotiza.DatosEndosoNegocio
        Get
            Return Me.DatosEndosoNegocioField
        End Get
        Set
            ' Assigning a different DatosEndosoNegocio instance raises this event. Changing
            ' properties on the current instance raises only that object's own PropertyChanged,
            ' not this one.
            If (Object.ReferenceEquals(Me.DatosEndosoNegocioField, value) <> true) Then
                Me.DatosEndosoNegocioField = value
                Me.RaisePropertyChanged("DatosEndosoNegocio")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Errores() As garnerex.EL.hdCotiza.Mensaje()
        Get
            Return Me.ErroresField
        End Get
        Set
            ' A new array instance with the same entries still counts as a change, since only the
            ' reference is compared.
            If (Object.ReferenceEquals(Me.ErroresField, value) <> true) Then
                Me.ErroresField = value
                Me.RaisePropertyChanged("Errores")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
