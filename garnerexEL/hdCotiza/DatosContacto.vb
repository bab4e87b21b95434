' Holds a contact record: office phone, home phone, fax and a list of e-mail addresses, exchanged
' through DataContractSerializer and also marked for binary serialization. Every data member is
' optional on the wire, so an incoming message may omit any of them and the property then stays
' Nothing. Each setter stores the value and then raises PropertyChanged, so bound views refresh.
' ExtensionData keeps elements this contract does not know, so reading and re-writing a message
' does not drop them.
Imports System.Xml.Serialization

Namespace hdCotiza
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DatosContacto", [Namespace]:="http://hdi.com.mx/services/public"),  _
 System.SerializableAttribute()>  _
 Partial Public Class DatosContacto
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' NonSerialized keeps the extension bag out of binary serialization. Only the data contract
    ''' serializer fills it and writes it, through ExtensionData.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
 Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
 Private TelOficinaField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
 Private TelCasaField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
 Private FaxField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
 Private CorreosField() As String
    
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
    ''' With no Order, this member is written first and the rest follow by Order, giving the element
    ''' sequence TelOficina, TelCasa, Fax, Correos.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property TelOficina() As String
        Get
            Return Me.TelOficinaField
        End Get
        Set
            ' The check is on reference, not text. Assigning a new string with the same characters
            ' still raises the event, while assigning Nothing over Nothing does not.
            If (Object.ReferenceEquals(Me.TelOficinaField, value) <> true) Then
                Me.TelOficinaField = value
                Me.RaisePropertyChanged("TelOficina")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public Property TelCasa() As String
        Get
            Return Me.TelCasaField
        End Get
        Set
            If (Object.ReferenceEquals(Me.TelCasaField, value) <> true) Then
                Me.TelCasaField = value
                Me.RaisePropertyChanged("TelCasa")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property Fax() As String
        Get
            Return Me.FaxField
        End Get
        Set
            If (Object.ReferenceEquals(Me.FaxField, value) <> true) Then
                Me.FaxField = value
                Me.RaisePropertyChanged("Fax")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property Correos() As String()
        Get
            Return Me.CorreosField
        End Get
        Set
            ' Replacing the array raises the event. Changing an element inside the current array
            ' does not, since the reference stays the same.
            If (Object.ReferenceEquals(Me.CorreosField, value) <> true) Then
                Me.CorreosField = value
                Me.RaisePropertyChanged("Correos")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
