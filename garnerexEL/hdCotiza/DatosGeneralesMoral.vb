' Extends DatosGeneralesBase with RazonSocial, which the contract requires, and up to three
' optional Apoderado entries. On the wire the four inherited members come first, then RazonSocial,
' Apoderado1, Apoderado2 and Apoderado3. Each setter stores its field and raises the inherited
' PropertyChanged when the reference changes.
Imports System.Xml.Serialization

Namespace hdCotiza
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DatosGeneralesMoral", [Namespace]:="http://hdi.com.mx/services/public"),  _
 System.SerializableAttribute()>  _
 Partial Public Class DatosGeneralesMoral
    Inherits garnerex.EL.hdCotiza.DatosGeneralesBase
    
    Private RazonSocialField As String
    
    ''' <summary>
    ''' OptionalField lets binary deserialization accept a stream that lacks this field, leaving it
    ''' Nothing. RazonSocialField has no such mark, so a binary stream without it is rejected.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Apoderado1Field As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Apoderado2Field As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Apoderado3Field As String
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property RazonSocial() As String
        Get
            Return Me.RazonSocialField
        End Get
        Set
            ' A string with the same text but held in a different instance still counts as a
            ' change and raises the event.
            If (Object.ReferenceEquals(Me.RazonSocialField, value) <> true) Then
                Me.RazonSocialField = value
                Me.RaisePropertyChanged("RazonSocial")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Apoderado1 through Apoderado3 are independent members. Leaving Apoderado1 as Nothing does
    ''' not stop Apoderado2 or Apoderado3 from being written.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public Property Apoderado1() As String
        Get
            Return Me.Apoderado1Field
        End Get
        Set
            If (Object.ReferenceEquals(Me.Apoderado1Field, value) <> true) Then
                Me.Apoderado1Field = value
                Me.RaisePropertyChanged("Apoderado1")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property Apoderado2() As String
        Get
            Return Me.Apoderado2Field
        End Get
        Set
            If (Object.ReferenceEquals(Me.Apoderado2Field, value) <> true) Then
                Me.Apoderado2Field = value
                Me.RaisePropertyChanged("Apoderado2")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property Apoderado3() As String
        Get
            Return Me.Apoderado3Field
        End Get
        Set
            If (Object.ReferenceEquals(Me.Apoderado3Field, value) <> true) Then
                Me.Apoderado3Field = value
                Me.RaisePropertyChanged("Apoderado3")
            End If
        End Set
    End Property
End Class
End Namespace
