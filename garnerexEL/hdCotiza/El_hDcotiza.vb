' Declares data contract classes and list-based collection contracts that carry agency,
' identifier, status, validity-date, payment and vehicle values, all under one shared contract
' namespace. Four classes hold scalar or nested values in private backing fields exposed through
' DataMember properties. Each setter raises PropertyChanged only when the new value differs from
' the stored one, so observers see real changes only. The Order values on the members fix the XML
' element sequence that DataContractSerializer writes and expects when reading. Four collection
' classes inherit List(Of T) unchanged, with attributes that only rename the collection element
' and its items.
Namespace hdCotiza

    ''' <summary>
    ''' Carries both Serializable and DataContract, so it can go through the field-based formatter
    ''' path and the DataContractSerializer path, and each path reads different attributes.
    ''' DebuggerStepThrough makes the debugger step over these members instead of into them.
    ''' </summary>
    <Serializable>
    <System.Diagnostics.DebuggerStepThrough>
    <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")>
    <System.Runtime.Serialization.DataContract(Name:="SolicitudPolizaInfo", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class SolicitudPolizaInfo
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' NonSerialized keeps this field out of the field-based formatter path only.
        ''' DataContractSerializer still fills and writes it through the ExtensionData property.
        ''' </summary>
        <NonSerialized>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField lets the field-based formatter read streams that lack this field without
        ''' failing; the field then stays Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField>
        Private IdAgenciaField As String

        <System.Runtime.Serialization.OptionalField>
        Private IdPolizaField As String

        ''' <summary>
        ''' Defaults to 0 when the incoming data has no IdCertificado element, because no DataMember
        ''' here sets IsRequired.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField>
        Private IdCertificadoField As Integer

        ''' <summary>
        ''' DataContractSerializer stores here any elements it reads but cannot match to a
        ''' DataMember. It writes them back out on the next serialization, so data from a newer
        ''' contract survives a read and write round trip through this class.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal Value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = Value
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember()>
        Public Property IdAgencia As String
            Get
                Return Me.IdAgenciaField
            End Get
            Set(ByVal value As String)
                ' ReferenceEquals compares instances, not text. Assigning a different String
                ' object with the same characters still counts as a change: the field is replaced
                ' and the event fires. Setting Nothing over Nothing does neither.
                If (Object.ReferenceEquals(Me.IdAgenciaField, value) <> True) Then
                    Me.IdAgenciaField = value
                    ' Raised after the field is updated, so a handler that reads IdAgencia sees
                    ' the new value.
                    Me.RaisePropertyChanged("IdAgencia")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember()>
        Public Property IdPoliza As String
            Get
                Return Me.IdPolizaField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.IdPolizaField, value) <> True) Then
                    Me.IdPolizaField = value
                    Me.RaisePropertyChanged("IdPoliza")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=2)>
        Public Property IdCertificado As Integer
            Get
                Return Me.IdCertificadoField
            End Get
            Set(ByVal value As Integer)
                ' Integer.Equals compares by value, so assigning the current number again, for
                ' example 5 over 5, leaves the field alone and raises nothing.
                If (Me.IdCertificadoField.Equals(value) <> True) Then
                    Me.IdCertificadoField = value
                    Me.RaisePropertyChanged("IdCertificado")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Only the setters in this class raise this event. Setting a property during
        ''' deserialization also runs the setter, but no handler can be attached to an object that
        ''' is still being created.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' In Visual Basic, RaiseEvent does nothing when no handler is attached, so no null check
        ''' is needed. Handlers run synchronously on the thread that called the setter, before the
        ''' setter returns. Protected lets a derived class raise the event for its own members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Adds no members to List(Of PolizaInfoGeneral). Name and ItemName are the same, so the outer
    ''' element and each item element share the name PolizasInfoGeneral. Add, Remove and the other
    ''' list operations raise no change notification, and PropertyChanged from the items is not
    ''' forwarded.
    ''' </summary>
    <Serializable>
    <System.Diagnostics.DebuggerStepThrough>
    <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")>
    <System.Runtime.Serialization.CollectionDataContractAttribute(Name:="PolizasInfoGeneral", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="PolizasInfoGeneral")> _
    Public Class PolizasInfoGeneral
        Inherits System.Collections.Generic.List(Of PolizaInfoGeneral)
    End Class

    ''' <summary>
    ''' DataContractSerializer writes members without Order first, in alphabetical order, then the
    ''' rest by ascending Order. Here that gives IdAgencia, IdPoliza, then IdCertificado (2) through
    ''' FormaPago (9). Changing an Order value or a member name changes the element sequence, and an
    ''' element that arrives out of sequence is not read into its member.
    ''' </summary>
    <Serializable>
    <System.Diagnostics.DebuggerStepThrough>
    <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")>
    <System.Runtime.Serialization.DataContract(Name:="PolizaInfoGeneral", [Namespace]:="http://hdi.com.mx/services/public")>
    Public Class PolizaInfoGeneral
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Kept out of the field-based formatter path. Only DataContractSerializer fills it,
        ''' through ExtensionData.
        ''' </summary>
        <NonSerialized>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalField>
        Private IdAgenciaField As String

        <System.Runtime.Serialization.OptionalField>
        Private IdPolizaField As String

        <System.Runtime.Serialization.OptionalField>
        Private IdCertificadoField As Integer

        ''' <summary>
        ''' Holds a number and is separate from the Estatus text. Setting one does not update the
        ''' other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField>
        Private IdEstatusField As Integer

        <System.Runtime.Serialization.OptionalField>
        Private EstatusField As String

        ''' <summary>
        ''' Defaults to Date.MinValue when the incoming data omits InicioVigencia. Nothing in this
        ''' class checks that InicioVigencia comes before FinVigencia.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField>
        Private InicioVigenciaField As Date

        <System.Runtime.Serialization.OptionalField>
        Private FinVigenciaField As Date

        <System.Runtime.Serialization.OptionalField>
        Private PaqueteField As String

        <System.Runtime.Serialization.OptionalField>
        Private FrecuenciaPagoField As String

        <System.Runtime.Serialization.OptionalField>
        Private FormaPagoField As String

        ''' <summary>
        ''' Keeps unmatched incoming elements so that serializing this object again writes them back
        ''' unchanged.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal Value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = Value
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember()>
        Public Property IdAgencia As String
            Get
                Return Me.IdAgenciaField
            End Get
            Set(ByVal value As String)
                ' Compares by reference, so a new String instance with identical text is stored
                ' and announced as a change.
                If (Object.ReferenceEquals(Me.IdAgenciaField, value) <> True) Then
                    Me.IdAgenciaField = value
                    Me.RaisePropertyChanged("IdAgencia")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember()>
        Public Property IdPoliza As String
            Get
                Return Me.IdPolizaField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.IdPolizaField, value) <> True) Then
                    Me.IdPolizaField = value
                    Me.RaisePropertyChanged("IdPoliza")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=2)>
        Public Property IdCertificado As Integer
            Get
                Return Me.IdCertificadoField
            End Get
            Set(ByVal value As Integer)
                ' Compares by value. An unchanged number causes no assignment and no event.
                If (Me.IdCertificadoField.Equals(value) <> True) Then
                    Me.IdCertificadoField = value
                    Me.RaisePropertyChanged("IdCertificado")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=3)>
        Public Property IdEstatus As Integer
            Get
                Return Me.IdEstatusField
            End Get
            Set(ByVal value As Integer)
                ' Same value-based check as IdCertificado. Going from the default 0 to 0 raises
                ' nothing.
                If (Me.IdEstatusField.Equals(value) <> True) Then
                    Me.IdEstatusField = value
                    Me.RaisePropertyChanged("IdEstatus")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=4)>
        Public Property Estatus As String
            Get
                Return Me.EstatusField
            End Get
            Set(ByVal value As String)
                ' Reference comparison again. Assigning Nothing over an existing text counts as a
                ' change and raises the event.
                If (Object.ReferenceEquals(Me.EstatusField, value) <> True) Then
                    Me.EstatusField = value
                    Me.RaisePropertyChanged("Estatus")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=5)>
        Public Property InicioVigencia As Date
            Get
                Return Me.InicioVigenciaField
            End Get
            Set(ByVal value As Date)
                ' Date.Equals compares only the tick count and ignores Kind. Assigning the same
                ' instant marked Utc over a Local value with equal ticks keeps the old value and
                ' its Kind, and raises no event.
                If (Me.InicioVigenciaField.Equals(value) <> True) Then
                    Me.InicioVigenciaField = value
                    Me.RaisePropertyChanged("InicioVigencia")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=6)>
        Public Property FinVigencia As Date
            Get
                Return Me.FinVigenciaField
            End Get
            Set(ByVal value As Date)
                ' Same tick-only comparison as InicioVigencia, so a Kind-only difference is
                ' neither stored nor announced.
                If (Me.FinVigenciaField.Equals(value) <> True) Then
                    Me.FinVigenciaField = value
                    Me.RaisePropertyChanged("FinVigencia")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=7)>
        Public Property Paquete As String
            Get
                Return Me.PaqueteField
            End Get
            Set(ByVal value As String)
                ' The event name passed below must match the property name exactly, because
                ' binding code matches on that string.
                If (Object.ReferenceEquals(Me.PaqueteField, value) <> True) Then
                    Me.PaqueteField = value
                    Me.RaisePropertyChanged("Paquete")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=8)>
        Public Property FrecuenciaPago As String
            Get
                Return Me.FrecuenciaPagoField
            End Get
            Set(ByVal value As String)
                ' Reference comparison. Any new String instance replaces the field, even when its
                ' text is unchanged.
                If (Object.ReferenceEquals(Me.FrecuenciaPagoField, value) <> True) Then
                    Me.FrecuenciaPagoField = value
                    Me.RaisePropertyChanged("FrecuenciaPago")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=9)>
        Public Property FormaPago As String
            Get
                Return Me.FormaPagoField
            End Get
            Set(ByVal value As String)
                ' Ends the ordered sequence at Order 9. A member added after it should use a
                ' higher Order to keep the existing sequence intact.
                If (Object.ReferenceEquals(Me.FormaPagoField, value) <> True) Then
                    Me.FormaPagoField = value
                    Me.RaisePropertyChanged("FormaPago")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Used by all ten data member setters of this class. ExtensionData raises no event when it
        ''' is set.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Does nothing when no handler is attached, and otherwise calls the handlers synchronously
        ''' before the setter returns.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Adds no behaviour to List(Of ReciboInfo). Outer and item elements are both named
    ''' RecibosInfo, and changes to the list are not announced.
    ''' </summary>
    <Serializable>
    <System.Diagnostics.DebuggerStepThrough>
    <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")>
    <System.Runtime.Serialization.CollectionDataContractAttribute(Name:="RecibosInfo", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="RecibosInfo")> _
    Public Class RecibosInfo
        Inherits System.Collections.Generic.List(Of ReciboInfo)

    End Class

    ''' <summary>
    ''' Has two members without Order, IdAgencia and IdRecibo, written first in alphabetical order.
    ''' IdPoliza (2) through PrimaTotal (10) follow by ascending Order. IdPoliza therefore comes
    ''' after IdRecibo here, unlike in the other classes, where it follows IdAgencia directly.
    ''' </summary>
    <Serializable>
    <System.Diagnostics.DebuggerStepThrough>
    <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")>
    <System.Runtime.Serialization.DataContract(Name:="ReciboInfo", [Namespace]:="http://hdi.com.mx/services/public")> _
    Public Class ReciboInfo
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Excluded from the field-based formatter path. Filled only by DataContractSerializer.
        ''' </summary>
        <NonSerialized>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalField>
        Private IdAgenciaField As String

        ''' <summary>
        ''' Defaults to 0 when absent from incoming data.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField>
        Private IdReciboField As Integer

        <System.Runtime.Serialization.OptionalField>
        Private IdPolizaField As String

        <System.Runtime.Serialization.OptionalField>
        Private IdCertificadoField As Integer

        ''' <summary>
        ''' Short limits Consecutivo to -32768 through 32767. A larger value from other code fails
        ''' when it is converted to Short, before the setter runs.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField>
        Private ConsecutivoField As Short

        <System.Runtime.Serialization.OptionalField>
        Private EstatusReciboField As String

        <System.Runtime.Serialization.OptionalField>
        Private InicioVigenciaField As Date

        <System.Runtime.Serialization.OptionalField>
        Private FinVigenciaField As Date

        ''' <summary>
        ''' Defaults to Date.MinValue when absent. Nothing in this class relates it to
        ''' InicioVigencia or FinVigencia.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField>
        Private FechaLimitePagoField As Date

        <System.Runtime.Serialization.OptionalField>
        Private FolioField As String

        ''' <summary>
        ''' Decimal keeps its scale, so 1.0 and 1.00 are different representations of the same
        ''' value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField>
        Private PrimaTotalField As Decimal

        ''' <summary>
        ''' Holds elements that DataContractSerializer could not match, so they are written back
        ''' when this object is serialized again.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal Value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = Value
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember()>
        Public Property IdAgencia As String
            Get
                Return Me.IdAgenciaField
            End Get
            Set(ByVal value As String)
                ' Reference comparison. Equal text in a new String instance still replaces the
                ' field and raises the event.
                If (Object.ReferenceEquals(Me.IdAgenciaField, value) <> True) Then
                    Me.IdAgenciaField = value
                    Me.RaisePropertyChanged("IdAgencia")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember()>
        Public Property IdRecibo As Integer
            Get
                Return Me.IdReciboField
            End Get

            Set(ByVal value As Integer)
                ' Value comparison. Assigning the stored number again is a no-op.
                If (Me.IdReciboField.Equals(value) <> True) Then
                    Me.IdReciboField = value
                    Me.RaisePropertyChanged("IdRecibo")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=2)>
        Public Property IdPoliza As String
            Get
                Return Me.IdPolizaField
            End Get
            Set(ByVal value As String)
                ' Declared with Order 2, so it is written after the two unordered members and not
                ' in its place in the source.
                If (Object.ReferenceEquals(Me.IdPolizaField, value) <> True) Then
                    Me.IdPolizaField = value
                    Me.RaisePropertyChanged("IdPoliza")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=3)>
        Public Property IdCertificado As Integer
            Get
                Return Me.IdCertificadoField
            End Get
            Set(ByVal value As Integer)
                ' An unchanged value leaves the field as it is and announces nothing.
                If (Me.IdCertificadoField.Equals(value) <> True) Then
                    Me.IdCertificadoField = value
                    Me.RaisePropertyChanged("IdCertificado")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=4)>
        Public Property Consecutivo As Short
            Get
                Return Me.ConsecutivoField
            End Get
            Set(ByVal value As Short)
                ' Short.Equals compares by value. Assigning 3 over 3 does nothing.
                If (Me.ConsecutivoField.Equals(value) <> True) Then
                    Me.ConsecutivoField = value
                    Me.RaisePropertyChanged("Consecutivo")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=5)>
        Public Property EstatusRecibo As String
            Get
                Return Me.EstatusReciboField
            End Get
            Set(ByVal value As String)
                ' Setting Nothing where text was stored counts as a change and raises
                ' EstatusRecibo.
                If (Object.ReferenceEquals(Me.EstatusReciboField, value) <> True) Then
                    Me.EstatusReciboField = value
                    Me.RaisePropertyChanged("EstatusRecibo")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=6)>
        Public Property InicioVigencia As Date
            Get
                Return Me.InicioVigenciaField
            End Get
            Set(ByVal value As Date)
                ' Tick-only comparison. A value that differs from the stored one only in Kind is
                ' dropped without an event.
                If (Me.InicioVigenciaField.Equals(value) <> True) Then
                    Me.InicioVigenciaField = value
                    Me.RaisePropertyChanged("InicioVigencia")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=7)>
        Public Property FinVigencia As Date
            Get
                Return Me.FinVigenciaField
            End Get
            Set(ByVal value As Date)
                ' Same tick-only check as InicioVigencia.
                If (Me.FinVigenciaField.Equals(value) <> True) Then
                    Me.FinVigenciaField = value
                    Me.RaisePropertyChanged("FinVigencia")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=8)>
        Public Property FechaLimitePago As Date
            Get
                Return Me.FechaLimitePagoField
            End Get
            Set(ByVal value As Date)
                ' A change of Kind alone is ignored here as well, so the stored Kind stays
                ' whatever was first assigned.
                If (Me.FechaLimitePagoField.Equals(value) <> True) Then
                    Me.FechaLimitePagoField = value
                    Me.RaisePropertyChanged("FechaLimitePago")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=9)>
        Public Property Folio As String
            Get
                Return Me.FolioField
            End Get
            Set(ByVal value As String)
                ' Any new String instance is treated as a change, whatever its text.
                If (Object.ReferenceEquals(Me.FolioField, value) <> True) Then
                    Me.FolioField = value
                    Me.RaisePropertyChanged("Folio")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMember(Order:=10)>
        Public Property PrimaTotal As Decimal
            Get
                ' Returns the stored Decimal with the scale it had when it was last accepted by
                ' the setter.
                Return Me.PrimaTotalField
            End Get
            Set(ByVal value As Decimal)
                ' Decimal.Equals compares numeric value only. With 100.0 stored, assigning 100.00
                ' is treated as equal: the field keeps 100.0 and no event fires. Assigning 100.01
                ' replaces it and raises PrimaTotal.
                If (Me.PrimaTotalField.Equals(value) <> True) Then
                    Me.PrimaTotalField = value
                    Me.RaisePropertyChanged("PrimaTotal")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Raised by the eleven data member setters of this class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Does nothing when no handler is attached. Handlers run before the calling setter
        ''' returns.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Adds no members to List(Of PaqueteTarificarExpress). Outer and item elements are both named
    ''' PaquetesTarificarExpress, and changes to the list are not announced.
    ''' </summary>
    <Serializable>
    <System.Diagnostics.DebuggerStepThrough>
    <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")>
    <System.Runtime.Serialization.CollectionDataContractAttribute(Name:="PaquetesTarificarExpress", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="PaquetesTarificarExpress")> _
    Public Class PaquetesTarificarExpress
        Inherits System.Collections.Generic.List(Of PaqueteTarificarExpress)

    End Class


    ''' <summary>
    ''' Its members start at Order 1, not 2. The sequence is idVehiculo (no Order) first, then
    ''' idModelo (1) through DatosAdicionales (10). Conductor and DatosAdicionales hold nested
    ''' objects, so their own contracts are serialized inside these elements.
    ''' </summary>
    <Serializable>
    <System.Diagnostics.DebuggerStepThrough>
    <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")>
    <System.Runtime.Serialization.DataContractAttribute(Name:="CaracteristicasBaseVehiculo", [Namespace]:="http://hdi.com.mx/services/public")> _
    Public Class CaracteristicasBaseVehiculo
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Excluded from the field-based formatter path. Filled only by DataContractSerializer.
        ''' </summary>
        <NonSerialized>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalField>
        Private idVehiculoField As String

        <System.Runtime.Serialization.OptionalField>
        Private idModeloField As Integer

        ''' <summary>
        ''' Defaults to 0 when absent, as do idModelo, idTonelaje and idServicio.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField>
        Private idUsoField As Integer

        <System.Runtime.Serialization.OptionalField>
        Private idTonelajeField As Integer

        <System.Runtime.Serialization.OptionalField>
        Private idServicioField As Integer

        <System.Runtime.Serialization.OptionalField>
        Private numeroSerieField As String

        <System.Runtime.Serialization.OptionalField>
        Private placasField As String

        <System.Runtime.Serialization.OptionalField>
        Private numeroMotorField As String

        <System.Runtime.Serialization.OptionalField>
        Private colorField As String

        ''' <summary>
        ''' Holds a reference, not a copy. Changing members of the object it points to raises
        ''' nothing on this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField>
        Private ConductorField As DatosConductor

        ''' <summary>
        ''' Also a shared reference. Two CaracteristicasBaseVehiculo objects can point at the same
        ''' instance, and a change made through one is seen through the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField>
        Private DatosAdicionalesField As DatosAdicionalesGLM

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal Value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = Value
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property idVehiculo() As String
            Get
                Return Me.idVehiculoField
            End Get
            Set(ByVal value As String)
                ' Reference comparison. A new String instance with the same text counts as a
                ' change.
                If (Object.ReferenceEquals(Me.idVehiculoField, value) <> True) Then
                    Me.idVehiculoField = value
                    Me.RaisePropertyChanged("idVehiculo")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>
        Public Property idModelo() As Integer
            Get
                Return Me.idModeloField
            End Get
            Set(ByVal value As Integer)
                ' Value comparison. An unchanged number is neither reassigned nor announced.
                If (Me.idModeloField.Equals(value) <> True) Then
                    Me.idModeloField = value
                    Me.RaisePropertyChanged("idModelo")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>
        Public Property idUso() As Integer
            Get
                Return Me.idUsoField
            End Get
            Set(ByVal value As Integer)
                If (Me.idUsoField.Equals(value) <> True) Then
                    Me.idUsoField = value
                    Me.RaisePropertyChanged("idUso")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>
        Public Property idTonelaje() As Integer
            Get
                Return Me.idTonelajeField
            End Get
            Set(ByVal value As Integer)
                If (Me.idTonelajeField.Equals(value) <> True) Then
                    Me.idTonelajeField = value
                    Me.RaisePropertyChanged("idTonelaje")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>
        Public Property idServicio() As Integer
            Get
                Return Me.idServicioField
            End Get
            Set(ByVal value As Integer)
                If (Me.idServicioField.Equals(value) <> True) Then
                    Me.idServicioField = value
                    Me.RaisePropertyChanged("idServicio")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>
        Public Property numeroSerie() As String
            Get
                Return Me.numeroSerieField
            End Get
            Set(ByVal value As String)
                ' Reference comparison, so trimmed or rebuilt text that matches the old value
                ' still raises numeroSerie.
                If (Object.ReferenceEquals(Me.numeroSerieField, value) <> True) Then
                    Me.numeroSerieField = value
                    Me.RaisePropertyChanged("numeroSerie")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>
        Public Property placas() As String
            Get
                Return Me.placasField
            End Get
            Set(ByVal value As String)
                ' Nothing here checks the format or length of placas. Whatever text arrives is
                ' stored.
                If (Object.ReferenceEquals(Me.placasField, value) <> True) Then
                    Me.placasField = value
                    Me.RaisePropertyChanged("placas")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>
        Public Property numeroMotor() As String
            Get
                Return Me.numeroMotorField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.numeroMotorField, value) <> True) Then
                    Me.numeroMotorField = value
                    Me.RaisePropertyChanged("numeroMotor")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>
        Public Property color() As String
            Get
                Return Me.colorField
            End Get
            Set(ByVal value As String)
                ' The event name is lowercase "color", matching the property name exactly. Binding
                ' code that matches a differently cased name will not react.
                If (Object.ReferenceEquals(Me.colorField, value) <> True) Then
                    Me.colorField = value
                    Me.RaisePropertyChanged("color")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>
        Public Property Conductor() As DatosConductor
            Get
                Return Me.ConductorField
            End Get
            Set(ByVal value As DatosConductor)
                ' A new DatosConductor instance with the same content counts as a change.
                ' Assigning the instance that is already stored does nothing.
                If (Object.ReferenceEquals(Me.ConductorField, value) <> True) Then
                    Me.ConductorField = value
                    Me.RaisePropertyChanged("Conductor")
                End If
            End Set
        End Property

        '''<summary>
        '''Obtiene o define el valor de la propiedad.
        '''</summary>
        ''' <remarks/>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>
        Public Property DatosAdicionales() As DatosAdicionalesGLM
            Get
                Return Me.DatosAdicionalesField
            End Get
            Set(ByVal value As DatosAdicionalesGLM)
                ' Same reference rule as Conductor. Replacing the object raises the event, while
                ' changing members of the stored object does not.
                If (Object.ReferenceEquals(Me.DatosAdicionalesField, value) <> True) Then
                    Me.DatosAdicionalesField = value
                    Me.RaisePropertyChanged("DatosAdicionales")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Raised only from the eleven data member setters of this class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Does nothing when no handler is attached, and otherwise calls the handlers synchronously
        ''' before the setter returns.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Adds no members to List(Of PaqueteTarificarExpressBroker). Outer and item elements share the
    ''' name PaquetesTarificarExpressBroker, and list changes are not announced.
    ''' </summary>
    <Serializable>
    <System.Diagnostics.DebuggerStepThrough>
    <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")>
    <System.Runtime.Serialization.CollectionDataContractAttribute(Name:="PaquetesTarificarExpressBroker", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="PaquetesTarificarExpressBroker")> _
    Public Class PaquetesTarificarExpressBroker
        Inherits System.Collections.Generic.List(Of PaqueteTarificarExpressBroker)
    End Class

End Namespace
