' Defines the data contract messages exchanged with a remote service. DatosEntrada carries one
' request, with a CoberturaAmparada entry per coverage, and ListCatalogos brings back arrays of
' catalog entries such as EstadoMex along with text messages. All four classes follow one pattern:
' a private field per member, and a public property marked as a data member whose setter stores
' the value and raises PropertyChanged only when the change test finds a new value. Each class
' also has an ExtensionData slot that keeps XML elements the class has no member for. Nothing here
' validates or converts values: keys, dates, occupant counts and the net premium travel as plain
' strings. Element order on the wire comes from the DataMember Order values.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization


Namespace LatCotizaTax

    
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosEntrada", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Listas")>  _
    Partial Public Class DatosEntrada
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' DatosEntrada holds a single request: a credential object, a long run of string keys, the
        ''' invoice value and the coverage array. Being Partial, another declaration of the class
        ''' can add members without editing this one, and DebuggerStepThrough makes the debugger
        ''' step over these accessors. NonSerialized keeps the extension data out of binary
        ''' formatter output. The data contract serializer fills that slot on read with unknown
        ''' elements and writes them back on output, so a message can pass through this class
        ''' without losing data it doesn't model.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets the binary formatter read a stream that lacks this field and leave it
        ''' at Nothing (0 for the Double) instead of failing. It does not change how the data
        ''' contract serializer treats the member; the DataMember attributes on the properties
        ''' govern that.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private credencialField As garnerex.EL.LatCotizaTax.Credenciales
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveProductoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveTarifaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClavePerfilField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClavePuntoVentaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoUsuarioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveEstadoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClavePaqueteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveTipoPaqueteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveMarcaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ModeloField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveSubMarcaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveTipoVehiculoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveVigenciaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveServicioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveVehiculoField As String
        
        ''' <summary>
        ''' Occupant count is kept as text, so no numeric range is checked here; a non-numeric value
        ''' is sent as is.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumOcupantesField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveFormaPagoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveAgenteField As String
        
        ''' <summary>
        ''' The invoice date is a String with no imposed format, so the sender and the service must
        ''' agree on how it is written.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaFacturaField As String
        
        ''' <summary>
        ''' As a Double this starts at 0 rather than Nothing, and because EmitDefaultValue is left
        ''' at its default, a request that never sets it still sends 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorFacturaField As Double
        
        ''' <summary>
        ''' A Nothing array and an empty array serialize differently: Nothing is written as a nil
        ''' element, an empty array as an element with no children.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private coberturasAmparadasField() As garnerex.EL.LatCotizaTax.CoberturaAmparada
        
        ''' <summary>
        ''' Browsable(False) hides this slot from property grids and designers. The setter assigns
        ''' directly with no change test and no PropertyChanged, so bindings are not told when the
        ''' serializer replaces the stored extension data.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Order, this member gets the default order, which sorts before every ordered
        ''' member, so credencial is always the first element written, ahead of ClaveProducto at
        ''' Order 1.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property credencial As garnerex.EL.LatCotizaTax.Credenciales
            Get
                Return Me.credencialField
            End Get
            Set
                ' The change test compares references. Assigning the same Credenciales object, or
                ' Nothing over Nothing, does nothing, while any other instance raises
                ' PropertyChanged even if its contents are identical.
                If (Object.ReferenceEquals(Me.credencialField, value) <> true) Then
                    Me.credencialField = value
                    Me.RaisePropertyChanged("credencial")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Orders 1 through 21 fix the sequence of the remaining elements. The data contract
        ''' serializer expects incoming elements in this sequence too, so a new member needs an
        ''' Order that puts it where the other side writes it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property ClaveProducto As String
            Get
                Return Me.ClaveProductoField
            End Get
            Set
                ' For strings ReferenceEquals tests identity, not text. Setting a value and then a
                ' separately built String with the same characters (for example one from
                ' String.Concat) raises PropertyChanged twice. Reassigning the very same instance
                ' raises nothing.
                If (Object.ReferenceEquals(Me.ClaveProductoField, value) <> true) Then
                    Me.ClaveProductoField = value
                    Me.RaisePropertyChanged("ClaveProducto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property ClaveTarifa As String
            Get
                Return Me.ClaveTarifaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveTarifaField, value) <> true) Then
                    Me.ClaveTarifaField = value
                    Me.RaisePropertyChanged("ClaveTarifa")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property ClavePerfil As String
            Get
                Return Me.ClavePerfilField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClavePerfilField, value) <> true) Then
                    Me.ClavePerfilField = value
                    Me.RaisePropertyChanged("ClavePerfil")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property ClavePuntoVenta As String
            Get
                Return Me.ClavePuntoVentaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClavePuntoVentaField, value) <> true) Then
                    Me.ClavePuntoVentaField = value
                    Me.RaisePropertyChanged("ClavePuntoVenta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property TipoUsuario As String
            Get
                Return Me.TipoUsuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TipoUsuarioField, value) <> true) Then
                    Me.TipoUsuarioField = value
                    Me.RaisePropertyChanged("TipoUsuario")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property ClaveEstado As String
            Get
                Return Me.ClaveEstadoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveEstadoField, value) <> true) Then
                    Me.ClaveEstadoField = value
                    Me.RaisePropertyChanged("ClaveEstado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public Property ClavePaquete As String
            Get
                Return Me.ClavePaqueteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClavePaqueteField, value) <> true) Then
                    Me.ClavePaqueteField = value
                    Me.RaisePropertyChanged("ClavePaquete")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public Property ClaveTipoPaquete As String
            Get
                Return Me.ClaveTipoPaqueteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveTipoPaqueteField, value) <> true) Then
                    Me.ClaveTipoPaqueteField = value
                    Me.RaisePropertyChanged("ClaveTipoPaquete")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public Property ClaveMarca As String
            Get
                Return Me.ClaveMarcaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveMarcaField, value) <> true) Then
                    Me.ClaveMarcaField = value
                    Me.RaisePropertyChanged("ClaveMarca")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Modelo is a String like the keys around it, so a year or model code is not parsed or
        ''' range-checked here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
        Public Property Modelo As String
            Get
                Return Me.ModeloField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ModeloField, value) <> true) Then
                    Me.ModeloField = value
                    Me.RaisePropertyChanged("Modelo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
        Public Property ClaveSubMarca As String
            Get
                Return Me.ClaveSubMarcaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveSubMarcaField, value) <> true) Then
                    Me.ClaveSubMarcaField = value
                    Me.RaisePropertyChanged("ClaveSubMarca")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
        Public Property ClaveTipoVehiculo As String
            Get
                Return Me.ClaveTipoVehiculoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveTipoVehiculoField, value) <> true) Then
                    Me.ClaveTipoVehiculoField = value
                    Me.RaisePropertyChanged("ClaveTipoVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
        Public Property ClaveVigencia As String
            Get
                Return Me.ClaveVigenciaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveVigenciaField, value) <> true) Then
                    Me.ClaveVigenciaField = value
                    Me.RaisePropertyChanged("ClaveVigencia")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
        Public Property ClaveServicio As String
            Get
                Return Me.ClaveServicioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveServicioField, value) <> true) Then
                    Me.ClaveServicioField = value
                    Me.RaisePropertyChanged("ClaveServicio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
        Public Property ClaveVehiculo As String
            Get
                Return Me.ClaveVehiculoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveVehiculoField, value) <> true) Then
                    Me.ClaveVehiculoField = value
                    Me.RaisePropertyChanged("ClaveVehiculo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same reference-based test as the other string setters; "4" built twice from different
        ''' sources counts as a change.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
        Public Property NumOcupantes As String
            Get
                Return Me.NumOcupantesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NumOcupantesField, value) <> true) Then
                    Me.NumOcupantesField = value
                    Me.RaisePropertyChanged("NumOcupantes")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
        Public Property ClaveFormaPago As String
            Get
                Return Me.ClaveFormaPagoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveFormaPagoField, value) <> true) Then
                    Me.ClaveFormaPagoField = value
                    Me.RaisePropertyChanged("ClaveFormaPago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=18)>  _
        Public Property ClaveAgente As String
            Get
                Return Me.ClaveAgenteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveAgenteField, value) <> true) Then
                    Me.ClaveAgenteField = value
                    Me.RaisePropertyChanged("ClaveAgente")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' FechaFactura sits at Order 19, between ClaveAgente and ValorFactura, and keeps that
        ''' position on the wire whatever order the properties are set in.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=19)>  _
        Public Property FechaFactura As String
            Get
                Return Me.FechaFacturaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FechaFacturaField, value) <> true) Then
                    Me.FechaFacturaField = value
                    Me.RaisePropertyChanged("FechaFactura")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' ValorFactura is the only numeric member of the request. Its setter uses value equality
        ''' rather than reference identity, because Double is a value type.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=20)>  _
        Public Property ValorFactura As Double
            Get
                Return Me.ValorFacturaField
            End Get
            Set
                ' Double.Equals treats NaN as equal to NaN, unlike the = operator, so storing NaN
                ' over NaN raises nothing. 0.0 and -0.0 also compare equal, so switching between
                ' them raises nothing either.
                If (Me.ValorFacturaField.Equals(value) <> true) Then
                    Me.ValorFacturaField = value
                    Me.RaisePropertyChanged("ValorFactura")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 21 makes the coverage array the last element of the request.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=21)>  _
        Public Property coberturasAmparadas As garnerex.EL.LatCotizaTax.CoberturaAmparada()
            Get
                Return Me.coberturasAmparadasField
            End Get
            Set
                ' Only the array reference is tested. Replacing the array raises PropertyChanged,
                ' but changing or swapping an element inside the stored array does not, so bound
                ' views won't see such edits.
                If (Object.ReferenceEquals(Me.coberturasAmparadasField, value) <> true) Then
                    Me.coberturasAmparadasField = value
                    Me.RaisePropertyChanged("coberturasAmparadas")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every data-member setter calls this after storing the new field value, so handlers
        ''' already see the updated property. The name passed must match the property name exactly,
        ''' since binding code matches on that string.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means a handler removed on another thread
            ' between the check and the call cannot leave a Nothing delegate to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the call is skipped, so setters work
            ' the same on an object nobody listens to.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CoberturaAmparada", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo")>  _
    Partial Public Class CoberturaAmparada
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' CoberturaAmparada describes one coverage inside a request's coberturasAmparadas array.
        ''' Its contract namespace differs from DatosEntrada's, so its elements are qualified with
        ''' that namespace and would not match if read under the request's namespace.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Amparada is a Boolean, so it defaults to False and is always written, even when never
        ''' set.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AmparadaField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        ''' <summary>
        ''' The deductible percentage is a Double with no range check; the code does not fix whether
        ''' 10 or 0.10 means ten percent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PorcentajeDeducibleField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionDeducibleField As String
        
        ''' <summary>
        ''' The insured sum is numeric, while its text form lives separately in
        ''' DescripcionSumaAsegurada; nothing here keeps the two in step.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SumaAseguradaField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionSumaAseguradaField As String
        
        ''' <summary>
        ''' PrimaNeta is a String, unlike SumaAsegurada and PorcentajeDeducible, so any arithmetic
        ''' on the net premium needs parsing by the caller.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrimaNetaField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Amparada, Clave, Descripcion and PorcentajeDeducible have no Order, so they are written
        ''' first, sorted alphabetically, which here happens to match declaration order.
        ''' DescripcionDeducible (Order 4) and the rest follow. Renaming one of the unordered four
        ''' can move its element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Amparada As Boolean
            Get
                Return Me.AmparadaField
            End Get
            Set
                ' A new instance already holds False, so setting Amparada to False raises no
                ' event; only an actual flip does.
                If (Me.AmparadaField.Equals(value) <> true) Then
                    Me.AmparadaField = value
                    Me.RaisePropertyChanged("Amparada")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave As String
            Get
                Return Me.ClaveField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Descripcion As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PorcentajeDeducible As Double
            Get
                Return Me.PorcentajeDeducibleField
            End Get
            Set
                ' Setting 5.0 over 5.0 raises nothing, while 5.0 then 5.5 raises one
                ' PropertyChanged for PorcentajeDeducible.
                If (Me.PorcentajeDeducibleField.Equals(value) <> true) Then
                    Me.PorcentajeDeducibleField = value
                    Me.RaisePropertyChanged("PorcentajeDeducible")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Orders 4 to 7 continue after the four unordered members; Orders 1 to 3 are not used in
        ''' this class, and gaps in the sequence are allowed.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property DescripcionDeducible As String
            Get
                Return Me.DescripcionDeducibleField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescripcionDeducibleField, value) <> true) Then
                    Me.DescripcionDeducibleField = value
                    Me.RaisePropertyChanged("DescripcionDeducible")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property SumaAsegurada As Double
            Get
                Return Me.SumaAseguradaField
            End Get
            Set
                ' Same Double.Equals test as PorcentajeDeducible, so a new instance set to 0
                ' raises nothing because the field already holds 0.
                If (Me.SumaAseguradaField.Equals(value) <> true) Then
                    Me.SumaAseguradaField = value
                    Me.RaisePropertyChanged("SumaAsegurada")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property DescripcionSumaAsegurada As String
            Get
                Return Me.DescripcionSumaAseguradaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescripcionSumaAseguradaField, value) <> true) Then
                    Me.DescripcionSumaAseguradaField = value
                    Me.RaisePropertyChanged("DescripcionSumaAsegurada")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 7 makes the net premium the last element of each coverage.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public Property PrimaNeta As String
            Get
                Return Me.PrimaNetaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PrimaNetaField, value) <> true) Then
                    Me.PrimaNetaField = value
                    Me.RaisePropertyChanged("PrimaNeta")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same single-read pattern as in DatosEntrada; each class keeps its own copy because the
        ''' PropertyChanged event and its hidden field belong to that class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ListCatalogos", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Listas")>  _
    Partial Public Class ListCatalogos
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' ListCatalogos bundles several catalog arrays plus Mensajes. A member the sender omits
        ''' stays Nothing, since none is marked as required, so readers must check each array before
        ''' iterating.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Each catalog array has its own element type, so one catalog can grow new fields without
        ''' affecting the others.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EstadosField() As garnerex.EL.LatCotizaTax.EstadoMex
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PuntosVentasField() As garnerex.EL.LatCotizaTax.PuntoVenta
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MarcasField() As garnerex.EL.LatCotizaTax.Marca
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FormaPagosField() As garnerex.EL.LatCotizaTax.FormaPago
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VigenciasField() As garnerex.EL.LatCotizaTax.Vigencia
        
        ''' <summary>
        ''' Mensajes is a plain string array, with no code or severity attached to each message.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MensajesField() As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Estados and PuntosVentas have no Order, so they come first in alphabetical order, then
        ''' Marcas (2), FormaPagos (3), Vigencias (4) and Mensajes (5). No member uses Order 1.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Estados As garnerex.EL.LatCotizaTax.EstadoMex()
            Get
                Return Me.EstadosField
            End Get
            Set
                ' As with the other array members, only the array reference is compared, so
                ' in-place edits to the catalog raise no event.
                If (Object.ReferenceEquals(Me.EstadosField, value) <> true) Then
                    Me.EstadosField = value
                    Me.RaisePropertyChanged("Estados")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PuntosVentas As garnerex.EL.LatCotizaTax.PuntoVenta()
            Get
                Return Me.PuntosVentasField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PuntosVentasField, value) <> true) Then
                    Me.PuntosVentasField = value
                    Me.RaisePropertyChanged("PuntosVentas")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Marcas As garnerex.EL.LatCotizaTax.Marca()
            Get
                Return Me.MarcasField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MarcasField, value) <> true) Then
                    Me.MarcasField = value
                    Me.RaisePropertyChanged("Marcas")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property FormaPagos As garnerex.EL.LatCotizaTax.FormaPago()
            Get
                Return Me.FormaPagosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FormaPagosField, value) <> true) Then
                    Me.FormaPagosField = value
                    Me.RaisePropertyChanged("FormaPagos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property Vigencias As garnerex.EL.LatCotizaTax.Vigencia()
            Get
                Return Me.VigenciasField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VigenciasField, value) <> true) Then
                    Me.VigenciasField = value
                    Me.RaisePropertyChanged("Vigencias")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 5 places the messages after every catalog array in the serialized output.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property Mensajes As String()
            Get
                Return Me.MensajesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MensajesField, value) <> true) Then
                    Me.MensajesField = value
                    Me.RaisePropertyChanged("Mensajes")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Handlers receive this ListCatalogos as sender, so one handler can serve several
        ''' instances and tell them apart.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EstadoMex", [Namespace]:="http://schemas.datacontract.org/2004/07/Latino.Taxis.Modelo.Catalogo")>  _
    Partial Public Class EstadoMex
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' EstadoMex is a single catalog entry pairing a key with its text, and it shares
        ''' CoberturaAmparada's contract namespace.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Clave and Descripcion both lack an Order, so they are written alphabetically: Clave
        ''' first, then Descripcion.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave As String
            Get
                Return Me.ClaveField
            End Get
            Set
                ' A key replaced by an equal string from a different source still counts as a
                ' change under the reference test.
                If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Descripcion As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Uses the same local copy of the event delegate as the other classes before invoking it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
