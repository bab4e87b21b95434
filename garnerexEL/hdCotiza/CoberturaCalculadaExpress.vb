' Holds one calculated coverage line of an express quote as a data contract: an integer key and
' rule, a description, the insured sum and deductible carried as text, and a net premium as a
' decimal. Each public property reads and writes its backing field. Every setter compares the new
' value with the stored one and calls RaisePropertyChanged only on a change, so bound views
' refresh once per real update. Unknown XML elements are kept in ExtensionData so they survive
' being read and sent again.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports garnerex.VO.hdCotiza
Imports garnerex.EL.hdCotiza
Namespace hdCotiza
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="CoberturaCalculadaExpress", [Namespace]:="http://hdi.com.mx/services/public"), _
 System.SerializableAttribute()> _
Public Class CoberturaCalculadaExpress
    Implements IExtensibleDataObject, INotifyPropertyChanged

    ''' <summary>
    ''' Marked NonSerialized so binary serialization skips the unknown-element bag; only the data
    ''' contract serializer fills it and writes it back.
    ''' </summary>
    <System.NonSerializedAttribute()> _
    Private extensionDataField As ExtensionDataObject

    <OptionalField()> _
    Private ClaveField As Integer

    <OptionalField()> _
    Private ReglaField As Integer

    <OptionalField()> _
    Private DescripcionField As String

    <OptionalField()> _
    Private SumaAseguradaField As String

    <OptionalField()> _
    Private DeducibleField As String

    <OptionalField()> _
    Private PrimaNetaField As Decimal

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As ExtensionDataObject)
            Me.extensionDataField = Value
        End Set
    End Property

    ''' <summary>
    ''' Clave and Regla carry no Order, so they are written before the ordered members. Renaming any
    ''' property here changes its element name on the wire.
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
    Public Property Regla() As Integer
        Get
            Return Me.ReglaField
        End Get
        Set
            If (Me.ReglaField.Equals(value) <> true) Then
                Me.ReglaField = value
                Me.RaisePropertyChanged("Regla")
            End If
        End Set
    End Property

    <DataMember(Order:=2)> _
    Public Property Descripcion() As String
        Get
            Return Me.DescripcionField
        End Get
        Set
            ' Strings are compared by reference, not by text, so assigning a different instance
            ' that holds the same characters still updates the field and raises the event.
            If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                Me.DescripcionField = value
                Me.RaisePropertyChanged("Descripcion")
            End If
        End Set
    End Property

    <DataMember(Order:=3)> _
    Public Property SumaAsegurada() As String
        Get
            Return Me.SumaAseguradaField
        End Get
        Set
            If (Object.ReferenceEquals(Me.SumaAseguradaField, value) <> true) Then
                Me.SumaAseguradaField = value
                Me.RaisePropertyChanged("SumaAsegurada")
            End If
        End Set
    End Property

    <DataMember(Order:=4)> _
    Public Property Deducible() As String
        Get
            Return Me.DeducibleField
        End Get
        Set
            If (Object.ReferenceEquals(Me.DeducibleField, value) <> true) Then
                Me.DeducibleField = value
                Me.RaisePropertyChanged("Deducible")
            End If
        End Set
    End Property

    <DataMember(Order:=5)> _
    Public Property PrimaNeta() As Decimal
        Get
            Return Me.PrimaNetaField
        End Get
        Set
            ' Decimal.Equals compares numeric value, so assigning 1.00 over a stored 1.0 counts as
            ' no change, and the field keeps the scale of 1.0.
            If (Me.PrimaNetaField.Equals(value) <> true) Then
                Me.PrimaNetaField = value
                Me.RaisePropertyChanged("PrimaNeta")
            End If
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, and handlers run synchronously inside
    ''' the setter that called this.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
