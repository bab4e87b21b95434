' Declares five serializable data types that a remote service exchanges: two carry only a policy
' number and a user, one carries only a vehicle type, and two larger ones hold either a customer's
' name, address, phones, e-mail, vehicle and policy period, or the details of one payment receipt.
' Each type keeps its values in private backing fields and exposes them as data-member properties.
' A setter stores a new value and calls RaisePropertyChanged only when the value differs from the
' stored one. Each type also has an ExtensionData bag, so elements it does not declare survive a
' read-then-write round trip. The types never call each other; the two larger ones share only the
' Mensajes type used for their Errores member.
Imports garnerex.VO.Mensaje
Imports garnerex.VO.InformacionCliente

Imports garnerex.VO.CotizadorSeguros.DESARROLLO
Imports System.ServiceModel

Namespace hdCotiza

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members. The DataContract name and
    ''' namespace fix the element name seen on the wire, so renaming the class does not change the
    ''' contract, while renaming the Name argument does. Serializable, together with the
    ''' NonSerialized and OptionalField marks on the fields, also lets formatter-based serialization
    ''' handle the type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
   System.Runtime.Serialization.DataContractAttribute(Name:="DCInformacionClienteVehiculoScotia", [Namespace]:="http://hdi.com.mx/services/public"), _
   System.SerializableAttribute()> _
    Public Class DCInformacionClienteVehiculoScotia
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' NonSerialized keeps this bag out of formatter serialization; it travels only through the
        ''' data-contract path, where the serializer fills and reads it via the ExtensionData
        ''' property.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField lets a formatter stream that lacks this field still deserialize, leaving
        ''' the field at Nothing instead of failing. The same holds for every field marked this way
        ''' below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ApellidoPaternoField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ApellidoMaternoField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private NombreField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private CalleField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private NumeroInteriorField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private NumeroExteriorField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ColoniaField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private DelegacionField As String

        ''' <summary>
        ''' Postal code kept as text, so leading zeros survive; an Integer would turn a code written
        ''' with a leading zero into a shorter number.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private CPField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private EstadoField As String

        ''' <summary>
        ''' The three phone numbers and two e-mail addresses are independent free-text slots;
        ''' nothing here requires the first to be filled before the second or checks their format.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private Telefono1Field As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private Telefono2Field As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private Telefono3Field As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private CorreoElectronico1Field As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private CorreoElectronico2Field As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private MarcaField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private TipoField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private SubtipoField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ModeloField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private SerieField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private MotorField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private PolizaField As String

        ''' <summary>
        ''' Date is a value type, so if the service never sends this member it stays at
        ''' Date.MinValue rather than Nothing; callers cannot tell an absent start date from that
        ''' minimum value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private InicioVigenciaField As Date

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private FinVigenciaField As Date

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private StatusField As String

        ''' <summary>
        ''' Holds whatever Mensajes value the service returns alongside the data; its contents are
        ''' not inspected anywhere in this type.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private ErroresField As Mensajes

        ''' <summary>
        ''' On read the serializer puts any element it does not recognise into this object, and on
        ''' write it emits those elements again. Browsable(False) hides the property from designer
        ''' property grids. The setter raises no PropertyChanged event, unlike every data member.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(False)>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' This member has no Order, which leaves it at the default order of -1, so
        ''' DataContractSerializer writes it ahead of every member with an explicit Order. The
        ''' explicit orders below run from 1 to 25 and fix the sequence of elements on both write
        ''' and read.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property ApellidoPaterno() As String
            Get
                Return Me.ApellidoPaternoField
            End Get
            Set(ByVal value As String)
                ' The comparison is by reference. Assigning Nothing while the field is already
                ' Nothing, or assigning the same string instance, does nothing. A different string
                ' instance with the same text is stored and raises the event. Every string and
                ' Mensajes setter in this document follows this rule.
                If (Object.ReferenceEquals(Me.ApellidoPaternoField, value) <> True) Then
                    Me.ApellidoPaternoField = value
                    Me.RaisePropertyChanged("ApellidoPaterno")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 1 places this element right after ApellidoPaterno. When a member is inserted, any
        ''' orders that follow it must be renumbered consistently with the service contract, or the
        ''' element sequence changes.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>
        Public Property ApellidoMaterno() As String
            Get
                Return Me.ApellidoMaternoField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.ApellidoMaternoField, value) <> True) Then
                    Me.ApellidoMaternoField = value
                    Me.RaisePropertyChanged("ApellidoMaterno")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>
        Public Property Nombre() As String
            Get
                Return Me.NombreField
            End Get
            Set(ByVal value As String)
                ' Stores the new given name and notifies listeners under the literal name
                ' "Nombre". Listeners match on that string, so renaming the property without
                ' changing the literal breaks them silently.
                If (Object.ReferenceEquals(Me.NombreField, value) <> True) Then
                    Me.NombreField = value
                    Me.RaisePropertyChanged("Nombre")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>
        Public Property Calle() As String
            Get
                Return Me.CalleField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.CalleField, value) <> True) Then
                    Me.CalleField = value
                    Me.RaisePropertyChanged("Calle")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>
        Public Property NumeroInterior() As String
            Get
                Return Me.NumeroInteriorField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.NumeroInteriorField, value) <> True) Then
                    Me.NumeroInteriorField = value
                    Me.RaisePropertyChanged("NumeroInterior")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>
        Public Property NumeroExterior() As String
            Get
                Return Me.NumeroExteriorField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.NumeroExteriorField, value) <> True) Then
                    Me.NumeroExteriorField = value
                    Me.RaisePropertyChanged("NumeroExterior")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>
        Public Property Colonia() As String
            Get
                Return Me.ColoniaField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.ColoniaField, value) <> True) Then
                    Me.ColoniaField = value
                    Me.RaisePropertyChanged("Colonia")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>
        Public Property Delegacion() As String
            Get
                Return Me.DelegacionField
            End Get
            Set(ByVal value As String)
                ' Like the other address parts, this is stored exactly as supplied; no trimming,
                ' casing or lookup against a catalogue happens here.
                If (Object.ReferenceEquals(Me.DelegacionField, value) <> True) Then
                    Me.DelegacionField = value
                    Me.RaisePropertyChanged("Delegacion")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>
        Public Property CP() As String
            Get
                Return Me.CPField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.CPField, value) <> True) Then
                    Me.CPField = value
                    Me.RaisePropertyChanged("CP")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>
        Public Property Estado() As String
            Get
                Return Me.EstadoField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.EstadoField, value) <> True) Then
                    Me.EstadoField = value
                    Me.RaisePropertyChanged("Estado")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>
        Public Property Telefono1() As String
            Get
                Return Me.Telefono1Field
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.Telefono1Field, value) <> True) Then
                    Me.Telefono1Field = value
                    Me.RaisePropertyChanged("Telefono1")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>
        Public Property Telefono2() As String
            Get
                Return Me.Telefono2Field
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.Telefono2Field, value) <> True) Then
                    Me.Telefono2Field = value
                    Me.RaisePropertyChanged("Telefono2")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>
        Public Property Telefono3() As String
            Get
                Return Me.Telefono3Field
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.Telefono3Field, value) <> True) Then
                    Me.Telefono3Field = value
                    Me.RaisePropertyChanged("Telefono3")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>
        Public Property CorreoElectronico1() As String
            Get
                Return Me.CorreoElectronico1Field
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.CorreoElectronico1Field, value) <> True) Then
                    Me.CorreoElectronico1Field = value
                    Me.RaisePropertyChanged("CorreoElectronico1")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>
        Public Property CorreoElectronico2() As String
            Get
                Return Me.CorreoElectronico2Field
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.CorreoElectronico2Field, value) <> True) Then
                    Me.CorreoElectronico2Field = value
                    Me.RaisePropertyChanged("CorreoElectronico2")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The vehicle fields from Marca to Motor are all strings, so a model year or engine number
        ''' keeps whatever formatting the service sends.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>
        Public Property Marca() As String
            Get
                Return Me.MarcaField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.MarcaField, value) <> True) Then
                    Me.MarcaField = value
                    Me.RaisePropertyChanged("Marca")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>
        Public Property Tipo() As String
            Get
                Return Me.TipoField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.TipoField, value) <> True) Then
                    Me.TipoField = value
                    Me.RaisePropertyChanged("Tipo")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>
        Public Property Subtipo() As String
            Get
                Return Me.SubtipoField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.SubtipoField, value) <> True) Then
                    Me.SubtipoField = value
                    Me.RaisePropertyChanged("Subtipo")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=18)>
        Public Property Modelo() As String
            Get
                Return Me.ModeloField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.ModeloField, value) <> True) Then
                    Me.ModeloField = value
                    Me.RaisePropertyChanged("Modelo")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=19)>
        Public Property Serie() As String
            Get
                Return Me.SerieField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.SerieField, value) <> True) Then
                    Me.SerieField = value
                    Me.RaisePropertyChanged("Serie")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=20)>
        Public Property Motor() As String
            Get
                Return Me.MotorField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.MotorField, value) <> True) Then
                    Me.MotorField = value
                    Me.RaisePropertyChanged("Motor")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=21)>
        Public Property Poliza() As String
            Get
                Return Me.PolizaField
            End Get
            Set(ByVal value As String)
                ' The policy number is held as text, so an identifier with letters or leading
                ' zeros is kept intact.
                If (Object.ReferenceEquals(Me.PolizaField, value) <> True) Then
                    Me.PolizaField = value
                    Me.RaisePropertyChanged("Poliza")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=22)>
        Public Property InicioVigencia() As Date
            Get
                Return Me.InicioVigenciaField
            End Get
            Set(ByVal value As Date)
                ' Date.Equals compares the tick count only, ignoring Kind. A Utc value and a Local
                ' value with the same ticks therefore count as equal, and such a reassignment
                ' neither replaces the field nor raises the event.
                If (Me.InicioVigenciaField.Equals(value) <> True) Then
                    Me.InicioVigenciaField = value
                    Me.RaisePropertyChanged("InicioVigencia")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=23)>
        Public Property FinVigencia() As Date
            Get
                Return Me.FinVigenciaField
            End Get
            Set(ByVal value As Date)
                ' Each date is checked only against its own previous value. Nothing here ensures
                ' FinVigencia falls after InicioVigencia.
                If (Me.FinVigenciaField.Equals(value) <> True) Then
                    Me.FinVigenciaField = value
                    Me.RaisePropertyChanged("FinVigencia")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=24)>
        Public Property Status() As String
            Get
                Return Me.StatusField
            End Get
            Set(ByVal value As String)
                ' Status is free text; the setter accepts any string, including Nothing, without
                ' validation.
                If (Object.ReferenceEquals(Me.StatusField, value) <> True) Then
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=25)>
        Public Property Errores() As Mensajes
            Get
                Return Me.ErroresField
            End Get
            Set(ByVal value As Mensajes)
                ' Only replacing the Mensajes instance raises the event. Changing the contents of
                ' the same instance leaves this setter untouched and notifies no one.
                If (Object.ReferenceEquals(Me.ErroresField, value) <> True) Then
                    Me.ErroresField = value
                    Me.RaisePropertyChanged("Errores")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Each class declares its own event. Handlers receive this instance as sender and the
        ''' property name as it was passed to RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' With no handlers attached, RaiseEvent does nothing, so setters are usable before any
        ''' listener subscribes. The method is Protected, so a derived class can raise notifications
        ''' for members it adds.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class


    ''' <summary>
    ''' Carries just a policy number and a user. Neither member has an Order, so
    ''' DataContractSerializer sorts them alphabetically: Poliza is written before Usuario.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
System.Runtime.Serialization.DataContractAttribute(Name:="DCInformacionClienteVehculoSoctiaParametros", [Namespace]:="http://hdi.com.mx/services/public"), _
System.SerializableAttribute()> _
    Public Class DCInformacionClienteVehculoSoctiaParametros
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Excluded from formatter serialization like the bag in the first type; unknown elements
        ''' reach it only through data-contract reading.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private PolizaField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private UsuarioField As String


        ''' <summary>
        ''' Filled by the serializer on read with any elements this contract does not declare, and
        ''' written back out on serialization.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(False)> _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Poliza() As String
            Get
                Return Me.PolizaField
            End Get
            Set(ByVal value As String)
                ' Reference comparison: passing an equal string held in a different instance still
                ' raises "Poliza".
                If (Object.ReferenceEquals(Me.PolizaField, value) <> True) Then
                    Me.PolizaField = value
                    Me.RaisePropertyChanged("Poliza")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set(ByVal value As String)
                ' Usuario is stored as given; nothing here checks it is non-empty before the
                ' object is sent.
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> True) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Holds the same two values as the previous parameter type, but with a different wire order.
    ''' Usuario has no Order (default -1) and Poliza has Order 1, so Usuario is written first.
    ''' Swapping the two property declarations would not change this; only the Order values decide
    ''' the sequence.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
