' Extends EndosoBase with bank-account charging data as a data contract: bank, account type,
' IdTSucursalipoCuenta, Plaza, account number, holder and Vigencia. KnownType registers
' EndCondCobroACuentaChequesNegocio, so the serializer accepts that subclass in place of this one.
' Integer members use value comparison and String members reference comparison before storing. A
' real change calls the inherited RaisePropertyChanged.
Namespace hdCotiza
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://hdi.com.mx/services/public", Name:="EndCondCobroACuentaCheques"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
 System.Runtime.Serialization.KnownTypeAttribute(GetType(EndCondCobroACuentaChequesNegocio))>
Public Class EndCondCobroACuentaCheques
    Inherits EndosoBase

    ''' <summary>
    ''' The Integer fields start at 0, and as required, default-emitting members they are written as
    ''' 0 when never set.
    ''' </summary>
    Private IdBancoField As Integer

    Private IdTipoCuentaField As Integer

    Private IdTSucursalipoCuentaField As Integer

    Private PlazaField As Integer

    Private CuentaField As String

    Private TarjetaHabienteField As String

    ''' <summary>
    ''' Only Vigencia is optional for field-based formatters and for the data contract; every other
    ''' member here is required.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private VigenciaField As Integer

    '''<summary>
    '''  Gets or sets the IdBanco property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)>
    Public Property IdBanco As Integer
        Get
            ' IdBanco and IdTipoCuenta have no Order, so they are written first alphabetically,
            ' followed by IdTSucursalipoCuenta (2), Plaza (3), Cuenta (4), TarjetaHabiente (5) and
            ' Vigencia (6).
            Return Me.IdBancoField
        End Get
        Set(ByVal value As Integer)
            ' Value comparison: re-assigning the same number stores nothing and raises no event.
            If (Me.IdBancoField.Equals(value) <> True) Then
                Me.IdBancoField = value
                Me.RaisePropertyChanged("IdBanco")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the IdTipoCuenta property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)>
    Public Property IdTipoCuenta As Integer
        Get
            Return Me.IdTipoCuentaField
        End Get
        Set(ByVal value As Integer)
            If (Me.IdTipoCuentaField.Equals(value) <> True) Then
                Me.IdTipoCuentaField = value
                Me.RaisePropertyChanged("IdTipoCuenta")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the IdTSucursalipoCuenta property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, Order:=2)>
    Public Property IdTSucursalipoCuenta As Integer
        Get
            ' The property name IdTSucursalipoCuenta is also its element name on the wire, so
            ' renaming the property changes the contract.
            Return Me.IdTSucursalipoCuentaField
        End Get
        Set(ByVal value As Integer)
            If (Me.IdTSucursalipoCuentaField.Equals(value) <> True) Then
                Me.IdTSucursalipoCuentaField = value
                Me.RaisePropertyChanged("IdTSucursalipoCuenta")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the Plaza property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, Order:=3)>
    Public Property Plaza As Integer
        Get
            Return Me.PlazaField
        End Get
        Set(ByVal value As Integer)
            If (Me.PlazaField.Equals(value) <> True) Then
                Me.PlazaField = value
                Me.RaisePropertyChanged("Plaza")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the Cuenta property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, Order:=4)>
    Public Property Cuenta As String
        Get
            Return Me.CuentaField
        End Get
        Set(ByVal value As String)
            ' Reference comparison: a new String holding the same text still raises
            ' PropertyChanged.
            If (Object.ReferenceEquals(Me.CuentaField, value) <> True) Then
                Me.CuentaField = value
                Me.RaisePropertyChanged("Cuenta")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the TarjetaHabiente property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, Order:=5)>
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
    '''  Gets or sets the Vigencia property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>
    Public Property Vigencia As Integer
        Get
            ' Optional member with Order 6: absent on input it stays 0 without error.
            Return Me.VigenciaField
        End Get
        Set(ByVal value As Integer)
            If (Me.VigenciaField.Equals(value) <> True) Then
                Me.VigenciaField = value
                Me.RaisePropertyChanged("Vigencia")
            End If
        End Set
    End Property

End Class

End Namespace
