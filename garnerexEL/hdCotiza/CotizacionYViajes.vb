' Defines serializable message types for quotes, map locations, trips, error text, numeric results
' and a catalog-detail request, which DataContractSerializer turns into XML and back. Each class
' keeps its values in private fields and exposes them through DataMember properties. Each class
' also implements INotifyPropertyChanged through its own copy of RaisePropertyChanged. Every
' data-member setter compares the new value with the stored one and, only when they differ, writes
' the field and then raises PropertyChanged with the property's name. The classes share no state;
' InformacionCotizacion is the only one that refers to another type, holding two Mensajes values.
Namespace hdCotiza
    
    ''' <summary>
    ''' The wire name and namespace come from DataContractAttribute, not from the class name, so
    ''' renaming the class leaves the XML unchanged but editing those attribute values does not.
    ''' SerializableAttribute also allows field-based formatters, and DebuggerStepThrough makes the
    ''' debugger step over these members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="InformacionCotizacion", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class InformacionCotizacion
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds any elements the serializer read that match no data member, so they are written
        ''' back out on the next serialization. NonSerialized keeps it out of field-based
        ''' formatting, so only DataContractSerializer carries these unknown elements.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' When a field-based formatter reads a stream without this field, OptionalField lets it
        ''' leave the field at its default instead of failing. The same applies to every field
        ''' marked this way below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idCotizacionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idOficinaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private mensajesField As Mensajes
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private erroresField As Mensajes
        
        ''' <summary>
        ''' Defaults to 0 when absent or never set, so a zero certificate cannot be told apart from
        ''' a missing one.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CertificadoField As Integer
        
        ''' <summary>
        ''' Unlike the data members, this setter does no equality check and raises no
        ''' PropertyChanged. Browsable(false) hides it from property grids.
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
        ''' With no Order, IsRequired defaults to false, so a missing element leaves the field
        ''' unchanged. Members without Order are written first, in ordinal alphabetical order, and
        ''' ordered members follow by Order value. For this class the sequence is idCotizacion,
        ''' idOficina, mensajes, errores (3), Certificado (4).
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property idCotizacion() As String
            Get
                Return Me.idCotizacionField
            End Get
            Set
                ' ReferenceEquals compares identity, not text. Assigning a different string
                ' instance with the same characters still updates the field and raises the event.
                ' Assigning the stored instance again, or Nothing over Nothing, does neither.
                If (Object.ReferenceEquals(Me.idCotizacionField, value) <> true) Then
                    Me.idCotizacionField = value
                    Me.RaisePropertyChanged("idCotizacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property idOficina() As String
            Get
                Return Me.idOficinaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idOficinaField, value) <> true) Then
                    Me.idOficinaField = value
                    Me.RaisePropertyChanged("idOficina")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property mensajes() As Mensajes
            Get
                Return Me.mensajesField
            End Get
            Set
                ' Also a reference comparison, so swapping in another Mensajes instance raises the
                ' event even if its contents match the current one.
                If (Object.ReferenceEquals(Me.mensajesField, value) <> true) Then
                    Me.mensajesField = value
                    Me.RaisePropertyChanged("mensajes")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order values need not start at 0 or be contiguous; only their relative size decides the
        ''' position among ordered members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property errores() As Mensajes
            Get
                Return Me.erroresField
            End Get
            Set
                If (Object.ReferenceEquals(Me.erroresField, value) <> true) Then
                    Me.erroresField = value
                    Me.RaisePropertyChanged("errores")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property Certificado() As Integer
            Get
                Return Me.CertificadoField
            End Get
            Set
                ' Integer.Equals compares by value, so setting the same number again raises
                ' nothing.
                If (Me.CertificadoField.Equals(value) <> true) Then
                    Me.CertificadoField = value
                    Me.RaisePropertyChanged("Certificado")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with a hidden PropertyChangedEvent field, which RaisePropertyChanged
        ''' reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Copies the delegate into a local before testing it. A handler removed on another thread
        ''' between the test and the call therefore cannot produce a null invocation. With no
        ''' subscribers it does nothing. It is Protected so derived classes can raise notifications
        ''' for their own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Uses a different contract namespace from InformacionCotizacion. The two string pieces are
    ''' joined by a constant &amp;, so the wire namespace is the single concatenated string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Ubicacion", [Namespace]:="http://schemas.datacontract.org/2004/07/Public.Services.Autos.MessageC"& _ 
        "ontracts"),  _
     System.SerializableAttribute()>  _
    Public Class Ubicacion
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Serves the same round-trip role as in the other classes, holding unknown elements for
        ''' this type only.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaHoraField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LatitudField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LongitudField As Decimal
        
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
        ''' None of the three members has an Order, so they are written alphabetically: FechaHora,
        ''' Latitud, Longitud.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FechaHora() As Date
            Get
                Return Me.FechaHoraField
            End Get
            Set
                ' Date.Equals compares ticks only and ignores Kind. Example: the stored value is
                ' Local at some tick count and a Utc value with the same ticks is assigned. The
                ' check sees them as equal, so the field keeps Kind Local and no event fires.
                If (Me.FechaHoraField.Equals(value) <> true) Then
                    Me.FechaHoraField = value
                    Me.RaisePropertyChanged("FechaHora")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Latitud() As Decimal
            Get
                Return Me.LatitudField
            End Get
            Set
                ' Decimal.Equals compares numeric value, not scale. Setting 19.50 over a stored
                ' 19.5 counts as equal, so the field keeps 19.5 and no event is raised. The same
                ' holds for Longitud and for the Decimal members of Viaje.
                If (Me.LatitudField.Equals(value) <> true) Then
                    Me.LatitudField = value
                    Me.RaisePropertyChanged("Latitud")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Longitud() As Decimal
            Get
                Return Me.LongitudField
            End Get
            Set
                If (Me.LongitudField.Equals(value) <> true) Then
                    Me.LongitudField = value
                    Me.RaisePropertyChanged("Longitud")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' The brackets are needed because Error is a reserved word in VB. The contract name is still
    ''' Error, so the XML element is unaffected.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Public.Services.Autos.MessageC"& _ 
        "ontracts"),  _
     System.SerializableAttribute()>  _
    Public Class [Error]
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' This is the only data member, so an Error with nothing set serializes with Mensaje as
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MensajeField As String
        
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
        Public Property Mensaje() As String
            Get
                Return Me.MensajeField
            End Get
            Set
                ' As with the other strings, the check is by identity, so equal text in a new
                ' instance still notifies.
                If (Object.ReferenceEquals(Me.MensajeField, value) <> true) Then
                    Me.MensajeField = value
                    Me.RaisePropertyChanged("Mensaje")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Resultado has the same shape as CoberturaDinamicaResultado, but its contract name and
    ''' namespace differ. XML written for one will not deserialize as the other.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Resultado", [Namespace]:="http://schemas.datacontract.org/2004/07/Public.Services.Autos.MessageC"& _ 
        "ontracts"),  _
     System.SerializableAttribute()>  _
    Public Class Resultado
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MensajeField As String
        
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
        ''' With no Order on either member, ordinal sorting writes Id before Mensaje.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Id() As Integer
            Get
                Return Me.IdField
            End Get
            Set
                ' An Id of 0 is both the default and a value that can be set, so assigning 0 to a
                ' fresh instance raises nothing.
                If (Me.IdField.Equals(value) <> true) Then
                    Me.IdField = value
                    Me.RaisePropertyChanged("Id")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Mensaje() As String
            Get
                Return Me.MensajeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MensajeField, value) <> true) Then
                    Me.MensajeField = value
                    Me.RaisePropertyChanged("Mensaje")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Lives in the same namespace as InformacionCotizacion and Viaje, unlike Resultado, even
    ''' though both carry Id and Mensaje.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CoberturaDinamicaResultado", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class CoberturaDinamicaResultado
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MensajeField As String
        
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
        Public Property Id() As Integer
            Get
                Return Me.IdField
            End Get
            Set
                ' Same value comparison as Resultado.Id: repeating a number is silent.
                If (Me.IdField.Equals(value) <> true) Then
                    Me.IdField = value
                    Me.RaisePropertyChanged("Id")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Mensaje() As String
            Get
                Return Me.MensajeField
            End Get
            Set
                ' Identity comparison: replacing Nothing with an empty string counts as a change
                ' and notifies.
                If (Object.ReferenceEquals(Me.MensajeField, value) <> true) Then
                    Me.MensajeField = value
                    Me.RaisePropertyChanged("Mensaje")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' The types of the trip fields fix their wire formats: integers for the ID and billing status,
    ''' dates for start and end, and decimals for cost and distance.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Viaje", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class Viaje
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Each value-type field defaults to 0 or Date.MinValue, so an unset trip still serializes
        ''' every member with those defaults.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdViajeMaeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EstatusCobroField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InicioField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FinField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CostoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RecorridoKmField As Decimal
        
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
        ''' Only IdViajeMae lacks an Order, so it is written first. The rest follow by Order:
        ''' EstatusCobro 1, Inicio 2, Fin 3, Costo 4, RecorridoKm 5. That differs from the
        ''' alphabetical order, which would put Costo second. Changing any Order value changes the
        ''' element sequence on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdViajeMae() As Integer
            Get
                Return Me.IdViajeMaeField
            End Get
            Set
                If (Me.IdViajeMaeField.Equals(value) <> true) Then
                    Me.IdViajeMaeField = value
                    Me.RaisePropertyChanged("IdViajeMae")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property EstatusCobro() As Integer
            Get
                Return Me.EstatusCobroField
            End Get
            Set
                ' EstatusCobro is compared as a plain integer; the setter accepts any value
                ' without checking a range.
                If (Me.EstatusCobroField.Equals(value) <> true) Then
                    Me.EstatusCobroField = value
                    Me.RaisePropertyChanged("EstatusCobro")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Inicio() As Date
            Get
                Return Me.InicioField
            End Get
            Set
                ' The Inicio and Fin setters work independently. Nothing relates the two dates,
                ' and each uses the tick-only Date comparison described for Ubicacion.FechaHora.
                If (Me.InicioField.Equals(value) <> true) Then
                    Me.InicioField = value
                    Me.RaisePropertyChanged("Inicio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property Fin() As Date
            Get
                Return Me.FinField
            End Get
            Set
                If (Me.FinField.Equals(value) <> true) Then
                    Me.FinField = value
                    Me.RaisePropertyChanged("Fin")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property Costo() As Decimal
            Get
                Return Me.CostoField
            End Get
            Set
                ' Costo and RecorridoKm follow the Decimal value comparison, so a change of scale
                ' alone neither updates the field nor notifies.
                If (Me.CostoField.Equals(value) <> true) Then
                    Me.CostoField = value
                    Me.RaisePropertyChanged("Costo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property RecorridoKm() As Decimal
            Get
                Return Me.RecorridoKmField
            End Get
            Set
                If (Me.RecorridoKmField.Equals(value) <> true) Then
                    Me.RecorridoKmField = value
                    Me.RaisePropertyChanged("RecorridoKm")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same delegate-copy pattern as the other classes; each class declares its own event and
        ''' helper rather than sharing a base class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' A request carrying a single coverage ID, in the same contract namespace as
    ''' InformacionCotizacion.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CatalogoDetallesRequestDC", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class CatalogoDetallesRequestDC
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdCoberturaField As Integer
        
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
        ''' If never set, IdCobertura is sent as 0, because EmitDefaultValue is left at its default
        ''' of true.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdCobertura() As Integer
            Get
                Return Me.IdCoberturaField
            End Get
            Set
                If (Me.IdCoberturaField.Equals(value) <> true) Then
                    Me.IdCoberturaField = value
                    Me.RaisePropertyChanged("IdCobertura")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises IdCobertura notifications only when the integer actually changes; with no
        ''' subscribers the call is a no-op.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