System.Runtime.Serialization.DataContractAttribute(Name:="DCInformacionRecibosScotiaParametros", [Namespace]:="http://hdi.com.mx/services/public"), _
System.SerializableAttribute()> _
    Public Class DCInformacionRecibosScotiaParametros
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private UsuarioField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private PolizaField As String

        <Global.System.ComponentModel.BrowsableAttribute(False)>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' With no Order, this member sorts ahead of Poliza on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> True) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 1 keeps Poliza after Usuario in this contract, whereas the alphabetical default in
        ''' the previous type puts Poliza first.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>
        Public Property Poliza() As String
            Get
                Return Me.PolizaField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.PolizaField, value) <> True) Then
                    Me.PolizaField = value
                    Me.RaisePropertyChanged("Poliza")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same notification helper as in the other types; the string passed must match the
        ''' property name for bound listeners to refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Describes one receipt: its number, payment deadline and effective payment date, amount,
    ''' status, cancellation date, account, payment means and any Mensajes value. Integer, Date and
    ''' Decimal members are value types, so absent elements leave them at 0 or Date.MinValue rather
    ''' than Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
    System.Runtime.Serialization.DataContractAttribute(Name:="DCInformacionRecibosScotia", [Namespace]:="http://hdi.com.mx/services/public"), _
    System.SerializableAttribute()> _
    Public Class DCInformacionRecibosScotia
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' Integer defaults to 0, so a receipt whose number was never supplied is indistinguishable
        ''' from one numbered 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private NumeroReciboField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private FechaLimitePagoField As Date

        ''' <summary>
        ''' If no effective payment is reported, this remains Date.MinValue; callers must treat that
        ''' value as "not set" themselves.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private FechaEfectivaPagoField As Date

        ''' <summary>
        ''' Decimal keeps the amount exact in base ten, so an amount such as 1234.56 is held without
        ''' the rounding a Double would introduce.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private MontoField As Decimal

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private StatusField As String

        ''' <summary>
        ''' Stays at Date.MinValue when the receipt was never cancelled or the element was absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private FechaCancelacionField As Date

        ''' <summary>
        ''' Integer limits the account to the 32-bit signed range, at most 2147483647; a larger
        ''' value cannot be held in this member.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private CuentaField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private MedioDePagoField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private ErroresField As Mensajes

        <Global.System.ComponentModel.BrowsableAttribute(False)>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property NumeroRecibo() As Integer
            Get
                Return Me.NumeroReciboField
            End Get
            Set(ByVal value As Integer)
                ' Integer.Equals compares by value, so assigning the current number again raises
                ' no event.
                If (Me.NumeroReciboField.Equals(value) <> True) Then
                    Me.NumeroReciboField = value
                    Me.RaisePropertyChanged("NumeroRecibo")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>
        Public Property FechaLimitePago() As Date
            Get
                Return Me.FechaLimitePagoField
            End Get
            Set(ByVal value As Date)
                ' The same tick-only Date comparison as in the policy dates: only a different
                ' instant counts as a change.
                If (Me.FechaLimitePagoField.Equals(value) <> True) Then
                    Me.FechaLimitePagoField = value
                    Me.RaisePropertyChanged("FechaLimitePago")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>
        Public Property FechaEfectivaPago() As Date
            Get
                Return Me.FechaEfectivaPagoField
            End Get
            Set(ByVal value As Date)
                If (Me.FechaEfectivaPagoField.Equals(value) <> True) Then
                    Me.FechaEfectivaPagoField = value
                    Me.RaisePropertyChanged("FechaEfectivaPago")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>
        Public Property Monto() As Decimal
            Get
                Return Me.MontoField
            End Get
            Set(ByVal value As Decimal)
                ' Decimal.Equals compares numeric value, not scale. If the field holds 1.0 and
                ' 1.00 is assigned, they are equal, so the field keeps 1.0 and no event fires.
                If (Me.MontoField.Equals(value) <> True) Then
                    Me.MontoField = value
                    Me.RaisePropertyChanged("Monto")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>
        Public Property Status() As String
            Get
                Return Me.StatusField
            End Get
            Set(ByVal value As String)
                ' Reference comparison, as in the other string setters: an identical text held in
                ' a new instance is stored and reported.
                If (Object.ReferenceEquals(Me.StatusField, value) <> True) Then
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>
        Public Property FechaCancelacion() As Date
            Get
                Return Me.FechaCancelacionField
            End Get
            Set(ByVal value As Date)
                If (Me.FechaCancelacionField.Equals(value) <> True) Then
                    Me.FechaCancelacionField = value
                    Me.RaisePropertyChanged("FechaCancelacion")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>
        Public Property Cuenta() As Integer
            Get
                Return Me.CuentaField
            End Get
            Set(ByVal value As Integer)
                ' Value comparison on the Integer; for example, changing from 0 to 0 is ignored,
                ' while changing from 0 to 5 stores 5 and raises "Cuenta".
                If (Me.CuentaField.Equals(value) <> True) Then
                    Me.CuentaField = value
                    Me.RaisePropertyChanged("Cuenta")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>
        Public Property MedioDePago() As String
            Get
                Return Me.MedioDePagoField
            End Get
            Set(ByVal value As String)
                ' Payment means is free text with no check against a fixed set of values.
                If (Object.ReferenceEquals(Me.MedioDePagoField, value) <> True) Then
                    Me.MedioDePagoField = value
                    Me.RaisePropertyChanged("MedioDePago")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 8 makes Errores the last element of this contract, after MedioDePago at Order 7.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)> _
        Public Property Errores() As Mensajes
            Get
                Return Me.ErroresField
            End Get
            Set(ByVal value As Mensajes)
                ' Replacing the Mensajes instance raises "Errores"; editing the existing instance
                ' does not.
                If (Object.ReferenceEquals(Me.ErroresField, value) <> True) Then
                    Me.ErroresField = value
                    Me.RaisePropertyChanged("Errores")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Invoked only from setters whose value actually changed, so each event here means the
        ''' backing field was replaced.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Holds a single vehicle-type string and nothing else. Because there is only one member, its
    ''' Order has no effect on the wire layout.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerVehiculosParametrosDC", [Namespace]:="http://hdi.com.mx/services/public"), _
System.SerializableAttribute()> _
    Public Class ObtenerVehiculosParametrosDC
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' Optional for formatter serialization; left at Nothing when the stream lacks it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private TipoVehiculoField As String

        ''' <summary>
        ''' Carries unknown elements across a read-then-write cycle. The setter does not notify
        ''' listeners.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(False)> _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' No Order is needed with one member. Adding a second member without Order would sort the
        ''' two alphabetically.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property TipoVehiculo() As String
            Get
                Return Me.TipoVehiculoField
            End Get
            Set(ByVal value As String)
                ' Skips the assignment and notification only when the same instance, or Nothing
                ' over Nothing, is assigned.
                If (Object.ReferenceEquals(Me.TipoVehiculoField, value) <> True) Then
                    Me.TipoVehiculoField = value
                    Me.RaisePropertyChanged("TipoVehiculo")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raises PropertyChanged with this instance as sender; with no subscribers nothing
        ''' happens.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
