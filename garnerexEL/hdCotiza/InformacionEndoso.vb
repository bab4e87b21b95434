' Wraps a DatosEndoso together with an array of Mensaje entries under Errores and an optional
' PrimaDevengada amount. DatosEndoso and Errores are required elements, but either may arrive as
' nil. PrimaDevengada may be missing, in which case it stays 0. Setters raise PropertyChanged
' after storing a changed value.
Imports System.Xml.Serialization

Namespace hdCotiza
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="InformacionEndoso", [Namespace]:="http://hdi.com.mx/services/public"),  _
 System.SerializableAttribute()>  _
 Partial Public Class InformacionEndoso
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
 Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' The field is declared as DatosEndoso, but through that type's KnownType entry it can hold a
    ''' DatosEndosoNegocio, whose NumCis then survives serialization.
    ''' </summary>
    Private DatosEndosoField As garnerex.EL.hdCotiza.DatosEndoso
    
    Private ErroresField() As garnerex.EL.hdCotiza.Mensaje
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PrimaDevengadaField As Double
    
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
    ''' None of the three members sets Order, so they are written alphabetically: DatosEndoso,
    ''' Errores, PrimaDevengada.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property DatosEndoso() As garnerex.EL.hdCotiza.DatosEndoso
        Get
            Return Me.DatosEndosoField
        End Get
        Set
            If (Object.ReferenceEquals(Me.DatosEndosoField, value) <> true) Then
                Me.DatosEndosoField = value
                Me.RaisePropertyChanged("DatosEndoso")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Errores() As garnerex.EL.hdCotiza.Mensaje()
        Get
            Return Me.ErroresField
        End Get
        Set
            ' Only reassigning the array raises the event. Editing entries of the current array
            ' goes unnoticed by handlers.
            If (Object.ReferenceEquals(Me.ErroresField, value) <> true) Then
                Me.ErroresField = value
                Me.RaisePropertyChanged("Errores")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PrimaDevengada() As Double
        Get
            Return Me.PrimaDevengadaField
        End Get
        Set
            ' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0. Such assignments
            ' raise no event and keep the stored value.
            If (Me.PrimaDevengadaField.Equals(value) <> true) Then
                Me.PrimaDevengadaField = value
                Me.RaisePropertyChanged("PrimaDevengada")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
