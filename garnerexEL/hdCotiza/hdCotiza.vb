' Defines serializable data contracts that DataContractSerializer reads and writes as XML. The
' nested types form a tree: a Cobertura holds its Deducibles, ListaSumasAseguradas,
' ProveedoresAsistencia and InformacionSumasAseguradas, and a DatosFormasPagos holds Totales and
' Recibos. Every non-collection class follows one pattern: a private backing field per member, and
' a property whose setter writes the field and then raises PropertyChanged only when the new value
' differs. Each of those classes also has an ExtensionData slot that keeps unknown XML elements
' through a read-then-write round trip. The collection classes are bare List subclasses whose XML
' shape comes entirely from their attributes, and no call order is required because the only
' internal calls are setters invoking RaisePropertyChanged.
Namespace hdCotiza

    ''' <summary>
    ''' Both members lack an Order, so DataContractSerializer writes them alphabetically:
    ''' PorcentajeAjuste before TipoAjuste. A fresh instance holds 0 for both, and assigning 0 first
    ''' raises no event because the setters see no change.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="Ajuste", [Namespace]:="http://hdi.com.mx/services/public")> _
    Public Class Ajuste
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds XML elements found during deserialization that match no member of this contract,
        ''' so writing the object back out reproduces them. NonSerialized keeps it out of binary
        ''' serialization under the Serializable attribute, so that path drops those extra elements.
        ''' </summary>
        <System.NonSerialized()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField lets binary deserialization accept a stream that lacks this field, leaving
        ''' it at its default of 0 instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private PorcentajeAjusteField As Decimal

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private TipoAjusteField As Integer

        ''' <summary>
        ''' Satisfies IExtensibleDataObject; the serializer sets and reads it directly, and unlike
        ''' the data members it raises no PropertyChanged.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' DataMember without a Name, so the XML element takes the property name PorcentajeAjuste.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property PorcentajeAjuste() As Decimal
            Get
                Return Me.PorcentajeAjusteField
            End Get
            Set(value As Decimal)
                ' Decimal.Equals compares numeric value, so changing 1.0 to 1.00 counts as no
                ' change: the field keeps 1.0 with its original scale and no event fires. Any
                ' other value is stored first and announced second, so handlers that read the
                ' property see the new value.
                If (Me.PorcentajeAjusteField.Equals(value) <> True) Then
                    Me.PorcentajeAjusteField = value
                    Me.RaisePropertyChanged("PorcentajeAjuste")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property TipoAjuste() As Integer
            Get
                Return Me.TipoAjusteField
            End Get
            Set(value As Integer)
                ' Same guard for an Integer: assigning 3 twice in a row raises PropertyChanged
                ' once.
                If (Me.TipoAjusteField.Equals(value) <> True) Then
                    Me.TipoAjusteField = value
                    Me.RaisePropertyChanged("TipoAjuste")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Raised only through RaisePropertyChanged, after a member's field has already been
        ''' updated.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so derived classes can announce their own members through the same event. With
        ''' no handlers attached, RaiseEvent does nothing, so no null check is needed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The argument carries the name exactly as passed, so listeners match on these literal
            ' strings and a renamed property must keep its literal in step.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Two Integer members without Order, serialized alphabetically as DeducibleDM then
    ''' DeducibleRT. DataMember is not marked required, so a missing element on read leaves its
    ''' member at 0.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="CondicionesTarificar", [Namespace]:="http://hdi.com.mx/services/public")> _
    Public Class CondicionesTarificar
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Same extension-data slot as in Ajuste, excluded from binary serialization.
        ''' </summary>
        <System.NonSerialized()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private DeducibleDMField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private DeducibleRTField As Integer

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property DeducibleDM() As Integer
            Get
                Return Me.DeducibleDMField
            End Get
            Set(value As Integer)
                ' The event fires only when the stored Integer actually changes.
                If (Me.DeducibleDMField.Equals(value) <> True) Then
                    Me.DeducibleDMField = value
                    Me.RaisePropertyChanged("DeducibleDM")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property DeducibleRT() As Integer
            Get
                Return Me.DeducibleRTField
            End Get
            Set(value As Integer)
                ' Each setter checks only its own field, so changing DeducibleRT never raises a
                ' notification for DeducibleDM.
                If (Me.DeducibleRTField.Equals(value) <> True) Then
                    Me.DeducibleRTField = value
                    Me.RaisePropertyChanged("DeducibleRT")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Called only by this class's two setters; with no subscriber the call has no effect.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' A List of Cobertura serialized as a collection contract. ItemName gives every item element
    ''' the name Coberturas, the same as the collection itself. Adding or removing items raises no
    ''' PropertyChanged on any owner, since List offers no change notification.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="Coberturas", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Coberturas")> _
    Public Class Coberturas
        Inherits System.Collections.Generic.List(Of Cobertura)

    End Class

    ''' <summary>
    ''' Groups two Integer identifiers and a description with nested Totales and Recibos objects.
    ''' IdFormaPago has no Order and is written first; the rest follow by Order 1 to 4:
    ''' DescripcionFormaPago, TotalesFP, RecibosFP, IdPaquete.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosFormasPagos", [Namespace]:="http://hdi.com.mx/services/public")> _
    Public Class DatosFormasPagos
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Unknown-element store for DataContract round trips, skipped by binary serialization.
        ''' </summary>
        <System.NonSerialized()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private IdFormaPagoField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private DescripcionFormaPagoField As String

        ''' <summary>
        ''' Nested Totales held by reference; Nothing until a setter or the serializer assigns it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private TotalesFPField As Totales

        ''' <summary>
        ''' Only the reference to the Recibos is held here, so changes made inside that object raise
        ''' events on the Recibos instance, not on this one.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private RecibosFPField As Recibos

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private IdPaqueteField As Integer

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' No Order, so this element precedes every ordered member in the XML.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property IdFormaPago() As Integer
            Get
                Return Me.IdFormaPagoField
            End Get
            Set(value As Integer)
                If (Me.IdFormaPagoField.Equals(value) <> True) Then
                    Me.IdFormaPagoField = value
                    Me.RaisePropertyChanged("IdFormaPago")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 1 places this element right after IdFormaPago.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)> _
        Public Property DescripcionFormaPago() As String
            Get
                Return Me.DescripcionFormaPagoField
            End Get
            Set(value As String)
                ' Strings are compared by reference, not by content. Assigning a different String
                ' instance with the same text still stores it and raises the event, while
                ' reassigning the same instance, or Nothing over Nothing, does nothing.
                If (Object.ReferenceEquals(Me.DescripcionFormaPagoField, value) <> True) Then
                    Me.DescripcionFormaPagoField = value
                    Me.RaisePropertyChanged("DescripcionFormaPago")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)> _
        Public Property TotalesFP() As Totales
            Get
                Return Me.TotalesFPField
            End Get
            Set(value As Totales)
                ' Replacing the Totales instance notifies; mutating the current instance does not,
                ' because only the reference is compared.
                If (Object.ReferenceEquals(Me.TotalesFPField, value) <> True) Then
                    Me.TotalesFPField = value
                    Me.RaisePropertyChanged("TotalesFP")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 3 places the Recibos element before IdPaquete.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)> _
        Public Property RecibosFP() As Recibos
            Get
                Return Me.RecibosFPField
            End Get
            Set(value As Recibos)
                If (Object.ReferenceEquals(Me.RecibosFPField, value) <> True) Then
                    Me.RecibosFPField = value
                    Me.RaisePropertyChanged("RecibosFP")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 4 makes this the last element written for this contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)> _
        Public Property IdPaquete() As Integer
            Get
                Return Me.IdPaqueteField
            End Get
            Set(value As Integer)
                If (Me.IdPaqueteField.Equals(value) <> True) Then
                    Me.IdPaqueteField = value
                    Me.RaisePropertyChanged("IdPaquete")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Subscribers receive one of the five data member names listed in the setters above.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Shared by all five setters, each passing its own property name literal.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds scalar members plus four nested references. Regla lacks an Order and is written first,
    ''' and the others follow by Order 1 through 11, from Clave to InformacionSumasAseguradas. No
    ''' setter consults another member, so a Deducible value need not appear in the Deducibles list,
    ''' and SumaAsegurada need not lie within the InformacionSumasAseguradas bounds.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="Cobertura", [Namespace]:="http://hdi.com.mx/services/public")> _
    Public Class Cobertura
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Keeps unknown XML elements for round trips; not part of binary serialization.
        ''' </summary>
        <System.NonSerialized()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' The backing fields keep their type defaults (0, False, Nothing) until a setter or the
        ''' serializer writes them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ReglaField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ClaveField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private DescripcionField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private SumaAseguradaField As Decimal

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private DeducibleField As Decimal

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ProveedorAsistenciaField As Integer

        ''' <summary>
        ''' Collection members are stored by reference; their setters notify only when a different
        ''' list instance is assigned.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ListaSumasAseguradasField As ListaSumasAseguradas

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private DeduciblesField As Deducibles

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ProveedoresAsistenciaField As ProveedoresAsistencia

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private PrimaNetaField As Decimal

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private CalculadaField As Boolean

        ''' <summary>
        ''' Nested object carrying its own minimum and maximum; this class stores it but reads
        ''' nothing from it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private InformacionSumasAseguradasField As InformacionSumasAseguradas

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Only member without an Order, so it is serialized before Clave.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Regla() As Integer
            Get
                Return Me.ReglaField
            End Get
            Set(value As Integer)
                If (Me.ReglaField.Equals(value) <> True) Then
                    Me.ReglaField = value
                    Me.RaisePropertyChanged("Regla")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)> _
        Public Property Clave() As Integer
            Get
                Return Me.ClaveField
            End Get
            Set(value As Integer)
                If (Me.ClaveField.Equals(value) <> True) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)> _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set(value As String)
                ' Reference comparison: equal text in a new String instance still counts as a
                ' change and raises Descripcion.
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> True) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)> _
        Public Property SumaAsegurada() As Decimal
            Get
                Return Me.SumaAseguradaField
            End Get
            Set(value As Decimal)
                ' Decimal value comparison: 50000 and 50000.00 are equal, so the second assignment
                ' leaves the field as it was and raises nothing.
                If (Me.SumaAseguradaField.Equals(value) <> True) Then
                    Me.SumaAseguradaField = value
                    Me.RaisePropertyChanged("SumaAsegurada")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)> _
        Public Property Deducible() As Decimal
            Get
                Return Me.DeducibleField
            End Get
            Set(value As Decimal)
                If (Me.DeducibleField.Equals(value) <> True) Then
                    Me.DeducibleField = value
                    Me.RaisePropertyChanged("Deducible")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)> _
        Public Property ProveedorAsistencia() As Integer
            Get
                Return Me.ProveedorAsistenciaField
            End Get
            Set(value As Integer)
                If (Me.ProveedorAsistenciaField.Equals(value) <> True) Then
                    Me.ProveedorAsistenciaField = value
                    Me.RaisePropertyChanged("ProveedorAsistencia")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 6 places this element between ProveedorAsistencia and Deducibles.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)> _
        Public Property ListaSumasAseguradas() As ListaSumasAseguradas
            Get
                Return Me.ListaSumasAseguradasField
            End Get
            Set(value As ListaSumasAseguradas)
                ' Swapping in another list raises ListaSumasAseguradas; adding amounts to the
                ' current list raises nothing.
                If (Object.ReferenceEquals(Me.ListaSumasAseguradasField, value) <> True) Then
                    Me.ListaSumasAseguradasField = value
                    Me.RaisePropertyChanged("ListaSumasAseguradas")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)> _
        Public Property Deducibles() As Deducibles
            Get
                Return Me.DeduciblesField
            End Get
            Set(value As Deducibles)
                If (Object.ReferenceEquals(Me.DeduciblesField, value) <> True) Then
                    Me.DeduciblesField = value
                    Me.RaisePropertyChanged("Deducibles")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)> _
        Public Property ProveedoresAsistencia() As ProveedoresAsistencia
            Get
                Return Me.ProveedoresAsistenciaField
            End Get
            Set(value As ProveedoresAsistencia)
                If (Object.ReferenceEquals(Me.ProveedoresAsistenciaField, value) <> True) Then
                    Me.ProveedoresAsistenciaField = value
                    Me.RaisePropertyChanged("ProveedoresAsistencia")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)> _
        Public Property PrimaNeta() As Decimal
            Get
                Return Me.PrimaNetaField
            End Get
            Set(value As Decimal)
                If (Me.PrimaNetaField.Equals(value) <> True) Then
                    Me.PrimaNetaField = value
                    Me.RaisePropertyChanged("PrimaNeta")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)> _
        Public Property Calculada() As Boolean
            Get
                Return Me.CalculadaField
            End Get
            Set(value As Boolean)
                ' A Boolean setter notifies only on a toggle: setting True twice, starting from
                ' False, raises one event.
                If (Me.CalculadaField.Equals(value) <> True) Then
                    Me.CalculadaField = value
                    Me.RaisePropertyChanged("Calculada")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 11 makes this the last element in a serialized Cobertura.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=11)> _
        Public Property InformacionSumasAseguradas() As InformacionSumasAseguradas
            Get
                Return Me.InformacionSumasAseguradasField
            End Get
            Set(value As InformacionSumasAseguradas)
                ' Only a new instance counts as a change; edits to the current object's minimum or
                ' maximum raise events on that object, not here.
                If (Object.ReferenceEquals(Me.InformacionSumasAseguradasField, value) <> True) Then
                    Me.InformacionSumasAseguradasField = value
                    Me.RaisePropertyChanged("InformacionSumasAseguradas")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Notification path for all twelve data members of Cobertura, each setter passing its own
        ''' name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


    ''' <summary>
    ''' Pairs a nested ListaSumaAsegurada and TipoListado with a Decimal minimum and maximum. The
    ''' two unordered members come first in alphabetical order, ListaSumaAsegurada then TipoListado,
    ''' followed by SumaAseguradaMinima at Order 2 and SumaAseguradaMaxima at Order 3. Neither
    ''' bound's setter looks at the other, so the pair is stored exactly as given.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="InformacionSumasAseguradas", [Namespace]:="http://hdi.com.mx/services/public")> _
    Public Class InformacionSumasAseguradas
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Unknown-element store for round trips, skipped by binary serialization.
        ''' </summary>
        <System.NonSerialized()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ListaSumaAseguradaField As ListaSumaAsegurada

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private TipoListadoField As TipoListado

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private SumaAseguradaMinimaField As Decimal

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private SumaAseguradaMaximaField As Decimal

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Unordered, and alphabetically first, so its element opens a serialized
        ''' InformacionSumasAseguradas.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property ListaSumaAsegurada() As ListaSumaAsegurada
            Get
                Return Me.ListaSumaAseguradaField
            End Get
            Set(value As ListaSumaAsegurada)
                If (Object.ReferenceEquals(Me.ListaSumaAseguradaField, value) <> True) Then
                    Me.ListaSumaAseguradaField = value
                    Me.RaisePropertyChanged("ListaSumaAsegurada")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Unordered, so alphabetically it follows ListaSumaAsegurada in the XML.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property TipoListado() As TipoListado
            Get
                Return Me.TipoListadoField
            End Get
            Set(value As TipoListado)
                If (Object.ReferenceEquals(Me.TipoListadoField, value) <> True) Then
                    Me.TipoListadoField = value
                    Me.RaisePropertyChanged("TipoListado")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 2 puts this element after the two unordered members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)> _
        Public Property SumaAseguradaMinima() As Decimal
            Get
                Return Me.SumaAseguradaMinimaField
            End Get
            Set(value As Decimal)
                If (Me.SumaAseguradaMinimaField.Equals(value) <> True) Then
                    Me.SumaAseguradaMinimaField = value
                    Me.RaisePropertyChanged("SumaAseguradaMinima")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)> _
        Public Property SumaAseguradaMaxima() As Decimal
            Get
                Return Me.SumaAseguradaMaximaField
            End Get
            Set(value As Decimal)
                ' Value comparison on Decimal; the new maximum is stored without reference to
                ' SumaAseguradaMinima.
                If (Me.SumaAseguradaMaximaField.Equals(value) <> True) Then
                    Me.SumaAseguradaMaximaField = value
                    Me.RaisePropertyChanged("SumaAseguradaMaxima")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' A List of Decimal amounts whose contract uses a different XML namespace from the other
    ''' contracts here, so its elements are qualified differently. Each amount is written as an
    ''' element named ListaSumasAseguradas.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ListaSumasAseguradas", [Namespace]:="urn:public.services.autos.datacontracts", ItemName:="ListaSumasAseguradas")> _
    Public Class ListaSumasAseguradas
        Inherits System.Collections.Generic.List(Of Decimal)

    End Class

    ''' <summary>
    ''' A List of Deducible objects; each item element is named Deducibles, matching the collection
    ''' name. Changes to its contents are not announced through PropertyChanged.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="Deducibles", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Deducibles")> _
    Public Class Deducibles
        Inherits System.Collections.Generic.List(Of Deducible)

    End Class

    ''' <summary>
    ''' Has no Inherits clause, which in VB still derives from Object like the other contracts.
    ''' PrimeraExhibicion and RecibosSubsecuentes have no Order and are written alphabetically
    ''' first, then Importe at Order 2.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="Recibos", [Namespace]:="http://hdi.com.mx/services/public")> _
    Public Class Recibos
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Unknown-element store for round trips, skipped by binary serialization.
        ''' </summary>
        <System.NonSerialized()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        ''' <summary>
        ''' OptionalField on each of the three fields lets binary streams that lack them deserialize
        ''' to 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private PrimeraExhibicionField As Decimal
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private RecibosSubsecuentesField As Integer
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ImporteField As Decimal

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Value-compared Decimal: setting 100 and then 100.0 raises a single event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property PrimeraExhibicion() As Decimal
            Get
                Return Me.PrimeraExhibicionField
            End Get
            Set(value As Decimal)
                If (Me.PrimeraExhibicionField.Equals(value) <> True) Then
                    Me.PrimeraExhibicionField = value
                    Me.RaisePropertyChanged("PrimeraExhibicion")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Integer with no range check; a negative number is stored and announced like any other
        ''' change.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property RecibosSubsecuentes() As Integer
            Get
                Return Me.RecibosSubsecuentesField
            End Get
            Set(value As Integer)
                If (Me.RecibosSubsecuentesField.Equals(value) <> True) Then
                    Me.RecibosSubsecuentesField = value
                    Me.RaisePropertyChanged("RecibosSubsecuentes")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 2 makes Importe the last element of a serialized Recibos.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)> _
        Public Property Importe() As Decimal
            Get
                Return Me.ImporteField
            End Get
            Set(value As Decimal)
                ' The event fires only when the numeric value differs from the stored one.
                If (Me.ImporteField.Equals(value) <> True) Then
                    Me.ImporteField = value
                    Me.RaisePropertyChanged("Importe")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Subscribers receive the name of whichever of the three data members changed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same notification helper as the other contracts, and also callable by derived classes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
