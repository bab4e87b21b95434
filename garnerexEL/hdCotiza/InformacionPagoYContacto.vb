' Holds the data-contract classes for payment, contact, beneficiary, clause and
' calculation-condition data that a service under one XML namespace sends and receives. Each class
' stores its values in private fields and exposes them through properties marked as data members.
' The serializer reads and writes these properties, so deserialization runs the same setters as
' application code. Each setter stores the value and raises PropertyChanged only when it differs
' from the stored one. The classes do not reference one another and share no state; they repeat
' the same pattern with different members.
Namespace hdCotiza

    ''' <summary>
    ''' The DataContract Name and Namespace set the XML element name and namespace on the wire, so
    ''' they must match the service's contract; renaming the class alone leaves the wire format
    ''' unchanged. Serializable lets field-based formatters handle the type, and those use the
    ''' private fields rather than the properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="InformacionPago", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class InformacionPago
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Keeps any elements in incoming XML that match no data member, so writing the object back
        ''' out emits them again. NonSerialized makes field-based formatting skip it, so after that
        ''' kind of round trip it is Nothing.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField lets a field-based formatter read a stream that lacks this field, leaving
        ''' it at 0 instead of failing; the same holds for every OptionalField member in this
        ''' namespace.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idBancoField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idTipoTarjetaField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numCuentaHabienteField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nombreTitularTarjetaField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numSucursalField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numPlazaField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numVencimientoTarjetaField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numCodigoSeguridadField As String

        ''' <summary>
        ''' Nullable gives three states: Nothing when the element was absent or never set, and an
        ''' explicit True or False otherwise.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private activarEmitirDespuesDePagarField As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Unlike the data properties, this setter assigns without comparing and raises no event,
        ''' because it is not a data member and bindings never watch it.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Members without Order are written first in alphabetical order, here idBanco,
        ''' idTipoTarjeta, numCuentaHabiente. Members with Order 3 through 8 follow in ascending
        ''' order. Adding or changing Order changes the element sequence the other side expects.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property idBanco() As Integer
            Get
                Return Me.idBancoField
            End Get
            Set
                ' Integer.Equals compares by value. Setting 5 over 5 raises nothing, and setting 0
                ' over 5 raises one event.
                If (Me.idBancoField.Equals(value) <> True) Then
                    Me.idBancoField = value
                    Me.RaisePropertyChanged("idBanco")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property idTipoTarjeta() As Integer
            Get
                Return Me.idTipoTarjetaField
            End Get
            Set
                If (Me.idTipoTarjetaField.Equals(value) <> True) Then
                    Me.idTipoTarjetaField = value
                    Me.RaisePropertyChanged("idTipoTarjeta")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property numCuentaHabiente() As String
            Get
                Return Me.numCuentaHabienteField
            End Get
            Set
                ' ReferenceEquals compares instances, not text. A different String instance with
                ' identical characters counts as a change and raises the event. Assigning the same
                ' instance, or Nothing over Nothing, does not raise it.
                If (Object.ReferenceEquals(Me.numCuentaHabienteField, value) <> True) Then
                    Me.numCuentaHabienteField = value
                    Me.RaisePropertyChanged("numCuentaHabiente")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 3 places this after the three unordered members. The Order values need not start
        ''' at 0 or be consecutive; only their relative order matters.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property nombreTitularTarjeta() As String
            Get
                Return Me.nombreTitularTarjetaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.nombreTitularTarjetaField, value) <> True) Then
                    Me.nombreTitularTarjetaField = value
                    Me.RaisePropertyChanged("nombreTitularTarjeta")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property numSucursal() As String
            Get
                Return Me.numSucursalField
            End Get
            Set
                If (Object.ReferenceEquals(Me.numSucursalField, value) <> True) Then
                    Me.numSucursalField = value
                    Me.RaisePropertyChanged("numSucursal")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property numPlaza() As String
            Get
                Return Me.numPlazaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.numPlazaField, value) <> True) Then
                    Me.numPlazaField = value
                    Me.RaisePropertyChanged("numPlaza")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property numVencimientoTarjeta() As String
            Get
                Return Me.numVencimientoTarjetaField
            End Get
            Set
                ' The value is kept as given with no format or length check, so an empty string,
                ' Nothing or any text is stored and serialized unchanged.
                If (Object.ReferenceEquals(Me.numVencimientoTarjetaField, value) <> True) Then
                    Me.numVencimientoTarjetaField = value
                    Me.RaisePropertyChanged("numVencimientoTarjeta")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public Property numCodigoSeguridad() As String
            Get
                Return Me.numCodigoSeguridadField
            End Get
            Set
                ' Like every String member here, this is stored and sent exactly as assigned. When
                ' the element is absent on input, it stays Nothing.
                If (Object.ReferenceEquals(Me.numCodigoSeguridadField, value) <> True) Then
                    Me.numCodigoSeguridadField = value
                    Me.RaisePropertyChanged("numCodigoSeguridad")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public Property activarEmitirDespuesDePagar() As System.Nullable(Of Boolean)
            Get
                Return Me.activarEmitirDespuesDePagarField
            End Get
            Set
                ' Nullable.Equals treats Nothing and Nothing as equal, so no event is raised.
                ' Setting True over Nothing, or False over True, raises one event.
                If (Me.activarEmitirDespuesDePagarField.Equals(value) <> True) Then
                    Me.activarEmitirDespuesDePagarField = value
                    Me.RaisePropertyChanged("activarEmitirDespuesDePagar")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Handlers run synchronously inside the setter, after the field has been assigned, so a
        ''' handler that reads the property sees the new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters work on a new instance
        ''' and during deserialization. It is Protected so derived classes can notify for their own
        ''' members. The name passed must match the property name exactly or bindings will not
        ''' refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Contact data follows the same compare-then-notify pattern. Every member is a String, so an
    ''' element missing from the input leaves that property Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="InformacionContacto", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class InformacionContacto
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds XML elements that match none of the six contact members, so they survive a
        ''' read-then-write cycle.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private apellidoPaternoField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private apellidoMaternoField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nombresField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private telefonoCasaField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private telefonoOficinaField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private correoElectronicoField As String

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Only this member has no Order, so it is written first. Then come Order 1 to 5:
        ''' apellidoMaterno, nombres, telefonoCasa, telefonoOficina, correoElectronico.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property apellidoPaterno() As String
            Get
                Return Me.apellidoPaternoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.apellidoPaternoField, value) <> True) Then
                    Me.apellidoPaternoField = value
                    Me.RaisePropertyChanged("apellidoPaterno")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property apellidoMaterno() As String
            Get
                Return Me.apellidoMaternoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.apellidoMaternoField, value) <> True) Then
                    Me.apellidoMaternoField = value
                    Me.RaisePropertyChanged("apellidoMaterno")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property nombres() As String
            Get
                Return Me.nombresField
            End Get
            Set
                If (Object.ReferenceEquals(Me.nombresField, value) <> True) Then
                    Me.nombresField = value
                    Me.RaisePropertyChanged("nombres")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property telefonoCasa() As String
            Get
                Return Me.telefonoCasaField
            End Get
            Set
                ' The phone fields are Strings, so leading zeros and separators stay exactly as
                ' supplied; no digits-only check is made.
                If (Object.ReferenceEquals(Me.telefonoCasaField, value) <> True) Then
                    Me.telefonoCasaField = value
                    Me.RaisePropertyChanged("telefonoCasa")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property telefonoOficina() As String
            Get
                Return Me.telefonoOficinaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.telefonoOficinaField, value) <> True) Then
                    Me.telefonoOficinaField = value
                    Me.RaisePropertyChanged("telefonoOficina")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property correoElectronico() As String
            Get
                Return Me.correoElectronicoField
            End Get
            Set
                ' The same instance-based comparison applies. Re-assigning an address read from a
                ' new source raises the event even when the text is unchanged.
                If (Object.ReferenceEquals(Me.correoElectronicoField, value) <> True) Then
                    Me.correoElectronicoField = value
                    Me.RaisePropertyChanged("correoElectronico")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Two values are paired under the same contract pattern: one String and one Integer, each
    ''' notifying on change.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="InformacionDXN", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class InformacionDXN
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' The data members have no Name, so the property names, with their capital I, are the wire
        ''' element names. Incoming XML must match that casing or the values stay at their defaults.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdAseguradoEmpresaField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdFrecuenciaNominaField As Integer

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Both members lack Order, so they are written alphabetically: IdAseguradoEmpresa comes
        ''' before IdFrecuenciaNomina because A sorts before F.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdAseguradoEmpresa() As String
            Get
                Return Me.IdAseguradoEmpresaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdAseguradoEmpresaField, value) <> True) Then
                    Me.IdAseguradoEmpresaField = value
                    Me.RaisePropertyChanged("IdAseguradoEmpresa")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdFrecuenciaNomina() As Integer
            Get
                Return Me.IdFrecuenciaNominaField
            End Get
            Set
                ' When the element is absent, the Integer stays 0. A receiver cannot tell that
                ' apart from an explicit 0, unlike the Nullable member in InformacionPago.
                If (Me.IdFrecuenciaNominaField.Equals(value) <> True) Then
                    Me.IdFrecuenciaNominaField = value
                    Me.RaisePropertyChanged("IdFrecuenciaNomina")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Two String members form this contract, written as tipoBeneficiario (no Order) then
    ''' nombreCompleto (Order 1).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BeneficiarioPreferente", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class BeneficiarioPreferente
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private tipoBeneficiarioField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nombreCompletoField As String

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property tipoBeneficiario() As String
            Get
                Return Me.tipoBeneficiarioField
            End Get
            Set
                ' Any string is accepted, including Nothing and empty; the setter does not check
                ' it against a fixed set.
                If (Object.ReferenceEquals(Me.tipoBeneficiarioField, value) <> True) Then
                    Me.tipoBeneficiarioField = value
                    Me.RaisePropertyChanged("tipoBeneficiario")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property nombreCompleto() As String
            Get
                Return Me.nombreCompletoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.nombreCompletoField, value) <> True) Then
                    Me.nombreCompletoField = value
                    Me.RaisePropertyChanged("nombreCompleto")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Three String members form this contract, serialized as idClausula, then descripcion (Order
    ''' 1), then texto (Order 2).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Clausula", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class Clausula
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' The identifier is a String, not a number, so a value such as "007" keeps its leading
        ''' zeros and is compared by instance, not numerically.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idClausulaField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private descripcionField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private textoField As String

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property idClausula() As String
            Get
                Return Me.idClausulaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idClausulaField, value) <> True) Then
                    Me.idClausulaField = value
                    Me.RaisePropertyChanged("idClausula")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.descripcionField, value) <> True) Then
                    Me.descripcionField = value
                    Me.RaisePropertyChanged("descripcion")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property texto() As String
            Get
                Return Me.textoField
            End Get
            Set
                ' Long text is stored by reference. Assigning a new instance with the same content
                ' raises the event again, and handlers that re-render text will run each time.
                If (Object.ReferenceEquals(Me.textoField, value) <> True) Then
                    Me.textoField = value
                    Me.RaisePropertyChanged("texto")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Three Decimal amounts form this contract, written as derechoPoliza, then cesionComision
    ''' (Order 1), then ajuste (Order 2). Each defaults to 0 when absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CondicionesCalculo", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class CondicionesCalculo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' No range is enforced, so negative or zero amounts are stored and sent as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private derechoPolizaField As Decimal

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private cesionComisionField As Decimal

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ajusteField As Decimal

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property derechoPoliza() As Decimal
            Get
                Return Me.derechoPolizaField
            End Get
            Set
                ' Decimal.Equals compares numerically. Setting 10.50 over 10.5 counts as equal, so
                ' no event is raised and the field keeps 10.5 with its original scale, which is
                ' then what gets serialized.
                If (Me.derechoPolizaField.Equals(value) <> True) Then
                    Me.derechoPolizaField = value
                    Me.RaisePropertyChanged("derechoPoliza")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property cesionComision() As Decimal
            Get
                Return Me.cesionComisionField
            End Get
            Set
                If (Me.cesionComisionField.Equals(value) <> True) Then
                    Me.cesionComisionField = value
                    Me.RaisePropertyChanged("cesionComision")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property ajuste() As Decimal
            Get
                Return Me.ajusteField
            End Get
            Set
                ' The value is stored exactly as given, with no sign check, so negative values are
                ' kept. The same numeric comparison applies: 0.0 over 0 raises nothing.
                If (Me.ajusteField.Equals(value) <> True) Then
                    Me.ajusteField = value
                    Me.RaisePropertyChanged("ajuste")
                End If
            End Set
        End Property

        ''' <summary>
        ''' As in the other classes, handlers run in the setter's thread, synchronously, once per
        ''' actual change.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Called only after the field is updated, so listeners never observe the old value through
        ''' the property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
