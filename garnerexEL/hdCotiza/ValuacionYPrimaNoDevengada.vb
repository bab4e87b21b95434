' Defines seven data-contract classes that carry values to and from a service under one shared XML
' namespace. They are a lookup keyed by a VIN, a border-vehicle valuation, a package, an insured
' sum, a set of identifiers around ByteArrayContract, an unearned-premium amount and a
' confirmation code. Each class keeps its values in private fields behind properties whose setters
' assign, and raise PropertyChanged, only when the incoming value differs from the stored one. The
' data-contract serializer reads and writes through these properties in the sequence fixed by the
' DataMember Order values, and ExtensionData keeps incoming elements the class does not declare.
' The classes share no state; two of them nest other contract types as property values.
Namespace hdCotiza
    
    ''' <summary>
    ''' The DataContract Name and Namespace set the element name and XML namespace used on the wire,
    ''' independent of the class name. Renaming the class alone leaves the XML unchanged, but
    ''' editing either argument changes what the other side must send and accept. Serializable also
    ''' enables field-based formatters, which work on the private fields rather than the properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosConsulta", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class DatosConsulta
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements from an incoming message that match no declared member, so writing this
        ''' object back out includes them again. NonSerialized keeps it out of field-based
        ''' serialization, so only the data-contract path preserves those unknown elements.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets field-based deserialization accept a stream that lacks this field,
        ''' leaving it Nothing instead of failing. Every field marked this way in the file behaves
        ''' the same.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VINField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdNegocioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UsuarioField As String
        
        ''' <summary>
        ''' Browsable(false) hides the property from designer property grids. Unlike the other
        ''' setters, this one stores unconditionally and raises no PropertyChanged.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' VIN has no Order, so it is written before IdNegocio (Order 1) and Usuario (Order 2).
        ''' Members without an Order always precede ordered ones, so giving VIN an Order would move
        ''' its element in the XML.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property VIN() As String
            Get
                Return Me.VINField
            End Get
            Set
                ' Strings are compared by reference, not by content. A separate String instance
                ' with the same text, for example one built by concatenation, counts as a change
                ' and raises PropertyChanged. Reassigning the very same instance, or Nothing over
                ' Nothing, raises nothing.
                If (Object.ReferenceEquals(Me.VINField, value) <> true) Then
                    Me.VINField = value
                    Me.RaisePropertyChanged("VIN")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order values only rank members, so having no member at Order 0 changes nothing;
        ''' IdNegocio is written second and Usuario third.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property IdNegocio() As String
            Get
                Return Me.IdNegocioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdNegocioField, value) <> true) Then
                    Me.IdNegocioField = value
                    Me.RaisePropertyChanged("IdNegocio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set
                ' Same reference rule as VIN: setting "abc" from a different instance than the
                ' stored "abc" still fires the "Usuario" notification.
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> true) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised synchronously on whatever thread runs the setter, carrying the property name as a
        ''' string. Listeners compare that string against these literal names.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters can call this
        ''' unconditionally. This includes the moment the serializer fills a fresh instance that has
        ''' no listeners yet. Being Protected, it lets a derived class raise notifications using the
        ''' same name strings.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Two members have no Order and are sorted alphabetically, followed by the two ordered nested
    ''' values. The resulting XML sequence is DescripcionVehiculoFronterizo, ValorConvenido,
    ''' CaracteristicasVehiculo, then Errores.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ValuacionFronterizo", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ValuacionFronterizo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionVehiculoFronterizoField As String
        
        ''' <summary>
        ''' The member is not marked required, so an absent element and an explicit zero both leave
        ''' this field at 0 and cannot be told apart afterwards.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorConvenidoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CaracteristicasVehiculoField As CaracteristicasVehiculo
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ErroresField As Mensajes
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DescripcionVehiculoFronterizo and ValorConvenido both lack an Order, so they come first
        ''' and are sorted by name, D before V. Renaming either property could swap their positions
        ''' in the XML.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DescripcionVehiculoFronterizo() As String
            Get
                Return Me.DescripcionVehiculoFronterizoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescripcionVehiculoFronterizoField, value) <> true) Then
                    Me.DescripcionVehiculoFronterizoField = value
                    Me.RaisePropertyChanged("DescripcionVehiculoFronterizo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorConvenido() As Decimal
            Get
                Return Me.ValorConvenidoField
            End Get
            Set
                ' Decimal.Equals compares numeric value and ignores scale. With 1.0 stored,
                ' assigning 1.00 counts as no change, so the field keeps 1.0 with its original
                ' scale and no event fires.
                If (Me.ValorConvenidoField.Equals(value) <> true) Then
                    Me.ValorConvenidoField = value
                    Me.RaisePropertyChanged("ValorConvenido")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The ordered members start at 2 and go to 3. Replacing the nested CaracteristicasVehiculo
        ''' reference raises PropertyChanged, but edits made inside the nested object raise nothing
        ''' on this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property CaracteristicasVehiculo() As CaracteristicasVehiculo
            Get
                Return Me.CaracteristicasVehiculoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CaracteristicasVehiculoField, value) <> true) Then
                    Me.CaracteristicasVehiculoField = value
                    Me.RaisePropertyChanged("CaracteristicasVehiculo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property Errores() As Mensajes
            Get
                Return Me.ErroresField
            End Get
            Set
                ' Reference comparison means assigning a separate Mensajes instance with identical
                ' content still counts as a change and raises "Errores".
                If (Object.ReferenceEquals(Me.ErroresField, value) <> true) Then
                    Me.ErroresField = value
                    Me.RaisePropertyChanged("Errores")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A key and description pair. Neither member has an Order, so they are serialized
    ''' alphabetically: Clave, then Descripcion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Paquete", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class Paquete
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave() As Integer
            Get
                Return Me.ClaveField
            End Get
            Set
                ' Integer.Equals is a plain value comparison, so setting Clave to 5 twice in a row
                ' raises PropertyChanged only once.
                If (Me.ClaveField.Equals(value) <> true) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                ' Replacing Descripcion with an equal but distinct string instance still raises
                ' "Descripcion", because the check is by reference.
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Pairs an amount with its description. SumaAsegurada has no Order and is written before
    ''' DescripcionSumaAsegurada, which has Order 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SumasAseguradas", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class SumasAseguradas
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SumaAseguradaField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionSumaAseguradaField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SumaAsegurada() As Decimal
            Get
                Return Me.SumaAseguradaField
            End Get
            Set
                ' Same Decimal rule as ValorConvenido: with 1500.00 stored, assigning 1500
                ' compares equal, so the stored value keeps its two decimal places.
                If (Me.SumaAseguradaField.Equals(value) <> true) Then
                    Me.SumaAseguradaField = value
                    Me.RaisePropertyChanged("SumaAsegurada")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property DescripcionSumaAsegurada() As String
            Get
                Return Me.DescripcionSumaAseguradaField
            End Get
            Set
                ' A description cleared to Nothing from a non-Nothing value counts as a change and
                ' raises the event once; a second Nothing raises nothing.
                If (Object.ReferenceEquals(Me.DescripcionSumaAseguradaField, value) <> true) Then
                    Me.DescripcionSumaAseguradaField = value
                    Me.RaisePropertyChanged("DescripcionSumaAsegurada")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Groups a nested ByteArrayContract with six scalar identifiers. In the XML, ByteArrayContract
    ''' and LineaNegocio come first, in alphabetical order, because neither has an Order. IdAgencia
    ''' through NumDocumento follow by Order 2 to 6.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DCImprimirCotizacion", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class DCImprimirCotizacion
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ByteArrayContractField As ByteArrayContract
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LineaNegocioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdAgenciaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdAgenteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UsuarioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdCotizacionField As String
        
        ''' <summary>
        ''' Short limits NumDocumento to -32768 through 32767. An incoming value outside that range
        ''' makes deserialization fail rather than wrap, and an absent element leaves 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumDocumentoField As Short
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter only detects replacement of the ByteArrayContract reference. Changes to the
        ''' object it already points to go unnoticed here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ByteArrayContract() As ByteArrayContract
            Get
                Return Me.ByteArrayContractField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ByteArrayContractField, value) <> true) Then
                    Me.ByteArrayContractField = value
                    Me.RaisePropertyChanged("ByteArrayContract")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LineaNegocio() As String
            Get
                Return Me.LineaNegocioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LineaNegocioField, value) <> true) Then
                    Me.LineaNegocioField = value
                    Me.RaisePropertyChanged("LineaNegocio")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Orders 2 through 6 fix the sequence of the remaining members. A new member added without
        ''' an Order would be written before IdAgencia, sorted alphabetically among
        ''' ByteArrayContract and LineaNegocio.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property IdAgencia() As String
            Get
                Return Me.IdAgenciaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdAgenciaField, value) <> true) Then
                    Me.IdAgenciaField = value
                    Me.RaisePropertyChanged("IdAgencia")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property IdAgente() As String
            Get
                Return Me.IdAgenteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdAgenteField, value) <> true) Then
                    Me.IdAgenteField = value
                    Me.RaisePropertyChanged("IdAgente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> true) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property IdCotizacion() As String
            Get
                Return Me.IdCotizacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdCotizacionField, value) <> true) Then
                    Me.IdCotizacionField = value
                    Me.RaisePropertyChanged("IdCotizacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property NumDocumento() As Short
            Get
                Return Me.NumDocumentoField
            End Get
            Set
                ' Short.Equals compares values, so reassigning the current document number is
                ' ignored.
                If (Me.NumDocumentoField.Equals(value) <> true) Then
                    Me.NumDocumentoField = value
                    Me.RaisePropertyChanged("NumDocumento")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps a single Double, the only Double-typed member in these classes, so its change check
    ''' follows the Double equality rules described at the setter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PrimaNoDevengadaDC", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class PrimaNoDevengadaDC
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A Double here, unlike the Decimal amounts elsewhere in these classes, uses binary
        ''' floating point. For example, 0.1 + 0.2 stored here compares unequal to 0.3, so the
        ''' setter treats it as a change.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrimaNoDevengadaField As Double
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PrimaNoDevengada() As Double
            Get
                Return Me.PrimaNoDevengadaField
            End Get
            Set
                ' Double.Equals treats NaN as equal to NaN, so assigning NaN twice raises
                ' PropertyChanged once. It also treats 0.0 and -0.0 as equal, so the second of
                ' those assignments is ignored and the first sign is kept.
                If (Me.PrimaNoDevengadaField.Equals(value) <> true) Then
                    Me.PrimaNoDevengadaField = value
                    Me.RaisePropertyChanged("PrimaNoDevengada")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries a confirmation code, a policy number, a login attempt count and two agent
    ''' identifiers. The lower-case property names are used unchanged as element names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CodigoConfirmacion", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class CodigoConfirmacion
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Stays Nothing if the element is absent, since the member is not required.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private codigoDeConfirmacionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private noDePolizaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numIntentosLoginField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ageIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private agenteNipIDField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property codigoDeConfirmacion() As String
            Get
                Return Me.codigoDeConfirmacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.codigoDeConfirmacionField, value) <> true) Then
                    Me.codigoDeConfirmacionField = value
                    Me.RaisePropertyChanged("codigoDeConfirmacion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' codigoDeConfirmacion, noDePoliza and numIntentosLogin have no Order and are sorted
        ''' alphabetically; noDePoliza precedes numIntentosLogin because o sorts before u. ageID
        ''' (Order 3) and agenteNipID (Order 4) come after them.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property noDePoliza() As String
            Get
                Return Me.noDePolizaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.noDePolizaField, value) <> true) Then
                    Me.noDePolizaField = value
                    Me.RaisePropertyChanged("noDePoliza")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer count that reads 0 when absent. Any Int32 is accepted, including negatives,
        ''' because nothing here checks the range.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property numIntentosLogin() As Integer
            Get
                Return Me.numIntentosLoginField
            End Get
            Set
                ' Setting the same count again, such as 3 after 3, raises no event; 3 to 4 raises
                ' "numIntentosLogin".
                If (Me.numIntentosLoginField.Equals(value) <> true) Then
                    Me.numIntentosLoginField = value
                    Me.RaisePropertyChanged("numIntentosLogin")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property ageID() As String
            Get
                Return Me.ageIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ageIDField, value) <> true) Then
                    Me.ageIDField = value
                    Me.RaisePropertyChanged("ageID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 4, after ageID's 3, keeps the two agent identifiers as the last elements.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property agenteNipID() As String
            Get
                Return Me.agenteNipIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.agenteNipIDField, value) <> true) Then
                    ' The reference check here matches the other string setters, so agenteNipID
                    ' notifies on any new instance, even one with identical text.
                    Me.agenteNipIDField = value
                    Me.RaisePropertyChanged("agenteNipID")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
