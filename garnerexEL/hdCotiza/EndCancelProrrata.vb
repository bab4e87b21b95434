' Extends EndosoBase with a cancellation cause id and a boolean flag as a data contract. KnownType
' lets the data contract serializer accept and emit EndCancelProrrataNegocio wherever this type is
' declared, marked with an xsi:type attribute. Both setters compare by value and raise
' PropertyChanged only on change.
Namespace hdCotiza
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://hdi.com.mx/services/public", Name:="EndCancelProrrata"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
 System.Runtime.Serialization.KnownTypeAttribute(GetType(EndCancelProrrataNegocio))>
Public Class EndCancelProrrata
    Inherits EndosoBase

    Private IdCausaCancelacionField As Integer

    ''' <summary>
    ''' OptionalField keeps field-based deserialization working for streams without this flag, which
    ''' then reads as False.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private PrevisualizarPrimaDevengadaField As Boolean

    '''<summary>
    '''  Gets or sets the IdCausaCancelacion property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)>
    Public Property IdCausaCancelacion As Integer
        Get
            ' Required: a message missing IdCausaCancelacion fails deserialization, while an unset
            ' value is still sent as 0.
            Return Me.IdCausaCancelacionField
        End Get
        Set(ByVal value As Integer)
            If (Me.IdCausaCancelacionField.Equals(value) <> True) Then
                Me.IdCausaCancelacionField = value
                Me.RaisePropertyChanged("IdCausaCancelacion")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the PrevisualizarPrimaDevengada property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=False)>
    Public Property PrevisualizarPrimaDevengada As Boolean
        Get
            ' IsRequired:=False only restates the default; with no Order on either member, this
            ' one sorts alphabetically after IdCausaCancelacion.
            Return Me.PrevisualizarPrimaDevengadaField
        End Get
        Set(ByVal value As Boolean)
            If (Me.PrevisualizarPrimaDevengadaField.Equals(value) <> True) Then
                Me.PrevisualizarPrimaDevengadaField = value
                Me.RaisePropertyChanged("PrevisualizarPrimaDevengada")
            End If
        End Set
    End Property

End Class

End Namespace
