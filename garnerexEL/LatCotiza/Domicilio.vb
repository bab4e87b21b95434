' Defines an address data contract and a subtype that adds descriptive location fields and its own
' address key. Domicilio holds an active flag plus street, colony key, postal code, and exterior
' and interior numbers. DomicilioFull inherits all of these. Its setters call the base's protected
' RaisePropertyChanged, so the single inherited PropertyChanged event reports changes at both
' levels. The KnownType attribute on the base lets a DomicilioFull be sent or received wherever a
' Domicilio is declared. Undeclared incoming elements are kept in ExtensionData and written back
' out on serialization.
Imports Microsoft.VisualBasic
Imports System
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace LatCotiza

    ''' <summary>
    ''' KnownType tells the serializer it may meet a DomicilioFull in a slot typed as Domicilio; the
    ''' written element then carries a type marker naming the subtype. Without the attribute,
    ''' putting a DomicilioFull in such a slot makes serialization fail.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="Domicilio", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos"), _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DomicilioFull))> _
    Public Class Domicilio
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Keeps XML elements this contract does not declare so they are resent on output. It is
        ''' excluded from field-based formatting, and no change event is tied to it.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' As a Boolean, this defaults to False. A message or stream that omits Activo therefore
        ''' yields an inactive address.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ActivoField As Boolean

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private CalleField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ClaveColoniaField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private CodigoPostalField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private NumeroExteriorField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private NumeroInteriorField As String

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' No member in either class sets Order, so within each class elements are written
        ''' alphabetically. For these six names that matches the declaration order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Activo() As Boolean
            Get
                Return Me.ActivoField
            End Get
            Set(ByVal value As Boolean)
                ' Unlike the string properties, this compares by value. Setting True twice raises
                ' PropertyChanged only on the first assignment.
                If (Me.ActivoField.Equals(value) <> True) Then
                    Me.ActivoField = value
                    Me.RaisePropertyChanged("Activo")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Calle() As String
            Get
                Return Me.CalleField
            End Get
            Set(ByVal value As String)
                ' The comparison is by reference, so an equal string held in a different instance
                ' still counts as a change and raises the event. Assigning Nothing over Nothing
                ' does not.
                If (Object.ReferenceEquals(Me.CalleField, value) <> True) Then
                    Me.CalleField = value
                    Me.RaisePropertyChanged("Calle")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property ClaveColonia() As String
            Get
                Return Me.ClaveColoniaField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.ClaveColoniaField, value) <> True) Then
                    Me.ClaveColoniaField = value
                    Me.RaisePropertyChanged("ClaveColonia")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property CodigoPostal() As String
            Get
                Return Me.CodigoPostalField
            End Get
            Set(ByVal value As String)
                ' Kept as text, so a postal code with leading zeros keeps them. No length or digit
                ' check is made here.
                If (Object.ReferenceEquals(Me.CodigoPostalField, value) <> True) Then
                    Me.CodigoPostalField = value
                    Me.RaisePropertyChanged("CodigoPostal")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property NumeroExterior() As String
            Get
                Return Me.NumeroExteriorField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.NumeroExteriorField, value) <> True) Then
                    Me.NumeroExteriorField = value
                    Me.RaisePropertyChanged("NumeroExterior")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property NumeroInterior() As String
            Get
                Return Me.NumeroInteriorField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.NumeroInteriorField, value) <> True) Then
                    Me.NumeroInteriorField = value
                    Me.RaisePropertyChanged("NumeroInterior")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so that DomicilioFull can report its own property names through the inherited
        ''' event. RaiseEvent is a no-op with no handlers attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' The serializer writes the inherited Domicilio members first, then the four members declared
    ''' here.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="DomicilioFull", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos")> _
    Public Class DomicilioFull
        Inherits Domicilio

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private COLONIAField As String

        ''' <summary>
        ''' This field belongs only to the subtype. A plain Domicilio instance has no address key
        ''' member at all.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ClaveDomicilioField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ESTADOField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private MUNICIPIOField As String

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property COLONIA() As String
            Get
                Return Me.COLONIAField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.COLONIAField, value) <> True) Then
                    Me.COLONIAField = value
                    ' Uses the base's protected raiser, so subscribers to the inherited
                    ' PropertyChanged event also receive these uppercase names as given.
                    Me.RaisePropertyChanged("COLONIA")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property ClaveDomicilio() As String
            Get
                Return Me.ClaveDomicilioField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.ClaveDomicilioField, value) <> True) Then
                    Me.ClaveDomicilioField = value
                    Me.RaisePropertyChanged("ClaveDomicilio")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property ESTADO() As String
            Get
                Return Me.ESTADOField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.ESTADOField, value) <> True) Then
                    Me.ESTADOField = value
                    Me.RaisePropertyChanged("ESTADO")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property MUNICIPIO() As String
            Get
                Return Me.MUNICIPIOField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.MUNICIPIOField, value) <> True) Then
                    Me.MUNICIPIOField = value
                    Me.RaisePropertyChanged("MUNICIPIO")
                End If
            End Set
        End Property

    End Class

End Namespace
