' Extends DatosEndoso with the optional integer NumCis under a separate contract namespace. The
' serializer writes all inherited members first and NumCis after them, and a missing NumCis
' element leaves it at zero.
Imports System.Xml.Serialization

Namespace hdCotiza
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DatosEndosoNegocio", [Namespace]:="http://schemas.datacontract.org/2004/07/Public.Services.Autos.DataContracts"),  _
 System.SerializableAttribute()>  _
 Partial Public Class DatosEndosoNegocio
    Inherits garnerex.EL.hdCotiza.DatosEndoso
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NumCisField As Integer
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NumCis() As Integer
        Get
            Return Me.NumCisField
        End Get
        Set
            ' The change is raised through the base class's protected RaisePropertyChanged, so
            ' subscribers to the inherited PropertyChanged event see it too.
            If (Me.NumCisField.Equals(value) <> true) Then
                Me.NumCisField = value
                Me.RaisePropertyChanged("NumCis")
            End If
        End Set
    End Property
End Class
End Namespace
