' Extends EndosoBase with one required string, BeneficiarioPreferente, as a serializable data
' contract whose setter notifies listeners through the inherited RaisePropertyChanged.
Namespace hdCotiza
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://hdi.com.mx/services/public", Name:="EndBeneficiarioPreferente"),
 System.SerializableAttribute(),
System.Diagnostics.DebuggerStepThroughAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>
Public Class EndBeneficiarioPreferente
    Inherits EndosoBase

    Private BeneficiarioPreferenteField As String

    '''<summary>
    '''  Gets or sets the BeneficiarioPreferente property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)>
    Public Property BeneficiarioPreferente As String
        Get
            Return Me.BeneficiarioPreferenteField
        End Get
        Set(ByVal value As String)
            ' Input lacking this required element throws on deserialization; the setter ignores
            ' only re-assignment of the same String instance and raises the event for any other
            ' value, including a new instance with equal text.
            If (Object.ReferenceEquals(Me.BeneficiarioPreferenteField, value) <> True) Then
                Me.BeneficiarioPreferenteField = value
                Me.RaisePropertyChanged("BeneficiarioPreferente")
            End If
        End Set
    End Property

End Class

End Namespace
