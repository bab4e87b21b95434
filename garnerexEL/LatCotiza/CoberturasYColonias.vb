' Defines the data shapes exchanged with a service through the DataContractSerializer.
' ListCoberturas carries an array of Coberturas, and each Coberturas nests arrays of SumaAsegurada
' and Deducible. DatosCP holds a Credencial and a CodigoPostal string, and ListDomicilio pairs an
' array of DomicilioFull with string messages, while Colonia is not referenced by the other
' classes here. Every class follows one pattern: private backing fields, DataMember properties
' whose setters store a value only when it differs and then raise PropertyChanged, and an
' ExtensionData slot that keeps unrecognised XML elements so they can be written back. Element
' order on the wire comes from the Order values plus alphabetical ordering, so renaming a property
' or changing an Order changes the XML the classes expect.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LatCotiza
    ''' <summary>
    ''' The contract Name and Namespace here, not the VB class name, must match the element names
    ''' the service sends; changing either stops incoming ListCoberturas payloads from binding.
    ''' Serializable plus the OptionalField marks on the fields let formatter-based serializers
    ''' accept data in which any of these fields is absent, leaving it at its default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ListCoberturas", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Listas"),  _
     System.SerializableAttribute()>  _
    Public Class ListCoberturas
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds elements the serializer read but could not map to a member, so an object can be
        ''' sent back without dropping them; NonSerialized keeps this slot out of formatter-based
        ''' serialization, so that path neither writes nor restores it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' Boolean fields default to False, so a payload that omits vFactura or vConvenido cannot
        ''' be told apart from one that sends False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private vFacturaField As Boolean

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private vConvenidoField As Boolean

        ''' <summary>
        ''' Array fields stay Nothing when the matching element is absent; code iterating
        ''' observaciones or Coberturas has to check for Nothing before using Length or For Each.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private observacionesField() As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CoberturasField() As Coberturas

        ''' <summary>
        ''' Browsable(False) hides this slot from property grids; unlike the data properties, the
        ''' setter assigns unconditionally and raises no PropertyChanged, so listeners never see it
        ''' change.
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
        ''' A DataMember with no Order is written before all ordered members, so the wire sequence
        ''' is vFactura, then vConvenido (1), observaciones (2) and Coberturas (3); an element
        ''' arriving out of that sequence is not bound to its property.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property vFactura() As Boolean
            Get
                Return Me.vFacturaField
            End Get
            Set
                ' Comparison by value: assigning the current value again does nothing, e.g.
                ' setting True twice in a row fires PropertyChanged once.
                If (Me.vFacturaField.Equals(value) <> true) Then
                    Me.vFacturaField = value
                    Me.RaisePropertyChanged("vFactura")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property vConvenido() As Boolean
            Get
                Return Me.vConvenidoField
            End Get
            Set
                If (Me.vConvenidoField.Equals(value) <> true) Then
                    Me.vConvenidoField = value
                    Me.RaisePropertyChanged("vConvenido")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property observaciones() As String()
            Get
                Return Me.observacionesField
            End Get
            Set
                ' Arrays compare by reference, so assigning a new array with identical contents
                ' still raises PropertyChanged, while changing an element of the existing array in
                ' place raises nothing.
                If (Object.ReferenceEquals(Me.observacionesField, value) <> true) Then
                    Me.observacionesField = value
                    Me.RaisePropertyChanged("observaciones")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property Coberturas() As Coberturas()
            Get
                Return Me.CoberturasField
            End Get
            Set
                ' Assigning Nothing is accepted and notifies like any other change, as long as the
                ' field did not already hold Nothing.
                If (Object.ReferenceEquals(Me.CoberturasField, value) <> true) Then
                    Me.CoberturasField = value
                    Me.RaisePropertyChanged("Coberturas")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Raised only through RaisePropertyChanged, after a setter has stored a value that differs
        ''' from the old one.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so subclasses can notify for their own properties; VB's RaiseEvent does
        ''' nothing when no handler is attached, so the setters need no null check. The string
        ''' passed must equal the property name, since bindings match on it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Each Coberturas nests its own SumasAseguradas and Deducibles arrays, so one ListCoberturas
    ''' payload forms a two-level tree; this contract uses a different namespace from
    ''' ListCoberturas, and both must match the service for the nested arrays to bind.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Coberturas", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos"),  _
     System.SerializableAttribute()>  _
    Public Class Coberturas
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' Integer fields whose absence reads as 0, so for AmparadaInicio and Opcional a sent 0 and
        ''' a missing element look the same.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AmparadaInicioField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SumasAseguradasField() As SumaAsegurada

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DeduciblesField() As Deducible

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OpcionalField As Integer

        ''' <summary>
        ''' PrimaNeta is carried as a String, not a number, so arithmetic needs parsing first; with
        ''' Option Strict Off an implicit conversion compiles but throws at run time for non-numeric
        ''' text.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrimaNetaField As String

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
        ''' Members without Order come first, alphabetically, then ordered ones by rising Order:
        ''' AmparadaInicio, Clave, Descripcion, SumasAseguradas, then Deducibles (4), Opcional (5),
        ''' PrimaNeta (6). Orders 1 to 3 are unused, which is allowed because only relative order
        ''' counts.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AmparadaInicio() As Integer
            Get
                Return Me.AmparadaInicioField
            End Get
            Set
                ' Integer comparison by value: setting 7 over 7 raises nothing, 7 over 8 raises
                ' one notification.
                If (Me.AmparadaInicioField.Equals(value) <> true) Then
                    Me.AmparadaInicioField = value
                    Me.RaisePropertyChanged("AmparadaInicio")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set
                ' Strings compare by reference, not content: a different String instance with the
                ' same text as the current one still counts as a change and raises
                ' PropertyChanged, while setting the very same instance does not.
                If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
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
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Replacing the SumasAseguradas array notifies listeners of this Coberturas; editing a
        ''' SumaAsegurada inside it raises only that item's own PropertyChanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SumasAseguradas() As SumaAsegurada()
            Get
                Return Me.SumasAseguradasField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SumasAseguradasField, value) <> true) Then
                    Me.SumasAseguradasField = value
                    Me.RaisePropertyChanged("SumasAseguradas")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property Deducibles() As Deducible()
            Get
                Return Me.DeduciblesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DeduciblesField, value) <> true) Then
                    Me.DeduciblesField = value
                    Me.RaisePropertyChanged("Deducibles")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property Opcional() As Integer
            Get
                Return Me.OpcionalField
            End Get
            Set
                ' Setting Opcional to 0 on a fresh instance raises nothing, since the field
                ' already holds 0.
                If (Me.OpcionalField.Equals(value) <> true) Then
                    Me.OpcionalField = value
                    Me.RaisePropertyChanged("Opcional")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property PrimaNeta() As String
            Get
                Return Me.PrimaNetaField
            End Get
            Set
                ' Same reference rule as Clave: a recomputed PrimaNeta string equal in text to the
                ' old one still fires a notification.
                If (Object.ReferenceEquals(Me.PrimaNetaField, value) <> true) Then
                    Me.PrimaNetaField = value
                    Me.RaisePropertyChanged("PrimaNeta")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' SumaAsegurada and Deducible have the same shape, two String members with no Order, written
    ''' as Clave then Descripcion; they are not interchangeable, because the serializer binds by
    ''' contract name, so a Deducible element cannot be read into a SumaAsegurada array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SumaAsegurada", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos"),  _
     System.SerializableAttribute()>  _
    Public Class SumaAsegurada
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' ExtensionData is kept per item, so unknown elements inside each array entry survive a
        ''' round trip independently of the parent Coberturas.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String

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
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set
                ' Reference comparison: Nothing over Nothing raises nothing, while any non-Nothing
                ' value over Nothing raises one notification.
                If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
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
    ''' Same two-member layout as SumaAsegurada under its own contract name; the element sequence is
    ''' Clave then Descripcion by alphabetical order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Deducible", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos"),  _
     System.SerializableAttribute()>  _
    Public Class Deducible
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As String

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
        Public Property Clave() As String
            Get
                Return Me.ClaveField
            End Get
            Set
                ' Clave here is a String; Colonia below uses an Integer Clave, so code moving keys
                ' between these types needs a conversion.
                If (Object.ReferenceEquals(Me.ClaveField, value) <> true) Then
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
    ''' Carries a Credencial alongside a CodigoPostal string in a third contract namespace;
    ''' credenciales has no Order, so it is written before CodigoPostal (Order 1).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosCP", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Cotizador"),  _
     System.SerializableAttribute()>  _
    Public Class DatosCP
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' DatosCP does not subscribe to any events of the Credencial it holds, so edits inside
        ''' that object raise nothing on DatosCP.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private credencialesField As Credencial

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodigoPostalField As String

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
        Public Property credenciales() As Credencial
            Get
                Return Me.credencialesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.credencialesField, value) <> true) Then
                    Me.credencialesField = value
                    Me.RaisePropertyChanged("credenciales")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Kept as a String, so the text is passed through as sent; a value such as "01000" keeps
        ''' its leading zero, which it would lose if stored as an Integer.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property CodigoPostal() As String
            Get
                Return Me.CodigoPostalField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CodigoPostalField, value) <> true) Then
                    Me.CodigoPostalField = value
                    Me.RaisePropertyChanged("CodigoPostal")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Unlike SumaAsegurada and Deducible, Colonia's Clave is an Integer, so it is written as 0
    ''' when never set and its setter compares by value rather than by reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Colonia", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Catalogos"),  _
     System.SerializableAttribute()>  _
    Public Class Colonia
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
                ' Setting Clave to 0 on a fresh instance raises nothing, since the field already
                ' holds 0.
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
    ''' Pairs an array of DomicilioFull with a String array named mensajes; neither has an Order, so
    ''' they are written alphabetically, domicilios before mensajes, and renaming either could
    ''' change that sequence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ListDomicilio", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Listas"),  _
     System.SerializableAttribute()>  _
    Public Class ListDomicilio
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' Either array may be Nothing when its element is absent, and Nothing and an empty array
        ''' are written differently; code reading domicilios or mensajes has to handle both.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private domiciliosField() As DomicilioFull

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private mensajesField() As String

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
        Public Property domicilios() As DomicilioFull()
            Get
                Return Me.domiciliosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.domiciliosField, value) <> true) Then
                    Me.domiciliosField = value
                    Me.RaisePropertyChanged("domicilios")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property mensajes() As String()
            Get
                Return Me.mensajesField
            End Get
            Set
                ' Reference comparison as in the other array setters: a rebuilt mensajes array
                ' always notifies, even when its strings are unchanged.
                If (Object.ReferenceEquals(Me.mensajesField, value) <> true) Then
                    Me.mensajesField = value
                    Me.RaisePropertyChanged("mensajes")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Each of the seven classes here declares its own copy of this helper, so any change to
        ''' how notifications are raised has to be repeated in all of them.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
