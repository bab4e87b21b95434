' Groups general data, address and contact data as three nested data contracts on top of
' EndosoBase. Each is optional and held by reference. The setter stores and raises PropertyChanged
' only when a different instance, or Nothing, replaces the current one. Changes made inside a
' nested object raise nothing on this class, since nothing here subscribes to their events.
Namespace hdCotiza
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://hdi.com.mx/services/public", Name:="EndDatosContratanteFisica"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>
Public Class EndDatosContratanteFisica
    Inherits EndosoBase

    ''' <summary>
    ''' All three references are OptionalField, so field-based formatters tolerate streams lacking
    ''' them and leave Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private DatosGeneralesFisicaField As DatosGeneralesFisica

    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private DatosDireccionField As DatosDireccion

    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private DatosContactoField As DatosContacto

    '''<summary>
    '''  Gets or sets the DatosGeneralesFisica property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property DatosGeneralesFisica As DatosGeneralesFisica
        Get
            ' DatosGeneralesFisica has no Order and is written first, then DatosDireccion (1) and
            ' DatosContacto (2), all after the members from EndosoBase.
            Return Me.DatosGeneralesFisicaField
        End Get
        Set(ByVal value As garnerex.EL.hdCotiza.DatosGeneralesFisica)
            ' Re-assigning the same instance is ignored; assigning an equal but separate object
            ' counts as a change and raises the event.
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
            ' Optional: when absent on input the property stays Nothing, so callers must check it
            ' before reading nested values.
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
