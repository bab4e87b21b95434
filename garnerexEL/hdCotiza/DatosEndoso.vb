' Carries IdAgencia, IdPoliza and NumeroEndoso with an InicioVigencia date and an optional
' ImporteCancelacion amount. The first four members are required, so deserialization fails when
' any of their elements is missing; ImporteCancelacion may be absent and then stays zero. The
' contract admits DatosEndosoNegocio as a known subtype, so a member typed DatosEndoso, such as
' the one in InformacionEndoso, can carry that subtype and round-trip its extra field. Setters
' raise PropertyChanged only when the stored value differs from the new one.
Imports System.Xml.Serialization

Namespace hdCotiza
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DatosEndoso", [Namespace]:="http://hdi.com.mx/services/public"),  _
 System.SerializableAttribute(),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(garnerex.EL.hdCotiza.DatosEndosoNegocio))>  _
 Partial Public Class DatosEndoso
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
 Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    Private IdAgenciaField As String
    
    Private IdPolizaField As String
    
    Private NumeroEndosoField As String
    
    Private InicioVigenciaField As Date
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
 Private ImporteCancelacionField As Decimal
    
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
    ''' The three members without Order are written alphabetically ahead of the ordered ones, giving
    ''' IdAgencia, IdPoliza, NumeroEndoso, then InicioVigencia (Order 3) and ImporteCancelacion
    ''' (Order 4).
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property IdAgencia() As String
        Get
            Return Me.IdAgenciaField
        End Get
        Set
            If (Object.ReferenceEquals(Me.IdAgenciaField, value) <> true) Then
                Me.IdAgenciaField = value
                Me.RaisePropertyChanged("IdAgencia")
            End If
        End Set
    End Property
    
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
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
    Public Property InicioVigencia() As Date
        Get
            Return Me.InicioVigenciaField
        End Get
        Set
            ' Date.Equals compares ticks only. Assigning the same instant with a different Kind
            ' therefore raises no event and leaves the stored Kind unchanged.
            If (Me.InicioVigenciaField.Equals(value) <> true) Then
                Me.InicioVigenciaField = value
                Me.RaisePropertyChanged("InicioVigencia")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property ImporteCancelacion() As Decimal
        Get
            Return Me.ImporteCancelacionField
        End Get
        Set
            ' Decimal.Equals ignores scale. With 1.0 stored, assigning 1.00 counts as equal, so no
            ' event fires and the stored value keeps scale 1.
            If (Me.ImporteCancelacionField.Equals(value) <> true) Then
                Me.ImporteCancelacionField = value
                Me.RaisePropertyChanged("ImporteCancelacion")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' This method is Protected so that DatosEndosoNegocio's setter can raise the same event. With
    ''' no subscribers, RaiseEvent does nothing.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
