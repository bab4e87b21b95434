' Groups general data, address and contact data as three nested, optional data contracts on top of
' EndosoBase. Here the general data is a DatosGeneralesMoral. Each setter compares references, so
' it stores and raises PropertyChanged only when a different instance or Nothing is assigned.
' Edits inside a nested object raise nothing here, because this class does not subscribe to them.
Namespace hdCotiza
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://hdi.com.mx/services/public", Name:="EndDatosContratanteMoral"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>
Public Class EndDatosContratanteMoral
    Inherits EndosoBase

    ''' <summary>
    ''' Holds a DatosGeneralesMoral even though the field and property are named
    ''' DatosGeneralesFisica; the wire element takes the property name, so renaming it would change
    ''' the contract.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private DatosGeneralesFisicaField As DatosGeneralesMoral

    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private DatosDireccionField As DatosDireccion

    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private DatosContactoField As DatosContacto

    '''<summary>
    '''  Gets or sets the DatosGeneralesFisica property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property DatosGeneralesFisica As DatosGeneralesMoral
        Get
            ' Having no Order, this member is written first, then DatosDireccion (1) and
            ' DatosContacto (2), after EndosoBase's members.
            Return Me.DatosGeneralesFisicaField
        End Get
        Set(ByVal value As garnerex.EL.hdCotiza.DatosGeneralesMoral)
            ' Only a different instance, or Nothing over a value, counts as a change; re-assigning
            ' the current object raises nothing.
            If (Object.ReferenceEquals(Me.DatosGeneralesFisicaField, value) <> True) Then
                Me.DatosGeneralesFisicaField = value
                Me.RaisePropertyChanged("DatosGeneralesFisica")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the DatosDireccion property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>
    Public Property DatosDireccion As DatosDireccion
        Get
            ' Optional: absent on input it stays Nothing, so callers must check it before reading
            ' the nested address values.
            Return Me.DatosDireccionField
        End Get
        Set(ByVal value As garnerex.EL.hdCotiza.DatosDireccion)
            If (Object.ReferenceEquals(Me.DatosDireccionField, value) <> True) Then
                Me.DatosDireccionField = value
                Me.RaisePropertyChanged("DatosDireccion")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the DatosContacto property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>
    Public Property DatosContacto As DatosContacto
        Get
            Return Me.DatosContactoField
        End Get
        Set(ByVal value As garnerex.EL.hdCotiza.DatosContacto)
            If (Object.ReferenceEquals(Me.DatosContactoField, value) <> True) Then
                Me.DatosContactoField = value
                Me.RaisePropertyChanged("DatosContacto")
            End If
        End Set
    End Property

End Class

End Namespace
