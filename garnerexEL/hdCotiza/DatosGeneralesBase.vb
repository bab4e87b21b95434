' Holds data shared by the general-data types: Rfc, Giro and two Boolean flags, all required by
' the contract. DatosGeneralesMoral and DatosGeneralesFisica are registered as known types, so a
' member typed as this base can carry either subtype and the serializer records which one it is.
' Subtypes have their members written after these four and raise their changes through the shared
' protected RaisePropertyChanged.
Imports System.Xml.Serialization

Namespace hdCotiza
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DatosGeneralesBase", [Namespace]:="http://hdi.com.mx/services/public"),  _
 System.SerializableAttribute(),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(garnerex.EL.hdCotiza.DatosGeneralesMoral)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(garnerex.EL.hdCotiza.DatosGeneralesFisica))>  _
 Partial Public Class DatosGeneralesBase
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
 Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    Private RfcField As String
    
    Private GiroField As String
    
    ''' <summary>
    ''' The Boolean members are required, yet a new instance already holds False. An unset flag is
    ''' therefore written as False rather than being caught as missing.
    ''' </summary>
    Private EntidadGubernamentalField As Boolean
    
    Private ActividadPoliticaField As Boolean
    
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
    ''' On the wire, Rfc comes first because it has no Order, followed by Giro, EntidadGubernamental
    ''' and ActividadPolitica at Orders 1 to 3.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Rfc() As String
        Get
            Return Me.RfcField
        End Get
        Set
            ' References are compared, so a fresh string with identical text still raises the
            ' event. Assigning Nothing when the field is already Nothing does not.
            If (Object.ReferenceEquals(Me.RfcField, value) <> true) Then
                Me.RfcField = value
                Me.RaisePropertyChanged("Rfc")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
    Public Property Giro() As String
        Get
            Return Me.GiroField
        End Get
        Set
            If (Object.ReferenceEquals(Me.GiroField, value) <> true) Then
                Me.GiroField = value
                Me.RaisePropertyChanged("Giro")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
    Public Property EntidadGubernamental() As Boolean
        Get
            Return Me.EntidadGubernamentalField
        End Get
        Set
            ' The event is raised only on a real change, e.g. False to True. Setting False again
            ' does nothing.
            If (Me.EntidadGubernamentalField.Equals(value) <> true) Then
                Me.EntidadGubernamentalField = value
                Me.RaisePropertyChanged("EntidadGubernamental")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
    Public Property ActividadPolitica() As Boolean
        Get
            Return Me.ActividadPoliticaField
        End Get
        Set
            If (Me.ActividadPoliticaField.Equals(value) <> true) Then
                Me.ActividadPoliticaField = value
                Me.RaisePropertyChanged("ActividadPolitica")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Subtypes call this after storing their own fields, so handlers that read the property see
    ''' the new value.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
