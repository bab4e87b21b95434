' Declares eight serializable data-contract classes that carry request payloads for a remote
' service, each holding nested contract objects, strings or, in one class, an integer. Every class
' repeats the same pattern: private backing fields, public properties marked for the data-contract
' serializer, an extension-data slot for unrecognized elements, and change notification through a
' PropertyChanged event. Property setters compare the incoming value with the stored one and, only
' when they differ, store it and raise PropertyChanged through a protected helper. No class
' depends on another here, so each can be built, filled and serialized independently.
Option Strict On
Option Explicit On

Imports System

Namespace hdCotiza
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MultiPolizaAImprimirRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Partial Public Class MultiPolizaAImprimirRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds XML elements that the data-contract serializer read but could not map to a member,
        ''' so they can be written back unchanged. NonSerialized keeps it out of the formatter-based
        ''' serialization that the Serializable attribute enables.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter deserialization accept a stream that lacks this field; it
        ''' is then left as Nothing instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ListaPolizasField As ListaPolizasImprimir
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private usuarioField As String
        
        ''' <summary>
        ''' The data-contract serializer fills this during reading and emits its contents again when
        ''' writing, so a round trip keeps members it does not know. The setter raises no change
        ''' notification, unlike the data properties, and Browsable(false) hides it from property
        ''' grids.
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
        ''' Without a Name argument the XML element name is the property name exactly, so renaming
        ''' the property changes the wire format. IsRequired defaults to false, so a missing element
        ''' leaves the field Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ListaPolizas() As ListaPolizasImprimir
            Get
                Return Me.ListaPolizasField
            End Get
            Set
                ' Only a different object instance counts as a change; assigning the instance
                ' already held, or Nothing over Nothing, stores nothing and raises no event.
                If (Object.ReferenceEquals(Me.ListaPolizasField, value) <> true) Then
                    Me.ListaPolizasField = value
                    Me.RaisePropertyChanged("ListaPolizas")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Members with no explicit Order are written in ordinal name order, so ListaPolizas is
        ''' emitted before usuario because uppercase letters sort ahead of lowercase ones.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                ' Strings are compared by reference, not by text: two separately built strings
                ' that both read "abc" count as a change, so the value is replaced and
                ' PropertyChanged fires again.
                If (Object.ReferenceEquals(Me.usuarioField, value) <> true) Then
                    Me.usuarioField = value
                    Me.RaisePropertyChanged("usuario")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic creates a hidden PropertyChangedEvent field for this event, and
        ''' RaisePropertyChanged reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed must match the property's name exactly, because listeners such as data
        ''' bindings use it to decide which value to reread.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local means the null test and the call use the same
            ' delegate, even if a handler is removed on another thread between them.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing, so setting a property then only stores
            ' the value.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosNegocioRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DatosNegocioRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same extension-data role as in the other classes; each class keeps its own slot because
        ''' they share no base class beyond Object.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Sole data member of this request; when it is Nothing the serializer still writes the
        ''' element, marked as nil, because EmitDefaultValue defaults to true.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idNegocioField As String
        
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
        Public Property idNegocio() As String
            Get
                Return Me.idNegocioField
            End Get
            Set
                ' Reference comparison again: replacing an id with an equal but separately created
                ' string still raises PropertyChanged.
                If (Object.ReferenceEquals(Me.idNegocioField, value) <> true) Then
                    Me.idNegocioField = value
                    Me.RaisePropertyChanged("idNegocio")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class carries its own copy of this helper because none of them inherits from a
        ''' shared base.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerPaquetesNegocioRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Partial Public Class ObtenerPaquetesNegocioRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Left Nothing when absent from a formatter stream, so readers of Configuracion must
        ''' handle a missing object.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ConfiguracionField As ConfiguracionObtenerPaquetes
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private usuarioField As String
        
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
        ''' Element name is Configuracion exactly; in ordinal order it is written before usuario.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Configuracion() As ConfiguracionObtenerPaquetes
            Get
                Return Me.ConfiguracionField
            End Get
            Set
                ' Assigning the same configuration instance again is ignored, so changes made
                ' inside that object raise nothing here.
                If (Object.ReferenceEquals(Me.ConfiguracionField, value) <> true) Then
                    Me.ConfiguracionField = value
                    Me.RaisePropertyChanged("Configuracion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.usuarioField, value) <> true) Then
                    Me.usuarioField = value
                    Me.RaisePropertyChanged("usuario")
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EmitirCotizacionRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Partial Public Class EmitirCotizacionRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nested contract object carried by reference; the request holds whatever instance was
        ''' assigned rather than a copy made by this setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private datosCotizacionField As DatosCotizacion
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private usuarioField As String
        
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
        ''' Ordinal ordering puts datosCotizacion before usuario, because "d" sorts before "u".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property datosCotizacion() As DatosCotizacion
            Get
                Return Me.datosCotizacionField
            End Get
            Set
                ' Mutating the DatosCotizacion object already held raises nothing here; only
                ' assigning a different instance does.
                If (Object.ReferenceEquals(Me.datosCotizacionField, value) <> true) Then
                    Me.datosCotizacionField = value
                    Me.RaisePropertyChanged("datosCotizacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.usuarioField, value) <> true) Then
                    Me.usuarioField = value
                    Me.RaisePropertyChanged("usuario")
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PolizaImprimirPorNegocioRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Partial Public Class PolizaImprimirPorNegocioRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' This request carries a single nested object and, unlike most of the others, no usuario
        ''' member.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private datosImprimirField As PolizaNegocioImprimir
        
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
        ''' The element name is datosImprimir exactly, starting with a lowercase letter; XML names
        ''' are case-sensitive, so the casing must match the contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property datosImprimir() As PolizaNegocioImprimir
            Get
                Return Me.datosImprimirField
            End Get
            Set
                If (Object.ReferenceEquals(Me.datosImprimirField, value) <> true) Then
                    Me.datosImprimirField = value
                    Me.RaisePropertyChanged("datosImprimir")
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PolizaImprimirEndosoRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Partial Public Class PolizaImprimirEndosoRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Single member of the request, again with no accompanying usuario field.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private datosImprimirEndosoField As PolizaImprimirEndoso
        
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
        ''' With one data member there is no ordering question; the element is written as
        ''' datosImprimirEndoso.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property datosImprimirEndoso() As PolizaImprimirEndoso
            Get
                Return Me.datosImprimirEndosoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.datosImprimirEndosoField, value) <> true) Then
                    Me.datosImprimirEndosoField = value
                    Me.RaisePropertyChanged("datosImprimirEndoso")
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PolizaAImprimir", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Partial Public Class PolizaAImprimir
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Extension-data slot for this class; whatever unknown elements it holds are written back
        ''' when the object is serialized again.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AgenciaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CotizacionField As String
        
        ''' <summary>
        ''' Value-type field that defaults to 0, so an absent element or missing formatter field
        ''' reads back as 0 rather than Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeroDocumentoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeroPolizaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private usuarioField As String
        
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
        Public Property Agencia() As String
            Get
                Return Me.AgenciaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AgenciaField, value) <> true) Then
                    Me.AgenciaField = value
                    Me.RaisePropertyChanged("Agencia")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Cotizacion() As String
            Get
                Return Me.CotizacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CotizacionField, value) <> true) Then
                    Me.CotizacionField = value
                    Me.RaisePropertyChanged("Cotizacion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Because EmitDefaultValue defaults to true, a 0 here is still written to the XML instead
        ''' of being omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumeroDocumento() As Integer
            Get
                Return Me.NumeroDocumentoField
            End Get
            Set
                ' Integers are compared by value, unlike the string members: on a new object,
                ' setting 0 raises nothing, and setting 5 twice raises PropertyChanged only the
                ' first time.
                If (Me.NumeroDocumentoField.Equals(value) <> true) Then
                    Me.NumeroDocumentoField = value
                    Me.RaisePropertyChanged("NumeroDocumento")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumeroPoliza() As String
            Get
                Return Me.NumeroPolizaField
            End Get
            Set
                ' Stored as text rather than a number, and compared by reference like the other
                ' strings here.
                If (Object.ReferenceEquals(Me.NumeroPolizaField, value) <> true) Then
                    Me.NumeroPolizaField = value
                    Me.RaisePropertyChanged("NumeroPoliza")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Written last in ordinal order after Agencia, Cotizacion, NumeroDocumento and
        ''' NumeroPoliza, because lowercase letters sort after all uppercase ones.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                ' As with the other string setters, an equal string from a different instance
                ' counts as a change.
                If (Object.ReferenceEquals(Me.usuarioField, value) <> true) Then
                    Me.usuarioField = value
                    Me.RaisePropertyChanged("usuario")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raised once per effective change, so one assignment produces at most one notification.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CatVehiculosRequest", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Partial Public Class CatVehiculosRequest
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nested parameter object; it stays Nothing unless assigned or read from the payload.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ParametrosField As ObtenerVehiculosParametrosDC
        
        ''' <summary>
        ''' Capital U here, unlike the usuario members of the other classes, so the XML element is
        ''' named Usuario; the two names are not interchangeable.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UsuarioField As String
        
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
        Public Property Parametros() As ObtenerVehiculosParametrosDC
            Get
                Return Me.ParametrosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ParametrosField, value) <> true) Then
                    Me.ParametrosField = value
                    Me.RaisePropertyChanged("Parametros")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal order writes Parametros before Usuario, since "P" sorts before "U".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set
                ' A replacement only happens when the reference differs; assigning the same string
                ' instance twice raises one notification at most.
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> true) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same delegate-copy pattern as the other classes: with no listener attached, nothing is
        ''' invoked.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
