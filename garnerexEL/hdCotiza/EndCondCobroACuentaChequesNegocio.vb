' Adds an optional IdNegocio string to EndCondCobroACuentaCheques; it is the type the parent names
' in its KnownType attribute, so it may be sent wherever the parent is declared.
Namespace hdCotiza
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://hdi.com.mx/services/public", Name:="EndCondCobroACuentaChequesNegocio"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>
Public Class EndCondCobroACuentaChequesNegocio
    Inherits EndCondCobroACuentaCheques

    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private IdNegocioField As String

    '''<summary>
    '''  Gets or sets the IdNegocio property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property IdNegocio As String
        Get
            ' Written after every inherited member; missing on input leaves Nothing, and only a
            ' different String instance triggers PropertyChanged.
            Return Me.IdNegocioField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.IdNegocioField, value) <> True) Then
                Me.IdNegocioField = value
                Me.RaisePropertyChanged("IdNegocio")
            End If
        End Set
    End Property

End Class

End Namespace
