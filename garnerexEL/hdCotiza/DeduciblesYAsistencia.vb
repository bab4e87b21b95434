' Defines types for exchanging deductibles, assistance providers, listing types, insured-amount
' values and package information through DataContractSerializer, plus two list types that wrap
' providers and insured amounts. Each entity class keeps its values in private fields and exposes
' them through properties. Each setter writes the field and raises PropertyChanged only when the
' incoming value differs from the stored one, so bound views hear of real changes only. Every
' entity also carries an ExtensionData slot that the serializer fills with elements it does not
' recognise and writes back on output, so a read-then-write round trip keeps them.
' InformacionPaquetes is the one composite type, grouping a package list with two message
' collections.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace hdCotiza
    
    ''' <summary>
    ''' Serialised as a collection named ProveedoresAsistencia whose items are also written under
    ''' the element name ProveedoresAsistencia, not ProveedorAsistencia, so any XML built by hand
    ''' for this list must repeat that name per item. Inheriting List(Of ProveedorAsistencia) gives
    ''' it every list operation, and nothing stops Nothing entries from being added.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ProveedoresAsistencia", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="ProveedoresAsistencia"),  _
     System.SerializableAttribute()>  _
    Public Class ProveedoresAsistencia
        Inherits System.Collections.Generic.List(Of garnerex.EL.hdCotiza.ProveedorAsistencia)
        
    End Class
    
    ''' <summary>
    ''' Deductible entry in which Clave and Descripcion are both Decimal values, so both setters
    ''' compare by numeric value rather than by reference.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Deducible", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class Deducible
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps the unknown-member cache out of formatter-based serialization
        ''' enabled by the Serializable attribute; it takes part only in data-contract round trips
        ''' through the ExtensionData property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a formatter read an older serialised stream that lacks this field
        ''' without failing; the field then keeps its default of zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As Decimal
        
        ''' <summary>
        ''' Browsable(False) hides the property from property grids and designers. The serializer
        ''' sets it while reading with any elements the contract does not declare and reads it back
        ''' while writing, so replacing or clearing it discards those elements on the next write.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave() As Decimal
            Get
                Return Me.ClaveField
            End Get
            Set
                ' Decimal.Equals compares numeric value, not scale. If Clave holds 1.0 and 1.00 is
                ' assigned, the two are equal, so the field keeps 1.0 and no PropertyChanged is
                ' raised.
                If (Me.ClaveField.Equals(value) <> true) Then
                    Me.ClaveField = value
                    Me.RaisePropertyChanged("Clave")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Descripcion() As Decimal
            Get
                Return Me.DescripcionField
            End Get
            Set
                If (Me.DescripcionField.Equals(value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously inside the setter, after the field already holds the new
        ''' value, so reading the property from a handler returns the updated value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters can call this without
        ''' checking for subscribers. It is Protected so derived classes can signal changes to their
        ''' own properties through the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Assistance-provider entry pairing an Integer key with a String description. It is the item
    ''' type of ProveedoresAsistencia.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ProveedorAsistencia", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ProveedorAsistencia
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
                ' ReferenceEquals compares identity, not text. Assigning a separately built "ABC"
                ' over a stored "ABC" still replaces the field and raises PropertyChanged.
                ' Assigning the very same instance, or Nothing over Nothing, changes nothing.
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
    ''' Listing-type entry with a Short key and a String description.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TipoListado", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class TipoListado
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' As a Short, the key only holds values from -32768 to 32767. A larger number arriving in
        ''' the XML cannot be stored here, so reading it fails instead of truncating.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As Short
        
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
        Public Property Clave() As Short
            Get
                Return Me.ClaveField
            End Get
            Set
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
    ''' Serialised as a collection named ListaSumaAsegurada whose items are also written under the
    ''' element name ListaSumaAsegurada, not ValorSumaAsegurada. Inheriting List(Of
    ''' ValorSumaAsegurada) gives it every list operation.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ListaSumaAsegurada", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="ListaSumaAsegurada"),  _
     System.SerializableAttribute()>  _
    Public Class ListaSumaAsegurada
        Inherits System.Collections.Generic.List(Of garnerex.EL.hdCotiza.ValorSumaAsegurada)
        
    End Class
    
    ''' <summary>
    ''' Insured-amount option pairing a Decimal amount with its display text.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ValorSumaAsegurada", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ValorSumaAsegurada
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
                If (Me.SumaAseguradaField.Equals(value) <> true) Then
                    Me.SumaAseguradaField = value
                    Me.RaisePropertyChanged("SumaAsegurada")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer writes members without an Order first, in name order, then ordered
        ''' members by ascending Order. SumaAsegurada therefore always precedes
        ''' DescripcionSumaAsegurada in the XML, and incoming documents are read in that sequence.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property DescripcionSumaAsegurada() As String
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Package reply grouping a list of coverage packages with informational messages and error
    ''' messages. Each of the three parts is a separate reference that may be Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="InformacionPaquetes", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class InformacionPaquetes
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ListaPaquetesField As garnerex.EL.hdCotiza.PaquetesCoberturas
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private mensajesField As garnerex.EL.hdCotiza.Mensajes
        
        ''' <summary>
        ''' errores uses the same Mensajes type as mensajes, so only the element name distinguishes
        ''' errors from ordinary messages.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private erroresField As garnerex.EL.hdCotiza.Mensajes
        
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
        ''' IsRequired stays at its default of False, so a reply that omits this element
        ''' deserialises with ListaPaquetes as Nothing, and callers must check before iterating.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ListaPaquetes() As garnerex.EL.hdCotiza.PaquetesCoberturas
            Get
                Return Me.ListaPaquetesField
            End Get
            Set
                ' The reference check means that adding or removing packages inside the current
                ' list raises no PropertyChanged. Only assigning a different list instance does.
                If (Object.ReferenceEquals(Me.ListaPaquetesField, value) <> true) Then
                    Me.ListaPaquetesField = value
                    Me.RaisePropertyChanged("ListaPaquetes")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property mensajes() As garnerex.EL.hdCotiza.Mensajes
            Get
                Return Me.mensajesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.mensajesField, value) <> true) Then
                    Me.mensajesField = value
                    Me.RaisePropertyChanged("mensajes")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' ListaPaquetes and mensajes have no Order, so they come first in ordinal name order
        ''' (uppercase L sorts before lowercase m), and errores with Order 2 follows. Incoming XML
        ''' is expected in this same sequence.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property errores() As garnerex.EL.hdCotiza.Mensajes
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
