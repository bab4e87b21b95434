Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports garnerex.VO.hdCotiza
Imports garnerex.EL.hdCotiza
Namespace hdCotiza
''' <summary>
''' Pricing result grouping the computed coverages, totals, adjustment and receipts.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="TarificacionExpress", [Namespace]:="http://hdi.com.mx/services/public"), _
 System.SerializableAttribute()> _
Public Class TarificacionExpress
    Implements IExtensibleDataObject, INotifyPropertyChanged

    ''' <summary>
    ''' Keeps members received on the wire that this contract does not define, so the data contract
    ''' serializer can write them back on a round trip; NonSerialized keeps it out of binary
    ''' serialization, where those members are lost.
    ''' </summary>
    <System.NonSerializedAttribute()> _
    Private extensionDataField As ExtensionDataObject

    ''' <summary>
    ''' OptionalField lets binary deserialization of a stream without this field succeed, leaving it
    ''' Nothing; the same holds for the three fields below.
    ''' </summary>
    <OptionalField()> _
    Private CoberturasField As CoberturasCalculadasExpress

    <OptionalField()> _
    Private TotalesField As Totales

    <OptionalField()> _
    Private AjusteField As Ajuste

    <OptionalField()> _
    Private RecibosField As Recibos

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As ExtensionDataObject)
            Me.extensionDataField = Value
        End Set
    End Property

    ''' <summary>
    ''' Wire order is Coberturas, Totales (both without Order, sorted ordinally by name), then
    ''' Ajuste (2) and Recibos (3). Renaming an unordered property can swap its position.
    ''' </summary>
    <DataMember()> _
    Public Property Coberturas() As CoberturasCalculadasExpress
        Get
            Return Me.CoberturasField
        End Get
        Set
            ' Reference comparison: assigning the same instance again after changing its contents
            ' raises no event here.
            If (Object.ReferenceEquals(Me.CoberturasField, value) <> true) Then
                Me.CoberturasField = value
                Me.RaisePropertyChanged("Coberturas")
            End If
        End Set
    End Property

    <DataMember()> _
    Public Property Totales() As Totales
        Get
            Return Me.TotalesField
        End Get
        Set
            ' As with Coberturas, assigning a different instance with equal contents still raises
            ' the event, and setting Nothing over Nothing raises none.
            If (Object.ReferenceEquals(Me.TotalesField, value) <> true) Then
                Me.TotalesField = value
                Me.RaisePropertyChanged("Totales")
            End If
        End Set
    End Property

    <DataMember(Order:=2)> _
    Public Property Ajuste() As Ajuste
        Get
            Return Me.AjusteField
        End Get
        Set
            If (Object.ReferenceEquals(Me.AjusteField, value) <> true) Then
                Me.AjusteField = value
                Me.RaisePropertyChanged("Ajuste")
            End If
        End Set
    End Property

    <DataMember(Order:=3)> _
    Public Property Recibos() As Recibos
        Get
            Return Me.RecibosField
        End Get
        Set
            ' Each setter stores the value before raising the event, so a handler that reads
            ' Recibos during the event already sees the new instance.
            If (Object.ReferenceEquals(Me.RecibosField, value) <> true) Then
                Me.RecibosField = value
                Me.RaisePropertyChanged("Recibos")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Handlers receive the property name as written in the setters, which matches each public
    ''' property name, so bindings know which one changed.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so the setters work the same with
        ' or without subscribers.
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
