' Defines a quote coverage result that WCF data-contract serialization reads and writes under the
' contract name CoberturaAmparada; SerializableAttribute also lets runtime binary serialization
' copy it. Each public property wraps one private field. Its setter stores a new value only when
' that value differs from the stored one, then calls RaisePropertyChanged, which raises
' PropertyChanged so bound views can refresh. ExtensionData keeps any contract elements this type
' does not declare, so a received object that is sent back out keeps them. No property depends on
' another, so properties can be set in any order.
Option Strict On
Option Explicit On 
Option Infer Off

Imports System.Runtime.Serialization

Namespace LatCotiza
'''<summary>
'''Como una coberutra resultó amparada
'''</summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="CoberturaAmparada", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Cotizador"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
Partial Public Class CoberturaAmparada
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' DataContractSerializer fills this with incoming elements that no DataMember here matches.
    ''' NonSerialized leaves it out of binary serialization, so only the data-contract path carries
    ''' those extra elements back out.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets binary deserialization accept a stream that lacks this field, leaving it
    ''' at its default: False here, Nothing for the strings and 0 for the doubles. The same holds
    ''' for every field below.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AmparadaField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ClaveField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DescripcionField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SumaAseguradaField As Double
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DescripcionSumaAseguradaField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PorcentajeDeducibleField As Double
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DescripcionDeducibleField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PrimaNetaField As String
    
    ''' <summary>
    ''' The data-contract serializer reads and writes this itself; Browsable(False) only hides it
    ''' from designer property grids.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    '''<summary>
    '''If true, cobertura amparada
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Amparada() As Boolean
        Get
            Return Me.AmparadaField
        End Get
        Set
            ' Comparing before storing limits notifications to real changes: setting True on a
            ' field that is already True raises nothing.
            If (Me.AmparadaField.Equals(value) <> true) Then
                Me.AmparadaField = value
                Me.RaisePropertyChanged("Amparada")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Clave ID para aseguradora
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Clave() As String
        Get
            Return Me.ClaveField
        End Get
        Set
            ' ReferenceEquals tests identity, not text. Assigning a different String instance with
            ' the same characters still counts as a change and raises the event, while Nothing
            ' over Nothing does not.
            If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
                Me.ClaveField = value
                Me.RaisePropertyChanged("Clave")
            End If
        End Set
    End Property
    
    '''<summary>
    '''descripcion legible
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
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
    
    '''<summary>
    '''Suma asegurada que obtuvo el cliente
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SumaAsegurada() As Double
        Get
            Return Me.SumaAseguradaField
        End Get
        Set
            ' Double.Equals treats NaN as equal to NaN, so assigning NaN twice raises the event
            ' once. It also treats 0.0 and -0.0 as equal, so a sign-only change is neither stored
            ' nor announced.
            If (Me.SumaAseguradaField.Equals(value) <> true) Then
                Me.SumaAseguradaField = value
                Me.RaisePropertyChanged("SumaAsegurada")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Descripcion de la suma asegurada
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property DescripcionSumaAsegurada() As String
        Get
            ' Order 4 places this member after the unordered ones, which the serializer writes
            ' first in alphabetical order. The result is Amparada, Clave, Descripcion,
            ' SumaAsegurada, then Orders 4 to 7 ascending.
            Return Me.DescripcionSumaAseguradaField
        End Get
        Set
            If (Object.ReferenceEquals(Me.DescripcionSumaAseguradaField, value) <> true) Then
                Me.DescripcionSumaAseguradaField = value
                Me.RaisePropertyChanged("DescripcionSumaAsegurada")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Porcentaje aplicable del deducible
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property PorcentajeDeducible() As Double
        Get
            Return Me.PorcentajeDeducibleField
        End Get
        Set
            If (Me.PorcentajeDeducibleField.Equals(value) <> true) Then
                Me.PorcentajeDeducibleField = value
                Me.RaisePropertyChanged("PorcentajeDeducible")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Descripcion legible del deducible
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property DescripcionDeducible() As String
        Get
            Return Me.DescripcionDeducibleField
        End Get
        Set
            If (Object.ReferenceEquals(Me.DescripcionDeducibleField, value) <> true) Then
                Me.DescripcionDeducibleField = value
                Me.RaisePropertyChanged("DescripcionDeducible")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Valor de la prima neta
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public Property PrimaNeta() As String
        Get
            ' The net premium travels as text; this class does no numeric conversion on it.
            Return Me.PrimaNetaField
        End Get
        Set
            If (Object.ReferenceEquals(Me.PrimaNetaField, value) <> true) Then
                Me.PrimaNetaField = value
                Me.RaisePropertyChanged("PrimaNeta")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Every setter calls this only after the field holds the new value, so handlers that read the
    ''' property see it. The name passed must match the property's own name for bindings to react.
    ''' RaiseEvent with no subscribers does nothing.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
    
End Class

End Namespace
