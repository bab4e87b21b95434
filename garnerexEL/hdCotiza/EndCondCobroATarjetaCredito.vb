' Extends EndosoBase with card charging data as a data contract: bank, card type, card number,
' Vigencia, card holder and ClaveSeguridad. KnownType registers EndCondCobroATarjetaCreditoNegocio
' so the data contract serializer can substitute that subclass. Each setter stores only a changed
' value and then calls the inherited RaisePropertyChanged.
Namespace hdCotiza
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://hdi.com.mx/services/public", Name:="EndCondCobroATarjetaCredito"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
 System.Runtime.Serialization.KnownTypeAttribute(GetType(EndCondCobroATarjetaCreditoNegocio))>
Public Class EndCondCobroATarjetaCredito
    Inherits EndosoBase

    Private IdBancoField As Integer

    Private IdTipoTarjetaField As Integer

    Private NumeroTarjetaField As String

    Private VigenciaField As Integer

    Private TarjetaHabienteField As String

    ''' <summary>
    ''' ClaveSeguridad is the only optional member for field-based formatters and for the data
    ''' contract; when missing it stays Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private ClaveSeguridadField As String

    '''<summary>
    '''  Gets or sets the IdBanco property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)>
    Public Property IdBanco As Integer
        Get
            ' IdBanco, IdTipoTarjeta, NumeroTarjeta and Vigencia have no Order, so they are
            ' written first alphabetically, followed by TarjetaHabiente (4) and ClaveSeguridad
            ' (5).
            Return Me.IdBancoField
        End Get
        Set(ByVal value As Integer)
            ' Reads the same field as Me.IdBancoField; value comparison means re-setting the same
            ' number raises nothing.
            If (IdBancoField.Equals(value) <> True) Then
                Me.IdBancoField = value
                Me.RaisePropertyChanged("IdBanco")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the IdTipoTarjeta property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)>
    Public Property IdTipoTarjeta As Integer
        Get
            Return Me.IdTipoTarjetaField
        End Get
        Set(ByVal value As Integer)
            If (Me.IdTipoTarjetaField.Equals(value) <> True) Then
                Me.IdTipoTarjetaField = value
                Me.RaisePropertyChanged("IdTipoTarjeta")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the NumeroTarjeta property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)>
    Public Property NumeroTarjeta As String
        Get
            ' Required: deserialization throws when NumeroTarjeta is missing, and a Nothing value
            ' goes out as a nil element.
            Return Me.NumeroTarjetaField
        End Get
        Set(ByVal value As String)
            ' Reference comparison, so an equal string in a new instance still counts as a change.
            If (Object.ReferenceEquals(Me.NumeroTarjetaField, value) <> True) Then
                Me.NumeroTarjetaField = value
                Me.RaisePropertyChanged("NumeroTarjeta")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the Vigencia property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)>
    Public Property Vigencia As Integer
        Get
            Return Me.VigenciaField
        End Get
        Set(ByVal value As Integer)
            If (Me.VigenciaField.Equals(value) <> True) Then
                Me.VigenciaField = value
                Me.RaisePropertyChanged("Vigencia")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the TarjetaHabiente property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, Order:=4)>
    Public Property TarjetaHabiente As String
        Get
            Return Me.TarjetaHabienteField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.TarjetaHabienteField, value) <> True) Then
                Me.TarjetaHabienteField = value
                Me.RaisePropertyChanged("TarjetaHabiente")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the ClaveSeguridad property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>
    Public Property ClaveSeguridad As String
        Get
            ' Optional member: absent on input it remains Nothing without error.
            Return Me.ClaveSeguridadField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.ClaveSeguridadField, value) <> True) Then
                Me.ClaveSeguridadField = value
                Me.RaisePropertyChanged("ClaveSeguridad")
            End If
        End Set
    End Property
End Class
End Namespace
