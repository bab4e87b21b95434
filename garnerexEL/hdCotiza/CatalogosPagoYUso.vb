' Declares the data contracts in the hdCotiza namespace that DataContractSerializer maps to and
' from XML, all under one shared XML namespace. There are five catalog item types, each holding an
' integer key and a Descripcion string, one result type holding a validity flag, an Errores value
' and a decimal amount, and four List-derived collection contracts, each wrapping one of the item
' types. Every non-collection class has the same structure: a private backing field, a public
' DataMember property that the serializer reads and writes, and a setter that stores the value and
' raises PropertyChanged only when its comparison sees a change. ExtensionData keeps XML members
' the contract does not recognise, so a deserialize-then-serialize round trip writes them back
' out. Instances share no state.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace hdCotiza
    
    ''' <summary>
    ''' The explicit Name and Namespace on the DataContract fix the XML element name, so renaming
    ''' the VB class leaves the wire format unchanged. DebuggerStepThrough makes the debugger step
    ''' over these simple accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TipoSumaAsegurada", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class TipoSumaAsegurada
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this field out of classic binary serialization.
        ''' DataContractSerializer reaches the same object through the
        ''' IExtensibleDataObject.ExtensionData property instead.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept a stream that lacks this field, leaving
        ''' it at the Integer default of 0 instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDTipoSumaAseguradaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        ''' <summary>
        ''' The serializer fills this property with unrecognised elements during deserialization and
        ''' reads it back when serializing. Browsable(False) hides it from property grids, and the
        ''' setter stores the reference directly without raising PropertyChanged.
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
        ''' With no Order, this member is written before any member that has an explicit Order. If
        ''' the element is absent from incoming XML, the property keeps 0 because IsRequired is not
        ''' set.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDTipoSumaAsegurada() As Integer
            Get
                Return Me.IDTipoSumaAseguradaField
            End Get
            Set
                ' Integer.Equals compares values, so assigning 7 while the field already holds 7
                ' skips both the store and the event.
                If (Me.IDTipoSumaAseguradaField.Equals(value) <> true) Then
                    Me.IDTipoSumaAseguradaField = value
                    Me.RaisePropertyChanged("IDTipoSumaAsegurada")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=1 places Descripcion after IDTipoSumaAsegurada in the XML, and the reader expects
        ''' that sequence.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                ' ReferenceEquals compares object identity, not text. Assigning the same string
                ' instance raises nothing, while an equal string in a different instance is stored
                ' and raises Descripcion.
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Subscribers receive the property name as a literal string, so renaming a property also
        ''' requires updating its RaisePropertyChanged argument.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' In VB, RaiseEvent does nothing when no handler is attached, so setters work without any
        ''' subscribers. Protected access lets derived classes raise the event too.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Result contract carrying three members: a validity flag, an Errores value of type Mensajes
    ''' and a decimal amount, written in that order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SumaAseguradaFronterizosRegularizados", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class SumaAseguradaFronterizosRegularizados
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A missing field in a binary stream leaves this flag at False, the same value it has
        ''' before anything is assigned.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SolicitudValidaField As Boolean
        
        ''' <summary>
        ''' References a Mensajes instance and stays Nothing until one is assigned or deserialized.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ErroresField As Mensajes
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SumaAseguradaField As Decimal
        
        ''' <summary>
        ''' Behaves like the other ExtensionData properties: the serializer sets it, and it raises
        ''' no change notification.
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
        ''' With no explicit Order, SolicitudValida serializes first, ahead of Errores (Order 1) and
        ''' SumaAsegurada (Order 2).
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SolicitudValida() As Boolean
            Get
                Return Me.SolicitudValidaField
            End Get
            Set
                If (Me.SolicitudValidaField.Equals(value) <> true) Then
                    Me.SolicitudValidaField = value
                    Me.RaisePropertyChanged("SolicitudValida")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Change detection here compares references, so assigning a different Mensajes object
        ''' raises Errores even if its contents match.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property Errores() As Mensajes
            Get
                Return Me.ErroresField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ErroresField, value) <> true) Then
                    Me.ErroresField = value
                    Me.RaisePropertyChanged("Errores")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=2 makes this the last element of the contract. An absent element leaves the
        ''' amount at 0D.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property SumaAsegurada() As Decimal
            Get
                Return Me.SumaAseguradaField
            End Get
            Set
                ' Decimal.Equals compares numeric value, not scale. If the field holds 1.0D and
                ' 1.00D is assigned, they count as equal, no event fires and the stored value
                ' keeps its original scale.
                If (Me.SumaAseguradaField.Equals(value) <> true) Then
                    Me.SumaAseguradaField = value
                    Me.RaisePropertyChanged("SumaAsegurada")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Inherits List(Of FormaPago), so every List method is available and Nothing items are
    ''' allowed. ItemName matches the collection name, so each entry is written as a FormasPago
    ''' element inside the FormasPago wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="FormasPago", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="FormasPago")>  _
    Public Class FormasPago
        Inherits System.Collections.Generic.List(Of FormaPago)
        
    End Class
    
    ''' <summary>
    ''' Catalog item pairing an integer Clave with a Descripcion string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="FormaPago", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class FormaPago
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField means binary deserialization tolerates the absence of this field and
        ''' leaves Clave at 0.
        ''' </summary>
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
        
        ''' <summary>
        ''' Neither Clave nor Descripcion sets an Order, so the serializer orders them
        ''' alphabetically: Clave first, then Descripcion.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Clave() As Integer
            Get
                Return Me.ClaveField
            End Get
            Set
                ' Value comparison: re-assigning the current Clave is a no-op with no event.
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
                ' Identity comparison on the string, as in the other Descripcion setters, so only
                ' a different instance counts as a change.
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Carries the name of the changed property to every handler attached to PropertyChanged.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' List(Of Uso) contract. Each element inside the wrapper is named Usos, matching the ItemName.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="Usos", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="Usos")>  _
    Public Class Usos
        Inherits System.Collections.Generic.List(Of Uso)
        
    End Class
    
    ''' <summary>
    ''' Same two-member shape as FormaPago, but a separate contract under its own XML name Uso.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Uso", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class Uso
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClaveField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        ''' <summary>
        ''' Filled with unknown elements on read and emitted again on write. Clearing it drops those
        ''' elements from the next serialization.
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
        Public Property Clave() As Integer
            Get
                Return Me.ClaveField
            End Get
            Set
                ' An unchanged Clave produces no PropertyChanged, so handlers see only real
                ' integer changes.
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
                ' Assigning Nothing when the field already holds Nothing counts as equal by
                ' reference and raises nothing.
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises PropertyChanged with this instance as the sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds ConductoCobroField items. Both the wrapper and each item element are named
    ''' ListaConductosCobro.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ListaConductosCobro", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="ListaConductosCobro")>  _
    Public Class ListaConductosCobro
        Inherits System.Collections.Generic.List(Of ConductoCobroField)
        
    End Class
    
    ''' <summary>
    ''' The class name ends in Field, and the explicit DataContract Name keeps the same spelling on
    ''' the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ConductoCobroField", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class ConductoCobroField
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Left at 0 when a binary stream omits it, like the other OptionalField integers.
        ''' </summary>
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
                ' Compares by value, so only a different integer is stored and announced.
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
                ' A new string instance, even with identical text, is stored and raises
                ' Descripcion.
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
    ''' List(Of TipoVehiculo) contract. ItemName repeats TiposVehiculo, so the item elements share
    ''' the wrapper's name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="TiposVehiculo", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="TiposVehiculo")>  _
    Public Class TiposVehiculo
        Inherits System.Collections.Generic.List(Of TipoVehiculo)
        
    End Class
    
    ''' <summary>
    ''' Catalog item whose alphabetical DataMember ordering puts Clave before Descripcion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TipoVehiculo", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class TipoVehiculo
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
                ' Setting the current Clave value again leaves the field untouched and fires
                ' nothing.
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
                ' Reference comparison: identical text held in a separate string object still
                ' triggers an update and an event.
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' With no handlers attached, this call has no effect.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
