' Describes one calculated package from the express quote: its key and description, the rating
' results, the package configuration, the receipts produced, message and error lists, and the
' per-kilometre coverage rating. Every property wraps a backing field whose setter raises
' PropertyChanged only when the assigned value differs, by integer equality for Clave and by
' reference for all the others. The class can be serialized as a data contract, where
' ExtensionData keeps unknown elements, and by binary serialization, where OptionalField lets a
' payload lack any field.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports garnerex.VO.hdCotiza
Imports garnerex.EL.hdCotiza
Namespace hdCotiza
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="PaqueteCalculadoExpress", [Namespace]:="http://hdi.com.mx/services/public"), _
 System.SerializableAttribute()> _
Public Class PaqueteCalculadoExpress
    Implements IExtensibleDataObject, INotifyPropertyChanged

    ''' <summary>
    ''' Left out of binary serialization, so unknown elements survive only through the data contract
    ''' path.
    ''' </summary>
    <System.NonSerializedAttribute()> _
    Private extensionDataField As ExtensionDataObject

    ''' <summary>
    ''' If this field is absent from a binary payload, it stays at zero and the reference fields
    ''' below stay Nothing.
    ''' </summary>
    <OptionalField()> _
    Private ClaveField As Integer

    <OptionalField()> _
    Private DescripcionField As String

    <OptionalField()> _
    Private TarificacionesField As TarificacionesExpress

    <OptionalField()> _
    Private ConfiguracionField As ConfiguracionPaquete

    <OptionalField()> _
    Private RecibosGeneradosField As RecibosGenerados

    <OptionalField()> _
    Private mensajesField As Mensajes

    <OptionalField()> _
    Private erroresField As Mensajes

    <OptionalField()> _
    Private TarificacionCoberturasPorKilometroField As CoberturasPorKilometro

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As ExtensionDataObject)
            Me.extensionDataField = Value
        End Set
    End Property

    ''' <summary>
    ''' Clave, Descripcion and Tarificaciones have no Order and are written first. The ordered
    ''' members follow from 3 to 7, and the unused 2 does not change their relative order.
    ''' </summary>
    <DataMember()> _
    Public Property Clave() As Integer
        Get
            Return Me.ClaveField
        End Get
        Set
            If (Me.ClaveField.Equals(value) <> true) Then
                Me.ClaveField = value
                Me.RaisePropertyChanged("Clave")
            End If
        End Set
    End Property

    <DataMember()> _
    Public Property Descripcion() As String
        Get
            Return Me.DescripcionField
        End Get
        Set
            If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                Me.DescripcionField = value
                Me.RaisePropertyChanged("Descripcion")
            End If
        End Set
    End Property

    <DataMember()> _
    Public Property Tarificaciones() As TarificacionesExpress
        Get
            Return Me.TarificacionesField
        End Get
        Set
            ' The getter and setter hand out the same object, so callers that modify
            ' Tarificaciones in place change this package without any PropertyChanged
            ' notification.
            If (Object.ReferenceEquals(Me.TarificacionesField, value) <> true) Then
                Me.TarificacionesField = value
                Me.RaisePropertyChanged("Tarificaciones")
            End If
        End Set
    End Property

    <DataMember(Order:=3)> _
    Public Property Configuracion() As ConfiguracionPaquete
        Get
            Return Me.ConfiguracionField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ConfiguracionField, value) <> true) Then
                Me.ConfiguracionField = value
                Me.RaisePropertyChanged("Configuracion")
            End If
        End Set
    End Property

    <DataMember(Order:=4)> _
    Public Property RecibosGenerados() As RecibosGenerados
        Get
            Return Me.RecibosGeneradosField
        End Get
        Set
            If (Object.ReferenceEquals(Me.RecibosGeneradosField, value) <> true) Then
                Me.RecibosGeneradosField = value
                Me.RaisePropertyChanged("RecibosGenerados")
            End If
        End Set
    End Property

    <DataMember(Order:=5)> _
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

    <DataMember(Order:=6)> _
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

    ''' <summary>
    ''' Order 7 places this element last. The data contract serializer expects elements in this
    ''' sequence, and one that arrives out of order is not mapped to its property but lands in
    ''' ExtensionData.
    ''' </summary>
    <DataMember(Order:=7)> _
    Public Property TarificacionCoberturasPorKilometro() As CoberturasPorKilometro
        Get
            Return Me.TarificacionCoberturasPorKilometroField
        End Get
        Set
            If (Object.ReferenceEquals(Me.TarificacionCoberturasPorKilometroField, value) <> true) Then
                Me.TarificacionCoberturasPorKilometroField = value
                Me.RaisePropertyChanged("TarificacionCoberturasPorKilometro")
            End If
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The string passed must match the property name exactly, because bindings look up the changed
    ''' property by this text.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class
End Namespace
