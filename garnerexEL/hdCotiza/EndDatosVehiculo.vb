' Extends EndosoBase with vehicle identifiers (serial, plate and engine numbers) plus an optional
' Color, as a data contract. Each String setter compares by reference and calls the inherited
' RaisePropertyChanged only when a different instance is assigned, so listeners hear of every
' replacement, even with equal text.
Namespace hdCotiza
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://hdi.com.mx/services/public", Name:="EndDatosVehiculo"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>
Public Class EndDatosVehiculo
    Inherits EndosoBase

    ''' <summary>
    ''' NoSerie, NoPlacas and NoMotor are required data members, so a message lacking any of them
    ''' fails deserialization with a SerializationException.
    ''' </summary>
    Private NoSerieField As String

    Private NoPlacasField As String

    Private NoMotorField As String

    ''' <summary>
    ''' Only Color is OptionalField; field-based deserialization of a stream without it leaves it
    ''' Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>
    Private ColorField As String

    '''<summary>
    '''  Gets or sets the NoSerie property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)>
    Public Property NoSerie As String
        Get
            ' NoSerie has no Order and is written first among these members, then NoPlacas (1),
            ' NoMotor (2) and Color (3), all after EndosoBase's members.
            Return Me.NoSerieField
        End Get
        Set(ByVal value As String)
            ' Reference comparison: the same String instance is ignored, a new one with equal text
            ' raises PropertyChanged.
            If (Object.ReferenceEquals(Me.NoSerieField, value) <> True) Then
                Me.NoSerieField = value
                Me.RaisePropertyChanged("NoSerie")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the NoPlacas property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, Order:=1)>
    Public Property NoPlacas As String
        Get
            Return Me.NoPlacasField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.NoPlacasField, value) <> True) Then
                Me.NoPlacasField = value
                Me.RaisePropertyChanged("NoPlacas")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the NoMotor property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, Order:=2)>
    Public Property NoMotor As String
        Get
            Return Me.NoMotorField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.NoMotorField, value) <> True) Then
                Me.NoMotorField = value
                Me.RaisePropertyChanged("NoMotor")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the Color property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>
    Public Property Color As String
        Get
            ' Optional member: absent on input it stays Nothing without error, and a Nothing value
            ' is written as a nil element.
            Return Me.ColorField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.ColorField, value) <> True) Then
                Me.ColorField = value
                Me.RaisePropertyChanged("Color")
            End If
        End Set
    End Property

End Class

End Namespace
