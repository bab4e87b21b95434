' Extends DatosGeneralesBase with a person's general data: surnames, given names, birth date,
' occupation and marital-status ids, Curp and Sexo. Each value lives in a private field. Each
' setter stores it and calls the RaisePropertyChanged inherited from the base only when the value
' actually changed. During serialization the base class's members come first, followed by these in
' the sequence their Order values give.
Namespace hdCotiza
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://hdi.com.mx/services/public", Name:="DatosGeneralesFisica"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
Public Class DatosGeneralesFisica
    Inherits DatosGeneralesBase

    Private ApellidoPaternoField As String

    Private ApellidoMaternoField As String

    Private Nombre1Field As String

    Private Nombre2Field As String

    ''' <summary>
    ''' Date is a value type, so when this optional field is absent from a field-based stream it
    ''' holds the default Date value rather than Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private FechaNacimientoField As Date

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private IdOcupacionField As String

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private IdEstadoCivilField As String

    Private CurpField As String

    ''' <summary>
    ''' Nullable so the absence of a value can be held as Nothing; a present value is exactly one
    ''' Char.
    ''' </summary>
    Private SexoField As Global.System.Nullable(Of Char)

    '''<summary>
    '''  Gets or sets the ApellidoPaterno property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)> _
    Public Property ApellidoPaterno() As String
        Get
            ' ApellidoPaterno has no Order, so it is written first among this class's members,
            ' then ApellidoMaterno (1), Nombre1 (2), Nombre2 (3), FechaNacimiento (4), IdOcupacion
            ' (5), IdEstadoCivil (6), Curp (7) and Sexo (8).
            Return Me.ApellidoPaternoField
        End Get
        Set
            ' Reference comparison: only re-assigning the very same String instance is ignored;
            ' equal text in a new instance still raises PropertyChanged.
            If (Object.ReferenceEquals(Me.ApellidoPaternoField, value) <> true) Then
                Me.ApellidoPaternoField = value
                Me.RaisePropertyChanged("ApellidoPaterno")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the ApellidoMaterno property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)> _
    Public Property ApellidoMaterno() As String
        Get
            Return Me.ApellidoMaternoField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ApellidoMaternoField, value) <> true) Then
                Me.ApellidoMaternoField = value
                Me.RaisePropertyChanged("ApellidoMaterno")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the Nombre1 property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)> _
    Public Property Nombre1() As String
        Get
            Return Me.Nombre1Field
        End Get
        Set
            If (Object.ReferenceEquals(Me.Nombre1Field, value) <> true) Then
                Me.Nombre1Field = value
                Me.RaisePropertyChanged("Nombre1")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the Nombre2 property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)> _
    Public Property Nombre2() As String
        Get
            ' Nombre2 is IsRequired, so the element must be present on input even when empty; a
            ' Nothing value is written as a nil element, which satisfies the requirement.
            Return Me.Nombre2Field
        End Get
        Set
            If (Object.ReferenceEquals(Me.Nombre2Field, value) <> true) Then
                Me.Nombre2Field = value
                Me.RaisePropertyChanged("Nombre2")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the FechaNacimiento property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)> _
    Public Property FechaNacimiento() As Date
        Get
            Return Me.FechaNacimientoField
        End Get
        Set
            ' Date.Equals compares ticks only, so setting the same instant with a different
            ' DateTimeKind counts as no change and the stored Kind is kept.
            If (Me.FechaNacimientoField.Equals(value) <> true) Then
                Me.FechaNacimientoField = value
                Me.RaisePropertyChanged("FechaNacimiento")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the IdOcupacion property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)> _
    Public Property IdOcupacion() As String
        Get
            Return Me.IdOcupacionField
        End Get
        Set
            If (Object.ReferenceEquals(Me.IdOcupacionField, value) <> true) Then
                Me.IdOcupacionField = value
                Me.RaisePropertyChanged("IdOcupacion")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the IdEstadoCivil property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)> _
    Public Property IdEstadoCivil() As String
        Get
            Return Me.IdEstadoCivilField
        End Get
        Set
            If (Object.ReferenceEquals(Me.IdEstadoCivilField, value) <> true) Then
                Me.IdEstadoCivilField = value
                Me.RaisePropertyChanged("IdEstadoCivil")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the Curp property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=7)> _
    Public Property Curp() As String
        Get
            Return Me.CurpField
        End Get
        Set
            ' Curp is required, like both surnames and both names, so input missing it makes
            ' deserialization throw a SerializationException.
            If (Object.ReferenceEquals(Me.CurpField, value) <> true) Then
                Me.CurpField = value
                Me.RaisePropertyChanged("Curp")
            End If
        End Set
    End Property

    '''<summary>
    '''  Gets or sets the Sexo property value.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=8)> _
    Public Property Sexo() As Global.System.Nullable(Of Char)
        Get
            ' Required yet nullable: the element must appear, but it may carry nil, which reads
            ' back as Nothing.
            Return Me.SexoField
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and otherwise compares the Char,
            ' so switching between Nothing and a character, or between two characters, raises the
            ' event.
            If (Me.SexoField.Equals(value) <> true) Then
                Me.SexoField = value
                Me.RaisePropertyChanged("Sexo")
            End If
        End Set
    End Property
End Class

End Namespace
